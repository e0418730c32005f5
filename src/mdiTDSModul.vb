' The application's main MDI window. Most menu handlers put a child form into TDSModul.Formular,
' choose whether that form reads its parameters from the device or fills itself from values
' already held, and then show it through ShowFormular. The checked state of mQuelleTDS and
' mQuelleDatei selects the data source (device or loaded parameter file), and many handlers branch
' on it. Timer_Renamed paces command repeats and splits long waits into one-minute slices,
' TimerComm polls CheckAntwort, and Watchdog counts elapsed time and watches the carrier.
' UpdateStatusBar rebuilds the status strip from the shared TDS and TDSModul state.
Imports System.Threading
Imports Microsoft.VisualBasic.Compatibility.VB6

Friend Class mdiTDSModul
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Backing field for FTestCom; it stays Nothing until the getter first runs or a value is
    ''' assigned.
    ''' </summary>
    Private _comTest As MySerialCom = Nothing

    Public Property FTestCom As MySerialCom
        Get
            ' Created lazily on first read: 9600 baud, no parity, one stop bit, 8 data bits, COM1.
            ' Assigning Nothing makes the next read build a fresh object.
            If _comTest Is Nothing Then _comTest = New MySerialCom(9600, IO.Ports.Parity.None, IO.Ports.StopBits.One, 8, "COM1")
            Return _comTest
        End Get
        Set(value As MySerialCom)
            _comTest = value
        End Set
    End Property

    ''' <summary>
    ''' Private, and nothing here assigns it after the initializer, so it stays True. With device
    ''' source every menu handler below therefore reads from the device; the Newvalues branch is
    ''' reached only when mQuelleDatei is checked.
    ''' </summary>
    Dim C_Always_ReadParams As Boolean = True
    ''' <summary>
    ''' While True, ShowFormular holds back showing the next form.
    ''' </summary>
    Public FAnimationIsRunning As Boolean = False

    ''' <summary>
    ''' Callers must set TDSModul.Formular first. DoEvents lets timer ticks and other handlers run
    ''' during the 50 ms wait loop, which is how FAnimationIsRunning can become False while this
    ''' method waits.
    ''' </summary>
    Public Sub ShowFormular()
        Do While FAnimationIsRunning
            Thread.Sleep(50)
            System.Windows.Forms.Application.DoEvents()
        Loop

        If Not FCom Is Nothing Then
        End If

        If Not ModEther.FTCPClient Is Nothing Then
        End If
        ' Records the shown form's name in TDSModul.window; this overwrites any value a handler
        ' set before calling here.
        TDSModul.window = TDSModul.Formular.Name
        TDSModul.Formular.Show()
        TDSModul.Formular.Activate()
    End Sub

    ''' <summary>
    ''' Shared handler pattern: clear TDSModul.window, pick the target form, prepare its data, then
    ''' ShowFormular. With device source the form reads via cmdRead_Click. With file source,
    ''' Newvalues decides: False fills the form from held values, True reads as in the device case.
    ''' </summary>
    Public Sub mnuMWSPruefEnde_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuMWSPruefEnde.Click
        TDSModul.window = ""
        TDSModul.Formular = frmMWSBeenden

        ' And is not short-circuiting, so mQuelleDatei.Checked is evaluated even though the first
        ' operand is always True.
        If C_Always_ReadParams And (Not mQuelleDatei.Checked) Then
            'Auslesen beim Starten des Formulars
            frmMWSBeenden.cmdRead_Click(Nothing, New System.EventArgs)
        Else
            If Not Newvalues() Then
                frmMWSBeenden.FilltxtGeraet_Beenden(False)
            Else
                frmMWSBeenden.cmdRead_Click(Nothing, New System.EventArgs)
            End If
        End If

        ' Runs last so the form appears only after its data was prepared and any running animation
        ' ended.
        ShowFormular()

    End Sub

    ''' <summary>
    ''' Same source-dependent read-or-fill pattern, targeting frmMWSVorbereiten and its
    ''' FilltxtGeraet.
    ''' </summary>
    Public Sub mnuMWSVorber_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuMWSVORBER.Click
        TDSModul.window = ""
        TDSModul.Formular = frmMWSVorbereiten

        If C_Always_ReadParams And (Not mQuelleDatei.Checked) Then
            'Auslesen beim Starten des Formulars
            frmMWSVorbereiten.cmdRead_Click(Nothing, New System.EventArgs)
        Else
            If Not Newvalues() Then
                frmMWSVorbereiten.FilltxtGeraet(False)
            Else
                frmMWSVorbereiten.cmdRead_Click(Nothing, New System.EventArgs)
            End If
        End If
        ShowFormular()
    End Sub
    ''' <summary>
    ''' Unlike the MWS handlers, this one does not clear TDSModul.window first; the old value stays
    ''' until ShowFormular replaces it.
    ''' </summary>
    Public Sub mnuConvertPar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuConvertPar.Click
        TDSModul.Formular = frmConvertPar


        If C_Always_ReadParams And (Not mQuelleDatei.Checked) Then
            'Auslesen beim Starten des Formulars
            frmConvertPar.cmdRead_Click(Nothing, New System.EventArgs)
        Else
            If Not Newvalues() Then
                frmConvertPar.FillInValues()
            Else
                frmConvertPar.cmdRead_Click(Nothing, New System.EventArgs)
            End If
        End If
        ShowFormular()
    End Sub

    ''' <summary>
    ''' Same read-or-fill pattern for frmK_Korrektur, also leaving TDSModul.window untouched until
    ''' ShowFormular.
    ''' </summary>
    Private Sub mnuKKorrektur_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuKKorrektur.Click
        TDSModul.Formular = frmK_Korrektur
        If C_Always_ReadParams And (Not mQuelleDatei.Checked) Then
            'Auslesen beim Starten des Formulars
            frmK_Korrektur.cmdRead_Click(Nothing, New System.EventArgs)
        Else
            If Not Newvalues() Then
                frmK_Korrektur.FillInValues()
            Else
                frmK_Korrektur.cmdRead_Click(Nothing, New System.EventArgs)
            End If
        End If
        ShowFormular()
    End Sub

    ''' <summary>
    ''' Same read-or-fill pattern for frmKM2Geraete, with TDSModul.window cleared first.
    ''' </summary>
    Public Sub mnuKM2Geraete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuKM2Geraete.Click
        TDSModul.window = ""
        TDSModul.Formular = frmKM2Geraete
        If C_Always_ReadParams And (Not mQuelleDatei.Checked) Then
            'Auslesen beim Starten des Formulars
            frmKM2Geraete.cmdRead_Click(Nothing, New System.EventArgs)
        Else
            If Not Newvalues() Then
                frmKM2Geraete.FillInValues()
            Else
                frmKM2Geraete.cmdRead_Click(Nothing, New System.EventArgs)
            End If
        End If
        ShowFormular()
    End Sub

    ''' <summary>
    ''' Refreshes the logs before showing them. Formular is not changed and ShowFormular is not
    ''' used, so there is no wait on the animation flag.
    ''' </summary>
    Public Sub mnuReadData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuReadData.Click
        frmLogs.cmdAktualisieren_Click(Nothing, New System.EventArgs)
        frmLogs.Show()
    End Sub

    ''' <summary>
    ''' Switches to device source first, which also hides open windows. Closing the default instance
    ''' disposes it, so the CommandType and HelpContextID set next land on a new instance before it
    ''' is shown.
    ''' </summary>
    Public Sub mnuSystembefehle_Click(sender As Object, e As EventArgs) Handles mnuSystembefehle.Click
        mQuelleTDS_Click(sender, e)
        frmSonderCommand.Close()
        frmSonderCommand.CommandType = "SYSTEM"
        frmSonderCommand.HelpContextID = 620
        frmSonderCommand.Show()
        frmSonderCommand.Activate()
    End Sub

    ''' <summary>
    ''' The single comm-log window: Nothing while none is open, set by tsmiCommLog_Click, and reset
    ''' to Nothing by CommLogClosing.
    ''' </summary>
    Dim _frmCommLog As frmCommLog = Nothing
    Public Sub mSchnittstellen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mSchnittstellen.Click
        ' Closing the comm log runs CommLogClosing, which detaches the trace callbacks before the
        ' transfer settings open.
        If _frmCommLog IsNot Nothing Then
            _frmCommLog.Close()
        End If
        HideAllWindows(frmTransfer.Name, 2)
        frmTransfer.Show()
        frmTransfer.Activate()
    End Sub

    ''' <summary>
    ''' Same source-dependent pattern, but both the device path and the Newvalues path call
    ''' CmdWrite_Click on frmBatterie rather than a read.
    ''' </summary>
    Public Sub Stromversorgung_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Stromversorgung.Click
        TDSModul.Formular = frmBatterie
        If C_Always_ReadParams And (Not mQuelleDatei.Checked) Then
            'Auslesen beim Starten des Formulars
            frmBatterie.CmdWrite_Click(Nothing, New System.EventArgs)
        Else
            If Not Newvalues() Then
                frmBatterie.FillInBatterieValues()
            Else
                frmBatterie.CmdWrite_Click(Nothing, New System.EventArgs)
            End If
        End If
        ShowFormular()
    End Sub
    ''' <summary>
    ''' The form depends on TDS.Typ. "KM2", "TDS" or "MCO" use frmLatestValues; any other value,
    ''' including an empty one, uses frmTCValues. Either form stays minimized while its data is read
    ''' or filled.
    ''' </summary>
    Public Sub mAktuelleWerte_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mAktuelleWerte.Click
        TDSModul.window = ""

        If TDS.Typ = "KM2" Or TDS.Typ = "TDS" Or TDS.Typ = "MCO" Then
            TDSModul.Formular = frmLatestValues
            TDSModul.Formular.WindowState = System.Windows.Forms.FormWindowState.Minimized
            If C_Always_ReadParams And (Not mQuelleDatei.Checked) Then
                'Auslesen beim Starten des Formulars
                frmLatestValues.cmdRead_Click(Nothing, New System.EventArgs)
            Else
                If Not Newvalues() Then
                    frmLatestValues.FillInValuesLatestValues()
                Else
                    frmLatestValues.cmdRead_Click(Nothing, New System.EventArgs)
                End If
            End If

        Else
            TDSModul.Formular = frmTCValues
            TDSModul.Formular.WindowState = System.Windows.Forms.FormWindowState.Minimized
            If C_Always_ReadParams And (Not mQuelleDatei.Checked) Then
                'Auslesen beim Starten des Formulars
                frmTCValues.cmdRead_Click(Nothing, New System.EventArgs)
            Else
                If Not Newvalues() Then
                    frmTCValues.FillInValues()
                Else
                    frmTCValues.cmdRead_Click(Nothing, New System.EventArgs)
                End If
            End If
        End If

        ShowFormular()

        ' Formular still refers to whichever form was chosen above, so this restores that one to
        ' normal size after ShowFormular.
        TDSModul.Formular.WindowState = System.Windows.Forms.FormWindowState.Normal
    End Sub

    Public Sub mBeenden_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mBeenden.Click
        ' Closing raises FormClosing, which writes the ENDUP protocol entry.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Unlike the other handlers, with device source this starts a READDATETIME command run bound
    ''' to FRMDATETIME, then shows the form. With file source it calls SaveValues(21) and lets the
    ''' form show itself. If neither source is checked, nothing happens.
    ''' </summary>
    Public Sub mDateTime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mDateTime.Click
        TDSModul.Formular = frmDateTime
        If mQuelleTDS.Checked Then
            TDSModul.CommandSet = "READDATETIME"
            TDSModul.window = "FRMDATETIME"
            StartReadParameter(True)
            ' ShowFormular replaces the FRMDATETIME value in TDSModul.window with the form's Name.
            ShowFormular()
        ElseIf mQuelleDatei.Checked Then
            SaveValues(21)
            frmDateTime.ShowFrmDateTime()
        End If
    End Sub

    ''' <summary>
    ''' Same read-or-fill pattern; with held values frmDFU shows itself through ShowFrmDFU before
    ''' ShowFormular runs.
    ''' </summary>
    Public Sub mDfuTDS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mDfuTDS.Click
        TDSModul.Formular = frmDFU
        If C_Always_ReadParams And (Not mQuelleDatei.Checked) Then
            'Auslesen beim Starten des Formulars
            frmDFU.cmdRead_Click(Nothing, New System.EventArgs)
        Else
            If Not Newvalues() Then
                frmDFU.ShowFrmDFU()
            Else
                frmDFU.cmdRead_Click(Nothing, New System.EventArgs)
            End If
        End If
        ShowFormular()
    End Sub

    Public Sub mnuDiagnose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDiagnose.Click
        ' For licence "Basis" the special-command window is only hidden; the data source is not
        ' switched and nothing is shown.
        If (GetLizenzName() = "Basis") Then
            frmSonderCommand.Visible = False
            Exit Sub
        End If
        ' The rest mirrors mnuSystembefehle_Click, with command type DIAGNOSE and help topic 385.
        mQuelleTDS_Click(sender, e)
        frmSonderCommand.Close()
        frmSonderCommand.CommandType = "DIAGNOSE"
        frmSonderCommand.HelpContextID = 385
        frmSonderCommand.Show()
        frmSonderCommand.Activate()
    End Sub

    ''' <summary>
    ''' Same sequence as mnuSystembefehle_Click, with command type LOG and help topic 390.
    ''' </summary>
    Public Sub mnuLog_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuLog.Click
        mQuelleTDS_Click(sender, e)
        frmSonderCommand.Close()
        frmSonderCommand.CommandType = "LOG"
        frmSonderCommand.HelpContextID = 390
        frmSonderCommand.Show()
        frmSonderCommand.Activate()
    End Sub
    ''' <summary>
    ''' Startup order matters: constants are initialised before InitTDSModul, and device type
    ''' detection and the first Newvalues run while bProgrammstart is True. The flag is set back to
    ''' False only after the menu, painting, help and version steps.
    ''' </summary>
    Public Sub mdiTDSModul_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        modConst.InitValues()
        Me.IsMdiContainer = True
        ' Close is requested when InitTDSModul returns False; the steps that follow still run in
        ' this method.
        If Not InitTDSModul() Then
            Me.Close()
        End If
        bProgrammstart = True
        GeraeteTyp()

        Call Newvalues()

        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized

        UpdateMenu(0)

        ' The form's DoubleBuffered setting is whatever InitThisForm returns.
        Me.DoubleBuffered = MyHelper.InitThisForm(Me, False)
        ' The MDI background is a separate MdiClient control, so the gradient paint handler is
        ' attached to the first one found rather than to the form itself.
        For Each container As Control In Controls
            If TypeOf container Is MdiClient Then
                AddHandler container.Paint, AddressOf MyHelper.PaintGradient
                Exit For
            End If
        Next
        InitHelpProvider()
        IniFileUtils.WriteVersion("TDSModul.ini")
        bProgrammstart = False


        ' With no password set, the user is told to enter one and the password dialog opens before
        ' any other work.
        If TDSModul.Password = "" Then
            Dim antwort As String
            antwort = CStr(MsgBox("Bitte geben Sie ein Passwort für eine Zugangsebene ein," & vbNewLine & _
                             "ehe Sie mit TDSModul arbeiten!", MsgBoxStyle.Exclamation))
            mPasswordLogin_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' e.Cancel is read and written back unchanged, so closing is never vetoed here. The ENDUP
    ''' protocol entry is written on every close attempt.
    ''' </summary>
    Private Sub mdiTDSModul_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = e.Cancel
        Dim CloseReason As System.Windows.Forms.CloseReason = e.CloseReason
        GenerateProtocolEntry("ENDUP", "", "")
        e.Cancel = Cancel
    End Sub

    Private Sub mdiTDSModul_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End Sub

    ''' <summary>
    ''' Same read-or-fill pattern; with held values frmEinstellungen shows itself via
    ''' ShowFrmEinstellungen.
    ''' </summary>
    Public Sub mEinstellungen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mEinstellungen.Click
        TDSModul.Formular = frmEinstellungen
        If C_Always_ReadParams And (Not mQuelleDatei.Checked) Then
            'Auslesen beim Starten des Formulars
            frmEinstellungen.cmdRead_Click(Nothing, New System.EventArgs)
        Else
            If Not Newvalues() Then
                frmEinstellungen.ShowFrmEinstellungen()
            Else
                frmEinstellungen.cmdRead_Click(Nothing, New System.EventArgs)
            End If
        End If
        ShowFormular()
    End Sub

    ''' <summary>
    ''' Same pattern; on the held-values path gAskImpA also runs after the output values are filled.
    ''' </summary>
    Public Sub mImpulswerteA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mImpulswerteA.Click
        TDSModul.Formular = frmAusgaenge
        If C_Always_ReadParams And (Not mQuelleDatei.Checked) Then
            'Auslesen beim Starten des Formulars
            frmAusgaenge.cmdRead_Click(Nothing, New System.EventArgs)
        Else
            If Not Newvalues() Then
                frmAusgaenge.FillInValuesImpulsionValuesAusgang()
                gAskImpA()
            Else
                frmAusgaenge.cmdRead_Click(Nothing, New System.EventArgs)
            End If
        End If
        ShowFormular()
    End Sub

    ''' <summary>
    ''' Same read-or-fill pattern for the input pulse values.
    ''' </summary>
    Public Sub mImpulswerteE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mImpulswerteE.Click
        TDSModul.Formular = frmEingaenge
        If C_Always_ReadParams And (Not mQuelleDatei.Checked) Then
            'Auslesen beim Starten des Formulars
            frmEingaenge.cmdRead_Click(Nothing, New System.EventArgs)
        Else
            If Not Newvalues() Then
                frmEingaenge.FillInValuesImpulsionValues()
            Else
                frmEingaenge.cmdRead_Click(Nothing, New System.EventArgs)
            End If
        End If
        ShowFormular()
    End Sub

    ''' <summary>
    ''' Uses mode 1 of HideAllWindows with the main form's name before showing the info form.
    ''' </summary>
    Public Sub mInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mInfo.Click
        HideAllWindows(Me.Name, 1)
        frmInfo.Show()
        frmInfo.Activate()
    End Sub

    ''' <summary>
    ''' Reads from the device regardless of the selected data source.
    ''' </summary>
    Public Sub mInit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mInit.Click
        TDSModul.Formular = frmInit
        'Auslesen beim Starten des Formulars
        frmInit.cmdRead_Click(Nothing, New System.EventArgs)
        ShowFormular()
    End Sub

    Public Sub mKundeRealAllParameter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mKundeRealAllParameter.Click
        mReadAllParameter_Click()
    End Sub

    ''' <summary>
    ''' iTyp selects the mode: 3 (transfer) keeps the device's type and firmware, any other value
    ''' adopts the file's, and 1 skips re-initialisation on a type change. On OK, the source
    ''' switches to file and the path and file name are stored. On cancel, both names are cleared,
    ''' held data is deleted and False is returned, leaving the source check marks unchanged.
    ''' </summary>
    Function gLoadParametersatz_Click(ByRef iTyp As Short) As Boolean

        CMDialogOpen.InitialDirectory = TDSModul.VerzeichnisParameter
        If iTyp = 3 Then
            CMDialogOpen.Title = "Parametersatz übertragen"
        Else
            CMDialogOpen.Title = "Parametersatz laden"
        End If
        CMDialogOpen.Filter = "Parametersatz (*.par)|*.par|Alle Dateien|*.*"
        CMDialogOpen.ShowReadOnly = False
        CMDialogOpen.AutoUpgradeEnabled = False
        ' From here on runtime errors are skipped and execution continues with the next statement,
        ' so a failing step does not prevent the return value.
        On Error Resume Next

        If CMDialogOpen.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            TDSModul.sFileParameterSet = CMDialogOpen.FileName
            TDSModul.sFilenameParameterSet = CMDialogOpen.SafeFileName
            mQuelleDatei.Checked = True
            mQuelleTDS.Checked = False
            SaveValues(21)
            HideAllWindows(Me.Name, iTyp)
            ' A transfer (iTyp 3) keeps the device's type, which mTransmitParameterSatz_Click
            ' compares with the file's.
            If mQuelleTDS.Checked Or iTyp = 3 Then
            Else
                ' mQuelleTDS was just unchecked, so only iTyp decides this branch. The current
                ' type and firmware move to the Alt fields, the file's become active, and
                ' FWVersion is recomputed from "-" plus the firmware.
                TDS.TypAlt = TDS.Typ
                TDS.FirmwareAlt = TDS.Firmware
                TDS.Typ = TDS.TypParameterSatz
                TDS.Firmware = TDS.FirmwareParameterSatz
                FWVersion = getFWVersion("-" & TDS.Firmware)
            End If
            ' Example: device "TDS" and a file of type "KM2" loaded with iTyp 2 leave TypAlt "TDS"
            ' and Typ "KM2". They differ, so the database, command list and menus are rebuilt, and
            ' Alt is synced so the next comparison sees no change.
            If Not TDS.Typ = TDS.TypAlt Then
                If Not iTyp = 1 Then
                    gDbInit()
                    gFillCommands()
                    UpdateMenu(0)
                    TDS.TypAlt = TDS.Typ
                    TDS.FirmwareAlt = TDS.Firmware
                End If
            End If
            UpdateStatusBar()
            Return True
        Else
            TDSModul.sFileParameterSet = ""
            TDSModul.sFilenameParameterSet = ""
            DeleteData()
            Return False
        End If


    End Function


    ''' <summary>
    ''' Opens the dial-up settings in modem mode; mnuIP_Click opens the same form with DFUTyp(False)
    ''' and bModemGewählt False.
    ''' </summary>
    Public Sub mnuModem_Click(sender As Object, e As EventArgs) Handles mnuModem.Click
        frmModem.DFUTyp(True)
        bModemGewählt = True
        HideAllWindows(frmModem.Name, 2)
        frmModem.Show()
        frmModem.Activate()
    End Sub

    Public Sub mnuIP_Click(sender As Object, e As EventArgs) Handles mnuIP.Click
        frmModem.DFUTyp(False)
        bModemGewählt = False
        HideAllWindows(frmModem.Name, 2)
        frmModem.Show()
        frmModem.Activate()
    End Sub

    ''' <summary>
    ''' The Label5 and chkEichen controls of the password dialog are hidden for KM2 devices.
    ''' </summary>
    Public Sub mPasswordLogin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mPasswordLogin.Click
        frmPasswordEingabe.FillInValuesPasswordEingabe()
        frmPasswordEingabe.Label5.Visible = Not isKM2()
        frmPasswordEingabe.chkEichen.Visible = Not isKM2()
        frmPasswordEingabe.Show()
        frmPasswordEingabe.Activate()
    End Sub

    Public Sub mPasswords_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mPasswords.Click
        TDSModul.Formular = frmPasswords
        frmPasswords.Show()
        frmPasswords.Activate()
    End Sub

    Public Sub mVerzeichnisse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mVerzeichnisse.Click
        HideAllWindows(frmDirectories.Name, 2)
        frmDirectories.Show()
        frmDirectories.Activate()
    End Sub

    ''' <summary>
    ''' The question depends on the current state. Only a Yes answer flips bDebugAktiv and swaps the
    ''' menu caption between "Debug beenden" and "Debug aktivieren"; No leaves both unchanged.
    ''' </summary>
    Public Sub mDebugAktivieren_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mDebugAktivieren.Click
        Dim sMessage As String = ""
        Dim iAnswer As Short
        If bDebugAktiv Then
            iAnswer = CShort(MsgBox("Sollen die Aufzeichnung von Debug-Informationen beendet werden?", MsgBoxStyle.Question + MsgBoxStyle.YesNo))
        Else
            iAnswer = CShort(MsgBox("Achtung!" & vbCr & vbLf & "Für diese Sitzung von TDSModul werden Debug-Informationen in die Datei TDSModul.Log geschrieben!" & vbCr & vbLf & "Unter Hilfe/Protokolldatei anzeigen kann die Datei angesehen werden." & vbCr & vbLf & "Sind Sie sicher?", MsgBoxStyle.Question + MsgBoxStyle.YesNo))
        End If
        If Not bDebugAktiv Then
            If iAnswer = MsgBoxResult.Yes Then
                bDebugAktiv = True
                mDebugAktivieren.Text = "Debug beenden"
            End If
        Else
            If iAnswer = MsgBoxResult.Yes Then
                bDebugAktiv = False
                mDebugAktivieren.Text = "Debug aktivieren"
            End If
        End If
    End Sub

    Public Sub mProtokolldatei_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mProtokolldatei.Click
        frmLogdatei.Show()
        frmLogdatei.Activate()
    End Sub

    ''' <summary>
    ''' Loads a parameter file in mode 2. The menu is switched to mode 2 on success, or reset to
    ''' mode 0 when the dialog is cancelled.
    ''' </summary>
    Public Sub mQuelleDatei_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mQuelleDatei.Click
        If gLoadParametersatz_Click(2) Then
            UpdateMenu(2)
        Else
            UpdateMenu(0)
        End If
    End Sub

    ''' <summary>
    ''' Switches the source to the device. Pending changes are discarded and open windows are
    ''' hidden. The current type and firmware are copied into the Alt fields before GeraeteTyp
    ''' refreshes them, so a later type comparison has the previous values. The status label reads
    ''' Typ, "-V", Firmware.
    ''' </summary>
    Public Sub mQuelleTDS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mQuelleTDS.Click
        mQuelleDatei.Checked = False
        mQuelleTDS.Checked = True
        DeleteChangings()
        HideAllWindows(Me.Name, 2)
        TDSModul.window = ""
        'Gerätekennung vertauschen
        TDS.TypAlt = TDS.Typ
        TDS.FirmwareAlt = TDS.Firmware
        GeraeteTyp()
        UpdateMenu(0)
        tsslSoftware.Text = TDS.Typ & "-V" & TDS.Firmware
    End Sub

    ''' <summary>
    ''' Clears all held data before reading the complete parameter list into frmParameter.
    ''' </summary>
    Public Sub mReadAllParameter_Click()
        DeleteData()

        TDSModul.Formular = frmParameter
        'Auslesen beim Starten des Formulars
        frmParameter.cmdRead_Click(Nothing, New System.EventArgs)
        ShowFormular()

    End Sub
    ''' <summary>
    ''' Starts a WRITECOMMANDS run bound to FRMPARAMETER; no form is shown here.
    ''' </summary>
    Public Sub mWriteAllParameter_Click()
        TDSModul.CommandSet = "WRITECOMMANDS"
        TDSModul.window = "FRMPARAMETER"

        Call StartReadParameter(True)

    End Sub
    ''' <summary>
    ''' Loads a file in mode 3, so TDS.Typ still describes the device. The DEL entries keyed "aba",
    ''' "abb" and "abc" give the change marker, the file's type text and the number shown in the
    ''' confirmation. The parameter set is sent only if "aba" has a changed value and the device
    ''' type equals the file type.
    ''' </summary>
    Public Sub mTransmitParameterSatz_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mTransmitParameterSatz.Click
        'Parametersatz laden und gleichzeitig die Werte in das Gerät schreiben ohne
        'Änderungen zu speichern...
        Dim index As Integer
        Dim iCharPos As Short
        If gLoadParametersatz_Click(3) Then
            Dim DelPos, DelPosTyp, DelPosFI As Short
            DelPos = GetArrayNumber("aba")
            Dim sFabrikNummer As String
            DelPosTyp = GetArrayNumber("abb")
            DelPosFI = GetArrayNumber("abc")
            sFabrikNummer = TDS.DEL(DelPosFI).ChangedValue
            Dim sTDSValue As String
            sTDSValue = TDS.DEL(DelPosFI).Value
            Dim sFileValue As String
            sFileValue = TDS.DEL(DelPosTyp).Value
            Dim sTDSTyp As String
            ' An empty or "-" device value for the "abc" entry triggers GeraeteTyp, so the device
            ' type is refreshed before being compared.
            If sTDSValue = "" Or sTDSValue = "-" Then
                'Werte zunächst aktualisieren vom TDS, falls kein Wert im Speicher vorhanden ist
                GeraeteTyp()
            End If
            'Werte jetzt in jedem Fall aus dem Speicher holen
            'TDS-Typ nach dem Aktualisieren aus dem Speicher holen
            sTDSTyp = TDS.Typ
            'Alle bisherigen Änderungen sollen im TDS landen, da sie festgeschrieben werden
            'sollen im TDS. Das erreichen wir durch das Übertragen der GeänderteWerte
            'in die Vorgabewerte
            Dim sFiTyp As String
            sFileValue = TDS.DEL(DelPosTyp).ChangedValue
            ' The type is the text after the first "/", or the whole value if there is none.
            ' Example: "A/KM2" gives iCharPos 2 and Mid from position 3, so "KM2".
            iCharPos = CShort(InStr(sFileValue, "/"))
            If iCharPos > 0 Then
                sFiTyp = Mid(sFileValue, iCharPos + 1)
            Else
                sFiTyp = sFileValue
            End If

            If TDS.DEL(DelPos).ChangedValue <> "" Then
                ' Every ChangedValue is copied into ParameterSetValue before the type check, so
                ' the copy happens even when the types differ or the user declines.
                For index = 0 To TDS.DEL.Length - 1
                    TDS.DEL(index).ParameterSetValue = TDS.DEL(index).ChangedValue
                Next

                If sTDSTyp = sFiTyp Then
                    If MsgBox("Achtung!" & vbNewLine & _
                              "Wenn Sie fortfahren, werden alle Parameter im Gerät überschrieben!" & vbNewLine & vbNewLine & _
                              "Sind Sie sicher, dass der Parametersatz mit der Fabriknummer " & sFabrikNummer & vbNewLine & _
                              " in das Gerät geschrieben werden soll?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ' The source is switched to the device before the READALLCOMMANDS run
                        ' bound to FRMTRANSMIT1 starts.
                        Call mQuelleTDS_Click(mQuelleTDS, New System.EventArgs)
                        TDSModul.CommandSet = "READALLCOMMANDS"
                        TDSModul.window = "FRMTRANSMIT1"
                        Call StartReadParameter(True)
                    End If
                Else
                    Dim iAntwort As Short
                    ' On a type mismatch the user is only informed and nothing is sent.
                    iAntwort = CShort(MsgBox("Der Gerätetyp im Parameterfile und im Gerät sind unterschiedlich!" & vbNewLine & "Gerät:" & vbTab & vbTab & sTDSTyp & vbNewLine & "Parametersatz:" & vbTab & sFiTyp & vbNewLine & "Der Parametersatz wird nicht übertragen!", MsgBoxStyle.Information))
                End If
            End If
        End If
    End Sub

    Public Sub Sonderbefehle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sonderbefehle.Click
        frmSonderbefehl.Show()
        frmSonderbefehl.Activate()
    End Sub

    Public Sub mnuHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuHelp.Click
        ' The help topic is taken from the active MDI child, so the help shown depends on which
        ' child form is in front.
        Dim helpcontextid As Integer = MyHelpProvider.GetTDSHelpContextId(ActiveMdiChild)
        MyHelpProvider.ShowTDSHelp(Me, helpcontextid)
    End Sub

    ''' <summary>
    ''' Accessibility help requests on these three top-level menus open fixed topics: 100, 300 and
    ''' 600.
    ''' </summary>
    Private Sub InitHelpProvider()
        AddHandler mDatenquelle.QueryAccessibilityHelp, AddressOf ShowToolStripHelp
        AddHandler Einstellungen.QueryAccessibilityHelp, AddressOf ShowToolStripHelp
        AddHandler mExperte.QueryAccessibilityHelp, AddressOf ShowToolStripHelp
    End Sub

    Private Sub ShowToolStripHelp(ByVal sender As Object, ByVal e As QueryAccessibilityHelpEventArgs)
        ' The checks are independent, but sender is a single object, so at most one topic opens
        ' per request.
        If sender Is mDatenquelle Then
            'Datenquelle
            MyHelpProvider.ShowTDSHelp(Me, 100)
        End If
        If sender Is Einstellungen Then
            MyHelpProvider.ShowTDSHelp(Me, 300)
        End If
        If sender Is mExperte Then
            MyHelpProvider.ShowTDSHelp(Me, 600)
        End If

    End Sub

    ''' <summary>
    ''' Errors are skipped statement by statement, so one failing lookup leaves that label as it was
    ''' while the rest still updates. AnimationIconToggle is Static, so it keeps its value between
    ''' calls; each call during connection setup or teardown flips it and makes the icon blink.
    ''' </summary>
    Public Sub UpdateStatusBar()
        On Error Resume Next
        Static AnimationIconToggle As Short
        Dim sTyp, sFirm, sVerbindung As String
        ' An empty TDS.Typ falls back to the "ABB" value. The firmware falls back to "V" plus the
        ' "ABE" value, or to empty when no type is known either. Note that TDS.Firmware itself is
        ' shown without a "V".
        If TDS.Typ = "" Then
            sTyp = GetDelValue("ABB")
        Else
            sTyp = TDS.Typ
        End If
        If TDS.Firmware = "" Then
            If sTyp = "" Then
                sFirm = ""
            Else
                sFirm = "V" & GetDelValue("ABE")
            End If
        Else
            sFirm = TDS.Firmware
        End If
        If iVerbindungsart = 0 Then
            sVerbindung = "Modemverbindung "
        Else
            sVerbindung = "IP-Verbindung "
        End If

        ' In VB string comparison Nothing equals "", so these turn a Nothing result into an empty
        ' string before concatenation.
        If sTyp = vbNullString Then
            sTyp = ""
        End If
        If sFirm = vbNullString Then
            sFirm = ""
        End If
        tsslSoftware.Text = sTyp & "-" & sFirm

        tsslStatus.AutoSize = True
        ' Phase 1 shows red and "not active", 3 shows green and "active". Phases 2 and 4 alternate
        ' yellow with red or green on each call. Any other phase leaves text and image unchanged.
        Select Case TDSModul.Anrufphase
            Case 1
                tsslStatus.Text = "DFÜ-Verbindung NICHT aktiv"
                tsslStatus.Image = red.Image
            Case 2
                tsslStatus.Text = sVerbindung & "wird aufgebaut..."
                If AnimationIconToggle = 0 Then
                    tsslStatus.Image = yellow.Image
                    AnimationIconToggle = 1
                Else
                    tsslStatus.Image = red.Image
                    AnimationIconToggle = 0
                End If
            Case 3
                tsslStatus.Text = sVerbindung & "aktiv"
                tsslStatus.Image = green.Image
            Case 4
                tsslStatus.Text = sVerbindung & "wird abgebaut..."
                If AnimationIconToggle = 0 Then
                    tsslStatus.Image = yellow.Image
                    AnimationIconToggle = 1
                Else
                    tsslStatus.Image = green.Image
                    AnimationIconToggle = 0
                End If
        End Select

        ' Each right gets a green or red indicator according to GetRechte.
        If GetRechte("ES") Then
            tsslES.Image = green.Image
        Else
            tsslES.Image = red.Image
        End If
        If GetRechte("VALSARIX") Then
            tsslVALSARIX.Image = green.Image
        Else
            tsslVALSARIX.Image = red.Image
        End If
        If GetRechte("PAR") Then
            tsslPAR.Image = green.Image
        Else
            tsslPAR.Image = red.Image
        End If

        If GetRechte("IEC") Then
            tsslIEC.Image = green.Image
        Else
            tsslIEC.Image = red.Image
        End If

        tsslLizName.Text = GetLizenzName()
        ' The date "99.99.9999" marks unlimited use; any other value is shown as the end date.
        If TDSModul.Nutzungsdatum = "99.99.9999" Then
            tsslLizName.Text &= ", Nutzung unbegrenzt"
        Else
            tsslLizName.Text &= ", Nutzung bis " & TDSModul.Nutzungsdatum
        End If

        tsslQuelle.AutoSize = True
        Dim bES As Boolean
        ' bES hides the ES indicator for KM2, taken from the file's type or the device's. If
        ' neither source is checked, bES stays False and the label text is left unchanged.
        ' iVerbindungsart 0 means modem; any other value shows the IP target.
        If mQuelleDatei.Checked Then
            bES = (TDS.TypParameterSatz <> "KM2")
            tsslQuelle.Text = "Datenquelle: Datei '" & TDSModul.sFilenameParameterSet & "'"
        Else
            If mQuelleTDS.Checked Then
                bES = (TDS.Typ <> "KM2")
                If TDSModul.Anrufphase = 1 Then
                    tsslQuelle.Text = "Datenquelle: COM" & TDSModul.Schnittstelle & ", " & TDSModul.Baudrate & " Baud"
                Else
                    If iVerbindungsart = 0 Then
                        tsslQuelle.Text = "Modem: COM" & TDSModul.ModemSchnittstelle & ", " & TDSModul.ModemBaudrate & " Baud"
                    Else
                        tsslQuelle.Text = "IP-Adresse: " & EtherZiel()
                    End If
                End If
            End If
        End If
        tsslES.Visible = bES
        Dim iAnzahlAenderungen As Short

        ' No change count is shown for the init windows or with file source. Otherwise the count
        ' is shown only when nonzero, and GetAnzahlAenderungen is called a second time to build
        ' the text.
        If TDSModul.window = "FRMINIT" Or TDSModul.window = "FRMINIT2" Or mQuelleDatei.Checked Then
            tsslAenderung.Text = ""
        Else

            iAnzahlAenderungen = GetAnzahlAenderungen()

            If iAnzahlAenderungen = 0 Then
                tsslAenderung.Text = ""
            Else
                tsslAenderung.Text = "Änderungen: " & GetAnzahlAenderungen()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Not bound with Handles; it takes effect only where it is attached to a connect event.
    ''' </summary>
    Public Sub tcpclient_ConnectEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        GenerateProtocolEntry("DEBUG_IP", "TCPClient is connected ...", "")

        frmAnimation.Antwort.Text = "Verbunden! " & Now.ToShortTimeString

    End Sub

    ''' <summary>
    ''' Waits longer than a minute are split. Example: TimerZeit 150000 runs 60 s, then the tick
    ''' reduces it to 90000 and restarts. Another 60 s reduces it to 30000, so StartTimer runs 30 s
    ''' and sets TimerZeit to 0. The next tick falls through after 150 s in total.
    ''' </summary>
    Private Sub Timer_Renamed_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_Renamed.Tick
        'Achtung: Wird die Zeit extrem groß gewählt, dann kommt es zum Absturtz
        'Zeit max = 4.294.967 s = 71582 min: 60000 ms entsprechen einer Minute

        If TimerZeit > 60000 Then
            TimerZeit -= 60000
            StartTimer()
            Exit Sub

        End If

        StopTimerComm()
        StopTimer()

        ' After the repeats are used up, with iFlag23 not -1 and iFlag23 + 1 equal to PosAktuell,
        ' the run is ended. The animation closes, the port closes unless the carrier is held,
        ' every DEL value is cleared, and the password message is shown.
        If CommandCounter > TDSModul.Command(PosAktuell).Repeats And (iFlag23 <> -1 And iFlag23 + 1 = PosAktuell) Then
            frmAnimation.Close()
            'Datenverbindung zum TDS ist in Ordnung, Passwort bzw. AliveSignal/-Quittung nicht

            If Not FCom.CDHolding Then
                gCloseCOMPort()
            End If
            StopTimer()


            Dim iCounter As Short
            For iCounter = 0 To TDS.DEL.Length - 1
                TDS.DEL(iCounter).ChangedValue = ""
                TDS.DEL(iCounter).Value = ""
            Next

            frmPasswordEingabe.FillInValuesPasswordEingabe()

            UpdateStatusBar()
            iCounter = CShort(MsgBox("Die Datenverbindung zum Gerät ist in Ordnung!" & _
                              vbNewLine & "Das Passwort wird vom Gerät aber nicht akzeptiert!" & _
                              vbNewLine & "Bitte überprüfen Sie die Einstellung im Menü 'Passwörter'|'Passwörter eingeben'!", MsgBoxStyle.Information))

            Exit Sub
        End If
        ' Otherwise another attempt is counted. The previous interface text is kept in
        ' OldSchnittstellentext, the buffers are cleared and polling restarts. Example with
        ' Repeats 2: counts 1 and 2 resend via WhatToDo, count 3 returns with TimerComm running
        ' and Timer_Renamed stopped.
        CommandCounter += 1S
        OldSchnittstellentext = SchnittstellenText
        SchnittstellenText = ""
        SchnittAntwort = ""
        StartTimerComm()

        If CommandCounter <= TDSModul.Command(PosAktuell).Repeats Then
            WhatToDo()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub TimerComm_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerComm.Tick

        ' Each 100 ms tick hands whatever was received to CheckAntwort.
        CheckAntwort()

    End Sub

    Sub StopTimer()
        Timer_Renamed.Enabled = False
    End Sub

    ''' <summary>
    ''' Waits above 60000 ms run as 60000 ms slices and TimerZeit is kept for Timer_Renamed_Tick to
    ''' reduce. Shorter waits are consumed here (TimerZeit becomes 0), and a zero wait defaults to
    ''' 1000 ms. Disabling and re-enabling restarts the countdown from the new interval.
    ''' </summary>
    Sub StartTimer()
        Dim itime As Long
        If TimerZeit > 60000 Then
            itime = 60000
        Else
            itime = TimerZeit
            If itime = 0 Then 'Wenn kein Timer aktiv ist: Default für TimerEigenschaft
                itime = 1000
            End If
            TimerZeit = 0
        End If

        Timer_Renamed.Enabled = False
        Timer_Renamed.Interval = CInt(itime)
        Timer_Renamed.Enabled = True
        ' Shows whole seconds since the animation start and makes sure the animation window is
        ' visible.
        Dim elapsed As Long = DateDiff(DateInterval.Second, frmAnimation.dAnimationStartZeit, Now)
        frmAnimation.txtZeitdauer.Text = elapsed & " Sek"

        frmAnimation.Show()
    End Sub

    Sub StartTimerComm()

        ' Re-enabling restarts the 100 ms period, so the first poll comes a full period after each
        ' restart.
        TimerComm.Enabled = False
        TimerComm.Interval = 100
        TimerComm.Enabled = True

    End Sub
    Sub StopTimerComm()

        TimerComm.Enabled = False

    End Sub

    ''' <summary>
    ''' Adds one second per tick to the call duration regardless of the timer's actual interval.
    ''' </summary>
    Private Sub Watchdog_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Watchdog.Tick

        TDSModul.ZeitDauer = TDSModul.ZeitDauer.Add(New TimeSpan(0, 0, 1))
        frmAnimation.txtZeitdauer.Text = (TDSModul.ZeitDauer.ToString("hh:mm:ss"))

        ' Only during an active call (phase 3) is the carrier checked. If it is lost, both timers
        ' stop, the port closes, the user is told, the modem buttons are reset, fHangup is set and
        ' the phase drops to 1.
        If TDSModul.Anrufphase = 3 Then
            If FCom.CDHolding Then
                TDSModul.Anrufphase = 3 'CD nach wie vor IO

            Else ' Verbindung abgebrochen
                StopTimer()
                StopTimerComm()
                FCom.ClosePort()
                MsgBox("Verbindung unterbrochen!")
                frmModem.Anrufen.Enabled = True
                frmModem.Auflegen.Enabled = False
                TDSModul.fConnect = False
                TDSModul.fHangup = True
                TDSModul.Anrufphase = 1
            End If
        End If
        UpdateStatusBar()
    End Sub

    ''' <summary>
    ''' mform is identified by its Name as either frmModem or frmTransfer; the phone number is only
    ''' read from frmModem. Modem settings reach TDSModul only when iVerbindungsart is 0, and are
    ''' written to the ini file only from frmTransfer. The phone number is saved for frmModem in
    ''' every connection mode.
    ''' </summary>
    Public Sub SetTransferValues(ByRef mform As System.Windows.Forms.Form)
        Dim vForm As frmModem = Nothing
        Dim nForm As frmTransfer = Nothing
        If mform.Name = "frmModem" Then
            vForm = CType(mform, frmModem)
        End If
        If mform.Name = "frmTransfer" Then
            nForm = CType(mform, frmTransfer)
        End If
        If Not vForm Is Nothing Then
            TDSModul.Telefonnummer = Trim(vForm.Telefonnummer.Text)
        End If

        Dim Modeminit1, Modeminit2, Amtsholung As String
        Dim bModemInit1, bTonWahl, bPulsWahl As Boolean
        Dim iModemSchnittstelle As Short = -1
        Dim iModemComPos As Short = -1
        Dim iModemBaudrate As Integer = 0
        Modeminit1 = ""
        Modeminit2 = ""
        Amtsholung = ""
        If Not vForm Is Nothing Then
            bModemInit1 = vForm.OptModemInit1.Checked
            bTonWahl = vForm.OptTonwahl.Checked
            bPulsWahl = vForm.OptPulsWahl.Checked
            iModemSchnittstelle = CShort(vForm.ModemSchnittstelle.SelectedIndex)

            ' A SelectedIndex of -1 means no port is chosen, so the item data is read only for a
            ' real selection.
            If iModemSchnittstelle >= 0 Then
                iModemComPos = CShort(GetItemData(vForm.ModemSchnittstelle, vForm.ModemSchnittstelle.SelectedIndex))
            End If

            iModemBaudrate = CInt(vForm.ModemBaudrate.SelectedItem)
            Modeminit1 = vForm.Modeminit1.Text
            Modeminit2 = vForm.Modeminit2.Text
            Amtsholung = vForm.Amtsholung.Text

        ElseIf Not nForm Is Nothing Then

            bModemInit1 = nForm.OptModemInit1.Checked
            bTonWahl = nForm.OptTonwahl.Checked
            bPulsWahl = nForm.OptPulsWahl.Checked
            iModemSchnittstelle = CShort(nForm.ModemSchnittstelle.SelectedIndex)

            If iModemSchnittstelle >= 0 Then
                iModemComPos = CShort(GetItemData(nForm.ModemSchnittstelle, nForm.ModemSchnittstelle.SelectedIndex))
            End If

            iModemBaudrate = CInt(nForm.ModemBaudrate.SelectedItem)
            Modeminit1 = nForm.Modeminit1.Text
            Modeminit2 = nForm.Modeminit2.Text
            Amtsholung = nForm.Amtsholung.Text

        End If
        Dim inifile As String = IniFileUtils.GetIniFileName("TDSModul.ini")
        If iVerbindungsart = 0 Then
            If bModemInit1 = True Then
                TDSModul.ModemOpt = 1
            Else
                TDSModul.ModemOpt = 2
            End If
            If bTonWahl = True Then
                TDSModul.Waehlverfahren = "T"
            ElseIf bPulsWahl = True Then
                TDSModul.Waehlverfahren = "P"
            Else
                TDSModul.Waehlverfahren = ""
            End If
            ' With no modem port chosen, port 0 is stored.
            If iModemSchnittstelle = -1 Then
                TDSModul.ModemSchnittstelle = 0
            Else
                TDSModul.ModemSchnittstelle = iModemComPos
            End If
            TDSModul.ModemBaudrate = iModemBaudrate
            TDSModul.Modeminit1 = Modeminit1
            TDSModul.Modeminit2 = Modeminit2
            TDSModul.Amtsholung = Amtsholung
            If Not nForm Is Nothing Then
                If nForm.Schnittstelle.SelectedIndex = -1 Then
                    TDSModul.Schnittstelle = 0
                Else
                    TDSModul.Schnittstelle = CShort(GetItemData(nForm.Schnittstelle, nForm.Schnittstelle.SelectedIndex))
                End If
                gwriteIniFileValue(inifile, "Schnittstelle", "Modemoption", CStr(TDSModul.ModemOpt))
                gwriteIniFileValue(inifile, "Schnittstelle", "Waehlverfahren", TDSModul.Waehlverfahren)
                gwriteIniFileValue(inifile, "Schnittstelle", "ModemCOM", CStr(TDSModul.ModemSchnittstelle))
                gwriteIniFileValue(inifile, "Schnittstelle", "ModemBaudrate", CStr(TDSModul.ModemBaudrate))
                gwriteIniFileValue(inifile, "Schnittstelle", "Modeminitialsierung1", TDSModul.Modeminit1)
                gwriteIniFileValue(inifile, "Schnittstelle", "Modeminitialsierung2", TDSModul.Modeminit2)
                gwriteIniFileValue(inifile, "Schnittstelle", "Amtsholung", TDSModul.Amtsholung)
                gwriteIniFileValue(inifile, "Schnittstelle", "Bluetooth", If(TDSModul.Bluetooth, "Wahr", "Falsch"))
                gwriteIniFileValue(inifile, "Schnittstelle", "COM", CStr(TDSModul.Schnittstelle))
                ' Only the "fix" protocol uses the chosen baud rate; any other protocol stores 300
                ' baud.
                If nForm.cboProtokoll.SelectedItem.ToString = "fix" Then
                    'Schreiben in globale Variable
                    TDSModul.Baudrate = CInt(nForm.Baudrate.SelectedItem)
                Else
                    TDSModul.Baudrate = 300
                End If
                gwriteIniFileValue(inifile, "Schnittstelle", "Baudrate", CStr(TDSModul.Baudrate))
            End If
        End If
        If mform.Name = "frmModem" Then
            gwriteIniFileValue(inifile, "Schnittstelle", "Telefonnummer", TDSModul.Telefonnummer)
        End If
        Call GenerateProtocolEntry("TRANSFER", "", "")
    End Sub
    ''' <summary>
    ''' The window and its trace hooks are created only once while it is open. Trace output from the
    ''' TCP client, the main serial port and the test port all goes to WriteTraceLog. Reading
    ''' FTestCom here creates the test port if it does not exist yet.
    ''' </summary>
    Private Sub tsmiCommLog_Click(sender As Object, e As EventArgs) Handles tsmiCommLog.Click
        If _frmCommLog Is Nothing Then
            _frmCommLog = New frmCommLog
            _frmCommLog.CanHide(False)
            AddHandler _frmCommLog.FormClosing, AddressOf CommLogClosing
            ModEther.FTCPClient.FCBTrace = New VBCallBacks.CB_String(AddressOf _frmCommLog.WriteTraceLog)

            FCom.FCBTrace = New VBCallBacks.CB_String(AddressOf _frmCommLog.WriteTraceLog)

            FTestCom.FCBTrace = New VBCallBacks.CB_String(AddressOf _frmCommLog.WriteTraceLog)
        End If
        _frmCommLog.ShowThis(Me, IniFileUtils.GetConfigFilePath())
    End Sub

    ''' <summary>
    ''' Detaches all three trace callbacks and drops the reference, so the next menu click builds a
    ''' new window and hooks again.
    ''' </summary>
    Private Sub CommLogClosing(sender As Object, e As FormClosingEventArgs)
        ModEther.FTCPClient.FCBTrace = Nothing
        FCom.FCBTrace = Nothing
        FTestCom.FCBTrace = Nothing
        _frmCommLog = Nothing
    End Sub
End Class
