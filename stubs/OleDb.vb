' STAND-IN for the Jet database engine (OLE DB provider Microsoft.Jet.OLEDB.4.0), which cannot be
' had here. These four classes take the place of the framework's System.Data.OleDb classes of the
' same names, with only the members the program calls, and hand the work on to SQLite through
' Mono.Data.Sqlite. config1.smc, blank.smc and the program files are SQLite databases.

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Private mConnectionString As String
        Friend Sqlite As Mono.Data.Sqlite.SqliteConnection

        ''' <summary>
        ''' Takes the Data Source out of the Jet connection string. SQLite does not see MONO_IOMAP,
        ''' so the backslashes of the program's paths are turned into slashes here, and a missing
        ''' file is an error rather than a new, empty database. As with OLE DB, an open connection
        ''' keeps its string.
        ''' </summary>
        Public Property ConnectionString() As String
            Get
                Return mConnectionString
            End Get
            Set(ByVal value As String)
                Dim Source As String = ""
                If Sqlite IsNot Nothing AndAlso Sqlite.State = ConnectionState.Open Then Throw New InvalidOperationException("The connection string cannot be changed while the connection is open.")
                mConnectionString = value
                For Each Part As String In value.Split(";"c)
                    If Part.Split("="c)(0).Trim().ToLower() = "data source" Then
                        Source = Part.Substring(Part.IndexOf("=") + 1).Trim().Replace("\", "/")
                    End If
                Next
                Sqlite = New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Source & ";FailIfMissing=True")
            End Set
        End Property

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Friend Sqlite As Mono.Data.Sqlite.SqliteDataAdapter

        Public Sub New(ByVal SelectCommandText As String, ByVal Connection As OleDbConnection)
            Sqlite = New Mono.Data.Sqlite.SqliteDataAdapter(SelectCommandText, Connection.Sqlite)
        End Sub

        Public Function Fill(ByVal DataSet As DataSet, ByVal SrcTable As String) As Integer
            Return Sqlite.Fill(DataSet, SrcTable)
        End Function

        Public Function Update(ByVal DataSet As DataSet, ByVal SrcTable As String) As Integer
            Return Sqlite.Update(DataSet, SrcTable)
        End Function
    End Class

    Public Class OleDbCommandBuilder
        Private Builder As Mono.Data.Sqlite.SqliteCommandBuilder

        Public Sub New(ByVal Adapter As OleDbDataAdapter)
            Builder = New Mono.Data.Sqlite.SqliteCommandBuilder(Adapter.Sqlite)
        End Sub
    End Class

    Public Class OleDbCommand
        Private Command As Mono.Data.Sqlite.SqliteCommand
        Public ReadOnly Parameters As New OleDbParameterCollection

        Public Sub New(ByVal CommandText As String, ByVal Connection As OleDbConnection)
            Command = New Mono.Data.Sqlite.SqliteCommand(CommandText, Connection.Sqlite)
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Command.Parameters.Clear()
            For Each Value As Object In Parameters.Values
                ' OleDb's "?" parameters are positional: SQLite binds parameters without a name by
                ' their order.
                Command.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter With {.Value = Value})
            Next
            Return Command.ExecuteNonQuery()
        End Function
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        Public Sub AddWithValue(ByVal ParameterName As String, ByVal Value As Object)
            Values.Add(Value)
        End Sub
    End Class

End Namespace
