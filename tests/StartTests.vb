''' <summary>
''' Checks what the one shared start of SingIOwin leaves behind: the main form shown and connected,
''' the unit's version read, and an empty program on temp.mdb. It then checks a repeat database load
''' and the About form.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartLoadsSettingsAFreshProgramAndConnects()
        OnUi(Sub()
                 Assert.True(Main.Visible)
                 Assert.Equal("The Unit is Connected", Main.lblConnected.Text)
                 Assert.Equal("Version: SMCIO, Revision: 1.00", Main.lblVersion.Text)
                 Assert.Equal(0, SMC_COMM.dsProgram.Tables("Program").Rows.Count)
                 Assert.EndsWith("temp.mdb", Main.lblCurrentFile.Text)
             End Sub)
        ' The flag says "not closed yet" while the program runs.
        Assert.Equal("0", GetConfig(5))
        Assert.True(IO.File.Exists(IO.Path.Combine(Folder, "temp.mdb")))
    End Sub

    <Fact>
    Public Sub AStartAfterAnUncleanShutdownWarns()
        ' Config row 5 reads 0 while the program runs, so loading the databases again takes the
        ' unclean-shutdown path. Its box is closed unanswered.
        Dim Seen = OnUi(Sub() LoadDatabases())
        Assert.Contains("The program was not shut down properly last time it was used.", Seen)
    End Sub

    <Fact>
    Public Sub AboutShowsTheOpeningFormWithOK()
        OnUi(Sub()
                 Main.mnuAbout.PerformClick()
                 Dim About = WindowsApplication1.My.MyProject.Forms.frmOpening
                 Assert.True(About.Visible)
                 Assert.True(About.cmdOK.Visible)
                 About.cmdOK.PerformClick()
                 Assert.False(About.Visible)
             End Sub)
    End Sub
End Class
