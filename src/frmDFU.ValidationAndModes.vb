' Checks the network addresses and connection settings entered on the form, and keeps groups of
' checkboxes in sync with the text fields that hold their combined value. ValidateIPAdresse and
' ValidateSubnetMask both go through PrüfeIpAdresse to the shared chkIPAdresse, while chkURL
' handles quoted host names; each validator shows its error text in a message box and passes only
' when that text is empty. The Berechne routines encode a checkbox array into a number or letter
' string in a text box, and the BerechneChk routines decode that text back into the boxes.
' InitControls creates the control arrays and attaches the handlers, so it has to run before any
' of the array-based routines.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class frmDFU
	Inherits System.Windows.Forms.Form
	Private r As Short

	Private Function ValidateIPAdresse(ByRef sIPAdresse As String, ByRef bURL As Boolean, Optional ByRef bfesteIP As Boolean = False) As Boolean
		Dim sFehler As String
		sFehler = ""
		If VB.Len(sIPAdresse) = 0 Then
			txtIPGateway.Enabled = False
			txtIPDNS.Enabled = False
		Else
			txtIPGateway.Enabled = True
			txtIPDNS.Enabled = True
			Dim sTeile() As String
			sTeile = VB.Split(sIPAdresse, ".")
			' Split on a non-empty string returns at least one element, so sTeile(0) always exists
			' here.
			If sIPAdresse.StartsWith("""") Or Not IsNumeric(sTeile(0)) Then
				If bURL Then
					sFehler = chkURL(sIPAdresse)
				End If
			Else
				' The length limit of 15 is checked before the segment checks, so "1234.1.1.1.1"
				' is rejected on length alone.
				If VB.Len(sIPAdresse) > 15 Then
					sFehler = "Die Länge der IP-Adresse darf maximal 15 Zeichen betragen!"
				ElseIf txtIPfest.Text = "" And VB.Len(sIPAdresse) = 0 Then ' Wenn sowohl festeIP als auch IP-Adresse leer, dann OK
				Else
					sFehler = PrüfeIpAdresse(sIPAdresse, "IP-Adresse")
				End If
			End If
		End If
		If Len(sFehler) = 0 Then
			ValidateIPAdresse = True
		Else
			ValidateIPAdresse = False
			MsgBox(sFehler)
		End If
	End Function
	''' <summary>
	''' The result has an inverted meaning: True reports a conflict that the user has not
	''' overridden, and False means there is no objection. When the user answers Yes ("save
	''' anyway"), the result is False.
	''' </summary>
	Private Function ValidateDauerverbindung(ByRef sModemtyp As Short) As Boolean

		Dim i, lTTBegrenzung As Short
		Dim sMsg As String

		' Modem type 5 treats every selection from index 1 upward as a permanent connection; other
		' types only from index 4. For example, index 3 qualifies for type 5 but not for type 2.
		If sModemtyp = 5 Then
			lTTBegrenzung = 1
		Else
			lTTBegrenzung = 4
		End If

		' The first three characters of the ZBAJ value must be "000" for this warning to apply.
		If cboDauerVerbindung.SelectedIndex >= lTTBegrenzung And VB.Left(GetDelValue("ZBAJ"), 3) = "000" Then
			If cboGPRSNewValMode.SelectedIndex > 0 Then
				sMsg = "Achtung! Dauerverbindung Pull wird nicht funktionieren, weil im Zeitfenster Modem auf immer aus steht!" & vbCrLf & "Möchten Sie dennoch speichern?"
				i = MsgBox(sMsg, MsgBoxStyle.YesNo)
				If i = MsgBoxResult.Yes Then
					ValidateDauerverbindung = False
				Else
					ValidateDauerverbindung = True
				End If
			Else
				sMsg = "Dauerverbindung Pull funktioniert nur, wenn das Modem eingeschaltet ist!" & vbCrLf & "Schalten Sie zuerst unter Zeitfenster Modem auf immer ein!"
				MsgBox(sMsg, MsgBoxStyle.OkOnly)
				ValidateDauerverbindung = True
			End If
		Else
			ValidateDauerverbindung = False
		End If


		' This second check runs only when the first check raised no objection. It applies to
		' interface index 4, where push mode is off (index 0) and a permanent connection index
		' from 1 to 3 is chosen.
		If cboSchnittstellentyp.SelectedIndex = 4 And Not ValidateDauerverbindung Then ' bei viaGPRS nachzusehen, ob eine Dauerverbindung bei Telemetrieprotokoll aktiviert wurde
			If cboGPRSNewValMode.SelectedIndex = 0 And (cboDauerVerbindung.SelectedIndex = 1 Or cboDauerVerbindung.SelectedIndex = 2 Or cboDauerVerbindung.SelectedIndex = 3) Then
				sMsg = "Dauerverbindung Push funktioniert nur, wenn Pushbetrieb aktiviert ist!"
				MsgBox(sMsg, MsgBoxStyle.OkOnly)
				ValidateDauerverbindung = True
			Else
				ValidateDauerverbindung = False
			End If
		End If
	End Function
	Private Function ValidateSubnetMask(ByRef sSubnetMask As String) As Boolean
		Dim sFehler As String
		sFehler = PrüfeIpAdresse(sSubnetMask, "Subnet-Maske")
		If Len(sFehler) = 0 Then
			ValidateSubnetMask = True
		Else
			ValidateSubnetMask = False
			MsgBox(sFehler)
		End If
	End Function
	''' <summary>
	''' An empty subnet mask is allowed. The exemption depends on sIPArt matching the literal
	''' "Subnet-Maske" that ValidateSubnetMask passes in.
	''' </summary>
	Function PrüfeIpAdresse(ByRef sIPAdresse As String, ByRef sIPArt As String) As String
		Dim sFehler As String
		sFehler = ""
		If sIPArt = "Subnet-Maske" And VB.Len(sIPAdresse) = 0 Then
			'Leereingabe bei Subnetmask ist zulässig
		Else
			sFehler = chkIPAdresse(sIPAdresse, sIPArt)
		End If

		PrüfeIpAdresse = sFehler
	End Function
	''' <summary>
	''' The length of 5 counts the quotes, so a quoted "a.b" is the shortest URL that passes. A lone
	''' quote character both starts and ends with a quote and fails as too short.
	''' </summary>
	Function chkURL(ByRef sIPAdresse As String) As String
		Dim sFehler As String
		sFehler = ""
		If Not sIPAdresse.StartsWith("""") Or Not sIPAdresse.EndsWith("""") Then
			sFehler = "Die URL muss mit "" beginnen und enden!"
		Else
			If VB.Len(sIPAdresse) < 5 Then
				sFehler = "Die URL ist zu kurz!"
			ElseIf Not sIPAdresse.Contains(".") Then
				sFehler = "Die URL muss mind. einen Punkt enthalten!"
			End If
		End If
		chkURL = sFehler
	End Function
	''' <summary>
	''' Shared, so it can be called without a form instance. The text must split into exactly four
	''' parts, each part 1 to 3 digits long. Leading zeros are accepted: "010" counts as 10.
	''' </summary>
	Shared Function chkIPAdresse(ByRef sIPAdresse As String, ByRef sIPArt As String) As String
		Dim sFehler As String
		Dim sTeile() As String
		sFehler = ""

		'teilt die IP-Adresse in 4 Teile auf und prüft sie auf Gültigkeit - führende Nullen bei Segmenten sind erlaubt
		sTeile = VB.Split(sIPAdresse, ".")
		' UBound 3 means four segments. "1.2.3" gives 2 and "1.2.3.4.5" gives 4, so both are
		' rejected.
		If UBound(sTeile) <> 3 Then
			sFehler = "Eine " & sIPArt & " muss 4 durch Punkte getrennte Segmente haben!"
		Else
			If IsNumeric(sTeile(0) & sTeile(1) & sTeile(2) & sTeile(3)) And Len(sTeile(0)) >= 1 And Len(sTeile(0)) <= 3 And Len(sTeile(1)) >= 1 And Len(sTeile(1)) <= 3 And Len(sTeile(2)) >= 1 And Len(sTeile(2)) <= 3 And Len(sTeile(3)) >= 1 And Len(sTeile(3)) <= 3 Then
				If sTeile(0) > 255 Or sTeile(1) > 255 Or sTeile(2) > 255 Or sTeile(3) > 255 Then
					sFehler = "Jedes Segment einer " & sIPArt & " darf max. 255 betragen!"
				End If
			Else
				sFehler = "Die Länge eines Segmentes der " & sIPArt & " muss zwischen 1 und 3 Ziffern betragen!"
			End If
		End If

		chkIPAdresse = sFehler
	End Function

	''' <summary>
	''' Every box in each checkbox array shares one of these handlers, which recomputes the value of
	''' the whole group.
	''' </summary>
	Private Sub chkDurchleitModus_CheckStateChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs)

		'UPGRADE_WARNING: Event chkDurchleitModus.CheckStateChanged may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'

		BerechneDurchleitModus()
	End Sub
	Private Sub chkAlarmModus_CheckStateChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs)

		'UPGRADE_WARNING: Event chkAlarmModus.CheckStateChanged may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'

		BerechneAlarmModus()
	End Sub
	Private Sub chkSMSAufbau_CheckStateChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs)

		'UPGRADE_WARNING: Event chkSMSAufbau.CheckStateChanged may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
		BerechneSMSAufbau()
	End Sub

	''' <summary>
	''' Appends the cSMS code of each checked box in array order; with boxes 0 and 2 checked, the
	''' text becomes cSMS(0) &amp; cSMS(2).
	''' </summary>
	Private Sub BerechneSMSAufbau()

		Dim i As Short
		Dim sSMSAufbau As String
		sSMSAufbau = ""

		For i = 0 To chkSMSAufbau.Length - 1
			If chkSMSAufbau(i).Checked Then sSMSAufbau = sSMSAufbau & cSMS(i)
		Next i
		txtSMSAufbau.Text = sSMSAufbau
		' Falls back to "K" so the text is never empty.
		If txtSMSAufbau.Text = "" Then txtSMSAufbau.Text = "K" 'Kopfdaten

		' The change handlers are called directly so the dependent updates run even if the
		' assigned text equals the previous text.
		txtBoxTextChanged(txtSMSAufbau, New EventArgs())
		txtSMSAufbau_TextChanged(txtSMSAufbau, New EventArgs())
	End Sub
	''' <summary>
	''' For each character (Mid is 1-based), the first matching cSMS code sets its box to Checked.
	''' Boxes whose code is absent keep their current state. Each newly checked box raises its
	''' CheckStateChanged handler, which rebuilds txtSMSAufbau from the boxes in array order.
	''' </summary>
	Private Sub BerechneChkSMSAufbau()

		Dim i As Short
		'UPGRADE_WARNING: Dim was changed to predefined type 'Object'. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0EF00ACE-CD39-4D4E-A632-4DB80E4A97A5"'
		Dim k As Object
		Dim sSMSAufbau As String
		sSMSAufbau = txtSMSAufbau.Text
		'UPGRADE_WARNING: Couldn't resolve default property of object k. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		For k = 1 To sSMSAufbau.Length
			For i = 0 To cSMS.Length - 1
				If Mid(sSMSAufbau, k, 1) = cSMS(i) Then
					chkSMSAufbau(i).CheckState = System.Windows.Forms.CheckState.Checked
					Exit For
				End If
			Next i
		Next k
	End Sub

	''' <summary>
	''' Box i contributes 2^i when Checked. For example, boxes 0 and 2 checked give 1 + 4 = 5.
	''' </summary>
	Private Sub BerechneAlarmModus()
		Dim i As Short
		Dim iAM As Short
		iAM = 0
		For i = 0 To chkAlarmModus.Length - 1
			iAM = iAM + chkAlarmModus(i).CheckState * 2 ^ i
		Next i
		' Str puts a leading space before non-negative numbers; LTrim removes it.
		txtAlarmModus.Text = LTrim(Str(iAM))

		txtBoxTextChanged(txtAlarmModus, New EventArgs())
		txtAlarmModus_TextChanged(txtAlarmModus, New EventArgs())
	End Sub
	''' <summary>
	''' Writes the low bits of the number into the boxes, box 0 first; for example, "5" checks boxes
	''' 0 and 2.
	''' </summary>
	Private Sub BerechneChkAlarmModus()
		'Zerlegt iAM in seine Dualzahlen

		Dim i As Object
		Dim iAM As Short
		Dim iLoadAM As Short
		' Empty text is treated as 0 so that CShort does not fail on it.
		If txtAlarmModus.Text = "" Then txtAlarmModus.Text = "0"
		iAM = CShort(txtAlarmModus.Text)
		iLoadAM = iAM
		'UPGRADE_WARNING: Couldn't resolve default property of object i. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		For i = 0 To chkAlarmModus.Length - 1
			' Each change of state raises the group handler, which rewrites txtAlarmModus from the
			' boxes as they are part-way through the loop.
			chkAlarmModus(i).CheckState = iLoadAM Mod 2
			iLoadAM = Int(iLoadAM / 2)
		Next i
		' Restores the loaded number after those intermediate rewrites. With "20", the boxes only
		' hold bit 2, so the handler would leave "4"; this line puts "20" back.
		txtAlarmModus.Text = LTrim(Str(iAM))
	End Sub

	''' <summary>
	''' Same bit encoding as BerechneAlarmModus, applied to the pass-through mode boxes.
	''' </summary>
	Private Sub BerechneDurchleitModus()
		Dim i As Short
		Dim iDM As Short
		iDM = 0
		For i = 0 To chkDurchleitModus.Length - 1
			iDM = iDM + chkDurchleitModus(i).CheckState * 2 ^ i
		Next i
		txtDurchleitModus.Text = LTrim(Str(iDM))

		txtBoxTextChanged(txtDurchleitModus, New EventArgs())
		chkDurchleitung_CheckStateChanged(chkDurchleitung, New EventArgs())
	End Sub

	''' <summary>
	''' Same decoding as BerechneChkAlarmModus. The final assignment likewise restores the text that
	''' the box handlers rewrote during the loop.
	''' </summary>
	Private Sub BerechneChkDurchleitModus()
		'Zerlegt DM in seine Dualzahlen
		Dim i As Object
		Dim iDM As Short
		Dim iLoadDM As Short

		If txtDurchleitModus.Text = "" Then txtDurchleitModus.Text = "0"
		iDM = CShort(txtDurchleitModus.Text)
		iLoadDM = iDM

		'UPGRADE_WARNING: Couldn't resolve default property of object i. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		For i = 0 To chkDurchleitModus.Length - 1
			chkDurchleitModus(i).CheckState = iLoadDM Mod 2
			iLoadDM = Int(iLoadDM / 2)
		Next i
		txtDurchleitModus.Text = LTrim(Str(iDM))
	End Sub

	''' <summary>
	''' Handlers are attached only here, so checkbox and text changes made before this call trigger
	''' none of the recalculations.
	''' </summary>
	Private Sub InitControls()

		Dim ctl As Control

		' The form's DoubleBuffered setting takes whatever InitThisForm returns.
		Me.DoubleBuffered = MyHelper.InitThisForm(Me, False)

		txtDummyBaud = New System.Windows.Forms.TextBox() {_txtdummyBaud_0, _txtdummyBaud_1, _txtdummyBaud_2}
		txtGPRSTranshour = New System.Windows.Forms.TextBox() {_txtGPRSTranshour_0, _txtGPRSTranshour_1, _txtGPRSTranshour_2, _txtGPRSTranshour_3, _txtGPRSTranshour_4, _txtGPRSTranshour_5, _txtGPRSTranshour_6, _txtGPRSTranshour_7}
		For Each txt As TextBox In txtGPRSTranshour
			AddHandler txt.Validating, AddressOf txtGPRSTranshour_Validating
			AddHandler txt.TextChanged, AddressOf txtGPRSTranshour_TextChanged
		Next
		cboProtokoll = New System.Windows.Forms.ComboBox() {_cboProtokoll_0, _cboProtokoll_1, _cboProtokoll_2}
		For Each cbo As ComboBox In cboProtokoll
			AddHandler cbo.SelectedIndexChanged, New System.EventHandler(AddressOf cboProtokoll_SelectedIndexChanged)
		Next cbo

		cboBaud = New System.Windows.Forms.ComboBox() {_cboBaud_0, _cboBaud_1, _cboBaud_2}
		For Each cbo As ComboBox In cboBaud
			AddHandler cbo.Validating, New System.ComponentModel.CancelEventHandler(AddressOf cboBaud_Validating)
		Next cbo

		chkDurchleitModus = New System.Windows.Forms.CheckBox() {_chkDurchleitModus_0, _chkDurchleitModus_1, _chkDurchleitModus_2, _chkDurchleitModus_3}
		For Each chk As CheckBox In chkDurchleitModus
			AddHandler chk.CheckStateChanged, New System.EventHandler(AddressOf chkDurchleitModus_CheckStateChanged)
		Next chk

		chkAlarmModus = New System.Windows.Forms.CheckBox() {_chkAlarmModus_0, _chkAlarmModus_1, _chkAlarmModus_2, _chkAlarmModus_3}
		For Each chk As CheckBox In chkAlarmModus
			AddHandler chk.CheckStateChanged, New System.EventHandler(AddressOf chkAlarmModus_CheckStateChanged)
		Next chk

		chkSMSAufbau = New System.Windows.Forms.CheckBox() {_chkSMSAufbau_0, _chkSMSAufbau_1, _chkSMSAufbau_2, _chkSMSAufbau_3, _chkSMSAufbau_4, _chkSMSAufbau_5, _chkSMSAufbau_6, _chkSMSAufbau_7}
		For Each chk As CheckBox In chkSMSAufbau
			AddHandler chk.CheckStateChanged, New System.EventHandler(AddressOf chkSMSAufbau_CheckStateChanged)
		Next chk

		' Every listed text field shares txtBoxTextChanged. Each entry must be a TextBox for the
		' cast to succeed.
		For Each ctl In New Control() {txtDSfGPassword, txtDurchleitModus, txtExtGeräteAdr, txtExtGerätePW, txtGPRSAPN, txtGPRSIPURL, txtAlarmModus, txtSMSZiel, txtModemZiel, txtSMSAufbau, txtKopfSMS, txtMBusAdr, txtGPRSPort, txtGPRSUser, txtGPRSPassword, txtGSMPin, txtIPCheck, txtIPDNS, txtIPfest, txtIPGateway, txtIPNTP1, txtIPNTP2, txtISDN, txtModemInit, txtSubnetMask, txtTCPListenPort, txtTelNrGPRSUnterbruch, txtUmwerterinstanz, txtRAT, txtMNO, txtzahaa, txtzahab, txtzahb, txtzahd, txtzahe}
			'Für alle in einem Array verfügbaren EditFelder
			AddHandler CType(ctl, System.Windows.Forms.TextBox).TextChanged, New System.EventHandler(AddressOf txtBoxTextChanged)
		Next ctl

		lblBaudrate = New System.Windows.Forms.Label() {_lblBaudrate_0, _lblBaudrate_1, _lblBaudrate_2}
		lblProtokoll = New System.Windows.Forms.Label() {_lblProtokoll_0, _lblProtokoll_1, _lblProtokoll_2}

		chkModemÄndern.CheckState = 0 'Nur lesen

		FillCombobox()

		' Runs after FillCombobox, because UpdateItemData only assigns item data to items that
		' already exist.
		UpdateItemData()

		AddHandler COMTab.Selecting, New TabControlCancelEventHandler(AddressOf MyHelper.CheckSelectedTab)
		For Each Page As TabPage In COMTab.TabPages
			AddHandler Page.Paint, AddressOf PaintGradient
		Next
	End Sub
	''' <summary>
	''' Gives every baud item the data value -1. The two period lists map indexes 0 to 10 to the
	''' values 60, 30, 20, 15, 12, 10, 6, 5, 4, 3 and 0. These are written only when a list has at
	''' least 11 items; otherwise that list is left unchanged.
	''' </summary>
	Private Sub UpdateItemData()

		Dim cbo As ComboBox
		Dim i As Short

		For Each cbo In cboBaud
			For i = 0 To cbo.Items.Count - 1
				SetItemData(cbo, i, -1)
			Next i
		Next cbo

		With cboGPRSPeriod
			If .Items.Count >= 11 Then
				SetItemData(cboGPRSPeriod, 0, 60)
				SetItemData(cboGPRSPeriod, 1, 30)
				SetItemData(cboGPRSPeriod, 2, 20)
				SetItemData(cboGPRSPeriod, 3, 15)
				SetItemData(cboGPRSPeriod, 4, 12)
				SetItemData(cboGPRSPeriod, 5, 10)
				SetItemData(cboGPRSPeriod, 6, 6)
				SetItemData(cboGPRSPeriod, 7, 5)
				SetItemData(cboGPRSPeriod, 8, 4)
				SetItemData(cboGPRSPeriod, 9, 3)
				SetItemData(cboGPRSPeriod, 10, 0)
			End If
		End With

		With cboProtokollierung
			If .Items.Count >= 11 Then
				SetItemData(cboProtokollierung, 0, 60)
				SetItemData(cboProtokollierung, 1, 30)
				SetItemData(cboProtokollierung, 2, 20)
				SetItemData(cboProtokollierung, 3, 15)
				SetItemData(cboProtokollierung, 4, 12)
				SetItemData(cboProtokollierung, 5, 10)
				SetItemData(cboProtokollierung, 6, 6)
				SetItemData(cboProtokollierung, 7, 5)
				SetItemData(cboProtokollierung, 8, 4)
				SetItemData(cboProtokollierung, 9, 3)
				SetItemData(cboProtokollierung, 10, 0)
			End If
		End With
	End Sub

	''' <summary>
	''' The brush spans the whole client rectangle, but only the clip rectangle is filled. Partial
	''' repaints therefore draw the matching slice of one vertical gradient, from the warm tone at
	''' the top to near-white at the bottom.
	''' </summary>
	Private Sub PaintGradient(ByVal sender As Object, ByVal e As PaintEventArgs)

		'Set the color constants to use in the gdi operations.
		Dim orgColor As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 255, 234, 192)
		Dim cntrColor As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 255, 254, 250)

		Dim control1 As Control = CType(sender, Control)

		Using aBrush As New System.Drawing.Drawing2D.LinearGradientBrush(control1.ClientRectangle, orgColor, cntrColor, Drawing2D.LinearGradientMode.Vertical)
			e.Graphics.FillRectangle(aBrush, e.ClipRectangle)
		End Using
	End Sub

End Class
