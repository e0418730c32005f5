''' <summary>
''' Sortiert die Zeilen einer ListView nach einer Spalte (ListView.ListViewItemSorter)
''' </summary>
''' <remarks>Zahlen und Datumsangaben werden nach ihrem Wert verglichen, alles andere als Text.</remarks>
Public Class ListViewColumnSort
    Implements IComparer

    Private Const C_Ascending As String = " ▲"
    Private Const C_Descending As String = " ▼"

    ''' <summary>
    ''' Spalte, nach der sortiert wird
    ''' </summary>
    Public Property SortColumn As Integer = 0

    ''' <summary>
    ''' Sortierrichtung (None = unsortiert)
    ''' </summary>
    Public Property Order As SortOrder = SortOrder.None

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        If Order = SortOrder.None Then Return 0
        Dim iResult As Integer = CompareText(GetText(x), GetText(y))
        Return If(Order = SortOrder.Descending, -iResult, iResult)
    End Function

    Private Function GetText(ByVal o As Object) As String
        Dim item As ListViewItem = TryCast(o, ListViewItem)
        If item Is Nothing OrElse SortColumn < 0 OrElse SortColumn >= item.SubItems.Count Then Return ""
        Return item.SubItems(SortColumn).Text
    End Function

    Private Shared Function CompareText(ByVal sX As String, ByVal sY As String) As Integer
        Dim dX, dY As Double
        If Double.TryParse(sX, dX) AndAlso Double.TryParse(sY, dY) Then Return dX.CompareTo(dY)
        Dim tX, tY As DateTime
        If DateTime.TryParse(sX, tX) AndAlso DateTime.TryParse(sY, tY) Then Return tX.CompareTo(tY)
        Return String.Compare(sX, sY, StringComparison.CurrentCultureIgnoreCase)
    End Function

    ''' <summary>
    ''' Zeigt die Sortierrichtung der ListView (lv.Sorting) im Kopf der Spalte iColumn an
    ''' </summary>
    Public Shared Sub ShowSortDirection(ByVal lv As ListView, ByVal iColumn As Integer)
        For i As Integer = 0 To lv.Columns.Count - 1
            Dim sText As String = lv.Columns(i).Text
            If sText.EndsWith(C_Ascending) OrElse sText.EndsWith(C_Descending) Then sText = sText.Substring(0, sText.Length - C_Ascending.Length)
            If i = iColumn AndAlso lv.Sorting = SortOrder.Ascending Then sText &= C_Ascending
            If i = iColumn AndAlso lv.Sorting = SortOrder.Descending Then sText &= C_Descending
            lv.Columns(i).Text = sText
        Next
    End Sub

End Class
