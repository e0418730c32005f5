Partial Class frmEingaenge
    Inherits System.Windows.Forms.Form

    Public WithEvents _txtGeberID_4 As System.Windows.Forms.TextBox
    Public WithEvents _cboMeldungsreaktion_4 As System.Windows.Forms.ComboBox
    Public WithEvents _txtZaehlerstand_4 As System.Windows.Forms.TextBox
    Public WithEvents _txtMaximum_4 As System.Windows.Forms.TextBox
    Public WithEvents _cboEinheit_4 As System.Windows.Forms.ComboBox
    Public WithEvents _cboStatusEichpflicht_4 As System.Windows.Forms.ComboBox
    Public WithEvents _cboEnergieart_4 As System.Windows.Forms.ComboBox
    Public WithEvents _cboEingangsFunktion_4 As System.Windows.Forms.ComboBox
    Public WithEvents _txtMesspunktnummer_4 As System.Windows.Forms.TextBox
    Public WithEvents _SSTab1_TabPage3 As TabPage
    Public WithEvents SSTab1 As TabControl
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents cmdRead As System.Windows.Forms.Button
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents cmdWrite As System.Windows.Forms.Button
    Public WithEvents _lblMaxEinheit_0 As System.Windows.Forms.Label
    Public WithEvents pnlEingaenge As System.Windows.Forms.Panel
End Class
