<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDateTime
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		cboZeitzone = New System.Windows.Forms.ComboBox() {_cboZeitzone_0, _cboZeitzone_1}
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
	Public WithEvents fraGeraet As System.Windows.Forms.GroupBox
	Public WithEvents lblGeraetZeit As System.Windows.Forms.Label
	Public WithEvents txtGeraetZeit As System.Windows.Forms.TextBox
	Public WithEvents _cboZeitzone_0 As System.Windows.Forms.ComboBox
	Public WithEvents lblSommerzeit As System.Windows.Forms.Label
	Public WithEvents txtSommerzeit As System.Windows.Forms.TextBox
	Public WithEvents lblWinterzeit As System.Windows.Forms.Label
	Public WithEvents txtWinterzeit As System.Windows.Forms.TextBox
	Public WithEvents fraNeu As System.Windows.Forms.GroupBox
	Public WithEvents lblDatum As System.Windows.Forms.Label
	Public WithEvents _dtpDatum_1 As System.Windows.Forms.DateTimePicker
	Public WithEvents lblUhrzeit As System.Windows.Forms.Label
	Public WithEvents _dtpUhrzeit_1 As System.Windows.Forms.DateTimePicker
	Public WithEvents lblZeitzone As System.Windows.Forms.Label
	Public WithEvents _cboZeitzone_1 As System.Windows.Forms.ComboBox
	Public WithEvents cmdRead As System.Windows.Forms.Button
	Public WithEvents cmdWrite As System.Windows.Forms.Button
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public cboZeitzone() As System.Windows.Forms.ComboBox
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.fraGeraet = New System.Windows.Forms.GroupBox()
		Me.lblGeraetZeit = New System.Windows.Forms.Label()
		Me.txtGeraetZeit = New System.Windows.Forms.TextBox()
		Me._cboZeitzone_0 = New System.Windows.Forms.ComboBox()
		Me.lblSommerzeit = New System.Windows.Forms.Label()
		Me.txtSommerzeit = New System.Windows.Forms.TextBox()
		Me.lblWinterzeit = New System.Windows.Forms.Label()
		Me.txtWinterzeit = New System.Windows.Forms.TextBox()
		Me.fraNeu = New System.Windows.Forms.GroupBox()
		Me.lblDatum = New System.Windows.Forms.Label()
		Me._dtpDatum_1 = New System.Windows.Forms.DateTimePicker()
		Me.lblUhrzeit = New System.Windows.Forms.Label()
		Me._dtpUhrzeit_1 = New System.Windows.Forms.DateTimePicker()
		Me.lblZeitzone = New System.Windows.Forms.Label()
		Me._cboZeitzone_1 = New System.Windows.Forms.ComboBox()
		Me.cmdRead = New System.Windows.Forms.Button()
		Me.cmdWrite = New System.Windows.Forms.Button()
		Me.cmdClose = New System.Windows.Forms.Button()
		Me.fraGeraet.SuspendLayout()
		Me.fraNeu.SuspendLayout()
		Me.SuspendLayout()
		'
		'fraGeraet
		'
		Me.fraGeraet.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblGeraetZeit, Me.txtGeraetZeit, Me._cboZeitzone_0, Me.lblSommerzeit, Me.txtSommerzeit, Me.lblWinterzeit, Me.txtWinterzeit})
		Me.fraGeraet.Location = New System.Drawing.Point(12, 8)
		Me.fraGeraet.Name = "fraGeraet"
		Me.fraGeraet.Size = New System.Drawing.Size(420, 110)
		Me.fraGeraet.Text = "Gerät"
		'
		'lblGeraetZeit
		'
		Me.lblGeraetZeit.Location = New System.Drawing.Point(10, 24)
		Me.lblGeraetZeit.Name = "lblGeraetZeit"
		Me.lblGeraetZeit.Size = New System.Drawing.Size(120, 18)
		Me.lblGeraetZeit.Text = "Datum / Uhrzeit:"
		'
		'txtGeraetZeit
		'
		Me.txtGeraetZeit.Location = New System.Drawing.Point(136, 21)
		Me.txtGeraetZeit.Name = "txtGeraetZeit"
		Me.txtGeraetZeit.ReadOnly = True
		Me.txtGeraetZeit.Size = New System.Drawing.Size(160, 21)
		'
		'_cboZeitzone_0
		'
		Me._cboZeitzone_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cboZeitzone_0.Enabled = False
		Me._cboZeitzone_0.Location = New System.Drawing.Point(302, 21)
		Me._cboZeitzone_0.Name = "_cboZeitzone_0"
		Me._cboZeitzone_0.Size = New System.Drawing.Size(108, 21)
		'
		'lblSommerzeit
		'
		Me.lblSommerzeit.Location = New System.Drawing.Point(10, 52)
		Me.lblSommerzeit.Name = "lblSommerzeit"
		Me.lblSommerzeit.Size = New System.Drawing.Size(120, 18)
		Me.lblSommerzeit.Text = "1. Umschaltung:"
		'
		'txtSommerzeit
		'
		Me.txtSommerzeit.Location = New System.Drawing.Point(136, 49)
		Me.txtSommerzeit.Name = "txtSommerzeit"
		Me.txtSommerzeit.ReadOnly = True
		Me.txtSommerzeit.Size = New System.Drawing.Size(274, 21)
		'
		'lblWinterzeit
		'
		Me.lblWinterzeit.Location = New System.Drawing.Point(10, 80)
		Me.lblWinterzeit.Name = "lblWinterzeit"
		Me.lblWinterzeit.Size = New System.Drawing.Size(120, 18)
		Me.lblWinterzeit.Text = "2. Umschaltung:"
		'
		'txtWinterzeit
		'
		Me.txtWinterzeit.Location = New System.Drawing.Point(136, 77)
		Me.txtWinterzeit.Name = "txtWinterzeit"
		Me.txtWinterzeit.ReadOnly = True
		Me.txtWinterzeit.Size = New System.Drawing.Size(274, 21)
		'
		'fraNeu
		'
		Me.fraNeu.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblDatum, Me._dtpDatum_1, Me.lblUhrzeit, Me._dtpUhrzeit_1, Me.lblZeitzone, Me._cboZeitzone_1})
		Me.fraNeu.Location = New System.Drawing.Point(12, 124)
		Me.fraNeu.Name = "fraNeu"
		Me.fraNeu.Size = New System.Drawing.Size(420, 110)
		Me.fraNeu.Text = "Neu stellen"
		'
		'lblDatum
		'
		Me.lblDatum.Location = New System.Drawing.Point(10, 24)
		Me.lblDatum.Name = "lblDatum"
		Me.lblDatum.Size = New System.Drawing.Size(120, 18)
		Me.lblDatum.Text = "Datum:"
		'
		'_dtpDatum_1
		'
		Me._dtpDatum_1.Format = System.Windows.Forms.DateTimePickerFormat.Short
		Me._dtpDatum_1.Location = New System.Drawing.Point(136, 21)
		Me._dtpDatum_1.Name = "_dtpDatum_1"
		Me._dtpDatum_1.Size = New System.Drawing.Size(160, 21)
		'
		'lblUhrzeit
		'
		Me.lblUhrzeit.Location = New System.Drawing.Point(10, 52)
		Me.lblUhrzeit.Name = "lblUhrzeit"
		Me.lblUhrzeit.Size = New System.Drawing.Size(120, 18)
		Me.lblUhrzeit.Text = "Uhrzeit:"
		'
		'_dtpUhrzeit_1
		'
		Me._dtpUhrzeit_1.Format = System.Windows.Forms.DateTimePickerFormat.Time
		Me._dtpUhrzeit_1.Location = New System.Drawing.Point(136, 49)
		Me._dtpUhrzeit_1.Name = "_dtpUhrzeit_1"
		Me._dtpUhrzeit_1.ShowUpDown = True
		Me._dtpUhrzeit_1.Size = New System.Drawing.Size(160, 21)
		'
		'lblZeitzone
		'
		Me.lblZeitzone.Location = New System.Drawing.Point(10, 80)
		Me.lblZeitzone.Name = "lblZeitzone"
		Me.lblZeitzone.Size = New System.Drawing.Size(120, 18)
		Me.lblZeitzone.Text = "Zeitzone:"
		'
		'_cboZeitzone_1
		'
		Me._cboZeitzone_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._cboZeitzone_1.Location = New System.Drawing.Point(136, 77)
		Me._cboZeitzone_1.Name = "_cboZeitzone_1"
		Me._cboZeitzone_1.Size = New System.Drawing.Size(160, 21)
		'
		'cmdRead
		'
		Me.cmdRead.Location = New System.Drawing.Point(12, 244)
		Me.cmdRead.Name = "cmdRead"
		Me.cmdRead.Size = New System.Drawing.Size(130, 25)
		Me.cmdRead.TabIndex = 1
		Me.cmdRead.Text = "Aktualisieren"
		'
		'cmdWrite
		'
		Me.cmdWrite.Location = New System.Drawing.Point(157, 244)
		Me.cmdWrite.Name = "cmdWrite"
		Me.cmdWrite.Size = New System.Drawing.Size(130, 25)
		Me.cmdWrite.TabIndex = 2
		Me.cmdWrite.Text = "Speichern ins Gerät"
		'
		'cmdClose
		'
		Me.cmdClose.Location = New System.Drawing.Point(302, 244)
		Me.cmdClose.Name = "cmdClose"
		Me.cmdClose.Size = New System.Drawing.Size(130, 25)
		Me.cmdClose.TabIndex = 3
		Me.cmdClose.Text = "Schließen"
		'
		'frmDateTime
		'
		Me.ClientSize = New System.Drawing.Size(444, 281)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.fraGeraet, Me.fraNeu, Me.cmdRead, Me.cmdWrite, Me.cmdClose})
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.Name = "frmDateTime"
		Me.Text = "Datum / Uhrzeit"
		Me.fraGeraet.ResumeLayout(False)
		Me.fraGeraet.PerformLayout()
		Me.fraNeu.ResumeLayout(False)
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
