Partial Public Class BRAVERIX_Lease
    Inherits System.Windows.Forms.Form

#Region " TextChanged Event "

    ''' <summary>
    ''' These TextChanged handlers have empty bodies, so typing changes no stored value; the
    ''' form-level fields are updated only when a box is validated.
    ''' </summary>
    Private Sub Tx22_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx22.TextChanged
    End Sub

    Private Sub Tx23_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx23.TextChanged
    End Sub

    Private Sub Tx24_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx24.TextChanged
    End Sub

    Private Sub Tx25_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx25.TextChanged
    End Sub

    Private Sub Tx26_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx26.TextChanged
    End Sub

    Private Sub Tx27_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx27.TextChanged
    End Sub

    Private Sub Tx28_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx28.TextChanged
    End Sub

    Private Sub Tx29_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx29.TextChanged
    End Sub

    Private Sub Tx30_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx30.TextChanged
    End Sub

    Private Sub Tx31_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx31.TextChanged
    End Sub

    Private Sub Tx32_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx32.TextChanged
    End Sub

    Private Sub Tx33_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx33.TextChanged
    End Sub

    Private Sub Tx34_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx34.TextChanged
    End Sub

#End Region

#Region " Enter Event "

    Private Sub Tx21_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx21.Enter
        ' Blue marks the box being edited, and the matching Validating handler sets it back to
        ' black. Selecting the whole text means the first keystroke replaces the old value instead
        ' of appending to it.
        Tx21.ForeColor = Color.Blue
        Tx21.MaxLength = 30
        Tx21.SelectionStart = 0
        Tx21.SelectionLength = Len(Tx21.Text)
    End Sub

    Private Sub Tx22_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx22.Enter
        Tx22.ForeColor = Color.Blue
        ' Strips the slashes that Tx22_Validating inserted, expecting the text to be empty or in
        ' MM/DD/YYYY form: '03/15/1990' gives '03' + '15' + '1990' = '03151990'. An empty box
        ' stays empty because Mid returns empty strings past the end of the text.
        Tx22.Text = Mid(Tx22.Text, 1, 2) + Mid(Tx22.Text, 4, 2) + Mid(Tx22.Text, 7, 4)
        ' Eight characters fits MMDDYYYY exactly; the Validating handler raises the limit back to
        ' 10 so the slashed form fits. MaxLength only limits typing, not text assigned in code.
        Tx22.MaxLength = 8
        Tx22.SelectionStart = 0
        Tx22.SelectionLength = Len(Tx22.Text)
    End Sub

    Private Sub Tx23_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx23.Enter
        Tx23.ForeColor = Color.Blue
        ' The relationship box gets the same 30-character limit as the name boxes and keeps
        ' its text unformatted.
        Tx23.MaxLength = 30
        Tx23.SelectionStart = 0
        Tx23.SelectionLength = Len(Tx23.Text)
    End Sub

    Private Sub Tx24_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx24.Enter
        Tx24.ForeColor = Color.Blue
        Tx24.MaxLength = 30
        Tx24.SelectionStart = 0
        Tx24.SelectionLength = Len(Tx24.Text)
    End Sub

    Private Sub Tx25_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx25.Enter
        Tx25.ForeColor = Color.Blue
        ' Uses the same slash removal as Tx22_Enter, so the Member #8 birth date is also edited as
        ' eight bare digits.
        Tx25.Text = Mid(Tx25.Text, 1, 2) + Mid(Tx25.Text, 4, 2) + Mid(Tx25.Text, 7, 4)
        Tx25.MaxLength = 8
        Tx25.SelectionStart = 0
        Tx25.SelectionLength = Len(Tx25.Text)
    End Sub

    Private Sub Tx26_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx26.Enter
        Tx26.ForeColor = Color.Blue
        Tx26.MaxLength = 30
        Tx26.SelectionStart = 0
        Tx26.SelectionLength = Len(Tx26.Text)
    End Sub

    Private Sub Tx27_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx27.Enter
        Tx27.ForeColor = Color.Blue
        ' The entry, beginning and ending date boxes Tx27 to Tx29 all use this pairing: slashes
        ' are stripped on Enter and added back on Validating.
        Tx27.Text = Mid(Tx27.Text, 1, 2) + Mid(Tx27.Text, 4, 2) + Mid(Tx27.Text, 7, 4)
        Tx27.MaxLength = 8
        Tx27.SelectionStart = 0
        Tx27.SelectionLength = Len(Tx27.Text)
    End Sub

    Private Sub Tx28_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx28.Enter
        Tx28.ForeColor = Color.Blue
        Tx28.Text = Mid(Tx28.Text, 1, 2) + Mid(Tx28.Text, 4, 2) + Mid(Tx28.Text, 7, 4)
        Tx28.MaxLength = 8
        Tx28.SelectionStart = 0
        Tx28.SelectionLength = Len(Tx28.Text)
    End Sub

    Private Sub Tx29_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx29.Enter
        Tx29.ForeColor = Color.Blue
        Tx29.Text = Mid(Tx29.Text, 1, 2) + Mid(Tx29.Text, 4, 2) + Mid(Tx29.Text, 7, 4)
        Tx29.MaxLength = 8
        Tx29.SelectionStart = 0
        Tx29.SelectionLength = Len(Tx29.Text)
    End Sub

    Private Sub Tx30_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx30.Enter
        Tx30.ForeColor = Color.Blue
        ' The group separators are dropped, since Val stops at a comma, and Format re-renders the
        ' number without them: '1,250.50' becomes '1250.50', and an empty box becomes '0.00'
        ' because the final 0 digit always prints.
        Tx30.Text = Format(Val(Replace(Tx30.Text, ",", "")), "######0.00")
        ' Ten characters holds seven integer digits, the point and two decimals, which matches the
        ' format string. Validating raises the limit to 12 for the comma-grouped display.
        Tx30.MaxLength = 10
        Tx30.SelectionStart = 0
        Tx30.SelectionLength = Len(Tx30.Text)
    End Sub

    Private Sub Tx31_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx31.Enter
        Tx31.ForeColor = Color.Blue
        Tx31.Text = Format(Val(Replace(Tx31.Text, ",", "")), "######0.00")
        Tx31.MaxLength = 10
        Tx31.SelectionStart = 0
        Tx31.SelectionLength = Len(Tx31.Text)
    End Sub

    Private Sub Tx32_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx32.Enter
        Tx32.ForeColor = Color.Blue
        Tx32.Text = Format(Val(Replace(Tx32.Text, ",", "")), "######0.00")
        Tx32.MaxLength = 10
        Tx32.SelectionStart = 0
        Tx32.SelectionLength = Len(Tx32.Text)
    End Sub

    Private Sub Tx33_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx33.Enter
        Tx33.ForeColor = Color.Blue
        Tx33.Text = Format(Val(Replace(Tx33.Text, ",", "")), "######0.00")
        Tx33.MaxLength = 10
        Tx33.SelectionStart = 0
        Tx33.SelectionLength = Len(Tx33.Text)
    End Sub

    Private Sub Tx34_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx34.Enter
        Tx34.ForeColor = Color.Blue
        ' The last amount box gets the same plain-number treatment on Enter as Tx30 to Tx33.
        Tx34.Text = Format(Val(Replace(Tx34.Text, ",", "")), "######0.00")
        Tx34.MaxLength = 10
        Tx34.SelectionStart = 0
        Tx34.SelectionLength = Len(Tx34.Text)
    End Sub

