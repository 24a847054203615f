Option Strict On
Option Explicit On

Imports System.Globalization
Imports System.Web
Imports System.Web.Caching
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls
Imports Telerik.Web.UI

Namespace ASP
Partial Public Class passwords_shared_viewpasswords_aspx
    ''' <summary>
    ''' Fills the Field 5 clipboard block built by __BuildControl__control360 and mirrors the Field
    ''' 4 handler slot for slot. The BindingContainer cast requires a Telerik GridItem, and the
    ''' field must not be Nothing, because ToString is called on it directly.
    ''' </summary>
    Public Sub __DataBinding__control360(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As GridItem
        Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(literal.BindingContainer, GridItem)
        ' display is none when the field is empty or DBNull (its ToString gives ""), and block
        ' otherwise. HtmlEncode keeps a string empty only if it was empty, so this is the same as
        ' testing the raw value.
        literal.SetDataBoundString(0, Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField5").ToString()) = "", "none", "block"), CultureInfo.CurrentCulture))
        ' The inner div's id gets the value passed through Crypto.XOREncryption, with the same
        ' call and key argument used for Fields 4 and 6.
        literal.SetDataBoundString(1, Convert.ToString(Passwordstate.Crypto.XOREncryption("9119", Me.Eval("GenericField5").ToString()), CultureInfo.CurrentCulture))
        ' The commandargument positions are: GenericField5Password (the Field 5 password column's
        ' UniqueName), encoded Title, encoded Description, PasswordID as is, encoded UserName.
        literal.SetDataBoundString(2, Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}", "GenericField5Password", HttpUtility.HtmlEncode(Me.Eval("Title").ToString()), HttpUtility.HtmlEncode(Me.Eval("Description").ToString()), Me.Eval("PasswordID"), HttpUtility.HtmlEncode(Me.Eval("UserName").ToString())), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Item template for the Field 5 password column, run once per row. The child order is the
    ''' render order: leading whitespace, the show/hide button, then the clipboard block.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control356(ByVal __ctrl As Control)
        Dim leadingLiteral As LiteralControl = Me.__BuildControl__control357()
        Dim maskedButton As LinkButton
        Dim clipLiteral As DataBoundLiteralControl
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(leadingLiteral)
        maskedButton = Me.__BuildControl__control358()
        parser.AddParsedSubObject(maskedButton)
        clipLiteral = Me.__BuildControl__control360()
        parser.AddParsedSubObject(clipLiteral)
    End Sub

    ''' <summary>
    ''' Defines the Field 5 password column. Its UniqueName, GenericField5Password, is the same text
    ''' that __DataBinding__control360 places first in the clipboard commandargument.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control355() As GridTemplateColumn
        Dim column As GridTemplateColumn = New GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control356), Nothing)
        column.DataField = "GenericField5"
        column.UniqueName = "GenericField5Password"
        column.SortExpression = "GenericField5"
        column.HeaderText = "Field 5"
        column.DataType = GetType(String)
        column.AutoPostBackOnFilter = True
        column.CurrentFilterFunction = GridKnownFunction.Contains
        Return column
    End Function

    ''' <summary>
    ''' Opens the Field 5 launch anchor. The closing &lt;/a&gt; comes from
    ''' __BuildControl__control365, so __BuildControl__control362 must add the two around the launch
    ''' icon in that order. Bound slot 0 is the script argument and slot 1 the display style.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control363() As DataBoundLiteralControl
        Dim literal As DataBoundLiteralControl = New DataBoundLiteralControl(3, 2)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                         <a href=""javascript: MM_openBrWindow('")
        literal.SetStaticString(1, "');"" onmouseover=""status=''; return true;"" style=""display: ")
        literal.SetStaticString(2, ";"">" & vbCrLf & "                                                ")
        AddHandler literal.DataBinding, AddressOf Me.__DataBinding__control363
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 97166, 289, False})
        Return literal
    End Function

    ''' <summary>
    ''' Fills the anchor for one row: the URL through EncodeForScriptHref, and display none for an
    ''' empty field, so that neither the anchor nor its icon shows.
    ''' </summary>
    Public Sub __DataBinding__control363(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As GridItem
        Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(literal.BindingContainer, GridItem)
        literal.SetDataBoundString(0, Convert.ToString(EncodeForScriptHref(Me.Eval("GenericField5")), CultureInfo.CurrentCulture))
        literal.SetDataBoundString(1, Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField5").ToString()) = "", "none", "block"), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Encodes a value for a single-quoted JavaScript string inside a double-quoted javascript:
    ''' href. The steps run in reverse of the browser's decoding, which first decodes HTML attribute
    ''' entities, then URL percent escapes, then parses the script. Replacing % with %25 lets a
    ''' literal % survive the URL step. For example, 50% stays 50% after JavaScriptStringEncode,
    ''' becomes 50%25, is unchanged by HtmlAttributeEncode, and the script sees 50% again. Nothing
    ''' and DBNull become an empty string.
    ''' </summary>
    Private Shared Function EncodeForScriptHref(ByVal value As Object) As String
        Dim text As String = Convert.ToString(value, CultureInfo.CurrentCulture)
        Return HttpUtility.HtmlAttributeEncode(HttpUtility.JavaScriptStringEncode(text).Replace("%", "%25"))
    End Function

    ''' <summary>
    ''' Launch icon for Field 5, configured like the Field 4 icon. The skin is applied first so that
    ''' the explicit settings win, and the / image path is rooted at the site.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control364() As Global.System.Web.UI.WebControls.Image
        Dim launchImage As Global.System.Web.UI.WebControls.Image = New Global.System.Web.UI.WebControls.Image()
        launchImage.TemplateControl = Me
        launchImage.ApplyStyleSheetSkin(Me)
        launchImage.ID = "LaunchURLImageGen5"
        launchImage.BorderWidth = New Unit(0.0, UnitType.Pixel)
        launchImage.ImageUrl = "/images/black-internet-16.png"
        CType(launchImage, IAttributeAccessor).SetAttribute("Style", "vertical-align: text-top;")
        AddHandler launchImage.DataBinding, AddressOf Me.__DataBinding__control364
        Me.__PageInspector_SetTraceData(New Object() {launchImage, Nothing, 97508, 257, False})
        Return launchImage
    End Function

    ''' <summary>
    ''' The tooltip is the HTML-encoded URL, so a&amp;b appears as a&amp;amp;b in the markup. An
    ''' empty field leaves the title empty, but the anchor is hidden in that case.
    ''' </summary>
    Public Sub __DataBinding__control364(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As GridItem
        Dim launchImage As Global.System.Web.UI.WebControls.Image = CType(sender, Global.System.Web.UI.WebControls.Image)
        container = CType(launchImage.BindingContainer, GridItem)
        CType(launchImage, IAttributeAccessor).SetAttribute("title", Convert.ToString(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField5").ToString()), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Closes the anchor opened by __BuildControl__control363. It is static text only, so it has no
    ''' binding handler.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control365() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & "                                         </a>" & vbCrLf & "                                        ")
        literal.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 97765, 89, True})
        Return literal
    End Function

    ''' <summary>
    ''' Spacer shown in place of the link when the URL is empty. Its ~/ path is resolved against the
    ''' application root through TemplateControl.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control366() As Global.System.Web.UI.WebControls.Image
        Dim fillerImage As Global.System.Web.UI.WebControls.Image = New Global.System.Web.UI.WebControls.Image()
        fillerImage.TemplateControl = Me
        fillerImage.ApplyStyleSheetSkin(Me)
        fillerImage.ID = "URLFillerGen5"
        fillerImage.BorderWidth = New Unit(0.0, UnitType.Pixel)
        fillerImage.ImageUrl = "~/images/spacer.gif"
        CType(fillerImage, IAttributeAccessor).SetAttribute("title", "")
        AddHandler fillerImage.DataBinding, AddressOf Me.__DataBinding__control366
        Me.__PageInspector_SetTraceData(New Object() {fillerImage, Nothing, 97854, 248, False})
        Return fillerImage
    End Function

    ''' <summary>
    ''' Visible exactly when the field is empty, with the "True" and "False" strings converted by
    ''' CBool. Together with the anchor's display test, each row shows either the link or the
    ''' spacer, never both.
    ''' </summary>
    Public Sub __DataBinding__control366(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As GridItem
        Dim fillerImage As Global.System.Web.UI.WebControls.Image = CType(sender, Global.System.Web.UI.WebControls.Image)
        container = CType(fillerImage.BindingContainer, GridItem)
        fillerImage.Visible = CBool(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField5").ToString()) = "", "True", "False"))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control367() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & "                                        ")
        literal.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 98102, 42, True})
        Return literal
    End Function

    ''' <summary>
    ''' Template for the Field 5 URL1 column. The add order keeps the icon inside the anchor and
    ''' puts the spacer and trailing whitespace after it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control362(ByVal __ctrl As Control)
        Dim linkLiteral As DataBoundLiteralControl = Me.__BuildControl__control363()
        Dim launchImage As Global.System.Web.UI.WebControls.Image
        Dim closingLiteral As LiteralControl
        Dim fillerImage As Global.System.Web.UI.WebControls.Image
        Dim trailingLiteral As LiteralControl
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(linkLiteral)
        launchImage = Me.__BuildControl__control364()
        parser.AddParsedSubObject(launchImage)
        closingLiteral = Me.__BuildControl__control365()
        parser.AddParsedSubObject(closingLiteral)
        fillerImage = Me.__BuildControl__control366()
        parser.AddParsedSubObject(fillerImage)
        trailingLiteral = Me.__BuildControl__control367()
        parser.AddParsedSubObject(trailingLiteral)
    End Sub

    ''' <summary>
    ''' Icon-only URL column for Field 5, centred in header and cells. It shares DataField and
    ''' SortExpression with the other Field 5 columns and is told apart from them only by its
    ''' UniqueName.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control361() As GridTemplateColumn
        Dim column As GridTemplateColumn = New GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control362), Nothing)
        column.DataField = "GenericField5"
        column.UniqueName = "GenericField5URL1"
        column.SortExpression = "GenericField5"
        column.HeaderText = "Field 5"
        column.DataType = GetType(String)
        column.AutoPostBackOnFilter = True
        column.CurrentFilterFunction = GridKnownFunction.Contains
        column.HeaderStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Center
        column.ItemStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Center
        Return column
    End Function

    ''' <summary>
    ''' Text-link anchor for the Field 5 URL2 column, with the script argument in slot 0 and the
    ''' visible link text in slot 1.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control370() As DataBoundLiteralControl
        Dim literal As DataBoundLiteralControl = New DataBoundLiteralControl(3, 2)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                            <a href=""javascript: MM_openBrWindow('")
        literal.SetStaticString(1, "');"" class=""GridHyperlink"" onmouseover=""status=''; return true;"">" & vbCrLf & "                                                ")
        literal.SetStaticString(2, "</a>" & vbCrLf & "                                        ")
        AddHandler literal.DataBinding, AddressOf Me.__DataBinding__control370
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 98544, 471, False})
        Return literal
    End Function

    ''' <summary>
    ''' Fills the URL2 anchor. Unlike URL1, this anchor is never hidden, so an empty field still
    ''' renders a link.
    ''' </summary>
    Public Sub __DataBinding__control370(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As GridItem
        Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(literal.BindingContainer, GridItem)
        literal.SetDataBoundString(0, Convert.ToString(EncodeForScriptHref(Me.Eval("GenericField5")), CultureInfo.CurrentCulture))
        ' The link text is &nbsp; when the value's ToString is empty, which includes DBNull;
        ' otherwise it is the HTML-encoded value. IIf evaluates both branches, so the encoded
        ' value is computed even for empty fields.
        literal.SetDataBoundString(1, Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField5").ToString()) Is DBNull.Value Or DataBinder.Eval(container.DataItem, "GenericField5").ToString() = "", "&nbsp;", HttpUtility.HtmlEncode(Me.Eval("GenericField5"))), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Template for the Field 5 URL2 column, holding only the anchor literal.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control369(ByVal __ctrl As Control)
        Dim linkLiteral As DataBoundLiteralControl = Me.__BuildControl__control370()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(linkLiteral)
    End Sub

    ''' <summary>
    ''' Text-link URL column for Field 5, with the same data field and sort expression as the other
    ''' Field 5 columns.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control368() As GridTemplateColumn
        Dim column As GridTemplateColumn = New GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control369), Nothing)
        column.DataField = "GenericField5"
        column.UniqueName = "GenericField5URL2"
        column.SortExpression = "GenericField5"
        column.HeaderText = "Field 5"
        column.DataType = GetType(String)
        column.AutoPostBackOnFilter = True
        column.CurrentFilterFunction = GridKnownFunction.Contains
        Return column
    End Function

    ''' <summary>
    ''' Field 5 date column, with 140 px header and cells and a 110 px filter box. Empty strings
    ''' become null instead of being parsed as dates. Unlike the text columns, filter changes do not
    ''' post back automatically.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control371() As GridDateTimeColumn
        Dim column As GridDateTimeColumn = New GridDateTimeColumn()
        column.DataField = "GenericField5"
        column.UniqueName = "GenericField5Date"
        column.SortExpression = "GenericField5"
        column.HeaderText = "Field 5"
        column.DataType = GetType(DateTime)
        column.ConvertEmptyStringToNull = True
        column.ItemStyle.Width = New Unit(140.0, UnitType.Pixel)
        column.HeaderStyle.Width = New Unit(140.0, UnitType.Pixel)
        column.FilterControlWidth = New Unit(110.0, UnitType.Pixel)
        column.AutoPostBackOnFilter = False
        column.CurrentFilterFunction = GridKnownFunction.Contains
        Return column
    End Function

    ''' <summary>
    ''' Field 6 plain-text cell: whitespace, the value, then whitespace.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control374() As DataBoundLiteralControl
        Dim literal As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                            ")
        literal.SetStaticString(1, vbCrLf & "                                        ")
        AddHandler literal.DataBinding, AddressOf Me.__DataBinding__control374
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 99937, 219, False})
        Return literal
    End Function

    Public Sub __DataBinding__control374(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As GridItem
        Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(literal.BindingContainer, GridItem)
        ' Writes &nbsp; for an empty or DBNull GenericField6, otherwise the HTML-encoded value, so
        ' the cell is never blank; for example, <i> renders as &lt;i&gt;.
        literal.SetDataBoundString(0, Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField6").ToString()) = "", "&nbsp;", HttpUtility.HtmlEncode(Me.Eval("GenericField6").ToString())), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control373(ByVal __ctrl As Control)
        Dim valueLiteral As DataBoundLiteralControl = Me.__BuildControl__control374()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(valueLiteral)
    End Sub

    ''' <summary>
    ''' Plain Field 6 text column. Its UniqueName equals the data field name.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control372() As GridTemplateColumn
        Dim column As GridTemplateColumn = New GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control373), Nothing)
        column.DataField = "GenericField6"
        column.UniqueName = "GenericField6"
        column.SortExpression = "GenericField6"
        column.HeaderText = "Field 6"
        column.DataType = GetType(String)
        column.AutoPostBackOnFilter = True
        column.CurrentFilterFunction = GridKnownFunction.Contains
        Return column
    End Function

    ''' <summary>
    ''' Leading whitespace of the Field 6 password cell, rendered before the show/hide button.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control377() As LiteralControl
        Dim literal As LiteralControl = New LiteralControl(vbCrLf & "                                            ")
        literal.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 100603, 46, True})
        Return literal
    End Function

    ''' <summary>
    ''' Bound content of the Field 6 button. No static string is set, so only the bound slot
    ''' renders.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control379() As DataBoundLiteralControl
        Dim literal As DataBoundLiteralControl = New DataBoundLiteralControl(1, 1)
        AddHandler literal.DataBinding, AddressOf Me.__DataBinding__control379
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 101444, 51, False})
        Return literal
    End Function

    ''' <summary>
    ''' Shows MaskPassword's result instead of the stored GenericField6 value. The value must not be
    ''' Nothing, because ToString is called on it.
    ''' </summary>
    Public Sub __DataBinding__control379(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As GridItem
        Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(literal.BindingContainer, GridItem)
        literal.SetDataBoundString(0, Convert.ToString(MaskPassword(Me.Eval("GenericField6").ToString()), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Show/hide link button for Field 6. The return false in its client click stops the LinkButton
    ''' postback, and the bound literal added below becomes its content.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control378() As LinkButton
        Dim maskedButton As LinkButton = New LinkButton()
        maskedButton.TemplateControl = Me
        maskedButton.ApplyStyleSheetSkin(Me)
        maskedButton.ID = "MaskedGenericField6Button"
        maskedButton.CssClass = "wordwrap"
        maskedButton.ToolTip = "Click to Show or Hide Password"
        maskedButton.OnClientClick = "initiateShowHidePassword(this.id, this.innerHTML); return false;"
        CType(maskedButton, IAttributeAccessor).SetAttribute("Style", "margin-right: 13px; float: left; text-decoration: none; color: #777777; padding-right: 3px;")
        Dim maskedLiteral As DataBoundLiteralControl = Me.__BuildControl__control379()
        Dim parser As IParserAccessor = maskedButton
        parser.AddParsedSubObject(maskedLiteral)
        AddHandler maskedButton.DataBinding, AddressOf Me.__DataBinding__control378
        Me.__PageInspector_SetTraceData(New Object() {maskedButton, Nothing, 100649, 863, False})
        Return maskedButton
    End Function

    Public Sub __DataBinding__control378(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As GridItem
        Dim maskedButton As LinkButton = CType(sender, LinkButton)
        container = CType(maskedButton.BindingContainer, GridItem)
        ' hiddenValues uses the same seven-position layout as for Field 5: PasswordID, encoded
        ' Title, an empty entry, MaskPassword's result, GetPasswordStrengthText2's result, encoded
        ' UserName, encoded Description.
        CType(maskedButton, IAttributeAccessor).SetAttribute("hiddenValues", Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}¿{6}", Me.Eval("PasswordID"), HttpUtility.HtmlEncode(Me.Eval("Title").ToString()), "", MaskPassword(Me.Eval("GenericField6").ToString()), GetPasswordStrengthText2(Me.Eval("GenericField6").ToString()), HttpUtility.HtmlEncode(Me.Eval("UserName").ToString()), HttpUtility.HtmlEncode(Me.Eval("Description").ToString())), CultureInfo.CurrentCulture))
        ' The button is hidden when the field is empty. CBool parses "false" and "true" without
        ' regard to case.
        maskedButton.Visible = CBool(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField6").ToString()) = "", "false", "true"))
    End Sub

    ''' <summary>
    ''' Clipboard block for Field 6, with the same four-static, three-bound slot layout as the Field
    ''' 4 and Field 5 blocks.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control380() As DataBoundLiteralControl
        Dim literal As DataBoundLiteralControl = New DataBoundLiteralControl(4, 3)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                            <div id=""d_clip_container"" style=""display: ")
        literal.SetStaticString(1, ";"">" & vbCrLf & "                                                <div class=""multiple"" id='")
        literal.SetStaticString(2, "' clipValue="""" commandargument=""")
        literal.SetStaticString(3, """ title=""Copy password to clipboard""></div>" & vbCrLf & "                                            </div>" & vbCrLf & "                                        ")
        AddHandler literal.DataBinding, AddressOf Me.__DataBinding__control380
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 101512, 650, False})
        Return literal
    End Function

    ''' <summary>
    ''' Fills the display style, the XOREncryption id and the ¿-separated commandargument, headed by
    ''' GenericField6Password, from the Field 6 value. An empty or DBNull value hides the block.
    ''' </summary>
    Public Sub __DataBinding__control380(ByVal sender As Object, ByVal e As EventArgs)
        Dim container As GridItem
        Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(literal.BindingContainer, GridItem)
        literal.SetDataBoundString(0, Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField6").ToString()) = "", "none", "block"), CultureInfo.CurrentCulture))
        literal.SetDataBoundString(1, Convert.ToString(Passwordstate.Crypto.XOREncryption("9119", Me.Eval("GenericField6").ToString()), CultureInfo.CurrentCulture))
        literal.SetDataBoundString(2, Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}", "GenericField6Password", HttpUtility.HtmlEncode(Me.Eval("Title").ToString()), HttpUtility.HtmlEncode(Me.Eval("Description").ToString()), Me.Eval("PasswordID"), HttpUtility.HtmlEncode(Me.Eval("UserName").ToString())), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Template for the Field 6 password cell: leading whitespace, the show/hide button, then the
    ''' clipboard block, in render order.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control376(ByVal __ctrl As Control)
        Dim leadingLiteral As LiteralControl = Me.__BuildControl__control377()
        Dim maskedButton As LinkButton
        Dim clipLiteral As DataBoundLiteralControl
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(leadingLiteral)
        maskedButton = Me.__BuildControl__control378()
        parser.AddParsedSubObject(maskedButton)
        clipLiteral = Me.__BuildControl__control380()
        parser.AddParsedSubObject(clipLiteral)
    End Sub
End Class
End Namespace
