' Edits the K-Korrektur parameters: a combo box picks the calculation method, and the choice
' decides whether the GERG panel, the AGA8 panel or neither is shown. Values are read either from
' the device or from a file, depending on which source is checked in the mdiTDSModul menu.
' FillInValues refreshes the whole form. Before cmdWrite starts a transfer it reformats the four
' GERG fields and checks that the 21 gas components sum to exactly 100 when AGA8 is chosen.
' InitControls must run first, because the component array and its handlers only exist after it.
Imports System.ComponentModel
Imports BraveDor.MyHelper

Partial Friend Class frmK_Korrektur

#Region "Deklarationen"
	''' <summary>
	''' Built in InitControls and Nothing until then. Slot 0 is a new TextBox that is never placed
	''' on the form, so slots 1 to 21 match the designer suffixes. Slot 0 still takes part in
	''' summing and validation.
	''' </summary>
	Private txtGaskomponente() As TextBox
#End Region

#Region "Sonstiges"
   
	''' <summary>
	''' The order of the entries fixes the indices used elsewhere: 0 blank, 1 to 3 GERG, 4 AGA8 and
	''' 5 TRG15. TRG15 is added only for KMU-C. Clearing first keeps repeated FillInValues calls
	''' from adding duplicates.
	''' </summary>
	Private Sub FillCombobox()
        With cboKBerechnung
            .Items.Clear()
            .Items.Add("")
            .Items.Add("GERG-Allgemein")
            .Items.Add("GERG-MKV L-Gas")
            .Items.Add("GERG-MKV H-Gas")
            .Items.Add("AGA8")
            If TDS.Typ = "KMU-C" Then .Items.Add("TRG15")
        End With
        txtKBerechnung.Visible = False
    End Sub

	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		' The form closes only when ResetChangings returns True, so a False result keeps it open.
		If ResetChangings() Then Close()
	End Sub

	''' <summary>
	''' If neither source menu item is checked, the button does nothing.
	''' </summary>
	Public Sub cmdRead_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRead.Click
        If mdiTDSModul.mQuelleTDS.Checked = True Then
            'Lesen aus Gerät
            TDSModul.CommandSet = "READALLCOMMANDS"
            TDSModul.window = "FRMK_KORREKTUR"
            TDSModul.Formular = Me
            StartReadParameter(True)
        ElseIf mdiTDSModul.mQuelleDatei.Checked = True Then
            'Lesen aus Datei
            SaveValues(21)
            FillInValues()
        End If
    End Sub

	''' <summary>
	''' Reformats the four GERG fields, then applies two guards. Only if both pass does
	''' StartReadParameter run, under the WRITECOMMANDS set assigned above.
	''' </summary>
	Private Sub cmdWrite_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdWrite.Click
		TDSModul.CommandSet = "WRITECOMMANDS"
        TDSModul.window = "FRMK_KORREKTUR"
        TDSModul.Formular = Me

        gCheckFormat(txtBrennwert.Tag, txtBrennwert.Text, txtBrennwert)
        gCheckFormat(txtNormDichte.Tag, txtNormDichte.Text, txtNormDichte)
        gCheckFormat(txtCO2Anteil.Tag, txtCO2Anteil.Text, txtCO2Anteil)
        gCheckFormat(txtH2Anteil.Tag, txtH2Anteil.Text, txtH2Anteil)

        ' Index 4 is AGA8. The total is compared as the exact text BerechneSummeGaskomponenten
        ' produces, so a sum of 99.5 shown in red blocks the write.
        If cboKBerechnung.SelectedIndex = 4 And tbGasGesamt.Text <> "100,000000" Then
            MsgBox("Der Gesamtanteil des Gaskomponenten muss 100% betragen!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Fehler in AGA8-Parametern")
            Exit Sub
        End If

        ' If any GERG field shows "Error", nothing is written. The user is warned and the form
        ' closes only if ResetChangings allows it.
        If txtBrennwert.Text = "Error" Or txtNormDichte.Text = "Error" Or txtCO2Anteil.Text = "Error" Or txtH2Anteil.Text = "Error" Then
            MsgBox("Mindestens ein MKV-Parameter wurde in der Ini-Datei nicht gefunden!" & vbNewLine & "Die K-Korrektur-Parameter werden nicht gespeichert!" & vbNewLine & "Bitte kontrollieren Sie die Ini-Datei!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Fehler in MKV-Parametern")
            If ResetChangings() Then Close()
            Exit Sub
        End If

        StartReadParameter(True)
    End Sub

    ''' <summary>
    ''' The gradient spans the whole client rectangle but only the clip area is filled. A partial
    ''' repaint therefore draws its part of the same full-height gradient.
    ''' </summary>
    Private Sub PaintGradient(ByVal sender As Object, ByVal e As PaintEventArgs)
        Dim startgrad As Color = Color.FromArgb(255, 255, 237, 198)
        Dim endgrad As Color = Color.FromArgb(255, 255, 245, 224)
        Dim ctrl As Control = CType(sender, Control)
        ' Create new gradient
        Using gctrl As New Drawing2D.LinearGradientBrush(ctrl.ClientRectangle, startgrad, endgrad, Drawing2D.LinearGradientMode.Vertical)
            ' fill the background
            e.Graphics.FillRectangle(gctrl, e.ClipRectangle)
        End Using
    End Sub

	''' <summary>
	''' Write is enabled only when the device is the source. The total is recomputed because
	''' filled-in component values change it.
	''' </summary>
	Public Sub FillInValues()
		FillCombobox()
        gFillInFormular(Me)
        cmdWrite.Enabled = mdiTDSModul.mQuelleTDS.Checked
        BerechneSummeGaskomponenten()
    End Sub

#End Region

#Region "Validating-Routinen"

    ''' <summary>
    ''' Cancel is saved and then restored around gCheckFormat, so validation never blocks focus from
    ''' leaving, whatever the check does. The three handlers below follow the same pattern.
    ''' </summary>
    Private Sub txtBrennwert_Validating(ByVal eventSender As Object, ByVal eventArgs As CancelEventArgs) Handles txtBrennwert.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        gCheckFormat(txtBrennwert.Tag, txtBrennwert.Text, txtBrennwert)
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub txtNormDichte_Validating(sender As Object, e As CancelEventArgs) Handles txtNormDichte.Validating
        Dim Cancel As Boolean = e.Cancel
        gCheckFormat(txtNormDichte.Tag, txtNormDichte.Text, txtNormDichte)
        e.Cancel = Cancel
    End Sub

    Private Sub txtCO2Anteil_Validating(sender As Object, e As CancelEventArgs) Handles txtCO2Anteil.Validating
        Dim Cancel As Boolean = e.Cancel
        gCheckFormat(txtCO2Anteil.Tag, txtCO2Anteil.Text, txtCO2Anteil)
        e.Cancel = Cancel
    End Sub

    Private Sub txtH2Anteil_Validating(sender As Object, e As CancelEventArgs) Handles txtH2Anteil.Validating
        Dim Cancel As Boolean = e.Cancel
        gCheckFormat(txtH2Anteil.Tag, txtH2Anteil.Text, txtH2Anteil)
        e.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Shared by all 22 component boxes through AddHandler. An empty box becomes "0.000000", and a
    ''' whole number such as "5" becomes "5.000000" before formatting. The total is recomputed after
    ''' every edit.
    ''' </summary>
    Private Sub txtGaskomponente_Validating(ByVal sender As Object, ByVal e As CancelEventArgs)
        Dim Cancel As Boolean = e.Cancel
        Dim txt As TextBox = DirectCast(sender, TextBox)
        If txt.Text = "" Then
            txt.Text = "0.000000"
        Else
            If (InStr(1, txt.Text, ",") = 0 And InStr(1, txt.Text, ".") = 0) Then txt.Text = txt.Text + ".000000"
        End If
        gCheckFormat(txt.Tag, txt.Text, txt)
        e.Cancel = Cancel
        BerechneSummeGaskomponenten()
    End Sub

    Private Sub BerechneSummeGaskomponenten()
        Dim gesamt As Double = 0
        For Each txt As TextBox In txtGaskomponente
            ' Blank boxes are set to zero so Double.Parse never sees an empty string.
            If txt.Text = "" Then txt.Text = "0.000000"
            ' The running total is rounded to 6 places after each addition so that binary noise
            ' cannot break the exact match with 100. For example, 85.5 + 14.5 gives 100.000000.
            gesamt = Math.Round(gesamt + Double.Parse(ConvertDecimalSeparator(txt.Text)), 6)
        Next
        ' The format gives at least two integer digits and six decimals in the current culture.
        ' For example, 5.25 becomes "05,250000" and 100 becomes "100,000000" with a comma
        ' separator.
        tbGasGesamt.Text = String.Format("{0:00.000000}", gesamt)
        ' This is the same exact text test as the write guard, so green means AGA8 values can be
        ' written.
        If tbGasGesamt.Text = "100,000000" Then
            tbGasGesamt.ForeColor = Color.Green
        Else
            tbGasGesamt.ForeColor = Color.Red
        End If
    End Sub
