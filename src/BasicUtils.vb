' Builds the column layout of a ListView that shows device data or messages, turns hex status
' cells of that grid into tooltip text, and maps a mouse point to a column index. It also reads
' and writes registry values and exposes the local time zone settings. The channel layout from
' InitColumnHeaderForData places a timestamp, a hidden overall status column and a
' status/value/unit triple per channel, and the tooltip and hit-test helpers are written against
' those positions. Nothing is cached: each TimeZoneInfo property queries the system again on every
' read.
Imports System.Data.SqlClient
Imports VALSARIXUtilities.BasicUtils
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports ES_Reporting
Imports BraveDor.Kernel32

Public Class ListViewUtils

    ''' <summary>
    ''' Shared by both layouts so every column gets a predictable Name of the form "&lt;ListView
    ''' name&gt;_col_&lt;index&gt;", e.g. "lvData_col_3" for the fourth column; returns -1 and adds
    ''' nothing when no ListView is given.
    ''' </summary>
    Private Shared Function AddLvColumn(lv As ListView, sTxt As String, iWidth As Integer,
                                        txtAlign As HorizontalAlignment) As Integer
    
        If lv Is Nothing
            Return -1
        End If
        
        Dim col As New ColumnHeader()
        col.Text = sTxt
        col.Width = iWidth
        col.TextAlign = txtAlign
    
        Dim iIndex As Integer = lv.Columns.Add(col)
        col.Name = String.Format("{0}_col_{1}", lv.Name, iIndex)
        Return iIndex
        
    End Function

    ''' <summary>
    ''' Clears existing columns and builds one of two layouts; the Boolean result only reports that
    ''' at least one column exists, and it is False only when lv is Nothing.
    ''' </summary>
    Public Shared Function InitColumnHeaderForData(lv As ListView, sGerTyp As String, iKanalCnt As Short) As Boolean
        
        If lv Is Nothing
            Return False
        End If

        Dim iIndex as Short
        Dim lstKanal as New List(Of String)
        Dim i as Short
        
        lv.Columns.Clear()

        ' A channel count of zero or less selects the six-column message layout instead of the
        ' channel layout.
        If iKanalCnt <= 0
            AddLvColumn(lv, "ONr", 50, HorizontalAlignment.Left)
            AddLvColumn(lv, "Datum/Zeit", 135, HorizontalAlignment.Center)
            AddLvColumn(lv, "Meld.Nr.", 60, HorizontalAlignment.Right)
            AddLvColumn(lv, "Kanal", 50, HorizontalAlignment.Right)
            AddLvColumn(lv, "ONr.ZSTA", 70, HorizontalAlignment.Right)
            AddLvColumn(lv, "Meldungstext", 250, HorizontalAlignment.Left)
            
            Return (lv.Columns.Count > 0)
        End If

        ' Every channel first gets the default caption "Kanal 1", "Kanal 2" and so on; the device
        ' cases below only rename existing slots and never change how many channels there are.
        For i = 1 to iKanalCnt
            lstKanal.Add($"Kanal {i}")
        Next

        ' Each rename is guarded by the list length, so a device with fewer channels keeps only
        ' its leading names, e.g. "KMU" with 3 channels yields Vn, VnStör, Vb.
        Select Case sGerTyp
            Case "KMU"
                If lstKanal.Count > 0 Then lstKanal(0) = "Vn"
                If lstKanal.Count > 1 Then lstKanal(1) = "VnStör"
                If lstKanal.Count > 2 Then lstKanal(2) = "Vb"
                If lstKanal.Count > 3 Then lstKanal(3) = "VbStör"
                If lstKanal.Count > 4 Then lstKanal(4) = "VOrg"
                If lstKanal.Count > 5 Then lstKanal(5) = "E"
                If lstKanal.Count > 6 Then lstKanal(6) = "EStör"
                If lstKanal.Count > 7 Then lstKanal(7) = "Vref"
                If lstKanal.Count > 8 Then lstKanal(8) = "VrefOrg"
                If lstKanal.Count > 9 Then lstKanal(9) = "Druck"
                If lstKanal.Count > 10 Then lstKanal(10) = "Temp."
                If lstKanal.Count > 11 Then lstKanal(11) = "Z-Zahl"
                If lstKanal.Count > 12 Then lstKanal(12) = "ho.n"
                
            ' TC2 differs only at slot 5 ("Eingang 2"), and its slot 6 keeps the default caption
            ' "Kanal 7".
            Case "VC3", "TC2"
                If lstKanal.Count > 0 Then lstKanal(0) = "Vn"
                If lstKanal.Count > 1 Then lstKanal(1) = "VnStör"
                If lstKanal.Count > 2 Then lstKanal(2) = "Vb"
                If lstKanal.Count > 3 Then lstKanal(3) = "VbStör"
                If lstKanal.Count > 4 Then lstKanal(4) = "VOrg"
                If sGerTyp = "VC3"
                    If lstKanal.Count > 5 Then lstKanal(5) = "E"
                    If lstKanal.Count > 6 Then lstKanal(6) = "EStör"
                Else
                    If lstKanal.Count > 5 Then lstKanal(5) = "Eingang 2"
                End If
                If lstKanal.Count > 7 Then lstKanal(7) = "Druck"
                If lstKanal.Count > 8 Then lstKanal(8) = "Temp."
                If lstKanal.Count > 9 Then lstKanal(9) = "Z-Zahl"

            Case "VCC"
                If lstKanal.Count > 0 Then lstKanal(0) = "Vn"
                If lstKanal.Count > 1 Then lstKanal(1) = "VnStör"
                If lstKanal.Count > 2 Then lstKanal(2) = "Vb"
                If lstKanal.Count > 3 Then lstKanal(3) = "VbStör"
                If lstKanal.Count > 4 Then lstKanal(4) = "VOrg"
                If lstKanal.Count > 5 Then lstKanal(5) = "E"
                If lstKanal.Count > 6 Then lstKanal(6) = "EStör"
                If lstKanal.Count > 7 Then lstKanal(7) = "Druck"
                If lstKanal.Count > 8 Then lstKanal(8) = "Temp."
                If lstKanal.Count > 9 Then lstKanal(9) = "Z-Zahl"
                If lstKanal.Count > 10 Then lstKanal(10) = "ho.n"
                
            ' MC2 renames only slots 2 and 3, so its first two channels keep the default captions.
            Case "MC2"
                If lstKanal.Count > 2 Then lstKanal(2) = "Druck"
                If lstKanal.Count > 3 Then lstKanal(3) = "Temp."

            ' MCO and TDS keep all default captions.
            Case "MCO", "TDS"

            ' An unknown device type is reported to the user, but the columns are still built with
            ' the default captions.
            Case else
                MsgBox("Gerät " & sGerTyp & " nicht bekannt!", MsgBoxStyle.Exclamation, "Unbekanntes Gerät!")
                
        End Select

        ' Channel layout: ONr, Datum/Zeit, a zero-width Ges-Bit column, then per channel a
        ' zero-width KBit column, the value and its unit, giving 3 + 3·n columns, e.g. 15 for 4
        ' channels; channel k's value column sits at index 3·k + 1.
        AddLvColumn(lv, "ONr", 50, HorizontalAlignment.Center)
        AddLvColumn(lv, "Datum/Zeit", 135, HorizontalAlignment.Center)
        iIndex = 0
        ' iIndex is 0 here, so the overall and per-channel status columns are added with zero
        ' width and stay hidden while still holding the hex status text the tooltip reads.
        AddLvColumn(lv, "Ges-Bit", iIndex, HorizontalAlignment.Center)
        For i = 1 to CShort(lstKanal.Count)
            AddLvColumn(lv, "KBit", iIndex, HorizontalAlignment.Right)
            Dim sHead = lstKanal(i - 1)
            AddLvColumn(lv, sHead, 80, HorizontalAlignment.Right)
            AddLvColumn(lv, "Einh.", 40, HorizontalAlignment.Left)
        Next

        Return (lv.Columns.count > 0)
        
    End Function

    ''' <summary>
    ''' Produces the tooltip for the hovered cell from hex status text stored in the row: either the
    ''' overall status column or the status column directly left of the hovered one. Returns "" for
    ''' a missing item or a negative column, and logs any exception and returns what it has built so
    ''' far.
    ''' </summary>
    Public Shared Function GetItemStatusToolTip(lvItem As ListViewItem, iColumn As Integer, iGesStatusIndex As Integer,
                                                pLangUtil As LanguageUtils) As String
        
        Dim sToolTip As String = ""

        If lvItem Is Nothing Then Return sToolTip

        If iColumn < 0 Then Return sToolTip
        
        Try
            Dim iStatus As Integer = 0
            Dim sSep As String = " | "
            Dim sItem As String = ""
            Dim sTxt As String

            ' Columns left of index 4 or left of the overall status column get the overall status
            ' tooltip; with the channel layout this covers ONr, Datum/Zeit, Ges-Bit and the first
            ' KBit column.
            If iColumn < 4 OrElse
                iColumn < iGesStatusIndex Then
                If iGesStatusIndex < lvItem.SubItems.Count Then
                    sTxt = lvItem.SubItems(iGesStatusIndex).Text
                    If sTxt.EndsWith("@") Then sTxt = sTxt.Substring(0, sTxt.Length - 1)
                    ' A trailing "@" is dropped and the text is parsed as hex; the appended "&"
                    ' makes Val treat it as a Long hex literal, so e.g. "030E" gives 782 and stays
                    ' positive.
                    iStatus = CInt(Val("&H" & sTxt & "&"))
                End If

                ' The low byte picks the notification text: 782 Mod 256 = 14 gives "Netzausfall",
                ' and bits 8 and 9 of 782 then add " MP1" and " | Meldungen in MP1".
                sToolTip = GetZSTNotification(iStatus Mod 256)
                If IsBitTrue(iStatus, 8) Then sToolTip &= " MP1"

                If IsBitTrue(iStatus, 9) Then
                    sItem = "Meldungen in"
                    ' When a LanguageUtils instance is given, the numbered text item replaces the
                    ' German default; the same pattern repeats for every label below.
                    If pLangUtil IsNot Nothing Then sItem = pLangUtil.GetItem(7457, sItem, "")
                    sToolTip &= $"{sSep}{sItem} MP1"
                End If

                If IsBitTrue(iStatus, 10) Then sToolTip &= $"{sSep}MP2"
                If IsBitTrue(iStatus, 11) Then
                    sItem = "Meldungen in"
                    If pLangUtil IsNot Nothing Then sItem = pLangUtil.GetItem(7457, sItem, "")
                    sToolTip &= $"{sSep}{sItem} MP2"
                End If

                If IsBitTrue(iStatus, 12) Then
                    sItem = "TW"
                    If pLangUtil IsNot Nothing Then sItem = pLangUtil.GetItem(7460, sItem, "")
                    sToolTip &= $"{sSep}{sItem}"
                End If
                If IsBitTrue(iStatus, 13) Then
                    sItem = "Meldungen in Tag"
                    If pLangUtil IsNot Nothing Then sItem = pLangUtil.GetItem(7461, sItem, "")
                    sToolTip &= $"{sSep}{sItem}"
                End If
                If IsBitTrue(iStatus, 14) Then
                    sItem = "Monat"
                    If pLangUtil IsNot Nothing Then sItem = pLangUtil.GetItem(7462, sItem, "")
                    sToolTip &= $"{sSep}{sItem}"
                End If
                If IsBitTrue(iStatus, 15) Then
                    sItem = "Meldungen in Monat"
                    If pLangUtil IsNot Nothing Then sItem = pLangUtil.GetItem(7463, sItem, "")
                    sToolTip &= $"{sSep}{sItem}"
                End If
            Else
                ' For a channel value cell, the column to its left is that channel's KBit status
                ' column in the layout built above.
                sTxt = lvItem.SubItems(iColumn - 1).Text
                If sTxt.EndsWith("@") Then sTxt = sTxt.Substring(0, sTxt.Length - 1)
                ' Without the "&" suffix, Val may read a four-digit hex value as a signed 16-bit
                ' number, which is how the negative case further down can be reached.
                iStatus = CInt(Val("&H" & sTxt))
                ' Bit 0 set reads as "OK"; otherwise the tooltip starts with "!".
                If IsBitTrue(iStatus, 0) Then
                    sToolTip = "OK"
                Else
                    sToolTip = "!"
                End If

                If IsBitTrue(iStatus, 1) Then
                    sItem = "Meldung betrifft Kanal"
                    If pLangUtil IsNot Nothing Then sItem = pLangUtil.GetItem(3467, sItem, "")
                    sToolTip &= $"{sSep}{sItem}"
                End If

                ' Integer division by 256 keeps only the high byte as the value's state code, e.g.
                ' hex 0280 gives 640 \ 256 = 2, "Ersatzwert".
                iStatus = iStatus \ 256
                sItem = ""
                Select Case iStatus
                    Case 1
                        sItem = "gestoppt"
                        If pLangUtil IsNot Nothing Then sItem = pLangUtil.GetItem(3468, sItem, "")
                    Case 2
                        sItem = "Ersatzwert"
                        If pLangUtil IsNot Nothing Then sItem = pLangUtil.GetItem(3469, sItem, "")
                    Case 3
                        sItem = "Festwert"
                        If pLangUtil IsNot Nothing Then sItem = pLangUtil.GetItem(3470, sItem, "")
                    Case 4
                        sItem = "gehaltener Wert"
                        If pLangUtil IsNot Nothing Then sItem = pLangUtil.GetItem(3471, sItem, "")
                    Case 128
                        sItem = "Grenzwertverletzung"
                        If pLangUtil IsNot Nothing Then sItem = pLangUtil.GetItem(3472, sItem, "")
                    ' Reached only when the parsed value is negative, e.g. hex 8000 read as -32768
                    ' gives -32768 \ 256 = -128.
                    Case -128
                        sItem = "Kanal deaktiviert"
                        If pLangUtil IsNot Nothing Then sItem = pLangUtil.GetItem(3473, sItem, "")
                End Select
                ' Codes without a matching case add no text.
                If sItem <> "" Then sToolTip &= $"{sSep}{sItem}"
            End If
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
        End Try

        Return sToolTip
        
    End Function
    
    ''' <summary>
    ''' Maps a notification number to its German text from a fixed table indexed by that number;
    ''' empty entries mark numbers with no text.
    ''' </summary>
    Private Shared Function GetZSTNotification(iBit As Integer) As String

        Dim sListe() As String = {
            "Nicht verwendet",                           ' 0
            "Messperiode",                               ' 1
            "", "", "", "", "",                          ' 2..6
            "Uhr verstellen nach Verstellen >1% <3%",    ' 7
            "Uhr-Stellen vor Verstellen >3%",            ' 8
            "Uhr-Stellen nach Verstellen >3%",           ' 9
            "Zählerstand-Stellen vor Verstellen, Kanal-Nr in Knr",  ' 10
            "Zählerstand-Stellen nach Verstellen, Kanal-Nr in Knr", ' 11
            "Eichschloss AUF",                           ' 12
            "Eichschloss ZU",                            ' 13
            "Netzausfall",                               ' 14
            "Netzwiederkehr",                            ' 15
            "Batterieausfall",                           ' 16
            "Batteriewiederkehr",                        ' 17
            "Parameteränderung, zugeh. Kanal-Nr in Knr", ' 18
            "Parameter remanent sichern",                ' 19
            "Revisionsschloss AUF",                      ' 20
            "Revisionsschloss ZU",                       ' 21
            "Falscher CRC in PAR-RAM erkannt",           ' 22
            "Falscher CRC in FLASH (Archiv-CRC-Fehler) erkannt", ' 23
            "eichpflichtiges Logbuch 80% voll",                  ' 24
            "eichpflichtiges Logbuch voll",              ' 25
            "Logbucheinträge quittiert",                 ' 26
            "Logbuch gelöscht",                          ' 27
            "Signalgeberwechsel vor Wechsel, Kanal-Nr in Knr",   ' 28
            "Signalgeberwechsel nach Wechsel, Kanal-Nr in Knr",  ' 29
            "Signalgeberausfall(Timeout) und übergeordnetes Timeout",   ' 30
            "Signalgeberwiederkehr(Timeout)/übergeordnetes Timeout",    ' 31
            "Frei",                                                     ' 32
            "Batteriewarnung <= 5% Beginn",                             ' 33
            "Batteriewarnung <= 5% Ende",                ' 34
            "Neustart, Ursache im Text codiert",         ' 35
            "Flash-Schreib-/Lese-Fehler, Position im Text codiert",     ' 36
            "Flash wurde getestet, Ergebnis im Text",    ' 37
            "Zählerstandsarchiv gelöscht",               ' 38
            "Daten (MWS) vorbelegt",                     ' 39
            "", "",                                      ' 40, 41
            "CRC Fehler in Firmware",                    ' 42
            "", "", "", "", "", "", "",                                     ' 43..49
            "P < Pmin Beginn", "P < Pmin Ende", "P > Pmax Beginn", "P > Pmax Ende",           ' 50..53
            "P - Sensor Beginn", "P - Sensor Ende", "T < Tmin Beginn", "T < Tmin Ende",       ' 54..57
            "T > Tmax Beginn", "T > Tmax Ende", "T - Sensor Beginn", "T - Sensor Ende",       ' 58..61
            "Batt.sp.< 5.8 V Beginn", "Batt.sp.< 5.8 V Ende",            ' 62,63
            "DSfG-Stop Beginn", "DSfG-Stop Ende", "Vbd >VbdMax Beginn", "Vbd >VbdMax Ende",   ' 64..67
            "Encoder Overflow", "Encoder Underflow", "Encoder Rücklauf Anfang", "Encoder Rücklauf Ende",  ' 68..71
            "Encoder Sprung Beginn", "Encoder Sprung Ende",        ' 72, 73
            "",                                                     ' 74
            "TW gelöscht",                                          ' 75
            "ZI 1", "ZI 2", "Zählerüberlauf", "Gerg-Fehler", "Taskmanager", "Zähler akt.",      ' 76..81
            "Zähler aus Tagessich.", "Warmstart", "Tagessich.kopiert", "Tageswerte Fehlerhaft", ' 82..85
            "Beginn allg. Alarm, der durch Logbuchquittung gelöscht wird",  ' 86
            "Beginn allg. Alarm, der durch Logbuchquittung gelöscht wird"   ' 87
        }
        
        ' Numbers past the last entry (87) return "", so any low byte from 88 to 255 adds no text.
        If iBit < sListe.Length Then
            Return sListe(iBit)
        Else
            Return ""
        End If
        
    End Function

    ''' <summary>
    ''' Returns whether the bit at mintPos is set, by shifting the value right one step per position
    ''' until the requested position is reached, e.g. 782 at position 9 gives True; positions
    ''' outside 0 to 32 never match and return False.
    ''' </summary>
    Public Shared Function IsBitTrue(mlngRights As Integer, ByRef mintPos As Short) As Boolean

        Dim lngValue As Integer
        Dim i As Short
        For i = 0 To 32
            ' The lowest bit is read before the shift, so at step i it holds bit i of the original
            ' value.
            lngValue = mlngRights And 1
            mlngRights = mlngRights >> 1
            If i = mintPos Then
                If lngValue = 1 Then
                    Return True
                Else
                    Return False
                End If
            End If
        Next

        Return False
        
    End Function

    ''' <summary>
    ''' Converts a client point to the index of the column under it, or -1 when the point is past
    ''' the last column.
    ''' </summary>
    Public Shared Function GetColumnIndex (lv As ListView, p As Point) As Integer
    
        Dim siHS = new User32.SCROLLINFO
        siHS.cbSize = Marshal.SizeOf(siHS)
        ' Mask 7 combines SIF_RANGE, SIF_PAGE and SIF_POS, and bar 0 is the horizontal scroll bar,
        ' so nPos is the horizontal scroll offset in pixels.
        siHS.fMask = 7
        Dim rc = User32.GetScrollInfo(lv.Handle, 0, siHS)
        ' Adding the scroll offset moves the point into unscrolled content coordinates, so it can
        ' be compared with column positions that start at 0.
        Dim p2 = New Point(p.X + siHS.nPos, p.Y)
        Dim rColumn = Rectangle.Empty
        For i As Short = 0 To CShort(lv.Columns.Count - 1)
            ' Each column's rectangle starts where the previous one ended, following the Columns
            ' collection order; zero-width columns such as Ges-Bit and KBit can never contain the
            ' point.
            rColumn = New Rectangle(rColumn.X + rColumn.Width, 0, lv.Columns(i).Width, lv.Height)
            If rColumn.Contains(p2) Then
                Return i
            End If
        Next
        Return -1
    
    End Function
    
