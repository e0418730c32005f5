<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEinstellungen
#Region "Windows Form Designer generated code "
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
	Public WithEvents cboSensorAusführung As System.Windows.Forms.ComboBox
	Public WithEvents lblSensorAusführung As System.Windows.Forms.Label
	Public WithEvents gbGeraet As System.Windows.Forms.GroupBox
	Public WithEvents cboSprache As System.Windows.Forms.ComboBox
	Public WithEvents txtGeraeteTyp As System.Windows.Forms.TextBox
	Public WithEvents cboGeraetetyp As System.Windows.Forms.ComboBox
	Public WithEvents txtHersteller As System.Windows.Forms.TextBox
	Public WithEvents txtBaujahr As System.Windows.Forms.TextBox
	Public WithEvents txtFabriknummer As System.Windows.Forms.TextBox
	Public WithEvents txtSoftwareVersion As System.Windows.Forms.TextBox
	Public WithEvents txtPlatinennummer As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents gbHersteller As System.Windows.Forms.GroupBox
	Public WithEvents cmdWriteEinstellungen As System.Windows.Forms.Button
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents cmdRead As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEinstellungen))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.rbHon_Festwert = New System.Windows.Forms.RadioButton()
        Me.rbHon_Live = New System.Windows.Forms.RadioButton()
        Me.cbFluessiggas = New System.Windows.Forms.CheckBox()
        Me.cbAGA8_Grenzen = New System.Windows.Forms.CheckBox()
        Me.txtHoNErsatz = New System.Windows.Forms.TextBox()
        Me.gbGeraet = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cboSprache = New System.Windows.Forms.ComboBox()
        Me.gbKMU_C = New System.Windows.Forms.GroupBox()
        Me.lblHon_Einheit = New System.Windows.Forms.Label()
        Me.txtGeraeteTyp = New System.Windows.Forms.TextBox()
        Me.cboKompModus = New System.Windows.Forms.ComboBox()
        Me.lblKompModus = New System.Windows.Forms.Label()
        Me.cboSensorAusführung = New System.Windows.Forms.ComboBox()
        Me.lblSensorAusführung = New System.Windows.Forms.Label()
        Me.txtPlatinennummer = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboGeraetetyp = New System.Windows.Forms.ComboBox()
        Me.gbHersteller = New System.Windows.Forms.GroupBox()
        Me.txtHersteller = New System.Windows.Forms.TextBox()
        Me.txtBaujahr = New System.Windows.Forms.TextBox()
        Me.txtFabriknummer = New System.Windows.Forms.TextBox()
        Me.txtSoftwareVersion = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmdWriteEinstellungen = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdRead = New System.Windows.Forms.Button()
        Me.gbGeraet.SuspendLayout()
        Me.gbKMU_C.SuspendLayout()
        Me.gbHersteller.SuspendLayout()
        Me.SuspendLayout()
        '
        'rbHon_Festwert
        '
        Me.rbHon_Festwert.AutoSize = True
        Me.rbHon_Festwert.Location = New System.Drawing.Point(6, 50)
        Me.rbHon_Festwert.Name = "rbHon_Festwert"
        Me.rbHon_Festwert.Size = New System.Drawing.Size(94, 17)
        Me.rbHon_Festwert.TabIndex = 23
        Me.rbHon_Festwert.TabStop = True
        Me.rbHon_Festwert.Text = "Ho.n Festwert:"
        Me.ToolTip1.SetToolTip(Me.rbHon_Festwert, "Bei Festwert ist die Energieberechnung ungeeicht!")
        Me.rbHon_Festwert.UseVisualStyleBackColor = True
        '
        'rbHon_Live
        '
        Me.rbHon_Live.AutoSize = True
        Me.rbHon_Live.Location = New System.Drawing.Point(6, 25)
        Me.rbHon_Live.Name = "rbHon_Live"
        Me.rbHon_Live.Size = New System.Drawing.Size(118, 17)
        Me.rbHon_Live.TabIndex = 24
        Me.rbHon_Live.TabStop = True
        Me.rbHon_Live.Text = "Ho.n live Eingang 2"
        Me.ToolTip1.SetToolTip(Me.rbHon_Live, "Brennwert über Eingang 2 ist nur in Deutschland eichpflichtig zugelassen!")
        Me.rbHon_Live.UseVisualStyleBackColor = True
        '
        'cbFluessiggas
        '
        Me.cbFluessiggas.AutoSize = True
        Me.cbFluessiggas.Location = New System.Drawing.Point(6, 78)
        Me.cbFluessiggas.Name = "cbFluessiggas"
        Me.cbFluessiggas.Size = New System.Drawing.Size(175, 17)
        Me.cbFluessiggas.TabIndex = 52
        Me.cbFluessiggas.Text = "K-Korrektur TRG15 (Flüssiggas)"
        Me.ToolTip1.SetToolTip(Me.cbFluessiggas, "K-Zahl-Korrektur nach TRG15")
        Me.cbFluessiggas.UseVisualStyleBackColor = True
        '
        'cbAGA8_Grenzen
        '
        Me.cbAGA8_Grenzen.AutoSize = True
        Me.cbAGA8_Grenzen.Location = New System.Drawing.Point(6, 105)
        Me.cbAGA8_Grenzen.Name = "cbAGA8_Grenzen"
        Me.cbAGA8_Grenzen.Size = New System.Drawing.Size(156, 17)
        Me.cbAGA8_Grenzen.TabIndex = 67
        Me.cbAGA8_Grenzen.Tag = "ZJIV_LR_CH"
        Me.cbAGA8_Grenzen.Text = "AGA8-Grenzen-Erweiterung"
        Me.ToolTip1.SetToolTip(Me.cbAGA8_Grenzen, "Eichebene und RMA-Rechte erforderlich." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Die Grenzen der AGA8-Gaszusammensetzung werden erweitert.")
        Me.cbAGA8_Grenzen.UseVisualStyleBackColor = True
        '
        'txtHoNErsatz
        '
        Me.txtHoNErsatz.AcceptsReturn = True
        Me.txtHoNErsatz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHoNErsatz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHoNErsatz.Location = New System.Drawing.Point(106, 49)
        Me.txtHoNErsatz.MaxLength = 0
        Me.txtHoNErsatz.Name = "txtHoNErsatz"
        Me.txtHoNErsatz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHoNErsatz.Size = New System.Drawing.Size(94, 20)
        Me.txtHoNErsatz.TabIndex = 47
        Me.txtHoNErsatz.Tag = "ZJDA_LR_C"
        Me.txtHoNErsatz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtHoNErsatz, "Der Festwert ist nur mit Eichrechten änderbar!")
        '
        'gbGeraet
        '
        Me.gbGeraet.BackColor = System.Drawing.Color.Transparent
        Me.gbGeraet.Controls.Add(Me.Label7)
        Me.gbGeraet.Controls.Add(Me.cboSprache)
        Me.gbGeraet.Controls.Add(Me.gbKMU_C)
        Me.gbGeraet.Controls.Add(Me.txtGeraeteTyp)
        Me.gbGeraet.Controls.Add(Me.cboKompModus)
        Me.gbGeraet.Controls.Add(Me.lblKompModus)
        Me.gbGeraet.Controls.Add(Me.cboSensorAusführung)
        Me.gbGeraet.Controls.Add(Me.lblSensorAusführung)
        Me.gbGeraet.Controls.Add(Me.txtPlatinennummer)
        Me.gbGeraet.Controls.Add(Me.Label4)
        Me.gbGeraet.Controls.Add(Me.Label6)
        Me.gbGeraet.Controls.Add(Me.cboGeraetetyp)
        Me.gbGeraet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbGeraet.Location = New System.Drawing.Point(9, 93)
        Me.gbGeraet.Name = "gbGeraet"
        Me.gbGeraet.Padding = New System.Windows.Forms.Padding(0)
        Me.gbGeraet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.gbGeraet.Size = New System.Drawing.Size(518, 155)
        Me.gbGeraet.TabIndex = 18
        Me.gbGeraet.TabStop = False
        Me.gbGeraet.Text = "Gerät"
        '
        'Label7
        '
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(8, 129)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(73, 19)
        Me.Label7.TabIndex = 52
        Me.Label7.Text = "Sprache:"
        '
        'cboSprache
        '
        Me.cboSprache.BackColor = System.Drawing.SystemColors.Window
        Me.cboSprache.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboSprache.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSprache.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboSprache.Location = New System.Drawing.Point(111, 125)
        Me.cboSprache.Name = "cboSprache"
        Me.cboSprache.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboSprache.Size = New System.Drawing.Size(121, 21)
        Me.cboSprache.TabIndex = 4
        Me.cboSprache.Tag = "ZAF_LR_CH"
        '
        'gbKMU_C
        '
        Me.gbKMU_C.Controls.Add(Me.cbAGA8_Grenzen)
        Me.gbKMU_C.Controls.Add(Me.cbFluessiggas)
        Me.gbKMU_C.Controls.Add(Me.rbHon_Festwert)
        Me.gbKMU_C.Controls.Add(Me.rbHon_Live)
        Me.gbKMU_C.Controls.Add(Me.txtHoNErsatz)
        Me.gbKMU_C.Controls.Add(Me.lblHon_Einheit)
        Me.gbKMU_C.Location = New System.Drawing.Point(239, 16)
        Me.gbKMU_C.Name = "gbKMU_C"
        Me.gbKMU_C.Size = New System.Drawing.Size(267, 132)
        Me.gbKMU_C.TabIndex = 51
        Me.gbKMU_C.TabStop = False
        Me.gbKMU_C.Text = "KMU-C-Parameter"
        '
        'lblHon_Einheit
        '
        Me.lblHon_Einheit.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHon_Einheit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHon_Einheit.Location = New System.Drawing.Point(206, 52)
        Me.lblHon_Einheit.Name = "lblHon_Einheit"
        Me.lblHon_Einheit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHon_Einheit.Size = New System.Drawing.Size(57, 17)
        Me.lblHon_Einheit.TabIndex = 49
        Me.lblHon_Einheit.Text = "kWh/m3n"
        '
        'txtGeraeteTyp
        '
        Me.txtGeraeteTyp.AcceptsReturn = True
        Me.txtGeraeteTyp.BackColor = System.Drawing.SystemColors.Window
        Me.txtGeraeteTyp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGeraeteTyp.Enabled = False
        Me.txtGeraeteTyp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGeraeteTyp.Location = New System.Drawing.Point(112, 19)
        Me.txtGeraeteTyp.MaxLength = 0
        Me.txtGeraeteTyp.Name = "txtGeraeteTyp"
        Me.txtGeraeteTyp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGeraeteTyp.Size = New System.Drawing.Size(121, 20)
        Me.txtGeraeteTyp.TabIndex = 22
        Me.txtGeraeteTyp.TabStop = False
        Me.txtGeraeteTyp.Tag = "ABB_LR_C"
        '
        'cboKompModus
        '
        Me.cboKompModus.BackColor = System.Drawing.SystemColors.Window
        Me.cboKompModus.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboKompModus.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboKompModus.Location = New System.Drawing.Point(111, 98)
        Me.cboKompModus.Name = "cboKompModus"
        Me.cboKompModus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboKompModus.Size = New System.Drawing.Size(122, 21)
        Me.cboKompModus.TabIndex = 22
        Me.cboKompModus.Tag = "ZAK_LR_C"
        '
        'lblKompModus
        '
        Me.lblKompModus.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKompModus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKompModus.Location = New System.Drawing.Point(8, 102)
        Me.lblKompModus.Name = "lblKompModus"
        Me.lblKompModus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblKompModus.Size = New System.Drawing.Size(73, 19)
        Me.lblKompModus.TabIndex = 21
        Me.lblKompModus.Text = "Kompatibiltät:"
        '
        'cboSensorAusführung
        '
        Me.cboSensorAusführung.BackColor = System.Drawing.SystemColors.Window
        Me.cboSensorAusführung.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboSensorAusführung.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboSensorAusführung.Location = New System.Drawing.Point(111, 71)
        Me.cboSensorAusführung.Name = "cboSensorAusführung"
        Me.cboSensorAusführung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboSensorAusführung.Size = New System.Drawing.Size(122, 21)
        Me.cboSensorAusführung.TabIndex = 20
        Me.cboSensorAusführung.Tag = "ZJAB_LR_C"
        '
        'lblSensorAusführung
        '
        Me.lblSensorAusführung.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSensorAusführung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSensorAusführung.Location = New System.Drawing.Point(7, 74)
        Me.lblSensorAusführung.Name = "lblSensorAusführung"
        Me.lblSensorAusführung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSensorAusführung.Size = New System.Drawing.Size(97, 17)
        Me.lblSensorAusführung.TabIndex = 19
        Me.lblSensorAusführung.Text = "Sensorausführung:"
        '
        'txtPlatinennummer
        '
        Me.txtPlatinennummer.AcceptsReturn = True
        Me.txtPlatinennummer.BackColor = System.Drawing.SystemColors.Window
        Me.txtPlatinennummer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPlatinennummer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPlatinennummer.Location = New System.Drawing.Point(112, 45)
        Me.txtPlatinennummer.MaxLength = 0
        Me.txtPlatinennummer.Name = "txtPlatinennummer"
        Me.txtPlatinennummer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPlatinennummer.Size = New System.Drawing.Size(121, 20)
        Me.txtPlatinennummer.TabIndex = 3
        Me.txtPlatinennummer.Tag = "ZAG_LR_C"
        '
        'Label4
        '
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(57, 17)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Gerätetyp:"
        '
        'Label6
        '
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(6, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(90, 17)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Platinennummer:"
        '
        'cboGeraetetyp
        '
        Me.cboGeraetetyp.BackColor = System.Drawing.SystemColors.Window
        Me.cboGeraetetyp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboGeraetetyp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboGeraetetyp.Location = New System.Drawing.Point(112, 19)
        Me.cboGeraetetyp.Name = "cboGeraetetyp"
        Me.cboGeraetetyp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboGeraetetyp.Size = New System.Drawing.Size(121, 21)
        Me.cboGeraetetyp.TabIndex = 21
        Me.cboGeraetetyp.Tag = "ABB_LR_C"
        '
        'gbHersteller
        '
        Me.gbHersteller.BackColor = System.Drawing.Color.Transparent
        Me.gbHersteller.Controls.Add(Me.txtHersteller)
        Me.gbHersteller.Controls.Add(Me.txtBaujahr)
        Me.gbHersteller.Controls.Add(Me.txtFabriknummer)
        Me.gbHersteller.Controls.Add(Me.txtSoftwareVersion)
        Me.gbHersteller.Controls.Add(Me.Label3)
        Me.gbHersteller.Controls.Add(Me.Label2)
        Me.gbHersteller.Controls.Add(Me.Label1)
        Me.gbHersteller.Controls.Add(Me.Label5)
        Me.gbHersteller.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbHersteller.Location = New System.Drawing.Point(8, 8)
        Me.gbHersteller.Name = "gbHersteller"
        Me.gbHersteller.Padding = New System.Windows.Forms.Padding(0)
        Me.gbHersteller.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.gbHersteller.Size = New System.Drawing.Size(519, 79)
        Me.gbHersteller.TabIndex = 7
        Me.gbHersteller.TabStop = False
        Me.gbHersteller.Text = "Herstellerparameter"
        '
        'txtHersteller
        '
        Me.txtHersteller.AcceptsReturn = True
        Me.txtHersteller.BackColor = System.Drawing.SystemColors.Window
        Me.txtHersteller.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHersteller.Enabled = False
        Me.txtHersteller.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHersteller.Location = New System.Drawing.Point(112, 24)
        Me.txtHersteller.MaxLength = 0
        Me.txtHersteller.Name = "txtHersteller"
        Me.txtHersteller.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHersteller.Size = New System.Drawing.Size(121, 20)
        Me.txtHersteller.TabIndex = 0
        Me.txtHersteller.Tag = "ABA_LR_C"
        '
        'txtBaujahr
        '
        Me.txtBaujahr.AcceptsReturn = True
        Me.txtBaujahr.BackColor = System.Drawing.SystemColors.Window
        Me.txtBaujahr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBaujahr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBaujahr.Location = New System.Drawing.Point(346, 48)
        Me.txtBaujahr.MaxLength = 0
        Me.txtBaujahr.Name = "txtBaujahr"
        Me.txtBaujahr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBaujahr.Size = New System.Drawing.Size(144, 20)
        Me.txtBaujahr.TabIndex = 2
        Me.txtBaujahr.Tag = "ABD_LR_C"
        '
        'txtFabriknummer
        '
        Me.txtFabriknummer.AcceptsReturn = True
        Me.txtFabriknummer.BackColor = System.Drawing.SystemColors.Window
        Me.txtFabriknummer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFabriknummer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFabriknummer.Location = New System.Drawing.Point(346, 24)
        Me.txtFabriknummer.MaxLength = 0
        Me.txtFabriknummer.Name = "txtFabriknummer"
        Me.txtFabriknummer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFabriknummer.Size = New System.Drawing.Size(144, 20)
        Me.txtFabriknummer.TabIndex = 1
        Me.txtFabriknummer.Tag = "ABC_LR_C"
        '
        'txtSoftwareVersion
        '
        Me.txtSoftwareVersion.AcceptsReturn = True
        Me.txtSoftwareVersion.BackColor = System.Drawing.SystemColors.Window
        Me.txtSoftwareVersion.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSoftwareVersion.Enabled = False
        Me.txtSoftwareVersion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSoftwareVersion.Location = New System.Drawing.Point(112, 48)
        Me.txtSoftwareVersion.MaxLength = 0
        Me.txtSoftwareVersion.Name = "txtSoftwareVersion"
        Me.txtSoftwareVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSoftwareVersion.Size = New System.Drawing.Size(121, 20)
        Me.txtSoftwareVersion.TabIndex = 9
        Me.txtSoftwareVersion.TabStop = False
        Me.txtSoftwareVersion.Tag = "ABE_LR_C"
        '
        'Label3
        '
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(65, 17)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Hersteller:"
        '
        'Label2
        '
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(245, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(90, 17)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Baujahr:"
        '
        'Label1
        '
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(245, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(90, 17)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Fabriknummer:"
        '
        'Label5
        '
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 51)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(105, 17)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Softwareversion:"
        '
        'cmdWriteEinstellungen
        '
        Me.cmdWriteEinstellungen.BackColor = System.Drawing.Color.Transparent
        Me.cmdWriteEinstellungen.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdWriteEinstellungen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdWriteEinstellungen.Location = New System.Drawing.Point(9, 254)
        Me.cmdWriteEinstellungen.Name = "cmdWriteEinstellungen"
        Me.cmdWriteEinstellungen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdWriteEinstellungen.Size = New System.Drawing.Size(244, 25)
        Me.cmdWriteEinstellungen.TabIndex = 6
        Me.cmdWriteEinstellungen.Text = "&Speichern ins Gerät"
        Me.cmdWriteEinstellungen.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.Transparent
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(259, 254)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(268, 25)
        Me.cmdClose.TabIndex = 8
        Me.cmdClose.Text = "&Abbrechen"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdRead
        '
        Me.cmdRead.BackColor = System.Drawing.Color.Transparent
        Me.cmdRead.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRead.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRead.Location = New System.Drawing.Point(177, 254)
        Me.cmdRead.Name = "cmdRead"
        Me.cmdRead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRead.Size = New System.Drawing.Size(166, 25)
        Me.cmdRead.TabIndex = 5
        Me.cmdRead.Text = "&Aktualisieren"
        Me.cmdRead.UseVisualStyleBackColor = False
        Me.cmdRead.Visible = False
        '
        'frmEinstellungen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(543, 289)
        Me.Controls.Add(Me.gbGeraet)
        Me.Controls.Add(Me.cmdWriteEinstellungen)
        Me.Controls.Add(Me.gbHersteller)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdRead)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(161, 261)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEinstellungen"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Herstellerangaben"
        Me.gbGeraet.ResumeLayout(False)
        Me.gbGeraet.PerformLayout()
        Me.gbKMU_C.ResumeLayout(False)
        Me.gbKMU_C.PerformLayout()
        Me.gbHersteller.ResumeLayout(False)
        Me.gbHersteller.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
	Public WithEvents cboKompModus As System.Windows.Forms.ComboBox
	Public WithEvents lblKompModus As System.Windows.Forms.Label
	Friend WithEvents rbHon_Live As System.Windows.Forms.RadioButton
	Friend WithEvents rbHon_Festwert As System.Windows.Forms.RadioButton
	Public WithEvents lblHon_Einheit As System.Windows.Forms.Label
	Public WithEvents txtHoNErsatz As System.Windows.Forms.TextBox
	Friend WithEvents gbKMU_C As System.Windows.Forms.GroupBox
    Public WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents cbFluessiggas As System.Windows.Forms.CheckBox
	Friend WithEvents cbAGA8_Grenzen As System.Windows.Forms.CheckBox
#End Region 
End Class
