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
    ''' <param name="bAnzeigen">True, wenn der Wert aus dem DEL angezeigt wird (gFillInFormular): nur dann wählt er
    ''' den Eintrag einer Combobox; ein geprüfter Wert stammt aus deren eigener Auswahl</param>
    Public Shared Sub SetNewValue(ByVal mNrDEL As Short, ByVal mcontrol As Control, ByVal mValue As String, Optional ByVal bAnzeigen As Boolean = False)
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
            ' An entry only GetArrayNumber appended (no catalogue description) is a parameter the type
            ' does not have: it is shown but not taken as a change.
            If TDS.DEL(mNrDEL).Description IsNot Nothing Then TDS.DEL(mNrDEL).ChangedValue = mValue
            If bAnzeigen Then
                ' The item that carries the value as ItemData, else the one whose text it is (as a number:
                ' "001.000" is the item "1"), else the one at that position; none where no item fits.
                Dim cbo = CType(mcontrol, ComboBox)
                Dim items = cbo.Items.Cast(Of Object).ToList
                Dim iIndex As Integer = items.FindIndex(Function(it) TypeOf it Is VB6.ListBoxItem AndAlso CType(it, VB6.ListBoxItem).ItemData = CDbl(mValue))
                If iIndex < 0 Then iIndex = items.FindIndex(Function(it) it.ToString = mValue OrElse IsNumeric(ConvertDecimalSeparator(it.ToString)) AndAlso CDbl(ConvertDecimalSeparator(it.ToString)) = CDbl(ConvertDecimalSeparator(mValue)))
                If iIndex < 0 AndAlso CDbl(mValue) >= 0 AndAlso CDbl(mValue) < items.Count Then iIndex = CInt(mValue)
                If cbo.SelectedIndex <> iIndex Then cbo.SelectedIndex = iIndex
            End If
        Else
            mcontrol.Text = CStr(mValue)
            TDS.DEL(mNrDEL).ChangedValue = mcontrol.Text
        End If
    End Sub

End Class
