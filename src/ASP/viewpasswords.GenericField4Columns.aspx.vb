Option Strict On
Option Explicit On


Namespace ASP
Partial Public Class passwords_shared_viewpasswords_aspx
    ''' <summary>
    ''' Builds the clipboard block for the Field 4 password cell. A DataBoundLiteralControl with 4
    ''' static and 3 bound slots renders them interleaved: static 0, bound 0, static 1, bound 1,
    ''' static 2, bound 2, static 3. Bound 0 therefore lands in the outer div's display style, bound
    ''' 1 in the inner div's id attribute, and bound 2 in its commandargument attribute. The counts
    ''' passed to the constructor must match the SetStaticString indices here and the
    ''' SetDataBoundString indices in the handler.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control340() As System.Web.UI.DataBoundLiteralControl
        Dim ctrl As New System.Web.UI.DataBoundLiteralControl(4, 3)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                            <div id=""d_clip_container"" style=""display: ")
        ctrl.SetStaticString(1, ";"">" & vbCrLf & "                                                <div class=""multiple"" id='")
        ctrl.SetStaticString(2, "' clipValue="""" commandargument=""")
        ctrl.SetStaticString(3, """ title=""Copy password to clipboard""></div>" & vbCrLf & "                                            </div>" & vbCrLf & "                                        ")
        ' The bound slots stay empty until DataBinding fires for the row, when the handler fills
        ' them from that row's data item.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control340
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 90302, 650, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Fills the three bound slots of the Field 4 clipboard block for one grid row.
    ''' BindingContainer must be a Telerik GridItem, or the CType throws. The field must also be
    ''' present and not Nothing, because ToString is called on it directly; a DBNull value converts
    ''' to an empty string.
    ''' </summary>
    Public Sub __DataBinding__control340(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, Global.Telerik.Web.UI.GridItem)
        ' An empty field hides the whole block. For example, a DBNull GenericField4 gives "" and
        ' display becomes none, while any non-empty value gives block. HtmlEncode never turns a
        ' non-empty string into an empty one, so the test is the same as testing the raw value.
        ' IIf evaluates both arguments, which costs nothing here because both are constants.
        target.SetDataBoundString(0, System.Convert.ToString(IIf(System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem, "GenericField4").ToString()) = "", "none", "block"), System.Globalization.CultureInfo.CurrentCulture))
        ' The inner div's id receives the field value transformed by Crypto.XOREncryption rather
        ' than the plain text.
        target.SetDataBoundString(1, System.Convert.ToString(Passwordstate.Crypto.XOREncryption("9119", Me.Eval("GenericField4").ToString()), System.Globalization.CultureInfo.CurrentCulture))
        ' The commandargument is a ¿-separated list with fixed positions: the text
        ' GenericField4Password, Title, Description, PasswordID, UserName. Title, Description and
        ' UserName are HTML-encoded; PasswordID goes in as is. The first entry repeats the
        ' UniqueName of the Field 4 password column.
        target.SetDataBoundString(2, System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}", "GenericField4Password", System.Web.HttpUtility.HtmlEncode(Me.Eval("Title").ToString()), System.Web.HttpUtility.HtmlEncode(Me.Eval("Description").ToString()), Me.Eval("PasswordID"), System.Web.HttpUtility.HtmlEncode(Me.Eval("UserName").ToString())), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds the item template for the Field 4 password column and runs once per row when the grid
    ''' instantiates the template. Children render in the order they are added: a leading literal,
    ''' the link button, then the clipboard block from __BuildControl__control340.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control336(ByVal __ctrl As System.Web.UI.Control)
        Dim literal As System.Web.UI.LiteralControl = Me.__BuildControl__control337()
        Dim button As System.Web.UI.WebControls.LinkButton
        Dim boundLiteral As System.Web.UI.DataBoundLiteralControl
        Dim parser As System.Web.UI.IParserAccessor = __ctrl
        parser.AddParsedSubObject(literal)
        button = Me.__BuildControl__control338()
        parser.AddParsedSubObject(button)
        boundLiteral = Me.__BuildControl__control340()
        parser.AddParsedSubObject(boundLiteral)
    End Sub

    ''' <summary>
    ''' Defines the Field 4 password column. The same GenericField4 data field also backs the two
    ''' URL columns and the date column below. They share DataField, SortExpression and header text
    ''' and differ only in UniqueName, which the grid uses to tell columns apart, so each UniqueName
    ''' must stay distinct.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control335() As Global.Telerik.Web.UI.GridTemplateColumn
        Dim ctrl As New Global.Telerik.Web.UI.GridTemplateColumn()
        ' The template delegate runs for each grid item. Passing Nothing as the second argument
        ' supplies no extraction method, so the template only displays values and does not read
        ' any back.
        ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control336), Nothing)
        ctrl.DataField = "GenericField4"
        ctrl.UniqueName = "GenericField4Password"
        ctrl.SortExpression = "GenericField4"
        ctrl.HeaderText = "Field 4"
        ctrl.DataType = GetType(String)
        ' Text columns post back as soon as a filter value is entered, and keep rows whose field
        ' contains the typed text.
        ctrl.AutoPostBackOnFilter = True
        ctrl.CurrentFilterFunction = Global.Telerik.Web.UI.GridKnownFunction.Contains
        Return ctrl
    End Function

    ''' <summary>
    ''' Opens the launch anchor for the Field 4 URL1 cell. With 3 static and 2 bound slots the
    ''' output is: the anchor start, the encoded URL as the MM_openBrWindow('...') argument, the
    ''' middle text, the display value, then the tag close. The anchor is left open here;
    ''' __BuildControl__control345 supplies the closing &lt;/a&gt; after the icon, so the markup is
    ''' only well formed in the add order that __BuildControl__control342 uses.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control343() As System.Web.UI.DataBoundLiteralControl
        Dim ctrl As New System.Web.UI.DataBoundLiteralControl(3, 2)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                         <a href=""javascript: MM_openBrWindow('")
        ctrl.SetStaticString(1, "');"" onmouseover=""status=''; return true;"" style=""display: ")
        ctrl.SetStaticString(2, ";"">" & vbCrLf & "                                                ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control343
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 91561, 289, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Fills the URL1 anchor for one row. The value goes through EncodeForScriptHref because it
    ''' sits in a single-quoted JavaScript string inside a double-quoted href. The display slot uses
    ''' the same empty test as the clipboard block, so an empty field gives display: none and hides
    ''' both the anchor and its icon.
    ''' </summary>
    Public Sub __DataBinding__control343(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, Global.Telerik.Web.UI.GridItem)
        target.SetDataBoundString(0, EncodeForScriptHref(Me.Eval("GenericField4")))
        target.SetDataBoundString(1, System.Convert.ToString(IIf(System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem, "GenericField4").ToString()) = "", "none", "block"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub


    ''' <summary>
    ''' Builds the launch icon that sits inside the anchor. The skin is applied before the explicit
    ''' properties, so the ID, border, image and style set here override skin values. The image path
    ''' starts with /, so it is rooted at the site and not resolved against the application path.
    ''' The fixed ID repeats on every row, and each grid item, as a naming container, keeps these
    ''' IDs apart.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control344() As System.Web.UI.WebControls.Image
        Dim ctrl As New System.Web.UI.WebControls.Image()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "LaunchURLImageGen4"
        ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0R, System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.ImageUrl = "/images/black-internet-16.png"
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "vertical-align: text-top;")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control344
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 91903, 257, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Sets the icon tooltip to the HTML-encoded field value, so hovering shows the URL text. When
    ''' the field is empty the title is empty, and the enclosing anchor is hidden anyway.
    ''' </summary>
    Public Sub __DataBinding__control344(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Dim target As System.Web.UI.WebControls.Image = CType(sender, System.Web.UI.WebControls.Image)
        Container = CType(target.BindingContainer, Global.Telerik.Web.UI.GridItem)
        CType(target, System.Web.UI.IAttributeAccessor).SetAttribute("title", System.Convert.ToString(System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem, "GenericField4").ToString()), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Static text that closes the anchor opened by __BuildControl__control343. It has no bound
    ''' part, so it needs no DataBinding handler.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control345() As System.Web.UI.LiteralControl
        Dim ctrl As New System.Web.UI.LiteralControl(vbCrLf & "                                         </a>" & vbCrLf & "                                        ")
        ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 92160, 89, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds a spacer image for rows whose URL is empty. Its ~/ path is resolved against the
    ''' application root through the TemplateControl set here.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control346() As System.Web.UI.WebControls.Image
        Dim ctrl As New System.Web.UI.WebControls.Image()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "URLFillerGen4"
        ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0R, System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.ImageUrl = "~/images/spacer.gif"
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("title", "")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control346
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 92249, 248, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Shows the spacer only when the field is empty. An empty value makes IIf return "True", which
    ''' CBool parses to True; any other value returns "False". This is the inverse of the anchor's
    ''' display test, so each row shows either the launch link or the spacer, never both.
    ''' </summary>
    Public Sub __DataBinding__control346(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Dim target As System.Web.UI.WebControls.Image = CType(sender, System.Web.UI.WebControls.Image)
        Container = CType(target.BindingContainer, Global.Telerik.Web.UI.GridItem)
        target.Visible = CBool(IIf(System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem, "GenericField4").ToString()) = "", "True", "False"))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control347() As System.Web.UI.LiteralControl
        Dim ctrl As New System.Web.UI.LiteralControl(vbCrLf & "                                        ")
        ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 92497, 42, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the Field 4 URL1 template. AddParsedSubObject appends children in call order, and
    ''' that order is required: the open anchor, the icon inside it, the closing literal, then the
    ''' spacer and trailing whitespace outside the anchor.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control342(ByVal __ctrl As System.Web.UI.Control)
        Dim boundLiteral As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control343()
        Dim launchImage As System.Web.UI.WebControls.Image
        Dim closingLiteral As System.Web.UI.LiteralControl
        Dim fillerImage As System.Web.UI.WebControls.Image
        Dim trailingLiteral As System.Web.UI.LiteralControl
        Dim parser As System.Web.UI.IParserAccessor = __ctrl
        parser.AddParsedSubObject(boundLiteral)
        launchImage = Me.__BuildControl__control344()
        parser.AddParsedSubObject(launchImage)
        closingLiteral = Me.__BuildControl__control345()
        parser.AddParsedSubObject(closingLiteral)
        fillerImage = Me.__BuildControl__control346()
        parser.AddParsedSubObject(fillerImage)
        trailingLiteral = Me.__BuildControl__control347()
        parser.AddParsedSubObject(trailingLiteral)
    End Sub

    ''' <summary>
    ''' Defines the Field 4 URL1 column, the icon-only link variant, centred in both header and
    ''' cells.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control341() As Global.Telerik.Web.UI.GridTemplateColumn
        Dim ctrl As New Global.Telerik.Web.UI.GridTemplateColumn()
        ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control342), Nothing)
        ctrl.DataField = "GenericField4"
        ctrl.UniqueName = "GenericField4URL1"
        ctrl.SortExpression = "GenericField4"
        ctrl.HeaderText = "Field 4"
        ctrl.DataType = GetType(String)
        ctrl.AutoPostBackOnFilter = True
        ctrl.CurrentFilterFunction = Global.Telerik.Web.UI.GridKnownFunction.Contains
        ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
        ctrl.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
        Return ctrl
    End Function

    ''' <summary>
    ''' Renders the Field 4 URL2 cell as a single anchor whose visible text is the field value. The
    ''' slot order is: anchor start, encoded URL as the script argument, anchor middle with class
    ''' GridHyperlink, link text, closing tag.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control350() As System.Web.UI.DataBoundLiteralControl
        Dim ctrl As New System.Web.UI.DataBoundLiteralControl(3, 2)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                            <a href=""javascript: MM_openBrWindow('")
        ctrl.SetStaticString(1, "');"" class=""GridHyperlink"" onmouseover=""status=''; return true;"">" & vbCrLf & "                                                ")
        ctrl.SetStaticString(2, "</a>" & vbCrLf & "                                        ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control350
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 92939, 471, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Fills the URL2 anchor. Unlike the URL1 variant, this anchor is never hidden; an empty field
    ''' shows a non-breaking space as its link text instead.
    ''' </summary>
    Public Sub __DataBinding__control350(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, Global.Telerik.Web.UI.GridItem)
        target.SetDataBoundString(0, EncodeForScriptHref(Me.Eval("GenericField4")))
        ' The link text is &nbsp; when the field's ToString is empty, which includes DBNull;
        ' otherwise it is the HTML-encoded value, so a&b renders as a&amp;b. IIf evaluates both
        ' branches, so the encoded value is computed even for empty fields.
        target.SetDataBoundString(1, System.Convert.ToString(IIf(System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem, "GenericField4").ToString()) Is System.DBNull.Value Or System.Web.UI.DataBinder.Eval(Container.DataItem, "GenericField4").ToString() = "", "&nbsp;", System.Web.HttpUtility.HtmlEncode(Me.Eval("GenericField4"))), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control349(ByVal __ctrl As System.Web.UI.Control)
        Dim boundLiteral As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control350()
        Dim parser As System.Web.UI.IParserAccessor = __ctrl
        parser.AddParsedSubObject(boundLiteral)
    End Sub

    ''' <summary>
    ''' Defines the Field 4 URL2 column, the text-link variant, with the same data field and sort
    ''' expression as the other Field 4 columns.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control348() As Global.Telerik.Web.UI.GridTemplateColumn
        Dim ctrl As New Global.Telerik.Web.UI.GridTemplateColumn()
        ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control349), Nothing)
        ctrl.DataField = "GenericField4"
        ctrl.UniqueName = "GenericField4URL2"
        ctrl.SortExpression = "GenericField4"
        ctrl.HeaderText = "Field 4"
        ctrl.DataType = GetType(String)
        ctrl.AutoPostBackOnFilter = True
        ctrl.CurrentFilterFunction = Global.Telerik.Web.UI.GridKnownFunction.Contains
        Return ctrl
    End Function

    ''' <summary>
    ''' Defines the Field 4 date column. Header and cells are fixed at 140 px and the filter box at
    ''' 110 px, leaving 140 − 110 = 30 px of the cell beside the box. ConvertEmptyStringToNull turns
    ''' empty strings into null rather than parsing them as dates. Unlike the text columns,
    ''' filtering does not post back automatically.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control351() As Global.Telerik.Web.UI.GridDateTimeColumn
        Dim ctrl As New Global.Telerik.Web.UI.GridDateTimeColumn()
        ctrl.DataField = "GenericField4"
        ctrl.UniqueName = "GenericField4Date"
        ctrl.SortExpression = "GenericField4"
        ctrl.HeaderText = "Field 4"
        ctrl.DataType = GetType(System.DateTime)
        ctrl.ConvertEmptyStringToNull = True
        ctrl.ItemStyle.Width = New System.Web.UI.WebControls.Unit(140R, System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.HeaderStyle.Width = New System.Web.UI.WebControls.Unit(140R, System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.FilterControlWidth = New System.Web.UI.WebControls.Unit(110R, System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.AutoPostBackOnFilter = False
        ctrl.CurrentFilterFunction = Global.Telerik.Web.UI.GridKnownFunction.Contains
        Return ctrl
    End Function

    ''' <summary>
    ''' Renders the Field 5 plain-text cell as whitespace, the value, then whitespace.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control354() As System.Web.UI.DataBoundLiteralControl
        Dim ctrl As New System.Web.UI.DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                            ")
        ctrl.SetStaticString(1, vbCrLf & "                                        ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control354
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 94332, 219, False})
        Return ctrl
    End Function

    Public Sub __DataBinding__control354(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, Global.Telerik.Web.UI.GridItem)
        ' Writes &nbsp; for an empty or DBNull GenericField5 so the cell never renders blank;
        ' otherwise it writes the HTML-encoded value, so <b> renders as &lt;b&gt;.
        target.SetDataBoundString(0, System.Convert.ToString(IIf(System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem, "GenericField5").ToString()) = "", "&nbsp;", System.Web.HttpUtility.HtmlEncode(Me.Eval("GenericField5").ToString())), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Item template for the Field 5 text column, which holds only the bound literal.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control353(ByVal __ctrl As System.Web.UI.Control)
        Dim boundLiteral As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control354()
        Dim parser As System.Web.UI.IParserAccessor = __ctrl
        parser.AddParsedSubObject(boundLiteral)
    End Sub

    ''' <summary>
    ''' Defines the plain Field 5 text column. Its UniqueName equals the data field name, while the
    ''' Field 5 password and URL columns add a suffix to it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control352() As Global.Telerik.Web.UI.GridTemplateColumn
        Dim ctrl As New Global.Telerik.Web.UI.GridTemplateColumn()
        ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control353), Nothing)
        ctrl.DataField = "GenericField5"
        ctrl.UniqueName = "GenericField5"
        ctrl.SortExpression = "GenericField5"
        ctrl.HeaderText = "Field 5"
        ctrl.DataType = GetType(String)
        ctrl.AutoPostBackOnFilter = True
        ctrl.CurrentFilterFunction = Global.Telerik.Web.UI.GridKnownFunction.Contains
        Return ctrl
    End Function

    ''' <summary>
    ''' Leading whitespace for the Field 5 password cell, added before the show/hide button.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control357() As System.Web.UI.LiteralControl
        Dim ctrl As New System.Web.UI.LiteralControl(vbCrLf & "                                            ")
        ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 94998, 46, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Holds the Field 5 content of the link button. It has 1 static and 1 bound slot, and no
    ''' static string is set, so only the bound value renders.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control359() As System.Web.UI.DataBoundLiteralControl
        Dim ctrl As New System.Web.UI.DataBoundLiteralControl(1, 1)
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control359
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 95839, 51, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Writes MaskPassword's result for the value instead of the stored text. The value must not be
    ''' Nothing, because ToString is called on it.
    ''' </summary>
    Public Sub __DataBinding__control359(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer, Global.Telerik.Web.UI.GridItem)
        target.SetDataBoundString(0, System.Convert.ToString(MaskPassword(Me.Eval("GenericField5").ToString()), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds the Field 5 show/hide link button. The client click passes the element id and its
    ''' current inner HTML to initiateShowHidePassword. The return false cancels the postback a
    ''' LinkButton would otherwise make. The bound literal is added as the button's child, so it
    ''' becomes the button's content.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control358() As System.Web.UI.WebControls.LinkButton
        Dim ctrl As New System.Web.UI.WebControls.LinkButton()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "MaskedGenericField5Button"
        ctrl.CssClass = "wordwrap"
        ctrl.ToolTip = "Click to Show or Hide Password"
        ctrl.OnClientClick = "initiateShowHidePassword(this.id, this.innerHTML); return false;"
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "margin-right: 13px; float: left; text-decoration: none; color: #777777; padding-right: 3px;")
        Dim boundLiteral As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control359()
        Dim parser As System.Web.UI.IParserAccessor = ctrl
        parser.AddParsedSubObject(boundLiteral)
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control358
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 95044, 863, False})
        Return ctrl
    End Function

    Public Sub __DataBinding__control358(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Dim target As System.Web.UI.WebControls.LinkButton = CType(sender, System.Web.UI.WebControls.LinkButton)
        Container = CType(target.BindingContainer, Global.Telerik.Web.UI.GridItem)
        ' hiddenValues is a ¿-separated list with seven fixed positions: PasswordID, encoded
        ' Title, an always-empty entry, MaskPassword's result, GetPasswordStrengthText2's result
        ' for the raw value, encoded UserName, encoded Description. This order differs from the
        ' clipboard commandargument, which puts Title and Description before PasswordID and
        ' UserName.
        CType(target, System.Web.UI.IAttributeAccessor).SetAttribute("hiddenValues", System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}¿{6}", Me.Eval("PasswordID"), System.Web.HttpUtility.HtmlEncode(Me.Eval("Title").ToString()), "", MaskPassword(Me.Eval("GenericField5").ToString()), GetPasswordStrengthText2(Me.Eval("GenericField5").ToString()), System.Web.HttpUtility.HtmlEncode(Me.Eval("UserName").ToString()), System.Web.HttpUtility.HtmlEncode(Me.Eval("Description").ToString())), System.Globalization.CultureInfo.CurrentCulture))
        ' An empty field yields "false" and hides the button, so neither its content nor
        ' hiddenValues is rendered. CBool parses the lowercase strings without regard to case.
        target.Visible = CBool(IIf(System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem, "GenericField5").ToString()) = "", "false", "true"))
    End Sub

    ''' <summary>
    ''' Builds the Field 5 clipboard block with the same slot layout as __BuildControl__control340.
    ''' Its handler, __DataBinding__control360, fills the slots from GenericField5.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control360() As System.Web.UI.DataBoundLiteralControl
        Dim ctrl As New System.Web.UI.DataBoundLiteralControl(4, 3)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                            <div id=""d_clip_container"" style=""display: ")
        ctrl.SetStaticString(1, ";"">" & vbCrLf & "                                                <div class=""multiple"" id='")
        ctrl.SetStaticString(2, "' clipValue="""" commandargument=""")
        ctrl.SetStaticString(3, """ title=""Copy password to clipboard""></div>" & vbCrLf & "                                            </div>" & vbCrLf & "                                        ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control360
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 95907, 650, False})
        Return ctrl
    End Function

End Class
End Namespace
