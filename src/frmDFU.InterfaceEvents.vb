' Event handlers for the device settings form that keep its groups of fields in step with the
' chosen interface type, the alarm and SMS options and the modem-change checkbox. Each handler
' first passes the control's Tag, its current value as a string and the control itself to
' gCheckFormat, then shows, hides or enables related controls. The interface type combobox is
' locked until chkModemÄndern is confirmed, and is locked again after each type change. Closing
' goes through ResetChangings.
Imports BraveDor.modMain
Partial Friend Class frmDFU
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The controls are declared WithEvents so that Handles clauses in this class can attach to
    ''' their events. As Public fields, other code can also reach them.
    ''' </summary>
    Public WithEvents txtIPNTP1 As System.Windows.Forms.TextBox
    Public WithEvents LblIP_NTP1 As System.Windows.Forms.Label
    Public WithEvents _cboProtokoll_1 As System.Windows.Forms.ComboBox
    Public WithEvents _lblProtokoll_1 As System.Windows.Forms.Label
    Public WithEvents txtIPNTP2 As System.Windows.Forms.TextBox
    Public WithEvents txtSMSZiel As System.Windows.Forms.TextBox
    Public WithEvents txtKopfSMS As System.Windows.Forms.TextBox
    Public WithEvents lblSMSZiel As System.Windows.Forms.Label
    Public WithEvents lblKopfSMS As System.Windows.Forms.Label
    Public WithEvents lblModemZiel As System.Windows.Forms.Label
    Public WithEvents txtModemZiel As System.Windows.Forms.TextBox
    Public WithEvents txtMNO As System.Windows.Forms.TextBox
    Public WithEvents lblMNO As System.Windows.Forms.Label
    Public WithEvents txtRAT As System.Windows.Forms.TextBox
    Public WithEvents lblRAT As System.Windows.Forms.Label
    Public WithEvents txtMBusAdr As System.Windows.Forms.TextBox
    Public WithEvents lblMBusAdr As System.Windows.Forms.Label
    Public WithEvents _txtGPRSTranshour_2 As System.Windows.Forms.TextBox


    Private Sub cboSchnittstellentyp_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSchnittstellentyp.SelectedIndexChanged
        ' The selected index is passed as a string, so "Keine" is sent as "0", and "-1" is sent
        ' when nothing is selected.
        gCheckFormat(cboSchnittstellentyp.Tag, CStr(cboSchnittstellentyp.SelectedIndex), cboSchnittstellentyp)

        ' The time-window button shows for every real interface type (index 1 to 5). It is hidden
        ' for "Keine" (0) and for no selection (-1).
        If cboSchnittstellentyp.SelectedIndex > 0 Then
            cmdZeitfenster.Visible = True
        Else
            cmdZeitfenster.Visible = False
        End If

        ' From firmware 1.5, the modem init field is bound to a key for each interface type. For
        ' example, index 3 sets the Tag to "ZBAEC_LR_CH" and loads its text from
        ' GetDelValue("ZBAEC"). Index 0 or an index outside 1 to 5 leaves both the Tag and the
        ' text as they were.
        If FWVersion >= 1.5 Then
            Select Case cboSchnittstellentyp.SelectedIndex
                Case 1
                    txtModemInit.Tag = "ZBAEA_LR_CH"
                    txtModemInit.Text = GetDelValue("ZBAEA")
                Case 2
                    txtModemInit.Tag = "ZBAEB_LR_CH"
                    txtModemInit.Text = GetDelValue("ZBAEB")
                Case 3
                    txtModemInit.Tag = "ZBAEC_LR_CH"
                    txtModemInit.Text = GetDelValue("ZBAEC")
                Case 4
                    txtModemInit.Tag = "ZBAED_LR_CH"
                    txtModemInit.Text = GetDelValue("ZBAED")
                Case 5
                    txtModemInit.Tag = "ZBAEE_LR_CH"
                    txtModemInit.Text = GetDelValue("ZBAEE")
            End Select
        End If

        ' Each case sets only the groups it names. For GPRS (4), the modem init label and field
        ' and the pull and push parameter groups keep the visibility from the previous selection.
        ' Ethernet (5) also leaves the pull and push parameter groups as they were.
        Select Case cboSchnittstellentyp.SelectedIndex

            Case 0 'Keine
                frmInitialisierung.Visible = False
                frmProvider.Visible = False
                frmVerbindungsModus.Visible = False
                frmEthernet.Visible = False
                frmPullParameter.Visible = False
                frmPushParameter.Visible = False
                frmMeldungen.Visible = False

                frmLTEParameter.Visible = False

            Case 1 'Interner Analogmodem
                frmInitialisierung.Visible = True
                frmProvider.Visible = False
                frmVerbindungsModus.Visible = False
                frmEthernet.Visible = False
                frmPullParameter.Visible = False
                frmPushParameter.Visible = False
                frmMeldungen.Visible = True

                lblModemInit.Visible = True
                txtModemInit.Visible = True
                lblISDN.Visible = False
                txtISDN.Visible = False
                lblGSMPin.Visible = False
                txtGSMPin.Visible = False

                frmLTEParameter.Visible = False
            Case 2 'Interner ISDN-Modem-V0
                frmInitialisierung.Visible = True
                frmProvider.Visible = False
                frmVerbindungsModus.Visible = False
                frmEthernet.Visible = False
                frmPullParameter.Visible = False
                frmPushParameter.Visible = False
                frmMeldungen.Visible = True

                lblModemInit.Visible = True
                txtModemInit.Visible = True
                lblISDN.Visible = True
                txtISDN.Visible = True
                lblGSMPin.Visible = False
                txtGSMPin.Visible = False

                frmLTEParameter.Visible = False
            Case 3 'GSM-Modem
                frmInitialisierung.Visible = True
                frmProvider.Visible = False
                frmVerbindungsModus.Visible = False
                frmEthernet.Visible = False
                frmPullParameter.Visible = False
                frmPushParameter.Visible = False
                frmMeldungen.Visible = True

                lblModemInit.Visible = True
                txtModemInit.Visible = True
                lblISDN.Visible = False
                txtISDN.Visible = False
                lblGSMPin.Visible = True
                txtGSMPin.Visible = True

                cboDauerVerbindung.Enabled = True

                frmLTEParameter.Visible = False
            Case 4 'GPRS-Modem
                frmInitialisierung.Visible = True
                frmProvider.Visible = True
                frmVerbindungsModus.Visible = True
                frmEthernet.Visible = False
                frmMeldungen.Visible = True
                lblISDN.Visible = False
                txtISDN.Visible = False
                lblGSMPin.Visible = True
                txtGSMPin.Visible = True

                ' The LTE group is shown for GPRS only when isKMU() returns True.
                frmLTEParameter.Visible = isKMU()
                cboDauerVerbindung.Enabled = True
                ' FillDauerverbindung runs before the selection below is reset to the first entry.
                FillDauerverbindung()

                ' The selection is reset only when the change came through the confirmed
                ' modem-change path. A programmatic index change, made while the box is unchecked,
                ' keeps whatever FillDauerverbindung left selected.
                If chkModemÄndern.CheckState = CheckState.Checked Then
                    cboDauerVerbindung.SelectedIndex = 0
                End If

            Case 5 'Ethernet-Modem
                frmInitialisierung.Visible = True
                frmProvider.Visible = False
                frmVerbindungsModus.Visible = True
                frmEthernet.Visible = True
                frmMeldungen.Visible = False
                lblModemInit.Visible = True
                txtModemInit.Visible = True
                lblISDN.Visible = False
                txtISDN.Visible = False
                lblGSMPin.Visible = False
                txtGSMPin.Visible = False

                frmLTEParameter.Visible = False
                cboDauerVerbindung.Enabled = False
                FillDauerverbindung()
                ' The handler for cboGPRSNewValMode is called directly after Setze_TCPListenModus.
                ' This brings the controls that depend on it up to date without the user touching
                ' that combobox.
                Setze_TCPListenModus()
                cboGPRSNewValMode_SelectedIndexChanged(cboGPRSNewValMode, New System.EventArgs())

                If chkModemÄndern.CheckState = CheckState.Checked Then
                    cboDauerVerbindung.SelectedIndex = 0
                End If

            ' Indexes outside 0 to 5 change no visibility.
            Case Else
        End Select

        ' This runs after the Select, so that the checks in cases 4 and 5 still see the box as
        ' checked. When the box goes from checked to unchecked, chkModemÄndern_CheckStateChanged
        ' fires and disables cboSchnittstellentyp again, so each confirmation allows one type
        ' change.
        chkModemÄndern.CheckState = CheckState.Unchecked
    End Sub


    Private Sub chkDurchleitung_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDurchleitung.CheckStateChanged
        gCheckFormat(chkDurchleitung.Tag, CStr(chkDurchleitung.CheckState), chkDurchleitung)

        ' Any state other than Unchecked shows the group, so Indeterminate shows it as well.
        If chkDurchleitung.CheckState <> 0 Then
            frmDurchleitung.Visible = True
        Else
            frmDurchleitung.Visible = False
        End If
    End Sub

    Private Sub chkRS485_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRS485.CheckStateChanged
        gCheckFormat(chkRS485.Tag, CStr(chkRS485.CheckState), chkRS485)


    End Sub

    Private Sub chkModemÄndern_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkModemÄndern.CheckStateChanged
        ' The interface type combobox is unlocked only after a Yes answer. If the user says No,
        ' setting the box back to Unchecked runs this handler again through the Else branch, which
        ' keeps the combobox disabled.
        If chkModemÄndern.CheckState = CheckState.Checked Then
            Dim resp As Short = MsgBox("Sie möchten den Modemtyp ändern." & vbNewLine & "Sind Sie sicher, dass ein anderes Modem eingebaut wurde?" & vbNewLine, MsgBoxStyle.YesNo)
            If resp = MsgBoxResult.Yes Then
                cboSchnittstellentyp.Enabled = True
            Else
                chkModemÄndern.CheckState = CheckState.Unchecked

            End If
        Else
            cboSchnittstellentyp.Enabled = False
        End If

    End Sub
    Private Sub txtAlarmModus_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAlarmModus.TextChanged
        gCheckFormat(txtAlarmModus.Tag, txtAlarmModus.Text, txtAlarmModus)
        ' CheckState values are combined with a bitwise Or and then turned into a Boolean.
        ' Unchecked (0) Or Checked (1) gives 1, which is True, and the result is False only when
        ' both boxes are Unchecked. These visibilities are recomputed only when txtAlarmModus's
        ' text changes.
        gpSMSAufbau.Visible = _chkAlarmModus_0.CheckState Or _chkAlarmModus_1.CheckState
        txtSMSZiel.Visible = _chkAlarmModus_0.CheckState
        lblSMSZiel.Visible = _chkAlarmModus_0.CheckState
        txtModemZiel.Visible = _chkAlarmModus_1.CheckState
        lblModemZiel.Visible = _chkAlarmModus_1.CheckState
    End Sub

    Private Sub txtSMSAufbau_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSMSAufbau.TextChanged
        gCheckFormat(txtSMSAufbau.Tag, txtSMSAufbau.Text, txtSMSAufbau)
        ' The header field follows the first SMS checkbox: Checked or Indeterminate shows it, and
        ' Unchecked hides it.
        txtKopfSMS.Visible = _chkSMSAufbau_0.CheckState
        lblKopfSMS.Visible = _chkSMSAufbau_0.CheckState
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' The form stays open when ResetChangings returns False.
        If ResetChangings() Then
            Me.Close()
        End If
    End Sub


End Class