#End Region

#Region " KeyDown Event "

    Private Sub Tx21_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx21.KeyDown
        ' Enter and Down both move forward, and Up moves back. The CanFocus check leaves focus
        ' where it is when the target is disabled or hidden, rather than sending it elsewhere.
        If e.KeyCode = Keys.Enter Then
            If (Tx22.CanFocus = True) Then Tx22.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If (Tx20.CanFocus = True) Then Tx20.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If (Tx22.CanFocus = True) Then Tx22.Focus()
        End If
    End Sub

    Private Sub Tx22_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx22.KeyDown
        If e.KeyCode = Keys.Enter Then
            If (Tx23.CanFocus = True) Then Tx23.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If (Tx21.CanFocus = True) Then Tx21.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If (Tx23.CanFocus = True) Then Tx23.Focus()
        End If
    End Sub

    Private Sub Tx23_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx23.KeyDown
        If e.KeyCode = Keys.Enter Then
            If (Tx24.CanFocus = True) Then Tx24.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If (Tx22.CanFocus = True) Then Tx22.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If (Tx24.CanFocus = True) Then Tx24.Focus()
        End If
    End Sub

    Private Sub Tx24_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx24.KeyDown
        If e.KeyCode = Keys.Enter Then
            If (Tx25.CanFocus = True) Then Tx25.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If (Tx23.CanFocus = True) Then Tx23.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If (Tx25.CanFocus = True) Then Tx25.Focus()
        End If
    End Sub

    Private Sub Tx25_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx25.KeyDown
        If e.KeyCode = Keys.Enter Then
            If (Tx26.CanFocus = True) Then Tx26.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If (Tx24.CanFocus = True) Then Tx24.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If (Tx26.CanFocus = True) Then Tx26.Focus()
        End If
    End Sub

    Private Sub Tx26_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx26.KeyDown
        ' Tx26 is the last member box, so the forward keys jump to Tx38 rather than to the
        ' next-numbered box.
        If e.KeyCode = Keys.Enter Then
            If (Tx38.CanFocus = True) Then Tx38.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If (Tx25.CanFocus = True) Then Tx25.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If (Tx38.CanFocus = True) Then Tx38.Focus()
        End If
    End Sub

    Private Sub Tx27_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx27.KeyDown
        ' Up from the entry-date box goes to Tx26, the last member box, and the forward keys walk
        ' on through Tx28 and Tx29.
        If e.KeyCode = Keys.Enter Then
            If (Tx28.CanFocus = True) Then Tx28.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If (Tx26.CanFocus = True) Then Tx26.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If (Tx28.CanFocus = True) Then Tx28.Focus()
        End If
    End Sub

    Private Sub Tx28_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx28.KeyDown
        If e.KeyCode = Keys.Enter Then
            If (Tx29.CanFocus = True) Then Tx29.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If (Tx27.CanFocus = True) Then Tx27.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If (Tx29.CanFocus = True) Then Tx29.Focus()
        End If
    End Sub

    Private Sub Tx29_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx29.KeyDown
        ' From the ending date the chain continues to Tx44, which Tx28_Validating may already have
        ' filled.
        If e.KeyCode = Keys.Enter Then
            If (Tx44.CanFocus = True) Then Tx44.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If (Tx28.CanFocus = True) Then Tx28.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If (Tx44.CanFocus = True) Then Tx44.Focus()
        End If
    End Sub

    Private Sub Tx30_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx30.KeyDown
        If e.KeyCode = Keys.Enter Then
            If (Tx31.CanFocus = True) Then Tx31.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            ' Up from the first amount box returns to Tx44, which places the amount boxes Tx30 to
            ' Tx34 after it in the chain.
            If (Tx44.CanFocus = True) Then Tx44.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If (Tx31.CanFocus = True) Then Tx31.Focus()
        End If
    End Sub

    Private Sub Tx31_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx31.KeyDown
        If e.KeyCode = Keys.Enter Then
            If (Tx32.CanFocus = True) Then Tx32.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If (Tx30.CanFocus = True) Then Tx30.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If (Tx32.CanFocus = True) Then Tx32.Focus()
        End If
    End Sub

    Private Sub Tx32_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx32.KeyDown
        If e.KeyCode = Keys.Enter Then
            If (Tx33.CanFocus = True) Then Tx33.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If (Tx31.CanFocus = True) Then Tx31.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If (Tx33.CanFocus = True) Then Tx33.Focus()
        End If
    End Sub

    Private Sub Tx33_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx33.KeyDown
        If e.KeyCode = Keys.Enter Then
            If (Tx34.CanFocus = True) Then Tx34.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If (Tx32.CanFocus = True) Then Tx32.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If (Tx34.CanFocus = True) Then Tx34.Focus()
        End If
    End Sub

    Private Sub Tx34_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx34.KeyDown
        ' The last amount box hands focus to Tx35 for both forward keys.
        If e.KeyCode = Keys.Enter Then
            If (Tx35.CanFocus = True) Then Tx35.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If (Tx33.CanFocus = True) Then Tx33.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If (Tx35.CanFocus = True) Then Tx35.Focus()
        End If
    End Sub

