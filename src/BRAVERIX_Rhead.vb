''' <summary>
''' Lets the user pick a relationship to the head of household for one member and passes the result
''' back through shared state. The caller sets Frm to the member's number, OK stores the text in
''' that member's RHead variable and lease-form box, and Cncl reports 0 for a choice or 1 for
''' cancel.
''' </summary>
Public Class BRAVERIX_Rhead

    ''' <summary>
    ''' Puts the chosen relationship into the box and variable of member Frm, and tells the caller
    ''' through Cncl = 0 that one was chosen.
    ''' </summary>
    Private Sub Cmd_OK_Click(sender As Object, e As EventArgs) Handles Cmd_OK.Click

        Dim RHead As String = ListBox1.Text

        ' With nothing selected the dialog stays open and Cncl is left as it was.
        If ListBox1.SelectedItems.Count = 0 Then
            MsgBox("Relationship has not been selected!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Relationship to Head ...")
            Exit Sub
        End If

        ' Members 1 to 8 use every third box from Tx5 to Tx26; members 9 and 10 use Tx40 and Tx43.
        Select Case Frm
            Case 1
                Tnt1_RHead = RHead
                BRAVERIX_Lease.Tx5.Text = RHead
            Case 2
                Tnt2_RHead = RHead
                BRAVERIX_Lease.Tx8.Text = RHead
            Case 3
                Tnt3_RHead = RHead
                BRAVERIX_Lease.Tx11.Text = RHead
            Case 4
                Tnt4_RHead = RHead
                BRAVERIX_Lease.Tx14.Text = RHead
            Case 5
                Tnt5_RHead = RHead
                BRAVERIX_Lease.Tx17.Text = RHead
            Case 6
                Tnt6_RHead = RHead
                BRAVERIX_Lease.Tx20.Text = RHead
            Case 7
                Tnt7_RHead = RHead
                BRAVERIX_Lease.Tx23.Text = RHead
            Case 8
                Tnt8_RHead = RHead
                BRAVERIX_Lease.Tx26.Text = RHead
            Case 9
                Tnt9_RHead = RHead
                BRAVERIX_Lease.Tx40.Text = RHead
            Case 10
                Tnt10_RHead = RHead
                BRAVERIX_Lease.Tx43.Text = RHead
        End Select

        ' Reached even when Frm is outside 1 to 10, so nothing is stored yet the caller still sees
        ' a choice.
        Cncl = 0
        Me.Close()

    End Sub

    Private Sub Cmd_Cancel_Click(sender As Object, e As EventArgs) Handles Cmd_Cancel.Click

        Cncl = 1
        Me.Close()

    End Sub

End Class
