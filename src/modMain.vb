Imports System.IO
Imports System.Globalization
Imports System.Threading
Imports Microsoft.Win32

Module modMain

    ''' <summary>
    ''' Holds a request parameter and the answer expected for it as two plain strings.
    ''' </summary>
    Structure Befehl
        Dim ParaAnfrage As String
        Dim ParaAntwort As String
    End Structure

    ''' <summary>
    ''' Holds the state of the device currently being worked on. DEL is the data-element table, and
    ''' W2Command is the table of special commands. NumberOfCommands is set by
    ''' gInitCommunicationValues to the number of filled entries in TDSModul.Command. Newvalues
    ''' compares Typ with TypAlt to decide whether the tables must be reloaded.
    ''' </summary>
    Structure TTDS
        Dim DEL() As TTDSDELDEFINTION
        Dim W2Command() As TW2COMMAND
        ''' <summary>
        ''' Set at the end of gInitCommunicationValues to the number of commands that were built, or
        ''' to 0 when building the table-driven set raised an error.
        ''' </summary>
        Dim NumberOfCommands As Short
        Dim Typ As String
        Dim Firmware As String
        Dim Fabriknummer As String
        Dim TypAlt As String
        Dim FirmwareAlt As String
        Dim TypParameterSatz As String
        Dim FirmwareParameterSatz As String
        Dim sString As String
        Dim Hersteller As String

    End Structure

    ''' <summary>
    ''' Describes one data element. Value is the value last read from or written to the device.
    ''' ChangedValue is the value edited in a form, and ParameterSetValue is the value taken from a
    ''' loaded parameter set. mGetNextDelChanged and GetAnzahlAenderungen compare these three to
    ''' find pending writes. GetDelValue returns ChangedValue or ParameterSetValue, depending on the
    ''' data source.
    ''' </summary>
    Structure TTDSDELDEFINTION
        Dim DEL As String               ' Datenelement abb
        Dim Description As String       ' Datenelementbeschreibung: Gerätename
        Dim sFormat As String           ' Format B, W, L, ZCB, ZDB oder ZD, Anzahl der Vorkommastellen Stellen bei F, F.
        Dim sReadOnly As String         ' "R" für ReadOnly
        ''' <summary>
        ''' gGetRight reads the first letter here ("E", "X", "K" or anything else) to choose how
        ''' write permission is decided for this element.
        ''' </summary>
        Dim MeasureContact As String    ' Bedingung für R/W Recht
        Dim PasswordParam As Boolean    ' Schreibrecht P-Passwort
        Dim PasswordVALSARIX As Boolean      ' Schreibrecht T-Passwort
        ''' <summary>
        ''' gFillInFormular shows this text in a tooltip as the firmware version from which the
        ''' element is implemented.
        ''' </summary>
        Dim Res As String               ' Implementierung in TDS
        Dim Value As String
        Dim ChangedValue As String
        Dim ParameterSetValue As String
        ''' <summary>
        ''' gCheckFormat reads this either as a range "low-high", with the dash searched from the
        ''' second character so a negative lower bound such as "-5-10" still splits, or as a
        ''' semicolon list of allowed values.
        ''' </summary>
        Dim ValidValueDB As String      ' z.B. 20;10;8;6
        ''' <summary>
        ''' ViA and ViP tell gFillInFormular whether the element exists for the device source (ViA)
        ''' or the file source (ViP). When the flag for the active source is False, the control is
        ''' blanked and locked.
        ''' </summary>
        Dim ViA As Boolean
        Dim ViP As Boolean
    End Structure

    ''' <summary>
    ''' One row of the pZeitzone table. TimeZoneIndex searches iZeitverschiebung for an hour offset,
    ''' and gFormDateTime reads the row at a given index plus one.
    ''' </summary>
    Structure TZeitzone
        Dim iZeitverschiebung As Short
        Dim sZeitzonenbezeichnung As String
    End Structure

    ''' <summary>
    ''' Describes one special command. lNummer goes into the "10(n)" request text, sFormat is the
    ''' "a-b" range checked by gCheckFormatW2, sFW is compared with FWVersion, and SEichschalter,
    ''' bPasswordPar and bPasswordVALSARIX gate the rights that WRITEINITCOMMANDS checks.
    ''' </summary>
    Structure TW2COMMAND
        Dim sBefehl As String                   ' sBefehl
        Dim lNummer As Long                     ' lngNummer
        Dim sBeschreibungKurz As String         ' sBeschreibungKurz
        Dim sBeschreibungLang As String         ' sBeschreibungLang
        Dim SEichschalter As String             ' sEichschalter
        Dim bPasswordPar As Boolean             ' bPasswordPar
        Dim bPasswordVALSARIX As Boolean             ' bPasswordVALSARIX
        Dim lngTimeoutMS As Long                ' lngTimeoutMS
        Dim sAntwortText As String              ' sAntwortText
        Dim sParameterzusatz As String          ' sParameterzusatz
        Dim sFormat As String                   ' sFormat
        Dim sValue As String                    ' sValue
        Dim sValueChanged As String             ' sValueChanged
        Dim sFW As String                       ' sFW
        Dim sCommandType As String              ' Commandtype : Net/Command
        Dim Repeats As Short

    End Structure

    ''' <summary>
    ''' Describes one request/response step of a command sequence. Anfragetext and AntwortText may
    ''' hold placeholders such as &lt;01&gt;, &lt;13&gt;&lt;10&gt;, &lt;BCC&gt;, &lt;STRING&gt; or
    ''' &lt;LEER&gt;, which are resolved elsewhere. Every builder in this module resets Korrekt to
    ''' False. Repeats is how often the step may be retried.
    ''' </summary>
    Structure TCOMMANDMAKRO
        Dim Command As String
        Dim Anfragetext As String
        Dim TimeoutMS As Long
        Dim AntwortText As String
        Dim RealAntwortText As String
        Dim Korrekt As Boolean
        Dim Auswertung As String
        Dim Repeats As Short                    ' Wie oft soll ein Command wiederholt werden
    End Structure

    Structure TAscii
        Dim StartPos As Short
        Dim EndPos As Short
        Dim Value As Short
    End Structure

    ''' <summary>
    ''' Holds the program settings read from the INI file by gReadIniDatei and the license flags set
    ''' by CheckLizenz, together with runtime markers and the command list (Command) that
    ''' gInitCommunicationValues rebuilds for every command set.
    ''' </summary>
    Structure TTDSMODUL
        Dim CommandSet As String
        Dim window As String
        Dim Command() As TCOMMANDMAKRO
        ' INI-File-Entwicklung
        Dim Schnittstelle As Short               ' z. B. 1 für COM1
        ''' <summary>
        ''' Read from the "ModemCOM" key; when IsValid rejects the value, gReadIniDatei falls back
        ''' to 2.
        ''' </summary>
        Dim ModemSchnittstelle As Short          ' z.B. 2 für COM2
        ''' <summary>
        ''' gReadIniDatei accepts only values below 1000 and otherwise falls back to 100.
        ''' </summary>
        Dim Wecknullen As Long                   ' 100 allgemein: 20-60 -> EF601
        ''' <summary>
        ''' Accepted only when strictly between 0 and 2; a rejected value falls back to 0.4.
        ''' </summary>
        Dim Weckpause As Single                  ' 5 allgemein: 0.4,0.5 -> EF601 !!!Sekunden!!!
        Dim sLizenznehmer As String             ' Für wen ist das Modul lizensiert
        Dim sLizenznehmer2 As String            ' Für wen ist das Modul lizensiert
        Dim Baudrate As Long                     ' allg.: 4800 -> EF601
        Dim ModemBaudrate As Long                     ' allg.: 9600 -> EF601
        Dim Bluetooth As Boolean                 ' Soll Bluetooth Aufbau angeboten werden
        ''' <summary>
        ''' Values of 10 or more are rejected and replaced by 4. Most generated commands copy this
        ''' value into their Repeats field.
        ''' </summary>
        Dim Anfragewiederholungen As Long        ' 4 allgemein: 4 -> EF601
        Dim DebugMode As Boolean                 ' gibt an ob das Debugmodus wird
        Dim MenuExperte As Boolean               ' alle Pulldownmenüs freigeschaltet
        Dim RMAVertreter As Boolean              ' wenn TRUE Vertreter-TDSModul sonst RMA-Mitarbeiter
        Dim RMAWerkstatt As Boolean              ' wenn TRUE für das TDSModul Verteilen
        Dim Voll As Boolean                      ' Notversion ohne Lizenz
        Dim Demo As Boolean                      ' Notversion ohne Lizenz
        Dim Nutzungsdatum As String              ' Gilt das TDSModul bis
        Dim ExternDB As Boolean                  ' ist eine Externe Datenbank vorhanden
        Dim Modeminit1 As String
        Dim Modeminit2 As String                 ' Modeminitialisierungsstring, z.B.: ATV1Q4S15=255S9=1S2=255S6=5S.8=4S.9=100S.7=3S.33=1S.77=0
        ''' <summary>
        ''' In the "ANRUFEN" set, 1 selects Modeminit1 and any other value selects Modeminit2.
        ''' IsValid lets only 1 or 2 through from the INI file.
        ''' </summary>
        Dim ModemOpt As Short                    ' Modemoptionen: 1 für Modem mit 2 oder 3, bei 2 für Modem mit 6
        ''' <summary>
        ''' Placed directly after "ATD" in the dial command; gReadIniDatei stores only the first
        ''' letter, upper-cased.
        ''' </summary>
        Dim Waehlverfahren As String             ' "T" für Tonwahl, "P" für Pulswahl
        Dim Telefonnummer As String              ' Telefonnummer
        ''' <summary>
        ''' When not empty, this is put in front of the phone number followed by two commas, which
        ''' in AT dial strings insert pauses.
        ''' </summary>
        Dim Amtsholung As String                 ' Amtsholung
        Dim SSU As Boolean
        Dim SSUKanal As Short                    ' Kanal für Synchrone Serielle Übertragung
        Dim Password As String                   ' Kundenpassword
        Dim PasswordLevel As String              ' "VALSARIX", "PAR" oder "IEC"
        Dim VerzeichnisParameter As String
        Dim VerzeichnisLogs As String
        Dim VerzeichnisMote As String
        Dim VerzeichnisVorlagen As String
        Dim VerzeichnisEich As String
        Dim VerzeichnisPDFAusgabe As String
        Dim ReportAutoSave As String
        Dim OpenPdf As String

        ' Merker-Variablen
        Dim Anrufphase As Byte
        ''' <summary>
        ''' Reset to False by InitTDSModul, and fHangup below is set to True there.
        ''' </summary>
        Dim fConnect As Boolean               ' hat das Telefonprogramm die Verbindung aufgebaut zur Gegenstelle ?
        Dim fHangup As Boolean                ' soll aufgelegt werden ?
        Dim Formular As Form
        ''' <summary>
        ''' Index into TDS.W2Command, kept as a string; it is converted when used as an array
        ''' subscript in gInitCommunicationValues.
        ''' </summary>
        Dim W2Index As String
        ''' <summary>
        ''' SaveHardDisk writes the parameter file to this path.
        ''' </summary>
        Dim sFileParameterSet As String
        Dim sFilenameParameterSet As String
        Dim ZeitDauer As TimeSpan
        Dim HGAS_HON As String
        Dim HGAS_Rho As String
        Dim HGAS_CO2 As String
        Dim HGAS_H2 As String
        Dim LGAS_HON As String
        Dim LGAS_Rho As String
        Dim LGAS_CO2 As String
        Dim LGAS_H2 As String
    End Structure


    ' Variables
    Public TDS As TTDS
    ''' <summary>
    ''' Table of command macros. gInitCommunicationValues uses every row whose Command equals
    ''' TDSModul.CommandSet, in table order, to build TDSModul.Command.
    ''' </summary>
    Public CommandDesc() As TCOMMANDMAKRO
    Public TDSModul As TTDSMODUL
    Public PosAktuell, PosText As Short
    ''' <summary>
    ''' 26 entries, indexes 0 to 25. gFormDateTime reads index+1, so callers pass an index one lower
    ''' than the row they mean.
    ''' </summary>
    Public pZeitzone(25) As TZeitzone
    Private Wiederholen As Short
    Private STATUS As String
    Public SchnittstellenText, sBattWechseldatum, sBattEinsetzdatum, sBattRestkapazität, OldSchnittstellentext As String
    Public SchnittAntwort As String
    ''' <summary>
    ''' Only indexes 1 to 3 are used. Index 1 gates the date/time sync command in
    ''' gInitCommunicationValues, while 2 and 3 mark changes to "zhdd" and "zhde".
    ''' mGetNextDelChanged clears 2 and 3 as soon as it reports the change, so each change is
    ''' reported once.
    ''' </summary>
    Public DateTDSChanged(3) As Boolean
    ''' <summary>
    ''' gInitCommunicationValues resets this to 1 each time a command list is built.
    ''' </summary>
    Public CommandCounter As Short
    Public dtUhrzeitClick As DateTime
    Public aImpulswert() As String
    Public aMessperiode() As String
    Public IECWeckenNullen As Long
    Public bFlagNAK As Boolean
    Public iFlag23 As Short
    Public bFlagABC As Boolean

    Public bDruckdialog As Boolean = True
    Public bPasswortSpeichern As Boolean = True
    Public FLanguageUtils As New LanguageUtils(True)

    Public gsFehlermeldung As String
    Public gsFehlermeldung2 As String
    Public cmdAbbrechen As Boolean
    Public TimerZeit As Long
    Public VerzTitel, VerzPfad As String

    Public LastFactoryNumber As String
    Public bAend As Boolean
    Public temp As String           ' Wird zum Errechnen der Ein/Ausschaltzeit bei den Stimmverbindungen benötigt
    Public sPWSC As String          ' Wird seit dem TDSModul 1.x nicht mehr benötigt
    Public FWVersion As Single
    Public SCExecutable As Boolean
    Public MODEMFEHLER As String
    ''' <summary>
    ''' GeraeteTyp and GeraeteTyp_24 set this to -1. Newvalues polls until it rises above -1 or
    ''' about two seconds pass.
    ''' </summary>
    Public bGeraetBestimmt As Short
    Public bModemGewählt As Boolean
    Public iVerbindungsart As Short    'TestMaskeSchnittstelle
    Public bKM2 As Boolean
    Public bDebugAktiv As Boolean
    Public bProgrammstart As Object

    ''' <summary>
    ''' Startup entry. The exception handlers are registered before anything else runs, then earlier
    ''' installation data is migrated, then the ProgramData directory is checked, and only then is
    ''' the main MDI form run.
    ''' </summary>
    <STAThread>
    Public Sub Main()

        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf ExceptionUtils.GlobalExceptionHandler
        ' This mode must be set before any form is created; it routes exceptions on the UI thread
        ' to the ThreadException handler registered below instead of the default dialog.
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
        AddHandler Application.ThreadException, AddressOf ExceptionUtils.ThreadExceptionHandler

        ' Must run before the directory check and before any INI read, because it may copy an INI
        ' file from the installation directory into ProgramData.
        DatenabgleichPrevInstallation()
        Dim sVerzProgData As String = PathUtils.GetProgramDataDir()
        ' Passing bDirAnlegen False makes CreateAndCheckDirectory ask the user before it creates a
        ' missing directory. Passing bDateischreiben True adds a write test, so a read-only folder
        ' also stops startup.
        If Not CreateAndCheckDirectory(sVerzProgData, True, False) Then
            MsgBox("Das Programm kann nicht gestartet werden, da die erforderlichen Verzeichnisse fehlen!", MsgBoxStyle.Critical, "TDSModul, Verzeichnisfehler")
            Application.Exit()
            Return
        End If

        ' TDSModul starten
        Application.Run(mdiTDSModul)

    End Sub

    ''' <summary>
    ''' Prepares the program after the main form exists. The INI file is read first because the
    ''' license check, DebugMode and the connection settings it fills are used by gDbInit and
    ''' gFillCommands. Connection markers are then reset, a startup entry is written to the protocol
    ''' and the status bar is refreshed. It always returns True.
    ''' </summary>
    Public Function InitTDSModul() As Boolean


        GenerateProtocolEntry("LINE", "", "")
        gReadIniDatei()
        gDbInit()
        gFillCommands()
        ' Runs after the INI read so that a workshop license can override the password that
        ' gReadIniDatei just decoded.
        WerkstattCheck()

        TDSModul.fConnect = False
        TDSModul.fHangup = True
        ' A value of 1 means the call phase must not be interrupted until it is complete.
        TDSModul.Anrufphase = 1                ' darf nicht abgebrochen werden, bevor nicht erfolgt ist
        cmdAbbrechen = False                   ' Merker für Abbruch ist auf FALSE

        iVerbindungsart = 0
        ' Resets the measured connection duration to zero before a new session.
        TDSModul.ZeitDauer = New TimeSpan(0, 0, 0)
        bAend = False
        bDebugAktiv = False
        GenerateProtocolEntry("STARTUP", "", "")
        UpdateStatusBar()

        Return True

    End Function

    ''' <summary>
    ''' Rebuilds TDSModul.Command for the sequence named in TDSModul.CommandSet. "CONNECT",
    ''' "ANRUFEN", "AUFLEGEN" and "SONDERBEFEHL" are built in code. Any other name is expanded from
    ''' the CommandDesc rows whose Command matches, where keywords in Anfragetext trigger generated
    ''' writes. CountCommands always holds the number of filled entries and ie the index of the last
    ''' one, and the count ends in TDS.NumberOfCommands.
    ''' </summary>
    Public Sub gInitCommunicationValues()
        Dim CommandIndex As Short
        Dim Parameter As String
        'wird vorbelegt beim Einlesen der Datei
        Dim CountCommands As Short
        Dim Index As Short
        Dim sCommand As String
        Dim sZusatz As String
        Dim ie As Short
        Dim i As Short
        Dim sZeit As String
        Dim Hilfstring As String
        Dim iFehlerFW, iFehlerES, iFehlerPAR, iFehlerVALSARIX As Short


        ' Its CurrentBias, divided by 60, is turned into a pZeitzone index for the time-sync
        ' command of "WRITEINITCOMMANDS".
        Dim LocalTimeZone As New TimeZoneInfo()

        ' Initialisierung der gobalen Variablen
        SchnittAntwort = ""
        ' Puts the read pointer for incoming serial text back to the start, so an answer left over
        ' from a previous sequence is not parsed again.
        PosAktuell = 0                              ' Einlesezeiger auf 0 gesetzt
        SchnittstellenText = ""
        CommandCounter = 1

        ' The array is cleared and recreated with a single empty element. ReDim Preserve can then
        ' grow it, and the UBound checks below compare against a known size.
        TDSModul.Command = Nothing
        CountCommands = 0
        ReDim Preserve TDSModul.Command(0)

        'Allgemeine Variablen
        Index = 0
        gsFehlermeldung = ""
        bFlagNAK = False
        iFlag23 = -1
        bFlagABC = True
        temp = ""
        'TDS-Parameter
        SCExecutable = True
        MODEMFEHLER = ""

        ' bAend records whether edited values are still waiting to be written, counted by
        ' GetAnzahlAenderungen.
        If GetAnzahlAenderungen() = 0 Then
            bAend = False
        Else
            bAend = True
        End If


        Select Case UCase(TDSModul.CommandSet)
            ' Connection check only: there is no request text, just a wait for a CONNECT line
            ' framed by CR LF.
            Case "CONNECT"
                CountCommands = 1
                ie = CountCommands - 1
                ReDim Preserve TDSModul.Command(ie)
                TDSModul.Command(ie).AntwortText = "<13><10>CONNECT<STRING><13><10>"

            Case "ANRUFEN"
                CountCommands = 2
                ie = CountCommands - 1
                ReDim Preserve TDSModul.Command(ie)
                ' ModemOpt 1 selects the first init string and any other value the second.
                If TDSModul.ModemOpt = 1 Then
                    Hilfstring = TDSModul.Modeminit1
                Else
                    Hilfstring = TDSModul.Modeminit2
                End If
                ' Prefixes "AT" when the configured string lacks it, so "E0Q0X3" becomes
                ' "ATE0Q0X3". A value already starting with "at" in any case is left as it is.
                If UCase(Left(Hilfstring, 2)) <> "AT" Then
                    Hilfstring = "AT" & Hilfstring
                End If

                ' Entry 0 initialises the modem and entry 1 dials; ie is 1 here, so ie - 1
                ' addresses the first entry.
                TDSModul.Command(ie - 1).Anfragetext = Hilfstring & Chr(13)
                TDSModul.Command(ie - 1).AntwortText = "<STRING>OK<13><10>"
                TDSModul.Command(ie - 1).TimeoutMS = 1500
                TDSModul.Command(ie - 1).Korrekt = False
                TDSModul.Command(ie - 1).Repeats = 1

                If TDSModul.Amtsholung = "" Then
                    Hilfstring = ""
                Else
                    Hilfstring = TDSModul.Amtsholung & ",,"
                End If

                ' Example: Waehlverfahren "T", Amtsholung "0" and Telefonnummer "12345" give
                ' "ATDT0,,12345" followed by CR.
                TDSModul.Command(ie).Anfragetext = "ATD" & TDSModul.Waehlverfahren & Hilfstring & TDSModul.Telefonnummer & Chr(13)
                TDSModul.Command(ie).AntwortText = "<13><10>CONNECT<STRING><13><10>"
                ' Dialling waits up to 60 seconds for CONNECT, far longer than the 1.5 seconds
                ' allowed for the init step.
                TDSModul.Command(ie).TimeoutMS = 60000
                TDSModul.Command(ie).Korrekt = False
                TDSModul.Command(ie).Repeats = 1

                ' With SSU enabled, a third step selects the transmission channel after
                ' connecting. It expects a single <6> byte and allows 10 repeats.
                If TDSModul.SSU = True Then
                    CountCommands = 3
                    ie = CountCommands - 1
                    ReDim Preserve TDSModul.Command(ie)
                    ' Example: SSUKanal 3 gives "/?P000000G3T!" followed by CR LF.
                    TDSModul.Command(ie).Anfragetext = "/?" & "P000000" & "G" & CStr(TDSModul.SSUKanal) & "T!" & vbCrLf
                    TDSModul.Command(ie).AntwortText = "<6>"
                    TDSModul.Command(ie).TimeoutMS = 4000
                    TDSModul.Command(ie).Korrekt = False
                    TDSModul.Command(ie).Repeats = 10
                End If

            Case "AUFLEGEN"
                CountCommands = 2
                ie = CountCommands - 1
                ReDim Preserve TDSModul.Command(ie)
                ' "+++" switches the modem from data to command mode; "ATH" in the next entry then
                ' hangs up.
                TDSModul.Command(ie - 1).Anfragetext = "+++"
                TDSModul.Command(ie - 1).AntwortText = "<STRING>OK<13><10>"
                TDSModul.Command(ie - 1).TimeoutMS = 1500
                TDSModul.Command(ie - 1).Korrekt = False
                TDSModul.Command(ie).Anfragetext = "ATH" & Chr(13)
                TDSModul.Command(ie).AntwortText = "<STRING><13><10>"
                TDSModul.Command(ie).TimeoutMS = 1500
                TDSModul.Command(ie).Korrekt = False
                TDSModul.Command(ie - 1).Repeats = 1
                TDSModul.Command(ie).Repeats = 1

            ' A user-composed sequence taken from frmSonderbefehl. It consists of an optional
            ' password login, the typed command, an optional W2 10(6) command and an optional B0
            ' command, added in that order when their checkboxes are set. Timeouts come from text
            ' boxes, so non-numeric text makes CLng throw to the caller; the error handler is only
            ' set in the Case Else branch.
            Case "SONDERBEFEHL"
                ie = CountCommands - 1
                If frmSonderbefehl.Check1.CheckState = CheckState.Checked Then
                    'Command0 - Login mit T-Passwort
                    CountCommands = CountCommands + 1
                    ie = CountCommands - 1
                    ReDim Preserve TDSModul.Command(ie)
                    ' The login password is formatted by GetRightPasswordFormat and placed between
                    ' "/?" and the "22!" suffix.
                    TDSModul.Command(ie).Anfragetext = "/?" & GetRightPasswordFormat(TDSModul.Password) & "22!<13><10>"
                    TDSModul.Command(ie).AntwortText = "/VALSARIX<STRING><13><10>"
                    TDSModul.Command(ie).TimeoutMS = CLng(frmSonderbefehl.erwartet1b.Text)
                    TDSModul.Command(ie).Korrekt = False
                    TDSModul.Command(ie).Repeats = TDSModul.Anfragewiederholungen
                End If
                'Command1
                CountCommands = CountCommands + 1
                ie = CountCommands - 1
                ReDim Preserve TDSModul.Command(ie)
                ' Request and expected answer are taken verbatim from the form, placeholders
                ' included.
                TDSModul.Command(ie).Anfragetext = frmSonderbefehl.txtSonderbefehl.Text
                TDSModul.Command(ie).AntwortText = frmSonderbefehl.txtSonderbefehlAntwort.Text
                TDSModul.Command(ie).TimeoutMS = CLng(frmSonderbefehl.erwartet2b.Text)
                TDSModul.Command(ie).Korrekt = False
                TDSModul.Command(ie).Repeats = TDSModul.Anfragewiederholungen
                'Command2
                If frmSonderbefehl.ChkRemanent.CheckState = CheckState.Checked Then
                    CountCommands = CountCommands + 1
                    ie = CountCommands - 1
                    ReDim Preserve TDSModul.Command(ie)
                    TDSModul.Command(ie).Anfragetext = "<01>W2<02>10(6)<03><BCC>"
                    TDSModul.Command(ie).AntwortText = "<LEER>"
                    TDSModul.Command(ie).TimeoutMS = CLng(frmSonderbefehl.erwartet3b.Text)
                    TDSModul.Command(ie).Korrekt = False
                    TDSModul.Command(ie).Repeats = TDSModul.Anfragewiederholungen
                End If
                'Command3
                If frmSonderbefehl.Check3.CheckState = CheckState.Checked Then
                    CountCommands = CountCommands + 1
                    ie = CountCommands - 1
                    ReDim Preserve TDSModul.Command(ie)
                    TDSModul.Command(ie).Anfragetext = "<01>B0<03><BCC>"
                    TDSModul.Command(ie).AntwortText = "<LEER>"
                    TDSModul.Command(ie).TimeoutMS = CLng(frmSonderbefehl.erwartet3b.Text)
                    TDSModul.Command(ie).Korrekt = False
                    TDSModul.Command(ie).Repeats = TDSModul.Anfragewiederholungen
                End If

            ' Table-driven sets. Every CommandDesc row with a matching Command contributes one or
            ' more steps, depending on its Anfragetext keyword.
            Case Else
                ie = CountCommands - 1
                ' From here on, any runtime error jumps to FehleramBefehlssatz, which logs the
                ' error and reports 0 commands so that nothing half-built is sent.
                On Error GoTo FehleramBefehlssatz
                Do While CommandDesc.Length > Index
                    ' Matching ignores case on both sides.
                    If UCase(CommandDesc(Index).Command) = UCase(TDSModul.CommandSet) Then
                        ' Anfragetext here is either a keyword that expands into generated
                        ' commands or, in the Case Else branch, a literal request copied as it
                        ' stands.
                        Select Case UCase(CommandDesc(Index).Anfragetext)
                            Case "SONDERBEFEHL"
                                CountCommands = CountCommands + 1
                                ie = CountCommands - 1

                                ' Grows the array only when needed, because helpers such as
                                ' LoginIECWecken may already have extended it.
                                If UBound(TDSModul.Command) < ie Then
                                    ReDim Preserve TDSModul.Command(ie)
                                End If

                                ' DeltaZeit sollte erst für eine Version 0.60 implementiert sein
                                If TDSModul.window = "FRMSONDERCOMMAND" Then
                                    ' An extra ";value" is sent only from the FRMSONDERCOMMAND
                                    ' window, only when the command has a stored value and only
                                    ' when the chkSC box is checked.
                                    If TDS.W2Command(TDSModul.W2Index).sValue = "" Or frmSonderCommand.chkSC.CheckState = CheckState.Unchecked Then
                                        sZusatz = ""
                                    Else
                                        sZusatz = ";" & TDS.W2Command(TDSModul.W2Index).sValue
                                    End If
                                Else
                                    sZusatz = ""
                                End If

                                ' Example: lNummer 6 with sValue "20" and chkSC checked gives
                                ' "<01>W2<02>10(6;20)<03><BCC>".
                                TDSModul.Command(ie).Anfragetext = "<01>W2<02>10(" & CStr(TDS.W2Command(TDSModul.W2Index).lNummer) & sZusatz & ")<03><BCC>"
                                TDSModul.Command(ie).AntwortText = TDS.W2Command(TDSModul.W2Index).sAntwortText
                                TDSModul.Command(ie).TimeoutMS = TDS.W2Command(TDSModul.W2Index).lngTimeoutMS
                                TDSModul.Command(ie).Korrekt = False
                                ' Auswertung holds the text shown for the step after it completes;
                                ' here it names the special command by its short description.
                                TDSModul.Command(ie).Auswertung = "Sonderbefehl '" & TDS.W2Command(TDSModul.W2Index).sBeschreibungKurz & "' ausgeführt."
                                TDSModul.Command(ie).Repeats = TDSModul.Anfragewiederholungen


                            ' Each of these keywords expands into one W1 write per changed data
                            ' element. The order of the writes follows mGetNextDelChanged.
                            Case "WRITECOMMANDS", "GEBERWECHSEL1", "GEBERENDE1", "GEBERWECHSEL2", "GEBERENDE2"
                                'Command0 - Strings
                                sCommand = mGetNextDelChanged()
                                ' mGetNextDelChanged marks every element it returns as written, so
                                ' this loop advances and ends when it returns the string "-1".
                                Do While sCommand <> "-1"
                                    ' GetValue returns ChangedValue. In the parameter-set windows,
                                    ' mGetNextDelChanged has just stored the placeholder-replaced
                                    ' value there, so the request carries the substituted text.
                                    Parameter = GetValue(sCommand)
                                    CountCommands = CountCommands + 1
                                    ie = CountCommands - 1

                                    If UBound(TDSModul.Command) < ie Then
                                        ReDim Preserve TDSModul.Command(ie)
                                    End If

                                    ' Example: element "abc" with value "123" gives
                                    ' "<01>W1<02>abc(123)<03><BCC>" and the Auswertung text "abc =
                                    ' '123'".
                                    TDSModul.Command(ie).Anfragetext = "<01>W1<02>" & LCase(sCommand) & "(" & Parameter & ")<03><BCC>"
                                    TDSModul.Command(ie).AntwortText = CommandDesc(Index).AntwortText
                                    TDSModul.Command(ie).TimeoutMS = CommandDesc(Index).TimeoutMS
                                    TDSModul.Command(ie).Korrekt = False
                                    TDSModul.Command(ie).Auswertung = LCase((sCommand)) & " = '" & Parameter & "'"
                                    TDSModul.Command(ie).Repeats = TDSModul.Anfragewiederholungen

                                    sCommand = mGetNextDelChanged()
                                Loop

                                ' Reached only when a WRITEDATETIME row carries one of the write
                                ' keywords. The time-sync step is then appended after the element
                                ' writes, and only if DateTDSChanged(1) is set.
                                If TDSModul.CommandSet = "WRITEDATETIME" Then

                                    If DateTDSChanged(1) Then
                                        CountCommands = CountCommands + 1
                                        ie = CountCommands - 1

                                        If UBound(TDSModul.Command) < ie Then
                                            ReDim Preserve TDSModul.Command(ie)
                                        End If

                                        TDSModul.Command(ie).Anfragetext = "/?" & GetRightPasswordFormat(TDSModul.Password) & "20<PAR_DATETIMEDATA>SBC!<13><10>"
                                        TDSModul.Command(ie).AntwortText = "/VALSARIX<STRING>!<13><10><03><BCC>"
                                        TDSModul.Command(ie).TimeoutMS = CommandDesc(Index).TimeoutMS
                                        TDSModul.Command(ie).Korrekt = False
                                        TDSModul.Command(ie).Auswertung = "Zeitsynchronisation ausgeführt!"
                                        ' The time-sync step allows 50 repeats instead of the
                                        ' configured count.
                                        TDSModul.Command(ie).Repeats = 50
                                    End If
                                End If

                            ' Built from the checkboxes of frmInit: optional time sync, optional
                            ' zeroing of four counters, and up to six special commands. Each of
                            ' the last two is wrapped in wake-up, login and logout steps.
                            Case "WRITEINITCOMMANDS"
                                'Zeit synchronisieren
                                If frmInit.chkSyncDateTime.CheckState = CheckState.Checked Then
                                    CountCommands = CountCommands + 1
                                    ie = CountCommands - 1

                                    If UBound(TDSModul.Command) < ie Then
                                        ReDim Preserve TDSModul.Command(ie)
                                    End If

                                    ' gFormDateTime is called with a four-digit year for the time
                                    ' four seconds from now, and Mid from position 3 drops the
                                    ' century digits. The result is yy, MM, dd, HH, mm, ss plus a
                                    ' signed zone. The index passed is TimeZoneIndex minus one,
                                    ' because gFormDateTime adds one again.
                                    sZeit = Mid(gFormDateTime(Now, DateAdd("s", 4, Now), TimeZoneIndex(LocalTimeZone.CurrentBias / 60) - 1, True, True, 0), 3)   ' 1 = +01.00 GMT

                                    'zhhmmssddmmyy
                                    TDSModul.Command(ie).Anfragetext = "<01>W1<02>zhaa(" & sZeit & ")<03><BCC>"
                                    TDSModul.Command(ie).AntwortText = "<06>"
                                    TDSModul.Command(ie).TimeoutMS = CommandDesc(Index).TimeoutMS
                                    TDSModul.Command(ie).Korrekt = False
                                    TDSModul.Command(ie).Auswertung = "Zeitsynchronisation ausgeführt!"
                                    TDSModul.Command(ie).Repeats = 50
                                End If

                                'Zählerstände auf O
                                If frmInit.chkCounter0.CheckState = CheckState.Checked Then
                                    CountCommands = CountCommands + 1
                                    ie = CountCommands - 1
                                    ' Wake-up and password login must come before the counter
                                    ' writes, and Logout closes the group afterwards.
                                    LoginIECWecken(ie)
                                    CountCommands = CountCommands + 1
                                    ie = CountCommands - 1
                                    LoginPassword22(ie)
                                    For i = 1 To 4
                                        CountCommands = CountCommands + 1
                                        ie = CountCommands - 1

                                        If UBound(TDSModul.Command) < ie Then
                                            ReDim Preserve TDSModul.Command(ie)
                                        End If

                                        ' Chr(96 + i) yields "a" to "d", so i = 2 writes
                                        ' "<01>W1<02>zfab(0000000)<03><BCC>".
                                        TDSModul.Command(ie).Anfragetext = "<01>W1<02>zfa" & Chr(96 + i) & "(0000000)<03><BCC>"
                                        TDSModul.Command(ie).AntwortText = "<06>"
                                        TDSModul.Command(ie).TimeoutMS = 1500
                                        TDSModul.Command(ie).Korrekt = False
                                        TDSModul.Command(ie).Auswertung = "Zählerstand K" & i & " (zfa" & Chr(96 + i) & ") auf null gesetzt"
                                        TDSModul.Command(ie).Repeats = TDSModul.Anfragewiederholungen
                                    Next i
                                    CountCommands = CountCommands + 1
                                    ie = CountCommands - 1
                                    Logout(ie)
                                End If

                                'Sonderbefehle
                                For i = 1 To 6
                                    ' Each of the six checkboxes carries the sBefehl of a special
                                    ' command in its Tag; an empty Tag is skipped.
                                    If frmInit.Chk(i).CheckState = CheckState.Checked Then
                                        If frmInit.Chk(i).Tag <> "" Then
                                            ' GetW2Index returns 0 when no command matches, so an
                                            ' unknown tag uses the first table entry.
                                            CommandIndex = GetW2Index(frmInit.Chk(i).Tag)
                                            ' sFW carries one leading character before the version
                                            ' number. Example: "V2.30" becomes "2.30", which after
                                            ' separator conversion is 2.3 and is compared with
                                            ' FWVersion.
                                            If CSng(ConvertDecimalSeparator(Mid(TDS.W2Command(CommandIndex).sFW, 2))) > FWVersion Then
                                                iFehlerFW = 1
                                            Else
                                                iFehlerFW = 0
                                            End If
                                            ' A command needs each right it demands: the ES switch
                                            ' when SEichschalter is set, the PAR right when
                                            ' bPasswordPar is set, and the VALSARIX right when
                                            ' bPasswordVALSARIX is set. Each missing right sets
                                            ' its own error flag.
                                            If Not GetRechte("ES") And TDS.W2Command(CommandIndex).SEichschalter <> "" Then
                                                iFehlerES = 1
                                            Else
                                                iFehlerES = 0
                                            End If
                                            If Not GetRechte("PAR") And TDS.W2Command(CommandIndex).bPasswordPar = True Then
                                                iFehlerPAR = 1
                                            Else
                                                iFehlerPAR = 0
                                            End If
                                            If Not GetRechte("VALSARIX") And TDS.W2Command(CommandIndex).bPasswordVALSARIX = True Then
                                                iFehlerVALSARIX = 1
                                            Else
                                                iFehlerVALSARIX = 0
                                            End If
                                            ' Only a command with no error flag is added. It gets
                                            ' its own wake-up, login and logout steps, so three
                                            ' extra entries surround every special command.
                                            If iFehlerFW = 0 And iFehlerES = 0 And iFehlerPAR = 0 And iFehlerVALSARIX = 0 Then
                                                CountCommands = CountCommands + 1
                                                ie = CountCommands - 1
                                                LoginIECWecken(ie)
                                                CountCommands = CountCommands + 1
                                                ie = CountCommands - 1
                                                LoginPassword22(ie)

                                                CountCommands = CountCommands + 1
                                                ie = CountCommands - 1

                                                If UBound(TDSModul.Command) < ie Then
                                                    ReDim Preserve TDSModul.Command(ie)
                                                End If

                                                TDSModul.Command(ie).Anfragetext = "<01>W2<02>10(" & CStr(TDS.W2Command(CommandIndex).lNummer) & ")<03><BCC>"
                                                TDSModul.Command(ie).AntwortText = TDS.W2Command(CommandIndex).sAntwortText
                                                TDSModul.Command(ie).TimeoutMS = TDS.W2Command(CommandIndex).lngTimeoutMS
                                                TDSModul.Command(ie).Korrekt = False
                                                TDSModul.Command(ie).Auswertung = TDS.W2Command(CommandIndex).sBeschreibungKurz
                                                TDSModul.Command(ie).Repeats = TDSModul.Anfragewiederholungen

                                                CountCommands = CountCommands + 1
                                                ie = CountCommands - 1
                                                Logout(ie)
                                            Else
                                                ' A refused command appends one line per missing
                                                ' requirement to gsFehlermeldung2. That variable is
                                                ' not cleared in this method, so the caller must
                                                ' empty it before a new run.
                                                If iFehlerFW = 1 Then
                                                    gsFehlermeldung2 = gsFehlermeldung2 & "'" & TDS.W2Command(CommandIndex).sBeschreibungKurz & "' " & "-> verfügbar ab Firmware " & TDS.W2Command(CommandIndex).sFW _
                                                    & ", aktuelle Firmware " & FWVersion & vbNewLine
                                                End If
                                                If iFehlerES = 1 Then
                                                    gsFehlermeldung2 = gsFehlermeldung2 & "'" & TDS.W2Command(CommandIndex).sBeschreibungKurz & "' " & "-> Berechtigung Eichschalter 'ES' fehlt!" & vbNewLine
                                                End If
                                                If iFehlerPAR = 1 Then
                                                    gsFehlermeldung2 = gsFehlermeldung2 & "'" & TDS.W2Command(CommandIndex).sBeschreibungKurz & "' " & "-> Berechtigung Parametrier-Passwort 'PAR' fehlt!" & vbNewLine
                                                End If
                                                If iFehlerVALSARIX = 1 Then
                                                    gsFehlermeldung2 = gsFehlermeldung2 & "'" & TDS.W2Command(CommandIndex).sBeschreibungKurz & "' " & "-> Berechtigung RMA-Passwort 'RMA' fehlt!" & vbNewLine
                                                End If
                                            End If
                                        End If
                                    End If
                                Next

                            ' Any other Anfragetext is copied literally, including that row's own
                            ' Repeats, instead of the configured Anfragewiederholungen.
                            Case Else
                                CountCommands = CountCommands + 1
                                ie = CountCommands - 1

                                If UBound(TDSModul.Command) < ie Then
                                    ReDim Preserve TDSModul.Command(ie)
                                End If

                                TDSModul.Command(ie).Anfragetext = CommandDesc(Index).Anfragetext
                                TDSModul.Command(ie).AntwortText = CommandDesc(Index).AntwortText
                                TDSModul.Command(ie).TimeoutMS = CommandDesc(Index).TimeoutMS
                                TDSModul.Command(ie).Korrekt = False
                                TDSModul.Command(ie).Repeats = CommandDesc(Index).Repeats
                        End Select

                    End If

                    Index = Index + 1
                Loop
        End Select
        ' NumberOfCommands tells the sender how many leading entries of TDSModul.Command to
        ' process.
        TDS.NumberOfCommands = CountCommands
        Exit Sub
' Reached only by a runtime error in the table-driven branch. The error is logged and a count of 0
' makes the caller send nothing.
FehleramBefehlssatz:
        MyLogging.WriteLog(Err.Description, "INFO")
        TDS.NumberOfCommands = 0
    End Sub

    ''' <summary>
    ''' Fills TDSModul from the INI file. A missing INI file is first copied from the working
    ''' directory or, failing that, created with defaults. Each key is then read with its own
    ''' default, checked by IsValid and replaced by a fallback when rejected. Because of On Error
    ''' Resume Next, a failing statement is skipped and leaves its field unchanged.
    ''' </summary>
    Private Sub gReadIniDatei()
        Dim temp As String            'Temporäre Variable
        Dim HOMEDIRECTORY As String
        Dim IniFileName As String

        'Schritt 1: Vorbereitung
        On Error Resume Next          'Fehler behandeln
        ' The same ProgramData directory that Main checked before the form was run.
        HOMEDIRECTORY = PathUtils.GetProgramDataDir()
        IniFileName = IniFileUtils.GetIniFileName("TDSModul.ini")

        ' File anlegen
        If PathUtils.FileExist(HOMEDIRECTORY & "\Debug_TDSModul.txt") Then
            ' The debug text file is deleted at every start, so it only ever holds output from the
            ' current session.
            Kill(HOMEDIRECTORY & "\Debug_TDSModul.txt")
        End If

        If Not PathUtils.FileExist(IniFileName) Then
            ' A relative path, resolved against the current working directory.
            If File.Exists("TDSModul.ini") Then
                File.Copy("TDSModul.ini", IniFileName)
            End If
        End If

        If Not PathUtils.FileExist(IniFileName) Then
            ' Inhalt der Init-Datei
            ' Schritt 3: Datei erstellen
            FileOpen(1, IniFileName, OpenMode.Output)
            ' File number 1 is also used by CreateAndCheckDirectory, IsValidFilename,
            ' GetFileString and SaveHardDisk, so none of these may run while another still holds
            ' it open. The defaults written here use comma decimals, for example "Weckpause=0,8".
            PrintLine(1, "[Schnittstelle]" + vbNewLine + "COM=0" + vbNewLine + "ModemCOM=0" _
                      + vbNewLine + "Baudrate=4800" + vbNewLine + "ModemBaudrate=9600" + vbNewLine + "Telefonnummer=" + vbNewLine _
                      + "Modeminitialsierung1=AT E0 Q0 X3" + vbNewLine + "Modeminitialsierung2=" + vbNewLine _
                      + "Modemoption=1" + vbNewLine + "Waehlverfahren=T" + vbNewLine + "Amtsholung=" + vbNewLine + "Anfragewiederholungen=4" _
                      + vbNewLine + "Wecknullen=80" + vbNewLine + "Weckpause=0,8" + vbNewLine + "Bluetooth=Falsch" + vbNewLine + vbNewLine + "[TDSModul]" _
                      + vbNewLine + "InitVersion=02.00" + vbNewLine + "SN=" + vbNewLine + "Password=" + vbNewLine _
                      + vbNewLine + "[Verzeichnis]" + vbNewLine +
                      String.Format("Mote={0}", PathUtils.GetGlobalDataDir()) & vbNewLine +
                      String.Format("Parameter={0}", Path.Combine(PathUtils.GetProgramDataDir(), "Parameter")) & vbNewLine +
                      String.Format("PDF-Ausgabe={0}", Path.Combine(PathUtils.GetProgramDataDir(), "PDF-Ausgabe")) & vbNewLine + vbNewLine + "[H-Gas]" + vbNewLine + "HON = 11,5000" +
                      vbNewLine + "Rhon = 0,7740" + vbNewLine + "CO2 = 0,0000" + vbNewLine + "H2 = 0,0000" + vbNewLine + vbNewLine +
                      "[L-Gas]" + vbNewLine + "HON = 10,0000" + vbNewLine + "Rhon = 0,7865" + vbNewLine + "CO2 = 0,0000" + vbNewLine + "H2 = 0,0000" + vbNewLine +
                      "[PDFExport]" + vbNewLine + "ReportAutoSave = 0" + vbNewLine + "OpenPdf = 0" + vbNewLine _
            )
            ' Schritt 4: Datei schließen
            FileClose(1)
        End If

        'Schritt 5: Daten aus der INI-Datei lesen

        ' Lizenznummer
        temp = ggetIniFileValue(IniFileName, "TDSModul", "SN")
        ' The body is empty because IsValid("SN") calls CheckLizenz, which already applies or
        ' clears the license flags as a side effect.
        If IsValid(temp, "SN") Then
        End If

        'Password
        temp = ggetIniFileValue(IniFileName, "TDSModul", "Password")
        ' A stored password is decoded with DecodePassword; otherwise six zeros are used.
        If IsValid(temp, "Password") Then
            TDSModul.Password = DecodePassword(temp)
        Else
            TDSModul.Password = "000000"
        End If

        ' Wecknullen
        temp = IniFileUtils.ReadConfigString(IniFileName, "Schnittstelle", "Wecknullen", "80", True)
        ' ReadConfigString supplies "80" when the key is missing; IsValid then accepts it only if
        ' below 1000.
        If IsValid(temp, "Wecknullen") Then
            TDSModul.Wecknullen = CLng(temp)
        Else
            TDSModul.Wecknullen = 100
        End If

        ' Weckpause
        temp = IniFileUtils.ReadConfigString(IniFileName, "Schnittstelle", "Weckpause", "0,8", True)
        If IsValid(temp, "Weckpause") Then
            ' IsValid converts a dot to a comma before parsing, but the value stored here is
            ' parsed from the raw text.
            TDSModul.Weckpause = CSng(temp)
        Else
            TDSModul.Weckpause = 0.4
        End If

        ' Schnittstelle
        temp = IniFileUtils.ReadConfigString(IniFileName, "Schnittstelle", "COM", "0", True)
        ' The "Schnittstelle" concern is also used below for ModemCOM, so both ports go through
        ' the same check.
        If IsValid(temp, "Schnittstelle") Then
            TDSModul.Schnittstelle = CShort(temp)
        Else
            TDSModul.Schnittstelle = 1
        End If

        'ModemSchnittstelle
        temp = IniFileUtils.ReadConfigString(IniFileName, "Schnittstelle", "ModemCOM", "0", True)
        If IsValid(temp, "Schnittstelle") Then
            TDSModul.ModemSchnittstelle = CShort(temp)
        Else
            TDSModul.ModemSchnittstelle = 2
        End If

        ' Baudrate
        temp = IniFileUtils.ReadConfigString(IniFileName, "Schnittstelle", "Baudrate", "4800", True)
        ' The same "Baudrate" check is reused for ModemBaudrate.
        If IsValid(temp, "Baudrate") Then
            TDSModul.Baudrate = CLng(temp)
        Else
            TDSModul.Baudrate = 4800
        End If

        ' ModemBaudrate
        temp = IniFileUtils.ReadConfigString(IniFileName, "Schnittstelle", "ModemBaudrate", "9600", True)
        If IsValid(temp, "Baudrate") Then
            TDSModul.ModemBaudrate = CLng(temp)
        Else
            TDSModul.ModemBaudrate = 9600
        End If

        'Modeminitialisierung1
        temp = IniFileUtils.ReadConfigString(IniFileName, "Schnittstelle", "Modeminitialsierung1", "AT E0 Q0 X3", True)
        ' IsValid has an empty case for "Modeminitialsierung", so it never jumps to its error
        ' label for this value.
        If IsValid(temp, "Modeminitialsierung") Then
            TDSModul.Modeminit1 = temp
        Else
            TDSModul.Modeminit1 = ""
        End If

        'Modeminitialisierung
        temp = IniFileUtils.ReadConfigString(IniFileName, "Schnittstelle", "Modeminitialsierung2", " ", True).Trim()
        If IsValid(temp, "Modeminitialsierung") Then
            TDSModul.Modeminit2 = temp
        Else
            TDSModul.Modeminit2 = ""
        End If

        'Modemoption
        temp = IniFileUtils.ReadConfigString(IniFileName, "Schnittstelle", "Modemoption", "1", True)
        ' Only the values 1 and 2 pass; anything else, or text CInt cannot parse, falls back to 1.
        If IsValid(temp, "1OR2") Then
            TDSModul.ModemOpt = CInt(temp)
        Else
            TDSModul.ModemOpt = 1
        End If

        'Waehlverfahren
        temp = IniFileUtils.ReadConfigString(IniFileName, "Schnittstelle", "Waehlverfahren", "T", True)
        If IsValid(temp, "PORT") Then
            ' Only the first letter is kept, upper-cased, so "tone" becomes "T".
            TDSModul.Waehlverfahren = UCase(Left(temp, 1))
        Else
            TDSModul.Waehlverfahren = "T"
        End If

        'Telefonnummer
        temp = IniFileUtils.ReadConfigString(IniFileName, "Schnittstelle", "Telefonnummer", " ", True).Trim()
        If IsValid(temp, "Telefonnummer") Then
            TDSModul.Telefonnummer = temp
        Else
            TDSModul.Telefonnummer = ""
        End If

        'Amtsholung
        temp = IniFileUtils.ReadConfigString(IniFileName, "Schnittstelle", "Amtsholung", " ", True).Trim()
        ' The outside-line prefix shares the phone-number check, which has an empty case in
        ' IsValid.
        If IsValid(temp, "Telefonnummer") Then
            TDSModul.Amtsholung = temp
        Else
            TDSModul.Amtsholung = ""
        End If

        ' Anfragewiederholungen
        temp = IniFileUtils.ReadConfigString(IniFileName, "Schnittstelle", "Anfragewiederholungen", "4", True)
        ' Values of 10 or more are rejected, so at most 9 repeats can come from the INI file.
        If IsValid(temp, "Anfragewiederholungen") Then
            TDSModul.Anfragewiederholungen = CLng(temp)
        Else
            TDSModul.Anfragewiederholungen = 4
        End If

        ' Bluetooth
        temp = IniFileUtils.ReadConfigString(IniFileName, "Schnittstelle", "Bluetooth", "Falsch", True)
        ' True only when the stored text is "wahr" in any letter case; the default "Falsch" gives
        ' False.
        TDSModul.Bluetooth = IsValid(temp, "Bluetooth")

        'INI-Datei nach H-Gas Daten absuchen
        temp = IniFileUtils.ReadConfigString(IniFileName, "H-Gas", "HON", "11,5000", True)
        ' The gas properties are stored as raw strings with comma decimals and are not validated.
        TDSModul.HGAS_HON = IniFileUtils.ReadConfigString(IniFileName, "H-Gas", "HON", "11,5000", True)
        TDSModul.HGAS_Rho = IniFileUtils.ReadConfigString(IniFileName, "H-Gas", "Rhon", "0,7740", True)
        TDSModul.HGAS_CO2 = IniFileUtils.ReadConfigString(IniFileName, "H-Gas", "CO2", "0,0000", True)
        TDSModul.HGAS_H2 = IniFileUtils.ReadConfigString(IniFileName, "H-Gas", "H2", "0,0000", True)

        'INI-Datei nach L-Gas Daten absuchen
        TDSModul.LGAS_HON = IniFileUtils.ReadConfigString(IniFileName, "L-Gas", "HON", "10,0000", True)
        TDSModul.LGAS_Rho = IniFileUtils.ReadConfigString(IniFileName, "L-Gas", "Rhon", "0,7865", True)
        TDSModul.LGAS_CO2 = IniFileUtils.ReadConfigString(IniFileName, "L-Gas", "CO2", "0,0000", True)
        TDSModul.LGAS_H2 = IniFileUtils.ReadConfigString(IniFileName, "L-Gas", "H2", "0,0000", True)

        'ReportAutoSave
        temp = IniFileUtils.ReadConfigString(IniFileName, "PDFExport", "ReportAutoSave", "0", True)
        If IsValid(temp, "ReportAutoSave") Then
            TDSModul.ReportAutoSave = temp
        Else
            TDSModul.ReportAutoSave = "0"
        End If

        'Openpdf
        temp = IniFileUtils.ReadConfigString(IniFileName, "PDFExport", "OpenPdf", "1", True)
        If IsValid(temp, "OpenPdf") Then
            TDSModul.OpenPdf = temp
        Else
            TDSModul.OpenPdf = "1"
        End If

        Dim defaultVerz As String
        ' Verzeichnis für Motegeräte
        defaultVerz = Path.GetFullPath(Path.Combine(PathUtils.GetProgramDataDir(), "..\Global"))
        temp = IniFileUtils.ReadConfigString(IniFileName, "Verzeichnis", "Mote", defaultVerz, True)
        ' A rejected directory goes to DefineDirectoryPath, which warns the user, creates a
        ' fallback under ProgramData and writes it back to the INI file.
        If IsValid(temp, "Datenverzeichnis") Then
            TDSModul.VerzeichnisMote = temp
        Else
            'VerzeichnisMote bestimmen
            TDSModul.VerzeichnisMote = DefineDirectoryPath("Verzeichnis", "Mote", temp)
        End If

        ' Verzeichnis für Parameter
        defaultVerz = Path.GetFullPath(Path.Combine(PathUtils.GetProgramDataDir(), "Parameter"))
        temp = IniFileUtils.ReadConfigString(IniFileName, "Verzeichnis", "Parameter", defaultVerz, True)
        If IsValid(temp, "Datenverzeichnis", True) Then
            TDSModul.VerzeichnisParameter = temp
        Else
            'VerzeichnisParameter bestimmen
            TDSModul.VerzeichnisParameter = DefineDirectoryPath("Verzeichnis", "Parameter", temp, True)
        End If

        ' Verzeichnis für PDF-Ausgabe
        defaultVerz = Path.GetFullPath(Path.Combine(PathUtils.GetProgramDataDir(), "PDF-Ausgabe"))
        temp = IniFileUtils.ReadConfigString(IniFileName, "Verzeichnis", "PDF-Ausgabe", defaultVerz, True)
        If IsValid(temp, "Datenverzeichnis", True) Then
            TDSModul.VerzeichnisPDFAusgabe = temp
        Else
            'VerzeichnisPDFAusgabe bestimmen
            TDSModul.VerzeichnisPDFAusgabe = DefineDirectoryPath("Verzeichnis", "PDF-Ausgabe", temp, True)
        End If

        'Verzeichnis für Eichschalterzugriff
        temp = TDSModul.VerzeichnisParameter
        ' The Eich directory is not read from the INI file; it is always the "Eich" subfolder of
        ' the parameter directory and is checked with a write test.
        If IsValid(temp & "\Eich", "Datenverzeichnis", True) Then
            TDSModul.VerzeichnisEich = temp & "\Eich"
        Else
            'Verzeichnis bestimmen
            TDSModul.VerzeichnisEich = DefineDirectoryPath("Verzeichnis", "Eich", temp & "\Eich", True)
        End If

        ' Verzeichnis für Vorlagen
        defaultVerz = Path.GetFullPath(Path.Combine(PathUtils.GetProgramDataDir(), "..\Global\Vorlagen"))
        ' Vorlagen defaults to the Global\Vorlagen directory beside ProgramData.
        temp = IniFileUtils.ReadConfigString(IniFileName, "Verzeichnis", "Vorlagen", defaultVerz, True)
        If IsValid(temp, "Vorlagenverzeichnis", True) Then
            TDSModul.VerzeichnisVorlagen = temp
        Else
            ' On rejection the default is used: it is written back to the INI file if it exists,
            ' otherwise DefineDirectoryPath picks and creates one.
            temp = defaultVerz
            'VerzeichnisVorlagen bestimmen
            If Directory.Exists(temp) Then
                Call gwriteIniFileValue(IniFileName, "Verzeichnis", "Vorlagen", temp)
                TDSModul.VerzeichnisVorlagen = temp
            Else
                TDSModul.VerzeichnisVorlagen = DefineDirectoryPath("Verzeichnis", "Vorlagen", temp, True)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads one INI value through the Win32 GetPrivateProfileString call. A missing key yields the
    ''' text "ERROR", which CheckLizenz treats specially. The buffer holds 500 characters, and
    ''' anything after the first tab is cut off. In debug mode the read is logged, with password
    ''' values masked.
    ''' </summary>
    Public Function ggetIniFileValue(ByVal mIniFile As String, ByVal mSection As String, ByVal mkey As String) As String

        Dim stemp As System.Text.StringBuilder
        Dim isize As Short

        stemp = New System.Text.StringBuilder(500)
        isize = CShort(Kernel32.GetPrivateProfileString(mSection, mkey, "ERROR", stemp, 500, mIniFile))
        ggetIniFileValue = stemp.ToString()


        ' Cuts the value at the first tab character. Example: "ABC" followed by a tab and "note"
        ' returns "ABC".
        If InStr(1, ggetIniFileValue, Chr(9), CompareMethod.Binary) <> 0 Then
            ggetIniFileValue = Left(ggetIniFileValue, InStr(1, ggetIniFileValue, Chr(9), CompareMethod.Binary) - 1)
        End If


        If TDSModul.DebugMode = True Then
            Dim sLogWert As String = ggetIniFileValue
            ' Any key named "password" in any letter case is logged as asterisks, so the protocol
            ' never contains the stored text.
            If UCase(mkey) = "PASSWORD" Then sLogWert = "******"
            GenerateProtocolEntry("READKEY", "[" & mSection & "], " & mkey & "='" & sLogWert & "'", "")
        End If

    End Function


    ''' <summary>
    ''' Writes one INI value through Win32 WritePrivateProfileString. A failure shows an error box
    ''' about write permissions, but the program continues and the caller receives False. Writes are
    ''' logged in debug mode, with password values masked.
    ''' </summary>
    Public Function gwriteIniFileValue(ByVal mIniFile As String, ByVal mSection As String, ByVal mkey As String, ByVal mstring As String) As Boolean

        Dim icase As Short
        Dim itemp As Boolean

        itemp = Kernel32.WritePrivateProfileString(mSection, mkey, mstring, mIniFile)

        If Not itemp Then
            icase = MsgBox("Es konnte nicht in die Datei " & mIniFile & vbNewLine &
                           "geschrieben werden!" & vbNewLine &
                           "Prüfen Sie die Schreibrechte!", MsgBoxStyle.Critical,
                            "Fehler beim Start von 'TDSModul'")
        End If


        If TDSModul.DebugMode = True Then
            Dim sLogWert As String = mstring
            If UCase(mkey) = "PASSWORD" Then sLogWert = "******"
            GenerateProtocolEntry("WRITEKEY", "[" & mSection & "], " & mkey & "='" & sLogWert & "'", "")
        End If

        Return itemp

    End Function

    ''' <summary>
    ''' Checks a single INI value for the named concern. Ende starts False and is set only at
    ''' LOESCHEN. Every path that reaches LOESCHEN yields True, including falling out of the Select
    ''' and any concern not listed. A jump to Fehler yields False, and so does a runtime error such
    ''' as CDbl on text, through the On Error target.
    ''' </summary>
    Private Function IsValid(ByVal mValue As String, ByVal mConcern As String,
                             Optional ByVal bDateischreiben As Boolean = False) As Boolean

        On Error GoTo Fehler
        Dim Ende As Boolean = False
        Dim a As Long
        Dim Para As Single

        Select Case UCase(mConcern)
            'Schnittstelle
            Case "SCHNITTSTELLE" : If IsNumeric(mValue) AndAlso (CDbl(mValue) <= 8 And CInt(mValue) >= 1) Then GoTo LOESCHEN
            Case "BAUDRATE" : If mValue = "2400" Or mValue = "4800" Or mValue = "9600" Or mValue = "19200" Or
                    mValue = "57600" Then GoTo LOESCHEN

            'TDSModul
            Case "DEBUGMODE" : If UCase(mValue) <> "TRUE" Then GoTo Fehler
            Case "MODEMINITIALSIERUNG"
            Case "TELEFONNUMMER"
            ' Verzeichnisse
            Case "DATENVERZEICHNIS" : If Not CreateAndCheckDirectory(mValue, bDateischreiben) Then GoTo Fehler 'Prüfung, ob Verzeichnis vorhanden ist, sonst Anlegung desselben.
            'Sonstige Einstellungen
            Case "ANFRAGEWIEDERHOLUNGEN" : If CDbl(mValue) < 10 Then GoTo LOESCHEN Else GoTo Fehler
            Case "WECKNULLEN" : If CDbl(mValue) < 1000 Then GoTo LOESCHEN Else GoTo Fehler
            Case "WECKPAUSE"             ' Prüfung, ob Weckpause zwischen 0 und 2 ist.
                ' A dot is replaced by a comma before parsing, so "0.8" becomes "0,8"; the bounds
                ' 0 and 2 themselves are rejected.
                a = InStr(1, mValue, ".", CompareMethod.Binary)
                If a <> 0 Then
                    mValue = Left(mValue, a - 1) & "," & Right(mValue, Len(mValue) - a)
                End If
                Para = CSng(mValue)
                If Not (Para < 2.0 And Para > 0.0) Then GoTo Fehler
            Case "BLUETOOTH"
                ' Only "wahr", in any letter case, enables Bluetooth; every other text returns
                ' False.
                If mValue.ToLower <> "wahr" Then GoTo Fehler
            Case "SN"
                ' CheckLizenz both validates the license and applies its flags to TDSModul, so
                ' this check has side effects.
                If Not CheckLizenz(mValue) Then
                    GoTo Fehler
                End If
            Case "1OR2" : If CInt(mValue) <> 1 And CInt(mValue) <> 2 Then GoTo Fehler
            ' Accepts a value starting with T or P, or an empty value.
            Case "PORT" : If UCase(Left(mValue, 1)) <> "T" And UCase(Left(mValue, 1)) <> "P" And mValue <> "" Then GoTo Fehler
            Case "Password" : If Len(DecodePassword(mValue)) = 6 Then GoTo LOESCHEN
        End Select
        'Wenn keine Fehler enthalten
