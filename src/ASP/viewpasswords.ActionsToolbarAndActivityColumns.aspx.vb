' Builds part of a page's control tree: the actions toolbar inside an AJAX panel with the admin
' actions drop-down, then the heading of the recent activity section and the columns of the
' activity grid. Each builder creates one control and, where the page has a field of the same
' name, stores it there. It then sets properties, appends children in render order through
' IParserAccessor.AddParsedSubObject, and passes the control in a five-element array to
' __PageInspector_SetTraceData before returning it. Parent builders call child builders, so
' construction runs from ActionsToolbarPanel down to ActionsToolbar, ListAdminActions and the
' combo box items. Grid template columns get item templates that create data-bound literals, and
' their DataBinding handlers write HTML-encoded field values for each row.
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls
Imports Telerik.Web.UI

Namespace ASP
Partial Public Class passwords_shared_viewpasswords_aspx





    ''' <summary>
    ''' Fills the admin actions combo box with 22 items, one from each builder from control600
    ''' through control621. The order of the Add calls is the order the items appear in the
    ''' drop-down.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control599(ctrl As RadComboBoxItemCollection)
        Dim item1 As RadComboBoxItem = __BuildControl__control600()
        ctrl.Add(item1)
        ' item10 to item22 are only declared here and assigned further down, so where they are
        ' declared has no effect on the order the items are added.
        Dim item10, item11, item12, item13, item14, item15, item16, item17, item18, item19 As RadComboBoxItem
        Dim item2 As RadComboBoxItem = __BuildControl__control601()
        ctrl.Add(item2)
        Dim item20, item21, item22 As RadComboBoxItem
        Dim item3 As RadComboBoxItem = __BuildControl__control602()
        ctrl.Add(item3)
        Dim item4 As RadComboBoxItem = __BuildControl__control603()
        ctrl.Add(item4)
        Dim item5 As RadComboBoxItem = __BuildControl__control604()
        ctrl.Add(item5)
        Dim item6 As RadComboBoxItem = __BuildControl__control605()
        ctrl.Add(item6)
        Dim item7 As RadComboBoxItem = __BuildControl__control606()
        ctrl.Add(item7)
        Dim item8 As RadComboBoxItem = __BuildControl__control607()
        ctrl.Add(item8)
        Dim item9 As RadComboBoxItem = __BuildControl__control608()
        ctrl.Add(item9)
        item10 = __BuildControl__control609()
        ctrl.Add(item10)
        item11 = __BuildControl__control610()
        ctrl.Add(item11)
        item12 = __BuildControl__control611()
        ctrl.Add(item12)
        item13 = __BuildControl__control612()
        ctrl.Add(item13)
        item14 = __BuildControl__control613()
        ctrl.Add(item14)
        item15 = __BuildControl__control614()
        ctrl.Add(item15)
        item16 = __BuildControl__control615()
        ctrl.Add(item16)
        item17 = __BuildControl__control616()
        ctrl.Add(item17)
        item18 = __BuildControl__control617()
        ctrl.Add(item18)
        item19 = __BuildControl__control618()
        ctrl.Add(item19)
        item20 = __BuildControl__control619()
        ctrl.Add(item20)
        item21 = __BuildControl__control620()
        ctrl.Add(item21)
        item22 = __BuildControl__control621()
        ctrl.Add(item22)
    End Sub

    ''' <summary>
    ''' Creates the admin actions combo box, configures it, fills its items and returns it to
    ''' __BuildControlListAdminActions, which places it between two whitespace literals.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlListAdminActionsComboBox() As RadComboBox
        Dim result As RadComboBox
        Dim comboBox As New RadComboBox()
        ' The field is assigned before any property is set, so page code that reads
        ' ListAdminActionsComboBox later gets this same instance.
        ListAdminActionsComboBox = comboBox
        ' The theme skin is applied before the explicit properties, so the ID, skin, width and
        ' handlers set below take precedence over skin values.
        comboBox.ApplyStyleSheetSkin(Me)
        comboBox.ID = "ListAdminActionsComboBox"
        comboBox.Skin = "Metro"
        Dim width As New Unit(290.0R, UnitType.Pixel)
        comboBox.Width = width
        ' With AutoPostBack on, choosing an item posts the page back, so server code can react to
        ' the chosen action.
        comboBox.AutoPostBack = True
        comboBox.EnableScreenBoundaryDetection = True
        ' Names a client-side JavaScript function that runs in the browser while the selection is
        ' changing, before the postback that AutoPostBack triggers.
        comboBox.OnClientSelectedIndexChanging = "ListAdminActionsComboBoxIndexChanging"
        ' The item collection is filled in place after the properties are set, by passing
        ' comboBox.Items to the item builder.
        __BuildControl__control599(comboBox.Items)
        ' The trace array holds the control, Nothing, two integers and a Boolean. In this document
        ' the Boolean is True for the plain LiteralControl builders and False for every other
        ' control.
        Dim traceData(4) As Object
        traceData(0) = comboBox
        traceData(1) = Nothing
        traceData(2) = 148317
        traceData(3) = 4093
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        result = comboBox
        Return result
    End Function

    ''' <summary>
    ''' Returns a literal that holds only a line break and indentation; it closes the content of the
    ''' ListAdminActions div after the combo box.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control622() As LiteralControl
        Dim result As LiteralControl
        Dim literal As New LiteralControl("                                " & vbCrLf & "                            ")
        Dim traceData(4) As Object
        traceData(0) = literal
        traceData(1) = Nothing
        traceData(2) = 152410
        traceData(3) = 62
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        result = literal
        Return result
    End Function

    ''' <summary>
    ''' Builds the ListAdminActions div that holds the admin combo box, with whitespace literals
    ''' before and after it; ActionsToolbar places this div last among its children.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlListAdminActions() As HtmlGenericControl
        Dim result As HtmlGenericControl
        Dim div As New HtmlGenericControl("div")
        ListAdminActions = div
        div.ID = "ListAdminActions"
        ' The style is written through IAttributeAccessor as a raw HTML attribute. display: inline
        ' keeps the div on the same line as the other toolbar items instead of starting a new
        ' block.
        DirectCast(div, IAttributeAccessor).SetAttribute("style", "display: inline;")
        Dim leadingLiteral As LiteralControl = __BuildControl__control598()
        Dim comboBox As RadComboBox
        Dim trailingLiteral As LiteralControl
        ' Casting to IParserAccessor lets children be appended the same way the page parser would;
        ' the order of the AddParsedSubObject calls is the order the children render.
        Dim parser As IParserAccessor = div
        parser.AddParsedSubObject(leadingLiteral)
        comboBox = __BuildControlListAdminActionsComboBox()
        parser.AddParsedSubObject(comboBox)
        trailingLiteral = __BuildControl__control622()
        parser.AddParsedSubObject(trailingLiteral)
        Dim traceData(4) As Object
        traceData(0) = div
        traceData(1) = Nothing
        traceData(2) = 148214
        traceData(3) = 4264
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        result = div
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control623() As LiteralControl
        Dim result As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                        ")
        Dim traceData(4) As Object
        traceData(0) = literal
        traceData(1) = Nothing
        traceData(2) = 152478
        traceData(3) = 26
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        result = literal
        Return result
    End Function

    ''' <summary>
    ''' Builds the ActionsToolbar div. Its children are the ModifyActions div, the Documents and
    ''' Permalink link buttons, the GridActions div and the ListAdminActions div, each separated by
    ''' a literal.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlActionsToolbar() As HtmlGenericControl
        Dim result As HtmlGenericControl
        Dim div As New HtmlGenericControl("div")
        ActionsToolbar = div
        div.ID = "ActionsToolbar"
        ' The minimum width keeps the toolbar at least 780 pixels wide, and the top margin puts 8
        ' pixels between it and the content above.
        DirectCast(div, IAttributeAccessor).SetAttribute("style", "margin-top: 8px; min-width: 780px;")
        Dim leadingLiteral As LiteralControl = __BuildControl__control577()
        ' The local variables are declared in a different order from the one in which they are
        ' added; only the sequence of AddParsedSubObject calls below decides the layout.
        Dim listAdminActionsDiv As HtmlGenericControl
        Dim trailingLiteral As LiteralControl
        Dim modifyActionsDiv As HtmlGenericControl
        Dim literal581 As LiteralControl
        Dim documentsButton As LinkButton
        Dim literal583 As LiteralControl
        Dim permalinkButton As LinkButton
        Dim literal585 As LiteralControl
        Dim gridActionsDiv As HtmlGenericControl
        Dim literal597 As LiteralControl
        Dim parser As IParserAccessor = div
        parser.AddParsedSubObject(leadingLiteral)
        ' ModifyActions comes right after the leading literal, so it renders first in the toolbar.
        modifyActionsDiv = __BuildControlModifyActions()
        parser.AddParsedSubObject(modifyActionsDiv)
        literal581 = __BuildControl__control581()
        parser.AddParsedSubObject(literal581)
        documentsButton = __BuildControlDocumentsButton()
        parser.AddParsedSubObject(documentsButton)
        literal583 = __BuildControl__control583()
        parser.AddParsedSubObject(literal583)
        permalinkButton = __BuildControlPermalinkButton()
        parser.AddParsedSubObject(permalinkButton)
        literal585 = __BuildControl__control585()
        parser.AddParsedSubObject(literal585)
        gridActionsDiv = __BuildControlGridActions()
        parser.AddParsedSubObject(gridActionsDiv)
        literal597 = __BuildControl__control597()
        parser.AddParsedSubObject(literal597)
        ' ListAdminActions is added after all other groups, so the admin combo box renders at the
        ' right-hand end of the toolbar row.
        listAdminActionsDiv = __BuildControlListAdminActions()
        parser.AddParsedSubObject(listAdminActionsDiv)
        trailingLiteral = __BuildControl__control623()
        parser.AddParsedSubObject(trailingLiteral)
        Dim traceData(4) As Object
        traceData(0) = div
        traceData(1) = Nothing
        traceData(2) = 145739
        traceData(3) = 6771
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        result = div
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control624() As LiteralControl
        Dim result As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                       ")
        Dim traceData(4) As Object
        traceData(0) = literal
        traceData(1) = Nothing
        traceData(2) = 152510
        traceData(3) = 25
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        result = literal
        Return result
    End Function

    ''' <summary>
    ''' Wraps the toolbar in a RadAjaxPanel so that postbacks from controls inside it, such as the
    ''' admin combo box, can refresh the toolbar through an AJAX request instead of a full page
    ''' load.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlActionsToolbarPanel() As RadAjaxPanel
        Dim result As RadAjaxPanel
        Dim panel As New RadAjaxPanel()
        ActionsToolbarPanel = panel
        panel.ApplyStyleSheetSkin(Me)
        panel.ID = "ActionsToolbarPanel"
        ' Inline render mode makes the panel render as a span instead of a div, so it adds no
        ' block break around the toolbar.
        panel.RenderMode = UpdatePanelRenderMode.Inline
        Dim leadingLiteral As LiteralControl = __BuildControl__control576()
        Dim toolbarDiv As HtmlGenericControl
        Dim trailingLiteral As LiteralControl
        Dim parser As IParserAccessor = panel
        parser.AddParsedSubObject(leadingLiteral)
        ' The toolbar is built through the whole chain of child builders before it is added, so
        ' the panel receives a complete subtree.
        toolbarDiv = __BuildControlActionsToolbar()
        parser.AddParsedSubObject(toolbarDiv)
        trailingLiteral = __BuildControl__control624()
        parser.AddParsedSubObject(trailingLiteral)
        Dim traceData(4) As Object
        traceData(0) = panel
        traceData(1) = Nothing
        traceData(2) = 145631
        traceData(3) = 6927
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        result = panel
        Return result
    End Function

    ''' <summary>
    ''' Returns a literal with two HTML comments that mark where one grid ends and the recent
    ''' activity grid begins. They are sent to the browser as part of the markup.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control625() As LiteralControl
        Dim result As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                        <!-- End of Passwords Grid -->" & vbCrLf & vbCrLf & "                        <!-- Beginning of Recent Activity Grid -->" & vbCrLf & "                        ")
        Dim traceData(4) As Object
        traceData(0) = literal
        traceData(1) = Nothing
        traceData(2) = 152558
        traceData(3) = 152
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        result = literal
        Return result
    End Function

    ''' <summary>
    ''' Opens the title div for the recent activity heading with 25 pixels of top padding. The
    ''' closing tag comes from control630, so these two literals must stay paired or the markup is
    ''' left unbalanced.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control626() As LiteralControl
        Dim result As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                        <div class=""title"" style=""padding-top: 25px;"">")
        Dim traceData(4) As Object
        traceData(0) = literal
        traceData(1) = Nothing
        traceData(2) = 152772
        traceData(3) = 72
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        result = literal
        Return result
    End Function

    ''' <summary>
    ''' Builds the small icon in front of the Recent Activity heading. Baseline alignment lines the
    ''' image up with the baseline of the heading text.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRecentyActivityImage() As System.Web.UI.WebControls.Image
        Dim result As System.Web.UI.WebControls.Image
        Dim image As New System.Web.UI.WebControls.Image()
        RecentyActivityImage = image
        image.ApplyStyleSheetSkin(Me)
        image.ID = "RecentyActivityImage"
        ' The leading "~/" is resolved against the application root when the image renders, so the
        ' path holds wherever the page sits in the site.
        image.ImageUrl = "~/images/black-auditing-16.png"
        image.ImageAlign = ImageAlign.Baseline
        Dim traceData(4) As Object
        traceData(0) = image
        traceData(1) = Nothing
        traceData(2) = 152844
        traceData(3) = 117
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        result = image
        Return result
    End Function

    ''' <summary>
    ''' The non-breaking space entities add two spaces between the icon and the heading text, and
    ''' one after it, and they cannot collapse the way normal whitespace does.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control627() As LiteralControl
        Dim result As LiteralControl
        Dim literal As New LiteralControl("&nbsp;&nbsp;Recent Activity&nbsp;")
        Dim traceData(4) As Object
        traceData(0) = literal
        traceData(1) = Nothing
        traceData(2) = 152961
        traceData(3) = 33
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        result = literal
        Return result
    End Function

    ''' <summary>
    ''' Builds an information icon button whose tooltip describes the range of auditing data shown.
    ''' This builder only sets the text and does not apply the 30-day or 500-record limits.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlImageButton1() As ImageButton
        Dim result As ImageButton
        Dim button As New ImageButton()
        ImageButton1 = button
        button.ApplyStyleSheetSkin(Me)
        button.ID = "ImageButton1"
        ' The image is given as a raw src attribute rather than through ImageUrl, so the path goes
        ' to the browser exactly as written, starting from the site root.
        DirectCast(button, IAttributeAccessor).SetAttribute("src", "/images/black-information-16.png")
        button.ToolTip = "Show the past 30 days worth of Auditing data, and a maximum of 500 records."
        ' A fixed 16 by 16 pixel size with no border, and the -2 pixel bottom margin, bring the
        ' icon level with the heading text.
        DirectCast(button, IAttributeAccessor).SetAttribute("style", "width: 16px; height: 16px; border-style: none; margin-bottom: -2px;")
        Dim traceData(4) As Object
        traceData(0) = button
        traceData(1) = Nothing
        traceData(2) = 152994
        traceData(3) = 253
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        result = button
        Return result
    End Function

    ''' <summary>
    ''' Returns a single non-breaking space that separates the information button from the Clear
    ''' Filter link.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control628() As LiteralControl
        Dim result As LiteralControl
        Dim literal As New LiteralControl("&nbsp;")
        Dim traceData(4) As Object
        traceData(0) = literal
        traceData(1) = Nothing
        traceData(2) = 153247
        traceData(3) = 6
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        result = literal
        Return result
    End Function

    ''' <summary>
    ''' Returns the text that the Clear Filter link displays; __BuildControlClearFilterButton adds
    ''' it as the link's only child.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control629() As LiteralControl
        Dim result As LiteralControl
        Dim literal As New LiteralControl("Clear Filter")
        Dim traceData(4) As Object
        traceData(0) = literal
        traceData(1) = Nothing
        traceData(2) = 153431
        traceData(3) = 12
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        result = literal
        Return result
    End Function

    ''' <summary>
    ''' Builds the Clear Filter link, which is hidden when the page first renders because of
    ''' display: none in its style. Other client script must reveal it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlClearFilterButton() As LinkButton
        Dim result As LinkButton
        Dim button As New LinkButton()
        ClearFilterButton = button
        button.ApplyStyleSheetSkin(Me)
        button.ID = "ClearFilterButton"
        button.CssClass = "stLink"
        ' Turning off validation lets the link post back even when validators elsewhere on the
        ' page would fail.
        button.CausesValidation = False
        ' HideClearFilterButton() runs in the browser when the link is clicked. Because the script
        ' does not return false, the postback still goes ahead afterwards.
        button.OnClientClick = "HideClearFilterButton();"
        DirectCast(button, IAttributeAccessor).SetAttribute("style", "font-size: 14px; display: none;")
        Dim textLiteral As LiteralControl = __BuildControl__control629()
        ' The text literal is added as a child control, so the link renders it between its anchor
        ' tags.
        Dim parser As IParserAccessor = button
        parser.AddParsedSubObject(textLiteral)
        Dim traceData(4) As Object
        traceData(0) = button
        traceData(1) = Nothing
        traceData(2) = 153253
        traceData(3) = 207
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        result = button
        Return result
    End Function

    ''' <summary>
    ''' Closes the title div opened by control630's partner literal control626 and adds indentation
    ''' before the grid that follows.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control630() As LiteralControl
        Dim result As LiteralControl
        Dim literal As New LiteralControl("</div>" & vbCrLf & "                            ")
        Dim traceData(4) As Object
        traceData(0) = literal
        traceData(1) = Nothing
        traceData(2) = 153460
        traceData(3) = 36
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        result = literal
        Return result
    End Function

    ''' <summary>
    ''' Builds the Date column, bound to the AuditDate field as a DateTime. It uses the same name
    ''' for its data field, sort expression and unique name, so sorting and lookups by name all
    ''' refer to AuditDate.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control633() As GridDateTimeColumn
        Dim result As GridDateTimeColumn
        Dim column As New GridDateTimeColumn()
        column.DataField = "AuditDate"
        column.HeaderText = "Date"
        column.SortExpression = "AuditDate"
        column.UniqueName = "AuditDate"
        column.DataType = GetType(DateTime)
        ' ItemStyle is returned by reference, so setting Width on this local variable changes the
        ' column's own style.
        Dim itemStyle As TableItemStyle = column.ItemStyle
        Dim width As New Unit(150.0R, UnitType.Pixel)
        itemStyle.Width = width
        Dim headerStyle As TableItemStyle = column.HeaderStyle
        ' Unit is a structure, so creating a new 150-pixel value for the header gives the same
        ' width as the item cells, and the header and cells stay aligned.
        width = New Unit(150.0R, UnitType.Pixel)
        headerStyle.Width = width
        result = column
        Return result
    End Function

    ''' <summary>
    ''' Creates the literal that shows one row's Activity value. The constructor arguments reserve
    ''' one static slot and one data-bound slot, and the DataBinding handler fills data-bound slot
    ''' 0.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control636() As DataBoundLiteralControl
        Dim result As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(1, 1)
        ' TemplateControl is set to the page so that Eval in the handler runs against this page.
        literal.TemplateControl = Me
        AddHandler literal.DataBinding, AddressOf __DataBinding__control636
        Dim traceData(4) As Object
        traceData(0) = literal
        traceData(1) = Nothing
        traceData(2) = 154572
        traceData(3) = 56
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        result = literal
        Return result
    End Function

    ''' <summary>
    ''' Runs when a grid row data-binds. Me.Eval reads "Activity" from the row's current data item,
    ''' and HtmlEncode makes any markup in the value show as text; for example "a&lt;b" is written
    ''' out as "a&amp;lt;b".
    ''' </summary>
    Public Sub __DataBinding__control636(sender As Object, e As EventArgs)
        Dim container As GridItem
        Dim target As DataBoundLiteralControl = DirectCast(sender, DataBoundLiteralControl)
        container = DirectCast(target.BindingContainer, GridItem)
        ' Convert.ToString on a string that is already encoded returns it unchanged, so the
        ' encoded text is what the literal renders.
        target.SetDataBoundString(0, Convert.ToString(HttpUtility.HtmlEncode(Me.Eval("Activity").ToString()), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' The item template's build method. The grid calls it once for each row container, and it
    ''' gives that row a fresh data-bound literal.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control635(ctrl As Control)
        Dim literal As DataBoundLiteralControl = __BuildControl__control636()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literal)
    End Sub

    ''' <summary>
    ''' Receives the Activity column's ItemStyle and changes nothing, so the column keeps its
    ''' default item styling.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control637(ctrl As TableItemStyle)
    End Sub

    ''' <summary>
    ''' Builds the Activity column as a template column. DataField and SortExpression still let the
    ''' grid sort and filter on the Activity field even though the cell content comes from the
    ''' template.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control634() As GridTemplateColumn
        Dim result As GridTemplateColumn
        Dim column As New GridTemplateColumn()
        ' The template is built by __BuildControl__control635. No extract method is given, so the
        ' template only displays values and does not return any to the grid.
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control635), Nothing)
        column.DataField = "Activity"
        column.UniqueName = "Activity"
        column.SortExpression = "Activity"
        column.HeaderText = "Activity"
        column.DataType = GetType(String)
        ' AutoPostBackOnFilter posts the page back as soon as a filter value is entered. Contains
        ' then keeps the rows whose Activity includes that text anywhere, not only at the start.
        column.AutoPostBackOnFilter = True
        column.CurrentFilterFunction = GridKnownFunction.Contains
        __BuildControl__control637(column.ItemStyle)
        result = column
        Return result
    End Function

    ''' <summary>
    ''' Creates the literal that shows one row's UserID, with the same slot layout and page binding
    ''' as the Activity literal.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control640() As DataBoundLiteralControl
        Dim result As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(1, 1)
        literal.TemplateControl = Me
        AddHandler literal.DataBinding, AddressOf __DataBinding__control640
        Dim traceData(4) As Object
        traceData(0) = literal
        traceData(1) = Nothing
        traceData(2) = 155076
        traceData(3) = 54
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        result = literal
        Return result
    End Function

    ''' <summary>
    ''' Reads "UserID" from the current row's data item and writes it HTML-encoded into data-bound
    ''' slot 0.
    ''' </summary>
    Public Sub __DataBinding__control640(sender As Object, e As EventArgs)
        Dim container As GridItem
        Dim target As DataBoundLiteralControl = DirectCast(sender, DataBoundLiteralControl)
        container = DirectCast(target.BindingContainer, GridItem)
        target.SetDataBoundString(0, Convert.ToString(HttpUtility.HtmlEncode(Me.Eval("UserID").ToString()), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Template build method for the UserID column; it adds one UserID literal to each row
    ''' container.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control639(ctrl As Control)
        Dim literal As DataBoundLiteralControl = __BuildControl__control640()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literal)
    End Sub

    ''' <summary>
    ''' Leaves the UserID column's item style unchanged.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control641(ctrl As TableItemStyle)
    End Sub

    ''' <summary>
    ''' Builds the UserID column with the same settings as the Activity column: a template cell,
    ''' sorting on UserID and a Contains filter that posts back when a value is entered.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control638() As GridTemplateColumn
        Dim result As GridTemplateColumn
        Dim column As New GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control639), Nothing)
        column.DataField = "UserID"
        column.UniqueName = "UserID"
        column.SortExpression = "UserID"
        column.HeaderText = "UserID"
        column.DataType = GetType(String)
        column.AutoPostBackOnFilter = True
        column.CurrentFilterFunction = GridKnownFunction.Contains
        __BuildControl__control641(column.ItemStyle)
        result = column
        Return result
    End Function

    ''' <summary>
    ''' Creates the literal that shows one row's FirstName, filled by __DataBinding__control644.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control644() As DataBoundLiteralControl
        Dim result As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(1, 1)
        literal.TemplateControl = Me
        AddHandler literal.DataBinding, AddressOf __DataBinding__control644
        Dim traceData(4) As Object
        traceData(0) = literal
        traceData(1) = Nothing
        traceData(2) = 155571
        traceData(3) = 57
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        result = literal
        Return result
    End Function

    ''' <summary>
    ''' Reads "FirstName" from the current row's data item, HTML-encodes it and stores it in slot 0
    ''' so the cell renders it as plain text.
    ''' </summary>
    Public Sub __DataBinding__control644(sender As Object, e As EventArgs)
        Dim container As GridItem
        Dim target As DataBoundLiteralControl = DirectCast(sender, DataBoundLiteralControl)
        container = DirectCast(target.BindingContainer, GridItem)
        target.SetDataBoundString(0, Convert.ToString(HttpUtility.HtmlEncode(Me.Eval("FirstName").ToString()), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Template build method for the First Name column; it adds one FirstName literal to each row
    ''' container.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control643(ctrl As Control)
        Dim literal As DataBoundLiteralControl = __BuildControl__control644()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literal)
    End Sub

    ''' <summary>
    ''' Leaves the First Name column's item style unchanged.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control645(ctrl As TableItemStyle)
    End Sub

    ''' <summary>
    ''' Builds the First Name column. Its header reads "First Name", while the data field, sort
    ''' expression and unique name all stay "FirstName".
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control642() As GridTemplateColumn
        Dim result As GridTemplateColumn
        Dim column As New GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control643), Nothing)
        column.DataField = "FirstName"
        column.UniqueName = "FirstName"
        column.SortExpression = "FirstName"
        column.HeaderText = "First Name"
        column.DataType = GetType(String)
        column.AutoPostBackOnFilter = True
        column.CurrentFilterFunction = GridKnownFunction.Contains
        __BuildControl__control645(column.ItemStyle)
        result = column
        Return result
    End Function

    ''' <summary>
    ''' Creates the literal that shows one row's Surname, filled by __DataBinding__control648.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control648() As DataBoundLiteralControl
        Dim result As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(1, 1)
        literal.TemplateControl = Me
        AddHandler literal.DataBinding, AddressOf __DataBinding__control648
        Dim traceData(4) As Object
        traceData(0) = literal
        traceData(1) = Nothing
        traceData(2) = 156060
        traceData(3) = 55
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        result = literal
        Return result
    End Function

    ''' <summary>
    ''' Reads "Surname" from the current row's data item and stores its HTML-encoded text in slot 0.
    ''' </summary>
    Public Sub __DataBinding__control648(sender As Object, e As EventArgs)
        Dim container As GridItem
        Dim target As DataBoundLiteralControl = DirectCast(sender, DataBoundLiteralControl)
        container = DirectCast(target.BindingContainer, GridItem)
        target.SetDataBoundString(0, Convert.ToString(HttpUtility.HtmlEncode(Me.Eval("Surname").ToString()), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Template build method for the Surname column; it adds one Surname literal to each row
    ''' container.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control647(ctrl As Control)
        Dim literal As DataBoundLiteralControl = __BuildControl__control648()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literal)
    End Sub

    ''' <summary>
    ''' Leaves the Surname column's item style unchanged.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control649(ctrl As TableItemStyle)
    End Sub

    ''' <summary>
    ''' Builds the Surname column. Filtering uses Contains and posts back when a value is entered,
    ''' just like the other text columns.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control646() As GridTemplateColumn
        Dim result As GridTemplateColumn
        Dim column As New GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control647), Nothing)
        column.DataField = "Surname"
        column.UniqueName = "Surname"
        column.SortExpression = "Surname"
        column.HeaderText = "Surname"
        column.DataType = GetType(String)
        column.AutoPostBackOnFilter = True
        column.CurrentFilterFunction = GridKnownFunction.Contains
        __BuildControl__control649(column.ItemStyle)
        result = column
        Return result
    End Function

    ''' <summary>
    ''' Creates the literal that shows one row's IP address, filled by __DataBinding__control652.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control652() As DataBoundLiteralControl
        Dim result As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(1, 1)
        literal.TemplateControl = Me
        AddHandler literal.DataBinding, AddressOf __DataBinding__control652
        Dim traceData(4) As Object
        traceData(0) = literal
        traceData(1) = Nothing
        traceData(2) = 156584
        traceData(3) = 57
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        result = literal
        Return result
    End Function

    ''' <summary>
    ''' Reads "IPAddress" from the current row's data item and stores its HTML-encoded text in slot
    ''' 0, the same pattern as the other activity columns.
    ''' </summary>
    Public Sub __DataBinding__control652(sender As Object, e As EventArgs)
        Dim container As GridItem
        Dim target As DataBoundLiteralControl = DirectCast(sender, DataBoundLiteralControl)
        container = DirectCast(target.BindingContainer, GridItem)
        target.SetDataBoundString(0, Convert.ToString(HttpUtility.HtmlEncode(Me.Eval("IPAddress").ToString()), System.Globalization.CultureInfo.CurrentCulture))
    End Sub
End Class
End Namespace
