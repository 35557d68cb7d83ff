''' <summary>
''' Printing: the Print and FHA buttons send the lease on the window to the report engine.
''' </summary>
Public Class PrintTests

    <Fact>
    Public Sub Print_and_FHA_print_the_lease_on_the_window_from_the_tenant_database()
        ' The report engine's lines are caught by pointing Console.Out at Printed, and the Finally
        ' puts the old writer back even if Run throws.
        Dim Printed As New StringWriter
        Dim Before As TextWriter = Console.Out
        Console.SetOut(Printed)
        Try
            Run(Sub()
                    Dim F As BRAVERIX_Lease = Lease()
                    Proj_ID = 3
                    ' The first saved lease gets Tnt_ID 1, so Print and FHA both print record 1;
                    ' after Clear the second save gets 2, which the last line shows.
                    LeaseSaveTests.TypeLease(F, "12B")
                    Click(F.Cmd_Save)
                    Click(F.Cmd_Print)
                    Click(F.Cmd_FHA)
                    Click(F.Cmd_Clear)
                    LeaseSaveTests.TypeLease(F, "14")
                    Click(F.Cmd_Save)
                    Click(F.Cmd_Print)
                End Sub)
        Finally
            Console.SetOut(Before)
        End Try
        Dim Db As String = Path.Combine(App_Path, "RRHAINTNTINFO.MDB")
        Assert.Empty(Messages)
        Assert.Equal({"Printed LEASE.RPT: Tnt_Info on " & Db & "; {Tnt_Info.Tnt_ID} = 1; copies: 1",
                      "Printed FHA.RPT: Tnt_Info on " & Db & "; {Tnt_Info.Tnt_ID} = 1; copies: 1",
                      "Printed LEASE.RPT: Tnt_Info on " & Db & "; {Tnt_Info.Tnt_ID} = 2; copies: 1"}, Printed.ToString().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries))
    End Sub

End Class
