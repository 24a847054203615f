' Stand-in for the commercial UI control library, written from the page's calls:
' menu, menu items and the grid's filter menu. Rendered as nested lists; a click on an
' enabled, visible item posts back to the menu with the item's index path.
Namespace Telerik.Web.UI
    Public Enum AnimationType
        OutQuint
    End Enum

    Public Class AnimationSettings
        Public Property Type As AnimationType
        Public Property Duration As Integer
    End Class

    Public Class MenuItemGroupSettings
        Public Property OffsetX As Integer
        Public Property OffsetY As Integer
    End Class

    Public Class RadMenuItemCollection
        Inherits ObjectModel.Collection(Of RadMenuItem)
    End Class

    Public Class RadMenuItem
        Inherits ControlItem
        ''' <summary>
        ''' HoveredImageUrl, ExpandedImageUrl, FocusedCssClass and GroupSettings are kept but never
        ''' read by the rendering below. In the library's menu they change an item's image on hover
        ''' or expand, its focused style, and where its child group opens.
        ''' </summary>
        Public Property HoveredImageUrl As String
        Public Property ExpandedImageUrl As String
        Public Property FocusedCssClass As String
        Public Property PostBack As Boolean = True
        Public ReadOnly Property GroupSettings As New MenuItemGroupSettings
        Public ReadOnly Property Items As New RadMenuItemCollection
    End Class

    Public Class RadMenuEventArgs
        Inherits EventArgs
        Public Sub New(item As RadMenuItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As RadMenuItem
    End Class

    Public Class RadMenu
        Inherits WebControl
        Implements IPostBackEventHandler

        Public Property Skin As String
        ''' <summary>
        ''' OnClientItemClicking, ClickToOpen and both animations are only stored here. In the
        ''' library's menu they name a client-side handler that can cancel the click, make submenus
        ''' open on click instead of hover, and animate opening and closing.
        ''' </summary>
        Public Property OnClientItemClicking As String
        Public Property ClickToOpen As Boolean
        Public ReadOnly Property ExpandAnimation As New AnimationSettings
        Public ReadOnly Property CollapseAnimation As New AnimationSettings
        Public ReadOnly Property Items As New RadMenuItemCollection
        Public Event ItemClick As EventHandler(Of RadMenuEventArgs)

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Div)
        End Sub

        Private Shared Iterator Function All(items As RadMenuItemCollection) As IEnumerable(Of RadMenuItem)
            For Each i In items
                Yield i
                For Each c In All(i.Items) : Yield c : Next
            Next
        End Function

        Public Function FindItemByText(text As String) As RadMenuItem
            Return All(Items).FirstOrDefault(Function(i) i.Text = text)
        End Function

        Protected Overrides Function SaveViewState() As Object
            ViewState("Items") = All(Items).Select(Function(i) i.SaveState()).ToArray()
            Return MyBase.SaveViewState()
        End Function

        Protected Overrides Sub LoadViewState(savedState As Object)
            MyBase.LoadViewState(savedState)
            Dim saved = TryCast(ViewState("Items"), Object()), items = All(Me.Items).ToList()
            If saved IsNot Nothing AndAlso saved.Length = items.Count Then
                For n = 0 To saved.Length - 1 : items(n).LoadState(CType(saved(n), Object())) : Next
            End If
        End Sub

        Protected Overrides Sub OnPreRender(e As EventArgs)
            MyBase.OnPreRender(e)
            Page.ClientScript.GetPostBackEventReference(Me, "")
        End Sub

        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            RenderItems(writer, Items, "")
        End Sub

        Private Sub RenderItems(writer As HtmlTextWriter, items As RadMenuItemCollection, path As String)
            If Not items.Any(Function(i) i.Visible) Then Return
            writer.WriteFullBeginTag("ul")
            For n = 0 To items.Count - 1
                Dim item = items(n), p = path & n.ToString()
                If Not item.Visible Then Continue For
                writer.WriteFullBeginTag("li")
                Dim link = item.Enabled AndAlso item.PostBack
                writer.WriteBeginTag(If(link, "a", "span"))
                If link Then writer.WriteAttribute("href", Page.ClientScript.GetPostBackClientHyperlink(Me, p))
                If Not item.Enabled Then writer.WriteAttribute("class", "rmDisabled")
                If Not item.ForeColor.IsEmpty Then writer.WriteAttribute("style", "color:" & Drawing.ColorTranslator.ToHtml(item.ForeColor))
                item.WriteTitle(writer)
                writer.Write(HtmlTextWriter.TagRightChar)
                If item.ImageUrl <> "" Then writer.Write("<img src=""" & HttpUtility.HtmlAttributeEncode(ResolveClientUrl(item.ImageUrl)) & """ alt="""" />")
                writer.WriteEncodedText(item.Text)
                writer.WriteEndTag(If(link, "a", "span"))
                RenderItems(writer, item.Items, p & ":")
                writer.WriteEndTag("li")
            Next
            writer.WriteEndTag("ul")
        End Sub

        Public Sub RaisePostBackEvent(eventArgument As String) Implements IPostBackEventHandler.RaisePostBackEvent
            Dim list = Items, item As RadMenuItem = Nothing
            For Each part In eventArgument.Split(":"c)
                Dim n As Integer
                If list Is Nothing OrElse Not Integer.TryParse(part, n) OrElse n < 0 OrElse n >= list.Count Then Return
                item = list(n) : list = item.Items
            Next
            If item IsNot Nothing AndAlso item.Visible AndAlso item.Enabled AndAlso item.PostBack Then RaiseEvent ItemClick(Me, New RadMenuEventArgs(item))
        End Sub
    End Class

    ' The grid's column filter menu. The grid filters through its filter row, so this menu
    ' starts with no items.
    Public Class GridFilterMenu
        Inherits RadMenu
    End Class
End Namespace
