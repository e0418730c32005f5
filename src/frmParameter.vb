' Shows the data elements held in TDS.DEL in a list view and lets the user edit, read, save, print
' and write them, with the data source chosen by the MDI menu checks mQuelleDatei (file) or
' mQuelleTDS (device). FillinListbox builds one row per element through AddListViewEntry, marking
' editable rows bold. A label edit stores the new text in the element's ChangedValue while Value
' stays unchanged. Closing with cmdClose copies Value back over ChangedValue, discarding edits.
' Activated registers the form in TDSModul.Formular, and Load attaches the resize layout.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6.Support
Friend Class frmParameter
    Inherits System.Windows.Forms.Form
    '##ModelId=3BFE3D2400F5
    Private sZeitPC As String
    '##ModelId=3BFE3D240218
    Private sUTCPC As String

#Region "Button-Events"

    ''' <summary>
    ''' Copies every element's Value back into ChangedValue, so edits not yet written to the device
    ''' are dropped when the form closes.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Dim I As Short

        ' TDS.DEL is Nothing until parameters have been loaded, so the reset is skipped then.
        If Not (TDS.DEL) Is Nothing Then
            For I = 0 To TDS.DEL.Length - 1
                TDS.DEL(I).ChangedValue = TDS.DEL(I).Value
            Next
        End If

        If IsQuelleDatei() Then UpdateMenu(2) Else UpdateMenu(0)
        Me.Close()
    End Sub

    Private Sub cmdDrucken_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDrucken.Click
        Dim pdfDateiname As String = TDSModul.VerzeichnisParameter & "\" & GetDelValue("abc") & ".htm"
        Dim sPathNameReport As String
        Dim sGeraetetypParameterReport, fname, fNameOut As String
        Dim internExternBattNr As Object
        Dim bParameterAenderbar As Boolean = True
        Dim sBattRestkapazitaet, sBattWechseldatum As String

        ' True when the source is a file; in that case the battery capacity and change date copies
        ' are blanked.
        internExternBattNr = mdiTDSModul.mQuelleDatei.Checked
        sBattRestkapazitaet = modMain.sBattRestkapazität
        sBattWechseldatum = modMain.sBattWechseldatum

        If internExternBattNr Then
            sBattRestkapazitaet = ""
            sBattWechseldatum = ""
        End If

        ' A file source reports straight from the loaded parameter file; a device source reports
        ' from Temp.par in the parameter directory.
        If mdiTDSModul.mQuelleDatei.Checked Then
            sPathNameReport = TDSModul.sFileParameterSet
        Else
            ' bei Parameter aus Datenlogger:
            ' aktuelle Parameter erst mal in Temp-Datei speichern
            sPathNameReport = TDSModul.VerzeichnisParameter & "\Temp.par"

        End If

        sGeraetetypParameterReport = htmlExport.ErmittleGeräteTyp(sPathNameReport, True)

        ' The report template is always Parameter.xml; the output name is picked from the first
        ' three characters of the device type, e.g. "MC2…" gives "G963-MC2", and any other prefix,
        ' including an empty type, falls to Case Else.
        fname = TDSModul.VerzeichnisVorlagen & "\Parameter.xml"

        ' Überprüfen, ob es sich um ein par-File einer KMU handelt (dann Acucard-Report verwenden)
        Select Case Mid(sGeraetetypParameterReport, 1, 3)
            Case "KMU", "TC2"
                fNameOut = "G989-KMU_G954-TC2"
            Case "MC2"
                fNameOut = "G963-MC2"
            Case Else
                fNameOut = "K930-TDS_K945-MCO_G964-KM2"
        End Select

        ' An empty path, possible when a file source has no file set, produces no report.
        If sPathNameReport.Length > 0 Then

            ' With ReportAutoSave "1" the PDF goes directly into the output directory and is
            ' opened if OpenPdf converts to True with CBool; any other setting shows a preview
            ' instead.
            If TDSModul.ReportAutoSave = "1" Then

                htmlExport.CreatePDFReport(TDSModul.VerzeichnisPDFAusgabe, fname, fNameOut, sPathNameReport, sGeraetetypParameterReport, CBool(TDSModul.OpenPdf))

            Else
                htmlExport.CreatePDFReport_Preview(fname, fNameOut, sPathNameReport, sGeraetetypParameterReport)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Exactly one branch runs because of Exit Sub; if neither source is checked, nothing happens.
    ''' </summary>
    Public Sub cmdRead_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles cmdRead.Click
        ' Before the device read starts, the command set, window name and form reference are
        ' stored in TDSModul.
        If mdiTDSModul.mQuelleTDS.Checked Then
            ' falls WriteCommands hängen geblieben
            TDSModul.CommandSet = "WRITECOMMANDS"
            TDSModul.window = "FRMPARAMETER"
            TDSModul.Formular = Me

            StartReadParameter(True)
            Exit Sub
        End If

        If mdiTDSModul.mQuelleDatei.Checked Then
            ' For a file source the values are saved with SaveValues(21) and the list is rebuilt
            ' from TDS.DEL.
            SaveValues(21)
            FillinListbox()
            Exit Sub
        End If
    End Sub

    Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click

        Dim dateTime1 As Date = Now

        With mdiTDSModul.CMDialogSave
            .InitialDirectory = TDSModul.VerzeichnisParameter
            .Title = "Parametersatz speichern"
            ' The rbPar radio button selects between .par and .csv for both the filter and the
            ' suggested file name.
            If rbPar.Checked Then .Filter = "Parametersatz (*.par)|*.par" Else .Filter = "Parametersatz (*.csv)|*.csv"
            .FileName = BildeDateiNamen(rbPar.Checked)
            .AutoUpgradeEnabled = False
            ' Errors from the dialog or from SaveHardDisk are caught until On Error GoTo 0; a
            ' failed save is reported to the user and the previous file name is kept.
            On Error Resume Next

            Select Case .ShowDialog()

                Case Windows.Forms.DialogResult.OK
                    ' The previous path and name are kept so they can be restored if saving fails;
                    ' Err.Clear makes sure only errors raised from here on count.
                    Dim sAltFile As String = TDSModul.sFileParameterSet
                    Dim sAltName As String = TDSModul.sFilenameParameterSet
                    Err.Clear()
                    ' The global file path and name are set before SaveHardDisk runs, so the new
                    ' name is already in place during the save.
                    TDSModul.sFileParameterSet = .FileName
                    TDSModul.sFilenameParameterSet = System.IO.Path.GetFileName(.FileName)
                    SaveHardDisk(rbPar.Checked)
                    If Err.Number <> 0 Then
                        TDSModul.sFileParameterSet = sAltFile
                        TDSModul.sFilenameParameterSet = sAltName
                        MsgBox("Datei " & .FileName & vbNewLine & "kann nicht in " & .InitialDirectory & vbNewLine & "gespeichert werden!" & vbNewLine & "(eventuell fehlen Schreibrechte)", MsgBoxStyle.Information)
                    End If

                ' Cancel leaves the file settings untouched.
                Case Windows.Forms.DialogResult.Cancel

            End Select
            On Error GoTo 0

        End With
    End Sub

    Private Sub cmdWrite_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdWrite.Click
        ' Writing is delegated to the MDI parent's menu handler.
        mdiTDSModul.mWriteAllParameter_Click()
    End Sub

    Private Sub mReadParameter_Click()
        StartReadParameter(True)
    End Sub

    Private Sub mSchnittstelle_Click()
        frmTransfer.ShowDialog()
    End Sub

    Private Sub mTransfer_Click()
        frmTransfer.Show()
    End Sub

    Private Sub frmParameter_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated

        ' Writing requires the "ES" right; saving is only enabled when the source is the device.
        cmdWrite.Enabled = GetRechte("ES")
        cmdSave.Enabled = mdiTDSModul.mQuelleTDS.Checked
        TDSModul.Formular = Me
        ' Each activation resets the format to .par.
        rbPar.Checked = True
        UpdateMenu(1)

        Activate()

    End Sub

    Private Sub frmParameter_Resize(sender As Object, e As EventArgs)

        ' Layout is skipped while minimized so sizes are not computed from the collapsed form.
        If WindowState = FormWindowState.Minimized Then Exit Sub

        With lvParams

            ' For a device source with an RMA role the list starts lower (480 twips) and is 2000
            ' twips shorter than the form, otherwise 120 and 1500. Example: form height 9000
            ' twips, no RMA role: list top 120, height 7500, so Save/Print/Write/Close sit at 7670
            ' and Read at 8120.
            If mdiTDSModul.mQuelleTDS.Checked And (TDSModul.RMAVertreter Or TDSModul.RMAWerkstatt) Then
                .Top = VB6.TwipsToPixelsY(480)
                .Height = VB6.TwipsToPixelsY(CInt(VB6.PixelsToTwipsY(Me.Height) - 2000))
            Else
                .Top = VB6.TwipsToPixelsY(120)
                .Height = VB6.TwipsToPixelsY(CInt(VB6.PixelsToTwipsY(Me.Height) - 1500))
            End If

            cmdRead.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.Top) + VB6.PixelsToTwipsY(.Height) + 500)
            cmdSave.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.Top) + VB6.PixelsToTwipsY(.Height) + 50)
            cmdDrucken.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.Top) + VB6.PixelsToTwipsY(.Height) + 50)
            cmdWrite.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.Top) + VB6.PixelsToTwipsY(.Height) + 50)
            cmdClose.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(.Top) + VB6.PixelsToTwipsY(.Height) + 50)

        End With

    End Sub

