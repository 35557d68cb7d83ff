Imports System.Data.OleDb

Public Class BRAVERIX_ProjSel

    ''' <summary>
    ''' Shows a wait cursor while Set_Screen reads the whole project table into the list.
    ''' </summary>
    Private Sub BRAVERIX_ProjSel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Cursor = Cursors.WaitCursor
        Set_Screen()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub Set_Screen()

        Dim Pj_info As String
        Dim pj_nm As String = ""
        Dim Pj_CSZ As String = ""
        Dim Pj_ID As String = ""
        ' The padding source is 64 spaces, which covers every fixed-width column below, the widest
        ' being 52.
        Dim spaces As String = "                                                                "
        Dim con As OleDbConnection
        Dim rd As OleDbDataReader
        Dim cmd As OleDbCommand
        Dim Sql As String

        ' On any failure the message is shown and the list keeps whatever rows were added before
        ' the error.
        Try

            ' *** Load Key Project Info onto Screen
            ' ************************************************

            ListBox1.Items.Clear()
            Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "/PROJECTINFO.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
            con = New OleDbConnection(Sql)
            Sql = "Select * From [Proj]"
            cmd = New OleDbCommand(Sql, con)
            con.Open()
            ' CloseConnection ties the connection to the reader, so closing either releases the
            ' database.
            rd = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            Do While rd.Read()
                pj_nm = rd("P_Nm").ToString()
                Pj_CSZ = rd("P_CSZ").ToString()
                Pj_ID = CStr(rd("ID"))
                ' Each field is padded with spaces and cut to a fixed width, so name fills columns
                ' 1-52, city 53-98 and ID 99-118. For example, "Oak Court" gets 43 trailing
                ' spaces, and a 60-character name is cut to 52. The monospaced list font keeps
                ' these columns lined up under the headers.
                pj_nm = Mid(pj_nm & spaces, 1, 52)
                Pj_CSZ = Mid(Pj_CSZ & spaces, 1, 46)
                Pj_ID = Mid(Pj_ID & spaces, 1, 20)
                Pj_info = pj_nm & Pj_CSZ & Pj_ID
                ListBox1.Items.Add(Pj_info)
            Loop
            con.Close()

            ' Exception handling
        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Fills the shared project variables from the one row whose ID equals Proj_ID, so Proj_ID must
    ''' be set before calling.
    ''' </summary>
    Private Sub Load_Info()

        ' *** Loads the Selected Project Info. Into the Project Variables.....

        Dim TDBConnection As OleDbConnection
        Dim TDBCommand As OleDbCommand
        Dim TDBReader As OleDbDataReader

        ' If no row matches, the project variables hold only what Clr_Proj_Var left in them.
        Call Clr_Proj_Var()

        Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "/PROJECTINFO.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
        TDBConnection = New OleDbConnection(Sql)
        Sql = "Select * From [Proj]"
        Sql = Sql & "Where ID = ? "
        TDBCommand = New OleDbCommand(Sql, TDBConnection)
        ' OLE DB binds parameters by position to the ?, so the name given here is not used for
        ' matching.
        TDBCommand.Parameters.AddWithValue("@ID", Proj_ID)

        Try
            TDBConnection.Open()
            TDBReader = TDBCommand.ExecuteReader(CommandBehavior.CloseConnection)

            If TDBReader.Read() Then
                Proj_Name = TDBReader("P_Nm").ToString()
                P_Add = TDBReader("P_Addr").ToString()
                P_CSZ = TDBReader("P_CSZ").ToString()
                Own_Name = TDBReader("O_Nm").ToString()
                Own_Rep = TDBReader("O_Rep").ToString()
                Own_Phone = TDBReader("O_Phone").ToString()
                Rnt_Pay = CStr(TDBReader("Rnt_Pay"))
                Pay_Dt = TDBReader("Pay_Dt").ToString()
                ' The CDbl, CInt and CStr conversions raise an exception on a null column; the
                ' message is shown and the connection is still closed below.
                U_Ele = CDbl(TDBReader("Ele"))
                U_Gas = CDbl(TDBReader("Gas"))
                U_Wat = CDbl(TDBReader("Wat"))
                U_Oth = CDbl(TDBReader("Oth"))
                U_OthDesc = CStr(TDBReader("Oth_Desc"))
                U_Trsh = CDbl(TDBReader("Trash"))
                U_Ext = CDbl(TDBReader("Exterm"))
                FHA = CStr(TDBReader("FHA"))
                Ex_Sex = CDbl(TDBReader("Ex_Sex"))
                Oth_Sex = CStr(TDBReader("Oth_Sex"))
                Late_Fee = CDbl(TDBReader("Late_Fee"))
                Acc_Int = CDbl(TDBReader("Acc_Int"))
                NSF = CDbl(TDBReader("NSF"))
                NSF_No = CInt(TDBReader("NSF_No"))
                Recert_Inc = CInt(TDBReader("Recert_Inc"))
                Recert_Not = CInt(TDBReader("Recert_Not"))
                Recert_Comply = CInt(TDBReader("Recert_Comply"))
                Day_Vac = CInt(TDBReader("Day_Vac"))
                Term_Reason = CStr(TDBReader("Term_Reason"))
                Flood_Plain = CInt(TDBReader("Flood_Plain"))
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' ** Close the Connection
        TDBConnection.Close()

    End Sub

    ''' <summary>
    ''' Accepts the highlighted project, loads its settings and shows its name on the lease form
    ''' before closing.
    ''' </summary>
    Private Sub Cmd_OK_Click(sender As Object, e As EventArgs) Handles Cmd_OK.Click

        '  ** Check to see if a Project has been selected....

        Dim ID As Double = 0

        Me.Cursor = Cursors.WaitCursor

        If ListBox1.SelectedItems.Count > 0 Then

            ' Reads the ID back out of the fixed-width row text built in Set_Screen, and Trim
            ' drops the padding spaces.
            ID = CDbl(Trim(Mid(ListBox1.Text, 99, 20)))
            ' Choosing a project other than the one the lease had when this form opened resets
            ' Tnt_ID to 0, while picking the same project again keeps the current tenant.
            If ID <> Old_ID Then
                Tnt_ID = 0
            End If
            Proj_ID = ID

            ' Load_Info must run before the label update, because Proj_Name is filled there.
            Load_Info()

            BRAVERIX_Lease.Lbl_Proj.Text = Proj_Name

            Me.Cursor = Cursors.Default
            Me.Close()

        Else

            MsgBox("Project has not been selected!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Project Selection ...")

        End If

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub Cmd_Cancel_Click(sender As Object, e As EventArgs) Handles Cmd_Cancel.Click

        ' Restores the project ID saved in Old_ID, undoing any Proj_ID change made by Edit while
        ' this form was open.
        Proj_ID = Old_ID
        Me.Close()

    End Sub

    Private Sub Cmd_Edit_Click(sender As Object, e As EventArgs) Handles Cmd_Edit.Click

        ' ** Lets Edit or Add the selected project key information....
        ' ***********************************************************
        Me.Cursor = Cursors.WaitCursor

        If ListBox1.SelectedItems.Count > 0 Then

            ' Changes Proj_ID without resetting Tnt_ID, unlike OK and double-click.
            Proj_ID = CDbl(Trim(Mid(ListBox1.Text, 99, 20)))

            Load_Info()

            ' Opens modally, so this handler waits until the info dialog closes before restoring
            ' the cursor.
            BRAVERIX_ProjInfo.ShowDialog()
        Else
            MsgBox("Project has not been selected!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Project Selection ...")
        End If
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub Cmd_Help_Click(sender As Object, e As EventArgs) Handles Cmd_Help.Click

        Dim AP As String

        ' Spaces are encoded as %20 only in the help project path, while the executable path keeps
        ' its raw form.
        AP = Replace(App_Path.Trim, " ", "%20")
        Process.Start(App_Path & "/HM2GO.EXE", " /P:8810 /T:0 /PRJ:" & AP & "/help/index.html?help_project_selection.htm")

    End Sub

    Private Sub ListBox1_DoubleClick(sender As Object, e As EventArgs) Handles ListBox1.DoubleClick

        Dim ID As Double = 0

        ' A double-click that lands on no item does nothing and shows no message.
        If ListBox1.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        ' Follows the same steps as the OK button, including the Tnt_ID reset when the project
        ' changes.
        ID = CDbl(Trim(Mid(ListBox1.Text, 99, 20)))

        If ID <> Old_ID Then
            Tnt_ID = 0
        End If

        Proj_ID = ID

        Load_Info()

        BRAVERIX_Lease.Lbl_Proj.Text = Proj_Name
        Me.Close()

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub

End Class
