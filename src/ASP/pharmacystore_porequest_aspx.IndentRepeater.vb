' Builds the server controls for an indent authorization table: a Repeater whose item template
' produces one table row per data item, the right-hand cells of that row, a set of header cells,
' and several hidden buttons and hidden fields that the page keeps references to. Control runs in
' two phases: the build functions create controls and wire DataBinding handlers, and those
' handlers run only when the repeater is data bound. Each handler casts its BindingContainer to
' RepeaterItem and reads named columns (DAC_DESC, INC_MARK, INC_SLNO) from that item's DataItem,
' so every bound row must expose those columns.
Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    Partial Public Class pharmacystore_porequest_aspx
        Inherits Global.PharmacyStore_PORequest

        ''' <summary>
        ''' Fills a per-row text input from the current item. DataItem is typed Object, so the
        ''' column lookup by name is resolved at run time against whatever row object the repeater
        ''' was bound to; a row without the column fails here rather than at compile time. The input
        ''' is disabled only when INC_MARK converts to exactly "Y". For example, "Y" gives Disabled
        ''' = True, while "N" or a database null gives False, because Convert.ToString of DBNull
        ''' yields an empty string.
        ''' </summary>
        Public Sub __DataBinding__control48(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputText = CType(sender, HtmlInputText)
            ' The cast throws InvalidCastException if this control is ever placed somewhere other
            ' than directly inside a repeater item, because BindingContainer would then be a
            ' different control type.
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = Convert.ToString(Container.DataItem("DAC_DESC"), CultureInfo.CurrentCulture)
            target.Disabled = (Convert.ToString(Container.DataItem("INC_MARK")) = "Y")
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control49() As DataBoundLiteralControl
            ' The literal has two static slots and one data-bound slot. It renders static 0, then
            ' bound 0, then static 1, so the output is a line break and indent, then the DAC_DESC
            ' text, then another line break and indent.
            Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            __ctrl.SetStaticString(0, vbCrLf & "                                            ")
            __ctrl.SetStaticString(1, vbCrLf & "                                            ")
            ' Until DataBind reaches this control, the bound slot stays unset and only the two
            ' static strings exist.
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control49
            Return __ctrl
        End Function

        Public Sub __DataBind__control49(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            ' Fills the only bound slot (index 0). As a result, the description appears a second
            ' time in the same cell as plain text, next to the input that also holds it.
            target.SetDataBoundString(0, Convert.ToString(Container.DataItem("DAC_DESC"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control50() As HtmlInputHidden
            ' A hidden input created once per repeater item. Every copy gets the same server ID.
            ' Because each RepeaterItem is a naming container, the rendered client IDs still
            ' differ from row to row, and the shared class gives client script one name to select
            ' all of them by.
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            __ctrl.ID = "authorityhidden"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "authorityhidden")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.Value = ""
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control47() As HtmlTableCell
            ' Assembles one data cell. Children render in the order they are added: whitespace,
            ' the text input, the bound description literal, the hidden input, and closing
            ' whitespace. Reordering the AddParsedSubObject calls reorders the HTML.
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "")
            Dim __ctrl1 As HtmlInputText
            Dim __ctrl2 As DataBoundLiteralControl
            Dim __ctrl3 As HtmlInputHidden
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            __ctrl1 = Me.__BuildControl__control48()
            __parser.AddParsedSubObject(__ctrl1)
            __ctrl2 = Me.__BuildControl__control49()
            __parser.AddParsedSubObject(__ctrl2)
            __ctrl3 = Me.__BuildControl__control50()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control52() As HtmlInputCheckBox
            ' A per-row selection checkbox. Clicking it runs the client-side
            ' toggleSelectionRepeater function and passes the box itself, so the script works with
            ' the element that was clicked rather than with a server value.
            Dim __ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ' ID and Name are both chkselect. The naming container makes the rendered ID unique
            ' per row. The data-indno attribute set during binding is what tells one row's box
            ' apart from another.
            __ctrl.ID = "chkselect"
            __ctrl.Name = "chkselect"
            CType(__ctrl, IAttributeAccessor).SetAttribute("onclick", "toggleSelectionRepeater(this);")
            ' The row-specific attribute cannot be set here, because the data item exists only
            ' once binding runs.
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control52
            Return __ctrl
        End Function

        Public Sub __DataBinding__control52(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputCheckBox = CType(sender, HtmlInputCheckBox)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            ' Copies the row's INC_SLNO into a data-indno attribute. A row whose INC_SLNO is 42
            ' renders data-indno="42" on its checkbox. A null value renders an empty attribute
            ' value.
            CType(target, IAttributeAccessor).SetAttribute("data-indno", Convert.ToString(Container.DataItem("INC_SLNO"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control51() As HtmlTableCell
            ' Centered cell that holds only the selection checkbox, padded with whitespace
            ' literals.
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center;")
            Dim __ctrl1 As HtmlInputCheckBox
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            __ctrl1 = Me.__BuildControl__control52()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control54() As HtmlImage
            ' A per-row image button that starts hidden through its inline display:none style. Any
            ' change to that inline style, or any script that reveals it, decides whether users
            ' ever see it.
            Dim __ctrl As HtmlImage = New HtmlImage()
            __ctrl.Src = "Img/Select.png"
            __ctrl.ID = "imgauto"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "imgauto NewButton")
            __ctrl.Alt = ""
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 18px; display: none; height: 17px; padding: 0px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("title", "Auto Generate")
            ' As with the checkbox, the row key can only be attached once the item's data is
            ' available.
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control54
            Return __ctrl
        End Function

        Public Sub __DataBinding__control54(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlImage = CType(sender, HtmlImage)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            ' Stamps the same INC_SLNO value that the checkbox carries, but under the attribute
            ' name data-incslno. Script that reads one element must use the matching attribute
            ' name.
            CType(target, IAttributeAccessor).SetAttribute("data-incslno", Convert.ToString(Container.DataItem("INC_SLNO"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control53() As HtmlTableCell
            ' Centered cell that wraps the hidden image. The trailing literal holds two line
            ' breaks, which only affects the whitespace in the rendered HTML.
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center;")
            Dim __ctrl1 As HtmlImage
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            __ctrl1 = Me.__BuildControl__control54()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            " & vbCrLf & "                                        "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control16(ByVal __ctrl As HtmlTableCellCollection)
            ' Fills the row's cell collection left to right with thirteen cells. The order of the
            ' Add calls is the column order on screen, and the last three are the
            ' text/hidden-field cell, the checkbox cell and the image cell. Inserting or moving a
            ' column means changing its position here so it still lines up with the headings.
            Dim __ctrl1 As HtmlTableCell = Me.__BuildControl__control17()
            __ctrl.Add(__ctrl1)
            Dim __ctrl10, __ctrl11, __ctrl12, __ctrl13 As HtmlTableCell
            Dim __ctrl2 As HtmlTableCell = Me.__BuildControl__control23()
            __ctrl.Add(__ctrl2)
            Dim __ctrl3 As HtmlTableCell = Me.__BuildControl__control26()
            __ctrl.Add(__ctrl3)
            Dim __ctrl4 As HtmlTableCell = Me.__BuildControl__control29()
            __ctrl.Add(__ctrl4)
            Dim __ctrl5 As HtmlTableCell = Me.__BuildControl__control32()
            __ctrl.Add(__ctrl5)
            Dim __ctrl6 As HtmlTableCell = Me.__BuildControl__control34()
            __ctrl.Add(__ctrl6)
            Dim __ctrl7 As HtmlTableCell = Me.__BuildControl__control37()
            __ctrl.Add(__ctrl7)
            Dim __ctrl8 As HtmlTableCell = Me.__BuildControl__control39()
            __ctrl.Add(__ctrl8)
            Dim __ctrl9 As HtmlTableCell = Me.__BuildControl__control41()
            __ctrl.Add(__ctrl9)
            __ctrl10 = Me.__BuildControl__control43()
            __ctrl.Add(__ctrl10)
            __ctrl11 = Me.__BuildControl__control47()
            __ctrl.Add(__ctrl11)
            __ctrl12 = Me.__BuildControl__control51()
            __ctrl.Add(__ctrl12)
            __ctrl13 = Me.__BuildControl__control53()
            __ctrl.Add(__ctrl13)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As HtmlTableRow
            ' The row for a single item, with server ID trmast. It is repeated once per data item
            ' and kept unique through each item's naming container. TemplateControl is set to the
            ' page so that paths and resources resolve relative to the page.
            Dim __ctrl As HtmlTableRow = New HtmlTableRow()
            __ctrl.TemplateControl = Me
            __ctrl.ID = "trmast"
            ' The row's own Cells collection is passed in and filled in place, so the row is
            ' complete before it is returned.
            Me.__BuildControl__control16(__ctrl.Cells)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control14(ByVal __ctrl As Control)
            ' Item template body. The repeater calls it once per data item, passing that item's
            ' container as the control to fill. Whitespace and tag text are emitted as literals
            ' before and after the row.
            Dim __ctrl1 As HtmlTableRow
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                <body>" & vbCrLf & "                                    "))
            __ctrl1 = Me.__BuildControl__control15()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </body>" & vbCrLf & "                            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control55(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </table>" & vbCrLf & "                            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlrptIndentAuthorize() As Repeater
            ' Creates the repeater and stores it in the page field first, so page code can reach
            ' it through rptIndentAuthorize. Each template is a delegate that runs when the
            ' repeater instantiates its content: the header once, the item template for each data
            ' item, and the footer once. With an empty data source, no item rows are produced.
            Dim __ctrl As Repeater = New Repeater()
            Me.rptIndentAuthorize = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control13))
            __ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control14))
            __ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control55))
            ' The ID is assigned after the templates are configured. Until DataBind or view-state
            ' restoration creates the items, the templates have produced no controls.
            __ctrl.ID = "rptIndentAuthorize"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlButton1() As Button
            ' A server button that the page keeps a reference to. It has empty text and is hidden
            ' by the "hide" CSS class, but it is still rendered into the markup.
            ' ApplyStyleSheetSkin applies the page theme's stylesheet skin, if one is defined,
            ' before the other properties are set.
            Dim __ctrl As Button = New Button()
            Me.Button1 = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Button1"
            __ctrl.Text = ""
            __ctrl.CssClass = "hide"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlButton2() As Button
            ' Built the same way as Button1: referenced by the page, with empty text, and hidden
            ' by the same CSS class.
            Dim __ctrl As Button = New Button()
            Me.Button2 = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Button2"
            __ctrl.Text = ""
            __ctrl.CssClass = "hide"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtndisp() As HtmlInputButton
            ' HTML button with type=button, so clicking it does not submit the form by itself. It
            ' is hidden with an inline style and stored in the btndisp field for page code.
            Dim __ctrl As HtmlInputButton = New HtmlInputButton()
            Me.btndisp = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            __ctrl.ID = "btndisp"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnautogen() As HtmlInputButton
            ' Same setup as btndisp, stored in the btnautogen field: a non-submitting button
            ' hidden by an inline style.
            Dim __ctrl As HtmlInputButton = New HtmlInputButton()
            Me.btnautogen = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            __ctrl.ID = "btnautogen"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnincslno() As HtmlInputHidden
            ' Page-level hidden field. Its Value travels with the form, so a value written to it
            ' on the client can be read from hdnincslno.Value on the server after a postback, and
            ' the reverse also works.
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnincslno = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnincslno"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnRateman() As HtmlInputHidden
            ' Another page-level hidden field that the page keeps a reference to. It round-trips
            ' its Value through postbacks in the same way as hdnincslno.
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnRateman = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnRateman"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnqtyeman() As HtmlInputHidden
            ' Hidden field stored in hdnqtyeman, built exactly like the other page-level hidden
            ' inputs.
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnqtyeman = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnqtyeman"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnfreeman() As HtmlInputHidden
            ' Hidden field stored in hdnfreeman, built exactly like the other page-level hidden
            ' inputs.
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnfreeman = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnfreeman"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control57() As HtmlTableCell
            ' First of a series of header cells, each built the same way: a th element with an ID
            ' and one caption literal. These cells are not stored in page fields, so code that
            ' needs one must locate it by its ID.
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("th")
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "")
            __ctrl.ID = "thindno"
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                Indent#" & vbCrLf & "                                            "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control58() As HtmlTableCell
            ' Header caption for the item column. It is left-aligned because its style attribute
            ' is left empty.
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("th")
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "")
            __ctrl.ID = "thitem"
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                Item" & vbCrLf & "                                            "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control59() As HtmlTableCell
            ' Header caption for the combination column, also left-aligned.
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("th")
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "")
            __ctrl.ID = "thcomb"
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                Combination" & vbCrLf & "                                            "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control60() As HtmlTableCell
            ' Header caption for the manufacturer column, also left-aligned.
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("th")
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "")
            __ctrl.ID = "thmanuf"
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                Manufacturer" & vbCrLf & "                                            "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control61() As HtmlTableCell
            ' Numeric headings, starting with this one, are right-aligned so they line up with
            ' numeric cell content. Text headings leave the style empty.
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("th")
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "text-align: right;")
            __ctrl.ID = "thstorestk"
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                Store Stock" & vbCrLf & "                                            "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control62() As HtmlTableCell
            ' Right-aligned caption for the location stock column.
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("th")
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "text-align: right;")
            __ctrl.ID = "thlocstock"
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                Loc.Stock" & vbCrLf & "                                            "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control63() As HtmlTableCell
            ' Right-aligned caption for the quantity column.
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("th")
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "text-align: right;")
            __ctrl.ID = "thqty"
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                Quantity" & vbCrLf & "                                            "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control64() As HtmlTableCell
            ' Right-aligned caption for the free quantity column.
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("th")
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "text-align: right;")
            __ctrl.ID = "thFree"
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                Free" & vbCrLf & "                                            "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control65() As HtmlTableCell
            ' Right-aligned caption for the rate column.
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("th")
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "text-align: right;")
            __ctrl.ID = "thRate"
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                Rate" & vbCrLf & "                                            "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control66() As HtmlTableCell
            ' Right-aligned amount heading. Its ID is th1, so it does not follow the descriptive
            ' ID pattern of its neighbours.
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("th")
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "text-align: right;")
            __ctrl.ID = "th1"
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                Amt" & vbCrLf & "                                            "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control67() As HtmlTableCell
            ' Right-aligned discount percentage heading with ID th2.
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("th")
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "text-align: right;")
            __ctrl.ID = "th2"
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                Disc(%)" & vbCrLf & "                                            "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control68() As HtmlTableCell
            ' Right-aligned net amount heading with ID th3.
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("th")
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "text-align: right;")
            __ctrl.ID = "th3"
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                Net Amt" & vbCrLf & "                                            "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control69() As HtmlTableCell
            ' Right-aligned caption for the sales quantity column.
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("th")
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "text-align: right;")
            __ctrl.ID = "thSales"
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                Sales Qty" & vbCrLf & "                                            "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control70() As HtmlTableCell
            ' The supplier heading is a text column, so it is left-aligned with an empty style
            ' like the other text headings.
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("th")
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "")
            __ctrl.ID = "thsup"
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                Supplier" & vbCrLf & "                                            "))
            Return __ctrl
        End Function
    End Class
End Namespace
