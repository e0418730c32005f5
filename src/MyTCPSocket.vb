' Wraps one IPv4 TCP socket for text exchange with a remote device, and writes each step to an
' optional trace callback through TraceUtils. Connect creates and configures the socket lazily and
' remembers the endpoint, so the parameterless overload reconnects to the last address. SendData
' and GetData convert text through the Windows-1252 encoding, one byte per character. Before
' tracing, they strip the high bit of each character with DelParity. Close and a failed timed
' connect both discard the socket, so the next Connect starts with a new one.
Imports System.Net.Sockets
Imports System.Net
Imports System.Text

Public Class MyTCPSocket
    ''' <summary>
    ''' Optional trace sink handed to every TraceUtils.AddTraceItem call, with a level or direction
    ''' tag such as "INFO", "ERROR", "TX" or "RX".
    ''' </summary>
    Private _cbTrace As VBCallBacks.CB_String = Nothing

    Public Property FCBTrace() As VBCallBacks.CB_String
        Get
            Return Me._cbTrace
        End Get
        Set(ByVal value As VBCallBacks.CB_String)
            Me._cbTrace = value
        End Set
    End Property
    ''' <summary>
    ''' A single-byte code page, so each character maps to exactly one byte and back.
    ''' </summary>
    Private _tcpEncoder As Encoding = Encoding.GetEncoding("Windows-1252")
    Public _socket As Socket = Nothing
    Private _pIPEndpoint As IPEndPoint = Nothing
    ''' <summary>
    ''' Buffer size in bytes for the socket buffers and for a single GetData read. The timeout in
    ''' milliseconds applies to Send and Receive only, not to the connect.
    ''' </summary>
    Private Const C_BufferSize As Integer = 8192
    Private Const C_Timeout As Integer = 1000
    Public Const C_Timeout_Connect As Integer = 5000

    ''' <summary>
    ''' Reuses the endpoint stored by an earlier call. If none was stored, it returns False.
    ''' </summary>
    Public Function Connect() As Boolean
        Return Me.Connect(Nothing, 0)
    End Function

    Public Function Connect(ByVal sIp As String, ByVal iPort As Integer, Optional ByVal iTimeout As Integer = -1) As Boolean
        If _socket Is Nothing Then
            _socket = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
            _socket.NoDelay = True
            _socket.SendBufferSize = C_BufferSize
            _socket.ReceiveBufferSize = C_BufferSize
            _socket.SendTimeout = C_Timeout
            _socket.ReceiveTimeout = C_Timeout
        End If

        ' An invalid or empty address does not clear a stored endpoint, so the last valid one is
        ' used instead.
        If Not String.IsNullOrEmpty(sIp) And IPAddress.TryParse(sIp, Nothing) Then
            Dim ipAddress As IPAddress = IPAddress.Parse(sIp)
            _pIPEndpoint = New IPEndPoint(ipAddress, iPort)
        End If

        If _pIPEndpoint Is Nothing Then Return False

        Try
            If _socket.Connected = False Then
                ' With the default timeout of -1, the blocking Connect below is used and waits as
                ' long as the system allows. When it fails, it throws into the Catch, which keeps
                ' the socket object.
                If iTimeout > 0 Then
                    Dim pAsyncResult As IAsyncResult = _socket.BeginConnect(CType(_pIPEndpoint, EndPoint), Nothing, Nothing)
                    ' WaitOne returns after iTimeout milliseconds even if the attempt is still
                    ' pending. EndConnect is then called only once the socket reports a
                    ' connection.
                    pAsyncResult.AsyncWaitHandle.WaitOne(iTimeout, False)
                    If _socket.Connected Then _socket.EndConnect(pAsyncResult)
                Else
                    _socket.Connect(CType(_pIPEndpoint, EndPoint))
                End If

                If _socket.Connected Then
                    TraceUtils.AddTraceItem(Me.FCBTrace, String.Format("Verbindung mit '{0}' aufgebaut.", sIp), "INFO")
                    Return True
                End If
                TraceUtils.AddTraceItem(Me.FCBTrace, String.Format("Verbindung konnte nicht mit '{0}' aufgebaut werden!", sIp), "ERROR")
                ' Only a connect with a timeout that did not succeed gets here. Its socket cannot
                ' connect again, so the next call builds a fresh one.
                _socket.Close()
                _socket = Nothing
            End If
        Catch ex As Exception
            TraceUtils.AddTraceItem(Me.FCBTrace, String.Format("Fehler beim Verbindungsaufbau: '{0}", ex.ToString), "ERROR")
        End Try

        Return False
    End Function


    Public Sub SendData(ByVal sMsg As String)
        Dim bytSendBuffer As Byte()

        ' Sending while disconnected is silently dropped; no trace entry is written.
        If _socket Is Nothing OrElse _socket.Connected = False Then Return

        Try
            bytSendBuffer = _tcpEncoder.GetBytes(sMsg)
            Dim iLen As Integer = _socket.Send(bytSendBuffer)
            ' The trace shows the text with high bits cleared; the bytes sent are unchanged.
            TraceUtils.AddTraceItem(Me.FCBTrace, Me.DelParity(sMsg), "TX")
        Catch ex As Exception
            TraceUtils.AddTraceItem(Me.FCBTrace, String.Format("Fehler beim Senden: '{0}'", ex.ToString), "ERROR")
        End Try
    End Sub


    ''' <summary>
    ''' Returns Nothing when not connected or when Receive fails. It returns "" when no bytes are
    ''' waiting, because then nothing is read and a zero-length array is decoded.
    ''' </summary>
    Public Function GetData() As String
        If _socket Is Nothing OrElse _socket.Connected = False Then Return Nothing

        Dim pLen As Integer = C_BufferSize
        Dim byteBuffer(pLen - 1) As Byte
        Dim iReceived As Integer = 0
        Dim bytesReceived As Byte()

        Try
            ' Reads only what is already queued, at most 8192 bytes per call. A longer reply needs
            ' repeated calls, and the caller must join the pieces.
            If _socket.Available > 0 Then
                iReceived = _socket.Receive(byteBuffer, 0, pLen, SocketFlags.None)
            End If
        Catch ex As Exception
            TraceUtils.AddTraceItem(Me.FCBTrace, String.Format("Fehler beim Empfangen: '{0}'", ex.ToString), "ERROR")
            Return Nothing
        End Try

        bytesReceived = New Byte(iReceived - 1) {}
        Array.Copy(byteBuffer, bytesReceived, iReceived)

        If bytesReceived Is Nothing Then
            TraceUtils.AddTraceItem(Me.FCBTrace, "Server not reachable / Received no response from server.", "ERROR")
            Return Nothing
        End If

        Dim sBuff As String = _tcpEncoder.GetString(bytesReceived)
        TraceUtils.AddTraceItem(Me.FCBTrace, Me.DelParity(sBuff), "RX")
        Return sBuff
    End Function

    Public ReadOnly Property TxCount() As Integer
        Get
            If _socket Is Nothing OrElse _socket.Connected = False Then Return 0
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' The number of bytes waiting to be read, as reported by the socket.
    ''' </summary>
    Public ReadOnly Property RxCount() As Integer
        Get
            If _socket Is Nothing OrElse _socket.Connected = False Then Return 0
            Return _socket.Available
        End Get
    End Property

    ''' <summary>
    ''' Shutdown is tried only on a connected socket, and its SocketException is ignored so that
    ''' Close and the reset below still run.
    ''' </summary>
    Public Sub Close()
        If _socket Is Nothing Then Return
        If _socket.Connected Then
            Try
                _socket.Shutdown(SocketShutdown.Both)
            Catch ex As SocketException
            End Try
        End If
        _socket.Close()
        _socket = Nothing
        TraceUtils.AddTraceItem(Me.FCBTrace, "Verbindung geschlossen", "INFO")
    End Sub

    Public Function IsConnected() As Boolean
        If _socket Is Nothing Then Return False
        Return _socket.Connected
    End Function

    Public Function LocalHostName() As String
        If _socket Is Nothing OrElse _socket.LocalEndPoint Is Nothing Then Return ""
        Return _socket.LocalEndPoint.ToString
    End Function

    Public Function RemoteHostName() As String
        If _socket Is Nothing OrElse _socket.RemoteEndPoint Is Nothing Then Return ""
        Return _socket.RemoteEndPoint.ToString
    End Function


    Public Function Protocol() As String
        If _socket Is Nothing Then Return ""
        Return _socket.ProtocolType.ToString
    End Function

    ''' <summary>
    ''' An empty string means there is no socket or its handle is zero.
    ''' </summary>
    Public Function SocketHandle() As String
        If _socket Is Nothing OrElse _socket.Handle = IntPtr.Zero Then Return ""
        Return _socket.Handle.ToString
    End Function

