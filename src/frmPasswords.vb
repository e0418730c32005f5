' Form for entering and confirming three passwords in pairs: data, parameter and VALSARIX.
' InitControls must fill the txtPassword array before Load runs, because Load loops over it. Each
' box's TextChanged runs gCheckFormat. On load, gFillInFormular fills the fields. Writing hands
' the form to StartReadParameter through shared TDSModul fields, and only does so once every pair
' matches.
Option Strict Off
Option Explicit On
Imports ES_Reporting.Reportstream

Friend Class frmPasswords
	Inherits System.Windows.Forms.Form
	

    Private lblPW() As Label
    Public txtPassword() As TextBox
	
	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		Me.Close()
	End Sub

    Sub cmdWrite_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdWrite.Click
        ' A pair is compared only when its first box is non-empty, so an empty first box with text
        ' in its confirmation box passes. For example, "abc" in box 1 and "abd" in box 2 shows the
        ' data message.
        If txtPassword(1).Text <> "" And txtPassword(1).Text <> txtPassword(2).Text Then
            MsgBox("Daten-Passwörter sind nicht identisch")
        ElseIf txtPassword(3).Text <> "" And txtPassword(3).Text <> txtPassword(4).Text Then
            MsgBox("Parameter-Passwörter sind nicht identisch")
        ElseIf txtPassword(5).Text <> "" And txtPassword(5).Text <> txtPassword(6).Text Then
            MsgBox("VALSARIX-Passwörter sind nicht identisch")
        Else
            ' StartReadParameter receives its form, command set and window name through these
            ' shared module fields, so they are set before the call.
            TDSModul.Formular = Me
            TDSModul.CommandSet = "WRITECOMMANDS"
            TDSModul.window = "frmPasswords"
            StartReadParameter(True)
        End If
    End Sub
	
	Sub FillPasswords()
		'-----------------------------------------------------
		'File: frmPasswords
		'Funktion: Anzeigen der aktuellen Passworte
		'Parameter:
        '-----------------------------------------------------

        gFillInFormular(Me)
	End Sub
	
	Private Sub frmPasswords_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Short
        Me.DoubleBuffered = MyHelper.InitThisForm(Me, False)
        FillPasswords()
        For i = 0 To txtPassword.Length - 1
            If TDSModul.DebugMode Then
                ' Char.MinValue turns masking off, so passwords show as plain text in debug mode.
                txtPassword(i).PasswordChar = Char.MinValue
            Else
                txtPassword(i).PasswordChar = "*"
            End If
        Next i

        Me.Size = New System.Drawing.Size(545, 205)

    End Sub

    Private Sub txtPassword_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim txt As TextBox : txt = eventSender
        ' The box's Tag is passed as the format key for the check.
        gCheckFormat(txt.Tag, txt.Text, txt)
    End Sub

    Private Sub InitControls()
        Me.DoubleBuffered = MyHelper.InitThisForm(Me, False)

        ReDim lblPW(5)
        lblPW(0) = _lblPW_0
        lblPW(1) = _lblPW_1
        lblPW(2) = _lblPW_2
        lblPW(3) = _lblPW_3
        lblPW(4) = _lblPW_4
        lblPW(5) = _lblPW_5

        ' Seven slots. Slot 0 is a new TextBox that is never placed on the form, so the pairs keep
        ' indices 1/2, 3/4 and 5/6. It still gets the TextChanged handler and the masking loop.
        ReDim txtPassword(6)
        txtPassword(0) = New TextBox
        txtPassword(1) = _txtPassword_1
        txtPassword(2) = _txtPassword_2
        txtPassword(3) = _txtPassword_3
        txtPassword(4) = _txtPassword_4
        txtPassword(5) = _txtPassword_5
        txtPassword(6) = _txtPassword_6

        For Each txtPW As TextBox In txtPassword
            AddHandler txtPW.TextChanged, AddressOf txtPassword_TextChanged
        Next

    End Sub
End Class
