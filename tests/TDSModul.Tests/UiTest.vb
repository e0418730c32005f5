Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs test code on one UI thread and answers the program's message boxes, recording their texts.
''' </summary>
Public Module UiTest

    Public ReadOnly Messages As New List(Of String)
    ''' <summary>
    ''' Chooses the button to click from the message text and the button captions; Nothing clicks the first.
    ''' </summary>
    Public Answer As Func(Of String, String(), String) = Nothing

    ''' <summary>
    ''' What is typed into the special-command password prompt (frmPW); Nothing cancels it.
    ''' </summary>
    Public PasswordAnswer As String = Nothing
    ''' <summary>
    ''' Handlers for the program's own modal dialogs, by form name; each is called once a dialog is shown.
    ''' </summary>
    Public ReadOnly Dialogs As New Dictionary(Of String, Action(Of Form))
    Private ReadOnly _handled As New HashSet(Of Form)

    Private ReadOnly _lock As New Object

    Public Sub Run(ByVal action As Action)
        SyncLock _lock
            Dim err As Exception = Nothing
            Dim t As New Thread(Sub()
                                    ' As Main does: an exception in an event handler is logged and shown.
                                    AddHandler Application.ThreadException, Sub(sender, e)
                                                                                SyncLock Messages
                                                                                    Messages.Add("EXCEPTION " & e.Exception.ToString)
                                                                                End SyncLock
                                                                                BraveDor.ExceptionUtils.ThreadExceptionHandler(sender, e)
                                                                            End Sub
                                    Dim tmr As New System.Windows.Forms.Timer With {.Interval = 100}
                                    AddHandler tmr.Tick, AddressOf AnswerMessageBoxes
                                    tmr.Start()
                                    Try
                                        action()
                                    Catch ex As Exception
                                        err = ex
                                    Finally
                                        tmr.Stop()
                                    End Try
                                End Sub)
            t.SetApartmentState(ApartmentState.STA)
            t.Start()
            t.Join()
            If err IsNot Nothing Then Throw New Exception(err.Message, err)
        End SyncLock
    End Sub

    ''' <summary>
    ''' Pumps messages until the condition holds or the time is up.
    ''' </summary>
    Public Function WaitFor(ByVal cond As Func(Of Boolean), Optional ByVal ms As Integer = 20000) As Boolean
        Dim sw = Stopwatch.StartNew
        Do Until cond()
            If sw.ElapsedMilliseconds > ms Then Return False
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' A field or property of the program's objects that the tests read but the program keeps private.
    ''' </summary>
    Public Function Member(Of T)(ByVal target As Object, ByVal sName As String) As T
        Const flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance
        Dim p = target.GetType.GetProperty(sName, flags)
        If p IsNot Nothing Then Return CType(p.GetValue(target), T)
        Return CType(target.GetType.GetField(sName, flags).GetValue(target), T)
    End Function

    ''' <summary>
    ''' Answers a file dialog (its form) with a file name, as a user types it and clicks the first button.
    ''' </summary>
    Public Sub ChooseFile(ByVal dlg As Form, ByVal sFile As String)
        Dim All As Func(Of Control, IEnumerable(Of Control)) = Function(c) c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(All(x)))
        All(dlg).OfType(Of ComboBox).First(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = sFile
        Dim ok = DirectCast(dlg.AcceptButton, Button)
        ok.PerformClick()
    End Sub

    Private Sub AnswerMessageBoxes(sender As Object, e As EventArgs)
        ' A dialog that is shown again (a file dialog is one form for every call) is answered again.
        _handled.RemoveWhere(Function(f) Not f.Visible)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            ' Forms that earlier tests left on their own threads are not this test's.
            If f.InvokeRequired Then Continue For
            Dim sKey As String = If(Dialogs.ContainsKey(f.Name), f.Name, f.Text)
            If Dialogs.ContainsKey(sKey) AndAlso f.Visible AndAlso f.Modal AndAlso _handled.Add(f) Then
                ' Posted, so that dialogs the handler opens are answered by the next ticks.
                Dim handler = Dialogs(sKey), dlg = f
                f.BeginInvoke(New Action(Sub() handler(dlg)))
                Continue For
            End If
            If f.Name = "frmPW" AndAlso f.Visible Then
                Dim pw = DirectCast(f, BraveDor.frmPW)
                If PasswordAnswer Is Nothing Then pw.cmdCancel.PerformClick() Else pw.txtPasswort.Text = PasswordAnswer : pw.cmdOK.PerformClick()
                Continue For
            End If
            If f.GetType.Name <> "MessageBoxForm" OrElse Not f.Visible Then Continue For
            Dim fld = f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim sText As String = If(fld Is Nothing, f.Text, CStr(fld.GetValue(f)))
            Dim buttons = f.Controls.OfType(Of Button).ToList
            Dim sChoice As String = If(Answer Is Nothing, Nothing, Answer(sText, buttons.Select(Function(b) b.Text).ToArray))
            SyncLock Messages
                Messages.Add(sText)
            End SyncLock
            Dim btn = If(buttons.FirstOrDefault(Function(b) b.Text = sChoice), buttons.FirstOrDefault)
            If btn IsNot Nothing Then btn.PerformClick() Else f.Close()
        Next
    End Sub

End Module
