Option Strict Off
Option Explicit On
Imports System.Data.OleDb


''' <summary>
''' Every routine here works on shared global variables rather than parameters or return values, and
''' Cncl is reused as the result channel. Varify_Info sets it to 1 to block a save. Varify_Info_Exit
''' sets it to 1 when the entry is complete. Save_SYS_File sets it to 1 on failure. The version
''' checkers set it to 0 to 3 to choose an upgrade. Because of this, a caller must read Cncl right
''' after the call that set it, before any other routine here runs.
''' </summary>
Module BRAVERIX_Verify

    ''' <summary>
    ''' Runs at startup in three fixed phases: the system file, then the project database, then the
    ''' tenant database. For each one it does one of three things: builds the file from a shipped
    ''' .M03 template, converts an older file into the new layout, or reads the Updt version row and
    ''' runs the matching upgrade. All three phases share Cncl, so each upgrade branch puts Cncl
    ''' back to 0 before the next phase reads its own result. A missing master template stops the
    ''' program with End.
    ''' </summary>
    Public Sub Get_Sys_Info()
        Cncl = 0 'used both as save check and as Update Check
        LAN = ""
        R_FHA = 0
        R_LIHTC = 0
        R_LIHTCCnt = 0
        R_Num1 = 0
        R_Num2 = 0
        R_Num3 = 0
        'Determine if the System Information file has been created. 
        If System.IO.File.Exists(App_Path & "/RRHAINSYS.MDB") = False Then
            'The .ini file has not been created. If this is the first time that you are using this software
            'Than this next line is not needed. It is needed at this point to create the database file. It is needed
            'during the first time running the software. From this point on we will check for this existance before 
            'loading this next line of code.
            If System.IO.File.Exists(App_Path & "/FHASYS.DLL") = False Then
                ' The flag is in place before the modal setup dialog opens. ShowDialog blocks
                ' until that dialog closes, so nothing below runs while first-time setup is on
                ' screen.
                Setup = 1
                BRAVERIX_Setup.ShowDialog() 'Set up Form
            Else
                'Use if Converting
                If System.IO.File.Exists(App_Path & "/RRHAINSYS.M03") = False Then
                    ' End stops the whole process at once, so no later phase runs. The program
                    ' cannot start until the .M03 template is put back.
                    MessageBox.Show("Indiana Lease Master files are missing!", "Converting SYS Information ...", MessageBoxButtons.OK)
                    End
                End If
                ' Two-argument File.Copy throws if the target exists; the outer check has already
                ' found RRHAINSYS.MDB absent. The copy must come before Save_SYS_File because that
                ' routine opens this file to add the first row.
                System.IO.File.Copy(App_Path & "/RRHAINSYS.M03", App_Path & "/RRHAINSYS.MDB")
                ' Fills LAN and the R_ globals from the comma-separated FHASYS.DLL. Save_SYS_File
                ' then writes them as the first Sys_Info row.
                Read_Dll_File()
                Save_SYS_File()
            End If
        Else
            ' An existing system file is only read here; this phase never upgrades its layout.
            Load_SYS_File()
        End If
        'Update Project Database
        If System.IO.File.Exists(App_Path & "/PROJECTINFO.MDB") = False Then
            ' This is the same PROJINFO.MDB that Conv_Proj_Info opens.
            If System.IO.File.Exists(App_Path & "/PROJINFO.MDB") = False Then
                'not used in conversion
                MessageBox.Show("Indiana Master files are missing!", "Converting Project Information ...", MessageBoxButtons.OK)
                End
            Else
                ' Builds PROJECTINFO.MDB from its template and copies every old project row into
                ' it, giving the newer columns default values.
                Conv_Proj_Info()
            End If
        Else
            ' Sets Cncl to 0 for the current layout, or to 1, 2 or 3 to name an upgrade. With no
            ' Updt row or an unknown version, Cncl keeps the value it came in with, and the
            ' branches below act on that value.
            Chk_Proj_DB_Ver()
            If Cncl = 1 Then
                Conv_Proj_Info_1()
                ' The reset matters because the tenant phase reads Cncl again after
                ' Chk_Tnt_DB_Ver, and that routine only writes Cncl when it recognises a version.
                Cncl = 0
            ElseIf Cncl = 2 Then
                Conv_Proj_Info_2()
                Cncl = 0
            ElseIf Cncl = 3 Then
                Conv_Proj_Info_3()
                Cncl = 0
            End If
        End If
        'Update Tenant Database
        If System.IO.File.Exists(App_Path & "/RRHAINTNTINFO.MDB") = False Then
            ' With neither the new nor the older tenant file present, the blank template is copied
            ' in as an empty tenant database. The first tenant saved later therefore gets Tnt_ID
            ' 1.
            If System.IO.File.Exists(App_Path & "/TntInfo.MDB") = False Then
                'not used in conversion. 
                System.IO.File.Copy(App_Path & "/RRHAINTNTINFO.M03", App_Path & "/RRHAINTNTINFO.MDB")
            Else
                ' Only the older TntInfo.MDB exists. Its rows move into a fresh copy of the
                ' template that has the extra columns.
                Conv_Tnt_Info_0_1()
            End If
        Else
            ' Cncl 1 leads to Conv_Tnt_Info_1_2 and Cncl 2 leads to Conv_Tnt_Info_1_3; any other
            ' value skips the upgrade.
            Chk_Tnt_DB_Ver()
            If Cncl = 1 Then
                Conv_Tnt_Info_1_2()
                Cncl = 0
            ElseIf Cncl = 2 Then
                Conv_Tnt_Info_1_3()
                Cncl = 0
            End If

        End If
    End Sub

    ''' <summary>
    ''' Parses FHASYS.DLL as comma-separated text and copies each record's fields into LAN and the
    ''' R_ globals in a fixed column order: LAN, Num1, Num2, Num3, LIHTC, LIHTC count, FHA. Each
    ''' record overwrites the one before, so the last readable line wins. A line with fewer than
    ''' seven fields throws on the missing index and is skipped by the empty Catch, but any fields
    ''' assigned before the throw keep their new values.
    ''' </summary>
    Private Sub Read_Dll_File()
        Dim currentRow As String()
        'Loop through the fields in the file. 
        'Any line that cannot be read is skipped.
        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(App_Path & "/FHASYS.DLL")
            ' Delimited mode with a comma delimiter. TextFieldParser honours quoted fields by
            ' default, so a comma inside quotes stays within one field.
            MyReader.TextFieldType = FileIO.FieldType.Delimited
            MyReader.SetDelimiters(",")

            ' EndOfData is checked before each read, so an empty file assigns nothing and the
            ' globals keep the values Get_Sys_Info gave them.
            While Not MyReader.EndOfData
                Try
                    ' ReadFields throws MalformedLineException on a line it cannot parse. The
                    ' Catch below swallows it and the loop moves on to the next line.
                    currentRow = MyReader.ReadFields()
                    'Loop through the fields in the Record 
                    LAN = currentRow(0)
                    ' Each field is assigned with an implicit conversion to its global's type,
                    ' since Option Strict is Off. A failed conversion throws, and the rest of that
                    ' line is skipped.
                    R_Num1 = currentRow(1)
                    R_Num2 = currentRow(2)
                    R_Num3 = currentRow(3)
                    R_LIHTC = currentRow(4)
                    R_LIHTCCnt = currentRow(5)
                    R_FHA = currentRow(6)

                Catch ex As Exception

                End Try
            End While
        End Using

        'this will set the expiriation current date in the 2 file. 
        'It is a security measure to prevent data fraudulation
        R_LIHTC = 0
        ' Whatever the file held, the LIHTC value and its counter both leave this routine as 0, so
        ' Save_SYS_File stores zeros for them.
        R_LIHTCCnt = 0


    End Sub
    ''' <summary>
    ''' Appends one new Sys_Info row built from LAN and the FHA and LIHTC globals. It never edits an
    ''' existing row, so two calls leave two rows, and Load_SYS_File reads only the first row the
    ''' query returns. Num1 to Num3 are always written as 0, whatever the globals hold. On any
    ''' failure it shows the message and sets Cncl to 1, so a caller can tell a failed save from the
    ''' 0 set on entry.
    ''' </summary>
    Public Sub Save_SYS_File()
        Cncl = 0 'used both as save check and as Update Check
        'Save System Information File
        Try
            Dim da As OleDbDataAdapter
            Dim ds As DataSet
            Dim myTable As DataTable
            Dim myRow As DataRow
            Dim strSql As String
            strSql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "/RRHAINSYS.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
            Using conn As New OleDbConnection(strSql)
                da = New OleDbDataAdapter
                strSql = "Select * From Sys_Info"
                da.SelectCommand = New OleDbCommand(strSql, conn)

                ' The command builder supplies the INSERT command that da.Update needs, so it must
                ' exist before Update is called.
                Dim cb As New OleDbCommandBuilder(da)
                conn.Open()
                ds = New DataSet
                ' Fill loads the existing rows mainly to give the table its columns; the new row
                ' is added beside them.
                da.Fill(ds, "Sys_Info")
                myTable = ds.Tables("Sys_Info")
                'Add new Record
                myRow = myTable.NewRow()
                With myRow
                    myRow("LAN") = LAN.Trim
                    myRow("FHA") = R_FHA
                    myRow("LIHTC") = R_LIHTC
                    myRow("LIHTC_Cnt") = R_LIHTCCnt
                    myRow("Num1") = 0
                    myRow("Num2") = 0
                    myRow("Num3") = 0
                End With
                ds.Tables("Sys_Info").Rows.Add(myRow)
                ' Update sends only rows marked Added, so the filled rows are left alone and a
                ' single INSERT runs.
                da.Update(myTable)
                conn.Close()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
            ' Callers check Cncl = 1 after this routine to learn that the system row was not
            ' written.
            Cncl = 1
        End Try
    End Sub
    ''' <summary>
    ''' Reads the first row of Sys_Info into LAN and the R_ globals. If the table is empty nothing
    ''' is assigned, and the globals keep the zero and empty values Get_Sys_Info set before the
    ''' call. Errors show a message box and return normally, so startup goes on either way, and Cncl
    ''' is never touched.
    ''' </summary>
    Private Sub Load_SYS_File()

        'Load System Information ------------------------------------------------------------

        Try
            Dim conn As OleDbConnection
            Dim cmd As OleDbCommand
            Dim dr As OleDbDataReader
            Dim strSql As String
            strSql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "/RRHAINSYS.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
            conn = New OleDbConnection(strSql)
            strSql = "Select * From [Sys_Info]"
            cmd = New OleDbCommand(strSql, conn)
            conn.Open()
            ' CloseConnection ties the connection to the reader, so closing the connection below
            ' ends both.
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            ' Only one row is read; any further Sys_Info rows are ignored.
            If dr.Read() Then
                LAN = dr("LAN").ToString
                R_FHA = dr("FHA")
                R_LIHTC = dr("LIHTC")
                R_LIHTCCnt = dr("LIHTC_Cnt")
                R_Num1 = dr("Num1")
                R_Num2 = dr("Num2")
                R_Num3 = dr("Num3")
            End If
            conn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        'End of Loading File --------------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Moves project rows from the older PROJINFO.MDB into a new PROJECTINFO.MDB built from the
    ''' PROJECTINFO.M03 template. The old rows are first held in parallel local arrays, one per
    ''' column and indexed by row, because the new file does not exist until the copy. The sixteen
    ''' old columns carry across, and the columns the old layout lacks get fixed defaults. Any
    ''' exception is shown in a message box and leaves whatever was already written.
    ''' </summary>
    Public Sub Conv_Proj_Info()
        Dim strSql As String
        Dim i As Integer = 0
        ' Each array holds indexes 0 to 100, so at most 101 project rows fit. A 102nd row throws
        ' an index exception into the Catch before the new file is created.
        Dim Proj_ID As Double() = New Double(100) {}
        Dim P_Nm As String() = New String(100) {}
        Dim P_Add As String() = New String(100) {}
        Dim P_CSZ As String() = New String(100) {}
        Dim O_Nm As String() = New String(100) {}
        Dim O_Rep As String() = New String(100) {}
        Dim O_Phone As String() = New String(100) {}
        Dim Rnt_Pay As String() = New String(100) {}
        Dim Pay_Dt As String() = New String(100) {}
        Dim Ele As Integer() = New Integer(100) {}
        Dim Wat As Integer() = New Integer(100) {}
        Dim Gas As Integer() = New Integer(100) {}
        Dim Oth As Integer() = New Integer(100) {}
        Dim Oth_Desc As String() = New String(100) {}
        Dim Trash As Integer() = New Integer(100) {}
        Dim FHA As String() = New String(100) {}
        Dim x As Integer = 0
        Try
            'Read the old Project Information
            Dim conn2 As OleDbConnection
            Dim cmd2 As OleDbCommand
            Dim dr2 As OleDbDataReader
            strSql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "/PROJINFO.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
            conn2 = New OleDbConnection(strSql)
            strSql = "Select * From [Proj]"
            cmd2 = New OleDbCommand(strSql, conn2)
            conn2.Open()
            dr2 = cmd2.ExecuteReader(CommandBehavior.CloseConnection)

            ' x counts the rows read and ends as the number of projects to write. With no rows it
            ' stays 0, the write loop runs zero times, and the Proj table is left empty.
            Do While dr2.Read
                ' Values are assigned straight from the reader, so a DBNull in any of these
                ' columns fails its conversion and sends control to the Catch.
                Proj_ID(x) = dr2("ID")
                P_Nm(x) = dr2("P_Nm")
                P_Add(x) = dr2("P_Addr")
                P_CSZ(x) = dr2("P_CSZ")
                O_Nm(x) = dr2("O_Nm")
                O_Rep(x) = dr2("O_Rep")
                O_Phone(x) = dr2("O_Phone")
                Rnt_Pay(x) = dr2("Rnt_Pay")
                Pay_Dt(x) = dr2("Pay_Dt")
                Ele(x) = dr2("Ele")
                Wat(x) = dr2("Wat")
                Gas(x) = dr2("Gas")
                Oth(x) = dr2("Oth")
                Oth_Desc(x) = dr2("Oth_Desc")
                Trash(x) = dr2("Trash")
                FHA(x) = dr2("FHA")
                x += 1
            Loop
            ' The old file is closed before the copy; by now every row it returned is in the
            ' arrays.
            conn2.Close()

            If System.IO.File.Exists(App_Path & "/PROJECTINFO.M03") = False Then
                ' End stops the process even inside the Try, so nothing after it runs and the old
                ' data stays only in PROJINFO.MDB.
                MessageBox.Show("Indiana Lease Project Master files are missing!", "Converting SYS Information ...", MessageBoxButtons.OK)
                End
            End If
            ' Two-argument File.Copy needs PROJECTINFO.MDB to be absent, which Get_Sys_Info
            ' confirmed before calling this routine.
            System.IO.File.Copy(App_Path & "/PROJECTINFO.M03", App_Path & "/PROJECTINFO.MDB")

            '--------------------

            strSql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "/PROJECTINFO.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
            Using newconn As New OleDbConnection(strSql)
                Dim da As OleDbDataAdapter, ds As DataSet, myTable As DataTable, myRow As DataRow
                Dim cb As OleDb.OleDbCommandBuilder
                Dim i1 As Integer

                da = New OleDbDataAdapter
                strSql = "Select * From Proj"
                da.SelectCommand = New OleDbCommand(strSql, newconn)
                ' The command builder produces the INSERT used by each da.Update call below.
                cb = New OleDbCommandBuilder(da)
                newconn.Open()
                ds = New DataSet
                da.Fill(ds, "Proj")
                myTable = ds.Tables("Proj")
                'Add new Record
                myRow = myTable.NewRow()

                ' Only indexes 0 to x-1 hold rows that were read. Later array slots keep default
                ' values and are never written.
                For i1 = 0 To x - 1
                    myRow = myTable.NewRow()
                    With myRow
                        myRow("ID") = Proj_ID(i1)
                        myRow("P_Nm") = P_Nm(i1)
                        myRow("P_Addr") = P_Add(i1)
                        myRow("P_CSZ") = P_CSZ(i1)
                        myRow("O_Nm") = O_Nm(i1)
                        myRow("O_Rep") = O_Rep(i1)
                        myRow("O_Phone") = O_Phone(i1)
                        myRow("Rnt_Pay") = Rnt_Pay(i1)
                        myRow("Pay_Dt") = Pay_Dt(i1)
                        myRow("Ele") = Ele(i1)
                        myRow("Wat") = Wat(i1)
                        myRow("Gas") = Gas(i1)
                        myRow("Oth") = Oth(i1)
                        myRow("Oth_Desc") = Oth_Desc(i1)
                        myRow("Trash") = Trash(i1)
                        myRow("FHA") = FHA(i1)
                        '---------------
                        myRow("Ex_Sex") = 0     'integer'(0-No Extra)(1-Quanity Fee)(2-Persent Rate)
                        ' From Ex_Sex to Flood_Plain the template columns have no counterpart in
                        ' the old layout, so every converted project starts with the same values,
                        ' including Exterm 2.
                        myRow("Oth_Sex") = ""
                        myRow("Late_Fee") = 0   'Percent - this needs to be changed in forms
                        myRow("Acc_Int") = 0    'Percent - this needs to be changed in forms - Accural
                        myRow("NSF") = 0        '$ or % - default = 0 - zero nsf
                        myRow("NSF_No") = 0     'integer - number held or recorded
                        myRow("Recert_Inc") = 0  '$ for recertification (not verified income/expects > MAX)
                        myRow("Recert_Not") = 0  'integer - (15 or 30 days notification)
                        myRow("Recert_Comply") = 0  'integer Compliance Date(PPA) Recertification(HUD) 1 or 1/31
                        myRow("Day_Vac") = 0    'integer - For Look Back Periods
                        myRow("Term_Reason") = ""  'Text - Reason for Termination because Exterminator is available project. Changes the letter send out.
                        myRow("Exterm") = 2   '0=Not Available 1=not included in dues 2=included in the rent
                        myRow("Flood_Plain") = 0 'integer (1-Recreation,Conservation Land use only !General Welfare Provisions -2- Y-Load Term) not yet defined
                        '---------------
                    End With
                    ds.Tables("Proj").Rows.Add(myRow)
                    ' Update runs once per row. After each call the added row becomes Unchanged,
                    ' so every call inserts only the row just added. An exception partway through
                    ' leaves the earlier rows in the new file.
                    da.Update(myTable)
                Next
                newconn.Close()
            End Using


            '--------------------------
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Finds the Proj row whose ID equals the global Proj_ID and copies its columns into the
    ''' project globals used by the rest of the program. If no row matches, nothing is assigned and
    ''' the globals keep the previous project's values. Errors only show a message box.
    ''' </summary>
    Public Sub Load_Project()
        Dim conn2 As OleDbConnection
        Try

            '*******************************************************
            'Load Project Information
            '*******************************************************
            'Get Current Project Record ID Information
            Dim cmd2 As OleDbCommand
            Dim dr2 As OleDbDataReader
            Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "/PROJECTINFO.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
            conn2 = New OleDbConnection(Sql)
            Sql = "Select * From [Proj]"
            Sql += "Where ID = ? "
            cmd2 = New OleDbCommand(Sql, conn2)
            ' OLE DB binds ? placeholders by position, not by name, so the @ID label is ignored
            ' and this one parameter fills the single placeholder.
            cmd2.Parameters.AddWithValue("@ID", Proj_ID)
            conn2.Open()
            dr2 = cmd2.ExecuteReader(CommandBehavior.CloseConnection)
            ' Only the first matching row is read.
            If dr2.Read() Then
                Proj_Name = dr2("P_Nm").ToString
                P_Add = dr2("P_Addr").ToString
                P_CSZ = dr2("P_CSZ").ToString
                Own_Name = dr2("O_Nm").ToString
                Own_Rep = dr2("O_Rep")
                Own_Phone = dr2("O_Phone")
                Rnt_Pay = dr2("Rnt_Pay")
                Pay_Dt = dr2("Pay_Dt")
                U_Ele = dr2("Ele")
                U_Wat = dr2("Wat")
                U_Gas = dr2("Gas")
                U_Oth = dr2("Oth")
                U_OthDesc = dr2("Oth_Desc")
                U_Trsh = dr2("Trash")
                U_Ext = dr2("Exterm")
                FHA = dr2("FHA")
                Ex_Sex = dr2("Ex_Sex")
                Oth_Sex = dr2("Oth_Sex")
                Late_Fee = dr2("Late_Fee")
                Acc_Int = dr2("Acc_Int")
                NSF = dr2("NSF")
                NSF_No = dr2("NSF_No")
                Recert_Inc = dr2("Recert_Inc")
                Recert_Not = dr2("Recert_Not")
                Recert_Comply = dr2("Recert_Comply")
                Day_Vac = dr2("Day_Vac")
                Term_Reason = dr2("Term_Reason")
                Flood_Plain = dr2("Flood_Plain")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Closed after the Try, so that a column that fails its conversion leaves no open file.
        conn2.Close()
    End Sub
    ''' <summary>
    ''' Checks the lease entry globals before a save and reports through Cncl: 0 means valid, 1
    ''' means a message was shown and the save should stop. Required fields are checked in order,
    ''' and only the first missing one is reported. For members 2 to 10, a blank name clears that
    ''' member's birth date and relationship, while a name given without either one is rejected.
    ''' Only a fully valid entry reaches Sort_Tenant.
    ''' </summary>
    Public Sub Varify_Info()
        'This routine is just to make sure that they have entered the Name,Number,Address and Info. 
        Cncl = 0
        ' Because of Trim, a value made only of spaces counts as empty.
        If Unit_No.Trim = "" Then
            MsgBox("Unit Number has not been entered!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Entry Validation ...")
            Cncl = 1
        ElseIf Unit_Add.Trim = "" Then
            MsgBox("Unit Address has not been entered!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Entry Validation ...")
            Cncl = 1
        ElseIf Entr_Dt.Trim = "" Then
            MsgBox("Lease Entered on Date has not been entered!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Entry Validation ...")
            Cncl = 1
        ElseIf Eff_Dt.Trim = "" Then
            MsgBox("Lease Effective Date has not been entered!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Entry Validation ...")
            Cncl = 1
        ElseIf End_Dt.Trim = "" Then
            MsgBox("Lease Ending Date has not been entered!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Entry Validation ...")
            Cncl = 1
        ElseIf Renw_Dt.Trim = "" Then
            MsgBox("Renewal Effective Date has not been entered!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Entry Validation ...")
            Cncl = 1
        ElseIf Tnt1.Trim = "" Then
            MsgBox("Head Tenant Name has not been entered!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Entry Validation ...")
            Cncl = 1
        ElseIf (Bas + Mkt + Utl) = 0 Then
            MsgBox("Rent Rates have not been entered!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Entry Validation ...")
            Cncl = 1
        Else
            ' A blank member line drops any birth date or relationship typed beside it, so no
            ' unattached values are saved. A named member must have both, or the routine exits at
            ' once with Cncl 1.
            If Tnt2.Trim = "" Then
                Tnt2_BD = ""
                Tnt2_RHead = ""
            ElseIf Tnt2_BD.Trim = "" Then
                MsgBox("Member 2 Birth Date has not been entered!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Entry Validation ...")
                Cncl = 1
                ' Exit Sub here skips the checks for all later members and the Sort_Tenant call.
                Exit Sub
            ElseIf Tnt2_RHead.Trim = "" Then
                MsgBox("Member 2 Relationship has not been entered!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            End If
            If Tnt3.Trim = "" Then
                Tnt3_BD = ""
                Tnt3_RHead = ""
            ElseIf Tnt3_BD.Trim = "" Then
                MsgBox("Member 3 Birth Date has not been entered!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            ElseIf Tnt3_RHead.Trim = "" Then
                MsgBox("Member 3 Relationship has not been entered!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            End If
            If Tnt4.Trim = "" Then
                Tnt4_BD = ""
                Tnt4_RHead = ""
            ElseIf Tnt4_BD.Trim = "" Then
                MsgBox("Member 4 Birth Date has not been entered!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            ElseIf Tnt4_RHead.Trim = "" Then
                MsgBox("Member 4 Relationship has not been entered!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            End If
            If Tnt5.Trim = "" Then
                Tnt5_BD = ""
                Tnt5_RHead = ""
            ElseIf Tnt5_BD.Trim = "" Then
                MsgBox("Member 5 Birth Date has not been entered!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            ElseIf Tnt5_RHead.Trim = "" Then
                MsgBox("Member 5 Relationship has not been entered!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            End If
            If Tnt6.Trim = "" Then
                Tnt6_BD = ""
                Tnt6_RHead = ""
            ElseIf Tnt6_BD.Trim = "" Then
                MsgBox("Member 6 Birth Date has not been entered!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            ElseIf Tnt6_RHead.Trim = "" Then
                MsgBox("Member 6 Relationship has not been entered!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            End If
            If Tnt7.Trim = "" Then
                Tnt7_BD = ""
                Tnt7_RHead = ""
            ElseIf Tnt7_BD.Trim = "" Then
                MsgBox("Member 7 Birth Date has not been entered!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            ElseIf Tnt7_RHead.Trim = "" Then
                MsgBox("Member 7 Relationship has not been entered!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            End If
            If Tnt8.Trim = "" Then
                Tnt8_BD = ""
                Tnt8_RHead = ""
            ElseIf Tnt8_BD.Trim = "" Then
                MsgBox("Member 8 Birth Date has not been entered!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            ElseIf Tnt8_RHead.Trim = "" Then
                MsgBox("Member 8 Relationship has not been entered!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            End If
            If Tnt9.Trim = "" Then
                Tnt9_BD = ""
                Tnt9_RHead = ""
            ElseIf Tnt9_BD.Trim = "" Then
                MsgBox("Member 9 Birth Date has not been entered!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            ElseIf Tnt9_RHead.Trim = "" Then
                MsgBox("Member 9 Relationship has not been entered!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            End If
            If Tnt10.Trim = "" Then
                Tnt10_BD = ""
                Tnt10_RHead = ""
            ElseIf Tnt10_BD.Trim = "" Then
                MsgBox("Member 10 Birth Date has not been entered!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            ElseIf Tnt10_RHead.Trim = "" Then
                MsgBox("Member 10 Relationship has not been entered!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, " Entry Validation ...")
                Cncl = 1
                Exit Sub
            End If
            ' Runs only when every check has passed, and closes the gaps in the household list
            ' before the caller saves.
            Sort_Tenant()
        End If

    End Sub
    ''' <summary>
    ''' Compacts household members 1 to 10 so that named members fill the lowest slots in their
    ''' original order and blanks move to the end. Name, birth date and relationship move together.
    ''' The TntNA values are not part of the move and stay in their numbered slots. Values are
    ''' trimmed on the way in and on the way out, and index 0 of the working arrays is never used.
    ''' </summary>
    Private Sub Sort_Tenant()
        Dim x As Integer
        Dim T_Tnt(10) As String, T_BD(10) As String, T_RHead(10) As String
        Dim W_Tnt(10) As String, W_BD(10) As String, W_RHead(10) As String
        Dim y As Integer = 1

        'Moves the household members up so that no blank lines are left between them
        T_Tnt(1) = Tnt1.Trim
        T_BD(1) = Tnt1_BD.Trim
        T_RHead(1) = Tnt1_RHead.Trim
        T_Tnt(2) = Tnt2.Trim
        T_BD(2) = Tnt2_BD.Trim
        T_RHead(2) = Tnt2_RHead.Trim
        T_Tnt(3) = Tnt3.Trim
        T_BD(3) = Tnt3_BD.Trim
        T_RHead(3) = Tnt3_RHead.Trim
        T_Tnt(4) = Tnt4.Trim
        T_BD(4) = Tnt4_BD.Trim
        T_RHead(4) = Tnt4_RHead.Trim
        T_Tnt(5) = Tnt5.Trim
        T_BD(5) = Tnt5_BD.Trim
        T_RHead(5) = Tnt5_RHead.Trim
        T_Tnt(6) = Tnt6.Trim
        T_BD(6) = Tnt6_BD.Trim
        T_RHead(6) = Tnt6_RHead.Trim
        T_Tnt(7) = Tnt7.Trim
        T_BD(7) = Tnt7_BD.Trim
        T_RHead(7) = Tnt7_RHead.Trim
        T_Tnt(8) = Tnt8.Trim
        T_BD(8) = Tnt8_BD.Trim
        T_RHead(8) = Tnt8_RHead.Trim
        T_Tnt(9) = Tnt9.Trim
        T_BD(9) = Tnt9_BD.Trim
        T_RHead(9) = Tnt9_RHead.Trim
        T_Tnt(10) = Tnt10.Trim
        T_BD(10) = Tnt10_BD.Trim
        T_RHead(10) = Tnt10_RHead.Trim

        'Basic Tenant Array - clears up blank spots
        For x = 1 To 10
            ' y is the next free output slot and never exceeds x, so clearing slot x never erases
            ' a member already moved. Example with names in slots 1, 3 and 5: x=1 writes slot 1
            ' and y becomes 2; x=3 writes slot 2 and y becomes 3; x=5 writes slot 3 and y becomes
            ' 4. Every other pass only clears its own slot, which leaves slots 4 to 10 blank.
            W_Tnt(x) = ""
            W_BD(x) = ""
            W_RHead(x) = ""
            ' Only the name decides whether a slot is kept, so a birth date on an unnamed line is
            ' dropped.
            If T_Tnt(x).Trim <> "" Then
                W_Tnt(y) = T_Tnt(x)
                W_BD(y) = T_BD(x)
                W_RHead(y) = T_RHead(x)
                y = y + 1
            End If
        Next

        ' The compacted values go back into the same globals that the form and the save routines
        ' read.
        Tnt1 = W_Tnt(1).Trim
        Tnt1_BD = W_BD(1).Trim
        Tnt1_RHead = W_RHead(1).Trim
        Tnt2 = W_Tnt(2).Trim
        Tnt2_BD = W_BD(2).Trim
        Tnt2_RHead = W_RHead(2).Trim
        Tnt3 = W_Tnt(3).Trim
        Tnt3_BD = W_BD(3).Trim
        Tnt3_RHead = W_RHead(3).Trim
        Tnt4 = W_Tnt(4).Trim
        Tnt4_BD = W_BD(4).Trim
        Tnt4_RHead = W_RHead(4).Trim
        Tnt5 = W_Tnt(5).Trim
        Tnt5_BD = W_BD(5).Trim
        Tnt5_RHead = W_RHead(5).Trim
        Tnt6 = W_Tnt(6).Trim
        Tnt6_BD = W_BD(6).Trim
        Tnt6_RHead = W_RHead(6).Trim
        Tnt7 = W_Tnt(7).Trim
        Tnt7_BD = W_BD(7).Trim
        Tnt7_RHead = W_RHead(7).Trim
        Tnt8 = W_Tnt(8).Trim
        Tnt8_BD = W_BD(8).Trim
        Tnt8_RHead = W_RHead(8).Trim
        Tnt9 = W_Tnt(9).Trim
        Tnt9_BD = W_BD(9).Trim
        Tnt9_RHead = W_RHead(9).Trim
        Tnt10 = W_Tnt(10).Trim
        Tnt10_BD = W_BD(10).Trim
        Tnt10_RHead = W_RHead(10).Trim

    End Sub
    ''' <summary>
    ''' Decides, without showing any message, whether the entry on screen is complete enough to be
    ''' worth saving when the page closes. It counts seven filled items: unit number, unit address,
    ''' the entry, effective and end dates, head tenant, and a non-zero rate sum. Cncl becomes 1
    ''' only when all seven are present and 0 otherwise. Unlike Varify_Info, it ignores the renewal
    ''' date and the other members.
    ''' </summary>
    Public Sub Varify_Info_Exit() ' This routine is if they want to 'close' the page without saving
        'This routine is just to make sure that they have entered the Name,Number,Address and Info. 
        Dim ctr As Integer = 0
        Cncl = 0
        If Unit_No.Trim <> "" Then ctr += 1
        If Unit_Add.Trim <> "" Then ctr += 1
        If Entr_Dt.Trim <> "" Then ctr += 1
        If Eff_Dt.Trim <> "" Then ctr += 1
        If End_Dt.Trim <> "" Then ctr += 1
        If Tnt1.Trim <> "" Then ctr += 1
        If (Bas + Mkt + Utl) <> 0 Then ctr += 1
        ' Example: with six of the seven filled, ctr is 6 and Cncl stays 0.
        If ctr = 7 Then
            Cncl = 1
        Else
            Cncl = 0
        End If

    End Sub

    ''' <summary>
    ''' Chooses between insert and update by Tnt_ID. A value of 0 marks a record never saved; it
    ''' gets the next free ID and is inserted. Any other value is taken as an existing row and
    ''' updated in place. Both paths refresh the T_ snapshot and set Save_Chk to 0 when the write
    ''' succeeds.
    ''' </summary>
    Public Sub Save_Tnt_Info()
        If Tnt_ID = 0 Then
            Call Get_Tnt_ID()
            ' Get_Tnt_ID leaves Tnt_ID at 0 when the table has no rows, so the first record ever
            ' saved gets ID 1.
            If Tnt_ID = 0 Then Tnt_ID = 1 'First Record in Database
            Save_Add_Tnt()
        Else
            Save_Edit_Tnt()
        End If
    End Sub
    ''' <summary>
    ''' Finds the highest Tnt_ID by sorting in descending order and reading only the first row, then
    ''' sets the global to one more than that. There is no Try here, so an open or query failure
    ''' reaches the caller of Save_Tnt_Info.
    ''' </summary>
    Private Sub Get_Tnt_ID()
        'Get Current tenant information - If a New one than add new ID to record
        Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "/RRHAINTNTINFO.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
        Dim conn2 = New OleDbConnection(Sql)
        Sql = "Select * From [Tnt_Info] "
        Sql += "Order by Tnt_ID DESC "
        Dim cmd2 = New OleDbCommand(Sql, conn2)
        conn2.Open()
        Dim dr2 = cmd2.ExecuteReader(CommandBehavior.CloseConnection)

        If dr2.Read() Then
            ' Example: a highest stored ID of 41 gives Tnt_ID 42. Val turns the column value into
            ' a Double before the addition.
            Tnt_ID = Val(dr2("Tnt_ID")) + 1 ' Adds Another Value to Tnt_ID to be filled
        End If
        conn2.Close()


    End Sub
    ''' <summary>
    ''' Loads the whole Tnt_Info table with its schema, finds the row with the current Tnt_ID,
    ''' overwrites its unit, household, lease date and rate columns from the globals, and writes the
    ''' change back. Tnt_ID and Proj_ID keep their stored values. After the write, the T_ snapshot
    ''' takes the saved values and Save_Chk becomes 0, so Check_If_Saved sees no change. There is no
    ''' Try here; errors reach the caller.
    ''' </summary>
    Private Sub Save_Edit_Tnt()
        'Updates existing information
        Dim strSql As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "/RRHAINTNTINFO.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
        Using conn As New OleDbConnection(strSql)
            Dim da As OleDbDataAdapter, ds As DataSet, myTable As DataTable, myRow As DataRow
            da = New OleDbDataAdapter
            strSql = "Select * From Tnt_Info"
            da.SelectCommand = New OleDbCommand(strSql, conn)

            Dim cb As New OleDbCommandBuilder(da)
            conn.Open()
            ds = New DataSet
            ' FillSchema brings in the primary key. Without it, Rows.Find below has no key to
            ' search on and throws MissingPrimaryKeyException.
            da.FillSchema(ds, SchemaType.Source, "Tnt_Info")
            da.Fill(ds, "Tnt_Info")
            myTable = ds.Tables("Tnt_Info")
            ' Find returns Nothing when no row has this ID, and BeginEdit on the next line then
            ' throws.
            myRow = myTable.Rows.Find(Tnt_ID)
            myRow.BeginEdit()
            'Add Fields Changes Here:
            myRow("Unit_No") = Unit_No
            myRow("Unit_Add") = Unit_Add
            myRow("Tnt1") = Tnt1
            myRow("Tnt1A") = Tnt1A
            myRow("Tnt1_BD") = Tnt1_BD
            myRow("Tnt1_RHead") = Tnt1_RHead

            myRow("Tnt2") = Tnt2
            myRow("Tnt2A") = Tnt2A
            myRow("Tnt2_BD") = Tnt2_BD
            myRow("Tnt2_RHead") = Tnt2_RHead
            myRow("Tnt3") = Tnt3
            myRow("Tnt3A") = Tnt3A
            myRow("Tnt3_BD") = Tnt3_BD
            myRow("Tnt3_RHead") = Tnt3_RHead
            myRow("Tnt4") = Tnt4
            myRow("Tnt4A") = Tnt4A
            myRow("Tnt4_BD") = Tnt4_BD
            myRow("Tnt4_RHead") = Tnt4_RHead
            myRow("Tnt5") = Tnt5
            myRow("Tnt5A") = Tnt5A
            myRow("Tnt5_BD") = Tnt5_BD
            myRow("Tnt5_RHead") = Tnt5_RHead
            myRow("Tnt6") = Tnt6
            myRow("Tnt6A") = Tnt6A
            myRow("Tnt6_BD") = Tnt6_BD
            myRow("Tnt6_RHead") = Tnt6_RHead
            myRow("Tnt7") = Tnt7
            myRow("Tnt7A") = Tnt7A
            myRow("Tnt7_BD") = Tnt7_BD
            myRow("Tnt7_RHead") = Tnt7_RHead
            myRow("Tnt8") = Tnt8
            myRow("Tnt8A") = Tnt8A
            myRow("Tnt8_BD") = Tnt8_BD
            myRow("Tnt8_RHead") = Tnt8_RHead
            myRow("Tnt9") = Tnt9
            myRow("Tnt9A") = Tnt9A
            myRow("Tnt9_BD") = Tnt9_BD
            myRow("Tnt9_RHead") = Tnt9_RHead
            myRow("Tnt10") = Tnt10
            myRow("Tnt10A") = Tnt10A
            myRow("Tnt10_BD") = Tnt10_BD
            myRow("Tnt10_RHead") = Tnt10_RHead
            myRow("Lease_Enter_Dt") = Entr_Dt
            myRow("Lease_Eff") = Eff_Dt
            myRow("Lease_End") = End_Dt
            myRow("Lease_Renewal") = Renw_Dt
            myRow("GMC") = GMC
            myRow("TMR") = Tnt_Rnt
            myRow("UR") = Utl_Ref
            myRow("SD") = Sec_Dep
            myRow("PR") = Pro_Rate
            myRow("Bas") = Bas
            myRow("Note_Rate") = Mkt
            myRow("UA") = Utl
            myRow("Rnt_Lev") = Rnt_Lev
            myRow("UP") = UP
            myRow.EndEdit()
            ' The command builder bases its UPDATE on the primary key, so only the found row, now
            ' marked Modified, is written.
            da.Update(myTable)
            conn.Close()
            'Save Tenanat Data File
            ' The snapshot copy happens only after Update succeeds. If Update throws, the copy is
            ' skipped and Save_Chk keeps its earlier value.
            Copy_Tnt_Var()
            Save_Chk = 0 ' Zero means it has been saved. 1 means it needs to be saved. 
        End Using

    End Sub
    ''' <summary>
    ''' Copies the live tenant fields into the T_ snapshot, so that Check_If_Saved sees no change
    ''' until one of them is edited again.
    ''' </summary>
    Public Sub Copy_Tnt_Var()
        T_Unit_No = Unit_No
        T_Unit_Add = Unit_Add
        T_Entr_Dt = Entr_Dt
        T_Eff_Dt = Eff_Dt
        T_End_Dt = End_Dt
        T_Renw_Dt = Renw_Dt
        T_Tnt1 = Tnt1
        T_Tnt2 = Tnt2
        T_Tnt3 = Tnt3
        T_Tnt4 = Tnt4
        T_Tnt5 = Tnt5
        T_Tnt6 = Tnt6
        T_Tnt7 = Tnt7
        T_Tnt8 = Tnt8
        T_Tnt9 = Tnt9
        T_Tnt10 = Tnt10
        T_Tnt1A = Tnt1A
        T_Tnt2A = Tnt2A
        T_Tnt3A = Tnt3A
        T_Tnt4A = Tnt4A
        T_Tnt5A = Tnt5A
        T_Tnt6A = Tnt6A
        T_Tnt7A = Tnt7A
        T_Tnt8A = Tnt8A
        T_Tnt9A = Tnt9A
        T_Tnt10A = Tnt10A
        T_Tnt1_BD = Tnt1_BD
        T_Tnt2_BD = Tnt2_BD
        T_Tnt3_BD = Tnt3_BD
        T_Tnt4_BD = Tnt4_BD
        T_Tnt5_BD = Tnt5_BD
        T_Tnt6_BD = Tnt6_BD
        T_Tnt7_BD = Tnt7_BD
        T_Tnt8_BD = Tnt8_BD
        T_Tnt9_BD = Tnt9_BD
        T_Tnt10_BD = Tnt10_BD
        T_Tnt1_RHead = Tnt1_RHead
        T_Tnt2_RHead = Tnt2_RHead
        T_Tnt3_RHead = Tnt3_RHead
        T_Tnt4_RHead = Tnt4_RHead
        T_Tnt5_RHead = Tnt5_RHead
        T_Tnt6_RHead = Tnt6_RHead
        T_Tnt7_RHead = Tnt7_RHead
        T_Tnt8_RHead = Tnt8_RHead
        T_Tnt9_RHead = Tnt9_RHead
        T_Tnt10_RHead = Tnt10_RHead
        T_GMC = GMC
        T_Tnt_Rnt = Tnt_Rnt
        T_Utl_Ref = Utl_Ref
        T_Sec_Dep = Sec_Dep
        T_Pro_Rate = Pro_Rate
        T_Bas = Bas
        T_Mkt = Mkt
        T_Utl = Utl
        T_Rnt_Lev = Rnt_Lev
        T_UP = UP
    End Sub
    ''' <summary>
    ''' Inserts one new Tnt_Info row from the globals, using the Tnt_ID chosen by Get_Tnt_ID and the
    ''' current Proj_ID, which links the tenant to the open project. On success it refreshes the T_
    ''' snapshot and clears Save_Chk. On failure it shows the message prefixed with the routine name
    ''' and leaves both Save_Chk and the snapshot unchanged.
    ''' </summary>
    Private Sub Save_Add_Tnt()
        'Adds the new Tenant Information to the Database with all the selections from the form. 
        Try
            Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "/RRHAINTNTINFO.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
            Using conn As New OleDbConnection(Sql)
                Dim da As OleDbDataAdapter, ds As DataSet, myTable As DataTable, myRow As DataRow
                da = New OleDbDataAdapter
                Sql = "Select * From Tnt_Info"
                da.SelectCommand = New OleDbCommand(Sql, conn)
                Dim cb As New OleDbCommandBuilder(da)
                conn.Open()
                ds = New DataSet
                da.Fill(ds, "Tnt_Info")
                myTable = ds.Tables("Tnt_Info")
                'Add new Record
                myRow = myTable.NewRow()
                With myRow
                    ' Tnt_ID is already non-zero at this point, because Save_Tnt_Info makes sure
                    ' of it before calling.
                    myRow("Tnt_ID") = Tnt_ID ' For new Record use # from above to add a new record
                    myRow("Proj_ID") = Proj_ID
                    myRow("Unit_No") = Unit_No
                    myRow("Unit_Add") = Unit_Add
                    myRow("Tnt1") = Tnt1
                    myRow("Tnt1A") = Tnt1A
                    myRow("Tnt1_BD") = Tnt1_BD
                    myRow("Tnt1_RHead") = Tnt1_RHead
                    myRow("Tnt2") = Tnt2
                    myRow("Tnt2A") = Tnt2A
                    myRow("Tnt2_BD") = Tnt2_BD
                    myRow("Tnt2_RHead") = Tnt2_RHead
                    myRow("Tnt3") = Tnt3
                    myRow("Tnt3A") = Tnt3A
                    myRow("Tnt3_BD") = Tnt3_BD
                    myRow("Tnt3_RHead") = Tnt3_RHead
                    myRow("Tnt4") = Tnt4
                    myRow("Tnt4A") = Tnt4A
                    myRow("Tnt4_BD") = Tnt4_BD
                    myRow("Tnt4_RHead") = Tnt4_RHead
                    myRow("Tnt5") = Tnt5
                    myRow("Tnt5A") = Tnt5A
                    myRow("Tnt5_BD") = Tnt5_BD
                    myRow("Tnt5_RHead") = Tnt5_RHead
                    myRow("Tnt6") = Tnt6
                    myRow("Tnt6A") = Tnt6A
                    myRow("Tnt6_BD") = Tnt6_BD
                    myRow("Tnt6_RHead") = Tnt6_RHead
                    myRow("Tnt7") = Tnt7
                    myRow("Tnt7A") = Tnt7A
                    myRow("Tnt7_BD") = Tnt7_BD
                    myRow("Tnt7_RHead") = Tnt7_RHead
                    myRow("Tnt8") = Tnt8
                    myRow("Tnt8A") = Tnt8A
                    myRow("Tnt8_BD") = Tnt8_BD
                    myRow("Tnt8_RHead") = Tnt8_RHead
                    myRow("Tnt9") = Tnt9
                    myRow("Tnt9A") = Tnt9A
                    myRow("Tnt9_BD") = Tnt9_BD
                    myRow("Tnt9_RHead") = Tnt9_RHead
                    myRow("Tnt10") = Tnt10
                    myRow("Tnt10A") = Tnt10A
                    myRow("Tnt10_BD") = Tnt10_BD
                    myRow("Tnt10_RHead") = Tnt10_RHead
                    myRow("Lease_Enter_Dt") = Entr_Dt
                    myRow("Lease_Eff") = Eff_Dt
                    myRow("Lease_End") = End_Dt
                    myRow("Lease_Renewal") = Renw_Dt
                    myRow("GMC") = GMC
                    myRow("TMR") = Tnt_Rnt
                    myRow("UR") = Utl_Ref
                    myRow("SD") = Sec_Dep
                    myRow("PR") = Pro_Rate
                    myRow("Bas") = Bas
                    myRow("Note_Rate") = Mkt
                    myRow("UA") = Utl
                    myRow("Rnt_Lev") = Rnt_Lev
                    myRow("UP") = UP
                End With

                ds.Tables("Tnt_Info").Rows.Add(myRow)
                ' Fill loaded the existing rows only to get the table's shape; Update sends just
                ' the Added row as one INSERT.
                da.Update(myTable)
                conn.Close()
                'Save Tenanat Data File
                ' This copy runs only when Update returned without an exception, so the snapshot
                ' always matches what is stored.
                Copy_Tnt_Var()
                Save_Chk = 0 ' Zero means it has been saved. 1 means it needs to be saved. 
            End Using

        Catch ex As Exception
            MsgBox("Save_Add_Tnt " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the tenant globals onto the BRAVERIX_Lease form's controls. Names and relationships go
    ''' in as text, eight-character date strings are reshaped with slashes, and money values are
    ''' shown with two decimals. The TntNA values set check boxes, and the rent level and UP values
    ''' set combo box positions. Control numbers are not in sequence for members 9 and 10 or for the
    ''' renewal date, so match each control by the global it receives.
    ''' </summary>
    Public Sub Fill__Main_Screen()
        BRAVERIX_Lease.Tx1.Text = Unit_No
        BRAVERIX_Lease.Tx2.Text = Unit_Add
        BRAVERIX_Lease.Tx3.Text = Tnt1
        BRAVERIX_Lease.Tx6.Text = Tnt2
        BRAVERIX_Lease.Tx9.Text = Tnt3
        BRAVERIX_Lease.Tx12.Text = Tnt4
        BRAVERIX_Lease.Tx15.Text = Tnt5
        BRAVERIX_Lease.Tx18.Text = Tnt6
        BRAVERIX_Lease.Tx21.Text = Tnt7
        BRAVERIX_Lease.Tx24.Text = Tnt8
        BRAVERIX_Lease.Tx38.Text = Tnt9
        BRAVERIX_Lease.Tx41.Text = Tnt10
        If Tnt1_BD.Trim = "" Then 'fills in the dash into the date screen if not formated
            BRAVERIX_Lease.Tx4.Text = ""
        Else
            ' Stored dates are split into pieces of 2, 2 and 4 characters; for example, the digits
            ' 12345678 display as 12/34/5678. A shorter string just gives shorter pieces, because
            ' Mid returns whatever characters are there.
            BRAVERIX_Lease.Tx4.Text = Mid(Tnt1_BD, 1, 2) & "/" & Mid(Tnt1_BD, 3, 2) & "/" & Mid(Tnt1_BD, 5, 4)
        End If
        If Tnt2_BD.Trim = "" Then 'fills in the dash into the date screen if not formated
            BRAVERIX_Lease.Tx7.Text = ""
        Else
            BRAVERIX_Lease.Tx7.Text = Mid(Tnt2_BD, 1, 2) & "/" & Mid(Tnt2_BD, 3, 2) & "/" & Mid(Tnt2_BD, 5, 4)
        End If
        If Tnt3_BD.Trim = "" Then 'fills in the dash into the date screen if not formated
            BRAVERIX_Lease.Tx10.Text = ""
        Else
            BRAVERIX_Lease.Tx10.Text = Mid(Tnt3_BD, 1, 2) & "/" & Mid(Tnt3_BD, 3, 2) & "/" & Mid(Tnt3_BD, 5, 4)
        End If
        If Tnt4_BD.Trim = "" Then 'fills in the dash into the date screen if not formated
            BRAVERIX_Lease.Tx13.Text = ""
        Else
            BRAVERIX_Lease.Tx13.Text = Mid(Tnt4_BD, 1, 2) & "/" & Mid(Tnt4_BD, 3, 2) & "/" & Mid(Tnt4_BD, 5, 4)
        End If
        If Tnt5_BD.Trim = "" Then 'fills in the dash into the date screen if not formated
            BRAVERIX_Lease.Tx16.Text = ""
        Else
            BRAVERIX_Lease.Tx16.Text = Mid(Tnt5_BD, 1, 2) & "/" & Mid(Tnt5_BD, 3, 2) & "/" & Mid(Tnt5_BD, 5, 4)
        End If
        If Tnt6_BD.Trim = "" Then 'fills in the dash into the date screen if not formated
            BRAVERIX_Lease.Tx19.Text = ""
        Else
            BRAVERIX_Lease.Tx19.Text = Mid(Tnt6_BD, 1, 2) & "/" & Mid(Tnt6_BD, 3, 2) & "/" & Mid(Tnt6_BD, 5, 4)
        End If
        If Tnt7_BD.Trim = "" Then 'fills in the dash into the date screen if not formated
            BRAVERIX_Lease.Tx22.Text = ""
        Else
            BRAVERIX_Lease.Tx22.Text = Mid(Tnt7_BD, 1, 2) & "/" & Mid(Tnt7_BD, 3, 2) & "/" & Mid(Tnt7_BD, 5, 4)
        End If
        If Tnt8_BD.Trim = "" Then 'fills in the dash into the date screen if not formated
            BRAVERIX_Lease.Tx25.Text = ""
        Else
            BRAVERIX_Lease.Tx25.Text = Mid(Tnt8_BD, 1, 2) & "/" & Mid(Tnt8_BD, 3, 2) & "/" & Mid(Tnt8_BD, 5, 4)
        End If
        If Tnt9_BD.Trim = "" Then 'fills in the dash into the date screen if not formated
            BRAVERIX_Lease.Tx39.Text = ""
        Else
            BRAVERIX_Lease.Tx39.Text = Mid(Tnt9_BD, 1, 2) & "/" & Mid(Tnt9_BD, 3, 2) & "/" & Mid(Tnt9_BD, 5, 4)
        End If
        If Tnt10_BD.Trim = "" Then 'fills in the dash into the date screen if not formated
            BRAVERIX_Lease.Tx42.Text = ""
        Else
            BRAVERIX_Lease.Tx42.Text = Mid(Tnt10_BD, 1, 2) & "/" & Mid(Tnt10_BD, 3, 2) & "/" & Mid(Tnt10_BD, 5, 4)
        End If
        BRAVERIX_Lease.Tx5.Text = Tnt1_RHead
        BRAVERIX_Lease.Tx8.Text = Tnt2_RHead
        BRAVERIX_Lease.Tx11.Text = Tnt3_RHead
        BRAVERIX_Lease.Tx14.Text = Tnt4_RHead
        BRAVERIX_Lease.Tx17.Text = Tnt5_RHead
        BRAVERIX_Lease.Tx20.Text = Tnt6_RHead
        BRAVERIX_Lease.Tx23.Text = Tnt7_RHead
        BRAVERIX_Lease.Tx26.Text = Tnt8_RHead
        BRAVERIX_Lease.Tx40.Text = Tnt9_RHead
        BRAVERIX_Lease.Tx43.Text = Tnt10_RHead
        ' Lease dates are reshaped with no blank check, so an empty value shows as two slashes.
        BRAVERIX_Lease.Tx27.Text = Mid(Entr_Dt, 1, 2) & "/" & Mid(Entr_Dt, 3, 2) & "/" & Mid(Entr_Dt, 5, 4)
        BRAVERIX_Lease.Tx28.Text = Mid(Eff_Dt, 1, 2) & "/" & Mid(Eff_Dt, 3, 2) & "/" & Mid(Eff_Dt, 5, 4)
        BRAVERIX_Lease.Tx29.Text = Mid(End_Dt, 1, 2) & "/" & Mid(End_Dt, 3, 2) & "/" & Mid(End_Dt, 5, 4)
        BRAVERIX_Lease.Tx44.Text = Mid(Renw_Dt, 1, 2) & "/" & Mid(Renw_Dt, 3, 2) & "/" & Mid(Renw_Dt, 5, 4)
        ' CSng followed by Format gives grouped thousands and two decimals: 1234.5 shows as
        ' 1,234.50 and 0 shows as 0.00.
        BRAVERIX_Lease.Tx30.Text = Format(CSng(Bas), "###,###0.00")
        BRAVERIX_Lease.Tx31.Text = Format(CSng(Mkt), "###,###0.00")
        BRAVERIX_Lease.Tx32.Text = Format(CSng(Utl), "###,###0.00")
        BRAVERIX_Lease.Tx33.Text = Format(CSng(GMC), "###,###0.00")
        BRAVERIX_Lease.Tx34.Text = Format(CSng(Tnt_Rnt), "###,###0.00")
        BRAVERIX_Lease.Tx35.Text = Format(CSng(Utl_Ref), "###,###0.00")
        BRAVERIX_Lease.Tx36.Text = Format(CSng(Sec_Dep), "###,###0.00")
        BRAVERIX_Lease.Tx37.Text = Format(CSng(Pro_Rate), "###,###0.00")
        'Primary Tenant
        BRAVERIX_Lease.Chk1.Checked = Tnt1A
        ' With Option Strict Off the stored value converts to Boolean, so any non-zero value
        ' checks the box and 0 clears it.
        BRAVERIX_Lease.Chk2.Checked = Tnt2A
        BRAVERIX_Lease.Chk3.Checked = Tnt3A
        BRAVERIX_Lease.Chk4.Checked = Tnt4A
        BRAVERIX_Lease.Chk5.Checked = Tnt5A
        BRAVERIX_Lease.Chk6.Checked = Tnt6A
        BRAVERIX_Lease.Chk7.Checked = Tnt7A
        BRAVERIX_Lease.Chk8.Checked = Tnt8A
        BRAVERIX_Lease.Chk9.Checked = Tnt9A
        BRAVERIX_Lease.Chk10.Checked = Tnt10A
        'fill boxes
        BRAVERIX_Lease.Cbo_RL.SelectedIndex = Rnt_Lev
        ' SelectedIndex must be -1 or a valid item index; a stored value outside the list's range
        ' throws ArgumentOutOfRangeException.
        BRAVERIX_Lease.Cbo_UP.SelectedIndex = UP
    End Sub
    ''' <summary>
    ''' Writes the current R_LIHTCCnt into the LIHTC_Cnt column of the Sys_Info row whose key equals
    ''' LAN, leaving every other column alone. Cncl is reset to 0 on entry and never set again.
    ''' Errors, including a missing row, only show a message box.
    ''' </summary>
    Public Sub Update_LIHTC_Counter() 'Save counter to the system file ( restricting the uploading of data files )
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim myTable As DataTable
        Dim myRow As DataRow
        Dim strSql As String
        Cncl = 0 'used both as save check and as Update Check
        Try
            strSql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "/RRHAINSYS.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
            Using conn As New OleDbConnection(strSql)
                da = New OleDbDataAdapter
                strSql = "Select * From SYS_Info"
                da.SelectCommand = New OleDbCommand(strSql, conn)

                Dim cb As New OleDb.OleDbCommandBuilder(da)
                conn.Open()
                ds = New DataSet
                ' FillSchema supplies the primary key that Rows.Find needs to look up the row by
                ' LAN.
                da.FillSchema(ds, SchemaType.Source, "SYS_Info")
                da.Fill(ds, "SYS_Info")
                myTable = ds.Tables("SYS_Info")
                myRow = myTable.NewRow()
                ' Find returns Nothing when no row's key equals LAN, and BeginEdit then throws
                ' into the Catch.
                myRow = myTable.Rows.Find(LAN)
                'Edit Record              --------------------------------------------        
                myRow.BeginEdit()
                ' Only LIHTC_Cnt changes; the builder's UPDATE still locates the row by its key.
                myRow("LIHTC_Cnt") = R_LIHTCCnt
                myRow.EndEdit()
                da.Update(myTable)
                conn.Close()

            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the first Updt row of PROJECTINFO.MDB and turns its Ver, and for one version its Dte
    ''' as well, into an upgrade code in Cncl. The codes are 0 for the current layout, 1 for
    ''' Conv_Proj_Info_1, 2 for Conv_Proj_Info_2 and 3 for Conv_Proj_Info_3. A version that matches
    ''' none of these, or an empty Updt table, leaves Cncl unchanged. There is no Try, so an open
    ''' failure reaches Get_Sys_Info.
    ''' </summary>
    Private Sub Chk_Proj_DB_Ver()
        'Get the version of the Project Database
        Dim conn2 As OleDbConnection
        Dim cmd2 As OleDbCommand
        Dim dr2 As OleDbDataReader
        Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "/PROJECTINFO.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
        conn2 = New OleDbConnection(Sql)
        Sql = "Select * From [Updt]"
        cmd2 = New OleDbCommand(Sql, conn2)
        conn2.Open()
        dr2 = cmd2.ExecuteReader(CommandBehavior.CloseConnection)
        If dr2.Read Then
            ' The text is trimmed before comparing, so trailing spaces in the stored version do
            ' not matter here.
            If dr2("Ver").ToString.Trim = "2010-3" Then
                Cncl = 0
            ElseIf dr2("Ver").ToString.Trim = "2010-2" And dr2("Dte").ToString.Trim = "02202011" Then
                Cncl = 2 '2 for fix date in file name (Example: Nov 12,2010 - 11/12/10 Updated Modification Time in Database)
            ElseIf dr2("Ver").ToString.Trim = "2010-2" And dr2("Dte").ToString.Trim = "09052017" Then
                Cncl = 3 '3 for add field
            ElseIf dr2("Ver") = "2010-1" Then
                Cncl = 1 '1 for convert non versions 
            End If
        End If
        conn2.Close()
    End Sub
    ''' <summary>
    ''' Follows the same pattern for the tenant database. The first Updt row's Ver gives Cncl 0 for
    ''' 2011-3, 2 for 2011-2 and 1 for 2011-1, which Get_Sys_Info maps to Conv_Tnt_Info_1_3 and
    ''' Conv_Tnt_Info_1_2. Any other value, or no row, leaves Cncl as it came in. These comparisons
    ''' use the raw column value with no trimming.
    ''' </summary>
    Private Sub Chk_Tnt_DB_Ver()
        'Get the version of the Tenant Database
        Dim conn2 As OleDbConnection
        Dim cmd2 As OleDbCommand
        Dim dr2 As OleDbDataReader
        Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "/RRHAINTNTINFO.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
        conn2 = New OleDbConnection(Sql)
        Sql = "Select * From [Updt]"
        cmd2 = New OleDbCommand(Sql, conn2)
        conn2.Open()
        dr2 = cmd2.ExecuteReader(CommandBehavior.CloseConnection)
        If dr2.Read Then
            If dr2("Ver") = "2011-3" Then
                Cncl = 0
            ElseIf dr2("Ver") = "2011-2" Then
                Cncl = 2
            ElseIf dr2("Ver") = "2011-1" Then
                Cncl = 1
            End If
        End If
        conn2.Close()
    End Sub

    ''' <summary>
    ''' Runs when the project file reports version 2010-1, and its steps match Conv_Proj_Info. It
    ''' holds the sixteen columns of every row from PROJECTINFO.MDB in memory, saves that file as
    ''' PROJECTINFO.OLD, copies the PROJECTINFO.M03 template to PROJECTINFO.MDB, then inserts each
    ''' held row with fixed defaults for the later columns. Row capacity is again 101, and errors
    ''' end in a message box.
    ''' </summary>
    Private Sub Conv_Proj_Info_1()
        Dim strSql As String
        Dim i As Integer = 0
        Dim Proj_ID As Double() = New Double(100) {}
        Dim P_Nm As String() = New String(100) {}
        Dim P_Add As String() = New String(100) {}
        Dim P_CSZ As String() = New String(100) {}
        Dim O_Nm As String() = New String(100) {}
        Dim O_Rep As String() = New String(100) {}
        Dim O_Phone As String() = New String(100) {}
        Dim Rnt_Pay As String() = New String(100) {}
        Dim Pay_Dt As String() = New String(100) {}
        Dim Ele As Integer() = New Integer(100) {}
        Dim Wat As Integer() = New Integer(100) {}
        Dim Gas As Integer() = New Integer(100) {}
        Dim Oth As Integer() = New Integer(100) {}
        Dim Oth_Desc As String() = New String(100) {}
        Dim Trash As Integer() = New Integer(100) {}
        Dim FHA As String() = New String(100) {}
        Dim x As Integer = 0
        Try
            'Read the old Project Information
            Dim conn2 As OleDbConnection
            Dim cmd2 As OleDbCommand
            Dim dr2 As OleDbDataReader
            strSql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "/PROJECTINFO.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
            conn2 = New OleDbConnection(strSql)
            strSql = "Select * From [Proj]"
            cmd2 = New OleDbCommand(strSql, conn2)
            conn2.Open()
            dr2 = cmd2.ExecuteReader(CommandBehavior.CloseConnection)

            Do While dr2.Read
                Proj_ID(x) = dr2("ID")
                P_Nm(x) = dr2("P_Nm")
                P_Add(x) = dr2("P_Addr")
                P_CSZ(x) = dr2("P_CSZ")
                O_Nm(x) = dr2("O_Nm")
                O_Rep(x) = dr2("O_Rep")
                O_Phone(x) = dr2("O_Phone")
                Rnt_Pay(x) = dr2("Rnt_Pay")
                Pay_Dt(x) = dr2("Pay_Dt")
                Ele(x) = dr2("Ele")
                Wat(x) = dr2("Wat")
                Gas(x) = dr2("Gas")
                Oth(x) = dr2("Oth")
                Oth_Desc(x) = dr2("Oth_Desc")
                Trash(x) = dr2("Trash")
                FHA(x) = dr2("FHA")
                x += 1
            Loop
            conn2.Close()

            If System.IO.File.Exists(App_Path & "/PROJECTINFO.M03") = False Then
                MessageBox.Show("Indiana Lease Project Master files are missing!", "Converting SYS Information ...", MessageBoxButtons.OK)
                End
            End If
            ' The live file is kept as .OLD before the template takes its place, as in
            ' Conv_Proj_Info_2.
            If System.IO.File.Exists(App_Path & "/PROJECTINFO.OLD") = True Then
                System.IO.File.Delete(App_Path & "/PROJECTINFO.OLD")
            End If
            System.IO.File.Copy(App_Path & "/PROJECTINFO.MDB", App_Path & "/PROJECTINFO.OLD")
            System.IO.File.Delete(App_Path & "/PROJECTINFO.MDB")
            System.IO.File.Copy(App_Path & "/PROJECTINFO.M03", App_Path & "/PROJECTINFO.MDB")

            '--------------------

            strSql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "/PROJECTINFO.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
            Using newconn As New OleDbConnection(strSql)
                Dim da As OleDbDataAdapter, ds As DataSet, myTable As DataTable, myRow As DataRow
                Dim cb As OleDb.OleDbCommandBuilder
                Dim i1 As Integer

                da = New OleDbDataAdapter
                strSql = "Select * From Proj"
                da.SelectCommand = New OleDbCommand(strSql, newconn)
                cb = New OleDbCommandBuilder(da)
                newconn.Open()
                ds = New DataSet
                da.Fill(ds, "Proj")
                myTable = ds.Tables("Proj")
                'Add new Record
                myRow = myTable.NewRow()

                For i1 = 0 To x - 1
                    myRow = myTable.NewRow()
                    With myRow
                        myRow("ID") = Proj_ID(i1)
                        myRow("P_Nm") = P_Nm(i1)
                        myRow("P_Addr") = P_Add(i1)
                        myRow("P_CSZ") = P_CSZ(i1)
                        myRow("O_Nm") = O_Nm(i1)
                        myRow("O_Rep") = O_Rep(i1)
                        myRow("O_Phone") = O_Phone(i1)
                        myRow("Rnt_Pay") = Rnt_Pay(i1)
                        myRow("Pay_Dt") = Pay_Dt(i1)
                        myRow("Ele") = Ele(i1)
                        myRow("Wat") = Wat(i1)
                        myRow("Gas") = Gas(i1)
                        myRow("Oth") = Oth(i1)
                        myRow("Oth_Desc") = Oth_Desc(i1)
                        myRow("Trash") = Trash(i1)
                        myRow("FHA") = FHA(i1)
                        '---------------
                        myRow("Ex_Sex") = 0     'integer'(0-No Extra)(1-Quanity Fee)(2-Persent Rate)
                        myRow("Oth_Sex") = ""
                        myRow("Late_Fee") = 0   'Percent - this needs to be changed in forms
                        myRow("Acc_Int") = 0    'Percent - this needs to be changed in forms - Accural
                        myRow("NSF") = 0        '$ or % - default = 0 - zero nsf
                        myRow("NSF_No") = 0     'integer - number held or recorded
                        myRow("Recert_Inc") = 0  '$ for recertification (not verified income/expects > MAX)
                        myRow("Recert_Not") = 0  'integer - (15 or 30 days notification)
                        myRow("Recert_Comply") = 0  'integer Compliance Date(PPA) Recertification(HUD) 1 or 1/31
                        myRow("Day_Vac") = 0    'integer - For Look Back Periods
                        myRow("Term_Reason") = ""  'Text - Reason for Termination because Exterminator is available project. Changes the letter send out.
                        myRow("Exterm") = 2   '0=Not Available 1=not included in dues 2=included in the rent
                        myRow("Flood_Plain") = 0 'integer (1-Recreation,Conservation Land use only !General Welfare Provisions -2- Y-Load Term) not yet defined
                        '---------------
                    End With
                    ds.Tables("Proj").Rows.Add(myRow)
                    da.Update(myTable)
                Next
                newconn.Close()
            End Using


            '--------------------------
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds PROJECTINFO.MDB in the current layout while keeping its data. It reads every Proj
    ''' row, including the fee, NSF, recertification, vacancy and termination columns, into parallel
    ''' arrays. It then saves the old file as PROJECTINFO.OLD, replaces PROJECTINFO.MDB with a fresh
    ''' template copy and reinserts each row. Exterm and Flood_Plain are not read from the old file;
    ''' every project gets 2 and 0 for them.
    ''' </summary>
    Private Sub Conv_Proj_Info_2()
        Dim strSql As String
        Dim i As Integer = 0
        Dim Proj_ID As Double() = New Double(100) {}
        Dim P_Nm As String() = New String(100) {}
        Dim P_Add As String() = New String(100) {}
        Dim P_CSZ As String() = New String(100) {}
        Dim O_Nm As String() = New String(100) {}
        Dim O_Rep As String() = New String(100) {}
        Dim O_Phone As String() = New String(100) {}
        Dim Rnt_Pay As String() = New String(100) {}
        Dim Pay_Dt As String() = New String(100) {}
        Dim Ele As Integer() = New Integer(100) {}
        Dim Wat As Integer() = New Integer(100) {}
        Dim Gas As Integer() = New Integer(100) {}
        Dim Oth As Integer() = New Integer(100) {}
        Dim Oth_Desc As String() = New String(100) {}
        Dim Trash As Integer() = New Integer(100) {}
        Dim FHA As String() = New String(100) {}
        Dim Ex_Sex As Integer() = New Integer(100) {}
        Dim Oth_Sex As String() = New String(100) {}
        Dim Late_Fee As Integer() = New Integer(100) {}
        Dim Acc_Int As Integer() = New Integer(100) {}
        Dim NSF As Integer() = New Integer(100) {}
        Dim NSF_No As Integer() = New Integer(100) {}
        Dim Recert_Inc As Double() = New Double(100) {}
        Dim Recert_Not As Integer() = New Integer(100) {}
        Dim Recert_Comply As Integer() = New Integer(100) {}
        Dim Day_Vac As Integer() = New Integer(100) {}
        Dim Term_Reason As String() = New String(100) {}
        Dim x As Integer = 0
        Try
            'Read the current Project Information
            Dim conn2 As OleDbConnection
            Dim cmd2 As OleDbCommand
            Dim dr2 As OleDbDataReader
            ' This reads the very file that is about to be replaced, so all of its rows must be in
            ' memory before the delete further down.
            strSql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "/PROJECTINFO.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
            conn2 = New OleDbConnection(strSql)
            strSql = "Select * From [Proj]"
            cmd2 = New OleDbCommand(strSql, conn2)
            conn2.Open()
            dr2 = cmd2.ExecuteReader(CommandBehavior.CloseConnection)

            ' x ends as the number of rows held in memory and sets the bound of the insert loop
            ' below.
            Do While dr2.Read
                Proj_ID(x) = dr2("ID")
                P_Nm(x) = dr2("P_Nm")
                P_Add(x) = dr2("P_Addr")
                P_CSZ(x) = dr2("P_CSZ")
                O_Nm(x) = dr2("O_Nm")
                O_Rep(x) = dr2("O_Rep")
                O_Phone(x) = dr2("O_Phone")
                Rnt_Pay(x) = dr2("Rnt_Pay")
                Pay_Dt(x) = dr2("Pay_Dt")
                Ele(x) = dr2("Ele")
                Wat(x) = dr2("Wat")
                Gas(x) = dr2("Gas")
                Oth(x) = dr2("Oth")
                Oth_Desc(x) = dr2("Oth_Desc")
                Trash(x) = dr2("Trash")
                FHA(x) = dr2("FHA")
                Ex_Sex(x) = dr2("Ex_Sex")
                Oth_Sex(x) = dr2("Oth_Sex")
                Late_Fee(x) = dr2("Late_Fee")
                Acc_Int(x) = dr2("Acc_Int")
                NSF(x) = dr2("NSF")
                NSF_No(x) = dr2("NSF_No")
                Recert_Inc(x) = dr2("Recert_Inc")
                Recert_Not(x) = dr2("Recert_Not")
                Recert_Comply(x) = dr2("Recert_Comply")
                Day_Vac(x) = dr2("Day_Vac")
                Term_Reason(x) = dr2("Term_Reason")

                x += 1
            Loop
            ' The connection must be closed before the file is copied and deleted, because an open
            ' Jet connection keeps the database file in use.
            conn2.Close()
            '-------------
            If System.IO.File.Exists(App_Path & "/PROJECTINFO.OLD") = True Then
                ' The backup runs in this order: remove any earlier .OLD, copy the live file to
                ' .OLD, delete the live file, then copy the template in. The two-argument copies
                ' need their targets absent, which the deletes ensure. Once the live file is
                ' deleted, the .OLD copy and the arrays are the only copies of the data left.
                System.IO.File.Delete(App_Path & "/PROJECTINFO.OLD")
            End If
            System.IO.File.Copy(App_Path & "/PROJECTINFO.MDB", App_Path & "/PROJECTINFO.OLD")
            System.IO.File.Delete(App_Path & "/PROJECTINFO.MDB")
            '-------------
            System.IO.File.Copy(App_Path & "/PROJECTINFO.M03", App_Path & "/PROJECTINFO.MDB")

            '--------------------

            strSql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "/PROJECTINFO.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
            Using newconn As New OleDbConnection(strSql)
                Dim da As OleDbDataAdapter, ds As DataSet, myTable As DataTable, myRow As DataRow
                Dim cb As OleDb.OleDbCommandBuilder
                Dim i1 As Integer

                da = New OleDbDataAdapter
                strSql = "Select * From Proj"
                da.SelectCommand = New OleDbCommand(strSql, newconn)
                cb = New OleDbCommandBuilder(da)
                newconn.Open()
                ds = New DataSet
                da.Fill(ds, "Proj")
                myTable = ds.Tables("Proj")
                'Add new Record
                myRow = myTable.NewRow()

                ' Every field read from the current file is written back unchanged; only Exterm
                ' and Flood_Plain take fixed values.
                For i1 = 0 To x - 1
                    myRow = myTable.NewRow()
                    With myRow
                        myRow("ID") = Proj_ID(i1)
                        myRow("P_Nm") = P_Nm(i1)
                        myRow("P_Addr") = P_Add(i1)
                        myRow("P_CSZ") = P_CSZ(i1)
                        myRow("O_Nm") = O_Nm(i1)
                        myRow("O_Rep") = O_Rep(i1)
                        myRow("O_Phone") = O_Phone(i1)
                        myRow("Rnt_Pay") = Rnt_Pay(i1)
                        myRow("Pay_Dt") = Pay_Dt(i1)
                        myRow("Ele") = Ele(i1)
                        myRow("Wat") = Wat(i1)
                        myRow("Gas") = Gas(i1)
                        myRow("Oth") = Oth(i1)
                        myRow("Oth_Desc") = Oth_Desc(i1)
                        myRow("Trash") = Trash(i1)
                        myRow("FHA") = FHA(i1)
                        '---------------
                        myRow("Ex_Sex") = Ex_Sex(i1)     'integer'(0-No Extra)(1-Quanity Fee)(2-Persent Rate)
                        myRow("Oth_Sex") = Oth_Sex(i1)
                        myRow("Late_Fee") = Late_Fee(i1)   'Percent - this needs to be changed in forms
                        myRow("Acc_Int") = Acc_Int(i1)    'Percent - this needs to be changed in forms - Accural
                        myRow("NSF") = NSF(i1)        '$ or % - default = 0 - zero nsf
                        myRow("NSF_No") = NSF_No(i1)     'integer - number held or recorded
                        myRow("Recert_Inc") = Recert_Inc(i1)  '$ for recertification (not verified income/expects > MAX)
                        myRow("Recert_Not") = Recert_Not(i1)  'integer - (15 or 30 days notification)
                        myRow("Recert_Comply") = Recert_Comply(i1)  'integer Compliance Date(PPA) Recertification(HUD) 1 or 1/31
                        myRow("Day_Vac") = Day_Vac(i1)    'integer - For Look Back Periods
                        myRow("Term_Reason") = Term_Reason(i1)  'Text - Reason for Termination because Exterminator is available project. Changes the letter send out.
                        ' Exterm is not among the columns read above, so every project is written
                        ' with 2 here.
                        myRow("Exterm") = 2   '0=Not Available 1=not included in dues 2=included in the rent
                        myRow("Flood_Plain") = 0 'integer (1-Recreation,Conservation Land use only !General Welfare Provisions -2- Y-Load Term) not yet defined
                        '---------------
                    End With
                    ds.Tables("Proj").Rows.Add(myRow)
                    da.Update(myTable)
                Next
                newconn.Close()
            End Using


            '--------------------------
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Does the same rebuild as Conv_Proj_Info_2, but for a file that already has Exterm. That
    ''' column is held and written back for each project, while Flood_Plain is still set to 0 for
    ''' every row. The backup to PROJECTINFO.OLD and the template copy happen in the same order.
    ''' </summary>
    Private Sub Conv_Proj_Info_3()
        Dim strSql As String
        Dim i As Integer = 0
        Dim Proj_ID As Double() = New Double(100) {}
        Dim P_Nm As String() = New String(100) {}
        Dim P_Add As String() = New String(100) {}
        Dim P_CSZ As String() = New String(100) {}
        Dim O_Nm As String() = New String(100) {}
        Dim O_Rep As String() = New String(100) {}
        Dim O_Phone As String() = New String(100) {}
        Dim Rnt_Pay As String() = New String(100) {}
        Dim Pay_Dt As String() = New String(100) {}
        Dim Ele As Integer() = New Integer(100) {}
        Dim Wat As Integer() = New Integer(100) {}
        Dim Gas As Integer() = New Integer(100) {}
        Dim Oth As Integer() = New Integer(100) {}
        Dim Oth_Desc As String() = New String(100) {}
        Dim Trash As Integer() = New Integer(100) {}
        Dim FHA As String() = New String(100) {}
        Dim Ex_Sex As Integer() = New Integer(100) {}
        Dim Oth_Sex As String() = New String(100) {}
        Dim Late_Fee As Integer() = New Integer(100) {}
        Dim Acc_Int As Integer() = New Integer(100) {}
        Dim NSF As Integer() = New Integer(100) {}
        Dim NSF_No As Integer() = New Integer(100) {}
        Dim Recert_Inc As Double() = New Double(100) {}
        Dim Recert_Not As Integer() = New Integer(100) {}
        Dim Recert_Comply As Integer() = New Integer(100) {}
        Dim Day_Vac As Integer() = New Integer(100) {}
        Dim Term_Reason As String() = New String(100) {}
        Dim Exterm As String() = New String(100) {}
        Dim x As Integer = 0
        Try
            'Read the current Project Information
            Dim conn2 As OleDbConnection
            Dim cmd2 As OleDbCommand
            Dim dr2 As OleDbDataReader
            strSql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "/PROJECTINFO.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
            conn2 = New OleDbConnection(strSql)
            strSql = "Select * From [Proj]"
            cmd2 = New OleDbCommand(strSql, conn2)
            conn2.Open()
            dr2 = cmd2.ExecuteReader(CommandBehavior.CloseConnection)

            Do While dr2.Read
                Proj_ID(x) = dr2("ID")
                P_Nm(x) = dr2("P_Nm")
                P_Add(x) = dr2("P_Addr")
                P_CSZ(x) = dr2("P_CSZ")
                O_Nm(x) = dr2("O_Nm")
                O_Rep(x) = dr2("O_Rep")
                O_Phone(x) = dr2("O_Phone")
                Rnt_Pay(x) = dr2("Rnt_Pay")
                Pay_Dt(x) = dr2("Pay_Dt")
                Ele(x) = dr2("Ele")
                Wat(x) = dr2("Wat")
                Gas(x) = dr2("Gas")
                Oth(x) = dr2("Oth")
                Oth_Desc(x) = dr2("Oth_Desc")
                Trash(x) = dr2("Trash")
                FHA(x) = dr2("FHA")
                Ex_Sex(x) = dr2("Ex_Sex")
                Oth_Sex(x) = dr2("Oth_Sex")
                Late_Fee(x) = dr2("Late_Fee")
                Acc_Int(x) = dr2("Acc_Int")
                NSF(x) = dr2("NSF")
                NSF_No(x) = dr2("NSF_No")
                Recert_Inc(x) = dr2("Recert_Inc")
                Recert_Not(x) = dr2("Recert_Not")
                Recert_Comply(x) = dr2("Recert_Comply")
                Day_Vac(x) = dr2("Day_Vac")
                Term_Reason(x) = dr2("Term_Reason")
                ' Exterm is held as text in a String array between the read and the write.
                Exterm(x) = dr2("Exterm")
                x += 1
            Loop
            conn2.Close()
            '-------------
            If System.IO.File.Exists(App_Path & "/PROJECTINFO.OLD") = True Then
                System.IO.File.Delete(App_Path & "/PROJECTINFO.OLD")
            End If
            ' Same backup order as in Conv_Proj_Info_2: the live file becomes .OLD before it is
            ' deleted and replaced by the template.
            System.IO.File.Copy(App_Path & "/PROJECTINFO.MDB", App_Path & "/PROJECTINFO.OLD")
            System.IO.File.Delete(App_Path & "/PROJECTINFO.MDB")
            '-------------
            System.IO.File.Copy(App_Path & "/PROJECTINFO.M03", App_Path & "/PROJECTINFO.MDB")

            '--------------------

            strSql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "/PROJECTINFO.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
            Using newconn As New OleDbConnection(strSql)
                Dim da As OleDbDataAdapter, ds As DataSet, myTable As DataTable, myRow As DataRow
                Dim cb As OleDb.OleDbCommandBuilder
                Dim i1 As Integer

                da = New OleDbDataAdapter
                strSql = "Select * From Proj"
                da.SelectCommand = New OleDbCommand(strSql, newconn)
                cb = New OleDbCommandBuilder(da)
                newconn.Open()
                ds = New DataSet
                da.Fill(ds, "Proj")
                myTable = ds.Tables("Proj")
                'Add new Record
                myRow = myTable.NewRow()

                ' All the columns read, Exterm included, are restored; Flood_Plain alone gets a
                ' fixed 0.
                For i1 = 0 To x - 1
                    myRow = myTable.NewRow()
                    With myRow
                        myRow("ID") = Proj_ID(i1)
                        myRow("P_Nm") = P_Nm(i1)
                        myRow("P_Addr") = P_Add(i1)
                        myRow("P_CSZ") = P_CSZ(i1)
                        myRow("O_Nm") = O_Nm(i1)
                        myRow("O_Rep") = O_Rep(i1)
                        myRow("O_Phone") = O_Phone(i1)
                        myRow("Rnt_Pay") = Rnt_Pay(i1)
                        myRow("Pay_Dt") = Pay_Dt(i1)
                        myRow("Ele") = Ele(i1)
                        myRow("Wat") = Wat(i1)
                        myRow("Gas") = Gas(i1)
                        myRow("Oth") = Oth(i1)
                        myRow("Oth_Desc") = Oth_Desc(i1)
                        myRow("Trash") = Trash(i1)
                        myRow("FHA") = FHA(i1)
                        '---------------
                        myRow("Ex_Sex") = Ex_Sex(i1)     'integer'(0-No Extra)(1-Quanity Fee)(2-Persent Rate)
                        myRow("Oth_Sex") = Oth_Sex(i1)
                        myRow("Late_Fee") = Late_Fee(i1)   'Percent - this needs to be changed in forms
                        myRow("Acc_Int") = Acc_Int(i1)    'Percent - this needs to be changed in forms - Accural
                        myRow("NSF") = NSF(i1)        '$ or % - default = 0 - zero nsf
                        myRow("NSF_No") = NSF_No(i1)     'integer - number held or recorded
                        myRow("Recert_Inc") = Recert_Inc(i1)  '$ for recertification (not verified income/expects > MAX)
                        myRow("Recert_Not") = Recert_Not(i1)  'integer - (15 or 30 days notification)
                        myRow("Recert_Comply") = Recert_Comply(i1)  'integer Compliance Date(PPA) Recertification(HUD) 1 or 1/31
                        myRow("Day_Vac") = Day_Vac(i1)    'integer - For Look Back Periods
                        myRow("Term_Reason") = Term_Reason(i1)  'Text - Reason for Termination because Exterminator is available project. Changes the letter send out.
                        myRow("Exterm") = Exterm(i1)  '0=Not Available 1=not included in dues 2=included in the rent
                        myRow("Flood_Plain") = 0 'integer (1-Recreation,Conservation Land use only !General Welfare Provisions -2- Y-Load Term) not yet defined
                        '---------------
                    End With
                    ds.Tables("Proj").Rows.Add(myRow)
                    da.Update(myTable)
                Next
                newconn.Close()
            End Using


            '--------------------------
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves tenant rows from the older TntInfo.MDB table Tnt into a new RRHAINTNTINFO.MDB copied
    ''' from its template. Every row is first held in parallel arrays, then inserted one at a time.
    ''' The old Note column maps to Note_Rate, members 9 and 10 are added blank, PR is set to 0, and
    ''' Lease_Renewal is filled from Lease_Eff. Numbers pass through Val and text through ToString
    ''' on the way in.
    ''' </summary>
    Private Sub Conv_Tnt_Info_0_1()
        'From Version 0 this conversion will add a new field that did not exist before
        '(Tnt9;Tnt10;Tnt9A;Tnt10A;Tn9_BD;Tnt9_RHead;Tnt10_BD;Tnt10_RHead)

        Dim strSql As String
        ' The arrays hold indexes 0 to 20000, so up to 20001 tenant rows fit. One more row throws
        ' an index exception into the Catch before the new file is written.
        Dim Tnt_IDs As Double() = New Double(20000) {}
        Dim Proj_ID As Double() = New Double(20000) {}
        Dim Unit_No As String() = New String(20000) {}
        Dim Unit_Add As String() = New String(20000) {}
        Dim Tnt1 As String() = New String(20000) {}
        Dim Tnt1A As Integer() = New Integer(20000) {}
        Dim Tnt1_BD As String() = New String(20000) {}
        Dim Tnt1_RHead As String() = New String(20000) {}
        Dim Tnt2 As String() = New String(20000) {}
        Dim Tnt2A As Integer() = New Integer(20000) {}
        Dim Tnt2_BD As String() = New String(20000) {}
        Dim Tnt2_RHead As String() = New String(20000) {}
        Dim Tnt3 As String() = New String(20000) {}
        Dim Tnt3A As Integer() = New Integer(20000) {}
        Dim Tnt3_BD As String() = New String(20000) {}
        Dim Tnt3_RHead As String() = New String(20000) {}
        Dim Tnt4 As String() = New String(20000) {}
        Dim Tnt4A As Integer() = New Integer(20000) {}
        Dim Tnt4_BD As String() = New String(20000) {}
        Dim Tnt4_RHead As String() = New String(20000) {}
        Dim Tnt5 As String() = New String(20000) {}
        Dim Tnt5A As Integer() = New Integer(20000) {}
        Dim Tnt5_BD As String() = New String(20000) {}
        Dim Tnt5_RHead As String() = New String(20000) {}
        Dim Tnt6 As String() = New String(20000) {}
        Dim Tnt6A As Integer() = New Integer(20000) {}
        Dim Tnt6_BD As String() = New String(20000) {}
        Dim Tnt6_RHead As String() = New String(20000) {}
        Dim Tnt7 As String() = New String(20000) {}
        Dim Tnt7A As Integer() = New Integer(20000) {}
        Dim Tnt7_BD As String() = New String(20000) {}
        Dim Tnt7_RHead As String() = New String(20000) {}
        Dim Tnt8 As String() = New String(20000) {}
        Dim Tnt8A As Integer() = New Integer(20000) {}
        Dim Tnt8_BD As String() = New String(20000) {}
        Dim Tnt8_RHead As String() = New String(20000) {}

        Dim Entr_Dt As String() = New String(20000) {}
        Dim Eff_Dt As String() = New String(20000) {}
        Dim End_Dt As String() = New String(20000) {}
        Dim GMC As Double() = New Double(20000) {}
        Dim G_Rent As Double() = New Double(20000) {}
        Dim G_Ref As Double() = New Double(20000) {}
        Dim Sec_Dep As Double() = New Double(20000) {}
        Dim Bas As Double() = New Double(20000) {}
        Dim Mkt As Double() = New Double(20000) {}
        Dim Utl As Double() = New Double(20000) {}
        Dim Rnt_Lev As Integer() = New Integer(20000) {}
        Dim U_P As Integer() = New Integer(20000) {}
        Dim Lease_Renewal As String() = New String(20000) {}
        Dim x As Integer = 0
        Try
            'Read the old Tenant Information
            strSql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "/TntInfo.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
            Dim conn As OleDbConnection
            Dim cmd As OleDbCommand
            Dim dr As OleDbDataReader
            conn = New OleDbConnection(strSql)
            strSql = "Select * From [Tnt]"
            cmd = New OleDbCommand(strSql, conn)
            conn.Open()
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)

            Do While dr.Read
                ' Val reads the leading digits and returns 0 when there are none: "12abc" gives 12
                ' and "abc" gives 0, instead of an exception.
                Tnt_IDs(x) = Val(dr("Tnt_ID"))
                Proj_ID(x) = Val(dr("Proj_ID"))
                ' ToString turns a DBNull into an empty string, so empty text columns carry over
                ' as blanks.
                Unit_No(x) = dr("Unit_No").ToString
                Unit_Add(x) = dr("Unit_Add").ToString
                Tnt1(x) = dr("Tnt1").ToString
                Tnt1A(x) = Val(dr("Tnt1A"))
                Tnt1_BD(x) = dr("Tnt1_BD").ToString
                Tnt1_RHead(x) = dr("Tnt1_RHead").ToString
                Tnt2(x) = dr("Tnt2").ToString
                Tnt2A(x) = Val(dr("Tnt2A"))
                Tnt2_BD(x) = dr("Tnt2_BD").ToString
                Tnt2_RHead(x) = dr("Tnt2_RHead").ToString
                Tnt3(x) = dr("Tnt3").ToString
                Tnt3A(x) = Val(dr("Tnt3A"))
                Tnt3_BD(x) = dr("Tnt3_BD").ToString
                Tnt3_RHead(x) = dr("Tnt3_RHead").ToString
                Tnt4(x) = dr("Tnt4").ToString
                Tnt4A(x) = Val(dr("Tnt4A"))
                Tnt4_BD(x) = dr("Tnt4_BD").ToString
                Tnt4_RHead(x) = dr("Tnt4_RHead").ToString
                Tnt5(x) = dr("Tnt5").ToString
                Tnt5A(x) = Val(dr("Tnt5A"))
                Tnt5_BD(x) = dr("Tnt5_BD").ToString
                Tnt5_RHead(x) = dr("Tnt5_RHead").ToString
                Tnt6(x) = dr("Tnt6").ToString
                Tnt6A(x) = Val(dr("Tnt6A"))
                Tnt6_BD(x) = dr("Tnt6_BD").ToString
                Tnt6_RHead(x) = dr("Tnt6_RHead").ToString
                Tnt7(x) = dr("Tnt7").ToString
                Tnt7A(x) = Val(dr("Tnt7A"))
                Tnt7_BD(x) = dr("Tnt7_BD").ToString
                Tnt7_RHead(x) = dr("Tnt7_RHead").ToString
                Tnt8(x) = dr("Tnt8").ToString
                Tnt8A(x) = Val(dr("Tnt8A"))
                Tnt8_BD(x) = dr("Tnt8_BD").ToString
                Tnt8_RHead(x) = dr("Tnt8_RHead").ToString

                Entr_Dt(x) = dr("Lease_Enter_Dt").ToString
                Eff_Dt(x) = dr("Lease_Eff").ToString
                End_Dt(x) = dr("Lease_End").ToString
                GMC(x) = Val(dr("GMC"))
                G_Rent(x) = Val(dr("TMR"))
                G_Ref(x) = Val(dr("UR"))
                Sec_Dep(x) = Val(dr("SD"))
                Bas(x) = Val(dr("Bas"))
                ' The old layout's Note column becomes Note_Rate in the new one.
                Mkt(x) = Val(dr("Note"))
                Utl(x) = Val(dr("UA"))
                Rnt_Lev(x) = Val(dr("Rnt_Lev"))
                U_P(x) = Val(dr("UP"))
                ' The new Lease_Renewal column has no source in the old layout, so it starts out
                ' as the lease effective date.
                Lease_Renewal(x) = dr("Lease_Eff").ToString
                x += 1
            Loop
            conn.Close()
            ' The tenant template is copied only after the old file's connection is closed. The
            ' caller runs this routine only when RRHAINTNTINFO.MDB is absent, which the
            ' two-argument copy requires.
            System.IO.File.Copy(App_Path & "/RRHAINTNTINFO.M03", App_Path & "/RRHAINTNTINFO.MDB")

            strSql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "/RRHAINTNTINFO.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
            Using newconn As New OleDbConnection(strSql)
                Dim da As OleDbDataAdapter, ds As DataSet, myTable As DataTable, myRow As DataRow
                Dim cb As OleDb.OleDbCommandBuilder
                Dim i As Integer

                da = New OleDbDataAdapter
                strSql = "Select * From Tnt_Info"
                da.SelectCommand = New OleDbCommand(strSql, newconn)
                cb = New OleDbCommandBuilder(da)
                newconn.Open()
                ds = New DataSet
                da.Fill(ds, "Tnt_Info")
                myTable = ds.Tables("Tnt_Info")
                'Add new Record
                myRow = myTable.NewRow()
                For i = 0 To x - 1
                    myRow = myTable.NewRow()
                    With myRow
                        myRow("Tnt_ID") = Tnt_IDs(i)
                        myRow("Proj_ID") = Proj_ID(i)
                        myRow("Unit_No") = Unit_No(i)
                        myRow("Unit_Add") = Unit_Add(i)
                        myRow("Tnt1") = Tnt1(i)
                        myRow("Tnt1A") = Tnt1A(i)
                        myRow("Tnt1_BD") = Tnt1_BD(i)
                        myRow("Tnt1_RHead") = Tnt1_RHead(i)
                        myRow("Tnt2") = Tnt2(i)
                        myRow("Tnt2A") = Tnt2A(i)
                        myRow("Tnt2_BD") = Tnt2_BD(i)
                        myRow("Tnt2_RHead") = Tnt2_RHead(i)
                        myRow("Tnt3") = Tnt3(i)
                        myRow("Tnt3A") = Tnt3A(i)
                        myRow("Tnt3_BD") = Tnt3_BD(i)
                        myRow("Tnt3_RHead") = Tnt3_RHead(i)
                        myRow("Tnt4") = Tnt4(i)
                        myRow("Tnt4A") = Tnt4A(i)
                        myRow("Tnt4_BD") = Tnt4_BD(i)
                        myRow("Tnt4_RHead") = Tnt4_RHead(i)
                        myRow("Tnt5") = Tnt5(i)
                        myRow("Tnt5A") = Tnt5A(i)
                        myRow("Tnt5_BD") = Tnt5_BD(i)
                        myRow("Tnt5_RHead") = Tnt5_RHead(i)
                        myRow("Tnt6") = Tnt6(i)
                        myRow("Tnt6A") = Tnt6A(i)
                        myRow("Tnt6_BD") = Tnt6_BD(i)
                        myRow("Tnt6_RHead") = Tnt6_RHead(i)
                        myRow("Tnt7") = Tnt7(i)
                        myRow("Tnt7A") = Tnt7A(i)
                        myRow("Tnt7_BD") = Tnt7_BD(i)
                        myRow("Tnt7_RHead") = Tnt7_RHead(i)
                        myRow("Tnt8") = Tnt8(i)
                        myRow("Tnt8A") = Tnt8A(i)
                        myRow("Tnt8_BD") = Tnt8_BD(i)
                        myRow("Tnt8_RHead") = Tnt8_RHead(i)
                        ' Members 9 and 10 did not exist in the old layout, so each converted row
                        ' gets blank names, dates and relationships and 0 values for them.
                        myRow("Tnt9") = ""
                        myRow("Tnt9A") = 0
                        myRow("Tnt9_BD") = ""
                        myRow("Tnt9_RHead") = ""
                        myRow("Tnt10") = ""
                        myRow("Tnt10A") = 0
                        myRow("Tnt10_BD") = ""
                        myRow("Tnt10_RHead") = ""
                        myRow("Lease_Enter_Dt") = Entr_Dt(i)
                        myRow("Lease_Eff") = Eff_Dt(i)
                        myRow("Lease_End") = End_Dt(i)
                        myRow("GMC") = GMC(i)
                        myRow("TMR") = G_Rent(i)
                        myRow("UR") = G_Ref(i)
                        ' PR has no source column in the old layout and is written as 0.
                        myRow("PR") = 0
                        myRow("SD") = Sec_Dep(i)
                        myRow("Bas") = Bas(i)
                        myRow("Note_Rate") = Mkt(i)
                        myRow("UA") = Utl(i)
                        myRow("Rnt_Lev") = Rnt_Lev(i)
                        myRow("UP") = U_P(i)
                        myRow("Lease_Renewal") = Lease_Renewal(i)
                    End With
                    ds.Tables("Tnt_Info").Rows.Add(myRow)
                    ' Each per-row Update inserts only the row just added, because the earlier
                    ' rows are already accepted.
                    da.Update(myTable)
                Next
                newconn.Close()
            End Using

        Catch ex As Exception
            ' GetHashCode adds the exception object's hash, which changes with each occurrence and
            ' is not an error code.
            MsgBox(ex.Message & " : " & ex.GetHashCode)
        End Try
        '--------------------------
    End Sub
    ''' <summary>
    ''' Upgrades an existing RRHAINTNTINFO.MDB whose Updt version is 2011-1. It holds every Tnt_Info
    ''' row in memory, keeps the old file as RRHAINTNTINFO.OLD, copies the template in and reinserts
    ''' the rows. PR is carried across, members 9 and 10 are written blank, and Lease_Renewal is
    ''' filled from Lease_Eff.
    ''' </summary>
    Private Sub Conv_Tnt_Info_1_2()
        'From Version 1 this conversion will add a new field that did not exist before (PR)

        Dim strSql As String
        Dim Tnt_IDs As Double() = New Double(20000) {}
        Dim Proj_ID As Double() = New Double(20000) {}
        Dim Unit_No As String() = New String(20000) {}
        Dim Unit_Add As String() = New String(20000) {}
        Dim Tnt1 As String() = New String(20000) {}
        Dim Tnt1A As Integer() = New Integer(20000) {}
        Dim Tnt1_BD As String() = New String(20000) {}
        Dim Tnt1_RHead As String() = New String(20000) {}
        Dim Tnt2 As String() = New String(20000) {}
        Dim Tnt2A As Integer() = New Integer(20000) {}
        Dim Tnt2_BD As String() = New String(20000) {}
        Dim Tnt2_RHead As String() = New String(20000) {}
        Dim Tnt3 As String() = New String(20000) {}
        Dim Tnt3A As Integer() = New Integer(20000) {}
        Dim Tnt3_BD As String() = New String(20000) {}
        Dim Tnt3_RHead As String() = New String(20000) {}
        Dim Tnt4 As String() = New String(20000) {}
        Dim Tnt4A As Integer() = New Integer(20000) {}
        Dim Tnt4_BD As String() = New String(20000) {}
        Dim Tnt4_RHead As String() = New String(20000) {}
        Dim Tnt5 As String() = New String(20000) {}
        Dim Tnt5A As Integer() = New Integer(20000) {}
        Dim Tnt5_BD As String() = New String(20000) {}
        Dim Tnt5_RHead As String() = New String(20000) {}
        Dim Tnt6 As String() = New String(20000) {}
        Dim Tnt6A As Integer() = New Integer(20000) {}
        Dim Tnt6_BD As String() = New String(20000) {}
        Dim Tnt6_RHead As String() = New String(20000) {}
        Dim Tnt7 As String() = New String(20000) {}
        Dim Tnt7A As Integer() = New Integer(20000) {}
        Dim Tnt7_BD As String() = New String(20000) {}
        Dim Tnt7_RHead As String() = New String(20000) {}
        Dim Tnt8 As String() = New String(20000) {}
        Dim Tnt8A As Integer() = New Integer(20000) {}
        Dim Tnt8_BD As String() = New String(20000) {}
        Dim Tnt8_RHead As String() = New String(20000) {}

        Dim Entr_Dt As String() = New String(20000) {}
        Dim Eff_Dt As String() = New String(20000) {}
        Dim End_Dt As String() = New String(20000) {}
        Dim GMC As Double() = New Double(20000) {}
        Dim G_Rent As Double() = New Double(20000) {}
        Dim G_Ref As Double() = New Double(20000) {}
        Dim Sec_Dep As Double() = New Double(20000) {}
        Dim Prt_Rnt As Double() = New Double(20000) {}
        Dim Bas As Double() = New Double(20000) {}
        Dim Mkt As Double() = New Double(20000) {}
        Dim Utl As Double() = New Double(20000) {}
        Dim Rnt_Lev As Integer() = New Integer(20000) {}
        Dim U_P As Integer() = New Integer(20000) {}
        Dim Lease_Renewal As String() = New String(20000) {}
        Dim x As Integer = 0
        Try
            'Read the current Tenant Information
            strSql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "/RRHAINTNTINFO.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
            Dim conn As OleDbConnection
            Dim cmd As OleDbCommand
            Dim dr As OleDbDataReader
            conn = New OleDbConnection(strSql)
            strSql = "Select * From [Tnt_Info]"
            cmd = New OleDbCommand(strSql, conn)
            conn.Open()
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)

            Do While dr.Read
                Tnt_IDs(x) = Val(dr("Tnt_ID"))
                Proj_ID(x) = Val(dr("Proj_ID"))
                Unit_No(x) = dr("Unit_No").ToString
                Unit_Add(x) = dr("Unit_Add").ToString
                Tnt1(x) = dr("Tnt1").ToString
                Tnt1A(x) = Val(dr("Tnt1A"))
                Tnt1_BD(x) = dr("Tnt1_BD").ToString
                Tnt1_RHead(x) = dr("Tnt1_RHead").ToString
                Tnt2(x) = dr("Tnt2").ToString
                Tnt2A(x) = Val(dr("Tnt2A"))
                Tnt2_BD(x) = dr("Tnt2_BD").ToString
                Tnt2_RHead(x) = dr("Tnt2_RHead").ToString
                Tnt3(x) = dr("Tnt3").ToString
                Tnt3A(x) = Val(dr("Tnt3A"))
                Tnt3_BD(x) = dr("Tnt3_BD").ToString
                Tnt3_RHead(x) = dr("Tnt3_RHead").ToString
                Tnt4(x) = dr("Tnt4").ToString
                Tnt4A(x) = Val(dr("Tnt4A"))
                Tnt4_BD(x) = dr("Tnt4_BD").ToString
                Tnt4_RHead(x) = dr("Tnt4_RHead").ToString
                Tnt5(x) = dr("Tnt5").ToString
                Tnt5A(x) = Val(dr("Tnt5A"))
                Tnt5_BD(x) = dr("Tnt5_BD").ToString
                Tnt5_RHead(x) = dr("Tnt5_RHead").ToString
                Tnt6(x) = dr("Tnt6").ToString
                Tnt6A(x) = Val(dr("Tnt6A"))
                Tnt6_BD(x) = dr("Tnt6_BD").ToString
                Tnt6_RHead(x) = dr("Tnt6_RHead").ToString
                Tnt7(x) = dr("Tnt7").ToString
                Tnt7A(x) = Val(dr("Tnt7A"))
                Tnt7_BD(x) = dr("Tnt7_BD").ToString
                Tnt7_RHead(x) = dr("Tnt7_RHead").ToString
                Tnt8(x) = dr("Tnt8").ToString
                Tnt8A(x) = Val(dr("Tnt8A"))
                Tnt8_BD(x) = dr("Tnt8_BD").ToString
                Tnt8_RHead(x) = dr("Tnt8_RHead").ToString

                Entr_Dt(x) = dr("Lease_Enter_Dt").ToString
                Eff_Dt(x) = dr("Lease_Eff").ToString
                End_Dt(x) = dr("Lease_End").ToString
                GMC(x) = Val(dr("GMC"))
                G_Rent(x) = Val(dr("TMR"))
                G_Ref(x) = Val(dr("UR"))
                Sec_Dep(x) = Val(dr("SD"))
                ' PR exists in this source layout, so its value is kept rather than reset to 0.
                Prt_Rnt(x) = Val(dr("PR"))
                Bas(x) = Val(dr("Bas"))
                Mkt(x) = Val(dr("Note_Rate"))
                Utl(x) = Val(dr("UA"))
                Rnt_Lev(x) = Val(dr("Rnt_Lev"))
                U_P(x) = Val(dr("UP"))
                Lease_Renewal(x) = dr("Lease_Eff").ToString
                x += 1
            Loop
            ' The reader's connection must be closed before the file below can be copied and
            ' deleted.
            conn.Close()
            'Copy the Original over again. Rename Original. Make sure old is gone. Make it like a new file. 
            If System.IO.File.Exists(App_Path & "/RRHAINTNTINFO.OLD") = True Then
                System.IO.File.Delete(App_Path & "/RRHAINTNTINFO.OLD")
            End If
            ' Same backup order as the project upgrade: any earlier .OLD is removed, the live file
            ' is copied to .OLD, the live file is deleted, and the template is copied in.
            System.IO.File.Copy(App_Path & "/RRHAINTNTINFO.MDB", App_Path & "/RRHAINTNTINFO.OLD")
            System.IO.File.Delete(App_Path & "/RRHAINTNTINFO.MDB")
            System.IO.File.Copy(App_Path & "/RRHAINTNTINFO.M03", App_Path & "/RRHAINTNTINFO.MDB")

            strSql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "/RRHAINTNTINFO.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
            Using newconn As New OleDbConnection(strSql)
                Dim da As OleDbDataAdapter, ds As DataSet, myTable As DataTable, myRow As DataRow
                Dim cb As OleDb.OleDbCommandBuilder
                Dim i As Integer

                da = New OleDbDataAdapter
                strSql = "Select * From Tnt_Info"
                da.SelectCommand = New OleDbCommand(strSql, newconn)
                cb = New OleDbCommandBuilder(da)
                newconn.Open()
                ds = New DataSet
                da.Fill(ds, "Tnt_Info")
                myTable = ds.Tables("Tnt_Info")
                'Add new Record
                myRow = myTable.NewRow()
                For i = 0 To x - 1
                    myRow = myTable.NewRow()
                    With myRow
                        myRow("Tnt_ID") = Tnt_IDs(i)
                        myRow("Proj_ID") = Proj_ID(i)
                        myRow("Unit_No") = Unit_No(i)
                        myRow("Unit_Add") = Unit_Add(i)
                        myRow("Tnt1") = Tnt1(i)
                        myRow("Tnt1A") = Tnt1A(i)
                        myRow("Tnt1_BD") = Tnt1_BD(i)
                        myRow("Tnt1_RHead") = Tnt1_RHead(i)
                        myRow("Tnt2") = Tnt2(i)
                        myRow("Tnt2A") = Tnt2A(i)
                        myRow("Tnt2_BD") = Tnt2_BD(i)
                        myRow("Tnt2_RHead") = Tnt2_RHead(i)
                        myRow("Tnt3") = Tnt3(i)
                        myRow("Tnt3A") = Tnt3A(i)
                        myRow("Tnt3_BD") = Tnt3_BD(i)
                        myRow("Tnt3_RHead") = Tnt3_RHead(i)
                        myRow("Tnt4") = Tnt4(i)
                        myRow("Tnt4A") = Tnt4A(i)
                        myRow("Tnt4_BD") = Tnt4_BD(i)
                        myRow("Tnt4_RHead") = Tnt4_RHead(i)
                        myRow("Tnt5") = Tnt5(i)
                        myRow("Tnt5A") = Tnt5A(i)
                        myRow("Tnt5_BD") = Tnt5_BD(i)
                        myRow("Tnt5_RHead") = Tnt5_RHead(i)
                        myRow("Tnt6") = Tnt6(i)
                        myRow("Tnt6A") = Tnt6A(i)
                        myRow("Tnt6_BD") = Tnt6_BD(i)
                        myRow("Tnt6_RHead") = Tnt6_RHead(i)
                        myRow("Tnt7") = Tnt7(i)
                        myRow("Tnt7A") = Tnt7A(i)
                        myRow("Tnt7_BD") = Tnt7_BD(i)
                        myRow("Tnt7_RHead") = Tnt7_RHead(i)
                        myRow("Tnt8") = Tnt8(i)
                        myRow("Tnt8A") = Tnt8A(i)
                        myRow("Tnt8_BD") = Tnt8_BD(i)
                        myRow("Tnt8_RHead") = Tnt8_RHead(i)
                        ' Members 9 and 10 are not read from the source here, so they are written
                        ' blank.
                        myRow("Tnt9") = ""
                        myRow("Tnt9A") = 0
                        myRow("Tnt9_BD") = ""
                        myRow("Tnt9_RHead") = ""
                        myRow("Tnt10") = ""
                        myRow("Tnt10A") = 0
                        myRow("Tnt10_BD") = ""
                        myRow("Tnt10_RHead") = ""
                        myRow("Lease_Enter_Dt") = Entr_Dt(i)
                        myRow("Lease_Eff") = Eff_Dt(i)
                        myRow("Lease_End") = End_Dt(i)
                        myRow("GMC") = GMC(i)
                        myRow("TMR") = G_Rent(i)
                        myRow("UR") = G_Ref(i)
                        myRow("PR") = Prt_Rnt(i)
                        myRow("SD") = Sec_Dep(i)
                        myRow("Bas") = Bas(i)
                        myRow("Note_Rate") = Mkt(i)
                        myRow("UA") = Utl(i)
                        myRow("Rnt_Lev") = Rnt_Lev(i)
                        myRow("UP") = U_P(i)
                        myRow("Lease_Renewal") = Lease_Renewal(i)
                    End With
                    ds.Tables("Tnt_Info").Rows.Add(myRow)
                    da.Update(myTable)
                Next
                newconn.Close()
            End Using

        Catch ex As Exception
            MsgBox(ex.Message & " : " & ex.GetHashCode)
        End Try
        '--------------------------
    End Sub
    ''' <summary>
    ''' Upgrades a tenant file at version 2011-2, using the same read, backup, template copy and
    ''' reinsert order as Conv_Tnt_Info_1_2. It also holds and restores members 9 and 10, so the
    ''' whole household carries over. Lease_Renewal is again taken from Lease_Eff.
    ''' </summary>
    Private Sub Conv_Tnt_Info_1_3()
        'From Version 1 this conversion will rearrange and add a new field that did not exist before (Logic is Same as Above)
        'The only difference is that Lease_Renewal is not a date type

        Dim strSql As String
        Dim Tnt_IDs As Double() = New Double(20000) {}
        Dim Proj_ID As Double() = New Double(20000) {}
        Dim Unit_No As String() = New String(20000) {}
        Dim Unit_Add As String() = New String(20000) {}
        Dim Tnt1 As String() = New String(20000) {}
        Dim Tnt1A As Integer() = New Integer(20000) {}
        Dim Tnt1_BD As String() = New String(20000) {}
        Dim Tnt1_RHead As String() = New String(20000) {}
        Dim Tnt2 As String() = New String(20000) {}
        Dim Tnt2A As Integer() = New Integer(20000) {}
        Dim Tnt2_BD As String() = New String(20000) {}
        Dim Tnt2_RHead As String() = New String(20000) {}
        Dim Tnt3 As String() = New String(20000) {}
        Dim Tnt3A As Integer() = New Integer(20000) {}
        Dim Tnt3_BD As String() = New String(20000) {}
        Dim Tnt3_RHead As String() = New String(20000) {}
        Dim Tnt4 As String() = New String(20000) {}
        Dim Tnt4A As Integer() = New Integer(20000) {}
        Dim Tnt4_BD As String() = New String(20000) {}
        Dim Tnt4_RHead As String() = New String(20000) {}
        Dim Tnt5 As String() = New String(20000) {}
        Dim Tnt5A As Integer() = New Integer(20000) {}
        Dim Tnt5_BD As String() = New String(20000) {}
        Dim Tnt5_RHead As String() = New String(20000) {}
        Dim Tnt6 As String() = New String(20000) {}
        Dim Tnt6A As Integer() = New Integer(20000) {}
        Dim Tnt6_BD As String() = New String(20000) {}
        Dim Tnt6_RHead As String() = New String(20000) {}
        Dim Tnt7 As String() = New String(20000) {}
        Dim Tnt7A As Integer() = New Integer(20000) {}
        Dim Tnt7_BD As String() = New String(20000) {}
        Dim Tnt7_RHead As String() = New String(20000) {}
        Dim Tnt8 As String() = New String(20000) {}
        Dim Tnt8A As Integer() = New Integer(20000) {}
        Dim Tnt8_BD As String() = New String(20000) {}
        Dim Tnt8_RHead As String() = New String(20000) {}

        Dim Entr_Dt As String() = New String(20000) {}
        Dim Eff_Dt As String() = New String(20000) {}
        Dim End_Dt As String() = New String(20000) {}
        Dim GMC As Double() = New Double(20000) {}
        Dim G_Rent As Double() = New Double(20000) {}
        Dim G_Ref As Double() = New Double(20000) {}
        Dim Sec_Dep As Double() = New Double(20000) {}
        Dim Prt_Rnt As Double() = New Double(20000) {}
        Dim Bas As Double() = New Double(20000) {}
        Dim Mkt As Double() = New Double(20000) {}
        Dim Utl As Double() = New Double(20000) {}
        Dim Rnt_Lev As Integer() = New Integer(20000) {}
        Dim U_P As Integer() = New Integer(20000) {}
        Dim Lease_Renewal As String() = New String(20000) {}
        Dim Tnt9 As String() = New String(20000) {}
        Dim Tnt9A As Integer() = New Integer(20000) {}
        Dim Tnt9_BD As String() = New String(20000) {}
        Dim Tnt9_RHead As String() = New String(20000) {}
        Dim Tnt10 As String() = New String(20000) {}
        Dim Tnt10A As Integer() = New Integer(20000) {}
        Dim Tnt10_BD As String() = New String(20000) {}
        Dim Tnt10_RHead As String() = New String(20000) {}
        Dim x As Integer = 0
        Try
            'Read the current Tenant Information
            strSql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "/RRHAINTNTINFO.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
            Dim conn As OleDbConnection
            Dim cmd As OleDbCommand
            Dim dr As OleDbDataReader
            conn = New OleDbConnection(strSql)
            strSql = "Select * From [Tnt_Info]"
            cmd = New OleDbCommand(strSql, conn)
            conn.Open()
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)

            Do While dr.Read
                Tnt_IDs(x) = Val(dr("Tnt_ID"))
                Proj_ID(x) = Val(dr("Proj_ID"))
                Unit_No(x) = dr("Unit_No").ToString
                Unit_Add(x) = dr("Unit_Add").ToString
                Tnt1(x) = dr("Tnt1").ToString
                Tnt1A(x) = Val(dr("Tnt1A"))
                Tnt1_BD(x) = dr("Tnt1_BD").ToString
                Tnt1_RHead(x) = dr("Tnt1_RHead").ToString
                Tnt2(x) = dr("Tnt2").ToString
                Tnt2A(x) = Val(dr("Tnt2A"))
                Tnt2_BD(x) = dr("Tnt2_BD").ToString
                Tnt2_RHead(x) = dr("Tnt2_RHead").ToString
                Tnt3(x) = dr("Tnt3").ToString
                Tnt3A(x) = Val(dr("Tnt3A"))
                Tnt3_BD(x) = dr("Tnt3_BD").ToString
                Tnt3_RHead(x) = dr("Tnt3_RHead").ToString
                Tnt4(x) = dr("Tnt4").ToString
                Tnt4A(x) = Val(dr("Tnt4A"))
                Tnt4_BD(x) = dr("Tnt4_BD").ToString
                Tnt4_RHead(x) = dr("Tnt4_RHead").ToString
                Tnt5(x) = dr("Tnt5").ToString
                Tnt5A(x) = Val(dr("Tnt5A"))
                Tnt5_BD(x) = dr("Tnt5_BD").ToString
                Tnt5_RHead(x) = dr("Tnt5_RHead").ToString
                Tnt6(x) = dr("Tnt6").ToString
                Tnt6A(x) = Val(dr("Tnt6A"))
                Tnt6_BD(x) = dr("Tnt6_BD").ToString
                Tnt6_RHead(x) = dr("Tnt6_RHead").ToString
                Tnt7(x) = dr("Tnt7").ToString
                Tnt7A(x) = Val(dr("Tnt7A"))
                Tnt7_BD(x) = dr("Tnt7_BD").ToString
                Tnt7_RHead(x) = dr("Tnt7_RHead").ToString
                Tnt8(x) = dr("Tnt8").ToString
                Tnt8A(x) = Val(dr("Tnt8A"))
                Tnt8_BD(x) = dr("Tnt8_BD").ToString
                Tnt8_RHead(x) = dr("Tnt8_RHead").ToString

                Entr_Dt(x) = dr("Lease_Enter_Dt").ToString
                Eff_Dt(x) = dr("Lease_Eff").ToString
                End_Dt(x) = dr("Lease_End").ToString
                GMC(x) = Val(dr("GMC"))
                G_Rent(x) = Val(dr("TMR"))
                G_Ref(x) = Val(dr("UR"))
                Sec_Dep(x) = Val(dr("SD"))
                Prt_Rnt(x) = Val(dr("PR"))
                Bas(x) = Val(dr("Bas"))
                Mkt(x) = Val(dr("Note_Rate"))
                Utl(x) = Val(dr("UA"))
                Rnt_Lev(x) = Val(dr("Rnt_Lev"))
                U_P(x) = Val(dr("UP"))
                Lease_Renewal(x) = dr("Lease_Eff").ToString
                ' Members 9 and 10 are read after the other columns. Order does not matter because
                ' every column is fetched by name.
                Tnt9(x) = dr("Tnt9").ToString
                Tnt9A(x) = Val(dr("Tnt9A"))
                Tnt9_BD(x) = dr("Tnt9_BD").ToString
                Tnt9_RHead(x) = dr("Tnt9_RHead").ToString
                Tnt10(x) = dr("Tnt10").ToString
                Tnt10A(x) = Val(dr("Tnt10A"))
                Tnt10_BD(x) = dr("Tnt10_BD").ToString
                Tnt10_RHead(x) = dr("Tnt10_RHead").ToString
                x += 1
            Loop
            conn.Close()
            'Copy the Original over again. Rename Original. Make sure old is gone. Make it like a new file. 
            If System.IO.File.Exists(App_Path & "/RRHAINTNTINFO.OLD") = True Then
                System.IO.File.Delete(App_Path & "/RRHAINTNTINFO.OLD")
            End If
            ' The live file becomes .OLD before it is deleted, so the data survives on disk if the
            ' template copy or any insert fails.
            System.IO.File.Copy(App_Path & "/RRHAINTNTINFO.MDB", App_Path & "/RRHAINTNTINFO.OLD")
            System.IO.File.Delete(App_Path & "/RRHAINTNTINFO.MDB")
            System.IO.File.Copy(App_Path & "/RRHAINTNTINFO.M03", App_Path & "/RRHAINTNTINFO.MDB")

            strSql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "/RRHAINTNTINFO.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
            Using newconn As New OleDbConnection(strSql)
                Dim da As OleDbDataAdapter, ds As DataSet, myTable As DataTable, myRow As DataRow
                Dim cb As OleDb.OleDbCommandBuilder
                Dim i As Integer

                da = New OleDbDataAdapter
                strSql = "Select * From Tnt_Info"
                da.SelectCommand = New OleDbCommand(strSql, newconn)
                cb = New OleDbCommandBuilder(da)
                newconn.Open()
                ds = New DataSet
                da.Fill(ds, "Tnt_Info")
                myTable = ds.Tables("Tnt_Info")
                'Add new Record
                myRow = myTable.NewRow()
                For i = 0 To x - 1
                    myRow = myTable.NewRow()
                    With myRow
                        myRow("Tnt_ID") = Tnt_IDs(i)
                        myRow("Proj_ID") = Proj_ID(i)
                        myRow("Unit_No") = Unit_No(i)
                        myRow("Unit_Add") = Unit_Add(i)
                        myRow("Tnt1") = Tnt1(i)
                        myRow("Tnt1A") = Tnt1A(i)
                        myRow("Tnt1_BD") = Tnt1_BD(i)
                        myRow("Tnt1_RHead") = Tnt1_RHead(i)
                        myRow("Tnt2") = Tnt2(i)
                        myRow("Tnt2A") = Tnt2A(i)
                        myRow("Tnt2_BD") = Tnt2_BD(i)
                        myRow("Tnt2_RHead") = Tnt2_RHead(i)
                        myRow("Tnt3") = Tnt3(i)
                        myRow("Tnt3A") = Tnt3A(i)
                        myRow("Tnt3_BD") = Tnt3_BD(i)
                        myRow("Tnt3_RHead") = Tnt3_RHead(i)
                        myRow("Tnt4") = Tnt4(i)
                        myRow("Tnt4A") = Tnt4A(i)
                        myRow("Tnt4_BD") = Tnt4_BD(i)
                        myRow("Tnt4_RHead") = Tnt4_RHead(i)
                        myRow("Tnt5") = Tnt5(i)
                        myRow("Tnt5A") = Tnt5A(i)
                        myRow("Tnt5_BD") = Tnt5_BD(i)
                        myRow("Tnt5_RHead") = Tnt5_RHead(i)
                        myRow("Tnt6") = Tnt6(i)
                        myRow("Tnt6A") = Tnt6A(i)
                        myRow("Tnt6_BD") = Tnt6_BD(i)
                        myRow("Tnt6_RHead") = Tnt6_RHead(i)
                        myRow("Tnt7") = Tnt7(i)
                        myRow("Tnt7A") = Tnt7A(i)
                        myRow("Tnt7_BD") = Tnt7_BD(i)
                        myRow("Tnt7_RHead") = Tnt7_RHead(i)
                        myRow("Tnt8") = Tnt8(i)
                        myRow("Tnt8A") = Tnt8A(i)
                        myRow("Tnt8_BD") = Tnt8_BD(i)
                        myRow("Tnt8_RHead") = Tnt8_RHead(i)
                        myRow("Tnt9") = Tnt9(i)
                        myRow("Tnt9A") = Tnt9A(i)
                        myRow("Tnt9_BD") = Tnt9_BD(i)
                        myRow("Tnt9_RHead") = Tnt9_RHead(i)
                        myRow("Tnt10") = Tnt10(i)
                        myRow("Tnt10A") = Tnt10A(i)
                        myRow("Tnt10_BD") = Tnt10_BD(i)
                        myRow("Tnt10_RHead") = Tnt10_RHead(i)
                        myRow("Lease_Enter_Dt") = Entr_Dt(i)
                        myRow("Lease_Eff") = Eff_Dt(i)
                        myRow("Lease_End") = End_Dt(i)
                        ' This receives the Lease_Eff value held above, so each row's
                        ' Lease_Renewal after the upgrade equals its effective date.
                        myRow("Lease_Renewal") = Lease_Renewal(i)
                        myRow("GMC") = GMC(i)
                        myRow("TMR") = G_Rent(i)
                        myRow("UR") = G_Ref(i)
                        myRow("SD") = Sec_Dep(i)
                        myRow("PR") = Prt_Rnt(i)
                        myRow("Bas") = Bas(i)
                        myRow("Note_Rate") = Mkt(i)
                        myRow("UA") = Utl(i)
                        myRow("Rnt_Lev") = Rnt_Lev(i)
                        myRow("UP") = U_P(i)
                        '------------
                    End With
                    ds.Tables("Tnt_Info").Rows.Add(myRow)
                    da.Update(myTable)
                Next
                newconn.Close()
            End Using

        Catch ex As Exception
            MsgBox(ex.Message & " : " & ex.GetHashCode)
        End Try
        '--------------------------
    End Sub

    ''' <summary>
    ''' Sets Save_Chk to 1 when any compared field differs from the T_ snapshot taken at the last
    ''' successful save, and to 0 when all of them match. The ElseIf chain stops at the first
    ''' difference, so the result says only that something changed, not which field. Text fields are
    ''' compared after trimming both sides, while numbers and the TntNA values are compared exactly.
    ''' </summary>
    Public Sub Check_If_Saved()
        Save_Chk = 0
        ' Example: a T_Unit_No of "12 " against a Unit_No of "12" trims to equal and counts as no
        ' change, while "12" against "12B" sets Save_Chk to 1.
        If T_Unit_No.Trim <> Unit_No.Trim Then
            Save_Chk = 1
        ElseIf T_Unit_Add.Trim <> Unit_Add.Trim Then
            Save_Chk = 1
        ElseIf T_Entr_Dt.Trim <> Entr_Dt.Trim Then
            Save_Chk = 1
        ElseIf T_Eff_Dt.Trim <> Eff_Dt.Trim Then
            Save_Chk = 1
        ElseIf T_End_Dt.Trim <> End_Dt.Trim Then
            Save_Chk = 1
        ElseIf T_Tnt1.Trim <> Tnt1.Trim Then
            Save_Chk = 1
        ElseIf T_Tnt2.Trim <> Tnt2.Trim Then
            Save_Chk = 1
        ElseIf T_Tnt3.Trim <> Tnt3.Trim Then
            Save_Chk = 1
        ElseIf T_Tnt4.Trim <> Tnt4.Trim Then
            Save_Chk = 1
        ElseIf T_Tnt5.Trim <> Tnt5.Trim Then
            Save_Chk = 1
        ElseIf T_Tnt6.Trim <> Tnt6.Trim Then
            Save_Chk = 1
        ElseIf T_Tnt7.Trim <> Tnt7.Trim Then
            Save_Chk = 1
        ElseIf T_Tnt8.Trim <> Tnt8.Trim Then
            Save_Chk = 1
        ElseIf T_Tnt9.Trim <> Tnt9.Trim Then '0.08
            Save_Chk = 1
        ElseIf T_Tnt10.Trim <> Tnt10.Trim Then
            Save_Chk = 1
        ElseIf T_Tnt1A <> Tnt1A Then
            Save_Chk = 1
        ElseIf T_Tnt2A <> Tnt2A Then
            Save_Chk = 1
        ElseIf T_Tnt3A <> Tnt3A Then
            Save_Chk = 1
        ElseIf T_Tnt4A <> Tnt4A Then
            Save_Chk = 1
        ElseIf T_Tnt5A <> Tnt5A Then
            Save_Chk = 1
        ElseIf T_Tnt6A <> Tnt6A Then
            Save_Chk = 1
        ElseIf T_Tnt7A <> Tnt7A Then
            Save_Chk = 1
        ElseIf T_Tnt8A <> Tnt8A Then
            Save_Chk = 1
        ElseIf T_Tnt9A <> Tnt9A Then '0.08
            Save_Chk = 1
        ElseIf T_Tnt10A <> Tnt10A Then
            Save_Chk = 1
        ElseIf T_Tnt1_BD.Trim <> Tnt1_BD.Trim Then
            Save_Chk = 1
        ElseIf T_Tnt2_BD.Trim <> Tnt2_BD.Trim Then
            Save_Chk = 1
        ElseIf T_Tnt3_BD.Trim <> Tnt3_BD.Trim Then
            Save_Chk = 1
        ElseIf T_Tnt4_BD.Trim <> Tnt4_BD.Trim Then
            Save_Chk = 1
        ElseIf T_Tnt5_BD.Trim <> Tnt5_BD.Trim Then
            Save_Chk = 1
        ElseIf T_Tnt6_BD.Trim <> Tnt6_BD.Trim Then
            Save_Chk = 1
        ElseIf T_Tnt7_BD.Trim <> Tnt7_BD.Trim Then
            Save_Chk = 1
        ElseIf T_Tnt8_BD.Trim <> Tnt8_BD.Trim Then
            Save_Chk = 1
        ElseIf T_Tnt9_BD.Trim <> Tnt9_BD.Trim Then '0.08
            Save_Chk = 1
        ElseIf T_Tnt10_BD.Trim <> Tnt10_BD.Trim Then
            Save_Chk = 1
        ElseIf T_Tnt1_RHead.Trim <> Tnt1_RHead.Trim Then
            Save_Chk = 1
        ElseIf T_Tnt2_RHead.Trim <> Tnt2_RHead.Trim Then
            Save_Chk = 1
        ElseIf T_Tnt3_RHead.Trim <> Tnt3_RHead.Trim Then
            Save_Chk = 1
        ElseIf T_Tnt4_RHead.Trim <> Tnt4_RHead.Trim Then
            Save_Chk = 1
        ElseIf T_Tnt5_RHead.Trim <> Tnt5_RHead.Trim Then
            Save_Chk = 1
        ElseIf T_Tnt6_RHead.Trim <> Tnt6_RHead.Trim Then
            Save_Chk = 1
        ElseIf T_Tnt7_RHead.Trim <> Tnt7_RHead.Trim Then
            Save_Chk = 1
        ElseIf T_Tnt8_RHead.Trim <> Tnt8_RHead.Trim Then
            Save_Chk = 1
        ElseIf T_Tnt9_RHead.Trim <> Tnt9_RHead.Trim Then '0.8
            Save_Chk = 1
        ElseIf T_Tnt10_RHead.Trim <> Tnt10_RHead.Trim Then
            Save_Chk = 1
        ElseIf T_GMC <> GMC Then
            Save_Chk = 1
        ElseIf T_Tnt_Rnt <> Tnt_Rnt Then
            Save_Chk = 1
        ElseIf T_Utl_Ref <> Utl_Ref Then
            Save_Chk = 1
        ElseIf T_Sec_Dep <> Sec_Dep Then
            Save_Chk = 1
        ElseIf T_Pro_Rate <> Pro_Rate Then
            Save_Chk = 1
        ElseIf T_Bas <> Bas Then
            Save_Chk = 1
        ElseIf T_Mkt <> Mkt Then
            Save_Chk = 1
        ElseIf T_Utl <> Utl Then
            Save_Chk = 1
        ElseIf T_Rnt_Lev <> Rnt_Lev Then
            Save_Chk = 1
        ElseIf T_UP <> UP Then
            Save_Chk = 1
        Else

        End If

    End Sub

End Module
