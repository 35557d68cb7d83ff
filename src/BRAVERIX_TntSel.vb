' Lists the saved leases and loads the chosen one into the program's shared lease variables, then
' onto the lease form. Set_Screen writes each Tnt_Info row as one fixed-width text line. Load_Info
' later reads the lease ID back out of the selected line, fetches that row again, fills the tenant
' variables, and then loads the project and fills the main screen. OK and a double-click both end
' in Load_Info and close the dialog.
Imports System.Data.OleDb

Public Class BRAVERIX_TntSel

    ''' <summary>
    ''' Shows a wait cursor while Set_Screen reads every saved lease into the list.
    ''' </summary>
    Private Sub BRAVERIX_TntSel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Cursor = Cursors.WaitCursor
        Set_Screen()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub Set_Screen()

        ' Appending these spaces before each Mid pads short values, so every field fills its width
        ' and the next one starts at a fixed column; longer values are cut.
        Dim spaces As String = "                                                                "
        Dim con As OleDbConnection
        Dim rd As OleDbDataReader
        Dim cmd As OleDbCommand

        Try

            ' *** Load the saved Leases onto Screen: unit in columns 1-20, head tenant 21-70 and
            ' ID 71-90
            ' ************************************************

            ListBox1.Items.Clear()
            Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "/RRHAINTNTINFO.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
            con = New OleDbConnection(Sql)
            cmd = New OleDbCommand("Select * From [Tnt_Info]", con)
            con.Open()
            rd = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            Do While rd.Read()
                ' For unit 12B, head Ann Lee and ID 1, the line is 12B plus 17 spaces, Ann Lee
                ' plus 43 spaces, then 1 padded to 20, so the ID starts at column 71, where
                ' Load_Info and the tests look for it.
                ListBox1.Items.Add(Mid(rd("Unit_No").ToString() & spaces, 1, 20) & Mid(rd("Tnt1").ToString() & spaces, 1, 50) & Mid(CStr(rd("Tnt_ID")) & spaces, 1, 20))
            Loop
            con.Close()

            ' Exception handling
        Catch ex As Exception

            ' Any failure, such as a missing database file, is shown as a message and leaves the
            ' list with the lines read so far.
            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Loads the selected lease into the tenant variables and their T_ copies, loads its project
    ''' and shows both on the lease form.
    ''' </summary>
    Private Sub Load_Info()

        Dim TDBConnection As OleDbConnection
        Dim TDBCommand As OleDbCommand
        Dim TDBReader As OleDbDataReader

        ' Takes the 20 ID characters from column 71 and trims the padding, so a line ending in 1
        ' plus 19 spaces gives Tnt_ID 1.
        Tnt_ID = CDbl(Trim(Mid(ListBox1.Text, 71, 20)))

        Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "/RRHAINTNTINFO.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
        TDBConnection = New OleDbConnection(Sql)
        ' OLE DB binds ? markers by position, so the parameter's name does not matter, only that
        ' it is the first one added.
        TDBCommand = New OleDbCommand("Select * From [Tnt_Info] Where Tnt_ID = ?", TDBConnection)
        TDBCommand.Parameters.AddWithValue("@Tnt_ID", Tnt_ID)
        TDBConnection.Open()
        TDBReader = TDBCommand.ExecuteReader(CommandBehavior.CloseConnection)

        ' When no row matches, the variables keep their earlier values, yet the copy, project load
        ' and screen fill below still run.
        If TDBReader.Read() Then
            ' The lease's own project ID replaces the earlier Proj_ID, so Load_Project below reads
            ' the project this lease belongs to.
            Proj_ID = TDBReader("Proj_ID")
            Unit_No = TDBReader("Unit_No").ToString()
            Unit_Add = TDBReader("Unit_Add").ToString()
            Tnt1 = TDBReader("Tnt1").ToString()
            Tnt1A = TDBReader("Tnt1A")
            Tnt1_BD = TDBReader("Tnt1_BD").ToString()
            Tnt1_RHead = TDBReader("Tnt1_RHead").ToString()
            Tnt2 = TDBReader("Tnt2").ToString()
            Tnt2A = TDBReader("Tnt2A")
            Tnt2_BD = TDBReader("Tnt2_BD").ToString()
            Tnt2_RHead = TDBReader("Tnt2_RHead").ToString()
            Tnt3 = TDBReader("Tnt3").ToString()
            Tnt3A = TDBReader("Tnt3A")
            Tnt3_BD = TDBReader("Tnt3_BD").ToString()
            Tnt3_RHead = TDBReader("Tnt3_RHead").ToString()
            Tnt4 = TDBReader("Tnt4").ToString()
            Tnt4A = TDBReader("Tnt4A")
            Tnt4_BD = TDBReader("Tnt4_BD").ToString()
            Tnt4_RHead = TDBReader("Tnt4_RHead").ToString()
            Tnt5 = TDBReader("Tnt5").ToString()
            Tnt5A = TDBReader("Tnt5A")
            Tnt5_BD = TDBReader("Tnt5_BD").ToString()
            Tnt5_RHead = TDBReader("Tnt5_RHead").ToString()
            Tnt6 = TDBReader("Tnt6").ToString()
            Tnt6A = TDBReader("Tnt6A")
            Tnt6_BD = TDBReader("Tnt6_BD").ToString()
            Tnt6_RHead = TDBReader("Tnt6_RHead").ToString()
            Tnt7 = TDBReader("Tnt7").ToString()
            Tnt7A = TDBReader("Tnt7A")
            Tnt7_BD = TDBReader("Tnt7_BD").ToString()
            Tnt7_RHead = TDBReader("Tnt7_RHead").ToString()
            Tnt8 = TDBReader("Tnt8").ToString()
            Tnt8A = TDBReader("Tnt8A")
            Tnt8_BD = TDBReader("Tnt8_BD").ToString()
            Tnt8_RHead = TDBReader("Tnt8_RHead").ToString()
            Tnt9 = TDBReader("Tnt9").ToString()
            Tnt9A = TDBReader("Tnt9A")
            Tnt9_BD = TDBReader("Tnt9_BD").ToString()
            Tnt9_RHead = TDBReader("Tnt9_RHead").ToString()
            Tnt10 = TDBReader("Tnt10").ToString()
            Tnt10A = TDBReader("Tnt10A")
            Tnt10_BD = TDBReader("Tnt10_BD").ToString()
            Tnt10_RHead = TDBReader("Tnt10_RHead").ToString()
            Entr_Dt = TDBReader("Lease_Enter_Dt").ToString()
            Eff_Dt = TDBReader("Lease_Eff").ToString()
            End_Dt = TDBReader("Lease_End").ToString()
            Renw_Dt = TDBReader("Lease_Renewal").ToString()
            GMC = TDBReader("GMC")
            Tnt_Rnt = TDBReader("TMR")
            Utl_Ref = TDBReader("UR")
            Sec_Dep = TDBReader("SD")
            Pro_Rate = TDBReader("PR")
            Bas = TDBReader("Bas")
            Mkt = TDBReader("Note_Rate")
            Utl = TDBReader("UA")
            Rnt_Lev = TDBReader("Rnt_Lev")
            UP = TDBReader("UP")
        End If
        TDBConnection.Close()

        ' Runs only after every variable is set, so the T_ copies match the lease as stored;
        ' Load_Project must come before the label line because it supplies Proj_Name.
        Copy_Tnt_Var()
        Load_Project()
        BRAVERIX_Lease.Lbl_Proj.Text = Proj_Name
        Fill__Main_Screen()

    End Sub

    ''' <summary>
    ''' Loads under a wait cursor and closes; with nothing selected it shows a message and keeps the
    ''' dialog open for another choice.
    ''' </summary>
    Private Sub Cmd_OK_Click(sender As Object, e As EventArgs) Handles Cmd_OK.Click

        '  ** Check to see if a Lease has been selected....
        If ListBox1.SelectedItems.Count > 0 Then
            Me.Cursor = Cursors.WaitCursor
            Load_Info()
            Me.Cursor = Cursors.Default
            Me.Close()
        Else
            MsgBox("Lease has not been selected!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Lease Selection ...")
        End If

    End Sub

    Private Sub Cmd_Cancel_Click(sender As Object, e As EventArgs) Handles Cmd_Cancel.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Same path as OK, without the wait cursor.
    ''' </summary>
    Private Sub ListBox1_DoubleClick(sender As Object, e As EventArgs) Handles ListBox1.DoubleClick

        ' A double-click that lands on no item does nothing and shows no message.
        If ListBox1.SelectedItems.Count > 0 Then
            Load_Info()
            Me.Close()
        End If

    End Sub

End Class
