''' <summary>Connecting, the com port and the axis (Setup menu, toolbar Connect and Stop).</summary>
Public Class SetupTests

    ''' <summary>
    ''' Disconnecting must clear both the SMC_COMM flag and the open port. The test ends by
    ''' reconnecting, because every test shares one running program and later ones expect the unit
    ''' connected.
    ''' </summary>
    <Fact>
    Public Sub DisconnectAndConnect()
        OnUi(Sub()
                 Main.TabControl1.SelectedIndex = 0
                 Main.mnuDisconnect.PerformClick()
                 Assert.False(SMC_COMM.Connected)
                 Assert.False(Main.SerialPort1.IsOpen)
                 Assert.Equal("The Unit is NOT Connected", Main.lblConnected.Text)
                 Main.cmdConnect.PerformClick()
                 Assert.True(SMC_COMM.Connected)
                 Assert.Equal("The Unit is Connected", Main.lblConnected.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub UnitCommandsWhenNotConnectedOnlyShowTheMessage()
        ' Forgetting earlier lines here makes the absence check below cover only what these steps
        ' sent. Heard with no argument returns at once, without waiting.
        ClearHeard()
        Dim Seen = OnUi(Sub()
                            Main.TabControl1.SelectedIndex = 0
                            Main.mnuDisconnect.PerformClick()
                            Main.TabControl1.SelectedIndex = 1
                            ' Run is clicked while disconnected. OnUi gets no replies, so the
                            ' message box is closed, and Single proves the reconnect raised no box
                            ' of its own.
                            Main.cmdRun.PerformClick()
                            Main.TabControl1.SelectedIndex = 0
                            Main.cmdConnect.PerformClick()
                        End Sub)
        Assert.StartsWith("The PCLIO unit is not connected!", Seen.Single())
        Assert.DoesNotContain("@0R0", Heard())
    End Sub

    ''' <summary>
    ''' Cancel must leave the baud rate untouched, while OK writes it both to SMC_COMM and to config
    ''' rows 1 (rate) and 0 (port).
    ''' </summary>
    <Fact>
    Public Sub ComPortSettingsAreSavedOnOKOnly()
        OnUi(Sub()
                 Main.TabControl1.SelectedIndex = 0
                 Main.mnuCommSettings.PerformClick()
                 Dim Settings = WindowsApplication1.My.MyProject.Forms.frmCommSelect
                 Assert.Equal(TheUnit.Port, Settings.txtComport.Text)
                 Assert.Equal("38400", Settings.cbBaudRate.Text)
                 Settings.cbBaudRate.Text = "19200"
                 Settings.cmdCancel.PerformClick()
                 Assert.Equal(38400, SMC_COMM.BaudRate)

                 Main.mnuCommSettings.PerformClick()
                 Settings = WindowsApplication1.My.MyProject.Forms.frmCommSelect
                 Settings.cbBaudRate.Text = "19200"
                 Settings.cmdOK.PerformClick()
             End Sub)
        Assert.Equal(19200, SMC_COMM.BaudRate)
        Assert.Equal("19200", GetConfig(1))
        Assert.Equal(TheUnit.Port, GetConfig(0))
        ' Puts the rate back to 38400 the same way, so later tests start with the setting this one
        ' found.
        OnUi(Sub()
                 Main.TabControl1.SelectedIndex = 0
                 Main.mnuCommSettings.PerformClick()
                 WindowsApplication1.My.MyProject.Forms.frmCommSelect.cbBaudRate.Text = "38400"
                 WindowsApplication1.My.MyProject.Forms.frmCommSelect.cmdOK.PerformClick()
             End Sub)
    End Sub

    ''' <summary>Every command goes to the selected axis: a unit with another id does not answer.</summary>
    <Fact>
    Public Sub SelectAxisAddressesEveryCommand()
        OnUi(Sub()
                 Main.TabControl1.SelectedIndex = 0
                 SelectAxis("7")
                 Assert.Equal("7", SMC_COMM.Axis)
                 Main.btnVerifyInputs.PerformClick()
                 Assert.Equal("Error Code: ", Main.lblError.Text)
                 ' An empty entry leaves the axis as it is.
                 SelectAxis("")
                 Assert.Equal("7", SMC_COMM.Axis)
             End Sub)
        ' The chosen axis is stored in config row 2, which Start had set to 0.
        Assert.Equal("7", GetConfig(2))
        OnUi(Sub()
                 Main.TabControl1.SelectedIndex = 0
                 SelectAxis("0")
                 Main.btnVerifyInputs.PerformClick()
                 Assert.Equal("Error Code: 12" & vbCr, Main.lblError.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub DefineAxisReadsAndChangesTheUnitsId()
        ' The unit's id is changed to 3 first, so selecting axis 3 then reaches it and reads code
        ' 12. Both id and axis go back to 0 at the end, since later tests address axis 0.
        OnUi(Sub()
                 Main.TabControl1.SelectedIndex = 0
                 Main.mnuDefineAxis.PerformClick()
                 Dim Define = WindowsApplication1.My.MyProject.Forms.frmAxisDefine
                 Assert.Equal("Current Axis Definition:0" & vbCr, Define.lblCurrentAxis.Text)
                 Define.txtChangeAxis.Text = "3"
                 Define.cmdOK.PerformClick()
                 SelectAxis("3")
                 Main.btnVerifyInputs.PerformClick()
                 Assert.Equal("Error Code: 12" & vbCr, Main.lblError.Text)

                 Main.mnuDefineAxis.PerformClick()
                 Define = WindowsApplication1.My.MyProject.Forms.frmAxisDefine
                 Assert.Equal("Current Axis Definition:3" & vbCr, Define.lblCurrentAxis.Text)
                 Define.txtChangeAxis.Text = "0"
                 Define.cmdOK.PerformClick()
                 SelectAxis("0")
             End Sub)
    End Sub

    <Fact>
    Public Sub StopIsSentEvenWhenNotConnected()
        OnUi(Sub()
                 Main.TabControl1.SelectedIndex = 0
                 Main.mnuDisconnect.PerformClick()
             End Sub)
        ' Cleared only after disconnecting, so Heard waits for the stop line and not for anything
        ' from the disconnect.
        ClearHeard()
        OnUi(Sub()
                 Main.TabControl1.SelectedIndex = 0
                 Main.cmdStopProgram.PerformClick()
                 ' The port must still be closed after Stop, yet the unit hears its line.
                 Assert.False(Main.SerialPort1.IsOpen)
                 Main.cmdConnect.PerformClick()
             End Sub)
        Assert.Contains("@0.", Heard("@0."))
    End Sub

    <Fact>
    Public Sub ErrorCodeReaderShowsTheUnitsCode()
        OnUi(Sub()
                 Main.TabControl1.SelectedIndex = 0
                 Main.mnuErrorCode.PerformClick()
                 Dim Reader = WindowsApplication1.My.MyProject.Forms.frmErrorCodes
                 ' Unlike lblError after Verify Inputs, this label shows the code without a
                 ' trailing carriage return.
                 Assert.Equal("Error Code: 12", Reader.lblErrorCode.Text)
                 Reader.cmdClose.PerformClick()
             End Sub)
    End Sub

    ''' <summary>
    ''' Opens the default frmAxisSelect through the menu, types the axis and clicks OK, the same
    ''' path a user takes.
    ''' </summary>
    Private Sub SelectAxis(ByVal NewAxis As String)
        Main.mnuSelectAxis.PerformClick()
        Dim Selection = WindowsApplication1.My.MyProject.Forms.frmAxisSelect
        Selection.txtSelectAxis.Text = NewAxis
        Selection.cmdOK.PerformClick()
    End Sub
End Class
