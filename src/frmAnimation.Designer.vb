<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAnimation
#Region "Windows Form Designer generated code " 
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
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
	Public WithEvents txtZeitdauer As System.Windows.Forms.TextBox
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
	Public WithEvents Anfrage As System.Windows.Forms.TextBox
	Public WithEvents Antwort As System.Windows.Forms.TextBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Kom As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAnimation))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtZeitdauer = New System.Windows.Forms.TextBox()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Anfrage = New System.Windows.Forms.TextBox()
        Me.Antwort = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Kom = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtZeitdauer
        '
        Me.txtZeitdauer.AcceptsReturn = True
        Me.txtZeitdauer.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.txtZeitdauer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtZeitdauer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtZeitdauer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtZeitdauer.Location = New System.Drawing.Point(112, 56)
        Me.txtZeitdauer.MaxLength = 0
        Me.txtZeitdauer.Name = "txtZeitdauer"
        Me.txtZeitdauer.ReadOnly = True
        Me.txtZeitdauer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtZeitdauer.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtZeitdauer.Size = New System.Drawing.Size(113, 13)
        Me.txtZeitdauer.TabIndex = 8
        Me.txtZeitdauer.TabStop = False
        Me.txtZeitdauer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Text1
        '
        Me.Text1.AcceptsReturn = True
        Me.Text1.BackColor = System.Drawing.SystemColors.Window
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.Location = New System.Drawing.Point(285, 49)
        Me.Text1.MaxLength = 0
        Me.Text1.Name = "Text1"
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.Size = New System.Drawing.Size(41, 20)
        Me.Text1.TabIndex = 6
        Me.Text1.Text = "1"
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.Color.Transparent
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(11, 102)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(214, 27)
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "&Abbrechen"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 80)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(213, 16)
        Me.ProgressBar1.TabIndex = 4
        '
        'Anfrage
        '
        Me.Anfrage.AcceptsReturn = True
        Me.Anfrage.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.Anfrage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Anfrage.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Anfrage.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Anfrage.Location = New System.Drawing.Point(48, 8)
        Me.Anfrage.MaxLength = 0
        Me.Anfrage.Name = "Anfrage"
        Me.Anfrage.ReadOnly = True
        Me.Anfrage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Anfrage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Anfrage.Size = New System.Drawing.Size(177, 13)
        Me.Anfrage.TabIndex = 0
        Me.Anfrage.TabStop = False
        '
        'Antwort
        '
        Me.Antwort.AcceptsReturn = True
        Me.Antwort.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.Antwort.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Antwort.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Antwort.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Antwort.Location = New System.Drawing.Point(48, 32)
        Me.Antwort.MaxLength = 0
        Me.Antwort.Name = "Antwort"
        Me.Antwort.ReadOnly = True
        Me.Antwort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Antwort.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Antwort.Size = New System.Drawing.Size(177, 13)
        Me.Antwort.TabIndex = 1
        Me.Antwort.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(65, 17)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Zeitdauer:"
        '
        'Kom
        '
        Me.Kom.BackColor = System.Drawing.Color.Transparent
        Me.Kom.Cursor = System.Windows.Forms.Cursors.Default
        Me.Kom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Kom.Location = New System.Drawing.Point(8, 32)
        Me.Kom.Name = "Kom"
        Me.Kom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Kom.Size = New System.Drawing.Size(33, 17)
        Me.Kom.TabIndex = 3
        Me.Kom.Text = "Rxd:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(33, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Txd:"
        '
        'frmAnimation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(244, 151)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtZeitdauer)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Anfrage)
        Me.Controls.Add(Me.Antwort)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Kom)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(767, 611)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAnimation"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "TDSModul-Datenübertragung"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
