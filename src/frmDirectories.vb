''' <summary>
''' Form for editing the customer list (Mote), parameter and PDF output directories. Load copies the
''' current values from modMain.TDSModul into three text boxes. Each browse button opens a folder
''' dialog seeded with its box's text and writes a non-empty choice back. Every text change runs
''' modMain.CreateAndCheckDirectory and warns on failure. OK copies the boxes back, derives the Eich
''' folder and writes three values to the "Verzeichnis" section of TDSModul.ini, while Cancel closes
''' without storing anything.
''' </summary>
Friend Class frmDirectories
	Inherits System.Windows.Forms.Form
	
	Private INIFileName As String
	
	Private SearchFolder As String
	
	''' <summary>
	''' Browse buttons in index order: 0 parameter, 1 customer list, 2 PDF output; the position
	''' selects the text box in cmdSearchPath_Click.
	''' </summary>
	Private cmdSearchPath() As System.Windows.Forms.Button

    Private Function ShowPath(SearchFolder As String, sTitle As String) As String

        Dim RawPath As String = PathUtils.OpenPathDialog(SearchFolder, sTitle, True, Environment.SpecialFolder.Desktop)

        Return RawPath

    End Function

    Private Sub cmdCancel_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdCancel.Click
        Me.Close()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdOK.Click
        Dim ININame As String
		
		modMain.TDSModul.VerzeichnisMote = txtDirMote.Text
		modMain.TDSModul.VerzeichnisParameter = txtDirParameter.Text
        modMain.TDSModul.VerzeichnisPDFAusgabe = txtDirPDFAusgabe.Text
        ' Eich is derived here and is not written to the ini file; for example, a parameter folder
        ' of C:\Daten gives C:\Daten\Eich.
        modMain.TDSModul.VerzeichnisEich = txtDirParameter.Text & "\Eich"

        ININame = IniFileUtils.GetIniFileName("TDSModul.ini")

        modMain.gwriteIniFileValue(ININame, "Verzeichnis", "Mote", modMain.TDSModul.VerzeichnisMote)
        modMain.gwriteIniFileValue(ININame, "Verzeichnis", "Parameter", modMain.TDSModul.VerzeichnisParameter)
        modMain.gwriteIniFileValue(ININame, "Verzeichnis", "PDF-Ausgabe", modMain.TDSModul.VerzeichnisPDFAusgabe)

        Me.Close()
	End Sub
	
	Private Sub cmdSearchPath_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs)

		' Index is the sender's position in cmdSearchPath, so the array order filled in
		' InitControls decides which text box and dialog title are used.
		Dim Index As Short = MyHelper.GetIndexOfSender(cmdSearchPath, eventSender)
        Dim sTitle, defaultPath As String
        defaultPath = New String(Chr(0), 255)

		Select Case Index
			
			Case 0
                defaultPath = txtDirParameter.Text
                sTitle = "Parameterverzeichnis"

            Case 1
                defaultPath = txtDirMote.Text
                sTitle = "Verzeichnis Kundenliste"
				
			Case 2
                defaultPath = txtDirPDFAusgabe.Text
                sTitle = "Verzeichnis PDF-Ausgabe"

        End Select
		
        ' vbNullString compares equal to an empty string, so an empty result from the dialog
        ' leaves every text box unchanged.
        SearchFolder = ShowPath(defaultPath, sTitle)

        If SearchFolder <> vbNullString Then

            Select Case Index

                Case 0
                    txtDirParameter.Text = SearchFolder

                Case 1
                    txtDirMote.Text = SearchFolder

                Case 2
                    txtDirPDFAusgabe.Text = SearchFolder
            End Select

        End If
		
	End Sub
	
	Private Sub frmDirectories_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
        txtDirMote.Text = modMain.TDSModul.VerzeichnisMote
        txtDirParameter.Text = modMain.TDSModul.VerzeichnisParameter
        txtDirPDFAusgabe.Text = modMain.TDSModul.VerzeichnisPDFAusgabe
	End Sub
	
	Private Sub txtDirParameter_TextChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txtDirParameter.TextChanged
		
        ' Fires on every edit, including the assignment in Load and each keystroke. A failed check
        ' only warns, and the text stays in the box, so OK still stores it.
        If Not modMain.CreateAndCheckDirectory(txtDirParameter.Text, True, True) Then
            MsgBox("Das Verzeichnis " & txtDirParameter.Text & " ist nicht korrekt und wird nicht gespeichert!" & vbCrLf & "Bitte prüfen Sie die Schreibberechtigung!", MsgBoxStyle.Exclamation, "Verzeichnisfehler")
        End If
		
	End Sub

    Private Sub txtDirPDFAusgabe_TextChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txtDirPDFAusgabe.TextChanged
        If Not modMain.CreateAndCheckDirectory(txtDirPDFAusgabe.Text, True, True) Then
            MsgBox("Das Verzeichnis " & txtDirPDFAusgabe.Text & " ist nicht korrekt und wird nicht gespeichert!" & vbCrLf & "Bitte prüfen Sie die Schreibberechtigung!", MsgBoxStyle.Exclamation, "Verzeichnisfehler")
        End If
    End Sub

    Private Sub txtDirMote_TextChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txtDirMote.TextChanged
		
        ' Unlike the other two boxes, the second argument passed here is False.
        If Not modMain.CreateAndCheckDirectory(txtDirMote.Text, False, True) Then
            MsgBox("Das Verzeichnis " & txtDirMote.Text & " ist nicht korrekt und wird nicht gespeichert!" & vbCrLf & "Bitte prüfen Sie die Schreibberechtigung!", MsgBoxStyle.Exclamation, "Verzeichnisfehler")
        End If
		
	End Sub
	
	Private Sub InitControls()

        Me.DoubleBuffered = MyHelper.InitThisForm(Me, False)

        ' ReDim with an upper bound of 2 creates three elements, 0 to 2, matching the Select Case
        ' branches.
        ReDim cmdSearchPath(2)
        cmdSearchPath(0) = _cmdSearchPath_0
        cmdSearchPath(1) = _cmdSearchPath_1
        cmdSearchPath(2) = _cmdSearchPath_2

        For Each searchButton As System.Windows.Forms.Button In cmdSearchPath
            ' All three buttons share one handler, which tells them apart by their position in the
            ' array.
            AddHandler searchButton.Click, AddressOf cmdSearchPath_Click
        Next

    End Sub
End Class
