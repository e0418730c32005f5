<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSonderCommand
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		'This form is an MDI child.
		'This code simulates the VB6 
		' functionality of automatically
		' loading and showing an MDI
		' child's parent.
		Me.MdiParent = MDITDSModul
        MDITDSModul.Show()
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
    Public WithEvents chkSC As System.Windows.Forms.CheckBox
    Public WithEvents txtZusatz As System.Windows.Forms.TextBox
    Public WithEvents lblZusatz As System.Windows.Forms.Label
    Public WithEvents frameZusatzparameter As System.Windows.Forms.GroupBox
    Public WithEvents txtStatus As System.Windows.Forms.TextBox
    Public WithEvents mStatus As System.Windows.Forms.GroupBox
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents comboSonderCommand As System.Windows.Forms.ComboBox
    Public WithEvents txtBeschreibungLang As System.Windows.Forms.TextBox
    Public WithEvents txtRechte As System.Windows.Forms.Label
    Public WithEvents Frame7 As System.Windows.Forms.GroupBox
    'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSonderCommand))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.frameZusatzparameter = New System.Windows.Forms.GroupBox
        Me.chkSC = New System.Windows.Forms.CheckBox
        Me.txtZusatz = New System.Windows.Forms.TextBox
        Me.lblZusatz = New System.Windows.Forms.Label
        Me.mStatus = New System.Windows.Forms.GroupBox
        Me.txtStatus = New System.Windows.Forms.TextBox
        Me.Command1 = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.comboSonderCommand = New System.Windows.Forms.ComboBox
        Me.Frame7 = New System.Windows.Forms.GroupBox
        Me.txtBeschreibungLang = New System.Windows.Forms.TextBox
        Me.txtRechte = New System.Windows.Forms.Label
        Me.frameZusatzparameter.SuspendLayout()
        Me.mStatus.SuspendLayout()
        Me.Frame7.SuspendLayout()
        Me.SuspendLayout()
        '
        'frameZusatzparameter
        '
        Me.frameZusatzparameter.BackColor = System.Drawing.Color.Transparent
        Me.frameZusatzparameter.Controls.Add(Me.chkSC)
        Me.frameZusatzparameter.Controls.Add(Me.txtZusatz)
        Me.frameZusatzparameter.Controls.Add(Me.lblZusatz)
        Me.frameZusatzparameter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frameZusatzparameter.Location = New System.Drawing.Point(8, 32)
        Me.frameZusatzparameter.Name = "frameZusatzparameter"
        Me.frameZusatzparameter.Padding = New System.Windows.Forms.Padding(0)
        Me.frameZusatzparameter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameZusatzparameter.Size = New System.Drawing.Size(481, 49)
        Me.frameZusatzparameter.TabIndex = 10
        Me.frameZusatzparameter.TabStop = False
        Me.frameZusatzparameter.Text = "Zusatzparameter"
        '
        'chkSC
        '
        Me.chkSC.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkSC.Checked = True
        Me.chkSC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSC.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSC.Location = New System.Drawing.Point(264, 16)
        Me.chkSC.Name = "chkSC"
        Me.chkSC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSC.Size = New System.Drawing.Size(209, 25)
        Me.chkSC.TabIndex = 2
        Me.chkSC.Text = "Zusatzparameter &deaktivieren"
        Me.chkSC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkSC.UseVisualStyleBackColor = False
        '
        'txtZusatz
        '
        Me.txtZusatz.AcceptsReturn = True
        Me.txtZusatz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtZusatz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtZusatz.Location = New System.Drawing.Point(66, 16)
        Me.txtZusatz.MaxLength = 0
        Me.txtZusatz.Name = "txtZusatz"
        Me.txtZusatz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtZusatz.Size = New System.Drawing.Size(49, 20)
        Me.txtZusatz.TabIndex = 1
        '
        'lblZusatz
        '
        Me.lblZusatz.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblZusatz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblZusatz.Location = New System.Drawing.Point(16, 19)
        Me.lblZusatz.Name = "lblZusatz"
        Me.lblZusatz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblZusatz.Size = New System.Drawing.Size(161, 17)
        Me.lblZusatz.TabIndex = 11
        Me.lblZusatz.Text = "Zusatz z:"
        '
        'mStatus
        '
        Me.mStatus.BackColor = System.Drawing.Color.Transparent
        Me.mStatus.Controls.Add(Me.txtStatus)
        Me.mStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mStatus.Location = New System.Drawing.Point(8, 248)
        Me.mStatus.Name = "mStatus"
        Me.mStatus.Padding = New System.Windows.Forms.Padding(0)
        Me.mStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mStatus.Size = New System.Drawing.Size(481, 129)
        Me.mStatus.TabIndex = 8
        Me.mStatus.TabStop = False
        Me.mStatus.Text = "Status"
        '
        'txtStatus
        '
        Me.txtStatus.AcceptsReturn = True
        Me.txtStatus.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStatus.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStatus.Location = New System.Drawing.Point(8, 24)
        Me.txtStatus.MaxLength = 0
        Me.txtStatus.Multiline = True
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.ReadOnly = True
        Me.txtStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStatus.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtStatus.Size = New System.Drawing.Size(465, 89)
        Me.txtStatus.TabIndex = 9
        Me.txtStatus.TabStop = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.Color.Transparent
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(8, 216)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(233, 25)
        Me.Command1.TabIndex = 3
        Me.Command1.Text = "&Befehl ausführen"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.Transparent
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(253, 216)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(233, 25)
        Me.cmdClose.TabIndex = 4
        Me.cmdClose.Text = "&Abbrechen"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'comboSonderCommand
        '
        Me.comboSonderCommand.BackColor = System.Drawing.SystemColors.Window
        Me.comboSonderCommand.Cursor = System.Windows.Forms.Cursors.Default
        Me.comboSonderCommand.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboSonderCommand.ForeColor = System.Drawing.SystemColors.WindowText
        Me.comboSonderCommand.Location = New System.Drawing.Point(8, 8)
        Me.comboSonderCommand.Name = "comboSonderCommand"
        Me.comboSonderCommand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.comboSonderCommand.Size = New System.Drawing.Size(481, 21)
        Me.comboSonderCommand.TabIndex = 0
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.Color.Transparent
        Me.Frame7.Controls.Add(Me.txtBeschreibungLang)
        Me.Frame7.Controls.Add(Me.txtRechte)
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(8, 88)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame7.Size = New System.Drawing.Size(481, 121)
        Me.Frame7.TabIndex = 5
        Me.Frame7.TabStop = False
        Me.Frame7.Text = "Detaillierte Erklärung"
        '
        'txtBeschreibungLang
        '
        Me.txtBeschreibungLang.AcceptsReturn = True
        Me.txtBeschreibungLang.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBeschreibungLang.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBeschreibungLang.Location = New System.Drawing.Point(8, 24)
        Me.txtBeschreibungLang.MaxLength = 0
        Me.txtBeschreibungLang.Multiline = True
        Me.txtBeschreibungLang.Name = "txtBeschreibungLang"
        Me.txtBeschreibungLang.ReadOnly = True
        Me.txtBeschreibungLang.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBeschreibungLang.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBeschreibungLang.Size = New System.Drawing.Size(465, 89)
        Me.txtBeschreibungLang.TabIndex = 6
        Me.txtBeschreibungLang.TabStop = False
        '
        'txtRechte
        '
        Me.txtRechte.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtRechte.ForeColor = System.Drawing.Color.Red
        Me.txtRechte.Location = New System.Drawing.Point(16, 96)
        Me.txtRechte.Name = "txtRechte"
        Me.txtRechte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRechte.Size = New System.Drawing.Size(441, 17)
        Me.txtRechte.TabIndex = 7
        '
        'frmSonderCommand
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(494, 386)
        Me.Controls.Add(Me.frameZusatzparameter)
        Me.Controls.Add(Me.mStatus)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.comboSonderCommand)
        Me.Controls.Add(Me.Frame7)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(222, 168)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSonderCommand"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Systembefehle"
        Me.frameZusatzparameter.ResumeLayout(False)
        Me.frameZusatzparameter.PerformLayout()
        Me.mStatus.ResumeLayout(False)
        Me.mStatus.PerformLayout()
        Me.Frame7.ResumeLayout(False)
        Me.Frame7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
