' Stand-in for the Crystal Reports engine (CrystalDecisions), a report renderer that cannot be had
' here. It keeps the members BRAVERIX calls: a report file is a plain placeholder naming, one a
' line, the tables it reads, and PrintToPrinter lays out no pages but writes one line to standard
' output naming the report, its tables with their database, the record selection and the copies.

Namespace Global.CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument

        Public ReadOnly Database As New Database
        Public RecordSelectionFormula As String = ""
        Private FileName As String = ""

        ' Fails, as the engine does, when the report file is not there.
        Public Sub Load(ByVal filename As String)
            Database.Tables.Clear()
            For Each Name As String In System.IO.File.ReadAllLines(filename)
                If Name.Trim <> "" Then Database.Tables.Add(New Table With {.Name = Name.Trim})
            Next
            Me.FileName = filename
            RecordSelectionFormula = ""
        End Sub

        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            Dim Names As New List(Of String)
            For Each Tbl As Table In Database.Tables
                Names.Add(Tbl.Name & " on " & Tbl.Applied.ConnectionInfo.DatabaseName)
            Next
            Console.WriteLine("Printed " & System.IO.Path.GetFileName(FileName) & ": " & String.Join(", ", Names) & "; " & RecordSelectionFormula & "; copies: " & nCopies)
        End Sub

    End Class

    Public Class Database
        Public ReadOnly Tables As New Tables
    End Class

    Public Class Tables
        Inherits List(Of Table)
    End Class

    Public Class Table

        Public Name As String
        Public ReadOnly LogOnInfo As New CrystalDecisions.Shared.TableLogOnInfo
        Friend Applied As New CrystalDecisions.Shared.TableLogOnInfo

        Public Sub ApplyLogOnInfo(ByVal logonInfo As CrystalDecisions.Shared.TableLogOnInfo)
            Applied = logonInfo
        End Sub

    End Class

End Namespace

Namespace Global.CrystalDecisions.Shared

    Public Class TableLogOnInfos
    End Class

    Public Class TableLogOnInfo
        Public ConnectionInfo As New ConnectionInfo
    End Class

    Public Class ConnectionInfo
        Public DatabaseName As String = ""
    End Class

End Namespace
