Imports System.IO
Imports System.Text

''' <summary>
''' Zugriff auf die INI-Dateien des Programms im Konfigurationsverzeichnis (Statisch)
''' </summary>
''' <remarks>Liest und schreibt über die Profil-Funktionen von Kernel32.</remarks>
Public Class IniFileUtils

    Private Const C_SectionVersion As String = "TDSModul"
    Private Const C_KeyVersion As String = "Version"

    ''' <summary>
    ''' Liefert das Konfigurationsverzeichnis (das Programmverzeichnis unter ProgramData)
    ''' </summary>
    Public Shared Function GetConfigFilePath() As String
        Return PathUtils.GetProgramDataDir()
    End Function

    ''' <summary>
    ''' Liefert den vollen Pfad einer INI-Datei im Konfigurationsverzeichnis
    ''' </summary>
    Public Shared Function GetIniFileName(ByVal sName As String) As String
        Return Path.Combine(GetConfigFilePath(), sName)
    End Function

    ''' <summary>
    ''' Liest einen Eintrag; fehlt er, wird der Default geliefert und bei bWriteDefault auch geschrieben
    ''' </summary>
    Public Shared Function ReadConfigString(ByVal sFile As String, ByVal sSection As String, ByVal sKey As String, ByVal sDefault As String, ByVal bWriteDefault As Boolean) As String
        ' The marker is a value no ini line can hold, so an empty entry counts as present.
        Const C_Missing As String = vbNullChar
        Dim sb As New StringBuilder(4096)
        Kernel32.GetPrivateProfileString(sSection, sKey, C_Missing, sb, sb.Capacity, sFile)
        If sb.ToString = C_Missing Then
            If bWriteDefault Then WriteConfigString(sFile, sSection, sKey, sDefault)
            Return sDefault
        End If
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Schreibt einen Eintrag
    ''' </summary>
    Public Shared Function WriteConfigString(ByVal sFile As String, ByVal sSection As String, ByVal sKey As String, ByVal sValue As String) As Boolean
        Return Kernel32.WritePrivateProfileString(sSection, sKey, sValue, sFile)
    End Function

    ''' <summary>
    ''' Liest die Programmversion, mit der die INI-Datei zuletzt geschrieben wurde ("" = noch keine)
    ''' </summary>
    Public Shared Function ReadVersion(ByVal sIniName As String) As String
        Return ReadConfigString(GetIniFileName(sIniName), C_SectionVersion, C_KeyVersion, "", False)
    End Function

    ''' <summary>
    ''' Schreibt die Version des laufenden Programms in die INI-Datei
    ''' </summary>
    Public Shared Sub WriteVersion(ByVal sIniName As String)
        WriteConfigString(GetIniFileName(sIniName), C_SectionVersion, C_KeyVersion, My.Application.Info.Version.ToString)
    End Sub

End Class
