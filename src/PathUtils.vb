' Builds data paths under the machine-wide application data folder, tests whether files and
' folders exist, and opens a folder picker. GetProgramDataDir nests a folder named after the
' executing assembly inside the vendor folder from GetGlobalDataDir. The existence checks use On
' Error, so invalid path strings give False instead of an exception. DirExist can also block on a
' message box until the user cancels.
Imports System.IO
Imports System.Reflection

''' <summary>
''' Hilfsmethoden für Pfadoperationen
''' </summary>
''' <remarks></remarks>
Public Class PathUtils

    ''' <summary>
    ''' Liefert globales Datenverzeichnis unter ProgramData
    ''' </summary>
    ''' <returns>globales Datenverzeichnis unter ProgramData</returns>
    ''' <remarks></remarks>
    Public Shared Function GetGlobalDataDir() As String
        Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "ExampleVendor")
    End Function

    ''' <summary>
    ''' Liefert das Programmverzeichnis unter ProgramData (z.B. \ProgramData\LibModul)
    ''' </summary>
    ''' <returns>globales Programmverzeichnis</returns>
    ''' <remarks></remarks>
    Public Shared Function GetProgramDataDir() As String
        ' The name comes from the assembly that contains this code. For example, "Lib.dll" gives
        ' the subfolder "Lib".
        Dim sDir As String = Path.GetFileNameWithoutExtension(Assembly.GetExecutingAssembly.Location)
        Return Path.Combine(GetGlobalDataDir, sDir)
    End Function

    ''' <summary>
    ''' Prüft ob Datei existert
    ''' </summary>
    ''' <returns>true, wenn Datei existert</returns>
    ''' <remarks></remarks>
    Public Shared Function FileExist(ByVal sPath As String) As Boolean
        Dim Info As System.IO.FileInfo
        ' In VB, comparing with "" also matches Nothing, so a null path returns False too.
        If sPath = "" Then
            Return False

        End If
        ' Exceptions from the FileInfo constructor, such as illegal characters or an overlong
        ' path, jump to the label and return False.
        On Error GoTo ERR_Renamed

        Info = New System.IO.FileInfo(sPath)

        Return Info.Exists
ERR_Renamed:

        Return False

    End Function

    ''' <summary>
    ''' Verzeichnis prüfen
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function DirExist(ByVal sPath As String) As Boolean
        Dim Info As System.IO.DirectoryInfo
        Dim bRet As Boolean

        If sPath = "" Then
            Return False
        End If

        On Error GoTo ERR_Renamed
        Info = New System.IO.DirectoryInfo(sPath)
        bRet = Info.Exists

        ' Any three-character path counts as existing, for example a drive root like "C:\" even
        ' when Exists reported False.
        If Len(sPath) = 3 Then
            bRet = True
        End If

        Return bRet
ERR_Renamed:

        ' Choosing Retry resumes at the statement that raised the error, so the check repeats
        ' until it succeeds or the user declines.
        If MsgBox("Laufwerk nicht bereit", MsgBoxStyle.RetryCancel Or MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Verzeichniskontrolle") = MsgBoxResult.Retry Then
            Resume
        End If

        Return False

    End Function

    ''' <summary>
    ''' Öffnen eines Ordnerauswahldialogs
    ''' </summary>
    ''' <param name="sPath">Default Ordner</param>
    ''' <param name="pRootFolder">Stammordner (Default: Arbeitsplatz)</param>
    ''' <returns>gewählter Ordnerpfad (String.empty = Abgebrochen)</returns>
    Public Shared Function OpenPathDialog(ByVal sPath As String, ByVal sTitle As String,
                                          Optional ByVal bShowNewFolderButton As Boolean = True,
                                          Optional pRootFolder As System.Environment.SpecialFolder = Environment.SpecialFolder.Desktop) As String

        Using fbd As New FolderBrowserDialog
            fbd.RootFolder = pRootFolder
            fbd.ShowNewFolderButton = bShowNewFolderButton
            fbd.Description = sTitle

            ' A preset folder is applied only if it exists, and it is made absolute first.
            If (Not String.IsNullOrEmpty(sPath) AndAlso System.IO.Directory.Exists(sPath)) Then
                fbd.SelectedPath = System.IO.Path.GetFullPath(sPath)
                ' Runs in the background while ShowDialog below blocks. After 500 ms it sends Tab,
                ' Tab and Right to whichever window has focus at that moment, which is expected to
                ' be the dialog.
                System.Threading.Tasks.Task.Run(Sub()
                                                    System.Threading.Thread.Sleep(500)
                                                    System.Windows.Forms.SendKeys.SendWait("{TAB}{TAB}{RIGHT}")
                                                End Sub)
            End If

            If fbd.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Return fbd.SelectedPath
            End If
        End Using
        ' Cancel, or any result other than OK, gives String.Empty.
        Return String.Empty
    End Function


End Class
