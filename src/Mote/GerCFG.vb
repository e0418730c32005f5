' Loads the device configuration once, when the object is constructed. Fixed baud rates and
' per-rate wake-up defaults are set first, then GerLaden reads the CFG file and overrides them.
' The file is a sequence of records, and the first letter of each record's first field selects its
' kind: B picks the baud index, D sets the wake pause, G starts a new device, and K and Z add
' channel entries to the most recent device. Results land in the shared public arrays EGer, EKan
' and DBaudPar and in MBaud, with EGerAnzahl counting loaded devices and LadenOk reporting
' success. The lookup functions search only entries below EGerAnzahl.
Namespace Mote
Public Class GerCFG
    ''' <summary>
    ''' Fixed path; when no file exists there, GerLaden first writes the embedded resource MOTE_GER
    ''' to it.
    ''' </summary>
    Private C_MoteGer_CFG As String = "C:\ProgramData\RMA\Global\MOTE_GER.CFG"   'Konfigurationsdatei "MoteGer.Cfg"
    ''' <summary>
    ''' Set once from GerLaden's result in the constructor; False after a syntax or read error, or
    ''' after Cancel on the missing-file prompt.
    ''' </summary>
    Public LadenOk As Boolean = False

    ''' <summary>
    ''' Number of devices actually loaded; valid device indexes into EGer and the first dimension of
    ''' EKan run from 0 to EGerAnzahl - 1.
    ''' </summary>
    Public EGerAnzahl As Short = 0
    '
    'Allgemeine Konstanten
    'Globale Datentypen
    Public Const K_EGerAnzahlMax As Short = 12 'Maximale Geräteanzahl
    ''' <summary>
    ''' Channel entries per device use indexes 1 to this value; index 0 of the second dimension of
    ''' EKan is reserved for the Z record.
    ''' </summary>
    Public Const K_EKanAnzahlMax As Short = 7 'Maximale Anzahl der Kanäle pro Gerät
    Public Const K_BaudMaxIdx As Short = 7
    '
    Public BaudTab(7) As Integer   '   0:300 1:2400, 2:4800, 3:9600, 4:14400, 5:19200, 6:38400, 7:57600
    'aktueller dynamischer Zustand
    Public EKan(12, 7) As EKanTyp  'Kanalspezifische Eigenschaften
    ''' <summary>
    ''' GerLaden rejects a thirteenth G record, so only indexes 0 to 11 are filled from the file.
    ''' </summary>
    Public EGer(12) As EGerTyp       'Geräte- Eigenschaften
    Public DBaudPar(7) As DBaudParTyp     'Idx = 0..7
    ''' <summary>
    ''' Stays 2 (4800 baud) unless a B record names a rate found in BaudTab.
    ''' </summary>
    Public MBaud As Short = 2   '       DBaudPar()-Idx = ModBaud (0..7)
    '
    Public sDBlueTab(7) As String
    '############################################################################################################
    'Neu seit 201412
    Structure EKanTyp
        Dim Anfrage As String        'Anfragebezeichnung
        Dim DatenNr As String        'SSDO-, Daten-Nummer (1..8)
        Dim Name As String           'offizielle Bezeichnung
        Dim KurzBez As String        'Kurzbezeichnung (für Dienste falls vorhanden)
        ''' <summary>
        ''' A value of 0, or a value above 5, read from the file is replaced by the device's TypNr
        ''' when the K line is read.
        ''' </summary>
        Dim TypNr As Short           'Primärabruf: 1=Abruf, 9=Empfang (alt). SSDO: 1=Empfang (alt), 3=Sender u. Empfänger, 4=Übertragung (alt), 5=Eigenverkehr
    End Structure

    Structure EGerTyp
        Dim Name As String      'Meldename des Gerätes
        ''' <summary>
        ''' KundenTyp treats TypNr 1 as a device whose channel digits are remapped for display and
        ''' CSV.
        ''' </summary>
        Dim TypNr As Short     '  1 = Primärabruf; 2 = SSDO
        Dim WeckNullen As Short
        Dim WeckPause As Single
        ''' <summary>
        ''' Highest K index filled for this device; stays 0 when the device has no K lines.
        ''' </summary>
        Dim KanAnzahl As Short   'Anzahl benutzter Kanäle
    End Structure

    Structure DBaudParTyp
        Dim WeckNullen As Short
        Dim WeckPause As Single    'in Sekunden
    End Structure
    'Neu seit 201412 (alt)*******
    Public Sub New()
        'gleich beim Start des Programms Werte aus der CFG-Datei mitsamt Infos laden
        Dim d As Integer
        'feste Baudraten-Tabelle
        BaudTab(0) = 300
        BaudTab(1) = 2400
        BaudTab(2) = 4800
        BaudTab(3) = 9600
        BaudTab(4) = 14400
        BaudTab(5) = 19200
        BaudTab(6) = 38400
        BaudTab(7) = 57600

        ' Every index starts with 63 zeros and 1.5 s; the following loops overwrite indexes 1 to
        ' 7, so only index 0 (300 baud) keeps these values.
        For d = 0 To K_BaudMaxIdx
            DBaudPar(d).WeckNullen = 63
            DBaudPar(d).WeckPause = 1.5
        Next

        ' At 2400, 4800 and 9600 baud the zero count doubles with the rate (72, 144, 288), while
        ' the pause stays 0.4 s.
        DBaudPar(1).WeckNullen = 72
        DBaudPar(1).WeckPause = 0.4
        DBaudPar(2).WeckNullen = 144
        DBaudPar(2).WeckPause = 0.4
        DBaudPar(3).WeckNullen = 288
        DBaudPar(3).WeckPause = 0.4

        For d = 4 To K_BaudMaxIdx
            DBaudPar(d).WeckNullen = 80
            DBaudPar(d).WeckPause = 0.4
        Next
        '
        'Vordefinierte Bluetooth-Kommandos
        'Kommandos in einem Array speichern
        sDBlueTab(0) = "þþBLUE07E10ÿ"
        sDBlueTab(1) = "þþBLUE07E13ÿ"
        sDBlueTab(2) = "þþBLUE07E14ÿ"
        sDBlueTab(3) = "þþBLUE07E15ÿ"
        sDBlueTab(4) = ""
        sDBlueTab(5) = ""
        sDBlueTab(6) = ""
        sDBlueTab(7) = ""
        '
        'Daten laden:
        LadenOk = GerLaden()

    End Sub

    ''' <summary>
    ''' Parses the CFG file into the shared arrays and returns True on success; every Exit Function
    ''' path returns the default False.
    ''' </summary>
    Private Function GerLaden() As Boolean
        Dim Eingabe As String
        Dim Index As Short
        Dim F As Integer
        '
        Dim aBaud As Integer
        Dim aWeckPause As Single
        '
        Dim zeile() As String
        Dim gerAnzahl, kanAnzahl As Short
        '
        'Variablen vor dem Laden initalisieren! (20141014)
        '
        Eingabe = ""
        ' -1 means no G record has been seen yet; K and Z records that come before the first G are
        ' rejected.
        gerAnzahl = -1
        kanAnzahl = 0
        '
        EGerAnzahl = 0   '31.01.2013
        'Laden
        F = FreeFile()
        '
        If Not IO.File.Exists(C_MoteGer_CFG) Then
            ' Runs only when the file is missing: the resource bytes are written out so the parse
            ' below can read them. Without the resource, the missing-file prompt follows.
            Dim MyResourceData As Byte() = My.Resources.ResourceManager.GetObject("MOTE_GER")
            If MyResourceData IsNot Nothing Then
                System.IO.File.WriteAllBytes(C_MoteGer_CFG, MyResourceData)
            End If
        End If
        '
        If (IO.File.Exists(C_MoteGer_CFG)) Then
            FileOpen(F, C_MoteGer_CFG, OpenMode.Input)
            ' From here on, any runtime error, such as a field that does not convert to the target
            ' type, jumps to the syntax-error handler.
            On Error GoTo TabellenInhaltFalsch
            Do Until EOF(F)
                ' Input reads one comma-delimited field, and only its first letter decides the
                ' record type, so a field 'Gxyz' counts as G.
                Input(F, Eingabe)
                Select Case Left(Eingabe, 1)
                    Case "B"               'Baudrate
                        ' Example: 9600 matches BaudTab(3), so MBaud becomes 3; a rate that is not
                        ' listed leaves MBaud unchanged.
                        Input(F, aBaud)
                        For Index = 0 To K_BaudMaxIdx
                            If (aBaud = BaudTab(Index)) Then MBaud = Index
                        Next Index
                        '
                    Case "D"               'Weckpause
                        Input(F, aWeckPause)
                        ' Index 0 gets 1.1 s more than the file value, so 0.4 gives 1.5 s; indexes
                        ' 4 to 7 keep their constructor values.
                        DBaudPar(0).WeckPause = 1.1 + aWeckPause
                        DBaudPar(1).WeckPause = aWeckPause
                        DBaudPar(2).WeckPause = aWeckPause
                        DBaudPar(3).WeckPause = aWeckPause

                    Case "G"             'Geräte
                        gerAnzahl = gerAnzahl + 1
                        kanAnzahl = 0
                        ' The check follows the increment, so indexes 0 to 11 are accepted and a
                        ' thirteenth G record raises the syntax error.
                        If (gerAnzahl >= K_EGerAnzahlMax) Then GoTo TabellenInhaltFalsch
                        Input(F, EGer(gerAnzahl).Name)
                        Input(F, EGer(gerAnzahl).TypNr)
                        Input(F, EGer(gerAnzahl).WeckNullen)
                        Input(F, EGer(gerAnzahl).WeckPause)
                        EGerAnzahl = gerAnzahl + 1          'Anzahl der Geräte
                    Case "K"              'Kanäle
                        If (gerAnzahl = -1) Then GoTo TabellenInhaltFalsch
                        ' Checked before incrementing, so channel entries 1 to 7 are accepted and
                        ' an eighth K line for the same device is an error.
                        If kanAnzahl >= K_EKanAnzahlMax Then GoTo TabellenInhaltFalsch
                        kanAnzahl = kanAnzahl + 1
                        ' The rest of the line is read raw and split on commas; fields missing at
                        ' the end leave the matching EKan fields unchanged.
                        Eingabe = LineInput(F)
                        zeile = Split(Eingabe, ",")

                        If UBound(zeile) >= 0 Then EKan(gerAnzahl, kanAnzahl).Anfrage = zeile(0)
                        If UBound(zeile) >= 1 Then EKan(gerAnzahl, kanAnzahl).DatenNr = zeile(1)
                        If UBound(zeile) >= 2 Then EKan(gerAnzahl, kanAnzahl).Name = zeile(2)
                        If UBound(zeile) >= 3 Then EKan(gerAnzahl, kanAnzahl).KurzBez = zeile(3)
                        ' CShort raises an error for a non-numeric fifth field, which ends parsing
                        ' in the handler.
                        If UBound(zeile) >= 4 Then EKan(gerAnzahl, kanAnzahl).TypNr = CShort(zeile(4))
                        'wenn 0, dann Gerätetyp aus der Gerätedefinition übernehmen:
                        If EKan(gerAnzahl, kanAnzahl).TypNr = 0 OrElse EKan(gerAnzahl, kanAnzahl).TypNr > 5 Then
                            EKan(gerAnzahl, kanAnzahl).TypNr = EGer(gerAnzahl).TypNr
                        End If
                        ' Rewritten on each K line, so it ends as the highest channel index of the
                        ' current device.
                        EGer(gerAnzahl).KanAnzahl = kanAnzahl 'Kanalanzahl im Gerät
                    Case "Z"             'Daten
                        If (gerAnzahl = -1) Then GoTo TabellenInhaltFalsch
                        ' The Z record fills slot 0 of the current device; a later Z for the same
                        ' device overwrites it.
                        Input(F, EKan(gerAnzahl, 0).Anfrage)
                        Input(F, EKan(gerAnzahl, 0).DatenNr)
                        Input(F, EKan(gerAnzahl, 0).Name)
                        Input(F, EKan(gerAnzahl, 0).KurzBez)
                    Case Else
                        ' Any other leading letter, including an empty field, is treated as a
                        ' syntax error.
                        GoTo TabellenInhaltFalsch
                End Select
            Loop
            FileClose(F)
        Else
            ' OK continues to Return True with no devices loaded; Cancel leaves the function with
            ' False.
            If (MsgBox("Datei '" & C_MoteGer_CFG & "' konnte nicht gefunden werden", MsgBoxStyle.Critical Or MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Problem") = MsgBoxResult.Cancel) Then
                Exit Function
            End If
        End If
        Return True
TabellenInhaltFalsch:          '31.01.2013
        ' Both buttons return False, and both close the file.
        If (MsgBox("Syntax in Datei '" & C_MoteGer_CFG & "' ist fehlerhaft", MsgBoxStyle.Critical Or MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Problem") = MsgBoxResult.Cancel) Then
            FileClose(F)
            Exit Function
        End If
        FileClose(F)
        Exit Function
    End Function
    '
    '   Geräteindex ermitteln
    '**************************************************
    Public Function GerNameToIndex(ByRef Name As String) As Short
        ' Returns the first loaded device whose name StrComp reports as equal, or -1 when none
        ' matches.
        For Index As Short = 0 To EGerAnzahl - 1
            If (StrComp(EGer(Index).Name, Name) = 0) Then Return Index
        Next Index
        Return -1
    End Function

    Public Function GerNamenZeileToIndex(ByRef sZeile As String) As Short  'Suche string in gesamter Zeile
        Dim GerName As String
        ' Trailing spaces are trimmed from each name, then the first device whose name occurs
        ' anywhere in the line wins, so device order decides between names that contain one
        ' another.
        For Index As Short = 0 To EGerAnzahl - 1
            GerName = RTrim(EGer(Index).Name)
            If InStr(sZeile, GerName) <> 0 Then Return Index
        Next Index
        Return -1
    End Function
    '
    Public Function GerIndexToName(ByRef Index As Short) As String
        ' Out-of-range indexes, including -1 from the lookups, yield the placeholder '????'
        ' instead of raising an error.
        If (Index < 0 OrElse Index >= EGerAnzahl) Then Return "????"
        Return EGer(Index).Name
    End Function
    '
    '   Kanalindex ermitteln
    '***************************************************
    Public Function KanDatenNrToIndex(ByRef Ger As Short, ByRef DatenNr As String) As Short
        Dim GerKanAnzahl As Short
        GerKanAnzahl = EGer(Ger).KanAnzahl
        ' Searches only the K entries 1 to KanAnzahl, so the Z entry in slot 0 is never returned;
        ' returns -1 when no DatenNr matches.
        For Index As Short = 1 To GerKanAnzahl
            If (StrComp(EKan(Ger, Index).DatenNr, DatenNr) = 0) Then Return Index
        Next Index
        Return -1
    End Function
End Class
End Namespace
