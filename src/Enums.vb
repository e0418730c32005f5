''' <summary>
''' Schnittstellentyp des Geräte-Modems (ZBAC, Reihenfolge von cboSchnittstellentyp)
''' </summary>
Public Enum ENUMSchnittstellentyp
    RS232 = 0
    Analog = 1
    ISDN = 2
    GSM = 3
    GPRS = 4
    Ethernet = 5
End Enum

''' <summary>
''' Dauerverbindung (ZBAMK, Reihenfolge von cboDauerVerbindung)
''' </summary>
Public Enum ENUMDauerverbindung
    Ausgeschalten = 0
    PushnichtUnterbrechbar = 1
    PushautorisiertUnterbrechbar = 2
    Pushunterbrechbar = 3
    PullnichtUnterbrechbar = 4
    PullautorisiertUnterbrechbar = 5
    Pullunterbrechbar = 6
End Enum

''' <summary>
''' Modus bei neuem Wert für GPRS (ZBAMH, ItemData von cboGPRSNewValMode)
''' </summary>
Public Enum ENUMGPRSNewValMode
    Aus = 0
    Aktiv_ohne_Sync = 1
    Aktiv_mit_Zeitsync = 2
    Dauer_ohne_Sync = 3
    Dauer_mit_Zeitsync = 4
End Enum

''' <summary>
''' Verbindungsart (iVerbindungsart, wie ModEther.TestTelNr sie liefert)
''' </summary>
Public Enum Connections
    COM = 0
    IP = 1
    Host = 2
End Enum
