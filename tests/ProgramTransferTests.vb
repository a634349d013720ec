''' <summary>Send, View and Upload: programs through the unit stand-in.</summary>
Public Class ProgramTransferTests

    Private Shared ReadOnly Sample() As String = {"SSTART", "OR0", "C5INT", "O1=1", "W100", "<START_3", ">START_2", "XSTART", "SINT", "O2=1", "P3", "=", "Q"}

    ''' <summary>Starts a new program of the given rows, through the program's own New and Add_Command.</summary>
    Public Shared Sub NewProgram(ByVal ParamArray Commands() As String)
        NeedToSave = False
        Main.cmdNew.PerformClick()
        For Each Command As String In Commands
            Add_Command(Command, "")
        Next
        UpdateAddress()
        Main.TabControl1.SelectedIndex = 1
    End Sub

    ''' <summary>Starts a new program of the given rows and sends it to the unit.</summary>
    Private Shared Sub SendProgram(ByVal ParamArray Commands() As String)
        NewProgram(Commands)
        Main.cmdSend.PerformClick()
        WindowsApplication1.My.MyProject.Forms.frmSend.cmdClose.PerformClick()
    End Sub

    Public Shared Function ProgramRows() As String()
        Return SMC_COMM.dsProgram.Tables("Program").Rows.Cast(Of DataRow)().Select(Function(Row) CStr(Row(2))).ToArray()
    End Function

    <Fact>
    Public Sub SendRefusesEmptyAndOversizedPrograms()
        Dim Seen = OnUi(Sub()
                            NewProgram()
                            Main.cmdSend.PerformClick()
                            NewProgram(Enumerable.Repeat("W100", 410).Concat({"Q"}).ToArray())
                            Main.cmdSend.PerformClick()
                        End Sub)
        Assert.Equal("The program is empty.", Seen(0))
        Assert.Equal("Warning: Program size exceeds avaialable memory.", Seen(1))
        Assert.StartsWith("The program size exceeds available memory.", Seen(2))
        Assert.Equal(3, Seen.Count)
    End Sub

    ''' <summary>
    ''' Labels take no memory and are not sent; each kind of jump goes out with its label's byte
    ''' address, and a label that no row defines as it stands.
    ''' </summary>
    <Fact>
    Public Sub SendStoresTheProgramWithAddressesForLabels()
        ClearHeard()
        OnUi(Sub()
                 NewProgram(Sample.Take(12).Concat({"XNOWHERE", "Q"}).ToArray())
                 Main.cmdSend.PerformClick()
                 Dim Sent = WindowsApplication1.My.MyProject.Forms.frmSend
                 Assert.Equal({"B0", "OR0", "C532", "O1=1", "W100", "<0_3", ">0_2", "X0", "O2=1", "P3", "=", "XNOWHERE", "Q"}, Sent.ListBox1.Items.Cast(Of String)().ToArray())
                 Sent.cmdClose.PerformClick()
             End Sub)
        Assert.Equal({"@0.", "@0B0", "@0OR0", "@0C532", "@0O1=1", "@0W100", "@0<0_3", "@0>0_2", "@0X0", "@0O2=1", "@0P3", "@0=", "@0XNOWHERE", "@0Q"}, Heard("@0Q").ToArray())
    End Sub

    <Fact>
    Public Sub ViewListsTheProgramInTheUnit()
        OnUi(Sub()
                 SendProgram(Sample)
                 Main.cmdView.PerformClick()
                 Dim View = WindowsApplication1.My.MyProject.Forms.frmView
                 Assert.Equal({"OR0", "C532", "O1=1", "W100", "<0_3", ">0_2", "X0", "O2=1", "P3", "3", "=", "Q"}, View.ListBox1.Items.Cast(Of String)().ToArray())
                 View.cmdClose.PerformClick()
             End Sub)
    End Sub

    ''' <summary>
    ''' Upload rebuilds the program, with a label row at each jump target. The unit lists a P on two
    ''' lines, and the row after the P comes back too. An interrupt turned off has no jump to check.
    ''' </summary>
    <Fact>
    Public Sub UploadBringsTheProgramBackWithLabels()
        Dim Seen = OnUi(Sub()
                            SendProgram(Sample)
                            NewProgram()
                            Main.cmdUpload.PerformClick()
                            Assert.Equal({"S0", "OR0", "C532", "O1=1", "W100", "<0_3", ">0_2", "X0", "S32", "O2=1", "P3" & vbCr, "=", "Q"}, ProgramRows())
                            Dim Rows = SMC_COMM.dsProgram.Tables("Program").Rows
                            Assert.Equal("Turning On Interrupt: 5 and Running To Label: 32", Rows(2)(3))
                            Assert.Equal("32", Rows(9)(1))
                            Assert.Equal("13", Rows(12)(0))
                            Assert.True(NeedToSave)

                            SendProgram("C6", "Q")
                            NewProgram()
                            Main.cmdUpload.PerformClick()
                            Assert.Equal({"C6", "Q"}, ProgramRows())
                            NeedToSave = False
                        End Sub)
        Assert.Empty(Seen)
    End Sub

    <Fact>
    Public Sub ClearMemoryLeavesOnlyQ()
        OnUi(Sub()
                 SendProgram(Sample)
                 Main.mnuClearMemory.PerformClick()
                 Main.cmdView.PerformClick()
                 Dim View = WindowsApplication1.My.MyProject.Forms.frmView
                 Assert.Equal({"Q"}, View.ListBox1.Items.Cast(Of String)().ToArray())
                 View.cmdClose.PerformClick()
             End Sub)
    End Sub
End Class
