' Drives a settings form for four outputs, one per tab page: tab n shows the controls held at
' index n+1 of the control arrays, and slot 0 of each array is a placeholder control that is never
' placed on the form. InitControls builds these arrays, wires the Validating and change handlers
' and fills the lists, while FillInValuesImpulsionValuesAusgang reloads lists and values with
' Loading set so most Validating handlers stay quiet. The function chosen in cboAusgangsFunktion
' decides which other controls of that output are visible. The measurement-period factor and the
' maximum pulse duration each exist as an up-down value and as a text box holding that value
' divided by the ZDKA parameter, and the handlers convert back and forth between the two. Reading
' goes either through StartReadParameter or, with the file source, through SaveValues and a
' refill, while writing always goes through StartReadParameter.
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

Friend Class frmAusgaenge
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True while lists and values are being filled; the combo Validating handlers and
    ''' SSTab_SelectedIndexChanged return at once while it is set, the two up-down Validating
    ''' handlers do not. Load and FillInValuesImpulsionValuesAusgang set it, Activated and the end
    ''' of the fill clear it.
    ''' </summary>
    Private Loading As Boolean
    Dim NoFehler As Boolean
    Dim NoFehlerPause As Boolean
    ''' <summary>
    ''' When False, udtxtFaktorDauerMPImpuls_Validating shows its format message on failure; when
    ''' True it skips one message and resets the flag. Every ValueChanged of
    ''' udtxtFaktorDauerMPImpuls sets it back to False.
    ''' </summary>
    Dim NoFehlerMP As Boolean

    ''' <summary>
    ''' The values 0 to 3 are the item indices FillCombobox adds to cboAusgangsFunktion, in this
    ''' order, so the list order and these constants must change together.
    ''' </summary>
    Private Const aus_none As Short = 0 'Ausgangsfunktion: Leer
    Private Const aus_imp As Short = 1 'Ausgangsfunktion: Impulsausgabe
    Private Const aus_MP As Short = 2 'Ausgangsfunktion: Messperiode
    Private Const aus_Bezug As Short = 3 'Ausgangsfunktion: Bezugsüberwachung
    Private Const aus_meld As Short = 4 'Ausgangsfunktion: Meldereaktion


    ''' <summary>
    ''' Control arrays indexed 1 to 4 by output number; InitControls fills them and puts an unplaced
    ''' placeholder at slot 0.
    ''' </summary>
    Private cboMP() As ComboBox
    Private cboStatusEichplichtAusgang() As ComboBox
    Private cboMeldungsreaktionAusgang() As ComboBox
    Private cboAusgangsImpulswert() As ComboBox
    Private cboAusgangsFunktion() As ComboBox

    ''' <summary>
    ''' Label arrays built the same way in InitControls; the function combo toggles most of them.
    ''' </summary>
    Private Label14() As Label
    Private lbl1ImpAusg() As Label
    Private lblAusgImpulsWert() As Label
    Private lblImpulswertAusg() As Label
    Private lblMPEinheitAusg() As Label
    Private lblMeldreaktAusg() As Label
    Private lblMessperAusg() As Label
    Private lblPulsdauer() As Label
    Private lblPulspause() As Label
    Private lblStatEichpflAusg() As Label

