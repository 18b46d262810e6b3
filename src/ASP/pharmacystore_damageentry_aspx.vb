Option Strict On
Option Explicit On

Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls

Namespace ASP
Partial Public Class pharmacystore_damageentry_aspx
    Inherits Global.PharmacyStore_DamageEntry
    Implements System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' Shared by every instance of the page and handed to SetStringResourcePointer in
    ''' FrameworkInitialize.
    ''' </summary>
    Private Shared __stringResource As Object

    Private Shared __fileDependencies As Object

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As HtmlTitle
        Dim title As HtmlTitle = New HtmlTitle()
        Dim parser As IParserAccessor = title
        parser.AddParsedSubObject(New LiteralControl("Damage Entry"))
        Return title
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLink(ByVal href As String) As HtmlLink
        Dim link As HtmlLink = New HtmlLink()
        link.Href = href
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlHead1() As HtmlHead
        Dim head As HtmlHead = New HtmlHead("head")
        Head1 = head
        head.ID = "Head1"
        Dim parser As IParserAccessor = head
        parser.AddParsedSubObject(__BuildControl__control2())
        parser.AddParsedSubObject(__BuildControlLink("../css/EMRStyle.css"))
        parser.AddParsedSubObject(__BuildControlLink("../css/EMRPatientRecord.css"))
        parser.AddParsedSubObject(__BuildControlLink("../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"))
        parser.AddParsedSubObject(__BuildControlLink("../css/NSStyle.css"))
        parser.AddParsedSubObject(__BuildControlLink("../CSS/jquery-DT-pagination.css"))
        parser.AddParsedSubObject(__BuildControlLink("../CSS/Store.css"))
        ' Once a render delegate is set, the head no longer renders its children by itself:
        ' __Render__control1 writes each child and then the scripts, so anything added here
        ' appears only through that loop.
        head.SetRenderMethodDelegate(New RenderMethod(AddressOf __Render__control1))
        Return head
    End Function

    ' The head's code blocks: the store and the decimals, for the page script.
    Private Sub __Render__control1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        ' The title and links are written first, so the stylesheets come before the scripts.
        For Each child As Control In parameterContainer.Controls
            __w.Write(vbCrLf & "    ")
            child.RenderControl(__w)
        Next
        ' jQuery loads before the inline block and DamageEntry.js after it, so DamageEntry.js
        ' finds StoreCounter, InveDecimal and ADecimal already defined as globals.
        __w.Write(vbCrLf & "    <script type=""text/javascript"" src=""../Scripts/jquery-1.10.2.min.js""></script>" & vbCrLf & "    <script type=""text/javascript"">" & vbCrLf & "        var StoreCounter = '")
        __w.Write(Session("StoreCounter"))
        __w.Write("', InveDecimal = ")
        ' InveDecimal and ADecimal are written without quotes, so the script receives them as
        ' numbers; a value of 2 becomes "InveDecimal = 2".
        __w.Write(InveDecimal)
        __w.Write(", ADecimal = ")
        __w.Write(ADecimal)
        __w.Write(";" & vbCrLf & "    </script>" & vbCrLf & "    <script type=""text/javascript"" src=""DamageEntry.js""></script>" & vbCrLf)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlScriptManager1() As ScriptManager
        ' A page may hold only one ScriptManager, and it is placed ahead of the UpdateProgress and
        ' UpdatePanel that depend on it.
        Dim manager As ScriptManager = New ScriptManager()
        ScriptManager1 = manager
        manager.ID = "ScriptManager1"
        Return manager
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control9(ByVal __ctrl As Control)
        ' The CompiledTemplateBuilder calls this each time the progress template is instantiated,
        ' and it fills the container with the wait message.
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div class=""divLoadStatus"">" & vbCrLf & "                Processing.. Please Wait..." & vbCrLf & "            </div>" & vbCrLf & "        "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUpdateProgess1() As UpdateProgress
        Dim progress As UpdateProgress = New UpdateProgress()
        UpdateProgess1 = progress
        ' No AssociatedUpdatePanelID is set, so the template shows during an async postback from
        ' any update panel on the page.
        progress.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control9))
        progress.ID = "UpdateProgess1"
        Return progress
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdncount() As HtmlInputHidden
        ' The hidden input keeps its value across postbacks under the ID hdncount, so page script
        ' and server code can share it.
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hdncount = hidden
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdncount"
        Return hidden
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlform1() As HtmlForm
        ' The form is assigned to form1, and its children are added in render order with
        ' line-break literals between them.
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
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        updateProgress = __BuildControlUpdateProgess1()
        parser.AddParsedSubObject(updateProgress)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        hiddenCount = __BuildControlhdncount()
        parser.AddParsedSubObject(hiddenCount)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        ' The update panel is added after the ScriptManager that it needs.
        updatePanel = __BuildControlUpdatePanel1()
        parser.AddParsedSubObject(updatePanel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        itemSearch = __BuildControlItemWiseSearch()
        parser.AddParsedSubObject(itemSearch)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Return form
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As pharmacystore_damageentry_aspx)
        InitializeCulture()
        Dim headControl As HtmlHead
        Dim formControl As HtmlForm
        Dim parser As IParserAccessor = __ctrl
        ' The doctype and the opening html tag are plain literals, so the head and the form are
        ' the only server controls at the top level.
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
        ' Order matters: base initialisation first, then the string resource, the control tree and
        ' the dependencies; Request.ValidateInput comes last, so request values read after it are
        ' validated when first accessed.
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
        AddWrappedFileDependencies(__fileDependencies)
        Request.ValidateInput()
    End Sub

    ' The page directive's AutoEventWireup="false".
    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            ' With False, handlers such as Page_Load are not bound by name and must be wired
            ' explicitly.
            Return False
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return -629236482
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace

Namespace __ASP
''' <summary>
''' The private constructor means there are no instances of this class; the shared method returns a
''' new page object on each call.
''' </summary>
Friend Class FastObjectFactory_app_web_damageentry_aspx_90240c59

    Private Sub New()
    End Sub

    Public Shared Function Create_ASP_pharmacystore_damageentry_aspx() As Object
        Return New ASP.pharmacystore_damageentry_aspx()
    End Function
End Class
End Namespace
