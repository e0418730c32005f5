Option Strict Off
Option Explicit On
''' <summary>
''' Bearbeitet den Kunden KunTab(KunSel); OK nur, wenn KundenTyp.IsValid ihn annimmt
''' </summary>
Friend Class FrmKunEdit

    ''' <summary>
    ''' Die Kundenliste, aus der bearbeitet wird (liefert den Gerätefilter)
    ''' </summary>
    Public Property FFrmKunden As FrmKunden

    Private Sub FrmKunEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MyHelper.InitThisForm(Me, False)
        Dim k As KundenTyp = KunTab(KunSel)
        Me.Text = If(bKunTemp, "Kunde bearbeiten", "Neuer Kunde")

        Dim sFilter As String = If(FFrmKunden Is Nothing, "", FFrmKunden.GerFilter)
        cboGer.Items.Clear()
        For i As Short = 0 To FGerCfg.EGerAnzahl - 1S
            Dim sName As String = FGerCfg.EGer(i).Name
            If sFilter = "" OrElse sFilter.ToLower.Contains(sName.ToLower) Then cboGer.Items.Add(sName)
        Next
        cboSr.Items.Clear()
        cboSr.Items.AddRange(SrAnschlTab)

        txtKenn.Text = Trim(k.Kenn)
        txtName.Text = Trim(k.Name)
        txtTelNr.Text = Trim(k.TelNr)
        txtPass.Text = k.Pass
        cboGer.SelectedIndex = cboGer.Items.IndexOf(k.Ger)
        cboMIni.SelectedIndex = If(k.MIni >= 0 AndAlso k.MIni <= 2, k.MIni, 1)
        cboSr.SelectedIndex = If(k.Sr >= 0 AndAlso k.Sr < SrAnschlTab.Length, k.Sr, 0)
        For i As Integer = 0 To chkKan.Length - 1
            chkKan(i).Checked = k.Kan(i)
        Next
        chkMark.Checked = k.Mark
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' The entry is checked as a copy, so a refused one leaves the list as it was.
        Dim k As New KundenTyp()
        k.Kenn = txtKenn.Text.Trim
        k.Name = txtName.Text.Trim
        ' The number is checked in its fixed record width of 20 characters, in which a missing
        ' number is all blanks.
        k.TelNr = LSet(txtTelNr.Text.Trim, 20)
        k.Pass = txtPass.Text
        k.Ger = If(cboGer.SelectedItem Is Nothing, "", CStr(cboGer.SelectedItem))
        k.MIni = CShort(cboMIni.SelectedIndex)
        k.Sr = CShort(Math.Max(cboSr.SelectedIndex, 0))
        For i As Integer = 0 To chkKan.Length - 1
            k.Kan(i) = chkKan(i).Checked
        Next
        k.Mark = chkMark.Checked
        If Not k.IsValid(True) Then Return

        ' The customer object itself is changed, as the list view and the caller hold it.
        Dim kEdit As KundenTyp = KunTab(KunSel)
        kEdit.Kenn = k.Kenn : kEdit.Name = k.Name : kEdit.TelNr = RTrim(k.TelNr) : kEdit.Pass = k.Pass
        kEdit.Ger = k.Ger : kEdit.MIni = k.MIni : kEdit.Sr = k.Sr : kEdit.Kan = k.Kan : kEdit.Mark = k.Mark
        Kunde = kEdit
        KunTabIstGeändert = True
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
