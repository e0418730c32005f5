' Shows a progress window while commands run and blocks the other open forms meanwhile.
' gInitAnimation disables every other form, sets FAnimationIsRunning, resets the elapsed-time
' fields, centres the window over mdiTDSModul and sizes the progress bar to TDS.NumberOfCommands.
' Cancel logs an entry, sets cmdAbbrechen, stops both timers and calls WhatToDo. Closing the
' window closes the COM port where needed and re-enables all forms.
Option Strict Off
Option Explicit On
Imports BraveDor.MyHelper

Friend Class frmAnimation
	Inherits System.Windows.Forms.Form
	
    Public dAnimationStartZeit As Date

    Public Sub gInitAnimation()
        Me.DoubleBuffered = InitThisForm(Me, False)
        DisableAllForms()
        TDSModul.ZeitDauer = New TimeSpan(0, 0, 0)
        dAnimationStartZeit = Now
        txtZeitdauer.Text = "0 Sek"
        Me.TopMost = True
        Me.Show()
        ' Centres on the parent's bounds, e.g. parent Left 100 and Width 1000 with form Width 300
        ' gives 100 + 500 - 150 = 450.
        Me.Left = CInt(mdiTDSModul.Width / 2 - Me.Width / 2 + mdiTDSModul.Left)
        Me.Top = CInt(mdiTDSModul.Height / 2 - Me.Height / 2 + mdiTDSModul.Top)

        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = CInt(TDS.NumberOfCommands)

        ' Outside 0..Maximum the bar keeps its old value, since assigning Value there would throw.
        If PosAktuell >= ProgressBar1.Minimum And PosAktuell <= ProgressBar1.Maximum Then
            ProgressBar1.Value = CInt(PosAktuell)
        End If
        Me.Size = New Drawing.Size(290, 196)
    End Sub

    Public Sub cmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCancel.Click
        Dim Szenario As String
        Dim strStepName As String
        Dim ErrorInfo As String

        Szenario = "ABBRECHEN"
        strStepName = ""
        ErrorInfo = ""
        GenerateProtocolEntry(Szenario, strStepName, ErrorInfo)
        cmdAbbrechen = True

        mdiTDSModul.StopTimer()

        'Damit die Kommunikation direkt abgebrochen wird (DCD ausgeschaltet)
        mdiTDSModul.StopTimerComm()
        WhatToDo()
	End Sub
	
    Private Sub frmAnimation_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If FCom.CDHolding = False Then
            gCloseCOMPort()
        End If
        ' Bluetooth closes the port even while CDHolding is set.
        If TDSModul.Bluetooth Then gCloseCOMPort()
        EnableAllForms()
    End Sub

    Private Sub DisableAllForms()
        mdiTDSModul.FAnimationIsRunning = True
        'Alle offenen Formulare deaktivieren
        Dim ListOfAllOpenForms As List(Of Form)
        ListOfAllOpenForms = GetOpenForms()

        For Each F As Form In ListOfAllOpenForms
            ' Skipped by name so Cancel stays clickable.
            If F.Name <> "frmAnimation" Then
                F.Enabled = False
            End If
        Next
    End Sub

    Private Sub EnableAllForms()
        'Alle offenen Formulare aktivieren auch minimierte
        Dim ListOfAllOpenForms As List(Of Form)
        ListOfAllOpenForms = GetOpenForms()

        For Each F As Form In ListOfAllOpenForms
            F.Enabled = True
            ' Minimized forms are restored, not only re-enabled.
            If F.WindowState = FormWindowState.Minimized Then F.WindowState = FormWindowState.Normal
        Next
        mdiTDSModul.FAnimationIsRunning = False
    End Sub
End Class