#End Region
    
    ''' <summary>
    ''' The form size is fixed at 580 by 385. The Validating handler is attached to every array
    ''' element, including the hidden slot 0.
    ''' </summary>
    Private Sub InitControls()
        DoubleBuffered = InitThisForm(Me, False)
        Size = New Size(580, 385)
        txtGaskomponente = New TextBox() {New TextBox(), _txtGaskomponente_1, _txtGaskomponente_2, _txtGaskomponente_3, _txtGaskomponente_4, _txtGaskomponente_5, _txtGaskomponente_6, _txtGaskomponente_7, _txtGaskomponente_8, _txtGaskomponente_9, _txtGaskomponente_10, _txtGaskomponente_11, _txtGaskomponente_12, _txtGaskomponente_13, _txtGaskomponente_14, _txtGaskomponente_15, _txtGaskomponente_16, _txtGaskomponente_17, _txtGaskomponente_18, _txtGaskomponente_19, _txtGaskomponente_20, _txtGaskomponente_21}
        For Each txt As TextBox In txtGaskomponente
            AddHandler txt.Validating, AddressOf txtGaskomponente_Validating
        Next
    End Sub

    Private Sub cboKBerechnung_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles cboKBerechnung.Validating
        If cboKBerechnung.SelectedIndex = 0 Then
            ' The blank entry is replaced by the index that GetDelValue("ZJAC") returns.
            cboKBerechnung.SelectedIndex = CShort(GetDelValue("ZJAC"))
        End If
        gCheckFormat(cboKBerechnung.Tag, CStr(cboKBerechnung.SelectedIndex), cboKBerechnung)
    End Sub

    ''' <summary>
    ''' For index -1 or 0, the panels follow the GetDelValue("ZJAC") index but the combo selection
    ''' stays unchanged. Case 1 makes the GERG fields editable. Cases 2 and 3 load fixed L-Gas or
    ''' H-Gas values from TDSModul and lock the fields. An index outside 1 to 5 changes nothing.
    ''' </summary>
    Private Sub cboKBerechnung_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboKBerechnung.SelectedIndexChanged
        Dim selIndex As Integer
        If (cboKBerechnung.SelectedIndex = -1 Or cboKBerechnung.SelectedIndex = 0) Then
            selIndex = CShort(GetDelValue("ZJAC"))
        Else
            gCheckFormat(cboKBerechnung.Tag, CStr(cboKBerechnung.SelectedIndex), cboKBerechnung)
            selIndex = cboKBerechnung.SelectedIndex
        End If
        Select Case selIndex
            Case 1
                pnlAGA8.Visible = False
                pnlGERG.Visible = True
                lblAGA8_Erweitert.Visible = False
                gFillInFormular(Me)
                enableGERGParameter(True)
            Case 2
                pnlAGA8.Visible = False
                pnlGERG.Visible = True
                lblAGA8_Erweitert.Visible = False
                Try
                    txtBrennwert.Text = TDSModul.LGAS_HON
                    txtNormDichte.Text = TDSModul.LGAS_Rho
                    txtCO2Anteil.Text = TDSModul.LGAS_CO2
                    txtH2Anteil.Text = TDSModul.LGAS_H2
                    If txtBrennwert.Text = "Error" Or txtNormDichte.Text = "Error" Or txtCO2Anteil.Text = "Error" Or txtH2Anteil.Text = "Error" Then MsgBox("Mindestens ein MKV-Parameter wurde in der Ini-Datei nicht gefunden!" & vbNewLine & "Bitte kontrollieren Sie die Ini-Datei!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Fehler in MKV-Parametern")
                    enableGERGParameter(False)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Fehler in K-Korrektur-Parametern")
                End Try
            Case 3
                pnlAGA8.Visible = False
                pnlGERG.Visible = True
                lblAGA8_Erweitert.Visible = False
                Try
                    txtBrennwert.Text = TDSModul.HGAS_HON
                    txtNormDichte.Text = TDSModul.HGAS_Rho
                    txtCO2Anteil.Text = TDSModul.HGAS_CO2
                    txtH2Anteil.Text = TDSModul.HGAS_H2
                    If txtBrennwert.Text = "Error" Or txtNormDichte.Text = "Error" Or txtCO2Anteil.Text = "Error" Or txtH2Anteil.Text = "Error" Then MsgBox("Mindestens ein MKV-Parameter wurde in der Ini-Datei nicht gefunden!" & vbNewLine & "Bitte kontrollieren Sie die Ini-Datei!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Fehler in MKV-Parametern")
                    enableGERGParameter(False)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Fehler in K-Korrektur-Parametern")
                End Try
            Case 4
                pnlAGA8.Visible = True
                pnlGERG.Visible = False
                ' This is a string comparison, so "V07.10" is greater than "V07.00". When neither
                ' condition holds, lblAGA8_Erweitert keeps its previous visibility.
                If TDS.Firmware > "V07.00" Or FWVersion > 7 Then
                    If GetDelValue("zjiv") = 1 Then
                        lblAGA8_Erweitert.Visible = True
                    Else
                        lblAGA8_Erweitert.Visible = False
                    End If
                End If
            Case 5
                pnlGERG.Visible = False
                pnlAGA8.Visible = False
                lblAGA8_Erweitert.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' The four GERG fields are always enabled or disabled together.
    ''' </summary>
    Private Sub enableGERGParameter(ByVal bEnable As Boolean)
        txtBrennwert.Enabled = bEnable
        txtNormDichte.Enabled = bEnable
        txtCO2Anteil.Enabled = bEnable
        txtH2Anteil.Enabled = bEnable
    End Sub

End Class
