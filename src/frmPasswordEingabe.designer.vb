<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPasswordEingabe
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		Me.MdiParent=mdiTDSModul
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
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents cmdRead As System.Windows.Forms.Button
	Public WithEvents chkVALSARIX As System.Windows.Forms.CheckBox
	Public WithEvents chkParameter As System.Windows.Forms.CheckBox
	Public WithEvents chkDaten As System.Windows.Forms.CheckBox
	Public WithEvents chkEichen As System.Windows.Forms.CheckBox
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents txtPassword As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPasswordEingabe))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdRead = New System.Windows.Forms.Button
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.chkEichen = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.chkVALSARIX = New System.Windows.Forms.CheckBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.chkParameter = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.chkDaten = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.lblSaveInfo = New System.Windows.Forms.Label
        Me.cbPW_speichern = New System.Windows.Forms.CheckBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Frame2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.Transparent
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(259, 10)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(245, 30)
        Me.cmdClose.TabIndex = 3
        Me.cmdClose.Text = "&Abbrechen"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdRead
        '
        Me.cmdRead.BackColor = System.Drawing.Color.Transparent
        Me.cmdRead.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRead.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdRead.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRead.Location = New System.Drawing.Point(0, 10)
        Me.cmdRead.Name = "cmdRead"
        Me.cmdRead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRead.Size = New System.Drawing.Size(245, 30)
        Me.cmdRead.TabIndex = 2
        Me.cmdRead.Text = "&OK"
        Me.cmdRead.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.Transparent
        Me.Frame2.Controls.Add(Me.Panel6)
        Me.Frame2.Controls.Add(Me.Panel5)
        Me.Frame2.Controls.Add(Me.Panel4)
        Me.Frame2.Controls.Add(Me.Panel3)
        Me.Frame2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(269, 10)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(5)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(245, 151)
        Me.Frame2.TabIndex = 10
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Status Gerät"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.chkEichen)
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel6.Location = New System.Drawing.Point(5, 111)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(235, 30)
        Me.Panel6.TabIndex = 16
        '
        'chkEichen
        '
        Me.chkEichen.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkEichen.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkEichen.Enabled = False
        Me.chkEichen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEichen.Location = New System.Drawing.Point(200, 5)
        Me.chkEichen.Name = "chkEichen"
        Me.chkEichen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkEichen.Size = New System.Drawing.Size(17, 20)
        Me.chkEichen.TabIndex = 3
        Me.chkEichen.Tag = "ADF_LR_C"
        Me.chkEichen.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(10, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(79, 17)
        Me.Label5.TabIndex = 9
        Me.Label5.Tag = "CLR"
        Me.Label5.Text = "Eichebene:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.chkVALSARIX)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel5.Location = New System.Drawing.Point(5, 81)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(235, 30)
        Me.Panel5.TabIndex = 15
        '
        'chkVALSARIX
        '
        Me.chkVALSARIX.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVALSARIX.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkVALSARIX.Enabled = False
        Me.chkVALSARIX.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkVALSARIX.Location = New System.Drawing.Point(200, 5)
        Me.chkVALSARIX.Name = "chkVALSARIX"
        Me.chkVALSARIX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkVALSARIX.Size = New System.Drawing.Size(17, 20)
        Me.chkVALSARIX.TabIndex = 13
        Me.chkVALSARIX.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(10, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(142, 17)
        Me.Label8.TabIndex = 12
        Me.Label8.Tag = "CLR"
        Me.Label8.Text = "Zugangsebene RMA:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.chkParameter)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.Location = New System.Drawing.Point(5, 51)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(235, 30)
        Me.Panel4.TabIndex = 3
        '
        'chkParameter
        '
        Me.chkParameter.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkParameter.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkParameter.Enabled = False
        Me.chkParameter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkParameter.Location = New System.Drawing.Point(200, 5)
        Me.chkParameter.Name = "chkParameter"
        Me.chkParameter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkParameter.Size = New System.Drawing.Size(17, 20)
        Me.chkParameter.TabIndex = 5
        Me.chkParameter.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(10, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(178, 17)
        Me.Label4.TabIndex = 8
        Me.Label4.Tag = "CLR"
        Me.Label4.Text = "Zugangsebene Parameter:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.chkDaten)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(5, 21)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(235, 30)
        Me.Panel3.TabIndex = 14
        '
        'chkDaten
        '
        Me.chkDaten.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDaten.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDaten.Enabled = False
        Me.chkDaten.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDaten.Location = New System.Drawing.Point(200, 5)
        Me.chkDaten.Name = "chkDaten"
        Me.chkDaten.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDaten.Size = New System.Drawing.Size(17, 20)
        Me.chkDaten.TabIndex = 4
        Me.chkDaten.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(10, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(150, 17)
        Me.Label3.TabIndex = 7
        Me.Label3.Tag = "CLR"
        Me.Label3.Text = "Zugangsebene Daten:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me.lblSaveInfo)
        Me.Frame1.Controls.Add(Me.cbPW_speichern)
        Me.Frame1.Controls.Add(Me.Panel2)
        Me.Frame1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(10, 10)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(5)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(245, 151)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Tag = "CLR"
        Me.Frame1.Text = "Passwort Eingabe "
        '
        'lblSaveInfo
        '
        Me.lblSaveInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSaveInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblSaveInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaveInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSaveInfo.Location = New System.Drawing.Point(5, 129)
        Me.lblSaveInfo.Name = "lblSaveInfo"
        Me.lblSaveInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSaveInfo.Size = New System.Drawing.Size(235, 17)
        Me.lblSaveInfo.TabIndex = 4
        Me.lblSaveInfo.Tag = "CLR"
        Me.lblSaveInfo.Text = "Zugangpasswort erfolgreich gespeichert"
        Me.lblSaveInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbPW_speichern
        '
        Me.cbPW_speichern.AutoSize = True
        Me.cbPW_speichern.Dock = System.Windows.Forms.DockStyle.Top
        Me.cbPW_speichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.cbPW_speichern.Location = New System.Drawing.Point(5, 51)
        Me.cbPW_speichern.Name = "cbPW_speichern"
        Me.cbPW_speichern.Padding = New System.Windows.Forms.Padding(0, 5, 8, 5)
        Me.cbPW_speichern.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cbPW_speichern.Size = New System.Drawing.Size(235, 31)
        Me.cbPW_speichern.TabIndex = 3
        Me.cbPW_speichern.Text = "Speichern für nächste Sitzung"
        Me.cbPW_speichern.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtPassword)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(5, 21)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(235, 30)
        Me.Panel2.TabIndex = 2
        '
        'txtPassword
        '
        Me.txtPassword.AcceptsReturn = True
        Me.txtPassword.BackColor = System.Drawing.SystemColors.Window
        Me.txtPassword.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPassword.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPassword.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPassword.Location = New System.Drawing.Point(145, 3)
        Me.txtPassword.MaxLength = 6
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPassword.Size = New System.Drawing.Size(81, 23)
        Me.txtPassword.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(10, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(117, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Tag = "CLR"
        Me.Label1.Text = "Zugangpasswort:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.cmdClose)
        Me.Panel1.Controls.Add(Me.cmdRead)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(10, 161)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.Panel1.Size = New System.Drawing.Size(504, 40)
        Me.Panel1.TabIndex = 11
        '
        'frmPasswordEingabe
        '
        Me.AcceptButton = Me.cmdRead
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(524, 211)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Panel1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(-1, 18)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(540, 250)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(540, 250)
        Me.Name = "frmPasswordEingabe"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Passwort eingeben"
        Me.Frame2.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cbPW_speichern As CheckBox
    Public WithEvents lblSaveInfo As Label
#End Region
End Class
