Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmTransfer
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		Me.MdiParent = mdiTDSModul
		mdiTDSModul.Show
	End Sub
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
	Public WithEvents Amtsholung As System.Windows.Forms.TextBox
	Public WithEvents ModemSchnittstelle As System.Windows.Forms.ComboBox
	Public WithEvents Modeminit1 As System.Windows.Forms.TextBox
	Public WithEvents OptModemInit1 As System.Windows.Forms.RadioButton
	Public WithEvents Modeminit2 As System.Windows.Forms.TextBox
	Public WithEvents OptModemInit2 As System.Windows.Forms.RadioButton
	Public WithEvents OptTonwahl As System.Windows.Forms.RadioButton
	Public WithEvents OptPulsWahl As System.Windows.Forms.RadioButton
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents ModemBaudrate As System.Windows.Forms.ComboBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents cmdTransferOK As System.Windows.Forms.Button
    Public WithEvents cmdTransferCancel As System.Windows.Forms.Button
    Public WithEvents chkBluetooth As System.Windows.Forms.CheckBox
    Public WithEvents cboProtokoll As System.Windows.Forms.ComboBox
    Public WithEvents Schnittstelle As System.Windows.Forms.ComboBox
    Public WithEvents Baudrate As System.Windows.Forms.ComboBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents lblVC2ModulInterface As System.Windows.Forms.Label
    Public WithEvents lblVC2ModulTransferBaudrate As System.Windows.Forms.Label
    Public WithEvents cntVC2Modul As System.Windows.Forms.GroupBox
    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
    'Sie kann mit dem Windows Form-Designer modifiziert werden.
    'Die Prozedur darf nicht mit dem Code-Editor modifiziert werden.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTransfer))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Frame4 = New System.Windows.Forms.GroupBox
		Me.Panel3 = New System.Windows.Forms.Panel
		Me.Panel13 = New System.Windows.Forms.Panel
		Me.Amtsholung = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.Panel12 = New System.Windows.Forms.Panel
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me.OptPulsWahl = New System.Windows.Forms.RadioButton
		Me.OptTonwahl = New System.Windows.Forms.RadioButton
		Me.Label1 = New System.Windows.Forms.Label
		Me.Panel11 = New System.Windows.Forms.Panel
		Me.Modeminit2 = New System.Windows.Forms.TextBox
		Me.OptModemInit2 = New System.Windows.Forms.RadioButton
		Me.Panel10 = New System.Windows.Forms.Panel
		Me.Modeminit1 = New System.Windows.Forms.TextBox
		Me.OptModemInit1 = New System.Windows.Forms.RadioButton
		Me.Panel9 = New System.Windows.Forms.Panel
		Me.ModemBaudrate = New System.Windows.Forms.ComboBox
		Me.Label6 = New System.Windows.Forms.Label
		Me.Panel8 = New System.Windows.Forms.Panel
		Me.ModemSchnittstelle = New System.Windows.Forms.ComboBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.cmdTransferOK = New System.Windows.Forms.Button
		Me.cmdTransferCancel = New System.Windows.Forms.Button
		Me.cntVC2Modul = New System.Windows.Forms.GroupBox
		Me.Panel2 = New System.Windows.Forms.Panel
		Me.Panel7 = New System.Windows.Forms.Panel
		Me.Label7 = New System.Windows.Forms.Label
		Me.cboProtokoll = New System.Windows.Forms.ComboBox
		Me.Panel6 = New System.Windows.Forms.Panel
		Me.lblVC2ModulTransferBaudrate = New System.Windows.Forms.Label
		Me.Baudrate = New System.Windows.Forms.ComboBox
		Me.Panel4 = New System.Windows.Forms.Panel
		Me.chkBluetooth = New System.Windows.Forms.CheckBox
		Me.Panel5 = New System.Windows.Forms.Panel
		Me.lblVC2ModulInterface = New System.Windows.Forms.Label
		Me.Schnittstelle = New System.Windows.Forms.ComboBox
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.Frame4.SuspendLayout()
		Me.Panel3.SuspendLayout()
		Me.Panel13.SuspendLayout()
		Me.Panel12.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.Panel11.SuspendLayout()
		Me.Panel10.SuspendLayout()
		Me.Panel9.SuspendLayout()
		Me.Panel8.SuspendLayout()
		Me.cntVC2Modul.SuspendLayout()
		Me.Panel2.SuspendLayout()
		Me.Panel7.SuspendLayout()
		Me.Panel6.SuspendLayout()
		Me.Panel4.SuspendLayout()
		Me.Panel5.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.SuspendLayout()
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.Color.Transparent
		Me.Frame4.Controls.Add(Me.Panel3)
		Me.Frame4.Dock = System.Windows.Forms.DockStyle.Right
		Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame4.Location = New System.Drawing.Point(259, 10)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.Padding = New System.Windows.Forms.Padding(5)
		Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame4.Size = New System.Drawing.Size(360, 236)
		Me.Frame4.TabIndex = 7
		Me.Frame4.TabStop = False
		Me.Frame4.Tag = "CLR"
		Me.Frame4.Text = "Modem-Schnittstelle"
		'
		'Panel3
		'
		Me.Panel3.Controls.Add(Me.Panel13)
		Me.Panel3.Controls.Add(Me.Panel12)
		Me.Panel3.Controls.Add(Me.Panel11)
		Me.Panel3.Controls.Add(Me.Panel10)
		Me.Panel3.Controls.Add(Me.Panel9)
		Me.Panel3.Controls.Add(Me.Panel8)
		Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Panel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Panel3.Location = New System.Drawing.Point(5, 21)
		Me.Panel3.Name = "Panel3"
		Me.Panel3.Size = New System.Drawing.Size(350, 210)
		Me.Panel3.TabIndex = 26
		'
		'Panel13
		'
		Me.Panel13.Controls.Add(Me.Amtsholung)
		Me.Panel13.Controls.Add(Me.Label2)
		Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel13.Location = New System.Drawing.Point(0, 170)
		Me.Panel13.Name = "Panel13"
		Me.Panel13.Padding = New System.Windows.Forms.Padding(5)
		Me.Panel13.Size = New System.Drawing.Size(350, 30)
		Me.Panel13.TabIndex = 34
		'
		'Amtsholung
		'
		Me.Amtsholung.AcceptsReturn = True
		Me.Amtsholung.BackColor = System.Drawing.SystemColors.Window
		Me.Amtsholung.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Amtsholung.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Amtsholung.Location = New System.Drawing.Point(175, 3)
		Me.Amtsholung.MaxLength = 0
		Me.Amtsholung.Name = "Amtsholung"
		Me.Amtsholung.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Amtsholung.Size = New System.Drawing.Size(105, 21)
		Me.Amtsholung.TabIndex = 21
		'
		'Label2
		'
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(5, 5)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(140, 17)
		Me.Label2.TabIndex = 20
		Me.Label2.Tag = "CLR"
		Me.Label2.Text = "Amtsholung:"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Panel12
		'
		Me.Panel12.Controls.Add(Me.Frame3)
		Me.Panel12.Controls.Add(Me.Label1)
		Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel12.Location = New System.Drawing.Point(0, 120)
		Me.Panel12.Name = "Panel12"
		Me.Panel12.Padding = New System.Windows.Forms.Padding(5)
		Me.Panel12.Size = New System.Drawing.Size(350, 50)
		Me.Panel12.TabIndex = 33
		'
		'Frame3
		'
		Me.Frame3.Controls.Add(Me.OptPulsWahl)
		Me.Frame3.Controls.Add(Me.OptTonwahl)
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(175, 1)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Padding = New System.Windows.Forms.Padding(5, 0, 5, 5)
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(120, 41)
		Me.Frame3.TabIndex = 11
		Me.Frame3.TabStop = False
		'
		'OptPulsWahl
		'
		Me.OptPulsWahl.AutoSize = True
		Me.OptPulsWahl.Cursor = System.Windows.Forms.Cursors.Default
		Me.OptPulsWahl.Dock = System.Windows.Forms.DockStyle.Left
		Me.OptPulsWahl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OptPulsWahl.Location = New System.Drawing.Point(56, 14)
		Me.OptPulsWahl.Name = "OptPulsWahl"
		Me.OptPulsWahl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OptPulsWahl.Size = New System.Drawing.Size(49, 22)
		Me.OptPulsWahl.TabIndex = 12
		Me.OptPulsWahl.TabStop = True
		Me.OptPulsWahl.Text = "Puls"
		Me.OptPulsWahl.UseVisualStyleBackColor = False
		'
		'OptTonwahl
		'
		Me.OptTonwahl.AutoSize = True
		Me.OptTonwahl.Cursor = System.Windows.Forms.Cursors.Default
		Me.OptTonwahl.Dock = System.Windows.Forms.DockStyle.Left
		Me.OptTonwahl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OptTonwahl.Location = New System.Drawing.Point(5, 14)
		Me.OptTonwahl.Name = "OptTonwahl"
		Me.OptTonwahl.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
		Me.OptTonwahl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OptTonwahl.Size = New System.Drawing.Size(51, 22)
		Me.OptTonwahl.TabIndex = 13
		Me.OptTonwahl.TabStop = True
		Me.OptTonwahl.Text = "Ton"
		Me.OptTonwahl.UseVisualStyleBackColor = False
		'
		'Label1
		'
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(5, 16)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(140, 17)
		Me.Label1.TabIndex = 18
		Me.Label1.Tag = "CLR"
		Me.Label1.Text = "Wahlverfahren:"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Panel11
		'
		Me.Panel11.Controls.Add(Me.Modeminit2)
		Me.Panel11.Controls.Add(Me.OptModemInit2)
		Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel11.Location = New System.Drawing.Point(0, 90)
		Me.Panel11.Name = "Panel11"
		Me.Panel11.Padding = New System.Windows.Forms.Padding(5)
		Me.Panel11.Size = New System.Drawing.Size(350, 30)
		Me.Panel11.TabIndex = 32
		'
		'Modeminit2
		'
		Me.Modeminit2.AcceptsReturn = True
		Me.Modeminit2.BackColor = System.Drawing.SystemColors.Window
		Me.Modeminit2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Modeminit2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Modeminit2.Location = New System.Drawing.Point(175, 3)
		Me.Modeminit2.MaxLength = 0
		Me.Modeminit2.Name = "Modeminit2"
		Me.Modeminit2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Modeminit2.Size = New System.Drawing.Size(160, 21)
		Me.Modeminit2.TabIndex = 15
		'
		'OptModemInit2
		'
		Me.OptModemInit2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.OptModemInit2.Cursor = System.Windows.Forms.Cursors.Default
		Me.OptModemInit2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OptModemInit2.Location = New System.Drawing.Point(5, 2)
		Me.OptModemInit2.Name = "OptModemInit2"
		Me.OptModemInit2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OptModemInit2.Size = New System.Drawing.Size(160, 25)
		Me.OptModemInit2.TabIndex = 14
		Me.OptModemInit2.TabStop = True
		Me.OptModemInit2.Text = "Modeminitialsierung 2:"
		Me.OptModemInit2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.OptModemInit2.UseVisualStyleBackColor = False
		'
		'Panel10
		'
		Me.Panel10.Controls.Add(Me.Modeminit1)
		Me.Panel10.Controls.Add(Me.OptModemInit1)
		Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel10.Location = New System.Drawing.Point(0, 60)
		Me.Panel10.Name = "Panel10"
		Me.Panel10.Padding = New System.Windows.Forms.Padding(5)
		Me.Panel10.Size = New System.Drawing.Size(350, 30)
		Me.Panel10.TabIndex = 31
		'
		'Modeminit1
		'
		Me.Modeminit1.AcceptsReturn = True
		Me.Modeminit1.BackColor = System.Drawing.SystemColors.Window
		Me.Modeminit1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Modeminit1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Modeminit1.Location = New System.Drawing.Point(175, 3)
		Me.Modeminit1.MaxLength = 0
		Me.Modeminit1.Name = "Modeminit1"
		Me.Modeminit1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Modeminit1.Size = New System.Drawing.Size(160, 21)
		Me.Modeminit1.TabIndex = 17
		Me.Modeminit1.Text = "X3"
		'
		'OptModemInit1
		'
		Me.OptModemInit1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.OptModemInit1.Cursor = System.Windows.Forms.Cursors.Default
		Me.OptModemInit1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OptModemInit1.Location = New System.Drawing.Point(5, 2)
		Me.OptModemInit1.Name = "OptModemInit1"
		Me.OptModemInit1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OptModemInit1.Size = New System.Drawing.Size(160, 25)
		Me.OptModemInit1.TabIndex = 16
		Me.OptModemInit1.TabStop = True
		Me.OptModemInit1.Text = "Modeminitialsierung 1:"
		Me.OptModemInit1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.OptModemInit1.UseVisualStyleBackColor = False
		'
		'Panel9
		'
		Me.Panel9.Controls.Add(Me.ModemBaudrate)
		Me.Panel9.Controls.Add(Me.Label6)
		Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel9.Location = New System.Drawing.Point(0, 30)
		Me.Panel9.Name = "Panel9"
		Me.Panel9.Padding = New System.Windows.Forms.Padding(5)
		Me.Panel9.Size = New System.Drawing.Size(350, 30)
		Me.Panel9.TabIndex = 30
		'
		'ModemBaudrate
		'
		Me.ModemBaudrate.Cursor = System.Windows.Forms.Cursors.Default
		Me.ModemBaudrate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ModemBaudrate.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ModemBaudrate.Location = New System.Drawing.Point(175, 3)
		Me.ModemBaudrate.Name = "ModemBaudrate"
		Me.ModemBaudrate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ModemBaudrate.Size = New System.Drawing.Size(100, 23)
		Me.ModemBaudrate.TabIndex = 8
		Me.ModemBaudrate.Tag = "CLRH"
		'
		'Label6
		'
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(5, 5)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(140, 17)
		Me.Label6.TabIndex = 10
		Me.Label6.Tag = "CLR"
		Me.Label6.Text = "Übertragungsrate:"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Panel8
		'
		Me.Panel8.Controls.Add(Me.ModemSchnittstelle)
		Me.Panel8.Controls.Add(Me.Label5)
		Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel8.Location = New System.Drawing.Point(0, 0)
		Me.Panel8.Name = "Panel8"
		Me.Panel8.Padding = New System.Windows.Forms.Padding(5)
		Me.Panel8.Size = New System.Drawing.Size(350, 30)
		Me.Panel8.TabIndex = 29
		'
		'ModemSchnittstelle
		'
		Me.ModemSchnittstelle.Cursor = System.Windows.Forms.Cursors.Default
		Me.ModemSchnittstelle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ModemSchnittstelle.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ModemSchnittstelle.Location = New System.Drawing.Point(175, 3)
		Me.ModemSchnittstelle.Name = "ModemSchnittstelle"
		Me.ModemSchnittstelle.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ModemSchnittstelle.Size = New System.Drawing.Size(100, 23)
		Me.ModemSchnittstelle.TabIndex = 19
		Me.ModemSchnittstelle.Tag = "CLRH"
		'
		'Label5
		'
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(5, 5)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(140, 17)
		Me.Label5.TabIndex = 9
		Me.Label5.Tag = "CLR"
		Me.Label5.Text = "Schnittstelle:"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'cmdTransferOK
		'
		Me.cmdTransferOK.BackColor = System.Drawing.Color.Transparent
		Me.cmdTransferOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdTransferOK.Dock = System.Windows.Forms.DockStyle.Left
		Me.cmdTransferOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTransferOK.Location = New System.Drawing.Point(0, 10)
		Me.cmdTransferOK.Name = "cmdTransferOK"
		Me.cmdTransferOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdTransferOK.Size = New System.Drawing.Size(295, 30)
		Me.cmdTransferOK.TabIndex = 6
		Me.cmdTransferOK.Tag = "CLR"
		Me.cmdTransferOK.Text = "&OK"
		Me.cmdTransferOK.UseVisualStyleBackColor = False
		'
		'cmdTransferCancel
		'
		Me.cmdTransferCancel.BackColor = System.Drawing.Color.Transparent
		Me.cmdTransferCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdTransferCancel.Dock = System.Windows.Forms.DockStyle.Right
		Me.cmdTransferCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTransferCancel.Location = New System.Drawing.Point(314, 10)
		Me.cmdTransferCancel.Name = "cmdTransferCancel"
		Me.cmdTransferCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdTransferCancel.Size = New System.Drawing.Size(295, 30)
		Me.cmdTransferCancel.TabIndex = 5
		Me.cmdTransferCancel.Tag = "CLR"
		Me.cmdTransferCancel.Text = "&Abbrechen"
		Me.cmdTransferCancel.UseVisualStyleBackColor = False
		'
		'cntVC2Modul
		'
		Me.cntVC2Modul.BackColor = System.Drawing.Color.Transparent
		Me.cntVC2Modul.Controls.Add(Me.Panel2)
		Me.cntVC2Modul.Dock = System.Windows.Forms.DockStyle.Left
		Me.cntVC2Modul.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cntVC2Modul.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cntVC2Modul.Location = New System.Drawing.Point(10, 10)
		Me.cntVC2Modul.Name = "cntVC2Modul"
		Me.cntVC2Modul.Padding = New System.Windows.Forms.Padding(0)
		Me.cntVC2Modul.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cntVC2Modul.Size = New System.Drawing.Size(235, 236)
		Me.cntVC2Modul.TabIndex = 0
		Me.cntVC2Modul.TabStop = False
		Me.cntVC2Modul.Tag = "CLR"
		Me.cntVC2Modul.Text = "PC-Schnittstelle"
		'
		'Panel2
		'
		Me.Panel2.Controls.Add(Me.Panel7)
		Me.Panel2.Controls.Add(Me.Panel6)
		Me.Panel2.Controls.Add(Me.Panel4)
		Me.Panel2.Controls.Add(Me.Panel5)
		Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Panel2.Location = New System.Drawing.Point(0, 16)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
		Me.Panel2.Size = New System.Drawing.Size(235, 220)
		Me.Panel2.TabIndex = 25
		'
		'Panel7
		'
		Me.Panel7.Controls.Add(Me.Label7)
		Me.Panel7.Controls.Add(Me.cboProtokoll)
		Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel7.Location = New System.Drawing.Point(5, 99)
		Me.Panel7.Name = "Panel7"
		Me.Panel7.Padding = New System.Windows.Forms.Padding(5)
		Me.Panel7.Size = New System.Drawing.Size(225, 32)
		Me.Panel7.TabIndex = 28
		'
		'Label7
		'
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(5, 5)
		Me.Label7.Name = "Label7"
		Me.Label7.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(115, 22)
		Me.Label7.TabIndex = 23
		Me.Label7.Tag = "CLR"
		Me.Label7.Text = "Protokoll:"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cboProtokoll
		'
		Me.cboProtokoll.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboProtokoll.Dock = System.Windows.Forms.DockStyle.Right
		Me.cboProtokoll.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboProtokoll.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboProtokoll.Items.AddRange(New Object() {"variabel", "fix"})
		Me.cboProtokoll.Location = New System.Drawing.Point(120, 5)
		Me.cboProtokoll.Name = "cboProtokoll"
		Me.cboProtokoll.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboProtokoll.Size = New System.Drawing.Size(100, 23)
		Me.cboProtokoll.TabIndex = 22
		Me.cboProtokoll.Tag = "CLRH"
		'
		'Panel6
		'
		Me.Panel6.Controls.Add(Me.lblVC2ModulTransferBaudrate)
		Me.Panel6.Controls.Add(Me.Baudrate)
		Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel6.Location = New System.Drawing.Point(5, 67)
		Me.Panel6.Name = "Panel6"
		Me.Panel6.Padding = New System.Windows.Forms.Padding(5)
		Me.Panel6.Size = New System.Drawing.Size(225, 32)
		Me.Panel6.TabIndex = 27
		'
		'lblVC2ModulTransferBaudrate
		'
		Me.lblVC2ModulTransferBaudrate.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblVC2ModulTransferBaudrate.Dock = System.Windows.Forms.DockStyle.Fill
		Me.lblVC2ModulTransferBaudrate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblVC2ModulTransferBaudrate.Location = New System.Drawing.Point(5, 5)
		Me.lblVC2ModulTransferBaudrate.Name = "lblVC2ModulTransferBaudrate"
		Me.lblVC2ModulTransferBaudrate.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
		Me.lblVC2ModulTransferBaudrate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblVC2ModulTransferBaudrate.Size = New System.Drawing.Size(115, 22)
		Me.lblVC2ModulTransferBaudrate.TabIndex = 3
		Me.lblVC2ModulTransferBaudrate.Tag = "CLR"
		Me.lblVC2ModulTransferBaudrate.Text = "Übertragungsrate:"
		Me.lblVC2ModulTransferBaudrate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Baudrate
		'
		Me.Baudrate.Cursor = System.Windows.Forms.Cursors.Default
		Me.Baudrate.Dock = System.Windows.Forms.DockStyle.Right
		Me.Baudrate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.Baudrate.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Baudrate.Location = New System.Drawing.Point(120, 5)
		Me.Baudrate.Name = "Baudrate"
		Me.Baudrate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Baudrate.Size = New System.Drawing.Size(100, 23)
		Me.Baudrate.TabIndex = 1
		Me.Baudrate.Tag = "CLRH"
		'
		'Panel4
		'
		Me.Panel4.Controls.Add(Me.chkBluetooth)
		Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel4.Location = New System.Drawing.Point(5, 37)
		Me.Panel4.Name = "Panel4"
		Me.Panel4.Padding = New System.Windows.Forms.Padding(5)
		Me.Panel4.Size = New System.Drawing.Size(225, 30)
		Me.Panel4.TabIndex = 25
		'
		'chkBluetooth
		'
		Me.chkBluetooth.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkBluetooth.Dock = System.Windows.Forms.DockStyle.Fill
		Me.chkBluetooth.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkBluetooth.Location = New System.Drawing.Point(5, 5)
		Me.chkBluetooth.Name = "chkBluetooth"
		Me.chkBluetooth.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.chkBluetooth.Size = New System.Drawing.Size(215, 20)
		Me.chkBluetooth.TabIndex = 24
		Me.chkBluetooth.Text = "Bluetooth Optokopf K01 Blue"
		Me.chkBluetooth.UseVisualStyleBackColor = False
		'
		'Panel5
		'
		Me.Panel5.Controls.Add(Me.lblVC2ModulInterface)
		Me.Panel5.Controls.Add(Me.Schnittstelle)
		Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel5.Location = New System.Drawing.Point(5, 5)
		Me.Panel5.Name = "Panel5"
		Me.Panel5.Padding = New System.Windows.Forms.Padding(5)
		Me.Panel5.Size = New System.Drawing.Size(225, 32)
		Me.Panel5.TabIndex = 26
		'
		'lblVC2ModulInterface
		'
		Me.lblVC2ModulInterface.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblVC2ModulInterface.Dock = System.Windows.Forms.DockStyle.Fill
		Me.lblVC2ModulInterface.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblVC2ModulInterface.Location = New System.Drawing.Point(5, 5)
		Me.lblVC2ModulInterface.Name = "lblVC2ModulInterface"
		Me.lblVC2ModulInterface.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
		Me.lblVC2ModulInterface.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblVC2ModulInterface.Size = New System.Drawing.Size(115, 22)
		Me.lblVC2ModulInterface.TabIndex = 4
		Me.lblVC2ModulInterface.Tag = "CLR"
		Me.lblVC2ModulInterface.Text = "Schnittstelle:"
		Me.lblVC2ModulInterface.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Schnittstelle
		'
		Me.Schnittstelle.Cursor = System.Windows.Forms.Cursors.Default
		Me.Schnittstelle.Dock = System.Windows.Forms.DockStyle.Right
		Me.Schnittstelle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.Schnittstelle.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Schnittstelle.Location = New System.Drawing.Point(120, 5)
		Me.Schnittstelle.Name = "Schnittstelle"
		Me.Schnittstelle.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Schnittstelle.Size = New System.Drawing.Size(100, 23)
		Me.Schnittstelle.TabIndex = 2
		Me.Schnittstelle.Tag = "CLRH"
		'
		'Panel1
		'
		Me.Panel1.BackColor = System.Drawing.Color.Transparent
		Me.Panel1.Controls.Add(Me.cmdTransferCancel)
		Me.Panel1.Controls.Add(Me.cmdTransferOK)
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.Panel1.Location = New System.Drawing.Point(10, 246)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
		Me.Panel1.Size = New System.Drawing.Size(609, 40)
		Me.Panel1.TabIndex = 8
		'
		'frmTransfer
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(629, 296)
		Me.Controls.Add(Me.Frame4)
		Me.Controls.Add(Me.cntVC2Modul)
		Me.Controls.Add(Me.Panel1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MaximumSize = New System.Drawing.Size(645, 335)
		Me.MinimizeBox = False
		Me.MinimumSize = New System.Drawing.Size(645, 335)
		Me.Name = "frmTransfer"
		Me.Padding = New System.Windows.Forms.Padding(10)
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "Schnittstellen"
		Me.Frame4.ResumeLayout(False)
		Me.Panel3.ResumeLayout(False)
		Me.Panel13.ResumeLayout(False)
		Me.Panel13.PerformLayout()
		Me.Panel12.ResumeLayout(False)
		Me.Frame3.ResumeLayout(False)
		Me.Frame3.PerformLayout()
		Me.Panel11.ResumeLayout(False)
		Me.Panel11.PerformLayout()
		Me.Panel10.ResumeLayout(False)
		Me.Panel10.PerformLayout()
		Me.Panel9.ResumeLayout(False)
		Me.Panel8.ResumeLayout(False)
		Me.cntVC2Modul.ResumeLayout(False)
		Me.Panel2.ResumeLayout(False)
		Me.Panel7.ResumeLayout(False)
		Me.Panel6.ResumeLayout(False)
		Me.Panel4.ResumeLayout(False)
		Me.Panel5.ResumeLayout(False)
		Me.Panel1.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
#End Region
End Class
