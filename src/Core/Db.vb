Imports System.Configuration
Imports Npgsql

Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>The lab database (PostgreSQL), reached with the connection string "LabDb" of web.config.</summary>
    Friend Module Db
        Function Connect() As NpgsqlConnection
            Dim con As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("LabDb").ConnectionString)
            con.Open()
            Return con
        End Function

        ''' <summary>Runs a query whose values stand as @p0, @p1, ... in the given order.</summary>
        Function Fill(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
            Dim tb As New DataTable
            Using con As NpgsqlConnection = Connect(), cmd As NpgsqlCommand = Command(con, Nothing, sql, values), adapter As New NpgsqlDataAdapter(cmd)
                adapter.Fill(tb)
            End Using
            Return tb
        End Function

        Function Command(ByVal con As NpgsqlConnection, ByVal tran As NpgsqlTransaction, ByVal sql As String, ByVal ParamArray values() As Object) As NpgsqlCommand
            Dim cmd As New NpgsqlCommand(sql, con, tran)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("p" & i, If(values(i), DBNull.Value))
            Next
            Return cmd
        End Function
    End Module
End Namespace
