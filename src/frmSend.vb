Public Class frmSend
    Private Sub frmSend_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Command As String
        Dim i As Short

        frmMain.MouseHourglass()

        ' Discard leftover input so it is not taken for a reply later.
        If frmMain.SerialPort1.BytesToRead > 0 Then
            ReceiveAscii()
        End If
        ' B0 starts storing at address 0; the commands that follow are stored up to the Q.
        frmMain.SerialPort1.Write("@" & Axis & "B0" & vbCr)
        ListBox1.Items.Add("B0")

        For i = 0 To dsProgram.Tables("Program").Rows.Count - 1
            Command = dsProgram.Tables("Program").Rows(i)(2)
            ' Rows that take no memory (labels, B) are not sent.
            If CheckBytes(Command, i) > 0 Then
                Command = LabelToAddress(Command)
                frmMain.SerialPort1.Write("@" & Axis & Command & vbCr)
                ListBox1.Items.Add(Command)
            End If
        Next i

        frmMain.MouseNormal()
    End Sub

    ''' <summary>
    ''' A jump's label is replaced by the byte address (column 1) of the row S+label, the form that
    ''' Upload reads back. A label that no row defines is sent as it stands.
    ''' </summary>
    Private Function LabelToAddress(ByVal Command As String) As String
        Dim Label, Head, Tail As String

        Select Case Microsoft.VisualBasic.Left(Command, 1)
            Case "X"
                Head = "X"
                Label = Mid(Command, 2)
                Tail = ""
            Case "C"
                If Len(Command) <= 2 Then Return Command
                Head = Microsoft.VisualBasic.Left(Command, 2)
                Label = Mid(Command, 3)
                Tail = ""
            Case "<", ">"
                If InStr(Command, "_") = 0 Then Return Command
                Head = Microsoft.VisualBasic.Left(Command, 1)
                Label = Mid(Command, 2, InStr(Command, "_") - 2)
                Tail = Mid(Command, InStr(Command, "_"))
            Case Else
                Return Command
        End Select

        For Each Row As DataRow In dsProgram.Tables("Program").Rows
            If Row(2) = "S" & Label Then
                Return Head & Row(1) & Tail
            End If
        Next
        Return Command
    End Function

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Close()
    End Sub
End Class
