' Stand-in for the commercial UI control library, written from the page's calls:
' script manager, AJAX manager and panel, code block, tooltip and skin resource URLs.
' Requests are full postbacks; AJAX settings are kept and not used.
Namespace Telerik.Web
    Public NotInheritable Class SkinRegistrar
        Public Shared Function GetWebResourceUrl(page As Page, type As Type, resourceName As String) As String
            Return page.ResolveUrl("~/" & resourceName)
        End Function
    End Class
End Namespace

Namespace Telerik.Web.UI
    Public Class RadScriptManager
        Inherits ScriptManager
    End Class

    Public Class AjaxClientEvents
        Public Property OnRequestStart As String
    End Class

    Public Class AjaxUpdatedControl
        Public Property ControlID As String
        Public Property UpdatePanelRenderMode As UpdatePanelRenderMode
    End Class

    Public Class AjaxUpdatedControlsCollection
        Inherits ObjectModel.Collection(Of AjaxUpdatedControl)
    End Class

    Public Class AjaxSetting
        Public Property AjaxControlID As String
        Public ReadOnly Property UpdatedControls As New AjaxUpdatedControlsCollection
    End Class

    Public Class AjaxSettingsCollection
        Inherits ObjectModel.Collection(Of AjaxSetting)
    End Class

    Public Class AjaxRequestEventArgs
        Inherits EventArgs
        Public Sub New(argument As String)
            Me.Argument = argument
        End Sub
        Public ReadOnly Property Argument As String
    End Class

    ' Client side, $find("<ClientID>").ajaxRequest(arg) posts the page back to this control with arg.
    Public Class RadAjaxManager
        Inherits WebControl
        Implements IPostBackEventHandler

        Public ReadOnly Property ClientEvents As New AjaxClientEvents
        Public ReadOnly Property AjaxSettings As New AjaxSettingsCollection
        Public Event AjaxRequest As EventHandler(Of AjaxRequestEventArgs)

        Public Sub Alert(message As String)
            Page.ClientScript.RegisterStartupScript(GetType(RadAjaxManager), "alert" & message.GetHashCode(),
                "alert(" & HttpUtility.JavaScriptStringEncode(message, True) & ");", True)
        End Sub

        Protected Overrides Sub OnPreRender(e As EventArgs)
            MyBase.OnPreRender(e)
            Page.ClientScript.GetPostBackEventReference(Me, "")
            Page.ClientScript.RegisterStartupScript(GetType(RadAjaxManager), ClientID,
                "(function(){var f=window.$find;window.$find=function(i){if(i==" & HttpUtility.JavaScriptStringEncode(ClientID, True) &
                ")return{ajaxRequest:function(a){__doPostBack(" & HttpUtility.JavaScriptStringEncode(UniqueID, True) &
                ",a);}};return f?f.apply(this,arguments):null;};})();", True)
        End Sub

        Protected Overrides Sub Render(writer As HtmlTextWriter)
        End Sub

        Public Sub RaisePostBackEvent(eventArgument As String) Implements IPostBackEventHandler.RaisePostBackEvent
            RaiseEvent AjaxRequest(Me, New AjaxRequestEventArgs(eventArgument))
        End Sub
    End Class

    ' A container of its children: a span when RenderMode is Inline, otherwise a div.
    Public Class RadAjaxPanel
        Inherits Panel

        Public Property RenderMode As UpdatePanelRenderMode

        Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
            Get
                Return If(RenderMode = UpdatePanelRenderMode.Inline, HtmlTextWriterTag.Span, HtmlTextWriterTag.Div)
            End Get
        End Property

        ' With full postbacks there is nothing to refresh separately.
        Public Sub RaisePostBackEvent(eventArgument As String)
        End Sub
    End Class

    ' Renders its children, or its render delegate when one is set (both done by Control).
    Public Class RadCodeBlock
        Inherits Control
    End Class

    Public Enum ToolTipRelativeDisplay
        Element
    End Enum

    Public Enum ToolTipPosition
        BottomCenter
    End Enum

    ' Hidden content (Text, or else the children) tied to TargetControlID. Not a naming container,
    ' so controls inside still bind against the grid row.
    Public Class RadToolTip
        Inherits WebControl

        Public Property TargetControlID As String
        Public Property RelativeTo As ToolTipRelativeDisplay
        Public Property Position As ToolTipPosition
        Public Property Skin As String
        Public Property Sticky As Boolean

        Public Property Text As String
            Get
                Return If(CStr(ViewState("Text")), "")
            End Get
            Set(value As String)
                ViewState("Text") = value
            End Set
        End Property

        Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
            Get
                Return HtmlTextWriterTag.Div
            End Get
        End Property

        Protected Overrides Sub AddAttributesToRender(writer As HtmlTextWriter)
            MyBase.AddAttributesToRender(writer)
            writer.AddStyleAttribute(HtmlTextWriterStyle.Display, "none")
            If TargetControlID <> "" Then
                Dim target = NamingContainer.FindControl(TargetControlID)
                writer.AddAttribute("data-target", If(target Is Nothing, TargetControlID, target.ClientID))
            End If
        End Sub

        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            If Text <> "" Then writer.Write(Text) Else MyBase.RenderContents(writer)
        End Sub
    End Class
End Namespace
