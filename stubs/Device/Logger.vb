' Stand-in for the gas-meter data logger: one logger of a chosen type and firmware, with its own
' register store (the keys the program registers for that type and firmware), access codes, clock,
' battery, logbooks and archive. It answers the program's sign-ons and telegrams from that state.
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports BraveDor

Public Class Logger
    Private Const SOH As Char = ChrW(1), STX As Char = ChrW(2), ETX As Char = ChrW(3), ACK As Char = ChrW(6), NAK As Char = ChrW(21)
    Private Const CRLF As String = vbCrLf

    Public ReadOnly Typ As String
    Public ReadOnly Firmware As String
    Public ReadOnly Serial As String
    ''' <summary>Calibration switch: True = open (adf 1)</summary>
    Public Eichschalter As Boolean

    Private ReadOnly _keys As New List(Of String)
    Private ReadOnly _values As New Dictionary(Of String, String)
    Private ReadOnly _defs As New Dictionary(Of String, TTDSDELDEFINTION)
    Private _clockOffset As TimeSpan = TimeSpan.Zero
    Private _zone As Integer = 1
    Private _level As Integer = 0
    Private _battery As Integer = 85
    Private _battChanged As DateTime = New DateTime(2024, 1, 1, 12, 0, 0)
    Private _battInserted As DateTime = New DateTime(2023, 1, 1, 12, 0, 0)
    Private ReadOnly _logNonLegal As New List(Of String)
    Private ReadOnly _logLegal As New List(Of String)
    Private ReadOnly _archive As New List(Of KeyValuePair(Of DateTime, Double()))
    Private ReadOnly _buf As New StringBuilder
    ''' <summary>What the logger sends a while after its reply (the result of a memory command)</summary>
    Private _later As String = Nothing

    Public Shared Function FromArgs(ByVal args As String()) As Logger
        Dim sTyp As String = If(args.Length > 1 AndAlso Not args(1).StartsWith("--"), args(1), "TDS")
        Dim sFw As String = If(args.Length > 2 AndAlso Not args(2).StartsWith("--"), args(2), "03.50")
        Dim bEich As Boolean = False
        Dim sSerial As String = "123456"
        For i As Integer = 1 To args.Length - 2
            If args(i) = "--eich" Then bEich = args(i + 1) = "1"
            If args(i) = "--serial" Then sSerial = args(i + 1)
        Next
        Return New Logger(sTyp, sFw, sSerial, bEich)
    End Function

    Public Sub New(ByVal sTyp As String, ByVal sFirmware As String, ByVal sSerial As String, ByVal bEichschalter As Boolean)
        Typ = sTyp : Firmware = sFirmware : Serial = sSerial : Eichschalter = bEichschalter

        ' The catalogue of this type and firmware, as the program registers it.
        TDS.Typ = sTyp
        TDS.Firmware = "V" & sFirmware
        FWVersion = CSng(Double.Parse(sFirmware, CultureInfo.InvariantCulture)) + If(sTyp = "KM2", 9, 0)
        gDbInit()
        For Each d As TTDSDELDEFINTION In TDS.DEL
            Dim sKey As String = LCase(d.DEL)
            If _defs.ContainsKey(sKey) Then Continue For
            _defs(sKey) = d
            _keys.Add(sKey)
            _values(sKey) = StartValue(sKey, d)
        Next
        _values("add") = "111111"
        _values("ade") = "222222"
        _values("zae") = "333333"

        Dim tNow As DateTime = Clock()
        _logNonLegal.Add(LogRow(tNow.AddDays(-2), "0001", "00", "A", ";Netzspannung ausgefallen"))
        _logNonLegal.Add(LogRow(tNow.AddDays(-1), "0002", "00", "A", ";Netzspannung wiedergekehrt"))
        _logLegal.Add(LogRow(tNow.AddDays(-3), "0001", "05", "A", ";Eichschalter geoeffnet"))
        _logLegal.Add(LogRow(tNow.AddDays(-3).AddMinutes(5), "0002", "05", "B", ";Eichschalter geschlossen"))
        For h As Integer = 3 To 1 Step -1
            Dim t As DateTime = New DateTime(tNow.Year, tNow.Month, tNow.Day, tNow.Hour, 0, 0).AddHours(-h)
            _archive.Add(New KeyValuePair(Of DateTime, Double())(t, {1234.5 - h * 10, 99.0 - h}))
        Next
    End Sub

    Private Function StartValue(ByVal sKey As String, ByVal d As TTDSDELDEFINTION) As String
        Select Case sKey
            Case "aba" : Return "VALSARIX"
            Case "abb" : Return "G000/" & Typ
            Case "abc" : Return Serial
            Case "abd" : Return "2024"
            Case "abe" : Return Firmware
            Case "ada" : Return "Messstelle 1"
            Case "zaa" : Return "4711"
            ' A time window of 60 minutes, Monday to Friday (mask 031) from 08:00 (ddd sss ttHHMM).
            Case "zbaj" : Return "060031000800"
            ' The load profile period of channel 2 that the MWS preparation writes too.
            Case "zebb" : Return "60"
        End Select
        Select Case d.sFormat
            ' Input impulse values 0,1 (one decimal place, as the counters have), output impulse values 1.
            Case "ZCB" : Return "000.100"
            Case "ZDB" : Return "001.000"
            Case "L+." : Return If(sKey.StartsWith("zf"), "0001234.5", "0000000.0")
            Case "F." : Return "0.0"
            Case "15" : Return "240101120000+01"
            Case "1" : Return "0"
        End Select
        ' The default that the catalogue's description names ("def = 5"), else a list or range of
        ' valid values starts at its first value.
        Dim mDef As Match = Regex.Match(d.Description, "def\s*=\s*(\d+)")
        If mDef.Success Then Return mDef.Groups(1).Value
        Dim sValid As String = d.ValidValueDB
        If sValid <> "" Then
            Dim m As Match = Regex.Match(sValid, "^-?\d+")
            If m.Success Then Return m.Value
        End If
        If d.sFormat.StartsWith("B") OrElse d.sFormat.StartsWith("W") OrElse d.sFormat.StartsWith("L") Then Return "0"
        Return ""
    End Function

    ''' <summary>The logger's clock (UTC), running from when it was last set</summary>
    Private Function Clock() As DateTime
        Return DateTime.UtcNow + _clockOffset
    End Function

    Private Function Zhaa() As String
        Return Clock().ToString("yyMMddHHmmss", CultureInfo.InvariantCulture) & _zone.ToString("+00;-00")
    End Function

    Private Function Ident() As String
        Return "/VALSARIXD" & Typ & "-V" & Firmware & CRLF
    End Function

    Public Function Value(ByVal sKey As String) As String
        If sKey = "zhaa" Then Return Zhaa()
        If sKey = "adf" Then Return If(Eichschalter, "1", "0")
        If sKey = "adg" Then Return CStr(_level)
        Return _values(sKey)
    End Function

    ''' <summary>
    ''' Serves one connection until the program closes it.
    ''' </summary>
    Public Sub Serve(ByVal stream As Stream)
        Dim buffer(4095) As Byte
        Do
            Dim n As Integer
            Try
                n = stream.Read(buffer, 0, buffer.Length)
            Catch ex As IOException
                Return
            End Try
            If n <= 0 Then Return
            Dim sIn As New StringBuilder
            For i As Integer = 0 To n - 1
                ' Bit 7 is cleared without being checked. Under IEC 62056-21's seven-bit,
                ' even-parity framing, that bit would carry parity.
                sIn.Append(ChrW(buffer(i) And &H7F))
            Next
            Dim replies As List(Of String) = Receive(sIn.ToString)
            If _later IsNot Nothing Then
                replies.Add(_later)
                _later = Nothing
            End If
            For i As Integer = 0 To replies.Count - 1
                ' The result of a memory command follows its ACK once the work is done.
                If i > 0 AndAlso replies(i - 1) = ACK Then Threading.Thread.Sleep(1000)
                Dim bytes As Byte() = replies(i).Select(Function(c) CByte(AscW(c) And &HFF)).ToArray
                stream.Write(bytes, 0, bytes.Length)
            Next
        Loop
    End Sub

    ''' <summary>
    ''' Takes received text (bit 7 cleared) and returns the replies, one string a reply.
    ''' </summary>
    Public Function Receive(ByVal sText As String) As List(Of String)
        Dim replies As New List(Of String)
        _buf.Append(sText)
        Do
            Dim s As String = _buf.ToString.TrimStart(ChrW(0))
            _buf.Clear().Append(s)
            If s = "" Then Exit Do
            Dim sReply As String = Nothing
            If s(0) = "/"c Then
                If s.Length < 2 Then Exit Do
                If s(1) <> "?"c Then _buf.Remove(0, 1) : Continue Do
                Dim iEnd As Integer = s.IndexOf("!" & CRLF)
                If iEnd < 0 Then Exit Do
                _buf.Remove(0, iEnd + 3)
                sReply = SignOn(s.Substring(0, iEnd + 1))
            ElseIf s(0) = SOH Then
                Dim iEtx As Integer = s.IndexOf(ETX)
                If iEtx < 0 OrElse s.Length < iEtx + 2 Then Exit Do
                _buf.Remove(0, iEtx + 2)
                sReply = Telegram(s.Substring(0, iEtx + 1))
            Else
                ' Stray text (wake-up remains, Bluetooth set-up, other words) gets no answer.
                Dim iNext As Integer = s.IndexOfAny({"/"c, SOH, ChrW(0)}, 1)
                _buf.Remove(0, If(iNext < 0, s.Length, iNext))
            End If
            If sReply IsNot Nothing Then replies.Add(sReply)
        Loop
        Return replies
    End Function

    Private Function LevelOf(ByVal sPassword As String) As Integer
        If sPassword Is Nothing Then Return 0
        Dim Norm = Function(p As String) Left(p & "000000", 6)
        If Norm(sPassword) = Norm(_values("zae")) Then Return 7
        If Norm(sPassword) = Norm(_values("ade")) Then Return 3
        If Norm(sPassword) = Norm(_values("add")) Then Return 1
        Return 0
    End Function

    Private Function SignOn(ByVal sLine As String) As String
        Dim m20 As Match = Regex.Match(sLine, "^/\?(?:P(.*?))?20(\d{14})([+-]\d{2})S([0-9A-F]{2})!$")
        If m20.Success Then
            _level = LevelOf(If(m20.Groups(1).Success, m20.Groups(1).Value, Nothing))
            Dim sStatus As String = "03"
            If (_level And 2) <> 0 Then
                Dim tSet As DateTime = DateTime.ParseExact(m20.Groups(2).Value, "yyyyMMddHHmmss", CultureInfo.InvariantCulture)
                _clockOffset = tSet - DateTime.UtcNow
                _zone = CInt(m20.Groups(3).Value)
                sStatus = "00"
            End If
            Return Frame(Ident() & "0.3(" & sStatus & ")" & CRLF & "!" & CRLF & ETX)
        End If
        Dim m As Match = Regex.Match(sLine, "^/\?(?:P(.*?))?(\d{2})?(\d{12})?!$")
        If Not m.Success Then Return Nothing
        _level = LevelOf(If(m.Groups(1).Success, m.Groups(1).Value, Nothing))
        Select Case m.Groups(2).Value
            Case "22", "23"
                Return Ident()
            Case "24"
                Return Frame(Ident() & STX & "0.2.(" & Serial & ";" & Typ & ")" & CRLF & "99.(0)" & CRLF & "!" & CRLF & ETX)
            Case "27"
                Return LogTelegram("P.98", _logNonLegal)
            Case "28"
                Return LogTelegram("P.99", _logLegal)
            Case "29", "99"
                Return ArchiveTelegram(m.Groups(3).Value)
            Case Else
                Dim sb As New StringBuilder(Ident() & STX)
                For Each sKey As String In _keys
                    If sKey = "add" OrElse sKey = "ade" OrElse sKey = "zae" Then Continue For
                    sb.Append(sKey).Append("(").Append(Value(sKey)).Append(")").Append(CRLF)
                Next
                Return Frame(sb.Append("!").Append(CRLF).Append(ETX).ToString)
        End Select
    End Function

    ''' <summary>
    ''' SOH telegram up to ETX (the BCC is not checked)
    ''' </summary>
    Private Function Telegram(ByVal sFrame As String) As String
        Dim sCmd As String = sFrame.Substring(1, 2)
        Dim iStx As Integer = sFrame.IndexOf(STX)
        Dim sData As String = If(iStx < 0, "", sFrame.Substring(iStx + 1, sFrame.Length - iStx - 2))
        ' The program pads the data with one blank or backtick before ETX.
        If sData.EndsWith(" ") OrElse sData.EndsWith("`") Then sData = sData.Substring(0, sData.Length - 1)
        Dim m As Match = Regex.Match(sData, "^([A-Za-z0-9.]+)\((.*)\)$")
        Select Case sCmd
            ' Here B0 only gets no reply; _level is left as it was. Under IEC 62056-21, B0 ends
            ' the session and the meter waits for a new sign-on. Telegrams sent afterwards still
            ' carry the old access level.
            Case "B0"
                Return Nothing
            Case "R1"
                Dim sKey As String = If(m.Success, m.Groups(1).Value.ToLower, "")
                If Not _defs.ContainsKey(sKey) OrElse _defs(sKey).sReadOnly = "W" Then Return NAK
                Return Frame(STX & sKey & "(" & Value(sKey) & ")" & ETX)
            Case "W1"
                If Not m.Success Then Return NAK
                Return If(Write(m.Groups(1).Value.ToLower, m.Groups(2).Value), ACK, NAK)
            Case "W2"
                If Not m.Success OrElse m.Groups(1).Value <> "10" Then Return NAK
                Return SystemCommand(m.Groups(2).Value.Split(";"c))
            Case "R3"
                If sData <> "2(19)" Then Return NAK
                Return Frame(STX & "34.(" & _battery & "%;" & _battChanged.ToString("yyMMddHHmmss") & "+01;" & _battInserted.ToString("yyMMddHHmmss") & "+01)" & CRLF & "BVbr(" & (100 - _battery) * 10 & ")" & CRLF & ETX)
        End Select
        Return NAK
    End Function

    ''' <summary>
    ''' Stores a value when the session's level and the calibration switch allow it.
    ''' </summary>
    Private Function Write(ByVal sKey As String, ByVal sValue As String) As Boolean
        If Not _defs.ContainsKey(sKey) Then Return False
        Dim d As TTDSDELDEFINTION = _defs(sKey)
        Dim bAllowed As Boolean
        If d.MeasureContact = "ES" OrElse d.MeasureContact = "EI" Then
            bAllowed = Eichschalter
        ElseIf d.sReadOnly = "R" Then
            bAllowed = False
        Else
            ' The manufacturer's level writes every writable key, the parameter level the keys open to it.
            bAllowed = (_level And 4) <> 0 OrElse (d.PasswordParam AndAlso (_level And 2) <> 0)
        End If
        If Not bAllowed Then Return False
        If sKey = "zhaa" Then
            Dim tSet As DateTime
            If sValue.Length < 15 OrElse Not DateTime.TryParseExact(sValue.Substring(0, 12), "yyMMddHHmmss", CultureInfo.InvariantCulture, DateTimeStyles.None, tSet) Then Return False
            _clockOffset = tSet - DateTime.UtcNow
            _zone = CInt(sValue.Substring(12))
        Else
            _values(sKey) = sValue
        End If
        _logNonLegal.Add(LogRow(Clock(), (_logNonLegal.Count + 1).ToString("0000"), "00", "A", ";Parameter " & sKey & " geaendert"))
        Return True
    End Function

    Private Function SystemCommand(ByVal sPar As String()) As String
        Dim iNr As Integer
        If Not Integer.TryParse(sPar(0), iNr) Then Return NAK
        If (_level And 6) = 0 Then Return NAK
        Dim bNeedsSwitch As Boolean = {4, 8, 9, 12, 16, 22, 24}.Contains(iNr)
        If bNeedsSwitch AndAlso Not Eichschalter Then Return NAK
        Select Case iNr
            Case 7, 8, 9, 22
                ' The memory is cleared after the ACK; its result follows when done, unless the
                ' command names the order number to start from (as the MWS scripts' 10(7;0) does).
                If sPar.Length = 1 Then _later = "SPA(0;0;0)" & CRLF
                Return ACK
            Case 25
                Return ACK & Frame(STX & "DZ2(Flash Ok)" & CRLF & ETX)
            Case 19
                _battery = If(sPar.Length > 1, CInt(Val(sPar(1))), 100)
                _battChanged = Clock()
                _battInserted = Clock()
                Return ACK
            Case 2, 3, 4, 6, 12, 15, 16, 17, 18, 21, 24, 27, 28, 29
                Return ACK
        End Select
        Return NAK
    End Function

    Private Function LogRow(ByVal t As DateTime, ByVal sNo As String, ByVal sRegister As String, ByVal sDir As String, ByVal sText As String) As String
        Return t.ToString("yyMMddHHmmss", CultureInfo.InvariantCulture) & _zone.ToString("+00;-00") & " " & sNo & " " & sRegister & sDir & " " & sText
    End Function

    Private Function LogTelegram(ByVal sHeader As String, ByVal rows As List(Of String)) As String
        Dim sb As New StringBuilder(Ident() & STX & "0.0.(" & _values("ada") & ")" & CRLF & sHeader & "(" & CRLF)
        For Each sRow As String In rows
            sb.Append(sRow).Append(CRLF)
        Next
        Return Frame(sb.Append(")").Append(CRLF).Append("!").Append(CRLF).Append(ETX).ToString)
    End Function

    ''' <summary>
    ''' Archive rows in the range ddMMyy (to) + ddMMyy (from), or all
    ''' </summary>
    Private Function ArchiveTelegram(ByVal sRange As String) As String
        Dim tFrom As DateTime = DateTime.MinValue, tTo As DateTime = DateTime.MaxValue
        If sRange.Length = 12 Then
            tTo = DateTime.ParseExact(sRange.Substring(0, 6), "ddMMyy", CultureInfo.InvariantCulture).AddDays(1)
            tFrom = DateTime.ParseExact(sRange.Substring(6), "ddMMyy", CultureInfo.InvariantCulture)
        End If
        Dim sb As New StringBuilder(Ident() & STX & "0.0.(" & _values("ada") & ")" & CRLF & "P.01 7.71(" & CRLF)
        For Each row In _archive.Where(Function(r) r.Key >= tFrom AndAlso r.Key < tTo)
            sb.Append(row.Key.ToString("yyMMddHHmmss", CultureInfo.InvariantCulture)).Append(_zone.ToString("+00;-00")).Append("00000").Append("00001")
            Dim units As String = "ac"
            For i As Integer = 0 To row.Value.Length - 1
                sb.Append(";0000").Append(row.Value(i).ToString("0000000.0", CultureInfo.InvariantCulture)).Append(units(i Mod 2))
            Next
            sb.Append(CRLF)
        Next
        Return Frame(sb.Append(")").Append(CRLF).Append("!").Append(CRLF).Append(ETX).ToString)
    End Function

    ''' <summary>
    ''' Appends the BCC: XOR of everything after the first SOH or STX (else from the start) through ETX.
    ''' </summary>
    Private Shared Function Frame(ByVal s As String) As String
        Dim iStart As Integer = s.IndexOfAny({SOH, STX})
        Dim bcc As Integer = 0
        For i As Integer = If(iStart < 0, 0, iStart + 1) To s.Length - 1
            bcc = bcc Xor AscW(s(i))
        Next
        Return s & ChrW(bcc)
    End Function

End Class
