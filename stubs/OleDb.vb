' Stand-in for the OLE DB provider: Mono leaves System.Data.OleDb unimplemented and no OLE DB
' provider can be had on these machines. It keeps the names and the members that the program
' calls, and hands the work on to SQLite through Mono.Data.Sqlite, opening the connection
' string's Data Source as a SQLite file. As with OLE DB, ? markers bind by position and the
' parameter names are ignored.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Connection As SqliteConnection

        Public Sub New(connectionString As String)
            Dim partes As New Common.DbConnectionStringBuilder With {.ConnectionString = connectionString}
            Connection = New SqliteConnection("Data Source=" & partes("Data Source").ToString)
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Connection.State
            End Get
        End Property

        Public Sub Open()
            Connection.Open()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly parametros As SqliteParameterCollection

        Friend Sub New(parametros As SqliteParameterCollection)
            Me.parametros = parametros
        End Sub

        ' The name is dropped: the parameter fills the next ? marker, as with OLE DB.
        Public Sub AddWithValue(parameterName As String, value As Object)
            parametros.Add(New SqliteParameter With {.Value = value})
        End Sub
    End Class

    Public Class OleDbCommand
        Friend ReadOnly Command As SqliteCommand

        Public Sub New(cmdText As String, connection As OleDbConnection)
            Command = New SqliteCommand(cmdText, connection.Connection)
            Parameters = New OleDbParameterCollection(Command.Parameters)
        End Sub

        Public ReadOnly Property Parameters As OleDbParameterCollection

        Public Function ExecuteNonQuery() As Integer
            Return Command.ExecuteNonQuery()
        End Function
    End Class

    Public Class OleDbDataAdapter
        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public ReadOnly Property SelectCommand As OleDbCommand

        Public Function Fill(dataTable As DataTable) As Integer
            Return New SqliteDataAdapter(SelectCommand.Command).Fill(dataTable)
        End Function
    End Class

End Namespace
