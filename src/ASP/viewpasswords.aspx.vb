Imports System.Reflection
Imports System.Web.UI

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Partial Public Class passwords_shared_viewpasswords_aspx
        Inherits Global.passwords_Shared_viewpasswords

        ''' <summary>
        ''' Shared by every instance of the page; the first constructor to run sets it to True so
        ''' the string resource and file dependencies below are loaded only once per type.
        ''' </summary>
        Private Shared __initialized As Boolean

        ''' <summary>
        ''' Holds the page's string resource after the first construction; WriteUTF8ResourceString
        ''' reads slices of it when rendering.
        ''' </summary>
        Private Shared __stringResource As Object

        ''' <summary>
        ''' Wrapped list of the two file dependencies built in the constructor, kept for the whole
        ''' type rather than per request.
        ''' </summary>
        Private Shared __fileDependencies As Object

        ''' <summary>
        ''' Each of these three fields is filled once through __PageInspector_LoadHelper; if the
        ''' tracing helper type or method cannot be found the field stays Nothing, and every
        ''' matching wrapper below becomes a no-op.
        ''' </summary>
        Private Shared __PageInspector_SetTraceDataMethod As MethodInfo = __PageInspector_LoadHelper("SetTraceData")

        Private Shared __PageInspector_BeginRenderTracingMethod As MethodInfo = __PageInspector_LoadHelper("BeginRenderTracing")

        Private Shared __PageInspector_EndRenderTracingMethod As MethodInfo = __PageInspector_LoadHelper("EndRenderTracing")

        ''' <summary>
        ''' Sets the page's virtual path, fills the shared resource fields on first use and raises
        ''' the script timeout for each request.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/passwords/shared/viewpasswords.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                ' A two-slot array (upper bound 1): the markup file and its code file.
                Dim dependencies(1) As String
                dependencies(0) = "~/passwords/shared/viewpasswords.aspx"
                dependencies(1) = "~/passwords/shared/viewpasswords.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                ' Set only after both shared fields are assigned, so a later instance never sees
                ' the flag without the data.
                __initialized = True
            End If
            ' ScriptTimeout is in seconds; this is set on every construction, not just the first.
            Me.Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' False means handlers such as Page_Load are not hooked up by name, so any event handler
        ''' must be wired explicitly.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Builds the fixed text before the head: blank lines, the doctype and the opening html
        ''' tag, emitted exactly as written.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As LiteralControl
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html>" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 240, 31, True})
            Return __ctrl
        End Function

        ''' <summary>
        ''' Looks up a public method by name on the tracing helper type; because Type.GetType is
        ''' called with throwOnError False, a missing assembly or type yields Nothing instead of an
        ''' exception.
        ''' </summary>
        Private Shared Function __PageInspector_LoadHelper(ByVal helperName As String) As MethodInfo
            Dim helperType As Type = Type.GetType("Microsoft.WebTools.BrowserLink.Runtime.WebForms.TraceHelpers, Microsoft.WebTools.BrowserLink.Tracing, Version=16.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
            If helperType IsNot Nothing Then
                Return helperType.GetMethod(helperName)
            Else
                Return Nothing
            End If
        End Function

        ''' <summary>
        ''' Callers pass a ready-made Object array, which VB uses as the ParamArray itself, so each
        ''' element becomes one argument to the static helper invoked with a Nothing target.
        ''' </summary>
        Private Sub __PageInspector_SetTraceData(ByVal ParamArray parameters As Object())
            If __PageInspector_SetTraceDataMethod IsNot Nothing Then
                __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        Private Sub __PageInspector_BeginRenderTracing(ByVal ParamArray parameters As Object())
            If __PageInspector_BeginRenderTracingMethod IsNot Nothing Then
                __PageInspector_BeginRenderTracingMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        Private Sub __PageInspector_EndRenderTracing(ByVal ParamArray parameters As Object())
            If __PageInspector_EndRenderTracingMethod IsNot Nothing Then
                __PageInspector_EndRenderTracingMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        ''' <summary>
        ''' The three HtmlLink builders differ only in Href; each emits a stylesheet link.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlControls.HtmlLink
            Dim __ctrl As HtmlControls.HtmlLink = New HtmlControls.HtmlLink()
            ' The "~/" path is resolved against the application root when the link renders.
            __ctrl.Href = "~/App_Themes/stylesheet-8000.css"
            ' Set through IAttributeAccessor so rel and type are written as plain attributes
            ' alongside the resolved href.
            CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 309, 81, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlControls.HtmlLink
            Dim __ctrl As HtmlControls.HtmlLink = New HtmlControls.HtmlLink()
            __ctrl.Href = "~/App_Themes/Menu.Metro.css"
            CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 396, 76, False})
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlControls.HtmlLink
            Dim __ctrl As HtmlControls.HtmlLink = New HtmlControls.HtmlLink()
            __ctrl.Href = "~/App_Themes/DataViz/2016.3.914/kendo.dataviz.min.css"
            CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 478, 102, False})
            Return __ctrl
        End Function

        ''' <summary>
        ''' Literal text is written verbatim, so these root-relative script paths are not rewritten
        ''' for the application path, and the browser loads them in the order listed.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As LiteralControl
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "    <script type=""text/javascript"" src=""/App_JScript/jquery-3.4.1.min.js""></script>" & vbCrLf &
                "    <script type=""text/javascript"" src=""/App_JScript/xss.js""></script>" & vbCrLf &
                "    <script type=""text/javascript"" src=""/App_JScript/cs_library-8806.min.js""></script>" & vbCrLf &
                "    <script type=""text/javascript"" src=""/App_JScript/clipboard.min.js""></script>" & vbCrLf &
                "    <script type=""text/javascript"" src=""/App_JScript/DataViz/2016.3.914/kendo.dataviz.min.js""></script>" & vbCrLf &
                "    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 580, 438, True})
            Return __ctrl
        End Function

        ''' <summary>
        ''' The title control is created with no text; nothing here sets it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlControls.HtmlTitle
            Dim __ctrl As HtmlControls.HtmlTitle = New HtmlControls.HtmlTitle()
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 1018, 15, False})
            Return __ctrl
        End Function

        ''' <summary>
        ''' Creates the head literal and stores it in the inherited litHead field so page code can
        ''' set its Text before rendering.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllitHead() As WebControls.Literal
            Dim __ctrl As WebControls.Literal = New WebControls.Literal()
            Me.litHead = __ctrl
            __ctrl.ID = "litHead"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 1035, 43, False})
            Return __ctrl
        End Function

        ''' <summary>
        ''' Creates an unnamed code block whose output comes entirely from the render delegate below
        ''' rather than from child controls.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As Global.Telerik.Web.UI.RadCodeBlock
            Dim __ctrl As Global.Telerik.Web.UI.RadCodeBlock = New Global.Telerik.Web.UI.RadCodeBlock()
            __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Render__control8))
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 1080, 980, False})
            Return __ctrl
        End Function

        ''' <summary>
        ''' Writes three pieces in order: resource bytes 0 to 348, a skin image URL, then resource
        ''' bytes 349 to 788 (offset 349, length 440), each bracketed by begin/end trace calls.
        ''' </summary>
        Private Sub __Render__control8(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 1117, 349, True})
            ' Offset 0 with length 349 ends exactly where the second resource slice starts, so the
            ' two slices are contiguous in the shared resource.
            Me.WriteUTF8ResourceString(__w, 0, 349, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 1466, 131, False})
            ' Gets the URL of an embedded sprite from the assembly that contains RadGrid, so the
            ' address is computed per request rather than hard-coded.
            __w.Write(Global.Telerik.Web.SkinRegistrar.GetWebResourceUrl(Me.Page, GetType(Global.Telerik.Web.UI.RadGrid), "Telerik.Web.UI.Skins.Metro.Common.radActionsSprite.png"))
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 1597, 440, True})
            Me.WriteUTF8ResourceString(__w, 349, 440, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
        End Sub

        ''' <summary>
        ''' Inline style block: it positions the search button, shrinks combo box separators and
        ''' sets pointer cursors on chart bars.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As LiteralControl
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "<style type=""text/css"">" & vbCrLf &
                "    " & vbCrLf &
                "   #searchSubmit1{  " & vbCrLf &
                "       margin-top: 2px;" & vbCrLf &
                "       position: absolute;" & vbCrLf &
                vbTab & "   margin-left: -21px !important;" & vbCrLf &
                vbTab & "   " & vbCrLf &
                "   } " & vbCrLf &
                vbCrLf &
                "   .rcbSeparator" & vbCrLf &
                "     {" & vbCrLf &
                "         height: 2px !important;" & vbCrLf &
                "     }" & vbCrLf &
                "   " & vbCrLf &
                "   /* When hovering over a bar, Kendo dynamically adds a bar as the last child of the SVG element that works as an overlay. So, effectively, we're hovering over the last (dynamically added) child */   " & vbCrLf &
                "   svg > path:last-child {cursor:pointer;}" & vbCrLf &
                "   svg {cursor:default}" & vbCrLf &
                "</style>" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 2060, 514, True})
            Return __ctrl
        End Function

        ''' <summary>
        ''' Creates the named code block, stores it in the RadCodeBlock1 field and routes its
        ''' rendering to __RenderRadCodeBlock1.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRadCodeBlock1() As Global.Telerik.Web.UI.RadCodeBlock
            Dim __ctrl As Global.Telerik.Web.UI.RadCodeBlock = New Global.Telerik.Web.UI.RadCodeBlock()
            Me.RadCodeBlock1 = __ctrl
            __ctrl.ID = "RadCodeBlock1"
            ' Without this delegate the code block would render only its child controls; the
            ' delegate replaces that with custom output.
            __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__RenderRadCodeBlock1))
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 2574, 28136, False})
            Return __ctrl
        End Function
    End Class
End Namespace
