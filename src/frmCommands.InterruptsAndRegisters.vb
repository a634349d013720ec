' Event handlers for one part of the command-entry form: a timed wait, the end-of-program command,
' input pull-up/pull-down selection, interrupts on inputs 5 to 7, analog input setup and
' comparisons, and loading, stepping and comparing user registers. Almost every option follows one
' pattern: its radio button handler calls DisplayValues(False) first and only then shows its own
' combo boxes or text boxes and writes a hint to lblStatusBar. Handlers on those input controls
' set the radio button back to checked, so typing or picking a value also selects the command.
' Several numeric text boxes share one KeyUp filter that empties the box whenever any character is
' not a digit. Choosing On or Off for one interrupt input clears the choices and hides the jump-to
' fields of the other two.
Partial Public Class frmCommands
    Inherits Form

    ''' <summary>
    ''' Both pending fields on SMC_COMM are set to empty strings before the form closes, so after
    ''' Cancel they hold nothing rather than a half-built command or comment.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        'Clear anything entered
        SMC_COMM.CommandToAdd = ""
        SMC_COMM.CommentToAdd = ""
        Me.Close()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both check and uncheck; the sender.Checked test limits the work to
    ''' the moment Wait becomes selected. DisplayValues(False) runs before txtWait is made visible,
    ''' so this handler's visibility setting is the final one.
    ''' </summary>
    Private Sub optWait_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optWait.CheckedChanged

        'Display Wait values
        If sender.Checked Then
            Call DisplayValues(False)
            ' Per the hint, each unit is one millisecond: a value of 1000 waits one second, and
            ' the ceiling of 65535 waits 65.535 seconds.
            lblStatusBar.Text = "Wait for a period of time. (0.001s/increment) (1 to 65535)"
            txtWait.Visible = True 'Display the text box for values
            txtWait.Focus()
            ' Len returns 0 for an empty box, which converts to False, so a selection is only made
            ' when there is text. Selecting all of it lets the next keystroke replace the old
            ' value instead of appending to it.
            If Len(txtWait.Text) Then
                txtWait.SelectionStart = 0
                txtWait.SelectionLength = Len(txtWait.Text) 'Highlight current text in the textbox
            End If
        End If
    End Sub

    Private Sub txtWait_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWait.Click
        ' The assignment raises optWait.CheckedChanged only if Wait was not already selected, so a
        ' second click on the box does not re-highlight its text.
        optWait.Checked = True
    End Sub

    ''' <summary>
    ''' Runs after each key is released, when that key's effect is already in Text. Each character
    ''' is compared against the ten digits; Str of a non-negative number carries a leading space, so
    ''' Str(7) is " 7" and Right(..., 1) yields the bare "7". One bad character empties the whole
    ''' box rather than removing only that character: "12a" passes "1" and "2" and is cleared at
    ''' "a", and "-5" is cleared at the minus sign. An empty box skips the loop.
    ''' </summary>
    Private Sub txtWait_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtWait.KeyUp

        ' Ensures that only numeric data that has been entered gets put into txtWait.
        Dim i As Integer     ' Loop counter.
        Dim bGoodChar As Boolean
        Dim iCtr As Integer
        ' The loop bound is evaluated once at the start. After the box is cleared, Mid past the
        ' end returns an empty string, which matches no digit, so the remaining passes only set
        ' Text to empty again.
        For i = 1 To Len(txtWait.Text)
            bGoodChar = False
            For iCtr = 0 To 9
                If Mid(txtWait.Text, i, 1) = Strings.Right(Str(iCtr), 1) Then
                    bGoodChar = True   ' Found a match; therefore, exit the loop.
                    Exit For
                End If
            Next iCtr
            ' Setting Text from here also raises txtWait's TextChanged event.
            If Not bGoodChar Then txtWait.Text = ""
        Next i
    End Sub

    ''' <summary>
    ''' Wired to Click rather than CheckedChanged, so it runs when the user clicks the option; the
    ''' Checked test still guards the display change.
    ''' </summary>
    Private Sub optQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optQuit.Click

        'Show end of program text here
        If sender.Checked Then
            Call DisplayValues(False)
            lblStatusBar.Text = "This is the end of the program."
        End If

    End Sub

    ''' <summary>
    ''' This command shows a single control: the combo box that picks which inputs are active high
    ''' or active low.
    ''' </summary>
    Private Sub rbInPullUpDown_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbInPullUpDown.CheckedChanged
        If sender.Checked Then
            Call DisplayValues(False)
            cbPullUpDown.Visible = True 'Display combo box with which inputs
            lblStatusBar.Text = "Select Inputs to be Active High or Active Low"
        End If
    End Sub

    ''' <summary>
    ''' It selects input 5 and marks On so the jump-to box can be shown.
    ''' </summary>
    Private Sub tbIn5IntJumpTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbIn5IntJumpTo.Click
        rbActivateIn5Int.Checked = True   'Check radio option
        cbIn5IntOn.CheckState = CheckState.Checked    'Check checkbox option
        tbIn5IntJumpTo.Visible = True
    End Sub

    ''' <summary>
    ''' Input 6 version of the jump-to click. Setting Checked and CheckState from code raises no
    ''' Click event, so the Click handlers for rbActivateIn6Int and cbIn6IntOn, which would reset
    ''' the boxes, do not run here.
    ''' </summary>
    Private Sub tbIn6IntJumpTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbIn6IntJumpTo.Click
        rbActivateIn6Int.Checked = True   'Check radio option
        cbIn6IntOn.CheckState = CheckState.Checked    'Check checkbox option
        tbIn6IntJumpTo.Visible = True
    End Sub

    ''' <summary>
    ''' Input 7 version of the jump-to click, with the same effect on its own radio button and On
    ''' box.
    ''' </summary>
    Private Sub tbIn7IntJumpTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbIn7IntJumpTo.Click
        rbActivateIn7Int.Checked = True   'Check radio option
        cbIn7IntOn.CheckState = CheckState.Checked    'Check checkbox option
        tbIn7IntJumpTo.Visible = True
    End Sub


    ''' <summary>
    ''' The Off and On boxes of one input act as a pair. Checking Off clears On and hides input 5's
    ''' jump-to box and label, since an interrupt that is switched off needs no target. Inputs 6 and
    ''' 7 are reset at the same time, with both boxes cleared and their jump-to fields hidden, so a
    ''' choice on input 5 discards any choice made on 6 or 7.
    ''' </summary>
    Private Sub cbIn5IntOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbIn5IntOff.Click
        If sender.Checked Then
            rbActivateIn5Int.Checked = True   'Check radio option
            tbIn5IntJumpTo.Visible = False
            ' Changing CheckState from code raises no Click, so the handlers for the boxes being
            ' cleared do not re-enter one another.
            cbIn5IntOn.CheckState = CheckState.Unchecked  'Uncheck other checkbox option
            lblIn5IntJumpTo.Visible = False
            tbIn6IntJumpTo.Visible = False   'Disable other radiobutton options
            lblIn6IntJumpTo.Visible = False
            cbIn6IntOff.CheckState = CheckState.Unchecked
            cbIn6IntOn.CheckState = CheckState.Unchecked
            tbIn7IntJumpTo.Visible = False   'Disable other radiobutton options
            lblIn7IntJumpTo.Visible = False
            cbIn7IntOff.CheckState = CheckState.Unchecked
            cbIn7IntOn.CheckState = CheckState.Unchecked
        Else 'Option to turn it off or on
            ' Unchecking Off only hides the jump-to fields and leaves On as it is, so both boxes
            ' of the pair can end up unchecked.
            tbIn5IntJumpTo.Visible = False
            lblIn5IntJumpTo.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Checking On shows the jump-to box and label and empties the box, so a target must be entered
    ''' afresh each time On is chosen. Off is cleared, and inputs 6 and 7 are reset as in the Off
    ''' handler.
    ''' </summary>
    Private Sub cbIn5IntOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbIn5IntOn.Click
        If sender.Checked Then
            rbActivateIn5Int.Checked = True   'Check radio option
            tbIn5IntJumpTo.Visible = True
            cbIn5IntOff.CheckState = CheckState.Unchecked  'Uncheck other checkbox option
            lblIn5IntJumpTo.Visible = True
            tbIn5IntJumpTo.Text = ""
            tbIn6IntJumpTo.Visible = False  'Disable other radiobutton options
            lblIn6IntJumpTo.Visible = False
            cbIn6IntOff.CheckState = CheckState.Unchecked
            cbIn6IntOn.CheckState = CheckState.Unchecked
            tbIn7IntJumpTo.Visible = False  'Disable other radiobutton options
            lblIn7IntJumpTo.Visible = False
            cbIn7IntOff.CheckState = CheckState.Unchecked
            cbIn7IntOn.CheckState = CheckState.Unchecked
        Else  'Option to turn it off or on
            ' Unchecking On hides the jump-to fields; a target already typed stays in the hidden
            ' box until On is checked again, which empties it.
            lblIn5IntJumpTo.Visible = False
            tbIn5IntJumpTo.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Input 6 version of the Off handler: clears its own On box and hides its jump-to fields, then
    ''' resets inputs 5 and 7.
    ''' </summary>
    Private Sub cbIn6IntOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbIn6IntOff.Click
        If sender.Checked Then
            rbActivateIn6Int.Checked = True   'Check radio option
            tbIn6IntJumpTo.Visible = False
            cbIn6IntOn.CheckState = CheckState.Unchecked  '  Uncheck other radiobutton options
            lblIn6IntJumpTo.Visible = False
            tbIn5IntJumpTo.Visible = False
            lblIn5IntJumpTo.Visible = False
            cbIn5IntOff.CheckState = CheckState.Unchecked
            cbIn5IntOn.CheckState = CheckState.Unchecked
            tbIn7IntJumpTo.Visible = False
            lblIn7IntJumpTo.Visible = False
            cbIn7IntOff.CheckState = CheckState.Unchecked
            cbIn7IntOn.CheckState = CheckState.Unchecked
        Else  'Option to turn it off or on
            lblIn6IntJumpTo.Visible = False
            tbIn6IntJumpTo.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Input 6 version of the On handler. It resets input 7 before input 5; the order has no effect
    ''' because the two sets of controls are independent.
    ''' </summary>
    Private Sub cbIn6IntOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbIn6IntOn.Click
        If sender.Checked Then
            rbActivateIn6Int.Checked = True   'Check radio option
            tbIn6IntJumpTo.Visible = True
            cbIn6IntOff.CheckState = CheckState.Unchecked  '  Uncheck other radiobutton options
            lblIn6IntJumpTo.Visible = True
            tbIn6IntJumpTo.Text = ""
            tbIn7IntJumpTo.Visible = False
            lblIn7IntJumpTo.Visible = False
            cbIn7IntOff.CheckState = CheckState.Unchecked
            cbIn7IntOn.CheckState = CheckState.Unchecked
            tbIn5IntJumpTo.Visible = False
            lblIn5IntJumpTo.Visible = False
            cbIn5IntOff.CheckState = CheckState.Unchecked
            cbIn5IntOn.CheckState = CheckState.Unchecked
        Else  'Option to turn it off or on
            lblIn6IntJumpTo.Visible = False
            tbIn6IntJumpTo.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Input 7 version of the Off handler, resetting inputs 6 and 5.
    ''' </summary>
    Private Sub cbIn7IntOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbIn7IntOff.Click
        If sender.Checked Then
            rbActivateIn7Int.Checked = True   'Check radio option
            tbIn7IntJumpTo.Visible = False
            cbIn7IntOn.CheckState = CheckState.Unchecked  'Uncheck other checkbox option
            lblIn7IntJumpTo.Visible = False
            tbIn6IntJumpTo.Visible = False
            lblIn6IntJumpTo.Visible = False
            cbIn6IntOff.CheckState = CheckState.Unchecked
            cbIn6IntOn.CheckState = CheckState.Unchecked
            tbIn5IntJumpTo.Visible = False
            lblIn5IntJumpTo.Visible = False
            cbIn5IntOff.CheckState = CheckState.Unchecked
            cbIn5IntOn.CheckState = CheckState.Unchecked
        Else  'Option to turn it off or on
            lblIn7IntJumpTo.Visible = False
            tbIn7IntJumpTo.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Input 7 version of the On handler: shows and empties its jump-to box, then resets inputs 6
    ''' and 5.
    ''' </summary>
    Private Sub cbIn7IntOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbIn7IntOn.Click
        If sender.Checked Then
            rbActivateIn7Int.Checked = True   'Check radio option
            tbIn7IntJumpTo.Visible = True
            cbIn7IntOff.CheckState = CheckState.Unchecked  'Uncheck other checkbox option
            lblIn7IntJumpTo.Visible = True
            tbIn7IntJumpTo.Text = ""
            tbIn6IntJumpTo.Visible = False
            lblIn6IntJumpTo.Visible = False
            cbIn6IntOff.CheckState = CheckState.Unchecked
            cbIn6IntOn.CheckState = CheckState.Unchecked
            tbIn5IntJumpTo.Visible = False
            lblIn5IntJumpTo.Visible = False
            cbIn5IntOff.CheckState = CheckState.Unchecked
            cbIn5IntOn.CheckState = CheckState.Unchecked
        Else  'Option to turn it off or on
            lblIn7IntJumpTo.Visible = False
            tbIn7IntJumpTo.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Selecting the input 5 interrupt command shows its Off and On boxes with both unchecked, so
    ''' the user must pick one. The jump-to fields are shown only once On is checked.
    ''' </summary>
    Private Sub rbActivateIn5Int_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbActivateIn5Int.Click
        If sender.Checked Then
            Call DisplayValues(False)
            lblIn5IntOff.Visible = True
            lblIn5IntOn.Visible = True
            cbIn5IntOff.Visible = True
            cbIn5IntOff.CheckState = CheckState.Unchecked
            cbIn5IntOn.Visible = True
            cbIn5IntOn.CheckState = CheckState.Unchecked
            lblStatusBar.Text = "Activate or Deactivate Input 5 Interrupt "
        End If

    End Sub

    ''' <summary>
    ''' Same as the input 5 handler, for input 6.
    ''' </summary>
    Private Sub rbActivateIn6Int_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbActivateIn6Int.Click
        If sender.Checked Then
            Call DisplayValues(False)
            lblIn6IntOff.Visible = True
            lblIn6IntOn.Visible = True
            cbIn6IntOff.Visible = True
            cbIn6IntOn.Visible = True
            cbIn6IntOff.CheckState = CheckState.Unchecked
            cbIn6IntOn.CheckState = CheckState.Unchecked
            lblStatusBar.Text = "Activate or Deactivate Input 6 Interrupt "
        End If

    End Sub

    ''' <summary>
    ''' Same as the input 5 handler, for input 7.
    ''' </summary>
    Private Sub rbActivateIn7Int_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbActivateIn7Int.Click
        If sender.Checked Then
            Call DisplayValues(False)
            lblIn7IntOff.Visible = True
            lblIn7IntOn.Visible = True
            cbIn7IntOff.Visible = True
            cbIn7IntOn.Visible = True
            cbIn7IntOff.CheckState = CheckState.Unchecked
            cbIn7IntOn.CheckState = CheckState.Unchecked
            lblStatusBar.Text = "Activate or Deactivate Input 7 Interrupt "
        End If

    End Sub


    ''' <summary>
    ''' Picking an entry selects the pull-up/down command. If the radio button was not yet checked,
    ''' the assignment raises rbInPullUpDown_CheckedChanged, which calls DisplayValues(False) again
    ''' and sets the status text. The Visible line after it keeps the combo box shown either way.
    ''' </summary>
    Private Sub cbPullUpDown_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPullUpDown.SelectedIndexChanged
        'Brings which input option to display
        Call DisplayValues(False)
        rbInPullUpDown.Checked = True
        cbPullUpDown.Visible = True
    End Sub


    Private Sub rbNumAngIn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNumAngIn.CheckedChanged
        If sender.Checked Then
            Call DisplayValues(False)
            cbNumAngIn.Visible = True 'Display combo box with options
            lblStatusBar.Text = "Select Number of Analog Inputs to Enable"
        End If
    End Sub

    ''' <summary>
    ''' Unlike most combo handlers here, this one calls no DisplayValues. The display work happens
    ''' only through rbNumAngIn_CheckedChanged, and that fires only when rbNumAngIn was not already
    ''' checked.
    ''' </summary>
    Private Sub cbNumAngIn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbNumAngIn.SelectedIndexChanged
        'Selected radio buttons option
        rbNumAngIn.Checked = True

    End Sub

    ''' <summary>
    ''' Shows both the combo box that picks the analog input and the box for the value it is
    ''' compared with.
    ''' </summary>
    Private Sub rbAngGreater_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAngGreater.CheckedChanged
        If sender.Checked Then
            Call DisplayValues(False)
            cbInputAngGreater.Visible = True 'Display combo box with options
            tbAngGreaterValue.Visible = True
            lblStatusBar.Text = "If Value entered is Greater than Analog input value execute next"
        End If
    End Sub

    ''' <summary>
    ''' Only reselects the command; the controls are re-shown by rbAngGreater_CheckedChanged when
    ''' that event fires.
    ''' </summary>
    Private Sub cbInputAngGreater_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbInputAngGreater.SelectedIndexChanged
        'Selected radio buttons option
        rbAngGreater.Checked = True
    End Sub

    ''' <summary>
    ''' Runs on every change to the text, including each keystroke. The option is reselected and
    ''' both of its controls re-shown as the user types, and Focus keeps the caret in the value box
    ''' after DisplayValues(False) runs.
    ''' </summary>
    Private Sub tbAngGreaterValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAngGreaterValue.TextChanged
        Call DisplayValues(False)
        rbAngGreater.Checked = True 'Selected radio buttons option
        cbInputAngGreater.Visible = True
        tbAngGreaterValue.Visible = True
        tbAngGreaterValue.Focus()
    End Sub

    ''' <summary>
    ''' Less-than counterpart of the Greater option, with its own combo box and value box.
    ''' </summary>
    Private Sub rbAngLess_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAngLess.CheckedChanged
        If sender.Checked Then
            Call DisplayValues(False)
            cbInputAngLess.Visible = True 'Display combo box with options
            tbAngLessValue.Visible = True
            lblStatusBar.Text = "If Value entered is Less than Analog input value execute next"
        End If
    End Sub

    ''' <summary>
    ''' Unlike the Greater version, this handler calls DisplayValues(False) and re-shows both
    ''' controls itself, so they are visible even when rbAngLess was already checked and its
    ''' CheckedChanged does not fire.
    ''' </summary>
    Private Sub cbInputAngLess_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbInputAngLess.SelectedIndexChanged
        Call DisplayValues(False)
        'Selected radio buttons option
        rbAngLess.Checked = True 'Display combo box with options
        cbInputAngLess.Visible = True
        tbAngLessValue.Visible = True
    End Sub

    ''' <summary>
    ''' Same per-keystroke reselect and refocus as the Greater value box.
    ''' </summary>
    Private Sub tbAngLessValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAngLessValue.TextChanged
        Call DisplayValues(False)
        'Selected radio buttons option
        rbAngLess.Checked = True 'Display combo box with options
        cbInputAngLess.Visible = True
        tbAngLessValue.Visible = True
        tbAngLessValue.Focus()
    End Sub

    ''' <summary>
    ''' Equal-to counterpart of the Greater and Less options.
    ''' </summary>
    Private Sub rbAngEqual_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAngEqual.CheckedChanged
        If sender.Checked Then
            Call DisplayValues(False)
            cbInputAngEqual.Visible = True 'Display combo box with options
            tbAngEqualValue.Visible = True
            lblStatusBar.Text = "If Value entered is Equal to the Analog input value execute next"
        End If
    End Sub

    ''' <summary>
    ''' Re-shows both controls itself, as the Less version does.
    ''' </summary>
    Private Sub cbInputAngEqual_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbInputAngEqual.SelectedIndexChanged
        Call DisplayValues(False)
        'Selected radio buttons option
        rbAngEqual.Checked = True 'Display combo box with options
        cbInputAngEqual.Visible = True
        tbAngEqualValue.Visible = True
    End Sub

    ''' <summary>
    ''' Same per-keystroke reselect and refocus as the other analog value boxes.
    ''' </summary>
    Private Sub tbAngEqualValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAngEqualValue.TextChanged
        Call DisplayValues(False)
        'Selected radio buttons option
        rbAngEqual.Checked = True 'Display combo box with options
        cbInputAngEqual.Visible = True
        tbAngEqualValue.Visible = True
        tbAngEqualValue.Focus()
    End Sub

    ''' <summary>
    ''' No sender.Checked test here, so this handler also runs when rbLoadUR1 is cleared by choosing
    ''' another option. Focus moves the caret into tbLoadUR1, ready for a value.
    ''' </summary>
    Private Sub rbLoadUR1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLoadUR1.CheckedChanged
        Call DisplayValues(False)
        tbLoadUR1.Visible = True
        tbLoadUR1.Focus()
        lblStatusBar.Text = "Load User Register 1"
    End Sub

    ''' <summary>
    ''' Register 1 reselects its option on click, whereas registers 2 to 4 reselect on TextChanged.
    ''' </summary>
    Private Sub tbLoadUR1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLoadUR1.Click
        Call DisplayValues(False)
        tbLoadUR1.Visible = True  'Bring combo item option to focus
        rbLoadUR1.Checked = True
        tbLoadUR1.Focus()
    End Sub

    ''' <summary>
    ''' Same digit filter as txtWait: any non-digit, such as a minus sign or a decimal point,
    ''' empties the whole box.
    ''' </summary>
    Private Sub tbLoadUR1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbLoadUR1.KeyUp
        ' Ensures that only numeric data that has been entered gets put into tbLoadUR1.
        Dim i As Integer     ' Loop counter.
        Dim bGoodChar As Boolean
        Dim iCtr As Integer
        For i = 1 To Len(tbLoadUR1.Text)
            bGoodChar = False
            For iCtr = 0 To 9
                If Mid(tbLoadUR1.Text, i, 1) = Strings.Right(Str(iCtr), 1) Then
                    bGoodChar = True   ' Found a match; therefore, exit the loop.
                    Exit For
                End If
            Next iCtr
            If Not bGoodChar Then tbLoadUR1.Text = ""
        Next i
    End Sub
    ''' <summary>
    ''' Like the register 1 handler, this one has no sender.Checked test, but it does not move focus
    ''' into the box.
    ''' </summary>
    Private Sub rbLoadUR2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLoadUR2.CheckedChanged
        Call DisplayValues(False)
        tbLoadUR2.Visible = True 'Display combo box with options
        lblStatusBar.Text = "Load User Register 2"
    End Sub

    ''' <summary>
    ''' Same digit filter. Clearing Text here raises TextChanged, so tbLoadUR2_TextChanged runs as
    ''' part of the clearing.
    ''' </summary>
    Private Sub tbLoadUR2_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbLoadUR2.KeyUp
        ' Ensures that only numeric data that has been entered gets put into tbLoadUR2.
        Dim i As Integer     ' Loop counter.
        Dim bGoodChar As Boolean
        Dim iCtr As Integer
        For i = 1 To Len(tbLoadUR2.Text)
            bGoodChar = False
            For iCtr = 0 To 9
                If Mid(tbLoadUR2.Text, i, 1) = Strings.Right(Str(iCtr), 1) Then
                    bGoodChar = True   ' Found a match; therefore, exit the loop.
                    Exit For
                End If
            Next iCtr
            If Not bGoodChar Then tbLoadUR2.Text = ""
        Next i
    End Sub

    ''' <summary>
    ''' Fires for every text change, whether typed or set from code such as the KeyUp filter's
    ''' clearing. Each time it reselects Load User Register 2 and returns focus to the box.
    ''' </summary>
    Private Sub tbLoadUR2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLoadUR2.TextChanged
        Call DisplayValues(False)
        tbLoadUR2.Visible = True   'Bring combo item option to focus
        rbLoadUR2.Checked = True
        tbLoadUR2.Focus()
    End Sub

    ''' <summary>
    ''' Register 3 counterpart of the register 2 option handler.
    ''' </summary>
    Private Sub rbLoadUR3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLoadUR3.CheckedChanged
        Call DisplayValues(False)
        tbLoadUR3.Visible = True  'Displayy combo box
        lblStatusBar.Text = "Load User Register 3"
    End Sub

    ''' <summary>
    ''' Same digit filter; a clear here raises tbLoadUR3_TextChanged.
    ''' </summary>
    Private Sub tbLoadUR3_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbLoadUR3.KeyUp
        ' Ensures that only numeric data that has been entered gets put into tbLoadUR3.
        Dim i As Integer     ' Loop counter.
        Dim bGoodChar As Boolean
        Dim iCtr As Integer
        For i = 1 To Len(tbLoadUR3.Text)
            bGoodChar = False
            For iCtr = 0 To 9
                If Mid(tbLoadUR3.Text, i, 1) = Strings.Right(Str(iCtr), 1) Then
                    bGoodChar = True   ' Found a match; therefore, exit the loop.
                    Exit For
                End If
            Next iCtr
            If Not bGoodChar Then tbLoadUR3.Text = ""
        Next i
    End Sub
    ''' <summary>
    ''' Same per-change reselect and refocus as register 2.
    ''' </summary>
    Private Sub tbLoadUR3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLoadUR3.TextChanged
        Call DisplayValues(False)
        tbLoadUR3.Visible = True  'Bring combo item option to focus
        rbLoadUR3.Checked = True
        tbLoadUR3.Focus()
    End Sub

    ''' <summary>
    ''' Register 4 counterpart of the register 2 option handler.
    ''' </summary>
    Private Sub rbLoadUR4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLoadUR4.CheckedChanged
        Call DisplayValues(False)
        tbLoadUR4.Visible = True  'Bring combo box options
        lblStatusBar.Text = "Load User Register 4"
    End Sub

    ''' <summary>
    ''' Same digit filter; a clear here raises tbLoadUR4_TextChanged.
    ''' </summary>
    Private Sub tbLoadUR4_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbLoadUR4.KeyUp
        ' Ensures that only numeric data that has been entered gets put into tbLoadUR4.
        Dim i As Integer     ' Loop counter.
        Dim bGoodChar As Boolean
        Dim iCtr As Integer
        For i = 1 To Len(tbLoadUR4.Text)
            bGoodChar = False
            For iCtr = 0 To 9
                If Mid(tbLoadUR4.Text, i, 1) = Strings.Right(Str(iCtr), 1) Then
                    bGoodChar = True   ' Found a match; therefore, exit the loop.
                    Exit For
                End If
            Next iCtr
            If Not bGoodChar Then tbLoadUR4.Text = ""
        Next i
    End Sub

    ''' <summary>
    ''' Same per-change reselect and refocus as registers 2 and 3.
    ''' </summary>
    Private Sub tbLoadUR4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLoadUR4.TextChanged
        Call DisplayValues(False)
        tbLoadUR4.Visible = True  'Bring combo item option to focus
        rbLoadUR4.Checked = True
        tbLoadUR4.Focus()
    End Sub

    ''' <summary>
    ''' Increment needs only a choice of register from cbIncUR, so no value box is shown. There is
    ''' no sender.Checked test, so this also runs on uncheck.
    ''' </summary>
    Private Sub rbIncUR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbIncUR.CheckedChanged
        Call DisplayValues(False)
        cbIncUR.Visible = True
        lblStatusBar.Text = "Increment User Register"
    End Sub

    ''' <summary>
    ''' Calls DisplayValues(False) and re-shows cbIncUR itself, so the combo box stays visible
    ''' whether or not checking rbIncUR raises its CheckedChanged.
    ''' </summary>
    Private Sub cbIncUR_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbIncUR.SelectedIndexChanged
        'Display options
        Call DisplayValues(False)
        cbIncUR.Visible = True
        rbIncUR.Checked = True
    End Sub

    ''' <summary>
    ''' Decrement counterpart of the increment option: one combo box, no value box.
    ''' </summary>
    Private Sub rbDecUR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDecUR.CheckedChanged
        Call DisplayValues(False)
        cbDecUR.Visible = True
        lblStatusBar.Text = "Decrement User Register"
    End Sub

    ''' <summary>
    ''' Same pattern as cbIncUR: refresh, re-show the combo box, reselect the option.
    ''' </summary>
    Private Sub cbDecUR_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDecUR.SelectedIndexChanged
        'Display options
        Call DisplayValues(False)
        cbDecUR.Visible = True
        rbDecUR.Checked = True
    End Sub

    ''' <summary>
    ''' Per the status hint, with 10 typed, a register holding 11 runs the next line, while one
    ''' holding 10 or less skips it.
    ''' </summary>
    Private Sub rbURGreater_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbURGreater.CheckedChanged
        Call DisplayValues(False)
        cbURGreater.Visible = True 'Display combo box with options
        tbURGreater.Visible = True
        lblStatusBar.Text = "If User Register is greater than entered value execute next line else skip it"
    End Sub

    ''' <summary>
    ''' Clicking the value box re-shows both controls and reselects the option, then returns focus
    ''' to the box.
    ''' </summary>
    Private Sub tbURGreater_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbURGreater.Click
        Call DisplayValues(False)
        'Selected radio buttons option
        cbURGreater.Visible = True
        rbURGreater.Checked = True
        tbURGreater.Visible = True
        tbURGreater.Focus()
    End Sub

    ''' <summary>
    ''' Same digit filter, so only non-negative whole numbers survive as comparison values.
    ''' </summary>
    Private Sub tbURGreater_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbURGreater.KeyUp
        ' Ensures that only numeric data that has been entered gets put into tbURGreater.
        Dim i As Integer     ' Loop counter.
        Dim bGoodChar As Boolean
        Dim iCtr As Integer
        For i = 1 To Len(tbURGreater.Text)
            bGoodChar = False
            For iCtr = 0 To 9
                If Mid(tbURGreater.Text, i, 1) = Strings.Right(Str(iCtr), 1) Then
                    bGoodChar = True   ' Found a match; therefore, exit the loop.
                    Exit For
                End If
            Next iCtr
            If Not bGoodChar Then tbURGreater.Text = ""
        Next i
    End Sub
    ''' <summary>
    ''' Per the status hint, with 10 typed, a register holding 9 runs the next line and one holding
    ''' 10 skips it.
    ''' </summary>
    Private Sub rbURLess_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbURLess.CheckedChanged
        Call DisplayValues(False)
        cbURLess.Visible = True 'Display combo box with options
        tbURLess.Visible = True
        lblStatusBar.Text = "If User Register is less than entered value execute next line else skip it"
    End Sub

    ''' <summary>
    ''' Reselects the option and re-shows both controls after DisplayValues(False).
    ''' </summary>
    Private Sub cbURLess_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbURLess.SelectedIndexChanged
        'Selected radio buttons option
        Call DisplayValues(False)
        cbURLess.Visible = True
        tbURLess.Visible = True
        rbURLess.Checked = True
    End Sub

    ''' <summary>
    ''' Same click behaviour as tbURGreater.
    ''' </summary>
    Private Sub tbURLess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbURLess.Click
        Call DisplayValues(False)
        'Selected radio buttons option
        tbURLess.Visible = True
        cbURLess.Visible = True
        rbURLess.Checked = True
        tbURLess.Focus()
    End Sub

    ''' <summary>
    ''' Same digit filter as the other numeric boxes.
    ''' </summary>
    Private Sub tbURLess_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbURLess.KeyUp
        ' Ensures that only numeric data that has been entered gets put into tbURLess.
        Dim i As Integer     ' Loop counter.
        Dim bGoodChar As Boolean
        Dim iCtr As Integer
        For i = 1 To Len(tbURLess.Text)
            bGoodChar = False
            For iCtr = 0 To 9
                If Mid(tbURLess.Text, i, 1) = Strings.Right(Str(iCtr), 1) Then
                    bGoodChar = True   ' Found a match; therefore, exit the loop.
                    Exit For
                End If
            Next iCtr
            If Not bGoodChar Then tbURLess.Text = ""
        Next i
    End Sub
    ''' <summary>
    ''' Per the status hint, the next line runs only when the register matches the typed value
    ''' exactly.
    ''' </summary>
    Private Sub rbUREqual_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbUREqual.CheckedChanged
        Call DisplayValues(False)
        cbUREqual.Visible = True 'Display combo box with options
        tbUREqual.Visible = True
        lblStatusBar.Text = "If User Register is equal to entered value execute next line else skip it"
    End Sub

    ''' <summary>
    ''' Reselects the option and re-shows both controls after DisplayValues(False).
    ''' </summary>
    Private Sub cbUREqual_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbUREqual.SelectedIndexChanged
        'Selected radio buttons option
        Call DisplayValues(False)
        cbUREqual.Visible = True
        tbUREqual.Visible = True
        rbUREqual.Checked = True
    End Sub

    ''' <summary>
    ''' Same click behaviour as the other comparison value boxes.
    ''' </summary>
    Private Sub tbUREqual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbUREqual.Click
        Call DisplayValues(False)
        'Selected radio buttons option
        tbUREqual.Visible = True
        cbUREqual.Visible = True
        rbUREqual.Checked = True
        tbUREqual.Focus()
    End Sub

    ''' <summary>
    ''' Same digit filter as the other numeric boxes; any non-digit empties tbUREqual.
    ''' </summary>
    Private Sub tbUREqual_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbUREqual.KeyUp
        ' Ensures that only numeric data that has been entered gets put into tbUREqual.
        Dim i As Integer     ' Loop counter.
        Dim bGoodChar As Boolean
        Dim iCtr As Integer
        For i = 1 To Len(tbUREqual.Text)
            bGoodChar = False
            For iCtr = 0 To 9
                If Mid(tbUREqual.Text, i, 1) = Strings.Right(Str(iCtr), 1) Then
                    bGoodChar = True   ' Found a match; therefore, exit the loop.
                    Exit For
                End If
            Next iCtr
            If Not bGoodChar Then tbUREqual.Text = ""
        Next i
    End Sub

End Class
