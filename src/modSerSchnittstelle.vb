' Runs the request and reply exchange with a meter over either the serial port held in FCom or the
' TCP client, chosen by iVerbindungsart (0 means serial). gSendString writes a request, and unless
' the command is a wake-up it starts the comm timer to await the reply; CheckAntwort then calls
' ReadCom, which appends incoming text to SchnittstellenText, and then moves on through
' NextCommand, retries or gives up. NextCommand stores the reply, evaluates passwords, seal values
' and battery data, resets via ResetForNextCommand, advances PosAktuell and calls WhatToDo.
' ReadCom also reads the device identification, switching the baud rate up from 300 and reloading
' commands when the device type changes. Modemverwaltung drives the dial, connect and hang-up
' states, and SetTransferValues copies port and modem settings from the settings forms into
' TDSModul and the ini file.
Imports ES_Reporting.CPort
Imports System.IO.Ports
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Module modSerSchnittstelle
	
	''' <summary>
	''' Set to True by ReadCom after it raises the baud rate from 300; nothing in this module sets
	''' it back.
	''' </summary>
	Public Baudswitched As Boolean
	
	''' <summary>
	''' Backing field for FCom, created on first read.
	''' </summary>
	Private _comKomm As MySerialCom = Nothing
	
	''' <summary>
	''' The first Get creates a 9600 baud, 8N1 port object on "COM1"; gOpenCOMPort overwrites rate
	''' and framing and passes its own port number to OpenPort. Setting the property to Nothing
	''' makes the next Get create a fresh default object.
	''' </summary>
	Public Property FCom() As MySerialCom
		Get
			If _comKomm Is Nothing Then
				_comKomm = New MySerialCom(9600, Parity.None, StopBits.One, 8, "COM1")
			End If
			Return _comKomm
		End Get
		Set(ByVal value As MySerialCom)
			_comKomm = value
		End Set
	End Property
	
	''' <summary>
	''' Returns whether FCom is open after the call. An already open port is left as it is, with no
	''' settings changed. Otherwise the modem port and modem baud rate are used while CommandSet is
	''' "ANRUFEN", and the device port and baud rate in every other case. bMeldung only controls the
	''' message when opening ends without an exception; an exception always shows a message, marks
	''' the device type and firmware as "???" and returns False.
	''' </summary>
	Public Function gOpenCOMPort(Optional ByVal bMeldung As Boolean = False) As Boolean
		Dim iPort As Short
		Try
			If Not FCom.PortIsOpen Then
				
				If TDSModul.CommandSet = "ANRUFEN" Then
					iPort = TDSModul.ModemSchnittstelle
					FCom.FBaudRate = CInt(TDSModul.ModemBaudrate)
				Else
					iPort = TDSModul.Schnittstelle
					FCom.FBaudRate = CInt(TDSModul.Baudrate)
				End If
				
				' Framing is forced to 7 data bits, even parity and one stop bit (7E1); ReadCom
				' and gSendString reapply the same framing whenever they change the rate.
				FCom.FDataBits = 7
				FCom.FStopBits = StopBits.One
				FCom.FParity = Parity.Even
				WriteKommLog("Settings: " & FCom.Settings)
				FCom.RtsEnable = True
				FCom.OpenPort(iPort)
				' Waits 100 ms after opening, before the optional Bluetooth setup writes to the
				' port.
				System.Threading.Thread.Sleep(100)
				
				If TDSModul.Bluetooth Then
					' InitialisiereBluetooth picks its setup string from the device baud rate,
					' even when the modem rate was used above.
					InitialisiereBluetooth()
					System.Threading.Thread.Sleep(200)
				End If
			End If
			gOpenCOMPort = FCom.PortIsOpen
			If Not gOpenCOMPort And bMeldung Then
				Dim fstr As String
				fstr = ""
				fstr = KeinComport()
				fstr = fstr & vbCrLf & "------------------------------------------------------------------------------"
				fstr = fstr & vbCrLf & "Konsequenz: Kommunikationsaufbau wird abgebrochen!"
				Dim lAntwort As Short
				lAntwort = MsgBox(fstr, MsgBoxStyle.Information, "Fehler beim Öffnen des Comports...")
			End If
		Catch ex As Exception
			Dim sTmp As String
			sTmp = ""
			' Select Case True takes the first Case whose TypeOf test matches, so the order of the
			' cases decides which text is shown.
			Select Case True
				Case TypeOf (ex) Is InvalidOperationException
					'System.InvalidOperationException
					sTmp = sTmp & String.Format("Fehler: Comport 'COM{0}' ist bereits geöffnet!", CStr(TDSModul.Schnittstelle))
					sTmp = sTmp & vbCrLf & "-----------------------------------------------------------------------------------------------------"
					sTmp = sTmp & vbCrLf & "Lösung: Schließen Sie das Gerät an einem anderen freien Comport an, "
					sTmp = sTmp & vbCrLf & "oder schließen Sie Anwendung, die den Comport benutzt!"
				Case TypeOf (ex) Is System.ArgumentException
					'System.ArgumentException
					'Comport existiert nicht
					sTmp = KeinComport()
				Case Else
					sTmp = sTmp & String.Format("Fehler beim Öffnen des Comports 'COM{0}'", CStr(TDSModul.Schnittstelle))
					sTmp = sTmp & vbCrLf & "-----------------------------------------------------------------------------------------------------"
					sTmp = sTmp & vbCrLf & ex.Message
			End Select
			sTmp = sTmp & vbCrLf & "------------------------------------------------------------------------------"
			sTmp = sTmp & vbCrLf & "Konsequenz: Kommunikationsaufbau wird abgebrochen!"
			Dim lAntwort As Short
			lAntwort = MsgBox(sTmp, MsgBoxStyle.Information, "Fehler beim Öffnen des Comports...")
			TDS.Typ = "???"
			TDS.Firmware = "???"
			UpdateStatusBar()
			gOpenCOMPort = False
			Exit Function
		End Try
	End Function
	
	''' <summary>
	''' Builds the "port does not exist" message around the configured device port number; used both
	''' when opening leaves the port closed and for an ArgumentException.
	''' </summary>
	Private Function KeinComport() As String
		Dim sTmp As String
		sTmp = ""
		sTmp = sTmp & String.Format("Fehler: Comport 'COM{0}' existiert nicht!", CStr(TDSModul.Schnittstelle))
		sTmp = sTmp & vbCrLf & "------------------------------------------------------------------------------"
		sTmp = sTmp & vbCrLf & "Lösung: Wählen Sie eine andere Schnittstelle aus"
		sTmp = sTmp & vbCrLf & "(Menüpunkt 'Einstellungen' | 'Transfer') oder "
		sTmp = sTmp & vbCrLf & "bauen Sie eine Modemkommunikation auf"
		sTmp = sTmp & vbCrLf & "(Menüpunkt 'Modem') oder "
		sTmp = sTmp & vbCrLf & "wählen Sie als Quelle eine Parameterdatei"
		sTmp = sTmp & vbCrLf & "(Menüpunkt 'Datenquelle' | 'Datei' "
		KeinComport = sTmp
	End Function
	
	''' <summary>
	''' The PortIsOpen guard lets callers call this without checking the port state first.
	''' </summary>
	Public Sub gCloseCOMPort()
		If FCom.PortIsOpen Then
			FCom.ClosePort()
		End If
	End Sub
	
	''' <summary>
	''' Replaces every occurrence of the current password with six asterisks unless debug mode or
	''' the RMA workshop mode is on. One fixed password value is masked in all modes.
	''' </summary>
	Public Function HidePassword(sTxt As String) As String
		Dim temp1 As String
		temp1 = sTxt
		If Not TDSModul.DebugMode And Not TDSModul.RMAWerkstatt Then
			temp1 = Replace(temp1, TDSModul.Password, "******")
		End If
		If TDSModul.Password = "MCOTDS" Then
			temp1 = Replace(temp1, TDSModul.Password, "******")
		End If
		Return temp1
	End Function
	
	''' <summary>
	''' Collects whatever part of the reply has arrived and adds it to SchnittstellenText. Serial
	''' data is read only when DataCount is nonzero; TCP data has its parity stripped by DelParity
	''' and counts only if something remains. A dropped TCP link hangs up through Modemverwaltung
	''' and cancels the animation dialog. The rest runs only when new text was found.
	''' </summary>
	Public Sub ReadCom()
		Dim Index As Integer
		Dim p As Short
		Dim i As Integer
		Dim Sound As Boolean
		
		Dim s1, s2 As String
		s1 = ""
		s2 = ""
		Dim bGefunden As Boolean = False
		
		'Test Animation ...
		Sound = IsTimerOn
		' The comm timer's running state was saved into Sound just above; the timer stays stopped
		' while reading and is restarted at the end only if it was running.
		StopTimerComm()
		
		frmAnimation.Text1.Text = CStr(TimerZeit)
		If iVerbindungsart = 0 Then
			If FCom.DataCount <> 0 Then
				SchnittAntwort = FCom.ReadData
				bGefunden = True
			End If
		Else
			If Not FTCPClient.IsConnected Then
				GenerateProtocolEntry("DEBUG_IP", "Readcom1: Disconnected", "")
				
				TDSModul.CommandSet = "AUFLEGEN"
				Modemverwaltung()
				frmAnimation.cmdCancel_Click(Nothing, New System.EventArgs())
			Else
				SchnittAntwort = FTCPClient.GetData
				
				If (Not SchnittAntwort Is Nothing) Then
					If SchnittAntwort.length > 0 Then
						SchnittAntwort = DelParity(SchnittAntwort)
						
						If Len(SchnittAntwort) = 0 Then
						Else
							bGefunden = True
						End If
					End If
				End If
			End If
		End If
		
		If bGefunden Then
			WriteKommLog(SchnittAntwort & vbCrLf)
			' Every occurrence of the current request text is removed from the accumulated reply,
			' so an echoed request is not treated as part of the answer.
			SchnittstellenText = SchnittstellenText & SchnittAntwort
			SchnittstellenText = Replace(SchnittstellenText, TDSModul.Command(PosAktuell).Anfragetext, "")
			Index = InStr(1, SchnittstellenText, vbCr)
			
			'Baudrate des Comports bei VALSARIX auf 1200 Baud einstellen
			Select Case InStr(SchnittstellenText, "/VALSARIX")
				' The identification is parsed only when the request and the reply fit together: a
				' "23!" request with "-V" in the reply, or a "24!" request with "99.(" in it. A
				' 24! reply is parsed as "/?24!", which also reads the factory number.
				Case Is > 0
					If InStr(TDSModul.Command(PosAktuell).Anfragetext, "23!") > 0 And InStr(1, SchnittstellenText, "-V") > 0 Then
						s2 = "/?23!"
					ElseIf InStr(TDSModul.Command(PosAktuell).Anfragetext, "24!") > 0 And InStr(SchnittstellenText, "99.(") Then
						s2 = "/?24!"
					End If
					If Len(s2) > 0 Then bGeraetBestimmt = ErmittleGeraeteTyp(SchnittstellenText, s2)
			End Select
			
			
			' The new rate is taken only while at 300 baud and once a full line with the
			' identification has arrived. The letter right after the nine characters of
			' "/VALSARIX" selects the rate: "/VALSARIXDTDS-V03.50" gives "D", so 4800 baud. B
			' gives 1200 and C gives 2400. Any other letter keeps 300 baud but still reapplies 7E1
			' and sets Baudswitched.
			If FCom.FBaudRate = 300 And InStr(SchnittstellenText, "/VALSARIX") > 0 And InStr(SchnittstellenText, vbCrLf) > 0 Then
				s1 = Mid(SchnittstellenText, InStr(SchnittstellenText, "/VALSARIX") + 9, 1)
				Select Case s1
					Case "B"
						FCom.FBaudRate = 1200
					Case "C"
						FCom.FBaudRate = 2400
					Case "D"
						FCom.FBaudRate = 4800
				End Select
				FCom.FDataBits = 7
				FCom.FStopBits = StopBits.One
				FCom.FParity = Parity.Even
				WriteKommLog("Settings: " & FCom.Settings)
				Baudswitched = True
			End If
			
			' The display uses only the newest chunk. If it holds a CR, the saved partial line in
			' temp plus the text before the CR is shown with "<CR><LF>" added. Otherwise the chunk
			' is added to temp and shown as an unfinished line.
			Index = InStr(1, SchnittAntwort, vbCr)
			Dim sAnzeige As String
			sAnzeige = ""
			If Index > 0 Then
				sAnzeige = GetAnimationText(temp & Left(SchnittAntwort, Index - 1))
				If Not String.IsNullOrEmpty(sAnzeige) Then
					sAnzeige = sAnzeige & "<CR><LF>"
				End If
				
				temp = ""
			Else
				temp = GetAnimationText(temp & SchnittAntwort)
				sAnzeige = temp
			End If
			
			If Not String.IsNullOrEmpty(sAnzeige) Then
				' HidePassword runs before the text reaches the form.
				frmAnimation.Antwort.Text = mGetPara(HidePassword(sAnzeige), 1)
			End If
			' Scans backwards for the last CRLF by checking the two characters ending at position
			' i-1. For "AB" & vbCrLf & "CD" (length 6), i=5 matches at positions 3 and 4, so temp
			' becomes the trailing "CD". Then the timeout is reloaded, so only chunks longer than
			' two characters extend the wait.
			If Len(SchnittAntwort) > 2 Then
				For i = Len(SchnittAntwort) + 1 To 3 Step -1
					If Mid(SchnittAntwort, i - 2, 2) = vbCrLf Then
						p = i
						temp = Right(SchnittAntwort, Len(SchnittAntwort) - i + 1)
						
						Exit For
					End If
				Next i
				TimerZeit = TDSModul.Command(PosAktuell).TimeoutMS
				StartTimer()
			End If
		End If
		
		If Sound Then
			StartTimerComm()
		Else
			StopTimerComm()
		End If
		
		If TDSModul.DebugMode Then 'Debug
			' Debug mode appends the accumulated text to Debug_TDSModul.txt in the config folder.
			' File number 1 is also used in gSendString and is closed right after each write.
			FileOpen(1, System.IO.Path.Combine(IniFileUtils.GetConfigFilePath(), "Debug_TDSModul.txt"), OpenMode.Append)
			Print(1, "Schnittstellentext----: " & SchnittstellenText & vbCrLf)
			FileClose(1)
		End If
	End Sub
	
	
	''' <summary>
	''' Numbers the request and answer entries in the debug file; it counts up with each send and
	''' nothing here resets it.
	''' </summary>
	Dim antwzaehler As Short ' Zählvariable für Antwort (nur bei debug)
	''' <summary>
	''' Shows and logs the masked request, sends it, clears the shown reply and the partial line in
	''' temp, then awaits the answer. TCP sends go through AddParity. If the command's expected
	''' answer contains "IECWECKEN", no reply is awaited: it loops with DoEvents until v24tempty,
	''' waits Weckpause and calls NextCommand directly. Every other command starts the comm timer so
	''' CheckAntwort can evaluate the reply later.
	''' </summary>
	Public Sub gSendString(mstrSendString As String)
		Dim iWarte As Integer
		
		antwzaehler = antwzaehler + 1
		
		'Wecksequenz nicht anzeigen
		If InStr(1, TDSModul.Command(PosAktuell).Anfragetext, "" & vbNullChar & vbNullChar & "") Then
			frmAnimation.Anfrage.Text = "00000000........"
		Else
			frmAnimation.Anfrage.Text = mGetPara(HidePassword(mstrSendString), 1)
		End If
		
		If TDSModul.DebugMode Then
			FileOpen(1, System.IO.Path.Combine(IniFileUtils.GetConfigFilePath(), "Debug_TDSModul.txt"), OpenMode.Append)
			Print(1, "----------" & CStr(antwzaehler) & ". Anfrage -----------" & vbCrLf & mstrSendString & vbCrLf)
			Print(1, "**********" & CStr(antwzaehler) & ". Antwort ***********" & vbCrLf)
			FileClose(1)
		End If
		
		WriteKommLog("->" & HidePassword(mstrSendString) & vbCrLf)
		System.Windows.Forms.Application.DoEvents()
		
		Dim tempstring As String
		'Verhindert, daß im Anrufmodus w'gewählt wird (tritt bei MAC auf)
		If TDSModul.Anrufphase = 1 And Left(mstrSendString, 1) <> Chr(1) Then
			'Settings for W'comand
			FCom.FBaudRate = CInt(TDSModul.Baudrate)
			FCom.FDataBits = 7
			FCom.FStopBits = StopBits.One
			FCom.FParity = Parity.Even
			WriteKommLog("Settings: " & FCom.Settings)
		End If
		
		If iVerbindungsart = 0 Then
			FCom.WriteData(mstrSendString)
		Else
			tempstring = AddParity(mstrSendString)
			FTCPClient.SendData(tempstring)
		End If
		frmAnimation.Antwort.Text = ""
		temp = ""
		
		If InStr(1, TDSModul.Command(PosAktuell).AntwortText, "IECWECKEN") = 0 Then
			
			
			StartTimerComm()
			
		Else
			Do Until v24tempty
				System.Windows.Forms.Application.DoEvents()
				iWarte = iWarte + 1
			Loop
			frmAnimation.Anfrage.Text = ""
			Delay((TDSModul.Weckpause))
			NextCommand()
		End If
	End Sub
	
	''' <summary>
	''' Stores the accumulated text as the command's RealAntwortText before any evaluation, then
	''' advances. ResetForNextCommand runs before PosAktuell is incremented, so the progress bar
	''' shows the command just finished. StopTimer runs before WhatToDo takes over.
	''' </summary>
	Public Sub NextCommand()
		TDSModul.Command(PosAktuell).RealAntwortText = SchnittstellenText
		'Passwort holen, Passwort in Command aufnehmen
		If InStr(1, TDSModul.Command(PosAktuell).Anfragetext, "add") And GetPasswordLevel = 1 Then
			TDSModul.Password = frmPasswords.txtPassword(1).Text
		ElseIf InStr(1, TDSModul.Command(PosAktuell).Anfragetext, "ade") And GetPasswordLevel = 2 Then
			TDSModul.Password = frmPasswords.txtPassword(3).Text
		ElseIf InStr(1, TDSModul.Command(PosAktuell).Anfragetext, "zae") And GetPasswordLevel = 3 Then
			TDSModul.Password = frmPasswords.txtPassword(5).Text
		End If
		'PRÜFSIEGEL
		Dim x As Short
		' PosText points at this command so that SaveValues(21) and the MWS forms can find the
		' reply of the "21!" or "24!" request.
		If InStr(1, TDSModul.Command(PosAktuell).Anfragetext, "21!") Then
			PosText = PosAktuell
			x = 21
			SaveValues(x)
		End If
		
		If InStr(1, TDSModul.Command(PosAktuell).Anfragetext, "24!") Then
			PosText = PosAktuell
			If TDSModul.window = "FRMMWSVORBEREITEN" Then frmMWSVorbereiten.FilltxtGeraet(True)
			If TDSModul.window = "FRMMWSBEENDEN" Then frmMWSBeenden.FilltxtGeraet_Beenden(True)
		End If
		'Batterieverbrauch auswerten:
		If InStr(1, TDSModul.Command(PosAktuell).Anfragetext, "R3") <> 0 And InStr(1, TDSModul.Command(PosAktuell).Anfragetext, "2(19)") <> 0 Then
			If checkBattVerbrauchsString(TDSModul.Command(PosAktuell).RealAntwortText) Then FillBatterieStatus(TDSModul.Command(PosAktuell).RealAntwortText)
		End If
		
		UpdateStatusBar()
		If TDSModul.Command(PosAktuell).Auswertung <> "" Then
			GenerateProtocolEntry("PRAMETERCHANGE", CStr(TDSModul.Command(PosAktuell).Korrekt), "")
		End If
		
		ResetForNextCommand()
		PosAktuell = PosAktuell + 1
		StopTimer()
		WhatToDo()
	End Sub
    
    
    ''' <summary>
    ''' Reads "34.(" up to "%" as the remaining capacity: for "34.(85%" at position 1, iP1=1 and
    ''' iP2=7 give Mid(s, 5, 2) = "85". Without both markers the previous capacity stays. The change
    ''' date lies between the first two semicolons and the insertion date between the second
    ''' semicolon and the next ")", both converted by frmBatterie.DatumAusText.
    ''' </summary>
    Public Sub FillBatterieStatus(ByRef sTmpString As String)
        
        Dim iP1, iP2 As Integer
        iP1 = InStr(sTmpString, "34.(")
        iP2 = InStr(sTmpString, "%")
        If iP1 > 0 And iP2 > iP1 Then
            sBattRestkapazität = Mid(sTmpString, iP1 + 4, iP2 - 1 - (iP1 + 3)) ' in % Umrechnen
        Else
            'Aktuelle restkapazität = Fehler im Rohstring
        End If
        
        iP1 = InStr(sTmpString, ";")
        iP2 = InStr(iP1 + 1, sTmpString, ";")
        
        sBattWechseldatum = CStr(frmBatterie.DatumAusText(Mid(sTmpString, iP1 + 1, iP2 - 1 - iP1)))
		
		iP1 = InStr(iP2 + 1, sTmpString, ")")
		
		sBattEinsetzdatum = CStr(frmBatterie.DatumAusText(Mid(sTmpString, iP2 + 1, iP1 - 1 - iP2)))
	End Sub
	
	''' <summary>
	''' Acts on the current CommandSet: after dialing ("ANRUFEN"), after an IP connect ("CONNECT"),
	''' or on hang-up ("AUFLEGEN"). Anrufphase becomes 3 when connected and 1 when not, and the
	''' Anrufen and Auflegen buttons are toggled to match.
	''' </summary>
	Public Sub Modemverwaltung()
		Dim exist As Short
		Select Case TDSModul.CommandSet
			Case "ANRUFEN"
				DeleteData()
				TDSModul.Anrufphase = 3
				frmModem.Anrufen.Enabled = False
				frmModem.Auflegen.Enabled = True
				UpdateStatusBar()
				
				If MODEMFEHLER <> "" Then
					' PosAktuell - 1 is used because NextCommand has already moved past the dial
					' command whose modem reply is shown. On a modem error only CommandSet and
					' fHangup are set; the port is not closed here.
					exist = MsgBox("Das am PC angeschlossene Modem meldet: " & vbCrLf & TDSModul.Command(PosAktuell - 1).RealAntwortText & vbCrLf & New String("-"c, 120) & vbCrLf & "Stellen Sie anhand der Modem-Dokumentation fest, was diese Meldung bedeutet!" & vbCrLf & "Beheben Sie das Problem!" & vbCrLf & "Versuchen Sie den Abruf erneut!", MsgBoxStyle.Information)
					
					TDSModul.CommandSet = "AUFLEGEN"
					TDSModul.fHangup = True
				Else
					' fConnect makes the "connection established" message appear once per
					' connection.
					If Not TDSModul.fConnect Then
						exist = MsgBox("Die Modemverbindung ist zustande gekommen" & vbCrLf & New String("-"c, 120) & vbCrLf & "Lassen Sie das Modemfenster offen und rufen Sie die Menüs Ihrer Wahl auf!" & vbCrLf & "Vergessen Sie nicht, nachdem Sie die Arbeiten erledigt haben, im Modemfenster " & vbCrLf & "die Datenfernübertragung mit der Taste 'Auflegen' oder 'Abbrechen' zu beenden!", MsgBoxStyle.Information, "Modemverbindung aktiv")
						TDSModul.fConnect = True
						TDSModul.fHangup = False
					End If
				End If
			Case "CONNECT"
				GenerateProtocolEntry("DEBUG_IP", "Modemverwaltung 1 IP_Verbunden = " & CStr(IP_Verbunden) & " Connected = " & CStr(FTCPClient.IsConnected), "")
				DeleteData()
				TDSModul.Anrufphase = 3
				UpdateStatusBar()
				If IP_Verbunden Then
					frmModem.Anrufen.Enabled = False
					frmModem.Auflegen.Enabled = True
					exist = MsgBox("Die IP-Verbindung ist zustande gekommen" & vbCrLf & New String("-"c, 120) & vbCrLf & "Lassen Sie das Fenster offen und rufen Sie die Menüs Ihrer Wahl auf!" & vbCrLf & "Vergessen Sie nicht, nachdem Sie die Arbeiten erledigt haben, im diesem Fenster " & vbCrLf & "die Datenfernübertragung mit der Taste 'Auflegen' oder 'Abbrechen' zu beenden!", MsgBoxStyle.Information, "IP-Verbindung aktiv")
					TDSModul.fConnect = True
					TDSModul.fHangup = False
				Else
					GenerateProtocolEntry("DEBUG_IP", "Modemverwaltung 2 IP_Verbunden = " & CStr(IP_Verbunden) & " Connected = " & CStr(FTCPClient.IsConnected), "")
					frmModem.Anrufen.Enabled = True
					frmModem.Auflegen.Enabled = False
					GenerateProtocolEntry("DEBUG_IP", "Modemverwaltung 3 vor Msgbox:" & GetDebugIPData, "")
					exist = MsgBox("Keine IP-Kommunikation!" & vbCrLf & New String("-"c, 120) & vbCrLf & "Prüfen Sie, ob IP-Adresse, Subnet-Maske und Port stimmen und ob das Ethernet-Kabel richtig gesteckt ist!", MsgBoxStyle.Information, "Keine IP-Verbindung!")
					TDSModul.fConnect = False
					TDSModul.fHangup = True
					TDSModul.CommandSet = "AUFLEGEN"
					TDSModul.fHangup = True
					TDSModul.Anrufphase = 1
					gEtherStopp()
					
				End If
				
			Case "AUFLEGEN"
				If iVerbindungsart = 0 Then
					TDSModul.Anrufphase = 1
					UpdateStatusBar()
					' The "not active" warning appears only when fHangup shows no earlier hang-up;
					' fHangup is set at the end, so repeated hang-ups stay silent.
					If Not TDSModul.fHangup Then
						exist = MsgBox("Modemverbindung NICHT aktiv", MsgBoxStyle.Information, "Modemverbindung NICHT aktiv")
					End If
					gCloseCOMPort()
				Else
					TDSModul.Anrufphase = 1
					UpdateStatusBar()
					gEtherStopp()
					If Not TDSModul.fHangup Then
						exist = MsgBox("IP-Verbindung NICHT aktiv", MsgBoxStyle.Information, "IP-Verbindung NICHT aktiv")
					End If
				End If
				frmModem.Anrufen.Enabled = True
				frmModem.Auflegen.Enabled = False
				TDSModul.fConnect = False
				TDSModul.fHangup = True
		End Select
		UpdateStatusBar()
	End Sub
	
	''' <summary>
	''' Prepares for the next command: clears the reply buffer, sets CommandCounter back to 1
	''' (CheckAntwort compares it against Repeats) and reads and drops any pending serial data, also
	''' during TCP sessions. The progress bar is updated only inside its Minimum to Maximum range,
	''' since ProgressBar.Value throws outside it.
	''' </summary>
	Public Sub ResetForNextCommand()
		SchnittstellenText = ""
		CommandCounter = 1
		FCom.ReadData()
		Dim iMin, iMax As Integer
		iMin = frmAnimation.ProgressBar1.Minimum
		iMax = frmAnimation.ProgressBar1.Maximum
		If PosAktuell >= iMin And PosAktuell <= iMax Then
			frmAnimation.ProgressBar1.Value = PosAktuell
		End If
	End Sub
	
	''' <summary>
	''' Returns False at once if the port name is not among the system's serial ports. A port
	''' already held by a connected modem (phase 3) counts as usable without being reopened. Other
	''' ports are tested by opening and closing the separate FTestCom object, so FCom is not
	''' affected; any error gives False.
	''' </summary>
	Public Function TestCom(mint As Short) As Boolean
		Dim lstComports As List(Of String)
		Dim sCompare As String
		lstComports = New List(Of String)
		Dim p As String
		For Each p In My.Computer.Ports.SerialPortNames
			lstComports.Add(p)
		Next p
		sCompare = "COM" & CStr(mint)
		If Not lstComports.Contains(sCompare) Then Return False
		
		On Error GoTo Error_open3
		If TDSModul.Anrufphase = 3 And mint = TDSModul.ModemSchnittstelle Then
			'Modem ist bereits angeschlossen
			TestCom = True
		Else
			TestCom = mdiTDSModul.FTestCom.OpenPort(mint)
			mdiTDSModul.FTestCom.ClosePort()
		End If
		Exit Function
Error_open3: 
		TestCom = False
	End Function
	
	Private Sub InitialisiereBluetooth()
		' Only 2400, 4800 and 9600 baud send a setup string; any other rate sends nothing.
		Select Case TDSModul.Baudrate
			Case 2400
				FCom.WriteData("þþBLUE07E13ÿ")
			Case 4800
				FCom.WriteData("þþBLUE07E14ÿ")
			Case 9600
				FCom.WriteData("þþBLUE07E15ÿ")
		End Select
	End Sub
	
	''' <summary>
	''' Evaluates a reply: ReadCom first, then CheckSchnittstellenText. A correct reply with no
	''' modem error moves on. A NAK also moves on, after adding a note to gsFehlermeldung unless it
	''' is a calibration parameter on the MWS end window. Too many tries or a modem error abort the
	''' exchange. Anything else restarts the comm timer to keep waiting.
	''' </summary>
	Public Sub CheckAntwort()
		Dim exist As Short
		Dim Kommtext As String
		StopTimerComm()
		ReadCom()
		
		
		'Prüft den Schnittstellentext, wenn die Anfrage mit true beantwortet werden konnte
		
		CheckSchnittstellenText()
		If TDSModul.Command(PosAktuell).Korrekt = True And MODEMFEHLER = "" Then
			'Die Anfrage konnte korrekt bearbeitet werden
			NextCommand()
		Else
			'Die Anfrage wurde nicht korrekt beantwortet, hat also ein falsches Format
			'-Wird ein Nak-Flag geliefert 1.Prüfe, welches Gerät angeschlossen ist und
			'dann Repeat für true definieren, repeats auf null oder 1 setzen,2. prüfun?
			If bFlagNAK Then
				bFlagNAK = False
				
				Dim sTmpCommand As String
				sTmpCommand = mGetPara(TDSModul.Command(PosAktuell).Anfragetext, 1)
				If TDSModul.window = "FRMMWSBEENDEN" And FilterEichPar(sTmpCommand) Then
					'KM2 weist 48.!0 mit <nak> zurück, wenn die Geräteart+Fabriknummer nicht stimmt-  deshalb NextCommand
					NextCommand()
				Else
					gsFehlermeldung = gsFehlermeldung & vbCrLf & "Die Anfrage '" & sTmpCommand & "' wurde mit <NAK> quittiert!"
					NextCommand()
				End If
				
			ElseIf CommandCounter > TDSModul.Command(PosAktuell).Repeats Or MODEMFEHLER <> "" Then
				'Kein Dialog ist gestartet, aber die Anfrage wurde bereits das vorgesehene mal
				'wiederhohlt und es kam keine korrekte Antwort. Zu prüfen ist, wo der Fehler liegt.
				
				frmAnimation.Close()
				'Der Email Port wir mehrmals geöfnet und geschlssen
				If FCom.CDHolding = False Then
					' The port stays open while CDHolding reports carrier, so a held modem line is
					' not dropped.
					gCloseCOMPort()
				End If
				StopTimer()
				
				' For the modem command sets the message describes the modem reply, and the
				' session ends through Modemverwaltung with "AUFLEGEN".
				If TDSModul.CommandSet = "ANRUFEN" Or TDSModul.CommandSet = "CONNECT" Or TDSModul.CommandSet = "AUFLEGEN" Then
					If MODEMFEHLER <> "" Then
						'Fehler am Modem
						Kommtext = "Das am PC angeschlossene Modem antwortet mit: " & MODEMFEHLER & vbCrLf
					ElseIf OldSchnittstellentext = "" Then
						Kommtext = "Das am PC angeschlossene Modem antwortet nicht!" & vbCrLf
					Else
						Kommtext = "Das am PC angeschlossene Modem antwortet mit:" & vbCrLf & OldSchnittstellentext & vbCrLf
					End If
					exist = MsgBox(Kommtext & New String("-"c, 120) & vbCrLf & "Prüfen Sie, ob das Modem am COM" & CStr(TDSModul.ModemSchnittstelle) & " angeschlossen ist!" & vbCrLf & "Prüfen Sie, ob das PC-Modem auf " & CStr(TDSModul.ModemBaudrate) & " Baud eingestellt ist!" & vbCrLf & "Prüfen Sie, ob die Modeminitialsierung richtig ist!" & vbCrLf & "Prüfen Sie, ob das PC-Modem auf das Protokoll '7E1' eingestellt ist!", MsgBoxStyle.Information)
					
					TDSModul.CommandSet = "AUFLEGEN"
					Modemverwaltung()
				Else
					' bProgrammstart suppresses the "device does not answer" message once and is
					' then cleared.
					If bProgrammstart Then
						bProgrammstart = False
					Else
						exist = MsgBox("Gerät antwortet nicht!" & vbCrLf & New String("-"c, 75) & vbCrLf & "Mögliche Ursachen:" & vbCrLf & "- Zugangsebene nicht ausreichend" & vbCrLf & "      (siehe Passwörter/Passwort eingeben)" & vbCrLf & "- Falscher COM-Port oder falsche Baudrate" & vbCrLf & "      (siehe Menü Einstellungen/Schnittstellen)" & vbCrLf & "- Bei KM2: Baudrate bei USB-Port des Gerätes=57600" & vbCrLf & "- Hardware nicht korrekt angeschlossen" & vbCrLf & vbCrLf & " Sie können die Kommunikation mit schneiden." & vbCrLf & "      (über Hilfe/Kommunikation)" & vbCrLf & " Sie können statt dessen eine Parameterdatei einlesen" & vbCrLf & "      (siehe Datenquelle/Datei oder" & vbCrLf & " eine Verbindung über Modem wählen!", MsgBoxStyle.Information)
					End If
				End If
				TDS.Typ = "???"
				TDS.Firmware = "???"
				UpdateStatusBar()
			Else
				'Die Anfrage sollte wiederhohlt werden.
				'es folgen Fehlermeldungen, solange die Anfrage nicht korrekt beantwortet wurde
				StartTimerComm()
			End If
		End If
	End Sub
	
	''' <summary>
	''' The form's Name decides which controls are read; for any other form the defaults stay
	''' (False, index -1, empty texts). Values go into TDSModul only for serial connections, and
	''' only frmTransfer writes them to TDSModul.ini. The phone number is written whenever the form
	''' is frmModem, whatever the connection type.
	''' </summary>
	Public Sub SetTransferValues(ByRef mform As System.Windows.Forms.Form)
		Dim frmM As frmModem
		Dim frmT As frmTransfer
        Dim temp As String

        frmM = Nothing
		frmT = Nothing
		If mform.Name = "frmModem" Then frmM = mform
		If mform.Name = "frmTransfer" Then frmT = mform
		
		If Not frmM Is Nothing Then TDSModul.Telefonnummer = Trim(frmM.Telefonnummer.Text)
		Dim bModemInit1 As Boolean
		Dim btonwahl As Boolean
		Dim bPulswahl As Boolean
		Dim lCOMindex As Short = -1 'IndexNr in Listbox ModemSchnittstelle ==> cSchnittstelle
		Dim iCOM As Short = -1 'tatsächlicher COM Port zu index
		Dim iBaud, iQuelle As Integer
		
		Dim sModemInit1, sModemInit2, sAmtsHolung As String
		sModemInit1 = ""
		sModemInit2 = ""
		sAmtsHolung = ""
		
		If Not frmM Is Nothing Then
			bModemInit1 = frmM.OptModemInit1.Checked
			btonwahl = frmM.OptTonwahl.Checked
			bPulswahl = frmM.OptPulsWahl.Checked
			lCOMindex = CShort(frmM.ModemSchnittstelle.SelectedIndex)
			' The list item's data holds the actual COM number for the selected index; no
			' selection (-1) later stores port 0.
			If lCOMindex >= 0 Then iCOM = VB6.GetItemData(frmM.ModemSchnittstelle, frmM.ModemSchnittstelle.SelectedIndex)
			iBaud = CInt(frmM.ModemBaudrate.SelectedItem)
			sModemInit1 = frmM.Modeminit1.Text
			sModemInit2 = frmM.Modeminit2.Text
			sAmtsHolung = frmM.Amtsholung.Text
		ElseIf Not frmT Is Nothing Then
			bModemInit1 = frmT.OptModemInit1.Checked
			btonwahl = frmT.OptTonwahl.Checked
			bPulswahl = frmT.OptPulsWahl.Checked
			lCOMindex = CShort(frmT.ModemSchnittstelle.SelectedIndex)
			If lCOMindex >= 0 Then iCOM = VB6.GetItemData(frmT.ModemSchnittstelle, frmT.ModemSchnittstelle.SelectedIndex)
			iBaud = CInt(frmT.ModemBaudrate.SelectedItem)
			sModemInit1 = frmT.Modeminit1.Text
			sModemInit2 = frmT.Modeminit2.Text
			sAmtsHolung = frmT.Amtsholung.Text
		End If
		temp = IniFileUtils.GetIniFileName("TDSModul.ini")
		
		If iVerbindungsart = 0 Then
			If bModemInit1 Then
				TDSModul.ModemOpt = 1
			Else
				TDSModul.ModemOpt = 2
			End If
			
			If btonwahl Then
				TDSModul.Waehlverfahren = "T"
			ElseIf bPulswahl Then
				TDSModul.Waehlverfahren = "P"
			Else
				TDSModul.Waehlverfahren = ""
			End If
			
			If lCOMindex = -1 Then
				TDSModul.ModemSchnittstelle = 0
			Else
				TDSModul.ModemSchnittstelle = iCOM
			End If
			
			TDSModul.ModemBaudrate = iBaud
			TDSModul.Modeminit1 = sModemInit1
			TDSModul.Modeminit2 = sModemInit2
			TDSModul.Amtsholung = sAmtsHolung
			
			If Not frmT Is Nothing Then
				If frmT.Schnittstelle.SelectedIndex = -1 Then
					TDSModul.Schnittstelle = 0
				Else
					TDSModul.Schnittstelle = CShort(VB6.GetItemData(frmT.Schnittstelle, frmT.Schnittstelle.SelectedIndex))
				End If
				
				gwriteIniFileValue(temp, "Schnittstelle", "Modemoption", CStr(TDSModul.ModemOpt))
				gwriteIniFileValue(temp, "Schnittstelle", "Waehlverfahren", CStr(TDSModul.Waehlverfahren))
				gwriteIniFileValue(temp, "Schnittstelle", "ModemCOM", CStr(TDSModul.ModemSchnittstelle))
				gwriteIniFileValue(temp, "Schnittstelle", "ModemBaudrate", CStr(TDSModul.ModemBaudrate))
				gwriteIniFileValue(temp, "Schnittstelle", "Modeminitialsierung1", CStr(TDSModul.Modeminit1))
				gwriteIniFileValue(temp, "Schnittstelle", "Modeminitialsierung2", CStr(TDSModul.Modeminit2))
				gwriteIniFileValue(temp, "Schnittstelle", "Amtsholung", CStr(TDSModul.Amtsholung))
				gwriteIniFileValue(temp, "Schnittstelle", "Bluetooth", CStr(TDSModul.Bluetooth))
				gwriteIniFileValue(temp, "Schnittstelle", "COM", CStr(TDSModul.Schnittstelle))
				
				' Any protocol other than "fix" stores 300 baud, the starting rate from which
				' ReadCom switches up after reading the identification letter.
				If frmT.cboProtokoll.SelectedItem.ToString = "fix" Then
					TDSModul.Baudrate = CInt(frmT.Baudrate.SelectedItem)
				Else
					TDSModul.Baudrate = 300
				End If
				
				gwriteIniFileValue(temp, "Schnittstelle", "Baudrate", CStr(TDSModul.Baudrate))
			End If
		End If
		
		If mform.Name = "frmModem" Then gwriteIniFileValue(temp, "Schnittstelle", "Telefonnummer", CStr(TDSModul.Telefonnummer))
		GenerateProtocolEntry("TRANSFER", "", "")
	End Sub
	
	''' <summary>
	''' Maps the "adg" value to a level: "1" gives 1, "2" or "3" give 2. The comparison is by text,
	''' so any value sorting after "3", such as "4", gives 3; other values such as "0" give 0.
	''' </summary>
	Public Function GetPasswordLevel() As Integer
		Dim CompString As String
		
		CompString = GetDelValue("adg")
		
		GetPasswordLevel = 0
		If CompString = "1" Then
			GetPasswordLevel = 1
		ElseIf CompString = "2" OrElse CompString = "3" Then
			GetPasswordLevel = 2
		ElseIf CompString > "3" Then
			GetPasswordLevel = 3
		End If
	End Function
	
	''' <summary>
	''' Returns the text after "/VALSARIX" and its baud letter up to "-V": "/VALSARIXDTDS-V03.50"
	''' gives "TDS". If either marker is missing, it returns "???".
	''' </summary>
	Public Function GerTyp(ByRef sSchnittAntw As String) As String
		Dim p1, p2 As Integer
		
		p1 = InStr(sSchnittAntw, "/VALSARIX")
		p2 = InStr(sSchnittAntw, "-V")
		If p1 > 0 And p2 > 0 Then
			GerTyp = Mid(sSchnittAntw, p1 + 10, p2 - p1 - 10)
		Else
			GerTyp = "???"
		End If
	End Function
	
	''' <summary>
	''' Reads type, firmware and, for "/?24!", the factory number from the identification. TypAlt
	''' takes the old Typ first, so the check at the end sees whether the type changed. Firmware is
	''' the six characters after the "-" of "-V": "-V03.50" gives "V03.50". The factory number runs
	''' from "0.2.(" to the next ";": "0.2.(12345678;" gives "12345678".
	''' </summary>
	Public Function ErmittleGeraeteTyp(ByRef sSchnittstellenAntwort As String, ByRef sAnfrage As String) As Short
		' fill_comtyp ' /VALSARIX050-V05.20190924;00000001/ 0.
		Dim sTmpAlterTyp As String
		Dim iP1, iP2, iP3 As Integer
		sTmpAlterTyp = ""
		iP2 = 0
		
		iP1 = InStr(sSchnittstellenAntwort, "/VALSARIX")
		If iP1 > 0 Then
			TDS.TypAlt = TDS.Typ
			TDS.Typ = GerTyp(sSchnittstellenAntwort)
			
			'setze TmpFirmware
			iP2 = InStr(sSchnittstellenAntwort, "-V")
			If iP2 > 0 Then
				TDS.FirmwareAlt = TDS.Firmware
				TDS.Firmware = Mid(sSchnittstellenAntwort, iP2 + 1, 6)
				FWVersion = getFWVersion(sSchnittstellenAntwort)
			Else
				TDS.Firmware = "???"
			End If
			
			'setze FabrikNummer
			If sAnfrage = "/?24!" Then
				iP2 = InStr(sSchnittstellenAntwort, "0.2.(")
				iP3 = InStr(iP2 + 1, sSchnittstellenAntwort, ";")
				If iP2 > 0 And iP3 > 0 Then
					TDS.Fabriknummer = Mid(sSchnittstellenAntwort, iP2 + 5, iP3 - iP2 - 5)
				Else
					TDS.Fabriknummer = "???"
				End If
			End If
			
		Else
			TDS.Typ = "???"
			TDS.Firmware = "???"
		End If
		
		If sTmpAlterTyp = "" Or sTmpAlterTyp = TDS.Typ Then ' Alternativtyp oder Typ sind gleich oder ""
			ErmittleGeraeteTyp = 1
		Else
			ErmittleGeraeteTyp = 0
		End If
		
		' A changed type reloads the database, the command list and the menu. A missing
		' identification sets Typ to "???", which also counts as a change unless the type was
		' already "???".
		If TDS.Typ <> TDS.TypAlt Then
			' Takes the maker's name after the leading slash of the identification.
			TDS.Hersteller = Mid(sSchnittstellenAntwort, iP1 + 1, 8)
			
			' Aligning the Alt fields makes the next call compare against this identification.
			TDS.TypAlt = TDS.Typ
			TDS.FirmwareAlt = TDS.Firmware
			
			gDbInit()
			gFillCommands()
			UpdateMenu(0)
		End If
	End Function
	
	''' <summary>
	''' Returns True when the request contains one of the parameter codes listed for the current
	''' device type; types not listed always give False. CheckAntwort uses it to pass over a NAK on
	''' the MWS end window without an error note.
	''' </summary>
	Private Function FilterEichPar(ByRef tempString As String) As Boolean
		FilterEichPar = False
		
		Select Case TDS.Typ
			Case "TC2"
				If InStr(tempString, "zcg") > 0 Or InStr(tempString, "zjaa") > 0 Or InStr(tempString, "zjba") > 0 Or InStr(tempString, "zjc") Then FilterEichPar = True
			Case "MC2"
				If InStr(tempString, "zcg") > 0 Or InStr(tempString, "zjbe") > 0 Or InStr(tempString, "zjbf") > 0 Or InStr(tempString, "zjce") Then FilterEichPar = True
			Case "TDS"
				If InStr(tempString, "zcg") > 0 Then FilterEichPar = True
			Case "MCO"
				If InStr(tempString, "zcg") > 0 Then FilterEichPar = True
		End Select
		
		
	End Function
End Module
