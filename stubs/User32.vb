' Stand-in for the Windows User32 scroll-bar query that ListViewUtils.GetColumnIndex calls.
' There is no Windows DLL here: the managed replacement reads the list view's horizontal
' scroll position off the position of its first item.
Imports System.Runtime.InteropServices

Public Class User32

    <StructLayout(LayoutKind.Sequential)>
    Public Structure SCROLLINFO
        Public cbSize As Integer
        Public fMask As Integer
        Public nMin As Integer
        Public nMax As Integer
        Public nPage As Integer
        Public nPos As Integer
        Public nTrackPos As Integer
    End Structure

    ''' <summary>
    ''' Bar 0 is the horizontal scroll bar, the only one the program asks for.
    ''' </summary>
    Public Shared Function GetScrollInfo(ByVal hWnd As IntPtr, ByVal fnBar As Integer, ByRef lpsi As SCROLLINFO) As Boolean
        Dim lv As ListView = TryCast(Control.FromHandle(hWnd), ListView)
        If lv Is Nothing OrElse fnBar <> 0 Then Return False
        lpsi.nMin = 0
        lpsi.nMax = 0
        For Each col As ColumnHeader In lv.Columns
            lpsi.nMax += col.Width
        Next
        lpsi.nPage = lv.ClientSize.Width
        lpsi.nPos = 0
        If lv.Items.Count > 0 Then lpsi.nPos = Math.Max(0, -lv.Items(0).Bounds.Left)
        lpsi.nTrackPos = lpsi.nPos
        Return True
    End Function

End Class
