' Builds the table cells for one row of a Repeater template and fills them from that row's data
' item when the Repeater binds it. Each cell builder creates a td, adds a DataBoundLiteralControl
' for the visible text and sometimes a hidden input holding the raw column value, and attaches
' DataBinding handlers. Each handler casts its sender, reaches the RepeaterItem through
' BindingContainer, and reads one column by name from DataItem. Every visible cell also gets a
' data-indno attribute from INC_SLNO. A final cell hidden with display:none holds inputs that
' start empty.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports System.Globalization
Imports Cylaza.Sysatro.CAS.Core

Namespace ASP
Partial Public Class pharmacystore_porequest_aspx
    Inherits Global.PharmacyStore_PORequest

    ''' <summary>
    ''' Fills the only bound slot of the literal with the row's IND_DATE, formatted by
    ''' GenFunction.GetDateString with the fixed pattern dd/MM/yyyy. A new GenFunction is created
    ''' for each row bound. The outer Convert.ToString only passes through the string the If already
    ''' produced.
    ''' </summary>
    Public Sub __DataBind__control27(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        ' CType throws InvalidCastException if this control is ever bound outside a RepeaterItem,
        ' for example if the markup is moved into another kind of data control. Every handler in
        ' this file depends on the same cast.
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' The If short-circuits, so CDate only sees non-null values: a DBNull IND_DATE renders as
        ' an empty string instead of throwing. A value that is not DBNull but cannot convert to a
        ' date would still throw here.
        target.SetDataBoundString(0, System.Convert.ToString(If(Not IsDBNull(Container.DataItem("IND_DATE")), New GenFunction().GetDateString(CDate(Container.DataItem("IND_DATE")), "dd/MM/yyyy"), ""), System.Globalization.CultureInfo.CurrentCulture))
    End Sub
    ''' <summary>
    ''' The fixed ID is safe to repeat across rows because RepeaterItem is a naming container, so
    ''' each row's copy gets its own client ID prefixed with the item's ID.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control28() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim target As New System.Web.UI.HtmlControls.HtmlInputHidden
        target.ID = "apddocdatehidden"
        target.Attributes("type") = "hidden"
        AddHandler target.DataBinding, AddressOf Me.__DataBinding__control28
        Return target
    End Function
    ''' <summary>
    ''' Stores the raw IND_DATE in the hidden input in the current culture's default format, not the
    ''' dd/MM/yyyy pattern shown in the cell. Any code reading this value must parse it with that
    ''' culture in mind. A DBNull date converts to an empty string.
    ''' </summary>
    Public Sub __DataBinding__control28(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.Value = System.Convert.ToString(Container.DataItem("IND_DATE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    ''' <summary>
    ''' Child order here is render order: the date text first, then the hidden date input, then
    ''' trailing whitespace. The cell's own DataBinding handler runs before its children are bound,
    ''' because Control.DataBind raises the control's event before binding its children.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control26() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim target As New System.Web.UI.HtmlControls.HtmlTableCell("td")
        target.Attributes("style") = "cursor: pointer;"
        target.Attributes("class") = "tditem"
        Dim parser As System.Web.UI.IParserAccessor = target
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        __ctrl = Me.__BuildControl__control27
        parser.AddParsedSubObject(__ctrl)
        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl1 = Me.__BuildControl__control28
        parser.AddParsedSubObject(__ctrl1)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        "))
        AddHandler target.DataBinding, AddressOf Me.__DataBinding__control26
        Return target
    End Function
    ''' <summary>
    ''' Copies INC_SLNO into data-indno. Each visible data cell in this row carries the same value,
    ''' so whichever cell is read on the client gives the same row number.
    ''' </summary>
    Public Sub __DataBinding__control26(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlTableCell = CType(sender, System.Web.UI.HtmlControls.HtmlTableCell)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.Attributes("data-indno") = System.Convert.ToString(Container.DataItem("INC_SLNO"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    ''' <summary>
    ''' A DataBoundLiteralControl built with (2, 1) has two static strings and one bound slot,
    ''' rendered as static 0, bound 0, static 1. Here both static strings are only line breaks and
    ''' indentation around the bound text.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control30() As System.Web.UI.DataBoundLiteralControl
        Dim target As New System.Web.UI.DataBoundLiteralControl(2, 1)
        target.SetStaticString(0, vbCrLf & "                                            " & vbCrLf & "                                            ")
        target.SetStaticString(1, vbCrLf & "                                            ")
        AddHandler target.DataBinding, AddressOf Me.__DataBind__control30
        Return target
    End Function
    ''' <summary>
    ''' Shows OUC_DESC as the cell text. A DBNull description renders as an empty string, because
    ''' Convert.ToString returns empty text for DBNull.
    ''' </summary>
    Public Sub __DataBind__control30(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("OUC_DESC"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub
    ''' <summary>
    ''' Hidden input with a fixed ID, unique per row through the RepeaterItem naming container. It
    ''' pairs the displayed description with its code.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control31() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim target As New System.Web.UI.HtmlControls.HtmlInputHidden
        target.ID = "oucodehidden"
        target.Attributes("type") = "hidden"
        AddHandler target.DataBinding, AddressOf Me.__DataBinding__control31
        Return target
    End Function
    ''' <summary>
    ''' Puts the row's OU_CODE into the hidden input, so the code travels with the form while only
    ''' the description is shown.
    ''' </summary>
    Public Sub __DataBinding__control31(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.Value = System.Convert.ToString(Container.DataItem("OU_CODE"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    ''' <summary>
    ''' Same layout as the date cell: description text, hidden code input, then whitespace. The left
    ''' alignment is set inline, alongside the shared tditem class.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control29() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim target As New System.Web.UI.HtmlControls.HtmlTableCell("td")
        target.Attributes("style") = "cursor: pointer; text-align: left;"
        target.Attributes("class") = "tditem"
        Dim parser As System.Web.UI.IParserAccessor = target
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        __ctrl = Me.__BuildControl__control30
        parser.AddParsedSubObject(__ctrl)
        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl1 = Me.__BuildControl__control31
        parser.AddParsedSubObject(__ctrl1)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        "))
        AddHandler target.DataBinding, AddressOf Me.__DataBinding__control29
        Return target
    End Function
    ''' <summary>
    ''' Gives this cell the same data-indno as the other cells of the row.
    ''' </summary>
    Public Sub __DataBinding__control29(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlTableCell = CType(sender, System.Web.UI.HtmlControls.HtmlTableCell)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.Attributes("data-indno") = System.Convert.ToString(Container.DataItem("INC_SLNO"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    ''' <summary>
    ''' Literal for the order quantity cell. Only the bound slot carries data; both static strings
    ''' are whitespace.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control33() As System.Web.UI.DataBoundLiteralControl
        Dim target As New System.Web.UI.DataBoundLiteralControl(2, 1)
        target.SetStaticString(0, vbCrLf & "                                            ")
        target.SetStaticString(1, vbCrLf & "                                        ")
        AddHandler target.DataBinding, AddressOf Me.__DataBind__control33
        Return target
    End Function
    ''' <summary>
    ''' INN_ORDERFORDAY is converted with the current culture. A fractional value therefore uses
    ''' that culture's decimal separator: 2.5 shows as "2,5" under a culture that uses a comma.
    ''' </summary>
    Public Sub __DataBind__control33(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("INN_ORDERFORDAY"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub
    ''' <summary>
    ''' Right-aligned cell holding only the quantity literal, with no hidden input. The raw value
    ''' exists only as rendered text.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control32() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim target As New System.Web.UI.HtmlControls.HtmlTableCell("td")
        target.Attributes("style") = "cursor: pointer; text-align: right;"
        target.Attributes("class") = "tditem"
        Dim parser As System.Web.UI.IParserAccessor = target
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        __ctrl = Me.__BuildControl__control33
        parser.AddParsedSubObject(__ctrl)
        AddHandler target.DataBinding, AddressOf Me.__DataBinding__control32
        Return target
    End Function
    ''' <summary>
    ''' Repeats the row's INC_SLNO as data-indno on the quantity cell.
    ''' </summary>
    Public Sub __DataBinding__control32(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlTableCell = CType(sender, System.Web.UI.HtmlControls.HtmlTableCell)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.Attributes("data-indno") = System.Convert.ToString(Container.DataItem("INC_SLNO"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    ''' <summary>
    ''' Literal for the mark flag. The bound slot receives a word, not the stored value.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control35() As System.Web.UI.DataBoundLiteralControl
        Dim target As New System.Web.UI.DataBoundLiteralControl(2, 1)
        target.SetStaticString(0, vbCrLf & "                                            ")
        target.SetStaticString(1, vbCrLf & "                                            ")
        AddHandler target.DataBinding, AddressOf Me.__DataBind__control35
        Return target
    End Function
    ''' <summary>
    ''' Maps INC_MARK to a label: only the exact string "Y" gives "Yes". Any other value, including
    ''' "N", an empty string or DBNull (which converts to ""), gives "No".
    ''' </summary>
    Public Sub __DataBind__control35(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.SetDataBoundString(0, System.Convert.ToString(If(System.Convert.ToString(Container.DataItem("INC_MARK")) = "Y", "Yes", "No"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub
    ''' <summary>
    ''' Hidden input hdnmark keeps the stored flag next to its Yes/No label, so the raw value is
    ''' still available.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control36() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim target As New System.Web.UI.HtmlControls.HtmlInputHidden
        target.Attributes("type") = "hidden"
        target.ID = "hdnmark"
        AddHandler target.DataBinding, AddressOf Me.__DataBinding__control36
        Return target
    End Function
    ''' <summary>
    ''' Copies INC_MARK unchanged, so a DBNull flag becomes an empty value here while the cell text
    ''' shows "No".
    ''' </summary>
    Public Sub __DataBinding__control36(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.Value = System.Convert.ToString(Container.DataItem("INC_MARK"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    ''' <summary>
    ''' Cell with the Yes/No label, the hidden raw flag, then whitespace, in that render order.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control34() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim target As New System.Web.UI.HtmlControls.HtmlTableCell("td")
        target.Attributes("style") = "cursor: pointer; text-align: left;"
        target.Attributes("class") = "tditem"
        Dim parser As System.Web.UI.IParserAccessor = target
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        __ctrl = Me.__BuildControl__control35
        parser.AddParsedSubObject(__ctrl)
        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl1 = Me.__BuildControl__control36
        parser.AddParsedSubObject(__ctrl1)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        "))
        AddHandler target.DataBinding, AddressOf Me.__DataBinding__control34
        Return target
    End Function
    ''' <summary>
    ''' Adds the same data-indno to the flag cell.
    ''' </summary>
    Public Sub __DataBinding__control34(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlTableCell = CType(sender, System.Web.UI.HtmlControls.HtmlTableCell)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.Attributes("data-indno") = System.Convert.ToString(Container.DataItem("INC_SLNO"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    ''' <summary>
    ''' Literal for the Username column, with whitespace-only static strings.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control38() As System.Web.UI.DataBoundLiteralControl
        Dim target As New System.Web.UI.DataBoundLiteralControl(2, 1)
        target.SetStaticString(0, vbCrLf & "                                            ")
        target.SetStaticString(1, vbCrLf & "                                        ")
        AddHandler target.DataBinding, AddressOf Me.__DataBind__control38
        Return target
    End Function
    ''' <summary>
    ''' Shows the Username column as stored. DBNull renders as empty text.
    ''' </summary>
    Public Sub __DataBind__control38(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("Username"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub
    ''' <summary>
    ''' Left-aligned cell holding only the user name literal, with no hidden input.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control37() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim target As New System.Web.UI.HtmlControls.HtmlTableCell("td")
        target.Attributes("style") = "cursor: pointer; text-align: left;"
        target.Attributes("class") = "tditem"
        Dim parser As System.Web.UI.IParserAccessor = target
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        __ctrl = Me.__BuildControl__control38
        parser.AddParsedSubObject(__ctrl)
        AddHandler target.DataBinding, AddressOf Me.__DataBinding__control37
        Return target
    End Function
    ''' <summary>
    ''' Repeats INC_SLNO as data-indno on the user name cell.
    ''' </summary>
    Public Sub __DataBinding__control37(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlTableCell = CType(sender, System.Web.UI.HtmlControls.HtmlTableCell)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.Attributes("data-indno") = System.Convert.ToString(Container.DataItem("INC_SLNO"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    ''' <summary>
    ''' Literal for the meditype column, built the same way as the other single-value cells.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control40() As System.Web.UI.DataBoundLiteralControl
        Dim target As New System.Web.UI.DataBoundLiteralControl(2, 1)
        target.SetStaticString(0, vbCrLf & "                                            ")
        target.SetStaticString(1, vbCrLf & "                                        ")
        AddHandler target.DataBinding, AddressOf Me.__DataBind__control40
        Return target
    End Function
    ''' <summary>
    ''' Shows meditype exactly as the data item returns it. The column name must match the data
    ''' source's column for the lookup to succeed.
    ''' </summary>
    Public Sub __DataBind__control40(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("meditype"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub
    ''' <summary>
    ''' Left-aligned cell holding only the meditype literal.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control39() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim target As New System.Web.UI.HtmlControls.HtmlTableCell("td")
        target.Attributes("style") = "cursor: pointer; text-align: left;"
        target.Attributes("class") = "tditem"
        Dim parser As System.Web.UI.IParserAccessor = target
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        __ctrl = Me.__BuildControl__control40
        parser.AddParsedSubObject(__ctrl)
        AddHandler target.DataBinding, AddressOf Me.__DataBinding__control39
        Return target
    End Function
    ''' <summary>
    ''' Repeats INC_SLNO as data-indno on the meditype cell.
    ''' </summary>
    Public Sub __DataBinding__control39(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlTableCell = CType(sender, System.Web.UI.HtmlControls.HtmlTableCell)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.Attributes("data-indno") = System.Convert.ToString(Container.DataItem("INC_SLNO"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    ''' <summary>
    ''' Literal for the re-request flag.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control42() As System.Web.UI.DataBoundLiteralControl
        Dim target As New System.Web.UI.DataBoundLiteralControl(2, 1)
        target.SetStaticString(0, vbCrLf & "                                            ")
        target.SetStaticString(1, vbCrLf & "                                        ")
        AddHandler target.DataBinding, AddressOf Me.__DataBind__control42
        Return target
    End Function
    ''' <summary>
    ''' Only the exact string "Y" in INC_REREQUEST shows "Yes". Every other value shows nothing,
    ''' unlike the mark cell, which shows "No" for its negative case.
    ''' </summary>
    Public Sub __DataBind__control42(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.SetDataBoundString(0, System.Convert.ToString(If(System.Convert.ToString(Container.DataItem("INC_REREQUEST")) = "Y", "Yes", ""), System.Globalization.CultureInfo.CurrentCulture))
    End Sub
    ''' <summary>
    ''' Cell for the re-request label, with no hidden copy of the raw flag.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control41() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim target As New System.Web.UI.HtmlControls.HtmlTableCell("td")
        target.Attributes("style") = "cursor: pointer; text-align: left;"
        target.Attributes("class") = "tditem"
        Dim parser As System.Web.UI.IParserAccessor = target
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        __ctrl = Me.__BuildControl__control42
        parser.AddParsedSubObject(__ctrl)
        AddHandler target.DataBinding, AddressOf Me.__DataBinding__control41
        Return target
    End Function
    ''' <summary>
    ''' Last data cell to receive the row's INC_SLNO as data-indno.
    ''' </summary>
    Public Sub __DataBinding__control41(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.HtmlControls.HtmlTableCell = CType(sender, System.Web.UI.HtmlControls.HtmlTableCell)
        Container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        target.Attributes("data-indno") = System.Convert.ToString(Container.DataItem("INC_SLNO"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    ''' <summary>
    ''' Text box with no DataBinding handler, so it starts empty on every row and gets a value only
    ''' from client script or a postback. The onfocus handler selects its whole content when it
    ''' gains focus.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control44() As System.Web.UI.HtmlControls.HtmlInputText
        Dim target As New System.Web.UI.HtmlControls.HtmlInputText
        target.ID = "supltext"
        target.Attributes("onfocus") = "this.select()"
        target.Attributes("type") = "text"
        target.Value = ""
        target.Attributes("class") = "supplr"
        target.Attributes("style") = "width: 94%;"
        Return target
    End Function

    ''' <summary>
    ''' Hidden input that starts empty and is never bound. It gets a unique per-row ID through the
    ''' RepeaterItem.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control45() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim target As New System.Web.UI.HtmlControls.HtmlInputHidden
        target.ID = "suplhidden"
        target.Attributes("type") = "hidden"
        target.Value = ""
        Return target
    End Function

    ''' <summary>
    ''' A second unbound hidden input, also empty at build time. Nothing in this file writes to it
    ''' after creation.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control46() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim target As New System.Web.UI.HtmlControls.HtmlInputHidden
        target.ID = "suplbeforehidden"
        target.Attributes("type") = "hidden"
        target.Value = ""
        Return target
    End Function

    ''' <summary>
    ''' Cell hidden with display:none. It has no class, no data-indno and no DataBinding handler, so
    ''' it shows nothing for the row. It holds the empty text box and the two empty hidden inputs,
    ''' separated by whitespace literals.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control43() As System.Web.UI.HtmlControls.HtmlTableCell
        Dim target As New System.Web.UI.HtmlControls.HtmlTableCell("td")
        target.Attributes("style") = "display: none;"
        Dim parser As System.Web.UI.IParserAccessor = target
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl = Me.__BuildControl__control44
        parser.AddParsedSubObject(__ctrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl1 = Me.__BuildControl__control45
        parser.AddParsedSubObject(__ctrl1)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl2 = Me.__BuildControl__control46
        parser.AddParsedSubObject(__ctrl2)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        "))
        Return target
    End Function
    ''' <summary>
    ''' Text box that is hidden by its inline style but does get a DataBinding handler, so it
    ''' receives row data when the item binds. The line break inside the style attribute is carried
    ''' into the rendered style text.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control48() As System.Web.UI.HtmlControls.HtmlInputText
        Dim target As New System.Web.UI.HtmlControls.HtmlInputText
        target.Attributes("type") = "text"
        target.Attributes("onfocus") = "this.select()"
        target.ID = "authoritytxt"
        target.Attributes("style") = "border-left: 3px solid red;" & vbCrLf & "                                                width: 91%; display: none;"
        target.Attributes("class") = "authrty"
        AddHandler target.DataBinding, AddressOf Me.__DataBinding__control48
        Return target
    End Function

End Class
End Namespace
