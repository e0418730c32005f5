<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMWSBeenden
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		MdiParent=mdiTDSModul
		mdiTDSModul.Show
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
	Public WithEvents tMWSEnde_Status As System.Windows.Forms.TextBox
	Public WithEvents cmdStart As System.Windows.Forms.Button
	Public WithEvents cmdRead As System.Windows.Forms.Button
	Public WithEvents cmdabbruch As System.Windows.Forms.Button
	Public WithEvents TxtAktGeraet As System.Windows.Forms.TextBox
	Public WithEvents txtAktFirmware As System.Windows.Forms.TextBox
	Public WithEvents txtAktFabriknr As System.Windows.Forms.TextBox
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents lMWSEnde_Status As System.Windows.Forms.Label
	Public WithEvents LblAktGeraet As System.Windows.Forms.Label
	Public WithEvents lblFirmware As System.Windows.Forms.Label
	Public WithEvents lblFabriknr As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container()
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMWSBeenden))
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me.tMWSEnde_Status = New System.Windows.Forms.TextBox()
Me.cmdStart = New System.Windows.Forms.Button()
Me.cmdRead = New System.Windows.Forms.Button()
Me.cmdabbruch = New System.Windows.Forms.Button()
Me.TxtAktGeraet = New System.Windows.Forms.TextBox()
Me.txtAktFirmware = New System.Windows.Forms.TextBox()
Me.txtAktFabriknr = New System.Windows.Forms.TextBox()
Me.Text1 = New System.Windows.Forms.TextBox()
Me.lMWSEnde_Status = New System.Windows.Forms.Label()
Me.LblAktGeraet = New System.Windows.Forms.Label()
Me.lblFirmware = New System.Windows.Forms.Label()
Me.lblFabriknr = New System.Windows.Forms.Label()
Me.SuspendLayout()
'
'tMWSEnde_Status
'
Me.tMWSEnde_Status.AcceptsReturn = True
Me.tMWSEnde_Status.BackColor = System.Drawing.SystemColors.ControlLightLight
Me.tMWSEnde_Status.Cursor = System.Windows.Forms.Cursors.IBeam
Me.tMWSEnde_Status.Enabled = False
Me.tMWSEnde_Status.ForeColor = System.Drawing.SystemColors.ControlLightLight
Me.tMWSEnde_Status.Location = New System.Drawing.Point(248, 16)
Me.tMWSEnde_Status.MaxLength = 0
Me.tMWSEnde_Status.Name = "tMWSEnde_Status"
Me.tMWSEnde_Status.ReadOnly = True
Me.tMWSEnde_Status.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.tMWSEnde_Status.Size = New System.Drawing.Size(153, 20)
Me.tMWSEnde_Status.TabIndex = 11
Me.tMWSEnde_Status.Text = "nicht OK"
'
'cmdStart
'
Me.cmdStart.BackColor = System.Drawing.Color.Transparent
Me.cmdStart.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdStart.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdStart.Location = New System.Drawing.Point(8, 263)
Me.cmdStart.Name = "cmdStart"
Me.cmdStart.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdStart.Size = New System.Drawing.Size(201, 25)
Me.cmdStart.TabIndex = 0
Me.cmdStart.Text = "Start"
Me.cmdStart.UseVisualStyleBackColor = false
'
'cmdRead
'
Me.cmdRead.BackColor = System.Drawing.SystemColors.Control
Me.cmdRead.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdRead.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdRead.Location = New System.Drawing.Point(144, 296)
Me.cmdRead.Name = "cmdRead"
Me.cmdRead.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdRead.Size = New System.Drawing.Size(137, 25)
Me.cmdRead.TabIndex = 8
Me.cmdRead.Text = "Aktualisieren"
Me.cmdRead.UseVisualStyleBackColor = false
Me.cmdRead.Visible = false
'
'cmdabbruch
'
Me.cmdabbruch.BackColor = System.Drawing.Color.Transparent
Me.cmdabbruch.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdabbruch.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdabbruch.Location = New System.Drawing.Point(215, 263)
Me.cmdabbruch.Name = "cmdabbruch"
Me.cmdabbruch.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdabbruch.Size = New System.Drawing.Size(186, 25)
Me.cmdabbruch.TabIndex = 7
Me.cmdabbruch.Text = "Abbrechen"
Me.cmdabbruch.UseVisualStyleBackColor = false
'
'TxtAktGeraet
'
Me.TxtAktGeraet.AcceptsReturn = True
Me.TxtAktGeraet.BackColor = System.Drawing.SystemColors.ControlLightLight
Me.TxtAktGeraet.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TxtAktGeraet.Enabled = False
Me.TxtAktGeraet.ForeColor = System.Drawing.SystemColors.WindowText
Me.TxtAktGeraet.Location = New System.Drawing.Point(80, 16)
Me.TxtAktGeraet.MaxLength = 0
Me.TxtAktGeraet.Name = "TxtAktGeraet"
Me.TxtAktGeraet.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TxtAktGeraet.Size = New System.Drawing.Size(97, 20)
Me.TxtAktGeraet.TabIndex = 3
'
'txtAktFirmware
'
Me.txtAktFirmware.AcceptsReturn = True
Me.txtAktFirmware.BackColor = System.Drawing.SystemColors.ControlLightLight
Me.txtAktFirmware.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtAktFirmware.Enabled = False
Me.txtAktFirmware.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtAktFirmware.Location = New System.Drawing.Point(80, 40)
Me.txtAktFirmware.MaxLength = 0
Me.txtAktFirmware.Name = "txtAktFirmware"
Me.txtAktFirmware.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtAktFirmware.Size = New System.Drawing.Size(97, 20)
Me.txtAktFirmware.TabIndex = 2
'
'txtAktFabriknr
'
Me.txtAktFabriknr.AcceptsReturn = True
Me.txtAktFabriknr.BackColor = System.Drawing.SystemColors.ControlLightLight
Me.txtAktFabriknr.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtAktFabriknr.Enabled = False
Me.txtAktFabriknr.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtAktFabriknr.Location = New System.Drawing.Point(80, 64)
Me.txtAktFabriknr.MaxLength = 0
Me.txtAktFabriknr.Name = "txtAktFabriknr"
Me.txtAktFabriknr.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtAktFabriknr.Size = New System.Drawing.Size(97, 20)
Me.txtAktFabriknr.TabIndex = 1
'
'Text1
'
Me.Text1.AcceptsReturn = True
Me.Text1.BackColor = System.Drawing.SystemColors.ControlLightLight
Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
Me.Text1.Location = New System.Drawing.Point(8, 104)
Me.Text1.MaxLength = 0
Me.Text1.Multiline = true
Me.Text1.Name = "Text1"
Me.Text1.ReadOnly = true
Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Text1.Size = New System.Drawing.Size(393, 153)
Me.Text1.TabIndex = 4
Me.Text1.Text = resources.GetString("Text1.Text")
'
'lMWSEnde_Status
'
Me.lMWSEnde_Status.BackColor = System.Drawing.Color.Transparent
Me.lMWSEnde_Status.Cursor = System.Windows.Forms.Cursors.Default
Me.lMWSEnde_Status.ForeColor = System.Drawing.SystemColors.ControlText
Me.lMWSEnde_Status.Location = New System.Drawing.Point(200, 16)
Me.lMWSEnde_Status.Name = "lMWSEnde_Status"
Me.lMWSEnde_Status.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lMWSEnde_Status.Size = New System.Drawing.Size(57, 17)
Me.lMWSEnde_Status.TabIndex = 10
Me.lMWSEnde_Status.Text = "Status:"
Me.lMWSEnde_Status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'LblAktGeraet
'
Me.LblAktGeraet.BackColor = System.Drawing.Color.Transparent
Me.LblAktGeraet.Cursor = System.Windows.Forms.Cursors.Default
Me.LblAktGeraet.ForeColor = System.Drawing.SystemColors.ControlText
Me.LblAktGeraet.Location = New System.Drawing.Point(8, 16)
Me.LblAktGeraet.Name = "LblAktGeraet"
Me.LblAktGeraet.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LblAktGeraet.Size = New System.Drawing.Size(57, 17)
Me.LblAktGeraet.TabIndex = 6
Me.LblAktGeraet.Text = "Gerät:"
Me.LblAktGeraet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'lblFirmware
'
Me.lblFirmware.BackColor = System.Drawing.Color.Transparent
Me.lblFirmware.Cursor = System.Windows.Forms.Cursors.Default
Me.lblFirmware.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblFirmware.Location = New System.Drawing.Point(8, 40)
Me.lblFirmware.Name = "lblFirmware"
Me.lblFirmware.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblFirmware.Size = New System.Drawing.Size(57, 17)
Me.lblFirmware.TabIndex = 5
Me.lblFirmware.Text = "Firmware:"
Me.lblFirmware.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'lblFabriknr
'
Me.lblFabriknr.BackColor = System.Drawing.Color.Transparent
Me.lblFabriknr.Cursor = System.Windows.Forms.Cursors.Default
Me.lblFabriknr.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblFabriknr.Location = New System.Drawing.Point(8, 64)
Me.lblFabriknr.Name = "lblFabriknr"
Me.lblFabriknr.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblFabriknr.Size = New System.Drawing.Size(65, 17)
Me.lblFabriknr.TabIndex = 4
Me.lblFabriknr.Text = "FabrikNr.:"
Me.lblFabriknr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'frmMWSBeenden
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.ClientSize = New System.Drawing.Size(463, 296)
Me.Controls.Add(Me.tMWSEnde_Status)
Me.Controls.Add(Me.cmdStart)
Me.Controls.Add(Me.cmdRead)
Me.Controls.Add(Me.cmdabbruch)
Me.Controls.Add(Me.TxtAktGeraet)
Me.Controls.Add(Me.txtAktFirmware)
Me.Controls.Add(Me.txtAktFabriknr)
Me.Controls.Add(Me.Text1)
Me.Controls.Add(Me.lMWSEnde_Status)
Me.Controls.Add(Me.LblAktGeraet)
Me.Controls.Add(Me.lblFirmware)
Me.Controls.Add(Me.lblFabriknr)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
Me.Location = New System.Drawing.Point(3, 22)
Me.MaximizeBox = false
Me.MinimizeBox = false
Me.Name = "frmMWSBeenden"
Me.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.ShowInTaskbar = false
Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
Me.Text = "MWS-Prüfung beenden"
Me.ResumeLayout(false)
Me.PerformLayout

End Sub
#End Region 
End Class
