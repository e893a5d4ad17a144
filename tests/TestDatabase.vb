Imports System.IO
Imports Cylaza.Sysatro.CAS.Core

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Puts the test database back to seed.sql.</summary>
Public Module TestDatabase
    ''' <summary>
    ''' Restores the shared test database from seed.sql in the test output folder; parallelization
    ''' is off so tests using it don't overlap.
    ''' </summary>
    Public Sub Reset()
        Using conn = DataAccess.Connect()
            DataAccess.Command(conn, File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "seed.sql"))).ExecuteNonQuery()
        End Using
    End Sub

    Public Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Using conn = DataAccess.Connect()
            ' Returns the first column of the first row, on a fresh connection.
            Return DataAccess.Command(conn, sql, values).ExecuteScalar()
        End Using
    End Function
End Module
