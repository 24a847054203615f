Imports System.Globalization
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports Telerik.Web.UI

Namespace ASP
Partial Public Class passwords_shared_viewpasswords_aspx
   ''' <summary>
   ''' Defines grid columns and per-row cell templates for Field 8 and Field 9. Each
   ''' GridTemplateColumn's ItemTemplate calls a build sub for each grid item that uses it; the sub
   ''' appends child controls in render order and wires their DataBinding handlers. When a row
   ''' binds, each handler reads a field from the GridItem's DataItem and fills a tooltip, a
   ''' visibility flag or a DataBoundLiteralControl slot. The Field 9 icon-link cell pairs a link,
   ''' shown with display block only for a non-empty value, with a spacer that is visible only for
   ''' an empty one. The Field 9 password cell shows masked text in a LinkButton beside a clipboard
   ''' container that hides itself on the same emptiness test.
   ''' </summary>
   Public Sub __DataBinding__control424(ByVal sender As Object, ByVal e As System.EventArgs)
      Dim container As GridItem
      Dim target As System.Web.UI.WebControls.Image = CType(sender, System.Web.UI.WebControls.Image)
      ' BindingContainer is the grid row that the template was instantiated in, and its DataItem
      ' is that row's record. If the image were placed outside a GridItem, this cast would throw
      ' InvalidCastException.
      container = CType(target.BindingContainer, GridItem)
      ' The tooltip becomes the row's GenericField8 value, HTML-encoded. A DBNull value becomes an
      ' empty string through ToString, giving an empty title. A Nothing value would make ToString
      ' throw NullReferenceException.
      CType(target, IAttributeAccessor).SetAttribute("title", Convert.ToString(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField8").ToString()), CultureInfo.CurrentCulture))
   End Sub

   <System.Diagnostics.DebuggerNonUserCode()> _
   Private Function __BuildControl__control425() As LiteralControl
      ' This static markup closes an anchor. It is added right after the launch image in
      ' __BuildControl__control422, so the image sits inside the link.
      Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                         </a>" & vbCrLf & "                                        ")
      ctrl.TemplateControl = Me
      Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 114687, 89, True})
      Return ctrl
   End Function

   <System.Diagnostics.DebuggerNonUserCode()> _
   Private Function __BuildControl__control426() As System.Web.UI.WebControls.Image
      Dim ctrl As System.Web.UI.WebControls.Image = New System.Web.UI.WebControls.Image()
      ctrl.TemplateControl = Me
      ' The page's stylesheet-theme skin is applied before the properties below are set, so the
      ' explicit ID, border, URL and title set here take precedence over skin values.
      ctrl.ApplyStyleSheetSkin(Me)
      ctrl.ID = "URLFillerGen8"
      ctrl.BorderWidth = New Unit(0.0R, UnitType.Pixel)
      ' The app-relative ~ path is resolved against the application root when the image renders.
      ctrl.ImageUrl = "~/images/spacer.gif"
      ' The spacer starts with an empty tooltip. Its DataBinding handler changes only its
      ' visibility, never its title.
      CType(ctrl, IAttributeAccessor).SetAttribute("title", "")
      ' Whether the spacer renders is decided per row at binding time by
      ' __DataBinding__control426.
      AddHandler ctrl.DataBinding, AddressOf __DataBinding__control426
      Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 114776, 248, False})
      Return ctrl
   End Function

   Public Sub __DataBinding__control426(ByVal sender As Object, ByVal e As System.EventArgs)
      Dim container As GridItem
      Dim target As System.Web.UI.WebControls.Image = CType(sender, System.Web.UI.WebControls.Image)
      container = CType(target.BindingContainer, GridItem)
      ' The spacer shows only when GenericField8 is empty or DBNull. HtmlEncode keeps empty input
      ' empty and non-empty input non-empty, so the comparison is a plain emptiness test. Example:
      ' "" gives IIf "True", and CBool makes Visible True. "abc" gives "False", so the spacer is
      ' dropped from rendering.
      target.Visible = CBool(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField8").ToString()) = "", "True", "False"))
   End Sub

   <System.Diagnostics.DebuggerNonUserCode()> _
   Private Function __BuildControl__control427() As LiteralControl
      Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                        ")
      ctrl.TemplateControl = Me
      Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 115024, 42, True})
      Return ctrl
   End Function

   <System.Diagnostics.DebuggerNonUserCode()> _
   Private Sub __BuildControl__control422(ByVal parent As System.Web.UI.Control)
      ' Children are added in render order: the data-bound link opening, the launch image, the
      ' literal that closes the link, the spacer image, then trailing whitespace. Reordering these
      ' calls would move the image out of the anchor and change the cell's HTML.
      Dim linkLiteral As DataBoundLiteralControl = __BuildControl__control423()
      Dim launchImage As System.Web.UI.WebControls.Image
      Dim closingLiteral As LiteralControl
      Dim fillerImage As System.Web.UI.WebControls.Image
      Dim trailingLiteral As LiteralControl
      ' AddParsedSubObject on the template container appends each child to that container's
      ' Controls collection, the same way parsed markup children are added.
      Dim parser As IParserAccessor = parent
      parser.AddParsedSubObject(linkLiteral)
      launchImage = __BuildControl__control424()
      parser.AddParsedSubObject(launchImage)
      closingLiteral = __BuildControl__control425()
      parser.AddParsedSubObject(closingLiteral)
      fillerImage = __BuildControl__control426()
      parser.AddParsedSubObject(fillerImage)
      trailingLiteral = __BuildControl__control427()
      parser.AddParsedSubObject(trailingLiteral)
   End Sub

   <System.Diagnostics.DebuggerNonUserCode()> _
   Private Function __BuildControl__control421() As GridTemplateColumn
      Dim column As GridTemplateColumn = New GridTemplateColumn()
      ' The builder runs __BuildControl__control422 each time the template is instantiated, so
      ' every row gets its own controls and handlers. Nothing is passed as the extractor, so no
      ' values are read back out of the template for two-way binding.
      column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control422), Nothing)
      ' DataField and SortExpression both name GenericField8, so sorting and filtering act on the
      ' raw field even though the cell shows an icon. UniqueName must stay distinct from the other
      ' Field 8 columns, because the grid identifies columns by it.
      column.DataField = "GenericField8"
      column.UniqueName = "GenericField8URL1"
      column.SortExpression = "GenericField8"
      column.HeaderText = "Field 8"
      column.DataType = GetType(String)
      ' With AutoPostBackOnFilter True, committing text in the filter box applies the filter
      ' without opening the filter menu. Contains then keeps the rows whose GenericField8 includes
      ' that text anywhere.
      column.AutoPostBackOnFilter = True
      column.CurrentFilterFunction = GridKnownFunction.Contains
      ' Header and cells are both centered here. The text-link variant in
      ' __BuildControl__control428 keeps the default alignment.
      column.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
      column.ItemStyle.HorizontalAlign = HorizontalAlign.Center
      Return column
   End Function

   <System.Diagnostics.DebuggerNonUserCode()> _
   Private Function __BuildControl__control430() As DataBoundLiteralControl
      ' Three static and two data-bound strings render interleaved as static 0, bound 0, static 1,
      ' bound 1, static 2. The result is one anchor whose href calls MM_openBrWindow with bound 0
      ' and whose text is bound 1.
      Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(3, 2)
      ctrl.TemplateControl = Me
      ctrl.SetStaticString(0, vbCrLf & "                                            <a href=""javascript: MM_openBrWindow('")
      ' Clearing status on mouseover and returning true keeps the browser status bar from showing
      ' the javascript: href.
      ctrl.SetStaticString(1, "');"" class=""GridHyperlink"" onmouseover=""status=''; return true;"">" & vbCrLf & "                                                ")
      ctrl.SetStaticString(2, "</a>" & vbCrLf & "                                        ")
      AddHandler ctrl.DataBinding, AddressOf __DataBinding__control430
      Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 115466, 471, False})
      Return ctrl
   End Function

   Public Sub __DataBinding__control430(ByVal sender As Object, ByVal e As System.EventArgs)
      Dim container As GridItem
      Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
      container = CType(target.BindingContainer, GridItem)
      ' Slot 0 lands inside a single-quoted script string, which is itself inside a double-quoted
      ' href attribute. Whatever EncodeForScriptHref returns is written there with no further
      ' encoding by this control.
      target.SetDataBoundString(0, EncodeForScriptHref(Eval("GenericField8")))
      ' Slot 1 is the visible link text. For an empty GenericField8 it is &nbsp;, so the anchor
      ' still has content. Otherwise it is the HTML-encoded value, so "a<b" is shown as a&lt;b.
      target.SetDataBoundString(1, Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField8").ToString()) Is DBNull.Value Or DataBinder.Eval(container.DataItem, "GenericField8").ToString() = "", "&nbsp;", HttpUtility.HtmlEncode(Eval("GenericField8"))), CultureInfo.CurrentCulture))
   End Sub

   <System.Diagnostics.DebuggerNonUserCode()> _
   Private Sub __BuildControl__control429(ByVal parent As System.Web.UI.Control)
      ' This template has a single child, so the whole cell is the anchor built by
      ' __BuildControl__control430.
      Dim linkLiteral As DataBoundLiteralControl = __BuildControl__control430()
      Dim parser As IParserAccessor = parent
      parser.AddParsedSubObject(linkLiteral)
   End Sub

   <System.Diagnostics.DebuggerNonUserCode()> _
   Private Function __BuildControl__control428() As GridTemplateColumn
      Dim column As GridTemplateColumn = New GridTemplateColumn()
      ' This column differs from __BuildControl__control421 only in its template (a text link
      ' instead of an icon), its UniqueName and its default alignment. Data field, sorting and
      ' filter are the same.
      column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control429), Nothing)
      column.DataField = "GenericField8"
      column.UniqueName = "GenericField8URL2"
      column.SortExpression = "GenericField8"
      column.HeaderText = "Field 8"
      column.DataType = GetType(String)
      column.AutoPostBackOnFilter = True
      column.CurrentFilterFunction = GridKnownFunction.Contains
      Return column
   End Function

   <System.Diagnostics.DebuggerNonUserCode()> _
   Private Function __BuildControl__control431() As GridDateTimeColumn
      Dim column As GridDateTimeColumn = New GridDateTimeColumn()
      column.DataField = "GenericField8"
      column.UniqueName = "GenericField8Date"
      column.SortExpression = "GenericField8"
      column.HeaderText = "Field 8"
      ' The same GenericField8 field is declared DateTime here, but String in the two URL columns
      ' built from it.
      column.DataType = GetType(DateTime)
      column.ConvertEmptyStringToNull = True
      ' Cell and header are fixed at 140 pixels and the filter box at 110, which leaves 30 pixels
      ' of the column beside the box.
      column.ItemStyle.Width = New Unit(140.0R, UnitType.Pixel)
      column.HeaderStyle.Width = New Unit(140.0R, UnitType.Pixel)
      column.FilterControlWidth = New Unit(110.0R, UnitType.Pixel)
      ' Unlike the text columns, filter text here is not applied on its own. It is applied through
      ' the filter menu, with Contains as the current function.
      column.AutoPostBackOnFilter = False
      column.CurrentFilterFunction = GridKnownFunction.Contains
      Return column
   End Function

   <System.Diagnostics.DebuggerNonUserCode()> _
   Private Function __BuildControl__control434() As DataBoundLiteralControl
      ' Two static whitespace strings surround one bound slot, which holds the cell text.
      Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
      ctrl.TemplateControl = Me
      ctrl.SetStaticString(0, vbCrLf & "                                            ")
      ctrl.SetStaticString(1, vbCrLf & "                                        ")
      AddHandler ctrl.DataBinding, AddressOf __DataBinding__control434
      Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 116859, 219, False})
      Return ctrl
   End Function

   Public Sub __DataBinding__control434(ByVal sender As Object, ByVal e As System.EventArgs)
      Dim container As GridItem
      Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
      container = CType(target.BindingContainer, GridItem)
      ' GenericField9 is read twice from the same row: DataBinder.Eval on the container's item
      ' feeds the emptiness test, and Eval feeds the output. An empty or DBNull value renders
      ' &nbsp;, so the cell is not left empty. Otherwise the encoded text is shown.
      target.SetDataBoundString(0, Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField9").ToString()) = "", "&nbsp;", HttpUtility.HtmlEncode(Eval("GenericField9").ToString())), CultureInfo.CurrentCulture))
   End Sub

   <System.Diagnostics.DebuggerNonUserCode()> _
   Private Sub __BuildControl__control433(ByVal parent As System.Web.UI.Control)
      Dim textLiteral As DataBoundLiteralControl = __BuildControl__control434()
      Dim parser As IParserAccessor = parent
      parser.AddParsedSubObject(textLiteral)
   End Sub

   <System.Diagnostics.DebuggerNonUserCode()> _
   Private Function __BuildControl__control432() As GridTemplateColumn
      ' This is the plain text column for GenericField9. Its UniqueName equals the field name, and
      ' the password and URL columns on the same field use suffixed names, so all of them can
      ' exist in one grid.
      Dim column As GridTemplateColumn = New GridTemplateColumn()
      column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control433), Nothing)
      column.DataField = "GenericField9"
      column.UniqueName = "GenericField9"
      column.SortExpression = "GenericField9"
      column.HeaderText = "Field 9"
      column.DataType = GetType(String)
      column.AutoPostBackOnFilter = True
      column.CurrentFilterFunction = GridKnownFunction.Contains
      Return column
   End Function

   <System.Diagnostics.DebuggerNonUserCode()> _
   Private Function __BuildControl__control437() As LiteralControl
      Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                            ")
      ctrl.TemplateControl = Me
      Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 117525, 46, True})
      Return ctrl
   End Function

   <System.Diagnostics.DebuggerNonUserCode()> _
   Private Function __BuildControl__control439() As DataBoundLiteralControl
      ' This literal has one bound slot and no static strings, so it renders only the masked
      ' value. It is added inside the LinkButton and becomes the button's content.
      Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(1, 1)
      AddHandler ctrl.DataBinding, AddressOf __DataBinding__control439
      Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 118366, 51, False})
      Return ctrl
   End Function

   Public Sub __DataBinding__control439(ByVal sender As Object, ByVal e As System.EventArgs)
      Dim container As GridItem
      Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
      container = CType(target.BindingContainer, GridItem)
      ' The button text is MaskPassword's result for GenericField9. ToString throws if Eval
      ' returns Nothing, while DBNull becomes an empty string first.
      target.SetDataBoundString(0, Convert.ToString(MaskPassword(Eval("GenericField9").ToString()), CultureInfo.CurrentCulture))
   End Sub

   <System.Diagnostics.DebuggerNonUserCode()> _
   Private Function __BuildControl__control438() As LinkButton
      Dim ctrl As LinkButton = New LinkButton()
      ctrl.TemplateControl = Me
      ctrl.ApplyStyleSheetSkin(Me)
      ctrl.ID = "MaskedGenericField9Button"
      ctrl.CssClass = "wordwrap"
      ctrl.ToolTip = "Click to Show or Hide Password"
      ' Clicking passes the button's id and its current inner HTML to the client script. The
      ' trailing return false cancels the link's navigation, so the LinkButton never posts back.
      ctrl.OnClientClick = "initiateShowHidePassword(this.id, this.innerHTML); return false;"
      CType(ctrl, IAttributeAccessor).SetAttribute("Style", "margin-right: 13px; float: left; text-decoration: none; color: #777777; padding-right: 3px;")
      ' The masked-text literal becomes the button's only child, so the button renders it between
      ' its anchor tags.
      Dim maskedLiteral As DataBoundLiteralControl = __BuildControl__control439()
      Dim parser As IParserAccessor = ctrl
      parser.AddParsedSubObject(maskedLiteral)
      ' This handler sets hiddenValues and visibility. A control raises DataBinding before binding
      ' its children, so it runs before the masked literal's handler.
      AddHandler ctrl.DataBinding, AddressOf __DataBinding__control438
      Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 117571, 863, False})
      Return ctrl
   End Function

   Public Sub __DataBinding__control438(ByVal sender As Object, ByVal e As System.EventArgs)
      Dim container As GridItem
      Dim target As LinkButton = CType(sender, LinkButton)
      container = CType(target.BindingContainer, GridItem)
      ' hiddenValues packs seven ¿-separated slots in a fixed order: PasswordID, encoded Title, an
      ' empty string, the masked value, GetPasswordStrengthText2's result, encoded UserName and
      ' encoded Description. Example: PasswordID 42 and Title "Mail" start the value with
      ' 42¿Mail¿¿. Any reader that splits on ¿ depends on these positions.
      CType(target, IAttributeAccessor).SetAttribute("hiddenValues", Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}¿{6}", Eval("PasswordID"), HttpUtility.HtmlEncode(Eval("Title").ToString()), "", MaskPassword(Eval("GenericField9").ToString()), GetPasswordStrengthText2(Eval("GenericField9").ToString()), HttpUtility.HtmlEncode(Eval("UserName").ToString()), HttpUtility.HtmlEncode(Eval("Description").ToString())), CultureInfo.CurrentCulture))
      ' CBool accepts "false" and "true" regardless of case. An empty GenericField9 therefore
      ' hides the button, and any other value shows it.
      target.Visible = CBool(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField9").ToString()) = "", "false", "true"))
   End Sub

   <System.Diagnostics.DebuggerNonUserCode()> _
   Private Function __BuildControl__control440() As DataBoundLiteralControl
      ' Four static strings frame three bound ones: the outer div's display value, the inner div's
      ' id and its commandargument.
      Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(4, 3)
      ctrl.TemplateControl = Me
      ctrl.SetStaticString(0, vbCrLf & "                                            <div id=""d_clip_container"" style=""display: ")
      ctrl.SetStaticString(1, ";"">" & vbCrLf & "                                                <div class=""multiple"" id='")
      ' clipValue is always rendered empty. Row data reaches this element only through id and
      ' commandargument.
      ctrl.SetStaticString(2, "' clipValue="""" commandargument=""")
      ctrl.SetStaticString(3, """ title=""Copy password to clipboard""></div>" & vbCrLf & "                                            </div>" & vbCrLf & "                                        ")
      AddHandler ctrl.DataBinding, AddressOf __DataBinding__control440
      Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 118434, 650, False})
      Return ctrl
   End Function

   Public Sub __DataBinding__control440(ByVal sender As Object, ByVal e As System.EventArgs)
      Dim container As GridItem
      Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
      container = CType(target.BindingContainer, GridItem)
      ' The outer div gets display none for an empty GenericField9 and block otherwise. This is
      ' the same test as the button's Visible flag, so the copy control and the masked button
      ' appear together.
      target.SetDataBoundString(0, Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField9").ToString()) = "", "none", "block"), CultureInfo.CurrentCulture))
      ' The inner div's id holds the XOREncryption helper's output for the raw GenericField9 text,
      ' not the masked form the button shows.
      target.SetDataBoundString(1, Convert.ToString(Passwordstate.Crypto.XOREncryption("9119", Eval("GenericField9").ToString()), CultureInfo.CurrentCulture))
      ' commandargument has five ¿-separated slots: the literal GenericField9Password, encoded
      ' Title, encoded Description, PasswordID and encoded UserName. The order differs from
      ' hiddenValues, where PasswordID comes first and Description last.
      target.SetDataBoundString(2, Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}", "GenericField9Password", HttpUtility.HtmlEncode(Eval("Title").ToString()), HttpUtility.HtmlEncode(Eval("Description").ToString()), Eval("PasswordID"), HttpUtility.HtmlEncode(Eval("UserName").ToString())), CultureInfo.CurrentCulture))
   End Sub

   <System.Diagnostics.DebuggerNonUserCode()> _
   Private Sub __BuildControl__control436(ByVal parent As System.Web.UI.Control)
      ' The cell renders leading whitespace, the masked button, then the clipboard container. Both
      ' data-bound parts hide for an empty GenericField9, which leaves only whitespace.
      Dim leadingLiteral As LiteralControl = __BuildControl__control437()
      Dim maskedButton As LinkButton
      Dim clipboardLiteral As DataBoundLiteralControl
      Dim parser As IParserAccessor = parent
      parser.AddParsedSubObject(leadingLiteral)
      maskedButton = __BuildControl__control438()
      parser.AddParsedSubObject(maskedButton)
      clipboardLiteral = __BuildControl__control440()
      parser.AddParsedSubObject(clipboardLiteral)
   End Sub

   <System.Diagnostics.DebuggerNonUserCode()> _
   Private Function __BuildControl__control435() As GridTemplateColumn
      Dim column As GridTemplateColumn = New GridTemplateColumn()
      column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control436), Nothing)
      column.DataField = "GenericField9"
      ' This UniqueName equals the literal first slot that __DataBinding__control440 writes into
      ' each row's commandargument. The two are set separately, so changing one leaves the other
      ' unchanged.
      column.UniqueName = "GenericField9Password"
      column.SortExpression = "GenericField9"
      column.HeaderText = "Field 9"
      column.DataType = GetType(String)
      column.AutoPostBackOnFilter = True
      column.CurrentFilterFunction = GridKnownFunction.Contains
      Return column
   End Function

   <System.Diagnostics.DebuggerNonUserCode()> _
   Private Function __BuildControl__control443() As DataBoundLiteralControl
      Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(3, 2)
      ctrl.TemplateControl = Me
      ' Unlike __BuildControl__control430, this anchor has no class and no text. It stays open
      ' after static 2, so the launch image added next becomes its content, and its display style
      ' is data-bound.
      ctrl.SetStaticString(0, vbCrLf & "                                         <a href=""javascript: MM_openBrWindow('")
      ctrl.SetStaticString(1, "');"" onmouseover=""status=''; return true;"" style=""display: ")
      ctrl.SetStaticString(2, ";"">" & vbCrLf & "                                                ")
      AddHandler ctrl.DataBinding, AddressOf __DataBinding__control443
      Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 119693, 289, False})
      Return ctrl
   End Function

   Public Sub __DataBinding__control443(ByVal sender As Object, ByVal e As System.EventArgs)
      Dim container As GridItem
      Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
      container = CType(target.BindingContainer, GridItem)
      ' Slot 0 is the argument to MM_openBrWindow, taken from EncodeForScriptHref's output for
      ' GenericField9.
      target.SetDataBoundString(0, EncodeForScriptHref(Eval("GenericField9")))
      ' An empty GenericField9 gives display none, the inverse of the spacer's Visible test, so
      ' each row shows either the link or the spacer. Example: "" gives none plus a visible
      ' spacer, while "host" gives block and hides the spacer.
      target.SetDataBoundString(1, Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField9").ToString()) = "", "none", "block"), CultureInfo.CurrentCulture))
   End Sub

   Private Shared Function EncodeScriptUrlArgument(ByVal value As String) As String
      Return HttpUtility.HtmlAttributeEncode(HttpUtility.JavaScriptStringEncode(value).Replace("%", "\u0025"))
   End Function

   <System.Diagnostics.DebuggerNonUserCode()> _
   Private Function __BuildControl__control444() As System.Web.UI.WebControls.Image
      Dim ctrl As System.Web.UI.WebControls.Image = New System.Web.UI.WebControls.Image()
      ctrl.TemplateControl = Me
      ctrl.ApplyStyleSheetSkin(Me)
      ctrl.ID = "LaunchURLImageGen9"
      ctrl.BorderWidth = New Unit(0.0R, UnitType.Pixel)
      ' This root-absolute path is not rewritten for the application's virtual directory, unlike
      ' the ~ path of the spacer image.
      ctrl.ImageUrl = "/images/black-internet-16.png"
      CType(ctrl, IAttributeAccessor).SetAttribute("Style", "vertical-align: text-top;")
      ' The handler only sets the title, so hovering the icon shows the encoded GenericField9
      ' text.
      AddHandler ctrl.DataBinding, AddressOf __DataBinding__control444
      Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 120035, 257, False})
      Return ctrl
   End Function

   Public Sub __DataBinding__control444(ByVal sender As Object, ByVal e As System.EventArgs)
      Dim container As GridItem
      Dim target As System.Web.UI.WebControls.Image = CType(sender, System.Web.UI.WebControls.Image)
      container = CType(target.BindingContainer, GridItem)
      ' The tooltip carries the same GenericField9 value that the enclosing link passes to
      ' MM_openBrWindow, HTML-encoded for the attribute.
      CType(target, IAttributeAccessor).SetAttribute("title", Convert.ToString(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "GenericField9").ToString()), CultureInfo.CurrentCulture))
   End Sub

   <System.Diagnostics.DebuggerNonUserCode()> _
   Private Function __BuildControl__control445() As LiteralControl
      ' This literal closes the anchor opened by __BuildControl__control443, right after the
      ' launch image.
      Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                         </a>" & vbCrLf & "                                        ")
      ctrl.TemplateControl = Me
      Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 120292, 89, True})
      Return ctrl
   End Function

   <System.Diagnostics.DebuggerNonUserCode()> _
   Private Function __BuildControl__control446() As System.Web.UI.WebControls.Image
      Dim ctrl As System.Web.UI.WebControls.Image = New System.Web.UI.WebControls.Image()
      ctrl.TemplateControl = Me
      ctrl.ApplyStyleSheetSkin(Me)
      ctrl.ID = "URLFillerGen9"
      ctrl.BorderWidth = New Unit(0.0R, UnitType.Pixel)
      ctrl.ImageUrl = "~/images/spacer.gif"
      CType(ctrl, IAttributeAccessor).SetAttribute("title", "")
      ' Visibility is set per row by __DataBinding__control446, which uses the same emptiness test
      ' as the link's display style.
      AddHandler ctrl.DataBinding, AddressOf __DataBinding__control446
      Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 120381, 248, False})
      Return ctrl
   End Function

End Class
End Namespace
