Option Strict On
Option Explicit On


Namespace ASP
Partial Public Class pharmacystore_porequest_aspx
    Inherits Global.PharmacyStore_PORequest

    ''' <summary>
    ''' Shared by every instance of the page. FrameworkInitialize passes it to
    ''' SetStringResourcePointer, and every CreateResourceBasedLiteralControl call below reads
    ''' markup from it, so it must be set before the tree is built.
    ''' </summary>
    Private Shared __stringResource As Object
    ''' <summary>
    ''' Also shared across instances. FrameworkInitialize passes it to AddWrappedFileDependencies
    ''' only after the control tree has been built.
    ''' </summary>
    Private Shared __fileDependencies As Object

    ''' <summary>
    ''' Fills the UpdatePanel's content template. It is not called directly: the
    ''' CompiledTemplateBuilder set in __BuildControlUpdatePanel1 runs it, so these controls are
    ''' created when the panel instantiates its template. Literal markup and controls are added in
    ''' turn to the container passed in, and the order of AddParsedSubObject calls is the render
    ''' order. Each local only holds a control until it is added.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control8(ByVal __ctrl As System.Web.UI.Control)
        Dim lbldateCtrl As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim hdnctrlCtrl, hdnctrlAutoCtrl As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim hdnModeCtrl As System.Web.UI.WebControls.HiddenField
        Dim rptIndentAuthorizeCtrl As System.Web.UI.WebControls.Repeater
        Dim button1Ctrl, button2Ctrl As System.Web.UI.WebControls.Button
        Dim btndispCtrl, btnautogenCtrl As System.Web.UI.HtmlControls.HtmlInputButton
        Dim hdnincslnoCtrl, hdnRatemanCtrl As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim txtFromCtrl As System.Web.UI.HtmlControls.HtmlInputText
        Dim hdnqtyemanCtrl, hdnfreemanCtrl As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim rptAddItemsCtrl As System.Web.UI.WebControls.Repeater
        Dim lblitemCtrl As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim txtqtyCtrl, txtFreeCtrl, txtRateCtrl As System.Web.UI.HtmlControls.HtmlInputText
        Dim lbltotalCtrl As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim drpSuplrCtrl As System.Web.UI.WebControls.DropDownList
        Dim label1Ctrl As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim txtToCtrl As System.Web.UI.HtmlControls.HtmlInputText
        Dim ddlmedtypeCtrl As System.Web.UI.WebControls.DropDownList
        Dim cmbListTypeCtrl As System.Web.UI.HtmlControls.HtmlSelect
        Dim hidTotalDecimalCtrl, hidrateDecimalCtrl, hdnindnoCtrl As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim parser As System.Web.UI.IParserAccessor = __ctrl
        ' Static markup comes from the shared string resource as offset and length slices that are
        ' contiguous in call order. For example, 28374 plus 884 gives 29258, the offset used after
        ' cmbListType, and the chain runs on to 33636 plus 640. Moving a control between slices
        ' without matching offsets would misplace the surrounding HTML.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(28374, 884, True))
        lbldateCtrl = __BuildControllbldate()
        parser.AddParsedSubObject(lbldateCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            "))
        txtFromCtrl = __BuildControltxtFrom()
        parser.AddParsedSubObject(txtFromCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            "))
        label1Ctrl = __BuildControlLabel1()
        parser.AddParsedSubObject(label1Ctrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            "))
        txtToCtrl = __BuildControltxtTo()
        parser.AddParsedSubObject(txtToCtrl)
        ' This literal closes the date-range div and opens the 54%-wide div that holds the
        ' medicine type list and the list type select.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                        " & vbCrLf & "                        <div style=""width: 54%; display: inline-block;"">" & vbCrLf & "                            Medicine Type" & vbCrLf & "                            "))
        ddlmedtypeCtrl = __BuildControlddlmedtype()
        parser.AddParsedSubObject(ddlmedtypeCtrl)
        ' The label's for attribute names cmbListType, so it only associates with the select while
        ' that control renders with that client id.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            <label for=""cmbListType"">" & vbCrLf & "                                List Type</label>" & vbCrLf & "                            "))
        cmbListTypeCtrl = __BuildControlcmbListType()
        parser.AddParsedSubObject(cmbListTypeCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(29258, 515, True))
        ' The hidden inputs that follow sit inside the panel's template, so they are re-rendered
        ' together with the rest of the panel content whenever the panel refreshes.
        hidTotalDecimalCtrl = __BuildControlhidTotalDecimal()
        parser.AddParsedSubObject(hidTotalDecimalCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                        "))
        hidrateDecimalCtrl = __BuildControlhidrateDecimal()
        parser.AddParsedSubObject(hidrateDecimalCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                        "))
        hdnindnoCtrl = __BuildControlhdnindno()
        parser.AddParsedSubObject(hdnindnoCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                        "))
        hdnctrlCtrl = __BuildControlhdnctrl()
        parser.AddParsedSubObject(hdnctrlCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                        "))
        hdnctrlAutoCtrl = __BuildControlhdnctrlAuto()
        parser.AddParsedSubObject(hdnctrlAutoCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                        "))
        hdnModeCtrl = __BuildControlhdnMode()
        parser.AddParsedSubObject(hdnModeCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                        "))
        rptIndentAuthorizeCtrl = __BuildControlrptIndentAuthorize()
        parser.AddParsedSubObject(rptIndentAuthorizeCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(29773, 629, True))
        button1Ctrl = __BuildControlButton1()
        parser.AddParsedSubObject(button1Ctrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            "))
        button2Ctrl = __BuildControlButton2()
        parser.AddParsedSubObject(button2Ctrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            "))
        btndispCtrl = __BuildControlbtndisp()
        parser.AddParsedSubObject(btndispCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            "))
        btnautogenCtrl = __BuildControlbtnautogen()
        parser.AddParsedSubObject(btnautogenCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            "))
        hdnincslnoCtrl = __BuildControlhdnincslno()
        parser.AddParsedSubObject(hdnincslnoCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            "))
        hdnRatemanCtrl = __BuildControlhdnRateman()
        parser.AddParsedSubObject(hdnRatemanCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            "))
        hdnqtyemanCtrl = __BuildControlhdnqtyeman()
        parser.AddParsedSubObject(hdnqtyemanCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            "))
        hdnfreemanCtrl = __BuildControlhdnfreeman()
        parser.AddParsedSubObject(hdnfreemanCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(30402, 267, True))
        ' After the RptAddItems repeater comes the item entry row: lblitem, then the quantity,
        ' free and rate inputs, then lbltotal, with fixed markup between them.
        rptAddItemsCtrl = __BuildControlRptAddItems()
        parser.AddParsedSubObject(rptAddItemsCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(30669, 1565, True))
        lblitemCtrl = __BuildControllblitem()
        parser.AddParsedSubObject(lblitemCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(32234, 706, True))
        txtqtyCtrl = __BuildControltxtqty()
        parser.AddParsedSubObject(txtqtyCtrl)
        ' Quantity, free and rate each get their own 35%-wide table cell, so adding a column means
        ' changing these literals as well as the resource slices around them.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 35%;"">" & vbCrLf & "                                    "))
        txtFreeCtrl = __BuildControltxtFree()
        parser.AddParsedSubObject(txtFreeCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 35%;"">" & vbCrLf & "                                    "))
        txtRateCtrl = __BuildControltxtRate()
        parser.AddParsedSubObject(txtRateCtrl)
        ' Two non-breaking spaces separate the rate input from lbltotal, which share the same
        ' cell.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                    &nbsp;&nbsp;" & vbCrLf & "                                    "))
        lbltotalCtrl = __BuildControllbltotal()
        parser.AddParsedSubObject(lbltotalCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(32940, 696, True))
        drpSuplrCtrl = __BuildControldrpSuplr()
        parser.AddParsedSubObject(drpSuplrCtrl)
        ' The last resource slice closes the template's markup after drpSuplr, so anything added
        ' after it renders outside that markup.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(33636, 640, True))
    End Sub

    ''' <summary>
    ''' Creates UpdatePanel1 and assigns the page field before setting the template, so page code
    ''' can reach the panel. The template's own controls are only built later, when the panel
    ''' instantiates the template.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlUpdatePanel1() As System.Web.UI.UpdatePanel
        Dim panel As System.Web.UI.UpdatePanel = New System.Web.UI.UpdatePanel()
        UpdatePanel1 = panel
        panel.ContentTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control8))
        panel.ID = "UpdatePanel1"
        Return panel
    End Function

    ''' <summary>
    ''' Builds divBackground with class BGDiv. It starts hidden by inline display none and is
    ''' positioned absolutely at the top-left across the full width. It holds only whitespace.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControldivBackground() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim div As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
        divBackground = div
        div.ID = "divBackground"
        CType(div, System.Web.UI.IAttributeAccessor).SetAttribute("class", "BGDiv")
        CType(div, System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none; position: absolute;" & vbCrLf & "        width: 100%; left: 0px; top: 0px;")
        Dim parser As System.Web.UI.IParserAccessor = div
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "    "))
        Return div
    End Function

    ''' <summary>
    ''' Builds form1 in page order: ScriptManager1 first, then divLoadMessage (an UpdateProgress)
    ''' and UpdatePanel1 inside one div, with divBackground after that div. ScriptManager1 must come
    ''' before the UpdateProgress and the UpdatePanel, because ASP.NET AJAX controls require a
    ''' ScriptManager that appears before them on the page.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlform1() As System.Web.UI.HtmlControls.HtmlForm
        Dim form As System.Web.UI.HtmlControls.HtmlForm = New System.Web.UI.HtmlControls.HtmlForm()
        form1 = form
        form.ID = "form1"
        Dim scriptManagerCtrl As System.Web.UI.ScriptManager
        Dim loadMessageCtrl As System.Web.UI.UpdateProgress
        Dim updatePanelCtrl As System.Web.UI.UpdatePanel
        Dim backgroundCtrl As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim parser As System.Web.UI.IParserAccessor = form
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "    <div>" & vbCrLf & "        "))
        scriptManagerCtrl = __BuildControlScriptManager1()
        parser.AddParsedSubObject(scriptManagerCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "        "))
        loadMessageCtrl = __BuildControldivLoadMessage()
        parser.AddParsedSubObject(loadMessageCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "        "))
        updatePanelCtrl = __BuildControlUpdatePanel1()
        parser.AddParsedSubObject(updatePanelCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "    </div>" & vbCrLf & "    "))
        backgroundCtrl = __BuildControldivBackground()
        parser.AddParsedSubObject(backgroundCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "    "))
        Return form
    End Function

    ''' <summary>
    ''' Builds the top-level tree in this order: doctype and html literals, Head1, the body literal,
    ''' form1, then the closing literals. InitializeCulture runs first so the request culture is in
    ''' place before any control is created.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControlTree(ByVal __ctrl As pharmacystore_porequest_aspx)
        InitializeCulture()
        Dim headCtrl As System.Web.UI.HtmlControls.HtmlHead
        Dim formCtrl As System.Web.UI.HtmlControls.HtmlForm
        Dim parser As System.Web.UI.IParserAccessor = __ctrl
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
        headCtrl = __BuildControlHead1()
        parser.AddParsedSubObject(headCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
        formCtrl = __BuildControlform1()
        parser.AddParsedSubObject(formCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    ''' <summary>
    ''' Start-up order matters here. Base initialization runs first, then the string resource
    ''' pointer is set, which every resource-based literal needs. After that come the control tree,
    ''' the file dependencies and finally ValidateInput.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
        AddWrappedFileDependencies(__fileDependencies)
        ' ValidateInput marks Form, QueryString and Cookies for request validation. ASP.NET
        ' applies it when those collections are next read, so potentially dangerous input makes
        ' that read throw.
        Request.ValidateInput()
    End Sub

    ''' <summary>
    ''' Returns a fixed constant instead of computing one. ASP.NET uses a page's type hash code in
    ''' view state validation, so changing this value changes what that validation expects.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Overrides Function GetTypeHashCode() As Integer
        Return -1982224180
    End Function

    ''' <summary>
    ''' Adds nothing of its own; the base page pipeline handles the request.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
