' Builds the control tree for the "PO Request" page. The tree holds a head with a title,
' stylesheet links and inline script, a From/To date range, a Pending/Processed selector, a
' dropdown, hidden fields that carry values between browser and server, a progress panel, and
' table cells for repeater rows. Each builder function creates one control, stores it in the
' matching page field where there is one, and returns it to its parent builder, which attaches it
' through IParserAccessor. Fixed markup comes from consecutive slices of one string resource that
' is loaded once for all instances. Row cells fill themselves through DataBinding handlers that
' read columns of the current RepeaterItem.
Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    Partial Public Class pharmacystore_porequest_aspx
        Inherits Global.PharmacyStore_PORequest
        Implements System.Web.SessionState.IRequiresSessionState

        ''' <summary>
        ''' Shared by all instances of the page, so the resource read and the dependency setup in
        ''' the constructor run only for the first instance created.
        ''' </summary>
        Private Shared __initialized As Boolean

        <DebuggerNonUserCode()>
        Public Sub New()
            ' Set on every instance, before the one-time block, so each page object knows its own
            ' virtual path.
            Me.AppRelativeVirtualPath = "~/PharmacyStore/PORequest.aspx"
            If Not __initialized Then
                ' Later render and literal calls read the page's fixed markup as offset and length
                ' slices of this resource, so it must be loaded before any rendering.
                __stringResource = Me.ReadStringResource()
                ' Dim with upper bound 1 makes two slots: the markup file and its code-behind
                ' file.
                Dim dependencies(1) As String
                dependencies(0) = "~/PharmacyStore/PORequest.aspx"
                dependencies(1) = "~/PharmacyStore/PORequest.aspx.vb"
                __fileDependencies = GetWrappedFileDependencies(dependencies)
                ' Set last, so a failure during setup leaves the flag False and the next instance
                ' tries again.
                __initialized = True
            End If
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                ' False turns off name-based wiring of page events, so handlers such as a load
                ' handler run only if they are attached explicitly.
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlTitle
            Dim title As New HtmlTitle()
            ' AddParsedSubObject adds the literal as a child, so the title renders the text "PO
            ' Request".
            Dim parser As IParserAccessor = title
            parser.AddParsedSubObject(New LiteralControl("PO Request"))
            Return title
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../CSS/EMRStyle.css"
            ' rel and type go in as raw attributes, so they render exactly as written on the link
            ' tag.
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../CSS/EMRPatientRecord.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../CSS/jquery-DT-pagination.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlHead1() As HtmlHead
            ' Head1 is assigned before the children are added, so the page field points to this
            ' same head object while it is being filled.
            Dim head As New HtmlHead("head")
            Head1 = head
            head.ID = "Head1"
            Dim title As HtmlTitle = __BuildControl__control2()
            Dim styleLink As HtmlLink, recordLink As HtmlLink, jqueryUiLink As HtmlLink, paginationLink As HtmlLink
            Dim parser As IParserAccessor = head
            ' The order of these adds sets the child indexes: title 0, then the four links 1 to 4.
            ' __RenderHead1 depends on these indexes.
            parser.AddParsedSubObject(title)
            styleLink = __BuildControl__control3()
            parser.AddParsedSubObject(styleLink)
            recordLink = __BuildControl__control4()
            parser.AddParsedSubObject(recordLink)
            jqueryUiLink = __BuildControl__control5()
            parser.AddParsedSubObject(jqueryUiLink)
            paginationLink = __BuildControl__control6()
            parser.AddParsedSubObject(paginationLink)
            ' The delegate replaces the head's default child rendering, so the head renders only
            ' through __RenderHead1 and never by walking its Controls list.
            head.SetRenderMethodDelegate(New RenderMethod(AddressOf __RenderHead1))
            Return head
        End Function

        ''' <summary>
        ''' Writes the head by interleaving children, chosen by index, with slices of the string
        ''' resource. The slices are contiguous: 0+349=349, 349+283=632, 632+21160=21792,
        ''' 21792+3420=25212, and 25212 is where the progress-template literal begins. Changing any
        ''' length means shifting every later offset.
        ''' </summary>
        Private Sub __RenderHead1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
            parameterContainer.Controls(0).RenderControl(__w)
            parameterContainer.Controls(1).RenderControl(__w)
            parameterContainer.Controls(2).RenderControl(__w)
            ' Markup between the second stylesheet link and the next one comes from the resource,
            ' not from a control.
            Me.WriteUTF8ResourceString(__w, 0, 349, True)
            parameterContainer.Controls(3).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 349, 283, True)
            parameterContainer.Controls(4).RenderControl(__w)
            ' This large slice ends partway through a script string, and the next write completes
            ' the jQuery selector with Button1's client id.
            Me.WriteUTF8ResourceString(__w, 632, 21160, True)
            ' ClientID is written rather than a fixed id, so the selector matches the id as
            ' actually rendered, including any naming-container prefix.
            __w.Write(Button1.ClientID)
            ' Ends the click-trigger statement, then opens saveclk, which disables the element
            ' with id saveBTN before the Button2 selector is completed.
            __w.Write("').trigger(""click"");" & vbCrLf & "        }" & vbCrLf & vbCrLf & "        function saveclk() {" & vbCrLf & "            $('#saveBTN').attr('disabled', 'disabled');" & vbCrLf & "            $('#")
            __w.Write(Button2.ClientID)
            ' Finishes the script and the rest of the head after Button2's id.
            Me.WriteUTF8ResourceString(__w, 21792, 3420, True)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            ' The ScriptManager is the page's AJAX script manager, which controls such as the
            ' UpdateProgress below need in order to work.
            Dim manager As New ScriptManager()
            ScriptManager1 = manager
            manager.ID = "ScriptManager1"
            Return manager
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control7(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            ' This template body is what the progress panel shows while an asynchronous postback
            ' is running.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""divLoadStatus"" >" & vbCrLf & "                    Processing.. Please Wait..." & vbCrLf & "                </div>" & vbCrLf & "            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControldivLoadMessage() As UpdateProgress
            Dim progress As New UpdateProgress()
            divLoadMessage = progress
            ' The template is kept as a builder delegate, so __BuildControl__control7 runs each
            ' time the progress panel creates its template content.
            progress.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control7))
            progress.ID = "divLoadMessage"
            Return progress
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllbldate() As HtmlGenericControl
            Dim label As New HtmlGenericControl("label")
            lbldate = label
            label.TemplateControl = Me
            label.ID = "lbldate"
            ' The margin is set inline, so the From label lines up with the input that follows.
            CType(label, IAttributeAccessor).SetAttribute("style", "font-weight: bold; margin-left: 21px;")
            Dim parser As IParserAccessor = label
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                From Date" & vbCrLf & "                            "))
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtFrom() As HtmlInputText
            Dim input As New HtmlInputText()
            txtFrom = input
            input.TemplateControl = Me
            input.Name = "txtFrom"
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtFrom"
            ' 10 matches the dd/mm/yyyy placeholder: two day digits, two month digits, four year
            ' digits and two slashes.
            input.MaxLength = 10
            ' Readonly stops typing, so the value is meant to come from the NewCal calendar opened
            ' on click.
            CType(input, IAttributeAccessor).SetAttribute("readonly", "readonly")
            CType(input, IAttributeAccessor).SetAttribute("placeholder", "dd/mm/yyyy")
            CType(input, IAttributeAccessor).SetAttribute("style", "margin-top: 3px; width: 68px;")
            ' The call passes the literal id 'txtFrom', so the calendar finds this input only
            ' while its rendered id stays exactly txtFrom.
            CType(input, IAttributeAccessor).SetAttribute("onclick", "javascript: NewCal('txtFrom', 'ddmmyyyy')")
            Return input
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel1() As HtmlGenericControl
            Dim label As New HtmlGenericControl("label")
            Label1 = label
            label.TemplateControl = Me
            label.ID = "Label1"
            CType(label, IAttributeAccessor).SetAttribute("style", "font-weight: bold; margin-left: 20px;")
            Dim parser As IParserAccessor = label
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                To Date" & vbCrLf & "                            "))
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtTo() As HtmlInputText
            Dim input As New HtmlInputText()
            txtTo = input
            input.TemplateControl = Me
            input.Name = "txtTo"
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtTo"
            ' Same 10-character limit and readonly calendar entry as txtFrom. Here NewCal targets
            ' the literal id 'txtTo'.
            input.MaxLength = 10
            CType(input, IAttributeAccessor).SetAttribute("readonly", "readonly")
            CType(input, IAttributeAccessor).SetAttribute("placeholder", "dd/mm/yyyy")
            CType(input, IAttributeAccessor).SetAttribute("style", "margin-top: 3px; width: 68px;")
            CType(input, IAttributeAccessor).SetAttribute("onclick", "javascript: NewCal('txtTo', 'ddmmyyyy')")
            Return input
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As ListItem
            Dim item As New ListItem()
            ' No Value is set, so ListItem returns the Text "--Select--" as its value.
            item.Text = "--Select--"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(ByVal __ctrl As ListItemCollection)
            Dim item As ListItem = __BuildControl__control10()
            __ctrl.Add(item)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlddlmedtype() As DropDownList
            Dim list As New DropDownList()
            ddlmedtype = list
            list.TemplateControl = Me
            ' The skin is applied before the ID and the attributes, so the explicit settings that
            ' follow take precedence over skin values.
            list.ApplyStyleSheetSkin(Me)
            list.ID = "ddlmedtype"
            CType(list, IAttributeAccessor).SetAttribute("class", "chooseCombo")
            ' 34.0 with UnitType.Percentage renders as a width of 34% of the container.
            Dim width As New Unit(34.0R, UnitType.Percentage)
            list.Width = width
            ' Leaves the list with only the placeholder item. Any real entries have to be added by
            ' other code before rendering.
            __BuildControl__control9(list.Items)
            Return list
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As ListItem
            Dim item As New ListItem()
            item.Value = "PE"
            ' Makes Pending, value PE, the default choice. Processed, value PR, is the only other
            ' option.
            item.Selected = True
            item.Text = "Pending"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As ListItem
            Dim item As New ListItem()
            item.Value = "PR"
            item.Text = "Processed"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlcmbListType() As HtmlSelect
            Dim selectList As New HtmlSelect()
            cmbListType = selectList
            selectList.TemplateControl = Me
            selectList.ID = "cmbListType"
            Dim pendingItem As ListItem = __BuildControl__control11()
            Dim processedItem As ListItem
            Dim parser As IParserAccessor = selectList
            ' Pending is added before Processed, so it appears first in the select.
            parser.AddParsedSubObject(pendingItem)
            processedItem = __BuildControl__control12()
            parser.AddParsedSubObject(processedItem)
            Return selectList
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidTotalDecimal() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            ' The page field keeps a reference, so server code can read or set this hidden value
            ' across postbacks.
            hidTotalDecimal = hidden
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidTotalDecimal"
            Return hidden
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidrateDecimal() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidrateDecimal = hidden
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidrateDecimal"
            Return hidden
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnindno() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hdnindno = hidden
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdnindno"
            Return hidden
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnctrl() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hdnctrl = hidden
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdnctrl"
            Return hidden
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnctrlAuto() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hdnctrlAuto = hidden
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdnctrlAuto"
            Return hidden
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnMode() As HiddenField
            ' HiddenField, unlike the HtmlInputHidden fields above, is a WebControls server
            ' control. It keeps its value in the posted form.
            Dim hidden As New HiddenField()
            hdnMode = hidden
            hidden.TemplateControl = Me
            hidden.ID = "hdnMode"
            Return hidden
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control13(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            ' Resource slice 25212 to 25212+2670 follows directly after the head's final slice of
            ' 21792+3420.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(25212, 2670, True))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As DataBoundLiteralControl
            ' Two static strings around one bound slot: slot 0 static, then the bound value, then
            ' slot 1 static.
            Dim literal As New DataBoundLiteralControl(2, 1)
            literal.SetStaticString(0, vbCrLf & "                                            ")
            literal.SetStaticString(1, vbCrLf & "                                            ")
            AddHandler literal.DataBinding, AddressOf __DataBind__control18
            Return literal
        End Function

        Public Sub __DataBind__control18(ByVal sender As Object, ByVal e As EventArgs)
            Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim item As RepeaterItem = CType(literal.BindingContainer, RepeaterItem)
            ' ItemIndex counts from 0, so the first repeater row shows 1, the second shows 2, and
            ' so on.
            literal.SetDataBoundString(0, Convert.ToString(item.ItemIndex + 1, CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.ID = "incslno"
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler hidden.DataBinding, AddressOf __DataBinding__control19
            Return hidden
        End Function

        Public Sub __DataBinding__control19(ByVal sender As Object, ByVal e As EventArgs)
            Dim hidden As HtmlInputHidden = CType(sender, HtmlInputHidden)
            ' The cast only succeeds inside a Repeater item. Outside one, BindingContainer is not
            ' a RepeaterItem and the cast throws.
            Dim item As RepeaterItem = CType(hidden.BindingContainer, RepeaterItem)
            ' DataItem("INC_SLNO") is a late-bound column lookup on the row object.
            ' Convert.ToString turns a Nothing value into an empty string.
            hidden.Value = Convert.ToString(item.DataItem("INC_SLNO"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.ID = "itnslno"
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            ' This input has no binding handler, so it always renders with an empty value.
            hidden.Value = ""
            Return hidden
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.ID = "uscode"
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler hidden.DataBinding, AddressOf __DataBinding__control21
            Return hidden
        End Function

        Public Sub __DataBinding__control21(ByVal sender As Object, ByVal e As EventArgs)
            Dim hidden As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim item As RepeaterItem = CType(hidden.BindingContainer, RepeaterItem)
            ' Holds the row's US_CODE in the same way that incslno holds INC_SLNO.
            hidden.Value = Convert.ToString(item.DataItem("US_CODE"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdnQunomast"
            AddHandler hidden.DataBinding, AddressOf __DataBinding__control22
            Return hidden
        End Function

        Public Sub __DataBinding__control22(ByVal sender As Object, ByVal e As EventArgs)
            Dim hidden As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim item As RepeaterItem = CType(hidden.BindingContainer, RepeaterItem)
            hidden.Value = Convert.ToString(item.DataItem("QU_NO"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As HtmlTableCell
            ' The cell has no ID, so it is found by position or by its tditem class. Its hidden
            ' inputs get unique client ids because each Repeater item is its own naming container.
            Dim cell As New HtmlTableCell("td")
            CType(cell, IAttributeAccessor).SetAttribute("style", "cursor: pointer; text-align: right;")
            CType(cell, IAttributeAccessor).SetAttribute("class", "tditem")
            Dim rowNumber As DataBoundLiteralControl = __BuildControl__control18()
            Dim incSlno As HtmlInputHidden, itnSlno As HtmlInputHidden, usCode As HtmlInputHidden, quNo As HtmlInputHidden
            Dim parser As IParserAccessor = cell
            ' The row-number literal comes first, then the four hidden inputs, each followed by a
            ' whitespace literal.
            parser.AddParsedSubObject(rowNumber)
            incSlno = __BuildControl__control19()
            parser.AddParsedSubObject(incSlno)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            itnSlno = __BuildControl__control20()
            parser.AddParsedSubObject(itnSlno)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            usCode = __BuildControl__control21()
            parser.AddParsedSubObject(usCode)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            quNo = __BuildControl__control22()
            parser.AddParsedSubObject(quNo)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            AddHandler cell.DataBinding, AddressOf __DataBinding__control17
            Return cell
        End Function

        Public Sub __DataBinding__control17(ByVal sender As Object, ByVal e As EventArgs)
            Dim cell As HtmlTableCell = CType(sender, HtmlTableCell)
            Dim item As RepeaterItem = CType(cell.BindingContainer, RepeaterItem)
            ' Puts the row's INC_SLNO in a data-indno attribute, so script can read the row's key
            ' straight from the cell.
            CType(cell, IAttributeAccessor).SetAttribute("data-indno", Convert.ToString(item.DataItem("INC_SLNO"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As DataBoundLiteralControl
            Dim literal As New DataBoundLiteralControl(2, 1)
            literal.SetStaticString(0, vbCrLf & "                                            ")
            literal.SetStaticString(1, vbCrLf & "                                            ")
            AddHandler literal.DataBinding, AddressOf __DataBind__control24
            Return literal
        End Function

        Public Sub __DataBind__control24(ByVal sender As Object, ByVal e As EventArgs)
            Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim item As RepeaterItem = CType(literal.BindingContainer, RepeaterItem)
            ' Shows IN_NO as visible text. The hidden input built next carries the same value as a
            ' form field.
            literal.SetDataBoundString(0, Convert.ToString(item.DataItem("IN_NO"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.ID = "innohidden"
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler hidden.DataBinding, AddressOf __DataBinding__control25
            Return hidden
        End Function

        Public Sub __DataBinding__control25(ByVal sender As Object, ByVal e As EventArgs)
            Dim hidden As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim item As RepeaterItem = CType(hidden.BindingContainer, RepeaterItem)
            hidden.Value = Convert.ToString(item.DataItem("IN_NO"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            CType(cell, IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
            ' The fixed ID tdindnumb repeats in every row. The Repeater item naming container
            ' keeps each rendered client id distinct.
            cell.ID = "tdindnumb"
            CType(cell, IAttributeAccessor).SetAttribute("class", "tditem")
            Dim indentNumber As DataBoundLiteralControl = __BuildControl__control24()
            Dim hidden As HtmlInputHidden
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(indentNumber)
            hidden = __BuildControl__control25()
            parser.AddParsedSubObject(hidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            AddHandler cell.DataBinding, AddressOf __DataBinding__control23
            Return cell
        End Function

        Public Sub __DataBinding__control23(ByVal sender As Object, ByVal e As EventArgs)
            Dim cell As HtmlTableCell = CType(sender, HtmlTableCell)
            Dim item As RepeaterItem = CType(cell.BindingContainer, RepeaterItem)
            ' This cell gets the same data-indno value from INC_SLNO as the first cell, so either
            ' cell yields the row key.
            CType(cell, IAttributeAccessor).SetAttribute("data-indno", Convert.ToString(item.DataItem("INC_SLNO"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As DataBoundLiteralControl
            ' Same layout as the other row literals: two static whitespace strings around one
            ' bound slot, filled by the attached __DataBind__control27 handler.
            Dim literal As New DataBoundLiteralControl(2, 1)
            literal.SetStaticString(0, vbCrLf & "                                            ")
            literal.SetStaticString(1, vbCrLf & "                                            ")
            AddHandler literal.DataBinding, AddressOf __DataBind__control27
            Return literal
        End Function
    End Class
End Namespace
