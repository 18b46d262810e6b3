Imports System.Collections
Imports System.Net
Imports System.Net.Http
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Web
Imports System.Web.Script.Serialization
Imports Npgsql

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

' A browser's session on the running site (start.sh): signed in through the sign-in stand-in, it reads the
' page's form, posts it back with a button, and does what the page script does for the item lookup.
Public Class PageSession
    Public Const Site As String = "http://127.0.0.1:8080"
    Public Const PageUrl As String = Site & "/PharmacyStore/DamageEntry.aspx"
    Private ReadOnly client As HttpClient
    Public Html As String
    Public Fields As Dictionary(Of String, String)

    Public Sub New(Optional ByVal signIn As Boolean = True, Optional ByVal store As String = "S01")
        client = New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer()})
        If signIn Then
            Load(client.GetAsync(Site & "/Login.aspx?user=U01&hospital=H01&store=" & store).Result)
        End If
    End Sub

    Public Function Open() As HttpResponseMessage
        Dim response As HttpResponseMessage = client.GetAsync(PageUrl).Result
        Load(response)
        Return response
    End Function

    Private Sub Load(ByVal response As HttpResponseMessage)
        Html = response.Content.ReadAsStringAsync().Result
        Fields = New Dictionary(Of String, String)
        For Each input As Match In Regex.Matches(Html, "<input\s[^>]*>")
            Dim name As String = Attribute(input.Value, "name")
            If name IsNot Nothing AndAlso Not {"submit", "image", "button"}.Contains(Attribute(input.Value, "type")) Then
                Fields(name) = If(Attribute(input.Value, "value"), "")
            End If
        Next
        For Each list As Match In Regex.Matches(Html, "<select name=""([^""]*)""[^>]*>(.*?)</select>", RegexOptions.Singleline)
            Dim selected As Match = Regex.Match(list.Groups(2).Value, "<option selected=""selected"" value=""([^""]*)""")
            Fields(list.Groups(1).Value) = If(selected.Success, selected, Regex.Match(list.Groups(2).Value, "value=""([^""]*)""")).Groups(1).Value
        Next
        For Each area As Match In Regex.Matches(Html, "<textarea name=""([^""]*)""[^>]*>(.*?)</textarea>", RegexOptions.Singleline)
            Fields(area.Groups(1).Value) = HttpUtility.HtmlDecode(area.Groups(2).Value)
        Next
    End Sub

    Private Shared Function Attribute(ByVal tag As String, ByVal name As String) As String
        Dim found As Match = Regex.Match(tag, "\s" & name & "=""([^""]*)""")
        Return If(found.Success, HttpUtility.HtmlDecode(found.Groups(1).Value), Nothing)
    End Function

    ' The name of the n-th button (a submit or image input) whose name ends with the suffix.
    Public Function ButtonName(ByVal suffix As String, Optional ByVal index As Integer = 0) As String
        Return Regex.Matches(Html, "name=""([^""]*" & Regex.Escape(suffix) & ")""")(index).Groups(1).Value
    End Function

    ' A postback by a submit button, an image button (its click coordinates) or an event target.
    Public Sub Post(Optional ByVal button As String = Nothing, Optional ByVal image As String = Nothing, Optional ByVal target As String = Nothing)
        Dim form As New Dictionary(Of String, String)(Fields)
        If button IsNot Nothing Then form(button) = button
        If image IsNot Nothing Then
            form(image & ".x") = "8"
            form(image & ".y") = "8"
        End If
        If target IsNot Nothing Then form("__EVENTTARGET") = target
        Dim body As String = String.Join("&", form.Select(Function(f) HttpUtility.UrlEncode(f.Key) & "=" & HttpUtility.UrlEncode(f.Value)))
        Load(client.PostAsync(PageUrl, New StringContent(body, Encoding.UTF8, "application/x-www-form-urlencoded")).Result)
    End Sub

    Public Function FooterKey(ByVal name As String) As String
        Return Fields.Keys.Single(Function(k) k.StartsWith("rptDamageEntry$") AndAlso k.EndsWith("$" & name))
    End Function

    Public Property Footer(ByVal name As String) As String
        Get
            Return Fields(FooterKey(name))
        End Get
        Set(ByVal value As String)
            Fields(FooterKey(name)) = value
        End Set
    End Property

    Public Function ShowsMessage(ByVal kind As String, ByVal message As String) As Boolean
        Return Html.Contains("ShowError('" & kind & "','" & message & "')")
    End Function

    Public Function PageMethod(ByVal name As String, ByVal json As String) As Object
        Dim answer As String = client.PostAsync(PageUrl & "/" & name, New StringContent(json, Encoding.UTF8, "application/json")).Result.Content.ReadAsStringAsync().Result
        Return New JavaScriptSerializer().Deserialize(Of Dictionary(Of String, Object))(answer)("d")
    End Function

    ' The item lookup of the footer's item box.
    Public Function Lookup(ByVal word As String) As ArrayList
        Dim answer As String = client.GetStringAsync(Site & "/PharmacyStore/PharmacyStoreAjaxRequest.aspx?ReqType=PS_DamageItem&Word=" & HttpUtility.UrlEncode(word) & "&stcode=S01&Inde=undefined&from=Damage&InvDeci=2").Result
        Return New JavaScriptSerializer().Deserialize(Of ArrayList)(answer)
    End Function

    ' Picks a batch of the lookup and enters the quantity, filling the footer as the page script does.
    Public Sub PickBatch(ByVal batch As Dictionary(Of String, Object), ByVal qty As String)
        Dim columns As New Dictionary(Of String, String) From {
            {"txtFooterItemDesc", "ITC_DESC"}, {"hidFooterItemCode", "IT_CODE"}, {"txtFooterBatchName", "ITC_BATCHNO"}, {"hidFooterBatchCode", "ITC_BATCHNO"},
            {"txtFooterExpDate", "ITD_EXPDATE"}, {"cmbFooterType", "ITC_PURTYPE"}, {"hidfooterpurtype", "ITC_PURTYPE"}, {"txtFooterRate", "ITN_PRATE"},
            {"hidfooterprate", "ITN_PRATE"}, {"hidfooterdocno", "ITC_DOCNO"}, {"hidfooterdoctype", "ITC_DOCTYPE"}, {"hidfooterdocdt", "ITD_DOCDT"},
            {"hidfooteritcslno", "ITC_SLNO"}, {"hidfooterbatchqty", "ITN_QTY"}, {"hidfootermrprate", "ITN_MRP"}, {"hidfootermrptype", "ITC_MRPTYPE"},
            {"hidfooterorigmrp", "ITN_ORIGINALMRP"}, {"hidfooteritnstrip", "ITN_STRIP"}, {"hidfooteritnbox", "ITN_PACK"}, {"hidfootersucode", "SU_CODE"},
            {"hidfootertxcode", "TX_CODE"}, {"hidfootsalper", "TXN_SALPER"}}
        For Each column As KeyValuePair(Of String, String) In columns
            Footer(column.Key) = CStr(batch(column.Value))
        Next
        Dim item As Dictionary(Of String, Object) = PageMethod("Fillcategory", "{""itemcode"":""" & CStr(batch("IT_CODE")) & """}")(0)
        Footer("txtFooterCategory") = item("MCC_ALIAS")
        Footer("hidFooterCatCode") = item("MC_CODE")
        Footer("hidfooterstockable") = item("MCC_STOCKABLE")
        Footer("hidfooterbatchrqd") = item("MCC_BATCHRQD")
        Footer("txtFooterQty") = qty
        Footer("txtFooterAmt") = (CDec(qty) * CDec(batch("ITN_PRATE"))).ToString("F2", System.Globalization.CultureInfo.InvariantCulture)
    End Sub

    ' Looks up the word, picks its n-th batch with the quantity and adds the row.
    Public Sub AddRow(ByVal word As String, ByVal qty As String, Optional ByVal batchIndex As Integer = 0)
        PickBatch(Lookup(word)(batchIndex), qty)
        Post(image:=ButtonName("$imgAdd"))
    End Sub

    ' Adds the row and saves the entry; returns its serial number.
    Public Function SaveNewEntry(ByVal word As String, ByVal qty As String) As String
        AddRow(word, qty)
        Dim serial As String = Fields("txtSlNo")
        Post(button:="btSave")
        Return serial
    End Function

    ' Lists the entry with that serial number in the view, and opens it by its row as the page script does.
    Public Sub OpenSaved(ByVal serial As String)
        Post(button:="btnView")
        Fields("txtdmslno") = serial
        Post(target:="btnSearch")
        Fields("hidviewslno") = Regex.Match(Html, "data-slno='([^']*)' data-dmslno='" & serial & "'").Groups(1).Value.Trim()
        Post(target:="btndisphidden")
    End Sub

    ' The rows of the grid that show, as their cells' text.
    Public Function GridRows() As List(Of String)
        Dim grid As String = Regex.Match(Html, "<table id=""tblDamageEntry"".*?</table>", RegexOptions.Singleline).Value
        Return Regex.Matches(grid, "<tr style=""width: 100%"" class=""TableData"">(.*?)</tr>", RegexOptions.Singleline).Cast(Of Match)().
            Select(Function(row) Regex.Replace(Regex.Replace(row.Groups(1).Value, "<[^>]*>", " "), "\s+", " ").Trim()).ToList()
    End Function
End Class

' The database of the running site, for the tests' own items and for checking what the page stored.
Public Module Db
    Public Const Connection As String = "Host=127.0.0.1;Port=5432;Database=pharmacystore;Username=pharmacystore;Password=pharmacystore"

    Public Function Scalar(ByVal sql As String, ByVal ParamArray values As Object()) As Object
        Using con As New NpgsqlConnection(Connection)
            con.Open()
            Dim cmd As New NpgsqlCommand(sql, con)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("p" & i, values(i))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ' A new tablet of the test's own with a batch in store S01 for each quantity; returns the item's name.
    Public Function NewItem(ByVal ParamArray quantities As Decimal()) As String
        Dim code As String = "T" & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
        Scalar("INSERT INTO PSTITEM (IT_CODE, ITC_DESC, MC_CODE, UN_CODE, MF_CODE) VALUES (@p0, @p1, 'C01', 'STR', 'M01')", code, "TEST " & code)
        For i As Integer = 0 To quantities.Length - 1
            Scalar("INSERT INTO PSTITEMBATCH (ST_CODE, IT_CODE, ITC_BATCHNO, ITC_SLNO, ITC_DOCNO, ITC_DOCTYPE, ITD_DOCDT, ITD_EXPDATE, ITC_PURTYPE, ITN_PRATE, ITN_MRP, ITN_QTY) " &
                "VALUES ('S01', @p0, @p1, @p2, 'GRN9', 'GRN', '2026-11-01', '2029-01-31', 'N', 2.50, 4, @p3)", code, "B" & i, code & i, quantities(i))
        Next
        Return "TEST " & code
    End Function

    Public Function Stock(ByVal word As String, ByVal batch As Integer) As Decimal
        Return CDec(Scalar("SELECT ITN_QTY FROM PSTITEMBATCH B JOIN PSTITEM I ON I.IT_CODE = B.IT_CODE WHERE I.ITC_DESC = @p0 AND ITC_BATCHNO = @p1", word, "B" & batch))
    End Function
End Module
