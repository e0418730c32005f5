''' <summary>
''' Shared, stateless helpers that turn raw parameter codes into German display texts, plus a few
''' string utilities; no member keeps state, so they can be called in any order. Most lookups first
''' pass their argument through GetDelValue and then map the result to a label. An unmatched code
''' yields the code followed by " unbekannt" instead of an error. getDate parses a compact
''' fixed-position timestamp and can shift it by the offset in the stamp. The string helpers replace
''' characters that are not allowed in file names with "$" and replace spaces with "&amp;nbsp;".
''' </summary>
Public Class ParamUtils

    ' Wandelt das Timestring-Format in das addr_sys-Format zu Darstellung um
    ' Bsp: 1604251640+0200
    Public Shared Function getDate(ByRef sTimestring As String, ByRef Modus As String) As String

        Dim dDatum As Date
        Dim sZeitzone As String
        Dim sDiffUhr As String

        ' The stamp is read by fixed positions: characters 1 to 12 give year, month, day, hour,
        ' minute and second, two digits each, and 13 to 15 give the offset sign and hours. For
        ' example, "160425164000+0200" yields "+02" here.
        sDiffUhr = Mid(sTimestring, 13, 3)

        ' Only these four offsets get a zone label; any other offset gets "???" but is still added
        ' to the time in the kurz and lang modes.
        Select Case sDiffUhr
            Case "+00"
                sZeitzone = "GMT"
            Case "+01"
                sZeitzone = "MEZ"
            Case "+02"
                sZeitzone = "MESZ"
            Case "+03"
                sZeitzone = "OESZ"
            Case Else
                sZeitzone = "???"
        End Select

        Select Case Modus
            Case "kurz"
                ' The string is built in day.month.year order with the century fixed at 20, and
                ' CDate parses it under the current culture. The example stamp becomes 25.04.2016
                ' 16:40:00.
                dDatum = CDate(Mid(sTimestring, 5, 2) & "." & Mid(sTimestring, 3, 2) & ".20" & Mid(sTimestring, 1, 2) & " " & Mid(sTimestring, 7, 2) & ":" & Mid(sTimestring, 9, 2) & ":" & Mid(sTimestring, 11, 2))

                ' The offset is added to the full time of the stamp, so the date matches the
                ' long mode and may move forward or back one day.
                dDatum = DateAdd("h", CInt(sDiffUhr), dDatum)
                ' Only the date part is returned, so a stamp at 22:00 or later with "+02" shows
                ' the following day.
                Return FormatDateTime(CDate(CStr(dDatum)), DateFormat.ShortDate)
            Case "lang"
                dDatum = CDate(Mid(sTimestring, 5, 2) & "." & Mid(sTimestring, 3, 2) & ".20" & Mid(sTimestring, 1, 2) & " " & Mid(sTimestring, 7, 2) & ":" & Mid(sTimestring, 9, 2) & ":" & Mid(sTimestring, 11, 2))

                ' CInt turns "+02" into 2 and "-01" into -1; an offset that is not numeric makes
                ' CInt throw. For the example stamp, 16:40:00 plus 2 hours gives "25.04.2016
                ' 18:40:00 MESZ".
                dDatum = DateAdd("h", CInt(sDiffUhr), dDatum)
                Return dDatum & " " & sZeitzone
            Case "UTC"
                dDatum = CDate(Mid(sTimestring, 5, 2) & "." & Mid(sTimestring, 3, 2) & ".20" & Mid(sTimestring, 1, 2) & " " & Mid(sTimestring, 7, 2) & ":" & Mid(sTimestring, 9, 2) & ":" & Mid(sTimestring, 11, 2))

                ' The stamp time is returned as read, with no offset added and no zone label.
                Return CStr(dDatum)
        End Select
        ' Any Modus other than the three handled above ends here with an empty string.
        Return ""
    End Function

    ' Es wird die Funktion des Eingangs zurückgegeben.
    Public Shared Function getEingFunktionsname(ByRef sEingIndex As String, ByRef sEncodername As String) As String
        Dim sText As String
        Dim Encoder As String


        Select Case sEingIndex
            Case "0"
                sText = "nicht aktiviert"
            Case "1"
                sText = "Impulszähler"
            Case "2"

                ' When isTDSMCO returns True, the fixed NAMUR text is used and sEncodername is
                ' never read.
                If isTDSMCO() = True Then
                    sText = "NAMUR Enc 2400 Bd"
                Else
                    Encoder = GetDelValue(sEncodername)
                    Select Case Encoder
                        Case "N2400"
                            sText = "NAMUR Enc 2400 Bd"
                        Case "S300"
                            sText = "SCR Enc 300 Bd"
                        Case "S2400"
                            sText = "SCR Enc 2400 Bd"
                        Case Else
                            ' The unknown text shows the value returned by GetDelValue, not the
                            ' raw argument.
                            sText = "Enc. " & Encoder & " unbekannt"
                    End Select
                End If

            Case "3"
                sText = "Uhr-Sync"
            Case "4"
                sText = "Ereignis"
            Case Else
                sText = sEingIndex & " unbekannt"
        End Select

        getEingFunktionsname = sText

    End Function

    ' dient der knappen Darstellung im Combobox-Auswahlfeld
    Public Shared Function getAusgFunktionsname(ByRef sAusgIndex As String) As String

        Select Case sAusgIndex
            Case "0"
                getAusgFunktionsname = "nicht aktiviert"
            Case "1"
                getAusgFunktionsname = "Zählimpuls"
            Case "2"
                getAusgFunktionsname = "Messperiode"
            Case "3"
                getAusgFunktionsname = "Bezugsüberwachung"
            Case "4"
                getAusgFunktionsname = "Meldung"
            Case Else
                getAusgFunktionsname = sAusgIndex & " unbekannt"
        End Select

    End Function

    ' Liefert einen menschenlesbaren Text entsprechend der DEL-Enumeration 'Baudrate'
    Public Shared Function getBaudrate(ByRef DEL As String) As String
        Dim sText As String
        Dim sBaudrate As String

        sBaudrate = GetDelValue(DEL)

        ' "300" is marked as variable, while the six listed rates are marked as IEC fixed; the
        ' unknown text also uses the extracted value.
        Select Case sBaudrate
            Case "300"
                sText = sBaudrate & " Baud (var. -> 4800)"
            Case "2400", "4800", "9600", "19200", "38400", "57600"
                sText = sBaudrate & " Baud (IEC fix)"
            Case Else
                sText = sBaudrate & " Baud  unbekannt"
        End Select

        getBaudrate = sText
    End Function


    Public Shared Function getSchnittstellenTyp(ByRef DEL As String) As String

        Dim sText As String

        Select Case GetDelValue(DEL)
            Case "0" ' BASE_MODEM_RS232
                sText = "RS232"
            Case "1" ' BASE_MODEM_ANALOG
                sText = "Analog-Modem"
            Case "2" ' BASE_MODEM_ISDN
                sText = "ISDN-Modem"
            Case "3" ' BASE_MODEM_GSM
                sText = "GSM-Modem"
            Case "4" ' BASE_MODEM_GPRS
                sText = "GPRS-Modem"
            Case "5" ' BASE_MODEM_ETHERNET
                sText = "Ethernet-Modem"
            Case Else
                ' GetDelValue is called a second time here to build the unknown text.
                sText = GetDelValue(DEL) & " unbekannt"
        End Select


        getSchnittstellenTyp = sText

    End Function

    Public Shared Function getEinheit(ByRef sEingIndex As String) As String

        ' Unlike the neighbouring lookups, the index is compared directly without GetDelValue, so
        ' the caller must pass the plain digit.
        Select Case sEingIndex
            Case "0"
                getEinheit = "m3"
            Case "1"
                getEinheit = "m3b"
            Case "2"
                getEinheit = "m3n"
            Case "3"
                getEinheit = "kWh"
            Case "4"
                getEinheit = "MWh"
            Case "5"
                getEinheit = "Imp"
            Case "6"
                getEinheit = "MJ"
            Case "7"
                getEinheit = "Wh"
            Case "8"
                getEinheit = "dm3"
            Case Else
                getEinheit = sEingIndex & " unbekannt"
        End Select

    End Function

    Public Shared Function getEnergieArt(ByRef sIndex As String) As String

        Select Case GetDelValue(sIndex)
            Case "0"
                getEnergieArt = "Undefiniert"
            Case "1"
                getEnergieArt = "Strom,1.Q"
            Case "2"
                getEnergieArt = "Strom,2.Q"
            Case "3"
                getEnergieArt = "Strom,3.Q"
            Case "4"
                getEnergieArt = "Strom,4.Q"
            Case "5"
                getEnergieArt = "Wasser"
            Case "6"
                getEnergieArt = "Wärme"
            Case "7"
                getEnergieArt = "Gas"
            Case Else
                ' The unknown text shows the raw argument, not the value GetDelValue returned;
                ' getStatus and the KM2 lookups do the same.
                getEnergieArt = sIndex & " unbekannt"
        End Select

    End Function

    ' TDS+ kennt als Status ob ein Messwerk geeicht oder als ungeeicht betrachtet wird.
    ' Das Funktionskenzeichen "SK" im PQ SWAP bezieht sich auf die Volumen- bzw. Energieberechnung
    ' und wird als "MID aktiv" bezeichnet.

    Public Shared Function getStatus(ByRef sIndex As String) As String

        Select Case GetDelValue(sIndex)
            Case "0"
                getStatus = "ungeeicht"
            Case "1"
                getStatus = "geeicht"
            Case Else
                getStatus = sIndex & " unbekannt"
        End Select

    End Function

    Public Shared Function getKM2Typ(ByRef sIndex As String) As String

        Select Case GetDelValue(sIndex)
            Case "0"
                getKM2Typ = "kein"
            Case "1"
                getKM2Typ = "VC2"
            Case "2"
                getKM2Typ = "VC3"
            Case Else
                getKM2Typ = sIndex & " unbekannt"
        End Select

    End Function

    Public Shared Function getKM2Periode(ByRef sIndex As String) As String
        ' Only "1" gets the singular form; every other value, including one that is not numeric,
        ' falls through to "Minuten".
        Select Case GetDelValue(sIndex)
            Case "0"
                getKM2Periode = "0 Minuten (kein)"
            Case "1"
                getKM2Periode = GetDelValue(sIndex) & "   Minute"
            Case Else
                getKM2Periode = GetDelValue(sIndex) & "   Minuten"
        End Select

    End Function

    Public Shared Function EntferneSonderzeichen(ByVal sStr As String) As String

        Dim az As Integer
        Dim anzzeichen As Integer

        ' The length is read once, which works because each replacement swaps one character for
        ' one "$" and the length does not change. For example, "a:b/c" becomes "a$b$c"; an empty
        ' string skips the loop.
        anzzeichen = Len(sStr)

        For az = 1 To anzzeichen
            If UnerlaubtesZeichen(Mid(sStr, az, 1)) Then
                sStr = Mid(sStr, 1, az - 1) & "$" & Mid(sStr, az + 1, Len(sStr) - az)
            Else
                ' do nothing
            End If
        Next
        EntferneSonderzeichen = sStr

    End Function

    Public Shared Function UnerlaubtesZeichen(ByVal sZeichen As String) As Boolean

        ' Die folgenden Zeichen sind auf der Festplatte nicht erlaubt:
        If (sZeichen = "<" Or sZeichen = ">" Or sZeichen = """" Or sZeichen = "*" Or sZeichen = "|" Or sZeichen = "\" Or sZeichen = ":" Or sZeichen = "?" Or sZeichen = "/") Then
            UnerlaubtesZeichen = True
        Else
            UnerlaubtesZeichen = False
        End If

    End Function

    Public Shared Function ErsetzeLeerzeichen(ByVal sStr As String) As String

        Dim az As Integer

        az = 1

        ' Len is evaluated again on every pass because each replaced space makes the string five
        ' characters longer.
        Do While az <= Len(sStr)
            If (Mid(sStr, az, 1) = " ") Then
                sStr = Mid(sStr, 1, az - 1) & "&nbsp;" & Mid(sStr, az + 1, Len(sStr) - az)
                ' This jumps past the inserted "&nbsp;" so its characters are not scanned again.
                ' For example, "a b" becomes "a&nbsp;b", and the next check is at position 8.
                az = az + 6
            Else
                az = az + 1
            End If
        Loop
        ErsetzeLeerzeichen = sStr

    End Function


End Class
