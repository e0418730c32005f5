Option Strict Off
Option Explicit On
''' <summary>
''' Fragt das Passwort für Sonderbefehle ab: sPWSC erhält die Eingabe, bei Abbruch "ABBRECHEN"
''' </summary>
Friend Class frmPW

    Private Sub frmPW_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MyHelper.InitThisForm(Me, False)
    End Sub

    Private Sub frmPW_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        If Not Me.Visible Then Return
        txtPasswort.Text = ""
        ' Cancel and closing the window count as "ABBRECHEN" until OK is clicked.
        sPWSC = "ABBRECHEN"
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        sPWSC = txtPasswort.Text
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        sPWSC = "ABBRECHEN"
        Me.Close()
    End Sub

End Class
