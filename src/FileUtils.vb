''' <summary>
''' Hilfsmethoden (Statisch)
''' </summary>
''' <remarks></remarks>
Public Class FileUtils

    ''' <summary>
    ''' Kopiert Dateien über ein Verzeichnis-Mask
    ''' </summary>
    ''' <param name="sDirFrom">Quellverzeichnis</param>
    ''' <param name="sDirTo">Zielverzeichnis</param>
    ''' <param name="sMask">Datei-Mask zum Kopieren (z.B. "*.ini")</param>
    ''' <param name="pSearchOption">Sub-Ordner einschließen (Default = ja)</param>
    ''' <param name="sExcludeFilenames">Exclude Liste (Ausschlussliste)</param>
    ''' <returns>Anzahl kopierter Dateien</returns>
    ''' <remarks></remarks>
    Public Shared Function CopyFiles(ByVal sDirFrom As String, ByVal sDirTo As String, ByVal sMask As String, ByVal pSearchOption As System.IO.SearchOption, ByVal sExcludeFilenames As String, Optional bOverwrite As Boolean = True) As Integer
        ' Counts only files whose CopyTo returned a FileInfo, so skipped, excluded and failed
        ' files are not included in the result.
        Dim iCopyCount As Integer = 0

        ' Both folders must already exist. Unlike BackupFile, a missing target folder is not
        ' created; the call logs it and returns 0.
        If Not IO.Directory.Exists(sDirFrom) Then
            MyLogging.WriteLog(String.Format("Quellverzeichnis zum Kopieren existiert nicht: '{0}'", sDirFrom), "INFO")
            Return iCopyCount
        End If

        If Not IO.Directory.Exists(sDirTo) Then
            MyLogging.WriteLog(String.Format("Zielverzeichnis zum Kopieren existiert nicht: '{0}'", sDirTo), "INFO")
            Return iCopyCount
        End If


        ' With SearchOption.AllDirectories, files from subfolders all land flat in sDirTo. When
        ' two files share a name and bOverwrite is False, the second CopyTo throws; the Catch
        ' below logs it and the loop goes on.
        For Each pFi As IO.FileInfo In New IO.DirectoryInfo(sDirFrom).GetFiles(sMask, pSearchOption)
            Try
                ' The exclusion test is a case-insensitive substring match against the whole list.
                ' For example, the list "backup.ini;a.cfg" also excludes "up.ini". The list must
                ' not be Nothing, or every file fails here and is only logged.
                If sExcludeFilenames.ToLower.Contains(pFi.Name.ToLower) Then
                    Continue For
                Else
                    MyLogging.WriteLog(String.Format("Kopiere Datei '{0}'", pFi.FullName), "INFO")
                    Dim pNewFi As IO.FileInfo = pFi.CopyTo(IO.Path.Combine(sDirTo, IO.Path.GetFileName(pFi.Name)), bOverwrite)
                    If pNewFi IsNot Nothing Then
                        MyLogging.WriteLog(String.Format("Datei '{0}' erfolgreich kopiert", pFi.FullName), "INFO")
                        iCopyCount += 1
                    End If
                End If
            Catch ex As Exception
                ' A failure on one file is logged and does not stop the copy of the others.
                Call MyLogging.WriteExceptionLog(ex)
            End Try
        Next

        Return iCopyCount
    End Function

    ''' <summary>
    ''' Sichert Datei in Backup-Verzeichnis (Default: Quellverzeichnis, Ziel .bak)
    ''' </summary>
    ''' <param name="sFile">Zu sichernde Datei (auch Pfad)</param>
    ''' <param name="sBakDir">Backupverzeichnis</param>
    ''' <param name="bTimestamp">mit Zeitstempeln versehen (File_yyyymmddhhnnss.bak)</param>
    ''' <returns>'' = Fehler, ansonsten gesicherter Pfad</returns>
    ''' <remarks></remarks>
    Public Shared Function BackupFile(ByVal sFile As String, Optional ByVal sBakDir As String = "", Optional ByVal bTimestamp As Boolean = True) As String

        ' A missing source returns "" quietly. Errors from CreateDirectory or Copy further down
        ' are thrown to the caller instead.
        If Not IO.File.Exists(sFile) Then
            Return ""
        End If

        ' GetFullPath makes a relative name resolve against the current directory before its
        ' folder is taken.
        Dim sDir As String = IO.Path.GetDirectoryName(IO.Path.GetFullPath(sFile))
        If Not String.IsNullOrEmpty(sBakDir) Then
            If Not IO.Directory.Exists(sBakDir) Then
                IO.Directory.CreateDirectory(sBakDir)
            End If
            sDir = sBakDir
        End If

        Dim sBakFile As String = IO.Path.Combine(sDir, IO.Path.GetFileName(sFile))
        ' With a timestamp, "cfg.ini" becomes "cfg.ini_yyyyMMddHHmmss.bak". Without one, and with
        ' no backup folder, it becomes "cfg.ini.bak" beside the source. Without one but with a
        ' backup folder, the plain name "cfg.ini" is kept there.
        If bTimestamp Then
            sBakFile += "_" & Now.ToString("yyyyMMddHHmmss") & ".bak"
        ElseIf String.IsNullOrEmpty(sBakDir) Then
            sBakFile += ".bak"
        End If
        sBakFile = IO.Path.GetFullPath(sBakFile)
        ' Overwrite is on, so a second backup within the same second replaces the first.
        IO.File.Copy(sFile, sBakFile, True)
        If IO.File.Exists(sBakFile) Then
            Return sBakFile
        Else
            Return ""
        End If

    End Function


End Class
