<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmZeitfenster2
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		InitControls()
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
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents cmdOk As System.Windows.Forms.Button
	Public WithEvents _cboAuslesetag_2 As System.Windows.Forms.ComboBox
	Public WithEvents _cboAuslesetag_4 As System.Windows.Forms.ComboBox
	Public WithEvents _cboAuslesetag_3 As System.Windows.Forms.ComboBox
	Public WithEvents _cboAuslesetag_1 As System.Windows.Forms.ComboBox
	Public WithEvents cboModus As System.Windows.Forms.ComboBox
	Public WithEvents _Label8_1 As System.Windows.Forms.Label
	Public WithEvents _Label7_1 As System.Windows.Forms.Label
	Public WithEvents _Label4_1 As System.Windows.Forms.Label
	Public WithEvents _Label4_0 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents _Label7_0 As System.Windows.Forms.Label
	Public WithEvents _Label8_0 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmZeitfenster2))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.nudZeitfensterHH_1 = New System.Windows.Forms.NumericUpDown()
        Me.nudZeitfensterHH_0 = New System.Windows.Forms.NumericUpDown()
        Me.nudZeitfensterMIN_0 = New System.Windows.Forms.NumericUpDown()
        Me.nudZeitfensterMIN_1 = New System.Windows.Forms.NumericUpDown()
        Me.nudDauer = New System.Windows.Forms.NumericUpDown()
        Me._cboAuslesetag_2 = New System.Windows.Forms.ComboBox()
        Me._cboAuslesetag_4 = New System.Windows.Forms.ComboBox()
        Me._cboAuslesetag_3 = New System.Windows.Forms.ComboBox()
        Me._cboAuslesetag_1 = New System.Windows.Forms.ComboBox()
        Me.cboModus = New System.Windows.Forms.ComboBox()
        Me._Label8_1 = New System.Windows.Forms.Label()
        Me._Label7_1 = New System.Windows.Forms.Label()
        Me._Label4_1 = New System.Windows.Forms.Label()
        Me._Label4_0 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me._Label7_0 = New System.Windows.Forms.Label()
        Me._Label8_0 = New System.Windows.Forms.Label()
        Me.Frame1.SuspendLayout()
        CType(Me.nudZeitfensterHH_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudZeitfensterHH_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudZeitfensterMIN_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudZeitfensterMIN_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDauer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.Transparent
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(208, 264)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(177, 25)
        Me.cmdClose.TabIndex = 17
        Me.cmdClose.Text = "&Abbrechen"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdOk
        '
        Me.cmdOk.BackColor = System.Drawing.Color.Transparent
        Me.cmdOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOk.Location = New System.Drawing.Point(16, 264)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOk.Size = New System.Drawing.Size(177, 25)
        Me.cmdOk.TabIndex = 16
        Me.cmdOk.Text = "&OK"
        Me.cmdOk.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me.nudZeitfensterHH_1)
        Me.Frame1.Controls.Add(Me.nudZeitfensterHH_0)
        Me.Frame1.Controls.Add(Me.nudZeitfensterMIN_0)
        Me.Frame1.Controls.Add(Me.nudZeitfensterMIN_1)
        Me.Frame1.Controls.Add(Me.nudDauer)
        Me.Frame1.Controls.Add(Me._cboAuslesetag_2)
        Me.Frame1.Controls.Add(Me._cboAuslesetag_4)
        Me.Frame1.Controls.Add(Me._cboAuslesetag_3)
        Me.Frame1.Controls.Add(Me._cboAuslesetag_1)
        Me.Frame1.Controls.Add(Me.cboModus)
        Me.Frame1.Controls.Add(Me._Label8_1)
        Me.Frame1.Controls.Add(Me._Label7_1)
        Me.Frame1.Controls.Add(Me._Label4_1)
        Me.Frame1.Controls.Add(Me._Label4_0)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me._Label7_0)
        Me.Frame1.Controls.Add(Me._Label8_0)
        Me.Frame1.Location = New System.Drawing.Point(16, 8)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(369, 249)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Zeitfenster"
        '
        'nudZeitfensterHH_1
        '
        Me.nudZeitfensterHH_1.Location = New System.Drawing.Point(160, 184)
        Me.nudZeitfensterHH_1.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nudZeitfensterHH_1.Name = "nudZeitfensterHH_1"
        Me.nudZeitfensterHH_1.Size = New System.Drawing.Size(48, 20)
        Me.nudZeitfensterHH_1.TabIndex = 29
        Me.nudZeitfensterHH_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudZeitfensterHH_0
        '
        Me.nudZeitfensterHH_0.Location = New System.Drawing.Point(160, 160)
        Me.nudZeitfensterHH_0.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nudZeitfensterHH_0.Name = "nudZeitfensterHH_0"
        Me.nudZeitfensterHH_0.Size = New System.Drawing.Size(48, 20)
        Me.nudZeitfensterHH_0.TabIndex = 29
        Me.nudZeitfensterHH_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudZeitfensterMIN_0
        '
        Me.nudZeitfensterMIN_0.Location = New System.Drawing.Point(232, 160)
        Me.nudZeitfensterMIN_0.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudZeitfensterMIN_0.Name = "nudZeitfensterMIN_0"
        Me.nudZeitfensterMIN_0.Size = New System.Drawing.Size(48, 20)
        Me.nudZeitfensterMIN_0.TabIndex = 29
        Me.nudZeitfensterMIN_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudZeitfensterMIN_1
        '
        Me.nudZeitfensterMIN_1.Location = New System.Drawing.Point(232, 184)
        Me.nudZeitfensterMIN_1.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudZeitfensterMIN_1.Name = "nudZeitfensterMIN_1"
        Me.nudZeitfensterMIN_1.Size = New System.Drawing.Size(48, 20)
        Me.nudZeitfensterMIN_1.TabIndex = 29
        Me.nudZeitfensterMIN_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudDauer
        '
        Me.nudDauer.Location = New System.Drawing.Point(160, 216)
        Me.nudDauer.Maximum = New Decimal(New Integer() {480, 0, 0, 0})
        Me.nudDauer.Name = "nudDauer"
        Me.nudDauer.Size = New System.Drawing.Size(48, 20)
        Me.nudDauer.TabIndex = 28
        Me.nudDauer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudDauer.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        '_cboAuslesetag_2
        '
        Me._cboAuslesetag_2.BackColor = System.Drawing.SystemColors.Window
        Me._cboAuslesetag_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboAuslesetag_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboAuslesetag_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboAuslesetag_2.Location = New System.Drawing.Point(160, 80)
        Me._cboAuslesetag_2.Name = "_cboAuslesetag_2"
        Me._cboAuslesetag_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboAuslesetag_2.Size = New System.Drawing.Size(121, 21)
        Me._cboAuslesetag_2.TabIndex = 20
        '
        '_cboAuslesetag_4
        '
        Me._cboAuslesetag_4.BackColor = System.Drawing.SystemColors.Window
        Me._cboAuslesetag_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboAuslesetag_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboAuslesetag_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboAuslesetag_4.Location = New System.Drawing.Point(160, 128)
        Me._cboAuslesetag_4.Name = "_cboAuslesetag_4"
        Me._cboAuslesetag_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboAuslesetag_4.Size = New System.Drawing.Size(121, 21)
        Me._cboAuslesetag_4.TabIndex = 19
        '
        '_cboAuslesetag_3
        '
        Me._cboAuslesetag_3.BackColor = System.Drawing.SystemColors.Window
        Me._cboAuslesetag_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboAuslesetag_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboAuslesetag_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboAuslesetag_3.Location = New System.Drawing.Point(160, 104)
        Me._cboAuslesetag_3.Name = "_cboAuslesetag_3"
        Me._cboAuslesetag_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboAuslesetag_3.Size = New System.Drawing.Size(121, 21)
        Me._cboAuslesetag_3.TabIndex = 18
        '
        '_cboAuslesetag_1
        '
        Me._cboAuslesetag_1.BackColor = System.Drawing.SystemColors.HighlightText
        Me._cboAuslesetag_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboAuslesetag_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboAuslesetag_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboAuslesetag_1.Location = New System.Drawing.Point(160, 56)
        Me._cboAuslesetag_1.Name = "_cboAuslesetag_1"
        Me._cboAuslesetag_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboAuslesetag_1.Size = New System.Drawing.Size(121, 21)
        Me._cboAuslesetag_1.TabIndex = 5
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
        Me.cboModus.Size = New System.Drawing.Size(121, 21)
        Me.cboModus.TabIndex = 4
        '
        '_Label8_1
        '
        Me._Label8_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label8_1.Location = New System.Drawing.Point(285, 184)
        Me._Label8_1.Name = "_Label8_1"
        Me._Label8_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_1.Size = New System.Drawing.Size(41, 17)
        Me._Label8_1.TabIndex = 27
        Me._Label8_1.Text = "min"
        Me._Label8_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label7_1
        '
        Me._Label7_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label7_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label7_1.Location = New System.Drawing.Point(210, 184)
        Me._Label7_1.Name = "_Label7_1"
        Me._Label7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label7_1.Size = New System.Drawing.Size(17, 17)
        Me._Label7_1.TabIndex = 26
        Me._Label7_1.Text = "h"
        Me._Label7_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label4_1
        '
        Me._Label4_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label4_1.Location = New System.Drawing.Point(16, 184)
        Me._Label4_1.Name = "_Label4_1"
        Me._Label4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_1.Size = New System.Drawing.Size(137, 17)
        Me._Label4_1.TabIndex = 25
        Me._Label4_1.Text = "Beginn 2. Zeitfenster:"
        '
        '_Label4_0
        '
        Me._Label4_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label4_0.Location = New System.Drawing.Point(16, 160)
        Me._Label4_0.Name = "_Label4_0"
        Me._Label4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_0.Size = New System.Drawing.Size(137, 17)
        Me._Label4_0.TabIndex = 15
        Me._Label4_0.Text = "Beginn 1. Zeitfenster:"
        '
        'Label2
        '
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(16, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(137, 17)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Tage der Erreichbarkeit:"
        '
        'Label1
        '
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(113, 17)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Zeitfenstermodus:"
        '
        'Label5
        '
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(16, 216)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(137, 17)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Dauer der Zeitfenster:"
        '
        'Label6
        '
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(210, 216)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(41, 17)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "min"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label7_0
        '
        Me._Label7_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label7_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label7_0.Location = New System.Drawing.Point(210, 160)
        Me._Label7_0.Name = "_Label7_0"
        Me._Label7_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label7_0.Size = New System.Drawing.Size(17, 17)
        Me._Label7_0.TabIndex = 10
        Me._Label7_0.Text = "h"
        Me._Label7_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label8_0
        '
        Me._Label8_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label8_0.Location = New System.Drawing.Point(285, 160)
        Me._Label8_0.Name = "_Label8_0"
        Me._Label8_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_0.Size = New System.Drawing.Size(41, 17)
        Me._Label8_0.TabIndex = 9
        Me._Label8_0.Text = "min"
        Me._Label8_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmZeitfenster2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(403, 297)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.Frame1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(72, 109)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmZeitfenster2"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Zeitfenster"
        Me.Frame1.ResumeLayout(False)
        CType(Me.nudZeitfensterHH_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudZeitfensterHH_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudZeitfensterMIN_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudZeitfensterMIN_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDauer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents nudDauer As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudZeitfensterMIN_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudZeitfensterMIN_0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudZeitfensterHH_0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudZeitfensterHH_1 As System.Windows.Forms.NumericUpDown
#End Region
End Class
