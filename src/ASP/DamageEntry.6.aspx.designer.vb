Option Strict On
Option Explicit On

Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls

Namespace ASP
Partial Public Class pharmacystore_damageentry_aspx
    Inherits Global.PharmacyStore_DamageEntry

    Private Shared __stringResource As Object

    Private Shared __fileDependencies As Object

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlform1() As HtmlForm
        Dim result As HtmlForm
        Dim form As HtmlForm = New HtmlForm()
        form1 = form
        form.ID = "form1"
        Dim scriptManager As ScriptManager
        Dim updateProgress As UpdateProgress
        Dim hiddenCount As HtmlInputHidden
        Dim updatePanel As UpdatePanel
        Dim itemSearch As HtmlGenericControl
        Dim parser As IParserAccessor = form
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        scriptManager = __BuildControlScriptManager1()
        parser.AddParsedSubObject(scriptManager)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(54876, 369, True))
        updateProgress = __BuildControlUpdateProgess1()
        parser.AddParsedSubObject(updateProgress)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(55245, 602, True))
        hiddenCount = __BuildControlhdncount()
        parser.AddParsedSubObject(hiddenCount)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        updatePanel = __BuildControlUpdatePanel1()
        parser.AddParsedSubObject(updatePanel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        itemSearch = __BuildControlItemWiseSearch()
        parser.AddParsedSubObject(itemSearch)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        result = form
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As pharmacystore_damageentry_aspx)
        InitializeCulture()
        Dim headControl As HtmlHead
        Dim formControl As HtmlForm
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
        headControl = __BuildControlHead1()
        parser.AddParsedSubObject(headControl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
        formControl = __BuildControlform1()
        parser.AddParsedSubObject(formControl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
        AddWrappedFileDependencies(__fileDependencies)
        Request.ValidateInput()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Dim hashCode As Integer = -629236482
        Return hashCode
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace

Namespace __ASP
Friend Class FastObjectFactory_app_web_damageentry_aspx_90240c59

    Private Sub New()
    End Sub

    Public Shared Function Create_ASP_pharmacystore_damageentry_aspx() As Object
        Dim page As Object = New ASP.pharmacystore_damageentry_aspx()
        Return page
    End Function
End Class
End Namespace
