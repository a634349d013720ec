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

    <Fact>
    Public Sub ASavedProgramOpensAsTheSameProgram()
        Dim Path As String = IO.Path.Combine(IO.Path.GetTempPath(), "saved-" & Guid.NewGuid().ToString("N") & ".mdb")
        Dim Saved() As String = Nothing
        Dim Seen = OnUi(Sub()
                            ProgramTransferTests.NewProgram()
                            Main.cmdSave.PerformClick()
                            ProgramTransferTests.NewProgram("SSTART", "O1=1", "W100", "XSTART", "Q")
                            SMC_COMM.dsProgram.Tables("Program").Rows(1)(4) = "lamp on"
                            NeedToSave = True
                            Saved = SMC_COMM.dsProgram.Tables("Program").Rows.Cast(Of DataRow)().Select(Function(Row) String.Join("|", Row.ItemArray)).ToArray()
                            Main.mnuSaveProgramAs.PerformClick()
                            Assert.False(NeedToSave)
                            Assert.Equal(Path, Main.lblCurrentFile.Text)

                            ProgramTransferTests.NewProgram()
                            Main.TabControl1.SelectedIndex = 0
                            Main.cmdOpen.PerformClick()
                            Assert.Equal(1, Main.TabControl1.SelectedIndex)
                            Assert.Equal(Path, Main.lblCurrentFile.Text)
                        End Sub, ChooseFile(True, Path), ChooseFile(False, Path))
        Assert.Equal({"The program is empty."}, Seen.ToArray())
        OnUi(Sub() Assert.Equal(Saved, SMC_COMM.dsProgram.Tables("Program").Rows.Cast(Of DataRow)().Select(Function(Row) String.Join("|", Row.ItemArray)).ToArray()))
    End Sub

    ''' <summary>The listing breaks into pages at the bottom margin; the memory line ends the last page.</summary>
    <Fact>
    Public Sub PrintListsTheProgramOverSeveralPages()
        Dim Preview As New Drawing.Printing.PreviewPrintController
        OnUi(Sub()
                 ProgramTransferTests.NewProgram(Enumerable.Repeat("W100", 120).Concat({"Q"}).ToArray())
                 Main.PrintDocument.PrintController = Preview
                 Main.mnuPrint.PerformClick()
             End Sub, Sub(Shown As Form) Shown.DialogResult = DialogResult.OK)
        Dim Pages = Preview.GetPreviewPageInfo()
        Assert.InRange(Pages.Length, 2, 4)
        OnUi(Sub() Assert.True(Main.mnuFile.Enabled))
    End Sub

    <Fact>
    Public Sub ExitOffersToSaveAChangedProgram()
        Dim Seen = OnUi(Sub()
                            NeedToSave = True
                            GetType(Form).GetMethod("OnFormClosing", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main, New Object() {New FormClosingEventArgs(CloseReason.UserClosing, False)})
                            NeedToSave = False
                        End Sub, Press(DialogResult.No))
        Assert.StartsWith("Warning: The current program has not been saved.", Seen.Single())
    End Sub
End Class
