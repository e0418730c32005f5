<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmZeitfenster
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
        InitializeComponent()
InitControls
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
	Public WithEvents _chkTag_6 As System.Windows.Forms.CheckBox
	Public WithEvents _chkTag_5 As System.Windows.Forms.CheckBox
	Public WithEvents _chkTag_4 As System.Windows.Forms.CheckBox
	Public WithEvents _chkTag_2 As System.Windows.Forms.CheckBox
	Public WithEvents cboModus As System.Windows.Forms.ComboBox
	Public WithEvents _chkTag_0 As System.Windows.Forms.CheckBox
	Public WithEvents _chkTag_1 As System.Windows.Forms.CheckBox
	Public WithEvents _chkTag_3 As System.Windows.Forms.CheckBox
	Public WithEvents cboAuslesetag As System.Windows.Forms.ComboBox
	Public WithEvents udDauer As System.Windows.Forms.NumericUpDown
	Public WithEvents udZeitfensterHH As System.Windows.Forms.NumericUpDown
	Public WithEvents udZeitfensterMIN As System.Windows.Forms.NumericUpDown
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents cmdOk As System.Windows.Forms.Button
	Public WithEvents cmdClose As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmZeitfenster))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me._chkTag_6 = New System.Windows.Forms.CheckBox()
        Me._chkTag_5 = New System.Windows.Forms.CheckBox()
        Me._chkTag_4 = New System.Windows.Forms.CheckBox()
        Me._chkTag_2 = New System.Windows.Forms.CheckBox()
        Me.cboModus = New System.Windows.Forms.ComboBox()
        Me._chkTag_0 = New System.Windows.Forms.CheckBox()
        Me._chkTag_1 = New System.Windows.Forms.CheckBox()
        Me._chkTag_3 = New System.Windows.Forms.CheckBox()
        Me.cboAuslesetag = New System.Windows.Forms.ComboBox()
        Me.udDauer = New System.Windows.Forms.NumericUpDown()
        Me.udZeitfensterHH = New System.Windows.Forms.NumericUpDown()
        Me.udZeitfensterMIN = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.Frame1.SuspendLayout()
        CType(Me.udDauer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udZeitfensterHH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udZeitfensterMIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me._chkTag_6)
        Me.Frame1.Controls.Add(Me._chkTag_5)
        Me.Frame1.Controls.Add(Me._chkTag_4)
        Me.Frame1.Controls.Add(Me._chkTag_2)
        Me.Frame1.Controls.Add(Me.cboModus)
        Me.Frame1.Controls.Add(Me._chkTag_0)
        Me.Frame1.Controls.Add(Me._chkTag_1)
        Me.Frame1.Controls.Add(Me._chkTag_3)
        Me.Frame1.Controls.Add(Me.cboAuslesetag)
        Me.Frame1.Controls.Add(Me.udDauer)
        Me.Frame1.Controls.Add(Me.udZeitfensterHH)
        Me.Frame1.Controls.Add(Me.udZeitfensterMIN)
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 8)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(545, 185)
        Me.Frame1.TabIndex = 2
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Zeitfenster "
        '
        '_chkTag_6
        '
        Me._chkTag_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkTag_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkTag_6.Location = New System.Drawing.Point(496, 56)
        Me._chkTag_6.Name = "_chkTag_6"
        Me._chkTag_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkTag_6.Size = New System.Drawing.Size(45, 16)
        Me._chkTag_6.TabIndex = 15
        Me._chkTag_6.Text = "So"
        Me._chkTag_6.UseVisualStyleBackColor = False
        '
        '_chkTag_5
        '
        Me._chkTag_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkTag_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkTag_5.Location = New System.Drawing.Point(440, 56)
        Me._chkTag_5.Name = "_chkTag_5"
        Me._chkTag_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkTag_5.Size = New System.Drawing.Size(45, 16)
        Me._chkTag_5.TabIndex = 14
        Me._chkTag_5.Text = "Sa"
        Me._chkTag_5.UseVisualStyleBackColor = False
        '
        '_chkTag_4
        '
        Me._chkTag_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkTag_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkTag_4.Location = New System.Drawing.Point(384, 56)
        Me._chkTag_4.Name = "_chkTag_4"
        Me._chkTag_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkTag_4.Size = New System.Drawing.Size(45, 16)
        Me._chkTag_4.TabIndex = 13
        Me._chkTag_4.Text = "Fr"
        Me._chkTag_4.UseVisualStyleBackColor = False
        '
        '_chkTag_2
        '
        Me._chkTag_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkTag_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkTag_2.Location = New System.Drawing.Point(272, 56)
        Me._chkTag_2.Name = "_chkTag_2"
        Me._chkTag_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkTag_2.Size = New System.Drawing.Size(45, 16)
        Me._chkTag_2.TabIndex = 12
        Me._chkTag_2.Text = "Mi"
        Me._chkTag_2.UseVisualStyleBackColor = False
        '
        'cboModus
        '
        Me.cboModus.BackColor = System.Drawing.SystemColors.Window
        Me.cboModus.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboModus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboModus.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboModus.Location = New System.Drawing.Point(160, 24)
        Me.cboModus.Name = "cboModus"
        Me.cboModus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboModus.Size = New System.Drawing.Size(129, 21)
        Me.cboModus.TabIndex = 7
        '
        '_chkTag_0
        '
        Me._chkTag_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkTag_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkTag_0.Location = New System.Drawing.Point(160, 56)
        Me._chkTag_0.Name = "_chkTag_0"
        Me._chkTag_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkTag_0.Size = New System.Drawing.Size(45, 16)
        Me._chkTag_0.TabIndex = 6
        Me._chkTag_0.Text = "Mo"
        Me._chkTag_0.UseVisualStyleBackColor = False
        '
        '_chkTag_1
        '
        Me._chkTag_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkTag_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkTag_1.Location = New System.Drawing.Point(216, 56)
        Me._chkTag_1.Name = "_chkTag_1"
        Me._chkTag_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkTag_1.Size = New System.Drawing.Size(45, 16)
        Me._chkTag_1.TabIndex = 5
        Me._chkTag_1.Text = "Di"
        Me._chkTag_1.UseVisualStyleBackColor = False
        '
        '_chkTag_3
        '
        Me._chkTag_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkTag_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkTag_3.Location = New System.Drawing.Point(328, 56)
        Me._chkTag_3.Name = "_chkTag_3"
        Me._chkTag_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkTag_3.Size = New System.Drawing.Size(45, 16)
        Me._chkTag_3.TabIndex = 4
        Me._chkTag_3.Text = "Do"
        Me._chkTag_3.UseVisualStyleBackColor = False
        '
        'cboAuslesetag
        '
        Me.cboAuslesetag.BackColor = System.Drawing.SystemColors.Window
        Me.cboAuslesetag.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboAuslesetag.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAuslesetag.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboAuslesetag.Location = New System.Drawing.Point(160, 80)
        Me.cboAuslesetag.Name = "cboAuslesetag"
        Me.cboAuslesetag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboAuslesetag.Size = New System.Drawing.Size(129, 21)
        Me.cboAuslesetag.TabIndex = 3
        '
        'udDauer
        '
        Me.udDauer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.udDauer.Location = New System.Drawing.Point(161, 152)
        Me.udDauer.Maximum = New Decimal(New Integer() {254, 0, 0, 0})
        Me.udDauer.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udDauer.Name = "udDauer"
        Me.udDauer.Size = New System.Drawing.Size(47, 20)
        Me.udDauer.TabIndex = 19
        Me.udDauer.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'udZeitfensterHH
        '
        Me.udZeitfensterHH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.udZeitfensterHH.Location = New System.Drawing.Point(160, 120)
        Me.udZeitfensterHH.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.udZeitfensterHH.Name = "udZeitfensterHH"
        Me.udZeitfensterHH.Size = New System.Drawing.Size(48, 20)
        Me.udZeitfensterHH.TabIndex = 24
        '
        'udZeitfensterMIN
        '
        Me.udZeitfensterMIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.udZeitfensterMIN.Location = New System.Drawing.Point(240, 120)
        Me.udZeitfensterMIN.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.udZeitfensterMIN.Name = "udZeitfensterMIN"
        Me.udZeitfensterMIN.Size = New System.Drawing.Size(48, 20)
        Me.udZeitfensterMIN.TabIndex = 25
        '
        'Label8
        '
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(292, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(41, 17)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "min"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(212, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(17, 17)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "h"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(212, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(41, 17)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "min"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(10, 152)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(145, 17)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Dauer des Zeitfensters:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(10, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(145, 17)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Zeitfenstermodus:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(10, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(145, 17)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Tage der Erreichbarkeit:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(10, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(145, 17)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "zusätz. Auslesetag:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(10, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(145, 17)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Beginn des Zeitfenster:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdOk
        '
        Me.cmdOk.BackColor = System.Drawing.Color.Transparent
        Me.cmdOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOk.Location = New System.Drawing.Point(8, 208)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOk.Size = New System.Drawing.Size(265, 25)
        Me.cmdOk.TabIndex = 1
        Me.cmdOk.Text = "&OK"
        Me.cmdOk.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.Transparent
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(280, 208)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(273, 25)
        Me.cmdClose.TabIndex = 0
        Me.cmdClose.Text = "&Abbrechen"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'frmZeitfenster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(562, 243)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.cmdClose)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(81, 101)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmZeitfenster"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Zeitfenster"
        Me.Frame1.ResumeLayout(False)
        CType(Me.udDauer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udZeitfensterHH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udZeitfensterMIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
