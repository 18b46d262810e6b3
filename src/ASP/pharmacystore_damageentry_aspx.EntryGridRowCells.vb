Imports System.Data.SqlClient
Imports System.Web.UI
Imports System.Web
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports System.Web.Services
Imports System.Globalization

Namespace ASP
Partial Public Class pharmacystore_damageentry_aspx
    Inherits Global.PharmacyStore_DamageEntry

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control13() As DataBoundLiteralControl
        Dim result As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(3, 2)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                    <tr style=""width: 100%"" class=""TableData"">" & vbCrLf & "                                        <td style=""width: 3%; text-align: center"">" & vbCrLf & "                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 9%"">" & vbCrLf & "                                            ")
        ctrl.SetStaticString(2, vbCrLf & "                                            ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control13
        result = ctrl
        Return result
    End Function

    Public Sub __DataBind__control13(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(container.ItemIndex + 1, CultureInfo.CurrentCulture))
        target.SetDataBoundString(1, Convert.ToString(container.DataItem("MCC_ALIAS"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control14() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidCategory"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control14
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control14(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("MCC_ALIAS"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control15() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidCatCode"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control15
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control15(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("MC_CODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control16() As DataBoundLiteralControl
        Dim result As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 28%;"">" & vbCrLf & "                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                            " & vbCrLf & "                                            ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control16
        result = ctrl
        Return result
    End Function

    Public Sub __DataBind__control16(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(container.DataItem("ITC_DESC"), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' The debugger steps over this method.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control17() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' Every row uses this same ID. The row acts as a naming container, so the rendered IDs
        ' differ per row, and lookups by this ID must be made on the row.
        ctrl.ID = "hiditemitcode"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control17
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control17(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        ' Binding expects to sit inside a Repeater item. DataItem is only filled while the row is
        ' being data-bound, so these values are set only on a DataBind call, not on a plain
        ' postback.
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("IT_CODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control18() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditemitcdesc"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control18
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control18(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("ITC_DESC"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control19() As DataBoundLiteralControl
        Dim result As DataBoundLiteralControl
        ' Two static pieces surround one bound value, so the output is piece 0, then the value,
        ' then piece 1. Piece 0 closes the previous cell and opens the next one, so changing it
        ' changes the table layout.
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 10%;"">" & vbCrLf & "                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                            ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control19
        result = ctrl
        Return result
    End Function

    Public Sub __DataBind__control19(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, RepeaterItem)
        ' The batch number is bound twice, here for display and again in hiditembatchno. Both read
        ' ITC_BATCHNO and must stay on the same column.
        target.SetDataBoundString(0, Convert.ToString(container.DataItem("ITC_BATCHNO"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control20() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        ctrl.ID = "hiditembatchno"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control20
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control20(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("ITC_BATCHNO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control21() As DataBoundLiteralControl
        Dim result As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 10%;"">" & vbCrLf & "                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                            ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control21
        result = ctrl
        Return result
    End Function

    Public Sub __DataBind__control21(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(container.DataItem("ITD_EXPDATE"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control22() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditemexpdt"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control22
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control22(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' If the column holds a date, this text follows the current culture's date format. Parsing
        ' it back must use the same culture.
        target.Value = Convert.ToString(container.DataItem("ITD_EXPDATE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control23() As DataBoundLiteralControl
        Dim result As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 8%; text-align: center;"">" & vbCrLf & "                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                            " & vbCrLf & "                                            ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control23
        result = ctrl
        Return result
    End Function

    Public Sub __DataBind__control23(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, RepeaterItem)
        ' A null quantity is replaced with 0 before CDbl, because CDbl cannot convert DBNull. No
        ' decimals and no digit grouping are used, so 1234.6 shows as 1235, not 1,235.
        target.SetDataBoundString(0, Convert.ToString(FormatNumber(CDbl(If(IsDBNull(container.DataItem("DAN_QTY")), 0, container.DataItem("DAN_QTY"))), 0, TriState.UseDefault, TriState.UseDefault, TriState.False), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control24() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditemqty"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control24
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control24(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' This hidden copy holds the raw quantity and is not run through FormatNumber. A null
        ' quantity is stored as an empty string, not 0, so code reading this field must accept an
        ' empty value. Decimals use the current culture's separator, so 12.5 can become "12,5".
        target.Value = Convert.ToString(container.DataItem("DAN_QTY"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control25() As DataBoundLiteralControl
        Dim result As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 5%; text-align: left; padding-left: 5px"">" & vbCrLf & "                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                            ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control25
        result = ctrl
        Return result
    End Function

    Public Sub __DataBind__control25(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Only "N" and "P" have their own labels. Every other unit code, including an unexpected
        ' one, is shown as "Box".
        target.SetDataBoundString(0, Convert.ToString(If(container.DataItem("ITC_UNIT") = "N", "No", If(container.DataItem("ITC_UNIT") = "P", "Pack", "Box")), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control26() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditemunit"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control26
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control26(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("ITC_UNIT"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control27() As DataBoundLiteralControl
        Dim result As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 9%; text-align: right;"">" & vbCrLf & "                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                            " & vbCrLf & "                                            ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control27
        result = ctrl
        Return result
    End Function

    Public Sub __DataBind__control27(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, RepeaterItem)
        ' The number of decimals comes from InveDecimal. For example, if it is 2, a rate of 12.5
        ' shows as 12.50. A null rate shows as 0 formatted the same way.
        target.SetDataBoundString(0, Convert.ToString(FormatNumber(CDbl(If(IsDBNull(container.DataItem("ITN_PRATE")), 0, container.DataItem("ITN_PRATE"))), InveDecimal, TriState.UseDefault, TriState.UseDefault, TriState.False), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control28() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditemrate"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control28
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control28(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' The raw rate is stored here, unrounded. The visible cell may round it, but this field
        ' keeps full precision.
        target.Value = Convert.ToString(container.DataItem("ITN_PRATE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control29() As DataBoundLiteralControl
        Dim result As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 10%; text-align: right;"">" & vbCrLf & "                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                            " & vbCrLf & "                                            ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control29
        result = ctrl
        Return result
    End Function

    Public Sub __DataBind__control29(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Amounts use ADecimal rather than InveDecimal, so rate and amount can show different
        ' precision. A null amount shows as 0.
        target.SetDataBoundString(0, Convert.ToString(FormatNumber(CDbl(If(IsDBNull(container.DataItem("DAN_AMOUNT")), 0, container.DataItem("DAN_AMOUNT"))), ADecimal, TriState.UseDefault, TriState.UseDefault, TriState.False), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control30() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditemtotamt"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control30
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control30(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Holds the raw amount, unrounded and culture-formatted. Code reading it must parse with
        ' the current culture.
        target.Value = Convert.ToString(container.DataItem("DAN_AMOUNT"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control31() As ImageButton
        Dim result As ImageButton
        Dim ctrl As ImageButton = New ImageButton()
        ctrl.TemplateControl = Me
        ' The skin is applied before the properties below are set, so the explicit image, style
        ' and command settings override the skin.
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ImageButton1"
        ctrl.ImageUrl = "../Img/Edit.png"
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 1px")
        ' The command name travels with the click, and the row number travels as CommandArgument.
        ' Both must match what the handler checks.
        ctrl.CommandName = "EditRow"
        ctrl.CssClass = "NewButton"
        ctrl.ToolTip = "Edit Item"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control31
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control31(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As ImageButton = CType(sender, ImageButton)
        container = CType(target.BindingContainer, RepeaterItem)
        ' The argument is one-based: the first row sends "1". Whatever handles EditRow must
        ' subtract 1 before indexing rows.
        target.CommandArgument = Convert.ToString(container.ItemIndex + 1, CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control32() As ImageButton
        Dim result As ImageButton
        Dim ctrl As ImageButton = New ImageButton()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "imgDelete"
        CType(ctrl, IAttributeAccessor).SetAttribute("title", "Clear")
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 2px;" & vbCrLf & "                                                cursor: pointer;")
        ctrl.CssClass = "NewButton"
        ctrl.ImageUrl = "../Img/Clear.png"
        ctrl.ToolTip = "Delete Row"
        ctrl.CommandName = "DeleteRow"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control32
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control32(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As ImageButton = CType(sender, ImageButton)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Same one-based numbering as the edit button, so edit and delete for a row always carry
        ' the same number.
        target.CommandArgument = Convert.ToString(container.ItemIndex + 1, CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control33() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditemsucode"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control33
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control33(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Kept only as a hidden value, with no visible cell, so it returns with the row on
        ' postback.
        target.Value = Convert.ToString(container.DataItem("SU_CODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control34() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditembatchqty"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control34
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control34(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' The batch quantity is hidden only, and it is separate from the damaged quantity in
        ' hiditemqty.
        target.Value = Convert.ToString(container.DataItem("ITNBATCH_QTY"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control35() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditemdoctype"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control35
        result = ctrl
        Return result
    End Function

    Public Sub __DataBinding__control35(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' The document type is carried per row in a hidden field only.
        target.Value = Convert.ToString(container.DataItem("ITC_DOCTYPE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control36() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditemdocno"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control36
        result = ctrl
        Return result
    End Function
End Class
End Namespace
