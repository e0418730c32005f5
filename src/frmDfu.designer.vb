Friend Partial Class frmDFU
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Private cSMS As Char() = New Char() {"K"c, "S"c, "U"c, "M"c, "Z"c, "P"c, "T"c, "B"c}
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		' This call is required by the Windows Form Designer.
		InitializeComponent()
		
		' Add any initialization after the InitializeComponent() call.
        Call InitControls()
        Me.MdiParent = My.Forms.mdiTDSModul
        My.Forms.mdiTDSModul.Show()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
    Public WithEvents cmdWriteImpulswerte As System.Windows.Forms.Button
    Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents cmdRead As System.Windows.Forms.Button
    Public WithEvents txtSubnetMask As System.Windows.Forms.TextBox
    Public WithEvents txtIPfest As System.Windows.Forms.TextBox
    Public WithEvents txtIPGateway As System.Windows.Forms.TextBox
    Public WithEvents txtIPDNS As System.Windows.Forms.TextBox
    Public WithEvents cboEingehendeVerb As System.Windows.Forms.ComboBox
    Public WithEvents lblSubnetmask1 As System.Windows.Forms.Label
    Public WithEvents lblFesteIP As System.Windows.Forms.Label
    Public WithEvents lblIPGateway As System.Windows.Forms.Label
    Public WithEvents lblIPDNS As System.Windows.Forms.Label
    Public WithEvents lblEingehendeVerb As System.Windows.Forms.Label
    Public WithEvents frmEthernet As System.Windows.Forms.GroupBox
    Public WithEvents cboDauerVerbindung As System.Windows.Forms.ComboBox
    Public WithEvents cboGPRSNewValMode As System.Windows.Forms.ComboBox
    Public WithEvents txtTelNrGPRSUnterbruch As System.Windows.Forms.TextBox
    Public WithEvents LblGPRSDauerverbindung As System.Windows.Forms.Label
    Public WithEvents lblGPRSNewValMode As System.Windows.Forms.Label
    Public WithEvents lblTelNrGPRSUnterbruch As System.Windows.Forms.Label
    Public WithEvents frmVerbindungsModus As System.Windows.Forms.GroupBox
    Public WithEvents txtGPRSIPURL As System.Windows.Forms.TextBox
    Public WithEvents txtGPRSPort As System.Windows.Forms.TextBox
    Public WithEvents _txtGPRSTranshour_0 As System.Windows.Forms.TextBox
    Public WithEvents cboGPRSPeriod As System.Windows.Forms.ComboBox
    Public WithEvents _txtGPRSTranshour_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtGPRSTranshour_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtGPRSTranshour_4 As System.Windows.Forms.TextBox
    Public WithEvents _txtGPRSTranshour_5 As System.Windows.Forms.TextBox
    Public WithEvents _txtGPRSTranshour_6 As System.Windows.Forms.TextBox
    Public WithEvents txtzbami As System.Windows.Forms.TextBox
    Public WithEvents _txtGPRSTranshour_7 As System.Windows.Forms.TextBox
    Public WithEvents lblGPRSIPURL As System.Windows.Forms.Label
    Public WithEvents lblGPRSPort As System.Windows.Forms.Label
    Public WithEvents lblGPRSPeriod As System.Windows.Forms.Label
    Public WithEvents frmPushParameter As System.Windows.Forms.GroupBox
    Public WithEvents txtIPCheck As System.Windows.Forms.TextBox
    Public WithEvents txtTCPListenPort As System.Windows.Forms.TextBox
    Public WithEvents lblIPCheck As System.Windows.Forms.Label
    Public WithEvents lblTCPListenPort As System.Windows.Forms.Label
    Public WithEvents frmPullParameter As System.Windows.Forms.GroupBox
    Public WithEvents txtModemInit As System.Windows.Forms.TextBox
    Public WithEvents txtGSMPin As System.Windows.Forms.TextBox
    Public WithEvents txtISDN As System.Windows.Forms.TextBox
    Public WithEvents lblGSMPin As System.Windows.Forms.Label
    Public WithEvents lblModemInit As System.Windows.Forms.Label
    Public WithEvents lblISDN As System.Windows.Forms.Label
    Public WithEvents frmInitialisierung As System.Windows.Forms.GroupBox
    Public WithEvents txtGPRSPassword As System.Windows.Forms.TextBox
    Public WithEvents txtGPRSUser As System.Windows.Forms.TextBox
    Public WithEvents txtGPRSAPN As System.Windows.Forms.TextBox
    Public WithEvents chkGPRSAuth As System.Windows.Forms.CheckBox
    Public WithEvents lblGPRSPassword As System.Windows.Forms.Label
    Public WithEvents lblGPRSUser As System.Windows.Forms.Label
    Public WithEvents lblGPRSAPN As System.Windows.Forms.Label
    Public WithEvents frmProvider As System.Windows.Forms.GroupBox
    Public WithEvents frmModem As System.Windows.Forms.GroupBox
    Public WithEvents cboProtokollierung As System.Windows.Forms.ComboBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents frmMeldungen As System.Windows.Forms.GroupBox
    Public WithEvents chkModemÄndern As System.Windows.Forms.CheckBox
    Public WithEvents _cboProtokoll_0 As System.Windows.Forms.ComboBox
    Public WithEvents cboSchnittstellentyp As System.Windows.Forms.ComboBox
#End Region 
End Class
