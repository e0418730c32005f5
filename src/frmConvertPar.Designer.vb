<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConvertPar
#Region "Windows-Form-Designer erzeugter Code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
        'Dieser Aufruf ist für Windows-FOrm-Designer erforderlich.
        InitializeComponent()
        'MDI-Zuweisung
        Me.MdiParent = mdiTDSModul
        mdiTDSModul.Show()
    End Sub
    'Das Formular überschreibt den Löschvorgang der Basisklasse, um Komponenten zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Wird vom Windows-Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer
    Public WithEvents txtKErsatz As System.Windows.Forms.TextBox
    Public WithEvents lblKErsatz As System.Windows.Forms.Label
    Public WithEvents grpUmwertung As System.Windows.Forms.GroupBox
    Public WithEvents txtPErsatz As System.Windows.Forms.TextBox
    Public WithEvents txtPMin As System.Windows.Forms.TextBox
    Public WithEvents txtPMax As System.Windows.Forms.TextBox
    Public WithEvents txtDrucksensorID As System.Windows.Forms.TextBox
    Public WithEvents lblAktWerteEinheitPErsatz As System.Windows.Forms.Label
    Public WithEvents lblPErsatz As System.Windows.Forms.Label
    Public WithEvents lblPSkalier As System.Windows.Forms.Label
    Public WithEvents lblEinheitPOffset As System.Windows.Forms.Label
    Public WithEvents lblEinheitPMAx As System.Windows.Forms.Label
    Public WithEvents lblAktWerteEinheitPMin As System.Windows.Forms.Label
    Public WithEvents lblPMax As System.Windows.Forms.Label
    Public WithEvents lblPOffset As System.Windows.Forms.Label
    Public WithEvents lblPMin As System.Windows.Forms.Label
    Public WithEvents lblDrucksenorID As System.Windows.Forms.Label
    Public WithEvents frmDruckPara As System.Windows.Forms.GroupBox
    Public WithEvents txtTMax As System.Windows.Forms.TextBox
    Public WithEvents txtTMin As System.Windows.Forms.TextBox
    Public WithEvents txtTErsatz As System.Windows.Forms.TextBox
    Public WithEvents txtTSensID As System.Windows.Forms.TextBox
    Public WithEvents lblTSensID As System.Windows.Forms.Label
    Public WithEvents lblTMin As System.Windows.Forms.Label
    Public WithEvents lblTempOffset As System.Windows.Forms.Label
    Public WithEvents lblTMax As System.Windows.Forms.Label
    Public WithEvents lblAktWerteEinheitTMin As System.Windows.Forms.Label
    Public WithEvents lblAktWerteEinheitTMAx As System.Windows.Forms.Label
    Public WithEvents lblEinheitTempOffset As System.Windows.Forms.Label
    Public WithEvents grpTempPara As System.Windows.Forms.GroupBox
    Public WithEvents cmdRead As System.Windows.Forms.Button
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents cmdWrite As System.Windows.Forms.Button
    'HINWEIS: Die folgende Prozedur ist für den Windows-Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows-Form-Designer möglich. Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConvertPar))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.lbltmpOffsetWert = New System.Windows.Forms.Label()
		Me.lblPOffsetWert = New System.Windows.Forms.Label()
		Me.lblPSkalierWert = New System.Windows.Forms.Label()
		Me.lbltmpGainWert = New System.Windows.Forms.Label()
		Me.grpUmwertung = New System.Windows.Forms.GroupBox()
		Me.grpErsatzwerte = New System.Windows.Forms.GroupBox()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.lblHoNErsatz = New System.Windows.Forms.Label()
		Me.txtHoNErsatz = New System.Windows.Forms.TextBox()
		Me.lblKErsatz = New System.Windows.Forms.Label()
		Me.lblAktWerteEinheitTErsatz = New System.Windows.Forms.Label()
		Me.lblTErsatz = New System.Windows.Forms.Label()
		Me.txtPErsatz = New System.Windows.Forms.TextBox()
		Me.txtTErsatz = New System.Windows.Forms.TextBox()
		Me.lblPErsatz = New System.Windows.Forms.Label()
		Me.txtKErsatz = New System.Windows.Forms.TextBox()
		Me.lblAktWerteEinheitPErsatz = New System.Windows.Forms.Label()
		Me.grpNormwerte = New System.Windows.Forms.GroupBox()
		Me.txtTNorm = New System.Windows.Forms.TextBox()
		Me.txtPNorm = New System.Windows.Forms.TextBox()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.LblEinheitPNorm = New System.Windows.Forms.Label()
		Me.lblPNorm = New System.Windows.Forms.Label()
		Me.grpTempPara = New System.Windows.Forms.GroupBox()
		Me.lblTempGain = New System.Windows.Forms.Label()
		Me.lblTempOffset = New System.Windows.Forms.Label()
		Me.txtTMax = New System.Windows.Forms.TextBox()
		Me.txtTMin = New System.Windows.Forms.TextBox()
		Me.txtTSensID = New System.Windows.Forms.TextBox()
		Me.lblTSensID = New System.Windows.Forms.Label()
		Me.lblTMin = New System.Windows.Forms.Label()
		Me.lblTMax = New System.Windows.Forms.Label()
		Me.lblAktWerteEinheitTMin = New System.Windows.Forms.Label()
		Me.lblEinheitTempOffset = New System.Windows.Forms.Label()
		Me.lblAktWerteEinheitTMAx = New System.Windows.Forms.Label()
		Me.pnlButton = New System.Windows.Forms.Panel()
		Me.cmdWrite = New System.Windows.Forms.Button()
		Me.cmdClose = New System.Windows.Forms.Button()
		Me.cmdRead = New System.Windows.Forms.Button()
		Me.frmDruckPara = New System.Windows.Forms.GroupBox()
		Me.txtPMin = New System.Windows.Forms.TextBox()
		Me.txtPMax = New System.Windows.Forms.TextBox()
		Me.txtDrucksensorID = New System.Windows.Forms.TextBox()
		Me.lblPSkalier = New System.Windows.Forms.Label()
		Me.lblEinheitPOffset = New System.Windows.Forms.Label()
		Me.lblEinheitPMAx = New System.Windows.Forms.Label()
		Me.lblAktWerteEinheitPMin = New System.Windows.Forms.Label()
		Me.lblPMax = New System.Windows.Forms.Label()
		Me.lblPOffset = New System.Windows.Forms.Label()
		Me.lblPMin = New System.Windows.Forms.Label()
		Me.lblDrucksenorID = New System.Windows.Forms.Label()
		Me.grpUmwertung.SuspendLayout()
		Me.grpErsatzwerte.SuspendLayout()
		Me.grpNormwerte.SuspendLayout()
		Me.grpTempPara.SuspendLayout()
		Me.pnlButton.SuspendLayout()
		Me.frmDruckPara.SuspendLayout()
		Me.SuspendLayout()
		'
		'ToolTip1
		'
		Me.ToolTip1.AutoPopDelay = 5000
		Me.ToolTip1.InitialDelay = 500
		Me.ToolTip1.ReshowDelay = 100
		Me.ToolTip1.ShowAlways = True
		'
		'lbltmpOffsetWert
		'
		Me.lbltmpOffsetWert.BackColor = System.Drawing.SystemColors.Window
		Me.lbltmpOffsetWert.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbltmpOffsetWert.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbltmpOffsetWert.ForeColor = System.Drawing.SystemColors.GrayText
		Me.lbltmpOffsetWert.Location = New System.Drawing.Point(86, 74)
		Me.lbltmpOffsetWert.Name = "lbltmpOffsetWert"
		Me.lbltmpOffsetWert.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbltmpOffsetWert.Size = New System.Drawing.Size(88, 19)
		Me.lbltmpOffsetWert.TabIndex = 20
		Me.lbltmpOffsetWert.Tag = "ZJCE_LR_C"
		Me.lbltmpOffsetWert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.ToolTip1.SetToolTip(Me.lbltmpOffsetWert, "Dieser Wert wird nur durch Justage mit VCModul verändert")
		'
		'lblPOffsetWert
		'
		Me.lblPOffsetWert.BackColor = System.Drawing.SystemColors.Window
		Me.lblPOffsetWert.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblPOffsetWert.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPOffsetWert.ForeColor = System.Drawing.SystemColors.GrayText
		Me.lblPOffsetWert.Location = New System.Drawing.Point(87, 72)
		Me.lblPOffsetWert.Name = "lblPOffsetWert"
		Me.lblPOffsetWert.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPOffsetWert.Size = New System.Drawing.Size(88, 19)
		Me.lblPOffsetWert.TabIndex = 21
		Me.lblPOffsetWert.Tag = "ZJBE_LR_C"
		Me.lblPOffsetWert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.ToolTip1.SetToolTip(Me.lblPOffsetWert, "Dieser Wert wird nur durch Justage mit VCModul verändert")
		'
		'lblPSkalierWert
		'
		Me.lblPSkalierWert.BackColor = System.Drawing.SystemColors.Window
		Me.lblPSkalierWert.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblPSkalierWert.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPSkalierWert.ForeColor = System.Drawing.SystemColors.GrayText
		Me.lblPSkalierWert.Location = New System.Drawing.Point(282, 72)
		Me.lblPSkalierWert.Name = "lblPSkalierWert"
		Me.lblPSkalierWert.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPSkalierWert.Size = New System.Drawing.Size(88, 19)
		Me.lblPSkalierWert.TabIndex = 34
		Me.lblPSkalierWert.Tag = "ZJBF_LR_C"
		Me.lblPSkalierWert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.ToolTip1.SetToolTip(Me.lblPSkalierWert, "Dieser Wert wird nur durch Justage mit VCModul verändert")
		'
		'lbltmpGainWert
		'
		Me.lbltmpGainWert.BackColor = System.Drawing.SystemColors.Window
		Me.lbltmpGainWert.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbltmpGainWert.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbltmpGainWert.ForeColor = System.Drawing.SystemColors.GrayText
		Me.lbltmpGainWert.Location = New System.Drawing.Point(282, 75)
		Me.lbltmpGainWert.Name = "lbltmpGainWert"
		Me.lbltmpGainWert.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbltmpGainWert.Size = New System.Drawing.Size(87, 18)
		Me.lbltmpGainWert.TabIndex = 23
		Me.lbltmpGainWert.Tag = "ZJCF_LR_C"
		Me.lbltmpGainWert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.ToolTip1.SetToolTip(Me.lbltmpGainWert, "Dieser Wert wird nur durch Justage mit VCModul verändert")
		'
		'grpUmwertung
		'
		Me.grpUmwertung.AutoSize = True
		Me.grpUmwertung.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.grpUmwertung.BackColor = System.Drawing.Color.Transparent
		Me.grpUmwertung.Controls.Add(Me.grpErsatzwerte)
		Me.grpUmwertung.Controls.Add(Me.grpNormwerte)
		Me.grpUmwertung.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grpUmwertung.Location = New System.Drawing.Point(4, 239)
		Me.grpUmwertung.Margin = New System.Windows.Forms.Padding(3, 3, 7, 3)
		Me.grpUmwertung.Name = "grpUmwertung"
		Me.grpUmwertung.Padding = New System.Windows.Forms.Padding(0)
		Me.grpUmwertung.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grpUmwertung.Size = New System.Drawing.Size(460, 180)
		Me.grpUmwertung.TabIndex = 38
		Me.grpUmwertung.TabStop = False
		Me.grpUmwertung.Text = "Umwertung"
		'
		'grpErsatzwerte
		'
		Me.grpErsatzwerte.Controls.Add(Me.Label1)
		Me.grpErsatzwerte.Controls.Add(Me.lblHoNErsatz)
		Me.grpErsatzwerte.Controls.Add(Me.txtHoNErsatz)
		Me.grpErsatzwerte.Controls.Add(Me.lblKErsatz)
		Me.grpErsatzwerte.Controls.Add(Me.lblAktWerteEinheitTErsatz)
		Me.grpErsatzwerte.Controls.Add(Me.lblTErsatz)
		Me.grpErsatzwerte.Controls.Add(Me.txtPErsatz)
		Me.grpErsatzwerte.Controls.Add(Me.txtTErsatz)
		Me.grpErsatzwerte.Controls.Add(Me.lblPErsatz)
		Me.grpErsatzwerte.Controls.Add(Me.txtKErsatz)
		Me.grpErsatzwerte.Controls.Add(Me.lblAktWerteEinheitPErsatz)
		Me.grpErsatzwerte.Location = New System.Drawing.Point(8, 73)
		Me.grpErsatzwerte.Margin = New System.Windows.Forms.Padding(2, 2, 5, 2)
		Me.grpErsatzwerte.Name = "grpErsatzwerte"
		Me.grpErsatzwerte.Padding = New System.Windows.Forms.Padding(2)
		Me.grpErsatzwerte.Size = New System.Drawing.Size(447, 92)
		Me.grpErsatzwerte.TabIndex = 45
		Me.grpErsatzwerte.TabStop = False
		Me.grpErsatzwerte.Text = "Ersatzwerte"
		'
		'Label1
		'
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(370, 55)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(52, 13)
		Me.Label1.TabIndex = 46
		Me.Label1.Text = "kWh/m3n"
		'
		'lblHoNErsatz
		'
		Me.lblHoNErsatz.AutoSize = True
		Me.lblHoNErsatz.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblHoNErsatz.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblHoNErsatz.Location = New System.Drawing.Point(227, 55)
		Me.lblHoNErsatz.Name = "lblHoNErsatz"
		Me.lblHoNErsatz.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblHoNErsatz.Size = New System.Drawing.Size(33, 13)
		Me.lblHoNErsatz.TabIndex = 45
		Me.lblHoNErsatz.Text = "Ho,n:"
		'
		'txtHoNErsatz
		'
		Me.txtHoNErsatz.AcceptsReturn = True
		Me.txtHoNErsatz.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtHoNErsatz.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtHoNErsatz.Location = New System.Drawing.Point(275, 52)
		Me.txtHoNErsatz.MaxLength = 0
		Me.txtHoNErsatz.Name = "txtHoNErsatz"
		Me.txtHoNErsatz.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtHoNErsatz.Size = New System.Drawing.Size(89, 20)
		Me.txtHoNErsatz.TabIndex = 44
		Me.txtHoNErsatz.Tag = "ZJDA_LR_C"
		Me.txtHoNErsatz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblKErsatz
		'
		Me.lblKErsatz.AutoSize = True
		Me.lblKErsatz.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblKErsatz.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblKErsatz.Location = New System.Drawing.Point(5, 55)
		Me.lblKErsatz.Name = "lblKErsatz"
		Me.lblKErsatz.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblKErsatz.Size = New System.Drawing.Size(41, 13)
		Me.lblKErsatz.TabIndex = 40
		Me.lblKErsatz.Text = "K-Zahl:"
		'
		'lblAktWerteEinheitTErsatz
		'
		Me.lblAktWerteEinheitTErsatz.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAktWerteEinheitTErsatz.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAktWerteEinheitTErsatz.Location = New System.Drawing.Point(368, 23)
		Me.lblAktWerteEinheitTErsatz.Name = "lblAktWerteEinheitTErsatz"
		Me.lblAktWerteEinheitTErsatz.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAktWerteEinheitTErsatz.Size = New System.Drawing.Size(31, 17)
		Me.lblAktWerteEinheitTErsatz.TabIndex = 43
		Me.lblAktWerteEinheitTErsatz.Text = "K"
		'
		'lblTErsatz
		'
		Me.lblTErsatz.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTErsatz.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTErsatz.Location = New System.Drawing.Point(228, 21)
		Me.lblTErsatz.Name = "lblTErsatz"
		Me.lblTErsatz.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTErsatz.Size = New System.Drawing.Size(39, 20)
		Me.lblTErsatz.TabIndex = 41
		Me.lblTErsatz.Text = "Temp:"
		'
		'txtPErsatz
		'
		Me.txtPErsatz.AcceptsReturn = True
		Me.txtPErsatz.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPErsatz.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPErsatz.Location = New System.Drawing.Point(78, 21)
		Me.txtPErsatz.MaxLength = 0
		Me.txtPErsatz.Name = "txtPErsatz"
		Me.txtPErsatz.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPErsatz.Size = New System.Drawing.Size(89, 20)
		Me.txtPErsatz.TabIndex = 37
		Me.txtPErsatz.Tag = "ZJBA_LR_C"
		Me.txtPErsatz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtTErsatz
		'
		Me.txtTErsatz.AcceptsReturn = True
		Me.txtTErsatz.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTErsatz.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTErsatz.Location = New System.Drawing.Point(274, 21)
		Me.txtTErsatz.MaxLength = 0
		Me.txtTErsatz.Name = "txtTErsatz"
		Me.txtTErsatz.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTErsatz.Size = New System.Drawing.Size(89, 20)
		Me.txtTErsatz.TabIndex = 7
		Me.txtTErsatz.Tag = "ZJCA_LR_C"
		Me.txtTErsatz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblPErsatz
		'
		Me.lblPErsatz.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPErsatz.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPErsatz.Location = New System.Drawing.Point(5, 21)
		Me.lblPErsatz.Name = "lblPErsatz"
		Me.lblPErsatz.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPErsatz.Size = New System.Drawing.Size(41, 19)
		Me.lblPErsatz.TabIndex = 35
		Me.lblPErsatz.Text = "Druck:"
		'
		'txtKErsatz
		'
		Me.txtKErsatz.AcceptsReturn = True
		Me.txtKErsatz.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtKErsatz.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtKErsatz.Location = New System.Drawing.Point(78, 52)
		Me.txtKErsatz.MaxLength = 0
		Me.txtKErsatz.Name = "txtKErsatz"
		Me.txtKErsatz.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtKErsatz.Size = New System.Drawing.Size(89, 20)
		Me.txtKErsatz.TabIndex = 39
		Me.txtKErsatz.Tag = "ZJAA_LR_C"
		Me.txtKErsatz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblAktWerteEinheitPErsatz
		'
		Me.lblAktWerteEinheitPErsatz.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAktWerteEinheitPErsatz.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAktWerteEinheitPErsatz.Location = New System.Drawing.Point(172, 21)
		Me.lblAktWerteEinheitPErsatz.Name = "lblAktWerteEinheitPErsatz"
		Me.lblAktWerteEinheitPErsatz.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAktWerteEinheitPErsatz.Size = New System.Drawing.Size(29, 16)
		Me.lblAktWerteEinheitPErsatz.TabIndex = 36
		Me.lblAktWerteEinheitPErsatz.Text = "bar"
		Me.lblAktWerteEinheitPErsatz.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'grpNormwerte
		'
		Me.grpNormwerte.Controls.Add(Me.txtTNorm)
		Me.grpNormwerte.Controls.Add(Me.txtPNorm)
		Me.grpNormwerte.Controls.Add(Me.Label3)
		Me.grpNormwerte.Controls.Add(Me.Label2)
		Me.grpNormwerte.Controls.Add(Me.LblEinheitPNorm)
		Me.grpNormwerte.Controls.Add(Me.lblPNorm)
		Me.grpNormwerte.Location = New System.Drawing.Point(8, 17)
		Me.grpNormwerte.Margin = New System.Windows.Forms.Padding(2, 2, 5, 2)
		Me.grpNormwerte.Name = "grpNormwerte"
		Me.grpNormwerte.Padding = New System.Windows.Forms.Padding(2)
		Me.grpNormwerte.Size = New System.Drawing.Size(447, 52)
		Me.grpNormwerte.TabIndex = 44
		Me.grpNormwerte.TabStop = False
		Me.grpNormwerte.Text = "Normwerte"
		'
		'txtTNorm
		'
		Me.txtTNorm.AcceptsReturn = True
		Me.txtTNorm.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTNorm.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTNorm.Location = New System.Drawing.Point(274, 21)
		Me.txtTNorm.MaxLength = 0
		Me.txtTNorm.Name = "txtTNorm"
		Me.txtTNorm.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTNorm.Size = New System.Drawing.Size(89, 20)
		Me.txtTNorm.TabIndex = 44
		Me.txtTNorm.Tag = "ZJAE_LR_C"
		Me.txtTNorm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtPNorm
		'
		Me.txtPNorm.AcceptsReturn = True
		Me.txtPNorm.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPNorm.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPNorm.Location = New System.Drawing.Point(78, 20)
		Me.txtPNorm.MaxLength = 0
		Me.txtPNorm.Name = "txtPNorm"
		Me.txtPNorm.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPNorm.Size = New System.Drawing.Size(89, 20)
		Me.txtPNorm.TabIndex = 44
		Me.txtPNorm.Tag = "ZJAD_LR_C"
		Me.txtPNorm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label3
		'
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(368, 20)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(37, 16)
		Me.Label3.TabIndex = 44
		Me.Label3.Text = "K"
		'
		'Label2
		'
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(228, 20)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(40, 17)
		Me.Label2.TabIndex = 45
		Me.Label2.Text = "Temp:"
		'
		'LblEinheitPNorm
		'
		Me.LblEinheitPNorm.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblEinheitPNorm.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblEinheitPNorm.Location = New System.Drawing.Point(172, 19)
		Me.LblEinheitPNorm.Name = "LblEinheitPNorm"
		Me.LblEinheitPNorm.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblEinheitPNorm.Size = New System.Drawing.Size(31, 17)
		Me.LblEinheitPNorm.TabIndex = 44
		Me.LblEinheitPNorm.Text = "bar"
		'
		'lblPNorm
		'
		Me.lblPNorm.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPNorm.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPNorm.Location = New System.Drawing.Point(5, 20)
		Me.lblPNorm.Name = "lblPNorm"
		Me.lblPNorm.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPNorm.Size = New System.Drawing.Size(38, 17)
		Me.lblPNorm.TabIndex = 36
		Me.lblPNorm.Text = "Druck:"
		'
		'grpTempPara
		'
		Me.grpTempPara.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.grpTempPara.BackColor = System.Drawing.Color.Transparent
		Me.grpTempPara.Controls.Add(Me.lbltmpGainWert)
		Me.grpTempPara.Controls.Add(Me.lblTempGain)
		Me.grpTempPara.Controls.Add(Me.lbltmpOffsetWert)
		Me.grpTempPara.Controls.Add(Me.lblTempOffset)
		Me.grpTempPara.Controls.Add(Me.txtTMax)
		Me.grpTempPara.Controls.Add(Me.txtTMin)
		Me.grpTempPara.Controls.Add(Me.txtTSensID)
		Me.grpTempPara.Controls.Add(Me.lblTSensID)
		Me.grpTempPara.Controls.Add(Me.lblTMin)
		Me.grpTempPara.Controls.Add(Me.lblTMax)
		Me.grpTempPara.Controls.Add(Me.lblAktWerteEinheitTMin)
		Me.grpTempPara.Controls.Add(Me.lblEinheitTempOffset)
		Me.grpTempPara.Controls.Add(Me.lblAktWerteEinheitTMAx)
		Me.grpTempPara.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grpTempPara.Location = New System.Drawing.Point(3, 10)
		Me.grpTempPara.Name = "grpTempPara"
		Me.grpTempPara.Padding = New System.Windows.Forms.Padding(0)
		Me.grpTempPara.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grpTempPara.Size = New System.Drawing.Size(464, 106)
		Me.grpTempPara.TabIndex = 5
		Me.grpTempPara.TabStop = False
		Me.grpTempPara.Text = "Temp-Parameter"
		'
		'lblTempGain
		'
		Me.lblTempGain.AutoSize = True
		Me.lblTempGain.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTempGain.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTempGain.Location = New System.Drawing.Point(206, 74)
		Me.lblTempGain.Name = "lblTempGain"
		Me.lblTempGain.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTempGain.Size = New System.Drawing.Size(69, 13)
		Me.lblTempGain.TabIndex = 22
		Me.lblTempGain.Text = "Skalierfaktor:"
		'
		'lblTempOffset
		'
		Me.lblTempOffset.AutoSize = True
		Me.lblTempOffset.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTempOffset.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTempOffset.Location = New System.Drawing.Point(8, 75)
		Me.lblTempOffset.Name = "lblTempOffset"
		Me.lblTempOffset.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTempOffset.Size = New System.Drawing.Size(73, 13)
		Me.lblTempOffset.TabIndex = 17
		Me.lblTempOffset.Text = "Kalibrieroffset:"
		'
		'txtTMax
		'
		Me.txtTMax.AcceptsReturn = True
		Me.txtTMax.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTMax.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTMax.Location = New System.Drawing.Point(282, 53)
		Me.txtTMax.MaxLength = 0
		Me.txtTMax.Name = "txtTMax"
		Me.txtTMax.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTMax.Size = New System.Drawing.Size(89, 20)
		Me.txtTMax.TabIndex = 10
		Me.txtTMax.Tag = "ZJCC_LR_C"
		Me.txtTMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtTMin
		'
		Me.txtTMin.AcceptsReturn = True
		Me.txtTMin.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTMin.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTMin.Location = New System.Drawing.Point(86, 48)
		Me.txtTMin.MaxLength = 0
		Me.txtTMin.Name = "txtTMin"
		Me.txtTMin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTMin.Size = New System.Drawing.Size(89, 20)
		Me.txtTMin.TabIndex = 9
		Me.txtTMin.Tag = "ZJCD_LR_C"
		Me.txtTMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtTSensID
		'
		Me.txtTSensID.AcceptsReturn = True
		Me.txtTSensID.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTSensID.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTSensID.Location = New System.Drawing.Point(86, 24)
		Me.txtTSensID.MaxLength = 0
		Me.txtTSensID.Name = "txtTSensID"
		Me.txtTSensID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTSensID.Size = New System.Drawing.Size(89, 20)
		Me.txtTSensID.TabIndex = 6
		Me.txtTSensID.Tag = "ZJCB_LR_C"
		Me.txtTSensID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblTSensID
		'
		Me.lblTSensID.AutoSize = True
		Me.lblTSensID.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTSensID.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTSensID.Location = New System.Drawing.Point(8, 27)
		Me.lblTSensID.Name = "lblTSensID"
		Me.lblTSensID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTSensID.Size = New System.Drawing.Size(57, 13)
		Me.lblTSensID.TabIndex = 19
		Me.lblTSensID.Text = "Sensor-ID:"
		'
		'lblTMin
		'
		Me.lblTMin.AutoSize = True
		Me.lblTMin.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTMin.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTMin.Location = New System.Drawing.Point(8, 52)
		Me.lblTMin.Name = "lblTMin"
		Me.lblTMin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTMin.Size = New System.Drawing.Size(37, 13)
		Me.lblTMin.TabIndex = 18
		Me.lblTMin.Text = "T-Min:"
		'
		'lblTMax
		'
		Me.lblTMax.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTMax.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTMax.Location = New System.Drawing.Point(212, 53)
		Me.lblTMax.Name = "lblTMax"
		Me.lblTMax.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTMax.Size = New System.Drawing.Size(49, 17)
		Me.lblTMax.TabIndex = 16
		Me.lblTMax.Text = "T-Max:"
		'
		'lblAktWerteEinheitTMin
		'
		Me.lblAktWerteEinheitTMin.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAktWerteEinheitTMin.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAktWerteEinheitTMin.Location = New System.Drawing.Point(179, 52)
		Me.lblAktWerteEinheitTMin.Name = "lblAktWerteEinheitTMin"
		Me.lblAktWerteEinheitTMin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAktWerteEinheitTMin.Size = New System.Drawing.Size(25, 17)
		Me.lblAktWerteEinheitTMin.TabIndex = 13
		Me.lblAktWerteEinheitTMin.Text = "° C"
		'
		'lblEinheitTempOffset
		'
		Me.lblEinheitTempOffset.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblEinheitTempOffset.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEinheitTempOffset.Location = New System.Drawing.Point(187, 75)
		Me.lblEinheitTempOffset.Name = "lblEinheitTempOffset"
		Me.lblEinheitTempOffset.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblEinheitTempOffset.Size = New System.Drawing.Size(20, 14)
		Me.lblEinheitTempOffset.TabIndex = 11
		Me.lblEinheitTempOffset.Text = "K"
		'
		'lblAktWerteEinheitTMAx
		'
		Me.lblAktWerteEinheitTMAx.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAktWerteEinheitTMAx.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAktWerteEinheitTMAx.Location = New System.Drawing.Point(378, 53)
		Me.lblAktWerteEinheitTMAx.Name = "lblAktWerteEinheitTMAx"
		Me.lblAktWerteEinheitTMAx.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAktWerteEinheitTMAx.Size = New System.Drawing.Size(70, 20)
		Me.lblAktWerteEinheitTMAx.TabIndex = 12
		Me.lblAktWerteEinheitTMAx.Text = "° C"
		'
		'pnlButton
		'
		Me.pnlButton.AutoSize = True
		Me.pnlButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.pnlButton.BackColor = System.Drawing.Color.Transparent
		Me.pnlButton.Controls.Add(Me.cmdWrite)
		Me.pnlButton.Controls.Add(Me.cmdClose)
		Me.pnlButton.Controls.Add(Me.cmdRead)
		Me.pnlButton.Location = New System.Drawing.Point(3, 425)
		Me.pnlButton.Name = "pnlButton"
		Me.pnlButton.Size = New System.Drawing.Size(462, 41)
		Me.pnlButton.TabIndex = 5
		'
		'cmdWrite
		'
		Me.cmdWrite.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdWrite.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdWrite.Location = New System.Drawing.Point(3, 4)
		Me.cmdWrite.Name = "cmdWrite"
		Me.cmdWrite.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdWrite.Size = New System.Drawing.Size(225, 25)
		Me.cmdWrite.TabIndex = 3
		Me.cmdWrite.Text = "&Speichern ins Gerät"
		Me.cmdWrite.UseVisualStyleBackColor = False
		'
		'cmdClose
		'
		Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdClose.Location = New System.Drawing.Point(234, 4)
		Me.cmdClose.Name = "cmdClose"
		Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdClose.Size = New System.Drawing.Size(225, 25)
		Me.cmdClose.TabIndex = 4
		Me.cmdClose.Text = "&Abbrechen"
		Me.cmdClose.UseVisualStyleBackColor = False
		'
		'cmdRead
		'
		Me.cmdRead.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdRead.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdRead.Location = New System.Drawing.Point(160, 13)
		Me.cmdRead.Name = "cmdRead"
		Me.cmdRead.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdRead.Size = New System.Drawing.Size(233, 25)
		Me.cmdRead.TabIndex = 2
		Me.cmdRead.Text = "&Aktualisieren"
		Me.cmdRead.UseVisualStyleBackColor = False
		Me.cmdRead.Visible = False
		'
		'frmDruckPara
		'
		Me.frmDruckPara.AutoSize = True
		Me.frmDruckPara.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.frmDruckPara.BackColor = System.Drawing.Color.Transparent
		Me.frmDruckPara.Controls.Add(Me.lblPSkalierWert)
		Me.frmDruckPara.Controls.Add(Me.lblPOffsetWert)
		Me.frmDruckPara.Controls.Add(Me.txtPMin)
		Me.frmDruckPara.Controls.Add(Me.txtPMax)
		Me.frmDruckPara.Controls.Add(Me.txtDrucksensorID)
		Me.frmDruckPara.Controls.Add(Me.lblPSkalier)
		Me.frmDruckPara.Controls.Add(Me.lblEinheitPOffset)
		Me.frmDruckPara.Controls.Add(Me.lblEinheitPMAx)
		Me.frmDruckPara.Controls.Add(Me.lblAktWerteEinheitPMin)
		Me.frmDruckPara.Controls.Add(Me.lblPMax)
		Me.frmDruckPara.Controls.Add(Me.lblPOffset)
		Me.frmDruckPara.Controls.Add(Me.lblPMin)
		Me.frmDruckPara.Controls.Add(Me.lblDrucksenorID)
		Me.frmDruckPara.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frmDruckPara.Location = New System.Drawing.Point(4, 122)
		Me.frmDruckPara.Name = "frmDruckPara"
		Me.frmDruckPara.Padding = New System.Windows.Forms.Padding(0)
		Me.frmDruckPara.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frmDruckPara.Size = New System.Drawing.Size(461, 111)
		Me.frmDruckPara.TabIndex = 20
		Me.frmDruckPara.TabStop = False
		Me.frmDruckPara.Text = "Druck-Parameter"
		'
		'txtPMin
		'
		Me.txtPMin.AcceptsReturn = True
		Me.txtPMin.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPMin.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPMin.Location = New System.Drawing.Point(87, 48)
		Me.txtPMin.MaxLength = 0
		Me.txtPMin.Name = "txtPMin"
		Me.txtPMin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPMin.Size = New System.Drawing.Size(89, 20)
		Me.txtPMin.TabIndex = 24
		Me.txtPMin.Tag = "ZJBD_LR_C"
		Me.txtPMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtPMax
		'
		Me.txtPMax.AcceptsReturn = True
		Me.txtPMax.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPMax.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPMax.Location = New System.Drawing.Point(282, 47)
		Me.txtPMax.MaxLength = 0
		Me.txtPMax.Name = "txtPMax"
		Me.txtPMax.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPMax.Size = New System.Drawing.Size(89, 20)
		Me.txtPMax.TabIndex = 23
		Me.txtPMax.Tag = "ZJBC_LR_C"
		Me.txtPMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtDrucksensorID
		'
		Me.txtDrucksensorID.AcceptsReturn = True
		Me.txtDrucksensorID.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDrucksensorID.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDrucksensorID.Location = New System.Drawing.Point(87, 24)
		Me.txtDrucksensorID.MaxLength = 0
		Me.txtDrucksensorID.Name = "txtDrucksensorID"
		Me.txtDrucksensorID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDrucksensorID.Size = New System.Drawing.Size(89, 20)
		Me.txtDrucksensorID.TabIndex = 22
		Me.txtDrucksensorID.Tag = "ZJBB_LR_C"
		Me.txtDrucksensorID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblPSkalier
		'
		Me.lblPSkalier.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPSkalier.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPSkalier.Location = New System.Drawing.Point(212, 77)
		Me.lblPSkalier.Name = "lblPSkalier"
		Me.lblPSkalier.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPSkalier.Size = New System.Drawing.Size(73, 21)
		Me.lblPSkalier.TabIndex = 32
		Me.lblPSkalier.Text = "Skalierfaktor:"
		'
		'lblEinheitPOffset
		'
		Me.lblEinheitPOffset.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblEinheitPOffset.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEinheitPOffset.Location = New System.Drawing.Point(183, 76)
		Me.lblEinheitPOffset.Name = "lblEinheitPOffset"
		Me.lblEinheitPOffset.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblEinheitPOffset.Size = New System.Drawing.Size(33, 17)
		Me.lblEinheitPOffset.TabIndex = 31
		Me.lblEinheitPOffset.Text = "bar"
		'
		'lblEinheitPMAx
		'
		Me.lblEinheitPMAx.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblEinheitPMAx.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEinheitPMAx.Location = New System.Drawing.Point(378, 48)
		Me.lblEinheitPMAx.Name = "lblEinheitPMAx"
		Me.lblEinheitPMAx.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblEinheitPMAx.Size = New System.Drawing.Size(80, 23)
		Me.lblEinheitPMAx.TabIndex = 30
		Me.lblEinheitPMAx.Text = "bar"
		'
		'lblAktWerteEinheitPMin
		'
		Me.lblAktWerteEinheitPMin.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAktWerteEinheitPMin.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAktWerteEinheitPMin.Location = New System.Drawing.Point(183, 52)
		Me.lblAktWerteEinheitPMin.Name = "lblAktWerteEinheitPMin"
		Me.lblAktWerteEinheitPMin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAktWerteEinheitPMin.Size = New System.Drawing.Size(28, 16)
		Me.lblAktWerteEinheitPMin.TabIndex = 29
		Me.lblAktWerteEinheitPMin.Text = "bar"
		'
		'lblPMax
		'
		Me.lblPMax.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPMax.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPMax.Location = New System.Drawing.Point(212, 52)
		Me.lblPMax.Name = "lblPMax"
		Me.lblPMax.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPMax.Size = New System.Drawing.Size(49, 17)
		Me.lblPMax.TabIndex = 28
		Me.lblPMax.Text = "P-Max:"
		'
		'lblPOffset
		'
		Me.lblPOffset.AutoSize = True
		Me.lblPOffset.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPOffset.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPOffset.Location = New System.Drawing.Point(8, 75)
		Me.lblPOffset.Name = "lblPOffset"
		Me.lblPOffset.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPOffset.Size = New System.Drawing.Size(73, 13)
		Me.lblPOffset.TabIndex = 27
		Me.lblPOffset.Text = "Kalibrieroffset:"
		'
		'lblPMin
		'
		Me.lblPMin.AutoSize = True
		Me.lblPMin.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPMin.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPMin.Location = New System.Drawing.Point(8, 48)
		Me.lblPMin.Name = "lblPMin"
		Me.lblPMin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPMin.Size = New System.Drawing.Size(37, 13)
		Me.lblPMin.TabIndex = 26
		Me.lblPMin.Text = "P-Min:"
		'
		'lblDrucksenorID
		'
		Me.lblDrucksenorID.AutoSize = True
		Me.lblDrucksenorID.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDrucksenorID.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDrucksenorID.Location = New System.Drawing.Point(8, 24)
		Me.lblDrucksenorID.Name = "lblDrucksenorID"
		Me.lblDrucksenorID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDrucksenorID.Size = New System.Drawing.Size(57, 13)
		Me.lblDrucksenorID.TabIndex = 21
		Me.lblDrucksenorID.Text = "Sensor-ID:"
		'
		'frmConvertPar
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.AutoSize = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(574, 531)
		Me.Controls.Add(Me.grpUmwertung)
		Me.Controls.Add(Me.frmDruckPara)
		Me.Controls.Add(Me.grpTempPara)
		Me.Controls.Add(Me.pnlButton)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(-1, 18)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmConvertPar"
		Me.Padding = New System.Windows.Forms.Padding(5)
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "Parameter Sensoren/Umwertung"
		Me.grpUmwertung.ResumeLayout(False)
		Me.grpErsatzwerte.ResumeLayout(False)
		Me.grpErsatzwerte.PerformLayout()
		Me.grpNormwerte.ResumeLayout(False)
		Me.grpNormwerte.PerformLayout()
		Me.grpTempPara.ResumeLayout(False)
		Me.grpTempPara.PerformLayout()
		Me.pnlButton.ResumeLayout(False)
		Me.frmDruckPara.ResumeLayout(False)
		Me.frmDruckPara.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents pnlButton As System.Windows.Forms.Panel
	Friend WithEvents grpNormwerte As System.Windows.Forms.GroupBox
	Friend WithEvents grpErsatzwerte As System.Windows.Forms.GroupBox
	Public WithEvents lblTErsatz As System.Windows.Forms.Label
	Public WithEvents lblAktWerteEinheitTErsatz As System.Windows.Forms.Label
	Public WithEvents txtTNorm As System.Windows.Forms.TextBox
	Public WithEvents txtPNorm As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents LblEinheitPNorm As System.Windows.Forms.Label
	Public WithEvents lblPNorm As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents lblHoNErsatz As System.Windows.Forms.Label
	Public WithEvents txtHoNErsatz As System.Windows.Forms.TextBox
	Private WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents lbltmpOffsetWert As System.Windows.Forms.Label
    Public WithEvents lblPSkalierWert As Windows.Forms.Label
    Public WithEvents lblPOffsetWert As Windows.Forms.Label
    Public WithEvents lbltmpGainWert As Windows.Forms.Label
    Public WithEvents lblTempGain As Windows.Forms.Label
#End Region
End Class
