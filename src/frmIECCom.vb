' Runs one request and reply exchange with a connected device over either a serial port or TCP,
' chosen by iVerbindungsart, and shows the result as a coloured oval. Load builds the request and
' sends it. PollTimer then calls Receive repeatedly, and Receive appends incoming text to txtSave
' until an ETX followed by a check character has arrived. CheckTimer resends the request when
' replies stall and gives up after repeated silent intervals. FCom.Tag is "IEC" while the exchange
' runs, and the public Cancel, ReceiveBuf and BCCOK hold the outcome when the form closes.
Imports BraveDor.MyHelper
Imports ES_Reporting.ESS.General

Friend Class frmIECCom
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CheckTimer gives up once Tries exceeds this, so ticks with Tries 0 to 5 resend six times
    ''' before the error message.
    ''' </summary>
    Const MaxTries As Short = 5
    Public TelNr As String
    Public RequestInterval As String
    Public IECPassWord As String
    Public Cancel As Boolean
    ''' <summary>
    ''' Holds text moved out of txtSave each time it grows past 60000 characters; once the reply is
    ''' complete it holds the whole reply.
    ''' </summary>
    Public ReceiveBuf As String
    ''' <summary>
    ''' Set only after the ETX and its check character arrive: True when that character equals
    ''' GeneriereBCC of the text up to the ETX.
    ''' </summary>
    Public BCCOK As Boolean
    ''' <summary>
    ''' Stops the speed change from repeating, since the identification text stays in txtSave for
    ''' later Receive calls.
    ''' </summary>
    Private Baudswitched As Boolean
    Private SendString As String
    Private Tries As Short
    Private WaitInterval As Short
    Private PollInterval As Short


    ''' <summary>
    ''' Runs only after Receive has started it with 5000 ms, so a tick means five seconds without
    ''' real data. Receive resets Tries on every real reply, so only consecutive silent intervals
    ''' count toward the limit.
    ''' </summary>
    Private Sub CheckTimer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckTimer.Tick

        If Tries > MaxTries Then
            PollTimer.Enabled = False
            If FCom.CDHolding = False Then gCloseCOMPort()
            MsgBox("Keine Antwort vom angeschlossenen Gerät! Überprüfen Sie bitte die Kommunikationseinstellungen und das Passwort.")
            Cancel = True
            Me.Close()
        Else
            Send()
            Tries = Tries + 1
        End If
    End Sub

    Private Sub frmIECCom_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        ' Load sets Cancel when the device is still sending; closing on activation ends the modal
        ' dialog.
        If Cancel = True Then Me.Close()
    End Sub

    Private Sub frmIECCom_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load
        Me.DoubleBuffered = InitThisForm(Me, False)

        Cancel = False
        ReceiveBuf = ""
        txtSave.Text = ""
        Tries = 0
        WaitInterval = 2500
        PollInterval = 300
        lShape.ForeColor = SystemColors.ScrollBar
        PaintOvalShape(pnlShape, lShape.ForeColor)

        FCom.Tag = "IEC"

        ' Any non-empty password adds "P" and the password after "/?". Both forms end with TelNr,
        ' RequestInterval, "!" and CR LF.
        If IECPassWord > "" Then
            SendString = "/?P" & IECPassWord & TelNr & RequestInterval & "!" + vbCrLf
        Else
            SendString = "/?" & TelNr & RequestInterval & "!" + vbCrLf
        End If
        If iVerbindungsart = 0 Then
            Dim isOpen As Boolean = gOpenCOMPort(False)
        End If
        ' Waiting data means the device is still answering an earlier request, so nothing is sent
        ' and Cancel makes Activated close the form.
        If Communication_Active() Then
            MsgBox("Gerät sendet noch Daten aus vorheriger Abfrage!")
            Cancel = True
        Else
            Send()
        End If
        Baudswitched = False
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click


        If FCom.CDHolding = False Then gCloseCOMPort()
        FCom.Tag = ""
        Cancel = True
        Me.Close()

    End Sub
    ''' <summary>
    ''' Ends a completed exchange. Unlike cmdCancel_Click, it leaves Cancel False.
    ''' </summary>
    Private Sub Finish()
        FCom.Tag = ""
        Me.Close()
    End Sub

    Public Sub Receive()
        Dim EthBuff As String
        Dim InString As String
        Dim InBccChar As String

        Dim Baudrate As Int32 = 0
        Dim BucketText As String = ""

        ' Polling stops while this read is processed. It is restarted at the end unless the reply
        ' is complete.
        PollTimer.Enabled = False

        If iVerbindungsart = Connections.COM Then
            InString = FCom.ReadData
        Else   'Ethernet
            EthBuff = FTCPClient.GetData
            ' On TCP, Send adds parity with AddParity, and DelParity removes it from incoming
            ' data.
            InString = DelParity(EthBuff)
        End If

        BucketText = InString
        WriteKommLog(BucketText)
        ' Text equal to the request is treated as its echo. It neither resets Tries nor restarts
        ' CheckTimer.
        If Len(InString) > 0 And InString <> SendString Then
            Tries = 0
            ResetCheckTimer(5000)
        End If


        ' ReceiveBuf & txtSave.Text always holds the reply so far. Moving the box contents keeps
        ' it near 60000 characters.
        If Len(txtSave.Text) > 60000 Then
            ReceiveBuf = ReceiveBuf & txtSave.Text
            txtSave.Text = ""
        End If
        txtSave.SelectedText = InString
        txtSave.SelectionStart = Len(txtSave.Text)
        txtSave.SelectionLength = 0

        ' The speed change waits until the identification marker and a following CR LF are both in
        ' txtSave. It is done only on serial when the configured speed is "300".
        If Baudswitched = False And InStr(txtSave.Text, "/VALSARIX") > 0 Then
            If InStr(InStr(txtSave.Text, "/VALSARIX"), txtSave.Text, vbCrLf) > 0 Then
                If iVerbindungsart = Connections.COM Then
                    WaitInterval = 5000
                    If TDSModul.Baudrate = "300" Then
                        ' The character right after the nine-character marker picks the new speed:
                        ' "B" gives 1200, "C" gives 2400 and "D" gives 4800, each with 7 data
                        ' bits, even parity and one stop bit.
                        Select Case Mid(txtSave.Text, InStr(txtSave.Text, "/VALSARIX") + 9, 1)
                            Case "B"
                                Baudrate = 1200
                            Case "C"
                                Baudrate = 2400
                            Case "D"
                                Baudrate = 4800
                        End Select
                        FCom.FBaudRate = Baudrate
                        FCom.FDataBits = 7
                        FCom.FStopBits = IO.Ports.StopBits.One
                        FCom.FParity = IO.Ports.Parity.Even
                        Baudswitched = True
                    End If
                    BucketText = "Settings: " & FCom.Settings
                    WriteKommLog(BucketText)
                End If
            End If
        End If

        ' Example: "abc" & Chr(3) & "X" has the ETX at 4 and length 5, so it is complete. Without
        ' the "X", length 4 is not greater than 4 and polling continues.
        Dim sEmpfangen As String = ReceiveBuf & txtSave.Text
        Dim iEtx As Integer = InStr(sEmpfangen, Chr(3))
        If iEtx > 0 AndAlso Len(sEmpfangen) > iEtx Then 'EndOfText
            PollTimer.Enabled = False
            ReceiveBuf = sEmpfangen
            If iVerbindungsart = Connections.COM Then
                If FCom.CDHolding = False Then gCloseCOMPort()
            End If
            ' The BCC is the character after the first ETX and is checked against everything up to
            ' and including that ETX. This block is only entered once it has arrived.
            InBccChar = Mid(ReceiveBuf, InStr(ReceiveBuf, Chr(3)) + 1, 1)
            BucketText = Mid(ReceiveBuf, 1, InStr(ReceiveBuf, Chr(3)))
            InString = GeneriereBCC(BucketText)
            If InBccChar = InString Then
                BCCOK = True
                lShape.ForeColor = Color.Lime
            Else
                BCCOK = False
                lShape.ForeColor = Color.Red
            End If
            PaintOvalShape(pnlShape, lShape.ForeColor)

            ' Pauses half a second after the green or red oval is painted, then closes.
            System.Threading.Thread.Sleep(500)
            Finish()
        Else
            ResetPollTimer(PollInterval)
        End If
    End Sub
    ''' <summary>
    ''' Load calls this before sending. It reads whatever is pending on the current connection and
    ''' reports whether anything came back.
    ''' </summary>
    Public Function Communication_Active() As Boolean

        Dim strings As String = ""
        Communication_Active = False
        If iVerbindungsart = Connections.COM Then
            strings = FCom.ReadData
        Else   'Ethernet
            strings = FTCPClient.GetData
        End If

        Communication_Active = Len(strings) > 0
    End Function

    ''' <summary>
    ''' Serial sends the request as it is, and TCP sends it with parity added. Either way, polling
    ''' restarts at PollInterval (300 ms) so Receive picks up the reply.
    ''' </summary>
    Public Sub Send()
        If iVerbindungsart = Connections.COM Then
            FCom.WriteData(SendString)
        Else
            Dim SendStr As String = AddParity(SendString)
            FTCPClient.SendData(SendStr)
        End If
        ResetPollTimer(PollInterval)
    End Sub
    ''' <summary>
    ''' Disabling before enabling restarts the countdown from the full interval. A zero or negative
    ''' interval keeps the previous one.
    ''' </summary>
    Private Sub ResetPollTimer(Optional ByRef Interval As Short = 1000)

        PollTimer.Enabled = False
        If Interval > 0 Then PollTimer.Interval = Interval
        PollTimer.Enabled = True

    End Sub

    ''' <summary>
    ''' Uses the same restart pattern for CheckTimer. Each real reply calls it with 5000, which
    ''' pushes the next resend back.
    ''' </summary>
    Private Sub ResetCheckTimer(Optional ByRef Interval As Short = 1000)

        CheckTimer.Enabled = False
        If Interval > 0 Then CheckTimer.Interval = Interval
        CheckTimer.Enabled = True

    End Sub

    ''' <summary>
    ''' Each tick reads once, and Receive re-arms this timer until the reply is complete.
    ''' </summary>
    Private Sub PollTimer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PollTimer.Tick
        Receive()
    End Sub

  ''' <summary>
  ''' Repaints the oval in the last colour set by Load or Receive, so the result survives redraws.
  ''' </summary>
  Private Sub pnlShape_Paint(sender As Object, e As PaintEventArgs) Handles pnlShape.Paint
        PaintOvalShape(pnlShape, lShape.ForeColor)
    End Sub
  End Class
