Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Namespace ASP
    Partial Public Class pharmacystore_damageentry_aspx
        Inherits Global.PharmacyStore_DamageEntry

        ''' <summary>
        ''' Handles the DataBinding event of a damage-entry row's data-bound literal. It fills that
        ''' literal's six data-bound slots from the current repeater row: batch, expiry, quantity,
        ''' purchase type, rate and amount. Each slot is placed between the static HTML strings
        ''' given to the literal when it was built. The row is read through DataItem by column name.
        ''' With Option Strict off this is late-bound, so the bound row object must expose a
        ''' string-keyed default member, such as a DataRowView.
        ''' </summary>
        Public Sub __DataBind__control109(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim Container As RepeaterItem
            ' The sender is the literal this handler was attached to. Its BindingContainer is the
            ' RepeaterItem only while the literal sits directly in the repeater's item template.
            ' Moving it into another naming container makes the CType below throw
            ' InvalidCastException.
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Container = CType(target.BindingContainer, RepeaterItem)
            ' A DBNull batch number converts to empty text, so a missing batch renders as an empty
            ' cell rather than failing.
            target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("ITC_BATCHNO"), System.Globalization.CultureInfo.CurrentCulture))
            ' A null expiry date yields an empty string. Otherwise the value is forced to Date
            ' with CDate and then formatted day-first. A non-date value that CDate cannot parse
            ' would throw here.
            target.SetDataBoundString(1, System.Convert.ToString(If(Not IsDBNull(Container.DataItem("ITD_EXPDATE_1")), New GenFunction().GetDateString(CDate(Container.DataItem("ITD_EXPDATE_1")), "dd/MM/yyyy"), ""), System.Globalization.CultureInfo.CurrentCulture))
            ' A null quantity becomes 0. The value is shown with zero decimal places and no digit
            ' grouping (the last TriState.False). For example, 1234.6 renders as "1235" rather
            ' than "1,235".
            target.SetDataBoundString(2, System.Convert.ToString(FormatNumber(CDbl(If(IsDBNull(Container.DataItem("DAN_QTY")), 0, Container.DataItem("DAN_QTY"))), 0, TriState.UseDefault, TriState.UseDefault, TriState.False), System.Globalization.CultureInfo.CurrentCulture))
            ' Purchase type is passed through unformatted; DBNull becomes empty text.
            target.SetDataBoundString(3, System.Convert.ToString(Container.DataItem("ITC_PURTYPE"), System.Globalization.CultureInfo.CurrentCulture))
            ' The rate uses the page's InveDecimal setting for its decimal places. If InveDecimal
            ' were 3, a rate of 12.5 would render as "12.500", and a null rate as "0.000".
            ' Grouping stays off, as with the quantity.
            target.SetDataBoundString(4, System.Convert.ToString(FormatNumber(CDbl(If(IsDBNull(Container.DataItem("ITN_PRATE")), 0, Container.DataItem("ITN_PRATE"))), InveDecimal, TriState.UseDefault, TriState.UseDefault, TriState.False), System.Globalization.CultureInfo.CurrentCulture))
            ' The amount uses ADecimal rather than InveDecimal, so rate and amount can show
            ' different precision. For example, with ADecimal = 2 an amount of 1500 renders as
            ' "1500.00".
            target.SetDataBoundString(5, System.Convert.ToString(FormatNumber(CDbl(If(IsDBNull(Container.DataItem("DAN_AMOUNT")), 0, Container.DataItem("DAN_AMOUNT"))), ADecimal, TriState.UseDefault, TriState.UseDefault, TriState.False), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Builds one damage-entry row each time the repeater instantiates its item template, so
        ''' every RepeaterItem gets its own copies of these controls. Controls render in the order
        ''' they are added to the parser. The row is made of an opening literal, a hidden input, a
        ''' middle literal, five more hidden inputs separated by whitespace literals, and a closing
        ''' data-bound literal. Reordering these calls reorders the emitted HTML.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control100(ByVal __ctrl As Control)
            Dim rowStart As DataBoundLiteralControl = __BuildControl__control101()
            Dim hidden1 As HtmlInputHidden
            Dim rowMiddle As DataBoundLiteralControl
            Dim hidden2, hidden3, hidden4, hidden5, hidden6 As HtmlInputHidden
            Dim rowEnd As DataBoundLiteralControl
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(rowStart)
            hidden1 = __BuildControl__control102()
            parser.AddParsedSubObject(hidden1)
            rowMiddle = __BuildControl__control103()
            parser.AddParsedSubObject(rowMiddle)
            hidden2 = __BuildControl__control104()
            parser.AddParsedSubObject(hidden2)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            hidden3 = __BuildControl__control105()
            parser.AddParsedSubObject(hidden3)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            hidden4 = __BuildControl__control106()
            parser.AddParsedSubObject(hidden4)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            hidden5 = __BuildControl__control107()
            parser.AddParsedSubObject(hidden5)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            hidden6 = __BuildControl__control108()
            parser.AddParsedSubObject(hidden6)
            ' This closing literal is the one whose DataBinding is served by
            ' __DataBind__control109, so the row's visible values come from it.
            rowEnd = __BuildControl__control109()
            parser.AddParsedSubObject(rowEnd)
        End Sub

        ''' <summary>
        ''' The footer template only emits the closing table tag. The matching opening tag has to
        ''' come from the header or item templates, so changing either side means changing the
        ''' other.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control110(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </table>" & vbCrLf & "                                "))
        End Sub

        ''' <summary>
        ''' Creates the damage-entry repeater and wires its header, item and footer builders.
        ''' CompiledTemplateBuilder calls each builder delegate whenever that template is
        ''' instantiated, so the item builder runs once per bound row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlrptDamageEntryn() As Repeater
            Dim ctrl As New Repeater()
            ' The page field is assigned before the templates and ID are set, so page code holding
            ' rptDamageEntryn always refers to this same instance.
            rptDamageEntryn = ctrl
            ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control99))
            ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control100))
            ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control110))
            ctrl.ID = "rptDamageEntryn"
            Return ctrl
        End Function

        ''' <summary>
        ''' Wraps the damage-entry repeater in a bordered div that takes almost the full height of
        ''' its parent. Vertical overflow is hidden, so rows beyond that height are clipped rather
        ''' than scrolled.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlview_damageEntry() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            view_damageEntry = ctrl
            ctrl.ID = "view_damageEntry"
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "LGBorder")
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "height: 99%; padding: 10px; overflow-y: hidden;" & vbCrLf & "                            box-sizing: border-box;")
            Dim repeater As Repeater
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            repeater = __BuildControlrptDamageEntryn()
            parser.AddParsedSubObject(repeater)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Holds two children in fixed order: the entry div from __BuildControldiv_damageentry,
        ''' then the view div holding the repeater. A trailing Clear div follows them. The important
        ''' height rule is meant to override any height applied by the stylesheet.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlGridDiv() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            GridDiv = ctrl
            ctrl.ID = "GridDiv"
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "")
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; border: none; height: 86% !important;")
            Dim entryDiv, viewDiv As HtmlGenericControl
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            entryDiv = __BuildControldiv_damageentry()
            parser.AddParsedSubObject(entryDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            viewDiv = __BuildControlview_damageEntry()
            parser.AddParsedSubObject(viewDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <div class=""Clear"">" & vbCrLf & "                        </div>" & vbCrLf & "                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' This button is hidden with display none, so it never appears to the user. Any click on
        ''' it has to be raised from client script.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlBtnloadStockInOutLetOrStore() As HtmlInputButton
            Dim ctrl As New HtmlInputButton()
            BtnloadStockInOutLetOrStore = ctrl
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.ID = "BtnloadStockInOutLetOrStore"
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return ctrl
        End Function

        ''' <summary>
        ''' A hidden input with no initial value. Whatever it carries is written by server or client
        ''' code at run time and posted back with the form.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidReorderLevel() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hidReorderLevel = ctrl
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidReorderLevel"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidslno() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hidslno = ctrl
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidslno"
            Return ctrl
        End Function

        ''' <summary>
        ''' Same pattern as the other hidden fields: it starts empty and is filled at run time.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnQtyDecimal() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnQtyDecimal = ctrl
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnQtyDecimal"
            Return ctrl
        End Function

        ''' <summary>
        ''' A two-row remark textarea kept hidden by display none, so its text is only set or shown
        ''' through script or server code. Autocomplete and spellcheck are turned off, and it
        ''' carries the Dictionary CSS class.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnremark() As HtmlTextArea
            Dim ctrl As New HtmlTextArea()
            hdnremark = ctrl
            ctrl.Name = "hdnremark"
            ctrl.ID = "hdnremark"
            ctrl.Rows = 2
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("spellcheck", "false")
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "Dictionary")
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 98%; margin-top: 5px; display: none;")
            Return ctrl
        End Function

        ''' <summary>
        ''' A read-only serial number box. Users cannot type into it, so its value only changes
        ''' through code. Its Name differs from its ID.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtSlNo() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtSlNo = ctrl
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.Name = "SlNo"
            ctrl.ID = "txtSlNo"
            ctrl.Size = 15
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            Return ctrl
        End Function

        ''' <summary>
        ''' A red label with only whitespace inside. Its text has to be supplied at run time.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblcancel() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("label")
            lblcancel = ctrl
            ctrl.ID = "lblcancel"
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "color: Red;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' A read-only date box; like txtSlNo, its content is set only by code.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDatelbl() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            Datelbl = ctrl
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.Name = "Datelbl"
            ctrl.ID = "Datelbl"
            ctrl.Size = 11
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 90%;")
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            Return ctrl
        End Function

        ''' <summary>
        ''' The description box accepts at most 40 characters in the browser. Server code reading it
        ''' should not assume this limit holds for every posted value.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtDsescription() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtDsescription = ctrl
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.Name = "txtDsescription"
            ctrl.ID = "txtDsescription"
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 95%;")
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            ctrl.MaxLength = 40
            Return ctrl
        End Function

        ''' <summary>
        ''' A read-only total box with its text right-aligned so figures line up. The value is
        ''' filled by code, not typed.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtTotal() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtTotal = ctrl
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.Name = "txtTotal"
            ctrl.ID = "txtTotal"
            ctrl.Size = 11
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: right;" & vbCrLf & "                                        width: 90%;")
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidInSlno() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hidInSlno = ctrl
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidInSlno"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidIndentNo() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hidIndentNo = ctrl
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidIndentNo"
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the grey entry header panel as one table row followed by two hidden inputs. The
        ''' cell widths are 3, 9, 7, 9, 40, 15 and 17 percent, which add up to exactly 100. The 7%
        ''' cell holds both the serial box and the cancel label, and the 15% cell is left empty.
        ''' Inserting a cell means rebalancing these widths.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlIndentDataDiv() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            IndentDataDiv = ctrl
            ctrl.ID = "IndentDataDiv"
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "LGBorder")
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "margin: 0px; padding: 10px; width: 100%;" & vbCrLf & "                        box-sizing: border-box; background-color: rgb(240,240,240);")
            Dim parser As IParserAccessor = ctrl
            ' This literal opens the table and the row, writes the two fixed caption cells, and
            ' leaves the third cell open. The serial box and cancel label added next therefore
            ' land inside that centred cell.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <table style=""width: 100%"">" & vbCrLf & "                            <tr class=""TableHeader"">" & vbCrLf & "                                <td style=""width: 3%"">" & vbCrLf & "                                    Sl.No." & vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 9%"">" & vbCrLf & "                                    " & "Category" & vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 7%; text-align: center"">" & vbCrLf & "                                    "))
            parser.AddParsedSubObject(__BuildControltxtSlNo())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            parser.AddParsedSubObject(__BuildControllblcancel())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 9%"">" & vbCrLf & "                                    "))
            parser.AddParsedSubObject(__BuildControlDatelbl())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 40%"">" & vbCrLf & "                                    "))
            parser.AddParsedSubObject(__BuildControltxtDsescription())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 15%"">" & vbCrLf & "                                    " & vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 17%"">" & vbCrLf & "                                    "))
            parser.AddParsedSubObject(__BuildControltxtTotal())
            ' The table is closed before the hidden inputs are added, so they sit outside the
            ' table inside the panel div.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                            </tr>" & vbCrLf & "                        </table>" & vbCrLf & "                        "))
            parser.AddParsedSubObject(__BuildControlhidInSlno())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            parser.AddParsedSubObject(__BuildControlhidIndentNo())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' A spacer div that relies only on the spacerdiv CSS class for its size.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivSpacer() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            divSpacer = ctrl
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "spacerdiv")
            ctrl.ID = "divSpacer"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Renders a static F4 hint for item-wise search. It is plain markup with no server control
        ''' or handler attached here.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDivFunctionKeys() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            DivFunctionKeys = ctrl
            ctrl.ID = "DivFunctionKeys"
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "")
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 97.5%; margin-top: -15px;" & vbCrLf & "                        color: black;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <div id=""DivItemWiseSearch"" class=""FuctionButtonStyle"">" & vbCrLf & "                            <span class=""FKey"">F4</span> Item Wise Search" & vbCrLf & "                        </div>" & vbCrLf & "                    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Assembles the entire entry area. The order is the hidden load button, three hidden
        ''' fields, the hidden remark box, the header panel, the spacer, the function-key hint and
        ''' the grid area, with a Clear div last. Each child is created by its own builder, which
        ''' also assigns the matching page field. The page can therefore reach every control once
        ''' this method has run.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDivEntry() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            DivEntry = ctrl
            ' Setting TemplateControl ties this div to the page, which owns the child controls
            ' built below.
            ctrl.TemplateControl = Me
            ctrl.ID = "DivEntry"
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "height: 100%; border: none; padding: 4px")
            Dim loadButton As HtmlInputButton
            Dim reorderHidden, slnoHidden, qtyDecimalHidden As HtmlInputHidden
            Dim remarkArea As HtmlTextArea
            Dim indentDiv, spacerDiv, functionKeysDiv, gridDivision As HtmlGenericControl
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            loadButton = __BuildControlBtnloadStockInOutLetOrStore()
            parser.AddParsedSubObject(loadButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            reorderHidden = __BuildControlhidReorderLevel()
            parser.AddParsedSubObject(reorderHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            slnoHidden = __BuildControlhidslno()
            parser.AddParsedSubObject(slnoHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            qtyDecimalHidden = __BuildControlhdnQtyDecimal()
            parser.AddParsedSubObject(qtyDecimalHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            remarkArea = __BuildControlhdnremark()
            parser.AddParsedSubObject(remarkArea)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            indentDiv = __BuildControlIndentDataDiv()
            parser.AddParsedSubObject(indentDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            spacerDiv = __BuildControldivSpacer()
            parser.AddParsedSubObject(spacerDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            functionKeysDiv = __BuildControlDivFunctionKeys()
            parser.AddParsedSubObject(functionKeysDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            gridDivision = __BuildControlGridDiv()
            parser.AddParsedSubObject(gridDivision)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class=""Clear"">" & vbCrLf & "                    </div>" & vbCrLf & "                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' The onclick script names the element by the literal string 'txtFromDate' and asks for a
        ''' ddmmyyyy format. Renaming the control's ID, or letting its client ID change, breaks the
        ''' calendar link unless this string changes too.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtFromDate() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtFromDate = ctrl
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("onclick", "javascript: NewCal('txtFromDate', 'ddmmyyyy')")
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 95%;")
            ctrl.ID = "txtFromDate"
            Return ctrl
        End Function

        ''' <summary>
        ''' Same calendar wiring as the from-date box. Here the string 'txtToDate' must match the
        ''' element's ID.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtToDate() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtToDate = ctrl
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("onclick", "javascript: NewCal('txtToDate', 'ddmmyyyy')")
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 95%;")
            ctrl.ID = "txtToDate"
            Return ctrl
        End Function

        ''' <summary>
        ''' A plain text box with no script or length limit attached.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtdmslno() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtdmslno = ctrl
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtdmslno"
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 95%;")
            Return ctrl
        End Function

        ''' <summary>
        ''' Default entry of the comparison list. It has value "0" and is marked Selected, so a
        ''' fresh list reports "0" until the user picks an operator.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control112() As ListItem
            Dim item As New ListItem()
            item.Selected = True
            item.Value = "0"
            item.Text = "Select"
            Return item
        End Function

        ''' <summary>
        ''' The remaining items pair a numeric value with a comparison symbol. Code reading
        ''' SelectedValue receives the digit, not the symbol. For example, picking "&gt;" yields
        ''' "2".
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control113() As ListItem
            Dim item As New ListItem()
            item.Value = "1"
            item.Text = "="
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control114() As ListItem
            Dim item As New ListItem()
            item.Value = "2"
            item.Text = ">"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control115() As ListItem
            Dim item As New ListItem()
            item.Value = "3"
            item.Text = "<"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control116() As ListItem
            Dim item As New ListItem()
            item.Value = "4"
            item.Text = ">="
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control117() As ListItem
            Dim item As New ListItem()
            item.Value = "5"
            item.Text = "<="
            Return item
        End Function

        ''' <summary>
        ''' Adds the six comparison items in a fixed order: Select, =, &gt;, &lt;, &gt;=, &lt;=.
        ''' Because the values run "0" to "5" in the same order, SelectedIndex and the numeric
        ''' SelectedValue agree. Reordering or inserting items would break any code that relies on
        ''' either.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control111(ByVal __ctrl As ListItemCollection)
            Dim selectItem As ListItem = __BuildControl__control112()
            __ctrl.Add(selectItem)
            Dim equalItem As ListItem = __BuildControl__control113()
            __ctrl.Add(equalItem)
            Dim greaterItem As ListItem = __BuildControl__control114()
            __ctrl.Add(greaterItem)
            Dim lessItem As ListItem = __BuildControl__control115()
            __ctrl.Add(lessItem)
            Dim greaterOrEqualItem As ListItem = __BuildControl__control116()
            __ctrl.Add(greaterOrEqualItem)
            Dim lessOrEqualItem As ListItem = __BuildControl__control117()
            __ctrl.Add(lessOrEqualItem)
        End Sub

        ''' <summary>
        ''' Builds the comparison-type dropdown used in the search area.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCmbType() As DropDownList
            Dim ctrl As New DropDownList()
            CmbType = ctrl
            ' The stylesheet skin is applied first, so the ID, attributes and items set after it
            ' take precedence over the theme's values.
            ctrl.ApplyStyleSheetSkin(Me)
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("name", "CmbType")
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("size", "1")
            ctrl.ID = "CmbType"
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("Style", "width: 32%;")
            __BuildControl__control111(ctrl.Items)
            Return ctrl
        End Function

        ''' <summary>
        ''' The amount search box allows at most 13 characters. Its onkeypress returns the result of
        ''' NumbersOnly, so when that function returns false the browser cancels the keystroke.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtAmountSearch() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtAmountSearch = ctrl
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 13
            ctrl.ID = "txtAmountSearch"
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 40%;")
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            Return ctrl
        End Function

        ''' <summary>
        ''' The type is button rather than submit, so clicking does not post the form by itself. Any
        ''' search action has to be attached separately, for example by script.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnSearch() As HtmlInputButton
            Dim ctrl As New HtmlInputButton()
            btnSearch = ctrl
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.Value = "Search [Atl+R]"
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100px;" & vbCrLf & "                                        height: 30px;")
            ctrl.ID = "btnSearch"
            Return ctrl
        End Function

        ''' <summary>
        ''' Like the search button, this is a non-submitting button; clearing the fields has to be
        ''' wired up elsewhere.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnClear() As HtmlInputButton
            Dim ctrl As New HtmlInputButton()
            btnClear = ctrl
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.Value = "Clear [Alt+C]"
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100px;" & vbCrLf & "                                        height: 30px;")
            ctrl.ID = "btnClear"
            Return ctrl
        End Function

        ''' <summary>
        ''' A hidden button with the caption "disp". Since it is invisible, any click on it has to
        ''' come from script.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtndisphidden() As HtmlInputButton
            Dim ctrl As New HtmlInputButton()
            btndisphidden = ctrl
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.ID = "btndisphidden"
            ctrl.Value = "disp"
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return ctrl
        End Function

        ''' <summary>
        ''' A hidden field with no initial value; its content is written at run time.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidviewslno() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hidviewslno = ctrl
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidviewslno"
            Return ctrl
        End Function

        ''' <summary>
        ''' Header template for the saved-entry list. It opens a Grid table and writes a header row
        ''' of six cells: #, Date, Description, Amount, User and a blank one. The table stays open,
        ''' so a footer or later markup has to close it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control118(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            <table class=""Grid"" style=""width: 100%"">" & vbCrLf & "                                <tr class=""HeaderStyle"">" & vbCrLf & "                                    <td>#</td><td>Date</td><td>Description</td><td>Amount</td><td>User</td><td></td>" & vbCrLf & "                                </tr>"))
        End Sub

        ''' <summary>
        ''' Opening literal of each saved-entry row. It holds three static strings and two bound
        ''' slots. When rendered they interleave as static0, DMC_SLNO, static1, DM_NO, static2. The
        ''' row's tr tag therefore carries data-slno and data-dmslno attributes that client script
        ''' can read when a row is clicked. The literal ends inside an open first cell.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control120() As DataBoundLiteralControl
            Dim ctrl As New DataBoundLiteralControl(3, 2)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                <tr bgcolor=""#f0efef"" id=""lstrow"" style=""cursor: pointer; height: 30px; font-size: 15px""" & vbCrLf & "                                    data-slno=' ")
            ctrl.SetStaticString(1, "' data-dmslno='")
            ctrl.SetStaticString(2, "'>" & vbCrLf & "                                    <td style=""width: 5%; height: 20px; padding-left: 15px;"">" & vbCrLf & "                                        ")
            AddHandler ctrl.DataBinding, AddressOf __DataBind__control120
            Return ctrl
        End Function

        ''' <summary>
        ''' Fills the two row attributes from DMC_SLNO and DM_NO. As with the other binders, DBNull
        ''' becomes an empty string, and the same RepeaterItem cast requirement applies.
        ''' </summary>
        Public Sub __DataBind__control120(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim Container As RepeaterItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Container = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("DMC_SLNO"), System.Globalization.CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, System.Convert.ToString(Container.DataItem("DM_NO"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Each row gets a hidden input with ID slnohidden. The RepeaterItem naming container keeps
        ''' the rendered names distinct between rows. Its value is assigned only when the row is
        ''' data-bound.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control121() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ctrl.TemplateControl = Me
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "slnohidden"
            AddHandler ctrl.DataBinding, AddressOf __DataBinding__control121
            Return ctrl
        End Function

        ''' <summary>
        ''' Stores the row's display position, not a database key. ItemIndex is zero-based, so the
        ''' first row gets "1" and the third gets "3". The numbers restart from 1 on every rebind,
        ''' whatever the underlying DMC_SLNO values are.
        ''' </summary>
        Public Sub __DataBinding__control121(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim Container As RepeaterItem
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Container = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(Container.ItemIndex + 1, System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Closing literal of each saved-entry row, with six static strings around five bound
        ''' slots. Each static string closes the current cell and opens the next, so the five bound
        ''' values fill five successive cells. The fourth of these is right-aligned with right
        ''' padding, for a numeric column. The last static string opens a sixth cell that is left
        ''' open for whatever follows.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control122() As DataBoundLiteralControl
            Dim ctrl As New DataBoundLiteralControl(6, 5)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                        ")
            ctrl.SetStaticString(1, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width: 20%; height: 20px;"">" & vbCrLf & "                                        ")
            ctrl.SetStaticString(2, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width: 20%; height: 20px;"">" & vbCrLf & "                                        ")
            ctrl.SetStaticString(3, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width: 20%; height: 20px; text-align: right; padding-right: 10%;"">" & vbCrLf & "                                        ")
            ctrl.SetStaticString(4, vbCrLf & "                                        " & vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width: 20%; height: 20px;"">" & vbCrLf & "                                        ")
            ctrl.SetStaticString(5, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        ")
            ' The five bound slots are only filled when __DataBind__control122 runs on
            ' DataBinding. Rows rendered without binding would show just the static cell markup.
            AddHandler ctrl.DataBinding, AddressOf __DataBind__control122
            Return ctrl
        End Function

    End Class
End Namespace
