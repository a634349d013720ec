Public Class frmCalculator
    ' Variables Used By Calculator
    Dim ValHolder1 As Double
    Dim ValHolder2 As Double
    ''' <summary>
    ''' Blocks a second point in one number; cleared whenever a new number starts.
    ''' </summary>
    Dim HasDecimal As Boolean
    ''' <summary>
    ''' True while a number is being typed, so digits append; false after an operator, result,
    ''' conversion or reset, so the next digit starts a new number.
    ''' </summary>
    Dim InputStatus As Boolean
    ''' <summary>
    ''' Name of the pending operation; empty means none.
    ''' </summary>
    Dim CalcFunc As String

    ''' <summary>
    ''' Input starts off, so the first digit replaces the "0" shown.
    ''' </summary>
    Private Sub frmCalculator_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set Calculator Defaults
        txtReadout.Text = Format(0, "0")        ' Sets Readout to 0
        HasDecimal = False
        InputStatus = False
        CalcFunc = String.Empty

        ' Clear and Set Variables
        ValHolder1 = 0
        ValHolder2 = 0
    End Sub

    ''' <summary>
    ''' Only the numeric keypad is mapped; top-row digit keys are not. Back and Delete both remove
    ''' the last character.
    ''' </summary>
    Private Sub frmCalculator_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'This program uses the KeyPreview method

        If txtStepsPerRev.Focused Then Exit Sub ' A key typed into Steps Per Rev stays in that box.
        cmdEqual.Focus()

        'this code is placed in the form's KeyDown Event

        If e.KeyCode = Keys.NumPad0 Then : cmd0_Click(Me, e) ' Calculate 0
        ElseIf e.KeyCode = Keys.NumPad1 Then : cmd1_Click(Me, e) ' Calculate 1
        ElseIf e.KeyCode = Keys.NumPad2 Then : cmd2_Click(Me, e) ' Calculate 2
        ElseIf e.KeyCode = Keys.NumPad3 Then : cmd3_Click(Me, e) ' Calculate 3
        ElseIf e.KeyCode = Keys.NumPad4 Then : cmd4_Click(Me, e) ' Calculate 4
        ElseIf e.KeyCode = Keys.NumPad5 Then : cmd5_Click(Me, e) ' Calculate 5
        ElseIf e.KeyCode = Keys.NumPad6 Then : cmd6_Click(Me, e) ' Calculate 6
        ElseIf e.KeyCode = Keys.NumPad7 Then : cmd7_Click(Me, e) ' Calculate 7
        ElseIf e.KeyCode = Keys.NumPad8 Then : cmd8_Click(Me, e) ' Calculate 8
        ElseIf e.KeyCode = Keys.NumPad9 Then : cmd9_Click(Me, e)  ' Calculate 9
        ElseIf e.KeyCode = Keys.Add Then : cmdAdd_Click(Me, e) ' Calculate Add
        ElseIf e.KeyCode = Keys.Subtract Then : cmdSubtract_Click(Me, e) ' Calculate Subtract
        ElseIf e.KeyCode = Keys.Multiply Then : cmdMultiply_Click(Me, e) ' Calculate Multiply
        ElseIf e.KeyCode = Keys.Divide Then : cmdDivide_Click(Me, e) ' Calculate Divide
        ElseIf e.KeyCode = Keys.Decimal Then : cmdDecimal_Click(Me, e) ' Set Decimal
        ElseIf e.KeyCode = Keys.Enter Then : cmdEqual_Click(Me, e) ' Calculate Total
        ElseIf e.KeyCode = Keys.Back Then : cmdBackSpace_Click(Me, e) ' BackSpace
        ElseIf e.KeyCode = Keys.Delete Then : cmdBackSpace_Click(Me, e) ' Delete
        End If

    End Sub

    Private Sub cmd0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd0.Click
        ' If Input Is On, Then Concatenate Value To Readout
        If InputStatus = True Then
            ' With input off (after load, an operator or a result) 0 is ignored, so a leading zero
            ' is never typed; with input on it appends only to a nonempty readout.
            If txtReadout.Text.Length >= 1 Then txtReadout.Text &= cmd0.Text ' Concatenate Value
        End If
    End Sub

    Private Sub cmd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd1.Click
        ' If Input Is On, Then Concatenate Value To Readout
        If InputStatus = True Then
            txtReadout.Text &= cmd1.Text ' Concatenate Value
        Else            ' If A Value Is Not Present, Than No Value Is Selected, In That Case, Set Value And Turn On Input
            ' Input off means the readout holds a result or a placeholder 0, so the digit replaces
            ' it; cmd2 to cmd9 follow the same rule.
            txtReadout.Text = cmd1.Text
            InputStatus = True
        End If
    End Sub

    Private Sub cmd2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd2.Click
        ' If Input Is On, Then Concatenate Value To Readout
        If InputStatus = True Then
            txtReadout.Text &= cmd2.Text ' Concatenate Value
        Else            ' If A Value Is Not Present, Than No Value Is Selected, In That Case, Set Value And Turn On Input
            txtReadout.Text = cmd2.Text
            InputStatus = True
        End If
    End Sub

    Private Sub cmd3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd3.Click
        ' If Input Is On, Then Concatenate Value To Readout
        If InputStatus = True Then
            txtReadout.Text &= cmd3.Text ' Concatenate Value
        Else            ' If A Value Is Not Present, Than No Value Is Selected, In That Case, Set Value And Turn On Input
            txtReadout.Text = cmd3.Text
            InputStatus = True
        End If
    End Sub

    Private Sub cmd4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd4.Click
        ' If Input Is On, Then Concatenate Value To Readout
        If InputStatus = True Then
            txtReadout.Text &= cmd4.Text ' Concatenate Value
        Else            ' If A Value Is Not Present, Than No Value Is Selected, In That Case, Set Value And Turn On Input
            txtReadout.Text = cmd4.Text
            InputStatus = True
        End If
    End Sub

    Private Sub cmd5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd5.Click
        ' If Input Is On, Then Concatenate Value To Readout
        If InputStatus = True Then
            txtReadout.Text &= cmd5.Text ' Concatenate Value
        Else            ' If A Value Is Not Present, Than No Value Is Selected, In That Case, Set Value And Turn On Input
            txtReadout.Text = cmd5.Text
            InputStatus = True
        End If
    End Sub

    Private Sub cmd6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd6.Click
        ' If Input Is On, Then Concatenate Value To Readout
        If InputStatus = True Then
            txtReadout.Text &= cmd6.Text ' Concatenate Value
        Else            ' If A Value Is Not Present, Than No Value Is Selected, In That Case, Set Value And Turn On Input
            txtReadout.Text = cmd6.Text
            InputStatus = True
        End If
    End Sub

    Private Sub cmd7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd7.Click
        ' If Input Is On, Then Concatenate Value To Readout
        If InputStatus = True Then
            txtReadout.Text &= cmd7.Text ' Concatenate Value
        Else            ' If A Value Is Not Present, Than No Value Is Selected, In That Case, Set Value And Turn On Input
            txtReadout.Text = cmd7.Text
            InputStatus = True
        End If
    End Sub

    Private Sub cmd8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd8.Click
        ' If Input Is On, Then Concatenate Value To Readout
        If InputStatus = True Then
            txtReadout.Text &= cmd8.Text ' Concatenate Value
        Else            ' If A Value Is Not Present, Than No Value Is Selected, In That Case, Set Value And Turn On Input
            txtReadout.Text = cmd8.Text
            InputStatus = True
        End If
    End Sub

    Private Sub cmd9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd9.Click
        ' If Input Is On, Then Concatenate Value To Readout
        If InputStatus = True Then
            txtReadout.Text &= cmd9.Text ' Concatenate Value
        Else            ' If A Value Is Not Present, Than No Value Is Selected, In That Case, Set Value And Turn On Input
            txtReadout.Text = cmd9.Text
            InputStatus = True
        End If
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        If txtReadout.Text.Length Then
            ' Activate Add Function
            ' Set First Value
            If CalcFunc = String.Empty Then
                ' The readout becomes the first operand; the 0 shown is replaced by the next digit
                ' since input is turned off below.
                ValHolder1 = txtReadout.Text        ' Set First Value Holder
                txtReadout.Text = Format(0, "0")    ' Set Readout To 0
            ElseIf InputStatus Then
                ' With an operation already pending and a number typed since, it is applied first
                ' and its result becomes the new first value, so operators run left to right with
                ' no precedence: 2 + 3 X 4 = gives 20. A second operator in a row only replaces
                ' the pending one.
                CalculateTotals()       ' Calculate Totals
            End If
            ' These names must match the Case labels in CalculateTotals, or the operation is
            ' silently skipped.
            CalcFunc = "Add"    ' Set Calculator Function
            HasDecimal = False  ' Reset Has Decimal Status
            InputStatus = False ' Turn Calculator Input Off
        End If
    End Sub

    Private Sub cmdSubtract_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSubtract.Click
        If txtReadout.Text.Length Then
            ' ActivateSubtract Function
            ' Set First Value 
            If CalcFunc = String.Empty Then
                ValHolder1 = txtReadout.Text    ' Set First Value Holder
                txtReadout.Text = Format(0, "0")      ' Set Readout To 0
            ElseIf InputStatus Then
                CalculateTotals()       ' Calculate Totals
            End If
            CalcFunc = "Subtract"
            HasDecimal = False  ' Reset Has Decimal Status
            InputStatus = False ' Turn Calculator Input Off
        End If
    End Sub

    Private Sub cmdMultiply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMultiply.Click
        If txtReadout.Text.Length Then
            ' Activate Multiply Function
            ' Set First Value
            If CalcFunc = String.Empty Then
                ValHolder1 = txtReadout.Text    ' Set First Value Holder
                txtReadout.Text = Format(0, "0")
            ElseIf InputStatus Then                            ' Set Readout To 0
                CalculateTotals()       ' Calculate Totals
            End If
            CalcFunc = "Multiply"
            HasDecimal = False  ' Reset Has Decimal Status
            InputStatus = False ' Turn Calculator Input Off
        End If
    End Sub

    Private Sub cmdDivide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDivide.Click
        If txtReadout.Text.Length Then
            ' Activate Divide Function
            ' Set First Value
            If CalcFunc = String.Empty Then
                ValHolder1 = txtReadout.Text    ' Set First Value Holder
                txtReadout.Text = Format(0, "0")
            ElseIf InputStatus Then                            ' Set Readout To 0
                CalculateTotals()       ' Calculate Totals
            End If
            CalcFunc = "Divide"
            HasDecimal = False  ' Reset Has Decimal Status
            InputStatus = False ' Turn Calculator Input Off
        End If
    End Sub

    Private Sub cmdEqual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEqual.Click
        ' An empty readout or no pending operation makes Equal do nothing, as at load or after C.
        If txtReadout.Text.Length AndAlso CalcFunc <> String.Empty Then
            CalculateTotals()       ' Calculate Totals
            ' With the operation cleared, a repeated Equal leaves the total as is.
            CalcFunc = String.Empty
            HasDecimal = False  ' Reset Has Decimal Status
        End If
    End Sub

    ''' <summary>
    ''' Clears only the readout; ValHolder1 and the pending CalcFunc remain. While it is empty,
    ''' operators, Equal and the conversions are ignored.
    ''' </summary>
    Private Sub cmdCanceEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCanceEntry.Click
        ' Clear 2nd Entry (Next Sign)
        txtReadout.Text = String.Empty   ' Previous Screen Is Saved For Future Equations
        HasDecimal = False  ' Reset Has Decimal Status
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Clear Entire Calculator Operations
        txtReadout.Text = Format(0, "0")   ' Reset Screen
        ' Clear Values
        ValHolder1 = 0 ' Set Variables
        ValHolder2 = 0
        CalcFunc = String.Empty
        HasDecimal = False  ' Reset Has Decimal Status
        InputStatus = False ' Turn Calculator Input Off
    End Sub

    Private Sub cmdDecimal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDecimal.Click
        ' With input off (after load, an operator or a result), the point starts a new number, "0.".
        If InputStatus = False Then
            txtReadout.Text = String.Empty
            InputStatus = True
        End If
        If InputStatus = True Then  ' Only Add Decimals is Input Is On
            If HasDecimal = False Then   ' Allow Only If There Isn´t A Decimal Yet
                If txtReadout.Text.Length >= 1 Then
                    ' A readout of exactly "0" takes no decimal point; an empty one (after CE)
                    ' gets "0." instead.
                    If txtReadout.Text <> "0" Then
                        txtReadout.Text &= cmdDecimal.Text ' Concatenate Decimal
                        HasDecimal = True                           ' Turn Off Decimal Trigger
                    End If
                Else                                                     ' If Readout Is Empty, Than Add A 0 In Front Of The Decimal
                    txtReadout.Text = "0."
                    HasDecimal = True
                End If
            End If
        End If
    End Sub

    Private Sub cmdBackSpace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackSpace.Click
        ' Remove The Last Digit Within The Readout
        If txtReadout.Text.Length Then
            ' Deleting the point allows a new one to be typed.
            If Strings.Right(txtReadout.Text, 1) = "." Then HasDecimal = False
            txtReadout.Text = txtReadout.Text.Remove(Len(txtReadout.Text) - 1, 1)
        End If

        ' If Length Is 0 Then Turn Input Off And Set Default Value Of 0 To Readout
        If txtReadout.Text.Length = 0 Then
            ' Input goes off so the next digit replaces this 0 rather than appending to it.
            InputStatus = False
            txtReadout.Text = "0"

        End If
    End Sub

    Private Sub cmdPPStoRPS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPPStoRPS.Click
        ' PPS To RPS Conversion
        If Val(txtStepsPerRev.Text) = 0 Then 'check if the textbox contains "0"
            MsgBox("The Step Per Rev value can not equal 0")
        ElseIf txtReadout.Text.Length Then
            ' Readout pulses per second divided by steps per revolution, e.g. 2000 / 400 = 5
            ' revolutions per second.
            txtReadout.Text = txtReadout.Text / Val(txtStepsPerRev.Text)
            HasDecimal = False  ' Reset Has Decimal Status
            InputStatus = False ' Turn Calculator Input Off
        End If
    End Sub

    Private Sub cmdRPStoPPS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRPStoPPS.Click
        ' RPS To PPS Conversion
        If txtReadout.Text.Length = 0 Then Exit Sub
        txtReadout.Text = Val(txtStepsPerRev.Text) * txtReadout.Text
        HasDecimal = False  ' Reset Has Decimal Status
        InputStatus = False ' Turn Calculator Input Off
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Applies the pending operation with the readout as second operand and keeps the result in
    ''' ValHolder1 for chaining.
    ''' </summary>
    Private Sub CalculateTotals()
        ' Store Value
        ValHolder2 = txtReadout.Text
        ' Calculator Functions
        Select Case CalcFunc
            Case "Add" : ValHolder1 += ValHolder2
            Case "Subtract" : ValHolder1 -= ValHolder2
            Case "Multiply" : ValHolder1 *= ValHolder2
            ' Double division by 0 gives Infinity or NaN instead of raising an error, and that
            ' value is shown in the readout.
            Case "Divide" : ValHolder1 /= ValHolder2
        End Select
        txtReadout.Text = ValHolder1 ' Outputs Results To Readout
        InputStatus = False
    End Sub

    Private Sub txtStepsPerRev_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtStepsPerRev.KeyUp
        'Read the textbox one character at a time
        'verify that characters entered are numbers
        'If not, replace the text with "" (empty string)

        Dim lengthOfString As Integer = Len(txtStepsPerRev.Text)

        Dim Ind As Integer
        For Ind = 1 To lengthOfString
            Dim charIsDigit As Boolean = False
            Dim digit As Integer = 0
            While (digit <= 9)
                ' Str gives a nonnegative number a leading space, so Strings.Right keeps only the
                ' digit character; the inner loop therefore accepts exactly "0" to "9".
                If Mid(txtStepsPerRev.Text, Ind, 1) = Strings.Right(Str(digit), 1) Then
                    charIsDigit = True
                    Exit While
                End If
                digit = digit + 1
            End While
            ' A single non-digit anywhere clears the whole box, not just that character.
            If Not charIsDigit Then
                txtStepsPerRev.Text = ""
            End If
        Next Ind

    End Sub

    ''' <summary>
    ''' An empty box becomes "0", which the PPS to RPS check then rejects.
    ''' </summary>
    Private Sub txtStepsPerRev_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStepsPerRev.LostFocus
        ' Sets Steps Per Rev To 0 If It Was Left Empty
        If (Len(txtStepsPerRev.Text) = 0) Then
            txtStepsPerRev.Text = "0"
        End If
    End Sub
End Class
