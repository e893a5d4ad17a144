Imports System.Configuration
Imports Npgsql

Namespace Cylaza.Sysatro.CAS.Core
    ''' <summary>Opens the store's database (connection string CAS) and runs SQL whose values are the parameters @p0, @p1, ...</summary>
    Public Class DataAccess
        ''' <summary>
        ''' Returns a connection that is already open. The caller owns it and must dispose of it, as
        ''' GetTable does with its Using block.
        ''' </summary>
        Public Shared Function Connect() As NpgsqlConnection
            Dim conn As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("CAS").ConnectionString)
            conn.Open()
            Return conn
        End Function

        Public Shared Function Command(ByVal conn As NpgsqlConnection, ByVal sql As String, ByVal ParamArray values() As Object) As NpgsqlCommand
            Dim cmd As New NpgsqlCommand(sql, conn)
            For i As Integer = 0 To values.Length - 1
                ' Each value binds to "p" plus its index, so values ("a", Nothing) give @p0 = 'a'
                ' and @p1 = DBNull (SQL NULL).
                cmd.Parameters.AddWithValue("p" & i, If(values(i), DBNull.Value))
            Next
            Return cmd
        End Function

        Public Shared Function GetTable(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
            Dim dt As New DataTable()
            ' Fill reads every row into the table before Using disposes the adapter and the
            ' connection, so the returned table needs no open connection.
            Using conn As NpgsqlConnection = Connect(), adapter As New NpgsqlDataAdapter(Command(conn, sql, values))
                adapter.Fill(dt)
            End Using
            Return dt
        End Function
    End Class
End Namespace
