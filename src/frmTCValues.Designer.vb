<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTCValues
#Region "Windows-Form-Designer"
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        InitControls()
        Me.MdiParent = My.Forms.mdiTDSModul
        My.Forms.mdiTDSModul.Show()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents TxtZZahl As System.Windows.Forms.TextBox

    Public WithEvents tMessTemp As System.Windows.Forms.TextBox
    Public WithEvents tMessDruck As System.Windows.Forms.TextBox
    Public WithEvents LblZZahl As System.Windows.Forms.Label
    Public WithEvents lblEinheitTemp As System.Windows.Forms.Label
    Public WithEvents lblEinheitDruck As System.Windows.Forms.Label
    Public WithEvents lblTemp As System.Windows.Forms.Label
    Public WithEvents lblDruck As System.Windows.Forms.Label
    Public WithEvents frmMesswerte As System.Windows.Forms.GroupBox
    Public WithEvents _txtZaehlerstand_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtZaehlerstand_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtZaehlerstand_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtZaehlerstand_4 As System.Windows.Forms.TextBox
    Public WithEvents lblEinheitvb As System.Windows.Forms.Label
    Public WithEvents lblEinVbStoer As System.Windows.Forms.Label
    Public WithEvents lblEinheitVn As System.Windows.Forms.Label
    Public WithEvents lblVnEinhStoer As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents FrmVbVn As System.Windows.Forms.GroupBox
    Public WithEvents _txtVOrg_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtVOrg_1 As System.Windows.Forms.TextBox
    Public WithEvents lblE2 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents _lblEinheit_2 As System.Windows.Forms.Label
    Public WithEvents _lblEinheit_1 As System.Windows.Forms.Label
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
    Public WithEvents frmMessstelle As System.Windows.Forms.GroupBox
    Public WithEvents cmdRead As System.Windows.Forms.Button
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents cmdWrite As System.Windows.Forms.Button
    Public WithEvents Frame4 As System.Windows.Forms.Panel
    Public WithEvents frmZaehlerstand As System.Windows.Forms.GroupBox
    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTCValues))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame4 = New System.Windows.Forms.Panel()
        Me.frmMesswerte = New System.Windows.Forms.GroupBox()
        Me.pnlMesswerte = New System.Windows.Forms.Panel()
        Me.TxtZZahl = New System.Windows.Forms.TextBox()
        Me.LblZZahl = New System.Windows.Forms.Label()
        Me.lblEinheitTemp = New System.Windows.Forms.Label()
        Me.tMessTemp = New System.Windows.Forms.TextBox()
        Me.lblTemp = New System.Windows.Forms.Label()
        Me.lblEinheitDruck = New System.Windows.Forms.Label()
        Me.tMessDruck = New System.Windows.Forms.TextBox()
        Me.lblDruck = New System.Windows.Forms.Label()
        Me.frmZaehlerstand = New System.Windows.Forms.GroupBox()
        Me.pnlVbVnEnergie = New System.Windows.Forms.Panel()
        Me.frmEnergie = New System.Windows.Forms.GroupBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me._txtEnergie_2 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me._txtEnergie_1 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.FrmVbVn = New System.Windows.Forms.GroupBox()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me._lblEinheit_3 = New System.Windows.Forms.Label()
        Me._txtZaehlerstand_5 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.lblVnEinhStoer = New System.Windows.Forms.Label()
        Me._txtZaehlerstand_3 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblEinVbStoer = New System.Windows.Forms.Label()
        Me._txtZaehlerstand_4 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.lblEinheitVn = New System.Windows.Forms.Label()
        Me._txtZaehlerstand_2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblEinheitvb = New System.Windows.Forms.Label()
        Me._txtZaehlerstand_1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pnE1E2 = New System.Windows.Forms.Panel()
        Me._lblEinheit_2 = New System.Windows.Forms.Label()
        Me._txtVOrg_2 = New System.Windows.Forms.TextBox()
        Me.lblE2 = New System.Windows.Forms.Label()
        Me._lblEinheit_1 = New System.Windows.Forms.Label()
        Me._txtVOrg_1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.frmMessstelle = New System.Windows.Forms.GroupBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.txtSchluesselwort = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.txtTarifnummer = New System.Windows.Forms.TextBox()
        Me.lblVVTarifnummer = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.txtKundennummerVVO = New System.Windows.Forms.TextBox()
        Me.lblVVMesstellenbezeichnung = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.txtKundennummerVALSARIX = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtMessort = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdWrite = New System.Windows.Forms.Button()
        Me.cmdRead = New System.Windows.Forms.Button()
        Me.Frame4.SuspendLayout()
        Me.frmMesswerte.SuspendLayout()
        Me.pnlMesswerte.SuspendLayout()
        Me.frmZaehlerstand.SuspendLayout()
        Me.pnlVbVnEnergie.SuspendLayout()
        Me.frmEnergie.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.FrmVbVn.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.pnE1E2.SuspendLayout()
        Me.frmMessstelle.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnlButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame4
        '
        Me.Frame4.AutoSize = True
        Me.Frame4.BackColor = System.Drawing.Color.Transparent
        Me.Frame4.Controls.Add(Me.frmMesswerte)
        Me.Frame4.Controls.Add(Me.frmZaehlerstand)
        Me.Frame4.Controls.Add(Me.Panel2)
        Me.Frame4.Controls.Add(Me.frmMessstelle)
        Me.Frame4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(0, 0)
        Me.Frame4.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Padding = New System.Windows.Forms.Padding(9, 9, 9, 9)
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(1016, 940)
        Me.Frame4.TabIndex = 0
        Me.Frame4.Text = "Werte der Eingänge"
        '
        'frmMesswerte
        '
        Me.frmMesswerte.Controls.Add(Me.pnlMesswerte)
        Me.frmMesswerte.Dock = System.Windows.Forms.DockStyle.Top
        Me.frmMesswerte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmMesswerte.Location = New System.Drawing.Point(9, 737)
        Me.frmMesswerte.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.frmMesswerte.Name = "frmMesswerte"
        Me.frmMesswerte.Padding = New System.Windows.Forms.Padding(9, 9, 9, 9)
        Me.frmMesswerte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmMesswerte.Size = New System.Drawing.Size(998, 100)
        Me.frmMesswerte.TabIndex = 29
        Me.frmMesswerte.TabStop = False
        Me.frmMesswerte.Text = "Messwerte/Zustände"
        '
        'pnlMesswerte
        '
        Me.pnlMesswerte.Controls.Add(Me.TxtZZahl)
        Me.pnlMesswerte.Controls.Add(Me.LblZZahl)
        Me.pnlMesswerte.Controls.Add(Me.lblEinheitTemp)
        Me.pnlMesswerte.Controls.Add(Me.tMessTemp)
        Me.pnlMesswerte.Controls.Add(Me.lblTemp)
        Me.pnlMesswerte.Controls.Add(Me.lblEinheitDruck)
        Me.pnlMesswerte.Controls.Add(Me.tMessDruck)
        Me.pnlMesswerte.Controls.Add(Me.lblDruck)
        Me.pnlMesswerte.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMesswerte.Location = New System.Drawing.Point(9, 31)
        Me.pnlMesswerte.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.pnlMesswerte.Name = "pnlMesswerte"
        Me.pnlMesswerte.Padding = New System.Windows.Forms.Padding(9, 9, 9, 9)
        Me.pnlMesswerte.Size = New System.Drawing.Size(980, 57)
        Me.pnlMesswerte.TabIndex = 35
        '
        'TxtZZahl
        '
        Me.TxtZZahl.AcceptsReturn = True
        Me.TxtZZahl.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtZZahl.Dock = System.Windows.Forms.DockStyle.Left
        Me.TxtZZahl.Enabled = False
        Me.TxtZZahl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtZZahl.Location = New System.Drawing.Point(775, 9)
        Me.TxtZZahl.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TxtZZahl.MaxLength = 0
        Me.TxtZZahl.Name = "TxtZZahl"
        Me.TxtZZahl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtZZahl.Size = New System.Drawing.Size(145, 29)
        Me.TxtZZahl.TabIndex = 13
        Me.TxtZZahl.Tag = "ZFCC_LR_C"
        '
        'LblZZahl
        '
        Me.LblZZahl.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZZahl.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblZZahl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblZZahl.Location = New System.Drawing.Point(665, 9)
        Me.LblZZahl.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.LblZZahl.Name = "LblZZahl"
        Me.LblZZahl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZZahl.Size = New System.Drawing.Size(110, 39)
        Me.LblZZahl.TabIndex = 32
        Me.LblZZahl.Text = "Z-Zahl:"
        Me.LblZZahl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEinheitTemp
        '
        Me.lblEinheitTemp.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEinheitTemp.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblEinheitTemp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEinheitTemp.Location = New System.Drawing.Point(592, 9)
        Me.lblEinheitTemp.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lblEinheitTemp.Name = "lblEinheitTemp"
        Me.lblEinheitTemp.Padding = New System.Windows.Forms.Padding(9, 0, 0, 0)
        Me.lblEinheitTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEinheitTemp.Size = New System.Drawing.Size(73, 39)
        Me.lblEinheitTemp.TabIndex = 34
        Me.lblEinheitTemp.Text = "°C"
        Me.lblEinheitTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tMessTemp
        '
        Me.tMessTemp.AcceptsReturn = True
        Me.tMessTemp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tMessTemp.Dock = System.Windows.Forms.DockStyle.Left
        Me.tMessTemp.Enabled = False
        Me.tMessTemp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tMessTemp.Location = New System.Drawing.Point(447, 9)
        Me.tMessTemp.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.tMessTemp.MaxLength = 0
        Me.tMessTemp.Name = "tMessTemp"
        Me.tMessTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tMessTemp.Size = New System.Drawing.Size(145, 29)
        Me.tMessTemp.TabIndex = 12
        Me.tMessTemp.Tag = "ZFCB_LR_C"
        '
        'lblTemp
        '
        Me.lblTemp.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTemp.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTemp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTemp.Location = New System.Drawing.Point(337, 9)
        Me.lblTemp.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lblTemp.Name = "lblTemp"
        Me.lblTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTemp.Size = New System.Drawing.Size(110, 39)
        Me.lblTemp.TabIndex = 31
        Me.lblTemp.Text = "Temp:"
        Me.lblTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEinheitDruck
        '
        Me.lblEinheitDruck.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEinheitDruck.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblEinheitDruck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEinheitDruck.Location = New System.Drawing.Point(264, 9)
        Me.lblEinheitDruck.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lblEinheitDruck.Name = "lblEinheitDruck"
        Me.lblEinheitDruck.Padding = New System.Windows.Forms.Padding(9, 0, 0, 0)
        Me.lblEinheitDruck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEinheitDruck.Size = New System.Drawing.Size(73, 39)
        Me.lblEinheitDruck.TabIndex = 33
        Me.lblEinheitDruck.Text = "bar"
        Me.lblEinheitDruck.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tMessDruck
        '
        Me.tMessDruck.AcceptsReturn = True
        Me.tMessDruck.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tMessDruck.Dock = System.Windows.Forms.DockStyle.Left
        Me.tMessDruck.Enabled = False
        Me.tMessDruck.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tMessDruck.Location = New System.Drawing.Point(119, 9)
        Me.tMessDruck.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.tMessDruck.MaxLength = 0
        Me.tMessDruck.Name = "tMessDruck"
        Me.tMessDruck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tMessDruck.Size = New System.Drawing.Size(145, 29)
        Me.tMessDruck.TabIndex = 11
        Me.tMessDruck.Tag = "ZFCA_LR_C"
        '
        'lblDruck
        '
        Me.lblDruck.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDruck.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDruck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDruck.Location = New System.Drawing.Point(9, 9)
        Me.lblDruck.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lblDruck.Name = "lblDruck"
        Me.lblDruck.Padding = New System.Windows.Forms.Padding(0, 0, 37, 0)
        Me.lblDruck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDruck.Size = New System.Drawing.Size(110, 39)
        Me.lblDruck.TabIndex = 30
        Me.lblDruck.Text = "Druck:"
        Me.lblDruck.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmZaehlerstand
        '
        Me.frmZaehlerstand.AutoSize = True
        Me.frmZaehlerstand.Controls.Add(Me.pnlVbVnEnergie)
        Me.frmZaehlerstand.Controls.Add(Me.pnE1E2)
        Me.frmZaehlerstand.Dock = System.Windows.Forms.DockStyle.Top
        Me.frmZaehlerstand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmZaehlerstand.Location = New System.Drawing.Point(9, 324)
        Me.frmZaehlerstand.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.frmZaehlerstand.Name = "frmZaehlerstand"
        Me.frmZaehlerstand.Padding = New System.Windows.Forms.Padding(9, 9, 9, 9)
        Me.frmZaehlerstand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmZaehlerstand.Size = New System.Drawing.Size(998, 413)
        Me.frmZaehlerstand.TabIndex = 23
        Me.frmZaehlerstand.TabStop = False
        Me.frmZaehlerstand.Text = "Zählerstände"
        '
        'pnlVbVnEnergie
        '
        Me.pnlVbVnEnergie.AutoSize = True
        Me.pnlVbVnEnergie.Controls.Add(Me.frmEnergie)
        Me.pnlVbVnEnergie.Controls.Add(Me.FrmVbVn)
        Me.pnlVbVnEnergie.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlVbVnEnergie.Location = New System.Drawing.Point(9, 86)
        Me.pnlVbVnEnergie.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.pnlVbVnEnergie.Name = "pnlVbVnEnergie"
        Me.pnlVbVnEnergie.Padding = New System.Windows.Forms.Padding(9, 9, 9, 9)
        Me.pnlVbVnEnergie.Size = New System.Drawing.Size(980, 318)
        Me.pnlVbVnEnergie.TabIndex = 38
        '
        'frmEnergie
        '
        Me.frmEnergie.AutoSize = True
        Me.frmEnergie.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.frmEnergie.Controls.Add(Me.Panel13)
        Me.frmEnergie.Dock = System.Windows.Forms.DockStyle.Top
        Me.frmEnergie.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmEnergie.Location = New System.Drawing.Point(9, 214)
        Me.frmEnergie.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.frmEnergie.Name = "frmEnergie"
        Me.frmEnergie.Padding = New System.Windows.Forms.Padding(9, 9, 9, 9)
        Me.frmEnergie.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmEnergie.Size = New System.Drawing.Size(962, 95)
        Me.frmEnergie.TabIndex = 39
        Me.frmEnergie.TabStop = False
        Me.frmEnergie.Text = "Energie"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Label13)
        Me.Panel13.Controls.Add(Me._txtEnergie_2)
        Me.Panel13.Controls.Add(Me.Label14)
        Me.Panel13.Controls.Add(Me.Label15)
        Me.Panel13.Controls.Add(Me._txtEnergie_1)
        Me.Panel13.Controls.Add(Me.Label16)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(9, 31)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Padding = New System.Windows.Forms.Padding(9, 9, 9, 9)
        Me.Panel13.Size = New System.Drawing.Size(944, 55)
        Me.Panel13.TabIndex = 45
        '
        'Label13
        '
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(856, 9)
        Me.Label13.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Padding = New System.Windows.Forms.Padding(9, 0, 0, 0)
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(79, 37)
        Me.Label13.TabIndex = 41
        Me.Label13.Text = "kWh"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_txtEnergie_2
        '
        Me._txtEnergie_2.AcceptsReturn = True
        Me._txtEnergie_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtEnergie_2.Dock = System.Windows.Forms.DockStyle.Left
        Me._txtEnergie_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtEnergie_2.Location = New System.Drawing.Point(608, 9)
        Me._txtEnergie_2.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me._txtEnergie_2.MaxLength = 0
        Me._txtEnergie_2.Name = "_txtEnergie_2"
        Me._txtEnergie_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtEnergie_2.Size = New System.Drawing.Size(248, 29)
        Me._txtEnergie_2.TabIndex = 8
        Me._txtEnergie_2.Tag = "ZFBF_LR_C"
        Me._txtEnergie_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(483, 9)
        Me.Label14.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(125, 37)
        Me.Label14.TabIndex = 38
        Me.Label14.Text = "E-Stör:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(349, 9)
        Me.Label15.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Padding = New System.Windows.Forms.Padding(9, 0, 0, 0)
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(134, 37)
        Me.Label15.TabIndex = 43
        Me.Label15.Text = "kWh"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_txtEnergie_1
        '
        Me._txtEnergie_1.AcceptsReturn = True
        Me._txtEnergie_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtEnergie_1.Dock = System.Windows.Forms.DockStyle.Left
        Me._txtEnergie_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtEnergie_1.Location = New System.Drawing.Point(101, 9)
        Me._txtEnergie_1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me._txtEnergie_1.MaxLength = 0
        Me._txtEnergie_1.Name = "_txtEnergie_1"
        Me._txtEnergie_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtEnergie_1.Size = New System.Drawing.Size(248, 29)
        Me._txtEnergie_1.TabIndex = 7
        Me._txtEnergie_1.Tag = "ZFBE_LR_C"
        Me._txtEnergie_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(9, 9)
        Me.Label16.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(92, 37)
        Me.Label16.TabIndex = 39
        Me.Label16.Text = "E:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FrmVbVn
        '
        Me.FrmVbVn.AutoSize = True
        Me.FrmVbVn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FrmVbVn.Controls.Add(Me.Panel14)
        Me.FrmVbVn.Controls.Add(Me.Panel7)
        Me.FrmVbVn.Controls.Add(Me.Panel8)
        Me.FrmVbVn.Dock = System.Windows.Forms.DockStyle.Top
        Me.FrmVbVn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FrmVbVn.Location = New System.Drawing.Point(9, 9)
        Me.FrmVbVn.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.FrmVbVn.Name = "FrmVbVn"
        Me.FrmVbVn.Padding = New System.Windows.Forms.Padding(9, 9, 9, 9)
        Me.FrmVbVn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FrmVbVn.Size = New System.Drawing.Size(962, 205)
        Me.FrmVbVn.TabIndex = 35
        Me.FrmVbVn.TabStop = False
        Me.FrmVbVn.Text = "Vb/Vn"
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me._lblEinheit_3)
        Me.Panel14.Controls.Add(Me._txtZaehlerstand_5)
        Me.Panel14.Controls.Add(Me.Label20)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(9, 141)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Padding = New System.Windows.Forms.Padding(9, 9, 9, 9)
        Me.Panel14.Size = New System.Drawing.Size(944, 55)
        Me.Panel14.TabIndex = 46
        '
        '_lblEinheit_3
        '
        Me._lblEinheit_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEinheit_3.Dock = System.Windows.Forms.DockStyle.Left
        Me._lblEinheit_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEinheit_3.Location = New System.Drawing.Point(349, 9)
        Me._lblEinheit_3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me._lblEinheit_3.Name = "_lblEinheit_3"
        Me._lblEinheit_3.Padding = New System.Windows.Forms.Padding(9, 0, 0, 0)
        Me._lblEinheit_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEinheit_3.Size = New System.Drawing.Size(134, 37)
        Me._lblEinheit_3.TabIndex = 42
        Me._lblEinheit_3.Tag = "ZCEB_LR_CH_R"
        Me._lblEinheit_3.Text = "Einheit2"
        Me._lblEinheit_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_txtZaehlerstand_5
        '
        Me._txtZaehlerstand_5.AcceptsReturn = True
        Me._txtZaehlerstand_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtZaehlerstand_5.Dock = System.Windows.Forms.DockStyle.Left
        Me._txtZaehlerstand_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtZaehlerstand_5.Location = New System.Drawing.Point(101, 9)
        Me._txtZaehlerstand_5.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me._txtZaehlerstand_5.MaxLength = 0
        Me._txtZaehlerstand_5.Name = "_txtZaehlerstand_5"
        Me._txtZaehlerstand_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtZaehlerstand_5.Size = New System.Drawing.Size(248, 29)
        Me._txtZaehlerstand_5.TabIndex = 9
        Me._txtZaehlerstand_5.Tag = "ZFBG_LR_C"
        Me._txtZaehlerstand_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(9, 9)
        Me.Label20.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(92, 37)
        Me.Label20.TabIndex = 37
        Me.Label20.Text = "Vref:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.lblVnEinhStoer)
        Me.Panel7.Controls.Add(Me._txtZaehlerstand_3)
        Me.Panel7.Controls.Add(Me.Label9)
        Me.Panel7.Controls.Add(Me.lblEinVbStoer)
        Me.Panel7.Controls.Add(Me._txtZaehlerstand_4)
        Me.Panel7.Controls.Add(Me.Label8)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(9, 86)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(9, 9, 9, 9)
        Me.Panel7.Size = New System.Drawing.Size(944, 55)
        Me.Panel7.TabIndex = 44
        '
        'lblVnEinhStoer
        '
        Me.lblVnEinhStoer.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVnEinhStoer.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblVnEinhStoer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVnEinhStoer.Location = New System.Drawing.Point(856, 9)
        Me.lblVnEinhStoer.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lblVnEinhStoer.Name = "lblVnEinhStoer"
        Me.lblVnEinhStoer.Padding = New System.Windows.Forms.Padding(9, 0, 0, 0)
        Me.lblVnEinhStoer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVnEinhStoer.Size = New System.Drawing.Size(75, 37)
        Me.lblVnEinhStoer.TabIndex = 40
        Me.lblVnEinhStoer.Text = "m3n"
        Me.lblVnEinhStoer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_txtZaehlerstand_3
        '
        Me._txtZaehlerstand_3.AcceptsReturn = True
        Me._txtZaehlerstand_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtZaehlerstand_3.Dock = System.Windows.Forms.DockStyle.Left
        Me._txtZaehlerstand_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtZaehlerstand_3.Location = New System.Drawing.Point(608, 9)
        Me._txtZaehlerstand_3.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me._txtZaehlerstand_3.MaxLength = 0
        Me._txtZaehlerstand_3.Name = "_txtZaehlerstand_3"
        Me._txtZaehlerstand_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtZaehlerstand_3.Size = New System.Drawing.Size(248, 29)
        Me._txtZaehlerstand_3.TabIndex = 10
        Me._txtZaehlerstand_3.Tag = "ZFBC_LR_C"
        Me._txtZaehlerstand_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(483, 9)
        Me.Label9.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(125, 37)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "Vn-Stör:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEinVbStoer
        '
        Me.lblEinVbStoer.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEinVbStoer.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblEinVbStoer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEinVbStoer.Location = New System.Drawing.Point(349, 9)
        Me.lblEinVbStoer.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lblEinVbStoer.Name = "lblEinVbStoer"
        Me.lblEinVbStoer.Padding = New System.Windows.Forms.Padding(9, 0, 0, 0)
        Me.lblEinVbStoer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEinVbStoer.Size = New System.Drawing.Size(134, 37)
        Me.lblEinVbStoer.TabIndex = 42
        Me.lblEinVbStoer.Text = "m3b"
        Me.lblEinVbStoer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_txtZaehlerstand_4
        '
        Me._txtZaehlerstand_4.AcceptsReturn = True
        Me._txtZaehlerstand_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtZaehlerstand_4.Dock = System.Windows.Forms.DockStyle.Left
        Me._txtZaehlerstand_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtZaehlerstand_4.Location = New System.Drawing.Point(101, 9)
        Me._txtZaehlerstand_4.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me._txtZaehlerstand_4.MaxLength = 0
        Me._txtZaehlerstand_4.Name = "_txtZaehlerstand_4"
        Me._txtZaehlerstand_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtZaehlerstand_4.Size = New System.Drawing.Size(248, 29)
        Me._txtZaehlerstand_4.TabIndex = 9
        Me._txtZaehlerstand_4.Tag = "ZFBD_LR_C"
        Me._txtZaehlerstand_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(9, 9)
        Me.Label8.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(92, 37)
        Me.Label8.TabIndex = 37
        Me.Label8.Text = "Vb-Stör:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.lblEinheitVn)
        Me.Panel8.Controls.Add(Me._txtZaehlerstand_2)
        Me.Panel8.Controls.Add(Me.Label7)
        Me.Panel8.Controls.Add(Me.lblEinheitvb)
        Me.Panel8.Controls.Add(Me._txtZaehlerstand_1)
        Me.Panel8.Controls.Add(Me.Label6)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(9, 31)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(9, 9, 9, 9)
        Me.Panel8.Size = New System.Drawing.Size(944, 55)
        Me.Panel8.TabIndex = 45
        '
        'lblEinheitVn
        '
        Me.lblEinheitVn.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEinheitVn.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblEinheitVn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEinheitVn.Location = New System.Drawing.Point(856, 9)
        Me.lblEinheitVn.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lblEinheitVn.Name = "lblEinheitVn"
        Me.lblEinheitVn.Padding = New System.Windows.Forms.Padding(9, 0, 0, 0)
        Me.lblEinheitVn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEinheitVn.Size = New System.Drawing.Size(75, 37)
        Me.lblEinheitVn.TabIndex = 41
        Me.lblEinheitVn.Text = "m3n"
        Me.lblEinheitVn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_txtZaehlerstand_2
        '
        Me._txtZaehlerstand_2.AcceptsReturn = True
        Me._txtZaehlerstand_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtZaehlerstand_2.Dock = System.Windows.Forms.DockStyle.Left
        Me._txtZaehlerstand_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtZaehlerstand_2.Location = New System.Drawing.Point(608, 9)
        Me._txtZaehlerstand_2.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me._txtZaehlerstand_2.MaxLength = 0
        Me._txtZaehlerstand_2.Name = "_txtZaehlerstand_2"
        Me._txtZaehlerstand_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtZaehlerstand_2.Size = New System.Drawing.Size(248, 29)
        Me._txtZaehlerstand_2.TabIndex = 8
        Me._txtZaehlerstand_2.Tag = "ZFBA_LR_C"
        Me._txtZaehlerstand_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(483, 9)
        Me.Label7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(125, 37)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "Vn:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEinheitvb
        '
        Me.lblEinheitvb.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEinheitvb.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblEinheitvb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEinheitvb.Location = New System.Drawing.Point(349, 9)
        Me.lblEinheitvb.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lblEinheitvb.Name = "lblEinheitvb"
        Me.lblEinheitvb.Padding = New System.Windows.Forms.Padding(9, 0, 0, 0)
        Me.lblEinheitvb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEinheitvb.Size = New System.Drawing.Size(134, 37)
        Me.lblEinheitvb.TabIndex = 43
        Me.lblEinheitvb.Text = "m3b"
        Me.lblEinheitvb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_txtZaehlerstand_1
        '
        Me._txtZaehlerstand_1.AcceptsReturn = True
        Me._txtZaehlerstand_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtZaehlerstand_1.Dock = System.Windows.Forms.DockStyle.Left
        Me._txtZaehlerstand_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtZaehlerstand_1.Location = New System.Drawing.Point(101, 9)
        Me._txtZaehlerstand_1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me._txtZaehlerstand_1.MaxLength = 0
        Me._txtZaehlerstand_1.Name = "_txtZaehlerstand_1"
        Me._txtZaehlerstand_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtZaehlerstand_1.Size = New System.Drawing.Size(248, 29)
        Me._txtZaehlerstand_1.TabIndex = 7
        Me._txtZaehlerstand_1.Tag = "ZFBB_LR_C"
        Me._txtZaehlerstand_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(9, 9)
        Me.Label6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(92, 37)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "Vb:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnE1E2
        '
        Me.pnE1E2.Controls.Add(Me._lblEinheit_2)
        Me.pnE1E2.Controls.Add(Me._txtVOrg_2)
        Me.pnE1E2.Controls.Add(Me.lblE2)
        Me.pnE1E2.Controls.Add(Me._lblEinheit_1)
        Me.pnE1E2.Controls.Add(Me._txtVOrg_1)
        Me.pnE1E2.Controls.Add(Me.Label4)
        Me.pnE1E2.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnE1E2.Location = New System.Drawing.Point(9, 31)
        Me.pnE1E2.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.pnE1E2.Name = "pnE1E2"
        Me.pnE1E2.Padding = New System.Windows.Forms.Padding(9, 9, 9, 9)
        Me.pnE1E2.Size = New System.Drawing.Size(980, 55)
        Me.pnE1E2.TabIndex = 36
        '
        '_lblEinheit_2
        '
        Me._lblEinheit_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEinheit_2.Dock = System.Windows.Forms.DockStyle.Left
        Me._lblEinheit_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEinheit_2.Location = New System.Drawing.Point(874, 9)
        Me._lblEinheit_2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me._lblEinheit_2.Name = "_lblEinheit_2"
        Me._lblEinheit_2.Padding = New System.Windows.Forms.Padding(9, 0, 0, 0)
        Me._lblEinheit_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEinheit_2.Size = New System.Drawing.Size(94, 37)
        Me._lblEinheit_2.TabIndex = 26
        Me._lblEinheit_2.Tag = "ZCEB_LR_CH_R"
        Me._lblEinheit_2.Text = "Einheit2"
        Me._lblEinheit_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_txtVOrg_2
        '
        Me._txtVOrg_2.AcceptsReturn = True
        Me._txtVOrg_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtVOrg_2.Dock = System.Windows.Forms.DockStyle.Left
        Me._txtVOrg_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtVOrg_2.Location = New System.Drawing.Point(626, 9)
        Me._txtVOrg_2.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me._txtVOrg_2.MaxLength = 0
        Me._txtVOrg_2.Name = "_txtVOrg_2"
        Me._txtVOrg_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtVOrg_2.Size = New System.Drawing.Size(248, 29)
        Me._txtVOrg_2.TabIndex = 6
        Me._txtVOrg_2.Tag = "ZFAB_LR_C"
        Me._txtVOrg_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblE2
        '
        Me.lblE2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblE2.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblE2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblE2.Location = New System.Drawing.Point(501, 9)
        Me.lblE2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lblE2.Name = "lblE2"
        Me.lblE2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblE2.Size = New System.Drawing.Size(125, 37)
        Me.lblE2.TabIndex = 28
        Me.lblE2.Text = "E2/Vref.org:"
        Me.lblE2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblEinheit_1
        '
        Me._lblEinheit_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEinheit_1.Dock = System.Windows.Forms.DockStyle.Left
        Me._lblEinheit_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEinheit_1.Location = New System.Drawing.Point(367, 9)
        Me._lblEinheit_1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me._lblEinheit_1.Name = "_lblEinheit_1"
        Me._lblEinheit_1.Padding = New System.Windows.Forms.Padding(9, 0, 0, 0)
        Me._lblEinheit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEinheit_1.Size = New System.Drawing.Size(134, 37)
        Me._lblEinheit_1.TabIndex = 25
        Me._lblEinheit_1.Tag = "ZCEA_LR_CH_R"
        Me._lblEinheit_1.Text = "Einheit1"
        Me._lblEinheit_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_txtVOrg_1
        '
        Me._txtVOrg_1.AcceptsReturn = True
        Me._txtVOrg_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtVOrg_1.Dock = System.Windows.Forms.DockStyle.Left
        Me._txtVOrg_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtVOrg_1.Location = New System.Drawing.Point(119, 9)
        Me._txtVOrg_1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me._txtVOrg_1.MaxLength = 0
        Me._txtVOrg_1.Name = "_txtVOrg_1"
        Me._txtVOrg_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtVOrg_1.Size = New System.Drawing.Size(248, 29)
        Me._txtVOrg_1.TabIndex = 5
        Me._txtVOrg_1.Tag = "ZFAA_LR_C"
        Me._txtVOrg_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(9, 9)
        Me.Label4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(110, 37)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "E1/Vb.org:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(9, 306)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(998, 18)
        Me.Panel2.TabIndex = 30
        Me.Panel2.Visible = False
        '
        'frmMessstelle
        '
        Me.frmMessstelle.AutoSize = True
        Me.frmMessstelle.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.frmMessstelle.Controls.Add(Me.Panel12)
        Me.frmMessstelle.Controls.Add(Me.Panel11)
        Me.frmMessstelle.Controls.Add(Me.Panel10)
        Me.frmMessstelle.Controls.Add(Me.Panel6)
        Me.frmMessstelle.Controls.Add(Me.Panel4)
        Me.frmMessstelle.Dock = System.Windows.Forms.DockStyle.Top
        Me.frmMessstelle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmMessstelle.Location = New System.Drawing.Point(9, 9)
        Me.frmMessstelle.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.frmMessstelle.Name = "frmMessstelle"
        Me.frmMessstelle.Padding = New System.Windows.Forms.Padding(0)
        Me.frmMessstelle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmMessstelle.Size = New System.Drawing.Size(998, 297)
        Me.frmMessstelle.TabIndex = 15
        Me.frmMessstelle.TabStop = False
        Me.frmMessstelle.Text = "Messstellendefinition"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.txtSchluesselwort)
        Me.Panel12.Controls.Add(Me.Label1)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(0, 242)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Padding = New System.Windows.Forms.Padding(18, 9, 9, 9)
        Me.Panel12.Size = New System.Drawing.Size(998, 55)
        Me.Panel12.TabIndex = 41
        '
        'txtSchluesselwort
        '
        Me.txtSchluesselwort.AcceptsReturn = True
        Me.txtSchluesselwort.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSchluesselwort.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtSchluesselwort.Enabled = False
        Me.txtSchluesselwort.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSchluesselwort.Location = New System.Drawing.Point(513, 9)
        Me.txtSchluesselwort.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtSchluesselwort.MaxLength = 0
        Me.txtSchluesselwort.Name = "txtSchluesselwort"
        Me.txtSchluesselwort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSchluesselwort.Size = New System.Drawing.Size(145, 29)
        Me.txtSchluesselwort.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(18, 9)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(495, 37)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Eichtechnische Sollmerkmalsliste / Schlüsselwort:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.txtTarifnummer)
        Me.Panel11.Controls.Add(Me.lblVVTarifnummer)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(0, 187)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Padding = New System.Windows.Forms.Padding(18, 9, 9, 9)
        Me.Panel11.Size = New System.Drawing.Size(998, 55)
        Me.Panel11.TabIndex = 40
        '
        'txtTarifnummer
        '
        Me.txtTarifnummer.AcceptsReturn = True
        Me.txtTarifnummer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTarifnummer.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtTarifnummer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTarifnummer.Location = New System.Drawing.Point(513, 9)
        Me.txtTarifnummer.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtTarifnummer.MaxLength = 0
        Me.txtTarifnummer.Name = "txtTarifnummer"
        Me.txtTarifnummer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTarifnummer.Size = New System.Drawing.Size(439, 29)
        Me.txtTarifnummer.TabIndex = 3
        Me.txtTarifnummer.Tag = "ZAC_LR_C"
        '
        'lblVVTarifnummer
        '
        Me.lblVVTarifnummer.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVVTarifnummer.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblVVTarifnummer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVVTarifnummer.Location = New System.Drawing.Point(18, 9)
        Me.lblVVTarifnummer.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lblVVTarifnummer.Name = "lblVVTarifnummer"
        Me.lblVVTarifnummer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVVTarifnummer.Size = New System.Drawing.Size(495, 37)
        Me.lblVVTarifnummer.TabIndex = 17
        Me.lblVVTarifnummer.Text = "VV-Tarifnummer:"
        Me.lblVVTarifnummer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.txtKundennummerVVO)
        Me.Panel10.Controls.Add(Me.lblVVMesstellenbezeichnung)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(0, 132)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(18, 9, 9, 9)
        Me.Panel10.Size = New System.Drawing.Size(998, 55)
        Me.Panel10.TabIndex = 39
        '
        'txtKundennummerVVO
        '
        Me.txtKundennummerVVO.AcceptsReturn = True
        Me.txtKundennummerVVO.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKundennummerVVO.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtKundennummerVVO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKundennummerVVO.Location = New System.Drawing.Point(513, 9)
        Me.txtKundennummerVVO.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtKundennummerVVO.MaxLength = 0
        Me.txtKundennummerVVO.Name = "txtKundennummerVVO"
        Me.txtKundennummerVVO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKundennummerVVO.Size = New System.Drawing.Size(439, 29)
        Me.txtKundennummerVVO.TabIndex = 2
        Me.txtKundennummerVVO.Tag = "ZAB_LR_C"
        '
        'lblVVMesstellenbezeichnung
        '
        Me.lblVVMesstellenbezeichnung.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVVMesstellenbezeichnung.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblVVMesstellenbezeichnung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVVMesstellenbezeichnung.Location = New System.Drawing.Point(18, 9)
        Me.lblVVMesstellenbezeichnung.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lblVVMesstellenbezeichnung.Name = "lblVVMesstellenbezeichnung"
        Me.lblVVMesstellenbezeichnung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVVMesstellenbezeichnung.Size = New System.Drawing.Size(495, 37)
        Me.lblVVMesstellenbezeichnung.TabIndex = 19
        Me.lblVVMesstellenbezeichnung.Text = "VV-Messstellenbezeichnung:"
        Me.lblVVMesstellenbezeichnung.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.txtKundennummerVALSARIX)
        Me.Panel6.Controls.Add(Me.Label10)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 77)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(18, 9, 9, 9)
        Me.Panel6.Size = New System.Drawing.Size(998, 55)
        Me.Panel6.TabIndex = 38
        '
        'txtKundennummerVALSARIX
        '
        Me.txtKundennummerVALSARIX.AcceptsReturn = True
        Me.txtKundennummerVALSARIX.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKundennummerVALSARIX.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtKundennummerVALSARIX.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKundennummerVALSARIX.Location = New System.Drawing.Point(513, 9)
        Me.txtKundennummerVALSARIX.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtKundennummerVALSARIX.MaxLength = 0
        Me.txtKundennummerVALSARIX.Name = "txtKundennummerVALSARIX"
        Me.txtKundennummerVALSARIX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKundennummerVALSARIX.Size = New System.Drawing.Size(439, 29)
        Me.txtKundennummerVALSARIX.TabIndex = 1
        Me.txtKundennummerVALSARIX.Tag = "ZAA_LR_C"
        '
        'Label10
        '
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(18, 9)
        Me.Label10.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(495, 37)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Kundennummer:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txtMessort)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 22)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(18, 9, 9, 9)
        Me.Panel4.Size = New System.Drawing.Size(998, 55)
        Me.Panel4.TabIndex = 37
        '
        'txtMessort
        '
        Me.txtMessort.AcceptsReturn = True
        Me.txtMessort.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMessort.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtMessort.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMessort.Location = New System.Drawing.Point(513, 9)
        Me.txtMessort.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtMessort.MaxLength = 0
        Me.txtMessort.Name = "txtMessort"
        Me.txtMessort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMessort.Size = New System.Drawing.Size(439, 29)
        Me.txtMessort.TabIndex = 14
        Me.txtMessort.Tag = "ADA_LR_C"
        '
        'Label3
        '
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(18, 9)
        Me.Label3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(495, 37)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Messstelle:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlButtons
        '
        Me.pnlButtons.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlButtons.BackColor = System.Drawing.Color.Transparent
        Me.pnlButtons.Controls.Add(Me.cmdClose)
        Me.pnlButtons.Controls.Add(Me.cmdWrite)
        Me.pnlButtons.Controls.Add(Me.cmdRead)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtons.Location = New System.Drawing.Point(0, 879)
        Me.pnlButtons.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(1135, 79)
        Me.pnlButtons.TabIndex = 31
        '
        'cmdClose
        '
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(686, 20)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(321, 46)
        Me.cmdClose.TabIndex = 20
        Me.cmdClose.Text = "&Abbrechen"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdWrite
        '
        Me.cmdWrite.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdWrite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdWrite.Location = New System.Drawing.Point(13, 20)
        Me.cmdWrite.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.cmdWrite.Name = "cmdWrite"
        Me.cmdWrite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdWrite.Size = New System.Drawing.Size(321, 46)
        Me.cmdWrite.TabIndex = 18
        Me.cmdWrite.Text = "&Speichern ins Gerät"
        Me.cmdWrite.UseVisualStyleBackColor = False
        '
        'cmdRead
        '
        Me.cmdRead.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRead.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRead.Location = New System.Drawing.Point(350, 20)
        Me.cmdRead.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.cmdRead.Name = "cmdRead"
        Me.cmdRead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRead.Size = New System.Drawing.Size(321, 46)
        Me.cmdRead.TabIndex = 16
        Me.cmdRead.Text = "&Neu lesen"
        Me.cmdRead.UseVisualStyleBackColor = False
        '
        'frmTCValues
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(1135, 958)
        Me.Controls.Add(Me.pnlButtons)
        Me.Controls.Add(Me.Frame4)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(-1, 18)
        Me.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTCValues"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Aktuelle Werte"
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.frmMesswerte.ResumeLayout(False)
        Me.pnlMesswerte.ResumeLayout(False)
        Me.pnlMesswerte.PerformLayout()
        Me.frmZaehlerstand.ResumeLayout(False)
        Me.frmZaehlerstand.PerformLayout()
        Me.pnlVbVnEnergie.ResumeLayout(False)
        Me.pnlVbVnEnergie.PerformLayout()
        Me.frmEnergie.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.FrmVbVn.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.pnE1E2.ResumeLayout(False)
        Me.pnE1E2.PerformLayout()
        Me.frmMessstelle.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.pnlButtons.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlMesswerte As System.Windows.Forms.Panel
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents pnlVbVnEnergie As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents pnE1E2 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Public WithEvents frmEnergie As System.Windows.Forms.GroupBox
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents _txtEnergie_2 As System.Windows.Forms.TextBox
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents _txtEnergie_1 As System.Windows.Forms.TextBox
    Public WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Public WithEvents _lblEinheit_3 As System.Windows.Forms.Label
    Public WithEvents _txtZaehlerstand_5 As System.Windows.Forms.TextBox
    Public WithEvents Label20 As System.Windows.Forms.Label
#End Region
End Class
