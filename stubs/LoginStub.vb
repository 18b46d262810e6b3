' STAND-IN for the hospital system's sign-in, which this repository does not hold. It is no part of the
' Damage Entry: it only sets the three session values that the hospital system's sign-in sets (user,
' hospital, store) and goes on to the page. No password. Served at /Login.aspx (see src/web.config).
' Pick them in the form, or pass them in the address: Login.aspx?user=U01&hospital=H01&store=S01
Imports System.Collections.Specialized
Imports System.Configuration
Imports System.Text
Imports System.Web
Imports System.Web.SessionState
Imports Npgsql

Public Class LoginStub
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable() As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim query As NameValueCollection = context.Request.QueryString
        If Not String.IsNullOrEmpty(query("user")) Then
            context.Session("UserCode") = query("user")
            context.Session("HoCode") = query("hospital")
            context.Session("StoreCounter") = query("store")
            context.Response.Redirect("~/PharmacyStore/DamageEntry.aspx")
            Return
        End If
        Dim html As New StringBuilder("<!DOCTYPE html><html><head><title>Sign in</title></head><body><form method=""get"" action=""Login.aspx"">")
        Using con As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("PharmacyStore").ConnectionString)
            con.Open()
            AppendChoice(html, con, "User", "user", "SELECT US_CODE, USC_NAME FROM PMSUSER ORDER BY 1")
            AppendChoice(html, con, "Hospital", "hospital", "SELECT MH_CODE, MHC_NAME FROM PMSHOSPITAL ORDER BY 1")
            AppendChoice(html, con, "Store", "store", "SELECT ST_CODE, STC_DESC FROM PSTSTORE ORDER BY 1")
        End Using
        html.Append("<input type=""submit"" value=""Sign in"" /></form></body></html>")
        context.Response.ContentType = "text/html"
        context.Response.Write(html.ToString())
    End Sub

    Private Sub AppendChoice(ByVal html As StringBuilder, ByVal con As NpgsqlConnection, ByVal label As String, ByVal name As String, ByVal sql As String)
        html.Append("<p>" & label & " <select name=""" & name & """>")
        Using reader As NpgsqlDataReader = New NpgsqlCommand(sql, con).ExecuteReader()
            While reader.Read()
                html.Append("<option value=""" & HttpUtility.HtmlAttributeEncode(reader.GetString(0)) & """>" & HttpUtility.HtmlEncode(reader.GetString(1)) & "</option>")
            End While
        End Using
        html.Append("</select></p>")
    End Sub
End Class
