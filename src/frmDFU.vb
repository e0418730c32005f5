' Declares the controls and numeric codes behind a configuration form. The controls cover an IP
' check interval, a keep-alive time, a provider string, alarm-mode and SMS-layout check boxes, and
' LTE and M-Bus group boxes. Private constants give fixed codes for input modes, permanent
' registration, interface types, permanent connection, incoming calls, PUSH and PULL
' interruptibility, and two protocol bit flags. Control arrays are declared alongside the
' individually named controls.
Imports ES_Reporting
Imports System.IO.Ports

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class frmDFU
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pnlBtn As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents lblIPCheckIntervall As System.Windows.Forms.Label
    Friend WithEvents lblIPCHeckIntMin As System.Windows.Forms.Label
    Friend WithEvents txtIPCheckIntervall As System.Windows.Forms.TextBox
    Friend WithEvents lblKeepAliveMin As System.Windows.Forms.Label
    Friend WithEvents lblKeepAlive As System.Windows.Forms.Label
    Friend WithEvents txtKeepAlive As System.Windows.Forms.TextBox
    Friend WithEvents lblIP_NTP2 As System.Windows.Forms.Label
    Friend WithEvents txtProviderString As System.Windows.Forms.TextBox
    Friend WithEvents lblFesterProvider As System.Windows.Forms.Label
    Friend WithEvents _COMTab_TabPage4 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Eight SMS-layout check boxes, suffixed 0 to 7 but declared out of numeric order, so the
    ''' suffix rather than the declaration order identifies each box.
    ''' </summary>
    Friend WithEvents _chkSMSAufbau_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkSMSAufbau_5 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkSMSAufbau_7 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkSMSAufbau_6 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkSMSAufbau_0 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkSMSAufbau_1 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkSMSAufbau_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkSMSAufbau_2 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents gpSMSAufbau As System.Windows.Forms.GroupBox
    Friend WithEvents gpAlarmModus As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Four alarm-mode check boxes, suffixed 0 to 3 and declared out of numeric order.
    ''' </summary>
    Friend WithEvents _chkAlarmModus_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkAlarmModus_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkAlarmModus_0 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkAlarmModus_1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAlarmModus As System.Windows.Forms.TextBox
    Friend WithEvents txtSMSAufbau As System.Windows.Forms.TextBox
    Friend WithEvents lAlarmZiel As System.Windows.Forms.Label
    Friend WithEvents lAlarmAuslöser As System.Windows.Forms.Label
    Friend WithEvents frmLTEParameter As System.Windows.Forms.GroupBox
    Friend WithEvents frmM_BUS As System.Windows.Forms.GroupBox
    Friend WithEvents pnlTranshour As System.Windows.Forms.Panel

    '====Bezeichners der Eingänge:
    Private Const Ein_none As Short = 0
    ''' <summary>
    ''' The input codes run 0, 1, 2, with Ein_none as the 0 case.
    ''' </summary>
    Private Const Ein_o_ZeitSync As Short = 1
    Private Const Ein_m_ZeitSync As Short = 2

    '====Bezeichnern für die Daueranmeldung:
    Private Const Dauer_o_ZeitSync As Short = 8
    ''' <summary>
    ''' The permanent-registration codes 8 and 10 lie outside the 0 to 2 range of the input codes,
    ''' so a value of either set cannot be mistaken for the other.
    ''' </summary>
    Private Const Dauer_m_ZeitSync As Short = 10

    '====Schnittstellenbezeichnungen:
    Private Const RS232 As Short = 0
    ''' <summary>
    ''' The interface codes are consecutive from RS232 = 0 to Ethernet = 5, so any of them fits a
    ''' 0-based index.
    ''' </summary>
    Private Const Analog As Short = 1
    Private Const ISDN As Short = 2
    Private Const GSM As Short = 3
    Private Const GPRS As Short = 4
    Private Const Ethernet As Short = 5

    '====Bezeichnungen für die Dauerverbindung:
    Private Const Dauerbetrieb_Aus As Short = 0
    Private Const Dauerbetrieb_Ein As Short = 1

    '====Bezeichnunge für die Eingehende Verbindung
    Private Const EingehendeVerbind_Ablehnen As Short = 0
    ''' <summary>
    ''' The incoming-connection codes run 0 to 2, with reject as 0.
    ''' </summary>
    Private Const EingehendeVerbind_BeiPush As Short = 1
    Private Const EingehendeVerbind_Zulassen As Short = 2

    '====Bezeichen für die Unterbrechbarkeit der PUSH - Schnittstelle
    Private Const PUSH_NichtUnterbrechbar As Short = 1
    ''' <summary>
    ''' PUSH codes take 1 to 3 and PULL codes take 4 to 6, so the two sets never overlap and one
    ''' value can say which kind it is.
    ''' </summary>
    Private Const PUSH_AutorisierterUnterbruch As Short = 2
    Private Const PUSH_Unterbrechbar As Short = 3

    '====Bezeichen für die Unterbrechbarkeit der PULL Verbindung
    Private Const PULL_NichtUnterbrechbar As Short = 4
    Private Const PULL_autorisierterUnterbruch As Short = 5
    Private Const PULL_unterbrechbar As Short = 6

    ''' <summary>
    ''' IEC and MBUS are separate single bits, so they combine with Or (both gives 3) and each can
    ''' be tested with And.
    ''' </summary>
    Private Const IEC As Integer = &H1
    Private Const MBUS As Integer = &H2

    ''' <summary>
    ''' These arrays have no size here and stay Nothing until assigned, so indexing them earlier
    ''' throws a NullReferenceException.
    ''' </summary>
    Private txtDummyBaud() As TextBox
    Private txtGPRSTranshour() As TextBox

    Private cboProtokoll() As ComboBox
    Private cboBaud() As ComboBox

    Private chkDurchleitModus() As CheckBox
    ''' <summary>
    ''' Declared beside the separately named alarm-mode and SMS-layout check boxes, and Nothing
    ''' until filled.
    ''' </summary>
    Private chkAlarmModus() As CheckBox
    Private chkSMSAufbau() As CheckBox

    Private lblBaudrate() As Label
    Private lblProtokoll() As Label
End Class
