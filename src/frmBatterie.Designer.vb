<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBatterie
#Region "Windows Form-Designer generierter Code "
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
	Public WithEvents txtEinbaudatum As System.Windows.Forms.TextBox
	Public WithEvents txtWechseldatum As System.Windows.Forms.TextBox
	Public WithEvents txtRestkapazität As System.Windows.Forms.TextBox
	Public WithEvents lbEinheitRestkap As System.Windows.Forms.Label
	Public WithEvents lbEinbaudatum As System.Windows.Forms.Label
	Public WithEvents lbWechseldatum As System.Windows.Forms.Label
	Public WithEvents lbKapazität As System.Windows.Forms.Label
	Public WithEvents txtAusgangsstrom As System.Windows.Forms.TextBox
	Public WithEvents txtBedienstrom As System.Windows.Forms.TextBox
	Public WithEvents txtPflegestrom As System.Windows.Forms.TextBox
	Public WithEvents txtArbeitsstrom As System.Windows.Forms.TextBox
	Public WithEvents txtRuhestrom As System.Windows.Forms.TextBox
	Public WithEvents txtSollverbrauch As System.Windows.Forms.TextBox
	Public WithEvents txtCapacity As System.Windows.Forms.TextBox
	Public WithEvents Label17 As System.Windows.Forms.Label
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents chkNamurspannung As System.Windows.Forms.CheckBox
	Public WithEvents cboVersorgung As System.Windows.Forms.ComboBox
	Public WithEvents txtlastcapacity As System.Windows.Forms.TextBox
	Public WithEvents txtBatChangeDat As System.Windows.Forms.TextBox
	Public WithEvents Label19 As System.Windows.Forms.Label
	Public WithEvents Label18 As System.Windows.Forms.Label
	Public WithEvents lblBatteriepflege As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents cmdWriteBatChange As System.Windows.Forms.Button
	Public WithEvents cmdWrite As System.Windows.Forms.Button
	Public WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents nudBatteriepflege As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnlBattStatus As System.Windows.Forms.Panel
    Friend WithEvents pnlIntern As System.Windows.Forms.Panel
    Friend WithEvents pnlNetzMeldung As System.Windows.Forms.Panel
    Public WithEvents lblMeldungEinheit As System.Windows.Forms.Label
    Friend WithEvents nudNetzmeldung As System.Windows.Forms.NumericUpDown
    Public WithEvents lblNetzmeldung As System.Windows.Forms.Label
    Friend WithEvents pnlStromversorg As System.Windows.Forms.Panel
    Friend WithEvents PnlEnergieManagement As System.Windows.Forms.Panel
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents fraBattStatus As System.Windows.Forms.GroupBox
    Friend WithEvents fraIntern As System.Windows.Forms.GroupBox
	Friend WithEvents frmStromVersorgung As System.Windows.Forms.GroupBox
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Kann mit dem Windows Form-Designer modifiziert werden.
    'Nicht mit dem Code-Editor bearbeiten.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBatterie))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.fraBattStatus = New System.Windows.Forms.GroupBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.txtEinbaudatum = New System.Windows.Forms.TextBox()
        Me.lbEinbaudatum = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.txtWechseldatum = New System.Windows.Forms.TextBox()
        Me.lbWechseldatum = New System.Windows.Forms.Label()
        Me.lbEinheitRestkap = New System.Windows.Forms.Label()
        Me.txtRestkapazität = New System.Windows.Forms.TextBox()
        Me.lbKapazität = New System.Windows.Forms.Label()
        Me.fraIntern = New System.Windows.Forms.GroupBox()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtAusgangsstrom = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtBedienstrom = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtPflegestrom = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtArbeitsstrom = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtRuhestrom = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtSollverbrauch = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtCapacity = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.frmStromVersorgung = New System.Windows.Forms.GroupBox()
        Me.pnlNetzMeldung = New System.Windows.Forms.Panel()
        Me.lblMeldungEinheit = New System.Windows.Forms.Label()
        Me.nudNetzmeldung = New System.Windows.Forms.NumericUpDown()
        Me.lblNetzmeldung = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.nudBatteriepflege = New System.Windows.Forms.NumericUpDown()
        Me.lblBatteriepflege = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.chkNamurspannung = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.cboVersorgung = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtlastcapacity = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtBatChangeDat = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmdWriteBatChange = New System.Windows.Forms.Button()
        Me.cmdWrite = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.PnlEnergieManagement = New System.Windows.Forms.Panel()
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.pnlIntern = New System.Windows.Forms.Panel()
        Me.pnlBattStatus = New System.Windows.Forms.Panel()
        Me.pnlStromversorg = New System.Windows.Forms.Panel()
        Me.fraBattStatus.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.fraIntern.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.frmStromVersorgung.SuspendLayout()
        Me.pnlNetzMeldung.SuspendLayout()
        CType(Me.nudNetzmeldung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.nudBatteriepflege, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PnlEnergieManagement.SuspendLayout()
        Me.pnlButtons.SuspendLayout()
        Me.pnlIntern.SuspendLayout()
        Me.pnlBattStatus.SuspendLayout()
        Me.pnlStromversorg.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraBattStatus
        '
        Me.fraBattStatus.AutoSize = True
        Me.fraBattStatus.Controls.Add(Me.Panel9)
        Me.fraBattStatus.Controls.Add(Me.Panel8)
        Me.fraBattStatus.Dock = System.Windows.Forms.DockStyle.Top
        Me.fraBattStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraBattStatus.Location = New System.Drawing.Point(5, 5)
        Me.fraBattStatus.Name = "fraBattStatus"
        Me.fraBattStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraBattStatus.Size = New System.Drawing.Size(451, 79)
        Me.fraBattStatus.TabIndex = 37
        Me.fraBattStatus.TabStop = False
        Me.fraBattStatus.Text = "Status der internen Batterie"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.txtEinbaudatum)
        Me.Panel9.Controls.Add(Me.lbEinbaudatum)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(3, 46)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(155, 5, 5, 5)
        Me.Panel9.Size = New System.Drawing.Size(445, 30)
        Me.Panel9.TabIndex = 46
        '
        'txtEinbaudatum
        '
        Me.txtEinbaudatum.AcceptsReturn = True
        Me.txtEinbaudatum.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEinbaudatum.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtEinbaudatum.Location = New System.Drawing.Point(367, 5)
        Me.txtEinbaudatum.MaxLength = 0
        Me.txtEinbaudatum.Name = "txtEinbaudatum"
        Me.txtEinbaudatum.ReadOnly = True
        Me.txtEinbaudatum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEinbaudatum.Size = New System.Drawing.Size(73, 20)
        Me.txtEinbaudatum.TabIndex = 43
        '
        'lbEinbaudatum
        '
        Me.lbEinbaudatum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbEinbaudatum.Location = New System.Drawing.Point(164, 5)
        Me.lbEinbaudatum.Name = "lbEinbaudatum"
        Me.lbEinbaudatum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbEinbaudatum.Size = New System.Drawing.Size(170, 20)
        Me.lbEinbaudatum.TabIndex = 42
        Me.lbEinbaudatum.Text = "Einbaudatum:"
        Me.lbEinbaudatum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.txtWechseldatum)
        Me.Panel8.Controls.Add(Me.lbWechseldatum)
        Me.Panel8.Controls.Add(Me.lbEinheitRestkap)
        Me.Panel8.Controls.Add(Me.txtRestkapazität)
        Me.Panel8.Controls.Add(Me.lbKapazität)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(3, 16)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel8.Size = New System.Drawing.Size(445, 30)
        Me.Panel8.TabIndex = 45
        '
        'txtWechseldatum
        '
        Me.txtWechseldatum.AcceptsReturn = True
        Me.txtWechseldatum.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWechseldatum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtWechseldatum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWechseldatum.Location = New System.Drawing.Point(365, 5)
        Me.txtWechseldatum.MaxLength = 0
        Me.txtWechseldatum.Name = "txtWechseldatum"
        Me.txtWechseldatum.ReadOnly = True
        Me.txtWechseldatum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWechseldatum.Size = New System.Drawing.Size(75, 20)
        Me.txtWechseldatum.TabIndex = 41
        '
        'lbWechseldatum
        '
        Me.lbWechseldatum.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbWechseldatum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbWechseldatum.Location = New System.Drawing.Point(161, 5)
        Me.lbWechseldatum.Name = "lbWechseldatum"
        Me.lbWechseldatum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbWechseldatum.Size = New System.Drawing.Size(204, 20)
        Me.lbWechseldatum.TabIndex = 40
        Me.lbWechseldatum.Text = "vorrauss. spätestes Wechseldatum:"
        Me.lbWechseldatum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbEinheitRestkap
        '
        Me.lbEinheitRestkap.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbEinheitRestkap.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbEinheitRestkap.Location = New System.Drawing.Point(137, 5)
        Me.lbEinheitRestkap.Name = "lbEinheitRestkap"
        Me.lbEinheitRestkap.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbEinheitRestkap.Size = New System.Drawing.Size(24, 20)
        Me.lbEinheitRestkap.TabIndex = 44
        Me.lbEinheitRestkap.Text = "%"
        Me.lbEinheitRestkap.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRestkapazität
        '
        Me.txtRestkapazität.AcceptsReturn = True
        Me.txtRestkapazität.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRestkapazität.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtRestkapazität.Location = New System.Drawing.Point(97, 5)
        Me.txtRestkapazität.MaxLength = 0
        Me.txtRestkapazität.Name = "txtRestkapazität"
        Me.txtRestkapazität.ReadOnly = True
        Me.txtRestkapazität.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRestkapazität.Size = New System.Drawing.Size(40, 20)
        Me.txtRestkapazität.TabIndex = 39
        Me.txtRestkapazität.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbKapazität
        '
        Me.lbKapazität.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbKapazität.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbKapazität.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbKapazität.Location = New System.Drawing.Point(5, 5)
        Me.lbKapazität.Name = "lbKapazität"
        Me.lbKapazität.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbKapazität.Size = New System.Drawing.Size(92, 20)
        Me.lbKapazität.TabIndex = 38
        Me.lbKapazität.Text = "Restkapazität:"
        Me.lbKapazität.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fraIntern
        '
        Me.fraIntern.AutoSize = True
        Me.fraIntern.Controls.Add(Me.Panel17)
        Me.fraIntern.Controls.Add(Me.Panel16)
        Me.fraIntern.Controls.Add(Me.Panel15)
        Me.fraIntern.Controls.Add(Me.Panel11)
        Me.fraIntern.Controls.Add(Me.Panel10)
        Me.fraIntern.Controls.Add(Me.Panel7)
        Me.fraIntern.Controls.Add(Me.Panel1)
        Me.fraIntern.Dock = System.Windows.Forms.DockStyle.Top
        Me.fraIntern.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraIntern.Location = New System.Drawing.Point(5, 5)
        Me.fraIntern.Name = "fraIntern"
        Me.fraIntern.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraIntern.Size = New System.Drawing.Size(451, 199)
        Me.fraIntern.TabIndex = 8
        Me.fraIntern.TabStop = False
        Me.fraIntern.Text = "Interne Paramter"
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.Label17)
        Me.Panel17.Controls.Add(Me.txtAusgangsstrom)
        Me.Panel17.Controls.Add(Me.Label16)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel17.Location = New System.Drawing.Point(3, 166)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel17.Size = New System.Drawing.Size(445, 30)
        Me.Panel17.TabIndex = 54
        '
        'Label17
        '
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(345, 5)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(95, 20)
        Me.Label17.TabIndex = 29
        Me.Label17.Text = "mA"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAusgangsstrom
        '
        Me.txtAusgangsstrom.AcceptsReturn = True
        Me.txtAusgangsstrom.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAusgangsstrom.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtAusgangsstrom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAusgangsstrom.Location = New System.Drawing.Point(245, 5)
        Me.txtAusgangsstrom.MaxLength = 0
        Me.txtAusgangsstrom.Name = "txtAusgangsstrom"
        Me.txtAusgangsstrom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAusgangsstrom.Size = New System.Drawing.Size(100, 20)
        Me.txtAusgangsstrom.TabIndex = 28
        Me.txtAusgangsstrom.TabStop = False
        Me.txtAusgangsstrom.Tag = "ZII_LR_C"
        Me.txtAusgangsstrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(5, 5)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(240, 20)
        Me.Label16.TabIndex = 27
        Me.Label16.Tag = "Ausgangsstromaufnahme"
        Me.Label16.Text = "Ausgangstromaufnahme/Ausgang"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.Label14)
        Me.Panel16.Controls.Add(Me.txtBedienstrom)
        Me.Panel16.Controls.Add(Me.Label15)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel16.Location = New System.Drawing.Point(3, 136)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel16.Size = New System.Drawing.Size(445, 30)
        Me.Panel16.TabIndex = 53
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(345, 5)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(95, 20)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "mA"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBedienstrom
        '
        Me.txtBedienstrom.AcceptsReturn = True
        Me.txtBedienstrom.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBedienstrom.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtBedienstrom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBedienstrom.Location = New System.Drawing.Point(245, 5)
        Me.txtBedienstrom.MaxLength = 0
        Me.txtBedienstrom.Name = "txtBedienstrom"
        Me.txtBedienstrom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBedienstrom.Size = New System.Drawing.Size(100, 20)
        Me.txtBedienstrom.TabIndex = 21
        Me.txtBedienstrom.TabStop = False
        Me.txtBedienstrom.Tag = "ZIH_LR_C"
        Me.txtBedienstrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(5, 5)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(240, 20)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "Bedienstromaufnahme"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.Label13)
        Me.Panel15.Controls.Add(Me.txtPflegestrom)
        Me.Panel15.Controls.Add(Me.Label10)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(3, 106)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel15.Size = New System.Drawing.Size(445, 30)
        Me.Panel15.TabIndex = 52
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(345, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(95, 20)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "mA"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPflegestrom
        '
        Me.txtPflegestrom.AcceptsReturn = True
        Me.txtPflegestrom.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPflegestrom.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtPflegestrom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPflegestrom.Location = New System.Drawing.Point(245, 5)
        Me.txtPflegestrom.MaxLength = 0
        Me.txtPflegestrom.Name = "txtPflegestrom"
        Me.txtPflegestrom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPflegestrom.Size = New System.Drawing.Size(100, 20)
        Me.txtPflegestrom.TabIndex = 18
        Me.txtPflegestrom.TabStop = False
        Me.txtPflegestrom.Tag = "ZIG_LR_C"
        Me.txtPflegestrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(5, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(240, 20)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Pflegestromaufnahme Batt.-Pflege"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Label12)
        Me.Panel11.Controls.Add(Me.txtArbeitsstrom)
        Me.Panel11.Controls.Add(Me.Label9)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(3, 76)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel11.Size = New System.Drawing.Size(445, 30)
        Me.Panel11.TabIndex = 51
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(345, 5)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(95, 20)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "µA"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtArbeitsstrom
        '
        Me.txtArbeitsstrom.AcceptsReturn = True
        Me.txtArbeitsstrom.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtArbeitsstrom.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtArbeitsstrom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtArbeitsstrom.Location = New System.Drawing.Point(245, 5)
        Me.txtArbeitsstrom.MaxLength = 0
        Me.txtArbeitsstrom.Name = "txtArbeitsstrom"
        Me.txtArbeitsstrom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtArbeitsstrom.Size = New System.Drawing.Size(100, 20)
        Me.txtArbeitsstrom.TabIndex = 17
        Me.txtArbeitsstrom.TabStop = False
        Me.txtArbeitsstrom.Tag = "ZIF_LR_C"
        Me.txtArbeitsstrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(5, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(240, 20)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Arbeitsstromaufnahme Ruhe (unabh. Netz)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label11)
        Me.Panel10.Controls.Add(Me.txtRuhestrom)
        Me.Panel10.Controls.Add(Me.Label8)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(3, 46)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel10.Size = New System.Drawing.Size(445, 30)
        Me.Panel10.TabIndex = 50
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(345, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(95, 20)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "µA"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRuhestrom
        '
        Me.txtRuhestrom.AcceptsReturn = True
        Me.txtRuhestrom.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRuhestrom.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtRuhestrom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRuhestrom.Location = New System.Drawing.Point(245, 5)
        Me.txtRuhestrom.MaxLength = 0
        Me.txtRuhestrom.Name = "txtRuhestrom"
        Me.txtRuhestrom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRuhestrom.Size = New System.Drawing.Size(100, 20)
        Me.txtRuhestrom.TabIndex = 15
        Me.txtRuhestrom.TabStop = False
        Me.txtRuhestrom.Tag = "ZIE_LR_C"
        Me.txtRuhestrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(5, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(240, 20)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Ruhestrom"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Controls.Add(Me.txtSollverbrauch)
        Me.Panel7.Controls.Add(Me.Label6)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(3, 16)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel7.Size = New System.Drawing.Size(445, 30)
        Me.Panel7.TabIndex = 49
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(345, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(95, 20)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "mAmin"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSollverbrauch
        '
        Me.txtSollverbrauch.AcceptsReturn = True
        Me.txtSollverbrauch.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSollverbrauch.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtSollverbrauch.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSollverbrauch.Location = New System.Drawing.Point(245, 5)
        Me.txtSollverbrauch.MaxLength = 0
        Me.txtSollverbrauch.Name = "txtSollverbrauch"
        Me.txtSollverbrauch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSollverbrauch.Size = New System.Drawing.Size(100, 20)
        Me.txtSollverbrauch.TabIndex = 12
        Me.txtSollverbrauch.TabStop = False
        Me.txtSollverbrauch.Tag = "ZID_LR_C"
        Me.txtSollverbrauch.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(5, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(240, 20)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Sollverbrauch/Tag:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txtCapacity)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(3, 16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(750, 30)
        Me.Panel1.TabIndex = 48
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(345, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(400, 20)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "mAh"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCapacity
        '
        Me.txtCapacity.AcceptsReturn = True
        Me.txtCapacity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCapacity.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtCapacity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCapacity.Location = New System.Drawing.Point(245, 5)
        Me.txtCapacity.MaxLength = 0
        Me.txtCapacity.Name = "txtCapacity"
        Me.txtCapacity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCapacity.Size = New System.Drawing.Size(100, 20)
        Me.txtCapacity.TabIndex = 9
        Me.txtCapacity.TabStop = False
        Me.txtCapacity.Tag = "ZIB_LR_C"
        Me.txtCapacity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(5, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(240, 20)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Batteriekapazität 100%:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmStromVersorgung
        '
        Me.frmStromVersorgung.AutoSize = True
        Me.frmStromVersorgung.Controls.Add(Me.pnlNetzMeldung)
        Me.frmStromVersorgung.Controls.Add(Me.Panel5)
        Me.frmStromVersorgung.Controls.Add(Me.Panel6)
        Me.frmStromVersorgung.Controls.Add(Me.Panel4)
        Me.frmStromVersorgung.Controls.Add(Me.Panel3)
        Me.frmStromVersorgung.Controls.Add(Me.Panel2)
        Me.frmStromVersorgung.Dock = System.Windows.Forms.DockStyle.Top
        Me.frmStromVersorgung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmStromVersorgung.Location = New System.Drawing.Point(0, 0)
        Me.frmStromVersorgung.Name = "frmStromVersorgung"
        Me.frmStromVersorgung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmStromVersorgung.Size = New System.Drawing.Size(461, 219)
        Me.frmStromVersorgung.TabIndex = 2
        Me.frmStromVersorgung.TabStop = False
        Me.frmStromVersorgung.Tag = "Letzter Batteriewechsel:"
        Me.frmStromVersorgung.Text = "Stromversorgung"
        '
        'pnlNetzMeldung
        '
        Me.pnlNetzMeldung.Controls.Add(Me.lblMeldungEinheit)
        Me.pnlNetzMeldung.Controls.Add(Me.nudNetzmeldung)
        Me.pnlNetzMeldung.Controls.Add(Me.lblNetzmeldung)
        Me.pnlNetzMeldung.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlNetzMeldung.Location = New System.Drawing.Point(3, 136)
        Me.pnlNetzMeldung.Name = "pnlNetzMeldung"
        Me.pnlNetzMeldung.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlNetzMeldung.Size = New System.Drawing.Size(455, 30)
        Me.pnlNetzMeldung.TabIndex = 51
        '
        'lblMeldungEinheit
        '
        Me.lblMeldungEinheit.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMeldungEinheit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblMeldungEinheit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMeldungEinheit.Location = New System.Drawing.Point(305, 5)
        Me.lblMeldungEinheit.Name = "lblMeldungEinheit"
        Me.lblMeldungEinheit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMeldungEinheit.Size = New System.Drawing.Size(140, 20)
        Me.lblMeldungEinheit.TabIndex = 35
        Me.lblMeldungEinheit.Text = "ms         (0 = Aus)"
        Me.lblMeldungEinheit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudNetzmeldung
        '
        Me.nudNetzmeldung.Dock = System.Windows.Forms.DockStyle.Left
        Me.nudNetzmeldung.Location = New System.Drawing.Point(245, 5)
        Me.nudNetzmeldung.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudNetzmeldung.Name = "nudNetzmeldung"
        Me.nudNetzmeldung.Size = New System.Drawing.Size(60, 20)
        Me.nudNetzmeldung.TabIndex = 34
        Me.nudNetzmeldung.Tag = "ZIL_LR_C"
        Me.nudNetzmeldung.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNetzmeldung
        '
        Me.lblNetzmeldung.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNetzmeldung.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblNetzmeldung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNetzmeldung.Location = New System.Drawing.Point(5, 5)
        Me.lblNetzmeldung.Name = "lblNetzmeldung"
        Me.lblNetzmeldung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNetzmeldung.Size = New System.Drawing.Size(240, 20)
        Me.lblNetzmeldung.TabIndex = 33
        Me.lblNetzmeldung.Text = "Meldung Ausfall ext. Spannung nach"
        Me.lblNetzmeldung.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label18)
        Me.Panel5.Controls.Add(Me.nudBatteriepflege)
        Me.Panel5.Controls.Add(Me.lblBatteriepflege)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(3, 106)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel5.Size = New System.Drawing.Size(455, 30)
        Me.Panel5.TabIndex = 49
        '
        'Label18
        '
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(305, 5)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(140, 20)
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "Minuten (0 = Aus)"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudBatteriepflege
        '
        Me.nudBatteriepflege.Dock = System.Windows.Forms.DockStyle.Left
        Me.nudBatteriepflege.Location = New System.Drawing.Point(245, 5)
        Me.nudBatteriepflege.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudBatteriepflege.Name = "nudBatteriepflege"
        Me.nudBatteriepflege.Size = New System.Drawing.Size(60, 20)
        Me.nudBatteriepflege.TabIndex = 34
        Me.nudBatteriepflege.Tag = "ZBAL_LR_C"
        Me.nudBatteriepflege.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblBatteriepflege
        '
        Me.lblBatteriepflege.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBatteriepflege.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblBatteriepflege.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBatteriepflege.Location = New System.Drawing.Point(5, 5)
        Me.lblBatteriepflege.Name = "lblBatteriepflege"
        Me.lblBatteriepflege.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBatteriepflege.Size = New System.Drawing.Size(240, 20)
        Me.lblBatteriepflege.TabIndex = 33
        Me.lblBatteriepflege.Text = "Externe Batteriepflege / (0 = Aus)"
        Me.lblBatteriepflege.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.chkNamurspannung)
        Me.Panel6.Location = New System.Drawing.Point(3, 167)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel6.Size = New System.Drawing.Size(449, 33)
        Me.Panel6.TabIndex = 50
        '
        'chkNamurspannung
        '
        Me.chkNamurspannung.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkNamurspannung.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkNamurspannung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNamurspannung.Location = New System.Drawing.Point(3, 8)
        Me.chkNamurspannung.Name = "chkNamurspannung"
        Me.chkNamurspannung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkNamurspannung.Size = New System.Drawing.Size(418, 20)
        Me.chkNamurspannung.TabIndex = 45
        Me.chkNamurspannung.Tag = "ZCKA_LR_CH"
        Me.chkNamurspannung.Text = "Namurspannung: Darf nur mit externer Spannungsversorgung gesetzt sein!"
        Me.chkNamurspannung.UseVisualStyleBackColor = False
        Me.chkNamurspannung.Visible = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.cboVersorgung)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(3, 76)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel4.Size = New System.Drawing.Size(455, 30)
        Me.Panel4.TabIndex = 48
        '
        'cboVersorgung
        '
        Me.cboVersorgung.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboVersorgung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboVersorgung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVersorgung.Enabled = False
        Me.cboVersorgung.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboVersorgung.Location = New System.Drawing.Point(245, 5)
        Me.cboVersorgung.Name = "cboVersorgung"
        Me.cboVersorgung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboVersorgung.Size = New System.Drawing.Size(205, 21)
        Me.cboVersorgung.TabIndex = 30
        Me.cboVersorgung.Tag = "ZIA_LR_CH"
        '
        'Label1
        '
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(5, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(240, 20)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "Externe Versorgung:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.txtlastcapacity)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 46)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel3.Size = New System.Drawing.Size(455, 30)
        Me.Panel3.TabIndex = 47
        '
        'Label19
        '
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(305, 5)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(65, 20)
        Me.Label19.TabIndex = 36
        Me.Label19.Text = "%"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtlastcapacity
        '
        Me.txtlastcapacity.AcceptsReturn = True
        Me.txtlastcapacity.BackColor = System.Drawing.SystemColors.Window
        Me.txtlastcapacity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtlastcapacity.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtlastcapacity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtlastcapacity.Location = New System.Drawing.Point(245, 5)
        Me.txtlastcapacity.MaxLength = 0
        Me.txtlastcapacity.Name = "txtlastcapacity"
        Me.txtlastcapacity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtlastcapacity.Size = New System.Drawing.Size(60, 20)
        Me.txtlastcapacity.TabIndex = 6
        Me.txtlastcapacity.TabStop = False
        Me.txtlastcapacity.Tag = "ZIC_LR_C"
        Me.txtlastcapacity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(5, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(240, 20)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Batteriekapazität beim letzten Wechsel:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtBatChangeDat)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 16)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(455, 30)
        Me.Panel2.TabIndex = 46
        '
        'txtBatChangeDat
        '
        Me.txtBatChangeDat.AcceptsReturn = True
        Me.txtBatChangeDat.BackColor = System.Drawing.SystemColors.Window
        Me.txtBatChangeDat.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBatChangeDat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBatChangeDat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBatChangeDat.Location = New System.Drawing.Point(245, 5)
        Me.txtBatChangeDat.MaxLength = 0
        Me.txtBatChangeDat.Name = "txtBatChangeDat"
        Me.txtBatChangeDat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBatChangeDat.Size = New System.Drawing.Size(205, 20)
        Me.txtBatChangeDat.TabIndex = 4
        Me.txtBatChangeDat.TabStop = False
        Me.txtBatChangeDat.Tag = "ZHBB_LR_C"
        '
        'Label4
        '
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(5, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(240, 20)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Letzter Batteriewechsel:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdWriteBatChange
        '
        Me.cmdWriteBatChange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdWriteBatChange.Location = New System.Drawing.Point(153, 3)
        Me.cmdWriteBatChange.Name = "cmdWriteBatChange"
        Me.cmdWriteBatChange.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdWriteBatChange.Size = New System.Drawing.Size(170, 25)
        Me.cmdWriteBatChange.TabIndex = 1
        Me.cmdWriteBatChange.Text = "&Batteriewechsel ausführen"
        Me.cmdWriteBatChange.UseVisualStyleBackColor = False
        '
        'cmdWrite
        '
        Me.cmdWrite.Location = New System.Drawing.Point(7, 3)
        Me.cmdWrite.Name = "cmdWrite"
        Me.cmdWrite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdWrite.Size = New System.Drawing.Size(140, 25)
        Me.cmdWrite.TabIndex = 0
        Me.cmdWrite.Text = "&Speichern ins Gerät"
        Me.cmdWrite.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(329, 3)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(123, 25)
        Me.cmdClose.TabIndex = 3
        Me.cmdClose.Text = "&Abbrechen"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'PnlEnergieManagement
        '
        Me.PnlEnergieManagement.AutoSize = True
        Me.PnlEnergieManagement.BackColor = System.Drawing.Color.Transparent
        Me.PnlEnergieManagement.Controls.Add(Me.pnlButtons)
        Me.PnlEnergieManagement.Controls.Add(Me.pnlIntern)
        Me.PnlEnergieManagement.Controls.Add(Me.pnlBattStatus)
        Me.PnlEnergieManagement.Controls.Add(Me.pnlStromversorg)
        Me.PnlEnergieManagement.Location = New System.Drawing.Point(0, 5)
        Me.PnlEnergieManagement.Name = "PnlEnergieManagement"
        Me.PnlEnergieManagement.Padding = New System.Windows.Forms.Padding(5)
        Me.PnlEnergieManagement.Size = New System.Drawing.Size(471, 572)
        Me.PnlEnergieManagement.TabIndex = 46
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.cmdWrite)
        Me.pnlButtons.Controls.Add(Me.cmdWriteBatChange)
        Me.pnlButtons.Controls.Add(Me.cmdClose)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlButtons.Location = New System.Drawing.Point(5, 530)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(461, 34)
        Me.pnlButtons.TabIndex = 49
        '
        'pnlIntern
        '
        Me.pnlIntern.AutoSize = True
        Me.pnlIntern.BackColor = System.Drawing.Color.Transparent
        Me.pnlIntern.Controls.Add(Me.fraIntern)
        Me.pnlIntern.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlIntern.Location = New System.Drawing.Point(5, 321)
        Me.pnlIntern.Name = "pnlIntern"
        Me.pnlIntern.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlIntern.Size = New System.Drawing.Size(461, 209)
        Me.pnlIntern.TabIndex = 30
        '
        'pnlBattStatus
        '
        Me.pnlBattStatus.BackColor = System.Drawing.Color.Transparent
        Me.pnlBattStatus.Controls.Add(Me.fraBattStatus)
        Me.pnlBattStatus.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBattStatus.Location = New System.Drawing.Point(5, 232)
        Me.pnlBattStatus.Name = "pnlBattStatus"
        Me.pnlBattStatus.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlBattStatus.Size = New System.Drawing.Size(461, 89)
        Me.pnlBattStatus.TabIndex = 47
        '
        'pnlStromversorg
        '
        Me.pnlStromversorg.Controls.Add(Me.frmStromVersorgung)
        Me.pnlStromversorg.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlStromversorg.Location = New System.Drawing.Point(5, 5)
        Me.pnlStromversorg.Name = "pnlStromversorg"
        Me.pnlStromversorg.Size = New System.Drawing.Size(461, 227)
        Me.pnlStromversorg.TabIndex = 48
        '
        'frmBatterie
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(566, 580)
        Me.Controls.Add(Me.PnlEnergieManagement)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(-1, 18)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBatterie"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Energiemanagement"
        Me.fraBattStatus.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.fraIntern.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.frmStromVersorgung.ResumeLayout(False)
        Me.pnlNetzMeldung.ResumeLayout(False)
        CType(Me.nudNetzmeldung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.nudBatteriepflege, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PnlEnergieManagement.ResumeLayout(False)
        Me.PnlEnergieManagement.PerformLayout()
        Me.pnlButtons.ResumeLayout(False)
        Me.pnlIntern.ResumeLayout(False)
        Me.pnlIntern.PerformLayout()
        Me.pnlBattStatus.ResumeLayout(False)
        Me.pnlBattStatus.PerformLayout()
        Me.pnlStromversorg.ResumeLayout(False)
        Me.pnlStromversorg.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
