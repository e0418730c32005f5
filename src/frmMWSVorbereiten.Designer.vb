<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMWSVorbereiten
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
    Public WithEvents tMWSVorber_Status As System.Windows.Forms.TextBox
    Public WithEvents txtAktFabriknr As System.Windows.Forms.TextBox
    Public WithEvents txtAktFirmware As System.Windows.Forms.TextBox
    Public WithEvents cmdabbruch As System.Windows.Forms.Button
    Public WithEvents cmdRead As System.Windows.Forms.Button
    Public WithEvents cmdStart As System.Windows.Forms.Button
    Public WithEvents TxtAktGeraet As System.Windows.Forms.TextBox
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents lMWSVorber_Status As System.Windows.Forms.Label
    Public WithEvents lblFabriknr As System.Windows.Forms.Label
    Public WithEvents lblFirmware As System.Windows.Forms.Label
    Public WithEvents LblAktGeraet As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMWSVorbereiten))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tMWSVorber_Status = New System.Windows.Forms.TextBox()
        Me.txtAktFabriknr = New System.Windows.Forms.TextBox()
        Me.txtAktFirmware = New System.Windows.Forms.TextBox()
        Me.cmdabbruch = New System.Windows.Forms.Button()
        Me.cmdRead = New System.Windows.Forms.Button()
        Me.cmdStart = New System.Windows.Forms.Button()
        Me.TxtAktGeraet = New System.Windows.Forms.TextBox()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.lMWSVorber_Status = New System.Windows.Forms.Label()
        Me.lblFabriknr = New System.Windows.Forms.Label()
        Me.lblFirmware = New System.Windows.Forms.Label()
        Me.LblAktGeraet = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'tMWSVorber_Status
        '
        Me.tMWSVorber_Status.AcceptsReturn = True
        Me.tMWSVorber_Status.BackColor = System.Drawing.SystemColors.Window
        Me.tMWSVorber_Status.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tMWSVorber_Status.Enabled = False
        Me.tMWSVorber_Status.ForeColor = System.Drawing.Color.White
        Me.tMWSVorber_Status.Location = New System.Drawing.Point(256, 16)
        Me.tMWSVorber_Status.MaxLength = 0
        Me.tMWSVorber_Status.Name = "tMWSVorber_Status"
        Me.tMWSVorber_Status.ReadOnly = True
        Me.tMWSVorber_Status.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tMWSVorber_Status.Size = New System.Drawing.Size(163, 20)
        Me.tMWSVorber_Status.TabIndex = 10
        '
        'txtAktFabriknr
        '
        Me.txtAktFabriknr.AcceptsReturn = True
        Me.txtAktFabriknr.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtAktFabriknr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAktFabriknr.Enabled = False
        Me.txtAktFabriknr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAktFabriknr.Location = New System.Drawing.Point(88, 64)
        Me.txtAktFabriknr.MaxLength = 0
        Me.txtAktFabriknr.Name = "txtAktFabriknr"
        Me.txtAktFabriknr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAktFabriknr.Size = New System.Drawing.Size(97, 20)
        Me.txtAktFabriknr.TabIndex = 7
        '
        'txtAktFirmware
        '
        Me.txtAktFirmware.AcceptsReturn = True
        Me.txtAktFirmware.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtAktFirmware.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAktFirmware.Enabled = False
        Me.txtAktFirmware.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAktFirmware.Location = New System.Drawing.Point(88, 40)
        Me.txtAktFirmware.MaxLength = 0
        Me.txtAktFirmware.Name = "txtAktFirmware"
        Me.txtAktFirmware.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAktFirmware.Size = New System.Drawing.Size(97, 20)
        Me.txtAktFirmware.TabIndex = 6
        '
        'cmdabbruch
        '
        Me.cmdabbruch.BackColor = System.Drawing.Color.Transparent
        Me.cmdabbruch.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdabbruch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdabbruch.Location = New System.Drawing.Point(224, 280)
        Me.cmdabbruch.Name = "cmdabbruch"
        Me.cmdabbruch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdabbruch.Size = New System.Drawing.Size(195, 25)
        Me.cmdabbruch.TabIndex = 5
        Me.cmdabbruch.Text = "Abbrechen"
        Me.cmdabbruch.UseVisualStyleBackColor = False
        '
        'cmdRead
        '
        Me.cmdRead.BackColor = System.Drawing.Color.Transparent
        Me.cmdRead.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRead.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRead.Location = New System.Drawing.Point(152, 312)
        Me.cmdRead.Name = "cmdRead"
        Me.cmdRead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRead.Size = New System.Drawing.Size(137, 25)
        Me.cmdRead.TabIndex = 4
        Me.cmdRead.Text = "Aktualisieren"
        Me.cmdRead.UseVisualStyleBackColor = False
        Me.cmdRead.Visible = False
        '
        'cmdStart
        '
        Me.cmdStart.BackColor = System.Drawing.Color.Transparent
        Me.cmdStart.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStart.Location = New System.Drawing.Point(8, 280)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStart.Size = New System.Drawing.Size(209, 25)
        Me.cmdStart.TabIndex = 0
        Me.cmdStart.Text = "Start"
        Me.cmdStart.UseVisualStyleBackColor = False
        '
        'TxtAktGeraet
        '
        Me.TxtAktGeraet.AcceptsReturn = True
        Me.TxtAktGeraet.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TxtAktGeraet.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAktGeraet.Enabled = False
        Me.TxtAktGeraet.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAktGeraet.Location = New System.Drawing.Point(88, 16)
        Me.TxtAktGeraet.MaxLength = 0
        Me.TxtAktGeraet.Name = "TxtAktGeraet"
        Me.TxtAktGeraet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAktGeraet.Size = New System.Drawing.Size(97, 20)
        Me.TxtAktGeraet.TabIndex = 1
        '
        'Text1
        '
        Me.Text1.AcceptsReturn = True
        Me.Text1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.Location = New System.Drawing.Point(8, 104)
        Me.Text1.MaxLength = 0
        Me.Text1.Multiline = True
        Me.Text1.Name = "Text1"
        Me.Text1.ReadOnly = True
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.Size = New System.Drawing.Size(411, 169)
        Me.Text1.TabIndex = 2
        Me.Text1.Text = resources.GetString("Text1.Text")
        '
        'lMWSVorber_Status
        '
        Me.lMWSVorber_Status.BackColor = System.Drawing.Color.Transparent
        Me.lMWSVorber_Status.Cursor = System.Windows.Forms.Cursors.Default
        Me.lMWSVorber_Status.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lMWSVorber_Status.Location = New System.Drawing.Point(208, 16)
        Me.lMWSVorber_Status.Name = "lMWSVorber_Status"
        Me.lMWSVorber_Status.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lMWSVorber_Status.Size = New System.Drawing.Size(41, 17)
        Me.lMWSVorber_Status.TabIndex = 11
        Me.lMWSVorber_Status.Text = "Status:"
        Me.lMWSVorber_Status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFabriknr
        '
        Me.lblFabriknr.BackColor = System.Drawing.Color.Transparent
        Me.lblFabriknr.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFabriknr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFabriknr.Location = New System.Drawing.Point(16, 64)
        Me.lblFabriknr.Name = "lblFabriknr"
        Me.lblFabriknr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFabriknr.Size = New System.Drawing.Size(65, 17)
        Me.lblFabriknr.TabIndex = 9
        Me.lblFabriknr.Text = "FabrikNr.:"
        Me.lblFabriknr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFirmware
        '
        Me.lblFirmware.BackColor = System.Drawing.Color.Transparent
        Me.lblFirmware.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFirmware.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFirmware.Location = New System.Drawing.Point(16, 40)
        Me.lblFirmware.Name = "lblFirmware"
        Me.lblFirmware.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFirmware.Size = New System.Drawing.Size(57, 17)
        Me.lblFirmware.TabIndex = 8
        Me.lblFirmware.Text = "Firmware:"
        Me.lblFirmware.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAktGeraet
        '
        Me.LblAktGeraet.BackColor = System.Drawing.Color.Transparent
        Me.LblAktGeraet.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAktGeraet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAktGeraet.Location = New System.Drawing.Point(16, 16)
        Me.LblAktGeraet.Name = "LblAktGeraet"
        Me.LblAktGeraet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAktGeraet.Size = New System.Drawing.Size(57, 17)
        Me.LblAktGeraet.TabIndex = 2
        Me.LblAktGeraet.Text = "Gerät:"
        Me.LblAktGeraet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMWSVorbereiten
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(464, 361)
        Me.Controls.Add(Me.tMWSVorber_Status)
        Me.Controls.Add(Me.txtAktFabriknr)
        Me.Controls.Add(Me.txtAktFirmware)
        Me.Controls.Add(Me.cmdabbruch)
        Me.Controls.Add(Me.cmdRead)
        Me.Controls.Add(Me.cmdStart)
        Me.Controls.Add(Me.TxtAktGeraet)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.lMWSVorber_Status)
        Me.Controls.Add(Me.lblFabriknr)
        Me.Controls.Add(Me.lblFirmware)
        Me.Controls.Add(Me.LblAktGeraet)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 18)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMWSVorbereiten"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "MWSPrüfung vorbereiten"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
