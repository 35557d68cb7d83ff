Module BRAVERIX_Var

    ''' <summary>
    ''' One ReportDocument is created when the module is first used and is shared by every caller,
    ''' so a report loaded into it stays loaded until another Load replaces it.
    ''' </summary>
    Public CryRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    ''' <summary>
    ''' Declared without New, so these stay Nothing until code assigns them, typically from the
    ''' tables of the loaded report.
    ''' </summary>
    Public CrTables As CrystalDecisions.CrystalReports.Engine.Tables
    Public CrTable As CrystalDecisions.CrystalReports.Engine.Table
    ''' <summary>
    ''' The logon collection, single logon entry and connection details are created empty up front;
    ''' whoever prints must fill them in before applying them to report tables.
    ''' </summary>
    Public CrTableLogonInfos As New CrystalDecisions.Shared.TableLogOnInfos
    Public CrTableLogonInfo As New CrystalDecisions.Shared.TableLogOnInfo
    Public CrConnectionInfo As New CrystalDecisions.Shared.ConnectionInfo
    ''' <summary>
    ''' These four key constants have no As clause, so their type comes from the hex literal, which
    ''' makes them Integer.
    ''' </summary>
    Public Const Key_P = &H26
    Public Const Key_N = &H28
    Public Const Key_L = &H25
    Public Const Key_R = &H27
    Public Frm As Integer
    Public App_Path As String
    Public Setup As Integer
    Public Save_Chk As Integer
    Public Ren_Term As Integer
    Public P_Ver1 As String
    Public P_Ver2 As String
    Public LAN As String
    Public FHA As String
    ''' <summary>
    ''' Project and tenant identifiers are held as Double, so comparisons with Old_ID or stored keys
    ''' are numeric.
    ''' </summary>
    Public Proj_ID As Double
    Public Proj_Name As String
    Public P_Add As String
    Public P_CSZ As String
    Public Own_Name As String
    Public Own_Rep As String
    Public Own_Phone As String
    Public Rnt_Pay As String
    Public Pay_Dt As String
    ''' <summary>
    ''' Utility amounts are numeric and Clr_Proj_Var resets them to 0, while U_OthDesc is the free
    ''' text that goes with U_Oth.
    ''' </summary>
    Public U_Ele As Double
    Public U_Wat As Double
    Public U_Gas As Double
    Public U_Oth As Double
    Public U_OthDesc As String
    Public U_Trsh As Double
    Public U_Ext As Double
    Public Ex_Sex As Double
    Public Oth_Sex As String
    Public Late_Fee As Double
    Public Acc_Int As Double
    Public NSF As Double
    Public NSF_No As Integer
    ''' <summary>
    ''' Recertification and vacancy settings are Integer values that Clr_Proj_Var sets back to 0.
    ''' </summary>
    Public Recert_Inc As Integer
    Public Recert_Not As Integer
    Public Recert_Comply As Integer
    Public Day_Vac As Integer
    Public Term_Reason As String
    Public Flood_Plain As Integer

    ''' <summary>
    ''' Tenant data from here down is the live record, and each household member keeps the same slot
    ''' number across four parallel sets, so Tnt3, Tnt3A, Tnt3_BD and Tnt3_RHead all describe member
    ''' three.
    ''' </summary>
    Public Tnt_ID As Double
    Public Unit_No As String
    Public Unit_Add As String
    ''' <summary>
    ''' Dates are kept as strings, so an empty string is the cleared state rather than a date value,
    ''' and parsing is left to the callers.
    ''' </summary>
    Public Entr_Dt As String
    Public Eff_Dt As String
    Public Renw_Dt As String
    ''' <summary>
    ''' Clr_Tnt_Var does not touch C_Ent, Cert_ID or C_Act, or their T_ copies, so they keep
    ''' whatever value was last assigned.
    ''' </summary>
    Public C_Ent As Integer
    Public Cert_ID As String
    Public C_Act As Integer
    Public End_Dt As String
    Public Tnt1 As String
    Public Tnt2 As String
    Public Tnt3 As String
    Public Tnt4 As String
    Public Tnt5 As String
    Public Tnt6 As String
    Public Tnt7 As String
    Public Tnt8 As String
    Public Tnt9 As String
    Public Tnt10 As String
    Public Tnt1A As Integer
    Public Tnt2A As Integer
    Public Tnt3A As Integer
    Public Tnt4A As Integer
    Public Tnt5A As Integer
    Public Tnt6A As Integer
    Public Tnt7A As Integer
    Public Tnt8A As Integer
    Public Tnt9A As Integer
    Public Tnt10A As Integer
    Public Tnt1_BD As String
    Public Tnt2_BD As String
    Public Tnt3_BD As String
    Public Tnt4_BD As String
    Public Tnt5_BD As String
    Public Tnt6_BD As String
    Public Tnt7_BD As String
    Public Tnt8_BD As String
    Public Tnt9_BD As String
    Public Tnt10_BD As String
    Public Tnt1_RHead As String
    Public Tnt2_RHead As String
    Public Tnt3_RHead As String
    Public Tnt4_RHead As String
    Public Tnt5_RHead As String
    Public Tnt6_RHead As String
    Public Tnt7_RHead As String
    Public Tnt8_RHead As String
    Public Tnt9_RHead As String
    Public Tnt10_RHead As String
    Public GMC As Double
    Public Tnt_Rnt As Double
    Public Utl_Ref As Double
    Public Sec_Dep As Double
    Public Pro_Rate As Double
    Public Bas As Double
    Public Mkt As Double
    Public Utl As Double
    Public Rnt_Lev As Integer
    Public UP As Integer

    ''' <summary>
    ''' The T_ set mirrors the live tenant fields one for one, and Clr_Tnt_Var gives both sets the
    ''' same defaults, so right after a clear they hold equal values.
    ''' </summary>
    Public T_Unit_No As String
    Public T_Unit_Add As String
    Public T_Entr_Dt As String
    Public T_Eff_Dt As String
    Public T_Renw_Dt As String
    Public T_C_Ent As Integer
    Public T_Cert_ID As String
    Public T_C_Act As Integer
    Public T_End_Dt As String
    Public T_Tnt1 As String
    Public T_Tnt2 As String
    Public T_Tnt3 As String
    Public T_Tnt4 As String
    Public T_Tnt5 As String
    Public T_Tnt6 As String
    Public T_Tnt7 As String
    Public T_Tnt8 As String
    Public T_Tnt9 As String
    Public T_Tnt10 As String
    Public T_Tnt1A As Integer
    Public T_Tnt2A As Integer
    Public T_Tnt3A As Integer
    Public T_Tnt4A As Integer
    Public T_Tnt5A As Integer
    Public T_Tnt6A As Integer
    Public T_Tnt7A As Integer
    Public T_Tnt8A As Integer
    Public T_Tnt9A As Integer
    Public T_Tnt10A As Integer
    Public T_Tnt1_BD As String
    Public T_Tnt2_BD As String
    Public T_Tnt3_BD As String
    Public T_Tnt4_BD As String
    Public T_Tnt5_BD As String
    Public T_Tnt6_BD As String
    Public T_Tnt7_BD As String
    Public T_Tnt8_BD As String
    Public T_Tnt9_BD As String
    Public T_Tnt10_BD As String
    Public T_Tnt1_RHead As String
    Public T_Tnt2_RHead As String
    Public T_Tnt3_RHead As String
    Public T_Tnt4_RHead As String
    Public T_Tnt5_RHead As String
    Public T_Tnt6_RHead As String
    Public T_Tnt7_RHead As String
    Public T_Tnt8_RHead As String
    Public T_Tnt9_RHead As String
    Public T_Tnt10_RHead As String
    Public T_GMC As Double
    Public T_Tnt_Rnt As Double
    Public T_Utl_Ref As Double
    Public T_Sec_Dep As Double
    Public T_Pro_Rate As Double
    Public T_Bas As Double
    Public T_Mkt As Double
    Public T_Utl As Double
    Public T_Rnt_Lev As Integer
    Public T_UP As Integer

    Public Cncl As Integer
    ''' <summary>
    ''' This has the same Double type as Tnt_ID, so an identifier can be held here while Tnt_ID
    ''' changes.
    ''' </summary>
    Public Old_ID As Double

    ''' <summary>
    ''' Report settings are shared by every print path, and Clr_Tnt_Var empties only Rpt_Name and
    ''' Rpt_MDB.
    ''' </summary>
    Public Des As Integer
    Public Copies As Integer
    Public Rpt_Name As String
    Public Rpt_MDB As String
    Public Sql As String
    Public R_LIHTCCnt As Integer
    Public R_LIHTC As Integer
    Public R_FHA As Integer
    Public R_Num1 As Integer
    Public R_Num2 As Integer
    Public R_Num3 As Integer

    ''' <summary>
    ''' Resets the property, owner, utility, fee and recertification settings to empty strings or 0,
    ''' and leaves Proj_ID, Proj_Name, LAN and the P_Ver strings as they were.
    ''' </summary>
    Sub Clr_Proj_Var()
        FHA = ""
        P_Add = ""
        P_CSZ = ""
        Own_Name = ""
        Own_Rep = ""
        Own_Phone = ""
        Rnt_Pay = ""
        Pay_Dt = ""
        U_Ele = 0
        U_Wat = 0
        U_Gas = 0
        U_Oth = 0
        U_OthDesc = ""
        U_Trsh = 0
        U_Ext = 0
        Ex_Sex = 0
        Oth_Sex = ""
        Late_Fee = 0
        Acc_Int = 0
        NSF = 0
        NSF_No = 0
        Recert_Inc = 0
        Recert_Not = 0
        Recert_Comply = 0
        Day_Vac = 0
        Term_Reason = ""
        Flood_Plain = 0
    End Sub

    ''' <summary>
    ''' Resets the live tenant, its working copy and the report name and path; call it before
    ''' loading a different tenant so no member slot from the previous household stays filled.
    ''' </summary>
    Sub Clr_Tnt_Var()
        ' Clearing Save_Chk here means a fresh tenant starts with the save flag at 0.
        Save_Chk = 0
        Tnt_ID = 0
        Unit_No = ""
        Unit_Add = ""
        Entr_Dt = ""
        Eff_Dt = ""
        End_Dt = ""
        Renw_Dt = ""
        Tnt1 = ""
        Tnt2 = ""
        Tnt3 = ""
        Tnt4 = ""
        Tnt5 = ""
        Tnt6 = ""
        Tnt7 = ""
        Tnt8 = ""
        Tnt9 = ""
        Tnt10 = ""
        ' Slot one defaults to 1 and "HEAD" while slots two to ten default to 0 and an empty
        ' string, so a cleared household always has exactly one member slot set up.
        Tnt1A = 1
        Tnt2A = 0
        Tnt3A = 0
        Tnt4A = 0
        Tnt5A = 0
        Tnt6A = 0
        Tnt7A = 0
        Tnt8A = 0
        Tnt9A = 0
        Tnt10A = 0
        Tnt1_BD = ""
        Tnt2_BD = ""
        Tnt3_BD = ""
        Tnt4_BD = ""
        Tnt5_BD = ""
        Tnt6_BD = ""
        Tnt7_BD = ""
        Tnt8_BD = ""
        Tnt9_BD = ""
        Tnt10_BD = ""
        Tnt1_RHead = "HEAD"
        Tnt2_RHead = ""
        Tnt3_RHead = ""
        Tnt4_RHead = ""
        Tnt5_RHead = ""
        Tnt6_RHead = ""
        Tnt7_RHead = ""
        Tnt8_RHead = ""
        Tnt9_RHead = ""
        Tnt10_RHead = ""
        GMC = 0
        Tnt_Rnt = 0
        Utl_Ref = 0
        Sec_Dep = 0
        Pro_Rate = 0
        Bas = 0
        Mkt = 0
        Utl = 0
        ' Rnt_Lev starts at 1 rather than 0, and T_Rnt_Lev is given the same value below.
        Rnt_Lev = 1
        UP = 0

        T_Unit_No = ""
        T_Unit_Add = ""
        T_Entr_Dt = ""
        T_Eff_Dt = ""
        T_End_Dt = ""
        T_Renw_Dt = ""
        T_Tnt1 = ""
        T_Tnt2 = ""
        T_Tnt3 = ""
        T_Tnt4 = ""
        T_Tnt5 = ""
        T_Tnt6 = ""
        T_Tnt7 = ""
        T_Tnt8 = ""
        T_Tnt9 = ""
        T_Tnt10 = ""
        ' The working copy gets the same defaults as the live slots above, so both sets stay in
        ' step.
        T_Tnt1A = 1
        T_Tnt2A = 0
        T_Tnt3A = 0
        T_Tnt4A = 0
        T_Tnt5A = 0
        T_Tnt6A = 0
        T_Tnt7A = 0
        T_Tnt8A = 0
        T_Tnt9A = 0
        T_Tnt10A = 0
        T_Tnt1_BD = ""
        T_Tnt2_BD = ""
        T_Tnt3_BD = ""
        T_Tnt4_BD = ""
        T_Tnt5_BD = ""
        T_Tnt6_BD = ""
        T_Tnt7_BD = ""
        T_Tnt8_BD = ""
        T_Tnt9_BD = ""
        T_Tnt10_BD = ""
        T_Tnt1_RHead = "HEAD"
        T_Tnt2_RHead = ""
        T_Tnt3_RHead = ""
        T_Tnt4_RHead = ""
        T_Tnt5_RHead = ""
        T_Tnt6_RHead = ""
        T_Tnt7_RHead = ""
        T_Tnt8_RHead = ""
        T_Tnt9_RHead = ""
        T_Tnt10_RHead = ""
        T_GMC = 0
        T_Tnt_Rnt = 0
        T_Utl_Ref = 0
        T_Sec_Dep = 0
        T_Pro_Rate = 0
        T_Bas = 0
        T_Mkt = 0
        T_Utl = 0
        T_Rnt_Lev = 1
        T_UP = 0

        ' The report name and database path are emptied, so a later print starts with neither of
        ' them set.
        Rpt_Name = ""
        Rpt_MDB = ""
    End Sub

End Module
