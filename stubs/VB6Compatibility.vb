' Stand-in for the members of Microsoft.VisualBasic.Compatibility.VB6 that the program calls.
' The VB6 compatibility library has no run-time assembly under Mono, so this managed replacement
' is built into the program instead: ItemData travels with a list item as a ListBoxItem, and
' twips convert to pixels at the screen's resolution.
Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>
    ''' A list entry with a text and a number (VB6 ItemData).
    ''' </summary>
    Public Class ListBoxItem
        Public ItemString As String
        Public ItemData As Integer

        Public Sub New(ByVal ItemString As String)
            Me.ItemString = ItemString
        End Sub

        Public Sub New(ByVal ItemString As String, ByVal ItemData As Integer)
            Me.ItemString = ItemString
            Me.ItemData = ItemData
        End Sub

        Public Overrides Function ToString() As String
            Return ItemString
        End Function
    End Class

    <HideModuleName()>
    Public Module Support

        Private Function GetItems(ByVal Control As Control) As IList
            If TypeOf Control Is ComboBox Then Return DirectCast(Control, ComboBox).Items
            If TypeOf Control Is ListBox Then Return DirectCast(Control, ListBox).Items
            Throw New ArgumentException("Control must be a ComboBox or a ListBox", NameOf(Control))
        End Function

        Public Function GetItemData(ByVal Control As Control, ByVal Index As Integer) As Integer
            Dim oItem As Object = GetItems(Control)(Index)
            If TypeOf oItem Is ListBoxItem Then Return DirectCast(oItem, ListBoxItem).ItemData
            Return 0
        End Function

        ''' <summary>
        ''' Attaches the number to the item; a plain item becomes a ListBoxItem with the same text,
        ''' and the selection stays as it was.
        ''' </summary>
        Public Sub SetItemData(ByVal Control As Control, ByVal Index As Integer, ByVal ItemData As Integer)
            Dim items As IList = GetItems(Control)
            Dim oItem As Object = items(Index)
            If TypeOf oItem Is ListBoxItem Then
                DirectCast(oItem, ListBoxItem).ItemData = ItemData
                Return
            End If
            Dim iSelected As Integer = If(TypeOf Control Is ComboBox, DirectCast(Control, ComboBox).SelectedIndex, DirectCast(Control, ListBox).SelectedIndex)
            items(Index) = New ListBoxItem(CStr(oItem), ItemData)
            If TypeOf Control Is ComboBox Then
                DirectCast(Control, ComboBox).SelectedIndex = iSelected
            Else
                DirectCast(Control, ListBox).SelectedIndex = iSelected
            End If
        End Sub

        Public Function GetItemString(ByVal Control As Control, ByVal Index As Integer) As String
            Return GetItems(Control)(Index).ToString
        End Function

        Private Function GetDpiY() As Double
            Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                Return g.DpiY
            End Using
        End Function

        Public Function TwipsToPixelsY(ByVal Y As Double) As Double
            Return Y * GetDpiY() / 1440
        End Function

        Public Function PixelsToTwipsY(ByVal Y As Double) As Double
            Return Y * 1440 / GetDpiY()
        End Function

    End Module

End Namespace
