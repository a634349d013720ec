Public Class CalculatorTests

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
                            Press(c, c.cmdCancel, c.cmd2, c.cmdAdd, c.cmd3, c.cmdMultiply, c.cmd4, c.cmdEqual)
                            Readouts.Add(c.txtReadout.Text)
                            Press(c, c.cmdCancel, c.cmd1, c.cmd2, c.cmd3, c.cmdBackSpace)
                            Readouts.Add(c.txtReadout.Text)
                            Press(c, c.cmdCancel, c.cmd1, c.cmdDecimal, c.cmd5, c.cmdMultiply, c.cmd2, c.cmdEqual)
                            Readouts.Add(c.txtReadout.Text)
                            Press(c, c.cmdCancel, c.cmd2, c.cmd0, c.cmd0, c.cmd0)
                            c.txtStepsPerRev.Text = "200"
                            Press(c, c.cmdPPStoRPS)
                            Readouts.Add(c.txtReadout.Text)
                            Press(c, c.cmdRPStoPPS)
                            Readouts.Add(c.txtReadout.Text)
                            c.txtStepsPerRev.Text = "0"
                            Press(c, c.cmdPPStoRPS)
                            Readouts.Add(c.txtReadout.Text)
                            Press(c, c.cmdClose)
                        End Sub)
        Assert.Equal({"20", "12", "3", "10", "2000", "2000"}, Readouts.ToArray())
        Assert.Equal({"The Step Per Rev value can not equal 0"}, Seen.ToArray())
    End Sub
End Class
