<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class BRAVERIX_Lease
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Finds the databases beside the program, makes or brings them up to date and shows a cleared
    ''' lease.
    ''' </summary>
    Private Sub BRAVERIX_Lease_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        App_Path = My.Application.Info.DirectoryPath
        Get_Sys_Info()
        Clr_Proj_Var()
        Clr_Tnt_Var()
        Fill__Main_Screen()

    End Sub

    ''' <summary>
    ''' Keeps the current project in Old_ID, so that Cancel on Project Selection can put it back.
    ''' </summary>
    Private Sub Cmd_Proj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmd_Proj.Click

        Old_ID = Proj_ID
        BRAVERIX_ProjSel.ShowDialog()

    End Sub

    Private Sub HelpTopicsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpTopicsToolStripMenuItem.Click

        Dim AP As String

        AP = Replace(App_Path.Trim, " ", "%20")
        Process.Start(App_Path & "/HM2GO.EXE", " /P:8810 /T:0 /PRJ:" & AP & "/help/index.html")

    End Sub

    ''' <summary>
    ''' Saves the lease when Varify_Info finds it complete, and shows the members as Sort_Tenant
    ''' has moved them up.
    ''' </summary>
    Private Sub Cmd_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmd_Save.Click

        Varify_Info()
        If Cncl = 0 Then
            Save_Tnt_Info()
            Fill__Main_Screen()
        End If

    End Sub

    Private Sub Cmd_Clear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmd_Clear.Click

        Clr_Tnt_Var()
        Fill__Main_Screen()

    End Sub

    Private Sub Cmd_Retrieve_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmd_Retrieve.Click

        BRAVERIX_TntSel.ShowDialog()

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Asks to save a changed lease that is complete enough to keep before the window closes.
    ''' </summary>
    Private Sub BRAVERIX_Lease_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Check_If_Saved()
        If Save_Chk = 1 Then
            Varify_Info_Exit()
            If Cncl = 1 Then
                If MsgBox("Lease information has not been saved! Save it now?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, " Exit ...") = MsgBoxResult.Yes Then
                    Cmd_Save_Click(sender, e)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Closing the window validates the box being edited, as Windows does, by taking the focus
    ''' from it; Mono's close would validate every box, dates shown with slashes among them.
    ''' </summary>
    Public Overrides Function ValidateChildren() As Boolean
        Cmd_Proj.Focus()
        Return True
    End Function

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click

        MsgBox(My.Application.Info.ProductName & " - Version " & My.Application.Info.Version.ToString, MsgBoxStyle.Information, " About ...")

    End Sub

    Private Sub Cmd_Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmd_Print.Click

        Print_Report("LEASE.RPT")

    End Sub

    Private Sub Cmd_FHA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmd_FHA.Click

        Print_Report("FHA.RPT")

    End Sub

    ''' <summary>
    ''' Prints the lease on the window with the report Rpt_Name, reading the tenant database.
    ''' </summary>
    Private Sub Print_Report(ByVal Report As String)

        Rpt_Name = Report
        Rpt_MDB = App_Path & "/RRHAINTNTINFO.MDB"
        Copies = 1
        CryRpt.Load(App_Path & "/" & Rpt_Name)
        CrConnectionInfo.DatabaseName = Rpt_MDB
        CrTables = CryRpt.Database.Tables
        For Each CrTable In CrTables
            CrTableLogonInfo = CrTable.LogOnInfo
            CrTableLogonInfo.ConnectionInfo = CrConnectionInfo
            CrTable.ApplyLogOnInfo(CrTableLogonInfo)
        Next
        CryRpt.RecordSelectionFormula = "{Tnt_Info.Tnt_ID} = " & Tnt_ID
        CryRpt.PrintToPrinter(Copies, False, 0, 0)

    End Sub

End Class
