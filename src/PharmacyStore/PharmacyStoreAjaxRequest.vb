Imports System.Web
Imports System.Web.Script.Serialization
Imports System.Globalization
Imports Cylaza.Mediware.CAS.Domain

' The pharmacy store's lookups for the page script. ReqType=PS_DamageItem answers the Damage Entry's item box:
' the store's batches in stock whose item holds Word, as JSON, rates to InvDeci decimals and dates as dd/MM/yyyy.
Public Class PharmacyStoreAjaxRequest
    Implements IHttpHandler

    Public ReadOnly Property IsReusable() As Boolean Implements IHttpHandler.IsReusable
        Get
            ' The handler keeps no per-request state, so one instance can serve many requests.
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim request As HttpRequest = context.Request
        ' Any other ReqType, or none at all, gets status 400 and an empty body.
        If request.QueryString("ReqType") <> "PS_DamageItem" Then
            context.Response.StatusCode = 400
            Return
        End If
        ' Val reads the leading number, so a missing or non-numeric InvDeci gives "F0"; with "2"
        ' the format is "F2", and 12.5 becomes "12.50".
        Dim rateFormat As String = "F" & CInt(Val(request.QueryString("InvDeci")))
        Dim batches As New List(Of Dictionary(Of String, String))
        Dim dt As DataTable = New PharmacyStoreBLL().SearchDamageItemBatches(request.QueryString("Word"), request.QueryString("stcode"))
        For Each row As DataRow In dt.Rows
            Dim batch As New Dictionary(Of String, String)
            For Each column As DataColumn In dt.Columns
                Dim value As Object = row(column)
                ' Keys are upper-cased, so the script sees the same names whatever case the
                ' columns come back in.
                Dim name As String = column.ColumnName.ToUpperInvariant()
                ' Every date column, the expiry included, is sent as dd/MM/yyyy; DBNull is not a
                ' DateTime and falls to the last branch, which gives an empty string.
                If TypeOf value Is DateTime Then
                    batch(name) = CDate(value).ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
                ElseIf name = "ITN_PRATE" AndAlso Not IsDBNull(value) Then
                    batch(name) = CDec(value).ToString(rateFormat, CultureInfo.InvariantCulture)
                Else
                    batch(name) = Convert.ToString(value, CultureInfo.InvariantCulture)
                End If
            Next
            batches.Add(batch)
        Next
        context.Response.ContentType = "application/json"
        ' An empty result is serialized as [].
        context.Response.Write(New JavaScriptSerializer().Serialize(batches))
    End Sub
End Class
