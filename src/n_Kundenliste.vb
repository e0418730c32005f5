''' <summary>
''' Holds one customer entry and converts it between several forms: blank defaults for the dialog, a
''' semicolon-separated CSV line, and the fixed-length KundenTypStruct record. The CSV constructor
''' parses fields by position, stores values even when they fail a check, and collects German error
''' messages in FCsvErr instead of raising errors. Channel selections live in a six-element Boolean
''' array in which index 0 stands for 'Z' (all channels). KanNrToStr and KanNrToStrRev translate
''' between those indexes and the digits shown to users, remapping them when the device's
''' configuration TypNr is 1. Device names are resolved through the shared FGerCfg lookup, so its
''' configuration must be loaded before any conversion runs.
''' </summary>
Public Class KundenTyp
    'Kundenbezogene Daten:
    Private _iId As Integer = -1
    '
    Private _bMark As Boolean
    'alle Daten, die in mehreren Datei-Versionen vorkommen:
    Private _iQuit As Byte
    Private _sKenn As String
    Private _sName As String
    Private _sTelNr As String
    Private _sPass As String
    Private _sGer As String
    ''' <summary>
    ''' Carried over from and back to KundenTypStruct; the list, CSV and text forms leave them out.
    ''' </summary>
    Private _iEOS1, _iEOS2, _iEOS3, _iEOS4, _iEOS5 As Byte
    Private _iMIni As Short       '1=Ruf, 0=Dienste
    Private _iSr As Short      'Sternrichtung
    ''' <summary>
    ''' Every constructor sizes it to indexes 0 to 5: index 0 is the Z flag and indexes 1 to 5 are
    ''' channels.
    ''' </summary>
    Private _pKan() As Boolean
    '
    'Fehlermelden, die bei CSV-Import entstehen können:
    Private _sCsvErr As String
    '
    Public Property FId As Integer
        Get
            Return _iId
        End Get
        Set(value As Integer)
            _iId = value
        End Set
    End Property

    ''' <summary>
    ''' Empty unless the CSV constructor found problems; each message ends with a line break, so
    ''' several can be shown together.
    ''' </summary>
    Public ReadOnly Property FCsvErr As String
        Get
            Return _sCsvErr
        End Get
    End Property

    Public Property Mark As Boolean
        Get
            Return _bMark
        End Get
        Set(ByVal Value As Boolean)
            _bMark = Value
        End Set
    End Property

    Public Property Quit As Byte
        Get
            Return _iQuit
        End Get
        Set(ByVal Value As Byte)
            _iQuit = Value
        End Set
    End Property

    Public Property Kenn As String
        Get
            Return _sKenn
        End Get
        Set(ByVal value As String)
            _sKenn = value
        End Set
    End Property

    Public Property Name As String
        Get
            Return _sName
        End Get
        Set(ByVal Value As String)
            _sName = Value
        End Set
    End Property

    Public Property TelNr As String
        Get
            Return _sTelNr
        End Get
        Set(ByVal Value As String)
            _sTelNr = Value
        End Set
    End Property

    Public Property Pass As String
        Get
            Return _sPass
        End Get
        Set(ByVal Value As String)
            _sPass = Value
        End Set
    End Property

    Public Property Ger As String
        Get
            Return _sGer
        End Get
        Set(ByVal Value As String)
            _sGer = Value
        End Set
    End Property

    Public Property MIni As Short   '1=Ruf, 0=Dienste
        Get
            Return _iMIni
        End Get
        Set(ByVal value As Short)
            _iMIni = value
        End Set
    End Property

    Public Property Sr As Short
        Get
            Return _iSr
        End Get
        Set(ByVal value As Short)
            _iSr = value
        End Set
    End Property

    Public Property EOS1 As Byte
        Get
            Return _iEOS1
        End Get
        Set(ByVal value As Byte)
            _iEOS1 = value
        End Set
    End Property

    Public Property EOS2 As Byte
        Get
            Return _iEOS2
        End Get
        Set(ByVal value As Byte)
            _iEOS2 = value
        End Set
    End Property

    Public Property EOS3 As Byte
        Get
            Return _iEOS3
        End Get
        Set(ByVal value As Byte)
            _iEOS3 = value
        End Set
    End Property

    Public Property EOS4 As Byte
        Get
            Return _iEOS4
        End Get
        Set(ByVal value As Byte)
            _iEOS4 = value
        End Set
    End Property

    Public Property EOS5 As Byte
        Get
            Return _iEOS5
        End Get
        Set(ByVal value As Byte)
            _iEOS5 = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the array itself, so callers that change its elements change this customer.
    ''' </summary>
    Public Property Kan As Boolean()
        Get
            Return _pKan
        End Get
        Set(ByVal Value As Boolean())
            _pKan = Value
        End Set
    End Property

    ''' <summary>
    ''' Blank entry: the text fields are single spaces, the password is six zeros, MIni is 1 and no
    ''' channel is selected.
    ''' </summary>
    Public Sub New()        'für das Kunden-Dialogfenster
        'nach dem Anlegen neuer Kunden
        _bMark = False
        _iQuit = 32   'Leerzeichen entspricht dem Quittungszeichen '#'
        _sKenn = " "
        _sName = " "
        _sTelNr = " "
        _sPass = "000000"
        _sGer = " " 'hier keine Vorgabe
        _iEOS1 = 0
        _iEOS2 = 0
        _iEOS3 = 0
        _iEOS4 = 0
        _iEOS5 = 0
        _iMIni = 1   'Hier feste Vorgabe !!
        _iSr = 0     'Sternrichtung
        '
        ReDim _pKan(5)
        'Keinen Kanal auswählen
        '

        _sCsvErr = ""
    End Sub

    ''' <summary>
    ''' Fields are taken by position from a line split on ';'. A line with fewer fields keeps the
    ''' defaults for the rest, and fields after index 9 are ignored.
    ''' </summary>
    Public Sub New(ByVal sCSV As String)    'Kundenliste aus CSV-Datei
        'Default-Werte
        _bMark = False
        _iQuit = 32   'Leerzeichen entspricht dem Quittungszeichen '#'
        _sKenn = " "
        _sName = " "
        _sTelNr = " "
        _sPass = "000000"
        _sGer = " " 'hier keine Vorgabe
        _iEOS1 = 0
        _iEOS2 = 0
        _iEOS3 = 0
        _iEOS4 = 0
        _iEOS5 = 0
        _iMIni = 1   'Hier feste Vorgabe !!
        _iSr = 0     'Sternrichtung
        '
        ReDim _pKan(5)
        'nur die vorhandenen Kanäle erfassen
        '
        _sCsvErr = ""
        'Fehlervermeldung, die sich bei  CSV-Import einstellen
        'Werte eintragen:
        Dim sZeile() As String
        Dim FNr As Short = 0      'Index 0 ist die Kennung
        Dim sFeld As String
        Dim ichar, im As Short
        Dim sChar As String
        Dim GerIdx As Short   'alle Kanal-Ziffern hängen vom Gerätetyp ab
        '
        sZeile = sCSV.Split(";")
        For FNr = 0 To sZeile.Length - 1 'die csv-Datei erwartet hier alle Daten !!
            sFeld = sZeile(FNr)
            Select Case FNr
                Case 0
                    _sKenn = sFeld
                Case 1
                    _sName = sFeld
                Case 2
                    'Abruf
                    If sFeld.Length = 1 Then
                        ichar = Asc(sFeld.Chars(0))
                        If ichar < Asc("0") OrElse ichar > Asc("8") Then
                            _sCsvErr &= "Syntaxfehler im Feld 'Abruf'." & Environment.NewLine
                        End If
                        _bMark = (ichar <> Asc("0"))
                    Else
                        _sCsvErr &= "Syntaxfehler im Feld 'Abruf'." & Environment.NewLine
                    End If
                ' Index 3 is skipped, matching the empty field that ToCsv writes there.
                Case 3 'Quit  ' Quit muss leer sein
                Case 4 'MIni
                    If sFeld.Length = 1 Then
                        im = Asc(sFeld.Chars(0))
                        If im < Asc("0") OrElse im > Asc("2") Then
                            _sCsvErr &= "Syntaxfehler im Feld 'MIni'." & Environment.NewLine
                        End If
                        ' Stored even when out of range: '5' logs an error and sets MIni to 5.
                        _iMIni = im - Asc("0")
                    Else
                        _sCsvErr &= "Syntaxfehler im Feld 'MIni'." & Environment.NewLine
                    End If
                Case 5
                    _sTelNr = sFeld
                Case 6
                    _sPass = sFeld
                Case 7 ' Mux
                    If sFeld.Length = 1 Then
                        ichar = Asc(sFeld.Chars(0))
                        ' Valid digits are 0 to 7, which become Sr 0 to 7.
                        If ichar < Asc("0") OrElse ichar >= Asc("8") Then
                            _sCsvErr &= "Syntaxfehler im Feld 'Mux'." & Environment.NewLine
                        End If
                        _iSr = ichar - Asc("0")
                    Else
                        _sCsvErr &= "Syntaxfehler im Feld 'Mux'." & Environment.NewLine
                    End If
                Case 8 'Ger, Kan, Quit
                    _sGer = sFeld
                    ' Fields are handled in order, so GerIdx is known before field 9 maps the
                    ' channel digits.
                    GerIdx = FGerCfg.GerNameToIndex(_sGer)
                    If GerIdx = -1 Then ' falsches Gerät
                        _sCsvErr &= "Angegebenes Gerät '" & _sGer & "' im Feld 'Ger' ist nicht bekannt." & Environment.NewLine
                    End If
                Case 9 'Ger, Kan, Quit
                    If sFeld.Length > 8 Then
                        _sCsvErr &= "Inhalt im Feld 'Kanal' ist länger als 8 Zeichen." & Environment.NewLine
                    End If
                    ' Each character is translated on its own. On a TypNr 1 device, '34' gives 4
                    ' twice and '56' gives 5 twice, which undoes KanNrToStr, while 'Z' sets index
                    ' 0.
                    For ichar = 0 To sFeld.Length - 1
                        im = Asc(sFeld.Chars(ichar))
                        If im <> Asc("Z") AndAlso (im < Asc("1") OrElse im > Asc("7")) Then
                            _sCsvErr &= "Syntaxfehler im Feld 'Kanal'." & Environment.NewLine
                        End If
                        sChar = sFeld.Chars(ichar)
                        im = KanNrToStrRev(GerIdx, sChar)
                        ' Indexes the mapping rejects (-1), or indexes above 5, are dropped
                        ' without a message, so '6' on a device whose TypNr is not 1 selects
                        ' nothing.
                        If im >= 0 And im < _pKan.Length Then _pKan(im) = True
                    Next
                    'Quit kann ignoriert werden.
            End Select


        Next
    End Sub

    ''' <summary>
    ''' Copies a fixed-length record; strings keep any padding the record had, and only Kan indexes
    ''' 0 to 5 of its seven-element array are copied.
    ''' </summary>
    Public Sub New(ByVal pSource As KundenTypStruct)
        'Default-Werte
        _bMark = False
        _iQuit = 32   'Leerzeichen entspricht dem Quittungszeichen '#'
        _sKenn = " "
        _sName = " "
        _sTelNr = " "
        _sPass = "000000"
        _sGer = " "  'hier keine Vorgabe
        _iEOS1 = 0
        _iEOS2 = 0
        _iEOS3 = 0
        _iEOS4 = 0
        _iEOS5 = 0
        _iMIni = 1   'Hier feste Vorgabe !!
        _iSr = 0     'Sternrichtung
        '
        ReDim _pKan(5)
        'nur die vorhandenen Kanäle erfassen
        '
        _sCsvErr = ""
        'Fehlervermeldung, die sich bei  CSV-Import einstellen
        '
        _bMark = pSource.Mark
        _iQuit = pSource.Quit
        _sKenn = pSource.Kenn
        _sName = pSource.Name
        _sTelNr = pSource.TelNr
        _sPass = pSource.Pass
        _sGer = pSource.Ger
        _iEOS1 = pSource.EOS1
        _iEOS2 = pSource.EOS2
        _iEOS3 = pSource.EOS3
        _iEOS4 = pSource.EOS4
        _iEOS5 = pSource.EOS5
        _iMIni = pSource.MIni
        _iSr = pSource.Sr

        For i As Short = 0 To _pKan.Length - 1
            _pKan(i) = pSource.Kan(i)
        Next
    End Sub
    '
    Public Sub UpdateListViewItem(lvItem As System.Windows.Forms.ListViewItem)
        Dim GerIdx As Short
        Dim Kan As Short
        ' Looked up before the Nothing check; the index only affects how channel digits are
        ' written.
        GerIdx = FGerCfg.GerNameToIndex(_sGer)
        If lvItem Is Nothing Then Exit Sub
        With lvItem
            .Tag = Me
            If Me.Mark = True Then
                .Text = "X"
            Else
                .Text = " "
            End If
            ' Makes sure subitems 1 to 8 exist, so the assignments below work on a fresh item as
            ' well as on a reused one.
            Do While (.SubItems.Count() < 9)
                .SubItems.Add("")
            Loop
            .SubItems(1).Text = Me.Kenn
            .SubItems(2).Text = Me.Name
            .SubItems(3).Text = Me.MIni
            .SubItems(4).Text = Me.TelNr
            ' Sr is used directly as an index into SrAnschlTab.
            .SubItems(5).Text = SrAnschlTab(Me.Sr)
            .SubItems(6).Text = Me.Ger
            Dim sText As String
            sText = ""
            'Kanäle 1-5:
            For Kan = 1 To 5
                If (Me.Kan(Kan) = True) Then
                    If sText <> "" Then sText = sText & ","
                    sText = sText & KanNrToStr(GerIdx, Kan)
                End If
            Next
            'Kanal 0 gilt für alle Kanäle
            If Me.Kan(0) = True Then
                If sText <> "" Then sText = sText & ","
                sText = sText & KanNrToStr(GerIdx, 0S)
            End If
            .SubItems(7).Text = sText
            '
            '25.02.2016:
            .SubItems(8).Text = Me.FId.ToString("D6")
        End With
    End Sub

    ''' <summary>
    ''' Builds a new item through UpdateListViewItem; the Tag of the result refers back to this
    ''' customer.
    ''' </summary>
    Public Function GetListViewItem(iGerIndex As Short) As System.Windows.Forms.ListViewItem
        Dim li As New System.Windows.Forms.ListViewItem
        UpdateListViewItem(li)
        Return li
    End Function

    ''' <summary>
    ''' A semicolon would shift the positional fields when the line is read back, so after a warning
    ''' it is removed from the properties themselves, which changes this object.
    ''' </summary>
    Public Function ToCsv() As String
        If InStr(Me.Kenn, ";") <> 0 Then
            MsgBox("Semikolon in Kennung '" & Me.Kenn & "' muss entfernt werden!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Kundenliste im CSV-Format speichern")
            Me.Kenn = Me.Kenn.Replace(";", "")
        End If
        If InStr(Me.Name, ";") <> 0 Then
            MsgBox("Semikolon in Kundenname '" & Me.Name & "' muss entfernt werden!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Kundenliste im CSV-Format speichern")
            Me.Name = Me.Name.Replace(";", "")
        End If
        If InStr(Me.TelNr, ";") <> 0 Then
            MsgBox("Semikolon in Telefonnummer '" & Me.TelNr & "' muss entfernt werden!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Kundenliste im CSV-Format speichern")
            Me.TelNr = Me.TelNr.Replace(";", "")
        End If
        If InStr(Me.Pass, ";") <> 0 Then
            MsgBox("Semikolon in Geräte-Passwort '" & Me.Pass & "' muss entfernt werden!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Kundenliste im CSV-Format speichern")
            ' The password also gets '?' appended, so '12;345' becomes '12345?'.
            Me.Pass = Me.Pass.Replace(";", "") + "?"
        End If
        '
        Dim iMark, iKanal As Short
        Dim iRueckgabe As String
        Dim sKanaele As String
        Dim iGeraeteIndex As Short
        If Me.Mark = True Then
            iMark = 1
        Else
            iMark = 0
        End If

        ' Field order matches the CSV constructor: Kenn, Name, Mark as 0 or 1, an empty Quit
        ' field, MIni, TelNr, Pass, Sr and Ger; the password is not trimmed.
        iRueckgabe = RTrim(Me.Kenn) + ";" + RTrim(Me.Name) + ";" + iMark.ToString + ";" + ";" + Me.MIni.ToString + ";" + RTrim(Me.TelNr) + ";" + Me.Pass + ";" + Me.Sr.ToString + ";" + RTrim(Me.Ger) + ";"
        iGeraeteIndex = FGerCfg.GerNameToIndex(_sGer)
        sKanaele = ""
        ' Channel digits are joined without separators with Z last, for example '12Z'; the
        ' trailing ';' leaves an empty eleventh field that the constructor ignores.
        For iKanal = 1 To 5
            If (Me.Kan(iKanal) = True) Then
                sKanaele = sKanaele & KanNrToStr(iGeraeteIndex, iKanal)
            End If
        Next
        'Kanal 0 gilt für alle Kanäle
        If Me.Kan(0) = True Then sKanaele = sKanaele & KanNrToStr(iGeraeteIndex, 0S)

        iRueckgabe = iRueckgabe + sKanaele + ";"
        Return iRueckgabe
    End Function

    ''' <summary>
    ''' Builds a one-line, space-separated summary of the entry.
    ''' </summary>
    Public Function ToText() As String
        Dim sText As String
        Dim iGeraeteIndex As Short
        Dim iKanale As Short
        Dim Kan As Short
        If Me.Mark = True Then
            sText = "X "
        Else
            sText = "  "
        End If
        '
        sText = sText + Me.Kenn + " " + Me.Name + " " + Me.MIni.ToString + " " + Me.TelNr + " " + SrAnschlTab(Me.Sr) + " " + Me.Ger + " "
        '
        iGeraeteIndex = FGerCfg.GerNameToIndex(_sGer)
        iKanale = 0
        For Kan = 1 To 5
            If (Me.Kan(Kan) = True) Then iKanale = iKanale + 1
        Next

        ' With more than three of channels 1 to 5 set, the digits run together, for example
        ' '1234Z'; otherwise they are separated by commas.
        If iKanale > 3 Then
            For Kan = 1 To 5
                If (Me.Kan(Kan) = True) Then
                    sText = sText & KanNrToStr(iGeraeteIndex, Kan)
                End If
            Next
            'Kanal 0 gilt für alle Kanäle
            If Me.Kan(0) = True Then sText = sText & KanNrToStr(iGeraeteIndex, 0S)
        Else
            For Kan = 1 To 5
                If (Me.Kan(Kan) = True) Then
                    sText = sText + KanNrToStr(iGeraeteIndex, Kan) + ","
                End If
            Next
            'Kanal 0 gilt für alle Kanäle
            If Me.Kan(0) = True Then
                sText = sText & KanNrToStr(iGeraeteIndex, 0S)
            Else
                ' Removes the trailing comma; when no channel is set at all, the character removed
                ' is the space after the device name.
                sText = Left(sText, Len(sText) - 1)
            End If
        End If

        Return sText
    End Function

    ''' <summary>
    ''' Inverse of KanNrToStr for one character: 'Z' gives 0 and a digit gives its value, except
    ''' that on TypNr 1 devices 3, 6 and 7 become 4, 5 and 3. Results outside 0 to 6 become -1.
    ''' </summary>
    Private Function KanNrToStrRev(ByRef GerIdx As Short, ByRef sKan As String) As Short
        If sKan = "Z" Then Return 0
        Dim iKan As Short
        iKan = Asc(sKan) - Asc("0")
        If GerIdx <> -1 Then
            If FGerCfg.EGer(GerIdx).TypNr = 1 Then        'Mote 87xx
                Select Case iKan
                    Case 3 : iKan = 4
                    Case 6 : iKan = 5
                    Case 7 : iKan = 3
                End Select
            End If
        End If
        If (iKan < 0 OrElse iKan > 6) Then iKan = -1   'fehlerhafte Daten
        Return iKan
    End Function

    ''' <summary>
    ''' For TypNr 1 devices, index 3 prints as '7', 4 as '34', 5 as '56' and 6 as a blank. Index 0
    ''' always prints as 'Z', and an unknown device (-1) prints indexes unchanged.
    ''' </summary>
    Private Function KanNrToStr(ByRef GerIdx As Short, ByRef Kan As Short) As String
        Dim sKan As String
        sKan = Kan.ToString
        If GerIdx <> -1 Then
            If FGerCfg.EGer(GerIdx).TypNr = 1 Then        'Mote 87xx
                Select Case Kan
                    Case 3 : sKan = "7"
                    Case 4 : sKan = "34"
                    Case 5 : sKan = "56"
                    Case 6 : sKan = " "    'Kanal 6 = nicht vorhanden
                End Select
            End If
        End If
        If Kan = 0 Then
            sKan = "Z"
        End If
        Return sKan
    End Function

    ''' <summary>
    ''' Checks that a telephone number is present and that FGerCfg knows the device; bMeld decides
    ''' whether a message box explains the first failure.
    ''' </summary>
    Public Function IsValid(ByRef bMeld As Boolean) As Boolean
        ' A number that is empty or whose first four characters are spaces counts as missing.
        If Trim(Left(TelNr, 4)) = "" Then
            If bMeld = True Then MsgBox("Telefonnummer fehlt", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Fehler")
            Return False
        End If
        '
        Dim Gerindex As Short
        Gerindex = FGerCfg.GerNameToIndex(Ger)
        If Gerindex = -1 Then
            If bMeld = True Then MsgBox("Gerät ist unbekannt", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Fehler")
            Return False
        End If

        Return True
    End Function
End Class
'
'
'Kunden-Struktur
'*******************************************************************************************
Public Structure KundenTypStruct
    ''' <summary>
    ''' The VBFixedString and VBFixedArray attributes set the lengths used by VB file I/O such as
    ''' FileGet and FilePut, which gives each record a fixed layout with a byte after each string
    ''' field.
    ''' </summary>
    Public Mark As Boolean
    Public Quit As Byte
    <Microsoft.VisualBasic.VBFixedString(8)> Public Kenn As String
    Public EOS1 As Byte
    <Microsoft.VisualBasic.VBFixedString(25)> Public Name As String
    Public EOS2 As Byte
    Public MIni As Short
    <Microsoft.VisualBasic.VBFixedString(20)> Public TelNr As String
    Public EOS3 As Byte
    <Microsoft.VisualBasic.VBFixedString(6)> Public Pass As String
    Public EOS4 As Byte
    Public Sr As Short
    <Microsoft.VisualBasic.VBFixedString(4)> Public Ger As String
    Public EOS5 As Byte
    ''' <summary>
    ''' VBFixedArray(6) means indexes 0 to 6, one more than KundenTyp keeps.
    ''' </summary>
    <Microsoft.VisualBasic.VBFixedArray(6)> Public Kan() As Boolean
    '
    Public Sub Initialize()
        ' Creates Kan, which the KundenTyp constructor reads for indexes 0 to 5, and fills the
        ' strings with null characters to their fixed lengths.
        ReDim Kan(6)
        Kenn = New String(vbNullChar, 8)
        Name = New String(vbNullChar, 25)
        TelNr = New String(vbNullChar, 20)
        Pass = New String(vbNullChar, 6)
        Ger = New String(vbNullChar, 4)
    End Sub
End Structure

'mit Sr (Sternrichtung) als Byte für ältere Version von TDS (alt)
Structure KundenAltTyp
    ''' <summary>
    ''' Same layout as KundenTypStruct, except that MIni is absent and Sr is a single byte, so
    ''' records of the two types differ in size and field positions.
    ''' </summary>
    Public Mark As Boolean
    Public Quit As Byte
    <Microsoft.VisualBasic.VBFixedString(8)> Public Kenn As String
    Public EOS1 As Byte
    <Microsoft.VisualBasic.VBFixedString(25)> Public Name As String
    Public EOS2 As Byte
    <Microsoft.VisualBasic.VBFixedString(20)> Public TelNr As String
    Public EOS3 As Byte
    <Microsoft.VisualBasic.VBFixedString(6)> Public Pass As String
    Public EOS4 As Byte
    Public Sr As Byte   'nur in der ersten Ausbaustufe
    <Microsoft.VisualBasic.VBFixedString(4)> Public Ger As String
    Public EOS5 As Byte
    <Microsoft.VisualBasic.VBFixedArray(6)> Public Kan() As Boolean
    Public Sub Initialize()
        ' Same preparation as KundenTypStruct.Initialize: Kan gets indexes 0 to 6, and the strings
        ' are null-filled to their fixed lengths.
        ReDim Kan(6)
        Kenn = New String(vbNullChar, 8)
        Name = New String(vbNullChar, 25)
        TelNr = New String(vbNullChar, 20)
        Pass = New String(vbNullChar, 6)
        Ger = New String(vbNullChar, 4)
    End Sub
End Structure
