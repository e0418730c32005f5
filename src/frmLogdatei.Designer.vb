<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogdatei
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
        Me.MdiParent = My.Forms.mdiTDSModul
        mdiTDSModul.Show()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()>  Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public WithEvents cmdRead As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogdatei))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.List1 = New System.Windows.Forms.ListBox()
		Me.cmdRead = New System.Windows.Forms.Button()
		Me.cmdClose = New System.Windows.Forms.Button()
		Me.pnlBtn = New System.Windows.Forms.Panel()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.Panel2 = New System.Windows.Forms.Panel()
		Me.pnlBtn.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.Panel2.SuspendLayout()
		Me.SuspendLayout()
		'
		'List1
		'
		Me.List1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.List1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.List1.HorizontalScrollbar = True
		Me.List1.ItemHeight = 15
		Me.List1.Location = New System.Drawing.Point(10, 10)
		Me.List1.Name = "List1"
		Me.List1.Size = New System.Drawing.Size(764, 501)
		Me.List1.TabIndex = 2
		'
		'cmdRead
		'
		Me.cmdRead.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdRead.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdRead.Location = New System.Drawing.Point(3, 0)
		Me.cmdRead.Name = "cmdRead"
		Me.cmdRead.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdRead.Size = New System.Drawing.Size(302, 30)
		Me.cmdRead.TabIndex = 1
		Me.cmdRead.Text = "Logdatei &löschen"
		Me.cmdRead.UseVisualStyleBackColor = False
		'
		'cmdClose
		'
		Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdClose.Location = New System.Drawing.Point(80, 0)
		Me.cmdClose.Name = "cmdClose"
		Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdClose.Size = New System.Drawing.Size(302, 30)
		Me.cmdClose.TabIndex = 0
		Me.cmdClose.Text = "&OK"
		Me.cmdClose.UseVisualStyleBackColor = False
		'
		'pnlBtn
		'
		Me.pnlBtn.BackColor = System.Drawing.Color.Transparent
		Me.pnlBtn.Controls.Add(Me.Panel1)
		Me.pnlBtn.Controls.Add(Me.Panel2)
		Me.pnlBtn.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.pnlBtn.Location = New System.Drawing.Point(10, 511)
		Me.pnlBtn.Name = "pnlBtn"
		Me.pnlBtn.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
		Me.pnlBtn.Size = New System.Drawing.Size(764, 40)
		Me.pnlBtn.TabIndex = 3
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.cmdRead)
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Panel1.Location = New System.Drawing.Point(0, 10)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Padding = New System.Windows.Forms.Padding(40, 0, 40, 0)
		Me.Panel1.Size = New System.Drawing.Size(382, 30)
		Me.Panel1.TabIndex = 4
		'
		'Panel2
		'
		Me.Panel2.Controls.Add(Me.cmdClose)
		Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
		Me.Panel2.Location = New System.Drawing.Point(382, 10)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Padding = New System.Windows.Forms.Padding(40, 0, 40, 0)
		Me.Panel2.Size = New System.Drawing.Size(382, 30)
		Me.Panel2.TabIndex = 5
		'
		'frmLogdatei
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(784, 561)
		Me.Controls.Add(Me.List1)
		Me.Controls.Add(Me.pnlBtn)
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmLogdatei"
		Me.Padding = New System.Windows.Forms.Padding(10)
		Me.ShowInTaskbar = False
		Me.Text = "Protokolldatei anzeigen"
		Me.pnlBtn.ResumeLayout(False)
		Me.Panel1.ResumeLayout(False)
		Me.Panel2.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Private WithEvents List1 As System.Windows.Forms.ListBox
	Private WithEvents pnlBtn As System.Windows.Forms.Panel
	Private WithEvents cmdClose As System.Windows.Forms.Button
	Private WithEvents Panel2 As System.Windows.Forms.Panel
	Private WithEvents Panel1 As System.Windows.Forms.Panel
#End Region 
End Class
