' Dialog that edits the serial transfer settings: data port, protocol, baud rate, modem port,
' modem baud rate, init strings, dialling method and the Bluetooth flag. On load it probes COM
' ports to fill both port lists and then selects the entries matching the values held in TDSModul.
' OK passes the form to mdiTDSModul.SetTransferValues, clears data and refreshes the menu and
' status bar. Cancel only has to restore Bluetooth, because that flag is written to TDSModul the
' moment the box changes.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility.VB6

Friend Class frmTransfer
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Bluetooth value as it was at load, so Cancel can undo the live change made by the check box
    ''' handler.
    ''' </summary>
    Private bBluetoothBeimLaden As Boolean
    Private Sub cboProtokoll_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboProtokoll.SelectedIndexChanged
        ' Index 0 (Vario) forces the baud rate to the second item, "4800" given the list built at
        ' load, and greys the box; any other protocol leaves it editable.
        If Me.cboProtokoll.SelectedIndex = 0 Then
            'Vario-Protokoll
            With Me.Baudrate
                .DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
                .SelectedIndex = 1
                .BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
                .Enabled = False
            End With
        Else
            'Fix-Protokoll
            With Me.Baudrate
                .DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
                .SelectedIndex = 1
                .BackColor = System.Drawing.Color.White
                .Enabled = True
            End With
        End If
    End Sub
    Private Sub chkBluetooth_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkBluetooth.CheckStateChanged
        ' The flag changes as soon as the box is ticked, before OK; Cancel restores the value read
        ' at load.
        ' Loading the form also fires this with the stored value.
        TDSModul.Bluetooth = ((Me.chkBluetooth.CheckState = System.Windows.Forms.CheckState.Checked))
    End Sub
    Private Sub cmdTransferCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdTransferCancel.Click
        TDSModul.Bluetooth = bBluetoothBeimLaden
        Me.Close()
    End Sub
    Private Sub cmdTransferOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdTransferOK.Click
        '######################################################
        'Hier erfolgen die Eingaben für die serielle Übertragung
        '######################################################
        Call mdiTDSModul.SetTransferValues(Me)
        ' SetTransferValues gets the form while its controls still hold the choices, so it must
        ' run before Close.
        Call HideAllWindows(Me.Name, 2)
        TDSModul.window = ""

        DeleteData()
        Me.Close()
        ' The flag is set after the form closes, and the device type, menu and status bar updates
        ' follow.
        bProgrammstart = True

        Call GeraeteTyp()
        Call UpdateMenu(0)
        Call UpdateStatusBar()
    End Sub
    Private Sub frmTransfer_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        DoubleBuffered = MyHelper.InitThisForm(Me, False)
        Me.Size = New System.Drawing.Size(600, 315)
        ' If the port list is empty, GetPortListIndex returns 0 and setting SelectedIndex to 0
        ' raises an error; Resume Next skips it and loading continues.
        On Error Resume Next

        Call FillCombobox()
        ' The stored value is a port number, not a list position; the lookup maps it through the
        ' item data.
        Schnittstelle.SelectedIndex = GetPortListIndex(TDSModul.Schnittstelle)
        ModemSchnittstelle.SelectedIndex = GetPortListIndex(TDSModul.ModemSchnittstelle)

        With Baudrate
            .Items.Add("2400")
            .Items.Add("4800")
            .Items.Add("9600")
            .Items.Add("14400")
            .Items.Add("19200")
            .Items.Add("38400")
            .Items.Add("57600")
            ' A stored "300" means the Vario protocol. Setting the protocol index fires its
            ' handler, which selects item 1; the loop below then overrides that with the stored
            ' rate if it is listed. "300" matches nothing, so the rate stays "4800".
            If TDSModul.Baudrate = "300" Then
                Me.cboProtokoll.SelectedIndex = 0
            Else
                Me.cboProtokoll.SelectedIndex = 1
            End If
            For n As Short = 0 To Baudrate.Items.Count - 1
                If Baudrate.Items(n).ToString = TDSModul.Baudrate.ToString Then
                    Baudrate.SelectedIndex = n
                    Exit For
                End If
            Next
        End With

        With ModemBaudrate
            .Items.Add("4800")
            .Items.Add("9600")
            .Items.Add("14400")
            .Items.Add("19200")
            .Items.Add("38400")
            .Items.Add("57600")
            ' An unknown stored rate falls back to index 1, "9600".
            Select Case (TDSModul.ModemBaudrate)
                Case ("4800")
                    .SelectedIndex = 0
                Case ("9600")
                    .SelectedIndex = 1
                Case ("14400")
                    .SelectedIndex = 2
                Case ("19200")
                    .SelectedIndex = 3
                Case ("38400")
                    .SelectedIndex = 4
                Case ("57600")
                    .SelectedIndex = 5
                Case Else
                    .SelectedIndex = 1
            End Select
        End With
        Modeminit1.Text = TDSModul.Modeminit1
        Modeminit2.Text = TDSModul.Modeminit2
        Amtsholung.Text = TDSModul.Amtsholung

        ' ModemOpt 1 picks init string 1; every other value picks init string 2.
        If TDSModul.ModemOpt = 1 Then
            OptModemInit1.Checked = True
        Else
            OptModemInit2.Checked = True
        End If
        ' Captured before CheckState is set, because setting it runs the check box handler, which
        ' overwrites TDSModul.Bluetooth.
        bBluetoothBeimLaden = TDSModul.Bluetooth
        If TDSModul.Bluetooth Then
            Me.chkBluetooth.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            Me.chkBluetooth.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        ' Values other than "T" or "P" leave both dialling options as the designer set them.
        If TDSModul.Waehlverfahren = "T" Then
            OptTonwahl.Checked = True
        ElseIf TDSModul.Waehlverfahren = "P" Then
            OptPulsWahl.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Spins until v24tempty reports True, counting the passes in TimeOut.
    ''' </summary>
    Private Sub TxEndeWarten()
        Dim TimeOut As Integer
        Do Until v24tempty()
            TimeOut += 1
        Loop
    End Sub
    Private Sub frmTransfer_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End Sub
    ''' <summary>
    ''' netFW is True, so ports are found by calling TestCom for numbers 1 to 255. Both port lists
    ''' get identical items, and each item's data holds its port number.
    ''' </summary>
    Private Sub FillCombobox()
        Dim i As Short
        Dim L As Short = 0
        Dim netFW As Boolean = True

        If netFW = False Then
            For Each s As String In My.Computer.Ports.SerialPortNames
                Dim tag As Integer = Integer.Parse(s.Replace("COM", ""))
                Dim index As Integer = Schnittstelle.Items.Add(s)
                SetItemData(Schnittstelle, index, tag)
                ModemSchnittstelle.Items.Add(s)
                SetItemData(ModemSchnittstelle, index, tag)
            Next
        Else

            For i = 1 To 255
                If TestCom(i) Then
                    Schnittstelle.Items.Add("COM" & i)
                    ' L counts failed numbers, so i - L - 1 is the index just added. Example: COM1
                    ' fails (L=1), COM2 gives 2-1-1=0, COM3 fails (L=2), COM4 gives 4-2-1=1.
                    SetItemData(Schnittstelle, i - L - 1, i)
                    ModemSchnittstelle.Items.Add("COM" & i)
                    SetItemData(ModemSchnittstelle, i - L - 1, i)
                Else
                    L = L + 1
                End If
            Next i
        End If

        ' Both protocol entries carry item data 0.
        SetItemData(cboProtokoll, 0, 0)
        SetItemData(cboProtokoll, 1, 0)
    End Sub
    ''' <summary>
    ''' Returns the position in Schnittstelle whose item data equals mint. The modem list can use
    ''' the same result because both lists are filled alike. If the list is empty or the port is
    ''' missing, it shows a message and returns the default 0.
    ''' </summary>
    Private Function GetPortListIndex(ByRef mint As Short) As Short
        Dim a, i As Object
        Dim n As Short
        n = Schnittstelle.Items.Count
        If n < 1 Then
            a = MsgBox("Ihr Computer besitzt offenbar keine COM-Ports." & vbNewLine & _
                       "Schließen Sie z.B. einen USB-Adapter an " & _
                       "und erzeugen Sie einen virtuellen COM-Port!", MsgBoxStyle.Information)
            Exit Function
        End If

        For i = 0 To n - 1
            If GetItemData(Schnittstelle, CInt(i)) = mint Then
                GetPortListIndex = CShort(i)
                Exit Function
            End If
        Next i
        a = MsgBox("Der von Ihnen früher eingestellte COM-Port wurde nicht gefunden, bitte überprüfen Sie die Einstellungen für die COM-Ports", MsgBoxStyle.Information)
    End Function
    ''' <summary>
    ''' Keeps the two init options exclusive. Clearing the other option fires this handler again,
    ''' but Checked is then False, so nothing more happens.
    ''' </summary>
    Private Sub OptModemInit_ExclusiveCheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptModemInit1.CheckedChanged, OptModemInit2.CheckedChanged
        If sender Is Me.OptModemInit1 AndAlso Me.OptModemInit1.Checked Then
            Me.OptModemInit2.Checked = False
        ElseIf sender Is Me.OptModemInit2 AndAlso Me.OptModemInit2.Checked Then
            Me.OptModemInit1.Checked = False
        End If
    End Sub
End Class
