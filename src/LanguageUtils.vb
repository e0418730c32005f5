''' <summary>
''' Liefert die Texte der Oberfläche
''' </summary>
''' <remarks>Das Projekt enthält keine Übersetzungen: der deutsche Vorgabetext des Aufrufers ist der Text.</remarks>
Public Class LanguageUtils

    ''' <param name="bUseDefault">With no translations the default text is always used.</param>
    Public Sub New(ByVal bUseDefault As Boolean)
    End Sub

    ''' <summary>
    ''' Text zur Text-Id (iId) in der Sprache der Oberfläche
    ''' </summary>
    ''' <param name="sDefault">deutscher Vorgabetext</param>
    ''' <param name="sExtra">wird an den Text angehängt</param>
    Public Function GetItem(ByVal iId As Integer, ByVal sDefault As String, ByVal sExtra As String) As String
        Return sDefault & sExtra
    End Function

End Class
