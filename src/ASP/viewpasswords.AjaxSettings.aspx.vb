Namespace ASP
Partial Public Class passwords_shared_viewpasswords_aspx
    ''' <summary>
    ''' Sets the name of the client-side JavaScript function that the Telerik ajax script calls when
    ''' any ajax request on this manager starts. The value is only a string, so renaming the
    ''' function in the page script means changing it here too, and a mismatch shows up only as a
    ''' browser error when a request fires. The literal built in __BuildControl__control13 says why
    ''' this handler must stay wired.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control14(__ctrl As Telerik.Web.UI.AjaxClientEvents)

        __ctrl.OnRequestStart = "onRequestStart"

    End Sub

    ''' <summary>
    ''' Builds a literal holding a carriage return, a line feed and four spaces. LiteralControl
    ''' renders its text unchanged, so this only keeps the indentation of the surrounding markup in
    ''' the response and has no effect on behavior.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control12() As System.Web.UI.LiteralControl
        Dim __ctrl As New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    ")

        ' Passes the new literal and a few fixed values to the page inspector trace hook before
        ' returning it. The values are handed on untouched and nothing in this file reads them
        ' back.
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, &H78DC, &H6, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the filter control, stores it in the page's RadFilter1 field and binds it to the grid
    ''' by ID. Because the field is assigned before any property is set, page code that reads
    ''' RadFilter1 always gets this same instance.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControlRadFilter1() As Telerik.Web.UI.RadFilter
        Dim __ctrl As New Telerik.Web.UI.RadFilter

        Me.RadFilter1 = __ctrl
        ' The stylesheet skin is applied before the explicit properties below, so the ID,
        ' container and visibility set afterwards override anything the skin sets for the same
        ' properties. Moving this call below them would let skin values win.
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RadFilter1"
        ' FilterContainerID is resolved by control ID at run time. If RadGrid1 is renamed in
        ' markup, the link breaks with no compile-time error. The same applies to every ControlID
        ' and AjaxControlID string in this file.
        __ctrl.FilterContainerID = "RadGrid1"
        ' A hidden control is not rendered, but it stays in the server-side control tree. Code can
        ' still read it, and can set Visible to True later in the request to show it.
        __ctrl.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, &H78E2, &H61, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds a literal whose text includes an HTML comment. LiteralControl writes it into the page
    ''' source sent to the browser, so the note travels with the markup rather than with server
    ''' code. The comment refers to the onRequestStart handler wired in __BuildControl__control14.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control13() As System.Web.UI.LiteralControl
        Dim __ctrl As New System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    <!-- onRequestStart Client Event is required to cancel the ajax request when the Export option is selected -->" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    ")

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, &H7943, &H7A, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Each AjaxUpdatedControl builder creates a fresh instance that names one target control by
    ''' ID. Inline render mode makes the update panel that wraps the target render as a span instead
    ''' of a div, so the refreshed control keeps its place in inline layout. Builders that leave the
    ''' mode unset get the block default.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control18() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "RadGrid1"
        __ctrl.UpdatePanelRenderMode = Global.System.Web.UI.UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control19() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "RecentActivityPanel"
        __ctrl.UpdatePanelRenderMode = Global.System.Web.UI.UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control20() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        ' The filter area is in the list refreshed by the manager's own requests. Server-side
        ' changes to it made during such a request therefore reach the browser.
        __ctrl.ControlID = "PasswordAuditingFilter"
        __ctrl.UpdatePanelRenderMode = Global.System.Web.UI.UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control21() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "PasswordListTitle"
        __ctrl.UpdatePanelRenderMode = Global.System.Web.UI.UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control22() As Telerik.Web.UI.AjaxUpdatedControl
        ' graphStyle keeps the default render mode, so unlike the four targets before it, its
        ' wrapper is a block element.
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "graphStyle"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Appends five targets to the passed collection in this order: RadGrid1, RecentActivityPanel,
    ''' PasswordAuditingFilter, PasswordListTitle, graphStyle. The collection belongs to the
    ''' AjaxSetting built in __BuildControl__control16. This sub only adds and never clears, so a
    ''' second call on the same collection would list every target twice.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control17(__ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)

        Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl1 = Me.__BuildControl__control18()
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl2 = Me.__BuildControl__control19()
        __ctrl.Add(__ctrl2)
        Dim __ctrl3 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl3 = Me.__BuildControl__control20()
        __ctrl.Add(__ctrl3)
        Dim __ctrl4 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl4 = Me.__BuildControl__control21()
        __ctrl.Add(__ctrl4)
        Dim __ctrl5 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl5 = Me.__BuildControl__control22()
        __ctrl.Add(__ctrl5)

    End Sub

    ''' <summary>
    ''' Builds the setting whose initiator is RadAjaxManager1 itself. Requests raised through the
    ''' manager, such as client-side ajaxRequest calls, then refresh the five targets filled in by
    ''' __BuildControl__control17. It is the widest setting in this file apart from the two
    ''' combo-box settings.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control16() As Telerik.Web.UI.AjaxSetting
        Dim __ctrl As New Telerik.Web.UI.AjaxSetting

        __ctrl.AjaxControlID = "RadAjaxManager1"
        ' Hands over the setting's own UpdatedControls collection so the helper fills it in place.
        ' The setting is returned fully populated.
        Me.__BuildControl__control17(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    ''' <summary>
    ''' RadGrid1 appears here with the default block render mode, while most other settings list it
    ''' as Inline.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control25() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "RadGrid1"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control26() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        ' RadGrid2 is a target of the grid's own setting, so a request started by RadGrid1 also
        ' re-renders RadGrid2.
        __ctrl.ControlID = "RadGrid2"
        __ctrl.UpdatePanelRenderMode = Global.System.Web.UI.UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control24(__ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)

        Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl1 = Me.__BuildControl__control25()
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl2 = Me.__BuildControl__control26()
        __ctrl.Add(__ctrl2)

    End Sub

    ''' <summary>
    ''' Builds the setting for postbacks raised by RadGrid1 itself, such as paging, sorting or
    ''' commands. Those requests re-render both RadGrid1 and RadGrid2; changes made on the server to
    ''' any other control during them are not sent back to the browser.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control23() As Telerik.Web.UI.AjaxSetting
        Dim __ctrl As New Telerik.Web.UI.AjaxSetting

        __ctrl.AjaxControlID = "RadGrid1"
        Me.__BuildControl__control24(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control29() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "PasswordColumnsListBox"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control28(__ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)

        Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl1 = Me.__BuildControl__control29()
        __ctrl.Add(__ctrl1)

    End Sub

    ''' <summary>
    ''' The list box is both initiator and sole target. Its postback re-renders only the list box,
    ''' so server-side changes to other controls in that request, including the grids, do not reach
    ''' the browser.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control27() As Telerik.Web.UI.AjaxSetting
        Dim __ctrl As New Telerik.Web.UI.AjaxSetting

        __ctrl.AjaxControlID = "PasswordColumnsListBox"
        Me.__BuildControl__control28(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control32() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        ' The button is listed as its own target, so any change the server makes to the button
        ' during the request, such as its text or enabled state, is shown after the response.
        __ctrl.ControlID = "ClearFilterButton"
        __ctrl.UpdatePanelRenderMode = Global.System.Web.UI.UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control33() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "RadGrid2"
        __ctrl.UpdatePanelRenderMode = Global.System.Web.UI.UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    ''' <summary>
    ''' Appends the button itself and RadGrid2, both Inline, in that order. The second clear button,
    ''' wired in __BuildControl__control35, is paired with RadGrid1 instead.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control31(__ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)

        Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl1 = Me.__BuildControl__control32()
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl2 = Me.__BuildControl__control33()
        __ctrl.Add(__ctrl2)

    End Sub

    ''' <summary>
    ''' Builds the setting for ClearFilterButton. Its ajax requests refresh the button and RadGrid2
    ''' only.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control30() As Telerik.Web.UI.AjaxSetting
        Dim __ctrl As New Telerik.Web.UI.AjaxSetting

        __ctrl.AjaxControlID = "ClearFilterButton"
        Me.__BuildControl__control31(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control36() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "ClearFilterButton2"
        __ctrl.UpdatePanelRenderMode = Global.System.Web.UI.UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control37() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "RadGrid1"
        __ctrl.UpdatePanelRenderMode = Global.System.Web.UI.UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    ''' <summary>
    ''' Appends ClearFilterButton2 and RadGrid1, both Inline. This mirrors __BuildControl__control31
    ''' but targets the other grid, so the two clear buttons affect different grids.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control35(__ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)

        Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl1 = Me.__BuildControl__control36()
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl2 = Me.__BuildControl__control37()
        __ctrl.Add(__ctrl2)

    End Sub

    ''' <summary>
    ''' Builds the setting for ClearFilterButton2. Its ajax requests refresh the button and
    ''' RadGrid1.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control34() As Telerik.Web.UI.AjaxSetting
        Dim __ctrl As New Telerik.Web.UI.AjaxSetting

        __ctrl.AjaxControlID = "ClearFilterButton2"
        Me.__BuildControl__control35(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control40() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "RadGrid1"
        __ctrl.UpdatePanelRenderMode = Global.System.Web.UI.UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control39(__ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)

        Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl1 = Me.__BuildControl__control40()
        __ctrl.Add(__ctrl1)

    End Sub

    ''' <summary>
    ''' Builds the setting with PasswordsPanel as initiator. When a Telerik ajax initiator is a
    ''' container, postbacks from the controls inside it are sent as ajax requests. Every such
    ''' postback refreshes RadGrid1 inline.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control38() As Telerik.Web.UI.AjaxSetting
        Dim __ctrl As New Telerik.Web.UI.AjaxSetting

        __ctrl.AjaxControlID = "PasswordsPanel"
        Me.__BuildControl__control39(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control43() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "RadGrid1"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control44() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "RadGrid2"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Appends both grids with the default block render mode.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control42(__ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)

        Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl1 = Me.__BuildControl__control43()
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl2 = Me.__BuildControl__control44()
        __ctrl.Add(__ctrl2)

    End Sub

    ''' <summary>
    ''' Builds the setting for AddAuditLink. Its ajax requests refresh RadGrid1 and RadGrid2.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control41() As Telerik.Web.UI.AjaxSetting
        Dim __ctrl As New Telerik.Web.UI.AjaxSetting

        __ctrl.AjaxControlID = "AddAuditLink"
        Me.__BuildControl__control42(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control47() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "RadGrid2"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control48() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "RecentActivityPanel"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Appends RadGrid2 and RecentActivityPanel, both with the default render mode. RadGrid1 is not
    ''' in this list.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control46(__ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)

        Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl1 = Me.__BuildControl__control47()
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl2 = Me.__BuildControl__control48()
        __ctrl.Add(__ctrl2)

    End Sub

    ''' <summary>
    ''' Builds the setting for MaskedPasswordButton. Its ajax requests refresh RadGrid2 and the
    ''' recent activity panel, but not RadGrid1, so changes to RadGrid1 made in that request stay
    ''' unseen until a later refresh.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control45() As Telerik.Web.UI.AjaxSetting
        Dim __ctrl As New Telerik.Web.UI.AjaxSetting

        __ctrl.AjaxControlID = "MaskedPasswordButton"
        Me.__BuildControl__control46(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control51() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "TheValue"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control50(__ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)

        Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl1 = Me.__BuildControl__control51()
        __ctrl.Add(__ctrl1)

    End Sub

    ''' <summary>
    ''' Builds the narrowest setting in this file: GetValueButton updates only TheValue. The
    ''' response carries just that one control's markup, and the button is not re-rendered.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control49() As Telerik.Web.UI.AjaxSetting
        Dim __ctrl As New Telerik.Web.UI.AjaxSetting

        __ctrl.AjaxControlID = "GetValueButton"
        Me.__BuildControl__control50(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control54() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "RadGrid1"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control53(__ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)

        Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl1 = Me.__BuildControl__control54()
        __ctrl.Add(__ctrl1)

    End Sub

    ''' <summary>
    ''' ExportButton is an ajax initiator that targets RadGrid1. Its requests therefore go through
    ''' the client onRequestStart handler named in __BuildControl__control14, which the page literal
    ''' says cancels the ajax request when an export is chosen.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control52() As Telerik.Web.UI.AjaxSetting
        Dim __ctrl As New Telerik.Web.UI.AjaxSetting

        __ctrl.AjaxControlID = "ExportButton"
        Me.__BuildControl__control53(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control57() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "RadGrid1"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control56(__ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)

        Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl1 = Me.__BuildControl__control57()
        __ctrl.Add(__ctrl1)

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control55() As Telerik.Web.UI.AjaxSetting
        Dim __ctrl As New Telerik.Web.UI.AjaxSetting

        ' Same shape as the ExportButton setting: this initiator refreshes only RadGrid1, and its
        ' requests also pass through the client onRequestStart handler.
        __ctrl.AjaxControlID = "ExportHistoryButton"
        Me.__BuildControl__control56(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control60() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "RadGrid1"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control59(__ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)

        Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl1 = Me.__BuildControl__control60()
        __ctrl.Add(__ctrl1)

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control58() As Telerik.Web.UI.AjaxSetting
        Dim __ctrl As New Telerik.Web.UI.AjaxSetting

        ' OneTimeAccessButton refreshes only RadGrid1 and has the same single-target form as the
        ' export settings around it.
        __ctrl.AjaxControlID = "OneTimeAccessButton"
        Me.__BuildControl__control59(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control63() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "RadGrid1"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control62(__ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)

        Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl1 = Me.__BuildControl__control63()
        __ctrl.Add(__ctrl1)

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control61() As Telerik.Web.UI.AjaxSetting
        Dim __ctrl As New Telerik.Web.UI.AjaxSetting

        ' ExportPermissionsButton refreshes only RadGrid1, and its requests pass through the same
        ' client onRequestStart handler as the other export buttons.
        __ctrl.AjaxControlID = "ExportPermissionsButton"
        Me.__BuildControl__control62(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control66() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "RadGrid1"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control65(__ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)

        Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl1 = Me.__BuildControl__control66()
        __ctrl.Add(__ctrl1)

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control64() As Telerik.Web.UI.AjaxSetting
        Dim __ctrl As New Telerik.Web.UI.AjaxSetting

        ' ExportPasswordStrengthButton is the last of the five single-target settings that point
        ' at RadGrid1.
        __ctrl.AjaxControlID = "ExportPasswordStrengthButton"
        Me.__BuildControl__control65(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control69() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        ' The combo box is its own first target, rendered Inline so that refreshing it does not
        ' change its inline layout.
        __ctrl.ControlID = "ListAdminActionsComboBox"
        __ctrl.UpdatePanelRenderMode = Global.System.Web.UI.UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control70() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "RadGrid1"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control71() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "PasswordListTitle"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control72() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "GridHeaderInformation"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control73() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "APIInformation"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Appends five targets in order: the combo box itself, RadGrid1, PasswordListTitle,
    ''' GridHeaderInformation and APIInformation. Only the combo box uses Inline. The list matches
    ''' __BuildControl__control75 except for the first entry, so a target added to one list is not
    ''' picked up by the other.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control68(__ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)

        Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl1 = Me.__BuildControl__control69()
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl2 = Me.__BuildControl__control70()
        __ctrl.Add(__ctrl2)
        Dim __ctrl3 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl3 = Me.__BuildControl__control71()
        __ctrl.Add(__ctrl3)
        Dim __ctrl4 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl4 = Me.__BuildControl__control72()
        __ctrl.Add(__ctrl4)
        Dim __ctrl5 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl5 = Me.__BuildControl__control73()
        __ctrl.Add(__ctrl5)

    End Sub

    ''' <summary>
    ''' Builds the setting for ListAdminActionsComboBox. Its ajax requests refresh itself, the grid,
    ''' the list title, the grid header information and the API information together.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control67() As Telerik.Web.UI.AjaxSetting
        Dim __ctrl As New Telerik.Web.UI.AjaxSetting

        __ctrl.AjaxControlID = "ListAdminActionsComboBox"
        Me.__BuildControl__control68(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control76() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        ' The second combo box is likewise its own first target and renders Inline.
        __ctrl.ControlID = "ListAdminActionsComboBox2"
        __ctrl.UpdatePanelRenderMode = Global.System.Web.UI.UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control77() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "RadGrid1"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control78() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "PasswordListTitle"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control79() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "GridHeaderInformation"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control80() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "APIInformation"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Appends the same four shared targets after ListAdminActionsComboBox2, each with the default
    ''' render mode.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control75(__ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)

        Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl1 = Me.__BuildControl__control76()
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl2 = Me.__BuildControl__control77()
        __ctrl.Add(__ctrl2)
        Dim __ctrl3 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl3 = Me.__BuildControl__control78()
        __ctrl.Add(__ctrl3)
        Dim __ctrl4 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl4 = Me.__BuildControl__control79()
        __ctrl.Add(__ctrl4)
        Dim __ctrl5 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl5 = Me.__BuildControl__control80()
        __ctrl.Add(__ctrl5)

    End Sub

    ''' <summary>
    ''' Builds the setting for ListAdminActionsComboBox2. It refreshes the same set of controls as
    ''' the first combo box's setting, led by itself instead of the first box.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control74() As Telerik.Web.UI.AjaxSetting
        Dim __ctrl As New Telerik.Web.UI.AjaxSetting

        __ctrl.AjaxControlID = "ListAdminActionsComboBox2"
        Me.__BuildControl__control75(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control83() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        __ctrl.ControlID = "RadGrid1"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control84() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Telerik.Web.UI.AjaxUpdatedControl

        ' PasswordsRecords keeps the default block render mode.
        __ctrl.ControlID = "PasswordsRecords"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Appends RadGrid1 and PasswordsRecords, in that order, to whatever collection the caller
    ''' passes. Like the other collection fillers in this file, it only adds entries and never
    ''' checks for ones already present.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control82(__ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)

        Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl1 = Me.__BuildControl__control83()
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl2 = Me.__BuildControl__control84()
        __ctrl.Add(__ctrl2)

    End Sub

End Class
End Namespace
