' Stand-in for the Windows Kernel32 functions the program calls (Windows DLLs cannot be had here).
' A managed replacement: real INI reading and writing (Windows-1252 text, sections and keys
' without regard to case), the UTC clock and Sleep. It is the one INI backend of the program;
' IniFileUtils reads and writes through it.
Imports System.IO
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
