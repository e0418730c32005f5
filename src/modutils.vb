' Forwards status-bar, animation, timer and data-source queries to the mdiTDSModul window and the
' animation form, and handles the end of a device communication run. ReadParameterIsDone closes
' the animation and finishes modem command sets. It reports special-command results and write
' errors in message boxes, and updates the status text on the two MWS forms. Finally it fills and
' shows the form named in TDSModul.window. It reads and resets shared state (cmdAbbrechen, bAend,
' gsFehlermeldung, gsFehlermeldung2, TDSModul.CommandSet, TDSModul.window), so callers must set
' these before calling it.
Option Explicit On
Option Strict On
Imports System.IO

Module modutils


    ''' <summary>
    ''' Brings the form to the front, shows it and gives it focus, in that order. The
    ''' null-conditional operator skips every call when frm is Nothing, so a missing form is ignored
    ''' rather than raising an error.
    ''' </summary>
    Public Sub ShowFormAndFocus(ByVal frm As Form)
        frm?.BringToFront()
        frm?.Show()
        frm?.Focus()
    End Sub

    Public Sub UpdateStatusBar()
        mdiTDSModul.UpdateStatusBar()
    End Sub

    Public Sub InitAnimation()
        frmAnimation.gInitAnimation()
    End Sub


    ''' <summary>
    ''' The data source is taken from the checked state of two separate menu items. The items are
    ''' not linked here, but the FRMINIT2 branch below sets them to opposite values.
    ''' </summary>
    Function IsQuelleTDS() As Boolean
        IsQuelleTDS = mdiTDSModul.mQuelleTDS.Checked
    End Function

    Function IsQuelleDatei() As Boolean
        IsQuelleDatei = mdiTDSModul.mQuelleDatei.Checked
    End Function

    Function IsTimerOn() As Boolean
        ' Reports only whether the TimerComm timer of mdiTDSModul is enabled.
        IsTimerOn = mdiTDSModul.TimerComm.Enabled()
    End Function

    Public Sub StartTimer()
        mdiTDSModul.StartTimer()

    End Sub

    Public Sub StopTimer()

        mdiTDSModul.StopTimer()

    End Sub

    Public Sub StartTimerComm()
        mdiTDSModul.StartTimerComm()

    End Sub

    Public Sub StopTimerComm()

        mdiTDSModul.StopTimerComm()

    End Sub

    ''' <summary>
    ''' sSynchStatus is read only when gsFehlermeldung is non-empty. "04" gives the busy message,
    ''' any other non-empty value except "00" gives a time-setting failure with that status, and
    ''' "00" or an empty string falls through to the general write-error message.
    ''' </summary>
    Public Sub ReadParameterIsDone(sSynchStatus As String)

        Dim sMessageText As String
        Dim i As Short
        Dim dret As Double

        ' The animation form is closed before any message box is shown or any early exit is taken.
        frmAnimation.Close()

        ' bAend is cleared on every call, including the early exits below.
        bAend = False

        ' For the three modem command sets, the outcome depends on cmdAbbrechen. If it is set,
        ' CommandSet becomes AUFLEGEN before Modemverwaltung runs, and processing continues to the
        ' cancellation message below. Otherwise the handler returns right after Modemverwaltung,
        ' without resetting cmdAbbrechen or showing any form.
        If TDSModul.CommandSet = "ANRUFEN" Or TDSModul.CommandSet = "AUFLEGEN" Or TDSModul.CommandSet = "CONNECT" Then
            If cmdAbbrechen Then
                TDSModul.CommandSet = "AUFLEGEN"
                Modemverwaltung()
            Else
                Modemverwaltung()
                Exit Sub
            End If
        End If

        ' This notice does not stop processing; the rest of the handler still runs.
        If bFlagABC = False Then
            MsgBox("Es wurden keine Parameter verändert!" & vbNewLine & "Bitte ändern Sie nicht gleichzeitig Parameter und das zu parametrierende Gerät!" & vbNewLine & "Geben Sie Ihre Änderung erneut ein und ändern Sie das Gerät nicht!", MsgBoxStyle.Information, "Keine Parameter geändert!")
        End If

        If TDSModul.CommandSet = "SONDERCOMMAND" Then
            ' When SCExecutable is false, the message compares the firmware version required by
            ' TDS.W2Command(W2Index).sFW with FWVersion. TDS.sString keeps the same failure text.
            If Not SCExecutable Then
                MsgBox("Sonderbefehl '" & TDS.W2Command(CInt(TDSModul.W2Index)).sBeschreibungKurz & "' NICHT ausgeführt!" & vbNewLine & vbNewLine & "Dieser Sonderbefehl ist erst ab Firmware-Version " & TDS.W2Command(CInt(TDSModul.W2Index)).sFW & " verfügbar!" & vbNewLine & "Das Gerät, auf dem Sie den Sonderbefehl ausführen möchten hat aber nur die Firmware-Version " & CStr(FWVersion), MsgBoxStyle.Exclamation, "Fehler bei Ausführung des Sonderbefehls")
                TDS.sString = "Sonderbefehl '" & TDS.W2Command(CInt(TDSModul.W2Index)).sBeschreibungKurz & "' NICHT ausgeführt! (Nicht verfügbar, in Firmware-Version " & CStr(FWVersion) & ")"
            Else
                ' Commands 1 to PosAktuell - 1 are checked, and each one with a non-empty
                ' Auswertung gives its own message box. For example, PosAktuell = 4 checks
                ' commands 1, 2 and 3, so up to three messages appear. For every correct command,
                ' GetstringToShow(i) and Verbindungsabbruch are called.
                For i = 1 To PosAktuell - 1S
                    If TDSModul.Command(i).Auswertung <> "" Then
                        If TDSModul.Command(i).Korrekt Then
                            MsgBox("Sonderbefehl '" & TDS.W2Command(CInt(TDSModul.W2Index)).sBeschreibungKurz & "' erfolgreich ausgeführt!", MsgBoxStyle.Information)
                            GetstringToShow(i)
                            Verbindungsabbruch()
                        Else
                            MsgBox("Sonderbefehl '" & TDS.W2Command(CInt(TDSModul.W2Index)).sBeschreibungKurz & "' NICHT ausgeführt!" & vbNewLine & vbNewLine & "Prüfen Sie, ob Sie in die Eichebene wechseln müssen!", MsgBoxStyle.Exclamation, "Fehler bei Ausführung des Sonderbefehls")
                            TDS.sString = "Sonderbefehl '" & TDS.W2Command(CInt(TDSModul.W2Index)).sBeschreibungKurz & "' NICHT ausgeführt!"
                        End If
                    End If
                Next

            End If
        Else
            '---------------------------------------------------------------------------------------------------------------------------------
            ' Behandlung Fehler beim Schreiben
            '---------------------------------------------------------------------------------------------------------------------------------

            If gsFehlermeldung <> "" Then
                ' A non-empty gsFehlermeldung means the device rejected a write command, and its
                ' text is appended after the first line.
                sMessageText = "Das Gerät hat ein Schreibkommando nicht akzeptiert!" & vbNewLine
                sMessageText = sMessageText & gsFehlermeldung & vbNewLine & vbNewLine

                ' Both time-setting branches show their own message, and sMessageText is not
                ' displayed in those cases.
                If sSynchStatus = "04" Then
                    MsgBox("Das Gerät ist beschäftigt. Die Zeit-Einstellung kann nicht vorgenommen werden!" & vbNewLine & "Bei mehrmaligem Auftreten verstellen Sie die Zeit bitte in kleineren Schritten", MsgBoxStyle.Exclamation)
                ElseIf sSynchStatus <> "00" And sSynchStatus <> "" Then
                    MsgBox("Die Zeit-Einstellung kann nicht vorgenommen werden!" & vbNewLine & "Bei mehrmaligem Auftreten verstellen Sie die Zeit bitte in kleineren Schritten." & vbNewLine & "Fehlerstatus: " & sSynchStatus, MsgBoxStyle.Exclamation)
                Else
                    ' Only in this branch are the password and calibration-level hints added and
                    ' the combined message shown. The MWS form named in TDSModul.window is marked
                    ' "nicht OK" first.
                    sMessageText = sMessageText & "Prüfen Sie, ob Sie die notwendige Passwortberechtigung besitzen!" & vbNewLine
                    sMessageText = sMessageText & "Prüfen Sie, ob Sie in die Eichebene wechseln müssen!"
                    If UCase(TDSModul.window) = "FRMMWSBEENDEN" Then
                        frmMWSBeenden.tMWSEnde_Status.Text = "nicht OK"
                        ' OLE colours are BGR values, so &HFF is pure red. The &HC000 used below
                        ' is a medium green.
                        frmMWSBeenden.tMWSEnde_Status.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF)
                    ElseIf UCase(TDSModul.window) = "FRMMWSVORBEREITEN" Then
                        frmMWSVorbereiten.tMWSVorber_Status.Text = "nicht OK"
                        frmMWSVorbereiten.tMWSVorber_Status.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF)
                    End If
                    ' The dialog title ends with the text of the tsslSoftware status-bar item.
                    MsgBox(sMessageText, MsgBoxStyle.Exclamation, "Fehler bei der Kommunikation mit der " & mdiTDSModul.sbTDSModul.Items("tsslSoftware").Text)

                End If
            ElseIf UCase(TDSModul.window) = "FRMMWSBEENDEN" Then
                '-----------------------------------------------------------------------------------------------------------------------------
                If Mid(TDSModul.CommandSet, 1, 9) = "MWSEICHEN" Then
                    ' This branch is reached only without a write error. A command set whose first
                    ' 9 characters are MWSEICHEN counts as finished, so the status becomes
                    ' "abgebrochen" in red on cancellation, otherwise "OK" in green. Any other
                    ' command set shows "in Arbeit..." instead.
                    If cmdAbbrechen Then
                        frmMWSBeenden.tMWSEnde_Status.Text = "abgebrochen"
                        frmMWSBeenden.tMWSEnde_Status.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF)
                    Else
                        frmMWSBeenden.tMWSEnde_Status.Text = "OK"
                        frmMWSBeenden.tMWSEnde_Status.ForeColor = System.Drawing.ColorTranslator.FromOle(&HC000)
                    End If
                Else
                    frmMWSBeenden.tMWSEnde_Status.Text = "in Arbeit..."
                    frmMWSBeenden.tMWSEnde_Status.ForeColor = System.Drawing.ColorTranslator.FromOle(&HC000)
                End If

            ElseIf UCase(TDSModul.window) = "FRMMWSVORBEREITEN" Then
                '-----------------------------------------------------------------------------------------------------------------------------
                If Mid(TDSModul.CommandSet, 1, 10) = "MWSEICHVOR" Then
                    ' This mirrors the FRMMWSBEENDEN branch for command sets whose first 10
                    ' characters are MWSEICHVOR.
                    If cmdAbbrechen Then
                        frmMWSVorbereiten.tMWSVorber_Status.Text = "abgebrochen"
                        frmMWSVorbereiten.tMWSVorber_Status.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF)
                    Else
                        frmMWSVorbereiten.tMWSVorber_Status.Text = "OK"
                        frmMWSVorbereiten.tMWSVorber_Status.ForeColor = System.Drawing.ColorTranslator.FromOle(&HC000)
                    End If
                Else
                    frmMWSVorbereiten.tMWSVorber_Status.Text = "in Arbeit..."
                    frmMWSVorbereiten.tMWSVorber_Status.ForeColor = System.Drawing.ColorTranslator.FromOle(&HC000)
                End If

            End If


        End If

        ' On cancellation the flag is cleared and the handler returns before any result form is
        ' filled or shown.
        If cmdAbbrechen Then
            MsgBox("Kommunikation abgebrochen!", MsgBoxStyle.Information)
            cmdAbbrechen = False
            Exit Sub

        Else

            ' The flag is also cleared on the normal path, so the next run starts uncancelled.
            cmdAbbrechen = False

            ' SONDERBEFEHL, which is distinct from SONDERCOMMAND above, never reaches the form
            ' dispatch. When Check4 is ticked, Notepad opens the debug file in the configuration
            ' folder. Shell does not wait for Notepad, so the handler returns immediately.
            If TDSModul.CommandSet = "SONDERBEFEHL" Then
                If frmSonderbefehl.Check4.CheckState = CheckState.Checked Then
                    dret = Shell("notepad.EXE " & Path.Combine(IniFileUtils.GetConfigFilePath(), "Debug_TDSModul.txt"), AppWinStyle.NormalFocus, False, -1)
                End If
                Exit Sub
            End If

            ' UCase makes the window name match regardless of case. Names not listed fall to Case
            ' Else, and then no form is shown.
            Select Case UCase(TDSModul.window)

                Case "FRMPARAMETER"
                    frmParameter.FillinListbox()
                    ShowFormAndFocus(frmParameter)

                Case "FRMDATETIME"
                    frmDateTime.ShowFrmDateTime()
                    ShowFormAndFocus(frmDateTime)

                Case "FRMLATESTVALUES"
                    frmLatestValues.FillInValuesLatestValues()
                    ShowFormAndFocus(frmLatestValues)

                Case "FRMIMPULSIONVALUEEINGANG"
                    frmEingaenge.ShowFrmImpulsionValue()
                    ShowFormAndFocus(frmEingaenge)

                Case "FRMIMPULSIONVALUEAUSGANG"
                    frmAusgaenge.ShowFrmImpulsionValueAusgang()


                    ShowFormAndFocus(frmAusgaenge)
                    ' gAskImpA runs only after the outputs form has been filled and shown.
                    gAskImpA()
                Case "FRMDFU"
                    frmDFU.ShowFrmDFU()
                    ShowFormAndFocus(frmDFU)

                Case "FRMLOGS"
                    frmLogs.BringToFront()
                    ShowFormAndFocus(frmLogs)

                Case "FRMPASSWORDEINGABE"
                    frmPasswordEingabe.ShowFrmPasswordEingabe()
                    ShowFormAndFocus(frmPasswordEingabe)

                Case "FRMPASSWORDS"
                    ShowFormAndFocus(frmPasswords)

                Case "FRMEINSTELLUNGEN"
                    frmEinstellungen.ShowFrmEinstellungen()
                    ShowFormAndFocus(frmEinstellungen)

                Case "FRMBATTERIE"
                    frmBatterie.FillInBatterieValues()
                    ShowFormAndFocus(frmBatterie)

                Case "FRMTCVALUES"
                    frmTCValues.FillInValues()
                    ShowFormAndFocus(frmTCValues)

                Case "FRMK_KORREKTUR"
                    frmK_Korrektur.FillInValues()
                    ShowFormAndFocus(frmK_Korrektur)

                Case "FRMCONVERTPAR"
                    frmConvertPar.FillInValues()
                    ShowFormAndFocus(frmConvertPar)

                Case "FRMKM2GERAETE"
                    frmKM2Geraete.FillInValues()
                    ShowFormAndFocus(frmKM2Geraete)

                Case "FRMSONDERCOMMAND"
                    frmSonderCommand.FillInSondercommand()
                    ShowFormAndFocus(frmSonderCommand)

                Case "FRMINIT"
                    ' In the FRMINIT case this handler shows no form; it only calls
                    ' frmInit.cmdInit2.
                    frmInit.cmdInit2()

                Case "FRMINIT2"
                    ' gsFehlermeldung2 lists the special commands that were not executed, shown
                    ' under a line of 120 dashes. The OK or error notice that follows depends only
                    ' on gsFehlermeldung.
                    If Not gsFehlermeldung2 = "" Then
                        MsgBox("Beachten Sie, das folgende Sonderbefehle nicht ausgeführt wurden" & vbNewLine & New String("-"c, 120) & vbNewLine & gsFehlermeldung2, MsgBoxStyle.Exclamation)
                    End If
                    If gsFehlermeldung = "" Then MsgBox("Initialisierung OK!", MsgBoxStyle.Information)
                    If Not gsFehlermeldung = "" Then
                        MsgBox("Fehler bei Initialsierung!", MsgBoxStyle.Exclamation)
                    End If
                    ' After initialisation the data source is switched to file, so IsQuelleDatei
                    ' returns True and IsQuelleTDS returns False.
                    mdiTDSModul.mQuelleDatei.Checked = True
                    mdiTDSModul.mQuelleTDS.Checked = False

                    frmInit.FillInInit()
                    ShowFormAndFocus(frmInit)

                Case "FRMTRANSMIT1"
                    ' FRMTRANSMIT1 continues with gTransmitParameterSatz2, while FRMTRANSMIT2 only
                    ' confirms the transfer.
                    gTransmitParameterSatz2()

                Case "FRMTRANSMIT2"
                    MsgBox("Parameter übertragen!", MsgBoxStyle.Information)

                Case "FRMMWSVORBEREITEN"
                    ' Both MWS forms are only shown here, because their status text was already
                    ' set earlier in this handler.
                    ShowFormAndFocus(frmMWSVorbereiten)

                Case "FRMMWSBEENDEN"
                    ShowFormAndFocus(frmMWSBeenden)

                Case Else

            End Select


        End If
    End Sub

End Module
