' Builds the read-only numeric cells of one item row inside a Repeater template and fills them
' from that row's data item when the row is data-bound. Each td builder creates the cell, adds a
' visible input from a sibling builder, and for the amount, discount and net value cells also a
' hidden input. It then wires DataBinding handlers. At bind time each handler casts its
' BindingContainer to the RepeaterItem and reads columns such as Quantity, Free_qty, Itn_Prate,
' INN_DISPER and ActAmt from DataItem. Rate and amount round to the digit count in hidrateDecimal
' and net value to the count in hidTotalDecimal, so both page fields must hold whole-number text
' before the Repeater binds.
Imports System.Web.UI
Namespace ASP
Partial Public Class pharmacystore_porequest_aspx
    Inherits Global.PharmacyStore_PORequest

    ''' <summary>
    ''' Fills the quantity input, showing 0 instead of the stored value when the quantity is zero or
    ''' negative.
    ''' </summary>
    Public Sub __DataBinding__control111(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputText
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputText)
        ' The cast requires the input to sit inside a RepeaterItem. In any other container CType
        ' throws InvalidCastException at bind time, and every handler below has the same
        ' requirement.
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' Val gives the numeric value, so a quantity of -3 shows "0" and 5 shows "5". Positive
        ' values are written as stored, with no rounding, through the current culture, so 2.5
        ' shows as "2.5" under en-US settings and "2,5" where the comma is the decimal separator.
        target.Value = System.Convert.ToString(IIf(CDbl(Val(container.DataItem("Quantity"))) <= 0, 0, container.DataItem("Quantity")), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the right-aligned quantity cell tdqty and nests the input returned by
    ''' __BuildControl__control111 between two whitespace literals, the same shape used by every
    ''' cell builder here.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control110() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __tmpControl1 As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        ' Links the cell to this page as its owning template control, as a control declared in the
        ' page markup would be.
        __ctrl.TemplateControl = Me
        ' Right alignment on the cell keeps the numbers flush with the right-aligned inputs inside
        ' it.
        __ctrl.Attributes.Add("style", "text-align: right;")
        __ctrl.ID = "tdqty"

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl


        ' The literals only reproduce the line breaks and indentation around the input in the
        ' rendered HTML. They take no part in binding.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        "))

        __tmpControl1 = __BuildControl__control111()
        __parser.AddParsedSubObject(__tmpControl1)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                    "))

        __BuildControl__control110 = __ctrl
    End Function

    ''' <summary>
    ''' Builds the free-quantity input TxtFQtybind. Like the other visible inputs it renders
    ''' readonly, so its shown value comes only from binding.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control113() As System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputText

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputText

        __ctrl.Attributes.Add("type", "text")

        __ctrl.ID = "TxtFQtybind"

        __ctrl.Attributes.Add("class", "input_allocate4")

        ' Readonly stops typing in the browser, while the value set at bind time is still rendered
        ' and posted with the form.
        __ctrl.Attributes.Add("readonly", "readonly")

        __ctrl.Attributes.Add("style", "width: 80%; text-align: right")

        __ctrl.Attributes.Add("autofill", "off")

        ' The browser receives the handler's return value, so a false result from numOnly cancels
        ' the key.
        __ctrl.Attributes.Add("onkeypress", "return numOnly(event);")


        ' Attaching the handler here defers filling the value until the containing RepeaterItem
        ' binds, when DataItem is available.
        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control113

        __BuildControl__control113 = __ctrl
    End Function

    ''' <summary>
    ''' Copies Free_qty as stored, without the zero floor that the quantity cell applies.
    ''' </summary>
    Public Sub __DataBinding__control113(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputText
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputText)
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.Value = System.Convert.ToString(container.DataItem("Free_qty"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the tdFree cell around the free-quantity input. IDs such as tdFree repeat on every
    ''' row, and each RepeaterItem, as a naming container, prefixes them to keep client IDs unique.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control112() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __tmpControl1 As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        __ctrl.TemplateControl = Me
        __ctrl.Attributes.Add("style", "text-align: right;")
        __ctrl.ID = "tdFree"

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl


        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        "))

        ' The inner input is built first and then parsed into the cell, which makes it a child of
        ' the cell.
        __tmpControl1 = __BuildControl__control113()
        __parser.AddParsedSubObject(__tmpControl1)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                    "))

        __BuildControl__control112 = __ctrl
    End Function

    ''' <summary>
    ''' Builds the rate input txtRatebind, styled and guarded like TxtFQtybind.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control115() As System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputText

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputText

        __ctrl.Attributes.Add("type", "text")

        __ctrl.ID = "txtRatebind"

        __ctrl.Attributes.Add("class", "input_allocate4")

        __ctrl.Attributes.Add("readonly", "readonly")

        __ctrl.Attributes.Add("style", "width: 80%; text-align: right")

        __ctrl.Attributes.Add("autofill", "off")

        __ctrl.Attributes.Add("onkeypress", "return numOnly(event);")


        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control115

        __BuildControl__control115 = __ctrl
    End Function

    ''' <summary>
    ''' Shows Itn_Prate rounded to the digit count in hidrateDecimal, or 0 when the column is
    ''' DBNull.
    ''' </summary>
    Public Sub __DataBinding__control115(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputText
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputText)
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' With Itn_Prate 12.5 and hidrateDecimal "2", FormatNumber returns "12.50". A DBNull rate
        ' takes the outer 0, which Convert.ToString writes as "0". The trimmed text of
        ' hidrateDecimal is converted to the Integer digit count, so it must parse as a whole
        ' number.
        target.Value = System.Convert.ToString(If(IsDBNull(container.DataItem("Itn_Prate")) = False, If(IsDBNull(container.DataItem("Itn_Prate")) = False, FormatNumber(CDbl(container.DataItem("Itn_Prate")), hidrateDecimal.Value.Trim), ""), 0), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Wraps the rate input in the right-aligned tdRate cell.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control114() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __tmpControl1 As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        __ctrl.TemplateControl = Me
        __ctrl.Attributes.Add("style", "text-align: right;")
        __ctrl.ID = "tdRate"

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl


        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        "))

        __tmpControl1 = __BuildControl__control115()
        __parser.AddParsedSubObject(__tmpControl1)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                    "))

        __BuildControl__control114 = __ctrl
    End Function

    ''' <summary>
    ''' Builds the line amount input txtAmt. Unlike the quantity and rate inputs it carries no
    ''' keypress handler, only readonly.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control117() As System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputText

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputText

        __ctrl.Attributes.Add("type", "text")

        __ctrl.ID = "txtAmt"

        __ctrl.Attributes.Add("class", "input_allocate4")

        __ctrl.Attributes.Add("style", "width: 95%;" & vbCrLf & "                                            text-align: right;")

        __ctrl.Attributes.Add("autofill", "off")

        ' Readonly here means the amount changes only through binding or client script, never by
        ' typing.
        __ctrl.Attributes.Add("readonly", "readonly")


        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control117

        __BuildControl__control117 = __ctrl
    End Function

    ''' <summary>
    ''' Shows Quantity times Itn_Prate, rounded to the same digit count as the rate.
    ''' </summary>
    Public Sub __DataBinding__control117(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputText
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputText)
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' The product is late-bound on the two DataItem values. Quantity 4 and rate 12.5 give 50,
        ' which FormatNumber with hidrateDecimal "2" writes as "50.00". This uses the raw
        ' Quantity, so a quantity shown as 0 in tdqty because it is negative still produces a
        ' negative amount here.
        target.Value = System.Convert.ToString(FormatNumber(container.DataItem("Quantity") * container.DataItem("Itn_Prate"), hidrateDecimal.Value.Trim), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds hdnAmt, a hidden field that carries the same line amount as txtAmt with the form.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control118() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl.Attributes.Add("type", "hidden")

        __ctrl.ID = "hdnAmt"


        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control118

        __BuildControl__control118 = __ctrl
    End Function

    Public Sub __DataBinding__control118(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' This is the same expression as txtAmt and the tdAmt title, so change all three together
        ' or the visible, hidden and tooltip amounts will disagree.
        target.Value = System.Convert.ToString(FormatNumber(container.DataItem("Quantity") * container.DataItem("Itn_Prate"), hidrateDecimal.Value.Trim), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds tdAmt, holding txtAmt followed by hdnAmt. The cell also binds itself so that its
    ''' title tooltip shows the amount.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control116() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __tmpControl1 As System.Web.UI.HtmlControls.HtmlInputText
        Dim __tmpControl2 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        __ctrl.TemplateControl = Me
        __ctrl.Attributes.Add("style", "")
        __ctrl.ID = "tdAmt"

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl


        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        "))

        ' txtAmt is added before hdnAmt, so the visible input is the first input child of the
        ' cell.
        __tmpControl1 = __BuildControl__control117()
        __parser.AddParsedSubObject(__tmpControl1)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        "))

        __tmpControl2 = __BuildControl__control118()
        __parser.AddParsedSubObject(__tmpControl2)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                    "))

        ' Control.DataBind raises a control's own DataBinding before binding its children, so this
        ' title is set before the two inputs are filled.
        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control116

        __BuildControl__control116 = __ctrl
    End Function

    Public Sub __DataBinding__control116(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlTableCell
        target = CType(sender, System.Web.UI.HtmlControls.HtmlTableCell)
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' The tooltip text is the same rounded Quantity times Itn_Prate as the inputs, for example
        ' "50.00".
        target.Attributes.Add("title", System.Convert.ToString(FormatNumber(container.DataItem("Quantity") * container.DataItem("Itn_Prate"), hidrateDecimal.Value.Trim), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds the discount input TxtDiscPer, narrower at 50% width and readonly with no keypress
    ''' handler.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control120() As System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputText

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputText

        __ctrl.Attributes.Add("type", "text")

        __ctrl.ID = "TxtDiscPer"

        __ctrl.Attributes.Add("class", "input_allocate4")

        __ctrl.Attributes.Add("style", "width: 50%;" & vbCrLf & "                                            text-align: right;")

        __ctrl.Attributes.Add("autofill", "off")

        __ctrl.Attributes.Add("readonly", "readonly")


        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control120

        __BuildControl__control120 = __ctrl
    End Function

    ''' <summary>
    ''' Writes INN_DISPER as stored, with no rounding and no zero floor.
    ''' </summary>
    Public Sub __DataBinding__control120(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputText
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputText)
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.Value = System.Convert.ToString(container.DataItem("INN_DISPER"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds HdnDiscPer, the hidden twin of TxtDiscPer, bound to the same column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control121() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl.Attributes.Add("type", "hidden")

        __ctrl.ID = "HdnDiscPer"


        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control121

        __BuildControl__control121 = __ctrl
    End Function

    Public Sub __DataBinding__control121(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' This must stay identical to the TxtDiscPer binding so the hidden and visible discounts
        ' match.
        target.Value = System.Convert.ToString(container.DataItem("INN_DISPER"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds tdDiscPer with the visible discount input followed by the hidden one, plus its own
    ''' title binding.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control119() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __tmpControl1 As System.Web.UI.HtmlControls.HtmlInputText
        Dim __tmpControl2 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        __ctrl.TemplateControl = Me
        __ctrl.Attributes.Add("style", "")
        __ctrl.ID = "tdDiscPer"

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl


        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        "))

        __tmpControl1 = __BuildControl__control120()
        __parser.AddParsedSubObject(__tmpControl1)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        "))

        __tmpControl2 = __BuildControl__control121()
        __parser.AddParsedSubObject(__tmpControl2)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                    "))

        ' The cell binds before its children, as with tdAmt.
        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control119

        __BuildControl__control119 = __ctrl
    End Function

    Public Sub __DataBinding__control119(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlTableCell
        target = CType(sender, System.Web.UI.HtmlControls.HtmlTableCell)
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' The tooltip shows the same unformatted INN_DISPER value as both discount inputs.
        target.Attributes.Add("title", System.Convert.ToString(container.DataItem("INN_DISPER"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds the net value input txtNetVal, readonly at 80% width.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control123() As System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputText

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputText

        __ctrl.Attributes.Add("type", "text")

        __ctrl.ID = "txtNetVal"

        __ctrl.Attributes.Add("class", "input_allocate4")

        __ctrl.Attributes.Add("style", "width: 80%;" & vbCrLf & "                                            text-align: right;")

        __ctrl.Attributes.Add("autofill", "off")

        __ctrl.Attributes.Add("readonly", "readonly")


        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control123

        __BuildControl__control123 = __ctrl
    End Function

    ''' <summary>
    ''' Shows ActAmt rounded to the hidTotalDecimal digit count when it is positive, otherwise 0.
    ''' </summary>
    Public Sub __DataBinding__control123(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputText
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputText)
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' For ActAmt 1234.5 and hidTotalDecimal "2", the value passes the greater-than-zero test
        ' and FormatNumber gives "1,234.50" under en-US settings, since it groups digits by
        ' default. ActAmt 0 or -10 fails the test and gives "0". Net value uses hidTotalDecimal,
        ' not hidrateDecimal, so its precision can differ from amount and rate.
        target.Value = System.Convert.ToString(If(CDbl(Val(container.DataItem("ActAmt"))) > 0, If(IsDBNull(container.DataItem("ActAmt")) = False, FormatNumber(CDbl(container.DataItem("ActAmt")), hidTotalDecimal.Value.Trim), ""), 0), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds hdnNetVal, the hidden twin of txtNetVal.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control124() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        __ctrl.Attributes.Add("type", "hidden")

        __ctrl.ID = "hdnNetVal"


        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control124

        __BuildControl__control124 = __ctrl
    End Function

    Public Sub __DataBinding__control124(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden
        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' This is identical to the txtNetVal expression, so the hidden and visible net values
        ' always come out the same.
        target.Value = System.Convert.ToString(If(CDbl(Val(container.DataItem("ActAmt"))) > 0, If(IsDBNull(container.DataItem("ActAmt")) = False, FormatNumber(CDbl(container.DataItem("ActAmt")), hidTotalDecimal.Value.Trim), ""), 0), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds tdNetValue with txtNetVal then hdnNetVal, and wires the cell's own title binding.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control122() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTableCell

        Dim __tmpControl1 As System.Web.UI.HtmlControls.HtmlInputText
        Dim __tmpControl2 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        __ctrl.TemplateControl = Me
        __ctrl.Attributes.Add("style", "")
        __ctrl.ID = "tdNetValue"

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl


        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        "))

        __tmpControl1 = __BuildControl__control123()
        __parser.AddParsedSubObject(__tmpControl1)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        "))

        __tmpControl2 = __BuildControl__control124()
        __parser.AddParsedSubObject(__tmpControl2)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                    "))

        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control122

        __BuildControl__control122 = __ctrl
    End Function

    ''' <summary>
    ''' Runs before the two net value inputs bind, because the cell is their parent.
    ''' </summary>
    Public Sub __DataBinding__control122(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlTableCell
        target = CType(sender, System.Web.UI.HtmlControls.HtmlTableCell)
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' The tooltip on the net value cell shows the same net amount as txtNetVal and hdnNetVal.
        target.Attributes.Add("title", System.Convert.ToString(If(CDbl(Val(container.DataItem("ActAmt"))) > 0, If(IsDBNull(container.DataItem("ActAmt")) = False, FormatNumber(CDbl(container.DataItem("ActAmt")), hidTotalDecimal.Value.Trim), ""), 0), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds the sales input txtSalesbind, configured like TxtFQtybind and txtRatebind.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control126() As System.Web.UI.HtmlControls.HtmlInputText
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputText

        __ctrl = New System.Web.UI.HtmlControls.HtmlInputText

        __ctrl.Attributes.Add("type", "text")

        __ctrl.ID = "txtSalesbind"

        __ctrl.Attributes.Add("class", "input_allocate4")

        __ctrl.Attributes.Add("readonly", "readonly")

        __ctrl.Attributes.Add("style", "width: 80%; text-align: right")

        __ctrl.Attributes.Add("autofill", "off")

        __ctrl.Attributes.Add("onkeypress", "return numOnly(event);")


        ' The value is filled by __DataBinding__control126 when the containing RepeaterItem binds.
        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control126

        __BuildControl__control126 = __ctrl
    End Function

End Class
End Namespace
