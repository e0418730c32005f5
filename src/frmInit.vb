Option Strict Off
Option Explicit On
''' <summary>
''' Form for initialising a device. A value control's Tag starts with a parameter key (e.g.
''' "ZAG_LR_CR"), and the checkbox in the same row has Tag "CHK_" plus that key (e.g. "CHK_ZAG").
''' Every method here pairs controls by this prefix rule, so keep both tags in step when renaming.
''' </summary>
Friend Class frmInit
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Index n is _ChkButton_n (0..19). Zeige_Ini_Felder and Show_Eingaenge address rows by these
	''' fixed indexes.
	''' </summary>
	Private ChkButton() As CheckBox
	''' <summary>
	''' Chk(0) is a new CheckBox that is never placed on the form. It only shifts the array so that
	''' Chk(n) is _Chk_n for n = 1..6.
	''' </summary>
	Public Chk() As CheckBox
	
    '******************************************************************************************
    '** Funktion:       cboSchnittstellentyp_SelectedIndexChanged
    '**
    '** Beschreibung:
    '** In dieser Funktion wird bei einer Veränderung des Feldes überprüft ob
    '** die Eingabe in Form und Zeichen den Vorgaben entspricht.
    '******************************************************************************************
    Private Sub cboSchnittstellentyp_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSchnittstellentyp.SelectedIndexChanged
		' Passes the selected index, not the item text. The value stored later is also the index,
		' so the item order in FillCombobox defines the stored values.
		gCheckFormat(cboSchnittstellentyp.Tag, cboSchnittstellentyp.SelectedIndex, cboSchnittstellentyp)
	End Sub
	
    '******************************************************************************************
    '** Funktion:       cboSchnittstellentyp_MouseDoubleClick
    '**
    '** Beschreibung:
    '** In dieser Funktion wird bei einem Doppelklick die Hintergrundfarbe des Feldes geändert.
    '** Hintergrundfarbe grün --> rot----->rot--->grün
    '******************************************************************************************
    Private Sub cboSchnittstellentyp_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboSchnittstellentyp.MouseDoubleClick
        ' Double click toggles between the two OLE colours that chkButton_CheckStateChanged uses
        ' for checked and unchecked. Any other colour, such as the initial white, switches to the
        ' "checked" colour first.
        If (System.Drawing.ColorTranslator.ToOle(cboSchnittstellentyp.BackColor) = 8454016) Then 'Wenn Farbe GRÜN
            cboSchnittstellentyp.BackColor = System.Drawing.ColorTranslator.FromOle(8421631) 'dann Farbe rot
        Else
			cboSchnittstellentyp.BackColor = System.Drawing.ColorTranslator.FromOle(8454016) 'sonst grün
		End If
	End Sub
	
	Private Sub cboVersorgung_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboVersorgung.SelectedIndexChanged
		gCheckFormat(cboVersorgung.Tag, cboVersorgung.SelectedIndex, cboVersorgung)
	End Sub

	''' <summary>
	''' Colours every non-checkbox control whose Tag starts with the sender's key. Example:
	''' "CHK_ZBAJ" gives "ZBAJ", which colours both txtZeitfenster and cmdZeitfenster. The
	''' comparison ignores case. A sender Tag shorter than 4 characters makes Right throw.
	''' </summary>
	Private Sub chkButton_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim oChkButton As System.Windows.Forms.CheckBox = Nothing
		Dim oControl As System.Windows.Forms.Control
		Dim sOnlyTag As String
		Dim oAllControls As List(Of Control)
		
		If TypeOf sender Is System.Windows.Forms.CheckBox Then oChkButton = sender
		If (oChkButton Is Nothing) Then Exit Sub
		
		sOnlyTag = Microsoft.VisualBasic.Right(oChkButton.Tag, Len(oChkButton.Tag) - 4)
		
		oAllControls = New List(Of Control)
		MyHelper.FindAllControls(oAllControls, Me)
		For Each oControl In oAllControls
			' This is a prefix match, so a key that is the start of another key would also colour
			' that other row.
			If UCase(Microsoft.VisualBasic.Left(oControl.Tag, Len(sOnlyTag))) = UCase(sOnlyTag) Then
				If TypeOf oControl Is System.Windows.Forms.CheckBox Then
				Else
					If oChkButton.CheckState = CheckState.Checked Then
						oControl.BackColor = System.Drawing.ColorTranslator.FromOle(8454016)
					Else
						oControl.BackColor = System.Drawing.ColorTranslator.FromOle(8421631)
					End If
				End If
			End If
		Next 'oControl
		
	End Sub
	
    '*********************************************************************************************
    '** Funktion:   cmdClose_Click
    '**
    '** Beschreibung:
    '** Bei abbruch einer Parameterdatei soll die Hardware-Einstellung wiederhergestellt werden
    '**
    '*********************************************************************************************
    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        ' The form closes only if ResetChangings returns True. Otherwise it stays open and the
        ' data source is left unchanged.
        If (ResetChangings) Then
            ' Änderung unter......FILE -ASCII WIRD Rücknahmen
            mdiTDSModul.mQuelleDatei.Checked = False
            mdiTDSModul.mQuelleTDS.Checked = True
            Me.Close()
        End If
    End Sub

    '*********************************************************************************************
    '** Funktion:   cmdInit_Click
    '**
    '** Beschreibung:
    '** In dieser Funktion wird die Initialisierung der TDS-Oberfläche gestartet
    '**
    '*********************************************************************************************
    Private Sub cmdInit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdInit.Click
        Dim x As Short

        ' Chk(6) is _Chk_6 (DELEICHLOG). Cancelling here exits before any protocol entry or device
        ' read.
        If Chk(6).CheckState = CheckState.Checked Then 'Eichbuch löschen?
            x = MsgBox("Drücken Sie den Eichtaster, um das Gerät auf die Initialsierung vorzubereiten." & vbCrLf & "Drücken Sie anschließend die Taste 'OK'!", vbOKCancel + vbInformation) 'ja, Hinweis ausgeben
            If x <> vbOK Then 'OK gedrückt?
                x = MsgBox("Ausführung der Initialsierung abgebrochen!", vbExclamation) 'nein, dann Meldung ausgeben
                Exit Sub 'und Ende!
            End If
        End If

        'Actionentrag in das Protokoll schreiben
        Call GenerateProtocolEntry("STARTINIT", "", "")

        'Variablen setzen um Fehlermeldungen darzustellen und die Zeit festzuhalten in der Parameter ausgelesen wurden
        gsFehlermeldung2 = "" 'reset Fehlermeldung nach Umschalten
        dtUhrzeitClick = Now 'Uhrzeitmerker setzen

        'Parameter lesen
        mdiTDSModul.mQuelleDatei.Checked = False 'Quelle DATEI zurücknehmen
        mdiTDSModul.mQuelleTDS.Checked = True 'Quelle TDS setzen
        ' These three globals are set before StartReadParameter. cmdInit2 sets the same three to
        ' "WRITEINITCOMMANDS" and "FRMINIT2".
        TDSModul.CommandSet = "READALLCOMMANDS" 'Befehlssatz vorbereiten
        TDSModul.window = "FRMINIT" 'Fenster merken
        TDSModul.Formular = Me 'Formular holen
        Call StartReadParameter(True)
    End Sub

    ''' <summary>
    ''' Builds the parameter set to be written, in three passes whose order matters. First,
    ''' unchecked rows take the device value (ChangedValue). Next, empty entries are filled only if
    ''' no file was loaded. Last, checked rows take the form value, so form input always wins.
    ''' Visibility is never tested: a hidden row whose checkbox is still checked still writes its
    ''' field.
    ''' </summary>
    Public Sub cmdInit2()

        Dim oControl As System.Windows.Forms.Control
        Dim oPanelControl As System.Windows.Forms.Control
        Dim sOnlyTag As String
        Dim oChkButton As System.Windows.Forms.CheckBox

        Dim oContainer As System.Windows.Forms.Panel
        Dim oAllControls As List(Of Control)
        Dim oCombobox As System.Windows.Forms.ComboBox

        Dim iFeld As Short

        '***********************************************************************************************
        'es werden ALLE INITIALISERUNGS-CHECKBOXEN als gesetzt vermerkt und
        'der eingestellte Wert vom gerät in den Parametersatz übertragen
        '***********************************************************************************************
        oAllControls = New List(Of Control)
        MyHelper.FindAllControls(oAllControls, Me)
        For Each oControl In oAllControls
            ' InStr is case-sensitive here and returns 0 for a missing Tag. In practice only the
            ' _ChkButton_n boxes match, because none of the _Chk_n tags contain "CHK".
            If InStr(1, oControl.Tag, "CHK", CompareMethod.Binary) Then 'Feld welches gesuch und gesetzt werden soll?
                If TypeOf oControl Is System.Windows.Forms.CheckBox Then 'Ja, Feld ist eine Checkbox!
                    oChkButton = oControl

                    If Not oChkButton.Checked Then 'Feld ist Checkbox und diese ist nicht gesetzt!
                        sOnlyTag = Microsoft.VisualBasic.Right(oChkButton.Tag, Len(oChkButton.Tag) - 4) 'Tag bis auf das & 'CHK_' abschneiden
                        iFeld = GetArrayNumber(sOnlyTag)
                        TDS.DEL(iFeld).ParameterSetValue = TDS.DEL(iFeld).ChangedValue 'Feld in Parametersatz zurückschreiben
                    End If
                End If
            End If
        Next 'oControl

        '************************************************************************************************
        'wenn kein Parameterdatei geladen wurde, dann die Parameter in Seicherbereich des
        'ParamterSet übertragen
        '************************************************************************************************
        If txtFilenameParameterSet.Text = "" Then 'Parameterset-Name gesetzt?
            'Nein
            For iFeld = 0 To TDS.DEL.Length - 1 'alle Parameter aufzählen

                ' A Nothing value also equals "" in VB string comparison, so unset entries are
                ' filled as well.
                If TDS.DEL(iFeld).ParameterSetValue = "" Then 'ist Parametersetinhalt gesetzt?
                    'Nein
                    TDS.DEL(iFeld).ParameterSetValue = TDS.DEL(iFeld).ChangedValue 'Feld in Parametersatz zurückschreiben
                End If
            Next iFeld
        End If

        '***********************************************************************************************
        'es werden alle INI-PARAMETER als gesetzt vermerkt und der Wert aus dem
        'Fenster in den Parametersatz übertragen
        '******************************************************************************************
        For Each oControl In oAllControls
            If InStr(1, oControl.Tag, "CHK", CompareMethod.Binary) Then 'Feld welches gesuch und gesetzt werden soll?
                If TypeOf oControl Is System.Windows.Forms.CheckBox Then 'Ja, Feld ist eine Checkbox!
                    oChkButton = oControl

                    If oChkButton.Checked Then 'Feld ist Checkbox und diese ist gesetzt!

                        sOnlyTag = Microsoft.VisualBasic.Right(oChkButton.Tag, Len(oChkButton.Tag) - 4) 'Tag bis auf das & 'CHK_' abschneiden
                        iFeld = GetArrayNumber(sOnlyTag)

                        'Parameter suchen..................................................................
                        'Panel mit Textboxen und Labels etc bei Checkbox abholen!
                        If TypeOf oChkButton.Parent Is System.Windows.Forms.Panel Then 'Container abklopfen!
                            ' Only the checkbox's direct parent panel is searched. For ZBAJ that
                            ' panel is Panel20, so the value comes from the hidden txtZeitfenster,
                            ' and the button that shares the prefix is skipped by the type tests.
                            oContainer = oChkButton.Parent
                            'alle Objekte auslesen
                            For Each oPanelControl In oContainer.Controls

                                If UCase(Microsoft.VisualBasic.Left(oPanelControl.Tag, Len(sOnlyTag))) = UCase(sOnlyTag) Then 'Objekt suchen Prüfbyte vergleichen
                                    If TypeOf oPanelControl Is System.Windows.Forms.ComboBox Then
                                        oCombobox = oPanelControl
                                        ' Stores the list index as text. For example, "GSM-Modem"
                                        ' becomes "3", and no selection becomes "-1".
                                        TDS.DEL(iFeld).ParameterSetValue = CStr(oCombobox.SelectedIndex) 'Feld in Parametersatz zurückschreiben
                                    ElseIf TypeOf oPanelControl Is System.Windows.Forms.TextBox Then
                                        TDS.DEL(iFeld).ParameterSetValue = oPanelControl.Text 'Feld in Parametersatz zurückschreiben
                                    End If
                                End If
                            Next
                        End If

                    End If
                End If
            End If
        Next 'oControl


        TDSModul.CommandSet = "WRITEINITCOMMANDS" 'Befehlssatz vorbereiten
        TDSModul.window = "FRMINIT2" 'Fenster merken
        TDSModul.Formular = Me 'Formular holen

        Call StartReadParameter(True)
    End Sub


    '*********************************************************************************************
    '** Funktion:   cmdLoadParameterSet_Click
    '**
    '** Beschreibung:
    '** Parameterdatei öffnen und laden, Einstellungen auf der FORM-Oberfläche anzeigen
    '**
    '*********************************************************************************************
    Public Sub cmdLoadParameterSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLoadParameterSet.Click

        ' The file name shown is whatever gLoadParametersatz_Click leaves in
        ' sFilenameParameterSet. cmdInit2 treats an empty name as "no file loaded".
        mdiTDSModul.gLoadParametersatz_Click(1) 'Datei einlesen vpm Typ Parameterdatei
        txtFilenameParameterSet.Text = TDSModul.sFilenameParameterSet 'Dateiname in Formular anzeigen
        Call FillInInit() 'Felder mit Daten füllen und Reiter freigeben!
        mdiTDSModul.UpdateStatusBar()

    End Sub

    '*********************************************************************************************
    '** Funktion:   cmdRead_Click
    '**
    '** Beschreibung:
    '** Diese Funktion dient der Auswahl der Initialisierungs-Parameter
    '** Die Liste, welche Parameter aufzurufen sind wird aufgestellt und
    '** anschliessend die Abarbeitung gestartet
    '**
    '*********************************************************************************************
    Public Sub cmdRead_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRead.Click
        TDSModul.window = "FRMINIT" 'Fenster merken
        TDSModul.Formular = Me 'Formular holen
        ' StartPosition only takes effect before the form is first shown.
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Show()
        Call HideAllWindows(Me.Name, 1) 'andere Fenster weg!

        ' Runs the same path as clicking "Parametersatz laden".
        cmdLoadParameterSet_Click(cmdLoadParameterSet, New System.EventArgs())
    End Sub


    '*******************************************************************************************
    '** Funktion:  cmdZeitfenster_Click
    '**
    '** Beschreibung:
    '** Diese Funktion öffnet die Die Liste, mit  den
    '** dem auswahlbaren Zeitfenster
    '**
    '*****************************************************************************************************
    Private Sub cmdZeitfenster_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdZeitfenster.Click
        Call WahlZeitfenster(Me)
    End Sub

    ''' <summary>
    ''' The handlers are attached in InitControls, after InitializeComponent has set the designer
    ''' Checked values, so no CheckStateChanged event fired for them. This loop calls the handler
    ''' once per box so the row colours match the initial state.
    ''' </summary>
    Private Sub frmInit_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim oControl As System.Windows.Forms.Control
        Dim oChkButton As System.Windows.Forms.CheckBox
        Dim oAllControls As List(Of Control)

        '***********************************************************************************************
        'es werden ALLE Felder aufgesucht, geprüft ob es Checkboxen sind und ob sie gesetzt sind
        '***********************************************************************************************
        oAllControls = New List(Of Control)
        MyHelper.FindAllControls(oAllControls, Me)
        For Each oControl In oAllControls
            If InStr(1, oControl.Tag, "CHK", CompareMethod.Binary) Then 'Feld welches gesuch und gesetzt werden soll?
                If TypeOf oControl Is System.Windows.Forms.CheckBox Then 'Ja, Feld ist eine Checkbox!
					oChkButton = oControl
                    chkButton_CheckStateChanged(oChkButton, New System.EventArgs())
                End If
            End If
        Next 'oControl

		
        FillCombobox() 'Auswahl Combo-boxen ausfüllen

        ' Overrides the designer client size of 544 x 721.
        Me.Size = New System.Drawing.Size(650, 870)

    End Sub

    '*************************************************************************************************
    '** Funktion:  Zeige_Ini_Felder
    '**
    '** Beschreibung:
    '** In dieser Prozedur werden sofern nicht definiert, oder nicht benötigt die 2. Formularreiter,
    '** Eingänge, und Druck/Temperatursensoren abgeschalten.
    '*********************************************************************************************************
    Private Sub Zeige_Ini_Felder()

        ' TDS.Typ must be set before FillInInit runs. Any type not listed leaves visibility as it
        ' was before.
        Select Case UCase(TDS.Typ) 'Defaults Prüfen

            Case "TDS", "MCO" 'Einrohrhygrometer
                Show_Versorgungsmodus(True)
                Show_ChkCounter(True)
                FrmDruckTemp.Visible = False 'Druck/Temp nicht anzeigen
                If UCase(TDS.Typ) = "TDS" Then
                    Show_Eingaenge(4)
                Else
                    Show_Eingaenge(1)
                End If
            Case "TC2", "MC2"  'Doppelrohr Hygrometer
                Show_Versorgungsmodus(False)
                Show_ChkCounter(True)
                Show_Eingaenge(2)
                FrmDruckTemp.Visible = True 'Druck/Temp anzeigen
            Case "KM2" 'Kältemittel Gerät !
                Show_Versorgungsmodus(False)
                Show_ChkCounter(False)
                Show_Eingaenge(0)
                FrmDruckTemp.Visible = False    'Druck/Temp nicht anzeigen
                ' No other case makes these rows visible again. Once a KM2 is shown, they stay
                ' hidden for the lifetime of this form.
                Label10.Visible = False
                Label11.Visible = False
                ChkButton(8).Visible = False
                ChkButton(9).Visible = False
                txtKundennummerMELRAVEX.Visible = False
                txtTarifnummer.Visible = False
        End Select

    End Sub

    '*************************************************************************************************
    '** Funktion:  FillCombobox
    '**
    '** Beschreibung:
    '** In dieser Prozedur werden die Combo-Boxen (Listen) mit den Einträgen gefüllt
    '*********************************************************************************************************
    Private Sub FillCombobox()

        'Listen bereint enthalten Auswahlmöglichkeiten
        'hier erzeugen wir die Verbindung zwischen Objekt und Auswahlmöglichkeit
        cboSchnittstellentyp.Items.Clear() 'zuerst löschen
        ' The position in this list is the value written to the device, from 0 (RS232) to 5
        ' (Ethernet). Inserting or reordering items changes the stored values.
        cboSchnittstellentyp.Items.Add("RS232")
        cboSchnittstellentyp.Items.Add("Analog-Modem")
        cboSchnittstellentyp.Items.Add("ISDN-Modem")
        cboSchnittstellentyp.Items.Add("GSM-Modem")
        cboSchnittstellentyp.Items.Add("GPRS-Modem")
        cboSchnittstellentyp.Items.Add("Ethernet")

        'Listen bereint enthalten Auswahlmöglichkeiten
        'hier erzeugen wir die Verbindung zwischen Objekt und Auswahlmöglichkeit
        cboVersorgung.Items.Clear() 'zuerst löschen
        ' Index 0 and index 1 are the stored values for the supply mode.
        cboVersorgung.Items.Add("int. Batterie + evtl. Netzteil")
        cboVersorgung.Items.Add("int. Batterie + ext. Modembatterie")

    End Sub

    '*************************************************************************************************
    '** Funktion:  FillInInit
    '**
    '** Beschreibung:
    '** In dieser Prozedur werden alle Felder des InitFensters gefüllt
    '*********************************************************************************************************
    Public Sub FillInInit()

        'alle Felder der Form durchsuchen enstsprechnd des Tags füllen
        Call gFillInFormular(Me)

        'Dabei werden alle Felder aufgesucht, die zur INI-Maske passen
        Call Zeige_Ini_Felder()

    End Sub

    '*************************************************************************************************
    '** Funktion:  Show_Versorgungsmodus
    '**
    '** Beschreibung:
    '** In dieser Prozedur wird die Sichtbarkeit des Radiobuttons
    '** "Versorgungsmodus" und des Radionbutton "Check-Button" festgelegt.
    '*********************************************************************************************************
    Private Sub Show_Versorgungsmodus(ByVal bIsVisible As Boolean)

        ' Hiding the row leaves ChkButton(5) checked, so cmdInit2 still writes the combobox index.
        Label7.Visible = bIsVisible
        cboVersorgung.Visible = bIsVisible
        ChkButton(5).Visible = bIsVisible

    End Sub

    '*************************************************************************************************
    '** Funktion:  Show_Eingaenge
    '**
    '** Beschreibung:
    '** In dieser Prozedur wird die Sichtbarkeit des 4 Eingangsfeldern und der Radiobutton
    '** "Check-Button" festgelegt.
    '*********************************************************************************************************
    Private Sub Show_Eingaenge(ByRef Anz_Eingaenge As Short)

        'Alle 4 Eingänge werden abgeschaltet
        txtMSP1.Visible = False
        txtMSP2.Visible = False
        txtMSP3.Visible = False
        txtMSP4.Visible = False

        Label12.Visible = False
        Label13.Visible = False
        Label14.Visible = False
        Label15.Visible = False

        ChkButton(10).Visible = False
        ChkButton(11).Visible = False
        ChkButton(12).Visible = False
        ChkButton(13).Visible = False

        'Je nach geräteabhängiger Anzahl der Eingänge diese anschalten.
        If Anz_Eingaenge > 0 Then
            ' The four inputs are cumulative. A count of 4 or more shows all four, and 0 or less
            ' hides all four.
            Label12.Visible = True
            ChkButton(10).Visible = True
            txtMSP1.Visible = True
        End If

        If Anz_Eingaenge > 1 Then
            Label13.Visible = True
            ChkButton(11).Visible = True
            txtMSP2.Visible = True
        End If

        If Anz_Eingaenge > 2 Then
            Label14.Visible = True
            ChkButton(12).Visible = True
            txtMSP3.Visible = True
        End If

        If Anz_Eingaenge > 3 Then
            Label15.Visible = True
            ChkButton(13).Visible = True
            txtMSP4.Visible = True
        End If

    End Sub

    '*************************************************************************************************
    '** Funktion:  Show_ChkCounter
    '**
    '** Beschreibung:
    '** In dieser Prozedur wird die Sichtbarkeit des Radiobuttons
    '** "Checkbutton0" festgelegt.
    '*********************************************************************************************************
    Private Sub Show_ChkCounter(ByRef enable As Boolean)

        ' Disabling also clears the box. Enabling it again does not restore the previous check.
        Me.chkCounter0.Enabled = enable
        If enable = False Then
            Me.chkCounter0.CheckState = CheckState.Unchecked
        Else
        End If

    End Sub

    Private Sub txtBJ_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtBJ.TextChanged
        gCheckFormat(txtBJ.Tag, txtBJ.Text, txtBJ)
    End Sub

    Private Sub txtFabriknummer_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFabriknummer.TextChanged
        gCheckFormat(txtFabriknummer.Tag, txtFabriknummer.Text, txtFabriknummer)
    End Sub

    Private Sub txtKundennummerVALSARIX_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKundennummerVALSARIX.TextChanged
        gCheckFormat(txtKundennummerVALSARIX.Tag, txtKundennummerVALSARIX.Text, txtKundennummerVALSARIX)
    End Sub

    Private Sub txtKundennummerMELRAVEX_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKundennummerMELRAVEX.TextChanged
        gCheckFormat(txtKundennummerMELRAVEX.Tag, txtKundennummerMELRAVEX.Text, txtKundennummerMELRAVEX)
    End Sub

    Private Sub txtMessort_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMessort.TextChanged
        gCheckFormat(txtMessort.Tag, txtMessort.Text, txtMessort)
    End Sub

    Private Sub txtMSP1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMSP1.TextChanged
        gCheckFormat(txtMSP1.Tag, txtMSP1.Text, txtMSP1)
    End Sub

    Private Sub txtMSP2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMSP2.TextChanged
        gCheckFormat(txtMSP2.Tag, txtMSP2.Text, txtMSP2)
    End Sub

    Private Sub txtMSP3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMSP3.TextChanged
        gCheckFormat(txtMSP3.Tag, txtMSP3.Text, txtMSP3)
    End Sub

    Private Sub txtMSP4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMSP4.TextChanged
        gCheckFormat(txtMSP4.Tag, txtMSP4.Text, txtMSP4)
    End Sub

    Private Sub txtPlatinennummer_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPlatinennummer.TextChanged
        gCheckFormat(txtPlatinennummer.Tag, txtPlatinennummer.Text, txtPlatinennummer)
    End Sub

    Private Sub txtTarifnummer_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTarifnummer.TextChanged
        gCheckFormat(txtTarifnummer.Tag, txtTarifnummer.Text, txtTarifnummer)
    End Sub

    Private Sub TxtTMax_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtTMax.TextChanged
        gCheckFormat(TxtTMax.Tag, TxtTMax.Text, TxtTMax)
    End Sub


    Private Sub TxtTmin_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtTmin.TextChanged
        gCheckFormat(TxtTmin.Tag, TxtTmin.Text, TxtTmin)
    End Sub


    Private Sub txtTSensID_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTSensID.TextChanged
        gCheckFormat(txtTSensID.Tag, txtTSensID.Text, txtTSensID)
    End Sub

    '*******************************************************************************************
    '** Funktion: InitControls
    '**
    '** Beschreibung:
    '** In dieser Funktion werden einige Form-Eigenschaften definiert und
    '** Formularkontrollen Feldern zugewiesen
    '*******************************************************************************************
    Private Sub InitControls()

        'In das Formular MDI werden die anderen Formulare geladen. Damit das
        'Flackern der Hintergrundbilds vermieden wird, wird DoubleBuffer.
        'Das eigene Formular erhält auch einenHintergrund, wird aber auch über das
        'Mitgestaltet. Daher wird hier ebenfalls Doublebuffer angewendet
        Me.DoubleBuffered = MyHelper.InitThisForm(Me, False)

        'alle _ChkButtons Füllen
        Me.ChkButton = New CheckBox() {Me._ChkButton_0, Me._ChkButton_1, Me._ChkButton_2, Me._ChkButton_3, Me._ChkButton_4, _
                                       Me._ChkButton_5, Me._ChkButton_6, Me._ChkButton_7, Me._ChkButton_8, Me._ChkButton_9, _
                                       Me._ChkButton_10, Me._ChkButton_11, Me._ChkButton_12, Me._ChkButton_13, Me._ChkButton_14, _
                                       Me._ChkButton_15, Me._ChkButton_16, Me._ChkButton_17, Me._ChkButton_18, Me._ChkButton_19}

        ' Every ChkButton shares one handler. The handler finds its row only through the sender's
        ' Tag.
        For Each oChkButton As CheckBox In Me.ChkButton
            AddHandler oChkButton.CheckStateChanged, AddressOf Me.chkButton_CheckStateChanged
        Next


        ' The Chk array is built after InitializeComponent, so the designer defaults are already
        ' applied: _Chk_1, _Chk_3 and chkSyncDateTime start checked.
        Chk = New CheckBox() {New System.Windows.Forms.CheckBox(), Me._Chk_1, Me._Chk_2, Me._Chk_3, Me._Chk_4, Me._Chk_5, Me._Chk_6}


    End Sub
End Class