LOESCHEN:
        Ende = True


        'FehlerBehandlung
Fehler:
        If Ende = False Then
            IsValid = False
        Else
            IsValid = True
        End If


    End Function

    ''' <summary>
    ''' Returns the name of the next data element to write and marks it as written, so repeated
    ''' calls walk through all pending changes. It returns -1, read by the caller as "-1", when
    ''' nothing is left. The first nine letters of CommandSet choose the source: "WRITEDATE" scans
    ''' the controls of TDSModul.Formular, while the write and parameter sets scan TDS.DEL according
    ''' to TDSModul.window.
    ''' </summary>
    Private Function mGetNextDelChanged() As String

        'Gibt den nächsten geänderten Del zurück
        'Wenn nichts geändert wurde, wird "-1" zurückgeliefert

        Dim hilf As String = Mid(UCase(TDSModul.CommandSet), 1, 9)
        Dim Index As Short
        Dim counter As Short
        Dim tempcontrol As Control
        Dim Hilfstring As String
        Dim Hilfsindex As Short
        Dim icase As Short

        ' Assigning -1 to the String result gives "-1", which gInitCommunicationValues uses as its
        ' stop value. It is also what an error returns, because the handler label does nothing
        ' further.
        mGetNextDelChanged = -1
        On Error GoTo eertas

        ' Sets whose prefix is none of the five write prefixes, and is not "WRITEDATE", have
        ' nothing to write and return "-1" at once.
        If hilf <> "WRITECOMM" AndAlso hilf <> "WRITEINIT" AndAlso hilf <> "MWSEICHEN" AndAlso hilf <> "GEBERWECH" AndAlso hilf <> "GEBERENDE" Then
            If hilf <> "WRITEDATE" Then
                Exit Function
            End If

            'Alle Controls des Formulars durchsehen, ob sie einen Programm-Namen enthalten, dessen Inhalt geändert wurde.
            'zhdd und zhde werden über DateTDSChanged gesteuert.
            Dim lstControls As List(Of Control) = New List(Of Control)()
            MyHelper.FindAllControls(lstControls, TDSModul.Formular)

            For Each tempcontrol In lstControls
                ' Control tags have the form "name_flags". The text before the underscore names
                ' the data element, and a "D" after the underscore marks a date-controlled
                ' element.
                Hilfsindex = CShort(InStr(1, tempcontrol.Tag, "_", CompareMethod.Binary))
                If Hilfsindex <> 0 Then
                    Hilfstring = LCase(Left(tempcontrol.Tag, Hilfsindex - 1))
                    Index = GetArrayNumber(Hilfstring)
                    If InStr(Hilfsindex, tempcontrol.Tag, "D", CompareMethod.Binary) = 0 Then
                        ' Setting Value to ChangedValue before returning is what stops the next
                        ' call from returning the same element again.
                        If TDS.DEL(Index).Value <> TDS.DEL(Index).ChangedValue Then
                            TDS.DEL(Index).Value = TDS.DEL(Index).ChangedValue
                            Return Hilfstring
                        End If
                    Else
                        ' Date elements are reported only through their DateTDSChanged flag, which
                        ' is cleared here, so each date change yields exactly one write.
                        If Hilfstring = "zhdd" Then
                            If DateTDSChanged(2) Then
                                TDS.DEL(Index).Value = TDS.DEL(Index).ChangedValue
                                DateTDSChanged(2) = False
                                Return Hilfstring
                            End If
                        ElseIf Hilfstring = "zhde" Then
                            If DateTDSChanged(3) Then
                                TDS.DEL(Index).Value = TDS.DEL(Index).ChangedValue
                                DateTDSChanged(3) = False
                                Return Hilfstring
                            End If
                        End If

                    End If

                End If

            Next
        Else
            ' Hilfsvariable zuweisen, um die richtige Eingabemaske zu selektieren
            Select Case UCase(TDSModul.window)
                ' In these windows, any element whose edited value differs from the device value
                ' is written. The first such element in table order is returned.
                Case "FRMIMPULSIONVALUEAUSGANG", "FRMPARAMETER", "FRMLATESTVALUES", "FRMIMPULSIONVALUEEINGANG", "FRMEINSTELLUNGEN", "FRMDFU", "WRITEDATETIME",
                     "FRMBATTERIE", "FRMPASSWORDS", "FRMTCVALUES", "FRMKM2GERAETE", "FRMCONVERTPAR", "GEBERWECHSEL1", "GEBERWECHSEL2", "FRMK_KORREKTUR"
                    ' TDSModul.window enthält den Wert und wird selektiert und durchsucht nach ungespeicherten Änderungen
                    For counter = 0 To TDS.DEL.Length - 1
                        If TDS.DEL(counter).Value <> TDS.DEL(counter).ChangedValue Then
                            TDS.DEL(counter).Value = TDS.DEL(counter).ChangedValue
                            Return TDS.DEL(counter).DEL
                        End If
                    Next

                ' When a parameter set is transferred, an element is written only if it is
                ' writable (sReadOnly empty), has a format, exists for the device source (ViA) and
                ' differs from the parameter-set value.
                Case "FRMTRANSMIT2", "FRMINIT2", "FRMMWSBEENDEN"
                    ' Test, ob der Wert aus dem Parametersatz vom Wert im Gerät abweicht. Wenn ja, wird der Del zurückgegeben.
                    For counter = 0 To TDS.DEL.Length - 1
                        If TDS.DEL(counter).sReadOnly = "" And TDS.DEL(counter).sFormat <> "" And TDS.DEL(counter).ViA = True And TDS.DEL(counter).Value <> TDS.DEL(counter).ParameterSetValue Then
                            TDS.DEL(counter).Value = TDS.DEL(counter).ParameterSetValue
                            ' ChangedValue receives the set value with <FABRIKNUMMER> replaced,
                            ' and that is what GetValue later puts into the request.
                            TDS.DEL(counter).ChangedValue = mCheckSpecialParameters(TDS.DEL(counter).ParameterSetValue)
                            Return TDS.DEL(counter).DEL
                        End If
                    Next

                ' On a wrong password the first pass returns "ABB"; a matching password leaves the
                ' loop and returns "-1".
                Case "FRMPASSWORDEINGABE"
                    ' Passwordabfrage: bei falschem Password wird "ABB" zurückgegeben
                    For icase = 1 To 2
                        If TDSModul.Password <> frmPasswordEingabe.txtPassword.Text Then
                            If icase = 1 Then
                                Return "ABB"    'falsches password
                            ElseIf icase = 2 Then
                                Return "ABE"     'falsches password
                            Else
                                Return -1
                            End If
                        End If
                    Next

            End Select

            Return -1
        End If

eertas:

    End Function

    ''' <summary>
    ''' Looks up an element name, ignoring case, and returns its ChangedValue. It returns an empty
    ''' string when no element has that name. Errors are logged and rethrown.
    ''' </summary>
    Private Function GetValue(ByVal mdel As Object) As String

        'Gibt den Value eines Dels zurück
        Dim counter As Short

        Try

            GetValue = ""

            For counter = 0 To TDS.DEL.Length - 1
                If LCase(TDS.DEL(counter).DEL) = LCase(mdel) Then
                    Return TDS.DEL(counter).ChangedValue
                End If
            Next

        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Builds a device timestamp string: year, month, day, hour, minute, second, then a sign and a
    ''' two-digit hour offset. The date comes from mDatum and the time from mUhrzeit after
    ''' iKorrekturSeconds is added. mZeitzone is a pZeitzone index minus one. With mZZAdd the offset
    ''' is subtracted from the hour, and a result outside 0 to 23 moves the date by one day.
    ''' </summary>
    Public Function gFormDateTime(ByVal mDatum As Date, ByVal mUhrzeit As Date,
                                  mZeitzone As Short, ByVal mZZAdd As Boolean, ByVal mFullYear As Boolean,
                                  ByVal iKorrekturSeconds As Integer) As String

        'Gibt Datum aus!

        Dim Stunden As String
        Dim Minuten As String
        Dim Sekunden As String
        Dim Zeitzone As String
        Dim Monat As String
        Dim Tag As String
        Dim Jahr As String
        ' vgl. http://www.wikipedia.org/wiki/Zeitzone
        Try

            ' The index parameter is overwritten with the hour offset of row mZeitzone + 1; from
            ' here on mZeitzone holds hours.
            mZeitzone = pZeitzone(mZeitzone + 1).iZeitverschiebung
            mUhrzeit = mUhrzeit.AddSeconds(iKorrekturSeconds)

            Sekunden = mUhrzeit.Second.ToString("00")
            Minuten = mUhrzeit.Minute.ToString("00")
            If mZZAdd Then
                ' Example: local hour 01 with offset +2 gives -1. The check below turns this into
                ' hour 23 on the previous day, and the zone text is "+02".
                Stunden = (mUhrzeit.Hour - mZeitzone).ToString("00")
            Else
                Stunden = mUhrzeit.Hour.ToString("00")
            End If
            If CInt(Stunden) > 23 Then
                mDatum = DateAdd("d", 1, mDatum)
                Stunden = (CInt(Stunden) - 24).ToString("00")
            ElseIf CInt(Stunden) < 0 Then
                mDatum = DateAdd("d", -1, mDatum)
                Stunden = (24 + CInt(Stunden)).ToString("00")
            End If

            ' A negative offset already carries its minus sign from ToString("00"), for example
            ' "-05", so only positive values need a "+".
            If mZeitzone >= 0 Then
                Zeitzone = "+" & mZeitzone.ToString("00")
            Else
                Zeitzone = mZeitzone.ToString("00")
            End If

            Tag = mDatum.Day.ToString("00")
            Monat = mDatum.Month.ToString("00")

            If mFullYear Then
                Jahr = mDatum.Year.ToString("0000")
            Else
                ' ToString("00") keeps all year digits, and Right then takes the last two.
                Jahr = Right(mDatum.Year.ToString("00"), 2)
            End If

            Return Jahr & Monat & Tag & Stunden & Minuten & Sekunden & Zeitzone

        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Waits without blocking the UI by spinning on Application.DoEvents until DateAndTime.Timer
    ''' passes the end time. Events of other forms, including ones that start further work, run
    ''' during the wait.
    ''' </summary>
    Public Sub Delay(ByVal Sekunden As Single)
        Try
            Dim StartTime As Single
            Dim CurrentTime As Single
            Dim EndTime As Single

            StartTime = DateAndTime.Timer      ' Startzeit errechnen.
            EndTime = StartTime + Sekunden    ' Errechnen, wie lang die Pause laufen soll.
            Do       ' Treten Sie in die Verzögerungsschleife ein.
                Application.DoEvents()    ' Ereignisse anderer Objekte oder Prozesse ablaufen lassen
                CurrentTime = DateAndTime.Timer    ' Die aktuelle Zeit setzen.
                ' Timer counts seconds since midnight and restarts at 0. Example: start 86399.9
                ' with 0.5 s gives end 86400.4; after midnight Timer reads 0.1, both marks drop by
                ' 86400 to -0.1 and 0.4, and the loop ends once Timer reaches 0.4.
                If CurrentTime < StartTime Then
                    StartTime = StartTime - 86400
                    EndTime = EndTime - 86400
                End If
            Loop Until CurrentTime >= EndTime   ' Auf Ende der Pause prüfen.
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Processes pending events once and then blocks the calling (UI) thread for sZeit
    ''' milliseconds. Unlike Delay, the form does not react during the wait.
    ''' </summary>
    Public Sub Warte(ByVal sZeit As Integer)
        Application.DoEvents()
        Thread.Sleep(sZeit)
    End Sub

    ''' <summary>
    ''' Returns the first pZeitzone index whose hour offset equals mStunden, or 0 when no entry
    ''' matches. gInitCommunicationValues subtracts one from the result and gFormDateTime adds it
    ''' back.
    ''' </summary>
    Public Function TimeZoneIndex(ByVal mStunden As Short) As Short
        'Gibt die aktuelle Zeitzone zurück
        ' vgl. http://www.wikipedia.org/wiki/Zeitzone

        Dim iZeit As Short

        Try
            For iZeit = 0 To pZeitzone.Length - 1
                If pZeitzone(iZeit).iZeitverschiebung = mStunden Then
                    Return iZeit
                End If
            Next
            If iZeit > 0 And iZeit < 25 Then
                Exit Function
            End If
            Return 0
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Waits up to 20 rounds of 0.1 s for device detection to finish. When the detected type
    ''' differs from the previous one, the database, command tables and menu are reloaded. It
    ''' returns True when the "abb" value is empty or its short name differs from TDS.Typ, meaning
    ''' the values on screen are new.
    ''' </summary>
    Public Function Newvalues() As Boolean

        Dim iTimeOut As Short
        Dim RetVal As String
        Dim temp As String = ""
        Try
            'Warten, bis bestimmt wurde oder bis Zeitüberschreitung

            iTimeOut = 20
            Do
                Application.DoEvents()
                Delay(0.1)
                iTimeOut -= 1
            Loop Until ((bGeraetBestimmt > -1) Or iTimeOut = 0)

            If TDS.Typ <> TDS.TypAlt Then
                gDbInit()
                gFillCommands()
                UpdateMenu()
            Else
            End If

            ' Mode 1 returns the text after the slash; example: "ABC/XYZ" gives "XYZ", so the
            ' result is True unless TDS.Typ is "XYZ".
            temp = BestimmeKurzGerätenamen(GetDelValue("abb"), 1)

            RetVal = TDS.DEL(GetArrayNumber("abb")).ChangedValue
            If RetVal = "" Or TDS.Typ <> temp Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Shortens a device name at its slash. The slash position comes from the argument, but the
    ''' text is always cut from the current "abb" value, so both should be the same name. Mode 1
    ''' returns everything after the slash and mode 2 the next three characters. Without a slash, or
    ''' with another mode, the result is an empty string.
    ''' </summary>
    Public Function BestimmeKurzGerätenamen(ByVal sGerätenamenLang, ByVal iModus) As Object
        ' JOB:        Verkürzte Geräteanzeige je nach Modus
        ' PARAMETER:  sGerätenamenLang ...Long Device name, zB MCO45
        '             iModus ...1-2 Modus
        ' ERGEBNIS:   sGer ...Short Devicename

        Dim p As Integer
        Dim sGer As Object = ""


        Try
            p = InStr(sGerätenamenLang, "/", CompareMethod.Binary)
            If p > 0 Then
                Select Case iModus
                    Case 1    'nur Baumuster ohne Baureihe
                        sGer = Mid(GetDelValue("abb"), p + 1)

                    Case 2    'Baureihe in Zahlen
                        ' Example: "ABC/XYZ12" in mode 2 gives "XYZ".
                        sGer = Mid(GetDelValue("abb"), p + 1, 3)
                End Select
            Else
                MyLogging.WriteLog("KurzGerätename konnte nicht bestimmt werden!", "INFO")
            End If

        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try

        Return sGer
    End Function

    ''' <summary>
    ''' Chooses a replacement directory when a configured one is unusable. The user is always told
    ''' first. HOMEDIRECTORY\mkey is then created and written to the INI file under the section and
    ''' the capitalised key. When creation fails, an error box explains how to fix the INI file and
    ''' the result is an empty string.
    ''' </summary>
    Public Function DefineDirectoryPath(
    ByVal mSection As String, ByVal mkey As String, ByVal sVerzeichnisAlt As String,
        Optional ByVal bDateischreiben As Boolean = False) As String

        Dim icase As Short
        Dim iValue As Boolean
        Dim HOMEDIRECTORY As String
        Dim IniFileName As String
        Dim sVerzeichnisNeu As String
        Dim temp As String

        HOMEDIRECTORY = PathUtils.GetProgramDataDir()
        DefineDirectoryPath = ""

        Try
            ' Capitalises only the first letter; example: "PDF-Ausgabe" becomes "Pdf-ausgabe". INI
            ' key lookup through the Win32 profile calls ignores case, so the same entry is
            ' overwritten.
            temp = Left(UCase(mkey), 1) & Right(LCase(mkey), Len(mkey) - 1)
            sVerzeichnisNeu = Path.Combine(HOMEDIRECTORY, mkey)

            MsgBox($"Das Verzeichnis '{sVerzeichnisAlt}' wurde nicht gefunden oder es fehlen Schreibrechte!{vbCrLf}Statt dessen wird das Verzeichnis '{sVerzeichnisNeu}' angelegt!", MsgBoxStyle.Exclamation,
                   "Verzeichnisfehler")

            'Vorgaben beim Programmstart müssen in der INI-Datei gespeichert werden
            IniFileName = HOMEDIRECTORY & "\TDSModul.ini"
            IniFileName = IniFileUtils.GetIniFileName("TDSModul.ini")

            ' The INI file is updated only after the new directory exists and, when requested, has
            ' passed the write test.
            If CreateAndCheckDirectory(sVerzeichnisNeu, bDateischreiben) Then
                iValue = gwriteIniFileValue(IniFileName, "Verzeichnis", temp, sVerzeichnisNeu)
                DefineDirectoryPath = sVerzeichnisNeu
            Else
                icase = CShort(MsgBox($"Das {temp}verzeichnis '{sVerzeichnisNeu}' konnte nicht angelegt werden!" & vbCrLf &
                                      New String("-"c, 120) & vbCrLf &
                                      $"Definieren Sie in der Datei '{IniFileName}' für den Key '{mkey}'" & vbCrLf &
                                      $"in der Sektion '{mSection}' einen gültigen Pfad, in dem Dateien geschrieben werden können!" & vbCrLf &
                                      New String("-"c, 120) & vbCrLf &
                                      "TDSModul wird beendet!", MsgBoxStyle.Critical,
                                      "Fehler beim Start von 'TDSModul'"))
            End If


        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Returns True when the directory exists or was created and, if bDateischreiben is set, a test
    ''' file could be written and deleted. With bDirAnlegen False the user is asked first, and
    ''' answering No returns False without creating anything. Any exception shows its message, is
    ''' logged and yields False.
    ''' </summary>
    Public Function CreateAndCheckDirectory(ByVal mValue As String,
                                            Optional ByVal bDateischreiben As Boolean = False,
                                            Optional ByVal bDirAnlegen As Boolean = True) As Boolean

        Dim icase As Short
        CreateAndCheckDirectory = True
        Try
            If Not My.Computer.FileSystem.DirectoryExists(mValue) Then
                ' Das Verzeichnis existiert nicht
                If Not bDirAnlegen Then
                    'Das Verzeichnis soll nur nach Rückfrage angelegt werden.
                    icase = CShort(MsgBox("Das Verzeichnis " & vbCrLf & vbCrLf &
                                          mValue & vbCrLf & vbCrLf &
                                          "existiert nicht!" & vbCrLf & vbCrLf &
                                          "Soll das Arbeitsverzeichnis neu angelegt werden?" & vbCrLf &
                                          "Bei Ja: Alle eventuell gemachten Programmeinstellungen gehen verloren." & vbCrLf &
                                          "Bei Nein: Das Programm wird nicht gestartet.",
                                          CType(MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question, MsgBoxStyle),
                                          "TDSModul, Verzeichnisfehler"))
                    ' Only an explicit No stops here; the user is told that Yes may lose earlier
                    ' settings.
                    If icase = MsgBoxResult.No Then
                        CreateAndCheckDirectory = False
                        Exit Function
                    End If
                End If
                My.Computer.FileSystem.CreateDirectory(mValue)
            End If

            If bDateischreiben Then
                'Test, ob in diesem Verzeichnis Dateien angelegt werden können.
                FileOpen(1, mValue & "\test.tmp", OpenMode.Output)
                ' The write test writes and deletes "test.tmp" through file number 1; a file of
                ' that name in the directory is overwritten and removed.
                PrintLine(1, "Schreibtest")
                FileClose(1)
                Kill(mValue & "\test.tmp")
                CreateAndCheckDirectory = True
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Verzeichnisfehler")
            MyLogging.WriteExceptionLog(ex)
            CreateAndCheckDirectory = False
        End Try

    End Function

    ''' <summary>
    ''' Tests whether a file can be created at the given path. Because the file is opened for output
    ''' and then deleted, any existing file at that path is emptied and removed. Any error returns
    ''' False.
    ''' </summary>
    Public Function IsValidFilename(ByVal mstring) As Boolean


        On Error GoTo Fehler

        FileOpen(1, mstring, OpenMode.Output)
        PrintLine(1, "Schreibtest")
        FileClose(1)
        Kill(mstring)
        Return True

