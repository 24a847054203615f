Imports System.Web
Imports System.Web.Caching
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports Telerik.Web.UI

Namespace ASP
Partial Public Class passwords_shared_viewpasswords_aspx
    '''<summary>
    '''__BuildControl__control272 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control272() As Telerik.Web.UI.GridTemplateColumn

        ' Builds the Field 1 column that shows GenericField1 as text. It is one of the five
        ' columns built here over that same data field, and UniqueName is what tells them apart.
        Dim __ctrl As Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl1 As New Telerik.Web.UI.GridTemplateColumn

        __ctrl = __ctrl1

        ' The grid calls __BuildControl__control273 through this builder once per data row to fill
        ' that row's cell. Passing Nothing as the second argument means no values are extracted
        ' back out of the template for two-way binding.
        __ctrl1.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control273), Nothing)
        __ctrl1.DataField = "GenericField1"
        ' UniqueName must differ between columns of one grid. The sibling columns over
        ' GenericField1 therefore use GenericField1Password, GenericField1URL1, GenericField1URL2
        ' and GenericField1Date, while their DataField and SortExpression still point at the same
        ' field.
        __ctrl1.UniqueName = "GenericField1"
        __ctrl1.SortExpression = "GenericField1"
        __ctrl1.HeaderText = "Field 1"
        __ctrl1.DataType = GetType(String)
        ' With AutoPostBackOnFilter true, committing text in the filter box posts back at once and
        ' applies Contains. Typing "bank" keeps rows whose GenericField1 holds "bank" anywhere,
        ' such as "mybank01".
        __ctrl1.AutoPostBackOnFilter = true
        __ctrl1.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControl__control277 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control277() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        ' Carries the line break and indentation that sit between template elements, so the
        ' rendered HTML keeps its layout. It has no data binding.
        Dim __ctrl1 As New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            ")

        __ctrl = __ctrl1


        __ctrl1.TemplateControl = Me

        ' Hands the control and a fixed set of tracing values to __PageInspector_SetTraceData. The
        ' same kind of call ends each literal and control builder here, and its numbers are left
        ' as they stand.
        Me.__PageInspector_SetTraceData(New Object() {__ctrl1, Nothing, 72303, 46, true})

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControl__control279 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control279() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        ' Created with one static slot and one data-bound slot. No static string is ever set, so
        ' the control renders only bound slot 0, which becomes the masked text inside the
        ' show/hide button.
        Dim __ctrl1 As New System.Web.UI.DataBoundLiteralControl(1, 1)

        __ctrl = __ctrl1

        ' The handler runs when the enclosing grid row data-binds, so the text is filled per row
        ' and not when the control is built.
        AddHandler __ctrl1.DataBinding, AddressOf __DataBinding__control279

        Me.__PageInspector_SetTraceData(New Object() {__ctrl1, Nothing, 73144, 51, false})

        Return __ctrl

    End Function

    '''<summary>
    '''__DataBinding__control279 method.
    '''</summary>
    Public Sub __DataBinding__control279(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        ' The cast assumes sender is the literal built in __BuildControl__control279, which is
        ' where this handler is wired.
        __ctrl = CType(sender, System.Web.UI.DataBoundLiteralControl)

        Dim Container As Telerik.Web.UI.GridItem

        ' CType throws InvalidCastException if the binding container is not a Telerik GridItem, so
        ' this literal has to stay inside a grid item template.
        Container = CType(__ctrl.BindingContainer, Telerik.Web.UI.GridItem)

        ' Me.Eval reads GenericField1 from the row currently being bound. A database null arrives
        ' as DBNull, whose ToString is an empty string, so MaskPassword then receives "" rather
        ' than Nothing.
        __ctrl.SetDataBoundString(0, System.Convert.ToString(MaskPassword(Me.Eval("GenericField1").ToString()), System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control278 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control278() As System.Web.UI.WebControls.LinkButton

        Dim __ctrl As System.Web.UI.WebControls.LinkButton

        ' The button's visible text is the masked value supplied by a child literal added below,
        ' not its Text property.
        Dim __ctrl1 As New System.Web.UI.WebControls.LinkButton

        __ctrl = __ctrl1


        __ctrl1.TemplateControl = Me

        __ctrl1.ApplyStyleSheetSkin(Me.Page)
        __ctrl1.ID = "MaskedGenericField1Button"
        __ctrl1.CssClass = "wordwrap"
        __ctrl1.ToolTip = "Click to Show or Hide Password"

        ' Returning false from the client script cancels the LinkButton's postback. A click is
        ' therefore handled only by initiateShowHidePassword, which receives the button's client
        ' id and its current inner HTML.
        __ctrl1.OnClientClick = "initiateShowHidePassword(this.id, this.innerHTML); return false;"

        ' Fixed inline style floats the button left with grey, undecorated text and a right
        ' margin, so it sits beside the clipboard block added after it.
        CType(__ctrl1, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "margin-right: 13px; float: left; text-decoration: none; color: #777777; padding-right: 3px;")


        ' Adding the masked literal as a parsed child makes it the link content, because a
        ' LinkButton that has child controls renders them in place of Text.
        Dim __parser As System.Web.UI.IParserAccessor = __ctrl1
        Dim __ctrl2 As System.Web.UI.DataBoundLiteralControl

        __ctrl2 = __BuildControl__control279()
        __parser.AddParsedSubObject(__ctrl2)

        ' Wired after the child is added. The child fills its own text, while this handler only
        ' sets an attribute and the visibility of the button itself.
        AddHandler __ctrl1.DataBinding, AddressOf __DataBinding__control278

        Me.__PageInspector_SetTraceData(New Object() {__ctrl1, Nothing, 72349, 863, false})

        Return __ctrl

    End Function

    '''<summary>
    '''__DataBinding__control278 method.
    '''</summary>
    Public Sub __DataBinding__control278(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim __ctrl As System.Web.UI.WebControls.LinkButton

        __ctrl = CType(sender, System.Web.UI.WebControls.LinkButton)

        Dim Container As Telerik.Web.UI.GridItem

        Container = CType(__ctrl.BindingContainer, Telerik.Web.UI.GridItem)

        ' hiddenValues packs seven fields joined by ¿ in fixed order: PasswordID, encoded Title,
        ' an always-empty slot, the masked value, the text from GetPasswordStrengthText2, encoded
        ' UserName and encoded Description. For PasswordID 42 and Title "A&B" the string starts
        ' "42¿A&amp;B¿¿", so anyone splitting on ¿ finds the masked value at index 3. The masked
        ' and strength values are placed without HTML encoding.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("hiddenValues", System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}¿{6}", Me.Eval("PasswordID"), System.Web.HttpUtility.HtmlEncode(Me.Eval("Title").ToString()), "", MaskPassword(Me.Eval("GenericField1").ToString()), GetPasswordStrengthText2(Me.Eval("GenericField1").ToString()), System.Web.HttpUtility.HtmlEncode(Me.Eval("UserName").ToString()), System.Web.HttpUtility.HtmlEncode(Me.Eval("Description").ToString())), System.Globalization.CultureInfo.CurrentCulture))
        ' HtmlEncode leaves an empty string empty, so this is a plain emptiness test. IIf yields
        ' the string "false" or "true", which CType turns into a Boolean. The button is hidden,
        ' and then not rendered at all, when the row has no GenericField1.
        __ctrl.Visible = CType(IIf(System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "GenericField1").ToString()) = "", "false", "true"), Boolean)

    End Sub

    '''<summary>
    '''__BuildControl__control280 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control280() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        ' Four static strings interleave with three bound slots as static0, bound0, static1,
        ' bound1, static2, bound2, static3. The result is a wrapper div whose display style is
        ' bound0, holding an inner div whose id is bound1 and whose commandargument is bound2.
        Dim __ctrl1 As New System.Web.UI.DataBoundLiteralControl(4, 3)

        __ctrl = __ctrl1


        __ctrl1.TemplateControl = Me


        __ctrl1.SetStaticString(0, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <div id=""d_clip_container"" style=""display: ")
        __ctrl1.SetStaticString(1, ";"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                <div class=""multiple"" id='")
        ' clipValue is written empty in the markup; nothing in this class fills it.
        __ctrl1.SetStaticString(2, "' clipValue="""" commandargument=""")
        __ctrl1.SetStaticString(3, """ title=""Copy password to clipboard""></div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")

        AddHandler __ctrl1.DataBinding, AddressOf __DataBinding__control280

        Me.__PageInspector_SetTraceData(New Object() {__ctrl1, Nothing, 73212, 650, false})

        Return __ctrl

    End Function

    '''<summary>
    '''__DataBinding__control280 method.
    '''</summary>
    Public Sub __DataBinding__control280(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        __ctrl = CType(sender, System.Web.UI.DataBoundLiteralControl)

        Dim Container As Telerik.Web.UI.GridItem

        Container = CType(__ctrl.BindingContainer, Telerik.Web.UI.GridItem)

        ' The wrapper shows as block only when GenericField1 has a value. For an empty field it
        ' gets display none, so the markup is still sent but nothing appears on screen.
        __ctrl.SetDataBoundString(0, System.Convert.ToString(IIf(System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "GenericField1").ToString()) = "", "none", "block"), System.Globalization.CultureInfo.CurrentCulture))
        ' The inner div's id is the result of Passwordstate.Crypto.XOREncryption, called with the
        ' fixed first argument and the field value. The result goes into the id attribute without
        ' HTML encoding.
        __ctrl.SetDataBoundString(1, System.Convert.ToString(Passwordstate.Crypto.XOREncryption("9119", Me.Eval("GenericField1").ToString()), System.Globalization.CultureInfo.CurrentCulture))
        ' commandargument holds five ¿-separated fields. The first is the literal
        ' "GenericField1Password", which matches the UniqueName of the column built in
        ' __BuildControl__control275, followed by encoded Title, encoded Description, PasswordID
        ' and encoded UserName. This order differs from hiddenValues on the button, where
        ' PasswordID comes first.
        __ctrl.SetDataBoundString(2, System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}", "GenericField1Password", System.Web.HttpUtility.HtmlEncode(Me.Eval("Title").ToString()), System.Web.HttpUtility.HtmlEncode(Me.Eval("Description").ToString()), Me.Eval("PasswordID"), System.Web.HttpUtility.HtmlEncode(Me.Eval("UserName").ToString())), System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control276 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control276(ByVal __ctrl As System.Web.UI.Control)

        ' Fills each row's cell of the password column. Children render in the order added:
        ' whitespace, then the show/hide button, then the clipboard block.
        Dim __parser As System.Web.UI.IParserAccessor = __ctrl
        Dim __ctrl1 As System.Web.UI.LiteralControl

        __ctrl1 = __BuildControl__control277()
        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As System.Web.UI.WebControls.LinkButton

        __ctrl2 = __BuildControl__control278()
        __parser.AddParsedSubObject(__ctrl2)

        Dim __ctrl3 As System.Web.UI.DataBoundLiteralControl

        __ctrl3 = __BuildControl__control280()
        __parser.AddParsedSubObject(__ctrl3)


    End Sub

    '''<summary>
    '''__BuildControl__control275 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control275() As Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl As Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl1 As New Telerik.Web.UI.GridTemplateColumn

        __ctrl = __ctrl1

        ' Uses the same data field, sort and Contains filter as the plain Field 1 column but with
        ' the masked-value template.
        __ctrl1.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control276), Nothing)
        __ctrl1.DataField = "GenericField1"
        ' This UniqueName is repeated as the first field of the clipboard commandargument, so
        ' changing one without the other breaks that match.
        __ctrl1.UniqueName = "GenericField1Password"
        __ctrl1.SortExpression = "GenericField1"
        __ctrl1.HeaderText = "Field 1"
        __ctrl1.DataType = GetType(String)
        __ctrl1.AutoPostBackOnFilter = true
        __ctrl1.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControl__control283 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control283() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        ' Three static strings surround two bound slots: the MM_openBrWindow argument and the
        ' anchor's display style. The anchor is left open here and its closing tag comes from
        ' __BuildControl__control285, so the icon added between them becomes the link content.
        ' Reordering the children in __BuildControl__control282 would break this markup.
        Dim __ctrl1 As New System.Web.UI.DataBoundLiteralControl(3, 2)

        __ctrl = __ctrl1


        __ctrl1.TemplateControl = Me


        __ctrl1.SetStaticString(0, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                         <a href=""javascript: MM_openBrWindow('")
        __ctrl1.SetStaticString(1, "');"" onmouseover=""status=''; return true;"" style=""display: ")
        __ctrl1.SetStaticString(2, ";"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                ")

        AddHandler __ctrl1.DataBinding, AddressOf __DataBinding__control283

        Me.__PageInspector_SetTraceData(New Object() {__ctrl1, Nothing, 74510, 289, false})

        Return __ctrl

    End Function

    '''<summary>
    '''__DataBinding__control283 method.
    '''</summary>
    Public Sub __DataBinding__control283(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        __ctrl = CType(sender, System.Web.UI.DataBoundLiteralControl)

        Dim Container As Telerik.Web.UI.GridItem

        Container = CType(__ctrl.BindingContainer, Telerik.Web.UI.GridItem)

        ' EncodeForScriptHref receives the raw Eval object rather than a string. Its result lands
        ' inside single quotes in a javascript: href.
        __ctrl.SetDataBoundString(0, EncodeForScriptHref(Me.Eval("GenericField1")))
        ' Hides the link with CSS when the field is empty. Unlike setting Visible, this still
        ' sends the anchor markup to the browser.
        __ctrl.SetDataBoundString(1, System.Convert.ToString(IIf(System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "GenericField1").ToString()) = "", "none", "block"), System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control284 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control284() As System.Web.UI.WebControls.Image

        Dim __ctrl As System.Web.UI.WebControls.Image

        Dim __ctrl1 As New System.Web.UI.WebControls.Image

        __ctrl = __ctrl1


        __ctrl1.TemplateControl = Me

        __ctrl1.ApplyStyleSheetSkin(Me.Page)
        __ctrl1.ID = "LaunchURLImageGen1"
        __ctrl1.BorderWidth = New System.Web.UI.WebControls.Unit(0.0R, System.Web.UI.WebControls.UnitType.Pixel)
        ' A root-relative path is used here, while the spacer below uses "~/", which Image
        ' resolves against the application root.
        __ctrl1.ImageUrl = "/images/black-internet-16.png"
        CType(__ctrl1, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "vertical-align: text-top;")

        AddHandler __ctrl1.DataBinding, AddressOf __DataBinding__control284

        Me.__PageInspector_SetTraceData(New Object() {__ctrl1, Nothing, 74852, 257, false})

        Return __ctrl

    End Function

    '''<summary>
    '''__DataBinding__control284 method.
    '''</summary>
    Public Sub __DataBinding__control284(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim __ctrl As System.Web.UI.WebControls.Image

        __ctrl = CType(sender, System.Web.UI.WebControls.Image)

        Dim Container As Telerik.Web.UI.GridItem

        Container = CType(__ctrl.BindingContainer, Telerik.Web.UI.GridItem)

        ' Sets the icon's tooltip per row from the HTML-encoded field value, so the tooltip is
        ' empty when the field is empty.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("title", System.Convert.ToString(System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "GenericField1").ToString()), System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control285 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control285() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        Dim __ctrl1 As New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                         </a>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")

        __ctrl = __ctrl1


        __ctrl1.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object() {__ctrl1, Nothing, 75109, 89, true})

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControl__control286 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control286() As System.Web.UI.WebControls.Image

        Dim __ctrl As System.Web.UI.WebControls.Image

        Dim __ctrl1 As New System.Web.UI.WebControls.Image

        __ctrl = __ctrl1


        __ctrl1.TemplateControl = Me

        __ctrl1.ApplyStyleSheetSkin(Me.Page)
        __ctrl1.ID = "URLFillerGen1"
        __ctrl1.BorderWidth = New System.Web.UI.WebControls.Unit(0.0R, System.Web.UI.WebControls.UnitType.Pixel)
        ' A blank spacer image that stands in for the link icon in rows where there is no value.
        __ctrl1.ImageUrl = "~/images/spacer.gif"
        CType(__ctrl1, System.Web.UI.IAttributeAccessor).SetAttribute("title", "")

        AddHandler __ctrl1.DataBinding, AddressOf __DataBinding__control286

        Me.__PageInspector_SetTraceData(New Object() {__ctrl1, Nothing, 75198, 248, false})

        Return __ctrl

    End Function

    '''<summary>
    '''__DataBinding__control286 method.
    '''</summary>
    Public Sub __DataBinding__control286(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim __ctrl As System.Web.UI.WebControls.Image

        __ctrl = CType(sender, System.Web.UI.WebControls.Image)

        Dim Container As Telerik.Web.UI.GridItem

        Container = CType(__ctrl.BindingContainer, Telerik.Web.UI.GridItem)

        ' This is the inverse of the anchor's display test. For "" the anchor gets display:none
        ' and the spacer is rendered to keep the cell filled. For any text the spacer is dropped
        ' and the anchor shows. CType converts the strings "True" and "False" to Boolean.
        __ctrl.Visible = CType(IIf(System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "GenericField1").ToString()) = "", "True", "False"), Boolean)

    End Sub

    '''<summary>
    '''__BuildControl__control287 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control287() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        Dim __ctrl1 As New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")

        __ctrl = __ctrl1


        __ctrl1.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object() {__ctrl1, Nothing, 75446, 42, true})

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControl__control282 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control282(ByVal __ctrl As System.Web.UI.Control)

        ' Children must stay in this order: the anchor opening, the icon, the anchor close, the
        ' spacer, then trailing whitespace. The opening and closing tags live in separate
        ' controls.
        Dim __parser As System.Web.UI.IParserAccessor = __ctrl
        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl

        __ctrl1 = __BuildControl__control283()
        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As System.Web.UI.WebControls.Image

        __ctrl2 = __BuildControl__control284()
        __parser.AddParsedSubObject(__ctrl2)

        Dim __ctrl3 As System.Web.UI.LiteralControl

        __ctrl3 = __BuildControl__control285()
        __parser.AddParsedSubObject(__ctrl3)

        Dim __ctrl4 As System.Web.UI.WebControls.Image

        __ctrl4 = __BuildControl__control286()
        __parser.AddParsedSubObject(__ctrl4)

        Dim __ctrl5 As System.Web.UI.LiteralControl

        __ctrl5 = __BuildControl__control287()
        __parser.AddParsedSubObject(__ctrl5)

    End Sub

    '''<summary>
    '''__BuildControl__control281 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control281() As Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl As Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl1 As New Telerik.Web.UI.GridTemplateColumn

        __ctrl = __ctrl1

        ' The link-icon column over GenericField1 centers both header and cells, so the icon or
        ' spacer sits in the middle.
        __ctrl1.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control282), Nothing)
        __ctrl1.DataField = "GenericField1"
        __ctrl1.UniqueName = "GenericField1URL1"
        __ctrl1.SortExpression = "GenericField1"
        __ctrl1.HeaderText = "Field 1"
        __ctrl1.DataType = GetType(String)
        __ctrl1.AutoPostBackOnFilter = true
        __ctrl1.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
        __ctrl1.HeaderStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl1.ItemStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Center

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControl__control290 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control290() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        ' Three static strings with two bound slots: static0 opens the anchor, bound0 is the
        ' script argument, static1 ends the opening tag, bound1 is the link text and static2
        ' closes the anchor. Unlike the icon column, the whole anchor lives inside this one
        ' control.
        Dim __ctrl1 As New System.Web.UI.DataBoundLiteralControl(3, 2)

        __ctrl = __ctrl1


        __ctrl1.TemplateControl = Me


        __ctrl1.SetStaticString(0, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <a href=""javascript: MM_openBrWindow('")
        __ctrl1.SetStaticString(1, "');"" class=""GridHyperlink"" onmouseover=""status=''; return true;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                ")
        __ctrl1.SetStaticString(2, "</a>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")

        AddHandler __ctrl1.DataBinding, AddressOf __DataBinding__control290

        Me.__PageInspector_SetTraceData(New Object() {__ctrl1, Nothing, 75888, 495, false})

        Return __ctrl

    End Function

    '''<summary>
    '''__DataBinding__control290 method.
    '''</summary>
    Public Sub __DataBinding__control290(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        __ctrl = CType(sender, System.Web.UI.DataBoundLiteralControl)

        Dim Container As Telerik.Web.UI.GridItem

        Container = CType(__ctrl.BindingContainer, Telerik.Web.UI.GridItem)

        __ctrl.SetDataBoundString(0, EncodeForScriptHref(Me.Eval("GenericField1")))
        ' When the encoded value is empty, the link text becomes &nbsp; so the anchor still has
        ' content. Otherwise the text is the HTML-encoded value, so "x<y" is sent as "x&lt;y".
        __ctrl.SetDataBoundString(1, System.Convert.ToString(IIf(System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "GenericField1").ToString()) Is System.DBNull.Value Or System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "GenericField1").ToString()) = "", "&nbsp;", System.Web.HttpUtility.HtmlEncode(Me.Eval("GenericField1"))), System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control289 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control289(ByVal __ctrl As System.Web.UI.Control)

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl
        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl

        ' The text-link cell has a single child that renders the whole anchor.
        __ctrl1 = __BuildControl__control290()
        __parser.AddParsedSubObject(__ctrl1)


    End Sub

    '''<summary>
    '''__BuildControl__control288 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control288() As Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl As Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl1 As New Telerik.Web.UI.GridTemplateColumn

        __ctrl = __ctrl1

        ' Same data, sort and filter setup as the icon column, but it shows the value as link text
        ' and keeps the default alignment.
        __ctrl1.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control289), Nothing)
        __ctrl1.DataField = "GenericField1"
        __ctrl1.UniqueName = "GenericField1URL2"
        __ctrl1.SortExpression = "GenericField1"
        __ctrl1.HeaderText = "Field 1"
        __ctrl1.DataType = GetType(String)
        __ctrl1.AutoPostBackOnFilter = true
        __ctrl1.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControl__control291 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control291() As Telerik.Web.UI.GridDateTimeColumn

        Dim __ctrl As Telerik.Web.UI.GridDateTimeColumn

        Dim __ctrl1 As New Telerik.Web.UI.GridDateTimeColumn

        __ctrl = __ctrl1


        ' A fifth view of GenericField1, this time as a date, again kept apart from the others by
        ' its UniqueName.
        __ctrl1.DataField = "GenericField1"
        __ctrl1.UniqueName = "GenericField1Date"
        __ctrl1.SortExpression = "GenericField1"
        __ctrl1.HeaderText = "Field 1"
        ' The DateTime data type makes the column treat the field as dates.
        ' ConvertEmptyStringToNull is set so an empty string is handled as null.
        __ctrl1.DataType = GetType(System.DateTime)
        __ctrl1.ConvertEmptyStringToNull = true
        __ctrl1.ItemStyle.Width = New System.Web.UI.WebControls.Unit(140.0R, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl1.HeaderStyle.Width = New System.Web.UI.WebControls.Unit(140.0R, System.Web.UI.WebControls.UnitType.Pixel)
        ' The 110 px filter box leaves 30 px spare inside the 140 px header and item width.
        __ctrl1.FilterControlWidth = New System.Web.UI.WebControls.Unit(110.0R, System.Web.UI.WebControls.UnitType.Pixel)
        ' Unlike the other columns here, AutoPostBackOnFilter is false, so typing in the filter
        ' box does not post back and filter by itself.
        __ctrl1.AutoPostBackOnFilter = false
        __ctrl1.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControl__control294 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control294() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        ' Two static whitespace strings wrap one bound slot, giving static0, bound0, static1.
        Dim __ctrl1 As New System.Web.UI.DataBoundLiteralControl(2, 1)

        __ctrl = __ctrl1


        __ctrl1.TemplateControl = Me


        __ctrl1.SetStaticString(0, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            ")
        __ctrl1.SetStaticString(1, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")

        AddHandler __ctrl1.DataBinding, AddressOf __DataBinding__control294

        Me.__PageInspector_SetTraceData(New Object() {__ctrl1, Nothing, 77410, 219, false})

        Return __ctrl

    End Function

    '''<summary>
    '''__DataBinding__control294 method.
    '''</summary>
    Public Sub __DataBinding__control294(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        __ctrl = CType(sender, System.Web.UI.DataBoundLiteralControl)

        Dim Container As Telerik.Web.UI.GridItem

        Container = CType(__ctrl.BindingContainer, Telerik.Web.UI.GridItem)

        ' The emptiness test reads the row through DataBinder.Eval on the container, while the
        ' value comes from Me.Eval on the same row. An empty GenericField2 renders &nbsp; so the
        ' cell is not blank; any other value is HTML-encoded, so "a&b" is sent as "a&amp;b".
        __ctrl.SetDataBoundString(0, System.Convert.ToString(IIf(System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "GenericField2").ToString()) = "", "&nbsp;", System.Web.HttpUtility.HtmlEncode(Me.Eval("GenericField2").ToString())), System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control293 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control293(ByVal __ctrl As System.Web.UI.Control)

        ' The Field 2 cell holds one child, the bound literal with its surrounding whitespace.
        Dim __parser As System.Web.UI.IParserAccessor = __ctrl
        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl

        __ctrl1 = __BuildControl__control294()
        __parser.AddParsedSubObject(__ctrl1)


    End Sub

    '''<summary>
    '''__BuildControl__control292 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control292() As Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl As Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl1 As New Telerik.Web.UI.GridTemplateColumn

        __ctrl = __ctrl1

        ' Field 2 column over GenericField2, with the same Contains filter and immediate filter
        ' postback as the Field 1 text column.
        __ctrl1.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control293), Nothing)
        __ctrl1.DataField = "GenericField2"
        __ctrl1.UniqueName = "GenericField2"
        __ctrl1.SortExpression = "GenericField2"
        __ctrl1.HeaderText = "Field 2"
        __ctrl1.DataType = GetType(String)
        __ctrl1.AutoPostBackOnFilter = true
        __ctrl1.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControl__control297 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control297() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        ' Whitespace-only literal that keeps the markup layout between template elements.
        Dim __ctrl1 As New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            ")

        __ctrl = __ctrl1


        __ctrl1.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object() {__ctrl1, Nothing, 78076, 46, true})

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControl__control299 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control299() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        ' Same shape as the literal in __BuildControl__control279: one bound slot and no static
        ' text. Its output is filled by __DataBinding__control299 when the row binds.
        Dim __ctrl1 As New System.Web.UI.DataBoundLiteralControl(1, 1)

        __ctrl = __ctrl1

        AddHandler __ctrl1.DataBinding, AddressOf __DataBinding__control299

        Me.__PageInspector_SetTraceData(New Object() {__ctrl1, Nothing, 78917, 51, false})

        Return __ctrl

    End Function



End Class
End Namespace
