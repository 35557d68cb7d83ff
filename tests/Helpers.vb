Imports System.Reflection
Imports Mono.Data.Sqlite

''' <summary>
''' Runs the program's forms on one thread with a message loop, answers the message boxes and
''' dialogs that open on the way, and makes the program's folder with its databases.
''' </summary>
Public Module Helpers

    Private Host As Form
    Public ReadOnly Bin As String = AppDomain.CurrentDomain.BaseDirectory
    ''' <summary>The prompts of the message boxes met in the last Run.</summary>
    Public Messages As New List(Of String)
    ''' <summary>The button that message boxes are answered with.</summary>
    Public Answer As String = "OK"

    ''' <summary>
    ''' Runs Act on the forms' thread. Each dialog that opens meanwhile is given to the next of
    ''' Dialogs; message boxes are read into Messages and answered with Answer.
    ''' </summary>
    Public Sub Run(ByVal Act As Action, ParamArray Dialogs() As Action(Of Form))
        If Host Is Nothing Then
            Dim Ready As New Threading.ManualResetEvent(False)
            Dim T As New Threading.Thread(Sub()
                                              Host = New Form
                                              Dim H = Host.Handle
                                              Ready.Set()
                                              Application.Run()
                                          End Sub)
            T.SetApartmentState(Threading.ApartmentState.STA)
            T.IsBackground = True
            T.Start()
            Ready.WaitOne()
        End If
        Host.Invoke(Sub() Watch(Act, New Queue(Of Action(Of Form))(Dialogs)))
    End Sub

    Private Sub Watch(ByVal Act As Action, ByVal Dialogs As Queue(Of Action(Of Form)))
        Dim Seen As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim Clock As New Timer With {.Interval = 50}
        Messages.Clear()
        AddHandler Clock.Tick, Sub()
                                   For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If Seen.Contains(F) OrElse Not F.Visible OrElse Not F.Modal Then Continue For
                                       Seen.Add(F)
                                       AddHandler F.VisibleChanged, Sub() If Not F.Visible Then Seen.Remove(F)
                                       If F.GetType().Name = "MessageBoxForm" Then
                                           Messages.Add(F.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F))
                                           Dim Buttons As List(Of Button) = All(F).OfType(Of Button).ToList()
                                           Call If(Buttons.Find(Function(B) B.Text.Replace("&", "") = Answer), Buttons(0)).PerformClick()
                                       ElseIf Dialogs.Count > 0 Then
                                           Dim Handler As Action(Of Form) = Dialogs.Dequeue()
                                           F.BeginInvoke(Sub() Handler(F))
                                       Else
                                           Messages.Add("unexpected " & F.Name)
                                           F.Close()
                                       End If
                                   Next
                               End Sub
        Clock.Start()
        Try
            Act()
        Finally
            Clock.Stop()
            Clock.Dispose()
        End Try
    End Sub

    Private Function All(ByVal C As Control) As IEnumerable(Of Control)
        Return C.Controls.Cast(Of Control).SelectMany(Function(X) {X}.Concat(All(X)))
    End Function

    ''' <summary>Raises a control's event as the keyboard or mouse does, such as OnDoubleClick.</summary>
    Public Sub Raise(ByVal C As Control, ByVal OnEvent As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(OnEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(C, {e})
    End Sub

    Public Sub Press(ByVal C As Control, ByVal Key As Keys)
        Raise(C, "OnKeyDown", New KeyEventArgs(Key))
    End Sub

    ''' <summary>Clicks a button as the mouse does, which takes the focus from the box.</summary>
    Public Sub Click(ByVal B As Button)
        B.Focus()
        B.PerformClick()
    End Sub

    ''' <summary>Types Text into a box as the user does: enter it, type, and leave it with Enter.</summary>
    Public Sub Type(ByVal Tx As TextBox, ByVal Text As String)
        Tx.Focus()
        Tx.Text = Text
        Press(Tx, Keys.Enter)
    End Sub

    ''' <summary>A new program folder holding the named files from beside the tests.</summary>
    Public Function NewApp(ParamArray Files() As String) As String
        Dim Dir As String = Path.Combine(Path.GetTempPath(), "braverix-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Dir)
        For Each F As String In Files
            File.Copy(Path.Combine(Bin, "masters", F), Path.Combine(Dir, F))
        Next
        App_Path = Dir
        Return Dir
    End Function

    ''' <summary>A program folder as the start leaves it, with an empty lease file.</summary>
    Public Function ReadyApp() As String
        Dim Dir As String = NewApp("RRHAINSYS.M03", "PROJECTINFO.M03", "RRHAINTNTINFO.M03", "PROJECTINFO.MDB")
        File.Copy(Path.Combine(Dir, "RRHAINSYS.M03"), Path.Combine(Dir, "RRHAINSYS.MDB"))
        File.Copy(Path.Combine(Dir, "RRHAINTNTINFO.M03"), Path.Combine(Dir, "RRHAINTNTINFO.MDB"))
        For Each F As String In {"LEASE.RPT", "FHA.RPT", "HM2GO.EXE"}
            File.Copy(Path.Combine(Bin, F), Path.Combine(Dir, F))
        Next
        Return Dir
    End Function

    ''' <summary>
    ''' The main lease window, open. Its Load handler starts the program beside BRAVERIX.exe, so
    ''' that folder gets its databases first; the test then works in a ReadyApp folder.
    ''' </summary>
    Public Function Lease() As BRAVERIX_Lease
        Dim F As BRAVERIX_Lease = Global.BRAVERIX.My.MyProject.Forms.BRAVERIX_Lease
        If Not F.Visible Then
            For Each M As String In {"RRHAINSYS.M03", "PROJECTINFO.MDB", "RRHAINTNTINFO.M03"}
                If Not File.Exists(Path.Combine(Bin, M.Replace(".M03", ".MDB"))) Then File.Copy(Path.Combine(Bin, "masters", M), Path.Combine(Bin, M.Replace(".M03", ".MDB")))
            Next
            F.Show()
        End If
        F.Cmd_Clear.Focus()
        ReadyApp()
        Clr_Proj_Var()
        Clr_Tnt_Var()
        Fill__Main_Screen()
        Return F
    End Function

    Public Sub Exec(ByVal Db As String, ByVal Sql As String)
        Using Con As New SqliteConnection("Data Source=" & Path.Combine(App_Path, Db))
            Con.Open()
            Using Cmd As New SqliteCommand(Sql, Con)
                Cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Function Query(ByVal Db As String, ByVal Sql As String) As DataTable
        Dim Table As New DataTable
        Using Con As New SqliteConnection("Data Source=" & Path.Combine(App_Path, Db))
            Call New SqliteDataAdapter(Sql, Con).Fill(Table)
        End Using
        Return Table
    End Function

End Module