#Region "Event cboAusgangsFunktion SelectedIndexChanged"
    ''' <summary>
    ''' Shows or hides the controls of one output according to its chosen function. It has no
    ''' Loading guard, so it also runs while the lists are refilled; Items.Clear leaves
    ''' SelectedIndex at -1, which matches no case and keeps the current visibility. Example:
    ''' choosing item 2 (aus_MP) on tab 0 shows the status and measurement-period controls at index
    ''' 1 and hides the pulse-value and message-reaction ones.
    ''' </summary>
    Private Sub cboAusgangsFunktion_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim Index As Short
        Index = MyHelper.GetIndexOfSender(cboAusgangsFunktion, sender)

        Select Case cboAusgangsFunktion(Index).SelectedIndex
            Case aus_none
                lblStatEichpflAusg(Index).Visible = False
                cboStatusEichplichtAusgang(Index).Visible = False
                lblMessperAusg(Index).Visible = False
                cboMP(Index).Visible = False
                lblMPEinheitAusg(Index).Visible = False
                lblAusgImpulsWert(Index).Visible = False
                lblImpulswertAusg(Index).Visible = False
                lbl1ImpAusg(Index).Visible = False
                cboAusgangsImpulswert(Index).Visible = False
                lblPulsdauer(Index).Visible = False
                lblPulspause(Index).Visible = False
                lblMeldreaktAusg(Index).Visible = False
                cboMeldungsreaktionAusgang(Index).Visible = False

            Case aus_imp
                lblStatEichpflAusg(Index).Visible = True
                cboStatusEichplichtAusgang(Index).Visible = True
                lblMessperAusg(Index).Visible = False
                cboMP(Index).Visible = False
                lblMPEinheitAusg(Index).Visible = False

                ' With isTDSMCO the pulse value and pulse duration and pause stay hidden;
                ' FillCombobox also leaves cboAusgangsImpulswert unfilled in that case.
                If isTDSMCO() Then
                    lblImpulswertAusg(Index).Visible = False
                    lbl1ImpAusg(Index).Visible = False
                    cboAusgangsImpulswert(Index).Visible = False
                    lblAusgImpulsWert(Index).Visible = False

                    lblPulsdauer(Index).Visible = False
                    lblPulspause(Index).Visible = False
                Else
                    lblImpulswertAusg(Index).Visible = True
                    lbl1ImpAusg(Index).Visible = True
                    cboAusgangsImpulswert(Index).Visible = True
                    lblAusgImpulsWert(Index).Visible = True

                    lblPulsdauer(Index).Visible = True
                    lblPulspause(Index).Visible = True
                End If
                lblMeldreaktAusg(Index).Visible = False
                cboMeldungsreaktionAusgang(Index).Visible = False

            Case aus_MP
                lblStatEichpflAusg(Index).Visible = True
                cboStatusEichplichtAusgang(Index).Visible = True
                lblMessperAusg(Index).Visible = True
                cboMP(Index).Visible = True
                lblMPEinheitAusg(Index).Visible = True
                lblAusgImpulsWert(Index).Visible = False
                lblImpulswertAusg(Index).Visible = False
                lbl1ImpAusg(Index).Visible = False
                cboAusgangsImpulswert(Index).Visible = False
                lblPulsdauer(Index).Visible = False
                lblPulspause(Index).Visible = False
                lblMeldreaktAusg(Index).Visible = False
                cboMeldungsreaktionAusgang(Index).Visible = False

            Case aus_Bezug
                lblStatEichpflAusg(Index).Visible = True
                cboStatusEichplichtAusgang(Index).Visible = True
                lblMessperAusg(Index).Visible = False
                cboMP(Index).Visible = False
                lblMPEinheitAusg(Index).Visible = False
                lblAusgImpulsWert(Index).Visible = False
                lblImpulswertAusg(Index).Visible = False
                lbl1ImpAusg(Index).Visible = False
                cboAusgangsImpulswert(Index).Visible = False
                lblPulsdauer(Index).Visible = False
                lblPulspause(Index).Visible = False
                lblMeldreaktAusg(Index).Visible = False
                cboMeldungsreaktionAusgang(Index).Visible = False

            Case aus_meld
                lblStatEichpflAusg(Index).Visible = False
                cboStatusEichplichtAusgang(Index).Visible = False
                lblMessperAusg(Index).Visible = False
                cboMP(Index).Visible = False
                lblMPEinheitAusg(Index).Visible = False
                lblAusgImpulsWert(Index).Visible = False
                lblImpulswertAusg(Index).Visible = False
                lbl1ImpAusg(Index).Visible = False
                cboAusgangsImpulswert(Index).Visible = False
                lblPulsdauer(Index).Visible = False
                lblPulspause(Index).Visible = False
                lblMeldreaktAusg(Index).Visible = True
                cboMeldungsreaktionAusgang(Index).Visible = True

        End Select
    End Sub
#End Region

#Region "Event cboMeldungsreaktionAusgang Validating"
    ''' <summary>
    ''' Passes the chosen index as text to gCheckFormat, but only when the list is editable; with
    ''' DropDownList style nothing is checked.
    ''' </summary>
    Private Sub cboMeldungsreaktionAusgang_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim Index As Short

        If Loading Then Exit Sub
        Index = MyHelper.GetIndexOfSender(cboMeldungsreaktionAusgang, sender)

        If cboMeldungsreaktionAusgang(Index).DropDownStyle <> System.Windows.Forms.ComboBoxStyle.DropDownList Then
            Call gCheckFormat(CStr(cboMeldungsreaktionAusgang(Index).Tag), CStr(cboMeldungsreaktionAusgang(Index).SelectedIndex), cboMeldungsreaktionAusgang(Index))
        End If
    End Sub
#End Region

#Region "Event Combo Validating"
    ''' <summary>
    ''' Shared by all five cboMP entries; it works on the sender directly instead of looking up its
    ''' index, and passes the typed text rather than the index. e.Cancel is copied before and
    ''' written back after, and gCheckFormat is not handed the event arguments, so e.Cancel leaves
    ''' the handler as it arrived.
    ''' </summary>
    Private Sub cboMP_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim Cancel As Boolean
        Dim Combo As System.Windows.Forms.ComboBox

        If Loading Then Exit Sub

        Cancel = e.Cancel
        Combo = CType(sender, System.Windows.Forms.ComboBox)
        Call gCheckFormat(CStr(Combo.Tag), Combo.Text, Combo)
        e.Cancel = Cancel
    End Sub

#End Region

#Region "Event Form Activated"
    ''' <summary>
    ''' Ends the loading phase begun in frmAusgaenge_Load, so the guarded handlers act only once the
    ''' form has been activated.
    ''' </summary>
    Private Sub frmAusgaenge_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        If Loading = True Then Loading = False
    End Sub
#End Region

#Region "Event Selected Index Changed "
    ''' <summary>
    ''' Runs checks on the tab being left, then remembers the new tab. The Static LastSelectedTab
    ''' survives between calls and starts at 0, matching the tab Load selects, and tab n uses array
    ''' index n+1. Example: moving from tab 1 to tab 3 checks cboMP(2) and cboAusgangsFunktion(2),
    ''' then stores 3.
    ''' </summary>
    Private Sub SSTab_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SSTab.SelectedIndexChanged
        Static LastSelectedTab As Short = 0

        If Loading = False Then
            If Not cboMP(LastSelectedTab + 1).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList Then
                Call gCheckFormat(CStr(cboMP(LastSelectedTab + 1).Tag), cboMP(LastSelectedTab + 1).Text, cboMP(LastSelectedTab + 1))
            End If
            If Not cboAusgangsFunktion(LastSelectedTab + 1).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList Then
                Call gCheckFormat(CStr(cboAusgangsFunktion(LastSelectedTab + 1).Tag), CStr(cboAusgangsFunktion(LastSelectedTab + 1).SelectedIndex), cboAusgangsFunktion(LastSelectedTab + 1))
            End If
            ' The base time and the period factor are single controls, not arrays, so they are
            ' rechecked on every switch whichever tab was left.
            Call gCheckFormat(CStr(udBasiszeitAusg.Tag), CStr(udBasiszeitAusg.Value), udBasiszeitAusg)
            If Not txtDauerMPImpuls.ReadOnly Then
                Call udtxtFaktorDauerMPImpuls_Validating(udtxtFaktorDauerMPImpuls, New System.ComponentModel.CancelEventArgs(False))
            End If
        End If


        LastSelectedTab = CShort(SSTab.SelectedIndex)
    End Sub
#End Region


    ''' <summary>
    ''' Unlike the status and reaction lists, the function index is checked whatever the
    ''' DropDownStyle; same e.Cancel round trip as cboMP_Validating.
    ''' </summary>
    Private Sub cboAusgangsFunktion_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim Cancel As Boolean
        Dim Index As Short

        If Loading Then Exit Sub
        Cancel = e.Cancel
        Index = MyHelper.GetIndexOfSender(cboAusgangsFunktion, sender)

        Call gCheckFormat(CStr(cboAusgangsFunktion(Index).Tag), CStr(cboAusgangsFunktion(Index).SelectedIndex), cboAusgangsFunktion(Index))
        e.Cancel = Cancel
    End Sub


    ''' <summary>
    ''' Checks only editable lists, passing the index as text; same e.Cancel round trip as
    ''' cboMP_Validating.
    ''' </summary>
    Private Sub cboStatusEichplichtAusgang_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim Cancel As Boolean
        Dim Index As Short

        If Loading Then Exit Sub
        Cancel = e.Cancel
        Index = MyHelper.GetIndexOfSender(cboStatusEichplichtAusgang, sender)

        If cboStatusEichplichtAusgang(Index).DropDownStyle <> System.Windows.Forms.ComboBoxStyle.DropDownList Then
            Call gCheckFormat(CStr(cboStatusEichplichtAusgang(Index).Tag), CStr(cboStatusEichplichtAusgang(Index).SelectedIndex), cboStatusEichplichtAusgang(Index))
        End If

        e.Cancel = Cancel
    End Sub


    ''' <summary>
    ''' The form closes only when ResetChangings returns True.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        If ResetChangings() Then Me.Close()
    End Sub

#Region "Event cmdRead Click"
    ''' <summary>
    ''' With mQuelleTDS checked it sets the command set, window key and this form on TDSModul before
    ''' StartReadParameter; with mQuelleDatei it calls SaveValues(21) and then refills the form.
    ''' With neither checked nothing happens.
    ''' </summary>
    Public Sub cmdRead_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdRead.Click
        If mdiTDSModul.mQuelleTDS.Checked = True Then 'Datenquelle TDS
            TDSModul.CommandSet = "READALLCOMMANDS"
            TDSModul.window = "FRMIMPULSIONVALUEAUSGANG"
            TDSModul.Formular = Me
            Call StartReadParameter(True)
        ElseIf mdiTDSModul.mQuelleDatei.Checked = True Then 'Datenquelle Datei
            Call SaveValues(21)
            Call FillInValuesImpulsionValuesAusgang()
        End If
    End Sub
