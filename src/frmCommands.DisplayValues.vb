' Shows or hides the form's whole group of command-value controls in one call, by setting each
' control's Visible property to the same flag. The group covers the input, output, wait, goto,
' label, loop, ASCII-send and comparison fields, together with their labels, so they always change
' visibility together.
Partial Public Class frmCommands
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only reads State, so the ByRef argument leaves the caller's variable unchanged. True shows
    ''' every listed control and False hides them all.
    ''' </summary>
    Public Sub DisplayValues(ByRef State As Boolean)
        ' Covers the eight numbered input boxes and the input number/value pair.
        txtInput1.Visible = State
        txtInput2.Visible = State
        txtInput3.Visible = State
        txtInput4.Visible = State
        txtInput5.Visible = State
        txtInput6.Visible = State
        txtInput7.Visible = State
        txtInput8.Visible = State
        txtInputNumber.Visible = State
        txtInputValue.Visible = State
        ' Covers the output boxes, mirroring the input set above.
        txtOutput1.Visible = State
        txtOutput2.Visible = State
        txtOutput3.Visible = State
        txtOutput4.Visible = State
        txtOutput5.Visible = State
        txtOutput6.Visible = State
        txtOutput7.Visible = State
        txtOutput8.Visible = State
        txtOutputNumber.Visible = State
        txtOutputValue.Visible = State
        ' Covers the In5 to In7 on/off check boxes and their jump-to boxes and labels, which
        ' switch together with the pull-up/down box.
        cbPullUpDown.Visible = State
        cbIn5IntOn.Visible = State
        cbIn6IntOn.Visible = State
        cbIn7IntOn.Visible = State
        cbIn5IntOff.Visible = State
        cbIn6IntOff.Visible = State
        cbIn7IntOff.Visible = State
        tbIn5IntJumpTo.Visible = State
        tbIn6IntJumpTo.Visible = State
        tbIn7IntJumpTo.Visible = State
        lblIn5IntJumpTo.Visible = State
        lblIn6IntJumpTo.Visible = State
        lblIn7IntJumpTo.Visible = State
        ' Covers the flow fields: wait, goto, label, the inner and outer loop count and line
        ' boxes, and the ASCII text box.
        txtWait.Visible = State
        txtGoto.Visible = State
        txtLabel.Visible = State
        txtInnerLoopTimesToLoop.Visible = State
        txtInnerLoopLineNumber.Visible = State
        txtOuterLoopTimesToLoop.Visible = State
        txtOuterLoopLineNumber.Visible = State
        txtAsciiSend.Visible = State
        cbNumAngIn.Visible = State
        cbInputAngGreater.Visible = State
        tbAngGreaterValue.Visible = State
        cbInputAngLess.Visible = State
        tbAngLessValue.Visible = State
        cbInputAngEqual.Visible = State
        tbAngEqualValue.Visible = State
        tbLoadUR1.Visible = State
        tbLoadUR2.Visible = State
        tbLoadUR3.Visible = State
        tbLoadUR4.Visible = State
        tbUREqual.Visible = State
        tbURGreater.Visible = State
        tbURLess.Visible = State

        cbIncUR.Visible = State
        cbDecUR.Visible = State
        cbURGreater.Visible = State
        tbURGreater.Visible = State
        cbURLess.Visible = State
        tbURLess.Visible = State
        cbUREqual.Visible = State
        tbUREqual.Visible = State


        ' These numbered labels follow the same flag, so they never stay visible beside hidden
        ' fields.
        Label19.Visible = State
        Label20.Visible = State
        Label21.Visible = State
        Label18.Visible = State


        ' Each repeated assignment writes the same State value again, so the final visibility is
        ' the same as after the first pass.
        cbNumAngIn.Visible = State
        cbInputAngGreater.Visible = State
        tbAngGreaterValue.Visible = State
        cbInputAngLess.Visible = State
        tbAngLessValue.Visible = State
        cbInputAngEqual.Visible = State
        tbAngEqualValue.Visible = State
        tbLoadUR1.Visible = State
        tbLoadUR2.Visible = State
        tbLoadUR3.Visible = State
        tbLoadUR4.Visible = State

        cbIncUR.Visible = State
        cbDecUR.Visible = State
        cbURGreater.Visible = State
        tbURGreater.Visible = State
        cbURLess.Visible = State
        tbURLess.Visible = State
        cbUREqual.Visible = State
        tbUREqual.Visible = State

    End Sub
End Class
