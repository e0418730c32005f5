''' <summary>
''' Shows a device's counter, energy and measurement values and lets the user read them from the
''' device or a file and write them back. cmdRead_Click either hands the form to the TDSModul read
''' routine or, for file input, loads the saved values and calls FillInValues. FillInValues fills
''' the unit table, populates the controls, runs SetEnabled to show the parts that fit the device
''' type and the "zjab" value, and shows a key number in hex. The control arrays have a placeholder
''' at index 0, so each designer control sits at the index of its name suffix.
''' </summary>
Friend Class frmTCValues

    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Unit texts for indices 0 to 8, used by lblEinheit_Change: a unit label whose text becomes
    ''' "3" is shown as "kWh".
    ''' </summary>
    Dim strEinheit(8) As String
    Dim lblEinheit() As System.Windows.Forms.Label
    Dim txtVOrg() As System.Windows.Forms.TextBox
    Dim txtZaehlerstand() As System.Windows.Forms.TextBox
    Dim txtEnergie() As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The form stays open when modMain.ResetChangings returns False.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        If modMain.ResetChangings = True Then
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' After confirmation, only the first two counter fields are set to zeros and checked through
    ''' their Validating handler, and then the write path runs with the new values.
    ''' </summary>
    Private Sub cmdCntReset_Click()
        If MsgBox("Wollen Sie wirklich alle Zähler auf 0 setzen?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then


            For tindex As Short = 1 To 2
                txtZaehlerstand(tindex).Text = "000000000"
                ' The handler ignores the CancelEventArgs, so the True passed here has no effect.
                txtZaehlerstand_Validating(txtZaehlerstand(tindex), New System.ComponentModel.CancelEventArgs(True))
            Next tindex
            cmdWrite_Click(cmdWrite, New System.EventArgs())
        End If

    End Sub
    ''' <summary>
    ''' If neither source menu item is checked, nothing happens.
    ''' </summary>
    Sub cmdRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRead.Click


        If (mdiTDSModul.mQuelleTDS.Checked) Then
            ' The command set, target window and form are assigned before StartReadParameter is
            ' called, so they are in place for this read.
            TDSModul.CommandSet = "READALLCOMMANDS"
            TDSModul.window = "FRMTCVALUES"
            TDSModul.Formular = Me
            modReadParameter.StartReadParameter(True)

        ElseIf mdiTDSModul.mQuelleDatei.Checked Then
            modReadParameter.SaveValues(21)
            Me.WindowState = FormWindowState.Normal

            FillInValues()

        End If

    End Sub
    ''' <summary>
    ''' The unit table is filled before gFillInFormular, so any unit label set to a number while the
    ''' form is filled can already map to its unit.
    ''' </summary>
    Sub FillInValues()
        strEinheit(0) = "m3"
        strEinheit(1) = "m3b"
        strEinheit(2) = "m3n"
        strEinheit(3) = "kWh"
        strEinheit(4) = "MWh"
        strEinheit(5) = "imp"
        strEinheit(6) = "MJ"
        strEinheit(7) = "Mh"
        strEinheit(8) = "dm3"
        gFillInFormular(Me)

        SetEnabled()
        ' zcga counts once and zcgb twice, so zcga=1 and zcgb=1 give 3. Hex gives "3", the "0000"
        ' prefix makes "00003", and Right keeps four characters: "0003".
        Dim iSchluesselzahl As Short = GetDelValue("zcga") + GetDelValue("zcgb") * 2
        txtSchluesselwort.Text = Strings.Right("0000" & Hex$(iSchluesselzahl), 4)
    End Sub

    ''' <summary>
    ''' Device types that match none of the cases leave control visibility as it was.
    ''' </summary>
    Sub SetEnabled()

        Dim sTDSTyp As String
        Dim vSchluesselwort As String

        sTDSTyp = Mid(TDS.Typ, 1, 5)

        'Org vb/vn-erfassung
        txtVOrg(1).Enabled = CDbl(TDS.DEL(modReadParameter.GetDELNumber("ZCAA")).ChangedValue) = 1
        txtVOrg(2).Enabled = CDbl(TDS.DEL(modReadParameter.GetDELNumber("ZCAB")).ChangedValue) = 1
        ' With a file as source, values cannot be written.
        cmdWrite.Enabled = mdiTDSModul.mQuelleDatei.Checked = False

        Select Case sTDSTyp
            Case "MC2", "MCO", "TDS"
                LblZZahl.Visible = False
                TxtZZahl.Visible = False
                FrmVbVn.Visible = False
                frmEnergie.Visible = False
                frmMesswerte.Visible = False
            Case "TC2"
                LblZZahl.Visible = True
                TxtZZahl.Visible = True
                FrmVbVn.Visible = True
                frmMesswerte.Visible = True
                frmEnergie.Visible = False
            Case "KMU-C"

                LblZZahl.Visible = True
                TxtZZahl.Visible = True
                FrmVbVn.Visible = True
                frmMesswerte.Visible = True
                frmEnergie.Visible = True
            Case "KMU-Z", "KMU-P", "KMU-T"
                LblZZahl.Visible = True
                TxtZZahl.Visible = True
                FrmVbVn.Visible = True
                frmMesswerte.Visible = True
                frmEnergie.Visible = False
        End Select

        ' "zjab" chooses which measured values are shown. An empty value means they were not read,
        ' so the frame is hidden and the remaining settings are skipped.
        vSchluesselwort = GetDelValue("zjab")
        Select Case vSchluesselwort
            Case "" ' Felder wurden nicht ausgelesen
                frmMesswerte.Visible = False
                Return
            Case "0"
                setEnabledMC2(False, False, True)
            Case "1"
                setEnabledMC2(True, False, True)
            Case "2"
                setEnabledMC2(False, True, True)
            Case "3"
                setEnabledMC2(True, True, True)
            Case "4"
                setEnabledMC2(False, False, False)
        End Select

    End Sub

    ''' <summary>
    ''' The frame is visible when pressure or temperature is visible. For "4", all three flags are
    ''' False, so the frame, the second vOrg field and its labels are all hidden.
    ''' </summary>
    Private Sub setEnabledMC2(ByVal bDruckvisible As Boolean, ByVal bTempVisible As Boolean, ByVal bE2Visible As Boolean)

        frmMesswerte.Visible = IIf(bDruckvisible, True, bTempVisible)
        tMessDruck.Visible = bDruckvisible
        lblDruck.Visible = bDruckvisible
        lblEinheitDruck.Visible = bDruckvisible
        tMessTemp.Visible = bTempVisible
        lblTemp.Visible = bTempVisible
        lblEinheitTemp.Visible = bTempVisible
        txtVOrg(2).Visible = bE2Visible
        lblE2.Visible = bE2Visible
        lblEinheit(2).Visible = bE2Visible

    End Sub

    ''' <summary>
    ''' The write path reuses StartReadParameter with the "WRITECOMMANDS" set and does not assign
    ''' TDSModul.Formular.
    ''' </summary>
    Private Sub cmdWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWrite.Click

        TDSModul.CommandSet = "WRITECOMMANDS"
        TDSModul.window = "FRMTCVALUES"
        modReadParameter.StartReadParameter(True)

    End Sub

    ''' <summary>
    ''' Setting Text raises TextChanged again, but no unit name is numeric, so the second call
    ''' changes nothing and the chain stops.
    ''' </summary>
    Private Sub lblEinheit_Change(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim instance As Label
        Dim instIndex As String
        instance = CType(sender, Windows.Forms.Label)

        instIndex = instance.Text
        If IsNumeric(instIndex) Then _
          instance.Text = strEinheit(CShort(instIndex))
    End Sub
    ''' <summary>
    ''' Each change passes the control's Tag, its text and the control itself to gCheckFormat.
    ''' </summary>
    Private Sub txtKundennummerVALSARIX_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKundennummerVALSARIX.TextChanged
        gCheckFormat(txtKundennummerVALSARIX.Tag, txtKundennummerVALSARIX.Text, txtKundennummerVALSARIX)
    End Sub

    Private Sub txtKundennummerVVO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKundennummerVVO.TextChanged
        gCheckFormat(txtKundennummerVVO.Tag, txtKundennummerVVO.Text, txtKundennummerVVO)
    End Sub

    Private Sub txtMessort_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMessort.TextChanged
        gCheckFormat(txtMessort.Tag, txtMessort.Text, txtMessort)
    End Sub
    Private Sub txtMessort_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtMessort.Validating
        ' Cancelling keeps the focus in the field until the text holds no disallowed character.
        e.Cancel = Not ValidatetxtMessort((txtMessort.Text))
    End Sub
    ''' <summary>
    ''' The argument is a parenthesised copy, so the field text is not changed. An empty string
    ''' passes. If several characters are disallowed, only the last one found is reported.
    ''' </summary>
    Private Function ValidatetxtMessort(ByRef sTmpString As String) As Boolean
        Dim i As Short
        Dim iAnzahlZeichen As Short
        Dim sInvalid As String

        i = 1
        iAnzahlZeichen = Len(sTmpString)
        sInvalid = ""
        Do While i <= iAnzahlZeichen
            If ParamUtils.UnerlaubtesZeichen(Mid$(sTmpString, i, 1)) Then
                sInvalid = Mid$(sTmpString, i, 1)
            Else
            End If
            i = i + 1
        Loop
        If sInvalid = "" Then
            Return True
        Else
            ' The MsgBox result is only stored and never used.
            Dim dummy As Short = MsgBox("Das Zeichen " & sInvalid & " ist nicht erlaubt!" & vbNewLine & "Bitte geben sie ein anderes Zeichen ein!")
            Return False
        End If

    End Function
    Private Sub txtTarifnummer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTarifnummer.TextChanged
        gCheckFormat(txtTarifnummer.Tag, txtTarifnummer.Text, txtTarifnummer)
    End Sub

    ''' <summary>
    ''' This handler and the two below it never set e.Cancel, so focus moves on whatever
    ''' gCheckFormat finds.
    ''' </summary>
    Private Sub txtVOrg_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim instance As TextBox
        instance = CType(sender, System.Windows.Forms.TextBox)
        gCheckFormat(instance.Tag, instance.Text, instance)
    End Sub
    Private Sub txtZaehlerstand_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim instance As TextBox
        instance = CType(sender, System.Windows.Forms.TextBox)
        gCheckFormat(instance.Tag, instance.Text, instance)
    End Sub

    Private Sub txtEnergie_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim instance As TextBox
        instance = CType(sender, System.Windows.Forms.TextBox)
        gCheckFormat(instance.Tag, instance.Text, instance)
    End Sub
    Private Sub InitControls()

        ' DoubleBuffered takes the value returned by MyHelper.InitThisForm.
        Me.DoubleBuffered = MyHelper.InitThisForm(Me, False)
        ' The new Label at index 0 is a placeholder, so that _lblEinheit_1 is at index 1; the loop
        ' also attaches a handler to it.
        lblEinheit = {New Label(), _lblEinheit_1, _lblEinheit_2, _lblEinheit_3}

        For Each instance As Label In lblEinheit
            AddHandler instance.TextChanged, AddressOf lblEinheit_Change
        Next

        txtVOrg = {New TextBox(), _txtVOrg_1, _txtVOrg_2}
        For Each instance As TextBox In txtVOrg
            AddHandler instance.Validating, AddressOf txtVOrg_Validating
        Next

        txtZaehlerstand = {New TextBox(), _txtZaehlerstand_1, _txtZaehlerstand_2, _txtZaehlerstand_3, _txtZaehlerstand_4, _txtZaehlerstand_5}
        For Each instance As TextBox In txtZaehlerstand
            AddHandler instance.Validating, AddressOf txtZaehlerstand_Validating
        Next

        txtEnergie = {New TextBox(), _txtEnergie_1, _txtEnergie_2}
        For Each instance As TextBox In txtEnergie
            AddHandler instance.Validating, AddressOf txtEnergie_Validating
        Next


    End Sub
    Private Sub frmTCValues_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' AutoSize is turned off first, so the fixed 665 by 610 size is kept and not adjusted to
        ' the content.
        AutoSize = False
        Me.Size = New Size(665, 610)
    End Sub


End Class
