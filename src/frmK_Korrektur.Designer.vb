<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmK_Korrektur
    Inherits System.Windows.Forms.Form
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
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmK_Korrektur))
        Me.frmKBerechnung = New System.Windows.Forms.GroupBox()
        Me.lblAGA8_Erweitert = New System.Windows.Forms.Label()
        Me.lblKBerechnMethode = New System.Windows.Forms.Label()
        Me.txtKBerechnung = New System.Windows.Forms.TextBox()
        Me.cboKBerechnung = New System.Windows.Forms.ComboBox()
        Me.pnlGERG = New System.Windows.Forms.Panel()
        Me.lblBrennwert = New System.Windows.Forms.Label()
        Me.txtBrennwert = New System.Windows.Forms.TextBox()
        Me.lblCO2Einheit = New System.Windows.Forms.Label()
        Me.lblBrennwertEinheit = New System.Windows.Forms.Label()
        Me.txtCO2Anteil = New System.Windows.Forms.TextBox()
        Me.lblNormdichte = New System.Windows.Forms.Label()
        Me.lblCO2Anteil = New System.Windows.Forms.Label()
        Me.txtNormDichte = New System.Windows.Forms.TextBox()
        Me.lblH2Einheit = New System.Windows.Forms.Label()
        Me.lblNormdichteEinheit = New System.Windows.Forms.Label()
        Me.txtH2Anteil = New System.Windows.Forms.TextBox()
        Me.lblH2Anteil = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pnlAGA8 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbGasGesamt = New System.Windows.Forms.TextBox()
        Me._txtGaskomponente_13 = New System.Windows.Forms.TextBox()
        Me.lblEinheitMethane = New System.Windows.Forms.Label()
        Me.lblIsopentane = New System.Windows.Forms.Label()
        Me.lblMethane = New System.Windows.Forms.Label()
        Me._txtGaskomponente_14 = New System.Windows.Forms.TextBox()
        Me.lblNPentane = New System.Windows.Forms.Label()
        Me.lblIsoButane = New System.Windows.Forms.Label()
        Me._txtGaskomponente_15 = New System.Windows.Forms.TextBox()
        Me._txtGaskomponente_11 = New System.Windows.Forms.TextBox()
        Me.lblNHexane = New System.Windows.Forms.Label()
        Me.lblOxygen = New System.Windows.Forms.Label()
        Me._txtGaskomponente_16 = New System.Windows.Forms.TextBox()
        Me._txtGaskomponente_10 = New System.Windows.Forms.TextBox()
        Me.lblNHeptane = New System.Windows.Forms.Label()
        Me.lblCO = New System.Windows.Forms.Label()
        Me._txtGaskomponente_17 = New System.Windows.Forms.TextBox()
        Me._txtGaskomponente_9 = New System.Windows.Forms.TextBox()
        Me.lblNOktane = New System.Windows.Forms.Label()
        Me.lblHydrogen = New System.Windows.Forms.Label()
        Me._txtGaskomponente_18 = New System.Windows.Forms.TextBox()
        Me._txtGaskomponente_8 = New System.Windows.Forms.TextBox()
        Me.lblNNonane = New System.Windows.Forms.Label()
        Me.lblHydrogensulfide = New System.Windows.Forms.Label()
        Me._txtGaskomponente_19 = New System.Windows.Forms.TextBox()
        Me._txtGaskomponente_7 = New System.Windows.Forms.TextBox()
        Me.lblNDecane = New System.Windows.Forms.Label()
        Me.lblWater = New System.Windows.Forms.Label()
        Me._txtGaskomponente_21 = New System.Windows.Forms.TextBox()
        Me._txtGaskomponente_6 = New System.Windows.Forms.TextBox()
        Me.lblArgon = New System.Windows.Forms.Label()
        Me.lblPropane = New System.Windows.Forms.Label()
        Me._txtGaskomponente_20 = New System.Windows.Forms.TextBox()
        Me._txtGaskomponente_5 = New System.Windows.Forms.TextBox()
        Me.lblHelium = New System.Windows.Forms.Label()
        Me.lblEthane = New System.Windows.Forms.Label()
        Me._txtGaskomponente_12 = New System.Windows.Forms.TextBox()
        Me._txtGaskomponente_4 = New System.Windows.Forms.TextBox()
        Me.lbNButane = New System.Windows.Forms.Label()
        Me.lblCO2 = New System.Windows.Forms.Label()
        Me._txtGaskomponente_2 = New System.Windows.Forms.TextBox()
        Me._txtGaskomponente_3 = New System.Windows.Forms.TextBox()
        Me.lblNitrogen = New System.Windows.Forms.Label()
        Me._txtGaskomponente_1 = New System.Windows.Forms.TextBox()
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.cmdWrite = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdRead = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.frmKBerechnung.SuspendLayout()
        Me.pnlGERG.SuspendLayout()
        Me.pnlAGA8.SuspendLayout()
        Me.pnlButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'frmKBerechnung
        '
        Me.frmKBerechnung.BackColor = System.Drawing.Color.Transparent
        Me.frmKBerechnung.Controls.Add(Me.lblAGA8_Erweitert)
        Me.frmKBerechnung.Controls.Add(Me.lblKBerechnMethode)
        Me.frmKBerechnung.Controls.Add(Me.txtKBerechnung)
        Me.frmKBerechnung.Controls.Add(Me.cboKBerechnung)
        Me.frmKBerechnung.Controls.Add(Me.pnlGERG)
        Me.frmKBerechnung.Controls.Add(Me.Panel2)
        Me.frmKBerechnung.Controls.Add(Me.pnlAGA8)
        Me.frmKBerechnung.Location = New System.Drawing.Point(12, 12)
        Me.frmKBerechnung.Name = "frmKBerechnung"
        Me.frmKBerechnung.Size = New System.Drawing.Size(485, 404)
        Me.frmKBerechnung.TabIndex = 0
        Me.frmKBerechnung.TabStop = False
        Me.frmKBerechnung.Text = "K-Korrektur"
        '
        'lblAGA8_Erweitert
        '
        Me.lblAGA8_Erweitert.AutoSize = True
        Me.lblAGA8_Erweitert.ForeColor = System.Drawing.Color.Red
        Me.lblAGA8_Erweitert.Location = New System.Drawing.Point(263, 24)
        Me.lblAGA8_Erweitert.Name = "lblAGA8_Erweitert"
        Me.lblAGA8_Erweitert.Size = New System.Drawing.Size(165, 13)
        Me.lblAGA8_Erweitert.TabIndex = 67
        Me.lblAGA8_Erweitert.Text = "Die AGA8-Grenzen sind erweitert!"
        Me.lblAGA8_Erweitert.Visible = False
        '
        'lblKBerechnMethode
        '
        Me.lblKBerechnMethode.AutoSize = True
        Me.lblKBerechnMethode.BackColor = System.Drawing.Color.Transparent
        Me.lblKBerechnMethode.Location = New System.Drawing.Point(27, 24)
        Me.lblKBerechnMethode.Name = "lblKBerechnMethode"
        Me.lblKBerechnMethode.Size = New System.Drawing.Size(95, 13)
        Me.lblKBerechnMethode.TabIndex = 12
        Me.lblKBerechnMethode.Text = "Berechnung nach:"
        '
        'txtKBerechnung
        '
        Me.txtKBerechnung.Enabled = False
        Me.txtKBerechnung.Location = New System.Drawing.Point(266, 19)
        Me.txtKBerechnung.Name = "txtKBerechnung"
        Me.txtKBerechnung.Size = New System.Drawing.Size(59, 20)
        Me.txtKBerechnung.TabIndex = 65
        Me.txtKBerechnung.Tag = ""
        Me.txtKBerechnung.Text = "TRG15"
        '
        'cboKBerechnung
        '
        Me.cboKBerechnung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKBerechnung.Enabled = False
        Me.cboKBerechnung.FormattingEnabled = True
        Me.cboKBerechnung.Items.AddRange(New Object() {"""", "GERG-Allg", "GERG-MKV H-Gas", "GERG MKV L-Gas", "AGA8", "TRG15"})
        Me.cboKBerechnung.Location = New System.Drawing.Point(129, 19)
        Me.cboKBerechnung.Name = "cboKBerechnung"
        Me.cboKBerechnung.Size = New System.Drawing.Size(128, 21)
        Me.cboKBerechnung.TabIndex = 11
        Me.cboKBerechnung.Tag = "ZJAC_LR_CH"
        '
        'pnlGERG
        '
        Me.pnlGERG.Controls.Add(Me.lblBrennwert)
        Me.pnlGERG.Controls.Add(Me.txtBrennwert)
        Me.pnlGERG.Controls.Add(Me.lblCO2Einheit)
        Me.pnlGERG.Controls.Add(Me.lblBrennwertEinheit)
        Me.pnlGERG.Controls.Add(Me.txtCO2Anteil)
        Me.pnlGERG.Controls.Add(Me.lblNormdichte)
        Me.pnlGERG.Controls.Add(Me.lblCO2Anteil)
        Me.pnlGERG.Controls.Add(Me.txtNormDichte)
        Me.pnlGERG.Controls.Add(Me.lblH2Einheit)
        Me.pnlGERG.Controls.Add(Me.lblNormdichteEinheit)
        Me.pnlGERG.Controls.Add(Me.txtH2Anteil)
        Me.pnlGERG.Controls.Add(Me.lblH2Anteil)
        Me.pnlGERG.Location = New System.Drawing.Point(13, 42)
        Me.pnlGERG.Name = "pnlGERG"
        Me.pnlGERG.Size = New System.Drawing.Size(280, 115)
        Me.pnlGERG.TabIndex = 11
        '
        'lblBrennwert
        '
        Me.lblBrennwert.AutoSize = True
        Me.lblBrennwert.Location = New System.Drawing.Point(12, 13)
        Me.lblBrennwert.Name = "lblBrennwert"
        Me.lblBrennwert.Size = New System.Drawing.Size(90, 13)
        Me.lblBrennwert.TabIndex = 0
        Me.lblBrennwert.Text = "Brennwert (Ho,n):"
        '
        'txtBrennwert
        '
        Me.txtBrennwert.Location = New System.Drawing.Point(116, 10)
        Me.txtBrennwert.Name = "txtBrennwert"
        Me.txtBrennwert.Size = New System.Drawing.Size(100, 20)
        Me.txtBrennwert.TabIndex = 1
        Me.txtBrennwert.Tag = "ZJHA_LR_C"
        '
        'lblCO2Einheit
        '
        Me.lblCO2Einheit.AutoSize = True
        Me.lblCO2Einheit.Location = New System.Drawing.Point(222, 68)
        Me.lblCO2Einheit.Name = "lblCO2Einheit"
        Me.lblCO2Einheit.Size = New System.Drawing.Size(34, 13)
        Me.lblCO2Einheit.TabIndex = 11
        Me.lblCO2Einheit.Text = "mol %"
        '
        'lblBrennwertEinheit
        '
        Me.lblBrennwertEinheit.AutoSize = True
        Me.lblBrennwertEinheit.Location = New System.Drawing.Point(222, 13)
        Me.lblBrennwertEinheit.Name = "lblBrennwertEinheit"
        Me.lblBrennwertEinheit.Size = New System.Drawing.Size(55, 13)
        Me.lblBrennwertEinheit.TabIndex = 2
        Me.lblBrennwertEinheit.Text = "kWh/m3n"
        '
        'txtCO2Anteil
        '
        Me.txtCO2Anteil.Location = New System.Drawing.Point(116, 65)
        Me.txtCO2Anteil.Name = "txtCO2Anteil"
        Me.txtCO2Anteil.Size = New System.Drawing.Size(100, 20)
        Me.txtCO2Anteil.TabIndex = 10
        Me.txtCO2Anteil.Tag = "ZJHC_LR_C"
        '
        'lblNormdichte
        '
        Me.lblNormdichte.AutoSize = True
        Me.lblNormdichte.Location = New System.Drawing.Point(12, 40)
        Me.lblNormdichte.Name = "lblNormdichte"
        Me.lblNormdichte.Size = New System.Drawing.Size(97, 13)
        Me.lblNormdichte.TabIndex = 3
        Me.lblNormdichte.Text = "Normdichte (rho,n):"
        '
        'lblCO2Anteil
        '
        Me.lblCO2Anteil.AutoSize = True
        Me.lblCO2Anteil.Location = New System.Drawing.Point(12, 68)
        Me.lblCO2Anteil.Name = "lblCO2Anteil"
        Me.lblCO2Anteil.Size = New System.Drawing.Size(60, 13)
        Me.lblCO2Anteil.TabIndex = 9
        Me.lblCO2Anteil.Text = "CO2-Anteil:"
        '
        'txtNormDichte
        '
        Me.txtNormDichte.Location = New System.Drawing.Point(116, 37)
        Me.txtNormDichte.Name = "txtNormDichte"
        Me.txtNormDichte.Size = New System.Drawing.Size(100, 20)
        Me.txtNormDichte.TabIndex = 4
        Me.txtNormDichte.Tag = "ZJHB_LR_C"
        '
        'lblH2Einheit
        '
        Me.lblH2Einheit.AutoSize = True
        Me.lblH2Einheit.Location = New System.Drawing.Point(221, 95)
        Me.lblH2Einheit.Name = "lblH2Einheit"
        Me.lblH2Einheit.Size = New System.Drawing.Size(34, 13)
        Me.lblH2Einheit.TabIndex = 8
        Me.lblH2Einheit.Text = "mol %"
        '
        'lblNormdichteEinheit
        '
        Me.lblNormdichteEinheit.AutoSize = True
        Me.lblNormdichteEinheit.Location = New System.Drawing.Point(222, 40)
        Me.lblNormdichteEinheit.Name = "lblNormdichteEinheit"
        Me.lblNormdichteEinheit.Size = New System.Drawing.Size(44, 13)
        Me.lblNormdichteEinheit.TabIndex = 5
        Me.lblNormdichteEinheit.Text = "kg/m3n"
        '
        'txtH2Anteil
        '
        Me.txtH2Anteil.Location = New System.Drawing.Point(115, 92)
        Me.txtH2Anteil.Name = "txtH2Anteil"
        Me.txtH2Anteil.Size = New System.Drawing.Size(100, 20)
        Me.txtH2Anteil.TabIndex = 7
        Me.txtH2Anteil.Tag = "ZJHD_LR_C"
        '
        'lblH2Anteil
        '
        Me.lblH2Anteil.AutoSize = True
        Me.lblH2Anteil.Location = New System.Drawing.Point(11, 95)
        Me.lblH2Anteil.Name = "lblH2Anteil"
        Me.lblH2Anteil.Size = New System.Drawing.Size(53, 13)
        Me.lblH2Anteil.TabIndex = 6
        Me.lblH2Anteil.Text = "H2-Anteil:"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(194, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(263, 13)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(216, 27)
        Me.Panel2.TabIndex = 9
        '
        'pnlAGA8
        '
        Me.pnlAGA8.Controls.Add(Me.Label1)
        Me.pnlAGA8.Controls.Add(Me.tbGasGesamt)
        Me.pnlAGA8.Controls.Add(Me._txtGaskomponente_13)
        Me.pnlAGA8.Controls.Add(Me.lblEinheitMethane)
        Me.pnlAGA8.Controls.Add(Me.lblIsopentane)
        Me.pnlAGA8.Controls.Add(Me.lblMethane)
        Me.pnlAGA8.Controls.Add(Me._txtGaskomponente_14)
        Me.pnlAGA8.Controls.Add(Me.lblNPentane)
        Me.pnlAGA8.Controls.Add(Me.lblIsoButane)
        Me.pnlAGA8.Controls.Add(Me._txtGaskomponente_15)
        Me.pnlAGA8.Controls.Add(Me._txtGaskomponente_11)
        Me.pnlAGA8.Controls.Add(Me.lblNHexane)
        Me.pnlAGA8.Controls.Add(Me.lblOxygen)
        Me.pnlAGA8.Controls.Add(Me._txtGaskomponente_16)
        Me.pnlAGA8.Controls.Add(Me._txtGaskomponente_10)
        Me.pnlAGA8.Controls.Add(Me.lblNHeptane)
        Me.pnlAGA8.Controls.Add(Me.lblCO)
        Me.pnlAGA8.Controls.Add(Me._txtGaskomponente_17)
        Me.pnlAGA8.Controls.Add(Me._txtGaskomponente_9)
        Me.pnlAGA8.Controls.Add(Me.lblNOktane)
        Me.pnlAGA8.Controls.Add(Me.lblHydrogen)
        Me.pnlAGA8.Controls.Add(Me._txtGaskomponente_18)
        Me.pnlAGA8.Controls.Add(Me._txtGaskomponente_8)
        Me.pnlAGA8.Controls.Add(Me.lblNNonane)
        Me.pnlAGA8.Controls.Add(Me.lblHydrogensulfide)
        Me.pnlAGA8.Controls.Add(Me._txtGaskomponente_19)
        Me.pnlAGA8.Controls.Add(Me._txtGaskomponente_7)
        Me.pnlAGA8.Controls.Add(Me.lblNDecane)
        Me.pnlAGA8.Controls.Add(Me.lblWater)
        Me.pnlAGA8.Controls.Add(Me._txtGaskomponente_21)
        Me.pnlAGA8.Controls.Add(Me._txtGaskomponente_6)
        Me.pnlAGA8.Controls.Add(Me.lblArgon)
        Me.pnlAGA8.Controls.Add(Me.lblPropane)
        Me.pnlAGA8.Controls.Add(Me._txtGaskomponente_20)
        Me.pnlAGA8.Controls.Add(Me._txtGaskomponente_5)
        Me.pnlAGA8.Controls.Add(Me.lblHelium)
        Me.pnlAGA8.Controls.Add(Me.lblEthane)
        Me.pnlAGA8.Controls.Add(Me._txtGaskomponente_12)
        Me.pnlAGA8.Controls.Add(Me._txtGaskomponente_4)
        Me.pnlAGA8.Controls.Add(Me.lbNButane)
        Me.pnlAGA8.Controls.Add(Me.lblCO2)
        Me.pnlAGA8.Controls.Add(Me._txtGaskomponente_2)
        Me.pnlAGA8.Controls.Add(Me._txtGaskomponente_3)
        Me.pnlAGA8.Controls.Add(Me.lblNitrogen)
        Me.pnlAGA8.Controls.Add(Me._txtGaskomponente_1)
        Me.pnlAGA8.Location = New System.Drawing.Point(6, 45)
        Me.pnlAGA8.Name = "pnlAGA8"
        Me.pnlAGA8.Size = New System.Drawing.Size(455, 340)
        Me.pnlAGA8.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 66
        Me.Label1.Text = "Gesamt:"
        '
        'tbGasGesamt
        '
        Me.tbGasGesamt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.142858!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbGasGesamt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbGasGesamt.Location = New System.Drawing.Point(126, 28)
        Me.tbGasGesamt.Margin = New System.Windows.Forms.Padding(2)
        Me.tbGasGesamt.Name = "tbGasGesamt"
        Me.tbGasGesamt.Size = New System.Drawing.Size(96, 20)
        Me.tbGasGesamt.TabIndex = 65
        Me.tbGasGesamt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtGaskomponente_13
        '
        Me._txtGaskomponente_13.Location = New System.Drawing.Point(356, 82)
        Me._txtGaskomponente_13.Name = "_txtGaskomponente_13"
        Me._txtGaskomponente_13.Size = New System.Drawing.Size(96, 20)
        Me._txtGaskomponente_13.TabIndex = 64
        Me._txtGaskomponente_13.Tag = "ZJIM_LR_C"
        Me._txtGaskomponente_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblEinheitMethane
        '
        Me.lblEinheitMethane.AutoSize = True
        Me.lblEinheitMethane.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEinheitMethane.Location = New System.Drawing.Point(10, 9)
        Me.lblEinheitMethane.Name = "lblEinheitMethane"
        Me.lblEinheitMethane.Size = New System.Drawing.Size(121, 13)
        Me.lblEinheitMethane.TabIndex = 14
        Me.lblEinheitMethane.Text = "Gasanteile  in mol %"
        '
        'lblIsopentane
        '
        Me.lblIsopentane.AutoSize = True
        Me.lblIsopentane.Location = New System.Drawing.Point(245, 85)
        Me.lblIsopentane.Name = "lblIsopentane"
        Me.lblIsopentane.Size = New System.Drawing.Size(105, 13)
        Me.lblIsopentane.TabIndex = 63
        Me.lblIsopentane.Text = "Isopentane (C5H12):"
        '
        'lblMethane
        '
        Me.lblMethane.AutoSize = True
        Me.lblMethane.Location = New System.Drawing.Point(4, 59)
        Me.lblMethane.Name = "lblMethane"
        Me.lblMethane.Size = New System.Drawing.Size(82, 13)
        Me.lblMethane.TabIndex = 12
        Me.lblMethane.Text = "Methane (CH4):"
        '
        '_txtGaskomponente_14
        '
        Me._txtGaskomponente_14.Location = New System.Drawing.Point(356, 108)
        Me._txtGaskomponente_14.Name = "_txtGaskomponente_14"
        Me._txtGaskomponente_14.Size = New System.Drawing.Size(96, 20)
        Me._txtGaskomponente_14.TabIndex = 62
        Me._txtGaskomponente_14.Tag = "ZJIN_LR_C"
        Me._txtGaskomponente_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNPentane
        '
        Me.lblNPentane.AutoSize = True
        Me.lblNPentane.Location = New System.Drawing.Point(245, 111)
        Me.lblNPentane.Name = "lblNPentane"
        Me.lblNPentane.Size = New System.Drawing.Size(98, 13)
        Me.lblNPentane.TabIndex = 61
        Me.lblNPentane.Text = "n-Pentane C5H12):"
        '
        'lblIsoButane
        '
        Me.lblIsoButane.AutoSize = True
        Me.lblIsoButane.Location = New System.Drawing.Point(3, 320)
        Me.lblIsoButane.Name = "lblIsoButane"
        Me.lblIsoButane.Size = New System.Drawing.Size(99, 13)
        Me.lblIsoButane.TabIndex = 15
        Me.lblIsoButane.Text = "Isobutane (C4H10):"
        '
        '_txtGaskomponente_15
        '
        Me._txtGaskomponente_15.Location = New System.Drawing.Point(356, 134)
        Me._txtGaskomponente_15.Name = "_txtGaskomponente_15"
        Me._txtGaskomponente_15.Size = New System.Drawing.Size(96, 20)
        Me._txtGaskomponente_15.TabIndex = 60
        Me._txtGaskomponente_15.Tag = "ZJIO_LR_C"
        Me._txtGaskomponente_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtGaskomponente_11
        '
        Me._txtGaskomponente_11.Location = New System.Drawing.Point(126, 317)
        Me._txtGaskomponente_11.Name = "_txtGaskomponente_11"
        Me._txtGaskomponente_11.Size = New System.Drawing.Size(97, 20)
        Me._txtGaskomponente_11.TabIndex = 16
        Me._txtGaskomponente_11.Tag = "ZJIK_LR_C"
        Me._txtGaskomponente_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNHexane
        '
        Me.lblNHexane.AutoSize = True
        Me.lblNHexane.Location = New System.Drawing.Point(245, 137)
        Me.lblNHexane.Name = "lblNHexane"
        Me.lblNHexane.Size = New System.Drawing.Size(98, 13)
        Me.lblNHexane.TabIndex = 59
        Me.lblNHexane.Text = "n-Hexane (C6H14):"
        '
        'lblOxygen
        '
        Me.lblOxygen.AutoSize = True
        Me.lblOxygen.Location = New System.Drawing.Point(3, 294)
        Me.lblOxygen.Name = "lblOxygen"
        Me.lblOxygen.Size = New System.Drawing.Size(69, 13)
        Me.lblOxygen.TabIndex = 18
        Me.lblOxygen.Text = "Oxygen (O2):"
        '
        '_txtGaskomponente_16
        '
        Me._txtGaskomponente_16.Location = New System.Drawing.Point(356, 160)
        Me._txtGaskomponente_16.Name = "_txtGaskomponente_16"
        Me._txtGaskomponente_16.Size = New System.Drawing.Size(96, 20)
        Me._txtGaskomponente_16.TabIndex = 58
        Me._txtGaskomponente_16.Tag = "ZJIP_LR_C"
        Me._txtGaskomponente_16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtGaskomponente_10
        '
        Me._txtGaskomponente_10.Location = New System.Drawing.Point(126, 291)
        Me._txtGaskomponente_10.Name = "_txtGaskomponente_10"
        Me._txtGaskomponente_10.Size = New System.Drawing.Size(97, 20)
        Me._txtGaskomponente_10.TabIndex = 19
        Me._txtGaskomponente_10.Tag = "ZJIJ_LR_C"
        Me._txtGaskomponente_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNHeptane
        '
        Me.lblNHeptane.AutoSize = True
        Me.lblNHeptane.Location = New System.Drawing.Point(245, 163)
        Me.lblNHeptane.Name = "lblNHeptane"
        Me.lblNHeptane.Size = New System.Drawing.Size(102, 13)
        Me.lblNHeptane.TabIndex = 57
        Me.lblNHeptane.Text = "n-Heptane (C7H16):"
        '
        'lblCO
        '
        Me.lblCO.AutoSize = True
        Me.lblCO.Location = New System.Drawing.Point(4, 268)
        Me.lblCO.Name = "lblCO"
        Me.lblCO.Size = New System.Drawing.Size(114, 13)
        Me.lblCO.TabIndex = 21
        Me.lblCO.Text = "Carbon Monoxyd (CO):"
        '
        '_txtGaskomponente_17
        '
        Me._txtGaskomponente_17.Location = New System.Drawing.Point(356, 187)
        Me._txtGaskomponente_17.Name = "_txtGaskomponente_17"
        Me._txtGaskomponente_17.Size = New System.Drawing.Size(96, 20)
        Me._txtGaskomponente_17.TabIndex = 56
        Me._txtGaskomponente_17.Tag = "ZJIQ_LR_C"
        Me._txtGaskomponente_17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtGaskomponente_9
        '
        Me._txtGaskomponente_9.Location = New System.Drawing.Point(126, 265)
        Me._txtGaskomponente_9.Name = "_txtGaskomponente_9"
        Me._txtGaskomponente_9.Size = New System.Drawing.Size(97, 20)
        Me._txtGaskomponente_9.TabIndex = 22
        Me._txtGaskomponente_9.Tag = "ZJII_LR_C"
        Me._txtGaskomponente_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNOktane
        '
        Me.lblNOktane.AutoSize = True
        Me.lblNOktane.Location = New System.Drawing.Point(245, 190)
        Me.lblNOktane.Name = "lblNOktane"
        Me.lblNOktane.Size = New System.Drawing.Size(96, 13)
        Me.lblNOktane.TabIndex = 55
        Me.lblNOktane.Text = "n-Oktane (C8H18):"
        '
        'lblHydrogen
        '
        Me.lblHydrogen.AutoSize = True
        Me.lblHydrogen.Location = New System.Drawing.Point(3, 242)
        Me.lblHydrogen.Name = "lblHydrogen"
        Me.lblHydrogen.Size = New System.Drawing.Size(79, 13)
        Me.lblHydrogen.TabIndex = 24
        Me.lblHydrogen.Text = "Hydrogen (H2):"
        '
        '_txtGaskomponente_18
        '
        Me._txtGaskomponente_18.Location = New System.Drawing.Point(356, 213)
        Me._txtGaskomponente_18.Name = "_txtGaskomponente_18"
        Me._txtGaskomponente_18.Size = New System.Drawing.Size(96, 20)
        Me._txtGaskomponente_18.TabIndex = 54
        Me._txtGaskomponente_18.Tag = "ZJIR_LR_C"
        Me._txtGaskomponente_18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtGaskomponente_8
        '
        Me._txtGaskomponente_8.Location = New System.Drawing.Point(126, 239)
        Me._txtGaskomponente_8.Name = "_txtGaskomponente_8"
        Me._txtGaskomponente_8.Size = New System.Drawing.Size(97, 20)
        Me._txtGaskomponente_8.TabIndex = 25
        Me._txtGaskomponente_8.Tag = "ZJIH_LR_C"
        Me._txtGaskomponente_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNNonane
        '
        Me.lblNNonane.AutoSize = True
        Me.lblNNonane.Location = New System.Drawing.Point(245, 216)
        Me.lblNNonane.Name = "lblNNonane"
        Me.lblNNonane.Size = New System.Drawing.Size(99, 13)
        Me.lblNNonane.TabIndex = 53
        Me.lblNNonane.Text = "n-Nonane (C9H20):"
        '
        'lblHydrogensulfide
        '
        Me.lblHydrogensulfide.AutoSize = True
        Me.lblHydrogensulfide.Location = New System.Drawing.Point(4, 216)
        Me.lblHydrogensulfide.Name = "lblHydrogensulfide"
        Me.lblHydrogensulfide.Size = New System.Drawing.Size(110, 13)
        Me.lblHydrogensulfide.TabIndex = 27
        Me.lblHydrogensulfide.Text = "Hydrogensulfid (H2S):"
        '
        '_txtGaskomponente_19
        '
        Me._txtGaskomponente_19.Location = New System.Drawing.Point(356, 239)
        Me._txtGaskomponente_19.Name = "_txtGaskomponente_19"
        Me._txtGaskomponente_19.Size = New System.Drawing.Size(96, 20)
        Me._txtGaskomponente_19.TabIndex = 52
        Me._txtGaskomponente_19.Tag = "ZJIS_LR_C"
        Me._txtGaskomponente_19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtGaskomponente_7
        '
        Me._txtGaskomponente_7.Location = New System.Drawing.Point(126, 213)
        Me._txtGaskomponente_7.Name = "_txtGaskomponente_7"
        Me._txtGaskomponente_7.Size = New System.Drawing.Size(97, 20)
        Me._txtGaskomponente_7.TabIndex = 28
        Me._txtGaskomponente_7.Tag = "ZJIG_LR_C"
        Me._txtGaskomponente_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNDecane
        '
        Me.lblNDecane.AutoSize = True
        Me.lblNDecane.Location = New System.Drawing.Point(245, 242)
        Me.lblNDecane.Name = "lblNDecane"
        Me.lblNDecane.Size = New System.Drawing.Size(105, 13)
        Me.lblNDecane.TabIndex = 51
        Me.lblNDecane.Text = "n-Decane (C10H22):"
        '
        'lblWater
        '
        Me.lblWater.AutoSize = True
        Me.lblWater.Location = New System.Drawing.Point(4, 190)
        Me.lblWater.Name = "lblWater"
        Me.lblWater.Size = New System.Drawing.Size(77, 13)
        Me.lblWater.TabIndex = 30
        Me.lblWater.Text = "Wasser (H2O):"
        '
        '_txtGaskomponente_21
        '
        Me._txtGaskomponente_21.Location = New System.Drawing.Point(356, 291)
        Me._txtGaskomponente_21.Name = "_txtGaskomponente_21"
        Me._txtGaskomponente_21.Size = New System.Drawing.Size(96, 20)
        Me._txtGaskomponente_21.TabIndex = 50
        Me._txtGaskomponente_21.Tag = "ZJIU_LR_C"
        Me._txtGaskomponente_21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtGaskomponente_6
        '
        Me._txtGaskomponente_6.Location = New System.Drawing.Point(126, 187)
        Me._txtGaskomponente_6.Name = "_txtGaskomponente_6"
        Me._txtGaskomponente_6.Size = New System.Drawing.Size(97, 20)
        Me._txtGaskomponente_6.TabIndex = 31
        Me._txtGaskomponente_6.Tag = "ZJIF_LR_C"
        Me._txtGaskomponente_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblArgon
        '
        Me.lblArgon.AutoSize = True
        Me.lblArgon.Location = New System.Drawing.Point(245, 294)
        Me.lblArgon.Name = "lblArgon"
        Me.lblArgon.Size = New System.Drawing.Size(57, 13)
        Me.lblArgon.TabIndex = 49
        Me.lblArgon.Text = "Argon (Ar):"
        '
        'lblPropane
        '
        Me.lblPropane.AutoSize = True
        Me.lblPropane.Location = New System.Drawing.Point(4, 164)
        Me.lblPropane.Name = "lblPropane"
        Me.lblPropane.Size = New System.Drawing.Size(86, 13)
        Me.lblPropane.TabIndex = 33
        Me.lblPropane.Text = "Propane( C3H8):"
        '
        '_txtGaskomponente_20
        '
        Me._txtGaskomponente_20.Location = New System.Drawing.Point(356, 265)
        Me._txtGaskomponente_20.Name = "_txtGaskomponente_20"
        Me._txtGaskomponente_20.Size = New System.Drawing.Size(96, 20)
        Me._txtGaskomponente_20.TabIndex = 48
        Me._txtGaskomponente_20.Tag = "ZJIT_LR_C"
        Me._txtGaskomponente_20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtGaskomponente_5
        '
        Me._txtGaskomponente_5.AcceptsTab = True
        Me._txtGaskomponente_5.Location = New System.Drawing.Point(126, 161)
        Me._txtGaskomponente_5.Name = "_txtGaskomponente_5"
        Me._txtGaskomponente_5.Size = New System.Drawing.Size(97, 20)
        Me._txtGaskomponente_5.TabIndex = 34
        Me._txtGaskomponente_5.Tag = "ZJIE_LR_C"
        Me._txtGaskomponente_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblHelium
        '
        Me.lblHelium.AutoSize = True
        Me.lblHelium.Location = New System.Drawing.Point(245, 268)
        Me.lblHelium.Name = "lblHelium"
        Me.lblHelium.Size = New System.Drawing.Size(65, 13)
        Me.lblHelium.TabIndex = 47
        Me.lblHelium.Text = "Helium (He):"
        '
        'lblEthane
        '
        Me.lblEthane.AutoSize = True
        Me.lblEthane.Location = New System.Drawing.Point(4, 137)
        Me.lblEthane.Name = "lblEthane"
        Me.lblEthane.Size = New System.Drawing.Size(80, 13)
        Me.lblEthane.TabIndex = 36
        Me.lblEthane.Text = "Ethane (C2H6):"
        '
        '_txtGaskomponente_12
        '
        Me._txtGaskomponente_12.Location = New System.Drawing.Point(356, 56)
        Me._txtGaskomponente_12.Name = "_txtGaskomponente_12"
        Me._txtGaskomponente_12.Size = New System.Drawing.Size(96, 20)
        Me._txtGaskomponente_12.TabIndex = 46
        Me._txtGaskomponente_12.Tag = "ZJIL_LR_C"
        Me._txtGaskomponente_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtGaskomponente_4
        '
        Me._txtGaskomponente_4.Location = New System.Drawing.Point(126, 134)
        Me._txtGaskomponente_4.Name = "_txtGaskomponente_4"
        Me._txtGaskomponente_4.Size = New System.Drawing.Size(97, 20)
        Me._txtGaskomponente_4.TabIndex = 37
        Me._txtGaskomponente_4.Tag = "ZJID_LR_C"
        Me._txtGaskomponente_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbNButane
        '
        Me.lbNButane.AutoSize = True
        Me.lbNButane.Location = New System.Drawing.Point(245, 59)
        Me.lbNButane.Name = "lbNButane"
        Me.lbNButane.Size = New System.Drawing.Size(95, 13)
        Me.lbNButane.TabIndex = 45
        Me.lbNButane.Text = "n-Butane (C4H10):"
        '
        'lblCO2
        '
        Me.lblCO2.AutoSize = True
        Me.lblCO2.Location = New System.Drawing.Point(5, 111)
        Me.lblCO2.Name = "lblCO2"
        Me.lblCO2.Size = New System.Drawing.Size(112, 13)
        Me.lblCO2.TabIndex = 39
        Me.lblCO2.Text = "Carbon Dioxide (CO2):"
        '
        '_txtGaskomponente_2
        '
        Me._txtGaskomponente_2.Location = New System.Drawing.Point(126, 82)
        Me._txtGaskomponente_2.Name = "_txtGaskomponente_2"
        Me._txtGaskomponente_2.Size = New System.Drawing.Size(97, 20)
        Me._txtGaskomponente_2.TabIndex = 43
        Me._txtGaskomponente_2.Tag = "ZJIB_LR_C"
        Me._txtGaskomponente_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_txtGaskomponente_3
        '
        Me._txtGaskomponente_3.Location = New System.Drawing.Point(126, 108)
        Me._txtGaskomponente_3.Name = "_txtGaskomponente_3"
        Me._txtGaskomponente_3.Size = New System.Drawing.Size(97, 20)
        Me._txtGaskomponente_3.TabIndex = 40
        Me._txtGaskomponente_3.Tag = "ZJIC_LR_C"
        Me._txtGaskomponente_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNitrogen
        '
        Me.lblNitrogen.AutoSize = True
        Me.lblNitrogen.Location = New System.Drawing.Point(3, 85)
        Me.lblNitrogen.Name = "lblNitrogen"
        Me.lblNitrogen.Size = New System.Drawing.Size(73, 13)
        Me.lblNitrogen.TabIndex = 42
        Me.lblNitrogen.Text = "Nitrogen (N2):"
        '
        '_txtGaskomponente_1
        '
        Me._txtGaskomponente_1.Location = New System.Drawing.Point(126, 56)
        Me._txtGaskomponente_1.Name = "_txtGaskomponente_1"
        Me._txtGaskomponente_1.Size = New System.Drawing.Size(97, 20)
        Me._txtGaskomponente_1.TabIndex = 13
        Me._txtGaskomponente_1.Tag = "ZJIA_LR_C"
        Me._txtGaskomponente_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pnlButtons
        '
        Me.pnlButtons.BackColor = System.Drawing.Color.Transparent
        Me.pnlButtons.Controls.Add(Me.cmdWrite)
        Me.pnlButtons.Controls.Add(Me.cmdClose)
        Me.pnlButtons.Controls.Add(Me.cmdRead)
        Me.pnlButtons.Location = New System.Drawing.Point(12, 427)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(488, 37)
        Me.pnlButtons.TabIndex = 8
        '
        'cmdWrite
        '
        Me.cmdWrite.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdWrite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdWrite.Location = New System.Drawing.Point(0, 6)
        Me.cmdWrite.Name = "cmdWrite"
        Me.cmdWrite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdWrite.Size = New System.Drawing.Size(242, 25)
        Me.cmdWrite.TabIndex = 5
        Me.cmdWrite.Text = "&Speichern ins Gerät"
        Me.cmdWrite.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(254, 6)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(231, 25)
        Me.cmdClose.TabIndex = 6
        Me.cmdClose.Text = "&Abbrechen"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdRead
        '
        Me.cmdRead.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRead.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRead.Location = New System.Drawing.Point(176, 9)
        Me.cmdRead.Name = "cmdRead"
        Me.cmdRead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRead.Size = New System.Drawing.Size(233, 25)
        Me.cmdRead.TabIndex = 7
        Me.cmdRead.Text = "&Aktualisieren"
        Me.cmdRead.UseVisualStyleBackColor = False
        Me.cmdRead.Visible = False
        '
        'frmK_Korrektur
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(552, 469)
        Me.Controls.Add(Me.pnlButtons)
        Me.Controls.Add(Me.frmKBerechnung)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmK_Korrektur"
        Me.ShowInTaskbar = False
        Me.Text = "Parameter für K-Zahl-Korrektur"
        Me.frmKBerechnung.ResumeLayout(False)
        Me.frmKBerechnung.PerformLayout()
        Me.pnlGERG.ResumeLayout(False)
        Me.pnlGERG.PerformLayout()
        Me.pnlAGA8.ResumeLayout(False)
        Me.pnlAGA8.PerformLayout()
        Me.pnlButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents frmKBerechnung As System.Windows.Forms.GroupBox
    Friend WithEvents lblBrennwertEinheit As System.Windows.Forms.Label
    Friend WithEvents txtBrennwert As System.Windows.Forms.TextBox
    Friend WithEvents lblBrennwert As System.Windows.Forms.Label
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents cmdWrite As System.Windows.Forms.Button
    Public WithEvents cmdRead As System.Windows.Forms.Button
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblCO2Einheit As System.Windows.Forms.Label
    Friend WithEvents txtCO2Anteil As System.Windows.Forms.TextBox
    Friend WithEvents lblCO2Anteil As System.Windows.Forms.Label
    Friend WithEvents lblH2Einheit As System.Windows.Forms.Label
    Friend WithEvents txtH2Anteil As System.Windows.Forms.TextBox
    Friend WithEvents lblH2Anteil As System.Windows.Forms.Label
    Friend WithEvents lblNormdichteEinheit As System.Windows.Forms.Label
    Friend WithEvents txtNormDichte As System.Windows.Forms.TextBox
    Friend WithEvents lblNormdichte As System.Windows.Forms.Label
    Friend WithEvents cboKBerechnung As System.Windows.Forms.ComboBox
    Friend WithEvents lblKBerechnMethode As System.Windows.Forms.Label
    Friend WithEvents lblEinheitMethane As System.Windows.Forms.Label
    Friend WithEvents _txtGaskomponente_1 As System.Windows.Forms.TextBox
    Friend WithEvents lblMethane As System.Windows.Forms.Label
    Friend WithEvents _txtGaskomponente_13 As System.Windows.Forms.TextBox
    Friend WithEvents lblIsopentane As System.Windows.Forms.Label
    Friend WithEvents _txtGaskomponente_14 As System.Windows.Forms.TextBox
    Friend WithEvents lblNPentane As System.Windows.Forms.Label
    Friend WithEvents _txtGaskomponente_15 As System.Windows.Forms.TextBox
    Friend WithEvents lblNHexane As System.Windows.Forms.Label
    Friend WithEvents _txtGaskomponente_16 As System.Windows.Forms.TextBox
    Friend WithEvents lblNHeptane As System.Windows.Forms.Label
    Friend WithEvents _txtGaskomponente_17 As System.Windows.Forms.TextBox
    Friend WithEvents lblNOktane As System.Windows.Forms.Label
    Friend WithEvents _txtGaskomponente_18 As System.Windows.Forms.TextBox
    Friend WithEvents lblNNonane As System.Windows.Forms.Label
    Friend WithEvents _txtGaskomponente_19 As System.Windows.Forms.TextBox
    Friend WithEvents lblNDecane As System.Windows.Forms.Label
    Friend WithEvents _txtGaskomponente_21 As System.Windows.Forms.TextBox
    Friend WithEvents lblArgon As System.Windows.Forms.Label
    Friend WithEvents _txtGaskomponente_20 As System.Windows.Forms.TextBox
    Friend WithEvents lblHelium As System.Windows.Forms.Label
    Friend WithEvents _txtGaskomponente_12 As System.Windows.Forms.TextBox
    Friend WithEvents lbNButane As System.Windows.Forms.Label
    Friend WithEvents _txtGaskomponente_2 As System.Windows.Forms.TextBox
    Friend WithEvents lblNitrogen As System.Windows.Forms.Label
    Friend WithEvents _txtGaskomponente_3 As System.Windows.Forms.TextBox
    Friend WithEvents lblCO2 As System.Windows.Forms.Label
    Friend WithEvents _txtGaskomponente_4 As System.Windows.Forms.TextBox
    Friend WithEvents lblEthane As System.Windows.Forms.Label
    Friend WithEvents _txtGaskomponente_5 As System.Windows.Forms.TextBox
    Friend WithEvents lblPropane As System.Windows.Forms.Label
    Friend WithEvents _txtGaskomponente_6 As System.Windows.Forms.TextBox
    Friend WithEvents lblWater As System.Windows.Forms.Label
    Friend WithEvents _txtGaskomponente_7 As System.Windows.Forms.TextBox
    Friend WithEvents lblHydrogensulfide As System.Windows.Forms.Label
    Friend WithEvents _txtGaskomponente_8 As System.Windows.Forms.TextBox
    Friend WithEvents lblHydrogen As System.Windows.Forms.Label
    Friend WithEvents _txtGaskomponente_9 As System.Windows.Forms.TextBox
    Friend WithEvents lblCO As System.Windows.Forms.Label
    Friend WithEvents _txtGaskomponente_10 As System.Windows.Forms.TextBox
    Friend WithEvents lblOxygen As System.Windows.Forms.Label
    Friend WithEvents _txtGaskomponente_11 As System.Windows.Forms.TextBox
    Friend WithEvents lblIsoButane As System.Windows.Forms.Label
    Friend WithEvents pnlGERG As System.Windows.Forms.Panel
    Friend WithEvents pnlAGA8 As System.Windows.Forms.Panel
    Friend WithEvents txtKBerechnung As System.Windows.Forms.TextBox
    Friend WithEvents tbGasGesamt As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblAGA8_Erweitert As System.Windows.Forms.Label
#End Region
End Class
