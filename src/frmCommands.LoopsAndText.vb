' Handles input on the command form for the outer loop, inner loop and ASCII-send commands.
' Clicking one of a command's text boxes checks that command's option button. Choosing an option
' runs DisplayValues(False), shows that option's boxes and puts a hint in the status bar. It then
' focuses the count or text box and selects any text already there. KeyUp handlers on the
' times-to-loop boxes empty the box as soon as it holds any character other than a digit.
Partial Public Class frmCommands
    Inherits System.Windows.Forms.Form

    Private Sub txtOuterLoopTimesToLoop_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOuterLoopTimesToLoop.KeyUp
        Dim intLoop As Integer
        Dim blValidNumber As Boolean
        Dim iLoop1 As Integer
        Dim intCurrentStringLength As Integer
        intCurrentStringLength = Len(txtOuterLoopTimesToLoop.Text)
        For intLoop = 1 To intCurrentStringLength
            blValidNumber = False
            ' Str of a non-negative number has a leading space, so Right(..., 1) yields the bare
            ' digit; for 7, Str gives " 7" and the comparison is against "7".
            For iLoop1 = 0 To 9
                If Mid(txtOuterLoopTimesToLoop.Text, intLoop, 1) = Microsoft.VisualBasic.Right(Str(iLoop1), 1) Then
                    blValidNumber = True
                    Exit For
                End If
            Next
            ' One non-digit clears the whole box rather than just that character, so typing "1a"
            ' leaves it empty.
            If Not blValidNumber Then txtOuterLoopTimesToLoop.Text = ""
        Next
    End Sub

    Private Sub txtOuterLoopLineNumber_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOuterLoopLineNumber.Click
        ' Clicking the line-number box selects the outer loop command, keeping the box and its
        ' option in step.
        optOuterLoop.Checked = True
    End Sub

    Private Sub optInnerLoop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optInnerLoop.Click
        ' Only acts when the click leaves the option checked; Checked is read from sender
        ' late-bound.
        If sender.Checked Then
            DisplayValues(False)
            txtInnerLoopLineNumber.Visible = True
            txtInnerLoopTimesToLoop.Visible = True
            lblStatusBar.Text = "Times to loop: (1 to 255), Loop up to label"
            txtInnerLoopTimesToLoop.Focus()
            ' Selecting an earlier entry lets the next keystroke replace it instead of appending
            ' to it.
            If Len(txtInnerLoopTimesToLoop.Text) <> 0 Then
                txtInnerLoopTimesToLoop.SelectionStart = 0
                txtInnerLoopTimesToLoop.SelectionLength = Len(txtInnerLoopTimesToLoop.Text)
            End If
        End If
    End Sub

    Private Sub txtInnerLoopTimesToLoop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInnerLoopTimesToLoop.Click
        optInnerLoop.Checked = True
    End Sub

    Private Sub txtInnerLoopTimesToLoop_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInnerLoopTimesToLoop.KeyUp
        Dim intLoop As Integer
        Dim blValidNumber As Boolean
        Dim iLoop1 As Integer
        Dim intCurrentStringLength As Integer
        intCurrentStringLength = Len(txtInnerLoopTimesToLoop.Text)
        For intLoop = 1 To intCurrentStringLength
            blValidNumber = False
            For iLoop1 = 0 To 9
                ' Same digit-by-digit test as the outer loop count box.
                If Mid(txtInnerLoopTimesToLoop.Text, intLoop, 1) = Microsoft.VisualBasic.Right(Str(iLoop1), 1) Then
                    blValidNumber = True
                    Exit For
                End If
            Next
            If Not blValidNumber Then txtInnerLoopTimesToLoop.Text = ""
        Next
    End Sub

    Private Sub txtInnerLoopLineNumber_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInnerLoopLineNumber.Click
        optInnerLoop.Checked = True
    End Sub

    Private Sub optAsciiSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optAsciiSend.Click
        If sender.Checked Then
            DisplayValues(False)
            lblStatusBar.Text = "Enter in characters (20 max) to send out of PCLIO."
            txtAsciiSend.Visible = True
            txtAsciiSend.Focus()
            If Len(txtAsciiSend.Text) <> 0 Then
                txtAsciiSend.SelectionStart = 0
                txtAsciiSend.SelectionLength = Len(txtAsciiSend.Text)
            End If
        End If
    End Sub

    Private Sub txtAsciiSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAsciiSend.Click
        ' Clicking the text box selects the ASCII-send command.
        optAsciiSend.Checked = True
    End Sub

End Class
