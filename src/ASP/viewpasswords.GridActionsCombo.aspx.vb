' Builds the grid actions area of the password list page and a set of further combo items for list
' administrator and export actions. Each item builder creates a RadComboBoxItem and applies the
' page's stylesheet skin. It then sets text, value, icon or separator styling, records the item
' with the page inspector and returns it. The grid actions div is assembled from a leading
' literal, the GridActionsComboBox and a trailing whitespace literal. The combo box fills its
' Items collection through one builder that calls the eight grid item builders in display order.
' Each builder creates a new instance on every call, so calling one twice yields two separate
' controls.
Namespace ASP
Partial Public Class passwords_shared_viewpasswords_aspx
    ''' <summary>
    ''' Builds the italic first item of the grid layout list. It sets Text but no Value, so it sits
    ''' at index 0 as a caption rather than as an action.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control588() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        ' The stylesheet skin is applied before any property is set, so the explicit Text and
        ' italic font set afterwards take precedence over values from the skin.
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "Grid Layout Actions..."
        CType(ctrl, System.Web.UI.WebControls.WebControl).Font.Italic = True
        ' Registers the finished item with the page inspector hook just before returning it. Every
        ' builder here ends the same way.
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 146908, 76, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the Save item. Because the combo posts back on selection, its Value "Save" is what
    ''' the server sees when this item is chosen.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control589() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "Save Grid Layout"
        ctrl.Value = "Save"
        ctrl.ImageUrl = "/images/black-save-16.png"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 147026, 101, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the first of five page-size items. Each carries its record count as a string Value
    ''' (here "10") and an icon matching that count.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control590() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "Reset to 10 Records"
        ctrl.Value = "10"
        ctrl.ImageUrl = "/images/black-bars-10-16.png"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 147169, 105, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Same pattern as the 10-record item, with Value "20" and its own icon.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control591() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "Reset to 20 Records"
        ctrl.Value = "20"
        ctrl.ImageUrl = "/images/black-bars-20-16.png"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 147316, 105, False})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control592() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "Reset to 30 Records"
        ctrl.Value = "30"
        ctrl.ImageUrl = "/images/black-bars-30-16.png"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 147463, 105, False})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control593() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "Reset to 40 Records"
        ctrl.Value = "40"
        ctrl.ImageUrl = "/images/black-bars-40-16.png"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 147610, 105, False})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control594() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "Reset to 50 Records"
        ctrl.Value = "50"
        ctrl.ImageUrl = "/images/black-bars-50-16.png"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 147757, 105, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the all-records item. Unlike the other reset items, its Value is "0" rather than a
    ''' count. Code that reads these Values as page sizes therefore sees 0 for this choice and 10
    ''' through 50 for the others.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control595() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "Reset to All Records"
        ctrl.Value = "0"
        ctrl.ImageUrl = "/images/black-bars-all-16.png"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 147904, 106, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Fills the given collection with the eight grid layout items, and Add order is display order.
    ''' The caption lands at index 0, Save at 1, and the 10, 20, 30, 40, 50 and All items at 2
    ''' through 7. For example, picking "Reset to 30 Records" gives index 4 and Value "30".
    ''' Reordering these calls shifts every later index.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control587(__ctrl As Global.Telerik.Web.UI.RadComboBoxItemCollection)
        Dim item1 As Global.Telerik.Web.UI.RadComboBoxItem = Me.__BuildControl__control588()
        __ctrl.Add(item1)
        Dim item2 As Global.Telerik.Web.UI.RadComboBoxItem = Me.__BuildControl__control589()
        __ctrl.Add(item2)
        Dim item3 As Global.Telerik.Web.UI.RadComboBoxItem = Me.__BuildControl__control590()
        __ctrl.Add(item3)
        Dim item4 As Global.Telerik.Web.UI.RadComboBoxItem = Me.__BuildControl__control591()
        __ctrl.Add(item4)
        Dim item5 As Global.Telerik.Web.UI.RadComboBoxItem = Me.__BuildControl__control592()
        __ctrl.Add(item5)
        Dim item6 As Global.Telerik.Web.UI.RadComboBoxItem = Me.__BuildControl__control593()
        __ctrl.Add(item6)
        Dim item7 As Global.Telerik.Web.UI.RadComboBoxItem = Me.__BuildControl__control594()
        __ctrl.Add(item7)
        Dim item8 As Global.Telerik.Web.UI.RadComboBoxItem = Me.__BuildControl__control595()
        __ctrl.Add(item8)
    End Sub

    ''' <summary>
    ''' Creates and configures the grid actions combo box. Items are filled only after all combo
    ''' settings are in place.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlGridActionsComboBox() As Global.Telerik.Web.UI.RadComboBox
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBox
        ' The page field is assigned before any configuration, so it refers to this same instance
        ' throughout the rest of the build.
        Me.GridActionsComboBox = ctrl
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ' The fixed ID gives the combo a stable name within its naming container, distinct from
        ' the "GridActions" div that will hold it.
        CType(ctrl, System.Web.UI.Control).ID = "GridActionsComboBox"
        ' Skin and width are set through the RadDataBoundControl base type. Screen boundary
        ' detection then lets the dropdown open in a direction that keeps it visible near the edge
        ' of the window.
        CType(ctrl, Global.Telerik.Web.UI.RadDataBoundControl).Skin = "Metro"
        Dim width As New System.Web.UI.WebControls.Unit(160.0R, System.Web.UI.WebControls.UnitType.Pixel)
        CType(ctrl, Global.Telerik.Web.UI.RadDataBoundControl).Width = width
        ctrl.EnableScreenBoundaryDetection = True
        ' The named client function runs before the selection changes and can cancel it. With
        ' AutoPostBack on, a change that is not cancelled posts the page back so the server
        ' receives the chosen item's Value.
        ctrl.OnClientSelectedIndexChanging = "GridActionsIndexChanging"
        ctrl.AutoPostBack = True
        ' Passes the combo's live Items collection to the list builder, so the items are added
        ' directly to this combo rather than copied in.
        Me.__BuildControl__control587(ctrl.Items)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 146619, 1493, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the whitespace literal, a line break plus indentation, that follows the combo box
    ''' inside the GridActions div.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control596() As System.Web.UI.LiteralControl
        Dim ctrl As New System.Web.UI.LiteralControl(vbCrLf & "                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 148112, 30, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the GridActions div and stores it in the page field before adding its children.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlGridActions() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlGenericControl("div")
        Me.GridActions = ctrl
        ctrl.ID = "GridActions"
        ' Writes the raw style attribute so the div renders inline and stays on the same line as
        ' the content around it.
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "display:inline;")
        Dim ctrl1 As System.Web.UI.LiteralControl = Me.__BuildControl__control586()
        Dim ctrl2 As Global.Telerik.Web.UI.RadComboBox
        Dim ctrl3 As System.Web.UI.LiteralControl
        ' Children are added through IParserAccessor in a fixed order: the literal from the
        ' control586 builder, the combo box, then the trailing whitespace literal. That order is
        ' also the render order inside the div.
        Dim parser As System.Web.UI.IParserAccessor = CType(ctrl, System.Web.UI.IParserAccessor)
        parser.AddParsedSubObject(ctrl1)
        ctrl2 = Me.__BuildControlGridActionsComboBox()
        parser.AddParsedSubObject(ctrl2)
        ctrl3 = Me.__BuildControl__control596()
        parser.AddParsedSubObject(ctrl3)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 146524, 1624, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds a literal holding a line break, a non-breaking space and indentation. The &amp;nbsp;
    ''' renders as a visible gap, while the surrounding whitespace collapses in the browser.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control597() As System.Web.UI.LiteralControl
        Dim ctrl As New System.Web.UI.LiteralControl(vbCrLf & "                            &nbsp;" & vbCrLf & "                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 148148, 66, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds a literal of whitespace only: two spaces, a line break and indentation. It renders as
    ''' at most one collapsed space.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control598() As System.Web.UI.LiteralControl
        Dim ctrl As New System.Web.UI.LiteralControl("  " & vbCrLf & "                                ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 148281, 36, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the italic caption for the administrator actions list. Like the grid caption, it has
    ''' Text but no Value.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control600() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "List Administrator Actions..."
        CType(ctrl, System.Web.UI.WebControls.WebControl).Font.Italic = True
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 148624, 83, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds a separator item headed PASSWORD LIST ACTIONS. IsSeparator makes it a heading that
    ''' cannot be selected.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control601() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "PASSWORD LIST ACTIONS"
        ctrl.IsSeparator = True
        CType(ctrl, System.Web.UI.WebControls.WebControl).CssClass = "BaseColor"
        ' The BaseColor class supplies the background, and the inline style fixes the height at 16
        ' pixels with white text. Because of !important, that height wins over any height rule in
        ' the skin that lacks !important.
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "height: 16px !important; color: white;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 148749, 143, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the bulk delete item, which starts disabled. It is still listed but cannot be
    ''' selected until its Enabled property is set back to True.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control602() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "Bulk Delete Selected Passwords"
        ctrl.Value = "BulkDelete"
        ' Enabled is reached through the ControlItem base type; this is the only item in this file
        ' built disabled.
        CType(ctrl, Global.Telerik.Web.UI.ControlItem).Enabled = False
        ctrl.ImageUrl = "/images/black-delete-16.png"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 148934, 139, False})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control603() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "Bulk Permissions for Individual Passwords"
        ctrl.Value = "BulkPermissions"
        ctrl.ImageUrl = "~/images/black-bulk-permissions-16.png"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 149115, 150, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' The two bulk update items share one icon and differ only in Text and Value. A handler can
    ''' tell them apart only by "BulkUpdate" versus "BulkUpdateReset".
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control604() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "Bulk Update Passwords"
        ctrl.Value = "BulkUpdate"
        ctrl.ImageUrl = "/images/black-bulk-update-16.png"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 149307, 119, False})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control605() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "Bulk Update Password Reset Options"
        ctrl.Value = "BulkUpdateReset"
        ctrl.ImageUrl = "/images/black-bulk-update-16.png"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 149468, 137, False})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control606() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "Convert to Shared Password List"
        ctrl.Value = "ConvertShared"
        ctrl.ImageUrl = "/images/black-change-access-16.png"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 149647, 134, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Uses the same delete icon as the bulk delete item, but its Value "Delete" is distinct from
    ''' "BulkDelete".
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control607() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "Delete Password List"
        ctrl.Value = "Delete"
        ctrl.ImageUrl = "/images/black-delete-16.png"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 149823, 109, False})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control608() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "Edit Password List Properties"
        ctrl.Value = "Edit"
        ctrl.ImageUrl = "/images/black-system-settings-16.png"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 150014, 125, False})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control609() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "Import Passwords"
        ctrl.Value = "Import"
        ctrl.ImageUrl = "/images/black-import-16.png"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 150181, 105, False})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control610() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "Save Password List as Template"
        ctrl.Value = "Template"
        ctrl.ImageUrl = "/images/black-password-list-templates-16.png"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 150328, 138, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' This toggle and the Web API toggle after it reuse the same web API icon, so Value
    ''' ("DeleteCheckboxes" or "WebAPI") is what separates them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control611() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "Toggle Visibility of Delete Checkboxes"
        ctrl.Value = "DeleteCheckboxes"
        ctrl.ImageUrl = "/images/black-web-api-16.png"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 150508, 138, False})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control612() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "Toggle Visibility of Web API IDs"
        ctrl.Value = "WebAPI"
        ctrl.ImageUrl = "/images/black-web-api-16.png"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 150688, 122, False})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control613() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "View Password List Permissions"
        ctrl.Value = "Permissions"
        ctrl.ImageUrl = "/images/black-user-accounts-16.png"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 150852, 131, False})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control614() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "View Recycle Bin"
        ctrl.Value = "RecycleBin"
        ctrl.ImageUrl = "/images/black-recycle-bin-16.png"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 151025, 114, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the EXPORT separator, styled exactly like the PASSWORD LIST ACTIONS heading:
    ''' BaseColor class, 16-pixel forced height and white text.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control615() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "EXPORT"
        ctrl.IsSeparator = True
        CType(ctrl, System.Web.UI.WebControls.WebControl).CssClass = "BaseColor"
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "height: 16px !important; color: white;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 151181, 128, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Every report item from here on uses the same report icon. Text and Value are their only
    ''' differences, and the Value names the report to whatever handles the selection.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control616() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "All Password History Report"
        ctrl.Value = "ExportHistory"
        ctrl.ImageUrl = "/images/black-report-16.png"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 151351, 123, False})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control617() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "All Passwords Report"
        ctrl.Value = "Export"
        ctrl.ImageUrl = "/images/black-report-16.png"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 151516, 109, False})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control618() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "Enumerated Permissions Report"
        ctrl.Value = "EnumeratedPermissions"
        ctrl.ImageUrl = "/images/black-report-16.png"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 151667, 133, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Carries Value "HaveIBeenPwned", named after the public breach-checking service, and the
    ''' shared report icon.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control619() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "Have I Been Pwned Compromises"
        ctrl.Value = "HaveIBeenPwned"
        ctrl.ImageUrl = "/images/black-report-16.png"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 151842, 126, False})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control620() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "Password Strength Report"
        ctrl.Value = "ExportPasswordStrength"
        ctrl.ImageUrl = "/images/black-report-16.png"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 152010, 129, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Last item built in this file. Its Value "ExportPermissions" is kept apart from
    ''' "EnumeratedPermissions", so the two permission reports can be distinguished.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control621() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBoxItem
        CType(ctrl, System.Web.UI.Control).ApplyStyleSheetSkin(Me)
        ctrl.Text = "Standard Permissions Report"
        ctrl.Value = "ExportPermissions"
        ctrl.ImageUrl = "/images/black-report-16.png"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 152181, 127, False})
        Return ctrl
    End Function

End Class
End Namespace
