Imports BraveDor

''' <summary>
''' The program's own protocol code against the device stand-in over TCP.
''' </summary>
Public Class DeviceTests

    ''' <summary>
    ''' Reads every parameter and checks the identification values. It then edits zaa through the
    ''' list's own edit handler and writes it. Only the second ReadAll proves that the device stored
    ''' 4712, because before it only the program's list held the new value.
    ''' </summary>
    <Fact>
    Public Sub AllParametersAreReadAndAChangedValueIsWrittenAndReadBack()
        ' Cleared first so that messages from earlier tests cannot satisfy or disturb the checks
        ' of this one.
        UiTest.Messages.Clear()
        ' The session is disposed when the Using block ends, and AssertNoCommandFailed is called
        ' only after that, outside the block.
        Using dev As New DeviceSession("TDS", "03.50")
            UiTest.Run(Sub()
                           ' 333333 is the code the tests treat as valid;
                           ' WrongPasswordGivesNoRightsAndTheWriteIsRefused signs on with 999999
                           ' and gets level 0 in adg instead.
                           dev.Connect("333333")
                           Dim mdi = BraveDor.My.MyProject.Forms.mdiTDSModul
                           ' Fills TDS.DEL from the device, and GetDelValue looks its values up
                           ' there, so every GetDelValue check below depends on this call.
                           DeviceSession.ReadAll()
                           Assert.Equal("TDS", TDS.Typ)
                           Assert.Equal("VALSARIX", TDS.Hersteller)
                           ' The status label joins the type and firmware given to the
                           ' DeviceSession constructor, so "TDS" and "03.50" become "TDS-V03.50".
                           Assert.Equal("TDS-V03.50", UiTest.Member(Of ToolStripStatusLabel)(mdi, "tsslSoftware").Text)
                           ' 4711 is the value zaa starts with on the device; several later tests
                           ' start from the same value.
                           Assert.Equal("4711", GetDelValue("zaa"))

                           ' The user edits the value in the list and writes it to the device.
                           Dim frm = BraveDor.My.MyProject.Forms.frmParameter
                           Dim lv = UiTest.Member(Of ListView)(frm, "lvParams")
                           ' SubItems(1) holds the parameter name; First throws if no row named
                           ' zaa is listed, which fails the test at this point.
                           Dim item = lv.Items.Cast(Of ListViewItem).First(Function(it) it.SubItems(1).Text = "zaa")
                           ' Focused before the edit so that the list is in the state a mouse edit
                           ' would leave it in.
                           item.Focused = True
                           ' LabelEditEventArgs carries the item index and the new text, as the
                           ' list raises it after an edit; the handler takes 4712 into the
                           ' program's copy.
                           DeviceSession.Invoke(frm, "ListView1_AfterLabelEdit", lv, New LabelEditEventArgs(item.Index, "4712"))
                           DeviceSession.Invoke(frm, "cmdWrite_Click", Nothing, EventArgs.Empty)
                           ' Waits until the write command has finished; otherwise the following
                           ' ReadAll could run while the write is still pending.
                           DeviceSession.WaitDone()
                           DeviceSession.ReadAll()
                           ' 4712 here means the value made the round trip: list, write, device,
                           ' fresh read.
                           Assert.Equal("4712", GetDelValue("zaa"))
                       End Sub)
        End Using
        ' Checked after the session has closed, so it covers every command of the test, including
        ' the write.
        DeviceSession.AssertNoCommandFailed()
    End Sub

    ''' <summary>
    ''' Opens the clock window, compares its text with the device's zhaa value, then writes a new
    ''' date and time with a time zone.
    ''' </summary>
    <Fact>
    Public Sub DateTimeShowsTheDeviceClockAndWritesANewOne()
        UiTest.Messages.Clear()
        Using dev As New DeviceSession("TDS", "03.50")
            UiTest.Run(Sub()
                           dev.Connect("333333")
                           Dim mdi = BraveDor.My.MyProject.Forms.mdiTDSModul
                           ' This handler is called directly; others are reached through
                           ' DeviceSession.Invoke by name.
                           mdi.mDateTime_Click(Nothing, EventArgs.Empty)
                           DeviceSession.WaitDone()
                           Dim frm = BraveDor.My.MyProject.Forms.frmDateTime
                           Assert.True(frm.Visible)
                           ' The expected text is built with the program's own ParamUtils.getDate
                           ' in its "lang" form, so the test does not fix a date format of its
                           ' own.
                           Assert.Equal(ParamUtils.getDate(GetDelValue("zhaa"), "lang"), frm.txtGeraetZeit.Text)

                           ' A new clock: 1 March 2030, 10:20:30 in MEZ (UTC + 1h) is 09:20:30 UTC.
                           frm._dtpDatum_1.Value = New Date(2030, 3, 1)
                           frm._dtpUhrzeit_1.Value = New Date(2030, 3, 1, 10, 20, 30)
                           ' Index 1 of the second zone box is the zone named in the comment
                           ' above; the conversion to UTC depends on this choice.
                           frm.cboZeitzone(1).SelectedIndex = 1
                           DeviceSession.Invoke(frm, "cmdWrite_Click", Nothing, EventArgs.Empty)
                           DeviceSession.WaitDone()
                           ' Traced from the values set above: year 2030 gives 30, then month 03,
                           ' day 01, and the hour 10 minus one hour of offset gives 09, so the
                           ' value starts with 30030109.
                           Assert.StartsWith("30030109", GetDelValue("zhaa"))
                           ' The offset itself is kept at the end of the value, as +01.
                           Assert.EndsWith("+01", GetDelValue("zhaa"))
                       End Sub)
        End Using
        DeviceSession.AssertNoCommandFailed()
    End Sub

    ''' <summary>
    ''' Sends a free telegram in expert mode and checks the answer text. A second send with an
    ''' expectation the reply does not meet must produce the non-answering message.
    ''' </summary>
    <Fact>
    Public Sub FreeTelegramShowsTheAnswerAndAWrongExpectationIsReported()
        Using dev As New DeviceSession("TDS", "03.50")
            UiTest.Run(Sub()
                           dev.Connect("333333")
                           ' Expert mode is set for this test and set back to False at its end.
                           modMain.TDSModul.MenuExperte = True
                           Dim mdi = BraveDor.My.MyProject.Forms.mdiTDSModul
                           mdi.Sonderbefehle_Click(Nothing, EventArgs.Empty)
                           Dim frm = BraveDor.My.MyProject.Forms.frmSonderbefehl
                           ' With Check1 on, the reply is shown without being compared, and it
                           ' must contain abc(123456).
                           frm.Check1.Checked = True
                           frm.cmdSend.PerformClick()
                           Assert.Contains("abc(123456)", frm.txtAntwort.Text)

                           ' Cleared here so that only the report of the second send is checked.
                           UiTest.Messages.Clear()
                           frm.Check1.Checked = False
                           ' With Check1 off, the reply is compared against the expectation
                           ' entered in these two boxes. The device's answer does not meet it, so
                           ' the program reports that the device does not answer.
                           frm.txtSonderbefehlAntwort.Text = "<06>"
                           frm.erwartet2b.Text = "300"
                           frm.cmdSend.PerformClick()
                           Assert.Contains(UiTest.Messages, Function(m) m.Contains("antwortet nicht"))
                           modMain.TDSModul.MenuExperte = False
                       End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' Runs the same system command three times with different answers to the password prompt, and
    ''' checks the message each answer leads to.
    ''' </summary>
    <Fact>
    Public Sub SystemCommandAsksForThePasswordAndRunsOnlyWithTheRightOne()
        Using dev As New DeviceSession("TDS", "03.50")
            UiTest.Run(Sub()
                           dev.Connect("333333")
                           Dim mdi = BraveDor.My.MyProject.Forms.mdiTDSModul
                           mdi.mnuSystembefehle_Click(Nothing, EventArgs.Empty)
                           DeviceSession.WaitDone()
                           Dim frm = BraveDor.My.MyProject.Forms.frmSonderCommand
                           ' Nothing stands for a cancelled prompt, 999999 for a wrong code and
                           ' 333333 for the code the session was opened with.
                           For Each sAnswer As String In {Nothing, "999999", "333333"}
                               UiTest.Messages.Clear()
                               ' The prompt takes its answer from here instead of waiting for
                               ' input.
                               UiTest.PasswordAnswer = sAnswer
                               DeviceSession.Invoke(frm, "Command1_Click", Nothing, EventArgs.Empty)
                               DeviceSession.WaitDone()
                               ' Maps each answer to its message: cancelled gives "abgebrochen",
                               ' 999999 gives "Passwort ist falsch", and any other answer, here
                               ' only 333333, gives "erfolgreich ausgeführt".
                               Dim sExpected As String = If(sAnswer Is Nothing, "abgebrochen", If(sAnswer = "999999", "Passwort ist falsch", "erfolgreich ausgeführt"))
                               Assert.Contains(UiTest.Messages, Function(m) m.Contains(sExpected))
                           Next
                           ' Reset so that a prompt in a later test does not receive an answer
                           ' left from this one.
                           UiTest.PasswordAnswer = Nothing
                       End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' Signs on with a wrong code, checks that no rights are granted, and shows that a write
    ''' attempt leaves the device's value unchanged.
    ''' </summary>
    <Fact>
    Public Sub WrongPasswordGivesNoRightsAndTheWriteIsRefused()
        UiTest.Messages.Clear()
        Using dev As New DeviceSession("TDS", "03.50")
            UiTest.Run(Sub()
                           ' 999999 is the code the device does not accept as the valid one.
                           dev.Connect("999999")
                           Dim mdi = BraveDor.My.MyProject.Forms.mdiTDSModul
                           DeviceSession.ReadAll()
                           ' Level 0 in adg is the result of the wrong code; a correct new code
                           ' gives 7 in ChangedAccessCodeIsTheOneTheDeviceTakesNext.
                           Assert.Equal("0", GetDelValue("adg"))
                           Assert.False(GetRechte("PAR"))
                           ' The change is put straight into the DEL entry found through
                           ' GetArrayNumber, bypassing any form, so that only the write path is
                           ' tested.
                           TDS.DEL(GetArrayNumber("zaa")).ChangedValue = "4712"
                           mdi.mWriteAllParameter_Click()
                           DeviceSession.WaitDone()
                           ' Still 4711, so the device did not take the value.
                           Assert.Equal("4711", GetDelValue("zaa"))
                       End Sub)
        End Using
        ' Checked after the session has closed; the program reports that the write command was not
        ' accepted.
        Assert.Contains(UiTest.Messages, Function(m) m.Contains("Schreibkommando nicht akzeptiert"))
    End Sub

    ''' <summary>
    ''' Reads a logbook and sorts it by a column, then reads the eLog, the archive and a telegram on
    ''' the following tabs. It saves the telegram to a file and ends the program, all in one
    ''' session.
    ''' </summary>
    <Fact>
    Public Sub LogbooksArchiveAndATelegramAreReadOneAfterTheOtherSortedSavedAndTheProgramEnds()
        Using dev As New DeviceSession("TDS", "03.50")
            UiTest.Run(Sub()
                           dev.Connect("333333")
                           Dim mdi = BraveDor.My.MyProject.Forms.mdiTDSModul
                           mdi.mnuReadData_Click(Nothing, EventArgs.Empty)
                           DeviceSession.WaitDone()
                           Dim frm = BraveDor.My.MyProject.Forms.frmLogs
                           ' Tab 0 is the first logbook, and cmdReadLog reads whichever tab is
                           ' selected.
                           frm.Tab1.SelectedIndex = 0
                           frm.cmdReadLog.PerformClick()
                           Dim lv = frm.lvLog_0
                           Assert.Equal(2, lv.Items.Count)
                           ' A function rather than a stored array, because sorting reorders the
                           ' items and each call must see the current order of column 5.
                           Dim Texts = Function() lv.Items.Cast(Of ListViewItem).Select(Function(it) it.SubItems(5).Text).ToArray
                           ' The first click on column 1 sorts in one direction, and the second
                           ' click in the other.
                           DeviceSession.Invoke(frm, "ListViewColumnClick", lv, New ColumnClickEventArgs(1))
                           ' Both sides have leading semicolons trimmed, so a separator prefix in
                           ' the text does not affect the comparison of the order.
                           Assert.Equal({";Netzspannung ausgefallen", ";Netzspannung wiedergekehrt"}.Select(Function(t) t.TrimStart(";"c)), Texts().Select(Function(t) t.TrimStart(";"c)))
                           DeviceSession.Invoke(frm, "ListViewColumnClick", lv, New ColumnClickEventArgs(1))
                           Assert.Equal("Netzspannung wiedergekehrt", Texts()(0).TrimStart(";"c))
                           ' The header text gains " ▼" to show the direction after the second
                           ' click.
                           Assert.EndsWith(" ▼", lv.Columns(1).Text)

                           ' The windows are usable again after each read: the eLog, the archive of the
                           ' default date range and another telegram follow in the same session.
                           For Each iTab As Integer In {1, 2, 3}
                               ' Both the read button and the main window must be enabled again
                               ' before the next tab is read; the tab number in the message tells
                               ' which step left them disabled.
                               Assert.True(frm.cmdReadLog.Enabled AndAlso mdi.Enabled, "Lesen usable before tab " & iTab)
                               frm.Tab1.SelectedIndex = iTab
                               ' The telegram tab needs a telegram chosen first; entry 5 of
                               ' cbTelegramme is the one whose answer is checked below.
                               If iTab = 3 Then frm.cbTelegramme.SelectedIndex = 5
                               frm.cmdReadLog.PerformClick()
                           Next
                           ' Two eLog entries and three archive entries in the default date range,
                           ' as read from the device.
                           Assert.Equal(2, frm.lvLog_1.Items.Count)
                           Assert.Equal(3, frm.lvLog_2.Items.Count)
                           Assert.Contains("0.2.(123456;TDS)", frm._txtOrigTel_3.Text)

                           ' A unique temp name, so that the saved text cannot be an older file
                           ' left from an earlier run.
                           Dim sFile As String = Path.Combine(Path.GetTempPath(), "Telegramm_" & Guid.NewGuid.ToString("N") & ".txt")
                           ' Dialogs are matched by title; this one answers the save dialog by
                           ' choosing sFile.
                           UiTest.Dialogs("Datei speichern?") = Sub(f) UiTest.ChooseFile(f, sFile)
                           frm.cmdSave.PerformClick()
                           ' Cleared right away so that a later dialog with the same title is not
                           ' answered by this handler.
                           UiTest.Dialogs.Clear()
                           Assert.Contains("0.2.(123456;TDS)", File.ReadAllText(sFile))
                           mdi.mBeenden_Click(Nothing, EventArgs.Empty)
                           ' After Beenden the main window must be disposed; the collected
                           ' messages are shown if it is not.
                           Assert.True(mdi.IsDisposed, String.Join(" | ", UiTest.Messages))
                       End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' Prints the parameter report to a PDF without opening it, then builds the HTML preview from
    ''' the same template and saved readout.
    ''' </summary>
    <Fact>
    Public Sub ParameterReportIsWrittenAsPdfAndBuiltForThePreview()
        UiTest.Messages.Clear()
        Using dev As New DeviceSession("TDS", "03.50")
            UiTest.Run(Sub()
                           dev.Connect("333333")
                           DeviceSession.ReadAll()
                           Dim frm = BraveDor.My.MyProject.Forms.frmParameter
                           Dim sOut As String = modMain.TDSModul.VerzeichnisPDFAusgabe
                           ' Old PDFs are deleted first, so that exactly one file in the folder
                           ' afterwards means the print wrote one.
                           For Each f As String In Directory.GetFiles(sOut, "*.pdf")
                               File.Delete(f)
                           Next
                           ' Both settings are strings; ReportAutoSave is set back to "0" at the
                           ' end of the test.
                           modMain.TDSModul.ReportAutoSave = "1"
                           modMain.TDSModul.OpenPdf = "0"
                           DeviceSession.Invoke(frm, "cmdDrucken_Click", Nothing, EventArgs.Empty)
                           ' The messages are attached so that a missing file shows what the
                           ' program reported instead.
                           Assert.True(Directory.GetFiles(sOut, "*.pdf").Length = 1, String.Join(" | ", UiTest.Messages))
                           Dim sPdf As String = Directory.GetFiles(sOut, "*.pdf").Single
                           ' Read as Windows-1252 so that each byte maps to one character and
                           ' plain text in the PDF, such as "(zaa)", can be searched.
                           Dim sText As String = File.ReadAllText(sPdf, System.Text.Encoding.GetEncoding("Windows-1252"))
                           Assert.StartsWith("%PDF", sText)
                           Assert.Contains("(zaa)", sText)
                           Assert.Contains("(4711)", sText)

                           ' The preview path, with the file names as frmParameter builds them.
                           Dim sHtml As String = htmlExport.CreatePDFReport_Preview(modMain.TDSModul.VerzeichnisVorlagen & "\Parameter.xml", "K930-TDS_K945-MCO_G964-KM2", modMain.TDSModul.VerzeichnisParameter & "\Temp.par", "TDS")
                           Assert.Contains("<td>4711</td>", sHtml)
                           modMain.TDSModul.ReportAutoSave = "0"
                       End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' Opens the communication log and checks that a sign-on reply and a sent command appear in the
    ''' trace, and that closing the window removes the trace hook.
    ''' </summary>
    <Fact>
    Public Sub CommunicationWindowShowsTheTracedTelegrams()
        Using dev As New DeviceSession("TDS", "03.50")
            UiTest.Run(Sub()
                           dev.Connect("333333")
                           Dim mdi = BraveDor.My.MyProject.Forms.mdiTDSModul
                           DeviceSession.Invoke(mdi, "tsmiCommLog_Click", Nothing, EventArgs.Empty)
                           ' The filter on InvokeRequired picks the instance owned by the current
                           ' thread; Single fails if there is not exactly one.
                           Dim log = Application.OpenForms.OfType(Of frmCommLog).Single(Function(f) Not f.InvokeRequired)
                           DeviceSession.ReadAll()
                           ' Polled with WaitFor, since the trace lines arrive while the read
                           ' runs. An RX line must carry the identification string the device
                           ' sends.
                           Assert.True(UiTest.WaitFor(Function() log.lstTrace.Items.Cast(Of String).Any(Function(l) l.Contains(vbTab & "RX" & vbTab) AndAlso l.Contains("/VALSARIXDTDS-V03.50"))))
                           ' A TX line containing 21! shows that outgoing telegrams are traced as
                           ' well.
                           Assert.Contains(log.lstTrace.Items.Cast(Of String), Function(l) l.Contains(vbTab & "TX" & vbTab) AndAlso l.Contains("21!"))
                           ' Closing it detaches the sinks.
                           log.Close()
                           ' Null after Close, so the client no longer writes to a closed window.
                           Assert.Null(ModEther.FTCPClient.FCBTrace)
                       End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' Opens the power supply window and expects the remaining capacity the device reports, 85.
    ''' </summary>
    <Fact>
    Public Sub PowerSupplyShowsTheBatteryStateOfTheDevice()
        Using dev As New DeviceSession("TDS", "03.50")
            UiTest.Run(Sub()
                           dev.Connect("333333")
                           BraveDor.My.MyProject.Forms.mdiTDSModul.Stromversorgung_Click(Nothing, EventArgs.Empty)
                           DeviceSession.WaitDone()
                           Assert.Equal("85", BraveDor.My.MyProject.Forms.frmBatterie.txtRestkapazität.Text)
                       End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' Signs on as a KM2 and opens the current values and the window of attached devices, which
    ''' must show the device's baud rate.
    ''' </summary>
    <Fact>
    Public Sub KM2CurrentValuesAndAttachedDevicesOpenWithItsValues()
        Using dev As New DeviceSession("KM2", "01.20")
            UiTest.Run(Sub()
                           dev.Connect("333333")
                           Dim mdi = BraveDor.My.MyProject.Forms.mdiTDSModul
                           DeviceSession.ReadAll()
                           Assert.Equal("KM2", TDS.Typ)
                           ' The KM2 device menu must be available once ReadAll has set the type
                           ' to KM2.
                           Assert.True(mdi.mnuKM2Geraete.Available)
                           mdi.mAktuelleWerte_Click(Nothing, EventArgs.Empty)
                           DeviceSession.WaitDone()
                           Assert.True(BraveDor.My.MyProject.Forms.frmLatestValues.Visible)
                           mdi.mnuKM2Geraete_Click(Nothing, EventArgs.Empty)
                           DeviceSession.WaitDone()
                           Dim frm = BraveDor.My.MyProject.Forms.frmKM2Geraete
                           Assert.True(frm.Visible)
                           ' The baud list holds the rates as texts: the device's rate is shown.
                           Assert.Equal("300", frm._cbbaudGer_0.Text)
                       End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' Signs on as an MC2, reads the protocol shown for COM1, sets a time window for an analog
    ''' modem and a new COM2 protocol, writes them, and reopens the form.
    ''' </summary>
    <Fact>
    Public Sub InterfacesShowTheDevicesRateAndATimeWindowIsWrittenAndReadBack()
        UiTest.Messages.Clear()
        Using dev As New DeviceSession("MC2", "04.80")
            UiTest.Run(Sub()
                           dev.Connect("333333")
                           Dim mdi = BraveDor.My.MyProject.Forms.mdiTDSModul
                           DeviceSession.ReadAll()
                           mdi.mDfuTDS_Click(Nothing, EventArgs.Empty)
                           DeviceSession.WaitDone()
                           Dim frm = BraveDor.My.MyProject.Forms.frmDFU
                           ' The device's 300 baud on COM1 is shown as the variable protocol.
                           Assert.Equal("Variabel", UiTest.Member(Of ComboBox())(frm, "cboProtokoll")(0).Text)

                           ' An analog modem, reachable 30 minutes on Saturdays from 10:15.
                           frm.cboSchnittstellentyp.SelectedIndex = 1
                           ' Fills the time window dialog as it opens and confirms it with its OK
                           ' button; the test continues once PerformClick on cmdZeitfenster
                           ' returns.
                           UiTest.Dialogs("frmZeitfenster") = Sub(f)
                                                                  Dim dlg = DirectCast(f, frmZeitfenster)
                                                                  dlg.udDauer.Value = 30
                                                                  Dim days = UiTest.Member(Of CheckBox())(dlg, "chkTag")
                                                                  For i As Integer = 0 To 6
                                                                      ' Only index 5 is checked, the Saturday from the
                                                                      ' comment above; the other six days are cleared.
                                                                      days(i).Checked = (i = 5)
                                                                  Next
                                                                  dlg.udZeitfensterHH.Value = 10
                                                                  dlg.udZeitfensterMIN.Value = 15
                                                                  dlg.cmdOk.PerformClick()
                                                              End Sub
                           frm.cmdZeitfenster.PerformClick()
                           ' Cleared so that no later dialog with this title is filled the same
                           ' way.
                           UiTest.Dialogs.Clear()
                           ' COM2 to M-Bus, stored as 2; the form opens again with it.
                           frm._cboProtokoll_1.SelectedIndex = 1
                           DeviceSession.Invoke(frm, "cmdWriteImpulswerte_Click", Nothing, EventArgs.Empty)
                           DeviceSession.WaitDone()
                           DeviceSession.ReadAll()
                           ' This value holds the written window of 30 minutes, Saturday and 10:15
                           ' in the form the device stores it, read back after a fresh ReadAll.
                           Assert.Equal("030032001015", GetDelValue("zbaj"))
                           Assert.Equal("2", GetDelValue("zbbb"))
                           frm.Close()
                           ' A disposed form shows that Close was not held back by a check of the
                           ' form.
                           Assert.True(frm.IsDisposed, String.Join(" | ", UiTest.Messages))
                           mdi.mDfuTDS_Click(Nothing, EventArgs.Empty)
                           DeviceSession.WaitDone()
                           ' Reopening shows M-Bus, taken from the value 2 read back above.
                           Assert.Equal("M-Bus", BraveDor.My.MyProject.Forms.frmDFU._cboProtokoll_1.Text)
                       End Sub)
        End Using
        DeviceSession.AssertNoCommandFailed()
    End Sub

    ''' <summary>
    ''' Opens the K correction as a KMU-C, selects AGA8, checks the range note for this device, and
    ''' checks that the gas components add up exactly.
    ''' </summary>
    <Fact>
    Public Sub KCorrectionOffersAga8WithTheDevicesRangeSetting()
        UiTest.Messages.Clear()
        Using dev As New DeviceSession("KMU-C", "07.10")
            UiTest.Run(Sub()
                           dev.Connect("333333")
                           DeviceSession.ReadAll()
                           DeviceSession.Invoke(BraveDor.My.MyProject.Forms.mdiTDSModul, "mnuKKorrektur_Click", Nothing, EventArgs.Empty)
                           DeviceSession.WaitDone()
                           Dim frm = BraveDor.My.MyProject.Forms.frmK_Korrektur
                           ' Index 4 of the calculation box is AGA8; its panel appears only with
                           ' this choice.
                           frm.cboKBerechnung.SelectedIndex = 4
                           Assert.True(frm.pnlAGA8.Visible)
                           ' zjiv 0: the standard AGA8 range, so no extended-range note.
                           Assert.False(frm.lblAGA8_Erweitert.Visible)
                           ' The sum keeps six decimals: 33,333333 + 33,333333 + 33,333334 make 100.
                           Dim txt = UiTest.Member(Of TextBox())(frm, "txtGaskomponente")
                           ' Starts at 1, so the box at index 0 is left as it is.
                           For i = 1 To txt.Length - 1
                               ' Boxes 1 and 2 get 33,333333, box 3 gets 33,333334 and every box
                               ' after that gets 0, with a comma as decimal separator.
                               txt(i).Text = If(i > 3, "0,000000", If(i = 3, "33,333334", "33,333333"))
                           Next
                           ' Called by name with no arguments; the total is written to
                           ' tbGasGesamt.
                           DeviceSession.Invoke(frm, "BerechneSummeGaskomponenten")
                           Assert.Equal("100,000000", frm.tbGasGesamt.Text)
                       End Sub)
        End Using
        ' Only messages starting with "EXCEPTION" fail the test here.
        Assert.DoesNotContain(UiTest.Messages, Function(m) m.StartsWith("EXCEPTION"))
    End Sub

    ''' <summary>
    ''' Each case signs on as the given device type, opens one form through its menu handler, and
    ''' closes it again. The DFU and Eingänge forms get extra checks.
    ''' </summary>
    <Theory>
    <InlineData("TDS", "03.50", "mImpulswerteE_Click", "frmEingaenge")>
    <InlineData("TDS", "03.50", "mImpulswerteA_Click", "frmAusgaenge")>
    <InlineData("TDS", "03.50", "mEinstellungen_Click", "frmEinstellungen")>
    <InlineData("TDS", "03.50", "mDfuTDS_Click", "frmDFU")>
    <InlineData("MC2", "04.80", "mnuConvertPar_Click", "frmConvertPar")>
    <InlineData("MC2", "04.80", "mAktuelleWerte_Click", "frmTCValues")>
    Public Sub DeviceFormOpensWithTheDevicesValues(ByVal sTyp As String, ByVal sFirmware As String, ByVal sMenu As String, ByVal sForm As String)
        UiTest.Messages.Clear()
        Using dev As New DeviceSession(sTyp, sFirmware)
            UiTest.Run(Sub()
                           dev.Connect("333333")
                           Dim mdi = BraveDor.My.MyProject.Forms.mdiTDSModul
                           DeviceSession.ReadAll()
                           DeviceSession.Invoke(mdi, sMenu, Nothing, EventArgs.Empty)
                           DeviceSession.WaitDone()
                           ' Polled until a visible form of that name owned by the current thread
                           ' exists; the form name is the failure message.
                           Assert.True(UiTest.WaitFor(Function() Application.OpenForms.Cast(Of Form).Any(Function(f) f.Name = sForm AndAlso f.Visible AndAlso Not f.InvokeRequired)), sForm)
                           ' The form's own checks accept the device's values, so it closes.
                           Dim frm = Application.OpenForms.Cast(Of Form).First(Function(f) f.Name = sForm AndAlso Not f.InvokeRequired)
                           If sForm = "frmEingaenge" Then
                               ' The device's impulse value 000.100 is the item "0,1"; a tab switch changes nothing.
                               Dim eing = DirectCast(frm, frmEingaenge)
                               Assert.Equal("0,1", eing._cboImpulswert_1.Text)
                               eing.SSTab1.SelectedIndex = 1
                               eing.SSTab1.SelectedIndex = 0
                               ' The counter of changes is still 0, so the tab switches changed
                               ' nothing.
                               Assert.Equal(0, GetAnzahlAenderungen())
                           ElseIf sForm = "frmDFU" Then
                               ' A TDS has no COM2 protocol (zbbb): a changed APN is written and nothing is refused.
                               Dim dfu = DirectCast(frm, frmDFU)
                               dfu.txtGPRSAPN.Text = "apn.example"
                               ' Written through the form's own write handler, then read back with
                               ' a fresh ReadAll.
                               DeviceSession.Invoke(dfu, "cmdWriteImpulswerte_Click", Nothing, EventArgs.Empty)
                               DeviceSession.WaitDone()
                               DeviceSession.ReadAll()
                               ' The APN is stored in zbama.
                               Assert.Equal("apn.example", GetDelValue("zbama"))
                           End If
                           frm.Close()
                           ' Disposed only if the form's checks let it close; the messages explain
                           ' a failure.
                           Assert.True(frm.IsDisposed, String.Join(" | ", UiTest.Messages))
                       End Sub)
        End Using
        Assert.DoesNotContain(UiTest.Messages, Function(m) m.StartsWith("EXCEPTION"))
        DeviceSession.AssertNoCommandFailed()
    End Sub

    ''' <summary>
    ''' Opens the readout saved by ReadAll as a file source and reads its values again from that
    ''' file.
    ''' </summary>
    <Fact>
    Public Sub SavedReadoutOpensAsFileSourceAndShowsItsValues()
        Using dev As New DeviceSession("TDS", "03.50")
            UiTest.Run(Sub()
                           dev.Connect("333333")
                           Dim mdi = BraveDor.My.MyProject.Forms.mdiTDSModul
                           DeviceSession.ReadAll()
                           ' Every full readout is kept as Temp.par; open it as Datenquelle › Datei.
                           Dim sPar As String = modMain.TDSModul.VerzeichnisParameter & "\Temp.par"
                           ' Clears the loaded data, so that the values below can only come from
                           ' the file.
                           DeleteData()
                           UiTest.Dialogs("Parametersatz laden") = Sub(f) UiTest.ChooseFile(f, sPar)
                           mdi.mQuelleDatei_Click(Nothing, EventArgs.Empty)
                           UiTest.Dialogs.Clear()
                           ' The file source menu entry is checked once the file has loaded.
                           Assert.True(mdi.mQuelleDatei.Checked)
                           Assert.Equal("TDS", TDS.Typ)
                           ' With the file as source, this reads from Temp.par instead of the
                           ' device, and zaa returns 4711 from it.
                           mdi.mReadAllParameter_Click()
                           Assert.Equal("4711", GetDelValue("zaa"))
                       End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' Prepares the calibration test and then ends it, each through its own form, and expects OK
    ''' for both.
    ''' </summary>
    <Fact>
    Public Sub CalibrationTestIsPreparedAndEndedOnTheIdentifiedMaker()
        UiTest.Messages.Clear()
        Using dev As New DeviceSession("TDS", "03.50")
            UiTest.Run(Sub()
                           dev.Connect("333333")
                           ' Set for this test and set back to False at its end.
                           modMain.TDSModul.RMAVertreter = True
                           Dim mdi = BraveDor.My.MyProject.Forms.mdiTDSModul
                           mdi.mnuMWSVorber_Click(Nothing, EventArgs.Empty)
                           DeviceSession.WaitDone()
                           Dim frm = BraveDor.My.MyProject.Forms.frmMWSVorbereiten
                           DeviceSession.Invoke(frm, "cmdStart_Click", Nothing, EventArgs.Empty)
                           ' Waits up to 60000 ms for the status to leave "in Arbeit..."; the
                           ' result is not checked here but by the assert on "OK" that follows.
                           UiTest.WaitFor(Function() frm.tMWSVorber_Status.Text <> "in Arbeit...", 60000)
                           Assert.Equal("VALSARIX", TDS.Hersteller)
                           Assert.Equal("OK", frm.tMWSVorber_Status.Text)

                           ' Ending the test restores the set saved before it.
                           mdi.mnuMWSPruefEnde_Click(Nothing, EventArgs.Empty)
                           DeviceSession.WaitDone()
                           Dim frmEnde = BraveDor.My.MyProject.Forms.frmMWSBeenden
                           DeviceSession.Invoke(frmEnde, "cmdStart_Click", Nothing, EventArgs.Empty)
                           ' Stops waiting at OK or at any status containing "nicht", so a failure
                           ' is reported at once instead of after the timeout.
                           UiTest.WaitFor(Function() frmEnde.tMWSEnde_Status.Text = "OK" OrElse frmEnde.tMWSEnde_Status.Text.Contains("nicht"), 60000)
                           Assert.Equal("OK", frmEnde.tMWSEnde_Status.Text)
                           modMain.TDSModul.RMAVertreter = False
                       End Sub)
        End Using
        ' Neither a "nicht korrekt" nor an "antwortet nicht" message may have appeared during the
        ' whole test.
        Assert.DoesNotContain(UiTest.Messages, Function(m) m.Contains("nicht korrekt") OrElse m.Contains("antwortet nicht"))
    End Sub

    ''' <summary>
    ''' Initialises the device with a new customer number over the link, checks that one more dated
    ''' parameter set was kept, and reads the new value back.
    ''' </summary>
    <Fact>
    Public Sub InitialisationOverTheLinkWritesTheChosenValuesAndKeepsADatedSet()
        UiTest.Messages.Clear()
        Using dev As New DeviceSession("TDS", "03.50")
            UiTest.Run(Sub()
                           dev.Connect("333333")
                           modMain.TDSModul.RMAVertreter = True
                           ' Counts .par files in the program data folder whose names contain
                           ' "_TDS_", leaving out those containing "vorEich".
                           Dim DatedSets = Function() Directory.GetFiles(PathUtils.GetProgramDataDir()).Count(Function(f) f.Contains("_TDS_") AndAlso f.EndsWith(".par") AndAlso Not f.Contains("vorEich"))
                           ' The count before the initialisation; exactly one more is expected
                           ' afterwards.
                           Dim iSets As Integer = DatedSets()
                           ' No parameter set: the device's own values are the base.
                           UiTest.Dialogs("Parametersatz laden") = Sub(f) DirectCast(f.CancelButton, Button).PerformClick()
                           BraveDor.My.MyProject.Forms.mdiTDSModul.mInit_Click(Nothing, EventArgs.Empty)
                           UiTest.Dialogs.Clear()
                           Dim frm = BraveDor.My.MyProject.Forms.frmInit
                           frm._ChkButton_0.Checked = True
                           frm.txtKundennummerVALSARIX.Text = "4713"
                           frm.cmdInit.PerformClick()
                           ' Waits up to 60000 ms for the success message, and lists every message
                           ' if it does not come.
                           Assert.True(UiTest.WaitFor(Function() UiTest.Messages.Any(Function(m) m.Contains("Initialisierung OK!")), 60000), String.Join(" | ", UiTest.Messages))
                           Assert.Equal(iSets + 1, DatedSets())
                           modMain.TDSModul.RMAVertreter = False
                           ' Switches the source back to the device, so that the following ReadAll
                           ' reads from the device.
                           BraveDor.My.MyProject.Forms.mdiTDSModul.mQuelleTDS_Click(Nothing, EventArgs.Empty)
                           DeviceSession.ReadAll()
                           ' The customer number typed above is what zaa reads back as.
                           Assert.Equal("4713", GetDelValue("zaa"))
                       End Sub)
        End Using
        DeviceSession.AssertNoCommandFailed()
    End Sub

    ''' <summary>
    ''' Writes a new access code through the password form and checks that the next sign-on uses it
    ''' and gets level 7.
    ''' </summary>
    <Fact>
    Public Sub ChangedAccessCodeIsTheOneTheDeviceTakesNext()
        UiTest.Messages.Clear()
        Using dev As New DeviceSession("TDS", "03.50")
            UiTest.Run(Sub()
                           dev.Connect("333333")
                           Dim mdi = BraveDor.My.MyProject.Forms.mdiTDSModul
                           DeviceSession.ReadAll()
                           mdi.mPasswords_Click(Nothing, EventArgs.Empty)
                           Dim frm = BraveDor.My.MyProject.Forms.frmPasswords
                           ' Entries 5 and 6 get the same new code.
                           frm.txtPassword(5).Text = "444444"
                           frm.txtPassword(6).Text = "444444"
                           frm.cmdWrite_Click(Nothing, EventArgs.Empty)
                           DeviceSession.WaitDone()
                           ' The program's own Password now holds the new code, which the next
                           ' sign-on uses.
                           Assert.Equal("444444", modMain.TDSModul.Password)
                           ' The next sign-on with the new code gets the manufacturer's level.
                           DeviceSession.ReadAll()
                           Assert.Equal("7", GetDelValue("adg"))
                       End Sub)
        End Using
        DeviceSession.AssertNoCommandFailed()
    End Sub

    ''' <summary>
    ''' Transfers changed copies of the saved readout to the device: one with another device type,
    ''' which must be refused, and one of the right type, which must arrive.
    ''' </summary>
    <Fact>
    Public Sub ParameterSetFromAFileIsTransferredToTheDevice()
        UiTest.Messages.Clear()
        Using dev As New DeviceSession("TDS", "03.50")
            UiTest.Run(Sub()
                           dev.Connect("333333")
                           Dim mdi = BraveDor.My.MyProject.Forms.mdiTDSModul
                           DeviceSession.ReadAll()
                           ' Parameter sets as saved before, with another customer number.
                           Dim enc = System.Text.Encoding.GetEncoding("Windows-1252")
                           ' Read in the same code page it is written back in, so the text
                           ' survives the round trip unchanged.
                           Dim sSaved As String = File.ReadAllText(modMain.TDSModul.VerzeichnisParameter & "\Temp.par", enc)
                           ' Writes the text to a new temp file, routes the transfer dialog to it
                           ' and starts the transfer from the menu handler.
                           Dim Transmit = Sub(sText As String)
                                              Dim sSet As String = Path.Combine(Path.GetTempPath(), "Satz_" & Guid.NewGuid.ToString("N") & ".par")
                                              File.WriteAllText(sSet, sText, enc)
                                              UiTest.Dialogs("Parametersatz übertragen") = Sub(f) UiTest.ChooseFile(f, sSet)
                                              mdi.mTransmitParameterSatz_Click(Nothing, EventArgs.Empty)
                                          End Sub
                           ' Any question about overwriting is answered with its Yes or Ja button;
                           ' any other question gets Nothing.
                           UiTest.Answer = Function(sText, buttons) If(sText.Contains("überschrieben"), buttons.First(Function(b) b.Contains("Yes") OrElse b.Contains("Ja")), Nothing)
                           ' One of another device type is refused and nothing is written.
                           Transmit(sSaved.Replace("/VALSARIXDTDS-V03.50", "/VALSARIXDMC2-V04.80").Replace("abb(G000/TDS)", "abb(G000/MC2)").Replace("zaa(4711)", "zaa(4798)"))
                           Assert.Contains(UiTest.Messages, Function(m) m.Contains("unterschiedlich"))
                           ' Switches the source back to the device and reads again, to show that
                           ' 4711 is still stored.
                           mdi.mQuelleTDS_Click(mdi.mQuelleTDS, EventArgs.Empty)
                           DeviceSession.ReadAll()
                           Assert.Equal("4711", GetDelValue("zaa"))

                           ' Only zaa differs this time, so the set matches the device and is
                           ' transferred.
                           Transmit(sSaved.Replace("zaa(4711)", "zaa(4799)"))
                           ' Waits up to 60000 ms for the transfer message, and lists every
                           ' message if it does not come.
                           Assert.True(UiTest.WaitFor(Function() UiTest.Messages.Any(Function(m) m.Contains("Parameter übertragen")), 60000), String.Join(" | ", UiTest.Messages))
                           UiTest.Dialogs.Clear()
                           ' Reset so that questions in later tests are not answered
                           ' automatically.
                           UiTest.Answer = Nothing
                           DeviceSession.WaitDone()
                           DeviceSession.ReadAll()
                           Assert.Equal("4799", GetDelValue("zaa"))
                       End Sub)
        End Using
    End Sub

End Class
