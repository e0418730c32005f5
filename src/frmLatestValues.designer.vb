<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLatestValues
#Region "Windows-Formular-Designer generierter Code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
        InitControls()
        Me.MdiParent = mdiTDSModul
        mdiTDSModul.Show()
	End Sub
	'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Wird vom Windows Form-Designer benötigt.
	Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdCntReset As System.Windows.Forms.Button
    Public WithEvents _ckbEichpflicht_4 As System.Windows.Forms.CheckBox
    Public WithEvents _ckbEichpflicht_3 As System.Windows.Forms.CheckBox
    Public WithEvents _ckbEichpflicht_2 As System.Windows.Forms.CheckBox
    Public WithEvents _txtZaehlerstand_4 As System.Windows.Forms.TextBox
    Public WithEvents _txtZaehlerstand_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtZaehlerstand_2 As System.Windows.Forms.TextBox
    Public WithEvents _ckbEichpflicht_1 As System.Windows.Forms.CheckBox
    Public WithEvents _txtZaehlerstand_1 As System.Windows.Forms.TextBox
    Public WithEvents _lblMesspunkt_4 As System.Windows.Forms.Label
    Public WithEvents _lblMesspunkt_3 As System.Windows.Forms.Label
    Public WithEvents _lblMesspunkt_2 As System.Windows.Forms.Label
    Public WithEvents _lblMesspunkt_1 As System.Windows.Forms.Label
    Public WithEvents _lblEinheit_4 As System.Windows.Forms.Label
    Public WithEvents _lblEinheit_3 As System.Windows.Forms.Label
    Public WithEvents _lblEinheit_2 As System.Windows.Forms.Label
    Public WithEvents _lblEinheit_1 As System.Windows.Forms.Label
    Public WithEvents _lblKanalNr_4 As System.Windows.Forms.Label
    Public WithEvents _lblKanalNr_3 As System.Windows.Forms.Label
    Public WithEvents _lblKanalNr_2 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents _lblEinheit_0 As System.Windows.Forms.Label
    Public WithEvents lblZaehlerstand As System.Windows.Forms.Label
    Public WithEvents _lblMesspunkt_0 As System.Windows.Forms.Label
    Public WithEvents _lblKanalNr_1 As System.Windows.Forms.Label
    Public WithEvents _lblKanalNr_0 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents txtSchluesselwort As System.Windows.Forms.TextBox
    Public WithEvents txtMessort As System.Windows.Forms.TextBox
    Public WithEvents txtKundennummerVALSARIX As System.Windows.Forms.TextBox
    Public WithEvents txtKundennummerVVO As System.Windows.Forms.TextBox
    Public WithEvents txtTarifnummer As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents lblVVMesstellenbezeichnung As System.Windows.Forms.Label
    Public WithEvents lblVVTarifnummer As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents cmdRead As System.Windows.Forms.Button
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents cmdWrite As System.Windows.Forms.Button
    Public WithEvents Frame4 As System.Windows.Forms.Panel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLatestValues))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame4 = New System.Windows.Forms.Panel()
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.cmdRead = New System.Windows.Forms.Button()
        Me.cmdWrite = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.cmdCntReset = New System.Windows.Forms.Button()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me._ckbEichpflicht_4 = New System.Windows.Forms.CheckBox()
        Me._lblEinheit_4 = New System.Windows.Forms.Label()
        Me._txtZaehlerstand_4 = New System.Windows.Forms.TextBox()
        Me._lblMesspunkt_4 = New System.Windows.Forms.Label()
        Me._lblKanalNr_4 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me._ckbEichpflicht_3 = New System.Windows.Forms.CheckBox()
        Me._lblEinheit_3 = New System.Windows.Forms.Label()
        Me._txtZaehlerstand_3 = New System.Windows.Forms.TextBox()
        Me._lblMesspunkt_3 = New System.Windows.Forms.Label()
        Me._lblKanalNr_3 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me._ckbEichpflicht_2 = New System.Windows.Forms.CheckBox()
        Me._lblEinheit_2 = New System.Windows.Forms.Label()
        Me._txtZaehlerstand_2 = New System.Windows.Forms.TextBox()
        Me._lblMesspunkt_2 = New System.Windows.Forms.Label()
        Me._lblKanalNr_2 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me._ckbEichpflicht_1 = New System.Windows.Forms.CheckBox()
        Me._lblEinheit_1 = New System.Windows.Forms.Label()
        Me._txtZaehlerstand_1 = New System.Windows.Forms.TextBox()
        Me._lblMesspunkt_1 = New System.Windows.Forms.Label()
        Me._lblKanalNr_1 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me._lblEinheit_0 = New System.Windows.Forms.Label()
        Me.lblZaehlerstand = New System.Windows.Forms.Label()
        Me._lblMesspunkt_0 = New System.Windows.Forms.Label()
        Me._lblKanalNr_0 = New System.Windows.Forms.Label()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtSchluesselwort = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtTarifnummer = New System.Windows.Forms.TextBox()
        Me.lblVVTarifnummer = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtKundennummerVVO = New System.Windows.Forms.TextBox()
        Me.lblVVMesstellenbezeichnung = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txtKundennummerVALSARIX = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtMessort = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Frame4.SuspendLayout()
        Me.pnlButtons.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame4
        '
        Me.Frame4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Frame4.BackColor = System.Drawing.Color.Transparent
        Me.Frame4.Controls.Add(Me.pnlButtons)
        Me.Frame4.Controls.Add(Me.Frame1)
        Me.Frame4.Controls.Add(Me.Frame2)
        Me.Frame4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(0, 0)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Padding = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(554, 470)
        Me.Frame4.TabIndex = 0
        Me.Frame4.Text = "Werte der Eingänge"
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.cmdRead)
        Me.pnlButtons.Controls.Add(Me.cmdWrite)
        Me.pnlButtons.Controls.Add(Me.cmdClose)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlButtons.Location = New System.Drawing.Point(5, 366)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Padding = New System.Windows.Forms.Padding(10, 10, 10, 10)
        Me.pnlButtons.Size = New System.Drawing.Size(544, 39)
        Me.pnlButtons.TabIndex = 33
        '
        'cmdRead
        '
        Me.cmdRead.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRead.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRead.Location = New System.Drawing.Point(185, 6)
        Me.cmdRead.Name = "cmdRead"
        Me.cmdRead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRead.Size = New System.Drawing.Size(174, 25)
        Me.cmdRead.TabIndex = 6
        Me.cmdRead.Text = "Neu lesen"
        Me.cmdRead.UseVisualStyleBackColor = False
        '
        'cmdWrite
        '
        Me.cmdWrite.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdWrite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdWrite.Location = New System.Drawing.Point(7, 6)
        Me.cmdWrite.Name = "cmdWrite"
        Me.cmdWrite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdWrite.Size = New System.Drawing.Size(174, 25)
        Me.cmdWrite.TabIndex = 8
        Me.cmdWrite.Text = "&Speichern ins Gerät"
        Me.cmdWrite.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(363, 6)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(174, 25)
        Me.cmdClose.TabIndex = 10
        Me.cmdClose.Text = "&Abbrechen"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.AutoSize = True
        Me.Frame1.Controls.Add(Me.Panel11)
        Me.Frame1.Controls.Add(Me.Panel10)
        Me.Frame1.Controls.Add(Me.Panel9)
        Me.Frame1.Controls.Add(Me.Panel8)
        Me.Frame1.Controls.Add(Me.Panel7)
        Me.Frame1.Controls.Add(Me.Panel6)
        Me.Frame1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(5, 168)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(544, 198)
        Me.Frame1.TabIndex = 13
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Zählerstände"
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.cmdCntReset)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(0, 163)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Padding = New System.Windows.Forms.Padding(210, 5, 190, 5)
        Me.Panel11.Size = New System.Drawing.Size(544, 35)
        Me.Panel11.TabIndex = 47
        '
        'cmdCntReset
        '
        Me.cmdCntReset.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCntReset.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdCntReset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCntReset.Location = New System.Drawing.Point(210, 5)
        Me.cmdCntReset.Name = "cmdCntReset"
        Me.cmdCntReset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCntReset.Size = New System.Drawing.Size(144, 25)
        Me.cmdCntReset.TabIndex = 33
        Me.cmdCntReset.Text = "Zähler auf &Null"
        Me.cmdCntReset.UseVisualStyleBackColor = False
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me._ckbEichpflicht_4)
        Me.Panel10.Controls.Add(Me._lblEinheit_4)
        Me.Panel10.Controls.Add(Me._txtZaehlerstand_4)
        Me.Panel10.Controls.Add(Me._lblMesspunkt_4)
        Me.Panel10.Controls.Add(Me._lblKanalNr_4)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(0, 133)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.Panel10.Size = New System.Drawing.Size(544, 30)
        Me.Panel10.TabIndex = 46
        '
        '_ckbEichpflicht_4
        '
        Me._ckbEichpflicht_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._ckbEichpflicht_4.Dock = System.Windows.Forms.DockStyle.Left
        Me._ckbEichpflicht_4.Enabled = False
        Me._ckbEichpflicht_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ckbEichpflicht_4.Location = New System.Drawing.Point(424, 5)
        Me._ckbEichpflicht_4.Name = "_ckbEichpflicht_4"
        Me._ckbEichpflicht_4.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me._ckbEichpflicht_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ckbEichpflicht_4.Size = New System.Drawing.Size(44, 20)
        Me._ckbEichpflicht_4.TabIndex = 30
        Me._ckbEichpflicht_4.Tag = "ZCGD_LR_CH"
        Me._ckbEichpflicht_4.UseVisualStyleBackColor = False
        '
        '_lblEinheit_4
        '
        Me._lblEinheit_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEinheit_4.Dock = System.Windows.Forms.DockStyle.Left
        Me._lblEinheit_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEinheit_4.Location = New System.Drawing.Point(350, 5)
        Me._lblEinheit_4.Name = "_lblEinheit_4"
        Me._lblEinheit_4.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me._lblEinheit_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEinheit_4.Size = New System.Drawing.Size(74, 20)
        Me._lblEinheit_4.TabIndex = 37
        Me._lblEinheit_4.Tag = "ZCED_LR_CH_R"
        Me._lblEinheit_4.Text = "Einheit4"
        '
        '_txtZaehlerstand_4
        '
        Me._txtZaehlerstand_4.AcceptsReturn = True
        Me._txtZaehlerstand_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtZaehlerstand_4.Dock = System.Windows.Forms.DockStyle.Left
        Me._txtZaehlerstand_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtZaehlerstand_4.Location = New System.Drawing.Point(210, 5)
        Me._txtZaehlerstand_4.MaxLength = 0
        Me._txtZaehlerstand_4.Name = "_txtZaehlerstand_4"
        Me._txtZaehlerstand_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtZaehlerstand_4.Size = New System.Drawing.Size(140, 20)
        Me._txtZaehlerstand_4.TabIndex = 27
        Me._txtZaehlerstand_4.Tag = "ZFAD_LR_C"
        Me._txtZaehlerstand_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_lblMesspunkt_4
        '
        Me._lblMesspunkt_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMesspunkt_4.Dock = System.Windows.Forms.DockStyle.Left
        Me._lblMesspunkt_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMesspunkt_4.Location = New System.Drawing.Point(60, 5)
        Me._lblMesspunkt_4.Name = "_lblMesspunkt_4"
        Me._lblMesspunkt_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMesspunkt_4.Size = New System.Drawing.Size(150, 20)
        Me._lblMesspunkt_4.TabIndex = 41
        Me._lblMesspunkt_4.Tag = "ZADD_LR_CH_R"
        Me._lblMesspunkt_4.Text = "Messpunkt4"
        '
        '_lblKanalNr_4
        '
        Me._lblKanalNr_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKanalNr_4.Dock = System.Windows.Forms.DockStyle.Left
        Me._lblKanalNr_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKanalNr_4.Location = New System.Drawing.Point(5, 5)
        Me._lblKanalNr_4.Name = "_lblKanalNr_4"
        Me._lblKanalNr_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKanalNr_4.Size = New System.Drawing.Size(55, 20)
        Me._lblKanalNr_4.TabIndex = 24
        Me._lblKanalNr_4.Text = "4"
        Me._lblKanalNr_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me._ckbEichpflicht_3)
        Me.Panel9.Controls.Add(Me._lblEinheit_3)
        Me.Panel9.Controls.Add(Me._txtZaehlerstand_3)
        Me.Panel9.Controls.Add(Me._lblMesspunkt_3)
        Me.Panel9.Controls.Add(Me._lblKanalNr_3)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 103)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.Panel9.Size = New System.Drawing.Size(544, 30)
        Me.Panel9.TabIndex = 45
        '
        '_ckbEichpflicht_3
        '
        Me._ckbEichpflicht_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._ckbEichpflicht_3.Dock = System.Windows.Forms.DockStyle.Left
        Me._ckbEichpflicht_3.Enabled = False
        Me._ckbEichpflicht_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ckbEichpflicht_3.Location = New System.Drawing.Point(424, 5)
        Me._ckbEichpflicht_3.Name = "_ckbEichpflicht_3"
        Me._ckbEichpflicht_3.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me._ckbEichpflicht_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ckbEichpflicht_3.Size = New System.Drawing.Size(44, 20)
        Me._ckbEichpflicht_3.TabIndex = 29
        Me._ckbEichpflicht_3.Tag = "ZCGC_LR_CH"
        Me._ckbEichpflicht_3.UseVisualStyleBackColor = False
        '
        '_lblEinheit_3
        '
        Me._lblEinheit_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEinheit_3.Dock = System.Windows.Forms.DockStyle.Left
        Me._lblEinheit_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEinheit_3.Location = New System.Drawing.Point(350, 5)
        Me._lblEinheit_3.Name = "_lblEinheit_3"
        Me._lblEinheit_3.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me._lblEinheit_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEinheit_3.Size = New System.Drawing.Size(74, 20)
        Me._lblEinheit_3.TabIndex = 36
        Me._lblEinheit_3.Tag = "ZCEC_LR_CH_R"
        Me._lblEinheit_3.Text = "Einheit3"
        '
        '_txtZaehlerstand_3
        '
        Me._txtZaehlerstand_3.AcceptsReturn = True
        Me._txtZaehlerstand_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtZaehlerstand_3.Dock = System.Windows.Forms.DockStyle.Left
        Me._txtZaehlerstand_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtZaehlerstand_3.Location = New System.Drawing.Point(210, 5)
        Me._txtZaehlerstand_3.MaxLength = 0
        Me._txtZaehlerstand_3.Name = "_txtZaehlerstand_3"
        Me._txtZaehlerstand_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtZaehlerstand_3.Size = New System.Drawing.Size(140, 20)
        Me._txtZaehlerstand_3.TabIndex = 26
        Me._txtZaehlerstand_3.Tag = "ZFAC_LR_C"
        Me._txtZaehlerstand_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_lblMesspunkt_3
        '
        Me._lblMesspunkt_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMesspunkt_3.Dock = System.Windows.Forms.DockStyle.Left
        Me._lblMesspunkt_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMesspunkt_3.Location = New System.Drawing.Point(60, 5)
        Me._lblMesspunkt_3.Name = "_lblMesspunkt_3"
        Me._lblMesspunkt_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMesspunkt_3.Size = New System.Drawing.Size(150, 20)
        Me._lblMesspunkt_3.TabIndex = 40
        Me._lblMesspunkt_3.Tag = "ZADC_LR_CH_R"
        Me._lblMesspunkt_3.Text = "Messpunkt3"
        '
        '_lblKanalNr_3
        '
        Me._lblKanalNr_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKanalNr_3.Dock = System.Windows.Forms.DockStyle.Left
        Me._lblKanalNr_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKanalNr_3.Location = New System.Drawing.Point(5, 5)
        Me._lblKanalNr_3.Name = "_lblKanalNr_3"
        Me._lblKanalNr_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKanalNr_3.Size = New System.Drawing.Size(55, 20)
        Me._lblKanalNr_3.TabIndex = 23
        Me._lblKanalNr_3.Text = "3"
        Me._lblKanalNr_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me._ckbEichpflicht_2)
        Me.Panel8.Controls.Add(Me._lblEinheit_2)
        Me.Panel8.Controls.Add(Me._txtZaehlerstand_2)
        Me.Panel8.Controls.Add(Me._lblMesspunkt_2)
        Me.Panel8.Controls.Add(Me._lblKanalNr_2)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 73)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.Panel8.Size = New System.Drawing.Size(544, 30)
        Me.Panel8.TabIndex = 44
        '
        '_ckbEichpflicht_2
        '
        Me._ckbEichpflicht_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._ckbEichpflicht_2.Dock = System.Windows.Forms.DockStyle.Left
        Me._ckbEichpflicht_2.Enabled = False
        Me._ckbEichpflicht_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ckbEichpflicht_2.Location = New System.Drawing.Point(424, 5)
        Me._ckbEichpflicht_2.Name = "_ckbEichpflicht_2"
        Me._ckbEichpflicht_2.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me._ckbEichpflicht_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ckbEichpflicht_2.Size = New System.Drawing.Size(44, 20)
        Me._ckbEichpflicht_2.TabIndex = 28
        Me._ckbEichpflicht_2.Tag = "ZCGB_LR_CH"
        Me._ckbEichpflicht_2.Text = "y"
        Me._ckbEichpflicht_2.UseVisualStyleBackColor = False
        '
        '_lblEinheit_2
        '
        Me._lblEinheit_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEinheit_2.Dock = System.Windows.Forms.DockStyle.Left
        Me._lblEinheit_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEinheit_2.Location = New System.Drawing.Point(350, 5)
        Me._lblEinheit_2.Name = "_lblEinheit_2"
        Me._lblEinheit_2.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me._lblEinheit_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEinheit_2.Size = New System.Drawing.Size(74, 20)
        Me._lblEinheit_2.TabIndex = 35
        Me._lblEinheit_2.Tag = "ZCEB_LR_CH_R"
        Me._lblEinheit_2.Text = "Einheit2"
        '
        '_txtZaehlerstand_2
        '
        Me._txtZaehlerstand_2.AcceptsReturn = True
        Me._txtZaehlerstand_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtZaehlerstand_2.Dock = System.Windows.Forms.DockStyle.Left
        Me._txtZaehlerstand_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtZaehlerstand_2.Location = New System.Drawing.Point(210, 5)
        Me._txtZaehlerstand_2.MaxLength = 0
        Me._txtZaehlerstand_2.Name = "_txtZaehlerstand_2"
        Me._txtZaehlerstand_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtZaehlerstand_2.Size = New System.Drawing.Size(140, 20)
        Me._txtZaehlerstand_2.TabIndex = 25
        Me._txtZaehlerstand_2.Tag = "ZFAB_LR_C"
        Me._txtZaehlerstand_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_lblMesspunkt_2
        '
        Me._lblMesspunkt_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMesspunkt_2.Dock = System.Windows.Forms.DockStyle.Left
        Me._lblMesspunkt_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMesspunkt_2.Location = New System.Drawing.Point(60, 5)
        Me._lblMesspunkt_2.Name = "_lblMesspunkt_2"
        Me._lblMesspunkt_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMesspunkt_2.Size = New System.Drawing.Size(150, 20)
        Me._lblMesspunkt_2.TabIndex = 39
        Me._lblMesspunkt_2.Tag = "ZADB_LR_CH_R"
        Me._lblMesspunkt_2.Text = "Messpunkt2"
        '
        '_lblKanalNr_2
        '
        Me._lblKanalNr_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKanalNr_2.Dock = System.Windows.Forms.DockStyle.Left
        Me._lblKanalNr_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKanalNr_2.Location = New System.Drawing.Point(5, 5)
        Me._lblKanalNr_2.Name = "_lblKanalNr_2"
        Me._lblKanalNr_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKanalNr_2.Size = New System.Drawing.Size(55, 20)
        Me._lblKanalNr_2.TabIndex = 22
        Me._lblKanalNr_2.Text = "2"
        Me._lblKanalNr_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me._ckbEichpflicht_1)
        Me.Panel7.Controls.Add(Me._lblEinheit_1)
        Me.Panel7.Controls.Add(Me._txtZaehlerstand_1)
        Me.Panel7.Controls.Add(Me._lblMesspunkt_1)
        Me.Panel7.Controls.Add(Me._lblKanalNr_1)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 43)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.Panel7.Size = New System.Drawing.Size(544, 30)
        Me.Panel7.TabIndex = 43
        '
        '_ckbEichpflicht_1
        '
        Me._ckbEichpflicht_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._ckbEichpflicht_1.Dock = System.Windows.Forms.DockStyle.Left
        Me._ckbEichpflicht_1.Enabled = False
        Me._ckbEichpflicht_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ckbEichpflicht_1.Location = New System.Drawing.Point(424, 5)
        Me._ckbEichpflicht_1.Name = "_ckbEichpflicht_1"
        Me._ckbEichpflicht_1.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me._ckbEichpflicht_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ckbEichpflicht_1.Size = New System.Drawing.Size(44, 20)
        Me._ckbEichpflicht_1.TabIndex = 17
        Me._ckbEichpflicht_1.Tag = "ZCGA_LR_CH"
        Me._ckbEichpflicht_1.UseVisualStyleBackColor = False
        '
        '_lblEinheit_1
        '
        Me._lblEinheit_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEinheit_1.Dock = System.Windows.Forms.DockStyle.Left
        Me._lblEinheit_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEinheit_1.Location = New System.Drawing.Point(350, 5)
        Me._lblEinheit_1.Name = "_lblEinheit_1"
        Me._lblEinheit_1.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me._lblEinheit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEinheit_1.Size = New System.Drawing.Size(74, 20)
        Me._lblEinheit_1.TabIndex = 34
        Me._lblEinheit_1.Tag = "ZCEA_LR_CH_R"
        Me._lblEinheit_1.Text = "Einheit1"
        '
        '_txtZaehlerstand_1
        '
        Me._txtZaehlerstand_1.AcceptsReturn = True
        Me._txtZaehlerstand_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtZaehlerstand_1.Dock = System.Windows.Forms.DockStyle.Left
        Me._txtZaehlerstand_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtZaehlerstand_1.Location = New System.Drawing.Point(210, 5)
        Me._txtZaehlerstand_1.MaxLength = 0
        Me._txtZaehlerstand_1.Name = "_txtZaehlerstand_1"
        Me._txtZaehlerstand_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtZaehlerstand_1.Size = New System.Drawing.Size(140, 20)
        Me._txtZaehlerstand_1.TabIndex = 16
        Me._txtZaehlerstand_1.Tag = "ZFAA_LR_C"
        Me._txtZaehlerstand_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_lblMesspunkt_1
        '
        Me._lblMesspunkt_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMesspunkt_1.Dock = System.Windows.Forms.DockStyle.Left
        Me._lblMesspunkt_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMesspunkt_1.Location = New System.Drawing.Point(60, 5)
        Me._lblMesspunkt_1.Name = "_lblMesspunkt_1"
        Me._lblMesspunkt_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMesspunkt_1.Size = New System.Drawing.Size(150, 20)
        Me._lblMesspunkt_1.TabIndex = 38
        Me._lblMesspunkt_1.Tag = "ZADA_LR_CH_R"
        Me._lblMesspunkt_1.Text = "Messpunkt1"
        '
        '_lblKanalNr_1
        '
        Me._lblKanalNr_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKanalNr_1.Dock = System.Windows.Forms.DockStyle.Left
        Me._lblKanalNr_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKanalNr_1.Location = New System.Drawing.Point(5, 5)
        Me._lblKanalNr_1.Name = "_lblKanalNr_1"
        Me._lblKanalNr_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKanalNr_1.Size = New System.Drawing.Size(55, 20)
        Me._lblKanalNr_1.TabIndex = 15
        Me._lblKanalNr_1.Text = "1"
        Me._lblKanalNr_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me._lblEinheit_0)
        Me.Panel6.Controls.Add(Me.lblZaehlerstand)
        Me.Panel6.Controls.Add(Me._lblMesspunkt_0)
        Me.Panel6.Controls.Add(Me._lblKanalNr_0)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 13)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.Panel6.Size = New System.Drawing.Size(544, 30)
        Me.Panel6.TabIndex = 42
        '
        'Label2
        '
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(430, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(80, 20)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Eichpflicht:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_lblEinheit_0
        '
        Me._lblEinheit_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEinheit_0.Dock = System.Windows.Forms.DockStyle.Left
        Me._lblEinheit_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEinheit_0.Location = New System.Drawing.Point(350, 5)
        Me._lblEinheit_0.Name = "_lblEinheit_0"
        Me._lblEinheit_0.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me._lblEinheit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEinheit_0.Size = New System.Drawing.Size(80, 20)
        Me._lblEinheit_0.TabIndex = 20
        Me._lblEinheit_0.Text = "Einheit"
        Me._lblEinheit_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblZaehlerstand
        '
        Me.lblZaehlerstand.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblZaehlerstand.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblZaehlerstand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblZaehlerstand.Location = New System.Drawing.Point(210, 5)
        Me.lblZaehlerstand.Name = "lblZaehlerstand"
        Me.lblZaehlerstand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblZaehlerstand.Size = New System.Drawing.Size(140, 20)
        Me.lblZaehlerstand.TabIndex = 19
        Me.lblZaehlerstand.Text = "Zählerstand"
        Me.lblZaehlerstand.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMesspunkt_0
        '
        Me._lblMesspunkt_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMesspunkt_0.Dock = System.Windows.Forms.DockStyle.Left
        Me._lblMesspunkt_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMesspunkt_0.Location = New System.Drawing.Point(60, 5)
        Me._lblMesspunkt_0.Name = "_lblMesspunkt_0"
        Me._lblMesspunkt_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMesspunkt_0.Size = New System.Drawing.Size(150, 20)
        Me._lblMesspunkt_0.TabIndex = 18
        Me._lblMesspunkt_0.Text = "Messpunkt"
        Me._lblMesspunkt_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblKanalNr_0
        '
        Me._lblKanalNr_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblKanalNr_0.Dock = System.Windows.Forms.DockStyle.Left
        Me._lblKanalNr_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblKanalNr_0.Location = New System.Drawing.Point(5, 5)
        Me._lblKanalNr_0.Name = "_lblKanalNr_0"
        Me._lblKanalNr_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblKanalNr_0.Size = New System.Drawing.Size(55, 20)
        Me._lblKanalNr_0.TabIndex = 14
        Me._lblKanalNr_0.Text = "Kanal"
        Me._lblKanalNr_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frame2
        '
        Me.Frame2.AutoSize = True
        Me.Frame2.Controls.Add(Me.Panel1)
        Me.Frame2.Controls.Add(Me.Panel4)
        Me.Frame2.Controls.Add(Me.Panel5)
        Me.Frame2.Controls.Add(Me.Panel3)
        Me.Frame2.Controls.Add(Me.Panel2)
        Me.Frame2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(5, 5)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(544, 163)
        Me.Frame2.TabIndex = 5
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Messstellendefinition"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtSchluesselwort)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 133)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(10, 5, 5, 5)
        Me.Panel1.Size = New System.Drawing.Size(544, 30)
        Me.Panel1.TabIndex = 39
        '
        'txtSchluesselwort
        '
        Me.txtSchluesselwort.AcceptsReturn = True
        Me.txtSchluesselwort.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSchluesselwort.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtSchluesselwort.Enabled = False
        Me.txtSchluesselwort.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSchluesselwort.Location = New System.Drawing.Point(280, 5)
        Me.txtSchluesselwort.MaxLength = 0
        Me.txtSchluesselwort.Name = "txtSchluesselwort"
        Me.txtSchluesselwort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSchluesselwort.Size = New System.Drawing.Size(81, 20)
        Me.txtSchluesselwort.TabIndex = 31
        '
        'Label1
        '
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(10, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(270, 20)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Eichtechnische Sollmerkmalsliste / Schlüsselwort:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txtTarifnummer)
        Me.Panel4.Controls.Add(Me.lblVVTarifnummer)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 103)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(10, 5, 5, 5)
        Me.Panel4.Size = New System.Drawing.Size(544, 30)
        Me.Panel4.TabIndex = 38
        '
        'txtTarifnummer
        '
        Me.txtTarifnummer.AcceptsReturn = True
        Me.txtTarifnummer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTarifnummer.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtTarifnummer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTarifnummer.Location = New System.Drawing.Point(280, 5)
        Me.txtTarifnummer.MaxLength = 0
        Me.txtTarifnummer.Name = "txtTarifnummer"
        Me.txtTarifnummer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTarifnummer.Size = New System.Drawing.Size(241, 20)
        Me.txtTarifnummer.TabIndex = 4
        Me.txtTarifnummer.Tag = "ZAC_LR_C"
        '
        'lblVVTarifnummer
        '
        Me.lblVVTarifnummer.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVVTarifnummer.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblVVTarifnummer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVVTarifnummer.Location = New System.Drawing.Point(10, 5)
        Me.lblVVTarifnummer.Name = "lblVVTarifnummer"
        Me.lblVVTarifnummer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVVTarifnummer.Size = New System.Drawing.Size(270, 20)
        Me.lblVVTarifnummer.TabIndex = 7
        Me.lblVVTarifnummer.Text = "VV-Tarifnummer:"
        Me.lblVVTarifnummer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.txtKundennummerVVO)
        Me.Panel5.Controls.Add(Me.lblVVMesstellenbezeichnung)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 73)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(10, 5, 5, 5)
        Me.Panel5.Size = New System.Drawing.Size(544, 30)
        Me.Panel5.TabIndex = 42
        '
        'txtKundennummerVVO
        '
        Me.txtKundennummerVVO.AcceptsReturn = True
        Me.txtKundennummerVVO.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKundennummerVVO.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtKundennummerVVO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKundennummerVVO.Location = New System.Drawing.Point(280, 5)
        Me.txtKundennummerVVO.MaxLength = 0
        Me.txtKundennummerVVO.Name = "txtKundennummerVVO"
        Me.txtKundennummerVVO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKundennummerVVO.Size = New System.Drawing.Size(241, 20)
        Me.txtKundennummerVVO.TabIndex = 3
        Me.txtKundennummerVVO.Tag = "ZAB_LR_C"
        '
        'lblVVMesstellenbezeichnung
        '
        Me.lblVVMesstellenbezeichnung.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVVMesstellenbezeichnung.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblVVMesstellenbezeichnung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVVMesstellenbezeichnung.Location = New System.Drawing.Point(10, 5)
        Me.lblVVMesstellenbezeichnung.Name = "lblVVMesstellenbezeichnung"
        Me.lblVVMesstellenbezeichnung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVVMesstellenbezeichnung.Size = New System.Drawing.Size(270, 20)
        Me.lblVVMesstellenbezeichnung.TabIndex = 9
        Me.lblVVMesstellenbezeichnung.Text = "VV-Messstellenbezeichnung:"
        Me.lblVVMesstellenbezeichnung.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.txtKundennummerVALSARIX)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 43)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(10, 5, 5, 5)
        Me.Panel3.Size = New System.Drawing.Size(544, 30)
        Me.Panel3.TabIndex = 41
        '
        'txtKundennummerVALSARIX
        '
        Me.txtKundennummerVALSARIX.AcceptsReturn = True
        Me.txtKundennummerVALSARIX.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKundennummerVALSARIX.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtKundennummerVALSARIX.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKundennummerVALSARIX.Location = New System.Drawing.Point(280, 5)
        Me.txtKundennummerVALSARIX.MaxLength = 0
        Me.txtKundennummerVALSARIX.Name = "txtKundennummerVALSARIX"
        Me.txtKundennummerVALSARIX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKundennummerVALSARIX.Size = New System.Drawing.Size(241, 20)
        Me.txtKundennummerVALSARIX.TabIndex = 2
        Me.txtKundennummerVALSARIX.Tag = "ZAA_LR_C"
        '
        'Label10
        '
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(10, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(270, 20)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Kundennummer:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtMessort)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 13)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(10, 5, 5, 5)
        Me.Panel2.Size = New System.Drawing.Size(544, 30)
        Me.Panel2.TabIndex = 40
        '
        'txtMessort
        '
        Me.txtMessort.AcceptsReturn = True
        Me.txtMessort.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMessort.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtMessort.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMessort.Location = New System.Drawing.Point(280, 5)
        Me.txtMessort.MaxLength = 0
        Me.txtMessort.Name = "txtMessort"
        Me.txtMessort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMessort.Size = New System.Drawing.Size(241, 20)
        Me.txtMessort.TabIndex = 1
        Me.txtMessort.Tag = "ADA_LR_C"
        '
        'Label3
        '
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(10, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(270, 20)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Messstelle:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmLatestValues
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(554, 470)
        Me.Controls.Add(Me.Frame4)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(-1, 18)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLatestValues"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Aktuelle Werte"
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.pnlButtons.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
#End Region 
End Class
