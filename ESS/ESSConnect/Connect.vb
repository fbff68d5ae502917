Imports System.Data.SqlClient
Imports Npgsql
Imports SqlServerStandIn

Namespace ESSConnect
    ''' <summary>
    ''' The program's way to its database. Each call opens a pooled connection, runs the
    ''' statement through the SQL Server stand-in and closes the connection again.
    ''' </summary>
    Public Class Connect
        ''' <summary>Set once by the start, from My.Settings.</summary>
        Public Shared Property ConnectionString As String = ""

        Private Shared Function Open() As NpgsqlConnection
            Dim conn As New NpgsqlConnection(ConnectionString)
            conn.Open()
            Return conn
        End Function

        Private Shared Function Fill(ByVal cmd As NpgsqlCommand) As DataTable
            Dim dt As New DataTable
            Using da As New NpgsqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
            Return dt
        End Function

        Public Shared Function SelectTable(ByVal sql As String, ByVal ParamArray params As SqlParameter()) As DataTable
            Using conn = Open(), cmd = SqlServerAdapter.CreateCommand(conn, sql, params)
                Return Fill(cmd)
            End Using
        End Function

        Public Shared Function Execute(ByVal sql As String) As Integer
            Using conn = Open(), cmd = SqlServerAdapter.CreateCommand(conn, sql)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Shared Function ExecuteScalar(ByVal sql As String) As Object
            Using conn = Open(), cmd = SqlServerAdapter.CreateCommand(conn, sql)
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Public Shared Function SelectTableSP(ByVal procName As String, ByVal param As SqlParameter) As DataTable
            Return SelectTableSP(procName, New SqlParameter() {param})
        End Function

        Public Shared Function SelectTableSP(ByVal procName As String, ByVal params As SqlParameter()) As DataTable
            Using conn = Open(), cmd = SqlServerAdapter.CreateProcedureCommand(conn, procName, params)
                Return Fill(cmd)
            End Using
        End Function

        ''' <summary>Runs a stored procedure and returns the first value it gives back, if any.</summary>
        Public Shared Function ExecuteSP(ByVal procName As String, ByVal params As SqlParameter()) As Object
            Using conn = Open(), cmd = SqlServerAdapter.CreateProcedureCommand(conn, procName, params)
                Return cmd.ExecuteScalar()
            End Using
        End Function
    End Class
End Namespace