End Class

Public Class RegistryUtils

    ''' <summary>
    ''' Returns Nothing when the subkey does not exist or has no such value; any exception is passed
    ''' on to the caller.
    ''' </summary>
    Public Shared Function GetRegValue (rootKey As Microsoft.Win32.RegistryKey, sKey As String, sValue As String) As Object
    
        dim pObj as object = Nothing
        
        Try
            Using key = rootKey.OpenSubKey(sKey)
                If key IsNot Nothing
                    pObj = key.GetValue(sValue)
                End If
            End Using
        Catch ex As Exception
            Throw ex
        End Try

        Return pObj
        
    End Function

    ''' <summary>
    ''' Opens the existing subkey for writing and returns False without creating it when it is
    ''' missing; any exception is passed on to the caller.
    ''' </summary>
    Public Shared Function SetRegValue (rootKey As Microsoft.Win32.RegistryKey, sKey As String, sValue As String, 
                                        pValue As Object) As Boolean
    
        Dim bReturn as Boolean = false
        
        Try
            Using key = rootKey.OpenSubKey(sKey, True)
                If key IsNot Nothing
                    key.SetValue(sValue, pValue)
                    bReturn = True
                End If
            End Using
        Catch ex As Exception
            Throw ex
        End Try

        Return bReturn
        
    End Function
    
