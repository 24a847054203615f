Namespace ASP
Partial Public Class passwords_shared_viewpasswords_aspx
    '''<summary>
    '''__BuildControl__control403 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control403(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The sender is the literal being bound, and its BindingContainer is the grid row that the
        ' template was built into, so Container.DataItem is that row's record. During row binding,
        ' Me.Eval and DataBinder.Eval on Container.DataItem read the same record.
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender,System.Web.UI.DataBoundLiteralControl)
        Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer,Telerik.Web.UI.GridItem)
        ' Slot 0 is placed inside the quoted script argument of the link's href, so the raw field
        ' value is passed through EncodeForScriptHref rather than plain HTML encoding.
        target.SetDataBoundString(0, EncodeForScriptHref(Me.Eval("GenericField7")))
        ' HtmlEncode returns an empty string only for empty input, so this is a plain emptiness
        ' test. A DBNull value also counts as empty because its ToString is "". For example, ""
        ' gives "none" and hides the link, while "abc" gives "block".
        target.SetDataBoundString(1, System.Convert.ToString(IIf(System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem,"GenericField7").ToString) = "", "none", "block"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control404 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control404() As System.Web.UI.WebControls.Image
        Dim __ctrl As System.Web.UI.WebControls.Image
        __ctrl = New System.Web.UI.WebControls.Image
        __ctrl.TemplateControl = Me
        ' The stylesheet theme is applied before the explicit property assignments below, so the
        ' values set here override any skin values.
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "LaunchURLImageGen7"
        ' A zero-pixel border stops the image from drawing a link border inside the anchor that
        ' wraps it.
        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0, System.Web.UI.WebControls.UnitType.Pixel)
        ' This is a site-root path and is not resolved against the application path, unlike the
        ' "~/" spacer path used further down.
        __ctrl.ImageUrl = "/images/black-internet-16.png"
        __ctrl.Attributes("Style") = "vertical-align: text-top;"
        ' The tooltip depends on row data, so it is set in the DataBinding handler and not while
        ' the control is built.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control404
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 108753, 257, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control404 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control404(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As System.Web.UI.WebControls.Image = CType(sender,System.Web.UI.WebControls.Image)
        Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer,Telerik.Web.UI.GridItem)
        ' The tooltip is the HTML-encoded field value. For example, a field holding a&b produces
        ' the text a&amp;b before the attribute is rendered.
        target.Attributes("title") = System.Convert.ToString(System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem,"GenericField7").ToString),System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control405 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control405() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl
        __ctrl = New System.Web.UI.LiteralControl
        __ctrl.TemplateControl = Me
        ' This closes the anchor that the first literal of the template opened, so the launch icon
        ' added between the two becomes the clickable content.
        __ctrl.Text = vbCrLf & "                                         </a>" & vbCrLf & "                                        "
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 109010, 89, True})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control406 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control406() As System.Web.UI.WebControls.Image
        Dim __ctrl As System.Web.UI.WebControls.Image
        __ctrl = New System.Web.UI.WebControls.Image
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        ' The spacer fills the place of the link icon in rows where Field 7 is empty, which keeps
        ' the cell layout steady.
        __ctrl.ID = "URLFillerGen7"
        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0, System.Web.UI.WebControls.UnitType.Pixel)
        ' The "~/" prefix is resolved against the application root when the image renders.
        __ctrl.ImageUrl = "~/images/spacer.gif"
        __ctrl.Attributes("title") = ""
        ' Whether the spacer renders is decided per row when the row binds.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control406
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 109099, 248, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control406 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control406(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As System.Web.UI.WebControls.Image = CType(sender,System.Web.UI.WebControls.Image)
        Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer,Telerik.Web.UI.GridItem)
        ' This is the reverse of the link's display test. An empty field gives "True", so the
        ' spacer shows. A non-empty field gives "False", and the spacer is not rendered at all.
        ' CType parses the string into a Boolean.
        target.Visible = CType(IIf(System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem,"GenericField7").ToString) = "", "True", "False"),Boolean)
    End Sub

    '''<summary>
    '''__BuildControl__control407 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control407() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl
        __ctrl = New System.Web.UI.LiteralControl
        __ctrl.TemplateControl = Me
        ' This trailing whitespace literal ends the row's markup for this template.
        __ctrl.Text = vbCrLf & "                                        "
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 109347, 42, True})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control402 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control402(ByVal __ctrl as System.Web.UI.Control)
        ' The template calls this once for each row, passing that row's container. Each
        ' AddParsedSubObject call appends a child, so the call order is the render order: link
        ' opening, icon, closing tag, spacer, whitespace. Reordering these calls would break the
        ' anchor nesting.
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl,System.Web.UI.IParserAccessor)
        Dim ctrl2 As System.Web.UI.DataBoundLiteralControl
        ctrl2 = __BuildControl__control403
        __parser.AddParsedSubObject(ctrl2)
        Dim ctrl3 As System.Web.UI.WebControls.Image
        ctrl3 = __BuildControl__control404
        __parser.AddParsedSubObject(ctrl3)
        Dim ctrl4 As System.Web.UI.LiteralControl
        ctrl4 = __BuildControl__control405
        __parser.AddParsedSubObject(ctrl4)
        Dim ctrl5 As System.Web.UI.WebControls.Image
        ctrl5 = __BuildControl__control406
        __parser.AddParsedSubObject(ctrl5)
        Dim ctrl6 As System.Web.UI.LiteralControl
        ctrl6 = __BuildControl__control407
        __parser.AddParsedSubObject(ctrl6)
    End Sub

    '''<summary>
    '''__BuildControl__control401 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control401() As Telerik.Web.UI.GridTemplateColumn
        Dim __ctrl As Telerik.Web.UI.GridTemplateColumn
        __ctrl = New Telerik.Web.UI.GridTemplateColumn
        ' Every row instantiation runs __BuildControl__control402 against that row's container, so
        ' each row gets its own fresh controls. Passing Nothing as the extractor means no values
        ' are read back from this template for two-way binding.
        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control402), Nothing)
        __ctrl.DataField = "GenericField7"
        ' All three Field 7 columns share DataField and SortExpression but need distinct
        ' UniqueName values, because the grid identifies each column by its UniqueName.
        __ctrl.UniqueName = "GenericField7URL1"
        __ctrl.SortExpression = "GenericField7"
        __ctrl.HeaderText = "Field 7"
        __ctrl.DataType = GetType(System.String)
        ' With AutoPostBackOnFilter, the grid filters straight from the column's filter box using
        ' Contains. For example, typing abc keeps every row whose Field 7 value contains abc.
        __ctrl.AutoPostBackOnFilter = true
        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
        __ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control410 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control410() As System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        ' The constructor takes 3 static and 2 data-bound strings. Rendering interleaves them as
        ' static0, bound0, static1, bound1, static2, so the index passed to each Set call decides
        ' where the text lands.
        __ctrl = New System.Web.UI.DataBoundLiteralControl(3,2)
        __ctrl.TemplateControl = Me
        ' Static string 0 opens the anchor and the script argument. Bound string 0 is written
        ' between the opening quote here and the "');" that begins static string 1.
        __ctrl.SetStaticString(0, vbCrLf & "                                            <a href=""javascript: MM_openBrWindow('")
        ' Static string 1 ends the call and the anchor's start tag, and its onmouseover clears the
        ' browser status text. Bound string 1 becomes the visible link text, and static string 2
        ' then closes the anchor.
        __ctrl.SetStaticString(1, "');"" class=""GridHyperlink"" onmouseover=""status=''; return true;"">" & vbCrLf & "                                                ")
        __ctrl.SetStaticString(2, "</a>" & vbCrLf & "                                        ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control410
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 109789, 471, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control410 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control410(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender,System.Web.UI.DataBoundLiteralControl)
        Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer,Telerik.Web.UI.GridItem)
        target.SetDataBoundString(0, EncodeForScriptHref(Me.Eval("GenericField7")))
        ' An empty field, including DBNull whose ToString is "", produces &nbsp; so the cell is
        ' never blank. Otherwise the link text is the HTML-encoded field value; for example, a<b
        ' is shown as a&lt;b.
        target.SetDataBoundString(1, System.Convert.ToString(IIf(System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem,"GenericField7").ToString) Is DBNull.Value Or System.Web.UI.DataBinder.Eval(Container.DataItem,"GenericField7").ToString = "", "&nbsp;", System.Web.HttpUtility.HtmlEncode(Me.Eval("GenericField7"))), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control409 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control409(ByVal __ctrl as System.Web.UI.Control)
        ' This template has a single child: the text link literal.
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl,System.Web.UI.IParserAccessor)
        Dim ctrl8 As System.Web.UI.DataBoundLiteralControl
        ctrl8 = __BuildControl__control410
        __parser.AddParsedSubObject(ctrl8)
    End Sub

    '''<summary>
    '''__BuildControl__control408 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control408() As Telerik.Web.UI.GridTemplateColumn
        Dim __ctrl As Telerik.Web.UI.GridTemplateColumn
        __ctrl = New Telerik.Web.UI.GridTemplateColumn
        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control409), Nothing)
        __ctrl.DataField = "GenericField7"
        ' This second Field 7 column shows a text link instead of the icon, and unlike the first
        ' column it sets no center alignment.
        __ctrl.UniqueName = "GenericField7URL2"
        __ctrl.SortExpression = "GenericField7"
        __ctrl.HeaderText = "Field 7"
        __ctrl.DataType = GetType(System.String)
        __ctrl.AutoPostBackOnFilter = true
        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control411 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control411() As Telerik.Web.UI.GridDateTimeColumn
        Dim __ctrl As Telerik.Web.UI.GridDateTimeColumn
        ' This column has no item template, so the grid renders the cell value itself.
        __ctrl = New Telerik.Web.UI.GridDateTimeColumn
        __ctrl.DataField = "GenericField7"
        __ctrl.UniqueName = "GenericField7Date"
        __ctrl.SortExpression = "GenericField7"
        __ctrl.HeaderText = "Field 7"
        ' Declaring the data type as DateTime makes the column's filtering treat the field as a
        ' date rather than text.
        __ctrl.DataType = GetType(System.DateTime)
        ' When the grid extracts values for editing, empty strings from this column are turned
        ' into null.
        __ctrl.ConvertEmptyStringToNull = true
        __ctrl.ItemStyle.Width = New System.Web.UI.WebControls.Unit(140, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.HeaderStyle.Width = New System.Web.UI.WebControls.Unit(140, System.Web.UI.WebControls.UnitType.Pixel)
        ' The 110-pixel filter box sits inside the 140-pixel column, which leaves room for the
        ' filter button beside it.
        __ctrl.FilterControlWidth = New System.Web.UI.WebControls.Unit(110, System.Web.UI.WebControls.UnitType.Pixel)
        ' Unlike the other Field 7 columns, filtering here is not applied straight from the filter
        ' box.
        __ctrl.AutoPostBackOnFilter = false
        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control414 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control414() As System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        ' This literal has 2 static strings and 1 bound string, so the cell text sits between two
        ' whitespace runs.
        __ctrl = New System.Web.UI.DataBoundLiteralControl(2,1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                            ")
        __ctrl.SetStaticString(1, vbCrLf & "                                        ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control414
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 111182, 219, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control414 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control414(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender,System.Web.UI.DataBoundLiteralControl)
        Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer,Telerik.Web.UI.GridItem)
        ' The cell shows Field 8 as HTML-encoded plain text, with &nbsp; when the field is empty
        ' so the cell still has content.
        target.SetDataBoundString(0, System.Convert.ToString(IIf(System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem,"GenericField8").ToString) = "", "&nbsp;", System.Web.HttpUtility.HtmlEncode(Me.Eval("GenericField8").ToString)), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control413 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control413(ByVal __ctrl as System.Web.UI.Control)
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl,System.Web.UI.IParserAccessor)
        Dim ctrl9 As System.Web.UI.DataBoundLiteralControl
        ctrl9 = __BuildControl__control414
        __parser.AddParsedSubObject(ctrl9)
    End Sub

    '''<summary>
    '''__BuildControl__control412 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control412() As Telerik.Web.UI.GridTemplateColumn
        Dim __ctrl As Telerik.Web.UI.GridTemplateColumn
        __ctrl = New Telerik.Web.UI.GridTemplateColumn
        ' This is the plain-text Field 8 column. The password-style Field 8 column below reuses
        ' the same DataField and SortExpression.
        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control413), Nothing)
        __ctrl.DataField = "GenericField8"
        __ctrl.UniqueName = "GenericField8"
        __ctrl.SortExpression = "GenericField8"
        __ctrl.HeaderText = "Field 8"
        __ctrl.DataType = GetType(System.String)
        __ctrl.AutoPostBackOnFilter = true
        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control417 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control417() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl
        __ctrl = New System.Web.UI.LiteralControl
        __ctrl.TemplateControl = Me
        ' This is the leading whitespace before the show/hide button in the password template.
        __ctrl.Text = vbCrLf & "                                            "
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 111848, 46, True})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control419 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control419() As System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        ' This literal has one static and one bound slot, and the static slot is never set, so the
        ' only output is the bound masked text.
        __ctrl = New System.Web.UI.DataBoundLiteralControl(1,1)
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control419
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 112689, 51, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control419 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control419(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender,System.Web.UI.DataBoundLiteralControl)
        Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer,Telerik.Web.UI.GridItem)
        ' The button's text is whatever MaskPassword returns for Field 8. The client click handler
        ' receives this same text as this.innerHTML.
        target.SetDataBoundString(0, System.Convert.ToString(MaskPassword(Me.Eval("GenericField8").ToString), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control418 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control418() As System.Web.UI.WebControls.LinkButton
        Dim __ctrl As System.Web.UI.WebControls.LinkButton
        Dim __parser As System.Web.UI.IParserAccessor
        __ctrl = New System.Web.UI.WebControls.LinkButton
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "MaskedGenericField8Button"
        __ctrl.CssClass = "wordwrap"
        __ctrl.ToolTip = "Click to Show or Hide Password"
        ' Returning false stops the LinkButton's own postback. The click is handled only by
        ' initiateShowHidePassword, which gets the button's client id and its current text.
        __ctrl.OnClientClick = "initiateShowHidePassword(this.id, this.innerHTML); return false;"
        __ctrl.Attributes("Style") = "margin-right: 13px; float: left; text-decoration: none; color: #777777; padding-right: 3px;"
        ' The masked-text literal is built first and added as the button's only child, so it
        ' becomes the button's rendered content.
        Dim ctrl10 As System.Web.UI.DataBoundLiteralControl = __BuildControl__control419
        __parser = CType(__ctrl,System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(ctrl10)
        ' A control raises its own DataBinding event before binding its children, so this handler
        ' runs before the masked-text handler of the literal inside the button.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control418
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 111894, 863, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control418 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control418(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As System.Web.UI.WebControls.LinkButton = CType(sender,System.Web.UI.WebControls.LinkButton)
        Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer,Telerik.Web.UI.GridItem)
        ' hiddenValues holds seven ¿-separated positions: PasswordID, encoded Title, an
        ' always-empty third position, the masked field, the strength text, encoded UserName and
        ' encoded Description. For example, ID 42, Title Mail, UserName bob and an empty
        ' Description give 42¿Mail¿¿masked¿strength¿bob¿. Any reader must go by position.
        target.Attributes("hiddenValues") = System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}¿{6}", Me.Eval("PasswordID"), System.Web.HttpUtility.HtmlEncode(Me.Eval("Title").ToString), "", MaskPassword(Me.Eval("GenericField8").ToString), GetPasswordStrengthText2(Me.Eval("GenericField8").ToString), System.Web.HttpUtility.HtmlEncode(Me.Eval("UserName").ToString), System.Web.HttpUtility.HtmlEncode(Me.Eval("Description").ToString)),System.Globalization.CultureInfo.CurrentCulture)
        ' An empty Field 8 stops the button from rendering at all. The clipboard div below instead
        ' stays in the markup with display:none.
        target.Visible = CType(IIf(System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem,"GenericField8").ToString) = "", "false", "true"),Boolean)
    End Sub

    '''<summary>
    '''__BuildControl__control420 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control420() As System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        ' This literal has 4 static and 3 bound strings. The bound slots fill the display style,
        ' the inner div's id and its commandargument, in that order.
        __ctrl = New System.Web.UI.DataBoundLiteralControl(4,3)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                            <div id=""d_clip_container"" style=""display: ")
        ' Bound string 1 is written inside the single-quoted id attribute that this static text
        ' opens.
        __ctrl.SetStaticString(1, ";"">" & vbCrLf & "                                                <div class=""multiple"" id='")
        ' clipValue is always written empty. Bound string 2 fills the double-quoted
        ' commandargument that this text opens.
        __ctrl.SetStaticString(2, "' clipValue="""" commandargument=""")
        __ctrl.SetStaticString(3, """ title=""Copy password to clipboard""></div>" & vbCrLf & "                                            </div>" & vbCrLf & "                                        ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control420
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 112757, 650, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control420 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control420(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender,System.Web.UI.DataBoundLiteralControl)
        Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer,Telerik.Web.UI.GridItem)
        ' This uses the same empty test as the link display values, so the copy control is hidden
        ' for rows with no Field 8 value.
        target.SetDataBoundString(0, System.Convert.ToString(IIf(System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem,"GenericField8").ToString) = "", "none", "block"), System.Globalization.CultureInfo.CurrentCulture))
        ' The inner div's id is the result of XOREncryption on the Field 8 value with the fixed
        ' key shown.
        target.SetDataBoundString(1, System.Convert.ToString(Passwordstate.Crypto.XOREncryption("9119", Me.Eval("GenericField8").ToString), System.Globalization.CultureInfo.CurrentCulture))
        ' commandargument holds five ¿-separated positions: the column's UniqueName, Title,
        ' Description, PasswordID and UserName. This order differs from hiddenValues, where
        ' PasswordID comes first and UserName comes before Description.
        target.SetDataBoundString(2, System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}", "GenericField8Password", System.Web.HttpUtility.HtmlEncode(Me.Eval("Title").ToString), System.Web.HttpUtility.HtmlEncode(Me.Eval("Description").ToString), Me.Eval("PasswordID"), System.Web.HttpUtility.HtmlEncode(Me.Eval("UserName").ToString)),System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control416 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control416(ByVal __ctrl as System.Web.UI.Control)
        ' The render order is whitespace, then the show/hide button, then the clipboard container.
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl,System.Web.UI.IParserAccessor)
        Dim ctrl11 As System.Web.UI.LiteralControl
        ctrl11 = __BuildControl__control417
        __parser.AddParsedSubObject(ctrl11)
        Dim ctrl12 As System.Web.UI.WebControls.LinkButton
        ctrl12 = __BuildControl__control418
        __parser.AddParsedSubObject(ctrl12)
        Dim ctrl13 As System.Web.UI.DataBoundLiteralControl
        ctrl13 = __BuildControl__control420
        __parser.AddParsedSubObject(ctrl13)
    End Sub

    '''<summary>
    '''__BuildControl__control415 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control415() As Telerik.Web.UI.GridTemplateColumn
        Dim __ctrl As Telerik.Web.UI.GridTemplateColumn
        __ctrl = New Telerik.Web.UI.GridTemplateColumn
        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control416), Nothing)
        __ctrl.DataField = "GenericField8"
        ' This UniqueName is the same string that the clipboard div puts first in its
        ' commandargument.
        __ctrl.UniqueName = "GenericField8Password"
        __ctrl.SortExpression = "GenericField8"
        __ctrl.HeaderText = "Field 8"
        __ctrl.DataType = GetType(System.String)
        __ctrl.AutoPostBackOnFilter = true
        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control423 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control423() As System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        ' This literal has 3 static and 2 bound strings: the script-encoded URL, then the display
        ' value. The display style sits on the anchor itself, which has no GridHyperlink class.
        __ctrl = New System.Web.UI.DataBoundLiteralControl(3,2)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                         <a href=""javascript: MM_openBrWindow('")
        __ctrl.SetStaticString(1, "');"" onmouseover=""status=''; return true;"" style=""display: ")
        ' The anchor's start tag ends here, so the controls that follow in the template render as
        ' its content.
        __ctrl.SetStaticString(2, ";"">" & vbCrLf & "                                                ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control423
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 114088, 289, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control423 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control423(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender,System.Web.UI.DataBoundLiteralControl)
        Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer,Telerik.Web.UI.GridItem)
        ' As with the Field 7 links, the URL goes into the quoted script argument, so it is passed
        ' through EncodeForScriptHref.
        target.SetDataBoundString(0, EncodeForScriptHref(Me.Eval("GenericField8")))
        ' An empty Field 8 gives "none", which hides this anchor together with its content.
        target.SetDataBoundString(1, System.Convert.ToString(IIf(System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem,"GenericField8").ToString) = "", "none", "block"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control424 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control424() As System.Web.UI.WebControls.Image
        Dim __ctrl As System.Web.UI.WebControls.Image
        __ctrl = New System.Web.UI.WebControls.Image
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        ' This is the Field 8 launch icon, built exactly like the Field 7 icon apart from its ID.
        __ctrl.ID = "LaunchURLImageGen8"
        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.ImageUrl = "/images/black-internet-16.png"
        __ctrl.Attributes("Style") = "vertical-align: text-top;"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control424
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 114430, 257, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Converts a value into text that can sit inside a quoted JavaScript string within a
    ''' javascript: href attribute.
    ''' </summary>
    Private Function ScriptHrefArgument(ByVal value As Object) As String
        ' Convert.ToString turns Nothing into an empty string, so a missing value produces an
        ' empty argument.
        Dim text As String = System.Convert.ToString(value, System.Globalization.CultureInfo.CurrentCulture)
        Return System.Web.HttpUtility.HtmlAttributeEncode(System.Web.HttpUtility.JavaScriptStringEncode(text).Replace("%", "\u0025"))
    End Function
End Class
End Namespace
