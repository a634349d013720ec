''' <summary>
''' Shows an error code read from the device: loading runs the same read as the Read button, which
''' checks the connection, empties waiting input, sends a query over frmMain's serial port and shows
''' the reply.
''' </summary>
Public Class frmErrorCodes

    Private Sub frmErrorCodes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmdRead_Click(Me, New System.EventArgs)
    End Sub

    Private Sub cmdRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRead.Click
        If Not Connected Then
            NotConnectedMessage()
            Exit Sub
        End If

        ' Reading waiting data first stops old input from being shown as the error code.
        If BufferHasData() Then ReceiveAscii()
        ' The same query Verify Parameters uses for the error code.
        frmMain.SerialPort1.Write("@" & Axis & "!" & vbCr)
        Pause(0.05!)
        lblErrorCode.Text = "Error Code: " & RemoveCRandLF(ReceiveAscii())
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
