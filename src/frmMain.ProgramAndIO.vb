' Handles the Program and Inputs/Outputs tabs of the main form. Button and check box events either
' edit the program held in the shared dsProgram data set shown in dgView, or send one-line text
' commands to the controller over SerialPort1. In this file every serial command is "@", the Axis
' value, a command and a carriage return, and each handler that writes to the port first checks
' Connected. frmCommands returns its choice through CommandToAdd and CommentToAdd, and each
' program edit sets NeedToSave so that cmdUpload can warn before replacing unsaved work. On the
' I/O tab, the analog check boxes cascade through their CheckedChanged handlers to keep analog
' inputs a run starting at input 1, while their Click handlers send the command for the box the
' user clicked.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts an upload. It rebuilds dsProgram from a working database copied from blank.smc and
    ''' binds it to dgView. It then stops the controller and calls UploadProgram.
    ''' </summary>
    Private Sub cmdUpload_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUpload.Click
        Dim intMsg As Short

        ' Without a connection nothing happens, not even the unsaved-work prompt.
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        If NeedToSave Then
            ' Yes saves and leaves without uploading, so the upload must be started again. No
            ' carries on, and the unsaved edits are replaced.
            intMsg = MsgBox("Warning: The current program has not been saved." & Chr(13) + "Click Yes to to save or No to loose your changes.", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, Nothing)
            If intMsg = MsgBoxResult.Yes Then
                cmdSave_Click(cmdUpload, New System.EventArgs)
                Exit Sub
            End If
        End If

        ' A new DataSet drops the previous program, including unsaved rows when the user answered
        ' No.
        dsProgram = New DataSet()
        're-create the database
        Source = My.Application.Info.DirectoryPath & "\blank.smc"
        Dest = My.Application.Info.DirectoryPath & "\temp.mdb"
        ' Each upload gets a fresh temp.mdb copied from the template, and ProgramName then points
        ' at that copy, so lblCurrentFile shows temp.mdb rather than a saved program file.
        FileCopy(Source, Dest)

        ProgramName = My.Application.Info.DirectoryPath & "\temp.mdb"
        dbSource = "Data Source = " & ProgramName
        ' The connection string is dbProvider followed directly by dbSource, so any separator
        ' between the two must already be at the end of dbProvider.
        conProgram.ConnectionString = dbProvider & dbSource
        conProgram.Open()
        SQL = "SELECT * FROM Main"
        daProgram = New OleDb.OleDbDataAdapter(SQL, conProgram)
        ' The table is loaded under the name Program, which every edit handler below looks up.
        daProgram.Fill(dsProgram, "Program")
        conProgram.Close()
        ' Because the grid is bound to this table, the edit handlers change rows through dsProgram
        ' rather than through dgView.
        dgView.DataSource = dsProgram
        dgView.DataMember = "Program"
        lblCurrentFile.Text = ProgramName

        ' Clear the current program from the SMC

        SerialPort1.Write("@" & Axis & "." & vbCr)  ' stop program
        ' The new data set is already bound to the grid when UploadProgram runs, so any rows it
        ' puts in dsProgram's Program table show in dgView.
        UploadProgram()
        ' Marked unsaved so that a later upload warns before replacing the uploaded program.
        NeedToSave = True
    End Sub

    ''' <summary>
    ''' Stops the running program, waits, then sends U1. cmdDisableAutostart_Click is the same
    ''' except that it sends U0.
    ''' </summary>
    Private Sub cmdEnableAutostart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEnableAutostart.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If

        SerialPort1.Write("@" & Axis & "." & vbCr)  ' stop program
        ' The pause keeps the stop command and the autostart command from being sent back to back.
        Pause(0.5)
        SerialPort1.Write("@" & Axis & "U1" & vbCr) 'enable autostart
    End Sub

    Private Sub cmdDisableAutostart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDisableAutostart.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If

        SerialPort1.Write("@" & Axis & "." & vbCr)  ' stop program
        Pause(0.5)
        SerialPort1.Write("@" & Axis & "U0" & vbCr) 'Disable autostart
    End Sub

    ''' <summary>
    ''' Sends R0 after a pause. Unlike the autostart handlers, it sends no stop command first.
    ''' </summary>
    Private Sub cmdRun_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRun.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If

        Pause(0.5)
        SerialPort1.Write("@" & Axis & "R0" & vbCr)
    End Sub

    Private Sub cmdStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStop.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If

        ' This is the same "." stop command that Upload and the autostart handlers send first.
        SerialPort1.Write("@" & Axis & "." & vbCr)
    End Sub

    ''' <summary>
    ''' frmCommands is shown modally and hands back its result through the shared CommandToAdd and
    ''' CommentToAdd. ResetfrmCommands runs before each use of the dialog, here and in Change and
    ''' Insert.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        frmCommands.Text = "Add Command"
        ResetfrmCommands()
        frmCommands.ShowDialog()
        ' An empty CommandToAdd after the dialog closes is treated as no command, so nothing is
        ' added and NeedToSave keeps its value.
        If CommandToAdd <> "" Then
            Add_Command(CommandToAdd, CommentToAdd)
            ' Add, Insert and Delete each follow their row change with UpdateAddress, while Change
            ' does not; any new edit path that adds or removes rows should keep this call.
            UpdateAddress()
            NeedToSave = True
        End If
    End Sub

    Private Sub cmdChange_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdChange.Click
        Dim Row As DataGridViewRow
        ' This needs dsProgram to already hold a Program table, as cmdUpload creates. An empty
        ' table stops here with a message.
        If dsProgram.Tables("Program").Rows.Count = 0 Then
            MsgBox("Cannot change empty program", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The else branch runs for zero selected rows as well as for several, so exactly one row
        ' must be selected.
        If dgView.SelectedRows.Count = 1 Then
            ' With one selected row the loop body runs once. It passes the values in columns 2 and
            ' 4, by position, and the grid row index to Change_Command.
            For Each Row In dgView.SelectedRows 'get selected row index
                ResetfrmCommands()
                Change_Command(Row.Cells(2).Value, Row.Cells(4).Value, Row.Index)
                ' NeedToSave is set after Change_Command returns, whatever that call did.
                NeedToSave = True
            Next Row
        Else   ' more than 1 row is selected
            MsgBox("Please select a program line to change.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Inserts a new line before the single selected row. An empty program has no row to insert
    ''' before, so Add must be used.
    ''' </summary>
    Private Sub cmdInsert_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdInsert.Click
        Dim Row As DataGridViewRow
        Dim SelectedRow As Short

        If dsProgram.Tables("Program").Rows.Count = 0 Then
            MsgBox("Use Add to insert line into empty program", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        frmCommands.Text = "Insert Command"
        ResetfrmCommands()
        frmCommands.ShowDialog()
        ' The dialog is shown before the selection is checked, so a missing selection is reported
        ' only after a command has been chosen, and that command is then dropped.
        If CommandToAdd <> "" Then
            'Since Datagridview has a datasource, rows can't be added directly
            If dgView.SelectedRows.Count = 1 Then
                For Each Row In dgView.SelectedRows
                    ' The grid position is used as the table position. This holds only while the
                    ' grid shows the rows in table order.
                    SelectedRow = Row.Index
                Next Row
                ' For example, with grid row 3 selected, Insert_Command receives 3 and the new
                ' line goes before that row.
                Insert_Command(CommandToAdd, CommentToAdd, SelectedRow)
                UpdateAddress()
                NeedToSave = True
            Else   ' more than 1 row is selected
                MsgBox("Please select a program line to insert before.", MsgBoxStyle.Exclamation)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the single selected program line without confirmation.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim Row As DataGridViewRow
        Dim RowToDelete As DataRow
        Dim SelectedRow As Short

        If dsProgram.Tables("Program").Rows.Count = 0 Then
            MsgBox("Cannot delete line from empty program", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        'Since Datagridview has a datasource, rows can't be added directly
        If dgView.SelectedRows.Count = 1 Then
            For Each Row In dgView.SelectedRows
                SelectedRow = Row.Index
            Next Row
            ' Grid index and table index are taken to match, as in cmdInsert_Click.
            RowToDelete = dsProgram.Tables("Program").Rows.Item(SelectedRow)
            ' Rows.Remove takes the row out of the table at once rather than marking it deleted,
            ' so the rows after it move up one index before UpdateAddress runs.
            dsProgram.Tables("Program").Rows.Remove(RowToDelete)
            UpdateAddress()
            NeedToSave = True
        Else   ' more than 1 row is selected
            MsgBox("Please select a program line to delete.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Switching tabs changes the button tab stops so that the Tab key moves only through the
    ''' buttons of the visible tab. Opening the Inputs/Outputs tab while connected also runs the
    ''' verify-parameters handler.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Static ErrorTabIndex As Short = TabControl1.SelectedIndex

        ' Only tab indexes 0 and 1 are handled; any other tab leaves every tab stop as it was.
        Select Case TabControl1.SelectedIndex
            Case 0  'Inputs / Outputs
                If Connected Then
                    ' Reuses the verify handler with btnVerifyInputs as sender, as if that button
                    ' had been pressed.
                    cmdVerifyParameters_Click(btnVerifyInputs, New System.EventArgs)
                End If
                btnVerifyInputs.TabStop = True
                btnVerifyOutputs.TabStop = True
                cmdAdd.TabStop = False
                cmdChange.TabStop = False
                cmdInsert.TabStop = False
                cmdDelete.TabStop = False
                cmdSend.TabStop = False
                cmdView.TabStop = False
                cmdUpload.TabStop = False
                cmdEnableAutostart.TabStop = False
                cmdDisableAutostart.TabStop = False
                cmdRun.TabStop = False
                cmdStop.TabStop = False

            Case 1  'Program Tab
                btnVerifyInputs.TabStop = False
                btnVerifyOutputs.TabStop = False
                cmdAdd.TabStop = True
                cmdChange.TabStop = True
                cmdInsert.TabStop = True
                cmdDelete.TabStop = True
                cmdSend.TabStop = True
                cmdView.TabStop = True
                cmdUpload.TabStop = True
                cmdEnableAutostart.TabStop = True
                cmdDisableAutostart.TabStop = True
                cmdRun.TabStop = True
                cmdStop.TabStop = True
        End Select

        ErrorTabIndex = TabControl1.SelectedIndex
    End Sub

    ''' <summary>
    ''' Checking individual outputs disables the register controls and enables the eight per-output
    ''' boxes. Unchecking reverses this, except for tbOuputReg, which only cbOutReg_CheckedChanged
    ''' enables.
    ''' </summary>
    Private Sub cbIndivOut_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cbIndivOut.CheckedChanged
        If cbIndivOut.CheckState = CheckState.Checked Then
            cbOutReg.Enabled = False
            tbOuputReg.Enabled = False
            btnSetOutputs.Enabled = False

            cbOutput1Status.Enabled = True
            cbOutput2Status.Enabled = True
            cbOutput3Status.Enabled = True
            cbOutput4Status.Enabled = True
            cbOutput5Status.Enabled = True
            cbOutput6Status.Enabled = True
            cbOutput7Status.Enabled = True
            cbOutput8Status.Enabled = True

        Else

            cbIndivOut.Enabled = True
            cbOutReg.Enabled = True
            btnSetOutputs.Enabled = True

            cbOutput1Status.Enabled = False
            cbOutput2Status.Enabled = False
            cbOutput3Status.Enabled = False
            cbOutput4Status.Enabled = False
            cbOutput5Status.Enabled = False
            cbOutput6Status.Enabled = False
            cbOutput7Status.Enabled = False
            cbOutput8Status.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Register mode enables the text box and shows btnSetOutputs, and it locks out individual mode
    ''' and the eight output boxes. Without a connection the controls are not rearranged.
    ''' </summary>
    Private Sub cbOutReg_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cbOutReg.CheckedChanged
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        If cbOutReg.CheckState = CheckState.Checked Then
            cbOutReg.Enabled = True
            tbOuputReg.Enabled = True
            ' Here btnSetOutputs.Visible is toggled, while cbIndivOut_CheckedChanged toggles
            ' btnSetOutputs.Enabled. The button can be used only when both allow it.
            btnSetOutputs.Visible = True

            cbIndivOut.Enabled = False

            cbOutput1Status.Enabled = False
            cbOutput2Status.Enabled = False
            cbOutput3Status.Enabled = False
            cbOutput4Status.Enabled = False
            cbOutput5Status.Enabled = False
            cbOutput6Status.Enabled = False
            cbOutput7Status.Enabled = False
            cbOutput8Status.Enabled = False
        Else
            cbOutReg.Enabled = True
            tbOuputReg.Enabled = False
            btnSetOutputs.Visible = False

            cbIndivOut.Enabled = True
            btnSetOutputs.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Sends a value from 0 to 255 in one OR command, then copies its bits onto the output check
    ''' boxes. Output 8 takes the highest bit (128) and output 1 the lowest (1).
    ''' </summary>
    Private Sub btnSetOutputs_Click(sender As System.Object, e As System.EventArgs) Handles btnSetOutputs.Click
        Dim VAROUT As Double

        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If

        If IsNumeric(tbOuputReg.Text) Then
            ' Fractions round half to even, so "2.5" becomes 2, and 2 is what is sent; a number too
            ' large for an Integer is out of range below.
            VAROUT = Math.Round(CDbl(tbOuputReg.Text))
        End If
        ' An empty text box, or text that is not a number, leaves VAROUT at 0, so the IsNumeric
        ' test is what keeps such an OR command from being sent.
        If VAROUT >= 0 And VAROUT <= 255 And IsNumeric(tbOuputReg.Text) Then
            ' VAROUT is a Double, but it was rounded above, so it is written with no decimal
            ' point. For example, 200 is sent as OR200.
            SerialPort1.Write("@" & Axis & "OR" & VAROUT & vbCr)

            ' Each test subtracts the bit's weight when the bit is set, so the remainder decides
            ' the lower bits. For example, 200 checks output 8 (72 left), output 7 (8 left) and
            ' output 4 (0 left), and unchecks the rest.
            If VAROUT > 127 Then
                ' Setting CheckState from code does not raise Click, so the per-output handlers
                ' below send no extra commands while these boxes are updated.
                cbOutput8Status.CheckState = CheckState.Checked
                VAROUT = VAROUT - 2 ^ 7
            Else
                cbOutput8Status.CheckState = CheckState.Unchecked
            End If
            If VAROUT > 63 Then
                cbOutput7Status.CheckState = CheckState.Checked
                VAROUT = VAROUT - 2 ^ 6
            Else
                cbOutput7Status.CheckState = CheckState.Unchecked
            End If
            If VAROUT > 31 Then
                cbOutput6Status.CheckState = CheckState.Checked
                VAROUT = VAROUT - 2 ^ 5
            Else
                cbOutput6Status.CheckState = CheckState.Unchecked
            End If
            If VAROUT > 15 Then
                cbOutput5Status.CheckState = CheckState.Checked
                VAROUT = VAROUT - 2 ^ 4
            Else
                cbOutput5Status.CheckState = CheckState.Unchecked
            End If
            If VAROUT > 7 Then
                cbOutput4Status.CheckState = CheckState.Checked
                VAROUT = VAROUT - 2 ^ 3
            Else
                cbOutput4Status.CheckState = CheckState.Unchecked
            End If
            If VAROUT > 3 Then
                cbOutput3Status.CheckState = CheckState.Checked
                VAROUT = VAROUT - 2 ^ 2
            Else
                cbOutput3Status.CheckState = CheckState.Unchecked
            End If
            If VAROUT > 1 Then
                cbOutput2Status.CheckState = CheckState.Checked
                VAROUT = VAROUT - 2 ^ 1
            Else
                cbOutput2Status.CheckState = CheckState.Unchecked
            End If
            ' After the bit-2 test only 0 or 1 remains, so output 1 is checked exactly for odd
            ' values.
            If VAROUT > 0 Then
                cbOutput1Status.CheckState = CheckState.Checked
            Else
                cbOutput1Status.CheckState = CheckState.Unchecked
            End If
        End If
    End Sub

    ''' <summary>
    ''' Click is raised after the user's click has toggled the box, so CheckState already shows the
    ''' new state, and O1=1 or O1=0 is sent. The handlers for outputs 2 to 8 do the same with their
    ''' own number.
    ''' </summary>
    Private Sub cbOutput1Status_Click1(sender As System.Object, e As System.EventArgs) Handles cbOutput1Status.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If

        If cbOutput1Status.CheckState = CheckState.Checked Then
            SerialPort1.Write("@" & Axis & "O1=1" & vbCr)
        Else
            SerialPort1.Write("@" & Axis & "O1=0" & vbCr)
        End If
    End Sub

    Private Sub cbOutput2Status_Click1(sender As System.Object, e As System.EventArgs) Handles cbOutput2Status.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If

        If cbOutput2Status.CheckState = CheckState.Checked Then
            SerialPort1.Write("@" & Axis & "O2=1" & vbCr)
        Else
            SerialPort1.Write("@" & Axis & "O2=0" & vbCr)
        End If
    End Sub

    Private Sub cbOutput3Status_Click1(sender As System.Object, e As System.EventArgs) Handles cbOutput3Status.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If

        If cbOutput3Status.CheckState = CheckState.Checked Then
            SerialPort1.Write("@" & Axis & "O3=1" & vbCr)
        Else
            SerialPort1.Write("@" & Axis & "O3=0" & vbCr)
        End If
    End Sub

    Private Sub cbOutput4Status_Click1(sender As System.Object, e As System.EventArgs) Handles cbOutput4Status.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If

        If cbOutput4Status.CheckState = CheckState.Checked Then
            SerialPort1.Write("@" & Axis & "O4=1" & vbCr)
        Else
            SerialPort1.Write("@" & Axis & "O4=0" & vbCr)
        End If
    End Sub

    Private Sub cbOutput5Status_Click1(sender As System.Object, e As System.EventArgs) Handles cbOutput5Status.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If

        If cbOutput5Status.CheckState = CheckState.Checked Then
            SerialPort1.Write("@" & Axis & "O5=1" & vbCr)
        Else
            SerialPort1.Write("@" & Axis & "O5=0" & vbCr)
        End If
    End Sub

    Private Sub cbOutput6Status_Click1(sender As System.Object, e As System.EventArgs) Handles cbOutput6Status.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If

        If cbOutput6Status.CheckState = CheckState.Checked Then
            SerialPort1.Write("@" & Axis & "O6=1" & vbCr)
        Else
            SerialPort1.Write("@" & Axis & "O6=0" & vbCr)
        End If
    End Sub

    Private Sub cbOutput7Status_Click1(sender As System.Object, e As System.EventArgs) Handles cbOutput7Status.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If

        If cbOutput7Status.CheckState = CheckState.Checked Then
            SerialPort1.Write("@" & Axis & "O7=1" & vbCr)
        Else
            SerialPort1.Write("@" & Axis & "O7=0" & vbCr)
        End If
    End Sub

    Private Sub cbOutput8Status_Click1(sender As System.Object, e As System.EventArgs) Handles cbOutput8Status.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If

        If cbOutput8Status.CheckState = CheckState.Checked Then
            SerialPort1.Write("@" & Axis & "O8=1" & vbCr)
        Else
            SerialPort1.Write("@" & Axis & "O8=0" & vbCr)
        End If
    End Sub

    ''' <summary>
    ''' The label text changes only after the H command has been written.
    ''' </summary>
    Private Sub cbActiveState_Click(sender As System.Object, e As System.EventArgs) Handles cbActiveState.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If

        ' Checked is Active Low (H1) and unchecked Active High (H0), as Verify Parameters shows them.
        If cbActiveState.CheckState = CheckState.Checked Then
            SerialPort1.Write("@" & Axis & "H1" & vbCr)
            cbActiveState.Text = "Active Low"
        Else
            SerialPort1.Write("@" & Axis & "H0" & vbCr)
            cbActiveState.Text = "Active High"
        End If
    End Sub

    ''' <summary>
    ''' Requests analog input 1 with ";1", waits briefly and reads the reply once with ReceiveAscii,
    ''' then scales the reading to volts.
    ''' </summary>
    Private Sub btnReadAngIn1_Click(sender As System.Object, e As System.EventArgs) Handles btnReadAngIn1.Click
        Dim ANGIN1 As Integer
        Dim RECIN As String
        Dim Voltage As Double

        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & ";" & "1" & vbCr)

        Pause(0.05)
        ' The reply has to arrive within the pause above, because there is no retry.
        RECIN = ReceiveAscii()

        ' CInt raises an exception if the reply is empty or not a number, and it rounds a
        ' fractional reply to a whole number.
        ANGIN1 = CInt(RECIN)
        ' For example, a reading of 512 gives 2.5, shown as 2.50, and a reading of 0 shows 0.00.
        Voltage = ANGIN1 * 0.0048828125  'change output to voltage
        lblAngIn1.Text = FormatNumber(Voltage, 2)
    End Sub

    ''' <summary>
    ''' Same as input 1, but sends ";2" and fills lblAngIn2.
    ''' </summary>
    Private Sub btnReadAngIn2_Click(sender As System.Object, e As System.EventArgs) Handles btnReadAngIn2.Click
        Dim ANGIN2 As Integer
        Dim RECIN As String
        Dim Voltage As Double

        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & ";" & "2" & vbCr)

        Pause(0.05)
        RECIN = ReceiveAscii()

        ANGIN2 = CInt(RECIN)
        Voltage = ANGIN2 * 0.0048828125  'change output to voltage
        lblAngIn2.Text = FormatNumber(Voltage, 2)
    End Sub

    ''' <summary>
    ''' Same as input 1, but sends ";3" and fills lblAngIn3.
    ''' </summary>
    Private Sub btnReadAngIn3_Click(sender As System.Object, e As System.EventArgs) Handles btnReadAngIn3.Click
        Dim ANGIN3 As Integer
        Dim RECIN As String
        Dim Voltage As Double

        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & ";" & "3" & vbCr)

        Pause(0.05)
        RECIN = ReceiveAscii()

        ANGIN3 = CInt(RECIN)
        Voltage = ANGIN3 * 0.0048828125  'change output to voltage
        lblAngIn3.Text = FormatNumber(Voltage, 2)
    End Sub

    ''' <summary>
    ''' Same as input 1, but sends ";4" and fills lblAngIn4.
    ''' </summary>
    Private Sub btnReadAngIn4_Click(sender As System.Object, e As System.EventArgs) Handles btnReadAngIn4.Click
        Dim ANGIN4 As Integer
        Dim RECIN As String
        Dim Voltage As Double

        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If
        SerialPort1.Write("@" & Axis & ";" & "4" & vbCr)

        Pause(0.05)
        RECIN = ReceiveAscii()

        ANGIN4 = CInt(RECIN)
        Voltage = ANGIN4 * 0.0048828125  'change output to voltage
        lblAngIn4.Text = FormatNumber(Voltage, 2)
    End Sub

    ''' <summary>
    ''' Checking input 1 as analog sends ":1" and shows its read button. Unchecking sends D4 and
    ''' also clears any analog inputs 2 to 4.
    ''' </summary>
    Private Sub cbInput1Ang_Click(sender As System.Object, e As System.EventArgs) Handles cbInput1Ang.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If

        ' cbInput1Ang has only this Click handler, so its screen state changes here or where a
        ' higher input's CheckedChanged handler sets it directly.
        If cbInput1Ang.CheckState = CheckState.Checked Then
            btnReadAngIn1.Visible = True
            lblAngIn1.Visible = True
            lblInput1Type.Text = "ANALOG"
            cbInput1Status.CheckState = CheckState.Checked
            SerialPort1.Write("@" & Axis & ":1" & vbCr)
            ' Blanks the old reading so that a value from before the mode change is not shown.
            lblAngIn1.Text = " "
        Else
            ' Unchecking input N sends D followed by 5 minus N. For example, input 1 sends D4 and
            ' input 4 sends D1.
            SerialPort1.Write("@" & Axis & "D4" & vbCr)
            btnReadAngIn1.Visible = False
            lblAngIn1.Visible = False
            lblInput1Type.Text = "DIGITAL"
            cbInput1Status.CheckState = CheckState.Unchecked
            If cbInput2Ang.CheckState = CheckState.Checked Then
                ' Clearing these boxes from code raises their CheckedChanged handlers, which hide
                ' the read buttons and show DIGITAL. Their Click handlers are not raised, so no D
                ' command is sent for them.
                cbInput2Ang.CheckState = CheckState.Unchecked
                cbInput2Status.CheckState = CheckState.Unchecked
            End If
            If cbInput3Ang.CheckState = CheckState.Checked Then
                cbInput3Ang.CheckState = CheckState.Unchecked
                cbInput3Status.CheckState = CheckState.Unchecked
            End If
            If cbInput4Ang.CheckState = CheckState.Checked Then
                cbInput4Ang.CheckState = CheckState.Unchecked
                cbInput4Status.CheckState = CheckState.Unchecked
            End If
        End If
    End Sub

    ''' <summary>
    ''' Updates the screen for input 2, including changes made from code; only cbInput2Ang_Click
    ''' sends a serial command.
    ''' </summary>
    Private Sub cbInput2Ang_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cbInput2Ang.CheckedChanged
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If

        If cbInput2Ang.CheckState = CheckState.Checked Then

            ' Input 1 is shown as analog directly here because cbInput1Ang has no CheckedChanged
            ' handler to do it.
            btnReadAngIn1.Visible = True
            lblAngIn1.Visible = True
            lblInput1Type.Text = "ANALOG"
            cbInput1Ang.CheckState = CheckState.Checked
            cbInput1Status.CheckState = CheckState.Checked

            btnReadAngIn2.Visible = True
            lblAngIn2.Visible = True
            lblInput2Type.Text = "ANALOG"
            cbInput2Status.CheckState = CheckState.Checked
            lblAngIn2.Text = " "
        Else
            btnReadAngIn2.Visible = False
            lblAngIn2.Visible = False
            lblInput2Type.Text = "DIGITAL"
            cbInput2Status.CheckState = CheckState.Unchecked
            ' Clearing input 3 here runs its CheckedChanged handler, which in turn clears input 4
            ' if it is still checked.
            If cbInput3Ang.CheckState = CheckState.Checked Then
                cbInput3Ang.CheckState = CheckState.Unchecked
                cbInput3Status.CheckState = CheckState.Unchecked
            End If
            If cbInput4Ang.CheckState = CheckState.Checked Then
                cbInput4Ang.CheckState = CheckState.Unchecked
                cbInput4Status.CheckState = CheckState.Unchecked
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs only on a user click, so cascaded changes made by other handlers send neither ":2" nor
    ''' "D3".
    ''' </summary>
    Private Sub cbInput2Ang_Click(sender As System.Object, e As System.EventArgs) Handles cbInput2Ang.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If

        If cbInput2Ang.CheckState = CheckState.Checked Then
            SerialPort1.Write("@" & Axis & ":2" & vbCr)
        Else
            SerialPort1.Write("@" & Axis & "D3" & vbCr)
        End If
    End Sub

    ''' <summary>
    ''' Updates the screen for input 3, marking inputs 1 and 2 analog when it is checked and
    ''' clearing input 4 when it is unchecked.
    ''' </summary>
    Private Sub cbInput3Ang_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cbInput3Ang.CheckedChanged
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If

        If cbInput3Ang.CheckState = CheckState.Checked Then

            btnReadAngIn1.Visible = True
            lblAngIn1.Visible = True
            lblInput1Type.Text = "ANALOG"
            cbInput1Ang.CheckState = CheckState.Checked
            cbInput1Status.CheckState = CheckState.Checked

            btnReadAngIn2.Visible = True
            lblAngIn2.Visible = True
            lblInput2Type.Text = "ANALOG"
            ' If cbInput2Ang was unchecked, setting it here runs cbInput2Ang_CheckedChanged, which
            ' repeats the input 1 changes made just above.
            cbInput2Ang.CheckState = CheckState.Checked
            cbInput2Status.CheckState = CheckState.Checked

            btnReadAngIn3.Visible = True
            lblAngIn3.Visible = True
            lblInput3Type.Text = "ANALOG"
            cbInput3Status.CheckState = CheckState.Checked
            lblAngIn3.Text = " "
        Else
            btnReadAngIn3.Visible = False
            lblAngIn3.Visible = False
            lblInput3Type.Text = "DIGITAL"
            cbInput3Status.CheckState = CheckState.Unchecked
            If cbInput4Ang.CheckState = CheckState.Checked Then
                cbInput4Ang.CheckState = CheckState.Unchecked
                cbInput4Status.CheckState = CheckState.Unchecked
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends ":3" or "D2" for a user click only, as the other Click handlers do.
    ''' </summary>
    Private Sub cbInput3Ang_Click(sender As System.Object, e As System.EventArgs) Handles cbInput3Ang.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If

        If cbInput3Ang.CheckState = CheckState.Checked Then
            SerialPort1.Write("@" & Axis & ":3" & vbCr)
        Else
            SerialPort1.Write("@" & Axis & "D2" & vbCr)
        End If
    End Sub

    ''' <summary>
    ''' Checking input 4 marks inputs 1 to 3 analog. Unchecking affects input 4 alone, because no
    ''' higher input exists to clear.
    ''' </summary>
    Private Sub cbInput4Ang_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cbInput4Ang.CheckedChanged
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If

        If cbInput4Ang.CheckState = CheckState.Checked Then

            btnReadAngIn1.Visible = True
            lblAngIn1.Visible = True
            lblInput1Type.Text = "ANALOG"
            cbInput1Ang.CheckState = CheckState.Checked
            cbInput1Status.CheckState = CheckState.Checked

            btnReadAngIn2.Visible = True
            lblAngIn2.Visible = True
            lblInput2Type.Text = "ANALOG"
            cbInput2Ang.CheckState = CheckState.Checked
            cbInput2Status.CheckState = CheckState.Checked

            btnReadAngIn3.Visible = True
            lblAngIn3.Visible = True
            lblInput3Type.Text = "ANALOG"
            ' Each Ang box whose state changes here also runs its own CheckedChanged handler, so
            ' inputs 1 to 3 can be marked analog by more than one path with the same result.
            cbInput3Ang.CheckState = CheckState.Checked
            cbInput3Status.CheckState = CheckState.Checked

            btnReadAngIn4.Visible = True
            lblAngIn4.Visible = True
            lblInput4Type.Text = "ANALOG"
            cbInput4Status.CheckState = CheckState.Checked
            lblAngIn4.Text = " "
        Else
            btnReadAngIn4.Visible = False
            lblAngIn4.Visible = False
            lblInput4Type.Text = "DIGITAL"
            cbInput4Status.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Sends ":4" or "D1" for a user click; a change made from code by another handler sends
    ''' nothing.
    ''' </summary>
    Private Sub cbInput4Ang_Click(sender As System.Object, e As System.EventArgs) Handles cbInput4Ang.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If

        If cbInput4Ang.CheckState = CheckState.Checked Then
            SerialPort1.Write("@" & Axis & ":4" & vbCr)
        Else
            SerialPort1.Write("@" & Axis & "D1" & vbCr)
        End If

    End Sub

End Class
