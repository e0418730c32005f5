''' <summary>
''' Form that prepares a device for an MWS step: Start clears the fields, waits up to about five
''' seconds for the device to be identified, then checks type, serial number, firmware and
''' manufacturer before handing itself to the shared TDSModul and starting the parameter read.
''' bStartLaeuft blocks a second Start while the wait loop pumps events, and bAbgebrochen lets the
''' cancel button end that loop. cmdRead_Click resets the display, command set and pending changes
''' at the start of each run.
''' </summary>
Friend Class frmMWSVorbereiten
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Re-entry flag for cmdStart_Click, reset on every exit path of the wait loop.
	''' </summary>
	Private bStartLaeuft As Boolean
	Private bAbgebrochen As Boolean

	Private Sub cmdabbruch_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdabbruch.Click
		' The wait loop in cmdStart_Click reads this flag on its next pass and exits.
		bAbgebrochen = True
		Call modMain.DeleteChangings()
		Me.Close()

	End Sub
    Public Sub cmdRead_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRead.Click

        Dim bModus As Boolean = False

        Call FilltxtGeraet(bModus)

        modMain.TDSModul.CommandSet = "MWSEICHVOR_TC2"
        modMain.TDSModul.window = "FRMMWSVORBEREITEN"

        modMain.TDSModul.Formular = Me

        modMain.DeleteChangings()


    End Sub
	Private Sub cmdStart_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdStart.Click
        Dim dummy As MsgBoxResult
		Dim i As Short
        Dim Fehler As Boolean = False
        ' DoEvents in the loop below lets clicks through, so a second Start would otherwise nest
        ' another loop.
        If bStartLaeuft Then Exit Sub
        bStartLaeuft = True
        bAbgebrochen = False
		Call cmdRead_Click(cmdRead, New System.EventArgs())

        modMain.GeraeteTyp_24()

        tMWSVorber_Status.ForeColor = System.Drawing.ColorTranslator.FromOle(&HC000)
		tMWSVorber_Status.Text = "warte auf Gerät "
		i = 1
        ' Each pass sleeps 100 ms and ends when bGeraetBestimmt leaves -1 or i reaches 50; with i
        ' starting at 1 that is 49 passes, about 4.9 s, with a dot added at i = 10, 20, 30 and 40.
        Do
            Application.DoEvents()
            ' Leaves before touching the controls of a form that was cancelled or closed during
            ' DoEvents.
            If bAbgebrochen Or Me.IsDisposed Then
                bStartLaeuft = False
                Exit Sub
            End If
            If i Mod 10 = 0 Then
                tMWSVorber_Status.Text = tMWSVorber_Status.Text & "."
            End If
            Kernel32.Sleep(100)
            i = i + 1
        Loop Until bGeraetBestimmt > -1 Or i = 50
        bStartLaeuft = False

        ' Still -1 after the loop means the device was not identified in time, so the fields are
        ' cleared and the user is asked to check the connection.
        If bGeraetBestimmt = -1 Then
            Dim bModus As Boolean = False

            Call FilltxtGeraet(bModus)

            dummy = MsgBox("Gerät wurde nicht korrekt erkannt" & vbCrLf & vbCrLf & " Bitte Verbindung, Baudrate überprüfen, dann noch mal Start!", MsgBoxStyle.Question)
            Exit Sub
        End If

        Dim bModus2 As Boolean = True

        Call FilltxtGeraet(bModus2)

        tMWSVorber_Status.Text = "in Arbeit..."

        ' The command set follows the detected type; any other type sets Fehler and blocks the
        ' read.
        Select Case modMain.TDS.Typ
            Case "TC2"
                modMain.TDSModul.CommandSet = "MWSEICHVOR_TC2"
            Case "MC2"
                modMain.TDSModul.CommandSet = "MWSEICHVOR_MC2"
            Case "TDS"
                modMain.TDSModul.CommandSet = "MWSEICHVOR_TDS"
            Case "MCO"
                modMain.TDSModul.CommandSet = "MWSEICHVOR_MCO"
            Case Else
                Fehler = True
        End Select

        ' Proceeds only with a known type, non-empty serial number and firmware, and the exact
        ' manufacturer string.
        If Fehler Or TDS.Fabriknummer = "" Or TDS.Firmware = "" Or TDS.Hersteller <> "VALSARIX" Then

            dummy = MsgBox("Einer der folgenden Parameter ist nicht korrekt: " & vbCrLf & "Gerätetyp: " & _
                        TDS.Typ & vbCrLf & _
                        "Fabriknr: " & TDS.Fabriknummer & vbCrLf & _
                        "Hersteller: " & TDS.Hersteller & vbCrLf & _
                        "Firmware: " & TDS.Firmware & vbCrLf & _
                        "Falls die Firmwareversion <=2.40 ist, lässt sich dieser Programmpunkt nicht abarbeiten!" & vbCrLf & _
                        "Die Funktion wird abgebrochen: Bitte nochmal versuchen.", MsgBoxStyle.Exclamation)

        Else

            modMain.TDSModul.window = "FRMMWSVORBEREITEN"

            modMain.TDSModul.Formular = Me

            modReadParameter.StartReadParameter(True)

        End If

	End Sub
    ''' <summary>
    ''' True shows the values held in modMain.TDS; False blanks them and the status label. bModus is
    ''' never changed here.
    ''' </summary>
    Public Sub FilltxtGeraet(ByRef bModus As Boolean)

        If bModus Then
            TxtAktGeraet.Text = modMain.TDS.Typ
            txtAktFirmware.Text = modMain.TDS.Firmware 'hilfspara8
            txtAktFabriknr.Text = modMain.TDS.Fabriknummer 'hilfbenenn
        Else
            TxtAktGeraet.Text = ""
            txtAktFirmware.Text = "" 'hilfspara8
            txtAktFabriknr.Text = "" 'hilfbenenn
            tMWSVorber_Status.Text = ""
            tMWSVorber_Status.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
        End If

    End Sub
    Private Sub frmMWSVorbereiten_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        DoubleBuffered = MyHelper.InitThisForm(Me, False)
        Size = New System.Drawing.Size(515, 400)

    End Sub
End Class
