' Edits the settings of two attached devices, each held in a pair of controls indexed 0 and 1 that
' InitControls groups into arrays and wires to shared handlers. Reading and writing either hand
' the form to TDSModul with a command set and start StartReadParameter, or, when the file source
' is chosen, call SaveValues and redisplay through FillInValues. FillInValues rebuilds the choice
' lists, fills the form and, for newer firmware, shows the extended settings and unpacks each
' communication mode number into five checkboxes. BerechneKommModus and BerechneChkKommModus keep
' those checkboxes and the mode text box in step in both directions. Most edits pass through
' gCheckFormat together with the control's Tag.
Imports System.ComponentModel
Imports Microsoft.VisualBasic.Compatibility.VB6

Friend Class frmKM2Geraete
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Each array holds one control per device, index 0 for the first and 1 for the second, and
    ''' stays Nothing until InitControls fills it.
    ''' </summary>
    Private UDArchPeriod() As NumericUpDown
    Private cbbaudGer() As ComboBox
    Private cbTypGer() As ComboBox
    Private cboErfPeriode() As ComboBox
    Private frmDurchleitung() As GroupBox
    Private chkErweitert() As CheckBox
    ''' <summary>
    ''' Five checkboxes per device, one per bit of that device's communication mode number, bit 0
    ''' first.
    ''' </summary>
    Private chkKommModusG1() As CheckBox
    Private chkKommModusG2() As CheckBox
    Private LblEinhArchper() As Label
    Private LblEinhErfPer() As Label
    Private lbBaudGer() As Label
    Private lblArchivierungsperiode() As Label
    Private lblErfassungsperiode() As Label
    Private lblIECPasswort() As Label
    Private lblTyp() As Label
    Private txtIECPasswort() As TextBox

    ''' <summary>
    ''' Shared by the baud rate and capture period lists. Cancel is copied to a local and written
    ''' back untouched, so this handler leaves e.Cancel as it found it whatever gCheckFormat
    ''' decides.
    ''' </summary>
    Private Sub cboValidating_Value(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim Cancel As Boolean = e.Cancel
        With CType(sender, ComboBox)
            gCheckFormat(.Tag, .Text, sender)
        End With
        e.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' The type list is checked by index, not text: Keines gives 0, VC2 gives 1, VC3 gives 2, and
    ''' no selection gives -1.
    ''' </summary>
    Private Sub cbTypGer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With CType(sender, ComboBox)
            gCheckFormat(.Tag, CStr(.SelectedIndex), sender)
        End With
    End Sub

    ''' <summary>
    ''' Repeats the index check when the field is left, again leaving e.Cancel as it was.
    ''' </summary>
    Private Sub cbTypGer_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim Cancel As Boolean = e.Cancel
        With CType(sender, ComboBox)
            gCheckFormat(.Tag, CStr(.SelectedIndex), sender)
        End With
        e.Cancel = Cancel
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
		Me.Close()
	End Sub
    ''' <summary>
    ''' With the TDS source, the window name and form reference tell TDSModul where results belong
    ''' before StartReadParameter runs. With the file source, values are saved and shown again at
    ''' once.
    ''' </summary>
    Public Sub cmdRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRead.Click
        If mdiTDSModul.mQuelleTDS.Checked Then
            TDSModul.CommandSet = "READALLCOMMANDS"
            TDSModul.window = "FRMKM2GERAETE"
            TDSModul.Formular = Me
            Call StartReadParameter(True)
        ElseIf mdiTDSModul.mQuelleDatei.Checked Then
            Dim anz As Short
            anz = 21  ' Anzahl der gleichzeitig anzufordernden FB-Register
            SaveValues(anz)
            FillInValues()
        End If
    End Sub
    Public Sub FillInValues()
        Dim j As Short

        ' Rebuilding the lists clears any earlier selection, so the form is filled only
        ' afterwards.
        FillCombobox()
        Call gFillInFormular(Me)
        Call gSetRegister(Me)
        'Wenn neues D-Gerät, dann erweiterte Kommunikationseinstellungen (effektiv sofort) anzeigen
        'Bis 10.18 wurde dieses Flag nur bei der Übertragung auf das Gerät gesetzt und das Dialogfeld konnte nur vor dem Einbau geändert werden
        If FWVersion >= 10.18 Then
            For j = 0 To chkErweitert.Length - 1
                'Frage, ob Profilentry vorhanden und im Bereich ist
                chkErweitert(j).Visible = True
                ' The handler is called directly because making the checkbox visible raises no
                ' CheckStateChanged; this matches the pass-through frame to the loaded check
                ' state. BerechneChkKommModus then spreads the loaded mode number onto the bit
                ' checkboxes.
                chkErweitert_CheckStateChanged(chkErweitert(j), New System.EventArgs())
                Call BerechneChkKommModus(j)
            Next j
        Else
            ' For older firmware the extended options and frames of both devices are hidden.
            chkErweitert(0).Visible = False
            frmDurchleitung(0).Visible = False
            chkErweitert(1).Visible = False
            frmDurchleitung(1).Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Same hand-off to TDSModul as a device read, but with the write command set; there is no
    ''' file-source branch.
    ''' </summary>
    Private Sub cmdWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWrite.Click
        TDSModul.CommandSet = "WRITECOMMANDS"
        TDSModul.window = "FRMKM2GERAETE"
        TDSModul.Formular = Me
        Call StartReadParameter(True)
    End Sub
    ''' <summary>
    ''' Refills the type, baud and capture period lists for both devices, giving every baud and
    ''' period entry item data -1.
    ''' </summary>
    Private Sub FillCombobox()
        Dim iGer As Short
        Dim i As Short
        For iGer = 0 To 1
            cbTypGer(iGer).Items.Clear()
            cbbaudGer(iGer).Items.Clear()
            cboErfPeriode(iGer).Items.Clear()
            'Gerätetyp
            cbTypGer(iGer).Items.Add("Keines")
            cbTypGer(iGer).Items.Add("VC2")
            cbTypGer(iGer).Items.Add("VC3")
            'Gerätebaudrate
            cbbaudGer(iGer).Items.Add("300")
            cbbaudGer(iGer).Items.Add("2400")
            cbbaudGer(iGer).Items.Add("4800")
            cbbaudGer(iGer).Items.Add("9600")
            cbbaudGer(iGer).Items.Add("14400")
            cbbaudGer(iGer).Items.Add("19200")
            cbbaudGer(iGer).Items.Add("38400")
            cbbaudGer(iGer).Items.Add("57600")
            For i = 0 To cbbaudGer(iGer).Items.Count - 1
                SetItemData(cbbaudGer(iGer), i, CStr(-1))
            Next i
            cboErfPeriode(iGer).Items.Add("0")
            cboErfPeriode(iGer).Items.Add("1")
            cboErfPeriode(iGer).Items.Add("2")
            cboErfPeriode(iGer).Items.Add("3")
            cboErfPeriode(iGer).Items.Add("4")
            cboErfPeriode(iGer).Items.Add("5")
            cboErfPeriode(iGer).Items.Add("6")
            ToolTip1.SetToolTip(cboErfPeriode(iGer), "1-6 Min, 0 = keine Erfassung")
            ' Firmware above 10.4 adds periods from 10 to 60 minutes and replaces the tooltip to
            ' match, so the list holds 13 entries instead of 7.
            If FWVersion > 10.4 Then
                cboErfPeriode(iGer).Items.Add("10")
                cboErfPeriode(iGer).Items.Add("12")
                cboErfPeriode(iGer).Items.Add("15")
                cboErfPeriode(iGer).Items.Add("20")
                cboErfPeriode(iGer).Items.Add("30")
                cboErfPeriode(iGer).Items.Add("60")
                ToolTip1.SetToolTip(cboErfPeriode(iGer), "1-60 Min, 0 = keine Erfassung")
            End If
            For i = 0 To cboErfPeriode(iGer).Items.Count - 1
                SetItemData(cboErfPeriode(iGer), i, CStr(-1))
            Next i
            ' Runs once per device pass, and each run resets the baud item data of both devices.
            Call UpdateItemData()
        Next iGer
    End Sub

    ''' <summary>
    ''' Clearing the window name detaches this form from TDSModul before the status bar is
    ''' refreshed.
    ''' </summary>
    Private Sub frmKM2Geraete_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        TDSModul.window = ""
        mdiTDSModul.UpdateStatusBar()
    End Sub

    ''' <summary>
    ''' The archive period is checked by its shown text; e.Cancel is not used here.
    ''' </summary>
    Private Sub UDArchPeriod_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
        With CType(sender, NumericUpDown)
            gCheckFormat(.Tag, .Text, sender)
        End With
    End Sub

    ''' <summary>
    ''' The password is checked on every change of text, not only when the field is left.
    ''' </summary>
    Private Sub txtIECPasswort_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With CType(sender, TextBox)
            gCheckFormat(.Tag, .Text, sender)
        End With
    End Sub

    Private Sub chkErweitert_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Short
        ' GetIndexOfSender maps the sender back to its array position, so one handler serves both
        ' devices. Only Checked shows the frame; Unchecked and Indeterminate hide it.
        i = MyHelper.GetIndexOfSender(chkErweitert, sender)
        If chkErweitert(i).CheckState = CheckState.Checked Then
            frmDurchleitung(i).Visible = True
        Else
            frmDurchleitung(i).Visible = False
        End If
    End Sub

    Private Sub chkKommModusG1_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Short
        i = 0
        Call BerechneKommModus(i)
    End Sub

    Private Sub chkKommModusG2_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Short
        i = 1
        Call BerechneKommModus(i)
    End Sub
    ''' <summary>
    ''' The sender is ignored and the fixed text box is checked, which also happens whenever
    ''' BerechneKommModus writes the text.
    ''' </summary>
    Private Sub txtKommModusG1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        gCheckFormat(txtKommModusG1.Tag, txtKommModusG1.Text, txtKommModusG1)
    End Sub
    Private Sub txtKommModusG2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        gCheckFormat(txtKommModusG2.Tag, txtKommModusG2.Text, txtKommModusG2)
    End Sub

    ''' <summary>
    ''' Packs a device's five checkboxes into one number, box i adding CheckState times 2^i.
    ''' Example: boxes 0 and 2 checked give 1 + 4 = 5, written as "5". An Indeterminate box has
    ''' CheckState 2 and adds twice its bit.
    ''' </summary>
    Private Sub BerechneKommModus(ByRef iGerät As Short)
        Dim value As Short
        Dim i As Short
        value = 0
        If iGerät = 0 Then
            ' Berechnung des Wertes KommModus bei jeder Änderung
            For i = 0 To chkKommModusG1.Length - 1
                value = CShort(value + chkKommModusG1(i).CheckState * 2 ^ i)
            Next i
            txtKommModusG1.Text = LTrim(Str(value))
        Else
            ' Berechnung des Wertes KommModus bei jeder Änderung
            For i = 0 To chkKommModusG2.Length - 1
                value = CShort(value + chkKommModusG2(i).CheckState * 2 ^ i)
            Next i
            txtKommModusG2.Text = LTrim(Str(value))
        End If
    End Sub
    ''' <summary>
    ''' Unpacks the mode number from the text box into the five checkboxes, lowest bit first: 5
    ''' gives 1, 0, 1, 0, 0. Text that is not a number makes CShort throw.
    ''' </summary>
    Private Sub BerechneChkKommModus(ByRef iGerät As Short)
        Dim value, i As Short
        Dim k As Object
        If iGerät = 0 Then
            value = CShort(txtKommModusG1.Text)
            i = value
            For k = 0 To chkKommModusG1.Length - 1
                ' Each state change fires the checkbox handler, which rewrites the text box from
                ' the half-updated boxes; the loop works on its local copy i, so it is not
                ' disturbed.
                chkKommModusG1(k).CheckState = CShort(i Mod 2)
                i = CShort(Int(i / 2))
            Next k
            ' Writing the parsed value back undoes those intermediate rewrites and keeps bits the
            ' boxes cannot hold: 37 stays 37 although the boxes show 5.
            txtKommModusG1.Text = LTrim(Str(value))
        Else
            value = CShort(txtKommModusG2.Text)
            i = value
            For k = 0 To chkKommModusG2.Length - 1
                chkKommModusG2(k).CheckState = CShort(i Mod 2)
                i = CShort(Int(i / 2))
            Next k
            txtKommModusG2.Text = LTrim(Str(value))
        End If

    End Sub
    ''' <summary>
    ''' Groups the designer's numbered controls into the arrays used everywhere else and attaches
    ''' the shared handlers; the arrays must exist before FillCombobox or FillInValues index them.
    ''' </summary>
    Private Sub InitControls()
        Dim udChild As NumericUpDown
        Dim cboChild As ComboBox
        Dim txtChild As TextBox
        Dim chkChild As CheckBox

        ' Double buffering takes whatever InitThisForm returns for this form.
        Me.DoubleBuffered = MyHelper.InitThisForm(Me, False)

        UDArchPeriod = {_UDArchPeriod_0, _UDArchPeriod_1}

        For Each udChild In UDArchPeriod
            AddHandler udChild.Validating, AddressOf UDArchPeriod_Validating
        Next udChild

        cbbaudGer = {_cbbaudGer_0, _cbbaudGer_1}

        For Each cboChild In cbbaudGer
            AddHandler cboChild.Validating, AddressOf cboValidating_Value
        Next cboChild

        cbTypGer = {_cbTypGer_0, _cbTypGer_1}

        For Each cboChild In cbTypGer
            AddHandler cboChild.SelectedIndexChanged, AddressOf cbTypGer_SelectedIndexChanged
            AddHandler cboChild.Validating, AddressOf cbTypGer_Validating
        Next cboChild

        cboErfPeriode = {_cboErfPeriode_0, _cboErfPeriode_1}

        For Each cboChild In cboErfPeriode
            AddHandler cboChild.Validating, AddressOf cboValidating_Value
        Next cboChild

        LblEinhArchper = {_LblEinhArchper_0, _LblEinhArchper_1}

        LblEinhErfPer = {_LblEinhErfPer_0, _LblEinhErfPer_1}

        lbBaudGer = {_lbBaudGer_0, _lbBaudGer_1}

        lblArchivierungsperiode = {_lblArchivierungsperiode_0, _lblArchivierungsperiode_1}

        lblErfassungsperiode = {_lblErfassungsperiode_0, _lblErfassungsperiode_1}

        lblIECPasswort = {_lblIECPasswort_0, _lblIECPasswort_1}

        lblTyp = {_lblTyp_0, _lblTyp_1}

        txtIECPasswort = {_txtIECPasswort_0, _txtIECPasswort_1}

        For Each txtChild In txtIECPasswort
            AddHandler txtChild.TextChanged, AddressOf txtIECPasswort_TextChanged
        Next txtChild

        frmDurchleitung = {_frmDurchleitung_0, _frmDurchleitung_1}

        chkErweitert = {_chkErweitert_0, _chkErweitert_1}
        For Each chkChild In chkErweitert
            AddHandler chkChild.CheckStateChanged, AddressOf chkErweitert_CheckStateChanged
        Next chkChild
        chkKommModusG1 = {_chkKommModusG1_0, _chkKommModusG1_1, _chkKommModusG1_2, _chkKommModusG1_3, _chkKommModusG1_4}
        For Each chkChild In chkKommModusG1
            AddHandler chkChild.CheckStateChanged, AddressOf chkKommModusG1_CheckStateChanged
        Next chkChild
        chkKommModusG2 = {_chkKommModusG2_0, _chkKommModusG2_1, _chkKommModusG2_2, _chkKommModusG2_3, _chkKommModusG2_4}
        For Each chkChild In chkKommModusG2
            AddHandler chkChild.CheckStateChanged, AddressOf chkKommModusG2_CheckStateChanged
        Next chkChild
        AddHandler txtKommModusG1.TextChanged, AddressOf txtKommModusG1_TextChanged
        AddHandler txtKommModusG2.TextChanged, AddressOf txtKommModusG2_TextChanged

        Call UpdateItemData()

    End Sub
    ''' <summary>
    ''' Marks every baud rate entry of both devices with item data -1, the same marker FillCombobox
    ''' sets.
    ''' </summary>
    Private Sub UpdateItemData()
        Dim ctlChild As ComboBox
        Dim i As Short

        For Each ctlChild In cbbaudGer
            For i = 0 To ctlChild.Items.Count - 1
                SetItemData(ctlChild, i, -1)
            Next i
        Next ctlChild
    End Sub


    Private Sub frmKM2Geraete_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The window size is forced to 700 by 455 pixels on each load.
        Me.Size = New System.Drawing.Size(700, 455)
    End Sub
End Class
