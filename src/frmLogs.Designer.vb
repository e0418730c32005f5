Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmLogs
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.MdiParent = mdiTDSModul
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
    Public WithEvents cmdAktualisieren As System.Windows.Forms.Button
    Public DialogSave As System.Windows.Forms.SaveFileDialog
    Public WithEvents cmdReadLog As System.Windows.Forms.Button
    Public WithEvents cmdSave As System.Windows.Forms.Button
    Public WithEvents optShowType_Ori As System.Windows.Forms.RadioButton
    Public WithEvents optShowType_List As System.Windows.Forms.RadioButton
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents lvLog_0 As System.Windows.Forms.ListView
    Public WithEvents _txtOrigTel_0 As System.Windows.Forms.RichTextBox
    Public WithEvents _Tab1_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents lvLog_1 As System.Windows.Forms.ListView
    Public WithEvents _txtOrigTel_1 As System.Windows.Forms.RichTextBox
    Public WithEvents _Tab1_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents _txtOrigTel_2 As System.Windows.Forms.RichTextBox
    Public WithEvents lvLog_2 As System.Windows.Forms.ListView
    Public WithEvents _Tab1_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents _txtOrigTel_3 As System.Windows.Forms.RichTextBox
    Public WithEvents lvLog_3 As System.Windows.Forms.ListView
    Public WithEvents _Tab1_TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents Tab1 As System.Windows.Forms.TabControl
    Public WithEvents chkDate As System.Windows.Forms.CheckBox
    Public WithEvents lblBis As System.Windows.Forms.Label
    Public WithEvents lblVon As System.Windows.Forms.Label
    Public WithEvents frmZeitraum As System.Windows.Forms.GroupBox
    Public WithEvents cbTelegramme As System.Windows.Forms.ComboBox
    Public WithEvents frmTelegrammabfrage As System.Windows.Forms.GroupBox
    Public WithEvents optEndgeräte As System.Windows.Forms.RadioButton
    Public WithEvents optKM2 As System.Windows.Forms.RadioButton
    Public WithEvents frmGeräteabfrage As System.Windows.Forms.GroupBox
    Public WithEvents txtMeasurePlace As System.Windows.Forms.TextBox
    Public WithEvents txtIECPassWord As System.Windows.Forms.TextBox
    Public WithEvents lblIECPassword As System.Windows.Forms.Label
    Public WithEvents lblMessstelle As System.Windows.Forms.Label
    Public WithEvents frmEinstellungen As System.Windows.Forms.GroupBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogs))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdAktualisieren = New System.Windows.Forms.Button()
        Me.DialogSave = New System.Windows.Forms.SaveFileDialog()
        Me.cmdReadLog = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.optShowType_Ori = New System.Windows.Forms.RadioButton()
        Me.optShowType_List = New System.Windows.Forms.RadioButton()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.Tab1 = New System.Windows.Forms.TabControl()
        Me._Tab1_TabPage0 = New System.Windows.Forms.TabPage()
        Me.lvLog_0 = New System.Windows.Forms.ListView()
        Me._txtOrigTel_0 = New System.Windows.Forms.RichTextBox()
        Me._Tab1_TabPage1 = New System.Windows.Forms.TabPage()
        Me.lvLog_1 = New System.Windows.Forms.ListView()
        Me._txtOrigTel_1 = New System.Windows.Forms.RichTextBox()
        Me._Tab1_TabPage2 = New System.Windows.Forms.TabPage()
        Me.lvLog_2 = New System.Windows.Forms.ListView()
        Me._txtOrigTel_2 = New System.Windows.Forms.RichTextBox()
        Me._Tab1_TabPage3 = New System.Windows.Forms.TabPage()
        Me.lvLog_3 = New System.Windows.Forms.ListView()
        Me._txtOrigTel_3 = New System.Windows.Forms.RichTextBox()
        Me.frmEinstellungen = New System.Windows.Forms.GroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.frmZeitraum = New System.Windows.Forms.GroupBox()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.chkDate = New System.Windows.Forms.CheckBox()
        Me.lblBis = New System.Windows.Forms.Label()
        Me.lblVon = New System.Windows.Forms.Label()
        Me.frmTelegrammabfrage = New System.Windows.Forms.GroupBox()
        Me.cbTelegramme = New System.Windows.Forms.ComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.frmGeräteabfrage = New System.Windows.Forms.GroupBox()
        Me.optEndgeräte = New System.Windows.Forms.RadioButton()
        Me.optKM2 = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txtIECPassWord = New System.Windows.Forms.TextBox()
        Me.lblIECPassword = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtMeasurePlace = New System.Windows.Forms.TextBox()
        Me.lblMessstelle = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.pnlShape_3 = New System.Windows.Forms.Panel()
        Me.lShape_3 = New System.Windows.Forms.Label()
        Me.pnlShape_2 = New System.Windows.Forms.Panel()
        Me.lShape_2 = New System.Windows.Forms.Label()
        Me.pnlShape_1 = New System.Windows.Forms.Panel()
        Me.lShape_1 = New System.Windows.Forms.Label()
        Me.pnlShape_0 = New System.Windows.Forms.Panel()
        Me.lShape_0 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tmrHideTooltip = New System.Windows.Forms.Timer(Me.components)
        Me.Tab1.SuspendLayout()
        Me._Tab1_TabPage0.SuspendLayout()
        Me._Tab1_TabPage1.SuspendLayout()
        Me._Tab1_TabPage2.SuspendLayout()
        Me._Tab1_TabPage3.SuspendLayout()
        Me.frmEinstellungen.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.frmZeitraum.SuspendLayout()
        Me.frmTelegrammabfrage.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.frmGeräteabfrage.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.pnlShape_3.SuspendLayout()
        Me.pnlShape_2.SuspendLayout()
        Me.pnlShape_1.SuspendLayout()
        Me.pnlShape_0.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdAktualisieren
        '
        Me.cmdAktualisieren.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAktualisieren.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdAktualisieren.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAktualisieren.Location = New System.Drawing.Point(140, 0)
        Me.cmdAktualisieren.Name = "cmdAktualisieren"
        Me.cmdAktualisieren.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAktualisieren.Size = New System.Drawing.Size(50, 30)
        Me.cmdAktualisieren.TabIndex = 23
        Me.cmdAktualisieren.Text = "Aktualisieren"
        Me.cmdAktualisieren.UseVisualStyleBackColor = False
        Me.cmdAktualisieren.Visible = False
        '
        'DialogSave
        '
        Me.DialogSave.AutoUpgradeEnabled = False
        '
        'cmdReadLog
        '
        Me.cmdReadLog.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReadLog.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdReadLog.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReadLog.Location = New System.Drawing.Point(0, 0)
        Me.cmdReadLog.Name = "cmdReadLog"
        Me.cmdReadLog.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReadLog.Size = New System.Drawing.Size(113, 30)
        Me.cmdReadLog.TabIndex = 6
        Me.cmdReadLog.Tag = "CLR"
        Me.cmdReadLog.Text = "&Lesen"
        Me.cmdReadLog.UseVisualStyleBackColor = False
        '
        'cmdSave
        '
        Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdSave.Enabled = False
        Me.cmdSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSave.Location = New System.Drawing.Point(0, 0)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSave.Size = New System.Drawing.Size(120, 30)
        Me.cmdSave.TabIndex = 9
        Me.cmdSave.Tag = "CLR"
        Me.cmdSave.Text = "&Speichern"
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'optShowType_Ori
        '
        Me.optShowType_Ori.Cursor = System.Windows.Forms.Cursors.Default
        Me.optShowType_Ori.Dock = System.Windows.Forms.DockStyle.Left
        Me.optShowType_Ori.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optShowType_Ori.Location = New System.Drawing.Point(55, 0)
        Me.optShowType_Ori.Name = "optShowType_Ori"
        Me.optShowType_Ori.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optShowType_Ori.Size = New System.Drawing.Size(81, 30)
        Me.optShowType_Ori.TabIndex = 10
        Me.optShowType_Ori.TabStop = True
        Me.optShowType_Ori.Text = "Orig. Tel"
        Me.optShowType_Ori.UseVisualStyleBackColor = False
        '
        'optShowType_List
        '
        Me.optShowType_List.Checked = True
        Me.optShowType_List.Cursor = System.Windows.Forms.Cursors.Default
        Me.optShowType_List.Dock = System.Windows.Forms.DockStyle.Left
        Me.optShowType_List.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optShowType_List.Location = New System.Drawing.Point(0, 0)
        Me.optShowType_List.Name = "optShowType_List"
        Me.optShowType_List.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optShowType_List.Size = New System.Drawing.Size(55, 30)
        Me.optShowType_List.TabIndex = 13
        Me.optShowType_List.TabStop = True
        Me.optShowType_List.Text = "Liste"
        Me.optShowType_List.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(10, 0)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(120, 30)
        Me.cmdCancel.TabIndex = 0
        Me.cmdCancel.Tag = "CLR"
        Me.cmdCancel.Text = "&Abbrechen"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'Tab1
        '
        Me.Tab1.Controls.Add(Me._Tab1_TabPage0)
        Me.Tab1.Controls.Add(Me._Tab1_TabPage1)
        Me.Tab1.Controls.Add(Me._Tab1_TabPage2)
        Me.Tab1.Controls.Add(Me._Tab1_TabPage3)
        Me.Tab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab1.ItemSize = New System.Drawing.Size(42, 22)
        Me.Tab1.Location = New System.Drawing.Point(0, 10)
        Me.Tab1.Name = "Tab1"
        Me.Tab1.SelectedIndex = 0
        Me.Tab1.Size = New System.Drawing.Size(788, 628)
        Me.Tab1.TabIndex = 3
        '
        '_Tab1_TabPage0
        '
        Me._Tab1_TabPage0.Controls.Add(Me.lvLog_0)
        Me._Tab1_TabPage0.Controls.Add(Me._txtOrigTel_0)
        Me._Tab1_TabPage0.Location = New System.Drawing.Point(4, 26)
        Me._Tab1_TabPage0.Name = "_Tab1_TabPage0"
        Me._Tab1_TabPage0.Size = New System.Drawing.Size(780, 598)
        Me._Tab1_TabPage0.TabIndex = 0
        Me._Tab1_TabPage0.Text = "neLog"
        '
        'lvLog_0
        '
        Me.lvLog_0.BackColor = System.Drawing.SystemColors.Window
        Me.lvLog_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvLog_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lvLog_0.FullRowSelect = True
        Me.lvLog_0.HideSelection = False
        Me.lvLog_0.LabelWrap = False
        Me.lvLog_0.Location = New System.Drawing.Point(0, 0)
        Me.lvLog_0.Name = "lvLog_0"
        Me.lvLog_0.Size = New System.Drawing.Size(780, 598)
        Me.lvLog_0.Sorting = System.Windows.Forms.SortOrder.Descending
        Me.lvLog_0.TabIndex = 11
        Me.lvLog_0.UseCompatibleStateImageBehavior = False
        Me.lvLog_0.View = System.Windows.Forms.View.Details
        '
        '_txtOrigTel_0
        '
        Me._txtOrigTel_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me._txtOrigTel_0.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtOrigTel_0.Location = New System.Drawing.Point(0, 0)
        Me._txtOrigTel_0.Name = "_txtOrigTel_0"
        Me._txtOrigTel_0.Size = New System.Drawing.Size(780, 598)
        Me._txtOrigTel_0.TabIndex = 19
        Me._txtOrigTel_0.Text = ""
        '
        '_Tab1_TabPage1
        '
        Me._Tab1_TabPage1.Controls.Add(Me.lvLog_1)
        Me._Tab1_TabPage1.Controls.Add(Me._txtOrigTel_1)
        Me._Tab1_TabPage1.Location = New System.Drawing.Point(4, 26)
        Me._Tab1_TabPage1.Name = "_Tab1_TabPage1"
        Me._Tab1_TabPage1.Size = New System.Drawing.Size(780, 598)
        Me._Tab1_TabPage1.TabIndex = 1
        Me._Tab1_TabPage1.Text = "eLog"
        '
        'lvLog_1
        '
        Me.lvLog_1.BackColor = System.Drawing.SystemColors.Window
        Me.lvLog_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvLog_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lvLog_1.FullRowSelect = True
        Me.lvLog_1.HideSelection = False
        Me.lvLog_1.LabelWrap = False
        Me.lvLog_1.Location = New System.Drawing.Point(0, 0)
        Me.lvLog_1.Name = "lvLog_1"
        Me.lvLog_1.Size = New System.Drawing.Size(780, 598)
        Me.lvLog_1.Sorting = System.Windows.Forms.SortOrder.Descending
        Me.lvLog_1.TabIndex = 16
        Me.lvLog_1.UseCompatibleStateImageBehavior = False
        Me.lvLog_1.View = System.Windows.Forms.View.Details
        '
        '_txtOrigTel_1
        '
        Me._txtOrigTel_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._txtOrigTel_1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtOrigTel_1.Location = New System.Drawing.Point(0, 0)
        Me._txtOrigTel_1.Name = "_txtOrigTel_1"
        Me._txtOrigTel_1.Size = New System.Drawing.Size(780, 598)
        Me._txtOrigTel_1.TabIndex = 18
        Me._txtOrigTel_1.Text = ""
        '
        '_Tab1_TabPage2
        '
        Me._Tab1_TabPage2.Controls.Add(Me.lvLog_2)
        Me._Tab1_TabPage2.Controls.Add(Me._txtOrigTel_2)
        Me._Tab1_TabPage2.Location = New System.Drawing.Point(4, 26)
        Me._Tab1_TabPage2.Name = "_Tab1_TabPage2"
        Me._Tab1_TabPage2.Size = New System.Drawing.Size(780, 598)
        Me._Tab1_TabPage2.TabIndex = 2
        Me._Tab1_TabPage2.Text = "Daten"
        '
        'lvLog_2
        '
        Me.lvLog_2.BackColor = System.Drawing.SystemColors.Window
        Me.lvLog_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvLog_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lvLog_2.FullRowSelect = True
        Me.lvLog_2.HideSelection = False
        Me.lvLog_2.LabelWrap = False
        Me.lvLog_2.Location = New System.Drawing.Point(0, 0)
        Me.lvLog_2.Name = "lvLog_2"
        Me.lvLog_2.Size = New System.Drawing.Size(780, 598)
        Me.lvLog_2.Sorting = System.Windows.Forms.SortOrder.Descending
        Me.lvLog_2.TabIndex = 15
        Me.lvLog_2.UseCompatibleStateImageBehavior = False
        Me.lvLog_2.View = System.Windows.Forms.View.Details
        '
        '_txtOrigTel_2
        '
        Me._txtOrigTel_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me._txtOrigTel_2.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtOrigTel_2.Location = New System.Drawing.Point(0, 0)
        Me._txtOrigTel_2.Name = "_txtOrigTel_2"
        Me._txtOrigTel_2.Size = New System.Drawing.Size(780, 598)
        Me._txtOrigTel_2.TabIndex = 17
        Me._txtOrigTel_2.Text = ""
        '
        '_Tab1_TabPage3
        '
        Me._Tab1_TabPage3.Controls.Add(Me.lvLog_3)
        Me._Tab1_TabPage3.Controls.Add(Me._txtOrigTel_3)
        Me._Tab1_TabPage3.Location = New System.Drawing.Point(4, 26)
        Me._Tab1_TabPage3.Name = "_Tab1_TabPage3"
        Me._Tab1_TabPage3.Size = New System.Drawing.Size(780, 598)
        Me._Tab1_TabPage3.TabIndex = 3
        Me._Tab1_TabPage3.Text = "andere Tel."
        '
        'lvLog_3
        '
        Me.lvLog_3.BackColor = System.Drawing.SystemColors.Window
        Me.lvLog_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvLog_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lvLog_3.FullRowSelect = True
        Me.lvLog_3.HideSelection = False
        Me.lvLog_3.LabelWrap = False
        Me.lvLog_3.Location = New System.Drawing.Point(0, 0)
        Me.lvLog_3.Name = "lvLog_3"
        Me.lvLog_3.Size = New System.Drawing.Size(780, 598)
        Me.lvLog_3.Sorting = System.Windows.Forms.SortOrder.Descending
        Me.lvLog_3.TabIndex = 25
        Me.lvLog_3.UseCompatibleStateImageBehavior = False
        Me.lvLog_3.View = System.Windows.Forms.View.Details
        '
        '_txtOrigTel_3
        '
        Me._txtOrigTel_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me._txtOrigTel_3.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtOrigTel_3.Location = New System.Drawing.Point(0, 0)
        Me._txtOrigTel_3.Name = "_txtOrigTel_3"
        Me._txtOrigTel_3.Size = New System.Drawing.Size(780, 598)
        Me._txtOrigTel_3.TabIndex = 24
        Me._txtOrigTel_3.Text = ""
        '
        'frmEinstellungen
        '
        Me.frmEinstellungen.AutoSize = True
        Me.frmEinstellungen.BackColor = System.Drawing.Color.Transparent
        Me.frmEinstellungen.Controls.Add(Me.Panel4)
        Me.frmEinstellungen.Controls.Add(Me.Panel2)
        Me.frmEinstellungen.Controls.Add(Me.Panel1)
        Me.frmEinstellungen.Dock = System.Windows.Forms.DockStyle.Top
        Me.frmEinstellungen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmEinstellungen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmEinstellungen.Location = New System.Drawing.Point(10, 10)
        Me.frmEinstellungen.Name = "frmEinstellungen"
        Me.frmEinstellungen.Padding = New System.Windows.Forms.Padding(10)
        Me.frmEinstellungen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmEinstellungen.Size = New System.Drawing.Size(788, 163)
        Me.frmEinstellungen.TabIndex = 1
        Me.frmEinstellungen.TabStop = False
        Me.frmEinstellungen.Text = "Einstellungen"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.frmZeitraum)
        Me.Panel4.Controls.Add(Me.frmTelegrammabfrage)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.Location = New System.Drawing.Point(10, 98)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Panel4.Size = New System.Drawing.Size(768, 55)
        Me.Panel4.TabIndex = 19
        '
        'frmZeitraum
        '
        Me.frmZeitraum.Controls.Add(Me.dtpTo)
        Me.frmZeitraum.Controls.Add(Me.dtpFrom)
        Me.frmZeitraum.Controls.Add(Me.chkDate)
        Me.frmZeitraum.Controls.Add(Me.lblBis)
        Me.frmZeitraum.Controls.Add(Me.lblVon)
        Me.frmZeitraum.Dock = System.Windows.Forms.DockStyle.Left
        Me.frmZeitraum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmZeitraum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmZeitraum.Location = New System.Drawing.Point(0, 5)
        Me.frmZeitraum.Name = "frmZeitraum"
        Me.frmZeitraum.Padding = New System.Windows.Forms.Padding(0)
        Me.frmZeitraum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmZeitraum.Size = New System.Drawing.Size(377, 50)
        Me.frmZeitraum.TabIndex = 28
        Me.frmZeitraum.TabStop = False
        Me.frmZeitraum.Text = "Zeitraum"
        '
        'dtpTo
        '
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpTo.Location = New System.Drawing.Point(268, 17)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(96, 20)
        Me.dtpTo.TabIndex = 34
        '
        'dtpFrom
        '
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFrom.Location = New System.Drawing.Point(112, 18)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(96, 20)
        Me.dtpFrom.TabIndex = 34
        '
        'chkDate
        '
        Me.chkDate.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDate.Location = New System.Drawing.Point(8, 16)
        Me.chkDate.Name = "chkDate"
        Me.chkDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDate.Size = New System.Drawing.Size(49, 25)
        Me.chkDate.TabIndex = 29
        Me.chkDate.Text = "aktiv"
        Me.chkDate.UseVisualStyleBackColor = False
        '
        'lblBis
        '
        Me.lblBis.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBis.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBis.Location = New System.Drawing.Point(236, 21)
        Me.lblBis.Name = "lblBis"
        Me.lblBis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBis.Size = New System.Drawing.Size(25, 17)
        Me.lblBis.TabIndex = 33
        Me.lblBis.Text = "Bis:"
        '
        'lblVon
        '
        Me.lblVon.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVon.Location = New System.Drawing.Point(80, 21)
        Me.lblVon.Name = "lblVon"
        Me.lblVon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVon.Size = New System.Drawing.Size(41, 16)
        Me.lblVon.TabIndex = 32
        Me.lblVon.Text = "Von:"
        '
        'frmTelegrammabfrage
        '
        Me.frmTelegrammabfrage.Controls.Add(Me.cbTelegramme)
        Me.frmTelegrammabfrage.Dock = System.Windows.Forms.DockStyle.Right
        Me.frmTelegrammabfrage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmTelegrammabfrage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmTelegrammabfrage.Location = New System.Drawing.Point(511, 5)
        Me.frmTelegrammabfrage.Name = "frmTelegrammabfrage"
        Me.frmTelegrammabfrage.Padding = New System.Windows.Forms.Padding(5)
        Me.frmTelegrammabfrage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmTelegrammabfrage.Size = New System.Drawing.Size(257, 50)
        Me.frmTelegrammabfrage.TabIndex = 26
        Me.frmTelegrammabfrage.TabStop = False
        Me.frmTelegrammabfrage.Text = "Telegrammabfrage"
        Me.frmTelegrammabfrage.Visible = False
        '
        'cbTelegramme
        '
        Me.cbTelegramme.BackColor = System.Drawing.SystemColors.Window
        Me.cbTelegramme.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbTelegramme.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbTelegramme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTelegramme.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbTelegramme.Items.AddRange(New Object() {"/?!            Standardabfrage", "/?00!        Alle Verrechnungsdaten", "/?05!        Aktuelle Daten ", "/?07!        Eichtelegramm", "/?23!        Testtelegramm", "/?24!        Testtelegramm erweitert", "/?99!        Alle Daten "})
        Me.cbTelegramme.Location = New System.Drawing.Point(5, 18)
        Me.cbTelegramme.Name = "cbTelegramme"
        Me.cbTelegramme.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbTelegramme.Size = New System.Drawing.Size(247, 21)
        Me.cbTelegramme.TabIndex = 27
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.frmGeräteabfrage)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(10, 43)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Panel2.Size = New System.Drawing.Size(768, 55)
        Me.Panel2.TabIndex = 30
        '
        'frmGeräteabfrage
        '
        Me.frmGeräteabfrage.Controls.Add(Me.optEndgeräte)
        Me.frmGeräteabfrage.Controls.Add(Me.optKM2)
        Me.frmGeräteabfrage.Dock = System.Windows.Forms.DockStyle.Left
        Me.frmGeräteabfrage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmGeräteabfrage.Location = New System.Drawing.Point(211, 5)
        Me.frmGeräteabfrage.Name = "frmGeräteabfrage"
        Me.frmGeräteabfrage.Padding = New System.Windows.Forms.Padding(0)
        Me.frmGeräteabfrage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmGeräteabfrage.Size = New System.Drawing.Size(161, 50)
        Me.frmGeräteabfrage.TabIndex = 20
        Me.frmGeräteabfrage.TabStop = False
        Me.frmGeräteabfrage.Text = "Geräteabfrage"
        '
        'optEndgeräte
        '
        Me.optEndgeräte.Cursor = System.Windows.Forms.Cursors.Default
        Me.optEndgeräte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optEndgeräte.Location = New System.Drawing.Point(64, 16)
        Me.optEndgeräte.Name = "optEndgeräte"
        Me.optEndgeräte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optEndgeräte.Size = New System.Drawing.Size(89, 25)
        Me.optEndgeräte.TabIndex = 22
        Me.optEndgeräte.TabStop = True
        Me.optEndgeräte.Text = "Endgeräte"
        Me.optEndgeräte.UseVisualStyleBackColor = False
        '
        'optKM2
        '
        Me.optKM2.Cursor = System.Windows.Forms.Cursors.Default
        Me.optKM2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optKM2.Location = New System.Drawing.Point(8, 16)
        Me.optKM2.Name = "optKM2"
        Me.optKM2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optKM2.Size = New System.Drawing.Size(65, 25)
        Me.optKM2.TabIndex = 21
        Me.optKM2.TabStop = True
        Me.optKM2.Text = "KM2"
        Me.optKM2.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.AutoSize = True
        Me.Panel3.Controls.Add(Me.txtIECPassWord)
        Me.Panel3.Controls.Add(Me.lblIECPassword)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(0, 15, 10, 15)
        Me.Panel3.Size = New System.Drawing.Size(211, 50)
        Me.Panel3.TabIndex = 0
        '
        'txtIECPassWord
        '
        Me.txtIECPassWord.AcceptsReturn = True
        Me.txtIECPassWord.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtIECPassWord.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtIECPassWord.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIECPassWord.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIECPassWord.Location = New System.Drawing.Point(120, 15)
        Me.txtIECPassWord.MaxLength = 6
        Me.txtIECPassWord.Name = "txtIECPassWord"
        Me.txtIECPassWord.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtIECPassWord.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtIECPassWord.Size = New System.Drawing.Size(81, 20)
        Me.txtIECPassWord.TabIndex = 7
        Me.txtIECPassWord.Tag = "IECPASSWORD"
        '
        'lblIECPassword
        '
        Me.lblIECPassword.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblIECPassword.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblIECPassword.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIECPassword.Location = New System.Drawing.Point(0, 15)
        Me.lblIECPassword.Name = "lblIECPassword"
        Me.lblIECPassword.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblIECPassword.Size = New System.Drawing.Size(120, 20)
        Me.lblIECPassword.TabIndex = 8
        Me.lblIECPassword.Text = "Abfrage-Passwort:"
        Me.lblIECPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtMeasurePlace)
        Me.Panel1.Controls.Add(Me.lblMessstelle)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(10, 23)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(768, 20)
        Me.Panel1.TabIndex = 29
        '
        'txtMeasurePlace
        '
        Me.txtMeasurePlace.AcceptsReturn = True
        Me.txtMeasurePlace.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.txtMeasurePlace.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMeasurePlace.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMeasurePlace.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtMeasurePlace.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMeasurePlace.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMeasurePlace.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMeasurePlace.Location = New System.Drawing.Point(120, 0)
        Me.txtMeasurePlace.MaxLength = 0
        Me.txtMeasurePlace.Name = "txtMeasurePlace"
        Me.txtMeasurePlace.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMeasurePlace.Size = New System.Drawing.Size(257, 13)
        Me.txtMeasurePlace.TabIndex = 14
        Me.txtMeasurePlace.Tag = "MEASUREPLACE"
        '
        'lblMessstelle
        '
        Me.lblMessstelle.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMessstelle.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblMessstelle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMessstelle.Location = New System.Drawing.Point(0, 0)
        Me.lblMessstelle.Name = "lblMessstelle"
        Me.lblMessstelle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMessstelle.Size = New System.Drawing.Size(120, 20)
        Me.lblMessstelle.TabIndex = 2
        Me.lblMessstelle.Text = "Messstelle:"
        '
        'Label4
        '
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(49, 30)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "BCC:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.Panel11)
        Me.Panel5.Controls.Add(Me.Panel10)
        Me.Panel5.Controls.Add(Me.Panel8)
        Me.Panel5.Controls.Add(Me.Panel7)
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(10, 811)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.Panel5.Size = New System.Drawing.Size(788, 40)
        Me.Panel5.TabIndex = 25
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.cmdCancel)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel11.Location = New System.Drawing.Point(658, 10)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Panel11.Size = New System.Drawing.Size(130, 30)
        Me.Panel11.TabIndex = 5
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.pnlShape_3)
        Me.Panel10.Controls.Add(Me.pnlShape_2)
        Me.Panel10.Controls.Add(Me.pnlShape_1)
        Me.Panel10.Controls.Add(Me.pnlShape_0)
        Me.Panel10.Controls.Add(Me.Label4)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel10.Location = New System.Drawing.Point(460, 10)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.Panel10.Size = New System.Drawing.Size(130, 30)
        Me.Panel10.TabIndex = 4
        '
        'pnlShape_3
        '
        Me.pnlShape_3.Controls.Add(Me.lShape_3)
        Me.pnlShape_3.Location = New System.Drawing.Point(55, 5)
        Me.pnlShape_3.Name = "pnlShape_3"
        Me.pnlShape_3.Padding = New System.Windows.Forms.Padding(2)
        Me.pnlShape_3.Size = New System.Drawing.Size(20, 20)
        Me.pnlShape_3.TabIndex = 28
        '
        'lShape_3
        '
        Me.lShape_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lShape_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lShape_3.Location = New System.Drawing.Point(2, 2)
        Me.lShape_3.Name = "lShape_3"
        Me.lShape_3.Size = New System.Drawing.Size(16, 16)
        Me.lShape_3.TabIndex = 0
        Me.lShape_3.Text = "O"
        Me.lShape_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lShape_3.Visible = False
        '
        'pnlShape_2
        '
        Me.pnlShape_2.Controls.Add(Me.lShape_2)
        Me.pnlShape_2.Location = New System.Drawing.Point(55, 5)
        Me.pnlShape_2.Name = "pnlShape_2"
        Me.pnlShape_2.Padding = New System.Windows.Forms.Padding(2)
        Me.pnlShape_2.Size = New System.Drawing.Size(20, 20)
        Me.pnlShape_2.TabIndex = 27
        '
        'lShape_2
        '
        Me.lShape_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lShape_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lShape_2.Location = New System.Drawing.Point(2, 2)
        Me.lShape_2.Name = "lShape_2"
        Me.lShape_2.Size = New System.Drawing.Size(16, 16)
        Me.lShape_2.TabIndex = 0
        Me.lShape_2.Text = "O"
        Me.lShape_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lShape_2.Visible = False
        '
        'pnlShape_1
        '
        Me.pnlShape_1.Controls.Add(Me.lShape_1)
        Me.pnlShape_1.Location = New System.Drawing.Point(55, 5)
        Me.pnlShape_1.Name = "pnlShape_1"
        Me.pnlShape_1.Padding = New System.Windows.Forms.Padding(2)
        Me.pnlShape_1.Size = New System.Drawing.Size(20, 20)
        Me.pnlShape_1.TabIndex = 26
        '
        'lShape_1
        '
        Me.lShape_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lShape_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lShape_1.Location = New System.Drawing.Point(2, 2)
        Me.lShape_1.Name = "lShape_1"
        Me.lShape_1.Size = New System.Drawing.Size(16, 16)
        Me.lShape_1.TabIndex = 0
        Me.lShape_1.Text = "O"
        Me.lShape_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lShape_1.Visible = False
        '
        'pnlShape_0
        '
        Me.pnlShape_0.Controls.Add(Me.lShape_0)
        Me.pnlShape_0.Location = New System.Drawing.Point(55, 5)
        Me.pnlShape_0.Name = "pnlShape_0"
        Me.pnlShape_0.Padding = New System.Windows.Forms.Padding(2)
        Me.pnlShape_0.Size = New System.Drawing.Size(20, 20)
        Me.pnlShape_0.TabIndex = 25
        '
        'lShape_0
        '
        Me.lShape_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lShape_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lShape_0.Location = New System.Drawing.Point(2, 2)
        Me.lShape_0.Name = "lShape_0"
        Me.lShape_0.Size = New System.Drawing.Size(16, 16)
        Me.lShape_0.TabIndex = 0
        Me.lShape_0.Text = "O"
        Me.lShape_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lShape_0.Visible = False
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.cmdAktualisieren)
        Me.Panel8.Controls.Add(Me.optShowType_Ori)
        Me.Panel8.Controls.Add(Me.optShowType_List)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel8.Location = New System.Drawing.Point(260, 10)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.Panel8.Size = New System.Drawing.Size(200, 30)
        Me.Panel8.TabIndex = 2
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.cmdSave)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel7.Location = New System.Drawing.Point(130, 10)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.Panel7.Size = New System.Drawing.Size(130, 30)
        Me.Panel7.TabIndex = 1
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.cmdReadLog)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(0, 10)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.Panel6.Size = New System.Drawing.Size(130, 30)
        Me.Panel6.TabIndex = 0
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.Controls.Add(Me.Panel12)
        Me.Panel9.Controls.Add(Me.Tab1)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(10, 173)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.Panel9.Size = New System.Drawing.Size(788, 638)
        Me.Panel9.TabIndex = 31
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Panel12.Location = New System.Drawing.Point(209, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(2000, 34)
        Me.Panel12.TabIndex = 26
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Kanal 4"
        Me.ColumnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "KBit"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 40
        '
        'tmrHideTooltip
        '
        Me.tmrHideTooltip.Interval = 5000
        '
        'frmLogs
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(808, 861)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.frmEinstellungen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(171, 177)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(824, 900)
        Me.Name = "frmLogs"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.Text = "ZSTA und Logbücher lesen"
        Me.Tab1.ResumeLayout(False)
        Me._Tab1_TabPage0.ResumeLayout(False)
        Me._Tab1_TabPage1.ResumeLayout(False)
        Me._Tab1_TabPage2.ResumeLayout(False)
        Me._Tab1_TabPage3.ResumeLayout(False)
        Me.frmEinstellungen.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.frmZeitraum.ResumeLayout(False)
        Me.frmTelegrammabfrage.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.frmGeräteabfrage.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.pnlShape_3.ResumeLayout(False)
        Me.pnlShape_2.ResumeLayout(False)
        Me.pnlShape_1.ResumeLayout(False)
        Me.pnlShape_0.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents pnlShape_3 As System.Windows.Forms.Panel
    Friend WithEvents lShape_3 As System.Windows.Forms.Label
    Friend WithEvents pnlShape_2 As System.Windows.Forms.Panel
    Friend WithEvents lShape_2 As System.Windows.Forms.Label
    Friend WithEvents pnlShape_1 As System.Windows.Forms.Panel
    Friend WithEvents lShape_1 As System.Windows.Forms.Label
    Friend WithEvents pnlShape_0 As System.Windows.Forms.Panel
    Friend WithEvents lShape_0 As System.Windows.Forms.Label
    Public WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Private WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents tmrHideTooltip As System.Windows.Forms.Timer
#End Region
End Class
