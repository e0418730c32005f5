''' <summary>
''' Runs a scripted request/response exchange with a device over a serial port or an IP link, and
''' stores the values it reads back. StartReadParameter opens the link and calls WhatToDo, which
''' takes the command at PosAktuell in TDSModul.Command, expands its placeholders and
''' control-character tags, adds block checks, sends it and starts a timer; some commands are
''' skipped or handled locally instead. CheckSchnittstellenText matches the received text in
''' SchnittstellenText against the command's expected answer pattern, sets Korrekt, MODEMFEHLER or
''' bFlagNAK, and copies extracted values into TDS.DEL. SaveValues parses name(value) pairs from a
''' device answer or a file into TDS.DEL and writes the raw answer to disk. The flags cmdAbbrechen,
''' bFlagABC and SCExecutable, set here and read in WhatToDo, decide whether the sequence ends early
''' and which write commands are skipped.
''' </summary>
Module modReadParameter
    ''' <summary>
    ''' Holds the two-character status read after "0.3(" in CheckSchnittstellenText; it is cleared
    ''' at each start and handed to ReadParameterIsDone when the sequence ends.
    ''' </summary>
    Dim SynchStatus As String = ""

    ' TDS Parameterdaten auslesen
    Public Function StartReadParameter(Optional bMeldung As Boolean = True) As Boolean
        ' Clears the status left over from a previous run, so ReadParameterIsDone never sees a
        ' stale code.
        SynchStatus = ""
        ' A value of 0 takes the serial path through gOpenCOMPort; any other value requires an
        ' existing IP link.
        If iVerbindungsart = 0 Then
            If Not gOpenCOMPort(bMeldung) Then Return False
        Else
            If Not IP_Verbunden Then
                ' Without an IP link, a connection attempt is started and False is returned, so
                ' nothing is sent in this call.
                gEtherConnect()
                Return False '-> gOpenCOMPort wird noch im Programm aufgerufen
            End If
        End If
        ' Sends the first command through WhatToDo; True means sending has begun, not that the
        ' read is complete.
        gInitCommunicationValues()
        InitAnimation()
        WhatToDo()
        Return True
    End Function

    ''' <summary>
    ''' Busy-waits with no timeout until v24tempty reports True, so it blocks for as long as the
    ''' port stays open with a nonzero DataCount.
    ''' </summary>
    Private Sub TxEndeWarten()
        Dim i As Integer
        Do Until v24tempty()
            i += 1
        Loop
    End Sub
    ''' <summary>
    ''' Counts the buffer as empty when the port is closed, as well as when DataCount is 0.
    ''' </summary>
    Public Function v24tempty() As Boolean
        ' Achtung serielles Objekt ist ggf. FTDICommunication, die hat dann nicht unbedingt ein Output Buffer welcher eine 0 zurückliefert
        If Not FCom.PortIsOpen Then Return True
        If FCom.DataCount = 0 Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Only in the "SONDERCOMMAND" set, this checks the request just sent (PosAktuell - 1, so
    ''' PosAktuell must be at least 1) for the markers "10(2)", "10(3)" or "10(27)". On a hit it
    ''' aborts the sequence, switches to the "AUFLEGEN" set, calls Modemverwaltung and returns True.
    ''' </summary>
    Public Function Verbindungsabbruch() As Boolean
        Dim status As Boolean
        If IP_Verbunden Or FCom.PortIsOpen Then
            status = False
            If TDSModul.CommandSet = "SONDERCOMMAND" Then
                Dim iErr1, iErr2, iErr27 As Integer
                iErr1 = InStr(1, TDSModul.Command(PosAktuell - 1).Anfragetext, "10(2)")
                iErr2 = InStr(1, TDSModul.Command(PosAktuell - 1).Anfragetext, "10(3)")
                iErr27 = InStr(1, TDSModul.Command(PosAktuell - 1).Anfragetext, "10(27)")
                If iErr1 > 0 Or iErr2 > 0 Or iErr27 > 0 Then
                    cmdAbbrechen = True
                    status = True
                    TDSModul.CommandSet = "AUFLEGEN"
                    Modemverwaltung()
                End If
            End If
        End If

        Return status
    End Function

    ' Entscheiden was als nächstes zu tun ist
    Sub WhatToDo()
        Dim S As String
        Dim s2 As String
        ' The sequence ends when PosAktuell has passed the last command or an abort was requested;
        ' the collected SynchStatus goes to ReadParameterIsDone.
        If PosAktuell > UBound(TDSModul.Command) Or cmdAbbrechen Then
            ReadParameterIsDone(SynchStatus)
        Else
            Dim iPassDeleteChar As Short
            ' The "<PASS" marker plus the four characters after it (nine in all) are replaced by
            ' the formatted password. Example: "A<PASSxxx>B" gives position 2, keeps Left 1 = "A"
            ' and Right(11 - 2 - 8 = 1) = "B", and becomes "A" & "P…" & "B".
            iPassDeleteChar = InStr(1, TDSModul.Command(PosAktuell).Anfragetext, "<PASS", CompareMethod.Binary)
            If iPassDeleteChar Then
                Dim Classtype As String
                Dim Classtype2 As String
                Classtype = Mid(TDSModul.Command(PosAktuell).Anfragetext, iPassDeleteChar + 5, 3)
                Classtype2 = GetRightPasswordFormat(TDSModul.Password)
                TDSModul.Command(PosAktuell).Anfragetext = Left(TDSModul.Command(PosAktuell).Anfragetext, iPassDeleteChar - 1) & Classtype2 & Right(TDSModul.Command(PosAktuell).Anfragetext, Len(TDSModul.Command(PosAktuell).Anfragetext) - iPassDeleteChar - 8)
            End If

            ' Write commands that contain "zfaa()<03>" are always skipped.
            If InStr(1, TDSModul.Command(PosAktuell).Anfragetext, "<01>W") > 0 And _
            InStr(1, TDSModul.Command(PosAktuell).Anfragetext, "zfaa()<03>") > 0 Then
                NextCommand()
            ElseIf Not bFlagABC And (InStr(1, TDSModul.Command(PosAktuell).Anfragetext, "<01>W") Or _
            InStr(1, TDSModul.Command(PosAktuell).Anfragetext, "/?" & GetRightPasswordFormat(TDSModul.Password) & "20")) Then
                NextCommand()
            ElseIf Not SCExecutable And InStr(1, TDSModul.Command(PosAktuell).Anfragetext, "<01>W2<02>10") Then
                NextCommand()
            Else
                ' A trailing "<BCC>" tag (5 characters) is stripped, the tags are expanded, and
                ' AddBCC appends the computed block check.
                If InStr(1, TDSModul.Command(PosAktuell).Anfragetext, "<BCC>") Then
                    TDSModul.Command(PosAktuell).Anfragetext = gAdmGetRealAsciiString(Left(TDSModul.Command(PosAktuell).Anfragetext, Len(TDSModul.Command(PosAktuell).Anfragetext) - 5))
                    AddBCC(TDSModul.Command(PosAktuell).Anfragetext)
                Else
                    ' For a wake-up step the request becomes TDSModul.Wecknullen null characters.
                    If UCase(TDSModul.Command(PosAktuell).AntwortText) = "IECWECKEN" Then
                        TDSModul.Command(PosAktuell).Anfragetext = New String(vbNullChar, CInt(TDSModul.Wecknullen))
                    ElseIf InStr(1, UCase(TDSModul.Command(PosAktuell).Anfragetext), "WARTE") Then
                        Delay(CShort(Right(TDSModul.Command(PosAktuell).Anfragetext, Len(TDSModul.Command(PosAktuell).Anfragetext) - 6)) / 1000)
                        NextCommand()
                        Exit Sub
                    Else
                        TDSModul.Command(PosAktuell).Anfragetext = gAdmGetRealAsciiString(TDSModul.Command(PosAktuell).Anfragetext)
                    End If
                End If
                S = TDSModul.Command(PosAktuell).Anfragetext
                ' The text is rebuilt as everything up to and including the "S" of "SBC!", then
                ' two hex digits of the XOR over all but the last five characters (GeneriereBCC2),
                ' then the final three characters.
                If InStr(S, "SBC!") > 0 Then
                    Dim StringSBC1 As String
                    StringSBC1 = Left(S, InStr(1, S, "SBC!"))
                    s2 = Left(S, Len(S) - 5)

                    S = StringSBC1 & GeneriereBCC2(s2) & Right(S, 3)
                    TDSModul.Command(PosAktuell).Anfragetext = S
                End If
                gSendString(TDSModul.Command(PosAktuell).Anfragetext)

                ' In call phase 3 the timeout is tripled, e.g. 2000 ms becomes 6000 ms.
                If TDSModul.Anrufphase <> 3 Then
                    TimerZeit = TDSModul.Command(PosAktuell).TimeoutMS
                Else
                    TimerZeit = 3 * TDSModul.Command(PosAktuell).TimeoutMS
                End If
                StartTimer()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Expands only the first "&lt;PAR_name&gt;" placeholder (date/time variants), then turns
    ''' numeric tags into characters: two-digit "&lt;00&gt;"–"&lt;99&gt;" for codes 0–99 and
    ''' three-digit "&lt;100&gt;"–"&lt;255&gt;" for 100–255. Example: "&lt;01&gt;W1&lt;02&gt;"
    ''' becomes Chr(1) &amp; "W1" &amp; Chr(2). A three-digit tag below 100, such as "&lt;005&gt;",
    ''' is left unchanged.
    ''' </summary>
    Public Function gAdmGetRealAsciiString(ByRef mpara As String) As String
        Dim S As String = ""
        Dim x As Short

        Dim iPosZeichen1 As Short
        Dim iPosZeichen2 As Short
        Dim myTimeZone As New TimeZoneInfo

        S = mpara

        If InStr(1, S, "<PAR_") Then
            iPosZeichen1 = InStr(1, S, "<PAR_")
            iPosZeichen2 = InStr(iPosZeichen1, S, ">")
            Dim sVariable As String
            sVariable = Mid(S, iPosZeichen1 + 5, iPosZeichen2 - iPosZeichen1 - 5)
            Select Case UCase(sVariable)
                Case "DATETIMEDATA", "WRITEDATETIME"    'Datum und Zeit

                    ' Lets pending window messages be processed before the date, time and zone
                    ' controls of frmDateTime are read.
                    System.Windows.Forms.Application.DoEvents()
                    S = Left(S, iPosZeichen1 - 1) &
                    gFormDateTime(
                                    frmDateTime._dtpDatum_1.Value,
                                    frmDateTime._dtpUhrzeit_1.Value,
                                    frmDateTime.cboZeitzone(1).SelectedIndex,
                                    True,
                                    True,
                                    CInt(DateDiff(DateInterval.Second, Now, dtUhrzeitClick) + 3)
                                ) & Right(S, Len(mpara) - iPosZeichen2)
                Case "DATETIMEINITDATA" 'Sync-Datum und Zeit (wird als GMT ausgegeben)
                    ' The zone index comes from the current bias converted from minutes to hours,
                    ' with no extra offset.
                    S = Left(S, iPosZeichen1 - 1) &
                        gFormDateTime(Now, Now, TimeZoneIndex(myTimeZone.CurrentBias / 60) - 1, True, True, 0) & Right(S, Len(mpara) - iPosZeichen2)
            End Select
        End If
        For x = 0 To 99
            S = Replace(S, "<" & x.ToString("00") & ">", CStr(Chr(x)))
        Next x

        For x = 100 To 255
            S = Replace(S, "<" & x.ToString("000") & ">", CStr(Chr(x)))
        Next x

        gAdmGetRealAsciiString = S
    End Function


    ''' <summary>
    ''' Checks the received SchnittstellenText against the current command's AntwortText pattern.
    ''' Control characters 0–32 are first turned into "&lt;NN&gt;" tags (mGetPara type 0) so they
    ''' compare with the pattern text. When the pattern contains "&lt;BCC&gt;", the last received
    ''' character is dropped first. The first branch that matches wins, and any branch that does not
    ''' exit leaves Korrekt True at the end.
    ''' </summary>
    Public Sub CheckSchnittstellenText()
        Dim mstr As String
        Dim s As String
        Dim iPos As Long
        Dim iLen As Long
        Dim mstrP2 As String
        Dim mpos1 As Integer
        Dim mpos2 As Integer
        Dim sPara As String
        Dim sWert As String = ""
        s = ""
        If InStr(1, TDSModul.Command(PosAktuell).AntwortText, "<BCC>") = 0 Then
            s = mGetPara(SchnittstellenText, 0)
        Else
            If SchnittstellenText <> "" Then
                mstr = SchnittstellenText
                s = mGetPara(Left(SchnittstellenText, Len(SchnittstellenText) - 1), 0)
            End If
        End If

        ' Modem replies count only in call phase 2 (phase 4 also for OK and NO CARRIER). They set
        ' or clear MODEMFEHLER and, since they do not exit, also mark the command correct. The "?"
        ' patterns are matched literally by InStr, not as wildcards.
        If SchnittstellenText = Chr(6) And TDSModul.Anrufphase = 2 Then
            MODEMFEHLER = ""
        ElseIf (InStr(1, UCase(SchnittstellenText), "CONNECT") Or InStr(1, UCase(SchnittstellenText), "?ONN?C?")) And TDSModul.Anrufphase = 2 Then
            MODEMFEHLER = ""
        ElseIf (InStr(1, UCase(SchnittstellenText), "OK") Or InStr(1, UCase(SchnittstellenText), "?K?")) And (TDSModul.Anrufphase = 2 Or TDSModul.Anrufphase = 4) Then
            MODEMFEHLER = ""
        ElseIf InStr(1, UCase(SchnittstellenText), "BUSY") And TDSModul.Anrufphase = 2 Then
            MODEMFEHLER = "BUSY"
        ElseIf (InStr(1, UCase(SchnittstellenText), "NO CARRIER") Or InStr(1, UCase(SchnittstellenText), "N? ?A?R????")) And TDSModul.Anrufphase = 2 Then
            MODEMFEHLER = "NO CARRIER"
        ElseIf (InStr(1, UCase(SchnittstellenText), "NO CARRIER") Or InStr(1, UCase(SchnittstellenText), "N? ?A?R?")) And TDSModul.Anrufphase = 4 Then
            MODEMFEHLER = ""
        ElseIf InStr(1, UCase(SchnittstellenText), "NO DIALTONE") And TDSModul.Anrufphase = 2 Then
            MODEMFEHLER = "NO CARRIER"
        ElseIf InStr(1, UCase(SchnittstellenText), "NO ANSWER") And TDSModul.Anrufphase = 2 Then
            MODEMFEHLER = "NO ANSWER"
        ElseIf InStr(1, UCase(SchnittstellenText), "ERROR") And TDSModul.Anrufphase = 2 Then
            ' A modem ERROR marks the command wrong without touching MODEMFEHLER.
            TDSModul.Command(PosAktuell).Korrekt = False
            Exit Sub
        ElseIf InStr(1, UCase(SchnittstellenText), "DELAYED") And TDSModul.Anrufphase = 2 Then
            MODEMFEHLER = "DELAYED"
        ElseIf Right(s, 4) = "<21>" Then
            bFlagNAK = True
            TDSModul.Command(PosAktuell).Korrekt = False
            Exit Sub
        ElseIf checkBattVerbrauchsString(SchnittstellenText) Then

        ElseIf checkTelegramm24(SchnittstellenText) Then

        ElseIf (s = TDSModul.Command(PosAktuell).AntwortText And TDSModul.Command(PosAktuell).AntwortText <> "") Or TDSModul.Command(PosAktuell).AntwortText = "<LEER>" Then
            TDSModul.Command(PosAktuell).RealAntwortText = gAdmGetRealAsciiString(s)
        ElseIf InStr(1, TDSModul.Command(PosAktuell).AntwortText, "<STRING>") Then 'Für 'String ausgeben'
            ' mpos1 is the number of pattern characters before "<STRING>", and mpos2 the number
            ' after it. Example: "<02>X<STRING><03>" (17 chars) gives mpos1 = 5 and mpos2 = 17 - 5
            ' - 8 = 4. The reply must then share the first character and the last four characters
            ' "<03>".
            mpos1 = InStr(1, TDSModul.Command(PosAktuell).AntwortText, "<STRING>") - 1
            mpos2 = Len(TDSModul.Command(PosAktuell).AntwortText) - mpos1 - 8
            If InStr(1, TDSModul.Command(PosAktuell).AntwortText, "<BCC>") Then
                mstrP2 = Left(TDSModul.Command(PosAktuell).AntwortText, Len(TDSModul.Command(PosAktuell).AntwortText) - 5)
                mpos2 = mpos2 - 5
            Else
                mstrP2 = TDSModul.Command(PosAktuell).AntwortText
            End If
            If Left(s, 1) = Left(mstrP2, 1) And Right(s, mpos2) = Right(mstrP2, mpos2) Then
                ' If the reply carries a "0.3(" status line, only status "00" or "05" is accepted;
                ' any other code sets bFlagNAK. The wrong-format exit below leaves Korrekt
                ' unchanged.
                If InStr(SchnittstellenText, vbLf & "0.3(") > 0 Then
                    SynchStatus = Mid(SchnittstellenText, InStr(SchnittstellenText, vbLf & "0.3(") + 5, 2)
                    If SynchStatus = "00" Or SynchStatus = "05" Then
                        TDSModul.Command(PosAktuell).RealAntwortText = gAdmGetRealAsciiString(s)
                    Else
                        bFlagNAK = True
                        Exit Sub
                    End If
                Else
                    TDSModul.Command(PosAktuell).RealAntwortText = gAdmGetRealAsciiString(s)
                End If
            Else
                Exit Sub
            End If
        ElseIf InStr(1, TDSModul.Command(PosAktuell).AntwortText, "<PAR_") Then
            ' iPos counts the pattern characters before "<PAR_" and iLen those after ">". Example:
            ' "<02>zeaa(<PAR_zeaa>)<03>" (24 chars) gives mpos1 = 15, mpos2 = 19, sPara = "zeaa",
            ' iPos = 9 and iLen = 24 - 9 - 6 - 19 + 15 = 5, which is ")<03>".
            mpos1 = InStr(1, TDSModul.Command(PosAktuell).AntwortText, "<PAR_") + 5
            mpos2 = InStr(mpos1, TDSModul.Command(PosAktuell).AntwortText, ">")
            sPara = Mid(TDSModul.Command(PosAktuell).AntwortText, mpos1, mpos2 - mpos1)
            iPos = mpos1 - 6
            iLen = Len(TDSModul.Command(PosAktuell).AntwortText) - iPos - 6 - mpos2 + mpos1
            If InStr(1, TDSModul.Command(PosAktuell).AntwortText, "<BCC>") Then
                mstrP2 = Left(TDSModul.Command(PosAktuell).AntwortText, Len(TDSModul.Command(PosAktuell).AntwortText) - 5)
                iLen = iLen - 6
            Else
                mstrP2 = TDSModul.Command(PosAktuell).AntwortText
            End If
            If Left(s, iPos) = Left(mstrP2, iPos) And Right(s, iLen) = Right(mstrP2, iLen) Then
                ' The value runs from just after the prefix up to the first ")", which must exist.
                ' It is stored into the matching TDS.DEL entry (GetArrayNumber adds one if
                ' missing), and the time of reading is kept in dtUhrzeitClick.
                sWert = Mid(s, iPos + 1)
                sWert = Left(sWert, InStr(sWert, ")") - 1)
                TDS.DEL(GetArrayNumber(sPara)).Value = sWert
                TDS.DEL(GetArrayNumber(sPara)).ChangedValue = sWert    'Zeitpunkt merken für spätere nachfrage
                dtUhrzeitClick = Now
            Else
                Exit Sub
            End If
        Else
            ' A reply that fits none of the patterns marks the command wrong.
            TDSModul.Command(PosAktuell).Korrekt = False
            Exit Sub
        End If
        TDSModul.Command(PosAktuell).Korrekt = True

        ' On an identification request the position is kept in iFlag23 and the firmware version is
        ' parsed. In the special-command set, a required version (sFW without its first character)
        ' higher than the device's disables the "<01>W2<02>10" commands in WhatToDo.
        If TDSModul.Command(PosAktuell).Anfragetext = "/?23!" & vbCrLf Or TDSModul.Command(PosAktuell).Anfragetext = "/?24!" & vbCrLf Then
            iFlag23 = PosAktuell
            FWVersion = getFWVersion(TDSModul.Command(PosAktuell).RealAntwortText)
            If TDSModul.CommandSet = "SONDERCOMMAND" Then
                If CSng(ConvertDecimalSeparator(Mid(TDS.W2Command(TDSModul.W2Index).sFW, 2))) > FWVersion Then
                    SCExecutable = False
                End If
            End If
        End If
        ' For an empty request, a value read here that differs from LastFactoryNumber clears
        ' bFlagABC while bAend is set. sWert is only non-empty after the "<PAR_" branch.
        If TDSModul.Command(PosAktuell).Anfragetext = "" Then
            If LastFactoryNumber <> sWert Then
                If bAend Then bFlagABC = False
            End If
        End If

    End Sub


    ''' <summary>
    ''' Type 0 turns codes 0–32 (space included) into two-digit tags. Any other type removes NUL and
    ''' names SOH, STX, ETX, ACK, NAK, CR and LF. After ETX it drops the final character, which it
    ''' takes to be the block check following ETX.
    ''' </summary>
    Public Function mGetPara(ByVal mstrModemAnswer As String, ByRef mtyp As Short) As String
        Dim x As Short
        Dim s As String
        s = mstrModemAnswer
        If mtyp = 0 Then
            For x = 0 To 32
                s = Replace(s, CStr(Chr(x)), "<" & x.ToString("00") & ">", 1, -1, CompareMethod.Binary)
            Next
        Else
            s = Replace(s, Chr(&H0S), "", 1, -1, CompareMethod.Binary)
            s = Replace(s, Chr(&H1S), "<SOH>", 1, -1, CompareMethod.Binary)
            s = Replace(s, Chr(&H2S), "<STX>", 1, -1, CompareMethod.Binary)
            s = Replace(s, Chr(&H3S), "<ETX><BCC>", 1, -1, CompareMethod.Binary)
            If InStr(1, s, "<ETX><BCC>") Then
                s = Left(s, Len(s) - 1)
            End If
            s = Replace(s, Chr(&H6S), "<ACK>", 1, -1, CompareMethod.Binary)
            s = Replace(s, Chr(&H15S), "<NAK>", 1, -1, CompareMethod.Binary)
            s = Replace(s, vbCr, "<CR>", 1, -1, CompareMethod.Binary)
            s = Replace(s, vbLf, "<LF>", 1, -1, CompareMethod.Binary)
        End If
        mGetPara = s
    End Function
    ''' <summary>
    ''' XORs every character after the first SOH or STX, or the whole string if neither occurs.
    ''' Example: Chr(1) &amp; "A" &amp; Chr(3) gives 65 Xor 3 = 66, which is "B". An empty string
    ''' gives Chr(0).
    ''' </summary>
    Public Function GeneriereBCC(ByRef mstr As String) As String
        Dim mpos As Integer
        Dim bcc As Short
        Dim z As Integer
        mpos = 1
        bcc = 0
        For z = 1 To Len(mstr)
            If Mid(mstr, z, 1) = Chr(&H1S) Or Mid(mstr, z, 1) = Chr(&H2S) Then
                mpos = z + 1
                Exit For
            Else
                mpos = 1
            End If
        Next z
        If Len(mstr) >= mpos Then
            For z = mpos To Len(mstr)
                bcc = bcc Xor Asc(Mid(mstr, z, 1))
            Next z
        End If
        GeneriereBCC = Chr(bcc)
    End Function

    ''' <summary>
    ''' Inserts a space before the last character (e.g. ETX) and computes the block check. If that
    ''' check is below 20, it swaps the space for "`" (0x60 instead of 0x20), which changes the
    ''' check by 64, e.g. 5 to 69. The check is then appended. s must not be empty.
    ''' </summary>
    Public Sub AddBCC(ByRef s As String)
        Dim tmpBCC As String
        s = Left(s, Len(s) - 1) & " " & Right(s, 1)
        tmpBCC = GeneriereBCC(s)
        If Asc(tmpBCC) < 20 Then
            Mid(s, Len(s) - 1, 1) = "`"
            tmpBCC = GeneriereBCC(s)
        End If
        s = s & tmpBCC
    End Sub

    ''' <summary>
    ''' XORs every character and returns the result as two uppercase hex digits (55 + 10 gives "A").
    ''' Example: a check of 60 gives 60 \ 16 = 3, which is "3", and 60 Mod 16 = 12, which is "C", so
    ''' "3C". An empty string gives "00".
    ''' </summary>
    Public Function GeneriereBCC2(ByRef mstr As String) As String
        Dim BCC As Short = 0
        Dim tmpStr1 As Short
        Dim tmpStr2 As Short
        Dim tmpStr3 As String
        Dim tmpStr4 As String
        If Not Len(mstr) < 1 Then
            For tmpStr1 = 1 To Len(mstr)
                BCC = BCC Xor Asc(Mid(mstr, tmpStr1, 1))
            Next tmpStr1
        End If
        tmpStr2 = BCC \ 16
        tmpStr3 = BCC Mod 16
        If tmpStr2 < 10 Then
            tmpStr4 = Chr(48 + tmpStr2)
        Else
            tmpStr4 = Chr(55 + tmpStr2)
        End If
        If tmpStr3 < 10 Then
            GeneriereBCC2 = tmpStr4 & Chr(48 + tmpStr3)
        Else
            GeneriereBCC2 = tmpStr4 & Chr(55 + tmpStr3)
        End If
    End Function

    ' Suche nach rückwärts, bis ein Space eine Klammer gefunden wird (erstes Zeichen = Space)
    Private Function SearchAlphaNum(ByRef mstring As String, ByRef mKlammer As Short) As Short
        ' Scans left from just before mKlammer while characters are letters or spaces, and returns
        ' the leftmost such position; digits and punctuation stop the scan. Example: in "1.ab(7)"
        ' with mKlammer 5 it returns 3, the "a". If the character just before the bracket already
        ' stops the scan, the result stays 0.
        Dim L2 As Short = 0
        Dim finish As Boolean = False

        Dim intAsc As Integer

        Do
            L2 += 1

            intAsc = Asc(Mid(mstring, mKlammer - L2, 1))

            ' Prüfe, ob Char ein Großbuchstabe, ein Kleinbuchstabe oder ein Leerzeichen ist
            If (intAsc >= 65 And intAsc <= 90) Or (intAsc >= 97 And intAsc <= 122) Or intAsc = 32 Then
                SearchAlphaNum = mKlammer - L2
            Else
                finish = True
            End If
        Loop Until finish

    End Function

    ' Retourniert erste Arraynummer des gewünschten DEL-Code (wird für das neue Turbopascal-Format benötigt)
    Public Function GetArrayNumber(ByRef mdel As String) As Short
        ' Looks the name up case-insensitively. After an unsuccessful loop, i equals the array
        ' length, so ReDim Preserve adds exactly one entry for the new name and its index is
        ' returned. With no array at all, index 0 is created.
        Dim i As Short = 0
        If Not TDS.DEL Is Nothing Then
            For i = 0 To TDS.DEL.Length - 1
                If LCase(TDS.DEL(i).DEL) = LCase(mdel) Then
                    Return i
                End If
            Next
        End If
        ReDim Preserve TDS.DEL(i)
        TDS.DEL(i).DEL = mdel

        Return i
    End Function
    ''' <summary>
    ''' Unlike GetArrayNumber this never adds an entry; a missing name returns 0, which cannot be
    ''' told apart from a hit at index 0.
    ''' </summary>
    Public Function GetDELNumber(ByRef mdel As String) As Short
        Dim x As Short
        If Not TDS.DEL Is Nothing Then
            For x = 0 To TDS.DEL.Length - 1
                If LCase(TDS.DEL(x).DEL) = LCase(mdel) Then Return x
            Next
        End If
        Return 0

    End Function

    ''' <summary>
    ''' Clears the ViA/ViP flags first, so after parsing only the names in this answer are flagged.
    ''' Any run-time error jumps to fehler; outside debug mode the routine then returns silently.
    ''' </summary>
    Public Sub SaveValues(ByRef mProtokoll As Short)
        Dim iPos1, iPos2 As Short
        Dim mdel As String
        Dim mvalue As String
        Dim mParametertext As String = ""
        Dim arraynummer As Short
        Dim RDefault As Short
        Dim sDefault As String = ""
        Dim dUpdate As Date
        Dim mDateiName As String
        Dim mVerzeichnis As String
        Dim ShowZeitpunkt As String = ""
        Dim ShowText As String = ""
        On Error GoTo fehler
        Call DeleteViX()


        If IsQuelleTDS() Then
            mParametertext = TDSModul.Command(PosText).RealAntwortText
        ElseIf IsQuelleDatei() Then
            mParametertext = GetFileString(TDSModul.sFileParameterSet)
            TDS.TypParameterSatz = GerTyp(mParametertext)
            ' The parameter set's firmware is the six characters starting at the "V" of the first
            ' "-V".
            iPos1 = InStr(1, mParametertext, "-V")
            If iPos1 Then
                TDS.FirmwareParameterSatz = Mid(mParametertext, iPos1 + 1, 6)
            End If
        End If

        If mProtokoll = 21 Then
            ' Protocol 21 text is consumed pair by pair: the name is the run of letters before
            ' each "(", and the value runs to the next ")". The loop ends when no "(" or no ")"
            ' remains. A device source sets Value and ViA; a file source sets ParameterSetValue
            ' and ViP.
            Do
                iPos1 = InStr(1, mParametertext, "(")
                If iPos1 Then
                    iPos2 = SearchAlphaNum(mParametertext, iPos1)
                    mdel = Mid(mParametertext, iPos2, iPos1 - iPos2)
                    mParametertext = Right(mParametertext, Len(mParametertext) - iPos1)
                    iPos1 = InStr(1, mParametertext, ")")
                    If iPos1 Then
                        mvalue = Left(mParametertext, iPos1 - 1)
                        ' The "abc" value becomes LastFactoryNumber, which CheckSchnittstellenText
                        ' compares when deciding on bFlagABC.
                        If mdel = "abc" Then LastFactoryNumber = mvalue
                        arraynummer = GetArrayNumber(mdel)
                        mParametertext = Right(mParametertext, Len(mParametertext) - iPos1)
                        If IsQuelleTDS() Then
                            TDS.DEL(arraynummer).Value = mvalue
                            TDS.DEL(arraynummer).ChangedValue = mvalue
                            TDS.DEL(arraynummer).ViA = True
                        ElseIf IsQuelleDatei() Then
                            TDS.DEL(arraynummer).ParameterSetValue = mvalue
                            TDS.DEL(arraynummer).ChangedValue = mvalue
                            TDS.DEL(arraynummer).ViP = True
                        End If
                    End If
                End If
            Loop Until iPos1 = 0
        End If
        ' Only answers read from the device are written to disk; parameter-set files are only
        ' parsed.
        If IsQuelleTDS() Then

            ' Dateiname generieren
            Dim iArrayNummer_abc As Short
            iArrayNummer_abc = GetArrayNumber("abc")
            Select Case mProtokoll
                Case 21
                    ' Pre-calibration saves go to "<abc>_<Typ>_vorEich.par" in the calibration
                    ' folder. A folder that cannot be created aborts the sequence.
                    If InStr(1, TDSModul.CommandSet, "MWSEICHVOR") Then
                        sDefault = " gesichert"

                        mDateiName = GetDelValue("abc") & "_" & TDS.Typ & "_vorEich.par"
                        mVerzeichnis = TDSModul.VerzeichnisEich
                        If Not PathUtils.DirExist(TDSModul.VerzeichnisEich) Then
                            If CreateAndCheckDirectory(TDSModul.VerzeichnisEich, False, True) Then
                            Else
                                RDefault = MsgBox("Verzeichnis für Eichung konnte nicht angelegt werden:" & vbCrLf &
                                    mVerzeichnis & vbCrLf & vbCrLf &
                                    "Bitte prüfen Sie, ob Sie darauf Schreibrechte haben!" _
                                    , MsgBoxStyle.Critical)
                                Call DeleteViX()
                                cmdAbbrechen = True
                                Exit Sub
                            End If
                        Else
                            If PathUtils.FileExist(mVerzeichnis & "\" & mDateiName) Then
                                ' The timer is stopped while the overwrite question is open
                                ' (default No) and restarted only when the user chooses to
                                ' overwrite. Declining logs the refusal and aborts the sequence.
                                StopTimer()
                                dUpdate = FileDateTime(mVerzeichnis & "\" & mDateiName)
                                If GetDelValue("zeaa") = "2" Or GetDelValue("zeab") = "2" Then
                                    ShowZeitpunkt = "MP1 = 2 Min. ist vermutlich schon für die Eichung gesetzt!"
                                End If
                                RDefault = MsgBox(ShowZeitpunkt & vbCrLf &
                            "Es gibt schon die Datei " & mVerzeichnis & "\" & mDateiName _
                            & vbCrLf & "(Dateidatum: " & dUpdate.ToString & ")" & vbCrLf & vbCrLf &
                            "Soll diese Datei mit dem aktuellen Parametersatz überschrieben werden?",
                             MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2)
                                If RDefault = MsgBoxResult.No Then
                                    ShowText = TDS.DEL(iArrayNummer_abc).Value & " schon vorhanden, nicht überschrieben!"
                                    GenerateProtocolEntry("MWSVORBER", ShowText, mDateiName)
                                    Call DeleteViX()
                                    cmdAbbrechen = True
                                    Exit Sub
                                Else
                                    sDefault = " überschrieben"
                                    StartTimer()
                                End If
                            End If
                        End If
                    Else
                        'Dateiname mit Datum etc. bei 'Parameterabruf während Eichung' nicht benötigt
                        If TDSModul.window = "FRMINIT2" Then
                            mVerzeichnis = TDSModul.VerzeichnisParameter
                            mDateiName = BildeDateiNamen(True)
                        Else
                            mDateiName = "Temp.par"
                            mVerzeichnis = TDSModul.VerzeichnisParameter
                        End If
                    End If

                Case Else
                    ' Other protocols save as "<abc>.P<number>" in the configuration folder.
                    mDateiName = TDS.DEL(iArrayNummer_abc).Value & ".P" & mProtokoll
                    mVerzeichnis = IniFileUtils.GetConfigFilePath()
            End Select
            ' Any name rejected by IsValidFilename falls back to "_Daten.par" in the same folder.
            If Not IsValidFilename(mVerzeichnis & "\" & mDateiName) Then
                mDateiName = "_Daten.par"
            End If

            FileOpen(1, (mVerzeichnis & "\" & mDateiName), OpenMode.Output)
            ' The raw answer text is written unchanged, not the parsed values.
            PrintLine(1, TDSModul.Command(PosText).RealAntwortText)

            FileClose(1)
            If InStr(1, TDSModul.CommandSet, "MWSEICHVOR") Then
                GenerateProtocolEntry("MWSVORBER", TDS.DEL(iArrayNummer_abc).Value & sDefault, mDateiName)
            Else
                GenerateProtocolEntry("SAVEVALUES" & mProtokoll, TDS.DEL(iArrayNummer_abc).Value, mDateiName)
            End If
        End If
        Exit Sub
fehler:
        If TDSModul.DebugMode Then
            MsgBox("Fehler beim Speichern der Werte!")
            FileOpen(2, System.IO.Path.Combine(IniFileUtils.GetConfigFilePath(), "Debug_TDSModul.txt"), OpenMode.Append)
            Print(2, "********************************** Fehler beim Speichern! ***********************************")
            Print(2, "Error: " & Str(Err.Number) & " - " & Err.Description)
            Print(2, "mdel=" & mdel)
            Print(2, "mvalue=" & mvalue)
            Print(2, "mParametertext=" & mParametertext)
            Print(2, "mDateiName=" & mDateiName)
            Print(2, "mVerzeichnis=" & mVerzeichnis)
            FileClose(2)
        End If
    End Sub

    ''' <summary>
    ''' Always yields "P" plus exactly six characters: shorter passwords are padded on the right
    ''' with "0" and longer ones are cut. Example: "1234" becomes "P123400"; an empty password stays
    ''' empty.
    ''' </summary>
    Public Function GetRightPasswordFormat(ByRef mstr As String) As String
        Dim i As Short
        Dim tmpstr As String = ""
        ' Passwortcheck (Länge muss gleich 7 sein
        If mstr = "" Then
            tmpstr = ""
        ElseIf Len(mstr) = 6 Then
            tmpstr = "P" & mstr
        ElseIf Len(mstr) < 6 Then
            tmpstr = "P" & mstr
            For i = 1 To 6 - Len(mstr)
                tmpstr &= "0"
            Next
        ElseIf Len(mstr) > 6 Then
            tmpstr = "P" & Left(mstr, 6)
        End If
        Return tmpstr
    End Function

    ''' <summary>
    ''' Builds TDS.sString from the answer at index mint. A "SPA" answer lists three counts
    ''' separated by ";" inside parentheses, e.g. "SPA(12;3;4)" gives 12, 3 and 4. A "DZ2(" answer
    ''' drops its first five and last four characters and warns unless "Ok" remains. Any other
    ''' answer gets a success message.
    ''' </summary>
    Public Sub GetstringToShow(ByVal mint As Short)
        Dim i, j As Short
        Dim Text As String
        Dim strString As String = ""
        Text = TDSModul.Command(mint).RealAntwortText
        If InStr(1, Text, "SPA") Then
            i = InStr(1, Text, "(") ' Anzahl LP Records
            j = InStr(i, Text, ";")
            strString = "Anzahl der Lastprofil Archiv Datensätze: " & Mid(Text, i + 1, j - i - 1) & vbCrLf
            i = InStr(j, Text, ";") ' Anzahl LB Records
            j = InStr(i + 1, Text, ";")
            strString = strString & "Anzahl der eichplichtigen Logbuch Datensätze: " & Mid(Text, i + 1, j - i - 1) & vbCrLf
            i = InStr(j, Text, ";") ' Anzahl ZB Recoords
            j = InStr(i + 1, Text, ")")
            strString = strString & "Anzahl der nichteichplichtigen Logbuch Datensätze: " & Mid(Text, i + 1, j - i - 1)
            TDS.sString = strString
        ElseIf InStr(1, Text, "P0(D") Then
            i = InStr(1, Text, "P0(D")
            TDS.sString = Mid(Text, i, Len(Text) - i - 3)
        ElseIf InStr(1, Text, "DZ2(") Then
            Text = Mid(Text, 6, (Len(Text) - 9))
            If InStr(1, Text, "Ok") = 0 Then
                Dim xFehler As Short
                xFehler = MsgBox("Fehler beim Flashtest: " & Text, MsgBoxStyle.Exclamation, "Fehler beim Flashtest!")
            End If
            TDS.sString = Text
        Else
            TDS.sString = "Sonderbefehl '" & TDS.W2Command(TDSModul.W2Index).sBeschreibungKurz & "' erfolgreich ausgeführt!"
        End If
    End Sub

    ''' <summary>
    ''' Reads the five characters after "-V" as a number, e.g. "-V02.10" reads "02.10", and adds 9
    ''' for type "KM2". Without "-V" it returns 0.
    ''' </summary>
    Public Function getFWVersion(ByRef mKennung As String) As Single
        Dim mActPos As Short
        mActPos = InStr(1, mKennung, "-V")
        If mActPos Then
            If TDS.Typ = "KM2" Then
                getFWVersion = CSng(ConvertDecimalSeparator(Mid(mKennung, mActPos + 2, 5))) + 9
            Else
                getFWVersion = CSng(ConvertDecimalSeparator(Mid(mKennung, mActPos + 2, 5)))
            End If
        Else
            getFWVersion = 0
        End If
    End Function

    ''' <summary>
    ''' Compares characters 2–3 as the major and 5–6 as the minor number, returning 1 when the
    ''' command's version is not newer than the device's. Example: "V02.05" against "V02.10" has
    ''' equal majors and 5 ≤ 10, so it returns 1. Non-numeric digits make CShort throw.
    ''' </summary>
    Public Function VergleichFW(ByRef mFWBefehl As String, ByRef mFWGeraet As String) As Short
        ' Rückgabewert: 1 = Befehlsausgabe wird angezeigt, 2 = Befehlsausgabe wird nicht angezeigt
        If mFWBefehl = mFWGeraet Then Return 1
        If CShort(Mid(mFWBefehl, 2, 2)) < CShort(Mid(mFWGeraet, 2, 2)) Then Return 1
        If CShort(Mid(mFWBefehl, 2, 2)) > CShort(Mid(mFWGeraet, 2, 2)) Then Return 2
        If (
        CShort(Mid(mFWBefehl, 2, 2)) = CShort(Mid(mFWGeraet, 2, 2)) And _
        CShort(Mid(mFWBefehl, 5, 2)) <= CShort(Mid(mFWGeraet, 5, 2)) _
        ) Then Return 1

        Return 2

    End Function

    ''' <summary>
    ''' Clears the device-read or file-read flag on every entry, depending on the current source;
    ''' TDS.DEL must already be allocated.
    ''' </summary>
    Public Sub DeleteViX()
        Dim i As Short

        For i = 0 To TDS.DEL.Length - 1
            If IsQuelleTDS() Then
                TDS.DEL(i).ViA = False
            ElseIf IsQuelleDatei() Then
                TDS.DEL(i).ViP = False
            End If
        Next
    End Sub

    Public Function checkBattVerbrauchsString(ByRef sString As String) As Boolean
        ' Batterieverbrauch als ACK/NAK verpackt checken
        If (InStr(1, sString, "34.(") <> 0 And InStr(1, sString, "BVbr(") <> 0) Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function checkTelegramm24(ByRef sString As String) As Boolean
        ' Antworten, die immer zurückkommen schlucken bzw. nächsten Befehl absenden
        If (InStr(1, sString, "0.2.(") <> 0 And InStr(1, sString, "99.(") <> 0) Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Builds "&lt;abc&gt;_&lt;Typ&gt;_&lt;ada without special characters&gt;_yyMMdd_HHmmss" plus
    ''' ".par" or ".csv". In the "dd.MM.yyyy HH:mm:ss" text, characters 9–10 are the last two year
    ''' digits, 4–5 the month, 1–2 the day, and 12–13, 15–16 and 18–19 the time.
    ''' </summary>
    Public Function BildeDateiNamen(ByVal bPar As Object) As String 'True = PAR-File; False = CSV-FIle
        Dim Dateiname As String
        Dim sFile As String

        Dim dDat As Date = Now
        Dim sDat As String
        Dim sFileExtension As String

        If CBool(bPar) Then
            sFileExtension = ".par"
        Else
            sFileExtension = ".csv"
        End If

        sDat = Now.ToString("dd.MM.yyyy HH:mm:ss")

        Dateiname = Mid(sDat, 9, 2) & Mid(sDat, 4, 2) & Mid(sDat, 1, 2) & "_" & Mid(sDat, 12, 2) & Mid(sDat, 15, 2) & Mid(sDat, 18, 2)
        sFile = ParamUtils.EntferneSonderzeichen(GetDelValue("ada"))
        BildeDateiNamen = GetDelValue("abc") & "_" & TDS.Typ & "_" & sFile & "_" & Dateiname & sFileExtension

    End Function

End Module
