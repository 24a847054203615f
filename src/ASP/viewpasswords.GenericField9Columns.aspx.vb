Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Globalization
Imports Telerik.Web.UI

Namespace ASP
    Partial Public Class passwords_shared_viewpasswords_aspx
        ''' <summary>
        ''' Continues the Field 9 and Field 10 columns and cell templates, reusing builders shared
        ''' across the partial class. __BuildControl__control442 puts the Field 9 launch image
        ''' between the anchor opening from __BuildControl__control443 and the closing literal from
        ''' __BuildControl__control445, then adds the spacer and whitespace built here. Each
        ''' column's ItemTemplate calls a build sub for each grid item; the sub appends children in
        ''' render order and wires DataBinding handlers that read the row's DataItem. Field 10 gets
        ''' a plain text cell, a masked password button with a clipboard container, and an icon link
        ''' paired with a spacer that is shown only for an empty value.
        ''' </summary>
        Public Sub __DataBinding__control446(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As GridItem
            Dim target As System.Web.UI.WebControls.Image = DirectCast(sender, System.Web.UI.WebControls.Image)
            ' The spacer sits directly in the template container, which is the grid row. The cast
            ' throws InvalidCastException anywhere else.
            container = DirectCast(target.BindingContainer, GridItem)
            ' This is the inverse of the anchor's display style set in __DataBinding__control443.
            ' Example: "" stays "" after HtmlEncode, IIf yields "True", and the spacer shows. "x"
            ' yields "False", so the spacer is hidden and the link shows instead.
            target.Visible = CBool(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField9").ToString()) = "", "True", "False"))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control447() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 120629, 42, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control442(ByVal __ctrl As Control)
            ' The image lands inside the anchor only because it is added between the opening
            ' literal and the closing literal. Those two, and the launch image, come from builders
            ' shared with the Field 8 columns.
            Dim linkLiteral As DataBoundLiteralControl = __BuildControl__control443()
            Dim launchImage As System.Web.UI.WebControls.Image
            Dim closingLiteral As LiteralControl
            Dim fillerImage As System.Web.UI.WebControls.Image
            Dim trailingLiteral As LiteralControl
            ' Each AddParsedSubObject call appends to the row container's Controls collection, so
            ' call order is render order.
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(linkLiteral)
            launchImage = __BuildControl__control444()
            parser.AddParsedSubObject(launchImage)
            closingLiteral = __BuildControl__control445()
            parser.AddParsedSubObject(closingLiteral)
            fillerImage = __BuildControl__control446()
            parser.AddParsedSubObject(fillerImage)
            trailingLiteral = __BuildControl__control447()
            parser.AddParsedSubObject(trailingLiteral)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control441() As GridTemplateColumn
            Dim column As New GridTemplateColumn()
            ' __BuildControl__control442 runs once for each grid item that instantiates this
            ' template. The Nothing argument means no values are extracted back for two-way
            ' binding.
            column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control442), Nothing)
            column.DataField = "GenericField9"
            ' GenericField9URL1 distinguishes this icon variant from the URL2, Date, text and
            ' Password columns, which all share GenericField9 as DataField and SortExpression.
            column.UniqueName = "GenericField9URL1"
            column.SortExpression = "GenericField9"
            column.HeaderText = "Field 9"
            column.DataType = GetType(String)
            ' Committed filter text is applied without the filter menu, and rows whose
            ' GenericField9 contains that text are kept.
            column.AutoPostBackOnFilter = True
            column.CurrentFilterFunction = GridKnownFunction.Contains
            column.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
            column.ItemStyle.HorizontalAlign = HorizontalAlign.Center
            Return column
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control450() As DataBoundLiteralControl
            ' This is the text-link variant. It renders static 0, the script argument, static 1,
            ' the link text and static 2 as a single anchor with class GridHyperlink.
            Dim literal As New DataBoundLiteralControl(3, 2)
            literal.TemplateControl = Me
            literal.SetStaticString(0, vbCrLf & "                                            <a href=""javascript: MM_openBrWindow('")
            literal.SetStaticString(1, "');"" class=""GridHyperlink"" onmouseover=""status=''; return true;"">" & vbCrLf & "                                                ")
            literal.SetStaticString(2, "</a>" & vbCrLf & "                                        ")
            AddHandler literal.DataBinding, AddressOf __DataBinding__control450
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 121071, 471, False})
            Return literal
        End Function

        Public Sub __DataBinding__control450(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As GridItem
            Dim target As DataBoundLiteralControl = DirectCast(sender, DataBoundLiteralControl)
            container = DirectCast(target.BindingContainer, GridItem)
            ' The script argument goes through EncodeForScriptHref by the same route as the Field
            ' 8 text link in __DataBinding__control430.
            target.SetDataBoundString(0, EncodeForScriptHref(Eval("GenericField9")))
            ' The link text falls back to &nbsp; for an empty GenericField9, so the anchor still
            ' has content. Otherwise the encoded value is shown, so "a&b" renders as a&amp;b.
            target.SetDataBoundString(1, Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField9").ToString()) Is DBNull.Value Or DataBinder.Eval(container.DataItem, "GenericField9").ToString() = "", "&nbsp;", HttpUtility.HtmlEncode(Eval("GenericField9"))), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control449(ByVal __ctrl As Control)
            Dim literal As DataBoundLiteralControl = __BuildControl__control450()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(literal)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control448() As GridTemplateColumn
            Dim column As New GridTemplateColumn()
            column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control449), Nothing)
            column.DataField = "GenericField9"
            ' This is the second Field 9 link column. It keeps the header Field 9 but differs from
            ' __BuildControl__control441 in template, UniqueName and alignment.
            column.UniqueName = "GenericField9URL2"
            column.SortExpression = "GenericField9"
            column.HeaderText = "Field 9"
            column.DataType = GetType(String)
            column.AutoPostBackOnFilter = True
            column.CurrentFilterFunction = GridKnownFunction.Contains
            Return column
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control451() As GridDateTimeColumn
            ' This date column uses the same layout as the Field 8 date column: a 140-pixel cell
            ' and header and a 110-pixel filter box.
            Dim column As New GridDateTimeColumn()
            column.DataField = "GenericField9"
            column.UniqueName = "GenericField9Date"
            column.SortExpression = "GenericField9"
            column.HeaderText = "Field 9"
            ' GenericField9 is declared DateTime here, while the text, URL and password columns
            ' built from it declare String.
            column.DataType = GetType(DateTime)
            column.ConvertEmptyStringToNull = True
            column.ItemStyle.Width = New Unit(140, UnitType.Pixel)
            column.HeaderStyle.Width = New Unit(140, UnitType.Pixel)
            column.FilterControlWidth = New Unit(110, UnitType.Pixel)
            ' Filter text takes effect only through the filter menu. Typing alone applies nothing.
            column.AutoPostBackOnFilter = False
            column.CurrentFilterFunction = GridKnownFunction.Contains
            Return column
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control454() As DataBoundLiteralControl
            Dim literal As New DataBoundLiteralControl(2, 1)
            literal.TemplateControl = Me
            literal.SetStaticString(0, vbCrLf & "                                            ")
            literal.SetStaticString(1, vbCrLf & "                                        ")
            AddHandler literal.DataBinding, AddressOf __DataBinding__control454
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 122468, 221, False})
            Return literal
        End Function

        Public Sub __DataBinding__control454(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As GridItem
            Dim target As DataBoundLiteralControl = DirectCast(sender, DataBoundLiteralControl)
            container = DirectCast(target.BindingContainer, GridItem)
            ' This is the plain GenericField10 cell. The emptiness test uses DataBinder.Eval on
            ' the container's item and the output uses Eval, both on the same row. An empty or
            ' DBNull value renders &nbsp;, so "Room 4" shows as Room 4 while "" shows a
            ' non-breaking space.
            target.SetDataBoundString(0, Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField10").ToString()) = "", "&nbsp;", HttpUtility.HtmlEncode(Eval("GenericField10").ToString())), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control453(ByVal __ctrl As Control)
            Dim literal As DataBoundLiteralControl = __BuildControl__control454()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(literal)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control452() As GridTemplateColumn
            Dim column As New GridTemplateColumn()
            ' The template is the single-literal cell from __BuildControl__control453. UniqueName
            ' equals the field name, while the password column on the same field uses a suffix.
            column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control453), Nothing)
            column.DataField = "GenericField10"
            column.UniqueName = "GenericField10"
            column.SortExpression = "GenericField10"
            column.HeaderText = "Field 10"
            column.DataType = GetType(String)
            column.AutoPostBackOnFilter = True
            column.CurrentFilterFunction = GridKnownFunction.Contains
            Return column
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control457() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                            ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 123140, 46, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control459() As DataBoundLiteralControl
            ' This literal holds only the masked GenericField10 text. It has no static strings and
            ' becomes the button's content.
            Dim literal As New DataBoundLiteralControl(1, 1)
            AddHandler literal.DataBinding, AddressOf __DataBinding__control459
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 123985, 52, False})
            Return literal
        End Function

        Public Sub __DataBinding__control459(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As GridItem
            Dim target As DataBoundLiteralControl = DirectCast(sender, DataBoundLiteralControl)
            container = DirectCast(target.BindingContainer, GridItem)
            ' MaskPassword receives the raw field text. A Nothing value throws on ToString, while
            ' DBNull becomes an empty string.
            target.SetDataBoundString(0, Convert.ToString(MaskPassword(Eval("GenericField10").ToString()), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control458() As LinkButton
            Dim button As New LinkButton()
            button.TemplateControl = Me
            button.ApplyStyleSheetSkin(Me)
            button.ID = "MaskedGenericField10Button"
            button.CssClass = "wordwrap"
            button.ToolTip = "Click to Show or Hide Password"
            ' The client script gets the button id and its current inner HTML, which starts as the
            ' masked text. return false stops the link from posting back.
            button.OnClientClick = "initiateShowHidePassword(this.id, this.innerHTML); return false;"
            CType(button, IAttributeAccessor).SetAttribute("Style", "margin-right: 13px; float: left; text-decoration: none; color: #777777; padding-right: 3px;")
            Dim maskedLiteral As DataBoundLiteralControl = __BuildControl__control459()
            Dim parser As IParserAccessor = button
            parser.AddParsedSubObject(maskedLiteral)
            ' The button binds before its child literal, so hiddenValues and Visible are set
            ' before the masked text is filled in.
            AddHandler button.DataBinding, AddressOf __DataBinding__control458
            Me.__PageInspector_SetTraceData(New Object() {button, Nothing, 123186, 868, False})
            Return button
        End Function

        Public Sub __DataBinding__control458(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As GridItem
            Dim target As LinkButton = DirectCast(sender, LinkButton)
            container = DirectCast(target.BindingContainer, GridItem)
            ' This uses the same seven-slot layout as the Field 9 button, with the masked value
            ' and strength text taken from GenericField10 and the third slot left empty. Example:
            ' PasswordID 7 gives a value starting with 7¿.
            CType(target, IAttributeAccessor).SetAttribute("hiddenValues", Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}¿{6}", Eval("PasswordID"), HttpUtility.HtmlEncode(Eval("Title").ToString()), "", MaskPassword(Eval("GenericField10").ToString()), GetPasswordStrengthText2(Eval("GenericField10").ToString()), HttpUtility.HtmlEncode(Eval("UserName").ToString()), HttpUtility.HtmlEncode(Eval("Description").ToString())), CultureInfo.CurrentCulture))
            ' An empty GenericField10 hides the button. The test matches the display none case in
            ' __DataBinding__control460, so a row with no value shows neither the button nor the
            ' copy control.
            target.Visible = CBool(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField10").ToString()) = "", "false", "true"))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control460() As DataBoundLiteralControl
            ' Four static strings surround three bound slots: the outer div's display value, the
            ' inner div's id and its commandargument.
            Dim literal As New DataBoundLiteralControl(4, 3)
            literal.TemplateControl = Me
            literal.SetStaticString(0, vbCrLf & "                                            <div id=""d_clip_container"" style=""display: ")
            literal.SetStaticString(1, ";"">" & vbCrLf & "                                                <div class=""multiple"" id='")
            literal.SetStaticString(2, "' clipValue="""" commandargument=""")
            literal.SetStaticString(3, """ title=""Copy password to clipboard""></div>" & vbCrLf & "                                            </div>" & vbCrLf & "                                        ")
            AddHandler literal.DataBinding, AddressOf __DataBinding__control460
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 124054, 653, False})
            Return literal
        End Function

        Public Sub __DataBinding__control460(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As GridItem
            Dim target As DataBoundLiteralControl = DirectCast(sender, DataBoundLiteralControl)
            container = DirectCast(target.BindingContainer, GridItem)
            ' block or none comes from the same emptiness test as the button's visibility.
            target.SetDataBoundString(0, Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField10").ToString()) = "", "none", "block"), CultureInfo.CurrentCulture))
            ' The inner div's id carries the XOREncryption helper's output for the raw
            ' GenericField10 text. This is the same helper call the Field 9 password cell uses.
            target.SetDataBoundString(1, Convert.ToString(Passwordstate.Crypto.XOREncryption("9119", Eval("GenericField10").ToString()), CultureInfo.CurrentCulture))
            ' commandargument starts with GenericField10Password, matching the UniqueName set in
            ' __BuildControl__control455. It continues with encoded Title, encoded Description,
            ' PasswordID and encoded UserName, so ID 7 and Title "VPN" give
            ' GenericField10Password¿VPN¿ followed by the rest.
            target.SetDataBoundString(2, Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}", "GenericField10Password", HttpUtility.HtmlEncode(Eval("Title").ToString()), HttpUtility.HtmlEncode(Eval("Description").ToString()), Eval("PasswordID"), HttpUtility.HtmlEncode(Eval("UserName").ToString())), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control456(ByVal __ctrl As Control)
            ' The Field 10 password cell renders whitespace, the masked button, then the copy
            ' container, in this call order.
            Dim leadingLiteral As LiteralControl = __BuildControl__control457()
            Dim maskedButton As LinkButton
            Dim clipLiteral As DataBoundLiteralControl
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(leadingLiteral)
            maskedButton = __BuildControl__control458()
            parser.AddParsedSubObject(maskedButton)
            clipLiteral = __BuildControl__control460()
            parser.AddParsedSubObject(clipLiteral)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control455() As GridTemplateColumn
            Dim column As New GridTemplateColumn()
            column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control456), Nothing)
            column.DataField = "GenericField10"
            ' This name is the literal that __DataBinding__control460 writes first into
            ' commandargument. The two are separate strings, so renaming the column leaves the row
            ' data unchanged.
            column.UniqueName = "GenericField10Password"
            column.SortExpression = "GenericField10"
            column.HeaderText = "Field 10"
            column.DataType = GetType(String)
            column.AutoPostBackOnFilter = True
            column.CurrentFilterFunction = GridKnownFunction.Contains
            Return column
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control463() As DataBoundLiteralControl
            ' This opens the Field 10 icon link. The anchor has no text and stays open, so the
            ' launch image added next in __BuildControl__control462 is its only visible content.
            Dim literal As New DataBoundLiteralControl(3, 2)
            literal.TemplateControl = Me
            literal.SetStaticString(0, vbCrLf & "                                         <a href=""javascript: MM_openBrWindow('")
            literal.SetStaticString(1, "');"" onmouseover=""status=''; return true;"" style=""display: ")
            literal.SetStaticString(2, ";"">" & vbCrLf & "                                                ")
            AddHandler literal.DataBinding, AddressOf __DataBinding__control463
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 125320, 291, False})
            Return literal
        End Function

        Public Sub __DataBinding__control463(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As GridItem
            Dim target As DataBoundLiteralControl = DirectCast(sender, DataBoundLiteralControl)
            container = DirectCast(target.BindingContainer, GridItem)
            ' MM_openBrWindow receives EncodeForScriptHref's output for GenericField10.
            target.SetDataBoundString(0, EncodeForScriptHref(Eval("GenericField10")))
            ' An empty GenericField10 gives display none, hiding the link while
            ' __DataBinding__control466 shows the spacer. Any other value gives block.
            target.SetDataBoundString(1, Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField10").ToString()) = "", "none", "block"), CultureInfo.CurrentCulture))
        End Sub

        Private Shared Function ScriptUrlArgument(ByVal value As Object) As String
            Dim text As String = Convert.ToString(value, CultureInfo.CurrentCulture)
            Return HttpUtility.HtmlAttributeEncode(HttpUtility.JavaScriptStringEncode(text).Replace("%", "%25"))
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control464() As System.Web.UI.WebControls.Image
            Dim img As New System.Web.UI.WebControls.Image()
            img.TemplateControl = Me
            img.ApplyStyleSheetSkin(Me)
            img.ID = "LaunchURLImageGen10"
            img.BorderWidth = New Unit(0, UnitType.Pixel)
            ' The launch icon uses a root-absolute path, which stays as written. The spacer's ~
            ' path is resolved against the application root.
            img.ImageUrl = "/images/black-internet-16.png"
            CType(img, IAttributeAccessor).SetAttribute("Style", "vertical-align: text-top;")
            AddHandler img.DataBinding, AddressOf __DataBinding__control464
            Me.__PageInspector_SetTraceData(New Object() {img, Nothing, 125664, 259, False})
            Return img
        End Function

        Public Sub __DataBinding__control464(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As GridItem
            Dim target As System.Web.UI.WebControls.Image = DirectCast(sender, System.Web.UI.WebControls.Image)
            container = DirectCast(target.BindingContainer, GridItem)
            ' The tooltip shows the encoded GenericField10 value. An empty value gives an empty
            ' title, and the enclosing link is hidden in that case.
            CType(target, IAttributeAccessor).SetAttribute("title", Convert.ToString(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField10").ToString()), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control465() As LiteralControl
            ' This literal closes the anchor opened by __BuildControl__control463, so only the
            ' launch image is inside the link.
            Dim literal As New LiteralControl(vbCrLf & "                                         </a>" & vbCrLf & "                                        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 125923, 89, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control466() As System.Web.UI.WebControls.Image
            Dim img As New System.Web.UI.WebControls.Image()
            img.TemplateControl = Me
            img.ApplyStyleSheetSkin(Me)
            img.ID = "URLFillerGen10"
            img.BorderWidth = New Unit(0, UnitType.Pixel)
            img.ImageUrl = "~/images/spacer.gif"
            ' The spacer starts without a tooltip. __DataBinding__control466 only toggles whether
            ' it renders.
            CType(img, IAttributeAccessor).SetAttribute("title", "")
            AddHandler img.DataBinding, AddressOf __DataBinding__control466
            Me.__PageInspector_SetTraceData(New Object() {img, Nothing, 126012, 250, False})
            Return img
        End Function

        Public Sub __DataBinding__control466(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As GridItem
            Dim target As System.Web.UI.WebControls.Image = DirectCast(sender, System.Web.UI.WebControls.Image)
            container = DirectCast(target.BindingContainer, GridItem)
            ' The spacer is visible only for an empty GenericField10. Example: "" yields "True"
            ' and the spacer shows. Any text yields "False", and the link shows instead.
            target.Visible = CBool(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField10").ToString()) = "", "True", "False"))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control467() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 126262, 42, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control462(ByVal __ctrl As Control)
            ' The Field 10 icon-link cell is built in render order: anchor opening, launch image,
            ' closing literal, spacer, whitespace. Swapping any of the first three calls would
            ' move the image outside the link.
            Dim linkLiteral As DataBoundLiteralControl = __BuildControl__control463()
            Dim launchImage As System.Web.UI.WebControls.Image
            Dim closingLiteral As LiteralControl
            Dim fillerImage As System.Web.UI.WebControls.Image
            Dim trailingLiteral As LiteralControl
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(linkLiteral)
            launchImage = __BuildControl__control464()
            parser.AddParsedSubObject(launchImage)
            closingLiteral = __BuildControl__control465()
            parser.AddParsedSubObject(closingLiteral)
            fillerImage = __BuildControl__control466()
            parser.AddParsedSubObject(fillerImage)
            trailingLiteral = __BuildControl__control467()
            parser.AddParsedSubObject(trailingLiteral)
        End Sub

    End Class
End Namespace
