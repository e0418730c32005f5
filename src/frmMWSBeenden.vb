' Ends a session with a connected device. Start clears the display, then waits up to about five
' seconds for the device to be identified, shows its type, firmware and serial number, and picks a
' command set by device type. It then looks for a saved parameter file for that device and asks
' the user how to go on if the file is missing or not from today. Only if the user goes on does it
' read the parameters from the device. The shared TDS, TDSModul and mdiTDSModul state carries data
' between these steps, and the two form fields coordinate the wait loop with the cancel button.
Option Strict Off
Option Explicit On
Friend Class frmMWSBeenden
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Blocks a second Start click from re-entering cmdStart_Click while its wait loop pumps
	''' messages through DoEvents.
	''' </summary>
	Private bStartLaeuft As Boolean
	''' <summary>
	''' Set by the cancel button and polled by the Start wait loop, so cancelling ends the wait
	''' early.
	''' </summary>
	Private bAbgebrochen As Boolean
	
	
	Private Sub cmdabbruch_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdabbruch.Click
		bAbgebrochen = True
		modMain.DeleteChangings
		Me.Close
	End Sub
	
	''' <summary>
	''' Only clears the device fields and sets the default command set, window name and form on
	''' TDSModul; it starts no device communication itself.
	''' </summary>
	Public Sub cmdRead_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRead.Click
		Dim bModus As Boolean = False
		FilltxtGeraet_Beenden(bModus)
		TDSModul.CommandSet = "MWSEICHEN_TC2"
		TDSModul.window = "FRMMWSBEENDEN"
		TDSModul.Formular = Me
		modMain.DeleteChangings
	End Sub
	
	Private Sub cmdStart_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdStart.Click
		Dim DialogEingabe As MsgBoxResult
		Dim i As Integer
		Dim j As Integer
		Dim bModus As Boolean = False
		If bStartLaeuft Then Exit Sub
		bStartLaeuft = True
		bAbgebrochen = False
		FilltxtGeraet_Beenden(bModus)
		Call modMain.DeleteChangings
		GeraeteTyp_24
		tMWSEnde_Status.ForeColor = System.Drawing.ColorTranslator.FromOle(&HC000)
		tMWSEnde_Status.Text = "warte auf Gerät "
		' Polls every 100 ms until bGeraetBestimmt rises above -1 or i reaches 50, so at most 49
		' passes, about 4.9 s; a dot is added when i is 10, 20, 30 or 40.
		i = 1
		Do
			System.Windows.Forms.Application.DoEvents()
			' IsDisposed is checked because the form may have been closed during DoEvents.
			If bAbgebrochen Or Me.IsDisposed Then
				bStartLaeuft = False
				Exit Sub
			End If
			If i Mod 10 = 0 Then
				tMWSEnde_Status.Text = tMWSEnde_Status.Text & "."
			End If
			Kernel32.Sleep(100)
			i = i + 1
		Loop Until bGeraetBestimmt > -1 Or i = 50
		bStartLaeuft = False
		' Still -1 after the loop means the device was not identified in time, so the fields are
		' cleared and the user is told to check the connection.
		If bGeraetBestimmt = -1 Then
			bModus = False
			FilltxtGeraet_Beenden(bModus)
			DialogEingabe = MsgBox("Gerät wurde nicht korrekt erkannt" & vbNewLine & vbNewLine & " Bitte Verbindung, Baudrate überprüfen, dann noch mal Start!", MsgBoxStyle.Question)
			Return
		Else
			bModus = True
			FilltxtGeraet_Beenden(bModus)
			tMWSEnde_Status.Text = "in Arbeit..."
		End If
		
		' For any other type, CommandSet keeps whatever value it already had.
		Select Case TDS.Typ
			Case "TC2"
				TDSModul.CommandSet = "MWSEICHEN_TC2"
			Case "MC2"
				TDSModul.CommandSet = "MWSEICHEN_MC2"
			Case "TDS"
				TDSModul.CommandSet = "MWSEICHEN_TDS"
			Case "MCO"
				TDSModul.CommandSet = "MWSEICHEN_MCO"
		End Select
		
		TDSModul.window = "FRMMWSBEENDEN"
		TDSModul.Formular = Me
		modMain.DeleteChangings
		If Not Finde_Parametersatz Then
			Exit Sub
		End If
		
		mdiTDSModul.mQuelleDatei.Checked = False
		mdiTDSModul.mQuelleTDS.Checked = True
		' Marks every DEL entry with ViA before the parameters are read from the device.
		For j = 0 To (TDS.DEL.Length) - 1
			TDS.DEL(j).ViA = True
		Next j
		modReadParameter.StartReadParameter(True)
		
		
		
	End Sub
	
	
	
	''' <summary>
	''' True fills the fields from TDS; False blanks them, clears the status and turns the status
	''' text white; bModus is never changed despite ByRef.
	''' </summary>
	Public Sub FilltxtGeraet_Beenden(ByRef bModus As Boolean)
		
		If bModus = True Then
			TxtAktGeraet.Text = TDS.Typ
			txtAktFirmware.Text = TDS.Firmware
			txtAktFabriknr.Text = TDS.Fabriknummer
		Else
			TxtAktGeraet.Text = ""
			txtAktFirmware.Text = ""
			txtAktFabriknr.Text = ""
			tMWSEnde_Status.Text = ""
			tMWSEnde_Status.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFFFFFF)
		End If
	End Sub
	
	
	''' <summary>
	''' Returns True if the file &lt;serial&gt;_&lt;type&gt;_vorEich.par is dated today, or if the
	''' user confirms an older or missing file; it returns False when the serial is empty or "???".
	''' </summary>
	Private Function Finde_Parametersatz() As Boolean
		Dim DialogEingabe As MsgBoxResult
		Dim retString As String
		Dim backupDateiName As String
		Dim Backupdatum As Date
		
		retString = ""
		backupDateiName = ""
		Finde_Parametersatz = False
		
		If TDS.Fabriknummer = "" Or TDS.Fabriknummer = "???" Then
			DialogEingabe = MsgBox("Fabriknummer des Gerätes wurde nicht korrekt erkannt" & vbNewLine & "Fabriknr: " & TDS.Fabriknummer & vbNewLine & " Bitte nochmal versuchen!", MsgBoxStyle.Question)
		Else
			backupDateiName = TDS.Fabriknummer & "_" & TDS.Typ & "_vorEich.par"
			If PathUtils.FileExist(TDSModul.VerzeichnisEich & "\" & backupDateiName) Then
				Backupdatum = FileDateTime(TDSModul.VerzeichnisEich & "\" & backupDateiName)
				' Only the calendar date counts, so a file written at any time today passes and
				' one from yesterday prompts.
				If Backupdatum.Date = Date.Now.Date Then
					Finde_Parametersatz = True
				Else
					retString = "Der zurückzuspielende Parametersatz exististiert, " & vbNewLine & "die Datei ist aber vom " & Backupdatum.ToString & "." & vbNewLine & vbNewLine & "Soll der Parametersatz dennoch zurück gespielt werden?"
				End If
			Else
				retString = "Parametersatz " & TDSModul.VerzeichnisEich & "\" & backupDateiName & " nicht gefunden!" & vbNewLine & "Sollen Zählerstände und Logbuch trotzdem gelöscht werden?"
			End If
			If Finde_Parametersatz = False Then
				DialogEingabe = MsgBox(retString, MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
				If DialogEingabe = MsgBoxResult.Yes Then
					Finde_Parametersatz = True
				Else
					Finde_Parametersatz = False
				End If
			End If
			' On success the file becomes the parameter source, 21 blocks are saved, and each DEL
			' entry's ParameterSetValue takes its ChangedValue.
			If Finde_Parametersatz = True Then
				'Parametersatz einlesen
				TDSModul.sFileParameterSet = TDSModul.VerzeichnisEich & "\" & backupDateiName
				TDSModul.sFilenameParameterSet = "Zurückspielen der Parameter"
				mdiTDSModul.mQuelleDatei.Checked = True
				mdiTDSModul.mQuelleTDS.Checked = False
				Dim i As Integer
				Dim DatensatzNummer As Short = 21 'So viele Blöcke werden gespeichert
				Call SaveValues(DatensatzNummer)
				For i = 0 To (TDS.DEL.Length) - 1
					TDS.DEL(i).ParameterSetValue = TDS.DEL(i).ChangedValue
				Next i
				
				
				
				' mQuelleTDS was unchecked just above, so the Else branch runs: the type and
				' firmware are kept as the old values and replaced with the parameter set's.
				If mdiTDSModul.mQuelleTDS.Checked Then
				Else
					' Werte vom Parametersatz nach Typ_Old und Fw_old umspeichern und
					TDS.TypAlt = TDS.Typ
					TDS.FirmwareAlt = TDS.Firmware
					TDS.Typ = TDS.TypParameterSatz
					TDS.Firmware = TDS.FirmwareParameterSatz
				End If
				
			End If
		End If
		
	End Function
	
	Private Sub frmMWSBeenden_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		DoubleBuffered = MyHelper.InitThisForm(Me, False)
		Me.Size = New System.Drawing.Size(495, 380)
	End Sub
End Class
