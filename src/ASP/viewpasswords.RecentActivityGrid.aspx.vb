Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Namespace ASP
    Partial Public Class passwords_shared_viewpasswords_aspx
        ''' <summary>
        ''' Builds the recent-activity grid (RadGrid2) on the password view page, plus the refresh
        ''' link and a combo-box prompt item that follow it. Each grid column's template is a
        ''' builder method that runs once per row and adds child controls in a fixed order. Every
        ''' DataBinding handler reads the current row's fields to set text, command arguments and
        ''' visibility. The Description column's handlers turn three action links, and the
        ''' separators between them, on or off from PasswordID and Activity. The grid builder
        ''' applies table-view, column, grouping and client settings in turn before returning the
        ''' grid.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControl__control651(ByVal __ctrl As Control)
            ' Adds the IP address literal as the only child of the cell's template container, so
            ' each row shows just that one bound value.
            Dim literal As DataBoundLiteralControl = Me.__BuildControl__control652()
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(literal)
        End Sub

        ''' <summary>
        ''' Receives the IP column's ItemStyle and sets nothing on it, so the cells keep the grid's
        ''' default item style.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControl__control653(ByVal __ctrl As TableItemStyle)
        End Sub

        ''' <summary>
        ''' Creates the IP address column; DataField, UniqueName and SortExpression all name
        ''' "IPAddress", so sorting and lookups by unique name refer to the same field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control650() As Telerik.Web.UI.GridTemplateColumn
            Dim column As New Telerik.Web.UI.GridTemplateColumn()
            ' Wraps the per-row builder in a bindable template, so the grid calls it once for each
            ' row it renders.
            column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control651), Nothing)
            column.DataField = "IPAddress"
            column.UniqueName = "IPAddress"
            column.SortExpression = "IPAddress"
            column.HeaderText = "IP Address"
            column.DataType = GetType(String)
            column.AutoPostBackOnFilter = True
            column.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
            ' Fixes the header at 80 pixels wide; the cells follow the header's width.
            column.HeaderStyle.Width = New Unit(80.0, UnitType.Pixel)
            Me.__BuildControl__control653(column.ItemStyle)
            Return column
        End Function

        ''' <summary>
        ''' A DataBoundLiteralControl(2, 1) holds two static strings and one bound slot and renders
        ''' them as static 0, bound 0, static 1: the opening div, the encoded description, then the
        ''' closing div.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control656() As DataBoundLiteralControl
            Dim literal As New DataBoundLiteralControl(2, 1)
            literal.TemplateControl = Me
            ' break-all lets a long description with no spaces wrap inside the column instead of
            ' stretching it.
            literal.SetStaticString(0, vbCrLf & "                                                <div style=""word-break:break-all;"">" & vbCrLf & "                                                ")
            literal.SetStaticString(1, vbCrLf & "                                                </div>" & vbCrLf & "                                                ")
            ' The slot stays empty until this handler runs when the row is data-bound.
            AddHandler literal.DataBinding, AddressOf Me.__DataBinding__control656
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 157036, 183, False})
            Return literal
        End Function

        ''' <summary>
        ''' Fills the single bound slot with the row's Description field after HTML-encoding it,
        ''' using the current culture for the string conversion.
        ''' </summary>
        Public Sub __DataBinding__control656(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' The literal writes its strings to the page as they are, so encoding is what stops
            ' markup in a description from rendering; for example "a<b" is written as "a&lt;b".
            target.SetDataBoundString(0, System.Convert.ToString(System.Web.HttpUtility.HtmlEncode(Eval("Description")), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control658() As LiteralControl
            ' Fixed caption of the View Password link, added as the button's child text.
            Dim literal As New LiteralControl("View Password")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 157655, 13, True})
            Return literal
        End Function

        ''' <summary>
        ''' Builds the View Password link; a click raises the "ViewPasswordFromAuditing" command,
        ''' which bubbles up through the grid item so the page can act on that row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control657() As LinkButton
            Dim button As New LinkButton()
            button.TemplateControl = Me
            ' Applies the page's stylesheet theme skin to the button before its own CssClass and
            ' properties are set.
            button.ApplyStyleSheetSkin(Me)
            button.ID = "ViewPasswordButtonFromAuditing"
            button.CssClass = "GridHyperlink"
            button.CommandName = "ViewPasswordFromAuditing"
            Dim text As LiteralControl = Me.__BuildControl__control658()
            Dim parser As IParserAccessor = CType(button, IParserAccessor)
            parser.AddParsedSubObject(text)
            AddHandler button.DataBinding, AddressOf Me.__DataBinding__control657
            Me.__PageInspector_SetTraceData(New Object() {button, Nothing, 157325, 360, False})
            Return button
        End Function

        ''' <summary>
        ''' Sets the View Password link's command argument and visibility from the current row's
        ''' fields.
        ''' </summary>
        Public Sub __DataBinding__control657(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As LinkButton = CType(sender, LinkButton)
            Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' Joins the two IDs with a "¿" separator so one argument carries both values;
            ' PasswordID 42 and PasswordListID 7 give "42¿7", and whoever handles the command must
            ' split on that same character.
            target.CommandArgument = System.Convert.ToString(String.Format("{0}¿{1}", Eval("PasswordID"), Eval("PasswordListID")), System.Globalization.CultureInfo.CurrentCulture)
            ' A DBNull PasswordID converts to "", so rows with no password hide the link; IIf
            ' yields the string "True" or "False", and CBool turns it back into a Boolean.
            target.Visible = CBool(IIf(DataBinder.Eval(Container.DataItem, "PasswordID").ToString() = "", "False", "True"))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control659() As LiteralControl
            ' Whitespace text between the View Password link and the first separator; it affects
            ' only the emitted HTML layout.
            Dim literal As New LiteralControl(vbCrLf & "                                                ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 157685, 50, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control661() As LiteralControl
            ' Non-breaking spaces keep the bar separator from wrapping away from the links it sits
            ' between.
            Dim literal As New LiteralControl("&nbsp;|&nbsp;")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 157877, 13, True})
            Return literal
        End Function

        ''' <summary>
        ''' Builds the span that holds the separator between View Password and View History.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control660() As HtmlGenericControl
            Dim spacer As New HtmlGenericControl("span")
            spacer.TemplateControl = Me
            spacer.ID = "LinkSpacer"
            Dim text As LiteralControl = Me.__BuildControl__control661()
            Dim parser As IParserAccessor = CType(spacer, IParserAccessor)
            parser.AddParsedSubObject(text)
            AddHandler spacer.DataBinding, AddressOf Me.__DataBinding__control660
            Me.__PageInspector_SetTraceData(New Object() {spacer, Nothing, 157735, 162, False})
            Return spacer
        End Function

        ''' <summary>
        ''' Shows the first separator under the same PasswordID test as the links on either side, so
        ''' a row without a password shows neither the links nor the bar between them.
        ''' </summary>
        Public Sub __DataBinding__control660(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlGenericControl = CType(sender, HtmlGenericControl)
            Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            target.Visible = CBool(IIf(DataBinder.Eval(Container.DataItem, "PasswordID").ToString() = "", "False", "True"))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control662() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                                ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 157897, 50, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control664() As LiteralControl
            Dim literal As New LiteralControl("View History")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 158275, 12, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control663() As LinkButton
            Dim button As New LinkButton()
            button.TemplateControl = Me
            button.ApplyStyleSheetSkin(Me)
            ' Same CSS class as the View Password link, so the two links look alike; only the ID,
            ' command name and caption differ.
            button.ID = "ViewHistoryButtonFromAuditing"
            button.CssClass = "GridHyperlink"
            button.CommandName = "ViewHistoryFromAuditing"
            Dim text As LiteralControl = Me.__BuildControl__control664()
            Dim parser As IParserAccessor = CType(button, IParserAccessor)
            parser.AddParsedSubObject(text)
            AddHandler button.DataBinding, AddressOf Me.__DataBinding__control663
            Me.__PageInspector_SetTraceData(New Object() {button, Nothing, 157947, 357, False})
            Return button
        End Function

        ''' <summary>
        ''' Gives View History the same "PasswordID¿PasswordListID" argument and the same PasswordID
        ''' visibility test as View Password, so the two links always show or hide together.
        ''' </summary>
        Public Sub __DataBinding__control663(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As LinkButton = CType(sender, LinkButton)
            Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            target.CommandArgument = System.Convert.ToString(String.Format("{0}¿{1}", Eval("PasswordID"), Eval("PasswordListID")), System.Globalization.CultureInfo.CurrentCulture)
            target.Visible = CBool(IIf(DataBinder.Eval(Container.DataItem, "PasswordID").ToString() = "", "False", "True"))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control665() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                                ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 158304, 50, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control667() As LiteralControl
            Dim literal As New LiteralControl("&nbsp;|&nbsp;")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 158516, 13, True})
            Return literal
        End Function

        ''' <summary>
        ''' Builds the second separator span, the one placed before the failed-reset link.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control666() As HtmlGenericControl
            Dim spacer As New HtmlGenericControl("span")
            spacer.TemplateControl = Me
            spacer.ID = "LinkSpacer2"
            Dim text As LiteralControl = Me.__BuildControl__control667()
            Dim parser As IParserAccessor = CType(spacer, IParserAccessor)
            parser.AddParsedSubObject(text)
            AddHandler spacer.DataBinding, AddressOf Me.__DataBinding__control666
            Me.__PageInspector_SetTraceData(New Object() {spacer, Nothing, 158354, 182, False})
            Return spacer
        End Function

        ''' <summary>
        ''' Shows the second separator only when Activity is exactly "Password Reset Failed",
        ''' matching the failed-reset link that follows it.
        ''' </summary>
        Public Sub __DataBinding__control666(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlGenericControl = CType(sender, HtmlGenericControl)
            Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' The string comparison here is ordinal and case-sensitive, so an Activity of
            ' "password reset failed" in lower case leaves the span hidden; a DBNull Activity
            ' becomes "" and is hidden too.
            target.Visible = CBool(IIf(DataBinder.Eval(Container.DataItem, "Activity").ToString() = "Password Reset Failed", "True", "False"))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control668() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                                ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 158536, 50, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control670() As LiteralControl
            Dim literal As New LiteralControl("View Failed Reset History")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 158931, 25, True})
            Return literal
        End Function

        ''' <summary>
        ''' Builds the failed-reset history link, which raises the "ViewFailedResetHistory" command
        ''' when clicked.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control669() As LinkButton
            Dim button As New LinkButton()
            button.TemplateControl = Me
            button.ApplyStyleSheetSkin(Me)
            button.ID = "ViewFailedResetHistoryButton"
            button.CssClass = "GridHyperlink"
            button.CommandName = "ViewFailedResetHistory"
            Dim text As LiteralControl = Me.__BuildControl__control670()
            Dim parser As IParserAccessor = CType(button, IParserAccessor)
            parser.AddParsedSubObject(text)
            AddHandler button.DataBinding, AddressOf Me.__DataBinding__control669
            Me.__PageInspector_SetTraceData(New Object() {button, Nothing, 158586, 387, False})
            Return button
        End Function

        ''' <summary>
        ''' Uses the same argument format as the other two links, but visibility depends on Activity
        ''' rather than PasswordID.
        ''' </summary>
        Public Sub __DataBinding__control669(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As LinkButton = CType(sender, LinkButton)
            Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            target.CommandArgument = System.Convert.ToString(String.Format("{0}¿{1}", Eval("PasswordID"), Eval("PasswordListID")), System.Globalization.CultureInfo.CurrentCulture)
            ' Example: a row with Activity "Password Reset Failed" shows this link even if other
            ' rows with the same PasswordID do not, because the test is made per row.
            target.Visible = CBool(IIf(DataBinder.Eval(Container.DataItem, "Activity").ToString() = "Password Reset Failed", "True", "False"))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control671() As LiteralControl
            ' Trailing whitespace text that closes the Description cell's content.
            Dim literal As New LiteralControl(vbCrLf & "                                            ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 158973, 46, True})
            Return literal
        End Function

        ''' <summary>
        ''' Fills each Description cell. The order in which children are added is the order in which
        ''' they render: description div, View Password, bar, View History, bar, View Failed Reset
        ''' History. A row with PasswordID 42 and Activity "Password Reset Failed" shows all three
        ''' links and both bars; a row with an empty PasswordID and any other activity shows only
        ''' the description.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControl__control655(ByVal __ctrl As Control)
            Dim descriptionLiteral As DataBoundLiteralControl = Me.__BuildControl__control656()
            Dim failedResetButton As LinkButton
            Dim closingLiteral As LiteralControl
            Dim viewPasswordButton As LinkButton
            Dim literal1 As LiteralControl
            Dim spacer1 As HtmlGenericControl
            Dim literal2 As LiteralControl
            Dim viewHistoryButton As LinkButton
            Dim literal3 As LiteralControl
            Dim spacer2 As HtmlGenericControl
            Dim literal4 As LiteralControl
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            ' The description goes in first, so the links always render after the text.
            parser.AddParsedSubObject(descriptionLiteral)
            viewPasswordButton = Me.__BuildControl__control657()
            parser.AddParsedSubObject(viewPasswordButton)
            literal1 = Me.__BuildControl__control659()
            parser.AddParsedSubObject(literal1)
            spacer1 = Me.__BuildControl__control660()
            parser.AddParsedSubObject(spacer1)
            literal2 = Me.__BuildControl__control662()
            parser.AddParsedSubObject(literal2)
            viewHistoryButton = Me.__BuildControl__control663()
            parser.AddParsedSubObject(viewHistoryButton)
            literal3 = Me.__BuildControl__control665()
            parser.AddParsedSubObject(literal3)
            spacer2 = Me.__BuildControl__control666()
            parser.AddParsedSubObject(spacer2)
            literal4 = Me.__BuildControl__control668()
            parser.AddParsedSubObject(literal4)
            failedResetButton = Me.__BuildControl__control669()
            parser.AddParsedSubObject(failedResetButton)
            closingLiteral = Me.__BuildControl__control671()
            parser.AddParsedSubObject(closingLiteral)
        End Sub

        ''' <summary>
        ''' Receives the Description column's ItemStyle and sets nothing on it, so those cells also
        ''' keep the default item style.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControl__control672(ByVal __ctrl As TableItemStyle)
        End Sub

        ''' <summary>
        ''' Creates the Description column; unlike the IP address column it sets no width and no
        ''' filter function.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control654() As Telerik.Web.UI.GridTemplateColumn
            Dim column As New Telerik.Web.UI.GridTemplateColumn()
            column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control655), Nothing)
            column.DataField = "Description"
            column.UniqueName = "Description"
            column.SortExpression = "Description"
            column.HeaderText = "Description"
            column.DataType = GetType(String)
            Me.__BuildControl__control672(column.ItemStyle)
            Return column
        End Function

        ''' <summary>
        ''' Columns are added in display order: one date-time column, four template columns, then IP
        ''' address and Description last, seven in all.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControl__control632(ByVal __ctrl As Telerik.Web.UI.GridColumnCollection)
            Dim dateColumn As Telerik.Web.UI.GridDateTimeColumn = Me.__BuildControl__control633()
            __ctrl.Add(dateColumn)
            Dim column2 As Telerik.Web.UI.GridTemplateColumn = Me.__BuildControl__control634()
            __ctrl.Add(column2)
            Dim column3 As Telerik.Web.UI.GridTemplateColumn = Me.__BuildControl__control638()
            __ctrl.Add(column3)
            Dim column4 As Telerik.Web.UI.GridTemplateColumn = Me.__BuildControl__control642()
            __ctrl.Add(column4)
            Dim column5 As Telerik.Web.UI.GridTemplateColumn = Me.__BuildControl__control646()
            __ctrl.Add(column5)
            Dim ipAddressColumn As Telerik.Web.UI.GridTemplateColumn = Me.__BuildControl__control650()
            __ctrl.Add(ipAddressColumn)
            Dim descriptionColumn As Telerik.Web.UI.GridTemplateColumn = Me.__BuildControl__control654()
            __ctrl.Add(descriptionColumn)
        End Sub

        ''' <summary>
        ''' Configures the grid's master table before its columns are added.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControl__control631(ByVal __ctrl As Telerik.Web.UI.GridTableView)
            ' Each row keeps AuditDate and Activity as its server-side data keys, while only
            ' AuditDate is exposed to client script.
            __ctrl.DataKeyNames = New String() {"AuditDate", "Activity"}
            __ctrl.ClientDataKeyNames = New String() {"AuditDate"}
            ' No filter row is shown, so the column filter settings are not offered in the grid.
            __ctrl.AllowFilteringByColumn = False
            ' The pager shows only previous and next buttons, with no page numbers.
            __ctrl.PagerStyle.Mode = Telerik.Web.UI.GridPagerMode.NextPrev
            Me.__BuildControl__control632(__ctrl.Columns)
        End Sub

        ''' <summary>
        ''' Makes grouping comparisons ignore case.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControl__control673(ByVal __ctrl As Telerik.Web.UI.GridGroupingSettings)
            __ctrl.CaseSensitive = False
        End Sub

        ''' <summary>
        ''' Rows cannot be selected by clicking.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControl__control675(ByVal __ctrl As Telerik.Web.UI.GridSelecting)
            __ctrl.AllowRowSelect = False
        End Sub

        ''' <summary>
        ''' Columns can be resized and auto-fitted, but rows cannot, and the grid's own width stays
        ''' put when a column changes.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControl__control676(ByVal __ctrl As Telerik.Web.UI.GridResizing)
            __ctrl.AllowResizeToFit = True
            __ctrl.AllowColumnResize = True
            __ctrl.AllowRowResize = False
            __ctrl.ResizeGridOnColumnResize = False
            __ctrl.ClipCellContentOnResize = False
            ' The column width is applied when the drag ends rather than updating while dragging.
            __ctrl.EnableRealTimeResize = False
        End Sub

        ''' <summary>
        ''' Columns can be dragged to a new order; since ReorderColumnsOnClient is False, the grid
        ''' carries out the reorder on the server rather than only in the browser.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub __BuildControl__control674(ByVal __ctrl As Telerik.Web.UI.GridClientSettings)
            __ctrl.AllowColumnsReorder = True
            __ctrl.ReorderColumnsOnClient = False
            __ctrl.ColumnsReorderMethod = Telerik.Web.UI.GridClientSettings.GridColumnsReorderMethod.Reorder
            __ctrl.EnableRowHoverStyle = True
            Me.__BuildControl__control675(__ctrl.Selecting)
            Me.__BuildControl__control676(__ctrl.Resizing)
        End Sub

        ''' <summary>
        ''' Creates RadGrid2, stores it in the page field and applies grid-level settings, then the
        ''' table view, grouping and client settings.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlRadGrid2() As Telerik.Web.UI.RadGrid
            Dim grid As New Telerik.Web.UI.RadGrid()
            ' The field is assigned before configuring, so page code that uses RadGrid2 refers to
            ' this same instance.
            Me.RadGrid2 = grid
            grid.ApplyStyleSheetSkin(Me)
            grid.ID = "RadGrid2"
            grid.AllowPaging = True
            grid.AllowSorting = True
            ' Uses the grid's "Metro" skin; ApplyStyleSheetSkin above handles only the page's
            ' theme.
            grid.Skin = "Metro"
            grid.AutoGenerateColumns = False
            ' Ten rows per page; with the NextPrev pager, 25 audit rows make three pages, the last
            ' holding five.
            grid.PageSize = 10
            ' Turns off LINQ expressions, so the grid uses its non-LINQ path when sorting,
            ' filtering and paging bound data.
            grid.EnableLinqExpressions = False
            grid.ShowStatusBar = True
            Me.__BuildControl__control631(grid.MasterTableView)
            Me.__BuildControl__control673(grid.GroupingSettings)
            Me.__BuildControl__control674(grid.ClientSettings)
            Me.__PageInspector_SetTraceData(New Object() {grid, Nothing, 153496, 6408, False})
            Return grid
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control677() As LiteralControl
            ' Starts the block below the grid that holds the refresh link and the layout action
            ' list, with 8 pixels of space above it.
            Dim literal As New LiteralControl(vbCrLf & "                        <div style=""margin-top: 8px;"">" & vbCrLf & "                           ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 159904, 85, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control678() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 160051, 34, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control679() As LiteralControl
            Dim literal As New LiteralControl("Refresh Grid")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 160217, 12, True})
            Return literal
        End Function

        ''' <summary>
        ''' Builds the Refresh Grid link and stores it in the page's RefreshAuditingButton field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControlRefreshAuditingButton() As LinkButton
            Dim button As New LinkButton()
            Me.RefreshAuditingButton = button
            button.ApplyStyleSheetSkin(Me)
            button.ID = "RefreshAuditingButton"
            button.CssClass = "stLink"
            ' Skips page validation, so invalid input elsewhere on the page cannot block a
            ' refresh.
            button.CausesValidation = False
            ' The script calls the client function RefreshGrid() before the link's postback;
            ' because it does not return false, the postback still runs afterwards.
            button.OnClientClick = "RefreshGrid();"
            Dim text As LiteralControl = Me.__BuildControl__control679()
            Dim parser As IParserAccessor = CType(button, IParserAccessor)
            parser.AddParsedSubObject(text)
            Me.__PageInspector_SetTraceData(New Object() {button, Nothing, 160085, 161, False})
            Return button
        End Function

        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control680() As LiteralControl
            ' Separator between the refresh link and the layout action list, followed by layout
            ' whitespace.
            Dim literal As New LiteralControl("&nbsp;|&nbsp;" & vbCrLf & "                                ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 160246, 47, True})
            Return literal
        End Function

        ''' <summary>
        ''' Builds the first combo-box item, an italic "Grid Layout Actions..." prompt; it sets text
        ''' only and no Value.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Private Function __BuildControl__control682() As Telerik.Web.UI.RadComboBoxItem
            Dim item As New Telerik.Web.UI.RadComboBoxItem()
            item.ApplyStyleSheetSkin(Me)
            item.Text = "Grid Layout Actions..."
            item.Font.Italic = True
            Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 160546, 76, False})
            Return item
        End Function
    End Class
End Namespace
