Partial Class frmEingaenge
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEingaenge))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.pnlEingaenge = New System.Windows.Forms.Panel()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.SSTab1 = New System.Windows.Forms.TabControl()
        Me._SSTab1_TabPage0 = New System.Windows.Forms.TabPage()
        Me._lblGeberTimeout_1 = New System.Windows.Forms.Label()
        Me._lblMaxEinheit_1 = New System.Windows.Forms.Label()
        Me._lblMillisek2_1 = New System.Windows.Forms.Label()
        Me._lblMillisek_1 = New System.Windows.Forms.Label()
        Me._lblMindestpulsdauer_1 = New System.Windows.Forms.Label()
        Me._lblMaximum1_1 = New System.Windows.Forms.Label()
        Me._lblMesspunktnummer1_1 = New System.Windows.Forms.Label()
        Me._lblIdentGeber_1 = New System.Windows.Forms.Label()
        Me._lblStatEich_1 = New System.Windows.Forms.Label()
        Me._lblEnergieart_1 = New System.Windows.Forms.Label()
        Me._lblImpuls_1 = New System.Windows.Forms.Label()
        Me._lblMinuten_1 = New System.Windows.Forms.Label()
        Me._lblMinuten2_1 = New System.Windows.Forms.Label()
        Me._lblFunktion_1 = New System.Windows.Forms.Label()
        Me._lblMPLastprofil_1 = New System.Windows.Forms.Label()
        Me._lblMPLeistung_1 = New System.Windows.Forms.Label()
        Me._lblEncTyp_1 = New System.Windows.Forms.Label()
        Me._lblMeldungsreaktion_1 = New System.Windows.Forms.Label()
        Me._lblZaehlerstand_1 = New System.Windows.Forms.Label()
        Me._lblEncZykl_1 = New System.Windows.Forms.Label()
        Me._lblGeberTimeOutEinh_1 = New System.Windows.Forms.Label()
        Me._lblEncZyklEinh_1 = New System.Windows.Forms.Label()
        Me._lblMindestpulspause_1 = New System.Windows.Forms.Label()
        Me._cboEncTyp_1 = New System.Windows.Forms.ComboBox()
        Me._txtPulsdauer_1 = New System.Windows.Forms.TextBox()
        Me._cboEingangsFunktion_1 = New System.Windows.Forms.ComboBox()
        Me._cboEnergieart_1 = New System.Windows.Forms.ComboBox()
        Me._cboStatusEichpflicht_1 = New System.Windows.Forms.ComboBox()
        Me._cboEinheit_1 = New System.Windows.Forms.ComboBox()
        Me._txtMaximum_1 = New System.Windows.Forms.TextBox()
        Me._txtZaehlerstand_1 = New System.Windows.Forms.TextBox()
        Me._txtMesspunktnummer_1 = New System.Windows.Forms.TextBox()
        Me._cboMeldungsreaktion_1 = New System.Windows.Forms.ComboBox()
        Me._txtGeberID_1 = New System.Windows.Forms.TextBox()
        Me._cboImpulswert_1 = New System.Windows.Forms.ComboBox()
        Me._cboMP2_1 = New System.Windows.Forms.ComboBox()
        Me._cboMP1_1 = New System.Windows.Forms.ComboBox()
        Me._cboStellen_1 = New System.Windows.Forms.ComboBox()
        Me._cboEncZykl_1 = New System.Windows.Forms.ComboBox()
        Me._txtGeberTimeout_1 = New System.Windows.Forms.TextBox()
        Me._txtPulspause_1 = New System.Windows.Forms.TextBox()
        Me._CmdGeberWechsel_1 = New System.Windows.Forms.Button()
        Me._lblImpulswert_1 = New System.Windows.Forms.Label()
        Me._SSTab1_TabPage1 = New System.Windows.Forms.TabPage()
        Me._txtCRC2 = New System.Windows.Forms.TextBox()
        Me.lblCRC2 = New System.Windows.Forms.Label()
        Me._lblMaxEinheit_2 = New System.Windows.Forms.Label()
        Me._lblEncTyp_2 = New System.Windows.Forms.Label()
        Me._lblEncZyklEinh_2 = New System.Windows.Forms.Label()
        Me._lblGeberTimeOutEinh_2 = New System.Windows.Forms.Label()
        Me._lblGeberTimeout_2 = New System.Windows.Forms.Label()
        Me._lblMindestpulsdauer_2 = New System.Windows.Forms.Label()
        Me._lblEncZykl_2 = New System.Windows.Forms.Label()
        Me._lblZaehlerstand_2 = New System.Windows.Forms.Label()
        Me._lblImpulswert_2 = New System.Windows.Forms.Label()
        Me._lblMPLeistung_2 = New System.Windows.Forms.Label()
        Me._lblMPLastprofil_2 = New System.Windows.Forms.Label()
        Me._lblMindestpulspause_2 = New System.Windows.Forms.Label()
        Me._lblFunktion_2 = New System.Windows.Forms.Label()
        Me._lblMillisek_2 = New System.Windows.Forms.Label()
        Me._lblMillisek2_2 = New System.Windows.Forms.Label()
        Me._lblMinuten2_2 = New System.Windows.Forms.Label()
        Me._lblMinuten_2 = New System.Windows.Forms.Label()
        Me._lblImpuls_2 = New System.Windows.Forms.Label()
        Me._lblEnergieart_2 = New System.Windows.Forms.Label()
        Me._lblStatEich_2 = New System.Windows.Forms.Label()
        Me._lblIdentGeber_2 = New System.Windows.Forms.Label()
        Me._lblMeldungsreaktion_2 = New System.Windows.Forms.Label()
        Me._lblMesspunktnummer1_2 = New System.Windows.Forms.Label()
        Me._lblMaximum1_2 = New System.Windows.Forms.Label()
        Me._cboEncTyp_2 = New System.Windows.Forms.ComboBox()
        Me._txtGeberTimeout_2 = New System.Windows.Forms.TextBox()
        Me._cboEncZykl_2 = New System.Windows.Forms.ComboBox()
        Me._cboStellen_2 = New System.Windows.Forms.ComboBox()
        Me._cboMP1_2 = New System.Windows.Forms.ComboBox()
        Me._cboMP2_2 = New System.Windows.Forms.ComboBox()
        Me._cboImpulswert_2 = New System.Windows.Forms.ComboBox()
        Me._txtPulsdauer_2 = New System.Windows.Forms.TextBox()
        Me._txtPulspause_2 = New System.Windows.Forms.TextBox()
        Me._txtGeberID_2 = New System.Windows.Forms.TextBox()
        Me._cboMeldungsreaktion_2 = New System.Windows.Forms.ComboBox()
        Me._txtMesspunktnummer_2 = New System.Windows.Forms.TextBox()
        Me._txtZaehlerstand_2 = New System.Windows.Forms.TextBox()
        Me._txtMaximum_2 = New System.Windows.Forms.TextBox()
        Me._cboEinheit_2 = New System.Windows.Forms.ComboBox()
        Me._cboStatusEichpflicht_2 = New System.Windows.Forms.ComboBox()
        Me._cboEnergieart_2 = New System.Windows.Forms.ComboBox()
        Me._cboEingangsFunktion_2 = New System.Windows.Forms.ComboBox()
        Me._CmdGeberWechsel_2 = New System.Windows.Forms.Button()
        Me._SSTab1_TabPage2 = New System.Windows.Forms.TabPage()
        Me._cboImpulswert_3 = New System.Windows.Forms.ComboBox()
        Me._lblZaehlerstand_3 = New System.Windows.Forms.Label()
        Me._lblImpulswert_3 = New System.Windows.Forms.Label()
        Me._lblMPLeistung_3 = New System.Windows.Forms.Label()
        Me._lblMPLastprofil_3 = New System.Windows.Forms.Label()
        Me._lblMindestpulsdauer_3 = New System.Windows.Forms.Label()
        Me._lblMindestpulspause_3 = New System.Windows.Forms.Label()
        Me._lblFunktion_3 = New System.Windows.Forms.Label()
        Me._lblMillisek_3 = New System.Windows.Forms.Label()
        Me._lblMillisek2_3 = New System.Windows.Forms.Label()
        Me._lblMinuten2_3 = New System.Windows.Forms.Label()
        Me._lblMinuten_3 = New System.Windows.Forms.Label()
        Me._lblImpuls_3 = New System.Windows.Forms.Label()
        Me._lblEnergieart_3 = New System.Windows.Forms.Label()
        Me._lblStatEich_3 = New System.Windows.Forms.Label()
        Me._lblIdentGeber_3 = New System.Windows.Forms.Label()
        Me._lblMeldungsreaktion_3 = New System.Windows.Forms.Label()
        Me._lblMesspunktnummer1_3 = New System.Windows.Forms.Label()
        Me._lblMaximum1_3 = New System.Windows.Forms.Label()
        Me._lblMaxEinheit_3 = New System.Windows.Forms.Label()
        Me._cboStellen_3 = New System.Windows.Forms.ComboBox()
        Me._cboMP1_3 = New System.Windows.Forms.ComboBox()
        Me._cboMP2_3 = New System.Windows.Forms.ComboBox()
        Me._txtPulspause_3 = New System.Windows.Forms.TextBox()
        Me._txtGeberID_3 = New System.Windows.Forms.TextBox()
        Me._cboMeldungsreaktion_3 = New System.Windows.Forms.ComboBox()
        Me._txtZaehlerstand_3 = New System.Windows.Forms.TextBox()
        Me._txtMaximum_3 = New System.Windows.Forms.TextBox()
        Me._cboEinheit_3 = New System.Windows.Forms.ComboBox()
        Me._cboStatusEichpflicht_3 = New System.Windows.Forms.ComboBox()
        Me._cboEnergieart_3 = New System.Windows.Forms.ComboBox()
        Me._cboEingangsFunktion_3 = New System.Windows.Forms.ComboBox()
        Me._txtPulsdauer_3 = New System.Windows.Forms.TextBox()
        Me._txtMesspunktnummer_3 = New System.Windows.Forms.TextBox()
        Me._SSTab1_TabPage3 = New System.Windows.Forms.TabPage()
        Me._lblZaehlerstand_4 = New System.Windows.Forms.Label()
        Me._lblImpulswert_4 = New System.Windows.Forms.Label()
        Me._lblMPLeistung_4 = New System.Windows.Forms.Label()
        Me._lblMPLastprofil_4 = New System.Windows.Forms.Label()
        Me._lblMindestpulsdauer_4 = New System.Windows.Forms.Label()
        Me._lblMindestpulspause_4 = New System.Windows.Forms.Label()
        Me._lblFunktion_4 = New System.Windows.Forms.Label()
        Me._lblMillisek_4 = New System.Windows.Forms.Label()
        Me._lblMillisek2_4 = New System.Windows.Forms.Label()
        Me._lblMinuten2_4 = New System.Windows.Forms.Label()
        Me._lblMinuten_4 = New System.Windows.Forms.Label()
        Me._lblImpuls_4 = New System.Windows.Forms.Label()
        Me._lblEnergieart_4 = New System.Windows.Forms.Label()
        Me._lblStatEich_4 = New System.Windows.Forms.Label()
        Me._lblIdentGeber_4 = New System.Windows.Forms.Label()
        Me._lblMeldungsreaktion_4 = New System.Windows.Forms.Label()
        Me._lblMesspunktnummer1_4 = New System.Windows.Forms.Label()
        Me._lblMaximum1_4 = New System.Windows.Forms.Label()
        Me._lblMaxEinheit_4 = New System.Windows.Forms.Label()
        Me._cboStellen_4 = New System.Windows.Forms.ComboBox()
        Me._cboMP1_4 = New System.Windows.Forms.ComboBox()
        Me._cboMP2_4 = New System.Windows.Forms.ComboBox()
        Me._cboImpulswert_4 = New System.Windows.Forms.ComboBox()
        Me._txtPulsdauer_4 = New System.Windows.Forms.TextBox()
        Me._txtPulspause_4 = New System.Windows.Forms.TextBox()
        Me._txtGeberID_4 = New System.Windows.Forms.TextBox()
        Me._cboMeldungsreaktion_4 = New System.Windows.Forms.ComboBox()
        Me._txtZaehlerstand_4 = New System.Windows.Forms.TextBox()
        Me._txtMaximum_4 = New System.Windows.Forms.TextBox()
        Me._cboEinheit_4 = New System.Windows.Forms.ComboBox()
        Me._cboStatusEichpflicht_4 = New System.Windows.Forms.ComboBox()
        Me._cboEnergieart_4 = New System.Windows.Forms.ComboBox()
        Me._cboEingangsFunktion_4 = New System.Windows.Forms.ComboBox()
        Me._txtMesspunktnummer_4 = New System.Windows.Forms.TextBox()
        Me._lblMaxEinheit_0 = New System.Windows.Forms.Label()
        Me.pnlBtn = New System.Windows.Forms.Panel()
        Me.cmdWrite = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdRead = New System.Windows.Forms.Button()
        Me.pnlEingaenge.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SSTab1.SuspendLayout()
        Me._SSTab1_TabPage0.SuspendLayout()
        Me._SSTab1_TabPage1.SuspendLayout()
        Me._SSTab1_TabPage2.SuspendLayout()
        Me._SSTab1_TabPage3.SuspendLayout()
        Me.pnlBtn.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlEingaenge
        '
        Me.pnlEingaenge.BackColor = System.Drawing.Color.Transparent
        Me.pnlEingaenge.Controls.Add(Me.Frame1)
        Me.pnlEingaenge.Controls.Add(Me._lblMaxEinheit_0)
        Me.pnlEingaenge.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnlEingaenge.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlEingaenge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnlEingaenge.Location = New System.Drawing.Point(0, 0)
        Me.pnlEingaenge.Name = "pnlEingaenge"
        Me.pnlEingaenge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.pnlEingaenge.Size = New System.Drawing.Size(506, 558)
        Me.pnlEingaenge.TabIndex = 3
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.Panel12)
        Me.Frame1.Controls.Add(Me.SSTab1)
        Me.Frame1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(0, 0)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(5)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(506, 558)
        Me.Frame1.TabIndex = 4
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Eingänge "
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(194, Byte), Integer))
        Me.Panel12.Location = New System.Drawing.Point(198, 13)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(301, 24)
        Me.Panel12.TabIndex = 97
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage0)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage1)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage2)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage3)
        Me.SSTab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SSTab1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SSTab1.ItemSize = New System.Drawing.Size(42, 18)
        Me.SSTab1.Location = New System.Drawing.Point(5, 18)
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 1
        Me.SSTab1.Size = New System.Drawing.Size(496, 535)
        Me.SSTab1.TabIndex = 7
        '
        '_SSTab1_TabPage0
        '
        Me._SSTab1_TabPage0.BackColor = System.Drawing.Color.Transparent
        Me._SSTab1_TabPage0.Controls.Add(Me._lblGeberTimeout_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._lblMaxEinheit_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._lblMillisek2_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._lblMillisek_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._lblMindestpulsdauer_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._lblMaximum1_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._lblMesspunktnummer1_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._lblIdentGeber_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._lblStatEich_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._lblEnergieart_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._lblImpuls_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._lblMinuten_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._lblMinuten2_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._lblFunktion_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._lblMPLastprofil_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._lblMPLeistung_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._lblEncTyp_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._lblMeldungsreaktion_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._lblZaehlerstand_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._lblEncZykl_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._lblGeberTimeOutEinh_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._lblEncZyklEinh_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._lblMindestpulspause_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._cboEncTyp_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._txtPulsdauer_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._cboEingangsFunktion_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._cboEnergieart_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._cboStatusEichpflicht_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._cboEinheit_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._txtMaximum_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._txtZaehlerstand_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._txtMesspunktnummer_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._cboMeldungsreaktion_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._txtGeberID_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._cboImpulswert_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._cboMP2_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._cboMP1_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._cboStellen_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._cboEncZykl_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._txtGeberTimeout_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._txtPulspause_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._CmdGeberWechsel_1)
        Me._SSTab1_TabPage0.Controls.Add(Me._lblImpulswert_1)
        Me._SSTab1_TabPage0.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage0.Name = "_SSTab1_TabPage0"
        Me._SSTab1_TabPage0.Size = New System.Drawing.Size(488, 509)
        Me._SSTab1_TabPage0.TabIndex = 0
        Me._SSTab1_TabPage0.Text = "Kanal 1"
        '
        '_lblGeberTimeout_1
        '
        Me._lblGeberTimeout_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblGeberTimeout_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblGeberTimeout_1.Location = New System.Drawing.Point(12, 187)
        Me._lblGeberTimeout_1.Name = "_lblGeberTimeout_1"
        Me._lblGeberTimeout_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblGeberTimeout_1.Size = New System.Drawing.Size(215, 17)
        Me._lblGeberTimeout_1.TabIndex = 96
        Me._lblGeberTimeout_1.Text = "Geber-Timeout/Messzeit:"
        '
        '_lblMaxEinheit_1
        '
        Me._lblMaxEinheit_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMaxEinheit_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMaxEinheit_1.Location = New System.Drawing.Point(369, 361)
        Me._lblMaxEinheit_1.Name = "_lblMaxEinheit_1"
        Me._lblMaxEinheit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMaxEinheit_1.Size = New System.Drawing.Size(103, 18)
        Me._lblMaxEinheit_1.TabIndex = 74
        Me._lblMaxEinheit_1.Text = "m3/MaxZeit MP1"
        Me._lblMaxEinheit_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMillisek2_1
        '
        Me._lblMillisek2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMillisek2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMillisek2_1.Location = New System.Drawing.Point(369, 212)
        Me._lblMillisek2_1.Name = "_lblMillisek2_1"
        Me._lblMillisek2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMillisek2_1.Size = New System.Drawing.Size(44, 17)
        Me._lblMillisek2_1.TabIndex = 78
        Me._lblMillisek2_1.Text = "ms"
        Me._lblMillisek2_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMillisek_1
        '
        Me._lblMillisek_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMillisek_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMillisek_1.Location = New System.Drawing.Point(369, 190)
        Me._lblMillisek_1.Name = "_lblMillisek_1"
        Me._lblMillisek_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMillisek_1.Size = New System.Drawing.Size(36, 17)
        Me._lblMillisek_1.TabIndex = 79
        Me._lblMillisek_1.Text = "ms"
        Me._lblMillisek_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMindestpulsdauer_1
        '
        Me._lblMindestpulsdauer_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMindestpulsdauer_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMindestpulsdauer_1.Location = New System.Drawing.Point(12, 187)
        Me._lblMindestpulsdauer_1.Name = "_lblMindestpulsdauer_1"
        Me._lblMindestpulsdauer_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMindestpulsdauer_1.Size = New System.Drawing.Size(215, 17)
        Me._lblMindestpulsdauer_1.TabIndex = 80
        Me._lblMindestpulsdauer_1.Text = "(Mindest)Pulsdauer/Tid:"
        '
        '_lblMaximum1_1
        '
        Me._lblMaximum1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMaximum1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMaximum1_1.Location = New System.Drawing.Point(12, 359)
        Me._lblMaximum1_1.Name = "_lblMaximum1_1"
        Me._lblMaximum1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMaximum1_1.Size = New System.Drawing.Size(215, 17)
        Me._lblMaximum1_1.TabIndex = 81
        Me._lblMaximum1_1.Text = "maximal zulässiger Bezugswert:"
        '
        '_lblMesspunktnummer1_1
        '
        Me._lblMesspunktnummer1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMesspunktnummer1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMesspunktnummer1_1.Location = New System.Drawing.Point(12, 22)
        Me._lblMesspunktnummer1_1.Name = "_lblMesspunktnummer1_1"
        Me._lblMesspunktnummer1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMesspunktnummer1_1.Size = New System.Drawing.Size(215, 17)
        Me._lblMesspunktnummer1_1.TabIndex = 82
        Me._lblMesspunktnummer1_1.Text = "Messpunktnummer:"
        '
        '_lblIdentGeber_1
        '
        Me._lblIdentGeber_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblIdentGeber_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblIdentGeber_1.Location = New System.Drawing.Point(12, 46)
        Me._lblIdentGeber_1.Name = "_lblIdentGeber_1"
        Me._lblIdentGeber_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblIdentGeber_1.Size = New System.Drawing.Size(215, 17)
        Me._lblIdentGeber_1.TabIndex = 84
        Me._lblIdentGeber_1.Text = "Ident-Geber:"
        '
        '_lblStatEich_1
        '
        Me._lblStatEich_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblStatEich_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblStatEich_1.Location = New System.Drawing.Point(12, 95)
        Me._lblStatEich_1.Name = "_lblStatEich_1"
        Me._lblStatEich_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblStatEich_1.Size = New System.Drawing.Size(215, 17)
        Me._lblStatEich_1.TabIndex = 85
        Me._lblStatEich_1.Text = "Status Eichpflicht:"
        '
        '_lblEnergieart_1
        '
        Me._lblEnergieart_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEnergieart_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEnergieart_1.Location = New System.Drawing.Point(12, 71)
        Me._lblEnergieart_1.Name = "_lblEnergieart_1"
        Me._lblEnergieart_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEnergieart_1.Size = New System.Drawing.Size(215, 17)
        Me._lblEnergieart_1.TabIndex = 86
        Me._lblEnergieart_1.Text = "Energieart:"
        '
        '_lblImpuls_1
        '
        Me._lblImpuls_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblImpuls_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblImpuls_1.Location = New System.Drawing.Point(217, 141)
        Me._lblImpuls_1.Name = "_lblImpuls_1"
        Me._lblImpuls_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblImpuls_1.Size = New System.Drawing.Size(65, 17)
        Me._lblImpuls_1.TabIndex = 87
        Me._lblImpuls_1.Text = "1 Impuls ="
        Me._lblImpuls_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_lblMinuten_1
        '
        Me._lblMinuten_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMinuten_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMinuten_1.Location = New System.Drawing.Point(369, 262)
        Me._lblMinuten_1.Name = "_lblMinuten_1"
        Me._lblMinuten_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMinuten_1.Size = New System.Drawing.Size(36, 17)
        Me._lblMinuten_1.TabIndex = 88
        Me._lblMinuten_1.Text = "min"
        Me._lblMinuten_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMinuten2_1
        '
        Me._lblMinuten2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMinuten2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMinuten2_1.Location = New System.Drawing.Point(369, 287)
        Me._lblMinuten2_1.Name = "_lblMinuten2_1"
        Me._lblMinuten2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMinuten2_1.Size = New System.Drawing.Size(36, 17)
        Me._lblMinuten2_1.TabIndex = 89
        Me._lblMinuten2_1.Text = "min"
        Me._lblMinuten2_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblFunktion_1
        '
        Me._lblFunktion_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblFunktion_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblFunktion_1.Location = New System.Drawing.Point(12, 118)
        Me._lblFunktion_1.Name = "_lblFunktion_1"
        Me._lblFunktion_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblFunktion_1.Size = New System.Drawing.Size(215, 17)
        Me._lblFunktion_1.TabIndex = 90
        Me._lblFunktion_1.Text = "Funktion:"
        '
        '_lblMPLastprofil_1
        '
        Me._lblMPLastprofil_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMPLastprofil_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMPLastprofil_1.Location = New System.Drawing.Point(12, 286)
        Me._lblMPLastprofil_1.Name = "_lblMPLastprofil_1"
        Me._lblMPLastprofil_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMPLastprofil_1.Size = New System.Drawing.Size(215, 17)
        Me._lblMPLastprofil_1.TabIndex = 91
        Me._lblMPLastprofil_1.Text = "Messperiode Lastprofil/Lastprofilzeit MP2:"
        Me._lblMPLastprofil_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMPLeistung_1
        '
        Me._lblMPLeistung_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMPLeistung_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMPLeistung_1.Location = New System.Drawing.Point(12, 262)
        Me._lblMPLeistung_1.Name = "_lblMPLeistung_1"
        Me._lblMPLeistung_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMPLeistung_1.Size = New System.Drawing.Size(215, 17)
        Me._lblMPLeistung_1.TabIndex = 92
        Me._lblMPLeistung_1.Text = "Messperiode Leistung/Maximumzeit MP1:"
        Me._lblMPLeistung_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblEncTyp_1
        '
        Me._lblEncTyp_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEncTyp_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEncTyp_1.Location = New System.Drawing.Point(12, 142)
        Me._lblEncTyp_1.Name = "_lblEncTyp_1"
        Me._lblEncTyp_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEncTyp_1.Size = New System.Drawing.Size(215, 16)
        Me._lblEncTyp_1.TabIndex = 93
        Me._lblEncTyp_1.Text = "Encodertyp/Baudrate:"
        '
        '_lblMeldungsreaktion_1
        '
        Me._lblMeldungsreaktion_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMeldungsreaktion_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMeldungsreaktion_1.Location = New System.Drawing.Point(12, 334)
        Me._lblMeldungsreaktion_1.Name = "_lblMeldungsreaktion_1"
        Me._lblMeldungsreaktion_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMeldungsreaktion_1.Size = New System.Drawing.Size(215, 17)
        Me._lblMeldungsreaktion_1.TabIndex = 83
        Me._lblMeldungsreaktion_1.Text = "Meldungsreaktion:"
        '
        '_lblZaehlerstand_1
        '
        Me._lblZaehlerstand_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblZaehlerstand_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblZaehlerstand_1.Location = New System.Drawing.Point(12, 163)
        Me._lblZaehlerstand_1.Name = "_lblZaehlerstand_1"
        Me._lblZaehlerstand_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblZaehlerstand_1.Size = New System.Drawing.Size(215, 17)
        Me._lblZaehlerstand_1.TabIndex = 94
        Me._lblZaehlerstand_1.Text = "VbOrg: Zählerstand/Anzahl Stellen:"
        '
        '_lblEncZykl_1
        '
        Me._lblEncZykl_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEncZykl_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEncZykl_1.Location = New System.Drawing.Point(12, 211)
        Me._lblEncZykl_1.Name = "_lblEncZykl_1"
        Me._lblEncZykl_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEncZykl_1.Size = New System.Drawing.Size(215, 17)
        Me._lblEncZykl_1.TabIndex = 95
        Me._lblEncZykl_1.Text = "Zählerstandsaktualisierung:"
        '
        '_lblGeberTimeOutEinh_1
        '
        Me._lblGeberTimeOutEinh_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblGeberTimeOutEinh_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblGeberTimeOutEinh_1.Location = New System.Drawing.Point(369, 191)
        Me._lblGeberTimeOutEinh_1.Name = "_lblGeberTimeOutEinh_1"
        Me._lblGeberTimeOutEinh_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblGeberTimeOutEinh_1.Size = New System.Drawing.Size(105, 16)
        Me._lblGeberTimeOutEinh_1.TabIndex = 97
        Me._lblGeberTimeOutEinh_1.Text = "x 0,1 s"
        Me._lblGeberTimeOutEinh_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblEncZyklEinh_1
        '
        Me._lblEncZyklEinh_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEncZyklEinh_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEncZyklEinh_1.Location = New System.Drawing.Point(369, 215)
        Me._lblEncZyklEinh_1.Name = "_lblEncZyklEinh_1"
        Me._lblEncZyklEinh_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEncZyklEinh_1.Size = New System.Drawing.Size(81, 17)
        Me._lblEncZyklEinh_1.TabIndex = 98
        Me._lblEncZyklEinh_1.Text = "s"
        Me._lblEncZyklEinh_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMindestpulspause_1
        '
        Me._lblMindestpulspause_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMindestpulspause_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMindestpulspause_1.Location = New System.Drawing.Point(12, 211)
        Me._lblMindestpulspause_1.Name = "_lblMindestpulspause_1"
        Me._lblMindestpulspause_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMindestpulspause_1.Size = New System.Drawing.Size(215, 17)
        Me._lblMindestpulspause_1.TabIndex = 157
        Me._lblMindestpulspause_1.Text = "(Mindest)Pulspause/Tip:"
        '
        '_cboEncTyp_1
        '
        Me._cboEncTyp_1.BackColor = System.Drawing.SystemColors.Window
        Me._cboEncTyp_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboEncTyp_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboEncTyp_1.Location = New System.Drawing.Point(233, 139)
        Me._cboEncTyp_1.Name = "_cboEncTyp_1"
        Me._cboEncTyp_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboEncTyp_1.Size = New System.Drawing.Size(129, 21)
        Me._cboEncTyp_1.TabIndex = 9
        Me._cboEncTyp_1.Tag = "ZCMA_LR_CH"
        Me._cboEncTyp_1.Text = "cboEncTyp"
        '
        '_txtPulsdauer_1
        '
        Me._txtPulsdauer_1.AcceptsReturn = True
        Me._txtPulsdauer_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtPulsdauer_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPulsdauer_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPulsdauer_1.Location = New System.Drawing.Point(233, 186)
        Me._txtPulsdauer_1.MaxLength = 0
        Me._txtPulsdauer_1.Name = "_txtPulsdauer_1"
        Me._txtPulsdauer_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPulsdauer_1.Size = New System.Drawing.Size(129, 20)
        Me._txtPulsdauer_1.TabIndex = 10
        Me._txtPulsdauer_1.Tag = "ZCCA_LR_C"
        '
        '_cboEingangsFunktion_1
        '
        Me._cboEingangsFunktion_1.BackColor = System.Drawing.SystemColors.Window
        Me._cboEingangsFunktion_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboEingangsFunktion_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboEingangsFunktion_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboEingangsFunktion_1.Location = New System.Drawing.Point(233, 115)
        Me._cboEingangsFunktion_1.Name = "_cboEingangsFunktion_1"
        Me._cboEingangsFunktion_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboEingangsFunktion_1.Size = New System.Drawing.Size(129, 21)
        Me._cboEingangsFunktion_1.TabIndex = 11
        Me._cboEingangsFunktion_1.Tag = "ZCAA_LR_CH"
        '
        '_cboEnergieart_1
        '
        Me._cboEnergieart_1.BackColor = System.Drawing.SystemColors.Window
        Me._cboEnergieart_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboEnergieart_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboEnergieart_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboEnergieart_1.Location = New System.Drawing.Point(233, 67)
        Me._cboEnergieart_1.Name = "_cboEnergieart_1"
        Me._cboEnergieart_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboEnergieart_1.Size = New System.Drawing.Size(129, 21)
        Me._cboEnergieart_1.TabIndex = 12
        Me._cboEnergieart_1.Tag = "ZCFA_LR_CH"
        '
        '_cboStatusEichpflicht_1
        '
        Me._cboStatusEichpflicht_1.BackColor = System.Drawing.SystemColors.Window
        Me._cboStatusEichpflicht_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboStatusEichpflicht_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboStatusEichpflicht_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboStatusEichpflicht_1.Location = New System.Drawing.Point(233, 91)
        Me._cboStatusEichpflicht_1.Name = "_cboStatusEichpflicht_1"
        Me._cboStatusEichpflicht_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboStatusEichpflicht_1.Size = New System.Drawing.Size(129, 21)
        Me._cboStatusEichpflicht_1.TabIndex = 13
        Me._cboStatusEichpflicht_1.Tag = "ZCGA_LR_CH"
        '
        '_cboEinheit_1
        '
        Me._cboEinheit_1.BackColor = System.Drawing.SystemColors.Window
        Me._cboEinheit_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboEinheit_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboEinheit_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboEinheit_1.Location = New System.Drawing.Point(369, 139)
        Me._cboEinheit_1.Name = "_cboEinheit_1"
        Me._cboEinheit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboEinheit_1.Size = New System.Drawing.Size(89, 21)
        Me._cboEinheit_1.TabIndex = 14
        Me._cboEinheit_1.Tag = "ZCEA_LR_CH_R"
        '
        '_txtMaximum_1
        '
        Me._txtMaximum_1.AcceptsReturn = True
        Me._txtMaximum_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtMaximum_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMaximum_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtMaximum_1.Location = New System.Drawing.Point(233, 359)
        Me._txtMaximum_1.MaxLength = 0
        Me._txtMaximum_1.Name = "_txtMaximum_1"
        Me._txtMaximum_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMaximum_1.Size = New System.Drawing.Size(129, 20)
        Me._txtMaximum_1.TabIndex = 15
        Me._txtMaximum_1.Tag = "ZGAA_LR_C"
        '
        '_txtZaehlerstand_1
        '
        Me._txtZaehlerstand_1.AcceptsReturn = True
        Me._txtZaehlerstand_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtZaehlerstand_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtZaehlerstand_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtZaehlerstand_1.Location = New System.Drawing.Point(233, 163)
        Me._txtZaehlerstand_1.MaxLength = 0
        Me._txtZaehlerstand_1.Name = "_txtZaehlerstand_1"
        Me._txtZaehlerstand_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtZaehlerstand_1.Size = New System.Drawing.Size(129, 20)
        Me._txtZaehlerstand_1.TabIndex = 16
        Me._txtZaehlerstand_1.Tag = "ZFAA_LR_C"
        '
        '_txtMesspunktnummer_1
        '
        Me._txtMesspunktnummer_1.AcceptsReturn = True
        Me._txtMesspunktnummer_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtMesspunktnummer_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMesspunktnummer_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtMesspunktnummer_1.Location = New System.Drawing.Point(233, 19)
        Me._txtMesspunktnummer_1.MaxLength = 0
        Me._txtMesspunktnummer_1.Name = "_txtMesspunktnummer_1"
        Me._txtMesspunktnummer_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMesspunktnummer_1.Size = New System.Drawing.Size(225, 20)
        Me._txtMesspunktnummer_1.TabIndex = 17
        Me._txtMesspunktnummer_1.Tag = "ZADA_LR_CH"
        '
        '_cboMeldungsreaktion_1
        '
        Me._cboMeldungsreaktion_1.BackColor = System.Drawing.SystemColors.Window
        Me._cboMeldungsreaktion_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboMeldungsreaktion_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboMeldungsreaktion_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboMeldungsreaktion_1.Location = New System.Drawing.Point(233, 334)
        Me._cboMeldungsreaktion_1.Name = "_cboMeldungsreaktion_1"
        Me._cboMeldungsreaktion_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboMeldungsreaktion_1.Size = New System.Drawing.Size(129, 21)
        Me._cboMeldungsreaktion_1.TabIndex = 18
        Me._cboMeldungsreaktion_1.Tag = "ZCJA_LR_C"
        '
        '_txtGeberID_1
        '
        Me._txtGeberID_1.AcceptsReturn = True
        Me._txtGeberID_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtGeberID_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtGeberID_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtGeberID_1.Location = New System.Drawing.Point(233, 43)
        Me._txtGeberID_1.MaxLength = 0
        Me._txtGeberID_1.Name = "_txtGeberID_1"
        Me._txtGeberID_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtGeberID_1.Size = New System.Drawing.Size(225, 20)
        Me._txtGeberID_1.TabIndex = 19
        Me._txtGeberID_1.Tag = "ZCIA_LR_C"
        '
        '_cboImpulswert_1
        '
        Me._cboImpulswert_1.BackColor = System.Drawing.SystemColors.Window
        Me._cboImpulswert_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboImpulswert_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboImpulswert_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboImpulswert_1.Items.AddRange(New Object() {"0,001", "0,01", "0,02", "0,05", "0,1", "0,2", "0,5", "1", "2", "5", "10", "20", "50", "100"})
        Me._cboImpulswert_1.Location = New System.Drawing.Point(281, 139)
        Me._cboImpulswert_1.Name = "_cboImpulswert_1"
        Me._cboImpulswert_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboImpulswert_1.Size = New System.Drawing.Size(81, 21)
        Me._cboImpulswert_1.TabIndex = 20
        Me._cboImpulswert_1.Tag = "ZCBA_LR_C_R"
        '
        '_cboMP2_1
        '
        Me._cboMP2_1.BackColor = System.Drawing.SystemColors.Window
        Me._cboMP2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboMP2_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboMP2_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboMP2_1.Items.AddRange(New Object() {"60", "30", "20", "15", "12", "10", "6", "5", "4", "3", "2", "1"})
        Me._cboMP2_1.Location = New System.Drawing.Point(233, 286)
        Me._cboMP2_1.Name = "_cboMP2_1"
        Me._cboMP2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboMP2_1.Size = New System.Drawing.Size(129, 21)
        Me._cboMP2_1.TabIndex = 21
        Me._cboMP2_1.Tag = "ZEBA_LR_CH"
        '
        '_cboMP1_1
        '
        Me._cboMP1_1.BackColor = System.Drawing.SystemColors.Window
        Me._cboMP1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboMP1_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboMP1_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboMP1_1.Items.AddRange(New Object() {"1440", "60", "30", "20", "15", "12", "10", "6", "5", "4", "3", "2", "1"})
        Me._cboMP1_1.Location = New System.Drawing.Point(233, 262)
        Me._cboMP1_1.Name = "_cboMP1_1"
        Me._cboMP1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboMP1_1.Size = New System.Drawing.Size(129, 21)
        Me._cboMP1_1.TabIndex = 22
        Me._cboMP1_1.Tag = "ZEAA_LR_CH"
        '
        '_cboStellen_1
        '
        Me._cboStellen_1.BackColor = System.Drawing.SystemColors.Window
        Me._cboStellen_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboStellen_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboStellen_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboStellen_1.Items.AddRange(New Object() {"8 Stellen", "7 Stellen", "6 Stellen", "5 Stellen"})
        Me._cboStellen_1.Location = New System.Drawing.Point(369, 163)
        Me._cboStellen_1.Name = "_cboStellen_1"
        Me._cboStellen_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboStellen_1.Size = New System.Drawing.Size(89, 21)
        Me._cboStellen_1.TabIndex = 23
        Me._cboStellen_1.Tag = "ZCLA_LR_CH_R"
        '
        '_cboEncZykl_1
        '
        Me._cboEncZykl_1.BackColor = System.Drawing.SystemColors.Window
        Me._cboEncZykl_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboEncZykl_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboEncZykl_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboEncZykl_1.Items.AddRange(New Object() {"60", "300", "900", "3600"})
        Me._cboEncZykl_1.Location = New System.Drawing.Point(233, 211)
        Me._cboEncZykl_1.Name = "_cboEncZykl_1"
        Me._cboEncZykl_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboEncZykl_1.Size = New System.Drawing.Size(129, 21)
        Me._cboEncZykl_1.TabIndex = 24
        Me._cboEncZykl_1.Tag = "ZEDA_LR_CH"
        '
        '_txtGeberTimeout_1
        '
        Me._txtGeberTimeout_1.AcceptsReturn = True
        Me._txtGeberTimeout_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtGeberTimeout_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtGeberTimeout_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtGeberTimeout_1.Location = New System.Drawing.Point(233, 187)
        Me._txtGeberTimeout_1.MaxLength = 0
        Me._txtGeberTimeout_1.Name = "_txtGeberTimeout_1"
        Me._txtGeberTimeout_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtGeberTimeout_1.Size = New System.Drawing.Size(129, 20)
        Me._txtGeberTimeout_1.TabIndex = 25
        Me._txtGeberTimeout_1.Tag = "ZCHA_LR_C"
        '
        '_txtPulspause_1
        '
        Me._txtPulspause_1.AcceptsReturn = True
        Me._txtPulspause_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtPulspause_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPulspause_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPulspause_1.Location = New System.Drawing.Point(233, 211)
        Me._txtPulspause_1.MaxLength = 0
        Me._txtPulspause_1.Name = "_txtPulspause_1"
        Me._txtPulspause_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPulspause_1.Size = New System.Drawing.Size(129, 20)
        Me._txtPulspause_1.TabIndex = 73
        Me._txtPulspause_1.Tag = "ZCDA_LR_C"
        '
        '_CmdGeberWechsel_1
        '
        Me._CmdGeberWechsel_1.BackColor = System.Drawing.SystemColors.Control
        Me._CmdGeberWechsel_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._CmdGeberWechsel_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._CmdGeberWechsel_1.Location = New System.Drawing.Point(368, 115)
        Me._CmdGeberWechsel_1.Name = "_CmdGeberWechsel_1"
        Me._CmdGeberWechsel_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CmdGeberWechsel_1.Size = New System.Drawing.Size(90, 25)
        Me._CmdGeberWechsel_1.TabIndex = 161
        Me._CmdGeberWechsel_1.Text = "Start Geberwechsel"
        Me._CmdGeberWechsel_1.UseVisualStyleBackColor = False
        Me._CmdGeberWechsel_1.Visible = False
        '
        '_lblImpulswert_1
        '
        Me._lblImpulswert_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblImpulswert_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblImpulswert_1.Location = New System.Drawing.Point(12, 142)
        Me._lblImpulswert_1.Name = "_lblImpulswert_1"
        Me._lblImpulswert_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblImpulswert_1.Size = New System.Drawing.Size(215, 17)
        Me._lblImpulswert_1.TabIndex = 77
        Me._lblImpulswert_1.Text = "Impulswert/Einheit:"
        '
        '_SSTab1_TabPage1
        '
        Me._SSTab1_TabPage1.BackColor = System.Drawing.Color.Transparent
        Me._SSTab1_TabPage1.Controls.Add(Me._txtCRC2)
        Me._SSTab1_TabPage1.Controls.Add(Me.lblCRC2)
        Me._SSTab1_TabPage1.Controls.Add(Me._lblMaxEinheit_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._lblEncTyp_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._lblEncZyklEinh_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._lblGeberTimeOutEinh_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._lblGeberTimeout_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._lblMindestpulsdauer_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._lblEncZykl_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._lblZaehlerstand_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._lblImpulswert_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._lblMPLeistung_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._lblMPLastprofil_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._lblMindestpulspause_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._lblFunktion_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._lblMillisek_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._lblMillisek2_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._lblMinuten2_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._lblMinuten_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._lblImpuls_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._lblEnergieart_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._lblStatEich_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._lblIdentGeber_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._lblMeldungsreaktion_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._lblMesspunktnummer1_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._lblMaximum1_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._cboEncTyp_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._txtGeberTimeout_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._cboEncZykl_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._cboStellen_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._cboMP1_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._cboMP2_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._cboImpulswert_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._txtPulsdauer_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._txtPulspause_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._txtGeberID_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._cboMeldungsreaktion_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._txtMesspunktnummer_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._txtZaehlerstand_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._txtMaximum_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._cboEinheit_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._cboStatusEichpflicht_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._cboEnergieart_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._cboEingangsFunktion_2)
        Me._SSTab1_TabPage1.Controls.Add(Me._CmdGeberWechsel_2)
        Me._SSTab1_TabPage1.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage1.Name = "_SSTab1_TabPage1"
        Me._SSTab1_TabPage1.Size = New System.Drawing.Size(490, 470)
        Me._SSTab1_TabPage1.TabIndex = 1
        Me._SSTab1_TabPage1.Text = "Kanal 2"
        '
        '_txtCRC2
        '
        Me._txtCRC2.AcceptsReturn = True
        Me._txtCRC2.BackColor = System.Drawing.SystemColors.Window
        Me._txtCRC2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCRC2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtCRC2.Location = New System.Drawing.Point(233, 237)
        Me._txtCRC2.MaxLength = 0
        Me._txtCRC2.Name = "_txtCRC2"
        Me._txtCRC2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCRC2.ShortcutsEnabled = False
        Me._txtCRC2.Size = New System.Drawing.Size(129, 20)
        Me._txtCRC2.TabIndex = 166
        Me._txtCRC2.Tag = "ZCNB_LR_CH"
        '
        'lblCRC2
        '
        Me.lblCRC2.AutoSize = True
        Me.lblCRC2.Location = New System.Drawing.Point(12, 240)
        Me.lblCRC2.Name = "lblCRC2"
        Me.lblCRC2.Size = New System.Drawing.Size(175, 13)
        Me.lblCRC2.TabIndex = 165
        Me.lblCRC2.Text = "CRC-Startwert Brennwert-Tel. (hex):"
        '
        '_lblMaxEinheit_2
        '
        Me._lblMaxEinheit_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMaxEinheit_2.Enabled = False
        Me._lblMaxEinheit_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMaxEinheit_2.Location = New System.Drawing.Point(369, 361)
        Me._lblMaxEinheit_2.Name = "_lblMaxEinheit_2"
        Me._lblMaxEinheit_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMaxEinheit_2.Size = New System.Drawing.Size(103, 18)
        Me._lblMaxEinheit_2.TabIndex = 75
        Me._lblMaxEinheit_2.Text = "m3/MaxZeit MP1"
        Me._lblMaxEinheit_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblEncTyp_2
        '
        Me._lblEncTyp_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEncTyp_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEncTyp_2.Location = New System.Drawing.Point(12, 142)
        Me._lblEncTyp_2.Name = "_lblEncTyp_2"
        Me._lblEncTyp_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEncTyp_2.Size = New System.Drawing.Size(215, 17)
        Me._lblEncTyp_2.TabIndex = 76
        Me._lblEncTyp_2.Text = "Encodertyp/Baudrate:"
        '
        '_lblEncZyklEinh_2
        '
        Me._lblEncZyklEinh_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEncZyklEinh_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEncZyklEinh_2.Location = New System.Drawing.Point(369, 214)
        Me._lblEncZyklEinh_2.Name = "_lblEncZyklEinh_2"
        Me._lblEncZyklEinh_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEncZyklEinh_2.Size = New System.Drawing.Size(45, 17)
        Me._lblEncZyklEinh_2.TabIndex = 99
        Me._lblEncZyklEinh_2.Text = "s"
        Me._lblEncZyklEinh_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblGeberTimeOutEinh_2
        '
        Me._lblGeberTimeOutEinh_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblGeberTimeOutEinh_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblGeberTimeOutEinh_2.Location = New System.Drawing.Point(369, 191)
        Me._lblGeberTimeOutEinh_2.Name = "_lblGeberTimeOutEinh_2"
        Me._lblGeberTimeOutEinh_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblGeberTimeOutEinh_2.Size = New System.Drawing.Size(57, 16)
        Me._lblGeberTimeOutEinh_2.TabIndex = 100
        Me._lblGeberTimeOutEinh_2.Text = "x 0,1 s"
        Me._lblGeberTimeOutEinh_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblGeberTimeout_2
        '
        Me._lblGeberTimeout_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblGeberTimeout_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblGeberTimeout_2.Location = New System.Drawing.Point(12, 190)
        Me._lblGeberTimeout_2.Name = "_lblGeberTimeout_2"
        Me._lblGeberTimeout_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblGeberTimeout_2.Size = New System.Drawing.Size(215, 17)
        Me._lblGeberTimeout_2.TabIndex = 101
        Me._lblGeberTimeout_2.Text = "Geber-Timeout/Messzeit:"
        '
        '_lblMindestpulsdauer_2
        '
        Me._lblMindestpulsdauer_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMindestpulsdauer_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMindestpulsdauer_2.Location = New System.Drawing.Point(12, 190)
        Me._lblMindestpulsdauer_2.Name = "_lblMindestpulsdauer_2"
        Me._lblMindestpulsdauer_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMindestpulsdauer_2.Size = New System.Drawing.Size(215, 17)
        Me._lblMindestpulsdauer_2.TabIndex = 102
        Me._lblMindestpulsdauer_2.Text = "(Mindest)Pulsdauer/Tid:"
        '
        '_lblEncZykl_2
        '
        Me._lblEncZykl_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEncZykl_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEncZykl_2.Location = New System.Drawing.Point(12, 215)
        Me._lblEncZykl_2.Name = "_lblEncZykl_2"
        Me._lblEncZykl_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEncZykl_2.Size = New System.Drawing.Size(215, 17)
        Me._lblEncZykl_2.TabIndex = 103
        Me._lblEncZykl_2.Text = "Zählerstandsaktualisierung:"
        '
        '_lblZaehlerstand_2
        '
        Me._lblZaehlerstand_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblZaehlerstand_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblZaehlerstand_2.Location = New System.Drawing.Point(12, 166)
        Me._lblZaehlerstand_2.Name = "_lblZaehlerstand_2"
        Me._lblZaehlerstand_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblZaehlerstand_2.Size = New System.Drawing.Size(215, 17)
        Me._lblZaehlerstand_2.TabIndex = 106
        Me._lblZaehlerstand_2.Text = "VRefOrg: Zählerstand/Anzahl Stellen:"
        '
        '_lblImpulswert_2
        '
        Me._lblImpulswert_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblImpulswert_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblImpulswert_2.Location = New System.Drawing.Point(12, 141)
        Me._lblImpulswert_2.Name = "_lblImpulswert_2"
        Me._lblImpulswert_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblImpulswert_2.Size = New System.Drawing.Size(215, 17)
        Me._lblImpulswert_2.TabIndex = 109
        Me._lblImpulswert_2.Text = "Impulswert/Einheit:"
        '
        '_lblMPLeistung_2
        '
        Me._lblMPLeistung_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMPLeistung_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMPLeistung_2.Location = New System.Drawing.Point(12, 263)
        Me._lblMPLeistung_2.Name = "_lblMPLeistung_2"
        Me._lblMPLeistung_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMPLeistung_2.Size = New System.Drawing.Size(215, 17)
        Me._lblMPLeistung_2.TabIndex = 118
        Me._lblMPLeistung_2.Text = "Messperiode Leistung/Maximumzeit MP1:"
        Me._lblMPLeistung_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMPLastprofil_2
        '
        Me._lblMPLastprofil_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMPLastprofil_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMPLastprofil_2.Location = New System.Drawing.Point(12, 287)
        Me._lblMPLastprofil_2.Name = "_lblMPLastprofil_2"
        Me._lblMPLastprofil_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMPLastprofil_2.Size = New System.Drawing.Size(215, 17)
        Me._lblMPLastprofil_2.TabIndex = 119
        Me._lblMPLastprofil_2.Text = "Messperiode Lastprofil/Lastprofilzeit MP2:"
        Me._lblMPLastprofil_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMindestpulspause_2
        '
        Me._lblMindestpulspause_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMindestpulspause_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMindestpulspause_2.Location = New System.Drawing.Point(12, 214)
        Me._lblMindestpulspause_2.Name = "_lblMindestpulspause_2"
        Me._lblMindestpulspause_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMindestpulspause_2.Size = New System.Drawing.Size(215, 17)
        Me._lblMindestpulspause_2.TabIndex = 120
        Me._lblMindestpulspause_2.Text = "(Mindest)Pulspause/Tip:"
        '
        '_lblFunktion_2
        '
        Me._lblFunktion_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblFunktion_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblFunktion_2.Location = New System.Drawing.Point(12, 115)
        Me._lblFunktion_2.Name = "_lblFunktion_2"
        Me._lblFunktion_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblFunktion_2.Size = New System.Drawing.Size(215, 17)
        Me._lblFunktion_2.TabIndex = 145
        Me._lblFunktion_2.Text = "Funktion:"
        '
        '_lblMillisek_2
        '
        Me._lblMillisek_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMillisek_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMillisek_2.Location = New System.Drawing.Point(369, 191)
        Me._lblMillisek_2.Name = "_lblMillisek_2"
        Me._lblMillisek_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMillisek_2.Size = New System.Drawing.Size(81, 17)
        Me._lblMillisek_2.TabIndex = 146
        Me._lblMillisek_2.Text = "ms"
        Me._lblMillisek_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMillisek2_2
        '
        Me._lblMillisek2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMillisek2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMillisek2_2.Location = New System.Drawing.Point(369, 215)
        Me._lblMillisek2_2.Name = "_lblMillisek2_2"
        Me._lblMillisek2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMillisek2_2.Size = New System.Drawing.Size(89, 17)
        Me._lblMillisek2_2.TabIndex = 147
        Me._lblMillisek2_2.Text = "ms"
        Me._lblMillisek2_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMinuten2_2
        '
        Me._lblMinuten2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMinuten2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMinuten2_2.Location = New System.Drawing.Point(369, 287)
        Me._lblMinuten2_2.Name = "_lblMinuten2_2"
        Me._lblMinuten2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMinuten2_2.Size = New System.Drawing.Size(45, 17)
        Me._lblMinuten2_2.TabIndex = 148
        Me._lblMinuten2_2.Text = "min"
        Me._lblMinuten2_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMinuten_2
        '
        Me._lblMinuten_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMinuten_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMinuten_2.Location = New System.Drawing.Point(369, 263)
        Me._lblMinuten_2.Name = "_lblMinuten_2"
        Me._lblMinuten_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMinuten_2.Size = New System.Drawing.Size(45, 17)
        Me._lblMinuten_2.TabIndex = 149
        Me._lblMinuten_2.Text = "min"
        Me._lblMinuten_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblImpuls_2
        '
        Me._lblImpuls_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblImpuls_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblImpuls_2.Location = New System.Drawing.Point(217, 141)
        Me._lblImpuls_2.Name = "_lblImpuls_2"
        Me._lblImpuls_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblImpuls_2.Size = New System.Drawing.Size(65, 17)
        Me._lblImpuls_2.TabIndex = 150
        Me._lblImpuls_2.Text = "1 Impuls ="
        Me._lblImpuls_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_lblEnergieart_2
        '
        Me._lblEnergieart_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEnergieart_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEnergieart_2.Location = New System.Drawing.Point(12, 67)
        Me._lblEnergieart_2.Name = "_lblEnergieart_2"
        Me._lblEnergieart_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEnergieart_2.Size = New System.Drawing.Size(215, 17)
        Me._lblEnergieart_2.TabIndex = 151
        Me._lblEnergieart_2.Text = "Energieart:"
        '
        '_lblStatEich_2
        '
        Me._lblStatEich_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblStatEich_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblStatEich_2.Location = New System.Drawing.Point(12, 91)
        Me._lblStatEich_2.Name = "_lblStatEich_2"
        Me._lblStatEich_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblStatEich_2.Size = New System.Drawing.Size(215, 17)
        Me._lblStatEich_2.TabIndex = 152
        Me._lblStatEich_2.Text = "Status Eichpflicht:"
        '
        '_lblIdentGeber_2
        '
        Me._lblIdentGeber_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblIdentGeber_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblIdentGeber_2.Location = New System.Drawing.Point(12, 43)
        Me._lblIdentGeber_2.Name = "_lblIdentGeber_2"
        Me._lblIdentGeber_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblIdentGeber_2.Size = New System.Drawing.Size(215, 17)
        Me._lblIdentGeber_2.TabIndex = 153
        Me._lblIdentGeber_2.Text = "Ident-Geber:"
        '
        '_lblMeldungsreaktion_2
        '
        Me._lblMeldungsreaktion_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMeldungsreaktion_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMeldungsreaktion_2.Location = New System.Drawing.Point(12, 338)
        Me._lblMeldungsreaktion_2.Name = "_lblMeldungsreaktion_2"
        Me._lblMeldungsreaktion_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMeldungsreaktion_2.Size = New System.Drawing.Size(215, 17)
        Me._lblMeldungsreaktion_2.TabIndex = 154
        Me._lblMeldungsreaktion_2.Text = "Meldungsreaktion:"
        '
        '_lblMesspunktnummer1_2
        '
        Me._lblMesspunktnummer1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMesspunktnummer1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMesspunktnummer1_2.Location = New System.Drawing.Point(12, 19)
        Me._lblMesspunktnummer1_2.Name = "_lblMesspunktnummer1_2"
        Me._lblMesspunktnummer1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMesspunktnummer1_2.Size = New System.Drawing.Size(215, 17)
        Me._lblMesspunktnummer1_2.TabIndex = 155
        Me._lblMesspunktnummer1_2.Text = "Messpunktnummer:"
        '
        '_lblMaximum1_2
        '
        Me._lblMaximum1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMaximum1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMaximum1_2.Location = New System.Drawing.Point(12, 361)
        Me._lblMaximum1_2.Name = "_lblMaximum1_2"
        Me._lblMaximum1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMaximum1_2.Size = New System.Drawing.Size(215, 17)
        Me._lblMaximum1_2.TabIndex = 156
        Me._lblMaximum1_2.Text = "maximal zulässiger Bezugswert:"
        '
        '_cboEncTyp_2
        '
        Me._cboEncTyp_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboEncTyp_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboEncTyp_2.Location = New System.Drawing.Point(233, 139)
        Me._cboEncTyp_2.Name = "_cboEncTyp_2"
        Me._cboEncTyp_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboEncTyp_2.Size = New System.Drawing.Size(129, 21)
        Me._cboEncTyp_2.TabIndex = 8
        Me._cboEncTyp_2.Tag = "ZCMB_LR_CH"
        Me._cboEncTyp_2.Text = "cboEncTyp"
        '
        '_txtGeberTimeout_2
        '
        Me._txtGeberTimeout_2.AcceptsReturn = True
        Me._txtGeberTimeout_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtGeberTimeout_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtGeberTimeout_2.Location = New System.Drawing.Point(233, 187)
        Me._txtGeberTimeout_2.MaxLength = 0
        Me._txtGeberTimeout_2.Name = "_txtGeberTimeout_2"
        Me._txtGeberTimeout_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtGeberTimeout_2.Size = New System.Drawing.Size(129, 20)
        Me._txtGeberTimeout_2.TabIndex = 26
        Me._txtGeberTimeout_2.Tag = "ZCHB_LR_C"
        '
        '_cboEncZykl_2
        '
        Me._cboEncZykl_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboEncZykl_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboEncZykl_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboEncZykl_2.Items.AddRange(New Object() {"60", "300", "900", "3600"})
        Me._cboEncZykl_2.Location = New System.Drawing.Point(233, 211)
        Me._cboEncZykl_2.Name = "_cboEncZykl_2"
        Me._cboEncZykl_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboEncZykl_2.Size = New System.Drawing.Size(129, 21)
        Me._cboEncZykl_2.TabIndex = 27
        Me._cboEncZykl_2.Tag = "ZEDB_LR_CH"
        '
        '_cboStellen_2
        '
        Me._cboStellen_2.BackColor = System.Drawing.SystemColors.Window
        Me._cboStellen_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboStellen_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboStellen_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboStellen_2.Items.AddRange(New Object() {"8 Stellen", "7 Stellen", "6 Stellen", "5 Stellen"})
        Me._cboStellen_2.Location = New System.Drawing.Point(369, 163)
        Me._cboStellen_2.Name = "_cboStellen_2"
        Me._cboStellen_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboStellen_2.Size = New System.Drawing.Size(89, 21)
        Me._cboStellen_2.TabIndex = 30
        Me._cboStellen_2.Tag = "ZCLB_LR_CH_R"
        '
        '_cboMP1_2
        '
        Me._cboMP1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboMP1_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboMP1_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboMP1_2.Items.AddRange(New Object() {"1440", "60", "30", "20", "15", "12", "10", "6", "5", "4", "3", "2", "1"})
        Me._cboMP1_2.Location = New System.Drawing.Point(233, 263)
        Me._cboMP1_2.Name = "_cboMP1_2"
        Me._cboMP1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboMP1_2.Size = New System.Drawing.Size(129, 21)
        Me._cboMP1_2.TabIndex = 35
        Me._cboMP1_2.Tag = "ZEAB_LR_CH"
        '
        '_cboMP2_2
        '
        Me._cboMP2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboMP2_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboMP2_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboMP2_2.Items.AddRange(New Object() {"60", "30", "20", "15", "12", "10", "6", "5", "4", "3", "2", "1"})
        Me._cboMP2_2.Location = New System.Drawing.Point(233, 287)
        Me._cboMP2_2.Name = "_cboMP2_2"
        Me._cboMP2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboMP2_2.Size = New System.Drawing.Size(129, 21)
        Me._cboMP2_2.TabIndex = 36
        Me._cboMP2_2.Tag = "ZEBB_LR_CH"
        '
        '_cboImpulswert_2
        '
        Me._cboImpulswert_2.BackColor = System.Drawing.SystemColors.Window
        Me._cboImpulswert_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboImpulswert_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboImpulswert_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboImpulswert_2.Items.AddRange(New Object() {"0,001", "0,01", "0,02", "0,05", "0,1", "0,2", "0,5", "1", "2", "5", "10", "20", "50", "100"})
        Me._cboImpulswert_2.Location = New System.Drawing.Point(281, 139)
        Me._cboImpulswert_2.Name = "_cboImpulswert_2"
        Me._cboImpulswert_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboImpulswert_2.Size = New System.Drawing.Size(81, 21)
        Me._cboImpulswert_2.TabIndex = 39
        Me._cboImpulswert_2.Tag = "ZCBB_LR_C_R"
        '
        '_txtPulsdauer_2
        '
        Me._txtPulsdauer_2.AcceptsReturn = True
        Me._txtPulsdauer_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPulsdauer_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPulsdauer_2.Location = New System.Drawing.Point(233, 187)
        Me._txtPulsdauer_2.MaxLength = 0
        Me._txtPulsdauer_2.Name = "_txtPulsdauer_2"
        Me._txtPulsdauer_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPulsdauer_2.Size = New System.Drawing.Size(129, 20)
        Me._txtPulsdauer_2.TabIndex = 40
        Me._txtPulsdauer_2.Tag = "ZCCB_LR_C"
        '
        '_txtPulspause_2
        '
        Me._txtPulspause_2.AcceptsReturn = True
        Me._txtPulspause_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPulspause_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPulspause_2.Location = New System.Drawing.Point(233, 211)
        Me._txtPulspause_2.MaxLength = 0
        Me._txtPulspause_2.Name = "_txtPulspause_2"
        Me._txtPulspause_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPulspause_2.Size = New System.Drawing.Size(129, 20)
        Me._txtPulspause_2.TabIndex = 63
        Me._txtPulspause_2.Tag = "ZCDB_LR_C"
        '
        '_txtGeberID_2
        '
        Me._txtGeberID_2.AcceptsReturn = True
        Me._txtGeberID_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtGeberID_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtGeberID_2.Location = New System.Drawing.Point(233, 43)
        Me._txtGeberID_2.MaxLength = 0
        Me._txtGeberID_2.Name = "_txtGeberID_2"
        Me._txtGeberID_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtGeberID_2.Size = New System.Drawing.Size(225, 20)
        Me._txtGeberID_2.TabIndex = 64
        Me._txtGeberID_2.Tag = "ZCIB_LR_C"
        '
        '_cboMeldungsreaktion_2
        '
        Me._cboMeldungsreaktion_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboMeldungsreaktion_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboMeldungsreaktion_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboMeldungsreaktion_2.Location = New System.Drawing.Point(233, 335)
        Me._cboMeldungsreaktion_2.Name = "_cboMeldungsreaktion_2"
        Me._cboMeldungsreaktion_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboMeldungsreaktion_2.Size = New System.Drawing.Size(129, 21)
        Me._cboMeldungsreaktion_2.TabIndex = 65
        Me._cboMeldungsreaktion_2.Tag = "ZCJB_LR_C"
        '
        '_txtMesspunktnummer_2
        '
        Me._txtMesspunktnummer_2.AcceptsReturn = True
        Me._txtMesspunktnummer_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMesspunktnummer_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtMesspunktnummer_2.Location = New System.Drawing.Point(233, 19)
        Me._txtMesspunktnummer_2.MaxLength = 0
        Me._txtMesspunktnummer_2.Name = "_txtMesspunktnummer_2"
        Me._txtMesspunktnummer_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMesspunktnummer_2.Size = New System.Drawing.Size(225, 20)
        Me._txtMesspunktnummer_2.TabIndex = 66
        Me._txtMesspunktnummer_2.Tag = "ZADB_LR_CH"
        '
        '_txtZaehlerstand_2
        '
        Me._txtZaehlerstand_2.AcceptsReturn = True
        Me._txtZaehlerstand_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtZaehlerstand_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtZaehlerstand_2.Location = New System.Drawing.Point(233, 163)
        Me._txtZaehlerstand_2.MaxLength = 0
        Me._txtZaehlerstand_2.Name = "_txtZaehlerstand_2"
        Me._txtZaehlerstand_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtZaehlerstand_2.Size = New System.Drawing.Size(129, 20)
        Me._txtZaehlerstand_2.TabIndex = 67
        Me._txtZaehlerstand_2.Tag = "ZFAB_LR_C"
        '
        '_txtMaximum_2
        '
        Me._txtMaximum_2.AcceptsReturn = True
        Me._txtMaximum_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMaximum_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtMaximum_2.Location = New System.Drawing.Point(233, 359)
        Me._txtMaximum_2.MaxLength = 0
        Me._txtMaximum_2.Name = "_txtMaximum_2"
        Me._txtMaximum_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMaximum_2.Size = New System.Drawing.Size(129, 20)
        Me._txtMaximum_2.TabIndex = 68
        Me._txtMaximum_2.Tag = "ZGAB_LR_C"
        '
        '_cboEinheit_2
        '
        Me._cboEinheit_2.BackColor = System.Drawing.SystemColors.Window
        Me._cboEinheit_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboEinheit_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboEinheit_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboEinheit_2.Location = New System.Drawing.Point(369, 139)
        Me._cboEinheit_2.Name = "_cboEinheit_2"
        Me._cboEinheit_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboEinheit_2.Size = New System.Drawing.Size(89, 21)
        Me._cboEinheit_2.TabIndex = 69
        Me._cboEinheit_2.Tag = "ZCEB_LR_CH_R"
        '
        '_cboStatusEichpflicht_2
        '
        Me._cboStatusEichpflicht_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboStatusEichpflicht_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboStatusEichpflicht_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboStatusEichpflicht_2.Location = New System.Drawing.Point(233, 91)
        Me._cboStatusEichpflicht_2.Name = "_cboStatusEichpflicht_2"
        Me._cboStatusEichpflicht_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboStatusEichpflicht_2.Size = New System.Drawing.Size(129, 21)
        Me._cboStatusEichpflicht_2.TabIndex = 70
        Me._cboStatusEichpflicht_2.Tag = "ZCGB_LR_CH"
        '
        '_cboEnergieart_2
        '
        Me._cboEnergieart_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboEnergieart_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboEnergieart_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboEnergieart_2.Location = New System.Drawing.Point(233, 67)
        Me._cboEnergieart_2.Name = "_cboEnergieart_2"
        Me._cboEnergieart_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboEnergieart_2.Size = New System.Drawing.Size(129, 21)
        Me._cboEnergieart_2.TabIndex = 71
        Me._cboEnergieart_2.Tag = "ZCFB_LR_CH"
        '
        '_cboEingangsFunktion_2
        '
        Me._cboEingangsFunktion_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboEingangsFunktion_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboEingangsFunktion_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboEingangsFunktion_2.Location = New System.Drawing.Point(233, 115)
        Me._cboEingangsFunktion_2.Name = "_cboEingangsFunktion_2"
        Me._cboEingangsFunktion_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboEingangsFunktion_2.Size = New System.Drawing.Size(129, 21)
        Me._cboEingangsFunktion_2.TabIndex = 72
        Me._cboEingangsFunktion_2.Tag = "ZCAB_LR_CH"
        '
        '_CmdGeberWechsel_2
        '
        Me._CmdGeberWechsel_2.BackColor = System.Drawing.SystemColors.Control
        Me._CmdGeberWechsel_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._CmdGeberWechsel_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._CmdGeberWechsel_2.Location = New System.Drawing.Point(368, 115)
        Me._CmdGeberWechsel_2.Name = "_CmdGeberWechsel_2"
        Me._CmdGeberWechsel_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CmdGeberWechsel_2.Size = New System.Drawing.Size(58, 25)
        Me._CmdGeberWechsel_2.TabIndex = 160
        Me._CmdGeberWechsel_2.Text = "Start Geberwechsel"
        Me._CmdGeberWechsel_2.UseVisualStyleBackColor = False
        Me._CmdGeberWechsel_2.Visible = False
        '
        '_SSTab1_TabPage2
        '
        Me._SSTab1_TabPage2.BackColor = System.Drawing.Color.Transparent
        Me._SSTab1_TabPage2.Controls.Add(Me._cboImpulswert_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._lblZaehlerstand_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._lblImpulswert_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._lblMPLeistung_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._lblMPLastprofil_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._lblMindestpulsdauer_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._lblMindestpulspause_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._lblFunktion_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._lblMillisek_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._lblMillisek2_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._lblMinuten2_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._lblMinuten_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._lblImpuls_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._lblEnergieart_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._lblStatEich_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._lblIdentGeber_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._lblMeldungsreaktion_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._lblMesspunktnummer1_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._lblMaximum1_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._lblMaxEinheit_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._cboStellen_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._cboMP1_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._cboMP2_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._txtPulspause_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._txtGeberID_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._cboMeldungsreaktion_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._txtZaehlerstand_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._txtMaximum_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._cboEinheit_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._cboStatusEichpflicht_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._cboEnergieart_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._cboEingangsFunktion_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._txtPulsdauer_3)
        Me._SSTab1_TabPage2.Controls.Add(Me._txtMesspunktnummer_3)
        Me._SSTab1_TabPage2.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage2.Name = "_SSTab1_TabPage2"
        Me._SSTab1_TabPage2.Size = New System.Drawing.Size(493, 475)
        Me._SSTab1_TabPage2.TabIndex = 2
        Me._SSTab1_TabPage2.Text = "Kanal 3"
        '
        '_cboImpulswert_3
        '
        Me._cboImpulswert_3.BackColor = System.Drawing.SystemColors.Window
        Me._cboImpulswert_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboImpulswert_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboImpulswert_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboImpulswert_3.Items.AddRange(New Object() {"0,01", "0,02", "0,05", "0,1", "0,2", "0,5", "1", "2", "5", "10", "20", "50", "100"})
        Me._cboImpulswert_3.Location = New System.Drawing.Point(281, 139)
        Me._cboImpulswert_3.Name = "_cboImpulswert_3"
        Me._cboImpulswert_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboImpulswert_3.Size = New System.Drawing.Size(81, 21)
        Me._cboImpulswert_3.TabIndex = 38
        Me._cboImpulswert_3.Tag = "ZCBC_LR_C_R"
        '
        '_lblZaehlerstand_3
        '
        Me._lblZaehlerstand_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblZaehlerstand_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblZaehlerstand_3.Location = New System.Drawing.Point(12, 165)
        Me._lblZaehlerstand_3.Name = "_lblZaehlerstand_3"
        Me._lblZaehlerstand_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblZaehlerstand_3.Size = New System.Drawing.Size(215, 17)
        Me._lblZaehlerstand_3.TabIndex = 105
        Me._lblZaehlerstand_3.Text = "Zählerstand/Anzahl Stellen:"
        '
        '_lblImpulswert_3
        '
        Me._lblImpulswert_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblImpulswert_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblImpulswert_3.Location = New System.Drawing.Point(12, 143)
        Me._lblImpulswert_3.Name = "_lblImpulswert_3"
        Me._lblImpulswert_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblImpulswert_3.Size = New System.Drawing.Size(215, 17)
        Me._lblImpulswert_3.TabIndex = 108
        Me._lblImpulswert_3.Text = "Impulswert/Einheit:"
        '
        '_lblMPLeistung_3
        '
        Me._lblMPLeistung_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMPLeistung_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMPLeistung_3.Location = New System.Drawing.Point(12, 239)
        Me._lblMPLeistung_3.Name = "_lblMPLeistung_3"
        Me._lblMPLeistung_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMPLeistung_3.Size = New System.Drawing.Size(215, 17)
        Me._lblMPLeistung_3.TabIndex = 114
        Me._lblMPLeistung_3.Text = "Messperiode Leistung/Maximumzeit MP1:"
        Me._lblMPLeistung_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMPLastprofil_3
        '
        Me._lblMPLastprofil_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMPLastprofil_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMPLastprofil_3.Location = New System.Drawing.Point(12, 263)
        Me._lblMPLastprofil_3.Name = "_lblMPLastprofil_3"
        Me._lblMPLastprofil_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMPLastprofil_3.Size = New System.Drawing.Size(215, 17)
        Me._lblMPLastprofil_3.TabIndex = 115
        Me._lblMPLastprofil_3.Text = "Messperiode Lastprofil/Lastprofilzeit MP2:"
        Me._lblMPLastprofil_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMindestpulsdauer_3
        '
        Me._lblMindestpulsdauer_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMindestpulsdauer_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMindestpulsdauer_3.Location = New System.Drawing.Point(12, 187)
        Me._lblMindestpulsdauer_3.Name = "_lblMindestpulsdauer_3"
        Me._lblMindestpulsdauer_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMindestpulsdauer_3.Size = New System.Drawing.Size(215, 17)
        Me._lblMindestpulsdauer_3.TabIndex = 116
        Me._lblMindestpulsdauer_3.Text = "(Mindest)Pulsdauer/Tid:"
        '
        '_lblMindestpulspause_3
        '
        Me._lblMindestpulspause_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMindestpulspause_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMindestpulspause_3.Location = New System.Drawing.Point(12, 215)
        Me._lblMindestpulspause_3.Name = "_lblMindestpulspause_3"
        Me._lblMindestpulspause_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMindestpulspause_3.Size = New System.Drawing.Size(215, 17)
        Me._lblMindestpulspause_3.TabIndex = 117
        Me._lblMindestpulspause_3.Text = "(Mindest)Pulspause/Tip:"
        '
        '_lblFunktion_3
        '
        Me._lblFunktion_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblFunktion_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblFunktion_3.Location = New System.Drawing.Point(12, 115)
        Me._lblFunktion_3.Name = "_lblFunktion_3"
        Me._lblFunktion_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblFunktion_3.Size = New System.Drawing.Size(215, 17)
        Me._lblFunktion_3.TabIndex = 121
        Me._lblFunktion_3.Text = "Funktion:"
        '
        '_lblMillisek_3
        '
        Me._lblMillisek_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMillisek_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMillisek_3.Location = New System.Drawing.Point(369, 187)
        Me._lblMillisek_3.Name = "_lblMillisek_3"
        Me._lblMillisek_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMillisek_3.Size = New System.Drawing.Size(42, 26)
        Me._lblMillisek_3.TabIndex = 122
        Me._lblMillisek_3.Text = "ms"
        Me._lblMillisek_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMillisek2_3
        '
        Me._lblMillisek2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMillisek2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMillisek2_3.Location = New System.Drawing.Point(369, 211)
        Me._lblMillisek2_3.Name = "_lblMillisek2_3"
        Me._lblMillisek2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMillisek2_3.Size = New System.Drawing.Size(50, 26)
        Me._lblMillisek2_3.TabIndex = 123
        Me._lblMillisek2_3.Text = "ms"
        Me._lblMillisek2_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMinuten2_3
        '
        Me._lblMinuten2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMinuten2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMinuten2_3.Location = New System.Drawing.Point(369, 259)
        Me._lblMinuten2_3.Name = "_lblMinuten2_3"
        Me._lblMinuten2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMinuten2_3.Size = New System.Drawing.Size(81, 17)
        Me._lblMinuten2_3.TabIndex = 124
        Me._lblMinuten2_3.Text = "min"
        Me._lblMinuten2_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMinuten_3
        '
        Me._lblMinuten_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMinuten_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMinuten_3.Location = New System.Drawing.Point(369, 235)
        Me._lblMinuten_3.Name = "_lblMinuten_3"
        Me._lblMinuten_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMinuten_3.Size = New System.Drawing.Size(42, 26)
        Me._lblMinuten_3.TabIndex = 125
        Me._lblMinuten_3.Text = "min"
        Me._lblMinuten_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblImpuls_3
        '
        Me._lblImpuls_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblImpuls_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblImpuls_3.Location = New System.Drawing.Point(216, 141)
        Me._lblImpuls_3.Name = "_lblImpuls_3"
        Me._lblImpuls_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblImpuls_3.Size = New System.Drawing.Size(65, 17)
        Me._lblImpuls_3.TabIndex = 126
        Me._lblImpuls_3.Text = "1 Impuls ="
        Me._lblImpuls_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_lblEnergieart_3
        '
        Me._lblEnergieart_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEnergieart_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEnergieart_3.Location = New System.Drawing.Point(12, 67)
        Me._lblEnergieart_3.Name = "_lblEnergieart_3"
        Me._lblEnergieart_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEnergieart_3.Size = New System.Drawing.Size(215, 17)
        Me._lblEnergieart_3.TabIndex = 127
        Me._lblEnergieart_3.Text = "Energieart:"
        '
        '_lblStatEich_3
        '
        Me._lblStatEich_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblStatEich_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblStatEich_3.Location = New System.Drawing.Point(12, 91)
        Me._lblStatEich_3.Name = "_lblStatEich_3"
        Me._lblStatEich_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblStatEich_3.Size = New System.Drawing.Size(215, 17)
        Me._lblStatEich_3.TabIndex = 128
        Me._lblStatEich_3.Text = "Status Eichpflicht:"
        '
        '_lblIdentGeber_3
        '
        Me._lblIdentGeber_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblIdentGeber_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblIdentGeber_3.Location = New System.Drawing.Point(12, 43)
        Me._lblIdentGeber_3.Name = "_lblIdentGeber_3"
        Me._lblIdentGeber_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblIdentGeber_3.Size = New System.Drawing.Size(215, 17)
        Me._lblIdentGeber_3.TabIndex = 129
        Me._lblIdentGeber_3.Text = "Ident-Geber:"
        '
        '_lblMeldungsreaktion_3
        '
        Me._lblMeldungsreaktion_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMeldungsreaktion_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMeldungsreaktion_3.Location = New System.Drawing.Point(12, 310)
        Me._lblMeldungsreaktion_3.Name = "_lblMeldungsreaktion_3"
        Me._lblMeldungsreaktion_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMeldungsreaktion_3.Size = New System.Drawing.Size(215, 17)
        Me._lblMeldungsreaktion_3.TabIndex = 130
        Me._lblMeldungsreaktion_3.Text = "Meldungsreaktion:"
        '
        '_lblMesspunktnummer1_3
        '
        Me._lblMesspunktnummer1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMesspunktnummer1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMesspunktnummer1_3.Location = New System.Drawing.Point(12, 19)
        Me._lblMesspunktnummer1_3.Name = "_lblMesspunktnummer1_3"
        Me._lblMesspunktnummer1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMesspunktnummer1_3.Size = New System.Drawing.Size(215, 17)
        Me._lblMesspunktnummer1_3.TabIndex = 131
        Me._lblMesspunktnummer1_3.Text = "Messpunktnummer:"
        '
        '_lblMaximum1_3
        '
        Me._lblMaximum1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMaximum1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMaximum1_3.Location = New System.Drawing.Point(12, 335)
        Me._lblMaximum1_3.Name = "_lblMaximum1_3"
        Me._lblMaximum1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMaximum1_3.Size = New System.Drawing.Size(215, 17)
        Me._lblMaximum1_3.TabIndex = 132
        Me._lblMaximum1_3.Text = "maximal zulässiger Bezugswert:"
        '
        '_lblMaxEinheit_3
        '
        Me._lblMaxEinheit_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMaxEinheit_3.Enabled = False
        Me._lblMaxEinheit_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMaxEinheit_3.Location = New System.Drawing.Point(369, 331)
        Me._lblMaxEinheit_3.Name = "_lblMaxEinheit_3"
        Me._lblMaxEinheit_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMaxEinheit_3.Size = New System.Drawing.Size(103, 20)
        Me._lblMaxEinheit_3.TabIndex = 158
        Me._lblMaxEinheit_3.Text = "m3/MaxZeit MP1"
        Me._lblMaxEinheit_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_cboStellen_3
        '
        Me._cboStellen_3.BackColor = System.Drawing.SystemColors.Window
        Me._cboStellen_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboStellen_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboStellen_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboStellen_3.Items.AddRange(New Object() {"8 Stellen", "7 Stellen", "6 Stellen", "5 Stellen"})
        Me._cboStellen_3.Location = New System.Drawing.Point(369, 163)
        Me._cboStellen_3.Name = "_cboStellen_3"
        Me._cboStellen_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboStellen_3.Size = New System.Drawing.Size(89, 21)
        Me._cboStellen_3.TabIndex = 29
        Me._cboStellen_3.Tag = "ZCLC_LR_CH_R"
        '
        '_cboMP1_3
        '
        Me._cboMP1_3.BackColor = System.Drawing.SystemColors.Window
        Me._cboMP1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboMP1_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboMP1_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboMP1_3.Items.AddRange(New Object() {"1440", "60", "30", "20", "15", "12", "10", "6", "5", "4", "3", "2", "1"})
        Me._cboMP1_3.Location = New System.Drawing.Point(233, 235)
        Me._cboMP1_3.Name = "_cboMP1_3"
        Me._cboMP1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboMP1_3.Size = New System.Drawing.Size(129, 21)
        Me._cboMP1_3.TabIndex = 33
        Me._cboMP1_3.Tag = "ZEAC_LR_CH"
        '
        '_cboMP2_3
        '
        Me._cboMP2_3.BackColor = System.Drawing.SystemColors.Window
        Me._cboMP2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboMP2_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboMP2_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboMP2_3.Items.AddRange(New Object() {"60", "30", "20", "15", "12", "10", "6", "5", "4", "3", "2", "1"})
        Me._cboMP2_3.Location = New System.Drawing.Point(233, 259)
        Me._cboMP2_3.Name = "_cboMP2_3"
        Me._cboMP2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboMP2_3.Size = New System.Drawing.Size(129, 21)
        Me._cboMP2_3.TabIndex = 34
        Me._cboMP2_3.Tag = "ZEBC_LR_CH"
        '
        '_txtPulspause_3
        '
        Me._txtPulspause_3.AcceptsReturn = True
        Me._txtPulspause_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtPulspause_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPulspause_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPulspause_3.Location = New System.Drawing.Point(233, 211)
        Me._txtPulspause_3.MaxLength = 0
        Me._txtPulspause_3.Name = "_txtPulspause_3"
        Me._txtPulspause_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPulspause_3.Size = New System.Drawing.Size(129, 20)
        Me._txtPulspause_3.TabIndex = 41
        Me._txtPulspause_3.Tag = "ZCDC_LR_C"
        '
        '_txtGeberID_3
        '
        Me._txtGeberID_3.AcceptsReturn = True
        Me._txtGeberID_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtGeberID_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtGeberID_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtGeberID_3.Location = New System.Drawing.Point(233, 43)
        Me._txtGeberID_3.MaxLength = 0
        Me._txtGeberID_3.Name = "_txtGeberID_3"
        Me._txtGeberID_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtGeberID_3.Size = New System.Drawing.Size(225, 20)
        Me._txtGeberID_3.TabIndex = 42
        Me._txtGeberID_3.Tag = "ZCIC_LR_C"
        '
        '_cboMeldungsreaktion_3
        '
        Me._cboMeldungsreaktion_3.BackColor = System.Drawing.SystemColors.Window
        Me._cboMeldungsreaktion_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboMeldungsreaktion_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboMeldungsreaktion_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboMeldungsreaktion_3.Location = New System.Drawing.Point(233, 307)
        Me._cboMeldungsreaktion_3.Name = "_cboMeldungsreaktion_3"
        Me._cboMeldungsreaktion_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboMeldungsreaktion_3.Size = New System.Drawing.Size(129, 21)
        Me._cboMeldungsreaktion_3.TabIndex = 43
        Me._cboMeldungsreaktion_3.Tag = "ZCJC_LR_C"
        '
        '_txtZaehlerstand_3
        '
        Me._txtZaehlerstand_3.AcceptsReturn = True
        Me._txtZaehlerstand_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtZaehlerstand_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtZaehlerstand_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtZaehlerstand_3.Location = New System.Drawing.Point(233, 162)
        Me._txtZaehlerstand_3.MaxLength = 0
        Me._txtZaehlerstand_3.Name = "_txtZaehlerstand_3"
        Me._txtZaehlerstand_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtZaehlerstand_3.Size = New System.Drawing.Size(129, 20)
        Me._txtZaehlerstand_3.TabIndex = 44
        Me._txtZaehlerstand_3.Tag = "ZFAC_LR_C"
        '
        '_txtMaximum_3
        '
        Me._txtMaximum_3.AcceptsReturn = True
        Me._txtMaximum_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtMaximum_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMaximum_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtMaximum_3.Location = New System.Drawing.Point(233, 331)
        Me._txtMaximum_3.MaxLength = 0
        Me._txtMaximum_3.Name = "_txtMaximum_3"
        Me._txtMaximum_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMaximum_3.Size = New System.Drawing.Size(129, 20)
        Me._txtMaximum_3.TabIndex = 45
        Me._txtMaximum_3.Tag = "ZGAC_LR_C"
        '
        '_cboEinheit_3
        '
        Me._cboEinheit_3.BackColor = System.Drawing.SystemColors.Window
        Me._cboEinheit_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboEinheit_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboEinheit_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboEinheit_3.Location = New System.Drawing.Point(369, 139)
        Me._cboEinheit_3.Name = "_cboEinheit_3"
        Me._cboEinheit_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboEinheit_3.Size = New System.Drawing.Size(89, 21)
        Me._cboEinheit_3.TabIndex = 46
        Me._cboEinheit_3.Tag = "ZCEC_LR_CH_R"
        '
        '_cboStatusEichpflicht_3
        '
        Me._cboStatusEichpflicht_3.BackColor = System.Drawing.SystemColors.Window
        Me._cboStatusEichpflicht_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboStatusEichpflicht_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboStatusEichpflicht_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboStatusEichpflicht_3.Location = New System.Drawing.Point(233, 91)
        Me._cboStatusEichpflicht_3.Name = "_cboStatusEichpflicht_3"
        Me._cboStatusEichpflicht_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboStatusEichpflicht_3.Size = New System.Drawing.Size(129, 21)
        Me._cboStatusEichpflicht_3.TabIndex = 47
        Me._cboStatusEichpflicht_3.Tag = "ZCGC_LR_CH"
        '
        '_cboEnergieart_3
        '
        Me._cboEnergieart_3.BackColor = System.Drawing.SystemColors.Window
        Me._cboEnergieart_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboEnergieart_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboEnergieart_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboEnergieart_3.Location = New System.Drawing.Point(233, 67)
        Me._cboEnergieart_3.Name = "_cboEnergieart_3"
        Me._cboEnergieart_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboEnergieart_3.Size = New System.Drawing.Size(129, 21)
        Me._cboEnergieart_3.TabIndex = 48
        Me._cboEnergieart_3.Tag = "ZCFC_LR_CH"
        '
        '_cboEingangsFunktion_3
        '
        Me._cboEingangsFunktion_3.BackColor = System.Drawing.SystemColors.Window
        Me._cboEingangsFunktion_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboEingangsFunktion_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboEingangsFunktion_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboEingangsFunktion_3.Location = New System.Drawing.Point(233, 115)
        Me._cboEingangsFunktion_3.Name = "_cboEingangsFunktion_3"
        Me._cboEingangsFunktion_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboEingangsFunktion_3.Size = New System.Drawing.Size(129, 21)
        Me._cboEingangsFunktion_3.TabIndex = 49
        Me._cboEingangsFunktion_3.Tag = "ZCAC_LR_CH"
        '
        '_txtPulsdauer_3
        '
        Me._txtPulsdauer_3.AcceptsReturn = True
        Me._txtPulsdauer_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtPulsdauer_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPulsdauer_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPulsdauer_3.Location = New System.Drawing.Point(233, 187)
        Me._txtPulsdauer_3.MaxLength = 0
        Me._txtPulsdauer_3.Name = "_txtPulsdauer_3"
        Me._txtPulsdauer_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPulsdauer_3.Size = New System.Drawing.Size(129, 20)
        Me._txtPulsdauer_3.TabIndex = 50
        Me._txtPulsdauer_3.Tag = "ZCCC_LR_C"
        '
        '_txtMesspunktnummer_3
        '
        Me._txtMesspunktnummer_3.AcceptsReturn = True
        Me._txtMesspunktnummer_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtMesspunktnummer_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMesspunktnummer_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtMesspunktnummer_3.Location = New System.Drawing.Point(233, 19)
        Me._txtMesspunktnummer_3.MaxLength = 0
        Me._txtMesspunktnummer_3.Name = "_txtMesspunktnummer_3"
        Me._txtMesspunktnummer_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMesspunktnummer_3.Size = New System.Drawing.Size(225, 20)
        Me._txtMesspunktnummer_3.TabIndex = 51
        Me._txtMesspunktnummer_3.Tag = "ZADC_LR_CH"
        '
        '_SSTab1_TabPage3
        '
        Me._SSTab1_TabPage3.BackColor = System.Drawing.Color.Transparent
        Me._SSTab1_TabPage3.Controls.Add(Me._lblZaehlerstand_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._lblImpulswert_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._lblMPLeistung_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._lblMPLastprofil_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._lblMindestpulsdauer_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._lblMindestpulspause_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._lblFunktion_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._lblMillisek_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._lblMillisek2_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._lblMinuten2_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._lblMinuten_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._lblImpuls_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._lblEnergieart_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._lblStatEich_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._lblIdentGeber_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._lblMeldungsreaktion_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._lblMesspunktnummer1_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._lblMaximum1_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._lblMaxEinheit_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._cboStellen_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._cboMP1_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._cboMP2_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._cboImpulswert_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._txtPulsdauer_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._txtPulspause_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._txtGeberID_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._cboMeldungsreaktion_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._txtZaehlerstand_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._txtMaximum_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._cboEinheit_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._cboStatusEichpflicht_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._cboEnergieart_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._cboEingangsFunktion_4)
        Me._SSTab1_TabPage3.Controls.Add(Me._txtMesspunktnummer_4)
        Me._SSTab1_TabPage3.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage3.Name = "_SSTab1_TabPage3"
        Me._SSTab1_TabPage3.Size = New System.Drawing.Size(488, 509)
        Me._SSTab1_TabPage3.TabIndex = 3
        Me._SSTab1_TabPage3.Text = "Kanal 4"
        '
        '_lblZaehlerstand_4
        '
        Me._lblZaehlerstand_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblZaehlerstand_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblZaehlerstand_4.Location = New System.Drawing.Point(12, 163)
        Me._lblZaehlerstand_4.Name = "_lblZaehlerstand_4"
        Me._lblZaehlerstand_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblZaehlerstand_4.Size = New System.Drawing.Size(215, 17)
        Me._lblZaehlerstand_4.TabIndex = 104
        Me._lblZaehlerstand_4.Text = "Zählerstand/Anzahl Stellen:"
        '
        '_lblImpulswert_4
        '
        Me._lblImpulswert_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblImpulswert_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblImpulswert_4.Location = New System.Drawing.Point(12, 139)
        Me._lblImpulswert_4.Name = "_lblImpulswert_4"
        Me._lblImpulswert_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblImpulswert_4.Size = New System.Drawing.Size(215, 17)
        Me._lblImpulswert_4.TabIndex = 107
        Me._lblImpulswert_4.Text = "Impulswert/Einheit:"
        '
        '_lblMPLeistung_4
        '
        Me._lblMPLeistung_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMPLeistung_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMPLeistung_4.Location = New System.Drawing.Point(12, 235)
        Me._lblMPLeistung_4.Name = "_lblMPLeistung_4"
        Me._lblMPLeistung_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMPLeistung_4.Size = New System.Drawing.Size(215, 17)
        Me._lblMPLeistung_4.TabIndex = 110
        Me._lblMPLeistung_4.Text = "Messperiode Leistung/Maximumzeit MP1:"
        Me._lblMPLeistung_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMPLastprofil_4
        '
        Me._lblMPLastprofil_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMPLastprofil_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMPLastprofil_4.Location = New System.Drawing.Point(12, 259)
        Me._lblMPLastprofil_4.Name = "_lblMPLastprofil_4"
        Me._lblMPLastprofil_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMPLastprofil_4.Size = New System.Drawing.Size(215, 17)
        Me._lblMPLastprofil_4.TabIndex = 111
        Me._lblMPLastprofil_4.Text = "Messperiode Lastprofil/Lastprofilzeit MP2:"
        Me._lblMPLastprofil_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMindestpulsdauer_4
        '
        Me._lblMindestpulsdauer_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMindestpulsdauer_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMindestpulsdauer_4.Location = New System.Drawing.Point(12, 187)
        Me._lblMindestpulsdauer_4.Name = "_lblMindestpulsdauer_4"
        Me._lblMindestpulsdauer_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMindestpulsdauer_4.Size = New System.Drawing.Size(215, 17)
        Me._lblMindestpulsdauer_4.TabIndex = 112
        Me._lblMindestpulsdauer_4.Text = "(Mindest)Pulsdauer/Tid:"
        '
        '_lblMindestpulspause_4
        '
        Me._lblMindestpulspause_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMindestpulspause_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMindestpulspause_4.Location = New System.Drawing.Point(12, 211)
        Me._lblMindestpulspause_4.Name = "_lblMindestpulspause_4"
        Me._lblMindestpulspause_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMindestpulspause_4.Size = New System.Drawing.Size(215, 17)
        Me._lblMindestpulspause_4.TabIndex = 113
        Me._lblMindestpulspause_4.Text = "(Mindest)Pulspause/Tip:"
        '
        '_lblFunktion_4
        '
        Me._lblFunktion_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblFunktion_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblFunktion_4.Location = New System.Drawing.Point(12, 115)
        Me._lblFunktion_4.Name = "_lblFunktion_4"
        Me._lblFunktion_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblFunktion_4.Size = New System.Drawing.Size(215, 17)
        Me._lblFunktion_4.TabIndex = 133
        Me._lblFunktion_4.Text = "Funktion:"
        '
        '_lblMillisek_4
        '
        Me._lblMillisek_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMillisek_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMillisek_4.Location = New System.Drawing.Point(369, 187)
        Me._lblMillisek_4.Name = "_lblMillisek_4"
        Me._lblMillisek_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMillisek_4.Size = New System.Drawing.Size(53, 17)
        Me._lblMillisek_4.TabIndex = 134
        Me._lblMillisek_4.Text = "ms"
        Me._lblMillisek_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMillisek2_4
        '
        Me._lblMillisek2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMillisek2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMillisek2_4.Location = New System.Drawing.Point(369, 211)
        Me._lblMillisek2_4.Name = "_lblMillisek2_4"
        Me._lblMillisek2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMillisek2_4.Size = New System.Drawing.Size(61, 17)
        Me._lblMillisek2_4.TabIndex = 135
        Me._lblMillisek2_4.Text = "ms"
        Me._lblMillisek2_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMinuten2_4
        '
        Me._lblMinuten2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMinuten2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMinuten2_4.Location = New System.Drawing.Point(369, 259)
        Me._lblMinuten2_4.Name = "_lblMinuten2_4"
        Me._lblMinuten2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMinuten2_4.Size = New System.Drawing.Size(53, 17)
        Me._lblMinuten2_4.TabIndex = 136
        Me._lblMinuten2_4.Text = "min"
        Me._lblMinuten2_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblMinuten_4
        '
        Me._lblMinuten_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMinuten_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMinuten_4.Location = New System.Drawing.Point(369, 235)
        Me._lblMinuten_4.Name = "_lblMinuten_4"
        Me._lblMinuten_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMinuten_4.Size = New System.Drawing.Size(53, 17)
        Me._lblMinuten_4.TabIndex = 137
        Me._lblMinuten_4.Text = "min"
        Me._lblMinuten_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblImpuls_4
        '
        Me._lblImpuls_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblImpuls_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblImpuls_4.Location = New System.Drawing.Point(216, 141)
        Me._lblImpuls_4.Name = "_lblImpuls_4"
        Me._lblImpuls_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblImpuls_4.Size = New System.Drawing.Size(65, 17)
        Me._lblImpuls_4.TabIndex = 138
        Me._lblImpuls_4.Text = "1 Impuls ="
        Me._lblImpuls_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_lblEnergieart_4
        '
        Me._lblEnergieart_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEnergieart_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEnergieart_4.Location = New System.Drawing.Point(12, 67)
        Me._lblEnergieart_4.Name = "_lblEnergieart_4"
        Me._lblEnergieart_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEnergieart_4.Size = New System.Drawing.Size(215, 17)
        Me._lblEnergieart_4.TabIndex = 139
        Me._lblEnergieart_4.Text = "Energieart:"
        '
        '_lblStatEich_4
        '
        Me._lblStatEich_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblStatEich_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblStatEich_4.Location = New System.Drawing.Point(12, 91)
        Me._lblStatEich_4.Name = "_lblStatEich_4"
        Me._lblStatEich_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblStatEich_4.Size = New System.Drawing.Size(215, 17)
        Me._lblStatEich_4.TabIndex = 140
        Me._lblStatEich_4.Text = "Status Eichpflicht:"
        '
        '_lblIdentGeber_4
        '
        Me._lblIdentGeber_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblIdentGeber_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblIdentGeber_4.Location = New System.Drawing.Point(12, 43)
        Me._lblIdentGeber_4.Name = "_lblIdentGeber_4"
        Me._lblIdentGeber_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblIdentGeber_4.Size = New System.Drawing.Size(215, 17)
        Me._lblIdentGeber_4.TabIndex = 141
        Me._lblIdentGeber_4.Text = "Ident-Geber:"
        '
        '_lblMeldungsreaktion_4
        '
        Me._lblMeldungsreaktion_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMeldungsreaktion_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMeldungsreaktion_4.Location = New System.Drawing.Point(12, 307)
        Me._lblMeldungsreaktion_4.Name = "_lblMeldungsreaktion_4"
        Me._lblMeldungsreaktion_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMeldungsreaktion_4.Size = New System.Drawing.Size(215, 17)
        Me._lblMeldungsreaktion_4.TabIndex = 142
        Me._lblMeldungsreaktion_4.Text = "Meldungsreaktion:"
        '
        '_lblMesspunktnummer1_4
        '
        Me._lblMesspunktnummer1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMesspunktnummer1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMesspunktnummer1_4.Location = New System.Drawing.Point(12, 19)
        Me._lblMesspunktnummer1_4.Name = "_lblMesspunktnummer1_4"
        Me._lblMesspunktnummer1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMesspunktnummer1_4.Size = New System.Drawing.Size(215, 17)
        Me._lblMesspunktnummer1_4.TabIndex = 143
        Me._lblMesspunktnummer1_4.Text = "Messpunktnummer:"
        '
        '_lblMaximum1_4
        '
        Me._lblMaximum1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMaximum1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMaximum1_4.Location = New System.Drawing.Point(12, 335)
        Me._lblMaximum1_4.Name = "_lblMaximum1_4"
        Me._lblMaximum1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMaximum1_4.Size = New System.Drawing.Size(215, 17)
        Me._lblMaximum1_4.TabIndex = 144
        Me._lblMaximum1_4.Text = "maximal zulässiger Bezugswert:"
        '
        '_lblMaxEinheit_4
        '
        Me._lblMaxEinheit_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMaxEinheit_4.Enabled = False
        Me._lblMaxEinheit_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMaxEinheit_4.Location = New System.Drawing.Point(368, 332)
        Me._lblMaxEinheit_4.Name = "_lblMaxEinheit_4"
        Me._lblMaxEinheit_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMaxEinheit_4.Size = New System.Drawing.Size(89, 17)
        Me._lblMaxEinheit_4.TabIndex = 159
        Me._lblMaxEinheit_4.Text = "m3/MaxZeit MP1"
        Me._lblMaxEinheit_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_cboStellen_4
        '
        Me._cboStellen_4.BackColor = System.Drawing.SystemColors.Window
        Me._cboStellen_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboStellen_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboStellen_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboStellen_4.Items.AddRange(New Object() {"8 Stellen", "7 Stellen", "6 Stellen", "5 Stellen"})
        Me._cboStellen_4.Location = New System.Drawing.Point(369, 163)
        Me._cboStellen_4.Name = "_cboStellen_4"
        Me._cboStellen_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboStellen_4.Size = New System.Drawing.Size(89, 21)
        Me._cboStellen_4.TabIndex = 28
        Me._cboStellen_4.Tag = "ZCLD_LR_CH_R"
        '
        '_cboMP1_4
        '
        Me._cboMP1_4.BackColor = System.Drawing.SystemColors.Window
        Me._cboMP1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboMP1_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboMP1_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboMP1_4.Items.AddRange(New Object() {"1440", "60", "30", "20", "15", "12", "10", "6", "5", "4", "3", "2", "1"})
        Me._cboMP1_4.Location = New System.Drawing.Point(233, 235)
        Me._cboMP1_4.Name = "_cboMP1_4"
        Me._cboMP1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboMP1_4.Size = New System.Drawing.Size(129, 21)
        Me._cboMP1_4.TabIndex = 31
        Me._cboMP1_4.Tag = "ZEAD_LR_CH"
        '
        '_cboMP2_4
        '
        Me._cboMP2_4.BackColor = System.Drawing.SystemColors.Window
        Me._cboMP2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboMP2_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboMP2_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboMP2_4.Items.AddRange(New Object() {"60", "30", "20", "15", "12", "10", "6", "5", "4", "3", "2", "1"})
        Me._cboMP2_4.Location = New System.Drawing.Point(233, 259)
        Me._cboMP2_4.Name = "_cboMP2_4"
        Me._cboMP2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboMP2_4.Size = New System.Drawing.Size(129, 21)
        Me._cboMP2_4.TabIndex = 32
        Me._cboMP2_4.Tag = "ZEBD_LR_CH"
        '
        '_cboImpulswert_4
        '
        Me._cboImpulswert_4.BackColor = System.Drawing.SystemColors.Window
        Me._cboImpulswert_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboImpulswert_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboImpulswert_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboImpulswert_4.Items.AddRange(New Object() {"0,01", "0,02", "0,05", "0,1", "0,2", "0,5", "1", "2", "5", "10", "20", "50", "100"})
        Me._cboImpulswert_4.Location = New System.Drawing.Point(281, 139)
        Me._cboImpulswert_4.Name = "_cboImpulswert_4"
        Me._cboImpulswert_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboImpulswert_4.Size = New System.Drawing.Size(81, 21)
        Me._cboImpulswert_4.TabIndex = 37
        Me._cboImpulswert_4.Tag = "ZCBD_LR_C_R"
        '
        '_txtPulsdauer_4
        '
        Me._txtPulsdauer_4.AcceptsReturn = True
        Me._txtPulsdauer_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtPulsdauer_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPulsdauer_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPulsdauer_4.Location = New System.Drawing.Point(233, 187)
        Me._txtPulsdauer_4.MaxLength = 0
        Me._txtPulsdauer_4.Name = "_txtPulsdauer_4"
        Me._txtPulsdauer_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPulsdauer_4.Size = New System.Drawing.Size(129, 20)
        Me._txtPulsdauer_4.TabIndex = 52
        Me._txtPulsdauer_4.Tag = "ZCCD_LR_C"
        '
        '_txtPulspause_4
        '
        Me._txtPulspause_4.AcceptsReturn = True
        Me._txtPulspause_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtPulspause_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPulspause_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPulspause_4.Location = New System.Drawing.Point(233, 211)
        Me._txtPulspause_4.MaxLength = 0
        Me._txtPulspause_4.Name = "_txtPulspause_4"
        Me._txtPulspause_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPulspause_4.Size = New System.Drawing.Size(129, 20)
        Me._txtPulspause_4.TabIndex = 53
        Me._txtPulspause_4.Tag = "ZCDD_LR_C"
        '
        '_txtGeberID_4
        '
        Me._txtGeberID_4.AcceptsReturn = True
        Me._txtGeberID_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtGeberID_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtGeberID_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtGeberID_4.Location = New System.Drawing.Point(233, 43)
        Me._txtGeberID_4.MaxLength = 0
        Me._txtGeberID_4.Name = "_txtGeberID_4"
        Me._txtGeberID_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtGeberID_4.Size = New System.Drawing.Size(225, 20)
        Me._txtGeberID_4.TabIndex = 54
        Me._txtGeberID_4.Tag = "ZCID_LR_C"
        '
        '_cboMeldungsreaktion_4
        '
        Me._cboMeldungsreaktion_4.BackColor = System.Drawing.SystemColors.Window
        Me._cboMeldungsreaktion_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboMeldungsreaktion_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboMeldungsreaktion_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboMeldungsreaktion_4.Location = New System.Drawing.Point(233, 307)
        Me._cboMeldungsreaktion_4.Name = "_cboMeldungsreaktion_4"
        Me._cboMeldungsreaktion_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboMeldungsreaktion_4.Size = New System.Drawing.Size(129, 21)
        Me._cboMeldungsreaktion_4.TabIndex = 55
        Me._cboMeldungsreaktion_4.Tag = "ZCJD_LR_C"
        '
        '_txtZaehlerstand_4
        '
        Me._txtZaehlerstand_4.AcceptsReturn = True
        Me._txtZaehlerstand_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtZaehlerstand_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtZaehlerstand_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtZaehlerstand_4.Location = New System.Drawing.Point(233, 163)
        Me._txtZaehlerstand_4.MaxLength = 0
        Me._txtZaehlerstand_4.Name = "_txtZaehlerstand_4"
        Me._txtZaehlerstand_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtZaehlerstand_4.Size = New System.Drawing.Size(129, 20)
        Me._txtZaehlerstand_4.TabIndex = 56
        Me._txtZaehlerstand_4.Tag = "ZFAD_LR_C"
        '
        '_txtMaximum_4
        '
        Me._txtMaximum_4.AcceptsReturn = True
        Me._txtMaximum_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtMaximum_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMaximum_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtMaximum_4.Location = New System.Drawing.Point(233, 332)
        Me._txtMaximum_4.MaxLength = 0
        Me._txtMaximum_4.Name = "_txtMaximum_4"
        Me._txtMaximum_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMaximum_4.Size = New System.Drawing.Size(129, 20)
        Me._txtMaximum_4.TabIndex = 57
        Me._txtMaximum_4.Tag = "ZGAD_LR_C"
        '
        '_cboEinheit_4
        '
        Me._cboEinheit_4.BackColor = System.Drawing.SystemColors.Window
        Me._cboEinheit_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboEinheit_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboEinheit_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboEinheit_4.Location = New System.Drawing.Point(369, 139)
        Me._cboEinheit_4.Name = "_cboEinheit_4"
        Me._cboEinheit_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboEinheit_4.Size = New System.Drawing.Size(89, 21)
        Me._cboEinheit_4.TabIndex = 58
        Me._cboEinheit_4.Tag = "ZCED_LR_CH_R"
        '
        '_cboStatusEichpflicht_4
        '
        Me._cboStatusEichpflicht_4.BackColor = System.Drawing.SystemColors.Window
        Me._cboStatusEichpflicht_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboStatusEichpflicht_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboStatusEichpflicht_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboStatusEichpflicht_4.Location = New System.Drawing.Point(233, 91)
        Me._cboStatusEichpflicht_4.Name = "_cboStatusEichpflicht_4"
        Me._cboStatusEichpflicht_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboStatusEichpflicht_4.Size = New System.Drawing.Size(129, 21)
        Me._cboStatusEichpflicht_4.TabIndex = 59
        Me._cboStatusEichpflicht_4.Tag = "ZCGD_LR_CH"
        '
        '_cboEnergieart_4
        '
        Me._cboEnergieart_4.BackColor = System.Drawing.SystemColors.Window
        Me._cboEnergieart_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboEnergieart_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboEnergieart_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboEnergieart_4.Location = New System.Drawing.Point(233, 67)
        Me._cboEnergieart_4.Name = "_cboEnergieart_4"
        Me._cboEnergieart_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboEnergieart_4.Size = New System.Drawing.Size(129, 21)
        Me._cboEnergieart_4.TabIndex = 60
        Me._cboEnergieart_4.Tag = "ZCFD_LR_CH"
        '
        '_cboEingangsFunktion_4
        '
        Me._cboEingangsFunktion_4.BackColor = System.Drawing.SystemColors.Window
        Me._cboEingangsFunktion_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboEingangsFunktion_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboEingangsFunktion_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboEingangsFunktion_4.Location = New System.Drawing.Point(233, 115)
        Me._cboEingangsFunktion_4.Name = "_cboEingangsFunktion_4"
        Me._cboEingangsFunktion_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboEingangsFunktion_4.Size = New System.Drawing.Size(129, 21)
        Me._cboEingangsFunktion_4.TabIndex = 61
        Me._cboEingangsFunktion_4.Tag = "ZCAD_LR_CH"
        '
        '_txtMesspunktnummer_4
        '
        Me._txtMesspunktnummer_4.AcceptsReturn = True
        Me._txtMesspunktnummer_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtMesspunktnummer_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMesspunktnummer_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtMesspunktnummer_4.Location = New System.Drawing.Point(233, 19)
        Me._txtMesspunktnummer_4.MaxLength = 0
        Me._txtMesspunktnummer_4.Name = "_txtMesspunktnummer_4"
        Me._txtMesspunktnummer_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMesspunktnummer_4.Size = New System.Drawing.Size(225, 20)
        Me._txtMesspunktnummer_4.TabIndex = 62
        Me._txtMesspunktnummer_4.Tag = "ZADD_LR_CH"
        '
        '_lblMaxEinheit_0
        '
        Me._lblMaxEinheit_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMaxEinheit_0.Enabled = False
        Me._lblMaxEinheit_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMaxEinheit_0.Location = New System.Drawing.Point(376, 40)
        Me._lblMaxEinheit_0.Name = "_lblMaxEinheit_0"
        Me._lblMaxEinheit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMaxEinheit_0.Size = New System.Drawing.Size(105, 17)
        Me._lblMaxEinheit_0.TabIndex = 6
        Me._lblMaxEinheit_0.Text = "/MaxZeit MP1"
        '
        'pnlBtn
        '
        Me.pnlBtn.BackColor = System.Drawing.Color.Transparent
        Me.pnlBtn.Controls.Add(Me.cmdWrite)
        Me.pnlBtn.Controls.Add(Me.cmdClose)
        Me.pnlBtn.Controls.Add(Me.cmdRead)
        Me.pnlBtn.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBtn.Location = New System.Drawing.Point(0, 558)
        Me.pnlBtn.Name = "pnlBtn"
        Me.pnlBtn.Size = New System.Drawing.Size(506, 32)
        Me.pnlBtn.TabIndex = 7
        '
        'cmdWrite
        '
        Me.cmdWrite.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdWrite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdWrite.Location = New System.Drawing.Point(14, 3)
        Me.cmdWrite.Name = "cmdWrite"
        Me.cmdWrite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdWrite.Size = New System.Drawing.Size(230, 25)
        Me.cmdWrite.TabIndex = 1
        Me.cmdWrite.Text = "&Speichern ins Gerät"
        Me.cmdWrite.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(252, 3)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(230, 25)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "&Abbrechen"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdRead
        '
        Me.cmdRead.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRead.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRead.Location = New System.Drawing.Point(164, 5)
        Me.cmdRead.Name = "cmdRead"
        Me.cmdRead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRead.Size = New System.Drawing.Size(160, 25)
        Me.cmdRead.TabIndex = 0
        Me.cmdRead.Text = "&Neu lesen"
        Me.cmdRead.UseVisualStyleBackColor = False
        Me.cmdRead.Visible = False
        '
        'frmEingaenge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(506, 590)
        Me.Controls.Add(Me.pnlEingaenge)
        Me.Controls.Add(Me.pnlBtn)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(-1, 18)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEingaenge"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Impulswerte Eingänge"
        Me.pnlEingaenge.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.SSTab1.ResumeLayout(False)
        Me._SSTab1_TabPage0.ResumeLayout(False)
        Me._SSTab1_TabPage0.PerformLayout()
        Me._SSTab1_TabPage1.ResumeLayout(False)
        Me._SSTab1_TabPage1.PerformLayout()
        Me._SSTab1_TabPage2.ResumeLayout(False)
        Me._SSTab1_TabPage2.PerformLayout()
        Me._SSTab1_TabPage3.ResumeLayout(False)
        Me._SSTab1_TabPage3.PerformLayout()
        Me.pnlBtn.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