End Class

''' <summary>
''' Inside namespace BraveDor this name hides System.TimeZoneInfo, so unqualified uses here refer to
''' this class.
''' </summary>
Class TimeZoneInfo
  ' Daten für GetTimeZoneInformation (Kernel32)
  Private Const TIME_ZONE_ID_DAYLIGHT = 2
  ' Struktur TIME_ZONE_INFORMATION
  <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)> _
  Private Structure TIME_ZONE_INFORMATION
    ''' <summary>
    ''' Field order and the fixed 32-character names must stay as declared, since the structure is
    ''' filled in place by GetTimeZoneInformation.
    ''' </summary>
    <MarshalAs(UnmanagedType.I4)> Public Bias As Integer
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=32)> Public StandardName As String
    Public StandardDate As SYSTEMTIME
    <MarshalAs(UnmanagedType.I4)> Public StandardBias As Integer
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=32)> Public DaylightName As String
    Public DaylightDate As SYSTEMTIME
    <MarshalAs(UnmanagedType.I4)> Public DaylightBias As Integer
  End Structure
  ' Struktur SYSTEMTIME
  Private Structure SYSTEMTIME
    ''' <summary>
    ''' Eight consecutive 16-bit fields in Win32 SYSTEMTIME order; for transition dates wDay holds
    ''' the week of the month (1 to 5) and wDayOfWeek counts from 0 for Sunday.
    ''' </summary>
    Public wYear As Short
    Public wMonth As Short
    Public wDayOfWeek As Short
    Public wDay As Short
    Public wHour As Short
    Public wMinute As Short
    Public wSecond As Short
    Public wMilliseconds As Short
  End Structure
  '
  ' gibt True, wenn Sommerzeitumstellung
  Public ReadOnly Property DaylightSavingExists() As Boolean
    Get
      Dim l As Integer = -1
      Dim C As New TIME_ZONE_INFORMATION
      l = GetTimeZoneInformation(C)
      ' A month of 0 in the daylight transition date means the zone has no daylight saving change.
      Return (C.DaylightDate.wMonth <> 0)
    End Get
  End Property
  ' gibt True, wenn Sommerzeit in Kraft ist
  Public ReadOnly Property DaylightSaving() As Boolean
    Get
      Dim l As Integer = -1
      Dim C As New TIME_ZONE_INFORMATION
      l = GetTimeZoneInformation(C)
      ' Only the return code of the query is used here; the structure contents are ignored.
      Return (l = TIME_ZONE_ID_DAYLIGHT)
    End Get
  End Property
  ' gibt Bias in der Normalzeit
  Public ReadOnly Property StandardBias() As Short
    Get
      Dim C As New TIME_ZONE_INFORMATION
      GetTimeZoneInformation(C)
      ' Win32 biases give UTC minus local time in minutes, so the sign is flipped: Bias -60 with
      ' StandardBias 0 returns 60 minutes ahead of UTC.
      Return -(C.Bias + C.StandardBias)
    End Get
  End Property
  ' gibt Bias in der Sommerzeit
  Public ReadOnly Property DaylightBias() As Short
    Get
      Dim C As New TIME_ZONE_INFORMATION
      GetTimeZoneInformation(C)
      ' With Bias -60 and DaylightBias -60 this returns 120.
      Return -(C.Bias + C.DaylightBias)
    End Get
  End Property
  ' gibt aktuellen Bias
  Public ReadOnly Property CurrentBias() As Short
    Get
      Dim l As Integer = -1
      Dim C As New TIME_ZONE_INFORMATION
      l = GetTimeZoneInformation(C)
      ' Ergebnis der letzten Abfrage verwenden
      If l = TIME_ZONE_ID_DAYLIGHT Then
        Return -(C.Bias + C.DaylightBias)
      Else
        Return -(C.Bias + C.StandardBias)
      End If
    End Get
  End Property
  ' gibt den Namen der Sommerzeit
  Public ReadOnly Property DaylightName() As String
    Get
      Dim C As New TIME_ZONE_INFORMATION
      GetTimeZoneInformation(C)
      Return C.DaylightName
    End Get
  End Property
  ' gibt den Namen der Normalzeit
  Public ReadOnly Property StandardName() As String
    Get
      Dim C As New TIME_ZONE_INFORMATION
      GetTimeZoneInformation(C)
      Return C.StandardName
    End Get
  End Property
  ' gibt die lokale Zeit
  Public ReadOnly Property LocalTime() As Date
    Get
      Return Now
    End Get
  End Property
  ' gibt die GMT-Zeit
  Public ReadOnly Property GMTTime() As Date
    Get
      ' Subtracts the current offset from local time, e.g. 12:00 local with an offset of 120
      ' minutes gives 10:00.
      Return DateAdd(DateInterval.Minute, -CurrentBias, Now)
    End Get
  End Property
  ' gibt das erste Auftreten der Sommerzeit im Jahr InYear
  Public Function FirstDateDaylight(Optional ByVal InYear As Integer = 0) As Date
    Dim C As New TIME_ZONE_INFORMATION
    ' Year 0 means the current year.
    If InYear = 0 Then InYear = Year(Now)
    GetTimeZoneInformation(C)
    Return GetTimezoneChangeDate(C.DaylightDate, InYear)
  End Function

  ' gibt das erste Auftreten der Normalzeit im Jahr InYear
  Public Function FirstDateStandard(Optional ByVal InYear As Integer = 0) As Date
    Dim C As New TIME_ZONE_INFORMATION
    If InYear = 0 Then InYear = Year(Now)
    GetTimeZoneInformation(C)
    Return GetTimezoneChangeDate(C.StandardDate, InYear)
  End Function
  ' gibt das Datum der ersten Umstellung in Jahr InYear mit Systeminformationen Data
  Private Function GetTimezoneChangeDate(ByRef Data As SYSTEMTIME, ByRef InYear As Integer) As Date
    ' Computes the transition moment for InYear from a week-of-month rule; any other wDay,
    ' including 0 when no transition exists, leaves the Select without a Return and yields the
    ' default Date value.
    Dim d As Date
    Dim T As Date
    Select Case Data.wDay
        ' Wochentag wDay vom Typ wDayOfWeek Nr. wDay im Monat Month/InYear
      Case 1 To 4
        ' Weekday counts from 1 for Sunday, while wDayOfWeek counts from 0, which the +8 in the
        ' next step compensates for.
        Dim Wochentag = Weekday(DateSerial(InYear, Data.wMonth, 1))
        ' Gives the first matching weekday plus whole weeks, e.g. March 2024 starts on Friday (6),
        ' so Sunday is (0 - 6 + 8) Mod 7 + 1 = day 3, and wDay 2 gives day 10.
        d = DateSerial(InYear, Data.wMonth, ((Data.wDayOfWeek - Wochentag + 8) Mod 7) + 1 + ((Data.wDay - 1) * 7))
        T = TimeSerial(Data.wHour, Data.wMinute, Data.wSecond)
        ' The time part from TimeSerial has a whole-day part of 0, so adding OLE dates adds just
        ' the fraction of a day, e.g. 02:00 adds about 0.0833.
        Return Date.FromOADate(d.ToOADate + T.ToOADate)
        ' Wochentag wDay vom Typ wDayOfWeek letzten Woche in Month/InYear
      Case 5
        Dim Maxday As Date
        ' Day 0 of the following month is the last day of wMonth, which also handles December by
        ' rolling into the next year.
        Maxday = DateSerial(InYear, Data.wMonth + 1, 0)
        T = TimeSerial(Data.wHour, Data.wMinute, Data.wSecond)
        ' Steps back from the last day to the Sunday on or before it, e.g. 31 October 2024 has
        ' Weekday 5, giving day 31 + 1 - 5 = 27.
        Return Date.FromOADate(Maxday.ToOADate + 1 - Weekday(Maxday) + T.ToOADate)
    End Select
  End Function
End Class
