' Stand-in for the OLE DB provider, which needs Windows (Mono's System.Data.OleDb throws
' PlatformNotSupportedException) and the original database server: the members that the page
' and ClassDbConnection call, handing the work on to Npgsql against PostgreSQL.
' Compiled into App as source, so that it takes the place of System.Data's classes of the same name.
Imports Npgsql

Namespace System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Npgsql As New NpgsqlConnection

        Public Property ConnectionString As String
            Get
                Return Npgsql.ConnectionString
            End Get
            Set(ByVal value As String)
                Npgsql.ConnectionString = value
            End Set
        End Property

        Public Sub Open()
            Npgsql.Open()
        End Sub

        Public Sub Close()
            Npgsql.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Function Fill(ByVal DataSet As DataSet, ByVal SrcTable As String) As Integer
            Using Cmd As New NpgsqlCommand(SelectCommand.CommandText, SelectCommand.Connection.Npgsql),
                  Adapter As New NpgsqlDataAdapter(Cmd)
                Return Adapter.Fill(DataSet, SrcTable)
            End Using
        End Function
    End Class

End Namespace
