' Settings form for a connected device: FillInEinstellungen loads parameter values into the
' controls, and each edit is passed to gCheckFormat, keyed by the control's Tag. For the
' G989/KMU-C type, the calorific-value radio buttons and the liquid-gas and AGA8 check boxes are
' turned into pending ChangedValue entries on TDS.DEL by KMU_Gerätetypänderung just before a
' write. Reading and writing both go through the shared TDSModul settings (CommandSet, window,
' Formular) followed by StartReadParameter. ShowFrmEinstellungen must run before a write, because
' it records bAGA8_Orig, which the write path compares against the current check box.
Option Strict Off
Option Explicit On

Imports BraveDor.MyHelper
Imports BraveDor.MyLogging

Friend Class frmEinstellungen
    Inherits System.Windows.Forms.Form

    Public bAGA8_Geändert As Boolean = False
    ''' <summary>
    ''' Holds the AGA8 check box state taken right after the form is filled. The write handler uses
    ''' it to detect that the extended AGA8 limits are being switched off.
    ''' </summary>
    Public bAGA8_Orig As Boolean = False

    ''' <summary>
    ''' Handlers are attached here in code rather than with Handles clauses; each text box edit is
    ''' then routed through OnTxtChangedEvent.
    ''' </summary>
    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DoubleBuffered = InitThisForm(Me, False)
        Size = New System.Drawing.Size(635, 375)


        AddHandler txtPlatinennummer.TextChanged, AddressOf OnTxtChangedEvent
        AddHandler txtFabriknummer.TextChanged, AddressOf OnTxtChangedEvent
        AddHandler txtHersteller.TextChanged, AddressOf OnTxtChangedEvent
        AddHandler txtGeraeteTyp.TextChanged, AddressOf OnTxtChangedEvent
        AddHandler txtBaujahr.TextChanged, AddressOf OnTxtChangedEvent

        AddHandler cboGeraetetyp.SelectedIndexChanged, AddressOf cboGeraetetyp_Click
        AddHandler cboSensorAusführung.SelectedIndexChanged, AddressOf cboSensorAusführung_Click

        AddHandler cboSprache.Validating, AddressOf cboSprache_Validating
        AddHandler cboKompModus.SelectedIndexChanged, AddressOf cboKompModus_Click

        ' Runs the device-type logic once at load, so that the sensor combo's enabled state and
        ' the KMU-C group match the type already shown; the handler ignores its sender argument.
        cboGeraetetyp_Click(cboSensorAusführung.SelectedIndex, e)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The form becomes a child of mdiTDSModul, and the parent is shown so the child has a
        ' visible container.
        Me.MdiParent = mdiTDSModul
        mdiTDSModul.Show()

    End Sub

    ''' <summary>
    ''' Only enabled text boxes are checked. The Tag string tells gCheckFormat which parameter the
    ''' text belongs to.
    ''' </summary>
    Private Sub OnTxtChangedEvent(sender As Object, e As System.EventArgs)
        Dim txt As TextBox

        If TypeOf sender Is TextBox Then
            txt = DirectCast(sender, TextBox)

            If txt.Enabled = True Then
                gCheckFormat(CStr(txt.Tag), txt.Text, txt)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The first eight characters of the type text choose the behaviour. Example: "G989/KMU-T"
    ''' gives the prefix "G989/KMU"; the inner exact match then sets the sensor index to 1, which is
    ''' "Temp-Sensor" in the KMU list built by FillCombobox.
    ''' </summary>
    Private Sub cboGeraetetyp_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Try

            gCheckFormat(CStr(cboGeraetetyp.Tag), cboGeraetetyp.Text, cboGeraetetyp)

            ' Mid returns the whole text when it is shorter than eight characters; such text
            ' matches no case and leaves the controls unchanged.
            Select Case Mid(cboGeraetetyp.Text, 1, 8)
                Case "G963/MC2"
                    cboSensorAusführung.Enabled = True
                    gbKMU_C.Visible = False
                    cboSensorAusführung.DropDownStyle = ComboBoxStyle.DropDownList

                Case "K945/MCO"
                    cboSensorAusführung.Enabled = False
                    gbKMU_C.Visible = False
                    cboSensorAusführung.DropDownStyle = ComboBoxStyle.DropDownList
                    ' Index 4 is "1-kanalig" in the five-item MC2/MCO list. Setting it on a
                    ' shorter list raises ArgumentOutOfRangeException.
                    cboSensorAusführung.SelectedIndex = 4

                Case "G989/KMU"
                    cboSensorAusführung.Enabled = False

                    Select Case cboGeraetetyp.Text
                        Case "G989/KMU-Z"
                            cboSensorAusführung.SelectedIndex = 2
                            gbKMU_C.Visible = False

                        Case "G989/KMU-C"
                            cboSensorAusführung.SelectedIndex = 2
                            gbKMU_C.Visible = True
                            ' Only KMU-C shows the calorific-value group, so its radio buttons and
                            ' check boxes are loaded from the current parameters here.
                            KMU_C_Parameter_Einstellen()

                        Case "G989/KMU-T"
                            cboSensorAusführung.SelectedIndex = 1
                            gbKMU_C.Visible = False

                        Case "G989/KMU-P"
                            cboSensorAusführung.SelectedIndex = 0
                            gbKMU_C.Visible = False

                    End Select
            End Select

        Catch exp As Exception
            ' The exception is logged, then passed on to the caller.
            WriteExceptionLog(exp)

            Throw (exp)
        End Try

    End Sub

    ''' <summary>
    ''' Returns "" when nothing needs reporting, otherwise a German message. The write handler
    ''' searches that message for keywords. A later assignment overwrites an earlier one, so only
    ''' the last message survives: with a fixed value, liquid gas and AGA8 limits all set, the
    ''' encoder message is replaced by the AGA8 message.
    ''' </summary>
    Private Function KMU_Gerätetypänderung(ByVal txtGeraeteTyp As Object) As String

        Try
            Dim zcmb As Short
            Dim zcab As Short
            Dim zcka As Short
            Dim zjac As Short

            zcmb = GetArrayNumber("zcmb")
            zcab = GetArrayNumber("zcab")
            zcka = GetArrayNumber("zcka")
            zjac = GetArrayNumber("zjac")
            KMU_Gerätetypänderung = ""

            ' The argument is late-bound and compared as a string. Any type other than KMU-C goes
            ' to the outer Else, which only reverts an encoder input.
            If txtGeraeteTyp = "G989/KMU-C" Then
                If rbHon_Live.Checked = True Then

                    ' zcmb: Eingang 2, Eingantstyp
                    If TDS.DEL(zcmb).Value <> "H2400" Then
                        ' Tests always read Value, the last value read from the device, while
                        ' changes go to ChangedValue. Value therefore stays unchanged for the
                        ' later tests in this function.
                        TDS.DEL(zcmb).ChangedValue = "H2400"
                    End If

                    ' zcab: Eingang 2, Frequenzart
                    zcab = GetArrayNumber("zcab")
                    ' An empty read value is written into Value itself as 1. Traced: Value ""
                    ' becomes 1, the test below then sees 1 <> 2 and sets ChangedValue to 2.
                    If TDS.DEL(zcab).Value = vbNullString Then
                        TDS.DEL(zcab).Value = 1
                    End If

                    If TDS.DEL(zcab).Value <> 2 Then
                        TDS.DEL(zcab).ChangedValue = 2
                    End If

                    ' zcka: Gerätetyp Eingang
                    If TDS.DEL(zcka).Value <> 0 Then
                        TDS.DEL(zcka).ChangedValue = 0
                    End If

                    ' Wenn Live-Brennwert eingestellt ist, darf kein Festwert aktiviert sein
                    If TDS.DEL(zjac).Value = 5 Or cbFluessiggas.Checked Then   'Festwert ist eingestellt und bei Rückstellung auf live-Brennwert
                        ' Clearing cbFluessiggas on the next line raises its CheckedChanged
                        ' handler, which re-enables the AGA8 check box according to the user's
                        ' rights.
                        TDS.DEL(zjac).ChangedValue = 1   ' Festwert ausschalten
                        cbFluessiggas.Checked = False
                        KMU_Gerätetypänderung = "Da live-Brennwert eingestellt ist, wurde die K-Zahl-Berechnung von Flüssiggas auf S-GERG geändert." & vbCrLf & "Möchten Sie die Gaszusammensetzung in K-Korrektur überprüfen?"
                    End If

                Else
                    ' With a fixed calorific value, input 2 is reverted to N2400 only when it is
                    ' currently H2400. Frequency type 2 then goes back to 1.
                    If TDS.DEL(zcmb).Value = "H2400" Then
                        TDS.DEL(zcmb).ChangedValue = "N2400"

                        If TDS.DEL(zcab).Value = 2 Then
                            TDS.DEL(zcab).ChangedValue = 1
                        End If

                        KMU_Gerätetypänderung = "Eingang 2 wurde von Encoder, Typ Brennwert, auf Impulsgeber geändert." & vbCrLf & "Möchten Sie die Parameter Eingang 2 überprüfen?"
                    End If
                End If


                'Festwert 
                If (cbFluessiggas.Checked = True) Then 'Liquified Gas
                    ' zjac: ho-Festwert, Eingabe des Gases
                    If TDS.DEL(zjac).Value <> 5 Then
                        ' zjac 5 is the liquid-gas setting; KMU_C_Parameter_Einstellen reads the
                        ' same value back to tick cbFluessiggas.
                        TDS.DEL(zjac).ChangedValue = 5
                    End If

                    ' Firmware is compared as text, so "V07.10" counts as greater than "V07.00". A
                    ' FWVersion above 7 also enables the zjiv handling.
                    If (TDS.Firmware > "V07.00") Or (FWVersion > 7) Then
                        Dim zjiv As Short = GetArrayNumber("zjiv")
                        If cbAGA8_Grenzen.Checked Or (TDS.DEL(zjiv).Value = 1) Then
                            ' Unticking the box raises cbAGA8_Grenzen_CheckedChanged, which
                            ' records state 0 through gCheckFormat.
                            cbAGA8_Grenzen.Checked = False
                            TDS.DEL(zjiv).ChangedValue = 0 ' AGA8-Grenzen-Erweiterung  
                            KMU_Gerätetypänderung = "Es wurde K-Zahl-Berechnung nach TRG15 eingeschaltet. Damit wird die AGA8-Grenzen-Erweiterung aufgehoben." & vbCrLf & "Möchten Sie die eingestellte K-Korrektur überprüfen?"
                        End If
                    End If

                Else
                    ' zjac: ho-Festwert, Eingabe des Gases
                    If TDS.DEL(zjac).Value = 5 Then
                        ' Only the liquid-gas value 5 is reset to 1; any other zjac value is left
                        ' alone.
                        TDS.DEL(zjac).ChangedValue = 1
                    End If

                End If
            Else
                ' Same revert as the fixed-value branch, applied to every non-KMU-C type.
                If TDS.DEL(zcmb).Value = "H2400" Then
                    TDS.DEL(zcmb).ChangedValue = "N2400"

                    If TDS.DEL(zcab).Value = 2 Then
                        TDS.DEL(zcab).ChangedValue = 1
                    End If

                    KMU_Gerätetypänderung = "Eingang 2 wurde von Encoder, Typ Brennwert, auf Impulsgeber geändert." & vbCrLf & "Möchten Sie die Parameter Eingang 2 überprüfen?"
                End If

            End If


        Catch exp As Exception
            WriteExceptionLog(exp)

            Throw (exp)
        End Try

    End Function

    Private Sub cboSensorAusführung_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' For KMU types the sensor index is set by the device type, so it is not recorded here.
        If Mid(cboGeraetetyp.Text, 1, 8) <> "G989/KMU" Then ' keine Parameter ändern, da die Geratetypen und deren Parameter-Vorgaben definiert sind
            gCheckFormat(CStr(cboSensorAusführung.Tag), CStr(cboSensorAusführung.SelectedIndex), cboSensorAusführung)
        End If
    End Sub

    Private Sub cboKompModus_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim Cancel As Boolean = e.Cancel
        gCheckFormat(CStr(cboKompModus.Tag), CStr(cboKompModus.SelectedIndex), cboKompModus)
        ' Cancel is written back exactly as it was read, so this check never keeps focus in the
        ' control.
        e.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Runs on Click through Handles and also on SelectedIndexChanged through the handler added at
    ''' load, so the index can be recorded twice.
    ''' </summary>
    Private Sub cboKompModus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboKompModus.Click
        gCheckFormat(CStr(cboKompModus.Tag), CStr(cboKompModus.SelectedIndex), cboKompModus)
    End Sub

    Private Sub cboSprache_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim Cancel As Boolean = e.Cancel
        gCheckFormat(CStr(cboSprache.Tag), CStr(cboSprache.SelectedIndex), cboSprache)
        e.Cancel = Cancel
    End Sub

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click

        ' The form closes only when ResetChangings returns True.
        If ResetChangings() Then
            Me.Close()
        End If

    End Sub

    Public Sub cmdRead_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRead.Click


        ' With a device as source, reading goes through TDSModul; with a file as source,
        ' SaveValues(21) runs before the form is refilled. If neither menu item is checked,
        ' nothing happens.
        If mdiTDSModul.mQuelleTDS.Checked = True Then
            TDSModul.CommandSet = "READALLCOMMANDS"
            TDSModul.window = "FRMEINSTELLUNGEN"
            TDSModul.Formular = Me

            StartReadParameter(True)
        ElseIf mdiTDSModul.mQuelleDatei.Checked = True Then

            SaveValues(21)
            FillInEinstellungen()

        End If


    End Sub

    Private Sub cmdWriteEinstellungen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdWriteEinstellungen.Click

        TDSModul.CommandSet = "WRITECOMMANDS"
        TDSModul.window = "FRMEINSTELLUNGEN"
        TDSModul.Formular = Me

        Dim msg As String = ""
        ' The pending ChangedValue entries and the message are prepared before StartReadParameter
        ' is called with WRITECOMMANDS set.
        msg = KMU_Gerätetypänderung(cboGeraetetyp.Text)

        ' Only switching the extended limits from on to off asks for confirmation. Answering No
        ' skips the write; the form closes only if ResetChangings returns True.
        If cbAGA8_Grenzen.CheckState = CheckState.Unchecked And bAGA8_Orig = True Then
            Dim Result As Short = MsgBox("Wenn Sie die erweiterten AGA8-Grenzen ausschalten, werden die Standardwerte für die AGA8-Gaszusammensetzung  eingetragen." & vbCrLf & "Möchten Sie fortfahren?", vbYesNo + vbQuestion, "AGA8-Grenzen werden wieder gesetzt")
            If Result = vbNo Then
                If ResetChangings() Then
                    Me.Close()
                End If
                Exit Sub
            End If
        End If

        StartReadParameter(True)

        ' Each possible message holds exactly one of the three keywords, so at most one follow-up
        ' dialog appears. Answering Yes points TDSModul at the other form and closes this one.
        If msg.Contains("live-Brennwert") Then
            Dim result As Integer = MsgBox(msg, vbYesNo + vbQuestion)

            If result = vbYes Then
                TDSModul.CommandSet = "READALLCOMMANDS"
                TDSModul.window = "FRMK_KORREKTUR"
                TDSModul.Formular = frmK_Korrektur
                Me.Close()
            End If
        Else
            If msg.Contains("Impulsgeber") Then
                Dim result As Integer = MsgBox(msg, vbYesNo + vbQuestion)

                If result = vbYes Then
                    TDSModul.CommandSet = "READALLCOMMANDS"
                    TDSModul.window = "FRMIMPULSIONVALUEEINGANG"
                    TDSModul.Formular = frmEingaenge
                    frmEingaenge.SetTabIndex(1)
                    Me.Close()
                End If
            End If
            If msg.Contains("AGA8-Grenzen-Erweiterung") Then
                Dim result As Integer = MsgBox(msg, vbYesNo + vbQuestion)

                If result = vbYes Then
                    TDSModul.CommandSet = "READALLCOMMANDS"
                    TDSModul.window = "FRMK_KORREKTUR"
                    TDSModul.Formular = frmK_Korrektur
                    frmEingaenge.SetTabIndex(1)
                    Me.Close()
                End If
            End If
        End If

    End Sub

    Public Sub ShowFrmEinstellungen()

        FillInEinstellungen()
        ' With Option Strict Off, CheckState becomes Boolean: Unchecked gives False, and Checked
        ' or Indeterminate give True.
        bAGA8_Orig = cbAGA8_Grenzen.CheckState

    End Sub

    Public Sub FillInEinstellungen()
        ' An empty zjab hides the device group and locks both device combos.
        If GetDelValue("zjab") <> "" Then
            gbGeraet.Visible = True
            cboSensorAusführung.Enabled = True
            cboGeraetetyp.Enabled = True
        Else
            gbGeraet.Visible = False
            cboSensorAusführung.Enabled = False
            cboGeraetetyp.Enabled = False
        End If

        If (FWVersion > 7) Then
            cbAGA8_Grenzen.Visible = True
            ' The AGA8 box is editable only with both the VALSARIX and ES rights.
            cbAGA8_Grenzen.Enabled = GetRechte("VALSARIX") And GetRechte("ES")
        Else
            cbAGA8_Grenzen.Visible = False
        End If


        ' The combos are filled before gFillInFormular runs, so their items already exist when the
        ' form is filled.
        Call FillCombobox()

        gFillInFormular(Me)

        gSetRegister(Me)

    End Sub

    Private Sub FillCombobox()

        ' Without a zjab value, the type is shown in a read-only text box instead of the combo.
        If GetDelValue("zjab") = "" Then
            cboGeraetetyp.Visible = False
            txtGeraeteTyp.Visible = True
        Else
            cboGeraetetyp.Visible = True
            txtGeraeteTyp.Visible = False

            cboGeraetetyp.Items.Clear()
            cboSensorAusführung.Items.Clear()
            cboGeraetetyp.Enabled = GetRechte("VALSARIX")


            If isKMU() Then
                Dim KMU_num As Integer

                ' These three sensor items give the indexes 0 to 2 that cboGeraetetyp_Click sets
                ' for the KMU types.
                cboSensorAusführung.Items.Add("Druck-Sensor")
                cboSensorAusführung.Items.Add("Temp-Sensor")
                cboSensorAusführung.Items.Add("Druck+Temp-Sensor")

                cboGeraetetyp.Items.Add("G989/KMU-Z")
                cboGeraetetyp.Items.Add("G989/KMU-T")
                cboGeraetetyp.Items.Add("G989/KMU-P")
                cboGeraetetyp.Items.Add("G989/KMU-C")

                KMU_num = GetArrayNumber("abb")

                ' When the stored type is KMU-C, the calorific-value controls are loaded right
                ' away.
                If TDS.DEL(KMU_num).Value = "G989/KMU-C" Then
                    KMU_C_Parameter_Einstellen()
                End If
            End If

            If isMC2() Or isMCO() Then
                cboSensorAusführung.Enabled = True
                cboSensorAusführung.Items.Add("kein Sensor ")
                cboSensorAusführung.Items.Add("Druck-Sensor")
                cboSensorAusführung.Items.Add("Temp-Sensor")
                cboSensorAusführung.Items.Add("Druck+Temp-Sensor")
                cboSensorAusführung.Items.Add("1-kanalig")

                cboGeraetetyp.Items.Add("G963/MC2")
                cboGeraetetyp.Items.Add("K945/MCO")
            End If
        End If

        ' The compensation modes and languages are always refilled; the mode combo is shown only
        ' for KMU devices.
        cboKompModus.Items.Clear()
        cboKompModus.Items.Add("KMU (= Default)")
        cboKompModus.Items.Add("TC2")
        cboKompModus.Items.Add("VC3")
        If isKMU() Then
            cboKompModus.Visible = True
            lblKompModus.Visible = True
        Else
            cboKompModus.Visible = False
            lblKompModus.Visible = False
        End If

        cboSprache.Items.Clear()
        cboSprache.Items.Add("Deutsch")
        cboSprache.Items.Add("Englisch")
        cboSprache.Items.Add("Französisch")
        cboSprache.Items.Add("Slowenisch")

    End Sub

    ''' <summary>
    ''' Loads the KMU-C controls from the read values, mirroring what KMU_Gerätetypänderung writes.
    ''' Example: H2400 with zcab 2 gives live mode and a disabled liquid-gas box; H2400 with zcab 1
    ''' gives fixed-value mode.
    ''' </summary>
    Private Sub KMU_C_Parameter_Einstellen()
        Dim zcmb As Short
        Dim zcab As Short
        Dim zjac As Short
        Dim zjiv As Short

        zcmb = GetArrayNumber("zcmb")
        zcab = GetArrayNumber("zcab")
        zjac = GetArrayNumber("zjac")

        gbKMU_C.Visible = True

        If (TDS.DEL(zcmb).Value = "H2400") And (TDS.DEL(zcab).Value = 2) Then
            rbHon_Live.Checked = True
            rbHon_Festwert.Checked = False
            cbFluessiggas.Enabled = False
        Else
            rbHon_Live.Checked = False
            rbHon_Festwert.Checked = True
            cbFluessiggas.Enabled = True

        End If

        If TDS.DEL(zjac).Value = 5 Then
            cbFluessiggas.Checked = True
            cbAGA8_Grenzen.Checked = False
        Else
            cbFluessiggas.Checked = False
        End If

        cbAGA8_Grenzen.Checked = False
        ' A zjiv value of 1 ticks the AGA8 box and clears liquid gas, so the two never end up
        ' ticked together.
        If (TDS.Firmware > "V07.00") Or (FWVersion > 7) Then
            zjiv = GetArrayNumber("zjiv")
            If TDS.DEL(zjiv).Value IsNot Nothing Then
                If TDS.DEL(zjiv).Value = 1 Then
                    cbAGA8_Grenzen.Checked = True
                    cbFluessiggas.Checked = False
                End If
            End If
        End If

        ' Rights can only narrow the enabled state; a box disabled above stays disabled.
        If cbFluessiggas.Enabled = True Then cbFluessiggas.Enabled = GetRechte("VALSARIX")
        rbHon_Live.Enabled = GetRechte("VALSARIX")
        rbHon_Festwert.Enabled = GetRechte("VALSARIX")

    End Sub

    Private Sub rbHon_Festwert_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rbHon_Festwert.CheckedChanged
        ' The fixed-value option shows the replacement value field and allows liquid gas; live
        ' mode hides the field and locks liquid gas.
        If eventSender.Checked = True Then
            txtHoNErsatz.Visible = True
            lblHon_Einheit.Visible = True
            cbFluessiggas.Enabled = True

        Else
            txtHoNErsatz.Visible = False
            lblHon_Einheit.Visible = False
            cbFluessiggas.Enabled = False

        End If

    End Sub

    Private Sub cbFluessiggas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFluessiggas.CheckedChanged
        ' Liquid gas and the extended AGA8 limits exclude each other in the UI.
        If sender.Checked = True Then
            cbAGA8_Grenzen.Enabled = False
        Else
            cbAGA8_Grenzen.Enabled = GetRechte("VALSARIX") And GetRechte("ES")
        End If

    End Sub

    Private Sub txtHoNErsatz_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtHoNErsatz.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        gCheckFormat(CStr(txtHoNErsatz.Tag), txtHoNErsatz.Text, txtHoNErsatz)
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Both guards run one after the other, so both messages can appear. Val("") is 0 and passes
    ''' the pressure check. Example: a pmax of "10" fails because 10 &gt; 6, and the box is
    ''' unticked. That unticking re-enters this handler, which records state "0" before the outer
    ''' call records the final state.
    ''' </summary>
    Private Sub cbAGA8_Grenzen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAGA8_Grenzen.CheckedChanged
        Try
            Dim pmax, zjac As String

            pmax = GetDelValue("zjbc")
            zjac = GetDelValue("zjac")

            If cbAGA8_Grenzen.Checked Then
                cbFluessiggas.Enabled = False

                'vorsorgliches Test
                If (Val(pmax) > 6) Then
                    MsgBox("Die erweiterten AGA8-Grenzen gelten nur für Drucksensoren bis 6 bar!" & vbCrLf & _
                        "p-max dieses Drucksensors ist " & pmax & " bar." & vbCrLf & _
                        "Die Änderung wird nicht durch geführt!")
                    cbAGA8_Grenzen.Checked = False
                End If
                If Not (Val(zjac) = 4) Then
                    MsgBox("Bitte schalten Sie zuerst AGA8 als K-Berechnungsverfahren ein!" & vbCrLf & _
                        "Die Änderung wird nicht durch geführt!")
                    cbAGA8_Grenzen.Checked = False
                End If
            Else
                If rbHon_Live.Checked = False Then
                    cbFluessiggas.Enabled = True
                End If
            End If

            gCheckFormat(CStr(cbAGA8_Grenzen.Tag), CStr(CInt(cbAGA8_Grenzen.CheckState)), cbAGA8_Grenzen)

        Catch exp As Exception
            WriteExceptionLog(exp)

            Throw (exp)
        End Try
    End Sub
End Class
