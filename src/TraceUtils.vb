''' <summary>
''' Turns a message into one tab-separated trace line of time, an ID such as the TX, RX or level
''' constants, and the text, then hands it to a caller's CB_String delegate. Fixed substrings are
''' first masked with asterisks, and control characters 0 to 31 become bracketed abbreviations such
''' as cr or lf.
''' </summary>
Public Class TraceUtils
    Public Const C_LogStr_None As String = "-"
    Public Const C_LogStr_Tx As String = "TX"
    Public Const C_LogStr_Rx As String = "RX"
    Public Const C_LogStr_Info As String = "INFO"
    Public Const C_LogStr_Warning As String = "WARNING"
    Public Const C_LogStr_Error As String = "ERROR"
    Private Shared Function GetTraceItem(sMsg As String, sID As String) As String
        Dim cTab As Char = vbTab
        Dim sTime As String = DateTime.Now.ToString("HH:mm:ss.ffff")
        sMsg = Replace(sMsg, "VALSARIX1", "****")
        sMsg = Replace(sMsg, "TDSMCO", "******")
        sMsg = Replace(sMsg, "MCOTDS", "******")
        Return sTime & cTab & sID & cTab & MakeSteuerzeichenVisible(sMsg.Trim, True)
    End Function

    Public Shared Function MakeSteuerzeichenVisible(sMsg As String, bCRLFVisible As Boolean) As String
        Dim sOut As String = sMsg
        Dim aList() As String = New String() {"<nul>", "<soh>", "<stx>", "<etx>", "<eot>", "<enq>", "<ack>", "<bel>", "<bs>", "<tab>", "<lf>", "<vt>", "<ff>", "<cr>", "<so>", "<si>", "<dle>", "<dc1>", "<dc2>", "<dc3>", "<dc4>", "<nak>", "<syn>", "<etb>", "<can>", "<em>", "<sub>", "<esc>", "<fs>", "<gs>", "<rs>", "<us>"}
        Dim i As Short
        ' Runs from 31 down to 0, so literal text like chrW31 or chrW10 is replaced before the
        ' shorter chrW3 or chrW1 can match its prefix.
        For i = aList.Length - 1 To 0 Step -1
            Dim s As String = aList(i)
            sOut = sOut.Replace(ChrW(i).ToString, s)
            sOut = sOut.Replace("chrW" & i.ToString, s)
        Next
        ' Tabs, whether real or already written as the tab abbreviation, end up as real tab
        ' characters in the output.
        sOut = sOut.Replace("<tab>", vbTab)
        If Not bCRLFVisible Then
            sOut = sOut.Replace("<lf>", vbLf)
            sOut = sOut.Replace("<cr>", vbCr)
        End If
        Return sOut
    End Function
    Public Shared Sub AddTraceItem(cb As VBCallBacks.CB_String, sMsg As String, sID As String)
        If String.IsNullOrEmpty(sMsg) Then Exit Sub
        If cb Is Nothing Then Exit Sub
        cb.Invoke(GetTraceItem(sMsg, sID))
    End Sub

End Class
