' Binds the shared customer table KunTab to a WinForms ListView. It fills and refreshes rows
' filtered by device and by free text, keeps a column sort that is read from and written to an ini
' file, and reacts to double-clicks and the Ctrl+C/X/V keys. Selection handlers and
' GetSelectedItem write the shared Kunde and KunSel, which KundenAdd, EditKunde and the paste path
' then rely on. _pItemsBackup holds every row built since the last full rebuild, so FilterItems
' can hide and restore rows without touching KunTab. Printing takes a snapshot of the visible
' rows, and each page event consumes lines from its front until none remain.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Text

Namespace MoteKundenListe
Public Class MoTeKuLi
    ''' <summary>
    ''' Pipe-separated device lists in the same form as _sGerFilter. Matching elsewhere is a
    ''' case-insensitive substring test of a customer's device name against the whole string.
    ''' </summary>
    Public Const C_TDSModul_Filter As String = "MCO|TC2|PDS|MC2|KM2|TDS|KMU|"
    Public Const C_VCModul_Filter As String = "VC2|VC3|"

    Dim _lv As ListView
    Dim _colsort As ListViewColumnSort
    ''' <summary>
    ''' True once Ctrl+C or Ctrl+X has stored a customer in _KunZwa, which enables Ctrl+V.
    ''' </summary>
    Dim _BelZwa As Boolean
    Dim _KunZwa As KundenTyp
    Dim _sKundenPath As String = ""
    Dim _sGerFilter As String = ""
    ''' <summary>
    ''' Optional label that shows the number of rows currently visible, after both filters.
    ''' </summary>
    Dim _lItemCnt As Label = Nothing
    ''' <summary>
    ''' Sort state as "column|order", where order 1 means ascending and any other number means
    ''' descending.
    ''' </summary>
    Dim _sSortSettings As String = "1|1"
    ''' <summary>
    ''' Upper bound on KunTab.Count that the paste path checks before inserting.
    ''' </summary>
    Dim _iLizAnzahl As Short = 1000
    Dim _bDblClickMarkItem As Boolean = False
    Dim _bDblClickEdit As Boolean = False
    Dim _bDblClickClose As Boolean = False

    Public Property F_DblClick_MarkItem As Boolean
        Get
            Return _bDblClickMarkItem
        End Get
        Set(value As Boolean)
            _bDblClickMarkItem = value
        End Set
    End Property

    Public Property F_DblClick_Edit As Boolean
        Get
            Return _bDblClickEdit
        End Get
        Set(value As Boolean)
            _bDblClickEdit = value
        End Set
    End Property

    Public Property F_DblClick_Close As Boolean
        Get
            Return _bDblClickClose
        End Get
        Set(value As Boolean)
            _bDblClickClose = value
        End Set
    End Property


    Public Sub New(lv As ListView, sKundenPath As String, sGerFilter As String, lItemCnt As Label, iLizAnzahl As Short)
        ' A missing ListView is replaced by an unattached one, so later calls still have a control
        ' to work on.
        _lv = If(lv Is Nothing, New ListView(), lv)
        ' The sort settings must be read before InitListView, which parses them.
        _sSortSettings = GetKuLiSortSettings()
        _sGerFilter = sGerFilter
        _sKundenPath = sKundenPath
        _BelZwa = False
        _KunZwa = Nothing
        _lItemCnt = lItemCnt
        _printFont = New Font("Courier New", 9)
        _iLizAnzahl = iLizAnzahl

        InitListView()
        ' The list starts empty, so this performs a full build from KunTab, and passing False
        ' leaves the table's changed flag cleared.
        UpdateListView(False)
    End Sub


    Public Sub InitListView()
        _colsort = New ListViewColumnSort()

        With _lv
            .FullRowSelect = True
            .CheckBoxes = False
            .MultiSelect = False
            .HideSelection = False
            .View = View.Details
            .AllowColumnReorder = False
            InitColumnHeader()
            .Items.Clear()
            .ListViewItemSorter = _colsort

            ' Example: "2|0" sorts by column 2 (Kundenname) descending. A string that does not
            ' split into exactly two parts falls back to column 1 ascending.
            Dim st() As String = _sSortSettings.Split("|"c)
            Dim iTmp As Short
            If st.Length = 2 Then
                If Short.TryParse(st(0), iTmp) Then
                    _colsort.SortColumn = iTmp
                End If
                If Short.TryParse(st(1), iTmp) Then
                    If iTmp = 1 Then
                        _colsort.Order = SortOrder.Ascending
                    Else
                        _colsort.Order = SortOrder.Descending
                    End If
                End If
            Else
                _colsort.SortColumn = 1
                _colsort.Order = SortOrder.Ascending
            End If

            .Sorting = _colsort.Order
            .Sort()
            ListViewColumnSort.ShowSortDirection(_lv, _colsort.SortColumn)

            AddHandler .ColumnClick, New ColumnClickEventHandler(AddressOf ListColumnClick)
            AddHandler .MouseDoubleClick, AddressOf DoubleClickEvent
            AddHandler .KeyPress, New KeyPressEventHandler(AddressOf ListKeyPress)
        End With
    End Sub

    Private Sub DoubleClickEvent(sender As Object, e As MouseEventArgs)
        ' Late-bound call on the sender. A click on empty space finds no item and does nothing.
        Dim liv As ListViewItem = sender.GetItemAt(e.X, e.Y)
        If liv Is Nothing Then
            Return
        End If
        ' The clicked customer becomes the shared current customer, and its table index becomes
        ' KunSel.
        Kunde = CType(liv.Tag, KundenTyp)
        KunSel = CShort(KunTab.IndexOf(Kunde))
        ' Closing walks up to the first parent Form, sets OK and closes it, and returns so that
        ' marking and editing are skipped. If no Form is found, the mark and edit steps still run.
        If _bDblClickClose Then
            Dim c As Control = CType(sender, Control)
            While c.Parent IsNot Nothing
                If TypeOf c.Parent Is Form Then
                    CType(c.Parent, Form).DialogResult = DialogResult.OK
                    CType(c.Parent, Form).Close()
                    Return
                End If

                c = c.Parent
            End While
        End If

        If _bDblClickMarkItem Then
            Kunde.Mark = Not Kunde.Mark
            ' The list is non-empty here, so this takes UpdateListView's refresh path, which
            ' redraws the toggled mark in place.
            UpdateListView(True)
        End If

        If _bDblClickEdit Then
            ' The editor is opened for the existing customer, not a new one.
            bKunNeu = False
            bKunTemp = True

            If EditKunde() Then
                UpdateListView(True)
                SelectKundeInListView(Kunde)
            End If
        End If
    End Sub


    Private Sub InitColumnHeader()
        If _lv Is Nothing Then Return
        With _lv.Columns
            .Clear()
            ' Builds nine columns, 0 to 8. Column indices are what ListViewColumnSort and the
            ' stored sort setting refer to.
            For i As Short = 0 To 8
                Dim ch = New ColumnHeader()
                ch.Name = "_col_" & i.ToString
                ch.TextAlign = HorizontalAlignment.Left
                Select Case i
                    Case 0
                        ch.Text = "M"
                        ch.Width = 30
                    Case 1
                        ch.Text = "Kennung"
                        ch.Width = 100
                    Case 2
                        ch.Text = "Kundenname"
                        ch.Width = 150
                    Case 3
                        ch.Text = "M.Ini."
                        ch.Width = 60
                        ch.TextAlign = HorizontalAlignment.Center
                    Case 4
                        ch.Text = "TelNr. / IP-Adresse:Port"
                        ch.Width = 140
                    Case 5
                        ch.Text = "Anschluss"
                        ch.Width = 80
                    Case 6
                        ch.Text = "Gerät"
                        ch.Width = 60
                    Case 7
                        ch.Text = "Kanal"
                        ch.Width = 70
                    Case 8
                        ch.Text = "ID"
                        ch.Width = 60
                        ch.TextAlign = HorizontalAlignment.Center
                End Select

                .Add(ch)
            Next i
        End With
    End Sub


    Public Sub UpdateListView(bKunTabIstGeändert As Boolean)
        If _lv Is Nothing Then Return

        With _lv
            ' The selection is remembered by position, not by customer, so after a rebuild the row
            ' at the same index is selected.
            Dim liselected As Integer = If(.SelectedIndices.Count > 0, .SelectedIndices(0), -1)

            .BeginUpdate()

            Try
                ' An empty list, whether from construction or from a text filter that hid every
                ' row, triggers a full rebuild from KunTab. The rebuild clears the backup and then
                ' reapplies the text filter.
                If .Items.Count = 0 Then
                    _pItemsBackup.Clear()
                    For Each k As KundenTyp In KunTab
                        ' Contains("") is true, so a customer with an empty device name passes any
                        ' device filter.
                        If _sGerFilter = "" OrElse _sGerFilter.ToLower().Contains(k.Ger.ToLower()) Then
                            AddKundeToListView(k)
                        End If
                    Next k

                    .Sort()
                    If _sTextFilter <> "" Then FilterItems(_sTextFilter)

                    If liselected > -1 AndAlso liselected < .Items.Count Then
                        .Items(liselected).Selected = True
                        .EnsureVisible(liselected)
                    End If
                Else
                    ' Walks backwards so that RemoveAt does not shift rows that have not been
                    ' visited yet.
                    For i As Integer = .Items.Count - 1 To 0 Step -1
                        Dim liv As ListViewItem = .Items(i)
                        Dim k As KundenTyp = CType(liv.Tag, KundenTyp)
                        ' Filter aktiv und Gerät nicht gefunden: löschen
                        If _sGerFilter <> "" AndAlso Not _sGerFilter.ToLower().Contains(k.Ger.ToLower()) Then
                            .Items.RemoveAt(i)
                            _pItemsBackup.Remove(liv)
                        Else
                            ' Rows that are kept only get their text refreshed. New table entries
                            ' are not added on this path.
                            k.UpdateListViewItem(liv)
                        End If
                    Next i
                End If
            Finally
                .EndUpdate()
                ' The changed flag is set even if the update threw, because it sits in Finally.
                KunTabIstGeändert = bKunTabIstGeändert
                If _lItemCnt IsNot Nothing Then _lItemCnt.Text = .Items.Count.ToString()
            End Try
        End With
    End Sub

    Public Function GetSelectedItem(Optional bShowMessage As Boolean = True) As ListViewItem
        If _lv Is Nothing Then Return Nothing

        ' With MultiSelect off, the first selected item is the only one.
        Dim lvItem As ListViewItem = If(_lv.SelectedItems.Count > 0, _lv.SelectedItems(0), Nothing)
        If lvItem Is Nothing Then
            If bShowMessage Then
                MsgBox("Zuerst auf einen Eintrag klicken", MsgBoxStyle.Information, "Info")
            End If
            ' With nothing selected, the shared selection is cleared to Nothing and -1, which
            ' callers such as the key handler test afterwards.
            Kunde = Nothing
            KunSel = -1
            Return Nothing
        End If

        Kunde = CType(lvItem.Tag, KundenTyp)
        KunSel = CShort(KunTab.IndexOf(Kunde))
        Return lvItem
    End Function


    Private Sub ListColumnClick(sender As Object, e As ColumnClickEventArgs)
        Dim lvCurr As ListView = _lv

        If lvCurr Is Nothing OrElse _colsort Is Nothing Then Return

        ' Clicking the current sort column flips its direction. Clicking another column starts
        ' that column ascending.
        If e.Column = _colsort.SortColumn Then
            If _colsort.Order = SortOrder.Ascending Then
                _colsort.Order = SortOrder.Descending
            Else
                _colsort.Order = SortOrder.Ascending
            End If
        Else
            _colsort.SortColumn = e.Column
            _colsort.Order = SortOrder.Ascending
        End If
        lvCurr.Sorting = _colsort.Order
        lvCurr.Sort()

        ListViewColumnSort.ShowSortDirection(lvCurr, _colsort.SortColumn)
    End Sub


    Private Sub ListKeyPress(sender As Object, e As KeyPressEventArgs)
        ' Ctrl+C, Ctrl+V and Ctrl+X arrive as control characters 3, 22 and 24.
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))

        Select Case keyAscii
            Case 3 ' copy
                Dim liSelected As ListViewItem = GetSelectedItem()
                ' GetSelectedItem has already shown its message and cleared Kunde when nothing is
                ' selected.
                If Kunde Is Nothing Then Exit Select
                ' Only a reference is kept. The copy is made at paste time from its CSV line.
                _KunZwa = Kunde
                _BelZwa = True

            Case 22	' insert
                If _BelZwa Then
                    If KunTab.Count >= _iLizAnzahl Then
                        MsgBox("Anzahl Kunden ist auf" & Str(_iLizAnzahl) & " begrenzt", MsgBoxStyle.Critical, "Nicht möglich")
                        Exit Select
                    End If
                    ' With bKunNeu set, KundenAdd inserts at KunSel, or appends when KunSel is
                    ' below zero. Each paste inserts its own copy, made from the customer's CSV
                    ' line.
                    bKunNeu = True
                    KundenAdd(New KundenTyp(_KunZwa.ToCsv()))
                End If

            Case 24 ' cut
                Dim liSelected As ListViewItem = GetSelectedItem()
                If Kunde Is Nothing Then
                    ' Zeroing the key marks it handled below, which suppresses it when a cut finds
                    ' nothing to cut.
                    keyAscii = 0
                    Exit Select
                End If
                _KunZwa = Kunde
                _BelZwa = True
                ' The cut customer leaves KunTab and the list, but _KunZwa still refers to it, so
                ' a later paste re-creates it from its CSV line.
                DeleteKunde(liSelected, Kunde)
        End Select

        ' Writes back the same character unless a branch zeroed it.
        e.KeyChar = Chr(keyAscii)
        If keyAscii = 0 Then e.Handled = True
    End Sub


    Public Function KunSuchenByKenn(ByRef Kenn As String) As Boolean
        For Each k As KundenTyp In KunTab
            ' The comparison ignores case and skips entries whose Sr is not positive. The first
            ' match becomes Kunde. Kenn itself is not changed.
            If k.Sr > 0 AndAlso k.Kenn.ToLower() = Kenn.ToLower() Then
                Kunde = k
                Return True
            End If
        Next k
        Return False
    End Function


    Public Sub MarkAllItems(bState As Boolean)
        If _lv Is Nothing Then
            Return
        End If

        With _lv
            Try
                .BeginUpdate()
                ' Only visible rows are changed. Customers hidden by either filter keep their
                ' mark.
                For Each liv As ListViewItem In .Items
                    Dim k As KundenTyp = CType(liv.Tag, KundenTyp)
                    k.Mark = bState
                    k.UpdateListViewItem(liv)
                Next liv
            Finally
                .EndUpdate()
                KunTabIstGeändert = True
            End Try
        End With
    End Sub

    Public Function GetIniSettingSort() As String
        If _colsort Is Nothing Then Return "1|1"
        ' ":d" formats the SortOrder value as its number, so Ascending gives 1 and Descending
        ' gives 2. Column 3 descending becomes "3|2", which InitListView reads back as descending.
        Return _colsort.SortColumn.ToString() & "|" & $"{_colsort.Order:d}"
    End Function


    Public Sub KundenAdd(ByRef pKunde As KundenTyp)
        If _lv Is Nothing OrElse pKunde Is Nothing Then Return

        ' A new customer is appended when KunSel is below zero (KunSel is first set from
        ' KundenAnzahl) and is otherwise inserted at KunSel. Without bKunNeu, the entry at KunSel
        ' is replaced.
        If bKunNeu Then
            If KunSel < 0 Then
                KunSel = CShort(KundenAnzahl)
                KunTab.Add(pKunde)
            Else
                KunTab.Insert(KunSel, pKunde)
            End If

            ' This label update runs before the row is added. UpdateListView sets the final count
            ' afterwards.
            If _lItemCnt IsNot Nothing Then _lItemCnt.Text = _lv.Items.Count.ToString()

            AddKundeToListView(pKunde)
        Else
            KunTab(KunSel) = pKunde
        End If

        ' The list is not empty at this point, so the device filter may remove the row that was
        ' just added.
        UpdateListView(True)
        SelectKundeInListView(pKunde)
    End Sub


    Public Function AddKundeToListView(pKunde As KundenTyp) As ListViewItem
        If _lv Is Nothing OrElse pKunde Is Nothing Then Return Nothing

        ' The row is built by the customer itself, using the index FGerCfg gives for its device
        ' name.
        Dim lvItem As ListViewItem = pKunde.GetListViewItem(FGerCfg.GerNameToIndex(pKunde.Ger))
        _lv.Items.Add(lvItem)
        Return lvItem
    End Function


    Public Sub SelectKundeInListView(pKunde As KundenTyp)
        If _lv Is Nothing OrElse pKunde Is Nothing Then Return

        _lv.SelectedItems.Clear()

        For Each liv As ListViewItem In _lv.Items
            ' Rows are matched by customer name, so when names are duplicated the first one in
            ' display order is selected.
            If CType(liv.Tag, KundenTyp).Name = pKunde.Name Then
                liv.Selected = True
                liv.EnsureVisible()
                Exit For
            End If
        Next liv
    End Sub


    Public Sub DeleteKunde(lvItem As ListViewItem, pKunde As KundenTyp)
        If _lv Is Nothing OrElse pKunde Is Nothing Then Return

        KunTab.Remove(pKunde)
        _lv.Items.Remove(lvItem)
        ' The row is also dropped from the filter backup, so a later FilterItems does not bring it
        ' back.
        _pItemsBackup?.Remove(lvItem)
        UpdateListView(True)
    End Sub

    Public Function AddToKuList(sComData As String) As KundenTyp
        Dim iAddId As Object = 0
        ' iAddId ends as the FId of the last table entry. Every entry whose TelNr contains
        ' sComData triggers its own prompt, and No on any of them aborts.
        For Each k As KundenTyp In KunTab
            iAddId = k.FId
            If k.TelNr.Contains(sComData) Then
                ' es existiert bereits ein Kunde mit diesen Kontaktdaten:
                ' die Frage: sicher dass neuer Kunde erwünscht?
                Dim sTitel As String = "Kunde hinzufügen"
                Dim sFText As String = "Es existiert bereits ein Kunde '" + k.Name + ", " + k.TelNr + "' mit diesen Kontaktdaten." + Environment.NewLine + "Wollen Sie fortfahren?"
                Dim btn As MessageBoxButtons = MessageBoxButtons.YesNo
                Dim msgResult As DialogResult = MessageBox.Show(
                    sFText, sTitel, btn, MessageBoxIcon.Question)
                If msgResult = DialogResult.No Then Return Nothing
            End If
        Next k

        Dim NewKunde As KundenTyp = New KundenTyp

        ' Late-bound addition: if the last FId is 41 the new one is 42, and with an empty table it
        ' becomes 1.
        NewKunde.FId = CInt(iAddId + 1)
        NewKunde.TelNr = sComData

        bKunTemp = False
        bKunNeu = False
        KunTab.Add(NewKunde)
        ' The new entry is appended before editing, with KunSel pointing at it. If the editor is
        ' cancelled it is removed again. No list row is added here.
        KunSel = CShort(KunTab.Count - 1)
        If EditKunde() = True Then
            Return NewKunde
        Else
            KunTab.RemoveAt(KunTab.Count - 1)
            Return Nothing
        End If
    End Function

    Public Function EditKunde() As Boolean
        Using FKunEdit As New FrmKunEdit()
            ' The editor receives a customer form built from the current path, device filter and
            ' limit. Both forms are disposed when the dialog returns, and the result is True only
            ' on OK.
            Using fKunden As New FrmKunden(_sKundenPath, _sGerFilter, _iLizAnzahl)
                FKunEdit.FFrmKunden = fKunden
                Return FKunEdit.ShowDialog() = DialogResult.OK
            End Using
        End Using
    End Function

    Dim _pPrintContent As List(Of String)
    Dim _iPageCount As Integer
    Dim _printFont As Font

    Public Sub PrintKuLi()

        Using pdoc As New PrintDocument()
            Using dlg As New PrintDialog()
                dlg.Document = pdoc
                dlg.PrinterSettings = pdoc.PrinterSettings
                dlg.AllowSomePages = False

                If dlg.ShowDialog() = DialogResult.OK Then
                    ' The snapshot is taken after the dialog, so it reflects the visible rows in
                    ' their current sort order.
                    _pPrintContent = GetPrintContent()
                    dlg.PrinterSettings = dlg.PrinterSettings
                    AddHandler pdoc.PrintPage, AddressOf PrintKuLiPage
                    pdoc.Print()
                End If
            End Using
        End Using
    End Sub

    Private Function GetPrintHeader() As List(Of String)
        Dim lHeader As List(Of String) = New List(Of String)
        ' The page number comes from _iPageCount, which GetPrintContent resets to 1 and each page
        ' event with more content increments.
        lHeader.Add(Space(17) & "MoTe   Kundenliste" & Space(15) & Today() & "    Seite " & _iPageCount)
        lHeader.Add(" ")
        lHeader.Add(" ")
        ' The header contributes six lines to each page's line budget.
        lHeader.Add(" Nr M Kennung  Kundenname            M.Ini.  Telefonnummer   Anschluß Gerät Kanal")
        lHeader.Add(" ")
        lHeader.Add(" ")

        Return lHeader
    End Function


    Private Function GetPrintContent() As List(Of String)
        _iPageCount = 1
        Dim lContent As List(Of String) = New List(Of String)
        If _lv Is Nothing Then Return lContent
        Dim lineNr As Short = 0
        For Each liv As ListViewItem In _lv.Items
            ' Rows are numbered from 1 in display order, not by table position.
            lineNr += 1S
            Dim k As KundenTyp = CType(liv.Tag, KundenTyp)
            lContent.Add($" {lineNr} {k.ToText()}")
        Next

        Return lContent
    End Function


    Private Sub PrintKuLiPage(sender As Object, e As PrintPageEventArgs)
        If _pPrintContent Is Nothing Then
            Return
        End If

        Dim yPixelPos As Single = 0
        Dim lineCount As Integer = 0
        Dim printWidth As Single = e.MarginBounds.Left
        Dim printHeight As Single = e.MarginBounds.Top
        ' printHeight equals the top margin, so this reduces to the margin height divided by the
        ' line height. With a height of 900 and a line height of 15 that gives 60 lines: the
        ' header takes 6, leaving 54 for customers.
        Dim linesPerPage As Single = (CInt((e.MarginBounds.Height + e.MarginBounds.Top - printHeight)) / _printFont.GetHeight(e.Graphics))

        For Each sLine As String In GetPrintHeader()
            yPixelPos = printHeight + (lineCount * _printFont.GetHeight(e.Graphics))
            e.Graphics.DrawString(sLine, _printFont, Brushes.Black, printWidth, yPixelPos, New StringFormat())
            lineCount += 1
        Next sLine

        While lineCount < linesPerPage
            Dim sLine As String = Nothing
            If _pPrintContent.Count > 0 Then
                sLine = _pPrintContent(0)
                ' Calculate the  yPixels position
                yPixelPos = printHeight + (lineCount * _printFont.GetHeight(e.Graphics))
                e.Graphics.DrawString(sLine, _printFont, Brushes.Black, printWidth, yPixelPos, New StringFormat())
                lineCount += 1
                ' Printed lines are removed from the front of the list, which is how the next page
                ' event knows where to continue.
                _pPrintContent.RemoveAt(0)
            Else
                Exit While
            End If
        End While

        ' If more lines exist, print another page.
        If _pPrintContent.Count > 0 Then
            e.HasMorePages = True
            _iPageCount += 1
        Else
            e.HasMorePages = False
        End If
    End Sub

    Private Function GetKuLiSortSettings() As String
        Dim sConfigPath As String = IniFileUtils.GetConfigFilePath()
        ' The ini file name is the assembly name with "VALSARIX" removed, plus ".ini".
        Dim sDefaultModulIniFile As String = Path.Combine(sConfigPath, My.Application.Info.AssemblyName.Replace("VALSARIX", "") & ".ini")
        Dim _sIniSection As String = "Settings"
        Dim _sIniKeyKuLiSort As String = "KuLiSort"

        Dim sResult As StringBuilder = New StringBuilder(5)
        Dim def = "1|1"
        ' A buffer size of 4 leaves room for three characters plus the terminator, enough for a
        ' single-digit value such as "1|1". A missing key yields the default.
        Kernel32.GetPrivateProfileString(_sIniSection, _sIniKeyKuLiSort, def, sResult, 4, sDefaultModulIniFile)
        If Not sResult.Length > 0 Then
            Return def
        End If

        Return sResult.ToString()
    End Function


    Public Sub SetKuLiSortSettings(sValue As String)
        Dim sConfigPath As String = IniFileUtils.GetConfigFilePath()
        Dim sDefaultModulIniFile As String = Path.Combine(sConfigPath, My.Application.Info.AssemblyName.Replace("VALSARIX", "") & ".ini")
        Dim _sIniSection As String = "Settings"
        Dim _sIniKeyKuLiSort As String = "KuLiSort"

        ' Writes to the same file, section and key that GetKuLiSortSettings reads. The value is
        ' expected in the "column|order" form produced by GetIniSettingSort.
        Kernel32.WritePrivateProfileString(_sIniSection, _sIniKeyKuLiSort, sValue, sDefaultModulIniFile)
    End Sub

    ''' <summary>
    ''' Every row shown since the last full rebuild is kept here, including rows the text filter
    ''' currently hides.
    ''' </summary>
    Dim _pItemsBackup As List(Of ListViewItem) = New List(Of ListViewItem)
    Dim _sTextFilter As String = ""
    Public Sub FilterItems(s As String)
        If _lv Is Nothing Then Return
        _sTextFilter = s
        With _lv
            .BeginUpdate()
            Try
                ' update backup
                For Each liv As ListViewItem In .Items
                    If Not _pItemsBackup.Contains(liv) Then
                        _pItemsBackup.Add(liv)
                    End If
                Next
                .Items.Clear()

                For Each liv As ListViewItem In _pItemsBackup
                    If s = "" Then
                        .Items.Add(liv)
                    Else
                        For Each subItem As ListViewItem.ListViewSubItem In liv.SubItems
                            ' SubItems includes the item's own text. The match is a case-sensitive
                            ' substring, and an empty filter restores every backed-up row.
                            If subItem.Text.Contains(s) Then
                                .Items.Add(liv)
                                Exit For
                            End If
                        Next
                    End If
                Next
            Finally
                .EndUpdate()
            End Try
        End With
    End Sub
End Class
End Namespace
