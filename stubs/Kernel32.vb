' Stand-in for the Windows Kernel32 functions the program calls (Windows DLLs cannot be had here).
' A managed replacement: real INI reading and writing (Windows-1252 text, sections and keys
' without regard to case), the UTC clock, Sleep, the user's locale settings and the local time
' zone. It is the one INI backend of the program; IniFileUtils reads and writes through it.
Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Text

Public Class Kernel32

    Public Structure SYSTEMTIME
        Public wYear As Short
        Public wMonth As Short
        Public wDayOfWeek As Short
        Public wDay As Short
        Public wHour As Short
        Public wMinute As Short
        Public wSecond As Short
        Public wMilliseconds As Short
    End Structure

    Private Shared ReadOnly _encoding As Encoding = Encoding.GetEncoding("Windows-1252")

    Public Shared Sub GetSystemTime(ByRef st As SYSTEMTIME)
        Dim dNow As DateTime = DateTime.UtcNow
        st.wYear = CShort(dNow.Year) : st.wMonth = CShort(dNow.Month) : st.wDayOfWeek = CShort(dNow.DayOfWeek)
        st.wDay = CShort(dNow.Day) : st.wHour = CShort(dNow.Hour) : st.wMinute = CShort(dNow.Minute)
        st.wSecond = CShort(dNow.Second) : st.wMilliseconds = CShort(dNow.Millisecond)
    End Sub

    Public Shared Sub Sleep(ByVal dwMilliseconds As Integer)
        Threading.Thread.Sleep(dwMilliseconds)
    End Sub

    Public Shared Function GetUserDefaultLCID() As Integer
        Return CultureInfo.CurrentCulture.LCID
    End Function

    ''' <summary>
    ''' Writes the locale setting LCType of the locale into lpLCData (ended by a null character) and
    ''' returns its length with the null character, 0 for an unknown setting.
    ''' </summary>
    Public Shared Function GetLocaleInfo(ByVal Locale As Integer, ByVal LCType As Integer, ByRef lpLCData As String, ByVal cchData As Integer) As Integer
        Dim ci As New CultureInfo(Locale)
        Dim sValue As String
        Select Case LCType
            Case 12 : sValue = ci.TextInfo.ListSeparator
            Case 14 : sValue = ci.NumberFormat.NumberDecimalSeparator
            Case 15 : sValue = ci.NumberFormat.NumberGroupSeparator
            Case 20, 21 : sValue = ci.NumberFormat.CurrencySymbol
            Case 22 : sValue = ci.NumberFormat.CurrencyDecimalSeparator
            Case 23 : sValue = ci.NumberFormat.CurrencyGroupSeparator
            Case 29 : sValue = ci.DateTimeFormat.DateSeparator
            Case 30 : sValue = ci.DateTimeFormat.TimeSeparator
            Case 80 : sValue = ci.NumberFormat.PositiveSign
            Case 81 : sValue = ci.NumberFormat.NegativeSign
            Case Else : Return 0
        End Select
        If sValue.Length + 1 > cchData Then Return 0
        lpLCData = sValue & vbNullChar
        Return sValue.Length + 1
    End Function

    ''' <summary>
    ''' Fills a TIME_ZONE_INFORMATION (Bias, StandardBias, DaylightBias in minutes with UTC = local
    ''' time + bias, the names and the change dates of this year) from the local time zone and
    ''' returns 2 in daylight saving time, 1 in standard time and 0 where the zone has none.
    ''' </summary>
    Public Shared Function GetTimeZoneInformation(Of T As Structure)(ByRef lpTimeZoneInformation As T) As Integer
        Dim tz As System.TimeZoneInfo = System.TimeZoneInfo.Local
        Dim rule As System.TimeZoneInfo.AdjustmentRule = tz.GetAdjustmentRules().FirstOrDefault(Function(r) r.DateStart <= Now AndAlso r.DateEnd >= Now)
        Dim tzi As Object = lpTimeZoneInformation
        Dim SetField = Sub(o As Object, sName As String, value As Object) o.GetType.GetField(sName).SetValue(o, value)
        SetField(tzi, "Bias", CInt(-tz.BaseUtcOffset.TotalMinutes))
        SetField(tzi, "StandardBias", 0)
        SetField(tzi, "StandardName", tz.StandardName)
        SetField(tzi, "DaylightName", tz.DaylightName)
        SetField(tzi, "DaylightBias", If(rule Is Nothing, 0, CInt(-rule.DaylightDelta.TotalMinutes)))
        If rule IsNot Nothing Then
            For Each pair In {New With {.Name = "DaylightDate", .Time = rule.DaylightTransitionStart}, New With {.Name = "StandardDate", .Time = rule.DaylightTransitionEnd}}
                Dim st As Object = tzi.GetType.GetField(pair.Name).GetValue(tzi)
                ' As Windows gives it: wYear 0, the month, the week of the month in wDay, the weekday and the hour.
                SetField(st, "wMonth", CShort(pair.Time.Month))
                SetField(st, "wDay", CShort(If(pair.Time.IsFixedDateRule, pair.Time.Day, pair.Time.Week)))
                SetField(st, "wDayOfWeek", CShort(pair.Time.DayOfWeek))
                SetField(st, "wHour", CShort(pair.Time.TimeOfDay.Hour))
                SetField(tzi, pair.Name, st)
            Next
        End If
        lpTimeZoneInformation = CType(tzi, T)
        If rule Is Nothing Then Return 0
        Return If(tz.IsDaylightSavingTime(Now), 2, 1)
    End Function

    ''' <summary>
    ''' Copies the key's value (or the default) into lpReturnedString, cut to nSize - 1 characters,
    ''' and returns its length.
    ''' </summary>
    Public Shared Function GetPrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String,
                                                   ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Dim sValue As String = lpDefault
        Dim lines As List(Of String) = ReadLines(lpFileName)
        Dim iKey As Integer = FindKey(lines, lpApplicationName, lpKeyName, Nothing)
        If iKey >= 0 Then
            sValue = lines(iKey).Substring(lines(iKey).IndexOf("="c) + 1).Trim
            ' A value in quotes is given without them.
            If sValue.Length >= 2 AndAlso sValue.StartsWith("""") AndAlso sValue.EndsWith("""") Then sValue = sValue.Substring(1, sValue.Length - 2)
        End If
        If sValue Is Nothing Then sValue = ""
        If sValue.Length > nSize - 1 Then sValue = sValue.Substring(0, Math.Max(nSize - 1, 0))
        lpReturnedString.Length = 0
        lpReturnedString.Append(sValue)
        Return sValue.Length
    End Function

    ''' <summary>
    ''' Writes the key into the section, creating the file and the section where missing.
    ''' A key of Nothing removes the section, a value of Nothing removes the key.
    ''' </summary>
    Public Shared Function WritePrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Boolean
        Try
            Dim lines As List(Of String) = ReadLines(lpFileName)
            Dim iSection As Integer
            Dim iKey As Integer = FindKey(lines, lpApplicationName, lpKeyName, iSection)
            If lpKeyName Is Nothing Then
                If iSection >= 0 Then
                    Dim iEnd As Integer = iSection + 1
                    While iEnd < lines.Count AndAlso Not lines(iEnd).Trim.StartsWith("[")
                        iEnd += 1
                    End While
                    lines.RemoveRange(iSection, iEnd - iSection)
                End If
            ElseIf iKey >= 0 Then
                If lpString Is Nothing Then lines.RemoveAt(iKey) Else lines(iKey) = lpKeyName & "=" & lpString
            ElseIf lpString IsNot Nothing Then
                If iSection < 0 Then
                    lines.Add("[" & lpApplicationName & "]")
                    iSection = lines.Count - 1
                End If
                ' The new key goes after the section's last non-blank line.
                Dim iInsert As Integer = iSection + 1
                For i As Integer = iSection + 1 To lines.Count - 1
                    If lines(i).Trim.StartsWith("[") Then Exit For
                    If lines(i).Trim <> "" Then iInsert = i + 1
                Next
                lines.Insert(iInsert, lpKeyName & "=" & lpString)
            End If
            File.WriteAllLines(lpFileName, lines, _encoding)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Shared Function ReadLines(ByVal sFile As String) As List(Of String)
        If String.IsNullOrEmpty(sFile) OrElse Not File.Exists(sFile) Then Return New List(Of String)
        Return New List(Of String)(File.ReadAllLines(sFile, _encoding))
    End Function

    ''' <summary>
    ''' Returns the line index of the key in the section, or -1; iSection is the line of the section header, or -1.
    ''' </summary>
    Private Shared Function FindKey(ByVal lines As List(Of String), ByVal sSection As String, ByVal sKey As String, ByRef iSection As Integer) As Integer
        iSection = -1
        Dim bInSection As Boolean = False
        For i As Integer = 0 To lines.Count - 1
            Dim sLine As String = lines(i).Trim
            If sLine.StartsWith("[") AndAlso sLine.Contains("]") Then
                bInSection = String.Equals(sLine.Substring(1, sLine.IndexOf("]"c) - 1).Trim, sSection, StringComparison.OrdinalIgnoreCase)
                If bInSection AndAlso iSection < 0 Then iSection = i
            ElseIf bInSection AndAlso sKey IsNot Nothing AndAlso sLine.Contains("=") Then
                If String.Equals(sLine.Substring(0, sLine.IndexOf("="c)).Trim, sKey, StringComparison.OrdinalIgnoreCase) Then Return i
            End If
        Next
        Return -1
    End Function

End Class
