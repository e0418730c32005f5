<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModem
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
        MdiParent = mdiTDSModul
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
	Public WithEvents Telefonnummer As System.Windows.Forms.TextBox
    Public WithEvents chkSSU As System.Windows.Forms.CheckBox
    Public WithEvents cboSSUKanal As System.Windows.Forms.ComboBox
    Public WithEvents ModemBaudrate As System.Windows.Forms.ComboBox
	Public WithEvents OptPulsWahl As System.Windows.Forms.RadioButton
	Public WithEvents Modeminit2 As System.Windows.Forms.TextBox
	Public WithEvents OptModemInit1 As System.Windows.Forms.RadioButton
	Public WithEvents Modeminit1 As System.Windows.Forms.TextBox
	Public WithEvents ModemSchnittstelle As System.Windows.Forms.ComboBox
	Public WithEvents Amtsholung As System.Windows.Forms.TextBox
    Public WithEvents lblKanal As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents DFUAbbrechen As System.Windows.Forms.Button
    Private WithEvents lAbrufnummer As System.Windows.Forms.Label
    Private WithEvents frmAbrufnummer As System.Windows.Forms.GroupBox
    Private WithEvents frmModemschnittstelle As System.Windows.Forms.GroupBox
    Private WithEvents Panel1 As System.Windows.Forms.Panel
    Private WithEvents Panel2 As System.Windows.Forms.Panel
    Private WithEvents Frame3 As System.Windows.Forms.GroupBox
    Private WithEvents OptModemInit2 As System.Windows.Forms.RadioButton
    Public WithEvents Auflegen As System.Windows.Forms.Button
    Public WithEvents Anrufen As System.Windows.Forms.Button
    Public WithEvents MoteKunden As System.Windows.Forms.Button
    Public WithEvents OptTonwahl As System.Windows.Forms.RadioButton

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmModem))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.frmAbrufnummer = New System.Windows.Forms.GroupBox()
        Me.Telefonnummer = New System.Windows.Forms.TextBox()
        Me.lAbrufnummer = New System.Windows.Forms.Label()
        Me.frmModemschnittstelle = New System.Windows.Forms.GroupBox()
        Me.chkSSU = New System.Windows.Forms.CheckBox()
        Me.cboSSUKanal = New System.Windows.Forms.ComboBox()
        Me.ModemBaudrate = New System.Windows.Forms.ComboBox()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.OptPulsWahl = New System.Windows.Forms.RadioButton()
        Me.OptTonwahl = New System.Windows.Forms.RadioButton()
        Me.OptModemInit2 = New System.Windows.Forms.RadioButton()
        Me.Modeminit2 = New System.Windows.Forms.TextBox()
        Me.OptModemInit1 = New System.Windows.Forms.RadioButton()
        Me.Modeminit1 = New System.Windows.Forms.TextBox()
        Me.ModemSchnittstelle = New System.Windows.Forms.ComboBox()
        Me.Amtsholung = New System.Windows.Forms.TextBox()
        Me.lblKanal = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Auflegen = New System.Windows.Forms.Button()
        Me.Anrufen = New System.Windows.Forms.Button()
        Me.MoteKunden = New System.Windows.Forms.Button()
        Me.DFUAbbrechen = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.frmAbrufnummer.SuspendLayout()
        Me.frmModemschnittstelle.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'frmAbrufnummer
        '
        Me.frmAbrufnummer.BackColor = System.Drawing.Color.Transparent
        Me.frmAbrufnummer.Controls.Add(Me.Telefonnummer)
        Me.frmAbrufnummer.Controls.Add(Me.lAbrufnummer)
        Me.frmAbrufnummer.Dock = System.Windows.Forms.DockStyle.Top
        Me.frmAbrufnummer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmAbrufnummer.Location = New System.Drawing.Point(10, 10)
        Me.frmAbrufnummer.Name = "frmAbrufnummer"
        Me.frmAbrufnummer.Size = New System.Drawing.Size(364, 57)
        Me.frmAbrufnummer.TabIndex = 20
        Me.frmAbrufnummer.TabStop = False
        '
        'Telefonnummer
        '
        Me.Telefonnummer.AcceptsReturn = True
        Me.Telefonnummer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Telefonnummer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Telefonnummer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Telefonnummer.Location = New System.Drawing.Point(237, 24)
        Me.Telefonnummer.MaxLength = 0
        Me.Telefonnummer.Name = "Telefonnummer"
        Me.Telefonnummer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Telefonnummer.Size = New System.Drawing.Size(120, 20)
        Me.Telefonnummer.TabIndex = 9
        '
        'lAbrufnummer
        '
        Me.lAbrufnummer.Location = New System.Drawing.Point(5, 24)
        Me.lAbrufnummer.Name = "lAbrufnummer"
        Me.lAbrufnummer.Size = New System.Drawing.Size(140, 17)
        Me.lAbrufnummer.TabIndex = 21
        Me.lAbrufnummer.Tag = "CLR"
        Me.lAbrufnummer.Text = "Telefonnummer"
        '
        'frmModemschnittstelle
        '
        Me.frmModemschnittstelle.BackColor = System.Drawing.Color.Transparent
        Me.frmModemschnittstelle.Controls.Add(Me.chkSSU)
        Me.frmModemschnittstelle.Controls.Add(Me.cboSSUKanal)
        Me.frmModemschnittstelle.Controls.Add(Me.ModemBaudrate)
        Me.frmModemschnittstelle.Controls.Add(Me.Frame3)
        Me.frmModemschnittstelle.Controls.Add(Me.OptModemInit2)
        Me.frmModemschnittstelle.Controls.Add(Me.Modeminit2)
        Me.frmModemschnittstelle.Controls.Add(Me.OptModemInit1)
        Me.frmModemschnittstelle.Controls.Add(Me.Modeminit1)
        Me.frmModemschnittstelle.Controls.Add(Me.ModemSchnittstelle)
        Me.frmModemschnittstelle.Controls.Add(Me.Amtsholung)
        Me.frmModemschnittstelle.Controls.Add(Me.lblKanal)
        Me.frmModemschnittstelle.Controls.Add(Me.Label5)
        Me.frmModemschnittstelle.Controls.Add(Me.Label6)
        Me.frmModemschnittstelle.Controls.Add(Me.Label3)
        Me.frmModemschnittstelle.Controls.Add(Me.Label1)
        Me.frmModemschnittstelle.Dock = System.Windows.Forms.DockStyle.Top
        Me.frmModemschnittstelle.Location = New System.Drawing.Point(10, 67)
        Me.frmModemschnittstelle.Name = "frmModemschnittstelle"
        Me.frmModemschnittstelle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmModemschnittstelle.Size = New System.Drawing.Size(364, 240)
        Me.frmModemschnittstelle.TabIndex = 13
        Me.frmModemschnittstelle.TabStop = False
        Me.frmModemschnittstelle.Tag = "CLR"
        Me.frmModemschnittstelle.Text = "Modem-Schnittstelle "
        '
        'chkSSU
        '
        Me.chkSSU.Location = New System.Drawing.Point(23, 215)
        Me.chkSSU.Name = "chkSSU"
        Me.chkSSU.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSSU.Size = New System.Drawing.Size(85, 17)
        Me.chkSSU.TabIndex = 23
        Me.chkSSU.Text = "SSU"
        Me.chkSSU.UseVisualStyleBackColor = False
        '
        'cboSSUKanal
        '
        Me.cboSSUKanal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboSSUKanal.Items.AddRange(New Object() {"wählen", "1", "2", "3", "4", "5", "6", "7"})
        Me.cboSSUKanal.Location = New System.Drawing.Point(283, 213)
        Me.cboSSUKanal.Name = "cboSSUKanal"
        Me.cboSSUKanal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboSSUKanal.Size = New System.Drawing.Size(75, 21)
        Me.cboSSUKanal.TabIndex = 22
        Me.cboSSUKanal.Text = "wählen"
        Me.cboSSUKanal.Visible = False
        '
        'ModemBaudrate
        '
        Me.ModemBaudrate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ModemBaudrate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ModemBaudrate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModemBaudrate.Location = New System.Drawing.Point(238, 48)
        Me.ModemBaudrate.Name = "ModemBaudrate"
        Me.ModemBaudrate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ModemBaudrate.Size = New System.Drawing.Size(120, 22)
        Me.ModemBaudrate.TabIndex = 1
        Me.ModemBaudrate.Tag = "CLRH"
        '
        'Frame3
        '
        Me.Frame3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Frame3.Controls.Add(Me.OptPulsWahl)
        Me.Frame3.Controls.Add(Me.OptTonwahl)
        Me.Frame3.Location = New System.Drawing.Point(237, 132)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.Size = New System.Drawing.Size(120, 41)
        Me.Frame3.TabIndex = 15
        Me.Frame3.TabStop = False
        '
        'OptPulsWahl
        '
        Me.OptPulsWahl.Location = New System.Drawing.Point(64, 16)
        Me.OptPulsWahl.Name = "OptPulsWahl"
        Me.OptPulsWahl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptPulsWahl.Size = New System.Drawing.Size(50, 17)
        Me.OptPulsWahl.TabIndex = 7
        Me.OptPulsWahl.TabStop = True
        Me.OptPulsWahl.Text = "Puls"
        Me.OptPulsWahl.UseVisualStyleBackColor = False
        '
        'OptTonwahl
        '
        Me.OptTonwahl.Location = New System.Drawing.Point(8, 16)
        Me.OptTonwahl.Name = "OptTonwahl"
        Me.OptTonwahl.Size = New System.Drawing.Size(50, 17)
        Me.OptTonwahl.TabIndex = 6
        Me.OptTonwahl.TabStop = True
        Me.OptTonwahl.Text = "Ton"
        Me.OptTonwahl.UseVisualStyleBackColor = False
        '
        'OptModemInit2
        '
        Me.OptModemInit2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptModemInit2.Location = New System.Drawing.Point(18, 103)
        Me.OptModemInit2.Name = "OptModemInit2"
        Me.OptModemInit2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptModemInit2.Size = New System.Drawing.Size(146, 25)
        Me.OptModemInit2.TabIndex = 4
        Me.OptModemInit2.TabStop = True
        Me.OptModemInit2.Text = "Modeminitialsierung 2:"
        Me.OptModemInit2.UseVisualStyleBackColor = False
        '
        'Modeminit2
        '
        Me.Modeminit2.AcceptsReturn = True
        Me.Modeminit2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Modeminit2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Modeminit2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Modeminit2.Location = New System.Drawing.Point(237, 106)
        Me.Modeminit2.MaxLength = 0
        Me.Modeminit2.Name = "Modeminit2"
        Me.Modeminit2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Modeminit2.Size = New System.Drawing.Size(120, 20)
        Me.Modeminit2.TabIndex = 5
        '
        'OptModemInit1
        '
        Me.OptModemInit1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptModemInit1.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptModemInit1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptModemInit1.Location = New System.Drawing.Point(19, 77)
        Me.OptModemInit1.Name = "OptModemInit1"
        Me.OptModemInit1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptModemInit1.Size = New System.Drawing.Size(145, 25)
        Me.OptModemInit1.TabIndex = 2
        Me.OptModemInit1.TabStop = True
        Me.OptModemInit1.Text = "Modeminitialsierung 1:"
        Me.OptModemInit1.UseVisualStyleBackColor = False
        '
        'Modeminit1
        '
        Me.Modeminit1.AcceptsReturn = True
        Me.Modeminit1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Modeminit1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Modeminit1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Modeminit1.Location = New System.Drawing.Point(237, 80)
        Me.Modeminit1.MaxLength = 0
        Me.Modeminit1.Name = "Modeminit1"
        Me.Modeminit1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Modeminit1.Size = New System.Drawing.Size(120, 20)
        Me.Modeminit1.TabIndex = 3
        '
        'ModemSchnittstelle
        '
        Me.ModemSchnittstelle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ModemSchnittstelle.BackColor = System.Drawing.SystemColors.Window
        Me.ModemSchnittstelle.Cursor = System.Windows.Forms.Cursors.Default
        Me.ModemSchnittstelle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ModemSchnittstelle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModemSchnittstelle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ModemSchnittstelle.Location = New System.Drawing.Point(238, 19)
        Me.ModemSchnittstelle.Name = "ModemSchnittstelle"
        Me.ModemSchnittstelle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ModemSchnittstelle.Size = New System.Drawing.Size(120, 22)
        Me.ModemSchnittstelle.TabIndex = 0
        Me.ModemSchnittstelle.Tag = "CLRH"
        '
        'Amtsholung
        '
        Me.Amtsholung.AcceptsReturn = True
        Me.Amtsholung.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Amtsholung.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Amtsholung.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Amtsholung.Location = New System.Drawing.Point(237, 181)
        Me.Amtsholung.MaxLength = 0
        Me.Amtsholung.Name = "Amtsholung"
        Me.Amtsholung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Amtsholung.Size = New System.Drawing.Size(120, 20)
        Me.Amtsholung.TabIndex = 8
        '
        'lblKanal
        '
        Me.lblKanal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblKanal.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKanal.Location = New System.Drawing.Point(235, 216)
        Me.lblKanal.Name = "lblKanal"
        Me.lblKanal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblKanal.Size = New System.Drawing.Size(45, 17)
        Me.lblKanal.TabIndex = 24
        Me.lblKanal.Text = "Kanal:"
        Me.lblKanal.Visible = False
        '
        'Label5
        '
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(20, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(135, 17)
        Me.Label5.TabIndex = 19
        Me.Label5.Tag = "CLR"
        Me.Label5.Text = "Schnittstelle:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(20, 49)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(130, 17)
        Me.Label6.TabIndex = 18
        Me.Label6.Tag = "CLR"
        Me.Label6.Text = "Übertragungsrate:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(20, 148)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(95, 17)
        Me.Label3.TabIndex = 17
        Me.Label3.Tag = "CLR"
        Me.Label3.Text = "Wahlverfahren:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(21, 182)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(130, 17)
        Me.Label1.TabIndex = 16
        Me.Label1.Tag = "CLR"
        Me.Label1.Text = "Amtsholung:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Auflegen
        '
        Me.Auflegen.Dock = System.Windows.Forms.DockStyle.Left
        Me.Auflegen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Auflegen.Location = New System.Drawing.Point(0, 10)
        Me.Auflegen.Name = "Auflegen"
        Me.Auflegen.Size = New System.Drawing.Size(150, 22)
        Me.Auflegen.TabIndex = 11
        Me.Auflegen.Tag = "CLR"
        Me.Auflegen.Text = "Auf&legen"
        '
        'Anrufen
        '
        Me.Anrufen.Dock = System.Windows.Forms.DockStyle.Left
        Me.Anrufen.Location = New System.Drawing.Point(0, 10)
        Me.Anrufen.Name = "Anrufen"
        Me.Anrufen.Size = New System.Drawing.Size(150, 22)
        Me.Anrufen.TabIndex = 10
        Me.Anrufen.Tag = "CLR"
        Me.Anrufen.Text = "&Wählen"
        Me.Anrufen.UseVisualStyleBackColor = False
        '
        'MoteKunden
        '
        Me.MoteKunden.Dock = System.Windows.Forms.DockStyle.Right
        Me.MoteKunden.Location = New System.Drawing.Point(214, 10)
        Me.MoteKunden.Name = "MoteKunden"
        Me.MoteKunden.Size = New System.Drawing.Size(150, 22)
        Me.MoteKunden.TabIndex = 12
        Me.MoteKunden.Tag = "CLR"
        Me.MoteKunden.Text = "&Kundenliste"
        Me.MoteKunden.UseVisualStyleBackColor = False
        '
        'DFUAbbrechen
        '
        Me.DFUAbbrechen.Dock = System.Windows.Forms.DockStyle.Right
        Me.DFUAbbrechen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DFUAbbrechen.Location = New System.Drawing.Point(214, 10)
        Me.DFUAbbrechen.Name = "DFUAbbrechen"
        Me.DFUAbbrechen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DFUAbbrechen.Size = New System.Drawing.Size(150, 22)
        Me.DFUAbbrechen.TabIndex = 14
        Me.DFUAbbrechen.Tag = "CLR"
        Me.DFUAbbrechen.Text = "&Abbrechen"
        Me.DFUAbbrechen.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Auflegen)
        Me.Panel1.Controls.Add(Me.DFUAbbrechen)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(10, 363)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.Panel1.Size = New System.Drawing.Size(364, 32)
        Me.Panel1.TabIndex = 21
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.Anrufen)
        Me.Panel2.Controls.Add(Me.MoteKunden)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(10, 331)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.Panel2.Size = New System.Drawing.Size(364, 32)
        Me.Panel2.TabIndex = 22
        '
        'frmModem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(384, 405)
        Me.Controls.Add(Me.frmModemschnittstelle)
        Me.Controls.Add(Me.frmAbrufnummer)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmModem"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.Text = "DFÜ-Anwahl"
        Me.frmAbrufnummer.ResumeLayout(False)
        Me.frmAbrufnummer.PerformLayout()
        Me.frmModemschnittstelle.ResumeLayout(False)
        Me.frmModemschnittstelle.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
#End Region
End Class
