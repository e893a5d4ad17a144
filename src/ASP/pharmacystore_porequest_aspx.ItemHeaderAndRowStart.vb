' Builds part of a page's item table: the end of a table header row and the pieces of each data
' row inside a Repeater item. Each __BuildControl__ function creates one control, sets its
' attributes and ID and, where a value comes from data, attaches a DataBinding handler. That
' handler runs when the Repeater binds: it casts the sender, takes the owning RepeaterItem from
' BindingContainer and writes one field of that item's DataItem as text in the current culture.
' Parent builders call child builders and add the results with AddParsedSubObject, and that call
' order is the order the HTML renders in. RepeaterItem is a naming container, so the same IDs can
' repeat in every row without clashing, because each is prefixed with the item's own ID.
Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    Partial Public Class pharmacystore_porequest_aspx
        Inherits Global.PharmacyStore_PORequest

        ''' <summary>
        ''' Fills the given control with the rest of the header row. It adds a static literal read
        ''' from the page's resource, then fourteen cells from builders 57 through 70, each followed
        ''' by a newline-and-indent literal, and finally a literal that closes the row. Children are
        ''' appended in sequence, so the cells render left to right in the order of these calls;
        ''' swapping two call pairs swaps two columns.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control56(ByVal __ctrl As Control)
            ' Fourteen locals, one per header cell, used only to hand each built cell to
            ' AddParsedSubObject.
            Dim cell57, cell58, cell59, cell60, cell61, cell62, cell63, cell64, cell65, cell66, cell67, cell68, cell69, cell70 As HtmlTableCell
            ' Appending through IParserAccessor adds children exactly as parsed markup would, in
            ' call order.
            Dim parser As IParserAccessor = __ctrl
            ' This opening markup comes from the page's string resource, not from a string in
            ' code; the last argument marks that text as ASCII only.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(27882, 492, True))
            cell57 = __BuildControl__control57()
            parser.AddParsedSubObject(cell57)
            ' These literals only reproduce the whitespace between cells; dropping them changes
            ' the HTML text but not the cells or their order.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            cell58 = __BuildControl__control58()
            parser.AddParsedSubObject(cell58)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            cell59 = __BuildControl__control59()
            parser.AddParsedSubObject(cell59)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            cell60 = __BuildControl__control60()
            parser.AddParsedSubObject(cell60)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            cell61 = __BuildControl__control61()
            parser.AddParsedSubObject(cell61)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            cell62 = __BuildControl__control62()
            parser.AddParsedSubObject(cell62)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            cell63 = __BuildControl__control63()
            parser.AddParsedSubObject(cell63)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            cell64 = __BuildControl__control64()
            parser.AddParsedSubObject(cell64)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            cell65 = __BuildControl__control65()
            parser.AddParsedSubObject(cell65)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            cell66 = __BuildControl__control66()
            parser.AddParsedSubObject(cell66)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            cell67 = __BuildControl__control67()
            parser.AddParsedSubObject(cell67)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            cell68 = __BuildControl__control68()
            parser.AddParsedSubObject(cell68)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            cell69 = __BuildControl__control69()
            parser.AddParsedSubObject(cell69)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            cell70 = __BuildControl__control70()
            parser.AddParsedSubObject(cell70)
            ' After the last built cell, this writes an empty th and closes the header row and
            ' thead. The header therefore ends with one more column than the fourteen built cells,
            ' and any markup added after this sits outside thead.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            <th style="""">" & vbCrLf & "                                            </th>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                    </thead>" & vbCrLf & "                            "))
        End Sub

        ''' <summary>
        ''' Builds the opening of a data row as a literal with two fixed parts and one bound slot,
        ''' rendered as static 0, then the bound string, then static 1. For an item whose Itemcode
        ''' is A12, the output is the row start ending in data-itcode='A12'&gt;, followed by the
        ''' opening of a right-aligned td.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control72() As DataBoundLiteralControl
            ' The arguments give two static strings and one data-bound string; the bound slot
            ' renders between the two static parts.
            Dim ctrl As New DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                <tr bgcolor=""#f0efef"" id=""lstrow"" data-itcode='")
            ctrl.SetStaticString(1, "'>" & vbCrLf & "                                    <td style=""text-align: right;"">" & vbCrLf & "                                        ")
            ' Until DataBinding fires, the bound slot is empty, so data-itcode only gets a value
            ' once the Repeater binds its items.
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control72
            Return ctrl
        End Function

        ''' <summary>
        ''' Writes the item's Itemcode into the single bound slot. Convert.ToString turns a DBNull
        ''' field into an empty string, which gives data-itcode=''. TxtItembindhidden is bound from
        ''' the same field, so the row attribute and that hidden input carry the same code.
        ''' </summary>
        Public Sub __DataBind__control72(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            ' The cast requires the control to sit inside a RepeaterItem; placed anywhere else, it
            ' throws at bind time. DataItem is indexed late-bound by column name, so a name absent
            ' from the bound data fails here.
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Convert.ToString(Container.DataItem("Itemcode"), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Hidden input in the row's first cell. Its value is set only during binding and comes
        ''' from the item's position, not from a data column.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control73() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "slnohidden"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control73
            Return ctrl
        End Function

        Public Sub __DataBinding__control73(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            ' ItemIndex is zero-based, so the first item gets 1 and the fifth gets 5. The visible
            ' label from builder 74 uses the same expression, so the posted and shown serial
            ' numbers match.
            target.Value = Convert.ToString(Container.ItemIndex + 1, CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Wraps the serial number in a label with a right margin. Static 1 closes that label and
        ''' the first td, so whatever is added after this literal starts the row's next cell.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control74() As DataBoundLiteralControl
            Dim ctrl As New DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                        " & vbCrLf & "                                        <label style=""margin-right: 5px;"">" & vbCrLf & "                                            ")
            ctrl.SetStaticString(1, "</label>" & vbCrLf & "                                    </td>" & vbCrLf & "                                    ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control74
            Return ctrl
        End Function

        Public Sub __DataBind__control74(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            ' Same one-based count as slnohidden: an item with ItemIndex 2 shows 3 inside the
            ' label.
            target.SetDataBoundString(0, Convert.ToString(Container.ItemIndex + 1, CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Text box that stays in the row but is hidden by display: none and made readonly. Its
        ''' value, INC_SLNO, is still submitted with the form, while the user only sees the label
        ''' next to it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control76() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtindnobind"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "input_allocate4")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 95%;" & vbCrLf & "                                            display: none;")
            CType(ctrl, IAttributeAccessor).SetAttribute("autofill", "off")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control76
            Return ctrl
        End Function

        Public Sub __DataBinding__control76(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputText = CType(sender, HtmlInputText)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            ' Copies INC_SLNO into the hidden text box; a null field gives an empty value.
            target.Value = Convert.ToString(Container.DataItem("INC_SLNO"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Label inside the same cell, with the bound slot between the opening and closing label
        ''' tags.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control77() As DataBoundLiteralControl
            Dim ctrl As New DataBoundLiteralControl(2, 1)
            ctrl.SetStaticString(0, vbCrLf & "                                        <label style=""margin-right: 5px;"">" & vbCrLf & "                                            ")
            ctrl.SetStaticString(1, "</label>" & vbCrLf & "                                        " & vbCrLf & "                                        ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control77
            Return ctrl
        End Function

        Public Sub __DataBind__control77(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            ' Fills the label with IN_NO. hdninno is bound from the same field, so the number
            ' shown and the number posted stay equal.
            target.SetDataBoundString(0, Convert.ToString(Container.DataItem("IN_NO"), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' A label's text is not a form field, so this hidden input carries IN_NO back on postback.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control78() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdninno"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control78
            Return ctrl
        End Function

        Public Sub __DataBinding__control78(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Container.DataItem("IN_NO"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Builds the td with ID tdindno. It holds, in order, the hidden INC_SLNO text box, the
        ''' IN_NO label and hdninno, wrapped in newline literals. The three children come from
        ''' separate builders and are appended here. Their bound values appear only once the
        ''' Repeater's binding reaches this item.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control75() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "")
            ctrl.ID = "tdindno"
            Dim indentText As HtmlInputText
            Dim indentLabel As DataBoundLiteralControl
            Dim indentHidden As HtmlInputHidden
            ' Children are appended through IParserAccessor in call order, which fixes their order
            ' inside the cell.
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            indentText = __BuildControl__control76()
            parser.AddParsedSubObject(indentText)
            indentLabel = __BuildControl__control77()
            parser.AddParsedSubObject(indentLabel)
            indentHidden = __BuildControl__control78()
            parser.AddParsedSubObject(indentHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Visible text box showing the item's Item field. The readonly attribute stops the user
        ''' from editing it in the browser, but its value is still submitted.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control80() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "TxtItembind"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "input_allocate4")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "")
            CType(ctrl, IAttributeAccessor).SetAttribute("autofill", "off")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control80
            Return ctrl
        End Function

        Public Sub __DataBinding__control80(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputText = CType(sender, HtmlInputText)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            ' Writes the Item field as the box's value; DBNull becomes an empty box.
            target.Value = Convert.ToString(Container.DataItem("Item"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Hidden copy of Itemcode, the same value the row start writes into data-itcode, so code
        ''' can read it from either place.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control81() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "TxtItembindhidden"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control81
            Return ctrl
        End Function

        Public Sub __DataBinding__control81(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Container.DataItem("Itemcode"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Second copy of the Item field, kept in a hidden input alongside the visible readonly
        ''' box.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control82() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hiditname"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control82
            Return ctrl
        End Function

        Public Sub __DataBinding__control82(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Container.DataItem("Item"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' From here, each builder makes one hidden input with a fixed ID and a handler that copies
        ''' a single column into Value. In order, the columns are ITN_SLNO, ITN_STRIP, countnos,
        ''' INC_MARK, tx_code, Txn_Mrpper, Txn_Purper and TXC_FREEQTYTAX, with two unbound inputs
        ''' and then INN_QOH after them.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control83() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidItnSlno"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control83
            Return ctrl
        End Function

        Public Sub __DataBinding__control83(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            ' Takes ITN_SLNO from the item; like every handler here, it formats with the current
            ' culture, so a decimal column renders with that culture's decimal separator.
            target.Value = Convert.ToString(Container.DataItem("ITN_SLNO"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control84() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hiditnstrip"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control84
            Return ctrl
        End Function

        Public Sub __DataBinding__control84(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            ' ITN_STRIP is copied as text; any numeric meaning is left to whoever reads the posted
            ' value.
            target.Value = Convert.ToString(Container.DataItem("ITN_STRIP"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control85() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdncountbind"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control85
            Return ctrl
        End Function

        Public Sub __DataBinding__control85(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            ' countnos is copied as the item's text value; a null becomes an empty string rather
            ' than zero.
            target.Value = Convert.ToString(Container.DataItem("countnos"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control86() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnincmarksbind"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control86
            Return ctrl
        End Function

        Public Sub __DataBinding__control86(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            ' INC_MARK goes into hdnincmarksbind unchanged, apart from string conversion.
            target.Value = Convert.ToString(Container.DataItem("INC_MARK"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' The next four inputs carry tax values from the item: the code from tx_code and three
        ''' figures from Txn_Mrpper, Txn_Purper and TXC_FREEQTYTAX.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control87() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidSelectedSupplierTax"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control87
            Return ctrl
        End Function

        Public Sub __DataBinding__control87(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Container.DataItem("tx_code"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control88() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidSelectedSupplierMRPTaxPer"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control88
            Return ctrl
        End Function

        Public Sub __DataBinding__control88(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            ' Under a culture that uses a comma for decimals, a value of 12.5 in Txn_Mrpper would
            ' be written as 12,5, because CurrentCulture is passed here.
            target.Value = Convert.ToString(Container.DataItem("Txn_Mrpper"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control89() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidSelectedSupplierPURTaxPer"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control89
            Return ctrl
        End Function

        Public Sub __DataBinding__control89(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Container.DataItem("Txn_Purper"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control90() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidSelectedSupplierFreeTax"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control90
            Return ctrl
        End Function

        Public Sub __DataBinding__control90(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            ' TXC_FREEQTYTAX is copied as text into hidSelectedSupplierFreeTax.
            target.Value = Convert.ToString(Container.DataItem("TXC_FREEQTYTAX"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' hidQuotSlno starts with an empty Value, and no handler here fills it at bind time, so
        ''' every row renders it empty.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control91() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidQuotSlno"
            ctrl.Value = ""
            Return ctrl
        End Function

        ''' <summary>
        ''' txtQtationNo is built the same way: empty Value and no DataBinding handler, so each
        ''' row's copy starts empty.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control92() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "txtQtationNo"
            ctrl.Value = ""
            Return ctrl
        End Function

        ''' <summary>
        ''' Hidden input for INN_QOH, filled when its row binds.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control93() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnqoh"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control93
            Return ctrl
        End Function

        Public Sub __DataBinding__control93(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            ' A null INN_QOH becomes an empty value rather than 0.
            target.Value = Convert.ToString(Container.DataItem("INN_QOH"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Hidden input hdnmaxval; its value comes from the DataBinding handler attached below when
        ''' the row binds.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control94() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnmaxval"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control94
            Return ctrl
        End Function

    End Class
End Namespace
