''' <summary>
''' Projects: Project Selection from the main window, editing a project and the help viewer.
''' </summary>
Public Class ProjectTests

    ' Selects the row of project ID in the fixed-width list of Project Selection.
    Private Shared Sub Pick(ByVal D As Form, ByVal ID As Integer)
        Dim P As BRAVERIX_ProjSel = D
        ' The ID is read from character 98 on (column 99 counted from 1), the same field the edit
        ' check reads with Mid(Row, 99, 20); First throws when no row holds the ID.
        P.ListBox1.SelectedItem = P.ListBox1.Items.Cast(Of String).First(Function(Row) Row.Substring(98).Trim = ID.ToString())
    End Sub

    <Fact>
    Public Sub Choosing_a_project_loads_it_keeps_the_lease_of_the_same_one_and_Cancel_puts_it_back()
        ' Ids records Proj_ID and Tnt_ID after picks. The lambdas after the body answer the
        ' dialogs in the order that the Cmd_Proj clicks and the Edit button open them.
        Dim Ids As New List(Of Double)
        Proj_ID = 0
        Run(Sub()
                Dim F As BRAVERIX_Lease = Lease()
                Exec("PROJECTINFO.MDB", "Update Proj Set P_Nm = 'Oak Court', P_CSZ = 'North Manchester Township, Wabash, IN 46962-02', Ele = 45, Late_Fee = 5 Where ID = 3")
                Tnt_ID = 9
                ' Moving from project 0 to 3 clears Tnt_ID from 9 to 0, while double-clicking 3
                ' again while on 3 keeps Tnt_ID at 9.
                Click(F.Cmd_Proj)
                Ids.AddRange({Proj_ID, Tnt_ID})
                Tnt_ID = 9
                Click(F.Cmd_Proj)
                Ids.AddRange({Proj_ID, Tnt_ID})
                ' OK with nothing picked gives Project has not been selected!, and Cancel then
                ' closes the dialog. Picking 7 and pressing Cancel leaves Proj_ID at 3.
                Click(F.Cmd_Proj)
                Click(F.Cmd_Proj)
                Ids.Add(Proj_ID)
                Assert.Equal("Oak Court", F.Lbl_Proj.Text)
                ' U_Ele and Late_Fee come from the Ele and Late_Fee columns set by the Exec above.
                Assert.Equal({45.0, 5.0}, {U_Ele, Late_Fee})
                ' Edit on 7 opens the project window, which the last lambda cancels; OK then
                ' chooses 7, and this clears Tnt_ID to 0.
                Click(F.Cmd_Proj)
                Ids.AddRange({Proj_ID, Tnt_ID})
            End Sub, Sub(D)
                         Pick(D, 3)
                         CType(D, BRAVERIX_ProjSel).Cmd_OK.PerformClick()
                     End Sub, Sub(D)
                                  Pick(D, 3)
                                  Raise(CType(D, BRAVERIX_ProjSel).ListBox1, "OnDoubleClick", EventArgs.Empty)
                              End Sub,
                     Sub(D)
                         CType(D, BRAVERIX_ProjSel).Cmd_OK.PerformClick()
                         CType(D, BRAVERIX_ProjSel).Cmd_Cancel.PerformClick()
                     End Sub, Sub(D)
                                  Pick(D, 7)
                                  CType(D, BRAVERIX_ProjSel).Cmd_Cancel.PerformClick()
                              End Sub,
                     Sub(D)
                         Pick(D, 7)
                         CType(D, BRAVERIX_ProjSel).Cmd_Edit.PerformClick()
                         CType(D, BRAVERIX_ProjSel).Cmd_OK.PerformClick()
                     End Sub, Sub(D) CType(D, BRAVERIX_ProjInfo).Cmd_Cancel.PerformClick())
        Assert.Equal({"Project has not been selected!"}, Messages)
        Assert.Equal({3.0, 0, 3, 9, 3, 7, 0}, Ids)
    End Sub

    ' A project file that holds a blank column as Null, as Jet does.
    <Fact>
    Public Sub A_project_with_a_Null_column_is_chosen_with_the_error_shown()
        Run(Sub()
                Dim F As BRAVERIX_Lease = Lease()
                ' Copying Proj through Create Table As Select, dropping it and renaming the copy
                ' back lets Oth_Desc be set to Null for project 3.
                Exec("PROJECTINFO.MDB", "Create Table P As Select * From Proj; Drop Table Proj; Alter Table P Rename To Proj; Update Proj Set P_Nm = 'Oak Court', Oth_Desc = Null Where ID = 3")
                Click(F.Cmd_Proj)
                Assert.Equal("Oak Court", F.Lbl_Proj.Text)
            End Sub, Sub(D)
                         Pick(D, 3)
                         Try
                             CType(D, BRAVERIX_ProjSel).Cmd_OK.PerformClick()
                         Finally
                             ' The dialog is shut even when OK fails on the Null.
                             D.Close()
                         End Try
                     End Sub)
        ' The single message names DBNull, yet Proj_ID and the label still show that project 3 was
        ' chosen.
        Assert.Contains("DBNull", Messages.Single())
        Assert.Equal(3.0, Proj_ID)
    End Sub

    <Fact>
    Public Sub Editing_a_project_writes_its_key_information_and_the_list_shows_it_again()
        Dim Rows As New List(Of String)
        Run(Sub()
                Dim F As BRAVERIX_Lease = Lease()
                ' Ele and FHA are set here and left alone in the project window, so the later
                ' check on them shows that the edit keeps the columns the window does not write.
                Exec("PROJECTINFO.MDB", "Update Proj Set Ele = 45, FHA = 'Y' Where ID = 3")
                Click(F.Cmd_Proj)
                Click(F.Cmd_Proj)
                Assert.Equal("Oak Court", F.Lbl_Proj.Text)
            End Sub, Sub(D)
                         ' The first Cmd_Proj opens Edit on project 3, which the second lambda
                         ' fills and saves, then cancels Project Selection; the second click reads
                         ' the list again and chooses 3.
                         Pick(D, 3)
                         CType(D, BRAVERIX_ProjSel).Cmd_Edit.PerformClick()
                         CType(D, BRAVERIX_ProjSel).Cmd_Cancel.PerformClick()
                     End Sub, Sub(D)
                                  Dim P As BRAVERIX_ProjInfo = D
                                  P.Tx1.Text = "Oak Court"
                                  P.Tx2.Text = "4 Oak Ct"
                                  P.Tx3.Text = "Muncie, IN 47302"
                                  P.Tx4.Text = "Oak Owners"
                                  P.Tx6.Text = "765-555-0100"
                                  P.Cmd_OK.PerformClick()
                              End Sub, Sub(D)
                                           ' Only rows containing Oak are kept, and Rows.Single
                                           ' below requires exactly one.
                                           Rows.AddRange(CType(D, BRAVERIX_ProjSel).ListBox1.Items.Cast(Of String).Where(Function(Row) Row.Contains("Oak")))
                                           Pick(D, 3)
                                           CType(D, BRAVERIX_ProjSel).Cmd_OK.PerformClick()
                                       End Sub)
        Assert.Empty(Messages)
        ' The list row is fixed width: the name sits in characters 1 to 52, the city line typed in
        ' Tx3 in 53 to 98, and the ID from 99.
        Assert.Equal("Oak Court", Trim(Mid(Rows.Single(), 1, 52)))
        Assert.Equal({"Muncie, IN 47302", "3"}, {Trim(Mid(Rows.Single(), 53, 46)), Trim(Mid(Rows.Single(), 99, 20))})
        Dim Proj As DataRow = Query("PROJECTINFO.MDB", "Select * From Proj Where ID = 3").Rows(0)
        Assert.Equal({"Oak Court", "4 Oak Ct", "Oak Owners", "765-555-0100", "45", "Y"}, {Proj("P_Nm"), Proj("P_Addr"), Proj("O_Nm"), Proj("O_Phone"), Proj("Ele"), Proj("FHA")}.Select(Function(V) V.ToString()))
    End Sub

    ' The help viewer's command lines, read from the running processes.
    Private Shared Function Viewers() As Dictionary(Of Integer, String())
        Dim Found As New Dictionary(Of Integer, String())
        ' Each /proc directory's cmdline holds the process arguments separated by NUL characters.
        ' A directory without a readable cmdline leaves Args empty through the empty Catch, so
        ' FindIndex then returns -1.
        For Each Dir As String In Directory.GetDirectories("/proc")
            Dim Args() As String = {}
            Try
                Args = File.ReadAllText(Path.Combine(Dir, "cmdline")).Split(ChrW(0))
            Catch ex As Exception
            End Try
            Dim Exe As Integer = Array.FindIndex(Args, Function(A) A.EndsWith("/HM2GO.EXE"))
            ' The key is the process ID taken from the directory name. Arguments start at the
            ' viewer's path, and the empty strings the split leaves, such as after a trailing NUL,
            ' are dropped.
            If Exe >= 0 Then Found(CInt(Path.GetFileName(Dir))) = Args.Skip(Exe).Where(Function(A) A <> "").ToArray()
        Next
        Return Found
    End Function

    <Fact>
    Public Sub Help_opens_the_viewer_on_the_page_asked_for()
        Dim Pages As New List(Of String)
        Run(Sub()
                Dim F As BRAVERIX_Lease = Lease()
                My.Computer.FileSystem.CopyDirectory(Path.Combine(Bin, "help"), Path.Combine(App_Path, "help"))
                ' Cmd_Proj opens Project Selection, where the lambda presses Help and then Cancel;
                ' Help Topics then starts a second viewer.
                Click(F.Cmd_Proj)
                F.HelpTopicsToolStripMenuItem.PerformClick()
            End Sub, Sub(D)
                         CType(D, BRAVERIX_ProjSel).Cmd_Help.PerformClick()
                         CType(D, BRAVERIX_ProjSel).Cmd_Cancel.PerformClick()
                     End Sub)
        ' The pause gives both viewer processes time to appear under /proc.
        Threading.Thread.Sleep(1000)
        For Each Viewer In Viewers()
            Assert.Equal(Path.Combine(App_Path, "HM2GO.EXE"), Viewer.Value(0))
            ' Each viewer's command line is run again under mono with output redirected, and its
            ' first output line is taken as the page it opens; then both this run and the found
            ' process are killed.
            Dim Start As New ProcessStartInfo("mono", String.Join(" ", Viewer.Value)) With {.UseShellExecute = False, .RedirectStandardOutput = True}
            Using Shown As Process = Process.Start(Start)
                Pages.Add(Shown.StandardOutput.ReadLine())
                Shown.Kill()
            End Using
            Process.GetProcessById(Viewer.Key).Kill()
        Next
        ' Sorting makes the comparison independent of the order the processes were found in.
        Pages.Sort()
        Assert.Equal({Path.Combine(App_Path, "help", "help_project_selection.htm"), Path.Combine(App_Path, "help", "index.html")}, Pages)
    End Sub

End Class
