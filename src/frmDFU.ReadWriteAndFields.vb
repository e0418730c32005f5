' Handles the buttons, combo boxes and text boxes of the remote-connection form: it reads or
' writes the configuration, rebuilds the combo lists for the firmware version and device type, and
' shows or hides parameter groups from the selections and the stored values such as ZBAC.
' FillInValuesDFU rebuilds the lists through FillCombobox before filling the form, so every fill
' sees lists that match FWVersion. Handlers pass each edited value to gCheckFormat with the
' control's Tag. Several handlers fall back to GetDelValue when their combo has no selection. The
' Validating handlers set Cancel to keep focus on an invalid field.
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class frmDFU
    Inherits System.Windows.Forms.Form

#Region "Kommandos der Buttons"
    ''' <summary>
    ''' The source depends on which menu item is checked. With the device as source, the three
    ''' TDSModul fields are set before StartReadParameter(True) is called. With a file as source,
    ''' SaveValues runs first and FillInValuesDFU then rebuilds the lists and fills the form. If
    ''' neither item is checked, the click does nothing.
    ''' </summary>
    Public Sub cmdRead_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRead.Click
        If mdiTDSModul.mQuelleTDS.Checked Then
            'Die Konfiguration von der Einheit holen und nachher füllen
            TDSModul.CommandSet = "READALLCOMMANDS"
            TDSModul.window = "FRMDFU"
            TDSModul.Formular = Me
            StartReadParameter(True)
        ElseIf mdiTDSModul.mQuelleDatei.Checked Then
            SaveValues(21)
            FillInValuesDFU()
        End If

    End Sub

    ''' <summary>
    ''' Modus is a list position from FillCombobox: 0 RS232, 1 Analog, 2 ISDN, 3 GSM, 4 GPRS, 5
    ''' Ethernet. Only positions 4 and 5 must pass ValidateDauerverbindung, and a True result (an
    ''' error) stops the write. For example, "GSM-Modem" gives 3 and is written without that check.
    ''' </summary>
    Private Sub cmdWriteImpulswerte_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdWriteImpulswerte.Click
        Dim Modus As Short = cboSchnittstellentyp.SelectedIndex
        Dim Fehler As Boolean

        If Modus = 5 Or Modus = 4 Then
            Fehler = ValidateDauerverbindung(Modus)
        Else
            Fehler = False
        End If
        If Fehler = False Then
            'Die Daten zum TDS senden
            TDSModul.CommandSet = "WRITECOMMANDS"
            TDSModul.window = "FRMDFU"
            TDSModul.Formular = Me
            StartReadParameter(True)
        End If

    End Sub

    Private Sub cmdZeitfenster_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdZeitfenster.Click
        WahlZeitfenster(Me)
    End Sub

#End Region

    Private Sub COMTab_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles COMTab.SelectedIndexChanged
        Static OldIndex As Short = COMTab.SelectedIndex
        OldIndex = COMTab.SelectedIndex
    End Sub

    ''' <summary>
    ''' The chkModemÄndern handler is called directly, so its dependent state is applied once at
    ''' load without a click. The result of ValidateIPAdresse for the DNS field is discarded.
    ''' </summary>
    Private Sub frmDFU_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        chkModemÄndern_CheckStateChanged(chkModemÄndern, New System.EventArgs())
        ValidateIPAdresse(txtIPDNS.Text, False, False)
        'Length anpassen
        Size = New System.Drawing.Size(600, 810)
    End Sub

    ''' <summary>
    ''' Item order matters, because other code compares SelectedIndex with ENUMSchnittstellentyp and
    ''' stores indexes through gCheckFormat. With FWVersion 1.4, only the four entries up to GSM
    ''' exist. With 4.2 on a type other than KM2, GPRS and Ethernet are both added, so Ethernet
    ''' lands at index 5.
    ''' </summary>
    Private Sub FillCombobox()
        Dim I As Short

        For I = 0 To 2
            cboProtokoll(I).Items.Clear()
            ' Combo 1 offers IEC/M-Bus, and combos 0 and 2 offer Variabel/Fix. Index 0 of combos 0
            ' and 2 (Variabel) goes with a baud of 300 in FillInValuesDFU and
            ' cboProtokoll_SelectedIndexChanged.
            If I = 1 Then
                cboProtokoll(I).Items.Add("IEC")
                cboProtokoll(I).Items.Add("M-Bus")
            Else
                cboProtokoll(I).Items.Add("Variabel")
                cboProtokoll(I).Items.Add("Fix")
            End If
        Next I

        cboSchnittstellentyp.Items.Clear()
        cboSchnittstellentyp.Items.Add("RS232")
        cboSchnittstellentyp.Items.Add("Analog-Modem")
        cboSchnittstellentyp.Items.Add("ISDN-Modem")
        cboSchnittstellentyp.Items.Add("GSM-Modem")

        If FWVersion >= 1.5 Then
            cboSchnittstellentyp.Items.Add("GPRS-Modem")
        End If

        If FWVersion >= 4.2 And TDS.Typ <> "KM2" Then
            cboSchnittstellentyp.Items.Add("Ethernet-Modem")

            ' cboEingehendeVerb is only refilled when Ethernet is offered; otherwise it keeps
            ' whatever items it already holds.
            cboEingehendeVerb.Items.Clear()
            cboEingehendeVerb.Items.Add("ablehnen")
            cboEingehendeVerb.Items.Add("bedingt bei Push")
            cboEingehendeVerb.Items.Add("zulassen")
        End If


        cboProtokollierung.Items.Clear()
        cboProtokollierung.Items.Add("Aus")
        cboProtokollierung.Items.Add("Alle ein")
        cboProtokollierung.Items.Add("Nur Fehler ein")


        ' Each entry carries its ENUMGPRSNewValMode value as item data, and the handler stores
        ' that value rather than the index. Below 2.71 the two "Dauer" modes are in this list;
        ' from 2.71 they move to cboDauerVerbindung instead.
        cboGPRSNewValMode.Items.Clear()
        cboGPRSNewValMode.Items.Add(New VB6.ListBoxItem("Aus", ENUMGPRSNewValMode.Aus))
        cboGPRSNewValMode.Items.Add(New VB6.ListBoxItem("Aktiv ohne Sync", ENUMGPRSNewValMode.Aktiv_ohne_Sync))
        cboGPRSNewValMode.Items.Add(New VB6.ListBoxItem("Aktiv mit Zeitsync", ENUMGPRSNewValMode.Aktiv_mit_Zeitsync))
        If FWVersion < 2.71 Then
            cboGPRSNewValMode.Items.Add(New VB6.ListBoxItem("Dauer ohne Sync", ENUMGPRSNewValMode.Dauer_ohne_Sync))
            cboGPRSNewValMode.Items.Add(New VB6.ListBoxItem("Dauer mit Zeitsync", ENUMGPRSNewValMode.Dauer_mit_Zeitsync))
        Else
            FillDauerverbindung()
        End If

        UpdateItemData()

        COMTab.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' The old index is taken before Clear, because Clear resets the selection to -1. If ZBAC is
    ''' "5", the list holds only off/on. Otherwise it holds off plus three push modes, and from FW
    ''' 2.75 also three pull modes.
    ''' </summary>
    Private Sub FillDauerverbindung()
        Dim OldIndex As Integer
        Dim sDauerverbindung As String

        OldIndex = cboDauerVerbindung.SelectedIndex
        cboDauerVerbindung.Items.Clear()
        cboDauerVerbindung.Items.Add("Dauerverbindung aus")
        sDauerverbindung = GetDelValue("ZBAC")

        If sDauerverbindung = "5" Then
            cboDauerVerbindung.Items.Add("Dauerverbindung ein")
        Else
            cboDauerVerbindung.Items.Add("Push nicht unterbrechbar")
            cboDauerVerbindung.Items.Add("Push autorisiert unterbrechbar")
            cboDauerVerbindung.Items.Add("Push unterbrechbar")

            If FWVersion >= 2.75 Then
                cboDauerVerbindung.Items.Add("Pull nicht unterbrechbar")
                cboDauerVerbindung.Items.Add("Pull autorisiert unterbrechbar")
                cboDauerVerbindung.Items.Add("Pull unterbrechbar")

            End If
        End If

            ' The old selection is restored only if it still fits the new list. For example, an
            ' old index 5 (a pull mode) with ZBAC "5" (two entries) leaves the selection at -1,
            ' which the handler later resolves from ZBAMK.
            If OldIndex < cboDauerVerbindung.Items.Count Then
                cboDauerVerbindung.SelectedIndex = OldIndex
            End If
    End Sub

    Public Sub ShowFrmDFU()
        FillInValuesDFU()
    End Sub
    ''' <summary>
    ''' The lists are rebuilt before gFillInFormular runs, so the fill sees the item lists for the
    ''' current FWVersion and type.
    ''' </summary>
    Private Sub FillInValuesDFU()
        FillCombobox()
        gFillInFormular(Me)
        gSetRegister(Me)

        Dim i As Short

        ' For combos 0 and 2, a baud text of "300" selects Variabel and sets the baud combo to
        ' index 2. Any other text selects Fix. Combo 1 is left as gFillInFormular set it.
        For i = 0 To 2
            If i = 1 Then 'Hier muss IEC oder M-Bus stehen
            ElseIf cboBaud(i).Text = "300" Then   'Baudrateneinstellungen
                cboProtokoll(i).SelectedIndex = 0
                cboBaud(i).SelectedIndex = 2
            Else
                cboProtokoll(i).SelectedIndex = 1
            End If
        Next i

        'Übergabe der Transhour- bzw. Keep Alive(KM2)- Zeiten
        Dim sString As String
        Dim k As Short

        ' txtzbami holds two-digit hour pairs, and it is read first because
        ' txtGPRSTranshour_TextChanged rebuilds it from the boxes whenever one of them changes.
        ' For example, "0618" gives box 1 "06" and box 2 "18". Box 0 is never cleared or filled
        ' here.
        sString = txtzbami.Text

        k = CShort(txtGPRSTranshour.Length)

        For i = 2 To k
            txtGPRSTranshour(i - 1).Text = ""
        Next i


        For i = 1 To CShort(Len(sString) / 2)
            txtGPRSTranshour(i).Text = Mid(sString, (i - 1) * 2 + 1, 2)
        Next i


        ' The second protocol combo (IEC/M-Bus) is shown only for KMU or MC2.
        ' cboProtokoll_SelectedIndexChanged checks the same condition before storing its value.
        If isKMU() Or isMC2() Then
            '2. Protokollanzeige M-Bus freigeben
            _lblProtokoll_1.Visible = True
            _cboProtokoll_1.Visible = True
        Else
            'Nur den ersten Protokolltypanzeigen
            _lblProtokoll_1.Visible = False
            _cboProtokoll_1.Visible = False
        End If

        ' The pass-through, RS485 and M-Bus groups are hidden before FW 3.4 and on KM2 or MCO.
        ' Otherwise the six Berechne calls run in this order to set them up.
        If FWVersion < 3.4 Or TDS.Typ = "KM2" Or TDS.Typ = "MCO" Then
            'kein DFU
            'kein KM2
            chkDurchleitung.Visible = False
            chkRS485.Visible = False
            frmDurchleitung.Visible = False
            frmM_BUS.Visible = False
        Else
            BerechneChkDurchleitModus()
            BerechneDurchleitModus()
            BerechneChkAlarmModus()
            BerechneAlarmModus()
            BerechneChkSMSAufbau()
            BerechneSMSAufbau()
        End If

        ' The interface type cannot be changed here; its selection comes from ZBAC in the combo
        ' handlers.
        cboSchnittstellentyp.Enabled = False

    End Sub

    ''' <summary>
    ''' With no selection (for example, after the list was cleared), the mode comes from the stored
    ''' ZBAMH value. Otherwise the item data is both checked and used, so below 2.71 a "Dauer" entry
    ''' yields its enum value and not its position.
    ''' </summary>
    Private Sub cboGPRSNewValMode_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboGPRSNewValMode.SelectedIndexChanged
        Dim Mode As Short
        Dim sSchnittstellentyp As Short

        If cboGPRSNewValMode.SelectedIndex = -1 Then
            Mode = CShort(GetDelValue("ZBAMH"))
        Else
            gCheckFormat(CStr(cboGPRSNewValMode.Tag), CStr(VB6.GetItemData(cboGPRSNewValMode, cboGPRSNewValMode.SelectedIndex)), cboGPRSNewValMode)
            Mode = VB6.GetItemData(cboGPRSNewValMode, cboGPRSNewValMode.SelectedIndex)
        End If

        If cboSchnittstellentyp.SelectedIndex = -1 Then
            sSchnittstellentyp = GetDelValue("ZBAC")  'ZBAC muss stimmen, wegen Prüfungszwekcen

        Else
            sSchnittstellentyp = cboSchnittstellentyp.SelectedIndex

        End If

        If Mode = ENUMGPRSNewValMode.Aus Then
            frmPushParameter.Visible = False
        Else
            ' The push frame is shown only for GPRS or Ethernet. For other types in this branch
            ' its visibility is left as it was, and the mode Aus hides it for every type.
            If sSchnittstellentyp = ENUMSchnittstellentyp.GPRS Or sSchnittstellentyp = ENUMSchnittstellentyp.Ethernet Then
                frmPushParameter.Visible = True
            End If

            If FWVersion < 2.71 Then
                'Nur das Flag soll noch beachtet werden
                LblGPRSDauerverbindung.Visible = False
                cboDauerVerbindung.Visible = False
            Else
                'Neue Behandlung
                LblGPRSDauerverbindung.Visible = True
                cboDauerVerbindung.Visible = True

            End If
            ' The Dauerverbindung handler is called directly, so the telephone, pull and NTP
            ' fields follow the new mode at once.
            cboDauerverbindung_SelectedIndexChanged(cboDauerVerbindung, New System.EventArgs())

        End If

    End Sub

    ''' <summary>
    ''' Assigning SelectedIndex in the -1 branch raises this handler again with a selection, so the
    ''' Else branch runs for it first. On Ethernet, any stored ZBAMK mode other than Ausgeschalten
    ''' maps to PushnichtUnterbrechbar, because FillDauerverbindung gives that type only off/on.
    ''' </summary>
    Private Sub cboDauerverbindung_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboDauerVerbindung.SelectedIndexChanged
        Dim Mode As Short
        If cboDauerVerbindung.SelectedIndex = -1 Then
            If FWVersion >= 2.71 Then
                'Keine neue FW beim db
                Mode = CShort(GetDelValue("ZBAMK"))
                If CInt(GetDelValue("ZBAC")) = ENUMSchnittstellentyp.Ethernet And Mode <> ENUMDauerverbindung.Ausgeschalten Then
                    cboDauerVerbindung.SelectedIndex = ENUMDauerverbindung.PushnichtUnterbrechbar
                Else
                    cboDauerVerbindung.SelectedIndex = Mode
                End If
            End If
            'Zuerst setzten des Schnittstellentyps damit die Abhängigkeiten stimmen
            cboSchnittstellentyp.SelectedIndex = CInt(GetDelValue("ZBAC"))
        Else
            ' Unlike cboGPRSNewValMode, this combo stores its plain index, so its list order must
            ' match the stored codes.
            gCheckFormat(cboDauerVerbindung.Tag, CStr(cboDauerVerbindung.SelectedIndex), cboDauerVerbindung)
            'Abhängingkeiten updaten
            If cboSchnittstellentyp.SelectedIndex = -1 Then
                cboSchnittstellentyp.SelectedIndex = CInt(GetDelValue("ZBAC"))
            End If
        End If

        'Nach den Abhängigkeiten Prüfen ob das Push Interface richtig angezeigt wird usw.
        If cboDauerVerbindung.SelectedIndex = ENUMDauerverbindung.PushautorisiertUnterbrechbar Or cboDauerVerbindung.SelectedIndex = ENUMDauerverbindung.PullautorisiertUnterbrechbar Then
            lblTelNrGPRSUnterbruch.Visible = True
            txtTelNrGPRSUnterbruch.Visible = True
        Else
            lblTelNrGPRSUnterbruch.Visible = False
            txtTelNrGPRSUnterbruch.Visible = False
        End If

        ' The pull frame is decided here only for GPRS. For Ethernet it is set by
        ' Setze_TCPListenModus, and for other types it is left unchanged.
        If cboSchnittstellentyp.SelectedIndex = ENUMSchnittstellentyp.GPRS Then
            If cboDauerVerbindung.SelectedIndex = ENUMDauerverbindung.PullnichtUnterbrechbar Or cboDauerVerbindung.SelectedIndex = ENUMDauerverbindung.PullautorisiertUnterbrechbar Or cboDauerVerbindung.SelectedIndex = ENUMDauerverbindung.Pullunterbrechbar Then
                frmPullParameter.Visible = True
            Else
                frmPullParameter.Visible = False
            End If
        End If

        ' The first NTP server is shown for KM2 or KMU, the second only for KMU. The IP check
        ' fields are hidden on MCO, and the ValidateChildren override below skips them while
        ' hidden.
        LblIP_NTP1.Visible = (isKM2() Or isKMU())
        txtIPNTP1.Visible = (isKM2() Or isKMU())
        lblIP_NTP2.Visible = (isKMU())
        txtIPNTP2.Visible = (isKMU())

        lblIPCheck.Visible = Not isTDSMCO()
        txtIPCheck.Visible = Not isTDSMCO()
        lblIPCheckIntervall.Visible = Not isTDSMCO()
        txtIPCheckIntervall.Visible = Not isTDSMCO()
    End Sub

    ''' <summary>
    ''' The Validating handlers share one pattern: a False result from the validator sets Cancel,
    ''' which keeps focus on the field. The double parentheses pass a copy of Text to the ByRef
    ''' parameter.
    ''' </summary>
    Private Sub txtProviderString_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtProviderString.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Cancel = Not ValidateProviderString((txtProviderString.Text))
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub txtKeepAlive_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtKeepAlive.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Cancel = Not ValidateKeepAlive((txtKeepAlive.Text))
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub txtIPCheckIntervall_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtIPCheckIntervall.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Cancel = Not ValidateIPCheckIntervall((txtIPCheckIntervall.Text))
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Mono checks every control of a closing form, hidden ones too (the IP check of a TDS or MCO),
    ''' which Windows never does; only the visible ones are checked here.
    ''' </summary>
    Public Overrides Function ValidateChildren() As Boolean
        Return ValidateChildren(ValidationConstraints.Selectable Or ValidationConstraints.Visible)
    End Function

    ''' <summary>
    ''' The index is stored first, and then Setze_TCPListenModus recomputes the visibility of the
    ''' pull frame.
    ''' </summary>
    Private Sub cboEingehendeVerb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboEingehendeVerb.SelectedIndexChanged
        gCheckFormat(CStr(cboEingehendeVerb.Tag), CStr(cboEingehendeVerb.SelectedIndex), cboEingehendeVerb)

        Setze_TCPListenModus()
    End Sub

    ''' <summary>
    ''' Only ZBAC 5 is handled, and only the stored values are read, not the combos. For example,
    ''' ZBAC 5 with ZBAPD 0 hides the pull frame; with any other type the frame is untouched.
    ''' </summary>
    Private Sub Setze_TCPListenModus()
        'Setzt die Sichtbarkeit des Pull-Frames
        'Wenn mit Pushinterface dann nur die AnzahlRufversuche zeigen
        'Wenn mit Pullinterface, dann alles zeigen

        If GetDelValue("ZBAC") = 5 Then
            If GetDelValue("ZBAPD") <> 0 Then
                frmPullParameter.Visible = True
            Else
                frmPullParameter.Visible = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' The item data is stored rather than the index. The hour panel is shown only for the last
    ''' entry; with five items, only index 4 shows it.
    ''' </summary>
    Private Sub cboGPRSPeriod_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboGPRSPeriod.SelectedIndexChanged
        Dim sVisible As Boolean
        gCheckFormat(CStr(cboGPRSPeriod.Tag), CStr(VB6.GetItemData(cboGPRSPeriod, cboGPRSPeriod.SelectedIndex)), cboGPRSPeriod)
        sVisible = ((cboGPRSPeriod.SelectedIndex = cboGPRSPeriod.Items.Count - 1))
        pnlTranshour.Visible = sVisible
    End Sub


    ''' <summary>
    ''' This is a shared TextChanged handler; senders that are not TextBoxes are ignored.
    ''' </summary>
    Private Sub txtBoxTextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim senderTextBox As System.Windows.Forms.TextBox

        If TypeOf eventSender Is System.Windows.Forms.TextBox Then
            senderTextBox = eventSender

            gCheckFormat(CStr(senderTextBox.Tag), senderTextBox.Text, senderTextBox)
        End If

    End Sub

    Private Sub txtExtGeräteAdr_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtExtGeräteAdr.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Cancel = Not ValidateExtGeräteAdr((txtExtGeräteAdr.Text))
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub txtExtGerätePW_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtExtGerätePW.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Cancel = Not ValidatePWExtGerät((txtExtGerätePW.Text))
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Changes to box 0 are ignored. Boxes 1 to 7 are joined, blank boxes are skipped, and each
    ''' value is padded to two digits with Right. For example, "6", "" and "18" give "0618", which
    ''' FillInValuesDFU later reloads as box 1 "06" and box 2 "18". A value of "123" contributes
    ''' "23".
    ''' </summary>
    Private Sub txtGPRSTranshour_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short

        If eventSender Is _txtGPRSTranshour_0 Then Exit Sub

        txtzbami.Text = ""
        For Index = 1 To 7
            With txtGPRSTranshour(Index)
                If Trim(.Text) <> "" Then txtzbami.Text = txtzbami.Text & Strings.Right("00" & .Text, 2)

            End With
        Next

    End Sub

    ''' <summary>
    ''' A blank box is accepted, and an hour above 23 beeps and keeps focus. txtzbami is passed to
    ''' gCheckFormat whether or not the hour was rejected.
    ''' </summary>
    Private Sub txtGPRSTranshour_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs)
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim myControl As System.Windows.Forms.TextBox

        'UPGRADE_WARNING: On Error-Anweisung wurde nach „Resume Next“ geändert. Klicken Sie hier für weitere Informationen: ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="42ABAA59-F1C3-4351-8263-4B7D2F77ECA8"
        On Error Resume Next

        myControl = eventSender '

        If Len(Trim(myControl.Text)) > 0 Then
            If CShort(myControl.Text) > 23 Then
                Beep()
                Cancel = True
            End If
        End If


        gCheckFormat(CStr(txtzbami.Tag), txtzbami.Text, txtzbami)

        eventArgs.Cancel = Cancel

    End Sub

    ''' <summary>
    ''' Among the IP fields, only GPRSIPURL and the two NTP fields pass True as the second argument,
    ''' and only txtIPfest passes True as the third.
    ''' </summary>
    Private Sub txtGPRSIPURL_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtGPRSIPURL.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Cancel = Not ValidateIPAdresse(txtGPRSIPURL.Text, True, False)
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub txtIPCheck_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtIPCheck.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Cancel = Not ValidateIPAdresse(txtIPCheck.Text, False, False)
        eventArgs.Cancel = Cancel
    End Sub


    Private Sub txtIPDNS_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtIPDNS.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Cancel = Not ValidateIPAdresse(txtIPDNS.Text, False, False)
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub txtIPfest_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtIPfest.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Cancel = Not ValidateIPAdresse(txtIPfest.Text, False, True)
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub txtIPGateway_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtIPGateway.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Cancel = Not ValidateIPAdresse(txtIPGateway.Text, False, False)
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub txtIPNTP1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtIPNTP1.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Cancel = Not ValidateIPAdresse(txtIPNTP1.Text, True, False)
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub txtIPNTP2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtIPNTP2.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Cancel = Not ValidateIPAdresse(txtIPNTP2.Text, True, False)
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub txtSubnetMask_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtSubnetMask.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Cancel = Not ValidateSubnetMask((txtSubnetMask.Text))
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' The current text is handed to gCheckFormat, and Cancel keeps its incoming value, so this
    ''' handler never holds focus on its own.
    ''' </summary>
    Private Sub cboBaud_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs)
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim Combobox As ComboBox = eventSender

        gCheckFormat(CStr(Combobox.Tag), Combobox.Text, Combobox)

        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' The loop counts positions to find the sender's index in cboProtokoll. Combo 1 stores
    ''' SelectedIndex + 1, so IEC gives 1 and M-Bus gives 2, and IEC hides the M-Bus frame. For the
    ''' other combos, Variabel stores "300" through txtDummyBaud and locks the baud combo, while Fix
    ''' stores the baud text. Exit Sub ends the search after the first match.
    ''' </summary>
    Private Sub cboProtokoll_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        '1.Wenn der Protokolltype geändert wird dann alle anderen werte wieder
        '  holen. Gesetzt werden die Werte wenn die Konfiguration komplett ausgelesen
        '  ist oder wenn die Konfiguration geschrieben wird.

        Dim Index As Short = 0
        For Each Combobox As System.Windows.Forms.ComboBox In cboProtokoll
            If Combobox Is eventSender Then
                Dim sName As String = Combobox.Name
                Dim sTag As String = CStr(Combobox.Tag)

                Select Case sName
                    Case "_cboProtokoll_1"
                        If isKMU() Or isMC2() Then
                            gCheckFormat(CStr(_cboProtokoll_1.Tag), CStr(_cboProtokoll_1.SelectedIndex + 1), _cboProtokoll_1) '0=Deaktiviert
                            If _cboProtokoll_1.SelectedIndex = 0 Then frmM_BUS.Visible = False Else frmM_BUS.Visible = True
                        End If
                    Case Else
                        If Combobox.SelectedIndex = 0 Then
                            gCheckFormat(CStr(cboBaud(Index).Tag), "300", txtDummyBaud(Index))
                            cboBaud(Index).Enabled = False
                        Else
                            gCheckFormat(CStr(cboBaud(Index).Tag), cboBaud(Index).Text, cboBaud(Index))
                            cboBaud(Index).Enabled = True
                        End If
                        Exit Sub

                End Select
            End If
            Index = Index + 1
        Next Combobox

    End Sub

    Private Sub cboprotokollierung_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboProtokollierung.SelectedIndexChanged
        gCheckFormat(CStr(cboProtokollierung.Tag), CStr(cboProtokollierung.SelectedIndex), cboProtokollierung)
    End Sub

    ''' <summary>
    ''' CStr of a CheckState gives its number, so Unchecked, Checked and Indeterminate are stored as
    ''' 0, 1 and 2.
    ''' </summary>
    Private Sub chkZAHF_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkZAHF.CheckStateChanged
        gCheckFormat(CStr(chkZAHF.Tag), CStr(chkZAHF.CheckState), chkZAHF)
    End Sub

    Private Sub chkGPRSAuth_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkGPRSAuth.CheckStateChanged
        gCheckFormat(CStr(chkGPRSAuth.Tag), CStr(chkGPRSAuth.CheckState), chkGPRSAuth)
    End Sub

    ''' <summary>
    ''' An empty password passes. Otherwise it needs exactly 6 characters with no '?' in the first
    ''' three: "ab?def" fails and "abc?ef" passes. Nothing is passed to gCheckFormat here.
    ''' </summary>
    Private Function ValidatePWExtGerät(ByRef sTmpString As String) As Boolean
        'Validate Empty as true => Length > 0 else format Error
        Dim TMPerrnum As Short, TMPErrstr As String

        ValidatePWExtGerät = True
        If Len(sTmpString) > 0 Then
            If Len(sTmpString) <> 6 Then
                TMPerrnum = MsgBox("Das Gerätepasswort muss genau 6 Zeichen lang sein!")
                ValidatePWExtGerät = False
            Else
                If InStr(Mid(sTmpString, 1, 3), "?") > 0 Then
                    TMPerrnum = MsgBox("'?' ist in den ersten drei Stellen nicht erlaubt!" & vbCrLf & "Bitte geben sie ein anderes Zeichen ein!")
                    ValidatePWExtGerät = False
                End If
            End If
        End If

    End Function

    ''' <summary>
    ''' A non-empty string needs 9 characters, commas at positions 2 and 4, a first digit of 1 or 4,
    ''' a third of 2, and a five-digit tail strictly between 20200 and 30000. For example,
    ''' "4,2,26201" passes, while "4,2,30000" fails on the upper bound.
    ''' </summary>
    Private Function ValidateProviderString(ByRef sTmpString As String) As Boolean
        'Validate Empty as true => Length > 0 else format Error
        Dim TMPerrnum As Short, TMPErrstr As String

        ValidateProviderString = True
        If Len(sTmpString) > 0 Then
            If Len(sTmpString) <> 9 Then
                TMPerrnum = MsgBox("Der Providerstring darf leer oder 9 Zeichen lang sein!")
                ValidateProviderString = False
            Else
                If InStr(Mid(sTmpString, 2, 1), ",") = 0 Or InStr(Mid(sTmpString, 4, 1), ",") = 0 Then
                    TMPerrnum = MsgBox("An 2. und 4. Stelle muss ein ','stehen!")
                    ValidateProviderString = False
                Else
                    'alles Ok, dann wird angefangen bei 1. Ziffer zu prüfen.
                    If (Val(Mid(sTmpString, 1, 1)) = 1 Or Val(Mid(sTmpString, 1, 1)) = 4) And Val(Mid(sTmpString, 3, 1)) = 2 And Val(Mid(sTmpString, 5, 5)) > 20200 And Val(Mid(sTmpString, 5, 5)) < 30000 Then
                        '1.Ziffer=4 oder =1, 2. Ziffer=2, dann MCC + MNC
                    Else
                        TMPerrnum = MsgBox("1.Ziffer=4 oder =1, 2. Ziffer=2, dann MCC + MNC" & vbCrLf & "Beispiel für feste Einbuchung bei D1:  4,2,26201")
                        ValidateProviderString = False
                    End If
                End If

            End If
        End If

        ' Only a valid string is passed to gCheckFormat, from the text box itself and not from the
        ' parameter.
        If ValidateProviderString = True Then gCheckFormat(CStr(txtProviderString.Tag), txtProviderString.Text, txtProviderString)

    End Function

    ''' <summary>
    ''' Val turns empty or non-numeric text into 0, which passes as "off". "12x" counts as 12, 240
    ''' passes and 241 fails.
    ''' </summary>
    Private Function ValidateKeepAlive(ByRef sTmpString As String) As Boolean
        'Validate Empty as true => Range 0..240
        Dim TMPerrnum As Short
        Dim TMPErrstr As String

        ValidateKeepAlive = True
        If Val(sTmpString) >= 0 And Val(sTmpString) <= 240 Then
            gCheckFormat(CStr(txtKeepAlive.Tag), txtKeepAlive.Text, txtKeepAlive)
        Else
            TMPerrnum = MsgBox("KeepAlive darf nur zwischen 0 (=aus) und 240 min sein!")
            ValidateKeepAlive = False
        End If
    End Function

    ''' <summary>
    ''' Empty text becomes 0 and fails, so a value from 3 to 60 is always required.
    ''' </summary>
    Private Function ValidateIPCheckIntervall(ByRef sTmpString As String) As Boolean
        'Range 3..60
        Dim TMPerrnum As Short
        Dim TMPErrstr As String

        ValidateIPCheckIntervall = True
        If Val(sTmpString) >= 3 And Val(sTmpString) <= 60 Then
            gCheckFormat(CStr(txtIPCheckIntervall.Tag), txtIPCheckIntervall.Text, txtIPCheckIntervall)
        Else
            TMPerrnum = MsgBox("IPCheck- Intervall darf nur zwischen 3 und 60 min sein!")
            ValidateIPCheckIntervall = False
        End If
    End Function

    ''' <summary>
    ''' An empty address passes. Otherwise it needs at least 4 characters, no '?' in the first
    ''' three, and no leading "22": "2201" fails and "1220" passes.
    ''' </summary>
    Private Function ValidateExtGeräteAdr(ByRef sTmpString As String) As Boolean
        'Validate Empty as true => Length > 0 else format Error
        Dim TMPerrnum As Short, TMPErrstr As String

        ValidateExtGeräteAdr = True
        If Len(sTmpString) > 0 Then
            If Len(sTmpString) < 4 Then
                TMPerrnum = MsgBox("Die Geräteadresse muss mindesten 4 Zeichen lang sein!")
                ValidateExtGeräteAdr = False
            Else
                If InStr(Mid(sTmpString, 1, 3), "?") > 0 Or Mid(sTmpString, 1, 2) = "22" Then
                    TMPerrnum = MsgBox("'?' ist in den ersten drei Stellen und '22' ist an erster Stelle nicht erlaubt!" & vbCrLf & "Bitte geben sie ein anderes Zeichen ein!")
                    ValidateExtGeräteAdr = False
                End If
            End If
        End If
    End Function

End Class
