Option Strict On
Option Explicit On


Namespace ASP
Partial Public Class passwords_shared_viewpasswords_aspx
    ''' <summary>
    ''' Fills the grid actions dropdown. Each builder call returns a new item, and the items are
    ''' appended in the order of these calls, so reordering the lines reorders the list the user
    ''' sees.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control165(ByVal __ctrl As Global.Telerik.Web.UI.RadComboBoxItemCollection)
        ' The first item added becomes the top entry of the dropdown.
        __ctrl.Add(Me.__BuildControl__control166())
        __ctrl.Add(Me.__BuildControl__control167())
        __ctrl.Add(Me.__BuildControl__control168())
        __ctrl.Add(Me.__BuildControl__control169())
        __ctrl.Add(Me.__BuildControl__control170())
        __ctrl.Add(Me.__BuildControl__control171())
        __ctrl.Add(Me.__BuildControl__control172())
        __ctrl.Add(Me.__BuildControl__control173())
    End Sub

    ''' <summary>
    ''' Builds the 160-pixel grid actions dropdown, stores it in its page field and fills its items.
    ''' GridActions2 calls this between its leading and trailing literals.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlGridActionsComboBox2() As Global.Telerik.Web.UI.RadComboBox
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBox()
        ' The page field is set before any property, so page code reaches this same instance from
        ' the moment it exists.
        Me.GridActionsComboBox2 = ctrl
        ' Skin values from the theme are applied first. The explicit ID, Skin, Width and event
        ' settings that follow therefore take precedence over whatever the skin set.
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "GridActionsComboBox2"
        ctrl.Skin = "Metro"
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(160.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ' The named browser function runs before the selection changes. If it cancels the change,
        ' no postback is sent, even though AutoPostBack is on.
        ctrl.OnClientSelectedIndexChanging = "GridActionsIndexChanging"
        ' A selection that is not cancelled posts the page back immediately, with no separate
        ' submit step.
        ctrl.AutoPostBack = True
        ' Items are added only after the properties are set, through the collection this combo box
        ' owns, so they belong to this control alone.
        Me.__BuildControl__control165(ctrl.Items)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 49290, 1457, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Whitespace literal that GridActions2 attaches after the combo box. It only keeps the line
    ''' breaks and indentation of the rendered markup.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control174() As Global.System.Web.UI.LiteralControl
        Dim ctrl As New Global.System.Web.UI.LiteralControl(vbCrLf & "                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 50747, 30, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the inline div that wraps the grid actions dropdown. The combo box builder is called
    ''' in the middle of the three-child sequence.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlGridActions2() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")
        Me.GridActions2 = ctrl
        ctrl.ID = "GridActions2"
        ' An inline div flows with the content around it, so the dropdown is not pushed onto a
        ' line of its own.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display:inline;")
        ' The leading literal is built before the combo box, matching the order in which the three
        ' children are attached below.
        Dim literalBefore As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control164()
        Dim comboBox As Global.Telerik.Web.UI.RadComboBox
        Dim literalAfter As Global.System.Web.UI.LiteralControl
        ' Children are attached through IParserAccessor, the same path the page parser uses. They
        ' render in the order they are attached.
        Dim parser As Global.System.Web.UI.IParserAccessor = ctrl
        parser.AddParsedSubObject(literalBefore)
        ' The combo box is built only here, after the leading literal is attached, so its page
        ' field is first set during this call.
        comboBox = Me.__BuildControlGridActionsComboBox2()
        parser.AddParsedSubObject(comboBox)
        literalAfter = Me.__BuildControl__control174()
        parser.AddParsedSubObject(literalAfter)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 49194, 1589, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Literal holding a non-breaking space between line breaks. The &amp;nbsp; entity renders as a
    ''' visible gap that HTML does not collapse, unlike the plain spaces around it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control175() As Global.System.Web.UI.LiteralControl
        Dim ctrl As New Global.System.Web.UI.LiteralControl(vbCrLf & "                            &nbsp;" & vbCrLf & "                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 50783, 66, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Leading whitespace for the admin actions div. ListAdminActions2 attaches it before the
    ''' dropdown.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control176() As Global.System.Web.UI.LiteralControl
        Dim ctrl As New Global.System.Web.UI.LiteralControl("                                " & vbCrLf & "                                ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 50916, 66, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' First entry of the admin dropdown. It gets text and an italic font but no Value, which sets
    ''' it apart from every action item after it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control178() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim item As New Global.Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "List Administrator Actions..."
        ' Font is reached through the WebControl cast. The italic style marks this entry as
        ' different from the entries that carry a Value.
        CType(item, Global.System.Web.UI.WebControls.WebControl).Font.Italic = True
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 51290, 83, False})
        Return item
    End Function

    ''' <summary>
    ''' Heading that opens the password list group of the admin dropdown.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control179() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim item As New Global.Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "PASSWORD LIST ACTIONS"
        ' As a separator, the item is shown as a heading and cannot be selected like the action
        ' entries.
        item.IsSeparator = True
        CType(item, Global.System.Web.UI.WebControls.WebControl).CssClass = "BaseColor"
        ' The inline style fixes the heading at 16 pixels high, with !important so skin rules
        ' cannot override it, and sets white text on top of the BaseColor class.
        CType(item, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "height: 16px !important; color: white;")
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 51415, 143, False})
        Return item
    End Function

    ''' <summary>
    ''' Bulk delete entry, built in a disabled state.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control180() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim item As New Global.Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Bulk Delete Selected Passwords"
        item.Value = "BulkDelete"
        ' Enabled is declared on ControlItem, hence the cast. The entry is built disabled, so it
        ' appears in the list but cannot be picked unless Enabled is set back to True later in the
        ' request.
        CType(item, Global.Telerik.Web.UI.ControlItem).Enabled = False
        item.ImageUrl = "/images/black-delete-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 51600, 139, False})
        Return item
    End Function

    ''' <summary>
    ''' Bulk permissions entry.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control181() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim item As New Global.Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Bulk Permissions for Individual Passwords"
        item.Value = "BulkPermissions"
        ' This is the only icon path in the file with a leading tilde, which makes it
        ' application-relative. The other icon paths start with a slash and are taken from the
        ' site root.
        item.ImageUrl = "~/images/black-bulk-permissions-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 51781, 150, False})
        Return item
    End Function

    ''' <summary>
    ''' Bulk update entry. It shares its icon with the next item, so only Text and Value tell the
    ''' two apart.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control182() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim item As New Global.Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Bulk Update Passwords"
        ' Code that reads the selected value sees this string, not the display text, so the Value
        ' can be changed only together with whatever compares against it.
        item.Value = "BulkUpdate"
        item.ImageUrl = "/images/black-bulk-update-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 51973, 119, False})
        Return item
    End Function

    ''' <summary>
    ''' Bulk update of reset options. Its Value differs from the previous entry's only by the Reset
    ''' suffix.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control183() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim item As New Global.Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Bulk Update Password Reset Options"
        item.Value = "BulkUpdateReset"
        item.ImageUrl = "/images/black-bulk-update-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 52134, 137, False})
        Return item
    End Function

    ''' <summary>
    ''' Entry that converts the list to a shared list.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control184() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim item As New Global.Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Convert to Shared Password List"
        item.Value = "ConvertShared"
        item.ImageUrl = "/images/black-change-access-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 52313, 134, False})
        Return item
    End Function

    ''' <summary>
    ''' Deletes the whole list. It uses the same delete icon as the bulk delete entry but a
    ''' different Value.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control185() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim item As New Global.Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Delete Password List"
        item.Value = "Delete"
        item.ImageUrl = "/images/black-delete-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 52489, 109, False})
        Return item
    End Function

    ''' <summary>
    ''' Entry for editing list properties.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control186() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim item As New Global.Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Edit Password List Properties"
        item.Value = "Edit"
        item.ImageUrl = "/images/black-system-settings-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 52640, 125, False})
        Return item
    End Function

    ''' <summary>
    ''' Import entry.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control187() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim item As New Global.Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Import Passwords"
        item.Value = "Import"
        item.ImageUrl = "/images/black-import-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 52807, 105, False})
        Return item
    End Function

    ''' <summary>
    ''' Entry that saves the list as a template.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control188() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim item As New Global.Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Save Password List as Template"
        item.Value = "Template"
        item.ImageUrl = "/images/black-password-list-templates-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 52954, 138, False})
        Return item
    End Function

    ''' <summary>
    ''' Toggles the delete checkboxes. It shares its icon with the Web API toggle that follows, so
    ''' the Value is the only field that separates them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control189() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim item As New Global.Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Toggle Visibility of Delete Checkboxes"
        item.Value = "DeleteCheckboxes"
        item.ImageUrl = "/images/black-web-api-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 53134, 138, False})
        Return item
    End Function

    ''' <summary>
    ''' Toggles the visibility of Web API IDs.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control190() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim item As New Global.Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Toggle Visibility of Web API IDs"
        item.Value = "WebAPI"
        item.ImageUrl = "/images/black-web-api-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 53314, 122, False})
        Return item
    End Function

    ''' <summary>
    ''' Entry for viewing list permissions.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control191() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim item As New Global.Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "View Password List Permissions"
        item.Value = "Permissions"
        item.ImageUrl = "/images/black-user-accounts-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 53478, 131, False})
        Return item
    End Function

    ''' <summary>
    ''' Recycle bin entry, the last action before the export heading.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control192() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim item As New Global.Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "View Recycle Bin"
        item.Value = "RecycleBin"
        item.ImageUrl = "/images/black-recycle-bin-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 53651, 114, False})
        Return item
    End Function

    ''' <summary>
    ''' Heading that opens the export group. It is styled the same as the password list heading so
    ''' the two groups look alike.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control193() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim item As New Global.Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "EXPORT"
        item.IsSeparator = True
        CType(item, Global.System.Web.UI.WebControls.WebControl).CssClass = "BaseColor"
        CType(item, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "height: 16px !important; color: white;")
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 53807, 128, False})
        Return item
    End Function

    ''' <summary>
    ''' Report entries from here to the end of the list all use the same report icon. Each is
    ''' identified by its Value.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control194() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim item As New Global.Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "All Password History Report"
        item.Value = "ExportHistory"
        item.ImageUrl = "/images/black-report-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 53977, 123, False})
        Return item
    End Function

    ''' <summary>
    ''' Its Value, Export, is a prefix of several other report Values, so any comparison against it
    ''' must match the whole string.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control195() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim item As New Global.Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "All Passwords Report"
        item.Value = "Export"
        item.ImageUrl = "/images/black-report-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 54142, 109, False})
        Return item
    End Function

    ''' <summary>
    ''' Enumerated permissions report entry.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control196() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim item As New Global.Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Enumerated Permissions Report"
        item.Value = "EnumeratedPermissions"
        item.ImageUrl = "/images/black-report-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 54293, 133, False})
        Return item
    End Function

    ''' <summary>
    ''' Report entry for compromises found through the Have I Been Pwned service.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control197() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim item As New Global.Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Have I Been Pwned Compromises"
        item.Value = "HaveIBeenPwned"
        item.ImageUrl = "/images/black-report-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 54468, 126, False})
        Return item
    End Function

    ''' <summary>
    ''' Password strength report entry.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control198() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim item As New Global.Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Password Strength Report"
        item.Value = "ExportPasswordStrength"
        item.ImageUrl = "/images/black-report-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 54636, 129, False})
        Return item
    End Function

    ''' <summary>
    ''' Standard permissions report entry, the last item in the dropdown.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control199() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim item As New Global.Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Standard Permissions Report"
        item.Value = "ExportPermissions"
        item.ImageUrl = "/images/black-report-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 54807, 127, False})
        Return item
    End Function

    ''' <summary>
    ''' Fills the admin dropdown with 22 items in display order: the italic prompt, the password
    ''' list heading, thirteen list actions, the export heading and six reports.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control177(ByVal __ctrl As Global.Telerik.Web.UI.RadComboBoxItemCollection)
        __ctrl.Add(Me.__BuildControl__control178())
        __ctrl.Add(Me.__BuildControl__control179())
        ' Within each group, the entries are in alphabetical order by their text. Insert new
        ' entries so that order is kept.
        __ctrl.Add(Me.__BuildControl__control180())
        __ctrl.Add(Me.__BuildControl__control181())
        __ctrl.Add(Me.__BuildControl__control182())
        __ctrl.Add(Me.__BuildControl__control183())
        __ctrl.Add(Me.__BuildControl__control184())
        __ctrl.Add(Me.__BuildControl__control185())
        __ctrl.Add(Me.__BuildControl__control186())
        __ctrl.Add(Me.__BuildControl__control187())
        __ctrl.Add(Me.__BuildControl__control188())
        __ctrl.Add(Me.__BuildControl__control189())
        __ctrl.Add(Me.__BuildControl__control190())
        __ctrl.Add(Me.__BuildControl__control191())
        __ctrl.Add(Me.__BuildControl__control192())
        ' The export separator only divides the list visually. The separators carry no Value, so
        ' the items after it are not grouped in any other way.
        __ctrl.Add(Me.__BuildControl__control193())
        __ctrl.Add(Me.__BuildControl__control194())
        __ctrl.Add(Me.__BuildControl__control195())
        __ctrl.Add(Me.__BuildControl__control196())
        __ctrl.Add(Me.__BuildControl__control197())
        __ctrl.Add(Me.__BuildControl__control198())
        __ctrl.Add(Me.__BuildControl__control199())
    End Sub

    ''' <summary>
    ''' Builds the 290-pixel admin actions dropdown, stores it in its page field and fills it
    ''' through the 22-item builder. ListAdminActions2 calls this between its two literals.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlListAdminActionsComboBox2() As Global.Telerik.Web.UI.RadComboBox
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBox()
        ' Assigned before configuration, like the grid dropdown, so the field and the control in
        ' the tree are the same object.
        Me.ListAdminActionsComboBox2 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ListAdminActionsComboBox2"
        ctrl.Skin = "Metro"
        ' The width is nearly twice that of the grid dropdown, which leaves room for the longest
        ' item text.
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(290.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.AutoPostBack = True
        ' The list may open in another direction when the window has too little room below the
        ' box, which helps with a 22-item list.
        ctrl.EnableScreenBoundaryDetection = True
        ' This client handler differs from the grid dropdown's handler, so the two dropdowns can
        ' be cancelled or handled separately in the browser.
        ctrl.OnClientSelectedIndexChanging = "ListAdminActionsComboBoxIndexChanging"
        ' Items are added after every property is set, in the order fixed by the item builder.
        Me.__BuildControl__control177(ctrl.Items)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 50982, 4054, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Trailing whitespace that ListAdminActions2 attaches after the dropdown.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control200() As Global.System.Web.UI.LiteralControl
        Dim ctrl As New Global.System.Web.UI.LiteralControl("                                " & vbCrLf & "                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 55036, 62, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the inline div around the admin dropdown, using the same three-child layout as
    ''' GridActions2.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlListAdminActions2() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")
        Me.ListAdminActions2 = ctrl
        ctrl.ID = "ListAdminActions2"
        ' Inline display keeps the admin dropdown on the same line as the grid actions div.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display:inline;")
        Dim literalBefore As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control176()
        Dim comboBox As Global.Telerik.Web.UI.RadComboBox
        Dim literalAfter As Global.System.Web.UI.LiteralControl
        ' Children are attached in this order: leading whitespace, the combo box, then trailing
        ' whitespace. They render in that order.
        Dim parser As Global.System.Web.UI.IParserAccessor = ctrl
        parser.AddParsedSubObject(literalBefore)
        ' Building the combo box here also sets its page field, so that field stays unset until
        ' this wrapper is built.
        comboBox = Me.__BuildControlListAdminActionsComboBox2()
        parser.AddParsedSubObject(comboBox)
        literalAfter = Me.__BuildControl__control200()
        parser.AddParsedSubObject(literalAfter)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 50849, 4255, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Whitespace literal for the markup that follows the admin actions div.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control201() As Global.System.Web.UI.LiteralControl
        Dim ctrl As New Global.System.Web.UI.LiteralControl(vbCrLf & "                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 55104, 26, True})
        Return ctrl
    End Function
End Class
End Namespace