#End Region

    Public Sub FillinListbox()
        Dim ii As Short

        ' Rows are added only for elements that are not named "add", "ade" or "zae"
        ' (case-insensitive), unless RMAVertreter is set; And binds tighter than Or, so
        ' RMAVertreter shows every element.
        gSetRegister(Me)

        colWert.DisplayIndex = 2

        lvParams.Items.Clear()
        ' Any exception while adding rows is swallowed, so the list may stay partly filled.
        Try
            If Not TDS.DEL Is Nothing Then
                For ii = 0 To TDS.DEL.Length - 1
                    If LCase(TDS.DEL(ii).DEL) <> "add" And LCase(TDS.DEL(ii).DEL) <> "ade" And LCase(TDS.DEL(ii).DEL) <> "zae" Or TDSModul.RMAVertreter Then
                        AddListViewEntry(ii)
                    End If
                Next ii
            End If
        Catch exp As Exception

        End Try

        sZeitPC = DateTimePC("")
        sUTCPC = DateTimePC("UTC")


    End Sub

    Private Sub frmParameter_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        If IsQuelleDatei() Then UpdateMenu(2) Else UpdateMenu(0)

    End Sub

    Private Sub ListView1_AfterLabelEdit(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.LabelEditEventArgs) Handles lvParams.AfterLabelEdit
        Dim cancel As Boolean = eventArgs.CancelEdit
        Dim label As String = eventArgs.Label

        ' Label is Nothing when the edit ends without a change, so nothing is stored.
        If label Is Nothing Then Exit Sub

        ' The edited row is taken from the focused item; column 1 holds the element name, which
        ' GetArrayNumber turns into the TDS.DEL index.
        Dim it1 As ListViewItem = lvParams.Items(lvParams.FocusedItem.Index)

        Dim delListe() As TTDSDELDEFINTION = TDS.DEL

        Dim s As String = it1.SubItems.Item(1).Text

        Dim i As Short = GetArrayNumber(s)

        it1.SubItems.Item(1).Text = s

        ' Only ChangedValue is set; Value stays unchanged, and cmdClose uses it to discard the
        ' edit.
        delListe(i).ChangedValue = label

        mdiTDSModul.UpdateStatusBar()

    End Sub

    Private Sub lvParams_ItemSelectionChanged(sender As Object, e As ListViewItemSelectionChangedEventArgs) Handles lvParams.ItemSelectionChanged
        ' Deselection events and rows with an empty name column are ignored.
        If Not e.IsSelected Then Exit Sub

        Dim s As String = e.Item.SubItems.Item(1).Text

        If s = "" Then Exit Sub

        Dim i As Short = GetArrayNumber(s)

        ' Bold rows are those AddListViewEntry marked as editable; selecting any other row shows a
        ' read-only notice.
        If e.Item.Font.Bold = False Then
            Dim outputstr As Short = MsgBox("Datenelement: '" & TDS.DEL(i).DEL & "' [" & TDS.DEL(i).Description & "] " & vbNewLine & New String("-"c, 100) & vbNewLine & "Das Datenelement kann nicht geändert werden!", MsgBoxStyle.Information)
        End If


    End Sub

    Private Sub AddListViewEntry(ByVal n As Short)
        Dim bAllowed As Boolean
        Dim lvItem As ListViewItem


        lvItem = lvParams.Items.Add(GetDelValue(TDS.DEL(n).DEL))

        ' Needed so the bold font can be set on single subitems instead of the whole row.
        lvItem.UseItemStyleForSubItems = False

        ' The count checks let the code overwrite existing subitems or insert them, so columns 1
        ' and 2 always hold name and description.
        If lvItem.SubItems.Count > 1 Then
            lvItem.SubItems(1).Text = TDS.DEL(n).DEL
        Else
            lvItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, TDS.DEL(n).DEL))
        End If


        If lvItem.SubItems.Count > 2 Then
            lvItem.SubItems(2).Text = TDS.DEL(n).Description
        Else
            lvItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, TDS.DEL(n).Description))
        End If

        ' The tooltip shows Res as the firmware version from which the element exists.
        lvItem.ToolTipText = "Datenelement '" & TDS.DEL(n).DEL & "' implementiert ab Firmware-Version " & TDS.DEL(n).Res

        ' Evaluates as (right for n And an RMA role) Or file source, so every element is editable
        ' when the source is a file.
        bAllowed = gGetRight(n) And (TDSModul.RMAVertreter Or TDSModul.RMAWerkstatt) Or mdiTDSModul.mQuelleDatei.Checked

        If bAllowed Then
            lvItem.SubItems(0).Font = New System.Drawing.Font(lvItem.Font, FontStyle.Bold)
            lvItem.SubItems(1).Font = New System.Drawing.Font(lvItem.Font, FontStyle.Bold)
        End If

    End Sub

    Private Function DateTimePC(ByRef sModus As String) As String

        Dim t As TimeZoneInfo = New TimeZoneInfo
        Dim dtUTC As Date = t.GMTTime

        ' Also updates the TimePC label with the local time as HH:mm:ss, zero-padded, e.g. hour 7
        ' minute 5 gives "07:05:…".
        TimePC.Text = t.LocalTime.Hour.ToString("00") & ":" & t.LocalTime.Minute.ToString("00") & ":" & t.LocalTime.Second.ToString("00")

        ' Builds the local time as dd.MM.yyyy HH:mm:ss.
        DateTimePC = t.LocalTime.Day.ToString("00") & "." & t.LocalTime.Month.ToString("00") & "." & t.LocalTime.Year.ToString("0000") & " " & t.LocalTime.Hour.ToString("00") & ":" & t.LocalTime.Minute.ToString("00") & ":" & t.LocalTime.Second.ToString("00")

        If sModus = "UTC" Then
            ' In UTC mode the result is GMTTime converted to text through the implicit conversion
            ' Option Strict Off allows, replacing the formatted string.
            DateTimePC = dtUTC
        Else
            ' Otherwise the first four characters of the zone name are appended, looked up through
            ' the current bias in minutes divided by 60.
            DateTimePC = DateTimePC & " " & Mid(modMain.pZeitzone(TimeZoneIndex(t.CurrentBias / 60)).sZeitzonenbezeichnung, 1, 4)
        End If

        t = Nothing
    End Function

    Private Sub frmParameter_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' InitThisForm's result decides double buffering.
        Me.DoubleBuffered = MyHelper.InitThisForm(Me, False)
        ' The resize handler is attached here instead of with Handles, so the setting of Size on
        ' the next line already runs the layout.
        AddHandler Me.Resize, AddressOf frmParameter_Resize
        Me.Size = New Size(700, 600)

    End Sub

End Class
