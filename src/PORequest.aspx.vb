Imports Cylaza.Sysatro.CAS.Domain
Imports Cylaza.Sysatro.CAS.Core
Imports System.Web.UI
Imports System.Data
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports System.Web
Partial Class PharmacyStore_PORequest
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Runs on every request. On the first request only, it fills the date range if the From box is
    ''' empty, loads the medicine types, the decimal settings, both grids and the supplier list. On
    ''' every request, postbacks included, it checks the session again and registers the paging
    ''' script. Any exception is written to the log and not rethrown, so the page still renders.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim objerr As GenFunction = New GenFunction
        objerr.CheckSession()
        Try
            If IsPostBack = False Then
                If txtFrom.Value.Trim = "" Then
                    ' The dd/MM/yyyy pattern with invariant culture matches the pattern rptbind
                    ' uses to parse these boxes, so the default range is yesterday through today
                    ' and survives the round trip unchanged.
                    txtFrom.Value = DateTime.Now.AddDays(-1).ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
                    txtTo.Value = DateTime.Now.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
                End If
                ' The medicine type list has to be loaded before rptbind, because rptbind reads
                ' ddlmedtype.SelectedIndex. Index 0 is the inserted --Select-- entry, which
                ' rptbind treats as no type filter.
                LoadMedicineType()
                GetDecimalInformationToHiddenFields()
                rptbind()
                rptbinditems()
                selectSupplier()
            End If
            objerr.CheckSession()
            ' The key "getscript" is also used in rptbind and rptbinditems. A client script block
            ' with the same type and key is emitted only once per request, so the repeated
            ' registrations do not duplicate the call.
            ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), "getscript", "setPageNation()", True)
        Catch ex As Exception
            Dim objGenFun As New GenFunction
            objGenFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Copies the hospital's total and rate precision from the first row of the inventory settings
    ''' into hidden fields that the browser can read. A blank setting falls back to 2. Returns True
    ''' on success. If anything throws, including a settings table with no rows, it logs and returns
    ''' False and leaves the fields as they were.
    ''' </summary>
    Private Function GetDecimalInformationToHiddenFields() As Boolean
        Try
            Dim dtHospSett As DataTable = New PharmacyStoreBLL().GetInventorySettingsForHospital()
            ' A value of "3" sets the field to 3. An empty or all-space value falls to the Else
            ' branch and sets 2. The same rule is applied to the rate decimals below.
            If dtHospSett.Rows(0)("HON_DECIMAL").ToString().Trim().Length > 0 Then
                hidTotalDecimal.Value = dtHospSett.Rows(0)("HON_DECIMAL")
            Else : hidTotalDecimal.Value = 2
            End If
            If dtHospSett.Rows(0)("HON_INVENTORYDECIMAL").ToString().Trim().Length > 0 Then
                hidrateDecimal.Value = dtHospSett.Rows(0)("HON_INVENTORYDECIMAL")
            Else : hidrateDecimal.Value = 2
            End If
            Return True
        Catch ex As Exception
            Dim objGenFun As New GenFunction
            objGenFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Rebuilds the indent grid. Master rows come from the session's store counter, the parsed
    ''' From/To dates and the optional medicine type, and are then split by cmbListType: PE keeps
    ''' the rows whose QU_NO is null, PR keeps the rows that have one. After binding, it clicks the
    ''' first row through script and focuses that row's authoritytxt box.
    ''' </summary>
    Sub rptbind()
        Dim strstcode As String
        Dim objErr As GenFunction = New GenFunction
        strstcode = Session("StoreCounter")
        Dim dtPreIndentdttlsnew As New DataTable
        Dim objIndentAuthorizeBLL As IndentAuthorizeBLL
        Dim dtIndentAuthorizeDetails As DataTable
        objIndentAuthorizeBLL = New IndentAuthorizeBLL()
        Dim medtype As String = ""
        Dim StsDate As Date
        objErr.ConvertToDate(txtFrom.Value, StsDate, "dd/MM/yyyy")
        Dim EndDate As Date
        objErr.ConvertToDate(txtTo.Value, EndDate, "dd/MM/yyyy")
        dtIndentAuthorizeDetails = New DataTable()
        ' The medicine type stays an empty string unless a real entry beyond --Select-- (value -1)
        ' is chosen, so -1 is never sent to the query.
        If ddlmedtype.SelectedIndex > 0 Then
            medtype = ddlmedtype.SelectedValue.Trim
        End If
        dtPreIndentdttlsnew = objIndentAuthorizeBLL.PORequestMastData(strstcode, StsDate, EndDate, 0, medtype)
        If dtPreIndentdttlsnew.Rows.Count > 0 Then
            Dim dr As DataRow()
            ' DataTable.Select filters the loaded rows in memory. For example, with three rows
            ' where one has QU_NO set, PE yields two rows and PR yields one.
            If cmbListType.Value = "PE" Then
                dr = dtPreIndentdttlsnew.Select("QU_NO is null")
            ElseIf cmbListType.Value = "PR" Then ' Processed Request
                dr = dtPreIndentdttlsnew.Select("QU_NO is not null")
            End If
            ' CopyToDataTable throws when given no rows, which is why it is guarded by the count.
            ' With no match, the grid binds to the empty table created above.
            If dr.Count > 0 Then
                dtIndentAuthorizeDetails = dr.CopyToDataTable()
            End If
        End If
        rptIndentAuthorize.DataSource = dtIndentAuthorizeDetails
        rptIndentAuthorize.DataBind()
        If rptIndentAuthorize.Items.Count > 0 Then
            If cmbListType.Value = "PE" Then
                ' These ids assume the repeater's generated client id pattern (repeater id,
                ' control id, item index). Renaming the repeater or the controls would stop the
                ' first-row auto click without any error.
                objErr.RunScript(Me, "$('#rptIndentAuthorize_chkselect_0').click();", True)
            ElseIf cmbListType.Value = "PR" Then
                objErr.RunScript(Me, "$('#rptIndentAuthorize_tdindnumb_0').click();", True)
            End If
        End If
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), "getscript", "setPageNation()", True)
        If rptIndentAuthorize.Items.Count > 0 Then
            ' The cast requires every indent row template to contain an HtmlInputText with the id
            ' authoritytxt. Otherwise FindControl returns Nothing and Focus fails.
            CType(rptIndentAuthorize.Items(0).FindControl("authoritytxt"), HtmlInputText).Focus()
        End If
    End Sub
    ''' <summary>
    ''' Re-runs the indent search using the current dates, medicine type and list type.
    ''' </summary>
    Protected Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        rptbind()
    End Sub
    ''' <summary>
    ''' Saves in two stages. PrepareQuotationAndSave first creates the quotation and, on success,
    ''' writes its serial and number into each item row's hidden fields. This handler then builds
    ''' one linking record for each item row whose hidQuotSlno is now filled and saves them all in
    ''' one call. On success it shows a message and rebinds both grids. If the linking save returns
    ''' False, nothing is shown and nothing is rebound.
    ''' </summary>
    Protected Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Dim objErr As GenFunction = New GenFunction

            Dim objIndentAuthorizeBLL As IndentAuthorizeBLL
            objIndentAuthorizeBLL = New IndentAuthorizeBLL()
            Dim quotationSaved As Boolean = PrepareQuotationAndSave()
            Dim listQuoLink As New List(Of StoreQuotationLinking)
            If quotationSaved = True Then
                For Each RptItem As RepeaterItem In RptAddItems.Items
                    ' hidQuotSlno is filled during this same request by PrepareQuotationAndSave.
                    ' Rows it did not fill, for example when the saved quotation came back without
                    ' numbers, are skipped here.
                    If CType(RptItem.FindControl("hidQuotSlno"), HtmlInputHidden).Value.Trim().Length > 0 Then
                        Dim QuoLink As New StoreQuotationLinking
                        With QuoLink
                            .INC_SLNO = CType(RptItem.FindControl("txtindnobind"), HtmlInputText).Value.Trim()
                            ' Formatting today with dd/MM/yyyy and parsing it back through the
                            ' same pattern gives OR_DATE today's date without the time of day.
                            objErr.ConvertToDate(Date.Now.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture), .OR_DATE, "dd/MM/yyyy")
                            .IN_NO = CType(RptItem.FindControl("hdninno"), HtmlInputHidden).Value.Trim()
                            ' Val reads the leading number and gives 0 for blank text, so "12.5"
                            ' gives 12.5 and "" gives 0. INN_RATE and PDN_RATE both take this same
                            ' rate box.
                            .INN_RATE = Val(CType(RptItem.FindControl("txtRatebind"), HtmlInputText).Value.Trim())
                            .IT_CODE = CType(RptItem.FindControl("TxtItembindhidden"), HtmlInputHidden).Value.Trim()
                            .ORC_MHCODE = Session("HoCode")
                            .PDN_RATE = Val(CType(RptItem.FindControl("txtRatebind"), HtmlInputText).Value.Trim())
                            .QU_NO = CType(RptItem.FindControl("txtQtationNo"), HtmlInputHidden).Value.Trim()
                            .SU_CODE = CType(RptItem.FindControl("txtSupplierbindhidden"), HtmlInputHidden).Value.Trim()
                            .StCode = Session("StoreCounter")
                            ' OrderQty is fixed at 0. The typed quantity feeds both InnQty and
                            ' ORN_MANUAL, and hdnstrqoh feeds both ITN_QOH and ORN_QOH.
                            .OrderQty = 0
                            .InnQty = Val(CType(RptItem.FindControl("TxtQtybind"), HtmlInputText).Value.Trim())
                            ' An unparseable indent date only queues a warning script. The record
                            ' is still added to the list and saved.
                            If Not objErr.ConvertToDate(CType(RptItem.FindControl("hidIndentDate"), HtmlInputHidden).Value.Trim(), .IndDate, "dd/MM/yyyy") Then
                                objErr.RunScript(Me, "ShowError('Warning','Invalid Indent Date ');", True)
                            End If
                            .ITN_SLNO = Val(CType(RptItem.FindControl("hidItnSlno"), HtmlInputHidden).Value.Trim())
                            .ORN_MANUAL = Val(CType(RptItem.FindControl("TxtQtybind"), HtmlInputText).Value.Trim())
                            .ITN_QOH = Val(CType(RptItem.FindControl("hdnstrqoh"), HtmlInputHidden).Value.Trim())
                            .ITN_REMAXLVL = Val(CType(RptItem.FindControl("hdnmaxval"), HtmlInputHidden).Value.Trim())
                            .ITN_REMEDLVL = Val(CType(RptItem.FindControl("hdnmedval"), HtmlInputHidden).Value.Trim())
                            .ITN_REMINLVL = Val(CType(RptItem.FindControl("hdnminvl"), HtmlInputHidden).Value.Trim())
                            .ITN_REORDERQTY = Val(CType(RptItem.FindControl("hdnreorderqty"), HtmlInputHidden).Value.Trim())
                            .PHA_STOCK = Val(CType(RptItem.FindControl("hdnphastock"), HtmlInputHidden).Value.Trim())
                            .ORN_QOH = Val(CType(RptItem.FindControl("hdnstrqoh"), HtmlInputHidden).Value.Trim())
                            .ORNfree = Val(CType(RptItem.FindControl("TxtFQtybind"), HtmlInputText).Value.Trim())
                            .DisPer = Val(CType(RptItem.FindControl("TxtDiscPer"), HtmlInputText).Value.Trim())
                        End With

                        listQuoLink.Add(QuoLink)
                    End If
                Next
                Dim saveSuccess As Boolean = False
                saveSuccess = objIndentAuthorizeBLL.SaveQuotationLinkingHospitalData(listQuoLink)
                If saveSuccess = True Then
                    objErr.RunScript(Me, "ShowError('Info','Data saved Successfully');", True)
                    If hdnctrlAuto.Value <> "" Then
                        objErr.RunScript(Me, "EnableDisable();", True)
                    End If
                    rptbind()
                    rptbinditems()
                End If
            End If
        Catch ex As Exception
            Dim objerr As GenFunction = New GenFunction
            objerr.RunScript(Me, "ShowError('Error','Error On save');", True)
            objerr.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try

    End Sub
    ''' <summary>
    ''' Loads the item lines for the indent number held in hdnindno, using the "PO" mode, and binds
    ''' them to RptAddItems. RptAddItems_ItemDataBound then hides the manual controls on lines that
    ''' already have a quotation. The paging script is registered on both the success and the
    ''' failure path, so client paging is set up either way.
    ''' </summary>
    Sub rptbinditems()
        Dim dt As New DataTable
        Dim itbll As New IndentAuthorizeBLL
        Try
            dt = itbll.GetIndentPreparationDetailsForAuth(hdnindno.Value, "", "PO")
            RptAddItems.DataSource = dt
            RptAddItems.DataBind()
            ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), "getscript", "setPageNation()", True)
        Catch ex As Exception
            Dim objGenFun As New GenFunction
            ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), "getscript", "setPageNation()", True)

            objGenFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try

    End Sub
    ''' <summary>
    ''' Rebinds the item grid for whatever indent number hdnindno carries in the posted form. When
    ''' hdnctrlAuto is non-empty, it also re-runs the client EnableDisable script, as the save paths
    ''' do.
    ''' </summary>
    Protected Sub btndisp_ServerClick(sender As Object, e As EventArgs) Handles btndisp.ServerClick
        Dim objErr As GenFunction = New GenFunction
        rptbinditems()
        If hdnctrlAuto.Value <> "" Then
            objErr.RunScript(Me, "EnableDisable();", True)
        End If
    End Sub
    ''' <summary>
    ''' Fills the medicine type drop-down and puts --Select-- (value -1) at index 0, which rptbind
    ''' treats as no filter. When no types come back, the list is left unbound and gets no
    ''' --Select-- entry.
    ''' </summary>
    Private Sub LoadMedicineType()
        Dim bllRpt As IndentPreparationBLL = New IndentPreparationBLL()
        Dim dtMedicineType As DataTable = New DataTable()
        dtMedicineType = bllRpt.GetMedicineType()
        If dtMedicineType.Rows.Count > 0 Then
            ddlmedtype.DataSource = dtMedicineType
            ddlmedtype.DataTextField = "MTC_DESC"
            ddlmedtype.DataValueField = "MT_CODE"
            ddlmedtype.DataBind()
            ddlmedtype.Items.Insert(0, New ListItem("--Select--", "-1"))
        End If
    End Sub
    ''' <summary>
    ''' A page method called from browser script. For each item code, it reads the suppliers of that
    ''' item's last quotation and returns a JSON array of objects with sucode, supplier and ITCODE.
    ''' For example, codes A and B, where A has two supplier rows and B has none, give two objects.
    ''' An empty code list gives "[]". Any exception is logged and an empty string is returned, so
    ''' the caller must accept "" as well as JSON. Being Shared, it has no access to the page's
    ''' controls.
    ''' </summary>
    <System.Web.Services.WebMethod()>
    Public Shared Function LoadAjax(ByVal ItCode As List(Of String)) As String
        Dim listitsuppl As New List(Of ItemSupplier)
        Dim js As New Script.Serialization.JavaScriptSerializer()
        Try
            For Each code As String In ItCode
                Dim dt As DataTable = New IndentAuthorizeBLL().GetLastQtnforAutognrt(code)
                Dim itSplr As ItemSupplier
                If dt.Rows.Count > 0 Then

                    For Each row As DataRow In dt.Rows
                        itSplr = New ItemSupplier
                        itSplr.sucode = row("su_code")
                        itSplr.supplier = row("suc_name")
                        itSplr.ITCODE = row("it_code")
                        listitsuppl.Add(itSplr)
                    Next
                End If
            Next
            Return js.Serialize(listitsuppl)
        Catch ex As Exception
            Dim objGenFun As New GenFunction
            objGenFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            listitsuppl.Add(New ItemSupplier)
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Fills drpSuplr with suppliers fetched with a blank item name and the "PO" mode, then puts
    ''' --Select-- (value -1) first. Failures are only logged, and the list is left as it was.
    ''' </summary>
    Sub selectSupplier()
        Dim medicinebll As IndentPreparationBLL = New IndentPreparationBLL()
        Dim dtSupplier As New DataTable
        Dim itname As String = ""
        Try
            dtSupplier = medicinebll.GetSupplier(itname, "", "", "PO")
            If dtSupplier.Rows.Count > 0 Then
                drpSuplr.DataSource = dtSupplier
                drpSuplr.DataTextField = "SUC_NAME"
                drpSuplr.DataValueField = "SU_CODE"
                drpSuplr.DataBind()
                drpSuplr.Items.Insert(0, New ListItem("--Select--", "-1"))

            End If
        Catch ex As Exception
            Dim objGenFun As New GenFunction
            objGenFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try

    End Sub
    ''' <summary>
    ''' Creates the quotation that Button2_Click links to. At least one indent row must have
    ''' chkSelect checked. Every item row must have both supplier text and a supplier code. The
    ''' first row that fails aborts the whole save before anything is written. The header has type
    ''' "T", a blank supplier, a 30-day expiry and the session's user, hospital and store codes. The
    ''' returned serial (upper-cased) and number are then copied into every item row's hidden
    ''' fields. True is also returned when those numbers come back blank; the hidden fields then
    ''' keep their posted values.
    ''' </summary>
    Public Function PrepareQuotationAndSave() As Boolean
        Dim objgenFun As New GenFunction()
        Dim IndentSelected As Boolean = False
        Dim PreQuoDTO As StoreQuotationDTO, PreQuoDetDTO As StoreQuotationDetlDTO, listDetlDTO As List(Of StoreQuotationDetlDTO)
        Dim preQuoDtoSaved As StoreQuotationDTO
        Try
            listDetlDTO = New List(Of StoreQuotationDetlDTO)
            For Each rptItem As RepeaterItem In rptIndentAuthorize.Items
                If CType(rptItem.FindControl("chkSelect"), HtmlInputCheckBox).Checked = True Then
                    IndentSelected = True
                End If
            Next
            If IndentSelected = True Then
                PreQuoDTO = New StoreQuotationDTO()
                preQuoDtoSaved = New StoreQuotationDTO()
                Dim intotal As Double = 0.0
                Dim dolTax As Double = 0.0, dolDisc As Double = 0.0
                Dim strTaxOnAmount As String, dblTaxOnAmount As Double
                For Each rptItemAdd As RepeaterItem In RptAddItems.Items
                    ' Both conditions must be true. A supplier name typed but not picked from the
                    ' list leaves the hidden code blank, which triggers the warning and makes the
                    ' method return False.
                    If CType(rptItemAdd.FindControl("txtSupplierbind"), HtmlInputText).Value.Trim.Length > 0 And CType(rptItemAdd.FindControl("txtSupplierbindhidden"), HtmlInputHidden).Value.Trim.Length > 0 Then
                        PreQuoDetDTO = New StoreQuotationDetlDTO()
                        PreQuoDetDTO.StrItemCode = Trim(CType(rptItemAdd.FindControl("TxtItembindhidden"), HtmlInputHidden).Value)
                        PreQuoDetDTO.NumRate = Val(Trim(CType(rptItemAdd.FindControl("txtRatebind"), HtmlInputText).Value))
                        PreQuoDetDTO.NumDiscAmount = 0
                        PreQuoDetDTO.NumDiscpercent = 0
                        PreQuoDetDTO.StrTaxCode = Trim(CType(rptItemAdd.FindControl("hidSelectedSupplierTax"), HtmlInputHidden).Value)
                        PreQuoDetDTO.NumQuantity = Val(Trim(CType(rptItemAdd.FindControl("TxtQtybind"), HtmlInputText).Value))
                        PreQuoDetDTO.NumFreeQuantity = Val(Trim(CType(rptItemAdd.FindControl("TxtFQtybind"), HtmlInputText).Value))
                        ' Discount is always 0 in this method, so net equals quantity times rate.
                        ' For example, 10 × 4.5 gives 45.
                        PreQuoDetDTO.NumNetAmount = PreQuoDetDTO.NumQuantity * PreQuoDetDTO.NumRate - PreQuoDetDTO.NumDiscAmount
                        strTaxOnAmount = UCase(Trim(CType(rptItemAdd.FindControl("hidSelectedSupplierFreeTax"), HtmlInputHidden).Value))
                        dblTaxOnAmount = 0
                        ' A positive MRP tax percent takes precedence and marks the line "M" with
                        ' no tax amount computed here. Otherwise a positive purchase tax percent
                        ' marks it "P" and computes the tax. With neither, the tax is 0 and
                        ' CharTaxOnMRP is not set.
                        If Val(Trim(CType(rptItemAdd.FindControl("hidSelectedSupplierMRPTaxPer"), HtmlInputHidden).Value)) > 0 Then
                            PreQuoDetDTO.CharTaxOnMRP = "M"
                            PreQuoDetDTO.NumTaxAmount = 0
                        ElseIf Val(Trim(CType(rptItemAdd.FindControl("hidSelectedSupplierPURTaxPer"), HtmlInputHidden).Value)) > 0 Then
                            PreQuoDetDTO.CharTaxOnMRP = "P"
                            If strTaxOnAmount = "Y" Then
                                ' The free-tax flag picks the taxable base. With quantity 10, free
                                ' 2, rate 5 and purchase tax 12: "Y" taxes 60 and gives 7.2, "F"
                                ' taxes 10 and gives 1.2, and any other value taxes the net 50 and
                                ' gives 6.
                                dblTaxOnAmount = (PreQuoDetDTO.NumQuantity + PreQuoDetDTO.NumFreeQuantity) * PreQuoDetDTO.NumRate - PreQuoDetDTO.NumDiscAmount
                            ElseIf strTaxOnAmount = "F" Then
                                dblTaxOnAmount = PreQuoDetDTO.NumFreeQuantity * PreQuoDetDTO.NumRate - PreQuoDetDTO.NumDiscAmount
                            Else
                                dblTaxOnAmount = PreQuoDetDTO.NumNetAmount
                            End If
                            PreQuoDetDTO.NumTaxAmount = dblTaxOnAmount * 0.01 * Val(Trim(CType(rptItemAdd.FindControl("hidSelectedSupplierPURTaxPer"), HtmlInputHidden).Value))
                        Else
                            PreQuoDetDTO.NumTaxAmount = 0
                        End If
                        PreQuoDetDTO.NumMrp = 0

                        ' The header total adds only quantity times rate. Tax and free quantity
                        ' are not included.
                        intotal = intotal + (PreQuoDetDTO.NumQuantity * PreQuoDetDTO.NumRate)
                        dolDisc = dolDisc + PreQuoDetDTO.NumDiscAmount
                        dolTax = dolTax + PreQuoDetDTO.NumTaxAmount
                        listDetlDTO.Add(PreQuoDetDTO)
                    Else
                        objgenFun.RunScript(Me, "ShowError('Warning','Supplier cannot be blank ');", True)
                        If hdnctrlAuto.Value <> "" Then
                            objgenFun.RunScript(Me, "EnableDisable();", True)
                        End If
                        Return False
                    End If
                Next
                PreQuoDTO.Quodate = DateTime.Now
                PreQuoDTO.SuCode = ""
                PreQuoDTO.QuoType = "T"
                PreQuoDTO.QuoExpiryDate = DateTime.Now.AddDays(30)
                PreQuoDTO.UserCode = Session("UserCode")
                PreQuoDTO.MhCode = Session("HoCode")
                PreQuoDTO.StCode = Session("StoreCounter")
                PreQuoDTO.TotalAmount = intotal
                PreQuoDTO.DtoDetl = listDetlDTO
                PreQuoDTO.QuoSlNo = ""
                ' The save runs only when there are detail lines. Otherwise preQuoDtoSaved stays
                ' the empty object created above.
                If PreQuoDTO.DtoDetl.Count > 0 Then
                    preQuoDtoSaved = New PharmacyStoreBLL().SaveQuotation(PreQuoDTO)
                End If
                ' Both identifiers must be non-blank before they are spread. Every item row
                ' receives the same quotation serial and number.
                If Len(Trim(preQuoDtoSaved.QuoSlNo)) > 0 AndAlso Len(Trim(preQuoDtoSaved.QuNo)) <> 0 Then
                    For Each rptItemAdd As RepeaterItem In RptAddItems.Items
                        CType(rptItemAdd.FindControl("hidQuotSlno"), HtmlInputHidden).Value = UCase(Trim(preQuoDtoSaved.QuoSlNo))
                        CType(rptItemAdd.FindControl("txtQtationNo"), HtmlInputHidden).Value = Trim(preQuoDtoSaved.QuNo)
                    Next
                End If
            Else
                objgenFun.RunScript(Me, "ShowError('Warning','Please select any Indent ');", True)
                If hdnctrlAuto.Value <> "" Then
                    objgenFun.RunScript(Me, "EnableDisable();", True)
                End If
                Return False
            End If
            Return True
        Catch ex As Exception
            objgenFun.RunScript(Me, "ShowError('Error','Error On save');", True)
            objgenFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            Return False
        End Try


    End Function
    ''' <summary>
    ''' Header and footer items are skipped. Item lines whose bound hdnQuno is non-empty, meaning
    ''' they already have a quotation, get the manual and set-for-all images hidden with CSS. The
    ''' controls stay in the page.
    ''' </summary>
    Protected Sub RptAddItems_ItemDataBound(sender As Object, e As RepeaterItemEventArgs) Handles RptAddItems.ItemDataBound
        If e.Item.ItemType = ListItemType.Item Or e.Item.ItemType = ListItemType.AlternatingItem Then
            If CType(e.Item.FindControl("hdnQuno"), HtmlInputHidden).Value <> "" Then
                CType(e.Item.FindControl("imgmanual"), HtmlControls.HtmlImage).Style.Add("display", "none")
                CType(e.Item.FindControl("imgSetForAll"), HtmlControls.HtmlImage).Style.Add("display", "none")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Indent rows that already have a quotation number get their checkbox hidden with CSS, so the
    ''' user cannot tick them for the selection check in PrepareQuotationAndSave.
    ''' </summary>
    Protected Sub rptIndentAuthorize_ItemDataBound(sender As Object, e As RepeaterItemEventArgs) Handles rptIndentAuthorize.ItemDataBound
        If e.Item.ItemType = ListItemType.Item Or e.Item.ItemType = ListItemType.AlternatingItem Then
            If CType(e.Item.FindControl("hdnQunomast"), HtmlInputHidden).Value <> "" Then
                CType(e.Item.FindControl("chkselect"), HtmlInputCheckBox).Style.Add("display", "none")
            End If
        End If
    End Sub

End Class
