' Stand-in for the Jet OLE DB provider, which Mono does not have. It keeps the
' System.Data.OleDb names that the program calls and hands the work to SQLite through
' Mono.Data.Sqlite, so config1.smc, blank.smc, temp.mdb and saved programs are SQLite files.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Inner As New SqliteConnection

        ''' <summary>
        ''' Takes the Jet form "PROVIDER=...;Data Source = path" and keeps only the data source.
        ''' </summary>
        Public Property ConnectionString As String
            Get
                Return Inner.ConnectionString
            End Get
            Set(ByVal value As String)
                Dim builder As New Common.DbConnectionStringBuilder()
                builder.ConnectionString = value
                Inner.ConnectionString = "Data Source=" & CStr(builder("Data Source")).Trim().Replace("\", "/")
            End Set
        End Property

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Friend ReadOnly Inner As SqliteDataAdapter

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Inner = New SqliteDataAdapter(selectCommandText, selectConnection.Inner)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Inner.Fill(dataSet, srcTable)
        End Function

        Public Function Update(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Inner.Update(dataSet, srcTable)
        End Function
    End Class

    Public Class OleDbCommandBuilder
        Private ReadOnly Inner As SqliteCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            Inner = New SqliteCommandBuilder(adapter.Inner)
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly Inner As SqliteCommand

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Inner = New SqliteCommand(cmdText, connection.Inner)
        End Sub

        Public ReadOnly Property Parameters As SqliteParameterCollection
            Get
                Return Inner.Parameters
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return Inner.ExecuteNonQuery()
        End Function
    End Class
End Namespace