#End Region
    Public Sub ShowFrmImpulsionValueAusgang()
        Call FillInValuesImpulsionValuesAusgang()
    End Sub
#Region "FillInValuesImpulsionValuesAusgang"
    ''' <summary>
    ''' FillCombobox runs before gFillInFormular and SetRegister after it; Loading stays True
    ''' throughout so the guarded Validating handlers return early for every change made during the
    ''' fill.
    ''' </summary>
    Sub FillInValuesImpulsionValuesAusgang()
        Loading = True

        Call FillCombobox()

        Call gFillInFormular(Me)

        Call SetRegister()
        Loading = False
    End Sub
#End Region
    Private Sub cmdWriteImpulswerteA_Click()
        TDSModul.CommandSet = "WRITECOMMANDS"
        TDSModul.window = "FRMIMPULSIONVALUEAUSGANG"
        Call StartReadParameter(True)
    End Sub
    ''' <summary>
    ''' SetRegister enables this button only when mQuelleTDS is checked, so writing always takes the
    ''' StartReadParameter path; unlike cmdRead_Click it leaves TDSModul.Formular as it is.
    ''' </summary>
    Private Sub cmdWrite_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdWrite.Click
        TDSModul.CommandSet = "WRITECOMMANDS"
        TDSModul.window = "FRMIMPULSIONVALUEAUSGANG"
        Call StartReadParameter(True)
    End Sub

    ''' <summary>
    ''' Loading is set before the first SelectedIndex change so SSTab_SelectedIndexChanged skips its
    ''' checks. InitControls attaches MyHelper.CheckSelectedTab to the same Selecting event, and
    ''' since both handlers write the same e.Cancel, the one called last decides.
    ''' </summary>
    Private Sub frmAusgaenge_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
        Loading = True
        SSTab.SelectedIndex = 0
        AddHandler SSTab.Selecting, AddressOf CheckSelectedTab
        Size = New System.Drawing.Size(356, 335)
    End Sub

    ''' <summary>
    ''' Refills the three text lists of outputs 1 to 4 and, unless isTDSMCO, the pulse-value list;
    ''' slot 0 is skipped. Clearing before adding keeps repeated calls from InitControls and each
    ''' refill from doubling entries.
    ''' </summary>
    Private Sub FillCombobox()
        Dim i As Short

        For i = 1 To 4
            cboAusgangsFunktion(i).Items.Clear()
            cboStatusEichplichtAusgang(i).Items.Clear()
            cboMeldungsreaktionAusgang(i).Items.Clear()

            cboAusgangsFunktion(i).Items.Add("Nicht benutzt")
            ' Only the caption of item 1 depends on isTDSMCO; its index stays aus_imp.
            If isTDSMCO() = True Then
                cboAusgangsFunktion(i).Items.Add("Impulsausgabe 1:1")
            Else
                cboAusgangsFunktion(i).Items.Add("Impulsausgabe")
            End If
            cboAusgangsFunktion(i).Items.Add("Messperiode")
            cboAusgangsFunktion(i).Items.Add("Bezugsüberwachung")

            cboStatusEichplichtAusgang(i).Items.Add("ungeeicht")
            cboStatusEichplichtAusgang(i).Items.Add("geeicht")

            cboMeldungsreaktionAusgang(i).Items.Add("Dauermeldung")
            cboMeldungsreaktionAusgang(i).Items.Add("Einzelmeldung")
            cboMeldungsreaktionAusgang(i).Items.Add("repetierende Meldung")

            If isTDSMCO() Then
            Else
                Dim item As Short

                cboAusgangsImpulswert(i).Items.Clear()

                cboAusgangsImpulswert(i).Items.Add("0,01")
                cboAusgangsImpulswert(i).Items.Add("0,02")
                cboAusgangsImpulswert(i).Items.Add("0,05")
                cboAusgangsImpulswert(i).Items.Add("0,1")
                cboAusgangsImpulswert(i).Items.Add("0,2")
                cboAusgangsImpulswert(i).Items.Add("0,5")
                cboAusgangsImpulswert(i).Items.Add("1")
                cboAusgangsImpulswert(i).Items.Add("2")
                cboAusgangsImpulswert(i).Items.Add("5")
                cboAusgangsImpulswert(i).Items.Add("10")
                cboAusgangsImpulswert(i).Items.Add("20")
                cboAusgangsImpulswert(i).Items.Add("50")
                cboAusgangsImpulswert(i).Items.Add("100")

                ' All 13 pulse-value entries get the same ItemData marker -1.
                For item = 0 To cboAusgangsImpulswert(i).Items.Count - 1
                    VB6.SetItemData(cboAusgangsImpulswert(i), item, "-1")
                Next
            End If
        Next i

        ' cboMP is not filled here; UpdateItemData only stamps -1 on whatever items it already
        ' holds.
        UpdateItemData()
        SSTab.TabIndex = 0
    End Sub

#Region "Event AusgangsImpulswert Validating"
    ''' <summary>
    ''' Passes the typed text, so a value not in the list still reaches gCheckFormat; same e.Cancel
    ''' round trip as cboMP_Validating.
    ''' </summary>
    Private Sub cboAusgangsImpulswert_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim Cancel As Boolean
        Dim Index As Short

        If Loading Then Exit Sub
        Cancel = e.Cancel
        Index = MyHelper.GetIndexOfSender(cboAusgangsImpulswert, sender)
        Call gCheckFormat(CStr(cboAusgangsImpulswert(Index).Tag), cboAusgangsImpulswert(Index).Text, cboAusgangsImpulswert(Index))

        e.Cancel = Cancel
    End Sub
#End Region

    ''' <summary>
    ''' Handles udBasiszeitAusg.ValueChanged. The base time sets step, minimum and maximum of both
    ''' up-down controls: 20 gives steps of 20, a range of 20 to 2000 for the period factor and 20
    ''' to 4000 for the maximum pulse duration. With mQuelleDatei the value is first stored in the
    ''' zdka parameter, then both Validating handlers rerun, and those handlers read ZDKA through
    ''' GetDelValue.
    ''' </summary>
    Private Sub udBasiszeitAusg_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Eingabe As String

        gCheckFormat(CStr(udBasiszeitAusg.Tag), CStr(udBasiszeitAusg.Value), udBasiszeitAusg)

        Eingabe = CStr(udBasiszeitAusg.Value)

        Call BestimmeMPImpulsWerte(Convert.ToInt32((udBasiszeitAusg.Value)))
        Call BestimmeMaxImpulsWerte(Convert.ToInt32((udBasiszeitAusg.Value)))

        If Eingabe <> "" Then
            If mdiTDSModul.mQuelleDatei.Checked = True Then
                TDS.DEL(GetArrayNumber("zdka")).ParameterSetValue = Eingabe
            End If
            Call udtxtFaktorDauerMPImpuls_Validating(udtxtFaktorDauerMPImpuls, New System.ComponentModel.CancelEventArgs(False))
            Call udtxtMaxPulsDauer_Validating(udtxtMaxPulsDauer, New System.ComponentModel.CancelEventArgs(False))
        End If
    End Sub

    ''' <summary>
    ''' Handles ValueChanged of udtxtFaktorDauerMPImpuls, wired in InitControls; any value change
    ''' re-arms the format message in udtxtFaktorDauerMPImpuls_Validating.
    ''' </summary>
    Private Sub txtFaktorDauerMPImpuls_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        NoFehlerMP = False

    End Sub

    ''' <summary>
    ''' Rebuilds the period factor from the stored parameters, then derives the period text from it.
    ''' With ZDKA 20 and ZDKB 5 the up-down value becomes 100, and 100 Mod 20 = 0 gives
    ''' txtDauerMPImpuls "5". Both numbers must have at most five characters and the factor must be
    ''' a whole multiple of ZDKA, otherwise control jumps to Fehler; ZDKA is an integer divisor and
    ''' must be nonzero.
    ''' </summary>
    Private Sub udtxtFaktorDauerMPImpuls_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim Cancel As Boolean
        Dim EingabeImpDauer As String
        Dim EingabeFaktor As String


        Cancel = e.Cancel
        '-------- Test Eingabeparameter richtig??
        'Impulsdauer
        '-------------Vorbesetzung----------------------
        EingabeImpDauer = GetDelValue("ZDKA")

        If EingabeImpDauer = "" Then
            EingabeImpDauer = "<LEER>"
        End If
        '--------------------- Ende Vorbesetzung -------

        'Messperiode------------------------------------
        'Multiplikationsfaktor
        '-------------Vorbesetzung----------------------
        EingabeFaktor = GetDelValue("ZDKB")

        If EingabeFaktor = "" Then
            EingabeFaktor = "<LEER>"
        Else
            ' This multiplication precedes the IsNumeric test, so a set ZDKB needs a numeric ZDKA;
            ' the next step narrows the value with Convert.ToInt16, which throws OverflowException
            ' above 32767.
            udtxtFaktorDauerMPImpuls.Value = CInt(CInt(EingabeFaktor) * CInt(EingabeImpDauer))
        End If
        '--------------------- Ende Vorbesetzung -------

        EingabeFaktor = CStr(Convert.ToInt16(udtxtFaktorDauerMPImpuls.Value))

        If IsNumeric(EingabeImpDauer) And IsNumeric(EingabeFaktor) Then
            If Len(EingabeImpDauer) < 6 And Len(EingabeFaktor) < 6 Then
                If (CInt(EingabeFaktor) Mod CInt(EingabeImpDauer)) = 0 Then
                    txtDauerMPImpuls.Text = CStr(CInt(EingabeFaktor) \ CInt(EingabeImpDauer))
                Else
                    ' Fehler sits inside the outer Else, so the non-multiple and too-long cases
                    ' share the message path with the non-numeric case.
                    GoTo Fehler
                End If
            Else
                GoTo Fehler
            End If
        Else
' The up-down turns Magenta while the modal message is open and white after it. The parameter name
' comes from the part of txtDauerMPImpuls.Tag before the first underscore, so that Tag must
' contain one. The message quotes the current minimum, maximum and step, and afterwards
' txtDauerMPImpuls_TextChanged pushes the text back into the up-down value.
Fehler:
            If NoFehlerMP = False Then
                udtxtFaktorDauerMPImpuls.BackColor = System.Drawing.Color.Magenta
                Call MsgBox("Bitte beachten Sie das Format: " & vbNewLine & vbNewLine & _
                            "Sie möchten dem Parameter '" & _
                            TDS.DEL(GetArrayNumber(VB.Left(CStr(txtDauerMPImpuls.Tag), InStr(1, CStr(txtDauerMPImpuls.Tag), "_") - 1))).Description & _
                            "' " & vbNewLine & "den Wert '" & _
                            CStr(udtxtFaktorDauerMPImpuls.Value) & "' zuweisen." & vbNewLine & vbNewLine & _
                            "Es können nur Werte zwischen '" & CStr(udtxtFaktorDauerMPImpuls.Minimum) & "' und '" & CStr(udtxtFaktorDauerMPImpuls.Maximum) & "'" & vbNewLine & _
                            "mit einer Schrittweite von '" & CStr(udtxtFaktorDauerMPImpuls.Increment) & "' zugewiesen werden!" _
                            , MsgBoxStyle.Information)
                udtxtFaktorDauerMPImpuls.BackColor = System.Drawing.Color.White
                txtDauerMPImpuls_TextChanged(txtDauerMPImpuls, New System.EventArgs)
            Else
                NoFehlerMP = False
            End If
        End If

        e.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Called on each mouse press and release on the up-down so the period text follows the arrows:
    ''' 140 with ZDKA 20 gives "7", while 150 (150 Mod 20 = 10) clears the text. Setting the text
    ''' raises txtDauerMPImpuls_TextChanged, which multiplies it back to the same value; an empty
    ''' text changes nothing. There is no length check and no message here.
    ''' </summary>
    Private Sub ErmittleDauerMPImpuls()
        Dim EingabeImpDauer As String
        Dim EingabeFaktor As String

        '-------------Vorbesetzung----------------------

        EingabeImpDauer = GetDelValue("ZDKA")

        If EingabeImpDauer = "" Then EingabeImpDauer = "<LEER>"

        EingabeFaktor = CStr(udtxtFaktorDauerMPImpuls.Value)

        If IsNumeric(EingabeImpDauer) And IsNumeric(EingabeFaktor) Then
            If (CInt(EingabeFaktor) Mod CInt(EingabeImpDauer)) = 0 Then
                txtDauerMPImpuls.Text = CStr(CInt(EingabeFaktor) \ CInt(EingabeImpDauer))
            Else
                txtDauerMPImpuls.Text = ""
            End If
        Else
            txtDauerMPImpuls.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same conversion for the maximum pulse duration: the udtxtMaxPulsDauer value divided by ZDKA
    ''' goes into txtMaxPulsDauer, or an empty text when it does not divide evenly.
    ''' </summary>
    Private Sub ErmittleDauerMaxImpuls()
        Dim EingabeImpDauer As String
        Dim EingabeFaktor As String

        '-------------Vorbesetzung----------------------

        EingabeImpDauer = GetDelValue("ZDKA")
        If EingabeImpDauer = "" Then EingabeImpDauer = "<LEER>"

        EingabeFaktor = CStr(udtxtMaxPulsDauer.Value)
        If EingabeFaktor = "" Then EingabeFaktor = "<LEER>"

        If IsNumeric(EingabeImpDauer) And IsNumeric(EingabeFaktor) Then
            If (CInt(EingabeFaktor) Mod CInt(EingabeImpDauer)) = 0 Then
                txtMaxPulsDauer.Text = CStr(CInt(EingabeFaktor) \ CInt(EingabeImpDauer))
            Else
                txtMaxPulsDauer.Text = ""
            End If
        Else
            txtMaxPulsDauer.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Inverse of ErmittleDauerMPImpuls: text times ZDKA becomes the up-down value, e.g. "5" with
    ''' ZDKA 20 gives 100, and the step range is reset from ZDKA before the value is set.
    ''' gCheckFormat is asked only when the text box is editable, and a non-numeric or empty text
    ''' changes nothing.
    ''' </summary>
    Private Sub txtDauerMPImpuls_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim EingabeImpDauer As String
        Dim EingabeMP As String
        Dim EingabeFaktor As String

        If txtDauerMPImpuls.ReadOnly = False Then
            gCheckFormat(CStr(txtDauerMPImpuls.Tag), txtDauerMPImpuls.Text, txtDauerMPImpuls)
        End If


        '--------------Ermittlung EingabeImpDauer -----------------
        EingabeImpDauer = GetDelValue("ZDKA")

        If EingabeImpDauer = "" Then EingabeImpDauer = "<LEER>"

        '--------------Ermittlung EingabeMP -----------------
        EingabeMP = txtDauerMPImpuls.Text

        If EingabeMP = "" Then EingabeMP = "<LEER>"
        '--------------------- Ende Vorbesetzung -------
        '--------------Ermittlung EingabeFaktor -----------------

        If IsNumeric(EingabeImpDauer) And IsNumeric(EingabeMP) Then
            EingabeFaktor = CStr(CInt(EingabeImpDauer) * CInt(EingabeMP))
            Call BestimmeMPImpulsWerte(CInt(EingabeImpDauer))
        Else
            EingabeFaktor = ""
        End If

        'Messperiode zuweisen
        If EingabeFaktor <> "" Then
            ' CShort raises OverflowException when the product exceeds 32767.
            udtxtFaktorDauerMPImpuls.Value = CInt(CShort(EingabeFaktor))
        End If
    End Sub

    Private Sub udtxtFaktorDauerMPImpuls_DownClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles udtxtFaktorDauerMPImpuls.MouseDown
        Call ErmittleDauerMPImpuls()
    End Sub

    Private Sub udtxtFaktorDauerMPImpuls_UpClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles udtxtFaktorDauerMPImpuls.MouseUp
        Call ErmittleDauerMPImpuls()
    End Sub
    ''' <summary>
    ''' Step and minimum are one iImpulsDauer and the maximum is 100 of them, so the range spans 1
    ''' to 100 multiples, e.g. 20 gives 20 to 2000 in steps of 20.
    ''' </summary>
    Private Sub BestimmeMPImpulsWerte(ByVal iImpulsDauer As Integer)
        udtxtFaktorDauerMPImpuls.Increment = iImpulsDauer
        udtxtFaktorDauerMPImpuls.Minimum = iImpulsDauer
        udtxtFaktorDauerMPImpuls.Maximum = iImpulsDauer * 100
    End Sub

    ''' <summary>
    ''' Same as BestimmeMPImpulsWerte with 200 multiples, e.g. 20 gives 20 to 4000.
    ''' </summary>
    Private Sub BestimmeMaxImpulsWerte(ByVal iImpulsDauer As Integer)
        udtxtMaxPulsDauer.Increment = iImpulsDauer
        udtxtMaxPulsDauer.Minimum = iImpulsDauer
        udtxtMaxPulsDauer.Maximum = iImpulsDauer * 200
    End Sub

    ''' <summary>
    ''' Inverse of ErmittleDauerMaxImpuls: "10" with ZDKA 20 gives the value 200. Unlike
    ''' txtDauerMPImpuls_TextChanged it always calls gCheckFormat and converts with CInt, without
    ''' the Int16 limit.
    ''' </summary>
    Private Sub txtMaxPulsDauer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim EingabeImpDauer As String
        Dim EingabeMaxPulsDauer As String
        Dim EingabeFaktor As String

        gCheckFormat(CStr(txtMaxPulsDauer.Tag), txtMaxPulsDauer.Text, txtMaxPulsDauer)

        '--------------Ermittlung EingabeImpDauer -----------------
        EingabeImpDauer = GetDelValue("ZDKA")

        If EingabeImpDauer = "" Then EingabeImpDauer = "<LEER>"
        '--------------------- Ende Vorbesetzung -------

        EingabeMaxPulsDauer = txtMaxPulsDauer.Text

        If EingabeMaxPulsDauer = "" Then EingabeMaxPulsDauer = "<LEER>"

        If IsNumeric(EingabeImpDauer) And IsNumeric(EingabeMaxPulsDauer) Then
            EingabeFaktor = CStr(CInt(EingabeImpDauer) * CInt(EingabeMaxPulsDauer))
            Call BestimmeMaxImpulsWerte(CInt(EingabeImpDauer))
        Else
            EingabeFaktor = ""
        End If

        If EingabeFaktor <> "" Then
            udtxtMaxPulsDauer.Value = CInt(EingabeFaktor)
        End If
    End Sub

    ''' <summary>
    ''' Press and release both recompute the text, so txtMaxPulsDauer follows clicks on the arrows.
    ''' </summary>
    Private Sub udtxtMaxPulsDauer_DownClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles udtxtMaxPulsDauer.MouseDown
        Call ErmittleDauerMaxImpuls()
    End Sub
    Private Sub udtxtMaxPulsDauer_UpClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles udtxtMaxPulsDauer.MouseUp
        Call ErmittleDauerMaxImpuls()
    End Sub

    ''' <summary>
    ''' Rebuilds the maximum pulse duration from ZDKC times ZDKA and derives the text from it: ZDKA
    ''' 20 and ZDKC 10 give the value 200 and the text "10". When either number is non-numeric,
    ''' longer than five characters or not an exact multiple, Fehler is reached with nothing to do,
    ''' so the text keeps its old content and no message appears.
    ''' </summary>
    Private Sub udtxtMaxPulsDauer_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim Cancel As Boolean
        Dim EingabeImpDauer As String
        Dim EingabeMaxPulsDauer As String

        Cancel = e.Cancel

        'Impulsdauer
        '-------------Vorbesetzung----------------------
        EingabeImpDauer = GetDelValue("ZDKA")

        If EingabeImpDauer = "" Then
            EingabeImpDauer = "<LEER>"
        End If
        '--------------------- Ende Vorbesetzung -------

        'Bezugsüberwachung------------------------------
        '-------------Vorbesetzung----------------------
        EingabeMaxPulsDauer = GetDelValue("ZDKC")

        If EingabeMaxPulsDauer = "" Then
            EingabeMaxPulsDauer = "<LEER>"
        Else
            ' As in udtxtFaktorDauerMPImpuls_Validating, a set ZDKC needs a numeric ZDKA because
            ' the multiplication precedes the IsNumeric test.
            udtxtMaxPulsDauer.Value = CInt(CInt(EingabeMaxPulsDauer) * CInt(EingabeImpDauer))
        End If
        '--------------------- Ende Vorbesetzung -------
        EingabeMaxPulsDauer = CStr(udtxtMaxPulsDauer.Value)
        If EingabeMaxPulsDauer = "" Then
            EingabeMaxPulsDauer = "<LEER>"
        End If

        If IsNumeric(EingabeImpDauer) And IsNumeric(EingabeMaxPulsDauer) Then
            If Len(EingabeImpDauer) < 6 And Len(EingabeMaxPulsDauer) < 6 Then
                If (CInt(EingabeMaxPulsDauer) Mod CInt(EingabeImpDauer)) = 0 Then
                    txtMaxPulsDauer.Text = CStr(CInt(EingabeMaxPulsDauer) \ CInt(EingabeImpDauer))
                Else
                    GoTo Fehler
                End If
            Else
                GoTo Fehler
            End If
        Else
