' Builds part of the control tree for each Repeater row. The tditem cell holds one text box and a
' run of hidden inputs, and further cells hold read-only text boxes. Each __BuildControl__
' function creates a control, sets its ID and attributes, and subscribes a matching
' __DataBinding__ handler. When DataBind reaches the row, that handler finds the RepeaterItem
' through BindingContainer, reads one column of its DataItem, and writes it into the control's
' Value or the cell's title. Because building happens when the template is instantiated and values
' arrive only at binding, every control is empty until DataBind runs on its item.
Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
Partial Class pharmacystore_porequest_aspx
    Inherits Global.PharmacyStore_PORequest

    ''' <summary>
    ''' Copies the row's ITN_REMAXLVL column into this hidden input as text. Convert.ToString turns
    ''' a DBNull into an empty string, so a row without this value renders value="" instead of
    ''' throwing.
    ''' </summary>
    Public Sub __DataBinding__control94(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        ' For a control inside an item template, BindingContainer is the RepeaterItem. The CType
        ' cast throws InvalidCastException if this control is ever bound outside such an item.
        container = CType(target.BindingContainer, RepeaterItem)
        ' DataItem is indexed by column name through late binding. A column name missing from the
        ' data source fails here at bind time, not at build time.
        target.Value = Convert.ToString(container.DataItem("ITN_REMAXLVL"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    ''' <summary>
    ''' Creates the hdnmedval hidden input and wires its binder. The same ID repeats in every row,
    ''' but RepeaterItem is a naming container, so each row's rendered name and client ID get a
    ''' distinct prefix.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control95() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnmedval"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control95

        Return ctrl

    End Function

    ''' <summary>
    ''' Fills hdnmedval from ITN_REMEDLVL. It follows the same empty-string-on-DBNull rule as the
    ''' other hidden-input binders.
    ''' </summary>
    Public Sub __DataBinding__control95(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("ITN_REMEDLVL"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    ''' <summary>
    ''' Creates hdnminvl. Like every hidden input here, its value is posted back with the form, so
    ''' server code can read it after a postback as long as the controls are rebuilt with the same
    ''' IDs.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control96() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnminvl"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control96

        Return ctrl

    End Function

    ''' <summary>
    ''' Writes ITN_REMINLVL into hdnminvl using the current culture's number formatting. For
    ''' example, 2.5 renders as "2,5" under a culture that uses a comma decimal separator.
    ''' </summary>
    Public Sub __DataBinding__control96(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("ITN_REMINLVL"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    ''' <summary>
    ''' Creates hdnreorderqty. Anything that looks the control up by ID through the RepeaterItem
    ''' depends on the ID set here.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control97() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnreorderqty"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control97

        Return ctrl

    End Function

    ''' <summary>
    ''' Fills hdnreorderqty from ITN_REORDERQTY. A null column leaves the input empty rather than
    ''' zero, unlike the stock text boxes further down, which substitute 0.
    ''' </summary>
    Public Sub __DataBinding__control97(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("ITN_REORDERQTY"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    ''' <summary>
    ''' Creates hdnphastock, whose value comes from INN_PHQOH at bind time.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control98() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnphastock"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control98

        Return ctrl

    End Function

    ''' <summary>
    ''' Reads INN_PHQOH from the row. The hidden input receives whatever text Convert.ToString
    ''' produces for that value, with no rounding or padding.
    ''' </summary>
    Public Sub __DataBinding__control98(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("INN_PHQOH"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    ''' <summary>
    ''' Creates hdnstrqoh, the hidden input that carries INN_STQOH.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control99() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnstrqoh"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control99

        Return ctrl

    End Function

    ''' <summary>
    ''' Copies INN_STQOH into hdnstrqoh. If the column is absent from the bound source, the row
    ''' fails during DataBind.
    ''' </summary>
    Public Sub __DataBinding__control99(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("INN_STQOH"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    ''' <summary>
    ''' Creates hdnQuno. Its binder fills it from QU_NO.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control100() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnQuno"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control100

        Return ctrl

    End Function

    ''' <summary>
    ''' Writes QU_NO as text. Numeric values use the current culture and strings pass through
    ''' unchanged.
    ''' </summary>
    Public Sub __DataBinding__control100(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("QU_NO"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    ''' <summary>
    ''' Creates hidIndentDate. Here the ID is assigned before the type attribute, and the binder
    ''' formats a date instead of copying raw text.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control101() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        ctrl.ID = "hidIndentDate"
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control101

        Return ctrl

    End Function

    ''' <summary>
    ''' Fills hidIndentDate with the row's date column in a fixed day/month/year form, independent
    ''' of the server culture.
    ''' </summary>
    Public Sub __DataBinding__control101(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' CDate converts the column value. ToString with InvariantCulture and "dd/MM/yyyy" then
        ' fixes the layout, so day 5 of month 3 becomes "05/03/" plus the four-digit year, even
        ' where the current culture puts the month first. The outer Convert.ToString receives a
        ' string and returns it as is. A DBNull in this column makes CDate throw, so every bound
        ' row must carry a date.
        target.Value = Convert.ToString(CDate(container.DataItem("date")).ToString("dd/MM/yyyy", CultureInfo.InvariantCulture), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    ''' <summary>
    ''' Builds the tditem cell. The text box from __BuildControl__control80 is added first, then 21
    ''' hidden inputs from __BuildControl__control81 through __BuildControl__control101, each
    ''' preceded by a LiteralControl holding a line break and indentation. Children render, and sit
    ''' in Controls, in exactly this order, so reordering the calls changes the markup and any
    ''' index-based access. Lookups by ID are not affected.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control79() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        ' Sets this page as the cell's TemplateControl, so URL resolution for the cell goes
        ' through the page.
        ctrl.TemplateControl = Me

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "")

        ctrl.ID = "tditem"

        Dim parser As System.Web.UI.IParserAccessor

        ' Going through IParserAccessor adds children the same way the page parser does for markup
        ' nested in the tag. For an HTML container control, AddParsedSubObject appends the object
        ' to its Controls collection.
        parser = ctrl

        ' The literals only reproduce the whitespace between tags. Removing them changes the
        ' rendered spacing but not what posts back.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl = Me.__BuildControl__control80()
        parser.AddParsedSubObject(__ctrl)

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))

        Dim __ctrl0 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl0 = Me.__BuildControl__control81()
        parser.AddParsedSubObject(__ctrl0)

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))

        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl1 = Me.__BuildControl__control82()
        parser.AddParsedSubObject(__ctrl1)

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))

        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl2 = Me.__BuildControl__control83()
        parser.AddParsedSubObject(__ctrl2)

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))

        Dim __ctrl3 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl3 = Me.__BuildControl__control84()
        parser.AddParsedSubObject(__ctrl3)

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))

        Dim __ctrl4 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl4 = Me.__BuildControl__control85()
        parser.AddParsedSubObject(__ctrl4)

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))

        Dim __ctrl5 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl5 = Me.__BuildControl__control86()
        parser.AddParsedSubObject(__ctrl5)

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))

        Dim __ctrl6 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl6 = Me.__BuildControl__control87()
        parser.AddParsedSubObject(__ctrl6)

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))

        Dim __ctrl7 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl7 = Me.__BuildControl__control88()
        parser.AddParsedSubObject(__ctrl7)

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))

        Dim __ctrl8 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl8 = Me.__BuildControl__control89()
        parser.AddParsedSubObject(__ctrl8)

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))

        Dim __ctrl9 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl9 = Me.__BuildControl__control90()
        parser.AddParsedSubObject(__ctrl9)

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))

        Dim __ctrl10 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl10 = Me.__BuildControl__control91()
        parser.AddParsedSubObject(__ctrl10)

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))

        Dim __ctrl11 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl11 = Me.__BuildControl__control92()
        parser.AddParsedSubObject(__ctrl11)

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))

        Dim __ctrl12 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl12 = Me.__BuildControl__control93()
        parser.AddParsedSubObject(__ctrl12)

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))

        Dim __ctrl13 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl13 = Me.__BuildControl__control94()
        parser.AddParsedSubObject(__ctrl13)

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))

        Dim __ctrl14 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl14 = Me.__BuildControl__control95()
        parser.AddParsedSubObject(__ctrl14)

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))

        Dim __ctrl15 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl15 = Me.__BuildControl__control96()
        parser.AddParsedSubObject(__ctrl15)

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))

        Dim __ctrl16 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl16 = Me.__BuildControl__control97()
        parser.AddParsedSubObject(__ctrl16)

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))

        Dim __ctrl17 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl17 = Me.__BuildControl__control98()
        parser.AddParsedSubObject(__ctrl17)

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))

        Dim __ctrl18 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl18 = Me.__BuildControl__control99()
        parser.AddParsedSubObject(__ctrl18)

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))

        Dim __ctrl19 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl19 = Me.__BuildControl__control100()
        parser.AddParsedSubObject(__ctrl19)

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))

        Dim __ctrl20 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl20 = Me.__BuildControl__control101()
        parser.AddParsedSubObject(__ctrl20)

        ' The final literal uses shorter indentation, matching the position of the closing td tag.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))

        ' The cell's handler is subscribed after the children are added. DataBind raises a
        ' control's own DataBinding before descending into its children, so the title is set
        ' before the inputs get their values; neither depends on the other.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control79

        Return ctrl

    End Function

    ''' <summary>
    ''' Sets the tditem cell's title attribute from the row's Item column, which the browser shows
    ''' as a tooltip when the pointer rests on the cell.
    ''' </summary>
    Public Sub __DataBinding__control79(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlTableCell

        target = CType(sender, System.Web.UI.HtmlControls.HtmlTableCell)
        container = CType(target.BindingContainer, RepeaterItem)
        ' The title is set through IAttributeAccessor, so it goes straight into the rendered
        ' attributes. A DBNull Item yields an empty title attribute.
        CType(target, System.Web.UI.IAttributeAccessor).SetAttribute("title", Convert.ToString(container.DataItem("Item"), System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    ''' <summary>
    ''' Creates the read-only txtCombbind box. Browsers stop a readonly input from being edited but
    ''' still submit its value, so it posts back along with the hidden inputs.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control103() As System.Web.UI.HtmlControls.HtmlInputText

        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtCombbind"
        ' The input_allocate4 class and the 80% width are shared by every text box in this row,
        ' keeping the columns visually aligned.
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "input_allocate4")
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 80%;")
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("autofill", "off")
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("readonly", "readonly")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control103

        Return ctrl

    End Function

    ''' <summary>
    ''' Shows the row's CMC_DESC in txtCombbind. A DBNull description leaves the box blank.
    ''' </summary>
    Public Sub __DataBinding__control103(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputText

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputText)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("CMC_DESC"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    ''' <summary>
    ''' Builds the tdcomb cell around the txtCombbind box. It has the same whitespace literals as
    ''' tditem, but only one child control.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control102() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        ctrl.TemplateControl = Me

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "")

        ctrl.ID = "tdcomb"

        Dim parser As System.Web.UI.IParserAccessor

        parser = ctrl

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl = Me.__BuildControl__control103()
        parser.AddParsedSubObject(__ctrl)

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))

        ' The cell gets its own binder so its title can repeat the description shown in the box.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control102

        Return ctrl

    End Function

    ''' <summary>
    ''' Copies CMC_DESC into the cell's title. When the 80% wide box cuts a long description off,
    ''' the full text is still shown on hover.
    ''' </summary>
    Public Sub __DataBinding__control102(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlTableCell

        target = CType(sender, System.Web.UI.HtmlControls.HtmlTableCell)
        container = CType(target.BindingContainer, RepeaterItem)
        CType(target, System.Web.UI.IAttributeAccessor).SetAttribute("title", Convert.ToString(container.DataItem("CMC_DESC"), System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    ''' <summary>
    ''' Creates txtManufbind with the same read-only styling as txtCombbind. Its binder reads
    ''' MFC_DESC instead.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control105() As System.Web.UI.HtmlControls.HtmlInputText

        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtManufbind"
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "input_allocate4")
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 80%;")
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("autofill", "off")
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("readonly", "readonly")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control105

        Return ctrl

    End Function

    ''' <summary>
    ''' Puts MFC_DESC into txtManufbind. Empty or DBNull values render as an empty box.
    ''' </summary>
    Public Sub __DataBinding__control105(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputText

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputText)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("MFC_DESC"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    ''' <summary>
    ''' Builds the tdmanuf cell holding txtManufbind. Like tdcomb, it also binds a title so
    ''' truncated text stays readable.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control104() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        ctrl.TemplateControl = Me

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "")

        ctrl.ID = "tdmanuf"

        Dim parser As System.Web.UI.IParserAccessor

        parser = ctrl

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl = Me.__BuildControl__control105()
        parser.AddParsedSubObject(__ctrl)

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control104

        Return ctrl

    End Function

    ''' <summary>
    ''' Sets tdmanuf's title from MFC_DESC, the same column the inner text box shows.
    ''' </summary>
    Public Sub __DataBinding__control104(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlTableCell

        target = CType(sender, System.Web.UI.HtmlControls.HtmlTableCell)
        container = CType(target.BindingContainer, RepeaterItem)
        CType(target, System.Web.UI.IAttributeAccessor).SetAttribute("title", Convert.ToString(container.DataItem("MFC_DESC"), System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    ''' <summary>
    ''' Creates txtstrstockbind, a read-only box right-aligned for numbers.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control107() As System.Web.UI.HtmlControls.HtmlInputText

        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtstrstockbind"
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "input_allocate4")
        ' The style string contains a line break and indentation. CSS treats these as whitespace,
        ' so both width and text-align take effect.
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 80%;" & vbCrLf & "                                            text-align: right;")
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("autofill", "off")
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("readonly", "readonly")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control107

        Return ctrl

    End Function

    ''' <summary>
    ''' Shows store_stk, substituting 0 when the column is DBNull, so the box reads "0" instead of
    ''' blank.
    ''' </summary>
    Public Sub __DataBinding__control107(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputText

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputText)
        container = CType(target.BindingContainer, RepeaterItem)
        ' The If operator picks the column value when it is not DBNull, otherwise the integer 0.
        ' For example, DBNull renders as "0" and 12.5 renders as "12.5", or "12,5" under a
        ' comma-decimal culture. The column is read twice, once for the test and once for the
        ' value.
        target.Value = Convert.ToString(If(Not IsDBNull(container.DataItem("store_stk")), container.DataItem("store_stk"), 0), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    ''' <summary>
    ''' Builds tdstorestk. Unlike tditem, tdcomb and tdmanuf, it subscribes no DataBinding handler,
    ''' so the cell gets no title. Its only bound content is the inner box.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control106() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        ctrl.TemplateControl = Me

        ' The cell is right-aligned here, and the inner box sets its own text alignment
        ' separately, so both the box's position and its digits sit on the right.
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "text-align: right;")

        ctrl.ID = "tdstorestk"

        Dim parser As System.Web.UI.IParserAccessor

        parser = ctrl

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl = Me.__BuildControl__control107()
        parser.AddParsedSubObject(__ctrl)

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))

        Return ctrl

    End Function

    ''' <summary>
    ''' Creates txtlocstockbind with the same read-only, right-aligned styling as txtstrstockbind.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control109() As System.Web.UI.HtmlControls.HtmlInputText

        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtlocstockbind"
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "input_allocate4")
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 80%;" & vbCrLf & "                                            text-align: right;")
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("autofill", "off")
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("readonly", "readonly")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control109

        Return ctrl

    End Function

    ''' <summary>
    ''' Shows Loc_stock, falling back to 0 for DBNull just as the store stock box does.
    ''' </summary>
    Public Sub __DataBinding__control109(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputText

        target = CType(sender, System.Web.UI.HtmlControls.HtmlInputText)
        container = CType(target.BindingContainer, RepeaterItem)
        ' The DBNull test guards only against database nulls. A Nothing DataItem would make the
        ' column lookup fail before the test runs.
        target.Value = Convert.ToString(If(Not IsDBNull(container.DataItem("Loc_stock")), container.DataItem("Loc_stock"), 0), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    ''' <summary>
    ''' Builds tdlocstock around txtlocstockbind. It has no binder of its own, so this cell carries
    ''' no title either.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control108() As System.Web.UI.HtmlControls.HtmlTableCell

        Dim ctrl As System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New System.Web.UI.HtmlControls.HtmlTableCell("td")
        ctrl.TemplateControl = Me

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "text-align: right;")

        ctrl.ID = "tdlocstock"

        Dim parser As System.Web.UI.IParserAccessor

        parser = ctrl

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl = Me.__BuildControl__control109()
        parser.AddParsedSubObject(__ctrl)

        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))

        Return ctrl

    End Function

    ''' <summary>
    ''' Creates TxtQtybind, a right-aligned read-only box that also carries a keypress script.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control111() As System.Web.UI.HtmlControls.HtmlInputText

        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "TxtQtybind"
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "input_allocate4")
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("readonly", "readonly")
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 80%; text-align: right")
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("autofill", "off")
        ' The inline handler returns the result of the client function numOnly. Returning false
        ' from an inline keypress handler cancels the keystroke, so that function's return value
        ' decides which keys are accepted.
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event);")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control111

        Return ctrl

    End Function

End Class
End Namespace
