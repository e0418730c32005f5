Option Strict Off
Option Explicit On

Friend Class frmInfo
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		Me.Close()
	End Sub

    Private Sub cmdLicense_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLicense.Click

        Dim strInputFile As String
        Dim strTemp As String = ""
        Dim reply As MsgBoxResult
        Dim Result As DialogResult

        CMDialogOpen.InitialDirectory = IniFileUtils.GetConfigFilePath()
        CMDialogOpen.Title = "TDSModul lizenzieren"
        CMDialogOpen.Filter = "Lizenzdatei (*.liz)|*.liz"
        CMDialogOpen.ShowReadOnly = False
        CMDialogOpen.CheckFileExists = True
        CMDialogOpen.CheckPathExists = True
        CMDialogOpen.ReadOnlyChecked = True
        CMDialogOpen.AutoUpgradeEnabled = False
        ' From here on any runtime error is ignored and execution continues with the next
        ' statement, so a failed read leaves strTemp partly filled.
        On Error Resume Next
        Result = CMDialogOpen.ShowDialog

        If Result = Windows.Forms.DialogResult.OK Then
            strInputFile = CMDialogOpen.FileName

            ' Reads the file one character at a time with InputString, appending until EOF, so
            ' strTemp ends up holding the whole file text.
            FileOpen(1, strInputFile, OpenMode.Input)
            Do Until EOF(1)
                strTemp = strTemp & InputString(1, 1)
            Loop
            FileClose(1)

            ' Only text that CheckLizenz accepts is written, under key SN of section TDSModul, and
            ' logged; rejected text changes nothing but the status bar refresh still runs.
            If CheckLizenz(strTemp) Then
                Dim m8 As String = IniFileUtils.GetIniFileName("TDSModul.ini")
                gwriteIniFileValue(m8, "TDSModul", "SN", strTemp)
                reply = MsgBox("Die Lizenzdatei wurde erfolgreich installiert!", MsgBoxStyle.Information)
                'Protokolleinträge
                Call modProtokoll.GenerateProtocolEntry("LIZENZ", CMDialogOpen.FileName, "")
            End If

            'Aktuelisieren der Statusanzeige
            Call modutils.UpdateStatusBar()

            Me.Close()
            Me.Show()
            Me.Activate()

        End If

    End Sub

    Private Sub frmInfo_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        Me.IVersion.Text = GetVersion(True)
        Me.lblCopyright.Text = My.Application.Info.Copyright.Replace("&", "&&")

        ' The date 99.99.9999 is treated as having no end date and shown as Unbegrenzt.
        If TDSModul.Nutzungsdatum = "99.99.9999" Then
            Me.txtNutzungsdatum.Text = "Unbegrenzt"
        Else
            Me.txtNutzungsdatum.Text = TDSModul.Nutzungsdatum
        End If

        Me.txtLizenznehmer1.Text = TDSModul.sLizenznehmer
        Me.txtLizenznehmer2.Text = TDSModul.sLizenznehmer2

        Me.txtRechte.Text = GetLizenzName()
        Me.lblDebug.Visible = TDSModul.DebugMode
    End Sub

    Private Sub InitControls()

        ' DoubleBuffered takes whatever InitThisForm returns.
        Me.DoubleBuffered = MyHelper.InitThisForm(Me, False)

        Me.llblEMail.Text = "software@valve-maker.example"
        ' The handlers read the label text at click time, so they follow any later change to it.
        AddHandler Me.llblEMail.LinkClicked, _
        Sub(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
            MyHelper.OpenMail(Me.llblEMail.Text)
        End Sub

        Me.llblHomepage.Text = "http://www.valve-maker.example/"
        AddHandler Me.llblHomepage.LinkClicked, _
        Sub(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
            MyHelper.VisitHomepage(Me.llblHomepage.Text)
        End Sub

    End Sub

End Class
