' Stand-in for the HTML Help viewer of Windows (hhctrl.ocx), which cannot be had here. It hands
' the help file to the system's viewer for the file type; the context id cannot be shown there.
Public Class Hhctrl

    ''' <returns>bei Erfolg > 0, bei Fehler 0</returns>
    Public Shared Function HtmlHelp(ByVal hwndCaller As Integer, ByVal pszFile As String, ByVal uCommand As Integer, ByVal dwData As Integer) As Integer
        Try
            Process.Start(pszFile)
            Return 1
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Return 0
        End Try
    End Function

End Class
