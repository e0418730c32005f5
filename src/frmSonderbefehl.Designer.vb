<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSonderbefehl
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
	Public WithEvents Check1 As System.Windows.Forms.CheckBox
	Public WithEvents erwartet1b As System.Windows.Forms.TextBox
	Public WithEvents lblSonderbefehl As System.Windows.Forms.Label
	Public WithEvents txtSonderbefehl As System.Windows.Forms.TextBox
	Public WithEvents lblSonderbefehlAntwort As System.Windows.Forms.Label
	Public WithEvents txtSonderbefehlAntwort As System.Windows.Forms.TextBox
	Public WithEvents lblTimeout As System.Windows.Forms.Label
	Public WithEvents erwartet2b As System.Windows.Forms.TextBox
	Public WithEvents ChkRemanent As System.Windows.Forms.CheckBox
	Public WithEvents Check3 As System.Windows.Forms.CheckBox
	Public WithEvents lblTimeout3 As System.Windows.Forms.Label
	Public WithEvents erwartet3b As System.Windows.Forms.TextBox
	Public WithEvents Check4 As System.Windows.Forms.CheckBox
	Public WithEvents lblAntwort As System.Windows.Forms.Label
	Public WithEvents txtAntwort As System.Windows.Forms.TextBox
	Public WithEvents cmdSend As System.Windows.Forms.Button
	Public WithEvents cmdClose As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.Check1 = New System.Windows.Forms.CheckBox()
		Me.erwartet1b = New System.Windows.Forms.TextBox()
		Me.lblSonderbefehl = New System.Windows.Forms.Label()
		Me.txtSonderbefehl = New System.Windows.Forms.TextBox()
		Me.lblSonderbefehlAntwort = New System.Windows.Forms.Label()
		Me.txtSonderbefehlAntwort = New System.Windows.Forms.TextBox()
		Me.lblTimeout = New System.Windows.Forms.Label()
		Me.erwartet2b = New System.Windows.Forms.TextBox()
		Me.ChkRemanent = New System.Windows.Forms.CheckBox()
		Me.Check3 = New System.Windows.Forms.CheckBox()
		Me.lblTimeout3 = New System.Windows.Forms.Label()
		Me.erwartet3b = New System.Windows.Forms.TextBox()
		Me.Check4 = New System.Windows.Forms.CheckBox()
		Me.lblAntwort = New System.Windows.Forms.Label()
		Me.txtAntwort = New System.Windows.Forms.TextBox()
		Me.cmdSend = New System.Windows.Forms.Button()
		Me.cmdClose = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		'
		'Check1
		'
		Me.Check1.Location = New System.Drawing.Point(12, 12)
		Me.Check1.Name = "Check1"
		Me.Check1.Size = New System.Drawing.Size(300, 20)
		Me.Check1.TabIndex = 0
		Me.Check1.Text = "Vorher mit Passwort anmelden (/?P...22!), Timeout [ms]:"
		'
		'erwartet1b
		'
		Me.erwartet1b.Location = New System.Drawing.Point(318, 11)
		Me.erwartet1b.Name = "erwartet1b"
		Me.erwartet1b.Size = New System.Drawing.Size(70, 21)
		Me.erwartet1b.TabIndex = 1
		Me.erwartet1b.Text = "2000"
		'
		'lblSonderbefehl
		'
		Me.lblSonderbefehl.Location = New System.Drawing.Point(12, 44)
		Me.lblSonderbefehl.Name = "lblSonderbefehl"
		Me.lblSonderbefehl.Size = New System.Drawing.Size(376, 18)
		Me.lblSonderbefehl.Text = "Anfrage (Steuerzeichen als <nn>, z.B. <01>R1<02>abc(01)<03><BCC>):"
		'
		'txtSonderbefehl
		'
		Me.txtSonderbefehl.Location = New System.Drawing.Point(12, 64)
		Me.txtSonderbefehl.Name = "txtSonderbefehl"
		Me.txtSonderbefehl.Size = New System.Drawing.Size(376, 21)
		Me.txtSonderbefehl.TabIndex = 2
		Me.txtSonderbefehl.Text = "<01>R1<02>abc(01)<03><BCC>"
		'
		'lblSonderbefehlAntwort
		'
		Me.lblSonderbefehlAntwort.Location = New System.Drawing.Point(12, 94)
		Me.lblSonderbefehlAntwort.Name = "lblSonderbefehlAntwort"
		Me.lblSonderbefehlAntwort.Size = New System.Drawing.Size(376, 18)
		Me.lblSonderbefehlAntwort.Text = "Erwartete Antwort (<STRING> für beliebigen Text):"
		'
		'txtSonderbefehlAntwort
		'
		Me.txtSonderbefehlAntwort.Location = New System.Drawing.Point(12, 114)
		Me.txtSonderbefehlAntwort.Name = "txtSonderbefehlAntwort"
		Me.txtSonderbefehlAntwort.Size = New System.Drawing.Size(376, 21)
		Me.txtSonderbefehlAntwort.TabIndex = 3
		Me.txtSonderbefehlAntwort.Text = "<02>abc(<STRING>)<03><BCC>"
		'
		'lblTimeout
		'
		Me.lblTimeout.Location = New System.Drawing.Point(12, 146)
		Me.lblTimeout.Name = "lblTimeout"
		Me.lblTimeout.Size = New System.Drawing.Size(300, 18)
		Me.lblTimeout.Text = "Timeout der Anfrage [ms]:"
		'
		'erwartet2b
		'
		Me.erwartet2b.Location = New System.Drawing.Point(318, 143)
		Me.erwartet2b.Name = "erwartet2b"
		Me.erwartet2b.Size = New System.Drawing.Size(70, 21)
		Me.erwartet2b.TabIndex = 4
		Me.erwartet2b.Text = "2000"
		'
		'ChkRemanent
		'
		Me.ChkRemanent.Location = New System.Drawing.Point(12, 174)
		Me.ChkRemanent.Name = "ChkRemanent"
		Me.ChkRemanent.Size = New System.Drawing.Size(376, 20)
		Me.ChkRemanent.TabIndex = 5
		Me.ChkRemanent.Text = "Anschließend remanent speichern (W2 10(6))"
		'
		'Check3
		'
		Me.Check3.Location = New System.Drawing.Point(12, 198)
		Me.Check3.Name = "Check3"
		Me.Check3.Size = New System.Drawing.Size(376, 20)
		Me.Check3.TabIndex = 6
		Me.Check3.Text = "Anschließend Verbindung beenden (B0)"
		'
		'lblTimeout3
		'
		Me.lblTimeout3.Location = New System.Drawing.Point(12, 226)
		Me.lblTimeout3.Name = "lblTimeout3"
		Me.lblTimeout3.Size = New System.Drawing.Size(300, 18)
		Me.lblTimeout3.Text = "Timeout der Zusatzbefehle [ms]:"
		'
		'erwartet3b
		'
		Me.erwartet3b.Location = New System.Drawing.Point(318, 223)
		Me.erwartet3b.Name = "erwartet3b"
		Me.erwartet3b.Size = New System.Drawing.Size(70, 21)
		Me.erwartet3b.TabIndex = 7
		Me.erwartet3b.Text = "2000"
		'
		'Check4
		'
		Me.Check4.Location = New System.Drawing.Point(12, 252)
		Me.Check4.Name = "Check4"
		Me.Check4.Size = New System.Drawing.Size(376, 20)
		Me.Check4.TabIndex = 8
		Me.Check4.Text = "Danach Debug_TDSModul.txt anzeigen"
		'
		'lblAntwort
		'
		Me.lblAntwort.Location = New System.Drawing.Point(12, 282)
		Me.lblAntwort.Name = "lblAntwort"
		Me.lblAntwort.Size = New System.Drawing.Size(376, 18)
		Me.lblAntwort.Text = "Antwort des Geräts:"
		'
		'txtAntwort
		'
		Me.txtAntwort.Location = New System.Drawing.Point(12, 302)
		Me.txtAntwort.Multiline = True
		Me.txtAntwort.Name = "txtAntwort"
		Me.txtAntwort.ReadOnly = True
		Me.txtAntwort.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtAntwort.Size = New System.Drawing.Size(376, 60)
		Me.txtAntwort.TabIndex = 9
		'
		'cmdSend
		'
		Me.cmdSend.Location = New System.Drawing.Point(12, 372)
		Me.cmdSend.Name = "cmdSend"
		Me.cmdSend.Size = New System.Drawing.Size(130, 25)
		Me.cmdSend.TabIndex = 10
		Me.cmdSend.Text = "Senden"
		'
		'cmdClose
		'
		Me.cmdClose.Location = New System.Drawing.Point(258, 372)
		Me.cmdClose.Name = "cmdClose"
		Me.cmdClose.Size = New System.Drawing.Size(130, 25)
		Me.cmdClose.TabIndex = 11
		Me.cmdClose.Text = "Schließen"
		'
		'frmSonderbefehl
		'
		Me.ClientSize = New System.Drawing.Size(400, 409)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Check1, Me.erwartet1b, Me.lblSonderbefehl, Me.txtSonderbefehl, Me.lblSonderbefehlAntwort, Me.txtSonderbefehlAntwort, Me.lblTimeout, Me.erwartet2b, Me.ChkRemanent, Me.Check3, Me.lblTimeout3, Me.erwartet3b, Me.Check4, Me.lblAntwort, Me.txtAntwort, Me.cmdSend, Me.cmdClose})
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.Name = "frmSonderbefehl"
		Me.Text = "Sonderbefehle"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region
End Class
