Option Explicit On

Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls
Imports Telerik.Web.UI

Namespace ASP
Partial Public Class passwords_shared_viewpasswords_aspx
    ''' <summary>
    ''' Builds the admin-area div that becomes the sixth child of each Password cell. It holds one
    ''' data-bound literal and starts hidden.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control510() As HtmlGenericControl
        Dim adminAreaDiv As New HtmlGenericControl("div")
        adminAreaDiv.TemplateControl = Me
        adminAreaDiv.ID = "MaskedPasswordAdminAreaDiv"
        ' A control whose Visible is False writes nothing when RenderControl is called on it. This
        ' div therefore stays out of the markup unless something sets Visible to True before
        ' rendering, even though __Render__control487 always asks it to render.
        adminAreaDiv.Visible = False
        ' The literal from __BuildControl__control511 is added through IParserAccessor, the same
        ' route the page parser uses, so it becomes the div's only child.
        Dim boundLiteral As DataBoundLiteralControl = Me.__BuildControl__control511()
        Dim parser As IParserAccessor = adminAreaDiv
        parser.AddParsedSubObject(boundLiteral)
        Me.__PageInspector_SetTraceData(New Object() {adminAreaDiv, Nothing, 136838, 313, False})
        Return adminAreaDiv
    End Function

    ''' <summary>
    ''' Fills one Password cell. The column's template builder calls it once per grid row. It adds
    ''' six divs to the row's container, then replaces the container's normal rendering with
    ''' __Render__control487.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control487(ByVal __ctrl As Control)
        Dim firstDiv As HtmlGenericControl = Me.__BuildControl__control488()
        ' The order of the AddParsedSubObject calls below fixes each div's index in
        ' __ctrl.Controls: 0 first, 1 second, 2 third, 3 fourth, 4 fifth, 5 admin area.
        ' __Render__control487 picks children by these indexes, so inserting or reordering a child
        ' changes which div each branch shows.
        Dim secondDiv, thirdDiv, fourthDiv, fifthDiv, adminAreaDiv As HtmlGenericControl
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(firstDiv)
        secondDiv = Me.__BuildControl__control493()
        parser.AddParsedSubObject(secondDiv)
        thirdDiv = Me.__BuildControl__control498()
        parser.AddParsedSubObject(thirdDiv)
        fourthDiv = Me.__BuildControl__control502()
        parser.AddParsedSubObject(fourthDiv)
        fifthDiv = Me.__BuildControl__control508()
        parser.AddParsedSubObject(fifthDiv)
        adminAreaDiv = Me.__BuildControl__control510()
        parser.AddParsedSubObject(adminAreaDiv)
        ' Once a render delegate is set, the container no longer renders its children in sequence;
        ' only what __Render__control487 writes reaches the output. All six divs still exist in
        ' the control tree and still take part in data binding.
        __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Render__control487))
    End Sub

    ''' <summary>
    ''' Writes a Password cell by sending markup text and selected child divs to __w in a fixed
    ''' order. parameterContainer is the container filled by __BuildControl__control487, and the
    ''' begin/end tracing calls only bracket each piece of output.
    ''' </summary>
    Private Sub __Render__control487(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 132091, 46, True})
        __w.Write(vbCrLf & "                                            ")
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 132137, 41, False})
        ' Session returns Object, so this comparison is late-bound (Option Strict is not on in
        ' this file). When the value equals False, children 0 and 1 are written; otherwise only
        ' child 2 is. Either way children 3 to 5 follow.
        If Session("HidePasswords") = False Then
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            parameterContainer.Controls(0).RenderControl(__w)
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 133573, 189, True})
            ' The closing div tags come from this literal text, not from a child control, so
            ' removing either the child or this write changes the tag balance of the cell.
            __w.Write(vbCrLf & "                                            </div>" & vbCrLf & "                                                                                         " & vbCrLf & "                                            ")
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            parameterContainer.Controls(1).RenderControl(__w)
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 135127, 98, True})
            __w.Write(vbCrLf & "                                            </div>" & vbCrLf & "                                            ")
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 135225, 10, False})
        Else
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            ' Hidden-password branch: only the third div is written, without the closing-tag text
            ' that the other branch adds.
            parameterContainer.Controls(2).RenderControl(__w)
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 135834, 46, True})
            __w.Write(vbCrLf & "                                            ")
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 135880, 11, False})
        End If
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        ' Children 3, 4 and 5 are written whatever the session flag holds. Child 5 is the
        ' admin-area div, which writes nothing while its Visible is False.
        parameterContainer.Controls(3).RenderControl(__w)
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 136529, 92, True})
        __w.Write(vbCrLf & "                                            " & vbCrLf & "                                            ")
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        parameterContainer.Controls(4).RenderControl(__w)
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 136790, 48, True})
        __w.Write(vbCrLf & vbCrLf & "                                            ")
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        parameterContainer.Controls(5).RenderControl(__w)
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 137151, 44, True})
        __w.Write(vbCrLf & vbCrLf & "                                        ")
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
    End Sub

    ''' <summary>
    ''' Defines the Password column, a template column whose cells are built by
    ''' __BuildControl__control487 rather than shown as plain DataField text.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control486() As GridTemplateColumn
        Dim column As New GridTemplateColumn()
        ' CompiledBindableTemplateBuilder calls the build method once for each instance it
        ' creates, so every row gets its own set of divs. Passing Nothing as the extract-values
        ' method means the template supplies no two-way binding values.
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control487), Nothing)
        column.HeaderText = "Password"
        column.UniqueName = "Password"
        column.DataField = "Password"
        ' AllowFiltering False hides this column's filter box. AutoPostBackOnFilter and
        ' CurrentFilterFunction below come into play only if filtering is enabled.
        column.AllowFiltering = False
        column.AutoPostBackOnFilter = True
        column.CurrentFilterFunction = GridKnownFunction.Contains
        Return column
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control514() As LiteralControl
        Dim literal As New LiteralControl("  " & vbCrLf & "                                            ")
        literal.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 137512, 48, True})
        Return literal
    End Function

    ''' <summary>
    ''' Builds the strength image inside each Password Strength cell. Its URL is set only during
    ''' data binding, by __DataBinding__control515.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control515() As WebControls.Image
        Dim strengthImage As New WebControls.Image()
        strengthImage.TemplateControl = Me
        ' The stylesheet skin is applied first, so the explicit ID, border and style settings
        ' below take precedence over values from the skin.
        strengthImage.ApplyStyleSheetSkin(Me)
        strengthImage.ID = "PasswordStrengthImage"
        strengthImage.BorderWidth = New Unit(0.0R, UnitType.Pixel)
        CType(strengthImage, IAttributeAccessor).SetAttribute("style", "vertical-align: middle;")
        AddHandler strengthImage.DataBinding, AddressOf Me.__DataBinding__control515
        Me.__PageInspector_SetTraceData(New Object() {strengthImage, Nothing, 137560, 224, False})
        Return strengthImage
    End Function

    ''' <summary>
    ''' Sets one row's strength image. The binding container is cast to GridItem, and any other
    ''' container type raises InvalidCastException. PasswordStrength is read by name from DataItem
    ''' and turned to text with ToString, so DBNull arrives as an empty string. That text is passed
    ''' to GetPasswordStrengthImage, and its result, converted with the current culture, becomes
    ''' ImageUrl.
    ''' </summary>
    Public Sub __DataBinding__control515(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As GridItem
        Dim target As WebControls.Image = CType(sender, WebControls.Image)
        Container = CType(target.BindingContainer, GridItem)
        target.ImageUrl = Convert.ToString(GetPasswordStrengthImage(DataBinder.Eval(Container.DataItem, "PasswordStrength").ToString()), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control516() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                                        ")
        literal.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 137784, 42, True})
        Return literal
    End Function

    ''' <summary>
    ''' Template for Password Strength cells: whitespace, the strength image, then whitespace, added
    ''' in that order for each row.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control513(ByVal __ctrl As Control)
        Dim leadingLiteral As LiteralControl = Me.__BuildControl__control514()
        Dim strengthImage As WebControls.Image
        Dim trailingLiteral As LiteralControl
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(leadingLiteral)
        strengthImage = Me.__BuildControl__control515()
        parser.AddParsedSubObject(strengthImage)
        trailingLiteral = Me.__BuildControl__control516()
        parser.AddParsedSubObject(trailingLiteral)
    End Sub

    ''' <summary>
    ''' Password Strength column: an unfilterable template column with cells from
    ''' __BuildControl__control513. Its DataField is "PasswordStrength", the same field
    ''' __DataBinding__control515 reads from the data item.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control512() As GridTemplateColumn
        Dim column As New GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control513), Nothing)
        column.HeaderText = "Password Strength"
        column.UniqueName = "PasswordStrength"
        column.DataField = "PasswordStrength"
        column.AllowFiltering = False
        Return column
    End Function

    ''' <summary>
    ''' Last-updated column: a bound date column over LastUpdated that also sorts on that field.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control517() As GridDateTimeColumn
        Dim column As New GridDateTimeColumn()
        column.DataField = "LastUpdated"
        column.HeaderText = "Password Last Updated"
        column.SortExpression = "LastUpdated"
        column.UniqueName = "LastUpdated"
        ' DataType DateTime makes the grid treat the field and its filter value as dates rather
        ' than text.
        column.DataType = GetType(DateTime)
        ' Item and header widths are both 165 px so cells line up under the header. The 140 px
        ' filter box fits inside that width.
        column.ItemStyle.Width = New Unit(165.0R, UnitType.Pixel)
        column.HeaderStyle.Width = New Unit(165.0R, UnitType.Pixel)
        column.FilterControlWidth = New Unit(140.0R, UnitType.Pixel)
        ' With AutoPostBackOnFilter False, editing the filter box alone does not filter; the
        ' filter runs when a function is chosen from the filter menu.
        column.AutoPostBackOnFilter = False
        column.CurrentFilterFunction = GridKnownFunction.Contains
        Return column
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control520() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                                             ")
        literal.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 138647, 47, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control522() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                                                 ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 138734, 51, True})
        Return literal
    End Function

    ''' <summary>
    ''' Builds the reset-status image button in the NoPendingReset div. Its image and command
    ''' argument come from __DataBinding__control523.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control523() As ImageButton
        Dim resetButton As New ImageButton()
        resetButton.ApplyStyleSheetSkin(Me)
        resetButton.ID = "ResetStatusImage"
        resetButton.BorderWidth = New Unit(0.0R, UnitType.Pixel)
        ' A command raised inside a grid row bubbles up to the grid's ItemCommand with this name.
        ' It carries the CommandArgument set at binding, so the server handler can tell which
        ' password row was clicked.
        resetButton.CommandName = "FilterAuditing"
        ' The client script runs first, and because it does not return false, the postback still
        ' follows.
        resetButton.OnClientClick = "ShowAuditingFiltering();"
        CType(resetButton, IAttributeAccessor).SetAttribute("Style", "vertical-align: text-top;")
        AddHandler resetButton.DataBinding, AddressOf Me.__DataBinding__control523
        Me.__PageInspector_SetTraceData(New Object() {resetButton, Nothing, 138785, 307, False})
        Return resetButton
    End Function

    ''' <summary>
    ''' Reads PasswordID and ResetImage through Me.Eval, which takes the current item from the
    ''' page's data-binding context, not from Container, so it only works while the row is being
    ''' bound. For example, a PasswordID of 42 gives CommandArgument "42", and String.Format turns a
    ''' null PasswordID into an empty string.
    ''' </summary>
    Public Sub __DataBinding__control523(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As GridItem
        Dim target As ImageButton = CType(sender, ImageButton)
        Container = CType(target.BindingContainer, GridItem)
        target.CommandArgument = Convert.ToString(String.Format("{0}", Me.Eval("PasswordID")), CultureInfo.CurrentCulture)
        ' A DBNull ResetImage becomes an empty string through ToString, leaving the button without
        ' an image URL.
        target.ImageUrl = Convert.ToString(Me.Eval("ResetImage").ToString(), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control524() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                                                 ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 139092, 51, True})
        Return literal
    End Function

    ''' <summary>
    ''' Builds the tooltip body: a data-bound literal sized for one static and one data-bound
    ''' string.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control526() As DataBoundLiteralControl
        ' Only bound slot 0 is filled, by __DataBinding__control526, so the static slot stays
        ' unset.
        Dim boundLiteral As New DataBoundLiteralControl(1, 1)
        AddHandler boundLiteral.DataBinding, AddressOf Me.__DataBinding__control526
        Me.__PageInspector_SetTraceData(New Object() {boundLiteral, Nothing, 139332, 36, False})
        Return boundLiteral
    End Function

    ''' <summary>
    ''' Fills bound slot 0 with the row's ResetTooltip, read through Me.Eval in the same binding
    ''' context as __DataBinding__control523.
    ''' </summary>
    Public Sub __DataBinding__control526(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As GridItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, GridItem)
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("ResetTooltip").ToString(), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds the tooltip for the reset-status image. Its only child is the literal from
    ''' __BuildControl__control526, so its text is the row's ResetTooltip.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control525() As RadToolTip
        Dim toolTip As New RadToolTip()
        toolTip.ApplyStyleSheetSkin(Me)
        toolTip.ID = "ResetRadToolTip"
        ' The tooltip finds its target by the ID "ResetStatusImage", which the ImageButton in the
        ' same row carries. Renaming either one breaks the link between tooltip and image.
        toolTip.TargetControlID = "ResetStatusImage"
        toolTip.CssClass = "NotesRadToolTip"
        toolTip.RelativeTo = ToolTipRelativeDisplay.Element
        toolTip.Position = ToolTipPosition.BottomCenter
        toolTip.Skin = "Silk"
        toolTip.Sticky = True
        Dim boundLiteral As DataBoundLiteralControl = Me.__BuildControl__control526()
        Dim parser As IParserAccessor = toolTip
        parser.AddParsedSubObject(boundLiteral)
        Me.__PageInspector_SetTraceData(New Object() {toolTip, Nothing, 139143, 246, False})
        Return toolTip
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control527() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                                             ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 139389, 47, True})
        Return literal
    End Function

    ''' <summary>
    ''' Builds the NoPendingReset div: whitespace, the reset-status button, whitespace, its tooltip,
    ''' then whitespace, in that order.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control521() As HtmlGenericControl
        Dim noPendingDiv As New HtmlGenericControl("div")
        noPendingDiv.TemplateControl = Me
        noPendingDiv.ID = "NoPendingReset"
        Dim leadingLiteral As LiteralControl = Me.__BuildControl__control522()
        Dim resetButton As ImageButton
        Dim middleLiteral As LiteralControl
        Dim toolTip As RadToolTip
        Dim trailingLiteral As LiteralControl
        Dim parser As IParserAccessor = noPendingDiv
        parser.AddParsedSubObject(leadingLiteral)
        resetButton = Me.__BuildControl__control523()
        parser.AddParsedSubObject(resetButton)
        middleLiteral = Me.__BuildControl__control524()
        parser.AddParsedSubObject(middleLiteral)
        toolTip = Me.__BuildControl__control525()
        parser.AddParsedSubObject(toolTip)
        trailingLiteral = Me.__BuildControl__control527()
        parser.AddParsedSubObject(trailingLiteral)
        Me.__PageInspector_SetTraceData(New Object() {noPendingDiv, Nothing, 138694, 748, False})
        Return noPendingDiv
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control528() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                                            ")
        literal.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 139442, 46, True})
        Return literal
    End Function

    ''' <summary>
    ''' Leading text of the PendingReset div: "Queued" followed by two non-breaking spaces.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control530() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                                                Queued&nbsp;&nbsp;")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 139526, 68, True})
        Return literal
    End Function

    ''' <summary>
    ''' Builds the pending-reset info button. Unlike the reset-status button, its image is fixed and
    ''' it has no command argument or data-binding handler.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control531() As ImageButton
        Dim pendingButton As New ImageButton()
        pendingButton.ApplyStyleSheetSkin(Me)
        pendingButton.ID = "PendingResetImage"
        pendingButton.CommandName = "RefreshGridsPendingReset"
        pendingButton.BorderWidth = New Unit(0.0R, UnitType.Pixel)
        pendingButton.ImageUrl = "/images/white-info-16.png"
        ' The popup script runs in the browser and the postback then proceeds, raising
        ' RefreshGridsPendingReset to the grid.
        pendingButton.OnClientClick = "displayPopupMessage('Grids have been refreshed.');"
        CType(pendingButton, IAttributeAccessor).SetAttribute("Style", "vertical-align: text-top;")
        Me.__PageInspector_SetTraceData(New Object() {pendingButton, Nothing, 139594, 268, False})
        Return pendingButton
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control532() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                                                ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 139862, 50, True})
        Return literal
    End Function

    ''' <summary>
    ''' Tooltip for the pending-reset button, linked by the ID "PendingResetImage". It receives no
    ''' child content here.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control533() As RadToolTip
        Dim toolTip As New RadToolTip()
        toolTip.ApplyStyleSheetSkin(Me)
        toolTip.ID = "PendingResetToolTip"
        toolTip.TargetControlID = "PendingResetImage"
        toolTip.CssClass = "NotesRadToolTip"
        toolTip.RelativeTo = ToolTipRelativeDisplay.Element
        toolTip.Position = ToolTipPosition.BottomCenter
        toolTip.Skin = "Silk"
        toolTip.Sticky = True
        Me.__PageInspector_SetTraceData(New Object() {toolTip, Nothing, 139912, 215, False})
        Return toolTip
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control534() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                                             ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 140127, 47, True})
        Return literal
    End Function

    ''' <summary>
    ''' Builds the PendingReset div: the "Queued" text, the info button, whitespace, the tooltip,
    ''' then whitespace.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control529() As HtmlGenericControl
        Dim pendingDiv As New HtmlGenericControl("div")
        pendingDiv.TemplateControl = Me
        pendingDiv.ID = "PendingReset"
        Dim leadingLiteral As LiteralControl = Me.__BuildControl__control530()
        Dim pendingButton As ImageButton
        Dim middleLiteral As LiteralControl
        Dim toolTip As RadToolTip
        Dim trailingLiteral As LiteralControl
        Dim parser As IParserAccessor = pendingDiv
        parser.AddParsedSubObject(leadingLiteral)
        pendingButton = Me.__BuildControl__control531()
        parser.AddParsedSubObject(pendingButton)
        middleLiteral = Me.__BuildControl__control532()
        parser.AddParsedSubObject(middleLiteral)
        toolTip = Me.__BuildControl__control533()
        parser.AddParsedSubObject(toolTip)
        trailingLiteral = Me.__BuildControl__control534()
        parser.AddParsedSubObject(trailingLiteral)
        Me.__PageInspector_SetTraceData(New Object() {pendingDiv, Nothing, 139488, 692, False})
        Return pendingDiv
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control535() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                                        ")
        literal.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 140180, 42, True})
        Return literal
    End Function

    ''' <summary>
    ''' Template body that adds both the NoPendingReset and the PendingReset div to every row's
    ''' container. Nothing in this method hides either one.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control519(ByVal __ctrl As Control)
        Dim leadingLiteral As LiteralControl = Me.__BuildControl__control520()
        Dim noPendingDiv As HtmlGenericControl
        Dim middleLiteral As LiteralControl
        Dim pendingDiv As HtmlGenericControl
        Dim trailingLiteral As LiteralControl
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(leadingLiteral)
        noPendingDiv = Me.__BuildControl__control521()
        parser.AddParsedSubObject(noPendingDiv)
        middleLiteral = Me.__BuildControl__control528()
        parser.AddParsedSubObject(middleLiteral)
        pendingDiv = Me.__BuildControl__control529()
        parser.AddParsedSubObject(pendingDiv)
        trailingLiteral = Me.__BuildControl__control535()
        parser.AddParsedSubObject(trailingLiteral)
    End Sub
End Class
End Namespace
