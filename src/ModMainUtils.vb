Imports Microsoft.VisualBasic.Compatibility

''' <summary>
''' Hilfsmethoden zu modMain (Statisch)
''' </summary>
Public Class ModMainUtils

    ''' <summary>
    ''' Übernimmt einen geprüften Wert als geänderten Wert des DEL und zeigt ihn im Steuerelement an
    ''' (Gegenstück zu modMain.OldValue)
    ''' </summary>
    ''' <param name="mNrDEL">Index in TDS.DEL</param>
    ''' <param name="mcontrol">Steuerelement des Formulars</param>
    ''' <param name="mValue">neuer Wert</param>
    Public Shared Sub SetNewValue(ByVal mNrDEL As Short, ByVal mcontrol As Control, ByVal mValue As String)
        If TypeOf mcontrol Is CheckBox Then
            Dim chkBox = CType(mcontrol, CheckBox)
            Dim checked As Boolean

            If Boolean.TryParse(mValue, checked) Then
                chkBox.Checked = checked
            ElseIf mValue = "1" Then
                chkBox.Checked = True
            ElseIf mValue = "0" Then
                chkBox.Checked = False
            Else
                mcontrol.Text = CStr(mValue)
            End If

            TDS.DEL(mNrDEL).ChangedValue = mValue
        ElseIf TypeOf mcontrol Is ComboBox AndAlso IsNumeric(mValue) Then
            ' Lists whose items carry ItemData are chosen by it (none selected where no item fits),
            ' all others by position.
            Dim cbo = CType(mcontrol, ComboBox)
            Dim dataItems = cbo.Items.OfType(Of VB6.ListBoxItem).Where(Function(it) it.ItemData <> -1).ToList
            Dim iIndex As Integer = CInt(mValue)
            If dataItems.Count > 0 Then iIndex = cbo.Items.IndexOf(dataItems.FirstOrDefault(Function(it) it.ItemData = CInt(mValue)))
            TDS.DEL(mNrDEL).ChangedValue = mValue
            If iIndex < cbo.Items.Count AndAlso cbo.SelectedIndex <> iIndex Then cbo.SelectedIndex = iIndex
        Else
            mcontrol.Text = CStr(mValue)
            TDS.DEL(mNrDEL).ChangedValue = mcontrol.Text
        End If
    End Sub

End Class
