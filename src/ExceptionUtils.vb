''' <summary>
''' Two handlers report exceptions that nobody caught, one for the application domain and one for
''' Windows Forms thread exceptions; each logs the exception through MyLogging and shows its message
''' in an exclamation box.
''' </summary>
Public Class ExceptionUtils
    Public Shared Sub GlobalExceptionHandler(sender As Object, args As UnhandledExceptionEventArgs)
        Dim ex As Exception = DirectCast(args.ExceptionObject, Exception)
        MyLogging.WriteExceptionLog(ex)
        MsgBox(ex.Message, MsgBoxStyle.Exclamation)
    End Sub

    Public Shared Sub ThreadExceptionHandler(sender As Object, args As Threading.ThreadExceptionEventArgs)
        Dim ex As Exception = args.Exception
        MyLogging.WriteExceptionLog(ex)
        MsgBox(ex.Message, MsgBoxStyle.Exclamation)
    End Sub

End Class
