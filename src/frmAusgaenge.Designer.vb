<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAusgaenge
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        InitControls()

        'Add any initialization after the InitializeComponent() call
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
    Public WithEvents cmdWrite As System.Windows.Forms.Button
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents cmdRead As System.Windows.Forms.Button
    Public WithEvents txtMaxPulsDauer As System.Windows.Forms.TextBox
    Public WithEvents udtxtMaxPulsDauer As System.Windows.Forms.NumericUpDown
    Public WithEvents udBasiszeitAusg As System.Windows.Forms.NumericUpDown
    Public WithEvents txtDauerMPImpuls As System.Windows.Forms.TextBox
    Public WithEvents Text4 As System.Windows.Forms.TextBox
    Public WithEvents _Label14_1 As System.Windows.Forms.Label
    Public WithEvents _lblImpulswertAusg_1 As System.Windows.Forms.Label
    Public WithEvents _lbl1ImpAusg_1 As System.Windows.Forms.Label
    Public WithEvents _lblPulsdauer_1 As System.Windows.Forms.Label
    Public WithEvents _lblPulspause_1 As System.Windows.Forms.Label
    Public WithEvents _lblMeldreaktAusg_1 As System.Windows.Forms.Label
    Public WithEvents _lblMessperAusg_1 As System.Windows.Forms.Label
    Public WithEvents _lblMPEinheitAusg_1 As System.Windows.Forms.Label
    Public WithEvents _lblStatEichpflAusg_1 As System.Windows.Forms.Label
    Public WithEvents _lblAusgImpulsWert_1 As System.Windows.Forms.Label
    Public WithEvents _cboAusgangsFunktion_1 As System.Windows.Forms.ComboBox
    Public WithEvents _cboStatusEichplichtAusgang_1 As System.Windows.Forms.ComboBox
    Public WithEvents _cboMeldungsreaktionAusgang_1 As System.Windows.Forms.ComboBox
    Public WithEvents _cboMP_1 As System.Windows.Forms.ComboBox
    Public WithEvents _cboAusgangsImpulswert_1 As System.Windows.Forms.ComboBox
    Public WithEvents _SSTab_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents _lbl1ImpAusg_2 As System.Windows.Forms.Label
    Public WithEvents _lblMPEinheitAusg_2 As System.Windows.Forms.Label
    Public WithEvents _lblMessperAusg_2 As System.Windows.Forms.Label
    Public WithEvents _lblMeldreaktAusg_2 As System.Windows.Forms.Label
    Public WithEvents _lblPulspause_2 As System.Windows.Forms.Label
    Public WithEvents _lblPulsdauer_2 As System.Windows.Forms.Label
    Public WithEvents _lblImpulswertAusg_2 As System.Windows.Forms.Label
    Public WithEvents _Label14_2 As System.Windows.Forms.Label
    Public WithEvents _lblStatEichpflAusg_2 As System.Windows.Forms.Label
    Public WithEvents _lblAusgImpulsWert_2 As System.Windows.Forms.Label
    Public WithEvents _cboAusgangsFunktion_2 As System.Windows.Forms.ComboBox
    Public WithEvents _cboStatusEichplichtAusgang_2 As System.Windows.Forms.ComboBox
    Public WithEvents _cboMeldungsreaktionAusgang_2 As System.Windows.Forms.ComboBox
    Public WithEvents _cboMP_2 As System.Windows.Forms.ComboBox
    Public WithEvents _cboAusgangsImpulswert_2 As System.Windows.Forms.ComboBox
    Public WithEvents _SSTab_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents _lbl1ImpAusg_3 As System.Windows.Forms.Label
    Public WithEvents _lblMPEinheitAusg_3 As System.Windows.Forms.Label
    Public WithEvents _lblMessperAusg_3 As System.Windows.Forms.Label
    Public WithEvents _lblMeldreaktAusg_3 As System.Windows.Forms.Label
    Public WithEvents _lblPulspause_3 As System.Windows.Forms.Label
    Public WithEvents _lblPulsdauer_3 As System.Windows.Forms.Label
    Public WithEvents _lblImpulswertAusg_3 As System.Windows.Forms.Label
    Public WithEvents _Label14_3 As System.Windows.Forms.Label
    Public WithEvents _lblStatEichpflAusg_3 As System.Windows.Forms.Label
    Public WithEvents _lblAusgImpulsWert_3 As System.Windows.Forms.Label
    Public WithEvents _cboAusgangsFunktion_3 As System.Windows.Forms.ComboBox
    Public WithEvents _cboStatusEichplichtAusgang_3 As System.Windows.Forms.ComboBox
    Public WithEvents _cboMeldungsreaktionAusgang_3 As System.Windows.Forms.ComboBox
    Public WithEvents _cboMP_3 As System.Windows.Forms.ComboBox
    Public WithEvents _cboAusgangsImpulswert_3 As System.Windows.Forms.ComboBox
    Public WithEvents _SSTab_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents _lbl1ImpAusg_4 As System.Windows.Forms.Label
    Public WithEvents _lblMPEinheitAusg_4 As System.Windows.Forms.Label
    Public WithEvents _lblMessperAusg_4 As System.Windows.Forms.Label
    Public WithEvents _lblMeldreaktAusg_4 As System.Windows.Forms.Label
    Public WithEvents _lblPulspause_4 As System.Windows.Forms.Label
    Public WithEvents _lblPulsdauer_4 As System.Windows.Forms.Label
    Public WithEvents _lblImpulswertAusg_4 As System.Windows.Forms.Label
    Public WithEvents _Label14_4 As System.Windows.Forms.Label
    Public WithEvents _lblStatEichpflAusg_4 As System.Windows.Forms.Label
    Public WithEvents _lblAusgImpulsWert_4 As System.Windows.Forms.Label
    Public WithEvents _cboAusgangsFunktion_4 As System.Windows.Forms.ComboBox
    Public WithEvents _cboStatusEichplichtAusgang_4 As System.Windows.Forms.ComboBox
    Public WithEvents _cboMeldungsreaktionAusgang_4 As System.Windows.Forms.ComboBox
    Public WithEvents _cboMP_4 As System.Windows.Forms.ComboBox
    Public WithEvents _cboAusgangsImpulswert_4 As System.Windows.Forms.ComboBox
    Public WithEvents _SSTab_TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents SSTab As System.Windows.Forms.TabControl
    Public WithEvents udtxtFaktorDauerMPImpuls As System.Windows.Forms.NumericUpDown
    Public WithEvents lblMaxPulsEinheit As System.Windows.Forms.Label
    Public WithEvents lblMaxPulsdAusg As System.Windows.Forms.Label
    Public WithEvents lblPulsEinheit As System.Windows.Forms.Label
    Public WithEvents lblBasiszeitAusgEinheit As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents lblBasisZeitAusg As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAusgaenge))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblMaxPulsdAusg = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblBasisZeitAusg = New System.Windows.Forms.Label()
        Me.cmdWrite = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdRead = New System.Windows.Forms.Button()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.SSTab = New System.Windows.Forms.TabControl()
        Me._SSTab_TabPage0 = New System.Windows.Forms.TabPage()
        Me._Label14_1 = New System.Windows.Forms.Label()
        Me._lblImpulswertAusg_1 = New System.Windows.Forms.Label()
        Me._lbl1ImpAusg_1 = New System.Windows.Forms.Label()
        Me._lblPulsdauer_1 = New System.Windows.Forms.Label()
        Me._lblPulspause_1 = New System.Windows.Forms.Label()
        Me._lblMeldreaktAusg_1 = New System.Windows.Forms.Label()
        Me._lblMessperAusg_1 = New System.Windows.Forms.Label()
        Me._lblMPEinheitAusg_1 = New System.Windows.Forms.Label()
        Me._lblStatEichpflAusg_1 = New System.Windows.Forms.Label()
        Me._lblAusgImpulsWert_1 = New System.Windows.Forms.Label()
        Me._cboAusgangsFunktion_1 = New System.Windows.Forms.ComboBox()
        Me._cboStatusEichplichtAusgang_1 = New System.Windows.Forms.ComboBox()
        Me._cboMeldungsreaktionAusgang_1 = New System.Windows.Forms.ComboBox()
        Me._cboMP_1 = New System.Windows.Forms.ComboBox()
        Me._cboAusgangsImpulswert_1 = New System.Windows.Forms.ComboBox()
        Me._SSTab_TabPage1 = New System.Windows.Forms.TabPage()
        Me._lbl1ImpAusg_2 = New System.Windows.Forms.Label()
        Me._lblMPEinheitAusg_2 = New System.Windows.Forms.Label()
        Me._lblMessperAusg_2 = New System.Windows.Forms.Label()
        Me._lblMeldreaktAusg_2 = New System.Windows.Forms.Label()
        Me._lblPulspause_2 = New System.Windows.Forms.Label()
        Me._lblPulsdauer_2 = New System.Windows.Forms.Label()
        Me._lblImpulswertAusg_2 = New System.Windows.Forms.Label()
        Me._Label14_2 = New System.Windows.Forms.Label()
        Me._lblStatEichpflAusg_2 = New System.Windows.Forms.Label()
        Me._lblAusgImpulsWert_2 = New System.Windows.Forms.Label()
        Me._cboAusgangsFunktion_2 = New System.Windows.Forms.ComboBox()
        Me._cboStatusEichplichtAusgang_2 = New System.Windows.Forms.ComboBox()
        Me._cboMeldungsreaktionAusgang_2 = New System.Windows.Forms.ComboBox()
        Me._cboMP_2 = New System.Windows.Forms.ComboBox()
        Me._cboAusgangsImpulswert_2 = New System.Windows.Forms.ComboBox()
        Me._SSTab_TabPage2 = New System.Windows.Forms.TabPage()
        Me._lbl1ImpAusg_3 = New System.Windows.Forms.Label()
        Me._lblMPEinheitAusg_3 = New System.Windows.Forms.Label()
        Me._lblMessperAusg_3 = New System.Windows.Forms.Label()
        Me._lblMeldreaktAusg_3 = New System.Windows.Forms.Label()
        Me._lblPulspause_3 = New System.Windows.Forms.Label()
        Me._lblPulsdauer_3 = New System.Windows.Forms.Label()
        Me._lblImpulswertAusg_3 = New System.Windows.Forms.Label()
        Me._Label14_3 = New System.Windows.Forms.Label()
        Me._lblStatEichpflAusg_3 = New System.Windows.Forms.Label()
        Me._lblAusgImpulsWert_3 = New System.Windows.Forms.Label()
        Me._cboAusgangsFunktion_3 = New System.Windows.Forms.ComboBox()
        Me._cboStatusEichplichtAusgang_3 = New System.Windows.Forms.ComboBox()
        Me._cboMeldungsreaktionAusgang_3 = New System.Windows.Forms.ComboBox()
        Me._cboMP_3 = New System.Windows.Forms.ComboBox()
        Me._cboAusgangsImpulswert_3 = New System.Windows.Forms.ComboBox()
        Me._SSTab_TabPage3 = New System.Windows.Forms.TabPage()
        Me._lbl1ImpAusg_4 = New System.Windows.Forms.Label()
        Me._lblMPEinheitAusg_4 = New System.Windows.Forms.Label()
        Me._lblMessperAusg_4 = New System.Windows.Forms.Label()
        Me._lblMeldreaktAusg_4 = New System.Windows.Forms.Label()
        Me._lblPulspause_4 = New System.Windows.Forms.Label()
        Me._lblPulsdauer_4 = New System.Windows.Forms.Label()
        Me._lblImpulswertAusg_4 = New System.Windows.Forms.Label()
        Me._Label14_4 = New System.Windows.Forms.Label()
        Me._lblStatEichpflAusg_4 = New System.Windows.Forms.Label()
        Me._lblAusgImpulsWert_4 = New System.Windows.Forms.Label()
        Me._cboAusgangsFunktion_4 = New System.Windows.Forms.ComboBox()
        Me._cboStatusEichplichtAusgang_4 = New System.Windows.Forms.ComboBox()
        Me._cboMeldungsreaktionAusgang_4 = New System.Windows.Forms.ComboBox()
        Me._cboMP_4 = New System.Windows.Forms.ComboBox()
        Me._cboAusgangsImpulswert_4 = New System.Windows.Forms.ComboBox()
        Me.txtMaxPulsDauer = New System.Windows.Forms.TextBox()
        Me.udtxtMaxPulsDauer = New System.Windows.Forms.NumericUpDown()
        Me.udtxtFaktorDauerMPImpuls = New System.Windows.Forms.NumericUpDown()
        Me.udBasiszeitAusg = New System.Windows.Forms.NumericUpDown()
        Me.txtDauerMPImpuls = New System.Windows.Forms.TextBox()
        Me.lblMaxPulsEinheit = New System.Windows.Forms.Label()
        Me.lblPulsEinheit = New System.Windows.Forms.Label()
        Me.lblBasiszeitAusgEinheit = New System.Windows.Forms.Label()
        Me.Text4 = New System.Windows.Forms.TextBox()
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.Frame2.SuspendLayout()
        Me.SSTab.SuspendLayout()
        Me._SSTab_TabPage0.SuspendLayout()
        Me._SSTab_TabPage1.SuspendLayout()
        Me._SSTab_TabPage2.SuspendLayout()
        Me._SSTab_TabPage3.SuspendLayout()
        CType(Me.udtxtMaxPulsDauer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udtxtFaktorDauerMPImpuls, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udBasiszeitAusg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblMaxPulsdAusg
        '
        Me.lblMaxPulsdAusg.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMaxPulsdAusg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMaxPulsdAusg.Location = New System.Drawing.Point(8, 211)
        Me.lblMaxPulsdAusg.Name = "lblMaxPulsdAusg"
        Me.lblMaxPulsdAusg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMaxPulsdAusg.Size = New System.Drawing.Size(194, 17)
        Me.lblMaxPulsdAusg.TabIndex = 91
        Me.lblMaxPulsdAusg.Text = "Bezugsüberwachung   Pulsdauer:"
        Me.ToolTip1.SetToolTip(Me.lblMaxPulsdAusg, "ZDKC: Basis: Pulsdauer, Min=Pulsdauer,  Max=200 * Pulsdauer")
        '
        'Label4
        '
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 187)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(194, 20)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "Messperiode                Pulsdauer:"
        Me.ToolTip1.SetToolTip(Me.Label4, "ZDKB: Basis: Pulsdauer, Min=Pulsdauer,  Max=100 * Pulsdauer")
        '
        'lblBasisZeitAusg
        '
        Me.lblBasisZeitAusg.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBasisZeitAusg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBasisZeitAusg.Location = New System.Drawing.Point(8, 163)
        Me.lblBasisZeitAusg.Name = "lblBasisZeitAusg"
        Me.lblBasisZeitAusg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBasisZeitAusg.Size = New System.Drawing.Size(175, 17)
        Me.lblBasisZeitAusg.TabIndex = 35
        Me.lblBasisZeitAusg.Text = "Impulse Pulsdauer/Pulspause:"
        Me.ToolTip1.SetToolTip(Me.lblBasisZeitAusg, "ZDKA: Min=40 ms, Max=250 ms")
        '
        'cmdWrite
        '
        Me.cmdWrite.BackColor = System.Drawing.Color.Transparent
        Me.cmdWrite.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdWrite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdWrite.Location = New System.Drawing.Point(3, 7)
        Me.cmdWrite.Name = "cmdWrite"
        Me.cmdWrite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdWrite.Size = New System.Drawing.Size(161, 25)
        Me.cmdWrite.TabIndex = 10
        Me.cmdWrite.Text = "&Speichern ins Gerät"
        Me.cmdWrite.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.Transparent
        Me.cmdClose.CausesValidation = False
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(172, 7)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(151, 25)
        Me.cmdClose.TabIndex = 11
        Me.cmdClose.Text = "&Abbrechen"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdRead
        '
        Me.cmdRead.BackColor = System.Drawing.Color.Transparent
        Me.cmdRead.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRead.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRead.Location = New System.Drawing.Point(101, 3)
        Me.cmdRead.Name = "cmdRead"
        Me.cmdRead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRead.Size = New System.Drawing.Size(69, 25)
        Me.cmdRead.TabIndex = 38
        Me.cmdRead.TabStop = False
        Me.cmdRead.Text = "&Aktualisieren"
        Me.cmdRead.UseVisualStyleBackColor = False
        Me.cmdRead.Visible = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.Transparent
        Me.Frame2.Controls.Add(Me.Panel12)
        Me.Frame2.Controls.Add(Me.SSTab)
        Me.Frame2.Controls.Add(Me.txtMaxPulsDauer)
        Me.Frame2.Controls.Add(Me.udtxtMaxPulsDauer)
        Me.Frame2.Controls.Add(Me.udtxtFaktorDauerMPImpuls)
        Me.Frame2.Controls.Add(Me.udBasiszeitAusg)
        Me.Frame2.Controls.Add(Me.txtDauerMPImpuls)
        Me.Frame2.Controls.Add(Me.lblMaxPulsEinheit)
        Me.Frame2.Controls.Add(Me.lblMaxPulsdAusg)
        Me.Frame2.Controls.Add(Me.lblPulsEinheit)
        Me.Frame2.Controls.Add(Me.lblBasiszeitAusgEinheit)
        Me.Frame2.Controls.Add(Me.Label4)
        Me.Frame2.Controls.Add(Me.lblBasisZeitAusg)
        Me.Frame2.Controls.Add(Me.Text4)
        Me.Frame2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(10, 10)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(5)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(335, 243)
        Me.Frame2.TabIndex = 0
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Ausgänge "
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(194, Byte), Integer))
        Me.Panel12.Location = New System.Drawing.Point(230, 18)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(85, 20)
        Me.Panel12.TabIndex = 96
        '
        'SSTab
        '
        Me.SSTab.Controls.Add(Me._SSTab_TabPage0)
        Me.SSTab.Controls.Add(Me._SSTab_TabPage1)
        Me.SSTab.Controls.Add(Me._SSTab_TabPage2)
        Me.SSTab.Controls.Add(Me._SSTab_TabPage3)
        Me.SSTab.Dock = System.Windows.Forms.DockStyle.Top
        Me.SSTab.ItemSize = New System.Drawing.Size(42, 18)
        Me.SSTab.Location = New System.Drawing.Point(5, 18)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 3
        Me.SSTab.Size = New System.Drawing.Size(325, 129)
        Me.SSTab.TabIndex = 1
        '
        '_SSTab_TabPage0
        '
        Me._SSTab_TabPage0.BackColor = System.Drawing.Color.Transparent
        Me._SSTab_TabPage0.Controls.Add(Me._Label14_1)
        Me._SSTab_TabPage0.Controls.Add(Me._lblImpulswertAusg_1)
        Me._SSTab_TabPage0.Controls.Add(Me._lbl1ImpAusg_1)
        Me._SSTab_TabPage0.Controls.Add(Me._lblPulsdauer_1)
        Me._SSTab_TabPage0.Controls.Add(Me._lblPulspause_1)
        Me._SSTab_TabPage0.Controls.Add(Me._lblMeldreaktAusg_1)
        Me._SSTab_TabPage0.Controls.Add(Me._lblMessperAusg_1)
        Me._SSTab_TabPage0.Controls.Add(Me._lblMPEinheitAusg_1)
        Me._SSTab_TabPage0.Controls.Add(Me._lblStatEichpflAusg_1)
        Me._SSTab_TabPage0.Controls.Add(Me._lblAusgImpulsWert_1)
        Me._SSTab_TabPage0.Controls.Add(Me._cboAusgangsFunktion_1)
        Me._SSTab_TabPage0.Controls.Add(Me._cboStatusEichplichtAusgang_1)
        Me._SSTab_TabPage0.Controls.Add(Me._cboMeldungsreaktionAusgang_1)
        Me._SSTab_TabPage0.Controls.Add(Me._cboMP_1)
        Me._SSTab_TabPage0.Controls.Add(Me._cboAusgangsImpulswert_1)
        Me._SSTab_TabPage0.Location = New System.Drawing.Point(4, 22)
        Me._SSTab_TabPage0.Name = "_SSTab_TabPage0"
        Me._SSTab_TabPage0.Size = New System.Drawing.Size(317, 103)
        Me._SSTab_TabPage0.TabIndex = 0
        Me._SSTab_TabPage0.Text = "Kanal 1"
        '
        '_Label14_1
        '
        Me._Label14_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label14_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label14_1.Location = New System.Drawing.Point(8, 15)
        Me._Label14_1.Name = "_Label14_1"
        Me._Label14_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label14_1.Size = New System.Drawing.Size(100, 17)
        Me._Label14_1.TabIndex = 32
        Me._Label14_1.Text = "Funktion:"
        Me._Label14_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblImpulswertAusg_1
        '
        Me._lblImpulswertAusg_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblImpulswertAusg_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblImpulswertAusg_1.Location = New System.Drawing.Point(8, 40)
        Me._lblImpulswertAusg_1.Name = "_lblImpulswertAusg_1"
        Me._lblImpulswertAusg_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblImpulswertAusg_1.Size = New System.Drawing.Size(100, 17)
        Me._lblImpulswertAusg_1.TabIndex = 33
        Me._lblImpulswertAusg_1.Text = "Impulswert:"
        Me._lblImpulswertAusg_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lbl1ImpAusg_1
        '
        Me._lbl1ImpAusg_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl1ImpAusg_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl1ImpAusg_1.Location = New System.Drawing.Point(124, 43)
        Me._lbl1ImpAusg_1.Name = "_lbl1ImpAusg_1"
        Me._lbl1ImpAusg_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl1ImpAusg_1.Size = New System.Drawing.Size(62, 17)
        Me._lbl1ImpAusg_1.TabIndex = 34
        Me._lbl1ImpAusg_1.Text = "1 Impuls  ="
        Me._lbl1ImpAusg_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblPulsdauer_1
        '
        Me._lblPulsdauer_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblPulsdauer_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPulsdauer_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPulsdauer_1.Location = New System.Drawing.Point(8, 176)
        Me._lblPulsdauer_1.Name = "_lblPulsdauer_1"
        Me._lblPulsdauer_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPulsdauer_1.Size = New System.Drawing.Size(185, 17)
        Me._lblPulsdauer_1.TabIndex = 39
        Me._lblPulsdauer_1.Text = "Pulsdauer:"
        Me._lblPulsdauer_1.Visible = False
        '
        '_lblPulspause_1
        '
        Me._lblPulspause_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblPulspause_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPulspause_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPulspause_1.Location = New System.Drawing.Point(8, 200)
        Me._lblPulspause_1.Name = "_lblPulspause_1"
        Me._lblPulspause_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPulspause_1.Size = New System.Drawing.Size(153, 17)
        Me._lblPulspause_1.TabIndex = 40
        Me._lblPulspause_1.Text = "Pulspause:"
        Me._lblPulspause_1.Visible = False
        '
        '_lblMeldreaktAusg_1
        '
        Me._lblMeldreaktAusg_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMeldreaktAusg_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMeldreaktAusg_1.Location = New System.Drawing.Point(8, 88)
        Me._lblMeldreaktAusg_1.Name = "_lblMeldreaktAusg_1"
        Me._lblMeldreaktAusg_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMeldreaktAusg_1.Size = New System.Drawing.Size(100, 17)
        Me._lblMeldreaktAusg_1.TabIndex = 41
        Me._lblMeldreaktAusg_1.Text = "Meldungsreaktion:"
        Me._lblMeldreaktAusg_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMessperAusg_1
        '
        Me._lblMessperAusg_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMessperAusg_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMessperAusg_1.Location = New System.Drawing.Point(8, 64)
        Me._lblMessperAusg_1.Name = "_lblMessperAusg_1"
        Me._lblMessperAusg_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMessperAusg_1.Size = New System.Drawing.Size(100, 17)
        Me._lblMessperAusg_1.TabIndex = 57
        Me._lblMessperAusg_1.Text = "Messperiode:"
        Me._lblMessperAusg_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMPEinheitAusg_1
        '
        Me._lblMPEinheitAusg_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMPEinheitAusg_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMPEinheitAusg_1.Location = New System.Drawing.Point(271, 64)
        Me._lblMPEinheitAusg_1.Name = "_lblMPEinheitAusg_1"
        Me._lblMPEinheitAusg_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMPEinheitAusg_1.Size = New System.Drawing.Size(25, 17)
        Me._lblMPEinheitAusg_1.TabIndex = 58
        Me._lblMPEinheitAusg_1.Text = "min"
        Me._lblMPEinheitAusg_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblStatEichpflAusg_1
        '
        Me._lblStatEichpflAusg_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblStatEichpflAusg_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblStatEichpflAusg_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblStatEichpflAusg_1.Location = New System.Drawing.Point(8, 152)
        Me._lblStatEichpflAusg_1.Name = "_lblStatEichpflAusg_1"
        Me._lblStatEichpflAusg_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblStatEichpflAusg_1.Size = New System.Drawing.Size(161, 25)
        Me._lblStatEichpflAusg_1.TabIndex = 87
        Me._lblStatEichpflAusg_1.Text = "Status Eichpflicht:"
        Me._lblStatEichpflAusg_1.Visible = False
        '
        '_lblAusgImpulsWert_1
        '
        Me._lblAusgImpulsWert_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblAusgImpulsWert_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblAusgImpulsWert_1.Location = New System.Drawing.Point(271, 40)
        Me._lblAusgImpulsWert_1.Name = "_lblAusgImpulsWert_1"
        Me._lblAusgImpulsWert_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblAusgImpulsWert_1.Size = New System.Drawing.Size(25, 17)
        Me._lblAusgImpulsWert_1.TabIndex = 97
        Me._lblAusgImpulsWert_1.Text = "m3"
        Me._lblAusgImpulsWert_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_cboAusgangsFunktion_1
        '
        Me._cboAusgangsFunktion_1.BackColor = System.Drawing.SystemColors.Window
        Me._cboAusgangsFunktion_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboAusgangsFunktion_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboAusgangsFunktion_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboAusgangsFunktion_1.Location = New System.Drawing.Point(140, 15)
        Me._cboAusgangsFunktion_1.Name = "_cboAusgangsFunktion_1"
        Me._cboAusgangsFunktion_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboAusgangsFunktion_1.Size = New System.Drawing.Size(129, 21)
        Me._cboAusgangsFunktion_1.TabIndex = 2
        Me._cboAusgangsFunktion_1.Tag = "ZDAA_LR_CH"
        '
        '_cboStatusEichplichtAusgang_1
        '
        Me._cboStatusEichplichtAusgang_1.BackColor = System.Drawing.SystemColors.Window
        Me._cboStatusEichplichtAusgang_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboStatusEichplichtAusgang_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboStatusEichplichtAusgang_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboStatusEichplichtAusgang_1.Location = New System.Drawing.Point(310, 87)
        Me._cboStatusEichplichtAusgang_1.Name = "_cboStatusEichplichtAusgang_1"
        Me._cboStatusEichplichtAusgang_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboStatusEichplichtAusgang_1.Size = New System.Drawing.Size(145, 21)
        Me._cboStatusEichplichtAusgang_1.TabIndex = 3
        Me._cboStatusEichplichtAusgang_1.Tag = "ZDGA_LR_CH"
        Me._cboStatusEichplichtAusgang_1.Visible = False
        '
        '_cboMeldungsreaktionAusgang_1
        '
        Me._cboMeldungsreaktionAusgang_1.BackColor = System.Drawing.SystemColors.ScrollBar
        Me._cboMeldungsreaktionAusgang_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboMeldungsreaktionAusgang_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboMeldungsreaktionAusgang_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboMeldungsreaktionAusgang_1.Location = New System.Drawing.Point(140, 88)
        Me._cboMeldungsreaktionAusgang_1.Name = "_cboMeldungsreaktionAusgang_1"
        Me._cboMeldungsreaktionAusgang_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboMeldungsreaktionAusgang_1.Size = New System.Drawing.Size(129, 21)
        Me._cboMeldungsreaktionAusgang_1.TabIndex = 6
        Me._cboMeldungsreaktionAusgang_1.Tag = "ZDJA_LR_CH"
        '
        '_cboMP_1
        '
        Me._cboMP_1.BackColor = System.Drawing.SystemColors.Window
        Me._cboMP_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboMP_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboMP_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboMP_1.Items.AddRange(New Object() {"1440", "60", "30", "20", "15", "12", "10", "6", "5", "4", "3", "2", "1"})
        Me._cboMP_1.Location = New System.Drawing.Point(188, 64)
        Me._cboMP_1.Name = "_cboMP_1"
        Me._cboMP_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboMP_1.Size = New System.Drawing.Size(81, 21)
        Me._cboMP_1.TabIndex = 81
        Me._cboMP_1.Tag = "ZECA_LR_CH"
        '
        '_cboAusgangsImpulswert_1
        '
        Me._cboAusgangsImpulswert_1.BackColor = System.Drawing.SystemColors.Window
        Me._cboAusgangsImpulswert_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboAusgangsImpulswert_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboAusgangsImpulswert_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboAusgangsImpulswert_1.Location = New System.Drawing.Point(188, 40)
        Me._cboAusgangsImpulswert_1.Name = "_cboAusgangsImpulswert_1"
        Me._cboAusgangsImpulswert_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboAusgangsImpulswert_1.Size = New System.Drawing.Size(81, 21)
        Me._cboAusgangsImpulswert_1.TabIndex = 96
        Me._cboAusgangsImpulswert_1.Tag = "ZDBA_LR_C_R"
        '
        '_SSTab_TabPage1
        '
        Me._SSTab_TabPage1.BackColor = System.Drawing.Color.Transparent
        Me._SSTab_TabPage1.Controls.Add(Me._lbl1ImpAusg_2)
        Me._SSTab_TabPage1.Controls.Add(Me._lblMPEinheitAusg_2)
        Me._SSTab_TabPage1.Controls.Add(Me._lblMessperAusg_2)
        Me._SSTab_TabPage1.Controls.Add(Me._lblMeldreaktAusg_2)
        Me._SSTab_TabPage1.Controls.Add(Me._lblPulspause_2)
        Me._SSTab_TabPage1.Controls.Add(Me._lblPulsdauer_2)
        Me._SSTab_TabPage1.Controls.Add(Me._lblImpulswertAusg_2)
        Me._SSTab_TabPage1.Controls.Add(Me._Label14_2)
        Me._SSTab_TabPage1.Controls.Add(Me._lblStatEichpflAusg_2)
        Me._SSTab_TabPage1.Controls.Add(Me._lblAusgImpulsWert_2)
        Me._SSTab_TabPage1.Controls.Add(Me._cboAusgangsFunktion_2)
        Me._SSTab_TabPage1.Controls.Add(Me._cboStatusEichplichtAusgang_2)
        Me._SSTab_TabPage1.Controls.Add(Me._cboMeldungsreaktionAusgang_2)
        Me._SSTab_TabPage1.Controls.Add(Me._cboMP_2)
        Me._SSTab_TabPage1.Controls.Add(Me._cboAusgangsImpulswert_2)
        Me._SSTab_TabPage1.Location = New System.Drawing.Point(4, 22)
        Me._SSTab_TabPage1.Name = "_SSTab_TabPage1"
        Me._SSTab_TabPage1.Size = New System.Drawing.Size(317, 103)
        Me._SSTab_TabPage1.TabIndex = 1
        Me._SSTab_TabPage1.Text = "Kanal 2"
        '
        '_lbl1ImpAusg_2
        '
        Me._lbl1ImpAusg_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl1ImpAusg_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl1ImpAusg_2.Location = New System.Drawing.Point(110, 43)
        Me._lbl1ImpAusg_2.Name = "_lbl1ImpAusg_2"
        Me._lbl1ImpAusg_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl1ImpAusg_2.Size = New System.Drawing.Size(62, 17)
        Me._lbl1ImpAusg_2.TabIndex = 31
        Me._lbl1ImpAusg_2.Text = "1 Impuls  ="
        Me._lbl1ImpAusg_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMPEinheitAusg_2
        '
        Me._lblMPEinheitAusg_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMPEinheitAusg_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMPEinheitAusg_2.Location = New System.Drawing.Point(271, 63)
        Me._lblMPEinheitAusg_2.Name = "_lblMPEinheitAusg_2"
        Me._lblMPEinheitAusg_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMPEinheitAusg_2.Size = New System.Drawing.Size(25, 17)
        Me._lblMPEinheitAusg_2.TabIndex = 59
        Me._lblMPEinheitAusg_2.Text = "min"
        Me._lblMPEinheitAusg_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMessperAusg_2
        '
        Me._lblMessperAusg_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMessperAusg_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMessperAusg_2.Location = New System.Drawing.Point(8, 64)
        Me._lblMessperAusg_2.Name = "_lblMessperAusg_2"
        Me._lblMessperAusg_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMessperAusg_2.Size = New System.Drawing.Size(100, 17)
        Me._lblMessperAusg_2.TabIndex = 63
        Me._lblMessperAusg_2.Text = "Messperiode:"
        Me._lblMessperAusg_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMeldreaktAusg_2
        '
        Me._lblMeldreaktAusg_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMeldreaktAusg_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMeldreaktAusg_2.Location = New System.Drawing.Point(8, 88)
        Me._lblMeldreaktAusg_2.Name = "_lblMeldreaktAusg_2"
        Me._lblMeldreaktAusg_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMeldreaktAusg_2.Size = New System.Drawing.Size(100, 17)
        Me._lblMeldreaktAusg_2.TabIndex = 64
        Me._lblMeldreaktAusg_2.Text = "Meldungsreaktion:"
        Me._lblMeldreaktAusg_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblPulspause_2
        '
        Me._lblPulspause_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblPulspause_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPulspause_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPulspause_2.Location = New System.Drawing.Point(16, 160)
        Me._lblPulspause_2.Name = "_lblPulspause_2"
        Me._lblPulspause_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPulspause_2.Size = New System.Drawing.Size(153, 17)
        Me._lblPulspause_2.TabIndex = 65
        Me._lblPulspause_2.Text = "Pulspause:"
        '
        '_lblPulsdauer_2
        '
        Me._lblPulsdauer_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblPulsdauer_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPulsdauer_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPulsdauer_2.Location = New System.Drawing.Point(16, 152)
        Me._lblPulsdauer_2.Name = "_lblPulsdauer_2"
        Me._lblPulsdauer_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPulsdauer_2.Size = New System.Drawing.Size(185, 17)
        Me._lblPulsdauer_2.TabIndex = 66
        Me._lblPulsdauer_2.Text = "Pulsdauer:"
        '
        '_lblImpulswertAusg_2
        '
        Me._lblImpulswertAusg_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblImpulswertAusg_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblImpulswertAusg_2.Location = New System.Drawing.Point(8, 40)
        Me._lblImpulswertAusg_2.Name = "_lblImpulswertAusg_2"
        Me._lblImpulswertAusg_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblImpulswertAusg_2.Size = New System.Drawing.Size(100, 17)
        Me._lblImpulswertAusg_2.TabIndex = 67
        Me._lblImpulswertAusg_2.Text = "Impulswert:"
        Me._lblImpulswertAusg_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label14_2
        '
        Me._Label14_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label14_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label14_2.Location = New System.Drawing.Point(8, 15)
        Me._Label14_2.Name = "_Label14_2"
        Me._Label14_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label14_2.Size = New System.Drawing.Size(100, 17)
        Me._Label14_2.TabIndex = 68
        Me._Label14_2.Text = "Funktion:"
        Me._Label14_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblStatEichpflAusg_2
        '
        Me._lblStatEichpflAusg_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblStatEichpflAusg_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblStatEichpflAusg_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblStatEichpflAusg_2.Location = New System.Drawing.Point(24, 160)
        Me._lblStatEichpflAusg_2.Name = "_lblStatEichpflAusg_2"
        Me._lblStatEichpflAusg_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblStatEichpflAusg_2.Size = New System.Drawing.Size(177, 17)
        Me._lblStatEichpflAusg_2.TabIndex = 88
        Me._lblStatEichpflAusg_2.Text = "Status Eichpflicht:"
        '
        '_lblAusgImpulsWert_2
        '
        Me._lblAusgImpulsWert_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblAusgImpulsWert_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblAusgImpulsWert_2.Location = New System.Drawing.Point(271, 39)
        Me._lblAusgImpulsWert_2.Name = "_lblAusgImpulsWert_2"
        Me._lblAusgImpulsWert_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblAusgImpulsWert_2.Size = New System.Drawing.Size(25, 17)
        Me._lblAusgImpulsWert_2.TabIndex = 100
        Me._lblAusgImpulsWert_2.Text = "m3"
        Me._lblAusgImpulsWert_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_cboAusgangsFunktion_2
        '
        Me._cboAusgangsFunktion_2.BackColor = System.Drawing.SystemColors.Window
        Me._cboAusgangsFunktion_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboAusgangsFunktion_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboAusgangsFunktion_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboAusgangsFunktion_2.Location = New System.Drawing.Point(140, 15)
        Me._cboAusgangsFunktion_2.Name = "_cboAusgangsFunktion_2"
        Me._cboAusgangsFunktion_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboAusgangsFunktion_2.Size = New System.Drawing.Size(129, 21)
        Me._cboAusgangsFunktion_2.TabIndex = 12
        Me._cboAusgangsFunktion_2.Tag = "ZDAB_LR_CH"
        '
        '_cboStatusEichplichtAusgang_2
        '
        Me._cboStatusEichplichtAusgang_2.BackColor = System.Drawing.SystemColors.Window
        Me._cboStatusEichplichtAusgang_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboStatusEichplichtAusgang_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboStatusEichplichtAusgang_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboStatusEichplichtAusgang_2.Location = New System.Drawing.Point(310, 87)
        Me._cboStatusEichplichtAusgang_2.Name = "_cboStatusEichplichtAusgang_2"
        Me._cboStatusEichplichtAusgang_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboStatusEichplichtAusgang_2.Size = New System.Drawing.Size(145, 21)
        Me._cboStatusEichplichtAusgang_2.TabIndex = 13
        Me._cboStatusEichplichtAusgang_2.Tag = "ZDGB_LR_CH"
        '
        '_cboMeldungsreaktionAusgang_2
        '
        Me._cboMeldungsreaktionAusgang_2.BackColor = System.Drawing.SystemColors.ScrollBar
        Me._cboMeldungsreaktionAusgang_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboMeldungsreaktionAusgang_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboMeldungsreaktionAusgang_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboMeldungsreaktionAusgang_2.Location = New System.Drawing.Point(140, 87)
        Me._cboMeldungsreaktionAusgang_2.Name = "_cboMeldungsreaktionAusgang_2"
        Me._cboMeldungsreaktionAusgang_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboMeldungsreaktionAusgang_2.Size = New System.Drawing.Size(129, 21)
        Me._cboMeldungsreaktionAusgang_2.TabIndex = 16
        Me._cboMeldungsreaktionAusgang_2.Tag = "ZDJB_LR_CH"
        '
        '_cboMP_2
        '
        Me._cboMP_2.BackColor = System.Drawing.SystemColors.Window
        Me._cboMP_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboMP_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboMP_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboMP_2.Items.AddRange(New Object() {"1440", "60", "30", "20", "15", "12", "10", "6", "5", "4", "3", "2", "1"})
        Me._cboMP_2.Location = New System.Drawing.Point(188, 63)
        Me._cboMP_2.Name = "_cboMP_2"
        Me._cboMP_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboMP_2.Size = New System.Drawing.Size(81, 21)
        Me._cboMP_2.TabIndex = 82
        Me._cboMP_2.Tag = "ZECB_LR_CH"
        '
        '_cboAusgangsImpulswert_2
        '
        Me._cboAusgangsImpulswert_2.BackColor = System.Drawing.SystemColors.Window
        Me._cboAusgangsImpulswert_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboAusgangsImpulswert_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboAusgangsImpulswert_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboAusgangsImpulswert_2.Location = New System.Drawing.Point(188, 39)
        Me._cboAusgangsImpulswert_2.Name = "_cboAusgangsImpulswert_2"
        Me._cboAusgangsImpulswert_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboAusgangsImpulswert_2.Size = New System.Drawing.Size(81, 21)
        Me._cboAusgangsImpulswert_2.TabIndex = 101
        Me._cboAusgangsImpulswert_2.Tag = "ZDBB_LR_C_R"
        '
        '_SSTab_TabPage2
        '
        Me._SSTab_TabPage2.BackColor = System.Drawing.Color.Transparent
        Me._SSTab_TabPage2.Controls.Add(Me._lbl1ImpAusg_3)
        Me._SSTab_TabPage2.Controls.Add(Me._lblMPEinheitAusg_3)
        Me._SSTab_TabPage2.Controls.Add(Me._lblMessperAusg_3)
        Me._SSTab_TabPage2.Controls.Add(Me._lblMeldreaktAusg_3)
        Me._SSTab_TabPage2.Controls.Add(Me._lblPulspause_3)
        Me._SSTab_TabPage2.Controls.Add(Me._lblPulsdauer_3)
        Me._SSTab_TabPage2.Controls.Add(Me._lblImpulswertAusg_3)
        Me._SSTab_TabPage2.Controls.Add(Me._Label14_3)
        Me._SSTab_TabPage2.Controls.Add(Me._lblStatEichpflAusg_3)
        Me._SSTab_TabPage2.Controls.Add(Me._lblAusgImpulsWert_3)
        Me._SSTab_TabPage2.Controls.Add(Me._cboAusgangsFunktion_3)
        Me._SSTab_TabPage2.Controls.Add(Me._cboStatusEichplichtAusgang_3)
        Me._SSTab_TabPage2.Controls.Add(Me._cboMeldungsreaktionAusgang_3)
        Me._SSTab_TabPage2.Controls.Add(Me._cboMP_3)
        Me._SSTab_TabPage2.Controls.Add(Me._cboAusgangsImpulswert_3)
        Me._SSTab_TabPage2.Location = New System.Drawing.Point(4, 22)
        Me._SSTab_TabPage2.Name = "_SSTab_TabPage2"
        Me._SSTab_TabPage2.Size = New System.Drawing.Size(317, 103)
        Me._SSTab_TabPage2.TabIndex = 2
        Me._SSTab_TabPage2.Text = "Kanal 3"
        '
        '_lbl1ImpAusg_3
        '
        Me._lbl1ImpAusg_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl1ImpAusg_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl1ImpAusg_3.Location = New System.Drawing.Point(110, 43)
        Me._lbl1ImpAusg_3.Name = "_lbl1ImpAusg_3"
        Me._lbl1ImpAusg_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl1ImpAusg_3.Size = New System.Drawing.Size(62, 17)
        Me._lbl1ImpAusg_3.TabIndex = 30
        Me._lbl1ImpAusg_3.Text = "1 Impuls  ="
        Me._lbl1ImpAusg_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMPEinheitAusg_3
        '
        Me._lblMPEinheitAusg_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMPEinheitAusg_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMPEinheitAusg_3.Location = New System.Drawing.Point(271, 63)
        Me._lblMPEinheitAusg_3.Name = "_lblMPEinheitAusg_3"
        Me._lblMPEinheitAusg_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMPEinheitAusg_3.Size = New System.Drawing.Size(25, 17)
        Me._lblMPEinheitAusg_3.TabIndex = 60
        Me._lblMPEinheitAusg_3.Text = "min"
        Me._lblMPEinheitAusg_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMessperAusg_3
        '
        Me._lblMessperAusg_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMessperAusg_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMessperAusg_3.Location = New System.Drawing.Point(8, 64)
        Me._lblMessperAusg_3.Name = "_lblMessperAusg_3"
        Me._lblMessperAusg_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMessperAusg_3.Size = New System.Drawing.Size(100, 17)
        Me._lblMessperAusg_3.TabIndex = 69
        Me._lblMessperAusg_3.Text = "Messperiode:"
        Me._lblMessperAusg_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMeldreaktAusg_3
        '
        Me._lblMeldreaktAusg_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMeldreaktAusg_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMeldreaktAusg_3.Location = New System.Drawing.Point(8, 88)
        Me._lblMeldreaktAusg_3.Name = "_lblMeldreaktAusg_3"
        Me._lblMeldreaktAusg_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMeldreaktAusg_3.Size = New System.Drawing.Size(100, 17)
        Me._lblMeldreaktAusg_3.TabIndex = 70
        Me._lblMeldreaktAusg_3.Text = "Meldungsreaktion:"
        Me._lblMeldreaktAusg_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblPulspause_3
        '
        Me._lblPulspause_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblPulspause_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPulspause_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPulspause_3.Location = New System.Drawing.Point(16, 160)
        Me._lblPulspause_3.Name = "_lblPulspause_3"
        Me._lblPulspause_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPulspause_3.Size = New System.Drawing.Size(153, 17)
        Me._lblPulspause_3.TabIndex = 71
        Me._lblPulspause_3.Text = "Pulspause:"
        '
        '_lblPulsdauer_3
        '
        Me._lblPulsdauer_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblPulsdauer_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPulsdauer_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPulsdauer_3.Location = New System.Drawing.Point(16, 152)
        Me._lblPulsdauer_3.Name = "_lblPulsdauer_3"
        Me._lblPulsdauer_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPulsdauer_3.Size = New System.Drawing.Size(185, 17)
        Me._lblPulsdauer_3.TabIndex = 72
        Me._lblPulsdauer_3.Text = "Pulsdauer:"
        '
        '_lblImpulswertAusg_3
        '
        Me._lblImpulswertAusg_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblImpulswertAusg_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblImpulswertAusg_3.Location = New System.Drawing.Point(8, 40)
        Me._lblImpulswertAusg_3.Name = "_lblImpulswertAusg_3"
        Me._lblImpulswertAusg_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblImpulswertAusg_3.Size = New System.Drawing.Size(100, 17)
        Me._lblImpulswertAusg_3.TabIndex = 73
        Me._lblImpulswertAusg_3.Text = "Impulswert:"
        Me._lblImpulswertAusg_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label14_3
        '
        Me._Label14_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label14_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label14_3.Location = New System.Drawing.Point(8, 15)
        Me._Label14_3.Name = "_Label14_3"
        Me._Label14_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label14_3.Size = New System.Drawing.Size(100, 17)
        Me._Label14_3.TabIndex = 74
        Me._Label14_3.Text = "Funktion:"
        Me._Label14_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblStatEichpflAusg_3
        '
        Me._lblStatEichpflAusg_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblStatEichpflAusg_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblStatEichpflAusg_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblStatEichpflAusg_3.Location = New System.Drawing.Point(16, 240)
        Me._lblStatEichpflAusg_3.Name = "_lblStatEichpflAusg_3"
        Me._lblStatEichpflAusg_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblStatEichpflAusg_3.Size = New System.Drawing.Size(169, 17)
        Me._lblStatEichpflAusg_3.TabIndex = 89
        Me._lblStatEichpflAusg_3.Text = "Status Eichpflicht:"
        '
        '_lblAusgImpulsWert_3
        '
        Me._lblAusgImpulsWert_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblAusgImpulsWert_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblAusgImpulsWert_3.Location = New System.Drawing.Point(271, 39)
        Me._lblAusgImpulsWert_3.Name = "_lblAusgImpulsWert_3"
        Me._lblAusgImpulsWert_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblAusgImpulsWert_3.Size = New System.Drawing.Size(25, 17)
        Me._lblAusgImpulsWert_3.TabIndex = 99
        Me._lblAusgImpulsWert_3.Text = "m3"
        Me._lblAusgImpulsWert_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_cboAusgangsFunktion_3
        '
        Me._cboAusgangsFunktion_3.BackColor = System.Drawing.SystemColors.Window
        Me._cboAusgangsFunktion_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboAusgangsFunktion_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboAusgangsFunktion_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboAusgangsFunktion_3.Location = New System.Drawing.Point(140, 15)
        Me._cboAusgangsFunktion_3.Name = "_cboAusgangsFunktion_3"
        Me._cboAusgangsFunktion_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboAusgangsFunktion_3.Size = New System.Drawing.Size(129, 21)
        Me._cboAusgangsFunktion_3.TabIndex = 17
        Me._cboAusgangsFunktion_3.Tag = "ZDAC_LR_CH"
        '
        '_cboStatusEichplichtAusgang_3
        '
        Me._cboStatusEichplichtAusgang_3.BackColor = System.Drawing.SystemColors.Window
        Me._cboStatusEichplichtAusgang_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboStatusEichplichtAusgang_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboStatusEichplichtAusgang_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboStatusEichplichtAusgang_3.Location = New System.Drawing.Point(310, 87)
        Me._cboStatusEichplichtAusgang_3.Name = "_cboStatusEichplichtAusgang_3"
        Me._cboStatusEichplichtAusgang_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboStatusEichplichtAusgang_3.Size = New System.Drawing.Size(145, 21)
        Me._cboStatusEichplichtAusgang_3.TabIndex = 18
        Me._cboStatusEichplichtAusgang_3.Tag = "ZDGC_LR_CH"
        '
        '_cboMeldungsreaktionAusgang_3
        '
        Me._cboMeldungsreaktionAusgang_3.BackColor = System.Drawing.SystemColors.ScrollBar
        Me._cboMeldungsreaktionAusgang_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboMeldungsreaktionAusgang_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboMeldungsreaktionAusgang_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboMeldungsreaktionAusgang_3.Location = New System.Drawing.Point(140, 87)
        Me._cboMeldungsreaktionAusgang_3.Name = "_cboMeldungsreaktionAusgang_3"
        Me._cboMeldungsreaktionAusgang_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboMeldungsreaktionAusgang_3.Size = New System.Drawing.Size(129, 21)
        Me._cboMeldungsreaktionAusgang_3.TabIndex = 21
        Me._cboMeldungsreaktionAusgang_3.Tag = "ZDJC_LR_CH"
        '
        '_cboMP_3
        '
        Me._cboMP_3.BackColor = System.Drawing.SystemColors.Window
        Me._cboMP_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboMP_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboMP_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboMP_3.Items.AddRange(New Object() {"1440", "60", "30", "20", "15", "12", "10", "6", "5", "4", "3", "2", "1"})
        Me._cboMP_3.Location = New System.Drawing.Point(188, 63)
        Me._cboMP_3.Name = "_cboMP_3"
        Me._cboMP_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboMP_3.Size = New System.Drawing.Size(81, 21)
        Me._cboMP_3.TabIndex = 83
        Me._cboMP_3.Tag = "ZECC_LR_CH"
        '
        '_cboAusgangsImpulswert_3
        '
        Me._cboAusgangsImpulswert_3.BackColor = System.Drawing.SystemColors.Window
        Me._cboAusgangsImpulswert_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboAusgangsImpulswert_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboAusgangsImpulswert_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboAusgangsImpulswert_3.Location = New System.Drawing.Point(188, 39)
        Me._cboAusgangsImpulswert_3.Name = "_cboAusgangsImpulswert_3"
        Me._cboAusgangsImpulswert_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboAusgangsImpulswert_3.Size = New System.Drawing.Size(81, 21)
        Me._cboAusgangsImpulswert_3.TabIndex = 102
        Me._cboAusgangsImpulswert_3.Tag = "ZDBC_LR_C_R"
        '
        '_SSTab_TabPage3
        '
        Me._SSTab_TabPage3.BackColor = System.Drawing.Color.Transparent
        Me._SSTab_TabPage3.Controls.Add(Me._lbl1ImpAusg_4)
        Me._SSTab_TabPage3.Controls.Add(Me._lblMPEinheitAusg_4)
        Me._SSTab_TabPage3.Controls.Add(Me._lblMessperAusg_4)
        Me._SSTab_TabPage3.Controls.Add(Me._lblMeldreaktAusg_4)
        Me._SSTab_TabPage3.Controls.Add(Me._lblPulspause_4)
        Me._SSTab_TabPage3.Controls.Add(Me._lblPulsdauer_4)
        Me._SSTab_TabPage3.Controls.Add(Me._lblImpulswertAusg_4)
        Me._SSTab_TabPage3.Controls.Add(Me._Label14_4)
        Me._SSTab_TabPage3.Controls.Add(Me._lblStatEichpflAusg_4)
        Me._SSTab_TabPage3.Controls.Add(Me._lblAusgImpulsWert_4)
        Me._SSTab_TabPage3.Controls.Add(Me._cboAusgangsFunktion_4)
        Me._SSTab_TabPage3.Controls.Add(Me._cboStatusEichplichtAusgang_4)
        Me._SSTab_TabPage3.Controls.Add(Me._cboMeldungsreaktionAusgang_4)
        Me._SSTab_TabPage3.Controls.Add(Me._cboMP_4)
        Me._SSTab_TabPage3.Controls.Add(Me._cboAusgangsImpulswert_4)
        Me._SSTab_TabPage3.Location = New System.Drawing.Point(4, 22)
        Me._SSTab_TabPage3.Name = "_SSTab_TabPage3"
        Me._SSTab_TabPage3.Size = New System.Drawing.Size(317, 103)
        Me._SSTab_TabPage3.TabIndex = 3
        Me._SSTab_TabPage3.Text = "Kanal 4  "
        '
        '_lbl1ImpAusg_4
        '
        Me._lbl1ImpAusg_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl1ImpAusg_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl1ImpAusg_4.Location = New System.Drawing.Point(110, 43)
        Me._lbl1ImpAusg_4.Name = "_lbl1ImpAusg_4"
        Me._lbl1ImpAusg_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl1ImpAusg_4.Size = New System.Drawing.Size(62, 17)
        Me._lbl1ImpAusg_4.TabIndex = 29
        Me._lbl1ImpAusg_4.Text = "1 Impuls  ="
        Me._lbl1ImpAusg_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMPEinheitAusg_4
        '
        Me._lblMPEinheitAusg_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMPEinheitAusg_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMPEinheitAusg_4.Location = New System.Drawing.Point(271, 63)
        Me._lblMPEinheitAusg_4.Name = "_lblMPEinheitAusg_4"
        Me._lblMPEinheitAusg_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMPEinheitAusg_4.Size = New System.Drawing.Size(25, 17)
        Me._lblMPEinheitAusg_4.TabIndex = 61
        Me._lblMPEinheitAusg_4.Text = "min"
        Me._lblMPEinheitAusg_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMessperAusg_4
        '
        Me._lblMessperAusg_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMessperAusg_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMessperAusg_4.Location = New System.Drawing.Point(8, 64)
        Me._lblMessperAusg_4.Name = "_lblMessperAusg_4"
        Me._lblMessperAusg_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMessperAusg_4.Size = New System.Drawing.Size(100, 17)
        Me._lblMessperAusg_4.TabIndex = 75
        Me._lblMessperAusg_4.Text = "Messperiode:"
        Me._lblMessperAusg_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMeldreaktAusg_4
        '
        Me._lblMeldreaktAusg_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMeldreaktAusg_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMeldreaktAusg_4.Location = New System.Drawing.Point(8, 88)
        Me._lblMeldreaktAusg_4.Name = "_lblMeldreaktAusg_4"
        Me._lblMeldreaktAusg_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMeldreaktAusg_4.Size = New System.Drawing.Size(100, 17)
        Me._lblMeldreaktAusg_4.TabIndex = 76
        Me._lblMeldreaktAusg_4.Text = "Meldungsreaktion:"
        Me._lblMeldreaktAusg_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblPulspause_4
        '
        Me._lblPulspause_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblPulspause_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPulspause_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPulspause_4.Location = New System.Drawing.Point(16, 160)
        Me._lblPulspause_4.Name = "_lblPulspause_4"
        Me._lblPulspause_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPulspause_4.Size = New System.Drawing.Size(153, 17)
        Me._lblPulspause_4.TabIndex = 77
        Me._lblPulspause_4.Text = "Pulspause:"
        '
        '_lblPulsdauer_4
        '
        Me._lblPulsdauer_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblPulsdauer_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPulsdauer_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPulsdauer_4.Location = New System.Drawing.Point(16, 160)
        Me._lblPulsdauer_4.Name = "_lblPulsdauer_4"
        Me._lblPulsdauer_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPulsdauer_4.Size = New System.Drawing.Size(185, 17)
        Me._lblPulsdauer_4.TabIndex = 78
        Me._lblPulsdauer_4.Text = "Pulsdauer:"
        '
        '_lblImpulswertAusg_4
        '
        Me._lblImpulswertAusg_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblImpulswertAusg_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblImpulswertAusg_4.Location = New System.Drawing.Point(8, 40)
        Me._lblImpulswertAusg_4.Name = "_lblImpulswertAusg_4"
        Me._lblImpulswertAusg_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblImpulswertAusg_4.Size = New System.Drawing.Size(100, 17)
        Me._lblImpulswertAusg_4.TabIndex = 79
        Me._lblImpulswertAusg_4.Text = "Impulswert:"
        Me._lblImpulswertAusg_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label14_4
        '
        Me._Label14_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label14_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label14_4.Location = New System.Drawing.Point(8, 15)
        Me._Label14_4.Name = "_Label14_4"
        Me._Label14_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label14_4.Size = New System.Drawing.Size(100, 17)
        Me._Label14_4.TabIndex = 80
        Me._Label14_4.Text = "Funktion:"
        Me._Label14_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblStatEichpflAusg_4
        '
        Me._lblStatEichpflAusg_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblStatEichpflAusg_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblStatEichpflAusg_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblStatEichpflAusg_4.Location = New System.Drawing.Point(16, 240)
        Me._lblStatEichpflAusg_4.Name = "_lblStatEichpflAusg_4"
        Me._lblStatEichpflAusg_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblStatEichpflAusg_4.Size = New System.Drawing.Size(193, 17)
        Me._lblStatEichpflAusg_4.TabIndex = 90
        Me._lblStatEichpflAusg_4.Text = "Status Eichpflicht:"
        '
        '_lblAusgImpulsWert_4
        '
        Me._lblAusgImpulsWert_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblAusgImpulsWert_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblAusgImpulsWert_4.Location = New System.Drawing.Point(271, 39)
        Me._lblAusgImpulsWert_4.Name = "_lblAusgImpulsWert_4"
        Me._lblAusgImpulsWert_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblAusgImpulsWert_4.Size = New System.Drawing.Size(25, 17)
        Me._lblAusgImpulsWert_4.TabIndex = 98
        Me._lblAusgImpulsWert_4.Text = "m3"
        Me._lblAusgImpulsWert_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_cboAusgangsFunktion_4
        '
        Me._cboAusgangsFunktion_4.BackColor = System.Drawing.SystemColors.Window
        Me._cboAusgangsFunktion_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboAusgangsFunktion_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboAusgangsFunktion_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboAusgangsFunktion_4.Location = New System.Drawing.Point(140, 15)
        Me._cboAusgangsFunktion_4.Name = "_cboAusgangsFunktion_4"
        Me._cboAusgangsFunktion_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboAusgangsFunktion_4.Size = New System.Drawing.Size(129, 21)
        Me._cboAusgangsFunktion_4.TabIndex = 22
        Me._cboAusgangsFunktion_4.Tag = "ZDAD_LR_CH"
        '
        '_cboStatusEichplichtAusgang_4
        '
        Me._cboStatusEichplichtAusgang_4.BackColor = System.Drawing.SystemColors.Window
        Me._cboStatusEichplichtAusgang_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboStatusEichplichtAusgang_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboStatusEichplichtAusgang_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboStatusEichplichtAusgang_4.Location = New System.Drawing.Point(310, 87)
        Me._cboStatusEichplichtAusgang_4.Name = "_cboStatusEichplichtAusgang_4"
        Me._cboStatusEichplichtAusgang_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboStatusEichplichtAusgang_4.Size = New System.Drawing.Size(145, 21)
        Me._cboStatusEichplichtAusgang_4.TabIndex = 23
        Me._cboStatusEichplichtAusgang_4.Tag = "ZDGD_LR_CH"
        '
        '_cboMeldungsreaktionAusgang_4
        '
        Me._cboMeldungsreaktionAusgang_4.BackColor = System.Drawing.SystemColors.ScrollBar
        Me._cboMeldungsreaktionAusgang_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboMeldungsreaktionAusgang_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboMeldungsreaktionAusgang_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboMeldungsreaktionAusgang_4.Location = New System.Drawing.Point(140, 87)
        Me._cboMeldungsreaktionAusgang_4.Name = "_cboMeldungsreaktionAusgang_4"
        Me._cboMeldungsreaktionAusgang_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboMeldungsreaktionAusgang_4.Size = New System.Drawing.Size(129, 21)
        Me._cboMeldungsreaktionAusgang_4.TabIndex = 26
        Me._cboMeldungsreaktionAusgang_4.Tag = "ZDJD_LR_CH"
        '
        '_cboMP_4
        '
        Me._cboMP_4.BackColor = System.Drawing.SystemColors.Window
        Me._cboMP_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboMP_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboMP_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboMP_4.Items.AddRange(New Object() {"1440", "60", "30", "20", "15", "12", "10", "6", "5", "4", "3", "2", "1"})
        Me._cboMP_4.Location = New System.Drawing.Point(188, 63)
        Me._cboMP_4.Name = "_cboMP_4"
        Me._cboMP_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboMP_4.Size = New System.Drawing.Size(81, 21)
        Me._cboMP_4.TabIndex = 84
        Me._cboMP_4.Tag = "ZECD_LR_CH"
        '
        '_cboAusgangsImpulswert_4
        '
        Me._cboAusgangsImpulswert_4.BackColor = System.Drawing.SystemColors.Window
        Me._cboAusgangsImpulswert_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboAusgangsImpulswert_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboAusgangsImpulswert_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboAusgangsImpulswert_4.Location = New System.Drawing.Point(188, 39)
        Me._cboAusgangsImpulswert_4.Name = "_cboAusgangsImpulswert_4"
        Me._cboAusgangsImpulswert_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboAusgangsImpulswert_4.Size = New System.Drawing.Size(81, 21)
        Me._cboAusgangsImpulswert_4.TabIndex = 103
        Me._cboAusgangsImpulswert_4.Tag = "ZDBD_LR_C_R"
        '
        'txtMaxPulsDauer
        '
        Me.txtMaxPulsDauer.AcceptsReturn = True
        Me.txtMaxPulsDauer.BackColor = System.Drawing.SystemColors.Window
        Me.txtMaxPulsDauer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMaxPulsDauer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMaxPulsDauer.Location = New System.Drawing.Point(76, 211)
        Me.txtMaxPulsDauer.MaxLength = 0
        Me.txtMaxPulsDauer.Name = "txtMaxPulsDauer"
        Me.txtMaxPulsDauer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMaxPulsDauer.Size = New System.Drawing.Size(33, 20)
        Me.txtMaxPulsDauer.TabIndex = 95
        Me.txtMaxPulsDauer.Tag = "ZDKC_LR_CH"
        Me.txtMaxPulsDauer.Visible = False
        '
        'udtxtMaxPulsDauer
        '
        Me.udtxtMaxPulsDauer.Location = New System.Drawing.Point(203, 211)
        Me.udtxtMaxPulsDauer.Maximum = New Decimal(New Integer() {50000, 0, 0, 0})
        Me.udtxtMaxPulsDauer.Minimum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.udtxtMaxPulsDauer.Name = "udtxtMaxPulsDauer"
        Me.udtxtMaxPulsDauer.Size = New System.Drawing.Size(81, 20)
        Me.udtxtMaxPulsDauer.TabIndex = 94
        Me.udtxtMaxPulsDauer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.udtxtMaxPulsDauer.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'udtxtFaktorDauerMPImpuls
        '
        Me.udtxtFaktorDauerMPImpuls.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udtxtFaktorDauerMPImpuls.Location = New System.Drawing.Point(203, 187)
        Me.udtxtFaktorDauerMPImpuls.Maximum = New Decimal(New Integer() {25000, 0, 0, 0})
        Me.udtxtFaktorDauerMPImpuls.Minimum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.udtxtFaktorDauerMPImpuls.Name = "udtxtFaktorDauerMPImpuls"
        Me.udtxtFaktorDauerMPImpuls.Size = New System.Drawing.Size(80, 20)
        Me.udtxtFaktorDauerMPImpuls.TabIndex = 9
        Me.udtxtFaktorDauerMPImpuls.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.udtxtFaktorDauerMPImpuls.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'udBasiszeitAusg
        '
        Me.udBasiszeitAusg.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.udBasiszeitAusg.Location = New System.Drawing.Point(203, 163)
        Me.udBasiszeitAusg.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.udBasiszeitAusg.Minimum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.udBasiszeitAusg.Name = "udBasiszeitAusg"
        Me.udBasiszeitAusg.Size = New System.Drawing.Size(80, 20)
        Me.udBasiszeitAusg.TabIndex = 7
        Me.udBasiszeitAusg.Tag = "ZDKA_LR_CH"
        Me.udBasiszeitAusg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.udBasiszeitAusg.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'txtDauerMPImpuls
        '
        Me.txtDauerMPImpuls.AcceptsReturn = True
        Me.txtDauerMPImpuls.BackColor = System.Drawing.SystemColors.Window
        Me.txtDauerMPImpuls.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDauerMPImpuls.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDauerMPImpuls.Location = New System.Drawing.Point(76, 186)
        Me.txtDauerMPImpuls.MaxLength = 0
        Me.txtDauerMPImpuls.Name = "txtDauerMPImpuls"
        Me.txtDauerMPImpuls.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDauerMPImpuls.Size = New System.Drawing.Size(33, 20)
        Me.txtDauerMPImpuls.TabIndex = 27
        Me.txtDauerMPImpuls.TabStop = False
        Me.txtDauerMPImpuls.Tag = "ZDKB_LR_CH"
        Me.txtDauerMPImpuls.Visible = False
        '
        'lblMaxPulsEinheit
        '
        Me.lblMaxPulsEinheit.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMaxPulsEinheit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMaxPulsEinheit.Location = New System.Drawing.Point(285, 211)
        Me.lblMaxPulsEinheit.Name = "lblMaxPulsEinheit"
        Me.lblMaxPulsEinheit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMaxPulsEinheit.Size = New System.Drawing.Size(25, 17)
        Me.lblMaxPulsEinheit.TabIndex = 92
        Me.lblMaxPulsEinheit.Text = "ms"
        Me.lblMaxPulsEinheit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPulsEinheit
        '
        Me.lblPulsEinheit.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPulsEinheit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPulsEinheit.Location = New System.Drawing.Point(285, 187)
        Me.lblPulsEinheit.Name = "lblPulsEinheit"
        Me.lblPulsEinheit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPulsEinheit.Size = New System.Drawing.Size(25, 17)
        Me.lblPulsEinheit.TabIndex = 62
        Me.lblPulsEinheit.Text = "ms"
        Me.lblPulsEinheit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBasiszeitAusgEinheit
        '
        Me.lblBasiszeitAusgEinheit.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBasiszeitAusgEinheit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBasiszeitAusgEinheit.Location = New System.Drawing.Point(285, 163)
        Me.lblBasiszeitAusgEinheit.Name = "lblBasiszeitAusgEinheit"
        Me.lblBasiszeitAusgEinheit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBasiszeitAusgEinheit.Size = New System.Drawing.Size(25, 17)
        Me.lblBasiszeitAusgEinheit.TabIndex = 37
        Me.lblBasiszeitAusgEinheit.Text = "ms"
        Me.lblBasiszeitAusgEinheit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.AcceptsReturn = True
        Me.Text4.BackColor = System.Drawing.SystemColors.Window
        Me.Text4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text4.Location = New System.Drawing.Point(-4976, 32)
        Me.Text4.MaxLength = 0
        Me.Text4.Name = "Text4"
        Me.Text4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text4.Size = New System.Drawing.Size(97, 20)
        Me.Text4.TabIndex = 28
        Me.Text4.Text = "Text1"
        '
        'pnlButtons
        '
        Me.pnlButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlButtons.BackColor = System.Drawing.Color.Transparent
        Me.pnlButtons.Controls.Add(Me.cmdWrite)
        Me.pnlButtons.Controls.Add(Me.cmdClose)
        Me.pnlButtons.Controls.Add(Me.cmdRead)
        Me.pnlButtons.Location = New System.Drawing.Point(8, 299)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(335, 35)
        Me.pnlButtons.TabIndex = 39
        '
        'frmAusgaenge
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(355, 338)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.pnlButtons)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(-1, 18)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAusgaenge"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Impulswerte Ausgänge"
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.SSTab.ResumeLayout(False)
        Me._SSTab_TabPage0.ResumeLayout(False)
        Me._SSTab_TabPage1.ResumeLayout(False)
        Me._SSTab_TabPage2.ResumeLayout(False)
        Me._SSTab_TabPage3.ResumeLayout(False)
        CType(Me.udtxtMaxPulsDauer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udtxtFaktorDauerMPImpuls, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udBasiszeitAusg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
#End Region
End Class
