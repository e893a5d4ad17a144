Imports Cylaza.Sysatro.CAS.Core
Imports Cylaza.Sysatro.CAS.Domain

''' <summary>
''' Calls the domain classes directly against the test database. Expected values rest on the rows
''' TestDatabase.Reset loads.
''' </summary>
Public Class DomainTests
    Private ReadOnly indents As New IndentAuthorizeBLL()

    Public Sub New()
        TestDatabase.Reset()
    End Sub

    Private Function IndentNumbers(ByVal rows As DataTable) As String
        ' Each row becomes IN_NO=QU_NO. Convert.ToString gives an empty string for DBNull, so a
        ' pending indent reads like "IN001=".
        Return String.Join(",", rows.Rows.Cast(Of DataRow)().Select(Function(r) r("IN_NO") & "=" & Convert.ToString(r("QU_NO"))))
    End Function

    <Fact>
    Public Sub IndentListHoldsTheStoresIndentsInTheDateRangeWithTheirQuotation()
        ' From yesterday to today, with the medicine type empty, the list keeps every type; only
        ' IN005 is linked.
        Dim rows = indents.PORequestMastData("ST1", Date.Today.AddDays(-1), Date.Today, 0, "")
        Assert.Equal("IN001=,IN002=,IN005=QU000001", IndentNumbers(rows))
        Assert.Equal(1, rows.Select("QU_NO is not null").Length)
        Dim first = rows.Rows(0)
        Assert.Equal(Date.Today.AddDays(-1), CDate(first("IND_DATE")))
        Assert.Equal({"Ward 1", "D1", "Asha", "Tablets", "U1", "N", "N"},
                     {first("OUC_DESC"), first("OU_CODE"), first("Username"), first("meditype"), first("US_CODE"), first("INC_MARK"), first("INC_REREQUEST")})
    End Sub

    <Fact>
    Public Sub IndentListKeepsOnlyTheMedicineTypeAsked()
        ' Over ten days, asking for type M2 leaves only IN002.
        Assert.Equal("IN002=", IndentNumbers(indents.PORequestMastData("ST1", Date.Today.AddDays(-10), Date.Today, 0, "M2")))
    End Sub

    <Fact>
    Public Sub ItemLinesCarryTheColumnsThePageBinds()
        ' The query uses only the first argument. It is compared with inc_slno cast to text, so
        ' "1" selects indent 1.
        Dim items = indents.GetIndentPreparationDetailsForAuth("1", "", "PO")
        For Each column In {"Itemcode", "Item", "ITN_SLNO", "ITN_STRIP", "countnos", "INC_MARK", "tx_code", "Txn_Mrpper", "Txn_Purper",
                "TXC_FREEQTYTAX", "INN_QOH", "ITN_REMAXLVL", "ITN_REMEDLVL", "ITN_REMINLVL", "ITN_REORDERQTY", "INN_PHQOH", "INN_STQOH",
                "QU_NO", "date", "CMC_DESC", "MFC_DESC", "store_stk", "Loc_stock", "Quantity", "Free_qty", "Itn_Prate", "ActAmt",
                "INN_DISPER", "saleqty", "Supplier", "supcode", "IN_NO", "INC_SLNO"}
            Assert.True(items.Columns.Contains(column), column)
        Next
        Assert.Equal(2, items.Rows.Count)
        Dim syrup = items.Rows(1)
        Assert.Equal({"I2", "Cough Syrup", "T2", "N", "IN001"}, {syrup("Itemcode"), syrup("Item"), syrup("tx_code"), syrup("TXC_FREEQTYTAX"), syrup("IN_NO")})
        Assert.Equal(Date.Today.AddDays(-1), CDate(syrup("date")))
        ' ActAmt is worked out in SQL as quantity × rate × (100 − discount %) / 100.
        Assert.Equal(720D, CDec(syrup("ActAmt")))
        ' countnos counts all of the indent's items, so every row of indent 1 carries 2.
        Assert.Equal(2L, CLng(syrup("countnos")))
        Assert.True(IsDBNull(syrup("Supplier")) AndAlso IsDBNull(syrup("QU_NO")))
        ' Indent 5 is linked, so its supplier and quotation come from its newest link.
        Dim processed = indents.GetIndentPreparationDetailsForAuth("5", "", "PO").Rows(0)
        Assert.Equal({"Bright Meds", "S2", "QU000001"}, {processed("Supplier"), processed("supcode"), processed("QU_NO")})
        ' An empty string equals no inc_slno as text, so the result is an empty table rather than
        ' an error.
        Assert.Equal(0, indents.GetIndentPreparationDetailsForAuth("", "", "PO").Rows.Count)
    End Sub

    <Fact>
    Public Sub LastQuotationGivesTheItemsSupplier()
        Dim row = indents.GetLastQtnforAutognrt("I1").Rows(0)
        Assert.Equal({"S2", "Bright Meds", "I1"}, {row("su_code"), row("suc_name"), row("it_code")})
        ' An item that was never quoted gives no row, so callers must check Rows.Count before
        ' reading Rows(0).
        Assert.Equal(0, indents.GetLastQtnforAutognrt("I2").Rows.Count)
    End Sub

    Private Function Quotation(ByVal ParamArray items() As String) As StoreQuotationDTO
        ' QuoSlNo starts empty; SaveQuotation overwrites it from the RETURNING row.
        Return New StoreQuotationDTO With {.Quodate = Date.Now, .QuoExpiryDate = Date.Now.AddDays(30), .QuoType = "T", .SuCode = "",
            .UserCode = "U1", .MhCode = "H1", .StCode = "ST1", .TotalAmount = 10, .QuoSlNo = "",
            .DtoDetl = items.Select(Function(code) New StoreQuotationDetlDTO With {.StrItemCode = code, .NumQuantity = 4, .NumRate = 2.5,
                .NumNetAmount = 10, .NumTaxAmount = 0.5, .CharTaxOnMRP = "P", .StrTaxCode = "T1"}).ToList()}
    End Function

    <Fact>
    Public Sub SavedQuotationsAreNumberedInTurnWithTheirLines()
        Dim saved = New PharmacyStoreBLL().SaveQuotation(Quotation("I1", "I2"))
        ' The seed data already holds quotation 1, so the next two saves get 2/QU000002 and
        ' QU000003.
        Assert.Equal({"2", "QU000002"}, {saved.QuoSlNo, saved.QuNo})
        Assert.Equal("QU000003", New PharmacyStoreBLL().SaveQuotation(Quotation("I1")).QuNo)
        Assert.Equal(2L, TestDatabase.Scalar("SELECT count(*) FROM quotation_item WHERE quo_slno = 2"))
        ' Two lines at a tax of 0.5 each add up to 1.
        Assert.Equal(1D, CDec(TestDatabase.Scalar("SELECT sum(tax_amount) FROM quotation_item WHERE quo_slno = 2")))
    End Sub

    Private Function Link(ByVal itemLine As Integer, ByVal item As String, ByVal supplier As String) As StoreQuotationLinking
        ' Every link points at indent 1 and quotation QU000001; only the item line, item and
        ' supplier vary.
        Return New StoreQuotationLinking With {.INC_SLNO = 1, .IN_NO = "IN001", .ITN_SLNO = itemLine, .IT_CODE = item, .QU_NO = "QU000001",
            .SU_CODE = supplier, .ORC_MHCODE = "H1", .StCode = "ST1", .OR_DATE = Date.Today, .IndDate = Date.Today.AddDays(-1)}
    End Function

    <Fact>
    Public Sub SavedLinksMakeTheIndentProcessed()
        Assert.True(indents.SaveQuotationLinkingHospitalData(New List(Of StoreQuotationLinking) From {Link(1, "I1", "S1"), Link(2, "I2", "S1")}))
        ' IN001 now shows QU000001, taken by max(qu_no) over its links.
        Assert.Equal("IN001=QU000001,IN002=,IN005=QU000001", IndentNumbers(indents.PORequestMastData("ST1", Date.Today.AddDays(-1), Date.Today, 0, "")))
        ' The new links are the newest for I1, so its last supplier changes from Bright Meds to
        ' Apex Pharma.
        Assert.Equal("Apex Pharma", indents.GetLastQtnforAutognrt("I1").Rows(0)("suc_name"))
    End Sub

    <Fact>
    Public Sub LinksAreSavedAllOrNone()
        ' The database rejects the second link's supplier code, and the exception reaches the
        ' caller.
        Assert.ThrowsAny(Of Exception)(Function() indents.SaveQuotationLinkingHospitalData(New List(Of StoreQuotationLinking) From {Link(1, "I1", "S1"), Link(2, "I2", "NO SUCH")}))
        ' Only the seed link is left, so the first link inserted in the failed call was rolled
        ' back too.
        Assert.Equal(1L, TestDatabase.Scalar("SELECT count(*) FROM quotation_link"))
    End Sub

    <Fact>
    Public Sub MedicineTypesAndSuppliersAreListed()
        Assert.Equal({"Syrups", "Tablets"}, New IndentPreparationBLL().GetMedicineType().Rows.Cast(Of DataRow)().Select(Function(r) r("MTC_DESC")).ToArray())
        ' An empty name becomes the pattern '%', which matches every supplier.
        Assert.Equal(2, New IndentPreparationBLL().GetSupplier("", "", "", "PO").Rows.Count)
    End Sub

    <Fact>
    Public Sub ConvertToDateSaysWhenTextIsNoDate()
        Dim value As Date
        ' 31 February is no date, so the call returns False.
        Assert.False(New GenFunction().ConvertToDate("31/02/2026", value, "dd/MM/yyyy"))
        Assert.True(New GenFunction().ConvertToDate("15/12/2026", value, "dd/MM/yyyy"))
        Assert.Equal(New Date(2026, 12, 15), value)
    End Sub
End Class
