''' <summary>
''' The PCLIO unit stand-in (stubs/pclio), started by the tests on a pseudo-terminal of their own
''' with inputs 201, analog readings 512, 1023, 0 and 300, error code 12, user registers 5, 0, 1200
''' and 65535, and inputs 5 and 7 as interrupt inputs. Every command line it receives is kept, so
''' a test can see what the program sent.
''' </summary>
Public Module TheUnit
    Public ReadOnly Port As String = IO.Path.Combine(IO.Path.GetTempPath(), "ttyPCLIO-test-" & Process.GetCurrentProcess().Id)
    Private ReadOnly Lines As New List(Of String)
    Private Device As Process

    Public Sub StartUnit()
        Dim Info As New ProcessStartInfo("mono", """" & IO.Path.Combine(Folder, "PclioUnit.exe") & """ --port " & Port & " --inputs 201 --analog 512,1023,0,300 --error 12 --registers 5,0,1200,65535 --interrupts 5,7")
        Info.UseShellExecute = False
        Info.RedirectStandardOutput = True
        Device = Process.Start(Info)
        AddHandler Device.OutputDataReceived, Sub(sender, e)
                                                  If e.Data Is Nothing Then Return
                                                  SyncLock Lines
                                                      Lines.Add(e.Data)
                                                  End SyncLock
                                              End Sub
        Device.BeginOutputReadLine()
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() If Not Device.HasExited Then Device.Kill()
        For Wait As Integer = 1 To 100
            If IO.File.Exists(Port) Then Exit For
            Thread.Sleep(100)
        Next
    End Sub

    ''' <summary>Forgets the command lines received so far.</summary>
    Public Sub ClearHeard()
        Thread.Sleep(200)
        SyncLock Lines
            Lines.Clear()
        End SyncLock
    End Sub

    ''' <summary>The command lines received since ClearHeard, after waiting for Expected to come.</summary>
    Public Function Heard(Optional ByVal Expected As String = Nothing) As List(Of String)
        For Wait As Integer = 1 To 30
            SyncLock Lines
                If Expected Is Nothing OrElse Lines.Contains(Expected) Then Exit For
            End SyncLock
            Thread.Sleep(100)
        Next
        SyncLock Lines
            Return New List(Of String)(Lines.Where(Function(Line) Not Line.StartsWith("PCLIO unit")))
        End SyncLock
    End Function
End Module
