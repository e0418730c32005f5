Partial Class frmDFU
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDFU))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.txtSubnetMask = New System.Windows.Forms.TextBox
		Me.frmDurchleitung = New System.Windows.Forms.GroupBox
		Me.txtDurchleitModus = New System.Windows.Forms.TextBox
		Me.txtExtGerätePW = New System.Windows.Forms.TextBox
		Me.txtExtGeräteAdr = New System.Windows.Forms.TextBox
		Me._chkDurchleitModus_3 = New System.Windows.Forms.CheckBox
		Me._chkDurchleitModus_2 = New System.Windows.Forms.CheckBox
		Me._chkDurchleitModus_1 = New System.Windows.Forms.CheckBox
		Me._chkDurchleitModus_0 = New System.Windows.Forms.CheckBox
		Me.lblExtGerätePasswort = New System.Windows.Forms.Label
		Me.lblExtGeräteadr = New System.Windows.Forms.Label
		Me.chkRS485 = New System.Windows.Forms.CheckBox
		Me.chkDurchleitung = New System.Windows.Forms.CheckBox
		Me._cboBaud_1 = New System.Windows.Forms.ComboBox
		Me.txtProviderString = New System.Windows.Forms.TextBox
		Me._cboProtokoll_1 = New System.Windows.Forms.ComboBox
		Me.txtMBusAdr = New System.Windows.Forms.TextBox
		Me.txtRAT = New System.Windows.Forms.TextBox
		Me.cmdWriteImpulswerte = New System.Windows.Forms.Button
		Me.cmdClose = New System.Windows.Forms.Button
		Me.cmdRead = New System.Windows.Forms.Button
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Panel12 = New System.Windows.Forms.Panel
		Me.COMTab = New System.Windows.Forms.TabControl
		Me._COMTab_TabPage0 = New System.Windows.Forms.TabPage
		Me.frmMeldungen = New System.Windows.Forms.GroupBox
		Me.cboProtokollierung = New System.Windows.Forms.ComboBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.frmModem = New System.Windows.Forms.GroupBox
		Me.frmPullParameter = New System.Windows.Forms.GroupBox
		Me.txtTCPListenPort = New System.Windows.Forms.TextBox
		Me.lblTCPListenPort = New System.Windows.Forms.Label
		Me.txtIPNTP2 = New System.Windows.Forms.TextBox
		Me.lblIP_NTP2 = New System.Windows.Forms.Label
		Me.lblIPCHeckIntMin = New System.Windows.Forms.Label
		Me.txtIPCheckIntervall = New System.Windows.Forms.TextBox
		Me.lblIPCheckIntervall = New System.Windows.Forms.Label
		Me.txtIPNTP1 = New System.Windows.Forms.TextBox
		Me.txtIPCheck = New System.Windows.Forms.TextBox
		Me.LblIP_NTP1 = New System.Windows.Forms.Label
		Me.lblIPCheck = New System.Windows.Forms.Label
		Me.frmPushParameter = New System.Windows.Forms.GroupBox
		Me.pnlTranshour = New System.Windows.Forms.Panel
		Me._txtGPRSTranshour_0 = New System.Windows.Forms.TextBox
		Me._txtGPRSTranshour_7 = New System.Windows.Forms.TextBox
		Me._txtGPRSTranshour_6 = New System.Windows.Forms.TextBox
		Me._txtGPRSTranshour_5 = New System.Windows.Forms.TextBox
		Me._txtGPRSTranshour_4 = New System.Windows.Forms.TextBox
		Me._txtGPRSTranshour_3 = New System.Windows.Forms.TextBox
		Me._txtGPRSTranshour_1 = New System.Windows.Forms.TextBox
		Me.lblKeepAliveMin = New System.Windows.Forms.Label
		Me.lblKeepAlive = New System.Windows.Forms.Label
		Me.txtKeepAlive = New System.Windows.Forms.TextBox
		Me.txtGPRSIPURL = New System.Windows.Forms.TextBox
		Me.txtGPRSPort = New System.Windows.Forms.TextBox
		Me.cboGPRSPeriod = New System.Windows.Forms.ComboBox
		Me.txtzbami = New System.Windows.Forms.TextBox
		Me.lblGPRSIPURL = New System.Windows.Forms.Label
		Me.lblGPRSPort = New System.Windows.Forms.Label
		Me.lblGPRSPeriod = New System.Windows.Forms.Label
		Me.frmVerbindungsModus = New System.Windows.Forms.GroupBox
		Me.cboDauerVerbindung = New System.Windows.Forms.ComboBox
		Me.cboGPRSNewValMode = New System.Windows.Forms.ComboBox
		Me.txtTelNrGPRSUnterbruch = New System.Windows.Forms.TextBox
		Me.LblGPRSDauerverbindung = New System.Windows.Forms.Label
		Me.lblGPRSNewValMode = New System.Windows.Forms.Label
		Me.lblTelNrGPRSUnterbruch = New System.Windows.Forms.Label
		Me.frmEthernet = New System.Windows.Forms.GroupBox
		Me.txtIPfest = New System.Windows.Forms.TextBox
		Me.txtIPGateway = New System.Windows.Forms.TextBox
		Me.txtIPDNS = New System.Windows.Forms.TextBox
		Me.cboEingehendeVerb = New System.Windows.Forms.ComboBox
		Me.lblSubnetmask1 = New System.Windows.Forms.Label
		Me.lblFesteIP = New System.Windows.Forms.Label
		Me.lblIPGateway = New System.Windows.Forms.Label
		Me.lblIPDNS = New System.Windows.Forms.Label
		Me.lblEingehendeVerb = New System.Windows.Forms.Label
		Me.frmLTEParameter = New System.Windows.Forms.GroupBox
		Me.txtMNO = New System.Windows.Forms.TextBox
		Me.lblMNO = New System.Windows.Forms.Label
		Me.lblRAT = New System.Windows.Forms.Label
		Me.frmProvider = New System.Windows.Forms.GroupBox
		Me.lblFesterProvider = New System.Windows.Forms.Label
		Me.txtGPRSPassword = New System.Windows.Forms.TextBox
		Me.txtGPRSUser = New System.Windows.Forms.TextBox
		Me.txtGPRSAPN = New System.Windows.Forms.TextBox
		Me.chkGPRSAuth = New System.Windows.Forms.CheckBox
		Me.lblGPRSPassword = New System.Windows.Forms.Label
		Me.lblGPRSUser = New System.Windows.Forms.Label
		Me.lblGPRSAPN = New System.Windows.Forms.Label
		Me.frmInitialisierung = New System.Windows.Forms.GroupBox
		Me.txtModemInit = New System.Windows.Forms.TextBox
		Me.txtGSMPin = New System.Windows.Forms.TextBox
		Me.txtISDN = New System.Windows.Forms.TextBox
		Me.lblGSMPin = New System.Windows.Forms.Label
		Me.lblModemInit = New System.Windows.Forms.Label
		Me.lblISDN = New System.Windows.Forms.Label
		Me.frmSchnittstelle = New System.Windows.Forms.GroupBox
		Me.chkModemÄndern = New System.Windows.Forms.CheckBox
		Me._cboProtokoll_0 = New System.Windows.Forms.ComboBox
		Me.cboSchnittstellentyp = New System.Windows.Forms.ComboBox
		Me.cmdZeitfenster = New System.Windows.Forms.Button
		Me._cboBaud_0 = New System.Windows.Forms.ComboBox
		Me._txtdummyBaud_0 = New System.Windows.Forms.TextBox
		Me._lblBaudrate_0 = New System.Windows.Forms.Label
		Me._lblProtokoll_0 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me._COMTab_TabPage1 = New System.Windows.Forms.TabPage
		Me.frmM_BUS = New System.Windows.Forms.GroupBox
		Me.lblMBusAdr = New System.Windows.Forms.Label
		Me.frmSchnittstelle2 = New System.Windows.Forms.GroupBox
		Me._lblProtokoll_1 = New System.Windows.Forms.Label
		Me._txtdummyBaud_1 = New System.Windows.Forms.TextBox
		Me.Label13 = New System.Windows.Forms.Label
		Me._lblBaudrate_1 = New System.Windows.Forms.Label
		Me._COMTab_TabPage2 = New System.Windows.Forms.TabPage
		Me._lblBaudrate_2 = New System.Windows.Forms.Label
		Me._lblProtokoll_2 = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me._cboProtokoll_2 = New System.Windows.Forms.ComboBox
		Me._cboBaud_2 = New System.Windows.Forms.ComboBox
		Me._txtdummyBaud_2 = New System.Windows.Forms.TextBox
		Me._COMTab_TabPage3 = New System.Windows.Forms.TabPage
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label17 = New System.Windows.Forms.Label
		Me.Label18 = New System.Windows.Forms.Label
		Me.Label19 = New System.Windows.Forms.Label
		Me.Label20 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label22 = New System.Windows.Forms.Label
		Me.txtzahaa = New System.Windows.Forms.TextBox
		Me.txtzahab = New System.Windows.Forms.TextBox
		Me.txtDSfGPassword = New System.Windows.Forms.TextBox
		Me.txtDFUInstanz = New System.Windows.Forms.TextBox
		Me.txtzahe = New System.Windows.Forms.TextBox
		Me.frmHerst = New System.Windows.Forms.GroupBox
		Me.txtzahd = New System.Windows.Forms.TextBox
		Me.Label21 = New System.Windows.Forms.Label
		Me.frmFreigabe = New System.Windows.Forms.GroupBox
		Me.chkZAHF = New System.Windows.Forms.CheckBox
		Me.txtUmwerterinstanz = New System.Windows.Forms.TextBox
		Me.txtzahb = New System.Windows.Forms.TextBox
		Me._COMTab_TabPage4 = New System.Windows.Forms.TabPage
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.gpSMSAufbau = New System.Windows.Forms.GroupBox
		Me.txtSMSAufbau = New System.Windows.Forms.TextBox
		Me._chkSMSAufbau_4 = New System.Windows.Forms.CheckBox
		Me.txtKopfSMS = New System.Windows.Forms.TextBox
		Me._chkSMSAufbau_2 = New System.Windows.Forms.CheckBox
		Me.lblKopfSMS = New System.Windows.Forms.Label
		Me._chkSMSAufbau_5 = New System.Windows.Forms.CheckBox
		Me._chkSMSAufbau_3 = New System.Windows.Forms.CheckBox
		Me._chkSMSAufbau_7 = New System.Windows.Forms.CheckBox
		Me._chkSMSAufbau_1 = New System.Windows.Forms.CheckBox
		Me._chkSMSAufbau_6 = New System.Windows.Forms.CheckBox
		Me._chkSMSAufbau_0 = New System.Windows.Forms.CheckBox
		Me.gpAlarmModus = New System.Windows.Forms.GroupBox
		Me.lAlarmAuslöser = New System.Windows.Forms.Label
		Me.lAlarmZiel = New System.Windows.Forms.Label
		Me.txtAlarmModus = New System.Windows.Forms.TextBox
		Me.lblModemZiel = New System.Windows.Forms.Label
		Me.txtModemZiel = New System.Windows.Forms.TextBox
		Me._chkAlarmModus_2 = New System.Windows.Forms.CheckBox
		Me._chkAlarmModus_3 = New System.Windows.Forms.CheckBox
		Me._chkAlarmModus_0 = New System.Windows.Forms.CheckBox
		Me.lblSMSZiel = New System.Windows.Forms.Label
		Me.txtSMSZiel = New System.Windows.Forms.TextBox
		Me._chkAlarmModus_1 = New System.Windows.Forms.CheckBox
		Me.pnlBtn = New System.Windows.Forms.Panel
		Me._txtGPRSTranshour_2 = New System.Windows.Forms.TextBox
		Me.frmDurchleitung.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.COMTab.SuspendLayout()
		Me._COMTab_TabPage0.SuspendLayout()
		Me.frmMeldungen.SuspendLayout()
		Me.frmModem.SuspendLayout()
		Me.frmPullParameter.SuspendLayout()
		Me.frmPushParameter.SuspendLayout()
		Me.pnlTranshour.SuspendLayout()
		Me.frmVerbindungsModus.SuspendLayout()
		Me.frmEthernet.SuspendLayout()
		Me.frmLTEParameter.SuspendLayout()
		Me.frmProvider.SuspendLayout()
		Me.frmInitialisierung.SuspendLayout()
		Me.frmSchnittstelle.SuspendLayout()
		Me._COMTab_TabPage1.SuspendLayout()
		Me.frmM_BUS.SuspendLayout()
		Me.frmSchnittstelle2.SuspendLayout()
		Me._COMTab_TabPage2.SuspendLayout()
		Me._COMTab_TabPage3.SuspendLayout()
		Me.frmHerst.SuspendLayout()
		Me.frmFreigabe.SuspendLayout()
		Me._COMTab_TabPage4.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.gpSMSAufbau.SuspendLayout()
		Me.gpAlarmModus.SuspendLayout()
		Me.pnlBtn.SuspendLayout()
		Me.SuspendLayout()
		'
		'txtSubnetMask
		'
		Me.txtSubnetMask.AcceptsReturn = True
		Me.txtSubnetMask.BackColor = System.Drawing.SystemColors.Window
		Me.txtSubnetMask.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSubnetMask.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSubnetMask.Location = New System.Drawing.Point(140, 48)
		Me.txtSubnetMask.MaxLength = 0
		Me.txtSubnetMask.Name = "txtSubnetMask"
		Me.txtSubnetMask.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSubnetMask.Size = New System.Drawing.Size(158, 20)
		Me.txtSubnetMask.TabIndex = 106
		Me.txtSubnetMask.Tag = "ZBAPE_LR_CH"
		Me.ToolTip1.SetToolTip(Me.txtSubnetMask, "leer = 255.255.255.0")
		'
		'frmDurchleitung
		'
		Me.frmDurchleitung.Controls.Add(Me.txtDurchleitModus)
		Me.frmDurchleitung.Controls.Add(Me.txtExtGerätePW)
		Me.frmDurchleitung.Controls.Add(Me.txtExtGeräteAdr)
		Me.frmDurchleitung.Controls.Add(Me._chkDurchleitModus_3)
		Me.frmDurchleitung.Controls.Add(Me._chkDurchleitModus_2)
		Me.frmDurchleitung.Controls.Add(Me._chkDurchleitModus_1)
		Me.frmDurchleitung.Controls.Add(Me._chkDurchleitModus_0)
		Me.frmDurchleitung.Controls.Add(Me.lblExtGerätePasswort)
		Me.frmDurchleitung.Controls.Add(Me.lblExtGeräteadr)
		Me.frmDurchleitung.Dock = System.Windows.Forms.DockStyle.Top
		Me.frmDurchleitung.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frmDurchleitung.Location = New System.Drawing.Point(5, 122)
		Me.frmDurchleitung.Name = "frmDurchleitung"
		Me.frmDurchleitung.Padding = New System.Windows.Forms.Padding(0)
		Me.frmDurchleitung.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frmDurchleitung.Size = New System.Drawing.Size(544, 185)
		Me.frmDurchleitung.TabIndex = 115
		Me.frmDurchleitung.TabStop = False
		Me.frmDurchleitung.Text = "Durchleitung zu ext. Gerät(en)"
		Me.ToolTip1.SetToolTip(Me.frmDurchleitung, "Stromzähler: Grundstellung: keine Flags gesetzt, RMA-Geräte: Geräte wecken oder G" & _
				"erät wecken + PW durch leiten")
		'
		'txtDurchleitModus
		'
		Me.txtDurchleitModus.AcceptsReturn = True
		Me.txtDurchleitModus.BackColor = System.Drawing.SystemColors.Window
		Me.txtDurchleitModus.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDurchleitModus.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDurchleitModus.Location = New System.Drawing.Point(264, 24)
		Me.txtDurchleitModus.MaxLength = 0
		Me.txtDurchleitModus.Name = "txtDurchleitModus"
		Me.txtDurchleitModus.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDurchleitModus.Size = New System.Drawing.Size(33, 20)
		Me.txtDurchleitModus.TabIndex = 125
		Me.txtDurchleitModus.Tag = "ZBBDB_LR_CH"
		Me.txtDurchleitModus.Text = "txtDurchleitModus"
		Me.txtDurchleitModus.Visible = False
		'
		'txtExtGerätePW
		'
		Me.txtExtGerätePW.AcceptsReturn = True
		Me.txtExtGerätePW.BackColor = System.Drawing.SystemColors.Window
		Me.txtExtGerätePW.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtExtGerätePW.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtExtGerätePW.Location = New System.Drawing.Point(227, 144)
		Me.txtExtGerätePW.MaxLength = 0
		Me.txtExtGerätePW.Name = "txtExtGerätePW"
		Me.txtExtGerätePW.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtExtGerätePW.Size = New System.Drawing.Size(121, 20)
		Me.txtExtGerätePW.TabIndex = 123
		Me.txtExtGerätePW.Tag = "ZBBDC_LR_W"
		Me.txtExtGerätePW.Text = "zbbdc"
		Me.ToolTip1.SetToolTip(Me.txtExtGerätePW, "Genau 6 Zeichen, ? ist Jokerzeichen")
		'
		'txtExtGeräteAdr
		'
		Me.txtExtGeräteAdr.AcceptsReturn = True
		Me.txtExtGeräteAdr.BackColor = System.Drawing.SystemColors.Window
		Me.txtExtGeräteAdr.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtExtGeräteAdr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtExtGeräteAdr.Location = New System.Drawing.Point(227, 120)
		Me.txtExtGeräteAdr.MaxLength = 0
		Me.txtExtGeräteAdr.Name = "txtExtGeräteAdr"
		Me.txtExtGeräteAdr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtExtGeräteAdr.Size = New System.Drawing.Size(121, 20)
		Me.txtExtGeräteAdr.TabIndex = 122
		Me.txtExtGeräteAdr.Tag = "ZBBDD_LR_W"
		Me.txtExtGeräteAdr.Text = "zbbdd"
		Me.ToolTip1.SetToolTip(Me.txtExtGeräteAdr, "max 12 Zeichen, ? ist Jokerzeichen")
		'
		'_chkDurchleitModus_3
		'
		Me._chkDurchleitModus_3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._chkDurchleitModus_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkDurchleitModus_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._chkDurchleitModus_3.Location = New System.Drawing.Point(8, 96)
		Me._chkDurchleitModus_3.Name = "_chkDurchleitModus_3"
		Me._chkDurchleitModus_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkDurchleitModus_3.Size = New System.Drawing.Size(233, 17)
		Me._chkDurchleitModus_3.TabIndex = 119
		Me._chkDurchleitModus_3.Text = "ACK automatisch senden:"
		Me.ToolTip1.SetToolTip(Me._chkDurchleitModus_3, "Damit können Mode-C-Geräte als Mode-B-Geräte abgerufen werden")
		Me._chkDurchleitModus_3.UseVisualStyleBackColor = False
		'
		'_chkDurchleitModus_2
		'
		Me._chkDurchleitModus_2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._chkDurchleitModus_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkDurchleitModus_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._chkDurchleitModus_2.Location = New System.Drawing.Point(8, 72)
		Me._chkDurchleitModus_2.Name = "_chkDurchleitModus_2"
		Me._chkDurchleitModus_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkDurchleitModus_2.Size = New System.Drawing.Size(233, 17)
		Me._chkDurchleitModus_2.TabIndex = 118
		Me._chkDurchleitModus_2.Text = "Handshake durch leiten:"
		Me.ToolTip1.SetToolTip(Me._chkDurchleitModus_2, "nicht möglich bei CL0/RS485, da nicht Vollduplex")
		Me._chkDurchleitModus_2.UseVisualStyleBackColor = False
		'
		'_chkDurchleitModus_1
		'
		Me._chkDurchleitModus_1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._chkDurchleitModus_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkDurchleitModus_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._chkDurchleitModus_1.Location = New System.Drawing.Point(8, 48)
		Me._chkDurchleitModus_1.Name = "_chkDurchleitModus_1"
		Me._chkDurchleitModus_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkDurchleitModus_1.Size = New System.Drawing.Size(233, 17)
		Me._chkDurchleitModus_1.TabIndex = 117
		Me._chkDurchleitModus_1.Text = "Passwort durch leiten:"
		Me._chkDurchleitModus_1.UseVisualStyleBackColor = False
		'
		'_chkDurchleitModus_0
		'
		Me._chkDurchleitModus_0.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me._chkDurchleitModus_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkDurchleitModus_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._chkDurchleitModus_0.Location = New System.Drawing.Point(8, 24)
		Me._chkDurchleitModus_0.Name = "_chkDurchleitModus_0"
		Me._chkDurchleitModus_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkDurchleitModus_0.Size = New System.Drawing.Size(233, 17)
		Me._chkDurchleitModus_0.TabIndex = 116
		Me._chkDurchleitModus_0.Text = "ext. Gerät wecken:"
		Me.ToolTip1.SetToolTip(Me._chkDurchleitModus_0, "Gerät wird vor einer Anfrage geweckt")
		Me._chkDurchleitModus_0.UseVisualStyleBackColor = False
		'
		'lblExtGerätePasswort
		'
		Me.lblExtGerätePasswort.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblExtGerätePasswort.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblExtGerätePasswort.Location = New System.Drawing.Point(8, 144)
		Me.lblExtGerätePasswort.Name = "lblExtGerätePasswort"
		Me.lblExtGerätePasswort.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblExtGerätePasswort.Size = New System.Drawing.Size(217, 33)
		Me.lblExtGerätePasswort.TabIndex = 121
		Me.lblExtGerätePasswort.Text = "Geräte-Passwort (genau 6 Zeichen,          Feld nicht lesbar):"
		'
		'lblExtGeräteadr
		'
		Me.lblExtGeräteadr.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblExtGeräteadr.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblExtGeräteadr.Location = New System.Drawing.Point(8, 120)
		Me.lblExtGeräteadr.Name = "lblExtGeräteadr"
		Me.lblExtGeräteadr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblExtGeräteadr.Size = New System.Drawing.Size(217, 17)
		Me.lblExtGeräteadr.TabIndex = 120
		Me.lblExtGeräteadr.Text = "Geräteadresse (Feld nicht lesbar):"
		'
		'chkRS485
		'
		Me.chkRS485.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkRS485.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkRS485.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkRS485.Location = New System.Drawing.Point(8, 63)
		Me.chkRS485.Name = "chkRS485"
		Me.chkRS485.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkRS485.Size = New System.Drawing.Size(233, 25)
		Me.chkRS485.TabIndex = 124
		Me.chkRS485.Tag = "ZBBC_LR_CH"
		Me.chkRS485.Text = "RS485:"
		Me.ToolTip1.SetToolTip(Me.chkRS485, "schaltet Spannung für R485-Schnittstelle und verlangsamt Kommunikation")
		Me.chkRS485.UseVisualStyleBackColor = False
		'
		'chkDurchleitung
		'
		Me.chkDurchleitung.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkDurchleitung.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkDurchleitung.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkDurchleitung.Location = New System.Drawing.Point(8, 39)
		Me.chkDurchleitung.Name = "chkDurchleitung"
		Me.chkDurchleitung.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkDurchleitung.Size = New System.Drawing.Size(233, 25)
		Me.chkDurchleitung.TabIndex = 114
		Me.chkDurchleitung.Tag = "ZBBDA_LR_CH"
		Me.chkDurchleitung.Text = "Durchleitung zu ext. Gerät:"
		Me.ToolTip1.SetToolTip(Me.chkDurchleitung, "Stromzähler: Grundstellung: keine Flags gesetzt, RMA-Geräte: Geräte wecken oder G" & _
				"erät wecken + PW durch leiten")
		Me.chkDurchleitung.UseVisualStyleBackColor = False
		'
		'_cboBaud_1
		'
		Me._cboBaud_1.BackColor = System.Drawing.SystemColors.Window
		Me._cboBaud_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cboBaud_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cboBaud_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cboBaud_1.Items.AddRange(New Object() {"300", "2400", "4800", "9600", "14400", "19200", "38400"})
		Me._cboBaud_1.Location = New System.Drawing.Point(227, 16)
		Me._cboBaud_1.Name = "_cboBaud_1"
		Me._cboBaud_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cboBaud_1.Size = New System.Drawing.Size(121, 21)
		Me._cboBaud_1.TabIndex = 110
		Me._cboBaud_1.Tag = "ZBBA_LR_CH"
		Me.ToolTip1.SetToolTip(Me._cboBaud_1, "bei Durchleitung muss dies die Geschwindigkeit des ext. Gerätes sein")
		'
		'txtProviderString
		'
		Me.txtProviderString.Location = New System.Drawing.Point(141, 66)
		Me.txtProviderString.Name = "txtProviderString"
		Me.txtProviderString.Size = New System.Drawing.Size(105, 20)
		Me.txtProviderString.TabIndex = 36
		Me.txtProviderString.Tag = "ZBAQ_LR_CH"
		Me.txtProviderString.Text = "txtProviderstring"
		Me.ToolTip1.SetToolTip(Me.txtProviderString, "Beispiel feste Einbuchung bei D1:  4,2,26201")
		'
		'_cboProtokoll_1
		'
		Me._cboProtokoll_1.BackColor = System.Drawing.SystemColors.Window
		Me._cboProtokoll_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cboProtokoll_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cboProtokoll_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cboProtokoll_1.Location = New System.Drawing.Point(227, 88)
		Me._cboProtokoll_1.Name = "_cboProtokoll_1"
		Me._cboProtokoll_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cboProtokoll_1.Size = New System.Drawing.Size(121, 21)
		Me._cboProtokoll_1.TabIndex = 126
		Me._cboProtokoll_1.Tag = "ZBBB_LR_CH"
		Me.ToolTip1.SetToolTip(Me._cboProtokoll_1, "Protokoll COM2 (1=default=IEC/DSfG, 2=M-Bus)")
		'
		'txtMBusAdr
		'
		Me.txtMBusAdr.AcceptsReturn = True
		Me.txtMBusAdr.BackColor = System.Drawing.SystemColors.Window
		Me.txtMBusAdr.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMBusAdr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMBusAdr.Location = New System.Drawing.Point(227, 21)
		Me.txtMBusAdr.MaxLength = 0
		Me.txtMBusAdr.Name = "txtMBusAdr"
		Me.txtMBusAdr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMBusAdr.Size = New System.Drawing.Size(121, 20)
		Me.txtMBusAdr.TabIndex = 130
		Me.txtMBusAdr.Tag = "ZBBEA_LR_W"
		Me.txtMBusAdr.Text = "zbbea"
		Me.ToolTip1.SetToolTip(Me.txtMBusAdr, " 0 - 250, Standard=0")
		'
		'txtRAT
		'
		Me.txtRAT.AcceptsReturn = True
		Me.txtRAT.BackColor = System.Drawing.SystemColors.Window
		Me.txtRAT.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtRAT.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtRAT.Location = New System.Drawing.Point(141, 22)
		Me.txtRAT.MaxLength = 0
		Me.txtRAT.Name = "txtRAT"
		Me.txtRAT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtRAT.Size = New System.Drawing.Size(93, 20)
		Me.txtRAT.TabIndex = 68
		Me.txtRAT.Tag = "ZBARA_LR_CH"
		Me.txtRAT.Text = "TextBox2"
		Me.ToolTip1.SetToolTip(Me.txtRAT, "L:LTE,G:GPRS,L,G:LTE prior.,G,L:GPRS priorisiert")
		'
		'cmdWriteImpulswerte
		'
		Me.cmdWriteImpulswerte.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdWriteImpulswerte.Dock = System.Windows.Forms.DockStyle.Left
		Me.cmdWriteImpulswerte.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdWriteImpulswerte.Location = New System.Drawing.Point(0, 10)
		Me.cmdWriteImpulswerte.Name = "cmdWriteImpulswerte"
		Me.cmdWriteImpulswerte.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdWriteImpulswerte.Size = New System.Drawing.Size(260, 25)
		Me.cmdWriteImpulswerte.TabIndex = 3
		Me.cmdWriteImpulswerte.Text = "&Speichern ins Gerät"
		Me.cmdWriteImpulswerte.UseVisualStyleBackColor = False
		'
		'cmdClose
		'
		Me.cmdClose.CausesValidation = False
		Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdClose.Dock = System.Windows.Forms.DockStyle.Right
		Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdClose.Location = New System.Drawing.Point(312, 10)
		Me.cmdClose.Name = "cmdClose"
		Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdClose.Size = New System.Drawing.Size(260, 25)
		Me.cmdClose.TabIndex = 4
		Me.cmdClose.Text = "&Abbrechen"
		Me.cmdClose.UseVisualStyleBackColor = False
		'
		'cmdRead
		'
		Me.cmdRead.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdRead.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdRead.Location = New System.Drawing.Point(139, 7)
		Me.cmdRead.Name = "cmdRead"
		Me.cmdRead.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdRead.Size = New System.Drawing.Size(249, 25)
		Me.cmdRead.TabIndex = 5
		Me.cmdRead.Text = "&Aktualisieren"
		Me.cmdRead.UseVisualStyleBackColor = False
		Me.cmdRead.Visible = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.Color.Transparent
		Me.Frame1.Controls.Add(Me.Panel12)
		Me.Frame1.Controls.Add(Me.COMTab)
		Me.Frame1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(10, 10)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Padding = New System.Windows.Forms.Padding(5)
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(572, 787)
		Me.Frame1.TabIndex = 0
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Datenübertragung, Schnittstellen "
		'
		'Panel12
		'
		Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(190, Byte), Integer))
		Me.Panel12.Location = New System.Drawing.Point(480, 10)
		Me.Panel12.Name = "Panel12"
		Me.Panel12.Size = New System.Drawing.Size(77, 28)
		Me.Panel12.TabIndex = 27
		'
		'COMTab
		'
		Me.COMTab.Controls.Add(Me._COMTab_TabPage0)
		Me.COMTab.Controls.Add(Me._COMTab_TabPage1)
		Me.COMTab.Controls.Add(Me._COMTab_TabPage2)
		Me.COMTab.Controls.Add(Me._COMTab_TabPage3)
		Me.COMTab.Controls.Add(Me._COMTab_TabPage4)
		Me.COMTab.Dock = System.Windows.Forms.DockStyle.Fill
		Me.COMTab.ItemSize = New System.Drawing.Size(124, 18)
		Me.COMTab.Location = New System.Drawing.Point(5, 18)
		Me.COMTab.Name = "COMTab"
		Me.COMTab.SelectedIndex = 0
		Me.COMTab.Size = New System.Drawing.Size(562, 764)
		Me.COMTab.TabIndex = 1
		'
		'_COMTab_TabPage0
		'
		Me._COMTab_TabPage0.BackColor = System.Drawing.Color.Transparent
		Me._COMTab_TabPage0.Controls.Add(Me.frmMeldungen)
		Me._COMTab_TabPage0.Controls.Add(Me.frmModem)
		Me._COMTab_TabPage0.Controls.Add(Me.frmSchnittstelle)
		Me._COMTab_TabPage0.Location = New System.Drawing.Point(4, 22)
		Me._COMTab_TabPage0.Name = "_COMTab_TabPage0"
		Me._COMTab_TabPage0.Padding = New System.Windows.Forms.Padding(5)
		Me._COMTab_TabPage0.Size = New System.Drawing.Size(554, 738)
		Me._COMTab_TabPage0.TabIndex = 0
		Me._COMTab_TabPage0.Text = "COM1 (Modem/RS232)"
		'
		'frmMeldungen
		'
		Me.frmMeldungen.Controls.Add(Me.cboProtokollierung)
		Me.frmMeldungen.Controls.Add(Me.Label4)
		Me.frmMeldungen.Dock = System.Windows.Forms.DockStyle.Top
		Me.frmMeldungen.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frmMeldungen.Location = New System.Drawing.Point(5, 717)
		Me.frmMeldungen.Name = "frmMeldungen"
		Me.frmMeldungen.Padding = New System.Windows.Forms.Padding(0)
		Me.frmMeldungen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frmMeldungen.Size = New System.Drawing.Size(544, 54)
		Me.frmMeldungen.TabIndex = 39
		Me.frmMeldungen.TabStop = False
		Me.frmMeldungen.Text = "Meldungen"
		'
		'cboProtokollierung
		'
		Me.cboProtokollierung.BackColor = System.Drawing.SystemColors.Window
		Me.cboProtokollierung.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboProtokollierung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboProtokollierung.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboProtokollierung.Items.AddRange(New Object() {"60 Min", "30 Min", "20 Min", "15 Min", "12 Min", "10 Min", "6 Min", "5 Min", "4 Min", "3 Min", "24 Std"})
		Me.cboProtokollierung.Location = New System.Drawing.Point(145, 15)
		Me.cboProtokollierung.Name = "cboProtokollierung"
		Me.cboProtokollierung.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboProtokollierung.Size = New System.Drawing.Size(105, 21)
		Me.cboProtokollierung.TabIndex = 40
		Me.cboProtokollierung.Tag = "ZBAI_LR_CH"
		'
		'Label4
		'
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(8, 18)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(125, 17)
		Me.Label4.TabIndex = 44
		Me.Label4.Tag = "ZBAI"
		Me.Label4.Text = "Login-Protokoll Modem:"
		'
		'frmModem
		'
		Me.frmModem.AutoSize = True
		Me.frmModem.Controls.Add(Me.frmPullParameter)
		Me.frmModem.Controls.Add(Me.frmPushParameter)
		Me.frmModem.Controls.Add(Me.frmVerbindungsModus)
		Me.frmModem.Controls.Add(Me.frmEthernet)
		Me.frmModem.Controls.Add(Me.frmLTEParameter)
		Me.frmModem.Controls.Add(Me.frmProvider)
		Me.frmModem.Controls.Add(Me.frmInitialisierung)
		Me.frmModem.Dock = System.Windows.Forms.DockStyle.Top
		Me.frmModem.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frmModem.Location = New System.Drawing.Point(5, 106)
		Me.frmModem.Name = "frmModem"
		Me.frmModem.Padding = New System.Windows.Forms.Padding(5)
		Me.frmModem.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frmModem.Size = New System.Drawing.Size(544, 611)
		Me.frmModem.TabIndex = 9
		Me.frmModem.TabStop = False
		Me.frmModem.Text = "Modem-Parameter"
		'
		'frmPullParameter
		'
		Me.frmPullParameter.Controls.Add(Me.txtTCPListenPort)
		Me.frmPullParameter.Controls.Add(Me.lblTCPListenPort)
		Me.frmPullParameter.Controls.Add(Me.txtIPNTP2)
		Me.frmPullParameter.Controls.Add(Me.lblIP_NTP2)
		Me.frmPullParameter.Controls.Add(Me.lblIPCHeckIntMin)
		Me.frmPullParameter.Controls.Add(Me.txtIPCheckIntervall)
		Me.frmPullParameter.Controls.Add(Me.lblIPCheckIntervall)
		Me.frmPullParameter.Controls.Add(Me.txtIPNTP1)
		Me.frmPullParameter.Controls.Add(Me.txtIPCheck)
		Me.frmPullParameter.Controls.Add(Me.LblIP_NTP1)
		Me.frmPullParameter.Controls.Add(Me.lblIPCheck)
		Me.frmPullParameter.Dock = System.Windows.Forms.DockStyle.Top
		Me.frmPullParameter.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frmPullParameter.Location = New System.Drawing.Point(5, 506)
		Me.frmPullParameter.Name = "frmPullParameter"
		Me.frmPullParameter.Padding = New System.Windows.Forms.Padding(0)
		Me.frmPullParameter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frmPullParameter.Size = New System.Drawing.Size(534, 100)
		Me.frmPullParameter.TabIndex = 65
		Me.frmPullParameter.TabStop = False
		Me.frmPullParameter.Text = "Parameter für Pull-Betrieb"
		'
		'txtTCPListenPort
		'
		Me.txtTCPListenPort.AcceptsReturn = True
		Me.txtTCPListenPort.BackColor = System.Drawing.SystemColors.Window
		Me.txtTCPListenPort.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTCPListenPort.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTCPListenPort.Location = New System.Drawing.Point(141, 16)
		Me.txtTCPListenPort.MaxLength = 0
		Me.txtTCPListenPort.Name = "txtTCPListenPort"
		Me.txtTCPListenPort.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTCPListenPort.Size = New System.Drawing.Size(121, 20)
		Me.txtTCPListenPort.TabIndex = 66
		Me.txtTCPListenPort.Tag = "ZBAMM_LR_CH"
		Me.txtTCPListenPort.Text = "txtTCPListenPort"
		'
		'lblTCPListenPort
		'
		Me.lblTCPListenPort.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTCPListenPort.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTCPListenPort.Location = New System.Drawing.Point(12, 17)
		Me.lblTCPListenPort.Name = "lblTCPListenPort"
		Me.lblTCPListenPort.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTCPListenPort.Size = New System.Drawing.Size(110, 17)
		Me.lblTCPListenPort.TabIndex = 67
		Me.lblTCPListenPort.Text = "TCP-Listen-Port:"
		Me.lblTCPListenPort.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtIPNTP2
		'
		Me.txtIPNTP2.Location = New System.Drawing.Point(399, 68)
		Me.txtIPNTP2.MaxLength = 0
		Me.txtIPNTP2.Name = "txtIPNTP2"
		Me.txtIPNTP2.Size = New System.Drawing.Size(121, 20)
		Me.txtIPNTP2.TabIndex = 93
		Me.txtIPNTP2.Tag = "ZBANE_LR_CH"
		Me.txtIPNTP2.Text = "txtIPNTP2"
		'
		'lblIP_NTP2
		'
		Me.lblIP_NTP2.AutoSize = True
		Me.lblIP_NTP2.Location = New System.Drawing.Point(268, 73)
		Me.lblIP_NTP2.Name = "lblIP_NTP2"
		Me.lblIP_NTP2.Size = New System.Drawing.Size(110, 13)
		Me.lblIP_NTP2.TabIndex = 98
		Me.lblIP_NTP2.Text = "IP oder ""URL"" NTP2:"
		'
		'lblIPCHeckIntMin
		'
		Me.lblIPCHeckIntMin.Location = New System.Drawing.Point(478, 46)
		Me.lblIPCHeckIntMin.Name = "lblIPCHeckIntMin"
		Me.lblIPCHeckIntMin.Size = New System.Drawing.Size(42, 23)
		Me.lblIPCHeckIntMin.TabIndex = 97
		Me.lblIPCHeckIntMin.Text = "min"
		'
		'txtIPCheckIntervall
		'
		Me.txtIPCheckIntervall.Location = New System.Drawing.Point(399, 43)
		Me.txtIPCheckIntervall.Name = "txtIPCheckIntervall"
		Me.txtIPCheckIntervall.Size = New System.Drawing.Size(72, 20)
		Me.txtIPCheckIntervall.TabIndex = 96
		Me.txtIPCheckIntervall.Tag = "ZBAND_LR_CH"
		Me.txtIPCheckIntervall.Text = "txtIPCheckintervall"
		'
		'lblIPCheckIntervall
		'
		Me.lblIPCheckIntervall.Location = New System.Drawing.Point(268, 47)
		Me.lblIPCheckIntervall.Name = "lblIPCheckIntervall"
		Me.lblIPCheckIntervall.Size = New System.Drawing.Size(102, 16)
		Me.lblIPCheckIntervall.TabIndex = 95
		Me.lblIPCheckIntervall.Text = "IP-CheckIntervall:"
		'
		'txtIPNTP1
		'
		Me.txtIPNTP1.BackColor = System.Drawing.SystemColors.Window
		Me.txtIPNTP1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtIPNTP1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtIPNTP1.Location = New System.Drawing.Point(141, 70)
		Me.txtIPNTP1.MaxLength = 0
		Me.txtIPNTP1.Name = "txtIPNTP1"
		Me.txtIPNTP1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtIPNTP1.Size = New System.Drawing.Size(121, 20)
		Me.txtIPNTP1.TabIndex = 92
		Me.txtIPNTP1.Tag = "ZBANA_LR_CH"
		Me.txtIPNTP1.Text = "txtIPNTP1"
		'
		'txtIPCheck
		'
		Me.txtIPCheck.AcceptsReturn = True
		Me.txtIPCheck.BackColor = System.Drawing.SystemColors.Window
		Me.txtIPCheck.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtIPCheck.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtIPCheck.Location = New System.Drawing.Point(141, 42)
		Me.txtIPCheck.MaxLength = 0
		Me.txtIPCheck.Name = "txtIPCheck"
		Me.txtIPCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtIPCheck.Size = New System.Drawing.Size(121, 20)
		Me.txtIPCheck.TabIndex = 91
		Me.txtIPCheck.Tag = "ZBANB_LR_CH"
		Me.txtIPCheck.Text = "txtIPCheck"
		'
		'LblIP_NTP1
		'
		Me.LblIP_NTP1.AutoSize = True
		Me.LblIP_NTP1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblIP_NTP1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblIP_NTP1.Location = New System.Drawing.Point(10, 73)
		Me.LblIP_NTP1.Name = "LblIP_NTP1"
		Me.LblIP_NTP1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblIP_NTP1.Size = New System.Drawing.Size(110, 13)
		Me.LblIP_NTP1.TabIndex = 94
		Me.LblIP_NTP1.Text = "IP oder ""URL"" NTP1:"
		Me.LblIP_NTP1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblIPCheck
		'
		Me.lblIPCheck.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblIPCheck.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblIPCheck.Location = New System.Drawing.Point(10, 45)
		Me.lblIPCheck.Name = "lblIPCheck"
		Me.lblIPCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblIPCheck.Size = New System.Drawing.Size(112, 17)
		Me.lblIPCheck.TabIndex = 93
		Me.lblIPCheck.Text = "IP für IP-Check:"
		Me.lblIPCheck.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'frmPushParameter
		'
		Me.frmPushParameter.Controls.Add(Me.pnlTranshour)
		Me.frmPushParameter.Controls.Add(Me.lblKeepAliveMin)
		Me.frmPushParameter.Controls.Add(Me.lblKeepAlive)
		Me.frmPushParameter.Controls.Add(Me.txtKeepAlive)
		Me.frmPushParameter.Controls.Add(Me.txtGPRSIPURL)
		Me.frmPushParameter.Controls.Add(Me.txtGPRSPort)
		Me.frmPushParameter.Controls.Add(Me.cboGPRSPeriod)
		Me.frmPushParameter.Controls.Add(Me.txtzbami)
		Me.frmPushParameter.Controls.Add(Me.lblGPRSIPURL)
		Me.frmPushParameter.Controls.Add(Me.lblGPRSPort)
		Me.frmPushParameter.Controls.Add(Me.lblGPRSPeriod)
		Me.frmPushParameter.Dock = System.Windows.Forms.DockStyle.Top
		Me.frmPushParameter.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frmPushParameter.Location = New System.Drawing.Point(5, 408)
		Me.frmPushParameter.Name = "frmPushParameter"
		Me.frmPushParameter.Padding = New System.Windows.Forms.Padding(0)
		Me.frmPushParameter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frmPushParameter.Size = New System.Drawing.Size(534, 98)
		Me.frmPushParameter.TabIndex = 68
		Me.frmPushParameter.TabStop = False
		Me.frmPushParameter.Text = "Parameter für Push-Betrieb"
		'
		'pnlTranshour
		'
		Me.pnlTranshour.Controls.Add(Me._txtGPRSTranshour_0)
		Me.pnlTranshour.Controls.Add(Me._txtGPRSTranshour_7)
		Me.pnlTranshour.Controls.Add(Me._txtGPRSTranshour_6)
		Me.pnlTranshour.Controls.Add(Me._txtGPRSTranshour_5)
		Me.pnlTranshour.Controls.Add(Me._txtGPRSTranshour_4)
		Me.pnlTranshour.Controls.Add(Me._txtGPRSTranshour_3)
		Me.pnlTranshour.Controls.Add(Me._txtGPRSTranshour_2)
		Me.pnlTranshour.Controls.Add(Me._txtGPRSTranshour_1)
		Me.pnlTranshour.Location = New System.Drawing.Point(264, 42)
		Me.pnlTranshour.Name = "pnlTranshour"
		Me.pnlTranshour.Size = New System.Drawing.Size(256, 26)
		Me.pnlTranshour.TabIndex = 93
		'
		'_txtGPRSTranshour_0
		'
		Me._txtGPRSTranshour_0.AcceptsReturn = True
		Me._txtGPRSTranshour_0.BackColor = System.Drawing.SystemColors.Menu
		Me._txtGPRSTranshour_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtGPRSTranshour_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtGPRSTranshour_0.Location = New System.Drawing.Point(5, 2)
		Me._txtGPRSTranshour_0.MaxLength = 2
		Me._txtGPRSTranshour_0.Name = "_txtGPRSTranshour_0"
		Me._txtGPRSTranshour_0.ReadOnly = True
		Me._txtGPRSTranshour_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtGPRSTranshour_0.Size = New System.Drawing.Size(25, 20)
		Me._txtGPRSTranshour_0.TabIndex = 78
		Me._txtGPRSTranshour_0.Tag = "ZHCA_LR_CHR"
		'
		'_txtGPRSTranshour_7
		'
		Me._txtGPRSTranshour_7.AcceptsReturn = True
		Me._txtGPRSTranshour_7.BackColor = System.Drawing.SystemColors.Window
		Me._txtGPRSTranshour_7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtGPRSTranshour_7.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtGPRSTranshour_7.Location = New System.Drawing.Point(230, 2)
		Me._txtGPRSTranshour_7.MaxLength = 2
		Me._txtGPRSTranshour_7.Name = "_txtGPRSTranshour_7"
		Me._txtGPRSTranshour_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtGPRSTranshour_7.Size = New System.Drawing.Size(25, 20)
		Me._txtGPRSTranshour_7.TabIndex = 69
		'
		'_txtGPRSTranshour_6
		'
		Me._txtGPRSTranshour_6.AcceptsReturn = True
		Me._txtGPRSTranshour_6.BackColor = System.Drawing.SystemColors.Window
		Me._txtGPRSTranshour_6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtGPRSTranshour_6.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtGPRSTranshour_6.Location = New System.Drawing.Point(198, 2)
		Me._txtGPRSTranshour_6.MaxLength = 2
		Me._txtGPRSTranshour_6.Name = "_txtGPRSTranshour_6"
		Me._txtGPRSTranshour_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtGPRSTranshour_6.Size = New System.Drawing.Size(25, 20)
		Me._txtGPRSTranshour_6.TabIndex = 71
		'
		'_txtGPRSTranshour_5
		'
		Me._txtGPRSTranshour_5.AcceptsReturn = True
		Me._txtGPRSTranshour_5.BackColor = System.Drawing.SystemColors.Window
		Me._txtGPRSTranshour_5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtGPRSTranshour_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtGPRSTranshour_5.Location = New System.Drawing.Point(166, 2)
		Me._txtGPRSTranshour_5.MaxLength = 2
		Me._txtGPRSTranshour_5.Name = "_txtGPRSTranshour_5"
		Me._txtGPRSTranshour_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtGPRSTranshour_5.Size = New System.Drawing.Size(25, 20)
		Me._txtGPRSTranshour_5.TabIndex = 72
		'
		'_txtGPRSTranshour_4
		'
		Me._txtGPRSTranshour_4.AcceptsReturn = True
		Me._txtGPRSTranshour_4.BackColor = System.Drawing.SystemColors.Window
		Me._txtGPRSTranshour_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtGPRSTranshour_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtGPRSTranshour_4.Location = New System.Drawing.Point(134, 2)
		Me._txtGPRSTranshour_4.MaxLength = 2
		Me._txtGPRSTranshour_4.Name = "_txtGPRSTranshour_4"
		Me._txtGPRSTranshour_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtGPRSTranshour_4.Size = New System.Drawing.Size(25, 20)
		Me._txtGPRSTranshour_4.TabIndex = 73
		'
		'_txtGPRSTranshour_3
		'
		Me._txtGPRSTranshour_3.AcceptsReturn = True
		Me._txtGPRSTranshour_3.BackColor = System.Drawing.SystemColors.Window
		Me._txtGPRSTranshour_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtGPRSTranshour_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtGPRSTranshour_3.Location = New System.Drawing.Point(102, 2)
		Me._txtGPRSTranshour_3.MaxLength = 2
		Me._txtGPRSTranshour_3.Name = "_txtGPRSTranshour_3"
		Me._txtGPRSTranshour_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtGPRSTranshour_3.Size = New System.Drawing.Size(25, 20)
		Me._txtGPRSTranshour_3.TabIndex = 74
		'
		'_txtGPRSTranshour_1
		'
		Me._txtGPRSTranshour_1.AcceptsReturn = True
		Me._txtGPRSTranshour_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtGPRSTranshour_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtGPRSTranshour_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtGPRSTranshour_1.Location = New System.Drawing.Point(36, 2)
		Me._txtGPRSTranshour_1.MaxLength = 2
		Me._txtGPRSTranshour_1.Name = "_txtGPRSTranshour_1"
		Me._txtGPRSTranshour_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtGPRSTranshour_1.Size = New System.Drawing.Size(25, 20)
		Me._txtGPRSTranshour_1.TabIndex = 76
		'
		'lblKeepAliveMin
		'
		Me.lblKeepAliveMin.AutoSize = True
		Me.lblKeepAliveMin.Location = New System.Drawing.Point(268, 71)
		Me.lblKeepAliveMin.Name = "lblKeepAliveMin"
		Me.lblKeepAliveMin.Size = New System.Drawing.Size(23, 13)
		Me.lblKeepAliveMin.TabIndex = 92
		Me.lblKeepAliveMin.Text = "min"
		'
		'lblKeepAlive
		'
		Me.lblKeepAlive.AutoSize = True
		Me.lblKeepAlive.Location = New System.Drawing.Point(9, 71)
		Me.lblKeepAlive.Name = "lblKeepAlive"
		Me.lblKeepAlive.Size = New System.Drawing.Size(61, 13)
		Me.lblKeepAlive.TabIndex = 91
		Me.lblKeepAlive.Text = "Keep Alive:"
		'
		'txtKeepAlive
		'
		Me.txtKeepAlive.Location = New System.Drawing.Point(141, 68)
		Me.txtKeepAlive.Name = "txtKeepAlive"
		Me.txtKeepAlive.Size = New System.Drawing.Size(121, 20)
		Me.txtKeepAlive.TabIndex = 90
		Me.txtKeepAlive.Tag = "ZBAMJ_LR_CH"
		'
		'txtGPRSIPURL
		'
		Me.txtGPRSIPURL.AcceptsReturn = True
		Me.txtGPRSIPURL.BackColor = System.Drawing.SystemColors.Window
		Me.txtGPRSIPURL.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtGPRSIPURL.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtGPRSIPURL.Location = New System.Drawing.Point(141, 16)
		Me.txtGPRSIPURL.MaxLength = 0
		Me.txtGPRSIPURL.Name = "txtGPRSIPURL"
		Me.txtGPRSIPURL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtGPRSIPURL.Size = New System.Drawing.Size(121, 20)
		Me.txtGPRSIPURL.TabIndex = 87
		Me.txtGPRSIPURL.Tag = "ZBAME_LR_CH"
		'
		'txtGPRSPort
		'
		Me.txtGPRSPort.AcceptsReturn = True
		Me.txtGPRSPort.BackColor = System.Drawing.SystemColors.Window
		Me.txtGPRSPort.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtGPRSPort.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtGPRSPort.Location = New System.Drawing.Point(399, 15)
		Me.txtGPRSPort.MaxLength = 0
		Me.txtGPRSPort.Name = "txtGPRSPort"
		Me.txtGPRSPort.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtGPRSPort.Size = New System.Drawing.Size(121, 20)
		Me.txtGPRSPort.TabIndex = 86
		Me.txtGPRSPort.Tag = "ZBAMF_LR_CH"
		'
		'cboGPRSPeriod
		'
		Me.cboGPRSPeriod.BackColor = System.Drawing.SystemColors.Window
		Me.cboGPRSPeriod.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboGPRSPeriod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboGPRSPeriod.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboGPRSPeriod.Items.AddRange(New Object() {"60 Min", "30 Min", "20 Min", "15 Min", "12 Min", "10 Min", "6 Min", "5 Min", "4 Min", "3 Min", "täglich"})
		Me.cboGPRSPeriod.Location = New System.Drawing.Point(141, 40)
		Me.cboGPRSPeriod.Name = "cboGPRSPeriod"
		Me.cboGPRSPeriod.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboGPRSPeriod.Size = New System.Drawing.Size(121, 21)
		Me.cboGPRSPeriod.TabIndex = 77
		Me.cboGPRSPeriod.Tag = "ZBAMG_LR_CH"
		'
		'txtzbami
		'
		Me.txtzbami.AcceptsReturn = True
		Me.txtzbami.BackColor = System.Drawing.SystemColors.Window
		Me.txtzbami.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtzbami.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtzbami.Location = New System.Drawing.Point(245, 40)
		Me.txtzbami.MaxLength = 0
		Me.txtzbami.Name = "txtzbami"
		Me.txtzbami.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtzbami.Size = New System.Drawing.Size(25, 20)
		Me.txtzbami.TabIndex = 70
		Me.txtzbami.Tag = "ZBAMI_LR_CH"
		Me.txtzbami.Visible = False
		'
		'lblGPRSIPURL
		'
		Me.lblGPRSIPURL.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblGPRSIPURL.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblGPRSIPURL.Location = New System.Drawing.Point(10, 10)
		Me.lblGPRSIPURL.Name = "lblGPRSIPURL"
		Me.lblGPRSIPURL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblGPRSIPURL.Size = New System.Drawing.Size(119, 30)
		Me.lblGPRSIPURL.TabIndex = 89
		Me.lblGPRSIPURL.Text = "Ziel-IP oder ""URL"":"
		Me.lblGPRSIPURL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblGPRSPort
		'
		Me.lblGPRSPort.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblGPRSPort.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblGPRSPort.Location = New System.Drawing.Point(314, 18)
		Me.lblGPRSPort.Name = "lblGPRSPort"
		Me.lblGPRSPort.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblGPRSPort.Size = New System.Drawing.Size(83, 17)
		Me.lblGPRSPort.TabIndex = 88
		Me.lblGPRSPort.Text = "Ziel-Port:"
		'
		'lblGPRSPeriod
		'
		Me.lblGPRSPeriod.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblGPRSPeriod.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblGPRSPeriod.Location = New System.Drawing.Point(10, 34)
		Me.lblGPRSPeriod.Name = "lblGPRSPeriod"
		Me.lblGPRSPeriod.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblGPRSPeriod.Size = New System.Drawing.Size(138, 30)
		Me.lblGPRSPeriod.TabIndex = 79
		Me.lblGPRSPeriod.Text = "Übertragungsperiode:"
		Me.lblGPRSPeriod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'frmVerbindungsModus
		'
		Me.frmVerbindungsModus.Controls.Add(Me.cboDauerVerbindung)
		Me.frmVerbindungsModus.Controls.Add(Me.cboGPRSNewValMode)
		Me.frmVerbindungsModus.Controls.Add(Me.txtTelNrGPRSUnterbruch)
		Me.frmVerbindungsModus.Controls.Add(Me.LblGPRSDauerverbindung)
		Me.frmVerbindungsModus.Controls.Add(Me.lblGPRSNewValMode)
		Me.frmVerbindungsModus.Controls.Add(Me.lblTelNrGPRSUnterbruch)
		Me.frmVerbindungsModus.Dock = System.Windows.Forms.DockStyle.Top
		Me.frmVerbindungsModus.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frmVerbindungsModus.Location = New System.Drawing.Point(5, 335)
		Me.frmVerbindungsModus.Name = "frmVerbindungsModus"
		Me.frmVerbindungsModus.Padding = New System.Windows.Forms.Padding(0)
		Me.frmVerbindungsModus.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frmVerbindungsModus.Size = New System.Drawing.Size(534, 73)
		Me.frmVerbindungsModus.TabIndex = 80
		Me.frmVerbindungsModus.TabStop = False
		Me.frmVerbindungsModus.Text = "Verbindungsmodus"
		'
		'cboDauerVerbindung
		'
		Me.cboDauerVerbindung.BackColor = System.Drawing.SystemColors.Window
		Me.cboDauerVerbindung.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboDauerVerbindung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboDauerVerbindung.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboDauerVerbindung.Location = New System.Drawing.Point(141, 40)
		Me.cboDauerVerbindung.Name = "cboDauerVerbindung"
		Me.cboDauerVerbindung.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboDauerVerbindung.Size = New System.Drawing.Size(157, 21)
		Me.cboDauerVerbindung.TabIndex = 90
		Me.cboDauerVerbindung.Tag = "ZBAMK_LR_CH"
		'
		'cboGPRSNewValMode
		'
		Me.cboGPRSNewValMode.BackColor = System.Drawing.SystemColors.Window
		Me.cboGPRSNewValMode.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboGPRSNewValMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboGPRSNewValMode.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboGPRSNewValMode.Location = New System.Drawing.Point(141, 16)
		Me.cboGPRSNewValMode.Name = "cboGPRSNewValMode"
		Me.cboGPRSNewValMode.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboGPRSNewValMode.Size = New System.Drawing.Size(157, 21)
		Me.cboGPRSNewValMode.TabIndex = 82
		Me.cboGPRSNewValMode.Tag = "ZBAMH_LR_CH"
		'
		'txtTelNrGPRSUnterbruch
		'
		Me.txtTelNrGPRSUnterbruch.AcceptsReturn = True
		Me.txtTelNrGPRSUnterbruch.BackColor = System.Drawing.SystemColors.Window
		Me.txtTelNrGPRSUnterbruch.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTelNrGPRSUnterbruch.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTelNrGPRSUnterbruch.Location = New System.Drawing.Point(399, 40)
		Me.txtTelNrGPRSUnterbruch.MaxLength = 0
		Me.txtTelNrGPRSUnterbruch.Name = "txtTelNrGPRSUnterbruch"
		Me.txtTelNrGPRSUnterbruch.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTelNrGPRSUnterbruch.Size = New System.Drawing.Size(121, 20)
		Me.txtTelNrGPRSUnterbruch.TabIndex = 81
		Me.txtTelNrGPRSUnterbruch.Tag = "ZBAML_LR_CH"
		'
		'LblGPRSDauerverbindung
		'
		Me.LblGPRSDauerverbindung.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblGPRSDauerverbindung.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblGPRSDauerverbindung.Location = New System.Drawing.Point(10, 37)
		Me.LblGPRSDauerverbindung.Name = "LblGPRSDauerverbindung"
		Me.LblGPRSDauerverbindung.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblGPRSDauerverbindung.Size = New System.Drawing.Size(119, 30)
		Me.LblGPRSDauerverbindung.TabIndex = 85
		Me.LblGPRSDauerverbindung.Text = "Dauerverb./Pull:"
		Me.LblGPRSDauerverbindung.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblGPRSNewValMode
		'
		Me.lblGPRSNewValMode.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblGPRSNewValMode.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblGPRSNewValMode.Location = New System.Drawing.Point(10, 13)
		Me.lblGPRSNewValMode.Name = "lblGPRSNewValMode"
		Me.lblGPRSNewValMode.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblGPRSNewValMode.Size = New System.Drawing.Size(119, 30)
		Me.lblGPRSNewValMode.TabIndex = 84
		Me.lblGPRSNewValMode.Text = "Push-Betrieb:"
		Me.lblGPRSNewValMode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblTelNrGPRSUnterbruch
		'
		Me.lblTelNrGPRSUnterbruch.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTelNrGPRSUnterbruch.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTelNrGPRSUnterbruch.Location = New System.Drawing.Point(314, 40)
		Me.lblTelNrGPRSUnterbruch.Name = "lblTelNrGPRSUnterbruch"
		Me.lblTelNrGPRSUnterbruch.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTelNrGPRSUnterbruch.Size = New System.Drawing.Size(83, 20)
		Me.lblTelNrGPRSUnterbruch.TabIndex = 83
		Me.lblTelNrGPRSUnterbruch.Text = "durch Tel-Nr."
		Me.lblTelNrGPRSUnterbruch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'frmEthernet
		'
		Me.frmEthernet.Controls.Add(Me.txtSubnetMask)
		Me.frmEthernet.Controls.Add(Me.txtIPfest)
		Me.frmEthernet.Controls.Add(Me.txtIPGateway)
		Me.frmEthernet.Controls.Add(Me.txtIPDNS)
		Me.frmEthernet.Controls.Add(Me.cboEingehendeVerb)
		Me.frmEthernet.Controls.Add(Me.lblSubnetmask1)
		Me.frmEthernet.Controls.Add(Me.lblFesteIP)
		Me.frmEthernet.Controls.Add(Me.lblIPGateway)
		Me.frmEthernet.Controls.Add(Me.lblIPDNS)
		Me.frmEthernet.Controls.Add(Me.lblEingehendeVerb)
		Me.frmEthernet.Dock = System.Windows.Forms.DockStyle.Top
		Me.frmEthernet.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frmEthernet.Location = New System.Drawing.Point(5, 222)
		Me.frmEthernet.Name = "frmEthernet"
		Me.frmEthernet.Padding = New System.Windows.Forms.Padding(0)
		Me.frmEthernet.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frmEthernet.Size = New System.Drawing.Size(534, 113)
		Me.frmEthernet.TabIndex = 95
		Me.frmEthernet.TabStop = False
		Me.frmEthernet.Text = "Ethernet Parameter"
		'
		'txtIPfest
		'
		Me.txtIPfest.AcceptsReturn = True
		Me.txtIPfest.BackColor = System.Drawing.SystemColors.Window
		Me.txtIPfest.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtIPfest.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtIPfest.Location = New System.Drawing.Point(141, 16)
		Me.txtIPfest.MaxLength = 0
		Me.txtIPfest.Name = "txtIPfest"
		Me.txtIPfest.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtIPfest.Size = New System.Drawing.Size(157, 20)
		Me.txtIPfest.TabIndex = 99
		Me.txtIPfest.Tag = "ZBAPA_LR_CH"
		Me.txtIPfest.Text = "txtIPfest"
		'
		'txtIPGateway
		'
		Me.txtIPGateway.AcceptsReturn = True
		Me.txtIPGateway.BackColor = System.Drawing.SystemColors.Window
		Me.txtIPGateway.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtIPGateway.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtIPGateway.Location = New System.Drawing.Point(391, 16)
		Me.txtIPGateway.MaxLength = 0
		Me.txtIPGateway.Name = "txtIPGateway"
		Me.txtIPGateway.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtIPGateway.Size = New System.Drawing.Size(129, 20)
		Me.txtIPGateway.TabIndex = 98
		Me.txtIPGateway.Tag = "ZBAPB_LR_CH"
		Me.txtIPGateway.Text = "txtIPGateway"
		'
		'txtIPDNS
		'
		Me.txtIPDNS.AcceptsReturn = True
		Me.txtIPDNS.BackColor = System.Drawing.SystemColors.Window
		Me.txtIPDNS.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtIPDNS.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtIPDNS.Location = New System.Drawing.Point(391, 47)
		Me.txtIPDNS.MaxLength = 0
		Me.txtIPDNS.Name = "txtIPDNS"
		Me.txtIPDNS.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtIPDNS.Size = New System.Drawing.Size(129, 20)
		Me.txtIPDNS.TabIndex = 97
		Me.txtIPDNS.Tag = "ZBAPC_LR_CH"
		Me.txtIPDNS.Text = "txtIPDNS"
		'
		'cboEingehendeVerb
		'
		Me.cboEingehendeVerb.BackColor = System.Drawing.SystemColors.Window
		Me.cboEingehendeVerb.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboEingehendeVerb.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboEingehendeVerb.Location = New System.Drawing.Point(140, 80)
		Me.cboEingehendeVerb.Name = "cboEingehendeVerb"
		Me.cboEingehendeVerb.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboEingehendeVerb.Size = New System.Drawing.Size(158, 21)
		Me.cboEingehendeVerb.TabIndex = 96
		Me.cboEingehendeVerb.Tag = "ZBAPD_LR_CH"
		Me.cboEingehendeVerb.Text = "cboEingehendeVerb"
		'
		'lblSubnetmask1
		'
		Me.lblSubnetmask1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSubnetmask1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSubnetmask1.Location = New System.Drawing.Point(9, 42)
		Me.lblSubnetmask1.Name = "lblSubnetmask1"
		Me.lblSubnetmask1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSubnetmask1.Size = New System.Drawing.Size(119, 30)
		Me.lblSubnetmask1.TabIndex = 105
		Me.lblSubnetmask1.Text = "Subnet-Maske:    (leer=255.255.255.0)"
		Me.lblSubnetmask1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblFesteIP
		'
		Me.lblFesteIP.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblFesteIP.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblFesteIP.Location = New System.Drawing.Point(9, 11)
		Me.lblFesteIP.Name = "lblFesteIP"
		Me.lblFesteIP.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblFesteIP.Size = New System.Drawing.Size(142, 30)
		Me.lblFesteIP.TabIndex = 103
		Me.lblFesteIP.Text = "Feste IP (leer=DHCP):"
		Me.lblFesteIP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblIPGateway
		'
		Me.lblIPGateway.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblIPGateway.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblIPGateway.Location = New System.Drawing.Point(304, 16)
		Me.lblIPGateway.Name = "lblIPGateway"
		Me.lblIPGateway.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblIPGateway.Size = New System.Drawing.Size(83, 20)
		Me.lblIPGateway.TabIndex = 102
		Me.lblIPGateway.Text = "IP Gateway:"
		Me.lblIPGateway.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblIPDNS
		'
		Me.lblIPDNS.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblIPDNS.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblIPDNS.Location = New System.Drawing.Point(304, 42)
		Me.lblIPDNS.Name = "lblIPDNS"
		Me.lblIPDNS.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblIPDNS.Size = New System.Drawing.Size(83, 30)
		Me.lblIPDNS.TabIndex = 101
		Me.lblIPDNS.Text = "IP DNS-Server:"
		Me.lblIPDNS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblEingehendeVerb
		'
		Me.lblEingehendeVerb.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblEingehendeVerb.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEingehendeVerb.Location = New System.Drawing.Point(9, 75)
		Me.lblEingehendeVerb.Name = "lblEingehendeVerb"
		Me.lblEingehendeVerb.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblEingehendeVerb.Size = New System.Drawing.Size(119, 30)
		Me.lblEingehendeVerb.TabIndex = 100
		Me.lblEingehendeVerb.Text = "Eingehende Verb.:"
		Me.lblEingehendeVerb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'frmLTEParameter
		'
		Me.frmLTEParameter.Controls.Add(Me.txtMNO)
		Me.frmLTEParameter.Controls.Add(Me.lblMNO)
		Me.frmLTEParameter.Controls.Add(Me.txtRAT)
		Me.frmLTEParameter.Controls.Add(Me.lblRAT)
		Me.frmLTEParameter.Dock = System.Windows.Forms.DockStyle.Top
		Me.frmLTEParameter.Location = New System.Drawing.Point(5, 166)
		Me.frmLTEParameter.Name = "frmLTEParameter"
		Me.frmLTEParameter.Size = New System.Drawing.Size(534, 56)
		Me.frmLTEParameter.TabIndex = 99
		Me.frmLTEParameter.TabStop = False
		Me.frmLTEParameter.Text = "LTE-Parameter"
		'
		'txtMNO
		'
		Me.txtMNO.AcceptsReturn = True
		Me.txtMNO.BackColor = System.Drawing.SystemColors.Window
		Me.txtMNO.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMNO.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMNO.Location = New System.Drawing.Point(400, 22)
		Me.txtMNO.MaxLength = 0
		Me.txtMNO.Name = "txtMNO"
		Me.txtMNO.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMNO.Size = New System.Drawing.Size(120, 20)
		Me.txtMNO.TabIndex = 70
		Me.txtMNO.Tag = "ZBARB_LR_CH"
		Me.txtMNO.Text = "TextBox2"
		'
		'lblMNO
		'
		Me.lblMNO.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMNO.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMNO.Location = New System.Drawing.Point(280, 22)
		Me.lblMNO.Name = "lblMNO"
		Me.lblMNO.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMNO.Size = New System.Drawing.Size(124, 18)
		Me.lblMNO.TabIndex = 71
		Me.lblMNO.Text = "MNO Profil-Code-Nr:"
		Me.lblMNO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblRAT
		'
		Me.lblRAT.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblRAT.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblRAT.Location = New System.Drawing.Point(8, 22)
		Me.lblRAT.Name = "lblRAT"
		Me.lblRAT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblRAT.Size = New System.Drawing.Size(140, 18)
		Me.lblRAT.TabIndex = 69
		Me.lblRAT.Text = "Radio-Access-Techno:"
		Me.lblRAT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'frmProvider
		'
		Me.frmProvider.Controls.Add(Me.txtProviderString)
		Me.frmProvider.Controls.Add(Me.lblFesterProvider)
		Me.frmProvider.Controls.Add(Me.txtGPRSPassword)
		Me.frmProvider.Controls.Add(Me.txtGPRSUser)
		Me.frmProvider.Controls.Add(Me.txtGPRSAPN)
		Me.frmProvider.Controls.Add(Me.chkGPRSAuth)
		Me.frmProvider.Controls.Add(Me.lblGPRSPassword)
		Me.frmProvider.Controls.Add(Me.lblGPRSUser)
		Me.frmProvider.Controls.Add(Me.lblGPRSAPN)
		Me.frmProvider.Dock = System.Windows.Forms.DockStyle.Top
		Me.frmProvider.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frmProvider.Location = New System.Drawing.Point(5, 67)
		Me.frmProvider.Name = "frmProvider"
		Me.frmProvider.Padding = New System.Windows.Forms.Padding(0)
		Me.frmProvider.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frmProvider.Size = New System.Drawing.Size(534, 99)
		Me.frmProvider.TabIndex = 27
		Me.frmProvider.TabStop = False
		Me.frmProvider.Text = "GPRS Providerdaten"
		'
		'lblFesterProvider
		'
		Me.lblFesterProvider.AutoSize = True
		Me.lblFesterProvider.Location = New System.Drawing.Point(9, 66)
		Me.lblFesterProvider.Name = "lblFesterProvider"
		Me.lblFesterProvider.Size = New System.Drawing.Size(108, 13)
		Me.lblFesterProvider.TabIndex = 35
		Me.lblFesterProvider.Text = "String fester Provider:"
		'
		'txtGPRSPassword
		'
		Me.txtGPRSPassword.AcceptsReturn = True
		Me.txtGPRSPassword.BackColor = System.Drawing.SystemColors.Window
		Me.txtGPRSPassword.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtGPRSPassword.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtGPRSPassword.Location = New System.Drawing.Point(400, 40)
		Me.txtGPRSPassword.MaxLength = 0
		Me.txtGPRSPassword.Name = "txtGPRSPassword"
		Me.txtGPRSPassword.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtGPRSPassword.Size = New System.Drawing.Size(120, 20)
		Me.txtGPRSPassword.TabIndex = 34
		Me.txtGPRSPassword.Tag = "ZBAMD_LR_CH"
		'
		'txtGPRSUser
		'
		Me.txtGPRSUser.AcceptsReturn = True
		Me.txtGPRSUser.BackColor = System.Drawing.SystemColors.Window
		Me.txtGPRSUser.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtGPRSUser.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtGPRSUser.Location = New System.Drawing.Point(141, 40)
		Me.txtGPRSUser.MaxLength = 0
		Me.txtGPRSUser.Name = "txtGPRSUser"
		Me.txtGPRSUser.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtGPRSUser.Size = New System.Drawing.Size(105, 20)
		Me.txtGPRSUser.TabIndex = 32
		Me.txtGPRSUser.Tag = "ZBAMC_LR_CH"
		'
		'txtGPRSAPN
		'
		Me.txtGPRSAPN.AcceptsReturn = True
		Me.txtGPRSAPN.BackColor = System.Drawing.SystemColors.Window
		Me.txtGPRSAPN.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtGPRSAPN.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtGPRSAPN.Location = New System.Drawing.Point(400, 16)
		Me.txtGPRSAPN.MaxLength = 0
		Me.txtGPRSAPN.Name = "txtGPRSAPN"
		Me.txtGPRSAPN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtGPRSAPN.Size = New System.Drawing.Size(120, 20)
		Me.txtGPRSAPN.TabIndex = 30
		Me.txtGPRSAPN.Tag = "ZBAMA_LR_CH"
		'
		'chkGPRSAuth
		'
		Me.chkGPRSAuth.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkGPRSAuth.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkGPRSAuth.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkGPRSAuth.Location = New System.Drawing.Point(9, 16)
		Me.chkGPRSAuth.Name = "chkGPRSAuth"
		Me.chkGPRSAuth.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkGPRSAuth.Size = New System.Drawing.Size(148, 18)
		Me.chkGPRSAuth.TabIndex = 28
		Me.chkGPRSAuth.Tag = "ZBAMB_LR_CH"
		Me.chkGPRSAuth.Text = "Authentifizierung:"
		Me.chkGPRSAuth.UseVisualStyleBackColor = False
		'
		'lblGPRSPassword
		'
		Me.lblGPRSPassword.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblGPRSPassword.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblGPRSPassword.Location = New System.Drawing.Point(313, 40)
		Me.lblGPRSPassword.Name = "lblGPRSPassword"
		Me.lblGPRSPassword.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblGPRSPassword.Size = New System.Drawing.Size(80, 20)
		Me.lblGPRSPassword.TabIndex = 33
		Me.lblGPRSPassword.Text = "Passwort:"
		Me.lblGPRSPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblGPRSUser
		'
		Me.lblGPRSUser.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblGPRSUser.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblGPRSUser.Location = New System.Drawing.Point(9, 40)
		Me.lblGPRSUser.Name = "lblGPRSUser"
		Me.lblGPRSUser.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblGPRSUser.Size = New System.Drawing.Size(103, 17)
		Me.lblGPRSUser.TabIndex = 31
		Me.lblGPRSUser.Text = "Benutzername:"
		Me.lblGPRSUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblGPRSAPN
		'
		Me.lblGPRSAPN.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblGPRSAPN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblGPRSAPN.Location = New System.Drawing.Point(313, 12)
		Me.lblGPRSAPN.Name = "lblGPRSAPN"
		Me.lblGPRSAPN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblGPRSAPN.Size = New System.Drawing.Size(84, 30)
		Me.lblGPRSAPN.TabIndex = 29
		Me.lblGPRSAPN.Text = "Anschlussname (APN):"
		Me.lblGPRSAPN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'frmInitialisierung
		'
		Me.frmInitialisierung.Controls.Add(Me.txtModemInit)
		Me.frmInitialisierung.Controls.Add(Me.txtGSMPin)
		Me.frmInitialisierung.Controls.Add(Me.txtISDN)
		Me.frmInitialisierung.Controls.Add(Me.lblGSMPin)
		Me.frmInitialisierung.Controls.Add(Me.lblModemInit)
		Me.frmInitialisierung.Controls.Add(Me.lblISDN)
		Me.frmInitialisierung.Dock = System.Windows.Forms.DockStyle.Top
		Me.frmInitialisierung.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frmInitialisierung.Location = New System.Drawing.Point(5, 18)
		Me.frmInitialisierung.Name = "frmInitialisierung"
		Me.frmInitialisierung.Padding = New System.Windows.Forms.Padding(0)
		Me.frmInitialisierung.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frmInitialisierung.Size = New System.Drawing.Size(534, 49)
		Me.frmInitialisierung.TabIndex = 48
		Me.frmInitialisierung.TabStop = False
		Me.frmInitialisierung.Text = "Initialisierung"
		'
		'txtModemInit
		'
		Me.txtModemInit.AcceptsReturn = True
		Me.txtModemInit.BackColor = System.Drawing.SystemColors.Window
		Me.txtModemInit.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtModemInit.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtModemInit.Location = New System.Drawing.Point(141, 16)
		Me.txtModemInit.MaxLength = 0
		Me.txtModemInit.Name = "txtModemInit"
		Me.txtModemInit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtModemInit.Size = New System.Drawing.Size(165, 20)
		Me.txtModemInit.TabIndex = 49
		Me.txtModemInit.Tag = "ZBAEA_LR_CH"
		'
		'txtGSMPin
		'
		Me.txtGSMPin.AcceptsReturn = True
		Me.txtGSMPin.BackColor = System.Drawing.SystemColors.Window
		Me.txtGSMPin.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtGSMPin.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtGSMPin.Location = New System.Drawing.Point(401, 16)
		Me.txtGSMPin.MaxLength = 0
		Me.txtGSMPin.Name = "txtGSMPin"
		Me.txtGSMPin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtGSMPin.Size = New System.Drawing.Size(119, 20)
		Me.txtGSMPin.TabIndex = 53
		Me.txtGSMPin.Tag = "ZBAG_LR_CH"
		'
		'txtISDN
		'
		Me.txtISDN.AcceptsReturn = True
		Me.txtISDN.BackColor = System.Drawing.SystemColors.Window
		Me.txtISDN.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtISDN.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtISDN.Location = New System.Drawing.Point(401, 16)
		Me.txtISDN.MaxLength = 0
		Me.txtISDN.Name = "txtISDN"
		Me.txtISDN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtISDN.Size = New System.Drawing.Size(110, 20)
		Me.txtISDN.TabIndex = 50
		Me.txtISDN.Tag = "ZBAK_LR_CH"
		'
		'lblGSMPin
		'
		Me.lblGSMPin.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblGSMPin.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblGSMPin.Location = New System.Drawing.Point(314, 18)
		Me.lblGSMPin.Name = "lblGSMPin"
		Me.lblGSMPin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblGSMPin.Size = New System.Drawing.Size(73, 17)
		Me.lblGSMPin.TabIndex = 52
		Me.lblGSMPin.Text = "GSM-Pin-Nr:"
		Me.lblGSMPin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblModemInit
		'
		Me.lblModemInit.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblModemInit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblModemInit.Location = New System.Drawing.Point(9, 18)
		Me.lblModemInit.Name = "lblModemInit"
		Me.lblModemInit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblModemInit.Size = New System.Drawing.Size(103, 17)
		Me.lblModemInit.TabIndex = 51
		Me.lblModemInit.Text = "Modem-IniString:"
		Me.lblModemInit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblISDN
		'
		Me.lblISDN.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblISDN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblISDN.Location = New System.Drawing.Point(314, 20)
		Me.lblISDN.Name = "lblISDN"
		Me.lblISDN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblISDN.Size = New System.Drawing.Size(80, 17)
		Me.lblISDN.TabIndex = 54
		Me.lblISDN.Text = "MSN-Nummer:"
		'
		'frmSchnittstelle
		'
		Me.frmSchnittstelle.Controls.Add(Me.chkModemÄndern)
		Me.frmSchnittstelle.Controls.Add(Me._cboProtokoll_0)
		Me.frmSchnittstelle.Controls.Add(Me.cboSchnittstellentyp)
		Me.frmSchnittstelle.Controls.Add(Me.cmdZeitfenster)
		Me.frmSchnittstelle.Controls.Add(Me._cboBaud_0)
		Me.frmSchnittstelle.Controls.Add(Me._txtdummyBaud_0)
		Me.frmSchnittstelle.Controls.Add(Me._lblBaudrate_0)
		Me.frmSchnittstelle.Controls.Add(Me._lblProtokoll_0)
		Me.frmSchnittstelle.Controls.Add(Me.Label1)
		Me.frmSchnittstelle.Controls.Add(Me.Label3)
		Me.frmSchnittstelle.Dock = System.Windows.Forms.DockStyle.Top
		Me.frmSchnittstelle.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frmSchnittstelle.Location = New System.Drawing.Point(5, 5)
		Me.frmSchnittstelle.Name = "frmSchnittstelle"
		Me.frmSchnittstelle.Padding = New System.Windows.Forms.Padding(0)
		Me.frmSchnittstelle.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frmSchnittstelle.Size = New System.Drawing.Size(544, 101)
		Me.frmSchnittstelle.TabIndex = 55
		Me.frmSchnittstelle.TabStop = False
		Me.frmSchnittstelle.Text = "Schnittstelle"
		'
		'chkModemÄndern
		'
		Me.chkModemÄndern.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkModemÄndern.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkModemÄndern.Location = New System.Drawing.Point(274, 67)
		Me.chkModemÄndern.Name = "chkModemÄndern"
		Me.chkModemÄndern.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkModemÄndern.Size = New System.Drawing.Size(140, 17)
		Me.chkModemÄndern.TabIndex = 104
		Me.chkModemÄndern.Text = "Modemtyp ändern"
		Me.chkModemÄndern.UseVisualStyleBackColor = False
		'
		'_cboProtokoll_0
		'
		Me._cboProtokoll_0.BackColor = System.Drawing.SystemColors.Window
		Me._cboProtokoll_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cboProtokoll_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cboProtokoll_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cboProtokoll_0.Location = New System.Drawing.Point(149, 40)
		Me._cboProtokoll_0.Name = "_cboProtokoll_0"
		Me._cboProtokoll_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cboProtokoll_0.Size = New System.Drawing.Size(113, 21)
		Me._cboProtokoll_0.TabIndex = 60
		Me._cboProtokoll_0.Tag = "ZBAB"
		'
		'cboSchnittstellentyp
		'
		Me.cboSchnittstellentyp.BackColor = System.Drawing.SystemColors.Window
		Me.cboSchnittstellentyp.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboSchnittstellentyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboSchnittstellentyp.Enabled = False
		Me.cboSchnittstellentyp.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboSchnittstellentyp.Location = New System.Drawing.Point(149, 64)
		Me.cboSchnittstellentyp.Name = "cboSchnittstellentyp"
		Me.cboSchnittstellentyp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboSchnittstellentyp.Size = New System.Drawing.Size(113, 21)
		Me.cboSchnittstellentyp.TabIndex = 59
		Me.cboSchnittstellentyp.Tag = "ZBAC_LR_CH"
		'
		'cmdZeitfenster
		'
		Me.cmdZeitfenster.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdZeitfenster.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdZeitfenster.Location = New System.Drawing.Point(443, 62)
		Me.cmdZeitfenster.Name = "cmdZeitfenster"
		Me.cmdZeitfenster.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdZeitfenster.Size = New System.Drawing.Size(82, 20)
		Me.cmdZeitfenster.TabIndex = 58
		Me.cmdZeitfenster.Text = "&Zeitfenster"
		Me.cmdZeitfenster.UseVisualStyleBackColor = False
		'
		'_cboBaud_0
		'
		Me._cboBaud_0.BackColor = System.Drawing.SystemColors.Window
		Me._cboBaud_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cboBaud_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cboBaud_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cboBaud_0.Items.AddRange(New Object() {"300", "2400", "4800", "9600", "14400", "19200", "38400"})
		Me._cboBaud_0.Location = New System.Drawing.Point(149, 16)
		Me._cboBaud_0.Name = "_cboBaud_0"
		Me._cboBaud_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cboBaud_0.Size = New System.Drawing.Size(113, 21)
		Me._cboBaud_0.TabIndex = 57
		Me._cboBaud_0.Tag = "ZBAA_LR_CH"
		'
		'_txtdummyBaud_0
		'
		Me._txtdummyBaud_0.AcceptsReturn = True
		Me._txtdummyBaud_0.BackColor = System.Drawing.SystemColors.Window
		Me._txtdummyBaud_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtdummyBaud_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtdummyBaud_0.Location = New System.Drawing.Point(443, 15)
		Me._txtdummyBaud_0.MaxLength = 0
		Me._txtdummyBaud_0.Name = "_txtdummyBaud_0"
		Me._txtdummyBaud_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtdummyBaud_0.Size = New System.Drawing.Size(81, 20)
		Me._txtdummyBaud_0.TabIndex = 56
		Me._txtdummyBaud_0.Tag = "ZBAA_LR_CH"
		Me._txtdummyBaud_0.Visible = False
		'
		'_lblBaudrate_0
		'
		Me._lblBaudrate_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBaudrate_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBaudrate_0.Location = New System.Drawing.Point(8, 18)
		Me._lblBaudrate_0.Name = "_lblBaudrate_0"
		Me._lblBaudrate_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBaudrate_0.Size = New System.Drawing.Size(121, 17)
		Me._lblBaudrate_0.TabIndex = 64
		Me._lblBaudrate_0.Text = "Baudrate COM1:"
		'
		'_lblProtokoll_0
		'
		Me._lblProtokoll_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblProtokoll_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblProtokoll_0.Location = New System.Drawing.Point(8, 42)
		Me._lblProtokoll_0.Name = "_lblProtokoll_0"
		Me._lblProtokoll_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblProtokoll_0.Size = New System.Drawing.Size(129, 17)
		Me._lblProtokoll_0.TabIndex = 63
		Me._lblProtokoll_0.Text = "Protokoll COM1:"
		'
		'Label1
		'
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(266, 18)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(81, 17)
		Me.Label1.TabIndex = 62
		Me.Label1.Text = "Baud"
		'
		'Label3
		'
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(8, 66)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(209, 17)
		Me.Label3.TabIndex = 61
		Me.Label3.Text = "Schnittstellentyp:"
		'
		'_COMTab_TabPage1
		'
		Me._COMTab_TabPage1.BackColor = System.Drawing.Color.Transparent
		Me._COMTab_TabPage1.Controls.Add(Me.frmM_BUS)
		Me._COMTab_TabPage1.Controls.Add(Me.frmDurchleitung)
		Me._COMTab_TabPage1.Controls.Add(Me.frmSchnittstelle2)
		Me._COMTab_TabPage1.Location = New System.Drawing.Point(4, 22)
		Me._COMTab_TabPage1.Name = "_COMTab_TabPage1"
		Me._COMTab_TabPage1.Padding = New System.Windows.Forms.Padding(5)
		Me._COMTab_TabPage1.Size = New System.Drawing.Size(554, 738)
		Me._COMTab_TabPage1.TabIndex = 1
		Me._COMTab_TabPage1.Text = "COM2      "
		'
		'frmM_BUS
		'
		Me.frmM_BUS.Controls.Add(Me.txtMBusAdr)
		Me.frmM_BUS.Controls.Add(Me.lblMBusAdr)
		Me.frmM_BUS.Dock = System.Windows.Forms.DockStyle.Top
		Me.frmM_BUS.Location = New System.Drawing.Point(5, 307)
		Me.frmM_BUS.Name = "frmM_BUS"
		Me.frmM_BUS.Size = New System.Drawing.Size(544, 55)
		Me.frmM_BUS.TabIndex = 117
		Me.frmM_BUS.TabStop = False
		Me.frmM_BUS.Text = "M-Bus"
		Me.frmM_BUS.Visible = False
		'
		'lblMBusAdr
		'
		Me.lblMBusAdr.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMBusAdr.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMBusAdr.Location = New System.Drawing.Point(8, 21)
		Me.lblMBusAdr.Name = "lblMBusAdr"
		Me.lblMBusAdr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMBusAdr.Size = New System.Drawing.Size(178, 20)
		Me.lblMBusAdr.TabIndex = 129
		Me.lblMBusAdr.Text = "M-Bus Geräteadresse:"
		'
		'frmSchnittstelle2
		'
		Me.frmSchnittstelle2.Controls.Add(Me._cboProtokoll_1)
		Me.frmSchnittstelle2.Controls.Add(Me._lblProtokoll_1)
		Me.frmSchnittstelle2.Controls.Add(Me.chkRS485)
		Me.frmSchnittstelle2.Controls.Add(Me.chkDurchleitung)
		Me.frmSchnittstelle2.Controls.Add(Me._cboBaud_1)
		Me.frmSchnittstelle2.Controls.Add(Me._txtdummyBaud_1)
		Me.frmSchnittstelle2.Controls.Add(Me.Label13)
		Me.frmSchnittstelle2.Controls.Add(Me._lblBaudrate_1)
		Me.frmSchnittstelle2.Dock = System.Windows.Forms.DockStyle.Top
		Me.frmSchnittstelle2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frmSchnittstelle2.Location = New System.Drawing.Point(5, 5)
		Me.frmSchnittstelle2.Name = "frmSchnittstelle2"
		Me.frmSchnittstelle2.Padding = New System.Windows.Forms.Padding(0)
		Me.frmSchnittstelle2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frmSchnittstelle2.Size = New System.Drawing.Size(544, 117)
		Me.frmSchnittstelle2.TabIndex = 107
		Me.frmSchnittstelle2.TabStop = False
		Me.frmSchnittstelle2.Text = " "
		'
		'_lblProtokoll_1
		'
		Me._lblProtokoll_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblProtokoll_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblProtokoll_1.Location = New System.Drawing.Point(8, 88)
		Me._lblProtokoll_1.Name = "_lblProtokoll_1"
		Me._lblProtokoll_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblProtokoll_1.Size = New System.Drawing.Size(209, 17)
		Me._lblProtokoll_1.TabIndex = 125
		Me._lblProtokoll_1.Text = "IEC/M-Bus:"
		'
		'_txtdummyBaud_1
		'
		Me._txtdummyBaud_1.AcceptsReturn = True
		Me._txtdummyBaud_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtdummyBaud_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtdummyBaud_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtdummyBaud_1.Location = New System.Drawing.Point(408, 16)
		Me._txtdummyBaud_1.MaxLength = 0
		Me._txtdummyBaud_1.Name = "_txtdummyBaud_1"
		Me._txtdummyBaud_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtdummyBaud_1.Size = New System.Drawing.Size(57, 20)
		Me._txtdummyBaud_1.TabIndex = 109
		Me._txtdummyBaud_1.Tag = "ZBBA_LR_CH"
		Me._txtdummyBaud_1.Visible = False
		'
		'Label13
		'
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(368, 16)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(49, 17)
		Me.Label13.TabIndex = 113
		Me.Label13.Text = "Baud"
		'
		'_lblBaudrate_1
		'
		Me._lblBaudrate_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBaudrate_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBaudrate_1.Location = New System.Drawing.Point(8, 16)
		Me._lblBaudrate_1.Name = "_lblBaudrate_1"
		Me._lblBaudrate_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBaudrate_1.Size = New System.Drawing.Size(209, 17)
		Me._lblBaudrate_1.TabIndex = 112
		Me._lblBaudrate_1.Text = "Baudrate Schnittstelle COM2:"
		'
		'_COMTab_TabPage2
		'
		Me._COMTab_TabPage2.BackColor = System.Drawing.Color.Transparent
		Me._COMTab_TabPage2.Controls.Add(Me._lblBaudrate_2)
		Me._COMTab_TabPage2.Controls.Add(Me._lblProtokoll_2)
		Me._COMTab_TabPage2.Controls.Add(Me.Label16)
		Me._COMTab_TabPage2.Controls.Add(Me._cboProtokoll_2)
		Me._COMTab_TabPage2.Controls.Add(Me._cboBaud_2)
		Me._COMTab_TabPage2.Controls.Add(Me._txtdummyBaud_2)
		Me._COMTab_TabPage2.Location = New System.Drawing.Point(4, 22)
		Me._COMTab_TabPage2.Name = "_COMTab_TabPage2"
		Me._COMTab_TabPage2.Size = New System.Drawing.Size(554, 738)
		Me._COMTab_TabPage2.TabIndex = 2
		Me._COMTab_TabPage2.Text = "COM3 (IR)     "
		'
		'_lblBaudrate_2
		'
		Me._lblBaudrate_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblBaudrate_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblBaudrate_2.Location = New System.Drawing.Point(16, 32)
		Me._lblBaudrate_2.Name = "_lblBaudrate_2"
		Me._lblBaudrate_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblBaudrate_2.Size = New System.Drawing.Size(180, 17)
		Me._lblBaudrate_2.TabIndex = 6
		Me._lblBaudrate_2.Text = "Baudrate Schnittstelle IR:"
		'
		'_lblProtokoll_2
		'
		Me._lblProtokoll_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblProtokoll_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblProtokoll_2.Location = New System.Drawing.Point(16, 56)
		Me._lblProtokoll_2.Name = "_lblProtokoll_2"
		Me._lblProtokoll_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblProtokoll_2.Size = New System.Drawing.Size(180, 17)
		Me._lblProtokoll_2.TabIndex = 7
		Me._lblProtokoll_2.Text = "Protokoll IR:"
		'
		'Label16
		'
		Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Location = New System.Drawing.Point(370, 32)
		Me.Label16.Name = "Label16"
		Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label16.Size = New System.Drawing.Size(50, 21)
		Me.Label16.TabIndex = 8
		Me.Label16.Text = "Baud"
		Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'_cboProtokoll_2
		'
		Me._cboProtokoll_2.BackColor = System.Drawing.SystemColors.Window
		Me._cboProtokoll_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._cboProtokoll_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cboProtokoll_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cboProtokoll_2.Location = New System.Drawing.Point(220, 56)
		Me._cboProtokoll_2.Name = "_cboProtokoll_2"
		Me._cboProtokoll_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cboProtokoll_2.Size = New System.Drawing.Size(145, 21)
		Me._cboProtokoll_2.TabIndex = 2
		Me._cboProtokoll_2.Tag = "ZBCB"
		'
		'_cboBaud_2
		'
		Me._cboBaud_2.BackColor = System.Drawing.SystemColors.Window
		Me._cboBaud_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._cboBaud_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cboBaud_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._cboBaud_2.Items.AddRange(New Object() {"300", "2400", "4800"})
		Me._cboBaud_2.Location = New System.Drawing.Point(220, 32)
		Me._cboBaud_2.Name = "_cboBaud_2"
		Me._cboBaud_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cboBaud_2.Size = New System.Drawing.Size(145, 21)
		Me._cboBaud_2.TabIndex = 10
		Me._cboBaud_2.Tag = "ZBCA_LR_CH"
		'
		'_txtdummyBaud_2
		'
		Me._txtdummyBaud_2.AcceptsReturn = True
		Me._txtdummyBaud_2.BackColor = System.Drawing.SystemColors.Window
		Me._txtdummyBaud_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtdummyBaud_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtdummyBaud_2.Location = New System.Drawing.Point(432, 32)
		Me._txtdummyBaud_2.MaxLength = 0
		Me._txtdummyBaud_2.Name = "_txtdummyBaud_2"
		Me._txtdummyBaud_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtdummyBaud_2.Size = New System.Drawing.Size(57, 20)
		Me._txtdummyBaud_2.TabIndex = 26
		Me._txtdummyBaud_2.Tag = "ZBCA_LR_CH"
		Me._txtdummyBaud_2.Visible = False
		'
		'_COMTab_TabPage3
		'
		Me._COMTab_TabPage3.BackColor = System.Drawing.Color.Transparent
		Me._COMTab_TabPage3.Controls.Add(Me.Label8)
		Me._COMTab_TabPage3.Controls.Add(Me.Label17)
		Me._COMTab_TabPage3.Controls.Add(Me.Label18)
		Me._COMTab_TabPage3.Controls.Add(Me.Label19)
		Me._COMTab_TabPage3.Controls.Add(Me.Label20)
		Me._COMTab_TabPage3.Controls.Add(Me.Label10)
		Me._COMTab_TabPage3.Controls.Add(Me.Label22)
		Me._COMTab_TabPage3.Controls.Add(Me.txtzahaa)
		Me._COMTab_TabPage3.Controls.Add(Me.txtzahab)
		Me._COMTab_TabPage3.Controls.Add(Me.txtDSfGPassword)
		Me._COMTab_TabPage3.Controls.Add(Me.txtDFUInstanz)
		Me._COMTab_TabPage3.Controls.Add(Me.txtzahe)
		Me._COMTab_TabPage3.Controls.Add(Me.frmHerst)
		Me._COMTab_TabPage3.Controls.Add(Me.frmFreigabe)
		Me._COMTab_TabPage3.Controls.Add(Me.txtUmwerterinstanz)
		Me._COMTab_TabPage3.Controls.Add(Me.txtzahb)
		Me._COMTab_TabPage3.Location = New System.Drawing.Point(4, 22)
		Me._COMTab_TabPage3.Name = "_COMTab_TabPage3"
		Me._COMTab_TabPage3.Size = New System.Drawing.Size(554, 738)
		Me._COMTab_TabPage3.TabIndex = 3
		Me._COMTab_TabPage3.Text = "DSfG-B     "
		'
		'Label8
		'
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(24, 72)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(190, 17)
		Me.Label8.TabIndex = 11
		Me.Label8.Text = "Adresse der Registrierinstanz:"
		'
		'Label17
		'
		Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.Location = New System.Drawing.Point(24, 96)
		Me.Label17.Name = "Label17"
		Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label17.Size = New System.Drawing.Size(190, 17)
		Me.Label17.TabIndex = 13
		Me.Label17.Text = "Adresse der ""Wieser""- Instanz:"
		'
		'Label18
		'
		Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label18.Location = New System.Drawing.Point(24, 48)
		Me.Label18.Name = "Label18"
		Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label18.Size = New System.Drawing.Size(190, 17)
		Me.Label18.TabIndex = 15
		Me.Label18.Text = "Identifizierungspasswort:"
		'
		'Label19
		'
		Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label19.Location = New System.Drawing.Point(24, 144)
		Me.Label19.Name = "Label19"
		Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label19.Size = New System.Drawing.Size(190, 17)
		Me.Label19.TabIndex = 18
		Me.Label19.Text = "Adresse der DFÜ - Instanz:"
		'
		'Label20
		'
		Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label20.Location = New System.Drawing.Point(24, 168)
		Me.Label20.Name = "Label20"
		Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label20.Size = New System.Drawing.Size(190, 17)
		Me.Label20.TabIndex = 20
		Me.Label20.Text = "CRC-Startwert:"
		'
		'Label10
		'
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(24, 120)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(190, 17)
		Me.Label10.TabIndex = 35
		Me.Label10.Text = "Adresse der Umwerterinstanz:"
		'
		'Label22
		'
		Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label22.Location = New System.Drawing.Point(24, 192)
		Me.Label22.Name = "Label22"
		Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label22.Size = New System.Drawing.Size(190, 17)
		Me.Label22.TabIndex = 37
		Me.Label22.Text = "Bus-Kennung:"
		'
		'txtzahaa
		'
		Me.txtzahaa.AcceptsReturn = True
		Me.txtzahaa.BackColor = System.Drawing.SystemColors.Window
		Me.txtzahaa.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtzahaa.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtzahaa.Location = New System.Drawing.Point(224, 72)
		Me.txtzahaa.MaxLength = 0
		Me.txtzahaa.Name = "txtzahaa"
		Me.txtzahaa.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtzahaa.Size = New System.Drawing.Size(113, 20)
		Me.txtzahaa.TabIndex = 12
		Me.txtzahaa.Tag = "ZAHAA_LR_CH"
		'
		'txtzahab
		'
		Me.txtzahab.AcceptsReturn = True
		Me.txtzahab.BackColor = System.Drawing.SystemColors.Window
		Me.txtzahab.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtzahab.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtzahab.Location = New System.Drawing.Point(224, 96)
		Me.txtzahab.MaxLength = 0
		Me.txtzahab.Name = "txtzahab"
		Me.txtzahab.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtzahab.Size = New System.Drawing.Size(113, 20)
		Me.txtzahab.TabIndex = 14
		Me.txtzahab.Tag = "ZAHAB_LR_CH"
		'
		'txtDSfGPassword
		'
		Me.txtDSfGPassword.AcceptsReturn = True
		Me.txtDSfGPassword.BackColor = System.Drawing.SystemColors.Window
		Me.txtDSfGPassword.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDSfGPassword.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDSfGPassword.Location = New System.Drawing.Point(224, 48)
		Me.txtDSfGPassword.MaxLength = 0
		Me.txtDSfGPassword.Name = "txtDSfGPassword"
		Me.txtDSfGPassword.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDSfGPassword.Size = New System.Drawing.Size(113, 20)
		Me.txtDSfGPassword.TabIndex = 16
		Me.txtDSfGPassword.Tag = "ZAHC_LR_CH"
		'
		'txtDFUInstanz
		'
		Me.txtDFUInstanz.AcceptsReturn = True
		Me.txtDFUInstanz.BackColor = System.Drawing.SystemColors.Menu
		Me.txtDFUInstanz.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDFUInstanz.Enabled = False
		Me.txtDFUInstanz.ForeColor = System.Drawing.SystemColors.GrayText
		Me.txtDFUInstanz.Location = New System.Drawing.Point(224, 144)
		Me.txtDFUInstanz.MaxLength = 0
		Me.txtDFUInstanz.Name = "txtDFUInstanz"
		Me.txtDFUInstanz.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDFUInstanz.Size = New System.Drawing.Size(25, 20)
		Me.txtDFUInstanz.TabIndex = 17
		Me.txtDFUInstanz.Text = "_"
		Me.txtDFUInstanz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtzahe
		'
		Me.txtzahe.AcceptsReturn = True
		Me.txtzahe.BackColor = System.Drawing.SystemColors.Window
		Me.txtzahe.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtzahe.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtzahe.Location = New System.Drawing.Point(224, 168)
		Me.txtzahe.MaxLength = 0
		Me.txtzahe.Name = "txtzahe"
		Me.txtzahe.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtzahe.Size = New System.Drawing.Size(57, 20)
		Me.txtzahe.TabIndex = 19
		Me.txtzahe.Tag = "ZAHE_LR_CH"
		'
		'frmHerst
		'
		Me.frmHerst.Controls.Add(Me.txtzahd)
		Me.frmHerst.Controls.Add(Me.Label21)
		Me.frmHerst.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frmHerst.Location = New System.Drawing.Point(8, 224)
		Me.frmHerst.Name = "frmHerst"
		Me.frmHerst.Padding = New System.Windows.Forms.Padding(0)
		Me.frmHerst.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frmHerst.Size = New System.Drawing.Size(209, 73)
		Me.frmHerst.TabIndex = 21
		Me.frmHerst.TabStop = False
		Me.frmHerst.Text = "Herstellerangaben"
		'
		'txtzahd
		'
		Me.txtzahd.AcceptsReturn = True
		Me.txtzahd.BackColor = System.Drawing.SystemColors.Window
		Me.txtzahd.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtzahd.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtzahd.Location = New System.Drawing.Point(168, 32)
		Me.txtzahd.MaxLength = 0
		Me.txtzahd.Name = "txtzahd"
		Me.txtzahd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtzahd.Size = New System.Drawing.Size(33, 20)
		Me.txtzahd.TabIndex = 24
		Me.txtzahd.Tag = "ZAHD_LR_CH"
		'
		'Label21
		'
		Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label21.Location = New System.Drawing.Point(10, 32)
		Me.Label21.Name = "Label21"
		Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label21.Size = New System.Drawing.Size(137, 20)
		Me.Label21.TabIndex = 23
		Me.Label21.Text = "Hersteller-Kennung:"
		Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'frmFreigabe
		'
		Me.frmFreigabe.Controls.Add(Me.chkZAHF)
		Me.frmFreigabe.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frmFreigabe.Location = New System.Drawing.Point(224, 224)
		Me.frmFreigabe.Name = "frmFreigabe"
		Me.frmFreigabe.Padding = New System.Windows.Forms.Padding(0)
		Me.frmFreigabe.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frmFreigabe.Size = New System.Drawing.Size(233, 73)
		Me.frmFreigabe.TabIndex = 22
		Me.frmFreigabe.TabStop = False
		Me.frmFreigabe.Text = "Freigabe"
		'
		'chkZAHF
		'
		Me.chkZAHF.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkZAHF.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkZAHF.Location = New System.Drawing.Point(16, 32)
		Me.chkZAHF.Name = "chkZAHF"
		Me.chkZAHF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkZAHF.Size = New System.Drawing.Size(201, 20)
		Me.chkZAHF.TabIndex = 25
		Me.chkZAHF.Tag = "ZAHF_LR_CH"
		Me.chkZAHF.Text = "DSfG-B Freigabe"
		Me.chkZAHF.UseVisualStyleBackColor = False
		'
		'txtUmwerterinstanz
		'
		Me.txtUmwerterinstanz.AcceptsReturn = True
		Me.txtUmwerterinstanz.BackColor = System.Drawing.SystemColors.Window
		Me.txtUmwerterinstanz.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtUmwerterinstanz.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtUmwerterinstanz.Location = New System.Drawing.Point(224, 120)
		Me.txtUmwerterinstanz.MaxLength = 0
		Me.txtUmwerterinstanz.Name = "txtUmwerterinstanz"
		Me.txtUmwerterinstanz.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtUmwerterinstanz.Size = New System.Drawing.Size(25, 20)
		Me.txtUmwerterinstanz.TabIndex = 36
		Me.txtUmwerterinstanz.Tag = "ZAHAC_LR_CH"
		'
		'txtzahb
		'
		Me.txtzahb.AcceptsReturn = True
		Me.txtzahb.BackColor = System.Drawing.SystemColors.Window
		Me.txtzahb.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtzahb.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtzahb.Location = New System.Drawing.Point(224, 192)
		Me.txtzahb.MaxLength = 0
		Me.txtzahb.Name = "txtzahb"
		Me.txtzahb.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtzahb.Size = New System.Drawing.Size(97, 20)
		Me.txtzahb.TabIndex = 38
		Me.txtzahb.Tag = "ZAHB_LR_CH"
		'
		'_COMTab_TabPage4
		'
		Me._COMTab_TabPage4.Controls.Add(Me.Panel1)
		Me._COMTab_TabPage4.Location = New System.Drawing.Point(4, 22)
		Me._COMTab_TabPage4.Name = "_COMTab_TabPage4"
		Me._COMTab_TabPage4.Size = New System.Drawing.Size(554, 738)
		Me._COMTab_TabPage4.TabIndex = 4
		Me._COMTab_TabPage4.Text = "Alarmeinstellungen"
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.gpSMSAufbau)
		Me.Panel1.Controls.Add(Me.gpAlarmModus)
		Me.Panel1.Location = New System.Drawing.Point(6, 4)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(520, 398)
		Me.Panel1.TabIndex = 41
		'
		'gpSMSAufbau
		'
		Me.gpSMSAufbau.Controls.Add(Me.txtSMSAufbau)
		Me.gpSMSAufbau.Controls.Add(Me._chkSMSAufbau_4)
		Me.gpSMSAufbau.Controls.Add(Me.txtKopfSMS)
		Me.gpSMSAufbau.Controls.Add(Me._chkSMSAufbau_2)
		Me.gpSMSAufbau.Controls.Add(Me.lblKopfSMS)
		Me.gpSMSAufbau.Controls.Add(Me._chkSMSAufbau_5)
		Me.gpSMSAufbau.Controls.Add(Me._chkSMSAufbau_3)
		Me.gpSMSAufbau.Controls.Add(Me._chkSMSAufbau_7)
		Me.gpSMSAufbau.Controls.Add(Me._chkSMSAufbau_1)
		Me.gpSMSAufbau.Controls.Add(Me._chkSMSAufbau_6)
		Me.gpSMSAufbau.Controls.Add(Me._chkSMSAufbau_0)
		Me.gpSMSAufbau.Location = New System.Drawing.Point(10, 157)
		Me.gpSMSAufbau.Name = "gpSMSAufbau"
		Me.gpSMSAufbau.Size = New System.Drawing.Size(489, 231)
		Me.gpSMSAufbau.TabIndex = 57
		Me.gpSMSAufbau.TabStop = False
		Me.gpSMSAufbau.Text = "Meldungsinhalt"
		'
		'txtSMSAufbau
		'
		Me.txtSMSAufbau.Location = New System.Drawing.Point(436, 53)
		Me.txtSMSAufbau.Name = "txtSMSAufbau"
		Me.txtSMSAufbau.Size = New System.Drawing.Size(45, 20)
		Me.txtSMSAufbau.TabIndex = 57
		Me.txtSMSAufbau.Tag = "ZBAHC_LR_CH"
		Me.txtSMSAufbau.Visible = False
		'
		'_chkSMSAufbau_4
		'
		Me._chkSMSAufbau_4.AutoSize = True
		Me._chkSMSAufbau_4.Location = New System.Drawing.Point(61, 126)
		Me._chkSMSAufbau_4.Name = "_chkSMSAufbau_4"
		Me._chkSMSAufbau_4.Size = New System.Drawing.Size(88, 17)
		Me._chkSMSAufbau_4.TabIndex = 56
		Me._chkSMSAufbau_4.Text = "Zählerstände"
		Me._chkSMSAufbau_4.UseVisualStyleBackColor = True
		'
		'txtKopfSMS
		'
		Me.txtKopfSMS.AcceptsReturn = True
		Me.txtKopfSMS.BackColor = System.Drawing.SystemColors.Window
		Me.txtKopfSMS.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtKopfSMS.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtKopfSMS.Location = New System.Drawing.Point(255, 23)
		Me.txtKopfSMS.MaxLength = 0
		Me.txtKopfSMS.Name = "txtKopfSMS"
		Me.txtKopfSMS.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtKopfSMS.Size = New System.Drawing.Size(226, 20)
		Me.txtKopfSMS.TabIndex = 41
		Me.txtKopfSMS.Tag = "ZBAHB_LR_CH"
		'
		'_chkSMSAufbau_2
		'
		Me._chkSMSAufbau_2.AutoSize = True
		Me._chkSMSAufbau_2.Location = New System.Drawing.Point(61, 79)
		Me._chkSMSAufbau_2.Name = "_chkSMSAufbau_2"
		Me._chkSMSAufbau_2.Size = New System.Drawing.Size(71, 17)
		Me._chkSMSAufbau_2.TabIndex = 49
		Me._chkSMSAufbau_2.Text = "Zeitpunkt"
		Me._chkSMSAufbau_2.UseVisualStyleBackColor = True
		'
		'lblKopfSMS
		'
		Me.lblKopfSMS.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblKopfSMS.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblKopfSMS.Location = New System.Drawing.Point(138, 27)
		Me.lblKopfSMS.Name = "lblKopfSMS"
		Me.lblKopfSMS.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblKopfSMS.Size = New System.Drawing.Size(108, 16)
		Me.lblKopfSMS.TabIndex = 45
		Me.lblKopfSMS.Text = "Kopfzeile:"
		'
		'_chkSMSAufbau_5
		'
		Me._chkSMSAufbau_5.AutoSize = True
		Me._chkSMSAufbau_5.Location = New System.Drawing.Point(61, 153)
		Me._chkSMSAufbau_5.Name = "_chkSMSAufbau_5"
		Me._chkSMSAufbau_5.Size = New System.Drawing.Size(81, 17)
		Me._chkSMSAufbau_5.TabIndex = 55
		Me._chkSMSAufbau_5.Text = "Druck-Wert"
		Me._chkSMSAufbau_5.UseVisualStyleBackColor = True
		'
		'_chkSMSAufbau_3
		'
		Me._chkSMSAufbau_3.AutoSize = True
		Me._chkSMSAufbau_3.Location = New System.Drawing.Point(61, 103)
		Me._chkSMSAufbau_3.Name = "_chkSMSAufbau_3"
		Me._chkSMSAufbau_3.Size = New System.Drawing.Size(89, 17)
		Me._chkSMSAufbau_3.TabIndex = 50
		Me._chkSMSAufbau_3.Text = "Meldungstext"
		Me._chkSMSAufbau_3.UseVisualStyleBackColor = True
		'
		'_chkSMSAufbau_7
		'
		Me._chkSMSAufbau_7.AutoSize = True
		Me._chkSMSAufbau_7.Location = New System.Drawing.Point(61, 203)
		Me._chkSMSAufbau_7.Name = "_chkSMSAufbau_7"
		Me._chkSMSAufbau_7.Size = New System.Drawing.Size(87, 17)
		Me._chkSMSAufbau_7.TabIndex = 54
		Me._chkSMSAufbau_7.Text = "Batterie-Kap."
		Me._chkSMSAufbau_7.UseVisualStyleBackColor = True
		'
		'_chkSMSAufbau_1
		'
		Me._chkSMSAufbau_1.AutoSize = True
		Me._chkSMSAufbau_1.Location = New System.Drawing.Point(61, 53)
		Me._chkSMSAufbau_1.Name = "_chkSMSAufbau_1"
		Me._chkSMSAufbau_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkSMSAufbau_1.Size = New System.Drawing.Size(101, 17)
		Me._chkSMSAufbau_1.TabIndex = 51
		Me._chkSMSAufbau_1.Text = "Station/Messort"
		Me._chkSMSAufbau_1.UseVisualStyleBackColor = True
		'
		'_chkSMSAufbau_6
		'
		Me._chkSMSAufbau_6.AutoSize = True
		Me._chkSMSAufbau_6.Location = New System.Drawing.Point(61, 179)
		Me._chkSMSAufbau_6.Name = "_chkSMSAufbau_6"
		Me._chkSMSAufbau_6.Size = New System.Drawing.Size(82, 17)
		Me._chkSMSAufbau_6.TabIndex = 53
		Me._chkSMSAufbau_6.Text = "Temp.-Wert"
		Me._chkSMSAufbau_6.UseVisualStyleBackColor = True
		'
		'_chkSMSAufbau_0
		'
		Me._chkSMSAufbau_0.AutoSize = True
		Me._chkSMSAufbau_0.Location = New System.Drawing.Point(61, 26)
		Me._chkSMSAufbau_0.Name = "_chkSMSAufbau_0"
		Me._chkSMSAufbau_0.Size = New System.Drawing.Size(69, 17)
		Me._chkSMSAufbau_0.TabIndex = 52
		Me._chkSMSAufbau_0.Text = "Kopfzeile"
		Me._chkSMSAufbau_0.UseVisualStyleBackColor = True
		'
		'gpAlarmModus
		'
		Me.gpAlarmModus.Controls.Add(Me.lAlarmAuslöser)
		Me.gpAlarmModus.Controls.Add(Me.lAlarmZiel)
		Me.gpAlarmModus.Controls.Add(Me.txtAlarmModus)
		Me.gpAlarmModus.Controls.Add(Me.lblModemZiel)
		Me.gpAlarmModus.Controls.Add(Me.txtModemZiel)
		Me.gpAlarmModus.Controls.Add(Me._chkAlarmModus_2)
		Me.gpAlarmModus.Controls.Add(Me._chkAlarmModus_3)
		Me.gpAlarmModus.Controls.Add(Me._chkAlarmModus_0)
		Me.gpAlarmModus.Controls.Add(Me.lblSMSZiel)
		Me.gpAlarmModus.Controls.Add(Me.txtSMSZiel)
		Me.gpAlarmModus.Controls.Add(Me._chkAlarmModus_1)
		Me.gpAlarmModus.Location = New System.Drawing.Point(10, 11)
		Me.gpAlarmModus.Name = "gpAlarmModus"
		Me.gpAlarmModus.Size = New System.Drawing.Size(489, 140)
		Me.gpAlarmModus.TabIndex = 0
		Me.gpAlarmModus.TabStop = False
		Me.gpAlarmModus.Text = "Alarm-Modus"
		'
		'lAlarmAuslöser
		'
		Me.lAlarmAuslöser.AutoSize = True
		Me.lAlarmAuslöser.Location = New System.Drawing.Point(6, 92)
		Me.lAlarmAuslöser.Name = "lAlarmAuslöser"
		Me.lAlarmAuslöser.Size = New System.Drawing.Size(50, 13)
		Me.lAlarmAuslöser.TabIndex = 57
		Me.lAlarmAuslöser.Text = "Auslöser:"
		'
		'lAlarmZiel
		'
		Me.lAlarmZiel.AutoSize = True
		Me.lAlarmZiel.Location = New System.Drawing.Point(6, 25)
		Me.lAlarmZiel.Name = "lAlarmZiel"
		Me.lAlarmZiel.Size = New System.Drawing.Size(27, 13)
		Me.lAlarmZiel.TabIndex = 56
		Me.lAlarmZiel.Text = "Ziel:"
		'
		'txtAlarmModus
		'
		Me.txtAlarmModus.Location = New System.Drawing.Point(431, 75)
		Me.txtAlarmModus.Name = "txtAlarmModus"
		Me.txtAlarmModus.Size = New System.Drawing.Size(49, 20)
		Me.txtAlarmModus.TabIndex = 55
		Me.txtAlarmModus.Tag = "ZBAO_LR_CH"
		Me.txtAlarmModus.Visible = False
		'
		'lblModemZiel
		'
		Me.lblModemZiel.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblModemZiel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblModemZiel.Location = New System.Drawing.Point(140, 51)
		Me.lblModemZiel.Name = "lblModemZiel"
		Me.lblModemZiel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblModemZiel.Size = New System.Drawing.Size(108, 16)
		Me.lblModemZiel.TabIndex = 54
		Me.lblModemZiel.Text = "Tel-Nr. Modem-Ziel:"
		'
		'txtModemZiel
		'
		Me.txtModemZiel.AcceptsReturn = True
		Me.txtModemZiel.BackColor = System.Drawing.SystemColors.Window
		Me.txtModemZiel.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtModemZiel.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtModemZiel.Location = New System.Drawing.Point(254, 48)
		Me.txtModemZiel.MaxLength = 0
		Me.txtModemZiel.Name = "txtModemZiel"
		Me.txtModemZiel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtModemZiel.Size = New System.Drawing.Size(226, 20)
		Me.txtModemZiel.TabIndex = 6
		Me.txtModemZiel.Tag = "ZBAF_LR_CH"
		'
		'_chkAlarmModus_2
		'
		Me._chkAlarmModus_2.AutoSize = True
		Me._chkAlarmModus_2.Location = New System.Drawing.Point(61, 91)
		Me._chkAlarmModus_2.Name = "_chkAlarmModus_2"
		Me._chkAlarmModus_2.Size = New System.Drawing.Size(90, 17)
		Me._chkAlarmModus_2.TabIndex = 2
		Me._chkAlarmModus_2.Text = "Druck/Temp."
		Me._chkAlarmModus_2.UseVisualStyleBackColor = True
		'
		'_chkAlarmModus_3
		'
		Me._chkAlarmModus_3.AutoSize = True
		Me._chkAlarmModus_3.Location = New System.Drawing.Point(61, 114)
		Me._chkAlarmModus_3.Name = "_chkAlarmModus_3"
		Me._chkAlarmModus_3.Size = New System.Drawing.Size(88, 17)
		Me._chkAlarmModus_3.TabIndex = 3
		Me._chkAlarmModus_3.Text = "Batterie < 5%"
		Me._chkAlarmModus_3.UseVisualStyleBackColor = True
		'
		'_chkAlarmModus_0
		'
		Me._chkAlarmModus_0.AutoSize = True
		Me._chkAlarmModus_0.Location = New System.Drawing.Point(61, 24)
		Me._chkAlarmModus_0.Name = "_chkAlarmModus_0"
		Me._chkAlarmModus_0.Size = New System.Drawing.Size(49, 17)
		Me._chkAlarmModus_0.TabIndex = 5
		Me._chkAlarmModus_0.Text = "SMS"
		Me._chkAlarmModus_0.UseVisualStyleBackColor = True
		'
		'lblSMSZiel
		'
		Me.lblSMSZiel.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSMSZiel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSMSZiel.Location = New System.Drawing.Point(140, 25)
		Me.lblSMSZiel.Name = "lblSMSZiel"
		Me.lblSMSZiel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSMSZiel.Size = New System.Drawing.Size(91, 11)
		Me.lblSMSZiel.TabIndex = 46
		Me.lblSMSZiel.Text = "Tel-Nr. SMS-Ziel:"
		'
		'txtSMSZiel
		'
		Me.txtSMSZiel.AcceptsReturn = True
		Me.txtSMSZiel.BackColor = System.Drawing.SystemColors.Window
		Me.txtSMSZiel.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSMSZiel.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSMSZiel.Location = New System.Drawing.Point(254, 22)
		Me.txtSMSZiel.MaxLength = 0
		Me.txtSMSZiel.Name = "txtSMSZiel"
		Me.txtSMSZiel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSMSZiel.Size = New System.Drawing.Size(226, 20)
		Me.txtSMSZiel.TabIndex = 42
		Me.txtSMSZiel.Tag = "ZBAHA_LR_CH"
		'
		'_chkAlarmModus_1
		'
		Me._chkAlarmModus_1.AutoSize = True
		Me._chkAlarmModus_1.Location = New System.Drawing.Point(61, 50)
		Me._chkAlarmModus_1.Name = "_chkAlarmModus_1"
		Me._chkAlarmModus_1.Size = New System.Drawing.Size(61, 17)
		Me._chkAlarmModus_1.TabIndex = 4
		Me._chkAlarmModus_1.Text = "Modem"
		Me._chkAlarmModus_1.UseVisualStyleBackColor = True
		'
		'pnlBtn
		'
		Me.pnlBtn.BackColor = System.Drawing.Color.Transparent
		Me.pnlBtn.Controls.Add(Me.cmdRead)
		Me.pnlBtn.Controls.Add(Me.cmdClose)
		Me.pnlBtn.Controls.Add(Me.cmdWriteImpulswerte)
		Me.pnlBtn.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.pnlBtn.Location = New System.Drawing.Point(10, 797)
		Me.pnlBtn.Name = "pnlBtn"
		Me.pnlBtn.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
		Me.pnlBtn.Size = New System.Drawing.Size(572, 35)
		Me.pnlBtn.TabIndex = 6
		'
		'_txtGPRSTranshour_2
		'
		Me._txtGPRSTranshour_2.AcceptsReturn = True
		Me._txtGPRSTranshour_2.BackColor = System.Drawing.SystemColors.Window
		Me._txtGPRSTranshour_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtGPRSTranshour_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtGPRSTranshour_2.Location = New System.Drawing.Point(69, 2)
		Me._txtGPRSTranshour_2.MaxLength = 2
		Me._txtGPRSTranshour_2.Name = "_txtGPRSTranshour_2"
		Me._txtGPRSTranshour_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtGPRSTranshour_2.Size = New System.Drawing.Size(25, 20)
		Me._txtGPRSTranshour_2.TabIndex = 79
		'
		'frmDFU
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(592, 842)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.pnlBtn)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(-1, 18)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmDFU"
		Me.Padding = New System.Windows.Forms.Padding(10)
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "DFÜ - Datenübertragung, Schnittstellen"
		Me.ToolTip1.SetToolTip(Me, "Für diese Funktion benötigen Sie eine Lizenz!")
		Me.frmDurchleitung.ResumeLayout(False)
		Me.frmDurchleitung.PerformLayout()
		Me.Frame1.ResumeLayout(False)
		Me.COMTab.ResumeLayout(False)
		Me._COMTab_TabPage0.ResumeLayout(False)
		Me._COMTab_TabPage0.PerformLayout()
		Me.frmMeldungen.ResumeLayout(False)
		Me.frmModem.ResumeLayout(False)
		Me.frmPullParameter.ResumeLayout(False)
		Me.frmPullParameter.PerformLayout()
		Me.frmPushParameter.ResumeLayout(False)
		Me.frmPushParameter.PerformLayout()
		Me.pnlTranshour.ResumeLayout(False)
		Me.pnlTranshour.PerformLayout()
		Me.frmVerbindungsModus.ResumeLayout(False)
		Me.frmVerbindungsModus.PerformLayout()
		Me.frmEthernet.ResumeLayout(False)
		Me.frmEthernet.PerformLayout()
		Me.frmLTEParameter.ResumeLayout(False)
		Me.frmLTEParameter.PerformLayout()
		Me.frmProvider.ResumeLayout(False)
		Me.frmProvider.PerformLayout()
		Me.frmInitialisierung.ResumeLayout(False)
		Me.frmInitialisierung.PerformLayout()
		Me.frmSchnittstelle.ResumeLayout(False)
		Me.frmSchnittstelle.PerformLayout()
		Me._COMTab_TabPage1.ResumeLayout(False)
		Me.frmM_BUS.ResumeLayout(False)
		Me.frmM_BUS.PerformLayout()
		Me.frmSchnittstelle2.ResumeLayout(False)
		Me.frmSchnittstelle2.PerformLayout()
		Me._COMTab_TabPage2.ResumeLayout(False)
		Me._COMTab_TabPage2.PerformLayout()
		Me._COMTab_TabPage3.ResumeLayout(False)
		Me._COMTab_TabPage3.PerformLayout()
		Me.frmHerst.ResumeLayout(False)
		Me.frmHerst.PerformLayout()
		Me.frmFreigabe.ResumeLayout(False)
		Me._COMTab_TabPage4.ResumeLayout(False)
		Me.Panel1.ResumeLayout(False)
		Me.gpSMSAufbau.ResumeLayout(False)
		Me.gpSMSAufbau.PerformLayout()
		Me.gpAlarmModus.ResumeLayout(False)
		Me.gpAlarmModus.PerformLayout()
		Me.pnlBtn.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class
