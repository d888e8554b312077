Imports System.Data.OleDb

' The database connection of the page: one connection, opened on the main or the payroll
' connection string from web.config.
Public Class ClassDbConnection

    Private ReadOnly DbConn As New OleDbConnection

    Public Function DbObject() As OleDbConnection
        Return DbConn
    End Function

    Public Sub DbConnection()
        OpenOn("DbConnection")
    End Sub

    Public Sub GetConnectionStringPayroll()
        OpenOn("PayrollConnection")
    End Sub

    Public Sub DbConnectionclose()
        DbConn.Close()
    End Sub

    Private Sub OpenOn(ByVal Name As String)
        DbConn.ConnectionString = ConfigurationManager.ConnectionStrings(Name).ConnectionString
        DbConn.Open()
    End Sub

End Class
