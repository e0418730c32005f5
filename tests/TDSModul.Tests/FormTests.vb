Imports BraveDor

''' <summary>
''' Every form of the program opens with its resources, and the program's own resources load.
''' </summary>
Public Class FormTests

    ''' <summary>
    ''' Creates each form whose designer has a resource file, and collects every failure instead of
    ''' stopping at the first one.
    ''' </summary>
    <Fact>
    Public Sub EveryFormIsCreatedWithItsResources()
        ' The program data folder is created before the main window is shown.
        Directory.CreateDirectory(PathUtils.GetProgramDataDir())
        Dim failures As New List(Of String)
        UiTest.Run(Sub()
                       Dim mdi = BraveDor.My.MyProject.Forms.mdiTDSModul
                       mdi.Show()
                       Assert.NotNull(UiTest.Member(Of ToolStripStatusLabel)(mdi, "tsslStatus").Image)
                       ' The forms whose designers read resources (an icon at least).
                       Dim asm = GetType(modMain).Assembly
                       ' Picks the Form types for which the assembly holds a manifest resource
                       ' named "BraveDor." plus the type name plus ".resources".
                       For Each t As Type In asm.GetTypes.Where(Function(x) GetType(Form).IsAssignableFrom(x) AndAlso asm.GetManifestResourceInfo("BraveDor." & x.Name & ".resources") IsNot Nothing)
                           ' The main window is skipped; its default instance is already shown
                           ' above.
                           If t Is GetType(mdiTDSModul) Then Continue For
                           Try
                               ' Each form is created without being shown and disposed at once; a
                               ' missing icon counts as a failure.
                               Using f As Form = DirectCast(Activator.CreateInstance(t), Form)
                                   Assert.NotNull(f.Icon)
                               End Using
                           Catch ex As Exception
                               ' The full exception text is kept, so one run lists every form that
                               ' failed.
                               failures.Add(t.Name & ": " & ex.ToString)
                           End Try
                       Next
                   End Sub)
        Assert.True(failures.Count = 0, String.Join(vbLf & vbLf, failures))
    End Sub

    <Fact>
    Public Sub AboutBoxShowsTheLogo()
        UiTest.Run(Sub()
                       BraveDor.My.MyProject.Forms.mdiTDSModul.Show()
                       Dim frm = BraveDor.My.MyProject.Forms.frmInfo
                       frm.Show()
                       Assert.NotNull(UiTest.Member(Of PictureBox)(frm, "pbLogo").Image)
                       frm.Close()
                   End Sub)
    End Sub

    ''' <summary>
    ''' Deletes the device configuration file, then checks that constructing GerCFG writes it from
    ''' its default and loads it without messages.
    ''' </summary>
    <Fact>
    Public Sub DeviceConfigurationIsWrittenFromTheDefaultAndLoaded()
        Dim sCfg As String = "C:\ProgramData\RMA\Global\MOTE_GER.CFG"
        UiTest.Messages.Clear()
        Dim cfg As Mote.GerCFG = Nothing
        UiTest.Run(Sub()
                       Assert.NotNull(FGerCfg)
                       ' Deleted so that the constructor has to write the file from its default.
                       File.Delete(sCfg)
                       cfg = New Mote.GerCFG()
                   End Sub)
        ' Empty means that writing and loading the file reported nothing.
        Assert.Empty(UiTest.Messages)
        Assert.True(File.Exists(sCfg))
        Assert.True(cfg.LadenOk)
        ' The default lists TDS first, at index 0. KM2 has 4 channels, and entry 0 has 144 in
        ' WeckNullen.
        Assert.Equal(0, cfg.GerNameToIndex("TDS"))
        Assert.Equal(4, cfg.EGer(cfg.GerNameToIndex("KM2")).KanAnzahl)
        Assert.Equal(144, cfg.EGer(0).WeckNullen)
    End Sub

End Class