Fehler:
        Return False

    End Function

    ''' <summary>
    ''' Enables or disables tab pages and write buttons on a form according to the device type and
    ''' data source. All nested controls are collected first. TabControls whose name starts with
    ''' "SS" get pages from mStart to 3 enabled only for the "TDS" type. Buttons whose name starts
    ''' with "cmdWrite" are enabled only when the data source is the device.
    ''' </summary>
    Public Sub gSetRegister(ByVal mform As Form)

        Dim tempcontrol As Object
        Dim counter As Short
        Dim minform As String
        Dim mStart As Short

        Try

            Dim lstControls As List(Of Control) = New List(Of Control)()
            MyHelper.FindAllControls(lstControls, mform)

            'Controls, die mit SS anfangen sind Registerkarten
            For Each tempcontrol In lstControls
                If Left(tempcontrol.Name, 2) = "SS" Then
                    If TypeOf tempcontrol Is TabControl Then
                        Dim tab As TabControl
                        tab = CType(tempcontrol, TabControl)
                        ' frmEingaenge locks pages 1 to 3, other forms only 2 to 3. Each such
                        ' TabControl needs at least four pages, or Item(3) throws and the
                        ' exception is logged and rethrown.
                        If mform.Name = "frmEingaenge" Then mStart = 1 Else mStart = 2
                        For counter = mStart To 3 ' Registerkarten sind nur bei TDS verfügbar
                            tab.TabPages.Item(counter).Enabled = isTDS()
                        Next counter
                        ' For the "MCO" type the first page is selected, so the view does not stay
                        ' on a page that was just disabled.
                        If isMCO() Then tab.SelectTab(0)
                    End If

                End If

                If Left(tempcontrol.Name, 8) = "cmdWrite" Then
                    tempcontrol.Enabled = modutils.IsQuelleTDS()
                End If

            Next

            minform = mform.Name
            Select Case minform

                Case "frmAusgaenge"
                Case "frmDFU"
                    For Each tempcontrol In lstControls

                        If tempcontrol.Name = "COMTab" Then
                            If TypeOf tempcontrol Is TabControl Then
                                Dim t3 As TabControl
                                t3 = CType(tempcontrol, TabControl)
                                ' On frmDFU, page 1 of COMTab is disabled for the "MCO" type and
                                ' page 2 for the "KM2" type.
                                t3.TabPages.Item(1).Enabled = Not isMCO()
                                t3.TabPages.Item(2).Enabled = Not isKM2()
                            End If
                        End If
                    Next

                Case "frmLogs"
                    For Each tempcontrol In lstControls
                        If tempcontrol.Name = "Tab1" Then
                            If TypeOf tempcontrol Is TabControl Then
                                Dim t1 As TabControl
                                t1 = CType(tempcontrol, TabControl)
                                ' On frmLogs, pages 0 and 2 of Tab1 are disabled for the "KM2"
                                ' type.
                                t1.TabPages.Item(0).Enabled = Not isKM2()
                                t1.TabPages.Item(2).Enabled = Not isKM2()
                            End If

                        End If
                    Next
            End Select

        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Copies data-element values into every control whose Tag contains an underscore and then sets
    ''' each control's editability. Values come from GetDelValue, so the active source decides
    ''' between ChangedValue and ParameterSetValue. Controls are editable only when gGetRight allows
    ''' it and the element exists for that source. frmInit skips the rights step and keeps its
    ''' controls as designed.
    ''' </summary>
    Public Sub gFillInFormular(ByVal mform As Form)
        ' Jeder TDSModul-Programmname enthält "_". Die Tags werden überprüft und mit dem Rechte-Status verglichen
        ' Arbeitet auf TDS.DEL.
        Dim tempcontrol As Control
        Dim Hilfsindex As Short
        Dim Hilfstring, temp As String
        Dim index As Short


        Dim lstControls As List(Of Control) = New List(Of Control)()
        MyHelper.FindAllControls(lstControls, mform)

        For Each tempcontrol In lstControls

            Hilfsindex = CShort(InStr(1, tempcontrol.Tag, "_", CompareMethod.Binary))
            If Hilfsindex <> 0 Then
                ' Zunächst die Arraynummer aus der DEL bestimmen
                Hilfstring = UCase(Left(tempcontrol.Tag, Hilfsindex - 1))
                index = GetArrayNumber(Hilfstring)

                temp = GetDelValue(Hilfstring)          'Value
                ' "ZBBB" is shown remapped: stored "1" shows as "0", "2" as "1", and anything else
                ' as "0".
                If Hilfstring.ToUpper = "ZBBB" Then
                    If temp = "1" Then
                        temp = "0"
                    Else
                        If temp = "2" Then
                            temp = "1"
                        Else
                            temp = "0"
                        End If
                    End If
                End If
                ' Gives certain elements a fixed number of decimals with a dot separator; other
                ' values pass through unchanged.
                temp = GetFormatValue(tempcontrol.Tag, temp)
                ' Zweig auf Fehler überprüfen
                On Error Resume Next


                'Wenn das Tag kein D beinhaltet, wird der Wert in das Feld geschrieben
                If InStr(Hilfsindex, tempcontrol.Tag, "D", CompareMethod.Binary) = 0 And Left(tempcontrol.Tag, 3) <> "CHK" Then

                    If TypeOf tempcontrol Is ComboBox Then

                        ModMainUtils.SetNewValue(index, tempcontrol, temp, True)

                    ElseIf TypeOf tempcontrol Is CheckBox Then
                        ' An empty value is shown as unchecked; "1" converts to
                        ' CheckState.Checked.
                        If temp = "" Then temp = 0
                        DirectCast(tempcontrol, CheckBox).CheckState = CType(temp, CheckState)

                    Else

                        tempcontrol.Text = temp
                    End If

                End If

                If mform.Name = "frmInit" Then GoTo SkipRights


                If tempcontrol.Name = "txtIPCheck" Then
                    temp = ""
                End If

                ' wenn keine Rechte vorhanden (kein ES, kein T-Passwort usw.), dann zunächst feststellen, ob der
                ' Datenpunkt TDS-Quelle hat.
                If Not gGetRight(index) Or (Not TDS.DEL(index).ViA And modutils.IsQuelleTDS()) Or (Not TDS.DEL(index).ViP And modutils.IsQuelleDatei()) Then
                    ' An element not implemented for the source gets a tooltip naming the firmware
                    ' version in Res, and its text is blanked.
                    If (Not TDS.DEL(index).ViA And modutils.IsQuelleTDS()) Or (Not TDS.DEL(index).ViP And modutils.IsQuelleDatei()) Then
                        Dim ttip = New ToolTip()
                        Dim desc = "Datenelement '" & TDS.DEL(index).DEL & "' [" & TDS.DEL(index).Description & "] implementiert ab Firmware-Version " & TDS.DEL(index).Res
                        ttip.SetToolTip(tempcontrol, desc)
                        ' Wird es von der Firmware nicht implementiert, wird es nicht dargestellt.
                        On Error Resume Next
                        tempcontrol.Text = ""
                        On Error GoTo 0
                    End If
                    ' And binds tighter than Or here. A control is locked when its tag ends in
                    ' neither "R" nor "W", or ends in "W" without the right. Example: a "W" tag
                    ' with the right whose element lacks ViA is blanked but stays editable.
                    If Right(tempcontrol.Tag, 1) <> "R" And Right(tempcontrol.Tag, 1) <> "W" Or (Right(tempcontrol.Tag, 1) = "W" And Not gGetRight(index)) Then
                        If TypeOf tempcontrol Is DateTimePicker Or TypeOf tempcontrol Is CheckBox Then
                            'Datumsfelder, Checkboxen: Disablen
                            tempcontrol.Enabled = False
                        ElseIf TypeOf tempcontrol Is TextBox Then
                            'Textboxen: ReadOnly
                            DirectCast(tempcontrol, TextBox).ReadOnly = True
                            tempcontrol.BackColor = ColorTranslator.FromOle(&H80000004)
                        ElseIf TypeOf tempcontrol Is ComboBox And TDS.DEL(index).DEL = "abb" Then
                        Else
                            If TypeOf tempcontrol Is TextBox Then
                                DirectCast(tempcontrol, TextBox).ReadOnly = True
                            Else
                                tempcontrol.Enabled = False
                                tempcontrol.BackColor = ColorTranslator.FromOle(&H80000004)
                            End If
                        End If
                    End If
                ElseIf Right(tempcontrol.Tag, 1) <> "R" Then
                    ' dann kann er auch enabled werden, wenn er disabled ist
                    If TypeOf tempcontrol Is DateTimePicker Then
                        ' A control the user has rights for, and whose tag does not end in "R", is
                        ' re-enabled, which reverses a lock left over from a previous device or
                        ' source.
                        tempcontrol.Enabled = True
                    ElseIf TypeOf tempcontrol Is CheckBox Then
                        tempcontrol.Enabled = True
                    ElseIf TypeOf tempcontrol Is TextBox Then
                        'Textboxen: ReadOnly Wirkung aufheben
                        DirectCast(tempcontrol, TextBox).ReadOnly = False
                    Else
                        tempcontrol.Enabled = True
                        tempcontrol.BackColor = ColorTranslator.FromOle(&H80000005)
                    End If
                End If


SkipRights:

            End If

        Next

    End Sub

    ''' <summary>
    ''' Decides whether data element mNrDEL may be written. Read-only elements never may. Otherwise
    ''' the first letter of MeasureContact selects the rule: the ES switch ("adf" = "1") for
    ''' "ES"/"EI", the device type and fourth name letter for "X", the fifth MeasureContact letter
    ''' for "K", and the stored password rights for everything else. Other "E" codes stay False.
    ''' </summary>
    Public Function gGetRight(ByVal mNrDEL As Short) As Boolean

        ' wenn keine Rechte vorhanden (kein ES, kein T-Passwort usw.)
        Dim temp As String
        Try
            If UCase(TDS.DEL(mNrDEL).sReadOnly) = "R" Then              'readonly-Flag
                gGetRight = False
                Exit Function
            End If
            Select Case UCase(Left(TDS.DEL(mNrDEL).MeasureContact, 1))  'enthält read/write-Berechtigung
                Case "E"
                    If TDS.DEL(mNrDEL).MeasureContact = "ES" Or TDS.DEL(mNrDEL).MeasureContact = "EI" Then
                        gGetRight = GetDelValue("adf") = "1"
                    End If

                Case "X"

                    ' And binds tighter than Or. The right is granted for type "TDS", for a fourth
                    ' name letter "a", for "b" with FWVersion 2.3 or higher, and for "c" on types
                    ' "TC2" or "MC2".
                    gGetRight = TDS.Typ = "TDS" Or (Mid(TDS.DEL(mNrDEL).DEL, 4, 1) = "a" Or Mid(TDS.DEL(mNrDEL).DEL, 4, 1) = "b" And FWVersion >= 2.3) Or (Mid(TDS.DEL(mNrDEL).DEL, 4, 1) = "c" And TDS.Typ = "TC2") Or Mid(TDS.DEL(mNrDEL).DEL, 4, 1) = "c" And TDS.Typ = "MC2"

                Case "K"
                    temp = Mid(TDS.DEL(mNrDEL).MeasureContact, 5, 1)
                    ' Letters "A", "B" and "C" always grant the right; "D" grants it only when the
                    ' type is neither "MCO" nor "KM2".
                    gGetRight = temp = "A" Or temp = "B" Or temp = "C" Or temp = "D" And (TDS.Typ <> "MCO" And TDS.Typ <> "KM2")
                Case Else
                    ' Granted when the user holds the VALSARIX right and the element requires it,
                    ' or holds the PAR right and the element requires that.
                    gGetRight = GetRechte("VALSARIX") And TDS.DEL(mNrDEL).PasswordVALSARIX Or GetRechte("PAR") And TDS.DEL(mNrDEL).PasswordParam
            End Select

        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Validates an entered value against the element named in the control's Tag and either stores
    ''' it through SetNewValue or restores the previous value through OldValue after a message.
    ''' Checks run in this order: ValidValueDB (range or list), then a 7-bit character check, then
    ''' sFormat as a maximum length, then numeric formats with ranges, then special formats. In the
    ''' FRMINIT windows ParameterSetValue is kept equal to ChangedValue.
    ''' </summary>
    Public Function gCheckFormat(ByVal mdelTag As String, ByVal mValue As String, ByVal mcontrol As Control) As Object

        Dim dUpperLimit, LowerLimit As Double
        Dim index As Short
        Dim DelFormat, Hilfstring, str2 As String
        Dim icase As Short
        Dim counter As Short
        Dim str0 As String
        Dim Strvalue As String
        Dim VorKommaStellen As Short
        Dim iLObereGrenze As Short
        Dim iLUntereGrenze As Short

        If mcontrol.Name.Contains("cbAGA8_Grenzen") Then
            Dim ww = mcontrol.Text
        End If

        ' Without a tag there is nothing to check; the function returns Nothing.
        If mdelTag Is Nothing Then
            Exit Function
        End If
        ' Herausfiltern, welcher Baustein, welche Nummer in der Tabelle zugeordnet wird
        Hilfstring = UCase(Left(CStr(mcontrol.Tag), InStr(1, mdelTag, "_", CompareMethod.Binary) - 1))
        If Hilfstring = "ZFAA" Or Hilfstring = "ZFBB" Then
            str2 = mValue
        End If
        str2 = mValue
        ' raustrennen des Prefixes
        Hilfstring = UCase(Left(CStr(mcontrol.Tag), InStr(1, mdelTag, "_", CompareMethod.Binary) - 1))
        ' Array-Nummer bestimmen
        index = GetArrayNumber(Hilfstring)
        ' read Format Value of Dataelement)
        DelFormat = TDS.DEL(index).sFormat
        ' ValidValueDB takes precedence over sFormat: when it is set, only the range or list check
        ' runs.
        If TDS.DEL(index).ValidValueDB <> "" Then
            Hilfstring = TDS.DEL(index).ValidValueDB
            ' Example: "-5-10" finds the separating dash at position 3, giving a lower bound of -5
            ' and an upper bound of 10, both inclusive.
            If InStr(2, TDS.DEL(index).ValidValueDB, "-", CompareMethod.Binary) > 0 Then
                LowerLimit = CDbl(Left(Hilfstring, InStr(2, TDS.DEL(index).ValidValueDB, "-", CompareMethod.Binary) - 1))
                dUpperLimit = CDbl(Right(Hilfstring, Len(Hilfstring) - InStr(2, TDS.DEL(index).ValidValueDB, "-", CompareMethod.Binary)))

                If IsNumeric(mValue) Then
                    If CDbl(mValue) >= LowerLimit And CDbl(mValue) <= dUpperLimit Then
                        SetNewValue(index, mcontrol, mValue)
                    Else
                        mcontrol.BackColor = Color.Magenta
                        icase = MsgBox("Bitte beachten Sie das Format: " & vbNewLine & vbNewLine &
                                       "Sie möchten dem Parameter '" & TDS.DEL(index).Description & "' " & vbNewLine &
                                       "den Wert '" & mValue & "' zuweisen." & vbNewLine & vbNewLine &
                                       "Es können nur Werte zwischen '" & LowerLimit & "' und '" & dUpperLimit & "' zugewiesen werden!", MsgBoxStyle.Information)
                        mcontrol.BackColor = Color.White
                        OldValue(index, mcontrol)
                    End If
                Else
                    mcontrol.BackColor = Color.Magenta
                    icase = MsgBox("Bitte beachten Sie das Format: " & vbNewLine & vbNewLine &
                                   "Sie möchten dem Parameter '" & TDS.DEL(index).Description & "' " & vbNewLine &
                                   "den Wert '" & mValue & "' zuweisen." & vbNewLine & vbNewLine &
                                   "Es können nur Werte zwischen '" & LowerLimit & "' und '" & dUpperLimit & "' zugewiesen werden!", MsgBoxStyle.Information)
                    mcontrol.BackColor = Color.White
                    OldValue(index, mcontrol)
                End If
            Else
                If IsNumeric(mValue) Then
                    ' Example: list "20;10;8;6" with input "8" tries 20, then 10, then 8, which
                    ' matches. Values compare as Single, so "08" matches "8" too.
                    Do
                        counter = CShort(InStr(1, Hilfstring, ";", CompareMethod.Binary))
                        If counter = 0 Then
                            str0 = Hilfstring
                        Else
                            str0 = Left(Hilfstring, counter - 1)
                        End If
                        Hilfstring = Right(Hilfstring, Len(Hilfstring) - counter)
                        If CSng(mValue) = CSng(str0) Then
                            SetNewValue(index, mcontrol, mValue)
                            GoTo exiting
                        End If
                    Loop While counter <> 0

                    mcontrol.BackColor = Color.Magenta
                    icase = CShort(MsgBox("Bitte beachten Sie das Format: " & vbNewLine & vbNewLine &
                                   "Sie möchten dem Parameter '" & TDS.DEL(index).Description & "' " & vbNewLine &
                                   "den Wert '" & mValue & "' zuweisen." & vbNewLine & vbNewLine &
                                   "Es können nur die Werte '" & TDS.DEL(index).ValidValueDB & "' zugewiesen werden!", MsgBoxStyle.Information))
                    mcontrol.BackColor = Color.White
                    OldValue(index, mcontrol)
                Else

                    mcontrol.BackColor = Color.Magenta
                    icase = CShort(MsgBox("Bitte beachten Sie das Format: " & vbNewLine & vbNewLine &
                                   "Sie möchten dem Parameter '" & TDS.DEL(index).Description & "' " & vbNewLine &
                                   "den Wert '" & mValue & "' zuweisen." & vbNewLine & vbNewLine &
                                   "Es können nur die Werte '" & TDS.DEL(index).ValidValueDB & "' zugewiesen werden!", MsgBoxStyle.Information))
                    mcontrol.BackColor = Color.White
                    OldValue(index, mcontrol)
                End If
            End If
        Else

            ' Every character must have a code below 127; the message reports the 1-based position
            ' of the first offending one.
            For counter = 1 To Len(mValue)
                If Asc(Mid(mValue, counter, 1)) >= 127 Then
                    mcontrol.BackColor = Color.Magenta
                    icase = CShort(MsgBox("Bitte beachten Sie das Format: " & vbNewLine & vbNewLine &
                                   "Sie möchten dem Parameter '" & TDS.DEL(index).Description & "' " & vbNewLine &
                                   "den Wert '" & mValue & "' zuweisen." & vbNewLine & vbNewLine &
                                   "Jedes Zeichen muss im Zeichensatz von 127-ASCII-Zeichensatz liegen!" & vbNewLine &
                                   "Das " & counter & ". Zeichen entspricht nicht dieser Anforderung.", MsgBoxStyle.Information))
                    mcontrol.BackColor = Color.White
                    OldValue(index, mcontrol)
                    GoTo exiting
                End If
            Next
            'aFabriknummer (größere Fabrikationsnummer als Maske)
            If InStr(1, mValue, "<FABRIKNUMMER>") > 0 Then
                ' "<FABRIKNUMMER>" is 14 characters long and is later replaced by the "abc" value,
                ' so the allowed length grows by 14 minus that length. Example: format 20 with
                ' "abc" = "123456" allows 28.
                DelFormat = CStr(CDbl(DelFormat) + 14 - Len(GetDelValue("abc")))
            End If
            ' A numeric sFormat is a maximum length. A value that is too long is replaced in the
            ' control by the current ChangedValue instead of going through OldValue.
            If IsNumeric(DelFormat) Then
                If Len(mValue) <= CInt(DelFormat) Then

                    SetNewValue(index, mcontrol, mValue)

                Else
                    mcontrol.BackColor = Color.Magenta
                    icase = CShort(MsgBox("Bitte beachten Sie das Format: " & vbNewLine & vbNewLine &
                                "Sie möchten dem Parameter '" & TDS.DEL(index).Description & "' " & vbNewLine &
                                "den Wert '" & mValue & "' zuweisen." & vbNewLine & vbNewLine &
                                "Es können maximal " & TDS.DEL(index).sFormat & " Zeichen zugewiesen werden!", MsgBoxStyle.Information))
                    mcontrol.BackColor = Color.White
                    mcontrol.Text = TDS.DEL(index).ChangedValue
                End If

            Else

                ' Es werden eine Zahlenwert benötigt
                If DelFormat = "B" Or DelFormat = "W" Or DelFormat = "L" Or DelFormat = "L-" Then
                    ' Inclusive ranges: "B" 0–255, "W" 0–65535, "L" 0–4294967295, "L-" −3 to 3. A
                    ' non-numeric empty entry is silently ignored and nothing is stored.
                    LowerLimit = 0
                    If DelFormat = "B" Then
                        dUpperLimit = 255
                    ElseIf DelFormat = "W" Then
                        dUpperLimit = 65535
                    ElseIf DelFormat = "L" Then
                        dUpperLimit = 4294967295
                    ElseIf DelFormat = "L-" Then
                        LowerLimit = -3
                        dUpperLimit = 3
                    ElseIf DelFormat = "W4" Then
                        dUpperLimit = 9999
                    ElseIf DelFormat = "B1" Then
                        dUpperLimit = 1
                    End If

                    If IsNumeric(mValue) Then

                        If CDbl(ConvertDecimalSeparator(mValue)) >= LowerLimit And CDbl(ConvertDecimalSeparator(mValue)) <= dUpperLimit Then
                            SetNewValue(index, mcontrol, mValue)
                        Else
                            mcontrol.BackColor = Color.Magenta
                            icase = CShort(MsgBox("Bitte beachten Sie das Format: " & vbNewLine & vbNewLine &
                                      "Sie möchten dem Parameter '" & TDS.DEL(index).Description & "' " & vbNewLine &
                                      "den Wert '" & mValue & "' zuweisen." & vbNewLine & vbNewLine &
                                      "Es können nur Werte zwischen '" & LowerLimit & "' und '" & dUpperLimit & "' zugewiesen werden!", MsgBoxStyle.Information))
                            mcontrol.BackColor = Color.White
                            OldValue(index, mcontrol)
                        End If
                    Else
                        If mValue <> "" Then
                            mcontrol.BackColor = Color.Magenta
                            icase = CShort(MsgBox("Bitte beachten Sie das Format: " & vbNewLine & vbNewLine &
                                       "Sie möchten dem Parameter '" & TDS.DEL(index).Description & "' " & vbNewLine &
                                       "den Wert '" & mValue & "' zuweisen." & vbNewLine & vbNewLine &
                                       "Es können nur Werte zwischen '" & LowerLimit & "' und '" & dUpperLimit & "' zugewiesen werden!", MsgBoxStyle.Information))
                            mcontrol.BackColor = Color.White
                            OldValue(index, mcontrol)
                        End If
                    End If
                Else
                    ' "ZCB" and "ZDB" are stored as fixed "000.000" text with a dot. Example:
                    ' "1,5" becomes "001.500". The value is written straight into ChangedValue,
                    ' and the control text is not updated.
                    If DelFormat = "ZCB" Or DelFormat = "ZDB" Then
                        mValue = ConvertDecimalSeparator(mValue)
                        If mValue = "" Then
                            Strvalue = ""
                        Else

                            Strvalue = Format(CSng(mValue), "000.000")
                        End If


                        Do While InStr(1, Strvalue, ",", CompareMethod.Binary) > 0
                            Mid(Strvalue, InStr(1, Strvalue, ",", CompareMethod.Binary), 1) = "."
                        Loop

                        TDS.DEL(index).ChangedValue = Strvalue
                    Else
                        If DelFormat = "L+." Then
                            ' Errors while reading the related elements are skipped, leaving the
                            ' digit counts at 0.
                            On Error Resume Next ' Kommaversatz aus den Feldern bestimmen

                            ' The related fields are found by name: "ZFBG" uses ZCBB/ZCLB, other
                            ' "ZFB" names use ZCBA/ZCLA, and every other name uses ZCB and ZCL
                            ' with its own fourth letter.
                            If Left(Hilfstring, 3) = "ZFB" Then
                                If UCase(Hilfstring) = "ZFBG" Then
                                    str0 = TDS.DEL(GetArrayNumber("ZCBB")).ChangedValue
                                    iLObereGrenze = CShort(TDS.DEL(GetArrayNumber("ZCLB")).ChangedValue)
                                Else
                                    str0 = TDS.DEL(GetArrayNumber("ZCBA")).ChangedValue
                                    iLObereGrenze = CShort(TDS.DEL(GetArrayNumber("ZCLA")).ChangedValue)
                                End If
                            Else
                                str0 = TDS.DEL(GetArrayNumber("ZCB" & UCase(Mid(Hilfstring, 4, 1)))).ChangedValue
                                iLObereGrenze = CShort(TDS.DEL(GetArrayNumber("ZCL" & UCase(Mid(Hilfstring, 4, 1)))).ChangedValue)
                            End If
                            'Anzahl der Nachkommastellen bestimmen
                            If CSng(ConvertDecimalSeparator(str0)) < 0.1 Then
                                iLUntereGrenze = 2
                            ElseIf CSng(ConvertDecimalSeparator(str0)) < 1 Then
                                iLUntereGrenze = 1
                            Else
                                iLUntereGrenze = 0
                            End If
                            'OberenGrenzen modifizieren
                            If CSng(ConvertDecimalSeparator(str0)) >= 10 Then
                                iLObereGrenze = CShort(iLObereGrenze - 1)
                            End If
                            On Error GoTo 0

                            ' The counter has eight digits in total. Example: related value "0.01"
                            ' and ZCL "0" give 2 decimals and 6 integer digits, so "12,3" becomes
                            ' "000012.30".
                            VorKommaStellen = CShort(8 - iLObereGrenze - iLUntereGrenze)
                            TDS.DEL(index).ChangedValue = GetNormZahlerstand(mValue, VorKommaStellen, iLUntereGrenze)
                            mcontrol.Text = TDS.DEL(index).ChangedValue

                        Else
                            ' "F." stores the control's text with commas turned into dots, not the
                            ' mValue argument.
                            If DelFormat = "F." Then
                                TDS.DEL(index).ChangedValue = ConvertDezimalZuPunkt(mcontrol.Text)
                            Else
                                TDS.DEL(index).ChangedValue = mcontrol.Text
                            End If
                        End If
                    End If
                End If
            End If
        End If
