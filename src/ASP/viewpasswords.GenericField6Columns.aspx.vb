Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Globalization
Imports Telerik.Web.UI

Namespace ASP
    Partial Public Class passwords_shared_viewpasswords_aspx
        ''' <summary>
        ''' Builds the Telerik grid columns that show GenericField6 and GenericField7 for each
        ''' password row. Each column builder gives the grid a template Sub through a
        ''' CompiledBindableTemplateBuilder. The grid runs that Sub once per item, and the Sub calls
        ''' the per-control builders and appends their results in render order through
        ''' IParserAccessor.AddParsedSubObject. Controls that show row data attach a DataBinding
        ''' handler, which casts the BindingContainer to a GridItem and fills
        ''' DataBoundLiteralControl slots or attributes from the row with DataBinder.Eval and
        ''' Me.Eval. GenericField6 gets four alternative columns over the same data field, told
        ''' apart only by UniqueName. GenericField7 gets a plain-text column and a masked-password
        ''' column with a show/hide link button and a copy-to-clipboard element.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control375() As Telerik.Web.UI.GridTemplateColumn
            ' The column binds, sorts and filters on GenericField6 as a string, and the filter box
            ' posts back and applies Contains by itself. Its UniqueName "GenericField6Password" is
            ' the only setting that separates it from the three other GenericField6 columns below,
            ' which share DataField, SortExpression and HeaderText, so UniqueName values must stay
            ' distinct.
            Dim ctrl As Telerik.Web.UI.GridTemplateColumn = New Telerik.Web.UI.GridTemplateColumn()
            ' The cell content of each data row comes from __BuildControl__control376, which the
            ' grid runs once per item through this template builder.
            ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control376), Nothing)
            ctrl.DataField = "GenericField6"
            ctrl.UniqueName = "GenericField6Password"
            ctrl.SortExpression = "GenericField6"
            ctrl.HeaderText = "Field 6"
            ctrl.DataType = GetType(String)
            ctrl.AutoPostBackOnFilter = True
            ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control383() As System.Web.UI.DataBoundLiteralControl
            ' Three static strings and two data-bound slots render interleaved as static0, slot0,
            ' static1, slot1, static2, so this literal emits only the opening anchor tag. The
            ' anchor is closed by the literal from __BuildControl__control385, after the launch
            ' image.
            Dim ctrl As System.Web.UI.DataBoundLiteralControl = New System.Web.UI.DataBoundLiteralControl(3, 2)
            ctrl.TemplateControl = Me
            ' Slot 0 lands inside the single-quoted argument of MM_openBrWindow in a javascript:
            ' href, and the handler fills it through EncodeForScriptHref, so the quoting here and
            ' that encoder must stay in step.
            ctrl.SetStaticString(0, vbCrLf & "                                         <a href=""javascript: MM_openBrWindow('")
            ctrl.SetStaticString(1, "');"" onmouseover=""status=''; return true;"" style=""display: ")
            ctrl.SetStaticString(2, ";"">" & vbCrLf & "                                                ")
            ' Both slots stay empty until the grid data-binds the item and raises DataBinding,
            ' which runs __DataBinding__control383.
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control383
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 102771, 289, False})
            Return ctrl
        End Function

        Public Sub __DataBinding__control383(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim Container As Telerik.Web.UI.GridItem
            Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
            ' CType throws InvalidCastException if the literal is not inside a Telerik GridItem,
            ' so these controls work only from the grid's item template.
            Container = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' Me.Eval reads from the page's current data-binding context, which during this event
            ' is the same row as Container.DataItem.
            target.SetDataBoundString(0, EncodeForScriptHref(Me.Eval("GenericField6")))
            ' Worked example: a DBNull field gives DBNull.ToString() = "" and HtmlEncode("") = "",
            ' so display is "none" and the anchor with its launch image is hidden; a value such as
            ' "abc" gives "block".
            target.SetDataBoundString(1, System.Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "GenericField6").ToString()) = "", "none", "block"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control384() As System.Web.UI.WebControls.Image
            Dim ctrl As System.Web.UI.WebControls.Image = New System.Web.UI.WebControls.Image()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ' ApplyStyleSheetSkin runs before the explicit settings, so the ID, border and image
            ' set below win over any stylesheet-theme skin.
            ctrl.ID = "LaunchURLImageGen6"
            ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0.0R, System.Web.UI.WebControls.UnitType.Pixel)
            ctrl.ImageUrl = "/images/black-internet-16.png"
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "vertical-align: text-top;")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control384
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 103113, 257, False})
            Return ctrl
        End Function

        Public Sub __DataBinding__control384(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim Container As Telerik.Web.UI.GridItem
            Dim target As System.Web.UI.WebControls.Image = CType(sender, System.Web.UI.WebControls.Image)
            Container = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' The title attribute carries the HTML-encoded field value, so hovering the launch
            ' icon shows that value. An empty or DBNull field gives an empty title, but then the
            ' whole anchor is hidden anyway.
            CType(target, System.Web.UI.IAttributeAccessor).SetAttribute("title", System.Convert.ToString(HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "GenericField6").ToString()), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control385() As System.Web.UI.LiteralControl
            ' Closes the anchor opened by the __BuildControl__control383 literal, leaving the
            ' launch image as the link's only visible content.
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                         </a>" & vbCrLf & "                                        ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 103370, 89, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control386() As System.Web.UI.WebControls.Image
            Dim ctrl As System.Web.UI.WebControls.Image = New System.Web.UI.WebControls.Image()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "URLFillerGen6"
            ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0.0R, System.Web.UI.WebControls.UnitType.Pixel)
            ' "~/" is resolved against the application root, unlike the root-relative
            ' "/images/..." path given to the launch image.
            ctrl.ImageUrl = "~/images/spacer.gif"
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("title", "")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control386
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 103459, 248, False})
            Return ctrl
        End Function

        Public Sub __DataBinding__control386(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim Container As Telerik.Web.UI.GridItem
            Dim target As System.Web.UI.WebControls.Image = CType(sender, System.Web.UI.WebControls.Image)
            Container = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' This is the inverse of the display rule in __DataBinding__control383: the spacer is
            ' visible only when the field is empty or DBNull, so a cell whose link is hidden still
            ' holds an image. IIf returns the string "True" or "False", which CBool converts, and
            ' both IIf branches are always evaluated.
            target.Visible = CBool(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "GenericField6").ToString()) = "", "True", "False"))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control387() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                        ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 103707, 42, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control382(ByVal __ctrl As System.Web.UI.Control)
            ' Children render in the order they are added: opening anchor literal, launch image,
            ' closing "</a>" literal, spacer image, then trailing whitespace. Moving the image or
            ' either literal breaks the nesting of the anchor.
            Dim linkLiteral As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control383()
            Dim launchImage As System.Web.UI.WebControls.Image
            Dim closeLiteral As System.Web.UI.LiteralControl
            Dim fillerImage As System.Web.UI.WebControls.Image
            Dim endLiteral As System.Web.UI.LiteralControl
            Dim parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
            parser.AddParsedSubObject(linkLiteral)
            launchImage = Me.__BuildControl__control384()
            parser.AddParsedSubObject(launchImage)
            closeLiteral = Me.__BuildControl__control385()
            parser.AddParsedSubObject(closeLiteral)
            fillerImage = Me.__BuildControl__control386()
            parser.AddParsedSubObject(fillerImage)
            endLiteral = Me.__BuildControl__control387()
            parser.AddParsedSubObject(endLiteral)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control381() As Telerik.Web.UI.GridTemplateColumn
            Dim ctrl As Telerik.Web.UI.GridTemplateColumn = New Telerik.Web.UI.GridTemplateColumn()
            ' Items of this column are filled by __BuildControl__control382, which assembles the
            ' link-and-spacer set built above.
            ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control382), Nothing)
            ctrl.DataField = "GenericField6"
            ctrl.UniqueName = "GenericField6URL1"
            ctrl.SortExpression = "GenericField6"
            ctrl.HeaderText = "Field 6"
            ctrl.DataType = GetType(String)
            ctrl.AutoPostBackOnFilter = True
            ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
            ' Only this GenericField6 variant centres its header and cells; binding, sorting and
            ' filtering match the others.
            ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
            ctrl.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control390() As System.Web.UI.DataBoundLiteralControl
            ' Here slot 1 sits between the opening and closing anchor tags, so this column shows
            ' the field value itself as hyperlink text, with no display toggle and no separate
            ' closing literal.
            Dim ctrl As System.Web.UI.DataBoundLiteralControl = New System.Web.UI.DataBoundLiteralControl(3, 2)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                            <a href=""javascript: MM_openBrWindow('")
            ctrl.SetStaticString(1, "');"" class=""GridHyperlink"" onmouseover=""status=''; return true;"">" & vbCrLf & "                                                ")
            ctrl.SetStaticString(2, "</a>" & vbCrLf & "                                        ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control390
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 104149, 471, False})
            Return ctrl
        End Function

        Public Sub __DataBinding__control390(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim Container As Telerik.Web.UI.GridItem
            Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
            Container = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            target.SetDataBoundString(0, EncodeForScriptHref(Me.Eval("GenericField6")))
            ' Worked example: an empty or DBNull field (DBNull.ToString() is "") gives "&nbsp;",
            ' so the link still has content; "abc" gives HtmlEncode("abc"). VB's IIf evaluates
            ' both branches and Or does not short-circuit, so every part of this expression runs
            ' for every row.
            target.SetDataBoundString(1, System.Convert.ToString(IIf(CObj(HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "GenericField6").ToString())) Is DBNull.Value Or DataBinder.Eval(Container.DataItem, "GenericField6").ToString() = "", "&nbsp;", HttpUtility.HtmlEncode(Me.Eval("GenericField6"))), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control389(ByVal __ctrl As System.Web.UI.Control)
            Dim linkLiteral As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control390()
            Dim parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
            parser.AddParsedSubObject(linkLiteral)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control388() As Telerik.Web.UI.GridTemplateColumn
            Dim ctrl As Telerik.Web.UI.GridTemplateColumn = New Telerik.Web.UI.GridTemplateColumn()
            ' Items are filled by __BuildControl__control389, whose single child is the text-link
            ' literal.
            ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control389), Nothing)
            ctrl.DataField = "GenericField6"
            ctrl.UniqueName = "GenericField6URL2"
            ctrl.SortExpression = "GenericField6"
            ctrl.HeaderText = "Field 6"
            ctrl.DataType = GetType(String)
            ctrl.AutoPostBackOnFilter = True
            ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control391() As Telerik.Web.UI.GridDateTimeColumn
            ' A GridDateTimeColumn needs no template: the grid itself renders and filters
            ' GenericField6 as a DateTime, and ConvertEmptyStringToNull treats an empty string as
            ' null.
            Dim ctrl As Telerik.Web.UI.GridDateTimeColumn = New Telerik.Web.UI.GridDateTimeColumn()
            ctrl.DataField = "GenericField6"
            ctrl.UniqueName = "GenericField6Date"
            ctrl.SortExpression = "GenericField6"
            ctrl.HeaderText = "Field 6"
            ctrl.DataType = GetType(System.DateTime)
            ctrl.ConvertEmptyStringToNull = True
            ' Cell and header are both fixed at 140 px, while the filter control is held to 110 px
            ' inside that width.
            ctrl.ItemStyle.Width = New System.Web.UI.WebControls.Unit(140.0R, System.Web.UI.WebControls.UnitType.Pixel)
            ctrl.HeaderStyle.Width = New System.Web.UI.WebControls.Unit(140.0R, System.Web.UI.WebControls.UnitType.Pixel)
            ctrl.FilterControlWidth = New System.Web.UI.WebControls.Unit(110.0R, System.Web.UI.WebControls.UnitType.Pixel)
            ' Unlike the string columns, typing in this filter box does not post back by itself.
            ctrl.AutoPostBackOnFilter = False
            ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control394() As System.Web.UI.DataBoundLiteralControl
            ' Two static strings around one slot: the cell is only whitespace wrapped around the
            ' bound value.
            Dim ctrl As System.Web.UI.DataBoundLiteralControl = New System.Web.UI.DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                            ")
            ctrl.SetStaticString(1, vbCrLf & "                                        ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control394
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 105577, 219, False})
            Return ctrl
        End Function

        Public Sub __DataBinding__control394(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim Container As Telerik.Web.UI.GridItem
            Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
            Container = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' Worked example: an empty or DBNull GenericField7 gives "&nbsp;", so the cell is not
            ' empty; "a&b" gives "a&amp;b".
            target.SetDataBoundString(0, System.Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "GenericField7").ToString()) = "", "&nbsp;", HttpUtility.HtmlEncode(Me.Eval("GenericField7").ToString())), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control393(ByVal __ctrl As System.Web.UI.Control)
            Dim valueLiteral As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control394()
            Dim parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
            parser.AddParsedSubObject(valueLiteral)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control392() As Telerik.Web.UI.GridTemplateColumn
            ' Plain-text GenericField7 column, whose UniqueName equals its DataField, filled by
            ' __BuildControl__control393.
            Dim ctrl As Telerik.Web.UI.GridTemplateColumn = New Telerik.Web.UI.GridTemplateColumn()
            ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control393), Nothing)
            ctrl.DataField = "GenericField7"
            ctrl.UniqueName = "GenericField7"
            ctrl.SortExpression = "GenericField7"
            ctrl.HeaderText = "Field 7"
            ctrl.DataType = GetType(String)
            ctrl.AutoPostBackOnFilter = True
            ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control397() As System.Web.UI.LiteralControl
            Dim ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                            ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 106243, 46, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control399() As System.Web.UI.DataBoundLiteralControl
            ' One static slot and one bound slot, with no static string set and no
            ' TemplateControl, so only the bound text renders.
            Dim ctrl As System.Web.UI.DataBoundLiteralControl = New System.Web.UI.DataBoundLiteralControl(1, 1)
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control399
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 107084, 51, False})
            Return ctrl
        End Function

        Public Sub __DataBinding__control399(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim Container As Telerik.Web.UI.GridItem
            Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
            Container = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' The masked form of GenericField7 from MaskPassword becomes the visible text of the
            ' enclosing link button.
            target.SetDataBoundString(0, System.Convert.ToString(MaskPassword(Me.Eval("GenericField7").ToString()), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control398() As System.Web.UI.WebControls.LinkButton
            Dim ctrl As System.Web.UI.WebControls.LinkButton = New System.Web.UI.WebControls.LinkButton()
            ctrl.TemplateControl = Me
            ' The skin is applied before the ID, CssClass, tooltip and client script, so these
            ' explicit settings win over it.
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "MaskedGenericField7Button"
            ctrl.CssClass = "wordwrap"
            ctrl.ToolTip = "Click to Show or Hide Password"
            ' The client handler receives the button's client id and its current inner HTML, and
            ' "return false" cancels the postback a LinkButton would otherwise make.
            ctrl.OnClientClick = "initiateShowHidePassword(this.id, this.innerHTML); return false;"
            CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "margin-right: 13px; float: left; text-decoration: none; color: #777777; padding-right: 3px;")
            ' The masked literal becomes the button's only child, so it is the button's inner HTML
            ' that initiateShowHidePassword receives.
            Dim maskedLiteral As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control399()
            Dim parser As System.Web.UI.IParserAccessor = CType(ctrl, System.Web.UI.IParserAccessor)
            parser.AddParsedSubObject(maskedLiteral)
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control398
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 106289, 863, False})
            Return ctrl
        End Function

        Public Sub __DataBinding__control398(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim Container As Telerik.Web.UI.GridItem
            Dim target As System.Web.UI.WebControls.LinkButton = CType(sender, System.Web.UI.WebControls.LinkButton)
            Container = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' hiddenValues holds seven positions joined by '¿': PasswordID, encoded Title, an
            ' empty third slot, masked GenericField7, the GetPasswordStrengthText2 result, encoded
            ' UserName and encoded Description. For example, PasswordID 42 and Title "Mail" begin
            ' it with "42¿Mail¿¿". The empty slot still keeps its place, so the later positions
            ' stay where they are.
            CType(target, System.Web.UI.IAttributeAccessor).SetAttribute("hiddenValues", System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}¿{6}", Me.Eval("PasswordID"), HttpUtility.HtmlEncode(Me.Eval("Title").ToString()), "", MaskPassword(Me.Eval("GenericField7").ToString()), GetPasswordStrengthText2(Me.Eval("GenericField7").ToString()), HttpUtility.HtmlEncode(Me.Eval("UserName").ToString()), HttpUtility.HtmlEncode(Me.Eval("Description").ToString())), CultureInfo.CurrentCulture))
            ' The button is hidden for an empty or DBNull field, matching the "none" display of
            ' the clipboard container from __DataBinding__control400. CBool converts the strings
            ' "false" and "true".
            target.Visible = CBool(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "GenericField7").ToString()) = "", "false", "true"))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control400() As System.Web.UI.DataBoundLiteralControl
            ' Four static strings and three slots: slot 0 is the container's display value, slot 1
            ' the inner div id, and slot 2 its commandargument. clipValue is always rendered
            ' empty.
            Dim ctrl As System.Web.UI.DataBoundLiteralControl = New System.Web.UI.DataBoundLiteralControl(4, 3)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                            <div id=""d_clip_container"" style=""display: ")
            ctrl.SetStaticString(1, ";"">" & vbCrLf & "                                                <div class=""multiple"" id='")
            ctrl.SetStaticString(2, "' clipValue="""" commandargument=""")
            ctrl.SetStaticString(3, """ title=""Copy password to clipboard""></div>" & vbCrLf & "                                            </div>" & vbCrLf & "                                        ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control400
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 107152, 650, False})
            Return ctrl
        End Function

        Public Sub __DataBinding__control400(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim Container As Telerik.Web.UI.GridItem
            Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
            Container = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' The same empty-or-DBNull test as the button's Visible rule, so the button and the
            ' copy element appear or hide together.
            target.SetDataBoundString(0, System.Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "GenericField7").ToString()) = "", "none", "block"), CultureInfo.CurrentCulture))
            ' The inner div id is the GenericField7 text passed through Crypto.XOREncryption
            ' together with the literal first argument shown.
            target.SetDataBoundString(1, System.Convert.ToString(Passwordstate.Crypto.XOREncryption("9119", Me.Eval("GenericField7").ToString()), CultureInfo.CurrentCulture))
            ' commandargument holds five '¿'-separated positions: the literal
            ' "GenericField7Password" (the UniqueName set on this column), encoded Title, encoded
            ' Description, PasswordID and encoded UserName. PasswordID comes fourth here but first
            ' in hiddenValues, so each consumer must keep to its own order.
            target.SetDataBoundString(2, System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}", "GenericField7Password", HttpUtility.HtmlEncode(Me.Eval("Title").ToString()), HttpUtility.HtmlEncode(Me.Eval("Description").ToString()), Me.Eval("PasswordID"), HttpUtility.HtmlEncode(Me.Eval("UserName").ToString())), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control396(ByVal __ctrl As System.Web.UI.Control)
            ' Render order is leading whitespace, then the masked show/hide button, then the
            ' clipboard container.
            Dim startLiteral As System.Web.UI.LiteralControl = Me.__BuildControl__control397()
            Dim maskedButton As System.Web.UI.WebControls.LinkButton
            Dim clipLiteral As System.Web.UI.DataBoundLiteralControl
            Dim parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
            parser.AddParsedSubObject(startLiteral)
            maskedButton = Me.__BuildControl__control398()
            parser.AddParsedSubObject(maskedButton)
            clipLiteral = Me.__BuildControl__control400()
            parser.AddParsedSubObject(clipLiteral)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control395() As Telerik.Web.UI.GridTemplateColumn
            Dim ctrl As Telerik.Web.UI.GridTemplateColumn = New Telerik.Web.UI.GridTemplateColumn()
            ' Masked-password GenericField7 column, filled by __BuildControl__control396. Its
            ' UniqueName is the literal repeated in each clipboard commandargument.
            ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control396), Nothing)
            ctrl.DataField = "GenericField7"
            ctrl.UniqueName = "GenericField7Password"
            ctrl.SortExpression = "GenericField7"
            ctrl.HeaderText = "Field 7"
            ctrl.DataType = GetType(String)
            ctrl.AutoPostBackOnFilter = True
            ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control403() As System.Web.UI.DataBoundLiteralControl
            ' It reuses the three static pieces of __BuildControl__control383: an opening
            ' MM_openBrWindow anchor whose script argument and display value come from two slots
            ' filled by __DataBinding__control403, left open for the controls that follow.
            Dim ctrl As System.Web.UI.DataBoundLiteralControl = New System.Web.UI.DataBoundLiteralControl(3, 2)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                         <a href=""javascript: MM_openBrWindow('")
            ctrl.SetStaticString(1, "');"" onmouseover=""status=''; return true;"" style=""display: ")
            ctrl.SetStaticString(2, ";"">" & vbCrLf & "                                                ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control403
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 108411, 289, False})
            Return ctrl
        End Function
    End Class
End Namespace
