' Stand-in for the gas-meter data logger (no device exists on these machines). It listens on
' 127.0.0.1 and plays one logger of the given type and firmware; see Logger.vb.
' Usage: mono DeviceStub.exe <port> [type] [firmware] [--eich 0|1] [--serial nnnnnn]
Imports System.Net
Imports System.Net.Sockets

Module Program

    Function Main(args As String()) As Integer
        If args.Length < 1 Then
            Console.Error.WriteLine("Aufruf: DeviceStub <port> [Typ TDS|MCO|MC2|TC2|KMU-C|KM2] [Firmware 03.50] [--eich 0|1] [--serial 123456]")
            Return 2
        End If
        Dim logger As Logger = Logger.FromArgs(args)
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("Logger {0} V{1}, Fabriknummer {2}, an 127.0.0.1:{3}", logger.Typ, logger.Firmware, logger.Serial, CType(listener.LocalEndpoint, IPEndPoint).Port)
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                logger.Serve(client.GetStream())
            End Using
        Loop
    End Function

End Module
