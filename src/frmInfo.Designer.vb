<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInfo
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
	Public WithEvents txtLizenznehmer1 As System.Windows.Forms.TextBox
	Public WithEvents txtLizenznehmer2 As System.Windows.Forms.TextBox
	Public WithEvents txtNutzungsdatum As System.Windows.Forms.TextBox
	Public WithEvents lblLizTyp As System.Windows.Forms.Label
	Public WithEvents txtRechte As System.Windows.Forms.Label
	Public WithEvents lblDebug As System.Windows.Forms.Label
	Public WithEvents mLizenznehmer As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents frmLizInfo As System.Windows.Forms.GroupBox
	Public WithEvents lblProgText_Capt As System.Windows.Forms.Label
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	Public WithEvents lblProgText As System.Windows.Forms.Label
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public CMDialogOpen As System.Windows.Forms.OpenFileDialog
	Public WithEvents cmdLicense As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInfo))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.frmLizInfo = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtNutzungsdatum = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.txtLizenznehmer2 = New System.Windows.Forms.TextBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.txtLizenznehmer1 = New System.Windows.Forms.TextBox()
        Me.mLizenznehmer = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.txtRechte = New System.Windows.Forms.Label()
        Me.lblDebug = New System.Windows.Forms.Label()
        Me.lblLizTyp = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblProgText = New System.Windows.Forms.Label()
        Me.lblProgText_Capt = New System.Windows.Forms.Label()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.CMDialogOpen = New System.Windows.Forms.OpenFileDialog()
        Me.cmdLicense = New System.Windows.Forms.Button()
        Me.pnlLizInfo = New System.Windows.Forms.Panel()
        Me.tlpnlBtn = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlClient = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.gbProgInfo = New System.Windows.Forms.GroupBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Splitter4 = New System.Windows.Forms.Splitter()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.llblHomepage = New System.Windows.Forms.LinkLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.llblEMail = New System.Windows.Forms.LinkLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.lblTelefon = New System.Windows.Forms.Label()
        Me.lblTelefon_Capt = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.lblCopyright = New System.Windows.Forms.Label()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.IVersion = New System.Windows.Forms.Label()
        Me.pbLogo = New System.Windows.Forms.PictureBox()
        Me.frmLizInfo.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.pnlLizInfo.SuspendLayout()
        Me.tlpnlBtn.SuspendLayout()
        Me.pnlClient.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.gbProgInfo.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.pnlLogo.SuspendLayout()
        Me.Panel15.SuspendLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frmLizInfo
        '
        Me.frmLizInfo.Controls.Add(Me.Panel5)
        Me.frmLizInfo.Controls.Add(Me.Panel8)
        Me.frmLizInfo.Controls.Add(Me.Panel7)
        Me.frmLizInfo.Controls.Add(Me.Panel6)
        Me.frmLizInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmLizInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmLizInfo.Location = New System.Drawing.Point(5, 5)
        Me.frmLizInfo.Name = "frmLizInfo"
        Me.frmLizInfo.Padding = New System.Windows.Forms.Padding(5)
        Me.frmLizInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmLizInfo.Size = New System.Drawing.Size(360, 147)
        Me.frmLizInfo.TabIndex = 13
        Me.frmLizInfo.TabStop = False
        Me.frmLizInfo.Text = "Lizenzinfo"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.txtNutzungsdatum)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(5, 103)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel5.Size = New System.Drawing.Size(350, 30)
        Me.Panel5.TabIndex = 22
        '
        'txtNutzungsdatum
        '
        Me.txtNutzungsdatum.AcceptsReturn = True
        Me.txtNutzungsdatum.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNutzungsdatum.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNutzungsdatum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNutzungsdatum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNutzungsdatum.Location = New System.Drawing.Point(105, 5)
        Me.txtNutzungsdatum.MaxLength = 0
        Me.txtNutzungsdatum.Name = "txtNutzungsdatum"
        Me.txtNutzungsdatum.ReadOnly = True
        Me.txtNutzungsdatum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNutzungsdatum.Size = New System.Drawing.Size(240, 20)
        Me.txtNutzungsdatum.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(5, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Nutzung bis:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.txtLizenznehmer2)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(5, 73)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(105, 5, 5, 5)
        Me.Panel8.Size = New System.Drawing.Size(350, 30)
        Me.Panel8.TabIndex = 25
        '
        'txtLizenznehmer2
        '
        Me.txtLizenznehmer2.AcceptsReturn = True
        Me.txtLizenznehmer2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtLizenznehmer2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLizenznehmer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLizenznehmer2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLizenznehmer2.Location = New System.Drawing.Point(105, 5)
        Me.txtLizenznehmer2.MaxLength = 0
        Me.txtLizenznehmer2.Name = "txtLizenznehmer2"
        Me.txtLizenznehmer2.ReadOnly = True
        Me.txtLizenznehmer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLizenznehmer2.Size = New System.Drawing.Size(240, 20)
        Me.txtLizenznehmer2.TabIndex = 15
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.txtLizenznehmer1)
        Me.Panel7.Controls.Add(Me.mLizenznehmer)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(5, 43)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel7.Size = New System.Drawing.Size(350, 30)
        Me.Panel7.TabIndex = 24
        '
        'txtLizenznehmer1
        '
        Me.txtLizenznehmer1.AcceptsReturn = True
        Me.txtLizenznehmer1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtLizenznehmer1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLizenznehmer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLizenznehmer1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLizenznehmer1.Location = New System.Drawing.Point(105, 5)
        Me.txtLizenznehmer1.MaxLength = 0
        Me.txtLizenznehmer1.Name = "txtLizenznehmer1"
        Me.txtLizenznehmer1.ReadOnly = True
        Me.txtLizenznehmer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLizenznehmer1.Size = New System.Drawing.Size(240, 20)
        Me.txtLizenznehmer1.TabIndex = 16
        '
        'mLizenznehmer
        '
        Me.mLizenznehmer.Cursor = System.Windows.Forms.Cursors.Default
        Me.mLizenznehmer.Dock = System.Windows.Forms.DockStyle.Left
        Me.mLizenznehmer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mLizenznehmer.Location = New System.Drawing.Point(5, 5)
        Me.mLizenznehmer.Name = "mLizenznehmer"
        Me.mLizenznehmer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mLizenznehmer.Size = New System.Drawing.Size(100, 20)
        Me.mLizenznehmer.TabIndex = 18
        Me.mLizenznehmer.Text = "Lizenznehmer: "
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.txtRechte)
        Me.Panel6.Controls.Add(Me.lblDebug)
        Me.Panel6.Controls.Add(Me.lblLizTyp)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(5, 18)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel6.Size = New System.Drawing.Size(350, 25)
        Me.Panel6.TabIndex = 23
        '
        'txtRechte
        '
        Me.txtRechte.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtRechte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRechte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRechte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtRechte.Location = New System.Drawing.Point(105, 5)
        Me.txtRechte.Name = "txtRechte"
        Me.txtRechte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRechte.Size = New System.Drawing.Size(168, 15)
        Me.txtRechte.TabIndex = 20
        Me.txtRechte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDebug
        '
        Me.lblDebug.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDebug.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblDebug.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDebug.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDebug.Location = New System.Drawing.Point(273, 5)
        Me.lblDebug.Name = "lblDebug"
        Me.lblDebug.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDebug.Size = New System.Drawing.Size(72, 15)
        Me.lblDebug.TabIndex = 19
        Me.lblDebug.Text = "DEBUG"
        Me.lblDebug.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLizTyp
        '
        Me.lblLizTyp.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLizTyp.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblLizTyp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLizTyp.Location = New System.Drawing.Point(5, 5)
        Me.lblLizTyp.Name = "lblLizTyp"
        Me.lblLizTyp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLizTyp.Size = New System.Drawing.Size(100, 15)
        Me.lblLizTyp.TabIndex = 21
        Me.lblLizTyp.Text = "Lizenztyp:"
        Me.lblLizTyp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Image1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(5, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel3.Size = New System.Drawing.Size(374, 476)
        Me.Panel3.TabIndex = 16
        '
        'Image1
        '
        Me.Image1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Image1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(5, 5)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(364, 466)
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1.TabIndex = 13
        Me.Image1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblProgText)
        Me.Panel2.Controls.Add(Me.lblProgText_Capt)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(5, 135)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Panel2.Size = New System.Drawing.Size(344, 46)
        Me.Panel2.TabIndex = 15
        '
        'lblProgText
        '
        Me.lblProgText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProgText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblProgText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProgText.Location = New System.Drawing.Point(150, 0)
        Me.lblProgText.Name = "lblProgText"
        Me.lblProgText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProgText.Size = New System.Drawing.Size(184, 46)
        Me.lblProgText.TabIndex = 3
        Me.lblProgText.Text = "K930/TDS, K945/MCO, G954/TC2, G963/MC2, G964/KM2, G989/KMU"
        Me.lblProgText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblProgText_Capt
        '
        Me.lblProgText_Capt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProgText_Capt.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblProgText_Capt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProgText_Capt.Location = New System.Drawing.Point(10, 0)
        Me.lblProgText_Capt.Name = "lblProgText_Capt"
        Me.lblProgText_Capt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProgText_Capt.Size = New System.Drawing.Size(140, 46)
        Me.lblProgText_Capt.TabIndex = 5
        Me.lblProgText_Capt.Text = "Parametrierprogramm für:"
        Me.lblProgText_Capt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdClose
        '
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(190, 8)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(176, 29)
        Me.cmdClose.TabIndex = 1
        Me.cmdClose.Text = "&OK"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdLicense
        '
        Me.cmdLicense.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLicense.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdLicense.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLicense.Location = New System.Drawing.Point(8, 8)
        Me.cmdLicense.Name = "cmdLicense"
        Me.cmdLicense.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLicense.Size = New System.Drawing.Size(176, 29)
        Me.cmdLicense.TabIndex = 0
        Me.cmdLicense.Text = "&Lizenzieren"
        Me.cmdLicense.UseVisualStyleBackColor = False
        '
        'pnlLizInfo
        '
        Me.pnlLizInfo.BackColor = System.Drawing.Color.Transparent
        Me.pnlLizInfo.Controls.Add(Me.frmLizInfo)
        Me.pnlLizInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlLizInfo.Location = New System.Drawing.Point(0, 315)
        Me.pnlLizInfo.Name = "pnlLizInfo"
        Me.pnlLizInfo.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlLizInfo.Size = New System.Drawing.Size(370, 157)
        Me.pnlLizInfo.TabIndex = 15
        '
        'tlpnlBtn
        '
        Me.tlpnlBtn.ColumnCount = 2
        Me.tlpnlBtn.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpnlBtn.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpnlBtn.Controls.Add(Me.cmdClose, 1, 0)
        Me.tlpnlBtn.Controls.Add(Me.cmdLicense, 0, 0)
        Me.tlpnlBtn.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tlpnlBtn.Location = New System.Drawing.Point(5, 481)
        Me.tlpnlBtn.Name = "tlpnlBtn"
        Me.tlpnlBtn.Padding = New System.Windows.Forms.Padding(5)
        Me.tlpnlBtn.RowCount = 1
        Me.tlpnlBtn.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpnlBtn.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpnlBtn.Size = New System.Drawing.Size(374, 45)
        Me.tlpnlBtn.TabIndex = 2
        '
        'pnlClient
        '
        Me.pnlClient.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlClient.Controls.Add(Me.pnlLizInfo)
        Me.pnlClient.Controls.Add(Me.Panel9)
        Me.pnlClient.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlClient.Location = New System.Drawing.Point(5, 5)
        Me.pnlClient.Name = "pnlClient"
        Me.pnlClient.Size = New System.Drawing.Size(374, 476)
        Me.pnlClient.TabIndex = 26
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.gbProgInfo)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel9.Size = New System.Drawing.Size(370, 315)
        Me.Panel9.TabIndex = 16
        '
        'gbProgInfo
        '
        Me.gbProgInfo.Controls.Add(Me.Panel10)
        Me.gbProgInfo.Controls.Add(Me.pnlLogo)
        Me.gbProgInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbProgInfo.Location = New System.Drawing.Point(5, 5)
        Me.gbProgInfo.Name = "gbProgInfo"
        Me.gbProgInfo.Size = New System.Drawing.Size(360, 305)
        Me.gbProgInfo.TabIndex = 0
        Me.gbProgInfo.TabStop = False
        Me.gbProgInfo.Text = "Programminfo"
        '
        'Panel10
        '
        Me.Panel10.AutoSize = True
        Me.Panel10.Controls.Add(Me.Panel2)
        Me.Panel10.Controls.Add(Me.Splitter4)
        Me.Panel10.Controls.Add(Me.Panel11)
        Me.Panel10.Controls.Add(Me.Panel12)
        Me.Panel10.Controls.Add(Me.Panel13)
        Me.Panel10.Controls.Add(Me.Panel14)
        Me.Panel10.Controls.Add(Me.Splitter1)
        Me.Panel10.Controls.Add(Me.lblCopyright)
        Me.Panel10.Controls.Add(Me.Splitter2)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(3, 116)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel10.Size = New System.Drawing.Size(354, 186)
        Me.Panel10.TabIndex = 15
        '
        'Splitter4
        '
        Me.Splitter4.BackColor = System.Drawing.Color.Silver
        Me.Splitter4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter4.Enabled = False
        Me.Splitter4.Location = New System.Drawing.Point(5, 134)
        Me.Splitter4.Name = "Splitter4"
        Me.Splitter4.Size = New System.Drawing.Size(344, 1)
        Me.Splitter4.TabIndex = 14
        Me.Splitter4.TabStop = False
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.llblHomepage)
        Me.Panel11.Controls.Add(Me.Label7)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(5, 110)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Panel11.Size = New System.Drawing.Size(344, 24)
        Me.Panel11.TabIndex = 17
        '
        'llblHomepage
        '
        Me.llblHomepage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.llblHomepage.Location = New System.Drawing.Point(90, 0)
        Me.llblHomepage.Name = "llblHomepage"
        Me.llblHomepage.Size = New System.Drawing.Size(244, 24)
        Me.llblHomepage.TabIndex = 0
        Me.llblHomepage.TabStop = True
        Me.llblHomepage.Text = "http://www.valve-maker.example"
        Me.llblHomepage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label7.Location = New System.Drawing.Point(10, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 24)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Homepage:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.llblEMail)
        Me.Panel12.Controls.Add(Me.Label4)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(5, 86)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Panel12.Size = New System.Drawing.Size(344, 24)
        Me.Panel12.TabIndex = 16
        '
        'llblEMail
        '
        Me.llblEMail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.llblEMail.Location = New System.Drawing.Point(90, 0)
        Me.llblEMail.Name = "llblEMail"
        Me.llblEMail.Size = New System.Drawing.Size(244, 24)
        Me.llblEMail.TabIndex = 0
        Me.llblEMail.TabStop = True
        Me.llblEMail.Text = "software@valve-maker.example"
        Me.llblEMail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.Location = New System.Drawing.Point(10, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 24)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "E-Mail:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.lblTelefon)
        Me.Panel13.Controls.Add(Me.lblTelefon_Capt)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(5, 62)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Panel13.Size = New System.Drawing.Size(344, 24)
        Me.Panel13.TabIndex = 15
        '
        'lblTelefon
        '
        Me.lblTelefon.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTelefon.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTelefon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTelefon.Location = New System.Drawing.Point(90, 0)
        Me.lblTelefon.Name = "lblTelefon"
        Me.lblTelefon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTelefon.Size = New System.Drawing.Size(244, 24)
        Me.lblTelefon.TabIndex = 9
        Me.lblTelefon.Text = "0049 / 1234 567 0"
        Me.lblTelefon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTelefon_Capt
        '
        Me.lblTelefon_Capt.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTelefon_Capt.Location = New System.Drawing.Point(10, 0)
        Me.lblTelefon_Capt.Name = "lblTelefon_Capt"
        Me.lblTelefon_Capt.Size = New System.Drawing.Size(80, 24)
        Me.lblTelefon_Capt.TabIndex = 1
        Me.lblTelefon_Capt.Text = "Telefon:"
        Me.lblTelefon_Capt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.Label5)
        Me.Panel14.Controls.Add(Me.Label9)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(5, 38)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Panel14.Size = New System.Drawing.Size(344, 24)
        Me.Panel14.TabIndex = 18
        '
        'Label5
        '
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(90, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(244, 24)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Musterstr. 1, 12345 Musterstadt"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.Location = New System.Drawing.Point(10, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 24)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Adresse:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.Silver
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Enabled = False
        Me.Splitter1.Location = New System.Drawing.Point(5, 37)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(344, 1)
        Me.Splitter1.TabIndex = 13
        Me.Splitter1.TabStop = False
        '
        'lblCopyright
        '
        Me.lblCopyright.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCopyright.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblCopyright.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCopyright.Location = New System.Drawing.Point(5, 6)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCopyright.Size = New System.Drawing.Size(344, 31)
        Me.lblCopyright.TabIndex = 19
        Me.lblCopyright.Text = "Copyright © Muster GmbH && Co. KG"
        Me.lblCopyright.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Splitter2
        '
        Me.Splitter2.BackColor = System.Drawing.Color.Silver
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Enabled = False
        Me.Splitter2.Location = New System.Drawing.Point(5, 5)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(344, 1)
        Me.Splitter2.TabIndex = 20
        Me.Splitter2.TabStop = False
        '
        'pnlLogo
        '
        Me.pnlLogo.Controls.Add(Me.Panel15)
        Me.pnlLogo.Controls.Add(Me.pbLogo)
        Me.pnlLogo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlLogo.Location = New System.Drawing.Point(3, 16)
        Me.pnlLogo.Name = "pnlLogo"
        Me.pnlLogo.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlLogo.Size = New System.Drawing.Size(354, 100)
        Me.pnlLogo.TabIndex = 18
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.Label8)
        Me.Panel15.Controls.Add(Me.IVersion)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel15.Location = New System.Drawing.Point(157, 5)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(192, 90)
        Me.Panel15.TabIndex = 18
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(192, 51)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "TDSModul"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'IVersion
        '
        Me.IVersion.BackColor = System.Drawing.Color.Transparent
        Me.IVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.IVersion.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.IVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IVersion.Location = New System.Drawing.Point(0, 51)
        Me.IVersion.Name = "IVersion"
        Me.IVersion.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.IVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IVersion.Size = New System.Drawing.Size(192, 39)
        Me.IVersion.TabIndex = 15
        Me.IVersion.Text = "Version  V0.00  0/00"
        Me.IVersion.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pbLogo
        '
        Me.pbLogo.Dock = System.Windows.Forms.DockStyle.Left
        Me.pbLogo.Image = My.Resources.Resources.Logo_RMA_Renronor
        Me.pbLogo.Location = New System.Drawing.Point(5, 5)
        Me.pbLogo.Name = "pbLogo"
        Me.pbLogo.Size = New System.Drawing.Size(152, 90)
        Me.pbLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLogo.TabIndex = 17
        Me.pbLogo.TabStop = False
        '
        'frmInfo
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(384, 531)
        Me.Controls.Add(Me.pnlClient)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.tlpnlBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInfo"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TDSModul"
        Me.frmLizInfo.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.pnlLizInfo.ResumeLayout(False)
        Me.tlpnlBtn.ResumeLayout(False)
        Me.pnlClient.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.gbProgInfo.ResumeLayout(False)
        Me.gbProgInfo.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.pnlLogo.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents pnlLizInfo As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents tlpnlBtn As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlClient As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents gbProgInfo As System.Windows.Forms.GroupBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents llblHomepage As System.Windows.Forms.LinkLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents llblEMail As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Public WithEvents lblTelefon As System.Windows.Forms.Label
    Friend WithEvents lblTelefon_Capt As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Public WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Splitter4 As System.Windows.Forms.Splitter
    Friend WithEvents pnlLogo As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Public WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pbLogo As System.Windows.Forms.PictureBox
    Public WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Public WithEvents IVersion As System.Windows.Forms.Label
#End Region 
End Class
