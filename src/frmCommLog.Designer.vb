<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCommLog
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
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
	Public WithEvents lstTrace As System.Windows.Forms.ListBox
	Public WithEvents cmdClear As System.Windows.Forms.Button
	Public WithEvents cmdSave As System.Windows.Forms.Button
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents pnlBtn As System.Windows.Forms.Panel
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.lstTrace = New System.Windows.Forms.ListBox()
		Me.cmdClear = New System.Windows.Forms.Button()
		Me.cmdSave = New System.Windows.Forms.Button()
		Me.cmdClose = New System.Windows.Forms.Button()
		Me.pnlBtn = New System.Windows.Forms.Panel()
		Me.pnlBtn.SuspendLayout()
		Me.SuspendLayout()
		'
		'lstTrace
		'
		Me.lstTrace.Dock = System.Windows.Forms.DockStyle.Fill
		Me.lstTrace.Font = New System.Drawing.Font("Courier New", 9.0!)
		Me.lstTrace.HorizontalScrollbar = True
		Me.lstTrace.IntegralHeight = False
		Me.lstTrace.Name = "lstTrace"
		Me.lstTrace.TabIndex = 0
		'
		'cmdClear
		'
		Me.cmdClear.Location = New System.Drawing.Point(3, 4)
		Me.cmdClear.Name = "cmdClear"
		Me.cmdClear.Size = New System.Drawing.Size(120, 25)
		Me.cmdClear.TabIndex = 1
		Me.cmdClear.Text = "Löschen"
		'
		'cmdSave
		'
		Me.cmdSave.Location = New System.Drawing.Point(129, 4)
		Me.cmdSave.Name = "cmdSave"
		Me.cmdSave.Size = New System.Drawing.Size(120, 25)
		Me.cmdSave.TabIndex = 2
		Me.cmdSave.Text = "Speichern"
		'
		'cmdClose
		'
		Me.cmdClose.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
		Me.cmdClose.Location = New System.Drawing.Point(557, 4)
		Me.cmdClose.Name = "cmdClose"
		Me.cmdClose.Size = New System.Drawing.Size(120, 25)
		Me.cmdClose.TabIndex = 3
		Me.cmdClose.Text = "Schließen"
		'
		'pnlBtn
		'
		Me.pnlBtn.Controls.Add(Me.cmdClear)
		Me.pnlBtn.Controls.Add(Me.cmdSave)
		Me.pnlBtn.Controls.Add(Me.cmdClose)
		Me.pnlBtn.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.pnlBtn.Name = "pnlBtn"
		Me.pnlBtn.Size = New System.Drawing.Size(680, 33)
		'
		'frmCommLog
		'
		Me.ClientSize = New System.Drawing.Size(680, 400)
		Me.Controls.Add(Me.lstTrace)
		Me.Controls.Add(Me.pnlBtn)
		Me.Name = "frmCommLog"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Kommunikation"
		Me.pnlBtn.ResumeLayout(False)
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
