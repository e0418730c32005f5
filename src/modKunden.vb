''' <summary>
''' Gemeinsamer Zustand der Kundenliste (FrmKunden, FrmKunEdit, MoTeKuLi, KundenTyp)
''' </summary>
Public Module modKunden

    ''' <summary>
    ''' Die geladene Kundenliste
    ''' </summary>
    Public KunTab As New List(Of KundenTyp)

    ''' <summary>
    ''' Der gewählte Kunde
    ''' </summary>
    Public Kunde As KundenTyp

    ''' <summary>
    ''' Index von Kunde in KunTab (-1 = keiner)
    ''' </summary>
    Public KunSel As Short = -1

    ''' <summary>
    ''' True: KundenAdd fügt ein; False: KundenAdd ersetzt KunTab(KunSel)
    ''' </summary>
    Public bKunNeu As Boolean

    ''' <summary>
    ''' True: ein vorhandener Kunde wird bearbeitet; False: ein neuer
    ''' </summary>
    Public bKunTemp As Boolean

    ''' <summary>
    ''' Die Kundenliste wurde geändert und muss gespeichert werden
    ''' </summary>
    Public KunTabIstGeändert As Boolean

    ''' <summary>
    ''' Anschluss (Sternrichtung, Mux 0..7) als Text der Spalte "Anschluss"
    ''' </summary>
    Public SrAnschlTab() As String = {"Direkt", "Stern 1", "Stern 2", "Stern 3", "Stern 4", "Stern 5", "Stern 6", "Stern 7"}

    Private _gerCfg As Mote.GerCFG = Nothing

    ''' <summary>
    ''' Die Gerätekonfiguration (MOTE_GER.CFG), einmal geladen und gemeinsam genutzt
    ''' </summary>
    Public ReadOnly Property FGerCfg As Mote.GerCFG
        Get
            If _gerCfg Is Nothing Then _gerCfg = New Mote.GerCFG()
            Return _gerCfg
        End Get
    End Property

    ''' <summary>
    ''' Anzahl der Kunden in KunTab
    ''' </summary>
    Public ReadOnly Property KundenAnzahl As Integer
        Get
            Return KunTab.Count
        End Get
    End Property

End Module
