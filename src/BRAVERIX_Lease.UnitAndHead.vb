' Handles entry for the lease form's unit and head-of-household fields. Enter handlers turn a box
' blue and select its text. KeyDown handlers move focus through the chain Tx1 to Tx8, forward with
' Enter or Down and back with Up. Validating handlers copy trimmed text into shared BRAVERIX_Var
' fields and set the text back to black. The birth date box Tx4 is typed as eight digits and
' checked against Tnt1, the name last stored by Tx3_Validating. Each check box mirrors its state
' into its own TntNA field.
Partial Public Class BRAVERIX_Lease
    Inherits System.Windows.Forms.Form

    'Return/Down Arrow=Next Field - Up Arrow=Previous Field

    ''' <summary>
    ''' The unit, address, name and relationship boxes turn blue while they are edited and select
    ''' their text, so that new typing replaces the old value.
    ''' </summary>
    Private Sub Tx1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx1.Enter, Tx2.Enter, Tx3.Enter, Tx5.Enter, Tx6.Enter
        Dim Tx As TextBox = sender
        Tx.ForeColor = Color.Blue
        ' The limit is set again on every entry and only restricts further typing, so text already
        ' longer than 30 characters is not cut.
        Tx.MaxLength = 30
        Tx.SelectionStart = 0
        ' Selecting from 0 for the full length highlights the whole value, including an empty one.
        Tx.SelectionLength = Len(Tx.Text)
    End Sub

    Private Sub Tx1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx1.KeyDown
        ' Tx1 is first in the chain, so it handles no Up key. The CanFocus test skips the move
        ' when Tx2 is disabled or hidden.
        If e.KeyCode = Keys.Enter Then
            If Tx2.CanFocus = True Then Tx2.Focus()

        ElseIf e.KeyCode = Keys.Down Then
            If Tx2.CanFocus = True Then Tx2.Focus()
        End If
    End Sub

    Private Sub Tx1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx1.Validating
        ' Validating runs as focus leaves the box. e.Cancel is never set here, so the trimmed
        ' value is stored and focus moves on.
        BRAVERIX_Var.Unit_No = Tx1.Text.Trim
        Tx1.ForeColor = Color.Black
    End Sub

    Private Sub Tx2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx2.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx3.CanFocus = True Then Tx3.Focus()

        ElseIf e.KeyCode = Keys.Up Then
            If Tx1.CanFocus = True Then Tx1.Focus()

        ElseIf e.KeyCode = Keys.Down Then
            If Tx3.CanFocus = True Then Tx3.Focus()
        End If
    End Sub

    Private Sub Tx2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx2.Validating
        BRAVERIX_Var.Unit_Add = Tx2.Text.Trim
        Tx2.ForeColor = Color.Black
    End Sub

    Private Sub Tx3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx3.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx4.CanFocus = True Then Tx4.Focus()

        ElseIf e.KeyCode = Keys.Up Then
            If Tx2.CanFocus = True Then Tx2.Focus()

        ElseIf e.KeyCode = Keys.Down Then
            If Tx4.CanFocus = True Then Tx4.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The head tenant's name, which Tx4_Validating reads to decide whether a member #1 birth date
    ''' is required.
    ''' </summary>
    Private Sub Tx3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx3.Validating
        BRAVERIX_Var.Tnt1 = Tx3.Text.Trim
        Tx3.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' The birth date boxes strip the slashes of the shown date, so that the eight digits are
    ''' edited.
    ''' </summary>
    Private Sub Tx4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx4.Enter, Tx7.Enter
        Dim Tx As TextBox = sender
        Tx.ForeColor = Color.Blue
        ' Takes characters 1-2, 4-5 and 7-10 of the slashed display. For example, "03/15/1980"
        ' becomes "03151980". An empty box stays empty because Mid returns "" when the start is
        ' past the end.
        Tx.Text = Mid(Tx.Text, 1, 2) & Mid(Tx.Text, 4, 2) & Mid(Tx.Text, 7, 4)
        ' Eight matches the unslashed digits. Tx4_Validating sets it back to 10 when it leaves a
        ' slashed or cleared box.
        Tx.MaxLength = 8
        Tx.SelectionStart = 0
        Tx.SelectionLength = Len(Tx.Text)
    End Sub

    Private Sub Tx4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx4.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx5.CanFocus = True Then Tx5.Focus()

        ElseIf e.KeyCode = Keys.Up Then
            If Tx3.CanFocus = True Then Tx3.Focus()

        ElseIf e.KeyCode = Keys.Down Then
            If Tx5.CanFocus = True Then Tx5.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same four-way check as Tx7_Validating, but for member #1. It reads Tnt1 from
    ''' Tx3_Validating and writes Tnt1_BD.
    ''' </summary>
    Private Sub Tx4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx4.Validating
        ' Cleared first, so every branch except the valid-date one leaves Tnt1_BD empty.
        BRAVERIX_Var.Tnt1_BD = ""

        ' Four cases follow. A name with no date asks for the date. A date with no name discards
        ' the date and sends focus to Tx3. Both empty is accepted as blank. Both filled goes on to
        ' the date checks.
        If Tx4.Text.Trim = "" And BRAVERIX_Var.Tnt1.Trim <> "" Then
            MsgBox("Member #1 - Birth Date must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            ' Focus is pulled back to Tx4, but e.Cancel is not set.
            Tx4.Focus()

        ElseIf Tx4.Text.Trim <> "" And BRAVERIX_Var.Tnt1.Trim = "" Then
            ' The typed digits are thrown away because a birth date without a name is not kept.
            Tx4.Text = ""
            Tx4.MaxLength = 10
            Tx4.ForeColor = Color.Black
            MsgBox("Member #1 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx3.Focus()

        ElseIf Tx4.Text.Trim = "" And BRAVERIX_Var.Tnt1.Trim = "" Then
            Tx4.Text = ""
            Tx4.MaxLength = 10
            Tx4.ForeColor = Color.Black
        Else

            ' Only the length is checked here. Non-digit characters are left for IsDate to reject.
            If Len(Trim(Tx4.Text)) <> 8 Then
                MsgBox("Member #1 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx4.Text = ""
                If Tx4.CanFocus = True Then Tx4.Focus()
            Else

                ' Rebuilds the digits as year, month, day. For example, "03151980" becomes
                ' "1980,03,15", which IsDate accepts, while "02301980" becomes "1980,02,30", which
                ' fails because February has no 30th.
                Dim Tmp1 As String = Mid(Tx4.Text, 5, 4) & "," & Mid(Tx4.Text, 1, 2) & "," & Mid(Tx4.Text, 3, 2)
                If IsDate(Tmp1) = True Then
                    ' Stored as the eight bare digits, without slashes.
                    BRAVERIX_Var.Tnt1_BD = Tx4.Text.Trim
                    Tx4.MaxLength = 10
                    ' Redisplays "03151980" as "03/15/1980". Tx4_Enter strips these slashes again
                    ' on the next entry.
                    Tx4.Text = Mid(Tx4.Text, 1, 2) & "/" & Mid(Tx4.Text, 3, 2) & "/" & Mid(Tx4.Text, 5, 4)
                    Tx4.ForeColor = Color.Black

                Else
                    MsgBox("Member #1 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                    Tx4.Text = ""
                    If Tx4.CanFocus = True Then Tx4.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub Tx5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx5.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx6.CanFocus = True Then Tx6.Focus()

        ElseIf e.KeyCode = Keys.Up Then
            If Tx4.CanFocus = True Then Tx4.Focus()

        ElseIf e.KeyCode = Keys.Down Then
            If Tx6.CanFocus = True Then Tx6.Focus()
        End If
    End Sub

    Private Sub Tx5_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx5.Validating
        ' Same pattern as the other text boxes: trimmed text into the shared field, then the color
        ' is reset.
        BRAVERIX_Var.Tnt1_RHead = Tx5.Text.Trim
        Tx5.ForeColor = Color.Black
    End Sub

    Private Sub Tx6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx6.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx7.CanFocus = True Then Tx7.Focus()

        ElseIf e.KeyCode = Keys.Up Then
            If Tx5.CanFocus = True Then Tx5.Focus()

        ElseIf e.KeyCode = Keys.Down Then
            If Tx7.CanFocus = True Then Tx7.Focus()
        End If
    End Sub

    Private Sub Tx6_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx6.Validating
        ' Only the trimmed text is stored. Nothing here ties it to Tx7's date.
        BRAVERIX_Var.Tnt2 = Tx6.Text.Trim
        Tx6.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Tx7 closes this part of the chain and hands focus on to Tx8.
    ''' </summary>
    Private Sub Tx7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx7.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx8.CanFocus = True Then Tx8.Focus()

        ElseIf e.KeyCode = Keys.Up Then
            If Tx6.CanFocus = True Then Tx6.Focus()

        ElseIf e.KeyCode = Keys.Down Then
            If Tx8.CanFocus = True Then Tx8.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Each member's check box is kept in its TntNA as 1 when ticked and 0 when not.
    ''' </summary>
    Private Sub Chk1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk1.CheckedChanged
        ' Runs on every toggle, including when Checked is set in code, so the field always matches
        ' the box after a change.
        Tnt1A = If(Chk1.Checked, 1, 0)
    End Sub

    Private Sub Chk2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk2.CheckedChanged
        Tnt2A = If(Chk2.Checked, 1, 0)
    End Sub

    Private Sub Chk3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk3.CheckedChanged
        Tnt3A = If(Chk3.Checked, 1, 0)
    End Sub

    Private Sub Chk4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk4.CheckedChanged
        Tnt4A = If(Chk4.Checked, 1, 0)
    End Sub

    Private Sub Chk5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk5.CheckedChanged
        Tnt5A = If(Chk5.Checked, 1, 0)
    End Sub

    Private Sub Chk6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk6.CheckedChanged
        Tnt6A = If(Chk6.Checked, 1, 0)
    End Sub

    Private Sub Chk7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk7.CheckedChanged
        Tnt7A = If(Chk7.Checked, 1, 0)
    End Sub

    Private Sub Chk8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk8.CheckedChanged
        Tnt8A = If(Chk8.Checked, 1, 0)
    End Sub

    Private Sub Chk9_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk9.CheckedChanged
        Tnt9A = If(Chk9.Checked, 1, 0)
    End Sub

    Private Sub Chk10_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk10.CheckedChanged
        Tnt10A = If(Chk10.Checked, 1, 0)
    End Sub

End Class
