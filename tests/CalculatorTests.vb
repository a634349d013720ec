''' <summary>
''' Drives the calculator form through its own buttons, from the main window's calculator button to
''' Close, and reads the readout after each key sequence. Each sequence starts with Cancel, so no
''' result carries into the next one. Press clicks keys in the order given. The readouts are
''' gathered inside the UI callback and checked afterwards, together with the messages OnUi returns.
''' The second test types into the Steps Per Rev box after giving the form X input focus, then
''' converts with that value.
''' </summary>
Public Class CalculatorTests

    ''' <summary>
    ''' Clicks each key in turn with PerformClick, so the form's click handlers run as they would
    ''' for a mouse click.
    ''' </summary>
    Private Shared Sub Press(ByVal Calculator As frmCalculator, ByVal ParamArray Keys() As Button)
        For Each Key As Button In Keys
            Key.PerformClick()
        Next
    End Sub

    ''' <summary>Operations chain left to right: 2 + 3 × 4 = 20.</summary>
    <Fact>
    Public Sub CalculatorChainsBackspacesAndConverts()
        Dim Readouts As New List(Of String)
        Dim Seen = OnUi(Sub()
                            Main.cmdCalculator.PerformClick()
                            Dim c = WindowsApplication1.My.MyProject.Forms.frmCalculator
                            ' Operations chain left to right: 2 + 3 gives 5 when × is pressed, and
                            ' 5 × 4 gives 20 rather than the 14 that precedence would give.
                            Press(c, c.cmdCancel, c.cmd2, c.cmdAdd, c.cmd3, c.cmdMultiply, c.cmd4, c.cmdEqual)
                            Readouts.Add(c.txtReadout.Text)
                            ' Backspace drops the last digit, so 123 becomes 12.
                            Press(c, c.cmdCancel, c.cmd1, c.cmd2, c.cmd3, c.cmdBackSpace)
                            Readouts.Add(c.txtReadout.Text)
                            Press(c, c.cmdCancel, c.cmd1, c.cmdDecimal, c.cmd5, c.cmdMultiply, c.cmd2, c.cmdEqual)
                            Readouts.Add(c.txtReadout.Text)
                            Press(c, c.cmdCancel, c.cmd2, c.cmd0, c.cmd0, c.cmd0)
                            ' 2000 pulses per second over 200 steps per rev converts to 10, and
                            ' converting back multiplies it to 2000 again.
                            c.txtStepsPerRev.Text = "200"
                            Press(c, c.cmdPPStoRPS)
                            Readouts.Add(c.txtReadout.Text)
                            Press(c, c.cmdRPStoPPS)
                            Readouts.Add(c.txtReadout.Text)
                            ' A zero divisor is refused with the only message in Seen, and 2000
                            ' stays on the readout.
                            c.txtStepsPerRev.Text = "0"
                            Press(c, c.cmdPPStoRPS)
                            Readouts.Add(c.txtReadout.Text)
                            ' A first operand of 0; a second operator in a row; a number that starts
                            ' with the point; a second point after CE; conversions of an empty readout.
                            Press(c, c.cmdCancel, c.cmdSubtract, c.cmd5, c.cmdEqual)
                            Readouts.Add(c.txtReadout.Text)
                            ' The second operator replaces the first, so 5 + 3 = 8.
                            Press(c, c.cmdCancel, c.cmd5, c.cmdMultiply, c.cmdAdd, c.cmd3, c.cmdEqual)
                            Readouts.Add(c.txtReadout.Text)
                            ' A number that starts with the point reads as 0.5, so .5 × 2 gives 1.
                            Press(c, c.cmdCancel, c.cmdDecimal, c.cmd5, c.cmdMultiply, c.cmd2, c.cmdEqual)
                            Readouts.Add(c.txtReadout.Text)
                            ' CE clears the 1, the second point is ignored, and the readout shows
                            ' 0.5.
                            Press(c, c.cmdCancel, c.cmd1, c.cmdCanceEntry, c.cmdDecimal, c.cmdDecimal, c.cmd5)
                            Readouts.Add(c.txtReadout.Text)
                            c.txtStepsPerRev.Text = "200"
                            ' After CE the readout is empty, and both conversions leave it empty
                            ' without a message, because Seen holds only one entry.
                            Press(c, c.cmdCanceEntry, c.cmdPPStoRPS, c.cmdRPStoPPS)
                            Readouts.Add(c.txtReadout.Text)
                            Press(c, c.cmdClose)
                        End Sub)
        Assert.Equal({"20", "12", "3", "10", "2000", "2000", "-5", "8", "1", "0.5", ""}, Readouts.ToArray())
        Assert.Equal({"The Step Per Rev value can not equal 0"}, Seen.ToArray())
    End Sub

    Private Declare Function XOpenDisplay Lib "libX11.so.6" (ByVal Name As IntPtr) As IntPtr
    Private Declare Function XSetInputFocus Lib "libX11.so.6" (ByVal Display As IntPtr, ByVal Window As IntPtr, ByVal RevertTo As Integer, ByVal Time As IntPtr) As Integer
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (ByVal Display As IntPtr) As Integer

    ''' <summary>
    ''' Keys typed into Steps Per Rev pass the form's key preview and stay in the box. No window
    ''' manager runs under xvfb-run, so the test gives the calculator the X input focus, as a click
    ''' on it would.
    ''' </summary>
    <Fact>
    Public Sub StepsPerRevTakesTyping()
        Dim Readout As String = Nothing
        OnUi(Sub()
                 Main.cmdCalculator.PerformClick()
                 Dim c = WindowsApplication1.My.MyProject.Forms.frmCalculator
                 ' Lets the newly shown form handle its pending messages before its handle
                 ' receives the X input focus.
                 Application.DoEvents()
                 ' A null name makes XOpenDisplay open the display named by the DISPLAY
                 ' environment variable.
                 Dim Display As IntPtr = XOpenDisplay(IntPtr.Zero)
                 ' RevertTo 2 is Xlib's RevertToParent, and a zero time is CurrentTime. This focus
                 ' lets the keys that SendKeys types reach the form.
                 XSetInputFocus(Display, c.Handle, 2, IntPtr.Zero)
                 XCloseDisplay(Display)
                 c.txtStepsPerRev.Focus()
                 ' Selecting all makes the typed 200 replace whatever the box held.
                 c.txtStepsPerRev.SelectAll()
                 SendKeys.SendWait("200")
                 ' 500 pulses over the typed 200 steps gives 2.5, which holds only if all three
                 ' typed keys reached the box.
                 Press(c, c.cmdCancel, c.cmd5, c.cmd0, c.cmd0, c.cmdPPStoRPS)
                 Readout = c.txtReadout.Text
                 Press(c, c.cmdClose)
             End Sub)
        Assert.Equal("2.5", Readout)
    End Sub
End Class
