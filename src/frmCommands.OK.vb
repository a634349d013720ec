' Turns the user's choices on a three-tab command dialog into one short command string and an
' optional comment, both stored on the shared SMC_COMM members rather than returned. The OK
' handler picks the branch by the selected tab and then by the checked radio button. Each branch
' checks its own inputs, builds a text token from a fixed prefix plus the entered values, and
' closes the form. When a check fails, it shows an exclamation box and leaves the dialog open for
' correction. The form itself keeps no state between clicks; every value is read fresh from the
' controls.
Partial Public Class frmCommands
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the active tab is looked at, so options checked on the other tabs are ignored. Success
    ''' is marked by setting SMC_COMM.CommandToAdd and then calling Me.Close(). Each Exit Sub leaves
    ''' the form open with whatever is in the controls.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' Indexes 0, 1 and 2 are handled; any other selected index falls through and the click
        ' does nothing.
        Select Case TabControl1.SelectedIndex

            Case 0
                ' The comment is stored before any option is checked, so it is already written
                ' even when a check below fails and the form stays open.
                SMC_COMM.CommentToAdd = txtComment1.Text
                If optIfThenReg.Checked = True Then
                    ' Each of the eight boxes adds its bit weight only when its text is exactly
                    ' "1"; "0", blank or any other text adds nothing. For example, boxes 1 and 3
                    ' set to "1" give 1 + 4 = 5, so the command is "?5", and all eight give 255.
                    Dim inputIntByte As Int16 = 0
                    If txtInput1.Text = "1" Then inputIntByte += 1
                    If txtInput2.Text = "1" Then inputIntByte += 2
                    If txtInput3.Text = "1" Then inputIntByte += 4
                    If txtInput4.Text = "1" Then inputIntByte += 8
                    If txtInput5.Text = "1" Then inputIntByte += 16
                    If txtInput6.Text = "1" Then inputIntByte += 32
                    If txtInput7.Text = "1" Then inputIntByte += 64
                    If txtInput8.Text = "1" Then inputIntByte += 128
                    SMC_COMM.CommandToAdd = "?" & inputIntByte
                    Me.Close()
                ElseIf optIfThenBit.Checked = True Then
                    ' Val reads the leading number in the text and Int drops the fraction, so
                    ' "3.7" becomes 3, and text with no leading digits becomes 0, which then fails
                    ' the range check.
                    Dim inputNumber As Double = Int(Val(txtInputNumber.Text))
                    If inputNumber < 1 Or inputNumber > 8 Then
                        MsgBox("Input out of range.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    Dim inputValue As Int16 = 0
                    ' Only the exact text "1" gives 1; anything else is sent as 0.
                    If txtInputValue.Text = "1" Then inputValue = 1
                    ' The bit number and its value are joined with nothing between them, so input
                    ' 3 with value 1 gives "&31". Since the number is limited to 1..8, it is
                    ' always one digit.
                    SMC_COMM.CommandToAdd = "&" & inputNumber & inputValue
                    Me.Close()
                ElseIf optOutputRegister.Checked = True Then
                    ' Same bit weighting as the input register, from the eight output boxes;
                    ' outputs 2 and 8 set give 2 + 128 = 130 and the command "OR130".
                    Dim outputIntByte As Int16 = 0
                    If txtOutput1.Text = "1" Then outputIntByte = 1
                    If txtOutput2.Text = "1" Then outputIntByte += 2
                    If txtOutput3.Text = "1" Then outputIntByte += 4
                    If txtOutput4.Text = "1" Then outputIntByte += 8
                    If txtOutput5.Text = "1" Then outputIntByte += 16
                    If txtOutput6.Text = "1" Then outputIntByte += 32
                    If txtOutput7.Text = "1" Then outputIntByte += 64
                    If txtOutput8.Text = "1" Then outputIntByte += 128
                    SMC_COMM.CommandToAdd = "OR" & outputIntByte
                    Me.Close()
                ElseIf optOutputBit.Checked = True Then
                    ' Parsed and limited to 1..8 in the same way as the single-input test above.
                    Dim outputNumber As Double = Int(Val(txtOutputNumber.Text))
                    If outputNumber < 1 Or outputNumber > 8 Then
                        MsgBox("Ouput out of range.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    Dim outputValue As Int16 = 0
                    If txtOutputValue.Text = "1" Then outputValue = 1
                    ' Unlike the input-bit form, an "=" separates output and value, so output 4
                    ' set high gives "O4=1".
                    SMC_COMM.CommandToAdd = "O" & outputNumber & "=" & outputValue
                    Me.Close()
                ElseIf rbInPullUpDown.Checked = True Then
                    ' "Active Low" gives "H1" and "Active High" gives "H0".
                    If cbPullUpDown.SelectedItem = ("Active Low") Then
                        SMC_COMM.CommandToAdd = "H1"
                    ElseIf cbPullUpDown.SelectedItem = ("Active High") Then
                        SMC_COMM.CommandToAdd = "H0"
                    End If
                    Me.Close()
                Else
                    ' Reached when no radio button on the first tab is checked; the form stays
                    ' open.
                    MsgBox("Please select a command.", MsgBoxStyle.Exclamation)
                End If

            Case 1
                ' The second tab has its own comment box, which is stored before its option is
                ' checked, as on the first tab.
                SMC_COMM.CommentToAdd = txtComment2.Text
                If optQuit.Checked = True Then
                    ' "Q" takes no arguments, so it needs no input checks.
                    SMC_COMM.CommandToAdd = "Q"
                    Me.Close()
                ElseIf rbActivateIn5Int.Checked = True Then
                    ' The On box appends the jump label directly after "C5", for example "C5LOOP"
                    ' for the label LOOP. The Off box sends "C5" with no label. The same pattern
                    ' repeats for inputs 6 and 7.
                    If cbIn5IntOn.CheckState = CheckState.Checked Then
                        If Not tbIn5IntJumpTo.Text = "" Then
                            SMC_COMM.CommandToAdd = "C5" & tbIn5IntJumpTo.Text
                        Else
                            MsgBox("Must Insert a Label to Jump to.", MsgBoxStyle.Exclamation)
                        End If
                    ElseIf cbIn5IntOff.CheckState = CheckState.Checked Then
                        SMC_COMM.CommandToAdd = "C5"
                    End If
                    Me.Close()
                ElseIf rbActivateIn6Int.Checked = True Then
                    If cbIn6IntOn.CheckState = CheckState.Checked Then
                        If Not tbIn6IntJumpTo.Text = "" Then
                            SMC_COMM.CommandToAdd = "C6" & tbIn6IntJumpTo.Text
                        Else
                            MsgBox("Must Insert a Label to Jump to.", MsgBoxStyle.Exclamation)
                        End If
                    ElseIf cbIn6IntOff.CheckState = CheckState.Checked Then
                        SMC_COMM.CommandToAdd = "C6"
                    End If
                    Me.Close()
                ElseIf rbActivateIn7Int.Checked = True Then
                    If cbIn7IntOn.CheckState = CheckState.Checked Then
                        If Not tbIn7IntJumpTo.Text = "" Then
                            SMC_COMM.CommandToAdd = "C7" & tbIn7IntJumpTo.Text
                        Else
                            MsgBox("Must Insert a Label to Jump to.", MsgBoxStyle.Exclamation)
                        End If
                    ElseIf cbIn7IntOff.CheckState = CheckState.Checked Then
                        SMC_COMM.CommandToAdd = "C7"
                    End If
                    Me.Close()
                ElseIf optWait.Checked = True Then
                    ' Truncated like the other numeric fields, then limited to 1..65535; "250.9"
                    ' becomes "W250", while 0 or text with no leading digits is refused.
                    Dim waitTime As Double = Int(Val(txtWait.Text))
                    If waitTime < 1 Or waitTime > 65535 Then
                        MsgBox("Wait time out of range.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    SMC_COMM.CommandToAdd = "W" & waitTime
                    Me.Close()
                ElseIf optGoto.Checked = True Then
                    If txtGoto.Text = "" Then
                        MsgBox("No Label Present.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    ' UCase runs on the whole string, so the label is always upper case; typing
                    ' "start" gives "XSTART".
                    SMC_COMM.CommandToAdd = UCase("X" & txtGoto.Text)
                    Me.Close()
                ElseIf optReturn.Checked = True Then
                    ' "=" takes no arguments.
                    SMC_COMM.CommandToAdd = "="
                    Me.Close()
                ElseIf optLabel.Checked = True Then
                    If txtLabel.Text = "" Then
                        MsgBox("No Label Present.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    ' Labels are upper-cased the same way as Goto targets, so the two texts match
                    ' whatever case was typed in either box.
                    SMC_COMM.CommandToAdd = UCase("S" & txtLabel.Text)
                    Me.Close()
                ElseIf optInnerLoop.Checked = True Then
                    ' The repeat count is limited to 1..255 before the label is checked, so a bad
                    ' count is reported first.
                    Dim timesToLoop As Double = Int(Val(txtInnerLoopTimesToLoop.Text))
                    If timesToLoop < 1 Or timesToLoop > 255 Then
                        MsgBox("Number of times to loop out of range.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    If txtInnerLoopLineNumber.Text = "" Then
                        MsgBox("No Label Present.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    ' The label is upper-cased and the count follows an underscore; label "a1"
                    ' looped 10 times gives "<A1_10".
                    SMC_COMM.CommandToAdd = "<" & UCase(txtInnerLoopLineNumber.Text) & "_" & timesToLoop
                    Me.Close()
                ElseIf optOuterLoop.Checked = True Then
                    Dim timesToLoop As Double = Int(Val(txtOuterLoopTimesToLoop.Text))
                    If timesToLoop < 1 Or timesToLoop > 255 Then
                        MsgBox("Number of times to loop out of range.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    If txtOuterLoopLineNumber.Text = "" Then
                        MsgBox("No Label Present.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    ' Built the same way as the inner loop, with ">" as prefix; label "b" and
                    ' count 3 give ">B_3".
                    SMC_COMM.CommandToAdd = ">" & UCase(txtOuterLoopLineNumber.Text) & "_" & timesToLoop
                    Me.Close()
                ElseIf optAsciiSend.Checked = True Then
                    ' The text is appended as typed, with no case change and no check, so an empty
                    ' box gives ")" alone.
                    SMC_COMM.CommandToAdd = ")" & txtAsciiSend.Text
                    Me.Close()
                Else
                    MsgBox("Please select a command.", MsgBoxStyle.Exclamation)
                End If

            Case 2
                ' The third tab sets no comment, so SMC_COMM.CommentToAdd is left as it was.
                If rbNumAngIn.Checked = True Then
                    ' SelectedIndex -1 means nothing is chosen; the Else below also catches any
                    ' item whose text matches none of the five listed strings.
                    If cbNumAngIn.SelectedIndex = -1 Then
                        MsgBox("Pick an Input to Activiate", MsgBoxStyle.Exclamation)
                    ElseIf cbNumAngIn.SelectedItem.Equals("0 Analog / 8 Digital") Then
                        ' The all-digital choice is sent as "D4", while one to four analog inputs
                        ' are sent as ":" and the count, for example ":3".
                        SMC_COMM.CommandToAdd = "D4"
                        Me.Close()
                    ElseIf cbNumAngIn.SelectedItem.Equals("1 Analog / 7 Digital") Then
                        SMC_COMM.CommandToAdd = ":1"
                        Me.Close()
                    ElseIf cbNumAngIn.SelectedItem.Equals("2 Analog / 6 Digital") Then
                        SMC_COMM.CommandToAdd = ":2"
                        Me.Close()
                    ElseIf cbNumAngIn.SelectedItem.Equals("3 Analog / 5 Digital") Then
                        SMC_COMM.CommandToAdd = ":3"
                        Me.Close()
                    ElseIf cbNumAngIn.SelectedItem.Equals("4 Analog / 4 Digital") Then
                        SMC_COMM.CommandToAdd = ":4"
                        Me.Close()
                    Else
                        MsgBox("Pick an Input to Activiate", MsgBoxStyle.Exclamation)
                    End If
                ElseIf rbAngGreater.Checked = True Then
                    ' Both the input and the value are required. An empty value box is refused
                    ' here, before Val is used.
                    If cbInputAngGreater.SelectedIndex = -1 Or tbAngGreaterValue.Text = "" Then
                        MsgBox("Please Insert a Value", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If

                    ' Text longer than four characters is refused even when its number is in
                    ' range, so "4.999" is refused while "4.99" passes. Val takes only the leading
                    ' number, so "2.5V" counts as 2.5.
                    If (Val(tbAngGreaterValue.Text) < 0 Or Val(tbAngGreaterValue.Text) > 5 Or tbAngGreaterValue.Text.Length > 4) Then
                        MsgBox("Value must me between 0.00 and 5.00 " & vbNewLine & "and no more then 4 characters long", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If

                    If cbInputAngGreater.SelectedItem.Equals("Input 1") Then
                        ' The volts are divided by 0.0048828125, which is 5/1024, and the quotient
                        ' is rounded to the nearest Integer. So 2.5 gives 512, 5.00 gives 1024,
                        ' and 1.00 gives 204.8, sent as 205.
                        Dim onedec As Integer = (Val(tbAngGreaterValue.Text) / 0.0048828125)
                        ' The input number and the scaled value are joined by an underscore, for
                        ' example "GA1_512" for input 1 at 2.5.
                        SMC_COMM.CommandToAdd = "GA1_" & onedec
                        Me.Close()
                    ElseIf cbInputAngGreater.SelectedItem.Equals("Input 2") Then
                        Dim twodec As Integer = (Val(tbAngGreaterValue.Text) / 0.0048828125)
                        SMC_COMM.CommandToAdd = "GA2_" & twodec
                        Me.Close()
                    ElseIf cbInputAngGreater.SelectedItem.Equals("Input 3") Then
                        Dim threedec As Integer = (Val(tbAngGreaterValue.Text) / 0.0048828125)
                        SMC_COMM.CommandToAdd = "GA3_" & threedec
                        Me.Close()
                    ElseIf cbInputAngGreater.SelectedItem.Equals("Input 4") Then
                        Dim fourdec As Integer = (Val(tbAngGreaterValue.Text) / 0.0048828125)
                        SMC_COMM.CommandToAdd = "GA4_" & fourdec
                        Me.Close()
                    End If
                ElseIf rbAngEqual.Checked = True Then
                    ' The equal and less-than tests use the same checks and the same 5/1024
                    ' scaling as the greater-than test, and differ only in the "EA" or "LA"
                    ' prefix.
                    If cbInputAngEqual.SelectedIndex = -1 Or tbAngEqualValue.Text = "" Then
                        MsgBox("Please Insert a Value", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If

                    If (Val(tbAngEqualValue.Text) < 0 Or Val(tbAngEqualValue.Text) > 5 Or tbAngEqualValue.Text.Length > 4) Then
                        MsgBox("Value must me between 0.00 and 5.00 " & vbNewLine & "and no more then 4 characters long", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If

                    If cbInputAngEqual.SelectedItem.Equals("Input 1") Then
                        Dim onedec As Integer = (Val(tbAngEqualValue.Text) / 0.0048828125)
                        ' Input 1 at 3.00 gives 3 / 0.0048828125 = 614.4, rounded to 614, so the
                        ' command is "EA1_614".
                        SMC_COMM.CommandToAdd = "EA1_" & onedec
                        Me.Close()
                    ElseIf cbInputAngEqual.SelectedItem.Equals("Input 2") Then
                        Dim twodec As Integer = (Val(tbAngEqualValue.Text) / 0.0048828125)
                        SMC_COMM.CommandToAdd = "EA2_" & twodec
                        Me.Close()
                    ElseIf cbInputAngEqual.SelectedItem.Equals("Input 3") Then
                        Dim threedec As Integer = (Val(tbAngEqualValue.Text) / 0.0048828125)
                        SMC_COMM.CommandToAdd = "EA3_" & threedec
                        Me.Close()
                    ElseIf cbInputAngEqual.SelectedItem.Equals("Input 4") Then
                        Dim fourdec As Integer = (Val(tbAngEqualValue.Text) / 0.0048828125)
                        SMC_COMM.CommandToAdd = "EA4_" & fourdec
                        Me.Close()
                    End If
                ElseIf rbAngLess.Checked = True Then
                    If cbInputAngLess.SelectedIndex = -1 Or tbAngLessValue.Text = "" Then
                        MsgBox("Please Insert a Value", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If

                    If (Val(tbAngLessValue.Text) < 0 Or Val(tbAngLessValue.Text) > 5 Or tbAngLessValue.Text.Length > 4) Then
                        MsgBox("Value must me between 0.00 and 5.00 " & vbNewLine & "and no more then 4 characters long", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If

                    If cbInputAngLess.SelectedItem.Equals("Input 1") Then
                        Dim onedec As Integer = (Val(tbAngLessValue.Text) / 0.0048828125)
                        ' Input 1 at 0.5 gives 102.4, rounded to 102, so the command is "LA1_102".
                        SMC_COMM.CommandToAdd = "LA1_" & onedec
                        Me.Close()
                    ElseIf cbInputAngLess.SelectedItem.Equals("Input 2") Then
                        Dim twodec As Integer = (Val(tbAngLessValue.Text) / 0.0048828125)
                        SMC_COMM.CommandToAdd = "LA2_" & twodec
                        Me.Close()
                    ElseIf cbInputAngLess.SelectedItem.Equals("Input 3") Then
                        Dim threedec As Integer = (Val(tbAngLessValue.Text) / 0.0048828125)
                        SMC_COMM.CommandToAdd = "LA3_" & threedec
                        Me.Close()
                    ElseIf cbInputAngLess.SelectedItem.Equals("Input 4") Then
                        Dim fourdec As Integer = (Val(tbAngLessValue.Text) / 0.0048828125)
                        SMC_COMM.CommandToAdd = "LA4_" & fourdec
                        Me.Close()
                    End If
                ElseIf rbLoadUR1.Checked = True Then
                    ' An empty box is refused here; other text that is not a whole number is out of
                    ' range below.
                    If tbLoadUR1.Text.Length <= 0 Then
                        MsgBox("You must enter a value to load into user register 1", MsgBoxStyle.Exclamation)
                    Else
                        ' Unlike the Val-based fields, only integer text is taken. The command carries
                        ' the text as typed, not the parsed number.
                        Dim UR1Val As Integer
                        ' The range 0..65535 is checked on the parsed number; "500" is accepted
                        ' and sent as "Z1500".
                        If Integer.TryParse(tbLoadUR1.Text, UR1Val) AndAlso UR1Val >= 0 And UR1Val <= 65535 Then
                            SMC_COMM.CommandToAdd = "Z1" & tbLoadUR1.Text
                        Else
                            MsgBox("Value is out of range", MsgBoxStyle.Exclamation)
                        End If
                    End If
                    Me.Close()
                ElseIf rbLoadUR2.Checked = True Then
                    If tbLoadUR2.Text.Length <= 0 Then
                        MsgBox("You must enter a value to load into user register 2", MsgBoxStyle.Exclamation)
                    Else
                        Dim UR2Val As Integer
                        ' Same parse and range check as register 1; typing "42" for register 2
                        ' gives "Z242".
                        If Integer.TryParse(tbLoadUR2.Text, UR2Val) AndAlso UR2Val >= 0 And UR2Val <= 65535 Then
                            SMC_COMM.CommandToAdd = "Z2" & tbLoadUR2.Text
                        Else
                            MsgBox("Value is out of range", MsgBoxStyle.Exclamation)
                        End If
                    End If
                    Me.Close()
                ElseIf rbLoadUR3.Checked = True Then
                    If tbLoadUR3.Text.Length <= 0 Then
                        MsgBox("You must enter a value to load into user register 3", MsgBoxStyle.Exclamation)
                    Else
                        Dim UR3Val As Integer
                        If Integer.TryParse(tbLoadUR3.Text, UR3Val) AndAlso UR3Val >= 0 And UR3Val <= 65535 Then
                            SMC_COMM.CommandToAdd = "Z3" & tbLoadUR3.Text
                        Else
                            MsgBox("Value is out of range", MsgBoxStyle.Exclamation)
                        End If
                    End If
                    Me.Close()
                ElseIf rbLoadUR4.Checked = True Then
                    If tbLoadUR4.Text.Length <= 0 Then
                        MsgBox("You must enter a value to load into user register 4", MsgBoxStyle.Exclamation)
                    Else
                        Dim UR4Val As Integer
                        If Integer.TryParse(tbLoadUR4.Text, UR4Val) AndAlso UR4Val >= 0 And UR4Val <= 65535 Then
                            SMC_COMM.CommandToAdd = "Z4" & tbLoadUR4.Text
                        Else
                            MsgBox("Value is out of range", MsgBoxStyle.Exclamation)
                        End If
                    End If
                    Me.Close()
                ElseIf rbIncUR.Checked = True Then
                    ' The selected item is compared as text with "1" to "4", giving "T1" to "T4".
                    If Not cbIncUR.SelectedIndex = -1 Then
                        If cbIncUR.SelectedItem = "1" Then
                            SMC_COMM.CommandToAdd = "T1"
                        ElseIf cbIncUR.SelectedItem = "2" Then
                            SMC_COMM.CommandToAdd = "T2"
                        ElseIf cbIncUR.SelectedItem = "3" Then
                            SMC_COMM.CommandToAdd = "T3"
                        ElseIf cbIncUR.SelectedItem = "4" Then
                            SMC_COMM.CommandToAdd = "T4"
                        End If
                    Else
                        MsgBox("Please select a user register from the dropdown", MsgBoxStyle.Exclamation)
                    End If
                    Me.Close()
                ElseIf rbDecUR.Checked = True Then
                    ' Built the same way as the increment, with "P" as the prefix.
                    If Not cbDecUR.SelectedIndex = -1 Then
                        If cbDecUR.SelectedItem = "1" Then
                            SMC_COMM.CommandToAdd = "P1"
                        ElseIf cbDecUR.SelectedItem = "2" Then
                            SMC_COMM.CommandToAdd = "P2"
                        ElseIf cbDecUR.SelectedItem = "3" Then
                            SMC_COMM.CommandToAdd = "P3"
                        ElseIf cbDecUR.SelectedItem = "4" Then
                            SMC_COMM.CommandToAdd = "P4"
                        End If
                    Else
                        MsgBox("Please select a user register from the dropdown", MsgBoxStyle.Exclamation)
                    End If
                    Me.Close()
                ElseIf rbURGreater.Checked = True Then
                    ' Both a register choice and a non-empty value are needed before the value is
                    ' parsed.
                    If Not cbURGreater.SelectedIndex = -1 And tbURGreater.Text.Length > 0 Then
                        ' Only integer text is taken. Text with letters, a decimal point or a value
                        ' beyond Int32 is out of range instead of giving 0.
                        Dim URGreaterVal As Integer
                        If Integer.TryParse(tbURGreater.Text, URGreaterVal) AndAlso URGreaterVal >= 0 And URGreaterVal <= 65535 Then
                            ' The + is applied before the & joins, so the selected item is
                            ' converted to a number and 4 is added to it. If the item is "2" and
                            ' the value is 100, the command is "GR6_100". The value is appended as
                            ' typed, not as the parsed number.
                            SMC_COMM.CommandToAdd = "GR" & cbURGreater.SelectedItem + 4 & "_" & tbURGreater.Text
                        Else
                            MsgBox("Value is out of range", MsgBoxStyle.Exclamation)
                        End If
                    Else
                        MsgBox("Please fill out appropriate sections", MsgBoxStyle.Exclamation)
                    End If
                    Me.Close()
                ElseIf rbURLess.Checked = True Then
                    If Not cbURLess.SelectedIndex = -1 And tbURLess.Text.Length > 0 Then
                        Dim URLessVal As Integer
                        If Integer.TryParse(tbURLess.Text, URLessVal) AndAlso URLessVal >= 0 And URLessVal <= 65535 Then
                            ' The selected register is offset by 4 the same way, so item "1" with
                            ' value 7 gives "LR5_7".
                            SMC_COMM.CommandToAdd = "LR" & cbURLess.SelectedItem + 4 & "_" & tbURLess.Text
                        Else
                            MsgBox("Value is out of range", MsgBoxStyle.Exclamation)
                        End If
                    Else
                        MsgBox("Please fill out appropriate sections", MsgBoxStyle.Exclamation)
                    End If
                    Me.Close()
                ElseIf rbUREqual.Checked = True Then
                    If Not cbUREqual.SelectedIndex = -1 And tbUREqual.Text.Length > 0 Then
                        Dim UREqualVal As Integer
                        If Integer.TryParse(tbUREqual.Text, UREqualVal) AndAlso UREqualVal >= 0 And UREqualVal <= 65535 Then
                            ' Same offset and checks as the other register comparisons; item "3"
                            ' with value 0 gives "ER7_0".
                            SMC_COMM.CommandToAdd = "ER" & cbUREqual.SelectedItem + 4 & "_" & tbUREqual.Text
                        Else
                            MsgBox("Value is out of range", MsgBoxStyle.Exclamation)
                        End If
                    Else
                        MsgBox("Please fill out appropriate sections", MsgBoxStyle.Exclamation)
                    End If
                    Me.Close()
                End If

        End Select


    End Sub

End Class
