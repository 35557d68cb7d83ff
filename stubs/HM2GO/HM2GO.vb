' Stand-in for the HM2GO help viewer, which cannot be had here. It reads the help page that
' BRAVERIX asks for with /PRJ:<folder, spaces as %20>\help\index.html[?page], writes the page's path
' to standard output and shows the page's text in a plain window titled with the page.
Imports System.IO
Imports System.Windows.Forms

Module HM2GO

    Sub Main(ByVal args() As String)
        Dim Prj As String = ""
        For Each Arg As String In args
            If Arg.StartsWith("/PRJ:") Then Prj = Arg.Substring(5).Replace("%20", " ").Replace("\", Path.DirectorySeparatorChar)
        Next
        Dim Parts() As String = Prj.Split("?"c)
        Dim Page As String = If(Parts.Length > 1, Parts(1), "index.html")
        Dim File As String = Path.Combine(Path.GetDirectoryName(Parts(0)), Page)
        Dim Text As String
        If IO.File.Exists(File) Then
            Console.WriteLine(File)
            Text = System.Text.RegularExpressions.Regex.Replace(IO.File.ReadAllText(File), "<[^>]*>", "")
        Else
            Text = "The help page " & File & " is not there."
            Console.WriteLine(Text)
        End If
        Dim Viewer As New Form With {.Text = Page, .Width = 640, .Height = 480}
        Viewer.Controls.Add(New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical, .Dock = DockStyle.Fill, .Text = Text.Trim})
        Application.Run(Viewer)
    End Sub

End Module