#End Region

#Region " Validating Event "

    Private Sub Tx21_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx21.Validating
        ' Stores the trimmed Member #7 name in Tnt7 for Tx22_Validating to compare against the
        ' birth date. Any text is accepted, including none.
        Tnt7 = Tx21.Text.Trim
        Tx21.ForeColor = Color.Black
    End Sub

    Private Sub Tx22_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx22.Validating
        Dim Dates As String

        ' Tnt7_BD is cleared first, so every branch except a valid date leaves it empty; only the
        ' success path below writes digits into it.
        Tnt7_BD = ""

        ' If the name is filled but the date is blank, the user is warned and focus returns to the
        ' date box, with Tnt7_BD left empty.
        If Tx22.Text.Trim = "" And Tnt7.Trim <> "" Then
            MsgBox("Member #7 - Birth Date must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx22.Focus()
        ElseIf Tx22.Text.Trim <> "" And Tnt7.Trim = "" Then
            Tx22.Text = ""
            Tx22.MaxLength = 10
            Tx22.ForeColor = Color.Black
            MsgBox("Member #7 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx21.Focus()
        ElseIf Tx22.Text.Trim = "" And Tnt7.Trim = "" Then
            Tx22.Text = ""
            Tx22.MaxLength = 10
            Tx22.ForeColor = Color.Black
        ElseIf Len(Trim(Tx22.Text)) <> 8 Then
            MsgBox("Member #7 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx22.Text = ""
            ' The text is cleared before refocusing, so the user starts again with an empty box.
            If (Tx22.CanFocus = True) Then Tx22.Focus()
        Else
            ' Rearranges the MMDDYYYY digits into 'YYYY,MM,DD' for IsDate, so '03151990' becomes
            ' '1990,03,15'.
            Dates = Mid(Tx22.Text, 5, 4) & "," & Mid(Tx22.Text, 1, 2) & "," & Mid(Tx22.Text, 3, 2)
            If IsDate(Dates) = True Then
                ' Stores the bare eight digits, while the box shows '03/15/1990'. Tx22_Enter
                ' relies on that slashed layout to recover the digits.
                Tnt7_BD = Tx22.Text.Trim
                Tx22.MaxLength = 10
                Tx22.Text = Mid(Tx22.Text, 1, 2) & "/" & Mid(Tx22.Text, 3, 2) & "/" & Mid(Tx22.Text, 5, 4)
                Tx22.ForeColor = Color.Black
            Else
                MsgBox("Member #7 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx22.Text = ""
                If (Tx22.CanFocus = True) Then Tx22.Focus()
            End If
        End If

    End Sub

    Private Sub Tx23_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx23.Validating
        ' Stores the Member #7 relationship to the head trimmed, with no check of its content.
        Tnt7_RHead = Tx23.Text.Trim
        Tx23.ForeColor = Color.Black
    End Sub

    Private Sub Tx24_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx24.Validating
        ' Stores the Member #8 name that Tx25_Validating checks the birth date against.
        Tnt8 = Tx24.Text.Trim
        Tx24.ForeColor = Color.Black
    End Sub

    Private Sub Tx25_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx25.Validating
        Dim Dates As String

        ' Applies the same branch rules as Tx22_Validating to Member #8, using Tnt8 and Tnt8_BD.
        Tnt8_BD = ""

        If Tx25.Text.Trim = "" And Tnt8.Trim <> "" Then
            MsgBox("Member #8 - Birth Date must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx25.Focus()
        ElseIf Tx25.Text.Trim <> "" And Tnt8.Trim = "" Then
            Tx25.Text = ""
            Tx25.MaxLength = 10
            Tx25.ForeColor = Color.Black
            MsgBox("Member #8 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            ' As for Member #7, a date without a name sends focus back to the name box.
            Tx24.Focus()
        ElseIf Tx25.Text.Trim = "" And Tnt8.Trim = "" Then
            Tx25.Text = ""
            Tx25.MaxLength = 10
            Tx25.ForeColor = Color.Black
        ElseIf Len(Trim(Tx25.Text)) <> 8 Then
            MsgBox("Member #8 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx25.Text = ""
            If (Tx25.CanFocus = True) Then Tx25.Focus()
        Else
            Dates = Mid(Tx25.Text, 5, 4) & "," & Mid(Tx25.Text, 1, 2) & "," & Mid(Tx25.Text, 3, 2)
            If IsDate(Dates) = True Then
                Tnt8_BD = Tx25.Text.Trim
                Tx25.MaxLength = 10
                Tx25.Text = Mid(Tx25.Text, 1, 2) & "/" & Mid(Tx25.Text, 3, 2) & "/" & Mid(Tx25.Text, 5, 4)
                Tx25.ForeColor = Color.Black
            Else
                MsgBox("Member #8 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx25.Text = ""
                If (Tx25.CanFocus = True) Then Tx25.Focus()
            End If
        End If

    End Sub

    Private Sub Tx26_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx26.Validating
        ' Stores the Member #8 relationship to the head trimmed, the same way as Tnt7_RHead.
        Tnt8_RHead = Tx26.Text.Trim
        Tx26.ForeColor = Color.Black
    End Sub

    Private Sub Tx27_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx27.Validating
        Dim Dates As String

        ' A blank entry date is allowed and clears Entr_Dt. Unlike the birth dates, this check
        ' does not depend on any name.
        If Tx27.Text.Trim = "" Then
            Entr_Dt = ""
            Tx27.ForeColor = Color.Black
        Else
            ' The date must be eight characters that split into MM, DD and YYYY at the fixed
            ' positions 1, 3 and 5, and that IsDate accepts.
            Dates = Mid(Tx27.Text, 5, 4) & "," & Mid(Tx27.Text, 1, 2) & "," & Mid(Tx27.Text, 3, 2)
            If Len(Trim(Tx27.Text)) = 8 And IsDate(Dates) = True Then
                Entr_Dt = Tx27.Text.Trim
                Tx27.MaxLength = 10
                Tx27.Text = Mid(Tx27.Text, 1, 2) & "/" & Mid(Tx27.Text, 3, 2) & "/" & Mid(Tx27.Text, 5, 4)
                Tx27.ForeColor = Color.Black
            Else
                MsgBox("Lease Entered on Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx27.Text = ""
                If (Tx27.CanFocus = True) Then Tx27.Focus()
            End If
        End If

    End Sub

    Private Sub Tx28_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx28.Validating
        Dim Dates As String

        If Tx28.Text.Trim = "" Then
            Eff_Dt = ""
            Tx28.ForeColor = Color.Black
        Else
            Dates = Mid(Tx28.Text, 5, 4) & "," & Mid(Tx28.Text, 1, 2) & "," & Mid(Tx28.Text, 3, 2)
            If Len(Trim(Tx28.Text)) = 8 And IsDate(Dates) = True Then
                Eff_Dt = Tx28.Text.Trim
                Tx28.MaxLength = 10
                Tx28.Text = Mid(Tx28.Text, 1, 2) & "/" & Mid(Tx28.Text, 3, 2) & "/" & Mid(Tx28.Text, 5, 4)
                Tx28.ForeColor = Color.Black
                ' An empty renewal date defaults to the beginning date. For example, Eff_Dt
                ' '01151995' sets Renw_Dt to '01151995' and Tx44 to '01/15/1995'. An existing
                ' Renw_Dt is never overwritten here.
                If Renw_Dt.Trim = "" Then
                    Renw_Dt = Eff_Dt
                    Tx44.Text = Mid(Renw_Dt, 1, 2) & "/" & Mid(Renw_Dt, 3, 2) & "/" & Mid(Renw_Dt, 5, 4)
                End If
            Else
                MsgBox("Lease Beginning Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx28.Text = ""
                If (Tx28.CanFocus = True) Then Tx28.Focus()
            End If
        End If

    End Sub

    Private Sub Tx29_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx29.Validating
        Dim Dates As String

        ' A blank ending date clears End_Dt. Nothing here compares the ending date with the
        ' beginning date.
        If Tx29.Text.Trim = "" Then
            End_Dt = ""
            Tx29.ForeColor = Color.Black
        Else
            Dates = Mid(Tx29.Text, 5, 4) & "," & Mid(Tx29.Text, 1, 2) & "," & Mid(Tx29.Text, 3, 2)
            If Len(Trim(Tx29.Text)) = 8 And IsDate(Dates) = True Then
                End_Dt = Tx29.Text.Trim
                Tx29.MaxLength = 10
                Tx29.Text = Mid(Tx29.Text, 1, 2) & "/" & Mid(Tx29.Text, 3, 2) & "/" & Mid(Tx29.Text, 5, 4)
                Tx29.ForeColor = Color.Black
            Else
                MsgBox("Lease Ending Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx29.Text = ""
                If (Tx29.CanFocus = True) Then Tx29.Focus()
            End If
        End If

    End Sub

    Private Sub Tx30_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx30.Validating
        ' An empty box is treated as zero, so clearing it stores Bas = 0 and displays '0.00'.
        If Tx30.Text = "" Then Tx30.Text = "0"
        If IsNumeric(Tx30.Text) Then
            ' Bas receives the plain number before the box is reformatted: '1250.5' stores 1250.5
            ' and displays '1,250.50'.
            Bas = Val(Replace(Tx30.Text, ",", ""))
            ' Twelve characters leaves room for the group separators that the display format adds.
            Tx30.MaxLength = 12
            Tx30.Text = Format(Bas, "#,###,##0.00")
            Tx30.ForeColor = Color.Black
        Else
            ' On non-numeric input, Bas keeps the value it held before, while the box is reset to
            ' '0.00' and focus is returned to it.
            MsgBox("Basic Rent must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx30.Text = "0.00"
            If (Tx30.CanFocus = True) Then Tx30.Focus()
        End If
    End Sub

    Private Sub Tx31_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx31.Validating
        ' Follows the same empty-as-zero and numeric rules as Tx30_Validating, storing the amount
        ' in Mkt.
        If Tx31.Text = "" Then Tx31.Text = "0"
        If IsNumeric(Tx31.Text) Then
            Mkt = Val(Replace(Tx31.Text, ",", ""))
            Tx31.MaxLength = 12
            Tx31.Text = Format(Mkt, "#,###,##0.00")
            Tx31.ForeColor = Color.Black
        Else
            MsgBox("Note Rate Rent must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx31.Text = "0.00"
            If (Tx31.CanFocus = True) Then Tx31.Focus()
        End If
    End Sub

    Private Sub Tx32_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx32.Validating
        ' Follows the same rules, storing the amount in Utl.
        If Tx32.Text = "" Then Tx32.Text = "0"
        If IsNumeric(Tx32.Text) Then
            Utl = Val(Replace(Tx32.Text, ",", ""))
            Tx32.MaxLength = 12
            Tx32.Text = Format(Utl, "#,###,##0.00")
            Tx32.ForeColor = Color.Black
        Else
            MsgBox("Utility Allowance must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx32.Text = "0.00"
            If (Tx32.CanFocus = True) Then Tx32.Focus()
        End If
    End Sub

    Private Sub Tx33_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx33.Validating
        ' Follows the same rules, storing the amount in GMC; on failure GMC keeps its earlier
        ' value.
        If Tx33.Text = "" Then Tx33.Text = "0"
        If IsNumeric(Tx33.Text) Then
            GMC = Val(Replace(Tx33.Text, ",", ""))
            Tx33.MaxLength = 12
            Tx33.Text = Format(GMC, "#,###,##0.00")
            Tx33.ForeColor = Color.Black
        Else
            MsgBox("Gross Tenant Contribution must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx33.Text = "0.00"
            If (Tx33.CanFocus = True) Then Tx33.Focus()
        End If
    End Sub

#End Region

End Class
