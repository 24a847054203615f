Option Strict On
Option Explicit On


Namespace ASP
Partial Public Class passwords_shared_viewpasswords_aspx
    ''' <summary>
    ''' Builds the grid's "Reset Status" column definition. Its cells are filled by the template
    ''' builder wired in below, and it is registered under the unique name "ResetStatus" with
    ''' filtering off and an 85-pixel header.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control518() As Global.Telerik.Web.UI.GridTemplateColumn
        Dim __ctrl As Global.Telerik.Web.UI.GridTemplateColumn
        __ctrl = New Global.Telerik.Web.UI.GridTemplateColumn()
        ' CompiledBindableTemplateBuilder calls the given builder once per grid item, passing that
        ' item as the container. The second argument is Nothing, so there is no extract-values
        ' delegate and two-way binding cannot read values back out of the cell controls.
        __ctrl.ItemTemplate = New Global.System.Web.UI.CompiledBindableTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control519), Nothing)
        ' UniqueName is the key Telerik uses to find the column, for example through GetColumn or
        ' in column events. Renaming it breaks any lookup that uses this string.
        __ctrl.UniqueName = "ResetStatus"
        __ctrl.Visible = True
        __ctrl.SortExpression = "ResetStatus"
        __ctrl.HeaderText = "Reset Status"
        ' DataType String tells the grid how to treat the column's values in sort and filter
        ' expressions. With AllowFiltering set to False, only sorting by the SortExpression
        ' applies.
        __ctrl.DataType = GetType(String)
        __ctrl.AllowFiltering = False
        __ctrl.HeaderStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.ItemStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.HeaderStyle.Width = New Global.System.Web.UI.WebControls.Unit(85.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Return __ctrl
    End Function

    ''' <summary>
    ''' Whitespace literal, a line break plus indentation, placed before the heartbeat image button.
    ''' It keeps the rendered markup laid out as in the page source and does not change behaviour.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control538() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                             ")
        __ctrl.TemplateControl = Me
        ' Hands the new control, along with fixed numeric data, to the page-inspector hook before
        ' the control is returned.
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 140682, 47, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the per-row heartbeat button. Its image URL and command argument come from the row's
    ''' data during binding, and a client script runs on click before the postback.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control539() As Global.System.Web.UI.WebControls.ImageButton
        Dim __ctrl As Global.System.Web.UI.WebControls.ImageButton
        __ctrl = New Global.System.Web.UI.WebControls.ImageButton()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ValidationStatusImage"
        __ctrl.BorderWidth = New Global.System.Web.UI.WebControls.Unit(0.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ' A click bubbles an ItemCommand named "FilterAuditing" up to the grid, where a handler
        ' can tell it apart from the "Dependencies" link by this name.
        __ctrl.CommandName = "FilterAuditing"
        ' The script call has no leading return, so its result cannot cancel the postback that
        ' ASP.NET appends after it. Both the client-side work and the server command run.
        __ctrl.OnClientClick = "ShowAuditingFiltering();"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("Style", "vertical-align: text-top;")
        ' Data-dependent properties are set in the DataBinding handler rather than here. This
        ' builder runs when the template is instantiated, before the row's data item is bound.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control539
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 140729, 316, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Runs during each row's DataBind. Eval reads fields from the current data item on the page's
    ''' binding stack, so calling this outside a data-binding pass throws.
    ''' </summary>
    Public Sub __DataBinding__control539(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Dim target As Global.System.Web.UI.WebControls.ImageButton = CType(sender, Global.System.Web.UI.WebControls.ImageButton)
        ' BindingContainer is the GridItem the template was instantiated into. The cast throws
        ' InvalidCastException if the control sits in any other kind of container.
        Container = CType(target.BindingContainer, Global.Telerik.Web.UI.GridItem)
        ' String.Format with "{0}" turns PasswordID into text, so 42 becomes "42" and a null
        ' becomes an empty string. The server command handler receives this string as the command
        ' argument that identifies the row's record.
        target.CommandArgument = Global.System.Convert.ToString(String.Format("{0}", Eval("PasswordID")), Global.System.Globalization.CultureInfo.CurrentCulture)
        ' ToString is called directly on the Eval result. A DBNull field yields an empty URL,
        ' while a Nothing result raises NullReferenceException during binding.
        target.ImageUrl = Global.System.Convert.ToString(Eval("HeartbeatImage").ToString(), Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control540() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                             ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 141045, 47, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Creates the bound literal that supplies the heartbeat tooltip's text content.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control542() As Global.System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As Global.System.Web.UI.DataBoundLiteralControl
        ' The constructor arguments reserve one static-string slot and one data-bound slot.
        ' SetDataBoundString with index 0 fills that single bound slot at binding time.
        __ctrl = New Global.System.Web.UI.DataBoundLiteralControl(1, 1)
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control542
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 141290, 40, False})
        Return __ctrl
    End Function

    Public Sub __DataBinding__control542(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Dim target As Global.System.Web.UI.DataBoundLiteralControl = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, Global.Telerik.Web.UI.GridItem)
        ' The tooltip body is the row's HeartbeatTooltip field as text. As with the image URL, a
        ' Nothing value would throw on ToString.
        target.SetDataBoundString(0, Global.System.Convert.ToString(Eval("HeartbeatTooltip").ToString(), Global.System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds the heartbeat tooltip, which pops up anchored below the image button and takes its
    ''' content from the bound literal added as its child.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control541() As Global.Telerik.Web.UI.RadToolTip
        Dim __ctrl As Global.Telerik.Web.UI.RadToolTip
        __ctrl = New Global.Telerik.Web.UI.RadToolTip()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "HeartbeatRadToolTip"
        ' TargetControlID is resolved within the tooltip's naming container. Each grid item is its
        ' own naming container, so every row's tooltip attaches to that row's
        ' "ValidationStatusImage" button rather than to the first one on the page.
        __ctrl.TargetControlID = "ValidationStatusImage"
        __ctrl.CssClass = "NotesRadToolTip"
        __ctrl.RelativeTo = Global.Telerik.Web.UI.ToolTipRelativeDisplay.Element
        __ctrl.Position = Global.Telerik.Web.UI.ToolTipPosition.BottomCenter
        __ctrl.Skin = "Silk"
        ' Sticky keeps the tooltip open while the pointer moves from the image onto it, so its
        ' content can be reached.
        __ctrl.Sticky = True
        Dim __ctrl1 As Global.System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control542()
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
        ' Adding the literal as a parsed sub-object makes it the tooltip's content, which is
        ' rendered in place of a Text value.
        __parser.AddParsedSubObject(__ctrl1)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 141092, 259, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control543() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                        ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 141351, 42, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Item template builder for the "Heartbeat Status" column, called once per row with the cell
    ''' container. Children are appended in render order: whitespace, image button, whitespace,
    ''' tooltip, whitespace.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control537(ByVal __ctrl As Global.System.Web.UI.Control)
        Dim __ctrl1 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control538()
        Dim __ctrl2 As Global.System.Web.UI.WebControls.ImageButton
        Dim __ctrl3 As Global.System.Web.UI.LiteralControl
        Dim __ctrl4 As Global.Telerik.Web.UI.RadToolTip
        Dim __ctrl5 As Global.System.Web.UI.LiteralControl
        ' AddParsedSubObject appends each child to the container's controls in call order.
        ' Reordering these calls changes the rendered order within the cell.
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        __ctrl2 = Me.__BuildControl__control539()
        __parser.AddParsedSubObject(__ctrl2)
        __ctrl3 = Me.__BuildControl__control540()
        __parser.AddParsedSubObject(__ctrl3)
        __ctrl4 = Me.__BuildControl__control541()
        __parser.AddParsedSubObject(__ctrl4)
        __ctrl5 = Me.__BuildControl__control543()
        __parser.AddParsedSubObject(__ctrl5)
    End Sub

    ''' <summary>
    ''' Builds the "Heartbeat Status" column: not filterable, 115-pixel header, header and cells
    ''' centered. Its cells are filled by the template builder defined above.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control536() As Global.Telerik.Web.UI.GridTemplateColumn
        Dim __ctrl As Global.Telerik.Web.UI.GridTemplateColumn
        __ctrl = New Global.Telerik.Web.UI.GridTemplateColumn()
        __ctrl.ItemTemplate = New Global.System.Web.UI.CompiledBindableTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control537), Nothing)
        __ctrl.UniqueName = "HeartbeatStatus"
        __ctrl.Visible = True
        __ctrl.SortExpression = "HeartbeatStatus"
        __ctrl.HeaderText = "Heartbeat Status"
        __ctrl.DataType = GetType(String)
        __ctrl.AllowFiltering = False
        __ctrl.HeaderStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.ItemStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.HeaderStyle.Width = New Global.System.Web.UI.WebControls.Unit(115.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Return __ctrl
    End Function

    ''' <summary>
    ''' Leading whitespace for the Dependencies cell, placed before the link button.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control546() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 141873, 46, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Bound literal that becomes the link text of the Dependencies button.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control548() As Global.System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As Global.System.Web.UI.DataBoundLiteralControl
        __ctrl = New Global.System.Web.UI.DataBoundLiteralControl(1, 1)
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control548
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 142092, 50, False})
        Return __ctrl
    End Function

    Public Sub __DataBinding__control548(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Dim target As Global.System.Web.UI.DataBoundLiteralControl = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, Global.Telerik.Web.UI.GridItem)
        ' The Dependencies value is HTML-encoded before it goes into the link. Text such as "a<b"
        ' is written as "a&lt;b", so it shows literally instead of being read as markup.
        target.SetDataBoundString(0, Global.System.Convert.ToString(Global.System.Web.HttpUtility.HtmlEncode(Eval("Dependencies")), Global.System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds the per-row Dependencies link. Its visible text is the encoded Dependencies field,
    ''' and clicking it raises a "Dependencies" command carrying the row's PasswordID.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control547() As Global.System.Web.UI.WebControls.LinkButton
        Dim __ctrl As Global.System.Web.UI.WebControls.LinkButton
        __ctrl = New Global.System.Web.UI.WebControls.LinkButton()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "DependenciesButton"
        __ctrl.CssClass = "GridHyperlink"
        __ctrl.CommandName = "Dependencies"
        Dim __ctrl1 As Global.System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control548()
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        ' Both this handler and the child literal's handler run when the row binds. The link sets
        ' its command argument and the literal sets its text.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control547
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 141919, 240, False})
        Return __ctrl
    End Function

    Public Sub __DataBinding__control547(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Dim target As Global.System.Web.UI.WebControls.LinkButton = CType(sender, Global.System.Web.UI.WebControls.LinkButton)
        Container = CType(target.BindingContainer, Global.Telerik.Web.UI.GridItem)
        ' Formats PasswordID with "{0}" exactly as the heartbeat button does, so both commands
        ' identify a row with the same argument string.
        target.CommandArgument = Global.System.Convert.ToString(String.Format("{0}", Eval("PasswordID")), Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control549() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                        ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 142159, 42, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Item template builder for the Dependencies column; it places the link button between two
    ''' whitespace literals in the cell.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control545(ByVal __ctrl As Global.System.Web.UI.Control)
        Dim __ctrl1 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control546()
        Dim __ctrl2 As Global.System.Web.UI.WebControls.LinkButton
        Dim __ctrl3 As Global.System.Web.UI.LiteralControl
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        __ctrl2 = Me.__BuildControl__control547()
        __parser.AddParsedSubObject(__ctrl2)
        __ctrl3 = Me.__BuildControl__control549()
        __parser.AddParsedSubObject(__ctrl3)
    End Sub

    ''' <summary>
    ''' Receives the Dependencies column's ItemStyle and leaves it unchanged.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control550(ByVal __ctrl As Global.System.Web.UI.WebControls.TableItemStyle)
    End Sub

    ''' <summary>
    ''' Builds the Dependencies column: 50-pixel header, centered, not filterable. Reorderable is
    ''' False, so users cannot drag the column to another position.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control544() As Global.Telerik.Web.UI.GridTemplateColumn
        Dim __ctrl As Global.Telerik.Web.UI.GridTemplateColumn
        __ctrl = New Global.Telerik.Web.UI.GridTemplateColumn()
        __ctrl.ItemTemplate = New Global.System.Web.UI.CompiledBindableTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control545), Nothing)
        ' DataField ties the column to the Dependencies field at the column level, separately from
        ' the Eval calls inside its template.
        __ctrl.DataField = "Dependencies"
        __ctrl.UniqueName = "Dependencies"
        __ctrl.SortExpression = "Dependencies"
        __ctrl.HeaderText = "Dependencies"
        __ctrl.DataType = GetType(String)
        __ctrl.HeaderStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.ItemStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.HeaderStyle.Width = New Global.System.Web.UI.WebControls.Unit(50.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Reorderable = False
        __ctrl.AllowFiltering = False
        ' Called after the alignment is set. Since the builder changes nothing, the cells stay
        ' centered.
        Me.__BuildControl__control550(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    ''' <summary>
    ''' Leading whitespace in the cell that holds the two status divs.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control553() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 142762, 46, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control555() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 142857, 50, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the image showing whether password reset is enabled for the row; only its URL depends
    ''' on data.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control556() As Global.System.Web.UI.WebControls.Image
        Dim __ctrl As Global.System.Web.UI.WebControls.Image
        __ctrl = New Global.System.Web.UI.WebControls.Image()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "PasswordResetEnabledEnabledImage"
        __ctrl.BorderWidth = New Global.System.Web.UI.WebControls.Unit(0.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control556
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 142907, 267, False})
        Return __ctrl
    End Function

    Public Sub __DataBinding__control556(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Dim target As Global.System.Web.UI.WebControls.Image = CType(sender, Global.System.Web.UI.WebControls.Image)
        Container = CType(target.BindingContainer, Global.Telerik.Web.UI.GridItem)
        ' Reads PasswordResetEnabled from the row's DataItem and compares its text with "False"
        ' exactly. Boolean False gives /images/no.png; True, DBNull (empty text) or a lowercase
        ' "false" all give /images/yes.png. A Nothing value throws on ToString. IIf returns
        ' Object, which is why the result goes through Convert.ToString.
        target.ImageUrl = Global.System.Convert.ToString(IIf(Global.System.Web.UI.DataBinder.Eval(Container.DataItem, "PasswordResetEnabled").ToString() = "False", "/images/no.png", "/images/yes.png"), Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control557() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 143174, 46, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Wraps the reset-enabled image in a div with ID "PasswordResetEnabledDiv". The ID makes the
    ''' div reachable with FindControl inside each row's naming container.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control554() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")
        __ctrl.TemplateControl = Me
        __ctrl.ID = "PasswordResetEnabledDiv"
        Dim __ctrl1 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control555()
        Dim __ctrl2 As Global.System.Web.UI.WebControls.Image
        Dim __ctrl3 As Global.System.Web.UI.LiteralControl
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
        ' Children go in as whitespace, image, whitespace, matching the div's markup order.
        __parser.AddParsedSubObject(__ctrl1)
        __ctrl2 = Me.__BuildControl__control556()
        __parser.AddParsedSubObject(__ctrl2)
        __ctrl3 = Me.__BuildControl__control557()
        __parser.AddParsedSubObject(__ctrl3)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 142808, 418, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Whitespace between the reset-enabled div and the unmanaged-host div in the same cell.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control558() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                             ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 143226, 47, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control560() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 143315, 50, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the info icon for unmanaged hosts. Its URL is fixed, so unlike the other images here
    ''' it has no DataBinding handler and looks the same on every row.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control561() As Global.System.Web.UI.WebControls.Image
        Dim __ctrl As Global.System.Web.UI.WebControls.Image
        __ctrl = New Global.System.Web.UI.WebControls.Image()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "UnmanagedImage"
        __ctrl.BorderWidth = New Global.System.Web.UI.WebControls.Unit(0.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.ImageUrl = "/images/white-info-16.png"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("Style", "vertical-align: text-top;")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 143365, 147, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control562() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 143512, 50, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the tooltip for the unmanaged-host icon. Its Text is fixed, so every row shows the
    ''' same message and no bound literal is needed.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control563() As Global.Telerik.Web.UI.RadToolTip
        Dim __ctrl As Global.Telerik.Web.UI.RadToolTip
        __ctrl = New Global.Telerik.Web.UI.RadToolTip()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RadToolTip2"
        ' Resolved within the row's naming container, so each row's tooltip attaches to that row's
        ' "UnmanagedImage".
        __ctrl.TargetControlID = "UnmanagedImage"
        __ctrl.CssClass = "NotesRadToolTip"
        __ctrl.RelativeTo = Global.Telerik.Web.UI.ToolTipRelativeDisplay.Element
        __ctrl.Position = Global.Telerik.Web.UI.ToolTipPosition.BottomCenter
        __ctrl.Skin = "Silk"
        __ctrl.Sticky = True
        __ctrl.Text = "The Host for this record is set to Unmanaged, which means no Password Resets can occur."
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 143562, 299, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control564() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                             ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 143861, 47, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the "UnmanagedHostDiv" container holding the info icon and its tooltip, separated by
    ''' whitespace literals. The icon must sit in the same naming container for the tooltip's target
    ''' lookup to succeed.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control559() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")
        __ctrl.TemplateControl = Me
        __ctrl.ID = "UnmanagedHostDiv"
        Dim __ctrl1 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control560()
        Dim __ctrl2 As Global.System.Web.UI.WebControls.Image
        Dim __ctrl3 As Global.System.Web.UI.LiteralControl
        Dim __ctrl4 As Global.Telerik.Web.UI.RadToolTip
        Dim __ctrl5 As Global.System.Web.UI.LiteralControl
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
        ' Adds the icon before the tooltip, so the tooltip renders after its target within the
        ' div.
        __parser.AddParsedSubObject(__ctrl1)
        __ctrl2 = Me.__BuildControl__control561()
        __parser.AddParsedSubObject(__ctrl2)
        __ctrl3 = Me.__BuildControl__control562()
        __parser.AddParsedSubObject(__ctrl3)
        __ctrl4 = Me.__BuildControl__control563()
        __parser.AddParsedSubObject(__ctrl4)
        __ctrl5 = Me.__BuildControl__control564()
        __parser.AddParsedSubObject(__ctrl5)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 143273, 641, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control565() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                        ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 143914, 42, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Item template builder that puts two divs in one cell: the reset-enabled indicator first,
    ''' then the unmanaged-host notice, with whitespace literals around and between them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control552(ByVal __ctrl As Global.System.Web.UI.Control)
        Dim __ctrl1 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control553()
        Dim __ctrl2 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl3 As Global.System.Web.UI.LiteralControl
        Dim __ctrl4 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl5 As Global.System.Web.UI.LiteralControl
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
        ' Each AddParsedSubObject call appends in order, so the div sequence in the cell follows
        ' these calls.
        __parser.AddParsedSubObject(__ctrl1)
        __ctrl2 = Me.__BuildControl__control554()
        __parser.AddParsedSubObject(__ctrl2)
        __ctrl3 = Me.__BuildControl__control558()
        __parser.AddParsedSubObject(__ctrl3)
        __ctrl4 = Me.__BuildControl__control559()
        __parser.AddParsedSubObject(__ctrl4)
        __ctrl5 = Me.__BuildControl__control565()
        __parser.AddParsedSubObject(__ctrl5)
    End Sub

    ''' <summary>
    ''' Receives a TableItemStyle and leaves it unchanged.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control566(ByVal __ctrl As Global.System.Web.UI.WebControls.TableItemStyle)
    End Sub

End Class
End Namespace
