''' <summary>
''' Holds the string callback through which TraceUtils.AddTraceItem delivers each trace line.
''' </summary>
Public Class VBCallBacks
    Public Delegate Sub CB_String(s As String)
End Class
