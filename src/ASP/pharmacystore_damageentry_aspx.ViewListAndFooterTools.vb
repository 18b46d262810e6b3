Namespace ASP
Partial Public Class pharmacystore_damageentry_aspx
    Inherits Global.PharmacyStore_DamageEntry

    '''<summary>
    '''__BuildControl__control122 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBind__control122(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Fills the bound slots of one RptView row. The sender is the row's
        ' DataBoundLiteralControl, and each SetDataBoundString index fills the matching gap
        ' between its static HTML pieces. Indexes 0 to 4 carry serial, date, description, amount
        ' and user name, in that order. Keep them aligned with the literal's markup, or values
        ' land in the wrong cells.
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.DataBoundLiteralControl
        target = CType(sender, System.Web.UI.DataBoundLiteralControl)
        ' BindingContainer is the RepeaterItem that owns the literal. The cast throws
        ' InvalidCastException if this handler is attached to a control that does not sit inside a
        ' Repeater item.
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' ItemIndex is zero-based within the bound data, so the first row shows 1 and the tenth
        ' shows 10. The number comes from the row's position, not from stored data, so it restarts
        ' from 1 on every rebind.
        target.SetDataBoundString(0, System.Convert.ToString(container.ItemIndex + 1, System.Globalization.CultureInfo.CurrentCulture))
        ' DMD_DATE is turned into text and parsed back by CDate under the current culture's rules.
        ' It is then rewritten with the invariant culture as two-digit day, two-digit month and
        ' four-digit year, separated by slashes. The time part is dropped and the output does not
        ' change with the server culture.
        target.SetDataBoundString(1, System.Convert.ToString(CDate(container.DataItem("DMD_DATE").ToString()).ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture), System.Globalization.CultureInfo.CurrentCulture))
        ' A DBNull description becomes an empty string before ProperCase, so a missing value shows
        ' as an empty cell. ProperCase capitalises the first letter of each word and lowercases
        ' the rest, so BROKEN SEAL becomes Broken Seal.
        target.SetDataBoundString(2, System.Convert.ToString(StrConv(CStr(IIf(IsDBNull(container.DataItem("DMC_DESCRIPTION")), "", container.DataItem("DMC_DESCRIPTION"))), VbStrConv.ProperCase), System.Globalization.CultureInfo.CurrentCulture))
        ' A DBNull amount is treated as 0. FormatNumber rounds to ADecimal digits after the
        ' decimal point, and because GroupDigits is TriState.False it writes no thousands
        ' separators. With ADecimal at 2, 1234.5 shows as 1234.50 and a null amount shows as 0.00;
        ' the decimal symbol follows the current culture.
        target.SetDataBoundString(3, System.Convert.ToString(FormatNumber(CDbl(If(IsDBNull(container.DataItem("DMN_AMOUNT")), 0, container.DataItem("DMN_AMOUNT"))), ADecimal, TriState.UseDefault, TriState.UseDefault, TriState.False), System.Globalization.CultureInfo.CurrentCulture))
        ' The user name goes through CStr and ProperCase, so ADMIN USER is shown as Admin User.
        target.SetDataBoundString(4, System.Convert.ToString(StrConv(CStr(container.DataItem("USC_NAME")), VbStrConv.ProperCase), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control123 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control123() As System.Web.UI.WebControls.Label
        ' Builds the per-row label with the fixed text Cancelled. Its visibility is not decided
        ' here: the DataBinding handler wired below sets its style once the row's data is known.
        Dim ctrl As System.Web.UI.WebControls.Label
        ctrl = New System.Web.UI.WebControls.Label

        ' The handler runs when the repeater binds this item, which is when the row's DMC_CANCEL
        ' value is available through the RepeaterItem.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control123

        ctrl.TemplateControl = Me
        ' ApplyStyleSheetSkin applies any matching skin from the page's stylesheet theme first, so
        ' the ID and Text set afterwards take precedence over skin values.
        ctrl.ApplyStyleSheetSkin(Me)
        ' Every row gets a label with ID lblcancel. Each RepeaterItem is a naming container, so
        ' the rendered client ids still differ from row to row.
        ctrl.ID = "lblcancel"
        ctrl.Text = "Cancelled"

        __BuildControl__control123 = ctrl
    End Function

    '''<summary>
    '''__BuildControl__control123 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control123(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Chooses the cancelled label's visibility for each row from that row's DMC_CANCEL column.
        Dim container As System.Web.UI.WebControls.RepeaterItem
        Dim target As System.Web.UI.WebControls.Label
        target = CType(sender, System.Web.UI.WebControls.Label)
        container = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
        ' When DMC_CANCEL equals Y, the label gets display:block; any other value gives
        ' display:none. Both style strings keep cursor: pointer. Either way the label's HTML is
        ' rendered, so it is present in the page even when hidden.
        CType(target, System.Web.UI.IAttributeAccessor).SetAttribute("style", System.Convert.ToString(IIf(container.DataItem("DMC_CANCEL") = "Y", "display:block;cursor: pointer", "display:none;cursor: pointer"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control119 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control119(ByVal __ctrl As System.Web.UI.Control)

        ' Item template body, run once for each data row the repeater creates. Children are added
        ' in render order: a bound literal, a hidden input, a second bound literal, the cancelled
        ' label, then static markup that closes the cell and the row. Reordering these calls
        ' reorders the row's HTML.
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl
        __ctrl1 = Me.__BuildControl__control120
        __parser.AddParsedSubObject(__ctrl1)
        ' The hidden input lives inside a RepeaterItem, so its client id is prefixed per row and
        ' each row carries its own value.
        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl2 = Me.__BuildControl__control121
        __parser.AddParsedSubObject(__ctrl2)
        Dim __ctrl3 As System.Web.UI.DataBoundLiteralControl
        __ctrl3 = Me.__BuildControl__control122
        __parser.AddParsedSubObject(__ctrl3)
        Dim __ctrl4 As System.Web.UI.WebControls.Label
        ' The cancelled label is added after the bound text, so it renders at the end of the same
        ' cell.
        __ctrl4 = Me.__BuildControl__control123
        __parser.AddParsedSubObject(__ctrl4)
        ' Closes the td and tr, so each data item yields one table row. The matching opening tags
        ' must come from the markup earlier in the row, or the table nesting breaks.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                </tr>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))
    End Sub

    '''<summary>
    '''__BuildControl__control124 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control124(ByVal __ctrl As System.Web.UI.Control)

        ' Footer template that only closes tbody and the table. The header template assigned in
        ' __BuildControlRptView has to open them, so changing either side alone produces
        ' unbalanced HTML.
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                </tbody> </table>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))
    End Sub

    '''<summary>
    '''__BuildControlRptView control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRptView() As System.Web.UI.WebControls.Repeater
        ' Creates the repeater that lists entries inside DivView. It is stored in Me.RptView so
        ' page code can bind data to it.
        Dim ctrl As System.Web.UI.WebControls.Repeater
        ctrl = New System.Web.UI.WebControls.Repeater

        Me.RptView = ctrl

        ' The templates are delegates to the builders. Those builders run when the repeater
        ' instantiates its header, each item and its footer during binding, not at this line.
        ctrl.HeaderTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control118)
        ' The item template runs once per data row. The DataBinding handlers on that row's
        ' controls, such as __DataBind__control122 and __DataBinding__control123, then fill it
        ' when DataBind is called.
        ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control119)
        ctrl.FooterTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control124)
        ctrl.ID = "RptView"

        __BuildControlRptView = ctrl
    End Function

    '''<summary>
    '''__BuildControlBtnCancel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlBtnCancel() As System.Web.UI.WebControls.Button
        ' Builds the Close button at the bottom of the list view. It is a server Button, so a
        ' click posts back. The Click trigger created by __BuildControl__control127 makes that
        ' post back update UpdatePanel1 instead of reloading the whole page.
        Dim ctrl As System.Web.UI.WebControls.Button
        ctrl = New System.Web.UI.WebControls.Button

        ' The field gives page code access to this instance; __BuildControlDivView calls this
        ' builder once and adds the result to its children.
        Me.BtnCancel = ctrl

        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "BtnCancel"
        ctrl.CssClass = "NewButton"
        ctrl.Text = " Close[Alt+O] "
        ctrl.ToolTip = "Close Window"
        ' The inline Style attribute is written verbatim into the rendered tag next to the
        ' NewButton class. It sizes the button at 100 by 30 pixels, like the footer buttons.
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "margin-right: 5px; width: 100px; height: 30px;")

        __BuildControlBtnCancel = ctrl
    End Function

    '''<summary>
    '''__BuildControlDivView control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlDivView() As System.Web.UI.HtmlControls.HtmlGenericControl
        ' Builds the list view panel: a one-row filter table, the divViewList wrapper with the
        ' repeater, and a right-aligned Close button.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlGenericControl
        ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")

        Me.DivView = ctrl

        ctrl.TemplateControl = Me
        ctrl.ID = "DivView"
        ' With Visible False, nothing inside DivView is rendered, including the filter inputs and
        ' RptView, until server code sets Visible to True. divremarks differs: it is rendered and
        ' hidden only with CSS display: none.
        ctrl.Visible = False
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "padding: 4px; height: 100%;")

        ' Children are appended through IParserAccessor in the exact order the HTML should appear.
        ' Static markup literals alternate with the server controls made by their builders.
        Dim __parser As System.Web.UI.IParserAccessor = CType(ctrl, System.Web.UI.IParserAccessor)

        ' Opens the filter table; the From caption and the first date input take its first two
        ' cells.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <table style=""width: 100%;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            <tr>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    From" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    "))

        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl1 = Me.__BuildControltxtFromDate
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    To" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    "))

        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl2 = Me.__BuildControltxtToDate
        __parser.AddParsedSubObject(__ctrl2)
        ' The Sl# cell is followed by the txtdmslno input, which holds the serial-number filter.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    Sl#" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    "))

        Dim __ctrl3 As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl3 = Me.__BuildControltxtdmslno
        __parser.AddParsedSubObject(__ctrl3)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    Amount" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    "))

        ' The Amount cell holds two controls, the CmbType drop-down and the txtAmountSearch text
        ' box. Only whitespace separates them, so they render side by side in one cell.
        Dim __ctrl4 As System.Web.UI.WebControls.DropDownList
        __ctrl4 = Me.__BuildControlCmbType
        __parser.AddParsedSubObject(__ctrl4)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    "))

        Dim __ctrl5 As System.Web.UI.HtmlControls.HtmlInputText
        __ctrl5 = Me.__BuildControltxtAmountSearch
        __parser.AddParsedSubObject(__ctrl5)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                <td style=""text-align: right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    "))

        ' Search sits in a right-aligned cell. Like Clear, it is an HtmlInputButton, whose server
        ' event is ServerClick rather than Click.
        Dim __ctrl6 As System.Web.UI.HtmlControls.HtmlInputButton
        __ctrl6 = Me.__BuildControlbtnSearch
        __parser.AddParsedSubObject(__ctrl6)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    "))

        Dim __ctrl7 As System.Web.UI.HtmlControls.HtmlInputButton
        __ctrl7 = Me.__BuildControlbtnClear
        __parser.AddParsedSubObject(__ctrl7)
        ' Closes the filter table and opens divViewList. This is plain HTML inside a literal, not
        ' a server control, so no field refers to it; it wraps the hidden button, the hidden
        ' serial field and the repeater.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            </tr>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </table>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <div id=""divViewList"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        "))

        ' btndisphidden is registered as an async trigger on ServerClick by
        ' __BuildControl__control130 and __BuildControl__control131. Its ServerClick therefore
        ' refreshes UpdatePanel1 without a full page load.
        Dim __ctrl8 As System.Web.UI.HtmlControls.HtmlInputButton
        __ctrl8 = Me.__BuildControlbtndisphidden
        __parser.AddParsedSubObject(__ctrl8)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        "))

        ' hidviewslno is an HtmlInputHidden, so its Value is posted with the form and can be read
        ' on the server during the same post back.
        Dim __ctrl9 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl9 = Me.__BuildControlhidviewslno
        __parser.AddParsedSubObject(__ctrl9)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        "))

        Dim __ctrl10 As System.Web.UI.WebControls.Repeater
        __ctrl10 = Me.__BuildControlRptView
        __parser.AddParsedSubObject(__ctrl10)
        ' Ends divViewList and opens a right-aligned div, so BtnCancel renders below the list at
        ' the right edge.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <div style=""text-align: right;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        "))

        Dim __ctrl11 As System.Web.UI.WebControls.Button
        __ctrl11 = Me.__BuildControlBtnCancel
        __parser.AddParsedSubObject(__ctrl11)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                "))

        __BuildControlDivView = ctrl
    End Function

    '''<summary>
    '''__BuildControltxtremarks control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtremarks() As System.Web.UI.HtmlControls.HtmlTextArea
        ' Builds the two-line text area for the reason entered in divremarks.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlTextArea
        ctrl = New System.Web.UI.HtmlControls.HtmlTextArea

        Me.txtremarks = ctrl

        ctrl.Name = "txtremarks"
        ctrl.ID = "txtremarks"
        ctrl.Rows = 2
        ' With autocomplete off and spellcheck false, the browser neither suggests earlier entries
        ' nor underlines words. The class Mandatory is only a CSS class; this builder adds no
        ' server-side validation.
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("spellcheck", "false")
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "Mandatory")
        ' A width of 99% sizes the box to nearly the full width of the 73% right column that
        ' divremarks places around it.
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 99%;")

        __BuildControltxtremarks = ctrl
    End Function

    '''<summary>
    '''__BuildControldivremarks control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControldivremarks() As System.Web.UI.HtmlControls.HtmlGenericControl
        ' Builds the reason prompt: a floated 27% label column and a floated 73% column holding
        ' txtremarks. The percentages add up to 100%, so both fit on one line.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlGenericControl
        ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")

        Me.divremarks = ctrl

        ctrl.TemplateControl = Me
        ctrl.ID = "divremarks"
        ' display: none hides the block without removing it from the HTML, so txtremarks still
        ' exists in the page and its text posts with the form. The class divremarks is a name that
        ' a stylesheet or script can target.
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none;")
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "divremarks")

        Dim __parser As System.Web.UI.IParserAccessor = CType(ctrl, System.Web.UI.IParserAccessor)

        ' The label column is offset 25px from the top and the text area column 12px, so their
        ' vertical positions differ by 13px.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    <div style=""width: 27%; float: left; margin-top: 25px"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        Enter Reason :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    <div style=""width: 73%; float: right; margin-top: 12px"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        "))

        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlTextArea
        __ctrl1 = Me.__BuildControltxtremarks
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                "))

        __BuildControldivremarks = ctrl
    End Function

    '''<summary>
    '''__BuildControlhdnChanged control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnChanged() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' HtmlInputHidden already renders type hidden, and the explicit attribute writes the same
        ' value. The field's Value is posted with every post back, so it carries text between
        ' browser and server across partial updates.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        Me.hdnChanged = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnChanged"

        __BuildControlhdnChanged = ctrl
    End Function

    '''<summary>
    '''__BuildControlhdncancelled control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdncancelled() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Same pattern as hdnChanged: a hidden form field whose Value is posted back as text.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        Me.hdncancelled = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdncancelled"

        __BuildControlhdncancelled = ctrl
    End Function

    '''<summary>
    '''__BuildControlhdnNetAmount control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnNetAmount() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' hdnNetAmount holds its value as a string, so any number read from it on the server has
        ' to be parsed from Value.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        Me.hdnNetAmount = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnNetAmount"

        __BuildControlhdnNetAmount = ctrl
    End Function

    '''<summary>
    '''__BuildControlbtSave control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtSave() As System.Web.UI.WebControls.Button
        ' Save button. Its Click is registered as an async trigger by __BuildControl__control132,
        ' so its post back refreshes UpdatePanel1 rather than the whole page.
        Dim ctrl As System.Web.UI.WebControls.Button
        ctrl = New System.Web.UI.WebControls.Button

        Me.btSave = ctrl

        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "btSave"
        ctrl.CssClass = "NewButton"
        ctrl.Text = " Save[Alt+S] "
        ctrl.ToolTip = "Save"
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "margin-right: 5px; width: 100px; height: 30px;")

        __BuildControlbtSave = ctrl
    End Function

    '''<summary>
    '''__BuildControlbtndelete control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtndelete() As System.Web.UI.WebControls.Button
        ' Builds the Delete button, which starts hidden by the inline display: none below.
        Dim ctrl As System.Web.UI.WebControls.Button
        ctrl = New System.Web.UI.WebControls.Button

        Me.btndelete = ctrl

        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "btndelete"
        ctrl.CssClass = "NewButton"
        ctrl.Text = " Delete "
        ctrl.ToolTip = "Delete"
        ' display: none keeps the button in the HTML but invisible until its style changes, and
        ' the Click trigger from __BuildControl__control129 still refers to it. btnPrint differs:
        ' it is not rendered at all.
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "margin-right: 5px; width: 100px; height: 30px; display: none;")

        __BuildControlbtndelete = ctrl
    End Function

    '''<summary>
    '''__BuildControlbtnEntryCancel control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtnEntryCancel() As System.Web.UI.HtmlControls.HtmlInputButton
        ' An HTML input of type button, so a click does not submit the form by itself. No async
        ' trigger is registered for it in this class.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputButton
        ctrl = New System.Web.UI.HtmlControls.HtmlInputButton

        Me.btnEntryCancel = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnEntryCancel"
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "NewButton")
        ' Value is the caption the browser shows on the button.
        ctrl.Value = "Delete[Alt+L]"
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("tooltip", "Cancel")
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-right: 5px; width: 100px; height: 30px;")

        __BuildControlbtnEntryCancel = ctrl
    End Function

    '''<summary>
    '''__BuildControlbtnView control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtnView() As System.Web.UI.WebControls.Button
        ' View button. Its Click is registered as an async trigger by __BuildControl__control126,
        ' so the post back refreshes UpdatePanel1 instead of the whole page.
        Dim ctrl As System.Web.UI.WebControls.Button
        ctrl = New System.Web.UI.WebControls.Button

        Me.btnView = ctrl

        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "btnView"
        ctrl.CssClass = "NewButton"
        ctrl.Text = " View[Alt+H] "
        ctrl.ToolTip = "View"
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "margin-right: 5px; width: 100px; height: 30px;")

        __BuildControlbtnView = ctrl
    End Function

    '''<summary>
    '''__BuildControlbtnPrint control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtnPrint() As System.Web.UI.WebControls.Button
        Dim ctrl As System.Web.UI.WebControls.Button
        ctrl = New System.Web.UI.WebControls.Button

        Me.btnPrint = ctrl

        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "btnPrint"
        ctrl.CssClass = "NewButton"
        ctrl.Text = " Print[Alt+P] "
        ctrl.ToolTip = "Print"
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "margin-right: 5px; width: 100px; height: 30px;")
        ' With Visible False, btnPrint emits no HTML until server code sets Visible to True.
        ' btndelete differs: it is rendered but hidden with CSS.
        ctrl.Visible = False

        __BuildControlbtnPrint = ctrl
    End Function

    '''<summary>
    '''__BuildControlbtncancelview1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtncancelview1() As System.Web.UI.WebControls.Button
        ' The footer's Close button, separate from BtnCancel inside DivView. Its Click is
        ' registered as an async trigger by __BuildControl__control128.
        Dim ctrl As System.Web.UI.WebControls.Button
        ctrl = New System.Web.UI.WebControls.Button

        Me.btncancelview1 = ctrl

        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "btncancelview1"
        ctrl.CssClass = "NewButton"
        ctrl.Text = " Close[Alt+O]"
        ctrl.ToolTip = "Cancel"
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "margin-right: 5px; width: 100px; height: 30px;")

        __BuildControlbtncancelview1 = ctrl
    End Function

    '''<summary>
    '''__BuildControldivFooterTools control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControldivFooterTools() As System.Web.UI.HtmlControls.HtmlGenericControl
        ' Builds the footer bar that holds the three hidden state fields and the action buttons.
        ' Children are appended in render order, so the buttons appear left to right as Save,
        ' Delete, Delete[Alt+L], View, Print and Close inside the right-aligned bar.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlGenericControl
        ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")

        Me.divFooterTools = ctrl

        ctrl.TemplateControl = Me
        ctrl.ID = "divFooterTools"
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "LGBorder")
        ' position: fixed with bottom -4px pins the bar to the bottom of the viewport. box-sizing:
        ' border-box keeps the 10px padding inside width 100%, so the bar does not overflow
        ' sideways. The line breaks inside the style string are only whitespace.
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "box-sizing: border-box;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                position: fixed; bottom: -4px; background-color: rgb(240,240,240); width: 100%;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                padding: 10px; text-align: right;")

        Dim __parser As System.Web.UI.IParserAccessor = CType(ctrl, System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                "))

        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputHidden
        ' The hidden fields come before the buttons in the markup; they render nothing visible, so
        ' their position does not shift the button layout.
        __ctrl1 = Me.__BuildControlhdnChanged
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                "))

        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl2 = Me.__BuildControlhdncancelled
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                "))

        Dim __ctrl3 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl3 = Me.__BuildControlhdnNetAmount
        __parser.AddParsedSubObject(__ctrl3)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                "))

        Dim __ctrl4 As System.Web.UI.WebControls.Button
        __ctrl4 = Me.__BuildControlbtSave
        __parser.AddParsedSubObject(__ctrl4)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                "))

        Dim __ctrl5 As System.Web.UI.WebControls.Button
        __ctrl5 = Me.__BuildControlbtndelete
        __parser.AddParsedSubObject(__ctrl5)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                "))

        Dim __ctrl6 As System.Web.UI.HtmlControls.HtmlInputButton
        __ctrl6 = Me.__BuildControlbtnEntryCancel
        __parser.AddParsedSubObject(__ctrl6)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                "))

        Dim __ctrl7 As System.Web.UI.WebControls.Button
        __ctrl7 = Me.__BuildControlbtnView
        __parser.AddParsedSubObject(__ctrl7)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                "))

        Dim __ctrl8 As System.Web.UI.WebControls.Button
        __ctrl8 = Me.__BuildControlbtnPrint
        __parser.AddParsedSubObject(__ctrl8)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                "))

        Dim __ctrl9 As System.Web.UI.WebControls.Button
        __ctrl9 = Me.__BuildControlbtncancelview1
        __parser.AddParsedSubObject(__ctrl9)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            "))

        __BuildControldivFooterTools = ctrl
    End Function

    '''<summary>
    '''__BuildControlhdntypeMode control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdntypeMode() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Builds the hidden field placed first in SummaryDiv. Like the footer fields, its Value is
        ' posted with the form.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden

        Me.hdntypeMode = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdntypeMode"

        __BuildControlhdntypeMode = ctrl
    End Function

    '''<summary>
    '''__BuildControl__control10 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control10(ByVal __ctrl As System.Web.UI.Control)

        ' Content template of UpdatePanel1, so everything added here is re-rendered when one of
        ' the panel's async triggers fires. SummaryDiv holds, in order, hdntypeMode, DivEntry,
        ' DivView, divremarks and the divcancel confirmation. divFooterTools follows after
        ' SummaryDiv closes.
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        ' SummaryDiv has a top margin of 32px. box-sizing: border-box with width 100% keeps its
        ' 3px padding inside the full width.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            <div id=""SummaryDiv"" style=""width: 100%; box-sizing: border-box; padding: 3px; margin-top: 32px"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                "))

        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl1 = Me.__BuildControlhdntypeMode
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                "))

        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl2 = Me.__BuildControlDivEntry
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                "))

        Dim __ctrl3 As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl3 = Me.__BuildControlDivView
        __parser.AddParsedSubObject(__ctrl3)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                "))

        Dim __ctrl4 As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl4 = Me.__BuildControldivremarks
        __parser.AddParsedSubObject(__ctrl4)
        ' divcancel holds the delete confirmation text and starts with display: none. It is part
        ' of a literal, not a server control, so no field refers to it and server code cannot
        ' change it directly.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                <div id=""divcancel"" style=""display: none; font-size: 14px;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    Are you sure want to delete?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            "))

        Dim __ctrl5 As System.Web.UI.HtmlControls.HtmlGenericControl
        ' The footer is added after SummaryDiv closes but still inside the template, so it belongs
        ' to UpdatePanel1's refreshed content. Fixed positioning places it at the viewport bottom
        ' wherever it sits in the markup.
        __ctrl5 = Me.__BuildControldivFooterTools
        __parser.AddParsedSubObject(__ctrl5)
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        "))
    End Sub

    '''<summary>
    '''__BuildControl__control126 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control126() As System.Web.UI.AsyncPostBackTrigger
        ' Async trigger: a Click on btnView makes UpdatePanel1 post back partially. ControlID is
        ' matched by server ID when the panel resolves its triggers, so renaming the button
        ' without changing this string breaks that lookup.
        Dim ctrl As System.Web.UI.AsyncPostBackTrigger
        ctrl = New System.Web.UI.AsyncPostBackTrigger

        ctrl.ControlID = "btnView"



        ' EventName must name an event of the target control; a server Button exposes Click.
        ctrl.EventName = "Click"

        __BuildControl__control126 = ctrl
    End Function

    '''<summary>
    '''__BuildControl__control127 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control127() As System.Web.UI.AsyncPostBackTrigger
        ' Same Click trigger pattern, for the Close button built by __BuildControlBtnCancel inside
        ' DivView.
        Dim ctrl As System.Web.UI.AsyncPostBackTrigger
        ctrl = New System.Web.UI.AsyncPostBackTrigger

        ctrl.ControlID = "BtnCancel"



        ctrl.EventName = "Click"

        __BuildControl__control127 = ctrl
    End Function

    '''<summary>
    '''__BuildControl__control128 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control128() As System.Web.UI.AsyncPostBackTrigger
        ' Click trigger for the footer's Close button, btncancelview1.
        Dim ctrl As System.Web.UI.AsyncPostBackTrigger
        ctrl = New System.Web.UI.AsyncPostBackTrigger

        ctrl.ControlID = "btncancelview1"



        ctrl.EventName = "Click"

        __BuildControl__control128 = ctrl
    End Function

    '''<summary>
    '''__BuildControl__control129 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control129() As System.Web.UI.AsyncPostBackTrigger
        ' Click trigger for btndelete. Hiding it with CSS leaves the control in place, so this
        ' trigger still has a control to resolve.
        Dim ctrl As System.Web.UI.AsyncPostBackTrigger
        ctrl = New System.Web.UI.AsyncPostBackTrigger

        ctrl.ControlID = "btndelete"



        ctrl.EventName = "Click"

        __BuildControl__control129 = ctrl
    End Function

    '''<summary>
    '''__BuildControl__control130 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control130() As System.Web.UI.AsyncPostBackTrigger
        ' btndisphidden is an HtmlInputButton, whose server event is ServerClick, so EventName
        ' differs from the Button triggers.
        Dim ctrl As System.Web.UI.AsyncPostBackTrigger
        ctrl = New System.Web.UI.AsyncPostBackTrigger

        ctrl.ControlID = "btndisphidden"



        ctrl.EventName = "ServerClick"

        __BuildControl__control130 = ctrl
    End Function

    '''<summary>
    '''__BuildControl__control131 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control131() As System.Web.UI.AsyncPostBackTrigger
        ' Async trigger on btndisphidden's ServerClick.
        Dim ctrl As System.Web.UI.AsyncPostBackTrigger
        ctrl = New System.Web.UI.AsyncPostBackTrigger

        ctrl.ControlID = "btndisphidden"



        ctrl.EventName = "ServerClick"

        __BuildControl__control131 = ctrl
    End Function

    '''<summary>
    '''__BuildControl__control132 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control132() As System.Web.UI.AsyncPostBackTrigger
        ' Click trigger for btSave, the footer Save button.
        Dim ctrl As System.Web.UI.AsyncPostBackTrigger
        ctrl = New System.Web.UI.AsyncPostBackTrigger

        ctrl.ControlID = "btSave"



        ctrl.EventName = "Click"

        __BuildControl__control132 = ctrl
    End Function

    '''<summary>
    '''__BuildControl__control125 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control125(ByVal __ctrl As System.Web.UI.UpdatePanelTriggerCollection)

        ' Fills UpdatePanel1's trigger collection in the order the builders are called. The
        ' triggers cover btnView, BtnCancel, btncancelview1, btndelete, btndisphidden and btSave.
        Dim __ctrl1 As System.Web.UI.AsyncPostBackTrigger
        __ctrl1 = Me.__BuildControl__control126
        __ctrl.Add(__ctrl1)

        Dim __ctrl2 As System.Web.UI.AsyncPostBackTrigger
        __ctrl2 = Me.__BuildControl__control127
        __ctrl.Add(__ctrl2)

        Dim __ctrl3 As System.Web.UI.AsyncPostBackTrigger
        __ctrl3 = Me.__BuildControl__control128
        __ctrl.Add(__ctrl3)

        Dim __ctrl4 As System.Web.UI.AsyncPostBackTrigger
        __ctrl4 = Me.__BuildControl__control129
        __ctrl.Add(__ctrl4)

        Dim __ctrl5 As System.Web.UI.AsyncPostBackTrigger
        __ctrl5 = Me.__BuildControl__control130
        __ctrl.Add(__ctrl5)

        Dim __ctrl6 As System.Web.UI.AsyncPostBackTrigger
        __ctrl6 = Me.__BuildControl__control131
        __ctrl.Add(__ctrl6)

        Dim __ctrl7 As System.Web.UI.AsyncPostBackTrigger
        __ctrl7 = Me.__BuildControl__control132
        __ctrl.Add(__ctrl7)
    End Sub

    '''<summary>
    '''__BuildControlUpdatePanel1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePanel1() As System.Web.UI.UpdatePanel
        ' Creates the partial-update region that wraps the page's entry, view, remarks and footer
        ' content. The content template is a delegate to __BuildControl__control10, so those
        ' controls are created when the panel instantiates its template, not at this line.
        Dim ctrl As System.Web.UI.UpdatePanel
        ctrl = New System.Web.UI.UpdatePanel

        Me.UpdatePanel1 = ctrl

        ctrl.ContentTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control10)
        ctrl.ID = "UpdatePanel1"
        ' The panel's own Triggers collection is passed in and filled by
        ' __BuildControl__control125, so the triggers belong to this panel once added.
        Me.__BuildControl__control125(ctrl.Triggers)

        __BuildControlUpdatePanel1 = ctrl
    End Function

    '''<summary>
    '''__BuildControlItemWiseSearch control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlItemWiseSearch() As System.Web.UI.HtmlControls.HtmlGenericControl
        ' Builds a server iframe that is hidden with display: none and sized to fill its container
        ' once shown. No src is set here, so it shows nothing until one is assigned.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlGenericControl
        ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("iframe")

        Me.ItemWiseSearch = ctrl

        ctrl.ID = "ItemWiseSearch"
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("width", "100%")
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("height", "100%")
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none;")

        Dim __parser As System.Web.UI.IParserAccessor = CType(ctrl, System.Web.UI.IParserAccessor)

        ' The only child is whitespace, so the iframe has no fallback content.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "))

        __BuildControlItemWiseSearch = ctrl
    End Function
End Class
End Namespace
