Namespace Cylaza.Sysatro.CAS.Domain
    ''' <summary>One item line of a store quotation.</summary>
    Public Class StoreQuotationDetlDTO
        ''' <summary>
        ''' Each property fills a quotation_item column in SaveQuotation's insert, in declaration
        ''' order from it_code to tax_amount. The line number is not kept here; it comes from the
        ''' line's place in DtoDetl.
        ''' </summary>
        Public Property StrItemCode As String
        Public Property StrTaxCode As String
        Public Property CharTaxOnMRP As String
        Public Property NumQuantity As Double
        Public Property NumFreeQuantity As Double
        Public Property NumRate As Double
        Public Property NumMrp As Double
        Public Property NumDiscAmount As Double
        Public Property NumDiscpercent As Double
        Public Property NumNetAmount As Double
        Public Property NumTaxAmount As Double
    End Class
End Namespace
