' Dialog that lists the special commands of one CommandType from TDS.W2Command, shows the chosen
' one's description and optional extra parameter, and starts it after a password check. Each combo
' item carries its entry's lNummer as item data, and the selection handler, GetW2Index and the
' text check all find the W2Command entry again by matching that number. Command1_Click writes the
' parameter text into that entry, then sets TDSModul globals and calls StartReadParameter.
' FillInSondercommand copies TDS.sString into the status box.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports Microsoft.VisualBasic.Compatibility

Friend Class frmSonderCommand
	Inherits System.Windows.Forms.Form
    Public HelpContextID As Short = - 1
    ''' <summary>
    ''' Read by FillInFormular during Load, so the caller must set it before the form is shown; only
    ''' entries whose sCommandType equals it are listed.
    ''' </summary>
    Public CommandType As String
    ''' <summary>
    ''' Caches the last accepted password so Command1_Click only opens frmPW when the cache differs
    ''' from TDSModul.Password.
    ''' </summary>
    Private SonderPassword As String

    Private Sub frmSonderCommand_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        DoubleBuffered = MyHelper.InitThisForm(Me, False)
        FillInFormular()
        ' Cleared on every load, so the cache lasts only for this showing of the form.
        SonderPassword = ""
        Size = New System.Drawing.Size(590, 485)
    End Sub

    ''' <summary>
    ''' The &amp; in each caption marks the keyboard mnemonic letter.
    ''' </summary>
    Private Sub chkSC_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSC.CheckStateChanged
        If chkSC.CheckState = System.Windows.Forms.CheckState.Checked Then
            chkSC.Text = "Zusatzparameter &deaktivieren"
            txtZusatz.ReadOnly = False
            txtZusatz.BackColor = System.Drawing.Color.White
            txtZusatz.Enabled = True
        Else
            chkSC.Text = "Zusatzparameter &aktivieren"
            txtZusatz.ReadOnly = True
            txtZusatz.BackColor = System.Drawing.Color.LightGray
            txtZusatz.Enabled = False
        End If
    End Sub
	
	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		Me.Close()
	End Sub
	
	Private Sub comboSonderCommand_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles comboSonderCommand.SelectedIndexChanged
		
		Dim i As Short
        For i = 0 To UBound(TDS.W2Command)
            ' Linear search by lNummer; the first matching entry fills the panels and ends the
            ' loop.
            If TDS.W2Command(i).lNummer = VB6.GetItemData(comboSonderCommand, comboSonderCommand.SelectedIndex) Then
                txtBeschreibungLang.Text = TDS.W2Command(i).sBeschreibungLang
                ' A non-empty sEichschalter only changes the hint text here; the actual right
                ' check happens in Command1_Click through gGetW2Right.
                If TDS.W2Command(i).sEichschalter <> "" Then
                    txtRechte.Text = "Sie müssen in den Eichmodus wechseln um diesen Sonderbefehl ausführen zu können!"
                Else
                    txtRechte.Text = ""
                End If
                If TDS.W2Command(i).sParameterzusatz <> "" Then
                    frameZusatzparameter.Visible = True
                    lblZusatz.Text = TDS.W2Command(i).sParameterzusatz
                    ' Setting this text raises txtZusatz_TextChanged, so the stored value is
                    ' format-checked straight away.
                    txtZusatz.Text = TDS.W2Command(i).sValue
                Else
                    frameZusatzparameter.Visible = False
                    lblZusatz.Text = ""
                    txtZusatz.Text = ""
                End If
                Exit For
            End If
        Next i
	End Sub
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        ' STATUS löschen
        txtStatus.Text = ""

        ' If the cache already matches, sPWSC keeps its earlier value and the checks below reuse
        ' it without prompting.
        If SonderPassword <> TDSModul.Password Then
            sPWSC = ""
            frmPW.ShowDialog()
            SonderPassword = sPWSC
        End If

        Dim Answer As Short
        ' frmPW is expected to leave the word ABBRECHEN in sPWSC when the entry is cancelled,
        ' which is told apart from a wrong password.
        If sPWSC = "ABBRECHEN" Then
            ' Passworteingabe abgebrochen
            Answer = MsgBox("Ausführung des Sonderbefehls abgebrochen!", MsgBoxStyle.Information, "Sonderbefehl abgebrochen!")
            txtStatus.Text = "Ausführung des Sonderbefehls '" & comboSonderCommand.Text & "' abgebrochen!"
        ElseIf sPWSC <> TDSModul.Password Then
            ' Passwort falsch
            Answer = MsgBox("Das Passwort ist falsch! Sonderbefehl wird nicht ausgeführt!", MsgBoxStyle.Exclamation, "Fehler bei Passworteingabe!")
            txtStatus.Text = "Sonderbefehl '" & comboSonderCommand.Text & "' wurde nicht ausgeführt, da die Passworteingabe falsch war!"
        Else
            ' W2Index is stored as a string and used as an array index below, which relies on the
            ' implicit conversion that Option Strict Off permits.
            TDSModul.W2Index = CStr(GetW2Index())

            ' The entry takes whatever is in txtZusatz, even when the parameter frame is hidden
            ' and the box holds an empty string.
            TDS.W2Command(TDSModul.W2Index).sValue = txtZusatz.Text

            If gGetW2Right(TDSModul.W2Index) = False Then
                Answer = MsgBox("Betätigen Sie den Eichtaster. Drücken Sie anschließend die Taste 'OK'!", MsgBoxStyle.OkCancel + MsgBoxStyle.Information)
                ' A value of 1 is the OK result of MsgBox.
                If Answer = 1 Then
                    ' These globals are assigned before StartReadParameter runs so they are in
                    ' place when it does, in the same order in both branches.
                    TDSModul.CommandSet = "SONDERCOMMAND"
                    TDSModul.window = "FRMSONDERCOMMAND"
                    TDSModul.Formular = Me
                    StartReadParameter(True)
                Else 'Answer = vbCancel
                    Answer = MsgBox("Ausführung des Sonderbefehls abgebrochen!", MsgBoxStyle.Information)
                    txtStatus.Text = "Ausführung des Sonderbefehls '" & comboSonderCommand.Text & "' abgebrochen!"
                End If
            Else
                TDSModul.CommandSet = "SONDERCOMMAND"
                TDSModul.window = "FRMSONDERCOMMAND"
                TDSModul.Formular = Me
                StartReadParameter(True)
            End If
        End If
    End Sub

    Sub FillInFormular()

        Dim i As Short
        comboSonderCommand.Items.Clear()
        For i = 0 To UBound(TDS.W2Command)
            If TDS.W2Command(i).sCommandType = CommandType Then
                comboSonderCommand.Items.Add(New VB6.ListBoxItem(TDS.W2Command(i).sBeschreibungKurz, TDS.W2Command(i).lNummer))
            End If
        Next i

        'Alle Items des ComboFelds durchsuchen und den SelectedIndex wählen
        For i = 0 To (comboSonderCommand.Items.Count - 1)
            '21=E8 = Tarifschaltwerk freischalten
            If VB6.GetItemData(comboSonderCommand, i) = 21 Then
                ' Setting SelectedIndex raises SelectedIndexChanged, which fills the description,
                ' rights and parameter fields.
                comboSonderCommand.SelectedIndex = i  'aktuell ausgewählten Eintrag aktualisieren
                Exit Sub
            End If
        Next i
        'Ist kein Item vorhanden, so item(0) auswählen
        If comboSonderCommand.Items.Count > 0 Then comboSonderCommand.SelectedIndex = 0
    End Sub

    Sub FillInSondercommand()
        txtStatus.Text = TDS.sString
    End Sub
    ''' <summary>
    ''' Uses the same lNummer match as the selection handler and returns the array position of the
    ''' first hit.
    ''' </summary>
    Function GetW2Index() As Short
        Dim i As Short
        For i = 0 To UBound(TDS.W2Command)
            If TDS.W2Command(i).lNummer = VB6.GetItemData(comboSonderCommand, comboSonderCommand.SelectedIndex) Then
                GetW2Index = i
                Exit For
            End If
        Next i
    End Function

    Private Sub txtZusatz_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtZusatz.TextChanged
        ' Also runs when code sets txtZusatz.Text, not only when the user types.
        gCheckFormatW2(GetW2Index(), txtZusatz.Text, txtZusatz)
    End Sub
End Class
