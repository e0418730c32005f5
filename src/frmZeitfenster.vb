' Edits the "zbaj" parameter string, which holds a three-digit duration or mode code (ddd), a
' three-digit day bitmask (sss) and a six-digit day-of-month, hour and minute tail (tthhmm). Load
' splits the current value into these fields and shows them in the mode, weekday, reading-day and
' time controls. The change handlers enable or limit controls according to the selected mode. OK
' checks the input, rebuilds the string from the controls and writes it back. The mode combo index
' is the shared state every handler reads.
Option Strict Off
Option Explicit On

Imports ES_Reporting.modMain
Imports VB = Microsoft.VisualBasic

Friend Class frmZeitfenster
    Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Loop counter used by both Load and OK.
    ''' </summary>
    Private mint As Short
    Private mZeitfenster As String
    ''' <summary>
    ''' The three segments of the parameter string, filled by Load and rebuilt by OK.
    ''' </summary>
    Private mddd, msss, mtthhmm As String
	
	''' <summary>
	''' Seven weekday checkboxes; index n stands for bit n of the sss mask. InitControls builds the
	''' array, and Load indexes it.
	''' </summary>
	Private chkTag() As System.Windows.Forms.CheckBox

    Private Sub cboModus_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim intIndex As Short

        ' Reset to 254 first so that leaving hourly mode lifts the 60 cap. A NumericUpDown also
        ' clamps its Value when Maximum drops below it.
        udDauer.Maximum = 254

        ' Index 2 is the weekly window: days, reading day, start hour, start minute and duration
        ' can all be edited.
        If cboModus.SelectedIndex = 2 Then

            For intIndex = 0 To 6
                chkTag(intIndex).Enabled = True
            Next intIndex

            cboAuslesetag.Enabled = True
            udZeitfensterHH.Enabled = True
            Label7.Enabled = True
            udZeitfensterMIN.Enabled = True
            Label8.Enabled = True
            udDauer.Enabled = True
            Label6.Enabled = True

        ElseIf cboModus.SelectedIndex = 3 Then
            For intIndex = 0 To 6
                chkTag(intIndex).CheckState = System.Windows.Forms.CheckState.Unchecked
                chkTag(intIndex).Enabled = False
            Next intIndex

            cboAuslesetag.SelectedIndex = 0
            cboAuslesetag.Enabled = False
            udZeitfensterHH.Enabled = False
            Label7.Enabled = False
            udZeitfensterMIN.Enabled = True
            Label8.Enabled = True
            udDauer.Enabled = True
            Label6.Enabled = True

            udDauer.Maximum = 60
        Else
            For intIndex = 0 To 6
                chkTag(intIndex).Enabled = False
            Next intIndex

            cboAuslesetag.Enabled = False
            udZeitfensterHH.Enabled = False
            Label7.Enabled = False
            udZeitfensterMIN.Enabled = False
            Label8.Enabled = False
            udDauer.Enabled = False
            Label6.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' If at least one weekday is unchecked, the reading-day combo stays usable. Once all seven are
    ''' checked, it is reset to "Keiner" and disabled.
    ''' </summary>
    Private Sub chkTag_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim intIndex As Short

        For intIndex = 0 To 6
            If chkTag(intIndex).CheckState = System.Windows.Forms.CheckState.Unchecked Then
                cboAuslesetag.Enabled = True
                Exit Sub
            Else
                cboAuslesetag.Enabled = True
            End If
        Next intIndex

        cboAuslesetag.SelectedIndex = 0
        cboAuslesetag.Enabled = False
    End Sub

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles cmdOk.Click
        Dim intReply As Short

        ' ddd "000" and "255" encode the two fixed modes. Otherwise ddd carries the duration.
        If cboModus.SelectedIndex = 0 Then
            mddd = "000"

        ElseIf cboModus.SelectedIndex = 1 Then
            mddd = "255"

        Else

            ' Hourly: sss is forced to "255" and the day-of-month and hour to "00", then it jumps
            ' past the mask logic. For example, duration 15 and minute 20 give "015255000020".
            If cboModus.SelectedIndex = 3 Then
                If udDauer.Value < 61 And udDauer.Value > 0 Then
                    mddd = udDauer.Value.ToString("000")
                    msss = "255"
                    mtthhmm = "00"
                    udZeitfensterHH.Value = 0
                    GoTo ende
                Else
                    intReply = MsgBox("Bitte geben Sie für die 'Dauer des Zeitfensters' einen Wert zwischen '1' und" & " '60' ein!", MsgBoxStyle.Information)
                    Exit Sub
                End If

            End If

            If udDauer.Value < 255 And udDauer.Value > 0 Then
                mddd = udDauer.Value.ToString("000")
            Else
                intReply = MsgBox("Bitte geben Sie für die 'Dauer des Zeitfensters' einen Wert zwischen '1' und" & " '254' ein!", MsgBoxStyle.Information)
                Exit Sub
            End If

        End If

        ' Bit 7 (value 128) marks an extra reading day, and its number goes into tt. Index n is
        ' the n-th of the month.
        If cboAuslesetag.SelectedIndex = 0 Then
            msss = "000"
            mtthhmm = "00"

        Else
            msss = "128"
            mtthhmm = cboAuslesetag.SelectedIndex.ToString("00")
        End If

        ' Adds 2^n for each checked weekday. For example, reading day 5 with days 0 and 2 checked
        ' gives 128+1+4 = "133", and tt = "05".
        For mint = 0 To 6
            If chkTag(mint).CheckState = System.Windows.Forms.CheckState.Checked Then
                msss = (CDbl(msss) + 2 ^ mint).ToString("000")
            End If
        Next mint

        ' A weekly window with neither a weekday nor a reading day would give mask "000", so it is
        ' rejected.
        If cboModus.SelectedIndex = 2 And msss = "000" Then
            intReply = MsgBox("Bitte definierten Sie mindestens ein Tag der Erreichbarkeit oder einen" & " zusätzlichen Auslesetag!", MsgBoxStyle.Information)
            Exit Sub
        End If

