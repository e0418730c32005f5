' Appends one timestamped line per call to TDSModul.log, in the directory that
' IniFileUtils.GetConfigFilePath returns. A case-insensitive key selects the text of the line.
' Some entries take their text from the optional values, others read shared state from TDSModul
' and the flags bFlagABC, PosAktuell and bDebugAktiv. FormatMilliseconds supplies the millisecond
' part of each timestamp.
Option Strict Off
Option Explicit On
Module modProtokoll

	Private Function FormatMilliseconds() As String
        '-----------------------------------------------------------------------------------------------
        ' Beschreibung: Millisekunden der aktuellen Systemzeit formatieren.
        '-----------------------------------------------------------------------------------------------
        Dim st As Kernel32.SYSTEMTIME
		Call Kernel32.GetSystemTime(st)
		' Only the milliseconds of the system time are used, padded to three digits, so 7 ms gives
		' ":007".
		FormatMilliseconds = ":" & st.wMilliseconds.ToString("000")
	End Function
	
    Public Sub GenerateProtocolEntry(ByRef mProtokollEntry As String, Optional ByRef mValue2 As String = "", Optional ByRef mValue3 As String = "")
        '-----------------------------------------------------------------------------------------------
        ' Beschreibung: Formatieren der Protokolldaten
        ' Eingang - Key: Bezeichner für Einsprung in case-Auswertung
        '           Value1-value3 parameter für jeweilgen case
        ' Ausgang - Datei mit Protokold-Einträgen
        '-----------------------------------------------------------------------------------------------
        Dim sTimeStamp As String
        Dim sResult As String
        Dim sProtokollPfad As String

        ' Ermitteln Protokollpfad
        sProtokollPfad = IniFileUtils.GetConfigFilePath()
        ' If the configuration directory does not exist, the call returns without logging anything
        ' and without raising an error.
        If Not IO.Directory.Exists(sProtokollPfad) Then
            Exit Sub
        End If
        sProtokollPfad = System.IO.Path.Combine(sProtokollPfad, "TDSModul.log")

        ' Generieren der Protokolldatei
        sTimeStamp = CStr(Today) & " " & CStr(TimeOfDay) & FormatMilliseconds() & ":"

        Try
            ' Append mode creates the file if it is missing. The fixed file number 1 is opened and
            ' closed within this one call.
            FileOpen(1, sProtokollPfad, OpenMode.Append)
            ' Because the key is upper-cased, keys match regardless of case. An unknown key writes
            ' nothing, but the file has still been opened, and created if it was missing.
            Select Case UCase(mProtokollEntry)
                Case "LINE"
                    PrintLine(1, New String("-", 80))

                Case "STARTUP"
                    PrintLine(1, sTimeStamp & "TDSModul " & GetVersion(True) & " gestartet: COM" & TDSModul.Schnittstelle & ", " & TDSModul.Baudrate & " Bd Progpfad: " & My.Application.Info.DirectoryPath)

                Case "SAVEVALUES21"
                    PrintLine(1, sTimeStamp & "Parameter von F.-Nr. " & mValue2 & " gesichert (Datei: " & mValue3 & ")")

                Case "MWSVORBER"
                    PrintLine(1, sTimeStamp & "Parameter von F.-Nr. " & mValue2 & " (Datei: " & mValue3 & ")")

                Case "TRANSFER"
                    PrintLine(1, sTimeStamp & "Transfereinstellungen geändert: COM" & TDSModul.Schnittstelle & ", " & _
                              TDSModul.Baudrate & " Bd, " & _
                              TDSModul.Modeminit2 & ", " & _
                              TDSModul.Telefonnummer)

                Case "LIZENZ"
                    PrintLine(1, sTimeStamp & "Lizenz erfolgreich aktualisiert mit '" & mValue2 & "'")

                Case "LIZENZFEHLER"
                    PrintLine(1, sTimeStamp & "Lizenzfehler '" & mValue2 & "'! " & mValue3)

                Case "ENDUP"
                    PrintLine(1, sTimeStamp & "TDSModul beendet.")

                Case "PRAMETERCHANGE"
                    ' Under Option Strict Off, the string is converted to Boolean, so "True" or
                    ' "False" are expected. Other text throws and ends in the message box below.
                    ' Because mValue2 is ByRef, the caller's variable is overwritten with "" or
                    ' "NICHT ".
                    If mValue2 Then
                        mValue2 = ""
                    Else
                        mValue2 = "NICHT "
                    End If
                    ' bFlagABC decides whether the current command's Auswertung text is logged
                    ' with its acceptance status or as not executed.
                    If bFlagABC Then
                        PrintLine(1, sTimeStamp & TDSModul.Command(PosAktuell).Auswertung & "  --> " & mValue2 & "akzeptiert!")
                    Else
                        PrintLine(1, sTimeStamp & TDSModul.Command(PosAktuell).Auswertung & "  --> NICHT AUSGEFÜHRT, da F.-Nr. des Geräts geändert!")
                    End If

                Case "STARTINIT"
                    PrintLine(1, sTimeStamp & "Initialsierung gestartet (Parametersatz: " & TDSModul.sFilenameParameterSet & ")")

                Case "ABBRECHEN"
                    PrintLine(1, sTimeStamp & "Kommunikationsabbruch durch Benutzer!")

                Case "READKEY"
                    PrintLine(1, sTimeStamp & "READKey aus TDSModul.ini: " & mValue2)

                Case "WRITEKEY"
                    PrintLine(1, sTimeStamp & "WRITEKey in TDSModul.ini: " & mValue2)

                Case "DEBUG_IP"
                    ' Debug entries are written only while bDebugAktiv is set.
                    If bDebugAktiv Then
                        PrintLine(1, sTimeStamp & " DEBUG_IP: " & mValue2)
                    End If
            End Select
        Catch Ex As Exception
            ' Any exception inside the Try ends here, including a failed open or a failed Boolean
            ' conversion.
            sResult = MsgBox("Die Datei " & sProtokollPfad & "  kann nicht zum Schreiben geöffnet werden!" & Chr(13) & Chr(10) & Chr(13) & Chr(10) &
                      "Lizenzieren Sie TDSModul im Menüpunkt 'Hilfe' | 'Über TDSModul' und prüfen Sie die Schreibrechte!", MsgBoxStyle.Exclamation)
        Finally
            ' Closing in Finally releases file number 1 even after a failure, so the next call can
            ' open it again.
            FileClose(1)
        End Try


    End Sub
End Module
