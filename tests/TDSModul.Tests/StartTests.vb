Imports BraveDor

''' <summary>
''' The start as modMain.Main runs it, with no serial port on this machine.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MainWindowStartsWithIniBasisLicenceAndReportsMissingPort()
        Dim sDir As String = PathUtils.GetProgramDataDir()
        ' With the data folder gone, the start must ask about it and then create it along with a
        ' fresh ini.
        If Directory.Exists(sDir) Then Directory.Delete(sDir, True)
        UiTest.Messages.Clear()
        ' With no answer set, every message box is answered with its first button.
        UiTest.Answer = Nothing
        Dim sTitle As String = ""
        UiTest.Run(Sub()
                       Dim mdi = BraveDor.My.MyProject.Forms.mdiTDSModul
                       ' Main does not return while the main window is open. This idle handler
                       ' takes the title once the login form shows, then closes the window so that
                       ' Main can end.
                       AddHandler Application.Idle, Sub()
                                                        ' The start ends by opening the login form.
                                                        If sTitle = "" AndAlso Application.OpenForms.Cast(Of Form).Any(Function(f) f.Name = "frmPasswordEingabe" AndAlso f.Visible AndAlso Not f.InvokeRequired) Then
                                                            sTitle = mdi.Text
                                                            mdi.Close()
                                                        End If
                                                    End Sub
                       modMain.Main()
                   End Sub)
        ' The title is checked only after the UI thread has ended.
        Assert.StartsWith("TDSModul  Hauptmenü", sTitle)
        ' It asked before creating the data folder, then wrote the ini with its defaults.
        Assert.Contains(UiTest.Messages, Function(m) m.Contains("existiert nicht!") AndAlso m.Contains(sDir))
        Dim sIni As String = Path.Combine(sDir, "TDSModul.ini")
        Assert.Equal("4800", IniFileUtils.ReadConfigString(sIni, "Schnittstelle", "Baudrate", "", False))
        ' The version written into the ini matches the program's assembly version.
        Assert.Equal(BraveDor.My.MyProject.Application.Info.Version.ToString, IniFileUtils.ReadVersion("TDSModul.ini"))
        ' No serial port exists on this machine, so opening COM0 fails and is reported.
        Assert.Contains(UiTest.Messages, Function(m) m.Contains("Comport 'COM0' existiert nicht!"))
        Assert.Contains(UiTest.Messages, Function(m) m.Contains("Bitte geben Sie ein Passwort"))
        ' The licence name comes out as "Basis" after this start.
        Assert.Equal("Basis", GetLizenzName())
    End Sub

End Class
