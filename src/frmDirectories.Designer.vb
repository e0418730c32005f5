<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDirectories
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		InitControls()
		Me.MdiParent = My.Forms.mdiTDSModul
		My.Forms.mdiTDSModul.Show()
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
	Public DialogOpen As System.Windows.Forms.OpenFileDialog
	Public DialogSave As System.Windows.Forms.SaveFileDialog
	Public DialogFont As System.Windows.Forms.FontDialog
	Public DialogColor As System.Windows.Forms.ColorDialog
	Public DialogPrint As System.Windows.Forms.PrintDialog
	Public WithEvents _cmdSearchPath_1 As System.Windows.Forms.Button
    Public WithEvents txtDirMote As System.Windows.Forms.TextBox
	Public WithEvents _cmdSearchPath_0 As System.Windows.Forms.Button
	Public WithEvents txtDirParameter As System.Windows.Forms.TextBox
	Public WithEvents lblDirParameter As System.Windows.Forms.Label
	Public WithEvents lblDirMote As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDirectories))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DialogOpen = New System.Windows.Forms.OpenFileDialog()
        Me.DialogSave = New System.Windows.Forms.SaveFileDialog()
        Me.DialogFont = New System.Windows.Forms.FontDialog()
        Me.DialogColor = New System.Windows.Forms.ColorDialog()
        Me.DialogPrint = New System.Windows.Forms.PrintDialog()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtDirMote = New System.Windows.Forms.TextBox()
        Me._cmdSearchPath_1 = New System.Windows.Forms.Button()
        Me.lblDirMote = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.txtDirPDFAusgabe = New System.Windows.Forms.TextBox()
        Me._cmdSearchPath_2 = New System.Windows.Forms.Button()
        Me.lblDirPDFAusgabe = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txtDirParameter = New System.Windows.Forms.TextBox()
        Me._cmdSearchPath_0 = New System.Windows.Forms.Button()
        Me.lblDirParameter = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.pnlButton = New System.Windows.Forms.Panel()
        Me.Frame1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlButton.SuspendLayout()
        Me.SuspendLayout()
        '
        'DialogOpen
        '
        Me.DialogOpen.AutoUpgradeEnabled = False
        '
        'DialogSave
        '
        Me.DialogSave.AutoUpgradeEnabled = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me.Panel2)
        Me.Frame1.Controls.Add(Me.Panel5)
        Me.Frame1.Controls.Add(Me.Panel1)
        Me.Frame1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(10, 10)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(5)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(604, 151)
        Me.Frame1.TabIndex = 4
        Me.Frame1.TabStop = False
        Me.Frame1.Tag = "CLR"
        Me.Frame1.Text = "Verzeichnisse"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me._cmdSearchPath_1)
        Me.Panel2.Controls.Add(Me.lblDirMote)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(5, 101)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(594, 40)
        Me.Panel2.TabIndex = 10
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txtDirMote)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(135, 5)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(5, 3, 10, 5)
        Me.Panel4.Size = New System.Drawing.Size(349, 30)
        Me.Panel4.TabIndex = 10
        '
        'txtDirMote
        '
        Me.txtDirMote.AcceptsReturn = True
        Me.txtDirMote.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDirMote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDirMote.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDirMote.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtDirMote.Location = New System.Drawing.Point(5, 3)
        Me.txtDirMote.MaxLength = 0
        Me.txtDirMote.Name = "txtDirMote"
        Me.txtDirMote.ReadOnly = True
        Me.txtDirMote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDirMote.Size = New System.Drawing.Size(334, 23)
        Me.txtDirMote.TabIndex = 2
        Me.txtDirMote.Tag = "CLR"
        '
        '_cmdSearchPath_1
        '
        Me._cmdSearchPath_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdSearchPath_1.Dock = System.Windows.Forms.DockStyle.Right
        Me._cmdSearchPath_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdSearchPath_1.Location = New System.Drawing.Point(484, 5)
        Me._cmdSearchPath_1.Name = "_cmdSearchPath_1"
        Me._cmdSearchPath_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdSearchPath_1.Size = New System.Drawing.Size(105, 30)
        Me._cmdSearchPath_1.TabIndex = 7
        Me._cmdSearchPath_1.Text = "Ändern"
        Me._cmdSearchPath_1.UseVisualStyleBackColor = False
        '
        'lblDirMote
        '
        Me.lblDirMote.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDirMote.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDirMote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDirMote.Location = New System.Drawing.Point(5, 5)
        Me.lblDirMote.Name = "lblDirMote"
        Me.lblDirMote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDirMote.Size = New System.Drawing.Size(130, 30)
        Me.lblDirMote.TabIndex = 5
        Me.lblDirMote.Tag = "CLR"
        Me.lblDirMote.Text = "Kundenliste MoTe:"
        Me.lblDirMote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Controls.Add(Me._cmdSearchPath_2)
        Me.Panel5.Controls.Add(Me.lblDirPDFAusgabe)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel5.Location = New System.Drawing.Point(5, 61)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel5.Size = New System.Drawing.Size(594, 40)
        Me.Panel5.TabIndex = 11
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.txtDirPDFAusgabe)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(135, 5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(5, 3, 10, 5)
        Me.Panel6.Size = New System.Drawing.Size(349, 30)
        Me.Panel6.TabIndex = 10
        '
        'txtDirPDFAusgabe
        '
        Me.txtDirPDFAusgabe.AcceptsReturn = True
        Me.txtDirPDFAusgabe.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDirPDFAusgabe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDirPDFAusgabe.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDirPDFAusgabe.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtDirPDFAusgabe.Location = New System.Drawing.Point(5, 3)
        Me.txtDirPDFAusgabe.MaxLength = 0
        Me.txtDirPDFAusgabe.Name = "txtDirPDFAusgabe"
        Me.txtDirPDFAusgabe.ReadOnly = True
        Me.txtDirPDFAusgabe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDirPDFAusgabe.Size = New System.Drawing.Size(334, 23)
        Me.txtDirPDFAusgabe.TabIndex = 2
        Me.txtDirPDFAusgabe.Tag = "CLR"
        '
        '_cmdSearchPath_2
        '
        Me._cmdSearchPath_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdSearchPath_2.Dock = System.Windows.Forms.DockStyle.Right
        Me._cmdSearchPath_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdSearchPath_2.Location = New System.Drawing.Point(484, 5)
        Me._cmdSearchPath_2.Name = "_cmdSearchPath_2"
        Me._cmdSearchPath_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdSearchPath_2.Size = New System.Drawing.Size(105, 30)
        Me._cmdSearchPath_2.TabIndex = 7
        Me._cmdSearchPath_2.Text = "Ändern"
        Me._cmdSearchPath_2.UseVisualStyleBackColor = False
        '
        'lblDirPDFAusgabe
        '
        Me.lblDirPDFAusgabe.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDirPDFAusgabe.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDirPDFAusgabe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDirPDFAusgabe.Location = New System.Drawing.Point(5, 5)
        Me.lblDirPDFAusgabe.Name = "lblDirPDFAusgabe"
        Me.lblDirPDFAusgabe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDirPDFAusgabe.Size = New System.Drawing.Size(130, 30)
        Me.lblDirPDFAusgabe.TabIndex = 5
        Me.lblDirPDFAusgabe.Tag = "CLR"
        Me.lblDirPDFAusgabe.Text = "PDF-Ausgabe"
        Me.lblDirPDFAusgabe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me._cmdSearchPath_0)
        Me.Panel1.Controls.Add(Me.lblDirParameter)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(5, 21)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(594, 40)
        Me.Panel1.TabIndex = 9
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.txtDirParameter)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(135, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(5, 3, 10, 5)
        Me.Panel3.Size = New System.Drawing.Size(349, 30)
        Me.Panel3.TabIndex = 9
        '
        'txtDirParameter
        '
        Me.txtDirParameter.AcceptsReturn = True
        Me.txtDirParameter.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDirParameter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDirParameter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDirParameter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDirParameter.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtDirParameter.Location = New System.Drawing.Point(5, 3)
        Me.txtDirParameter.MaxLength = 0
        Me.txtDirParameter.Name = "txtDirParameter"
        Me.txtDirParameter.ReadOnly = True
        Me.txtDirParameter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDirParameter.Size = New System.Drawing.Size(334, 22)
        Me.txtDirParameter.TabIndex = 1
        Me.txtDirParameter.Tag = "CLR"
        '
        '_cmdSearchPath_0
        '
        Me._cmdSearchPath_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdSearchPath_0.Dock = System.Windows.Forms.DockStyle.Right
        Me._cmdSearchPath_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdSearchPath_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdSearchPath_0.Location = New System.Drawing.Point(484, 5)
        Me._cmdSearchPath_0.Name = "_cmdSearchPath_0"
        Me._cmdSearchPath_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdSearchPath_0.Size = New System.Drawing.Size(105, 30)
        Me._cmdSearchPath_0.TabIndex = 6
        Me._cmdSearchPath_0.Text = "Ändern"
        Me._cmdSearchPath_0.UseVisualStyleBackColor = False
        '
        'lblDirParameter
        '
        Me.lblDirParameter.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDirParameter.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDirParameter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDirParameter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDirParameter.Location = New System.Drawing.Point(5, 5)
        Me.lblDirParameter.Name = "lblDirParameter"
        Me.lblDirParameter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDirParameter.Size = New System.Drawing.Size(130, 30)
        Me.lblDirParameter.TabIndex = 8
        Me.lblDirParameter.Tag = "CLR"
        Me.lblDirParameter.Text = "Parameter:"
        Me.lblDirParameter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.Color.Transparent
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(0, 10)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(295, 30)
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Tag = "CLR"
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.Color.Transparent
        Me.cmdCancel.CausesValidation = False
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(309, 10)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(295, 30)
        Me.cmdCancel.TabIndex = 0
        Me.cmdCancel.Tag = "CLR"
        Me.cmdCancel.Text = "&Abbrechen"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'pnlButton
        '
        Me.pnlButton.BackColor = System.Drawing.Color.Transparent
        Me.pnlButton.Controls.Add(Me.cmdCancel)
        Me.pnlButton.Controls.Add(Me.cmdOK)
        Me.pnlButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButton.Location = New System.Drawing.Point(10, 161)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.pnlButton.Size = New System.Drawing.Size(604, 40)
        Me.pnlButton.TabIndex = 5
        '
        'frmDirectories
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(624, 211)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.pnlButton)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(640, 250)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(640, 220)
        Me.Name = "frmDirectories"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Verzeichnisse"
        Me.Frame1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.pnlButton.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
	Friend WithEvents pnlButton As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Public WithEvents txtDirPDFAusgabe As System.Windows.Forms.TextBox
    Public WithEvents _cmdSearchPath_2 As System.Windows.Forms.Button
    Public WithEvents lblDirPDFAusgabe As System.Windows.Forms.Label
#End Region
End Class
