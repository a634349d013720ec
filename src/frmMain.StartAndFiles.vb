' Runs the main form's startup, shutdown and program-file commands. On load it shows the opening
' form while databases load and the serial port is opened, then runs the verify-parameters handler
' if Connected is True. A program is a database with a Main table, held in dsProgram as the table
' "Program" and bound to dgView. New loads a copy of blank.smc saved as temp.mdb, Open reads a
' chosen file, Save copies blank.smc to the chosen path and inserts every grid row into it, and
' Print pages through the loaded rows using PrintNextRow. NeedToSave is shared by New, Open and
' closing, which offer a save first, and UpdateAddress runs after each load.
Option Explicit On

Imports System.Windows.Forms
Imports System.Data
Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears the status boxes for inputs 1 to 8 but the angle boxes only for inputs 1 to 4, the
    ''' only angle boxes this form touches.
    ''' </summary>
    Public Sub cbInit()
        cbInput1Status.CheckState = CheckState.Unchecked
        cbInput1Ang.CheckState = CheckState.Unchecked
        cbInput2Status.CheckState = CheckState.Unchecked
        cbInput2Ang.CheckState = CheckState.Unchecked
        cbInput3Status.CheckState = CheckState.Unchecked
        cbInput3Ang.CheckState = CheckState.Unchecked
        cbInput4Status.CheckState = CheckState.Unchecked
        cbInput4Ang.CheckState = CheckState.Unchecked
        cbInput5Status.CheckState = CheckState.Unchecked
        cbInput6Status.CheckState = CheckState.Unchecked
        cbInput7Status.CheckState = CheckState.Unchecked
        cbInput8Status.CheckState = CheckState.Unchecked
    End Sub

    ''' <summary>
    ''' Shows the wait cursor and disables all five top menus so no menu command can start mid-task;
    ''' MouseNormal undoes exactly these changes, so calls should be paired.
    ''' </summary>
    Public Sub MouseHourglass()
        Me.Cursor = Cursors.WaitCursor
        mnuFile.Enabled = False
        mnuSetup.Enabled = False
        mnuProgram.Enabled = False
        mnuEdit.Enabled = False
        mnuHelp.Enabled = False
    End Sub

    Public Sub MouseNormal()
        Me.Cursor = Cursors.Default
        mnuFile.Enabled = True
        mnuSetup.Enabled = True
        mnuProgram.Enabled = True
        mnuEdit.Enabled = True
        mnuHelp.Enabled = True
    End Sub

    ''' <summary>
    ''' Puts frmCommands in its values view with options hidden, then blanks the text boxes on its
    ''' three tab pages. Only each page's own Controls collection is walked, so a text box inside a
    ''' nested container is not cleared. Ctrl is an Object, so Ctrl.Text is resolved at run time.
    ''' </summary>
    Public Sub ResetfrmCommands()
        frmCommands.DisplayValues(True)
        frmCommands.DisplayOptions(False)
        For Each Ctrl As Object In frmCommands.TabPage1.Controls
            If TypeOf Ctrl Is TextBox Then
                Ctrl.Text = ""
            End If
        Next
        For Each Ctrl As Object In frmCommands.TabPage2.Controls
            If TypeOf Ctrl Is TextBox Then
                Ctrl.Text = ""
            End If
        Next
        For Each Ctrl As Object In frmCommands.TabPage3.Controls
            If TypeOf Ctrl Is TextBox Then
                Ctrl.Text = ""
            End If
        Next
    End Sub

    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call cbInit()
        ' The opening form is shown with its OK button hidden and the main form stays hidden until
        ' loading and connecting finish.
        frmOpening.cmdOK.Visible = False
        frmOpening.Show()
        Me.Hide()

        ProgressBar1.Visible = False
        lblCurrentCommand.Text = ""
        lblBytesUsed.Text = ""
        ' Starting with NeedToSave False means closing straight after startup raises no save
        ' prompt.
        NeedToSave = False

        'Database processing - loading databases into memory
        Call LoadDatabases()

        'Initialize serial communication port
        If OpenAndConnect() = True Then
            Call ShowConnectedState()
        Else
            ' A failed connect closes the port if it was left open, and ShowConnectedState runs on
            ' both branches so the display matches the outcome.
            If SerialPort1.IsOpen Then SerialPort1.Close()
            Call ShowConnectedState()
        End If

        TabControl1.SelectedIndex = 0
        ' Verification runs before the main form appears, so the opening form stays up while it
        ' runs.
        If Connected = True Then Call cmdVerifyParameters_Click(Me, New EventArgs)
        Me.Show()
        frmOpening.Hide()
    End Sub

    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim intMsg As Short
        If NeedToSave = True Then
            intMsg = MsgBox("Warning: The current program has not been saved.  Click Yes to to save or No to loose your changes.", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo)
            ' Answering No lets the form close and the changes are lost; a save that is cancelled or
            ' fails keeps the form open.
            If intMsg = MsgBoxResult.Yes Then
                Call cmdSave_Click(cmdSave, New EventArgs)
                ' cmdSave_Click sets NeedToSave to False only after every row is written, so any
                ' value left True becomes the cancel flag.
                e.Cancel = NeedToSave
            End If
        End If
    End Sub

    Private Sub FrmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Writes "1" into the third column of the sixth Config row, so a Config table with fewer
        ' than six rows throws here.
        dsConfig.Tables("Config").Rows(5).Item(2) = "1"
        ' The builder is never used by name, but creating it on daConfig lets Update generate the
        ' UPDATE command for the changed row.
        Dim cmdbuild As New OleDbCommandBuilder(daConfig)
        daConfig.Update(dsConfig, "Config")
        End
    End Sub

    ''' <summary>
    ''' Closing goes through FormClosing, so the unsaved-changes prompt also applies to this button.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Dim intMsg As Short
        Dim column As DataGridViewColumn

        TabControl1.SelectedIndex = 1
        TabControl1.Focus()

        If NeedToSave = True Then
            intMsg = MsgBox("Warning: The current program has not been saved.  Click Yes to to save or No to loose your changes.", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo)
            ' Answering Yes only runs the save and returns, so no new program is created and New
            ' must be clicked again; answering No discards the changes.
            If intMsg = MsgBoxResult.Yes Then
                Call cmdSave_Click(cmdNew, New EventArgs)
                Exit Sub
            End If
        End If

        dsProgram = New DataSet
        Source = My.Application.Info.DirectoryPath + "\blank.smc"
        Dest = My.Application.Info.DirectoryPath + "\temp.mdb"
        ' FileCopy overwrites any earlier temp.mdb, so a new program always starts from the blank
        ' template, and ProgramName points at the temp copy until a save picks a real name.
        FileCopy(Source, Dest)
        ProgramName = My.Application.Info.DirectoryPath + "\temp.mdb"

        dbSource = "Data Source = " & ProgramName
        conProgram.ConnectionString = dbProvider & dbSource
        conProgram.Open()
        SQL = "SELECT * FROM Main"
        daProgram = New OleDbDataAdapter(SQL, conProgram)

        ' The table is named "Program" whatever the source table is, and the grid columns follow
        ' the order of Main's columns.
        daProgram.Fill(dsProgram, "Program")
        conProgram.Close()

        dgView.DataSource = dsProgram
        dgView.DataMember = "Program"
        ' Sizing reaches columns 0 to 4, so Main must have at least five columns or this throws.
        column = dgView.Columns(0)
        column.Width = 50
        column = dgView.Columns(1)
        column.Visible = True
        column.Width = 75
        column = dgView.Columns(2)
        column.Visible = True
        column.Width = 75
        column = dgView.Columns(3)
        column.Width = 150
        column = dgView.Columns(4)
        column.Width = 150

        Call UpdateAddress()

        lblCurrentFile.Text = ProgramName
    End Sub

    Private Sub cmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpen.Click
        ' Any runtime error below jumps to errhand, which closes the connection and reports it.
        On Error GoTo errhand

        TabControl1.SelectedIndex = 1
        TabControl1.Focus()

        openFD.InitialDirectory = My.Application.Info.DirectoryPath
        openFD.FileName = ""
        openFD.Filter = "Program Files (*.mdb)|*.mdb|Backup Files (*.bak)|*.bak|All Files (*.*)|*.*"
        Dim column As DataGridViewColumn
        Dim ProgName As String

        If openFD.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub  'User pressed Cancel button
        Else
            ProgName = openFD.FileName
        End If

        ' An empty name after an OK result is rejected before any prompt or file access.
        If ProgName = "" Then
            MsgBox("The selected file does not exist.", MsgBoxStyle.Exclamation)
            Exit Sub  'User entered no file
        End If

        Dim intMsg As Short
        If NeedToSave = True Then
            intMsg = MsgBox("Warning: The current program has not been saved.  Click Yes to to save or No to loose your changes.", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo)
            If intMsg = MsgBoxResult.Yes Then
                ' As in New, Yes saves and then returns, so the file must be opened again.
                Call cmdSave_Click(cmdOpen, New EventArgs)
                Exit Sub
            End If
        End If

        ' The program in use is replaced only once the file has been read.
        Dim dsOpened As New DataSet
        dbSource = "Data Source = " & ProgName
        conProgram.ConnectionString = dbProvider & dbSource
        conProgram.Open()
        SQL = "SELECT * FROM Main"
        daProgram = New OleDbDataAdapter(SQL, conProgram)

        ' Filling a fresh DataSet first means a file that fails to open leaves dsProgram and
        ' ProgramName as they were; an error after the swap leaves the new data loaded.
        daProgram.Fill(dsOpened, "Program")
        conProgram.Close()
        dsProgram = dsOpened
        ProgramName = ProgName

        dgView.DataSource = dsProgram
        dgView.DataMember = "Program"
        column = dgView.Columns(0)
        column.Width = 50
        column = dgView.Columns(1)
        column.Width = 75
        column = dgView.Columns(2)
        column.Width = 75
        column = dgView.Columns(3)
        column.Width = 150
        column = dgView.Columns(4)
        column.Width = 150

        Call UpdateAddress()

        lblCurrentFile.Text = ProgramName

        Exit Sub

errhand:
        ' Closing an OleDbConnection that is already closed does not raise an error, so errhand
        ' can run from any step.
        conProgram.Close()
        ' Error 70 gets its own message; every other error shows Err.Description.
        Select Case Err.Number
            Case 70
                MsgBox("Disk is write protected - cannot open program file", MsgBoxStyle.Exclamation)
            Case Else
                MsgBox("Open program file error: " & Err.Description)

        End Select


    End Sub

    Public Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        TabControl1.SelectedIndex = 1
        TabControl1.Focus()

        ' The empty check uses the DataTable, not the grid rows that are written below.
        If dsProgram.Tables("Program").Rows.Count = 0 Then
            MsgBox("The program is empty.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        saveFD.InitialDirectory = My.Application.Info.DirectoryPath
        saveFD.OverwritePrompt = True
        saveFD.Filter = "Program Files (*.mdb)|*.mdb"
        ' The dialog opens on the current file name, so Save can rewrite the same file.
        saveFD.FileName = ProgramName
        If saveFD.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub  ' User pressed Cancel button
        End If

        ' Copying the template replaces the target with an empty Main table, so rows are inserted
        ' fresh rather than added to old contents. This copy and the name change run outside the
        ' Try, so a copy error is not caught there.
        FileCopy(My.Application.Info.DirectoryPath + "\blank.smc", saveFD.FileName)
        ProgramName = saveFD.FileName

        Dim Row As Integer
        Try
            ' A new connection object replaces conProgram and is left closed on both the success
            ' and the error path.
            conProgram = New OleDbConnection()
            dbSource = "Data Source = " & ProgramName
            conProgram.ConnectionString = dbProvider & dbSource
            conProgram.Open()

            ' The grid shows no new-record row, so every grid row is written.
            For Row = 0 To dgView.Rows.Count - 1 Step 1
                ' The five positional parameters are added in column order 0 to 4.
                ' Convert.ToString turns Nothing or DBNull into an empty string, so empty cells
                ' are saved as empty text.
                SQL = "INSERT INTO Main VALUES (?,?,?,?,?)"

                Dim oCmd As New OleDbCommand(SQL, conProgram)
                oCmd.Parameters.AddWithValue("?", Convert.ToString(dgView.Rows(Row).Cells(0).Value))
                oCmd.Parameters.AddWithValue("?", Convert.ToString(dgView.Rows(Row).Cells(1).Value))
                oCmd.Parameters.AddWithValue("?", Convert.ToString(dgView.Rows(Row).Cells(2).Value))
                oCmd.Parameters.AddWithValue("?", Convert.ToString(dgView.Rows(Row).Cells(3).Value))
                oCmd.Parameters.AddWithValue("?", Convert.ToString(dgView.Rows(Row).Cells(4).Value))
                oCmd.ExecuteNonQuery()
            Next
            conProgram.Close()
            ' Cleared only once every row is written, so a failed save still counts as unsaved.
            NeedToSave = False

            lblCurrentFile.Text = ProgramName

        Catch exc As Exception
            MessageBox.Show(exc.Message & " - " & exc.Source)
            conProgram.Close()
        End Try
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        TabControl1.SelectedIndex = 1
        TabControl1.Focus()

        ' The message says "change", but the check only stops an empty program from printing.
        If dsProgram.Tables("Program").Rows.Count = 0 Then
            MsgBox("Cannot change empty program", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' PrintDocument margins are in hundredths of an inch, so the top margin is a quarter inch
        ' and the others half an inch.
        PrintDocument.DefaultPageSettings.Margins.Top = 25
        PrintDocument.DefaultPageSettings.Margins.Left = 50
        PrintDocument.DefaultPageSettings.Margins.Right = 50
        PrintDocument.DefaultPageSettings.Margins.Bottom = 50

        ' Resetting PrintNextRow makes each print job start from row 0 and not from where the last
        ' job stopped.
        PrintNextRow = 0

        'Display the printer dialog and print if user selects print button
        If PrintDialog.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub    'User pressed Cancel button
        End If

        ' Print raises PrintPage once per page until a handler sets HasMorePages to False.
        PrintDocument.Print()
    End Sub

    Private Sub PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument.PrintPage
        ' The title and file name each advance 20 and the column titles and each row advance 17,
        ' so the first row starts 77 units below the top margin.
        Dim LineSpacing As Integer = 20      'Determines spacing between "lines" in printout
        Dim RowMovement As Integer = 17
        Dim CurrentY As Integer
        Dim CurrentX As Integer
        Dim RowNum As Integer
        Dim Font1 As New Font("Arial", 12, FontStyle.Bold)
        Dim Font1Italic As New Font("Arial", 12, FontStyle.Italic)
        Dim Font2 As New Font("Arial", 11, FontStyle.Bold)
        Dim Font2Reg As New Font("Arial", 10, FontStyle.Regular)

        ' MouseNormal runs only at the end of the last page, so the hourglass and disabled menus
        ' stay on across every page of a job.
        MouseHourglass()

        'Start at the left side of the margin and top margin of page to be printed
        CurrentX = e.MarginBounds.Left   'Left margin
        CurrentY = e.MarginBounds.Top   'Top margin

        'Print the header for the program
        e.Graphics.DrawString("Lanleto Automation PCLIO Program Listing - " & Today.ToString("MMM dd, yyyy") & ", " & TimeOfDay.ToString("hh:mm tt"), Font1, Brushes.Black, CurrentX, CurrentY)
        ' The header, file name and column titles are drawn on every page, because each PrintPage
        ' call starts again at the top margin.
        CurrentY = CurrentY + LineSpacing
        e.Graphics.DrawString(ProgramName, Font1Italic, Brushes.Black, CurrentX, CurrentY)
        CurrentY = CurrentY + LineSpacing
        CurrentY = CurrentY + LineSpacing

        'Print * - Line, PCLIO Commands, Command, and Comments.  These are the fields in the Database as well.
        e.Graphics.DrawString("Line", Font2, Brushes.Black, CurrentX, CurrentY)
        e.Graphics.DrawString("PCLIO Command", Font2, Brushes.Black, CurrentX + 45, CurrentY)
        e.Graphics.DrawString("Command", Font2, Brushes.Black, CurrentX + 200, CurrentY)
        e.Graphics.DrawString("Comments", Font2, Brushes.Black, CurrentX + 500, CurrentY)
        CurrentY = CurrentY + RowMovement
        For RowNum = PrintNextRow To dsProgram.Tables("Program").Rows.Count - 1 Step 1
            CurrentX = e.MarginBounds.Left  'Set to applicable left marker, line number
            ' Columns 0, 2, 3 and 4 are printed. Column 1 is left out. Null cells print as nothing.
            e.Graphics.DrawString(dsProgram.Tables("Program").Rows(RowNum).Item(0), Font2Reg, Brushes.Black, CurrentX, CurrentY)
            e.Graphics.DrawString(Convert.ToString(dsProgram.Tables("Program").Rows(RowNum).Item(2)), Font2Reg, Brushes.Black, CurrentX + 45, CurrentY)
            e.Graphics.DrawString(Convert.ToString(dsProgram.Tables("Program").Rows(RowNum).Item(3)), Font2Reg, Brushes.Black, CurrentX + 200, CurrentY)
            e.Graphics.DrawString(Convert.ToString(dsProgram.Tables("Program").Rows(RowNum).Item(4)), Font2Reg, Brushes.Black, CurrentX + 500, CurrentY)
            CurrentY = CurrentY + RowMovement
            ' Worked example: with the top margin at 25 the first row is drawn at 102 and each row
            ' adds 17. If the margin bottom is 1050, after 54 rows the check gives 1020 + 17 =
            ' 1037, which still fits, and after 55 rows it gives 1037 + 17 = 1054, which does not.
            ' So 55 rows fit on the first page.
            If CurrentY + RowMovement > e.MarginBounds.Bottom Then
                ' Saving the next index lets the following PrintPage call continue from the first
                ' row not yet printed.
                PrintNextRow = RowNum + 1
                ' Another page is requested, for the rows that remain or else for the bytes-used text.
                ' PrintPage then runs again and resumes at PrintNextRow.
                e.HasMorePages = True
                Exit Sub
            End If
        Next
        ' The bytes-used text goes at the left margin, one row below the last printed row.
        e.Graphics.DrawString(lblBytesUsed.Text, Font2, Brushes.Black, CurrentX, CurrentY)

        ' Clearing HasMorePages ends the job after this page.
        e.HasMorePages = False

        MouseNormal()
    End Sub
End Class
