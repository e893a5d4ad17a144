Namespace Cylaza.Sysatro.CAS.Domain
    ''' <summary>A store quotation with its lines, as the PO Request page builds it and PharmacyStoreBLL.SaveQuotation stores it.</summary>
    Public Class StoreQuotationDTO
        Public Property QuoSlNo As String
        Public Property QuNo As String
        Public Property Quodate As Date
        Public Property QuoExpiryDate As Date
        Public Property QuoType As String
        Public Property SuCode As String
        Public Property UserCode As String
        Public Property MhCode As String
        Public Property StCode As String
        Public Property TotalAmount As Double
        Public Property DtoDetl As List(Of StoreQuotationDetlDTO)
    End Class
End Namespace
