Namespace ASP
Partial Public Class passwords_shared_viewpasswords_aspx
    ''' <summary>
    ''' Runs when the image button in the Title cell binds to a grid row. It reads fields of the
    ''' current data item and uses them to set the button's command argument, icon URL, a custom
    ''' attribute and visibility.
    ''' </summary>
    Public Sub __DataBinding__control253(sender As Object, e As System.EventArgs)


        Dim Container As Telerik.Web.UI.GridItem
        Dim targetControl As System.Web.UI.WebControls.ImageButton

        ' The sender is cast back to the button. The next cast requires the button's
        ' BindingContainer to be a Telerik GridItem, because CType throws InvalidCastException for
        ' any other container type.
        targetControl = CType(sender, System.Web.UI.WebControls.ImageButton)
        Container = CType(targetControl.BindingContainer, Telerik.Web.UI.GridItem)
        ' Six row fields are joined with the inverted question mark as separator so a command
        ' handler can split them again. For PasswordID 42, PasswordListID 7 and Title "Mail", the
        ' string starts "42¿7¿Mail¿" and then holds PasswordList, LinkID and Permissions in that
        ' order. The fields must not contain ¿ themselves if the split positions are to line up.
        targetControl.CommandArgument = Global.System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}", Me.Eval("PasswordID"), Me.Eval("PasswordListID"), Me.Eval("Title"), Me.Eval("PasswordList"), Me.Eval("LinkID"), Me.Eval("Permissions")), System.Globalization.CultureInfo.CurrentCulture)
        ' The icon depends only on whether PasswordACLID renders as empty text. Empty gives the
        ' spacer image and any other value gives the user-accounts icon. IIf evaluates both
        ' branches, but both are constant strings here.
        targetControl.ImageUrl = Global.System.Convert.ToString(CType(IIf((System.Web.UI.DataBinder.Eval(Container.DataItem, "PasswordACLID").ToString = ""), "~/images/spacer.gif", "~/images/black-user-accounts-16.png"), String), System.Globalization.CultureInfo.CurrentCulture)
        ' The custom hiddenValues attribute holds a shorter three-part string with Title
        ' HTML-encoded. For the row above it is "42¿Mail¿7": PasswordID, then Title, then
        ' PasswordListID, which is a different order from the command argument.
        CType(targetControl, System.Web.UI.IAttributeAccessor).SetAttribute("hiddenValues", Global.System.Convert.ToString(String.Format("{0}¿{1}¿{2}", Me.Eval("PasswordID"), System.Web.HttpUtility.HtmlEncode(Me.Eval("Title")), Me.Eval("PasswordListID")), System.Globalization.CultureInfo.CurrentCulture))
        ' Visibility uses the same PasswordACLID test as the icon, so with an empty PasswordACLID
        ' the button is hidden and the spacer URL never renders. CType converts the strings
        ' "false" and "true" to Boolean.
        targetControl.Visible = CType(IIf((System.Web.UI.DataBinder.Eval(Container.DataItem, "PasswordACLID").ToString = ""), "false", "true"), Boolean)

    End Sub

    '''<summary>
    '''__BuildControl__control254 builds the control sub-tree.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control254() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        ' Static markup that closes a div and adds line breaks and indentation. Because it is a
        ' plain LiteralControl, nothing in it changes per row.
        __ctrl = New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                      " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 67275, 130, True)
        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControl__control238 builds the control sub-tree.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control238(ByVal __ctrl As System.Web.UI.Control)

        ' Builds one Title cell. The grid calls this method through the column's ItemTemplate and
        ' passes the cell container. Each child is appended through
        ' IParserAccessor.AddParsedSubObject in the order it will render, alternating literal
        ' markup with server controls.
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        Dim __ctrl1 As System.Web.UI.LiteralControl

        __ctrl1 = Me.__BuildControl__control239

        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As System.Web.UI.WebControls.LinkButton

        __ctrl2 = Me.__BuildControl__control240

        __parser.AddParsedSubObject(__ctrl2)

        Dim __ctrl3 As System.Web.UI.LiteralControl

        __ctrl3 = Me.__BuildControl__control242

        __parser.AddParsedSubObject(__ctrl3)

        Dim __ctrl4 As System.Web.UI.WebControls.Image

        __ctrl4 = Me.__BuildControl__control243

        __parser.AddParsedSubObject(__ctrl4)

        Dim __ctrl5 As System.Web.UI.LiteralControl

        __ctrl5 = Me.__BuildControl__control244

        __parser.AddParsedSubObject(__ctrl5)

        Dim __ctrl6 As Telerik.Web.UI.RadToolTip

        __ctrl6 = Me.__BuildControl__control245

        __parser.AddParsedSubObject(__ctrl6)

        Dim __ctrl7 As System.Web.UI.LiteralControl

        __ctrl7 = Me.__BuildControl__control246

        __parser.AddParsedSubObject(__ctrl7)

        Dim __ctrl8 As System.Web.UI.WebControls.Image

        __ctrl8 = Me.__BuildControl__control247

        __parser.AddParsedSubObject(__ctrl8)

        Dim __ctrl9 As System.Web.UI.LiteralControl

        __ctrl9 = Me.__BuildControl__control248

        __parser.AddParsedSubObject(__ctrl9)

        Dim __ctrl10 As System.Web.UI.WebControls.ImageButton

        __ctrl10 = Me.__BuildControl__control249

        __parser.AddParsedSubObject(__ctrl10)

        Dim __ctrl11 As System.Web.UI.LiteralControl

        __ctrl11 = Me.__BuildControl__control250

        __parser.AddParsedSubObject(__ctrl11)

        Dim __ctrl12 As System.Web.UI.WebControls.ImageButton

        __ctrl12 = Me.__BuildControl__control251

        __parser.AddParsedSubObject(__ctrl12)

        Dim __ctrl13 As System.Web.UI.LiteralControl

        __ctrl13 = Me.__BuildControl__control252

        __parser.AddParsedSubObject(__ctrl13)

        Dim __ctrl14 As System.Web.UI.WebControls.ImageButton

        __ctrl14 = Me.__BuildControl__control253

        ' The image button bound by __DataBinding__control253 is the fourteenth of fifteen
        ' children, so it renders just before the closing markup from __BuildControl__control254.
        __parser.AddParsedSubObject(__ctrl14)

        Dim __ctrl15 As System.Web.UI.LiteralControl

        __ctrl15 = Me.__BuildControl__control254

        __parser.AddParsedSubObject(__ctrl15)

    End Sub

    '''<summary>
    '''__BuildControl__control237 builds the control sub-tree.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control237() As Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl As Telerik.Web.UI.GridTemplateColumn

        __ctrl = New Telerik.Web.UI.GridTemplateColumn

        ' The template wraps __BuildControl__control238 in a CompiledBindableTemplateBuilder, so
        ' each grid row runs that method to build its Title cell. Nothing is passed for the
        ' extract-values method, so this template does no two-way binding.
        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control238), Nothing)
        ' DataField, UniqueName and SortExpression all use "Title". Sorting and filtering
        ' therefore act on that data field, while the template alone decides the cell's markup.
        __ctrl.DataField = "Title"
        __ctrl.UniqueName = "Title"
        __ctrl.SortExpression = "Title"
        __ctrl.HeaderText = "Title"
        ' Declaring the data type as String makes the grid treat this column's filter value as
        ' text.
        __ctrl.DataType = GetType(String)
        ' With AutoPostBackOnFilter, the filter box posts back as soon as its text changes.
        ' Contains makes the default filter match any substring of Title.
        __ctrl.AutoPostBackOnFilter = True
        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControl__control257 builds the control sub-tree.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control257() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        ' Leading line break and indentation, rendered first in each Domain or Host cell.
        __ctrl = New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 67847, 46, True)
        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControl__control258 builds the control sub-tree.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control258() As System.Web.UI.WebControls.Image

        Dim __ctrl As System.Web.UI.WebControls.Image

        __ctrl = New System.Web.UI.WebControls.Image

        __ctrl.TemplateControl = Me
        ' The stylesheet-theme skin is applied before the explicit border, size and style below,
        ' so those settings take precedence over any skin values for Image.
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "DomainHostImage"
        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0.0R, System.Web.UI.WebControls.UnitType.Pixel)
        ' The icon is fixed at 14 by 14 pixels with no border. The inline vertical-align keeps it
        ' level with the top of the host text that follows.
        __ctrl.Width = New System.Web.UI.WebControls.Unit(14.0R, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Height = New System.Web.UI.WebControls.Unit(14.0R, System.Web.UI.WebControls.UnitType.Pixel)
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "vertical-align: top;")
        ' Neither the URL nor the visibility is set here. Both are set in
        ' __DataBinding__control258 once the row's data item is available.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control258

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 67893, 497, False)
        Return __ctrl

    End Function

    ''' <summary>
    ''' Chooses the domain-or-host icon for each row and hides it when the row has no domain or host
    ''' text.
    ''' </summary>
    Public Sub __DataBinding__control258(sender As Object, e As System.EventArgs)


        Dim Container As Telerik.Web.UI.GridItem
        Dim targetControl As System.Web.UI.WebControls.Image

        targetControl = CType(sender, System.Web.UI.WebControls.Image)
        Container = CType(targetControl.BindingContainer, Telerik.Web.UI.GridItem)
        ' An empty ADDomainID selects the hosts icon and any other value selects the Active
        ' Directory icon. HtmlEncode leaves empty text empty, so it does not change the outcome of
        ' the test.
        targetControl.ImageUrl = Global.System.Convert.ToString(CType(IIf((System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem, "ADDomainID").ToString) = ""), "~/images/black-hosts-16.png", "~/images/black-active-directory-16.png"), String), System.Globalization.CultureInfo.CurrentCulture)
        ' The icon shows only when DomainOrHost has text. A row with an ADDomainID but an empty
        ' DomainOrHost still shows no icon.
        targetControl.Visible = CType(IIf((System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem, "DomainOrHost").ToString) = ""), "false", "true"), Boolean)

    End Sub

    '''<summary>
    '''__BuildControl__control259 builds the control sub-tree.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control259() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        ' Two static strings and one bound slot render as static 0, bound 0, static 1. The host
        ' text therefore sits between an indented line break and the markup that closes the cell's
        ' div.
        __ctrl = New System.Web.UI.DataBoundLiteralControl(2, 1)

        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                ")
        __ctrl.SetStaticString(1, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")
        ' The bound slot stays empty until __DataBinding__control259 fills it for the current row.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control259

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 68390, 221, False)
        Return __ctrl

    End Function

    Public Sub __DataBinding__control259(sender As Object, e As System.EventArgs)


        Dim Container As Telerik.Web.UI.GridItem
        Dim targetControl As System.Web.UI.DataBoundLiteralControl

        targetControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(targetControl.BindingContainer, Telerik.Web.UI.GridItem)
        ' An empty DomainOrHost writes the raw entity &nbsp;, which keeps the cell from
        ' collapsing. Otherwise the value is HTML-encoded, because a DataBoundLiteralControl
        ' renders its strings as given. For example, "srv<1>" becomes "srv&lt;1&gt;". IIf
        ' evaluates both branches before choosing one, so Eval runs twice per row.
        targetControl.SetDataBoundString(0, Global.System.Convert.ToString(CType(IIf((System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem, "DomainOrHost").ToString) = ""), "&nbsp;", System.Web.HttpUtility.HtmlEncode(Me.Eval("DomainOrHost").ToString)), Object), System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control256 builds the control sub-tree.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control256(ByVal __ctrl As System.Web.UI.Control)

        ' Assembles the Domain or Host cell from three children in render order: whitespace, the
        ' icon image, then the bound host text together with its closing markup.
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        Dim __ctrl1 As System.Web.UI.LiteralControl

        __ctrl1 = Me.__BuildControl__control257

        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As System.Web.UI.WebControls.Image

        __ctrl2 = Me.__BuildControl__control258

        __parser.AddParsedSubObject(__ctrl2)

        Dim __ctrl3 As System.Web.UI.DataBoundLiteralControl

        __ctrl3 = Me.__BuildControl__control259

        __parser.AddParsedSubObject(__ctrl3)

    End Sub

    '''<summary>
    '''__BuildControl__control255 builds the control sub-tree.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control255() As Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl As Telerik.Web.UI.GridTemplateColumn

        __ctrl = New Telerik.Web.UI.GridTemplateColumn

        ' Each row's cell is built by __BuildControl__control256. Sorting and Contains filtering
        ' run on the DomainOrHost field.
        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control256), Nothing)
        __ctrl.UniqueName = "DomainOrHost"
        __ctrl.DataField = "DomainOrHost"
        __ctrl.SortExpression = "DomainOrHost"
        __ctrl.HeaderText = "Domain or Host"
        ' Header and item cells are both left-aligned, so the icon and the host text line up under
        ' the header.
        __ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left
        __ctrl.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left
        __ctrl.AutoPostBackOnFilter = True
        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControl__control262 builds the control sub-tree.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control262() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 69132, 46, True)
        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControl__control264 builds the control sub-tree.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control264() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        __ctrl = New System.Web.UI.DataBoundLiteralControl(2, 1)


        ' Static 0 opens a left-floated div with a 16 pixel right margin. The username text
        ' therefore sits beside the copy element that the wrapper adds next, and static 1 closes
        ' that div.
        __ctrl.SetStaticString(0, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <div style=""margin-right: 16px; float: left;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                ")
        __ctrl.SetStaticString(1, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control264

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 69240, 305, False)
        Return __ctrl

    End Function

    Public Sub __DataBinding__control264(sender As Object, e As System.EventArgs)


        Dim Container As Telerik.Web.UI.GridItem
        Dim targetControl As System.Web.UI.DataBoundLiteralControl

        targetControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(targetControl.BindingContainer, Telerik.Web.UI.GridItem)
        ' Uses the same empty test as the host column. An empty UserName shows &nbsp;, and
        ' anything else is written HTML-encoded, so "a&b" appears as "a&amp;b".
        targetControl.SetDataBoundString(0, Global.System.Convert.ToString(CType(IIf((System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem, "UserName").ToString) = ""), "&nbsp;", System.Web.HttpUtility.HtmlEncode(Me.Eval("UserName").ToString)), Object), System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control266 builds the control sub-tree.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control266() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        ' Three static strings around two bound slots render as static 0, bound 0, static 1, bound
        ' 1, static 2. Bound 0 fills the div's id attribute and bound 1 fills commandargument. The
        ' clipValue attribute is always written empty.
        __ctrl = New System.Web.UI.DataBoundLiteralControl(3, 2)


        __ctrl.SetStaticString(0, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    <div class=""multiple"" style=""margin-top: 2px;"" id=""")
        __ctrl.SetStaticString(1, """ clipValue="""" commandargument=""")
        __ctrl.SetStaticString(2, """ title=""Copy UserName to clipboard"">")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control266

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 69815, 447, False)
        Return __ctrl

    End Function

    Public Sub __DataBinding__control266(sender As Object, e As System.EventArgs)


        Dim Container As Telerik.Web.UI.GridItem
        Dim targetControl As System.Web.UI.DataBoundLiteralControl

        targetControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(targetControl.BindingContainer, Telerik.Web.UI.GridItem)
        ' The id attribute receives whatever Passwordstate.Crypto.XOREncryption returns for the
        ' constant first argument and the row's UserName. Convert.ToString turns that result into
        ' the text written between the quotes.
        targetControl.SetDataBoundString(0, Global.System.Convert.ToString(Passwordstate.Crypto.XOREncryption("9119", Me.Eval("UserName").ToString), System.Globalization.CultureInfo.CurrentCulture))
        ' For PasswordID 42, Title "Mail", Description "Inbox" and UserName "bob", this yields
        ' "UserName¿Mail¿Inbox¿42¿bob". An empty Description gives "UserName¿Mail¿¿42¿bob", so
        ' every field keeps its position. PasswordID is the only value inserted without
        ' HtmlEncode.
        targetControl.SetDataBoundString(1, Global.System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}", "UserName", System.Web.HttpUtility.HtmlEncode(Me.Eval("Title").ToString), System.Web.HttpUtility.HtmlEncode(Me.Eval("Description").ToString), Me.Eval("PasswordID"), System.Web.HttpUtility.HtmlEncode(Me.Eval("UserName").ToString)), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control265 builds the control sub-tree.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control265() As System.Web.UI.HtmlControls.HtmlGenericControl

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl

        ' A server-side div whose single child is the bound literal that writes the copy element.
        ' The div's own handler decides whether any of it renders.
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")

        __ctrl.ID = "d_clip_container"

        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl

        __ctrl1 = Me.__BuildControl__control266

        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(__ctrl1)

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control265

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 69645, 660, False)
        Return __ctrl

    End Function

    Public Sub __DataBinding__control265(sender As Object, e As System.EventArgs)


        Dim Container As Telerik.Web.UI.GridItem
        Dim targetControl As System.Web.UI.HtmlControls.HtmlGenericControl

        targetControl = CType(sender, System.Web.UI.HtmlControls.HtmlGenericControl)
        Container = CType(targetControl.BindingContainer, Telerik.Web.UI.GridItem)
        ' The copy element is hidden when UserName encodes to empty text. Such rows show only the
        ' &nbsp; written by __DataBinding__control264.
        targetControl.Visible = CType(IIf((System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem, "UserName").ToString) = ""), "false", "true"), Boolean)

    End Sub

    '''<summary>
    '''__BuildControl__control267 builds the control sub-tree.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control267() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            ")
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 70305, 46, True)
        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControl__control263 builds the control sub-tree.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control263() As System.Web.UI.HtmlControls.HtmlGenericControl

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl

        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")

        __ctrl.TemplateControl = Me
        ' A full-width wrapper holding, in order, the floated username div, the copy container and
        ' trailing whitespace. The float relies on the username coming before the copy container.
        __ctrl.ID = "UserNameWrapper"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 100%;")

        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl

        __ctrl1 = Me.__BuildControl__control264

        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlGenericControl

        __ctrl2 = Me.__BuildControl__control265

        __parser.AddParsedSubObject(__ctrl2)

        Dim __ctrl3 As System.Web.UI.LiteralControl

        __ctrl3 = Me.__BuildControl__control267

        __parser.AddParsedSubObject(__ctrl3)

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 69178, 1179, False)
        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControl__control268 builds the control sub-tree.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control268() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 70357, 94, True)
        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControl__control261 builds the control sub-tree.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control261(ByVal __ctrl As System.Web.UI.Control)

        ' Assembles the User Name cell in render order: whitespace, the wrapper div, then markup
        ' from __BuildControl__control268 that closes a div and indents.
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        Dim __ctrl1 As System.Web.UI.LiteralControl

        __ctrl1 = Me.__BuildControl__control262

        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlGenericControl

        __ctrl2 = Me.__BuildControl__control263

        __parser.AddParsedSubObject(__ctrl2)

        Dim __ctrl3 As System.Web.UI.LiteralControl

        __ctrl3 = Me.__BuildControl__control268

        __parser.AddParsedSubObject(__ctrl3)

    End Sub

    '''<summary>
    '''__BuildControl__control260 builds the control sub-tree.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control260() As Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl As Telerik.Web.UI.GridTemplateColumn

        __ctrl = New Telerik.Web.UI.GridTemplateColumn

        ' Each row's cell comes from __BuildControl__control261. Sorting and filtering use the
        ' UserName field, filtering with Contains on every postback from the filter box.
        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control261), Nothing)
        __ctrl.UniqueName = "UserName"
        __ctrl.DataField = "UserName"
        __ctrl.SortExpression = "UserName"
        __ctrl.HeaderText = "User Name"
        ' Header and items are left-aligned to match the Domain or Host column.
        __ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left
        __ctrl.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left
        __ctrl.AutoPostBackOnFilter = True
        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControl__control271 builds the control sub-tree.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control271() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        ' One bound slot sits between two whitespace strings. Only the Description text, or
        ' &nbsp;, changes per row.
        __ctrl = New System.Web.UI.DataBoundLiteralControl(2, 1)

        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            ")
        __ctrl.SetStaticString(1, "                                            " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control271

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 70844, 310, False)
        Return __ctrl

    End Function

    Public Sub __DataBinding__control271(sender As Object, e As System.EventArgs)


        Dim Container As Telerik.Web.UI.GridItem
        Dim targetControl As System.Web.UI.DataBoundLiteralControl

        targetControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(targetControl.BindingContainer, Telerik.Web.UI.GridItem)
        ' When the HTML-encoded Description text is empty, the cell shows &nbsp;. Otherwise the
        ' encoded Description is written. Both IIf branches, and both sides of the Or, are
        ' evaluated before the result is chosen, so Eval runs three times per row.
        targetControl.SetDataBoundString(0, Global.System.Convert.ToString(CType(IIf((System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem, "Description").ToString) Is System.DBNull.Value) Or (System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem, "Description").ToString) = ""), "&nbsp;", System.Web.HttpUtility.HtmlEncode(Me.Eval("Description"))), Object), System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control270 builds the control sub-tree.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control270(ByVal __ctrl As System.Web.UI.Control)

        ' The Description cell has a single child, so all its markup comes from the bound
        ' literal's static and bound strings.
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl

        __ctrl1 = Me.__BuildControl__control271

        __parser.AddParsedSubObject(__ctrl1)

    End Sub

    '''<summary>
    '''__BuildControl__control269 builds the control sub-tree.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control269() As Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl As Telerik.Web.UI.GridTemplateColumn

        __ctrl = New Telerik.Web.UI.GridTemplateColumn

        ' Each row is built by __BuildControl__control270. Sorting and Contains filtering act on
        ' the Description field, which is declared as String.
        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control270), Nothing)
        __ctrl.DataField = "Description"
        __ctrl.UniqueName = "Description"
        __ctrl.SortExpression = "Description"
        __ctrl.HeaderText = "Description"
        __ctrl.DataType = GetType(String)
        __ctrl.AutoPostBackOnFilter = True
        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControl__control274 builds the control sub-tree.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control274() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl

        ' Two whitespace strings around one bound slot. The slot receives GenericField1 for each
        ' row.
        __ctrl = New System.Web.UI.DataBoundLiteralControl(2, 1)

        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            ")
        __ctrl.SetStaticString(1, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control274

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 71637, 219, False)
        Return __ctrl

    End Function

    Public Sub __DataBinding__control274(sender As Object, e As System.EventArgs)


        Dim Container As Telerik.Web.UI.GridItem
        Dim targetControl As System.Web.UI.DataBoundLiteralControl

        targetControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Container = CType(targetControl.BindingContainer, Telerik.Web.UI.GridItem)
        ' An empty GenericField1 renders &nbsp;. Any other value is HTML-encoded, for example
        ' "x<y" becomes "x&lt;y". Both IIf branches evaluate first, so Eval runs twice.
        targetControl.SetDataBoundString(0, Global.System.Convert.ToString(CType(IIf((System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem, "GenericField1").ToString) = ""), "&nbsp;", System.Web.HttpUtility.HtmlEncode(Me.Eval("GenericField1").ToString)), Object), System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control273 builds the control sub-tree.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control273(ByVal __ctrl As System.Web.UI.Control)

        ' Builds a cell template with one bound literal, __BuildControl__control274, which shows
        ' GenericField1 or &nbsp;.
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)

        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl

        __ctrl1 = Me.__BuildControl__control274

        __parser.AddParsedSubObject(__ctrl1)

    End Sub

End Class
End Namespace
