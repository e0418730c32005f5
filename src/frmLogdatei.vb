' Reads the module's log file from the configuration folder into a list box line by line and
' selects the last entry. It also lets the user delete that file after a Yes/No confirmation.
' Loading and deleting build the same path.
Option Strict Off
Option Explicit On
Friend Class frmLogdatei

    Private Sub cmdClose_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdRead_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdRead.Click
        'Logdatei löschen

        On Error Resume Next

        ' Errors are ignored here, so if deleting a missing or locked file fails, the list is
        ' still cleared.
        If MsgBox("Wollen Sie die Logdatei endgültig löschen?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Kill(IO.Path.Combine(IniFileUtils.GetConfigFilePath(), "TDSModul.log")) 'Ausgabedatei löschen
            List1.Items.Clear()
        End If

    End Sub

    Private Sub frmLogdatei_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        Dim LogText As String
        Dim sLogDateiname As String

        ' The form is shown before the file is read, so it is visible while lines are added.
        DoubleBuffered = MyHelper.InitThisForm(Me, False) : Me.Show()

        sLogDateiname = IO.Path.Combine(IniFileUtils.GetConfigFilePath(), "TDSModul.log")

        If PathUtils.FileExist(sLogDateiname) = True Then
            'Logdatei öffnen
            FileOpen(1, sLogDateiname, OpenMode.Input)


            'Logdatei lesen
            Do Until EOF(1)
                LogText = LineInput(1)
                List1.Items.Add(LogText)
            Loop
            'Logdatei schließen
            FileClose(1)

        End If

        ' Selecting the last index scrolls the list to the newest line; with no file or an empty
        ' file, nothing is selected.
        If List1.Items.Count > 0 Then List1.SelectedIndex = List1.Items.Count - 1

        Me.Size = New System.Drawing.Size(800, 600)


    End Sub

    Private Sub frmLogdatei_Resize(sender As Object, e As EventArgs)
        If Me.WindowState = FormWindowState.Normal Then Me.WindowState = FormWindowState.Maximized
    End Sub

End Class
