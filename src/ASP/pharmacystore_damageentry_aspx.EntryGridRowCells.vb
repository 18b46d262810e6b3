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

    ''' <summary>
    ''' Opens a TableData row. The (3, 2) control renders static 0, bound 0, static 1, bound 1,
    ''' static 2: a centred 3% cell holding the row number, then the 9% cell holding the category
    ''' alias. The trailing static string leaves that second cell open for the hidden inputs built
    ''' next.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control13() As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(3, 2)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                    <tr style=""width: 100%"" class=""TableData"">" & vbCrLf & "                                        <td style=""width: 3%; text-align: center"">" & vbCrLf & "                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 9%"">" & vbCrLf & "                                            ")
        ctrl.SetStaticString(2, vbCrLf & "                                            ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control13
        Return ctrl
    End Function

    ''' <summary>
    ''' ItemIndex is zero-based, so adding 1 numbers rows from 1; the third item (ItemIndex 2) shows
    ''' "3". The number comes from the item's position in the bound data, not from a stored serial,
    ''' so it shifts when rows are removed and the repeater is rebound.
    ''' </summary>
    Public Sub __DataBind__control13(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(container.ItemIndex + 1, CultureInfo.CurrentCulture))
        ' Bound slot 1 shows MCC_ALIAS in the second cell, and a DBNull shows as empty text.
        target.SetDataBoundString(1, Convert.ToString(container.DataItem("MCC_ALIAS"), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' hidCategory holds a hidden copy of MCC_ALIAS in the same cell as the visible alias. The
    ''' hidden copy is posted back with the form; the visible text is not.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control14() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidCategory"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control14
        Return ctrl
    End Function

    Public Sub __DataBinding__control14(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("MCC_ALIAS"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' hidCatCode sits beside hidCategory but binds the MC_CODE column rather than the alias, so
    ''' each row posts back both forms of its category.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control15() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hidCatCode"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control15
        Return ctrl
    End Function

    Public Sub __DataBinding__control15(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("MC_CODE"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Closes the category cell and opens the 28% item cell, with ITC_DESC in bound slot 0. The
    ''' second static string only adds whitespace before the hidden inputs that follow.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control16() As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 28%;"">" & vbCrLf & "                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                            " & vbCrLf & "                                            ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control16
        Return ctrl
    End Function

    Public Sub __DataBind__control16(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(container.DataItem("ITC_DESC"), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' hiditemitcode posts the row's IT_CODE, which is not shown in the cell's text.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control17() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditemitcode"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control17
        Return ctrl
    End Function

    Public Sub __DataBinding__control17(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("IT_CODE"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' hiditemitcdesc repeats ITC_DESC as a posted value alongside the visible description.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control18() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditemitcdesc"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control18
        Return ctrl
    End Function

    Public Sub __DataBinding__control18(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("ITC_DESC"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Closes the item cell and opens the 10% batch cell, with ITC_BATCHNO in bound slot 0.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control19() As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 10%;"">" & vbCrLf & "                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                            ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control19
        Return ctrl
    End Function

    Public Sub __DataBind__control19(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(container.DataItem("ITC_BATCHNO"), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' hiditembatchno posts the same ITC_BATCHNO that the batch cell shows.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control20() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        ctrl.ID = "hiditembatchno"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control20
        Return ctrl
    End Function

    Public Sub __DataBinding__control20(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("ITC_BATCHNO"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Closes the batch cell and opens the 10% expiry cell, with ITD_EXPDATE in bound slot 0.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control21() As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 10%;"">" & vbCrLf & "                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                            ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control21
        Return ctrl
    End Function

    ''' <summary>
    ''' ITD_EXPDATE is converted with the current culture. If the column holds a date, its text,
    ''' including any time part, follows the culture of the thread handling the request.
    ''' </summary>
    Public Sub __DataBind__control21(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(container.DataItem("ITD_EXPDATE"), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' hiditemexpdt posts the same culture-dependent expiry text, so code parsing it back must use
    ''' the same culture that produced it.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control22() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditemexpdt"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control22
        Return ctrl
    End Function

    Public Sub __DataBinding__control22(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("ITD_EXPDATE"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Closes the expiry cell and opens the centred 8% quantity cell.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control23() As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 8%; text-align: center;"">" & vbCrLf & "                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                            " & vbCrLf & "                                            ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control23
        Return ctrl
    End Function

    ''' <summary>
    ''' A DBNull quantity is replaced by 0 before CDbl, so the cell shows "0". FormatNumber with 0
    ''' decimal places rounds to a whole number, and the final TriState.False turns off digit
    ''' grouping. For example, 1234.7 displays as "1235", not "1,235".
    ''' </summary>
    Public Sub __DataBind__control23(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(FormatNumber(CDbl(If(IsDBNull(container.DataItem("DAN_QTY")), 0, container.DataItem("DAN_QTY"))), 0, TriState.UseDefault, TriState.UseDefault, TriState.False), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' hiditemqty holds the raw DAN_QTY text, with no rounding and no null replacement. A DBNull
    ''' quantity therefore posts back as an empty string while the cell shows 0, and 12.4 posts as
    ''' "12.4" while the cell shows "12".
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control24() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditemqty"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control24
        Return ctrl
    End Function

    Public Sub __DataBinding__control24(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("DAN_QTY"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Closes the quantity cell and opens the left-aligned 5% unit cell.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control25() As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 5%; text-align: left; padding-left: 5px"">" & vbCrLf & "                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                            ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control25
        Return ctrl
    End Function

    ''' <summary>
    ''' Maps the one-letter ITC_UNIT code to a label: "N" gives "No", "P" gives "Pack", and every
    ''' other value gives "Box". The comparisons are late-bound on the item's value.
    ''' </summary>
    Public Sub __DataBind__control25(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(If(container.DataItem("ITC_UNIT") = "N", "No", If(container.DataItem("ITC_UNIT") = "P", "Pack", "Box")), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' hiditemunit posts the raw ITC_UNIT letter rather than the label shown, so a row displayed as
    ''' "Box" still posts its original code.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control26() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditemunit"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control26
        Return ctrl
    End Function

    Public Sub __DataBinding__control26(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("ITC_UNIT"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Closes the unit cell and opens the right-aligned 9% rate cell.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control27() As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 9%; text-align: right;"">" & vbCrLf & "                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                            " & vbCrLf & "                                            ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control27
        Return ctrl
    End Function

    ''' <summary>
    ''' A DBNull ITN_PRATE becomes 0, and the rate is shown with InveDecimal digits after the
    ''' decimal point and no grouping. For example, with InveDecimal at 2, a rate of 12.5 shows as
    ''' "12.50".
    ''' </summary>
    Public Sub __DataBind__control27(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(FormatNumber(CDbl(If(IsDBNull(container.DataItem("ITN_PRATE")), 0, container.DataItem("ITN_PRATE"))), InveDecimal, TriState.UseDefault, TriState.UseDefault, TriState.False), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control28() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditemrate"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control28
        Return ctrl
    End Function

    ''' <summary>
    ''' hiditemrate holds the unformatted ITN_PRATE, whose decimal separator comes from the current
    ''' culture. Under a comma-decimal culture, 12.5 is written as "12,5".
    ''' </summary>
    Public Sub __DataBinding__control28(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("ITN_PRATE"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Closes the rate cell and opens the right-aligned 10% amount cell.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control29() As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 10%; text-align: right;"">" & vbCrLf & "                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                            " & vbCrLf & "                                            ")
        AddHandler ctrl.DataBinding, AddressOf __DataBind__control29
        Return ctrl
    End Function

    ''' <summary>
    ''' DAN_AMOUNT uses the same null-to-0 and no-grouping rules, but takes its decimal places from
    ''' ADecimal instead of InveDecimal. Amount and rate can therefore show different precision.
    ''' </summary>
    Public Sub __DataBind__control29(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(FormatNumber(CDbl(If(IsDBNull(container.DataItem("DAN_AMOUNT")), 0, container.DataItem("DAN_AMOUNT"))), ADecimal, TriState.UseDefault, TriState.UseDefault, TriState.False), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' hiditemtotamt posts the raw DAN_AMOUNT, unrounded, with an empty value for DBNull.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control30() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditemtotamt"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control30
        Return ctrl
    End Function

    Public Sub __DataBinding__control30(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("DAN_AMOUNT"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' ApplyStyleSheetSkin(Me) applies the page's stylesheet theme skin first, so the explicit
    ''' ImageUrl, CssClass, ToolTip and CommandName set after it override any skin values. Clicking
    ''' the button bubbles the EditRow command through its RepeaterItem to the repeater's
    ''' ItemCommand event.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control31() As ImageButton
        Dim ctrl As ImageButton = New ImageButton()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ImageButton1"
        ctrl.ImageUrl = "../Img/Edit.png"
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 1px")
        ctrl.CommandName = "EditRow"
        ctrl.CssClass = "NewButton"
        ctrl.ToolTip = "Edit Item"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control31
        Return ctrl
    End Function

    ''' <summary>
    ''' CommandArgument is the 1-based row position (ItemIndex + 1), the same number shown in the
    ''' first cell. The first row's button sends "1", so turning it back into an item index means
    ''' subtracting 1.
    ''' </summary>
    Public Sub __DataBinding__control31(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As ImageButton = CType(sender, ImageButton)
        container = CType(target.BindingContainer, RepeaterItem)
        target.CommandArgument = Convert.ToString(container.ItemIndex + 1, CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Delete button built the same way as the edit button. Its click bubbles the DeleteRow command
    ''' to the repeater's ItemCommand.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control32() As ImageButton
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
        Return ctrl
    End Function

    Public Sub __DataBinding__control32(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As ImageButton = CType(sender, ImageButton)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Uses the same 1-based position as the edit button, so both commands identify a row by
        ' the same number.
        target.CommandArgument = Convert.ToString(container.ItemIndex + 1, CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' hiditemsucode posts SU_CODE, a column that has no visible cell in the row.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control33() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditemsucode"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control33
        Return ctrl
    End Function

    Public Sub __DataBinding__control33(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("SU_CODE"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' hiditembatchqty posts ITNBATCH_QTY as current-culture text. It has no visible cell either.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control34() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditembatchqty"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control34
        Return ctrl
    End Function

    Public Sub __DataBinding__control34(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("ITNBATCH_QTY"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' hiditemdoctype posts ITC_DOCTYPE for the row.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control35() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditemdoctype"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control35
        Return ctrl
    End Function

    Public Sub __DataBinding__control35(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(container.DataItem("ITC_DOCTYPE"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' hiditemdocno is bound through __DataBinding__control36 when its RepeaterItem binds.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control36() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hiditemdocno"
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control36
        Return ctrl
    End Function
End Class
End Namespace
