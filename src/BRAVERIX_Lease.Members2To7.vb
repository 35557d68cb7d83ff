Partial Public Class BRAVERIX_Lease
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chooses among four cases by whether the date box is blank and whether the stored member #2
    ''' name Tnt2 is blank. Only the last case, where both are filled, checks the date itself.
    ''' e.Cancel is never set, so the handler asks for focus with Focus calls instead of holding it
    ''' through the event.
    ''' </summary>
    Private Sub Tx7_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx7.Validating
        ' Cleared first so that every path except a fully valid date leaves Tnt2_BD empty. A date
        ' that was accepted earlier is dropped as soon as the box is revalidated with missing or
        ' bad input.
        BRAVERIX_Var.Tnt2_BD = ""

        ' Reads Tnt2, not the Tx6 box, so the name must already have been stored by its own
        ' Validating handler. A name that was typed but not yet validated counts as blank here.
        If Tx7.Text.Trim = "" And BRAVERIX_Var.Tnt2.Trim <> "" Then
            MsgBox("Member #2 - Birth Date must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx7.Focus()

        ElseIf Tx7.Text.Trim <> "" And BRAVERIX_Var.Tnt2.Trim = "" Then
            ' A date without a name is thrown away rather than kept. MaxLength goes back to 10 so
            ' the box is in its display state before focus is sent to the name box Tx6.
            Tx7.Text = ""
            Tx7.MaxLength = 10
            Tx7.ForeColor = Color.Black
            MsgBox("Member #2 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx6.Focus()

        ElseIf Tx7.Text.Trim = "" And BRAVERIX_Var.Tnt2.Trim = "" Then
            ' Both blank is an allowed empty row: nothing is stored, and the box is reset to its
            ' display state with black text.
            Tx7.Text = ""
            Tx7.MaxLength = 10
            Tx7.ForeColor = Color.Black
        Else

            ' The Enter handlers strip the slashes and cap typing at 8 characters, so any entry
            ' shorter than that fails here and is cleared. For example, 3151990 has only seven
            ' characters.
            If Len(Trim(Tx7.Text)) <> 8 Then
                MsgBox("Member #2 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx7.Text = ""
                If Tx7.CanFocus = True Then Tx7.Focus()
            Else

                ' Reorders the month-day-year digits into year,month,day for IsDate. For 03151990
                ' this gives 1990,03,15.
                Dim Tmp1 As String = Mid(Tx7.Text, 5, 4) & "," & Mid(Tx7.Text, 1, 2) & "," & Mid(Tx7.Text, 3, 2)
                ' The length check above does not look at digit values, so this is where an
                ' impossible date is caught. For example, 02301990 becomes 1990,02,30 and goes to
                ' the Else branch.
                If IsDate(Tmp1) = True Then
                    ' The stored value keeps the raw eight digits with no slashes, such as
                    ' 03151990. Only the box shows the slashed form.
                    BRAVERIX_Var.Tnt2_BD = Tx7.Text.Trim
                    Tx7.MaxLength = 10
                    ' Builds the 10-character display form, turning 03151990 into 03/15/1990.
                    ' Enter handlers such as Tx10_Enter expect slashes at positions 3 and 6 when
                    ' they strip them again.
                    Tx7.Text = Mid(Tx7.Text, 1, 2) & "/" & Mid(Tx7.Text, 3, 2) & "/" & Mid(Tx7.Text, 5, 4)
                    Tx7.ForeColor = Color.Black

                Else
                    ' Invalid text is cleared rather than left for correction, so the user retypes
                    ' all eight digits.
                    MsgBox("Member #2 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                    Tx7.Text = ""
                    If Tx7.CanFocus = True Then Tx7.Focus()
                End If
            End If
        End If

    End Sub


    Private Sub Tx8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx8.TextChanged

    End Sub

    ''' <summary>
    ''' Blue text marks the box being edited, and Validating turns it back to black. Selecting the
    ''' whole text lets new typing replace the old value in one go. The 30-character limit applies
    ''' to typing, not to text already in the box.
    ''' </summary>
    Private Sub Tx8_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx8.Enter
        Tx8.ForeColor = Color.Blue
        Tx8.MaxLength = 30
        Tx8.SelectionStart = 0
        Tx8.SelectionLength = Len(Tx8.Text)
    End Sub

    ''' <summary>
    ''' Enter and Down both move to Tx9, and Up goes back to Tx7. When the target cannot take focus,
    ''' the key has no effect and focus stays here. e.Handled is never set, so the text box still
    ''' receives the key as well.
    ''' </summary>
    Private Sub Tx8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx8.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx9.CanFocus = True Then Tx9.Focus()

        ElseIf e.KeyCode = Keys.Up Then
            If Tx7.CanFocus = True Then Tx7.Focus()

        ElseIf e.KeyCode = Keys.Down Then
            If Tx9.CanFocus = True Then Tx9.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Runs when focus leaves the box and is the only place Tnt2_RHead is filled. It does not check
    ''' whether member #2 has a name or a birth date.
    ''' </summary>
    Private Sub Tx8_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx8.Validating
        BRAVERIX_Var.Tnt2_RHead = Tx8.Text.Trim
        Tx8.ForeColor = Color.Black
    End Sub

    Private Sub Tx9_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx9.TextChanged

    End Sub

    Private Sub Tx9_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx9.Enter
        Tx9.ForeColor = Color.Blue
        Tx9.MaxLength = 30
        Tx9.SelectionStart = 0
        Tx9.SelectionLength = Len(Tx9.Text)
    End Sub

    Private Sub Tx9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx9.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx10.CanFocus = True Then Tx10.Focus()

        ElseIf e.KeyCode = Keys.Up Then
            If Tx8.CanFocus = True Then Tx8.Focus()

        ElseIf e.KeyCode = Keys.Down Then
            If Tx10.CanFocus = True Then Tx10.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The Tnt3 value written here is what Tx10_Validating reads to decide whether a member #3
    ''' birth date is required or must be thrown away. Clearing this box and leaving it sets Tnt3 to
    ''' an empty string.
    ''' </summary>
    Private Sub Tx9_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx9.Validating
        BRAVERIX_Var.Tnt3 = Tx9.Text.Trim
        Tx9.ForeColor = Color.Black
    End Sub

    Private Sub Tx10_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx10.TextChanged

    End Sub

    ''' <summary>
    ''' Turns the slashed display form back into raw digits for editing by taking characters 1-2,
    ''' 4-5 and 7-10, so 03/15/1990 becomes 03151990. A blank box stays blank, because Mid past the
    ''' end of a string returns an empty string.
    ''' </summary>
    Private Sub Tx10_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx10.Enter

        Tx10.ForeColor = Color.Blue
        Tx10.Text = Mid(Tx10.Text, 1, 2) & Mid(Tx10.Text, 4, 2) & Mid(Tx10.Text, 7, 4)
        ' Eight matches the digit-only form that Tx10_Validating requires. The limit is raised
        ' back to 10 when the box returns to its display form.
        Tx10.MaxLength = 8
        Tx10.SelectionStart = 0
        Tx10.SelectionLength = Len(Tx10.Text)
    End Sub

    Private Sub Tx10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx10.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx11.CanFocus = True Then Tx11.Focus()

        ElseIf e.KeyCode = Keys.Up Then
            If Tx9.CanFocus = True Then Tx9.Focus()

        ElseIf e.KeyCode = Keys.Down Then
            If Tx11.CanFocus = True Then Tx11.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same four-way check as Tx7_Validating, but for member #3. It reads Tnt3 from
    ''' Tx9_Validating and writes Tnt3_BD. When the name is missing, it clears the date and sends
    ''' focus to Tx9.
    ''' </summary>
    Private Sub Tx10_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx10.Validating
        BRAVERIX_Var.Tnt3_BD = ""

        If Tx10.Text.Trim = "" And BRAVERIX_Var.Tnt3.Trim <> "" Then
            MsgBox("Member #3 - Birth Date must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx10.Focus()

        ElseIf Tx10.Text.Trim <> "" And BRAVERIX_Var.Tnt3.Trim = "" Then
            Tx10.Text = ""
            Tx10.MaxLength = 10
            Tx10.ForeColor = Color.Black
            MsgBox("Member #3 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx9.Focus()

        ElseIf Tx10.Text.Trim = "" And BRAVERIX_Var.Tnt3.Trim = "" Then
            Tx10.Text = ""
            Tx10.MaxLength = 10
            Tx10.ForeColor = Color.Black
        Else

            If Len(Trim(Tx10.Text)) <> 8 Then
                MsgBox("Member #3 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx10.Text = ""
                If Tx10.CanFocus = True Then Tx10.Focus()
            Else

                ' Puts the year first, as in the member #2 check: 12311985 is tested as
                ' 1985,12,31.
                Dim Tmp1 As String = Mid(Tx10.Text, 5, 4) & "," & Mid(Tx10.Text, 1, 2) & "," & Mid(Tx10.Text, 3, 2)
                If IsDate(Tmp1) = True Then
                    BRAVERIX_Var.Tnt3_BD = Tx10.Text.Trim
                    Tx10.MaxLength = 10
                    ' After this line the box holds 10 characters, which is why MaxLength was
                    ' raised to 10 on the line above.
                    Tx10.Text = Mid(Tx10.Text, 1, 2) & "/" & Mid(Tx10.Text, 3, 2) & "/" & Mid(Tx10.Text, 5, 4)
                    Tx10.ForeColor = Color.Black

                Else
                    MsgBox("Member #3 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                    Tx10.Text = ""
                    If Tx10.CanFocus = True Then Tx10.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub Tx11_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx11.TextChanged

    End Sub

    Private Sub Tx11_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx11.Enter
        Tx11.ForeColor = Color.Blue
        Tx11.MaxLength = 30
        Tx11.SelectionStart = 0
        Tx11.SelectionLength = Len(Tx11.Text)
    End Sub

    Private Sub Tx11_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx11.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx12.CanFocus = True Then Tx12.Focus()

        ElseIf e.KeyCode = Keys.Up Then
            If Tx10.CanFocus = True Then Tx10.Focus()

        ElseIf e.KeyCode = Keys.Down Then
            If Tx12.CanFocus = True Then Tx12.Focus()
        End If
    End Sub

    Private Sub Tx11_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx11.Validating
        BRAVERIX_Var.Tnt3_RHead = Tx11.Text.Trim
        Tx11.ForeColor = Color.Black
    End Sub

    Private Sub Tx12_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx12.TextChanged

    End Sub

    Private Sub Tx12_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx12.Enter
        Tx12.ForeColor = Color.Blue
        Tx12.MaxLength = 30
        Tx12.SelectionStart = 0
        Tx12.SelectionLength = Len(Tx12.Text)
    End Sub

    Private Sub Tx12_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx12.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx13.CanFocus = True Then Tx13.Focus()

        ElseIf e.KeyCode = Keys.Up Then
            If Tx11.CanFocus = True Then Tx11.Focus()

        ElseIf e.KeyCode = Keys.Down Then
            If Tx13.CanFocus = True Then Tx13.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Feeds Tnt4 for member #4. Tx13_Validating depends on this handler having run before it when
    ''' it decides whether a birth date is required.
    ''' </summary>
    Private Sub Tx12_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx12.Validating
        BRAVERIX_Var.Tnt4 = Tx12.Text.Trim
        Tx12.ForeColor = Color.Black
    End Sub

    Private Sub Tx13_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx13.TextChanged

    End Sub

    Private Sub Tx13_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx13.Enter
        Tx13.ForeColor = Color.Blue
        ' Removes the slashes in the same way as Tx10_Enter. A box left blank by Validating stays
        ' blank, and a box showing 07/04/2001 becomes 07042001.
        Tx13.Text = Mid(Tx13.Text, 1, 2) & Mid(Tx13.Text, 4, 2) & Mid(Tx13.Text, 7, 4)
        Tx13.MaxLength = 8
        Tx13.SelectionStart = 0
        Tx13.SelectionLength = Len(Tx13.Text)
    End Sub

    Private Sub Tx13_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx13.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx14.CanFocus = True Then Tx14.Focus()

        ElseIf e.KeyCode = Keys.Up Then
            If Tx12.CanFocus = True Then Tx12.Focus()

        ElseIf e.KeyCode = Keys.Down Then
            If Tx14.CanFocus = True Then Tx14.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Member #4 version of the birth date check. It reads Tnt4 and writes Tnt4_BD, and a date
    ''' typed with no name sends focus back to Tx12.
    ''' </summary>
    Private Sub Tx13_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx13.Validating
        BRAVERIX_Var.Tnt4_BD = ""

        If Tx13.Text.Trim = "" And BRAVERIX_Var.Tnt4.Trim <> "" Then
            MsgBox("Member #4 - Birth Date must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx13.Focus()

        ElseIf Tx13.Text.Trim <> "" And BRAVERIX_Var.Tnt4.Trim = "" Then
            Tx13.Text = ""
            Tx13.MaxLength = 10
            Tx13.ForeColor = Color.Black
            MsgBox("Member #4 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx12.Focus()

        ElseIf Tx13.Text.Trim = "" And BRAVERIX_Var.Tnt4.Trim = "" Then
            Tx13.Text = ""
            Tx13.MaxLength = 10
            Tx13.ForeColor = Color.Black
        Else

            If Len(Trim(Tx13.Text)) <> 8 Then
                MsgBox("Member #4 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx13.Text = ""
                If Tx13.CanFocus = True Then Tx13.Focus()
            Else

                Dim Tmp1 As String = Mid(Tx13.Text, 5, 4) & "," & Mid(Tx13.Text, 1, 2) & "," & Mid(Tx13.Text, 3, 2)
                If IsDate(Tmp1) = True Then
                    BRAVERIX_Var.Tnt4_BD = Tx13.Text.Trim
                    Tx13.MaxLength = 10
                    Tx13.Text = Mid(Tx13.Text, 1, 2) & "/" & Mid(Tx13.Text, 3, 2) & "/" & Mid(Tx13.Text, 5, 4)
                    Tx13.ForeColor = Color.Black

                Else
                    MsgBox("Member #4 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                    Tx13.Text = ""
                    If Tx13.CanFocus = True Then Tx13.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub Tx14_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx14.TextChanged

    End Sub

    Private Sub Tx14_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx14.Enter
        Tx14.ForeColor = Color.Blue
        Tx14.MaxLength = 30
        Tx14.SelectionStart = 0
        Tx14.SelectionLength = Len(Tx14.Text)
    End Sub

    Private Sub Tx14_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx14.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx15.CanFocus = True Then Tx15.Focus()

        ElseIf e.KeyCode = Keys.Up Then
            If Tx13.CanFocus = True Then Tx13.Focus()

        ElseIf e.KeyCode = Keys.Down Then
            If Tx15.CanFocus = True Then Tx15.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Stores member #4's relationship in Tnt4_RHead as typed and trimmed. This does not depend on
    ''' whether a name or birth date exists.
    ''' </summary>
    Private Sub Tx14_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx14.Validating
        BRAVERIX_Var.Tnt4_RHead = Tx14.Text.Trim
        Tx14.ForeColor = Color.Black
    End Sub

    Private Sub Tx15_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx15.TextChanged

    End Sub

    Private Sub Tx15_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx15.Enter
        Tx15.ForeColor = Color.Blue
        Tx15.MaxLength = 30
        Tx15.SelectionStart = 0
        Tx15.SelectionLength = Len(Tx15.Text)
    End Sub

    Private Sub Tx15_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx15.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx16.CanFocus = True Then Tx16.Focus()

        ElseIf e.KeyCode = Keys.Up Then
            If Tx14.CanFocus = True Then Tx14.Focus()

        ElseIf e.KeyCode = Keys.Down Then
            If Tx16.CanFocus = True Then Tx16.Focus()
        End If
    End Sub

    Private Sub Tx15_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx15.Validating
        ' Feeds Tnt5 for member #5, which Tx16_Validating reads to choose its case.
        BRAVERIX_Var.Tnt5 = Tx15.Text.Trim
        Tx15.ForeColor = Color.Black
    End Sub

    Private Sub Tx16_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx16.TextChanged

    End Sub

    Private Sub Tx16_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx16.Enter

        Tx16.ForeColor = Color.Blue
        ' Removes the slashes in the same way as the other date boxes. Because the positions are
        ' fixed, it only gives the right digits when the box holds the slashed form from
        ' Tx16_Validating, or nothing.
        Tx16.Text = Mid(Tx16.Text, 1, 2) & Mid(Tx16.Text, 4, 2) & Mid(Tx16.Text, 7, 4)
        Tx16.MaxLength = 8
        Tx16.SelectionStart = 0
        Tx16.SelectionLength = Len(Tx16.Text)
    End Sub

    Private Sub Tx16_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx16.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx17.CanFocus = True Then Tx17.Focus()

        ElseIf e.KeyCode = Keys.Up Then
            If Tx15.CanFocus = True Then Tx15.Focus()

        ElseIf e.KeyCode = Keys.Down Then
            If Tx17.CanFocus = True Then Tx17.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Member #5 version of the birth date check. It reads Tnt5 and writes Tnt5_BD, which ends up
    ''' empty on any path except a valid eight-digit date.
    ''' </summary>
    Private Sub Tx16_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx16.Validating
        BRAVERIX_Var.Tnt5_BD = ""

        If Tx16.Text.Trim = "" And BRAVERIX_Var.Tnt5.Trim <> "" Then
            MsgBox("Member #5 - Birth Date must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx16.Focus()

        ElseIf Tx16.Text.Trim <> "" And BRAVERIX_Var.Tnt5.Trim = "" Then
            Tx16.Text = ""
            Tx16.MaxLength = 10
            Tx16.ForeColor = Color.Black
            MsgBox("Member #5 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx15.Focus()

        ElseIf Tx16.Text.Trim = "" And BRAVERIX_Var.Tnt5.Trim = "" Then
            Tx16.Text = ""
            Tx16.MaxLength = 10
            Tx16.ForeColor = Color.Black
        Else

            If Len(Trim(Tx16.Text)) <> 8 Then
                MsgBox("Member #5 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx16.Text = ""
                If Tx16.CanFocus = True Then Tx16.Focus()
            Else

                Dim Tmp1 As String = Mid(Tx16.Text, 5, 4) & "," & Mid(Tx16.Text, 1, 2) & "," & Mid(Tx16.Text, 3, 2)
                If IsDate(Tmp1) = True Then
                    ' Stores the eight digits unformatted, for example 11221975, before the next
                    ' line adds the slashes for display.
                    BRAVERIX_Var.Tnt5_BD = Tx16.Text.Trim
                    Tx16.MaxLength = 10
                    Tx16.Text = Mid(Tx16.Text, 1, 2) & "/" & Mid(Tx16.Text, 3, 2) & "/" & Mid(Tx16.Text, 5, 4)
                    Tx16.ForeColor = Color.Black

                Else
                    MsgBox("Member #5 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                    Tx16.Text = ""
                    If Tx16.CanFocus = True Then Tx16.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub Tx17_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx17.TextChanged

    End Sub

    Private Sub Tx17_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx17.Enter
        Tx17.ForeColor = Color.Blue
        Tx17.MaxLength = 30
        Tx17.SelectionStart = 0
        Tx17.SelectionLength = Len(Tx17.Text)
    End Sub

    Private Sub Tx17_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx17.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx18.CanFocus = True Then Tx18.Focus()

        ElseIf e.KeyCode = Keys.Up Then
            If Tx16.CanFocus = True Then Tx16.Focus()

        ElseIf e.KeyCode = Keys.Down Then
            If Tx18.CanFocus = True Then Tx18.Focus()
        End If
    End Sub

    Private Sub Tx17_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx17.Validating
        BRAVERIX_Var.Tnt5_RHead = Tx17.Text.Trim
        Tx17.ForeColor = Color.Black
    End Sub

    Private Sub Tx18_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx18.TextChanged

    End Sub

    Private Sub Tx18_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx18.Enter
        Tx18.ForeColor = Color.Blue
        Tx18.MaxLength = 30
        Tx18.SelectionStart = 0
        Tx18.SelectionLength = Len(Tx18.Text)
    End Sub

    Private Sub Tx18_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx18.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx19.CanFocus = True Then Tx19.Focus()

        ElseIf e.KeyCode = Keys.Up Then
            If Tx17.CanFocus = True Then Tx17.Focus()

        ElseIf e.KeyCode = Keys.Down Then
            If Tx19.CanFocus = True Then Tx19.Focus()
        End If
    End Sub

    Private Sub Tx18_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx18.Validating
        ' Feeds Tnt6 for member #6, the last name that a birth date check reads.
        BRAVERIX_Var.Tnt6 = Tx18.Text.Trim
        Tx18.ForeColor = Color.Black
    End Sub

    Private Sub Tx19_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx19.TextChanged

    End Sub

    Private Sub Tx19_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx19.Enter
        Tx19.ForeColor = Color.Blue
        ' Removes the slashes in the same way as the other date boxes, so 12/01/2010 becomes
        ' 20101201 only if read wrongly. Read correctly, it becomes 12012010, with characters 1-2,
        ' 4-5 and 7-10 joined.
        Tx19.Text = Mid(Tx19.Text, 1, 2) & Mid(Tx19.Text, 4, 2) & Mid(Tx19.Text, 7, 4)
        Tx19.MaxLength = 8
        Tx19.SelectionStart = 0
        Tx19.SelectionLength = Len(Tx19.Text)
    End Sub

    Private Sub Tx19_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx19.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx20.CanFocus = True Then Tx20.Focus()

        ElseIf e.KeyCode = Keys.Up Then
            If Tx18.CanFocus = True Then Tx18.Focus()

        ElseIf e.KeyCode = Keys.Down Then
            If Tx20.CanFocus = True Then Tx20.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Last birth date check, for member #6. It reads Tnt6 from Tx18_Validating and writes Tnt6_BD.
    ''' A missing name sends focus to Tx18.
    ''' </summary>
    Private Sub Tx19_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx19.Validating
        BRAVERIX_Var.Tnt6_BD = ""

        If Tx19.Text.Trim = "" And BRAVERIX_Var.Tnt6.Trim <> "" Then
            MsgBox("Member #6 - Birth Date must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx19.Focus()

        ElseIf Tx19.Text.Trim <> "" And BRAVERIX_Var.Tnt6.Trim = "" Then
            Tx19.Text = ""
            Tx19.MaxLength = 10
            Tx19.ForeColor = Color.Black
            MsgBox("Member #6 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx18.Focus()

        ElseIf Tx19.Text.Trim = "" And BRAVERIX_Var.Tnt6.Trim = "" Then
            Tx19.Text = ""
            Tx19.MaxLength = 10
            Tx19.ForeColor = Color.Black
        Else

            If Len(Trim(Tx19.Text)) <> 8 Then
                MsgBox("Member #6 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx19.Text = ""
                If Tx19.CanFocus = True Then Tx19.Focus()
            Else

                ' For 12012010, this builds 2010,12,01 for IsDate.
                Dim Tmp1 As String = Mid(Tx19.Text, 5, 4) & "," & Mid(Tx19.Text, 1, 2) & "," & Mid(Tx19.Text, 3, 2)
                If IsDate(Tmp1) = True Then
                    BRAVERIX_Var.Tnt6_BD = Tx19.Text.Trim
                    Tx19.MaxLength = 10
                    Tx19.Text = Mid(Tx19.Text, 1, 2) & "/" & Mid(Tx19.Text, 3, 2) & "/" & Mid(Tx19.Text, 5, 4)
                    Tx19.ForeColor = Color.Black

                Else
                    MsgBox("Member #6 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                    Tx19.Text = ""
                    If Tx19.CanFocus = True Then Tx19.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub Tx20_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx20.TextChanged

    End Sub

    Private Sub Tx20_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx20.Enter
        Tx20.ForeColor = Color.Blue
        Tx20.MaxLength = 30
        Tx20.SelectionStart = 0
        Tx20.SelectionLength = Len(Tx20.Text)
    End Sub

    ''' <summary>
    ''' End of the member rows: Enter and Down hand focus to Tx21, and Up returns to the member #6
    ''' birth date box Tx19.
    ''' </summary>
    Private Sub Tx20_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx20.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Tx21.CanFocus = True Then Tx21.Focus()

        ElseIf e.KeyCode = Keys.Up Then
            If Tx19.CanFocus = True Then Tx19.Focus()

        ElseIf e.KeyCode = Keys.Down Then
            If Tx21.CanFocus = True Then Tx21.Focus()
        End If
    End Sub

    Private Sub Tx20_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx20.Validating
        ' Last shared value written by these rows. Tnt6_RHead is stored even when Tnt6 is empty,
        ' unlike a birth date, which is thrown away without a name.
        BRAVERIX_Var.Tnt6_RHead = Tx20.Text.Trim
        Tx20.ForeColor = Color.Black
    End Sub

    Private Sub Tx21_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx21.TextChanged

    End Sub

End Class
