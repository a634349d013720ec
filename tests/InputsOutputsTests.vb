''' <summary>The Inputs/Outputs tab against the unit stand-in (TheUnit).</summary>
Public Class InputsOutputsTests

    ''' <summary>201 is inputs 8, 7, 4 and 1: the register is decoded bit by bit, highest first.</summary>
    <Fact>
    Public Sub VerifyParametersReadsTheUnit()
        OnUi(Sub()
                 ' Tab 0 is the Inputs/Outputs page that these tests drive.
                 Main.TabControl1.SelectedIndex = 0
                 Main.cbInit()
                 Main.btnVerifyInputs.PerformClick()
                 ' 201 = 128 + 64 + 8 + 1, so boxes 8, 7, 4 and 1 are ticked.
                 Dim Boxes = {Main.cbInput1Status, Main.cbInput2Status, Main.cbInput3Status, Main.cbInput4Status,
                              Main.cbInput5Status, Main.cbInput6Status, Main.cbInput7Status, Main.cbInput8Status}
                 Assert.Equal({True, False, False, True, False, False, True, True}, Boxes.Select(Function(Box) Box.Checked).ToArray())
                 Assert.Equal({"INTERRUPT", "DIGITAL", "INTERRUPT"}, {Main.lblInput5Type.Text, Main.lblInput6Type.Text, Main.lblInput7Type.Text})
                 Assert.Equal({"User Register 1: 5", "User Register 2: 0", "User Register 3: 1200", "User Register 4: 65535"}, {Main.lblUR1.Text, Main.lblUR2.Text, Main.lblUR3.Text, Main.lblUR4.Text})
                 ' The error line keeps a trailing carriage return.
                 Assert.Equal("Error Code: 12" & vbCr, Main.lblError.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub ActiveStateFollowsTheBox()
        ' Clearing first means the assertion sees only lines sent during this test.
        ClearHeard()
        OnUi(Sub()
                 Main.TabControl1.SelectedIndex = 0
                 Main.btnVerifyInputs.PerformClick()
                 Assert.Equal("Active High", Main.cbActiveState.Text)
                 ' Each click flips the box and its caption and sends one H line, first H1 and
                 ' then H0.
                 UserClick(Main.cbActiveState)
                 Assert.Equal("Active Low", Main.cbActiveState.Text)
                 ' Verifying again reads the state back, so a ticked box shows the change was
                 ' kept.
                 Main.btnVerifyInputs.PerformClick()
                 Assert.True(Main.cbActiveState.Checked)
                 UserClick(Main.cbActiveState)
                 Main.btnVerifyInputs.PerformClick()
                 Assert.Equal("Active High", Main.cbActiveState.Text)
             End Sub)
        Assert.Equal({"@0H1", "@0H0"}, Heard().Where(Function(Line) Line.StartsWith("@0H")).ToArray())
    End Sub

    ''' <summary>165 is outputs 8, 6, 3 and 1, read back from the unit.</summary>
    <Fact>
    Public Sub VerifyOutputsReadsTheOutputRegister()
        OnUi(Sub()
                 Main.TabControl1.SelectedIndex = 0
                 ' 165 = 128 + 32 + 4 + 1, so outputs 8, 6, 3 and 1.
                 SetRegister("165")
                 ' Unticking the boxes first shows that the ticks checked below come from the
                 ' read-back, not from the earlier set.
                 For Each Box In OutputBoxes()
                     Box.Checked = False
                 Next
                 Main.btnVerifyOutputs.PerformClick()
                 Assert.Equal({True, False, True, False, False, True, False, True}, OutputBoxes().Select(Function(Box) Box.Checked).ToArray())
             End Sub)
    End Sub

    <Fact>
    Public Sub IndividualOutputsAreSetOneByOne()
        ClearHeard()
        OnUi(Sub()
                 Main.TabControl1.SelectedIndex = 0
                 SetRegister("0")
                 ' Individual mode enables each output box on its own.
                 Main.cbOutReg.Checked = False
                 Main.cbIndivOut.Checked = True
                 Assert.True(Main.cbOutput2Status.Enabled)
                 UserClick(Main.cbOutput2Status)
                 ' Unticking in code sends nothing, so the tick that Verify restores must come
                 ' from the O2=1 that the click sent.
                 Main.cbOutput2Status.Checked = False
                 Main.btnVerifyOutputs.PerformClick()
                 Assert.True(Main.cbOutput2Status.Checked)
                 Main.cbIndivOut.Checked = False
             End Sub)
        Assert.Contains("@0O2=1", Heard())
    End Sub

    ''' <summary>Also after the individual outputs were in use; text that is not a number, or too large a number, is not sent.</summary>
    <Fact>
    Public Sub OutputRegisterIsSentOnlyWithAValue()
        ClearHeard()
        OnUi(Sub()
                 Main.TabControl1.SelectedIndex = 0
                 Main.cbOutReg.Checked = False
                 Main.cbIndivOut.Checked = True
                 ' Individual mode is switched on and off first, and the register path must still
                 ' work afterwards.
                 Main.cbIndivOut.Checked = False
                 ' Empty, non-numeric and oversized text send nothing. Only 200 goes out, and 128
                 ' + 64 + 8 ticks outputs 8, 7 and 4.
                 SetRegister("")
                 SetRegister("abc")
                 SetRegister("99999999999")
                 SetRegister("200")
                 Assert.Equal({False, False, False, True, False, False, True, True}, OutputBoxes().Select(Function(Box) Box.Checked).ToArray())
             End Sub)
        Assert.Equal({"@0OR200"}, Heard("@0OR200").Where(Function(Line) Line.StartsWith("@0OR")).ToArray())
    End Sub

    ''' <summary>Enabling input 3 enables 1 to 3; disabling input 1 disables them all.</summary>
    <Fact>
    Public Sub AnalogInputsAreEnabledAndRead()
        ClearHeard()
        OnUi(Sub()
                 Main.TabControl1.SelectedIndex = 0
                 Main.btnVerifyInputs.PerformClick()
                 ' The line sent for ticking input 3 is :3.
                 UserClick(Main.cbInput3Ang)
                 Main.btnVerifyInputs.PerformClick()
                 Assert.Equal({True, True, True, False}, {Main.cbInput1Ang.Checked, Main.cbInput2Ang.Checked, Main.cbInput3Ang.Checked, Main.cbInput4Ang.Checked})
                 Assert.Equal({"ANALOG", "ANALOG", "ANALOG", "DIGITAL"}, {Main.lblInput1Type.Text, Main.lblInput2Type.Text, Main.lblInput3Type.Text, Main.lblInput4Type.Text})
                 Main.btnReadAngIn1.PerformClick()
                 Main.btnReadAngIn2.PerformClick()
                 ' Readings are shown to two decimals.
                 Assert.Equal("2.50", Main.lblAngIn1.Text)
                 Assert.Equal("5.00", Main.lblAngIn2.Text)

                 ' Afterwards input 3 reads back unticked and input 1 as DIGITAL, and the line
                 ' sent is D4.
                 UserClick(Main.cbInput1Ang)
                 Main.btnVerifyInputs.PerformClick()
                 Assert.False(Main.cbInput3Ang.Checked)
                 Assert.Equal("DIGITAL", Main.lblInput1Type.Text)
             End Sub)
        Assert.Contains("@0:3", Heard())
        Assert.Contains("@0D4", Heard())
    End Sub

    <Fact>
    Public Sub RunStopAutostartAndClearMemoryAreSent()
        ' Switching tabs before clearing keeps whatever the switch sends out of the heard lines.
        OnUi(Sub() Main.TabControl1.SelectedIndex = 1)
        ClearHeard()
        OnUi(Sub()
                 Main.cmdRun.PerformClick()
                 Main.cmdStop.PerformClick()
                 Main.cmdEnableAutostart.PerformClick()
                 Main.cmdDisableAutostart.PerformClick()
                 Main.mnuClearMemory.PerformClick()
                 Main.TabControl1.SelectedIndex = 0
             End Sub)
        ' Each Autostart line comes after the same @0. line that Stop sends, and Clear Memory
        ' sends B0 and then Q.
        Assert.Equal({"@0R0", "@0.", "@0.", "@0U1", "@0.", "@0U0", "@0B0", "@0Q"}, Heard("@0Q").Take(8).ToArray())
    End Sub

    ''' <summary>
    ''' The boxes are listed for outputs 1 to 8, matching the order of the expected arrays.
    ''' </summary>
    Private Function OutputBoxes() As CheckBox()
        Return {Main.cbOutput1Status, Main.cbOutput2Status, Main.cbOutput3Status, Main.cbOutput4Status,
                Main.cbOutput5Status, Main.cbOutput6Status, Main.cbOutput7Status, Main.cbOutput8Status}
    End Function

    ''' <summary>
    ''' Ticks register mode before typing, so that Set sends the text as the whole register.
    ''' </summary>
    Private Sub SetRegister(ByVal Value As String)
        Main.cbOutReg.Checked = True
        Main.tbOuputReg.Text = Value
        Main.btnSetOutputs.PerformClick()
    End Sub
End Class
