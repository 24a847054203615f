Imports System.Globalization
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports Telerik.Web.UI

Namespace ASP
    Partial Public Class passwords_shared_viewpasswords_aspx
        ''' <summary>
        ''' Per-row binding for the Field 3 button built by __BuildControl__control318. It uses the
        ''' same seven-part "¿" layout as the Field 2 button, with GenericField3 feeding both the
        ''' masked value and the strength text.
        ''' </summary>
        Public Sub __DataBinding__control318(sender As Object, e As EventArgs)
            Dim container As GridItem
            Dim button As LinkButton = CType(sender, LinkButton)
            container = CType(button.BindingContainer, GridItem)
            ' Title, UserName and Description are HTML-encoded before joining, so "x<y" travels as
            ' "x&lt;y". PasswordID goes in as is, and the third part is always empty.
            CType(button, IAttributeAccessor).SetAttribute("hiddenValues", Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}¿{6}", Me.Eval("PasswordID"), HttpUtility.HtmlEncode(Me.Eval("Title").ToString()), "", MaskPassword(Me.Eval("GenericField3").ToString()), GetPasswordStrengthText2(Me.Eval("GenericField3").ToString()), HttpUtility.HtmlEncode(Me.Eval("UserName").ToString()), HttpUtility.HtmlEncode(Me.Eval("Description").ToString())), CultureInfo.CurrentCulture))
            ' An empty or DBNull GenericField3 makes the string "false" and hides the button. Any
            ' other value shows it.
            button.Visible = CBool(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField3").ToString()) = "", "false", "true"))
        End Sub

        ''' <summary>
        ''' Clipboard markup for Field 3, with the same three bound slots as the Field 2 clipboard
        ''' literal: display style, inner div id and commandargument.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control320() As DataBoundLiteralControl
            Dim literal As New DataBoundLiteralControl(4, 3)
            literal.TemplateControl = Me
            literal.SetStaticString(0, vbCrLf & "                                            <div id=""d_clip_container"" style=""display: ")
            literal.SetStaticString(1, ";"">" & vbCrLf & "                                                <div class=""multiple"" id='")
            literal.SetStaticString(2, "' clipValue="""" commandargument=""")
            literal.SetStaticString(3, """ title=""Copy password to clipboard""></div>" & vbCrLf & "                                            </div>" & vbCrLf & "                                        ")
            AddHandler literal.DataBinding, AddressOf Me.__DataBinding__control320
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 84697, 650, False})
            Return literal
        End Function

        ''' <summary>
        ''' Fills the Field 3 clipboard slots. For an empty value the outer div gets display none,
        ''' so the copy control disappears together with the button.
        ''' </summary>
        Public Sub __DataBinding__control320(sender As Object, e As EventArgs)
            Dim container As GridItem
            Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            container = CType(literal.BindingContainer, GridItem)
            literal.SetDataBoundString(0, Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField3").ToString()) = "", "none", "block"), CultureInfo.CurrentCulture))
            ' Uses the same key argument to XOREncryption as the Field 2 clipboard literal, so ids
            ' for both columns come from the same call form.
            literal.SetDataBoundString(1, Convert.ToString(Passwordstate.Crypto.XOREncryption("9119", Me.Eval("GenericField3").ToString()), CultureInfo.CurrentCulture))
            ' The first part, "GenericField3Password", equals this column's UniqueName, followed
            ' by Title, Description, PasswordID and UserName.
            literal.SetDataBoundString(2, Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}", "GenericField3Password", HttpUtility.HtmlEncode(Me.Eval("Title").ToString()), HttpUtility.HtmlEncode(Me.Eval("Description").ToString()), Me.Eval("PasswordID"), HttpUtility.HtmlEncode(Me.Eval("UserName").ToString())), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Template build method for the Field 3 password column. Children render in the order
        ''' added: whitespace, the show/hide button, then the clipboard markup.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control316(__ctrl As Control)
            Dim literal As LiteralControl = Me.__BuildControl__control317()
            Dim button As LinkButton
            Dim boundLiteral As DataBoundLiteralControl
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(literal)
            button = Me.__BuildControl__control318()
            parser.AddParsedSubObject(button)
            boundLiteral = Me.__BuildControl__control320()
            parser.AddParsedSubObject(boundLiteral)
        End Sub

        ''' <summary>
        ''' Field 3 password column. It shares DataField and header text with the Field 3 URL and
        ''' date columns, so its UniqueName must stay distinct.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control315() As GridTemplateColumn
            Dim column As New GridTemplateColumn()
            column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control316), Nothing)
            column.DataField = "GenericField3"
            column.UniqueName = "GenericField3Password"
            column.SortExpression = "GenericField3"
            column.HeaderText = "Field 3"
            column.DataType = GetType(String)
            column.AutoPostBackOnFilter = True
            column.CurrentFilterFunction = GridKnownFunction.Contains
            Return column
        End Function

        ''' <summary>
        ''' Opening Field 3 launch anchor, left unclosed so the icon added after it becomes the link
        ''' content.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control323() As DataBoundLiteralControl
            Dim literal As New DataBoundLiteralControl(3, 2)
            literal.TemplateControl = Me
            literal.SetStaticString(0, vbCrLf & "                                         <a href=""javascript: MM_openBrWindow('")
            literal.SetStaticString(1, "');"" onmouseover=""status=''; return true;"" style=""display: ")
            literal.SetStaticString(2, ";"">" & vbCrLf & "                                                ")
            AddHandler literal.DataBinding, AddressOf Me.__DataBinding__control323
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 85956, 289, False})
            Return literal
        End Function

        ''' <summary>
        ''' Fills the Field 3 anchor's href argument and display style.
        ''' </summary>
        Public Sub __DataBinding__control323(sender As Object, e As EventArgs)
            Dim container As GridItem
            Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            container = CType(literal.BindingContainer, GridItem)
            ' The value sits in a single-quoted JavaScript string inside a double-quoted href, the
            ' same placement as for Field 2.
            literal.SetDataBoundString(0, EncodeForScriptHref(Me.Eval("GenericField3")))
            ' An empty value gives "none", hiding the anchor while it stays in the markup.
            literal.SetDataBoundString(1, Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField3").ToString()) = "", "none", "block"), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Field 3 launch icon. Its ID differs from the Field 2 icon, so both can sit in the same
        ''' grid row.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control324() As WebControls.Image
            Dim img As New WebControls.Image()
            img.TemplateControl = Me
            img.ApplyStyleSheetSkin(Me)
            img.ID = "LaunchURLImageGen3"
            img.BorderWidth = New Unit(0, UnitType.Pixel)
            img.ImageUrl = "/images/black-internet-16.png"
            CType(img, IAttributeAccessor).SetAttribute("Style", "vertical-align: text-top;")
            AddHandler img.DataBinding, AddressOf Me.__DataBinding__control324
            Me.__PageInspector_SetTraceData(New Object() {img, Nothing, 86298, 257, False})
            Return img
        End Function

        Public Sub __DataBinding__control324(sender As Object, e As EventArgs)
            Dim container As GridItem
            Dim img As WebControls.Image = CType(sender, WebControls.Image)
            container = CType(img.BindingContainer, GridItem)
            ' The title shows the HTML-encoded Field 3 value on hover.
            CType(img, IAttributeAccessor).SetAttribute("title", Convert.ToString(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField3").ToString()), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Closes the Field 3 launch anchor after the icon.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control325() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                         </a>" & vbCrLf & "                                        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 86555, 89, True})
            Return literal
        End Function

        ''' <summary>
        ''' Spacer for Field 3 rows without a value. Its "~/" path resolves from the application
        ''' root.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control326() As WebControls.Image
            Dim img As New WebControls.Image()
            img.TemplateControl = Me
            img.ApplyStyleSheetSkin(Me)
            img.ID = "URLFillerGen3"
            img.BorderWidth = New Unit(0, UnitType.Pixel)
            img.ImageUrl = "~/images/spacer.gif"
            CType(img, IAttributeAccessor).SetAttribute("title", "")
            AddHandler img.DataBinding, AddressOf Me.__DataBinding__control326
            Me.__PageInspector_SetTraceData(New Object() {img, Nothing, 86644, 248, False})
            Return img
        End Function

        Public Sub __DataBinding__control326(sender As Object, e As EventArgs)
            Dim container As GridItem
            Dim img As WebControls.Image = CType(sender, WebControls.Image)
            container = CType(img.BindingContainer, GridItem)
            ' Visible only for an empty value, the inverse of the anchor's display rule, so each
            ' row shows exactly one of link or spacer.
            img.Visible = CBool(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField3").ToString()) = "", "True", "False"))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control327() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                        ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 86892, 42, True})
            Return literal
        End Function

        ''' <summary>
        ''' Template build method for the Field 3 URL1 column: anchor open, icon, anchor close,
        ''' spacer, whitespace, in render order.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control322(__ctrl As Control)
            Dim linkLiteral As DataBoundLiteralControl = Me.__BuildControl__control323()
            Dim launchImage As WebControls.Image
            Dim closeLiteral As LiteralControl
            Dim fillerImage As WebControls.Image
            Dim endLiteral As LiteralControl
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(linkLiteral)
            launchImage = Me.__BuildControl__control324()
            parser.AddParsedSubObject(launchImage)
            closeLiteral = Me.__BuildControl__control325()
            parser.AddParsedSubObject(closeLiteral)
            fillerImage = Me.__BuildControl__control326()
            parser.AddParsedSubObject(fillerImage)
            endLiteral = Me.__BuildControl__control327()
            parser.AddParsedSubObject(endLiteral)
        End Sub

        ''' <summary>
        ''' Field 3 URL1 column, centered because the cell holds only an icon or spacer.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control321() As GridTemplateColumn
            Dim column As New GridTemplateColumn()
            column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control322), Nothing)
            column.DataField = "GenericField3"
            column.UniqueName = "GenericField3URL1"
            column.SortExpression = "GenericField3"
            column.HeaderText = "Field 3"
            column.DataType = GetType(String)
            column.AutoPostBackOnFilter = True
            column.CurrentFilterFunction = GridKnownFunction.Contains
            column.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
            column.ItemStyle.HorizontalAlign = HorizontalAlign.Center
            Return column
        End Function

        ''' <summary>
        ''' Complete Field 3 text link in one literal: the href argument in the first slot and the
        ''' link text in the second.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control330() As DataBoundLiteralControl
            Dim literal As New DataBoundLiteralControl(3, 2)
            literal.TemplateControl = Me
            literal.SetStaticString(0, vbCrLf & "                                            <a href=""javascript: MM_openBrWindow('")
            literal.SetStaticString(1, "');"" class=""GridHyperlink"" onmouseover=""status=''; return true;"">" & vbCrLf & "                                                ")
            literal.SetStaticString(2, "</a>" & vbCrLf & "                                        ")
            AddHandler literal.DataBinding, AddressOf Me.__DataBinding__control330
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 87334, 471, False})
            Return literal
        End Function

        Public Sub __DataBinding__control330(sender As Object, e As EventArgs)
            Dim container As GridItem
            Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            container = CType(literal.BindingContainer, GridItem)
            literal.SetDataBoundString(0, EncodeForScriptHref(Me.Eval("GenericField3")))
            ' DBNull and "" both end as "" in the ToString test, so the link text becomes
            ' "&nbsp;". Any other value is HTML-encoded.
            literal.SetDataBoundString(1, Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField3").ToString()) Is DBNull.Value Or DataBinder.Eval(container.DataItem, "GenericField3").ToString() = "", "&nbsp;", HttpUtility.HtmlEncode(Me.Eval("GenericField3"))), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Template build method for the Field 3 URL2 column, with the link literal as the only
        ''' child.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control329(__ctrl As Control)
            Dim literal As DataBoundLiteralControl = Me.__BuildControl__control330()
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(literal)
        End Sub

        ''' <summary>
        ''' Field 3 URL2 column, a text link with default alignment.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control328() As GridTemplateColumn
            Dim column As New GridTemplateColumn()
            column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control329), Nothing)
            column.DataField = "GenericField3"
            column.UniqueName = "GenericField3URL2"
            column.SortExpression = "GenericField3"
            column.HeaderText = "Field 3"
            column.DataType = GetType(String)
            column.AutoPostBackOnFilter = True
            column.CurrentFilterFunction = GridKnownFunction.Contains
            Return column
        End Function

        ''' <summary>
        ''' Field 3 date column without a template, using 140 px header and item widths and a 110 px
        ''' filter box. Empty strings are treated as null, and filtering waits for the filter menu.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control331() As GridDateTimeColumn
            Dim column As New GridDateTimeColumn()
            column.DataField = "GenericField3"
            column.UniqueName = "GenericField3Date"
            column.SortExpression = "GenericField3"
            column.HeaderText = "Field 3"
            column.DataType = GetType(DateTime)
            column.ConvertEmptyStringToNull = True
            column.ItemStyle.Width = New Unit(140, UnitType.Pixel)
            column.HeaderStyle.Width = New Unit(140, UnitType.Pixel)
            column.FilterControlWidth = New Unit(110, UnitType.Pixel)
            column.AutoPostBackOnFilter = False
            column.CurrentFilterFunction = GridKnownFunction.Contains
            Return column
        End Function

        ''' <summary>
        ''' Plain-text cell for Field 4: whitespace, the value or "&amp;nbsp;", whitespace.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control334() As DataBoundLiteralControl
            Dim literal As New DataBoundLiteralControl(2, 1)
            literal.TemplateControl = Me
            literal.SetStaticString(0, vbCrLf & "                                            ")
            literal.SetStaticString(1, vbCrLf & "                                        ")
            AddHandler literal.DataBinding, AddressOf Me.__DataBinding__control334
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 88727, 219, False})
            Return literal
        End Function

        Public Sub __DataBinding__control334(sender As Object, e As EventArgs)
            Dim container As GridItem
            Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            container = CType(literal.BindingContainer, GridItem)
            ' An empty GenericField4 gives "&nbsp;" so the cell keeps its height; otherwise the
            ' HTML-encoded text is shown.
            literal.SetDataBoundString(0, Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField4").ToString()) = "", "&nbsp;", HttpUtility.HtmlEncode(Me.Eval("GenericField4").ToString())), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Template build method for the plain Field 4 column.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control333(__ctrl As Control)
            Dim literal As DataBoundLiteralControl = Me.__BuildControl__control334()
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(literal)
        End Sub

        ''' <summary>
        ''' Plain-text Field 4 column, with UniqueName equal to its DataField, filtered with
        ''' Contains on postback.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control332() As GridTemplateColumn
            Dim column As New GridTemplateColumn()
            column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control333), Nothing)
            column.DataField = "GenericField4"
            column.UniqueName = "GenericField4"
            column.SortExpression = "GenericField4"
            column.HeaderText = "Field 4"
            column.DataType = GetType(String)
            column.AutoPostBackOnFilter = True
            column.CurrentFilterFunction = GridKnownFunction.Contains
            Return column
        End Function

        ''' <summary>
        ''' Whitespace-only literal of the same form as the one that opens the Field 3 password
        ''' cell.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control337() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "                                            ")
            literal.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 89393, 46, True})
            Return literal
        End Function

        ''' <summary>
        ''' One-slot literal that will hold the Field 4 masked text.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control339() As DataBoundLiteralControl
            Dim literal As New DataBoundLiteralControl(1, 1)
            AddHandler literal.DataBinding, AddressOf Me.__DataBinding__control339
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 90234, 51, False})
            Return literal
        End Function

        Public Sub __DataBinding__control339(sender As Object, e As EventArgs)
            Dim container As GridItem
            Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            container = CType(literal.BindingContainer, GridItem)
            ' Puts MaskPassword of GenericField4 into the Field 4 button text; a DBNull value
            ' arrives as "".
            literal.SetDataBoundString(0, Convert.ToString(MaskPassword(Me.Eval("GenericField4").ToString()), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Field 4 show/hide button. Its client script cancels the postback, and its masked-text
        ''' literal is attached as the rendered content.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control338() As LinkButton
            Dim button As New LinkButton()
            button.TemplateControl = Me
            button.ApplyStyleSheetSkin(Me)
            button.ID = "MaskedGenericField4Button"
            button.CssClass = "wordwrap"
            button.ToolTip = "Click to Show or Hide Password"
            button.OnClientClick = "initiateShowHidePassword(this.id, this.innerHTML); return false;"
            CType(button, IAttributeAccessor).SetAttribute("Style", "margin-right: 13px; float: left; text-decoration: none; color: #777777; padding-right: 3px;")
            Dim literal As DataBoundLiteralControl = Me.__BuildControl__control339()
            Dim parser As IParserAccessor = CType(button, IParserAccessor)
            parser.AddParsedSubObject(literal)
            AddHandler button.DataBinding, AddressOf Me.__DataBinding__control338
            Me.__PageInspector_SetTraceData(New Object() {button, Nothing, 89439, 863, False})
            Return button
        End Function

        ''' <summary>
        ''' Per-row binding for the Field 4 button, using the same seven-part "¿" layout with
        ''' GenericField4 as the masked and strength source.
        ''' </summary>
        Public Sub __DataBinding__control338(sender As Object, e As EventArgs)
            Dim container As GridItem
            Dim button As LinkButton = CType(sender, LinkButton)
            container = CType(button.BindingContainer, GridItem)
            CType(button, IAttributeAccessor).SetAttribute("hiddenValues", Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}¿{6}", Me.Eval("PasswordID"), HttpUtility.HtmlEncode(Me.Eval("Title").ToString()), "", MaskPassword(Me.Eval("GenericField4").ToString()), GetPasswordStrengthText2(Me.Eval("GenericField4").ToString()), HttpUtility.HtmlEncode(Me.Eval("UserName").ToString()), HttpUtility.HtmlEncode(Me.Eval("Description").ToString())), CultureInfo.CurrentCulture))
            ' Hides the Field 4 button when GenericField4 is empty or DBNull.
            button.Visible = CBool(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField4").ToString()) = "", "false", "true"))
        End Sub

        ''' <summary>
        ''' Builds a script-URL argument in three layers. First it JavaScript-string-encodes, then
        ''' it percent-escapes with EscapeDataString, then it HTML-attribute-encodes, and the order
        ''' matters because each layer wraps the previous one. For example, "a b" becomes "a%20b". A
        ''' null value becomes "" through Convert.ToString and stays "".
        ''' </summary>
        Private Function EncodeScriptUrlArgument(value As Object) As String
            Dim text As String = Convert.ToString(value, CultureInfo.CurrentCulture)
            Return HttpUtility.HtmlAttributeEncode(System.Uri.EscapeDataString(HttpUtility.JavaScriptStringEncode(text)))
        End Function

    End Class
End Namespace
