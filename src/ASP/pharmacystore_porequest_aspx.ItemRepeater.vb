Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class pharmacystore_porequest_aspx
    Inherits Global.PharmacyStore_PORequest

    ''' <summary>
    ''' Builds the RptAddItems repeater and several other page controls, and fills each repeater row
    ''' from its data item during binding. The repeater's item template assembles one table row per
    ''' data item by calling the cell-building functions in column order. Several builders attach
    ''' DataBinding handlers that read fields such as saleqty, Supplier, supcode, Itn_Prate,
    ''' Quantity, Free_qty and Item from the RepeaterItem's DataItem and write them into values or
    ''' attributes. These handlers therefore only work while the repeater is being data-bound,
    ''' because DataItem is set only then. The remaining builders create the page-level labels, the
    ''' disabled text inputs and the supplier drop-down, and store each one in its page field.
    ''' </summary>
    Public Sub __DataBinding__control126(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputText = CType(sender, HtmlInputText)
        ' BindingContainer is the RepeaterItem that owns this row, so DataItem is the current
        ' row's record; the CType throws InvalidCastException if the control is bound outside a
        ' repeater item.
        container = CType(target.BindingContainer, RepeaterItem)
        ' Val turns saleqty into a number only for the test, while the shown value is the raw
        ' field. For example, -3 or "abc" (Val gives 0) display "0", and 12 displays "12". IIf
        ' evaluates both branches before choosing, so the raw field is always read.
        target.Value = System.Convert.ToString(IIf(Val(container.DataItem("saleqty")) <= 0, 0, container.DataItem("saleqty")), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Creates the sales cell for one row; the order of the AddParsedSubObject calls is the order
    ''' in which the whitespace, the input and the trailing whitespace render.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control125() As HtmlTableCell
        Dim cell As HtmlTableCell = New HtmlTableCell("td")
        cell.TemplateControl = Me
        CType(cell, IAttributeAccessor).SetAttribute("style", "text-align: right;")
        ' Each row gets its own tdSales cell, and the RepeaterItem naming container prefixes the
        ' client ID so the repeated ID stays unique per row.
        cell.ID = "tdSales"
        Dim salesInput As HtmlInputText
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        salesInput = __BuildControl__control126()
        parser.AddParsedSubObject(salesInput)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Return cell
    End Function

    ''' <summary>
    ''' Creates the visible supplier text box for a row; its text comes only from the DataBinding
    ''' handler below.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control128() As HtmlInputText
        Dim input As HtmlInputText = New HtmlInputText()
        CType(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtSupplierbind"
        CType(input, IAttributeAccessor).SetAttribute("class", "input_allocate4 supplr")
        CType(input, IAttributeAccessor).SetAttribute("style", "width: 80%;")
        CType(input, IAttributeAccessor).SetAttribute("autofill", "off")
        ' The readonly attribute stops typing in the browser, so the supplier shown here changes
        ' only through binding or client-side script.
        CType(input, IAttributeAccessor).SetAttribute("readonly", "readonly")
        AddHandler input.DataBinding, AddressOf Me.__DataBinding__control128
        Return input
    End Function

    Public Sub __DataBinding__control128(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputText = CType(sender, HtmlInputText)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Convert.ToString returns an empty string for DBNull or Nothing, so a row with no
        ' supplier shows an empty box rather than failing.
        target.Value = System.Convert.ToString(container.DataItem("Supplier"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Creates the hidden field that sits next to the supplier text box; it carries the supplier
    ''' code while the text box shows the supplier name.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control129() As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "txtSupplierbindhidden"
        AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control129
        Return hidden
    End Function

    Public Sub __DataBinding__control129(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Both supplier fields read from the same DataItem, so the code in supcode and the name in
        ' Supplier always describe the same row.
        target.Value = System.Convert.ToString(container.DataItem("supcode"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Creates the supplier cell, adding the visible name box first and then the hidden code field.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control127() As HtmlTableCell
        Dim cell As HtmlTableCell = New HtmlTableCell("td")
        cell.TemplateControl = Me
        ' An empty style attribute is still set on the cell and rendered as written.
        CType(cell, IAttributeAccessor).SetAttribute("style", "")
        cell.ID = "tdsup"
        Dim supplierInput As HtmlInputText
        Dim supplierHidden As HtmlInputHidden
        Dim parser As IParserAccessor = cell
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        supplierInput = __BuildControl__control128()
        parser.AddParsedSubObject(supplierInput)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        supplierHidden = __BuildControl__control129()
        parser.AddParsedSubObject(supplierHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        ' The cell has its own DataBinding handler in addition to those of its children; all of
        ' them read the same DataItem, so their order does not change the result.
        AddHandler cell.DataBinding, AddressOf Me.__DataBinding__control127
        Return cell
    End Function

    Public Sub __DataBinding__control127(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlTableCell = CType(sender, HtmlTableCell)
        container = CType(target.BindingContainer, RepeaterItem)
        ' The title attribute repeats the supplier name as a tooltip, which helps when the
        ' 80%-wide box cuts off a long name.
        CType(target, IAttributeAccessor).SetAttribute("title", System.Convert.ToString(container.DataItem("Supplier"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Creates the per-row image button titled "Generate Manually"; it has no server click handler
    ''' here and carries its row data in data-* attributes.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control130() As HtmlImage
        Dim image As HtmlImage = New HtmlImage()
        image.TemplateControl = Me
        image.Src = "Img/supplier.png"
        image.ID = "imgmanual"
        CType(image, IAttributeAccessor).SetAttribute("class", "imgmanual NewButton")
        image.Alt = ""
        CType(image, IAttributeAccessor).SetAttribute("style", "width: 18px; height: 17px; padding: 0px;")
        CType(image, IAttributeAccessor).SetAttribute("title", "Generate Manually")
        AddHandler image.DataBinding, AddressOf Me.__DataBinding__control130
        Return image
    End Function

    Public Sub __DataBinding__control130(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlImage = CType(sender, HtmlImage)
        container = CType(target.BindingContainer, RepeaterItem)
        ' The rate, quantity, free quantity and item are written as strings using the current
        ' culture, so decimal separators follow the server culture. A DBNull field becomes an
        ' empty attribute value.
        CType(target, IAttributeAccessor).SetAttribute("data-rate", System.Convert.ToString(container.DataItem("Itn_Prate"), System.Globalization.CultureInfo.CurrentCulture))
        CType(target, IAttributeAccessor).SetAttribute("data-qty", System.Convert.ToString(container.DataItem("Quantity"), System.Globalization.CultureInfo.CurrentCulture))
        CType(target, IAttributeAccessor).SetAttribute("data-free", System.Convert.ToString(container.DataItem("Free_qty"), System.Globalization.CultureInfo.CurrentCulture))
        CType(target, IAttributeAccessor).SetAttribute("data-item", System.Convert.ToString(container.DataItem("Item"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Creates the per-row reset image; it carries the same data as the manual image plus the
    ''' supplier's code and name.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control131() As HtmlImage
        Dim image As HtmlImage = New HtmlImage()
        image.TemplateControl = Me
        image.Src = "Img/reset.png"
        image.ID = "imgSetForAll"
        CType(image, IAttributeAccessor).SetAttribute("class", "imgreset")
        image.Alt = ""
        CType(image, IAttributeAccessor).SetAttribute("style", "width: 18px; height: 17px; padding: 0px;")
        CType(image, IAttributeAccessor).SetAttribute("title", "Reset this supplier for all item in indent")
        AddHandler image.DataBinding, AddressOf Me.__DataBinding__control131
        Return image
    End Function

    Public Sub __DataBinding__control131(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlImage = CType(sender, HtmlImage)
        container = CType(target.BindingContainer, RepeaterItem)
        CType(target, IAttributeAccessor).SetAttribute("data-rate", System.Convert.ToString(container.DataItem("Itn_Prate"), System.Globalization.CultureInfo.CurrentCulture))
        CType(target, IAttributeAccessor).SetAttribute("data-qty", System.Convert.ToString(container.DataItem("Quantity"), System.Globalization.CultureInfo.CurrentCulture))
        CType(target, IAttributeAccessor).SetAttribute("data-free", System.Convert.ToString(container.DataItem("Free_qty"), System.Globalization.CultureInfo.CurrentCulture))
        CType(target, IAttributeAccessor).SetAttribute("data-item", System.Convert.ToString(container.DataItem("Item"), System.Globalization.CultureInfo.CurrentCulture))
        ' The data-sucode and data-suname attributes are set only on the reset image, so only this
        ' image carries the row's supplier identity along with its rate and quantities.
        CType(target, IAttributeAccessor).SetAttribute("data-sucode", System.Convert.ToString(container.DataItem("supcode"), System.Globalization.CultureInfo.CurrentCulture))
        CType(target, IAttributeAccessor).SetAttribute("data-suname", System.Convert.ToString(container.DataItem("Supplier"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds one item row into the container the repeater supplies; it runs once for each data
    ''' item, so every row gets fresh controls with the same IDs.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control71(ByVal __ctrl As Control)
        Dim headLiteral As DataBoundLiteralControl = __BuildControl__control72()
        Dim quantityCell, freeCell, rateCell, amountCell, discountCell, netValueCell, salesCell, supplierCell As HtmlTableCell
        Dim manualImage, resetImage As HtmlImage
        Dim rowHidden As HtmlInputHidden
        Dim rowLiteral As DataBoundLiteralControl
        Dim indentCell, itemCell, combinationCell, manufacturerCell, storeStockCell, locStockCell As HtmlTableCell
        Dim parser As IParserAccessor = __ctrl
        ' The children render in the order they are added, so the calls below fix the column order
        ' of the row; moving a call moves that column.
        parser.AddParsedSubObject(headLiteral)
        rowHidden = __BuildControl__control73()
        parser.AddParsedSubObject(rowHidden)
        rowLiteral = __BuildControl__control74()
        parser.AddParsedSubObject(rowLiteral)
        indentCell = __BuildControl__control75()
        parser.AddParsedSubObject(indentCell)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        itemCell = __BuildControl__control79()
        parser.AddParsedSubObject(itemCell)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        combinationCell = __BuildControl__control102()
        parser.AddParsedSubObject(combinationCell)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        manufacturerCell = __BuildControl__control104()
        parser.AddParsedSubObject(manufacturerCell)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        storeStockCell = __BuildControl__control106()
        parser.AddParsedSubObject(storeStockCell)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        locStockCell = __BuildControl__control108()
        parser.AddParsedSubObject(locStockCell)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        quantityCell = __BuildControl__control110()
        parser.AddParsedSubObject(quantityCell)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        freeCell = __BuildControl__control112()
        parser.AddParsedSubObject(freeCell)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        rateCell = __BuildControl__control114()
        parser.AddParsedSubObject(rateCell)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        amountCell = __BuildControl__control116()
        parser.AddParsedSubObject(amountCell)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        discountCell = __BuildControl__control119()
        parser.AddParsedSubObject(discountCell)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        netValueCell = __BuildControl__control122()
        parser.AddParsedSubObject(netValueCell)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        salesCell = __BuildControl__control125()
        parser.AddParsedSubObject(salesCell)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        supplierCell = __BuildControl__control127()
        parser.AddParsedSubObject(supplierCell)
        ' This literal opens a plain, non-server td that holds both images; it is closed by the
        ' literal after the reset image.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <td style=""text-align: center; padding-top: 0.5em;"">" & vbCrLf & "                                        "))
        manualImage = __BuildControl__control130()
        parser.AddParsedSubObject(manualImage)
        ' Only whitespace separates the two images, so they render side by side in the same cell.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        " & vbCrLf & "                                        "))
        resetImage = __BuildControl__control131()
        parser.AddParsedSubObject(resetImage)
        ' The closing td and tr are plain text, so any new column must be added before this
        ' literal to stay inside the row.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                </tr>" & vbCrLf & "                            "))
    End Sub

    ''' <summary>
    ''' Footer template: it renders once after all item rows and closes the table that the rows sit
    ''' in.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control132(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </table>" & vbCrLf & "                            "))
    End Sub

    ''' <summary>
    ''' Creates the repeater and wires up its header, item and footer templates.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlRptAddItems() As Repeater
        Dim repeater As Repeater = New Repeater()
        ' The page field is assigned before the repeater is configured, so code elsewhere in the
        ' page reaches this same instance.
        RptAddItems = repeater
        repeater.TemplateControl = Me
        ' Each CompiledTemplateBuilder wraps a build method; the repeater calls that method to
        ' fill the header once, each item once per data record, and the footer once.
        repeater.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control56))
        repeater.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control71))
        repeater.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control132))
        repeater.ID = "RptAddItems"
        Return repeater
    End Function

    ''' <summary>
    ''' Creates the bold item label and stores it in lblitem; its only child is a whitespace
    ''' literal.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllblitem() As HtmlGenericControl
        Dim label As HtmlGenericControl = New HtmlGenericControl("label")
        lblitem = label
        label.TemplateControl = Me
        label.ID = "lblitem"
        CType(label, IAttributeAccessor).SetAttribute("style", "font-size: 14px; font-weight: bolder;")
        Dim parser As IParserAccessor = label
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Return label
    End Function

    ''' <summary>
    ''' Creates the quantity box and stores it in txtqty.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtqty() As HtmlInputText
        Dim input As HtmlInputText = New HtmlInputText()
        txtqty = input
        input.TemplateControl = Me
        CType(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtqty"
        CType(input, IAttributeAccessor).SetAttribute("style", "width: 32%;")
        ' A disabled input is not submitted by the browser, so on postback this box's value does
        ' not come back from the client.
        input.Disabled = True
        Return input
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtFree() As HtmlInputText
        Dim input As HtmlInputText = New HtmlInputText()
        txtFree = input
        input.TemplateControl = Me
        CType(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtFree"
        CType(input, IAttributeAccessor).SetAttribute("style", "width: 32%;")
        input.Disabled = True
        Return input
    End Function

    ''' <summary>
    ''' Creates the rate box in the same way as the quantity and free boxes, but 40% wide.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControltxtRate() As HtmlInputText
        Dim input As HtmlInputText = New HtmlInputText()
        txtRate = input
        input.TemplateControl = Me
        CType(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtRate"
        input.Disabled = True
        CType(input, IAttributeAccessor).SetAttribute("style", "width: 40%;")
        Return input
    End Function

    ''' <summary>
    ''' Creates the total label in red bold text and stores it in lbltotal.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControllbltotal() As HtmlGenericControl
        Dim label As HtmlGenericControl = New HtmlGenericControl("label")
        lbltotal = label
        label.TemplateControl = Me
        label.ID = "lbltotal"
        CType(label, IAttributeAccessor).SetAttribute("style", "color: #de1717; font-weight: bold; font-size: 14px;")
        Dim parser As IParserAccessor = label
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        Return label
    End Function

    ''' <summary>
    ''' Builds the placeholder entry; it sets only Text, and ListItem.Value falls back to Text, so
    ''' its value is also "--Select--".
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control134() As ListItem
        Dim item As ListItem = New ListItem()
        item.Text = "--Select--"
        Return item
    End Function

    ''' <summary>
    ''' Adds the placeholder as the first entry of the supplier list.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control133(ByVal __ctrl As ListItemCollection)
        Dim item As ListItem = __BuildControl__control134()
        __ctrl.Add(item)
    End Sub

    ''' <summary>
    ''' Creates the supplier drop-down, stores it in drpSuplr and seeds it with the placeholder
    ''' entry.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControldrpSuplr() As DropDownList
        Dim dropDown As DropDownList = New DropDownList()
        drpSuplr = dropDown
        dropDown.TemplateControl = Me
        ' ApplyStyleSheetSkin applies the page theme's stylesheet skin before the ID, class, width
        ' and items below are set.
        dropDown.ApplyStyleSheetSkin(Me)
        dropDown.ID = "drpSuplr"
        CType(dropDown, IAttributeAccessor).SetAttribute("class", "chooseCombo")
        Dim width As Unit = New Unit(95.0, UnitType.Percentage)
        dropDown.Width = width
        ' If the list is later data-bound while AppendDataBoundItems is False, DropDownList clears
        ' this placeholder.
        __BuildControl__control133(dropDown.Items)
        Return dropDown
    End Function
End Class
End Namespace
