Namespace ASP

    Partial Public Class pharmacystore_damageentry_aspx
        Inherits Global.PharmacyStore_DamageEntry

        ''' <summary>
        ''' Builds the footer hidden input hidFooterDanQty. control53 calls this builder once each
        ''' time it builds the footer. No DataBinding handler is attached, so binding the repeater
        ''' never writes a value into it. On a postback, the input takes whatever the browser
        ''' submitted under its rendered name. Setting TemplateControl to the page makes the page
        ''' the owner of this control.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control91() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            ' The type attribute is written through IAttributeAccessor, which is where arbitrary
            ' markup attributes are stored. The input renders as hidden either way.
            DirectCast(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ' The ID only needs to be unique within the footer RepeaterItem, which is a naming
            ' container. Its rendered id and name carry the repeater's prefix, so server code must
            ' look it up inside the footer item rather than on the page.
            ctrl.ID = "hidFooterDanQty"
            Return ctrl
        End Function

        ''' <summary>
        ''' hidFooterDMNo is built the same way as hidFooterDanQty and differs only in its ID. It
        ''' gets its value only from posted form data or from code that sets it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control92() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            DirectCast(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFooterDMNo"
            Return ctrl
        End Function

        ''' <summary>
        ''' hidFooterDMCSlNo is another unbound footer hidden input. Its value survives a round trip
        ''' only through the posted form.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control93() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            DirectCast(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFooterDMCSlNo"
            Return ctrl
        End Function

        ''' <summary>
        ''' hidFooterDMDDATE is another unbound footer hidden input. Any date text stored here is
        ''' whatever the client or server code put in; nothing formats it here.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control94() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            DirectCast(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFooterDMDDATE"
            Return ctrl
        End Function

        ''' <summary>
        ''' hidFooterDANQOH is another unbound footer hidden input in the same last cell of the
        ''' footer row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control95() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            DirectCast(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFooterDANQOH"
            Return ctrl
        End Function

        ''' <summary>
        ''' hidFooterDANAmount is another unbound footer hidden input. Any number here is plain
        ''' text, so code that parses it must agree with the writer on the decimal separator.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control96() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            DirectCast(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFooterDANAmount"
            Return ctrl
        End Function

        ''' <summary>
        ''' hidFooterDMCCancel is another unbound footer hidden input with the same construction as
        ''' its siblings.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control97() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            DirectCast(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFooterDMCCancel"
            Return ctrl
        End Function

        ''' <summary>
        ''' hidfootersaved is built like its siblings, but its ID is all lower case. The rendered id
        ''' keeps that case exactly, which matters to anything that matches element ids
        ''' case-sensitively.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control98() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            DirectCast(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidfootersaved"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the content of the repeater's footer template. The repeater invokes it through
        ''' the CompiledTemplateBuilder set in __BuildControlrptDamageEntry, passing the footer
        ''' RepeaterItem as container, so every control here is a fresh instance owned by that item.
        ''' Controls and literal HTML are appended in exactly the order they render. The result is
        ''' one table row of ten cells whose widths add to 100% (3+9+28+10+10+8+5+9+10+8). Moving a
        ''' call therefore moves the element in the output HTML.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control53(ByVal container As System.Web.UI.Control)
            Dim control54 As System.Web.UI.HtmlControls.HtmlInputText
            Dim control67 As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim control68, control69 As System.Web.UI.HtmlControls.HtmlInputText
            Dim control70, control71 As System.Web.UI.WebControls.ImageButton
            Dim control72, control73, control74, control75, control76, control55, control77, control78, control79, control80, control81, control82, control83, control84, control85, control86 As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim control56 As System.Web.UI.HtmlControls.HtmlInputText
            Dim control87, control88, control89, control90, control91, control92, control93, control94, control95, control96, control57, control97, control98 As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim control58 As System.Web.UI.HtmlControls.HtmlInputText
            Dim control59 As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim control60, control61 As System.Web.UI.HtmlControls.HtmlInputText
            Dim control62 As System.Web.UI.WebControls.DropDownList
            ' Going through IParserAccessor lets the builder append children with
            ' AddParsedSubObject, the same entry point the page parser uses. Each literal and
            ' control becomes the next child of the footer item.
            Dim parser As System.Web.UI.IParserAccessor = container
            ' The row opens with an empty 3% first cell. The first input, control54, goes into the
            ' second (9%) cell.
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                    <tr class=""TableData"">" & vbCrLf & "                                        <td style=""width: 3%"">" & vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 9%"">" & vbCrLf & "                                            "))
            control54 = __BuildControl__control54()
            parser.AddParsedSubObject(control54)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            ' control55 goes into the same cell immediately after control54. The same
            ' text-input-then-hidden pairing repeats for control56/control57 in the 28% cell and
            ' control58/control59 in the next 10% cell.
            control55 = __BuildControl__control55()
            parser.AddParsedSubObject(control55)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 28%"">" & vbCrLf & "                                            "))
            control56 = __BuildControl__control56()
            parser.AddParsedSubObject(control56)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control57 = __BuildControl__control57()
            parser.AddParsedSubObject(control57)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 10%;"">" & vbCrLf & "                                            "))
            control58 = __BuildControl__control58()
            parser.AddParsedSubObject(control58)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control59 = __BuildControl__control59()
            parser.AddParsedSubObject(control59)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 10%;"">" & vbCrLf & "                                            "))
            ' control60 and control61 each occupy a cell of their own, with no hidden companion.
            control60 = __BuildControl__control60()
            parser.AddParsedSubObject(control60)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 8%;"">" & vbCrLf & "                                            "))
            control61 = __BuildControl__control61()
            parser.AddParsedSubObject(control61)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 5%; text-align: left"">" & vbCrLf & "                                            "))
            ' The 5% cell holds the DropDownList control62 followed by the hidden input control67.
            control62 = __BuildControl__control62()
            parser.AddParsedSubObject(control62)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control67 = __BuildControl__control67()
            parser.AddParsedSubObject(control67)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 9%;"">" & vbCrLf & "                                            "))
            ' control68 and control69 fill the 9% and 10% cells. The row's last cell is opened
            ' next.
            control68 = __BuildControl__control68()
            parser.AddParsedSubObject(control68)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 10%;"">" & vbCrLf & "                                            "))
            control69 = __BuildControl__control69()
            parser.AddParsedSubObject(control69)
            ' The final 8% cell holds the two image buttons, control70 and control71, and then
            ' every remaining hidden input from control72 through control98. The buttons are
            ' therefore the only visible content of that cell. The hidden inputs add nothing to
            ' the layout but are all part of the posted form data.
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 8%; padding-top: 8px; padding-left: 5px"">" & vbCrLf & "                                            "))
            control70 = __BuildControl__control70()
            parser.AddParsedSubObject(control70)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control71 = __BuildControl__control71()
            parser.AddParsedSubObject(control71)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            ' Between every pair of controls a whitespace-only literal is added. It only keeps the
            ' rendered markup indented and has no effect on layout inside the cell.
            control72 = __BuildControl__control72()
            parser.AddParsedSubObject(control72)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control73 = __BuildControl__control73()
            parser.AddParsedSubObject(control73)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control74 = __BuildControl__control74()
            parser.AddParsedSubObject(control74)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control75 = __BuildControl__control75()
            parser.AddParsedSubObject(control75)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control76 = __BuildControl__control76()
            parser.AddParsedSubObject(control76)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control77 = __BuildControl__control77()
            parser.AddParsedSubObject(control77)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control78 = __BuildControl__control78()
            parser.AddParsedSubObject(control78)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control79 = __BuildControl__control79()
            parser.AddParsedSubObject(control79)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control80 = __BuildControl__control80()
            parser.AddParsedSubObject(control80)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control81 = __BuildControl__control81()
            parser.AddParsedSubObject(control81)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control82 = __BuildControl__control82()
            parser.AddParsedSubObject(control82)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control83 = __BuildControl__control83()
            parser.AddParsedSubObject(control83)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control84 = __BuildControl__control84()
            parser.AddParsedSubObject(control84)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control85 = __BuildControl__control85()
            parser.AddParsedSubObject(control85)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control86 = __BuildControl__control86()
            parser.AddParsedSubObject(control86)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control87 = __BuildControl__control87()
            parser.AddParsedSubObject(control87)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control88 = __BuildControl__control88()
            parser.AddParsedSubObject(control88)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control89 = __BuildControl__control89()
            parser.AddParsedSubObject(control89)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control90 = __BuildControl__control90()
            parser.AddParsedSubObject(control90)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            ' The eight hidFooter inputs built by control91 to control98 are appended here, in
            ' numeric order, after control90. control57 was already placed earlier in the 28% cell
            ' even though it is declared in the same list.
            control91 = __BuildControl__control91()
            parser.AddParsedSubObject(control91)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control92 = __BuildControl__control92()
            parser.AddParsedSubObject(control92)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control93 = __BuildControl__control93()
            parser.AddParsedSubObject(control93)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control94 = __BuildControl__control94()
            parser.AddParsedSubObject(control94)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control95 = __BuildControl__control95()
            parser.AddParsedSubObject(control95)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control96 = __BuildControl__control96()
            parser.AddParsedSubObject(control96)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control97 = __BuildControl__control97()
            parser.AddParsedSubObject(control97)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            control98 = __BuildControl__control98()
            parser.AddParsedSubObject(control98)
            ' This literal closes the footer row and then closes tbody and table tags that this
            ' footer never opened. The table must therefore begin in content the repeater renders
            ' before the footer. Changing the table structure means editing both places together.
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    </tbody> </table>" & vbCrLf & "                                "))
        End Sub

        ''' <summary>
        ''' Creates the page's repeater and stores it in the rptDamageEntry field before configuring
        ''' it, so page code using that field sees this instance. Each template wraps a builder
        ''' method in a CompiledTemplateBuilder. The header builder runs once, the item builder runs
        ''' once per data item, and the footer builder control53 runs once. These builders run
        ''' whenever the repeater binds or rebuilds its items from view state on postback. No data
        ''' source is assigned here, so no item rows exist until page code supplies one and binds.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlrptDamageEntry() As System.Web.UI.WebControls.Repeater
            Dim ctrl As New System.Web.UI.WebControls.Repeater()
            Me.rptDamageEntry = ctrl
            ctrl.HeaderTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control11))
            ctrl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control12))
            ' The footer template points at control53, which produces the editable entry row
            ' described above.
            ctrl.FooterTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control53))
            ctrl.ID = "rptDamageEntry"
            Return ctrl
        End Function

        ''' <summary>
        ''' Page-level hidden field stored in the hdnMode field. It sits outside the repeater, so
        ''' its ID is scoped to the page rather than to a repeater item, and page code can read it
        ''' through the field directly.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnMode() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            Me.hdnMode = ctrl
            DirectCast(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnMode"
            Return ctrl
        End Function

        ''' <summary>
        ''' Follows the same pattern as hdnMode and is published through the hdnslno field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnslno() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            Me.hdnslno = ctrl
            DirectCast(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnslno"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the div that hosts, in this order, hdnMode, hdnslno and the repeater, and assigns
        ''' it to div_damageentry so page code can reach the whole entry area. An HtmlGenericControl
        ''' is not a naming container, so the IDs of its children stay in the page's scope.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldiv_damageentry() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            Me.div_damageentry = ctrl
            ctrl.ID = "div_damageentry"
            DirectCast(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "bedshift_popup_lft ")
            ' The style value contains a line break and indentation. They stay inside the
            ' attribute value, where browsers treat them as whitespace between declarations.
            DirectCast(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "overflow: hidden; height: 91.5% !important;" & vbCrLf & "                            margin-top: 0.3%; width: 100%; box-sizing: border-box; float: left;")
            Dim modeField, slnoField As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim repeater As System.Web.UI.WebControls.Repeater
            Dim parser As System.Web.UI.IParserAccessor = ctrl
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            "))
            modeField = __BuildControlhdnMode()
            parser.AddParsedSubObject(modeField)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            "))
            slnoField = __BuildControlhdnslno()
            parser.AddParsedSubObject(slnoField)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            "))
            ' Building the repeater only creates it and attaches its templates. Its header, item
            ' and footer rows are created later, when it binds or restores its items.
            repeater = __BuildControlrptDamageEntry()
            parser.AddParsedSubObject(repeater)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                        "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Template builder that writes a fixed header for a second grid. It opens a table with
        ''' class Grid and adds a header row with eight column titles. The table is left open so
        ''' that rows rendered after this header land inside it. The eight titles line up with the
        ''' eight cells that control101, control103 and control109 produce between them.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control99(ByVal container As System.Web.UI.Control)
            Dim parser As System.Web.UI.IParserAccessor = container
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                    <table class=""Grid"" style=""width: 100%"">" & vbCrLf & "                                    <tr class=""HeaderStyle"">" & vbCrLf & "                                        <td>Category</td><td>Item</td><td>Batch</td><td>Exp. Date</td><td>Qty</td><td>Type</td><td>Rate</td><td>Amount</td>" & vbCrLf & "                                    </tr>"))
        End Sub

        ''' <summary>
        ''' Starts a data row of the eight-column grid. A DataBoundLiteralControl(2, 1) holds two
        ''' static strings and one bound slot and renders them interleaved: static 0 (the tr and the
        ''' opening of the 15% first cell), then bound 0, then static 1. The DataBinding handler
        ''' fills the bound slot.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control101() As System.Web.UI.DataBoundLiteralControl
            Dim ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                    <tr bgcolor=""#f0efef"" style=""width: 100%; height: 30px"" class=""ItemClass"">" & vbCrLf & "                                        <td style=""width: 15%; padding-left: 7px"">" & vbCrLf & "                                            ")
            ctrl.SetStaticString(1, vbCrLf & "                                            ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control101
            Return ctrl
        End Function

        ''' <summary>
        ''' Runs when the enclosing RepeaterItem is data-bound. BindingContainer is cast to
        ''' RepeaterItem, so this control works only inside a Repeater template; anywhere else the
        ''' CType throws InvalidCastException. DataItem is indexed by column name through late
        ''' binding, so the bound item must support lookup by name, as a DataRowView does. A DBNull
        ''' value converts to an empty string.
        ''' </summary>
        Public Sub __DataBind__control101(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("MCC_ALIAS"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Despite the name hdnCategoryCode, this input's binding writes MCC_ALIAS, the same column
        ''' that is shown as text in the first cell. Code reading it after postback gets that alias.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control102() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            DirectCast(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnCategoryCode"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control102
            Return ctrl
        End Function

        ''' <summary>
        ''' Value renders as the input's value attribute and comes back with the posted form, so the
        ''' bound alias is available on postback even if the item is not rebound.
        ''' </summary>
        Public Sub __DataBinding__control102(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("MCC_ALIAS"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Closes the category cell and opens the 30% second cell. The bound slot between the two
        ''' static strings shows ITC_DESC.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control103() As System.Web.UI.DataBoundLiteralControl
            Dim ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 30%; padding-left: 7px"">" & vbCrLf & "                                            ")
            ctrl.SetStaticString(1, vbCrLf & "                                            ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control103
            Return ctrl
        End Function

        Public Sub __DataBind__control103(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(target.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("ITC_DESC"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' hdndmcslno and the hidden inputs that follow (control105 to control108) sit in the 30%
        ''' cell with no visible output. They carry the row's DMC_SLNO, ITC_DOCNO, ITC_DOCTYPE,
        ''' ITC_SLNO and IT_CODE values into the posted form.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control104() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            DirectCast(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdndmcslno"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control104
            Return ctrl
        End Function

        Public Sub __DataBinding__control104(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' DMC_SLNO is written as current-culture text, and a DBNull becomes an empty value.
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("DMC_SLNO"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control105() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            DirectCast(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnItemDocNo"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control105
            Return ctrl
        End Function

        Public Sub __DataBinding__control105(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' The hidden value is ITC_DOCNO.
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("ITC_DOCNO"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control106() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            DirectCast(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnItemDocType"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control106
            Return ctrl
        End Function

        Public Sub __DataBinding__control106(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' The hidden value is ITC_DOCTYPE.
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("ITC_DOCTYPE"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control107() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            DirectCast(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnItemSlno"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control107
            Return ctrl
        End Function

        Public Sub __DataBinding__control107(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' The hidden value is ITC_SLNO.
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("ITC_SLNO"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control108() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden()
            ctrl.TemplateControl = Me
            DirectCast(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnItemCode"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control108
            Return ctrl
        End Function

        Public Sub __DataBinding__control108(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, System.Web.UI.WebControls.RepeaterItem)
            ' The hidden value is IT_CODE.
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("IT_CODE"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' A DataBoundLiteralControl(7, 6) renders static 0, bound 0, static 1, bound 1 and so on
        ''' up to bound 5 and static 6, producing the remaining six cells of the row. Static 0
        ''' closes the item cell and opens the 10% cell. Each later static string closes one cell
        ''' and opens the next, and static 6 closes the last cell and the tr. The widths across the
        ''' whole row are 15+30+10+15+5+5+10+10 = 100, and the last two cells are right-aligned.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control109() As System.Web.UI.DataBoundLiteralControl
            Dim ctrl As New System.Web.UI.DataBoundLiteralControl(7, 6)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 10%; padding-left: 7px"">" & vbCrLf & "                                            ")
            ctrl.SetStaticString(1, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 15%; padding-left: 7px"">" & vbCrLf & "                                            ")
            ctrl.SetStaticString(2, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 5%; text-align: center; padding-right: 7px;"">" & vbCrLf & "                                            ")
            ctrl.SetStaticString(3, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 5%; padding-left: 22px"">" & vbCrLf & "                                            ")
            ctrl.SetStaticString(4, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 10%; text-align: right; padding-right: 2px"">" & vbCrLf & "                                            ")
            ctrl.SetStaticString(5, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 10%; text-align: right; padding-right: 7px"">" & vbCrLf & "                                            ")
            ctrl.SetStaticString(6, vbCrLf & "                                        </td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control109
            Return ctrl
        End Function

    End Class
End Namespace
