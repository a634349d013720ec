''' <summary>
''' Serial-port helpers built around frmMain.SerialPort1 that read replies, strip line endings, open
''' the port and run a handshake with the unit. OpenAndConnect takes the port, baud rate and axis
''' from the Config table, calls OpenComport, then TryToConnect, which sends commands and checks the
''' reply. ShowConnectedState then updates the form and sends one more version query. These routines
''' share the module-level Connected, ErrorMessage, Axis, Comport and BaudRate. Failures are
''' reported by returning False or an empty string and setting ErrorMessage.
''' </summary>
Module Communications

    Public Function ReceiveAscii() As String

        'Reads the characters in the buffer, pauses the system and re-reads the characters in the buffer to assure
        'that all the data has been read into the buffer.

        Dim StoreBytes1, StoreBytes2 As Short
        Dim StartTime As Single

        ' Waits at most 0.5 seconds for the first byte, calling DoEvents so the form stays
        ' responsive while it waits.
        StartTime = DateAndTime.Timer
        Do While frmMain.SerialPort1.BytesToRead = 0
            Application.DoEvents()
            ' Timer counts seconds since midnight, so a drop of more than a second means it
            ' wrapped. For example, a start of 86399.8 with Timer now at 0.3 becomes -0.2, giving
            ' an elapsed time of 0.5.
            If DateAndTime.Timer < StartTime - 1 Then StartTime -= 86400 ' Timer went back to 0 at midnight.
            If (DateAndTime.Timer - StartTime) > 0.5 Then
                ' On timeout the caller gets an empty string and must check ErrorMessage.
                ReceiveAscii = ""
                ErrorMessage = "ERROR: There is no data in the serial port!"
                Exit Function
            End If
        Loop

        ' Because the count is already above zero, the loop runs at least once. It ends when two
        ' counts taken 0.1 seconds apart are equal, meaning no more bytes arrived.
        StoreBytes1 = 0
        StoreBytes2 = frmMain.SerialPort1.BytesToRead
        Do While StoreBytes1 <> StoreBytes2
            StoreBytes1 = frmMain.SerialPort1.BytesToRead
            Pause(0.1!)
            StoreBytes2 = frmMain.SerialPort1.BytesToRead
        Loop

        Return frmMain.SerialPort1.ReadExisting()

    End Function

    Public Function BufferHasData() As Boolean
        If frmMain.SerialPort1.BytesToRead > 0 Then
            BufferHasData = True
        Else
            BufferHasData = False
        End If
    End Function

    Public Sub NotConnectedMessage()
        msg = "The PCLIO unit is not connected!  "
        msg = msg & vbNewLine
        msg = msg & vbNewLine
        msg = msg & "The PCLIO unit must be ONLINE before you can send any information. "
        msg = msg & vbNewLine
        msg = msg & "Go to the Setup Menu to configure the Com Port and CONNECT to the unit."
        MsgBox(msg)
    End Sub

    ''' <summary>
    ''' Copies every character except CR and LF one at a time. Empty input gives an empty result.
    ''' The Short counter limits the length it can walk to 32767.
    ''' </summary>
    Public Function RemoveCRandLF(ByRef TotalText As String) As String
        Dim Result As String = ""
        Dim Start, Current, LastChar As Short

        Start = 1
        LastChar = Len(TotalText)
        For Current = Start To LastChar
            Select Case Mid(TotalText, Current, 1)
                Case vbCr, vbLf
                    'do nothing
                Case Else
                    Result = Result & Mid(TotalText, Current, 1)
            End Select
        Next

        Return Result
    End Function
    ''' <summary>
    ''' Same as RemoveCRandLF, but only LF is dropped and CR is kept.
    ''' </summary>
    Public Function RemoveLF(ByRef TextValue As String) As String
        Dim Result As String = ""
        Dim Start, Current, LastChar As Short

        Start = 1

        LastChar = Len(TextValue)
        For Current = Start To LastChar
            If Mid(TextValue, Current, 1) <> vbLf Then
                Result = Result & Mid(TextValue, Current, 1)
            End If
        Next

        Return Result

    End Function

    Public Sub ShowConnectedState()
        Dim msg As String
        If Connected Then
            frmMain.lblConnected.Text = "The Unit is Connected"
            frmMain.lblConnected.ForeColor = Color.Blue
            frmMain.SerialPort1.Write("@" & Axis & "$" & vbCr)
            Pause(0.1!)
            msg = ReceiveAscii()

            ' The version text is cut from fixed positions in the reply: characters 4 to 5 and 8
            ' to 11.
            frmMain.lblVersion.Text = "Version: SMC" & Mid(msg, 4, 2) & ", Revision: " & Mid(msg, 8, 4)
            frmMain.lblVersion.ForeColor = Color.Blue
            frmMain.lblVersion.Visible = True
            frmMain.mnuProgram.Enabled = True

        Else
            frmMain.lblConnected.Text = "The Unit is NOT Connected"
            frmMain.lblConnected.ForeColor = Color.Red
            frmMain.lblVersion.Visible = False
            frmMain.mnuProgram.Enabled = False
        End If
    End Sub

    Public Function OpenComport(ByRef Baud As Integer, ByRef Comport As String) As Boolean
        On Error GoTo HasError
        Dim msg As String

        ' An already open port is left alone, with its settings unchanged.
        If frmMain.SerialPort1.IsOpen Then
            msg = "Com Port " & frmMain.SerialPort1.PortName & " is already open"
            ErrorMessage = msg
            Return False
        End If

        frmMain.SerialPort1.BaudRate = Baud
        frmMain.SerialPort1.Parity = System.IO.Ports.Parity.None
        frmMain.SerialPort1.DataBits = 8
        frmMain.SerialPort1.StopBits = System.IO.Ports.StopBits.One
        frmMain.SerialPort1.PortName = Comport
        frmMain.SerialPort1.Open()
        Return True

' Any error in the port setup lands here. The function then ends without a Return, so it yields
' False.
HasError:
        Connected = False
        ErrorMessage = "Error Opening " & Comport & " - The com port is already open by another device (mouse, modem, etc.) or it does not exist."

    End Function

    Public Function TryToConnect(ByRef Axis As String) As Boolean
        On Error GoTo HasError

        Dim TempStr As String

        If Not frmMain.SerialPort1.IsOpen Then
            ErrorMessage = "The Com Port is not Open!"
            Return False
        End If

        ' Clears out stale bytes so the handshake replies are not mixed with earlier data.
        If frmMain.SerialPort1.BytesToRead > 0 Then
            TempStr = ReceiveAscii()
        End If

        'Send a command via Serial port to Change Echo to OFF
        frmMain.SerialPort1.Write("@" & Axis & "!" & vbCr)
        Pause(0.5!)

        ' The reply to the echo-off command is read only to empty the buffer.
        If BufferHasData() Then TempStr = ReceiveAscii()

        frmMain.SerialPort1.Write("@" & Axis & "$" & vbCr)
        Pause(0.5!)

        If BufferHasData() Then
            TempStr = ReceiveAscii()
        Else
            ' A single space makes the prefix test below fail when no reply came.
            TempStr = " "
        End If

        ' Only a reply starting with SMCIO counts as connected. Either way ShowConnectedState
        ' refreshes the form.
        If Left(TempStr, 5) = "SMCIO" Then
            Connected = True
            ShowConnectedState()
            Return True
        Else
            ErrorMessage = "Did Not Connect"
            Connected = False
            ShowConnectedState()
            Return False
        End If

HasError:
        MsgBox("An Error occurred while trying to connect", MsgBoxStyle.Critical)
        Connected = False
        Return False
    End Function
    Public Function OpenAndConnect() As Boolean
        ' Rows 0, 1 and 2 of the Config table, column 2, hold the port, baud rate and axis, in
        ' that order.
        Comport = dsConfig.Tables("Config").Rows(0).Item(2)
        BaudRate = dsConfig.Tables("Config").Rows(1).Item(2)
        Axis = dsConfig.Tables("Config").Rows(2).Item(2)
        ' The axis is cut to two characters, and a trailing space is dropped, so "3 " becomes "3"
        ' while "12" stays "12".
        Axis = Left(Axis, 2)
        If Mid(Axis, 2, 1) = " " Then Axis = Left(Axis, 1)

        If Not OpenComport(BaudRate, Comport) Then
            Return False
        End If
        If TryToConnect(Axis) Then
            Return True
        End If
        Return False
    End Function
End Module
