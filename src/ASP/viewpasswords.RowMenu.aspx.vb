Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports Telerik.Web.UI

Namespace ASP
Partial Public Class passwords_shared_viewpasswords_aspx

    ''' <summary>
    ''' Builds the actions area of the password grid page: a toolbar div wrapped in an AJAX panel,
    ''' and an Actions grid column whose row template gives each row its own drop-down menu of
    ''' password actions, plus a literal that prints a row's PasswordID. Parent builders call child
    ''' builders and add the results through IParserAccessor.AddParsedSubObject or a collection's
    ''' Add, so the order of those calls is the render order. The toolbar and panel are stored in
    ''' page fields before their ID is set, giving page code a direct reference. Most builders hand
    ''' their control to __PageInspector_SetTraceData just before returning it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlActionsToolbar2() As HtmlGenericControl
        ' The div is put into the ActionsToolbar2 field before anything else, so page code holding
        ' that field sees the same control that ends up in the tree.
        Dim toolbar As New HtmlGenericControl("div")
        ActionsToolbar2 = toolbar
        toolbar.ID = "ActionsToolbar2"
        ' The style string goes through IAttributeAccessor and is written out as given; min-width
        ' keeps the div from shrinking below 780 pixels in a narrow window, and the 4-pixel bottom
        ' margin spaces it from what follows.
        CType(toolbar, IAttributeAccessor).SetAttribute("style", "margin-bottom: 4px; min-width: 780px;")
        Dim firstLiteral As LiteralControl = __BuildControl__control155()
        ' Children are appended in call order, whitespace literals alternating with five named
        ' controls, so reordering these calls reorders the rendered toolbar; each child builder
        ' runs here and builds its own subtree first.
        Dim parser As IParserAccessor = toolbar
        parser.AddParsedSubObject(firstLiteral)
        parser.AddParsedSubObject(__BuildControlModifyActions2())
        parser.AddParsedSubObject(__BuildControl__control159())
        parser.AddParsedSubObject(__BuildControlDocumentsButton2())
        parser.AddParsedSubObject(__BuildControl__control161())
        parser.AddParsedSubObject(__BuildControlPermalinkButton2())
        parser.AddParsedSubObject(__BuildControl__control163())
        parser.AddParsedSubObject(__BuildControlGridActions2())
        parser.AddParsedSubObject(__BuildControl__control175())
        parser.AddParsedSubObject(__BuildControlListAdminActions2())
        parser.AddParsedSubObject(__BuildControl__control201())
        ' The control and fixed numbers go to the page's trace helper; the returned toolbar is the
        ' same whatever the helper does with them.
        Me.__PageInspector_SetTraceData(New Object() {toolbar, Nothing, 48401, 6735, False})
        Return toolbar
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control202() As LiteralControl
        ' Whitespace only: a line break and indentation that follow the toolbar inside the panel.
        Dim literal As New LiteralControl(vbCrLf & "                        ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 55136, 26, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlActionsToolbarPanel2() As RadAjaxPanel
        ' Wrapping the toolbar in a RadAjaxPanel lets it be refreshed by an AJAX request instead
        ' of a full page reload; the panel is kept in the ActionsToolbarPanel2 field.
        Dim panel As New RadAjaxPanel()
        ActionsToolbarPanel2 = panel
        ' The skin is applied before any property is set, so the values assigned below take
        ' precedence over the theme's values.
        panel.ApplyStyleSheetSkin(Me)
        panel.ID = "ActionsToolbarPanel2"
        ' Inline mode renders the panel as a span rather than a div, so it adds no block break
        ' around the toolbar.
        panel.RenderMode = UpdatePanelRenderMode.Inline
        Dim firstLiteral As LiteralControl = __BuildControl__control154()
        Dim parser As IParserAccessor = panel
        parser.AddParsedSubObject(firstLiteral)
        ' Building the panel also builds the whole toolbar through __BuildControlActionsToolbar2,
        ' so one call to this method yields the panel, the toolbar and all the toolbar's children.
        parser.AddParsedSubObject(__BuildControlActionsToolbar2())
        parser.AddParsedSubObject(__BuildControl__control202())
        Me.__PageInspector_SetTraceData(New Object() {panel, Nothing, 48292, 6893, False})
        Return panel
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control203() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                        ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 55185, 26, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control204() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                        ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 55268, 26, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control209() As LiteralControl
        ' Opens each row's Actions cell with a line break and indentation; TemplateControl is set
        ' to the page because this literal is created inside a row template rather than in the
        ' page's own tree.
        Dim literal As New LiteralControl(vbCrLf & "                                                         " & vbCrLf & "                                            ")
        literal.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 56346, 105, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control214() As RadMenuItem
        Dim item As New RadMenuItem()
        ' Each action item below follows this pattern: skin first, the BaseColor class while
        ' focused, its label, an icon path starting with ~ so it resolves from the application
        ' root, and a pointer cursor on hover.
        item.ApplyStyleSheetSkin(Me)
        item.FocusedCssClass = "BaseColor"
        item.Text = "Check-In Password"
        item.ImageUrl = "~/images/black-checkin-16.png"
        CType(item, IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 57356, 142, False})
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control215() As RadMenuItem
        Dim item As New RadMenuItem()
        item.ApplyStyleSheetSkin(Me)
        item.FocusedCssClass = "BaseColor"
        ' No Value is set on any action item built here, so the label text is the only property
        ' that tells one action from another.
        item.Text = "Copy or Email Password Permalink"
        item.ImageUrl = "~/images/black-permalink-16.png"
        CType(item, IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 57560, 159, False})
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control216() As RadMenuItem
        Dim item As New RadMenuItem()
        item.ApplyStyleSheetSkin(Me)
        item.FocusedCssClass = "BaseColor"
        item.Text = "Copy or Move to Different Password List"
        item.ImageUrl = "~/images/black-copy-16.png"
        CType(item, IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 57781, 161, False})
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control217() As RadMenuItem
        Dim item As New RadMenuItem()
        item.ApplyStyleSheetSkin(Me)
        item.FocusedCssClass = "BaseColor"
        item.Text = "Delete"
        item.ImageUrl = "~/images/black-delete-16.png"
        CType(item, IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 58004, 130, False})
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control218() As RadMenuItem
        Dim item As New RadMenuItem()
        item.ApplyStyleSheetSkin(Me)
        item.FocusedCssClass = "BaseColor"
        item.Text = "Expire Password Now"
        item.ImageUrl = "~/images/black-calendar-16.png"
        CType(item, IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 58196, 145, False})
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control219() As RadMenuItem
        Dim item As New RadMenuItem()
        item.ApplyStyleSheetSkin(Me)
        item.FocusedCssClass = "BaseColor"
        item.Text = "Filter Recent Activity on this Record"
        item.ImageUrl = "~/images/black-filter-16.png"
        CType(item, IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 58403, 161, False})
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control220() As RadMenuItem
        Dim item As New RadMenuItem()
        item.ApplyStyleSheetSkin(Me)
        item.FocusedCssClass = "BaseColor"
        item.Text = "Remote Session Launcher with these Credentials"
        item.ImageUrl = "~/images/black-launcher-16.png"
        CType(item, IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 58626, 172, False})
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control221() As RadMenuItem
        Dim item As New RadMenuItem()
        item.ApplyStyleSheetSkin(Me)
        item.FocusedCssClass = "BaseColor"
        item.Text = "Send Account Heartbeat Request"
        item.ImageUrl = "~/images/black-heartbeat-16.png"
        CType(item, IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 58860, 157, False})
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control222() As RadMenuItem
        Dim item As New RadMenuItem()
        item.ApplyStyleSheetSkin(Me)
        item.FocusedCssClass = "BaseColor"
        item.Text = "Send Self Destruct Message"
        item.ImageUrl = "~/images/black-self-destruct-16.png"
        CType(item, IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 59079, 157, False})
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control223() As RadMenuItem
        Dim item As New RadMenuItem()
        item.ApplyStyleSheetSkin(Me)
        item.FocusedCssClass = "BaseColor"
        item.Text = "Toggle Favorite Status"
        item.ImageUrl = "~/images/black-favorite-16.png"
        CType(item, IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 59298, 148, False})
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control224() As RadMenuItem
        Dim item As New RadMenuItem()
        item.ApplyStyleSheetSkin(Me)
        item.FocusedCssClass = "BaseColor"
        item.Text = "View & Compare History of Changes"
        item.ImageUrl = "~/images/black-history-16.png"
        CType(item, IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 59508, 158, False})
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control225() As RadMenuItem
        Dim item As New RadMenuItem()
        item.ApplyStyleSheetSkin(Me)
        item.FocusedCssClass = "BaseColor"
        item.Text = "View Documents"
        item.ImageUrl = "~/images/black-view-document-16.png"
        CType(item, IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 59728, 145, False})
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control226() As RadMenuItem
        Dim item As New RadMenuItem()
        item.ApplyStyleSheetSkin(Me)
        item.FocusedCssClass = "BaseColor"
        item.Text = "View Individual Password Permissions"
        item.ImageUrl = "~/images/black-user-accounts-16.png"
        CType(item, IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 59935, 167, False})
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control227() As RadMenuItem
        Dim item As New RadMenuItem()
        item.ApplyStyleSheetSkin(Me)
        item.FocusedCssClass = "BaseColor"
        item.Text = "View Linked Passwords"
        item.ImageUrl = "~/images/black-link-16.png"
        ' Built hidden through the Visible property that RadMenuItem gets from ControlItem; a
        ' hidden item is left out of the rendered menu until something sets Visible back to True
        ' before rendering.
        CType(item, ControlItem).Visible = False
        CType(item, IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 60164, 159, False})
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control228() As RadMenuItem
        Dim item As New RadMenuItem()
        item.ApplyStyleSheetSkin(Me)
        item.FocusedCssClass = "BaseColor"
        item.Text = "View Password Reset Dependencies"
        item.ImageUrl = "~/images/black-upgrade-16.png"
        CType(item, IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 60385, 157, False})
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control229() As RadMenuItem
        Dim item As New RadMenuItem()
        item.ApplyStyleSheetSkin(Me)
        item.FocusedCssClass = "BaseColor"
        item.Text = "Unlink & Delete Password"
        item.ImageUrl = "~/images/black-unlink-16.png"
        ' Also hidden at build time, like the linked-passwords item above.
        CType(item, ControlItem).Visible = False
        CType(item, IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 60604, 164, False})
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control230() As RadMenuItem
        Dim item As New RadMenuItem()
        item.ApplyStyleSheetSkin(Me)
        item.FocusedCssClass = "BaseColor"
        item.Text = "Unlink Password"
        ' Shares its icon with the unlink-and-delete item, so only the label tells the two apart;
        ' it too starts hidden.
        item.ImageUrl = "~/images/black-unlink-16.png"
        CType(item, ControlItem).Visible = False
        CType(item, IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 60830, 155, False})
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control213(ByVal __ctrl As RadMenuItemCollection)
        ' Adds all 17 action items to the root item's child list; the Add order is the drop-down
        ' order, and hidden items keep their slot so they reappear in place when shown.
        __ctrl.Add(__BuildControl__control214())
        __ctrl.Add(__BuildControl__control215())
        __ctrl.Add(__BuildControl__control216())
        __ctrl.Add(__BuildControl__control217())
        __ctrl.Add(__BuildControl__control218())
        __ctrl.Add(__BuildControl__control219())
        __ctrl.Add(__BuildControl__control220())
        __ctrl.Add(__BuildControl__control221())
        __ctrl.Add(__BuildControl__control222())
        __ctrl.Add(__BuildControl__control223())
        __ctrl.Add(__BuildControl__control224())
        __ctrl.Add(__BuildControl__control225())
        __ctrl.Add(__BuildControl__control226())
        __ctrl.Add(__BuildControl__control227())
        __ctrl.Add(__BuildControl__control228())
        __ctrl.Add(__BuildControl__control229())
        __ctrl.Add(__BuildControl__control230())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control212() As RadMenuItem
        Dim item As New RadMenuItem()
        item.ApplyStyleSheetSkin(Me)
        ' Offsets move the opened list 2 pixels down and 1 pixel right of where the menu would
        ' place it by default.
        item.GroupSettings.OffsetY = 2
        item.GroupSettings.OffsetX = 1
        ' PostBack False means clicking the root icon only opens the list and does not post back
        ' to the server; the action items leave PostBack unset.
        item.PostBack = False
        CType(item, IAttributeAccessor).SetAttribute("Style", "height: 18px; margin-top: -2px; cursor: pointer;")
        ' Three images give the root icon separate normal, hovered and expanded looks.
        item.ImageUrl = "~/images/action3.png"
        item.HoveredImageUrl = "~/images/action3_hover.png"
        item.ExpandedImageUrl = "~/images/action3_expanded.png"
        ' RootMenu is the only Value set on any item in this menu, so comparing an item's Value
        ' against it separates the root from the actions.
        item.Value = "RootMenu"
        __BuildControl__control213(item.Items)
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 56939, 4188, False})
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control211(ByVal __ctrl As RadMenuItemCollection)
        ' The menu has a single top-level item, the icon that opens the action list.
        __ctrl.Add(__BuildControl__control212())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control210() As RadMenu
        ' A new RadMenu is built on every call; since the row template calls this once per grid
        ' row, each row gets its own menu, all with ID RadMenu1, kept distinct by the row's naming
        ' container.
        Dim menu As New RadMenu()
        menu.TemplateControl = Me
        menu.ApplyStyleSheetSkin(Me)
        menu.ID = "RadMenu1"
        menu.Skin = "Metro"
        ' The browser runs onGridMenuClicked before an item click is handled and can cancel it
        ' there; only clicks it lets through reach the server handler wired below.
        menu.OnClientItemClicking = "onGridMenuClicked"
        ' Transparent border, background and text colors leave only the root item's image visible
        ' against the row.
        menu.BorderColor = Global.System.Drawing.Color.Transparent
        menu.BackColor = Global.System.Drawing.Color.Transparent
        menu.ForeColor = Global.System.Drawing.Color.Transparent
        ' ClickToOpen makes the list open on click rather than hover, and 1-millisecond expand and
        ' collapse animations make it appear and disappear at once.
        menu.ClickToOpen = True
        menu.ExpandAnimation.Duration = 1
        menu.CollapseAnimation.Duration = 1
        CType(menu, IAttributeAccessor).SetAttribute("style", "padding-left: 15px; z-index: 10;")
        __BuildControl__control211(menu.Items)
        ' The handler is attached to each row's menu separately, so a server-side click arrives at
        ' RadMenu1_ItemClick with that row's menu as sender.
        AddHandler menu.ItemClick, AddressOf RadMenu1_ItemClick
        Me.__PageInspector_SetTraceData(New Object() {menu, Nothing, 56451, 4798, False})
        Return menu
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control231() As LiteralControl
        ' Two line breaks and indentation after the menu close the Actions cell.
        Dim literal As New LiteralControl(vbCrLf & vbCrLf & "                                        ")
        literal.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 61249, 44, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control208(ByVal __ctrl As Control)
        Dim firstLiteral As LiteralControl = __BuildControl__control209()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(firstLiteral)
        parser.AddParsedSubObject(__BuildControl__control210())
        parser.AddParsedSubObject(__BuildControl__control231())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control207() As GridTemplateColumn
        Dim column As New GridTemplateColumn()
        ' CompiledBindableTemplateBuilder calls __BuildControl__control208 each time the grid
        ' instantiates the template; Nothing for the second argument means no method extracts
        ' values back out of the template.
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control208), Nothing)
        ' UniqueName is the key for finding this column in grid code, independent of the visible
        ' header text.
        column.UniqueName = "ActionsColumn"
        column.HeaderText = "Actions"
        ' Filtering is off because the cells hold a menu, not a value to filter on.
        column.AllowFiltering = False
        column.HeaderStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Center
        column.ItemStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left
        ' Header and item cells are both fixed at 60 pixels so the Actions header lines up with
        ' the menu icons below it.
        column.HeaderStyle.Width = New Global.System.Web.UI.WebControls.Unit(60.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        column.ItemStyle.Width = New Global.System.Web.UI.WebControls.Unit(60.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Return column
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control234() As DataBoundLiteralControl
        ' The (1, 1) arguments reserve one static and one data-bound string, rendered alternately,
        ' static 0 then bound 0; for a row with PasswordID 42 the output is a line break,
        ' indentation and then 42.
        Dim literal As New DataBoundLiteralControl(1, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                            ")
        ' The bound string is filled only when DataBinding fires, so until the container is bound
        ' the literal renders just its whitespace.
        AddHandler literal.DataBinding, AddressOf __DataBinding__control234
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 61831, 69, False})
        Return literal
    End Function

    ''' <summary>
    ''' Me.Eval reads PasswordID from the data item being bound at this moment, and Convert.ToString
    ''' turns it into text with the current culture; a null or DBNull value becomes an empty string.
    ''' </summary>
    Public Sub __DataBinding__control234(ByVal sender As Object, ByVal e As EventArgs)
        Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim container As GridItem = CType(literal.BindingContainer, GridItem)
        literal.SetDataBoundString(0, Convert.ToString(Me.Eval("PasswordID"), Global.System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control233(ByVal __ctrl As Control)
        ' Places the PasswordID literal as the sole child of whichever container this template
        ' builder is given.
        Dim literal As DataBoundLiteralControl = __BuildControl__control234()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(literal)
    End Sub
End Class
End Namespace
