Imports System.IO

''' <summary>
''' My Help Provider für die Anzeige unseres Help Files im HTML Format
''' </summary>
''' <remarks></remarks>
Public Class MyHelpProvider

    ''' <summary>
    ''' Ruft die Hilfeansicht auf
    ''' </summary>
    ''' <param name="hwndCaller">Handle</param>
    ''' <param name="pszFile">Path zur Hilfedatei</param>
    ''' <param name="uCommand">Hilfeart</param>
    ''' <param name="dwData">Context ID</param>
    ''' <returns>bei Erfolg > 0, bei fehler 0</returns>
    ''' <remarks></remarks>
    Public Shared Function HtmlHelp(ByVal hwndCaller As Integer, ByVal pszFile As String, ByVal uCommand As Integer, ByVal dwData As Integer) As Integer
        Return Hhctrl.HtmlHelp(hwndCaller, pszFile, uCommand, dwData)
    End Function

    ''' <summary>
    ''' Hilfekonstanten
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum HTMLHelpCommand
        ''' <summary>
        ''' Konstante für Topic
        ''' </summary>
        ''' <remarks></remarks>
        HH_DISPLAY_TOPIC = &H0
        ''' <summary>
        ''' Konstante für Topic of Content
        ''' </summary>
        ''' <remarks></remarks>
        HH_DISPLAY_TOC = &H1
        ''' <summary>
        ''' Konstante für Index
        ''' </summary>
        ''' <remarks></remarks>
        HH_DISPLAY_INDEX = &H2
        ''' <summary>
        ''' Konstante für Suche
        ''' </summary>
        ''' <remarks></remarks>
        HH_DISPLAY_SEARCH = &H3
        ''' <summary>
        ''' Konstante für Kontext
        ''' </summary>
        ''' <remarks></remarks>
        HH_HELP_CONTEXT = &HF
        ''' <summary>
        ''' Konstante für Fenster schließen
        ''' </summary>
        ''' <remarks></remarks>
        HH_CLOSE_ALL = 18
    End Enum

    ''' <summary>
    ''' Konstante für TDS Module Help File
    ''' </summary>
    ''' <remarks></remarks>
    Private Const C_TDSModul_HelpFile As String = "/Help/TDSModul.chm"

    ''' <summary>
    ''' Zeigt die Hilfe für das TDS Modul Ergänzungshandbuch an
    ''' </summary>
    ''' <param name="form">Form als Referenz</param>
    ''' <param name="iContextId">Context ID, int ID von Aufruf unterschreidet ob ans Inhalt oder Topic geht</param>
    ''' <remarks></remarks>
    Public Shared Sub ShowTDSHelp(form As Form, iContextId As Integer)

        ' Two-letter ISO code of the current culture, e.g. "de" gives Manual-TDSModul-de.pdf
        ' in the Help folder under GetProgramDataDir.
        Dim sCurrentLanguage As String = System.Globalization.CultureInfo.CurrentCulture.TwoLetterISOLanguageName
        Dim strFileNamePDF As String = Path.Combine(PathUtils.GetProgramDataDir(), "Help", String.Format("Manual-TDSModul-{0}.pdf", sCurrentLanguage))


        ' The PDF always takes precedence when present. iContextId is then ignored and the
        ' manual opens in the shell's associated viewer.
        Select Case File.Exists(strFileNamePDF)
            Case True
                Process.Start(strFileNamePDF)
            Case Else
                'bereits eingebaute Routine, damit das alt-noch funktioniert
                Dim sFileName As String = My.Application.Info.DirectoryPath & C_TDSModul_HelpFile

                ' The CHM is looked up next to the executable and opened only for context ids
                ' of 0 or more; -1 from GetTDSHelpContextId means no help.
                If iContextId > -1 And IO.File.Exists(sFileName) Then
                    HtmlHelp(form.Handle.ToInt32(), sFileName, HTMLHelpCommand.HH_HELP_CONTEXT, iContextId)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' ID für Hilfeverlinkung
    ''' </summary>
    ''' <param name="form">Form als Referenz</param>
    ''' <returns>ID als Integer</returns>
    ''' <remarks></remarks>
    Public Shared Function GetTDSHelpContextId(form As Form) As Integer

        ' Nothing returns 0, which still opens the CHM; unlisted forms return -1.
        If form Is Nothing Then
            Return 0
        ElseIf form Is My.Forms.frmAusgaenge Then
            Return 350
        ElseIf form Is My.Forms.frmBatterie Then
            Return 360
        ElseIf form Is My.Forms.frmConvertPar Then
            Return 395
        ElseIf form Is My.Forms.frmDateTime Then
            Return 320
        ElseIf form Is My.Forms.frmDFU Then
            Return 380
        ElseIf form Is My.Forms.frmDirectories Then
            Return 200
        ElseIf form Is My.Forms.frmEingaenge Then
            Return 340
        ElseIf form Is My.Forms.frmEinstellungen Then
            Return 370
        ElseIf form Is My.Forms.frmIECCom Then
            Return 450
        ElseIf form Is My.Forms.frmInfo Then
            Return 730
        ElseIf form Is My.Forms.frmInit Then
            Return 610
        ElseIf form Is My.Forms.frmKM2Geraete Then
            Return 335
        ElseIf form Is My.Forms.frmLatestValues Then
            ' frmLatestValues and frmTCValues share 330; frmDirectories and frmTransfer share
            ' 200.
            Return 330
        ElseIf form Is My.Forms.frmLogs Then
            Return 490
        ElseIf form Is My.Forms.frmModem Then
            Return 500
        ElseIf form Is My.Forms.frmParameter Then
            Return 310
        ElseIf form Is My.Forms.frmPasswordEingabe Then
            Return 410
        ElseIf form Is My.Forms.frmSonderbefehl Then
            Return 630
        ElseIf form Is My.Forms.frmSonderCommand Then
            ' Taken from the form itself instead of a fixed number.
            Return My.Forms.frmSonderCommand.HelpContextID
        ElseIf form Is My.Forms.frmTCValues Then
            Return 330
        ElseIf form Is My.Forms.frmTransfer Then
            Return 200
        Else
            Return -1
        End If

    End Function
End Class
