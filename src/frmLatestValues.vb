' Shows the latest counter values and their settings, read either from the device or from a file,
' and writes them back. cmdRead sets the TDSModul command fields and starts the read, or loads
' from file and calls FillInValuesLatestValues directly. That method fills the controls, sets
' their visibility and packs the four Eichpflicht checkboxes into a hex key. InitControls builds
' the control arrays, which the fill and reset code index from 1 to 4, so it must run before them.
Imports VB = Microsoft.VisualBasic
Imports System.ComponentModel
Imports BraveDor.MyHelper

Friend Class frmLatestValues
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Unit names indexed by the numeric code shown in a unit label, from 0 to 8.
    ''' </summary>
    Dim strEinheit(8) As String

    Dim lblEinheit() As Label
    Dim lblKanalNr() As Label
    Dim lblMesspunkt() As Label
    Dim txtZaehlerstand() As TextBox
    Dim ckbEichpflicht() As CheckBox


    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        If ResetChangings() Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Clears the four counters only after the user confirms, runs each one through the format
    ''' check, then sends the values with the normal write.
    ''' </summary>
    Private Sub cmdCntReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCntReset.Click
        If MsgBox("Wollen Sie wirklich alle Zähler auf 0 setzen?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            For lFor As Short = 1 To 4
                txtZaehlerstand(lFor).Text = "000000000"
                txtZaehlerstand_Validating(txtZaehlerstand(lFor), New System.ComponentModel.CancelEventArgs(True))
            Next
            cmdWrite_Click(cmdWrite, New System.EventArgs)
        End If
    End Sub

    Public Sub cmdRead_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRead.Click
        If mdiTDSModul.mQuelleTDS.Checked Then
            TDSModul.CommandSet = "READALLCOMMANDS"
            TDSModul.window = "FRMLATESTVALUES"
            TDSModul.Formular = Me
            StartReadParameter(True)
        ElseIf mdiTDSModul.mQuelleDatei.Checked Then
            ' The file source skips the device and fills the form straight from the saved
            ' parameter set.
            SaveValues(21)
            FillInValuesLatestValues()
        End If
    End Sub

    Public Sub FillInValuesLatestValues()

        strEinheit(0) = "m3"
        strEinheit(1) = "m3b"
        strEinheit(2) = "m3n"
        strEinheit(3) = "kWh"
        strEinheit(4) = "MWh"
        strEinheit(5) = "imp"
        strEinheit(6) = "MJ"
        strEinheit(7) = "Mh"
        strEinheit(8) = "dm3"

        Dim iIndex As Short
        Dim icAkt As Short

        ' Fills the controls first, so the checkbox states read below are current.
        gFillInFormular(Me)

        SetEnabled()

        '--- Bit-Codes in die Schlüsselkennzahl packen
        icAkt = 0
        ' Each checked box adds its bit, with box 1 as bit 0. Boxes 1 and 3 checked give 1 + 4 =
        ' 5, Hex gives "5", and the padding and right-cut make "0005".
        For iIndex = 1 To 4
            icAkt = icAkt + ckbEichpflicht(iIndex).CheckState * (2 ^ (iIndex - 1))
        Next
        txtSchluesselwort.Text = VB.Right("0000" & Hex(icAkt), 4)

        ' The boxes are display only here; the key field carries their value.
        For Each ckb As System.Windows.Forms.CheckBox In ckbEichpflicht
            ckb.Enabled = False
        Next

        SetVisible()

    End Sub

    Public Sub SetEnabled()
        Dim boVisible As Boolean
        Dim iIndex As Integer

        ' MCO devices hide the tagged controls. The device type is used for the TDS source and the
        ' parameter-set type for the file source. If neither source is checked, boVisible stays
        ' False.
        If mdiTDSModul.mQuelleTDS.Checked Then
            If TDS.Typ = "MCO" Then
                boVisible = False
            Else
                boVisible = True
            End If
        ElseIf mdiTDSModul.mQuelleDatei.Checked Then
            If TDS.TypParameterSatz = "MCO" Then
                boVisible = False
            Else
                boVisible = True
            End If
        End If

        Dim mList As New List(Of Control)
        Dim mCon As Control

        FindAllControls(mList, Me)

        ' Only controls whose Tag starts with a positive DEL number, and whose fourth Tag
        ' character is not "A", follow boVisible.
        For Each mCon In mList
            iIndex = GetDELNumber(VB.Left(mCon.Tag, 4))
            If iIndex > 0 And Mid(mCon.Tag, 4, 1) <> "A" Then
                mCon.Visible = boVisible
            End If
        Next
        ' Writing and resetting make sense only with a live device, so both buttons are off for
        ' the file source.
        cmdWrite.Enabled = Not mdiTDSModul.mQuelleDatei.Checked
        cmdCntReset.Enabled = Not mdiTDSModul.mQuelleDatei.Checked
    End Sub


    Private Sub cmdWrite_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdWrite.Click

        ' Uses the same start routine as reading, switched to the write command set.
        TDSModul.CommandSet = "WRITECOMMANDS"
        TDSModul.window = "FRMLATESTVALUES"

        StartReadParameter(True)

    End Sub

    Private Sub SetVisible()

        Dim boVisible As Boolean

        ' KM2 hides the customer, tariff and key fields. The type is read from the source in use,
        ' as in SetEnabled.
        If mdiTDSModul.mQuelleDatei.Checked Then
            boVisible = TDS.TypParameterSatz <> "KM2"
        Else
            boVisible = TDS.Typ <> "KM2"
        End If

        txtKundennummerVVO.Visible = boVisible
        txtTarifnummer.Visible = boVisible
        txtTarifnummer.Visible = boVisible
        txtSchluesselwort.Visible = boVisible
        lblVVMesstellenbezeichnung.Visible = boVisible
        lblVVTarifnummer.Visible = boVisible
        Label1.Visible = boVisible
        Frame1.Visible = boVisible

        ' These panels depend only on isTDS(), not on the device type.
        Panel8.Visible = isTDS()
        Panel9.Visible = isTDS()
        Panel10.Visible = isTDS()

    End Sub

    Private Sub lblEinheit_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _lblEinheit_4.TextChanged, _lblEinheit_3.TextChanged, _lblEinheit_2.TextChanged, _lblEinheit_1.TextChanged
        Dim label As System.Windows.Forms.Label
        Dim strText As String

        label = eventSender
        strText = label.Text
        ' Turns a numeric unit code into its name, for example "3" becomes "kWh". Once replaced,
        ' the text is no longer numeric, so the second TextChanged this causes leaves it alone.
        If IsNumeric(strText) Then
            label.Text = strEinheit(CShort(strText))
        End If
    End Sub

    Private Sub txtKundennummerVALSARIX_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKundennummerVALSARIX.TextChanged
        gCheckFormat((txtKundennummerVALSARIX.Tag), txtKundennummerVALSARIX.Text, txtKundennummerVALSARIX)
    End Sub

    Private Sub txtKundennummerVVO_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKundennummerVVO.TextChanged
        gCheckFormat((txtKundennummerVVO.Tag), txtKundennummerVVO.Text, txtKundennummerVVO)
    End Sub

    Private Sub txtMessort_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMessort.TextChanged
        gCheckFormat((txtMessort.Tag), txtMessort.Text, txtMessort)
    End Sub

    Private Sub txtTarifnummer_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTarifnummer.TextChanged
        gCheckFormat((txtTarifnummer.Tag), txtTarifnummer.Text, txtTarifnummer)
    End Sub

    Private Sub txtZaehlerstand_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs)
        ' Passes the incoming Cancel value through unchanged, so the reset's True stays True after
        ' the format check.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim sender As System.Windows.Forms.TextBox = eventSender

        gCheckFormat(sender.Tag, sender.Text, sender)
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub InitControls()
        Me.DoubleBuffered = InitThisForm(Me, False)

        lblEinheit = New Label() {_lblEinheit_0, _lblEinheit_1, _lblEinheit_2, _lblEinheit_3, _lblEinheit_4}
        lblKanalNr = New Label() {_lblKanalNr_0, _lblKanalNr_1, _lblKanalNr_2, _lblKanalNr_3, _lblKanalNr_4}
        lblMesspunkt = New Label() {_lblMesspunkt_0, _lblMesspunkt_1, _lblMesspunkt_2, _lblMesspunkt_3, _lblMesspunkt_4}

        ' Slot 0 is an unplaced dummy, so the real counters sit at indexes 1 to 4 like their
        ' names.
        txtZaehlerstand = New TextBox() {New TextBox(), _txtZaehlerstand_1, _txtZaehlerstand_2, _txtZaehlerstand_3, _txtZaehlerstand_4}

        For Each txt As TextBox In txtZaehlerstand
            AddHandler txt.Validating, AddressOf Me.txtZaehlerstand_Validating
        Next


        ' Same dummy slot 0 as the counters, so bit positions in the key line up with box numbers
        ' 1 to 4.
        ckbEichpflicht = New CheckBox() {New CheckBox(), _ckbEichpflicht_1, _ckbEichpflicht_2, _ckbEichpflicht_3, _ckbEichpflicht_4}


    End Sub

    Private Sub frmLatestValues_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Sets a fixed window size on every load.
        Me.Size = New System.Drawing.Size(565, 470)

    End Sub
End Class
