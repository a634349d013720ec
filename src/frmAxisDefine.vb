Public Class frmAxisDefine
    Dim WasOpen As Short
    Dim TempVar As String

    Private Sub frmAxisDefine_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            'check to see if the com port is already open
            'if it is not open, open it
            If Not frmMain.SerialPort1.IsOpen Then
                ' WasOpen records whether this form opened the port, so closing the form closes
                ' only a port it opened itself.
                WasOpen = 0
                frmMain.SerialPort1.Open()
            Else
                WasOpen = 1
            End If

            ' Stale bytes are drained so the "@%" reply is not mixed with earlier data. If there
            ' is no reply, the label shows only its prefix.
            If BufferHasData() Then ReceiveAscii()
            'retreive the current instrument identification
            frmMain.SerialPort1.Write("@%" & vbCr)
            Pause(0.05!)
            TempVar = ReceiveAscii()
            lblCurrentAxis.Text = lblCurrentAxis.Text & TempVar
        Catch
            MsgBox("Error Opening " & Comport & " - The com port is already open by another device (mouse, modem, etc.) or it does not exist.")
            Me.Close()
        End Try

    End Sub
    Private Sub frmAxisDefine_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'But only close the serial port if the com port was originally closed when this screen was opened
        If WasOpen = 0 Then
            frmMain.SerialPort1.Close()
        End If
    End Sub
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' A blank field sends nothing. Otherwise "@~", the new id and CR go out as one command.
        If txtChangeAxis.Text <> "" Then
            'send the command to change the id, followed by the new id
            frmMain.SerialPort1.Write("@~")
            frmMain.SerialPort1.Write(txtChangeAxis.Text)
            frmMain.SerialPort1.Write(vbCr)
        End If
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub txtChangeAxis_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtChangeAxis.KeyUp
        Dim Current, I As Int16
        Dim FoundMatch As Boolean

        'Remove all invalid characters from the text box
        For Current = 1 To Len(txtChangeAxis.Text)
            FoundMatch = False
            For I = 0 To 9
                ' Str adds a leading space for non-negative numbers, so Right keeps only the
                ' digit, e.g. Str(7) = " 7" gives "7".
                If Mid(txtChangeAxis.Text, Current, 1) = Microsoft.VisualBasic.Right(Str(I), 1) Then
                    FoundMatch = True
                    Exit For
                End If
            Next I
            ' Any non-digit clears the whole box, not just that character.
            If FoundMatch = False Then
                txtChangeAxis.Text = ""
            End If
        Next Current

    End Sub
End Class