ende:
        mtthhmm = mtthhmm & udZeitfensterHH.Value.ToString("00") & udZeitfensterMIN.Value.ToString("00")
        Dim tDEL As Short = modReadParameter.GetArrayNumber("zbaj")
        ' When a source file is active, the value goes into the parameter set and the init view is
        ' refilled. Otherwise it is stored as a pending change.
        If mdiTDSModul.mQuelleDatei.Checked Then
            TDS.DEL(tDEL).ParameterSetValue = mddd & msss & mtthhmm
            frmInit.FillInInit()
        Else
            TDS.DEL(tDEL).ChangedValue = mddd & msss & mtthhmm
        End If

        Me.Close()
    End Sub

    Private Sub frmZeitfenster_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles MyBase.Load
        cboModus.Items.Clear()
        cboModus.Items.Add("Modem immer AUS")
        cboModus.Items.Add("Modem immer EIN")
        cboModus.Items.Add("Zeitfenster")
        cboModus.Items.Add("Zeitfenster stündlich")

        cboAuslesetag.Items.Clear()
        cboAuslesetag.Items.Add("Keiner")
        For mint = 1 To 31
            cboAuslesetag.Items.Add(mint & ". des Monats")
        Next mint

        'read actual value
        mZeitfenster = modMain.GetDelValue("zbaj")

        'parse actual value
        mddd = VB.Left(mZeitfenster, 3)
        ' sss is characters 4 to 6. The last six characters are tthhmm.
        msss = Mid(mZeitfenster, 4, 3)
        mtthhmm = VB.Right(mZeitfenster, 6)

        udDauer.Maximum = 254

        ' An empty value turns into the weekly window with duration 0.
        If mddd = vbNullString Then mddd = "0"
        If mddd = "000" Then
            cboModus.SelectedIndex = 0
        ElseIf mddd = "255" Then
            cboModus.SelectedIndex = 1

        ElseIf msss = "255" Then
            cboModus.SelectedIndex = 3
            udDauer.Maximum = 60
            udDauer.Value = CDec(CShort(mddd))
        Else
            cboModus.SelectedIndex = 2
            udDauer.Value = CDec(CShort(mddd))
        End If

        For mint = 0 To 6
            If GetBit(msss, mint) Then
                chkTag(mint).CheckState = System.Windows.Forms.CheckState.Checked
            Else
                chkTag(mint).CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
        Next mint

        ' Without bit 7, no reading day is shown. Day numbers outside 1 to 31 also fall back to
        ' "Keiner".
        If Not GetBit(msss, 7) Then
            cboAuslesetag.SelectedIndex = 0
        Else
            If CDbl(VB.Left(mtthhmm, 2)) > 0 And CDbl(VB.Left(mtthhmm, 2)) < 32 Then
                cboAuslesetag.SelectedIndex = CShort(VB.Left(mtthhmm, 2))
            Else
                cboAuslesetag.SelectedIndex = 0
            End If
        End If

        If cboModus.SelectedIndex = 3 Then
            udZeitfensterHH.Value = 0
        ElseIf CDbl(Mid(mtthhmm, 3, 2)) >= 0 And CDbl(Mid(mtthhmm, 3, 2)) <= 23 Then
            udZeitfensterHH.Value = CDec(CShort(Mid(mtthhmm, 3, 2)))
        Else
            udZeitfensterHH.Value = 0
        End If

        If CDbl(Mid(mtthhmm, 5, 2)) >= 0 And CDbl(Mid(mtthhmm, 5, 2)) <= 59 Then
            udZeitfensterMIN.Value = CDec(CShort(Mid(mtthhmm, 5, 2)))
        Else
            udZeitfensterMIN.Value = 0
        End If

    End Sub

    Private Sub frmZeitfenster_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) _
        Handles MyBase.FormClosed
        ' Runs after both OK and Close, so the status bar reflects any stored change.
        mdiTDSModul.UpdateStatusBar()
    End Sub

    Private Sub udDauer_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Keeps the duration range matched to the mode: 60 for hourly, 254 otherwise.
        If cboModus.SelectedIndex = 3 Then
            udDauer.Maximum = 60
        Else
            udDauer.Maximum = 254
        End If
    End Sub

    Private Sub InitControls()
		Me.DoubleBuffered = MyHelper.InitThisForm(Me, False)

        ' The weekday handler and Load depend on this array, and the handlers below are attached
        ' in code rather than through Handles clauses.
        chkTag = New CheckBox() {_chkTag_0, _chkTag_1, _chkTag_2, _chkTag_3, _chkTag_4, _chkTag_5, _chkTag_6}

		For Each tChkBox As CheckBox In chkTag
			AddHandler tChkBox.CheckStateChanged, AddressOf chkTag_CheckStateChanged
		Next
		
        AddHandler udDauer.ValueChanged, AddressOf udDauer_ValueChanged

		AddHandler cboModus.SelectedIndexChanged, AddressOf cboModus_SelectedIndexChanged
	End Sub

End Class
