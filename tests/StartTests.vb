''' <summary>
''' The start: Get_Sys_Info on a program folder, from a first run to the conversions and upgrades
''' of older databases.
''' </summary>
Public Class StartTests

    ' The tenant columns that every layout has, members 1 to 8; as in Jet, a column left out of an
    ' insert holds 0 or ''.
    Private Shared Function TenantColumns(ByVal Members As Integer) As String
        Dim Cols As New List(Of String) From {"Tnt_ID DOUBLE", "Proj_ID DOUBLE", "Unit_No TEXT", "Unit_Add TEXT"}
        For i As Integer = 1 To Members
            Cols.AddRange({"Tnt" & i & " TEXT", "Tnt" & i & "A INTEGER", "Tnt" & i & "_BD TEXT", "Tnt" & i & "_RHead TEXT"})
        Next
        Cols.AddRange({"Lease_Enter_Dt TEXT", "Lease_Eff TEXT", "Lease_End TEXT", "GMC DOUBLE", "TMR DOUBLE", "UR DOUBLE", "SD DOUBLE", "Bas DOUBLE", "UA DOUBLE", "Rnt_Lev INTEGER", "UP INTEGER"})
        ' With 8 members this yields 47 columns, such as Unit_No TEXT DEFAULT '' and Tnt1A INTEGER
        ' DEFAULT 0.
        Return String.Join(", ", Cols.Select(Function(C) C & If(C.EndsWith("TEXT"), " DEFAULT ''", " DEFAULT 0")))
    End Function

    <Fact>
    Public Sub First_run_makes_the_system_file_through_Setup_and_a_second_start_reads_it()
        ' Setup opens and the lambda answers it; OK writes LAN42 into Sys_Info, sets Setup to 1
        ' and leaves a tenant database RRHAINTNTINFO.MDB.
        NewApp("RRHAINSYS.M03", "PROJECTINFO.M03", "RRHAINTNTINFO.M03", "PROJECTINFO.MDB")
        Run(AddressOf Get_Sys_Info, Sub(F)
                                        Dim Setup As BRAVERIX_Setup = F
                                        Setup.Tx1.Text = "LAN42"
                                        Setup.Cmd_OK.PerformClick()
                                    End Sub)
        Assert.Empty(Messages)
        Assert.Equal(1, Setup)
        Assert.Equal("LAN42", Query("RRHAINSYS.MDB", "Select LAN From Sys_Info").Rows(0)(0))
        Assert.True(File.Exists(Path.Combine(App_Path, "RRHAINTNTINFO.MDB")))

        ' LAN is cleared so the second start must read LAN42 back from the file; no lambda is
        ' passed, since Setup is not expected again.
        LAN = ""
        Run(AddressOf Get_Sys_Info)
        Assert.Empty(Messages)
        Assert.Equal("LAN42", LAN)
    End Sub

    <Fact>
    Public Sub Setup_Cancel_leaves_no_system_file()
        NewApp("RRHAINSYS.M03", "PROJECTINFO.M03", "RRHAINTNTINFO.M03", "PROJECTINFO.MDB")
        Run(AddressOf Get_Sys_Info, Sub(F) CType(F, BRAVERIX_Setup).Cmd_Cancel.PerformClick())
        Assert.Empty(Messages)
        Assert.False(File.Exists(Path.Combine(App_Path, "RRHAINSYS.MDB")))
    End Sub

    <Fact>
    Public Sub Old_FHASYS_PROJINFO_and_TntInfo_are_converted_without_Setup()
        NewApp("RRHAINSYS.M03", "PROJECTINFO.M03", "RRHAINTNTINFO.M03")
        ' LAN and FHA come from the second line, which gives LAN7 and its last field 6; the nines
        ' of the first line appear nowhere after the conversion.
        File.WriteAllLines(Path.Combine(App_Path, "FHASYS.DLL"), {"OLD,9,9,9,9,9,9", "LAN7,1,2,3,4,5,6"})
        Exec("PROJINFO.MDB", "Create Table Proj (ID DOUBLE, P_Nm TEXT, P_Addr TEXT, P_CSZ TEXT, O_Nm TEXT, O_Rep TEXT, O_Phone TEXT, Rnt_Pay TEXT, Pay_Dt TEXT, Ele INTEGER, Wat INTEGER, Gas INTEGER, Oth INTEGER, Oth_Desc TEXT, Trash INTEGER, FHA TEXT);" &
             "Insert Into Proj Values (3, 'Oak Court', '4 Oak Ct', 'Muncie, IN 47302', 'Owner', 'Rep', '555', 'Owner', '1', 10, 20, 30, 40, 'Cable', 50, 'Y')")
        ' Note is 450 and Bas is 400, so the check that Note_Rate holds 450 shows that Note, not
        ' Bas, was carried over.
        Exec("TntInfo.MDB", "Create Table Tnt (" & TenantColumns(8) & ", Note DOUBLE DEFAULT 0);" &
             "Insert Into Tnt (Tnt_ID, Proj_ID, Unit_No, Unit_Add, Tnt1, Tnt1A, Tnt1_BD, Tnt1_RHead, Lease_Enter_Dt, Lease_Eff, Lease_End, Bas, Note, Rnt_Lev, UP) " &
             "Values (5, 3, '12B', '4 Oak Ct', 'Ann Lee', 1, '03151990', 'HEAD', '01052024', '02012024', '01312025', 400, 450, 2, 1)")

        ' No lambda answers Setup here, so the conversion must finish without it.
        Run(AddressOf Get_Sys_Info)

        Assert.Empty(Messages)
        Dim Sys As DataRow = Query("RRHAINSYS.MDB", "Select * From Sys_Info").Rows(0)
        Assert.Equal({"LAN7", "6", "0", "0", "0"}, {Sys("LAN"), Sys("FHA"), Sys("LIHTC"), Sys("LIHTC_Cnt"), Sys("Num1")}.Select(Function(V) V.ToString()))
        Dim Proj As DataRow = Query("PROJECTINFO.MDB", "Select * From Proj").Rows(0)
        ' The old table lacks Exterm and gets 2, while its sixteen columns keep their values.
        Assert.Equal({"3", "Oak Court", "Muncie, IN 47302", "50", "Y", "2"}, {Proj("ID"), Proj("P_Nm"), Proj("P_CSZ"), Proj("Trash"), Proj("FHA"), Proj("Exterm")}.Select(Function(V) V.ToString()))
        Dim Tnt As DataRow = Query("RRHAINTNTINFO.MDB", "Select * From Tnt_Info").Rows(0)
        ' The new Tnt9 and PR hold '' and 0, and Lease_Renewal is filled from Lease_Eff 02012024.
        Assert.Equal({"5", "3", "Ann Lee", "03151990", "450", "", "0", "02012024"}, {Tnt("Tnt_ID"), Tnt("Proj_ID"), Tnt("Tnt1"), Tnt("Tnt1_BD"), Tnt("Note_Rate"), Tnt("Tnt9"), Tnt("PR"), Tnt("Lease_Renewal")}.Select(Function(V) V.ToString()))
    End Sub

    ' 2010-1 keeps the sixteen first columns; 2010-2 of 02202011 rebuilds without Exterm (every
    ' project gets 2); 09052017 keeps it.
    <Theory>
    <InlineData("2010-1", "", "0", "", 2)>
    <InlineData("2010-2", "02202011", "5", "Moved", 2)>
    <InlineData("2010-2", "09052017", "5", "Moved", 1)>
    Public Sub PROJECTINFO_2010_1_and_2010_2_are_upgraded_and_kept_as_OLD(ByVal Ver As String, ByVal Dte As String, ByVal Late_Fee As String, ByVal Term_Reason As String, ByVal Exterm As Integer)
        ReadyApp()
        ' Project 7 gets values in columns beyond the sixteen old ones. The 2010-1 upgrade drops
        ' them, so Late_Fee and Term_Reason read 0 and ''.
        Exec("PROJECTINFO.MDB", "Update Updt Set Ver = '" & Ver & "', Dte = '" & Dte & "'; Update Proj Set P_Nm = 'Elm Row', Late_Fee = 5, Term_Reason = 'Moved', Exterm = 1 Where ID = 7")

        Run(AddressOf Get_Sys_Info)

        Assert.Empty(Messages)
        ' The old file is kept as PROJECTINFO.OLD with its old version, and the new file reads
        ' 2010-3.
        Assert.Equal(Ver, Query("PROJECTINFO.OLD", "Select Ver From Updt").Rows(0)(0))
        Assert.Equal("2010-3", Query("PROJECTINFO.MDB", "Select Ver From Updt").Rows(0)(0))
        Dim Proj As DataRow = Query("PROJECTINFO.MDB", "Select * From Proj Where ID = 7").Rows(0)
        Assert.Equal({"Elm Row", Late_Fee, Term_Reason, Exterm.ToString()}, {Proj("P_Nm"), Proj("Late_Fee"), Proj("Term_Reason"), Proj("Exterm")}.Select(Function(V) V.ToString()))
        ' The upgraded table must still hold 100 rows.
        Assert.Equal(100, Query("PROJECTINFO.MDB", "Select * From Proj").Rows.Count)
    End Sub

    ' 2011-1 has no members 9 and 10 to keep; 2011-2 keeps them.
    <Theory>
    <InlineData("2011-1", "")>
    <InlineData("2011-2", "Cy Lee")>
    Public Sub RRHAINTNTINFO_2011_1_and_2011_2_are_upgraded_and_kept_as_OLD(ByVal Ver As String, ByVal Tnt9 As String)
        ReadyApp()
        ' The row sets Lease_Renewal to 02012025, yet after the upgrade it reads 02012024, the
        ' Lease_Eff value, in both versions. PR 125 survives in both, and Tnt9 only from 2011-2.
        Exec("RRHAINTNTINFO.MDB", "Update Updt Set Ver = '" & Ver & "';" &
             "Insert Into Tnt_Info (Tnt_ID, Proj_ID, Unit_No, Tnt1, Tnt9, PR, Lease_Eff, Lease_Renewal) Values (4, 3, '12B', 'Ann Lee', 'Cy Lee', 125, '02012024', '02012025')")

        Run(AddressOf Get_Sys_Info)

        Assert.Empty(Messages)
        Assert.Equal(Ver, Query("RRHAINTNTINFO.OLD", "Select Ver From Updt").Rows(0)(0))
        Assert.Equal("2011-3", Query("RRHAINTNTINFO.MDB", "Select Ver From Updt").Rows(0)(0))
        Dim Tnt As DataRow = Query("RRHAINTNTINFO.MDB", "Select * From Tnt_Info").Rows(0)
        Assert.Equal({"4", "Ann Lee", Tnt9, "125", "02012024"}, {Tnt("Tnt_ID"), Tnt("Tnt1"), Tnt("Tnt9"), Tnt("PR"), Tnt("Lease_Renewal")}.Select(Function(V) V.ToString()))
    End Sub

    <Fact>
    Public Sub Update_LIHTC_Counter_writes_LIHTC_Cnt_of_the_LAN_row()
        ReadyApp()
        Exec("RRHAINSYS.MDB", "Insert Into Sys_Info (LAN, FHA) Values ('LAN42', 6)")
        LAN = "LAN42"
        R_LIHTCCnt = 5
        ' The counter R_LIHTCCnt of 5 goes into LIHTC_Cnt of the LAN42 row, while FHA keeps 6.
        Run(AddressOf Update_LIHTC_Counter)
        Assert.Empty(Messages)
        Dim Sys As DataRow = Query("RRHAINSYS.MDB", "Select * From Sys_Info").Rows(0)
        Assert.Equal({"5", "6"}, {Sys("LIHTC_Cnt").ToString(), Sys("FHA").ToString()})

        ' With no Sys_Info row for NONE, the call shows exactly one message.
        LAN = "NONE"
        Run(AddressOf Update_LIHTC_Counter)
        Assert.Single(Messages)
    End Sub

End Class
