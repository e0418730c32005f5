Imports System.Reflection
Imports BraveDor
Imports Microsoft.VisualBasic.Compatibility

''' <summary>
''' The rules the jobs rest on: settings, edited values, sorting, column clicks, identification, logging.
''' </summary>
Public Class RuleTests

    <Fact>
    Public Sub StartReadsTheIniAndWritesMissingDefaultsOnlyWhereAsked()
        ' The program data folder must exist before the ini file in it can be written.
        Directory.CreateDirectory(PathUtils.GetProgramDataDir())
        Dim sIni As String = IniFileUtils.GetIniFileName("TDSModul.ini")
        ' Sections and keys are found whatever their case; blanks around "=" do not count.
        File.WriteAllText(sIni, "[schnittstelle]" & vbCrLf & "WECKNULLEN = 120" & vbCrLf)
        ' gReadIniDatei is a private static member of modMain, so it is found by reflection and
        ' invoked with no target, on the UI thread UiTest.Run provides.
        UiTest.Run(Sub() GetType(modMain).GetMethod("gReadIniDatei", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, Nothing))
        ' The 120 comes from a lower-case section and an upper-case key with spaces around "=", so
        ' the lookup ignores case and those blanks.
        Assert.Equal(120, CInt(modMain.TDSModul.Wecknullen))
        ' Baudrate was not in the file, so the "4800" read here is the default the start wrote
        ' back.
        Assert.Equal("4800", IniFileUtils.ReadConfigString(sIni, "Schnittstelle", "Baudrate", "", False))
        ' With False as the last argument, a missing key gives back the default passed in, and the
        ' next line checks that the key was not added to the file.
        Assert.Equal("VB6", IniFileUtils.ReadConfigString(sIni, "TDSModul", "Fehlt", "VB6", False))
        Assert.DoesNotContain("Fehlt", File.ReadAllText(sIni))
        ' Removes the ini so the value written here does not reach other tests.
        File.Delete(sIni)
    End Sub

    <Fact>
    Public Sub CheckedValueIsTakenAsChangedValueAndShownInItsControl()
        ' The index of the "ztest" entry in TDS.DEL; every SetNewValue call below works on that
        ' same entry.
        Dim i As Short = GetArrayNumber("ztest")
        TDS.DEL(i).Description = "Test"
        UiTest.Run(Sub()
                       ' A list whose items carry ItemData is chosen by ItemData, others by position.
                       Dim cbo As New ComboBox()
                       ' Each item pairs a caption with ItemData, so "20" selects the item whose
                       ' ItemData is 20, at index 2.
                       cbo.Items.AddRange({New VB6.ListBoxItem("60 s", 60), New VB6.ListBoxItem("30 s", 30), New VB6.ListBoxItem("20 s", 20)})
                       ModMainUtils.SetNewValue(i, cbo, "20", True)
                       Assert.Equal(2, cbo.SelectedIndex)
                       Assert.Equal("20", TDS.DEL(i).ChangedValue)
                       Dim cboPlain As New ComboBox()
                       cboPlain.Items.AddRange({"aus", "ein"})
                       ' Plain strings carry no ItemData, so "1" is taken as a position and
                       ' selects "ein".
                       ModMainUtils.SetNewValue(i, cboPlain, "1", True)
                       Assert.Equal(1, cboPlain.SelectedIndex)
                       Dim chk As New CheckBox()
                       ' For a CheckBox, "1" means ticked.
                       ModMainUtils.SetNewValue(i, chk, "1")
                       Assert.True(chk.Checked)
                       Dim txt As New TextBox() With {.MaxLength = 4}
                       ' Four characters fit MaxLength 4, and the whole "4712" is kept as the
                       ' changed value.
                       ModMainUtils.SetNewValue(i, txt, "4712")
                       Assert.Equal("4712", TDS.DEL(i).ChangedValue)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ColumnSortComparesNumbersByValueAndDescendingReverses()
        Dim sorter As New ListViewColumnSort() With {.SortColumn = 1, .Order = SortOrder.Ascending}
        Dim a As New ListViewItem({"x", "9"}), b As New ListViewItem({"y", "10"})
        ' Compared as text, "9" would sort after "10". A negative result shows that the second
        ' column is compared as numbers.
        Assert.True(sorter.Compare(a, b) < 0)
        sorter.Order = SortOrder.Descending
        ' Descending turns the sign of the same comparison around.
        Assert.True(sorter.Compare(a, b) > 0)
        sorter.Order = SortOrder.None
        ' With no sort order, the pair compares as equal.
        Assert.Equal(0, sorter.Compare(a, b))
    End Sub

    <Fact>
    Public Sub ClickPositionGivesItsColumn()
        UiTest.Run(Sub()
                       ' Column A spans x 0 to 100 and column B spans 100 to 180. The form is
                       ' shown so that the list view has a handle and a layout.
                       Using frm As New Form(), lv As New ListView() With {.View = View.Details, .Width = 300}
                           lv.Columns.Add("A", 100)
                           lv.Columns.Add("B", 80)
                           lv.Items.Add(New ListViewItem({"1", "2"}))
                           frm.Controls.Add(lv)
                           frm.Show()
                           ' x 150 falls inside B, so the result is 1. x 250 lies past the last
                           ' column at 180, so the result is -1.
                           Assert.Equal(1, ListViewUtils.GetColumnIndex(lv, New System.Drawing.Point(150, 30)))
                           Assert.Equal(-1, ListViewUtils.GetColumnIndex(lv, New System.Drawing.Point(250, 30)))
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Public Sub IdentificationGivesTypeMakerAndFirmware()
        UiTest.Run(Sub()
                       ' A KM2 counts its firmware from 9.
                       ErmittleGeraeteTyp("/VALSARIXDKM2-V01.20" & vbCrLf, "/?23!")
                       Assert.Equal("KM2", TDS.Typ)
                       Assert.Equal("VALSARIX", TDS.Hersteller)
                       Assert.Equal("V01.20", TDS.Firmware)
                       ' "V01.20" is read as 1.2 and counted from 9, giving 10.2, compared to
                       ' three decimal places.
                       Assert.Equal(10.2F, FWVersion, 3)
                       ' The factory number follows "0.2.(" even where the identification line holds a ";".
                       ErmittleGeraeteTyp("/VALSARIXDTDS-V03.50;00000001" & vbCrLf & ChrW(2) & "0.2.(12345678;TDS)" & vbCrLf, "/?24!")
                       ' The result is the digits inside the "0.2.(" bracket up to its ";", not
                       ' the "00000001" after the ";" on the identification line.
                       Assert.Equal("12345678", TDS.Fabriknummer)
                   End Sub)
    End Sub

    <Fact>
    Public Sub LogfileIsWrittenIntoANewFolder()
        ' A new GUID folder does not exist yet, so WriteLogfile has to create it.
        Dim sFile As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N"), "TDSInstall.log")
        MyLogging.WriteLogfile(sFile, "Installation")
        ' Only the end of the entry is checked: a tab, the text and a line break. Whatever comes
        ' before the tab is not checked.
        Assert.EndsWith(vbTab & "Installation" & vbCrLf, File.ReadAllText(sFile))
    End Sub

End Class
