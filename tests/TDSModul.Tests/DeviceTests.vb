Imports BraveDor

''' <summary>
''' The program's own protocol code against the device stand-in over TCP.
''' </summary>
Public Class DeviceTests

    <Fact>
    Public Sub AllParametersAreReadAndAChangedValueIsWrittenAndReadBack()
        UiTest.Messages.Clear()
        Using dev As New DeviceSession("TDS", "03.50")
            UiTest.Run(Sub()
                           dev.Connect("333333")
                           Dim mdi = BraveDor.My.MyProject.Forms.mdiTDSModul
                           mdi.mReadAllParameter_Click()
                           DeviceSession.WaitDone()
                           Assert.Equal("TDS", TDS.Typ)
                           Assert.Equal("VALSARIX", TDS.Hersteller)
                           Assert.Equal("TDS-V03.50", UiTest.Member(Of ToolStripStatusLabel)(mdi, "tsslSoftware").Text)
                           Assert.Equal("4711", GetDelValue("zaa"))

                           ' The user edits the value in the list and writes it to the device.
                           Dim frm = BraveDor.My.MyProject.Forms.frmParameter
                           Dim lv = UiTest.Member(Of ListView)(frm, "lvParams")
                           Dim item = lv.Items.Cast(Of ListViewItem).First(Function(it) it.SubItems(1).Text = "zaa")
                           item.Focused = True
                           DeviceSession.Invoke(frm, "ListView1_AfterLabelEdit", lv, New LabelEditEventArgs(item.Index, "4712"))
                           DeviceSession.Invoke(frm, "cmdWrite_Click", Nothing, EventArgs.Empty)
                           DeviceSession.WaitDone()
                           mdi.mReadAllParameter_Click()
                           DeviceSession.WaitDone()
                           Assert.Equal("4712", GetDelValue("zaa"))
                       End Sub)
        End Using
        Assert.DoesNotContain(UiTest.Messages, Function(m) m.Contains("nicht akzeptiert") OrElse m.Contains("antwortet nicht"))
    End Sub

End Class
