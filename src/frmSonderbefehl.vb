Option Strict Off
Option Explicit On
''' <summary>
''' Sendet ein frei eingegebenes Telegramm an das Gerät und zeigt seine Antwort
''' </summary>
Friend Class frmSonderbefehl

    Private Sub frmSonderbefehl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DoubleBuffered = MyHelper.InitThisForm(Me, False)
    End Sub

    Private Sub cmdSend_Click(sender As Object, e As EventArgs) Handles cmdSend.Click
        ' The timeouts are read with CLng when the command set is built.
        For Each txt As TextBox In {erwartet1b, erwartet2b, erwartet3b}
            If Not IsNumeric(txt.Text) Then
                MsgBox("Bitte geben Sie den Timeout in Millisekunden an!", MsgBoxStyle.Information, Me.Text)
                txt.Focus()
                Return
            End If
        Next
        txtAntwort.Text = ""
        TDSModul.CommandSet = "SONDERBEFEHL"
        TDSModul.window = "FRMSONDERBEFEHL"
        TDSModul.Formular = Me
        If Not StartReadParameter(True) Then Return
        mdiTDSModul.ShowFormular()

        ' The telegram's own command is the last one that expects the answer given above.
        For i As Integer = UBound(TDSModul.Command) To 0 Step -1
            If TDSModul.Command(i).AntwortText = txtSonderbefehlAntwort.Text Then
                txtAntwort.Text = mGetPara(TDSModul.Command(i).RealAntwortText, 1)
                Exit For
            End If
        Next
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

End Class
