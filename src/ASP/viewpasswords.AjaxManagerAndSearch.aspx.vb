Option Strict On
Option Explicit On

Imports System.Web.UI
Imports Telerik.Web.UI

Namespace ASP
Partial Public Class passwords_shared_viewpasswords_aspx




    ''' <summary>
    ''' Builds the AjaxSetting whose initiating control is "GridActionsComboBox". The setting is
    ''' created first, and then __BuildControl__control82 fills its UpdatedControls collection in
    ''' place, so the setting must exist before its targets are added. __BuildControl__control15
    ''' adds the returned setting to RadAjaxManager1.AjaxSettings as the 17th entry.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control81() As AjaxSetting
        Dim setting As New AjaxSetting()
        setting.AjaxControlID = "GridActionsComboBox"
        Me.__BuildControl__control82(setting.UpdatedControls)
        Return setting
    End Function

    ''' <summary>
    ''' Returns a new AjaxUpdatedControl that targets "RadGrid1" with the default render mode. Each
    ''' call makes a fresh object, so the several "RadGrid1" targets in this class are separate
    ''' instances.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control87() As AjaxUpdatedControl
        Dim updatedControl As New AjaxUpdatedControl()
        updatedControl.ControlID = "RadGrid1"
        Return updatedControl
    End Function

    ''' <summary>
    ''' Target "PasswordsRecords" for the GridActionsComboBox2 setting, also left at the default
    ''' UpdatePanelRenderMode.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control88() As AjaxUpdatedControl
        Dim updatedControl As New AjaxUpdatedControl()
        updatedControl.ControlID = "PasswordsRecords"
        Return updatedControl
    End Function

    ''' <summary>
    ''' Appends the two targets for GridActionsComboBox2 in order, RadGrid1 first and then
    ''' PasswordsRecords. It writes into the collection owned by the setting from
    ''' __BuildControl__control85, so nothing is returned.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Sub __BuildControl__control86(ByVal __ctrl As AjaxUpdatedControlsCollection)
        Dim control1 As AjaxUpdatedControl = Me.__BuildControl__control87()
        __ctrl.Add(control1)
        Dim control2 As AjaxUpdatedControl = Me.__BuildControl__control88()
        __ctrl.Add(control2)
    End Sub

    ''' <summary>
    ''' Setting for "GridActionsComboBox2", the 18th entry in the manager's settings. An async
    ''' postback from that control refreshes RadGrid1 and PasswordsRecords, as listed by
    ''' __BuildControl__control86.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control85() As AjaxSetting
        Dim setting As New AjaxSetting()
        setting.AjaxControlID = "GridActionsComboBox2"
        Me.__BuildControl__control86(setting.UpdatedControls)
        Return setting
    End Function

    ''' <summary>
    ''' Target "RecentActivityPanel" for the GridActionsComboBox3 setting, at the default render
    ''' mode.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control91() As AjaxUpdatedControl
        Dim updatedControl As New AjaxUpdatedControl()
        updatedControl.ControlID = "RecentActivityPanel"
        Return updatedControl
    End Function

    ''' <summary>
    ''' Target "RecentActivityRecords", paired with RecentActivityPanel in the same setting.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control92() As AjaxUpdatedControl
        Dim updatedControl As New AjaxUpdatedControl()
        updatedControl.ControlID = "RecentActivityRecords"
        Return updatedControl
    End Function

    ''' <summary>
    ''' Fills the targets for GridActionsComboBox3: RecentActivityPanel, then RecentActivityRecords.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Sub __BuildControl__control90(ByVal __ctrl As AjaxUpdatedControlsCollection)
        Dim control1 As AjaxUpdatedControl = Me.__BuildControl__control91()
        __ctrl.Add(control1)
        Dim control2 As AjaxUpdatedControl = Me.__BuildControl__control92()
        __ctrl.Add(control2)
    End Sub

    ''' <summary>
    ''' Setting for "GridActionsComboBox3", the 19th entry. Unlike the GridActionsComboBox2 setting,
    ''' it refreshes only the two recent-activity controls and not RadGrid1.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control89() As AjaxSetting
        Dim setting As New AjaxSetting()
        setting.AjaxControlID = "GridActionsComboBox3"
        Me.__BuildControl__control90(setting.UpdatedControls)
        Return setting
    End Function

    ''' <summary>
    ''' Single target "MainPanel", at the default render mode.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control95() As AjaxUpdatedControl
        Dim updatedControl As New AjaxUpdatedControl()
        updatedControl.ControlID = "MainPanel"
        Return updatedControl
    End Function

    ''' <summary>
    ''' Adds the lone MainPanel target for the setting whose initiating ID is "multiple".
    ''' </summary>
    <DebuggerNonUserCode>
    Private Sub __BuildControl__control94(ByVal __ctrl As AjaxUpdatedControlsCollection)
        Dim control1 As AjaxUpdatedControl = Me.__BuildControl__control95()
        __ctrl.Add(control1)
    End Sub

    ''' <summary>
    ''' Setting for the control with ID "multiple", the 20th entry. A postback from that control
    ''' refreshes MainPanel only.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control93() As AjaxSetting
        Dim setting As New AjaxSetting()
        setting.AjaxControlID = "multiple"
        Me.__BuildControl__control94(setting.UpdatedControls)
        Return setting
    End Function

    ''' <summary>
    ''' Inline target for "SearchButton". Inline renders the update wrapper as an inline element
    ''' instead of a block, so the wrapper does not start a new line next to the search box.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control98() As AjaxUpdatedControl
        Dim updatedControl As New AjaxUpdatedControl()
        updatedControl.ControlID = "SearchButton"
        updatedControl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updatedControl
    End Function

    ''' <summary>
    ''' EraseButton target for the SearchButton setting, also Inline.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control99() As AjaxUpdatedControl
        Dim updatedControl As New AjaxUpdatedControl()
        updatedControl.ControlID = "EraseButton"
        updatedControl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updatedControl
    End Function

    ''' <summary>
    ''' RadGrid1 target, set to Inline here. This differs from the default-mode RadGrid1 target in
    ''' __BuildControl__control87.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control100() As AjaxUpdatedControl
        Dim updatedControl As New AjaxUpdatedControl()
        updatedControl.ControlID = "RadGrid1"
        updatedControl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updatedControl
    End Function

    ''' <summary>
    ''' Adds the targets for the SearchButton setting in order: SearchButton, EraseButton, RadGrid1.
    ''' The button refreshes itself as well as the grid.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Sub __BuildControl__control97(ByVal __ctrl As AjaxUpdatedControlsCollection)
        Dim control1 As AjaxUpdatedControl = Me.__BuildControl__control98()
        __ctrl.Add(control1)
        Dim control2 As AjaxUpdatedControl = Me.__BuildControl__control99()
        __ctrl.Add(control2)
        Dim control3 As AjaxUpdatedControl = Me.__BuildControl__control100()
        __ctrl.Add(control3)
    End Sub

    ''' <summary>
    ''' Setting for "SearchButton", the 21st entry. For example, clicking the search ImageButton
    ''' sends an async postback, and from the response the manager re-renders SearchButton,
    ''' EraseButton and RadGrid1 without reloading the page.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control96() As AjaxSetting
        Dim setting As New AjaxSetting()
        setting.AjaxControlID = "SearchButton"
        Me.__BuildControl__control97(setting.UpdatedControls)
        Return setting
    End Function

    ''' <summary>
    ''' Inline target "RadComboBox1", which is the RadTextBox built by __BuildControlRadComboBox1.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control103() As AjaxUpdatedControl
        Dim updatedControl As New AjaxUpdatedControl()
        updatedControl.ControlID = "RadComboBox1"
        updatedControl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updatedControl
    End Function

    ''' <summary>
    ''' EraseButton target inside the EraseButton setting, so that button refreshes itself.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control104() As AjaxUpdatedControl
        Dim updatedControl As New AjaxUpdatedControl()
        updatedControl.ControlID = "EraseButton"
        updatedControl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updatedControl
    End Function

    ''' <summary>
    ''' Inline RadGrid1 target for the EraseButton setting.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control105() As AjaxUpdatedControl
        Dim updatedControl As New AjaxUpdatedControl()
        updatedControl.ControlID = "RadGrid1"
        updatedControl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updatedControl
    End Function

    ''' <summary>
    ''' Adds the EraseButton targets in order: RadComboBox1, EraseButton, RadGrid1. Re-rendering
    ''' RadComboBox1 is what lets any server-side change to the search text appear in the browser
    ''' after the async postback.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Sub __BuildControl__control102(ByVal __ctrl As AjaxUpdatedControlsCollection)
        Dim control1 As AjaxUpdatedControl = Me.__BuildControl__control103()
        __ctrl.Add(control1)
        Dim control2 As AjaxUpdatedControl = Me.__BuildControl__control104()
        __ctrl.Add(control2)
        Dim control3 As AjaxUpdatedControl = Me.__BuildControl__control105()
        __ctrl.Add(control3)
    End Sub

    ''' <summary>
    ''' Setting for "EraseButton", the 22nd entry.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control101() As AjaxSetting
        Dim setting As New AjaxSetting()
        setting.AjaxControlID = "EraseButton"
        Me.__BuildControl__control102(setting.UpdatedControls)
        Return setting
    End Function

    ''' <summary>
    ''' Inline target that has RadComboBox1 refresh itself.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control108() As AjaxUpdatedControl
        Dim updatedControl As New AjaxUpdatedControl()
        updatedControl.ControlID = "RadComboBox1"
        updatedControl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updatedControl
    End Function

    ''' <summary>
    ''' Inline EraseButton target for the RadComboBox1 setting.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control109() As AjaxUpdatedControl
        Dim updatedControl As New AjaxUpdatedControl()
        updatedControl.ControlID = "EraseButton"
        updatedControl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updatedControl
    End Function

    ''' <summary>
    ''' Inline RadGrid1 target for the RadComboBox1 setting.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control110() As AjaxUpdatedControl
        Dim updatedControl As New AjaxUpdatedControl()
        updatedControl.ControlID = "RadGrid1"
        updatedControl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updatedControl
    End Function

    ''' <summary>
    ''' Adds the same three targets, in the same order, as the EraseButton setting. They are built
    ''' as separate objects by their own builders.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Sub __BuildControl__control107(ByVal __ctrl As AjaxUpdatedControlsCollection)
        Dim control1 As AjaxUpdatedControl = Me.__BuildControl__control108()
        __ctrl.Add(control1)
        Dim control2 As AjaxUpdatedControl = Me.__BuildControl__control109()
        __ctrl.Add(control2)
        Dim control3 As AjaxUpdatedControl = Me.__BuildControl__control110()
        __ctrl.Add(control3)
    End Sub

    ''' <summary>
    ''' Setting for "RadComboBox1", the 23rd entry. That text box has AutoPostBack set to True, so a
    ''' value change posts back; this setting turns that postback into an async one that refreshes
    ''' the text box, EraseButton and RadGrid1.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control106() As AjaxSetting
        Dim setting As New AjaxSetting()
        setting.AjaxControlID = "RadComboBox1"
        Me.__BuildControl__control107(setting.UpdatedControls)
        Return setting
    End Function

    ''' <summary>
    ''' Inline target that has ShowAllPLButton refresh itself.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control113() As AjaxUpdatedControl
        Dim updatedControl As New AjaxUpdatedControl()
        updatedControl.ControlID = "ShowAllPLButton"
        updatedControl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updatedControl
    End Function

    ''' <summary>
    ''' Inline target "PasswordListsListBox".
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control114() As AjaxUpdatedControl
        Dim updatedControl As New AjaxUpdatedControl()
        updatedControl.ControlID = "PasswordListsListBox"
        updatedControl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updatedControl
    End Function

    ''' <summary>
    ''' Adds the ShowAllPLButton targets: the button itself, then PasswordListsListBox.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Sub __BuildControl__control112(ByVal __ctrl As AjaxUpdatedControlsCollection)
        Dim control1 As AjaxUpdatedControl = Me.__BuildControl__control113()
        __ctrl.Add(control1)
        Dim control2 As AjaxUpdatedControl = Me.__BuildControl__control114()
        __ctrl.Add(control2)
    End Sub

    ''' <summary>
    ''' Setting for "ShowAllPLButton", the 24th entry.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control111() As AjaxSetting
        Dim setting As New AjaxSetting()
        setting.AjaxControlID = "ShowAllPLButton"
        Me.__BuildControl__control112(setting.UpdatedControls)
        Return setting
    End Function

    ''' <summary>
    ''' Inline target for FavoritePasswordList. It is the only target of that control's own setting.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control117() As AjaxUpdatedControl
        Dim updatedControl As New AjaxUpdatedControl()
        updatedControl.ControlID = "FavoritePasswordList"
        updatedControl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updatedControl
    End Function

    ''' <summary>
    ''' Adds the single FavoritePasswordList target.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Sub __BuildControl__control116(ByVal __ctrl As AjaxUpdatedControlsCollection)
        Dim control1 As AjaxUpdatedControl = Me.__BuildControl__control117()
        __ctrl.Add(control1)
    End Sub

    ''' <summary>
    ''' Setting for "FavoritePasswordList", the 25th entry. It refreshes only the initiating control
    ''' itself.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control115() As AjaxSetting
        Dim setting As New AjaxSetting()
        setting.AjaxControlID = "FavoritePasswordList"
        Me.__BuildControl__control116(setting.UpdatedControls)
        Return setting
    End Function

    ''' <summary>
    ''' Inline target "RadGrid2".
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control120() As AjaxUpdatedControl
        Dim updatedControl As New AjaxUpdatedControl()
        updatedControl.ControlID = "RadGrid2"
        updatedControl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updatedControl
    End Function

    ''' <summary>
    ''' Adds the single RadGrid2 target.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Sub __BuildControl__control119(ByVal __ctrl As AjaxUpdatedControlsCollection)
        Dim control1 As AjaxUpdatedControl = Me.__BuildControl__control120()
        __ctrl.Add(control1)
    End Sub

    ''' <summary>
    ''' Setting for "RefreshAuditingButton", the 26th and last entry. It refreshes RadGrid2 only.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control118() As AjaxSetting
        Dim setting As New AjaxSetting()
        setting.AjaxControlID = "RefreshAuditingButton"
        Me.__BuildControl__control119(setting.UpdatedControls)
        Return setting
    End Function

    ''' <summary>
    ''' Fills the manager's AjaxSettings collection with 26 settings, one builder call each, in a
    ''' fixed order. The collection is passed in rather than returned, so it must be the manager's
    ''' own collection, as __BuildControlRadAjaxManager1 supplies. Every builder returns a new
    ''' AjaxSetting, so no setting object is shared between entries, even when two settings target
    ''' the same control.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Sub __BuildControl__control15(ByVal __ctrl As AjaxSettingsCollection)
        Dim setting1 As AjaxSetting = Me.__BuildControl__control16()
        __ctrl.Add(setting1)
        Dim setting2 As AjaxSetting = Me.__BuildControl__control23()
        __ctrl.Add(setting2)
        Dim setting3 As AjaxSetting = Me.__BuildControl__control27()
        __ctrl.Add(setting3)
        Dim setting4 As AjaxSetting = Me.__BuildControl__control30()
        __ctrl.Add(setting4)
        Dim setting5 As AjaxSetting = Me.__BuildControl__control34()
        __ctrl.Add(setting5)
        Dim setting6 As AjaxSetting = Me.__BuildControl__control38()
        __ctrl.Add(setting6)
        Dim setting7 As AjaxSetting = Me.__BuildControl__control41()
        __ctrl.Add(setting7)
        Dim setting8 As AjaxSetting = Me.__BuildControl__control45()
        __ctrl.Add(setting8)
        Dim setting9 As AjaxSetting = Me.__BuildControl__control49()
        __ctrl.Add(setting9)
        Dim setting10 As AjaxSetting = Me.__BuildControl__control52()
        __ctrl.Add(setting10)
        Dim setting11 As AjaxSetting = Me.__BuildControl__control55()
        __ctrl.Add(setting11)
        Dim setting12 As AjaxSetting = Me.__BuildControl__control58()
        __ctrl.Add(setting12)
        Dim setting13 As AjaxSetting = Me.__BuildControl__control61()
        __ctrl.Add(setting13)
        Dim setting14 As AjaxSetting = Me.__BuildControl__control64()
        __ctrl.Add(setting14)
        Dim setting15 As AjaxSetting = Me.__BuildControl__control67()
        __ctrl.Add(setting15)
        Dim setting16 As AjaxSetting = Me.__BuildControl__control74()
        __ctrl.Add(setting16)
        Dim setting17 As AjaxSetting = Me.__BuildControl__control81()
        __ctrl.Add(setting17)
        Dim setting18 As AjaxSetting = Me.__BuildControl__control85()
        __ctrl.Add(setting18)
        Dim setting19 As AjaxSetting = Me.__BuildControl__control89()
        __ctrl.Add(setting19)
        Dim setting20 As AjaxSetting = Me.__BuildControl__control93()
        __ctrl.Add(setting20)
        Dim setting21 As AjaxSetting = Me.__BuildControl__control96()
        __ctrl.Add(setting21)
        Dim setting22 As AjaxSetting = Me.__BuildControl__control101()
        __ctrl.Add(setting22)
        Dim setting23 As AjaxSetting = Me.__BuildControl__control106()
        __ctrl.Add(setting23)
        Dim setting24 As AjaxSetting = Me.__BuildControl__control111()
        __ctrl.Add(setting24)
        Dim setting25 As AjaxSetting = Me.__BuildControl__control115()
        __ctrl.Add(setting25)
        Dim setting26 As AjaxSetting = Me.__BuildControl__control118()
        __ctrl.Add(setting26)
    End Sub

    ''' <summary>
    ''' Creates the page's RadAjaxManager and stores it in Me.RadAjaxManager1 before configuring it.
    ''' The field therefore refers to this same instance while the rest of the setup runs.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControlRadAjaxManager1() As RadAjaxManager
        Dim manager As New RadAjaxManager()
        Me.RadAjaxManager1 = manager
        ' ApplyStyleSheetSkin runs before any property is set, so the values assigned below
        ' override anything the page's style sheet theme supplies.
        manager.ApplyStyleSheetSkin(Me)
        manager.ID = "RadAjaxManager1"
        ' AsyncPostBackTimeout is set by name through IAttributeAccessor, as the string "3600",
        ' rather than through a typed property. The compiler therefore checks neither the name nor
        ' the value.
        CType(manager, IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
        ' Fills the client events before the settings. Both calls change collections owned by the
        ' manager and return nothing.
        Me.__BuildControl__control14(manager.ClientEvents)
        Me.__BuildControl__control15(manager.AjaxSettings)
        ' Passes the finished manager to __PageInspector_SetTraceData before returning it, as each
        ' control builder in this class does.
        Me.__PageInspector_SetTraceData(New Object() {manager, Nothing, 31165, 9710, False})
        Return manager
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control121() As LiteralControl
        ' Whitespace-only literal: a line break and indentation, rendered as written between
        ' controls.
        Dim literal As New LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 40875, 10, True})
        Return literal
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control122() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 40991, 10, True})
        Return literal
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control123() As LiteralControl
        ' Static markup that opens the innerPageContainer and paddingContainer divs, a borderless
        ' table, its first row, a top-aligned cell 99% wide and an inner div. The search box,
        ' loading image and buttons built next render inside that div.
        Dim literal As New LiteralControl(vbCrLf & "        <div id=""innerPageContainer"" class=""innerPageContainer"" style=""overflow: visible;"">" & vbCrLf & "        <div id=""paddingContainer"" class=""paddingContainer"">" & vbCrLf & "            <table border=""0"">" & vbCrLf & "                <tr>" & vbCrLf & "                    <td style=""width: 99%; vertical-align: top;"">" & vbCrLf & "                        <div>" & vbCrLf & "                        ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 41101, 333, True})
        Return literal
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlRadComboBox1() As RadTextBox
        ' Builds the search text box with ID "RadComboBox1" as a RadTextBox stored in
        ' Me.RadComboBox1. Its AjaxSetting from __BuildControl__control106 makes its postbacks
        ' asynchronous.
        Dim textBox As New RadTextBox()
        Me.RadComboBox1 = textBox
        textBox.ApplyStyleSheetSkin(Me)
        textBox.ID = "RadComboBox1"
        ' The box is 360 pixels wide; SearchButton and LoadingAnimation are placed absolutely at
        ' left 362px, just past this width.
        textBox.Width = New Global.System.Web.UI.WebControls.Unit(360.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ' Filter is passed by name, as a plain string attribute, through IAttributeAccessor rather
        ' than a typed property.
        CType(textBox, IAttributeAccessor).SetAttribute("Filter", "Contains")
        textBox.Skin = "Metro"
        ' AutoPostBack makes a change of value post back to the server without waiting for a
        ' button click.
        textBox.AutoPostBack = True
        ' OnValueChanged holds the name of a script function as a string; the browser resolves
        ' that name when the value changes.
        textBox.ClientEvents.OnValueChanged = "showHideLoadingAnimation"
        ' 0S is a Short literal, matching the type of TabIndex.
        textBox.TabIndex = 0S
        textBox.Height = New Global.System.Web.UI.WebControls.Unit(24.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Me.__PageInspector_SetTraceData(New Object() {textBox, Nothing, 41434, 219, False})
        Return textBox
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control124() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                        ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 41653, 26, True})
        Return literal
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlLoadingAnimation() As Global.System.Web.UI.WebControls.Image
        ' Loading image stored in Me.LoadingAnimation. Its style hides it with display: none and
        ' places it at top 25px, left 362px, the same left offset as SearchButton, so when shown
        ' it sits where the search button is.
        Dim image As New Global.System.Web.UI.WebControls.Image()
        Me.LoadingAnimation = image
        image.ApplyStyleSheetSkin(Me)
        image.ID = "LoadingAnimation"
        image.BorderStyle = Global.System.Web.UI.WebControls.BorderStyle.None
        image.BorderWidth = New Global.System.Web.UI.WebControls.Unit(0.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ' A "~/" path is resolved against the application root when the control renders.
        image.ImageUrl = "~/images/loading.gif"
        CType(image, IAttributeAccessor).SetAttribute("style", "position: absolute; top: 25px; left: 362px; display: none;")
        Me.__PageInspector_SetTraceData(New Object() {image, Nothing, 41679, 184, False})
        Return image
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control125() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                        ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 41863, 26, True})
        Return literal
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlSearchButton() As Global.System.Web.UI.WebControls.ImageButton
        ' Search ImageButton stored in Me.SearchButton, placed absolutely at top 24px, left 362px,
        ' next to the 360px text box.
        Dim button As New Global.System.Web.UI.WebControls.ImageButton()
        Me.SearchButton = button
        button.ApplyStyleSheetSkin(Me)
        button.ID = "SearchButton"
        button.BorderStyle = Global.System.Web.UI.WebControls.BorderStyle.None
        button.BorderWidth = New Global.System.Web.UI.WebControls.Unit(0.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        button.ImageUrl = "~/images/black-search-16.png"
        CType(button, IAttributeAccessor).SetAttribute("style", "position: absolute; top: 24px; left: 362px;")
        Me.__PageInspector_SetTraceData(New Object() {button, Nothing, 41889, 179, False})
        Return button
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control126() As LiteralControl
        Dim literal As New LiteralControl(" " & vbCrLf & "                        ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 42068, 27, True})
        Return literal
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlEraseButton() As Global.System.Web.UI.WebControls.ImageButton
        ' Builds EraseButton. Its style sets absolute position with no top or left, so it keeps
        ' its normal flow position; the negative left margin then pulls it 40px back over the end
        ' of the preceding content, and !important holds that margin against other rules.
        Dim button As New Global.System.Web.UI.WebControls.ImageButton()
        Me.EraseButton = button
        button.ApplyStyleSheetSkin(Me)
        button.ID = "EraseButton"
        button.BorderStyle = Global.System.Web.UI.WebControls.BorderStyle.None
        button.BorderWidth = New Global.System.Web.UI.WebControls.Unit(0.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        button.ImageUrl = "~/images/black-clean-16.png"
        button.ToolTip = "Click to clear the search textbox"
        CType(button, IAttributeAccessor).SetAttribute("style", "margin-top: 4px; position: absolute; margin-left: -40px !important;")
        Me.__PageInspector_SetTraceData(New Object() {button, Nothing, 42095, 245, False})
        Return button
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control127() As LiteralControl
        ' Opens an inline, middle-aligned div that begins with a non-breaking space, so Img1 stays
        ' on the same line as the search controls.
        Dim literal As New LiteralControl(" " & vbCrLf & "                        <div style=""display: inline; vertical-align: middle;"">" & vbCrLf & "                            &nbsp;")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 42340, 117, True})
        Return literal
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlImg1() As Global.System.Web.UI.WebControls.ImageButton
        ' Help icon Img1, with its src, alt and style set as raw attributes rather than typed
        ' properties.
        Dim button As New Global.System.Web.UI.WebControls.ImageButton()
        Me.Img1 = button
        button.ApplyStyleSheetSkin(Me)
        button.ID = "Img1"
        CType(button, IAttributeAccessor).SetAttribute("src", "/images/black-information-16.png")
        ' The trailing "return false;" cancels the button's default submit. Clicking therefore
        ' only calls openSearchHelp in the browser and never posts back.
        button.OnClientClick = "openSearchHelp(); return false;"
        CType(button, IAttributeAccessor).SetAttribute("alt", "")
        CType(button, IAttributeAccessor).SetAttribute("style", "width: 16px; height: 16px; border-style: none; margin-bottom: -2px;")
        Me.__PageInspector_SetTraceData(New Object() {button, Nothing, 42457, 214, False})
        Return button
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control128() As LiteralControl
        ' Indentation literal that follows the help icon.
        Dim literal As New LiteralControl(vbCrLf & "                        ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 42671, 26, True})
        Return literal
    End Function

End Class
End Namespace
