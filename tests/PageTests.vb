Imports System.Globalization

''' <summary>The PO Request page as ASP.NET runs it on the started site, driven over HTTP as a user's browser would.</summary>
Public Class PageTests
    ''' <summary>
    ''' One Browser for each test keeps one session cookie, so a sign-in holds for the rest of the
    ''' test.
    ''' </summary>
    Private ReadOnly browser As New Browser()

    Public Sub New()
        TestDatabase.Reset()
    End Sub

    Private Shared Function Day(ByVal offset As Integer) As String
        ' Uses the invariant culture, so the day is written dd/MM/yyyy the way the page's date
        ' fields hold it.
        Return Date.Today.AddDays(offset).ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
    End Function

    Private Function ListedIndents() As String
        ' Reads the indent numbers from the rows' innohidden hidden fields and sorts them, so the
        ' assertions do not depend on row order.
        Return String.Join(",", Text.RegularExpressions.Regex.Matches(browser.Html, "\$innohidden"" [^>]*value=""([^""]*)""").Cast(Of Text.RegularExpressions.Match)().Select(Function(m) m.Groups(1).Value).OrderBy(Function(n) n))
    End Function

    Private Function Show(ByVal listType As String, ByVal fromDate As String, ByVal medicineType As String) As String
        ' Posting the name Button1 makes ASP.NET raise that button's click, which is the page's
        ' Show.
        browser.PostBack(New Dictionary(Of String, String) From {{"cmbListType", listType}, {"txtFrom", fromDate}, {"txtTo", Day(0)}, {"ddlmedtype", medicineType}, {"Button1", ""}})
        Return ListedIndents()
    End Function

    Private Sub Display(ByVal indent As String)
        ' __EVENTTARGET set to btndisp raises that control's postback. hdnindno carries the
        ' indent's INC_SLNO.
        browser.PostBack(New Dictionary(Of String, String) From {{"hdnindno", indent}, {"__EVENTTARGET", "btndisp"}})
    End Sub

    <Fact>
    Public Sub OpeningThePageAsksForSignInThenListsThePendingIndents()
        browser.Get(Browser.PageUrl)
        Assert.EndsWith("/SignIn.aspx", browser.Address.AbsolutePath)
        browser.SignIn("U1", "H1", "ST1")
        Assert.EndsWith("/PharmacyStore/PORequest.aspx", browser.Address.AbsolutePath)
        Dim form = browser.Fields()
        ' The range defaults to yesterday through today. The two decimal counts come from hospital
        ' H1's settings.
        Assert.Equal({Day(-1), Day(0), "2", "3"}, {form("txtFrom"), form("txtTo"), form("hidTotalDecimal"), form("hidrateDecimal")})
        Assert.Contains("<option value=""M2"">Syrups</option>", browser.Html)
        Assert.Contains("<option value=""S2"">Bright Meds</option>", browser.Html)
        Assert.Equal("IN001,IN002", ListedIndents())
    End Sub

    <Fact>
    Public Sub ShowListsOnlyTheIndentsOfTheListTypeDatesAndMedicineType()
        browser.SignIn("U1", "H1", "ST1")
        ' PR lists processed indents and PE pending ones, both over ten days and for type M1.
        Assert.Equal("IN005", Show("PR", Day(-10), "M1"))
        Assert.Equal("IN001,IN003", Show("PE", Day(-10), "M1"))
        Assert.Equal("", Show("PR", Day(-10), "M2"))
    End Sub

    ''' <summary>Whether the first item row's image is hidden by its style.</summary>
    Private Function ImageHidden(ByVal id As String) As Boolean
        ' Finds the first tag whose id holds _id_, cuts it at its first '>', removes spaces, and
        ' checks for display:none.
        Return browser.Html.Substring(browser.Html.IndexOf("_" & id & "_")).Split(">"c)(0).Replace(" ", "").Contains("display:none")
    End Function

    <Fact>
    Public Sub DisplayListsTheIndentsItemsAndHidesTheChoiceOfQuotedOnes()
        browser.SignIn("U1", "H1", "ST1")
        Display("1")
        Assert.Equal(2, browser.Names("txtSupplierbind").Count)
        Dim form = browser.Fields()
        ' The first row's name prefix, found by stripping the control id from its field name.
        Dim firstRow = browser.Names("TxtItembind")(0).Replace("TxtItembind", "")
        ' 100 × 2.500 gives the amount 250.000, shown with three decimals.
        Assert.Equal({"Paracetamol 500", "I1", "100", "10", "2.500", "250.000", "T1", "5", "Y", Day(-1)},
            {form(firstRow & "TxtItembind"), form(firstRow & "TxtItembindhidden"), form(firstRow & "TxtQtybind"), form(firstRow & "TxtFQtybind"),
             form(firstRow & "txtRatebind"), form(firstRow & "txtAmt"), form(firstRow & "hidSelectedSupplierTax"),
             form(firstRow & "hidSelectedSupplierPURTaxPer"), form(firstRow & "hidSelectedSupplierFreeTax"), form(firstRow & "hidIndentDate")})
        Assert.Equal({False, False}, {ImageHidden("imgmanual"), ImageHidden("imgSetForAll")})
        Display("5")
        Assert.Equal("Bright Meds", browser.Fields()(browser.Names("txtSupplierbind")(0)))
        ' Indent 5 is already quoted, so its row shows the stored supplier and hides both choice
        ' images.
        Assert.Equal({True, True}, {ImageHidden("imgmanual"), ImageHidden("imgSetForAll")})
    End Sub

    <Fact>
    Public Sub LoadAjaxAnswersTheLastQuotationsSupplierOfEachItem()
        ' Calls the page method at PageUrl/LoadAjax. The answer wraps a JSON string in "d", and I2
        ' is absent because it has no quotation.
        Dim answer = browser.PostJson(New Uri(Browser.PageUrl.AbsoluteUri & "/LoadAjax"), "{""ItCode"":[""I1"",""I2""]}")
        Assert.Equal("{""d"":""[{\""sucode\"":\""S2\"",\""supplier\"":\""Bright Meds\"",\""ITCODE\"":\""I1\""}]""}", answer)
    End Sub

    Private Function Save(ByVal checkIndent As Boolean, ByVal suppliers As Integer) As String
        ' Posting Button2 raises the save.
        Dim changes As New Dictionary(Of String, String) From {{"Button2", ""}}
        ' Nothing drops the checkbox from the form, which the page reads as unchecked.
        changes(browser.Names("chkselect")(0)) = If(checkIndent, "on", Nothing)
        ' Only the first n supplier boxes get Apex Pharma/S1; any others stay blank.
        For Each name In browser.Names("txtSupplierbind").Take(suppliers)
            changes(name) = "Apex Pharma"
            changes(name & "hidden") = "S1"
        Next
        Return browser.PostBack(changes)
    End Function

    <Fact>
    Public Sub SavingStoresTheQuotationWithItsTaxAndLinksAndTheIndentIsProcessed()
        browser.SignIn("U1", "H1", "ST1")
        Display("1")
        Assert.Contains("ShowError('Info','Data saved Successfully');", Save(True, 2))
        Assert.Equal(2L, TestDatabase.Scalar("SELECT count(*) FROM quotation_item i JOIN quotation q ON q.quo_slno = i.quo_slno WHERE q.qu_no = 'QU000002'"))
        Assert.Equal(13.75D, CDec(TestDatabase.Scalar("SELECT sum(tax_amount) FROM quotation_item WHERE quo_slno = 2")))
        Assert.Equal(2L, TestDatabase.Scalar("SELECT count(*) FROM quotation_link WHERE qu_no = 'QU000002' AND su_code = 'S1' AND inc_slno = 1"))
        Assert.Equal("IN002", ListedIndents())
        ' Type "-1" lists every medicine type; the processed list now holds IN001 beside IN005.
        Assert.Equal("IN001,IN005", Show("PR", Day(-1), "-1"))
        ' With T1's free-quantity-tax flag set to N, saving indent 3 is checked against a tax of
        ' 6.25.
        TestDatabase.Scalar("UPDATE tax SET txc_freeqtytax = 'N' WHERE tx_code = 'T1'")
        Display("3")
        Assert.Contains("ShowError('Info','Data saved Successfully');", Save(True, 1))
        Assert.Equal(6.25D, CDec(TestDatabase.Scalar("SELECT tax_amount FROM quotation_item WHERE quo_slno = 3")))
    End Sub

    <Fact>
    Public Sub SavingWithoutAnIndentOrASupplierWarnsAndStoresNothing()
        browser.SignIn("U1", "H1", "ST1")
        Display("1")
        ' One of the two rows has no supplier, so the save is refused with a warning.
        Assert.Contains("ShowError('Warning','Supplier cannot be blank ');", Save(True, 1))
        ' With every supplier filled but no indent checked, the save is refused as well.
        Assert.Contains("ShowError('Warning','Please select any Indent ');", Save(False, 2))
        ' Both counts stay at the seed's single row, so neither refused save stored anything.
        Assert.Equal(1L, TestDatabase.Scalar("SELECT count(*) FROM quotation"))
        Assert.Equal(1L, TestDatabase.Scalar("SELECT count(*) FROM quotation_link"))
    End Sub
End Class
