Namespace ASP
Partial Public Class pharmacystore_damageentry_aspx
    Inherits Global.PharmacyStore_DamageEntry

    '''<summary>
    '''__BuildControl__control11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control11(ByVal __ctrl As System.Web.UI.Control)
      Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                <table id=""tblDamageEntry"" class=""Grid"" style=""width: 100%"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    <tr class=""HeaderStyle"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        <td style=""width: 100%"" colspan=""7"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            PHARMACY STOCK IN DAMAGE ENROLLMENT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    </tr>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    <tr class=""HeaderStyle"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        <td>Sl#</td><td>Category</td><td>Item</td><td>Batch</td><td>Exp. Date</td><td>Qty</td><td>Type</td><td>Rate</td><td>Amount</td><td></td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    </tr>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
    End Sub

    '''<summary>
    '''__BuildControl__control12 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control12(ByVal __ctrl As System.Web.UI.Control)
      Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control13()
      Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
      __parser.AddParsedSubObject(__ctrl1)
      Dim hidCategory As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control14()
      __parser.AddParsedSubObject(hidCategory)
      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
      Dim hidFreeItemQty As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control15()
      __parser.AddParsedSubObject(hidFreeItemQty)
      Dim __ctrl2 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control16()
      __parser.AddParsedSubObject(__ctrl2)
      Dim hidFreeItemQtyStock As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control17()
      __parser.AddParsedSubObject(hidFreeItemQtyStock)
      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
      Dim hidBaseSalesType As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control18()
      __parser.AddParsedSubObject(hidBaseSalesType)
      Dim __ctrl3 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control19()
      __parser.AddParsedSubObject(__ctrl3)
      Dim hidAllowZeroConv As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control20()
      __parser.AddParsedSubObject(hidAllowZeroConv)
      Dim __ctrl4 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control21()
      __parser.AddParsedSubObject(__ctrl4)
      Dim hidConversionBox As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control22()
      __parser.AddParsedSubObject(hidConversionBox)
      Dim __ctrl5 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control23()
      __parser.AddParsedSubObject(__ctrl5)
      Dim hidConversionStrip As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control24()
      __parser.AddParsedSubObject(hidConversionStrip)
      Dim __ctrl6 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control25()
      __parser.AddParsedSubObject(__ctrl6)
      Dim hidDistBox As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control26()
      __parser.AddParsedSubObject(hidDistBox)
      Dim __ctrl7 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control27()
      __parser.AddParsedSubObject(__ctrl7)
      Dim hidDeptBox As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control28()
      __parser.AddParsedSubObject(hidDeptBox)
      Dim __ctrl8 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control29()
      __parser.AddParsedSubObject(__ctrl8)
      Dim hidDeptStock As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control30()
      __parser.AddParsedSubObject(hidDeptStock)
      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        <td style=""widt" & _
            "h: 8%; padding-top: 8px; padding-left: 5px;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
      Dim imgClear As System.Web.UI.WebControls.ImageButton = Me.__BuildControl__control31()
      __parser.AddParsedSubObject(imgClear)
      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
      Dim imgSave As System.Web.UI.WebControls.ImageButton = Me.__BuildControl__control32()
      __parser.AddParsedSubObject(imgSave)
      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
      Dim hidConversionQty As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control33()
      __parser.AddParsedSubObject(hidConversionQty)
      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
      Dim hidSelectedStockBatchSer As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control34()
      __parser.AddParsedSubObject(hidSelectedStockBatchSer)
      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
      Dim hidItemStatus As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control35()
      __parser.AddParsedSubObject(hidItemStatus)
      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
      Dim hidItemStatusDesc As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control36()
      __parser.AddParsedSubObject(hidItemStatusDesc)
      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
      Dim hidQtyDec As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control37()
      __parser.AddParsedSubObject(hidQtyDec)
      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
      Dim hidStockOn As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control38()
      __parser.AddParsedSubObject(hidStockOn)
      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
      Dim hidNewItemStatus As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control39()
      __parser.AddParsedSubObject(hidNewItemStatus)
      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
      Dim hidNewItemStatusDesc As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control40()
      __parser.AddParsedSubObject(hidNewItemStatusDesc)
      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
      Dim hidCustomer As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control41()
      __parser.AddParsedSubObject(hidCustomer)
      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
      Dim hidItemPopClick As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control42()
      __parser.AddParsedSubObject(hidItemPopClick)
      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
      Dim hidBatchPopClick As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control43()
      __parser.AddParsedSubObject(hidBatchPopClick)
      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
      Dim hidItemQueryDone As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control44()
      __parser.AddParsedSubObject(hidItemQueryDone)
      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
      Dim hidBatchQueryDone As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control45()
      __parser.AddParsedSubObject(hidBatchQueryDone)
      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
      Dim hidPrimaryControl As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control46()
      __parser.AddParsedSubObject(hidPrimaryControl)
      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
      Dim hidFooterItemDescQueryDone As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control47()
      __parser.AddParsedSubObject(hidFooterItemDescQueryDone)
      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
      Dim hidFooterItemBatchQueryDone As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control48()
      __parser.AddParsedSubObject(hidFooterItemBatchQueryDone)
      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
      Dim hidPackageRateType As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control49()
      __parser.AddParsedSubObject(hidPackageRateType)
      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
      Dim hidPackageRate As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control50()
      __parser.AddParsedSubObject(hidPackageRate)
      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
      Dim hidConversionStrip2 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control51()
      __parser.AddParsedSubObject(hidConversionStrip2)
      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))
      Dim hidConversionBox2 As System.Web.UI.HtmlControls.HtmlInputHidden = Me.__BuildControl__control52()
      __parser.AddParsedSubObject(hidConversionBox2)
      __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </tr>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                "))
    End Sub

    '''<summary>
    '''__BuildControl__control54 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control54() As Global.System.Web.UI.HtmlControls.HtmlInputText

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "text"

      ctrl.ID = "txtFooterCategory"

      ctrl.Attributes("style") = "width: 88%;"

      ctrl.Attributes("class") = "Mandatory"

      ctrl.Attributes("onfocus") = "this.select()"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control55 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control55() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "hidden"

      ctrl.ID = "hidFooterCatCode"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control56 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control56() As Global.System.Web.UI.HtmlControls.HtmlInputText

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "text"

      ctrl.ID = "txtFooterItemDesc"

      ctrl.Attributes("style") = "width: 96%;"

      ctrl.Attributes("class") = "Mandatory"

      ctrl.Attributes("onfocus") = "this.select()"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control57 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control57() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "hidden"

      ctrl.ID = "hidFooterItemCode"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control58 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control58() As Global.System.Web.UI.HtmlControls.HtmlInputText

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "text"

      ctrl.ID = "txtFooterBatchName"

      ctrl.Attributes("style") = "width: 88%;"

      ctrl.Attributes("class") = "Mandatory"

      ctrl.Attributes("onfocus") = "this.select()"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control59 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control59() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "hidden"

      ctrl.ID = "hidFooterBatchCode"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control60 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control60() As Global.System.Web.UI.HtmlControls.HtmlInputText

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "text"

      ctrl.ID = "txtFooterExpDate"

      ctrl.Attributes("style") = "width: 91%;"

      ctrl.Disabled = True

      ctrl.Attributes("onfocus") = "this.select()"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control61 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control61() As Global.System.Web.UI.HtmlControls.HtmlInputText

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "text"

      ctrl.ID = "txtFooterQty"

      ctrl.Attributes("style") = "width: 85%; text-align: center;"

      ctrl.Attributes("class") = "Mandatory"

      ctrl.Attributes("onkeyup") = "CalculateAmount(this);"

      ctrl.Attributes("onkeypress") = "return validateFloatKeyPress(this,event,$('#hdnQtyDecimal').val())"

      ctrl.Attributes("onblur") = "SetDecimal(this);CalculateAmount(this);"

      ctrl.Attributes("autofill") = "off"

      ctrl.Attributes("onfocus") = "this.select()"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control64 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control64() As Global.System.Web.UI.WebControls.ListItem

      Dim ctrl As Global.System.Web.UI.WebControls.ListItem

      ctrl = New Global.System.Web.UI.WebControls.ListItem

      ctrl.Value = "N"

      ctrl.Text = "No"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control65 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control65() As Global.System.Web.UI.WebControls.ListItem

      Dim ctrl As Global.System.Web.UI.WebControls.ListItem

      ctrl = New Global.System.Web.UI.WebControls.ListItem

      ctrl.Value = "B"

      ctrl.Text = "Box"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control66 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control66() As Global.System.Web.UI.WebControls.ListItem

      Dim ctrl As Global.System.Web.UI.WebControls.ListItem

      ctrl = New Global.System.Web.UI.WebControls.ListItem

      ctrl.Value = "P"

      ctrl.Text = "Pack"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control63 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control63(ByVal __ctrl As Global.System.Web.UI.WebControls.ListItemCollection)

      Dim listItem As Global.System.Web.UI.WebControls.ListItem

      listItem = Me.__BuildControl__control64()

      __ctrl.Add(listItem)

      listItem = Me.__BuildControl__control65()

      __ctrl.Add(listItem)

      listItem = Me.__BuildControl__control66()

      __ctrl.Add(listItem)

    End Sub

    '''<summary>
    '''__BuildControl__control62 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control62() As Global.System.Web.UI.WebControls.DropDownList

      Dim ctrl As Global.System.Web.UI.WebControls.DropDownList

      ctrl = New Global.System.Web.UI.WebControls.DropDownList

      ctrl.TemplateControl = Me

      ctrl.ApplyStyleSheetSkin(Me.Page)

      ctrl.Enabled = False

      ctrl.ID = "cmbFooterType"

      ctrl.Attributes("Style") = "width: 98%;"

      Me.__BuildControl__control63(ctrl.Items)

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control67 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control67() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "hidden"

      ctrl.ID = "hidfooterpurtype"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control68 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control68() As Global.System.Web.UI.HtmlControls.HtmlInputText

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "text"

      ctrl.ID = "txtFooterRate"

      ctrl.Attributes("style") = "width: 88%; text-align: right;"

      ctrl.Attributes("class") = "Mandatory"

      ctrl.Attributes("onkeyup") = "CalculateAmount(this);"

      ctrl.Attributes("onkeypress") = "return numOnly(event);"

      ctrl.Attributes("onblur") = "SetDecimal(this);CalculateAmount(this);"

      ctrl.Attributes("autofill") = "off"

      ctrl.Attributes("onfocus") = "this.select()"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control69 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control69() As Global.System.Web.UI.HtmlControls.HtmlInputText

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "text"

      ctrl.ID = "txtFooterAmt"

      ctrl.Attributes("style") = "width: 92%; text-align: right;"

      ctrl.Disabled = True

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control70 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control70() As Global.System.Web.UI.WebControls.ImageButton

      Dim ctrl As Global.System.Web.UI.WebControls.ImageButton

      ctrl = New Global.System.Web.UI.WebControls.ImageButton

      ctrl.TemplateControl = Me

      ctrl.ApplyStyleSheetSkin(Me.Page)

      ctrl.ImageUrl = "../Img/OK.png"

      ctrl.Attributes("Style") = "padding: 1px"

      ctrl.CommandName = "AddRow"

      ctrl.CssClass = "NewButton"

      ctrl.ID = "imgAdd"

      ctrl.ToolTip = "Add Item"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control71 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control71() As Global.System.Web.UI.WebControls.ImageButton

      Dim ctrl As Global.System.Web.UI.WebControls.ImageButton

      ctrl = New Global.System.Web.UI.WebControls.ImageButton

      ctrl.TemplateControl = Me

      ctrl.ApplyStyleSheetSkin(Me.Page)

      ctrl.ImageUrl = "../Img/Clear.png"

      ctrl.Attributes("Style") = "padding: 1px"

      ctrl.CommandName = "ClearTxt"

      ctrl.CssClass = "NewButton"

      ctrl.ID = "imgbtnclear"

      ctrl.ToolTip = "Clear"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control72 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control72() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "hidden"

      ctrl.ID = "hidfootersucode"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control73 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control73() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "hidden"

      ctrl.ID = "hidfooterbatchqty"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control74 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control74() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "hidden"

      ctrl.ID = "hidfooterdoctype"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control75 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control75() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "hidden"

      ctrl.ID = "hidfooterdocno"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control76 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control76() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "hidden"

      ctrl.ID = "hidfooterdocdt"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control77 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control77() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "hidden"

      ctrl.ID = "hidfooteritcslno"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control78 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control78() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "hidden"

      ctrl.ID = "hidfooterprate"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control79 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control79() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "hidden"

      ctrl.ID = "hidfootermrptype"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control80 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control80() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "hidden"

      ctrl.ID = "hidfootermrprate"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control81 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control81() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "hidden"

      ctrl.ID = "hidfooteritnstrip"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control82 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control82() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "hidden"

      ctrl.ID = "hidfooteritnbox"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control83 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control83() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "hidden"

      ctrl.ID = "hidfootertxcode"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control84 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control84() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "hidden"

      ctrl.ID = "hidfooterorigmrp"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control85 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control85() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "hidden"

      ctrl.ID = "hidfooterbarcode"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control86 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control86() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "hidden"

      ctrl.ID = "hidfooterPQoh"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control87 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control87() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "hidden"

      ctrl.ID = "hidfooterstockable"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control88 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control88() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "hidden"

      ctrl.ID = "hidfooterbatchrqd"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control89 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control89() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "hidden"

      ctrl.ID = "hidfootsalper"

      Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control90 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method. Do not modify the contents of this method with the code editor.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control90() As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden

      ctrl.TemplateControl = Me

      ctrl.Attributes("type") = "hidden"

      ctrl.ID = "hidfootitemslno"

      Return ctrl

    End Function

End Class
End Namespace
