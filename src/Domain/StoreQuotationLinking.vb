Namespace Cylaza.Sysatro.CAS.Domain
    ''' <summary>Links one indent item to the quotation saved for it, with the supplier chosen for the item.</summary>
    Public Class StoreQuotationLinking
        ''' <summary>
        ''' SaveQuotationLinkingHospitalData writes each property into a quotation_link column in
        ''' declaration order. PORequestMastData looks links up by INC_SLNO, and
        ''' GetIndentPreparationDetailsForAuth looks them up by ITN_SLNO.
        ''' </summary>
        Public Property INC_SLNO As Integer
        Public Property IN_NO As String
        Public Property ITN_SLNO As Integer
        Public Property IT_CODE As String
        Public Property QU_NO As String
        Public Property SU_CODE As String
        ''' <summary>
        ''' Stored in the ho_code column.
        ''' </summary>
        Public Property ORC_MHCODE As String
        Public Property StCode As String
        ''' <summary>
        ''' Both dates are sent with a ::date cast, so any time of day is dropped.
        ''' </summary>
        Public Property OR_DATE As Date
        Public Property IndDate As Date
        Public Property INN_RATE As Double
        Public Property PDN_RATE As Double
        Public Property OrderQty As Double
        Public Property InnQty As Double
        Public Property ORN_MANUAL As Double
        Public Property ORNfree As Double
        Public Property DisPer As Double
        Public Property ITN_QOH As Double
        Public Property ORN_QOH As Double
        Public Property PHA_STOCK As Double
        Public Property ITN_REMAXLVL As Double
        Public Property ITN_REMEDLVL As Double
        Public Property ITN_REMINLVL As Double
        Public Property ITN_REORDERQTY As Double
    End Class
End Namespace
