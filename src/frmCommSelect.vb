''' <summary>
''' Shows the saved serial port and baud rate from SMC_COMM. On OK it copies the edited values back
''' to SMC_COMM and saves them to the Config table through daConfig. Cancel closes without saving.
''' </summary>
Public Class frmCommSelect

    Private Sub frmCommSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtComport.Text = SMC_COMM.Comport
        cbBaudRate.Text = SMC_COMM.BaudRate
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        SMC_COMM.Comport = txtComport.Text
        SMC_COMM.BaudRate = cbBaudRate.Text
        'Update the configuration data base table
        SMC_COMM.dsConfig.Tables("Config").Rows(0).Item(2) = SMC_COMM.Comport
        SMC_COMM.dsConfig.Tables("Config").Rows(1).Item(2) = SMC_COMM.BaudRate
        ' Creating the builder attaches it to daConfig, so Update can generate the command that
        ' writes the changed rows.
        Dim builder As OleDb.OleDbCommandBuilder = New OleDb.OleDbCommandBuilder(SMC_COMM.daConfig)
        SMC_COMM.daConfig.Update(SMC_COMM.dsConfig, "Config")
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
