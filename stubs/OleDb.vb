' Stand-in for System.Data.OleDb: Mono has no OleDb provider and there is no Access (Jet) engine
' here. It holds only the members the program calls and hands the work on to SQLite through
' Mono.Data.Sqlite. The program's data files (config.smc, blank.smc and the saved programs) are
' SQLite databases. Declared in this namespace, these classes take precedence over System.Data's.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As New SqliteConnection
        Private Text As String = ""

        ''' <summary>
        ''' Takes "PROVIDER=...;Data Source = path" and opens the file that path names. A path
        ''' written with backslashes is read with forward slashes.
        ''' </summary>
        Public Property ConnectionString() As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Dim Builder As New Common.DbConnectionStringBuilder()
                Builder.ConnectionString = value
                Text = value
                Sqlite.ConnectionString = "Data Source=" & CStr(Builder("Data Source")).Replace("\", "/") & ";FailIfMissing=True"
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
        Friend ReadOnly Adapter As SqliteDataAdapter

        Public Sub New(ByVal SelectCommandText As String, ByVal Connection As OleDbConnection)
            Adapter = New SqliteDataAdapter(SelectCommandText, Connection.Sqlite)
        End Sub

        Public Function Fill(ByVal DataSet As DataSet, ByVal SrcTable As String) As Integer
            Return Adapter.Fill(DataSet, SrcTable)
        End Function

        Public Function Update(ByVal DataSet As DataSet, ByVal SrcTable As String) As Integer
            Return Adapter.Update(DataSet, SrcTable)
        End Function
    End Class

    ''' <summary>
    ''' As with OleDb, creating it attaches it to the adapter, which then forms its own UPDATE,
    ''' INSERT and DELETE statements from the SELECT and the table's primary key.
    ''' </summary>
    Public Class OleDbCommandBuilder
        Private ReadOnly Builder As SqliteCommandBuilder

        Public Sub New(ByVal Adapter As OleDbDataAdapter)
            Builder = New SqliteCommandBuilder(Adapter.Adapter)
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly Command As SqliteCommand

        Public Sub New(ByVal CommandText As String, ByVal Connection As OleDbConnection)
            Command = New SqliteCommand(CommandText, Connection.Sqlite)
            Parameters = New OleDbParameterCollection(Command)
        End Sub

        Public ReadOnly Property Parameters() As OleDbParameterCollection

        Public Function ExecuteNonQuery() As Integer
            Return Command.ExecuteNonQuery()
        End Function
    End Class

    ''' <summary>
    ''' OleDb matches parameters to the "?" marks by position and ignores their names, so each
    ''' value is passed on unnamed, in the order it was added.
    ''' </summary>
    Public Class OleDbParameterCollection
        Private ReadOnly Command As SqliteCommand

        Friend Sub New(ByVal Owner As SqliteCommand)
            Command = Owner
        End Sub

        Public Sub AddWithValue(ByVal ParameterName As String, ByVal Value As Object)
            Command.Parameters.Add(New SqliteParameter() With {.Value = Value})
        End Sub
    End Class

End Namespace
