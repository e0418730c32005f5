' Handles the events and list filling for the per-channel input settings on a tabbed form;
' controls are arrays indexed by channel, and each handler resolves its channel with
' MyHelper.GetIndexOfSender. FillCombobox builds the lists once; changing the energy type then
' rebuilds the function, unit and calibration-status lists in that order, and changing the
' function shows or hides the fields that belong to it. Validating handlers pass each control's
' Tag and current value to gCheckFormat. The shared Loading flag is set in Load and cleared only
' after the Shown handler has filled the pulse-value combos, so handlers fired during setup skip
' the extra checks that test it.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic

Partial Public Class frmEingaenge
    Inherits System.Windows.Forms.Form
    Public WithEvents _txtCRC2 As System.Windows.Forms.TextBox
	
	''' <summary>
	''' Stores the tab to open; the Load handler applies it, so this must be called before the form
	''' loads.
	''' </summary>
	Public Sub SetTabIndex(ByVal iIndex As Integer)
		_iTabIndex = iIndex
	End Sub
	
	Private Sub frmEingaenge_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Loading stays True until frmEingaenge_Activated has run, so SelectedIndexChanged
        ' handlers fired while lists are filled skip the checks guarded by Loading.
        Loading = True

        ' Hooked to Shown rather than Activated, so the initialization runs when the form is first
        ' displayed.
        AddHandler Shown, AddressOf frmEingaenge_Activated

        SSTab1.SelectedIndex = _iTabIndex

        Me.Size = New System.Drawing.Size(600, 500)

    End Sub
	
	''' <summary>
	''' Handles text changes for any sender, but only TextBox senders are passed on to gCheckFormat.
	''' </summary>
	Private Sub OnTxtChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		If TypeOf sender Is TextBox Then
			gCheckFormat(CType(sender, TextBox).Tag, CType(sender, TextBox).Text, CType(sender, TextBox))
		End If
	End Sub
	
	Private Sub frmEingaenge_Activated(ByVal sender As Object, ByVal e As EventArgs)
		'Initialisierungsdaten in die Combos eintragen
		Ini_Impulswert()
		
		Loading = False
	End Sub
	
	''' <summary>
	''' Generic validator for combos whose Tag and Text are checked directly; e.Cancel is read and
	''' written back unchanged.
	''' </summary>
	Private Sub cboValidating_Value(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
		Dim Cancel As Boolean = e.Cancel
		With CType(sender, ComboBox)
			gCheckFormat(.Tag, .Text, CType(sender, ComboBox))
		End With
		e.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' A change in the digits selection re-checks the meter-reading text box of the same channel,
	''' except during loading.
	''' </summary>
	Private Sub cboStellen_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
		Dim Index As Short = MyHelper.GetIndexOfSender(cboStellen, sender)
		If Not Loading Then
			gCheckFormat(CType(txtZaehlerstand(Index).Tag, String), CType(txtZaehlerstand(Index).Text, String), CType(txtZaehlerstand(Index), TextBox))
		End If
    End Sub

    Private Sub cboStellen_Validating(ByVal sender As Object, ByVal e As CancelEventArgs)
        Dim Cancel As Boolean = e.Cancel
		Dim Index As Short = MyHelper.GetIndexOfSender(cboStellen, sender)
		' The digits combo is checked by the item data of its selected entry, not by its visible
		' text.
		gCheckFormat(CType(cboStellen(Index).Tag, String), CStr(VB6.GetItemData(cboStellen(Index), cboStellen(Index).SelectedIndex)), CType(cboStellen(Index), ComboBox))
		If Not Loading Then
			gCheckFormat(CType(txtZaehlerstand(Index).Tag, String), CType(txtZaehlerstand(Index).Text, String), CType(txtZaehlerstand(Index), TextBox))
		End If
		e.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Rebuilds the dependent lists for one channel: functions first, then units, then calibration
	''' status, which needs the function just chosen.
	''' </summary>
	Private Sub cboEnergieart_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
		Dim Index As Short = MyHelper.GetIndexOfSender(cboEnergieart, sender)

        FillFunktion(Index, cboEnergieart(Index).SelectedIndex)
        ' FillFunktion leaves nothing selected when the previous function is not offered for the
        ' new energy type, so the first entry is chosen. Example: switching from Wasser to Wärme
        ' drops Encoder-Zählwerk, leaving only Impuls-Zähler, which becomes selected.
        If cboEingangsFunktion(Index).SelectedIndex = -1 Then
            cboEingangsFunktion(Index).SelectedIndex = 0
            If Not Loading Then
                gCheckFormat(CStr(cboEingangsFunktion(Index).Tag), CStr(VB6.GetItemData(cboEingangsFunktion(Index), cboEingangsFunktion(Index).SelectedIndex)), CType(cboEingangsFunktion(Index), ComboBox))
            End If
        End If
        FillEinheiten(Index, cboEnergieart(Index).SelectedIndex)
        FillEichpflicht(Index, cboEnergieart(Index).SelectedIndex, CShort(VB6.GetItemData(cboEingangsFunktion(Index), cboEingangsFunktion(Index).SelectedIndex)))
    End Sub

    ''' <summary>
    ''' Checks energy type and calibration status by list position, but the unit by item data,
    ''' matching how each list is filled.
    ''' </summary>
    Private Sub cboEnergieart_Validating(ByVal sender As Object, ByVal e As CancelEventArgs)
        Dim Cancel As Boolean = e.Cancel
		Dim Index As Short = MyHelper.GetIndexOfSender(cboEnergieart, sender)
		gCheckFormat(CStr(cboEnergieart(Index).Tag), CStr(cboEnergieart(Index).SelectedIndex), CType(cboEnergieart(Index), ComboBox))
		gCheckFormat(CStr(cboEinheit(Index).Tag), CStr(VB6.GetItemData(cboEinheit(Index), cboEinheit(Index).SelectedIndex)), CType(cboEinheit(Index), ComboBox))
        gCheckFormat(CStr(cboStatusEichpflicht(Index).Tag), CStr(cboStatusEichpflicht(Index).SelectedIndex), CType(cboStatusEichpflicht(Index), ComboBox))
		e.Cancel = Cancel
	End Sub
	
	Private Sub cboStatusEichpflicht_Validating(ByVal sender As Object, ByVal e As CancelEventArgs)
		Dim Cancel As Boolean = e.Cancel
		Dim Index As Short = MyHelper.GetIndexOfSender(cboStatusEichpflicht, sender)
        gCheckFormat(CStr(cboStatusEichpflicht(Index).Tag), CStr(cboStatusEichpflicht(Index).SelectedIndex), CType(cboStatusEichpflicht(Index), ComboBox))
		e.Cancel = Cancel
	End Sub
	
	Private Sub cboEingangsFunktion_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
		Dim i, Funktion As Short
		Dim FirstEncoder As Short
		
		' Returns -1 when the sender is not found among the channel combos; the handler then does
		' nothing.
		Dim Index As Short = MyHelper.GetIndexOfSender(cboEingangsFunktion, sender)

        If Index < 0 Then
            Exit Sub
        End If

        ' Channels with an index below 3 have their own encoder-type combo; the visibility rules
        ' below branch on this boundary.
        FirstEncoder = 3

        'Zählerstand-TextBox übers Tag über Funktion laufen (1) (3) (4)
		txtZaehlerstand(Index).Enabled = True
		txtZaehlerstand(Index).Visible = True
		'-------------------------------------------------------------------------------------------------------------
		txtPulsdauer(Index).Visible = False
		lblMindestpulsdauer(Index).Visible = False
		lblMillisek(Index).Visible = False
		txtPulspause(Index).Visible = False
		lblMindestpulspause(Index).Visible = False
		lblMillisek2(Index).Visible = False
        cboMeldungsreaktion(Index).Visible = False
        lblMeldungsreaktion(Index).Visible = False
        cboStellen(Index).Enabled = True

        ' Encoder cycle and sensor timeout fields are hidden here for low channels or device type
        ' TC2; for other cases they keep their previous visibility until Case 2 or Case 3/4
        ' changes them.
        If (Index < FirstEncoder) Or (TDS.Typ = "TC2") Then
            cboEncZykl(Index).Visible = False
            lblEncZykl(Index).Visible = False
            lblEncZyklEinh(Index).Visible = False
            txtGeberTimeout(Index).Visible = False
            lblGeberTimeout(Index).Visible = False
            lblGeberTimeOutEinh(Index).Visible = False
        End If

        ' The second CRC field depends only on device type, not on the channel.
        If TDS.Typ = "KMU-C" Then
            lblCRC2.Visible = True
            _txtCRC2.Visible = True
        Else
            lblCRC2.Visible = False
            _txtCRC2.Visible = False
        End If

        cboEinheit(Index).Enabled = True
        cboMP1(Index).Visible = True
        cboMP2(Index).Visible = True

        ' Branches on the item data of the selected entry, not on its list position, because the
        ' list contents change with the energy type.
        Funktion = CShort(VB6.GetItemData(cboEingangsFunktion(Index), cboEingangsFunktion(Index).SelectedIndex))
        Select Case Funktion
            Case 0 'Nicht benutzt
                If Index < FirstEncoder Then
                    lblEncTyp(Index).Visible = False
                    cboEncTyp(Index).Visible = False
                End If
                cboImpulswert(Index).Visible = False
                cboEinheit(Index).Visible = False
                lblImpulswert(Index).Visible = False
                lblImpuls(Index).Visible = False
            Case 1 'Impulszähler
                cboImpulswert(Index).Visible = True
                cboImpulswert(Index).Enabled = True
                cboEinheit(Index).Visible = True
                lblImpulswert(Index).Visible = True
                lblImpuls(Index).Visible = True
                If Index < FirstEncoder Then
                    lblEncTyp(Index).Visible = False
                    cboEncTyp(Index).Visible = False
                End If
                txtPulsdauer(Index).Visible = True
                lblMindestpulsdauer(Index).Visible = True
                lblMillisek(Index).Visible = True
                txtPulspause(Index).Visible = True
                lblMindestpulspause(Index).Visible = True
                lblMillisek2(Index).Visible = True
                lblMaxEinheit(Index).Text = cboEinheit(Index).Text & "/MaxZeit MP1"
            Case 2 'Encoderzählwerk
                txtZaehlerstand(Index).Enabled = False
                cboStellen(Index).Enabled = False
                cboImpulswert(Index).Enabled = True
                ' For an encoder the pulse value is forced to the "0,1" entry; assigning
                ' SelectedIndex in code does not raise Validating, so the validator is called
                ' directly. The loop stops only when it actually changed the selection.
                For i = 0 To cboImpulswert(Index).Items.Count - 1
                    If VB6.GetItemString(cboImpulswert(Index), i) = "0,1" Then
                        If cboImpulswert(Index).SelectedIndex <> i Then
                            cboImpulswert(Index).SelectedIndex = i
                            cboImpulswert_Validating(cboImpulswert(Index), New CancelEventArgs())
                            Exit For
                        End If
                    End If
                Next i
                lblImpulswert(Index).Visible = False
                lblImpuls(Index).Visible = False
                txtGeberTimeout(Index).Visible = True
                lblGeberTimeout(Index).Visible = True
                lblGeberTimeOutEinh(Index).Visible = True
                If TDS.Typ <> "TC2" Then
                    cboEncZykl(Index).Visible = True
                    lblEncZykl(Index).Visible = True
                    lblEncZyklEinh(Index).Visible = True
                End If

                ' For low channels the encoder-type combo appears unless the device type is TDS or
                ' MCO; for higher channels only its label is shown.
                If Index < FirstEncoder Then
                    If TDS.Typ <> "TDS" And TDS.Typ <> "MCO" Then
                        lblEncTyp(Index).Visible = True
                        cboEncTyp(Index).Visible = True
                    End If
                Else
                    lblEncTyp(Index).Visible = True
                    cboEncTyp(Index).Visible = False
                End If
                cboImpulswert(Index).Visible = False
                cboEinheit(Index).Visible = True
                lblImpulswert(Index).Visible = True
                lblMaxEinheit(Index).Text = cboEinheit(Index).Text & "/MaxZeit MP1"

            Case 3, 4 'Uhr-Sync, 4 Ereigniszähler
                '1 setzen
                For i = 0 To cboImpulswert(Index).Items.Count - 1
                    If VB6.GetItemString(cboImpulswert(Index), i) = "1" Then
                        cboImpulswert(Index).SelectedIndex = i
                    End If
                Next i
                If Index < FirstEncoder Then
                    lblEncTyp(Index).Visible = False
                    cboEncTyp(Index).Visible = False
                End If

                '"Imp" einstellen
                For i = 0 To cboEinheit(Index).Items.Count - 1
                    If VB6.GetItemString(cboEinheit(Index), i) = "Imp" Then
                        cboEinheit(Index).SelectedIndex = i
                    End If
                Next i
                ' The unit is fixed to pulses for clock sync and event counting, so the combo is
                ' locked after selection.
                cboEinheit(Index).Enabled = False

                'Textboxen Pulsdauer und -pause
                txtPulsdauer(Index).Visible = True
                lblMindestpulsdauer(Index).Visible = True
                lblMillisek(Index).Visible = True
                txtPulspause(Index).Visible = True
                lblMindestpulspause(Index).Visible = True
                lblMillisek2(Index).Visible = True
                If Index < FirstEncoder Then
                    txtGeberTimeout(Index).Visible = False
                    cboEncZykl(Index).Visible = False
                End If
                ' Only the event counter (4) offers a message reaction; clock sync (3) shares
                ' every other setting.
                If Funktion = 4 Then
                    cboMeldungsreaktion(Index).Visible = True
                    lblMeldungsreaktion(Index).Visible = True
                End If

        End Select

    End Sub
	
	
	''' <summary>
	''' Generic validator for combos whose stored value is the item data of the selected entry
	''' rather than the text.
	''' </summary>
	Private Sub cboValidating_ItemData(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
		Dim Cancel As Boolean = e.Cancel
		With CType(sender, ComboBox)
            gCheckFormat(CStr(.Tag), CStr(VB6.GetItemData(CType(sender, ComboBox), .SelectedIndex)), CType(sender, ComboBox))
		End With
		e.Cancel = Cancel
	End Sub
	
	Private Sub cboImpulswert_DropDown(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim Index As Short = MyHelper.GetIndexOfSender(cboImpulswert, sender)
        ' Records the pulse value shown when the list opens, with its decimal separator converted,
        ' in a per-channel array.
        dLastIndexCboImpulswert(Index) = ConvertDecimalSeparator(cboImpulswert(Index).Text)
	End Sub
	
	Private Sub cboImpulswert_Validating(ByVal sender As Object, ByVal e As CancelEventArgs)
		Dim Cancel As Boolean = e.Cancel
		Dim Index As Short = MyHelper.GetIndexOfSender(cboImpulswert, sender)
		' The meter reading is re-checked together with the pulse value.
		gCheckFormat(CType(cboImpulswert(Index).Tag, String), CStr(cboImpulswert(Index).Text), CType(cboImpulswert(Index), ComboBox))
		gCheckFormat(CType(txtZaehlerstand(Index).Tag, String), CStr(txtZaehlerstand(Index).Text), CType(txtZaehlerstand(Index), TextBox))
		
		e.Cancel = Cancel
	End Sub
	
	Private Sub cboEinheit_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
		Dim Index As Short = MyHelper.GetIndexOfSender(cboEinheit, sender)
		' Guards against senders that are not part of the unit combo array.
		If Index < 0 Then Exit Sub
        lblMaxEinheit(Index).Text = cboEinheit(Index).Text & "/MaxZeit MP1"
    End Sub
	
	Private Sub txtValidating_Value(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
		Dim Cancel As Boolean = e.Cancel
		With CType(sender, TextBox)
			gCheckFormat(.Tag, .Text, CType(sender, TextBox))
		End With
		e.Cancel = Cancel
	End Sub
	
	Private Sub cboMeldungsreaktion_Validating(ByVal sender As Object, ByVal e As CancelEventArgs)
		Dim Cancel As Boolean = e.Cancel
		Dim Index As Short = MyHelper.GetIndexOfSender(cboMeldungsreaktion, sender)
        gCheckFormat(CType(cboMeldungsreaktion(Index).Tag, String), CStr(cboMeldungsreaktion(Index).SelectedIndex), CType(cboMeldungsreaktion(Index), ComboBox))
		e.Cancel = Cancel
    End Sub

    'cmdClose
    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        ' The form closes only when ResetChangings returns True.
        If ResetChangings() Then Me.Close()
    End Sub

    'cmdRead Button
    Public Sub cmdRead_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRead.Click
        ' The read source is chosen by which source menu item is checked; with neither checked
        ' nothing happens.
        If mdiTDSModul.mQuelleTDS.Checked = True Then
            TDSModul.CommandSet = "READALLCOMMANDS"
            TDSModul.window = "FRMIMPULSIONVALUEEINGANG"
            TDSModul.Formular = Me
            ' Reading from the device goes through TDSModul, which is given the command set, a
            ' window key and this form before StartReadParameter is called.
            StartReadParameter(True)

        ElseIf mdiTDSModul.mQuelleDatei.Checked = True Then
            ' Reading from a file stores the values and refills the form from them instead of
            ' contacting the device.
            SaveValues(21)
            FillInValuesImpulsionValues()
        End If

    End Sub

    'cmdWrite Button
    Private Sub cmdWrite_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdWrite.Click
        Dim buttonResult As String = 1
        Dim I As Int16
        Dim Funktion As Int16
        Dim Dekadenänderung As Int16

        ' Only channels 1 and 2 are inspected before writing, even on devices with four channels.
        For I = 1 To 2
            ' Funktion holds the list position here; it is turned into item data for the
            ' comparison on the next lines.
            Funktion = cboEingangsFunktion(I).SelectedIndex
            If ((TDS.Typ = "MCO") Or (TDS.Typ = "TDS")) And (Funktion > -1) Then
                ' The change notice is shown on TDS or MCO devices when the stored last value is 2
                ' and the new selection's item data is 1. Its result is kept for the decision
                ' after the loop.
                If (LastIndexCboEingangsFunction(I) = 2) And (VB6.GetItemData(cboEingangsFunktion(I), Funktion) = 1) Then
                    buttonResult = Geberwechselhinweis(CStr(VB6.GetItemData(cboEingangsFunktion(I), Funktion)))
                End If
            End If
            Dekadenänderung = ÄnderungImpulswertigkeit(I)
            ' A nonzero decade change warns that the output pulse value shifts by the same power
            ' of ten. Example: a return of -1 is reported as the factor 10^1.
            If Dekadenänderung Then
                MsgBox("Sie haben die Eingangsimpulswertigkeit von Kanal  " & I & " in der Zehnerpotenz um den Faktor 10^" & -1 * Dekadenänderung & " geändert." & vbNewLine & "Dadurch wird automatisch die Ausgangsimpulswertigkeit dieses Kanals um den gleichen Faktor geändert." & vbNewLine & "Bitte beachten Sie bei der Änderung der Ausgangsimpulswertigkeit," & vbNewLine & "dass diese nicht kleiner sein kann als die Eingangsimpulswertigkeit.", MsgBoxStyle.Critical)
            End If
        Next I


        ' A result of "2" from Geberwechselhinweis cancels the write; otherwise the write commands
        ' are started the same way as a device read.
        If (buttonResult = CStr(2)) Then
            Exit Sub
        End If

        TDSModul.CommandSet = "WRITECOMMANDS"
        TDSModul.window = "FRMIMPULSIONVALUEEINGANG"
        TDSModul.Formular = Me
        StartReadParameter(True)

    End Sub

    Private Sub FillCombobox()
        Dim Index As Short
        Dim sTDS_Typ As String = ""
        Dim iNumKanaele As Short

        ' TDS devices get four channels, all other types two; the lists below are built for each.
        If TDS.Typ = "TDS" Then
            iNumKanaele = 4
        Else
            iNumKanaele = 2
        End If

        For Index = 1 To iNumKanaele
            'Container leeren
            cboEnergieart(Index).Items.Clear()
            cboStatusEichpflicht(Index).Items.Clear()

            cboMeldungsreaktion(Index).Items.Clear()
            ' Encoder types exist only for channels 1 and 2.
            If Index <= 2 Then
                cboEncTyp(Index).Items.Clear()
            End If

            ' Energy type 0 is passed, so each channel starts with the full function list.
            FillFunktion(Index, 0)

            'Energieart

            cboEnergieart(Index).Items.Add("Undefiniert")
            cboEnergieart(Index).Items.Add("Strom, 1. Quadrant")
            cboEnergieart(Index).Items.Add("Strom, 2. Quadrant")
            cboEnergieart(Index).Items.Add("Strom, 3. Quadrant")
            cboEnergieart(Index).Items.Add("Strom, 4. Quadrant")
            cboEnergieart(Index).Items.Add("Wasser")
            cboEnergieart(Index).Items.Add("Wärme")
            cboEnergieart(Index).Items.Add("Gas")

            'Status Eichpflicht
            cboStatusEichpflicht(Index).Items.Add("ungeeicht")
            cboStatusEichpflicht(Index).Items.Add("geeicht")

            'Meldungsreaktion
            cboMeldungsreaktion(Index).Items.Add("Meldung ohne Quittierung")
            cboMeldungsreaktion(Index).Items.Add("Meldung mit Quittierung")
            cboMeldungsreaktion(Index).Items.Add("Meldung mit Alarmruf")

            'EncoderTyp
            If (Index <= 2) Then
                cboEncTyp(Index).Items.Add("N2400")
                cboEncTyp(Index).Items.Add("S300")
                cboEncTyp(Index).Items.Add("S2400")
            End If

            ' The extra encoder type is offered on channel 2 only when the "abb" parameter has
            ' that exact value and the user holds the right checked by GetRechte.
            If (Index = 2) Then
                Dim arraynr As Short
                Dim sGroup As String = "abb"
                arraynr = GetArrayNumber(sGroup)
                If TDS.DEL(arraynr).Value = "G989/KMU-C" And GetRechte("VALSARIX") Then
                    cboEncTyp(Index).Items.Add("H2400")
                End If
            End If

            FillEinheiten(Index, 0)

            ' The device type comes from the live device or from the parameter set, depending on
            ' the selected source.
            If Index = 2 Then
                If mdiTDSModul.mQuelleTDS.Checked = True Then
                    sTDS_Typ = TDS.Typ
                ElseIf mdiTDSModul.mQuelleDatei.Checked = True Then
                    sTDS_Typ = TDS.TypParameterSatz
                End If
                If sTDS_Typ = "TC2" Then
                    cboMP2(Index).Items.Add("0")
                End If
            End If
        Next Index

        ' Runs after every list has been filled.
        UpdateItemData()

    End Sub

    ''' <summary>
    ''' Rebuilds the calibration-status list and keeps the previous position when it still exists.
    ''' </summary>
    Private Sub FillEichpflicht(ByVal Index As Short, ByVal Energieart As Short, ByVal Funktion As Short)
        Dim LastIndex As Short
        Dim Gueltig As Boolean

        Gueltig = False

        LastIndex = cboStatusEichpflicht(Index).SelectedIndex

        cboStatusEichpflicht(Index).Items.Clear()
        cboStatusEichpflicht(Index).Items.Add("ungeeicht")

        ' "geeicht" is allowed for Gas (7) in general, and for Wasser (5) only on MC2 devices
        ' meeting the firmware condition; in both cases the function must be pulse counter (1) or
        ' encoder (2).
        If isMC2() And (TDS.Firmware >= "V04.73" Or FWVersion > 4.73) And Energieart = 5 Then Gueltig = True
        If Energieart = 7 Then Gueltig = True

        If Gueltig And (Funktion = 1 Or Funktion = 2) Then cboStatusEichpflicht(Index).Items.Add("geeicht")

        ' Example: with "geeicht" (position 1) previously selected and only "ungeeicht" now
        ' listed, Count 1 is not greater than 1, so position 0 is selected. A previous -1 stays
        ' -1.
        If cboStatusEichpflicht(Index).Items.Count > LastIndex Then
            cboStatusEichpflicht(Index).SelectedIndex = LastIndex
        Else
            cboStatusEichpflicht(Index).SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Remembers the function by item data before clearing, and reselects it only if the new list
    ''' still contains that value.
    ''' </summary>
    Private Sub FillFunktion(ByVal Index As Short, ByVal Energieart As Short)
        Dim i As Short, Funktion As Int16

        If (cboEingangsFunktion(Index).SelectedIndex > -1) Then
            Funktion = CShort(VB6.GetItemData(cboEingangsFunktion(Index), cboEingangsFunktion(Index).SelectedIndex))
        Else
            Funktion = -1
        End If

        cboEingangsFunktion(Index).Items.Clear()

        ' "Nicht benutzt", clock sync and event are offered only for energy type 0.
        If Energieart = 0 Then cboEingangsFunktion(Index).Items.Add("Nicht benutzt")


        cboEingangsFunktion(Index).Items.Add("Impuls-Zähler")
        VB6.SetItemData(cboEingangsFunktion(Index), cboEingangsFunktion(Index).Items.Count - 1, 1)

        ' The encoder function needs Undefiniert, Wasser or Gas and a channel below 3.
        If (Energieart = 0 Or Energieart = 5 Or Energieart = 7) And Index < 3 Then cboEingangsFunktion(Index).Items.Add(New VB6.ListBoxItem("Encoder-Zählwerk", 2))

        If Energieart = 0 Then
            cboEingangsFunktion(Index).Items.Add(New VB6.ListBoxItem("Uhr-Sync", 3))
            cboEingangsFunktion(Index).Items.Add(New VB6.ListBoxItem("Ereignis", 4))
        End If

        ' alten Wert wieder einstellen
        For i = 0 To cboEingangsFunktion(Index).Items.Count - 1
            ' The loop runs to the end, so a duplicate value would leave the last match selected;
            ' with no match SelectedIndex remains -1 after Clear, which callers handle.
            If VB6.GetItemData(cboEingangsFunktion(Index), i) = Funktion Then
                cboEingangsFunktion(Index).SelectedIndex = i
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Rebuilds the unit list for one channel and restores the previous unit by item data, falling
    ''' back to the first entry.
    ''' </summary>
    Private Sub FillEinheiten(ByVal Index As Short, ByVal Energieart As Short)
        Dim i As Short, Einh As Int16

        If cboEinheit(Index).SelectedIndex > -1 Then
            Einh = CShort(VB6.GetItemData(cboEinheit(Index), cboEinheit(Index).SelectedIndex))
        Else
            Einh = -1
        End If

        cboEinheit(Index).Items.Clear()

        On Error GoTo 0

        ' Each unit is added only for the energy types listed in its condition. Example: Wasser
        ' (5) gets only m3 and dm3; Wärme (6) gets kWh, MWh, MJ and Wh; type 0 gets all nine.
        If Energieart = 0 Or Energieart = 5 Or Energieart = 7 Then
            Call cboEinheit(Index).Items.Add("m3")
        End If

        If Energieart = 0 Or Energieart = 7 Then
            cboEinheit(Index).Items.Add(New VB6.ListBoxItem("m3b", 1))
            cboEinheit(Index).Items.Add(New VB6.ListBoxItem("m3n", 2))
        End If

        If Energieart <> 5 Then
            cboEinheit(Index).Items.Add(New VB6.ListBoxItem("kWh", 3))
            cboEinheit(Index).Items.Add(New VB6.ListBoxItem("MWh", 4))
        End If

        If Energieart = 0 Then
            cboEinheit(Index).Items.Add(New VB6.ListBoxItem("Imp", 5))
        End If

        If Energieart = 0 Or Energieart = 6 Or Energieart = 7 Then
            cboEinheit(Index).Items.Add(New VB6.ListBoxItem("MJ", 6))
        End If

        If Energieart <> 5 And Energieart <> 7 Then
            cboEinheit(Index).Items.Add(New VB6.ListBoxItem("Wh", 7))
        End If

        If Energieart = 0 Or Energieart = 5 Then
            cboEinheit(Index).Items.Add(New VB6.ListBoxItem("dm3", 8))
        End If

        For i = 0 To cboEinheit(Index).Items.Count - 1
            If VB6.GetItemData(cboEinheit(Index), i) = Einh Then
                cboEinheit(Index).SelectedIndex = i
            End If
        Next i

        ' Example: a channel using kWh switched to Wasser finds no match for value 3 and falls
        ' back to position 0, m3.
        If cboEinheit(Index).SelectedIndex = -1 Then cboEinheit(Index).SelectedIndex = 0

    End Sub
End Class
