' Holds the per-form state of a Windows Forms dialog: arrays of buttons, combo boxes, labels and
' text boxes, five integer codes for input-function choices, a Boolean flag, and arrays of
' last-selected integers and doubles. With Option Strict Off, implicit narrowing conversions and
' late binding compile here.
Option Strict Off
Option Explicit On

Imports System.Math
Imports Microsoft.Win32
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.Compatibility
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmEingaenge
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents lblCRC2 As System.Windows.Forms.Label
	Friend WithEvents pnlBtn As System.Windows.Forms.Panel
	Friend WithEvents Panel12 As System.Windows.Forms.Panel
#End Region

	''' <summary>
	''' A Boolean field starts as False until assigned.
	''' </summary>
	Private Loading As Boolean

	''' <summary>
	''' Declared without bounds, so both arrays are Nothing until created with ReDim or assignment;
	''' indexing them earlier throws NullReferenceException.
	''' </summary>
	Private LastIndexCboEingangsFunction() As Integer
	Private dLastIndexCboImpulswert() As Double

	'Eingangsfunktion
	Private Const Ein_none As Integer = 0
	''' <summary>
	''' The codes run 1 to 4 after the zero code, and being Private they are visible only inside
	''' this class.
	''' </summary>
	Private Const ein_imp As Integer = 1
	Private Const ein_enc As Integer = 2
	Private Const ein_sync As Integer = 3
	Private Const ein_meld As Integer = 4
	Private _iTabIndex As Integer

	''' <summary>
	''' Dim at class level makes these fields Private; each array is Nothing until it is created.
	''' </summary>
	Dim CmdGeberWechsel() As Button
	Dim cboEingangsFunktion() As ComboBox
	Dim cboEinheit() As ComboBox
	Dim cboEncTyp() As ComboBox
	Dim cboEncZykl() As ComboBox
	Dim cboEnergieart() As ComboBox
	Dim cboImpulswert() As ComboBox
	Dim cboMP1() As ComboBox
	Dim cboMP2() As ComboBox
	Dim cboMeldungsreaktion() As ComboBox
	Dim cboStatusEichpflicht() As ComboBox
	Dim cboStellen() As ComboBox
	Dim lblEncTyp() As Label
	Dim lblEncZykl() As Label
	Dim lblEncZyklEinh() As Label
	Dim lblEnergieart() As Label
	Dim lblFunktion() As Label
	Dim lblGeberTimeout() As Label
	Dim lblGeberTimeOutEinh() As Label
	Dim lblIdentGeber() As Label
	Dim lblImpuls() As Label
	Dim lblImpulswert() As Label
	Dim lblMPLastprofil() As Label
	Dim lblMPLeistung() As Label
	Dim lblMaxEinheit() As Label
	Dim lblMaximum1() As Label
	Dim lblMeldungsreaktion() As Label
	Dim lblMesspunktnummer1() As Label
	Dim lblMillisek() As Label
	Dim lblMillisek2() As Label
	Dim lblMindestpulsdauer() As Label
	Dim lblMindestpulspause() As Label
	Dim lblMinuten() As Label
	Dim lblMinuten2() As Label
	Dim lblStatEich() As Label
	Dim txtGeberID() As TextBox
	Dim txtGeberTimeout() As TextBox
	Dim txtMaximum() As TextBox
	Dim txtMesspunktnummer() As TextBox
	Dim txtPulsdauer() As TextBox
	Dim txtPulspause() As TextBox
	Dim txtZaehlerstand() As TextBox
	Dim txtCRC2() As TextBox

End Class
