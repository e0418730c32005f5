Imports System.IO

''' <summary>
''' Programm-Logging in eine Datei im Konfigurationsverzeichnis (Statisch)
''' </summary>
''' <remarks>Wird in Catch-Blöcken aufgerufen und wirft daher selbst keine Ausnahme.</remarks>
Public Class MyLogging

    Private Const C_LogFileName As String = "TDSModul_Logging.log"

    ''' <summary>
    ''' Schreibt eine Meldung mit Level in die Logdatei
    ''' </summary>
    Public Shared Sub WriteLog(ByVal sMsg As String, ByVal sLevel As String)
        Try
            ' Nothing is written before the configuration folder exists; Main asks before creating it.
            Dim sDir As String = IniFileUtils.GetConfigFilePath()
            If Not Directory.Exists(sDir) Then Return
            File.AppendAllText(Path.Combine(sDir, C_LogFileName), GetLine(sLevel & vbTab & sMsg))
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Schreibt eine Ausnahme (Typ, Meldung, Aufrufliste) in die Logdatei
    ''' </summary>
    Public Shared Sub WriteExceptionLog(ByVal ex As Exception)
        If ex Is Nothing Then Return
        WriteLog(ex.GetType.FullName & ": " & ex.Message & vbCrLf & ex.StackTrace, TraceUtils.C_LogStr_Error)
    End Sub

    ''' <summary>
    ''' Schreibt eine Meldung in die angegebene Datei und legt ihr Verzeichnis bei Bedarf an
    ''' </summary>
    Public Shared Sub WriteLogfile(ByVal sFile As String, ByVal sMsg As String)
        Try
            Dim sDir As String = Path.GetDirectoryName(Path.GetFullPath(sFile))
            If Not Directory.Exists(sDir) Then Directory.CreateDirectory(sDir)
            File.AppendAllText(sFile, GetLine(sMsg))
        Catch
        End Try
    End Sub

    Private Shared Function GetLine(ByVal sMsg As String) As String
        Return DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & sMsg & vbCrLf
    End Function

End Class
