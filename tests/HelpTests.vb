''' <summary>
''' Help > PCLIO User's Guide and the web page, through the ShellExecute stand-in. The desktop's
''' opener is replaced here by a script first on PATH that notes what it is asked to open.
''' </summary>
Public Class HelpTests
    ''' <summary>
    ''' File that the script appends to, named by process id so that separate test processes do not
    ''' share it.
    ''' </summary>
    Private Shared ReadOnly Opened As String = IO.Path.Combine(IO.Path.GetTempPath(), "opened-" & Process.GetCurrentProcess().Id)

    ''' <summary>
    ''' Writes an xdg-open script to a per-process folder, makes it executable, and puts that folder
    ''' first on PATH, so opening a file or address runs this script.
    ''' </summary>
    Shared Sub New()
        Dim Bin As String = IO.Path.Combine(IO.Path.GetTempPath(), "opener-" & Process.GetCurrentProcess().Id)
        IO.Directory.CreateDirectory(Bin)
        IO.File.WriteAllText(IO.Path.Combine(Bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> '" & Opened & "'" & vbLf)
        Process.Start("chmod", "+x " & IO.Path.Combine(Bin, "xdg-open")).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", Bin & ":" & Environment.GetEnvironmentVariable("PATH"))
    End Sub

    Private Shared Function OpenedNext() As String
        ' Polls up to 50 times at 100 ms, about five seconds. Deleting the file lets the next call
        ' see only later openings, and Nothing means none arrived.
        For Wait As Integer = 1 To 50
            If IO.File.Exists(Opened) Then
                Dim Target As String = IO.File.ReadAllText(Opened).Trim()
                IO.File.Delete(Opened)
                Return Target
            End If
            Thread.Sleep(100)
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub UsersGuideOpensTheGuideBesideTheProgram()
        Dim Guide As String = IO.Path.Combine(Folder, "L010912 -PLCIO User's Guide.pdf")
        Dim Seen = OnUi(Sub() Main.mnuManual.PerformClick())
        Assert.Empty(Seen)
        Assert.Equal(Guide, OpenedNext())

        ' Moving the guide away makes the menu fail. Finally puts it back even if OnUi throws.
        IO.File.Move(Guide, Guide & ".away")
        Try
            Seen = OnUi(Sub() Main.mnuManual.PerformClick())
        Finally
            IO.File.Move(Guide & ".away", Guide)
        End Try
        Assert.Equal({"There was an error trying to open the file"}, Seen.ToArray())
        Assert.Null(OpenedNext())
    End Sub

    <Fact>
    Public Sub WebPageOpensTheAddress()
        Dim Seen = OnUi(Sub() Main.mnuWebPage.PerformClick())
        Assert.Empty(Seen)
        Assert.Equal("http://www.lanletoautomation.com", OpenedNext())
    End Sub
End Class
