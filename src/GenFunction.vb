Imports System.IO
Imports System.Web
Imports System.Web.UI
Imports System.Globalization

' Helpers that the pages of the pharmacy store share: sign-in check, client scripts, log file and dates.
Public Class GenFunction

    ' A request with no signed-in user goes to the hospital system's sign-in page.
    Public Sub CheckSession()
        Dim context As HttpContext = HttpContext.Current
        If context.Session("UserCode") Is Nothing Then
            context.Response.Redirect("~/Login.aspx")
        End If
    End Sub

    ' Registers the script through the ScriptManager, so that it runs after full and async postbacks alike.
    ' Each script is closed with a semicolon: the callers leave some open, and Mono writes them one after another.
    Public Sub RunScript(ByVal page As Page, ByVal script As String, ByVal startup As Boolean)
        If startup Then
            ScriptManager.RegisterStartupScript(page, page.GetType(), script, script & ";", True)
        Else
            ScriptManager.RegisterClientScriptBlock(page, page.GetType(), script, script & ";", True)
        End If
    End Sub

    Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal source As String, ByVal user As String)
        Dim folder As String = Path.Combine(HttpRuntime.AppDomainAppPath, "App_Data")
        Directory.CreateDirectory(folder)
        File.AppendAllText(Path.Combine(folder, "ErrorLog.txt"), DateTime.Now.ToString("dd/MM/yyyy HH:mm:ss", CultureInfo.InvariantCulture) & " " & message & Environment.NewLine & Convert.ToString(ex) & Environment.NewLine)
    End Sub

    Public Function GetDateString(ByVal value As DateTime, ByVal format As String) As String
        Return value.ToString(format, CultureInfo.InvariantCulture)
    End Function

    ' Exact parse: False for text that does not fit the format.
    Public Function ConvertToDate(ByVal text As String, ByRef value As DateTime, ByVal format As String) As Boolean
        Return DateTime.TryParseExact(text, format, CultureInfo.InvariantCulture, DateTimeStyles.None, value)
    End Function
End Class
