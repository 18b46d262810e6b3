Imports System.Data
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports Cylaza.Mediware.CAS.Domain
Imports Cylaza.Mediware.CAS.Core
Imports System.Web.Services
Imports System.Globalization

Partial Class PharmacyStore_DamageEntry
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Page-level counter. Every For loop below declares its own local count, which shadows this
    ''' field inside that loop.
    ''' </summary>
    Public count As Integer = 0


    ''' <summary>
    ''' One business-layer instance, used only for serial-number lookups in setFields and
    ''' btSave_Click. The other methods each create their own PharmacyStoreBLL.
    ''' </summary>
    Dim _storeBLL As New PharmacyStoreBLL()

    ''' <summary>
    ''' Helper used throughout for the session check, injecting client script, converting and
    ''' formatting dd/MM/yyyy dates, and writing to the log file.
    ''' </summary>
    Private _GenFun As New GenFunction
    ''' <summary>
    ''' Decimal-place settings, reloaded on every request by Page_Load. A new page instance is built
    ''' for each postback, so these would be zero in the event handlers if Page_Load skipped them.
    ''' InveDecimal comes from HON_INVENTORYDECIMAL.
    ''' </summary>
    Public InveDecimal As Integer
    ''' <summary>
    ''' Number of decimals used by every FormatNumber call that fills txtTotal. For example, 250.5
    ''' with ADecimal = 2 is shown as "250.50". QtyDecimal is read from the same HON_DECIMAL column,
    ''' so the two always hold the same value.
    ''' </summary>
    Public ADecimal As Integer
    Public QtyDecimal As Integer
    ''' <summary>
    ''' Runs on every request before the button and repeater handlers. The session check and the
    ''' decimal settings come first, so those handlers can rely on them. Resetting the form to an
    ''' empty new entry happens only on the first GET.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load


        Try
            _GenFun.CheckSession()
            Dim objPharmacyStore As New PharmacyStoreBLL

            Dim dt As DataTable = objPharmacyStore.GetInventorySettingsForHospital()
            ' With no settings row, the three decimal fields stay at 0. Totals then format with no
            ' fraction digits, so 12.75 is shown as "13".
            If dt.Rows.Count > 0 Then
                InveDecimal = dt.Rows(0)("HON_INVENTORYDECIMAL")
                ADecimal = dt.Rows(0)("HON_DECIMAL")
                QtyDecimal = dt.Rows(0)("HON_DECIMAL")
            End If
            ' First load only: clears the search dates, shows the entry panel instead of the view
            ' panel, fetches a fresh serial number and binds an empty grid. Postbacks keep
            ' whatever the controls restored.
            If Not IsPostBack Then
                txtFromDate.Value = ""
                txtToDate.Value = ""
                div_damageentry.Visible = True
                view_damageEntry.Visible = False
                DivFunctionKeys.Visible = True
                divSpacer.Visible = True
                rptDamageEntry.Visible = True
                setFields()
                ' Binding an empty table still makes the repeater create its header and footer.
                ' The footer holds the entry controls that AddRow, EditRow and ClearTxt reach
                ' through Controls(Controls.Count - 1), so the grid must be bound at least once.
                rptDamageEntry.DataSource = New DataTable
                rptDamageEntry.DataBind()
                btSave.Visible = True
                lblcancel.Visible = False
                ' The cancel button stays visible on the server but is hidden in the browser with
                ' jQuery. The same script is emitted again by every grid command.
                _GenFun.RunScript(Me, "$('#btnEntryCancel').hide()", True)
                btnPrint.Visible = False
                btncancelview1.Visible = False

                ' Store-specific parameters for the store counter kept in the session. The GRN
                ' quantity decimal count goes into a hidden field, where client-side code can read
                ' it.
                Dim DtStoreParam As DataTable = New PharmacyStoreBLL().GetStoreParams(Session("StoreCounter"))
                If Not IsNothing(DtStoreParam) And DtStoreParam.Rows.Count > 0 Then

                    hdnQtyDecimal.Value = DtStoreParam.Rows(0)("PSN_GRNQTYDECIMAL")
                End If
            End If
        Catch ex As Exception
            ' Any failure is logged and swallowed, so the page still renders with whatever state
            ' was set before the exception.
            _GenFun.AddToLogFile("Method : " + Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl(), ex, "", "")
        End Try

    End Sub
    ''' <summary>
    ''' Resets the header fields for a new entry. It is shared by the first load, clear and
    ''' btncancelview1_Click, so each of these paths takes a new serial number from GetSlNo.
    ''' </summary>
    Private Sub setFields()
        Dim slno As Integer = _storeBLL.GetSlNo
        ' Left-pads the serial to six digits: 42 gives "00000042", whose right six characters are
        ' "000042". A value longer than six digits keeps only its last six.
        txtSlNo.Value = Strings.Right("000000" + slno.ToString, 6)
        ' Today's date in dd/MM/yyyy. btSave_Click parses Datelbl back with this same pattern, so
        ' the two formats must stay in step.
        Datelbl.Value = _GenFun.GetDateString(DateTime.Now, "dd/MM/yyyy")
        txtDsescription.Value = ""
        txtTotal.Value = ""
        lblcancel.InnerText = ""
    End Sub
    ''' <summary>
    ''' Shows a saved damage entry in the read-only repeater rptDamageEntryn. hdnslno receives the
    ''' key, and btndelete_Click later sends it as DMC_SLNO. The header fields are taken from the
    ''' first detail row, and the cancel state decides whether the entry can still be cancelled.
    ''' </summary>
    Private Sub LoadRepeater(DamageSlno As String)

        hdnslno.Value = DamageSlno
        rptDamageEntry.Visible = False
        btSave.Visible = False
        btnPrint.Visible = True
        btnEntryCancel.Visible = True
        rptDamageEntryn.Visible = True
        Try
            Dim dtEntry As DataTable = New PharmacyStoreBLL().GetDamageEntries(DamageSlno)

            ' With no detail rows, the header fields keep their previous values, but the read-only
            ' view and the back button are still shown.
            If dtEntry.Rows.Count > 0 Then
                rptDamageEntryn.DataSource = dtEntry
                rptDamageEntryn.DataBind()   'Sl#, Category, Item, Batch, Exp. Date,Qty, Type, Rate, Amount
                txtDsescription.Value = IIf(IsDBNull(dtEntry.Rows(0)("DMC_DESCRIPTION")), "", dtEntry.Rows(0)("DMC_DESCRIPTION"))
                Datelbl.Value = _GenFun.GetDateString(IIf(IsDBNull(dtEntry.Rows(0)("DMD_DATE")), "", dtEntry.Rows(0)("DMD_DATE")), "dd/MM/yyyy")

                ' The stored amount is reformatted with ADecimal. A DBNull amount becomes an empty
                ' string.
                txtTotal.Value = IIf(IsDBNull(dtEntry.Rows(0)("DMN_AMOUNT")), "", FormatNumber(dtEntry.Rows(0)("DMN_AMOUNT"), ADecimal, , , ))

                ' Two identifiers are kept apart here: DMC_SLNO goes to the hidden hidslno, and
                ' the display number DM_NO goes to txtSlNo. btndelete_Click sends txtSlNo as each
                ' item's DM_NO.
                hidslno.Value = IIf(IsDBNull(dtEntry.Rows(0)("DMC_SLNO")), "", dtEntry.Rows(0)("DMC_SLNO"))
                txtSlNo.Value = IIf(IsDBNull(dtEntry.Rows(0)("DM_NO")), "", dtEntry.Rows(0)("DM_NO"))

                Dim Cancel As String = IIf(IsDBNull(dtEntry.Rows(0)("DMC_CANCEL")), "", dtEntry.Rows(0)("DMC_CANCEL"))
                ' A cancelled entry shows the "Cancelled" label and loses its cancel button.
                ' btndelete_Click refuses to run while lblcancel has any text, which stops the
                ' same entry from being cancelled twice.
                If Cancel = "Y" Then
                    lblcancel.Visible = True
                    hdncancelled.Value = "C"
                    lblcancel.InnerText = "Cancelled"
                    btnEntryCancel.Visible = False

                Else
                    lblcancel.Visible = False
                    lblcancel.InnerText = ""
                    hdncancelled.Value = ""
                    btnEntryCancel.Visible = True
                End If

            End If
            btncancelview1.Visible = True

            ' The description becomes read-only in the browser, because a loaded entry is only
            ' viewed or cancelled, never edited.
            _GenFun.RunScript(Me, "$('#txtDsescription').attr('readonly','readonly')", True)
        Catch ex As Exception
            _GenFun.AddToLogFile("Method : " + Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl(), ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Binds an empty table whose columns carry the grid's display headings. This creates the
    ''' footer entry row with no data rows.
    ''' </summary>
    Private Function FillRepeater() As Boolean

        Try
            Dim dt As New DataTable
            dt.Columns.Add("Sl#")
            dt.Columns.Add("Category")
            dt.Columns.Add("Item")
            dt.Columns.Add("Batch")
            dt.Columns.Add("Exp. Date")
            dt.Columns.Add("Qty")
            dt.Columns.Add("Type")
            dt.Columns.Add("Rate")
            dt.Columns.Add("Amount")

            rptDamageEntry.DataSource = dt
            rptDamageEntry.DataBind()   'Sl#, Category, Item, Batch, Exp. Date,Qty, Type, Rate, Amount
        Catch ex As Exception
            _GenFun.AddToLogFile("Method : " + Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl(), ex, "", "")
        End Try

    End Function

    ''' <summary>
    ''' The grid's rows are not kept on the server between postbacks. Each command rebuilds a
    ''' DataTable from the hidden inputs in every rendered item, changes it and rebinds, so the
    ''' hidden fields are the only copy of unsaved lines.
    ''' </summary>
    Protected Sub rptDamageEntry_ItemCommand(source As Object, e As RepeaterCommandEventArgs) Handles rptDamageEntry.ItemCommand

        Try
            Dim dr As DataRow
            _GenFun.RunScript(Me, "$('#btnEntryCancel').hide()", True)
            ' Working table with one column per value carried in an item's hidden fields. These
            ' names are the ones the rows are rebound against and read back from on the next
            ' postback.
            Dim dt As New DataTable

            Dim Total As Double = 0
            dt.Columns.Add("ITC_BATCHNO")
            dt.Columns.Add("ITC_DOCNO")
            dt.Columns.Add("ITD_DOCDT")
            dt.Columns.Add("ITC_DOCTYPE")
            dt.Columns.Add("ITC_PURTYPE")
            dt.Columns.Add("ITN_MRP")
            dt.Columns.Add("ITN_ACTMRP")
            dt.Columns.Add("ITC_MRPTYPE")
            dt.Columns.Add("ITN_STRIP")
            dt.Columns.Add("ITC_SLNO")
            dt.Columns.Add("MCC_STOCKABLE")
            dt.Columns.Add("ITD_EXPDATE")
            dt.Columns.Add("SU_CODE")
            dt.Columns.Add("ITN_PACK")
            dt.Columns.Add("TX_CODE")
            dt.Columns.Add("TXN_SALPER")
            dt.Columns.Add("IT_CODE")
            dt.Columns.Add("SAVED")
            dt.Columns.Add("REMOVED")
            dt.Columns.Add("ItemSlno")
            dt.Columns.Add("MCC_ALIAS")
            dt.Columns.Add("MC_CODE")
            dt.Columns.Add("ITC_DESC")
            dt.Columns.Add("DAN_QTY")
            dt.Columns.Add("ITC_UNIT")
            dt.Columns.Add("ITN_PRATE")
            dt.Columns.Add("DAN_AMOUNT")
            dt.Columns.Add("ITNBATCH_QTY")
            dt.Columns.Add("MCC_BATCHRQD")

            Select Case e.CommandName
                Case "AddRow"

                    'to check all fields in footer with 
                    Dim ctrl As Control = rptDamageEntry.Controls(rptDamageEntry.Controls.Count - 1).Controls(0)
                    If DirectCast(ctrl.FindControl("hidFooterCatCode"), HtmlInputHidden).Value.Trim().Length = 0 Then
                        _GenFun.RunScript(Me, "ShowError('Warning','Category Name Cannot be Empty');", False)
                        DirectCast(ctrl.FindControl("txtFooterCategory"), HtmlInputText).Focus()
                        ' While a row is being edited (hdnMode "E"), the footer's clear button is
                        ' hidden again after each failed check, because the postback would
                        ' otherwise re-render it.
                        If hdnMode.Value = "E" Then
                            _GenFun.RunScript(Me, "$('#rptDamageEntry_imgbtnclear').hide();", True)
                        End If
                        Return
                    ElseIf DirectCast(ctrl.FindControl("hidFooterItemCode"), HtmlInputHidden).Value.Trim().Length = 0 Then
                        _GenFun.RunScript(Me, "ShowError('Warning','Item Name Cannot be Empty');", False)
                        DirectCast(ctrl.FindControl("txtFooterItemDesc"), HtmlInputText).Focus()
                        If hdnMode.Value = "E" Then
                            _GenFun.RunScript(Me, "$('#rptDamageEntry_imgbtnclear').hide();", True)
                        End If
                        Return
                    ElseIf DirectCast(ctrl.FindControl("hidFooterBatchCode"), HtmlInputHidden).Value.Trim().Length = 0 Then
                        _GenFun.RunScript(Me, "ShowError('Warning','Batch Name Cannot be Empty');", False)
                        DirectCast(ctrl.FindControl("txtFooterBatchName"), HtmlInputText).Focus()
                        If hdnMode.Value = "E" Then
                            _GenFun.RunScript(Me, "$('#rptDamageEntry_imgbtnclear').hide();", True)
                        End If
                        Return
                    ElseIf DirectCast(ctrl.FindControl("txtFooterQty"), HtmlInputText).Value.Trim().Length = 0 Then
                        _GenFun.RunScript(Me, "ShowError('Warning','Quantity Cannot be Empty');", False)
                        DirectCast(ctrl.FindControl("txtFooterQty"), HtmlInputText).Focus()
                        If hdnMode.Value = "E" Then
                            _GenFun.RunScript(Me, "$('#rptDamageEntry_imgbtnclear').hide();", True)
                        End If
                        Return
                    ElseIf CDbl(DirectCast(ctrl.FindControl("txtFooterQty"), HtmlInputText).Value.Trim()) = 0.0 Then
                        _GenFun.RunScript(Me, "ShowError('Warning','Quantity Must be greater than 0');", False)
                        DirectCast(ctrl.FindControl("txtFooterQty"), HtmlInputText).Focus()
                        If hdnMode.Value = "E" Then
                            _GenFun.RunScript(Me, "$('#rptDamageEntry_imgbtnclear').hide();", True)
                        End If
                        Return
                    ElseIf CDbl(DirectCast(ctrl.FindControl("txtFooterRate"), HtmlInputText).Value.Trim()) = 0.0 Then
                        _GenFun.RunScript(Me, "ShowError('Warning','Rate Must be greater than 0');", False)
                        DirectCast(ctrl.FindControl("txtFooterRate"), HtmlInputText).Focus()
                        If hdnMode.Value = "E" Then
                            _GenFun.RunScript(Me, "$('#rptDamageEntry_imgbtnclear').hide();", True)
                        End If
                        Return
                    End If
                    ctrl = Nothing
                    ' Copies every current item, including soft-deleted ones, into dt. This keeps
                    ' the REMOVED and SAVED flags across the rebind. ITN_PRATE is written twice
                    ' per row, and the later value, from hiditemrate, is the one kept.
                    For count As Integer = 0 To rptDamageEntry.Items.Count - 1 Step 1
                        With rptDamageEntry
                            dr = dt.NewRow()
                            dr("ITC_BATCHNO") = DirectCast(.Items(count).FindControl("hiditembatchno"), HtmlInputHidden).Value
                            dr("ITC_DOCNO") = DirectCast(.Items(count).FindControl("hiditemdocno"), HtmlInputHidden).Value
                            dr("ITD_DOCDT") = DirectCast(.Items(count).FindControl("hiditemdocdt"), HtmlInputHidden).Value
                            dr("ITC_DOCTYPE") = DirectCast(.Items(count).FindControl("hiditemdoctype"), HtmlInputHidden).Value
                            dr("ITN_PRATE") = DirectCast(.Items(count).FindControl("hiditemmrprate"), HtmlInputHidden).Value
                            dr("ITC_PURTYPE") = DirectCast(.Items(count).FindControl("hiditempurtype"), HtmlInputHidden).Value
                            dr("ITN_MRP") = DirectCast(.Items(count).FindControl("hiditemmrprate"), HtmlInputHidden).Value
                            dr("ITN_ACTMRP") = DirectCast(.Items(count).FindControl("hiditemorigmrp"), HtmlInputHidden).Value
                            dr("ITC_MRPTYPE") = DirectCast(.Items(count).FindControl("hiditemmrptype"), HtmlInputHidden).Value
                            dr("ITN_STRIP") = DirectCast(.Items(count).FindControl("hiditemitnstrip"), HtmlInputHidden).Value
                            dr("ITC_SLNO") = DirectCast(.Items(count).FindControl("hiditemitcslno"), HtmlInputHidden).Value
                            dr("MCC_STOCKABLE") = DirectCast(.Items(count).FindControl("hiditemstockable"), HtmlInputHidden).Value
                            dr("ITD_EXPDATE") = DirectCast(.Items(count).FindControl("hiditemexpdt"), HtmlInputHidden).Value
                            dr("SU_CODE") = DirectCast(.Items(count).FindControl("hiditemsucode"), HtmlInputHidden).Value
                            dr("ITN_PACK") = DirectCast(.Items(count).FindControl("hiditemitnbox"), HtmlInputHidden).Value
                            dr("TX_CODE") = DirectCast(.Items(count).FindControl("hiditemtxcode"), HtmlInputHidden).Value
                            dr("TXN_SALPER") = DirectCast(.Items(count).FindControl("hidTxnsalper"), HtmlInputHidden).Value
                            dr("SAVED") = DirectCast(.Items(count).FindControl("hidSaved"), HtmlInputHidden).Value
                            dr("REMOVED") = DirectCast(.Items(count).FindControl("hidRemoved"), HtmlInputHidden).Value
                            dr("MCC_ALIAS") = DirectCast(.Items(count).FindControl("hidCategory"), HtmlInputHidden).Value
                            dr("ITC_DESC") = DirectCast(.Items(count).FindControl("hiditemitcdesc"), HtmlInputHidden).Value
                            dr("IT_CODE") = DirectCast(.Items(count).FindControl("hiditemitcode"), HtmlInputHidden).Value
                            dr("DAN_QTY") = DirectCast(.Items(count).FindControl("hiditemqty"), HtmlInputHidden).Value
                            dr("ITC_UNIT") = DirectCast(.Items(count).FindControl("hiditemunit"), HtmlInputHidden).Value
                            dr("ITN_PRATE") = DirectCast(.Items(count).FindControl("hiditemrate"), HtmlInputHidden).Value
                            dr("DAN_AMOUNT") = DirectCast(.Items(count).FindControl("hiditemtotamt"), HtmlInputHidden).Value
                            dr("ItemSlno") = DirectCast(.Items(count).FindControl("hidItemSlno"), HtmlInputHidden).Value
                            dr("MC_CODE") = DirectCast(.Items(count).FindControl("hidCatCode"), HtmlInputHidden).Value
                            dr("ITNBATCH_QTY") = DirectCast(.Items(count).FindControl("hiditembatchqty"), HtmlInputHidden).Value
                            dr("MCC_BATCHRQD") = DirectCast(.Items(count).FindControl("hiditembatchrqd"), HtmlInputHidden).Value

                        End With
                        dt.Rows.Add(dr)
                    Next

                    With rptDamageEntry.Controls(rptDamageEntry.Controls.Count - 1).Controls(0)

                        ' Counts grid rows whose ItemSlno equals the footer's hidfootitemslno.
                        ' EditRow fills that field from the row being edited.
                        Dim RowBatchCnt As Integer = dt.Select("ItemSlno='" + DirectCast(.FindControl("hidfootitemslno"), HtmlInputHidden).Value + "'").Count

                        ' Edit path: the matching row already in dt is updated in place through
                        ' dr, and hdnMode is cleared so the next AddRow adds a new line. Otherwise
                        ' a new row is created, but only if no row has the same ITC_SLNO, IT_CODE
                        ' and batch.
                        If RowBatchCnt <> 0 And hdnMode.Value = "E" Then
                            hdnMode.Value = ""
                            dr = (dt.Select("ItemSlno='" + DirectCast(.FindControl("hidfootitemslno"), HtmlInputHidden).Value + "'")).FirstOrDefault()
                            dr("SAVED") = 1
                            dr("Removed") = 0
                        Else
                            If dt.Select("[ITC_SLNO]='" + DirectCast(.FindControl("hidfooteritcslno"), HtmlInputHidden).Value + "' AND [IT_CODE]='" + CType(.FindControl("hidFooterItemCode"), HtmlInputHidden).Value + "' AND [ITC_BATCHNO]='" + DirectCast(.FindControl("hidFooterBatchCode"), HtmlInputHidden).Value + "' ").Count = 0 Then
                                dr = dt.NewRow
                                dr("SAVED") = 1
                                dr("REMOVED") = 0
                            Else
                                _GenFun.RunScript(Me, "ShowError('Warning','Item Already added');", False)
                                DirectCast(.FindControl("txtFooterBatchName"), HtmlInputText).Focus()
                                ' On a duplicate key, Exit Select leaves before the rebind and the
                                ' total update, so the grid and the total stay as they were.
                                Exit Select
                            End If

                        End If

                        ' Copies every footer field into dr, whether dr is a new row or an
                        ' existing edited row. ITN_PRATE is assigned again below from
                        ' txtFooterRate, and that later value wins.
                        dr("ITC_BATCHNO") = DirectCast(.FindControl("hidFooterBatchCode"), HtmlInputHidden).Value
                        dr("ITC_DOCNO") = DirectCast(.FindControl("hidfooterdocno"), HtmlInputHidden).Value
                        dr("ITD_DOCDT") = DirectCast(.FindControl("hidfooterdocdt"), HtmlInputHidden).Value
                        dr("ITC_DOCTYPE") = DirectCast(.FindControl("hidfooterdoctype"), HtmlInputHidden).Value
                        dr("ITN_PRATE") = DirectCast(.FindControl("hidfooterprate"), HtmlInputHidden).Value
                        dr("ITC_PURTYPE") = DirectCast(.FindControl("hidfooterpurtype"), HtmlInputHidden).Value
                        dr("ITN_MRP") = DirectCast(.FindControl("hidfootermrprate"), HtmlInputHidden).Value
                        dr("ITN_ACTMRP") = DirectCast(.FindControl("hidfooterorigmrp"), HtmlInputHidden).Value
                        dr("ITC_MRPTYPE") = DirectCast(.FindControl("hidfootermrptype"), HtmlInputHidden).Value
                        dr("ITN_STRIP") = DirectCast(.FindControl("hidfooteritnstrip"), HtmlInputHidden).Value
                        dr("ITC_SLNO") = DirectCast(.FindControl("hidfooteritcslno"), HtmlInputHidden).Value
                        dr("MCC_STOCKABLE") = DirectCast(.FindControl("hidfooterstockable"), HtmlInputHidden).Value
                        dr("ITD_EXPDATE") = DirectCast(.FindControl("txtFooterExpDate"), HtmlInputText).Value
                        dr("SU_CODE") = DirectCast(.FindControl("hidfootersucode"), HtmlInputHidden).Value
                        dr("ITN_PACK") = DirectCast(.FindControl("hidfooteritnbox"), HtmlInputHidden).Value
                        dr("TX_CODE") = DirectCast(.FindControl("hidfootertxcode"), HtmlInputHidden).Value
                        dr("TXN_SALPER") = DirectCast(.FindControl("hidfootsalper"), HtmlInputHidden).Value
                        dr("IT_CODE") = DirectCast(.FindControl("hidFooterItemCode"), HtmlInputHidden).Value
                        dr("ItemSlno") = DirectCast(.FindControl("hidfootitemslno"), HtmlInputHidden).Value

                        dr("MCC_ALIAS") = DirectCast(.FindControl("txtFooterCategory"), HtmlInputText).Value
                        dr("MC_CODE") = DirectCast(.FindControl("hidFooterCatCode"), HtmlInputHidden).Value
                        dr("ITC_DESC") = DirectCast(.FindControl("txtFooterItemDesc"), HtmlInputText).Value
                        dr("DAN_QTY") = DirectCast(.FindControl("txtFooterQty"), HtmlInputText).Value
                        dr("ITC_UNIT") = DirectCast(.FindControl("cmbFooterType"), DropDownList).SelectedValue
                        dr("ITN_PRATE") = DirectCast(.FindControl("txtFooterRate"), HtmlInputText).Value
                        dr("DAN_AMOUNT") = DirectCast(.FindControl("txtFooterAmt"), HtmlInputText).Value
                        dr("ITNBATCH_QTY") = DirectCast(.FindControl("hidfooterbatchqty"), HtmlInputHidden).Value
                        dr("MCC_BATCHRQD") = DirectCast(.FindControl("hidfooterbatchrqd"), HtmlInputHidden).Value


                        ' A new row is added only if its key is absent. An edited row is already
                        ' in dt with the key values just written, so this finds the row itself and
                        ' nothing is added twice.
                        If dt.Select("[ITC_SLNO]='" + DirectCast(.FindControl("hidfooteritcslno"), HtmlInputHidden).Value + "' AND [IT_CODE]='" + DirectCast(.FindControl("hidFooterItemCode"), HtmlInputHidden).Value + "' AND [ITC_BATCHNO]='" + DirectCast(.FindControl("hidFooterBatchCode"), HtmlInputHidden).Value + "' ").Count = 0 Then
                            dt.Rows.Add(dr)
                        End If
                    End With
                    dt.AcceptChanges()

                    'to calculate the total 
                    For Each item As DataRow In dt.Rows
                        If item("REMOVED") = 0 Then
                            Total = Total + item("DAN_AMOUNT")
                        End If
                    Next

                    txtTotal.Value = FormatNumber(Total, ADecimal, , , )
                    rptDamageEntry.DataSource = dt
                    rptDamageEntry.DataBind()   'Sl#, Category, Item, Batch, Exp. Date,Qty, Type, Rate, Amount

                    'to focus control on footer after adding row
                    rptDamageEntry.Controls(rptDamageEntry.Controls.Count - 1).Controls(0).FindControl("txtFooterCategory").Focus()

                ' Edit does not change the grid. It copies the chosen row's hidden values into the
                ' footer controls and sets hdnMode to "E". The next AddRow then writes the footer
                ' back over that row, matched by ItemSlno.
                Case "EditRow"
                    hdnMode.Value = "E"
                    With rptDamageEntry
                        dt.Clear()
                        dr = dt.NewRow()
                        For count As Integer = 0 To rptDamageEntry.Items.Count - 1 Step 1
                            ' CommandArgument is matched against each item's hidItemSlno, so
                            ' ItemSlno is what identifies a line for edit and delete.
                            If e.CommandArgument = DirectCast(.Items(count).FindControl("hidItemSlno"), HtmlInputHidden).Value Then 'compare the argument

                                Dim ctrl As Control = rptDamageEntry.Controls(rptDamageEntry.Controls.Count - 1).Controls(0)
                                _GenFun.RunScript(Me, "$('#rptDamageEntry_imgbtnclear').hide();", True)

                                DirectCast(ctrl.FindControl("txtFooterBatchName"), HtmlInputText).Value = DirectCast(.Items(count).FindControl("hiditembatchno"), HtmlInputHidden).Value
                                DirectCast(ctrl.FindControl("hidFooterBatchCode"), HtmlInputHidden).Value = DirectCast(.Items(count).FindControl("hiditembatchno"), HtmlInputHidden).Value
                                DirectCast(ctrl.FindControl("hidfooterdocno"), HtmlInputHidden).Value = DirectCast(.Items(count).FindControl("hiditemdocno"), HtmlInputHidden).Value
                                DirectCast(ctrl.FindControl("hidfooterdocdt"), HtmlInputHidden).Value = DirectCast(.Items(count).FindControl("hiditemdocdt"), HtmlInputHidden).Value
                                DirectCast(ctrl.FindControl("hidfooterdoctype"), HtmlInputHidden).Value = DirectCast(.Items(count).FindControl("hiditemdoctype"), HtmlInputHidden).Value
                                DirectCast(ctrl.FindControl("hidfooterprate"), HtmlInputHidden).Value = DirectCast(.Items(count).FindControl("hiditemmrprate"), HtmlInputHidden).Value
                                DirectCast(ctrl.FindControl("hidfooterpurtype"), HtmlInputHidden).Value = DirectCast(.Items(count).FindControl("hiditempurtype"), HtmlInputHidden).Value
                                DirectCast(ctrl.FindControl("hidfootermrprate"), HtmlInputHidden).Value = DirectCast(.Items(count).FindControl("hiditemmrprate"), HtmlInputHidden).Value
                                DirectCast(ctrl.FindControl("hidfooterorigmrp"), HtmlInputHidden).Value = DirectCast(.Items(count).FindControl("hiditemorigmrp"), HtmlInputHidden).Value
                                DirectCast(ctrl.FindControl("hidfootermrptype"), HtmlInputHidden).Value = DirectCast(.Items(count).FindControl("hiditemmrptype"), HtmlInputHidden).Value
                                DirectCast(ctrl.FindControl("hidfooteritnstrip"), HtmlInputHidden).Value = DirectCast(.Items(count).FindControl("hiditemitnstrip"), HtmlInputHidden).Value
                                DirectCast(ctrl.FindControl("hidfooteritcslno"), HtmlInputHidden).Value = DirectCast(.Items(count).FindControl("hiditemitcslno"), HtmlInputHidden).Value
                                DirectCast(ctrl.FindControl("hidfooterstockable"), HtmlInputHidden).Value = DirectCast(.Items(count).FindControl("hiditemstockable"), HtmlInputHidden).Value
                                DirectCast(ctrl.FindControl("txtFooterExpDate"), HtmlInputText).Value = DirectCast(.Items(count).FindControl("hiditemexpdt"), HtmlInputHidden).Value
                                DirectCast(ctrl.FindControl("hidfootersucode"), HtmlInputHidden).Value = DirectCast(.Items(count).FindControl("hiditemsucode"), HtmlInputHidden).Value
                                DirectCast(ctrl.FindControl("hidfooteritnbox"), HtmlInputHidden).Value = DirectCast(.Items(count).FindControl("hiditemitnbox"), HtmlInputHidden).Value
                                DirectCast(ctrl.FindControl("hidfootertxcode"), HtmlInputHidden).Value = DirectCast(.Items(count).FindControl("hiditemtxcode"), HtmlInputHidden).Value
                                DirectCast(ctrl.FindControl("hidfootsalper"), HtmlInputHidden).Value = DirectCast(.Items(count).FindControl("hidTxnsalper"), HtmlInputHidden).Value
                                DirectCast(ctrl.FindControl("hidFooterItemCode"), HtmlInputHidden).Value = DirectCast(.Items(count).FindControl("hiditemitcode"), HtmlInputHidden).Value
                                DirectCast(ctrl.FindControl("hidfootitemslno"), HtmlInputHidden).Value = DirectCast(.Items(count).FindControl("hidItemSlno"), HtmlInputHidden).Value
                                DirectCast(ctrl.FindControl("txtFooterCategory"), HtmlInputText).Value = DirectCast(.Items(count).FindControl("hidCategory"), HtmlInputHidden).Value
                                DirectCast(ctrl.FindControl("hidFooterCatCode"), HtmlInputHidden).Value = DirectCast(.Items(count).FindControl("hidCatCode"), HtmlInputHidden).Value
                                DirectCast(ctrl.FindControl("txtFooterItemDesc"), HtmlInputText).Value = DirectCast(.Items(count).FindControl("hiditemitcdesc"), HtmlInputHidden).Value
                                DirectCast(ctrl.FindControl("txtFooterQty"), HtmlInputText).Value = DirectCast(.Items(count).FindControl("hiditemqty"), HtmlInputHidden).Value
                                DirectCast(ctrl.FindControl("cmbFooterType"), DropDownList).SelectedValue = DirectCast(.Items(count).FindControl("hiditemunit"), HtmlInputHidden).Value
                                DirectCast(ctrl.FindControl("txtFooterRate"), HtmlInputText).Value = DirectCast(.Items(count).FindControl("hiditemrate"), HtmlInputHidden).Value
                                DirectCast(ctrl.FindControl("txtFooterAmt"), HtmlInputText).Value = DirectCast(.Items(count).FindControl("hiditemtotamt"), HtmlInputHidden).Value
                                DirectCast(ctrl.FindControl("hidfooterbatchqty"), HtmlInputHidden).Value = DirectCast(.Items(count).FindControl("hiditembatchqty"), HtmlInputHidden).Value
                                DirectCast(ctrl.FindControl("hidfooterbatchrqd"), HtmlInputHidden).Value = DirectCast(.Items(count).FindControl("hiditembatchrqd"), HtmlInputHidden).Value
                                ' The footer's saved flag is reset to 0 while the row is in edit.
                                DirectCast(ctrl.FindControl("hidfootersaved"), HtmlInputHidden).Value = 0
                                ctrl = Nothing
                            End If
                        Next

                    End With


                ' Delete is a soft delete. Every row is rebuilt and the matching one gets REMOVED
                ' = 1. ItemDataBound hides it, but it stays in the hidden data, and btSave_Click
                ' sends its Removed flag.
                Case "DeleteRow"

                    With rptDamageEntry

                        For count As Integer = 0 To rptDamageEntry.Items.Count - 1 Step 1
                            dr = dt.NewRow()
                            dr("ITC_BATCHNO") = DirectCast(.Items(count).FindControl("hiditembatchno"), HtmlInputHidden).Value
                            dr("ITC_DOCNO") = DirectCast(.Items(count).FindControl("hiditemdocno"), HtmlInputHidden).Value
                            dr("ITD_DOCDT") = DirectCast(.Items(count).FindControl("hiditemdocdt"), HtmlInputHidden).Value
                            dr("ITC_DOCTYPE") = DirectCast(.Items(count).FindControl("hiditemdoctype"), HtmlInputHidden).Value
                            dr("ITN_PRATE") = DirectCast(.Items(count).FindControl("hiditemmrprate"), HtmlInputHidden).Value
                            dr("ITC_PURTYPE") = DirectCast(.Items(count).FindControl("hiditempurtype"), HtmlInputHidden).Value
                            dr("ITN_MRP") = DirectCast(.Items(count).FindControl("hiditemmrprate"), HtmlInputHidden).Value
                            dr("ITN_ACTMRP") = DirectCast(.Items(count).FindControl("hiditemorigmrp"), HtmlInputHidden).Value
                            dr("ITC_MRPTYPE") = DirectCast(.Items(count).FindControl("hiditemmrptype"), HtmlInputHidden).Value
                            dr("ITN_STRIP") = DirectCast(.Items(count).FindControl("hiditemitnstrip"), HtmlInputHidden).Value
                            dr("ITC_SLNO") = DirectCast(.Items(count).FindControl("hiditemitcslno"), HtmlInputHidden).Value
                            dr("MCC_STOCKABLE") = DirectCast(.Items(count).FindControl("hiditemstockable"), HtmlInputHidden).Value
                            dr("ITD_EXPDATE") = DirectCast(.Items(count).FindControl("hiditemexpdt"), HtmlInputHidden).Value
                            dr("SU_CODE") = DirectCast(.Items(count).FindControl("hiditemsucode"), HtmlInputHidden).Value
                            dr("ITN_PACK") = DirectCast(.Items(count).FindControl("hiditemitnbox"), HtmlInputHidden).Value
                            dr("TX_CODE") = DirectCast(.Items(count).FindControl("hiditemtxcode"), HtmlInputHidden).Value
                            dr("TXN_SALPER") = DirectCast(.Items(count).FindControl("hidTxnsalper"), HtmlInputHidden).Value
                            dr("SAVED") = DirectCast(.Items(count).FindControl("hidSaved"), HtmlInputHidden).Value
                            dr("REMOVED") = DirectCast(.Items(count).FindControl("hidRemoved"), HtmlInputHidden).Value
                            dr("MCC_ALIAS") = DirectCast(.Items(count).FindControl("hidCategory"), HtmlInputHidden).Value
                            dr("ITC_DESC") = DirectCast(.Items(count).FindControl("hiditemitcdesc"), HtmlInputHidden).Value
                            dr("IT_CODE") = DirectCast(.Items(count).FindControl("hiditemitcode"), HtmlInputHidden).Value
                            dr("DAN_QTY") = DirectCast(.Items(count).FindControl("hiditemqty"), HtmlInputHidden).Value
                            dr("ITC_UNIT") = DirectCast(.Items(count).FindControl("hiditemunit"), HtmlInputHidden).Value
                            dr("ITN_PRATE") = DirectCast(.Items(count).FindControl("hiditemrate"), HtmlInputHidden).Value
                            dr("DAN_AMOUNT") = DirectCast(.Items(count).FindControl("hiditemtotamt"), HtmlInputHidden).Value
                            dr("ItemSlno") = DirectCast(.Items(count).FindControl("hidItemSlno"), HtmlInputHidden).Value
                            dr("MC_CODE") = DirectCast(.Items(count).FindControl("hidCatCode"), HtmlInputHidden).Value
                            dr("ITNBATCH_QTY") = DirectCast(.Items(count).FindControl("hiditembatchqty"), HtmlInputHidden).Value
                            dr("MCC_BATCHRQD") = DirectCast(.Items(count).FindControl("hiditembatchrqd"), HtmlInputHidden).Value

                            If e.CommandArgument = DirectCast(.Items(count).FindControl("hidItemSlno"), HtmlInputHidden).Value Then
                                dr("REMOVED") = 1
                            Else
                                dr("REMOVED") = DirectCast(.Items(count).FindControl("hidRemoved"), HtmlInputHidden).Value
                            End If
                            dr("ItemSlno") = DirectCast(.Items(count).FindControl("hidItemSlno"), HtmlInputHidden).Value
                            dr("TXN_SALPER") = DirectCast(.Items(count).FindControl("hidTxnsalper"), HtmlInputHidden).Value

                            dt.Rows.Add(dr)
                        Next
                        dt.AcceptChanges()
                        rptDamageEntry.DataSource = dt
                        rptDamageEntry.DataBind()

                        Dim Amount As Double = 0
                        ' Unlike AddRow, this total is recomputed as quantity times rate over rows
                        ' whose REMOVED is not 1. For example, a quantity of 2 at a rate of 12.5
                        ' adds 25.
                        For Each row As DataRow In dt.Select("[REMOVED]<>1")

                            Amount = Amount + row("DAN_QTY") * row("ITN_PRATE")

                        Next
                        ' TriState.True in the last argument turns on digit grouping, so 1234.5
                        ' with two decimals is shown as "1,234.50" under a comma-grouping culture.
                        txtTotal.Value = FormatNumber(Amount, ADecimal, , , TriState.True)

                        ' Focus is set through client script using the repeater-prefixed client id
                        ' of the footer category field.
                        _GenFun.RunScript(Me, "$('#rptDamageEntry_txtFooterCategory').focus();", True)


                    End With
                ' Resets the footer entry fields. It closes the dictionary popup first, then sets
                ' text fields to empty and the price, type and amount fields to 0.
                Case "ClearTxt"
                    _GenFun.RunScript(Me, "HidedivDictionary(); ", True)

                    Dim ctrl As Control = rptDamageEntry.Controls(rptDamageEntry.Controls.Count - 1).Controls(0)
                    DirectCast(ctrl.FindControl("txtFooterBatchName"), HtmlInputText).Value = String.Empty
                    DirectCast(ctrl.FindControl("hidFooterBatchCode"), HtmlInputHidden).Value = String.Empty
                    DirectCast(ctrl.FindControl("hidfooterdocno"), HtmlInputHidden).Value = String.Empty
                    DirectCast(ctrl.FindControl("hidfooterdocdt"), HtmlInputHidden).Value = String.Empty
                    DirectCast(ctrl.FindControl("hidfooterdoctype"), HtmlInputHidden).Value = String.Empty
                    DirectCast(ctrl.FindControl("hidfooterprate"), HtmlInputHidden).Value = String.Empty
                    DirectCast(ctrl.FindControl("hidfooterpurtype"), HtmlInputHidden).Value = 0
                    DirectCast(ctrl.FindControl("hidfootermrprate"), HtmlInputHidden).Value = 0
                    DirectCast(ctrl.FindControl("hidfooterorigmrp"), HtmlInputHidden).Value = 0
                    DirectCast(ctrl.FindControl("hidfootermrptype"), HtmlInputHidden).Value = 0
                    DirectCast(ctrl.FindControl("hidfooteritnstrip"), HtmlInputHidden).Value = String.Empty
                    DirectCast(ctrl.FindControl("hidfooteritcslno"), HtmlInputHidden).Value = String.Empty
                    DirectCast(ctrl.FindControl("hidfooterstockable"), HtmlInputHidden).Value = String.Empty
                    DirectCast(ctrl.FindControl("txtFooterExpDate"), HtmlInputText).Value = String.Empty
                    DirectCast(ctrl.FindControl("hidfootersucode"), HtmlInputHidden).Value = String.Empty
                    DirectCast(ctrl.FindControl("hidfooteritnbox"), HtmlInputHidden).Value = String.Empty
                    DirectCast(ctrl.FindControl("hidfootertxcode"), HtmlInputHidden).Value = String.Empty
                    DirectCast(ctrl.FindControl("hidfootsalper"), HtmlInputHidden).Value = String.Empty
                    DirectCast(ctrl.FindControl("hidFooterItemCode"), HtmlInputHidden).Value = String.Empty
                    DirectCast(ctrl.FindControl("hidfootitemslno"), HtmlInputHidden).Value = String.Empty

                    DirectCast(ctrl.FindControl("txtFooterCategory"), HtmlInputText).Value = String.Empty
                    DirectCast(ctrl.FindControl("hidFooterCatCode"), HtmlInputHidden).Value = String.Empty
                    DirectCast(ctrl.FindControl("txtFooterItemDesc"), HtmlInputText).Value = String.Empty
                    DirectCast(ctrl.FindControl("txtFooterQty"), HtmlInputText).Value = 0
                    DirectCast(ctrl.FindControl("txtFooterRate"), HtmlInputText).Value = 0
                    DirectCast(ctrl.FindControl("txtFooterAmt"), HtmlInputText).Value = 0

                    DirectCast(ctrl.FindControl("hidfooterbatchqty"), HtmlInputHidden).Value = String.Empty
                    ctrl = Nothing

            End Select

        Catch ex As Exception
            _GenFun.AddToLogFile("Method : " + Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl(), ex, "", "")
        End Try


    End Sub
    ''' <summary>
    ''' Only data items are checked, never the header or footer. Rows flagged REMOVED stay in the
    ''' Items collection but are not rendered.
    ''' </summary>
    Protected Sub rptDamageEntry_ItemDataBound(sender As Object, e As RepeaterItemEventArgs) Handles rptDamageEntry.ItemDataBound
        If e.Item.ItemType = ListItemType.Item Or (e.Item.ItemType = ListItemType.AlternatingItem) Then
            If DirectCast(e.Item.FindControl("hidRemoved"), HtmlInputHidden).Value = 1 Then
                e.Item.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a DamageDto header and one DamageItemDto per grid item, including removed items, and
    ''' hands them to SaveDamageEntry. The result string decides what the user sees. Any date that
    ''' fails to convert aborts the save before anything is sent.
    ''' </summary>
    Protected Sub btSave_Click(sender As Object, e As EventArgs) Handles btSave.Click
        Dim valid As Boolean = True
        Try
            hdnslno.Value = txtSlNo.Value.Trim()
            Dim slno As Integer = _storeBLL.GetSlNo
            Dim itemsaveCount As Integer
            Dim updateStatus As String = ""
            Dim objDamage As New DamageDto

            'Save button validation
            If rptDamageEntry.Items.Count > 0 Then
                valid = True
            Else
                valid = False
            End If


            If valid = True Then

                With objDamage
                    .DMC_DESCRIPTION = txtDsescription.Value.Trim
                    .DMC_CANCEL = "N"

                    ' The header date is parsed from Datelbl in dd/MM/yyyy. If it doesn't convert,
                    ' the save stops with a warning.
                    If Not _GenFun.ConvertToDate(Datelbl.Value.Trim, .DMD_DATE, "dd/MM/yyyy") Then
                        _GenFun.RunScript(Me, "ShowError('Warning','Invalid date');", True)
                        Exit Sub
                    End If


                    ' The document amount is the text currently in txtTotal, as AddRow or
                    ' DeleteRow last formatted it.
                    .DMN_AMOUNT = txtTotal.Value
                    .US_CODE = Session("UserCode")
                    .MH_CODE = Session("HoCode")
                    .ST_CODE = Session("StoreCounter")
                    ' The serial shown on screen becomes DM_NO. If it is already used, the
                    ' "Duplicate_DMNO" branch below tells the user to reload the page for a fresh
                    ' number.
                    .DM_NO = txtSlNo.Value.Trim

                    Dim DamageItemList As New List(Of DamageItemDto)

                    'detailItems

                    For count As Integer = 0 To rptDamageEntry.Items.Count - 1 Step 1
                        With rptDamageEntry

                            Dim objdamageItem As New DamageItemDto
                            objdamageItem.ITC_BATCHNO = DirectCast(.Items(count).FindControl("hiditembatchno"), HtmlInputHidden).Value
                            objdamageItem.ST_CODE = Session("StoreCounter")

                            ' Each blank hidden value is sent as Nothing instead of being
                            ' converted. The same pattern repeats for each optional numeric or
                            ' code field.
                            If DirectCast(.Items(count).FindControl("hiditemqty"), HtmlInputHidden).Value = "" Then
                                objdamageItem.DAN_QTY = Nothing
                            Else

                                objdamageItem.DAN_QTY = DirectCast(.Items(count).FindControl("hiditemqty"), HtmlInputHidden).Value
                            End If
                            If DirectCast(.Items(count).FindControl("hiditembatchqty"), HtmlInputHidden).Value = "" Then
                                objdamageItem.DAN_QOH = Nothing

                            Else

                                objdamageItem.DAN_QOH = DirectCast(.Items(count).FindControl("hiditembatchqty"), HtmlInputHidden).Value
                            End If

                            objdamageItem.DM_NO = txtSlNo.Value.Trim

                            If DirectCast(.Items(count).FindControl("hiditemdocno"), HtmlInputHidden).Value = "" Then
                                objdamageItem.ITC_DOCNO = Nothing
                            Else
                                objdamageItem.ITC_DOCNO = DirectCast(.Items(count).FindControl("hiditemdocno"), HtmlInputHidden).Value
                            End If
                            objdamageItem.ITC_DOCTYPE = DirectCast(.Items(count).FindControl("hiditemdoctype"), HtmlInputHidden).Value

                            If DirectCast(.Items(count).FindControl("hiditempurtype"), HtmlInputHidden).Value = "" Then
                                objdamageItem.ITC_PURTYPE = Nothing
                            Else
                                objdamageItem.ITC_PURTYPE = DirectCast(.Items(count).FindControl("hiditempurtype"), HtmlInputHidden).Value
                            End If

                            If DirectCast(.Items(count).FindControl("hiditemrate"), HtmlInputHidden).Value = "" Then
                                objdamageItem.ITN_PRATE = Nothing
                            Else
                                objdamageItem.ITN_PRATE = DirectCast(.Items(count).FindControl("hiditemrate"), HtmlInputHidden).Value
                            End If

                            If DirectCast(.Items(count).FindControl("hiditemmrprate"), HtmlInputHidden).Value = "" Then
                                objdamageItem.ITN_MRP = Nothing
                            Else
                                objdamageItem.ITN_MRP = DirectCast(.Items(count).FindControl("hiditemmrprate"), HtmlInputHidden).Value
                            End If

                            If DirectCast(.Items(count).FindControl("hiditemorigmrp"), HtmlInputHidden).Value = " " Then
                                objdamageItem.ITN_ACTMRP = Nothing
                            Else
                                objdamageItem.ITN_ACTMRP = DirectCast(.Items(count).FindControl("hiditemorigmrp"), HtmlInputHidden).Value
                            End If

                            If DirectCast(.Items(count).FindControl("hiditemmrptype"), HtmlInputHidden).Value = "" Then
                                objdamageItem.ITC_MRPTYPE = Nothing
                            Else
                                objdamageItem.ITC_MRPTYPE = DirectCast(.Items(count).FindControl("hiditemmrptype"), HtmlInputHidden).Value
                            End If
                            If DirectCast(.Items(count).FindControl("hiditemitnstrip"), HtmlInputHidden).Value = "" Then
                                objdamageItem.ITN_STRIP = Nothing
                            Else
                                objdamageItem.ITN_STRIP = DirectCast(.Items(count).FindControl("hiditemitnstrip"), HtmlInputHidden).Value
                            End If

                            objdamageItem.ITC_SLNO = DirectCast(.Items(count).FindControl("hiditemitcslno"), HtmlInputHidden).Value
                            objdamageItem.MCC_STOCKABLE = DirectCast(.Items(count).FindControl("hiditemstockable"), HtmlInputHidden).Value
                            objdamageItem.MCC_BATCHRQD = DirectCast(.Items(count).FindControl("hiditembatchrqd"), HtmlInputHidden).Value

                            objdamageItem.SU_CODE = DirectCast(.Items(count).FindControl("hiditemsucode"), HtmlInputHidden).Value

                            objdamageItem.ITN_PACK = DirectCast(.Items(count).FindControl("hiditemitnbox"), HtmlInputHidden).Value
                            If DirectCast(.Items(count).FindControl("hiditemtxcode"), HtmlInputHidden).Value = "" Then
                                objdamageItem.TX_CODE = Nothing
                            Else
                                objdamageItem.TX_CODE = DirectCast(.Items(count).FindControl("hiditemtxcode"), HtmlInputHidden).Value
                            End If

                            If DirectCast(.Items(count).FindControl("hidTxnsalper"), HtmlInputHidden).Value = "" Then
                                objdamageItem.TXN_SALPER = Nothing
                            Else
                                objdamageItem.TXN_SALPER = DirectCast(.Items(count).FindControl("hidTxnsalper"), HtmlInputHidden).Value
                            End If

                            objdamageItem.IT_CODE = DirectCast(.Items(count).FindControl("hiditemitcode"), HtmlInputHidden).Value


                            If DirectCast(.Items(count).FindControl("hiditemtotamt"), HtmlInputHidden).Value = "" Then
                                objdamageItem.DAN_AMOUNT = Nothing
                            Else
                                objdamageItem.DAN_AMOUNT = DirectCast(.Items(count).FindControl("hiditemtotamt"), HtmlInputHidden).Value
                            End If
                            ' The Saved and Removed flags become Booleans by comparing the hidden
                            ' text with 1, so "1" gives True and "0" gives False.
                            objdamageItem.Saved = DirectCast(.Items(count).FindControl("hidSaved"), HtmlInputHidden).Value = 1
                            objdamageItem.Removed = DirectCast(.Items(count).FindControl("hidRemoved"), HtmlInputHidden).Value = 1


                            ' Each item repeats the header date. Its document date and expiry date
                            ' must also parse as dd/MM/yyyy, otherwise the whole save is
                            ' abandoned.
                            If Not _GenFun.ConvertToDate(Datelbl.Value.Trim, objdamageItem.DMD_DATE, "dd/MM/yyyy") Then
                                _GenFun.RunScript(Me, "ShowError('Warning','Invalid date');", True)
                                Exit Sub
                            End If

                            If Not _GenFun.ConvertToDate(DirectCast(.Items(count).FindControl("hiditemdocdt"), HtmlInputHidden).Value, objdamageItem.ITD_DOCDT, "dd/MM/yyyy") Then
                                _GenFun.RunScript(Me, "ShowError('Warning','Invalid date');", True)
                                Exit Sub
                            End If
                            If Not _GenFun.ConvertToDate(DirectCast(.Items(count).FindControl("hiditemexpdt"), HtmlInputHidden).Value, objdamageItem.ITD_EXPDATE, "dd/MM/yyyy") Then
                                _GenFun.RunScript(Me, "ShowError('Warning','Invalid date');", True)
                                Exit Sub
                            End If
                            DamageItemList.Add(objdamageItem)
                        End With
                    Next

                    ''to check if atleast one item is un-deleted

                    itemsaveCount = DamageItemList.FindAll(Function(Item) Not Item.Removed).Count
                    If itemsaveCount = 0 Then
                        _GenFun.RunScript(Me, "ShowError('Warning','No Item Found');", False)
                        Return
                    End If

                    .DamageItem = DamageItemList

                End With

                updateStatus = New PharmacyStoreBLL().SaveDamageEntry(objDamage)
                ' SaveDamageEntry answers with a string. "True" means saved, and the form is reset
                ' through btncancelview1_Click, which also fetches the next serial. A string
                ' compared to Nothing with = in VB also matches "", so an empty result falls into
                ' the stock-shortage branch.
                If updateStatus = "True" Then
                    _GenFun.RunScript(Me, "ShowError('Info','Data Saved Successfully');", False)
                    btncancelview1_Click(Nothing, Nothing)
                ElseIf updateStatus = Nothing Then
                    _GenFun.RunScript(Me, "ShowError('Warning','Insufficient Quantity on Stock');", False)
                    ' Each failure branch sets the same buttons, leaving the entry on screen for
                    ' correction.
                    btndelete.Visible = True
                    btncancelview1.Visible = False
                    btnPrint.Visible = False
                    btnEntryCancel.Visible = False
                    Return

                ElseIf updateStatus = "Duplicate_DMNO" Then
                    _GenFun.RunScript(Me, "ShowError('Error','Serial No. Already exist Please reload the page....');", False)
                    btndelete.Visible = True
                    btncancelview1.Visible = False
                    btnPrint.Visible = False
                    btnEntryCancel.Visible = False
                    Return
                Else
                    _GenFun.RunScript(Me, "ShowError('Error','Error on Saving');", True)
                    btndelete.Visible = True
                    btncancelview1.Visible = False
                    btnPrint.Visible = False
                    btnEntryCancel.Visible = False
                    Return
                End If
            Else
                _GenFun.RunScript(Me, "ShowError('Warning','Incomplete entry');", True)
                btndelete.Visible = True
                btncancelview1.Visible = False
                btnPrint.Visible = False
                btnEntryCancel.Visible = False
            End If
        Catch ex As Exception
            _GenFun.AddToLogFile("Method : " + Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl(), ex, "", "")
            _GenFun.RunScript(Me, "ShowError('Error','Error on Saving');", True)
        End Try
    End Sub
    ''' <summary>
    ''' Hides the footer add image and resets the header fields through setFields.
    ''' </summary>
    Protected Sub clear()
        _GenFun.RunScript(Me, "$('#rptDamageEntry_imgAdd').hide()", True)
        setFields()
    End Sub

    ''' <summary>
    ''' Builds filter fragments for Viewdamagedetail from the search inputs. At least a from date, a
    ''' serial or an amount comparison is required; a to date alone is not enough.
    ''' </summary>
    Protected Sub btnSearch_ServerClick(sender As Object, e As EventArgs) Handles btnSearch.ServerClick

        Try
            If txtFromDate.Value.Trim.Length <= 0 And txtdmslno.Value.Trim.Length <= 0 And CmbType.SelectedIndex <= 0 Then
                _GenFun.RunScript(Me, "ShowError('Warning','Please enter any searching criteria  ');", True)
                txtFromDate.Focus()
                ' Exit Try still runs the Finally block, so pagination is re-applied even when the
                ' search is refused.
                Exit Try

            End If

            Dim dt As DataTable
            Dim actEntry As New PharmacyStoreBLL

            Dim dtSort As DataTable
            Dim vWhereCondition As String = ""
            Dim fromdt As DateTime
            Dim Todt As DateTime

            If txtFromDate.Value.Trim.Length > 0 Then
                If Not _GenFun.ConvertToDate(txtFromDate.Value.Trim(), fromdt, "dd/MM/yyyy") Then
                    Throw New Exception("Invalid Date")
                End If
                ' The from date starts at 00:00:00 and the to date ends at 23:59:59, so equal from
                ' and to dates cover that whole day. Each date is parsed first and reformatted, so
                ' only dd/MM/yyyy reaches the fragment. Every fragment begins with AND.
                vWhereCondition = vWhereCondition & " AND PSTDAMAST.DMD_DATE >= to_date('" & _GenFun.GetDateString(fromdt, "dd/MM/yyyy") & " 00:00:00','dd/MM/yyyy hh24:mi:ss') "

            End If

            If txtToDate.Value.Trim.Length > 0 Then
                If Not _GenFun.ConvertToDate(txtToDate.Value.Trim(), Todt, "dd/MM/yyyy") Then
                    Throw New Exception("Invalid Date")
                End If
                vWhereCondition = vWhereCondition & " AND PSTDAMAST.DMD_DATE <= to_date('" & _GenFun.GetDateString(Todt, "dd/MM/yyyy") & " 23:59:59','dd/MM/yyyy hh24:mi:ss') "

            End If

            If txtdmslno.Value.Trim.Length > 0 Then
                ' The serial is a substring match, so "12" finds "000123". Single quotes are
                ' doubled inside the literal.
                vWhereCondition = vWhereCondition & " and PSTDAMAST.DM_NO like '%" + txtdmslno.Value.Trim().Replace("'", "''") + "%'"
            End If


            ' Index 0 means no amount filter. Otherwise the selected item's text is placed as the
            ' comparison operator, followed by the quoted amount.
            If CmbType.SelectedIndex > 0 Then
                Dim comparison As String = CmbType.SelectedItem.ToString()
                vWhereCondition = vWhereCondition + " and PSTDAMAST.DMN_AMOUNT " + comparison + " '" + txtAmountSearch.Value.Replace("'", "''") + "'"

            End If

            dt = actEntry.Viewdamagedetail(vWhereCondition, Session("StoreCounter"))

            If dt.Rows.Count > 0 Then
                If dt.Select("", "DMD_DATE DESC").Count > 0 Then

                    ' Results are shown newest first, ordered by DMD_DATE descending, through a
                    ' sorted copy of the table.
                    dtSort = dt.Select("", "DMD_DATE DESC").CopyToDataTable
                    RptView.DataSource = dtSort
                    RptView.DataBind()

                End If

            Else
                RptView.DataSource = Nothing
                RptView.DataBind()
                _GenFun.RunScript(Me, "ShowError('Warning','No data Found');", True)
            End If
        Catch ex As Exception
            _GenFun.AddToLogFile("Method : " + Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl(), ex, "", "")
            _GenFun.RunScript(Me, "ShowError('Error','Failed to Search Damage entry list ');", True)
            Return
        Finally
            _GenFun.RunScript(Me, "setPageNation();", True)
        End Try


    End Sub
    ''' <summary>
    ''' Resets every search input and empties the results grid.
    ''' </summary>
    Protected Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.ServerClick

        txtFromDate.Value = ""
        txtToDate.Value = ""
        txtdmslno.Value = ""
        CmbType.ClearSelection()
        txtAmountSearch.Value = ""
        RptView.DataSource = New DataTable
        RptView.DataBind()
        _GenFun.RunScript(Me, "setPageNation();", True)
    End Sub

    ''' <summary>
    ''' Switches to the search panel with today's date in both date boxes. InvariantCulture keeps
    ''' "/" as a literal separator. The grid stays empty until Search is pressed, and hdntypeMode
    ''' "V" marks view mode.
    ''' </summary>
    Protected Sub btnView_Click(sender As Object, e As EventArgs) Handles btnView.Click

        txtFromDate.Value = DateTime.Now.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
        txtToDate.Value = DateTime.Now.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
        DivEntry.Visible = False
        DivView.Visible = True
        btSave.Visible = False
        btnPrint.Visible = False
        divFooterTools.Visible = False

        CmbType.SelectedValue = "0"
        txtAmountSearch.Value = ""

        RptView.DataSource = New DataTable
        RptView.DataBind()
        hdntypeMode.Value = "V"
    End Sub

    ''' <summary>
    ''' Returns from search to the entry panel. Save stays hidden while hdncount holds a positive
    ''' number. Val reads leading digits, so "3x" counts as 3 and non-numeric text as 0.
    ''' </summary>
    Protected Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click


        DivEntry.Visible = True
        DivView.Visible = False
        If Val(hdncount.Value()) > 0 Then
            btSave.Visible = False
        Else
            btSave.Visible = True
        End If

        divFooterTools.Visible = True
        btnEntryCancel.Visible = False
        RptView.DataSource = New DataTable
        RptView.DataBind()
        hdntypeMode.Value = ""

    End Sub
    ''' <summary>
    ''' Item details returned by the Fillcategory page method. Every property is a string, so
    ''' database nulls arrive as "" rather than null.
    ''' </summary>
    Public Class Itemlist
        Private _MCC_ALIAS As String
        Public Property MCC_ALIAS() As String
            Get
                Return _MCC_ALIAS
            End Get
            Set(ByVal value As String)
                _MCC_ALIAS = value
            End Set
        End Property

        Private _MC_CODE As String
        Public Property MC_CODE() As String
            Get
                Return _MC_CODE
            End Get
            Set(ByVal value As String)
                _MC_CODE = value
            End Set
        End Property

        Private _ITN_QOH As String
        Public Property ITN_QOH() As String
            Get
                Return _ITN_QOH
            End Get
            Set(ByVal value As String)
                _ITN_QOH = value
            End Set
        End Property

        Private _itc_purtype As String
        Public Property itc_purtype() As String
            Get
                Return _itc_purtype
            End Get
            Set(ByVal value As String)
                _itc_purtype = value
            End Set
        End Property

        Private _itn_lprate As String
        Public Property itn_lprate() As String
            Get
                Return _itn_lprate
            End Get
            Set(ByVal value As String)
                _itn_lprate = value
            End Set
        End Property

        Private _ITN_ORIGINALMRP As String
        Public Property ITN_ORIGINALMRP() As String
            Get
                Return _ITN_ORIGINALMRP
            End Get
            Set(ByVal value As String)
                _ITN_ORIGINALMRP = value
            End Set
        End Property

        Private _UNC_ALIAS As String
        Public Property UNC_ALIAS() As String
            Get
                Return _UNC_ALIAS
            End Get
            Set(ByVal value As String)
                _UNC_ALIAS = value
            End Set
        End Property

        Private _UN_CODE As String
        Public Property UN_CODE() As String
            Get
                Return _UN_CODE
            End Get
            Set(ByVal value As String)
                _UN_CODE = value
            End Set
        End Property

        Private _MFC_DESC As String
        Public Property MFC_DESC() As String
            Get
                Return _MFC_DESC
            End Get
            Set(ByVal value As String)
                _MFC_DESC = value
            End Set
        End Property


        Private _itc_fretype As String
        Public Property itc_fretype() As String
            Get
                Return _itc_fretype
            End Get
            Set(ByVal value As String)
                _itc_fretype = value
            End Set
        End Property

        Private _MCC_STOCKABLE As String
        Public Property MCC_STOCKABLE() As String
            Get
                Return _MCC_STOCKABLE
            End Get
            Set(ByVal value As String)
                _MCC_STOCKABLE = value
            End Set
        End Property

        Private _MCC_BATCHRQD As String
        Public Property MCC_BATCHRQD() As String
            Get
                Return _MCC_BATCHRQD
            End Get
            Set(ByVal value As String)
                _MCC_BATCHRQD = value
            End Set
        End Property


    End Class
    ''' <summary>
    ''' A Shared WebMethod on a page is callable from client script as a page method. It looks up
    ''' items by the given code through GetMedicinebyname and maps each row to an Itemlist. A lookup
    ''' with no rows throws, is logged, and returns an empty array, so the caller sees the same
    ''' empty result for no match and for an error.
    ''' </summary>
    <WebMethod()>
    Public Shared Function Fillcategory(itemcode As String) As Itemlist()
        Dim genFun = New GenFunction
        Dim listItems As List(Of Itemlist) = New List(Of Itemlist)
        Try
            Dim dt As DataTable
            Dim objPharmacyStore As New PharmacyStoreBLL
            Dim Itmlist As Itemlist



            dt = objPharmacyStore.GetMedicinebyname(itemcode)

            If dt.Rows.Count > 0 Then

                For Each dr As DataRow In dt.Rows

                    Itmlist = New Itemlist
                    If Not IsDBNull(dr("MCC_ALIAS")) Then
                        Itmlist.MCC_ALIAS = dr("MCC_ALIAS")

                    Else
                        Itmlist.MCC_ALIAS = ""
                    End If

                    If Not IsDBNull(dr("MC_CODE")) Then
                        Itmlist.MC_CODE = dr("MC_CODE")

                    Else
                        Itmlist.MC_CODE = ""
                    End If

                    If Not IsDBNull(dr("ITN_QOH")) Then
                        Itmlist.ITN_QOH = dr("ITN_QOH")

                    Else
                        Itmlist.ITN_QOH = ""
                    End If

                    If Not IsDBNull(dr("itc_purtype")) Then
                        Itmlist.itc_purtype = dr("itc_purtype")

                    Else
                        Itmlist.itc_purtype = ""
                    End If

                    If Not IsDBNull(dr("itn_lprate")) Then
                        Itmlist.itn_lprate = dr("itn_lprate")

                    Else
                        Itmlist.itn_lprate = ""
                    End If

                    If Not IsDBNull(dr("ITN_ORIGINALMRP")) Then
                        Itmlist.ITN_ORIGINALMRP = dr("ITN_ORIGINALMRP")

                    Else
                        Itmlist.ITN_ORIGINALMRP = ""
                    End If
                    If Not IsDBNull(dr("UNC_ALIAS")) Then
                        Itmlist.UNC_ALIAS = dr("UNC_ALIAS")

                    Else
                        Itmlist.UNC_ALIAS = ""
                    End If

                    If Not IsDBNull(dr("UN_CODE")) Then
                        Itmlist.UN_CODE = dr("UN_CODE")

                    Else
                        Itmlist.UN_CODE = ""
                    End If

                    If Not IsDBNull(dr("MFC_DESC")) Then
                        Itmlist.MFC_DESC = dr("MFC_DESC")

                    Else
                        Itmlist.MFC_DESC = ""
                    End If

                    If Not IsDBNull(dr("itc_fretype")) Then
                        Itmlist.itc_fretype = dr("itc_fretype")

                    Else
                        Itmlist.itc_fretype = ""
                    End If

                    If Not IsDBNull(dr("MCC_STOCKABLE")) Then
                        Itmlist.MCC_STOCKABLE = dr("MCC_STOCKABLE")

                    Else
                        Itmlist.MCC_STOCKABLE = ""
                    End If

                    If Not IsDBNull(dr("MCC_BATCHRQD")) Then
                        Itmlist.MCC_BATCHRQD = dr("MCC_BATCHRQD")

                    Else
                        Itmlist.MCC_BATCHRQD = ""
                    End If
                    listItems.Add(Itmlist)


                Next

                Return listItems.ToArray()
            Else
                Throw New Exception("Unable to select category")

            End If
        Catch ex As Exception
            genFun.AddToLogFile("Method : " + Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl(), ex, "", "")
        End Try
        Return listItems.ToArray()

    End Function
    ''' <summary>
    ''' Cancels a saved entry instead of deleting rows. It marks the header and every detail line
    ''' with DMC_CANCEL "Y", using the keys held in the read-only repeater's hidden fields and the
    ''' reason in hdnremark.
    ''' </summary>
    Protected Sub btndelete_Click(sender As Object, e As EventArgs) Handles btndelete.Click

        Dim valid As Boolean = True
        Dim objDamage As New DamageDto


        ' LoadRepeater sets lblcancel to "Cancelled" for an entry that is already cancelled, and
        ' setFields clears it. So any text here means the entry was already cancelled.
        If lblcancel.InnerText <> "" Then
            _GenFun.RunScript(Me, "ShowError('Error','Item already deleted');", True)
            Exit Sub
        End If

        'Delete button validation
        If rptDamageEntryn.Items.Count > 0 Then
            valid = True
        Else
            valid = False
        End If

        If valid = True Then


            Dim deletedStatus As Boolean

            With objDamage
                .DMC_CANCEL = "Y"
                ' hdnslno was set by LoadRepeater to the serial of the entry being viewed.
                .DMC_SLNO = hdnslno.Value
                .US_CODE = Session("UserCode")
                .MH_CODE = Session("HoCode")
                .ST_CODE = Session("StoreCounter")


                Dim damageItemList As New List(Of DamageItemDto)

                'detailItems

                For count As Integer = 0 To rptDamageEntryn.Items.Count - 1 Step 1
                    With rptDamageEntryn

                        Dim objdamageItem As New DamageItemDto
                        objdamageItem.DMC_CANCEL = "Y"
                        objdamageItem.DM_NO = txtSlNo.Value.Trim
                        objdamageItem.DMC_SLNO = CType(.Items(count).FindControl("hdndmcslno"), HtmlInputHidden).Value
                        objdamageItem.ITC_DOCNO = CType(.Items(count).FindControl("hdnItemDocNo"), HtmlInputHidden).Value
                        objdamageItem.ITC_DOCTYPE = CType(.Items(count).FindControl("hdnItemDocType"), HtmlInputHidden).Value
                        objdamageItem.ITC_SLNO = CType(.Items(count).FindControl("hdnItemSlno"), HtmlInputHidden).Value
                        objdamageItem.IT_CODE = CType(.Items(count).FindControl("hdnItemCode"), HtmlInputHidden).Value
                        ' Each line carries the document total from txtTotal, not its own line
                        ' amount.
                        objdamageItem.DAN_AMOUNT = txtTotal.Value
                        objdamageItem.Reason_Delete = hdnremark.Value
                        objdamageItem.US_CODE = Session("UserCode")
                        objdamageItem.MH_CODE = Session("HoCode")
                        damageItemList.Add(objdamageItem)
                    End With
                Next

                .DamageItem = damageItemList

            End With
            ' initializing the business layer for damage entries
            Dim objPharmabll As PharmacyStoreBLL = New PharmacyStoreBLL

            'function to delete the damage entry item.
            deletedStatus = objPharmabll.deleteDamageEntry(objDamage)
            ' On success the view mode flag is cleared and the page returns to a blank new entry.
            If deletedStatus Then
                _GenFun.RunScript(Me, "ShowError('Info','Data deleted Successfully');", False)
                hdntypeMode.Value = ""
                btncancelview1_Click(Nothing, Nothing)

            Else

                _GenFun.RunScript(Me, "ShowError('Error','Error on delete');", True)
            End If

        Else
            _GenFun.RunScript(Me, "ShowError('Warning','Incomplete entry');", True)

        End If
    End Sub

    ''' <summary>
    ''' Opens the saved entry whose serial the client put in hidviewslno. It swaps the entry panel
    ''' for the read-only view, then LoadRepeater fills it and sets the cancel and print buttons.
    ''' </summary>
    Protected Sub btndisphidden_ServerClick(sender As Object, e As EventArgs) Handles btndisphidden.ServerClick

        Dim PopSlno As String = hidviewslno.Value

        DivEntry.Visible = True
        btSave.Visible = False
        btnPrint.Visible = False
        divFooterTools.Visible = True
        div_damageentry.Visible = False
        view_damageEntry.Visible = True
        DivView.Visible = False

        DivFunctionKeys.Visible = False
        divSpacer.Visible = False
        btncancelview1.Visible = True

        LoadRepeater(PopSlno)

    End Sub

    ''' <summary>
    ''' Returns to a blank new-entry screen, with the entry panel shown, view and search panels
    ''' hidden, a new serial and an empty grid. btSave_Click and btndelete_Click call it directly
    ''' with Nothing arguments after a successful save or cancel.
    ''' </summary>
    Protected Sub btncancelview1_Click(sender As Object, e As EventArgs) Handles btncancelview1.Click

        DivEntry.Visible = True
        DivView.Visible = False
        btSave.Visible = True
        divFooterTools.Visible = True
        btnEntryCancel.Visible = False

        div_damageentry.Visible = True
        view_damageEntry.Visible = False
        btnPrint.Visible = False
        btncancelview1.Visible = False
        DivFunctionKeys.Visible = True
        divSpacer.Visible = True
        setFields()
        rptDamageEntry.DataSource = New DataTable
        rptDamageEntry.DataBind()
        rptDamageEntry.Visible = True


    End Sub

    ''' <summary>
    ''' Page method that checks the monthly process for the session's store counter on the given
    ''' dd/MM/yyyy date. It returns the BLL's flag, 2 when the date doesn't parse, or 3 for any
    ''' other exception.
    ''' </summary>
    <WebMethod()>
    Public Shared Function CheckMonthlyProcessexists(ByVal paramData As String) As Integer
        Dim obj As New PharmacyStore_DamageEntry
        Dim genFun = New GenFunction
        Dim txdate As DateTime
        Dim flag As Integer
        Try
            Dim storeBLL As New PharmacyStoreBLL()
            If Not genFun.ConvertToDate(paramData, txdate, "dd/MM/yyyy") Then
                Throw New Exception("Invalid date")
            End If
            flag = storeBLL.CheckMonthlyProcessExists(obj.Session("StoreCounter"), txdate, "S")
        Catch ex As Exception
            genFun.AddToLogFile("Method : " + Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl(), ex, "", "")
            ' Only the message thrown above contains "Invalid date" in this exact case. Contains
            ' is case-sensitive, so other date-related messages map to 3.
            If (ex.Message.Contains("Invalid date")) Then
                flag = 2
            Else
                'Return error code 3 when Database or any other error occurred
                flag = 3
            End If
        End Try
        Return flag
    End Function
End Class
