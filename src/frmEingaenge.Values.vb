' Drives the input-channel tabs of this form: it sets up indexed control arrays, refills the form,
' checks entered values when a tab is left, and warns when a channel's transmitter function
' changes. InitControls maps designer controls into arrays where elements 1 to 4 match tabs 0 to
' 3, and attaches shared handlers to each element. FillInValuesImpulsionValues resets ItemData,
' fills the controls while Loading is True, stores the selected ItemData of the first two function
' combos and sets which tabs are enabled. ShowFrmImpulsionValue compares the current selections
' with those stored values before it calls the refill. The tab-change handler checks nothing while
' Loading is True.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Public Class frmEingaenge
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Checks every field on the tab that is being left rather than the one being opened. Array
    ''' element lTabIndex + 1 belongs to that tab because the arrays start at 1 for tab 0.
    ''' </summary>
    Private Sub SSTab1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SSTab1.SelectedIndexChanged
        ' A Static initializer runs only on the first call, when SelectedIndex already holds the
        ' new tab, so it starts from the tab the form opened on. After that, the assignment at the
        ' end keeps this value on the tab being left, and those are the fields checked below.
        Static lTabIndex As Short = _iTabIndex
		' Never set, so each CancelEventArgs below starts as not cancelled, and the Cancel result
		' from the validators is never read. Leaving a tab therefore cannot be blocked here.
		Dim eventCancelled As Boolean
		
		' Skipped during FillInValuesImpulsionValues, where programmatic changes to SelectedIndex
		' would otherwise check fields that are only partly filled.
		If Not Loading Then
            ' Each control's Tag is passed along with its current value, so gCheckFormat can judge
            ' the value against the rule stored on that control.
            gCheckFormat(cboImpulswert(lTabIndex + 1).Tag, cboImpulswert(lTabIndex + 1).Text, cboImpulswert(lTabIndex + 1))
            ' A DropDownList combo only allows items from its list, so its free text is checked
            ' only when the style allows typing.
            If cboMP1(lTabIndex + 1).DropDownStyle <> ComboBoxStyle.DropDownList Then
                gCheckFormat(cboMP1(lTabIndex + 1).Tag, cboMP1(lTabIndex + 1).Text, cboMP1(lTabIndex + 1))
            End If
            gCheckFormat(cboMP2(lTabIndex + 1).Tag, cboMP2(lTabIndex + 1).Text, cboMP2(lTabIndex + 1))
            gCheckFormat(txtPulsdauer(lTabIndex + 1).Tag, txtPulsdauer(lTabIndex + 1).Text, txtPulsdauer(lTabIndex + 1))
            gCheckFormat(txtPulspause(lTabIndex + 1).Tag, txtPulspause(lTabIndex + 1).Text, txtPulspause(lTabIndex + 1))
			' These two calls run the same Validating handlers that InitControls attaches, so the
			' function and unit combos get the same ItemData-based check as when focus leaves
			' them.
			cboValidating_ItemData(cboEingangsFunktion(lTabIndex + 1), New System.ComponentModel.CancelEventArgs(eventCancelled))
            ' For these combos the selected position, as text, is checked instead of the displayed
            ' text.
            gCheckFormat(cboEnergieart(lTabIndex + 1).Tag, CStr(cboEnergieart(lTabIndex + 1).SelectedIndex), cboEnergieart(lTabIndex + 1))
            gCheckFormat(cboMeldungsreaktion(lTabIndex + 1).Tag, CStr(cboMeldungsreaktion(lTabIndex + 1).SelectedIndex), cboMeldungsreaktion(lTabIndex + 1))
			cboStatusEichpflicht_Validating(cboStatusEichpflicht(lTabIndex + 1), New System.ComponentModel.CancelEventArgs(eventCancelled))
            ' The value checked is the ItemData of the selected entry, and UpdateItemData sets
            ' that to the entry's own position for cboStellen.
            gCheckFormat(cboStellen(lTabIndex + 1).Tag, CStr(VB6.GetItemData(cboStellen(lTabIndex + 1), cboStellen(lTabIndex + 1).SelectedIndex)), cboStellen(lTabIndex + 1))
            gCheckFormat(txtMesspunktnummer(lTabIndex + 1).Tag, txtMesspunktnummer(lTabIndex + 1).Text, txtMesspunktnummer(lTabIndex + 1))
			cboValidating_ItemData(cboEinheit(lTabIndex + 1), New System.ComponentModel.CancelEventArgs(eventCancelled))
            gCheckFormat(txtZaehlerstand(lTabIndex + 1).Tag, txtZaehlerstand(lTabIndex + 1).Text, txtZaehlerstand(lTabIndex + 1))
            gCheckFormat(txtMaximum(lTabIndex + 1).Tag, txtMaximum(lTabIndex + 1).Text, txtMaximum(lTabIndex + 1))
			
			' InitControls binds cboEncTyp elements 1 and 2 to form controls, so this check runs
			' only when leaving tab 0 or tab 1.
			If (lTabIndex < 2) Then
                gCheckFormat(cboEncTyp(lTabIndex + 1).Tag, cboEncTyp(lTabIndex + 1).Text, cboEncTyp(lTabIndex + 1))
            Else

            End If
			
		End If
        ' Saved here so the next tab change knows which tab's fields to check. It is saved even
        ' while Loading is True.
        lTabIndex = SSTab1.SelectedIndex
    End Sub
	
	''' <summary>
	''' Asks the user to confirm a change of transmitter type on input 1 or 2, then refills the
	''' form. At most one message is shown, for the first input whose selection changed, and
	''' choosing Cancel leaves the form without a refill.
	''' </summary>
	Public Sub ShowFrmImpulsionValue()
		Dim index As Short
		Dim NewIndex As Short
		Dim strGebTyp As String
		Dim NewGebTyp As String
		' LastIndexCboEingangsFunction holds the ItemData that FillInValuesImpulsionValues stored
		' for each combo. A change is noticed by comparing that value with the ItemData of the
		' current selection.
		For index = 1 To 2
			NewIndex = cboEingangsFunktion(index).SelectedIndex
			If NewIndex > - 1 Then
				' For "MCO" only a change to ItemData 2 asks for confirmation. Every other type
				' also asks on a change to 1. For example, a stored 2 changed to 1 prompts on a
				' non-"MCO" device only.
				If TDS.Typ = "MCO" Then
					If (LastIndexCboEingangsFunction(index) <> 2) And (VB6.GetItemData(cboEingangsFunktion(index), NewIndex) = 2) Then
						NewGebTyp = VB6.GetItemData(cboEingangsFunktion(index), NewIndex)
						strGebTyp = Geberwechselhinweis((NewGebTyp))
						' MsgBoxResult.Cancel has the value 2, so this is the user pressing Cancel
						' on the OK/Cancel message.
						If strGebTyp = CStr(2) Then
							Exit Sub
						Else
							Exit For
						End If
					End If
				Else
					' Switching to a value other than 1 or 2, or keeping the stored value, passes
					' this test and goes on to the next input.
					If ((LastIndexCboEingangsFunction(index) <> 2) And (VB6.GetItemData(cboEingangsFunktion(index), NewIndex) = 2)) Or ((LastIndexCboEingangsFunction(index) <> 1) And (VB6.GetItemData(cboEingangsFunktion(index), NewIndex) = 1)) Then
						NewGebTyp = VB6.GetItemData(cboEingangsFunktion(index), NewIndex)
						strGebTyp = Geberwechselhinweis((NewGebTyp))
						If strGebTyp = CStr(2) Then
							Exit Sub
						Else
							Exit For
						End If
					End If
				End If
			End If
		Next index
		' Reached after OK or when no input needs confirmation. The refill also stores the current
		' selections as the new baseline for the next comparison.
		FillInValuesImpulsionValues()
	End Sub
	
	''' <summary>
	''' Returns the MsgBox result as a string. The caller compares it with "2". NeuerGeberTyp holds
	''' the numeric ItemData as text, so CDbl fails if it is not numeric.
	''' </summary>
	Private Function Geberwechselhinweis(ByRef NeuerGeberTyp As String) As String
		If TDS.Typ = "MCO" Or TDS.Typ = "TDS" Then
			' For "MCO" and "TDS", ItemData 2 gets the message for switching to an encoder, and
			' any other value gets the message for switching to a pulse transmitter. Both messages
			' offer OK and Cancel.
			If CDbl(NeuerGeberTyp) = 2 Then
				Geberwechselhinweis = MsgBox("Sie haben den Gebertyp auf Encoder geändert. Verfahren Sie wie nachstehend beschrieben:" & vbCrLf & "Im Gerät Menüpunkt 81C: Zählerwechsel starten (im Display: Rx-Err)" & vbCrLf & "Encoder anschließen (im Display: Zählerwechsel ausgeführt)" & vbCrLf & "Menüpunkt 81C: Zählerwechsel ausgeführt bestätigen" & vbCrLf & "Schließen Sie dieses Fenster mit 'OK' und kontrollieren Sie danach den aktuellen Zählerstand." & vbCrLf, MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, "Wechsel von Impulsgeber auf Encoder")
			Else
				Geberwechselhinweis = MsgBox("Sie haben den Gebertyp auf Impulsgeber geändert. Verfahren Sie wie nachstehend beschrieben:" & vbCrLf & "Im Gerät Menüpunkt 81C: 'Zählerwechsel starten' und sofort danach 'ausgeführt' betätigen" & vbCrLf & "Impulsgeber anschließen" & vbCrLf & "Dieses Fenster mit 'OK' beenden und danach aktuellen Zählerstand + Impulswert eintragen und im Gerät speichern" & vbCrLf & vbCrLf, MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, "Wechsel von Encoder auf Impulsgeber")
			
			End If
		Else
			' This message shows only an OK button, so the result can never be Cancel, and on
			' these device types the caller always goes on to refill.
			Geberwechselhinweis = MsgBox("Sie haben den Gebertyp geändert. Verfahren Sie wie nachstehend beschrieben:," & vbCrLf & "Je nach Kanal Menüpunkt 81C oder 82C: Zählerwechsel starten" & vbCrLf & "Encoder: Falls im Display: 'rx-Error' steht, liefert der Encoder keine Telegramme." & vbCrLf & "Nach korrektem Anschluss des Encoders erscheint im Display wechselnd der Zählerstand und 'abschließen'." & vbCrLf & "Dann die F-Taste zum Bestätigen lange drücken," & vbCrLf & "danach aktuellen Zählerstand kontrollieren." & vbCrLf & "Bitte kontrollieren Sie die Ausgangsimpulswertigkeit!", MsgBoxStyle.Information)
		End If
	End Function
	
	''' <summary>
	''' A value of -1 means no previous pulse value is known. ÄnderungImpulswertigkeit then returns
	''' 0, because its test needs a value above 0.
	''' </summary>
	Private Sub Ini_Impulswert()
		Dim i As Short
		For i = 1 To 4
			dLastIndexCboImpulswert(i) = -1
		Next i
	End Sub
	
	''' <summary>
	''' Returns how many powers of ten the previous pulse value lies above the value now typed in
	''' combo Index. For example, previous 10 (power 1) and new 0.01 (power -2) give 3. When the
	''' previous value is not positive, both powers stay 1 and the result is 0.
	''' </summary>
	Private Function ÄnderungImpulswertigkeit(ByRef Index As Short) As Double
		Dim Impulswert, Potenz, NewPotenz As Double
		Dim NewImpulswert As Double
		Impulswert = dLastIndexCboImpulswert(Index)
		Potenz = 1
		NewPotenz = 1
		' Only the stored value is tested here. The new text is converted without a range check
		' before its logarithm is taken.
		If Impulswert > 0 Then
			Potenz = BestimmePotenz(Impulswert)
			NewImpulswert = ConvertDecimalSeparator(cboImpulswert(Index).Text)
			NewPotenz = BestimmePotenz((NewImpulswert))
		End If
		ÄnderungImpulswertigkeit = Potenz - NewPotenz
	End Function
	
	''' <summary>
	''' Returns the decimal exponent of a positive number, rounded down. For example, 0.5 gives
	''' log10 of about -0.301, and Int gives -1.
	''' </summary>
	Private Function BestimmePotenz(ByRef dImpulswert As Double) As Double
		Dim dZahl As Double
		' Formatting to three decimals and parsing back removes floating-point noise before Int.
		' Log(1000)/Log(10) can come out just under 3, but it formats as 003.000 and so gives 3
		' instead of 2. ToString and CDbl both use the current culture, so the round trip keeps
		' its decimal separator.
		dZahl = CDbl((System.Math.Log(dImpulswert) / System.Math.Log(10)).ToString("000.000"))
		BestimmePotenz = Int(dZahl)
	End Function
	
	''' <summary>
	''' Order matters here. ItemData is reset first, then Loading is raised so the filling does not
	''' start tab validation, and the baseline selections are stored only after gFillInFormular has
	''' set them.
	''' </summary>
	Public Sub FillInValuesImpulsionValues()
		Dim i As Short
		UpdateItemData()
		Loading = True
		FillCombobox()
        gFillInFormular(Me)
        ' Only inputs 1 and 2 get a stored baseline, which matches the two inputs that
        ' ShowFrmImpulsionValue compares.
        For i = 1 To 2
            Dim lngData As Short = cboEingangsFunktion(i).SelectedIndex
            If lngData > -1 Then
                LastIndexCboEingangsFunction(i) = VB6.GetItemData(cboEingangsFunktion(i), lngData)
            End If
        Next i
        ' Called before Loading is cleared, so enabling or disabling tabs happens while validation
        ' is still suppressed.
        SetRegister()
        Loading = False
    End Sub
	
	''' <summary>
	''' Enables or disables tabs for the device type and sets their text colour. cmdWrite is enabled
	''' only when the device is the data source.
	''' </summary>
	Public Sub SetRegister()
		Dim i As Integer
		Dim strTyp As String = ""
        Dim strZylAnzahl As String = ""
        Dim bEncoder As Boolean = True


        ' The value stored under "zjab" is compared with "4" below, as text.
        strZylAnzahl = GetDelValue("zjab")
        ' The type comes from the connected device or from the loaded parameter set, depending on
        ' which source menu item is checked. If neither is checked, strTyp stays empty and tabs 2
        ' and 3 are disabled.
        If mdiTDSModul.mQuelleTDS.Checked Then
            strTyp = TDS.Typ
        ElseIf mdiTDSModul.mQuelleDatei.Checked Then
            strTyp = TDS.TypParameterSatz
        End If


        ' An "MCO" type or a "zjab" value of "4" disables tab 1. Otherwise tab 1 is enabled.
        If strTyp = "MCO" Or strZylAnzahl = "4" Then
            bEncoder = False
        End If

        With SSTab1
            For i = 0 To 3
                With .TabPages.Item(i)
                    ' Tab 0 is never enabled or disabled here, and only its text colour is set.
                    If i = 1 Then .Enabled = bEncoder
                    ' Tabs 2 and 3 are enabled only for the exact type "TDS".
                    If (i > 1) Then
                        .Enabled = (strTyp = "TDS")
                    End If
                    ' White text marks a disabled tab. Every tab's colour is set each time, so a
                    ' tab that is enabled again gets the normal text colour back.
                    If .Enabled = False Then
                        .ForeColor = System.Drawing.Color.White
                    Else
                        .ForeColor = System.Drawing.SystemColors.WindowText
                    End If
                End With
            Next
        End With

        cmdWrite.Enabled = mdiTDSModul.mQuelleTDS.Checked

	End Sub
	
    ''' <summary>
    ''' Resets _iTabIndex, which the tab-change handler's Static value starts from, so the next form
    ''' that reads it begins on the first tab.
    ''' </summary>
    Private Sub frmEingaenge_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		_iTabIndex = 0
	End Sub
	
	''' <summary>
	''' Builds control arrays whose element 0 is a new control that is never shown. This keeps
	''' indexes 1 to 4 in step with the designer control suffixes and with tab index + 1. The shared
	''' handlers are attached to every element, element 0 included.
	''' </summary>
	Private Sub InitControls()
		DoubleBuffered = MyHelper.InitThisForm(Me, False)
		
        ReDim CmdGeberWechsel(2)
		CmdGeberWechsel(0) = New System.Windows.Forms.Button
		CmdGeberWechsel(1) = _CmdGeberWechsel_1
		CmdGeberWechsel(2) = _CmdGeberWechsel_2
		
		' For "TDS", all four function combos are bound to form controls. For other types, only
		' elements 1 and 2 are bound, and elements 3 and 4 are new controls that are not on the
		' form.
		If TDS.Typ = "TDS" Then
            ReDim cboEingangsFunktion(4)
			cboEingangsFunktion(0) = New System.Windows.Forms.ComboBox
			cboEingangsFunktion(1) = _cboEingangsFunktion_1
			cboEingangsFunktion(2) = _cboEingangsFunktion_2
            cboEingangsFunktion(3) = _cboEingangsFunktion_3
			cboEingangsFunktion(4) = _cboEingangsFunktion_4
		Else
            ReDim cboEingangsFunktion(4)
            cboEingangsFunktion(0) = New System.Windows.Forms.ComboBox()
            cboEingangsFunktion(1) = _cboEingangsFunktion_1
            cboEingangsFunktion(2) = _cboEingangsFunktion_2
            cboEingangsFunktion(3) = New System.Windows.Forms.ComboBox()
            cboEingangsFunktion(4) = New System.Windows.Forms.ComboBox()
		End If
        ' Each function combo reports changes to cboEingangsFunktion_SelectedIndexChanged and
        ' validates through cboValidating_ItemData, the same handler the tab-change check calls.
        For Each cbo As ComboBox In cboEingangsFunktion
            AddHandler cbo.SelectedIndexChanged, AddressOf cboEingangsFunktion_SelectedIndexChanged
            AddHandler cbo.Validating, AddressOf cboValidating_ItemData
        Next
		
        ReDim cboEinheit(4)
		cboEinheit(0) = New System.Windows.Forms.ComboBox
		cboEinheit(1) = _cboEinheit_1
		cboEinheit(2) = _cboEinheit_2
		cboEinheit(3) = _cboEinheit_3
		cboEinheit(4) = _cboEinheit_4
        For Each cbo As ComboBox In cboEinheit
            AddHandler cbo.SelectedIndexChanged, AddressOf cboEinheit_SelectedIndexChanged
            AddHandler cbo.Validating, AddressOf cboValidating_ItemData
        Next

        ' cboEncTyp and cboEncZykl bind only elements 1 and 2 to form controls, so the encoder
        ' settings exist on the first two tabs only.
        ReDim cboEncTyp(4)
        cboEncTyp(0) = New System.Windows.Forms.ComboBox()
        cboEncTyp(1) = _cboEncTyp_1
        cboEncTyp(2) = _cboEncTyp_2
        cboEncTyp(3) = New System.Windows.Forms.ComboBox()
        cboEncTyp(4) = New System.Windows.Forms.ComboBox()
        For Each cbo As ComboBox In cboEncTyp
            AddHandler cbo.Validating, AddressOf cboValidating_Value
        Next
		
        ReDim cboEncZykl(4)
        cboEncZykl(0) = New System.Windows.Forms.ComboBox()
		cboEncZykl(1) = _cboEncZykl_1
		cboEncZykl(2) = _cboEncZykl_2
        cboEncZykl(3) = New System.Windows.Forms.ComboBox()
        cboEncZykl(4) = New System.Windows.Forms.ComboBox()
        For Each cbo As ComboBox In cboEncZykl
            AddHandler cbo.Validating, AddressOf cboValidating_Value
        Next
		
        ReDim cboEnergieart(4)
		cboEnergieart(0) = New System.Windows.Forms.ComboBox
		cboEnergieart(1) = _cboEnergieart_1
		cboEnergieart(2) = _cboEnergieart_2
		cboEnergieart(3) = _cboEnergieart_3
		cboEnergieart(4) = _cboEnergieart_4
        For Each cbo As ComboBox In cboEnergieart
            AddHandler cbo.SelectedIndexChanged, AddressOf cboEnergieart_SelectedIndexChanged
            AddHandler cbo.Validating, AddressOf cboEnergieart_Validating
        Next
		
        ReDim cboImpulswert(4)
		cboImpulswert(0) = New System.Windows.Forms.ComboBox
		cboImpulswert(1) = _cboImpulswert_1
		cboImpulswert(2) = _cboImpulswert_2
		cboImpulswert(3) = _cboImpulswert_3
		cboImpulswert(4) = _cboImpulswert_4
        For Each cbo As ComboBox In cboImpulswert
            AddHandler cbo.DropDown, AddressOf cboImpulswert_DropDown
            AddHandler cbo.Validating, AddressOf cboImpulswert_Validating
        Next


        ReDim cboMP1(4)
		cboMP1(0) = New System.Windows.Forms.ComboBox
		cboMP1(1) = _cboMP1_1
		cboMP1(2) = _cboMP1_2
		cboMP1(3) = _cboMP1_3
		cboMP1(4) = _cboMP1_4
        For Each cbo As ComboBox In cboMP1
            AddHandler cbo.Validating, AddressOf cboValidating_Value
        Next

        ReDim cboMP2(4)
        cboMP2(0) = New System.Windows.Forms.ComboBox
        cboMP2(1) = _cboMP2_1
        cboMP2(2) = _cboMP2_2
        cboMP2(3) = _cboMP2_3
        cboMP2(4) = _cboMP2_4

        For Each cbo As ComboBox In cboMP2
            AddHandler cbo.Validating, AddressOf cboValidating_Value
        Next

       
        ReDim cboMeldungsreaktion(4)
        cboMeldungsreaktion(0) = New System.Windows.Forms.ComboBox
        cboMeldungsreaktion(1) = _cboMeldungsreaktion_1
        cboMeldungsreaktion(2) = _cboMeldungsreaktion_2
        cboMeldungsreaktion(3) = _cboMeldungsreaktion_3
        cboMeldungsreaktion(4) = _cboMeldungsreaktion_4
        For Each cbo As ComboBox In cboMeldungsreaktion
            AddHandler cbo.Validating, AddressOf cboMeldungsreaktion_Validating
        Next


        ReDim cboStatusEichpflicht(4)

        cboStatusEichpflicht(0) = New System.Windows.Forms.ComboBox
        cboStatusEichpflicht(1) = _cboStatusEichpflicht_1
        cboStatusEichpflicht(2) = _cboStatusEichpflicht_2
        cboStatusEichpflicht(3) = _cboStatusEichpflicht_3
        cboStatusEichpflicht(4) = _cboStatusEichpflicht_4
        For Each cbo As ComboBox In cboStatusEichpflicht
            AddHandler cbo.Validating, AddressOf cboStatusEichpflicht_Validating
        Next

        ReDim cboStellen(4)

        cboStellen(0) = New System.Windows.Forms.ComboBox
        cboStellen(1) = _cboStellen_1
        cboStellen(2) = _cboStellen_2
        cboStellen(3) = _cboStellen_3
        cboStellen(4) = _cboStellen_4
        For Each cbo As ComboBox In cboStellen
            AddHandler cbo.SelectedIndexChanged, AddressOf cboStellen_SelectedIndexChanged
            AddHandler cbo.Validating, AddressOf cboStellen_Validating
        Next

		ReDim lblEncTyp(2)
		lblEncTyp(0) = New System.Windows.Forms.Label
		lblEncTyp(1) = _lblEncTyp_1
		lblEncTyp(2) = _lblEncTyp_2

		ReDim lblEncZykl(2)
		lblEncZykl(0) = New System.Windows.Forms.Label
		lblEncZykl(1) = _lblEncZykl_1
		lblEncZykl(2) = _lblEncZykl_2
		
		ReDim lblEncZyklEinh(2)
		lblEncZyklEinh(0) = New System.Windows.Forms.Label
		lblEncZyklEinh(1) = _lblEncZyklEinh_1
		lblEncZyklEinh(2) = _lblEncZyklEinh_2
		
		ReDim lblEnergieart(4)
		lblEnergieart(0) = New System.Windows.Forms.Label
		lblEnergieart(1) = _lblEnergieart_1
		lblEnergieart(2) = _lblEnergieart_2
		lblEnergieart(3) = _lblEnergieart_3
		lblEnergieart(4) = _lblEnergieart_4

        ReDim lblFunktion(4)
        lblFunktion(0) = New System.Windows.Forms.Label
        lblFunktion(1) = _lblFunktion_1
        lblFunktion(2) = _lblFunktion_2
        lblFunktion(3) = _lblFunktion_3
        lblFunktion(4) = _lblFunktion_4
		
		ReDim lblGeberTimeout(2)
		lblGeberTimeout(0) = New System.Windows.Forms.Label
		lblGeberTimeout(1) = _lblGeberTimeout_1
		lblGeberTimeout(2) = _lblGeberTimeout_2
		
		ReDim lblGeberTimeOutEinh(2)
		lblGeberTimeOutEinh(0) = New System.Windows.Forms.Label
		lblGeberTimeOutEinh(1) = _lblGeberTimeOutEinh_1
		lblGeberTimeOutEinh(2) = _lblGeberTimeOutEinh_2
		
		ReDim lblIdentGeber(4)
		lblIdentGeber(0) = New System.Windows.Forms.Label
		lblIdentGeber(1) = _lblIdentGeber_1
		lblIdentGeber(2) = _lblIdentGeber_2
		lblIdentGeber(3) = _lblIdentGeber_3
		lblIdentGeber(4) = _lblIdentGeber_4
		
		ReDim lblImpuls(4)
		lblImpuls(0) = New System.Windows.Forms.Label
		lblImpuls(1) = _lblImpuls_1
		lblImpuls(2) = _lblImpuls_2
		lblImpuls(3) = _lblImpuls_3
		lblImpuls(4) = _lblImpuls_4
		
		ReDim lblImpulswert(4)
		lblImpulswert(0) = New System.Windows.Forms.Label
		lblImpulswert(1) = _lblImpulswert_1
		lblImpulswert(2) = _lblImpulswert_2
		lblImpulswert(3) = _lblImpulswert_3
		lblImpulswert(4) = _lblImpulswert_4
		
		ReDim lblMPLastprofil(4)
		lblMPLastprofil(0) = New System.Windows.Forms.Label
		lblMPLastprofil(1) = _lblMPLastprofil_1
		lblMPLastprofil(2) = _lblMPLastprofil_2
		lblMPLastprofil(3) = _lblMPLastprofil_3
		lblMPLastprofil(4) = _lblMPLastprofil_4
		
		ReDim lblMPLeistung(4)
		lblMPLeistung(0) = New System.Windows.Forms.Label
		lblMPLeistung(1) = _lblMPLeistung_1
		lblMPLeistung(2) = _lblMPLeistung_2
		lblMPLeistung(3) = _lblMPLeistung_3
		lblMPLeistung(4) = _lblMPLeistung_4
		
		' Unlike the other arrays, element 0 here is a designer control and not a new one.
		ReDim lblMaxEinheit(4)
		lblMaxEinheit(0) = _lblMaxEinheit_0
		lblMaxEinheit(1) = _lblMaxEinheit_1
		lblMaxEinheit(2) = _lblMaxEinheit_2
		lblMaxEinheit(3) = _lblMaxEinheit_3
		lblMaxEinheit(4) = _lblMaxEinheit_4
		
		ReDim lblMaximum1(4)
		lblMaximum1(0) = New System.Windows.Forms.Label
		lblMaximum1(1) = _lblMaximum1_1
		lblMaximum1(2) = _lblMaximum1_2
		lblMaximum1(3) = _lblMaximum1_3
		lblMaximum1(4) = _lblMaximum1_4
		
		ReDim lblMeldungsreaktion(4)
		lblMeldungsreaktion(0) = New System.Windows.Forms.Label
		lblMeldungsreaktion(1) = _lblMeldungsreaktion_1
		lblMeldungsreaktion(2) = _lblMeldungsreaktion_2
		lblMeldungsreaktion(3) = _lblMeldungsreaktion_3
		lblMeldungsreaktion(4) = _lblMeldungsreaktion_4
		
		ReDim lblMesspunktnummer1(4)
		lblMesspunktnummer1(0) = New System.Windows.Forms.Label
		lblMesspunktnummer1(1) = _lblMesspunktnummer1_1
		lblMesspunktnummer1(2) = _lblMesspunktnummer1_2
		lblMesspunktnummer1(3) = _lblMesspunktnummer1_3
		lblMesspunktnummer1(4) = _lblMesspunktnummer1_4
		
		ReDim lblMillisek(4)
		lblMillisek(0) = New System.Windows.Forms.Label
		lblMillisek(1) = _lblMillisek_1
		lblMillisek(2) = _lblMillisek_2
		lblMillisek(3) = _lblMillisek_3
		lblMillisek(4) = _lblMillisek_4
		
		ReDim lblMillisek2(4)
		lblMillisek2(0) = New System.Windows.Forms.Label
		lblMillisek2(1) = _lblMillisek2_1
		lblMillisek2(2) = _lblMillisek2_2
		lblMillisek2(3) = _lblMillisek2_3
		lblMillisek2(4) = _lblMillisek2_4
		
		ReDim lblMindestpulsdauer(4)
		lblMindestpulsdauer(0) = New System.Windows.Forms.Label
		lblMindestpulsdauer(1) = _lblMindestpulsdauer_1
		lblMindestpulsdauer(2) = _lblMindestpulsdauer_2
		lblMindestpulsdauer(3) = _lblMindestpulsdauer_3
		lblMindestpulsdauer(4) = _lblMindestpulsdauer_4
		
		ReDim lblMindestpulspause(4)
		lblMindestpulspause(0) = New System.Windows.Forms.Label
		lblMindestpulspause(1) = _lblMindestpulspause_1
		lblMindestpulspause(2) = _lblMindestpulspause_2
		lblMindestpulspause(3) = _lblMindestpulspause_3
		lblMindestpulspause(4) = _lblMindestpulspause_4
		
		ReDim lblMinuten(4)
		lblMinuten(0) = New System.Windows.Forms.Label
		lblMinuten(1) = _lblMinuten_1
		lblMinuten(2) = _lblMinuten_2
		lblMinuten(3) = _lblMinuten_3
		lblMinuten(4) = _lblMinuten_4

        ReDim lblStatEich(4)
        lblStatEich(0) = New System.Windows.Forms.Label
        lblStatEich(1) = _lblStatEich_1
        lblStatEich(2) = _lblStatEich_2
        lblStatEich(3) = _lblStatEich_3
        lblStatEich(4) = _lblStatEich_4
		
		ReDim lblMinuten2(4)
		lblMinuten2(0) = New System.Windows.Forms.Label
		lblMinuten2(1) = _lblMinuten2_1
		lblMinuten2(2) = _lblMinuten2_2
		lblMinuten2(3) = _lblMinuten2_3
		lblMinuten2(4) = _lblMinuten2_4
		
		
        ReDim txtGeberID(4)

		txtGeberID(0) = New System.Windows.Forms.TextBox
		txtGeberID(1) = _txtGeberID_1
		txtGeberID(2) = _txtGeberID_2
		txtGeberID(3) = _txtGeberID_3
		txtGeberID(4) = _txtGeberID_4
        For Each txt As System.Windows.Forms.TextBox In txtGeberID
            AddHandler txt.TextChanged, AddressOf OnTxtChanged
        Next
		
        ReDim txtGeberTimeout(2)

        txtGeberTimeout(0) = New System.Windows.Forms.TextBox
		txtGeberTimeout(1) = _txtGeberTimeout_1
		txtGeberTimeout(2) = _txtGeberTimeout_2
        For Each txt As System.Windows.Forms.TextBox In txtGeberTimeout
            AddHandler txt.TextChanged, AddressOf OnTxtChanged
        Next

        ReDim txtMaximum(4)
		txtMaximum(0) = New System.Windows.Forms.TextBox
		txtMaximum(1) = _txtMaximum_1
		txtMaximum(2) = _txtMaximum_2
		txtMaximum(3) = _txtMaximum_3
		txtMaximum(4) = _txtMaximum_4
        For Each txt As System.Windows.Forms.TextBox In txtMaximum
            AddHandler txt.TextChanged, AddressOf OnTxtChanged
        Next

        ReDim txtMesspunktnummer(4)
        txtMesspunktnummer(0) = New System.Windows.Forms.TextBox
        txtMesspunktnummer(1) = _txtMesspunktnummer_1
        txtMesspunktnummer(2) = _txtMesspunktnummer_2
        txtMesspunktnummer(3) = _txtMesspunktnummer_3
        txtMesspunktnummer(4) = _txtMesspunktnummer_4
        For Each txt As System.Windows.Forms.TextBox In txtMesspunktnummer
            AddHandler txt.TextChanged, AddressOf OnTxtChanged
        Next

		
		
        ReDim txtPulsdauer(4)
		txtPulsdauer(0) = New System.Windows.Forms.TextBox
		txtPulsdauer(1) = _txtPulsdauer_1
		txtPulsdauer(2) = _txtPulsdauer_2
		txtPulsdauer(3) = _txtPulsdauer_3
		txtPulsdauer(4) = _txtPulsdauer_4
        For Each txt As System.Windows.Forms.TextBox In txtPulsdauer
            AddHandler txt.Validating, AddressOf txtValidating_Value
        Next
		
		
		
        ReDim txtPulspause(4)
		txtPulspause(0) = New System.Windows.Forms.TextBox
		txtPulspause(1) = _txtPulspause_1
		txtPulspause(2) = _txtPulspause_2
		txtPulspause(3) = _txtPulspause_3
		txtPulspause(4) = _txtPulspause_4
        For Each txt As System.Windows.Forms.TextBox In txtPulspause
            AddHandler txt.Validating, AddressOf txtValidating_Value
        Next

		
        ReDim txtZaehlerstand(4)
		txtZaehlerstand(0) = New System.Windows.Forms.TextBox
		txtZaehlerstand(1) = _txtZaehlerstand_1
		txtZaehlerstand(2) = _txtZaehlerstand_2
		txtZaehlerstand(3) = _txtZaehlerstand_3
		txtZaehlerstand(4) = _txtZaehlerstand_4
        For Each txt As System.Windows.Forms.TextBox In txtZaehlerstand
            AddHandler txt.Validating, AddressOf txtValidating_Value
        Next

        ' txtCRC2 has a single form control at index 1.
        ReDim txtCRC2(1)

        txtCRC2(0) = New TextBox
        txtCRC2(1) = _txtCRC2
        For Each txt As System.Windows.Forms.TextBox In txtCRC2
            AddHandler txt.Validating, AddressOf txtValidating_Value
        Next
        ' Gives the ItemData of the newly mapped combos their starting values before any filling.
        ' UpdateItemData walks the arrays built above and stops at the first one that is Nothing.
        UpdateItemData()
        ' MyHelper.CheckSelectedTab receives each tab change before it happens, through the
        ' Selecting event.
        AddHandler SSTab1.Selecting, AddressOf MyHelper.CheckSelectedTab

        ' Each tab page draws its own background through PaintGradient.
        For Each tab As TabPage In SSTab1.TabPages
            AddHandler tab.Paint, AddressOf PaintGradient
        Next
	End Sub
	
    ''' <summary>
    ''' Resets ItemData in cboImpulswert, cboMP1, cboMP2 and cboStellen, in that order. Every item
    ''' gets -1, except in cboStellen, where item j gets j.
    ''' </summary>
    Private Sub UpdateItemData()
		Dim j As Short
		Dim ComboArray() As ComboBox
		Dim cbo As ComboBox
		Dim k As Short
        k = 0
        ' k picks the next array after each pass. Passes 1 to 3 go to cboMP1, cboMP2 and
        ' cboStellen, and pass 4 sets Nothing, which ends the loop.
        ComboArray = cboImpulswert
        ' If one of these arrays has not been built yet, the loop ends there and the arrays after
        ' it are left unchanged.
        While Not ComboArray Is Nothing
            For Each cbo In ComboArray
                For j = 0 To cbo.Items.Count - 1
                    ' A reference comparison that detects the cboStellen array itself. It is true
                    ' only on the last pass.
                    If ComboArray Is cboStellen Then
                        VB6.SetItemData(cbo, j, j)
                    Else
                        VB6.SetItemData(cbo, j, - 1)
                    End If
                Next j
            Next cbo
            k = k + 1
            Select Case k
                Case 1
                    ComboArray = cboMP1
                Case 2
                    ComboArray = cboMP2
                Case 3
                    ComboArray = cboStellen
                Case Else
                    ComboArray = Nothing
            End Select
        End While
    End Sub

    ''' <summary>
    ''' Paints a tab page with a vertical gradient from a warm tone at the top to near-white at the
    ''' bottom.
    ''' </summary>
    Private Sub PaintGradient(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim top As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 255, 235, 194)
        Dim bottom As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 255, 252, 248)
        Dim ctl As Control
        ctl = CType(sender, Control)
        ' The gradient spans the whole client area while only the clip rectangle is filled, so a
        ' partial repaint gets the same colours as a full one.
        Using brush As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush(ctl.ClientRectangle, top, bottom, System.Drawing.Drawing2D.LinearGradientMode.Vertical)
            e.Graphics.FillRectangle(brush, e.ClipRectangle)
        End Using
    End Sub

End Class