exiting:
        ' In the init windows the entered value also becomes the parameter-set value, so both
        ' sources show it.
        If TDSModul.window = "FRMINIT" Or TDSModul.window = "FRMINIT2" Then
            TDS.DEL(index).ParameterSetValue = TDS.DEL(index).ChangedValue
        End If
        UpdateStatusBar()
    End Function

    ''' <summary>
    ''' Formats selected elements to a fixed number of decimals and returns them with a dot
    ''' separator. Example: a tag starting "ZJAE" with "3,14159" gives "3.14". Non-numeric values,
    ''' other tags and errors return mValue unchanged.
    ''' </summary>
    Private Function GetFormatValue(ByVal tag As Object, ByVal mValue As String) As String
        Try
            Dim sValue As String = ConvertDecimalSeparator(mValue)
            If IsNumeric(sValue) Then
                Dim dValue As Double = CDbl(sValue)
                Dim sFormatiert As String = ""
                If tag.ToString().ToUpper().StartsWith("ZJAD") Then sFormatiert = String.Format("{0:0.00000}", dValue)
                If tag.ToString().ToUpper().StartsWith("ZJAE") Then sFormatiert = String.Format("{0:0.00}", dValue)
                If tag.ToString().ToUpper().StartsWith("ZJBA") Then sFormatiert = String.Format("{0:0.00000}", dValue)
                If tag.ToString().ToUpper().StartsWith("ZJBC") Then sFormatiert = String.Format("{0:0.00}", dValue)
                If tag.ToString().ToUpper().StartsWith("ZJBD") Then sFormatiert = String.Format("{0:0.00}", dValue)
                If tag.ToString().ToUpper().StartsWith("ZJBE") Then sFormatiert = String.Format("{0:0.0000}", dValue)
                If tag.ToString().ToUpper().StartsWith("ZJBF") Then sFormatiert = String.Format("{0:0.0000}", dValue)
                If tag.ToString().ToUpper().StartsWith("ZJCA") Then sFormatiert = String.Format("{0:0.00}", dValue)
                If tag.ToString().ToUpper().StartsWith("ZJCC") Then sFormatiert = String.Format("{0:0.00}", dValue)
                If tag.ToString().ToUpper().StartsWith("ZJCD") Then sFormatiert = String.Format("{0:0.00}", dValue)
                If tag.ToString().ToUpper().StartsWith("ZJCE") Then sFormatiert = String.Format("{0:0.0000}", dValue)
                If tag.ToString().ToUpper().StartsWith("ZJDA") Then sFormatiert = String.Format("{0:0.0000}", dValue)
                If sFormatiert <> "" Then Return ConvertDezimalZuPunkt(sFormatiert)
            End If
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
        End Try
        Return mValue
    End Function

    ''' <summary>
    ''' Formats a counter value with exactly Vorkommastellen integer and Nachkommastellen decimal
    ''' digits and a dot separator. Format rounds the decimals. Right then keeps only the last
    ''' iLaenge characters, so surplus leading digits are dropped. Example: "1234567,891" with 6 and
    ''' 2 gives "234567.89". An empty value returns an empty string.
    ''' </summary>
    Public Function GetNormZahlerstand(ByVal Value As String, ByVal Vorkommastellen As Short, ByVal Nachkommastellen As Short) As String
        Dim sMaske As String
        Dim sWert As String
        Dim iPos As Short
        Dim iLaenge As Short

        If Value = "" Then
            Return ""
        Else
            If Nachkommastellen > 0 Then
                sMaske = New String("0"c, Vorkommastellen) & "." & New String("0"c, Nachkommastellen)
                iLaenge = Vorkommastellen + 1 + Nachkommastellen
            Else
                sMaske = New String("0"c, Vorkommastellen)
                iLaenge = Vorkommastellen
            End If
            On Error Resume Next
            sWert = Format(CDbl(ConvertDecimalSeparator(Value)), sMaske)
            On Error GoTo 0
            ' Format writes the current locale's decimal separator, so it is replaced by a dot
            ' here.
            iPos = InStr(sWert, LocaleString(LocaleStringConstants.locDecimal), CompareMethod.Binary)
            If iPos > 0 Then
                Mid(sWert, iPos, 1) = "."
            End If
            Return Right(sWert, iLaenge)
        End If
    End Function

    ''' <summary>
    ''' Forces a string to exactly mint characters. A longer string is cut from the right; a shorter
    ''' one is padded with zeros, on the right when pos is True and on the left otherwise. Examples:
    ''' ("12", 4, False) gives "0012", and ("12345", 4, any) gives "1234".
    ''' </summary>
    Public Function GetNString(ByVal mstr As String, ByVal mint As Short, ByVal pos As Boolean) As String
        Try
            GetNString = ""
            If Len(mstr) = mint Then
                GetNString = mstr
            ElseIf Len(mstr) > mint Then
                GetNString = Left(mstr, mint)
            ElseIf Len(mstr) < mint Then
                If pos Then
                    GetNString = mstr & New String("0"c, mint - Len(mstr))
                Else
                    GetNString = New String("0"c, mint - Len(mstr)) & mstr
                End If
            End If
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Function

    Public Sub gAskImpA()
        Dim icase As Short
        Try
            ' Only the "MCO" type below firmware 2.3 triggers this prompt. Retry re-runs the read
            ' click handler of frmAusgaenge, and Cancel closes that form.
            If isMCO() And FWVersion < 2.3 Then
                icase = CShort(MsgBox("Beim abgefragten Gerät handelt es sich um ein K945/MCO," & vbNewLine &
                                      "dieses Gerät hat keine Ausgangskanäle!" & vbNewLine & vbNewLine &
                                      "Möchten Sie das Gerät nocheinmal abfragen?", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Information,
                                      "Das Gerät hat keine Ausgangskanäle!"))
                If icase = MsgBoxResult.Retry Then
                    frmAusgaenge.cmdRead_Click(Nothing, New EventArgs())
                Else
                    frmAusgaenge.Close()
                End If
            End If
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Returns False when the special command's SEichschalter starts with "E" in any case, and True
    ''' otherwise, including when it is empty.
    ''' </summary>
    Public Function gGetW2Right(ByVal mIndex As Short) As Boolean
        Select Case UCase(Left(TDS.W2Command(mIndex).SEichschalter, 1))
            Case "E"
                Return False
        End Select
        Return True
    End Function

    ''' <summary>
    ''' Returns the whole text file with every line, including the last, ending in CR LF. On any
    ''' error it shows a message and returns an empty string.
    ''' </summary>
    Public Function GetFileString(ByVal mDatei As String) As String
        On Error GoTo Fehler
        Dim sZeile As String
        GetFileString = ""
        sZeile = ""
        FileOpen(1, mDatei, OpenMode.Input)
        Do While Not EOF(1)
            sZeile = LineInput(1)
            GetFileString = GetFileString & sZeile & vbCrLf
        Loop
        FileClose(1)
        Exit Function

