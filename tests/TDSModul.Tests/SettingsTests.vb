Imports BraveDor

''' <summary>
''' Einstellungen › Schnittstellen: the port settings go into TDSModul.ini.
''' </summary>
Public Class SettingsTests

    <Fact>
    Public Sub PortSettingsAreWrittenToTheIni()
        Directory.CreateDirectory(PathUtils.GetProgramDataDir())
        UiTest.Run(Sub()
                       Dim mdi = BraveDor.My.MyProject.Forms.mdiTDSModul
                       mdi.Show()
                       mdi.mSchnittstellen_Click(Nothing, EventArgs.Empty)
                       Dim frm = BraveDor.My.MyProject.Forms.frmTransfer
                       Assert.True(frm.Visible)
                       frm.cboProtokoll.SelectedIndex = frm.cboProtokoll.Items.Cast(Of Object).ToList.FindIndex(Function(o) o.ToString = "fix")
                       frm.Baudrate.SelectedItem = frm.Baudrate.Items.Cast(Of Object).First(Function(o) o.ToString = "9600")
                       DeviceSession.Invoke(frm, "cmdTransferOK_Click", Nothing, EventArgs.Empty)
                   End Sub)
        Dim sIni As String = IniFileUtils.GetIniFileName("TDSModul.ini")
        Assert.Equal("9600", IniFileUtils.ReadConfigString(sIni, "Schnittstelle", "Baudrate", "", False))
        IniFileUtils.WriteConfigString(sIni, "Schnittstelle", "Baudrate", "4800")
    End Sub

End Class
