Imports System.Data.OleDb

Public Class BRAVERIX_ProjInfo

    ''' <summary>
    ''' Shows the key information that Load_Info put into the project variables.
    ''' </summary>
    Private Sub BRAVERIX_ProjInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Tx1.Text = Proj_Name
        Tx2.Text = P_Add
        Tx3.Text = P_CSZ
        Tx4.Text = Own_Name
        Tx5.Text = Own_Rep
        Tx6.Text = Own_Phone
        Tx7.Text = Rnt_Pay
        Tx8.Text = Pay_Dt

    End Sub

    ''' <summary>
    ''' Stores the edited key information in the project variables and writes it into the Proj row
    ''' whose ID is Proj_ID; the row's other columns keep their values.
    ''' </summary>
    Private Sub Cmd_OK_Click(sender As Object, e As EventArgs) Handles Cmd_OK.Click

        Dim da As OleDbDataAdapter, ds As DataSet, myTable As DataTable, myRow As DataRow

        Proj_Name = Tx1.Text.Trim
        P_Add = Tx2.Text.Trim
        P_CSZ = Tx3.Text.Trim
        Own_Name = Tx4.Text.Trim
        Own_Rep = Tx5.Text.Trim
        Own_Phone = Tx6.Text.Trim
        Rnt_Pay = Tx7.Text.Trim
        Pay_Dt = Tx8.Text.Trim

        Sql = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path & "/PROJECTINFO.MDB;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
        Using conn As New OleDbConnection(Sql)
            da = New OleDbDataAdapter
            da.SelectCommand = New OleDbCommand("Select * From Proj", conn)
            Dim cb As New OleDbCommandBuilder(da)
            conn.Open()
            ds = New DataSet
            da.FillSchema(ds, SchemaType.Source, "Proj")
            da.Fill(ds, "Proj")
            myTable = ds.Tables("Proj")
            myRow = myTable.Rows.Find(Proj_ID)
            myRow.BeginEdit()
            myRow("P_Nm") = Proj_Name
            myRow("P_Addr") = P_Add
            myRow("P_CSZ") = P_CSZ
            myRow("O_Nm") = Own_Name
            myRow("O_Rep") = Own_Rep
            myRow("O_Phone") = Own_Phone
            myRow("Rnt_Pay") = Rnt_Pay
            myRow("Pay_Dt") = Pay_Dt
            myRow.EndEdit()
            da.Update(myTable)
            conn.Close()
        End Using
        Me.Close()

    End Sub

    Private Sub Cmd_Cancel_Click(sender As Object, e As EventArgs) Handles Cmd_Cancel.Click

        Me.Close()

    End Sub

End Class
