<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPasswords
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		InitControls()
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
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents cmdWrite As System.Windows.Forms.Button
    Public WithEvents _txtPassword_6 As System.Windows.Forms.TextBox
    Public WithEvents _txtPassword_4 As System.Windows.Forms.TextBox
    Public WithEvents _txtPassword_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtPassword_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtPassword_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtPassword_5 As System.Windows.Forms.TextBox
    Public WithEvents _lblPW_5 As System.Windows.Forms.Label
    Public WithEvents _lblPW_4 As System.Windows.Forms.Label
    Public WithEvents _lblPW_3 As System.Windows.Forms.Label
    Public WithEvents _lblPW_2 As System.Windows.Forms.Label
    Public WithEvents _lblPW_1 As System.Windows.Forms.Label
    Public WithEvents _lblPW_0 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPasswords))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdWrite = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me._txtPassword_6 = New System.Windows.Forms.TextBox()
        Me._lblPW_5 = New System.Windows.Forms.Label()
        Me._txtPassword_5 = New System.Windows.Forms.TextBox()
        Me._lblPW_2 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me._txtPassword_4 = New System.Windows.Forms.TextBox()
        Me._lblPW_4 = New System.Windows.Forms.Label()
        Me._txtPassword_3 = New System.Windows.Forms.TextBox()
        Me._lblPW_1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me._txtPassword_2 = New System.Windows.Forms.TextBox()
        Me._lblPW_3 = New System.Windows.Forms.Label()
        Me._txtPassword_1 = New System.Windows.Forms.TextBox()
        Me._lblPW_0 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Frame1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.Transparent
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(251, 10)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(253, 30)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "&Abbrechen"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdWrite
        '
        Me.cmdWrite.BackColor = System.Drawing.Color.Transparent
        Me.cmdWrite.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdWrite.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdWrite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdWrite.Location = New System.Drawing.Point(0, 10)
        Me.cmdWrite.Name = "cmdWrite"
        Me.cmdWrite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdWrite.Size = New System.Drawing.Size(245, 30)
        Me.cmdWrite.TabIndex = 9
        Me.cmdWrite.Text = "&Speichern ins Gerät"
        Me.cmdWrite.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me.Panel4)
        Me.Frame1.Controls.Add(Me.Panel3)
        Me.Frame1.Controls.Add(Me.Panel2)
        Me.Frame1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(10, 10)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(5)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(504, 121)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Tag = "CLR"
        Me.Frame1.Text = "Passwort Eingabe "
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me._txtPassword_6)
        Me.Panel4.Controls.Add(Me._lblPW_5)
        Me.Panel4.Controls.Add(Me._txtPassword_5)
        Me.Panel4.Controls.Add(Me._lblPW_2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.Location = New System.Drawing.Point(5, 81)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel4.Size = New System.Drawing.Size(494, 30)
        Me.Panel4.TabIndex = 16
        '
        '_txtPassword_6
        '
        Me._txtPassword_6.AcceptsReturn = True
        Me._txtPassword_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtPassword_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPassword_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPassword_6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._txtPassword_6.Location = New System.Drawing.Point(400, 3)
        Me._txtPassword_6.MaxLength = 6
        Me._txtPassword_6.Name = "_txtPassword_6"
        Me._txtPassword_6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me._txtPassword_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPassword_6.Size = New System.Drawing.Size(81, 21)
        Me._txtPassword_6.TabIndex = 8
        Me._txtPassword_6.Tag = "ZAE_LR_W"
        '
        '_lblPW_5
        '
        Me._lblPW_5.AutoSize = True
        Me._lblPW_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPW_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPW_5.Location = New System.Drawing.Point(290, 5)
        Me._lblPW_5.Name = "_lblPW_5"
        Me._lblPW_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPW_5.Size = New System.Drawing.Size(87, 15)
        Me._lblPW_5.TabIndex = 14
        Me._lblPW_5.Tag = "CLR"
        Me._lblPW_5.Text = "Wiederholung:"
        Me._lblPW_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_txtPassword_5
        '
        Me._txtPassword_5.AcceptsReturn = True
        Me._txtPassword_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtPassword_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPassword_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPassword_5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._txtPassword_5.Location = New System.Drawing.Point(185, 3)
        Me._txtPassword_5.MaxLength = 6
        Me._txtPassword_5.Name = "_txtPassword_5"
        Me._txtPassword_5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me._txtPassword_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPassword_5.Size = New System.Drawing.Size(81, 21)
        Me._txtPassword_5.TabIndex = 7
        Me._txtPassword_5.Tag = "ZAE_LR_W"
        '
        '_lblPW_2
        '
        Me._lblPW_2.AutoSize = True
        Me._lblPW_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPW_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPW_2.Location = New System.Drawing.Point(10, 5)
        Me._lblPW_2.Name = "_lblPW_2"
        Me._lblPW_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPW_2.Size = New System.Drawing.Size(131, 15)
        Me._lblPW_2.TabIndex = 10
        Me._lblPW_2.Tag = "CLR"
        Me._lblPW_2.Text = "Zugangpasswort RMA:"
        Me._lblPW_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me._txtPassword_4)
        Me.Panel3.Controls.Add(Me._lblPW_4)
        Me.Panel3.Controls.Add(Me._txtPassword_3)
        Me.Panel3.Controls.Add(Me._lblPW_1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(5, 51)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel3.Size = New System.Drawing.Size(494, 30)
        Me.Panel3.TabIndex = 15
        '
        '_txtPassword_4
        '
        Me._txtPassword_4.AcceptsReturn = True
        Me._txtPassword_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtPassword_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPassword_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPassword_4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._txtPassword_4.Location = New System.Drawing.Point(400, 3)
        Me._txtPassword_4.MaxLength = 6
        Me._txtPassword_4.Name = "_txtPassword_4"
        Me._txtPassword_4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me._txtPassword_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPassword_4.Size = New System.Drawing.Size(81, 21)
        Me._txtPassword_4.TabIndex = 6
        Me._txtPassword_4.Tag = "ADE_LR_W"
        '
        '_lblPW_4
        '
        Me._lblPW_4.AutoSize = True
        Me._lblPW_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPW_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPW_4.Location = New System.Drawing.Point(290, 5)
        Me._lblPW_4.Name = "_lblPW_4"
        Me._lblPW_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPW_4.Size = New System.Drawing.Size(87, 15)
        Me._lblPW_4.TabIndex = 13
        Me._lblPW_4.Tag = "CLR"
        Me._lblPW_4.Text = "Wiederholung:"
        Me._lblPW_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_txtPassword_3
        '
        Me._txtPassword_3.AcceptsReturn = True
        Me._txtPassword_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtPassword_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPassword_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPassword_3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._txtPassword_3.Location = New System.Drawing.Point(185, 3)
        Me._txtPassword_3.MaxLength = 6
        Me._txtPassword_3.Name = "_txtPassword_3"
        Me._txtPassword_3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me._txtPassword_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPassword_3.Size = New System.Drawing.Size(81, 21)
        Me._txtPassword_3.TabIndex = 5
        Me._txtPassword_3.Tag = "ADE_LR_W"
        '
        '_lblPW_1
        '
        Me._lblPW_1.AutoSize = True
        Me._lblPW_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPW_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPW_1.Location = New System.Drawing.Point(10, 5)
        Me._lblPW_1.Name = "_lblPW_1"
        Me._lblPW_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPW_1.Size = New System.Drawing.Size(162, 15)
        Me._lblPW_1.TabIndex = 7
        Me._lblPW_1.Tag = "CLR"
        Me._lblPW_1.Text = "Zugangpasswort Parameter:"
        Me._lblPW_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me._txtPassword_2)
        Me.Panel2.Controls.Add(Me._lblPW_3)
        Me.Panel2.Controls.Add(Me._txtPassword_1)
        Me.Panel2.Controls.Add(Me._lblPW_0)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(5, 21)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(494, 30)
        Me.Panel2.TabIndex = 11
        '
        '_txtPassword_2
        '
        Me._txtPassword_2.AcceptsReturn = True
        Me._txtPassword_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtPassword_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPassword_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPassword_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._txtPassword_2.Location = New System.Drawing.Point(400, 3)
        Me._txtPassword_2.MaxLength = 6
        Me._txtPassword_2.Name = "_txtPassword_2"
        Me._txtPassword_2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me._txtPassword_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPassword_2.Size = New System.Drawing.Size(81, 21)
        Me._txtPassword_2.TabIndex = 4
        Me._txtPassword_2.Tag = "ADD_LR_W"
        '
        '_lblPW_3
        '
        Me._lblPW_3.AutoSize = True
        Me._lblPW_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPW_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPW_3.Location = New System.Drawing.Point(290, 5)
        Me._lblPW_3.Name = "_lblPW_3"
        Me._lblPW_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPW_3.Size = New System.Drawing.Size(87, 15)
        Me._lblPW_3.TabIndex = 12
        Me._lblPW_3.Tag = "CLR"
        Me._lblPW_3.Text = "Wiederholung:"
        Me._lblPW_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_txtPassword_1
        '
        Me._txtPassword_1.AcceptsReturn = True
        Me._txtPassword_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtPassword_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPassword_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPassword_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._txtPassword_1.Location = New System.Drawing.Point(185, 3)
        Me._txtPassword_1.MaxLength = 6
        Me._txtPassword_1.Name = "_txtPassword_1"
        Me._txtPassword_1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me._txtPassword_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPassword_1.Size = New System.Drawing.Size(81, 21)
        Me._txtPassword_1.TabIndex = 3
        Me._txtPassword_1.Tag = "ADD_LR_W"
        '
        '_lblPW_0
        '
        Me._lblPW_0.AutoSize = True
        Me._lblPW_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPW_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblPW_0.Location = New System.Drawing.Point(10, 5)
        Me._lblPW_0.Name = "_lblPW_0"
        Me._lblPW_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPW_0.Size = New System.Drawing.Size(137, 15)
        Me._lblPW_0.TabIndex = 1
        Me._lblPW_0.Tag = "CLR"
        Me._lblPW_0.Text = "Zugangpasswort Daten:"
        Me._lblPW_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.cmdClose)
        Me.Panel1.Controls.Add(Me.cmdWrite)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(10, 131)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.Panel1.Size = New System.Drawing.Size(504, 40)
        Me.Panel1.TabIndex = 10
        '
        'frmPasswords
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(524, 181)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Panel1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(-1, 18)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(540, 220)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(540, 220)
        Me.Name = "frmPasswords"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Passwort eingeben"
        Me.Frame1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
#End Region 
End Class
