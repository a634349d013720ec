' Builds one command from the form's option buttons and entry fields. Choosing an option, or
' clicking one of its fields, calls DisplayValues(False), shows only that command's fields,
' focuses the first one and puts a hint in lblStatusBar. KeyUp handlers chain the digit boxes:
' each accepts only a valid entry, blanks anything else and moves focus to the next box. Switching
' tabs clears every option and field, and on Load the Change flag decides whether the form starts
' fresh.
Partial Public Class frmCommands
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets every command option and radio button to State, sets each combo to SelectedIndex -1 (no
    ''' item selected) and empties each value text box; the boxes are emptied whatever State is.
    ''' TabControl1_SelectedIndexChanged calls it with False to reset the form. State is only read,
    ''' never assigned, so passing it ByRef leaves the caller's variable unchanged.
    ''' </summary>
    Public Sub DisplayOptions(ByRef State As Boolean)
        optIfThenReg.Checked = State
        optIfThenBit.Checked = State
        optOutputRegister.Checked = State
        optOutputBit.Checked = State

        ' When a radio button is set True, WinForms unchecks the other radio buttons in the same
        ' container. So with State True, only the last button set in each container stays checked.
        rbInPullUpDown.Checked = State
        cbPullUpDown.SelectedIndex = -1
        ' CheckState is an enum, so the Boolean is negated into a number. True converts to -1, so
        ' -True gives 1 (Checked) and -False gives 0 (Unchecked).
        cbIn5IntOff.CheckState = -State
        cbIn5IntOn.CheckState = -State
        cbIn6IntOff.CheckState = -State
        cbIn6IntOn.CheckState = -State
        cbIn7IntOff.CheckState = -State
        cbIn7IntOn.CheckState = -State
        rbNumAngIn.Checked = State
        rbAngGreater.Checked = State
        rbAngLess.Checked = State
        rbAngEqual.Checked = State
        cbNumAngIn.SelectedIndex = -1
        cbInputAngGreater.SelectedIndex = -1
        cbInputAngLess.SelectedIndex = -1
        cbInputAngEqual.SelectedIndex = -1
        tbAngGreaterValue.Text = ""
        tbAngLessValue.Text = ""
        tbAngEqualValue.Text = ""

        optGoto.Checked = State
        optWait.Checked = State
        optReturn.Checked = State
        optLabel.Checked = State
        optInnerLoop.Checked = State
        optOuterLoop.Checked = State
        optAsciiSend.Checked = State
        optQuit.Checked = State
        rbActivateIn5Int.Checked = State
        rbActivateIn6Int.Checked = State
        rbActivateIn7Int.Checked = State
        rbUREqual.Checked = State
        rbURGreater.Checked = State
        rbURLess.Checked = State
        rbLoadUR1.Checked = State
        rbLoadUR2.Checked = State
        rbLoadUR3.Checked = State
        rbLoadUR4.Checked = State
        ' Each analog, load, increment, decrement and compare row resets its radio button, list
        ' and text box together. Some of these controls were already set above, and setting them
        ' again gives the same final state.
        rbNumAngIn.Checked = State
        cbNumAngIn.SelectedIndex = -1
        rbAngGreater.Checked = State
        cbInputAngGreater.SelectedIndex = -1
        tbAngGreaterValue.Text = ""
        rbAngLess.Checked = State
        cbInputAngLess.SelectedIndex = -1
        tbAngLessValue.Text = ""
        rbAngEqual.Checked = State
        cbInputAngEqual.SelectedIndex = -1
        tbAngEqualValue.Text = ""
        rbLoadUR1.Checked = State
        tbLoadUR1.Text = ""
        rbLoadUR2.Checked = State
        tbLoadUR2.Text = ""
        rbLoadUR3.Checked = State
        tbLoadUR3.Text = ""
        rbLoadUR4.Checked = State
        tbLoadUR4.Text = ""
        rbIncUR.Checked = State
        cbIncUR.SelectedIndex = -1
        rbDecUR.Checked = State
        cbDecUR.SelectedIndex = -1
        rbURGreater.Checked = State
        cbURGreater.SelectedIndex = -1
        tbURGreater.Text = ""
        rbURLess.Checked = State
        cbURLess.SelectedIndex = -1
        tbURLess.Text = ""
        rbUREqual.Checked = State
        cbUREqual.SelectedIndex = -1
        tbUREqual.Text = ""
    End Sub

    ''' <summary>
    ''' Reset only happens when Change is False. When Change is True, the current tab, the status
    ''' text and the shared CommandToAdd value are left as they were.
    ''' </summary>
    Private Sub frmCommands_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Change = False Then
            ' SelectedIndexChanged is raised only if a different tab was selected, so this line
            ' does not always trigger the full reset in TabControl1_SelectedIndexChanged.
            TabControl1.SelectedIndex = 0
            lblStatusBar.Text = "Please choose a command."
            CommandToAdd = ""
        End If
    End Sub

    ''' <summary>
    ''' Any tab switch discards the entries made on the previous tab. DisplayValues(True) runs
    ''' first, then DisplayOptions(False) unchecks and empties every control, and the hint goes back
    ''' to its default.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        DisplayValues(True)
        DisplayOptions(False)
        lblStatusBar.Text = "Please choose a command."
    End Sub

    ''' <summary>
    ''' Runs when the user clicks this option. It prepares the eight register bit boxes for an input
    ''' test.
    ''' </summary>
    Private Sub optIfThenReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optIfThenReg.Click
        ' sender is typed Object, so .Checked is resolved late at run time, which needs Option
        ' Strict Off.
        If sender.Checked Then
            ' The Visible assignments come after DisplayValues(False), so the eight input boxes
            ' are the fields left on view for this command.
            DisplayValues(False)
            txtInput1.Visible = True
            txtInput2.Visible = True
            txtInput3.Visible = True
            txtInput4.Visible = True
            txtInput5.Visible = True
            txtInput6.Visible = True
            txtInput7.Visible = True
            txtInput8.Visible = True
            lblStatusBar.Text = "If inputs match then execute the next address. Use this for multiple inputs."
            ' Focuses bit 1 and selects its single character, so the next keystroke replaces it
            ' instead of appending to it.
            txtInput1.Focus()
            txtInput1.SelectionStart = 0
            txtInput1.SelectionLength = 1
        End If
    End Sub
    ''' <summary>
    ''' Clicking any of the eight bit boxes shows the whole group and checks optIfThenReg, so
    ''' editing can start from a field without first picking the option. Setting Checked in code
    ''' does not raise optIfThenReg_Click, so the status hint is not changed on this path.
    ''' </summary>
    Private Sub txtInput1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput1.Click
        DisplayValues(False)
        txtInput1.Visible = True
        txtInput2.Visible = True
        txtInput3.Visible = True
        txtInput4.Visible = True
        txtInput5.Visible = True
        txtInput6.Visible = True
        txtInput7.Visible = True
        txtInput8.Visible = True
        txtInput1.Focus()
        optIfThenReg.Checked = True
        txtInput1.SelectionStart = 0
        txtInput1.SelectionLength = 1
    End Sub
    ''' <summary>
    ''' Checks bit 1 of 8 after each key release. The box must hold exactly "0" or "1"; then focus
    ''' moves to bit 2 with its character selected. For example, typing 1,0,1,1,0,0,1,0 fills
    ''' txtInput1 through txtInput8 in turn with no Tab presses.
    ''' </summary>
    Private Sub txtInput1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInput1.KeyUp
        ' The test runs on every key release, not only on typed characters. So pressing Shift or
        ' an arrow key in a box that already holds 0 or 1 also moves focus on.
        If txtInput1.Text = "0" Or txtInput1.Text = "1" Then
            txtInput2.Focus()
            txtInput2.SelectionStart = 0
            txtInput2.SelectionLength = 1
        Else
            ' Any other text, such as "2" or a second digit making "10", is erased, and the user
            ' retypes into an empty box. An empty box fails the test too and is simply set empty
            ' again.
            txtInput1.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Same as txtInput1_Click, except that editing starts at bit 2.
    ''' </summary>
    Private Sub txtInput2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput2.Click
        DisplayValues(False)
        txtInput1.Visible = True
        txtInput2.Visible = True
        txtInput3.Visible = True
        txtInput4.Visible = True
        txtInput5.Visible = True
        txtInput6.Visible = True
        txtInput7.Visible = True
        txtInput8.Visible = True
        txtInput2.Focus()
        optIfThenReg.Checked = True
        txtInput2.SelectionStart = 0
        txtInput2.SelectionLength = 1
    End Sub
    ''' <summary>
    ''' Validates bit 2; a valid 0 or 1 sends focus to bit 3 with its character selected.
    ''' </summary>
    Private Sub txtInput2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInput2.KeyUp
        If txtInput2.Text = "0" Or txtInput2.Text = "1" Then
            txtInput3.Focus()
            txtInput3.SelectionStart = 0
            txtInput3.SelectionLength = 1
        Else
            txtInput2.Text = ""
        End If
    End Sub
    Private Sub txtInput3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput3.Click
        DisplayValues(False)
        txtInput1.Visible = True
        txtInput2.Visible = True
        txtInput3.Visible = True
        txtInput4.Visible = True
        txtInput5.Visible = True
        txtInput6.Visible = True
        txtInput7.Visible = True
        txtInput8.Visible = True
        txtInput3.Focus()
        optIfThenReg.Checked = True
        txtInput3.SelectionStart = 0
        txtInput3.SelectionLength = 1
    End Sub
    ''' <summary>
    ''' Validates bit 3; a valid entry moves focus to bit 4, otherwise the box is cleared.
    ''' </summary>
    Private Sub txtInput3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInput3.KeyUp
        If txtInput3.Text = "0" Or txtInput3.Text = "1" Then
            txtInput4.Focus()
            txtInput4.SelectionStart = 0
            txtInput4.SelectionLength = 1
        Else
            txtInput3.Text = ""
        End If
    End Sub
    Private Sub txtInput4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput4.Click
        DisplayValues(False)
        txtInput1.Visible = True
        txtInput2.Visible = True
        txtInput3.Visible = True
        txtInput4.Visible = True
        txtInput5.Visible = True
        txtInput6.Visible = True
        txtInput7.Visible = True
        txtInput8.Visible = True
        txtInput4.Focus()
        optIfThenReg.Checked = True
        txtInput4.SelectionStart = 0
        txtInput4.SelectionLength = 1
    End Sub
    ''' <summary>
    ''' Validates bit 4; a valid entry moves focus to bit 5.
    ''' </summary>
    Private Sub txtInput4_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInput4.KeyUp
        If txtInput4.Text = "0" Or txtInput4.Text = "1" Then
            txtInput5.Focus()
            txtInput5.SelectionStart = 0
            txtInput5.SelectionLength = 1
        Else
            txtInput4.Text = ""
        End If
    End Sub
    Private Sub txtInput5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput5.Click
        DisplayValues(False)
        txtInput1.Visible = True
        txtInput2.Visible = True
        txtInput3.Visible = True
        txtInput4.Visible = True
        txtInput5.Visible = True
        txtInput6.Visible = True
        txtInput7.Visible = True
        txtInput8.Visible = True
        txtInput5.Focus()
        optIfThenReg.Checked = True
        txtInput5.SelectionStart = 0
        txtInput5.SelectionLength = 1
    End Sub
    ''' <summary>
    ''' Validates bit 5; a valid entry moves focus to bit 6.
    ''' </summary>
    Private Sub txtInput5_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInput5.KeyUp
        If txtInput5.Text = "0" Or txtInput5.Text = "1" Then
            txtInput6.Focus()
            txtInput6.SelectionStart = 0
            txtInput6.SelectionLength = 1
        Else
            txtInput5.Text = ""
        End If
    End Sub
    Private Sub txtInput6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput6.Click
        DisplayValues(False)
        txtInput1.Visible = True
        txtInput2.Visible = True
        txtInput3.Visible = True
        txtInput4.Visible = True
        txtInput5.Visible = True
        txtInput6.Visible = True
        txtInput7.Visible = True
        txtInput8.Visible = True
        txtInput6.Focus()
        optIfThenReg.Checked = True
        txtInput6.SelectionStart = 0
        txtInput6.SelectionLength = 1
    End Sub
    ''' <summary>
    ''' Validates bit 6; a valid entry moves focus to bit 7.
    ''' </summary>
    Private Sub txtInput6_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInput6.KeyUp
        If txtInput6.Text = "0" Or txtInput6.Text = "1" Then
            txtInput7.Focus()
            txtInput7.SelectionStart = 0
            txtInput7.SelectionLength = 1
        Else
            txtInput6.Text = ""
        End If
    End Sub
    Private Sub txtInput7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput7.Click
        DisplayValues(False)
        txtInput1.Visible = True
        txtInput2.Visible = True
        txtInput3.Visible = True
        txtInput4.Visible = True
        txtInput5.Visible = True
        txtInput6.Visible = True
        txtInput7.Visible = True
        txtInput8.Visible = True
        txtInput7.Focus()
        optIfThenReg.Checked = True
        txtInput7.SelectionStart = 0
        txtInput7.SelectionLength = 1
    End Sub
    ''' <summary>
    ''' Validates bit 7; a valid entry moves focus to the last box, bit 8.
    ''' </summary>
    Private Sub txtInput7_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInput7.KeyUp
        If txtInput7.Text = "0" Or txtInput7.Text = "1" Then
            txtInput8.Focus()
            txtInput8.SelectionStart = 0
            txtInput8.SelectionLength = 1
        Else
            txtInput7.Text = ""
        End If
    End Sub
    Private Sub txtInput8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput8.Click
        DisplayValues(False)
        txtInput1.Visible = True
        txtInput2.Visible = True
        txtInput3.Visible = True
        txtInput4.Visible = True
        txtInput5.Visible = True
        txtInput6.Visible = True
        txtInput7.Visible = True
        txtInput8.Visible = True
        txtInput8.Focus()
        optIfThenReg.Checked = True
        txtInput8.SelectionStart = 0
        txtInput8.SelectionLength = 1
    End Sub
    ''' <summary>
    ''' Bit 8 ends the chain. A valid 0 or 1 is kept and focus stays here, since there is no next
    ''' field; anything else is cleared.
    ''' </summary>
    Private Sub txtInput8_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInput8.KeyUp
        If txtInput8.Text = "0" Or txtInput8.Text = "1" Then
        Else
            txtInput8.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Sets up the single-bit input test: only the bit-number and bit-value fields are shown, and
    ''' entry starts at the number.
    ''' </summary>
    Private Sub optIfThenBit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optIfThenBit.Click
        If sender.Checked Then
            DisplayValues(False)
            txtInputNumber.Visible = True
            txtInputValue.Visible = True
            lblStatusBar.Text = "If input matches then execute the next address."
            txtInputNumber.Focus()
            txtInputNumber.SelectionStart = 0
            txtInputNumber.SelectionLength = 1
        End If
    End Sub
    ''' <summary>
    ''' Clicking either bit field repeats the same field setup and checks optIfThenBit; as with the
    ''' register boxes, the status hint is not set on this path.
    ''' </summary>
    Private Sub txtInputNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInputNumber.Click
        DisplayValues(False)
        txtInputNumber.Visible = True
        txtInputValue.Visible = True
        optIfThenBit.Checked = True
        txtInputNumber.Focus()
        txtInputNumber.SelectionStart = 0
        txtInputNumber.SelectionLength = 1
    End Sub
    ''' <summary>
    ''' The bit number is compared as a string, not as a number: the text must sort after "0" and
    ''' before "9". Trace: "3" passes and focus moves to txtInputValue, while "0", "9" and "" fail
    ''' and are blanked. "12" also passes, because its first character "1" already sorts below "9".
    ''' </summary>
    Private Sub txtInputNumber_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInputNumber.KeyUp
        If txtInputNumber.Text > "0" And txtInputNumber.Text < "9" Then
            txtInputValue.Focus()
            txtInputValue.SelectionStart = 0
            txtInputValue.SelectionLength = 1
        Else
            ' After blanking, the next key release runs the same test on the new text.
            txtInputNumber.Text = ""
        End If
    End Sub
    Private Sub txtInputValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInputValue.Click
        DisplayValues(False)
        txtInputNumber.Visible = True
        txtInputValue.Visible = True
        optIfThenBit.Checked = True
        txtInputValue.Focus()
        txtInputValue.SelectionStart = 0
        txtInputValue.SelectionLength = 1
    End Sub
    ''' <summary>
    ''' The bit value follows the same exact 0-or-1 rule as the register boxes. Being the last
    ''' field, it keeps focus when valid.
    ''' </summary>
    Private Sub txtInputValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInputValue.KeyUp
        If txtInputValue.Text = "0" Or txtInputValue.Text = "1" Then
        Else
            txtInputValue.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Sets up the output register: the same eight-box chain as the input register, using
    ''' txtOutput1 to txtOutput8 and optOutputRegister. The hint tells the user that 1 means on and
    ''' 0 means off.
    ''' </summary>
    Private Sub optOutputRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOutputRegister.Click
        If sender.Checked Then
            DisplayValues(False)
            txtOutput1.Visible = True
            txtOutput2.Visible = True
            txtOutput3.Visible = True
            txtOutput4.Visible = True
            txtOutput5.Visible = True
            txtOutput6.Visible = True
            txtOutput7.Visible = True
            txtOutput8.Visible = True
            lblStatusBar.Text = "Set outputs to... (1=ON,0=OFF)"
            txtOutput1.Focus()
            txtOutput1.SelectionStart = 0
            txtOutput1.SelectionLength = 1
        End If
    End Sub
    ''' <summary>
    ''' Clicking any output box shows all eight, checks optOutputRegister and starts the edit at
    ''' that box with its character selected.
    ''' </summary>
    Private Sub txtOutput1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOutput1.Click
        DisplayValues(False)
        txtOutput1.Visible = True
        txtOutput2.Visible = True
        txtOutput3.Visible = True
        txtOutput4.Visible = True
        txtOutput5.Visible = True
        txtOutput6.Visible = True
        txtOutput7.Visible = True
        txtOutput8.Visible = True
        optOutputRegister.Checked = True
        txtOutput1.Focus()
        txtOutput1.SelectionStart = 0
        txtOutput1.SelectionLength = 1
    End Sub
    ''' <summary>
    ''' In the output chain, a valid 0 or 1 in box n moves focus to box n+1 with its character
    ''' selected; any other text is erased. Typing eight digits fills all eight boxes in turn.
    ''' </summary>
    Private Sub txtOutput1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutput1.KeyUp
        If txtOutput1.Text = "0" Or txtOutput1.Text = "1" Then
            txtOutput2.Focus()
            txtOutput2.SelectionStart = 0
            txtOutput2.SelectionLength = 1
        Else
            txtOutput1.Text = ""
        End If
    End Sub
    Private Sub txtOutput2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOutput2.Click
        DisplayValues(False)
        txtOutput1.Visible = True
        txtOutput2.Visible = True
        txtOutput3.Visible = True
        txtOutput4.Visible = True
        txtOutput5.Visible = True
        txtOutput6.Visible = True
        txtOutput7.Visible = True
        txtOutput8.Visible = True
        optOutputRegister.Checked = True
        txtOutput2.Focus()
        txtOutput2.SelectionStart = 0
        txtOutput2.SelectionLength = 1
    End Sub
    ''' <summary>
    ''' Output bit 2; a valid entry moves focus to bit 3.
    ''' </summary>
    Private Sub txtOutput2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutput2.KeyUp
        If txtOutput2.Text = "0" Or txtOutput2.Text = "1" Then
            txtOutput3.Focus()
            txtOutput3.SelectionStart = 0
            txtOutput3.SelectionLength = 1
        Else
            txtOutput2.Text = ""
        End If
    End Sub
    Private Sub txtOutput3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOutput3.Click
        DisplayValues(False)
        txtOutput1.Visible = True
        txtOutput2.Visible = True
        txtOutput3.Visible = True
        txtOutput4.Visible = True
        txtOutput5.Visible = True
        txtOutput6.Visible = True
        txtOutput7.Visible = True
        txtOutput8.Visible = True
        optOutputRegister.Checked = True
        txtOutput3.Focus()
        txtOutput3.SelectionStart = 0
        txtOutput3.SelectionLength = 1
    End Sub
    ''' <summary>
    ''' Output bit 3; a valid entry moves focus to bit 4.
    ''' </summary>
    Private Sub txtOutput3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutput3.KeyUp
        If txtOutput3.Text = "0" Or txtOutput3.Text = "1" Then
            txtOutput4.Focus()
            txtOutput4.SelectionStart = 0
            txtOutput4.SelectionLength = 1
        Else
            txtOutput3.Text = ""
        End If
    End Sub
    Private Sub txtOutput4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOutput4.Click
        DisplayValues(False)
        txtOutput1.Visible = True
        txtOutput2.Visible = True
        txtOutput3.Visible = True
        txtOutput4.Visible = True
        txtOutput5.Visible = True
        txtOutput6.Visible = True
        txtOutput7.Visible = True
        txtOutput8.Visible = True
        optOutputRegister.Checked = True
        txtOutput4.Focus()
        txtOutput4.SelectionStart = 0
        txtOutput4.SelectionLength = 1
    End Sub
    ''' <summary>
    ''' Output bit 4; a valid entry moves focus to bit 5.
    ''' </summary>
    Private Sub txtOutput4_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutput4.KeyUp
        If txtOutput4.Text = "0" Or txtOutput4.Text = "1" Then
            txtOutput5.Focus()
            txtOutput5.SelectionStart = 0
            txtOutput5.SelectionLength = 1
        Else
            txtOutput4.Text = ""
        End If
    End Sub
    Private Sub txtOutput5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOutput5.Click
        DisplayValues(False)
        txtOutput1.Visible = True
        txtOutput2.Visible = True
        txtOutput3.Visible = True
        txtOutput4.Visible = True
        txtOutput5.Visible = True
        txtOutput6.Visible = True
        txtOutput7.Visible = True
        txtOutput8.Visible = True
        optOutputRegister.Checked = True
        txtOutput5.Focus()
        txtOutput5.SelectionStart = 0
        txtOutput5.SelectionLength = 1
    End Sub
    ''' <summary>
    ''' Output bit 5; a valid entry moves focus to bit 6.
    ''' </summary>
    Private Sub txtOutput5_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutput5.KeyUp
        If txtOutput5.Text = "0" Or txtOutput5.Text = "1" Then
            txtOutput6.Focus()
            txtOutput6.SelectionStart = 0
            txtOutput6.SelectionLength = 1
        Else
            txtOutput5.Text = ""
        End If
    End Sub
    Private Sub txtOutput6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOutput6.Click
        DisplayValues(False)
        txtOutput1.Visible = True
        txtOutput2.Visible = True
        txtOutput3.Visible = True
        txtOutput4.Visible = True
        txtOutput5.Visible = True
        txtOutput6.Visible = True
        txtOutput7.Visible = True
        txtOutput8.Visible = True
        optOutputRegister.Checked = True
        txtOutput6.Focus()
        txtOutput6.SelectionStart = 0
        txtOutput6.SelectionLength = 1
    End Sub
    ''' <summary>
    ''' Output bit 6; a valid entry moves focus to bit 7.
    ''' </summary>
    Private Sub txtOutput6_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutput6.KeyUp
        If txtOutput6.Text = "0" Or txtOutput6.Text = "1" Then
            txtOutput7.Focus()
            txtOutput7.SelectionStart = 0
            txtOutput7.SelectionLength = 1
        Else
            txtOutput6.Text = ""
        End If
    End Sub
    Private Sub txtOutput7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOutput7.Click
        DisplayValues(False)
        txtOutput1.Visible = True
        txtOutput2.Visible = True
        txtOutput3.Visible = True
        txtOutput4.Visible = True
        txtOutput5.Visible = True
        txtOutput6.Visible = True
        txtOutput7.Visible = True
        txtOutput8.Visible = True
        optOutputRegister.Checked = True
        txtOutput7.Focus()
        txtOutput7.SelectionStart = 0
        txtOutput7.SelectionLength = 1
    End Sub
    ''' <summary>
    ''' Output bit 7; a valid entry moves focus to the last output box.
    ''' </summary>
    Private Sub txtOutput7_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutput7.KeyUp
        If txtOutput7.Text = "0" Or txtOutput7.Text = "1" Then
            txtOutput8.Focus()
            txtOutput8.SelectionStart = 0
            txtOutput8.SelectionLength = 1
        Else
            txtOutput7.Text = ""
        End If
    End Sub
    Private Sub txtOutput8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOutput8.Click
        DisplayValues(False)
        txtOutput1.Visible = True
        txtOutput2.Visible = True
        txtOutput3.Visible = True
        txtOutput4.Visible = True
        txtOutput5.Visible = True
        txtOutput6.Visible = True
        txtOutput7.Visible = True
        txtOutput8.Visible = True
        optOutputRegister.Checked = True
        txtOutput8.Focus()
        txtOutput8.SelectionStart = 0
        txtOutput8.SelectionLength = 1
    End Sub
    ''' <summary>
    ''' In the final output box there is nowhere to advance, so only invalid text is cleared.
    ''' </summary>
    Private Sub txtOutput8_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutput8.KeyUp
        If txtOutput8.Text = "0" Or txtOutput8.Text = "1" Then
        Else
            txtOutput8.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Sets up the single-output command: only the output number and value fields are shown, and
    ''' entry starts at the number.
    ''' </summary>
    Private Sub optOutputBit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOutputBit.Click
        If sender.Checked Then
            DisplayValues(False)
            txtOutputNumber.Visible = True
            txtOutputValue.Visible = True
            lblStatusBar.Text = "Set specific output on or off. (1=ON,0=OFF)"
            txtOutputNumber.Focus()
            txtOutputNumber.SelectionStart = 0
            txtOutputNumber.SelectionLength = 1
        End If
    End Sub
    ''' <summary>
    ''' Only checks optOutputBit and focuses the number field. It does not call DisplayValues or
    ''' change field visibility, so whatever is on screen stays as it is.
    ''' </summary>
    Private Sub txtOutputNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOutputNumber.Click
        optOutputBit.Checked = True
        txtOutputNumber.Focus()
        txtOutputNumber.SelectionStart = 0
        txtOutputNumber.SelectionLength = 1
    End Sub
    ''' <summary>
    ''' Uses the same string-range test as txtInputNumber_KeyUp. Single characters "1" to "8" pass,
    ''' as does longer text that starts with 1 to 8, such as "12". "0", "9" and "" are blanked.
    ''' </summary>
    Private Sub txtOutputNumber_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutputNumber.KeyUp
        If txtOutputNumber.Text > "0" And txtOutputNumber.Text < "9" Then
            txtOutputValue.Focus()
            txtOutputValue.SelectionStart = 0
            txtOutputValue.SelectionLength = 1
        Else
            txtOutputNumber.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Like txtOutputNumber_Click, it checks the option and selects the value's character so it can
    ''' be retyped.
    ''' </summary>
    Private Sub txtOutputValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOutputValue.Click
        optOutputBit.Checked = True
        txtOutputValue.Focus()
        txtOutputValue.SelectionStart = 0
        txtOutputValue.SelectionLength = 1
    End Sub
    ''' <summary>
    ''' The value must be exactly "0" or "1" (off or on, per the status hint); otherwise it is
    ''' blanked. Focus stays here because this is the last field of the command.
    ''' </summary>
    Private Sub txtOutputValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutputValue.KeyUp
        If txtOutputValue.Text = "0" Or txtOutputValue.Text = "1" Then
        Else
            txtOutputValue.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Goto takes a free-text label, so there is no keystroke validation. The earlier text is kept,
    ''' and selected in full so that typing replaces it.
    ''' </summary>
    Private Sub optGoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optGoto.Click
        If sender.Checked Then
            DisplayValues(False)
            lblStatusBar.Text = "Branch to label."
            txtGoto.Visible = True
            txtGoto.Focus()
            ' Len returns an Integer that is read as a Boolean here: a length of 0 skips the
            ' selection, and any other length selects the whole text. For "LOOP1", SelectionLength
            ' becomes 5.
            If Len(txtGoto.Text) Then
                txtGoto.SelectionStart = 0
                txtGoto.SelectionLength = Len(txtGoto.Text)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clicking the label box checks optGoto. Setting Checked in code does not raise optGoto_Click,
    ''' so the hint and focus setup are not repeated.
    ''' </summary>
    Private Sub txtGoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGoto.Click
        optGoto.Checked = True
    End Sub

    ''' <summary>
    ''' The Label command uses the same show, focus and select-all pattern as optGoto, with
    ''' txtLabel.
    ''' </summary>
    Private Sub optLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLabel.Click
        If sender.Checked Then
            DisplayValues(False)
            lblStatusBar.Text = "Enter in label."
            txtLabel.Visible = True
            txtLabel.Focus()
            ' An empty label box gets no selection, and any existing label is fully selected for
            ' retyping.
            If Len(txtLabel.Text) Then
                txtLabel.SelectionStart = 0
                txtLabel.SelectionLength = Len(txtLabel.Text)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks optLabel when the user clicks straight into the label box.
    ''' </summary>
    Private Sub txtLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLabel.Click
        optLabel.Checked = True
    End Sub

    ''' <summary>
    ''' Return takes no parameters, so after DisplayValues(False) no field is made visible; only the
    ''' hint changes.
    ''' </summary>
    Private Sub optReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optReturn.Click
        If sender.Checked Then
            DisplayValues(False)
            lblStatusBar.Text = "Return to command after last goto."
        End If
    End Sub

    ''' <summary>
    ''' Outer loop shows a repeat-count field and a line-number field, and focus starts on the
    ''' count.
    ''' </summary>
    Private Sub optOuterLoop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOuterLoop.Click
        If sender.Checked Then
            DisplayValues(False)
            txtOuterLoopLineNumber.Visible = True
            txtOuterLoopTimesToLoop.Visible = True
            lblStatusBar.Text = "Times to loop: (1 to 255), Loop up to label"
            txtOuterLoopTimesToLoop.Focus()
            ' As in optGoto_Click, an existing count is selected in full so that a new number
            ' replaces it; an empty box gets no selection.
            If Len(txtOuterLoopTimesToLoop.Text) Then
                txtOuterLoopTimesToLoop.SelectionStart = 0
                txtOuterLoopTimesToLoop.SelectionLength = Len(txtOuterLoopTimesToLoop.Text)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks optOuterLoop when the user clicks straight into the repeat-count box, without
    ''' repeating the field setup or the hint.
    ''' </summary>
    Private Sub txtOuterLoopTimesToLoop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOuterLoopTimesToLoop.Click
        optOuterLoop.Checked = True
    End Sub

End Class
