' Shows the current axis from SMC_COMM, and on OK stores a typed value in SMC_COMM.Axis and saves
' it to the Config table through daConfig.
Imports System.Data.OleDb
Public Class frmAxisSelect

    Private Sub frmAxisSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblCurrentAxis.Text = "Current Axis: " & SMC_COMM.Axis
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Empty input leaves the axis unchanged, but the form still closes.
        If txtSelectAxis.Text <> "" Then
            SMC_COMM.Axis = txtSelectAxis.Text
            'Update the configuration data base table
            SMC_COMM.dsConfig.Tables("Config").Rows(2).Item(2) = SMC_COMM.Axis
            ' Creating the builder gives daConfig generated update commands, which the following
            ' Update relies on.
            Dim builder As OleDbCommandBuilder = New OleDbCommandBuilder(SMC_COMM.daConfig)
            SMC_COMM.daConfig.Update(SMC_COMM.dsConfig, "Config")
        End If
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub txtSelectAxis_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSelectAxis.KeyUp
        Dim FoundMatch As Boolean
        Dim NumberLength As Short
        Dim CharPointer As Short
        Dim i As Short
        NumberLength = Len(txtSelectAxis.Text)
        For CharPointer = 1 To NumberLength
            FoundMatch = False
            For i = 0 To 9
                ' Str adds a leading space for non-negative numbers (Str(5) is " 5"), so Right
                ' keeps only the digit.
                If Mid(txtSelectAxis.Text, CharPointer, 1) = Microsoft.VisualBasic.Right(Str(i), 1) Then
                    FoundMatch = True
                    Exit For
                End If
            Next i
            If Not FoundMatch Then
                ' Any non-digit clears the whole entry, so "12a" becomes "".
                txtSelectAxis.Text = ""
            End If
        Next CharPointer
    End Sub
End Class
