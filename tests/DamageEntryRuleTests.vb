Imports System.Globalization
Imports Xunit

' The rules, branches and error paths that the Damage Entry's jobs rest on.
Public Class DamageEntryRuleTests

    ''' <summary>
    ''' Each case starts from a fully picked batch with quantity 2 and then spoils a single footer
    ''' field. That field is therefore the only reason the add can fail. The add must show that
    ''' field's warning and leave the grid with no row.
    ''' </summary>
    <Theory>
    <InlineData("hidFooterCatCode", "", "Category Name Cannot be Empty")>
    <InlineData("hidFooterItemCode", "", "Item Name Cannot be Empty")>
    <InlineData("hidFooterBatchCode", "", "Batch Name Cannot be Empty")>
    <InlineData("txtFooterQty", "", "Quantity Cannot be Empty")>
    <InlineData("txtFooterQty", "0", "Quantity Must be greater than 0")>
    <InlineData("txtFooterRate", "0", "Rate Must be greater than 0")>
    Public Sub TheFooterIsCheckedBeforeARowIsAdded(ByVal field As String, ByVal value As String, ByVal message As String)
        Dim session As New PageSession()
        ' PickBatch fills every footer field, including the category fields from Fillcategory. The
        ' override on the next line is therefore the only invalid value.
        session.PickBatch(session.Lookup(NewItem(10))(0), "2")
        session.Footer(field) = value
        session.Post(image:=session.ButtonName("$imgAdd"))
        Assert.True(session.ShowsMessage("Warning", message))
        Assert.Empty(session.GridRows())
    End Sub

    <Fact>
    Public Sub TheSameItemAndBatchCannotBeAddedTwice()
        Dim word As String = NewItem(10)
        Dim session As New PageSession()
        ' Both adds use the default batch index 0, so the second add repeats the same item and
        ' batch, B0. The grid must keep only the first row.
        session.AddRow(word, "1")
        session.AddRow(word, "2")
        Assert.True(session.ShowsMessage("Warning", "Item Already added"))
        Assert.Equal(1, session.GridRows().Count)
    End Sub

    <Fact>
    Public Sub SavingMoreThanTheBatchHoldsStoresNothing()
        ' The item has two batches: B0 holds 10 and B1 holds 3.
        Dim word As String = NewItem(10, 3)
        Dim session As New PageSession()
        ' The row of 2 from B0 would fit its batch, but the row of 5 from B1 exceeds 3. The save
        ' must refuse the whole entry.
        session.AddRow(word, "2", 0)
        session.AddRow(word, "5", 1)
        ' The serial is read before the save because it is the number the entry would be stored
        ' under.
        Dim serial As String = session.Fields("txtSlNo")
        session.Post(button:="btSave")
        Assert.True(session.ShowsMessage("Warning", "Insufficient Quantity on Stock"))
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM PSTDAMAST WHERE DM_NO = @p0", serial))
        ' Neither batch may change, not even B0, whose row alone would have fitted.
        Assert.Equal(10D, Stock(word, 0))
        Assert.Equal(3D, Stock(word, 1))
    End Sub

    <Fact>
    Public Sub AnEntryWithoutRowsIsIncomplete()
        Dim session As New PageSession()
        Dim serial As String = session.Fields("txtSlNo")
        session.Post(button:="btSave")
        Assert.True(session.ShowsMessage("Warning", "Incomplete entry"))
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM PSTDAMAST WHERE DM_NO = @p0", serial))
    End Sub

    ''' <summary>
    ''' Removing the only row gives a different message from never adding one. This save answers "No
    ''' Item Found" rather than "Incomplete entry".
    ''' </summary>
    <Fact>
    Public Sub AnEntryWhoseRowsWereAllRemovedHasNoItem()
        Dim session As New PageSession()
        session.AddRow(NewItem(10), "2")
        session.Post(image:=session.ButtonName("$imgDelete", 0))
        Dim serial As String = session.Fields("txtSlNo")
        session.Post(button:="btSave")
        Assert.True(session.ShowsMessage("Warning", "No Item Found"))
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM PSTDAMAST WHERE DM_NO = @p0", serial))
    End Sub

    <Fact>
    Public Sub ASerialNumberThatExistsIsNotSavedAgain()
        Dim word As String = NewItem(10)
        Dim first As New PageSession()
        Dim second As New PageSession()
        ' Both sessions open before either saves, so both are offered the same next serial.
        Assert.Equal(first.Fields("txtSlNo"), second.Fields("txtSlNo"))
        first.SaveNewEntry(word, "1")
        ' The first save took 1 from 10. The second save must fail with an error and take nothing,
        ' so B0 stays at 9.
        second.SaveNewEntry(word, "2")
        Assert.True(second.ShowsMessage("Error", "Serial No. Already exist Please reload the page...."))
        Assert.Equal(9D, Stock(word, 0))
    End Sub

    <Fact>
    Public Sub TheSearchFiltersByDatesSerialAndAmount()
        Dim session As New PageSession()
        ' The saved entry is worth 4 × 2.50 = 10.00.
        Dim serial As String = session.SaveNewEntry(NewItem(10), "4")
        session.Post(button:="btnView")
        session.Fields("txtdmslno") = serial
        ' With amount 9.99, type 2 must list the 10.00 entry and type 3 must list nothing.
        session.Fields("CmbType") = "2"
        session.Fields("txtAmountSearch") = "9.99"
        session.Post(target:="btnSearch")
        Assert.Contains("data-dmslno='" & serial & "'", session.Html)
        session.Fields("CmbType") = "3"
        session.Post(target:="btnSearch")
        Assert.True(session.ShowsMessage("Warning", "No data Found"))
        session.Fields("CmbType") = "0"
        ' Dates use the dd/MM/yyyy form the page shows. Tomorrow as both bounds leaves today's
        ' entry outside the range.
        session.Fields("txtFromDate") = DateTime.Now.AddDays(1).ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
        session.Fields("txtToDate") = session.Fields("txtFromDate")
        session.Post(target:="btnSearch")
        Assert.True(session.ShowsMessage("Warning", "No data Found"))
    End Sub

    <Fact>
    Public Sub ASearchWithoutCriteriaAsksForThem()
        Dim session As New PageSession()
        session.Post(button:="btnView")
        ' Opening the view fills the from-date. Blanking both dates with no serial or amount
        ' leaves no criteria at all.
        session.Fields("txtFromDate") = ""
        session.Fields("txtToDate") = ""
        session.Post(target:="btnSearch")
        ' The expected message keeps its two trailing spaces, because ShowsMessage matches the
        ' text exactly.
        Assert.True(session.ShowsMessage("Warning", "Please enter any searching criteria  "))
        Assert.DoesNotContain("data-slno", session.Html)
    End Sub

    <Fact>
    Public Sub ThePageWithoutSignInGoesToTheSignIn()
        ' HttpClient follows the redirect, so the request URI of the final response is the page it
        ' ended on.
        Dim response As Net.Http.HttpResponseMessage = New PageSession(signIn:=False).Open()
        Assert.Equal("/Login.aspx", response.RequestMessage.RequestUri.AbsolutePath)
    End Sub
End Class
