' Edits one setting string, read at load by GetDelValue("zbaj"), through a mode list, four
' reading-day lists and two start times. The string holds a three-digit mode or duration ("000"
' always off, "255" always on, otherwise minutes), four two-digit day indices, a first hh/mm and,
' only when the first day list is at index 0, a second hh/mm. Load splits it into the controls and
' OK rebuilds it in the same order. Every mode or day change runs SetControlStati and then
' AusleseTageOrg. InitControls must fill the control arrays before Load indexes cboAuslesetag.
Option Strict Off
Option Explicit On

Imports ES.Reporting
Friend Class frmZeitfenster2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Slots 1 to 4 copy the SelectedIndex of the four day lists, so each slot is 0 or a day of the
    ''' month from 1 to 31.
    ''' </summary>
    Dim iTag(4) As Short '0 ungenutzt
    ''' <summary>
    ''' The first three characters of the string: mode code or duration.
    ''' </summary>
    Dim mddd As String
    Dim mint As Short
    Dim mZeitfenster As String
    Dim ZeitHH(2) As String
    Dim ZeitMin(2) As String
    Dim ZeitDauer As String
    Public cboAuslesetag() As System.Windows.Forms.ComboBox
    Public Label4() As System.Windows.Forms.Label
    Public Label7() As System.Windows.Forms.Label
    Public Label8() As System.Windows.Forms.Label

    ''' <summary>
    ''' Shared handler for the four day lists, attached in InitControls rather than through a
    ''' Handles clause.
    ''' </summary>
    Private Sub cboAuslesetag_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Any sender other than lists 2 to 4 is treated as list 1.
        Dim idx As Short = 1
        If sender Is _cboAuslesetag_2 Then idx = 2
        If sender Is _cboAuslesetag_3 Then idx = 3
        If sender Is _cboAuslesetag_4 Then idx = 4
        ' Late-bound call, allowed by Option Strict Off; the list index equals the day number
        ' because item 0 is the "täglich"/"ungenutzt" entry.
        iTag(idx) = sender.SelectedIndex

        SetControlStati()
        AusleseTageOrg()

    End Sub


    Private Sub cboModus_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboModus.SelectedIndexChanged
        SetControlStati()
        AusleseTageOrg()
    End Sub

    Private Sub SetControlStati()
        ' Index 2 is "Zeitfenster"; during Load, before a mode is set, the index is -1 and
        ' everything here is disabled.
        Dim bZeitfensterModus As Boolean = cboModus.SelectedIndex = 2
        Dim bTaeglich As Boolean = cboAuslesetag(0).SelectedIndex = 0

        nudZeitfensterHH_0.Enabled = bZeitfensterModus
        ' The second start time only applies when the first day list is at index 0, matching the
        ' condition under which cmdOK_Click appends it.
        nudZeitfensterHH_1.Enabled = bZeitfensterModus And bTaeglich
        nudZeitfensterMIN_0.Enabled = bZeitfensterModus
        nudZeitfensterMIN_1.Enabled = bZeitfensterModus And bTaeglich
        Label7(0).Enabled = bZeitfensterModus
        Label7(1).Enabled = bZeitfensterModus And bTaeglich
        Label8(0).Enabled = bZeitfensterModus
        Label8(1).Enabled = bZeitfensterModus And bTaeglich
        nudDauer.Enabled = bZeitfensterModus
        Label6.Enabled = bZeitfensterModus
    End Sub

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
        Dim iCmd As Short
        Dim sTemp As String = ""
        Dim i, idx As Short
        Dim key As String = "zbaj"
        iCmd = GetArrayNumber(key)
        ' Example: window mode, 30 minutes, days 0,0,0,0, times 08:00 and 20:30 give "030" +
        ' "00000000" + "0800" + "2030" = "0300000000008002030", 19 characters; without the second
        ' time it has 15.
        Select Case cboModus.SelectedIndex
            Case 0
                sTemp = "000"
            Case 1
                sTemp = "255"
            Case 2 ' Zeitfenster
                ' A zero duration, and 255 which is the always-on code, are rejected only in
                ' window mode; Exit Sub leaves the dialog open.
                If nudDauer.Value = 0 Then
                    idx = MsgBox("Bitte geben Sie die Dauer des Zeitfensters ein!", MsgBoxStyle.Information)
                    Exit Sub
                End If
                If nudDauer.Value = 255 Then
                    idx = MsgBox("Eine Dauer von 255 Minuten ist nicht möglich, bitte wählen Sie einen anderen Wert!", MsgBoxStyle.Information)
                    Exit Sub
                End If
                ' The "000" format pads to three digits, for example 45 becomes "045", so the slot
                ' width matches what Load reads back with Left(…, 3).
                sTemp = nudDauer.Value.ToString("000")

        End Select
        For i = 1 To 4
            sTemp += iTag(i).ToString("00")
        Next

        sTemp += nudZeitfensterHH_0.Value.ToString("00")
        sTemp += nudZeitfensterMIN_0.Value.ToString("00")
        ' Checked regardless of mode, so the second time is also written in the always-on and
        ' always-off modes when the first list is at index 0.
        If cboAuslesetag(0).SelectedIndex = 0 Then
            sTemp += nudZeitfensterHH_1.Value.ToString("00")
            sTemp += nudZeitfensterMIN_1.Value.ToString("00")
        End If
        ' The menu check decides whether the value goes to ParameterSetValue, followed by a
        ' refresh of frmInit, or to ChangedValue.
        If mdiTDSModul.mQuelleDatei.Checked = True Then
            TDS.DEL(iCmd).ParameterSetValue = sTemp
            frmInit.FillInInit()
        Else
            TDS.DEL(iCmd).ChangedValue = sTemp
        End If

        Me.Close()
    End Sub

    Private Sub frmZeitfenster2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Short

        cboModus.Items.Clear()
        cboModus.Items.Add("Modem immer AUS")
        cboModus.Items.Add("Modem immer EIN")
        cboModus.Items.Add("Zeitfenster")

        ' Setting SelectedIndex below raises the change handlers before the mode is known; the
        ' AusleseTageOrg call at the end of Load sets the final enable state.
        mZeitfenster = GetDelValue("zbaj")
        mddd = Microsoft.VisualBasic.Left(mZeitfenster, 3)

        For i = 1 To 4
            cboAuslesetag(i - 1).Items.Clear()
            ' Mid positions 4, 6, 8 and 10 for i = 1 to 4, so the days occupy characters 4 to 11,
            ' directly after the three-character mode field.
            iTag(i) = CShort(Mid(mZeitfenster, 2 + i * 2, 2))

            If i = 1 Then
                cboAuslesetag(i - 1).Items.Add("täglich")
            Else
                cboAuslesetag(i - 1).Items.Add("ungenutzt")
            End If
            For mint = 1 To 31
                cboAuslesetag(i - 1).Items.Add(CStr(mint) & ". des Monats")
            Next mint
            cboAuslesetag(i - 1).SelectedIndex = iTag(i)

        Next i

        If mddd = "000" Then
            cboModus.SelectedIndex = 0
        ElseIf mddd = "255" Then
            cboModus.SelectedIndex = 1
        Else
            cboModus.SelectedIndex = 2
            ' Any text other than "000" or "255" counts as a duration; the value is loaded into
            ' nudDauer only in window mode.
            nudDauer.Value = CShort(mddd)
        End If

        Dim temp As String
        Dim value As Short

        ' The times follow the days at characters 12, 14, 16 and 18; TryParse leaves a control
        ' unchanged when its slot is missing or not numeric.
        temp = Mid(mZeitfenster, 12, 2) ' hh
        If Short.TryParse(temp, value) Then nudZeitfensterHH_0.Value = value
        ZeitHH(0) = nudZeitfensterHH_0.Value

        temp = Mid(mZeitfenster, 14, 2)
        If Short.TryParse(temp, value) Then nudZeitfensterMIN_0.Value = value
        ZeitMin(0) = nudZeitfensterMIN_0.Value

        temp = Mid(mZeitfenster, 16, 2)
        If Short.TryParse(temp, value) Then nudZeitfensterHH_1.Value = value
        ZeitHH(1) = nudZeitfensterHH_1.Value

        temp = Mid(mZeitfenster, 18, 2)
        If Short.TryParse(temp, value) Then nudZeitfensterMIN_1.Value = value
        ZeitMin(1) = nudZeitfensterMIN_1.Value

        ZeitDauer = nudDauer.Value

        AusleseTageOrg()

    End Sub

    ''' <summary>
    ''' Runs on every close, whether by OK or by the close button.
    ''' </summary>
    Private Sub frmZeitfenster2_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        UpdateStatusBar()
    End Sub

    Private Sub nudDauer_Leave(sender As Object, e As EventArgs) Handles nudDauer.Leave
        Dim sTemp As String
        sTemp = nudDauer.Value.ToString("000")

        ZeitDauer = sTemp

    End Sub

    Private Sub txtZeitfensterHH_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles nudZeitfensterHH_0.Validating, nudZeitfensterHH_1.Validating
        ' Cancel is read and written back unchanged, so this handler never blocks focus from
        ' leaving.
        Dim Cancel As Boolean = e.Cancel
        Dim index As Short = 0

        If sender Is nudZeitfensterHH_1 Then index = 1
        Dim temp As String = sender.Value.ToString("00")

        ZeitHH(index) = temp
        e.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' In the always-off and always-on modes all four day lists are disabled and greyed. In window
    ''' mode list 0 is always enabled, and each later list is enabled only when the list before it
    ''' holds a real day. Otherwise it is reset to index 0 and disabled.
    ''' </summary>
    Private Sub AusleseTageOrg()
        Dim j As Short
        If cboModus.SelectedIndex = 0 Or cboModus.SelectedIndex = 1 Then
            For j = 0 To 3
                cboAuslesetag(j).Enabled = False
                cboAuslesetag(j).BackColor = System.Drawing.Color.Silver
            Next j
        Else
            cboAuslesetag(0).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            cboAuslesetag(0).Enabled = True
            cboAuslesetag(0).BackColor = System.Drawing.Color.White
            ' The loop runs upward, so one reset cascades in a single pass. Example: days 5,12,3
            ' with list 0 then set to "täglich" reset list 1, which then resets list 2 and list 3.
            For j = 1 To 3
                If cboAuslesetag(j - 1).SelectedIndex = 0 Or cboAuslesetag(j - 1).SelectedIndex = -1 Then
                    If cboAuslesetag(j).SelectedIndex <> -1 Then
                        ' Assigning the index raises the shared change handler, which updates iTag
                        ' and re-enters this method.
                        cboAuslesetag(j).SelectedIndex = 0
                    End If
                    cboAuslesetag(j).Enabled = False
                    cboAuslesetag(j).BackColor = System.Drawing.Color.Silver
                Else
                    cboAuslesetag(j).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
                    cboAuslesetag(j).Enabled = True
                    cboAuslesetag(j).BackColor = System.Drawing.Color.White
                End If
            Next j
        End If

    End Sub

    Private Sub txtZeitfensterMIN_Leave(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles nudZeitfensterMIN_0.Leave, nudZeitfensterMIN_1.Leave
        Dim index As Short = 0

        If sender Is nudZeitfensterMIN_1 Then index = 1

        Dim temp As String = sender.Value.ToString("00")

        ZeitMin(index) = temp
    End Sub

    Private Sub InitControls()

        ' The form's DoubleBuffered flag takes the return value of MyHelper.InitThisForm.
        Me.DoubleBuffered = MyHelper.InitThisForm(Me, False)
        ' Array order fixes the mapping used everywhere else: element j belongs to day slot j + 1
        ' of iTag and the string.
        Me.cboAuslesetag =
                            New System.Windows.Forms.ComboBox() _
                            {
                                Me._cboAuslesetag_1,
                                Me._cboAuslesetag_2,
                                Me._cboAuslesetag_3,
                                Me._cboAuslesetag_4
                          }
        For Each ctl As System.Windows.Forms.ComboBox In Me.cboAuslesetag
            AddHandler ctl.SelectedIndexChanged, AddressOf Me.cboAuslesetag_SelectedIndexChanged
        Next
        Me.Label4 =
                   New System.Windows.Forms.Label() _
                   {
                       Me._Label4_0,
                       Me._Label4_1
                 }
        Me.Label7 =
                   New System.Windows.Forms.Label() _
                   {
                       Me._Label7_0,
                       Me._Label7_1
                 }
        Me.Label8 =
                   New System.Windows.Forms.Label() _
                   {
                       Me._Label8_0,
                       Me._Label8_1
                 }
    End Sub

End Class
