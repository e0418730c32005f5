Partial Class frmEingaenge
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        LastIndexCboEingangsFunction = New Integer(4) {}
        dLastIndexCboImpulswert = New Double(4) {}
        _iTabIndex = 0
        InitializeComponent()
        InitControls()
        MdiParent = My.Forms.mdiTDSModul
        My.Forms.mdiTDSModul.Show()
    End Sub

    Public WithEvents _lblGeberTimeout_1 As Label
    Public WithEvents _lblMaxEinheit_1 As Label
    Public WithEvents _lblImpulswert_1 As Label
    Public WithEvents _lblMillisek2_1 As Label
    Public WithEvents _lblMillisek_1 As Label
    Public WithEvents _lblMindestpulsdauer_1 As Label
    Public WithEvents _lblMaximum1_1 As Label
    Public WithEvents _lblMesspunktnummer1_1 As Label
    Public WithEvents _lblMeldungsreaktion_1 As Label
    Public WithEvents _lblIdentGeber_1 As Label
    Public WithEvents _lblStatEich_1 As Label
    Public WithEvents _lblEnergieart_1 As Label
    Public WithEvents _lblImpuls_1 As Label
    Public WithEvents _lblMinuten_1 As Label
    Public WithEvents _lblMinuten2_1 As Label
    Public WithEvents _lblFunktion_1 As Label
    Public WithEvents _lblMPLastprofil_1 As Label
    Public WithEvents _lblMPLeistung_1 As Label
    Public WithEvents _lblEncTyp_1 As Label
    Public WithEvents _lblZaehlerstand_1 As Label
    Public WithEvents _lblEncZykl_1 As Label
    Public WithEvents _lblGeberTimeOutEinh_1 As Label
    Public WithEvents _lblEncZyklEinh_1 As Label
    Public WithEvents _lblMindestpulspause_1 As Label
    Public WithEvents _cboEncTyp_1 As ComboBox
    Public WithEvents _txtPulsdauer_1 As TextBox
    Public WithEvents _cboEingangsFunktion_1 As ComboBox
    Public WithEvents _cboEnergieart_1 As ComboBox
    Public WithEvents _cboStatusEichpflicht_1 As ComboBox
    Public WithEvents _cboEinheit_1 As ComboBox
    Public WithEvents _txtMaximum_1 As TextBox
    Public WithEvents _txtZaehlerstand_1 As TextBox
    Public WithEvents _txtMesspunktnummer_1 As TextBox
    Public WithEvents _cboMeldungsreaktion_1 As ComboBox
    Public WithEvents _txtGeberID_1 As TextBox
    Public WithEvents _cboImpulswert_1 As ComboBox
    Public WithEvents _cboMP2_1 As ComboBox
    Public WithEvents _cboMP1_1 As ComboBox
    Public WithEvents _cboStellen_1 As ComboBox
    Public WithEvents _cboEncZykl_1 As ComboBox
    Public WithEvents _txtGeberTimeout_1 As TextBox
    Public WithEvents _txtPulspause_1 As TextBox
    Public WithEvents _CmdGeberWechsel_1 As Button
    Public WithEvents _SSTab1_TabPage0 As TabPage
    Public WithEvents _lblMaxEinheit_2 As Label
    Public WithEvents _lblEncTyp_2 As Label
    Public WithEvents _lblEncZyklEinh_2 As Label
    Public WithEvents _lblGeberTimeOutEinh_2 As Label
    Public WithEvents _lblGeberTimeout_2 As Label
    Public WithEvents _lblMindestpulsdauer_2 As Label
    Public WithEvents _lblEncZykl_2 As Label
    Public WithEvents _lblZaehlerstand_2 As Label
    Public WithEvents _lblImpulswert_2 As Label
    Public WithEvents _lblMPLeistung_2 As Label
    Public WithEvents _lblMPLastprofil_2 As Label
    Public WithEvents _lblMindestpulspause_2 As Label
    Public WithEvents _lblFunktion_2 As Label
    Public WithEvents _lblMillisek_2 As Label
    Public WithEvents _lblMillisek2_2 As Label
    Public WithEvents _lblMinuten2_2 As Label
    Public WithEvents _lblMinuten_2 As Label
    Public WithEvents _lblImpuls_2 As Label
    Public WithEvents _lblEnergieart_2 As Label
    Public WithEvents _lblStatEich_2 As Label
    Public WithEvents _lblIdentGeber_2 As Label
    Public WithEvents _lblMeldungsreaktion_2 As Label
    Public WithEvents _lblMesspunktnummer1_2 As Label
    Public WithEvents _lblMaximum1_2 As Label
    Public WithEvents _cboEncTyp_2 As ComboBox
    Public WithEvents _txtGeberTimeout_2 As TextBox
    Public WithEvents _cboEncZykl_2 As ComboBox
    Public WithEvents _cboStellen_2 As ComboBox
    Public WithEvents _cboMP1_2 As ComboBox
End Class
