Public Class BRAVERIX_Setup

    ''' <summary>
    ''' Makes the System Information file from its master and saves the LAN typed in as its first
    ''' row. The dialog stays open when Save_SYS_File reports a failure through Cncl.
    ''' </summary>
    Private Sub Cmd_OK_Click(sender As Object, e As EventArgs) Handles Cmd_OK.Click

        LAN = Tx1.Text.Trim
        System.IO.File.Copy(App_Path & "/RRHAINSYS.M03", App_Path & "/RRHAINSYS.MDB", True)
        Save_SYS_File()
        If Cncl = 0 Then
            Me.Close()
        End If

    End Sub

    Private Sub Cmd_Cancel_Click(sender As Object, e As EventArgs) Handles Cmd_Cancel.Click

        Me.Close()

    End Sub

End Class
