' Stand-in for the Jet OLE DB provider (System.Data.OleDb), which Mono does not implement and no
' package registry serves. It keeps the members BRAVERIX calls and hands the work on to SQLite
' through Mono.Data.Sqlite: a Jet connection string opens its Data Source file (the .MDB and .M03
' files are SQLite databases here) and the program's SQL runs as written.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly Inner As SqliteConnection

        ' Jet opens only a database that is there, so a missing file fails here as well.
        Public Sub New(ByVal connectionString As String)
            Dim Cs As New DbConnectionStringBuilder()
            Cs.ConnectionString = connectionString
            Inner = New SqliteConnection("Data Source=" & CStr(Cs("Data Source")) & ";FailIfMissing=True")
        End Sub

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub

    End Class

    Public Class OleDbCommand

        Friend ReadOnly Inner As SqliteCommand

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Inner = New SqliteCommand(cmdText, connection.Inner)
        End Sub

        Public ReadOnly Property Parameters As SqliteParameterCollection
            Get
                Return Inner.Parameters
            End Get
        End Property

        Public Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Return New OleDbDataReader(Inner.ExecuteReader(behavior))
        End Function

    End Class

    Public Class OleDbDataReader

        Private ReadOnly Inner As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            Inner = reader
        End Sub

        Public Function Read() As Boolean
            Return Inner.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Inner(name)
            End Get
        End Property

    End Class

    Public Class OleDbDataAdapter

        Friend ReadOnly Inner As New SqliteDataAdapter()
        Private Command As OleDbCommand

        Public Property SelectCommand As OleDbCommand
            Get
                Return Command
            End Get
            Set(ByVal value As OleDbCommand)
                Command = value
                Inner.SelectCommand = value.Inner
            End Set
        End Property

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Inner.Fill(dataSet, srcTable)
        End Function

        Public Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType, ByVal srcTable As String) As DataTable()
            Return Inner.FillSchema(dataSet, schemaType, srcTable)
        End Function

        Public Function Update(ByVal dataTable As DataTable) As Integer
            Return Inner.Update(dataTable)
        End Function

    End Class

    Public Class OleDbCommandBuilder

        Private ReadOnly Inner As SqliteCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            Inner = New SqliteCommandBuilder(adapter.Inner)
        End Sub

    End Class

End Namespace