Fehler:
        MsgBox("Fehler beim Einlesen der Datei '" & mDatei & "'", MsgBoxStyle.OkOnly)
        Return ""
    End Function

    ''' <summary>
    ''' Returns ChangedValue when the device is the data source and ParameterSetValue otherwise, so
    ''' callers automatically see the values belonging to the active source.
    ''' </summary>
    Public Function GetDelValue(ByVal mdel As String) As String
        Try
            Dim index As Short = GetArrayNumber(mdel)
            If IsQuelleTDS() Then
                Return TDS.DEL(index).ChangedValue
            Else
                Return TDS.DEL(index).ParameterSetValue
            End If
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Writes all data elements to TDSModul.sFileParameterSet. With bPar the output is the device
    ''' parameter format: a "/" header, a blank line, STX, then one "name(value)" line per element.
    ''' Otherwise it writes a semicolon list with descriptions. "add", "ade" and "zae" are left out.
    ''' The content ends with "!", CR LF, ETX and a check character from GeneriereBCC.
    ''' </summary>
    Public Sub SaveHardDisk(ByVal bPar As Object)
        Dim sBaud As String
        Dim sTyp As String
        Dim sInhalt As String = ""
        Try
            Dim i As Short
            Dim iPos As Short

            ' The baud rate is encoded as one letter: 300 A, 1200 B, 2400 C, 4800 D, 9600 E, and
            ' any other rate D.
            Select Case TDSModul.Baudrate
                Case 300
                    sBaud = "A"
                Case 1200
                    sBaud = "B"
                Case 2400
                    sBaud = "C"
                Case 4800
                    sBaud = "D"
                Case 9600
                    sBaud = "E"
                Case Else
                    sBaud = "D"
            End Select

            sTyp = TDS.DEL(GetArrayNumber("abb")).ChangedValue
            iPos = CShort(InStr(sTyp, "/", CompareMethod.Binary))
            If bPar Then
                ' Example: "aba" = "X", 4800 baud, "abb" = "ABC/XYZ" and "abe" = "1.0" give the
                ' header "/XDXYZ-V1.0".
                sInhalt = "/" & TDS.DEL(GetArrayNumber("aba")).ChangedValue & sBaud & Right(sTyp, Len(sTyp) - iPos) & "-V" &
                          TDS.DEL(GetArrayNumber("abe")).ChangedValue & vbCrLf & vbCrLf & Chr(2)
            Else
                sInhalt = "Parameter;Bezeichnung;Inhalt" & vbCrLf & vbCrLf
            End If

            For i = 0 To TDS.DEL.Length - 1
                If LCase(TDS.DEL(i).DEL) = "add" Or LCase(TDS.DEL(i).DEL) = "ade" Or LCase(TDS.DEL(i).DEL) = "zae" Then
                    Continue For
                End If
                If bPar Then
                    sInhalt = sInhalt & LCase(TDS.DEL(i).DEL) & "(" & TDS.DEL(i).ChangedValue & ")" & vbCrLf
                Else
                    sInhalt = sInhalt & LCase(TDS.DEL(i).DEL) & ";" & TDS.DEL(i).Description & ";(" & TDS.DEL(i).ChangedValue & ")" & vbCrLf
                End If
            Next

            sInhalt &= "!" & vbCrLf & Chr(3)
            ' The check character covers everything before it, header included. PrintLine then
            ' appends a line break after it.
            sInhalt &= GeneriereBCC(sInhalt)
            FileOpen(1, TDSModul.sFileParameterSet, OpenMode.Output)
            PrintLine(1, sInhalt)
            FileClose(1)
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Sub

    Public Sub gTransmitParameterSatz2()
        Try
            ' CommandSet and window must be set before the read starts. Together they make
            ' mGetNextDelChanged compare device values with the parameter set instead of with
            ' edited values.
            TDSModul.CommandSet = "WRITECOMMANDS"
            TDSModul.window = "FRMTRANSMIT2"
            StartReadParameter(True)
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Sub

    Public Sub gTransmitParameterSatz3()
    End Sub

    ''' <summary>
    ''' Closes every open form except mform and the main MDI form. iTyp 1 also keeps frmInit and
    ''' frmModem, while 2 or 3 keep only frmModem. Any other iTyp closes nothing.
    ''' </summary>
    Public Sub HideAllWindows(ByVal mform As String, ByVal iTyp As Short)
        Dim lstForms As List(Of Form)
        Try
            lstForms = MyHelper.GetOpenForms()
            For Each frm As Form In lstForms
                If frm.Name <> mform And frm.Name <> mdiTDSModul.Name Then
                    If iTyp = 1 And frm.Name <> "frmInit" And frm.Name <> "frmModem" Then
                        frm.Close()
                    ElseIf (iTyp = 2 Or iTyp = 3) And frm.Name <> "frmModem" Then
                        frm.Close()
                    End If
                End If
            Next
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Returns the mNr-th comma-separated field. A field counts only if a comma follows it, so
    ''' asking past the last comma yields "ERROR". Example: "a,b,c" gives "b" for 2 and "ERROR" for
    ''' 3.
    ''' </summary>
    Public Function GetKommaValue(ByVal mstring As String, ByVal mNr As Short) As String
        Try
            Dim i As Short
            Dim iPos As Short
            Dim sRest As String = mstring
            Dim sWert As String = ""
            For i = 1 To mNr
                iPos = CShort(InStr(1, sRest, ",", CompareMethod.Binary))
                If iPos <> 0 Then
                    sWert = Mid(sRest, 1, iPos - 1)
                    sRest = Right(sRest, Len(sRest) - iPos)
                Else
                    sWert = "ERROR"
                End If
            Next
            Return sWert
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Validates an encoded license and applies it. The decoded text ends in a check character over
    ''' the rest, and its comma fields are: 2 and 3 licensee, 4 product, 5 version, 6 expiry date, 7
    ''' four flag digits. On success the flags are applied and True is returned. Every failure
    ''' resets the license state, shows a message, and removes the stored license unless the input
    ''' was a single character or empty.
    ''' </summary>
    Public Function CheckLizenz(ByVal mLizenzKodiert As String) As Boolean
        Try
            Dim sLizenz As String
            Dim sDekodiert As String = ""
            Dim sMeldung As String = ""
            Dim bLoeschen As Boolean = True

            If Len(mLizenzKodiert) > 1 And mLizenzKodiert <> "ERROR" Then
                sDekodiert = CStr(Dekodieren(mLizenzKodiert))
                Dim vDatum As Object
                ' The last decoded character must equal GeneriereBCC over all preceding
                ' characters; otherwise the license counts as a checksum error.
                If GeneriereBCC(Left(sDekodiert, Len(sDekodiert) - 1)) = Right(sDekodiert, 1) Then
                    sLizenz = Left(sDekodiert, Len(sDekodiert) - 1)
                    If UCase(GetKommaValue(sLizenz, 4)) = "TDSMODUL" Then
                        If VersionControl(GetKommaValue(sLizenz, 5)) Then
                            vDatum = GetKommaValue(sLizenz, 6)
                            If TimeControl(vDatum) Then
                                CheckLizenz = True
                                TDSModul.sLizenznehmer = GetKommaValue(sLizenz, 2)
                                TDSModul.sLizenznehmer2 = GetKommaValue(sLizenz, 3)
                                TDSModul.Nutzungsdatum = vDatum
                                ' The four flag digits enable, in order, DebugMode, MenuExperte,
                                ' RMAVertreter and RMAWerkstatt. Example: "0100" enables only the
                                ' expert menus.
                                TDSModul.DebugMode = CBool(Mid(GetKommaValue(sLizenz, 7), 1, 1))
                                ' The command line word "DEBUGMODUS" also turns on debug mode;
                                ' InStr's nonzero position counts as True.
                                TDSModul.DebugMode = TDSModul.DebugMode Or InStr(1, Command(), "DEBUGMODUS", CompareMethod.Binary)
                                TDSModul.MenuExperte = CBool(Mid(GetKommaValue(sLizenz, 7), 2, 1))
                                TDSModul.RMAVertreter = CBool(Mid(GetKommaValue(sLizenz, 7), 3, 1))
                                TDSModul.RMAWerkstatt = CBool(Mid(GetKommaValue(sLizenz, 7), 4, 1))
                                ' Only the flag text "0000" marks a full license.
                                If GetKommaValue(sLizenz, 7) = "0000" Then
                                    TDSModul.Voll = True
                                Else
                                    TDSModul.Voll = False
                                End If
                                WerkstattCheck()
                                UpdateMenu()
                                UpdateStatusBar()
                                Exit Function
                            End If
                            GenerateProtocolEntry("LIZENZFEHLER", "Lizenz abgelaufen am " + vDatum, "Lizenz kodiert: '" & mLizenzKodiert & "'")
                            sMeldung = "Die Lizenz ist  am " & vDatum & " abgelaufen" & vbCrLf & "und konnte nicht installiert werden!"
                            CheckLizenz = False
                        Else
                            GenerateProtocolEntry("LIZENZFEHLER", "Lizenz nur bis " & GetKommaValue(sLizenz, 5), "Lizenz kodiert '" & mLizenzKodiert & "'")
                            sMeldung = "Die Lizenz gilt nur bis Version " & GetKommaValue(sLizenz, 5) & "!"
                            CheckLizenz = False
                        End If
                    Else
                        GenerateProtocolEntry("LIZENZFEHLER", "Lizenz für " & GetKommaValue(sLizenz, 4), "Lizenz kodiert: '" & mLizenzKodiert & "'")
                        sMeldung = "Die Lizenz gilt nicht für TDSModul, sondern für " & GetKommaValue(sLizenz, 4) & "!"
                        CheckLizenz = False
                    End If
                Else
                    GenerateProtocolEntry("LIZENZFEHLER", "BCC", "Lizenz kodiert: '" & mLizenzKodiert & "'")
                    sMeldung = "Die Lizenz ist nicht korrekt. Sie hat einen Checksummenfehler. "
                    CheckLizenz = False
                End If
                If sMeldung <> "" Then MsgBox(sMeldung & vbCrLf & New String("-"c, 79), MsgBoxStyle.Exclamation)
            Else
                ' "ERROR" is what ggetIniFileValue returns for a missing SN key; it keeps
                ' bLoeschen True, so an empty license is written back.
                If mLizenzKodiert = "ERROR" Then
                Else
                    bLoeschen = False
                End If
            End If

            ' Every path that did not exit with success ends here, clearing all license-derived
            ' flags so the basic version remains.
            CheckLizenz = False
            If Not CheckLizenz And bLoeschen Then SchreibeLizenz("")
            TDSModul.sLizenznehmer = ""
            TDSModul.sLizenznehmer2 = ""
            TDSModul.MenuExperte = False
            TDSModul.RMAVertreter = False
            TDSModul.RMAWerkstatt = False
            TDSModul.DebugMode = False
            TDSModul.Voll = False
            ' "99.99.9999" is the value TimeControl treats as never expiring.
            TDSModul.Nutzungsdatum = "99.99.9999"
            UpdateMenu()
            UpdateStatusBar()
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Formats the assembly version as "v" plus Major.Minor, with Build and Revision appended when
    ''' Full is True.
    ''' </summary>
    Public Function GetVersion(ByVal Full As Boolean) As String
        Dim oVersion As Version
        Try
            oVersion = My.Application.Info.Version
            GetVersion = "v" & oVersion.Major & "." & oVersion.Minor
            If Full Then GetVersion = GetVersion & "." & oVersion.Build & "." & oVersion.Revision
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The first flag that is set wins: workshop, then representative, then expert, then full.
    ''' Without any flag the result is "Basis".
    ''' </summary>
    Public Function GetLizenzName() As String
        GetLizenzName = ""
        If TDSModul.RMAWerkstatt Then
            GetLizenzName &= "RMA-Werkstatt"
        ElseIf TDSModul.RMAVertreter Then
            GetLizenzName &= "RMA-Vertreter"
        ElseIf TDSModul.MenuExperte Then
            GetLizenzName &= "Experte"
        ElseIf TDSModul.Voll Then
            GetLizenzName &= "Voll"
        Else
            GetLizenzName &= "Basis"
        End If
    End Function

    ''' <summary>
    ''' Stores the encoded license under [TDSModul] SN. An empty value also tells the user that the
    ''' basic version is now active and writes a protocol entry.
    ''' </summary>
    Public Sub SchreibeLizenz(ByVal sLizenz As Object)
        Dim icase As String
        Dim IniFileName As String = IniFileUtils.GetIniFileName("TDSModul.ini")
        gwriteIniFileValue(IniFileName, "TDSModul", "SN", sLizenz)
        If sLizenz = "" Then
            icase = MsgBox("Sie arbeiten ab jetzt ohne Lizenz mit der Basisversion!", MsgBoxStyle.Information)
            GenerateProtocolEntry("LIZENZFEHLER", "Basisversion eingestellt", "Lizenz kodiert vorher: '" + sLizenz + "'")
        End If
    End Sub

    ''' <summary>
    ''' Reverses the license and password encoding by lowering each character code by its 1-based
    ''' position modulo 5. Mod binds tighter than minus. Example: "BCDEF" becomes "AAAAF", because
    ''' the fifth character is shifted by 0.
    ''' </summary>
    Private Function Dekodieren(ByVal mStringKodiert As Object) As Object
        Dim i As Short
        Dim sErgebnis As String = ""
        Try
            For i = 1 To Len(mStringKodiert)
                sErgebnis &= Chr(Asc(Mid(mStringKodiert, i, 1)) - i Mod 5)
            Next
            Return sErgebnis
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Sets the main window title and menu states. Mode 0 enables the normal menus and applies the
    ''' license and device-type rules, while modes 1 and 2 disable fixed groups of entries. Any
    ''' other value only updates the title.
    ''' </summary>
    Public Sub UpdateMenu(Optional ByVal iVerbergen As Short = 0)
        Try
            mdiTDSModul.Text = "TDSModul  Hauptmenü   " & GetVersion(False)
            ' The title mentions the external database only when debug mode is also on.
            If TDSModul.DebugMode And TDSModul.ExternDB Then mdiTDSModul.Text = mdiTDSModul.Text & " - [Externe Datenbank]"
            Select Case iVerbergen
                Case 0
                    mdiTDSModul.mProgramm.Enabled = True
                    mdiTDSModul.mDatenquelle.Enabled = True
                    mdiTDSModul.mPCEinstellungen.Enabled = True
                    mdiTDSModul.Einstellungen.Enabled = True
                    mdiTDSModul.mPassword.Enabled = True
                    mdiTDSModul.mnuReadData.Enabled = True
                    mdiTDSModul.mHilfeMenu.Enabled = True
                    mdiTDSModul.mTransmitParameterSatz.Enabled = True
                    mdiTDSModul.mnuLog.Enabled = True
                    ' Initialisation and measuring-station menus are visible only with a
                    ' representative or workshop license.
                    If TDSModul.RMAVertreter Or TDSModul.RMAWerkstatt Then
                        mdiTDSModul.mInit.Visible = True
                        mdiTDSModul.mnuMWSVORBER.Visible = True
                        mdiTDSModul.mnuMWSPruefEnde.Visible = True
                    Else
                        mdiTDSModul.mInit.Visible = False
                        mdiTDSModul.mnuMWSVORBER.Visible = False
                        mdiTDSModul.mnuMWSPruefEnde.Visible = False
                    End If
                    If GetLizenzName() = "Basis" Then
                        mdiTDSModul.mExperte.Enabled = False
                        mdiTDSModul.mnuDiagnose.Enabled = False
                        mdiTDSModul.mDFÜ.Enabled = False
                        mdiTDSModul.mProtokolldatei.Enabled = False
                        mdiTDSModul.mDebugAktivieren.Enabled = False
                    Else
                        ' A full license enables the diagnosis, remote-transfer, protocol and
                        ' debug menus but keeps the expert menu disabled.
                        If TDSModul.Voll Then
                            mdiTDSModul.mExperte.Enabled = False
                        Else
                            mdiTDSModul.mExperte.Enabled = True
                        End If
                        mdiTDSModul.mnuDiagnose.Enabled = True
                        mdiTDSModul.mDFÜ.Enabled = True
                        mdiTDSModul.mProtokolldatei.Enabled = True
                        mdiTDSModul.mDebugAktivieren.Enabled = True
                    End If
                    mdiTDSModul.mImpulswerteE.Visible = Not isKM2()
                    mdiTDSModul.mImpulswerteA.Visible = Not isKM2()
                    mdiTDSModul.mnuConvertPar.Visible = Not isKM2()
                    mdiTDSModul.mnuKM2Geraete.Visible = isKM2()
                    mdiTDSModul.mnuConvertPar.Visible = isTC2() Or isMC2() Or isKMU()
                    mdiTDSModul.mnuKKorrektur.Visible = isKMU()
                    mdiTDSModul.mdash7.Visible = isTC2() Or isMC2() Or isKMU()
                Case 1
                    mdiTDSModul.mDatenquelle.Enabled = False
                    mdiTDSModul.mPCEinstellungen.Enabled = False
                    mdiTDSModul.Einstellungen.Enabled = False
                    mdiTDSModul.mPassword.Enabled = False
                    mdiTDSModul.mDFÜ.Enabled = False
                    mdiTDSModul.mExperte.Enabled = False
                    mdiTDSModul.mnuReadData.Enabled = False
                Case 2
                    mdiTDSModul.mPCEinstellungen.Enabled = False
                    mdiTDSModul.mPassword.Enabled = False
                    mdiTDSModul.mnuLog.Enabled = False
                    mdiTDSModul.mnuDiagnose.Enabled = False
                    mdiTDSModul.mExperte.Enabled = False
                    mdiTDSModul.mnuReadData.Enabled = False
                    mdiTDSModul.mTransmitParameterSatz.Enabled = False
                    mdiTDSModul.mProgramm.Enabled = True
                    mdiTDSModul.mDatenquelle.Enabled = True
                    mdiTDSModul.Einstellungen.Enabled = True
                    mdiTDSModul.mHilfeMenu.Enabled = True
            End Select
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Returns bit mBit of mZahl, counted from 0. The loop runs mBit + 1 times and keeps the last
    ''' remainder. Example: 6 with bit 1 gives True, and 6 with bit 0 gives False. Conversion errors
    ''' are ignored.
    ''' </summary>
    Public Function GetBit(ByVal mZahl As Object, ByVal mBit As Object) As Boolean
        On Error Resume Next
        Dim iZaehler As Short
        Dim lZahl As Integer = CLng(mZahl)
        Do
            GetBit = lZahl Mod 2 <> 0
            iZaehler = iZaehler + 1
            lZahl = lZahl \ 2
        Loop Until iZaehler > mBit
    End Function

    ''' <summary>
    ''' Returns the index of the first special command whose sBefehl matches exactly, with case
    ''' counting. It returns 0 when nothing matches, which cannot be told apart from a match on the
    ''' first entry.
    ''' </summary>
    Public Function GetW2Index(ByVal mW2Command As String) As Short
        Dim i As Short
        Try
            For i = 0 To TDS.W2Command.Length - 1
                If TDS.W2Command(i).sBefehl = mW2Command Then
                    GetW2Index = i
                    Exit For
                End If
            Next
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Writes the "IECWECKEN" pseudo-command at position mint, growing the array if needed. The
    ''' same text in the request and answer fields marks the step for the sender rather than for the
    ''' wire.
    ''' </summary>
    Public Sub LoginIECWecken(ByVal mint As Short)
        Try
            If UBound(TDSModul.Command) < mint Then
                ReDim Preserve TDSModul.Command(mint)
            End If
            TDSModul.Command(mint).Anfragetext = "IECWECKEN"
            TDSModul.Command(mint).AntwortText = "IECWECKEN"
            TDSModul.Command(mint).TimeoutMS = 1500
            TDSModul.Command(mint).Korrekt = False
            TDSModul.Command(mint).Auswertung = ""
            TDSModul.Command(mint).Repeats = TDSModul.Anfragewiederholungen
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Writes the closing step of a login group at position mint; "&lt;LEER&gt;" is the expected
    ''' answer.
    ''' </summary>
    Public Sub Logout(ByVal mint As Short)
        Try
            If UBound(TDSModul.Command) < mint Then
                ReDim Preserve TDSModul.Command(mint)
            End If
            TDSModul.Command(mint).Anfragetext = "Hat das eine Bedeutung?"
            TDSModul.Command(mint).AntwortText = "<LEER>"
            TDSModul.Command(mint).TimeoutMS = 1500
            TDSModul.Command(mint).Korrekt = False
            TDSModul.Command(mint).Auswertung = ""
            TDSModul.Command(mint).Repeats = TDSModul.Anfragewiederholungen
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Writes a password login at position mint. &lt;PASSPAR&gt; stands in for the password, and
    ''' the answer must start with "/" and end with CR LF.
    ''' </summary>
    Public Sub LoginPassword22(ByVal mint As Short)
        Try
            If UBound(TDSModul.Command) < mint Then
                ReDim Preserve TDSModul.Command(mint)
            End If
            TDSModul.Command(mint).Anfragetext = "/?<PASSPAR>22!<13><10>"
            TDSModul.Command(mint).AntwortText = "/<STRING><13><10>"
            TDSModul.Command(mint).TimeoutMS = 1500
            TDSModul.Command(mint).Korrekt = False
            TDSModul.Command(mint).Auswertung = ""
            TDSModul.Command(mint).Repeats = TDSModul.Anfragewiederholungen
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Clears all three values of every element, including the parameter-set value that
    ''' DeleteChangings keeps.
    ''' </summary>
    Public Sub DeleteData()
        'alle neueingaben werden geleert.
        Dim counter As Short

        Try
            For counter = 0 To TDS.DEL.Length - 1
                TDS.DEL(counter).ChangedValue = ""
                TDS.DEL(counter).Value = ""
                TDS.DEL(counter).ParameterSetValue = ""
            Next
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Replaces every "&lt;FABRIKNUMMER&gt;" with the "abc" value of the active source before a
    ''' parameter-set value is written.
    ''' </summary>
    Public Function mCheckSpecialParameters(ByVal mstr As String) As String

        'Spezielle Parameter wie <FABRIKNUMMER> müssen vor dem Schreiben ersetzt werden
        Return Replace(mstr, "<FABRIKNUMMER>", GetDelValue("abc"))

    End Function

    Public Sub WahlZeitfenster(ByVal frmParent As System.Windows.Forms.Form)
        'Dieses Fenster wird benötigt, um das Zeitfenster zu parametrieren.
        Dim icase As Short
        Dim ao As String

        Try
            ao = GetDelValue("ZBAJ")
            ' The length of the "ZBAJ" value chooses the dialog: exactly 12 characters opens the
            ' older form, 15 or more the newer one, and anything else only shows a firmware
            ' message.
            If Len(ao) = 12 Then
                'Bis TDSModul 1.x
                frmZeitfenster.ShowDialog(frmParent)
            ElseIf Len(ao) >= 15 Then
                'ab TDSModul 2.x und ab Firmware-Version 60
                frmZeitfenster2.ShowDialog(frmParent)
            Else
                icase = CShort(MsgBox("Das Gerät, das Sie parametrieren wollen, hat die Firmware V" & FWVersion & "!" & vbNewLine &
                                 "Das Zeitfenster kann erst ab Firmware-Version V00.60 genutzt werden!", MsgBoxStyle.Critical))
            End If

        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Checks that a license version "Vmajor.minor" covers the running program. It is True when the
    ''' license major is higher, or equal with a minor at least as high. Example: with program 3.4,
    ''' "V3.4" and "V4.0" pass but "V3.3" fails. Text that cannot be parsed throws, and the error is
    ''' logged and rethrown.
    ''' </summary>
    Public Function VersionControl(ByVal mVer As String) As Boolean
        'wird für die Überprüfung der Versionensynchronisation benötigt.

        Dim Hauptversion As Short
        Dim Unterversion As Short
        Dim temp1 As String
        Dim temp2 As String

        Dim Version As Version
        Try
            Hauptversion = CShort(InStr(1, mVer, "V", CompareMethod.Binary))
            Unterversion = CShort(InStr(1, mVer, ".", CompareMethod.Binary))
            ' The extracted part includes the dot, for example "3." from "V3.4"; CInt still reads
            ' it as 3.
            temp1 = CStr(CInt(Mid(mVer, Hauptversion + 1, Unterversion - Hauptversion)))
            temp2 = CStr(CInt(Right(mVer, Len(mVer) - Unterversion)))

            Version = My.Application.Info.Version

            If IsNumeric(temp1) And IsNumeric(temp2) Then
                If CInt(temp1) > Version.Major Or (CInt(temp1) = Version.Major And CInt(temp2) >= Version.Minor) Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' True for the never-expiring value "99.99.9999". Otherwise it is True while today is on or
    ''' before the given date; DateDiff counts whole days, so the expiry day itself is still valid.
    ''' The date is parsed with CDate in the current culture.
    ''' </summary>
    Public Function TimeControl(ByVal mTime As String) As Boolean
        'kontrolliert, ob das aktuelle Systemdatum nicht größer ist als mTime

        Try
            If mTime = "99.99.9999" Then
                Return True
            ElseIf DateDiff(DateInterval.Day, CDate(mTime), Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) <= 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try

    End Function

    Public Function DecodePassword(ByVal mPasswordKodiert As String) As String

        Dim Lizenz As String = ""

        Try
            ' An empty string returns an empty string; Nothing throws here, and the exception is
            ' logged and rethrown.
            If mPasswordKodiert.Length < 1 Then

                Return ""
            Else
                Lizenz = CStr(Dekodieren(mPasswordKodiert))
                Return CStr(Lizenz)
            End If
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try

    End Function

    Public Sub WerkstattCheck()
        ' A workshop license replaces the configured password with a fixed value.
        If TDSModul.RMAWerkstatt Then TDSModul.Password = "MCOTDS"

    End Sub

    ''' <summary>
    ''' Reports one user right. "ES" is the ES switch in "adf", always granted for the "KM2" type.
    ''' The others are bits of the "adg" value: 4 for VALSARIX, 2 for PAR, 1 for IEC. Example: "adg"
    ''' = "6" grants VALSARIX and PAR but not IEC. An empty value, an unknown right or a conversion
    ''' error gives False.
    ''' </summary>
    Public Function GetRechte(ByVal mtyp As String) As Boolean

        Dim A As String

        On Error Resume Next
        A = ""
        Select Case mtyp
            Case "ES"
                GetRechte = GetDelValue("adf") = "1"
                'bei KM2 wurde der Schalter vergessen zu setzen
                If TDS.Typ = "KM2" Then
                    GetRechte = True
                    GetRechte = True
                End If
            Case "VALSARIX"
                A = GetDelValue("adg")
                If A Is Nothing OrElse A = "" Then
                    Return False
                Else
                    GetRechte = (CLng(A) And 4) <> 0
                End If

            Case "PAR"
                A = GetDelValue("adg")
                If A Is Nothing OrElse A = "" Then
                    Return False
                Else
                    GetRechte = (CLng(A) And 2) <> 0
                End If

            Case "IEC"
                A = GetDelValue("adg")
                If A Is Nothing OrElse A = "" Then
                    Return False
                Else
                    GetRechte = (CLng(A) And 1) <> 0
                End If
        End Select

    End Function

    ''' <summary>
    ''' Counts elements whose edited value differs from the device value, but only when the device
    ''' is the data source; otherwise it returns 0. Values that parse to the same number are not
    ''' counted, so "1,0" and "1" match. This method also changes data, as the "ZBBB" case below
    ''' shows.
    ''' </summary>
    Public Function GetAnzahlAenderungen() As Short
        'gibt die Anzahl der noch nicht gespeicherten Änderungen zurück

        Dim counter As Short
        Dim sChanged As String
        Dim sOriginal As String

        Try

            GetAnzahlAenderungen = 0

            If IsQuelleTDS() Then
                For counter = 0 To TDS.DEL.Length - 1
                    sChanged = TDS.DEL(counter).ChangedValue

                    'Überprüfung, ob gespeicherter Datenwert nicht dem Changed-Wert entspricht
                    sOriginal = TDS.DEL(counter).Value
                    If sOriginal <> sChanged Then

                        If TDS.DEL(counter).DEL.ToUpper = "ZBBB" Then
                            'ZBBB Workaround immer neuschreiben
                            If sOriginal = "1" And sChanged = "0" Then
                                ' When "ZBBB" was 1 and is now 0, ChangedValue is forced back to
                                ' "1", which also removes it from the count.
                                TDS.DEL(counter).ChangedValue = "1"
                                sChanged = "1"
                            End If
                        End If

                        Dim bGeaendert As Boolean = True
                        Dim dOriginal, dChanged As Double
                        If Double.TryParse(ConvertDecimalSeparator(sOriginal), dOriginal) AndAlso Double.TryParse(ConvertDecimalSeparator(sChanged), dChanged) Then
                            If dOriginal = dChanged Then bGeaendert = False
                        End If
                        If bGeaendert Then
                            GetAnzahlAenderungen = GetAnzahlAenderungen + 1
                        End If
                    End If
                Next
            End If


        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Called before leaving a form with edits. When changes are pending the user is asked; Yes
    ''' clears the edits and the window marker, and No returns False so the caller stays. The status
    ''' bar is refreshed either way.
    ''' </summary>
    Public Function ResetChangings() As Boolean
        'Versuch den entspr. Frm zu verlassen
        Dim icase As Short

        Try
            ResetChangings = True
            icase = GetAnzahlAenderungen()
            If icase <> 0 Then
                icase = CShort(MsgBox("Sie haben " & icase & " Parameteränderung(en) eingegeben." & vbNewLine &
                               "Wollen Sie dennoch abbrechen und die Änderungen verlieren?", MsgBoxStyle.Question + MsgBoxStyle.YesNo))
                If icase = MsgBoxResult.Yes Then
                    DeleteChangings()
                    TDSModul.window = ""
                Else
                    ResetChangings = False
                End If
            Else
                TDSModul.window = ""
            End If
            UpdateStatusBar()

        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Makes protocol text readable for display. Any ACK or NAK byte replaces the whole text with
    ''' "&lt;ACK&gt;" or "&lt;NAK&gt;" and clears the global temp. Otherwise NUL and LF are removed
    ''' and SOH, STX and ETX are named, ETX followed by "&lt;BCC&gt;". Example: SOH "R1" STX "x()"
    ''' ETX "Q" gives "&lt;SOH&gt;R1&lt;STX&gt;x()&lt;ETX&gt;&lt;BCC&gt;".
    ''' </summary>
    Public Function GetAnimationText(ByVal mstr As String) As String
        'Wandelt nicht darstellbare Zeichen in lesbare Zeichen um
        Try
            GetAnimationText = mstr

            If InStr(1, GetAnimationText, Chr(6), CompareMethod.Binary) <> 0 Then
                GetAnimationText = (("<ACK>"))
                temp = ("")
                Exit Function
            End If

            If InStr(1, GetAnimationText, Chr(21), CompareMethod.Binary) <> 0 Then

                GetAnimationText = (("<NAK>"))
                temp = ("")

                Exit Function
            End If

            GetAnimationText = ((Replace(GetAnimationText, Chr(0), "")))
            GetAnimationText = (((Replace(GetAnimationText, (Chr(1)), "<SOH>"))))
            GetAnimationText = (((Replace(GetAnimationText, (Chr(2)), "<STX>"))))
            GetAnimationText = ((Replace(GetAnimationText, (Chr(3)), "<ETX><BCC>")))
            ' The character after ETX, the check byte, is removed by dropping the last character
            ' of the text.
            If InStr(1, GetAnimationText, "<ETX><BCC>") <> 0 Then
                'Mote K945 sendet nur ein Zeichen
                GetAnimationText = ((Left(GetAnimationText, Len(GetAnimationText) - 1)))
            End If
            GetAnimationText = ((Replace(GetAnimationText, (Chr(10)), "")))

        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Checks the extra value of a special command against its sFormat "a-b". It is accepted when a
    ''' ≤ value ≤ b; example: "5-20" accepts 10. An accepted value goes into the control and
    ''' sValueChanged. A rejected one shows a message, puts sValueChanged back into the control and
    ''' then resets sValueChanged to sValue. An empty format, or one without a dash, is not checked
    ''' at all.
    ''' </summary>
    Public Function gCheckFormatW2(ByVal Index As Short, ByVal mValue As String, ByVal mcontrol As Control) As Boolean

        'Übergabeparameter 1- Index 2-String aus Feld (bzw. Wert) 3- control
        Dim UpperLimit, LowerLimit As Double
        Dim Format, HinterKommastelle As String
        Dim icase As Short
        Try

            Format = TDS.W2Command(Index).sFormat
            If Format <> "" Then

                ' Grenzen aus dem Format holen
                HinterKommastelle = Format


                'Das Format muss wenigstens einen "-" enthalten, z.B. Werte zwischen 5-20.

                If InStr(1, Format, "-") <> 0 Then
                    UpperLimit = CDbl(Left(HinterKommastelle, InStr(1, Format, "-") - 1))
                    LowerLimit = CDbl(Right(HinterKommastelle, Len(HinterKommastelle) - InStr(1, Format, "-")))

                    If IsNumeric(mValue) Then
                        If CDbl(mValue) >= UpperLimit And CDbl(mValue) <= LowerLimit Then

                            mcontrol.Text = mValue
                            TDS.W2Command(Index).sValueChanged = mValue
                        Else
                            mcontrol.BackColor = Color.Magenta
                            icase = CShort(MsgBox("Bitte beachten Sie das Format: " & vbNewLine & vbNewLine &
                            "Sie möchten dem Sonderbefehl '" & TDS.W2Command(Index).sBeschreibungKurz & "' " & vbNewLine &
                            "den Zusatz-Wert '" & mValue & "' zuweisen." & vbNewLine & vbNewLine &
                            "Es können nur Werte zwischen '" & CStr(UpperLimit) & "' und '" & CStr(LowerLimit) & "' zugewiesen werden!", MsgBoxStyle.Information))
                            mcontrol.BackColor = Color.White

                            mcontrol.Text = TDS.W2Command(Index).sValueChanged   'Oldvalue = sValue
                            TDS.W2Command(Index).sValueChanged = TDS.W2Command(Index).sValue
                        End If
                    Else
                        mcontrol.BackColor = Color.Magenta
                        icase = CShort(MsgBox("Bitte beachten Sie das Format: " & vbNewLine & vbNewLine &
                        "Sie möchten dem Sonderbefehl '" & TDS.W2Command(Index).sBeschreibungKurz & "' " & vbNewLine &
                        "den Zusatz-Wert '" & mValue & "' zuweisen." & vbNewLine & vbNewLine &
                        "Es können nur Werte zwischen '" & CStr(UpperLimit) & "' und '" & CStr(LowerLimit) & "' zugewiesen werden!", MsgBoxStyle.Information))
                        mcontrol.BackColor = Color.White

                        mcontrol.Text = TDS.W2Command(Index).sValueChanged   'Oldvalue = sValue
                        TDS.W2Command(Index).sValueChanged = TDS.W2Command(Index).sValue

                    End If

                End If

            End If

        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Clears the edited and device values of every element but keeps ParameterSetValue, so a
    ''' loaded parameter set survives.
    ''' </summary>
    Public Sub DeleteChangings()
        'alle neueingaben werden geleert.
        Dim counter As Short

        Try
            For counter = 0 To TDS.DEL.Length - 1
                TDS.DEL(counter).ChangedValue = ""
                TDS.DEL(counter).Value = ""
            Next
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try

    End Sub

    Public Sub OldValue(ByVal mNrDEL As Short, ByVal mcontrol As Control)

        On Error Resume Next
        If TypeOf mcontrol Is ComboBox Then
            ' A ComboBox gets ChangedValue as its selected index; a value that is not a valid
            ' index is ignored.
            DirectCast(mcontrol, ComboBox).SelectedIndex = CInt(TDS.DEL(mNrDEL).ChangedValue)
        Else
            mcontrol.Text = TDS.DEL(mNrDEL).ChangedValue
        End If
        On Error GoTo 0

    End Sub

    ''' <summary>
    ''' Calls the shared ModMainUtils version without its optional fourth argument; gFillInFormular
    ''' calls that version directly and passes True.
    ''' </summary>
    Public Sub SetNewValue(ByVal mNrDEL As Short, ByVal mcontrol As Control, ByVal mValue As String)

        ModMainUtils.SetNewValue(mNrDEL, mcontrol, mValue)

    End Sub

    ''' <summary>
    ''' Turns every comma into a dot, whatever the locale; example: "1,5" becomes "1.5".
    ''' </summary>
    Public Function ConvertDezimalZuPunkt(ByVal sValue As String) As String
        Try
            'ersetzt das Komma durch einen Punkt
            While InStr(1, sValue, ",", CompareMethod.Binary) > 0
                Mid(sValue, InStr(1, sValue, ",", CompareMethod.Binary), 1) = "."
            End While
            Return sValue

        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Converts every separator to the locale's decimal character. With a comma locale every dot
    ''' becomes a comma, otherwise every comma becomes a dot. Example: "1.5" becomes "1,5" under
    ''' comma settings.
    ''' </summary>
    Public Function ConvertDecimalSeparator(ByVal sValue As String) As String

        ' Entfernt falsche Dezimaltrennzeichen
        Try

            If LocaleString(LocaleStringConstants.locDecimal) <> "," Then
                'Komma muss zu Punkt werden
                While InStr(1, sValue, ",", CompareMethod.Binary) > 0
                    Mid(sValue, InStr(1, sValue, ",", CompareMethod.Binary), 1) = "."
                End While
            Else
                'Deutsche Einstellungen: Punkt muss zu Komma werden
                While InStr(1, sValue, ".", CompareMethod.Binary) > 0
                    Mid(sValue, InStr(1, sValue, ".", CompareMethod.Binary), 1) = ","
                End While

            End If
            Return sValue
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The type checks compare TDS.Typ exactly, with case counting.
    ''' </summary>
    Public Function isMCO() As Boolean
        isMCO = TDS.Typ = "MCO"
    End Function

    Public Function isTDSMCO() As Boolean
        isTDSMCO = TDS.Typ = "TDS" Or TDS.Typ = "MCO"
    End Function

    Public Function isMC2() As Boolean
        isMC2 = TDS.Typ = "MC2"
    End Function

    Public Function isTC2() As Boolean
        isTC2 = TDS.Typ = "TC2"
    End Function

    Public Function isTDS() As Boolean
        isTDS = TDS.Typ = "TDS"
    End Function

    Public Function isMC4() As Boolean
        isMC4 = TDS.Typ = "MC4"
    End Function

    Public Function isKM2() As Boolean
        isKM2 = TDS.Typ = "KM2"
    End Function

    Public Function isKMU() As Boolean
        ' True only for types at least four characters long that start with "KMU-".
        If TDS.Typ <> Nothing And Len(TDS.Typ) > 3 Then
            If Left(TDS.Typ, 4) = "KMU-" Then
                isKMU = True
            Else
                isKMU = False
            End If
        Else
            isKMU = False
        End If

    End Function

    ''' <summary>
    ''' True only for the "MC2", "TC2" and "KMU-" types, and only when the firmware falls into
    ''' either window. The first window is 3.70 up to 4.00, the second from 4.60 on. Each bound is
    ''' tested on the text of TDS.Firmware (compared as strings) or on FWVersion. And binds tighter
    ''' than Or.
    ''' </summary>
    Public Function isNetzMeldung() As Boolean
        'seit Version 3.7 der Firmware und nur bei MC2/TC2/KMU
        ' Mit V4.6 wurde die Funktion wieder aktiviert
        isNetzMeldung = (isMC2() Or isTC2() Or isKMU()) And
                        ((TDS.Firmware >= "V03.70" Or FWVersion >= 3.7) And
                         (TDS.Firmware < "V04.00" Or FWVersion < 4.0) Or
                         (TDS.Firmware >= "V04.60" Or FWVersion > 4.6))

    End Function

    ''' <summary>
    ''' Starts device type detection. bGeraetBestimmt is set to -1 first so that Newvalues waits for
    ''' the result. For the device source the "TYPBESTIMMEN" sequence is read; for a file source the
    ''' values are taken through SaveValues(21) and detection counts as done immediately.
    ''' </summary>
    Public Sub GeraeteTyp()

        Dim temp As Short  ' Gerätename zur weiteren Bestimmung

        Try
            bGeraetBestimmt = -1
            If IsQuelleTDS() Then
                ' Commandosequenz TYPBESTIMMEN ausführen
                TDSModul.CommandSet = "TYPBESTIMMEN"
                StartReadParameter(True)
            Else
                temp = 21
                Call SaveValues(temp)
                bGeraetBestimmt = 1
            End If
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as GeraeteTyp but runs the "TYP24_BESTIMMEN" sequence for the device source.
    ''' </summary>
    Public Sub GeraeteTyp_24()

        Dim temp As Short  ' Gerätename zur weiteren Bestimmung
        Try
            bGeraetBestimmt = -1
            If IsQuelleTDS() Then
                ' Commandosequenz TYP24_BESTIMMEN ausführen
                TDSModul.CommandSet = "TYP24_BESTIMMEN"
                StartReadParameter(True)
            Else
                temp = 21
                Call SaveValues(temp)
                bGeraetBestimmt = 1
            End If
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Turns a "MM/dd/yyyy" date into "dd.MM.yyyy" and returns other text unchanged. A date that
    ''' fails to parse is logged and Nothing is returned.
    ''' </summary>
    Private Function ConvertEnglishDatum(ByVal sDatum As String) As String
        Try
            If sDatum.Contains("/") Then
                Return DateTime.ParseExact(sDatum, "MM/dd/yyyy", CultureInfo.InvariantCulture).ToString("dd.MM.yyyy")
            Else
                Return sDatum
            End If
        Catch ex As Exception
            MyLogging.WriteLog(ex.Message, "INFO")
        End Try
    End Function

    ''' <summary>
    ''' Moves settings from an older installation into ProgramData. It runs only when the App Paths
    ''' registry entry gives an existing program directory and the ProgramData INI file has no
    ''' version. The INI file and parameter files are then copied from the program directory and its
    ''' virtual-store copy. Each source gets a .BAK copy, which marks it as migrated. Finally the
    ''' Parameter key is pointed at the new directory.
    ''' </summary>
    Private Sub DatenabgleichPrevInstallation()
        'Wurde in einer älteren Version schon ein Datenabgleich vorgenommen?
        'Nein : Datenabgleich vom Installationsverzeichnis in das ProgramData-Verzeichnis vornehmen

        Dim TDSModulPath As Object = RegistryUtils.GetRegValue(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\TDSModul.exe", "")
        ' Without the registry entry, no earlier installation is assumed and migration is skipped.
        If String.IsNullOrEmpty(CStr(TDSModulPath)) Then
            Exit Sub
        End If
        Dim PrgPath As String = Path.GetDirectoryName(TDSModulPath.ToString)
        Dim IniFilename As String = Path.Combine(PrgPath, "TDSModul.ini")
        Dim solutionPrgDir As String = PathUtils.GetProgramDataDir()
        Dim solutionIniFilename As String = Path.Combine(solutionPrgDir, "TDSModul.ini")

        If Directory.Exists(PrgPath) Then
            Dim iniVersion As String = IniFileUtils.ReadVersion("TDSModul.ini")
            ' An empty version marks the migration as not yet done, so it runs at most until the
            ' new INI file carries a version.
            If String.IsNullOrEmpty(iniVersion) Then
                'Der Datenabgleich wurde noch nicht gemacht
                MyLogging.WriteLog($"Start Datenablgeich von '{PrgPath.ToString}'", "INFO")
                Dim virtPath As String = ""
                ' Under Program Files, Windows file virtualization may have redirected earlier
                ' writes to the user's VirtualStore folder. Mid from position 4 drops the drive
                ' prefix, such as "C:\", to build that path.
                Dim isProgFiles As Boolean = PrgPath.ToLower.Contains(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86).ToLower)
                If isProgFiles Then
                    'Eventuell Antivirenprobleme durch "dirty COM objects": virtuellen Pfad auf versteckte Dateien mit berücksichtigen
                    'siehe: https://support.microsoft.com/de-de/help/2416341/unexpected-behavior-when-you-try-to-create-or-modify-files-or-folders
                    virtPath = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\Appdata\local\VirtualStore\" & Mid(PrgPath, 4)
                    MyLogging.WriteLog($"Virtueller Pfad: '{virtPath}'", "INFO")
                End If

                'Kopieren vom Installations- ins ProgramData-Verzeichnis
                Dim targParameterPath As String = Path.Combine(PathUtils.GetProgramDataDir(), "Parameter")
                For Each quellPath As String In {PrgPath, virtPath}
                    If Not String.IsNullOrEmpty(quellPath) Then
                        Dim sourceIniFilename As String = Path.Combine(quellPath, "TDSModul.ini")
                        Dim sourceIniFilenameBak As String = Path.Combine(quellPath, "TDSModul.ini.BAK")
                        ' A source is copied only once: the .BAK file created after a successful
                        ' copy blocks later runs.
                        If File.Exists(sourceIniFilename) And Not File.Exists(sourceIniFilenameBak) Then
                            Try
                                'TDSModul.ini aus Installationsverzeichnis in das ProgramData-Verzeichnis
                                '***********************************************************************
                                'Hinweis: sonstige Dateien sind in Setup in Programdata bereits abgelegt
                                '***********************************************************************

                                'Datei sichern
                                FileUtils.BackupFile(solutionIniFilename, Path.Combine(solutionPrgDir, "Backup"), True)

                                'Kopieren!
                                File.Copy(sourceIniFilename, solutionIniFilename, overwrite:=True)

                                'Alle Parameter-Dateien aus dem alten Parameter-Pfad in den Standardpfad kopieren
                                Dim oldPath As String = IniFileUtils.ReadConfigString(solutionIniFilename, "Verzeichnis", "Parameter", "", False)
                                If Not String.IsNullOrEmpty(oldPath) Then
                                    If Not Directory.Exists(oldPath) Then
                                        ' When the old parameter directory is gone, the same path
                                        ' inside VirtualStore is tried instead.
                                        oldPath = oldPath.ToLower.Replace(PrgPath.ToLower, virtPath.ToLower)
                                    End If
                                    If Directory.Exists(oldPath) Then
                                        FileUtils.CopyFiles(oldPath, targParameterPath, "*.*", SearchOption.AllDirectories, "", True)
                                    End If
                                End If

                                'Kopieren des Files als BAK-Kopie
                                File.Copy(sourceIniFilename, sourceIniFilenameBak, overwrite:=True)
                            Catch ex As Exception
                                MyLogging.WriteExceptionLog(ex)
                            End Try
                        End If
                    End If

                Next

                'In der neuen INI-Datei den Pfad für die Parameterdateien auf die neuen Gegebenheiten anpassen
                IniFileUtils.WriteConfigString(solutionIniFilename, "Verzeichnis", "Parameter", targParameterPath)

            End If
        End If

        ' As a last resort, an INI file in the working directory is copied when ProgramData still
        ' has none.
        If Not PathUtils.FileExist(solutionIniFilename) Then
            If File.Exists("TDSModul.ini") Then
                File.Copy("TDSModul.ini", solutionIniFilename)
            End If
        End If
    End Sub

End Module
