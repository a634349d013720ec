''' <summary>The program editor: the command dialog, addresses, descriptions and the memory line.</summary>
Public Class EditorTests

    ''' <summary>An answer that fills the command dialog on the given tab and clicks OK.</summary>
    Public Shared Function Dialog(ByVal Tab As Integer, ByVal Fill As Action(Of frmCommands)) As Action(Of Form)
        ' The returned answer takes the form that was shown, selects the tab, and runs the fill.
        ' It clicks OK last so that OK's handler sees the values just set.
        Return Sub(Shown As Form)
                   Dim Commands = DirectCast(Shown, frmCommands)
                   Commands.TabControl1.SelectedIndex = Tab
                   Fill(Commands)
                   Commands.cmdOK.PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' The Program table of the shared data set. The tests below read these columns from it: 0 for
    ''' the line number, 1 for the address, 3 for the description and 4 for the comment.
    ''' </summary>
    Private Shared Function Rows() As DataRowCollection
        Return SMC_COMM.dsProgram.Tables("Program").Rows
    End Function

    ''' <summary>
    ''' Clearing the selection first leaves exactly one row selected for Insert, Change or Delete to
    ''' act on.
    ''' </summary>
    Private Shared Sub SelectRow(ByVal Index As Integer)
        Main.dgView.ClearSelection()
        Main.dgView.Rows(Index).Selected = True
    End Sub

    <Fact>
    Public Sub AddChangeInsertAndDeleteKeepLinesAddressesAndMemory()
        ' The four answers go, in order, to the dialogs opened by the two Adds, the Insert and the
        ' Change.
        OnUi(Sub()
                 ProgramTransferTests.NewProgram()
                 Main.cmdAdd.PerformClick()
                 Main.cmdAdd.PerformClick()
                 SelectRow(1)
                 ' Insert puts the new label above the selected Q row, and the line numbers in
                 ' column 0 are renumbered 1 to 3.
                 Main.cmdInsert.PerformClick()
                 Assert.Equal({"W250", "SLOOP", "Q"}, ProgramTransferTests.ProgramRows())
                 Assert.Equal({"1", "2", "3"}, Rows().Cast(Of DataRow)().Select(Function(Row) CStr(Row(0))).ToArray())
                 ' The 7 bytes are W250's 5 plus Q's 2; the label adds none.
                 Assert.Equal("Memory: 7 of 2046 bytes used.", Main.lblBytesUsed.Text)
                 ' The comment typed in the dialog's comment box lands in column 4.
                 Assert.Equal("a pause", Rows()(0)(4))

                 SelectRow(0)
                 ' The fourth answer first checks that Change reloaded 250 and the Wait option
                 ' from the row, then changes the value to 500.
                 Main.cmdChange.PerformClick()
                 Assert.Equal("Wait 500 msec", Rows()(0)(3))
                 ' W500 starts at 0 and takes 5 bytes, so the label and Q both start at 5.
                 Assert.Equal({"0", "5", "5"}, Rows().Cast(Of DataRow)().Select(Function(Row) CStr(Row(1))).ToArray())

                 SelectRow(1)
                 ' Deleting the label leaves memory at 7, because labels take no bytes.
                 Main.mnuDelete.PerformClick()
                 Assert.Equal({"W500", "Q"}, ProgramTransferTests.ProgramRows())
                 Assert.Equal("Memory: 7 of 2046 bytes used.", Main.lblBytesUsed.Text)
                 ' The edits marked the program as needing a save; resetting the flag keeps that
                 ' state out of the next test.
                 Assert.True(NeedToSave)
                 NeedToSave = False
             End Sub,
             Dialog(1, Sub(Commands)
                           Commands.optWait.Checked = True
                           Commands.txtWait.Text = "250"
                           Commands.txtComment2.Text = "a pause"
                       End Sub),
             Dialog(1, Sub(Commands) Commands.optQuit.Checked = True),
             Dialog(1, Sub(Commands)
                           Commands.optLabel.Checked = True
                           Commands.txtLabel.Text = "loop"
                       End Sub),
             Sub(Shown As Form)
                 Dim Commands = DirectCast(Shown, frmCommands)
                 Assert.Equal("250", Commands.txtWait.Text)
                 Assert.True(Commands.optWait.Checked)
                 Commands.txtWait.Text = "500"
                 Commands.cmdOK.PerformClick()
             End Sub)
    End Sub

    ''' <summary>Each kind of command the dialog makes, from its three tabs.</summary>
    <Fact>
    Public Sub TheDialogMakesEachCommand()
        Dim Expected As New List(Of String)
        Dim Answers As New List(Of Action(Of Form))
        ' Make keeps each expected command and its answer at the same position, so the nth Add is
        ' answered by the nth fill and must produce the nth command.
        Dim Make = Sub(Command As String, Tab As Integer, Fill As Action(Of frmCommands))
                       Expected.Add(Command)
                       Answers.Add(Dialog(Tab, Fill))
                   End Sub
        ' Inputs 8, 7 and 1 weigh 128, 64 and 1, giving 193.
        Make("?193", 0, Sub(c)
                            c.optIfThenReg.Checked = True
                            c.txtInput1.Text = "1" : c.txtInput7.Text = "1" : c.txtInput8.Text = "1"
                        End Sub)
        Make("&31", 0, Sub(c)
                           c.optIfThenBit.Checked = True
                           c.txtInputNumber.Text = "3" : c.txtInputValue.Text = "1"
                       End Sub)
        ' Outputs 2 and 8 weigh 2 and 128, giving 130.
        Make("OR130", 0, Sub(c)
                             c.optOutputRegister.Checked = True
                             c.txtOutput2.Text = "1" : c.txtOutput8.Text = "1"
                         End Sub)
        Make("O3=1", 0, Sub(c)
                            c.optOutputBit.Checked = True
                            c.txtOutputNumber.Text = "3" : c.txtOutputValue.Text = "1"
                        End Sub)
        Make("H1", 0, Sub(c)
                          c.rbInPullUpDown.Checked = True
                          c.cbPullUpDown.SelectedItem = "Active Low"
                      End Sub)
        Make("C5INT", 1, Sub(c)
                             UserClick(c.tbIn5IntJumpTo)
                             c.tbIn5IntJumpTo.Text = "INT"
                         End Sub)
        Make("C6", 1, Sub(c)
                          c.rbActivateIn6Int.Checked = True
                          c.cbIn6IntOff.Checked = True
                      End Sub)
        ' Labels typed in lower case come out in upper case, as in XLOOP here and A1 below.
        Make("XLOOP", 1, Sub(c)
                             c.optGoto.Checked = True
                             c.txtGoto.Text = "loop"
                         End Sub)
        Make("=", 1, Sub(c) c.optReturn.Checked = True)
        Make("<A1_10", 1, Sub(c)
                              c.optInnerLoop.Checked = True
                              c.txtInnerLoopLineNumber.Text = "a1" : c.txtInnerLoopTimesToLoop.Text = "10"
                          End Sub)
        Make(">A1_3", 1, Sub(c)
                             c.optOuterLoop.Checked = True
                             c.txtOuterLoopLineNumber.Text = "a1" : c.txtOuterLoopTimesToLoop.Text = "3"
                         End Sub)
        Make(")Hello", 1, Sub(c)
                              c.optAsciiSend.Checked = True
                              c.txtAsciiSend.Text = "Hello"
                          End Sub)
        Make("D4", 2, Sub(c)
                          c.rbNumAngIn.Checked = True
                          c.cbNumAngIn.SelectedIndex = 0
                      End Sub)
        Make(":3", 2, Sub(c)
                          c.rbNumAngIn.Checked = True
                          c.cbNumAngIn.SelectedIndex = 3
                      End Sub)
        ' Analog values are scaled so that 5 volts is 1024: 2.5 V gives 512, and 0 gives 0.
        Make("GA1_512", 2, Sub(c)
                               c.rbAngGreater.Checked = True
                               c.cbInputAngGreater.SelectedItem = "Input 1" : c.tbAngGreaterValue.Text = "2.5"
                           End Sub)
        Make("LA4_1024", 2, Sub(c)
                                c.rbAngLess.Checked = True
                                c.cbInputAngLess.SelectedItem = "Input 4" : c.tbAngLessValue.Text = "5"
                            End Sub)
        Make("EA2_0", 2, Sub(c)
                             c.rbAngEqual.Checked = True
                             c.cbInputAngEqual.SelectedItem = "Input 2" : c.tbAngEqualValue.Text = "0"
                         End Sub)
        Make("Z265535", 2, Sub(c)
                               c.rbLoadUR2.Checked = True
                               c.tbLoadUR2.Text = "65535"
                           End Sub)
        Make("T2", 2, Sub(c)
                          c.rbIncUR.Checked = True
                          c.cbIncUR.SelectedItem = "2"
                      End Sub)
        Make("P4", 2, Sub(c)
                          c.rbDecUR.Checked = True
                          c.cbDecUR.SelectedItem = "4"
                      End Sub)
        ' User register choices 1, 2 and 3 appear in the comparison commands as 5, 6 and 7.
        Make("GR5_100", 2, Sub(c)
                               c.rbURGreater.Checked = True
                               c.cbURGreater.SelectedItem = "1" : c.tbURGreater.Text = "100"
                           End Sub)
        Make("LR6_7", 2, Sub(c)
                             c.rbURLess.Checked = True
                             c.cbURLess.SelectedItem = "2" : c.tbURLess.Text = "7"
                         End Sub)
        Make("ER7_0", 2, Sub(c)
                             c.rbUREqual.Checked = True
                             c.cbUREqual.SelectedItem = "3" : c.tbUREqual.Text = "0"
                         End Sub)
        Make("Q", 1, Sub(c) c.optQuit.Checked = True)

        OnUi(Sub()
                 ProgramTransferTests.NewProgram()
                 ' One Add runs for each expected command, and each Add consumes the next answer.
                 For Each Command As String In Expected
                     Main.cmdAdd.PerformClick()
                 Next
                 Assert.Equal(Expected.ToArray(), ProgramTransferTests.ProgramRows())
                 NeedToSave = False
             End Sub, Answers.ToArray())
    End Sub

    ''' <summary>Bad values are refused with the dialog's own messages, and nothing is added.</summary>
    <Fact>
    Public Sub TheDialogRefusesBadValues()
        ' Refuse fills the dialog and clicks OK as Dialog does. Because the refused values leave
        ' the dialog open, Cancel then closes it without adding a row.
        Dim Refuse = Function(Tab As Integer, Fill As Action(Of frmCommands)) _
                         Sub(Shown As Form)
                             Dialog(Tab, Fill)(Shown)
                             DirectCast(Shown, frmCommands).cmdCancel.PerformClick()
                         End Sub
        Dim Seen = OnUi(Sub()
                            ProgramTransferTests.NewProgram()
                            ' Six attempts are made, one for each Refuse answer below.
                            For Each Attempt As Integer In Enumerable.Range(1, 6)
                                Main.cmdAdd.PerformClick()
                            Next
                            ' No attempt added a row. Each attempt left one message in Seen, and
                            ' the messages are checked in order below.
                            Assert.Empty(ProgramTransferTests.ProgramRows())
                        End Sub,
                        Refuse(1, Sub(c)
                                      c.optWait.Checked = True
                                      ' Zero is refused as a wait time.
                                      c.txtWait.Text = "0"
                                  End Sub),
                        Refuse(1, Sub(c)
                                      c.optInnerLoop.Checked = True
                                      ' 300 is refused as a loop count.
                                      c.txtInnerLoopLineNumber.Text = "A" : c.txtInnerLoopTimesToLoop.Text = "300"
                                  End Sub),
                        Refuse(1, Sub(c) c.optLabel.Checked = True),
                        Refuse(2, Sub(c) c.rbNumAngIn.Checked = True),
                        Refuse(2, Sub(c)
                                      c.rbLoadUR1.Checked = True
                                      ' Eleven digits are refused as a register value, and 1.5 is
                                      ' refused as a comparison value, both with the same message.
                                      c.tbLoadUR1.Text = "99999999999"
                                  End Sub),
                        Refuse(2, Sub(c)
                                      c.rbURGreater.Checked = True
                                      c.cbURGreater.SelectedItem = "1" : c.tbURGreater.Text = "1.5"
                                  End Sub))
        Assert.Equal({"Wait time out of range.", "Number of times to loop out of range.", "No Label Present.", "Pick an Input to Activiate",
                      "Value is out of range", "Value is out of range"}, Seen.ToArray())
    End Sub

    ''' <summary>Change fills the dialog back from the row's command.</summary>
    <Fact>
    Public Sub ChangeFillsTheDialogFromTheCommand()
        Dim Filled As New List(Of String)
        ' Look records what the dialog shows when it opens, then cancels, so Change leaves the row
        ' as it was.
        Dim Look = Function(Read As Func(Of frmCommands, String)) _
                       Sub(Shown As Form)
                           Filled.Add(Read(DirectCast(Shown, frmCommands)))
                           DirectCast(Shown, frmCommands).cmdCancel.PerformClick()
                       End Sub
        OnUi(Sub()
                 ' Each of the seven commands is opened with Change in turn and answered by the
                 ' Look at the same position.
                 ProgramTransferTests.NewProgram("<LOOP_10", ">LOOP_3", "C5INT", "GA1_512", "Z1100", "O3=1", "&31")
                 For Row As Integer = 0 To 6
                     SelectRow(Row)
                     Main.cmdChange.PerformClick()
                 Next
                 NeedToSave = False
             End Sub,
             Look(Function(c) c.txtInnerLoopLineNumber.Text & " " & c.txtInnerLoopTimesToLoop.Text),
             Look(Function(c) c.txtOuterLoopLineNumber.Text & " " & c.txtOuterLoopTimesToLoop.Text),
             Look(Function(c) c.cbIn5IntOn.Checked & " " & c.tbIn5IntJumpTo.Text),
             Look(Function(c) c.cbInputAngGreater.SelectedItem & " " & c.tbAngGreaterValue.Text),
             Look(Function(c) c.rbLoadUR1.Checked & " " & c.tbLoadUR1.Text),
             Look(Function(c) c.txtOutputNumber.Text & " " & c.txtOutputValue.Text),
             Look(Function(c) c.txtInputNumber.Text & " " & c.txtInputValue.Text))
        ' The stored numbers come back into the fields: 512 returns to 2.5 volts, Z1100 to
        ' register 1 with 100, and both the output bit and input bit commands to number 3 with
        ' value 1.
        Assert.Equal({"LOOP 10", "LOOP 3", "True INT", "Input 1 2.5", "True 100", "3 1", "3 1"}, Filled.ToArray())
    End Sub

    ''' <summary>Each row starts at the sum of the sizes above it; labels take no memory.</summary>
    <Fact>
    Public Sub AddressesAndDescriptionsFollowTheCommands()
        OnUi(Sub()
                 ProgramTransferTests.NewProgram("SSTART", "H1", "&31", "<START_3", ")HELLO", "=", "GA1_512", "Q")
                 ' The sizes are: label 0, H1 3, &31 4, <START_3 5, )HELLO 7, = 2, GA1_512 5 and Q
                 ' 2. Each address is the running total, and Q at 26 plus its 2 bytes gives 28.
                 Assert.Equal({"0", "0", "3", "7", "12", "19", "21", "26"}, Rows().Cast(Of DataRow)().Select(Function(Row) CStr(Row(1))).ToArray())
                 Assert.Equal("Memory: 28 of 2046 bytes used.", Main.lblBytesUsed.Text)
                 ' Column 3 holds the description the editor writes for each command.
                 Assert.Equal({"Label=START", "Inputs are Active Low", "If input 3=1, then execute the next line ",
                               "Inner loop=3 times to START", "Send Text String HELLO", "Return from subroutine",
                               "If Analog Input: 1 is greater than: 2.50V Execute Next Line", "End of program"},
                              Rows().Cast(Of DataRow)().Select(Function(Row) CStr(Row(3))).ToArray())
             End Sub)
    End Sub
End Class
