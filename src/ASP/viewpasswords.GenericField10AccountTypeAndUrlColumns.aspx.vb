Option Explicit On

Imports System.Web.UI

Namespace ASP
Partial Public Class passwords_shared_viewpasswords_aspx
    '''<summary>
    '''__BuildControl__control461 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control461() As Telerik.Web.UI.GridTemplateColumn

        ' Builds the first of three grid columns bound to GenericField10. Its cells are drawn by
        ' the per-row template from __BuildControl__control462, and it filters and sorts on the
        ' raw field. The column is returned to the caller, not attached to any grid here.
        Dim __ctrl As Telerik.Web.UI.GridTemplateColumn

        __ctrl = New Telerik.Web.UI.GridTemplateColumn

        ' CompiledBindableTemplateBuilder holds only a delegate. The grid calls the builder once
        ' for each row it creates, so no cell content exists until rows are instantiated.
        Dim __parser As System.Web.UI.ITemplate = New System.Web.UI.CompiledBindableTemplateBuilder(AddressOf __BuildControl__control462, Nothing)
        __ctrl.ItemTemplate = __parser

        __ctrl.DataField = "GenericField10"
        ' GenericField10URL1, GenericField10URL2 and GenericField10Date all bind the same field,
        ' sort expression and header text. UniqueName is therefore the only thing that tells them
        ' apart when code looks a column up, so these three names must stay distinct.
        __ctrl.UniqueName = "GenericField10URL1"
        __ctrl.SortExpression = "GenericField10"
        __ctrl.HeaderText = "Field 10"
        __ctrl.DataType = GetType(String)
        ' With AutoPostBackOnFilter on and the Contains function, typing in the filter box posts
        ' back and keeps rows whose GenericField10 text contains the entered text; for example,
        ' "abc" keeps a row holding "xabcx".
        __ctrl.AutoPostBackOnFilter = True
        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
        __ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control470 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control470() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        ' The arguments (3, 2) reserve three static fragments and two data-bound slots. They
        ' render interleaved as static 0, bound 0, static 1, bound 1, static 2, so bound 0 becomes
        ' the MM_openBrWindow argument and bound 1 becomes the link text.
        __ctrl = New System.Web.UI.DataBoundLiteralControl(3, 2)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <a href=""javascript: MM_openBrWindow('")
        __ctrl.SetStaticString(1, "');"" class=""GridHyperlink"" onmouseover=""status=''; return true;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                ")
        __ctrl.SetStaticString(2, "</a>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")
        ' The bound slots stay empty until the grid raises DataBinding for the row, which runs
        ' __DataBinding__control470.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control470
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 126708, 475, False)
        Return __ctrl
    End Function

    '''<summary>
    '''__DataBinding__control470 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control470(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        __ctrl = CType(sender, System.Web.UI.DataBoundLiteralControl)

        Dim Container As Telerik.Web.UI.GridItem
        ' The cast requires the literal to sit inside a Telerik grid item. Placed anywhere else,
        ' CType throws InvalidCastException before any value is set.
        Container = CType(__ctrl.BindingContainer, Telerik.Web.UI.GridItem)

        ' Slot 0 lands between "MM_openBrWindow('" and "');" inside an href attribute. The value
        ' therefore has to be encoded for a quoted script string within an attribute, not just
        ' HTML-encoded.
        __ctrl.SetDataBoundString(0, EncodeForScriptHref(Me.Eval("GenericField10")))
        ' This sets the link text. A DBNull field turns into "" through ToString and yields
        ' "&nbsp;", so the anchor keeps a clickable width; otherwise the value is HTML-encoded, so
        ' "a<b" is written as "a&lt;b". IIf is an ordinary function, so both branches are
        ' evaluated on every row. If the field evaluates to Nothing, the ToString call throws.
        __ctrl.SetDataBoundString(1, System.Convert.ToString(IIf(System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "GenericField10").ToString) Is DBNull.Value Or DataBinder.Eval(Container.DataItem, "GenericField10").ToString = "", "&nbsp;", System.Web.HttpUtility.HtmlEncode(Me.Eval("GenericField10"))), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control469 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control469(ByVal __ctrl As System.Web.UI.Control)

        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl
        ' The GenericField10URL2 cell holds a single child, the anchor literal built by
        ' __BuildControl__control470.
        __ctrl1 = Me.__BuildControl__control470

        Dim __parser As System.Web.UI.IParserAccessor
        __parser = CType(__ctrl, System.Web.UI.IParserAccessor)
        ' AddParsedSubObject appends the child to the cell container that the grid passes in for
        ' each row.
        __parser.AddParsedSubObject(__ctrl1)
    End Sub

    '''<summary>
    '''__BuildControl__control468 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control468() As Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl As Telerik.Web.UI.GridTemplateColumn

        __ctrl = New Telerik.Web.UI.GridTemplateColumn

        ' Second view of GenericField10. It keeps the same field, sort and Contains filter as
        ' GenericField10URL1, but its template renders the value as a script link. It sets no
        ' alignment, so the grid's defaults apply.
        Dim __parser As System.Web.UI.ITemplate = New System.Web.UI.CompiledBindableTemplateBuilder(AddressOf __BuildControl__control469, Nothing)
        __ctrl.ItemTemplate = __parser

        __ctrl.DataField = "GenericField10"
        __ctrl.UniqueName = "GenericField10URL2"
        __ctrl.SortExpression = "GenericField10"
        __ctrl.HeaderText = "Field 10"
        __ctrl.DataType = GetType(String)
        __ctrl.AutoPostBackOnFilter = True
        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control471 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control471() As Telerik.Web.UI.GridDateTimeColumn

        Dim __ctrl As Telerik.Web.UI.GridDateTimeColumn

        ' Third view of GenericField10, with no template. The grid renders the cell itself, and
        ' DataType Date makes it format and filter the value as a date rather than as text.
        __ctrl = New Telerik.Web.UI.GridDateTimeColumn

        __ctrl.DataField = "GenericField10"
        __ctrl.UniqueName = "GenericField10Date"
        __ctrl.SortExpression = "GenericField10"
        __ctrl.HeaderText = "Field 10"
        __ctrl.DataType = GetType(Date)
        ' Empty strings in GenericField10 are treated as null values for this date column.
        __ctrl.ConvertEmptyStringToNull = True
        __ctrl.ItemStyle.Width = New System.Web.UI.WebControls.Unit(140, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.HeaderStyle.Width = New System.Web.UI.WebControls.Unit(140, System.Web.UI.WebControls.UnitType.Pixel)
        ' The 110 px filter box sits inside a column fixed at 140 px for both header and items,
        ' leaving 30 px of the filter cell for the rest of its contents.
        __ctrl.FilterControlWidth = New System.Web.UI.WebControls.Unit(110, System.Web.UI.WebControls.UnitType.Pixel)
        ' With AutoPostBackOnFilter off, typing into the date filter does not post back on its
        ' own, unlike the two text views of the same field.
        __ctrl.AutoPostBackOnFilter = False
        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control474 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control474() As System.Web.UI.WebControls.Image

        Dim __ctrl As System.Web.UI.WebControls.Image

        __ctrl = New System.Web.UI.WebControls.Image
        __ctrl.TemplateControl = Me
        ' The page theme's stylesheet skin is applied first, so the ID, border, style and
        ' data-bound values set afterwards take precedence over the skin.
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "AccountTypeImage"
        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Attributes("Style") = "vertical-align: text-top;"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control474
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 128244, 563, False)
        Return __ctrl
    End Function

    '''<summary>
    '''__DataBinding__control474 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control474(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim __ctrl As System.Web.UI.WebControls.Image

        __ctrl = CType(sender, System.Web.UI.WebControls.Image)

        Dim Container As Telerik.Web.UI.GridItem
        Container = CType(__ctrl.BindingContainer, Telerik.Web.UI.GridItem)

        ' An empty ImageFileName, including DBNull through ToString, falls back to the spacer
        ' image so every row keeps the same cell layout. Otherwise the encoded name is appended to
        ' the lookup folder; for example, "bank.png" becomes "~/images/LookupImages/bank.png",
        ' which the Image control resolves against the application root. Both IIf branches run on
        ' every row.
        __ctrl.ImageUrl = System.Convert.ToString(IIf(System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "ImageFileName").ToString) = "", "~/images/spacer.gif", "~/images/LookupImages/" & System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "ImageFileName").ToString)), System.Globalization.CultureInfo.CurrentCulture)
        ' The tooltip carries the encoded account type, so the name is still available on hover
        ' when __Render__control473 skips the text label.
        __ctrl.Attributes("title") = System.Convert.ToString(System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "AccountType").ToString), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control475 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control475() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        ' The arguments (2, 1) reserve two static fragments and one bound slot, rendered as static
        ' 0, bound 0, static 1. Fragment 0 is never set, so the output is the account type text
        ' followed by a space and a line break.
        __ctrl = New System.Web.UI.DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(1, " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control475
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 128950, 264, False)
        Return __ctrl
    End Function

    '''<summary>
    '''__DataBinding__control475 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control475(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        __ctrl = CType(sender, System.Web.UI.DataBoundLiteralControl)

        Dim Container As Telerik.Web.UI.GridItem
        Container = CType(__ctrl.BindingContainer, Telerik.Web.UI.GridItem)

        ' An empty or DBNull account type renders as "&nbsp;"; otherwise the HTML-encoded account
        ' type is shown. As with the other IIf calls, both branches are evaluated.
        __ctrl.SetDataBoundString(0, System.Convert.ToString(IIf(System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "AccountType").ToString) Is DBNull.Value Or System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "AccountType").ToString) = "", "&nbsp;", System.Web.HttpUtility.HtmlEncode(Me.Eval("AccountType"))), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control473 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control473(ByVal __ctrl As System.Web.UI.Control)

        Dim __ctrl1 As System.Web.UI.WebControls.Image
        ' Order matters here. The image is added first and becomes Controls(0), and the literal
        ' becomes Controls(1). __Render__control473 reads the children by those positions, so
        ' inserting or reordering children changes what it renders.
        __ctrl1 = Me.__BuildControl__control474

        Dim __parser As System.Web.UI.IParserAccessor
        __parser = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As System.Web.UI.DataBoundLiteralControl
        __ctrl2 = Me.__BuildControl__control475
        __parser.AddParsedSubObject(__ctrl2)
        ' The render delegate replaces the container's default child rendering, so only the output
        ' written by __Render__control473 reaches the page.
        __ctrl.SetRenderMethodDelegate(New System.Web.UI.RenderMethod(AddressOf __Render__control473))
    End Sub

    '''<summary>
    '''__Render__control473 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Private Sub __Render__control473(ByVal __w As System.Web.UI.HtmlTextWriter, ByVal parameterContainer As System.Web.UI.Control)

        Me.__PageInspector_BeginRenderTracing(__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 128198, 46, True)
        __w.Write(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            ")
        Me.__PageInspector_EndRenderTracing(__w)

        ' The account type icon is written for every row, whatever the session setting.
        parameterContainer.Controls(0).RenderControl(__w)

        Me.__PageInspector_BeginRenderTracing(__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 128807, 46, True)
        __w.Write(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            ")
        Me.__PageInspector_EndRenderTracing(__w)

        Me.__PageInspector_BeginRenderTracing(__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 128853, 47, False)
        ' The text label is rendered only when the session value ShowAccountTypeLabel equals True;
        ' otherwise the cell shows just the icon and its tooltip. The value is read at render
        ' time, not when the template is built. The literal is still data-bound either way,
        ' because the child exists in the tree.
        If Session("ShowAccountTypeLabel") = True Then
            Me.__PageInspector_EndRenderTracing(__w)

            parameterContainer.Controls(1).RenderControl(__w)

            Me.__PageInspector_BeginRenderTracing(__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 129261, 12, False)
        End If
        Me.__PageInspector_EndRenderTracing(__w)
    End Sub

    '''<summary>
    '''__BuildControl__control472 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control472() As Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl As Telerik.Web.UI.GridTemplateColumn

        __ctrl = New Telerik.Web.UI.GridTemplateColumn

        ' The account type cells use the icon-and-label template built by
        ' __BuildControl__control473.
        Dim __parser As System.Web.UI.ITemplate = New System.Web.UI.CompiledBindableTemplateBuilder(AddressOf __BuildControl__control473, Nothing)
        __ctrl.ItemTemplate = __parser

        __ctrl.DataField = "AccountType"
        __ctrl.UniqueName = "AccountType"
        __ctrl.SortExpression = "AccountType"
        __ctrl.HeaderText = "Account Type"
        __ctrl.DataType = GetType(String)
        ' Filtering posts back on typing and matches AccountType text by Contains. AllowFiltering
        ' makes the filter box explicit for this column, and header and cells are left-aligned.
        __ctrl.AutoPostBackOnFilter = True
        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
        __ctrl.AllowFiltering = True
        __ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left
        __ctrl.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control478 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control478() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        ' The arguments (4, 3) render as static 0, URL, static 1, PasswordID, static 2, display
        ' value, static 3. The result opens an anchor calling MM_openBrWindow(URL, PasswordID) but
        ' leaves it unclosed; the closing tag comes from __BuildControl__control480, so the launch
        ' icon added between them becomes the link content.
        __ctrl = New System.Web.UI.DataBoundLiteralControl(4, 3)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                         <a href=""javascript: MM_openBrWindow('")
        __ctrl.SetStaticString(1, "', '")
        __ctrl.SetStaticString(2, "');"" onmouseover=""status=''; return true;"" style=""display: ")
        __ctrl.SetStaticString(3, ";"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control478
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 129756, 296, False)
        Return __ctrl
    End Function

    '''<summary>
    '''__DataBinding__control478 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control478(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        __ctrl = CType(sender, System.Web.UI.DataBoundLiteralControl)

        Dim Container As Telerik.Web.UI.GridItem
        Container = CType(__ctrl.BindingContainer, Telerik.Web.UI.GridItem)

        __ctrl.SetDataBoundString(0, EncodeForScriptHref(Me.Eval("URL")))

        ' Both arguments are placed inside single-quoted script strings in the href, so each one
        ' is encoded the same way as the URL.
        __ctrl.SetDataBoundString(1, EncodeForScriptHref(Me.Eval("PasswordID")))

        ' The anchor's CSS display is derived from the URL: an empty URL gives "none", which hides
        ' the link and the icon inside it, and any other URL gives "block". For example, URL ""
        ' produces style="display: none;".
        __ctrl.SetDataBoundString(2, System.Convert.ToString(IIf(System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "URL").ToString) = "", "none", "block"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control479 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control479() As System.Web.UI.WebControls.Image

        Dim __ctrl As System.Web.UI.WebControls.Image

        __ctrl = New System.Web.UI.WebControls.Image
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "LaunchURLImage"
        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0, System.Web.UI.WebControls.UnitType.Pixel)
        ' The icon path is fixed; only the tooltip changes per row.
        __ctrl.ImageUrl = "/images/black-internet-16.png"
        __ctrl.Attributes("Style") = "vertical-align: text-top;"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control479
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 130105, 243, False)
        Return __ctrl
    End Function

    '''<summary>
    '''__DataBinding__control479 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control479(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim __ctrl As System.Web.UI.WebControls.Image

        __ctrl = CType(sender, System.Web.UI.WebControls.Image)

        Dim Container As Telerik.Web.UI.GridItem
        Container = CType(__ctrl.BindingContainer, Telerik.Web.UI.GridItem)

        ' The tooltip shows the HTML-encoded URL, so hovering the icon reveals the address the
        ' link opens.
        __ctrl.Attributes("title") = System.Convert.ToString(System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "URL").ToString), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control480 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control480() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        ' This literal closes the anchor opened by __BuildControl__control478. It must stay after
        ' the launch icon for the markup to nest correctly.
        __ctrl = New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                         </a>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 130348, 89, True)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control481 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control481() As System.Web.UI.WebControls.Image

        Dim __ctrl As System.Web.UI.WebControls.Image

        __ctrl = New System.Web.UI.WebControls.Image
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "URLFiller"
        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.ImageUrl = "~/images/spacer.gif"
        ' The spacer carries an empty title, so hovering it shows no tooltip.
        __ctrl.Attributes("title") = ""
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control481
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 130437, 234, False)
        Return __ctrl
    End Function

    '''<summary>
    '''__DataBinding__control481 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control481(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim __ctrl As System.Web.UI.WebControls.Image

        __ctrl = CType(sender, System.Web.UI.WebControls.Image)

        Dim Container As Telerik.Web.UI.GridItem
        Container = CType(__ctrl.BindingContainer, Telerik.Web.UI.GridItem)

        ' Visibility is the opposite of the anchor's display rule. An empty URL gives "True", so
        ' the spacer takes the place of the hidden link; any URL gives "False". CType converts the
        ' string to Boolean. Unlike display none, Visible False removes the spacer's markup from
        ' the output entirely.
        __ctrl.Visible = CType(IIf(System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "URL").ToString) = "", "True", "False"), Boolean)
    End Sub

    '''<summary>
    '''__BuildControl__control482 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control482() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 130671, 42, True)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control477 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control477(ByVal __ctrl As System.Web.UI.Control)

        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl
        ' The five children are added in markup order: anchor opening, launch icon, anchor
        ' closing, spacer, then trailing whitespace. No render delegate is set, so the default
        ' rendering emits them in this order, and the split anchor only forms valid HTML while the
        ' icon stays between its two halves.
        __ctrl1 = Me.__BuildControl__control478

        Dim __parser As System.Web.UI.IParserAccessor
        __parser = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As System.Web.UI.WebControls.Image
        __ctrl2 = Me.__BuildControl__control479
        __parser.AddParsedSubObject(__ctrl2)

        Dim __ctrl3 As System.Web.UI.LiteralControl
        __ctrl3 = Me.__BuildControl__control480
        __parser.AddParsedSubObject(__ctrl3)

        Dim __ctrl4 As System.Web.UI.WebControls.Image
        __ctrl4 = Me.__BuildControl__control481
        __parser.AddParsedSubObject(__ctrl4)

        Dim __ctrl5 As System.Web.UI.LiteralControl
        __ctrl5 = Me.__BuildControl__control482
        __parser.AddParsedSubObject(__ctrl5)
    End Sub

    '''<summary>
    '''__BuildControl__control476 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control476() As Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl As Telerik.Web.UI.GridTemplateColumn

        __ctrl = New Telerik.Web.UI.GridTemplateColumn

        Dim __parser As System.Web.UI.ITemplate = New System.Web.UI.CompiledBindableTemplateBuilder(AddressOf __BuildControl__control477, Nothing)
        __ctrl.ItemTemplate = __parser

        ' URLColumn is the icon-only view of URL, centered and filtered by Contains. Another
        ' column also binds URL, so its UniqueName is the only thing that separates them when code
        ' looks a column up.
        __ctrl.UniqueName = "URLColumn"
        __ctrl.DataField = "URL"
        __ctrl.SortExpression = "URL"
        __ctrl.HeaderText = "URL"
        __ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.AutoPostBackOnFilter = True
        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
        ' The column is built hidden and stays out of the rendered grid until its Visible property
        ' is set to True.
        __ctrl.Visible = False
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control485 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control485() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        ' The arguments (4, 3) render as static 0, URL, static 1, PasswordID, static 2, link text,
        ' static 3. Unlike __BuildControl__control478, this anchor closes within the same literal
        ' and shows the URL as text rather than an icon.
        __ctrl = New System.Web.UI.DataBoundLiteralControl(4, 3)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <a href=""javascript: MM_openBrWindow('")
        __ctrl.SetStaticString(1, "', '")
        ' word-break:break-all lets long URLs without spaces wrap inside the left-aligned column
        ' instead of widening it.
        __ctrl.SetStaticString(2, "');"" class=""GridHyperlink"" onmouseover=""status=''; return true;"" style=""word-break:break-all;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                ")
        __ctrl.SetStaticString(3, "</a>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control485
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 131142, 512, False)
        Return __ctrl
    End Function

    '''<summary>
    '''__DataBinding__control485 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control485(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        __ctrl = CType(sender, System.Web.UI.DataBoundLiteralControl)

        Dim Container As Telerik.Web.UI.GridItem
        Container = CType(__ctrl.BindingContainer, Telerik.Web.UI.GridItem)

        __ctrl.SetDataBoundString(0, EncodeForScriptHref(Me.Eval("URL")))

        __ctrl.SetDataBoundString(1, EncodeForScriptHref(Me.Eval("PasswordID")))

        ' This sets the link text. An empty URL renders "&nbsp;" so the link keeps a clickable
        ' area; otherwise the HTML-encoded URL is shown, so "a.com/?x=1&y=2" is written as
        ' "a.com/?x=1&amp;y=2" in the markup.
        __ctrl.SetDataBoundString(2, System.Convert.ToString(IIf(System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "URL").ToString) Is DBNull.Value Or System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "URL").ToString) = "", "&nbsp;", System.Web.HttpUtility.HtmlEncode(Me.Eval("URL"))), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control484 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control484(ByVal __ctrl As System.Web.UI.Control)

        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl
        __ctrl1 = Me.__BuildControl__control485

        Dim __parser As System.Web.UI.IParserAccessor
        __parser = CType(__ctrl, System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
    End Sub

    '''<summary>
    '''__BuildControl__control483 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control483() As Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl As Telerik.Web.UI.GridTemplateColumn

        __ctrl = New Telerik.Web.UI.GridTemplateColumn

        Dim __parser As System.Web.UI.ITemplate = New System.Web.UI.CompiledBindableTemplateBuilder(AddressOf __BuildControl__control484, Nothing)
        __ctrl.ItemTemplate = __parser

        ' URLColumn2 is the text view of URL: left-aligned, filtered by Contains, and, like
        ' URLColumn, built hidden.
        __ctrl.UniqueName = "URLColumn2"
        __ctrl.DataField = "URL"
        __ctrl.SortExpression = "URL"
        __ctrl.HeaderText = "URL"
        __ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left
        __ctrl.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left
        __ctrl.AutoPostBackOnFilter = True
        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
        __ctrl.Visible = False
        Return __ctrl
    End Function

    Private Function ToScriptArgument(ByVal value As Object) As String
        Dim text As String = System.Convert.ToString(value, System.Globalization.CultureInfo.CurrentCulture)
        Return System.Web.HttpUtility.HtmlAttributeEncode(System.Web.HttpUtility.JavaScriptStringEncode(text).Replace("%", "\u0025"))
    End Function

End Class
End Namespace
