' Builds the in-memory catalogues other code uses to address the connected device. gDbInit fills
' TDS.DEL with one record per parameter key, choosing keys and attributes from device predicates
' such as isKMU() and from firmware checks on FWVersion and TDS.Firmware. gFillCommands fills
' CommandDesc with ordered request/answer steps and TDS.W2Command with one record per special
' command. Each public routine first sets its arrays to Nothing, so a second call rebuilds instead
' of appending, and the private helpers grow an array one slot per call, so array order equals
' call order.
Option Strict Off
Option Explicit On
Module modDb

    ''' <summary>
    ''' Each FillDBDEL call appends one record, so keys sit in TDS.DEL in the order written here.
    ''' Conditional blocks decide whether a key exists at all and, for a few keys such as abc, zbamm
    ''' and zcca to zcdb, which attributes it carries. The predicates and firmware values are read
    ''' while the routine runs, so the table matches their results at that moment; calling it again
    ''' after they change rebuilds it to match.
    ''' </summary>
    Public Sub gDbInit()
        ' Clearing the array makes the first FillDBDEL call start at index 0; without it a second
        ' run would append a second copy of every key after the first.
        TDS.DEL = Nothing

        '----- write database -----
        FillDBDEL("aba", "Hersteller", "3", "", "4", False, True, "V00.50", "")
        ' Argument order for every FillDBDEL call: key, description text, format code, access
        ' marker ("R", "W" or empty), contact tag, parameter-password flag, VALSARIX-password
        ' flag, firmware version tag, allowed-value string. All of them are stored verbatim;
        ' FillDBDEL neither checks nor interprets any of them.
        FillDBDEL("abb", "Gerätetyp", "10", "R", "", False, True, "V00.50", "")
        ' The same key abc is registered in both branches and only its format code differs, "20"
        ' when isKMU() is true and "6" otherwise, so exactly one abc record exists either way.
        If isKMU() Then
            FillDBDEL("abc", "Fabriknummer", "20", "", "4", False, True, "V00.50", "")
        Else
            FillDBDEL("abc", "Fabriknummer", "6", "", "4", False, True, "V00.50", "")
        End If
        ' Allowed-value strings take two shapes in this table: a range written low-high such as
        ' "0-9999", or a semicolon list such as "0;1" or the baud lists below. An empty string
        ' leaves the record with no stored restriction.
        FillDBDEL("abd", "Baujahr", "W4", "", "", False, True, "V00.50", "0-9999")
        FillDBDEL("abe", "Softwareversion", "6", "R", "", False, False, "V00.50", "")
        FillDBDEL("ada", "Messstelle", "20", "", "", True, False, "V00.50", "")
        ' Keys add, ade and zae are read back by name in the PASSWORT command sequence built in
        ' gFillCommands, with expected answers embedding <PAR_ADD>, <PAR_ADE> and <PAR_ZAE>;
        ' renaming one of these keys means changing those command texts too.
        FillDBDEL("add", "Zugangscode1 (DATEN)", "6", "W", "", True, False, "V00.50", "")
        FillDBDEL("ade", "Zugangscode2 (PARAM)", "6", "W", "", True, False, "V00.50", "")
        FillDBDEL("adf", "Status Eichebene (1: offen / 0: verschlossen)", "B", "R", "", False, False, "V00.50", "0;1")
        FillDBDEL("adg", "Status Revisionsebene (1=Daten, 3=Param, 7=VALSARIX)", "B", "R", "", False, False, "V00.50", "0-7")
        FillDBDEL("zaa", "Kundennummer RMA", "20", "", "", True, False, "V00.50", "")
        FillDBDEL("zab", "Kundennummer VVO / GWG", "33", "", "", True, False, "V00.50", "")
        FillDBDEL("zac", "Tarifnummer", "20", "", "", True, False, "V00.50", "")
        ' Measuring-point numbers take a per-channel contact tag, "KZCGA" for channel 1 through
        ' "KZCGD" for channel 4, while the customer and tariff numbers just above carry none.
        FillDBDEL("zada", "Messpunktnummer Kanal 1", "20", "", "KZCGA", True, False, "V00.50", "")
        FillDBDEL("zadb", "Messpunktnummer Kanal 2", "20", "", "KZCGB", True, False, "V00.50", "")
        FillDBDEL("zadc", "Messpunktnummer Kanal 3", "20", "", "KZCGC", True, False, "V00.50", "")
        FillDBDEL("zadd", "Messpunktnummer Kanal 4", "20", "", "KZCGD", True, False, "V00.50", "")
        ' The version tag moves from "V00.50" to later values here. Tags are zero-padded "Vnn.nn"
        ' strings, the same shape as the literals TDS.Firmware is compared against further down,
        ' so character order matches numeric order: "V00.55" sorts after "V00.50" because the
        ' first differing character is 5 against 0.
        FillDBDEL("zae", "Zugangscode 3 (RMA)", "6", "W", "", False, True, "V00.55", "")
        FillDBDEL("zaf", "Sprache des Menüs (0=D, 1=E, 2=F, 3=Sl)", "B", "", "", True, False, "V00.55", "0-3")
        FillDBDEL("zag", "Platinennummer", "16", "", "", False, True, "V00.55", "")

        ' The three zaha keys share format "1" but not their tags: zahac carries "V03.00" while
        ' its two neighbours carry "V01.40". The tag is stored per record, so keys grouped
        ' together need not share a firmware level.
        FillDBDEL("zahaa", "Adresse der Registrierinstanz", "1", "", "", True, False, "V01.40", "")
        FillDBDEL("zahab", "Adresse der Wieserinstanz", "1", "", "", True, False, "V01.40", "")
        FillDBDEL("zahac", "Adresse der Umwerterinstanz", "1", "", "", True, False, "V03.00", "")

        FillDBDEL("zahb", "DSfG Bus-Kennung", "12", "", "", True, False, "V01.40", "")
        FillDBDEL("zahc", "Passwortidentifikation", "16", "", "", True, False, "V01.40", "")
        FillDBDEL("zahd", "Hersteller-Kennung", "1", "", "", False, True, "V01.40", "")
        FillDBDEL("zahe", "CRC-Startwert", "4", "", "", True, False, "V01.40", "")
        FillDBDEL("zahf", "DSfG-Freigabe", "1", "", "", False, True, "V01.40", "")
        ' When isKMU() is false no zak record is created at all, so TDS.DEL simply holds no zak
        ' entry rather than one with an empty range.
        If isKMU() Then
            FillDBDEL("zak", "Kompatibilitätsmodus 0=AUS/KMU, 1=TC2, 2=VC3, def=0", "2", "", "", True, False, "V06.05", "0-2")
        End If

        ' The COM1 baud list offers ten values from 300 to 57600; the COM2 list at zbba leaves out
        ' 600 and 1200, and the IR list at zbca stops at 4800.
        FillDBDEL("zbaa", "Baudrate Schnittstelle (COM1)", "L", "", "", True, False, "V00.50", "300;600;1200;2400;4800;9600;14400;19200;38400;57600")
        FillDBDEL("zbab", "Protokoll COM1 (0=IECB, 1=IECF)", "B", "", "", True, False, "V00.50", "0;1")
        FillDBDEL("zbac", "Schnittstellentype (0=RS232, 1=Analog, 2=ISDN, 3=GSM, 4=GPRS, 5=Ethernet", "B", "", "", True, False, "V00.50", "0-5")
        FillDBDEL("zbad", "Übertragungsart", "B", "", "", True, False, "V00.50", "")
        FillDBDEL("zbaea", "Initialsierungs-String für Analog-Modem", "30", "", "", True, False, "V01.50", "")
        FillDBDEL("zbaeb", "Initialsierungs-String für ISDN-Modem", "30", "", "", True, False, "V01.50", "")
        FillDBDEL("zbaec", "Initialsierungs-String für GSM-Modem", "30", "", "", True, False, "V01.50", "")
        FillDBDEL("zbaed", "Initialsierungs-String für GPRS-Modem", "30", "", "", True, False, "V01.50", "")
        ' Or does not short-circuit, so all three predicates are called; the Ethernet string key
        ' is added when any of them returns true.
        If (isMC2() Or isTC2() Or isKMU()) Then
            FillDBDEL("zbaee", "Initialsierungs-String für Ethernet", "30", "", "", True, False, "V04.20", "")
        End If
        FillDBDEL("zbaf", "Tel. Nummer für Modembetrieb", "25", "", "", True, False, "V00.50", "")
        FillDBDEL("zbag", "GSM-Pin Nummer", "4", "", "", True, False, "V00.50", "")
        FillDBDEL("zbaha", "SMS Ziel-Telefonnummer", "20", "", "", True, False, "V02.04", "")
        FillDBDEL("zbahb", "Kopf-Textzeile der SMS", "40", "", "", True, False, "V02.04", "")
        FillDBDEL("zbahc", "Format der SMS", "8", "", "", True, False, "V02.04", "")
        FillDBDEL("zbai", "Protokollierung Modem Ein/Login", "B", "", "", True, False, "V00.50", "")
        FillDBDEL("zbaj", "Zeitfenster", "12", "", "", True, False, "V00.60", "")
        FillDBDEL("zbak", "ISDN MSN Nummer", "20", "", "", True, False, "V00.70", "")
        FillDBDEL("zbal", "Zyklisch Modem ein", "2", "", "", True, False, "V01.16", "0-59")
        FillDBDEL("zbama", "APN für Internetzugang", "30", "", "", True, False, "V01.50", "")
        FillDBDEL("zbamb", "Login-Athentifizierung (0=keine, 1=nötig)", "1", "", "", True, False, "V01.50", "")
        FillDBDEL("zbamc", "GPRS - Benutzer", "38", "", "", True, False, "V01.50", "")
        FillDBDEL("zbamd", "GPRS - Passwort", "16", "", "", True, False, "V01.50", "")
        FillDBDEL("zbame", "Ziel-IP/URL der Datenzentrale", "30", "", "", True, False, "V01.50", "")
        FillDBDEL("zbamf", "Ziel-Port der Datenzentrale", "W", "", "", True, False, "V01.50", "1-65535")
        FillDBDEL("zbamg", "Übertragunsperiode, 0=default=24 Stunden", "W", "", "", True, False, "V01.50", "0;3;4;5;6;10;12;15;20;30;60")
        FillDBDEL("zbamh", "Ü-Neue-Werte-Modus - selbständige Übertragung", "W", "", "", True, False, "V01.50", "0-14")
        FillDBDEL("zbami", "Zusätzliche Übertragungen", "14", "", "", True, False, "V01.50", "")
        FillDBDEL("zbamj", "Keep-Alive-Intervall in Min,  1..240,  0=AUS,  default = 16", "2", "", "", True, False, "V02.40", "0-240")
        ' Either source can pass the check, FWVersion as a number or TDS.Firmware as a string.
        ' Example: with TDS.Firmware "V02.70" the string test is true even while FWVersion is
        ' below 2.7, so zbamk and zbaml are both added; zbaml is registered with an empty format
        ' code.
        If FWVersion >= 2.7 OrElse TDS.Firmware >= "V02.70" Then
            FillDBDEL("zbamk", "Pull-Dauerverbindung, 0=AUS, 1..3=aktiv, def=0", "2", "", "", True, False, "V02.70", "0-6")
            FillDBDEL("zbaml", "Selektive Rufannahme Clip-Tel-Nr", "", "", "", True, False, "V02.70", "")
        End If
        ' zbamm is never added when isMCO() is true. A device where isTDS() holds and firmware
        ' reaches V03.45 gets it tagged "V03.45"; every other case, including a TDS below that
        ' level, falls to the second test and gets it tagged "V02.75" once firmware reaches
        ' V02.75. Trace: isTDS() true, TDS.Firmware "V03.00", FWVersion 3.0 fail the first test,
        ' pass the second, and register zbamm with "V02.75". The numeric side uses a strict
        ' greater-than, so at exactly 3.45 only the string test can succeed.
        If Not isMCO() Then
            If (isTDS() And (TDS.Firmware >= "V03.45" OrElse FWVersion > 3.45)) Then
                FillDBDEL("zbamm", "TCP-Listenport", "W", "", "", True, False, "V03.45", "1-65535")
            Else
                If TDS.Firmware >= "V02.75" OrElse FWVersion > 2.75 Then
                    FillDBDEL("zbamm", "TCP-Listenport", "W", "", "", True, False, "V02.75", "1-65535")
                End If
            End If
        End If
        ' Both NTP keys are added together for isKM2() or isKMU(), so zbana and zbane are either
        ' both present or both absent.
        If isKM2() OrElse isKMU() Then
            FillDBDEL("zbana", "IP des NTP-Zeitserver 1", "20", "", "", True, False, "V03.00", "")
            FillDBDEL("zbane", "IP des NTP-Zeitserver 2", "20", "", "", True, False, "V03.00", "")
        End If

        ' When isTDSMCO() is true these three keys are absent; zband restricts its value to 3
        ' through 60.
        If Not isTDSMCO() Then
            FillDBDEL("zbanb", "IP für IP-Check", "24", "", "", True, False, "V03.00", "")
            FillDBDEL("zband", "IP-Check-Intervall in min", "B", "", "", True, False, "V03.00", "3-60")
            FillDBDEL("zbaq", "Providerstring Mode,Format,Kennzahl def=leer=variabel", "12", "", "", True, False, "V03.00", "")
        End If

        'V02.70
        FillDBDEL("zbao", "Alarm-Modus, 0=Aus, 1=Ein, weitere Bits: 2,16,32", "2", "", "", True, False, "V02.70", "0-52")

        'KMU/MC2/TC2
        If isMC2() OrElse isTC2() OrElse isKMU() Then
            ' The network keys share format "15" apart from zbapd, which takes "2" with a 0-2
            ' range; zbape carries tag "V04.30" while the other four carry "V04.10".
            FillDBDEL("zbapa", "Eigene IP", "15", "", "", True, False, "V04.10", "")
            FillDBDEL("zbapb", "IP Gateway", "15", "", "", True, False, "V04.10", "")
            FillDBDEL("zbapc", "IP DNS-Server", "15", "", "", True, False, "V04.10", "")
            FillDBDEL("zbapd", "Eingehend zulassen", "2", "", "", True, False, "V04.10", "0-2")
            FillDBDEL("zbape", "Subnet Maske (leer = 255.255.255.0)", "15", "", "", True, False, "V04.30", "")
        End If
        ' zbara and zbarb appear only for isKMU() yet carry the base tag "V00.50", so their
        ' presence is decided by the device predicate, not by the stored version.
        If isKMU() Then
            FillDBDEL("zbara", "Radio-Access-Technology, G oder L, leer=Modem-Default", "3", "", "", True, False, "V00.50", "")
            FillDBDEL("zbarb", "MNO-Profil-Code-Nr, def=leer=Modem-Default", "3", "", "", True, False, "V00.50", "")
        End If

        FillDBDEL("zbba", "Baudrate Schnittstelle (COM2)", "L", "", "", True, False, "V00.50", "300;2400;4800;9600;14400;19200;38400;57600")
        If isMC2() OrElse isKMU() Then
            FillDBDEL("zbbb", "Protokoll COM2 (1=IEC/DSfG, 2=M-Bus)", "B", "", "", True, False, "V04.80", "0 -2")
        End If
        ' The RS485 and pass-through keys appear when any of isMC2(), isTC2(), isTDS() or isKMU()
        ' is true. zbbdc and zbbdd carry the "W" access marker, like the password keys add, ade
        ' and zae.
        If isMC2() OrElse isTC2() OrElse isTDS() OrElse isKMU() Then
            FillDBDEL("zbbc", "RS485", "1", "", "", True, False, "V03.40", "")
            FillDBDEL("zbbda", "Durchleitung", "1", "", "", True, False, "V03.40", "")
            FillDBDEL("zbbdb", "Modus Geräteschnittstelle", "B", "", "", True, False, "V03.40", "")
            FillDBDEL("zbbdc", "ext.Gerätepasswort (? = Joker)", "6", "W", "", True, False, "V03.40", "")
            FillDBDEL("zbbdd", "Ext.GeraeteAdr", "12", "W", "", True, False, "V03.40", "")
        End If
        If isMC2() OrElse isKMU() Then
            FillDBDEL("zbbea", "M-Bus GeraeteAdr", "12", "W", "", True, False, "V04.80", "0-250")
        End If
        ' The IR interface keys are left out when isKM2() is true; the same predicate later
        ' excludes the whole channel, output and counter section.
        If Not isKM2() Then
            FillDBDEL("zbca", "Baudrate Schnittstelle (IR)", "L", "", "", True, False, "V00.50", "300;600;1200;2400;4800")
            FillDBDEL("zbcb", "Protokoll IR (0=IECB, 1=IECF)", "B", "", "", True, False, "V00.50", "0;1")
        End If


        '----- Kanaelen -----
        FillDBDEL("zcaa", "Funktion Eingang Kanal 1", "B", "", "KZCGA", True, False, "V00.50", "0-4")
        ' Channel keys follow one pattern: the final letter a to d selects channel 1 to 4, and the
        ' contact tag goes with it, "KZCGA" to "KZCGD". The tag is stored per record, so a new
        ' channel key needs its own matching tag.
        FillDBDEL("zcab", "Funktion Eingang Kanal 2", "B", "", "KZCGB", True, False, "V00.50", "0-4")
        FillDBDEL("zcac", "Funktion Eingang Kanal 3", "B", "", "KZCGC", True, False, "V00.50", "0-4")
        FillDBDEL("zcad", "Funktion Eingang Kanal 4", "B", "", "KZCGD", True, False, "V00.50", "0-4")
        FillDBDEL("zcba", "Impulswert Eingang Kanal 1", "ZCB", "", "KZCGA", True, False, "V00.50", "")
        FillDBDEL("zcbb", "Impulswert Eingang Kanal 2", "ZCB", "", "KZCGB", True, False, "V00.50", "")
        FillDBDEL("zcbc", "Impulswert Eingang Kanal 3", "ZCB", "", "KZCGC", True, False, "V00.50", "")
        FillDBDEL("zcbd", "Impulswert Eingang Kanal 4", "ZCB", "", "KZCGD", True, False, "V00.50", "")
        ' Channels 1 and 2 get a 10 ms lower bound when isKMU() is true, or when isMC2() is true
        ' and firmware reaches V04.74 by string or 4.74 by number; every other device gets 20-250.
        ' Example: isMC2() with TDS.Firmware "V04.70" and FWVersion 4.7 fails both firmware tests
        ' and gets "20-250". Keys, tags and flags match in both branches; only the range string
        ' differs.
        If isKMU() OrElse (isMC2() And (TDS.Firmware >= "V04.74" OrElse FWVersion >= 4.74)) Then
            FillDBDEL("zcca", "Mindest-Pulsdauer Eingang Kanal 1 (ms)", "B", "", "KZCGA", True, False, "V00.50", "10-250")
            FillDBDEL("zccb", "Mindest-Pulsdauer Eingang Kanal 2 (ms)", "B", "", "KZCGB", True, False, "V00.50", "10-250")
            FillDBDEL("zcda", "Mindest-Pulspause Eingang Kanal 1 (ms)", "B", "", "KZCGA", True, False, "V00.50", "10-250")
            FillDBDEL("zcdb", "Mindest-Pulspause Eingang Kanal 2 (ms)", "B", "", "KZCGB", True, False, "V00.50", "10-250")
        Else
            FillDBDEL("zcca", "Mindest-Pulsdauer Eingang Kanal 1 (ms)", "B", "", "KZCGA", True, False, "V00.50", "20-250")
            FillDBDEL("zccb", "Mindest-Pulsdauer Eingang Kanal 2 (ms)", "B", "", "KZCGB", True, False, "V00.50", "20-250")
            FillDBDEL("zcda", "Mindest-Pulspause Eingang Kanal 1 (ms)", "B", "", "KZCGA", True, False, "V00.50", "20-250")
            FillDBDEL("zcdb", "Mindest-Pulspause Eingang Kanal 2 (ms)", "B", "", "KZCGB", True, False, "V00.50", "20-250")
        End If
        ' Channels 3 and 4 keep the 20-250 range on every device; the 10 ms lower bound above
        ' applies to channels 1 and 2 only.
        FillDBDEL("zccc", "Mindest-Pulsdauer Eingang Kanal 3 (ms)", "B", "", "KZCGC", True, False, "V00.50", "20-250")
        FillDBDEL("zccd", "Mindest-Pulsdauer Eingang Kanal 4 (ms)", "B", "", "KZCGD", True, False, "V00.50", "20-250")
        FillDBDEL("zcdc", "Mindest-Pulspause Eingang Kanal 3 (ms)", "B", "", "KZCGC", True, False, "V00.50", "20-250")
        FillDBDEL("zcdd", "Mindest-Pulspause Eingang Kanal 4 (ms)", "B", "", "KZCGD", True, False, "V00.50", "20-250")

        ' Everything up to the matching End If, including channel functions, outputs, measurement
        ' periods, counters and permitted load values, is skipped when isKM2() is true; KM2
        ' devices get their own zk block at the end of this routine instead.
        If Not isKM2() Then
            FillDBDEL("zcfa", "Energieart Eingang Kanal 1", "B", "", "KZCGA", True, False, "V00.50", "0-7")
            FillDBDEL("zcfb", "Energieart Eingang Kanal 2", "B", "", "KZCGB", True, False, "V00.50", "0-7")
            FillDBDEL("zcfc", "Energieart Eingang Kanal 3", "B", "", "KZCGC", True, False, "V00.50", "0-7")
            FillDBDEL("zcfd", "Energieart Eingang Kanal 4", "B", "", "KZCGD", True, False, "V00.50", "0-7")
            FillDBDEL("zcea", "Einheit Eingang Kanal 1", "B", "", "KZCGA", True, False, "V00.50", "0-8")
            FillDBDEL("zceb", "Einheit Eingang Kanal 2", "B", "", "KZCGB", True, False, "V00.50", "0-8")
            FillDBDEL("zcec", "Einheit Eingang Kanal 3", "B", "", "KZCGC", True, False, "V00.50", "0-8")
            FillDBDEL("zced", "Einheit Eingang Kanal 4", "B", "", "KZCGD", True, False, "V00.50", "0-8")
            ' The four calibration-status keys differ from their neighbours: contact tag "ES"
            ' instead of a channel tag, and both password flags False.
            FillDBDEL("zcga", "Status Eichpflicht Eingang Kanal 1", "B", "", "ES", False, False, "V00.50", "0-1")
            FillDBDEL("zcgb", "Status Eichpflicht Eingang Kanal 2", "B", "", "ES", False, False, "V00.50", "0-1")
            FillDBDEL("zcgc", "Status Eichpflicht Eingang Kanal 3", "B", "", "ES", False, False, "V00.50", "0-1")
            FillDBDEL("zcgd", "Status Eichpflicht Eingang Kanal 4", "B", "", "ES", False, False, "V00.50", "0-1")
            FillDBDEL("zcha", "Geber Timeout Eingang Kanal 1", "B", "", "KZCGA", True, False, "V00.50", "")
            FillDBDEL("zchb", "Geber Timeout Eingang Kanal 2", "B", "", "KZCGB", True, False, "V00.50", "")
            FillDBDEL("zchc", "Geber Timeout Eingang Kanal 3", "B", "", "KZCGC", True, False, "V00.50", "")
            FillDBDEL("zchd", "Geber Timeout Eingang Kanal 4", "B", "", "KZCGD", True, False, "V00.50", "")
            FillDBDEL("zcia", "Geber-ID Eingang Kanal 1", "22", "", "KZCGA", True, False, "V00.50", "")
            FillDBDEL("zcib", "Geber-ID Eingang Kanal 2", "22", "", "KZCGB", True, False, "V00.50", "")
            FillDBDEL("zcic", "Geber-ID Eingang Kanal 3", "22", "", "KZCGC", True, False, "V00.50", "")
            FillDBDEL("zcid", "Geber-ID Eingang Kanal 4", "22", "", "KZCGD", True, False, "V00.50", "")
            FillDBDEL("zcja", "Meldungsreaktion Eingang Kanal 1", "B", "", "KZCGA", True, False, "V00.50", "0-2")
            FillDBDEL("zcjb", "Meldungsreaktion Eingang Kanal 2", "B", "", "KZCGB", True, False, "V00.50", "0-2")
            FillDBDEL("zcjc", "Meldungsreaktion Eingang Kanal 3", "B", "", "KZCGC", True, False, "V00.50", "0-2")
            FillDBDEL("zcjd", "Meldungsreaktion Eingang Kanal 4", "B", "", "KZCGD", True, False, "V00.50", "0-2")
            ' zcka is the one key in this channel section that isTDSMCO() excludes; all its
            ' neighbours here are registered regardless of that predicate.
            If Not isTDSMCO() Then
                FillDBDEL("zcka", "NE12-Ansteuerung", "1", "", "", True, False, "V00.50", "")
            End If
            ' Suppressed-digit counts allow 0 through 3 and are tagged "V00.55", later than the
            ' base tag of the channel keys above.
            FillDBDEL("zcla", "Anzahl unterdrückter Ziffern des Zählerstands Eingang 1", "B", "", "KZCGA", True, False, "V00.55", "0-3")
            FillDBDEL("zclb", "Anzahl unterdrückter Ziffern des Zählerstands Eingang 2", "B", "", "KZCGB", True, False, "V00.55", "0-3")
            FillDBDEL("zclc", "Anzahl unterdrückter Ziffern des Zählerstands Eingang 3", "B", "", "KZCGC", True, False, "V00.55", "0-3")
            FillDBDEL("zcld", "Anzahl unterdrückter Ziffern des Zählerstands Eingang 4", "B", "", "KZCGD", True, False, "V00.55", "0-3")

            'KMU
            FillDBDEL("zcma", "Encodertyp/-Baudrate Eingang 1", "", "", "KZCGA", True, False, "V02.60", "")
            ' zcma and zcmb are registered with an empty format code and no allowed values, so
            ' their records carry only key, description, tag and flags.
            FillDBDEL("zcmb", "Encodertyp/-Baudrate Eingang 2", "", "", "KZCGB", True, False, "V02.60", "")
            ' zcnb exists only for isKMU(), tagged "V06.20"; it shares format "4" with the other
            ' CRC start value zahe.
            If isKMU() Then
                FillDBDEL("zcnb", "CRC-Startwert Brennwert-Tel.", "4", "", "", True, False, "V06.20", "")
            End If

            ' Output keys use the contact tag "X" for all four channels rather than a per-channel
            ' tag.
            FillDBDEL("zdaa", "Funktion Ausgang Kanal 1", "B", "", "X", True, False, "V00.50", "0-4")
            FillDBDEL("zdab", "Funktion Ausgang Kanal 2", "B", "", "X", True, False, "V00.50", "0-4")
            FillDBDEL("zdac", "Funktion Ausgang Kanal 3", "B", "", "X", True, False, "V00.50", "0-4")
            FillDBDEL("zdad", "Funktion Ausgang Kanal 4", "B", "", "X", True, False, "V00.50", "0-4")
            ' From zdba to zdjd the version tag is "V99.99", which sorts after every other tag in
            ' this table under the zero-padded string ordering.
            FillDBDEL("zdba", "Impulswert Ausgang Kanal 1", "ZCB", "", "X", True, False, "V99.99", "")
            FillDBDEL("zdbb", "Impulswert Ausgang Kanal 2", "ZCB", "", "X", True, False, "V99.99", "")
            FillDBDEL("zdbc", "Impulswert Ausgang Kanal 3", "ZCB", "", "X", True, False, "V99.99", "")
            FillDBDEL("zdbd", "Impulswert Ausgang Kanal 4", "ZCB", "", "X", True, False, "V99.99", "")
            FillDBDEL("zdca", "Pulsdauer Ausgang Kanal 1", "B", "", "X", True, False, "V99.99", "0-250")
            FillDBDEL("zdcb", "Pulsdauer Ausgang Kanal 2", "B", "", "X", True, False, "V99.99", "0-250")
            FillDBDEL("zdcc", "Pulsdauer Ausgang Kanal 3", "B", "", "X", True, False, "V99.99", "0-250")
            FillDBDEL("zdcd", "Pulsdauer Ausgang Kanal 4", "B", "", "X", True, False, "V99.99", "0-250")
            FillDBDEL("zdda", "Pulspause Ausgang Kanal 1", "B", "", "X", True, False, "V99.99", "0-250")
            FillDBDEL("zddb", "Pulspause Ausgang Kanal 2", "B", "", "X", True, False, "V99.99", "0-250")
            FillDBDEL("zddc", "Pulspause Ausgang Kanal 3", "B", "", "X", True, False, "V99.99", "0-250")
            FillDBDEL("zddd", "Pulspause Ausgang Kanal 4", "B", "", "X", True, False, "V99.99", "0-250")
            FillDBDEL("zdga", "Status Eichplicht Ausgang Kanal 1", "B", "", "X", True, False, "V99.99", "0-1")
            FillDBDEL("zdgb", "Status Eichplicht Ausgang Kanal 2", "B", "", "X", True, False, "V99.99", "0-1")
            FillDBDEL("zdgc", "Status Eichplicht Ausgang Kanal 3", "B", "", "X", True, False, "V99.99", "0-1")
            FillDBDEL("zdgd", "Status Eichplicht Ausgang Kanal 4", "B", "", "X", True, False, "V99.99", "0-1")
            FillDBDEL("zdja", "Meldungsdetails Ausgang Kanal 1", "B", "", "X", True, False, "V99.99", "0-2")
            FillDBDEL("zdjb", "Meldungsdetails Ausgang Kanal 2", "B", "", "X", True, False, "V99.99", "0-2")
            FillDBDEL("zdjc", "Meldungsdetails Ausgang Kanal 3", "B", "", "X", True, False, "V99.99", "0-2")
            FillDBDEL("zdjd", "Meldungsdetails Ausgang Kanal 4", "B", "", "X", True, False, "V99.99", "0-2")

            ' zdka has a 40-250 range, but zdkb and zdkc state their limits (1..100, 1..200) only
            ' in the description; their allowed-value strings are empty, so the records carry no
            ' bounds.
            FillDBDEL("zdka", "Basis der Ausgänge (ms)", "B", "", "", True, False, "V00.50", "40-250")
            FillDBDEL("zdkb", "Messperiode Pulsdauer in Basiszeit-Einheiten 1..100, def = 5", "B", "", "", True, False, "V00.50", "")
            FillDBDEL("zdkc", "MAX-Pulsdauer in Basiszeit-Einheiten 1..200, def = 20", "B", "", "", True, False, "V02.50", "")

            'Mess- / Erfassungsperiode
            FillDBDEL("zeaa", "Messperiode Leistung Kanal 1", "B", "", "KZCGA", True, False, "V00.50", "1;2;3;4;5;6;10;12;15;20;30;60;1440")
            ' zeab is left out when isTC2() is true, so TC2 has a measurement period for channel 1
            ' only; unlike zeaa it is registered with the parameter-password flag False.
            If Not isTC2() Then
                FillDBDEL("zeab", "Messperiode Leistung Kanal 2", "B", "", "KZCGB", False, False, "V00.50", "1;2;3;4;5;6;10;12;15;20;30;60;1440")
            End If
            ' Period entries for channels 3 and 4 exist only when isTDSMCO() is true, matching the
            ' four-channel counters below; other devices get at most channels 1 and 2.
            If isTDSMCO() Then
                FillDBDEL("zeac", "Messperiode Leistung Kanal 3", "B", "", "KZCGC", True, False, "V00.50", "1;2;3;4;5;6;10;12;15;20;30;60;1440")
                FillDBDEL("zead", "Messperiode Leistung Kanal 4", "B", "", "KZCGD", True, False, "V00.50", "1;2;3;4;5;6;10;12;15;20;30;60;1440")
            End If
            ' Load-profile period lists stop at 60 and leave out 1440. zebb's list also starts
            ' with 0, so 0 is allowed for channel 2 but not channel 1. All zeb keys have both
            ' password flags False.
            FillDBDEL("zeba", "Messperiode Lastprofil Kanal 1", "B", "", "KZCGA", False, False, "V00.50", "1;2;3;4;5;6;10;12;15;20;30;60")
            FillDBDEL("zebb", "Messperiode Lastprofil Kanal 2", "B", "", "KZCGB", False, False, "V00.50", "0;1;2;3;4;5;6;10;12;15;20;30;60")
            If isTDSMCO() Then
                FillDBDEL("zebc", "Messperiode Lastprofil Kanal 3", "B", "", "KZCGC", False, False, "V00.50", "1;2;3;4;5;6;10;12;15;20;30;60")
                FillDBDEL("zebd", "Messperiode Lastprofil Kanal 4", "B", "", "KZCGD", False, False, "V00.50", "1;2;3;4;5;6;10;12;15;20;30;60")
            End If
            ' Output periods 1 to 3 are registered for every device that reaches this block; the
            ' fourth only when isTDSMCO() is true.
            FillDBDEL("zeca", "Messperiode Ausgang Kanal 1", "B", "", "X", True, False, "V00.50", "1;2;3;4;5;6;10;12;15;20;30;60;1440")
            FillDBDEL("zecb", "Messperiode Ausgang Kanal 2", "B", "", "X", True, False, "V00.50", "1;2;3;4;5;6;10;12;15;20;30;60;1440")
            FillDBDEL("zecc", "Messperiode Ausgang Kanal 3", "B", "", "X", True, False, "V00.50", "1;2;3;4;5;6;10;12;15;20;30;60;1440")
            If isTDSMCO() Then
                FillDBDEL("zecd", "Messperiode Ausgang Kanal 4", "B", "", "X", True, False, "V00.50", "1;2;3;4;5;6;10;12;15;20;30;60;1440")
            End If
            ' Encoder periods take format "W" and the four-value list 60;300;900;3600; TC2 gets
            ' none, since the Else branch is empty.
            If Not isTC2() Then
                FillDBDEL("zeda", "Erfassungsperiode Encoder Kanal 1", "W", "", "KZCGA", True, False, "V02.02", "60;300;900;3600")
                FillDBDEL("zedb", "Erfassungsperiode Encoder Kanal 2", "W", "", "KZCGB", True, False, "V02.02", "60;300;900;3600")
            Else
            End If
            ' zfaa and zfab exist on every device reaching this block, but their descriptions
            ' depend on isTDSMCO(): four channel counters there, two named inputs otherwise. zfac
            ' and zfad are registered only in the four-channel case.
            If isTDSMCO() Then
                FillDBDEL("zfaa", "Zählerstand Kanal 1", "L+.", "", "KZCGA", True, False, "V00.50", "")
                FillDBDEL("zfab", "Zählerstand Kanal 2", "L+.", "", "KZCGB", True, False, "V00.50", "")
                FillDBDEL("zfac", "Zählerstand Kanal 3", "L+.", "", "KZCGC", True, False, "V00.50", "")
                FillDBDEL("zfad", "Zählerstand Kanal 4", "L+.", "", "KZCGD", True, False, "V00.50", "")
            Else
                FillDBDEL("zfaa", "Zählerstand Eingang 1 = Vo", "L+.", "", "KZCGA", True, False, "V00.50", "")
                FillDBDEL("zfab", "Zählerstand Eingang 2 = Vrefo", "L+.", "", "KZCGB", True, False, "V00.50", "")
            End If
            ' TC2 and KMU add archive counters zfba to zfbd; KMU then adds zfbe to zfbg tagged
            ' "V07.00". These reuse KZCGA to KZCGC as contact tags, so one tag can belong to
            ' several counters.
            If isTC2() Or isKMU() Then
                'TC2 / KMU
                FillDBDEL("zfba", "Zählerstand Archivkanal 1 = Vn", "L+.", "", "KZCGA", True, False, "V00.50", "")
                FillDBDEL("zfbb", "Zählerstand Archivkanal 2 = Vb", "L+.", "", "KZCGB", True, False, "V00.50", "")
                FillDBDEL("zfbc", "Zählerstand Archivkanal 3 = Vn-Stör", "L+.", "", "KZCGC", True, False, "V00.50", "")
                FillDBDEL("zfbd", "Zählerstand Archivkanal 4 = Vb-Stör", "L+.", "", "KZCGD", True, False, "V00.50", "")
            End If
            If isKMU() Then
                FillDBDEL("zfbe", "Zählerstand Archivkanal E", "L+.", "", "KZCGA", True, False, "V07.00", "")
                FillDBDEL("zfbf", "Zählerstand Archivkanal E-Stör", "L+.", "", "KZCGB", True, False, "V07.00", "")
                FillDBDEL("zfbg", "Zählerstand Archivkanal Vref", "L+.", "", "KZCGC", True, False, "V07.00", "")
            End If
            ' Pressure and temperature readings zfca and zfcb carry the "R" marker and are absent
            ' when isTDSMCO() is true; zfcc additionally needs isTC2() or isKMU().
            If Not isTDSMCO() Then
                FillDBDEL("zfca", "Betriebsdruck in bar", "B", "R", "", True, False, "V00.50", "")
                FillDBDEL("zfcb", "Betriebstemperatur in °C", "B", "R", "", True, False, "V00.50", "")
                If (isTC2() Or isKMU()) Then
                    FillDBDEL("zfcc", "Z-Zahl", "B", "R", "", True, False, "V00.50", "")
                End If
            End If

            ' Permitted load values take format "L" with no stored range; channels 3 and 4 follow
            ' the same isTDSMCO() rule as the periods and counters.
            FillDBDEL("zgaa", "zulässiger Leistungswert Kanal 1", "L", "", "KZCGA", True, False, "V00.50", "")
            FillDBDEL("zgab", "zulässiger Leistungswert Kanal 2", "L", "", "KZCGB", True, False, "V00.50", "")
            If isTDSMCO() Then
                FillDBDEL("zgac", "zulässiger Leistungswert Kanal 3", "L", "", "KZCGC", True, False, "V00.50", "")
                FillDBDEL("zgad", "zulässiger Leistungswert Kanal 4", "L", "", "KZCGD", True, False, "V00.50", "")
            End If
        End If


        '----- Zeitdaten, Service -----
        FillDBDEL("zhaa", "Datum, Uhrzeit, Offset in UTC", "15", "R", "EI", False, False, "V00.50", "")
        ' The time and service keys from here on lie outside the KM2 exclusion, so they are
        ' registered for KM2 devices too.
        FillDBDEL("zhba", "Datum letzte Eichung (ES-ZU) in UTC", "15", "R", "", False, False, "V00.50", "")
        FillDBDEL("zhbb", "Letzter Batteriewechsel in UTC", "15", "R", "", False, False, "V00.50", "")
        FillDBDEL("zhbc", "Datum der letzten Parametrierung in UTC", "15", "R", "", False, False, "V00.53", "")
        ' zhca allows 0 through 24. zhcb's allowed-value string contains two hyphens, the first
        ' being a minus sign for its negative lower bound.
        FillDBDEL("zhca", "Tageswechselstunde", "B", "", "", True, False, "V00.50", "0-24")
        FillDBDEL("zhcb", "RTC Trimming-Wert", "B", "", "", True, False, "V00.53", "-45-210")
        FillDBDEL("zhcc", "Trimm-Automatik", "1", "", "", True, False, "V01.40", "")
        FillDBDEL("zhda", "Zeitzonen Modus (0=aus, 1=aktiviert)", "B", "", "", True, False, "V00.50", "0-2")
        ' zhdb's format "B±" is the only format code in this table carrying a sign marker.
        FillDBDEL("zhdb", "Offset der Zeitzone 1", "B±", "", "", True, False, "V00.50", "")
        FillDBDEL("zhdd", "Ortszeit des 1. Umschaltzeitpunkts und neuer Offset", "15", "", "", True, False, "V00.50", "")
        FillDBDEL("zhde", "Ortszeit des 2. Umschaltzeitpunkts und neuer Offset", "15", "", "", True, False, "V00.50", "")
        FillDBDEL("zhea", "Zeitzonenbezeichnung für Offset = ±0h", "4", "", "", True, False, "V00.50", "")
        FillDBDEL("zheb", "Zeitzonenbezeichnung für Offset = +1h", "4", "", "", True, False, "V00.50", "")
        FillDBDEL("zhec", "Zeitzonenbezeichnung für Offset = +2h", "4", "", "", True, False, "V00.50", "")

        ' Powerbank
        If isTDSMCO() Then
            ' The supply-mode key exists only when isTDSMCO() is true; the battery keys after it
            ' are registered for every device.
            FillDBDEL("zia", "Versorgungsmodus (0=normal, 1=ext. Batt)", "B", "", "", True, False, "V00.63", "")
        End If
        FillDBDEL("zib", "Batteriekapazität (100%-Angabe) in mAh", "W", "", "", True, False, "V00.63", "")
        ' zic has an empty format code but a 1-100 range, the reverse of neighbours such as zib
        ' that have a format and no range.
        FillDBDEL("zic", "Batteriekapazität beim letzten Wechsel in %", "", "", "", True, False, "V00.70", "1-100")
        FillDBDEL("zid", "Batterie-Sollverbrauch pro Tag in mAmin", "W", "", "", True, False, "V00.70", "")

        FillDBDEL("zie", "Ruhestromaufnahme in µA in der Ruhephase (unabh. Netz)", "B", "", "", True, False, "V00.70", "")
        FillDBDEL("zif", "Arbeitsstromaufnahme in µA in der Ruhephase (ohne Netz)", "B", "", "", True, False, "V00.70", "")
        FillDBDEL("zig", "Pflegestromaufnahme in mA bei Batt.pflege (unabh. Netz)", "B", "", "", True, False, "V00.70", "")
        FillDBDEL("zih", "Bedienstromaufnahme in mA in der Bedienphase (ohne Netz)", "B", "", "", True, False, "V00.70", "")
        ' The output current key is dropped for KM2 along with the output keys themselves; the
        ' Else branch adds nothing.
        If Not isKM2() Then
            FillDBDEL("zii", "Ausgangsstromaufnahme in 0,1 mA pro Ausgang (ohne Netz)", "B", "", "", True, False, "V00.70", "")
        Else
        End If


        ' Parsed as device test And (window Or newer), because And binds tighter than Or: zil
        ' appears for isMC2(), isTC2() or isKMU() when firmware lies from V03.70 up to below
        ' V04.00, or from V04.60 on. Each bound passes if either TDS.Firmware or FWVersion meets
        ' it. Trace: "V04.20" with 4.2 meets the lower bound, fails the upper one both ways and
        ' fails the newer test, so no zil; "V03.80" with 3.8 adds it.
        If (isMC2() OrElse isTC2() OrElse isKMU()) And ((TDS.Firmware >= "V03.70" OrElse FWVersion >= 3.7) And (TDS.Firmware < "V04.00" OrElse FWVersion < 4) Or (TDS.Firmware >= "V04.60" OrElse FWVersion > 4.6)) Then
            FillDBDEL("zil", "Meldung Ausfall ext. Spannung nach", "3", "", "", True, False, "V04.60", "")
        End If

        ' The outer test admits TC2, MC2 and KMU; inner tests only narrow it, so every key up to
        ' the matching End If needs at least one of those three predicates to be true.
        If isTC2() OrElse isMC2() OrElse isKMU() Then
            FillDBDEL("zij", "Encoderstromaufnahme in mA bei Einlesung (ohne Netz)", "B", "", "", True, False, "V02.31", "")
            If isTC2() OrElse isKMU() Then
                FillDBDEL("zjaa", "K-Zahl, default=1", "F.", "", "", True, False, "V02.40", "")
            End If

            ' Inside the outer block the isMCO() test adds zjab only when isMCO() holds together
            ' with one of the outer three predicates. zjab has format "L", no allowed values, and
            ' only the VALSARIX flag set.
            If isKMU() OrElse isMC2() OrElse isMCO() Then
                FillDBDEL("zjab", "Konfiguration P/T-Messung, 0=keine,1=P,2=T,3=PT,4=1K", "L", "", "", False, True, "V02.40", "")
            End If

            ' K-calculation mode and norm conditions appear only for isKMU(); zjad and zjae carry
            ' the later tag "V07.00".
            If isKMU() Then
                FillDBDEL("zjac", "K-Berechn., 1=Gerg-Allg, 2=Gerg-KGV-LG, 3=Gerg-KGV-HG, 4=AGA8, 5=TRG15, def=1", "B", "", "", True, False, "V06.02", "0-5")
                FillDBDEL("zjad", "Pn-Normdruck, def =1.01325 bar", "F.", "", "", True, False, "V07.00", "")
                FillDBDEL("zjae", "Tn-Normtemp, def= 273.15 K", "F.", "", "", True, False, "V07.00", "")
            End If

            ' zjba is registered for all three device types, while the sensor ID, limits, offset
            ' and scale below need isMC2() or isKMU(), so TC2 gets only the substitute pressure
            ' value.
            FillDBDEL("zjba", "P-Wert, Ersatz für Betriebsdruck in bar, def=0.022", "F.", "", "", True, False, "V02.40", "")
            If isMC2() OrElse isKMU() Then
                FillDBDEL("zjbb", "Drucksensor-ID", "8", "", "", True, False, "V02.40", "")
                FillDBDEL("zjbc", "Obere Druck-Zulässigkeitsgrenze in bar, default=6.0 bar", "F.", "", "", True, False, "V02.40", "")
                FillDBDEL("zjbd", "Untere Druck-Zulässigkeitsgrenze in bar, default=0.85 bar", "F.", "", "", True, False, "V02.40", "")
                ' Calibration offset and scale carry the "ES" tag and the VALSARIX password flag
                ' instead of the parameter password.
                FillDBDEL("zjbe", "Kalibrier-Offset Druckmessung, default = 0.0 bar", "F.", "", "ES", False, True, "V02.40", "")
                FillDBDEL("zjbf", "Skalierfaktor Druckmessung(UDS/UBR) def = 50.0", "F.", "", "ES", False, True, "V02.40", "")
            Else
            End If

            ' K-Faktor Punkte KMU
            If isKMU() Then
                ' Sixteen sensor coefficients form a 4 by 4 grid whose suffix letters run row by
                ' row: B00-B03 are a-d, B10-B13 e-h, B20-B23 i-l, B30-B33 m-p. Each is tagged "ES"
                ' with only the VALSARIX flag set, like the calibration offsets.
                FillDBDEL("zjbga", "Sensorkennwert B00", "F.", "", "ES", False, True, "V06.02", "")
                FillDBDEL("zjbgb", "Sensorkennwert B01", "F.", "", "ES", False, True, "V06.02", "")
                FillDBDEL("zjbgc", "Sensorkennwert B02", "F.", "", "ES", False, True, "V06.02", "")
                FillDBDEL("zjbgd", "Sensorkennwert B03", "F.", "", "ES", False, True, "V06.02", "")

                FillDBDEL("zjbge", "Sensorkennwert B10", "F.", "", "ES", False, True, "V06.02", "")
                FillDBDEL("zjbgf", "Sensorkennwert B11", "F.", "", "ES", False, True, "V06.02", "")
                FillDBDEL("zjbgg", "Sensorkennwert B12", "F.", "", "ES", False, True, "V06.02", "")
                FillDBDEL("zjbgh", "Sensorkennwert B13", "F.", "", "ES", False, True, "V06.02", "")

                FillDBDEL("zjbgi", "Sensorkennwert B20", "F.", "", "ES", False, True, "V06.02", "")
                FillDBDEL("zjbgj", "Sensorkennwert B21", "F.", "", "ES", False, True, "V06.02", "")
                FillDBDEL("zjbgk", "Sensorkennwert B22", "F.", "", "ES", False, True, "V06.02", "")
                FillDBDEL("zjbgl", "Sensorkennwert B23", "F.", "", "ES", False, True, "V06.02", "")

                FillDBDEL("zjbgm", "Sensorkennwert B30", "F.", "", "ES", False, True, "V06.02", "")
                FillDBDEL("zjbgn", "Sensorkennwert B31", "F.", "", "ES", False, True, "V06.02", "")
                FillDBDEL("zjbgo", "Sensorkennwert B32", "F.", "", "ES", False, True, "V06.02", "")
                FillDBDEL("zjbgp", "Sensorkennwert B33", "F.", "", "ES", False, True, "V06.02", "")
            End If

            'Temperatur
            FillDBDEL("zjca", "T-Wert, Ersatz für Betriebstemperatur in °C", "F.", "", "", True, False, "V02.40", "")
            ' Temperature keys zjca to zjcd are registered for all three device types of this
            ' block, unlike pressure, whose sensor ID and limits need isMC2() or isKMU().
            FillDBDEL("zjcb", "T-Sensor-ID", "8", "", "", True, False, "V02.40", "")
            FillDBDEL("zjcc", "Obere Temperatur-Zulässigkeitsgrenze in °C, default=+60°C", "F.", "", "", True, False, "V02.40", "")
            FillDBDEL("zjcd", "Untere Temperatur-Zulässigkeitsgrenze in °C, default=-10°C", "F.", "", "", True, False, "V02.40", "")
            ' Temperature calibration follows the same rule as pressure: "ES" tag and VALSARIX
            ' flag.
            FillDBDEL("zjce", "Kalibrier-Offset Temperatur, default = 0", "F.", "", "ES", False, True, "V02.40", "")
        End If

        'K-Faktor KMU
        If isKMU() Then
            ' zjda and zjcf are KMU-only and tagged "ES" with the VALSARIX flag. zjcf belongs to
            ' the zjc key range but is registered here, so the zjc keys are not contiguous in
            ' TDS.DEL.
            FillDBDEL("zjda", "Ho.n Ersatz/Festwert für Brennwert kWh/m3n, def=11.0", "F.", "", "ES", False, True, "V06.02", "")
            FillDBDEL("zjcf", "Kalibrierfaktor Temperaturmessung, def = 1.0", "F.", "", "ES", False, True, "V06.02", "")

            'K-Faktor Brennwert
            FillDBDEL("zjha", "Brennwert Ho.n in kWh/m3n, def=11.072", "F.", "", "", True, False, "V06.02", "")
            FillDBDEL("zjhb", "Normdichte Rho.n in kg/m3n, def=0.7318", "F.", "", "", True, False, "V06.02", "")

            FillDBDEL("zjhc", "CO2-Anteil in Mol-%, def=0.11", "F.", "", "", True, False, "V06.02", "")
            FillDBDEL("zjhd", "H2-Anteil in Mol-%, def=0.0", "F.", "", "", True, False, "V06.02", "")
        End If

        If isKMU() Then
            ' The default mole fractions written in these descriptions add up to 100.00: 86.25 +
            ' 0.93 + 1.91 + 8.56 + 1.89 + 0.39 + 0.05 + 0.02, all others 0.0. The defaults exist
            ' only as text; the allowed-value strings are empty, so no bound or sum is stored.
            FillDBDEL("zjia", "Anteil Methane in Mol-%, def=86.25", "F.", "", "", True, False, "V06.02", "")
            FillDBDEL("zjib", "Anteil Nitrogen in Mol-%, def=0.93", "F.", "", "", True, False, "V06.02", "")
            FillDBDEL("zjic", "Anteil CO2 in Mol-%, def=1.91", "F.", "", "", True, False, "V06.02", "")
            FillDBDEL("zjid", "Anteil Ethane in Mol-%, def=8.56", "F.", "", "", True, False, "V06.02", "")
            FillDBDEL("zjie", "Anteil Propane in Mol-%, def=1.89", "F.", "", "", True, False, "V06.02", "")
            FillDBDEL("zjif", "Anteil Water in Mol-%, def=0.0", "F.", "", "", True, False, "V06.02", "")
            FillDBDEL("zjig", "Anteil Hydrogensulfide in Mol-%, def=0.0", "F.", "", "", True, False, "V06.02", "")
            FillDBDEL("zjih", "Anteil Hydrogen in Mol-%, def=0.0", "F.", "", "", True, False, "V06.02", "")
            FillDBDEL("zjii", "Anteil CO in Mol-%, def=0.0", "F.", "", "", True, False, "V06.02", "")
            FillDBDEL("zjij", "Anteil Oxygen in Mol-%, def=0.0", "F.", "", "", True, False, "V06.02", "")
            FillDBDEL("zjik", "Anteil iso-Butane in Mol-%, def=0.0", "F.", "", "", True, False, "V06.02", "")
            FillDBDEL("zjil", "Anteil n-Butane in Mol-%, def=0.39", "F.", "", "", True, False, "V06.02", "")
            FillDBDEL("zjim", "Anteil iso-Pentane in Mol-%, def=0.0", "F.", "", "", True, False, "V06.02", "")
            FillDBDEL("zjin", "Anteil n- Pentane in Mol-%, def=0.05", "F.", "", "", True, False, "V06.02", "")
            FillDBDEL("zjio", "Anteil n- Hexane in Mol-%, def=0.02", "F.", "", "", True, False, "V06.02", "")
            FillDBDEL("zjip", "Anteil n- Heptane in Mol-%, def=0.0", "F.", "", "", True, False, "V06.02", "")
            FillDBDEL("zjiq", "Anteil n- Oktane in Mol-%, def=0.0", "F.", "", "", True, False, "V06.02", "")
            FillDBDEL("zjir", "Anteil n- Nonane in Mol-%, def=0.0", "F.", "", "", True, False, "V06.02", "")
            FillDBDEL("zjis", "Anteil n-Decane in Mol-%, def=0.0", "F.", "", "", True, False, "V06.02", "")
            FillDBDEL("zjit", "Anteil Helium in Mol-%, def=0.0", "F.", "", "", True, False, "V06.02", "")
            FillDBDEL("zjiu", "Anteil Argon in Mol-%, def=0.0", "F.", "", "", True, False, "V06.02", "")

            ' Within the gas-composition group zjiv alone carries "ES" with the VALSARIX flag, and
            ' it has its own tag "V07.10".
            FillDBDEL("zjiv", "AGA8-Bereichserweiterung, 0=Norm, 1=Freigabe, def = 0", "1", "", "ES", False, True, "V07.10", "")

        End If

        '----- Schnittstellen und Eingaenge beim KM2 -----
        If isKM2() Then
            ' Only isKM2() reaches these zk keys, which take the place of the channel section
            ' skipped earlier; devices G1 and G2 pair as a and b throughout, including the two
            ' "W"-marked passwords zkca and zkcb.
            FillDBDEL("zkaa", "Gerätetyp G1", "B", "", "", True, False, "V00.50", "0-2")
            FillDBDEL("zkab", "Gerätetyp G2", "B", "", "", True, False, "V00.50", "0-2")
            ' zkba carries the tag "V00.00" while zkbb carries "V00.50"; both baud lists hold the
            ' same nine values from 300 to 38400.
            FillDBDEL("zkba", "Baudrate Gerät 1", "L", "", "", True, False, "V00.00", "300;600;1200;2400;4800;9600;14400;19200;38400")
            FillDBDEL("zkbb", "Baudrate Gerät 2", "L", "", "", True, False, "V00.50", "300;600;1200;2400;4800;9600;14400;19200;38400")
            FillDBDEL("zkca", "IEC-Passwort G1", "6", "W", "", True, False, "V00.50", "")
            FillDBDEL("zkcb", "IEC-Passwort G2", "6", "W", "", True, False, "V00.50", "")
            FillDBDEL("zkda", "Archivierungsperiode KM2 für G1", "B", "", "", True, False, "V00.50", "0-60")
            FillDBDEL("zkdb", "Archivierungsperiode KM2 für G2", "B", "", "", True, False, "V00.50", "0-60")
            FillDBDEL("zkea", "Erfassungstakt KM2 für G1", "B", "", "", True, False, "V00.50", "0-60")
            FillDBDEL("zkeb", "Erfassungstakt KM2 für G2", "B", "", "", True, False, "V00.50", "0-60")
            FillDBDEL("zkfa", "Modus Schnittstelle G1", "B", "", "", True, False, "V01.18", "")
            FillDBDEL("zkfb", "Modus Schnittstelle G2", "B", "", "", True, False, "V01.18", "")
        Else
        End If
    End Sub

    ''' <summary>
    ''' Each CommandDesc entry is one step of a named sequence. FillDBCommand cuts the last three
    ''' characters off the name, so "READALLCOMMANDS_01", "_02" and "_05" all become steps of
    ''' "READALLCOMMANDS", in the order they are added. The numeric suffixes are never stored, so
    ''' gaps or repeats in them change nothing; only the position of the call fixes the step order.
    ''' </summary>
    Public Sub gFillCommands()

        ' Both arrays are cleared so the helpers start at index 0. TDS.DEL is not touched, so this
        ' routine and gDbInit fill separate arrays and neither depends on the other having run.
        CommandDesc = Nothing
        TDS.W2Command = Nothing

        '//WECKEN (Einheitenabfrage)
        FillDBCommand("READALLCOMMANDS_01", "IECWECKEN", 0, "IECWECKEN")
        ' The fifth argument sets the repeat count: this step gets 6, the abc reads in
        ' WRITECOMMANDS, WRITEDATETIME, GeberWechsel1 and GeberEnde1 get 50, and steps without it
        ' get TDSModul.Anfragewiederholungen. Tokens such as <PASSPAR>, <STRING> or <BCC> are
        ' stored unexpanded for the code that sends and matches the texts.
        FillDBCommand("READALLCOMMANDS_02", "/?<PASSPAR>23!<13><10>", 2000, "/<STRING><13><10>", 6)

        '//Standard-Steuerzeichen (Baudrate wechseln) und Lesekopf-Parameter lesen
        FillDBCommand("READALLCOMMANDS_05", "/?<PASSPAR>21!<13><10>", 2000, "/<STRING><03><BCC>")

        'Batterie abbrechen/Lesen der Steuerzeichen und Parameter fürs Batte-Lesen
        '// WECKEN (Einheitenabfrage)
        FillDBCommand("READALLCOMMANDS_BATT_01", "IECWECKEN", 0, "IECWECKEN")
        ' Cutting "_02" gives the separate name "READALLCOMMANDS_BATT"; it shares its first two
        ' request texts with "READALLCOMMANDS" but keeps the module-default repeat count instead
        ' of 6.
        FillDBCommand("READALLCOMMANDS_BATT_02", "/?<PASSPAR>23!<13><10>", 2000, "/<STRING><13><10>")
        'Security-ID-Number lesen
        FillDBCommand("READALLCOMMANDS_BATT_03", "/?<PASSPAR>22!<13><10>", 2000, "/VALSARIX<STRING><13><10>")
        'Batt.pflege Starten
        FillDBCommand("READALLCOMMANDS_BATT_04", "<01>R3<02>2(19)<03><BCC>", 500, "")
        'Lesekopf-Parameter lesen (stellt 300 Baud ein)
        FillDBCommand("READALLCOMMANDS_BATT_05", "/?<PASSPAR>21!<13><10>", 4000, "/<STRING><03><BCC>")


        'Passwort eingeben
        '// WECKEN
        FillDBCommand("PASSWORT_01", "IECWECKEN", 0, "IECWECKEN")
        '// Kennung Lesekopf und Baudrate wechseln (2400)
        FillDBCommand("PASSWORT_02", "/?<PASSPAR>23!<13><10>", 1000, "/<STRING><13><10>")
        '// PASSWORT ADD eingeben
        FillDBCommand("PASSWORT_03", "<01>R1<02>add(01)<03><BCC>", 1000, "<02>add(<PAR_ADD>)<03><BCC>")
        '// PASSWORT ADE eingeben
        FillDBCommand("PASSWORT_04", "<01>R1<02>ade(01)<03><BCC>", 1000, "<02>ade(<PAR_ADE>)<03><BCC>")
        '// PASSWORT ZAE (RMA) eingeben
        FillDBCommand("PASSWORT_05", "<01>R1<02>zae(01)<03><BCC>", 1000, "<02>zae(<PAR_ZAE>)<03><BCC>")


        ' READ DATE TIME
        '// WECKEN
        FillDBCommand("READDATETIME_01", "IECWECKEN", 0, "IECWECKEN")
        '// Kennung Lesekopf und Baudrate wechseln (2400)
        FillDBCommand("READDATETIME_02", "/?<PASSPAR>23!<13><10>", 2000, "/<STRING><13><10>")
        '// Steuerzeichen und Parameter lesen
        FillDBCommand("READDATETIME_03", "/?<PASSPAR>21!<13><10>", 4000, "/<STRING><03><BCC>")
        '// NETZSTROM ABSCHALTEN/ SECURITY-ID-NUMBER lesen
        FillDBCommand("READDATETIME_04", "/?<PASSPAR>22!<13><10>", 2000, "/<STRING><13><10>")
        '// DATUM/ZEIT lesen
        FillDBCommand("READDATETIME_05", "<01>R1<02>zhaa(01)<03><BCC>", 1000, "<02>zhaa(<PAR_ZHAA>)<03><BCC>")

        'SONDERCOMMAND
        '// WECKEN (Einheitenabfrage)
        FillDBCommand("SONDERCOMMAND_01", "IECWECKEN", 0, "IECWECKEN")
        '// Kennung Lesekopf und Baudrate wechseln (2400)
        FillDBCommand("SONDERCOMMAND_02", "/?<PASSPAR>23!<13><10>", 1000, "/<STRING><13><10>")
        '// Steuerzeichen und Parameter lesen
        FillDBCommand("SONDERCOMMAND_04", "/?<PASSPAR>21!<13><10>", 4000, "/<STRING><03><BCC>")
        ' The name "SONDERCOMMAND_04" is passed twice; after the cut both calls just add
        ' consecutive "SONDERCOMMAND" steps, first the 21 request and then the B0 request with the
        ' answer <LEER>.
        FillDBCommand("SONDERCOMMAND_04", "<01>B0<03><BCC>", 1000, "<LEER>")
        'Wieder WECKEN (Weil <B0> einschläft)
        '// WECKEN (Einheitenabfrage)
        FillDBCommand("SONDERCOMMAND_05", "IECWECKEN", 0, "IECWECKEN")
        'Versionsnummer überprüfen
        '// Kennung Lesekopf und Baudrate wechseln (2400)
        FillDBCommand("SONDERCOMMAND_06", "/?<PASSPAR>22!<13><10>", 2000, "/<STRING><13><10>")
        ' Some request texts are keywords rather than wire data: "IECWECKEN", "WARTE_1000",
        ' "WRITECOMMANDS", "WRITEINITCOMMANDS" and "SONDERBEFEHL". This module stores them like
        ' any other request; every "IECWECKEN" step is given a timeout of 0.
        FillDBCommand("SONDERCOMMAND_07", "SONDERBEFEHL", 0, "")

        ' WRITECOMMANDS
        '// WECKEN (Einheitenabfrage)
        FillDBCommand("WRITECOMMANDS_01", "IECWECKEN", 0, "IECWECKEN")
        '// Kennung Lesekopf und Baudrate wechseln (2400)
        FillDBCommand("WRITECOMMANDS_02", "/?<PASSPAR>23!<13><10>", 1000, "/<STRING><13><10>")
        '// Netzstrom abschalten
        FillDBCommand("WRITECOMMANDS_03", "/?<PASSPAR>22!<13><10>", 2000, "/<STRING><13><10>")
        '// Datum lesen
        FillDBCommand("WRITECOMMANDS_04", "<01>R1<02>abc(01)<03><BCC>", 1000, "<02>abc(<PAR_ABC>)<03><BCC>", 50) 'WarteZeit kurz
        'Passwort Befehle (TC2/KMU)
        FillDBCommand("WRITECOMMANDS_05", "WRITECOMMANDS", 2000, "<06>")
        ' Gerätepasswort add
        FillDBCommand("WRITECOMMANDS_06", "<01>W2<02>10(6)<03><BCC>", 2000, "<06>")

        ' Belastung abfragen
        FillDBCommand("WRITECOMMANDS_08", "<01>R3<02>2(19)<03><BCC>", 1000, "")
        ' Netzstrom einschalten (Standby_neu)
        FillDBCommand("WRITECOMMANDS_10", "/?<PASSPAR>21!<13><10>", 4000, "/<STRING><03><BCC>")

        ' WRITE DATETIME
        '// WECKEN (Normalwecken oder Standby)
        FillDBCommand("WRITEDATETIME_01", "IECWECKEN", 0, "IECWECKEN")
        '// Kennung Lesekopf und Baudrate wechseln (2400)
        FillDBCommand("WRITEDATETIME_02", "/?<PASSPAR>23!<13><10>", 1000, "/<STRING><13><10>")
        '// Netzstrom abschalten
        FillDBCommand("WRITEDATETIME_03", "/?<PASSPAR>22!<13><10>", 2000, "/VALSARIX<STRING><13><10>")
        '// Datum lesen
        FillDBCommand("WRITEDATETIME_04", "<01>R1<02>abc(01)<03><BCC>", 5000, "<02>abc(<PAR_ABC>)<03><BCC>", 50)
        'Passwort Befehle (TC2/KMU)
        FillDBCommand("WRITEDATETIME_05", "WRITECOMMANDS", 3000, "<06>")

        ' Warte 1000 msec
        FillDBCommand("WRITEDATETIME_06", "WARTE_1000", 4000, "/<STRING><13><10>")
        'Netzstrom wieder abschalten (1. Versuch nicht erfolgreich nach >1sec)
        FillDBCommand("WRITEDATETIME_07", "/?<PASSPAR>22!<13><10>", 2000, "/VALSARIX<STRING><13><10>")


        'NEU-initialisierung probieren:
        '// Gerätepasswort add
        FillDBCommand("WRITEDATETIME_08", "<01>W2<02>10(6)<03><BCC>", 2000, "<06>")
        'Passwort WECKEN
        FillDBCommand("WRITEDATETIME_10", "IECWECKEN", 0, "IECWECKEN")
        ' The WRITEDATETIME sequence ends by reading zhaa; the expected answer embeds <PAR_ZHAA>,
        ' the upper-cased key, the same pattern as <PAR_ABC> for abc and <PAR_ZFAA> for zfaa.
        FillDBCommand("WRITEDATETIME_12", "/?<PASSPAR>22!<13><10>", 2000, "/<STRING><13><10>")
        FillDBCommand("WRITEDATETIME_13", "<01>R1<02>zhaa(01)<03><BCC>", 1000, "<02>zhaa(<PAR_ZHAA>)<03><BCC>")


        'Sart-up-Sequenze für Locale - A C T U N G dynamische Wecken!
        '// WECKEN (Einheitenabfrage)
        FillDBCommand("WRITEINITCOMMANDS_01", "IECWECKEN", 0, "IECWECKEN")
        '// Kennung Lesekopf und Baudrate wechseln (2400)
        FillDBCommand("WRITEINITCOMMANDS_02", "/?<PASSPAR>23!<13><10>", 1000, "/<STRING><13><10>")
        '// Netzstrom abschalten
        FillDBCommand("WRITEINITCOMMANDS_03", "/?<PASSPAR>22!<13><10>", 2000, "/<STRING><13><10>")
        '// Datum lesen
        FillDBCommand("WRITEINITCOMMANDS_04", "<01>R1<02>abc(01)<03><BCC>", 1000, "<02>abc(<PAR_ABC>)<03><BCC>")
        'Passwort Befehle (TC2/KMU)
        FillDBCommand("WRITEINITCOMMANDS_05", "WRITECOMMANDS", 2000, "<06>")
        ' Gerätepasswort add
        FillDBCommand("WRITEINITCOMMANDS_06", "<01>W2<02>10(6)<03><BCC>", 2000, "<06>")
        'Extra Kommunikation-BEGINN----------------------------------------------
        '// WECKEN (Einheitenabfrage)
        FillDBCommand("WRITEINITCOMMANDS_08", "IECWECKEN", 0, "IECWECKEN")
        'Einschub (piggyback)
        FillDBCommand("WRITEINITCOMMANDS_09", "WRITEINITCOMMANDS", 2000, "")
        ' Gerätepasswort add
        FillDBCommand("WRITEINITCOMMANDS_10", "<01>W2<02>10(6)<03><BCC>", 2000, "<06>")
        ' WRITEINITCOMMANDS wakes the device a third time and closes with a 21 request waiting
        ' 4000 ms, as does every 21 request except the one in READALLCOMMANDS, which waits 2000
        ' ms.
        FillDBCommand("WRITEINITCOMMANDS_11", "IECWECKEN", 0, "IECWECKEN")
        FillDBCommand("WRITEINITCOMMANDS_12", "/?<PASSPAR>21!<13><10>", 4000, "/<STRING><03><BCC>")


        ' Auf Geartetype testen
        FillDBCommand("TYPBESTIMMEN_01", "IECWECKEN", 0, "IECWECKEN")
        ' TYPBESTIMMEN and TYP23_BESTIMMEN hold identical steps, and TYP24_BESTIMMEN differs only
        ' by sending 24 instead of 23. Their expected answers end in <13><BCC>, whereas the same
        ' 23 request elsewhere expects <13><10>.
        FillDBCommand("TYPBESTIMMEN_02", "/?<PASSPAR>23!<13><10>", 1000, "/<STRING><13><BCC>")


        'Aufwecken
        '// WECKEN (Einheitenabfrage)
        FillDBCommand("WECKEN_01", "IECWECKEN", 0, "IECWECKEN")


        ' TYP23 bestimmen
        '// WECKEN (Einheitenabfrage)
        FillDBCommand("TYP23_BESTIMMEN_01", "IECWECKEN", 0, "IECWECKEN")
        ' Kennung Lesekopf & Baudrate wechseln (4800)
        FillDBCommand("TYP23_BESTIMMEN_02", "/?<PASSPAR>23!<13><10>", 1000, "/<STRING><13><BCC>")



        ' TYP24 bestimmen
        '// WECKEN (Einheitenabfrage)
        FillDBCommand("TYP24_BESTIMMEN_01", "IECWECKEN", 0, "IECWECKEN")
        ' Kennung Lesekopf & Baudrate wechseln (4800)
        FillDBCommand("TYP24_BESTIMMEN_02", "/?<PASSPAR>24!<13><10>", 1000, "/<STRING><13><BCC>")



        '-----------------------------------------------------------------

        'Messwertsezinvorbereitung
        '// WECKEN (Einheitenabfrage)
        FillDBCommand("MWSEICHVOR_TC2_01", "IECWECKEN", 0, "IECWECKEN")
        ' Kennung Lesekopf & Baudrate wechseln (4800)
        FillDBCommand("MWSEICHVOR_TC2_02", "/?24!<13><10>", 1000, "/<STRING><13><10>")
        ' Steuerzeichen und Parameter lesen
        FillDBCommand("MWSEICHVOR_TC2_03", "/?<PASSPAR>21!<13><10>", 4000, "/<STRING><03><BCC>")
        ' Gerätepasswort add
        FillDBCommand("MWSEICHVOR_TC2_04", "/?<PASSPAR>22!<13><10>", 2000, "/<STRING><13><10>")

        'Message reaction
        ' Vo aufdrücken (vordefinierter Wert)
        FillDBCommand("MWSEICHVOR_TC2_05", "<01>W1<02>zfaa(0000000.0)<03><BCC>", 2000, "<06>")
        ' Vreo aufdrücken (vordefinierter Wert)
        FillDBCommand("MWSEICHVOR_TC2_06", "<01>W1<02>zfab(0000000.0)<03><BCC>", 2000, "<06>")
        ' Vn aufdrücken (vordefinierter Wert)
        FillDBCommand("MWSEICHVOR_TC2_07", "<01>W1<02>zfba(0000000.0)<03><BCC>", 2000, "<06>")
        ' CoutrV abfragen (prüfung vor Stoss)
        FillDBCommand("MWSEICHVOR_TC2_08", "WARTE_1000", 4000, "/<STRING><13><10>")
        ' Vb aufdrücken (vordefinierter Wert)
        FillDBCommand("MWSEICHVOR_TC2_09", "<01>W1<02>zfbb(0000000.0)<03><BCC>", 2000, "<06>")
        ' Vn-Stör aufdrücken (vordefinierter Wert)
        FillDBCommand("MWSEICHVOR_TC2_10", "<01>W1<02>zfbc(0000000.0)<03><BCC>", 2000, "<06>")
        ' Vb-Stör aufdrücken (vordefinierter Wert)
        FillDBCommand("MWSEICHVOR_TC2_11", "<01>W1<02>zfbd(0000000.0)<03><BCC>", 2000, "<06>")

        ' Leitungskompensation aus um Reaktion sofort zu sehen
        FillDBCommand("MWSEICHVOR_TC2_13", "<01>W1<02>zcaa(1)<03><BCC>", 2000, "<06>")
        ' zcaa-abfrage (Warte eine Minute bis die Aenderung wirkt)
        FillDBCommand("MWSEICHVOR_TC2_14", "WARTE_1000", 4000, "/<STRING><13><10>")
        ' Stoerung Vn aus um Reaktion sofort zu sehen
        FillDBCommand("MWSEICHVOR_TC2_15", "<01>W1<02>zcba(1)<03><BCC>", 2000, "<06>")

        'Erfassungsperiode auf 60 min
        FillDBCommand("MWSEICHVOR_TC2_16", "<01>W1<02>zeba(60)<03><BCC>", 2000, "<06>")

        'Marker Messwertabfrage-Schleife vor
        FillDBCommand("MWSEICHVOR_TC2_17", "WARTE_1000", 4000, "/<STRING><13><10>")

        'Anschlußzählern, Archivkanal und Leitungskompensation eichen aus
        FillDBCommand("MWSEICHVOR_TC2_18", "<01>W1<02>zeaa(2)<03><BCC>", 2000, "<06>")

        ' Both writes use 20, the lowest value in the 20-250 range gDbInit registers for zcca and
        ' zcda on most devices and also inside the 10-250 range used for KMU and newer MC2, so the
        ' value fits either registration.
        FillDBCommand("MWSEICHVOR_TC2_19", "<01>W1<02>zcca(20)<03><BCC>", 2000, "<06>")
        FillDBCommand("MWSEICHVOR_TC2_20", "<01>W1<02>zcda(20)<03><BCC>", 2000, "<06>")

        'Eichmodus OFF
        FillDBCommand("MWSEICHVOR_TC2_21", "<01>W2<02>10(6)<03><BCC>", 2000, "<06>")
        'Zum Eichen zurückkehren
        FillDBCommand("MWSEICHVOR_TC2_22", "WARTE_1000", 4000, "/<STRING><13><10>")
        ' Eichmodus ON
        FillDBCommand("MWSEICHVOR_TC2_23", "<01>W2<02>10(7;0)<03><BCC>", 2000, "<06>")

        'Messwertsezinvorbereitung MC2
        '// WECKEN (Einheitenabfrage)
        FillDBCommand("MWSEICHVOR_MC2_01", "IECWECKEN", 0, "IECWECKEN")
        '// Kennung Lesekopf & Baudrate wechseln (4800)
        FillDBCommand("MWSEICHVOR_MC2_02", "/?24!<13><10>", 1000, "/<STRING><13><10>")
        '// Steuerzeichen und Parameter lesen
        FillDBCommand("MWSEICHVOR_MC2_03", "/?<PASSPAR>21!<13><10>", 4000, "/<STRING><03><BCC>")
        '// Gerätepasswort add
        FillDBCommand("MWSEICHVOR_MC2_04", "/?<PASSPAR>22!<13><10>", 2000, "/<STRING><13><10>")

        'Message reaction
        ' Vo aufdrücken (vordefinierter Wert)
        FillDBCommand("MWSEICHVOR_MC2_05", "<01>W1<02>zfaa(0000000.0)<03><BCC>", 2000, "<06>")
        ' Vreo aufdrücken (vordefinierter Wert)
        FillDBCommand("MWSEICHVOR_MC2_06", "<01>W1<02>zfab(0000000.0)<03><BCC>", 2000, "<06>")
        ' CoutrV abfragen (prüfung vor Stoss)
        FillDBCommand("MWSEICHVOR_MC2_08", "WARTE_1000", 4000, "/<STRING><13><10>")

        'Leitungskompensation aus um Reaktion sofort zu sehen
        FillDBCommand("MWSEICHVOR_MC2_09", "<01>W1<02>zcaa(1)<03><BCC>", 2000, "<06>")
        ' The MC2 preparation repeats each channel write for channel 2 (zcab, zcbb, zebb, zeab,
        ' zccb, zcdb), while the TC2 one writes channel 1 only, matching gDbInit, which registers
        ' no zeab for isTC2(). Every MWSEICHVOR sequence opens its second step with "/?24!" sent
        ' without the <PASSPAR> token.
        FillDBCommand("MWSEICHVOR_MC2_10", "<01>W1<02>zcab(1)<03><BCC>", 2000, "<06>")
        'Marker2
        FillDBCommand("MWSEICHVOR_MC2_11", "WARTE_1000", 4000, "/<STRING><13><10>")
        'Störung aus um Reaktion sofort zu sehen
        FillDBCommand("MWSEICHVOR_MC2_12", "<01>W1<02>zcba(1)<03><BCC>", 2000, "<06>")
        FillDBCommand("MWSEICHVOR_MC2_13", "<01>W1<02>zcbb(1)<03><BCC>", 2000, "<06>")

        'Erfassungsperiode auf 60 min
        FillDBCommand("MWSEICHVOR_MC2_14", "<01>W1<02>zeba(60)<03><BCC>", 2000, "<06>")
        ' 60 and, further on, 2 are members of the zeba/zebb and zeaa/zeab lists registered in
        ' gDbInit, so these fixed writes fall inside the stored allowed values.
        FillDBCommand("MWSEICHVOR_MC2_15", "<01>W1<02>zebb(60)<03><BCC>", 2000, "<06>")
        'Marker3
        FillDBCommand("MWSEICHVOR_MC2_16", "WARTE_1000", 4000, "/<STRING><13><10>")
        'Anschlußzählern, Archivkanal und Leitungskompensation eichen aus
        FillDBCommand("MWSEICHVOR_MC2_17", "<01>W1<02>zeaa(2)<03><BCC>", 2000, "<06>")
        FillDBCommand("MWSEICHVOR_MC2_18", "<01>W1<02>zeab(2)<03><BCC>", 2000, "<06>")

        FillDBCommand("MWSEICHVOR_MC2_19", "<01>W1<02>zcca(20)<03><BCC>", 2000, "<06>")
        FillDBCommand("MWSEICHVOR_MC2_20", "<01>W1<02>zccb(20)<03><BCC>", 2000, "<06>")

        FillDBCommand("MWSEICHVOR_MC2_21", "<01>W1<02>zcda(20)<03><BCC>", 2000, "<06>")
        FillDBCommand("MWSEICHVOR_MC2_22", "<01>W1<02>zcdb(20)<03><BCC>", 2000, "<06>")

        'Eichmodus OFF
        FillDBCommand("MWSEICHVOR_MC2_23", "<01>W2<02>10(6)<03><BCC>", 2000, "<06>")
        'Zum Eichen zurückkehren
        FillDBCommand("MWSEICHVOR_MC2_24", "WARTE_1000", 4000, "/<STRING><13><10>")
        ' Eichmodus ON
        FillDBCommand("MWSEICHVOR_MC2_25", "<01>W2<02>10(7;0)<03><BCC>", 2000, "<06>")

        '////////////////////////////////////////////////////////////////////////////////////////////////////////////////////
        'Messwertsezinvorbereitung TDS
        '// WECKEN (Einheitenabfrage)
        FillDBCommand("MWSEICHVOR_TDS_01", "IECWECKEN", 0, "IECWECKEN")
        '// Kennung Lesekopf & Baudrate wechseln (4800)
        FillDBCommand("MWSEICHVOR_TDS_02", "/?24!<13><10>", 1000, "/<STRING><13><10>")
        '// Steuerzeichen und Parameter lesen
        FillDBCommand("MWSEICHVOR_TDS_03", "/?<PASSPAR>21!<13><10>", 4000, "/<STRING><03><BCC>")
        '// Gerätepasswort add
        FillDBCommand("MWSEICHVOR_TDS_04", "/?<PASSPAR>22!<13><10>", 2000, "/<STRING><13><10>")

        'Message reaction
        ' Vo aufdrücken (vordefinierter Wert)
        FillDBCommand("MWSEICHVOR_TDS_05", "<01>W1<02>zfaa(0000000.0)<03><BCC>", 2000, "<06>")
        ' Vreo aufdrücken (vordefinierter Wert)
        FillDBCommand("MWSEICHVOR_TDS_07", "<01>W1<02>zfab(0000000.0)<03><BCC>", 2000, "<06>")
        ' The TDS preparation clears four counters; zfac and zfad are registered in gDbInit only
        ' when isTDSMCO() is true, as are zebc, zebd, zeac and zead written further down.
        FillDBCommand("MWSEICHVOR_TDS_08", "<01>W1<02>zfac(0000000.0)<03><BCC>", 2000, "<06>")
        FillDBCommand("MWSEICHVOR_TDS_09", "<01>W1<02>zfad(0000000.0)<03><BCC>", 2000, "<06>")
        ' CoutrV abfragen (prüfung vor Stoss)
        FillDBCommand("MWSEICHVOR_TDS_10", "WARTE_1000", 4000, "/<STRING><13><10>")


        'Leitungskompensation aus um Reaktion sofort zu sehen
        FillDBCommand("MWSEICHVOR_TDS_15", "<01>W1<02>zcaa(1)<03><BCC>", 2000, "<06>")
        ' Channels 1 to 4 are written one after another, so each TDS step group has four entries
        ' where the MC2 group has two and the TC2 and MCO groups have one.
        FillDBCommand("MWSEICHVOR_TDS_16", "<01>W1<02>zcab(1)<03><BCC>", 2000, "<06>")
        FillDBCommand("MWSEICHVOR_TDS_17", "<01>W1<02>zcac(1)<03><BCC>", 2000, "<06>")
        FillDBCommand("MWSEICHVOR_TDS_18", "<01>W1<02>zcad(1)<03><BCC>", 2000, "<06>")

        'Marker1
        FillDBCommand("MWSEICHVOR_TDS_19", "WARTE_1000", 4000, "/<STRING><13><10>")
        'Störung aus um Reaktion sofort zu sehen
        FillDBCommand("MWSEICHVOR_TDS_20", "<01>W1<02>zcba(1)<03><BCC>", 2000, "<06>")
        FillDBCommand("MWSEICHVOR_TDS_21", "<01>W1<02>zcbb(1)<03><BCC>", 2000, "<06>")
        FillDBCommand("MWSEICHVOR_TDS_22", "<01>W1<02>zcbc(1)<03><BCC>", 2000, "<06>")
        FillDBCommand("MWSEICHVOR_TDS_23", "<01>W1<02>zcbd(1)<03><BCC>", 2000, "<06>")

        'Erfassungsperiode auf 60 min
        FillDBCommand("MWSEICHVOR_TDS_24", "<01>W1<02>zeba(60)<03><BCC>", 2000, "<06>")
        FillDBCommand("MWSEICHVOR_TDS_25", "<01>W1<02>zebb(60)<03><BCC>", 2000, "<06>")
        FillDBCommand("MWSEICHVOR_TDS_26", "<01>W1<02>zebc(60)<03><BCC>", 2000, "<06>")
        FillDBCommand("MWSEICHVOR_TDS_27", "<01>W1<02>zebd(60)<03><BCC>", 2000, "<06>")

        'Marker2
        FillDBCommand("MWSEICHVOR_TDS_28", "WARTE_1000", 4000, "/<STRING><13><10>")
        'Anschlußzählern, Archivkanal und Leitungskompensation eichen aus
        FillDBCommand("MWSEICHVOR_TDS_29", "<01>W1<02>zeaa(2)<03><BCC>", 2000, "<06>")
        FillDBCommand("MWSEICHVOR_TDS_30", "<01>W1<02>zeab(2)<03><BCC>", 2000, "<06>")
        FillDBCommand("MWSEICHVOR_TDS_31", "<01>W1<02>zeac(2)<03><BCC>", 2000, "<06>")
        FillDBCommand("MWSEICHVOR_TDS_32", "<01>W1<02>zead(2)<03><BCC>", 2000, "<06>")

        FillDBCommand("MWSEICHVOR_TDS_33", "<01>W1<02>zcca(20)<03><BCC>", 2000, "<06>")
        FillDBCommand("MWSEICHVOR_TDS_34", "<01>W1<02>zccb(20)<03><BCC>", 2000, "<06>")
        FillDBCommand("MWSEICHVOR_TDS_35", "<01>W1<02>zccc(20)<03><BCC>", 2000, "<06>")
        FillDBCommand("MWSEICHVOR_TDS_36", "<01>W1<02>zccd(20)<03><BCC>", 2000, "<06>")

        FillDBCommand("MWSEICHVOR_TDS_37", "<01>W1<02>zcda(20)<03><BCC>", 2000, "<06>")
        FillDBCommand("MWSEICHVOR_TDS_38", "<01>W1<02>zcdb(20)<03><BCC>", 2000, "<06>")
        FillDBCommand("MWSEICHVOR_TDS_39", "<01>W1<02>zcdc(20)<03><BCC>", 2000, "<06>")
        FillDBCommand("MWSEICHVOR_TDS_40", "<01>W1<02>zcdd(20)<03><BCC>", 2000, "<06>")

        'Eichmodus OFF
        FillDBCommand("MWSEICHVOR_TDS_41", "<01>W2<02>10(6)<03><BCC>", 2000, "<06>")
        'Zum Eichen zurückkehren
        FillDBCommand("MWSEICHVOR_TDS_42", "WARTE_1000", 4000, "/<STRING><13><10>")
        ' Eichmodus ON
        FillDBCommand("MWSEICHVOR_TDS_43", "<01>W2<02>10(7;0)<03><BCC>", 2000, "<06>")

        '// WECKEN (Einheitenabfrage)
        FillDBCommand("MWSEICHVOR_MCO_01", "IECWECKEN", 0, "IECWECKEN")
        '// Kennung Lesekopf & Baudrate wechseln (4800)
        FillDBCommand("MWSEICHVOR_MCO_02", "/?24!<13><10>", 1000, "/<STRING><13><10>")
        '// Steuerzeichen und Parameter lesen
        FillDBCommand("MWSEICHVOR_MCO_03", "/?<PASSPAR>21!<13><10>", 4000, "/<STRING><03><BCC>")
        '// Gerätepasswort add
        FillDBCommand("MWSEICHVOR_MCO_04", "/?<PASSPAR>22!<13><10>", 2000, "/<STRING><13><10>")
        'Message reaction
        ' Vo aufdrücken (vordefinierter Wert)
        FillDBCommand("MWSEICHVOR_MCO_05", "<01>W1<02>zfaa(0000000.0)<03><BCC>", 2000, "<06>")
        ' CoutrV abfragen (prüfung vor Stoss)
        FillDBCommand("MWSEICHVOR_MCO_10", "WARTE_1000", 4000, "/<STRING><13><10>")

        'Leitungskompensation aus um Reaktion sofort zu sehen
        FillDBCommand("MWSEICHVOR_MCO_15", "<01>W1<02>zcaa(1)<03><BCC>", 2000, "<06>")
        'Marker1
        FillDBCommand("MWSEICHVOR_MCO_19", "WARTE_1000", 4000, "/<STRING><13><10>")
        'Störung aus um Reaktion sofort zu sehen
        FillDBCommand("MWSEICHVOR_MCO_20", "<01>W1<02>zcba(1)<03><BCC>", 2000, "<06>")
        'Erfassungsperiode auf 60 min
        FillDBCommand("MWSEICHVOR_MCO_24", "<01>W1<02>zeba(60)<03><BCC>", 2000, "<06>")

        'Marker2
        FillDBCommand("MWSEICHVOR_MCO_28", "WARTE_1000", 4000, "/<STRING><13><10>")
        'Anschlußzählern, Archivkanal und Leitungskompensation eichen aus
        FillDBCommand("MWSEICHVOR_MCO_29", "<01>W1<02>zeaa(2)<03><BCC>", 2000, "<06>")
        ' The MCO preparation writes channel 1 only and leaves out the archive counters; its
        ' suffixes 29, 33, 37 repeat the TDS numbering for the same writes and have no effect once
        ' cut off.
        FillDBCommand("MWSEICHVOR_MCO_33", "<01>W1<02>zcca(20)<03><BCC>", 2000, "<06>")
        FillDBCommand("MWSEICHVOR_MCO_37", "<01>W1<02>zcda(20)<03><BCC>", 2000, "<06>")

        'Eichmodus OFF
        FillDBCommand("MWSEICHVOR_MCO_38", "<01>W2<02>10(6)<03><BCC>", 2000, "<06>")
        'Zum Eichen zurückkehren
        FillDBCommand("MWSEICHVOR_MCO_39", "WARTE_1000", 4000, "/<STRING><13><10>")
        ' Eichmodus ON
        FillDBCommand("MWSEICHVOR_MCO_40", "<01>W2<02>10(7;0)<03><BCC>", 2000, "<06>")


        'Messwerte eichen
        'Mit Eichschalter

        '// WECKEN (Einheitenabfrage)
        FillDBCommand("MWSEICHEN_TC2_01", "IECWECKEN", 0, "IECWECKEN")
        ' Gerätepasswort add
        FillDBCommand("MWSEICHEN_TC2_03", "/?<PASSPAR>22!<13><10>", 2000, "/<STRING><13><10>")
        ' Datum lesen
        FillDBCommand("MWSEICHEN_TC2_04", "<01>R1<02>abc(01)<03><BCC>", 1000, "<02>abc(<PAR_ABC>)<03><BCC>")
        'Passwort Befehle
        FillDBCommand("MWSEICHEN_TC2_05", "WRITECOMMANDS", 2000, "<06>")
        ' Archivkanal Vo.n  0
        FillDBCommand("MWSEICHEN_TC2_06", "<01>W1<02>zfaa(0000000.0)<03><BCC>", 2000, "<06>")
        ' Archivkanal Vreo.n 0
        FillDBCommand("MWSEICHEN_TC2_07", "<01>W1<02>zfab(0000000.0)<03><BCC>", 2000, "<06>")
        ' Archivkanal Vn 0
        FillDBCommand("MWSEICHEN_TC2_08", "<01>W1<02>zfba(0000000.0)<03><BCC>", 2000, "<06>")
        ' Archivkanal Vb 0
        FillDBCommand("MWSEICHEN_TC2_09", "<01>W1<02>zfbb(0000000.0)<03><BCC>", 2000, "<06>")
        ' Archivkanal Vn-Stör 0
        FillDBCommand("MWSEICHEN_TC2_10", "<01>W1<02>zfbc(0000000.0)<03><BCC>", 2000, "<06>")
        ' Archivkanal Vb-Stör 0
        FillDBCommand("MWSEICHEN_TC2_11", "<01>W1<02>zfbd(0000000.0)<03><BCC>", 2000, "<06>")
        'Marker
        FillDBCommand("MWSEICHEN_TC2_10", "WARTE_1000", 4000, "/<STRING><13><10>")
        ' Eichmodus ON
        FillDBCommand("MWSEICHEN_TC2_11", "<01>W2<02>10(6)<03><BCC>", 2000, "<06>")
        ' In MWSEICHEN_TC2 the suffixes _10 and _11 occur twice; after the cut the steps run in
        ' call order: counter writes, wait, the 10(6) write, wait, then 10(7;0).
        FillDBCommand("MWSEICHEN_TC2_12", "WARTE_1000", 4000, "/<STRING><13><10>")
        ' Eichmodus OFF
        FillDBCommand("MWSEICHEN_TC2_14", "<01>W2<02>10(7;0)<03><BCC>", 2000, "<06>")

        'Mit Eichschalter

        '// WECKEN (Einheitenabfrage)
        FillDBCommand("MWSEICHEN_MC2_01", "IECWECKEN", 0, "IECWECKEN")
        ' Gerätepasswort add
        FillDBCommand("MWSEICHEN_MC2_03", "/?<PASSPAR>22!<13><10>", 2000, "/<STRING><13><10>")
        ' Datum lesen
        FillDBCommand("MWSEICHEN_MC2_04", "<01>R1<02>abc(01)<03><BCC>", 1000, "<02>abc(<PAR_ABC>)<03><BCC>")
        'Passwort Befehle
        FillDBCommand("MWSEICHEN_MC2_05", "WRITECOMMANDS", 2000, "<06>")
        ' Archivkanal Vo.n  0
        FillDBCommand("MWSEICHEN_MC2_06", "<01>W1<02>zfaa(0000000.0)<03><BCC>", 2000, "<06>")
        ' Archivkanal Vreo.n 0
        FillDBCommand("MWSEICHEN_MC2_07", "<01>W1<02>zfab(0000000.0)<03><BCC>", 2000, "<06>")
        'Marker
        FillDBCommand("MWSEICHEN_MC2_10", "WARTE_1000", 4000, "/<STRING><13><10>")
        ' Eichmodus ON
        FillDBCommand("MWSEICHEN_MC2_11", "<01>W2<02>10(6)<03><BCC>", 2000, "<06>")
        FillDBCommand("MWSEICHEN_MC2_12", "WARTE_1000", 4000, "/<STRING><13><10>")
        ' Eichmodus OFF
        FillDBCommand("MWSEICHEN_MC2_14", "<01>W2<02>10(7;0)<03><BCC>", 2000, "<06>")

        'Mit Eichschalter
        '// WECKEN (Einheitenabfrage)
        FillDBCommand("MWSEICHEN_TDS_01", "IECWECKEN", 0, "IECWECKEN")
        ' Gerätepasswort add
        FillDBCommand("MWSEICHEN_TDS_03", "/?<PASSPAR>22!<13><10>", 2000, "/<STRING><13><10>")
        ' Datum lesen
        FillDBCommand("MWSEICHEN_TDS_04", "<01>R1<02>abc(01)<03><BCC>", 1000, "<02>abc(<PAR_ABC>)<03><BCC>")
        'Passwort Befehle
        FillDBCommand("MWSEICHEN_TDS_05", "WRITECOMMANDS", 2000, "<06>")
        ' Archivkanal Vo.n  0
        FillDBCommand("MWSEICHEN_TDS_06", "<01>W1<02>zfaa(0000000.0)<03><BCC>", 2000, "<06>")
        ' Archivkanal Vreo.n 0
        FillDBCommand("MWSEICHEN_TDS_07", "<01>W1<02>zfab(0000000.0)<03><BCC>", 2000, "<06>")
        ' The TDS calibration clears all four input counters, the MC2 one only zfaa and zfab, and
        ' the MCO one only zfaa, mirroring the counters each device type registers.
        FillDBCommand("MWSEICHEN_TDS_08", "<01>W1<02>zfac(0000000.0)<03><BCC>", 2000, "<06>")
        FillDBCommand("MWSEICHEN_TDS_09", "<01>W1<02>zfad(0000000.0)<03><BCC>", 2000, "<06>")
        'Marker
        FillDBCommand("MWSEICHEN_TDS_10", "WARTE_1000", 4000, "/<STRING><13><10>")
        ' Eichmodus ON
        FillDBCommand("MWSEICHEN_TDS_11", "<01>W2<02>10(6)<03><BCC>", 2000, "<06>")
        FillDBCommand("MWSEICHEN_TDS_12", "WARTE_1000", 4000, "/<STRING><13><10>")
        ' Eichmodus OFF
        FillDBCommand("MWSEICHEN_TDS_14", "<01>W2<02>10(7;0)<03><BCC>", 2000, "<06>")

        'Mit Eichschalter
        '// WECKEN (Einheitenabfrage)
        FillDBCommand("MWSEICHEN_MCO_01", "IECWECKEN", 0, "IECWECKEN")
        ' Gerätepasswort add
        FillDBCommand("MWSEICHEN_MCO_03", "/?<PASSPAR>22!<13><10>", 2000, "/<STRING><13><10>")
        ' Datum lesen
        FillDBCommand("MWSEICHEN_MCO_04", "<01>R1<02>abc(01)<03><BCC>", 1000, "<02>abc(<PAR_ABC>)<03><BCC>")
        'Passwort Befehle
        FillDBCommand("MWSEICHEN_MCO_05", "WRITECOMMANDS", 2000, "<06>")
        ' Archivkanal Vo.n  0
        FillDBCommand("MWSEICHEN_MCO_06", "<01>W1<02>zfaa(0000000.0)<03><BCC>", 2000, "<06>")
        'Marker
        FillDBCommand("MWSEICHEN_MCO_10", "WARTE_1000", 4000, "/<STRING><13><10>")
        ' Eichmodus ON
        FillDBCommand("MWSEICHEN_MCO_11", "<01>W2<02>10(6)<03><BCC>", 2000, "<06>")
        FillDBCommand("MWSEICHEN_MCO_12", "WARTE_1000", 4000, "/<STRING><13><10>")
        ' Eichmodus OFF
        FillDBCommand("MWSEICHEN_MCO_14", "<01>W2<02>10(7;0)<03><BCC>", 2000, "<06>")

        'MC2 as MCO
        '// WECKEN (Einheitenabfrage)
        FillDBCommand("MC2_ALS_MCO_01", "IECWECKEN", 0, "IECWECKEN")
        ' Gerätepasswort add
        FillDBCommand("MC2_ALS_MCO_02", "/?<PASSPAR>22!<13><10>", 2000, "/<STRING><13><10>")
        'Passwort Befehle
        FillDBCommand("MC2_ALS_MCO_03", "<01>R1<02>abc(01)<03><BCC>", 1000, "<02>abc(<PAR_ABC>)<03><BCC>")
        'Passwort Befehle
        FillDBCommand("MC2_ALS_MCO_04", "WRITECOMMANDS", 2000, "<06>")
        'Einheitenumschaltung MCO
        FillDBCommand("MC2_ALS_MCO_05", "<01>W1<02>abb(K945/MCO)<03><BCC>", 2000, "<06>")
        ' "MC2_ALS_MCO_05" is passed twice, giving two consecutive steps: abb is written with
        ' K945/MCO, then zjab with 4, a value listed in zjab's description. The final 10(6) step
        ' follows them.
        FillDBCommand("MC2_ALS_MCO_05", "<01>W1<02>zjab(4)<03><BCC>", 2000, "<06>")

        'Eichmodus OFF
        FillDBCommand("MC2_ALS_MCO_06", "<01>W2<02>10(6)<03><BCC>", 2000, "<06>")

        'System-Parameter des neuen Gebers auslesen (Wg. Codelist sooo) (Geberwechsel Gaszaehler, alle)

        '1. Vorbereitungen----------------------------------------------

        '// WECKEN (Einheitenabfrage)
        FillDBCommand("GeberWechsel1_01", "IECWECKEN", 0, "IECWECKEN")

        '// Kennung Lesekopf und Baudrate wechseln (4800)
        FillDBCommand("GeberWechsel1_02", "/?23!<13><10>", 1000, "/<STRING><13><10>")

        '// Steuerzeichen und Parameter lesen (4800)
        FillDBCommand("GeberWechsel1_03", "/?<PASSPAR>21!<13><10>", 4000, "/<STRING><03><BCC>")

        ' Offene Einlesung: Kompromiss: idendifikation kontrolieren
        '// WECKEN (Einheitenabfrage)
        FillDBCommand("GeberWechsel1_04", "IECWECKEN", 0, "IECWECKEN")
        '// Gerätepasswort (add)
        FillDBCommand("GeberWechsel1_06", "/?<PASSPAR>22!<13><10>", 2000, "/<STRING><13><10>")

        'Typ lesen
        FillDBCommand("GeberWechsel1_08", "<01>R1<02>abc(01)<03><BCC>", 1000, "<02>abc(<PAR_ABC>)<03><BCC>", 50)

        '// Passwortbefehle ausführen
        FillDBCommand("GeberWechsel1_16", "WRITECOMMANDS", 2000, "<06>")

        'Offene Einugslesung schliessen (Eichschalter bleibt geöffnet)
        FillDBCommand("GeberWechsel1_17", "<01>W2<02>10(6)<03><BCC>", 2000, "<06>")

        'System-Parameter (Identifikation) lesen
        FillDBCommand("GeberWechsel1_18", "IECWECKEN", 0, "IECWECKEN")

        'Standby3 oder FH: Aktiv
        FillDBCommand("GeberWechsel1_19", "/?<PASSPAR>21!<13><10>", 4000, "/<STRING><03><BCC>")

        'Netz-Strom abschalten
        FillDBCommand("GeberWechsel1_20", "IECWECKEN", 0, "IECWECKEN")

        'Gerätepasswort
        FillDBCommand("GeberWechsel1_21", "/?<PASSPAR>22!<13><10>", 2000, "/<STRING><13><10>")

        'Einlesen Werte der neuen Geber
        FillDBCommand("GeberWechsel1_24", "<01>W2<02>10(28;1)<03><BCC>", 2000, "<06>")
        'Daten 1. Geber einlesen
        FillDBCommand("GeberWechsel1_26", "<01>R1<02>zfaa(01)<03><BCC>", 1000, "<02>zfaa(<PAR_ZFAA>)<03><BCC>")

        'Einlesen Werte der Gaszähler Ende
        FillDBCommand("GeberEnde1_01", "IECWECKEN", 0, "IECWECKEN")
        '// Gerätepasswort (add)
        FillDBCommand("GeberEnde1_02", "/?<PASSPAR>22!<13><10>", 2000, "/<STRING><13><10>")

        'Typ lesen
        FillDBCommand("GeberEnde1_04", "<01>R1<02>abc(01)<03><BCC>", 1000, "<02>abc(<PAR_ABC>)<03><BCC>", 50)

        'Einlesen Werte des Geber beenden
        FillDBCommand("GeberEnde1_06", "<01>W2<02>10(29;1)<03><BCC>", 2000, "<06>")
        'Offene Einugslesung beenden (Eichschalter bleibt geöffnet)
        FillDBCommand("GeberEnde1_08", "<01>W2<02>10(6)<03><BCC>", 2000, "<06>")

        'Netzstrom abschalten
        FillDBCommand("GeberEnde1_12", "IECWECKEN", 0, "IECWECKEN")
        ' GeberEnde1_14 is followed by GeberEnde1_09; because only call order counts, the B0
        ' request with the <LEER> answer is the last GeberEnde1 step, after the 21 request.
        FillDBCommand("GeberEnde1_14", "/?<PASSPAR>21!<13><10>", 4000, "/<STRING><03><BCC>")

        'Netzstrom abschalten
        FillDBCommand("GeberEnde1_09", "<01>B0<03><BCC>", 1000, "<LEER>")


        ' System-Parameter (Identifikation) von Geber 2 lesen
        '// WECKEN (Einheitenabfrage)
        FillDBCommand("GeberWechsel2_01", "IECWECKEN", 0, "IECWECKEN")

        ' Steuerzeichen und Parameter lesen in 300 Baud
        FillDBCommand("GeberWechsel2_03", "/?<PASSPAR>22!<13><10>", 2000, "/<STRING><13><10>")

        '//Gerätepasswort (add)
        FillDBCommand("GeberWechsel2_04", "<01>R1<02>abc(01)<03><BCC>", 1000, "<02>abc(<PAR_ABC>)<03><BCC>")

        'G1 Einlesen beenden
        FillDBCommand("GeberWechsel2_05", "WRITECOMMANDS", 4000, "<06>")
        ' WARTE_1000 steps bracket the 10(6) write here, and the input-2 activation 10(28;2) is
        ' followed by another wait before zfab is read; GeberWechsel1 activates input 1 with
        ' 10(28;1) and reads zfaa immediately.
        FillDBCommand("GeberWechsel2_06", "WARTE_1000", 4000, "/<STRING><13><10>")
        FillDBCommand("GeberWechsel2_07", "<01>W2<02>10(6)<03><BCC>", 2000, "<06>")

        FillDBCommand("GeberWechsel2_08", "WARTE_1000", 4000, "/<STRING><13><10>")

        'Gerätepasswort (add)
        FillDBCommand("GeberWechsel2_09", "/?<PASSPAR>22!<13><10>", 2000, "/<STRING><13><10>")
        'Auf Eingang2 schalten und Einlesung aktivieren
        FillDBCommand("GeberWechsel2_10", "<01>W2<02>10(28;2)<03><BCC>", 2000, "<06>")
        FillDBCommand("GeberWechsel2_11", "WARTE_1000", 4000, "/<STRING><13><10>")
        'Typ lesen
        FillDBCommand("GeberWechsel2_12", "<01>R1<02>zfab(01)<03><BCC>", 1000, "<02>zfab(<PAR_ZFAB>)<03><BCC>")

        'Einlesen Werte von Geber2 Ende
        FillDBCommand("GeberEnde2_01", "IECWECKEN", 0, "IECWECKEN")
        '// Gerätepasswort (add)
        FillDBCommand("GeberEnde2_02", "/?<PASSPAR>22!<13><10>", 2000, "/<STRING><13><10>")

        'Einlesen Werte des Geber beenden
        FillDBCommand("GeberEnde2_04", "<01>W2<02>10(29;2)<03><BCC>", 2000, "<06>")
        'Warte für Einlesung
        FillDBCommand("GeberEnde2_05", "WARTE_1000", 4000, "/<STRING><13><10>")
        'Typ lesen
        FillDBCommand("GeberEnde2_06", "<01>R1<02>zfab(01)<03><BCC>", 1000, "<02>zfab(<PAR_ZFAB>)<03><BCC>")

        'Netzstrom abschalten
        FillDBCommand("GeberEnde2_09", "<01>B0<03><BCC>", 1000, "<LEER>")

        ' Argument order for FillDBW2Command: name, command number, short and long text, switch
        ' tag, parameter and VALSARIX password flags, timeout in ms, expected answer, addendum
        ' label, addendum range, default value, firmware tag, group. In every call below the tag
        ' "ES" comes with both password flags False and an empty tag with the parameter flag True;
        ' the VALSARIX flag is False throughout.
        FillDBW2Command("QUITNICHTEICHLOGBUCH", 17, "Nicht eichpflichtiges Logbuch quittieren", "Das nichteichpflichtige Logbuch wird quittiert.", "", True, False, 1500, "<06>", "", "", "", "V00.39", "LOG")
        ' The long text is two lines joined with vbCrLf; the 4000 ms timeout is twice the roughly
        ' two seconds the text states.
        FillDBW2Command("DELNICHTEICHLOGBUCH", 15, "Nicht eichpflichtiges Logbuch löschen", "Das nichteichpflichtige Logbuch wird gelöscht." & vbCrLf & "Die Ausführung dieses Befehls dauert etwa 2 Sekunden.", "", True, False, 4000, "<06>", "", "", "", "V00.39", "LOG")

        ' This test compares TDS.Typ with the literal "KM2" instead of calling isKM2() as gDbInit
        ' does; when it matches, both the quit and delete entries for the calibrated logbook are
        ' left out.
        If TDS.Typ <> "KM2" Then
            FillDBW2Command("QUITEICHLOGBUCH", 18, "Eichpflichtiges Logbuch quittieren", "Das eichpflichtige Logbuch wird quittiert.", "", True, False, 1500, "<06>", "", "", "", "V00.39", "LOG")
            FillDBW2Command("DELEICHLOG", 16, "Eichplichtiges Logbuch löschen", "Das eichpflichtige Logbuch wird gelöscht." & vbCrLf & "Die Ausführung dieses Befehls dauert etwa 2 Sekunden.", "ES", False, False, 4000, "<06>", "", "", "", "V00.39", "LOG")
        End If

        'FLASHTEST
        FillDBW2Command("FLASHTEST", 25, "Flash-Diagnose", "Im Flash wird ohne Datenverlust getestet, ob die gespeicherten Daten richtig sind." & vbCrLf & "Dazu wird die Checksumme geprüft. " & vbCrLf & "Die Ausführung dieses Befehls kann bis zu 20 Sekunden dauern.", "", True, False, 20000, "<06><02><STRING><03><BCC>", "", "", "", "V00.57", "DIAGNOSE")
        If TDS.Typ <> "KM2" Then
            ' 800000 ms is about 13.3 minutes, above the longest duration quoted in the text (10
            ' min); FLASHTEST above waits 20000 ms, matching its stated 20 seconds.
            FillDBW2Command("TESTFLASH", 22, "Test Flash-Chip", "Achtung! Es werden Lastprofil, Monatswerte(Verrechnungsdaten) und Logbücher gelöscht!" & vbCrLf & vbCrLf & "Insgesamt wird 2 mal getestet, ob der Chip sich mit bestimmten Werten beschreiben lässt." & vbCrLf & "Der Test dauert ca. beim MCO: 3 min, MC2/TC2: 9 min, KMU/TDS: 10 min." & vbCrLf & "Die Parameter bleiben erhalten. Es sind Eichrechte erforderlich.", "ES", False, False, 800000, "<06><STRING>)<13><10>", "", "", "", "V00.55", "DIAGNOSE")

            ' TESTRAM shares the KM2 exclusion with TESTFLASH but, unlike it, needs no "ES" tag
            ' and keeps the short 1500 ms timeout.
            FillDBW2Command("TESTRAM", 21, "RAM-Test", "Die 9 kByte des RAM werden ohne Datenverlust getestet.", "", True, False, 1500, "<06>", "", "", "", "V00.55", "DIAGNOSE")
        End If

        'DIAGNOSE
        FillDBW2Command("WARMSTART", 2, "Warmstart", "Beim Warmstart des Gerätes wird ein Reset durch geführt." & vbCrLf & "Dadurch wird die laufende Maximum-Messperiode zerstört." & vbCrLf & "Die Ausführung dieses Befehls kann bis zu 20 Sekunden dauern." & vbCrLf & "Eine eventuell bestehende DFÜ-Verbindung wird dadurch unterbrochen.", "", True, False, 1500, "<06>", "", "", "", "V00.57", "DIAGNOSE")
        ' DELMEMORY takes an optional addendum labelled "LpOnr:" in 0-99999 with default "0";
        ' DELFLASHKALTSTART uses the same label with 0-9999, and BATCHANGE takes a percentage in
        ' 1-100 defaulting to "100". The 90000 ms timeout is 30 seconds above the minute named in
        ' the text.
        FillDBW2Command("DELMEMORY", 7, "Speicher löschen", "Der Speicher wird gelöscht!" & vbCrLf & "Dadurch werden Lastprofil, Monatswerte, nicht eichpflichtiges Logbuch" & vbCrLf & "sowie bei geöffnetem Eichschalter zusätzlich das eichpflichtige Logbuch gelöscht." & vbCrLf & "Parameterzusatz möglich: Bestimmt die zuletzt verwendetet Ordnungsnummer (LpOnr)." & vbCrLf & "Die Ausführung dieses Befehls kann bis zu einer Minute dauern.", "", True, False, 90000, "<06><STRING>)<13><10>", "LpOnr:", "0-99999", "0", "V00.39", "DIAGNOSE")
        FillDBW2Command("SETUPMODEM", 27, "Setup des internen Modems", "Die relevanten Parameter werden aus dem Gerät ins Modem übertragen" & vbCrLf & "Bedingungen für Erfolg: " & vbCrLf & "  Das Gerät muss extern mit Strom versorgt sein." & vbCrLf & "  Eine Antenne muss angeschlossen sein." & vbCrLf & "  Das Gerät darf nicht anderweitig beschäftigt sein." & vbCrLf & "Eine eventuell bestehende Modemverbindung zum internen Modem wird beendet." & vbCrLf & "Das Modem ist erst nach ca. 2 Minuten wieder erreichbar.", "", True, False, 1500, "<06>", "", "", "", "V00.55", "DIAGNOSE")
        ' WARMSTART is registered a second time, in group SYSTEM with tag "V00.39", after the
        ' DIAGNOSE record tagged "V00.57"; both use number 2 and 1500 ms, so TDS.W2Command holds
        ' two records with this name.
        FillDBW2Command("WARMSTART", 2, "Warmstart", "Es wird ein Warmstart ausgeführt, dadurch wird ein Reset ausgelöst." & vbCrLf & "Dies zerstört die laufende Maximum-Messperiode." & vbCrLf & "Eine eventuell bestehende DFÜ-Verbindung wird dadurch unterbrochen.", "", True, False, 1500, "<06>", "", "", "", "V00.39", "SYSTEM")
        FillDBW2Command("KALTSTART", 3, "Kaltstart", "Es wird ein Kaltstart ausgeführt." & vbCrLf & "Dadurch wird ein Reset ausgelöst und die RAM-Zellen werden neu geladen." & vbCrLf & "Die Maximum-Messung der aktuellen Stunde wird überschrieben.", "", True, False, 1500, "<06>", "", "", "", "V00.39", "SYSTEM")
        FillDBW2Command("DELFLASHDEFAULT", 4, "Parameter im Flash auf Standard-Werte setzen", "Die Parameter im Flash werden gelöscht." & vbCrLf & "Die Parameter werden auf Standard-Werte gesetzt." & vbCrLf & "Das Gerät macht einen Warmstart." & vbCrLf & "Die Ausführung dieses Befehls dauert etwa 2 Sekunden.", "ES", False, False, 1500, "<06>", "", "", "", "V00.39", "SYSTEM")
        FillDBW2Command("SAVESETTINGS", 6, "Geänderte Parameter sofort speichern", "Eine Parameter-Änderung wird abgeschlossen." & vbCrLf & "Die Parameter werden nicht flüchtig (remanent) gespeichert.", "", True, False, 1500, "<06>", "", "", "", "V00.39", "SYSTEM")
        ' 60000 ms equals the one minute the text allows; the same timeout and "ES" tag apply to
        ' DELFLASHKALTSTART.
        FillDBW2Command("DELMEMORYDEFAULT", 8, "Speicher löschen und 3 Monate vorbelegen", "Der Speicher wird gelöscht und für 3 Monate Werte vorbelegt." & vbCrLf & "Es werden Lastprofil, Monatswerte und eich- sowie nicht eichpflichtiges Logbuch gelöscht." & vbCrLf & "Der Lastprofilspeicher wird vom aktuellen Datum ausgehend 3 Monate in der Vergangenheit vorbesetzt." & vbCrLf & "Die Ausführung dieses Befehls kann bis zu einer Minute dauern.", "ES", False, False, 60000, "<06><STRING>)<13><10>", "", "", "", "V00.39", "SYSTEM")
        FillDBW2Command("DELFLASHKALTSTART", 9, "Löschen Flash-Chip", "Der Flash-Chip wird gelöscht!" & vbCrLf & "Dadurch werden Lastprofil, Monatswerte und nicht eichpflichtiges Logbuch gelöscht." & vbCrLf & "Bei geöffnetem Eichschalter wird zusätzlich das eichpflichtige Logbuch gelöscht." & vbCrLf & "Parameterzusatz möglich: Bestimmt die zuletzt verwendetet Ordnungsnummer (LpOnr)." & vbCrLf & "Die Ausführung dieses Befehls kann bis zu einer Minute dauern.", "ES", False, False, 60000, "<06><STRING>)<13><10>", "LpOnr:", "0-9999", "0", "V00.39", "SYSTEM")
        FillDBW2Command("UHRZEITRAFFER", 12, "Uhr auf Zeitraffer 60:1 schalten", "Die Uhr läuft 60 mal schneller als sonst." & vbCrLf & "Diese Funktionsweise der Uhr ist wirksam, bis ein Reset ausgeführt wird (Warm- oder Kaltstart, Reset-Taste oder stromlos machen).", "ES", False, False, 1500, "<06>", "", "", "", "V00.39", "SYSTEM")
        FillDBW2Command("KALTSTARTUHR", 24, "Uhren-Kaltstart mit RAM-Kaltstart", "Es wird ein Uhren-Kaltstart mit RAM-Kaltstart ausgeführt." & vbCrLf & "Datum und Uhrzeit der internen Uhr gehen dadurch verloren.", "ES", False, False, 1500, "<06>", "", "", "", "V00.55", "SYSTEM")

        '//BATTERIE
        FillDBW2Command("BATCHANGE", 19, "Batteriewechsel ausführen", "Batteriewechsel wird ausgeführt!" & vbCrLf & "Parameterzusatz möglich: Teilt die Kapazität in Prozent mit!", "", True, False, 1500, "<06>", "Bat.-kapazität in %", "1-100", "100", "V00.70", "BATTERIE")
    End Sub

    ''' <summary>
    ''' Appends one record to TDS.DEL and copies the nine arguments into it unchecked; the version
    ''' argument lands in Res and the allowed-value string in ValidValueDB. Duplicate keys are not
    ''' detected, so registering a key twice yields two records.
    ''' </summary>
    Private Sub FillDBDEL(ByVal sDEL As String, ByVal sDescription As String, ByVal sFormat As String, ByVal sReadOnly As String, _
                          ByVal sMeasureContact As String, _
                          ByVal bPasswordParam As Boolean, ByVal bPasswordVALSARIX As Boolean, _
                          ByVal sVersion As String, ByVal sValidValue As String)
        Dim Index As Integer = 0

        ' The current Length is the next free index: with three records Length is 3 and the new
        ' one goes to index 3. A Nothing array leaves Index at 0.
        If TDS.DEL IsNot Nothing Then Index = TDS.DEL.Length
        ' ReDim Preserve allocates an array one slot longer and copies the old records across, so
        ' each call costs time proportional to the table size; on Nothing it creates a one-element
        ' array.
        ReDim Preserve TDS.DEL(Index)

        TDS.DEL(Index).DEL = sDEL
        TDS.DEL(Index).Description = sDescription
        TDS.DEL(Index).sFormat = sFormat
        TDS.DEL(Index).sReadOnly = sReadOnly
        TDS.DEL(Index).MeasureContact = sMeasureContact
        TDS.DEL(Index).PasswordParam = bPasswordParam
        TDS.DEL(Index).PasswordVALSARIX = bPasswordVALSARIX
        TDS.DEL(Index).Res = sVersion
        TDS.DEL(Index).ValidValueDB = sValidValue
    End Sub

    ''' <summary>
    ''' Sets the same fields as FillDBDEL but takes its arguments ByRef and finds the next index as
    ''' UBound + 1 under On Error Resume Next, falling back to 0 if UBound raises an error; the
    ''' index is a Short.
    ''' </summary>
    Private Sub FillDBDEL_(ByRef sDEL As String, ByRef sDescription As String, ByRef sFormat As String, ByRef sReadOnly As String, _
                          ByRef sMeasureContact As String, _
                         ByRef bPasswordParam As Boolean, ByRef bPasswordVALSARIX As Boolean, _
                         ByRef sVersion As String, ByRef sValidValue As String)
        Dim Index As Short

        On Error Resume Next
        If TDS.DEL Is Nothing Then
            Index = 0
        Else
            Index = UBound(TDS.DEL) + 1
            If Err.Number > 0 Then Index = 0
            On Error GoTo 0
        End If
        ReDim Preserve TDS.DEL(Index)

        TDS.DEL(Index).DEL = sDEL
        TDS.DEL(Index).Description = sDescription
        TDS.DEL(Index).sFormat = sFormat
        TDS.DEL(Index).sReadOnly = sReadOnly
        TDS.DEL(Index).MeasureContact = sMeasureContact
        TDS.DEL(Index).PasswordParam = bPasswordParam
        TDS.DEL(Index).PasswordVALSARIX = bPasswordVALSARIX
        TDS.DEL(Index).Res = sVersion
        TDS.DEL(Index).ValidValueDB = sValidValue

    End Sub

    ''' <summary>
    ''' Appends one step to CommandDesc: the name loses its last three characters, the timeout is
    ''' converted from Single to Integer, and a repeat count below 1, including the default -1, is
    ''' replaced by TDSModul.Anfragewiederholungen.
    ''' </summary>
    Private Sub FillDBCommand(ByRef sCommand As String, ByRef sAnfrage As String, ByRef sngTimeoutFaktor As Single, ByRef sAntwortText As String, _
                         Optional ByRef iRepeats As Integer = -1)
        Dim iIndex As Short

        On Error Resume Next
        If CommandDesc Is Nothing Then
            iIndex = 0
        Else
            ' With CommandDesc holding indexes 0 to 4, UBound returns 4 and the new step goes to
            ' index 5.
            iIndex = UBound(CommandDesc) + 1
            If Err.Number > 0 Then iIndex = 0
            On Error GoTo 0
        End If
        ReDim Preserve CommandDesc(iIndex)

        ' Example: "WRITEDATETIME_13" has 16 characters and keeps the first 13, "WRITEDATETIME".
        ' Every name passed in this module ends in an underscore and two digits, which is what
        ' makes the fixed cut of three yield the sequence name; a name shorter than three
        ' characters would give Left a negative length and raise an error.
        CommandDesc(iIndex).Command = Left(sCommand, Len(sCommand) - 3)
        CommandDesc(iIndex).Anfragetext = sAnfrage
        ' CType from Single rounds to the nearest integer, so whole-number literals such as 2000
        ' pass through unchanged and the 0 of the IECWECKEN steps stays 0.
        CommandDesc(iIndex).TimeoutMS = CType(sngTimeoutFaktor, Integer)
        CommandDesc(iIndex).AntwortText = sAntwortText
        ' Example: READALLCOMMANDS_02 passes 6 and keeps it; calls that omit the argument arrive
        ' with -1 and take the module-wide default. An explicit 0 would also fall to the default.
        If iRepeats < 1 Then
            CommandDesc(iIndex).Repeats = TDSModul.Anfragewiederholungen
        Else
            CommandDesc(iIndex).Repeats = iRepeats
        End If
    End Sub

    ''' <summary>
    ''' Appends one record to TDS.W2Command, copying the fourteen arguments; unlike FillDBCommand it
    ''' keeps the full name as given, so "WARMSTART" stays "WARMSTART".
    ''' </summary>
    Private Sub FillDBW2Command(ByRef sBefehl As String, ByRef lNummer As Integer, ByRef sBeschreibungKurz As String, ByRef sBeschreibungLang As String, ByRef SEichschalter As String, _
                        ByRef bPasswordPar As Boolean, ByRef bPasswordVALSARIX As Boolean, ByRef lngTimeoutMS As Integer, ByRef sAntwortText As String, _
                        ByRef sParameterzusatz As String, ByRef sFormat As String, ByRef sStandardValue As String, _
                         ByRef sFW As String, ByRef sCommandType As String)
        Dim iIndex As Short = 0

        On Error Resume Next
        If TDS.W2Command Is Nothing Then
            iIndex = 0
        Else
            iIndex = UBound(TDS.W2Command) + 1
            If Err.Number > 0 Then iIndex = 0
            On Error GoTo 0
        End If
        ReDim Preserve TDS.W2Command(iIndex)

        TDS.W2Command(iIndex).sBefehl = sBefehl
        TDS.W2Command(iIndex).lNummer = lNummer
        TDS.W2Command(iIndex).sBeschreibungKurz = sBeschreibungKurz
        TDS.W2Command(iIndex).sBeschreibungLang = sBeschreibungLang
        TDS.W2Command(iIndex).SEichschalter = SEichschalter
        TDS.W2Command(iIndex).bPasswordPar = bPasswordPar
        TDS.W2Command(iIndex).bPasswordVALSARIX = bPasswordVALSARIX
        TDS.W2Command(iIndex).lngTimeoutMS = lngTimeoutMS
        TDS.W2Command(iIndex).sAntwortText = sAntwortText
        TDS.W2Command(iIndex).sParameterzusatz = sParameterzusatz
        TDS.W2Command(iIndex).sFormat = sFormat
        ' The default value seeds both sValue and sValueChanged, so a freshly built record starts
        ' with the two equal to the default passed in.
        TDS.W2Command(iIndex).sValue = sStandardValue
        TDS.W2Command(iIndex).sValueChanged = sStandardValue
        TDS.W2Command(iIndex).sFW = sFW
        ' The repeat count is not taken from the caller here; every W2 command gets
        ' TDSModul.Anfragewiederholungen.
        TDS.W2Command(iIndex).Repeats = TDSModul.Anfragewiederholungen
        TDS.W2Command(iIndex).sCommandType = sCommandType

    End Sub

End Module
