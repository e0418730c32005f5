Imports BraveDor

''' <summary>
''' DFÜ › Kundenliste: the customer list kept in the Mote folder.
''' </summary>
Public Class CustomerListTests

    ''' <summary>
    ''' Each call gives a fresh, empty folder named with a new GUID, so no test sees another test's
    ''' customer file; the program-data folder is created as well, as DeviceSession.Connect also
    ''' does before the forms run.
    ''' </summary>
    Private Shared Function NewListFolder() As String
        Dim sDir As String = Path.Combine(Path.GetTempPath(), "kunden_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(sDir)
        Directory.CreateDirectory(PathUtils.GetProgramDataDir())
        Return sDir
    End Function

    ''' <summary>
    ''' Fills the edit dialog with the given name and number and confirms it.
    ''' </summary>
    Private Shared Sub EnterCustomer(ByVal sName As String, ByVal sTelNr As String)
        ' This only registers the handler for FrmKunEdit, so the caller must call it before the
        ' click that opens the dialog. Every entry gets the device type TDS.
        UiTest.Dialogs("FrmKunEdit") = Sub(f)
                                           Dim dlg = DirectCast(f, FrmKunEdit)
                                           dlg.txtName.Text = sName
                                           dlg.txtTelNr.Text = sTelNr
                                           dlg.cboGer.SelectedItem = "TDS"
                                           dlg.cmdOK.PerformClick()
                                           ' A refused entry leaves the dialog open: cancel it.
                                           If dlg.Visible Then dlg.cmdCancel.PerformClick()
                                       End Sub
    End Sub

    <Fact>
    Public Sub CustomerIsAddedEditedSavedAndShownAgainAfterReopening()
        Dim sDir As String = NewListFolder()
        ' Clearing the messages lets the assertion after the first click find only the refusal
        ' caused by this test.
        UiTest.Messages.Clear()
        UiTest.Run(Sub()
                       Dim frm As New FrmKunden(sDir, "", 1000)
                       frm.Show()
                       ' An entry without a number is refused with the class's own message.
                       EnterCustomer("Stadtwerke", "")
                       ' The handler leaves the number empty, so the entry is refused and the list
                       ' stays empty.
                       frm.cmdNeu.PerformClick()
                       Assert.Contains(UiTest.Messages, Function(m) m.Contains("Telefonnummer fehlt"))
                       Assert.Equal(0, frm.lvKunden.Items.Count)
                       ' So is a customer whose number is still the default blank.
                       Assert.False((New KundenTyp() With {.Ger = "TDS"}).IsValid(False))

                       EnterCustomer("Stadtwerke", "127.0.0.1:5000")
                       frm.cmdNeu.PerformClick()
                       EnterCustomer("Gasversorgung Nord", "127.0.0.1:5001")
                       frm.cmdNeu.PerformClick()
                       Assert.Equal(2, frm.lvKunden.Items.Count)

                       ' Edit the first one.
                       frm.lvKunden.Items.Cast(Of ListViewItem).First(Function(it) it.SubItems(2).Text = "Stadtwerke").Selected = True
                       ' The edit acts on the selected row, so the selection is made before the
                       ' handler is set and cmdEdit is clicked.
                       EnterCustomer("Stadtwerke Süd", "127.0.0.1:5000")
                       frm.cmdEdit.PerformClick()
                       ' A cancelled new entry keeps the changes before it for saving.
                       UiTest.Dialogs("FrmKunEdit") = Sub(f) DirectCast(f, FrmKunEdit).cmdCancel.PerformClick()
                       frm.cmdNeu.PerformClick()
                       frm.Close()

                       ' A second form on the same folder shows only what was written to the
                       ' customer file, so the two names prove the add and the edit were saved.
                       ' Sorting before the compare keeps the check independent of list order.
                       Dim frm2 As New FrmKunden(sDir, "", 1000)
                       frm2.Show()
                       Dim Names = Function() frm2.lvKunden.Items.Cast(Of ListViewItem).Select(Function(it) it.SubItems(2).Text).ToArray
                       Assert.Equal({"Gasversorgung Nord", "Stadtwerke Süd"}, Names().OrderBy(Function(n) n))

                       ' Filter and sort by name.
                       frm2.txtFilter.Text = "Nord"
                       frm2.cmdFilter.PerformClick()
                       Assert.Equal({"Gasversorgung Nord"}, Names())
                       frm2.txtFilter.Text = ""
                       frm2.cmdFilter.PerformClick()
                       ' The column handler is private to FMoteKuLi and is called by reflection.
                       ' Column 2 holds the name, and a second click on it must change the first
                       ' row; with two names, ascending then descending swaps them.
                       DeviceSession.Invoke(frm2.FMoteKuLi, "ListColumnClick", frm2.lvKunden, New ColumnClickEventArgs(2))
                       Dim first As String = Names()(0)
                       DeviceSession.Invoke(frm2.FMoteKuLi, "ListColumnClick", frm2.lvKunden, New ColumnClickEventArgs(2))
                       Assert.NotEqual(first, Names()(0))

                       ' Ctrl+C and Ctrl+V give an entry of its own: editing it leaves the original.
                       frm2.lvKunden.Items.Cast(Of ListViewItem).First(Function(it) it.SubItems(2).Text = "Gasversorgung Nord").Selected = True
                       ' Chr(3) and Chr(22) are the key characters for Ctrl+C and Ctrl+V. Three
                       ' names afterwards show that the edit changed the pasted copy and kept the
                       ' original.
                       DeviceSession.Invoke(frm2.FMoteKuLi, "ListKeyPress", frm2.lvKunden, New KeyPressEventArgs(Chr(3)))
                       DeviceSession.Invoke(frm2.FMoteKuLi, "ListKeyPress", frm2.lvKunden, New KeyPressEventArgs(Chr(22)))
                       EnterCustomer("Gasversorgung Ost", "127.0.0.1:5002")
                       frm2.cmdEdit.PerformClick()
                       Assert.Equal({"Gasversorgung Nord", "Gasversorgung Ost", "Stadtwerke Süd"}, Names().OrderBy(Function(n) n))
                       frm2.Close()
                   End Sub)
        UiTest.Dialogs.Clear()
        ' The number of the untouched customer must still be in the file after both forms have
        ' closed.
        Assert.Contains("127.0.0.1:5001", File.ReadAllText(Path.Combine(sDir, FrmKunden.C_KundenDatei)))
    End Sub

    <Fact>
    Public Sub DoubleClickedCustomerGivesItsNumberToTheDialField()
        Dim sDir As String = NewListFolder()
        UiTest.Run(Sub()
                       BraveDor.My.MyProject.Forms.mdiTDSModul.Show()
                       ' The list is replaced with one customer and saved to the folder.
                       ' VerzeichnisMote then points the program at that folder, so the list
                       ' opened from the modem dialog reads this file.
                       KunTab = New List(Of KundenTyp)
                       Dim k As New KundenTyp() With {.Name = "Stadtwerke", .TelNr = "127.0.0.1:5000", .Ger = "TDS"}
                       KunTab.Add(k)
                       FrmKunden.SpeichereKunden(sDir)
                       modMain.TDSModul.VerzeichnisMote = sDir

                       Dim modem = BraveDor.My.MyProject.Forms.frmModem
                       BraveDor.My.MyProject.Forms.mdiTDSModul.mnuModem_Click(Nothing, EventArgs.Empty)
                       UiTest.Dialogs("FrmKunden") = Sub(f)
                                                         Dim dlg = DirectCast(f, FrmKunden)
                                                         Dim item = dlg.lvKunden.Items(0)
                                                         ' Adding 5 pixels to the item's top-left corner puts
                                                         ' the double-click inside the item's bounds rather
                                                         ' than on its edge.
                                                         Dim p = item.Bounds.Location + New System.Drawing.Size(5, 5)
                                                         DeviceSession.Invoke(dlg.FMoteKuLi, "DoubleClickEvent", dlg.lvKunden, New MouseEventArgs(MouseButtons.Left, 2, p.X, p.Y, 0))
                                                     End Sub
                       ' This click opens FrmKunden, where the registered handler double-clicks
                       ' the customer, and the number must then appear in the dial field.
                       modem.MoteKunden.PerformClick()
                       Assert.Equal("127.0.0.1:5000", modem.Telefonnummer.Text)
                       ' The number is an IP address, so the dialog switched from modem to IP.
                       Assert.False(bModemGewählt)
                   End Sub)
        ' Clearing the handlers after the run keeps this test's dialog handlers from acting in
        ' later tests.
        UiTest.Dialogs.Clear()
    End Sub

End Class
