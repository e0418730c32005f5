<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mdiTDSModul
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents mBeenden As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mProgramm As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mQuelleTDS As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mQuelleDatei As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mdash6 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mTransmitParameterSatz As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mDatenquelle As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mSchnittstellen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mVerzeichnisse As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mPCEinstellungen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mKundeRealAllParameter As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mDateTime As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mdash5 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mAktuelleWerte As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuKM2Geraete As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mImpulswerteE As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mImpulswerteA As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Stromversorgung As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mEinstellungen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mDfuTDS As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mdash4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuDiagnose As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuLog As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mdash7 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuConvertPar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Einstellungen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mPasswordLogin As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mPasswords As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mPassword As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuModem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuIP As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mDFÜ As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mInit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuMWSVORBER As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuMWSPruefEnde As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSystembefehle As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Sonderbefehle As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mExperte As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuReadData As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mDebugAktivieren As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mProtokolldatei As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mdash10 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mInfo As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mHilfeMenu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public CMDialogOpen As System.Windows.Forms.OpenFileDialog
    Public WithEvents Watchdog As System.Windows.Forms.Timer
    Public WithEvents TimerComm As System.Windows.Forms.Timer
    Public WithEvents Timer_Renamed As System.Windows.Forms.Timer
    Public WithEvents tsslBerechtigungen As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents sbTDSModul As System.Windows.Forms.StatusStrip
    Private WithEvents tsslSoftware As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents tsslQuelle As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents tsslStatus As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents tsslAenderung As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents green As System.Windows.Forms.PictureBox
    Private WithEvents yellow As System.Windows.Forms.PictureBox
    Private WithEvents red As System.Windows.Forms.PictureBox
    Private WithEvents tsslES As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents tsslVALSARIX As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents tsslPAR As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents tsslIEC As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents CMDialogSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents mnuKKorrektur As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiCommLog As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsslLizenz As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsslLizName As System.Windows.Forms.ToolStripStatusLabel

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mdiTDSModul))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mProgramm = New System.Windows.Forms.ToolStripMenuItem()
        Me.mBeenden = New System.Windows.Forms.ToolStripMenuItem()
        Me.mDatenquelle = New System.Windows.Forms.ToolStripMenuItem()
        Me.mQuelleTDS = New System.Windows.Forms.ToolStripMenuItem()
        Me.mQuelleDatei = New System.Windows.Forms.ToolStripMenuItem()
        Me.mdash6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mTransmitParameterSatz = New System.Windows.Forms.ToolStripMenuItem()
        Me.mPCEinstellungen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mSchnittstellen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mVerzeichnisse = New System.Windows.Forms.ToolStripMenuItem()
        Me.Einstellungen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mKundeRealAllParameter = New System.Windows.Forms.ToolStripMenuItem()
        Me.mDateTime = New System.Windows.Forms.ToolStripMenuItem()
        Me.mdash5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mAktuelleWerte = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKM2Geraete = New System.Windows.Forms.ToolStripMenuItem()
        Me.mImpulswerteE = New System.Windows.Forms.ToolStripMenuItem()
        Me.mImpulswerteA = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKKorrektur = New System.Windows.Forms.ToolStripMenuItem()
        Me.Stromversorgung = New System.Windows.Forms.ToolStripMenuItem()
        Me.mEinstellungen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mDfuTDS = New System.Windows.Forms.ToolStripMenuItem()
        Me.mdash4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDiagnose = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLog = New System.Windows.Forms.ToolStripMenuItem()
        Me.mdash7 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuConvertPar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mPassword = New System.Windows.Forms.ToolStripMenuItem()
        Me.mPasswordLogin = New System.Windows.Forms.ToolStripMenuItem()
        Me.mPasswords = New System.Windows.Forms.ToolStripMenuItem()
        Me.mDFÜ = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuModem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIP = New System.Windows.Forms.ToolStripMenuItem()
        Me.mExperte = New System.Windows.Forms.ToolStripMenuItem()
        Me.mInit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMWSVORBER = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMWSPruefEnde = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSystembefehle = New System.Windows.Forms.ToolStripMenuItem()
        Me.Sonderbefehle = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReadData = New System.Windows.Forms.ToolStripMenuItem()
        Me.mHilfeMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mDebugAktivieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.mProtokolldatei = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiCommLog = New System.Windows.Forms.ToolStripMenuItem()
        Me.mdash10 = New System.Windows.Forms.ToolStripSeparator()
        Me.mInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.yellow = New System.Windows.Forms.PictureBox()
        Me.red = New System.Windows.Forms.PictureBox()
        Me.green = New System.Windows.Forms.PictureBox()
        Me.CMDialogOpen = New System.Windows.Forms.OpenFileDialog()
        Me.Watchdog = New System.Windows.Forms.Timer(Me.components)
        Me.TimerComm = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Renamed = New System.Windows.Forms.Timer(Me.components)
        Me.sbTDSModul = New System.Windows.Forms.StatusStrip()
        Me.tsslQuelle = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslSoftware = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslAenderung = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslBerechtigungen = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslES = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslVALSARIX = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslPAR = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslIEC = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslLizenz = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslLizName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.CMDialogSave = New System.Windows.Forms.SaveFileDialog()
        Me.MainMenu1.SuspendLayout()
        CType(Me.yellow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.red, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.green, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sbTDSModul.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mProgramm, Me.mDatenquelle, Me.mPCEinstellungen, Me.Einstellungen, Me.mPassword, Me.mDFÜ, Me.mExperte, Me.mnuReadData, Me.mHilfeMenu})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(1277, 24)
        Me.MainMenu1.TabIndex = 6
        '
        'mProgramm
        '
        Me.mProgramm.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mBeenden})
        Me.mProgramm.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mProgramm.Name = "mProgramm"
        Me.mProgramm.Size = New System.Drawing.Size(46, 20)
        Me.mProgramm.Text = "&Datei"
        '
        'mBeenden
        '
        Me.mBeenden.Name = "mBeenden"
        Me.mBeenden.Size = New System.Drawing.Size(120, 22)
        Me.mBeenden.Text = "&Beenden"
        '
        'mDatenquelle
        '
        Me.mDatenquelle.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mQuelleTDS, Me.mQuelleDatei, Me.mdash6, Me.mTransmitParameterSatz})
        Me.mDatenquelle.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mDatenquelle.Name = "mDatenquelle"
        Me.mDatenquelle.Size = New System.Drawing.Size(82, 20)
        Me.mDatenquelle.Text = "Daten&quelle"
        '
        'mQuelleTDS
        '
        Me.mQuelleTDS.Checked = True
        Me.mQuelleTDS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mQuelleTDS.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mQuelleTDS.Name = "mQuelleTDS"
        Me.mQuelleTDS.Padding = New System.Windows.Forms.Padding(1)
        Me.mQuelleTDS.Size = New System.Drawing.Size(211, 22)
        Me.mQuelleTDS.Text = "&Gerät (Schnittstelle)"
        '
        'mQuelleDatei
        '
        Me.mQuelleDatei.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mQuelleDatei.Name = "mQuelleDatei"
        Me.mQuelleDatei.Size = New System.Drawing.Size(209, 22)
        Me.mQuelleDatei.Text = "&Datei"
        '
        'mdash6
        '
        Me.mdash6.Name = "mdash6"
        Me.mdash6.Size = New System.Drawing.Size(206, 6)
        '
        'mTransmitParameterSatz
        '
        Me.mTransmitParameterSatz.Name = "mTransmitParameterSatz"
        Me.mTransmitParameterSatz.Size = New System.Drawing.Size(209, 22)
        Me.mTransmitParameterSatz.Text = "Parametersatz übertra&gen"
        '
        'mPCEinstellungen
        '
        Me.mPCEinstellungen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mSchnittstellen, Me.mVerzeichnisse})
        Me.mPCEinstellungen.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mPCEinstellungen.Name = "mPCEinstellungen"
        Me.mPCEinstellungen.Size = New System.Drawing.Size(90, 20)
        Me.mPCEinstellungen.Text = "&Einstellungen"
        '
        'mSchnittstellen
        '
        Me.mSchnittstellen.Name = "mSchnittstellen"
        Me.mSchnittstellen.Size = New System.Drawing.Size(145, 22)
        Me.mSchnittstellen.Text = "Schnittstellen"
        '
        'mVerzeichnisse
        '
        Me.mVerzeichnisse.Name = "mVerzeichnisse"
        Me.mVerzeichnisse.Size = New System.Drawing.Size(145, 22)
        Me.mVerzeichnisse.Text = "Verzeichnisse"
        '
        'Einstellungen
        '
        Me.Einstellungen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mKundeRealAllParameter, Me.mDateTime, Me.mdash5, Me.mAktuelleWerte, Me.mnuKM2Geraete, Me.mImpulswerteE, Me.mImpulswerteA, Me.mnuKKorrektur, Me.Stromversorgung, Me.mEinstellungen, Me.mDfuTDS, Me.mdash4, Me.mnuDiagnose, Me.mnuLog, Me.mdash7, Me.mnuConvertPar})
        Me.Einstellungen.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.Einstellungen.Name = "Einstellungen"
        Me.Einstellungen.Size = New System.Drawing.Size(118, 20)
        Me.Einstellungen.Text = "&Geräte-Funktionen"
        '
        'mKundeRealAllParameter
        '
        Me.mKundeRealAllParameter.Name = "mKundeRealAllParameter"
        Me.mKundeRealAllParameter.Size = New System.Drawing.Size(277, 22)
        Me.mKundeRealAllParameter.Text = "Alle Pa&rameter"
        '
        'mDateTime
        '
        Me.mDateTime.Name = "mDateTime"
        Me.mDateTime.Size = New System.Drawing.Size(277, 22)
        Me.mDateTime.Text = "&Datum / Uhrzeit"
        '
        'mdash5
        '
        Me.mdash5.Name = "mdash5"
        Me.mdash5.Size = New System.Drawing.Size(274, 6)
        '
        'mAktuelleWerte
        '
        Me.mAktuelleWerte.Name = "mAktuelleWerte"
        Me.mAktuelleWerte.Size = New System.Drawing.Size(277, 22)
        Me.mAktuelleWerte.Text = "&Aktuelle Werte"
        '
        'mnuKM2Geraete
        '
        Me.mnuKM2Geraete.Name = "mnuKM2Geraete"
        Me.mnuKM2Geraete.Size = New System.Drawing.Size(277, 22)
        Me.mnuKM2Geraete.Text = "Angeschlossene Geräte"
        Me.mnuKM2Geraete.Visible = False
        '
        'mImpulswerteE
        '
        Me.mImpulswerteE.Name = "mImpulswerteE"
        Me.mImpulswerteE.Size = New System.Drawing.Size(277, 22)
        Me.mImpulswerteE.Text = "E&ingänge"
        '
        'mImpulswerteA
        '
        Me.mImpulswerteA.Name = "mImpulswerteA"
        Me.mImpulswerteA.Size = New System.Drawing.Size(277, 22)
        Me.mImpulswerteA.Text = "A&usgänge"
        '
        'mnuKKorrektur
        '
        Me.mnuKKorrektur.Name = "mnuKKorrektur"
        Me.mnuKKorrektur.Size = New System.Drawing.Size(277, 22)
        Me.mnuKKorrektur.Text = "K-Korrektur"
        '
        'Stromversorgung
        '
        Me.Stromversorgung.Name = "Stromversorgung"
        Me.Stromversorgung.Size = New System.Drawing.Size(277, 22)
        Me.Stromversorgung.Text = "&Stromversorgung"
        '
        'mEinstellungen
        '
        Me.mEinstellungen.Name = "mEinstellungen"
        Me.mEinstellungen.Size = New System.Drawing.Size(277, 22)
        Me.mEinstellungen.Text = "&Herstellerangaben"
        '
        'mDfuTDS
        '
        Me.mDfuTDS.Name = "mDfuTDS"
        Me.mDfuTDS.Size = New System.Drawing.Size(277, 22)
        Me.mDfuTDS.Text = "Sch&nittstellen"
        '
        'mdash4
        '
        Me.mdash4.Name = "mdash4"
        Me.mdash4.Size = New System.Drawing.Size(274, 6)
        '
        'mnuDiagnose
        '
        Me.mnuDiagnose.Name = "mnuDiagnose"
        Me.mnuDiagnose.Size = New System.Drawing.Size(277, 22)
        Me.mnuDiagnose.Text = "Flashdiagnose/Setup Speicher,Modem"
        '
        'mnuLog
        '
        Me.mnuLog.Name = "mnuLog"
        Me.mnuLog.Size = New System.Drawing.Size(277, 22)
        Me.mnuLog.Text = "&Logbücher bearbeiten"
        '
        'mdash7
        '
        Me.mdash7.Name = "mdash7"
        Me.mdash7.Size = New System.Drawing.Size(274, 6)
        '
        'mnuConvertPar
        '
        Me.mnuConvertPar.Name = "mnuConvertPar"
        Me.mnuConvertPar.Size = New System.Drawing.Size(277, 22)
        Me.mnuConvertPar.Text = "Sensor-Parameter"
        '
        'mPassword
        '
        Me.mPassword.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mPasswordLogin, Me.mPasswords})
        Me.mPassword.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mPassword.Name = "mPassword"
        Me.mPassword.Size = New System.Drawing.Size(76, 20)
        Me.mPassword.Text = "Pass&wörter"
        '
        'mPasswordLogin
        '
        Me.mPasswordLogin.Name = "mPasswordLogin"
        Me.mPasswordLogin.Size = New System.Drawing.Size(173, 22)
        Me.mPasswordLogin.Text = "Passwort &eingeben"
        '
        'mPasswords
        '
        Me.mPasswords.Name = "mPasswords"
        Me.mPasswords.Size = New System.Drawing.Size(173, 22)
        Me.mPasswords.Text = "Passwörter ändern"
        '
        'mDFÜ
        '
        Me.mDFÜ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuModem, Me.mnuIP})
        Me.mDFÜ.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mDFÜ.Name = "mDFÜ"
        Me.mDFÜ.Size = New System.Drawing.Size(41, 20)
        Me.mDFÜ.Text = "D&FÜ"
        '
        'mnuModem
        '
        Me.mnuModem.Name = "mnuModem"
        Me.mnuModem.Size = New System.Drawing.Size(177, 22)
        Me.mnuModem.Text = "Modemverbindung"
        '
        'mnuIP
        '
        Me.mnuIP.Name = "mnuIP"
        Me.mnuIP.Size = New System.Drawing.Size(177, 22)
        Me.mnuIP.Text = "IP-Verbindung"
        '
        'mExperte
        '
        Me.mExperte.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mInit, Me.mnuMWSVORBER, Me.mnuMWSPruefEnde, Me.mnuSystembefehle, Me.Sonderbefehle})
        Me.mExperte.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mExperte.Name = "mExperte"
        Me.mExperte.Size = New System.Drawing.Size(58, 20)
        Me.mExperte.Text = "Experte"
        '
        'mInit
        '
        Me.mInit.Name = "mInit"
        Me.mInit.Size = New System.Drawing.Size(213, 22)
        Me.mInit.Text = "&Initialisierung"
        '
        'mnuMWSVORBER
        '
        Me.mnuMWSVORBER.Name = "mnuMWSVORBER"
        Me.mnuMWSVORBER.Size = New System.Drawing.Size(213, 22)
        Me.mnuMWSVORBER.Text = "MWS-Prüfung vorbereiten"
        '
        'mnuMWSPruefEnde
        '
        Me.mnuMWSPruefEnde.Name = "mnuMWSPruefEnde"
        Me.mnuMWSPruefEnde.Size = New System.Drawing.Size(213, 22)
        Me.mnuMWSPruefEnde.Text = "MWS-Prüfung &beenden"
        '
        'mnuSystembefehle
        '
        Me.mnuSystembefehle.Name = "mnuSystembefehle"
        Me.mnuSystembefehle.Size = New System.Drawing.Size(213, 22)
        Me.mnuSystembefehle.Text = "Spezielle S&ystembefehle"
        '
        'Sonderbefehle
        '
        Me.Sonderbefehle.Name = "Sonderbefehle"
        Me.Sonderbefehle.Size = New System.Drawing.Size(213, 22)
        Me.Sonderbefehle.Text = "Sonderbefe&hle"
        '
        'mnuReadData
        '
        Me.mnuReadData.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuReadData.Name = "mnuReadData"
        Me.mnuReadData.Size = New System.Drawing.Size(103, 20)
        Me.mnuReadData.Text = "Daten&auslesung"
        '
        'mHilfeMenu
        '
        Me.mHilfeMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelp, Me.mDebugAktivieren, Me.mProtokolldatei, Me.ToolStripSeparator1, Me.tsmiCommLog, Me.mdash10, Me.mInfo})
        Me.mHilfeMenu.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mHilfeMenu.Name = "mHilfeMenu"
        Me.mHilfeMenu.Size = New System.Drawing.Size(44, 20)
        Me.mHilfeMenu.Text = "&Hilfe"
        '
        'mnuHelp
        '
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.mnuHelp.Size = New System.Drawing.Size(198, 22)
        Me.mnuHelp.Text = "&Hilfe"
        '
        'mDebugAktivieren
        '
        Me.mDebugAktivieren.Name = "mDebugAktivieren"
        Me.mDebugAktivieren.Size = New System.Drawing.Size(198, 22)
        Me.mDebugAktivieren.Text = "Debug aktivieren"
        '
        'mProtokolldatei
        '
        Me.mProtokolldatei.Name = "mProtokolldatei"
        Me.mProtokolldatei.Size = New System.Drawing.Size(198, 22)
        Me.mProtokolldatei.Text = "Protokolldatei anzeigen"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(195, 6)
        '
        'tsmiCommLog
        '
        Me.tsmiCommLog.Name = "tsmiCommLog"
        Me.tsmiCommLog.Size = New System.Drawing.Size(198, 22)
        Me.tsmiCommLog.Tag = "1111"
        Me.tsmiCommLog.Text = "Kommunikation"
        '
        'mdash10
        '
        Me.mdash10.Name = "mdash10"
        Me.mdash10.Size = New System.Drawing.Size(195, 6)
        '
        'mInfo
        '
        Me.mInfo.Name = "mInfo"
        Me.mInfo.Size = New System.Drawing.Size(198, 22)
        Me.mInfo.Text = "&Über TDSModul"
        '
        'yellow
        '
        Me.yellow.BackColor = System.Drawing.SystemColors.Control
        Me.yellow.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.yellow.Cursor = System.Windows.Forms.Cursors.Default
        Me.yellow.Dock = System.Windows.Forms.DockStyle.Top
        Me.yellow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.yellow.Image = CType(resources.GetObject("yellow.Image"), System.Drawing.Image)
        Me.yellow.Location = New System.Drawing.Point(0, 73)
        Me.yellow.Name = "yellow"
        Me.yellow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.yellow.Size = New System.Drawing.Size(1277, 25)
        Me.yellow.TabIndex = 3
        Me.yellow.TabStop = False
        Me.yellow.Visible = False
        '
        'red
        '
        Me.red.BackColor = System.Drawing.SystemColors.Control
        Me.red.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.red.Cursor = System.Windows.Forms.Cursors.Default
        Me.red.Dock = System.Windows.Forms.DockStyle.Top
        Me.red.ForeColor = System.Drawing.SystemColors.ControlText
        Me.red.Image = CType(resources.GetObject("red.Image"), System.Drawing.Image)
        Me.red.Location = New System.Drawing.Point(0, 49)
        Me.red.Name = "red"
        Me.red.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.red.Size = New System.Drawing.Size(1277, 24)
        Me.red.TabIndex = 2
        Me.red.TabStop = False
        Me.red.Visible = False
        '
        'green
        '
        Me.green.BackColor = System.Drawing.SystemColors.Control
        Me.green.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.green.Cursor = System.Windows.Forms.Cursors.Default
        Me.green.Dock = System.Windows.Forms.DockStyle.Top
        Me.green.ForeColor = System.Drawing.SystemColors.ControlText
        Me.green.Image = CType(resources.GetObject("green.Image"), System.Drawing.Image)
        Me.green.Location = New System.Drawing.Point(0, 24)
        Me.green.Name = "green"
        Me.green.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.green.Size = New System.Drawing.Size(1277, 25)
        Me.green.TabIndex = 1
        Me.green.TabStop = False
        Me.green.Visible = False
        '
        'Watchdog
        '
        Me.Watchdog.Interval = 1000
        '
        'TimerComm
        '
        Me.TimerComm.Interval = 1
        '
        'Timer_Renamed
        '
        Me.Timer_Renamed.Interval = 1
        '
        'sbTDSModul
        '
        Me.sbTDSModul.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.sbTDSModul.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslQuelle, Me.tsslStatus, Me.tsslSoftware, Me.tsslAenderung, Me.tsslBerechtigungen, Me.tsslES, Me.tsslVALSARIX, Me.tsslPAR, Me.tsslIEC, Me.tsslLizenz, Me.tsslLizName})
        Me.sbTDSModul.Location = New System.Drawing.Point(0, 688)
        Me.sbTDSModul.Name = "sbTDSModul"
        Me.sbTDSModul.ShowItemToolTips = True
        Me.sbTDSModul.Size = New System.Drawing.Size(1277, 32)
        Me.sbTDSModul.TabIndex = 0
        '
        'tsslQuelle
        '
        Me.tsslQuelle.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.tsslQuelle.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.tsslQuelle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsslQuelle.Margin = New System.Windows.Forms.Padding(0)
        Me.tsslQuelle.Name = "tsslQuelle"
        Me.tsslQuelle.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.tsslQuelle.Size = New System.Drawing.Size(14, 32)
        Me.tsslQuelle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsslQuelle.ToolTipText = "Datenquelle"
        '
        'tsslStatus
        '
        Me.tsslStatus.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.tsslStatus.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.tsslStatus.Margin = New System.Windows.Forms.Padding(0)
        Me.tsslStatus.Name = "tsslStatus"
        Me.tsslStatus.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.tsslStatus.Size = New System.Drawing.Size(14, 32)
        Me.tsslStatus.ToolTipText = "Status der Modemverbindung"
        '
        'tsslSoftware
        '
        Me.tsslSoftware.AutoSize = False
        Me.tsslSoftware.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.tsslSoftware.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.tsslSoftware.Margin = New System.Windows.Forms.Padding(0)
        Me.tsslSoftware.Name = "tsslSoftware"
        Me.tsslSoftware.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.tsslSoftware.Size = New System.Drawing.Size(120, 32)
        Me.tsslSoftware.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsslSoftware.ToolTipText = "Geräte-Kennung"
        '
        'tsslAenderung
        '
        Me.tsslAenderung.AutoSize = False
        Me.tsslAenderung.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.tsslAenderung.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.tsslAenderung.Margin = New System.Windows.Forms.Padding(0)
        Me.tsslAenderung.Name = "tsslAenderung"
        Me.tsslAenderung.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.tsslAenderung.Size = New System.Drawing.Size(120, 32)
        Me.tsslAenderung.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsslAenderung.ToolTipText = "Anzahl Änderungen, die durchgeführt werden sollen"
        '
        'tsslBerechtigungen
        '
        Me.tsslBerechtigungen.AutoSize = False
        Me.tsslBerechtigungen.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.tsslBerechtigungen.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.tsslBerechtigungen.Margin = New System.Windows.Forms.Padding(0)
        Me.tsslBerechtigungen.Name = "tsslBerechtigungen"
        Me.tsslBerechtigungen.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.tsslBerechtigungen.Size = New System.Drawing.Size(100, 32)
        Me.tsslBerechtigungen.Text = "Berechtigungen:"
        Me.tsslBerechtigungen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsslBerechtigungen.ToolTipText = "Berechtigungen"
        '
        'tsslES
        '
        Me.tsslES.AutoSize = False
        Me.tsslES.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.tsslES.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.tsslES.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsslES.ImageTransparentColor = System.Drawing.Color.White
        Me.tsslES.Margin = New System.Windows.Forms.Padding(0)
        Me.tsslES.Name = "tsslES"
        Me.tsslES.Padding = New System.Windows.Forms.Padding(5)
        Me.tsslES.Size = New System.Drawing.Size(55, 32)
        Me.tsslES.Text = "ES"
        Me.tsslES.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsslES.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.tsslES.ToolTipText = "Berechtigung Eichschalter"
        '
        'tsslVALSARIX
        '
        Me.tsslVALSARIX.AutoSize = False
        Me.tsslVALSARIX.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.tsslVALSARIX.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.tsslVALSARIX.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsslVALSARIX.ImageTransparentColor = System.Drawing.Color.White
        Me.tsslVALSARIX.Margin = New System.Windows.Forms.Padding(0)
        Me.tsslVALSARIX.Name = "tsslVALSARIX"
        Me.tsslVALSARIX.Padding = New System.Windows.Forms.Padding(5)
        Me.tsslVALSARIX.Size = New System.Drawing.Size(55, 32)
        Me.tsslVALSARIX.Text = "RMA"
        Me.tsslVALSARIX.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsslVALSARIX.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.tsslVALSARIX.ToolTipText = "Berechtigung RMA-Passwort"
        '
        'tsslPAR
        '
        Me.tsslPAR.AutoSize = False
        Me.tsslPAR.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.tsslPAR.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.tsslPAR.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsslPAR.ImageTransparentColor = System.Drawing.Color.White
        Me.tsslPAR.Margin = New System.Windows.Forms.Padding(0)
        Me.tsslPAR.Name = "tsslPAR"
        Me.tsslPAR.Padding = New System.Windows.Forms.Padding(5)
        Me.tsslPAR.Size = New System.Drawing.Size(55, 32)
        Me.tsslPAR.Text = "PAR"
        Me.tsslPAR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsslPAR.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.tsslPAR.ToolTipText = "Berechtigungen Parametrier-Passwort"
        '
        'tsslIEC
        '
        Me.tsslIEC.AutoSize = False
        Me.tsslIEC.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.tsslIEC.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.tsslIEC.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsslIEC.ImageTransparentColor = System.Drawing.Color.White
        Me.tsslIEC.Margin = New System.Windows.Forms.Padding(0)
        Me.tsslIEC.Name = "tsslIEC"
        Me.tsslIEC.Padding = New System.Windows.Forms.Padding(5)
        Me.tsslIEC.Size = New System.Drawing.Size(55, 32)
        Me.tsslIEC.Text = "IEC"
        Me.tsslIEC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsslIEC.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.tsslIEC.ToolTipText = "Berechtigungen IEC-Passwort"
        '
        'tsslLizenz
        '
        Me.tsslLizenz.AutoSize = False
        Me.tsslLizenz.BorderSides = CType(((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsslLizenz.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.tsslLizenz.Margin = New System.Windows.Forms.Padding(0)
        Me.tsslLizenz.Name = "tsslLizenz"
        Me.tsslLizenz.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.tsslLizenz.Size = New System.Drawing.Size(55, 32)
        Me.tsslLizenz.Text = "Lizenz: "
        Me.tsslLizenz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsslLizenz.ToolTipText = "Lizenz"
        '
        'tsslLizName
        '
        Me.tsslLizName.BorderSides = CType(((System.Windows.Forms.ToolStripStatusLabelBorderSides.Top Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsslLizName.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.tsslLizName.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsslLizName.Margin = New System.Windows.Forms.Padding(0)
        Me.tsslLizName.Name = "tsslLizName"
        Me.tsslLizName.Padding = New System.Windows.Forms.Padding(5)
        Me.tsslLizName.Size = New System.Drawing.Size(588, 32)
        Me.tsslLizName.Spring = True
        Me.tsslLizName.Text = "Lizenz"
        Me.tsslLizName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mdiTDSModul
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1277, 720)
        Me.Controls.Add(Me.yellow)
        Me.Controls.Add(Me.red)
        Me.Controls.Add(Me.green)
        Me.Controls.Add(Me.sbTDSModul)
        Me.Controls.Add(Me.MainMenu1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 11)
        Me.Name = "mdiTDSModul"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "TDSModul"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.yellow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.red, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.green, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sbTDSModul.ResumeLayout(False)
        Me.sbTDSModul.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
