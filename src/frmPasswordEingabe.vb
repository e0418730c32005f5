Option Explicit On

Imports System.Windows.Forms
Imports BraveDor.IniFileUtils
Imports ES_Reporting
''' <summary>
''' Lets the user enter a password and stores it in TDSModul.Password. If asked, it also writes a
''' shifted copy to TDSModul.ini. It then starts reading all parameters from the device, except when
''' the open COM port belongs to the modem while a different interface is selected. The shared
''' TDSModul fields Formular, window and CommandSet are set before StartReadParameter runs.
''' FillInValuesPasswordEingabe later copies the access rights from GetRechte into four check boxes
''' and restores the password field and the save option.
''' </summary>
Friend Class frmPasswordEingabe
	Inherits System.Windows.Forms.Form

    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.DoubleBuffered = MyHelper.InitThisForm(Me, False)
        If TDSModul.DebugMode Then
            ' ChrW(0) turns masking off, so in debug mode the typed password stays readable.
            txtPassword.PasswordChar = ChrW(0)
        Else
            txtPassword.PasswordChar = "*"c
        End If
        ' This literal password is always masked, even in debug mode.
        If TDSModul.Password = "MCOTDS" Then txtPassword.PasswordChar = "*"c
        lblSaveInfo.Visible = False
        Me.Size = New Size(540, 235)
    End Sub
	
	Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Close()
		' Formular is cleared so it no longer points at this closed form; cmdRead_Click sets it
		' back to Me.
		TDSModul.Formular = Nothing
	End Sub

    Private Sub frmPasswordEingabe_Closed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        sender = Nothing
    End Sub

    Sub cmdRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRead.Click
        Dim sPasswortCrypt As String = "" ' here is the crypted version stored into the INI file
        Dim sPW_encrypt As String = ""

        TDSModul.Password = txtPassword.Text

        Dim i As Integer
        Dim sIniFileName As String
        Dim SuccessOnModem As Boolean
        Dim SuccessOnSerial As Boolean

        ' Encrypt Password.
        ' To make it a bit more secure,
        ' every character is shifted by its position modulo 5.
        For i = 1 To Len(TDSModul.Password)
            ' Each character code is raised by i Mod 5, so every fifth position stays unchanged;
            ' for example "abc" becomes "bdf" (+1, +2, +3).
            sPasswortCrypt = sPasswortCrypt & Chr(Asc(Mid(TDSModul.Password, i, 1)) + (i Mod 5))
        Next

        If cbPW_speichern.Checked Then
            sPW_encrypt = sPasswortCrypt
            bPasswortSpeichern = True
        Else
            ' Writing an empty value overwrites any password saved earlier in the INI file.
            sPW_encrypt = ""
            bPasswortSpeichern = False
        End If

        ' additional code: with this 2 lines of code the Passwort gets written
        ' to an INI-File with the name TDSModul.ini. If bPasswortSpeichern is set to .false.
        ' the this funciton writes String.emty to INI-File
        sIniFileName = GetIniFileName("TDSModul.ini")
        If gwriteIniFileValue(sIniFileName, "TDSModul", "Password", sPW_encrypt) Then
            If bPasswortSpeichern Then
                ' The hint appears only when the write succeeded and saving was requested.
                Me.lblSaveInfo.Visible = True
            End If
        End If

        mdiTDSModul.UpdateStatusBar()
        TDSModul.Formular = Me

        SuccessOnModem = True
        SuccessOnSerial = (TDSModul.ModemSchnittstelle = TDSModul.Schnittstelle)
        ' Example: ModemSchnittstelle 3, Schnittstelle 1 and an open port "COM3" make
        ' SuccessOnModem False, so the form closes without reading, unless the device type is
        ' exempt.
        If (FCom IsNot Nothing) AndAlso (FCom.FSerialCOM.PortName = String.Format("COM{0}", TDSModul.ModemSchnittstelle)) And SuccessOnSerial = False Then
            SuccessOnModem = False
        End If

        TDSModul.window = "FRMPASSWORDEINGABE"

        ' neu, nur auslesen, wenn komminukationsschritt erfolgreich war?
        If SuccessOnModem Or (Mid(TDS.Typ, 1, 3) = "KMU" Or TDS.Typ = "MC2") Then
            TDSModul.CommandSet = "READALLCOMMANDS"
            ' On failure the form closes, and the message notes that a checked password was
            ' already saved.
            If StartReadParameter(True) = False Then
                Dim msg As String = "Fehler beim Verbindungsaufbau, die Zugangsebenen konnten nicht ermittelt werden."
                If bPasswortSpeichern Then
                    msg &= Environment.NewLine & "Das eingegebene Passwort wurde unabhängig von der Prüfung der Zugangsebene gespeichert."
                End If
                MessageBox.Show(msg, "Prüfung Zugangsebene", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Close()
            End If
        Else
            Close()
        End If
    End Sub

    Public Sub FillInValuesPasswordEingabe()
        ' The values 1 and 0 correspond to CheckState.Checked and CheckState.Unchecked.
        chkEichen.CheckState = IIf(GetRechte("ES"), 1, 0)
        chkParameter.CheckState = IIf(GetRechte("PAR"), 1, 0)
        chkDaten.CheckState = IIf(GetRechte("IEC"), 1, 0)
        chkVALSARIX.CheckState = IIf(GetRechte("VALSARIX"), 1, 0)
        txtPassword.Text = TDSModul.Password

        ' The box is checked only when a password exists and saving was requested.
        If TDSModul.Password = "" Or bPasswortSpeichern = False Then
            cbPW_speichern.Checked = False
        Else
            cbPW_speichern.Checked = True
        End If

    End Sub

    Public Sub ShowFrmPasswordEingabe()
        FillInValuesPasswordEingabe()
    End Sub

End Class
