' Shared state and routines behind the program editor: one config database, one working program
' database bound to frmMain's grid, and serial upload of a program from the device. LoadDatabases
' fills dsProgram. UploadProgram reads reply lines, appends them with Add_Command, runs
' UpdateAddress, then adds "S" label rows with Insert_Command. Change_Command loads one row into
' the frmCommands dialog and writes the result back. Every row that is added, inserted or changed
' must be followed by UpdateAddress, which renumbers rows, assigns byte addresses and fills
' descriptions; label lookups compare against those addresses, so they depend on it having run
' first.
Imports System.Data.OleDb

Module SMC_COMM
    ''' <summary>
    ''' ANSI entry point of the Win32 ShellExecute, with the parameters string marshalled as a
    ''' narrow LPStr.
    ''' </summary>
    Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    ''' <summary>
    ''' Reused by every LoadDatabases call; only its connection string is replaced before it is
    ''' opened.
    ''' </summary>
    Public conConfig As New OleDbConnection
    Public conProgram As New OleDbConnection
    Public ProgramName As String
    Public dbProvider As String
    Public dbSource As String
    Public Source As String
    Public Dest As String
    Public daConfig As OleDbDataAdapter
    Public daProgram As OleDbDataAdapter
    ''' <summary>
    ''' Holds the config table under the name "Config"; LoadDatabases reads and writes the flag at
    ''' row 5, column 2.
    ''' </summary>
    Public dsConfig As DataSet
    ''' <summary>
    ''' Its "Program" table uses column 0 for the 1-based line number, column 1 for the byte
    ''' address, column 2 for the command text, column 3 for the description (or "!" until
    ''' UpdateAddress writes one) and column 4 for the comment.
    ''' </summary>
    Public dsProgram As DataSet
    Public SQL As String
    Public Axis As String
    Public Connected As Boolean
    Public ErrorMessage As String
    Public msg As String
    Public ProgToSend
    ''' <summary>
    ''' UploadProgram uses this as scratch. Change_Command reads it after the dialog closes, and a
    ''' non-empty value is written into the selected row.
    ''' </summary>
    Public CommandToAdd As String
    Public CommentToAdd As String
    Public BaudRate As Integer
    Public Comport As String
    ''' <summary>
    ''' Seconds, because Pause measures against DateAndTime.Timer, which counts seconds;
    ''' UploadProgram waits this long between sending the request and reading the reply.
    ''' </summary>
    Public Const DefaultTimeout As Single = 0.5
    ''' <summary>
    ''' Set by every UpdateAddress pass that finds rows: True when the byte total is at most
    ''' MemorySize, False otherwise.
    ''' </summary>
    Public CodeOKToSend As Boolean
    ''' <summary>
    ''' Upper byte limit that UpdateAddress compares the summed CheckBytes sizes against.
    ''' </summary>
    Public Const MemorySize As Short = 2046
    ''' <summary>
    ''' Set True just before the command dialog opens in Change_Command and set back to False only
    ''' when that dialog returned a command.
    ''' </summary>
    Public Change As Boolean
    Public NeedToSave As Boolean

    ''' <summary>
    ''' Reads config1.smc, decides whether to start from a blank working copy, marks the session as
    ''' open in the config, then loads temp.mdb's Main table into dsProgram and binds it to
    ''' frmMain's grid. The config must be read before the copy, because the flag decides whether
    ''' temp.mdb is overwritten.
    ''' </summary>
    Public Function LoadDatabases() As Integer
    dsConfig = New DataSet
    dbProvider = "PROVIDER=Microsoft.Jet.OLEDB.4.0;"
    dbSource = "Data Source = " & My.Application.Info.DirectoryPath & "\config1.smc"
    conConfig.ConnectionString = dbProvider & dbSource
    conConfig.Open()
    SQL = "SELECT * FROM tblMain"
    daConfig = New OleDbDataAdapter(SQL, conConfig)
    daConfig.Fill(dsConfig, "Config")
    conConfig.Close()
    ' A "1" at config row 5, column 2 replaces temp.mdb with the blank template. Any other value
    ' leaves temp.mdb as it is, so the program from the previous session is loaded again.
    If dsConfig.Tables("Config").Rows(5)(2) = "1" Then
        Source = My.Application.Info.DirectoryPath & "\blank.smc"
        Dest = My.Application.Info.DirectoryPath & "\temp.mdb"
        ' FileCopy overwrites an existing temp.mdb, so anything unsaved in it is lost on this
        ' branch.
        FileCopy(Source, Dest)
    Else
        MsgBox("The program was not shut down properly last time it was used.", MsgBoxStyle.Information)
    End If
    ' The flag is written as "0" at the start of the session. The next launch therefore warns and
    ' keeps temp.mdb unless the flag has been set back to "1" in the meantime.
    dsConfig.Tables("Config").Rows(5)(2) = "0"
    Dim CommandBuilder1 As OleDbCommandBuilder
    ' The command builder derives the UPDATE statement from the adapter's SELECT * and must exist
    ' before Update is called; it needs a primary key or unique column in tblMain.
    CommandBuilder1 = New OleDbCommandBuilder(daConfig)
    ' conConfig is closed at this point; the adapter opens it for the update and closes it again.
    daConfig.Update(dsConfig, "Config")


    dsProgram = New DataSet
    ' The grid always edits this fixed working file; its path is also what lblCurrentFile shows.
    ProgramName = My.Application.Info.DirectoryPath & "\temp.mdb"
    dbSource = "Data Source = " & ProgramName
    conProgram.ConnectionString = dbProvider & dbSource
    conProgram.Open()
    SQL = "SELECT * FROM Main"
    daProgram = New OleDbDataAdapter(SQL, conProgram)
    daProgram.Fill(dsProgram, "Program")
    conProgram.Close()
    ' Binding straight to dsProgram means rows added or inserted by Add_Command and Insert_Command
    ' appear in the grid at once.
    frmMain.dgView.DataSource = dsProgram
    frmMain.dgView.DataMember = "Program"
    ' Widths follow the column layout of the "Program" table: line number, address, command,
    ' description, comment.
    With frmMain.dgView.Columns(0)
        .Width = 35
        .Resizable = DataGridViewTriState.True
    End With
    With frmMain.dgView.Columns(1)
        .Visible = True
        .Width = 55
        .Resizable = DataGridViewTriState.True
    End With
    With frmMain.dgView.Columns(2)
        .Visible = True
        .Width = 105
        .Resizable = DataGridViewTriState.True
    End With
    With frmMain.dgView.Columns(3)
        .Width = 340
        .Resizable = DataGridViewTriState.True
    End With
    With frmMain.dgView.Columns(4)
        .Width = 180
        .Resizable = DataGridViewTriState.True
    End With
    frmMain.lblCurrentFile.Text = ProgramName
