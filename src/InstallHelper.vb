' Installer component that, once the base install has finished, gives authenticated users modify
' rights below the shared data directory and then checks the registry for an earlier installation.
' If one is found, it tells the user where data will be kept from now on. The constructor fixes
' both directory paths, so logging works from the start and every later step uses the same
' locations. OnAfterInstall sets the order: log, set permissions, then inspect the registry and
' the INI file. Install, Commit and Rollback only hand over to the base class.
Imports System
Imports System.Collections
Imports System.ComponentModel
Imports System.Configuration.Install
Imports System.IO
Imports System.Security.AccessControl
Imports System.Security.Principal

Imports BraveDor.PathUtils
Imports BraveDor.IniFileUtils
Imports BraveDor.RegistryUtils
Imports BraveDor.MyLogging

Imports Microsoft.Win32

<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> _
<RunInstaller(True)> Public Class InstallHelper
    Inherits Installer

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Root directory from GetGlobalDataDir; its access rules are the ones GrantAccess changes.
    ''' </summary>
    Private _sGlobalDataDir As String
    ''' <summary>
    ''' Program subfolder of that root; it holds both the install log and the INI file read in
    ''' SetFileAccess.
    ''' </summary>
    Private _sProgramDataDir As String

    'Installer overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub

    ''' <summary>
    ''' Reached only when an earlier installation lies under the 32-bit program files folder and the
    ''' INI version still equals the default argument. MsgBoxSetForeground brings the box to the
    ''' front while setup is running.
    ''' </summary>
    Private Sub ShowMessage()
        Dim sMessage As String
        Dim sTitle As String

        sMessage = String.Format("Um die Sicherheit Ihrer Daten und Programme zu gewährleisten und den Zugriff zu gewährleisten, werden die Daten künftig im Verzeichnis '{0}' gespeichert.",
                                 _sProgramDataDir)
        sTitle = "Automatische Datenübernahme bei Update"
        MsgBox(sMessage, MsgBoxStyle.MsgBoxSetForeground, sTitle)
    End Sub

    ''' <summary>
    ''' Every log line of this installer goes to the same file in the program data folder.
    ''' </summary>
    Public Sub LogPrint(sMsg As String)
        WriteLogfile(Path.Combine(_sProgramDataDir, "TDSInstall.log"), sMsg)
    End Sub

    Private Sub SetFileAccess()
        Dim svalue As Object
        Dim spath As String
        Dim sVersion As String

        LogPrint("TDSModul-Installation gestartet: " & _sProgramDataDir)

        ' Default value of the App Paths key for the executable. An empty or missing value means
        ' nothing further is checked or shown.
        svalue = GetRegValue(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\TDSModul.exe", "")

        'Prüfen ob vorhanden und Verzeichnis in (x86) eingetragen ist
        If Not String.IsNullOrEmpty(svalue) Then
            LogPrint("vorhandene VB6-Installation gefunden: " & svalue)
            ' The value normally contains "\TDSModul.exe" in any letter case. If it does not,
            ' the whole value is used as the path.
            Dim iPos As Integer = InStr(1, svalue, "\TDSModul.exe", CompareMethod.Text)
            If iPos > 0 Then spath = Mid(svalue, 1, iPos - 1) Else spath = svalue
            ' Only installations below the 32-bit program files folder count. This InStr call uses
            ' binary comparison, so letter case matters here, unlike in the search above.
            If InStr(spath, System.Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86)) > 0 Then
                LogPrint("In (x86): " & spath)
                'Prüfen ob bereits DOTNET installiert ist
                sVersion = ReadConfigString(Path.Combine(_sProgramDataDir, "TDSModul.ini"), "TDSModul", "Version", "VB6", False)
                ' The value tested here is the default argument passed to ReadConfigString above.
                ' That is the case in which the relocation message appears.
                If sVersion = "VB6" Then
                    LogPrint("Noch kein DOTNET")
                    ShowMessage()
                Else
                    LogPrint("DOTNET Inst. vorhanden Version: " & sVersion)
                End If
            Else
                LogPrint("Nicht in (x86): " & spath)
            End If
        End If
    End Sub

    Public Sub New()
        MyBase.New()
        _sGlobalDataDir = GetGlobalDataDir()
        ' The program folder sits below the same root, so LogPrint already writes to the right
        ' place during OnAfterInstall.
        _sProgramDataDir = Path.Combine(GetGlobalDataDir(), "TDSModul")
    End Sub

    Public Overrides Sub Install(ByVal savedState As IDictionary)

        MyBase.Install(savedState)

    End Sub

    Public Overrides Sub Commit(ByVal savedState As IDictionary)

        MyBase.Commit(savedState)

    End Sub

    ''' <summary>
    ''' GrantAccess runs before SetFileAccess. If the directory is missing or its access list cannot
    ''' be written, the exception stops SetFileAccess from running at all.
    ''' </summary>
    Protected Overrides Sub OnAfterInstall(ByVal savedState As IDictionary)
        MyBase.OnAfterInstall(savedState)
        LogPrint(String.Format("Pfadzugriffe werden gesetzt: '{0}'", _sGlobalDataDir))
        GrantAccess(_sGlobalDataDir)
        SetFileAccess()
    End Sub

    Public Overrides Sub Rollback(ByVal savedState As IDictionary)

        MyBase.Rollback(savedState)

    End Sub

    ''' <summary>
    ''' Adds an allow rule for the Authenticated Users SID with Modify rights that is inherited by
    ''' subfolders and files. Because of InheritOnly, the rule applies to the children and not to
    ''' the directory itself.
    ''' </summary>
    Private Sub GrantAccess(ByVal fullPath As String)
        Dim dInfo = New DirectoryInfo(fullPath)
        Dim dSecurity = dInfo.GetAccessControl

        ' Existing permissions are preserved
        dSecurity.AddAccessRule(New FileSystemAccessRule(New SecurityIdentifier(WellKnownSidType.AuthenticatedUserSid, Nothing), FileSystemRights.Modify, InheritanceFlags.ContainerInherit Or InheritanceFlags.ObjectInherit, PropagationFlags.InheritOnly, AccessControlType.Allow))
        ' The added rule reaches the directory only when the security object is written back here.
        dInfo.SetAccessControl(dSecurity)

    End Sub

End Class
