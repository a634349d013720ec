Imports System.Threading

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ' ************* COMMUNICATIONS BUTTONS ********************'


    Private Sub cmdCalculator_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCalculator.Click

        ' Load and display the Calculator form
        frmCalculator.Show()
    End Sub

    ''' <summary>
    ''' This sub works even when not connected. It opens the port for the one STOP command and then
    ''' restores the port to the state it was in.
    ''' </summary>
    Private Sub cmdStopProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStopProgram.Click
        ' This sub sends a Stop command to the axis.
        Dim PortOpen As Short ' Variable to mark if a program was using the comport when the button was pressed.  If so the program will leave the port open when exiting the sub

        ' The test here is the port itself rather than SMC_COMM.Connected, so a port left open by
        ' other code is reused.
        If SerialPort1.IsOpen = False Then ' If the comm port is closed
            ' On failure OpenComport leaves its reason in SMC_COMM.ErrorMessage. Leave now, before
            ' anything is written.
            If OpenComport(SMC_COMM.BaudRate, SMC_COMM.Comport) = False Then
                MsgBox(SMC_COMM.ErrorMessage)
                Exit Sub
            End If
            PortOpen = 0 ' Set local variable to 0 to mark that commport wasn't open when client entered this sub
        Else
            PortOpen = 1 ' Set local variable to 1 to mark that commport was open when process entered this sub
        End If

        ' Flush any waiting bytes so that they are not taken as a reply by the next read.
        If SerialPort1.BytesToRead > 0 Then ReceiveAscii() ' If data is waiting in the buffer then dump it

        ' Every command is framed as "@", the axis, the command text, then a carriage return. "."
        ' is the STOP command. No reply is read here.
        SerialPort1.Write("@" & SMC_COMM.Axis & "." & vbCr)

        ' Close only a port this sub opened itself. A port that was open on entry stays open for
        ' the code that owns it.
        If PortOpen = 0 Then SerialPort1.Close()

    End Sub ' Done with cmdStopProgram_Click

    Private Sub cmdConnect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdConnect.Click
        ' This sub handles clicks to the Connect button. It automatically connects to the unit or displays an error
        ' It also calls the Verify Parameters click event to read all information from the unit.
        MouseHourglass() ' turn the mouse pointer into an hourglass

        'If We're already connected, then start by disconnecting
        If SMC_COMM.Connected = True Then
            ' Drop any existing link first so the connect below always starts from a closed port.
            mnuDisconnect_Click(cmdConnect, New System.EventArgs())
        End If

        ' Clear the message so that the check below shows only an error raised by this connect
        ' attempt.
        SMC_COMM.ErrorMessage = "" ' Start by clearing the error message so we'll know if something goes wrong during the connection process

        If OpenAndConnect() = True Then
            ' The Open and Connect function returns True if it was able to connect to the axis.
            ' Now we perform other operations specific to the form we are viewing
            If TabControl1.SelectedIndex = 0 Then ' If we are on the Connect tab, then get everything
                ' Tab index 0 is the Connect tab, and only this tab reads everything back from the
                ' unit.
                ShowConnectedState()
                cmdVerifyParameters_Click(cmdConnect, New System.EventArgs())
                ' Done with this scenario.
            ElseIf TabControl1.SelectedIndex = 1 Then ' If we are on the OUT tab
                ' Tabs 1 and 2 only refresh the connected display.
                ShowConnectedState()
                ' Nothing to populate from the I/O on the unit
            ElseIf TabControl1.SelectedIndex = 2 Then ' If we are on the In tab
                ShowConnectedState()
                ' Nothing to populate from the I/O on the unit
            End If
        Else
            ' the open and connect function returned False
            ' If There's an error message then display it
            If SMC_COMM.ErrorMessage <> "" Then
                MsgBox(SMC_COMM.ErrorMessage)
            End If
            ' Close a port that OpenAndConnect may have left open, so the next attempt starts
            ' fresh.
            If SerialPort1.IsOpen Then SerialPort1.Close()

            SMC_COMM.Connected = False
            ShowConnectedState()
            SMC_COMM.msg = "The unit did not CONNECT.  " & vbCr & vbCr
            SMC_COMM.msg = SMC_COMM.msg & "Please check Axis Setting, Com Port Setting, Cables and Power."
            MsgBox(SMC_COMM.msg, MsgBoxStyle.Critical)

        End If

        ' Set the mouse pointer back to normal since all other functions should have completed
        MouseNormal()

    End Sub ' Done with cmdConnect_Click

    Private Sub mnuNewProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewProgram.Click
        cmdNew_Click(mnuNewProgram, New System.EventArgs())
    End Sub

    Private Sub mnuOpenProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpenProgram.Click
        cmdOpen_Click(mnuOpenProgram, New System.EventArgs())
    End Sub

    Private Sub mnuSaveProgramAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveProgramAs.Click
        cmdSave_Click(mnuSaveProgramAs, New System.EventArgs())
    End Sub

    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click
        cmdPrint_Click(mnuPrint, New System.EventArgs())
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        cmdExit_Click(mnuExit, New System.EventArgs())
    End Sub

    Private Sub mnuConnect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuConnect.Click
        cmdConnect_Click(mnuConnect, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Only a connected session closes the port. The error label is reset either way.
    ''' </summary>
    Private Sub mnuDisconnect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDisconnect.Click
        ' Terminates communications with the unit
        If SMC_COMM.Connected = True Then
            SerialPort1.Close()
            SMC_COMM.Connected = False
            ShowConnectedState()
        End If
        lblError.Text = "Error Code" ' Use a default message if the button is clicked
    End Sub

    Private Sub mnuCommSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCommSettings.Click
        ' Load and display the Communication Selections form
        frmCommSelect.Show()
    End Sub

    Private Sub mnuSelectAxis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectAxis.Click
        ' Load and display the Axis Selection form
        frmAxisSelect.Show()
    End Sub

    Private Sub mnuDefineAxis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDefineAxis.Click
        ' Load and display the Axis Name form
        frmAxisDefine.Show()
    End Sub

    ' ************* RUN MENU ********************'

    Private Sub mnuStartProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStartProgram.Click
        ' Menu commands check SMC_COMM.Connected and never open the port themselves, unlike
        ' cmdStopProgram_Click.
        If SMC_COMM.Connected = False Then
            NotConnectedMessage()
        Else
            SerialPort1.Write("@" & SMC_COMM.Axis & "R0" & vbCr)
        End If
    End Sub


    Private Sub mnuStopProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStopProgram.Click
        ' This sub sends a Stop command to the axis.
        If SMC_COMM.Connected = False Then
            NotConnectedMessage()
        Else ' Stop the program
            SerialPort1.Write("@" & SMC_COMM.Axis & "." & vbCr)
        End If
    End Sub


    Private Sub mnuViewProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewProgram.Click
        ' Tab index 1 is the program tab. Switch to it before calling the button handler so that the
        ' result is shown on the right tab.
        TabControl1.SelectedIndex = 1 ' Select the program tab
        TabControl1.Focus()
        cmdView_Click(mnuViewProgram, New System.EventArgs())
    End Sub


    Private Sub mnuUploadProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUploadProgram.Click
        ' Tab index 1 is the program tab. Switch to it before the upload handler runs.
        TabControl1.SelectedIndex = 1 ' Select the program tab
        TabControl1.Focus()
        cmdUpload_Click(mnuUploadProgram, New System.EventArgs())
    End Sub


    Private Sub mnuClearMemory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClearMemory.Click
        If SMC_COMM.Connected = False Then
            NotConnectedMessage()
        Else ' Clear the memory
            ' B0 and then Q are written back to back without waiting for a reply.
            SerialPort1.Write("@" & SMC_COMM.Axis & "B0" & vbCr)
            SerialPort1.Write("@" & SMC_COMM.Axis & "Q" & vbCr)
        End If
    End Sub


    Private Sub mnuAutostartDisable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAutostartDisable.Click
        If SMC_COMM.Connected = False Then
            NotConnectedMessage()
        Else ' Disable Autostart
            ' U0 disables autostart and U1 enables it.
            SerialPort1.Write("@" & SMC_COMM.Axis & "U0" & vbCr)
        End If
    End Sub


    Private Sub mnuAutostartEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAutostartEnable.Click
        If SMC_COMM.Connected = False Then
            NotConnectedMessage()
        Else ' Enable Autostart
            SerialPort1.Write("@" & SMC_COMM.Axis & "U1" & vbCr)
        End If
    End Sub


    ' *************  PROGRAM MENU ********************'

    Private Sub mnuAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAdd.Click
        ' Tab index 1 is the program tab. The edit handlers work on that tab.
        TabControl1.SelectedIndex = 1 ' Select the program tab
        TabControl1.Focus()
        cmdAdd_Click(mnuAdd, New System.EventArgs())
    End Sub


    Private Sub mnuChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChange.Click
        TabControl1.SelectedIndex = 1 ' Select the program tab
        TabControl1.Focus()
        cmdChange_Click(mnuChange, New System.EventArgs())
    End Sub


    Private Sub mnuInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInsert.Click
        TabControl1.SelectedIndex = 1 ' Select the program tab
        TabControl1.Focus()
        cmdInsert_Click(mnuInsert, New System.EventArgs())
    End Sub


    Private Sub mnuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDelete.Click
        TabControl1.SelectedIndex = 1 ' Select the program tab
        TabControl1.Focus()
        cmdDelete_Click(mnuDelete, New System.EventArgs())
    End Sub


    ' ************* HELP ********************'

    Private Sub mnuErrorCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuErrorCode.Click
        ' Load and display the Error Code form. This form is hidden from Alpha when it lists the error
        ' code, but we put it back for the VB version here.
        frmErrorCodes.Show()
    End Sub


    Private Sub mnuManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuManual.Click
        ' ShellExecute returns a value below 32 on failure. The guide must sit in the application
        ' directory under this exact file name.
        If ShellExecute(Me.Handle.ToInt32, "open", My.Application.Info.DirectoryPath & "\L010912 -PLCIO User's Guide.pdf", Nothing, "", 0) < 32 Then
            MsgBox("There was an error trying to open the file", MsgBoxStyle.Critical)
        End If
    End Sub


    Private Sub mnuWebPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWebPage.Click
        ' ShellExecute returns a value below 32 on failure, for example when no browser can open
        ' the address.
        If ShellExecute(Me.Handle.ToInt32, "open", "http://www.lanletoautomation.com", Nothing, "", 0) < 32 Then
            MsgBox("There was an error trying to open the web site", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        ' Show the OK button so the form can be closed when it is opened from the menu.
        frmOpening.cmdOK.Visible = True ' Display an "OK" button that will let the client close the form from the main form
        frmOpening.Show()
    End Sub


    ' *************  PLC-IO - "Send Commands to the Unit" ********************'

    Private Sub cbOutput1Status_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If SMC_COMM.Connected = False Then
            NotConnectedMessage()
        Else
            ' The checked state is written straight to the output, with =1 for on and =0 for off.
            If cbOutput1Status.CheckState = CheckState.Checked Then
                SerialPort1.Write("@" & SMC_COMM.Axis & "O1=1" & vbCr)
            Else
                SerialPort1.Write("@" & SMC_COMM.Axis & "O1=0" & vbCr)
            End If
        End If
    End Sub

    Private Sub cbOutput2Status_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If SMC_COMM.Connected = False Then
            NotConnectedMessage()
        Else
            If cbOutput2Status.CheckState = CheckState.Checked Then
                SerialPort1.Write("@" & SMC_COMM.Axis & "O2=1" & vbCr)
            Else
                SerialPort1.Write("@" & SMC_COMM.Axis & "O2=0" & vbCr)
            End If
        End If
    End Sub

    Private Sub cbOutput3Status_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If SMC_COMM.Connected = False Then
            NotConnectedMessage()
        Else
            If cbOutput3Status.CheckState = CheckState.Checked Then
                SerialPort1.Write("@" & SMC_COMM.Axis & "O3=1" & vbCr)
            Else
                SerialPort1.Write("@" & SMC_COMM.Axis & "O3=0" & vbCr)
            End If
        End If
    End Sub

    Private Sub cbOutput4Status_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If SMC_COMM.Connected = False Then
            NotConnectedMessage()
        Else
            If cbOutput4Status.CheckState = CheckState.Checked Then
                SerialPort1.Write("@" & SMC_COMM.Axis & "O4=1" & vbCr)
            Else
                SerialPort1.Write("@" & SMC_COMM.Axis & "O4=0" & vbCr)
            End If
        End If
    End Sub

    Private Sub cbOutput5Status_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If SMC_COMM.Connected = False Then
            NotConnectedMessage()
        Else
            If cbOutput5Status.CheckState = CheckState.Checked Then
                SerialPort1.Write("@" & SMC_COMM.Axis & "O5=1" & vbCr)
            Else
                SerialPort1.Write("@" & SMC_COMM.Axis & "O5=0" & vbCr)
            End If
        End If
    End Sub

    Private Sub cbOutput6Status_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If SMC_COMM.Connected = False Then
            NotConnectedMessage()
        Else
            If cbOutput6Status.CheckState = CheckState.Checked Then
                SerialPort1.Write("@" & SMC_COMM.Axis & "O6=1" & vbCr)
            Else
                SerialPort1.Write("@" & SMC_COMM.Axis & "O6=0" & vbCr)
            End If
        End If
    End Sub

    Private Sub cbOutput7Status_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If SMC_COMM.Connected = False Then
            NotConnectedMessage()
        Else
            If cbOutput7Status.CheckState = CheckState.Checked Then
                SerialPort1.Write("@" & SMC_COMM.Axis & "O7=1" & vbCr)
            Else
                SerialPort1.Write("@" & SMC_COMM.Axis & "O7=0" & vbCr)
            End If
        End If
    End Sub

    Private Sub cbOutput8Status_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If SMC_COMM.Connected = False Then
            NotConnectedMessage()
        Else
            If cbOutput8Status.CheckState = CheckState.Checked Then
                SerialPort1.Write("@" & SMC_COMM.Axis & "O8=1" & vbCr)
            Else
                SerialPort1.Write("@" & SMC_COMM.Axis & "O8=0" & vbCr)
            End If
        End If
    End Sub

#Region "Verify Paramters/Inputs button and supporting code"
    ' ******************** DIAGNOSE ****************************** '
    Private Sub cmdVerifyParameters_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVerifyInputs.Click


        Dim TempString As String ' Temporary variable used to clean up received data.

        ' The check uses the Connected flag, not SerialPort1.IsOpen.
        If SMC_COMM.Connected = False Then ' Make sure the comm port is open

            NotConnectedMessage()

        Else

            MouseHourglass() ' turn the mouse pointer into an hourglass
            ' Clear stale bytes first so that the first read below gets the reply to VI5 and not
            ' older data.
            If BufferHasData() = True Then ReceiveAscii() ' Execute this once to dump anything hanging in the Tx buffer.

            ' CONNECT TAB INFORMATION:


            ' ************** INPUTS ******************
            ' Check the type of Input 5
            SerialPort1.Write("@" & SMC_COMM.Axis & "VI5" & vbCr) ' Verify current settings of Input 5
            ' After each query, wait 0.05 s (50 ms) so the reply is in the buffer before
            ' ReceiveAscii reads it. Each query in this sub relies on the same write, pause, read
            ' sequence.
            SMC_COMM.Pause(0.05!) ' Call subroutine that pauses begins SMC's Communication monitor time-out (Tmo = xx) and then wait the designated period.
            TempString = ReceiveAscii()
            ' Val keeps only the leading number of the reply, and text or an empty reply gives 0.
            ' The result goes back into a String, so later tests convert it again with CDbl.
            TempString = Val(TempString)

            ' Only an exact 1 selects INTERRUPT. Zero, an empty reply or any other value falls to
            ' DIGITAL.
            If CDbl(TempString) = 1 Then ' if Interrupt is selected
                lblInput5Type.Text = "INTERRUPT"
                cbInput5Status.CheckState = CheckState.Checked
            Else ' Set the button state for a "digital" input type
                lblInput5Type.Text = "DIGITAL"
                cbInput5Status.CheckState = CheckState.Unchecked
            End If

            ' Check the type of Input 6
            SerialPort1.Write("@" & SMC_COMM.Axis & "VI6" & vbCr) ' Verify current settings of Input 6
            SMC_COMM.Pause(0.05!) ' Call subroutine that pauses begins SMC's Communication monitor time-out (Tmo = xx) and then wait the designated period.
            TempString = ReceiveAscii()
            TempString = Val(TempString)

            If CDbl(TempString) = 1 Then ' if Interrupt is selected
                lblInput6Type.Text = "INTERRUPT"
                cbInput6Status.CheckState = CheckState.Checked
            Else ' Set the button state for a "digital" input type
                lblInput6Type.Text = "DIGITAL"
                cbInput6Status.CheckState = CheckState.Unchecked
            End If

            ' Check the type of Input 7
            SerialPort1.Write("@" & SMC_COMM.Axis & "VI7" & vbCr) ' Verify current settings of Input 7
            SMC_COMM.Pause(0.05!) ' Call subroutine that pauses begins SMC's Communication monitor time-out (Tmo = xx) and then wait the designated period.
            TempString = ReceiveAscii()
            TempString = Val(TempString)

            If CDbl(TempString) = 1 Then ' if Interrupt is selected
                lblInput7Type.Text = "INTERRUPT"
                cbInput7Status.CheckState = CheckState.Checked
            Else ' Set the button state for a "digital" input type
                lblInput7Type.Text = "DIGITAL"
                cbInput7Status.CheckState = CheckState.Unchecked
            End If

            ' Check the status of Input 8
            SerialPort1.Write("@" & SMC_COMM.Axis & "IR" & vbCr) ' Verify current settings of 8 inputs
            SMC_COMM.Pause(0.05!) ' Call subroutine that pauses begins SMC's Communication monitor time-out (Tmo = xx) and then wait the designated period.
            TempString = ReceiveAscii() ' Get string data from the solenoid triggered 28 bit value
            TempString = Val(TempString)

            ' The IR reply packs inputs 1 to 8 into one number, with input 8 as the highest bit
            ' (128) down to input 1 (1). Each step tests the largest remaining weight and
            ' subtracts it when set, so these tests must stay in this order. For example, 200 sets
            ' input 8 (leaving 72), then input 7 (leaving 8), then input 4 (leaving 0). A reply
            ' with no number reads as 0 and clears every box.
            If CDbl(TempString) > 127 Then
                cbInput8Status.CheckState = CheckState.Checked
                ' The value after subtracting 128 is stored back as text and converted again at
                ' the next test.
                TempString = CDbl(TempString) - 128
            Else
                cbInput8Status.CheckState = CheckState.Unchecked
            End If

            If CDbl(TempString) > 63 Then
                cbInput7Status.CheckState = CheckState.Checked
                TempString = CDbl(TempString) - 64
            Else
                cbInput7Status.CheckState = CheckState.Unchecked
            End If

            If CDbl(TempString) > 31 Then
                cbInput6Status.CheckState = CheckState.Checked
                TempString = CDbl(TempString) - 32
            Else
                cbInput6Status.CheckState = CheckState.Unchecked
            End If

            If CDbl(TempString) > 15 Then
                cbInput5Status.CheckState = CheckState.Checked
                TempString = CDbl(TempString) - 16
            Else
                cbInput5Status.CheckState = CheckState.Unchecked
            End If

            If CDbl(TempString) > 7 Then
                cbInput4Status.CheckState = CheckState.Checked
                TempString = CDbl(TempString) - 8
            Else
                cbInput4Status.CheckState = CheckState.Unchecked
            End If

            If CDbl(TempString) > 3 Then
                cbInput3Status.CheckState = CheckState.Checked
                TempString = CDbl(TempString) - 4
            Else
                cbInput3Status.CheckState = CheckState.Unchecked
            End If

            If CDbl(TempString) > 1 Then
                cbInput2Status.CheckState = CheckState.Checked
                TempString = CDbl(TempString) - 2
            Else
                cbInput2Status.CheckState = CheckState.Unchecked
            End If

            If CDbl(TempString) > 0 Then
                cbInput1Status.CheckState = CheckState.Checked
            Else
                cbInput1Status.CheckState = CheckState.Unchecked
            End If

            ' Check for ACTIVE LOW INPUTS
            SerialPort1.Write("@" & SMC_COMM.Axis & "VH" & vbCr) ' Verify current settings of 8 inputs (Inputs 1-8 ACTIVE HIGH?)
            SMC_COMM.Pause(0.05!) ' Call subroutine that pauses begins SMC's Communication monitor time-out (Tmo = xx) and then wait the designated period.
            TempString = ReceiveAscii()
            TempString = Val(TempString)

            ' A VH reply of 1 means the inputs are active high and the box is cleared. Any other
            ' value, including an empty reply, shows Active Low.
            If CDbl(TempString) = 1 Then
                cbActiveState.CheckState = CheckState.Unchecked
                cbActiveState.Text = "Active High"
            Else
                cbActiveState.CheckState = CheckState.Checked
                cbActiveState.Text = "Active Low"
            End If


            ' Verify current settings of inputs 1-4
            SerialPort1.Write("@" & SMC_COMM.Axis & "VA" & vbCr)
            SMC_COMM.Pause(0.05!) ' Call subroutine that pauses begins SMC's Communication monitor time-out (Tmo = xx) and then wait the designated period.
            TempString = ReceiveAscii()
            TempString = Val(TempString)

            ' TempString holds the Val result as text, and here it is compared as a number against
            ' 0 to 4. Each step checks one more of IN1 to IN4, in order. Any other value leaves
            ' the labels and boxes as they were.
            Select Case TempString
                ' Each step labels one more of IN1 to IN4 ANALOG and checks its box.
                Case 0 ' IN1-IN4 = |00 (Digital)
                    lblInput1Type.Text = "DIGITAL"
                    lblInput2Type.Text = "DIGITAL"
                    lblInput3Type.Text = "DIGITAL"
                    lblInput4Type.Text = "DIGITAL"
                    cbInput1Ang.CheckState = CheckState.Unchecked
                    cbInput2Ang.CheckState = CheckState.Unchecked
                    cbInput3Ang.CheckState = CheckState.Unchecked
                    cbInput4Ang.CheckState = CheckState.Unchecked
                Case 1 ' IN1-IN4 = |01 (Quadrature)
                    lblInput1Type.Text = "ANALOG"
                    lblInput2Type.Text = "DIGITAL"
                    lblInput3Type.Text = "DIGITAL"
                    lblInput4Type.Text = "DIGITAL"
                    cbInput1Ang.CheckState = CheckState.Checked
                    cbInput2Ang.CheckState = CheckState.Unchecked
                    cbInput3Ang.CheckState = CheckState.Unchecked
                    cbInput4Ang.CheckState = CheckState.Unchecked
                Case 2 ' IN1-IN4 = |02 (Pulse and Direction, Up/Down or Quadrature with Clock and Direction)
                    lblInput1Type.Text = "ANALOG"
                    lblInput2Type.Text = "ANALOG"
                    lblInput3Type.Text = "DIGITAL"
                    lblInput4Type.Text = "DIGITAL"
                    cbInput1Ang.CheckState = CheckState.Checked
                    cbInput2Ang.CheckState = CheckState.Checked
                    cbInput3Ang.CheckState = CheckState.Unchecked
                    cbInput4Ang.CheckState = CheckState.Unchecked
                Case 3 ' IN1-IN4 = |03 (External Start and Direction or Step and Direction with Opto-isolated TTL Inputs)
                    lblInput1Type.Text = "ANALOG"
                    lblInput2Type.Text = "ANALOG"
                    lblInput3Type.Text = "ANALOG"
                    lblInput4Type.Text = "DIGITAL"
                    cbInput1Ang.CheckState = CheckState.Checked
                    cbInput2Ang.CheckState = CheckState.Checked
                    cbInput3Ang.CheckState = CheckState.Checked
                    cbInput4Ang.CheckState = CheckState.Unchecked
                Case 4 ' IN1-IN4 = 1111 (High Speed Interrupt)
                    lblInput1Type.Text = "ANALOG"
                    lblInput2Type.Text = "ANALOG"
                    lblInput3Type.Text = "ANALOG"
                    lblInput4Type.Text = "ANALOG"
                    cbInput1Ang.CheckState = CheckState.Checked
                    cbInput2Ang.CheckState = CheckState.Checked
                    cbInput3Ang.CheckState = CheckState.Checked
                    cbInput4Ang.CheckState = CheckState.Checked
                Case Else
                    ' Do nothing if unexpected data is received.
            End Select

            ' ************** User Registers ******************
            ' Verify the stored value in User Register 1
            SerialPort1.Write("@" & SMC_COMM.Axis & "VZ1" & vbCr)
            SMC_COMM.Pause(0.05!) ' Call subroutine that pauses begins SMC's Communication monitor time-out (Tmo = xx) and then wait the designated period.
            TempString = ReceiveAscii()
            TempString = Val(TempString)
            ' The register value is shown after Val, so a reply with no number shows 0.
            lblUR1.Text = "User Register 1: " & TempString

            ' Verify the stored value in User Register 2
            SerialPort1.Write("@" & SMC_COMM.Axis & "VZ2" & vbCr)
            SMC_COMM.Pause(0.05!) ' Call subroutine that pauses begins SMC's Communication monitor time-out (Tmo = xx) and then wait the designated period.
            TempString = ReceiveAscii()
            TempString = Val(TempString)
            lblUR2.Text = "User Register 2: " & TempString

            ' Verify the stored value in User Register 3
            SerialPort1.Write("@" & SMC_COMM.Axis & "VZ3" & vbCr)
            SMC_COMM.Pause(0.05!) ' Call subroutine that pauses begins SMC's Communication monitor time-out (Tmo = xx) and then wait the designated period.
            TempString = ReceiveAscii()
            TempString = Val(TempString)
            lblUR3.Text = "User Register 3: " & TempString

            ' Verify the stored value in User Register 4
            SerialPort1.Write("@" & SMC_COMM.Axis & "VZ4" & vbCr)
            SMC_COMM.Pause(0.05!) ' Call subroutine that pauses begins SMC's Communication monitor time-out (Tmo = xx) and then wait the designated period.
            TempString = ReceiveAscii()
            TempString = Val(TempString)
            lblUR4.Text = "User Register 4: " & TempString

            ' Verify the current error code.
            TempString = ""
            SerialPort1.Write("@" & SMC_COMM.Axis & "!" & vbCr)
            SMC_COMM.Pause(0.05!) ' Call subroutine that pauses begins SMC's Communication monitor time-out (Tmo = xx) and then wait the designated period.
            TempString = ReceiveAscii() ' Get string data from the error code
            ' The error reply is not passed through Val, so the raw text the unit returns is shown
            ' as is.
            lblError.Text = "Error Code: " & TempString

            ' Set the mouse pointer back to normal since all other functions should have completed
            MouseNormal()
        End If

    End Sub ' Done with cmdVerifyParameters.Click



#End Region

    Private Sub btnVerifyOutputs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerifyOutputs.Click
        ' Verify current outputs

        Dim TempString As String ' Temporary variable recvieved from the serial device

        If SMC_COMM.Connected = False Then ' Make sure the comm port is open
            NotConnectedMessage()
            ' Leave before MouseHourglass so the pointer is never left as an hourglass.
            Exit Sub
        Else
            MouseHourglass() ' turn the mouse pointer into an hourglass
            ' This sub does not query the error code, so reset the label to avoid showing a value
            ' that belongs to an earlier read.
            lblError.Text = "Error Code: "
            ' Clear stale bytes first so that the read after VO gets only the output reply.
            If BufferHasData() = True Then ReceiveAscii() ' Execute this once to dump anything hanging in the Tx buffer.

            SerialPort1.Write("@" & SMC_COMM.Axis & "VO" & vbCr) ' Verify current output settings
            SMC_COMM.Pause(0.05!) ' Call subroutine that pauses begins SMC's Communication monitor time-out (Tmo = xx) and then wait the designated period.
            TempString = ReceiveAscii() ' Get string data from the solenoid triggered 28 bit value
            TempString = Val(TempString)

            ' This is the same weight cascade as the input decode, with output 8 at 128 and output
            ' 1 at 1, and it must stay highest first. For example, a reply of 5 checks output 3
            ' (subtract 4, leaving 1) and then output 1. The cascade assumes a reply from 0 to
            ' 255.
            If CDbl(TempString) > 127 Then
                cbOutput8Status.CheckState = CheckState.Checked
                TempString = CDbl(TempString) - 128
            Else
                cbOutput8Status.CheckState = CheckState.Unchecked
            End If

            If CDbl(TempString) > 63 Then
                cbOutput7Status.CheckState = CheckState.Checked
                TempString = CDbl(TempString) - 64
            Else
                cbOutput7Status.CheckState = CheckState.Unchecked
            End If

            If CDbl(TempString) > 31 Then
                cbOutput6Status.CheckState = CheckState.Checked
                TempString = CDbl(TempString) - 32
            Else
                cbOutput6Status.CheckState = CheckState.Unchecked
            End If

            If CDbl(TempString) > 15 Then
                cbOutput5Status.CheckState = CheckState.Checked
                TempString = CDbl(TempString) - 16
            Else
                cbOutput5Status.CheckState = CheckState.Unchecked
            End If

            If CDbl(TempString) > 7 Then
                cbOutput4Status.CheckState = CheckState.Checked
                TempString = CDbl(TempString) - 8
            Else
                cbOutput4Status.CheckState = CheckState.Unchecked
            End If

            If CDbl(TempString) > 3 Then
                cbOutput3Status.CheckState = CheckState.Checked
                TempString = CDbl(TempString) - 4
            Else
                cbOutput3Status.CheckState = CheckState.Unchecked
            End If

            If CDbl(TempString) > 1 Then
                cbOutput2Status.CheckState = CheckState.Checked
                TempString = CDbl(TempString) - 2
            Else
                cbOutput2Status.CheckState = CheckState.Unchecked
            End If

            If CDbl(TempString) > 0 Then
                cbOutput1Status.CheckState = CheckState.Checked
            Else
                cbOutput1Status.CheckState = CheckState.Unchecked
            End If

            ' Set the mouse pointer back to normal since all other functions should have completed
            MouseNormal()
        End If

    End Sub ' Done with btnVerifyOutputs_Click

    ' ************* TEACH TAB ********************'


    Private Sub cmdSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSend.Click
        ' Send the Alpha program to axis, but we'll first see if it is small enough
        If SMC_COMM.Connected = False Then
            NotConnectedMessage()
            Exit Sub
        ElseIf SMC_COMM.dsProgram.Tables("Program").Rows.Count = 0 Then ' If the program is empty then don't try to send it! Trying to send a blank program
            ' Will DELETE any existing program that might be in memory!
            MsgBox("The program is empty.", MsgBoxStyle.Critical)
            Exit Sub
        ElseIf SMC_COMM.CodeOKToSend = False Then ' Determined in the ViewAlpha program
            MsgBox("The program size exceeds available memory.  The program cannot be sent until total memory usage is reduced to " & SMC_COMM.MemorySize & " bytes or less.", MsgBoxStyle.Critical)
        Else
            ' Stop the unit before the send form opens. The transfer itself is done by frmSend.
            SerialPort1.Write("@" & SMC_COMM.Axis & "." & vbCr) ' Send a STOP command to the unit.

            ' Load the form that will send a program to the unit.
            frmSend.Show()
        End If
    End Sub


    ' ************* VIEW TAB ********************'

    Private Sub cmdView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdView.Click
        ' View the Alpha program in the unit
        If SMC_COMM.Connected = False Then
            NotConnectedMessage()
            Exit Sub
        End If

        ' Stop the unit before frmView opens to read the program back.
        SerialPort1.Write("@" & SMC_COMM.Axis & "." & vbCr) ' Send a STOP command to the unit.

        ' Load the form that will view the program from the unit.
        frmView.Show()
    End Sub


End Class
