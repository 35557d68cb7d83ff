''' <summary>
''' The lease window: typing a lease into its boxes, the date and amount rules, the member check
''' boxes and lists, and the relationship dialog.
''' </summary>
Public Class LeaseWindowTests

    <Fact>
    Public Sub A_lease_typed_through_the_boxes_reaches_the_variables_the_save_reads()
        ' Each Type call below ends with focus on the next box, as the checks on Tx2, Tx5 and Tx8
        ' show; the variables are checked only after Run returns.
        Run(Sub()
                Dim F As BRAVERIX_Lease = Lease()
                Type(F.Tx1, "12B")
                Assert.True(F.Tx2.Focused)
                Type(F.Tx2, "4 Oak Ct")
                Type(F.Tx3, "Ann Lee")
                Type(F.Tx4, "03151990")
                Assert.True(F.Tx5.Focused)
                ' Up from Tx5 goes back to Tx4 and Down returns to Tx5, so the arrow keys step
                ' between boxes without changing what was typed.
                Press(F.Tx5, Keys.Up)
                Assert.True(F.Tx4.Focused)
                Press(F.Tx4, Keys.Down)
                Type(F.Tx5, "HEAD")
                Type(F.Tx6, "Bob Lee")
                Type(F.Tx7, "01011992")
                Assert.True(F.Tx8.Focused)
                F.Chk2.Checked = True
                Type(F.Tx27, "01052024")
                Type(F.Tx28, "02012024")
                Type(F.Tx29, "01312025")
                Type(F.Tx30, "1250.5")
                F.Cbo_RL.SelectedIndex = 2
                ' The boxes show dates as 03/15/1990 and amounts as 1,250.50, while the variables
                ' keep the typed 03151990 and 1250.5. Tx44 was never typed, yet it shows the
                ' effective date 02/01/2024, which also lands in Renw_Dt.
                Assert.Equal({"03/15/1990", "01/01/1992", "02/01/2024", "1,250.50"}, {F.Tx4.Text, F.Tx7.Text, F.Tx44.Text, F.Tx30.Text})
            End Sub)
        Assert.Empty(Messages)
        Assert.Equal({"12B", "4 Oak Ct", "Ann Lee", "03151990", "HEAD", "Bob Lee", "01011992"}, {Unit_No, Unit_Add, Tnt1, Tnt1_BD, Tnt1_RHead, Tnt2, Tnt2_BD})
        Assert.Equal({"01052024", "02012024", "01312025", "02012024"}, {Entr_Dt, Eff_Dt, End_Dt, Renw_Dt})
        Assert.Equal({1, 1, 2}, {Tnt1A, Tnt2A, Rnt_Lev})
        Assert.Equal(1250.5, Bas)
    End Sub

    ' Member 9's birth date, which the first commit tested against member 8's name.
    <Fact>
    Public Sub Birth_dates_are_eight_digits_of_a_real_date_beside_a_name()
        ' Tx38 and Tx39 are member 9's name and birth date, and Tx41 and Tx42 are member 10's;
        ' Shown takes Tx39's text after each refused or accepted entry.
        Dim Shown As New List(Of String)
        Run(Sub()
                Dim F As BRAVERIX_Lease = Lease()
                Type(F.Tx24, "Eve Lee")
                Type(F.Tx25, "07041980")
                F.Tx39.Focus()
                ' Enter on a blank birth date beside a blank name raises nothing. The same on Tx42
                ' beside the name Di Lee gives the last message, so a blank date is refused only
                ' where a name is filled.
                Press(F.Tx39, Keys.Enter)
                ' A date with no name yet gives the first message and clears the box, which is the
                ' first entry in Shown.
                Type(F.Tx39, "07041980")
                Shown.Add(F.Tx39.Text)
                Type(F.Tx38, "Cy Lee")
                Type(F.Tx39, "0704198")
                Shown.Add(F.Tx39.Text)
                ' 0704198 has seven digits and 02301990 is February 30, so both give not a valid
                ' date; the blank that follows gives must be filled In.
                Type(F.Tx39, "02301990")
                Type(F.Tx39, "")
                Type(F.Tx39, "12252001")
                Shown.Add(F.Tx39.Text)
                Type(F.Tx41, "Di Lee")
                F.Tx42.Focus()
                Press(F.Tx42, Keys.Enter)
                Type(F.Tx42, "06062016")
            End Sub)
        Assert.Equal({"Member #9 - Name must be filled In!", "Member #9 - Birth Date is not a valid date!", "Member #9 - Birth Date is not a valid date!",
                      "Member #9 - Birth Date must be filled In!", "Member #10 - Birth Date must be filled In!"}, Messages)
        Assert.Equal({"", "", "12/25/2001"}, Shown)
        ' Only accepted dates reach Tnt8_BD to Tnt10_BD; Tnt9_BD holds none of the refused
        ' entries.
        Assert.Equal({"07041980", "12252001", "06062016"}, {Tnt8_BD, Tnt9_BD, Tnt10_BD})
    End Sub

    <Fact>
    Public Sub The_renewal_date_is_eight_digits_of_a_real_date()
        Dim Shown As New List(Of String)
        Run(Sub()
                Dim F As BRAVERIX_Lease = Lease()
                ' Seven digits give the message and clear both the box and Renw_Dt.
                Type(F.Tx44, "0201202")
                Shown.AddRange({F.Tx44.Text, Renw_Dt})
                Type(F.Tx44, "02012025")
                Shown.Add(F.Tx44.Text)
            End Sub)
        Assert.Equal({"Renewal Effective Date is not a valid date!"}, Messages)
        Assert.Equal({"", "", "02/01/2025"}, Shown)
        Assert.Equal("02012025", Renw_Dt)
    End Sub

    <Fact>
    Public Sub Amounts_are_shown_grouped_edited_plain_a_blank_is_0_and_text_is_refused()
        Dim Shown As New List(Of String)
        Run(Sub()
                Dim F As BRAVERIX_Lease = Lease()
                ' Once typed, 1250.5 shows as 1,250.50; it switches to a plain 1250.50 on focus
                ' for editing, and the Down key stores 1250.5 in Mkt.
                Type(F.Tx31, "1250.5")
                Shown.Add(F.Tx31.Text)
                F.Tx31.Focus()
                Shown.Add(F.Tx31.Text)
                Press(F.Tx31, Keys.Down)
                Shown.Add(Mkt)
                ' A grouped 2,500 is accepted as 2500. Then abc gives the numeric message, shows
                ' 0.00 and leaves Mkt at 2500, and a blank Tx32 also shows 0.00.
                Type(F.Tx31, "2,500")
                Shown.Add(Mkt)
                Type(F.Tx31, "abc")
                Shown.Add(F.Tx31.Text)
                Shown.Add(Mkt)
                Type(F.Tx32, "")
                Shown.Add(F.Tx32.Text)
            End Sub)
        Assert.Equal({"Note Rate Rent must be numeric!"}, Messages)
        Assert.Equal({"1,250.50", "1250.50", "1250.5", "2500", "0.00", "2500", "0.00"}, Shown)
    End Sub

    <Fact>
    Public Sub The_relationship_dialog_fills_the_members_box_or_goes_back_on_Cancel()
        Dim Focus As New List(Of Boolean)
        ' Cmd_Tnt2 opens the dialog, which the first lambda answers with OK on SPOUSE; this fills
        ' Tx8 and moves focus to Tx9. Cmd_Tnt9 meets the second lambda's Cancel, which leaves Tx40
        ' empty with focus on it and counts one in Cncl.
        Run(Sub()
                Dim F As BRAVERIX_Lease = Lease()
                Click(F.Cmd_Tnt2)
                Focus.Add(F.Tx9.Focused)
                Click(F.Cmd_Tnt9)
                Focus.Add(F.Tx40.Focused)
                Assert.Equal({"SPOUSE", ""}, {F.Tx8.Text, F.Tx40.Text})
            End Sub, Sub(D)
                         Dim R As BRAVERIX_Rhead = D
                         R.ListBox1.SelectedItem = "SPOUSE"
                         R.Cmd_OK.PerformClick()
                     End Sub, Sub(D) CType(D, BRAVERIX_Rhead).Cmd_Cancel.PerformClick())
        Assert.Empty(Messages)
        Assert.Equal({"SPOUSE", ""}, {Tnt2_RHead, Tnt9_RHead})
        Assert.Equal({True, True}, Focus)
        Assert.Equal(1, Cncl)
    End Sub

End Class