Fehler:
        End If
        e.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Enables tabs by the type string: tabs 0 and 1 for TC2, MC2, TDS, any type containing KMU, or
    ''' MCO with FWVersion 2.3 or above; tabs 2 and 3 only for TDS. The type is the first three
    ''' characters of TDS.Typ with mQuelleTDS, TDS.TypParameterSatz with mQuelleDatei, and empty
    ''' otherwise, which disables all four tabs, as does MCO with FWVersion 2.2.
    ''' </summary>
    Sub SetRegister()
        Dim i As Short
        Dim sTDSTyp As String

        sTDSTyp = ""

        If mdiTDSModul.mQuelleTDS.Checked = True Then
            sTDSTyp = Mid$(TDS.Typ, 1, 3)
        ElseIf mdiTDSModul.mQuelleDatei.Checked = True Then
            sTDSTyp = TDS.TypParameterSatz
        End If
        For i = 0 To 3
            If i = 0 Or i = 1 Then
                SSTab.TabPages.Item(i).Enabled = (sTDSTyp = "TC2" Or sTDSTyp = "MC2" Or sTDSTyp = "TDS" Or sTDSTyp.Contains("KMU") Or (sTDSTyp = "MCO" And FWVersion >= 2.3))
            End If
            If i > 1 Then
                SSTab.TabPages.Item(i).Enabled = (sTDSTyp = "TDS")
            End If
        Next i
        ' Writing is offered only when mQuelleTDS is checked.
        cmdWrite.Enabled = mdiTDSModul.mQuelleTDS.Checked
    End Sub
    ''' <summary>
    ''' Attached to SSTab.Selecting in Load; it looks at SSTab.SelectedTab and cancels the change
    ''' whenever that page is disabled.
    ''' </summary>
    Private Sub CheckSelectedTab(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs)
        If SSTab.SelectedTab.Enabled = True Then
            e.Cancel = False
        Else
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Builds each control array with five slots, putting the designer controls for outputs 1 to 4
    ''' at indices 1 to 4 and a fresh unplaced control at 0, so array indices equal output numbers.
    ''' The For Each loops attach handlers to the slot 0 placeholders as well.
    ''' </summary>
    Private Sub InitControls()
        DoubleBuffered = MyHelper.InitThisForm(Me, False)
        SSTab.SelectedIndex = 0
        ReDim cboMP(4)
        cboMP(0) = New ComboBox
        cboMP(1) = _cboMP_1
        cboMP(2) = _cboMP_2
        cboMP(3) = _cboMP_3
        cboMP(4) = _cboMP_4
        For Each c As ComboBox In cboMP
            AddHandler c.Validating, AddressOf cboMP_Validating
        Next

        ReDim cboStatusEichplichtAusgang(4)
        cboStatusEichplichtAusgang(0) = New ComboBox
        cboStatusEichplichtAusgang(1) = _cboStatusEichplichtAusgang_1
        cboStatusEichplichtAusgang(2) = _cboStatusEichplichtAusgang_2
        cboStatusEichplichtAusgang(3) = _cboStatusEichplichtAusgang_3
        cboStatusEichplichtAusgang(4) = _cboStatusEichplichtAusgang_4
        For Each c As ComboBox In cboStatusEichplichtAusgang
            AddHandler c.Validating, AddressOf cboStatusEichplichtAusgang_Validating
        Next

        ReDim cboMeldungsreaktionAusgang(4)
        cboMeldungsreaktionAusgang(0) = New ComboBox
        cboMeldungsreaktionAusgang(1) = _cboMeldungsreaktionAusgang_1
        cboMeldungsreaktionAusgang(2) = _cboMeldungsreaktionAusgang_2
        cboMeldungsreaktionAusgang(3) = _cboMeldungsreaktionAusgang_3
        cboMeldungsreaktionAusgang(4) = _cboMeldungsreaktionAusgang_4
        For Each c As ComboBox In cboMeldungsreaktionAusgang
            AddHandler c.Validating, AddressOf cboMeldungsreaktionAusgang_Validating
        Next

        ReDim cboAusgangsImpulswert(4)
        cboAusgangsImpulswert(0) = New ComboBox
        cboAusgangsImpulswert(1) = _cboAusgangsImpulswert_1
        cboAusgangsImpulswert(2) = _cboAusgangsImpulswert_2
        cboAusgangsImpulswert(3) = _cboAusgangsImpulswert_3
        cboAusgangsImpulswert(4) = _cboAusgangsImpulswert_4
        For Each c As ComboBox In cboAusgangsImpulswert
            AddHandler c.Validating, AddressOf cboAusgangsImpulswert_Validating
        Next

        ReDim cboAusgangsFunktion(4)
        cboAusgangsFunktion(0) = New ComboBox
        cboAusgangsFunktion(1) = _cboAusgangsFunktion_1
        cboAusgangsFunktion(2) = _cboAusgangsFunktion_2
        cboAusgangsFunktion(3) = _cboAusgangsFunktion_3
        cboAusgangsFunktion(4) = _cboAusgangsFunktion_4
        For Each c As ComboBox In cboAusgangsFunktion
            AddHandler c.SelectedIndexChanged, AddressOf cboAusgangsFunktion_SelectedIndexChanged
            AddHandler c.Validating, AddressOf cboAusgangsFunktion_Validating
        Next

        ReDim Label14(4)
        Label14(0) = New Label
        Label14(1) = _Label14_1
        Label14(2) = _Label14_2
        Label14(3) = _Label14_3
        Label14(4) = _Label14_4

        ReDim lbl1ImpAusg(4)
        lbl1ImpAusg(0) = New Label
        lbl1ImpAusg(1) = _lbl1ImpAusg_1
        lbl1ImpAusg(2) = _lbl1ImpAusg_2
        lbl1ImpAusg(3) = _lbl1ImpAusg_3
        lbl1ImpAusg(4) = _lbl1ImpAusg_4

        ReDim lblAusgImpulsWert(4)
        lblAusgImpulsWert(0) = New Label
        lblAusgImpulsWert(1) = _lblAusgImpulsWert_1
        lblAusgImpulsWert(2) = _lblAusgImpulsWert_2
        lblAusgImpulsWert(3) = _lblAusgImpulsWert_3
        lblAusgImpulsWert(4) = _lblAusgImpulsWert_4

        ReDim lblImpulswertAusg(4)
        lblImpulswertAusg(0) = New Label
        lblImpulswertAusg(1) = _lblImpulswertAusg_1
        lblImpulswertAusg(2) = _lblImpulswertAusg_2
        lblImpulswertAusg(3) = _lblImpulswertAusg_3
        lblImpulswertAusg(4) = _lblImpulswertAusg_4

        ReDim lblMPEinheitAusg(4)
        lblMPEinheitAusg(0) = New Label
        lblMPEinheitAusg(1) = _lblMPEinheitAusg_1
        lblMPEinheitAusg(2) = _lblMPEinheitAusg_2
        lblMPEinheitAusg(3) = _lblMPEinheitAusg_3
        lblMPEinheitAusg(4) = _lblMPEinheitAusg_4

        ReDim lblMeldreaktAusg(4)
        lblMeldreaktAusg(0) = New Label
        lblMeldreaktAusg(1) = _lblMeldreaktAusg_1
        lblMeldreaktAusg(2) = _lblMeldreaktAusg_2
        lblMeldreaktAusg(3) = _lblMeldreaktAusg_3
        lblMeldreaktAusg(4) = _lblMeldreaktAusg_4

        ReDim lblMessperAusg(4)
        lblMessperAusg(0) = New Label
        lblMessperAusg(1) = _lblMessperAusg_1
        lblMessperAusg(2) = _lblMessperAusg_2
        lblMessperAusg(3) = _lblMessperAusg_3
        lblMessperAusg(4) = _lblMessperAusg_4

        ReDim lblPulsdauer(4)
        lblPulsdauer(0) = New Label
        lblPulsdauer(1) = _lblPulsdauer_1
        lblPulsdauer(2) = _lblPulsdauer_2
        lblPulsdauer(3) = _lblPulsdauer_3
        lblPulsdauer(4) = _lblPulsdauer_4

        ReDim lblPulspause(4)
        lblPulspause(0) = New Label
        lblPulspause(1) = _lblPulspause_1
        lblPulspause(2) = _lblPulspause_2
        lblPulspause(3) = _lblPulspause_3
        lblPulspause(4) = _lblPulspause_4

        ReDim lblStatEichpflAusg(4)
        lblStatEichpflAusg(0) = New Label
        lblStatEichpflAusg(1) = _lblStatEichpflAusg_1
        lblStatEichpflAusg(2) = _lblStatEichpflAusg_2
        lblStatEichpflAusg(3) = _lblStatEichpflAusg_3
        lblStatEichpflAusg(4) = _lblStatEichpflAusg_4

        ' UpdateItemData and FillCombobox read the arrays built above, so they must come after
        ' them; FillCombobox calls UpdateItemData once more.
        UpdateItemData()
        udBasiszeitAusg.ReadOnly = True
        udtxtFaktorDauerMPImpuls.ReadOnly = True
        udtxtMaxPulsDauer.ReadOnly = True

        FillCombobox()

        ' The up-down ValueChanged events go to handlers named TextChanged:
        ' udtxtFaktorDauerMPImpuls to txtFaktorDauerMPImpuls_TextChanged and udBasiszeitAusg to
        ' udBasiszeitAusg_TextChanged.
        AddHandler txtDauerMPImpuls.TextChanged, AddressOf txtDauerMPImpuls_TextChanged
        AddHandler txtMaxPulsDauer.TextChanged, AddressOf txtMaxPulsDauer_TextChanged
        AddHandler udtxtMaxPulsDauer.Validating, AddressOf udtxtMaxPulsDauer_Validating
        AddHandler udtxtFaktorDauerMPImpuls.Validating, AddressOf udtxtFaktorDauerMPImpuls_Validating
        AddHandler udtxtFaktorDauerMPImpuls.ValueChanged, AddressOf txtFaktorDauerMPImpuls_TextChanged
        AddHandler udBasiszeitAusg.ValueChanged, AddressOf udBasiszeitAusg_TextChanged
        AddHandler SSTab.Selecting, AddressOf MyHelper.CheckSelectedTab
        ' Every tab page paints its background through PaintGradient.
        For Each t As TabPage In SSTab.TabPages
            AddHandler t.Paint, AddressOf PaintGradient
        Next
    End Sub
    ''' <summary>
    ''' Stamps ItemData -1 on every item of every cboMP entry, including the slot 0 placeholder,
    ''' which holds no items.
    ''' </summary>
    Private Sub UpdateItemData()
        Dim item As Short

        For Each el As ComboBox In cboMP
            For item = 0 To CShort(el.Items.Count - 1)
                VB6.SetItemData(el, item, -1)
            Next
        Next
    End Sub

    ''' <summary>
    ''' The brush spans the sender's whole client rectangle while only the clip rectangle is filled,
    ''' so a partial repaint continues the same gradient instead of starting a new one inside the
    ''' clipped area.
    ''' </summary>
    Private Sub PaintGradient(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim Color1 As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 255, 237, 198)
        Dim Color2 As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 255, 245, 224)

        Dim MyControl As System.Windows.Forms.Control
        MyControl = CType(sender, Control)

        Using b = New System.Drawing.Drawing2D.LinearGradientBrush(MyControl.ClientRectangle, Color1, Color2, System.Drawing.Drawing2D.LinearGradientMode.Vertical)
            e.Graphics.FillRectangle(b, e.ClipRectangle)
        End Using
    End Sub

End Class
