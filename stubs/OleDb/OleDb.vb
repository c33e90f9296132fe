' Stand-in for the Jet 4.0 OLE DB provider, a Windows component that Mono lacks: only the members that
' BellaVex's forms use, handing the work to SQLite through Mono.Data.Sqlite. The database named by
' the connection string's Data Source must exist, as with Jet, and ? values bind by position.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Connection As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim builder As New DbConnectionStringBuilder()
            builder.ConnectionString = connectionString
            builder.Remove("Provider")
            builder("FailIfMissing") = True
            Connection = New SqliteConnection(builder.ConnectionString)
        End Sub

        Public Sub Open()
            Connection.Open()
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly command As SqliteCommand

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            command = New SqliteCommand(sql, connection.Connection)
        End Sub

        Public ReadOnly Property Parameters() As OleDbParameterCollection
            Get
                Return New OleDbParameterCollection(command.Parameters)
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return command.ExecuteNonQuery()
        End Function
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly parameters As SqliteParameterCollection

        Friend Sub New(ByVal parameters As SqliteParameterCollection)
            Me.parameters = parameters
        End Sub

        ' As with OLE DB, values bind to the ? markers by position and the name is ignored.
        Public Sub AddWithValue(ByVal name As String, ByVal value As Object)
            parameters.Add(New SqliteParameter() With {.Value = value})
        End Sub
    End Class

End Namespace
