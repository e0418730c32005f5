' Handles the network connection. A single TCP socket is created on first use and shared through
' FTCPClient, a flag records whether a connection is up, and helpers split the stored address
' string of the form host:port. gEtherConnect fills the parity table, switches parity on, parses
' the address and connects. It then calls the main form's connect handler and logs socket details.
' gEtherStopp closes the socket and polls until it reports disconnected. TestParity and AddParity
' index the table by character code, so IniEtherParity must run before either of them.
Option Strict Off
Option Explicit On
Imports System
Public Module ModEther
	''' <summary>
	''' Set by gEtherConnect on success and refreshed by gEtherStopp from the socket state.
	''' </summary>
	Public IP_Verbunden As Boolean
	''' <summary>
	''' Connection kinds; TestTelNr returns these same numbers 0, 1 and 2.
	''' </summary>
	Public Const Seriell As Short = 0
	Public Const IP As Short = 1
	Public Const URL As Short = 2
	Private bParity As Boolean
	Private aParity() As Integer
	
	Private _tcpClient As MyTCPSocket = Nothing
	''' <summary>
	''' Creates the socket on first access, so all callers share one instance for the life of the
	''' program.
	''' </summary>
	Public ReadOnly Property FTCPClient As MyTCPSocket
		Get
			If _tcpClient Is Nothing Then
				_tcpClient = New MyTCPSocket()
			End If
			Return _tcpClient
		End Get
	End Property
	
	''' <summary>
	''' Fills the lookup table used by TestParity and AddParity, which index it directly with a
	''' character code or value.
	''' </summary>
	Sub IniEtherParity()
		aParity = New Integer() {0, 129, 130, 3, 132, 5, 6, 135, 136, 9, 10, 139, 12, 141, 142, 15, 144, 17, 18, 147, 20, 149, 150, 23, 24, 153, 154, 27, 156, 29, 30, 159, 160, 33, 34, 163, 36, 165, 166, 39, 40, 169, 170, 43, 172, 45, 46, 175, 48, 177, 178, 51, 180, 53, 54, 183, 184, 57, 58, 187, 60, 189, 190, 63, 192, 65, 66, 195, 68, 197, 198, 71, 72, 201, 202, 75, 204, 77, 78, 207, 80, 209, 210, 83, 212, 85, 86, 215, 216, 89, 90, 219, 92, 221, 222, 95, 96, 225, 226, 99, 228, 101, 102, 231, 232, 105, 106, 235, 108, 237, 238, 111, 240, 113, 114, 243, 116, 245, 246, 119, 120, 249, 250, 123, 252, 125, 126, 255, _
			0, 129, 130, 3, 132, 5, 6, 135, 136, 9, 10, 139, 12, 141, 142, 15, 144, 17, 18, 147, 20, 149, 150, 23, 24, 153, 154, 27, 156, 29, 30, 159, 160, 33, 34, 163, 36, 165, 166, 39, 40, 169, 170, 43, 172, 45, 46, 175, 48, 177, 178, 51, 180, 53, 54, 183, 184, 57, 58, 187, 60, 189, 190, 63, 192, 65, 66, 195, 68, 197, 198, 71, 72, 201, 202, 75, 204, 77, 78, 207, 80, 209, 210, 83, 212, 85, 86, 215, 216, 89, 90, 219, 92, 221, 222, 95, 96, 225, 226, 99, 228, 101, 102, 231, 232, 105, 106, 235, 108, 237, 238, 111, 240, 113, 114, 243, 116, 245, 246, 119, 120, 249, 250, 123, 252, 125, 126, 255}
	End Sub
	
	Sub SetEtherParity(ByRef ibParity As Boolean)
		bParity = ibParity
	End Sub
	
	''' <summary>
	''' Returns 0 when the table maps the value to itself and 1 otherwise; the argument doubles as
	''' the table index.
	''' </summary>
	Function TestParity(ByVal vWert As Short) As Short
		TestParity = IIf(vWert = aParity(vWert), 0, 1)
	End Function
	
	''' <summary>
	''' Replaces each character in place with its table entry using the Mid statement. Characters
	''' that map to themselves are left as they are. Since sText is ByVal, the caller's string is
	''' not changed.
	''' </summary>
	Function AddParity(ByVal sText As String) As String
		Dim iCount As Integer
		Dim iWert As Short
		For iCount = 1 To Len(sText)
			iWert = Asc(Mid(sText, iCount, 1))
			If iWert <> aParity(iWert) Then Mid(sText, iCount, 1) = Chr(aParity(iWert))
		Next iCount
		AddParity = sText
	End Function
	
	''' <summary>
	''' Clears bit 7 of each character, so code 200 becomes 72 (200 And 127); codes below 128 pass
	''' through unchanged.
	''' </summary>
	Function DelParity(ByVal sText As String) As String
		Dim iCount As Integer
		Dim iWert As Short
		For iCount = 1 To Len(sText)
			iWert = Asc(Mid(sText, iCount, 1))
			If iWert And 128 Then Mid(sText, iCount, 1) = Chr(iWert And 127)
		Next iCount
		DelParity = sText
	End Function
	
	Private Function CountZei(ByVal sText As String, ByVal sZei As String) As Short
		Dim iZaehler As Short
		Dim iBeginn As Short
		Dim iLen As Short
		Dim bEnd As Boolean
		iZaehler = 0
		iBeginn = 0
		iLen = Len(sText)
		If iLen > 0 Then
			Do 
				iBeginn = InStr(iBeginn + 1, sText, sZei)
				If iBeginn Then iZaehler = iZaehler + 1
				bEnd = (iBeginn = 0) OrElse (iBeginn = iLen)
			Loop While Not bEnd
		End If
		CountZei = iZaehler
	End Function
	
	Function TestTelNr(ByVal sTelNr As String) As Short
		Dim iDP As Short
		
		iDP = InStr(sTelNr, ":")
		If iDP <= 0 Then
			TestTelNr = 0
		ElseIf CountZei(sTelNr, ".") = 3 Then 
			TestTelNr = 1
		Else
			TestTelNr = 2
		End If
	End Function
	
	''' <summary>
	''' The host is the text before the first colon. With no colon, or a colon in first position,
	''' the result is empty, and gEtherConnect rejects it.
	''' </summary>
	Public Function EtherZiel() As String
		Dim sString As String
		Dim iPos As Short
		
		sString = modMain.TDSModul.Telefonnummer
		iPos = InStr(sString, ":")
		
		If iPos > 1 Then
			EtherZiel = Left(sString, iPos - 1)
		Else
			EtherZiel = ""
		End If
	End Function
	
	Public Function EtherPort() As Integer
		Dim sString As String
		Dim iPos As Short
		Dim iPort As Integer
		
		iPort = 0
		sString = modMain.TDSModul.Telefonnummer
		iPos = InStr(sString, ":")
		
		If iPos > 0 And iPos < Len(sString) Then
			sString = Mid(sString, iPos + 1)
			iPort = CInt(sString)
		End If
		
		EtherPort = iPort
	End Function
	
	''' <summary>
	''' The table is built and parity switched on before the address is checked, so both are set
	''' even when the connection is refused.
	''' </summary>
	Sub gEtherConnect()
		Dim sHost As String
		Dim iPort As Integer
		Dim vContent As Boolean
		Dim dummy As String
		
		IniEtherParity()
		
		vContent = True
		Call SetEtherParity(vContent)
		sHost = EtherZiel
		iPort = EtherPort
		
		' An empty host or a port of 0 ends here without touching the socket.
		If sHost = "" OrElse iPort = 0 Then
			System.Windows.Forms.MessageBox.Show("Keine gültigen Kommunikations-Einstellungen. Bitte prüfen Sie die IP-Adresse und den Port.", "IP-Verbindung", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
		Else
			dummy = "DEBUG_IP"
			Call GenerateProtocolEntry(dummy, "gEtherConnect: vor Connectbefehl: Connected = " & FTCPClient.IsConnected(), "")
			
			' On success, the main form's connect handler is called directly with no sender and no
			' event arguments.
			If FTCPClient.Connect(sHost, iPort, -1) Then
				IP_Verbunden = True
				Call My.Forms.mdiTDSModul.tcpclient_ConnectEvent(Nothing, Nothing)
			Else
				System.Windows.Forms.MessageBox.Show("Eine IP-Verbindung konnte nicht hergestellt werden. Bitte prüfen Sie die IP-Adresse und den Port.", "IP-Verbindung", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
			End If
			
			Call GenerateProtocolEntry("DEBUG_IP", "gEtherConnect:  " & GetDebugIPData(), "")
			
			' Runs after both a successful and a failed connect attempt.
			Call Modemverwaltung()
		End If
	End Sub
	
	''' <summary>
	''' Closes once, then reads the socket state. Only if the socket already reports disconnected
	''' does it close again, poll for up to 21 rounds of Delay(0.5F), and reset the connection kind
	''' to 0.
	''' </summary>
	Sub gEtherStopp()
		
		Dim iZaehler As Short
		Call GenerateProtocolEntry("DEBUG_IP", "gEtherStopp: vor Abfrage " & GetDebugIPData(), "")
		
		FTCPClient.Close()
		
		IP_Verbunden = FTCPClient.IsConnected()
		
		If Not IP_Verbunden Then
			Try
				FTCPClient.Close()
				For iZaehler = 0 To 20
					Call Delay(0.5F)
					If Not FTCPClient.IsConnected() Then Exit For
				Next iZaehler
				IP_Verbunden = FTCPClient.IsConnected()
				iVerbindungsart = 0
			Catch ex As Exception
				Call MsgBox("Fehler beim Trennen der Verbindung aufgetreten", MsgBoxStyle.Information, "gEtherStopp")
				Call GenerateProtocolEntry("DEBUG_IP", "gEtherStopp: Fehler aufgetreten: " & ex.ToString(), "")
			End Try
		End If
	End Sub
	
	''' <summary>
	''' Each item starts on a new line followed by seven tabs.
	''' </summary>
	Function GetDebugIPData() As String
		Dim sCRLF As String
		sCRLF = vbCrLf & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab
		
		Return (sCRLF & "LocalHostname: " & FTCPClient.LocalHostName() & sCRLF & "Protocol: " & FTCPClient.Protocol() & sCRLF & "RemoteHost: " & FTCPClient.RemoteHostName() & sCRLF & "SocketHandle: " & FTCPClient.SocketHandle())
	End Function
End Module
