''' <summary>
''' Shows the program stored in the controller as one list row per line when the form opens.
''' Leftover input is drained, the query goes out over frmMain's serial port, and the reply is split
''' on carriage returns up to a Q, which is added back as the last row.
''' </summary>
Public Class frmView
    Private Sub frmView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim FinalString(1000), Response As String
        Dim StartChar, LineCount, LineIndex, i As Int16

        frmMain.MouseHourglass()

        ' Reads and discards leftover bytes so the reply parsed below starts with the listing.
        If frmMain.SerialPort1.BytesToRead > 0 Then
            ReceiveAscii()
        End If
        frmMain.SerialPort1.Write("@" & Axis & "*0" & vbCr)  'query program in controller memory
        Pause(0.5)          'maybe unnecessary; I haven't checked, but maybe takes time to load program from memory???
        Response = ReceiveAscii()        'the controller also sends out a prompt (">")

        LineCount = 0
        StartChar = 1
        i = 1
        ' Example: "A\rB\rQ>" gives rows A and B; scanning halts at the first Q.
        Do Until StartChar > Len(Response) OrElse Mid(Response, StartChar, 1) = "Q"
            If Mid(Response, StartChar, 1) = vbCr Then
                FinalString(i) = Mid(Response, 1, StartChar - 1)
                LineCount = LineCount + 1
                Response = Mid(Response, StartChar + 1)
                i += 1
                ' Set to zero because the increment below restarts scanning at the first character
                ' of the trimmed remainder.
                StartChar = 0
            End If
            StartChar = StartChar + 1
        Loop

        For LineIndex = 1 To LineCount
            ListBox1.Items.Add(FinalString(LineIndex))
        Next LineIndex
        ListBox1.Items.Add("Q")

        frmMain.MouseNormal()

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Close()
    End Sub
End Class
