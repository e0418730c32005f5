Imports BraveDor.Kernel32

Module modsystem

    Public Enum LocaleStringConstants
        locCurrency = 20 'String, currency symbol
        locCurSymbol = 21
        locDate = 29
        locDecimal = 14 'String, decimal separator
        locList = 12 'String, list separator
        locMoneyDecimal = 22 'String, money decimal separator
        locMoneyThousands = 23 'String, money thousands separator
        locNegative = 81
        locPositive = 80
        locThousands = 15 'String, 1000s separator
        locTime = 30
    End Enum

    ''' <summary>
    ''' GetLocaleInfo counts the terminating null in its result, so n - 1 drops it. A failed call
    ''' returns 0, and Left then throws.
    ''' </summary>
    Public Function LocaleString(ByRef Info As LocaleStringConstants) As String
        ' // create a buffer for the result
        Dim bu As String = Space$(10)
        '// call the function
        Dim n As Integer = GetLocaleInfo(GetUserDefaultLCID(), Info, bu, 10)
        '   // return the result
        LocaleString = Left(bu, n - 1)
    End Function

    Public Sub WriteKommLog(ByRef sOut As String)
        If TDSModul.DebugMode Then
            ' File number 2 must not be held open elsewhere. Opening and closing on each call
            ' writes every message out straight away.
            FileOpen(2, System.IO.Path.Combine(IniFileUtils.GetConfigFilePath(), "TDSKomm.log"), OpenMode.Append)
            ' Print adds no line break, so entries run together unless sOut ends with one.
            Print(2, sOut)
            FileClose(2)
        End If
    End Sub

End Module
