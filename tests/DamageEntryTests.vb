Imports System.Globalization
Imports Xunit

' One test a job of the Damage Entry, driven over HTTP as a browser does.
Public Class DamageEntryTests

    <Fact>
    Public Sub OpeningThePageShowsTheNextSerialTodayAndAnEmptyGrid()
        Dim session As New PageSession()
        ' The expected serial is the largest stored DM_NO plus one, padded to six digits. For
        ' example, a largest DM_NO of 41 gives "000042"; with no entries stored it gives "000001".
        Assert.Equal(CInt(Scalar("SELECT COALESCE(MAX(CAST(DM_NO AS integer)), 0) + 1 FROM PSTDAMAST")).ToString("000000"), session.Fields("txtSlNo"))
        Assert.Equal(DateTime.Now.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture), session.Fields("Datelbl"))
        Assert.Empty(session.GridRows())
        Assert.Equal("0", session.Fields("hdnQtyDecimal"))
        ' These script values are what the page writes for the signed-in store S01.
        Assert.Contains("var StoreCounter = 'S01', InveDecimal = 2, ADecimal = 2;", session.Html)
    End Sub

    <Fact>
    Public Sub AddingARowShowsItAndTheTotal()
        Dim word As String = NewItem(10)
        Dim session As New PageSession()
        session.AddRow(word, "4")
        ' A row reads as its cells' text joined by single spaces. Here the quantity is 4 at rate
        ' 2.50, so the amount is 10.00.
        Assert.Equal({"1 TABLET " & word & " B0 31/01/2029 4 No 2.50 10.00"}, session.GridRows())
        Assert.Equal("10.00", session.Fields("txtTotal"))
    End Sub

    <Fact>
    Public Sub EditingARowUpdatesItInPlace()
        ' Two batches of 10 each. Row 0 takes 1 from B0 (2.50) and row 1 takes 2 from B1 (5.00).
        Dim word As String = NewItem(10, 10)
        Dim session As New PageSession()
        session.AddRow(word, "1", 0)
        session.AddRow(word, "2", 1)
        ' The edit button of the second row loads that row back into the footer.
        session.Post(image:=session.ButtonName("$ImageButton1", 1))
        Assert.Equal("B1", session.Footer("txtFooterBatchName"))
        Assert.Equal("2", session.Footer("txtFooterQty"))
        session.Footer("txtFooterQty") = "3"
        ' The amount is set by hand because PickBatch is not run again to work it out from the
        ' rate.
        session.Footer("txtFooterAmt") = "7.50"
        session.Post(image:=session.ButtonName("$imgAdd"))
        ' The add replaces the edited row instead of appending, so the grid still holds 2 rows.
        ' The total becomes 2.50 + 7.50 = 10.00.
        Assert.Equal(2, session.GridRows().Count)
        Assert.Contains(" B1 31/01/2029 3 No 2.50 7.50", session.GridRows()(1))
        Assert.Equal("10.00", session.Fields("txtTotal"))
    End Sub

    <Fact>
    Public Sub RemovingARowHidesItAndRecomputesTheTotal()
        Dim word As String = NewItem(10, 10)
        Dim session As New PageSession()
        session.AddRow(word, "1", 0)
        session.AddRow(word, "2", 1)
        ' Deleting row 0 (2.50) leaves the B1 row, so the total drops to 5.00.
        session.Post(image:=session.ButtonName("$imgDelete", 0))
        Assert.Equal(1, session.GridRows().Count)
        Assert.Contains(" B1 ", session.GridRows()(0))
        Assert.Equal("5.00", session.Fields("txtTotal"))
    End Sub

    <Fact>
    Public Sub ClearingTheFooterEmptiesIt()
        Dim word As String = NewItem(10)
        Dim session As New PageSession()
        session.PickBatch(session.Lookup(word)(0), "3")
        session.Post(image:=session.ButtonName("$imgbtnclear"))
        Assert.Equal("", session.Footer("txtFooterItemDesc"))
        Assert.Equal("", session.Footer("hidFooterBatchCode"))
        Assert.Equal("", session.Footer("txtFooterCategory"))
        ' Clearing empties the footer's text fields but resets the quantity to "0". The page also
        ' emits the script that hides the lookup list.
        Assert.Equal("0", session.Footer("txtFooterQty"))
        Assert.Contains("HidedivDictionary();", session.Html)
    End Sub

    <Fact>
    Public Sub SavingStoresTheEntryAndTakesTheStock()
        Dim word As String = NewItem(10)
        Dim session As New PageSession()
        session.Fields("txtDsescription") = "broken in transit"
        ' The page script asks this before saving. Today answers 0, the same answer as the open
        ' case in the theory below.
        Assert.Equal(0, session.PageMethod("CheckMonthlyProcessexists", "{""paramData"":""" & session.Fields("Datelbl") & """}"))
        Dim serial As String = session.SaveNewEntry(word, "4")
        Assert.True(session.ShowsMessage("Info", "Data Saved Successfully"))
        ' The save takes 4 from B0's 10, leaving 6.
        Assert.Equal(6D, Stock(word, 0))
        Assert.Equal("broken in transit", Scalar("SELECT DMC_DESCRIPTION FROM PSTDAMAST WHERE DM_NO = @p0 AND DMN_AMOUNT = 10 AND DMC_CANCEL = 'N'", serial))
        ' Detail rows link to the master by DMC_SLNO, not by DM_NO. The join is therefore needed
        ' to reach the quantity of 4 through the serial.
        Assert.Equal(4D, CDec(Scalar("SELECT D.DAN_QTY FROM PSTDAMDET D JOIN PSTDAMAST M ON M.DMC_SLNO = D.DMC_SLNO WHERE M.DM_NO = @p0 AND D.ITC_BATCHNO = 'B0'", serial)))
        ' After a successful save the page offers the next serial and an empty grid.
        Assert.Equal((CInt(serial) + 1).ToString("000000"), session.Fields("txtSlNo"))
        Assert.Empty(session.GridRows())
    End Sub

    <Fact>
    Public Sub ViewingListsTheSavedEntriesAndClearAndCloseWork()
        Dim session As New PageSession()
        Dim serial As String = session.SaveNewEntry(NewItem(10), "2")
        session.Post(button:="btnView")
        Dim today As String = DateTime.Now.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
        Assert.Equal(today, session.Fields("txtFromDate"))
        session.Post(target:="btnSearch")
        ' The listed row carries the serial in an attribute. Its cells are a checkbox with a
        ' number, today's date, an empty cell, the amount of 2 × 2.50 = 5.00, and the signed-in
        ' user's name.
        Assert.Matches("data-dmslno='" & serial & "'>\s*<td[^>]*>\s*<input[^>]*>\s*\d+\s*</td>\s*<td[^>]*>\s*" & today & "\s*</td>\s*<td[^>]*>\s*</td>\s*<td[^>]*>\s*5.00\s*</td>\s*<td[^>]*>\s*Anita Rao\s*</td>", session.Html)
        session.Post(target:="btnClear")
        Assert.DoesNotContain("data-slno", session.Html)
        Assert.Equal("", session.Fields("txtFromDate"))
        ' Closing the view drops its fields and brings back the entry form.
        session.Post(button:="BtnCancel")
        Assert.DoesNotContain("txtFromDate", session.Html)
        Assert.Contains("id=""txtSlNo""", session.Html)
    End Sub

    <Fact>
    Public Sub OpeningASavedEntryShowsItsItemsAndClosingItGoesBackToANewEntry()
        Dim word As String = NewItem(10)
        Dim session As New PageSession()
        Dim serial As String = session.SaveNewEntry(word, "2")
        session.OpenSaved(serial)
        Assert.Equal(serial, session.Fields("txtSlNo"))
        Assert.Equal("5.00", session.Fields("txtTotal"))
        ' The regex allows hidden inputs between cells, because a reopened row carries inputs
        ' beside its text.
        Assert.Matches("TABLET\s*<input[^>]*>\s*</td>\s*<td[^>]*>\s*" & word & "\s*(<input[^>]*>\s*)*</td>\s*<td[^>]*>\s*B0\s*</td>\s*<td[^>]*>\s*31/01/2029", session.Html)
        ' The print and entry-cancel buttons are expected once a saved entry is open.
        Assert.Contains("name=""btnPrint""", session.Html)
        Assert.Contains("name=""btnEntryCancel""", session.Html)
        session.Post(button:="btncancelview1")
        ' Closing returns to a new entry, with the next serial and none of the reopened rows.
        Assert.Equal((CInt(serial) + 1).ToString("000000"), session.Fields("txtSlNo"))
        Assert.DoesNotContain(word, session.Html)
    End Sub

    <Fact>
    Public Sub CancellingASavedEntryMarksItAndGivesTheStockBackOnce()
        Dim word As String = NewItem(10)
        Dim session As New PageSession()
        Dim serial As String = session.SaveNewEntry(word, "4")
        session.OpenSaved(serial)
        ' The remark is posted through the hidden field and stored as the cancel reason, together
        ' with the signed-in user U01.
        session.Fields("hdnremark") = "wrong batch"
        session.Post(button:="btndelete")
        Assert.True(session.ShowsMessage("Info", "Data deleted Successfully"))
        Assert.Equal("Y", Scalar("SELECT DMC_CANCEL FROM PSTDAMAST WHERE DM_NO = @p0 AND DMC_REASON = 'wrong batch' AND DMC_CANCELUSER = 'U01'", serial))
        ' Cancelling returns the 4 taken units, so B0 goes from 6 back to 10.
        Assert.Equal(10D, Stock(word, 0))
        session.OpenSaved(serial)
        Assert.Contains(">Cancelled</label>", session.Html)
        ' A second cancel of the same entry must fail with an error and leave the stock unchanged,
        ' so the stock is given back once only.
        session.Post(button:="btndelete")
        Assert.True(session.ShowsMessage("Error", "Item already deleted"))
        Assert.Equal(10D, Stock(word, 0))
    End Sub

    <Fact>
    Public Sub FillcategoryAnswersTheItemsCategoryAndFlags()
        ' The page method answers a list, and its first element holds the item's category fields.
        ' I004 must already exist in the database.
        Dim item As Object = New PageSession().PageMethod("Fillcategory", "{""itemcode"":""I004""}")(0)
        Assert.Equal("CONSUMABLE", item("MCC_ALIAS"))
        Assert.Equal("C03", item("MC_CODE"))
        Assert.Equal("Y", item("MCC_STOCKABLE"))
        Assert.Equal("N", item("MCC_BATCHRQD"))
        Assert.Equal("Nos", item("UNC_ALIAS"))
    End Sub

    <Theory>
    <InlineData("15/10/2026", 0)>
    <InlineData("30/11/2026", 1)>
    <InlineData("31/02/2026", 2)>
    Public Sub CheckMonthlyProcessexistsAnswersOpenClosedOrInvalid(ByVal day As String, ByVal answer As Integer)
        Assert.Equal(answer, New PageSession().PageMethod("CheckMonthlyProcessexists", "{""paramData"":""" & day & """}"))
    End Sub

    <Fact>
    Public Sub TheItemLookupListsTheStoresBatchesInStock()
        ' Three batches: B0 holds 5, B1 holds 0 and B2 holds 7.
        Dim word As String = NewItem(5, 0, 7)
        ' Substring(5) drops "TEST ", so the lookup is given only a lowercased part of the name.
        ' It must still find the item.
        Dim batches As ArrayList = New PageSession().Lookup(word.Substring(5).ToLower())
        ' B1 has no stock and must not be listed. The batch numbers are sorted because the
        ' answer's order is not relied on.
        Assert.Equal({"B0", "B2"}, batches.Cast(Of Object)().Select(Function(b) CStr(b("ITC_BATCHNO"))).OrderBy(Function(b) b))
        Dim batch As Object = batches(0)
        Assert.Equal(word, batch("ITC_DESC"))
        ' The lookup answers the rate with two decimals and the dates in dd/MM/yyyy form.
        Assert.Equal("2.50", batch("ITN_PRATE"))
        Assert.Equal("31/01/2029", batch("ITD_EXPDATE"))
        Assert.Equal("01/11/2026", batch("ITD_DOCDT"))
    End Sub
End Class
