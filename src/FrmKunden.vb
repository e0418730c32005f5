Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Text
''' <summary>
''' Kundenliste: wählen, anlegen, bearbeiten, löschen, filtern und drucken von Stationen
''' </summary>
Friend Class FrmKunden

    ''' <summary>
    ''' Name of the customer list file inside the folder passed to the constructor; LadeKunden and
    ''' SpeichereKunden both use it.
    ''' </summary>
    Public Const C_KundenDatei As String = "Kundenliste.csv"

    Private ReadOnly _sKundenPath As String
    Private ReadOnly _sGerFilter As String
    Private ReadOnly _iLizAnzahl As Short
    Private ReadOnly _moteKuLi As MoteKundenListe.MoTeKuLi
    ''' <summary>
    ''' Set once Load has tried to read the list, so that FormClosing writes nothing if the form
    ''' closes before that.
    ''' </summary>
    Private _bGeladen As Boolean = False

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New(ByVal sKundenPath As String, ByVal sGerFilter As String, ByVal iLizAnzahl As Short)
        MyBase.New()
        InitializeComponent()
        _sKundenPath = sKundenPath
        _sGerFilter = sGerFilter
        _iLizAnzahl = iLizAnzahl
        ' MoTeKuLi's constructor clears the shared changed flag; the list's unsaved changes keep it.
        Dim bGeändert As Boolean = KunTabIstGeändert
        ' Created after InitializeComponent because it takes this form's list view and count
        ' label.
        _moteKuLi = New MoteKundenListe.MoTeKuLi(lvKunden, sKundenPath, sGerFilter, lblAnzahl, iLizAnzahl)
        KunTabIstGeändert = bGeändert
    End Sub

    Public ReadOnly Property FMoteKuLi As MoteKundenListe.MoTeKuLi
        Get
            Return _moteKuLi
        End Get
    End Property

    ''' <summary>
    ''' Gerätefilter des Aufrufers ("" = alle Geräte)
    ''' </summary>
    Public ReadOnly Property GerFilter As String
        Get
            Return _sGerFilter
        End Get
    End Property

    ''' <summary>
    ''' Lädt die Kundenliste (eine Zeile je Kunde im CSV-Format von KundenTyp)
    ''' </summary>
    Public Shared Sub LadeKunden(ByVal sKundenPath As String)
        ' A fresh list also clears the current customer and the selection (-1), so neither keeps
        ' pointing into the old list.
        KunTab = New List(Of KundenTyp)
        Kunde = Nothing
        KunSel = -1
        Dim sFile As String = Path.Combine(sKundenPath, C_KundenDatei)
        If File.Exists(sFile) Then
            ' Read with the same code page that SpeichereKunden writes with; blank lines are
            ' skipped.
            For Each sZeile As String In File.ReadAllLines(sFile, Encoding.GetEncoding("Windows-1252"))
                If sZeile.Trim = "" Then Continue For
                Dim k As New KundenTyp(sZeile)
                ' FId counts only the customers added so far: in a file of "A", "", "B", customer
                ' B gets 2.
                k.FId = KunTab.Count + 1
                KunTab.Add(k)
            Next
        End If
        ' A list just read from disk has no unsaved changes.
        KunTabIstGeändert = False
    End Sub

    ''' <summary>
    ''' Speichert die Kundenliste
    ''' </summary>
    Public Shared Sub SpeichereKunden(ByVal sKundenPath As String)
        ' The whole file is rewritten from KunTab; an empty list leaves an empty file.
        If Not Directory.Exists(sKundenPath) Then Directory.CreateDirectory(sKundenPath)
        File.WriteAllLines(Path.Combine(sKundenPath, C_KundenDatei), KunTab.Select(Function(k) k.ToCsv()).ToArray, Encoding.GetEncoding("Windows-1252"))
        KunTabIstGeändert = False
    End Sub

    Private Sub FrmKunden_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MyHelper.InitThisForm(Me, False)
        Try
            LadeKunden(_sKundenPath)
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            MsgBox("Die Kundenliste konnte nicht geladen werden!" & vbCrLf & ex.Message, MsgBoxStyle.Critical, Me.Text)
        End Try
        ' Set even when loading failed, so closing still saves later changes and stores the sort
        ' settings.
        _bGeladen = True
        lvKunden.Items.Clear()
        _moteKuLi.UpdateListView(False)
    End Sub

    Private Sub FrmKunden_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing before Load ran saves nothing.
        If Not _bGeladen Then Return
        Try
            If KunTabIstGeändert Then SpeichereKunden(_sKundenPath)
            ' Runs in the same Try as the save, so a failed save also skips storing the sort
            ' settings.
            _moteKuLi.SetKuLiSortSettings(_moteKuLi.GetIniSettingSort())
        Catch ex As Exception
            MyLogging.WriteExceptionLog(ex)
            MsgBox("Die Kundenliste konnte nicht gespeichert werden!" & vbCrLf & ex.Message, MsgBoxStyle.Critical, Me.Text)
        End Try
    End Sub

    Private Sub cmdNeu_Click(sender As Object, e As EventArgs) Handles cmdNeu.Click
        ' The licence count caps the list: with a limit of 50, the 51st customer is refused.
        If KunTab.Count >= _iLizAnzahl Then
            MsgBox("Anzahl Kunden ist auf" & Str(_iLizAnzahl) & " begrenzt", MsgBoxStyle.Critical, "Nicht möglich")
            Return
        End If
        Dim k As KundenTyp = _moteKuLi.AddToKuList("")
        ' Nothing means no customer was added, and the list view is left as it is.
        If k Is Nothing Then Return
        _moteKuLi.AddKundeToListView(k)
        _moteKuLi.UpdateListView(True)
        _moteKuLi.SelectKundeInListView(k)
    End Sub

    Private Sub cmdEdit_Click(sender As Object, e As EventArgs) Handles cmdEdit.Click
        If _moteKuLi.GetSelectedItem() Is Nothing Then Return
        ' FrmKunEdit reads these flags; bKunTemp True gives the title "Kunde bearbeiten".
        bKunNeu = False
        bKunTemp = True
        If _moteKuLi.EditKunde() Then
            _moteKuLi.UpdateListView(True)
            ' On OK, FrmKunEdit sets Kunde to the edited customer object, which is then selected
            ' again.
            _moteKuLi.SelectKundeInListView(Kunde)
        End If
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Dim liv As ListViewItem = _moteKuLi.GetSelectedItem()
        If liv Is Nothing Then Return
        If MsgBox("Soll der Kunde '" & Trim(Kunde.Name) & "' gelöscht werden?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Me.Text) = MsgBoxResult.Yes Then
            _moteKuLi.DeleteKunde(liv, Kunde)
        End If
    End Sub

    Private Sub cmdMarkAll_Click(sender As Object, e As EventArgs) Handles cmdMarkAll.Click
        ' Marks all shown customers, or clears the marks when all are marked already.
        Dim bAlle As Boolean = lvKunden.Items.Cast(Of ListViewItem).All(Function(liv) CType(liv.Tag, KundenTyp).Mark)
        _moteKuLi.MarkAllItems(Not bAlle)
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        _moteKuLi.PrintKuLi()
    End Sub

    Private Sub cmdFilter_Click(sender As Object, e As EventArgs) Handles cmdFilter.Click
        _moteKuLi.FilterItems(txtFilter.Text)
        ' The count label shows only the rows left after filtering.
        lblAnzahl.Text = lvKunden.Items.Count.ToString()
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' OK needs a selected row; without one the form stays open.
        If _moteKuLi.GetSelectedItem() Is Nothing Then Return
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
