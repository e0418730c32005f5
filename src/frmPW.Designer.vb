<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPW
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
	Public WithEvents lblPasswort As System.Windows.Forms.Label
	Public WithEvents txtPasswort As System.Windows.Forms.TextBox
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.lblPasswort = New System.Windows.Forms.Label()
		Me.txtPasswort = New System.Windows.Forms.TextBox()
		Me.cmdOK = New System.Windows.Forms.Button()
		Me.cmdCancel = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		'
		'lblPasswort
		'
		Me.lblPasswort.Location = New System.Drawing.Point(12, 15)
		Me.lblPasswort.Name = "lblPasswort"
		Me.lblPasswort.Size = New System.Drawing.Size(80, 20)
		Me.lblPasswort.Text = "Passwort:"
		'
		'txtPasswort
		'
		Me.txtPasswort.Location = New System.Drawing.Point(98, 12)
		Me.txtPasswort.MaxLength = 6
		Me.txtPasswort.Name = "txtPasswort"
		Me.txtPasswort.PasswordChar = ChrW(42)
		Me.txtPasswort.Size = New System.Drawing.Size(130, 21)
		Me.txtPasswort.TabIndex = 0
		'
		'cmdOK
		'
		Me.cmdOK.Location = New System.Drawing.Point(12, 48)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.Size = New System.Drawing.Size(105, 25)
		Me.cmdOK.TabIndex = 1
		Me.cmdOK.Text = "OK"
		'
		'cmdCancel
		'
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.Location = New System.Drawing.Point(123, 48)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.Size = New System.Drawing.Size(105, 25)
		Me.cmdCancel.TabIndex = 2
		Me.cmdCancel.Text = "Abbrechen"
		'
		'frmPW
		'
		Me.AcceptButton = Me.cmdOK
		Me.CancelButton = Me.cmdCancel
		Me.ClientSize = New System.Drawing.Size(242, 85)
		Me.Controls.Add(Me.lblPasswort)
		Me.Controls.Add(Me.txtPasswort)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.cmdCancel)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmPW"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Passwort eingeben"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region
End Class
