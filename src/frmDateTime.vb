Option Strict Off
Option Explicit On
''' <summary>
''' Zeigt Datum und Uhrzeit des Geräts (zhaa) und stellt sie neu (WRITEDATETIME)
''' </summary>
Friend Class frmDateTime

    Private Sub frmDateTime_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DoubleBuffered = MyHelper.InitThisForm(Me, False)
    End Sub

    ''' <summary>
    ''' Füllt das Formular aus den gelesenen Werten (Gerät oder Datei)
    ''' </summary>
    Public Sub ShowFrmDateTime()
        ' The time sync is requested once, by the write that has just run.
        DateTDSChanged(1) = False

        Dim i As Short
        For Each cbo As ComboBox In cboZeitzone
            If cbo.Items.Count = 0 Then
                For i = 1 To UBound(pZeitzone)
                    cbo.Items.Add(pZeitzone(i).sZeitzonenbezeichnung)
                Next
            End If
        Next

        ' zhaa is YYMMDDhhmmss followed by the offset to UTC, e.g. "160425164000+0200".
        Dim sZhaa As String = GetDelValue("zhaa")
        txtGeraetZeit.Text = ""
        cboZeitzone(0).SelectedIndex = -1
        If Len(sZhaa) >= 15 AndAlso IsNumeric(Mid(sZhaa, 13, 3)) Then
            txtGeraetZeit.Text = ParamUtils.getDate(sZhaa, "lang")
            cboZeitzone(0).SelectedIndex = TimeZoneIndex(CShort(Mid(sZhaa, 13, 3))) - 1
        End If
        txtSommerzeit.Text = GetDelValue("zhdd")
        txtWinterzeit.Text = GetDelValue("zhde")

        ' The new values start at the PC clock in its zone.
        Dim t As New TimeZoneInfo()
        _dtpDatum_1.Value = Now
        _dtpUhrzeit_1.Value = Now
        cboZeitzone(1).SelectedIndex = TimeZoneIndex(t.CurrentBias / 60) - 1

        ' Only the device can be set; a file is shown as it is.
        cmdWrite.Enabled = IsQuelleTDS()
        Me.Show()
    End Sub

    Private Sub cmdRead_Click(sender As Object, e As EventArgs) Handles cmdRead.Click
        mdiTDSModul.mDateTime_Click(Nothing, New EventArgs())
    End Sub

    Private Sub cmdWrite_Click(sender As Object, e As EventArgs) Handles cmdWrite.Click
        DateTDSChanged(1) = True
        dtUhrzeitClick = Now
        TDSModul.CommandSet = "WRITEDATETIME"
        TDSModul.window = "FRMDATETIME"
        TDSModul.Formular = Me
        Call StartReadParameter(True)
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

End Class
