<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKM2Geraete
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
        InitControls()
        Me.MdiParent = mdiTDSModul
        mdiTDSModul.Show()
	End Sub

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdRead As System.Windows.Forms.Button
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents cmdWrite As System.Windows.Forms.Button
	Public WithEvents _chkKommModusG2_4 As System.Windows.Forms.CheckBox
	Public WithEvents _chkKommModusG2_1 As System.Windows.Forms.CheckBox
	Public WithEvents _chkKommModusG2_2 As System.Windows.Forms.CheckBox
	Public WithEvents _chkKommModusG2_3 As System.Windows.Forms.CheckBox
	Public WithEvents _chkKommModusG2_0 As System.Windows.Forms.CheckBox
	Public WithEvents txtKommModusG2 As System.Windows.Forms.TextBox
	Public WithEvents _frmDurchleitung_1 As System.Windows.Forms.GroupBox
	Public WithEvents _chkErweitert_1 As System.Windows.Forms.CheckBox
	Public WithEvents _UDArchPeriod_1 As System.Windows.Forms.NumericUpDown
	Public WithEvents _txtIECPasswort_1 As System.Windows.Forms.TextBox
	Public WithEvents _cboErfPeriode_1 As System.Windows.Forms.ComboBox
	Public WithEvents _cbbaudGer_1 As System.Windows.Forms.ComboBox
	Public WithEvents _cbTypGer_1 As System.Windows.Forms.ComboBox
	Public WithEvents _LblEinhErfPer_1 As System.Windows.Forms.Label
	Public WithEvents _LblEinhArchper_1 As System.Windows.Forms.Label
	Public WithEvents _lblIECPasswort_1 As System.Windows.Forms.Label
	Public WithEvents _lblErfassungsperiode_1 As System.Windows.Forms.Label
	Public WithEvents _lblArchivierungsperiode_1 As System.Windows.Forms.Label
	Public WithEvents _lblTyp_1 As System.Windows.Forms.Label
	Public WithEvents _lbBaudGer_1 As System.Windows.Forms.Label
	Public WithEvents frmGeraet2 As System.Windows.Forms.GroupBox
	Public WithEvents _chkKommModusG1_4 As System.Windows.Forms.CheckBox
	Public WithEvents _chkKommModusG1_0 As System.Windows.Forms.CheckBox
	Public WithEvents _chkKommModusG1_1 As System.Windows.Forms.CheckBox
	Public WithEvents _chkKommModusG1_2 As System.Windows.Forms.CheckBox
	Public WithEvents _chkKommModusG1_3 As System.Windows.Forms.CheckBox
	Public WithEvents txtKommModusG1 As System.Windows.Forms.TextBox
	Public WithEvents _frmDurchleitung_0 As System.Windows.Forms.GroupBox
	Public WithEvents _chkErweitert_0 As System.Windows.Forms.CheckBox
	Public WithEvents _UDArchPeriod_0 As System.Windows.Forms.NumericUpDown
	Public WithEvents _txtIECPasswort_0 As System.Windows.Forms.TextBox
	Public WithEvents _cboErfPeriode_0 As System.Windows.Forms.ComboBox
	Public WithEvents _cbTypGer_0 As System.Windows.Forms.ComboBox
	Public WithEvents _cbbaudGer_0 As System.Windows.Forms.ComboBox
	Public WithEvents _LblEinhErfPer_0 As System.Windows.Forms.Label
	Public WithEvents _LblEinhArchper_0 As System.Windows.Forms.Label
	Public WithEvents _lblIECPasswort_0 As System.Windows.Forms.Label
	Public WithEvents _lblErfassungsperiode_0 As System.Windows.Forms.Label
	Public WithEvents _lblArchivierungsperiode_0 As System.Windows.Forms.Label
	Public WithEvents _lbBaudGer_0 As System.Windows.Forms.Label
	Public WithEvents _lblTyp_0 As System.Windows.Forms.Label
	Public WithEvents frmGeraet1 As System.Windows.Forms.GroupBox
	Public WithEvents frmKM2Ger As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKM2Geraete))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._frmDurchleitung_1 = New System.Windows.Forms.GroupBox()
        Me._chkKommModusG2_4 = New System.Windows.Forms.CheckBox()
        Me._chkKommModusG2_1 = New System.Windows.Forms.CheckBox()
        Me._chkKommModusG2_2 = New System.Windows.Forms.CheckBox()
        Me._chkKommModusG2_3 = New System.Windows.Forms.CheckBox()
        Me._chkKommModusG2_0 = New System.Windows.Forms.CheckBox()
        Me.txtKommModusG2 = New System.Windows.Forms.TextBox()
        Me._frmDurchleitung_0 = New System.Windows.Forms.GroupBox()
        Me._chkKommModusG1_4 = New System.Windows.Forms.CheckBox()
        Me._chkKommModusG1_0 = New System.Windows.Forms.CheckBox()
        Me._chkKommModusG1_1 = New System.Windows.Forms.CheckBox()
        Me._chkKommModusG1_2 = New System.Windows.Forms.CheckBox()
        Me._chkKommModusG1_3 = New System.Windows.Forms.CheckBox()
        Me.txtKommModusG1 = New System.Windows.Forms.TextBox()
        Me._cboErfPeriode_0 = New System.Windows.Forms.ComboBox()
        Me._UDArchPeriod_1 = New System.Windows.Forms.NumericUpDown()
        Me._UDArchPeriod_0 = New System.Windows.Forms.NumericUpDown()
        Me.cmdRead = New System.Windows.Forms.Button()
        Me.frmKM2Ger = New System.Windows.Forms.GroupBox()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdWrite = New System.Windows.Forms.Button()
        Me.frmGeraet2 = New System.Windows.Forms.GroupBox()
        Me._chkErweitert_1 = New System.Windows.Forms.CheckBox()
        Me._txtIECPasswort_1 = New System.Windows.Forms.TextBox()
        Me._cboErfPeriode_1 = New System.Windows.Forms.ComboBox()
        Me._cbbaudGer_1 = New System.Windows.Forms.ComboBox()
        Me._cbTypGer_1 = New System.Windows.Forms.ComboBox()
        Me._LblEinhErfPer_1 = New System.Windows.Forms.Label()
        Me._LblEinhArchper_1 = New System.Windows.Forms.Label()
        Me._lblIECPasswort_1 = New System.Windows.Forms.Label()
        Me._lblErfassungsperiode_1 = New System.Windows.Forms.Label()
        Me._lblArchivierungsperiode_1 = New System.Windows.Forms.Label()
        Me._lblTyp_1 = New System.Windows.Forms.Label()
        Me._lbBaudGer_1 = New System.Windows.Forms.Label()
        Me.frmGeraet1 = New System.Windows.Forms.GroupBox()
        Me._chkErweitert_0 = New System.Windows.Forms.CheckBox()
        Me._txtIECPasswort_0 = New System.Windows.Forms.TextBox()
        Me._cbTypGer_0 = New System.Windows.Forms.ComboBox()
        Me._cbbaudGer_0 = New System.Windows.Forms.ComboBox()
        Me._LblEinhErfPer_0 = New System.Windows.Forms.Label()
        Me._LblEinhArchper_0 = New System.Windows.Forms.Label()
        Me._lblIECPasswort_0 = New System.Windows.Forms.Label()
        Me._lblErfassungsperiode_0 = New System.Windows.Forms.Label()
        Me._lblArchivierungsperiode_0 = New System.Windows.Forms.Label()
        Me._lbBaudGer_0 = New System.Windows.Forms.Label()
        Me._lblTyp_0 = New System.Windows.Forms.Label()
        Me._frmDurchleitung_1.SuspendLayout()
        Me._frmDurchleitung_0.SuspendLayout()
        CType(Me._UDArchPeriod_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._UDArchPeriod_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmKM2Ger.SuspendLayout()
        Me.frmGeraet2.SuspendLayout()
        Me.frmGeraet1.SuspendLayout()
        Me.SuspendLayout()
        '
        '_frmDurchleitung_1
        '
        Me._frmDurchleitung_1.Controls.Add(Me._chkKommModusG2_4)
        Me._frmDurchleitung_1.Controls.Add(Me._chkKommModusG2_1)
        Me._frmDurchleitung_1.Controls.Add(Me._chkKommModusG2_2)
        Me._frmDurchleitung_1.Controls.Add(Me._chkKommModusG2_3)
        Me._frmDurchleitung_1.Controls.Add(Me._chkKommModusG2_0)
        Me._frmDurchleitung_1.Controls.Add(Me.txtKommModusG2)
        Me._frmDurchleitung_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmDurchleitung_1.Location = New System.Drawing.Point(8, 208)
        Me._frmDurchleitung_1.Name = "_frmDurchleitung_1"
        Me._frmDurchleitung_1.Padding = New System.Windows.Forms.Padding(0)
        Me._frmDurchleitung_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._frmDurchleitung_1.Size = New System.Drawing.Size(305, 145)
        Me._frmDurchleitung_1.TabIndex = 41
        Me._frmDurchleitung_1.TabStop = False
        Me._frmDurchleitung_1.Text = "Kommunikation mit G2"
        Me.ToolTip1.SetToolTip(Me._frmDurchleitung_1, "Stromzähler: Grundstellung: keine Flags gesetzt, RMA-Geräte: Geräte wecken oder Gerä" &
        "t wecken + PW durch leiten")
        '
        '_chkKommModusG2_4
        '
        Me._chkKommModusG2_4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._chkKommModusG2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkKommModusG2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkKommModusG2_4.Location = New System.Drawing.Point(8, 96)
        Me._chkKommModusG2_4.Name = "_chkKommModusG2_4"
        Me._chkKommModusG2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkKommModusG2_4.Size = New System.Drawing.Size(233, 17)
        Me._chkKommModusG2_4.TabIndex = 47
        Me._chkKommModusG2_4.Text = "Modus Messwertstati:"
        Me._chkKommModusG2_4.UseVisualStyleBackColor = False
        '
        '_chkKommModusG2_1
        '
        Me._chkKommModusG2_1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._chkKommModusG2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkKommModusG2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkKommModusG2_1.Location = New System.Drawing.Point(8, 48)
        Me._chkKommModusG2_1.Name = "_chkKommModusG2_1"
        Me._chkKommModusG2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkKommModusG2_1.Size = New System.Drawing.Size(233, 17)
        Me._chkKommModusG2_1.TabIndex = 46
        Me._chkKommModusG2_1.Text = "Passwort durch leiten:"
        Me._chkKommModusG2_1.UseVisualStyleBackColor = False
        '
        '_chkKommModusG2_2
        '
        Me._chkKommModusG2_2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._chkKommModusG2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkKommModusG2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkKommModusG2_2.Location = New System.Drawing.Point(8, 72)
        Me._chkKommModusG2_2.Name = "_chkKommModusG2_2"
        Me._chkKommModusG2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkKommModusG2_2.Size = New System.Drawing.Size(233, 17)
        Me._chkKommModusG2_2.TabIndex = 45
        Me._chkKommModusG2_2.Text = "Handshake durch leiten:"
        Me._chkKommModusG2_2.UseVisualStyleBackColor = False
        '
        '_chkKommModusG2_3
        '
        Me._chkKommModusG2_3.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me._chkKommModusG2_3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._chkKommModusG2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkKommModusG2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkKommModusG2_3.Location = New System.Drawing.Point(8, 96)
        Me._chkKommModusG2_3.Name = "_chkKommModusG2_3"
        Me._chkKommModusG2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkKommModusG2_3.Size = New System.Drawing.Size(233, 17)
        Me._chkKommModusG2_3.TabIndex = 44
        Me._chkKommModusG2_3.Text = "ACK automatisch senden:"
        Me._chkKommModusG2_3.UseVisualStyleBackColor = False
        Me._chkKommModusG2_3.Visible = False
        '
        '_chkKommModusG2_0
        '
        Me._chkKommModusG2_0.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._chkKommModusG2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkKommModusG2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkKommModusG2_0.Location = New System.Drawing.Point(8, 24)
        Me._chkKommModusG2_0.Name = "_chkKommModusG2_0"
        Me._chkKommModusG2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkKommModusG2_0.Size = New System.Drawing.Size(233, 17)
        Me._chkKommModusG2_0.TabIndex = 43
        Me._chkKommModusG2_0.Text = "ext. Gerät wecken:"
        Me._chkKommModusG2_0.UseVisualStyleBackColor = False
        '
        'txtKommModusG2
        '
        Me.txtKommModusG2.AcceptsReturn = True
        Me.txtKommModusG2.BackColor = System.Drawing.SystemColors.Window
        Me.txtKommModusG2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKommModusG2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKommModusG2.Location = New System.Drawing.Point(248, 24)
        Me.txtKommModusG2.MaxLength = 0
        Me.txtKommModusG2.Name = "txtKommModusG2"
        Me.txtKommModusG2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKommModusG2.Size = New System.Drawing.Size(33, 20)
        Me.txtKommModusG2.TabIndex = 42
        Me.txtKommModusG2.Tag = "ZKFB_LR_CH"
        Me.txtKommModusG2.Visible = False
        '
        '_frmDurchleitung_0
        '
        Me._frmDurchleitung_0.Controls.Add(Me._chkKommModusG1_4)
        Me._frmDurchleitung_0.Controls.Add(Me._chkKommModusG1_0)
        Me._frmDurchleitung_0.Controls.Add(Me._chkKommModusG1_1)
        Me._frmDurchleitung_0.Controls.Add(Me._chkKommModusG1_2)
        Me._frmDurchleitung_0.Controls.Add(Me._chkKommModusG1_3)
        Me._frmDurchleitung_0.Controls.Add(Me.txtKommModusG1)
        Me._frmDurchleitung_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmDurchleitung_0.Location = New System.Drawing.Point(8, 208)
        Me._frmDurchleitung_0.Name = "_frmDurchleitung_0"
        Me._frmDurchleitung_0.Padding = New System.Windows.Forms.Padding(0)
        Me._frmDurchleitung_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._frmDurchleitung_0.Size = New System.Drawing.Size(305, 145)
        Me._frmDurchleitung_0.TabIndex = 34
        Me._frmDurchleitung_0.TabStop = False
        Me._frmDurchleitung_0.Text = "Kommunikation mit G1"
        Me.ToolTip1.SetToolTip(Me._frmDurchleitung_0, "Stromzähler: Grundstellung: keine Flags gesetzt, RMA-Geräte: Geräte wecken oder Gerä" &
        "t wecken + PW durch leiten")
        '
        '_chkKommModusG1_4
        '
        Me._chkKommModusG1_4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._chkKommModusG1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkKommModusG1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkKommModusG1_4.Location = New System.Drawing.Point(8, 96)
        Me._chkKommModusG1_4.Name = "_chkKommModusG1_4"
        Me._chkKommModusG1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkKommModusG1_4.Size = New System.Drawing.Size(233, 17)
        Me._chkKommModusG1_4.TabIndex = 40
        Me._chkKommModusG1_4.Text = "Modus Messwertstati:"
        Me._chkKommModusG1_4.UseVisualStyleBackColor = False
        '
        '_chkKommModusG1_0
        '
        Me._chkKommModusG1_0.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._chkKommModusG1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkKommModusG1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkKommModusG1_0.Location = New System.Drawing.Point(8, 24)
        Me._chkKommModusG1_0.Name = "_chkKommModusG1_0"
        Me._chkKommModusG1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkKommModusG1_0.Size = New System.Drawing.Size(233, 17)
        Me._chkKommModusG1_0.TabIndex = 39
        Me._chkKommModusG1_0.Text = "ext. Gerät wecken:"
        Me._chkKommModusG1_0.UseVisualStyleBackColor = False
        '
        '_chkKommModusG1_1
        '
        Me._chkKommModusG1_1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._chkKommModusG1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkKommModusG1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkKommModusG1_1.Location = New System.Drawing.Point(8, 48)
        Me._chkKommModusG1_1.Name = "_chkKommModusG1_1"
        Me._chkKommModusG1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkKommModusG1_1.Size = New System.Drawing.Size(233, 17)
        Me._chkKommModusG1_1.TabIndex = 38
        Me._chkKommModusG1_1.Text = "Passwort durch leiten:"
        Me._chkKommModusG1_1.UseVisualStyleBackColor = False
        '
        '_chkKommModusG1_2
        '
        Me._chkKommModusG1_2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._chkKommModusG1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkKommModusG1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkKommModusG1_2.Location = New System.Drawing.Point(8, 72)
        Me._chkKommModusG1_2.Name = "_chkKommModusG1_2"
        Me._chkKommModusG1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkKommModusG1_2.Size = New System.Drawing.Size(233, 17)
        Me._chkKommModusG1_2.TabIndex = 37
        Me._chkKommModusG1_2.Text = "Handshake durch leiten:"
        Me._chkKommModusG1_2.UseVisualStyleBackColor = False
        '
        '_chkKommModusG1_3
        '
        Me._chkKommModusG1_3.BackColor = System.Drawing.SystemColors.Control
        Me._chkKommModusG1_3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._chkKommModusG1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkKommModusG1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkKommModusG1_3.Location = New System.Drawing.Point(8, 96)
        Me._chkKommModusG1_3.Name = "_chkKommModusG1_3"
        Me._chkKommModusG1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkKommModusG1_3.Size = New System.Drawing.Size(233, 17)
        Me._chkKommModusG1_3.TabIndex = 36
        Me._chkKommModusG1_3.Text = "ACK automatisch senden:"
        Me._chkKommModusG1_3.UseVisualStyleBackColor = False
        Me._chkKommModusG1_3.Visible = False
        '
        'txtKommModusG1
        '
        Me.txtKommModusG1.AcceptsReturn = True
        Me.txtKommModusG1.BackColor = System.Drawing.SystemColors.Window
        Me.txtKommModusG1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKommModusG1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKommModusG1.Location = New System.Drawing.Point(248, 24)
        Me.txtKommModusG1.MaxLength = 0
        Me.txtKommModusG1.Name = "txtKommModusG1"
        Me.txtKommModusG1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKommModusG1.Size = New System.Drawing.Size(33, 20)
        Me.txtKommModusG1.TabIndex = 35
        Me.txtKommModusG1.Tag = "ZKFA_LR_CH"
        Me.txtKommModusG1.Visible = False
        '
        '_cboErfPeriode_0
        '
        Me._cboErfPeriode_0.BackColor = System.Drawing.SystemColors.Window
        Me._cboErfPeriode_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboErfPeriode_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboErfPeriode_0.Location = New System.Drawing.Point(167, 120)
        Me._cboErfPeriode_0.Name = "_cboErfPeriode_0"
        Me._cboErfPeriode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboErfPeriode_0.Size = New System.Drawing.Size(90, 21)
        Me._cboErfPeriode_0.TabIndex = 17
        Me._cboErfPeriode_0.Tag = "ZKEA_LR_CH"
        Me.ToolTip1.SetToolTip(Me._cboErfPeriode_0, "1-60 Min, 0 = keine Erfassung")
        '
        '_UDArchPeriod_1
        '
        Me._UDArchPeriod_1.Location = New System.Drawing.Point(166, 88)
        Me._UDArchPeriod_1.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me._UDArchPeriod_1.Name = "_UDArchPeriod_1"
        Me._UDArchPeriod_1.ReadOnly = True
        Me._UDArchPeriod_1.Size = New System.Drawing.Size(90, 20)
        Me._UDArchPeriod_1.TabIndex = 31
        Me._UDArchPeriod_1.Tag = "ZKDB_LR_CH"
        Me.ToolTip1.SetToolTip(Me._UDArchPeriod_1, "1-60 Min, 0 = keine Erfassung")
        '
        '_UDArchPeriod_0
        '
        Me._UDArchPeriod_0.Location = New System.Drawing.Point(166, 88)
        Me._UDArchPeriod_0.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me._UDArchPeriod_0.Name = "_UDArchPeriod_0"
        Me._UDArchPeriod_0.ReadOnly = True
        Me._UDArchPeriod_0.Size = New System.Drawing.Size(90, 20)
        Me._UDArchPeriod_0.TabIndex = 30
        Me._UDArchPeriod_0.Tag = "ZKDA_LR_CH"
        Me.ToolTip1.SetToolTip(Me._UDArchPeriod_0, "1-60 Min, 0 = keine Erfassung")
        '
        'cmdRead
        '
        Me.cmdRead.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRead.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRead.Location = New System.Drawing.Point(552, 376)
        Me.cmdRead.Name = "cmdRead"
        Me.cmdRead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRead.Size = New System.Drawing.Size(105, 25)
        Me.cmdRead.TabIndex = 3
        Me.cmdRead.Text = "&Aktualisieren"
        Me.cmdRead.UseVisualStyleBackColor = False
        Me.cmdRead.Visible = False
        '
        'frmKM2Ger
        '
        Me.frmKM2Ger.BackColor = System.Drawing.Color.Transparent
        Me.frmKM2Ger.Controls.Add(Me.cmdClose)
        Me.frmKM2Ger.Controls.Add(Me.cmdWrite)
        Me.frmKM2Ger.Controls.Add(Me.frmGeraet2)
        Me.frmKM2Ger.Controls.Add(Me.frmGeraet1)
        Me.frmKM2Ger.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmKM2Ger.Location = New System.Drawing.Point(8, 0)
        Me.frmKM2Ger.Name = "frmKM2Ger"
        Me.frmKM2Ger.Padding = New System.Windows.Forms.Padding(0)
        Me.frmKM2Ger.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmKM2Ger.Size = New System.Drawing.Size(665, 409)
        Me.frmKM2Ger.TabIndex = 0
        Me.frmKM2Ger.TabStop = False
        '
        'cmdClose
        '
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(336, 376)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(321, 25)
        Me.cmdClose.TabIndex = 9
        Me.cmdClose.Text = "&Abbrechen"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdWrite
        '
        Me.cmdWrite.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdWrite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdWrite.Location = New System.Drawing.Point(8, 376)
        Me.cmdWrite.Name = "cmdWrite"
        Me.cmdWrite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdWrite.Size = New System.Drawing.Size(321, 25)
        Me.cmdWrite.TabIndex = 8
        Me.cmdWrite.Text = "&Speichern ins Gerät"
        Me.cmdWrite.UseVisualStyleBackColor = False
        '
        'frmGeraet2
        '
        Me.frmGeraet2.Controls.Add(Me._frmDurchleitung_1)
        Me.frmGeraet2.Controls.Add(Me._chkErweitert_1)
        Me.frmGeraet2.Controls.Add(Me._UDArchPeriod_1)
        Me.frmGeraet2.Controls.Add(Me._txtIECPasswort_1)
        Me.frmGeraet2.Controls.Add(Me._cboErfPeriode_1)
        Me.frmGeraet2.Controls.Add(Me._cbbaudGer_1)
        Me.frmGeraet2.Controls.Add(Me._cbTypGer_1)
        Me.frmGeraet2.Controls.Add(Me._LblEinhErfPer_1)
        Me.frmGeraet2.Controls.Add(Me._LblEinhArchper_1)
        Me.frmGeraet2.Controls.Add(Me._lblIECPasswort_1)
        Me.frmGeraet2.Controls.Add(Me._lblErfassungsperiode_1)
        Me.frmGeraet2.Controls.Add(Me._lblArchivierungsperiode_1)
        Me.frmGeraet2.Controls.Add(Me._lblTyp_1)
        Me.frmGeraet2.Controls.Add(Me._lbBaudGer_1)
        Me.frmGeraet2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmGeraet2.Location = New System.Drawing.Point(336, 8)
        Me.frmGeraet2.Name = "frmGeraet2"
        Me.frmGeraet2.Padding = New System.Windows.Forms.Padding(0)
        Me.frmGeraet2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmGeraet2.Size = New System.Drawing.Size(321, 361)
        Me.frmGeraet2.TabIndex = 2
        Me.frmGeraet2.TabStop = False
        Me.frmGeraet2.Text = "Gerät 2"
        '
        '_chkErweitert_1
        '
        Me._chkErweitert_1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._chkErweitert_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkErweitert_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkErweitert_1.Location = New System.Drawing.Point(16, 184)
        Me._chkErweitert_1.Name = "_chkErweitert_1"
        Me._chkErweitert_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkErweitert_1.Size = New System.Drawing.Size(241, 17)
        Me._chkErweitert_1.TabIndex = 33
        Me._chkErweitert_1.Text = "Erweiterte Kommunikationseinstellungen:"
        Me._chkErweitert_1.UseVisualStyleBackColor = False
        '
        '_txtIECPasswort_1
        '
        Me._txtIECPasswort_1.AcceptsReturn = True
        Me._txtIECPasswort_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtIECPasswort_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtIECPasswort_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtIECPasswort_1.Location = New System.Drawing.Point(167, 152)
        Me._txtIECPasswort_1.MaxLength = 0
        Me._txtIECPasswort_1.Name = "_txtIECPasswort_1"
        Me._txtIECPasswort_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtIECPasswort_1.Size = New System.Drawing.Size(90, 20)
        Me._txtIECPasswort_1.TabIndex = 23
        Me._txtIECPasswort_1.Tag = "ZKCB_LR_W"
        '
        '_cboErfPeriode_1
        '
        Me._cboErfPeriode_1.BackColor = System.Drawing.SystemColors.Window
        Me._cboErfPeriode_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboErfPeriode_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboErfPeriode_1.Location = New System.Drawing.Point(167, 120)
        Me._cboErfPeriode_1.Name = "_cboErfPeriode_1"
        Me._cboErfPeriode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboErfPeriode_1.Size = New System.Drawing.Size(90, 21)
        Me._cboErfPeriode_1.TabIndex = 22
        Me._cboErfPeriode_1.Tag = "ZKEB_LR_CH"
        '
        '_cbbaudGer_1
        '
        Me._cbbaudGer_1.BackColor = System.Drawing.SystemColors.Window
        Me._cbbaudGer_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cbbaudGer_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cbbaudGer_1.Items.AddRange(New Object() {"300", "2400", "4800", "9600", "14400", "19200", "38400"})
        Me._cbbaudGer_1.Location = New System.Drawing.Point(167, 56)
        Me._cbbaudGer_1.Name = "_cbbaudGer_1"
        Me._cbbaudGer_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cbbaudGer_1.Size = New System.Drawing.Size(90, 21)
        Me._cbbaudGer_1.TabIndex = 11
        Me._cbbaudGer_1.Tag = "ZKBB_LR_CH"
        '
        '_cbTypGer_1
        '
        Me._cbTypGer_1.BackColor = System.Drawing.SystemColors.Window
        Me._cbTypGer_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cbTypGer_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cbTypGer_1.Location = New System.Drawing.Point(167, 24)
        Me._cbTypGer_1.Name = "_cbTypGer_1"
        Me._cbTypGer_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cbTypGer_1.Size = New System.Drawing.Size(90, 21)
        Me._cbTypGer_1.TabIndex = 10
        Me._cbTypGer_1.Tag = "ZKAB_LR_CH"
        '
        '_LblEinhErfPer_1
        '
        Me._LblEinhErfPer_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._LblEinhErfPer_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._LblEinhErfPer_1.Location = New System.Drawing.Point(261, 120)
        Me._LblEinhErfPer_1.Name = "_LblEinhErfPer_1"
        Me._LblEinhErfPer_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LblEinhErfPer_1.Size = New System.Drawing.Size(54, 17)
        Me._LblEinhErfPer_1.TabIndex = 29
        Me._LblEinhErfPer_1.Text = "Minuten"
        Me._LblEinhErfPer_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_LblEinhArchper_1
        '
        Me._LblEinhArchper_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._LblEinhArchper_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._LblEinhArchper_1.Location = New System.Drawing.Point(261, 88)
        Me._LblEinhArchper_1.Name = "_LblEinhArchper_1"
        Me._LblEinhArchper_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LblEinhArchper_1.Size = New System.Drawing.Size(54, 17)
        Me._LblEinhArchper_1.TabIndex = 28
        Me._LblEinhArchper_1.Text = "Minuten"
        Me._LblEinhArchper_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblIECPasswort_1
        '
        Me._lblIECPasswort_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblIECPasswort_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblIECPasswort_1.Location = New System.Drawing.Point(16, 152)
        Me._lblIECPasswort_1.Name = "_lblIECPasswort_1"
        Me._lblIECPasswort_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblIECPasswort_1.Size = New System.Drawing.Size(144, 17)
        Me._lblIECPasswort_1.TabIndex = 21
        Me._lblIECPasswort_1.Text = "IEC-Passwort:"
        Me._lblIECPasswort_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblErfassungsperiode_1
        '
        Me._lblErfassungsperiode_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblErfassungsperiode_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblErfassungsperiode_1.Location = New System.Drawing.Point(16, 120)
        Me._lblErfassungsperiode_1.Name = "_lblErfassungsperiode_1"
        Me._lblErfassungsperiode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblErfassungsperiode_1.Size = New System.Drawing.Size(144, 17)
        Me._lblErfassungsperiode_1.TabIndex = 20
        Me._lblErfassungsperiode_1.Text = "Erfassungstakt:"
        Me._lblErfassungsperiode_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblArchivierungsperiode_1
        '
        Me._lblArchivierungsperiode_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblArchivierungsperiode_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblArchivierungsperiode_1.Location = New System.Drawing.Point(16, 88)
        Me._lblArchivierungsperiode_1.Name = "_lblArchivierungsperiode_1"
        Me._lblArchivierungsperiode_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblArchivierungsperiode_1.Size = New System.Drawing.Size(144, 17)
        Me._lblArchivierungsperiode_1.TabIndex = 19
        Me._lblArchivierungsperiode_1.Text = "Archivierungsperiode KM2:"
        Me._lblArchivierungsperiode_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblTyp_1
        '
        Me._lblTyp_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTyp_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblTyp_1.Location = New System.Drawing.Point(16, 24)
        Me._lblTyp_1.Name = "_lblTyp_1"
        Me._lblTyp_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTyp_1.Size = New System.Drawing.Size(144, 17)
        Me._lblTyp_1.TabIndex = 13
        Me._lblTyp_1.Text = "Typ:"
        Me._lblTyp_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lbBaudGer_1
        '
        Me._lbBaudGer_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbBaudGer_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbBaudGer_1.Location = New System.Drawing.Point(16, 56)
        Me._lbBaudGer_1.Name = "_lbBaudGer_1"
        Me._lbBaudGer_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbBaudGer_1.Size = New System.Drawing.Size(144, 17)
        Me._lbBaudGer_1.TabIndex = 12
        Me._lbBaudGer_1.Text = "Baudrate:"
        Me._lbBaudGer_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmGeraet1
        '
        Me.frmGeraet1.Controls.Add(Me._frmDurchleitung_0)
        Me.frmGeraet1.Controls.Add(Me._chkErweitert_0)
        Me.frmGeraet1.Controls.Add(Me._UDArchPeriod_0)
        Me.frmGeraet1.Controls.Add(Me._txtIECPasswort_0)
        Me.frmGeraet1.Controls.Add(Me._cboErfPeriode_0)
        Me.frmGeraet1.Controls.Add(Me._cbTypGer_0)
        Me.frmGeraet1.Controls.Add(Me._cbbaudGer_0)
        Me.frmGeraet1.Controls.Add(Me._LblEinhErfPer_0)
        Me.frmGeraet1.Controls.Add(Me._LblEinhArchper_0)
        Me.frmGeraet1.Controls.Add(Me._lblIECPasswort_0)
        Me.frmGeraet1.Controls.Add(Me._lblErfassungsperiode_0)
        Me.frmGeraet1.Controls.Add(Me._lblArchivierungsperiode_0)
        Me.frmGeraet1.Controls.Add(Me._lbBaudGer_0)
        Me.frmGeraet1.Controls.Add(Me._lblTyp_0)
        Me.frmGeraet1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmGeraet1.Location = New System.Drawing.Point(8, 8)
        Me.frmGeraet1.Name = "frmGeraet1"
        Me.frmGeraet1.Padding = New System.Windows.Forms.Padding(0)
        Me.frmGeraet1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmGeraet1.Size = New System.Drawing.Size(321, 361)
        Me.frmGeraet1.TabIndex = 1
        Me.frmGeraet1.TabStop = False
        Me.frmGeraet1.Text = "Gerät 1"
        '
        '_chkErweitert_0
        '
        Me._chkErweitert_0.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._chkErweitert_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkErweitert_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkErweitert_0.Location = New System.Drawing.Point(16, 184)
        Me._chkErweitert_0.Name = "_chkErweitert_0"
        Me._chkErweitert_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkErweitert_0.Size = New System.Drawing.Size(241, 17)
        Me._chkErweitert_0.TabIndex = 32
        Me._chkErweitert_0.Text = "Erweiterte Kommunikationseinstellungen:"
        Me._chkErweitert_0.UseVisualStyleBackColor = False
        '
        '_txtIECPasswort_0
        '
        Me._txtIECPasswort_0.AcceptsReturn = True
        Me._txtIECPasswort_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtIECPasswort_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtIECPasswort_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtIECPasswort_0.Location = New System.Drawing.Point(167, 152)
        Me._txtIECPasswort_0.MaxLength = 0
        Me._txtIECPasswort_0.Name = "_txtIECPasswort_0"
        Me._txtIECPasswort_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtIECPasswort_0.Size = New System.Drawing.Size(90, 20)
        Me._txtIECPasswort_0.TabIndex = 18
        Me._txtIECPasswort_0.Tag = "ZKCA_LR_W"
        '
        '_cbTypGer_0
        '
        Me._cbTypGer_0.BackColor = System.Drawing.SystemColors.Window
        Me._cbTypGer_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cbTypGer_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cbTypGer_0.Location = New System.Drawing.Point(167, 24)
        Me._cbTypGer_0.Name = "_cbTypGer_0"
        Me._cbTypGer_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cbTypGer_0.Size = New System.Drawing.Size(90, 21)
        Me._cbTypGer_0.TabIndex = 6
        Me._cbTypGer_0.Tag = "ZKAA_LR_CH"
        '
        '_cbbaudGer_0
        '
        Me._cbbaudGer_0.BackColor = System.Drawing.SystemColors.Window
        Me._cbbaudGer_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cbbaudGer_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cbbaudGer_0.Items.AddRange(New Object() {"300", "2400", "4800", "9600", "14400", "19200", "38400"})
        Me._cbbaudGer_0.Location = New System.Drawing.Point(167, 56)
        Me._cbbaudGer_0.Name = "_cbbaudGer_0"
        Me._cbbaudGer_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cbbaudGer_0.Size = New System.Drawing.Size(90, 21)
        Me._cbbaudGer_0.TabIndex = 5
        Me._cbbaudGer_0.Tag = "ZKBA_LR_CH"
        '
        '_LblEinhErfPer_0
        '
        Me._LblEinhErfPer_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._LblEinhErfPer_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._LblEinhErfPer_0.Location = New System.Drawing.Point(261, 120)
        Me._LblEinhErfPer_0.Name = "_LblEinhErfPer_0"
        Me._LblEinhErfPer_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LblEinhErfPer_0.Size = New System.Drawing.Size(54, 17)
        Me._LblEinhErfPer_0.TabIndex = 27
        Me._LblEinhErfPer_0.Text = "Minuten"
        Me._LblEinhErfPer_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_LblEinhArchper_0
        '
        Me._LblEinhArchper_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._LblEinhArchper_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._LblEinhArchper_0.Location = New System.Drawing.Point(261, 88)
        Me._LblEinhArchper_0.Name = "_LblEinhArchper_0"
        Me._LblEinhArchper_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LblEinhArchper_0.Size = New System.Drawing.Size(54, 17)
        Me._LblEinhArchper_0.TabIndex = 26
        Me._LblEinhArchper_0.Text = "Minuten"
        Me._LblEinhArchper_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblIECPasswort_0
        '
        Me._lblIECPasswort_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblIECPasswort_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblIECPasswort_0.Location = New System.Drawing.Point(15, 152)
        Me._lblIECPasswort_0.Name = "_lblIECPasswort_0"
        Me._lblIECPasswort_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblIECPasswort_0.Size = New System.Drawing.Size(144, 17)
        Me._lblIECPasswort_0.TabIndex = 16
        Me._lblIECPasswort_0.Text = "IEC-Passwort:"
        Me._lblIECPasswort_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblErfassungsperiode_0
        '
        Me._lblErfassungsperiode_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblErfassungsperiode_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblErfassungsperiode_0.Location = New System.Drawing.Point(16, 120)
        Me._lblErfassungsperiode_0.Name = "_lblErfassungsperiode_0"
        Me._lblErfassungsperiode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblErfassungsperiode_0.Size = New System.Drawing.Size(144, 17)
        Me._lblErfassungsperiode_0.TabIndex = 15
        Me._lblErfassungsperiode_0.Text = "Erfassungstakt:"
        Me._lblErfassungsperiode_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblArchivierungsperiode_0
        '
        Me._lblArchivierungsperiode_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblArchivierungsperiode_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblArchivierungsperiode_0.Location = New System.Drawing.Point(16, 88)
        Me._lblArchivierungsperiode_0.Name = "_lblArchivierungsperiode_0"
        Me._lblArchivierungsperiode_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblArchivierungsperiode_0.Size = New System.Drawing.Size(144, 17)
        Me._lblArchivierungsperiode_0.TabIndex = 14
        Me._lblArchivierungsperiode_0.Text = "Archivierungsperiode KM2:"
        Me._lblArchivierungsperiode_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lbBaudGer_0
        '
        Me._lbBaudGer_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbBaudGer_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbBaudGer_0.Location = New System.Drawing.Point(16, 56)
        Me._lbBaudGer_0.Name = "_lbBaudGer_0"
        Me._lbBaudGer_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbBaudGer_0.Size = New System.Drawing.Size(144, 17)
        Me._lbBaudGer_0.TabIndex = 7
        Me._lbBaudGer_0.Text = "Baudrate:"
        Me._lbBaudGer_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblTyp_0
        '
        Me._lblTyp_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTyp_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblTyp_0.Location = New System.Drawing.Point(16, 24)
        Me._lblTyp_0.Name = "_lblTyp_0"
        Me._lblTyp_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTyp_0.Size = New System.Drawing.Size(144, 17)
        Me._lblTyp_0.TabIndex = 4
        Me._lblTyp_0.Text = "Typ:"
        Me._lblTyp_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmKM2Geraete
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(680, 415)
        Me.Controls.Add(Me.cmdRead)
        Me.Controls.Add(Me.frmKM2Ger)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 25)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKM2Geraete"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Angeschlossene Geräte"
        Me._frmDurchleitung_1.ResumeLayout(False)
        Me._frmDurchleitung_1.PerformLayout()
        Me._frmDurchleitung_0.ResumeLayout(False)
        Me._frmDurchleitung_0.PerformLayout()
        CType(Me._UDArchPeriod_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._UDArchPeriod_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmKM2Ger.ResumeLayout(False)
        Me.frmGeraet2.ResumeLayout(False)
        Me.frmGeraet2.PerformLayout()
        Me.frmGeraet1.ResumeLayout(False)
        Me.frmGeraet1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
