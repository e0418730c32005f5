' Shows and edits a device's battery settings in a child window of mdiTDSModul. Loading the form
' only sets up the controls; FillInBatterieValues later copies the values into them, sets register
' state, battery status and visibility, and reformats the battery-change timestamp. Edits are
' checked through gCheckFormat, keyed by each control's Tag. The write buttons do not send
' anything themselves: they set TDSModul.CommandSet, window and Formular, then call
' StartReadParameter, which acts on that shared state.
Imports System.ComponentModel

Friend Class frmBatterie
	Inherits System.Windows.Forms.Form

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
		InitializeComponent()
		' The form attaches itself to mdiTDSModul and shows that parent, so creating the form is
		' enough to display it inside the main window.
		Me.MdiParent = mdiTDSModul
		mdiTDSModul.Show()
	End Sub

    Private Sub FrmBatterie_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' InitThisForm returns the value used for double buffering.
        Me.DoubleBuffered = MyHelper.InitThisForm(Me, False)


        cboVersorgung.Items.Clear()
        ' The supply choice only exists on TDSMCO devices. Item index 0 means the whole device and
        ' index 1 means only the modem, and CboVersorgung_SelectedIndexChanged relies on that
        ' order.
        If isTDSMCO() Then
            cboVersorgung.Visible = True
            Label1.Visible = True
            cboVersorgung.Items.Add("für ganzes Gerät")
            cboVersorgung.Items.Add("nur für Modem")
            cboVersorgung.DropDownStyle = ComboBoxStyle.DropDown
            cboVersorgung.Enabled = True

        Else
            cboVersorgung.Visible = False
            Label1.Visible = False
        End If

        ' The internal panel stays visible only for RMA representative or RMA workshop users.
        If Not (TDSModul.RMAVertreter) And Not (TDSModul.RMAWerkstatt) Then
            pnlIntern.Visible = False
            fraIntern.Visible = False
        End If


        'Events
        AddHandler cboVersorgung.SelectedIndexChanged, AddressOf CboVersorgung_SelectedIndexChanged
        AddHandler chkNamurspannung.CheckStateChanged, AddressOf ChkNamurspannung_CheckStateChanged

    End Sub

    Private Sub CboVersorgung_SelectedIndexChanged(sender As Object, e As EventArgs)
        gCheckFormat(cboVersorgung.Tag, cboVersorgung.SelectedIndex, cboVersorgung)
        ' Battery care can only be set when "nur für Modem" (index 1) is selected.
        nudBatteriepflege.Enabled = cboVersorgung.SelectedIndex = 1
    End Sub

    Private Sub ChkNamurspannung_CheckStateChanged(sender As Object, e As EventArgs)
        gCheckFormat(chkNamurspannung.Tag, chkNamurspannung.CheckState, chkNamurspannung)
    End Sub

    Private Sub CmdWriteBatChange_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdWriteBatChange.Click

        Dim lButtonPressed As Short

        ' The index for BATCHANGE is stored in TDSModul.W2Index as a string, and its command value
        ' is set to "100" before the command is started.
        TDSModul.W2Index = CStr(GetW2Index("BATCHANGE"))
        TDS.W2Command(CInt(TDSModul.W2Index)).sValue = "100"
        ' Without W2 write rights, the user must press the calibration button and confirm. In that
        ' case the command runs through frmSonderCommand rather than this form. Cancel only shows
        ' a message and sends nothing.
        If Not (gGetW2Right(CShort(TDSModul.W2Index))) Then
            lButtonPressed = MsgBox("Betätigen Sie den Eichtaster. Drücken Sie anschließend die Taste 'OK'!", MsgBoxStyle.Information Or MsgBoxStyle.OkCancel)
            If lButtonPressed = MsgBoxResult.Ok Then
                TDSModul.CommandSet = "SONDERCOMMAND"
                TDSModul.window = "FRMBATTERIE"
                TDSModul.Formular = frmSonderCommand
                StartReadParameter(True)
            Else
                lButtonPressed = MsgBox("Ausführung des Sonderbefehls abgebrochen!", MsgBoxStyle.Information)
            End If
        Else
            TDSModul.CommandSet = "SONDERCOMMAND"
            TDSModul.window = "FRMBATTERIE"
            TDSModul.Formular = Me
            StartReadParameter(True)
        End If


    End Sub

    Private Sub CmdClose_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdClose.Click

        ' The form closes only when ResetChangings returns True, so pending edits can keep it
        ' open.
        If ResetChangings() Then
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' The order matters. FormatDate reads txtBatChangeDat.Text, so it must run after
    ''' gFillInFormular has filled the controls.
    ''' </summary>
    Public Sub FillInBatterieValues()

        gFillInFormular(Me)
        gSetRegister(Me)
        FillBatterieStatus()
        SetVisible()
        FormatDate()

    End Sub

    Private Sub FormatDate()

        Dim sHelpDat, sHelpTime As String
        Dim lHelpTime, lHelpCorr As Short
        Dim lHelpDay As Short
        Dim dHelpDat As System.DateTime

        sHelpDat = GetDelValue("zhbb")

        ' The raw text is laid out as YYMMDDhhmmss followed by a three-character signed hour
        ' correction at positions 13-15. If these parts are not numeric, CShort throws.
        sHelpDat = txtBatChangeDat.Text

        'Zeitformatierung
        lHelpCorr = CShort(Mid(sHelpDat, 13, 3))
        lHelpTime = CShort(Mid(sHelpDat, 7, 2))
        ' The correction shifts the hour, and a wrap past midnight moves the date by one day.
        ' Example: "240315223045+03" gives 22+3=25, which becomes hour 1 on the next day, so the
        ' result is 16.03.2024 with time "1:30:45".
        lHelpTime = lHelpTime + lHelpCorr
        If lHelpTime > 23 Then
            lHelpDay = 1
            lHelpTime = lHelpTime - 24
        ElseIf lHelpTime < 0 Then
            lHelpDay = -1
            lHelpTime = lHelpTime + 24
        Else
            lHelpDay = 0
        End If
        'Datumsformatierung
        dHelpDat = DatumAusText(sHelpDat)
        dHelpDat = DateAdd(DateInterval.Day, lHelpDay, dHelpDat)
        ' The hour is written without a leading zero. Minutes and seconds are copied unchanged
        ' from the raw text.
        sHelpTime = CStr(lHelpTime) + ":" + Mid(sHelpDat, 9, 2) + ":" + Mid(sHelpDat, 11, 2)
        txtBatChangeDat.Text = dHelpDat.ToShortDateString & "  " & sHelpTime

    End Sub

    Public Sub CmdWrite_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdWrite.Click

        TDSModul.CommandSet = "WRITECOMMANDS"
        TDSModul.window = "FRMBATTERIE"
        TDSModul.Formular = Me
        StartReadParameter(True)

    End Sub

    Private Sub NudNetzmeldung_Changed(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles nudNetzmeldung.ValueChanged
        gCheckFormat(nudNetzmeldung.Tag, nudNetzmeldung.Value.ToString(), nudNetzmeldung)
    End Sub


    Private Sub NupBatteriepflege_Changed(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles nudBatteriepflege.ValueChanged
        gCheckFormat(nudBatteriepflege.Tag, nudBatteriepflege.Value.ToString(), nudBatteriepflege)
    End Sub

    ''' <summary>
    ''' Cancel is read before gCheckFormat and written back afterwards, so the check never changes
    ''' whether validation is cancelled. The same pattern is used in each Validating handler below.
    ''' </summary>
    Private Sub TxtCapacity_Validating(ByVal eventSender As System.Object, ByVal eventArgs As CancelEventArgs) Handles txtCapacity.Validating

        Dim Cancel As Boolean = eventArgs.Cancel
        gCheckFormat(txtCapacity.Tag, txtCapacity.Text, txtCapacity)
        eventArgs.Cancel = Cancel

    End Sub


    Private Sub Txtlastcapacity_Validating(ByVal eventSender As System.Object, ByVal eventArgs As CancelEventArgs) Handles txtlastcapacity.Validating

        Dim Cancel As Boolean = eventArgs.Cancel
        gCheckFormat(txtlastcapacity.Tag, txtlastcapacity.Text, txtlastcapacity)
        eventArgs.Cancel = Cancel

    End Sub

    Private Sub TxtSollverbrauch_Validating(ByVal eventSender As System.Object, ByVal eventArgs As CancelEventArgs) Handles txtSollverbrauch.Validating

        Dim Cancel As Boolean = eventArgs.Cancel
        gCheckFormat(txtSollverbrauch.Tag, txtSollverbrauch.Text, txtSollverbrauch)
        eventArgs.Cancel = Cancel

    End Sub

    Private Sub TxtRuhestrom_Validating(ByVal eventSender As System.Object, ByVal eventArgs As CancelEventArgs) Handles txtRuhestrom.Validating

        Dim Cancel As Boolean = eventArgs.Cancel
        gCheckFormat(txtRuhestrom.Tag, txtRuhestrom.Text, txtRuhestrom)
        eventArgs.Cancel = Cancel

    End Sub


    Private Sub TxtArbeitsstrom_Validating(ByVal eventSender As System.Object, ByVal eventArgs As CancelEventArgs) Handles txtArbeitsstrom.Validating

        Dim Cancel As Boolean = eventArgs.Cancel
        gCheckFormat(txtArbeitsstrom.Tag, txtArbeitsstrom.Text, txtArbeitsstrom)
        eventArgs.Cancel = Cancel

    End Sub


    Private Sub TxtPflegestrom_Validating(ByVal eventSender As System.Object, ByVal eventArgs As CancelEventArgs) Handles txtPflegestrom.Validating

        Dim Cancel As Boolean = eventArgs.Cancel
        gCheckFormat(txtPflegestrom.Tag, txtPflegestrom.Text, txtPflegestrom)
        eventArgs.Cancel = Cancel

    End Sub


    Private Sub TxtBedienstrom_Validating(ByVal eventSender As System.Object, ByVal eventArgs As CancelEventArgs) Handles txtBedienstrom.Validating

        Dim Cancel As Boolean = eventArgs.Cancel
        gCheckFormat(txtBedienstrom.Tag, txtBedienstrom.Text, txtBedienstrom)
        eventArgs.Cancel = Cancel

    End Sub

    Private Sub TxtAusgangsstrom_Validating(ByVal eventSender As System.Object, ByVal eventArgs As CancelEventArgs) Handles txtAusgangsstrom.Validating

        Dim Cancel As Boolean = eventArgs.Cancel
        gCheckFormat(txtAusgangsstrom.Tag, txtAusgangsstrom.Text, txtAusgangsstrom)
        eventArgs.Cancel = Cancel

    End Sub

    Private Sub FillBatterieStatus()

        ' The status fields are only overwritten when a remaining capacity is known. Otherwise
        ' they keep whatever they showed before.
        If Len(sBattRestkapazität) > 0 Then
            txtRestkapazität.Text = sBattRestkapazität
            txtWechseldatum.Text = sBattWechseldatum
            txtEinbaudatum.Text = sBattEinsetzdatum
        End If

    End Sub
    ''' <summary>
    ''' Reads the first six characters as YYMMDD and prefixes the year with "20", so "240315" gives
    ''' 15 March 2024.
    ''' </summary>
    Function DatumAusText(ByVal sDatumstring As String) As System.DateTime

        DatumAusText = DateSerial(CInt("20" + Mid(sDatumstring, 1, 2)), CInt(Mid(sDatumstring, 3, 2)), CInt(Mid(sDatumstring, 5, 2)))

    End Function

    Private Sub SetVisible()

        txtAusgangsstrom.Visible = Not (isKM2)
        Label16.Visible = Not (isKM2)
        Label17.Visible = Not (isKM2)
        ' The Namur voltage checkbox's visibility is only changed for workshop users, and only
        ' MC2, TC2 or KMU devices show it. For other users it keeps its current state.
        If TDSModul.RMAWerkstatt Then
            chkNamurspannung.Visible = ((isMC2() OrElse isTC2()) OrElse isKMU())
        End If

        ' This repeats the TDSMCO check from Load each time values are filled in. Label1 is not
        ' updated here.
        cBoVersorgung.Visible = isTDSMCO()

        pnlNetzMeldung.Visible = isNetzmeldung()
        nudNetzmeldung.Enabled = True

    End Sub

End Class
