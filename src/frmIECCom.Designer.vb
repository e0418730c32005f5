<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmIECCom
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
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
    Public WithEvents CheckTimer As System.Windows.Forms.Timer
    Public WithEvents PollTimer As System.Windows.Forms.Timer
    Public WithEvents txtSave As System.Windows.Forms.TextBox
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents Label2 As System.Windows.Forms.Label
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
    'Sie kann mit dem Windows Form-Designer geändert werden. Verwenden Sie nicht den Code-Editor zum Bearbeiten.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckTimer = New System.Windows.Forms.Timer(Me.components)
        Me.PollTimer = New System.Windows.Forms.Timer(Me.components)
        Me.txtSave = New System.Windows.Forms.TextBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.pnlShape = New System.Windows.Forms.Panel()
        Me.lShape = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlBottom.SuspendLayout()
        Me.pnlShape.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckTimer
        '
        Me.CheckTimer.Enabled = True
        Me.CheckTimer.Interval = 2000
        '
        'PollTimer
        '
        Me.PollTimer.Interval = 1
        '
        'txtSave
        '
        Me.txtSave.AcceptsReturn = True
        Me.txtSave.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSave.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSave.Location = New System.Drawing.Point(10, 10)
        Me.txtSave.MaxLength = 0
        Me.txtSave.Multiline = True
        Me.txtSave.Name = "txtSave"
        Me.txtSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSave.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtSave.Size = New System.Drawing.Size(614, 202)
        Me.txtSave.TabIndex = 2
        Me.txtSave.WordWrap = False
        '
        'cmdOK
        '
        Me.cmdOK.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(5, 5)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(150, 30)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Tag = "CLR"
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(5, 5)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(150, 30)
        Me.cmdCancel.TabIndex = 0
        Me.cmdCancel.Tag = "CLR"
        Me.cmdCancel.Text = "&Abbrechen"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Location = New System.Drawing.Point(0, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 40)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "BCC:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBottom
        '
        Me.pnlBottom.BackColor = System.Drawing.Color.Transparent
        Me.pnlBottom.Controls.Add(Me.pnlShape)
        Me.pnlBottom.Controls.Add(Me.Label2)
        Me.pnlBottom.Controls.Add(Me.Panel2)
        Me.pnlBottom.Controls.Add(Me.Panel1)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(10, 212)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.pnlBottom.Size = New System.Drawing.Size(614, 50)
        Me.pnlBottom.TabIndex = 5
        '
        'pnlShape
        '
        Me.pnlShape.Controls.Add(Me.lShape)
        Me.pnlShape.Location = New System.Drawing.Point(38, 21)
        Me.pnlShape.Name = "pnlShape"
        Me.pnlShape.Padding = New System.Windows.Forms.Padding(2)
        Me.pnlShape.Size = New System.Drawing.Size(20, 20)
        Me.pnlShape.TabIndex = 5
        '
        'lShape
        '
        Me.lShape.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lShape.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lShape.Location = New System.Drawing.Point(2, 2)
        Me.lShape.Name = "lShape"
        Me.lShape.Size = New System.Drawing.Size(16, 16)
        Me.lShape.TabIndex = 0
        Me.lShape.Text = "O"
        Me.lShape.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lShape.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cmdOK)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(294, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(160, 40)
        Me.Panel2.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmdCancel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(454, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(160, 40)
        Me.Panel1.TabIndex = 0
        '
        'frmIECCom
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(634, 272)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtSave)
        Me.Controls.Add(Me.pnlBottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(176, 179)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIECCom"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "IEC -Kommunikation"
        Me.pnlBottom.ResumeLayout(False)
        Me.pnlShape.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents pnlBottom As Panel
    Private WithEvents Panel2 As Panel
    Private WithEvents Panel1 As Panel
    Private WithEvents cmdCancel As Button
    Friend WithEvents pnlShape As Panel
    Friend WithEvents lShape As Label
#End Region
End Class
