Imports BraveDor

''' <summary>
''' Einstellungen › Schnittstellen and Hilfe › Protokolldatei: the program's own files.
''' </summary>
Public Class SettingsTests

    <Fact>
    Public Sub PortSettingsAreWrittenToTheIni()
        ' The ini is written into this folder, so the folder must exist.
        Directory.CreateDirectory(PathUtils.GetProgramDataDir())
        UiTest.Run(Sub()
                       Dim mdi = BraveDor.My.MyProject.Forms.mdiTDSModul
                       mdi.Show()
                       ' The menu handler is called directly; it opens frmTransfer, which the next
                       ' lines use through its default instance.
                       mdi.mSchnittstellen_Click(Nothing, EventArgs.Empty)
                       Dim frm = BraveDor.My.MyProject.Forms.frmTransfer
                       Assert.True(frm.Visible)
                       ' The protocol and the baud rate are chosen by their captions, not by their
                       ' positions in the lists.
                       frm.cboProtokoll.SelectedIndex = frm.cboProtokoll.Items.Cast(Of Object).ToList.FindIndex(Function(o) o.ToString = "fix")
                       frm.Baudrate.SelectedItem = frm.Baudrate.Items.Cast(Of Object).First(Function(o) o.ToString = "9600")
                       frm.chkBluetooth.CheckState = CheckState.Checked
                       ' The OK handler is reached by name, and it writes the choices to the ini.
                       DeviceSession.Invoke(frm, "cmdTransferOK_Click", Nothing, EventArgs.Empty)
                       ' The next start reads the ticked Bluetooth setting back.
                       modMain.TDSModul.Bluetooth = False
                       GetType(modMain).GetMethod("gReadIniDatei", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, Nothing)
                       Assert.True(modMain.TDSModul.Bluetooth)
                       ' The flag is cleared again, so that the cancel case starts from False.
                       modMain.TDSModul.Bluetooth = False
                       ' Cancel keeps the setting the window opened with.
                       mdi.mSchnittstellen_Click(Nothing, EventArgs.Empty)
                       BraveDor.My.MyProject.Forms.frmTransfer.chkBluetooth.CheckState = CheckState.Checked
                       DeviceSession.Invoke(BraveDor.My.MyProject.Forms.frmTransfer, "cmdTransferCancel_Click", Nothing, EventArgs.Empty)
                       ' The ticked box was dropped by Cancel, so the flag keeps the False it had
                       ' when the window opened.
                       Assert.False(modMain.TDSModul.Bluetooth)
                   End Sub)
        Dim sIni As String = IniFileUtils.GetIniFileName("TDSModul.ini")
        ' The ini is read once the UI thread has ended, and it holds the 9600 chosen above.
        Assert.Equal("9600", IniFileUtils.ReadConfigString(sIni, "Schnittstelle", "Baudrate", "", False))
        ' The defaults are written back, because other tests expect "4800" and no Bluetooth.
        IniFileUtils.WriteConfigString(sIni, "Schnittstelle", "Bluetooth", "Falsch")
        IniFileUtils.WriteConfigString(sIni, "Schnittstelle", "Baudrate", "4800")
    End Sub

    <Fact>
    Public Sub ProtocolLogShowsTheStartAndCanBeDeleted()
        Directory.CreateDirectory(PathUtils.GetProgramDataDir())
        Dim sLog As String = Path.Combine(IniFileUtils.GetConfigFilePath(), "TDSModul.log")
        UiTest.Run(Sub()
                       Dim mdi = BraveDor.My.MyProject.Forms.mdiTDSModul
                       mdi.Show()
                       ' The flag is set only for this menu command and set back to False at the
                       ' end, so later tests see it cleared.
                       modMain.TDSModul.Voll = True
                       mdi.mProtokolldatei_Click(Nothing, EventArgs.Empty)
                       Dim frm = BraveDor.My.MyProject.Forms.frmLogdatei
                       ' List1 is private to the form, so it is read by reflection.
                       Dim lst = UiTest.Member(Of ListBox)(frm, "List1")
                       Assert.Contains(lst.Items.Cast(Of String), Function(l) l.Contains("gestartet"))
                       ' The delete button asks for confirmation. This picks the Yes button
                       ' whether its caption is English or German.
                       UiTest.Answer = Function(sText, buttons) buttons.First(Function(b) b.Contains("Yes") OrElse b.Contains("Ja"))
                       frm.cmdRead.PerformClick()
                       ' Clearing the answer makes later message boxes get their first button
                       ' again.
                       UiTest.Answer = Nothing
                       Assert.Equal(0, lst.Items.Count)
                       modMain.TDSModul.Voll = False
                   End Sub)
        ' Deleting also removed the log file from disk, not only the lines shown in the list.
        Assert.False(File.Exists(sLog))
    End Sub

End Class
