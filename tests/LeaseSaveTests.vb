''' <summary>
''' Leases: Save, Clear and Retrieve on the main window, the checks before a save, leaving with
''' the unsaved-changes check, and About.
''' </summary>
Public Class LeaseSaveTests

    ' A lease as the user types it: members 1 and 3, member 2 left blank.
    Friend Shared Sub TypeLease(ByVal F As BRAVERIX_Lease, ByVal Unit As String)
        ' Type enters each box and leaves it with Enter; dates go in as eight digits, month first,
        ' as the retrieve test's 03/15/1990 in Tx4 shows.
        Type(F.Tx1, Unit)
        Type(F.Tx2, "4 Oak Ct")
        Type(F.Tx3, "Ann Lee")
        Type(F.Tx4, "03151990")
        ' These are member 3's name, birth date and relationship boxes; the save test finds them
        ' stored as Tnt2, so the empty member 2 is closed up.
        Type(F.Tx9, "Cy Lee")
        Type(F.Tx10, "07042010")
        Type(F.Tx11, "SON")
        Type(F.Tx27, "01052024")
        Type(F.Tx28, "02012024")
        Type(F.Tx29, "01312025")
        Type(F.Tx30, "400")
    End Sub

    ''' <summary>
    ''' Selects the list line whose text from index 70 on, trimmed, is the wanted ID, matching the
    ''' lease list's layout, then clicks OK to load it.
    ''' </summary>
    Private Shared Sub Pick(ByVal D As Form, ByVal ID As Integer)
        Dim T As BRAVERIX_TntSel = D
        T.ListBox1.SelectedItem = T.ListBox1.Items.Cast(Of String).First(Function(Row) Row.Substring(70).Trim = ID.ToString())
        T.Cmd_OK.PerformClick()
    End Sub

    <Fact>
    Public Sub Save_adds_a_lease_with_the_next_ID_updates_it_again_and_Clear_starts_a_new_one()
        Dim Shown As New List(Of String)
        Run(Sub()
                Dim F As BRAVERIX_Lease = Lease()
                Proj_ID = 3
                TypeLease(F, "12B")
                ' The first save of a new lease gets Tnt_ID 1 and shows Cy Lee in member 2's name
                ' box Tx6, leaving Tx9 empty.
                Click(F.Cmd_Save)
                Shown.AddRange({F.Tx6.Text, F.Tx9.Text, CStr(Tnt_ID)})
                Type(F.Tx2, "6 Oak Ct")
                ' A second save of the same lease updates row 1 rather than adding one, which is
                ' why the file ends with two rows and row 1 holds 6 Oak Ct.
                Click(F.Cmd_Save)
                ' Clear empties the boxes, puts HEAD in member 1's relationship box and sets
                ' Tnt_ID back to 0, so the next save takes ID 2.
                Click(F.Cmd_Clear)
                Shown.AddRange({F.Tx1.Text, F.Tx3.Text, F.Tx5.Text, CStr(Tnt_ID)})
                TypeLease(F, "14")
                Click(F.Cmd_Save)
                Shown.Add(CStr(Tnt_ID))
            End Sub)
        Assert.Empty(Messages)
        Assert.Equal({"Cy Lee", "", "1", "", "", "HEAD", "0", "2"}, Shown)
        Dim Rows As DataTable = Query("RRHAINTNTINFO.MDB", "Select * From Tnt_Info Order By Tnt_ID")
        Assert.Equal(2, Rows.Rows.Count)
        Assert.Equal({"1", "3", "12B", "6 Oak Ct", "Cy Lee", "07042010", "SON", "", "02012024", "400"},
                     {"Tnt_ID", "Proj_ID", "Unit_No", "Unit_Add", "Tnt2", "Tnt2_BD", "Tnt2_RHead", "Tnt3", "Lease_Renewal", "Bas"}.Select(Function(C) Rows.Rows(0)(C).ToString()))
    End Sub

    <Fact>
    Public Sub Varify_Info_reports_the_first_missing_item_and_checks_each_named_member()
        ' Each action supplies exactly the item that the Varify_Info call before it reports
        ' missing, so the messages come out in the order of the checks.
        Dim Fill() As Action = {Sub() Unit_No = "12B", Sub() Unit_Add = "4 Oak Ct", Sub() Entr_Dt = "01052024", Sub() Eff_Dt = "02012024",
                                Sub() End_Dt = "01312025", Sub() Renw_Dt = "02012024", Sub() Tnt1 = "Ann Lee", Sub() Mkt = 450,
                                Sub() Tnt3_BD = "07042010", Sub() Tnt3_RHead = "SON"}
        Dim Met As New List(Of String)
        Run(Sub()
                Clr_Tnt_Var()
                ' Member 2 has a birth date and relationship but no name, member 3 a name only,
                ' and member 5 all three. Only member 3 draws messages, and the passing check
                ' packs the members: 3 moves to 2, 5 to 3, and member 2's stray values are
                ' dropped.
                Tnt2_BD = "01011990"
                Tnt2_RHead = "SPOUSE"
                Tnt3 = "Cy Lee"
                Tnt5 = "Di Lee"
                Tnt5_BD = "01012000"
                Tnt5_RHead = "DAUGHTER"
                For Each Item As Action In Fill
                    Varify_Info()
                    Met.AddRange(Messages)
                    Messages.Clear()
                    ' Each failing check leaves Cncl at 1; only the full pass at the end gives 0.
                    Assert.Equal(1, Cncl)
                    Item()
                Next
                Varify_Info()
            End Sub)
        Assert.Equal({"Unit Number has not been entered!", "Unit Address has not been entered!", "Lease Entered on Date has not been entered!",
                      "Lease Effective Date has not been entered!", "Lease Ending Date has not been entered!", "Renewal Effective Date has not been entered!",
                      "Head Tenant Name has not been entered!", "Rent Rates have not been entered!", "Member 3 Birth Date has not been entered!",
                      "Member 3 Relationship has not been entered!"}, Met)
        Assert.Equal(0, Cncl)
        Assert.Equal({"Ann Lee", "Cy Lee", "Di Lee", "", ""}, {Tnt1, Tnt2, Tnt3, Tnt4, Tnt5})
        Assert.Equal({"07042010", "SON", "01012000", "DAUGHTER", "", ""}, {Tnt2_BD, Tnt2_RHead, Tnt3_BD, Tnt3_RHead, Tnt5_BD, Tnt5_RHead})
    End Sub

    ' A household of ten, so that members 9 and 10 keep their rows through the save.
    <Fact>
    Public Sub Retrieve_shows_a_saved_lease_that_counts_as_saved_until_it_is_changed()
        Dim Shown As New List(Of String)
        Run(Sub()
                Dim F As BRAVERIX_Lease = Lease()
                Exec("PROJECTINFO.MDB", "Update Proj Set P_Nm = 'Elm Row' Where ID = 7")
                Proj_ID = 7
                For i As Integer = 2 To 10
                    For Each Field As String In {"", "_BD", "_RHead"}
                        ' Member i gets name Mi, relationship Mi_RHead and birth date 0101200
                        ' followed by i - 1, so member 10's is 01012009, shown as 01/01/2009.
                        GetType(BRAVERIX_Var).GetField("Tnt" & i & Field).SetValue(Nothing, If(Field = "_BD", "0101200" & (i - 1), "M" & i & Field))
                    Next
                Next
                Fill__Main_Screen()
                TypeLease(F, "12B")
                Click(F.Cmd_Save)
                Check_If_Saved()
                Shown.Add(CStr(Save_Chk))
                Click(F.Cmd_Clear)
                Proj_ID = 3
                ' Retrieve opens the lease list and Pick chooses lease 1; loading it restores
                ' Proj_ID 7 and the Elm Row name although Proj_ID was 3. Save_Chk is 0 then and
                ' turns 1 once Tx2 is edited.
                Click(F.Cmd_Retrieve)
                Shown.AddRange({F.Lbl_Proj.Text, F.Tx1.Text, F.Tx4.Text, F.Tx9.Text, F.Tx38.Text, F.Tx40.Text, F.Tx42.Text, F.Tx43.Text, F.Tx30.Text, CStr(Proj_ID), CStr(Tnt_ID)})
                Check_If_Saved()
                Shown.Add(CStr(Save_Chk))
                Type(F.Tx2, "6 Oak Ct")
                Check_If_Saved()
                Shown.Add(CStr(Save_Chk))
            End Sub, Sub(D) Pick(D, 1))
        Assert.Empty(Messages)
        Assert.Equal({"0", "Elm Row", "12B", "03/15/1990", "Cy Lee", "M9", "M9_RHead", "01/01/2009", "M10_RHead", "400.00", "7", "1", "0", "1"}, Shown)
    End Sub

    <Fact>
    Public Sub Leaving_with_a_changed_lease_asks_and_saves_on_yes()
        Run(Sub()
                Dim F As BRAVERIX_Lease = Lease()
                Proj_ID = 3
                TypeLease(F, "12B")
                Click(F.Cmd_Save)
                ' Tx2 is changed without pressing Enter and the exit is answered Yes, so the saved
                ' row must still pick up 8 Oak Ct.
                F.Tx2.Focus()
                F.Tx2.Text = "8 Oak Ct"
                Answer = "Yes"
                F.ExitToolStripMenuItem.PerformClick()
                ' Answer is shared module state, so it is put back before later message boxes are
                ' met.
                Answer = "OK"
                Assert.True(F.IsDisposed OrElse Not F.Visible)
            End Sub)
        Assert.Equal({"Lease information has not been saved! Save it now?"}, Messages)
        Assert.Equal("8 Oak Ct", Query("RRHAINTNTINFO.MDB", "Select Unit_Add From Tnt_Info Where Tnt_ID = 1").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub About_shows_the_name_and_version()
        Run(Sub() Lease().AboutToolStripMenuItem.PerformClick())
        Assert.Equal({"BRAVERIX - Version " & GetType(BRAVERIX_Lease).Assembly.GetName().Version.ToString()}, Messages)
    End Sub

End Class
