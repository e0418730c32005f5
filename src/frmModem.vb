' Form for entering modem or network connection settings, starting and ending a connection, and
' taking a number from the customer list. On load, the port and baud-rate lists are filled and set
' from the values stored on TDSModul, and the buttons are enabled according to
' TDSModul.Anrufphase. Anrufen_Click checks the input with ValidateTelNr, chooses the command
' through ModEther.TestTelNr, stores the settings on TDSModul, then calls
' mdiTDSModul.SetTransferValues and StartReadParameter. bModemGewählt decides whether the input is
' treated as a dial number or as IP:port.
Imports Microsoft.VisualBasic.Compatibility.VB6

Friend Class frmModem

    Public Sub Anrufen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Anrufen.Click
        If ValidateTelNr(Telefonnummer.Text, True) = True Then
            TDSModul.Telefonnummer = Telefonnummer.Text
            ' This only warns; the call still goes ahead without a channel.
            If chkSSU.CheckState = CheckState.Checked And cboSSUKanal.SelectedIndex < 1 Then MsgBox("Bitte wählen Sie einen Kanal für den SSU")

            ' iVerbindungsart is kept for Auflegen_Click, which uses it to pick how to hang up; 0
            ' means the "ANRUFEN" command, any other value "CONNECT".
            iVerbindungsart = ModEther.TestTelNr(TDSModul.Telefonnummer)

            If iVerbindungsart = 0 Then
                TDSModul.CommandSet = "ANRUFEN"
            Else
                TDSModul.CommandSet = "CONNECT"
            End If

            ' Phase 2 matches the load-time case "Verbindung wird aufgebaut", where both buttons
            ' stay disabled.
            TDSModul.Anrufphase = 2

            TDSModul.SSU = (chkSSU.CheckState = CheckState.Checked)
            ' With nothing selected, SelectedIndex is -1 and is stored as -1.
            TDSModul.SSUKanal = CShort(cboSSUKanal.SelectedIndex)
            ' The button is enabled again only if StartReadParameter returns False.
            Anrufen.Enabled = False
            ' bis alles erkannt
            TDS.Typ = "???"
            TDS.Firmware = "???"

            mdiTDSModul.SetTransferValues(Me)
            If StartReadParameter(True) = False Then Anrufen.Enabled = True
        Else
            MessageBox.Show("Keine gültigen Kommunikations-Einstellungen. Bitte prüfen Sie diese.", "Verbindungsaufbau", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Public Sub Auflegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Auflegen.Click
        TDSModul.CommandSet = "AUFLEGEN"
        ' For connection type 0, hanging up goes through StartReadParameter with phase 4, which
        ' leaves both buttons disabled on the next load; other types go straight to
        ' Modemverwaltung.
        If iVerbindungsart = 0 Then
            TDSModul.Anrufphase = 4
            Auflegen.Enabled = False
            StartReadParameter(True)
        Else
            Modemverwaltung()
        End If
    End Sub

    Private Sub chkSSU_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSSU.CheckStateChanged
        TDSModul.SSU = (chkSSU.CheckState = CheckState.Checked)
        cboSSUKanal.Visible = TDSModul.SSU
        lblKanal.Visible = TDSModul.SSU
    End Sub

    Private Sub DFUAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DFUAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub frmModem_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any failing step, such as setting SelectedIndex on an empty port list, is skipped and
        ' loading continues.
        On Error Resume Next

        FillCombobox()

        ModemSchnittstelle.SelectedIndex = GetPortListIndex(TDSModul.ModemSchnittstelle)

        ' 2400 is added last, so the indices don't follow numeric order; the Select below must use
        ' the same order.
        ModemBaudrate.Items.Add("4800")
        ModemBaudrate.Items.Add("9600")
        ModemBaudrate.Items.Add("14400")
        ModemBaudrate.Items.Add("19200")
        ModemBaudrate.Items.Add("38400")
        ModemBaudrate.Items.Add("57600")
        ModemBaudrate.Items.Add("2400")

        Select Case TDSModul.ModemBaudrate
            Case "4800"
                ModemBaudrate.SelectedIndex = 0
            Case "9600"
                ModemBaudrate.SelectedIndex = 1
            Case "14400"
                ModemBaudrate.SelectedIndex = 2
            Case "19200"
                ModemBaudrate.SelectedIndex = 3
            Case "38400"
                ModemBaudrate.SelectedIndex = 4
            Case "57600"
                ModemBaudrate.SelectedIndex = 5
            Case "2400"
                ModemBaudrate.SelectedIndex = 6
            ' An unknown stored rate falls back to index 1, which is "9600".
            Case Else
                ModemBaudrate.SelectedIndex = 1
        End Select

        Modeminit1.Text = TDSModul.Modeminit1
        Modeminit2.Text = TDSModul.Modeminit2
        Amtsholung.Text = TDSModul.Amtsholung

        If TDSModul.ModemOpt = 1 Then
            OptModemInit1.Checked = True
        Else
            OptModemInit2.Checked = True
        End If

        ' Any other value leaves both dialing options as they are.
        If TDSModul.Waehlverfahren = "T" Then
            OptTonwahl.Checked = True
        ElseIf TDSModul.Waehlverfahren = "P" Then
            OptPulsWahl.Checked = True
        End If

        Telefonnummer.Text = TDSModul.Telefonnummer

        ' Phases outside 1 to 4 leave the buttons in their designer state.
        Select Case TDSModul.Anrufphase
            Case 1 'Verbindung unterbrochen
                Anrufen.Enabled = True
                Auflegen.Enabled = False
            Case 2 'Verbindung wird aufgebaut
                Anrufen.Enabled = False
                Auflegen.Enabled = False  'Wiedeholung
            Case 3 'Verbindung steht
                Anrufen.Enabled = False
                Auflegen.Enabled = True
            Case 4
                Anrufen.Enabled = False
                Auflegen.Enabled = False
        End Select

        DoubleBuffered = MyHelper.InitThisForm(Me, False)
        Size = New Size(400, 475)

    End Sub

    ''' <summary>
    ''' Probes COM1 to COM255 with TestCom and adds each port that is found, with its port number as
    ''' item data. iItemsAdded actually counts the missing ports, so iNumberLooped - iItemsAdded - 1
    ''' is the index of the new item. For example, with COM1 missing, COM2 gets index 2-1-1=0, and
    ''' with COM3 also missing, COM4 gets 4-2-1=1.
    ''' </summary>
    Private Sub FillCombobox()
        Dim iNumberLooped As Short
        Dim iItemsAdded As Short
        iItemsAdded = 0

        For iNumberLooped = 1 To 255
            If TestCom(iNumberLooped) = True Then
                Call ModemSchnittstelle.Items.Add("COM" & CStr(iNumberLooped))
                Call SetItemData(ModemSchnittstelle, CShort(iNumberLooped - iItemsAdded) - 1, iNumberLooped)
            Else
                iItemsAdded = iItemsAdded + 1
            End If
        Next iNumberLooped

    End Sub

    ''' <summary>
    ''' Linear search for the item whose data equals the stored port number. When none matches, the
    ''' result is 0 either way, because that is the default for Short; the message appears only in
    ''' modem mode.
    ''' </summary>
    Private Function GetPortListIndex(ByRef mint As Short) As Short
        Dim i As Short
        For i = 0 To ModemSchnittstelle.Items.Count - 1
            If GetItemData(ModemSchnittstelle, i) = mint Then
                GetPortListIndex = i
                Exit Function
            End If
        Next i

        If bModemGewählt = True Then
            MsgBox("Der von Ihnen früher eingestellte COM-Port wurde nicht gefunden, bitte überprüfen Sie die Einstellungen für die COM-Ports", MsgBoxStyle.Information)
            GetPortListIndex = 0
        End If
    End Function

    Private Sub frmModem_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing the form always sends a hang-up through Modemverwaltung, whatever the current
        ' phase.
        TDSModul.CommandSet = "AUFLEGEN"
        Modemverwaltung()
    End Sub

    Private Sub MoteKunden_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MoteKunden.Click
        Dim Kunden As New FrmKunden(TDSModul.VerzeichnisMote, "", 1000)
        'beim DblClick in der Kundenliste den Eintrag gleich wählen und die Liste schliessen 
        Kunden.FMoteKuLi.F_DblClick_MarkItem = False
        Kunden.FMoteKuLi.F_DblClick_Edit = False
        Kunden.FMoteKuLi.F_DblClick_Close = True

        If Kunden.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Kunde is read only after the dialog returns OK; an empty phone number leaves the
            ' field unchanged.
            If Not (Kunde Is Nothing) AndAlso Kunde.TelNr <> "" Then
                Telefonnummer.Text = Kunde.TelNr

                ' If the number doesn't fit the current mode, the mode is switched and DFUTyp
                ' updates the visible fields; bMeldung False keeps this silent.
                If ValidateTelNr(Kunde.TelNr, False) = False Then
                    'Bei der Rückmeldung kein Modem austauschen
                    bModemGewählt = Not (bModemGewählt)
                    DFUTyp(bModemGewählt)

                End If

            End If
        End If
        Kunden.Dispose()


    End Sub

    ''' <summary>
    ''' True shows the port settings and labels the field as a dial number; False hides them and
    ''' asks for "IP-Adresse:Portnummer".
    ''' </summary>
    Public Sub DFUTyp(ByRef Modem As Boolean)

        If Modem = True Then
            frmModemschnittstelle.Visible = True
            lAbrufnummer.Text = "Abrufnummer:"
        Else
            frmModemschnittstelle.Visible = False
            lAbrufnummer.Text = "IP-Adresse:Portnummer:"
        End If

    End Sub

    ''' <summary>
    ''' In modem mode, the input is rejected if it is empty or contains '.' or ':'. Otherwise it
    ''' must be IP:port split at the first ':', with a numeric port from 0 to 65535; the address
    ''' part is then checked by frmDFU.chkIPAdresse, whose returned text becomes the error. An empty
    ''' error means the input is valid.
    ''' </summary>
    Function ValidateTelNr(ByRef sNummer As String, ByRef bMeldung As Boolean) As Boolean
        Dim sFehler As String = ""

        If bModemGewählt = True Then
            If Len(sNummer) = 0 Then
                sFehler = "Das Feld 'Abrufnummer' darf nicht leer sein!"
            Else
                Dim iPos As Short = InStr(sNummer, ".")
                If iPos > 0 Then
                    sFehler = "Es dürfen keine Punkte in einer Abrufnummer sein!"
                Else
                    iPos = InStr(sNummer, ":")
                    If iPos > 0 Then
                        sFehler = "Es darf kein ':' in einer Abrufnummer sein!"
                    End If
                End If
            End If
        Else
            Dim iPos As Short = InStr(sNummer, ":")
            If iPos > 0 Then
                Dim Portnummer As String = Microsoft.VisualBasic.Right(sNummer, Len(sNummer) - iPos)
                Dim IPAdresse As String = Microsoft.VisualBasic.Left(sNummer, iPos - 1)

                If Len(Portnummer) > 0 Then
                    If IsNumeric(Portnummer) Then
                        If CDbl(Portnummer) < 0 Or CDbl(Portnummer) > 65535 Then
                            sFehler = "Die Portnummer zwischen 0 und 65535 liegen!"
                        Else
                            sFehler = frmDFU.chkIPAdresse(IPAdresse, "IP-Adresse")
                        End If
                    Else
                        sFehler = "Portnummer muss eine Zahl sein!"
                    End If
                Else
                    sFehler = "Bitte eine Portnummer angeben!"
                End If
            Else
                sFehler = "Bitte eine Portnummer mit vorangestelltem ':' angeben!"
            End If
        End If


        If sFehler = "" Then
            ValidateTelNr = True
        Else
            ValidateTelNr = False
            ' Callers pass bMeldung False to test a number without showing a message.
            If bMeldung = True Then MsgBox(sFehler)
        End If

    End Function

End Class