End Function

    ''' <summary>
    ''' Requests the stored program from the device, turns each reply line into a row, adds the
    ''' closing "Q", numbers the rows, and then inserts an "S" label row at each jump target. The
    ''' grid must already be bound, since all rows go through dsProgram.
    ''' </summary>
    Public Sub UploadProgram()
        ' Only indexes 1 and up are used, because Counter starts at 1.
        Dim ProgramLine(1000) As String
        Dim Counter As Short
        Dim Position, i As Short
        Dim v, LineCount, j As Short
        Dim LabelName As String
        Dim ProgLen As Integer
        Dim Reply As String
        Dim LineIndex As Short

        LabelName = ""
        frmMain.MouseHourglass()
        frmMain.lblCurrentCommand.Text = "Uploading Program"
        ' Any bytes already waiting are read and thrown away so the reply read below holds only
        ' the answer to this request.
        If frmMain.SerialPort1.BytesToRead > 0 Then
            Call ReceiveAscii()
        End If
        ' With Axis "1" the request sent is "@1*0" followed by a carriage return.
        frmMain.SerialPort1.Write("@" & Axis & "*0" & vbCr)
        Pause(DefaultTimeout)

        ' Everything that arrived during the pause is read in one call and parsed below.
        Reply = ReceiveAscii()

        LineCount = 0
        Position = 1

        ' Get the program level
        Counter = 1
        ' The reply is split at each carriage return until a "Q" is reached. Position restarts at
        ' 1 for each line because Reply is cut after every split. The "Q" itself is never stored.
        Do
            If Mid(Reply, Position, 1) = "Q" Then
                Exit Do
            ElseIf Mid(Reply, Position, 1) = vbCr Then
                ProgramLine(Counter) = Mid(Reply, 1, Position - 1)
                LineCount += 1
                Reply = Mid(Reply, Position + 1)
                Counter += 1
                Position = 0
            End If
            Position += 1
            ' Mid returns "" past the end of Reply, so a reply without "Q" makes Position climb
            ' until this cap stops the loop. The cap also trips on any single line of 50 or more
            ' characters. Example: "Z1100", CR, "Q" stores "Z1100" at Position 6 and then exits on
            ' the "Q".
            If Position > 50 Then
                MsgBox("There is an error reading the program. Please check the program and fix the error.", MsgBoxStyle.Critical)
                Exit Do
            End If
        Loop
        ' LineIndex is changed inside the loop to skip the line after an "N"+"G" pair or after a
        ' "P". The next pass then starts past the skipped line.
        For LineIndex = 1 To LineCount
            ' Translation rules: an "N" line followed by a line that is exactly "G" becomes one
            ' command with an embedded carriage return and "@", Axis, "G". A "c" line becomes "C"
            ' plus its remainder and a trailing CR. A "P" line gets a CR and swallows the next
            ' line. "m" becomes "M". "n" becomes "N", merged with a following "G" in the same way.
            ' Every other line is kept as received.
            If Left(ProgramLine(LineIndex), 1) = "N" Then
                If ProgramLine(LineIndex + 1) = "G" Then
                    CommandToAdd = ProgramLine(LineIndex) & vbCr & "@" & Axis & "G"
                    LineIndex += 1
                Else
                    CommandToAdd = ProgramLine(LineIndex)
                End If
            ElseIf Left(ProgramLine(LineIndex), 1) = "c" Then
                ProgLen = Len(ProgramLine(LineIndex))
                ' Mid with length ProgLen simply runs to the end. For example, "c5120" becomes
                ' "C5120" followed by a carriage return.
                CommandToAdd = "C" & Mid(ProgramLine(LineIndex), 2, ProgLen) & vbCr
            ElseIf Left(ProgramLine(LineIndex), 1) = "P" Then
                CommandToAdd = ProgramLine(LineIndex) & vbCr
                LineIndex += 1
            ElseIf Left(ProgramLine(LineIndex), 1) = "m" Then
                CommandToAdd = "M"
            ElseIf Left(ProgramLine(LineIndex), 1) = "n" Then
                If ProgramLine(LineIndex + 1) = "G" Then
                    CommandToAdd = "N" & vbCr & "@" & Axis & "G"
                    LineIndex += 1
                Else
                    CommandToAdd = "N"
                End If
            Else
                CommandToAdd = ProgramLine(LineIndex)

            End If
            ' The empty comment is turned into a single space by Add_Command.
            Add_Command(CommandToAdd, "")
        Next
        ' The "Q" that ended the reply was never stored, so the end-of-program row is added here.
        CommandToAdd = "Q"
        Add_Command(CommandToAdd, "")

        ' Addresses must exist before the label pass, because that pass finds jump targets by
        ' comparing label names with column 1.
        UpdateAddress()

        ' Lets add the labels from the goto statements.

        frmMain.lblCurrentCommand.Text = "Inserting Labels"
        v = 0
        ' Rows.Count is read again on every pass, so label rows inserted below extend the loop. A
        ' row that shifts down by one is visited again, but the "S" row now at its target is found
        ' first and nothing more is inserted.
        Do Until v = dsProgram.Tables("Program").Rows.Count

            ' A bare "C5" turns the interrupt off and has no label to find.
            If Left(dsProgram.Tables("Program").Rows(v)(2), 1) = "C" And Len(dsProgram.Tables("Program").Rows(v)(2)) > 2 Then
                ' "C5120" gives "120", which is everything after the command letter and the
                ' interrupt digit.
                LabelName = Right(dsProgram.Tables("Program").Rows(v)(2), Len(dsProgram.Tables("Program").Rows(v)(2)) - 2)
                i = 0
                Do Until i = dsProgram.Tables("Program").Rows.Count

                    ' Compares the label text with row i's address. The first row at that address
                    ' is the one that receives the label.
                    If LabelName = dsProgram.Tables("Program").Rows(i)(1) Then
                        ' If the target is already a label row, nothing is inserted, which keeps
                        ' labels from being duplicated across passes.
                        If Left(dsProgram.Tables("Program").Rows(i)(2), 1) = "S" Then
                            Exit Do
                        Else
                            CommandToAdd = "S" & LabelName
                            CommentToAdd = " "
                            ' Inserting at i puts the label directly before the target row.
                            ' Because CheckBytes sizes "S" at 0 bytes, the label takes the
                            ' target's address and every other address stays the same.
                            Insert_Command(CommandToAdd, CommentToAdd, i)
                            UpdateAddress()
                            Exit Do
                        End If
                    End If
                    i += 1
                Loop
                ' i only reaches Rows.Count when no row has that address; the warning quotes the
                ' jump's own line number from column 0.
                If i = dsProgram.Tables("Program").Rows.Count Then
                    MsgBox("The GOTO statement at line " & dsProgram.Tables("Program").Rows(v)(0) & " will jump to an inoperable part of the program." & vbCr & " Please Check labels before sending program.", MsgBoxStyle.Critical)
                End If
            ElseIf Left(dsProgram.Tables("Program").Rows(v)(2), 1) = "X" Then
                ' "X40" gives "40", which is everything after the command letter.
                LabelName = Right(dsProgram.Tables("Program").Rows(v)(2), Len(dsProgram.Tables("Program").Rows(v)(2)) - 1)
                j = 0
                Do Until j = dsProgram.Tables("Program").Rows.Count

                    If LabelName = dsProgram.Tables("Program").Rows(j)(1) Then
                        If Left(dsProgram.Tables("Program").Rows(j)(2), 1) = "S" Then
                            Exit Do
                        Else
                            CommandToAdd = "S" & LabelName
                            CommentToAdd = " "
                            Insert_Command(CommandToAdd, CommentToAdd, j)
                            UpdateAddress()
                            Exit Do
                        End If
                    End If
                    j += 1
                Loop
                If j = dsProgram.Tables("Program").Rows.Count Then
                    MsgBox("The GOTO statement at line " & dsProgram.Tables("Program").Rows(v)(0) & " will jump to an inoperable part of the program." & vbCr & " Please Check labels before sending program.", MsgBoxStyle.Critical)
                End If
            ElseIf Left(dsProgram.Tables("Program").Rows(v)(2), 1) = "<" Then

                ' Loop commands hold their label between the command character and the first "_",
                ' so "<40_3" gives "40". Counter is reused here as a scratch index.
                For Counter = 1 To Len(dsProgram.Tables("Program").Rows(v)(2))
                    If Mid(dsProgram.Tables("Program").Rows(v)(2), Counter, 1) = "_" Then
                        LabelName = Mid(dsProgram.Tables("Program").Rows(v)(2), 2, Counter - 2)
                        Exit For
                    End If
                Next
                j = 0
                Do Until j = dsProgram.Tables("Program").Rows.Count

                    If LabelName = dsProgram.Tables("Program").Rows(j)(1) Then
                        If Left(dsProgram.Tables("Program").Rows(j)(2), 1) = "S" Then
                            Exit Do
                        Else
                            CommandToAdd = "S" & LabelName
                            CommentToAdd = " "
                            Insert_Command(CommandToAdd, CommentToAdd, j)
                            UpdateAddress()

                            Exit Do
                        End If
                    End If
                    j += 1
                Loop
                ' Same target search as the GOTO branches, so an inner loop also gets an "S" label
                ' inserted before its target row.
                If j = dsProgram.Tables("Program").Rows.Count Then
                    MsgBox("The LOOP statement at line " & dsProgram.Tables("Program").Rows(v)(0) & " will jump to an inoperable part of the program." & vbCr & " Please Check labels before sending program.", MsgBoxStyle.Critical)
                End If
            ElseIf Left(dsProgram.Tables("Program").Rows(v)(2), 1) = ">" Then


                ' Parsed the same way as the inner loop: ">40_3" gives "40".
                For Counter = 1 To Len(dsProgram.Tables("Program").Rows(v)(2))
                    If Mid(dsProgram.Tables("Program").Rows(v)(2), Counter, 1) = "_" Then
                        LabelName = Mid(dsProgram.Tables("Program").Rows(v)(2), 2, Counter - 2)
                        Exit For
                    End If
                Next
                j = 0
                Do Until j = dsProgram.Tables("Program").Rows.Count

                    If LabelName = dsProgram.Tables("Program").Rows(j)(1) Then
                        If Left(dsProgram.Tables("Program").Rows(j)(2), 1) = "S" Then
                            Exit Do
                        Else
                            CommandToAdd = "S" & LabelName
                            CommentToAdd = " "
                            Insert_Command(CommandToAdd, CommentToAdd, j)
                            UpdateAddress()

                            Exit Do
                        End If
                    End If
                    j += 1
                Loop
                If j = dsProgram.Tables("Program").Rows.Count Then
                    MsgBox("The LOOP statement at line " & dsProgram.Tables("Program").Rows(v)(0) & " will jump to an inoperable part of the program." & vbCr & " Please Check labels before sending program.", MsgBoxStyle.Critical)
                End If
            End If
            v += 1
        Loop
        ' Clears the status text and restores the cursor that were set at the start of the upload.
        frmMain.lblCurrentCommand.Text = ""
        frmMain.MouseNormal()

    End Sub

    ''' <summary>
    ''' Appends a row with the command in column 2 and "!" in column 3, so the next UpdateAddress
    ''' writes its description. Columns 0 and 1 stay empty until UpdateAddress fills them. An empty
    ''' comment is stored as a single space, and because Comment is ByRef, the caller's variable
    ''' becomes " " as well.
    ''' </summary>
    Sub Add_Command(ByRef Command As String, ByRef Comment As String)
        Dim NewRow As DataRow
        NewRow = dsProgram.Tables("Program").NewRow

        If Comment = "" Then
            Comment = " "
        End If
        NewRow(2) = Command
        NewRow(3) = "!"
        NewRow(4) = Comment
        dsProgram.Tables("Program").Rows.Add(NewRow)
    End Sub


    ''' <summary>
    ''' Preloads frmCommands from the command's first character: it selects the tab (0, 1 or 2), the
    ''' matching option and the fields parsed from the text. It then shows the dialog modally. If
    ''' CommandToAdd is non-empty afterwards, that command and comment overwrite row SelectedRow and
    ''' UpdateAddress runs again. First characters not listed change no controls before the dialog
    ''' opens.
    ''' </summary>
    Public Sub Change_Command(ByVal Command As String, ByVal Comment As String, ByVal SelectedRow As Short)
        Dim LoopText, TimesToLoop, LoopLabel As String

        Select Case Left(Command, 1)
            Case "H"
                frmCommands.TabControl1.SelectedIndex = 0
                frmCommands.txtComment1.Text = Comment
                ' "H0" selects entry 0; any other second character selects entry 1.
                If Mid(Command, 2, 1) = "0" Then
                    frmCommands.cbPullUpDown.SelectedIndex = 0
                Else
                    frmCommands.cbPullUpDown.SelectedIndex = 1
                End If
            Case "O"
                frmCommands.txtComment1.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 0
                ' "OR…" selects the register option. "O3=1" sets output number "3" and value "1".
                ' Other shapes set no fields.
                If Mid(Command, 2, 1) = "R" Then
                    frmCommands.optOutputRegister.Checked = True
                ElseIf Mid(Command, 3, 1) = "=" Then
                    frmCommands.txtOutputNumber.Text = (Mid(Command, 2, 1))
                    frmCommands.txtOutputValue.Text = (Mid(Command, 4, 1))
                    frmCommands.optOutputBit.Checked = True
                End If
            Case "?"
                frmCommands.txtComment1.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 0
                frmCommands.optIfThenReg.Checked = True

            Case "&"
                frmCommands.txtComment1.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 0
                ' "&21" fills input number "2" and value "1".
                frmCommands.txtInputNumber.Text = Mid(Command, 2, 1)
                frmCommands.txtInputValue.Text = Mid(Command, 3, 1)
                frmCommands.optIfThenBit.Checked = True

            Case "C"
                frmCommands.TabControl1.SelectedIndex = 1
                frmCommands.txtComment2.Text = Comment
                ' A bare "C5" is shown as the interrupt switched off. "C5120" is shown as on, with
                ' jump-to "120"; Mid stops at the end of the string even though the requested
                ' length runs past it.
                If Mid(Command, 2, 1) = "5" Then
                    If Len(Command) > 2 Then
                        frmCommands.rbActivateIn5Int.Checked = True

                        frmCommands.cbIn5IntOn.Checked = True
                        frmCommands.cbIn5IntOff.Checked = False
                        frmCommands.tbIn5IntJumpTo.Text = Mid(Command, 3, Len(Command) - 1)
                    Else
                        frmCommands.rbActivateIn5Int.Checked = True

                        frmCommands.cbIn5IntOn.Checked = False
                        frmCommands.cbIn5IntOff.Checked = True

                    End If
                ElseIf Mid(Command, 2, 1) = "6" Then
                    If Len(Command) > 2 Then
                        frmCommands.rbActivateIn6Int.Checked = True

                        frmCommands.cbIn6IntOn.Checked = True
                        frmCommands.cbIn6IntOff.Checked = False
                        frmCommands.tbIn6IntJumpTo.Text = Mid(Command, 3, Len(Command) - 1)
                    Else
                        frmCommands.rbActivateIn6Int.Checked = True

                        frmCommands.cbIn6IntOn.Checked = False
                        frmCommands.cbIn6IntOff.Checked = True

                    End If
                ElseIf Mid(Command, 2, 1) = "7" Then
                    If Len(Command) > 2 Then
                        frmCommands.rbActivateIn7Int.Checked = True

                        frmCommands.cbIn7IntOn.Checked = True
                        frmCommands.cbIn7IntOff.Checked = False
                        frmCommands.tbIn7IntJumpTo.Text = Mid(Command, 3, Len(Command) - 1)
                    Else
                        frmCommands.rbActivateIn7Int.Checked = True

                        frmCommands.cbIn7IntOn.Checked = False
                        frmCommands.cbIn7IntOff.Checked = True

                    End If
                End If
            Case "Q"
                frmCommands.TabControl1.SelectedIndex = 1
                frmCommands.txtComment2.Text = Comment
                frmCommands.optQuit.Checked = True

            Case "S"
                frmCommands.TabControl1.SelectedIndex = 1
                frmCommands.txtComment2.Text = Comment
                ' "S120" shows label "120".
                frmCommands.txtLabel.Text = Mid(Command, 2, Command.Length)
                frmCommands.optLabel.Checked = True

            Case "W"
                frmCommands.TabControl1.SelectedIndex = 1
                frmCommands.txtComment2.Text = Comment
                ' GetParameter drops the first character, so "W500" shows "500".
                frmCommands.txtWait.Text = GetParameter(Command)
                frmCommands.optWait.Checked = True

            Case "X"
                frmCommands.TabControl1.SelectedIndex = 1
                frmCommands.txtComment2.Text = Comment
                frmCommands.txtGoto.Text = GetParameter(Command)
                frmCommands.optGoto.Checked = True

            Case "="
                frmCommands.TabControl1.SelectedIndex = 1
                frmCommands.txtComment2.Text = Comment
                frmCommands.optReturn.Checked = True
            Case ")"
                frmCommands.TabControl1.SelectedIndex = 1
                frmCommands.txtComment2.Text = Comment
                frmCommands.txtAsciiSend.Text = GetParameter(Command)
                frmCommands.optAsciiSend.Checked = True
            Case ">"
                frmCommands.TabControl1.SelectedIndex = 1
                frmCommands.txtComment2.Text = Comment
                LoopText = Right(Command, Len(Command) - 1)
                ' ">40_3" gives LoopLabel "40" and TimesToLoop "3". A command with no underscore
                ' makes IndexOf return -1, and Substring then throws.
                LoopLabel = LoopText.Substring(0, LoopText.IndexOf("_"))
                TimesToLoop = LoopText.Substring(LoopText.IndexOf("_") + 1, Len(LoopText) - LoopText.IndexOf("_") - 1)
                frmCommands.txtOuterLoopTimesToLoop.Text = TimesToLoop
                frmCommands.txtOuterLoopLineNumber.Text = LoopLabel
                frmCommands.optOuterLoop.Checked = True
            Case "<"
                frmCommands.TabControl1.SelectedIndex = 1
                frmCommands.txtComment2.Text = Comment
                ' Parsed like the outer loop above: "<40_3" fills label "40" and count "3".
                LoopText = Right(Command, Len(Command) - 1)
                LoopLabel = LoopText.Substring(0, LoopText.IndexOf("_"))
                TimesToLoop = LoopText.Substring(LoopText.IndexOf("_") + 1, Len(LoopText) - LoopText.IndexOf("_") - 1)
                frmCommands.txtInnerLoopTimesToLoop.Text = TimesToLoop
                frmCommands.txtInnerLoopLineNumber.Text = LoopLabel
                frmCommands.optInnerLoop.Checked = True

            Case "D"
                frmCommands.TabControl1.SelectedIndex = 2
                frmCommands.txtComment3.Text = Comment
                ' "D" maps to entry 0 of cbNumAngIn, while ":1" to ":4" map to entries 1 to 4
                ' below.
                frmCommands.rbNumAngIn.Checked = True
                frmCommands.cbNumAngIn.SelectedIndex = 0
            Case "G"
                frmCommands.TabControl1.SelectedIndex = 2
                frmCommands.txtComment3.Text = Comment
                If Mid(Command, 2, 1) = "A" Then
                    frmCommands.rbAngGreater.Checked = True

                    If Mid(Command, 3, 1) = "1" Then
                        frmCommands.cbInputAngGreater.SelectedItem = "Input 1"
                        ' The value runs from character 5 to the end and is multiplied by
                        ' 0.00488758, then rounded to 2 places. For a value of 512 that gives
                        ' 2.50245, shown as 2.5.
                        frmCommands.tbAngGreaterValue.Text = Math.Round(Mid(Command, 5, Len(Command) - 4) * 0.00488758, 2)

                    ElseIf Mid(Command, 3, 1) = "2" Then
                        frmCommands.cbInputAngGreater.SelectedItem = "Input 2"
                        frmCommands.tbAngGreaterValue.Text = Math.Round(Mid(Command, 5, Len(Command) - 4) * 0.00488758, 2)

                    ElseIf Mid(Command, 3, 1) = "3" Then
                        frmCommands.cbInputAngGreater.SelectedItem = "Input 3"
                        frmCommands.tbAngGreaterValue.Text = Math.Round(Mid(Command, 5, Len(Command) - 4) * 0.00488758, 2)

                    ElseIf Mid(Command, 3, 1) = "4" Then
                        frmCommands.cbInputAngGreater.SelectedItem = "Input 4"
                        frmCommands.tbAngGreaterValue.Text = Math.Round(Mid(Command, 5, Len(Command) - 4) * 0.00488758, 2)

                    End If
                ElseIf Mid(Command, 2, 1) = "R" Then
                    frmCommands.rbURGreater.Checked = True
                    ' Register digits "5" to "8" map to combo entries 0 to 3. Any other digit
                    ' leaves the combo and the text box unchanged.
                    If Mid(Command, 3, 1) = "5" Then
                        frmCommands.cbURGreater.SelectedIndex = 0
                        frmCommands.tbURGreater.Text = Mid(Command, 5, Len(Command) - 4)
                    ElseIf Mid(Command, 3, 1) = "6" Then
                        frmCommands.cbURGreater.SelectedIndex = 1
                        frmCommands.tbURGreater.Text = Mid(Command, 5, Len(Command) - 4)
                    ElseIf Mid(Command, 3, 1) = "7" Then
                        frmCommands.cbURGreater.SelectedIndex = 2
                        frmCommands.tbURGreater.Text = Mid(Command, 5, Len(Command) - 4)
                    ElseIf Mid(Command, 3, 1) = "8" Then
                        frmCommands.cbURGreater.SelectedIndex = 3
                        frmCommands.tbURGreater.Text = Mid(Command, 5, Len(Command) - 4)
                    End If
                End If
            Case "P"
                frmCommands.TabControl1.SelectedIndex = 2
                frmCommands.txtComment3.Text = Comment
                frmCommands.rbDecUR.Checked = True
                ' "P1" to "P4" select entries 0 to 3. The increment case below uses the same
                ' mapping for "T".
                If Mid(Command, 2, 1) = "1" Then
                    frmCommands.cbDecUR.SelectedIndex = 0
                ElseIf Mid(Command, 2, 1) = "2" Then
                    frmCommands.cbDecUR.SelectedIndex = 1
                ElseIf Mid(Command, 2, 1) = "3" Then
                    frmCommands.cbDecUR.SelectedIndex = 2
                ElseIf Mid(Command, 2, 1) = "4" Then
                    frmCommands.cbDecUR.SelectedIndex = 3
                End If
            Case "T"
                frmCommands.TabControl1.SelectedIndex = 2
                frmCommands.txtComment3.Text = Comment
                frmCommands.rbIncUR.Checked = True
                If Mid(Command, 2, 1) = "1" Then
                    frmCommands.cbIncUR.SelectedIndex = 0
                ElseIf Mid(Command, 2, 1) = "2" Then
                    frmCommands.cbIncUR.SelectedIndex = 1
                ElseIf Mid(Command, 2, 1) = "3" Then
                    frmCommands.cbIncUR.SelectedIndex = 2
                ElseIf Mid(Command, 2, 1) = "4" Then
                    frmCommands.cbIncUR.SelectedIndex = 3
                End If
            Case "L"
                frmCommands.txtComment3.Text = Comment
                frmCommands.TabControl1.SelectedIndex = 2
                If Mid(Command, 2, 1) = "A" Then
                    frmCommands.rbAngLess.Checked = True

                    If Mid(Command, 3, 1) = "1" Then
                        frmCommands.cbInputAngLess.SelectedItem = "Input 1"
                        frmCommands.tbAngLessValue.Text = Math.Round(Mid(Command, 5, Len(Command) - 4) * 0.00488758, 2)
                    ElseIf Mid(Command, 3, 1) = "2" Then
                        frmCommands.cbInputAngLess.SelectedItem = "Input 2"
                        frmCommands.tbAngLessValue.Text = Math.Round(Mid(Command, 5, Len(Command) - 4) * 0.00488758, 2)
                    ElseIf Mid(Command, 3, 1) = "3" Then
                        frmCommands.cbInputAngLess.SelectedItem = "Input 3"
                        frmCommands.tbAngLessValue.Text = Math.Round(Mid(Command, 5, Len(Command) - 4) * 0.00488758, 2)
                    ElseIf Mid(Command, 3, 1) = "4" Then
                        frmCommands.cbInputAngLess.SelectedItem = "Input 4"
                        frmCommands.tbAngLessValue.Text = Math.Round(Mid(Command, 5, Len(Command) - 4) * 0.00488758, 2)
                    End If
                ElseIf Mid(Command, 2, 1) = "R" Then
                    frmCommands.rbURLess.Checked = True

                    If Mid(Command, 3, 1) = "5" Then
                        frmCommands.cbURLess.SelectedIndex = 0
                        frmCommands.tbURLess.Text = Mid(Command, 5, Len(Command) - 4)
                    ElseIf Mid(Command, 3, 1) = "6" Then
                        frmCommands.cbURLess.SelectedIndex = 1
                        frmCommands.tbURLess.Text = Mid(Command, 5, Len(Command) - 4)
                    ElseIf Mid(Command, 3, 1) = "7" Then
                        frmCommands.cbURLess.SelectedIndex = 2
                        frmCommands.tbURLess.Text = Mid(Command, 5, Len(Command) - 4)
                    ElseIf Mid(Command, 3, 1) = "8" Then
                        frmCommands.cbURLess.SelectedIndex = 3
                        frmCommands.tbURLess.Text = Mid(Command, 5, Len(Command) - 4)
                    End If

                End If
            Case "Z"
                frmCommands.TabControl1.SelectedIndex = 2
                frmCommands.txtComment3.Text = Comment
                If Mid(Command, 2, 1) = "1" Then
                    frmCommands.rbLoadUR1.Checked = True
                    ' "Z1100" selects register 1 and fills "100", everything after the register
                    ' digit.
                    frmCommands.tbLoadUR1.Text = Mid(Command, 3, Len(Command) - 2)

                ElseIf Mid(Command, 2, 1) = "2" Then
                    frmCommands.rbLoadUR2.Checked = True
                    frmCommands.tbLoadUR2.Text = Mid(Command, 3, Len(Command) - 2)
                ElseIf Mid(Command, 2, 1) = "3" Then
                    frmCommands.rbLoadUR3.Checked = True
                    frmCommands.tbLoadUR3.Text = Mid(Command, 3, Len(Command) - 2)
                ElseIf Mid(Command, 2, 1) = "4" Then
                    frmCommands.rbLoadUR4.Checked = True
                    frmCommands.tbLoadUR4.Text = Mid(Command, 3, Len(Command) - 2)
                End If

            Case "E"
                frmCommands.TabControl1.SelectedIndex = 2
                frmCommands.txtComment3.Text = Comment
                If Mid(Command, 2, 1) = "A" Then
                    frmCommands.rbAngEqual.Checked = True
                    If Mid(Command, 3, 1) = "1" Then
                        frmCommands.cbInputAngEqual.SelectedItem = "Input 1"
                        frmCommands.tbAngEqualValue.Text = Math.Round(Mid(Command, 5, Len(Command) - 4) * 0.00488758, 2)
                    ElseIf Mid(Command, 3, 1) = "2" Then
                        frmCommands.cbInputAngEqual.SelectedItem = "Input 2"
                        frmCommands.tbAngEqualValue.Text = Math.Round(Mid(Command, 5, Len(Command) - 4) * 0.00488758, 2)
                    ElseIf Mid(Command, 3, 1) = "3" Then
                        frmCommands.cbInputAngEqual.SelectedItem = "Input 3"
                        frmCommands.tbAngEqualValue.Text = Math.Round(Mid(Command, 5, Len(Command) - 4) * 0.00488758, 2)
                    ElseIf Mid(Command, 3, 1) = "4" Then
                        frmCommands.cbInputAngEqual.SelectedItem = "Input 4"
                        frmCommands.tbAngEqualValue.Text = Math.Round(Mid(Command, 5, Len(Command) - 4) * 0.00488758, 2)
                    End If
                ElseIf Mid(Command, 2, 1) = "R" Then
                    frmCommands.rbUREqual.Checked = True
                    If Mid(Command, 3, 1) = "5" Then
                        frmCommands.cbUREqual.SelectedIndex = 0
                        frmCommands.tbUREqual.Text = Mid(Command, 5, Len(Command) - 4)
                    ElseIf Mid(Command, 3, 1) = "6" Then
                        frmCommands.cbUREqual.SelectedIndex = 1
                        frmCommands.tbUREqual.Text = Mid(Command, 5, Len(Command) - 4)
                    ElseIf Mid(Command, 3, 1) = "7" Then
                        frmCommands.cbUREqual.SelectedIndex = 2
                        frmCommands.tbUREqual.Text = Mid(Command, 5, Len(Command) - 4)
                    ElseIf Mid(Command, 3, 1) = "8" Then
                        frmCommands.cbUREqual.SelectedIndex = 3
                        frmCommands.tbUREqual.Text = Mid(Command, 5, Len(Command) - 4)
                    End If
                End If

            Case ":"
                frmCommands.TabControl1.SelectedIndex = 2
                frmCommands.txtComment3.Text = Comment
                frmCommands.rbNumAngIn.Checked = True
                If Mid(Command, 2, 1) = "1" Then
                    frmCommands.cbNumAngIn.SelectedIndex = 1
                ElseIf Mid(Command, 2, 1) = "2" Then
                    frmCommands.cbNumAngIn.SelectedIndex = 2
                ElseIf Mid(Command, 2, 1) = "3" Then
                    frmCommands.cbNumAngIn.SelectedIndex = 3
                ElseIf Mid(Command, 2, 1) = "4" Then
                    frmCommands.cbNumAngIn.SelectedIndex = 4
                End If
        End Select
        ' Add_Command, Insert_Command and the write-back below all store a blank comment as one
        ' space; here it is shown as an empty box again.
        If frmCommands.txtComment1.Text = " " Then
            frmCommands.txtComment1.Text = ""
        End If
        If frmCommands.txtComment2.Text = " " Then
            frmCommands.txtComment2.Text = ""
        End If
        If frmCommands.txtComment3.Text = " " Then
            frmCommands.txtComment3.Text = ""
        End If
        Change = True
        frmCommands.Text = "Change Command"
        ' ShowDialog blocks until frmCommands closes, so the checks below see whatever
        ' CommandToAdd and CommentToAdd hold after the dialog.
        frmCommands.ShowDialog()
        If CommandToAdd <> "" Then

            If CommentToAdd = "" Then
                CommentToAdd = " "
            End If
            dsProgram.Tables("Program").Rows(SelectedRow)(2) = CommandToAdd
            ' Resetting column 3 to "!" makes UpdateAddress rebuild the description from the new
            ' command instead of keeping the old one.
            dsProgram.Tables("Program").Rows(SelectedRow)(3) = "!"
            dsProgram.Tables("Program").Rows(SelectedRow)(4) = CommentToAdd
            ' The new command may have a different byte size, so every later address, and any
            ' label match that depends on them, is recomputed.
            UpdateAddress()
            Change = False
        End If


    End Sub

    ''' <summary>
    ''' Same as Add_Command, but the row goes in at RowNumber and later rows shift down by one.
    ''' DataRowCollection.InsertAt appends when the index is past the end. The caller must run
    ''' UpdateAddress to renumber the rows.
    ''' </summary>
    Sub Insert_Command(ByRef Command As String, ByRef Comment As String, ByRef RowNumber As Short)
        Dim NewRow As DataRow
        NewRow = dsProgram.Tables("Program").NewRow
        If Comment = "" Then
            Comment = " "
        End If

        NewRow(2) = Command
        NewRow(3) = "!"
        NewRow(4) = Comment
        dsProgram.Tables("Program").Rows.InsertAt(NewRow, RowNumber)
    End Sub


    ''' <summary>
    ''' Walks every row in order. It writes the 1-based line number to column 0 and the byte total
    ''' of all earlier rows to column 1, writes a description for rows still marked "!", and adds
    ''' each row's CheckBytes size. Example: "Z1100" (5 bytes), "W500" (5 bytes) and "Q" (2 bytes)
    ''' get addresses 0, 5 and 10, for a total of 12.
    ''' </summary>
    Public Sub UpdateAddress()
        Dim ByteCount, TotalByteCount As Short
        Dim Volts As Double
        Dim InnerLoopCount, OuterLoopCount As Short
        Dim Parameter As Object
        Dim Parameter2 As Short
        Dim value As Integer
        Dim i As Short
        Dim PtrToLabel As Int32
        Dim HoldWholeLabel As String = ""
        Dim ptr As Short

        ' With no rows, the label is cleared and CodeOKToSend keeps its previous value.
        If dsProgram.Tables("Program").Rows.Count = 0 Then
            frmMain.lblBytesUsed.Text = ""
            Exit Sub
        End If

        TotalByteCount = 0
        i = 0
        Do Until i = dsProgram.Tables("Program").Rows.Count

            dsProgram.Tables("Program").Rows(i)(0) = i + 1
            ' The address is assigned before this row's own size is added, so the first row is
            ' always at 0.
            dsProgram.Tables("Program").Rows(i)(1) = TotalByteCount


            ' Only "!" rows are described. Once the text is written, the row is skipped on later
            ' calls until Change_Command puts "!" back.
            If dsProgram.Tables("Program").Rows(i)(3) = "!" Then

                Select Case (Left(dsProgram.Tables("Program").Rows(i)(2), 1))

                    Case "B"
                        dsProgram.Tables("Program").Rows(i)(3) = "Base speed=" & GetParameter(dsProgram.Tables("Program").Rows(i)(2)) & " steps/sec"
                    Case "C"

                        ' For "C5120", the interrupt is "5" and the label is "120".
                        If Len(dsProgram.Tables("Program").Rows(i)(2)) > 2 Then
                            dsProgram.Tables("Program").Rows(i)(3) = "Turning On Interrupt: " & Mid(GetParameter(dsProgram.Tables("Program").Rows(i)(2)), 1, 1) & " and Running To Label: " & Mid(GetParameter(dsProgram.Tables("Program").Rows(i)(2)), 2, Len(dsProgram.Tables("Program").Rows(i)(2)) - 2)
                        Else
                            dsProgram.Tables("Program").Rows(i)(3) = "Turning Off Interrupt:" & Mid(GetParameter(dsProgram.Tables("Program").Rows(i)(2)), 1, 1)
                        End If

                    Case "D"
                        dsProgram.Tables("Program").Rows(i)(3) = "Activating " & GetParameter(dsProgram.Tables("Program").Rows(i)(2)) & " Digital Inputs"
                    Case "E"

                        If Mid(dsProgram.Tables("Program").Rows(i)(2), 2, 1) = "A" Then

                            ' The digits from position 5 on are converted to an Integer and
                            ' multiplied by 0.0048828125. For 512 that gives 2.5, shown as "2.50".
                            value = Right(dsProgram.Tables("Program").Rows(i)(2), Len(dsProgram.Tables("Program").Rows(i)(2)) - 4)
                            Volts = value * 0.0048828125
                            dsProgram.Tables("Program").Rows(i)(3) = "If Analog Input: " & Mid(dsProgram.Tables("Program").Rows(i)(2), 3, 1) & " is equal to: " & Format(Volts, "0.00") & "V Execute Next Line"

                        Else
                            dsProgram.Tables("Program").Rows(i)(3) = "If User Register " & Mid(dsProgram.Tables("Program").Rows(i)(2), 3, 1) & " is equal to " & Right(dsProgram.Tables("Program").Rows(i)(2), Len(dsProgram.Tables("Program").Rows(i)(2)) - 4) & " execute next line."

                        End If

                    Case "G"
                        If Mid(dsProgram.Tables("Program").Rows(i)(2), 2, 1) = "A" Then

                            value = Right(dsProgram.Tables("Program").Rows(i)(2), Len(dsProgram.Tables("Program").Rows(i)(2)) - 4)
                            Volts = value * 0.0048828125
                            dsProgram.Tables("Program").Rows(i)(3) = "If Analog Input: " & Mid(dsProgram.Tables("Program").Rows(i)(2), 3, 1) & " is greater than: " & Format(Volts, "0.00") & "V Execute Next Line"
                        Else

                            dsProgram.Tables("Program").Rows(i)(3) = "If User Register " & Mid(dsProgram.Tables("Program").Rows(i)(2), 3, 1) & " is greater than " & Right(dsProgram.Tables("Program").Rows(i)(2), Len(dsProgram.Tables("Program").Rows(i)(2)) - 4) & " execute next line."
                        End If
                    Case "H"
                        ' Only the last character is checked: "0" means high, anything else means
                        ' low.
                        If Right(dsProgram.Tables("Program").Rows(i)(2), 1) = "0" Then
                            dsProgram.Tables("Program").Rows(i)(3) = "Inputs are Active High"
                        Else
                            dsProgram.Tables("Program").Rows(i)(3) = "Inputs are Active Low"
                        End If

                    Case "L"
                        If Mid(dsProgram.Tables("Program").Rows(i)(2), 2, 1) = "A" Then

                            value = Right(dsProgram.Tables("Program").Rows(i)(2), Len(dsProgram.Tables("Program").Rows(i)(2)) - 4)
                            Volts = value * 0.0048828125
                            dsProgram.Tables("Program").Rows(i)(3) = "If Analog Input: " & Mid(dsProgram.Tables("Program").Rows(i)(2), 3, 1) & " is less than: " & Format(Volts, "0.00") & "V Execute Next Line"
                        Else
                            dsProgram.Tables("Program").Rows(i)(3) = "If User Register " & Mid(dsProgram.Tables("Program").Rows(i)(2), 3, 1) & " is less than " & Right(dsProgram.Tables("Program").Rows(i)(2), Len(dsProgram.Tables("Program").Rows(i)(2)) - 4) & " execute next line."
                        End If

                    Case "S"
                        dsProgram.Tables("Program").Rows(i)(3) = "Label=" & GetParameter(dsProgram.Tables("Program").Rows(i)(2))
                    Case "O"
                        If Mid(dsProgram.Tables("Program").Rows(i)(2), 2, 1) = "R" Then
                            dsProgram.Tables("Program").Rows(i)(3) = "Output register=" & GetParameter(dsProgram.Tables("Program").Rows(i)(2))
                        Else
                            dsProgram.Tables("Program").Rows(i)(3) = "Set Output " & GetParameter(dsProgram.Tables("Program").Rows(i)(2))
                        End If
                    Case "P"
                        dsProgram.Tables("Program").Rows(i)(3) = "Decrementing User Register " & Mid(dsProgram.Tables("Program").Rows(i)(2), 2, 1)
                    Case "Q"
                        dsProgram.Tables("Program").Rows(i)(3) = "End of program"
                    Case "T"
                        dsProgram.Tables("Program").Rows(i)(3) = "Incrementing User Register " & Mid(dsProgram.Tables("Program").Rows(i)(2), 2, 1)
                    Case "W"
                        dsProgram.Tables("Program").Rows(i)(3) = "Wait " & GetParameter(dsProgram.Tables("Program").Rows(i)(2)) & " msec"
                    Case "X"
                        dsProgram.Tables("Program").Rows(i)(3) = "Goto " & GetParameter(dsProgram.Tables("Program").Rows(i)(2))
                    Case "Z"
                        ' "Z1100" is described as register "1" loaded with "100".
                        dsProgram.Tables("Program").Rows(i)(3) = "Load User Register " & Mid(dsProgram.Tables("Program").Rows(i)(2), 2, 1) & " with " & Right(dsProgram.Tables("Program").Rows(i)(2), Len(dsProgram.Tables("Program").Rows(i)(2)) - 2)
                        Console.Write(Right(dsProgram.Tables("Program").Rows(i)(2), Len(dsProgram.Tables("Program").Rows(i)(2)) - 2))
                    Case "<"

                        ' The loop runs the whole string, so the last "_" wins. For "<40_3",
                        ' PtrToLabel is 4, the label is "40" and the count taken from the
                        ' remaining 1 character is 3. Int(CDbl(...)) drops any fraction.
                        For ptr = 1 To Len(dsProgram.Tables("Program").Rows(i)(2))
                            If Mid(dsProgram.Tables("Program").Rows(i)(2), ptr, 1) = "_" Then
                                PtrToLabel = ptr
                                HoldWholeLabel = Mid(dsProgram.Tables("Program").Rows(i)(2), 2, ptr - 2)
                            End If
                        Next ptr
                        InnerLoopCount = Int(CDbl(Right(dsProgram.Tables("Program").Rows(i)(2), Len(dsProgram.Tables("Program").Rows(i)(2)) - PtrToLabel)))

                        dsProgram.Tables("Program").Rows(i)(3) = "Inner loop=" & InnerLoopCount & " times to " & HoldWholeLabel

                    Case ">"
                        For ptr = 1 To Len(dsProgram.Tables("Program").Rows(i)(2))
                            If Mid(dsProgram.Tables("Program").Rows(i)(2), ptr, 1) = "_" Then
                                PtrToLabel = ptr
                                HoldWholeLabel = Mid(dsProgram.Tables("Program").Rows(i)(2), 2, ptr - 2)
                            End If
                        Next ptr
                        OuterLoopCount = Int(CDbl(Right(dsProgram.Tables("Program").Rows(i)(2), Len(dsProgram.Tables("Program").Rows(i)(2)) - PtrToLabel)))

                        dsProgram.Tables("Program").Rows(i)(3) = "Outer loop=" & OuterLoopCount & " times to " & HoldWholeLabel
                    Case "?"

                        dsProgram.Tables("Program").Rows(i)(3) = "If input register=" & GetParameter(dsProgram.Tables("Program").Rows(i)(2)) & ", then execute the next line"

                    Case "&"
                        ' "&21" reads as "If input 2=1". The third character is converted to a
                        ' Short, so it must be numeric.
                        Parameter = Mid(dsProgram.Tables("Program").Rows(i)(2), 2, 1)
                        Parameter2 = Mid(dsProgram.Tables("Program").Rows(i)(2), 3, 1)
                        dsProgram.Tables("Program").Rows(i)(3) = "If input " & Parameter & "=" & Parameter2 & ", then execute the next line "
                    Case "="
                        dsProgram.Tables("Program").Rows(i)(3) = "Return from subroutine"
                    Case ";"
                        dsProgram.Tables("Program").Rows(i)(3) = "Read Analog Input: " & Right(dsProgram.Tables("Program").Rows(i)(2), 1)
                    Case ":"

                        ' Only the last digit counts, and "1" to "4" enable that many inputs. Any
                        ' other digit leaves column 3 as "!", so the row is described again on the
                        ' next call.
                        If Right(dsProgram.Tables("Program").Rows(i)(2), 1) = "1" Then
                            dsProgram.Tables("Program").Rows(i)(3) = "Analog Input: 1 Enabled"

                        ElseIf Right(dsProgram.Tables("Program").Rows(i)(2), 1) = "2" Then
                            dsProgram.Tables("Program").Rows(i)(3) = "Analog Inputs: 1 & 2 are Enabled"

                        ElseIf Right(dsProgram.Tables("Program").Rows(i)(2), 1) = "3" Then

                            dsProgram.Tables("Program").Rows(i)(3) = "Analog Inputs: 1-3 are Enabled"

                        ElseIf Right(dsProgram.Tables("Program").Rows(i)(2), 1) = "4" Then

                            dsProgram.Tables("Program").Rows(i)(3) = "Analog Inputs: 1-4 are Enabled"

                        End If

                    Case ")"
                        dsProgram.Tables("Program").Rows(i)(3) = "Send Text String " & GetParameter(dsProgram.Tables("Program").Rows(i)(2))


                End Select

            End If

            ' The row index is passed so that CheckBytes can measure ")" rows from the table
            ' itself.
            ByteCount = CheckBytes(dsProgram.Tables("Program").Rows(i)(2), i)
            i += 1
            TotalByteCount += ByteCount

        Loop
        frmMain.lblBytesUsed.Text = "Memory: " & TotalByteCount & " of " & MemorySize & " bytes used."
        ' The check is strictly greater, so a total of exactly MemorySize still allows sending.
        If TotalByteCount > MemorySize Then
            MsgBox("Warning: Program size exceeds avaialable memory.", MsgBoxStyle.Critical)
            CodeOKToSend = False
        Else
            CodeOKToSend = True
        End If
    End Sub

    Function CheckBytes(ByRef Command As String, ByRef LineNumber As Short) As Short
        ' This has to check how many bytes a command uses. It needs to check for
        ' specific commands with data and count them. I have categorized the 
        ' commands according to their byte usage, the specifics are below:
        Select Case Left(Command, 1)
            ' Size depends only on the first character. "B" and "S" count 0, which lets an
            ' inserted label share its target's address without moving any other row. An unlisted
            ' first character, including a lowercase one, shows an error and counts 0, so the
            ' UpdateAddress pass still finishes.
            Case "Q", "="
                Return 2
            Case "H", "?", ";", ":", "D", "T", "P"
                Return 3
                ' These commands will be 4 bytes long..
            Case "X", "&", "O"
                Return 4
            Case "<", ">", "C", "W", "Z", "L", "G", "E"
                Return 5
            Case "B", "S"
                Return 0
                ' These commands will be 1 plus the number of bytes in them..
            Case ")"
                ' Uses the row's full text length plus one; ")HELLO" counts 7.
                Return (Len(dsProgram.Tables("Program").Rows(LineNumber)(2))) + 1
            Case Else
                MsgBox("Error: Unknown command (" & Command & ").", MsgBoxStyle.Critical)
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' Compares the whole string, so only an exact single character from the list returns True;
    ''' "W500" returns False.
    ''' </summary>
    Function ItIsACommand(ByRef Value As String) As Boolean
        Select Case Value
            Case "B", "C", "D", "E", "G", "H", "S", "I", "O", "Q", "U", "W", "X", "c", ">", "&", "<", ":", ";", "=", "?", ")", "L", "Z"
                Return True
            Case Else
                Return False
        End Select
    End Function

    ''' <summary>
    ''' Strips the "OR" prefix of an output-register command and one character from every other
    ''' command: "OR15" gives "15" and "W500" gives "500". An empty command makes Right receive a
    ''' length of -1, which throws ArgumentException.
    ''' </summary>
    Public Function GetParameter(ByRef Command As String) As String
        If Left(Command, 2) = "OR" Then
            Return Right(Command, Len(Command) - 2)
        Else
            Return Right(Command, Len(Command) - 1)
        End If
    End Function

    ''' <summary>
    ''' Waits x seconds in a loop that calls DoEvents, so the form keeps handling messages and
    ''' serial data can arrive during the wait. DateAndTime.Timer counts seconds since midnight as a
    ''' Single.
    ''' </summary>
    Public Sub Pause(ByRef x As Single)
        Dim StartTime As Single
        StartTime = DateAndTime.Timer

        Do While DateAndTime.Timer - StartTime < x
            If DateAndTime.Timer < StartTime - 1 Then StartTime -= 86400 ' Timer went back to 0 at midnight.
            System.Windows.Forms.Application.DoEvents()
        Loop
    End Sub

End Module
