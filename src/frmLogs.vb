' Requests logs and telegrams from a meter through the modal frmIECCom dialog and shows each reply
' either as raw text or parsed into rows, one tab per request kind. InitControls builds parallel
' arrays (pnlShape, lShape, lvLog, txtOrigTel, lvwColSorter) in tab order, so nearly every handler
' works on the element at Tab1.SelectedIndex. cmdReadLog_Click sets TelNr, password and
' RequestInterval on frmIECCom and shows it. ComFinish then parses frmIECCom.ReceiveBuf into the
' current tab, and the tab's label colour records the checksum result. cmdSave_Click writes the
' list as CSV or the raw text under a name built by MakeSaveFilename from MeasurePlace, which
' ComFinish sets. RequestInterval is kept in step by the date handlers, and sTelegrammnummer by
' the telegram combo handler.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms.ListViewItem
Imports ISC_METER_LIB
Imports ES_Reporting
Imports System.Drawing
Imports Microsoft.VisualBasic.Compatibility


Partial Friend Class frmLogs
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Tab indices used by cmdSave_Click and Register_enablen; they must match the TabPages order
    ''' and the element order of the arrays filled in InitControls.
    ''' </summary>
    Const neLog As Short = 0 'Register
    Const eLog As Short = 1    'Register
    Const Daten As Short = 2    'Register
    Const Andere As Short = 3    'Register

    Dim Cancel As Boolean

    Dim MyCaption As String
    ''' <summary>
    ''' Set by ComFinish from the reply; it is the base of the save file name, so it stays empty
    ''' until a read has completed.
    ''' </summary>
    Dim MeasurePlace As String

    Dim FileName As String

    ''' <summary>
    ''' "ddMMyy" of dtpTo followed by "ddMMyy" of dtpFrom, 12 characters in all, or empty while
    ''' chkDate is unchecked; copied into frmIECCom before each read.
    ''' </summary>
    Dim RequestInterval As String

    Dim AktLog As Short

    ''' <summary>
    ''' Text between '?' and '!' of the selected cbTelegramme entry; used as TelNr on tab 3 and
    ''' appended to the file type letter when saving.
    ''' </summary>
    Dim sTelegrammnummer As String
    ''' <summary>
    ''' Three characters taken from the reply in ComFinish; "VCC" switches the start marker searched
    ''' for in list-style replies.
    ''' </summary>
    Dim sGerTypTelegramm As String

    ''' <summary>
    ''' Indicator per tab: the label's ForeColor holds the state (White at start, ScrollBar while
    ''' reading, Lime or Red after a read), and the panel with the same index draws it as an oval.
    ''' </summary>
    Dim pnlShape() As Panel
    Dim lShape() As Label

    Dim lvLog() As ListView

    'txtOrigTel in Array zusammenfassen => lokal geht nicht
    Public txtOrigTel() As RichTextBox

    ''' <summary>
    ''' One sorter per ListView at the same index as lvLog; it keeps the sort column and direction
    ''' between header clicks.
    ''' </summary>
    Private lvwColSorter() As ListViewColumnSort

    ''' <summary>
    ''' Sets the TDSModul fields before calling StartReadParameter, so the read starts with this
    ''' form registered as the target window.
    ''' </summary>
    Public Sub cmdAktualisieren_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAktualisieren.Click
        TDSModul.CommandSet = "TYP23_BESTIMMEN" 'Falsches Command setzen, damit weitergelesen wird, jedoch keine Logs !!!
        TDSModul.window = "FRMLOGS"
        TDSModul.Formular = Me
        StartReadParameter(True)
    End Sub

    Private Sub frmLogs_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.DoubleBuffered = MyHelper.InitThisForm(Me, False)
        ' Must run first: the array lookups and the handlers attached there are used by everything
        ' below, including the events raised by the property changes that follow.
        InitControls()

        Cancel = False

        MyCaption = Me.Text

        ' MinimumSize is cleared first so the size derived from the MDI parent's client area is
        ' not clamped.
        Me.MinimumSize = New Size(0, 0)
        Me.Size = New Size(mdiTDSModul.ClientRectangle.Width - 15, mdiTDSModul.ClientRectangle.Height - 70)
        ' Only X and Y are applied; the zero width and height are ignored because of the
        ' BoundsSpecified mask.
        Me.SetBounds(5, 5, 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)

        'Standard-Datum ist der 1. des letzten Monats
        dtpTo.Value = Today

        ' Both year and month come from the same date shifted back one month, so in January the
        ' year also moves back; the day is then forced to 1.
        dtpFrom.Value = DateSerial(DateAdd(DateInterval.Month, -1, Today).Year, _
                                   DateAdd(DateInterval.Month, -1, Today).Month, _
                                   1)

        ' Computed directly because setting chkDate below raises no CheckStateChanged event if the
        ' box is already checked.
        RequestInterval = dtpTo.Value.ToString("ddMMyy") & dtpFrom.Value.ToString("ddMMyy")

        chkDate.CheckState = System.Windows.Forms.CheckState.Checked

        ' Also checks chkDate, which recomputes RequestInterval through chkDate_CheckStateChanged.
        Call OptShowTypeEnable(True)
        ' Das Datum darf immer abgesetzt werden
        Me.chkDate.Enabled = True

        optShowType_List.Checked = False
        optShowType_Ori.Checked = True

        ' Only KM2 devices offer the choice between the KM2 and the end-device query; for any
        ' other type that frame is hidden.
        If TDS.Typ = "KM2" Then
            optKM2.Checked = True
        Else
            frmGeräteabfrage.Visible = False
        End If
        ' Called explicitly so Register_enablen runs even when the check state did not change; the
        ' handler does nothing unless optKM2 is checked.
        optKM2_CheckedChanged(optKM2, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' With False it also forces the raw-text view and unchecks chkDate, which empties
    ''' RequestInterval.
    ''' </summary>
    Private Sub OptShowTypeEnable(ByRef bsichtbar As Boolean)
        optShowType_List.Enabled = bsichtbar
        optShowType_Ori.Enabled = bsichtbar
        frmZeitraum.Enabled = bsichtbar

        If bsichtbar Then
            chkDate.CheckState = CheckState.Checked
        Else
            chkDate.CheckState = CheckState.Unchecked
            optShowType_List.Checked = False
            optShowType_Ori.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Finds the telegram number between '?' and '!'; for "x?42!y", pos_on is 2 and pos_off is 5,
    ''' so Mid takes 2 characters from position 3, giving "42".
    ''' </summary>
    Private Sub cbTelegramme_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim sTelegrammstring As String
        Dim pos_on As New Short
        Dim pos_off As New Short
        Dim bCancel As Boolean = False


        ' Unchecking the date clears RequestInterval; the show-type call then acts only if the raw
        ' radio is the checked one.
        chkDate.CheckState = CheckState.Unchecked
        Call optShowType_CheckedChanged(optShowType_Ori, New System.EventArgs())

        'Nummer ermitteln
        If (cbTelegramme.SelectedIndex = -1) Then
            ' With no selection "/?!" yields an empty number, which takes the Case Else branch
            ' below.
            sTelegrammstring = "/?!"
        Else
            sTelegrammstring = cbTelegramme.Text
        End If

        pos_on = InStr(sTelegrammstring, "?")
        pos_off = InStr(sTelegrammstring, "!")

        ' On failure sTelegrammnummer keeps its previous value; because Tab1_SelectedIndexChanged
        ' calls this handler, the message can appear on any tab switch.
        If (pos_on < 1) Or (pos_off < 1) Then
            MsgBox("Telegrammnummer kann nicht bestimmt werden!", MsgBoxStyle.Exclamation, "Fehler in Telegrammnummer!")
            bCancel = True
        Else
            sTelegrammnummer = Mid(sTelegrammstring, pos_on + 1, pos_off - 1 - pos_on)
        End If

        If (bCancel) Then
            Exit Sub
        End If

        ' Only these two numbers allow the list view and a date range; every other number forces
        ' raw view without a date.
        Select Case sTelegrammnummer
            Case "99", "29"
                Call OptShowTypeEnable(True)
            Case Else
                Call OptShowTypeEnable(False)
        End Select
    End Sub

    Private Sub cmdReadLog_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' A password is required only for a KM2 device in end-device mode (bKM2 False).
        If ((TDS.Typ = "KM2") And Not bKM2 And (txtIECPassWord.Text = "")) Then
            MsgBox("Bitte Passwort für Endgerät eingeben!", MsgBoxStyle.Exclamation, "Passwort fehlt!")
            Exit Sub
        End If

        Dim ShapePanel As Label
        Dim bRec_all_data As Boolean
        Dim lvLogView() As ListView

        'LEDs zurücksetzen
        ShapePanel = lShape(Tab1.SelectedIndex)
        bRec_all_data = False
        ' Resetting the indicator first means a stale Lime or Red from an earlier read never
        ' outlives a new attempt.
        ShapePanel.ForeColor = System.Drawing.SystemColors.ScrollBar

        frmIECCom.IECPassWord = txtIECPassWord.Text

        Select Case Tab1.SelectedIndex
            Case 0 'neLog
                frmIECCom.TelNr = "27"
            Case 1 'eLog
                frmIECCom.TelNr = "28"
            Case 2 'Daten
                frmIECCom.TelNr = "29"
                bRec_all_data = True
            Case 3 'Freies Telegramm
                frmIECCom.TelNr = sTelegrammnummer
                If sTelegrammnummer = "99" Then
                    bRec_all_data = True
                End If
        End Select

        ' An empty interval is passed through when chkDate is unchecked.
        frmIECCom.RequestInterval = RequestInterval
        frmIECCom.cmdOK.Visible = False

        ' The old rows are cleared before the dialog runs because ComFinish appends each new row
        ' at Items.Count.
        lvLogView = lvLog
        If Not (lvLogView(Tab1.SelectedIndex) Is Nothing) Then
            '****************************************************************************************************************************
            'Alte Zeilen löschen
            lvLogView(Tab1.SelectedIndex).Items.Clear()
            '****************************************************************************************************************************
        End If

        'Logbuch senden und Kanäle auslesen
        frmIECCom.ShowDialog()

        '****************************************************************************************************************************
        If frmIECCom.Cancel Then
            'Abbruch
            cmdSave.Enabled = False
        Else
            ' Both outcomes enable saving; Red later adds the "!" marker to the file name.
            If frmIECCom.BCCOK Then
                ShapePanel.ForeColor = System.Drawing.Color.Lime
            Else
                ShapePanel.ForeColor = System.Drawing.Color.Red
            End If

            ' ComFinish fills the current list and returns the channel count that sizes the column
            ' headers.
            Call InitColumnHeader(sGerTypTelegramm, ComFinish())

            cmdSave.Enabled = True
        End If

        '****************************************************************************************************************************

        frmIECCom.Close()

        ' Refreshes indicator visibility, cmdSave and view state for the current tab after the
        ' read.
        Call Tab1_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Tabs 0 and 1 always get headers for zero channels; a tab without a ListView passes Nothing
    ''' to the helper.
    ''' </summary>
    Private Sub InitColumnHeader(ByVal sGerTyp As String, ByVal iKanaele As Short)
        Dim iIndex As Integer
        Dim lstView As ListView
        lstView = Nothing

        iIndex = Tab1.SelectedIndex
        If lvLog.Length > iIndex Then
            lstView = lvLog(iIndex)
        End If

        ' Displaynames festlegen in den Kopfdaten
        If iIndex = 0 Or iIndex = 1 Then
            Call ListViewUtils.InitColumnHeaderForData(lstView, sGerTyp, 0)
        Else
            Call ListViewUtils.InitColumnHeaderForData(lstView, sGerTyp, iKanaele)
        End If

    End Sub

    'Namen für DialogSave erzeugen

    Function MakeSaveFilename(ByRef MainName As String, ByRef FileTypeChar As String, Optional ByRef sBadCheck As String = "") As String
        Dim sDatetime As String
        Dim sDateString As String
        Dim iTag As Short
        Dim iMon As Short
        ' Assumes CStr(Today) puts the day at characters 1-2, the month at 4-5 and the year last.
        sDateString = CStr(Today)
        sDatetime = Mid(sDateString, Len(sDateString), 1)
        iTag = CShort(Mid(sDateString, 1, 2))
        iMon = CShort(Mid(sDateString, 4, 2))

        If (iMon < 10) Then
            sDatetime = sDatetime + Mid(sDateString, 5, 1)
        Else
            sDatetime = sDatetime + Chr(55 + iMon)
        End If

        If (iTag < 10) Then
            ' For a day below 10 the second character is its only digit; for example day 07, month
            ' 03 and a year ending in 4 give the stamp "437".
            sDatetime = sDatetime + Mid(sDateString, 2, 1)
        Else
            sDatetime = sDatetime + Chr(55 + iTag)
        End If

        MakeSaveFilename = MainName & FileTypeChar & sBadCheck & "." & sDatetime
    End Function

    Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Const Fehlerflag As String = "!"

        Dim sfileDefault As String
        Dim sFileType As String
        Dim CSVString As String
        Dim sBadCheck As String

        sfileDefault = ""
        sFileType = ""
        CSVString = ""
        sBadCheck = ""

        On Error GoTo 0

        ' Any colour other than Lime, including the ScrollBar reset colour, marks the file with
        ' "!".
        If Not (lShape(Tab1.SelectedIndex).ForeColor.Equals(System.Drawing.Color.Lime)) Then
            sBadCheck = Fehlerflag
        Else
            sBadCheck = ""
        End If

        Select Case Tab1.SelectedIndex
            Case eLog
                sFileType = "E"

            Case neLog
                sFileType = "N"

            Case Daten
                sFileType = "D"
            Case Andere
                ' Tab 3 names include the telegram number, for example "T" followed by "42".
                sFileType = "T" & sTelegrammnummer
        End Select

        sfileDefault = MakeSaveFilename(MeasurePlace, sFileType, sBadCheck)
        'Datei aufbauen
        If (optShowType_List.Checked) Then
            'für Excel & Outlook
            sfileDefault = sfileDefault & ".CSV"
        End If

        Dim sLogdatenPfad As String
        Dim iniFile As String

        iniFile = IniFileUtils.GetIniFileName("TDSModul.ini")

        sLogdatenPfad = ggetIniFileValue(iniFile, "Verzeichnis", "Logdateien")
        ' Falls back to the parameter directory when the ini entry is missing ("ERROR") or empty.
        If sLogdatenPfad = "ERROR" Or sLogdatenPfad = "" Then
            sLogdatenPfad = TDSModul.VerzeichnisParameter
        End If

        ' The title only warns; the overwrite question itself comes from OverwritePrompt.
        If PathUtils.FileExist(sLogdatenPfad + "\" + sfileDefault) Then
            DialogSave.Title = "Existierende Datei überschreiben?"
        Else
            DialogSave.Title = "Datei speichern?"
        End If
        DialogSave.AutoUpgradeEnabled = False
        DialogSave.InitialDirectory = sLogdatenPfad
        DialogSave.FileName = sfileDefault
        DialogSave.OverwritePrompt = True
        ' Errors from here on do not throw; the Err.Number check below skips writing if any were
        ' raised.
        On Error Resume Next

        Dim sResult As DialogResult

        sResult = DialogSave.ShowDialog()

        If sResult = System.Windows.Forms.DialogResult.OK Then

            sfileDefault = DialogSave.FileName

            If (Err.Number = 0) Then
                On Error GoTo 0

                'NICHT constant-Language!
                FileOpen(1, sfileDefault, OpenMode.Output)
                If (optShowType_List.Checked) Then

                    'dieser fall benötigt einen eigenen Dialog
                    Call FillCSVString(CSVString)
                    PrintLine(1, CSVString)
                Else
                    PrintLine(1, txtOrigTel(Tab1.SelectedIndex).Text)
                End If

                FileClose(1)

                'letztes Verzeichnis für Logdateien in ini-Datei speichern
                sLogdatenPfad = IO.Path.GetDirectoryName(sfileDefault)
                ' Stores the folder the user actually chose, so the next save starts there.
                gwriteIniFileValue(iniFile, "Verzeichnis", "Logdateien", sLogdatenPfad)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Appends to s one line per row, the subitem texts joined by ";"; the trailing ";" is cut and
    ''' a newline added, so subitems "A" and "B" become "A;B" plus newline.
    ''' </summary>
    Private Sub FillCSVString(ByRef s As String)
        Dim lvLogView() As ListView
        Dim lvskan1 As ListView

        lvLogView = lvLog
        lvskan1 = lvLogView(Tab1.SelectedIndex)

        ' With no ListView on the tab, s stays as it was passed in.
        If (lvskan1 Is Nothing) Then Exit Sub

        For Each Item As ListViewItem In lvskan1.Items
            For Each subitem As ListViewItem.ListViewSubItem In Item.SubItems
                s = s + subitem.Text & ";"
            Next

            s = Mid(s, 1, Len(s) - 1) & vbNewLine

        Next
    End Sub

    Private Sub cmddddSave_Click()
    End Sub

    ''' <summary>
    ''' Both date pickers route here so the interval is rebuilt from the current checkbox state.
    ''' </summary>
    Private Sub dtp_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        chkDate_CheckStateChanged(chkDate, New System.EventArgs())
    End Sub

    Private Sub chkDate_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        If chkDate.CheckState = CheckState.Checked Then
            RequestInterval = dtpTo.Value.ToString("ddMMyy") & dtpFrom.Value.ToString("ddMMyy")
        Else
            RequestInterval = ""
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' Copies the reply to the raw view, extracts MeasurePlace and sGerTypTelegramm, then consumes
    ''' frmIECCom.ReceiveBuf line by line, adding one row per line; the buffer is cut as it goes. It
    ''' returns the channel count of the first data line, or 0 when no line was parsed, since
    ''' Nothing converts to 0.
    ''' </summary>
    Function ComFinish() As Short
        Dim iAnzKanaele = Nothing
        Dim sZeile As String = ""
        Dim sZeit As String
        Dim strDirecktorObis, strLongName, strRegister, strSavedRegister, strUnit As String
        Dim posHex, pos_ende As Short
        Dim bFirstValidData As Boolean = False
        Dim strStandardTelegramm = "7.71"

        ' Stored before parsing because the code below cuts ReceiveBuf down.
        txtOrigTel(Tab1.SelectedIndex).Text = frmIECCom.ReceiveBuf

        ' InStr returns 0 when "0.0.(" is missing, so posHex equals 5 exactly in that case; the
        ' fallback "0.2.(" value ends at ';' instead of ')'.
        posHex = InStr(frmIECCom.ReceiveBuf, "0.0.(") + 5

        If posHex = 5 Then
            posHex = InStr(frmIECCom.ReceiveBuf, "0.2.(") + 5
            pos_ende = InStr(posHex, frmIECCom.ReceiveBuf, ";")
        Else
            pos_ende = InStr(posHex, frmIECCom.ReceiveBuf, ")")
        End If

        'Messstellenbezeichnung
        MeasurePlace = Mid(frmIECCom.ReceiveBuf, posHex, pos_ende - posHex)
        Me.txtMeasurePlace.Text = MeasurePlace

        ' The device type is the three characters after the identification prefix "/VALSARIX" and
        ' the baud letter of the reply.
        sGerTypTelegramm = Mid(frmIECCom.ReceiveBuf, 11, 3)

        ' From here on a failing statement is skipped and parsing continues with the next one.
        On Error Resume Next

        Dim lvstripper As ListView

        lvstripper = lvLog(Tab1.SelectedIndex)

        If (lvstripper Is Nothing) Then Exit Function

        ' The two branches parse two line layouts: semicolon channel groups for these two numbers,
        ' fixed column positions otherwise.
        If ((frmIECCom.TelNr = "99") Or (frmIECCom.TelNr = "29")) Then

            If (sGerTypTelegramm = "VCC") Then
                strStandardTelegramm = "7.77"
            End If

            frmIECCom.ReceiveBuf = Mid(frmIECCom.ReceiveBuf, InStr(frmIECCom.ReceiveBuf, strStandardTelegramm))
            'Kopfzeile wegfiltern                                '/FRE5ZMD105CT-2.00-V7.71
            frmIECCom.ReceiveBuf = Mid(frmIECCom.ReceiveBuf, InStr(frmIECCom.ReceiveBuf, vbCr) + 2)

            ' dieses Telegramm unterstützt nur eine Ausgabezeile
            Do While InStr(frmIECCom.ReceiveBuf, vbLf & ")" & vbCr) > 1 'Ende

                sZeile = Mid(frmIECCom.ReceiveBuf, 1, InStr(frmIECCom.ReceiveBuf, vbCr) - 1)    'Schnipsel holen
                ' Anzahl der Kanäle ermitteln
                If (Not bFirstValidData) Then
                    ' Only the first data line sets the channel count.
                    iAnzKanaele = BestimmeKanalAnzahl(sZeile)
                    bFirstValidData = True
                End If

                '******************************************************************************************
                'Kanalzeile Auslesen
                frmIECCom.ReceiveBuf = Mid(frmIECCom.ReceiveBuf, Len(sZeile) + 3) 'restliche Zeile abschnippeln und Sorrendung entfernen
                On Error Resume Next
                sZeit = ZeitstringAusTelegramm(sZeile)

                '******************************************************************************************
                ' neuen Eintrag anfügen
                Dim iLastRow As Short

                iLastRow = lvstripper.Items.Count
                ' Columns 0-2 are characters 21-25, the formatted time and characters 16-20.
                strRegister = Mid(sZeile, 21, 5)


                '******************************************************************************************

                Dim kanal_ist As ListViewItem
                kanal_ist = lvstripper.Items.Insert(iLastRow, "")

                kanal_ist.Text = strRegister

                If kanal_ist.SubItems.Count > 1 Then
                    kanal_ist.SubItems.Item(1).Text = sZeit
                Else
                    kanal_ist.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, sZeit))
                End If
                '******************************************************************************************

                '(15)  Status

                Dim Status = Mid(sZeile, 16, 5)


                '******************************************************************************************


                If kanal_ist.SubItems.Count > 2 Then
                    kanal_ist.SubItems.Item(2).Text = Status
                Else
                    kanal_ist.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Status))
                End If

                '******************************************************************************************

                ' ceiling ab Byte 20
                Dim posZiffer = 20
                Dim iZahlSpalte As Short
                Dim posEinheit As Short
                Dim iBuchstabe As Short
                iZahlSpalte = 3

                Do While InStr(posZiffer, sZeile, ";") > 0

                    posZiffer = InStr(posZiffer, sZeile, ";") + 1
                    ' kann ein Problem geben, da bei Folgebuchstaben nicht abgebrochen wird
                    If (Mid(sZeile, posZiffer, 1) = ";") Then
                        Dim iTab As Short
                        For iTab = iZahlSpalte To iZahlSpalte + 2
                            kanal_ist.SubItems.Insert(iZahlSpalte, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, ""))
                        Next
                        iZahlSpalte += 3
                    Else
                        ' A line ending in ';' gets one blank subitem; no ';' follows, so the loop
                        ' ends.
                        If (Mid(sZeile, posZiffer, 1) = "") Then
                            kanal_ist.SubItems.Insert(iZahlSpalte, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, ""))
                        Else
                            'Register
                            Status = Mid(sZeile, posZiffer, 4)

                            If kanal_ist.SubItems.Count > iZahlSpalte Then
                                kanal_ist.SubItems.Item(iZahlSpalte).Text = Status
                            Else
                                kanal_ist.SubItems.Insert(iZahlSpalte, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Status))
                            End If

                            'Verschieben des Zeigers
                            posZiffer = posZiffer + 4
                            iZahlSpalte += 1

                            ' Wert konvertieren
                            posEinheit = InStr(posZiffer, sZeile, ";")

                            ' A last group with no closing ';' is treated as running to the end of
                            ' the line.
                            If posEinheit = 0 Then
                                posEinheit = Len(sZeile) + 1
                            End If

                            ' The length is reduced by one so the unit letter before ';' is left
                            ' out of the value.
                            Status = Mid(sZeile, posZiffer, posEinheit - posZiffer - 1)
                            Status = ConvertDecimalSeparator(Status)

                            If kanal_ist.SubItems.Count > iZahlSpalte Then
                                kanal_ist.SubItems.Item(iZahlSpalte).Text = Status
                            Else
                                kanal_ist.SubItems.Insert(iZahlSpalte, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Status))
                            End If

                            iZahlSpalte += 1

                            ' Einheit
                            Status = Mid(sZeile, posEinheit - 1, 1)
                            iBuchstabe = Asc(Status) - Asc("a")
                            Status = FEinheiten(iBuchstabe)

                            If kanal_ist.SubItems.Count > iZahlSpalte Then
                                kanal_ist.SubItems.Item(iZahlSpalte).Text = Status
                            Else
                                kanal_ist.SubItems.Insert(iZahlSpalte, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Status))
                            End If

                            iZahlSpalte += 1

                        End If
                    End If
                Loop

                '******************************************************************************************
            Loop

        Else

            ' Skips past "(" CR LF, the end of the header line.
            frmIECCom.ReceiveBuf = Mid(frmIECCom.ReceiveBuf, InStr(frmIECCom.ReceiveBuf, "(" & vbCr) + 3)                'Kopfzeile wegfiltern                                '/FRE5ZMD105CT-2.00-V7.71

            Do While InStr(frmIECCom.ReceiveBuf, vbLf & ")" & vbCr) > 1

                sZeile = Mid(frmIECCom.ReceiveBuf, 1, InStr(frmIECCom.ReceiveBuf, vbCr) - 1)    'Schnipsel holen
                ' Anzahl der Kanäle ermitteln
                If (Not bFirstValidData) Then
                    iAnzKanaele = BestimmeKanalAnzahl(sZeile)
                    bFirstValidData = True
                End If

                frmIECCom.ReceiveBuf = Mid(frmIECCom.ReceiveBuf, Len(sZeile) + 3) 'restliche Zeile abschnippeln und Sorrendung entfernen
                sZeit = ZeitstringAusTelegramm(sZeile)
                ' Column layout: characters 17-20, time, characters 22-23, character 24, then
                ' characters 26-30 and the text from 32, or an empty register and the text from 27
                ' when character 26 is ';'.
                strUnit = Mid(sZeile, 17, 4)
                strSavedRegister = Mid(sZeile, 22, 2)
                strDirecktorObis = Mid(sZeile, 24, 1)
                If (Mid(sZeile, 26, 1) = ";") Then
                    strRegister = ""
                    strLongName = Mid(sZeile, 27)
                Else
                    strRegister = Mid(sZeile, 26, 5)
                    strLongName = Mid(sZeile, 32)
                End If

                ' neuen Eintrag anfügen
                Dim iLastRow = lvstripper.Items.Count
                With lvstripper
                    '******************************************************************************************
                    'Register auslesen
                    '******************************************************************************************
                    Dim kanal_ist As ListViewItem
                    kanal_ist = .Items.Insert(iLastRow, "")
                    kanal_ist.Text = strUnit

                    ' Each column is set if it exists, else inserted at its index, which keeps
                    ' every column at a fixed position.
                    If kanal_ist.SubItems.Count > 1 Then
                        kanal_ist.SubItems.Item(1).Text = sZeit
                    Else
                        kanal_ist.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, sZeit))
                    End If

                    If kanal_ist.SubItems.Count > 2 Then
                        kanal_ist.SubItems.Item(2).Text = strSavedRegister
                    Else
                        kanal_ist.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, strSavedRegister))
                    End If

                    If kanal_ist.SubItems.Count > 3 Then
                        kanal_ist.SubItems.Item(3).Text = strDirecktorObis
                    Else
                        kanal_ist.SubItems.Insert(3, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, strDirecktorObis))
                    End If

                    If kanal_ist.SubItems.Count > 4 Then
                        kanal_ist.SubItems.Item(4).Text = strRegister
                    Else
                        kanal_ist.SubItems.Insert(4, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, strRegister))
                    End If

                    If kanal_ist.SubItems.Count > 5 Then
                        kanal_ist.SubItems.Item(5).Text = strLongName
                    Else
                        kanal_ist.SubItems.Insert(5, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, strLongName))
                    End If
                End With
            Loop
        End If

        ComFinish = iAnzKanaele

    End Function

    Public Sub optEndgeräte_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        ' Late-bound through Option Strict Off; only the radio becoming checked acts.
        If eventSender.Checked Then

            txtIECPassWord.Enabled = True
            ' The password box background switches between two OLE system colour values depending
            ' on whether the box is usable.
            txtIECPassWord.BackColor = System.Drawing.ColorTranslator.FromOle(&H80000005)
            bKM2 = False
            optEndgeräte.Checked = True

            'Register Datenabfrage & Log Endgeräte
            Call Register_enablen(optEndgeräte.Checked)
        End If

    End Sub

    Public Sub optKM2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If eventSender.Checked Then

            ' The KM2 query needs no password, so the box is cleared and disabled and bKM2 tells
            ' cmdReadLog_Click to skip the check.
            txtIECPassWord.Enabled = False
            txtIECPassWord.BackColor = System.Drawing.ColorTranslator.FromOle(&H80000004)
            bKM2 = True
            txtIECPassWord.Text = ""

            'Register Datenabfrage & Log Endgeräte
            Register_enablen(optEndgeräte.Checked)

        End If
    End Sub

    'Werden nun über Zeile abgefragt
    Private Sub optShowType_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Explicit calls pass a particular radio as sender and act only when that radio is the
        ' checked one.
        If eventSender.Checked Then

            If optShowType_List.Checked Then
                lvLog(Tab1.SelectedIndex).Visible = True
                txtOrigTel(Tab1.SelectedIndex).Visible = False
            Else
                lvLog(Tab1.SelectedIndex).Visible = False
                txtOrigTel(Tab1.SelectedIndex).Visible = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' Setting SelectedIndex to 0 raises Tab1_SelectedIndexChanged only when the index actually
    ''' changes.
    ''' </summary>
    Public Sub Register_enablen(ByVal bEndgeraet As Object)
        Tab1.TabPages(Daten).Enabled = bEndgeraet
        Tab1.TabPages(eLog).Enabled = bEndgeraet
        Tab1.SelectedIndex = 0
    End Sub

    Private Sub Tab1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Static vorher As Short = Tab1.SelectedIndex
        Dim irow As Short

        '20.09.2010 falsche Zuordnung der Register-Buttons
        For irow = 0 To pnlShape.Length - 1
            ' Only the selected tab's panel stays visible; its VisibleChanged event repaints it
            ' through UpdateShape.
            pnlShape(irow).Visible = irow = Tab1.SelectedIndex
        Next irow

        'neuen Tab visualisieren
        Me.cmdSave.Enabled = lShape(Me.Tab1.SelectedIndex).ForeColor.Equals(System.Drawing.Color.Lime) Or lShape(Me.Tab1.SelectedIndex).ForeColor.Equals(System.Drawing.Color.Red)
        ' Re-reading the telegram number unchecks the date and may lock the show-type controls;
        ' the branches below then set the state for the chosen tab.
        Call cbTelegramme_SelectedIndexChanged(cbTelegramme, New System.EventArgs())

        'Gemäß der Anzeigeart den Tab visualisieren
        Call optShowType_CheckedChanged(optShowType_List, New System.EventArgs())

        'Telegrammabfrage anzeigen
        Select Case Tab1.SelectedIndex
            Case 3
                frmTelegrammabfrage.Visible = True
                chkDate.Enabled = False
                Call cbTelegramme_SelectedIndexChanged(cbTelegramme, System.EventArgs.Empty)
            Case Else
                frmTelegrammabfrage.Visible = False
                ' Leaving tab 3 re-enables the show types and checks chkDate, which rebuilds
                ' RequestInterval.
                Call OptShowTypeEnable(True)
                ' Das Datum darf immer abgesetzt werden
                chkDate.Enabled = True
        End Select

        vorher = Me.Tab1.SelectedIndex

    End Sub

    ''' <summary>
    ''' Returns the number of ';' in the line, since Split gives one more element than separators;
    ''' "a;b;c" gives 2, a line without ';' gives -1.
    ''' </summary>
    Private Function BestimmeKanalAnzahl(ByVal sZeile As String) As Short

        Dim iElemente = Split(sZeile, ";").Length
        If iElemente > 1 Then
            BestimmeKanalAnzahl = iElemente - 1
        Else
            BestimmeKanalAnzahl = -1
        End If

    End Function

    ''' <summary>
    ''' Reads year, month, day, hour, minute and second as two-digit fields from position 1, then
    ''' appends characters 13-15 unchanged; two-digit years above 80 get 1900 added and those below
    ''' 80 get 2000.
    ''' </summary>
    Private Function ZeitstringAusTelegramm(ByVal sZeile As String) As String
        Dim iJahr
        iJahr = CInt(Mid(sZeile, 1, 2))
        If iJahr > 80 Then iJahr += 1900
        If iJahr < 80 Then iJahr += 2000
        Dim iMonat = CInt(Mid(sZeile, 3, 2))
        Dim iTag = CInt(Mid(sZeile, 5, 2))
        ' An invalid month or day throws here; the caller's Resume Next then skips the assignment.
        Dim oDate = New DateTime(iJahr, iMonat, iTag)
        Dim strZeit = oDate.ToShortDateString()
        strZeit = strZeit & "  " & Mid(sZeile, 7, 2) & ":"
        strZeit = strZeit & Mid(sZeile, 9, 2) & ":"
        strZeit = strZeit & Mid(sZeile, 11, 2)
        strZeit = strZeit & Mid(sZeile, 13, 3)
        ZeitstringAusTelegramm = strZeit
    End Function

    Private Sub InitControls()

        ' The element order of every array must follow the tab order, because handlers index them
        ' with Tab1.SelectedIndex.
        pnlShape = {pnlShape_0, pnlShape_1, pnlShape_2, pnlShape_3}

        Dim ishape As Short
        For Each pnl In pnlShape
            pnl.Visible = False
            AddHandler pnl.Paint, AddressOf PaintShape
            AddHandler pnl.VisibleChanged, AddressOf UpdateShape
        Next

        lShape = {lShape_0, lShape_1, lShape_2, lShape_3}

        For Each l In lShape
            AddHandler l.ForeColorChanged, AddressOf UpdateShape
            ' Set after the handler is attached, so the change raises UpdateShape; the panels are
            ' hidden, so nothing is drawn yet.
            l.ForeColor = Color.White
        Next

        lvLog = {lvLog_0, lvLog_1, lvLog_2, lvLog_3}
        ishape = 0

        'Liste Columns Sorter initialisieren
        ReDim lvwColSorter(lvLog.Length - 1)
        For Each lvLogitem In lvLog
            lvwColSorter(ishape) = New ListViewColumnSort()
            ToolTip1.SetToolTip(lvLogitem, FLanguageUtils.GetItem(7473, "Klicken Sie auf einen Wert, um den zugehörigen Status anzuzeigen", ""))
            lvLogitem.ListViewItemSorter = lvwColSorter(ishape)
            AddHandler lvLogitem.ColumnClick, AddressOf ListViewColumnClick
            If lvLogitem Is lvLog_2 Then
                ' Only the lvLog_2 list shows status tooltips on click.
                AddHandler lvLogitem.MouseClick, AddressOf UpdateItemToolTip
            End If
            ishape = ishape + 1
        Next

        AddHandler tmrHideTooltip.Tick, AddressOf HideToolTip

        txtOrigTel = {_txtOrigTel_0, _txtOrigTel_1, _txtOrigTel_2, _txtOrigTel_3}

        ' The handlers are attached here, so property changes made later in Load already raise
        ' them.
        AddHandler optShowType_Ori.CheckedChanged, AddressOf optShowType_CheckedChanged
        AddHandler optShowType_List.CheckedChanged, AddressOf optShowType_CheckedChanged
        AddHandler cbTelegramme.SelectedIndexChanged, AddressOf cbTelegramme_SelectedIndexChanged
        AddHandler cmdReadLog.Click, AddressOf cmdReadLog_Click
        AddHandler cmdSave.Click, AddressOf cmdSave_Click
        AddHandler cmdCancel.Click, AddressOf cmdCancel_Click
        AddHandler dtpFrom.ValueChanged, AddressOf dtp_ValueChanged
        AddHandler dtpTo.ValueChanged, AddressOf dtp_ValueChanged
        AddHandler chkDate.CheckStateChanged, AddressOf chkDate_CheckStateChanged
        AddHandler optEndgeräte.CheckedChanged, AddressOf optEndgeräte_CheckedChanged
        AddHandler optKM2.CheckedChanged, AddressOf optKM2_CheckedChanged

        AddHandler Me.Tab1.SelectedIndexChanged, AddressOf Me.Tab1_SelectedIndexChanged
        AddHandler Me.Tab1.Selecting, AddressOf MyHelper.CheckSelectedTab

        UpdateItemData()

    End Sub

    'Sortieren der ListView
    Private Sub ListViewColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs)
        ' Clicking the same column flips the direction; a new column starts ascending.
        Dim itemIndex = MyHelper.GetIndexOfSender(lvLog, sender)
        ' Get the new sorting column.
        Dim new_sorting_column As ColumnHeader = lvLog(itemIndex).Columns(e.Column)

        ' Figure out the new sorting order.
        If e.Column = lvwColSorter(itemIndex).SortColumn Then
            ' Reverse the current sort direction for this column.
            If lvwColSorter(itemIndex).Order = System.Windows.Forms.SortOrder.Ascending Then
                lvwColSorter(itemIndex).Order = System.Windows.Forms.SortOrder.Descending
            Else
                lvwColSorter(itemIndex).Order = System.Windows.Forms.SortOrder.Ascending
            End If
        Else
            ' Sort a new column and use ascending.
            lvwColSorter(itemIndex).SortColumn = e.Column
            lvwColSorter(itemIndex).Order = System.Windows.Forms.SortOrder.Ascending
        End If

        ' Display the new sort order.
        lvLog(itemIndex).Sorting = lvwColSorter(itemIndex).Order
        lvLog(itemIndex).Sort()
        ListViewColumnSort.ShowSortDirection(lvLog(itemIndex), e.Column)
    End Sub

    'Ausgabe eines Tooltip bei angeclickten Status
    Private Sub UpdateItemToolTip(ByVal sender As Object, ByVal e As MouseEventArgs)

        ' A null sender leaves the handler; the tooltip and timer are reset so each new tooltip
        ' gets the full display time.
        Dim ListView = CType(sender, ListView)

        If ListView Is Nothing Then
            Exit Sub
        End If
        ToolTip2.Hide(ListView)
        tmrHideTooltip.Stop()
        Dim SelectedListViewItem = ListView.FocusedItem

        'Feststellen, welche Spalte angeklickt wurde
        Dim colIndex As Integer = ListViewUtils.GetColumnIndex(ListView, New Point(e.X, e.Y))
        ' A click outside any column shows nothing.
        If colIndex < 0 Then Exit Sub

        Dim itemNow As ListViewItem = ListView.GetItemAt(e.X, e.Y)

        Dim statusText As String = ListViewUtils.GetItemStatusToolTip(itemNow, colIndex, 2, FLanguageUtils)

        ToolTip2.Show(statusText, ListView, e.X, e.Y)
        ' The timer's Tick calls HideToolTip, which hides the tooltip and stops the timer.
        tmrHideTooltip.Start()

    End Sub

    'Ausblenden Tooltip
    Private Sub HideToolTip(ByVal sender As Object, ByVal e As System.EventArgs)
        ToolTip2.Hide(lvLog(Tab1.SelectedIndex))
        tmrHideTooltip.Stop()
    End Sub

    'LED-Status in Tab ändern, wenn Status geändert wird
    Private Sub UpdateShape(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A label colour change repaints the panel with the same index; a panel visibility change
        ' repaints that panel directly.
        If TypeOf sender Is Label Then
            Dim itemIndex = MyHelper.GetIndexOfSender(lShape, sender)
            PaintShape(pnlShape(itemIndex), Nothing)
        Else
            PaintShape(sender, Nothing)
        End If
    End Sub

    Private Sub PaintShape(ByVal sender As Object, ByVal e As PaintEventArgs)
        Dim itemIndex = MyHelper.GetIndexOfSender(pnlShape, sender)
        ' Hidden panels are skipped, so only the selected tab's indicator is drawn.
        If (pnlShape(itemIndex).Visible) Then
            MyHelper.PaintOvalShape(pnlShape(itemIndex), lShape(itemIndex).ForeColor)
        End If
    End Sub

    'ItemData zu cbTelegramm
    Private Sub UpdateItemData()
        ' Gives every telegram entry an item data value of 0.
        Dim index As Short
        For index = 0 To cbTelegramme.Items.Count - 1
            VB6.SetItemData(cbTelegramme, index, 0)
        Next
    End Sub

End Class
