<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmParameter
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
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
	Public WithEvents TimeZonePC As System.Windows.Forms.TextBox
	Public WithEvents TimePC As System.Windows.Forms.TextBox
	Public WithEvents DatePC As System.Windows.Forms.TextBox
	Public WithEvents cmdDrucken As System.Windows.Forms.Button
	Public WithEvents cmdSave As System.Windows.Forms.Button
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents cmdWrite As System.Windows.Forms.Button
	Public WithEvents cmdRead As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents lblExplanation As System.Windows.Forms.Label
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmParameter))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TimeZonePC = New System.Windows.Forms.TextBox()
        Me.TimePC = New System.Windows.Forms.TextBox()
        Me.DatePC = New System.Windows.Forms.TextBox()
        Me.cmdDrucken = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.lvParams = New System.Windows.Forms.ListView()
        Me.colWert = New System.Windows.Forms.ColumnHeader()
        Me.colDE = New System.Windows.Forms.ColumnHeader()
        Me.colBeschreibung = New System.Windows.Forms.ColumnHeader()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdWrite = New System.Windows.Forms.Button()
        Me.cmdRead = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblExplanation = New System.Windows.Forms.Label()
        Me.rbPar = New System.Windows.Forms.RadioButton()
        Me.rbCsv = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.pnlSpeichernGerät = New System.Windows.Forms.Panel()
        Me.pnlClose = New System.Windows.Forms.Panel()
        Me.pnlAnzeigen = New System.Windows.Forms.Panel()
        Me.gbDatenträger = New System.Windows.Forms.GroupBox()
        Me.pnlSichern = New System.Windows.Forms.Panel()
        Me.pnlRead = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlButtons.SuspendLayout()
        Me.pnlSpeichernGerät.SuspendLayout()
        Me.pnlClose.SuspendLayout()
        Me.pnlAnzeigen.SuspendLayout()
        Me.gbDatenträger.SuspendLayout()
        Me.pnlSichern.SuspendLayout()
        Me.pnlRead.SuspendLayout()
        Me.SuspendLayout()
        '
        'TimeZonePC
        '
        Me.TimeZonePC.AcceptsReturn = True
        Me.TimeZonePC.BackColor = System.Drawing.SystemColors.Window
        Me.TimeZonePC.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TimeZonePC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TimeZonePC.Location = New System.Drawing.Point(512, 499)
        Me.TimeZonePC.MaxLength = 0
        Me.TimeZonePC.Name = "TimeZonePC"
        Me.TimeZonePC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TimeZonePC.Size = New System.Drawing.Size(41, 20)
        Me.TimeZonePC.TabIndex = 10
        Me.TimeZonePC.Text = "TimeZonePC"
        Me.TimeZonePC.Visible = False
        '
        'TimePC
        '
        Me.TimePC.AcceptsReturn = True
        Me.TimePC.BackColor = System.Drawing.SystemColors.Window
        Me.TimePC.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TimePC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TimePC.Location = New System.Drawing.Point(464, 499)
        Me.TimePC.MaxLength = 0
        Me.TimePC.Name = "TimePC"
        Me.TimePC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TimePC.Size = New System.Drawing.Size(41, 20)
        Me.TimePC.TabIndex = 9
        Me.TimePC.Text = "TimePC"
        Me.TimePC.Visible = False
        '
        'DatePC
        '
        Me.DatePC.AcceptsReturn = True
        Me.DatePC.BackColor = System.Drawing.SystemColors.Window
        Me.DatePC.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DatePC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DatePC.Location = New System.Drawing.Point(408, 499)
        Me.DatePC.MaxLength = 0
        Me.DatePC.Name = "DatePC"
        Me.DatePC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DatePC.Size = New System.Drawing.Size(49, 20)
        Me.DatePC.TabIndex = 8
        Me.DatePC.Text = "DatePC"
        Me.DatePC.Visible = False
        '
        'cmdDrucken
        '
        Me.cmdDrucken.BackColor = System.Drawing.Color.Transparent
        Me.cmdDrucken.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDrucken.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdDrucken.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDrucken.Location = New System.Drawing.Point(5, 12)
        Me.cmdDrucken.Name = "cmdDrucken"
        Me.cmdDrucken.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDrucken.Size = New System.Drawing.Size(100, 33)
        Me.cmdDrucken.TabIndex = 7
        Me.cmdDrucken.Text = "Anzeige/&PDF"
        Me.cmdDrucken.UseVisualStyleBackColor = False
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.Color.Transparent
        Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSave.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSave.Location = New System.Drawing.Point(5, 0)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSave.Size = New System.Drawing.Size(168, 32)
        Me.cmdSave.TabIndex = 6
        Me.cmdSave.Text = "Sichern auf &Datenträger als "
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'lvParams
        '
        Me.lvParams.BackColor = System.Drawing.SystemColors.Window
        Me.lvParams.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colWert, Me.colDE, Me.colBeschreibung})
        Me.lvParams.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvParams.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lvParams.GridLines = True
        Me.lvParams.HideSelection = False
        Me.lvParams.LabelEdit = True
        Me.lvParams.Location = New System.Drawing.Point(10, 30)
        Me.lvParams.Name = "lvParams"
        Me.lvParams.Size = New System.Drawing.Size(734, 502)
        Me.lvParams.TabIndex = 0
        Me.lvParams.UseCompatibleStateImageBehavior = False
        Me.lvParams.View = System.Windows.Forms.View.Details
        '
        'colWert
        '
        Me.colWert.Text = "Wert"
        Me.colWert.Width = 190
        '
        'colDE
        '
        Me.colDE.Text = "DE"
        Me.colDE.Width = 79
        '
        'colBeschreibung
        '
        Me.colBeschreibung.Text = "Beschreibung"
        Me.colBeschreibung.Width = 307
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.Transparent
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(5, 12)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(100, 33)
        Me.cmdClose.TabIndex = 3
        Me.cmdClose.Text = "&Abbrechen"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdWrite
        '
        Me.cmdWrite.BackColor = System.Drawing.Color.Transparent
        Me.cmdWrite.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdWrite.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdWrite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdWrite.Location = New System.Drawing.Point(5, 12)
        Me.cmdWrite.Name = "cmdWrite"
        Me.cmdWrite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdWrite.Size = New System.Drawing.Size(128, 33)
        Me.cmdWrite.TabIndex = 2
        Me.cmdWrite.Text = "&Speichern ins Gerät"
        Me.cmdWrite.UseVisualStyleBackColor = False
        '
        'cmdRead
        '
        Me.cmdRead.BackColor = System.Drawing.Color.Transparent
        Me.cmdRead.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRead.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdRead.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRead.Location = New System.Drawing.Point(16, 5)
        Me.cmdRead.Name = "cmdRead"
        Me.cmdRead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRead.Size = New System.Drawing.Size(98, 30)
        Me.cmdRead.TabIndex = 1
        Me.cmdRead.Text = "&Aktualisieren"
        Me.cmdRead.UseVisualStyleBackColor = False
        Me.cmdRead.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(26, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "fett"
        '
        'lblExplanation
        '
        Me.lblExplanation.AutoSize = True
        Me.lblExplanation.BackColor = System.Drawing.Color.Transparent
        Me.lblExplanation.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblExplanation.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblExplanation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExplanation.Location = New System.Drawing.Point(0, 0)
        Me.lblExplanation.Name = "lblExplanation"
        Me.lblExplanation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblExplanation.Size = New System.Drawing.Size(24, 13)
        Me.lblExplanation.TabIndex = 4
        Me.lblExplanation.Text = "Nur"
        '
        'rbPar
        '
        Me.rbPar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbPar.AutoSize = True
        Me.rbPar.Checked = True
        Me.rbPar.Location = New System.Drawing.Point(182, 21)
        Me.rbPar.Name = "rbPar"
        Me.rbPar.Size = New System.Drawing.Size(59, 17)
        Me.rbPar.TabIndex = 8
        Me.rbPar.TabStop = True
        Me.rbPar.Text = "par-File"
        Me.rbPar.UseVisualStyleBackColor = True
        '
        'rbCsv
        '
        Me.rbCsv.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbCsv.AutoSize = True
        Me.rbCsv.Location = New System.Drawing.Point(247, 21)
        Me.rbCsv.Name = "rbCsv"
        Me.rbCsv.Size = New System.Drawing.Size(61, 17)
        Me.rbCsv.TabIndex = 9
        Me.rbCsv.Text = "csv-File"
        Me.rbCsv.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.lvParams)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.TimeZonePC)
        Me.Panel1.Controls.Add(Me.TimePC)
        Me.Panel1.Controls.Add(Me.DatePC)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel1.Size = New System.Drawing.Size(754, 542)
        Me.Panel1.TabIndex = 13
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.lblExplanation)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(10, 10)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(734, 20)
        Me.Panel3.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(50, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(684, 20)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "markierte Datenelemente (DE) sind im Parametersatz vorhanden und können geändert " &
    "werden!"
        '
        'pnlButtons
        '
        Me.pnlButtons.BackColor = System.Drawing.Color.Transparent
        Me.pnlButtons.Controls.Add(Me.pnlSpeichernGerät)
        Me.pnlButtons.Controls.Add(Me.pnlClose)
        Me.pnlButtons.Controls.Add(Me.pnlAnzeigen)
        Me.pnlButtons.Controls.Add(Me.gbDatenträger)
        Me.pnlButtons.Controls.Add(Me.pnlRead)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtons.Location = New System.Drawing.Point(0, 542)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Padding = New System.Windows.Forms.Padding(10)
        Me.pnlButtons.Size = New System.Drawing.Size(754, 70)
        Me.pnlButtons.TabIndex = 13
        '
        'pnlSpeichernGerät
        '
        Me.pnlSpeichernGerät.Controls.Add(Me.cmdWrite)
        Me.pnlSpeichernGerät.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlSpeichernGerät.Location = New System.Drawing.Point(536, 10)
        Me.pnlSpeichernGerät.Name = "pnlSpeichernGerät"
        Me.pnlSpeichernGerät.Padding = New System.Windows.Forms.Padding(5, 12, 5, 5)
        Me.pnlSpeichernGerät.Size = New System.Drawing.Size(140, 50)
        Me.pnlSpeichernGerät.TabIndex = 13
        '
        'pnlClose
        '
        Me.pnlClose.Controls.Add(Me.cmdClose)
        Me.pnlClose.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlClose.Location = New System.Drawing.Point(429, 10)
        Me.pnlClose.Name = "pnlClose"
        Me.pnlClose.Padding = New System.Windows.Forms.Padding(5, 12, 5, 5)
        Me.pnlClose.Size = New System.Drawing.Size(107, 50)
        Me.pnlClose.TabIndex = 8
        '
        'pnlAnzeigen
        '
        Me.pnlAnzeigen.Controls.Add(Me.cmdDrucken)
        Me.pnlAnzeigen.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlAnzeigen.Location = New System.Drawing.Point(321, 10)
        Me.pnlAnzeigen.Name = "pnlAnzeigen"
        Me.pnlAnzeigen.Padding = New System.Windows.Forms.Padding(5, 12, 5, 5)
        Me.pnlAnzeigen.Size = New System.Drawing.Size(108, 50)
        Me.pnlAnzeigen.TabIndex = 15
        '
        'gbDatenträger
        '
        Me.gbDatenträger.Controls.Add(Me.rbCsv)
        Me.gbDatenträger.Controls.Add(Me.rbPar)
        Me.gbDatenträger.Controls.Add(Me.pnlSichern)
        Me.gbDatenträger.Dock = System.Windows.Forms.DockStyle.Left
        Me.gbDatenträger.Location = New System.Drawing.Point(10, 10)
        Me.gbDatenträger.Name = "gbDatenträger"
        Me.gbDatenträger.Padding = New System.Windows.Forms.Padding(0)
        Me.gbDatenträger.Size = New System.Drawing.Size(311, 50)
        Me.gbDatenträger.TabIndex = 12
        Me.gbDatenträger.TabStop = False
        '
        'pnlSichern
        '
        Me.pnlSichern.Controls.Add(Me.cmdSave)
        Me.pnlSichern.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlSichern.Location = New System.Drawing.Point(0, 13)
        Me.pnlSichern.Name = "pnlSichern"
        Me.pnlSichern.Padding = New System.Windows.Forms.Padding(5, 0, 0, 5)
        Me.pnlSichern.Size = New System.Drawing.Size(176, 37)
        Me.pnlSichern.TabIndex = 10
        '
        'pnlRead
        '
        Me.pnlRead.Controls.Add(Me.cmdRead)
        Me.pnlRead.Location = New System.Drawing.Point(0, 0)
        Me.pnlRead.Name = "pnlRead"
        Me.pnlRead.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlRead.Size = New System.Drawing.Size(119, 40)
        Me.pnlRead.TabIndex = 14
        '
        'frmParameter
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(754, 612)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlButtons)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.Name = "frmParameter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Alle Parameter"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.pnlButtons.ResumeLayout(False)
        Me.pnlSpeichernGerät.ResumeLayout(False)
        Me.pnlClose.ResumeLayout(False)
        Me.pnlAnzeigen.ResumeLayout(False)
        Me.gbDatenträger.ResumeLayout(False)
        Me.gbDatenträger.PerformLayout()
        Me.pnlSichern.ResumeLayout(False)
        Me.pnlRead.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
	Private WithEvents colWert As System.Windows.Forms.ColumnHeader
	Private WithEvents colDE As System.Windows.Forms.ColumnHeader
	Private WithEvents colBeschreibung As System.Windows.Forms.ColumnHeader
    Private WithEvents lvParams As System.Windows.Forms.ListView
    Friend WithEvents rbPar As System.Windows.Forms.RadioButton
    Friend WithEvents rbCsv As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents pnlButtons As Panel
    Public WithEvents Label2 As Label
    Friend WithEvents pnlSpeichernGerät As Panel
    Friend WithEvents pnlClose As Panel
    Friend WithEvents pnlAnzeigen As Panel
    Friend WithEvents gbDatenträger As GroupBox
    Friend WithEvents pnlRead As Panel
    Friend WithEvents pnlSichern As Panel
End Class
