Option Strict Off
Option Explicit On
''' <summary>
''' Zeigt die Kommunikation mit dem Gerät, wie die Ports und der TCP-Client sie melden (TraceUtils)
''' </summary>
Friend Class frmCommLog

    Private _bCanHide As Boolean = True
    Private _sPath As String = ""

    ''' <summary>
    ''' True: Schließen blendet das Fenster nur aus; False: Schließen schließt es wirklich
    ''' </summary>
    Public Sub CanHide(ByVal b As Boolean)
        _bCanHide = b
    End Sub

    ''' <summary>
    ''' Zeigt das Fenster; sPath ist das Verzeichnis zum Speichern der Aufzeichnung
    ''' </summary>
    Public Sub ShowThis(ByVal owner As Form, ByVal sPath As String)
        _sPath = sPath
        If Not Me.Visible Then
            Me.Show(owner)
        End If
        Me.Activate()
    End Sub

    ''' <summary>
    ''' Nimmt eine Zeile der Aufzeichnung auf (wird auch aus den Threads der Ports gerufen)
    ''' </summary>
    Public Sub WriteTraceLog(ByVal s As String)
        If Me.IsDisposed Then Return
        If Me.InvokeRequired Then
            Me.BeginInvoke(New VBCallBacks.CB_String(AddressOf WriteTraceLog), s)
            Return
        End If
        lstTrace.Items.Add(s)
        lstTrace.TopIndex = lstTrace.Items.Count - 1
    End Sub

    Private Sub cmdClear_Click(sender As Object, e As EventArgs) Handles cmdClear.Click
        lstTrace.Items.Clear()
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Try
            Dim sFile As String = IO.Path.Combine(_sPath, "Kommunikation_" & Now.ToString("yyyyMMdd_HHmmss") & ".log")
            IO.File.WriteAllLines(sFile, lstTrace.Items.Cast(Of String)().ToArray)
            MsgBox("Gespeichert in '" & sFile & "'", MsgBoxStyle.Information, Me.Text)
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            MsgBox(ex.Message, MsgBoxStyle.Critical, Me.Text)
        End Try
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmCommLog_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If _bCanHide AndAlso e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub frmCommLog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MyHelper.InitThisForm(Me, False)
    End Sub

End Class