#Region "Parity Funktionen"
    Private Function GetParityTbl() As Integer()
        Return {&H0, &H81, &H82, &H3, &H84, &H5, &H6, &H87, &H88, &H9, &HA, &H8B, &HC, &H8D, &H8E, &HF,
&H90, &H11, &H12, &H93, &H14, &H95, &H96, &H17, &H18, &H99, &H9A, &H1B, &H9C, &H1D, &H1E, &H9F,
&HA0, &H21, &H22, &HA3, &H24, &HA5, &HA6, &H27, &H28, &HA9, &HAA, &H2B, &HAC, &H2D, &H2E, &HAF,
&H30, &HB1, &HB2, &H33, &HB4, &H35, &H36, &HB7, &HB8, &H39, &H3A, &HBB, &H3C, &HBD, &HBE, &H3F,
&HC0, &H41, &H42, &HC3, &H44, &HC5, &HC6, &H47, &H48, &HC9, &HCA, &H4B, &HCC, &H4D, &H4E, &HCF,
&H50, &HD1, &HD2, &H53, &HD4, &H55, &H56, &HD7, &HD8, &H59, &H5A, &HDB, &H5C, &HDD, &HDE, &H5F,
&H60, &HE1, &HE2, &H63, &HE4, &H65, &H66, &HE7, &HE8, &H69, &H6A, &HEB, &H6C, &HED, &HEE, &H6F,
&HF0, &H71, &H72, &HF3, &H74, &HF5, &HF6, &H77, &H78, &HF9, &HFA, &H7B, &HFC, &H7D, &H7E, &HFF,
&H0, &H81, &H82, &H3, &H84, &H5, &H6, &H87, &H88, &H9, &HA, &H8B, &HC, &H8D, &H8E, &HF,
&H90, &H11, &H12, &H93, &H14, &H95, &H96, &H17, &H18, &H99, &H9A, &H1B, &H9C, &H1D, &H1E, &H9F,
&HA0, &H21, &H22, &HA3, &H24, &HA5, &HA6, &H27, &H28, &HA9, &HAA, &H2B, &HAC, &H2D, &H2E, &HAF,
&H30, &HB1, &HB2, &H33, &HB4, &H35, &H36, &HB7, &HB8, &H39, &H3A, &HBB, &H3C, &HBD, &HBE, &H3F,
&HC0, &H41, &H42, &HC3, &H44, &HC5, &HC6, &H47, &H48, &HC9, &HCA, &H4B, &HCC, &H4D, &H4E, &HCF,
&H50, &HD1, &HD2, &H53, &HD4, &H55, &H56, &HD7, &HD8, &H59, &H5A, &HDB, &H5C, &HDD, &HDE, &H5F,
&H60, &HE1, &HE2, &H63, &HE4, &H65, &H66, &HE7, &HE8, &H69, &H6A, &HEB, &H6C, &HED, &HEE, &H6F,
&HF0, &H71, &H72, &HF3, &H74, &HF5, &HF6, &H77, &H78, &HF9, &HFA, &H7B, &HFC, &H7D, &H7E, &HFF}
    End Function
    ' test parity for one character, returns 1 if error

    Private Function TestParity(ByVal iVal As Short) As Short
        Dim iParitiyTbl() As Integer = GetParityTbl()
        ' Returns 0 when the character code equals the table entry at that index, otherwise 1. The
        ' code must lie within the table's 256 entries.
        TestParity = CShort(IIf(iVal = iParitiyTbl(iVal), 0, 1))
    End Function

    ' Paritätsfehler entfernen - Text konvertieren (alle parities löschen)
    Private Function AddParity(ByVal sText As String) As String
        Dim iParitiyTbl() As Integer = GetParityTbl()
        Dim intCount As Integer = Len(sText)
        ' The upper bound is read once at loop start, so reusing intCount as the counter still
        ' walks positions 1 to the original length.
        For intCount = 1 To intCount
            Dim iVal As Short = CShort(Asc(Mid$(sText, intCount, 1)))
            If iVal = iParitiyTbl(iVal) Then
                ' keine paritäts fehler
            Else
                ' Each character whose code differs from its table entry is replaced by that
                ' entry, in place.
                Mid$(sText, intCount, 1) = CStr(Chr(iParitiyTbl(iVal)))
            End If
        Next intCount
        AddParity = sText
    End Function

    ' delete parity bits of string
    Private Function DelParity(ByVal sText As String) As String
        Dim intCount As Integer = Len(sText)
        For intCount = 1 To intCount
            Dim val As Short = CShort(Asc(Mid$(sText, intCount, 1)))
            ' Clearing bit 7 maps, for example, code &HC1 to &H41. Codes below &H80 stay
            ' unchanged.
            If (val And &H80) <> 0 Then Mid$(sText, intCount, 1) = CStr(Chr(val And &H7F))
        Next intCount
        DelParity = sText
    End Function

#End Region

End Class
