Imports System.IO.Ports
Imports System.Text

''' <summary>
''' Wraps one serial port. Text is sent and received as Windows-1252, one byte per character, and
''' every send and receive goes to the trace callback.
''' </summary>
Public Class MySerialCom
    Private _cbTrace As VBCallBacks.CB_String = Nothing
    Private ReadOnly _port As SerialPort

    Public Property FCBTrace() As VBCallBacks.CB_String
        Get
            Return Me._cbTrace
        End Get
        Set(ByVal value As VBCallBacks.CB_String)
            Me._cbTrace = value
        End Set
    End Property

    Public Property Tag As String = ""

    Public Sub New(ByVal iBaudRate As Integer, ByVal pParity As Parity, ByVal pStopBits As StopBits, ByVal iDataBits As Integer, ByVal sPortName As String)
        _port = New SerialPort(sPortName, iBaudRate, pParity, iDataBits, pStopBits)
        _port.Encoding = Encoding.GetEncoding("Windows-1252")
    End Sub

    Public ReadOnly Property FSerialCOM As SerialPort
        Get
            Return _port
        End Get
    End Property

    ' The settings are properties of the port itself, so a change while it is open takes effect at once.
    Public Property FBaudRate As Integer
        Get
            Return _port.BaudRate
        End Get
        Set(ByVal value As Integer)
            _port.BaudRate = value
        End Set
    End Property

    Public Property FDataBits As Integer
        Get
            Return _port.DataBits
        End Get
        Set(ByVal value As Integer)
            _port.DataBits = value
        End Set
    End Property

    Public Property FStopBits As StopBits
        Get
            Return _port.StopBits
        End Get
        Set(ByVal value As StopBits)
            _port.StopBits = value
        End Set
    End Property

    Public Property FParity As Parity
        Get
            Return _port.Parity
        End Get
        Set(ByVal value As Parity)
            _port.Parity = value
        End Set
    End Property

    Public Property RtsEnable As Boolean
        Get
            Return _port.RtsEnable
        End Get
        Set(ByVal value As Boolean)
            _port.RtsEnable = value
        End Set
    End Property

    ''' <summary>
    ''' Baud rate, parity letter, data bits and stop bits, e.g. "4800,E,7,1"
    ''' </summary>
    Public ReadOnly Property Settings As String
        Get
            Dim iStop As Double = If(_port.StopBits = StopBits.OnePointFive, 1.5, CDbl(_port.StopBits))
            Return String.Format("{0},{1},{2},{3}", _port.BaudRate, _port.Parity.ToString.Substring(0, 1), _port.DataBits, iStop)
        End Get
    End Property

    ''' <summary>
    ''' Opens the port "COM" and the number. A port that is not there raises ArgumentException.
    ''' </summary>
    Public Function OpenPort(ByVal iPort As Integer) As Boolean
        If _port.IsOpen Then _port.Close()
        _port.PortName = "COM" & CStr(iPort)
        Try
            _port.Open()
        Catch ex As IO.IOException When Not IO.File.Exists(_port.PortName) AndAlso Not SerialPort.GetPortNames.Contains(_port.PortName)
            ' Mono opens the name as a path and reports a missing one as an I/O error; the program
            ' knows it as ArgumentException, as on Windows.
            TraceUtils.AddTraceItem(Me.FCBTrace, String.Format("Comport '{0}' existiert nicht", _port.PortName), TraceUtils.C_LogStr_Error)
            Throw New ArgumentException(ex.Message, ex)
        End Try
        TraceUtils.AddTraceItem(Me.FCBTrace, String.Format("{0} geöffnet ({1})", _port.PortName, Me.Settings), TraceUtils.C_LogStr_Info)
        Return _port.IsOpen
    End Function

    Public Sub ClosePort()
        If Not _port.IsOpen Then Return
        _port.Close()
        TraceUtils.AddTraceItem(Me.FCBTrace, String.Format("{0} geschlossen", _port.PortName), TraceUtils.C_LogStr_Info)
    End Sub

    Public ReadOnly Property PortIsOpen As Boolean
        Get
            Return _port.IsOpen
        End Get
    End Property

    ''' <summary>
    ''' Bytes received but not yet read
    ''' </summary>
    Public ReadOnly Property DataCount As Integer
        Get
            If Not _port.IsOpen Then Return 0
            Return _port.BytesToRead
        End Get
    End Property

    ''' <summary>
    ''' Carrier detect; False while the port is closed
    ''' </summary>
    Public ReadOnly Property CDHolding As Boolean
        Get
            If Not _port.IsOpen Then Return False
            Return _port.CDHolding
        End Get
    End Property

    ''' <summary>
    ''' All waiting input, "" when the port is closed
    ''' </summary>
    Public Function ReadData() As String
        If Not _port.IsOpen Then Return ""
        Dim sBuff As String = _port.ReadExisting()
        TraceUtils.AddTraceItem(Me.FCBTrace, sBuff, TraceUtils.C_LogStr_Rx)
        Return sBuff
    End Function

    Public Sub WriteData(ByVal sMsg As String)
        If Not _port.IsOpen Then Return
        _port.Write(sMsg)
        TraceUtils.AddTraceItem(Me.FCBTrace, sMsg, TraceUtils.C_LogStr_Tx)
    End Sub

End Class
