' Shows a parameter form whose values come either from a connected TDS device or from a file,
' depending on which of the two source menu items on mdiTDSModul is checked. Reading from the
' device sets a command set and this form on TDSModul and then calls StartReadParameter. Reading
' from a file calls SaveValues(21) and fills the form directly. After a file fill, SetEnabled
' decides which field groups are visible from the device or parameter-set type and the DEL value
' for zjab, and it enables writing only when the file source is not selected. Each text box with a
' Validating handler passes its own Tag and text to gCheckFormat.
Option Strict Off
Option Explicit On

Imports ES_Reporting

Friend Class frmConvertPar
    Inherits System.Windows.Forms.Form
    '---------------------------------------------------------------------------------
    ' Rev.Hist.: 24.07.2020 ModulSelektion: Formular erweitert um H0,N
    '---------------------------------------------------------------------------------
    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' MDI Formulare müssen DoubleBuffered sein.
        DoubleBuffered = MyHelper.InitThisForm(Me, False)
        Me.Size = New System.Drawing.Size(607, 385)
    End Sub

    ''' <summary>
    ''' The form stays open unless ResetChangings returns True.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click

        If ResetChangings() = True Then Me.Close()
    End Sub


    ''' <summary>
    ''' Nothing happens if neither source item is checked. For the device source, the command set,
    ''' window name and form reference are all placed on TDSModul before StartReadParameter is
    ''' called, because that call receives no other information about this form.
    ''' </summary>
    Public Sub cmdRead_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRead.Click

        If mdiTDSModul.mQuelleTDS.Checked Then
            TDSModul.CommandSet = "READALLCOMMANDS"
            TDSModul.window = "FRMCONVERTPAR"

            TDSModul.Formular = Me

            StartReadParameter(True)
        ElseIf mdiTDSModul.mQuelleDatei.Checked Then
            ' The file path runs synchronously: SaveValues(21) comes first, then FillInValues
            ' refreshes the controls and their visibility.
            SaveValues(21)
            FillInValues()
        End If

    End Sub


    ''' <summary>
    ''' Visibility is recomputed after every fill so that it matches the data just loaded.
    ''' </summary>
    Sub FillInValues()


        gFillInFormular(Me)
        SetEnabled()
    End Sub
    Public Sub SetEnabled()
        Dim bDruckTempVisible As Boolean
        Dim TempDelValue As String

        TempDelValue = GetDelValue("zjab")

        ' bDruckTempVisible stays False when neither source is checked. Otherwise it is False only
        ' for type MCO, which is taken from TDS.Typ for the device and from TDS.TypParameterSatz
        ' for a file.
        If mdiTDSModul.mQuelleTDS.Checked Then
            If TDS.Typ = "MCO" Then
                bDruckTempVisible = False
            Else
                bDruckTempVisible = True
            End If
        ElseIf mdiTDSModul.mQuelleDatei.Checked Then
            If TDS.TypParameterSatz = "MCO" Then
                bDruckTempVisible = False
            Else
                bDruckTempVisible = True
            End If
        End If

        Dim ctlViews As System.Collections.Generic.List(Of System.Windows.Forms.Control) = New System.Collections.Generic.List(Of Control)

        Dim ctrl As Control

        Call MyHelper.FindAllControls(ctlViews, Me)

        ' A control is changed only when GetDELNumber of the first four Tag characters is positive
        ' and the fourth character is not "A". For example, a tag starting "xyzA" is left alone
        ' whatever its number.
        For Each ctrl In ctlViews
            ' auf para das bedienteil oder als für alle denkbare druck opts sichtbar oder unsichtbar

            If GetDELNumber(Strings.Left(ctrl.Tag, 4)) > 0 And Mid(ctrl.Tag, 4, 1) <> "A" Then ctrl.Visible = bDruckTempVisible

        Next
        ' Only the first three characters of TDS.Typ are compared, so any type beginning with TC2,
        ' KMU or MC2 matches. Other types leave these groups as they were.
        Select Case Mid(TDS.Typ, 1, 3)

            Case "TC2"

                Me.frmDruckPara.Visible = 0
                Me.grpUmwertung.Visible = True


            Case "KMU"
                Me.grpUmwertung.Visible = True


            Case "MC2"
                Me.grpUmwertung.Visible = False

        End Select

        ' The zjab value overrides the type-based choices above. 0 hides frmDruckPara and
        ' grpTempPara, 1 shows only frmDruckPara, 2 shows only grpTempPara, 3 shows both, and 4
        ' also hides grpUmwertung. An empty value or any other value changes nothing.
        If TempDelValue <> "" Then
            Select Case TempDelValue
                Case "0"
                    Me.frmDruckPara.Visible = False
                    Me.grpTempPara.Visible = False
                    ' keine Zeile erforderlich, nichts einblenden
                Case "1"
                    Me.frmDruckPara.Visible = True
                    ' nur keine TempZeile erforderlich, druckzeile einblenden
                    Me.grpTempPara.Visible = False
                Case "2"
                    Me.frmDruckPara.Visible = False
                    Me.grpTempPara.Visible = True
                Case "3"
                    Me.frmDruckPara.Visible = True
                    ' temp Zeile erforderlich, druckzeile einblenden
                    Me.grpTempPara.Visible = True
                Case "4"
                    Me.frmDruckPara.Visible = False
                    Me.grpTempPara.Visible = False
                    Me.grpUmwertung.Visible = False


            End Select

        End If
        ' Writing is enabled only when the file source is not checked.
        cmdWrite.Enabled = Not mdiTDSModul.mQuelleDatei.Checked


    End Sub
    ''' <summary>
    ''' Uses the same StartReadParameter entry as reading and differs only by the WRITECOMMANDS
    ''' command set. TDSModul.Formular is left unchanged here.
    ''' </summary>
    Private Sub cmdWrite_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdWrite.Click
        TDSModul.CommandSet = "WRITECOMMANDS"

        'Setze CommandSet

        TDSModul.window = "FRMCONVERTPAR"
        StartReadParameter(True)

    End Sub



    ''' <summary>
    ''' This handler is attached to txtKErsatz despite its name. Cancel is read and written back
    ''' unchanged, so the handler itself never blocks leaving the field, and any reaction to a bad
    ''' format happens inside gCheckFormat.
    ''' </summary>
    Private Sub txtKZahl_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtKErsatz.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        gCheckFormat(txtKErsatz.Tag, txtKErsatz.Text, txtKErsatz)
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub txtTErsatz_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtTErsatz.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        gCheckFormat(txtTErsatz.Tag, txtTErsatz.Text, txtTErsatz)
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub txtPErsatz_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtPErsatz.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        gCheckFormat(txtPErsatz.Tag, txtPErsatz.Text, txtPErsatz)
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub txtTSensID_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtTSensID.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        gCheckFormat(txtTSensID.Tag, txtTSensID.Text, txtTSensID)
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub txtDrucksensorID_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtDrucksensorID.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        gCheckFormat(txtDrucksensorID.Tag, txtDrucksensorID.Text, txtDrucksensorID)
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub txtTMin_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtTMin.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        gCheckFormat(txtTMin.Tag, txtTMin.Text, txtTMin)
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub txtPMin_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtPMin.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        gCheckFormat(txtPMin.Tag, txtPMin.Text, txtPMin)
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub txtTMax_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtTMax.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        gCheckFormat(txtTMax.Tag, txtTMax.Text, txtTMax)
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub txtPMax_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtPMax.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        gCheckFormat(txtPMax.Tag, txtPMax.Text, txtPMax)
        eventArgs.Cancel = Cancel
    End Sub
    Private Sub txtTNorm_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtTNorm.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        gCheckFormat(txtTNorm.Tag, txtTNorm.Text, txtTNorm)
        eventArgs.Cancel = Cancel
    End Sub
    Private Sub txtPNorm_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtPNorm.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        gCheckFormat(txtPNorm.Tag, txtPNorm.Text, txtPNorm)
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Follows the same pattern for txtHoNErsatz: the field's own Tag and text go to gCheckFormat,
    ''' and Cancel is left as it was.
    ''' </summary>
    Private Sub txtHoNErsatz_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtHoNErsatz.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        gCheckFormat(txtHoNErsatz.Tag, txtHoNErsatz.Text, txtHoNErsatz)
        eventArgs.Cancel = Cancel
    End Sub
End Class
