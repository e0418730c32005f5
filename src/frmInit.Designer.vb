<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmInit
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
	Public WithEvents txtZeitfenster As System.Windows.Forms.TextBox
	Public WithEvents _ChkButton_14 As System.Windows.Forms.CheckBox
	Public WithEvents txtTSensID As System.Windows.Forms.TextBox
	Public WithEvents _ChkButton_15 As System.Windows.Forms.CheckBox
	Public WithEvents _ChkButton_16 As System.Windows.Forms.CheckBox
	Public WithEvents TxtTmin As System.Windows.Forms.TextBox
	Public WithEvents TxtTMax As System.Windows.Forms.TextBox
	Public WithEvents _ChkButton_17 As System.Windows.Forms.CheckBox
	Public WithEvents TxtPSensID As System.Windows.Forms.TextBox
	Public WithEvents _ChkButton_19 As System.Windows.Forms.CheckBox
	Public WithEvents TxtPMax As System.Windows.Forms.TextBox
	Public WithEvents TxtPMin As System.Windows.Forms.TextBox
	Public WithEvents _ChkButton_18 As System.Windows.Forms.CheckBox
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents Label17 As System.Windows.Forms.Label
	Public WithEvents Label18 As System.Windows.Forms.Label
	Public WithEvents Label19 As System.Windows.Forms.Label
	Public WithEvents FrmDruckTemp As System.Windows.Forms.GroupBox
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents cmdInit As System.Windows.Forms.Button
	Public WithEvents _Chk_3 As System.Windows.Forms.CheckBox
	Public WithEvents _Chk_2 As System.Windows.Forms.CheckBox
	Public WithEvents _Chk_1 As System.Windows.Forms.CheckBox
	Public WithEvents _Chk_6 As System.Windows.Forms.CheckBox
	Public WithEvents chkSyncDateTime As System.Windows.Forms.CheckBox
	Public WithEvents _Chk_4 As System.Windows.Forms.CheckBox
	Public WithEvents _Chk_5 As System.Windows.Forms.CheckBox
	Public WithEvents chkCounter0 As System.Windows.Forms.CheckBox
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents cboSchnittstellentyp As System.Windows.Forms.ComboBox
	Public WithEvents txtMessort As System.Windows.Forms.TextBox
	Public WithEvents txtFabriknummer As System.Windows.Forms.TextBox
	Public WithEvents cboVersorgung As System.Windows.Forms.ComboBox
	Public WithEvents txtBJ As System.Windows.Forms.TextBox
	Public WithEvents txtPlatinennummer As System.Windows.Forms.TextBox
	Public WithEvents cmdZeitfenster As System.Windows.Forms.Button
	Public WithEvents _ChkButton_1 As System.Windows.Forms.CheckBox
	Public WithEvents _ChkButton_2 As System.Windows.Forms.CheckBox
	Public WithEvents _ChkButton_4 As System.Windows.Forms.CheckBox
	Public WithEvents _ChkButton_5 As System.Windows.Forms.CheckBox
	Public WithEvents _ChkButton_6 As System.Windows.Forms.CheckBox
	Public WithEvents _ChkButton_3 As System.Windows.Forms.CheckBox
	Public WithEvents _ChkButton_7 As System.Windows.Forms.CheckBox
	Public WithEvents _ChkButton_0 As System.Windows.Forms.CheckBox
	Public WithEvents txtKundennummerVALSARIX As System.Windows.Forms.TextBox
	Public WithEvents _ChkButton_8 As System.Windows.Forms.CheckBox
	Public WithEvents txtKundennummerMELRAVEX As System.Windows.Forms.TextBox
	Public WithEvents _ChkButton_9 As System.Windows.Forms.CheckBox
	Public WithEvents txtTarifnummer As System.Windows.Forms.TextBox
	Public WithEvents _ChkButton_10 As System.Windows.Forms.CheckBox
	Public WithEvents txtMSP1 As System.Windows.Forms.TextBox
	Public WithEvents _ChkButton_11 As System.Windows.Forms.CheckBox
	Public WithEvents txtMSP2 As System.Windows.Forms.TextBox
	Public WithEvents _ChkButton_12 As System.Windows.Forms.CheckBox
	Public WithEvents txtMSP3 As System.Windows.Forms.TextBox
	Public WithEvents _ChkButton_13 As System.Windows.Forms.CheckBox
	Public WithEvents txtMSP4 As System.Windows.Forms.TextBox
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents cmdRead As System.Windows.Forms.Button
	Public WithEvents txtFilenameParameterSet As System.Windows.Forms.TextBox
	Public WithEvents cmdLoadParameterSet As System.Windows.Forms.Button
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents Frame4 As System.Windows.Forms.Panel
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInit))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.txtZeitfenster = New System.Windows.Forms.TextBox()
		Me.Frame4 = New System.Windows.Forms.Panel()
		Me.Frame1 = New System.Windows.Forms.GroupBox()
		Me._Chk_3 = New System.Windows.Forms.CheckBox()
		Me._Chk_2 = New System.Windows.Forms.CheckBox()
		Me._Chk_1 = New System.Windows.Forms.CheckBox()
		Me._Chk_6 = New System.Windows.Forms.CheckBox()
		Me.chkSyncDateTime = New System.Windows.Forms.CheckBox()
		Me._Chk_4 = New System.Windows.Forms.CheckBox()
		Me._Chk_5 = New System.Windows.Forms.CheckBox()
		Me.chkCounter0 = New System.Windows.Forms.CheckBox()
		Me.Panel24 = New System.Windows.Forms.Panel()
		Me.FrmDruckTemp = New System.Windows.Forms.GroupBox()
		Me.Panel17 = New System.Windows.Forms.Panel()
		Me.TxtPMin = New System.Windows.Forms.TextBox()
		Me._ChkButton_18 = New System.Windows.Forms.CheckBox()
		Me.Label19 = New System.Windows.Forms.Label()
		Me.Panel19 = New System.Windows.Forms.Panel()
		Me.TxtPMax = New System.Windows.Forms.TextBox()
		Me._ChkButton_19 = New System.Windows.Forms.CheckBox()
		Me.Panel16 = New System.Windows.Forms.Panel()
		Me.TxtPSensID = New System.Windows.Forms.TextBox()
		Me._ChkButton_17 = New System.Windows.Forms.CheckBox()
		Me.Label18 = New System.Windows.Forms.Label()
		Me.Panel15 = New System.Windows.Forms.Panel()
		Me.TxtTmin = New System.Windows.Forms.TextBox()
		Me._ChkButton_15 = New System.Windows.Forms.CheckBox()
		Me.Label17 = New System.Windows.Forms.Label()
		Me.Panel18 = New System.Windows.Forms.Panel()
		Me.TxtTMax = New System.Windows.Forms.TextBox()
		Me._ChkButton_16 = New System.Windows.Forms.CheckBox()
		Me.Panel14 = New System.Windows.Forms.Panel()
		Me.txtTSensID = New System.Windows.Forms.TextBox()
		Me._ChkButton_14 = New System.Windows.Forms.CheckBox()
		Me.Label16 = New System.Windows.Forms.Label()
		Me.Panel23 = New System.Windows.Forms.Panel()
		Me.Frame2 = New System.Windows.Forms.GroupBox()
		Me.Panel13 = New System.Windows.Forms.Panel()
		Me.txtPlatinennummer = New System.Windows.Forms.TextBox()
		Me._ChkButton_6 = New System.Windows.Forms.CheckBox()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Panel12 = New System.Windows.Forms.Panel()
		Me.cboVersorgung = New System.Windows.Forms.ComboBox()
		Me._ChkButton_5 = New System.Windows.Forms.CheckBox()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.Panel11 = New System.Windows.Forms.Panel()
		Me.cboSchnittstellentyp = New System.Windows.Forms.ComboBox()
		Me._ChkButton_4 = New System.Windows.Forms.CheckBox()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.Panel20 = New System.Windows.Forms.Panel()
		Me.cmdZeitfenster = New System.Windows.Forms.Button()
		Me._ChkButton_7 = New System.Windows.Forms.CheckBox()
		Me.Panel10 = New System.Windows.Forms.Panel()
		Me.txtMSP4 = New System.Windows.Forms.TextBox()
		Me._ChkButton_13 = New System.Windows.Forms.CheckBox()
		Me.Label15 = New System.Windows.Forms.Label()
		Me.Panel9 = New System.Windows.Forms.Panel()
		Me.txtMSP3 = New System.Windows.Forms.TextBox()
		Me._ChkButton_12 = New System.Windows.Forms.CheckBox()
		Me.Label14 = New System.Windows.Forms.Label()
		Me.Panel8 = New System.Windows.Forms.Panel()
		Me.txtMSP2 = New System.Windows.Forms.TextBox()
		Me._ChkButton_11 = New System.Windows.Forms.CheckBox()
		Me.Label13 = New System.Windows.Forms.Label()
		Me.Panel7 = New System.Windows.Forms.Panel()
		Me.txtMSP1 = New System.Windows.Forms.TextBox()
		Me._ChkButton_10 = New System.Windows.Forms.CheckBox()
		Me.Label12 = New System.Windows.Forms.Label()
		Me.Panel6 = New System.Windows.Forms.Panel()
		Me.txtTarifnummer = New System.Windows.Forms.TextBox()
		Me._ChkButton_9 = New System.Windows.Forms.CheckBox()
		Me.Label11 = New System.Windows.Forms.Label()
		Me.Panel5 = New System.Windows.Forms.Panel()
		Me.txtKundennummerMELRAVEX = New System.Windows.Forms.TextBox()
		Me._ChkButton_8 = New System.Windows.Forms.CheckBox()
		Me.Label10 = New System.Windows.Forms.Label()
		Me.Panel4 = New System.Windows.Forms.Panel()
		Me.txtKundennummerVALSARIX = New System.Windows.Forms.TextBox()
		Me._ChkButton_0 = New System.Windows.Forms.CheckBox()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.Panel3 = New System.Windows.Forms.Panel()
		Me.txtMessort = New System.Windows.Forms.TextBox()
		Me._ChkButton_2 = New System.Windows.Forms.CheckBox()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Panel2 = New System.Windows.Forms.Panel()
		Me.txtBJ = New System.Windows.Forms.TextBox()
		Me._ChkButton_3 = New System.Windows.Forms.CheckBox()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.txtFabriknummer = New System.Windows.Forms.TextBox()
		Me._ChkButton_1 = New System.Windows.Forms.CheckBox()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Panel22 = New System.Windows.Forms.Panel()
		Me.Frame3 = New System.Windows.Forms.GroupBox()
		Me.Panel21 = New System.Windows.Forms.Panel()
		Me.txtFilenameParameterSet = New System.Windows.Forms.TextBox()
		Me.cmdLoadParameterSet = New System.Windows.Forms.Button()
		Me.cmdClose = New System.Windows.Forms.Button()
		Me.cmdInit = New System.Windows.Forms.Button()
		Me.cmdRead = New System.Windows.Forms.Button()
		Me.Frame4.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.FrmDruckTemp.SuspendLayout()
		Me.Panel17.SuspendLayout()
		Me.Panel19.SuspendLayout()
		Me.Panel16.SuspendLayout()
		Me.Panel15.SuspendLayout()
		Me.Panel18.SuspendLayout()
		Me.Panel14.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Panel13.SuspendLayout()
		Me.Panel12.SuspendLayout()
		Me.Panel11.SuspendLayout()
		Me.Panel20.SuspendLayout()
		Me.Panel10.SuspendLayout()
		Me.Panel9.SuspendLayout()
		Me.Panel8.SuspendLayout()
		Me.Panel7.SuspendLayout()
		Me.Panel6.SuspendLayout()
		Me.Panel5.SuspendLayout()
		Me.Panel4.SuspendLayout()
		Me.Panel3.SuspendLayout()
		Me.Panel2.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.Panel21.SuspendLayout()
		Me.SuspendLayout()
		'
		'txtZeitfenster
		'
		Me.txtZeitfenster.AcceptsReturn = True
		Me.txtZeitfenster.BackColor = System.Drawing.Color.White
		Me.txtZeitfenster.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtZeitfenster.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtZeitfenster.Location = New System.Drawing.Point(118, 1)
		Me.txtZeitfenster.MaxLength = 0
		Me.txtZeitfenster.Name = "txtZeitfenster"
		Me.txtZeitfenster.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtZeitfenster.Size = New System.Drawing.Size(15, 20)
		Me.txtZeitfenster.TabIndex = 58
		Me.txtZeitfenster.Tag = "ZBAJ_LR_CR"
		Me.txtZeitfenster.Visible = False
		'
		'Frame4
		'
		Me.Frame4.AutoScroll = True
		Me.Frame4.BackColor = System.Drawing.Color.Transparent
		Me.Frame4.Controls.Add(Me.Frame1)
		Me.Frame4.Controls.Add(Me.Panel24)
		Me.Frame4.Controls.Add(Me.FrmDruckTemp)
		Me.Frame4.Controls.Add(Me.Panel23)
		Me.Frame4.Controls.Add(Me.Frame2)
		Me.Frame4.Controls.Add(Me.Panel22)
		Me.Frame4.Controls.Add(Me.Frame3)
		Me.Frame4.Controls.Add(Me.cmdClose)
		Me.frame4.Controls.Add(Me.cmdInit)
		Me.frame4.Controls.Add(Me.cmdRead)
		Me.frame4.Cursor = System.Windows.Forms.Cursors.Default
		Me.frame4.Dock = System.Windows.Forms.DockStyle.Left
		Me.frame4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frame4.Location = New System.Drawing.Point(10, 10)
		Me.frame4.Name = "Frame4"
		Me.frame4.Padding = New System.Windows.Forms.Padding(5)
		Me.frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frame4.Size = New System.Drawing.Size(524, 701)
		Me.frame4.TabIndex = 1
		Me.frame4.Text = "Frame4"
		'
		'Frame1
		'
		Me.Frame1.Controls.Add(Me._Chk_3)
		Me.Frame1.Controls.Add(Me._Chk_2)
		Me.Frame1.Controls.Add(Me._Chk_1)
		Me.Frame1.Controls.Add(Me._Chk_6)
		Me.Frame1.Controls.Add(Me.chkSyncDateTime)
		Me.Frame1.Controls.Add(Me._Chk_4)
		Me.Frame1.Controls.Add(Me._Chk_5)
		Me.Frame1.Controls.Add(Me.chkCounter0)
		Me.Frame1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(5, 539)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(514, 121)
		Me.Frame1.TabIndex = 48
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "weitere Funktionen, die ausgeführt werden sollen"
		'
		'_Chk_3
		'
		Me._Chk_3.Checked = True
		Me._Chk_3.CheckState = System.Windows.Forms.CheckState.Checked
		Me._Chk_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Chk_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Chk_3.Location = New System.Drawing.Point(256, 24)
		Me._Chk_3.Name = "_Chk_3"
		Me._Chk_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Chk_3.Size = New System.Drawing.Size(225, 17)
		Me._Chk_3.TabIndex = 59
		Me._Chk_3.Tag = "BATCHANGE"
		Me._Chk_3.Text = "&Batteriewechsel ausführen"
		Me._Chk_3.UseVisualStyleBackColor = False
		'
		'_Chk_2
		'
		Me._Chk_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Chk_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Chk_2.Location = New System.Drawing.Point(16, 96)
		Me._Chk_2.Name = "_Chk_2"
		Me._Chk_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Chk_2.Size = New System.Drawing.Size(225, 17)
		Me._Chk_2.TabIndex = 55
		Me._Chk_2.Tag = "FLASHTEST"
		Me._Chk_2.Text = "&Flash-Diagnose durchführen"
		Me._Chk_2.UseVisualStyleBackColor = False
		'
		'_Chk_1
		'
		Me._Chk_1.Checked = True
		Me._Chk_1.CheckState = System.Windows.Forms.CheckState.Checked
		Me._Chk_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Chk_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Chk_1.Location = New System.Drawing.Point(16, 72)
		Me._Chk_1.Name = "_Chk_1"
		Me._Chk_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Chk_1.Size = New System.Drawing.Size(225, 17)
		Me._Chk_1.TabIndex = 54
		Me._Chk_1.Tag = "DELMEMORY"
		Me._Chk_1.Text = "&Speicher löschen"
		Me._Chk_1.UseVisualStyleBackColor = False
		'
		'_Chk_6
		'
		Me._Chk_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Chk_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Chk_6.Location = New System.Drawing.Point(256, 96)
		Me._Chk_6.Name = "_Chk_6"
		Me._Chk_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Chk_6.Size = New System.Drawing.Size(225, 17)
		Me._Chk_6.TabIndex = 53
		Me._Chk_6.Tag = "DELEICHLOG"
		Me._Chk_6.Text = "&Eichplichtiges Logbuch löschen"
		Me._Chk_6.UseVisualStyleBackColor = False
		'
		'chkSyncDateTime
		'
		Me.chkSyncDateTime.Checked = True
		Me.chkSyncDateTime.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkSyncDateTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkSyncDateTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSyncDateTime.Location = New System.Drawing.Point(16, 24)
		Me.chkSyncDateTime.Name = "chkSyncDateTime"
		Me.chkSyncDateTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkSyncDateTime.Size = New System.Drawing.Size(225, 17)
		Me.chkSyncDateTime.TabIndex = 52
		Me.chkSyncDateTime.Text = "&Uhrzeit mit PC-Zeit synchronisieren"
		Me.chkSyncDateTime.UseVisualStyleBackColor = False
		'
		'_Chk_4
		'
		Me._Chk_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Chk_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Chk_4.Location = New System.Drawing.Point(256, 48)
		Me._Chk_4.Name = "_Chk_4"
		Me._Chk_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Chk_4.Size = New System.Drawing.Size(225, 17)
		Me._Chk_4.TabIndex = 51
		Me._Chk_4.Tag = "TESTRAM"
		Me._Chk_4.Text = "&RAM-Test durchführen"
		Me._Chk_4.UseVisualStyleBackColor = False
		'
		'_Chk_5
		'
		Me._Chk_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Chk_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Chk_5.Location = New System.Drawing.Point(256, 72)
		Me._Chk_5.Name = "_Chk_5"
		Me._Chk_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Chk_5.Size = New System.Drawing.Size(225, 17)
		Me._Chk_5.TabIndex = 50
		Me._Chk_5.Tag = "DELNICHTEICHLOGBUCH"
		Me._Chk_5.Text = "&Nichteichplichtiges Logbuch löschen"
		Me._Chk_5.UseVisualStyleBackColor = False
		'
		'chkCounter0
		'
		Me.chkCounter0.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkCounter0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkCounter0.Location = New System.Drawing.Point(16, 48)
		Me.chkCounter0.Name = "chkCounter0"
		Me.chkCounter0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkCounter0.Size = New System.Drawing.Size(225, 17)
		Me.chkCounter0.TabIndex = 49
		Me.chkCounter0.Tag = "DELMEMORY"
		Me.chkCounter0.Text = "Alle &Zählerstände 0 setzen"
		Me.chkCounter0.UseVisualStyleBackColor = False
		'
		'Panel24
		'
		Me.Panel24.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel24.Location = New System.Drawing.Point(5, 534)
		Me.Panel24.Name = "Panel24"
		Me.Panel24.Size = New System.Drawing.Size(514, 5)
		Me.Panel24.TabIndex = 63
		'
		'FrmDruckTemp
		'
		Me.FrmDruckTemp.AutoSize = True
		Me.FrmDruckTemp.Controls.Add(Me.Panel17)
		Me.FrmDruckTemp.Controls.Add(Me.Panel16)
		Me.FrmDruckTemp.Controls.Add(Me.Panel15)
		Me.FrmDruckTemp.Controls.Add(Me.Panel14)
		Me.FrmDruckTemp.Dock = System.Windows.Forms.DockStyle.Top
		Me.FrmDruckTemp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FrmDruckTemp.Location = New System.Drawing.Point(5, 411)
		Me.FrmDruckTemp.Name = "FrmDruckTemp"
		Me.FrmDruckTemp.Padding = New System.Windows.Forms.Padding(5)
		Me.FrmDruckTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FrmDruckTemp.Size = New System.Drawing.Size(514, 123)
		Me.FrmDruckTemp.TabIndex = 60
		Me.FrmDruckTemp.TabStop = False
		Me.FrmDruckTemp.Text = "Druck/Temp-Parameter"
		'
		'Panel17
		'
		Me.Panel17.Controls.Add(Me.TxtPMin)
		Me.Panel17.Controls.Add(Me._ChkButton_18)
		Me.Panel17.Controls.Add(Me.Label19)
		Me.Panel17.Controls.Add(Me.Panel19)
		Me.Panel17.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel17.Location = New System.Drawing.Point(5, 93)
		Me.Panel17.Name = "Panel17"
		Me.Panel17.Padding = New System.Windows.Forms.Padding(2)
		Me.Panel17.Size = New System.Drawing.Size(504, 25)
		Me.Panel17.TabIndex = 60
		'
		'TxtPMin
		'
		Me.TxtPMin.AcceptsReturn = True
		Me.TxtPMin.BackColor = System.Drawing.SystemColors.Window
		Me.TxtPMin.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtPMin.Dock = System.Windows.Forms.DockStyle.Right
		Me.TxtPMin.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtPMin.Location = New System.Drawing.Point(237, 2)
		Me.TxtPMin.MaxLength = 0
		Me.TxtPMin.Name = "TxtPMin"
		Me.TxtPMin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtPMin.Size = New System.Drawing.Size(121, 20)
		Me.TxtPMin.TabIndex = 63
		Me.TxtPMin.Tag = "ZJBD_LR_CR"
		'
		'_ChkButton_18
		'
		Me._ChkButton_18.Cursor = System.Windows.Forms.Cursors.Default
		Me._ChkButton_18.Dock = System.Windows.Forms.DockStyle.Left
		Me._ChkButton_18.ForeColor = System.Drawing.SystemColors.ControlText
		Me._ChkButton_18.Location = New System.Drawing.Point(202, 2)
		Me._ChkButton_18.Name = "_ChkButton_18"
		Me._ChkButton_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ChkButton_18.Size = New System.Drawing.Size(17, 21)
		Me._ChkButton_18.TabIndex = 62
		Me._ChkButton_18.Tag = "CHK_ZJBD"
		Me._ChkButton_18.Text = "Check1"
		Me._ChkButton_18.UseVisualStyleBackColor = False
		'
		'Label19
		'
		Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label19.Dock = System.Windows.Forms.DockStyle.Left
		Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label19.Location = New System.Drawing.Point(2, 2)
		Me.Label19.Name = "Label19"
		Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label19.Size = New System.Drawing.Size(200, 21)
		Me.Label19.TabIndex = 61
		Me.Label19.Text = "P-Min  (zjbd)  /  P-Max ( zjbc):"
		Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Panel19
		'
		Me.Panel19.Controls.Add(Me.TxtPMax)
		Me.Panel19.Controls.Add(Me._ChkButton_19)
		Me.Panel19.Dock = System.Windows.Forms.DockStyle.Right
		Me.Panel19.Location = New System.Drawing.Point(358, 2)
		Me.Panel19.Name = "Panel19"
		Me.Panel19.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
		Me.Panel19.Size = New System.Drawing.Size(144, 21)
		Me.Panel19.TabIndex = 60
		'
		'TxtPMax
		'
		Me.TxtPMax.AcceptsReturn = True
		Me.TxtPMax.BackColor = System.Drawing.SystemColors.Window
		Me.TxtPMax.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtPMax.Dock = System.Windows.Forms.DockStyle.Right
		Me.TxtPMax.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtPMax.Location = New System.Drawing.Point(31, 0)
		Me.TxtPMax.MaxLength = 0
		Me.TxtPMax.Name = "TxtPMax"
		Me.TxtPMax.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtPMax.Size = New System.Drawing.Size(113, 20)
		Me.TxtPMax.TabIndex = 64
		Me.TxtPMax.Tag = "ZJBC_LR_CR"
		'
		'_ChkButton_19
		'
		Me._ChkButton_19.Cursor = System.Windows.Forms.Cursors.Default
		Me._ChkButton_19.Dock = System.Windows.Forms.DockStyle.Left
		Me._ChkButton_19.ForeColor = System.Drawing.SystemColors.ControlText
		Me._ChkButton_19.Location = New System.Drawing.Point(10, 0)
		Me._ChkButton_19.Name = "_ChkButton_19"
		Me._ChkButton_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ChkButton_19.Size = New System.Drawing.Size(17, 21)
		Me._ChkButton_19.TabIndex = 65
		Me._ChkButton_19.Tag = "CHK_ZJBC"
		Me._ChkButton_19.Text = "Check2"
		Me._ChkButton_19.UseVisualStyleBackColor = False
		'
		'Panel16
		'
		Me.Panel16.Controls.Add(Me.TxtPSensID)
		Me.Panel16.Controls.Add(Me._ChkButton_17)
		Me.Panel16.Controls.Add(Me.Label18)
		Me.Panel16.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel16.Location = New System.Drawing.Point(5, 68)
		Me.Panel16.Name = "Panel16"
		Me.Panel16.Padding = New System.Windows.Forms.Padding(2)
		Me.Panel16.Size = New System.Drawing.Size(504, 25)
		Me.Panel16.TabIndex = 60
		'
		'TxtPSensID
		'
		Me.TxtPSensID.AcceptsReturn = True
		Me.TxtPSensID.BackColor = System.Drawing.SystemColors.Window
		Me.TxtPSensID.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtPSensID.Dock = System.Windows.Forms.DockStyle.Right
		Me.TxtPSensID.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtPSensID.Location = New System.Drawing.Point(237, 2)
		Me.TxtPSensID.MaxLength = 0
		Me.TxtPSensID.Name = "TxtPSensID"
		Me.TxtPSensID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtPSensID.Size = New System.Drawing.Size(265, 20)
		Me.TxtPSensID.TabIndex = 69
		Me.TxtPSensID.Tag = "ZJBB_LR_CR"
		'
		'_ChkButton_17
		'
		Me._ChkButton_17.Cursor = System.Windows.Forms.Cursors.Default
		Me._ChkButton_17.Dock = System.Windows.Forms.DockStyle.Left
		Me._ChkButton_17.ForeColor = System.Drawing.SystemColors.ControlText
		Me._ChkButton_17.Location = New System.Drawing.Point(202, 2)
		Me._ChkButton_17.Name = "_ChkButton_17"
		Me._ChkButton_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ChkButton_17.Size = New System.Drawing.Size(17, 21)
		Me._ChkButton_17.TabIndex = 70
		Me._ChkButton_17.Tag = "CHK_ZJBB"
		Me._ChkButton_17.Text = "Check3"
		Me._ChkButton_17.UseVisualStyleBackColor = False
		'
		'Label18
		'
		Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label18.Dock = System.Windows.Forms.DockStyle.Left
		Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label18.Location = New System.Drawing.Point(2, 2)
		Me.Label18.Name = "Label18"
		Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label18.Size = New System.Drawing.Size(200, 21)
		Me.Label18.TabIndex = 66
		Me.Label18.Text = "Druck-Senor-ID:"
		Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Panel15
		'
		Me.Panel15.Controls.Add(Me.TxtTmin)
		Me.Panel15.Controls.Add(Me._ChkButton_15)
		Me.Panel15.Controls.Add(Me.Label17)
		Me.Panel15.Controls.Add(Me.Panel18)
		Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel15.Location = New System.Drawing.Point(5, 43)
		Me.Panel15.Name = "Panel15"
		Me.Panel15.Padding = New System.Windows.Forms.Padding(2)
		Me.Panel15.Size = New System.Drawing.Size(504, 25)
		Me.Panel15.TabIndex = 60
		'
		'TxtTmin
		'
		Me.TxtTmin.AcceptsReturn = True
		Me.TxtTmin.BackColor = System.Drawing.SystemColors.Window
		Me.TxtTmin.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtTmin.Dock = System.Windows.Forms.DockStyle.Right
		Me.TxtTmin.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtTmin.Location = New System.Drawing.Point(237, 2)
		Me.TxtTmin.MaxLength = 0
		Me.TxtTmin.Name = "TxtTmin"
		Me.TxtTmin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtTmin.Size = New System.Drawing.Size(121, 20)
		Me.TxtTmin.TabIndex = 72
		Me.TxtTmin.Tag = "ZJCD_LR_CR"
		'
		'_ChkButton_15
		'
		Me._ChkButton_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._ChkButton_15.Dock = System.Windows.Forms.DockStyle.Left
		Me._ChkButton_15.ForeColor = System.Drawing.SystemColors.ControlText
		Me._ChkButton_15.Location = New System.Drawing.Point(202, 2)
		Me._ChkButton_15.Name = "_ChkButton_15"
		Me._ChkButton_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ChkButton_15.Size = New System.Drawing.Size(17, 21)
		Me._ChkButton_15.TabIndex = 74
		Me._ChkButton_15.Tag = "CHK_ZJCD"
		Me._ChkButton_15.Text = "Check1"
		Me._ChkButton_15.UseVisualStyleBackColor = False
		'
		'Label17
		'
		Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label17.Dock = System.Windows.Forms.DockStyle.Left
		Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.Location = New System.Drawing.Point(2, 2)
		Me.Label17.Name = "Label17"
		Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label17.Size = New System.Drawing.Size(200, 21)
		Me.Label17.TabIndex = 67
		Me.Label17.Text = "T-Min ( zjcd):   /    T-Max (zjcc):"
		Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Panel18
		'
		Me.Panel18.Controls.Add(Me.TxtTMax)
		Me.Panel18.Controls.Add(Me._ChkButton_16)
		Me.Panel18.Dock = System.Windows.Forms.DockStyle.Right
		Me.Panel18.Location = New System.Drawing.Point(358, 2)
		Me.Panel18.Name = "Panel18"
		Me.Panel18.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
		Me.Panel18.Size = New System.Drawing.Size(144, 21)
		Me.Panel18.TabIndex = 60
		'
		'TxtTMax
		'
		Me.TxtTMax.AcceptsReturn = True
		Me.TxtTMax.BackColor = System.Drawing.SystemColors.Window
		Me.TxtTMax.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtTMax.Dock = System.Windows.Forms.DockStyle.Right
		Me.TxtTMax.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtTMax.Location = New System.Drawing.Point(31, 0)
		Me.TxtTMax.MaxLength = 0
		Me.TxtTMax.Name = "TxtTMax"
		Me.TxtTMax.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtTMax.Size = New System.Drawing.Size(113, 20)
		Me.TxtTMax.TabIndex = 71
		Me.TxtTMax.Tag = "ZJCC_LR_CR"
		'
		'_ChkButton_16
		'
		Me._ChkButton_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._ChkButton_16.Dock = System.Windows.Forms.DockStyle.Left
		Me._ChkButton_16.ForeColor = System.Drawing.SystemColors.ControlText
		Me._ChkButton_16.Location = New System.Drawing.Point(10, 0)
		Me._ChkButton_16.Name = "_ChkButton_16"
		Me._ChkButton_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ChkButton_16.Size = New System.Drawing.Size(17, 21)
		Me._ChkButton_16.TabIndex = 73
		Me._ChkButton_16.Tag = "CHK_ZJCC"
		Me._ChkButton_16.Text = "Check1"
		Me._ChkButton_16.UseVisualStyleBackColor = False
		'
		'Panel14
		'
		Me.Panel14.Controls.Add(Me.txtTSensID)
		Me.Panel14.Controls.Add(Me._ChkButton_14)
		Me.Panel14.Controls.Add(Me.Label16)
		Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel14.Location = New System.Drawing.Point(5, 18)
		Me.Panel14.Name = "Panel14"
		Me.Panel14.Padding = New System.Windows.Forms.Padding(2)
		Me.Panel14.Size = New System.Drawing.Size(504, 25)
		Me.Panel14.TabIndex = 77
		'
		'txtTSensID
		'
		Me.txtTSensID.AcceptsReturn = True
		Me.txtTSensID.BackColor = System.Drawing.SystemColors.Window
		Me.txtTSensID.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTSensID.Dock = System.Windows.Forms.DockStyle.Right
		Me.txtTSensID.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTSensID.Location = New System.Drawing.Point(237, 2)
		Me.txtTSensID.MaxLength = 0
		Me.txtTSensID.Name = "txtTSensID"
		Me.txtTSensID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTSensID.Size = New System.Drawing.Size(265, 20)
		Me.txtTSensID.TabIndex = 75
		Me.txtTSensID.Tag = "ZJCB_LR_CR"
		'
		'_ChkButton_14
		'
		Me._ChkButton_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._ChkButton_14.Dock = System.Windows.Forms.DockStyle.Left
		Me._ChkButton_14.ForeColor = System.Drawing.SystemColors.ControlText
		Me._ChkButton_14.Location = New System.Drawing.Point(202, 2)
		Me._ChkButton_14.Name = "_ChkButton_14"
		Me._ChkButton_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ChkButton_14.Size = New System.Drawing.Size(17, 21)
		Me._ChkButton_14.TabIndex = 76
		Me._ChkButton_14.Tag = "CHK_ZJCB"
		Me._ChkButton_14.Text = "Check1"
		Me._ChkButton_14.UseVisualStyleBackColor = False
		'
		'Label16
		'
		Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label16.Dock = System.Windows.Forms.DockStyle.Left
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Location = New System.Drawing.Point(2, 2)
		Me.Label16.Name = "Label16"
		Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label16.Size = New System.Drawing.Size(200, 21)
		Me.Label16.TabIndex = 68
		Me.Label16.Text = "Tempeartur-Sensor-ID ( zjcb):"
		Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Panel23
		'
		Me.Panel23.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel23.Location = New System.Drawing.Point(5, 406)
		Me.Panel23.Name = "Panel23"
		Me.Panel23.Size = New System.Drawing.Size(514, 5)
		Me.Panel23.TabIndex = 62
		'
		'Frame2
		'
		Me.Frame2.AutoSize = True
		Me.Frame2.Controls.Add(Me.Panel13)
		Me.Frame2.Controls.Add(Me.Panel12)
		Me.Frame2.Controls.Add(Me.Panel11)
		Me.Frame2.Controls.Add(Me.Panel10)
		Me.Frame2.Controls.Add(Me.Panel9)
		Me.Frame2.Controls.Add(Me.Panel8)
		Me.Frame2.Controls.Add(Me.Panel7)
		Me.Frame2.Controls.Add(Me.Panel6)
		Me.Frame2.Controls.Add(Me.Panel5)
		Me.Frame2.Controls.Add(Me.Panel4)
		Me.Frame2.Controls.Add(Me.Panel3)
		Me.Frame2.Controls.Add(Me.Panel2)
		Me.Frame2.Controls.Add(Me.Panel1)
		Me.Frame2.Dock = System.Windows.Forms.DockStyle.Top
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(5, 58)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Padding = New System.Windows.Forms.Padding(5)
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(514, 348)
		Me.Frame2.TabIndex = 6
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Behandlung besonderer Parameter"
		'
		'Panel13
		'
		Me.Panel13.Controls.Add(Me.txtPlatinennummer)
		Me.Panel13.Controls.Add(Me._ChkButton_6)
		Me.Panel13.Controls.Add(Me.Label3)
		Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel13.Location = New System.Drawing.Point(5, 318)
		Me.Panel13.Name = "Panel13"
		Me.Panel13.Padding = New System.Windows.Forms.Padding(2)
		Me.Panel13.Size = New System.Drawing.Size(504, 25)
		Me.Panel13.TabIndex = 61
		'
		'txtPlatinennummer
		'
		Me.txtPlatinennummer.AcceptsReturn = True
		Me.txtPlatinennummer.BackColor = System.Drawing.SystemColors.Window
		Me.txtPlatinennummer.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPlatinennummer.Dock = System.Windows.Forms.DockStyle.Right
		Me.txtPlatinennummer.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPlatinennummer.Location = New System.Drawing.Point(237, 2)
		Me.txtPlatinennummer.MaxLength = 0
		Me.txtPlatinennummer.Name = "txtPlatinennummer"
		Me.txtPlatinennummer.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPlatinennummer.Size = New System.Drawing.Size(265, 20)
		Me.txtPlatinennummer.TabIndex = 29
		Me.txtPlatinennummer.Tag = "ZAG_LR_CR"
		'
		'_ChkButton_6
		'
		Me._ChkButton_6.Checked = True
		Me._ChkButton_6.CheckState = System.Windows.Forms.CheckState.Checked
		Me._ChkButton_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._ChkButton_6.Dock = System.Windows.Forms.DockStyle.Left
		Me._ChkButton_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._ChkButton_6.Location = New System.Drawing.Point(202, 2)
		Me._ChkButton_6.Name = "_ChkButton_6"
		Me._ChkButton_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ChkButton_6.Size = New System.Drawing.Size(17, 21)
		Me._ChkButton_6.TabIndex = 23
		Me._ChkButton_6.Tag = "CHK_ZAG"
		Me._ChkButton_6.UseVisualStyleBackColor = False
		'
		'Label3
		'
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(2, 2)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(200, 21)
		Me.Label3.TabIndex = 42
		Me.Label3.Text = "Platinennummer (zag):"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Panel12
		'
		Me.Panel12.Controls.Add(Me.cboVersorgung)
		Me.Panel12.Controls.Add(Me._ChkButton_5)
		Me.Panel12.Controls.Add(Me.Label7)
		Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel12.Location = New System.Drawing.Point(5, 293)
		Me.Panel12.Name = "Panel12"
		Me.Panel12.Padding = New System.Windows.Forms.Padding(2)
		Me.Panel12.Size = New System.Drawing.Size(504, 25)
		Me.Panel12.TabIndex = 61
		'
		'cboVersorgung
		'
		Me.cboVersorgung.BackColor = System.Drawing.SystemColors.Window
		Me.cboVersorgung.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboVersorgung.Dock = System.Windows.Forms.DockStyle.Right
		Me.cboVersorgung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboVersorgung.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboVersorgung.Location = New System.Drawing.Point(237, 2)
		Me.cboVersorgung.Name = "cboVersorgung"
		Me.cboVersorgung.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboVersorgung.Size = New System.Drawing.Size(265, 21)
		Me.cboVersorgung.TabIndex = 31
		Me.cboVersorgung.Tag = "ZIA_LR_CHR"
		'
		'_ChkButton_5
		'
		Me._ChkButton_5.Checked = True
		Me._ChkButton_5.CheckState = System.Windows.Forms.CheckState.Checked
		Me._ChkButton_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._ChkButton_5.Dock = System.Windows.Forms.DockStyle.Left
		Me._ChkButton_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._ChkButton_5.Location = New System.Drawing.Point(202, 2)
		Me._ChkButton_5.Name = "_ChkButton_5"
		Me._ChkButton_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ChkButton_5.Size = New System.Drawing.Size(17, 21)
		Me._ChkButton_5.TabIndex = 24
		Me._ChkButton_5.Tag = "CHK_ZIA"
		Me._ChkButton_5.UseVisualStyleBackColor = False
		'
		'Label7
		'
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Dock = System.Windows.Forms.DockStyle.Left
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(2, 2)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(200, 21)
		Me.Label7.TabIndex = 47
		Me.Label7.Text = "Versorgungsmodus (zia):"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Panel11
		'
		Me.Panel11.Controls.Add(Me.cboSchnittstellentyp)
		Me.Panel11.Controls.Add(Me._ChkButton_4)
		Me.Panel11.Controls.Add(Me.Label6)
		Me.Panel11.Controls.Add(Me.Panel20)
		Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel11.Location = New System.Drawing.Point(5, 268)
		Me.Panel11.Name = "Panel11"
		Me.Panel11.Padding = New System.Windows.Forms.Padding(2)
		Me.Panel11.Size = New System.Drawing.Size(504, 25)
		Me.Panel11.TabIndex = 69
		'
		'cboSchnittstellentyp
		'
		Me.cboSchnittstellentyp.BackColor = System.Drawing.Color.White
		Me.cboSchnittstellentyp.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboSchnittstellentyp.Dock = System.Windows.Forms.DockStyle.Right
		Me.cboSchnittstellentyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboSchnittstellentyp.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboSchnittstellentyp.Location = New System.Drawing.Point(237, 2)
		Me.cboSchnittstellentyp.Name = "cboSchnittstellentyp"
		Me.cboSchnittstellentyp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboSchnittstellentyp.Size = New System.Drawing.Size(121, 21)
		Me.cboSchnittstellentyp.TabIndex = 34
		Me.cboSchnittstellentyp.Tag = "ZBAC_LR_CHR"
		'
		'_ChkButton_4
		'
		Me._ChkButton_4.Checked = True
		Me._ChkButton_4.CheckState = System.Windows.Forms.CheckState.Checked
		Me._ChkButton_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._ChkButton_4.Dock = System.Windows.Forms.DockStyle.Left
		Me._ChkButton_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._ChkButton_4.Location = New System.Drawing.Point(202, 2)
		Me._ChkButton_4.Name = "_ChkButton_4"
		Me._ChkButton_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ChkButton_4.Size = New System.Drawing.Size(17, 21)
		Me._ChkButton_4.TabIndex = 25
		Me._ChkButton_4.Tag = "CHK_ZBAC"
		Me._ChkButton_4.UseVisualStyleBackColor = False
		'
		'Label6
		'
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Dock = System.Windows.Forms.DockStyle.Left
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(2, 2)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(200, 21)
		Me.Label6.TabIndex = 46
		Me.Label6.Text = "Schnittstellentyp (zbac):"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Panel20
		'
		Me.Panel20.Controls.Add(Me.txtZeitfenster)
		Me.Panel20.Controls.Add(Me.cmdZeitfenster)
		Me.Panel20.Controls.Add(Me._ChkButton_7)
		Me.Panel20.Dock = System.Windows.Forms.DockStyle.Right
		Me.Panel20.Location = New System.Drawing.Point(358, 2)
		Me.Panel20.Name = "Panel20"
		Me.Panel20.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
		Me.Panel20.Size = New System.Drawing.Size(144, 21)
		Me.Panel20.TabIndex = 61
		'
		'cmdZeitfenster
		'
		Me.cmdZeitfenster.BackColor = System.Drawing.SystemColors.ActiveBorder
		Me.cmdZeitfenster.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdZeitfenster.Dock = System.Windows.Forms.DockStyle.Right
		Me.cmdZeitfenster.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdZeitfenster.Location = New System.Drawing.Point(31, 0)
		Me.cmdZeitfenster.Name = "cmdZeitfenster"
		Me.cmdZeitfenster.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdZeitfenster.Size = New System.Drawing.Size(113, 21)
		Me.cmdZeitfenster.TabIndex = 28
		Me.cmdZeitfenster.Tag = "ZBAJ"
		Me.cmdZeitfenster.Text = "Zeitfenster (zbaj)"
		Me.cmdZeitfenster.UseVisualStyleBackColor = False
		'
		'_ChkButton_7
		'
		Me._ChkButton_7.Checked = True
		Me._ChkButton_7.CheckState = System.Windows.Forms.CheckState.Checked
		Me._ChkButton_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._ChkButton_7.Dock = System.Windows.Forms.DockStyle.Left
		Me._ChkButton_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._ChkButton_7.Location = New System.Drawing.Point(10, 0)
		Me._ChkButton_7.Name = "_ChkButton_7"
		Me._ChkButton_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ChkButton_7.Size = New System.Drawing.Size(17, 21)
		Me._ChkButton_7.TabIndex = 21
		Me._ChkButton_7.Tag = "CHK_ZBAJ"
		Me._ChkButton_7.UseVisualStyleBackColor = False
		'
		'Panel10
		'
		Me.Panel10.Controls.Add(Me.txtMSP4)
		Me.Panel10.Controls.Add(Me._ChkButton_13)
		Me.Panel10.Controls.Add(Me.Label15)
		Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel10.Location = New System.Drawing.Point(5, 243)
		Me.Panel10.Name = "Panel10"
		Me.Panel10.Padding = New System.Windows.Forms.Padding(2)
		Me.Panel10.Size = New System.Drawing.Size(504, 25)
		Me.Panel10.TabIndex = 68
		'
		'txtMSP4
		'
		Me.txtMSP4.AcceptsReturn = True
		Me.txtMSP4.BackColor = System.Drawing.Color.White
		Me.txtMSP4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMSP4.Dock = System.Windows.Forms.DockStyle.Right
		Me.txtMSP4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMSP4.Location = New System.Drawing.Point(237, 2)
		Me.txtMSP4.MaxLength = 0
		Me.txtMSP4.Name = "txtMSP4"
		Me.txtMSP4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMSP4.Size = New System.Drawing.Size(265, 20)
		Me.txtMSP4.TabIndex = 7
		Me.txtMSP4.Tag = "ZADD_LR_CR"
		'
		'_ChkButton_13
		'
		Me._ChkButton_13.Checked = True
		Me._ChkButton_13.CheckState = System.Windows.Forms.CheckState.Checked
		Me._ChkButton_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._ChkButton_13.Dock = System.Windows.Forms.DockStyle.Left
		Me._ChkButton_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me._ChkButton_13.Location = New System.Drawing.Point(202, 2)
		Me._ChkButton_13.Name = "_ChkButton_13"
		Me._ChkButton_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ChkButton_13.Size = New System.Drawing.Size(17, 21)
		Me._ChkButton_13.TabIndex = 8
		Me._ChkButton_13.Tag = "CHK_ZADD"
		Me._ChkButton_13.UseVisualStyleBackColor = False
		'
		'Label15
		'
		Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label15.Dock = System.Windows.Forms.DockStyle.Left
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Location = New System.Drawing.Point(2, 2)
		Me.Label15.Name = "Label15"
		Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label15.Size = New System.Drawing.Size(200, 21)
		Me.Label15.TabIndex = 35
		Me.Label15.Text = "Messpunktnummer K4 (zadd):"
		Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Panel9
		'
		Me.Panel9.Controls.Add(Me.txtMSP3)
		Me.Panel9.Controls.Add(Me._ChkButton_12)
		Me.Panel9.Controls.Add(Me.Label14)
		Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel9.Location = New System.Drawing.Point(5, 218)
		Me.Panel9.Name = "Panel9"
		Me.Panel9.Padding = New System.Windows.Forms.Padding(2)
		Me.Panel9.Size = New System.Drawing.Size(504, 25)
		Me.Panel9.TabIndex = 67
		'
		'txtMSP3
		'
		Me.txtMSP3.AcceptsReturn = True
		Me.txtMSP3.BackColor = System.Drawing.Color.White
		Me.txtMSP3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMSP3.Dock = System.Windows.Forms.DockStyle.Right
		Me.txtMSP3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMSP3.Location = New System.Drawing.Point(237, 2)
		Me.txtMSP3.MaxLength = 0
		Me.txtMSP3.Name = "txtMSP3"
		Me.txtMSP3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMSP3.Size = New System.Drawing.Size(265, 20)
		Me.txtMSP3.TabIndex = 9
		Me.txtMSP3.Tag = "ZADC_LR_CR"
		'
		'_ChkButton_12
		'
		Me._ChkButton_12.Checked = True
		Me._ChkButton_12.CheckState = System.Windows.Forms.CheckState.Checked
		Me._ChkButton_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._ChkButton_12.Dock = System.Windows.Forms.DockStyle.Left
		Me._ChkButton_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me._ChkButton_12.Location = New System.Drawing.Point(202, 2)
		Me._ChkButton_12.Name = "_ChkButton_12"
		Me._ChkButton_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ChkButton_12.Size = New System.Drawing.Size(17, 21)
		Me._ChkButton_12.TabIndex = 10
		Me._ChkButton_12.Tag = "CHK_ZADC"
		Me._ChkButton_12.UseVisualStyleBackColor = False
		'
		'Label14
		'
		Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label14.Dock = System.Windows.Forms.DockStyle.Left
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Location = New System.Drawing.Point(2, 2)
		Me.Label14.Name = "Label14"
		Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label14.Size = New System.Drawing.Size(200, 21)
		Me.Label14.TabIndex = 36
		Me.Label14.Text = "Messpunktnummer K3 (zadc):"
		Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Panel8
		'
		Me.Panel8.Controls.Add(Me.txtMSP2)
		Me.Panel8.Controls.Add(Me._ChkButton_11)
		Me.Panel8.Controls.Add(Me.Label13)
		Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel8.Location = New System.Drawing.Point(5, 193)
		Me.Panel8.Name = "Panel8"
		Me.Panel8.Padding = New System.Windows.Forms.Padding(2)
		Me.Panel8.Size = New System.Drawing.Size(504, 25)
		Me.Panel8.TabIndex = 66
		'
		'txtMSP2
		'
		Me.txtMSP2.AcceptsReturn = True
		Me.txtMSP2.BackColor = System.Drawing.Color.White
		Me.txtMSP2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMSP2.Dock = System.Windows.Forms.DockStyle.Right
		Me.txtMSP2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMSP2.Location = New System.Drawing.Point(237, 2)
		Me.txtMSP2.MaxLength = 0
		Me.txtMSP2.Name = "txtMSP2"
		Me.txtMSP2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMSP2.Size = New System.Drawing.Size(265, 20)
		Me.txtMSP2.TabIndex = 11
		Me.txtMSP2.Tag = "ZADB_LR_CR"
		'
		'_ChkButton_11
		'
		Me._ChkButton_11.Checked = True
		Me._ChkButton_11.CheckState = System.Windows.Forms.CheckState.Checked
		Me._ChkButton_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._ChkButton_11.Dock = System.Windows.Forms.DockStyle.Left
		Me._ChkButton_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me._ChkButton_11.Location = New System.Drawing.Point(202, 2)
		Me._ChkButton_11.Name = "_ChkButton_11"
		Me._ChkButton_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ChkButton_11.Size = New System.Drawing.Size(17, 21)
		Me._ChkButton_11.TabIndex = 12
		Me._ChkButton_11.Tag = "CHK_ZADB"
		Me._ChkButton_11.UseVisualStyleBackColor = False
		'
		'Label13
		'
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.Dock = System.Windows.Forms.DockStyle.Left
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(2, 2)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(200, 21)
		Me.Label13.TabIndex = 37
		Me.Label13.Text = "Messpunktnummer K2 (zadb):"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Panel7
		'
		Me.Panel7.Controls.Add(Me.txtMSP1)
		Me.Panel7.Controls.Add(Me._ChkButton_10)
		Me.Panel7.Controls.Add(Me.Label12)
		Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel7.Location = New System.Drawing.Point(5, 168)
		Me.Panel7.Name = "Panel7"
		Me.Panel7.Padding = New System.Windows.Forms.Padding(2)
		Me.Panel7.Size = New System.Drawing.Size(504, 25)
		Me.Panel7.TabIndex = 65
		'
		'txtMSP1
		'
		Me.txtMSP1.AcceptsReturn = True
		Me.txtMSP1.BackColor = System.Drawing.Color.White
		Me.txtMSP1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMSP1.Dock = System.Windows.Forms.DockStyle.Right
		Me.txtMSP1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMSP1.Location = New System.Drawing.Point(237, 2)
		Me.txtMSP1.MaxLength = 0
		Me.txtMSP1.Name = "txtMSP1"
		Me.txtMSP1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMSP1.Size = New System.Drawing.Size(265, 20)
		Me.txtMSP1.TabIndex = 13
		Me.txtMSP1.Tag = "ZADA_LR_CR"
		'
		'_ChkButton_10
		'
		Me._ChkButton_10.Checked = True
		Me._ChkButton_10.CheckState = System.Windows.Forms.CheckState.Checked
		Me._ChkButton_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._ChkButton_10.Dock = System.Windows.Forms.DockStyle.Left
		Me._ChkButton_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me._ChkButton_10.Location = New System.Drawing.Point(202, 2)
		Me._ChkButton_10.Name = "_ChkButton_10"
		Me._ChkButton_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ChkButton_10.Size = New System.Drawing.Size(17, 21)
		Me._ChkButton_10.TabIndex = 14
		Me._ChkButton_10.Tag = "CHK_ZADA"
		Me._ChkButton_10.UseVisualStyleBackColor = False
		'
		'Label12
		'
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label12.Dock = System.Windows.Forms.DockStyle.Left
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(2, 2)
		Me.Label12.Name = "Label12"
		Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label12.Size = New System.Drawing.Size(200, 21)
		Me.Label12.TabIndex = 38
		Me.Label12.Text = "Messpunktnummer K1 (zada):"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Panel6
		'
		Me.Panel6.Controls.Add(Me.txtTarifnummer)
		Me.Panel6.Controls.Add(Me._ChkButton_9)
		Me.Panel6.Controls.Add(Me.Label11)
		Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel6.Location = New System.Drawing.Point(5, 143)
		Me.Panel6.Name = "Panel6"
		Me.Panel6.Padding = New System.Windows.Forms.Padding(2)
		Me.Panel6.Size = New System.Drawing.Size(504, 25)
		Me.Panel6.TabIndex = 64
		'
		'txtTarifnummer
		'
		Me.txtTarifnummer.AcceptsReturn = True
		Me.txtTarifnummer.BackColor = System.Drawing.Color.White
		Me.txtTarifnummer.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTarifnummer.Dock = System.Windows.Forms.DockStyle.Right
		Me.txtTarifnummer.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTarifnummer.Location = New System.Drawing.Point(237, 2)
		Me.txtTarifnummer.MaxLength = 0
		Me.txtTarifnummer.Name = "txtTarifnummer"
		Me.txtTarifnummer.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTarifnummer.Size = New System.Drawing.Size(265, 20)
		Me.txtTarifnummer.TabIndex = 15
		Me.txtTarifnummer.Tag = "ZAC_LR_CR"
		'
		'_ChkButton_9
		'
		Me._ChkButton_9.Checked = True
		Me._ChkButton_9.CheckState = System.Windows.Forms.CheckState.Checked
		Me._ChkButton_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._ChkButton_9.Dock = System.Windows.Forms.DockStyle.Left
		Me._ChkButton_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._ChkButton_9.Location = New System.Drawing.Point(202, 2)
		Me._ChkButton_9.Name = "_ChkButton_9"
		Me._ChkButton_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ChkButton_9.Size = New System.Drawing.Size(17, 21)
		Me._ChkButton_9.TabIndex = 16
		Me._ChkButton_9.Tag = "CHK_ZAC"
		Me._ChkButton_9.UseVisualStyleBackColor = False
		'
		'Label11
		'
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.Dock = System.Windows.Forms.DockStyle.Left
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(2, 2)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(200, 21)
		Me.Label11.TabIndex = 39
		Me.Label11.Text = "Tarifnummer (zac):"
		Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Panel5
		'
		Me.Panel5.Controls.Add(Me.txtKundennummerMELRAVEX)
		Me.Panel5.Controls.Add(Me._ChkButton_8)
		Me.Panel5.Controls.Add(Me.Label10)
		Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel5.Location = New System.Drawing.Point(5, 118)
		Me.Panel5.Name = "Panel5"
		Me.Panel5.Padding = New System.Windows.Forms.Padding(2)
		Me.Panel5.Size = New System.Drawing.Size(504, 25)
		Me.Panel5.TabIndex = 63
		'
		'txtKundennummerMELRAVEX
		'
		Me.txtKundennummerMELRAVEX.AcceptsReturn = True
		Me.txtKundennummerMELRAVEX.BackColor = System.Drawing.Color.White
		Me.txtKundennummerMELRAVEX.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtKundennummerMELRAVEX.Dock = System.Windows.Forms.DockStyle.Right
		Me.txtKundennummerMELRAVEX.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtKundennummerMELRAVEX.Location = New System.Drawing.Point(237, 2)
		Me.txtKundennummerMELRAVEX.MaxLength = 0
		Me.txtKundennummerMELRAVEX.Name = "txtKundennummerMELRAVEX"
		Me.txtKundennummerMELRAVEX.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtKundennummerMELRAVEX.Size = New System.Drawing.Size(265, 20)
		Me.txtKundennummerMELRAVEX.TabIndex = 17
		Me.txtKundennummerMELRAVEX.Tag = "ZAB_LR_CR"
		'
		'_ChkButton_8
		'
		Me._ChkButton_8.Checked = True
		Me._ChkButton_8.CheckState = System.Windows.Forms.CheckState.Checked
		Me._ChkButton_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._ChkButton_8.Dock = System.Windows.Forms.DockStyle.Left
		Me._ChkButton_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._ChkButton_8.Location = New System.Drawing.Point(202, 2)
		Me._ChkButton_8.Name = "_ChkButton_8"
		Me._ChkButton_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ChkButton_8.Size = New System.Drawing.Size(17, 21)
		Me._ChkButton_8.TabIndex = 18
		Me._ChkButton_8.Tag = "CHK_ZAB"
		Me._ChkButton_8.UseVisualStyleBackColor = False
		'
		'Label10
		'
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.Dock = System.Windows.Forms.DockStyle.Left
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(2, 2)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(200, 21)
		Me.Label10.TabIndex = 40
		Me.Label10.Text = "Kundennummer MELRAVEX / CALRERA (zab):"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Panel4
		'
		Me.Panel4.Controls.Add(Me.txtKundennummerVALSARIX)
		Me.Panel4.Controls.Add(Me._ChkButton_0)
		Me.Panel4.Controls.Add(Me.Label8)
		Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel4.Location = New System.Drawing.Point(5, 93)
		Me.Panel4.Name = "Panel4"
		Me.Panel4.Padding = New System.Windows.Forms.Padding(2)
		Me.Panel4.Size = New System.Drawing.Size(504, 25)
		Me.Panel4.TabIndex = 62
		'
		'txtKundennummerVALSARIX
		'
		Me.txtKundennummerVALSARIX.AcceptsReturn = True
		Me.txtKundennummerVALSARIX.BackColor = System.Drawing.Color.White
		Me.txtKundennummerVALSARIX.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtKundennummerVALSARIX.Dock = System.Windows.Forms.DockStyle.Right
		Me.txtKundennummerVALSARIX.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtKundennummerVALSARIX.Location = New System.Drawing.Point(237, 2)
		Me.txtKundennummerVALSARIX.MaxLength = 0
		Me.txtKundennummerVALSARIX.Name = "txtKundennummerVALSARIX"
		Me.txtKundennummerVALSARIX.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtKundennummerVALSARIX.Size = New System.Drawing.Size(265, 20)
		Me.txtKundennummerVALSARIX.TabIndex = 19
		Me.txtKundennummerVALSARIX.Tag = "ZAA_LR_CR"
		'
		'_ChkButton_0
		'
		Me._ChkButton_0.Checked = True
		Me._ChkButton_0.CheckState = System.Windows.Forms.CheckState.Checked
		Me._ChkButton_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._ChkButton_0.Dock = System.Windows.Forms.DockStyle.Left
		Me._ChkButton_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._ChkButton_0.Location = New System.Drawing.Point(202, 2)
		Me._ChkButton_0.Name = "_ChkButton_0"
		Me._ChkButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ChkButton_0.Size = New System.Drawing.Size(17, 21)
		Me._ChkButton_0.TabIndex = 20
		Me._ChkButton_0.Tag = "CHK_ZAA"
		Me._ChkButton_0.UseVisualStyleBackColor = False
		'
		'Label8
		'
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Dock = System.Windows.Forms.DockStyle.Left
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(2, 2)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(200, 21)
		Me.Label8.TabIndex = 41
		Me.Label8.Text = "Kundennummer RMA (zaa):"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Panel3
		'
		Me.Panel3.Controls.Add(Me.txtMessort)
		Me.Panel3.Controls.Add(Me._ChkButton_2)
		Me.Panel3.Controls.Add(Me.Label2)
		Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel3.Location = New System.Drawing.Point(5, 68)
		Me.Panel3.Name = "Panel3"
		Me.Panel3.Padding = New System.Windows.Forms.Padding(2)
		Me.Panel3.Size = New System.Drawing.Size(504, 25)
		Me.Panel3.TabIndex = 61
		'
		'txtMessort
		'
		Me.txtMessort.AcceptsReturn = True
		Me.txtMessort.BackColor = System.Drawing.Color.White
		Me.txtMessort.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMessort.Dock = System.Windows.Forms.DockStyle.Right
		Me.txtMessort.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMessort.Location = New System.Drawing.Point(237, 2)
		Me.txtMessort.MaxLength = 0
		Me.txtMessort.Name = "txtMessort"
		Me.txtMessort.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMessort.Size = New System.Drawing.Size(265, 20)
		Me.txtMessort.TabIndex = 33
		Me.txtMessort.Tag = "ADA_LR_CR"
		'
		'_ChkButton_2
		'
		Me._ChkButton_2.Checked = True
		Me._ChkButton_2.CheckState = System.Windows.Forms.CheckState.Checked
		Me._ChkButton_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._ChkButton_2.Dock = System.Windows.Forms.DockStyle.Left
		Me._ChkButton_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._ChkButton_2.Location = New System.Drawing.Point(202, 2)
		Me._ChkButton_2.Name = "_ChkButton_2"
		Me._ChkButton_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ChkButton_2.Size = New System.Drawing.Size(17, 21)
		Me._ChkButton_2.TabIndex = 26
		Me._ChkButton_2.Tag = "CHK_ADA"
		Me._ChkButton_2.UseVisualStyleBackColor = False
		'
		'Label2
		'
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(2, 2)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(200, 21)
		Me.Label2.TabIndex = 45
		Me.Label2.Text = "Messstelle (ada):"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Panel2
		'
		Me.Panel2.Controls.Add(Me.txtBJ)
		Me.Panel2.Controls.Add(Me._ChkButton_3)
		Me.Panel2.Controls.Add(Me.Label9)
		Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel2.Location = New System.Drawing.Point(5, 43)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Padding = New System.Windows.Forms.Padding(2)
		Me.Panel2.Size = New System.Drawing.Size(504, 25)
		Me.Panel2.TabIndex = 60
		'
		'txtBJ
		'
		Me.txtBJ.AcceptsReturn = True
		Me.txtBJ.BackColor = System.Drawing.Color.White
		Me.txtBJ.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtBJ.Dock = System.Windows.Forms.DockStyle.Right
		Me.txtBJ.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtBJ.Location = New System.Drawing.Point(237, 2)
		Me.txtBJ.MaxLength = 0
		Me.txtBJ.Name = "txtBJ"
		Me.txtBJ.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtBJ.Size = New System.Drawing.Size(265, 20)
		Me.txtBJ.TabIndex = 30
		Me.txtBJ.Tag = "ABD_LR_C"
		'
		'_ChkButton_3
		'
		Me._ChkButton_3.Checked = True
		Me._ChkButton_3.CheckState = System.Windows.Forms.CheckState.Checked
		Me._ChkButton_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._ChkButton_3.Dock = System.Windows.Forms.DockStyle.Left
		Me._ChkButton_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._ChkButton_3.Location = New System.Drawing.Point(202, 2)
		Me._ChkButton_3.Name = "_ChkButton_3"
		Me._ChkButton_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ChkButton_3.Size = New System.Drawing.Size(17, 21)
		Me._ChkButton_3.TabIndex = 22
		Me._ChkButton_3.Tag = "CHK_ABD"
		Me._ChkButton_3.UseVisualStyleBackColor = False
		'
		'Label9
		'
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(2, 2)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(200, 21)
		Me.Label9.TabIndex = 43
		Me.Label9.Text = "Baujahr (abd):"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.txtFabriknummer)
		Me.Panel1.Controls.Add(Me._ChkButton_1)
		Me.Panel1.Controls.Add(Me.Label1)
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel1.Location = New System.Drawing.Point(5, 18)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Padding = New System.Windows.Forms.Padding(2)
		Me.Panel1.Size = New System.Drawing.Size(504, 25)
		Me.Panel1.TabIndex = 59
		'
		'txtFabriknummer
		'
		Me.txtFabriknummer.AcceptsReturn = True
		Me.txtFabriknummer.BackColor = System.Drawing.Color.White
		Me.txtFabriknummer.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFabriknummer.Dock = System.Windows.Forms.DockStyle.Right
		Me.txtFabriknummer.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFabriknummer.Location = New System.Drawing.Point(237, 2)
		Me.txtFabriknummer.MaxLength = 0
		Me.txtFabriknummer.Name = "txtFabriknummer"
		Me.txtFabriknummer.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFabriknummer.Size = New System.Drawing.Size(265, 20)
		Me.txtFabriknummer.TabIndex = 32
		Me.txtFabriknummer.Tag = "ABC_LR_C"
		'
		'_ChkButton_1
		'
		Me._ChkButton_1.Checked = True
		Me._ChkButton_1.CheckState = System.Windows.Forms.CheckState.Checked
		Me._ChkButton_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._ChkButton_1.Dock = System.Windows.Forms.DockStyle.Left
		Me._ChkButton_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._ChkButton_1.Location = New System.Drawing.Point(202, 2)
		Me._ChkButton_1.Name = "_ChkButton_1"
		Me._ChkButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ChkButton_1.Size = New System.Drawing.Size(17, 21)
		Me._ChkButton_1.TabIndex = 27
		Me._ChkButton_1.Tag = "CHK_ABC"
		'
		'Label1
		'
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(2, 2)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(200, 21)
		Me.Label1.TabIndex = 44
		Me.Label1.Text = "Fabriknummer (abc):"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Panel22
		'
		Me.Panel22.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel22.Location = New System.Drawing.Point(5, 53)
		Me.Panel22.Name = "Panel22"
		Me.Panel22.Size = New System.Drawing.Size(514, 5)
		Me.Panel22.TabIndex = 61
		'
		'Frame3
		'
		Me.Frame3.AutoSize = True
		Me.Frame3.Controls.Add(Me.Panel21)
		Me.Frame3.Dock = System.Windows.Forms.DockStyle.Top
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(5, 5)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Padding = New System.Windows.Forms.Padding(5)
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(514, 48)
		Me.Frame3.TabIndex = 2
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "Parametersatz einspielen"
		'
		'Panel21
		'
		Me.Panel21.Controls.Add(Me.txtFilenameParameterSet)
		Me.Panel21.Controls.Add(Me.cmdLoadParameterSet)
		Me.Panel21.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel21.Location = New System.Drawing.Point(5, 18)
		Me.Panel21.Name = "Panel21"
		Me.Panel21.Padding = New System.Windows.Forms.Padding(20, 2, 2, 2)
		Me.Panel21.Size = New System.Drawing.Size(504, 25)
		Me.Panel21.TabIndex = 61
		'
		'txtFilenameParameterSet
		'
		Me.txtFilenameParameterSet.AcceptsReturn = True
		Me.txtFilenameParameterSet.BackColor = System.Drawing.SystemColors.Menu
		Me.txtFilenameParameterSet.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFilenameParameterSet.Dock = System.Windows.Forms.DockStyle.Right
		Me.txtFilenameParameterSet.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFilenameParameterSet.Location = New System.Drawing.Point(237, 2)
		Me.txtFilenameParameterSet.MaxLength = 0
		Me.txtFilenameParameterSet.Name = "txtFilenameParameterSet"
		Me.txtFilenameParameterSet.ReadOnly = True
		Me.txtFilenameParameterSet.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFilenameParameterSet.Size = New System.Drawing.Size(265, 20)
		Me.txtFilenameParameterSet.TabIndex = 4
		Me.txtFilenameParameterSet.TabStop = False
		'
		'cmdLoadParameterSet
		'
		Me.cmdLoadParameterSet.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdLoadParameterSet.Dock = System.Windows.Forms.DockStyle.Left
		Me.cmdLoadParameterSet.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdLoadParameterSet.Location = New System.Drawing.Point(20, 2)
		Me.cmdLoadParameterSet.Name = "cmdLoadParameterSet"
		Me.cmdLoadParameterSet.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdLoadParameterSet.Size = New System.Drawing.Size(169, 21)
		Me.cmdLoadParameterSet.TabIndex = 3
		Me.cmdLoadParameterSet.Text = "Parametersatz laden"
		Me.cmdLoadParameterSet.UseVisualStyleBackColor = False
		'
		'cmdClose
		'
		Me.cmdClose.BackColor = System.Drawing.Color.Transparent
		Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdClose.Location = New System.Drawing.Point(264, 670)
		Me.cmdClose.Name = "cmdClose"
		Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdClose.Size = New System.Drawing.Size(249, 25)
		Me.cmdClose.TabIndex = 57
		Me.cmdClose.Text = "&Abbrechen"
		Me.cmdClose.UseVisualStyleBackColor = False
		'
		'cmdInit
		'
		Me.cmdInit.BackColor = System.Drawing.Color.Transparent
		Me.cmdInit.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdInit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdInit.Location = New System.Drawing.Point(8, 670)
		Me.cmdInit.Name = "cmdInit"
		Me.cmdInit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdInit.Size = New System.Drawing.Size(241, 25)
		Me.cmdInit.TabIndex = 56
		Me.cmdInit.Text = "&Initialsierung starten"
		Me.cmdInit.UseVisualStyleBackColor = False
		'
		'cmdRead
		'
		Me.cmdRead.BackColor = System.Drawing.SystemColors.Control
		Me.cmdRead.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdRead.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdRead.Location = New System.Drawing.Point(128, 670)
		Me.cmdRead.Name = "cmdRead"
		Me.cmdRead.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdRead.Size = New System.Drawing.Size(233, 25)
		Me.cmdRead.TabIndex = 5
		Me.cmdRead.Text = "&Aktualsieren"
		Me.cmdRead.UseVisualStyleBackColor = False
		Me.cmdRead.Visible = False
		'
		'frmInit
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(544, 721)
		Me.Controls.Add(Me.frame4)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(-1, 25)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmInit"
		Me.Padding = New System.Windows.Forms.Padding(10)
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "Initialsierung"
		Me.frame4.ResumeLayout(False)
		Me.frame4.PerformLayout()
		Me.Frame1.ResumeLayout(False)
		Me.FrmDruckTemp.ResumeLayout(False)
		Me.Panel17.ResumeLayout(False)
		Me.Panel17.PerformLayout()
		Me.Panel19.ResumeLayout(False)
		Me.Panel19.PerformLayout()
		Me.Panel16.ResumeLayout(False)
		Me.Panel16.PerformLayout()
		Me.Panel15.ResumeLayout(False)
		Me.Panel15.PerformLayout()
		Me.Panel18.ResumeLayout(False)
		Me.Panel18.PerformLayout()
		Me.Panel14.ResumeLayout(False)
		Me.Panel14.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		Me.Panel13.ResumeLayout(False)
		Me.Panel13.PerformLayout()
		Me.Panel12.ResumeLayout(False)
		Me.Panel11.ResumeLayout(False)
		Me.Panel20.ResumeLayout(False)
		Me.Panel20.PerformLayout()
		Me.Panel10.ResumeLayout(False)
		Me.Panel10.PerformLayout()
		Me.Panel9.ResumeLayout(False)
		Me.Panel9.PerformLayout()
		Me.Panel8.ResumeLayout(False)
		Me.Panel8.PerformLayout()
		Me.Panel7.ResumeLayout(False)
		Me.Panel7.PerformLayout()
		Me.Panel6.ResumeLayout(False)
		Me.Panel6.PerformLayout()
		Me.Panel5.ResumeLayout(False)
		Me.Panel5.PerformLayout()
		Me.Panel4.ResumeLayout(False)
		Me.Panel4.PerformLayout()
		Me.Panel3.ResumeLayout(False)
		Me.Panel3.PerformLayout()
		Me.Panel2.ResumeLayout(False)
		Me.Panel2.PerformLayout()
		Me.Panel1.ResumeLayout(False)
		Me.Panel1.PerformLayout()
		Me.Frame3.ResumeLayout(False)
		Me.Panel21.ResumeLayout(False)
		Me.Panel21.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents Panel13 As System.Windows.Forms.Panel
	Friend WithEvents Panel12 As System.Windows.Forms.Panel
	Friend WithEvents Panel11 As System.Windows.Forms.Panel
	Friend WithEvents Panel10 As System.Windows.Forms.Panel
	Friend WithEvents Panel9 As System.Windows.Forms.Panel
	Friend WithEvents Panel8 As System.Windows.Forms.Panel
	Friend WithEvents Panel7 As System.Windows.Forms.Panel
	Friend WithEvents Panel6 As System.Windows.Forms.Panel
	Friend WithEvents Panel5 As System.Windows.Forms.Panel
	Friend WithEvents Panel4 As System.Windows.Forms.Panel
	Friend WithEvents Panel3 As System.Windows.Forms.Panel
	Friend WithEvents Panel2 As System.Windows.Forms.Panel
	Friend WithEvents Panel17 As System.Windows.Forms.Panel
	Friend WithEvents Panel19 As System.Windows.Forms.Panel
	Friend WithEvents Panel16 As System.Windows.Forms.Panel
	Friend WithEvents Panel15 As System.Windows.Forms.Panel
	Friend WithEvents Panel18 As System.Windows.Forms.Panel
	Friend WithEvents Panel14 As System.Windows.Forms.Panel
	Friend WithEvents Panel20 As System.Windows.Forms.Panel
	Friend WithEvents Panel21 As System.Windows.Forms.Panel
	Friend WithEvents Panel24 As System.Windows.Forms.Panel
	Friend WithEvents Panel23 As System.Windows.Forms.Panel
	Friend WithEvents Panel22 As System.Windows.Forms.Panel
#End Region
End Class
