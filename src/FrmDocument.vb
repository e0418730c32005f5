' MDI child form that shows an HTML document and lets the user preview and print it or close it.
' Printing clears the Internet Explorer page-setup header and footer for the current user, opens
' the browser's print preview, then writes the saved values back.
Option Strict Off
Option Explicit On
Friend Class FrmDocument
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' The form becomes a child of the shared default instance of mdiTDSModul, which is shown
        ' so the child has a visible container.
        Me.MdiParent = My.Forms.mdiTDSModul
        My.Forms.mdiTDSModul.Show()
    End Sub

    Private Sub cmdAbbrechen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub cmdDrucken_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDrucken.Click
        Dim HKEY_CURRENT_USER As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser
        Const RegEntry As String = "Software\Microsoft\Internet Explorer\PageSetup"
        Const RegEintrag As String = "header"
        Const RegEintrag2 As String = "footer"
        Dim Kopf As Object
        Dim Fuss As Object
        ' The old header is kept in Kopf so it can be restored after the preview; when it is
        ' Nothing, it is neither cleared nor restored.
        Kopf = RegistryUtils.GetRegValue(HKEY_CURRENT_USER, RegEntry, RegEintrag)
        If Not Kopf Is Nothing Then
            ' Only a non-empty header is overwritten, so an already empty entry causes no registry
            ' write.
            If Not Kopf.ToString() = "" Then RegistryUtils.SetRegValue(HKEY_CURRENT_USER, RegEntry, RegEintrag, "")
        End If
        Fuss = RegistryUtils.GetRegValue(HKEY_CURRENT_USER, RegEntry, RegEintrag2)
        If Not Fuss Is Nothing Then
            If Not Fuss.ToString() = "" Then RegistryUtils.SetRegValue(HKEY_CURRENT_USER, RegEntry, RegEintrag2, "")
        End If
        ' From here on, errors are ignored, so a failing preview still falls through to the
        ' restore writes.
        On Error Resume Next
        ' The preview reads header and footer from the PageSetup key, which is why they are
        ' blanked first.
        htmlDocument.ShowPrintPreviewDialog()
        If Not Kopf Is Nothing Then RegistryUtils.SetRegValue(HKEY_CURRENT_USER, RegEntry, RegEintrag, Kopf)
        If Not Fuss Is Nothing Then RegistryUtils.SetRegValue(HKEY_CURRENT_USER, RegEntry, RegEintrag2, Fuss)
    End Sub

    Private Sub cmdDrucken_Click_(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim HKEY_CURRENT_USER As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser
        Const RegEntry As String = "Software\Microsoft\Internet Explorer\PageSetup"
        Dim RegEintrag As String
        Dim Kopf As Object
        Dim Fuss As Object

        RegEintrag = "header"
        Kopf = RegistryUtils.GetRegValue(HKEY_CURRENT_USER, RegEntry, RegEintrag)
        If Not Kopf Is Nothing And Not Kopf.ToString() = "" Then RegistryUtils.SetRegValue(HKEY_CURRENT_USER, RegEntry, RegEintrag, "")

        RegEintrag = "footer"
        Fuss = RegistryUtils.GetRegValue(HKEY_CURRENT_USER, RegEntry, RegEintrag)
        If Not Fuss Is Nothing And Not Fuss.ToString() = "" Then RegistryUtils.SetRegValue(HKEY_CURRENT_USER, RegEntry, RegEintrag, "")
        On Error Resume Next
        htmlDocument.ShowPrintPreviewDialog()
        If Not Kopf Is Nothing Then RegistryUtils.SetRegValue(HKEY_CURRENT_USER, RegEntry, RegEintrag, Kopf)
        If Not Fuss Is Nothing Then RegistryUtils.SetRegValue(HKEY_CURRENT_USER, RegEntry, RegEintrag, Fuss)
    End Sub

    Private Sub FrmDocument_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The form's double buffering is set to whatever InitThisForm returns.
        DoubleBuffered = MyHelper.InitThisForm(Me, False)
    End Sub

End Class
