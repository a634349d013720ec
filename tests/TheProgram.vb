<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts SingIOwin once for the whole run, through its own start (My.MyApplication.Main), on a
''' thread of its own, and runs each test's steps on that thread, where the program's default
''' forms live. frmMain's FormClosed ends the process, so no test closes frmMain. Modal windows
''' are handed in turn to the answers a test gives: message boxes to the next Press answer, other
''' dialogs (frmCommands, the file and print dialogs) to the next other answer; one with no such
''' answer next is closed. The text of every message box is kept in Messages.
''' </summary>
Public Module TheProgram
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly Answers As New Queue(Of Action(Of Form))
    Private ReadOnly Handled As New List(Of Form)
    Private ReadOnly Opening As New List(Of Form)
    Private ReadOnly Hooked As New List(Of Form)
    Private ReadOnly Presses As New List(Of Action(Of Form))
    Private MainForm As Form
    Private StartError As Exception
    Private Watch As System.Windows.Forms.Timer

    Public ReadOnly Property Folder As String
        Get
            Return AppDomain.CurrentDomain.BaseDirectory
        End Get
    End Property

    ''' <summary>The program's own default frmMain, as its code sees it.</summary>
    Public ReadOnly Property Main As frmMain
        Get
            Return WindowsApplication1.My.MyProject.Forms.frmMain
        End Get
    End Property

    ''' <summary>
    ''' Runs Steps on the program's thread and gives each modal window that opens meanwhile to the
    ''' next of Replies. Returns the message boxes' texts seen while the steps ran.
    ''' </summary>
    Public Function OnUi(ByVal Steps As Action, ByVal ParamArray Replies() As Action(Of Form)) As List(Of String)
        Start()
        SyncLock Answers
            Answers.Clear()
            For Each Reply As Action(Of Form) In Replies
                Answers.Enqueue(Reply)
            Next
            Messages.Clear()
        End SyncLock
        MainForm.Invoke(Steps)
        SyncLock Answers
            Return New List(Of String)(Messages)
        End SyncLock
    End Function

    ''' <summary>Clicks a check box or another control the way a user does.</summary>
    Public Sub UserClick(ByVal Target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>An answer that closes a message box with the given button.</summary>
    Public Function Press(ByVal Result As DialogResult) As Action(Of Form)
        Dim Answer As Action(Of Form) = Sub(Box As Form) Box.DialogResult = Result
        Presses.Add(Answer)
        Return Answer
    End Function

    Public Sub SetConfig(ByVal Row As Integer, ByVal Value As String)
        Using Connection As New SqliteConnection("Data Source=" & IO.Path.Combine(Folder, "config1.smc"))
            Connection.Open()
            Using Command As New SqliteCommand("UPDATE tblMain SET SettingValue = @v WHERE ID = @id", Connection)
                Command.Parameters.AddWithValue("@v", Value)
                Command.Parameters.AddWithValue("@id", Row)
                Command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Function GetConfig(ByVal Row As Integer) As String
        Using Connection As New SqliteConnection("Data Source=" & IO.Path.Combine(Folder, "config1.smc"))
            Connection.Open()
            Using Command As New SqliteCommand("SELECT SettingValue FROM tblMain WHERE ID = @id", Connection)
                Command.Parameters.AddWithValue("@id", Row)
                Return Convert.ToString(Command.ExecuteScalar())
            End Using
        End Using
    End Function

    Private Sub Start()
        If StartError IsNot Nothing Then Throw New Exception("SingIOwin did not start", StartError)
        If MainForm IsNot Nothing Then Return
        ' A clean last shutdown, so the start shows no warning box; the unit on the tests' own port.
        SetConfig(5, "1")
        SetConfig(0, TheUnit.Port)
        SetConfig(2, "0")
        StartUnit()
        Dim Ready As New ManualResetEvent(False)
        Dim UiThread As New Thread(
            Sub()
                Watch = New System.Windows.Forms.Timer With {.Interval = 100}
                AddHandler Watch.Tick,
                    Sub()
                        Dim Shown As frmMain = Application.OpenForms.OfType(Of frmMain)().FirstOrDefault()
                        If MainForm Is Nothing AndAlso Shown IsNot Nothing AndAlso Shown.Visible Then
                            MainForm = Shown
                            Ready.Set()
                        End If
                        AnswerModals()
                    End Sub
                Watch.Start()
                Try
                    WindowsApplication1.My.MyApplication.Main(New String() {})
                Catch Failure As Exception
                    StartError = Failure
                    Ready.Set()
                End Try
            End Sub)
        UiThread.IsBackground = True
        UiThread.SetApartmentState(ApartmentState.STA)
        UiThread.Start()
        If Not Ready.WaitOne(60000) Then StartError = New TimeoutException("SingIOwin did not start")
        If StartError IsNot Nothing Then Throw New Exception("SingIOwin did not start", StartError)
    End Sub

    Private Sub AnswerModals()
        For Each Shown As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Shown.Modal AndAlso Shown.Visible AndAlso Not Handled.Contains(Shown) Then
                ' A window is answered on the tick after the one that first sees it, once it has loaded.
                If Not Opening.Contains(Shown) Then
                    Opening.Add(Shown)
                    Continue For
                End If
                Opening.Remove(Shown)
                Handled.Add(Shown)
                ' A dialog shown again at once (the same default form) is a new window to answer.
                If Not Hooked.Contains(Shown) Then
                    Hooked.Add(Shown)
                    AddHandler Shown.VisibleChanged, Sub() If Not Shown.Visible Then Handled.Remove(Shown)
                End If
                Dim Reply As Action(Of Form) = Nothing
                SyncLock Answers
                    Dim Text As FieldInfo = Shown.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If Text IsNot Nothing Then Messages.Add(CStr(Text.GetValue(Shown)))
                    If Answers.Count > 0 AndAlso Presses.Contains(Answers.Peek()) = (Text IsNot Nothing) Then Reply = Answers.Dequeue()
                End SyncLock
                ' Posted, so that the timer is free again for a window the answer itself opens.
                If Reply IsNot Nothing Then
                    Shown.BeginInvoke(Sub() Reply(Shown))
                Else
                    Shown.BeginInvoke(Sub() Shown.Close())
                End If
            End If
        Next
    End Sub
End Module
