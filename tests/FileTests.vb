''' <summary>New, Save As, Open, Print and the offer to save on Exit.</summary>
Public Class FileTests

    ''' <summary>An answer that types the file name into the save or open dialog and clicks its button.</summary>
    Private Shared Function ChooseFile(ByVal Save As Boolean, ByVal Path As String) As Action(Of Form)
        Return Sub(Shown As Form)
                   Dim Dialog As FileDialog = If(Save, DirectCast(Main.saveFD, FileDialog), Main.openFD)
                   Dim Part = Function(Name As String) GetType(FileDialog).GetField(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Dialog)
                   DirectCast(Part("fileNameComboBox"), ComboBox).Text = Path
                   DirectCast(Part("openSaveButton"), Button).PerformClick()
               End Sub
    End Function

    ''' <summary>A file that is not a program is refused and the program stays as it was.</summary>
    <Fact>
    Public Sub ASavedProgramOpensAsTheSameProgram()
        Dim Path As String = IO.Path.Combine(IO.Path.GetTempPath(), "saved-" & Guid.NewGuid().ToString("N") & ".mdb")
        Dim NotAProgram As String = IO.Path.Combine(IO.Path.GetTempPath(), "settings-" & Guid.NewGuid().ToString("N") & ".mdb")
        IO.File.Copy(IO.Path.Combine(Folder, "config1.smc"), NotAProgram)
        Dim Saved() As String = Nothing
        Dim Listing = Function() SMC_COMM.dsProgram.Tables("Program").Rows.Cast(Of DataRow)().Select(Function(Row) String.Join("|", Row.ItemArray)).ToArray()
        Dim Seen = OnUi(Sub()
                            ProgramTransferTests.NewProgram()
                            Main.cmdSave.PerformClick()
                            ProgramTransferTests.NewProgram("SSTART", "O1=1", "W100", "XSTART", "Q")
                            SMC_COMM.dsProgram.Tables("Program").Rows(1)(4) = "lamp on"
                            NeedToSave = True
                            Saved = Listing()
                            Main.mnuSaveProgramAs.PerformClick()
                            Assert.False(NeedToSave)
                            Assert.Equal(Path, Main.lblCurrentFile.Text)

                            ProgramTransferTests.NewProgram()
                            Main.TabControl1.SelectedIndex = 0
                            Main.cmdOpen.PerformClick()
                            Assert.Equal(1, Main.TabControl1.SelectedIndex)
                            Assert.Equal(Path, Main.lblCurrentFile.Text)

                            Main.cmdOpen.PerformClick()
                            Assert.Equal(Saved, Listing())
                            Assert.Equal(Path, SMC_COMM.ProgramName)
                            Main.cmdOpen.PerformClick()
                        End Sub, ChooseFile(True, Path), ChooseFile(False, Path), ChooseFile(False, NotAProgram), ChooseFile(False, Path))
        Assert.Equal("The program is empty.", Seen(0))
        Assert.StartsWith("Open program file error: ", Seen(1))
        Assert.Equal(2, Seen.Count)
        OnUi(Sub() Assert.Equal(Saved, Listing()))
    End Sub

    ''' <summary>
    ''' The listing breaks into pages at the bottom margin; the memory line ends the last page, a
    ''' page of its own when the rows fill the one before. An empty (null) comment prints as nothing.
    ''' </summary>
    <Fact>
    Public Sub PrintListsTheProgramOverSeveralPages()
        Dim Preview As New Drawing.Printing.PreviewPrintController
        OnUi(Sub()
                 ' Rows start 77 below the top margin of 25, 17 apart, and a page ends when the next
                 ' row would cross the bottom margin of 50.
                 Dim PerPage As Integer = (Main.PrintDocument.DefaultPageSettings.PaperSize.Height - 169) \ 17 + 1
                 ProgramTransferTests.NewProgram(Enumerable.Repeat("W100", 2 * PerPage - 1).Concat({"Q"}).ToArray())
                 SMC_COMM.dsProgram.Tables("Program").Rows(0)(4) = DBNull.Value
                 Main.PrintDocument.PrintController = Preview
                 Main.mnuPrint.PerformClick()
             End Sub, Sub(Shown As Form) Shown.DialogResult = DialogResult.OK)
        Dim Pages = Preview.GetPreviewPageInfo()
        Assert.Equal(3, Pages.Length)
        OnUi(Sub() Assert.True(Main.mnuFile.Enabled))
    End Sub

    ''' <summary>No closes without saving; Yes and then a cancelled save keeps the window open.</summary>
    <Fact>
    Public Sub ExitOffersToSaveAChangedProgram()
        Dim Closing = Function() As FormClosingEventArgs
                          Dim Args As New FormClosingEventArgs(CloseReason.UserClosing, False)
                          GetType(Form).GetMethod("OnFormClosing", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main, New Object() {Args})
                          Return Args
                      End Function
        Dim Seen = OnUi(Sub()
                            ProgramTransferTests.NewProgram("W100", "Q")
                            NeedToSave = True
                            Assert.False(Closing().Cancel)
                            Assert.True(Closing().Cancel)
                            Assert.True(NeedToSave)
                            NeedToSave = False
                        End Sub, Press(DialogResult.No), Press(DialogResult.Yes))
        Assert.Equal(2, Seen.Count)
        Assert.StartsWith("Warning: The current program has not been saved.", Seen(0))
    End Sub
End Class
