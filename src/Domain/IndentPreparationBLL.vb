Imports Cylaza.Sysatro.CAS.Core

Namespace Cylaza.Sysatro.CAS.Domain
    ''' <summary>The lists an indent is prepared from: medicine types and suppliers.</summary>
    Public Class IndentPreparationBLL
        Public Function GetMedicineType() As DataTable
            Return DataAccess.GetTable("SELECT mt_code, mtc_desc FROM medicine_type ORDER BY mtc_desc")
        End Function

        ''' <summary>The suppliers whose name starts with supplierName (every supplier when it is empty).</summary>
        Public Function GetSupplier(ByVal supplierName As String, ByVal supplierCode As String, ByVal itemCode As String, ByVal type As String) As DataTable
            Return DataAccess.GetTable("SELECT su_code, suc_name FROM supplier WHERE suc_name ILIKE @p0 || '%' ORDER BY suc_name", supplierName)
        End Function
    End Class
End Namespace
