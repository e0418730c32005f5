<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmKunEdit
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		chkKan = New System.Windows.Forms.CheckBox() {_chkKan_0, _chkKan_1, _chkKan_2, _chkKan_3, _chkKan_4, _chkKan_5}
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
	Public WithEvents lblKenn As System.Windows.Forms.Label
	Public WithEvents txtKenn As System.Windows.Forms.TextBox
	Public WithEvents lblName As System.Windows.Forms.Label
	Public WithEvents txtName As System.Windows.Forms.TextBox
	Public WithEvents lblTelNr As System.Windows.Forms.Label
	Public WithEvents txtTelNr As System.Windows.Forms.TextBox
	Public WithEvents lblPass As System.Windows.Forms.Label
	Public WithEvents txtPass As System.Windows.Forms.TextBox
	Public WithEvents lblGer As System.Windows.Forms.Label
	Public WithEvents cboGer As System.Windows.Forms.ComboBox
	Public WithEvents lblMIni As System.Windows.Forms.Label
	Public WithEvents cboMIni As System.Windows.Forms.ComboBox
	Public WithEvents lblSr As System.Windows.Forms.Label
	Public WithEvents cboSr As System.Windows.Forms.ComboBox
	Public WithEvents lblKan As System.Windows.Forms.Label
	Public WithEvents _chkKan_0 As System.Windows.Forms.CheckBox
	Public WithEvents _chkKan_1 As System.Windows.Forms.CheckBox
	Public WithEvents _chkKan_2 As System.Windows.Forms.CheckBox
	Public WithEvents _chkKan_3 As System.Windows.Forms.CheckBox
	Public WithEvents _chkKan_4 As System.Windows.Forms.CheckBox
	Public WithEvents _chkKan_5 As System.Windows.Forms.CheckBox
	Public WithEvents chkMark As System.Windows.Forms.CheckBox
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public chkKan() As System.Windows.Forms.CheckBox
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.lblKenn = New System.Windows.Forms.Label()
		Me.txtKenn = New System.Windows.Forms.TextBox()
		Me.lblName = New System.Windows.Forms.Label()
		Me.txtName = New System.Windows.Forms.TextBox()
		Me.lblTelNr = New System.Windows.Forms.Label()
		Me.txtTelNr = New System.Windows.Forms.TextBox()
		Me.lblPass = New System.Windows.Forms.Label()
		Me.txtPass = New System.Windows.Forms.TextBox()
		Me.lblGer = New System.Windows.Forms.Label()
		Me.cboGer = New System.Windows.Forms.ComboBox()
		Me.lblMIni = New System.Windows.Forms.Label()
		Me.cboMIni = New System.Windows.Forms.ComboBox()
		Me.lblSr = New System.Windows.Forms.Label()
		Me.cboSr = New System.Windows.Forms.ComboBox()
		Me.lblKan = New System.Windows.Forms.Label()
		Me._chkKan_0 = New System.Windows.Forms.CheckBox()
		Me._chkKan_1 = New System.Windows.Forms.CheckBox()
		Me._chkKan_2 = New System.Windows.Forms.CheckBox()
		Me._chkKan_3 = New System.Windows.Forms.CheckBox()
		Me._chkKan_4 = New System.Windows.Forms.CheckBox()
		Me._chkKan_5 = New System.Windows.Forms.CheckBox()
		Me.chkMark = New System.Windows.Forms.CheckBox()
		Me.cmdOK = New System.Windows.Forms.Button()
		Me.cmdCancel = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		Dim lbl() As System.Windows.Forms.Label = {Me.lblKenn, Me.lblName, Me.lblTelNr, Me.lblPass, Me.lblGer, Me.lblMIni, Me.lblSr, Me.lblKan}
		Dim lblText() As String = {"Kennung:", "Kundenname:", "TelNr. / IP:Port:", "Passwort:", "Gerät:", "M.Ini.:", "Anschluss:", "Kanäle:"}
		For i As Integer = 0 To lbl.Length - 1
			lbl(i).Location = New System.Drawing.Point(12, 15 + 28 * i)
			lbl(i).Size = New System.Drawing.Size(110, 18)
			lbl(i).Text = lblText(i)
		Next
		'
		'txtKenn
		'
		Me.txtKenn.Location = New System.Drawing.Point(128, 12)
		Me.txtKenn.MaxLength = 8
		Me.txtKenn.Name = "txtKenn"
		Me.txtKenn.Size = New System.Drawing.Size(100, 21)
		Me.txtKenn.TabIndex = 0
		'
		'txtName
		'
		Me.txtName.Location = New System.Drawing.Point(128, 40)
		Me.txtName.MaxLength = 25
		Me.txtName.Name = "txtName"
		Me.txtName.Size = New System.Drawing.Size(220, 21)
		Me.txtName.TabIndex = 1
		'
		'txtTelNr
		'
		Me.txtTelNr.Location = New System.Drawing.Point(128, 68)
		Me.txtTelNr.MaxLength = 20
		Me.txtTelNr.Name = "txtTelNr"
		Me.txtTelNr.Size = New System.Drawing.Size(220, 21)
		Me.txtTelNr.TabIndex = 2
		'
		'txtPass
		'
		Me.txtPass.Location = New System.Drawing.Point(128, 96)
		Me.txtPass.MaxLength = 6
		Me.txtPass.Name = "txtPass"
		Me.txtPass.Size = New System.Drawing.Size(100, 21)
		Me.txtPass.TabIndex = 3
		'
		'cboGer
		'
		Me.cboGer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboGer.Location = New System.Drawing.Point(128, 124)
		Me.cboGer.Name = "cboGer"
		Me.cboGer.Size = New System.Drawing.Size(100, 21)
		Me.cboGer.TabIndex = 4
		'
		'cboMIni
		'
		Me.cboMIni.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboMIni.Items.AddRange(New Object() {"0", "1", "2"})
		Me.cboMIni.Location = New System.Drawing.Point(128, 152)
		Me.cboMIni.Name = "cboMIni"
		Me.cboMIni.Size = New System.Drawing.Size(100, 21)
		Me.cboMIni.TabIndex = 5
		'
		'cboSr
		'
		Me.cboSr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboSr.Location = New System.Drawing.Point(128, 180)
		Me.cboSr.Name = "cboSr"
		Me.cboSr.Size = New System.Drawing.Size(100, 21)
		Me.cboSr.TabIndex = 6
		'
		'_chkKan_0 .. _chkKan_5 (Kanal 0 = Z, alle Kanäle)
		'
		Dim chk() As System.Windows.Forms.CheckBox = {Me._chkKan_1, Me._chkKan_2, Me._chkKan_3, Me._chkKan_4, Me._chkKan_5, Me._chkKan_0}
		For i As Integer = 0 To chk.Length - 1
			chk(i).Location = New System.Drawing.Point(128 + 38 * i, 208)
			chk(i).Size = New System.Drawing.Size(36, 20)
			chk(i).Text = If(i = 5, "Z", CStr(i + 1))
			chk(i).TabIndex = 7 + i
		Next
		'
		'chkMark
		'
		Me.chkMark.Location = New System.Drawing.Point(128, 236)
		Me.chkMark.Name = "chkMark"
		Me.chkMark.Size = New System.Drawing.Size(200, 20)
		Me.chkMark.TabIndex = 13
		Me.chkMark.Text = "Markiert"
		'
		'cmdOK
		'
		Me.cmdOK.Location = New System.Drawing.Point(12, 268)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.Size = New System.Drawing.Size(110, 25)
		Me.cmdOK.TabIndex = 14
		Me.cmdOK.Text = "OK"
		'
		'cmdCancel
		'
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.Location = New System.Drawing.Point(238, 268)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.Size = New System.Drawing.Size(110, 25)
		Me.cmdCancel.TabIndex = 15
		Me.cmdCancel.Text = "Abbrechen"
		'
		'FrmKunEdit
		'
		Me.AcceptButton = Me.cmdOK
		Me.CancelButton = Me.cmdCancel
		Me.ClientSize = New System.Drawing.Size(362, 305)
		Me.Controls.AddRange(lbl)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtKenn, Me.txtName, Me.txtTelNr, Me.txtPass, Me.cboGer, Me.cboMIni, Me.cboSr})
		Me.Controls.AddRange(chk)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkMark, Me.cmdOK, Me.cmdCancel})
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmKunEdit"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Kunde bearbeiten"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region
End Class
