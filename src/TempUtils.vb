''' <summary>
''' Picks the unit by magnitude rather than by any stated unit; Nothing or a value that does not
''' convert becomes absolute zero, and conversion errors are logged.
''' </summary>
Public Class TempUtils
    Const C_T0 As Double = 273.15
    Public Shared Function GetKelvin(pValue As Object) As Double
        If pValue Is Nothing Then Return 0
        Try
            Dim dRet As Double = CDbl(pValue)
            ' Under 200 is taken as Celsius: 25 gives 298.15, while 250 stays 250.
            If dRet < 200 Then Return dRet + C_T0
            Return dRet
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Return 0
        End Try
    End Function
    Public Shared Function GetCelsius(pValue As Object) As Double
        If pValue Is Nothing Then Return -273.15
        Try
            Dim dRet As Double = CDbl(pValue)
            ' Over 200 is taken as Kelvin, so 300 gives 26.85.
            If dRet > 200 Then Return dRet - C_T0
            Return dRet
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Return -273.15
        End Try
    End Function
End Class
