Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports BraveDor

''' <summary>
''' A device stand-in process on a free port, and the program started and connected to it over
''' DFÜ › IP-Verbindung as a user does it (with a licence state set behind CheckLizenz).
''' </summary>
Public Class DeviceSession
    Implements IDisposable

    Public ReadOnly Port As Integer
    Private ReadOnly _proc As Process

    Public Sub New(ByVal sTyp As String, ByVal sFirmware As String, Optional ByVal bEich As Boolean = True)
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Port = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Dim sExe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DeviceStub.exe")
        _proc = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" {1} {2} {3} --eich {4}", sExe, Port, sTyp, sFirmware, If(bEich, 1, 0))) With {
            .UseShellExecute = False, .RedirectStandardOutput = True})
        _proc.StandardOutput.ReadLine()
    End Sub

    ''' <summary>
    ''' Starts the main window (on the UI thread), sets the licence state and password and connects.
    ''' </summary>
    Public Sub Connect(ByVal sPassword As String)
        Directory.CreateDirectory(PathUtils.GetProgramDataDir())
        Dim mdi = BraveDor.My.MyProject.Forms.mdiTDSModul
        mdi.Show()
        Assert.True(mdi.IsMdiContainer, "main window loaded: " & String.Join(" | ", UiTest.Messages))
        ' Behind CheckLizenz: the state a valid full licence sets.
        modMain.TDSModul.Voll = True
        UpdateMenu(0)
        modMain.TDSModul.Password = sPassword
        Assert.True(mdi.mDFÜ.Enabled, "DFÜ menu")
        mdi.mnuIP_Click(Nothing, EventArgs.Empty)
        Dim frm = BraveDor.My.MyProject.Forms.frmModem
        frm.Telefonnummer.Text = "127.0.0.1:" & Port
        frm.Anrufen_Click(Nothing, EventArgs.Empty)
        Assert.True(IP_Verbunden, "IP connection: " & String.Join(" | ", UiTest.Messages))
    End Sub

    ''' <summary>
    ''' Geräte-Funktionen › Alle Parameter: reads every value of the device and waits for the end.
    ''' </summary>
    Public Shared Sub ReadAll()
        BraveDor.My.MyProject.Forms.mdiTDSModul.mReadAllParameter_Click()
        WaitDone()
    End Sub

    ''' <summary>
    ''' Waits until the running command set has ended.
    ''' </summary>
    Public Shared Sub WaitDone()
        Assert.True(UiTest.WaitFor(Function() Not BraveDor.My.MyProject.Forms.mdiTDSModul.FAnimationIsRunning, 60000))
    End Sub

    ''' <summary>
    ''' No command was refused by the device or left unanswered, as the program reports either.
    ''' </summary>
    Public Shared Sub AssertNoCommandFailed()
        Assert.DoesNotContain(UiTest.Messages, Function(m) m.Contains("nicht akzeptiert") OrElse m.Contains("antwortet nicht"))
    End Sub

    Public Shared Sub Invoke(ByVal target As Object, ByVal sMethod As String, ParamArray args As Object())
        target.GetType.GetMethod(sMethod, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, args)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            gEtherStopp()
        Catch
        End Try
        IP_Verbunden = False
        modMain.TDSModul.Voll = False
        If Not _proc.HasExited Then _proc.Kill()
    End Sub
End Class
