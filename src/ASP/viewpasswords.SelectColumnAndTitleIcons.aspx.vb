Option Explicit On


Namespace ASP
Partial Public Class passwords_shared_viewpasswords_aspx
    ''' <summary>
    ''' Receives the PasswordID column's ItemStyle after __BuildControl__control232 has set its
    ''' alignment and colour, and changes nothing. Those values are the ones the column keeps.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control235(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
    End Sub

    ''' <summary>
    ''' Builds the PasswordID grid column. Because the column is hidden, the ID stays out of view
    ''' but is still available to the grid for sorting and data access.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control232() As Global.Telerik.Web.UI.GridTemplateColumn
        Dim __ctrl As Global.Telerik.Web.UI.GridTemplateColumn = New Global.Telerik.Web.UI.GridTemplateColumn()
        ' CompiledBindableTemplateBuilder calls __BuildControl__control233 each time the grid
        ' instantiates the item template, so every row gets its own controls. Passing Nothing for
        ' the extract method means no two-way bound values are read back from the template.
        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control233), Nothing)
        __ctrl.DataField = "PasswordID"
        __ctrl.UniqueName = "PasswordID"
        __ctrl.SortExpression = "PasswordID"
        __ctrl.HeaderText = "PasswordID"
        ' Declaring the data type as Integer lets the grid treat the field numerically. For
        ' example, 9 sorts before 10 instead of after it as text would.
        __ctrl.DataType = GetType(Integer)
        __ctrl.HeaderStyle.Width = New System.Web.UI.WebControls.Unit(60.0, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
        ' FromArgb with three arguments sets red 255, green 51 and blue 51 at full opacity. Header
        ' and cells therefore share the same red.
        __ctrl.HeaderStyle.ForeColor = System.Drawing.Color.FromArgb(255, 51, 51)
        __ctrl.ItemStyle.ForeColor = System.Drawing.Color.FromArgb(255, 51, 51)
        ' Visible False keeps the column out of the rendered output while the column object and
        ' its settings remain in the grid.
        __ctrl.Visible = False
        ' Called last, so any style changes made there would override the settings above.
        Me.__BuildControl__control235(__ctrl.ItemStyle)
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the checkbox column for selecting rows on the client, 30 px wide in both header and
    ''' cells.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control236() As Global.Telerik.Web.UI.GridClientSelectColumn
        Dim __ctrl As Global.Telerik.Web.UI.GridClientSelectColumn = New Global.Telerik.Web.UI.GridClientSelectColumn()
        __ctrl.UniqueName = "ClientSelectColumn"
        __ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.HeaderStyle.Width = New System.Web.UI.WebControls.Unit(30.0, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.ItemStyle.Width = New System.Web.UI.WebControls.Unit(30.0, System.Web.UI.WebControls.UnitType.Pixel)
        ' Display False hides the column, unlike Visible False on the PasswordID column. The
        ' column stays part of the grid, so selection can still work behind the scenes.
        __ctrl.Display = False
        Return __ctrl
    End Function

    ''' <summary>
    ''' Whitespace literal between template elements. Setting TemplateControl to the page lets the
    ''' literal resolve against the page.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control239() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                        ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 62635, 42, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' The constructor reserves one static slot and one data-bound slot. The DataBinding handler
    ''' fills data-bound slot 0 with the row's title.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control241() As System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl = New System.Web.UI.DataBoundLiteralControl(1, 1)
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control241
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 62868, 43, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Runs once per row while the grid binds and produces the link text.
    ''' </summary>
    Public Sub __DataBinding__control241(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        ' The cast throws if the control is bound outside a GridItem, so this literal only works
        ' inside grid rows.
        Container = CType(target.BindingContainer, Global.Telerik.Web.UI.GridItem)
        ' Me.Eval reads Title from the data item currently being bound. HtmlEncode makes a title
        ' such as "<b>x</b>" show literally instead of as markup.
        target.SetDataBoundString(0, System.Convert.ToString(System.Web.HttpUtility.HtmlEncode(Me.Eval("Title")), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds the row's title link. Clicking it raises the EditPassword command, which the grid
    ''' passes up through its item command event together with the CommandArgument set at bind time.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control240() As System.Web.UI.WebControls.LinkButton
        Dim __ctrl As System.Web.UI.WebControls.LinkButton = New System.Web.UI.WebControls.LinkButton()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "LinkButton1"
        __ctrl.CssClass = "GridHyperlink"
        ' Any command handler must match this exact name to react to the link.
        __ctrl.CommandName = "EditPassword"
        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control241()
        Dim __parser As System.Web.UI.IParserAccessor = __ctrl
        ' Adding the data-bound literal as a parsed child makes it the link's content. No Text is
        ' set, so the bound title is what shows.
        __parser.AddParsedSubObject(__ctrl1)
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control240
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 62677, 251, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Packs the values needed to edit this row into the link's CommandArgument.
    ''' </summary>
    Public Sub __DataBinding__control240(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Dim dataBindingExpressionBuilderTarget As System.Web.UI.WebControls.LinkButton = CType(sender, System.Web.UI.WebControls.LinkButton)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, Global.Telerik.Web.UI.GridItem)
        ' The format joins PasswordID and Permissions with ¿. For example, ID 42 with Permissions
        ' "Edit" gives "42¿Edit". Splitting on ¿ yields exactly two fields only while neither
        ' value contains that character.
        dataBindingExpressionBuilderTarget.CommandArgument = System.Convert.ToString(String.Format("{0}¿{1}", Me.Eval("PasswordID"), Me.Eval("Permissions")), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Opens a right-floated div, so the icon controls built after this point render together at
    ''' the right edge of the cell.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control242() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                        " & vbCrLf & "                                         <div style=""float: right;"">" & vbCrLf & "                                            ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 62928, 158, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the notes indicator: a 14 px borderless image whose ID is the target of the row's
    ''' RadToolTip.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control243() As System.Web.UI.WebControls.Image
        Dim __ctrl As System.Web.UI.WebControls.Image = New System.Web.UI.WebControls.Image()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "NotesImage"
        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0.0, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Width = New System.Web.UI.WebControls.Unit(14.0, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Height = New System.Web.UI.WebControls.Unit(14.0, System.Web.UI.WebControls.UnitType.Pixel)
        ' Setting the attribute through IAttributeAccessor writes it into the tag as given,
        ' aligning the icon with the link text.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control243
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 63086, 706, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Picks the notes icon and decides whether it shows, using the row's Notes value and a session
    ''' setting.
    ''' </summary>
    Public Sub __DataBinding__control243(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Dim dataBindingExpressionBuilderTarget As System.Web.UI.WebControls.Image = CType(sender, System.Web.UI.WebControls.Image)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, Global.Telerik.Web.UI.GridItem)
        ' A DBNull Notes value turns into "" through ToString and so takes the spacer branch. Only
        ' a non-empty note selects the alert icon. IIf evaluates both string arguments, and Or
        ' evaluates both sides; neither has side effects here.
        dataBindingExpressionBuilderTarget.ImageUrl = System.Convert.ToString(IIf(System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem, "Notes").ToString()) Is System.DBNull.Value Or System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem, "Notes").ToString()) = "", "~/images/spacer.gif", "~/images/black-alert-16.png"), System.Globalization.CultureInfo.CurrentCulture)
        ' The icon is hidden when Notes is empty or when Session("Notes_Visible") equals "False".
        ' For example, Notes "abc" with the session value "True" gives "true", so it shows. A
        ' missing session entry compares as empty text and does not hide it. CBool parses the
        ' resulting "true" or "false" string.
        dataBindingExpressionBuilderTarget.Visible = CBool(IIf(System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem, "Notes").ToString()) Is System.DBNull.Value Or System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem, "Notes").ToString()) = "" Or Session("Notes_Visible") = "False", "false", "true"))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control244() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                            ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 63792, 46, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds a tooltip tied to the notes image. It is created inside each row's template, so the
    ''' target ID resolves to that row's own image.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control245() As Global.Telerik.Web.UI.RadToolTip
        Dim __ctrl As Global.Telerik.Web.UI.RadToolTip = New Global.Telerik.Web.UI.RadToolTip()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RadToolTip1"
        ' TargetControlID must match the image ID "NotesImage". Renaming either one breaks the
        ' link between them.
        __ctrl.TargetControlID = "NotesImage"
        __ctrl.CssClass = "NotesRadToolTip"
        __ctrl.RelativeTo = Global.Telerik.Web.UI.ToolTipRelativeDisplay.Element
        __ctrl.Position = Global.Telerik.Web.UI.ToolTipPosition.BottomCenter
        __ctrl.Skin = "Silk"
        ' Sticky keeps the tooltip open while the pointer moves onto it. Combined with
        ' BottomCenter relative to the element, this lets a user read and select longer notes.
        __ctrl.Sticky = True
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 63838, 200, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control246() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                                            ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 64038, 48, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the favorite marker, 14 px and aligned like the other icons. Its title attribute
    ''' gives the browser's hover text.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control247() As System.Web.UI.WebControls.Image
        Dim __ctrl As System.Web.UI.WebControls.Image = New System.Web.UI.WebControls.Image()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Favorite"
        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0.0, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Width = New System.Web.UI.WebControls.Unit(14.0, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Height = New System.Web.UI.WebControls.Unit(14.0, System.Web.UI.WebControls.UnitType.Pixel)
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("title", "Favorite Password")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control247
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 64086, 469, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Shows the favorite icon only when the row has a FavoritePasswordID.
    ''' </summary>
    Public Sub __DataBinding__control247(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Dim dataBindingExpressionBuilderTarget As System.Web.UI.WebControls.Image = CType(sender, System.Web.UI.WebControls.Image)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, Global.Telerik.Web.UI.GridItem)
        ' A DBNull ID becomes "" through ToString and selects the spacer. A Nothing value instead
        ' of DBNull would make ToString throw before the comparison runs.
        dataBindingExpressionBuilderTarget.ImageUrl = System.Convert.ToString(IIf(System.Web.UI.DataBinder.Eval(Container.DataItem, "FavoritePasswordID").ToString() = "", "~/images/spacer.gif", "~/images/black-favorite-16.png"), System.Globalization.CultureInfo.CurrentCulture)
        dataBindingExpressionBuilderTarget.Visible = CBool(IIf(System.Web.UI.DataBinder.Eval(Container.DataItem, "FavoritePasswordID").ToString() = "", "false", "true"))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control248() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "                                                                                        " & vbCrLf & "                                            ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 64555, 136, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the documents button. Clicking it posts back the ViewDocuments command with the row's
    ''' CommandArgument.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control249() As System.Web.UI.WebControls.ImageButton
        Dim __ctrl As System.Web.UI.WebControls.ImageButton = New System.Web.UI.WebControls.ImageButton()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "DocumentButton"
        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0.0, System.Web.UI.WebControls.UnitType.Pixel)
        ' Any command handler must match this name exactly.
        __ctrl.CommandName = "ViewDocuments"
        __ctrl.Width = New System.Web.UI.WebControls.Unit(14.0, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Height = New System.Web.UI.WebControls.Unit(14.0, System.Web.UI.WebControls.UnitType.Pixel)
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("title", "Click to view documents")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control249
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 64691, 685, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Shows the documents button only when the row has a DocumentID, and gives it a six-field
    ''' argument.
    ''' </summary>
    Public Sub __DataBinding__control249(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Dim dataBindingExpressionBuilderTarget As System.Web.UI.WebControls.ImageButton = CType(sender, System.Web.UI.WebControls.ImageButton)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, Global.Telerik.Web.UI.GridItem)
        ' Six values joined by ¿ in a fixed order: PasswordID, PasswordListID, Title,
        ' PasswordList, LinkID, Permissions. For example, with LinkID DBNull the result is
        ' "7¿3¿Mail¿Team¿¿Edit". DBNull formats as empty, so the field count stays six. Title is
        ' not encoded here.
        dataBindingExpressionBuilderTarget.CommandArgument = System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}", Me.Eval("PasswordID"), Me.Eval("PasswordListID"), Me.Eval("Title"), Me.Eval("PasswordList"), Me.Eval("LinkID"), Me.Eval("Permissions")), System.Globalization.CultureInfo.CurrentCulture)
        ' An empty DocumentID selects the spacer image, and the next line hides the button in that
        ' same case.
        dataBindingExpressionBuilderTarget.ImageUrl = System.Convert.ToString(IIf(System.Web.UI.DataBinder.Eval(Container.DataItem, "DocumentID").ToString() = "", "~/images/spacer.gif", "~/images/black-copy-16.png"), System.Globalization.CultureInfo.CurrentCulture)
        dataBindingExpressionBuilderTarget.Visible = CBool(IIf(System.Web.UI.DataBinder.Eval(Container.DataItem, "DocumentID").ToString() = "", "false", "true"))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control250() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                                            ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 65376, 48, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the linked-passwords button, which raises LinkedPasswords with the same six-field
    ''' argument as the documents button.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control251() As System.Web.UI.WebControls.ImageButton
        Dim __ctrl As System.Web.UI.WebControls.ImageButton = New System.Web.UI.WebControls.ImageButton()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "LinkedPasswordButton"
        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0.0, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.CommandName = "LinkedPasswords"
        __ctrl.Width = New System.Web.UI.WebControls.Unit(14.0, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Height = New System.Web.UI.WebControls.Unit(14.0, System.Web.UI.WebControls.UnitType.Pixel)
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("title", "Click to view Linked Passwords")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control251
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 65424, 924, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Sets the linked-passwords button's command argument, icon, client-side values and visibility
    ''' for the row.
    ''' </summary>
    Public Sub __DataBinding__control251(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Dim dataBindingExpressionBuilderTarget As System.Web.UI.WebControls.ImageButton = CType(sender, System.Web.UI.WebControls.ImageButton)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, Global.Telerik.Web.UI.GridItem)
        dataBindingExpressionBuilderTarget.CommandArgument = System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}", Me.Eval("PasswordID"), Me.Eval("PasswordListID"), Me.Eval("Title"), Me.Eval("PasswordList"), Me.Eval("LinkID"), Me.Eval("Permissions")), System.Globalization.CultureInfo.CurrentCulture)
        dataBindingExpressionBuilderTarget.ImageUrl = System.Convert.ToString(IIf(System.Web.UI.DataBinder.Eval(Container.DataItem, "LinkID").ToString() = "", "~/images/spacer.gif", "~/images/black-link-16.png"), System.Globalization.CultureInfo.CurrentCulture)
        ' Adds a rendered hiddenValues attribute with four ¿-separated fields: PasswordID, encoded
        ' Title, PasswordListID and LinkID. The values can be read in the browser without a
        ' postback. Unlike CommandArgument, Title is HTML-encoded here.
        CType(dataBindingExpressionBuilderTarget, System.Web.UI.IAttributeAccessor).SetAttribute("hiddenValues", System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}", Me.Eval("PasswordID"), System.Web.HttpUtility.HtmlEncode(Me.Eval("Title")), Me.Eval("PasswordListID"), Me.Eval("LinkID")), System.Globalization.CultureInfo.CurrentCulture))
        ' Visibility depends only on LinkID being non-empty. A DBNull LinkID becomes "" and hides
        ' the button.
        dataBindingExpressionBuilderTarget.Visible = CBool(IIf(System.Web.UI.DataBinder.Eval(Container.DataItem, "LinkID").ToString() Is System.DBNull.Value Or System.Web.UI.DataBinder.Eval(Container.DataItem, "LinkID").ToString() = "", "false", "true"))
    End Sub

    ''' <summary>
    ''' Whitespace literal that separates the linked-passwords button from the permissions button in
    ''' the icon group.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control252() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                                            ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 66348, 48, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the individual-permissions button, which raises ViewPermissions. Its per-row values
    ''' are applied in __DataBinding__control253 during data binding.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control253() As System.Web.UI.WebControls.ImageButton
        Dim __ctrl As System.Web.UI.WebControls.ImageButton = New System.Web.UI.WebControls.ImageButton()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "IndividualPermissionsButton"
        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0.0, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.CommandName = "ViewPermissions"
        __ctrl.Width = New System.Web.UI.WebControls.Unit(14.0, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Height = New System.Web.UI.WebControls.Unit(14.0, System.Web.UI.WebControls.UnitType.Pixel)
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("title", "Click to view Individual Permissions for the Password")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control253
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 66396, 879, False})
        Return __ctrl
    End Function

End Class
End Namespace
