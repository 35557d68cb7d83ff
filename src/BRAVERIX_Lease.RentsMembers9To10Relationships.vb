Partial Public Class BRAVERIX_Lease
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base class Dispose still runs even if disposing the
        ' component container throws.
        Try
            ' Child components are released only on an explicit Dispose call (disposing True). On
            ' the finalizer path managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when focus leaves the rent box. It turns the typed text into a number in Tnt_Rnt and
    ''' shows it again with grouping. Tx35, Tx36 and Tx37 repeat the same steps for their own
    ''' variables.
    ''' </summary>
    Private Sub Tx34_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx34.Validating

        ' A blank box is turned into "0" so that it counts as zero instead of failing IsNumeric
        ' and raising the error message.
        If Tx34.Text = "" Then
            Tx34.Text = "0"
        End If

        If IsNumeric(Tx34.Text) Then
            ' The number is taken before the text is reformatted, so Tnt_Rnt holds the plain value
            ' and not the display string.
            Tnt_Rnt = Val(Replace(Tx34.Text, ",", ""))
            ' The length limit is raised from the 10 used while typing to 12, because grouping
            ' commas make the text longer. For example, 9999999.99 is 10 characters, but
            ' 9,999,999.99 is 12.
            Tx34.MaxLength = 12
            ' For example, 1234.5 is shown as 1,234.50 and a blank box as 0.00.
            Tx34.Text = Format(Tnt_Rnt, "#,###,##0.00")
            ' Black marks the box as no longer being edited; the Enter handler turns it blue.
            Tx34.ForeColor = Color.Black
        Else
            ' On bad input, e.Cancel is never set, so the Validating event itself does not hold
            ' focus here. Only the Focus call below asks for it back. Tnt_Rnt keeps whatever value
            ' it had before.
            MsgBox("Net Tenant Paid Rent must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx34.Text = "0.00"

            If Tx34.CanFocus = True Then
                Tx34.Focus()
            End If
        End If

    End Sub

    'Return/Down Arrow=Next Field - Up Arrow=Previous Field

    Private Sub Tx35_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx35.TextChanged
    End Sub

    ''' <summary>
    ''' Runs when the utility refund box gains focus. It puts the shown amount back into a plain
    ''' form for editing, before the Validating handler formats it again on exit.
    ''' </summary>
    Private Sub Tx35_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx35.Enter

        Tx35.ForeColor = Color.Blue
        ' The "######0.00" pattern has no grouping, so a stored 250 is shown as 250.00 for
        ' editing.
        Tx35.Text = Format(Val(Replace(Tx35.Text, ",", "")), "######0.00")
        ' While editing, typing is limited to 10 characters, which is enough for seven whole
        ' digits, the point and two decimals.
        Tx35.MaxLength = 10

        ' Selecting the whole text means the first key pressed replaces the old amount instead of
        ' adding to it.
        Tx35.SelectionStart = 0
        Tx35.SelectionLength = Len(Tx35.Text)

    End Sub

    ''' <summary>
    ''' Enter and Down Arrow both move on to Tx36, and Up Arrow goes back to Tx34. Each CanFocus
    ''' test leaves focus where it is if the target box is disabled or hidden.
    ''' </summary>
    Private Sub Tx35_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx35.KeyDown

        If e.KeyCode = Keys.Enter Then  'Return/Enter
            If Tx36.CanFocus = True Then
                Tx36.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then     'Up Arrow
            If Tx34.CanFocus = True Then
                Tx34.Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then   'Down Arrow
            If Tx36.CanFocus = True Then
                Tx36.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same steps as the rent box. A blank box becomes zero, numeric text is stored in Utl_Ref and
    ''' then shown with grouping, and anything else resets the box to 0.00 and asks for focus back.
    ''' </summary>
    Private Sub Tx35_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx35.Validating

        If Tx35.Text = "" Then
            Tx35.Text = "0"
        End If

        If IsNumeric(Tx35.Text) Then
            Utl_Ref = Val(Replace(Tx35.Text, ",", ""))
            Tx35.MaxLength = 12
            Tx35.Text = Format(Utl_Ref, "#,###,##0.00")
            Tx35.ForeColor = Color.Black
        Else
            MsgBox("Utility Refund must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx35.Text = "0.00"

            If Tx35.CanFocus = True Then
                Tx35.Focus()
            End If
        End If

    End Sub

    'Return/Down Arrow=Next Field - Up Arrow=Previous Field

    Private Sub Tx36_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx36.TextChanged
    End Sub

    ''' <summary>
    ''' Same editing preparation as Tx35: the amount is shown without grouping, limited to 10
    ''' characters and fully selected.
    ''' </summary>
    Private Sub Tx36_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx36.Enter

        Tx36.ForeColor = Color.Blue
        Tx36.Text = Format(Val(Replace(Tx36.Text, ",", "")), "######0.00")
        Tx36.MaxLength = 10

        Tx36.SelectionStart = 0
        Tx36.SelectionLength = Len(Tx36.Text)

    End Sub

    ''' <summary>
    ''' Enter and Down go on to Tx37, and Up goes back to Tx35.
    ''' </summary>
    Private Sub Tx36_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx36.KeyDown

        If e.KeyCode = Keys.Enter Then  'Return/Enter
            If Tx37.CanFocus = True Then
                Tx37.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then     'Up Arrow
            If Tx35.CanFocus = True Then
                Tx35.Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then   'Down Arrow
            If Tx37.CanFocus = True Then
                Tx37.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The security deposit goes through the same blank-to-zero, numeric check and grouped display
    ''' as the other amounts, and its value is stored in Sec_Dep.
    ''' </summary>
    Private Sub Tx36_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx36.Validating

        If Tx36.Text = "" Then
            Tx36.Text = "0"
        End If

        If IsNumeric(Tx36.Text) Then
            Sec_Dep = Val(Replace(Tx36.Text, ",", ""))
            Tx36.MaxLength = 12
            Tx36.Text = Format(Sec_Dep, "#,###,##0.00")
            Tx36.ForeColor = Color.Black
        Else
            MsgBox("Security Deposit must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx36.Text = "0.00"

            If Tx36.CanFocus = True Then
                Tx36.Focus()
            End If
        End If

    End Sub

    'Return/Down Arrow=Next Field - Up Arrow=Previous Field

    Private Sub Tx37_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx37.TextChanged
    End Sub

    ''' <summary>
    ''' Same editing preparation as the other amount boxes.
    ''' </summary>
    Private Sub Tx37_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx37.Enter

        Tx37.ForeColor = Color.Blue
        Tx37.Text = Format(Val(Replace(Tx37.Text, ",", "")), "######0.00")
        Tx37.MaxLength = 10

        Tx37.SelectionStart = 0
        Tx37.SelectionLength = Len(Tx37.Text)

    End Sub

    ''' <summary>
    ''' Tx37 is the last box in the amount chain, so Enter and Down leave it for Tx1, while Up
    ''' returns to Tx36.
    ''' </summary>
    Private Sub Tx37_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx37.KeyDown

        If e.KeyCode = Keys.Enter Then  'Return/Enter
            If Tx1.CanFocus = True Then
                Tx1.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then     'Up Arrow
            If Tx36.CanFocus = True Then
                Tx36.Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then   'Down Arrow
            If Tx1.CanFocus = True Then
                Tx1.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The pro-rated first month amount is checked and formatted like the other amounts and stored
    ''' in Pro_Rate.
    ''' </summary>
    Private Sub Tx37_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx37.Validating

        If Tx37.Text = "" Then
            Tx37.Text = "0"
        End If

        If IsNumeric(Tx37.Text) Then
            Pro_Rate = Val(Replace(Tx37.Text, ",", ""))
            Tx37.MaxLength = 12
            Tx37.Text = Format(Pro_Rate, "#,###,##0.00")
            Tx37.ForeColor = Color.Black
        Else
            MsgBox("1st Month Pro-Rated Rent must be numeric!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx37.Text = "0.00"

            If Tx37.CanFocus = True Then
                Tx37.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Rnt_Lev receives the zero-based position of the chosen item. It becomes -1 if the selection
    ''' is cleared.
    ''' </summary>
    Private Sub Cbo_RL_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbo_RL.SelectedIndexChanged

        Rnt_Lev = Cbo_RL.SelectedIndex

    End Sub

    ''' <summary>
    ''' UP receives the combo box's zero-based SelectedIndex, or -1 when nothing is selected.
    ''' </summary>
    Private Sub Cbo_UP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbo_UP.SelectedIndexChanged

        UP = Cbo_UP.SelectedIndex

    End Sub

    'Return/Down Arrow=Next Field - Up Arrow=Previous Field

    Private Sub Tx38_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx38.TextChanged
    End Sub

    ''' <summary>
    ''' This is a name box, so its text is not reformatted on entry. It only turns blue, allows 30
    ''' characters and selects its existing text.
    ''' </summary>
    Private Sub Tx38_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx38.Enter

        Tx38.ForeColor = Color.Blue
        Tx38.MaxLength = 30

        Tx38.SelectionStart = 0
        Tx38.SelectionLength = Len(Tx38.Text)

    End Sub

    ''' <summary>
    ''' Up Arrow goes back to Tx26, the same box Cmd_Tnt8 returns to when its dialog ends with a
    ''' nonzero Cncl. Enter and Down go on to Tx39.
    ''' </summary>
    Private Sub Tx38_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx38.KeyDown

        If e.KeyCode = Keys.Enter Then  'Return/Enter
            If Tx39.CanFocus = True Then
                Tx39.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then     'Up Arrow
            If Tx26.CanFocus = True Then
                Tx26.Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then   'Down Arrow
            If Tx39.CanFocus = True Then
                Tx39.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The name is stored trimmed in Tnt9 with no check, so a blank name is accepted here.
    ''' </summary>
    Private Sub Tx38_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx38.Validating

        Tnt9 = Tx38.Text.Trim
        Tx38.ForeColor = Color.Black

    End Sub

    'Return/Down Arrow=Next Field - Up Arrow=Previous Field

    Private Sub Tx39_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx39.TextChanged
    End Sub

    ''' <summary>
    ''' Runs when the birth date box gains focus. It removes the slashes that Validating added, so
    ''' the user edits bare digits.
    ''' </summary>
    Private Sub Tx39_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx39.Enter

        Tx39.ForeColor = Color.Blue
        ' Characters 1-2, 4-5 and 7-10 are kept, so MM/DD/YYYY becomes MMDDYYYY. An empty box
        ' stays empty because Mid returns "" past the end.
        Tx39.Text = Mid(Tx39.Text, 1, 2) & Mid(Tx39.Text, 4, 2) & Mid(Tx39.Text, 7, 4)
        ' Eight characters is exactly the MMDDYYYY form, so the slashes cannot be typed back in.
        Tx39.MaxLength = 8

        Tx39.SelectionStart = 0
        Tx39.SelectionLength = Len(Tx39.Text)

    End Sub

    ''' <summary>
    ''' Enter and Down go on to Tx40, and Up goes back to Tx38.
    ''' </summary>
    Private Sub Tx39_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx39.KeyDown

        If e.KeyCode = Keys.Enter Then  'Return/Enter
            If Tx40.CanFocus = True Then
                Tx40.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then     'Up Arrow
            If Tx38.CanFocus = True Then
                Tx38.Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then   'Down Arrow
            If Tx40.CanFocus = True Then
                Tx40.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Handles four cases, depending on whether this box is blank and whether Tnt9 is blank. Only a
    ''' nonblank box with a nonblank Tnt9 reaches the date checks.
    ''' </summary>
    Private Sub Tx39_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx39.Validating

        ' Cleared first so that Tnt9_BD keeps a value only when the date passes every check below.
        Tnt9_BD = ""                            '9th Occupant's Birth Date

        ' Case one: the box is blank but Tnt9 holds a name. The box is left as it is and focus is
        ' asked for again.
        If Tx39.Text.Trim = "" And Tnt9.Trim <> "" Then
            MsgBox("Member #9 - Birth Date must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx39.Focus()
        ElseIf Tx39.Text.Trim <> "" And Tnt9.Trim = "" Then
            Tx39.Text = ""
            Tx39.MaxLength = 10
            Tx39.ForeColor = Color.Black

            MsgBox("Member #9 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx38.Focus()
        ElseIf Tx39.Text.Trim = "" And Tnt9.Trim = "" Then
            Tx39.Text = ""
            Tx39.MaxLength = 10
            Tx39.ForeColor = Color.Black
        Else

            ' The Mid positions below assume exactly eight characters. For example, a
            ' seven-character entry is rejected before any date test is made.
            If Len(Trim(Tx39.Text)) <> 8 Then
                MsgBox("Member #9 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx39.Text = ""

                If Tx39.CanFocus = True Then
                    Tx39.Focus()
                End If
            Else
                ' The digits are rearranged as year, month, day with commas: typed MMDDYYYY
                ' becomes the test string YYYY,MM,DD.
                Dim Tst As String = Mid(Tx39.Text, 5, 4) & "," & Mid(Tx39.Text, 1, 2) & "," & Mid(Tx39.Text, 3, 2)

                ' IsDate rejects impossible parts, such as month 13 or day 30 with month 02. These
                ' clear the box and bring focus back.
                If IsDate(Tst) = True Then
                    ' The stored value keeps the bare MMDDYYYY digits without slashes; only the
                    ' shown text gets slashes.
                    Tnt9_BD = Tx39.Text.Trim
                    Tx39.MaxLength = 10
                    ' Rebuilds MM/DD/YYYY for display. Tx39_Enter undoes this the next time the
                    ' box gains focus.
                    Tx39.Text = Mid(Tx39.Text, 1, 2) & "/" & Mid(Tx39.Text, 3, 2) & "/" & Mid(Tx39.Text, 5, 4)
                    Tx39.ForeColor = Color.Black
                Else
                    MsgBox("Member #9 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                    Tx39.Text = ""

                    If Tx39.CanFocus = True Then
                        Tx39.Focus()
                    End If
                End If
            End If
        End If

    End Sub

    'Return/Down Arrow=Next Field - Up Arrow=Previous Field

    Private Sub Tx40_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx40.TextChanged
    End Sub

    ''' <summary>
    ''' This is a free-text relation box: it is not reformatted, allows up to 30 characters and
    ''' selects its text on entry.
    ''' </summary>
    Private Sub Tx40_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx40.Enter

        Tx40.ForeColor = Color.Blue
        Tx40.MaxLength = 30

        Tx40.SelectionStart = 0
        Tx40.SelectionLength = Len(Tx40.Text)

    End Sub

    ''' <summary>
    ''' Enter and Down go on to Tx41, and Up goes back to Tx39.
    ''' </summary>
    Private Sub Tx40_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx40.KeyDown

        If e.KeyCode = Keys.Enter Then  'Return/Enter
            If Tx41.CanFocus = True Then
                Tx41.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then     'Up Arrow
            If Tx39.CanFocus = True Then
                Tx39.Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then   'Down Arrow
            If Tx41.CanFocus = True Then
                Tx41.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The relation text is stored trimmed in Tnt9_RHead without any check.
    ''' </summary>
    Private Sub Tx40_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx40.Validating

        Tnt9_RHead = Tx40.Text.Trim                              '9th Occupant's Relation to Header
        Tx40.ForeColor = Color.Black

    End Sub

    'Return/Down Arrow=Next Field - Up Arrow=Previous Field

    Private Sub Tx41_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx41.TextChanged
    End Sub

    ''' <summary>
    ''' This is a name box with the same entry steps as Tx38: blue text, a 30-character limit and
    ''' everything selected.
    ''' </summary>
    Private Sub Tx41_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx41.Enter

        Tx41.ForeColor = Color.Blue
        Tx41.MaxLength = 30

        Tx41.SelectionStart = 0
        Tx41.SelectionLength = Len(Tx41.Text)

    End Sub

    ''' <summary>
    ''' Enter and Down go on to Tx42, and Up goes back to Tx40.
    ''' </summary>
    Private Sub Tx41_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx41.KeyDown

        If e.KeyCode = Keys.Enter Then  'Return/Enter
            If Tx42.CanFocus = True Then
                Tx42.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then     'Up Arrow
            If Tx40.CanFocus = True Then
                Tx40.Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then   'Down Arrow
            If Tx42.CanFocus = True Then
                Tx42.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The name is stored trimmed in Tnt10 with no check, so a blank name is accepted.
    ''' </summary>
    Private Sub Tx41_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx41.Validating

        Tnt10 = Tx41.Text.Trim             '10th Occupant's First Name
        Tx41.ForeColor = Color.Black

    End Sub

    'Return/Down Arrow=Next Field - Up Arrow=Previous Field

    Private Sub Tx42_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx42.TextChanged
    End Sub

    ''' <summary>
    ''' Strips the slashes from MM/DD/YYYY back to MMDDYYYY for editing, as Tx39_Enter does.
    ''' </summary>
    Private Sub Tx42_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx42.Enter

        Tx42.ForeColor = Color.Blue
        Tx42.Text = Mid(Tx42.Text, 1, 2) & Mid(Tx42.Text, 4, 2) & Mid(Tx42.Text, 7, 4)
        Tx42.MaxLength = 8

        Tx42.SelectionStart = 0
        Tx42.SelectionLength = Len(Tx42.Text)

    End Sub

    ''' <summary>
    ''' Enter and Down go on to Tx43, and Up goes back to Tx41.
    ''' </summary>
    Private Sub Tx42_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx42.KeyDown

        If e.KeyCode = Keys.Enter Then  'Return/Enter
            If Tx43.CanFocus = True Then
                Tx43.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then     'Up Arrow
            If Tx41.CanFocus = True Then
                Tx41.Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then   'Down Arrow
            If Tx43.CanFocus = True Then
                Tx43.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Uses the same four-case logic as Tx39_Validating, testing Tnt10 and speaking of member #10.
    ''' The accepted digits are stored in Tnt10_BD.
    ''' </summary>
    Private Sub Tx42_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx42.Validating

        Tnt10_BD = ""                            '10th Occupant's Birth Date

        If Tx42.Text.Trim = "" And Tnt10.Trim <> "" Then
            MsgBox("Member #10 - Birth Date must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx42.Focus()
        ElseIf Tx42.Text.Trim <> "" And Tnt10.Trim = "" Then
            Tx42.Text = ""
            Tx42.MaxLength = 10
            Tx42.ForeColor = Color.Black

            MsgBox("Member #10 - Name must be filled In!", MsgBoxStyle.Exclamation, " Entry Validation ...")
            Tx41.Focus()
        ElseIf Tx42.Text.Trim = "" And Tnt10.Trim = "" Then
            Tx42.Text = ""
            Tx42.MaxLength = 10
            Tx42.ForeColor = Color.Black
        Else

            ' Entries that are not exactly eight characters are rejected before the Mid-based
            ' rearrangement.
            If Len(Trim(Tx42.Text)) <> 8 Then
                MsgBox("Member #10 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx42.Text = ""

                If Tx42.CanFocus = True Then
                    Tx42.Focus()
                End If
            Else
                ' Builds the same YYYY,MM,DD test string from the MMDDYYYY digits.
                Dim Tst As String = Mid(Tx42.Text, 5, 4) & "," & Mid(Tx42.Text, 1, 2) & "," & Mid(Tx42.Text, 3, 2)

                If IsDate(Tst) = True Then
                    Tnt10_BD = Tx42.Text.Trim
                    Tx42.MaxLength = 10
                    Tx42.Text = Mid(Tx42.Text, 1, 2) & "/" & Mid(Tx42.Text, 3, 2) & "/" & Mid(Tx42.Text, 5, 4)
                    Tx42.ForeColor = Color.Black
                Else
                    MsgBox("Member #10 - Birth Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                    Tx42.Text = ""

                    If Tx42.CanFocus = True Then
                        Tx42.Focus()
                    End If
                End If
            End If
        End If

    End Sub

    'Return/Down Arrow=Next Field - Up Arrow=Previous Field

    Private Sub Tx43_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx43.TextChanged
    End Sub

    ''' <summary>
    ''' Free-text relation box with the usual entry steps.
    ''' </summary>
    Private Sub Tx43_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx43.Enter

        Tx43.ForeColor = Color.Blue
        Tx43.MaxLength = 30

        Tx43.SelectionStart = 0
        Tx43.SelectionLength = Len(Tx43.Text)

    End Sub

    ''' <summary>
    ''' This box ends the member chain: Enter and Down leave it for Tx27, and Up returns to Tx42.
    ''' </summary>
    Private Sub Tx43_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx43.KeyDown

        If e.KeyCode = Keys.Enter Then  'Return/Enter
            If Tx27.CanFocus = True Then
                Tx27.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then     'Up Arrow
            If Tx42.CanFocus = True Then
                Tx42.Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then   'Down Arrow
            If Tx27.CanFocus = True Then
                Tx27.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The relation text is stored trimmed in Tnt10_RHead.
    ''' </summary>
    Private Sub Tx43_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx43.Validating

        Tnt10_RHead = Tx43.Text.Trim             '10th Occupant's Relation to Header
        Tx43.ForeColor = Color.Black

    End Sub

    'Return/Down Arrow=Next Field - Up Arrow=Previous Field

    Private Sub Tx44_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tx44.TextChanged
    End Sub

    ''' <summary>
    ''' Strips the slashes from the shown renewal date so that MMDDYYYY digits can be edited.
    ''' </summary>
    Private Sub Tx44_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tx44.Enter

        Tx44.ForeColor = Color.Blue
        Tx44.Text = Mid(Tx44.Text, 1, 2) & Mid(Tx44.Text, 4, 2) & Mid(Tx44.Text, 7, 4)
        Tx44.MaxLength = 8

        Tx44.SelectionStart = 0
        Tx44.SelectionLength = Len(Tx44.Text)

    End Sub

    ''' <summary>
    ''' Enter and Down go on to Tx30, and Up goes back to Tx29.
    ''' </summary>
    Private Sub Tx44_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tx44.KeyDown

        If e.KeyCode = Keys.Enter Then  'Return/Enter
            If Tx30.CanFocus = True Then
                Tx30.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then     'Up Arrow
            If Tx29.CanFocus = True Then
                Tx29.Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then   'Down Arrow
            If Tx30.CanFocus = True Then
                Tx30.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The renewal date is optional: a blank box sets Renw_Dt to "". Otherwise it must be eight
    ''' characters that IsDate accepts once they are rearranged as YYYY,MM,DD.
    ''' </summary>
    Private Sub Tx44_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Tx44.Validating

        If Tx44.Text.Trim = "" Then
            Renw_Dt = ""                            'Renewal Effective Date
            Tx44.ForeColor = Color.Black
        Else
            Dim Tst As String = Mid(Tx44.Text, 5, 4) & "," & Mid(Tx44.Text, 1, 2) & "," & Mid(Tx44.Text, 3, 2)

            If Len(Trim(Tx44.Text)) = 8 And IsDate(Tst) = True Then
                ' As with the birth dates, the stored value is the bare MMDDYYYY digits and the
                ' shown text gets slashes.
                Renw_Dt = Tx44.Text.Trim
                Tx44.MaxLength = 10
                Tx44.Text = Mid(Tx44.Text, 1, 2) & "/" & Mid(Tx44.Text, 3, 2) & "/" & Mid(Tx44.Text, 5, 4)
                Tx44.ForeColor = Color.Black
            Else
                MsgBox("Renewal Effective Date is not a valid date!", MsgBoxStyle.Exclamation, " Entry Validation ...")
                Tx44.Text = ""

                If Tx44.CanFocus = True Then
                    Tx44.Focus()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the relation dialog for member 1 and then places focus according to Cncl. The other
    ''' Cmd_Tnt buttons repeat this with their own number and target boxes.
    ''' </summary>
    Private Sub Cmd_Tnt1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmd_Tnt1.Click

        ' Frm is set before the call because ShowDialog is modal and does not return until the
        ' dialog closes, so Frm holds this button's number the whole time the dialog is open.
        Frm = 1
        BRAVERIX_Rhead.ShowDialog()

        ' Cncl is read only after the dialog has closed. Zero moves focus forward to Tx6, and any
        ' other value sends it back to Tx5. Focus is called here without a CanFocus test.
        If Cncl = 0 Then
            Tx6.Focus()
        Else
            Tx5.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Member 2: a zero Cncl moves focus to Tx9, and any other value moves it to Tx8.
    ''' </summary>
    Private Sub Cmd_Tnt2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmd_Tnt2.Click

        Frm = 2
        BRAVERIX_Rhead.ShowDialog()

        If Cncl = 0 Then
            Tx9.Focus()
        Else
            Tx8.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Member 3: a zero Cncl moves focus to Tx12, and any other value moves it to Tx11.
    ''' </summary>
    Private Sub Cmd_Tnt3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmd_Tnt3.Click

        Frm = 3
        BRAVERIX_Rhead.ShowDialog()

        If Cncl = 0 Then
            Tx12.Focus()
        Else
            Tx11.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Member 4: a zero Cncl moves focus to Tx15, and any other value moves it to Tx14.
    ''' </summary>
    Private Sub Cmd_Tnt4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmd_Tnt4.Click

        Frm = 4
        BRAVERIX_Rhead.ShowDialog()

        If Cncl = 0 Then
            Tx15.Focus()
        Else
            Tx14.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Member 5: a zero Cncl moves focus to Tx18, and any other value moves it to Tx17.
    ''' </summary>
    Private Sub Cmd_Tnt5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmd_Tnt5.Click

        Frm = 5
        BRAVERIX_Rhead.ShowDialog()

        If Cncl = 0 Then
            Tx18.Focus()
        Else
            Tx17.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Member 6: a zero Cncl moves focus to Tx21, and any other value moves it to Tx20.
    ''' </summary>
    Private Sub Cmd_Tnt6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmd_Tnt6.Click

        Frm = 6
        BRAVERIX_Rhead.ShowDialog()

        If Cncl = 0 Then
            Tx21.Focus()
        Else
            Tx20.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Member 7: a zero Cncl moves focus to Tx24, and any other value moves it to Tx23.
    ''' </summary>
    Private Sub Cmd_Tnt7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmd_Tnt7.Click

        Frm = 7
        BRAVERIX_Rhead.ShowDialog()

        If Cncl = 0 Then
            Tx24.Focus()
        Else
            Tx23.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Member 8: a zero Cncl goes on to Tx38, whose Validating fills Tnt9. Any other value returns
    ''' to Tx26, which is also where Up Arrow from Tx38 leads.
    ''' </summary>
    Private Sub Cmd_Tnt8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmd_Tnt8.Click

        Frm = 8
        BRAVERIX_Rhead.ShowDialog()

        If Cncl = 0 Then
            Tx38.Focus()
        Else
            Tx26.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Member 9: a zero Cncl goes on to Tx41 (Tnt10), and any other value returns to Tx40, whose
    ''' Validating stores Tnt9_RHead.
    ''' </summary>
    Private Sub Cmd_Tnt9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmd_Tnt9.Click

        Frm = 9
        BRAVERIX_Rhead.ShowDialog()

        If Cncl = 0 Then
            Tx41.Focus()
        Else
            Tx40.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Member 10: a zero Cncl wraps focus around to Tx3, and any other value returns to Tx43, whose
    ''' Validating stores Tnt10_RHead.
    ''' </summary>
    Private Sub Cmd_Tnt10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmd_Tnt10.Click

        Frm = 10
        BRAVERIX_Rhead.ShowDialog()

        If Cncl = 0 Then
            Tx3.Focus()
        Else
            Tx43.Focus()
        End If

    End Sub

End Class
