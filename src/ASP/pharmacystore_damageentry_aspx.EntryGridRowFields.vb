Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class pharmacystore_damageentry_aspx
    Inherits Global.PharmacyStore_DamageEntry

    ''' <summary>
    ''' Builds hidden input fields for each row of a Repeater and fills them from that row's data
    ''' item, so every rendered row carries its column values as plain strings in the page. Each
    ''' field comes from a pair of methods. A builder creates the HtmlInputHidden, gives it a fixed
    ''' ID and hooks up its data-binding handler. That handler reads one named column from the row's
    ''' DataItem and writes it to Value using the current culture. All handlers share the same cast
    ''' chain, from sender to BindingContainer to RepeaterItem, and the last field stores the row's
    ''' one-based position instead of a column.
    ''' </summary>
    Public Sub __DataBinding__control36(ByVal sender As Object, ByVal e As EventArgs)
        Dim ctrl As HtmlInputHidden = CType(sender, HtmlInputHidden)
        ' BindingContainer is the RepeaterItem that owns this row, so DataItem is the record bound
        ' to that row. CType throws InvalidCastException if the control is placed anywhere but
        ' inside a RepeaterItem.
        Dim container As RepeaterItem = CType(ctrl.BindingContainer, RepeaterItem)
        ' Convert.ToString returns an empty string for Nothing and for DBNull, so a missing value
        ' produces an empty field rather than an exception.
        ctrl.Value = Convert.ToString(container.DataItem("ITC_DOCNO"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' The attribute makes the debugger step over this builder. The builder runs once per row when
    ''' the template is instantiated, so each row gets its own HtmlInputHidden instance.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control37() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ' Ties the control to this page as its template owner, so template-relative behaviour
        ' resolves against the page.
        ctrl.TemplateControl = Me
        ' Writes the type attribute explicitly through IAttributeAccessor, so the rendered tag
        ' always carries type="hidden".
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' The same ID repeats in every row; the RepeaterItem acts as the naming container, so the
        ' rendered UniqueID and ClientID still differ per row.
        ctrl.ID = "hiditemdocdt"
        ' The handler has to be attached before DataBind reaches this control; without it, Value
        ' stays empty when the row is bound.
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control37
        Return ctrl
    End Function

    Public Sub __DataBinding__control37(ByVal sender As Object, ByVal e As EventArgs)
        Dim ctrl As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(ctrl.BindingContainer, RepeaterItem)
        ' The field ID ends in "docdt" but the value is read from the column ITD_DOCDT. Formatting
        ' follows CurrentCulture, so a date value renders in the server culture's date pattern.
        ctrl.Value = Convert.ToString(container.DataItem("ITD_DOCDT"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control38() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditemitcslno"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control38
        Return ctrl
    End Function

    Public Sub __DataBinding__control38(ByVal sender As Object, ByVal e As EventArgs)
        Dim ctrl As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(ctrl.BindingContainer, RepeaterItem)
        ' Whatever the column holds is converted to text, so a numeric serial number such as 3
        ' becomes "3".
        ctrl.Value = Convert.ToString(container.DataItem("ITC_SLNO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control39() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditemprate"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control39
        Return ctrl
    End Function

    Public Sub __DataBinding__control39(ByVal sender As Object, ByVal e As EventArgs)
        Dim ctrl As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(ctrl.BindingContainer, RepeaterItem)
        ' Numeric values are formatted with CurrentCulture. For example, 12.5 becomes "12.5" under
        ' a dot-decimal culture and "12,5" under a comma-decimal culture, so anything parsing this
        ' field must use the same culture.
        ctrl.Value = Convert.ToString(container.DataItem("ITN_PRATE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control40() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditempurtype"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control40
        Return ctrl
    End Function

    Public Sub __DataBinding__control40(ByVal sender As Object, ByVal e As EventArgs)
        Dim ctrl As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(ctrl.BindingContainer, RepeaterItem)
        ' This fills the hidden field for the purchase-type column, copied to Value unchanged as
        ' text.
        ctrl.Value = Convert.ToString(container.DataItem("ITC_PURTYPE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control41() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditemmrptype"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control41
        Return ctrl
    End Function

    Public Sub __DataBinding__control41(ByVal sender As Object, ByVal e As EventArgs)
        Dim ctrl As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(ctrl.BindingContainer, RepeaterItem)
        ' ITC_MRPTYPE is copied as text, alongside the MRP value bound in the next field.
        ctrl.Value = Convert.ToString(container.DataItem("ITC_MRPTYPE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control42() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditemmrprate"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control42
        Return ctrl
    End Function

    Public Sub __DataBinding__control42(ByVal sender As Object, ByVal e As EventArgs)
        Dim ctrl As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(ctrl.BindingContainer, RepeaterItem)
        ' ITN_MRP goes to the field with ID "hiditemmrprate". The separate ITN_ACTMRP column goes
        ' to "hiditemorigmrp" further down, so the two MRP fields can hold different values.
        ctrl.Value = Convert.ToString(container.DataItem("ITN_MRP"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control43() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditemitnstrip"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control43
        Return ctrl
    End Function

    Public Sub __DataBinding__control43(ByVal sender As Object, ByVal e As EventArgs)
        Dim ctrl As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(ctrl.BindingContainer, RepeaterItem)
        ' ITN_STRIP is a numeric-looking column, and its decimal separator depends on
        ' CurrentCulture, as with the rate fields.
        ctrl.Value = Convert.ToString(container.DataItem("ITN_STRIP"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control44() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditemitnbox"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control44
        Return ctrl
    End Function

    Public Sub __DataBinding__control44(ByVal sender As Object, ByVal e As EventArgs)
        Dim ctrl As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(ctrl.BindingContainer, RepeaterItem)
        ' The field ID says "box", but the value comes from the column ITN_PACK.
        ctrl.Value = Convert.ToString(container.DataItem("ITN_PACK"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control45() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditemtxcode"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control45
        Return ctrl
    End Function

    Public Sub __DataBinding__control45(ByVal sender As Object, ByVal e As EventArgs)
        Dim ctrl As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(ctrl.BindingContainer, RepeaterItem)
        ' TX_CODE is copied as text, so a code with leading zeros keeps them only if the column is
        ' already a string.
        ctrl.Value = Convert.ToString(container.DataItem("TX_CODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control46() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditemorigmrp"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control46
        Return ctrl
    End Function

    Public Sub __DataBinding__control46(ByVal sender As Object, ByVal e As EventArgs)
        Dim ctrl As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(ctrl.BindingContainer, RepeaterItem)
        ' ITN_ACTMRP is bound separately from ITN_MRP. Both fields are re-rendered on every bind,
        ' so neither keeps an edited value across a re-bind.
        ctrl.Value = Convert.ToString(container.DataItem("ITN_ACTMRP"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control47() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditemstockable"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control47
        Return ctrl
    End Function

    Public Sub __DataBinding__control47(ByVal sender As Object, ByVal e As EventArgs)
        Dim ctrl As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(ctrl.BindingContainer, RepeaterItem)
        ' MCC_STOCKABLE is stored as its string form. A Boolean column, for example, renders as
        ' "True" or "False".
        ctrl.Value = Convert.ToString(container.DataItem("MCC_STOCKABLE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control48() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditembatchrqd"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control48
        Return ctrl
    End Function

    Public Sub __DataBinding__control48(ByVal sender As Object, ByVal e As EventArgs)
        Dim ctrl As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(ctrl.BindingContainer, RepeaterItem)
        ' MCC_BATCHRQD is converted the same way as the stockable flag, so both fields hold
        ' matching string forms.
        ctrl.Value = Convert.ToString(container.DataItem("MCC_BATCHRQD"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control49() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidSaved"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control49
        Return ctrl
    End Function

    Public Sub __DataBinding__control49(ByVal sender As Object, ByVal e As EventArgs)
        Dim ctrl As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(ctrl.BindingContainer, RepeaterItem)
        ' The SAVED column value is written per row, so each row carries its own saved marker.
        ctrl.Value = Convert.ToString(container.DataItem("SAVED"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control50() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidRemoved"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control50
        Return ctrl
    End Function

    Public Sub __DataBinding__control50(ByVal sender As Object, ByVal e As EventArgs)
        Dim ctrl As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(ctrl.BindingContainer, RepeaterItem)
        ' The REMOVED column value is written per row, next to the SAVED marker.
        ctrl.Value = Convert.ToString(container.DataItem("REMOVED"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control51() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidTxnsalper"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control51
        Return ctrl
    End Function

    Public Sub __DataBinding__control51(ByVal sender As Object, ByVal e As EventArgs)
        Dim ctrl As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(ctrl.BindingContainer, RepeaterItem)
        ' TXN_SALPER is numeric-looking, so the CurrentCulture decimal-separator rule applies here
        ' too.
        ctrl.Value = Convert.ToString(container.DataItem("TXN_SALPER"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control52() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' The ID differs from "hiditemitcslno" only by letter case and the "itc" part, and the two
        ' fields carry different data.
        ctrl.ID = "hidItemSlno"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control52
        Return ctrl
    End Function

    ''' <summary>
    ''' This handler takes no column at all. It numbers rows by their position in the Repeater.
    ''' </summary>
    Public Sub __DataBinding__control52(ByVal sender As Object, ByVal e As EventArgs)
        Dim ctrl As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim container As RepeaterItem = CType(ctrl.BindingContainer, RepeaterItem)
        ' ItemIndex is zero-based, so adding 1 gives a one-based number. The third row has
        ' ItemIndex 2 and gets "3". The numbering is recomputed on every bind, so after rows are
        ' removed and re-bound the numbers close up again.
        ctrl.Value = Convert.ToString(container.ItemIndex + 1, CultureInfo.CurrentCulture)
    End Sub
End Class
End Namespace
