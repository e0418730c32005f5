<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmKunden
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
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
	Public WithEvents lvKunden As System.Windows.Forms.ListView
	Public WithEvents pnlBtn As System.Windows.Forms.Panel
	Public WithEvents cmdNeu As System.Windows.Forms.Button
	Public WithEvents cmdEdit As System.Windows.Forms.Button
	Public WithEvents cmdDelete As System.Windows.Forms.Button
	Public WithEvents cmdMarkAll As System.Windows.Forms.Button
	Public WithEvents cmdPrint As System.Windows.Forms.Button
	Public WithEvents lblFilter As System.Windows.Forms.Label
	Public WithEvents txtFilter As System.Windows.Forms.TextBox
	Public WithEvents cmdFilter As System.Windows.Forms.Button
	Public WithEvents lblAnzahlText As System.Windows.Forms.Label
	Public WithEvents lblAnzahl As System.Windows.Forms.Label
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdClose As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.lvKunden = New System.Windows.Forms.ListView()
		Me.pnlBtn = New System.Windows.Forms.Panel()
		Me.cmdNeu = New System.Windows.Forms.Button()
		Me.cmdEdit = New System.Windows.Forms.Button()
		Me.cmdDelete = New System.Windows.Forms.Button()
		Me.cmdMarkAll = New System.Windows.Forms.Button()
		Me.cmdPrint = New System.Windows.Forms.Button()
		Me.lblFilter = New System.Windows.Forms.Label()
		Me.txtFilter = New System.Windows.Forms.TextBox()
		Me.cmdFilter = New System.Windows.Forms.Button()
		Me.lblAnzahlText = New System.Windows.Forms.Label()
		Me.lblAnzahl = New System.Windows.Forms.Label()
		Me.cmdOK = New System.Windows.Forms.Button()
		Me.cmdClose = New System.Windows.Forms.Button()
		Me.pnlBtn.SuspendLayout()
		Me.SuspendLayout()
		'
		'lvKunden
		'
		Me.lvKunden.Dock = System.Windows.Forms.DockStyle.Fill
		Me.lvKunden.Name = "lvKunden"
		Me.lvKunden.TabIndex = 0
		'
		'pnlBtn
		'
		Me.pnlBtn.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdNeu, Me.cmdEdit, Me.cmdDelete, Me.cmdMarkAll, Me.cmdPrint, Me.lblFilter, Me.txtFilter, Me.cmdFilter, Me.lblAnzahlText, Me.lblAnzahl, Me.cmdOK, Me.cmdClose})
		Me.pnlBtn.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.pnlBtn.Name = "pnlBtn"
		Me.pnlBtn.Size = New System.Drawing.Size(780, 70)
		'
		'cmdNeu
		'
		Me.cmdNeu.Location = New System.Drawing.Point(6, 6)
		Me.cmdNeu.Name = "cmdNeu"
		Me.cmdNeu.Size = New System.Drawing.Size(100, 25)
		Me.cmdNeu.TabIndex = 1
		Me.cmdNeu.Text = "Neu"
		'
		'cmdEdit
		'
		Me.cmdEdit.Location = New System.Drawing.Point(112, 6)
		Me.cmdEdit.Name = "cmdEdit"
		Me.cmdEdit.Size = New System.Drawing.Size(100, 25)
		Me.cmdEdit.TabIndex = 2
		Me.cmdEdit.Text = "Bearbeiten"
		'
		'cmdDelete
		'
		Me.cmdDelete.Location = New System.Drawing.Point(218, 6)
		Me.cmdDelete.Name = "cmdDelete"
		Me.cmdDelete.Size = New System.Drawing.Size(100, 25)
		Me.cmdDelete.TabIndex = 3
		Me.cmdDelete.Text = "Löschen"
		'
		'cmdMarkAll
		'
		Me.cmdMarkAll.Location = New System.Drawing.Point(324, 6)
		Me.cmdMarkAll.Name = "cmdMarkAll"
		Me.cmdMarkAll.Size = New System.Drawing.Size(100, 25)
		Me.cmdMarkAll.TabIndex = 4
		Me.cmdMarkAll.Text = "Alle markieren"
		'
		'cmdPrint
		'
		Me.cmdPrint.Location = New System.Drawing.Point(430, 6)
		Me.cmdPrint.Name = "cmdPrint"
		Me.cmdPrint.Size = New System.Drawing.Size(100, 25)
		Me.cmdPrint.TabIndex = 5
		Me.cmdPrint.Text = "Drucken"
		'
		'lblFilter
		'
		Me.lblFilter.Location = New System.Drawing.Point(6, 42)
		Me.lblFilter.Name = "lblFilter"
		Me.lblFilter.Size = New System.Drawing.Size(40, 18)
		Me.lblFilter.Text = "Filter:"
		'
		'txtFilter
		'
		Me.txtFilter.Location = New System.Drawing.Point(52, 39)
		Me.txtFilter.Name = "txtFilter"
		Me.txtFilter.Size = New System.Drawing.Size(160, 21)
		Me.txtFilter.TabIndex = 6
		'
		'cmdFilter
		'
		Me.cmdFilter.Location = New System.Drawing.Point(218, 37)
		Me.cmdFilter.Name = "cmdFilter"
		Me.cmdFilter.Size = New System.Drawing.Size(100, 25)
		Me.cmdFilter.TabIndex = 7
		Me.cmdFilter.Text = "Filtern"
		'
		'lblAnzahlText
		'
		Me.lblAnzahlText.Location = New System.Drawing.Point(324, 42)
		Me.lblAnzahlText.Name = "lblAnzahlText"
		Me.lblAnzahlText.Size = New System.Drawing.Size(60, 18)
		Me.lblAnzahlText.Text = "Anzahl:"
		'
		'lblAnzahl
		'
		Me.lblAnzahl.Location = New System.Drawing.Point(384, 42)
		Me.lblAnzahl.Name = "lblAnzahl"
		Me.lblAnzahl.Size = New System.Drawing.Size(60, 18)
		Me.lblAnzahl.Text = "0"
		'
		'cmdOK
		'
		Me.cmdOK.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
		Me.cmdOK.Location = New System.Drawing.Point(568, 37)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.Size = New System.Drawing.Size(100, 25)
		Me.cmdOK.TabIndex = 8
		Me.cmdOK.Text = "Übernehmen"
		'
		'cmdClose
		'
		Me.cmdClose.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
		Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdClose.Location = New System.Drawing.Point(674, 37)
		Me.cmdClose.Name = "cmdClose"
		Me.cmdClose.Size = New System.Drawing.Size(100, 25)
		Me.cmdClose.TabIndex = 9
		Me.cmdClose.Text = "Schließen"
		'
		'FrmKunden
		'
		Me.CancelButton = Me.cmdClose
		Me.ClientSize = New System.Drawing.Size(780, 450)
		Me.Controls.Add(Me.lvKunden)
		Me.Controls.Add(Me.pnlBtn)
		Me.Name = "FrmKunden"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Kundenliste"
		Me.pnlBtn.ResumeLayout(False)
		Me.pnlBtn.PerformLayout()
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
