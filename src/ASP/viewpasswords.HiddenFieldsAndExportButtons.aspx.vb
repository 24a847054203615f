Option Strict On
Option Explicit On


Namespace ASP
Partial Public Class passwords_shared_viewpasswords_aspx





















    ''' <summary>
    ''' Builds a whitespace-only literal: a line break followed by eight spaces. It keeps the markup
    ''' between the hidden fields laid out. No field is assigned, so the caller that adds it to the
    ''' control tree holds the only reference. The trace array passes the control, Nothing, two
    ''' integers and a Boolean. Literal builders here pass True and server-control builders pass
    ''' False.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control723() As Global.System.Web.UI.LiteralControl
        Dim ctrl As New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 171675, 10, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Creates the TextBox and stores it in the GenericField10_Label field before configuring it,
    ''' so page code that reads the field works with this same instance. The skin is applied first,
    ''' so the explicit ID, Visible and Text set afterwards take precedence over any skin value.
    ''' With Visible set to False the control writes no HTML at all. Its Text, "GenericField10",
    ''' therefore exists only on the server side and cannot be read or changed by browser script.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlGenericField10_Label() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As New Global.System.Web.UI.WebControls.TextBox()
        GenericField10_Label = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "GenericField10_Label"
        ctrl.Visible = False
        ctrl.Text = "GenericField10"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 171685, 106, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Same whitespace literal as the other separators. Each call returns a new instance, because
    ''' one control object cannot occupy two places in the tree.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control724() As Global.System.Web.UI.LiteralControl
        Dim ctrl As New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 171791, 10, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Server-only holder for the first field type. It is hidden with Visible = False and starts
    ''' with an empty Text. Any value it carries comes from server code during the request, or is
    ''' restored from view state on postback, never from the browser.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlGenericField1FieldType() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As New Global.System.Web.UI.WebControls.TextBox()
        GenericField1FieldType = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "GenericField1FieldType"
        ctrl.Visible = False
        ctrl.Text = ""
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 171801, 94, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Separator literal placed between the first and second field-type boxes.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control725() As Global.System.Web.UI.LiteralControl
        Dim ctrl As New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 171895, 10, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Follows the GenericField1FieldType pattern exactly. Only the ID and the field it is stored
    ''' in differ.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlGenericField2FieldType() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As New Global.System.Web.UI.WebControls.TextBox()
        GenericField2FieldType = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "GenericField2FieldType"
        ctrl.Visible = False
        ctrl.Text = ""
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 171905, 94, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control726() As Global.System.Web.UI.LiteralControl
        Dim ctrl As New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 171999, 10, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Third field-type holder. It is invisible and empty, like the others in the series.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlGenericField3FieldType() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As New Global.System.Web.UI.WebControls.TextBox()
        GenericField3FieldType = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "GenericField3FieldType"
        ctrl.Visible = False
        ctrl.Text = ""
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 172009, 94, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control727() As Global.System.Web.UI.LiteralControl
        Dim ctrl As New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 172103, 10, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Fourth field-type holder, built the same way. Its ID string matches its field name, so a
    ''' lookup by ID and the field reach the same control.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlGenericField4FieldType() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As New Global.System.Web.UI.WebControls.TextBox()
        GenericField4FieldType = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "GenericField4FieldType"
        ctrl.Visible = False
        ctrl.Text = ""
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 172113, 94, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control728() As Global.System.Web.UI.LiteralControl
        Dim ctrl As New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 172207, 10, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Fifth field-type holder: server-side only, with empty initial Text.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlGenericField5FieldType() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As New Global.System.Web.UI.WebControls.TextBox()
        GenericField5FieldType = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "GenericField5FieldType"
        ctrl.Visible = False
        ctrl.Text = ""
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 172217, 94, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control729() As Global.System.Web.UI.LiteralControl
        Dim ctrl As New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 172311, 10, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Sixth field-type holder in the same series.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlGenericField6FieldType() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As New Global.System.Web.UI.WebControls.TextBox()
        GenericField6FieldType = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "GenericField6FieldType"
        ctrl.Visible = False
        ctrl.Text = ""
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 172321, 94, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control730() As Global.System.Web.UI.LiteralControl
        Dim ctrl As New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 172415, 10, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Seventh field-type holder in the same series.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlGenericField7FieldType() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As New Global.System.Web.UI.WebControls.TextBox()
        GenericField7FieldType = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "GenericField7FieldType"
        ctrl.Visible = False
        ctrl.Text = ""
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 172425, 94, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control731() As Global.System.Web.UI.LiteralControl
        Dim ctrl As New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 172519, 10, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Eighth field-type holder in the same series.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlGenericField8FieldType() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As New Global.System.Web.UI.WebControls.TextBox()
        GenericField8FieldType = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "GenericField8FieldType"
        ctrl.Visible = False
        ctrl.Text = ""
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 172529, 94, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control732() As Global.System.Web.UI.LiteralControl
        Dim ctrl As New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 172623, 10, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Ninth field-type holder in the same series.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlGenericField9FieldType() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As New Global.System.Web.UI.WebControls.TextBox()
        GenericField9FieldType = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "GenericField9FieldType"
        ctrl.Visible = False
        ctrl.Text = ""
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 172633, 94, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control733() As Global.System.Web.UI.LiteralControl
        Dim ctrl As New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 172727, 10, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Tenth and last field-type holder. The series runs from GenericField1FieldType to
    ''' GenericField10FieldType, and every member is built with identical settings.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlGenericField10FieldType() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As New Global.System.Web.UI.WebControls.TextBox()
        GenericField10FieldType = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "GenericField10FieldType"
        ctrl.Visible = False
        ctrl.Text = ""
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 172737, 95, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control734() As Global.System.Web.UI.LiteralControl
        Dim ctrl As New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 172832, 10, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Another server-only TextBox. Because Visible is False and Text starts empty, no input
    ''' element is rendered for it and nothing posted by the browser can set it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlPasswordAuditingFilter() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As New Global.System.Web.UI.WebControls.TextBox()
        PasswordAuditingFilter = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "PasswordAuditingFilter"
        ctrl.Visible = False
        ctrl.Text = ""
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 172842, 94, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control735() As Global.System.Web.UI.LiteralControl
        Dim ctrl As New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 172936, 10, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Unlike the boxes above, TheValue keeps Visible at its default of True and is hidden only by
    ''' the inline style display: none. The input is therefore rendered into the page and submitted
    ''' with the form. Browser script can set its value, and the server reads that value on
    ''' postback. Changing this to Visible = False would remove it from the HTML and break that
    ''' round trip.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlTheValue() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As New Global.System.Web.UI.WebControls.TextBox()
        TheValue = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "TheValue"
        DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 172946, 79, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control736() As Global.System.Web.UI.LiteralControl
        Dim ctrl As New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 173025, 10, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Hidden only by CSS, like TheValue, so ObjectID is present in the rendered form and its value
    ''' travels with each postback.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlObjectID() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As New Global.System.Web.UI.WebControls.TextBox()
        ObjectID = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ObjectID"
        DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 173035, 79, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control737() As Global.System.Web.UI.LiteralControl
        Dim ctrl As New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 173114, 10, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' ObjectValue uses the same CSS-hidden pattern, so it stays reachable from client script.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlObjectValue() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As New Global.System.Web.UI.WebControls.TextBox()
        ObjectValue = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ObjectValue"
        DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 173124, 82, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control738() As Global.System.Web.UI.LiteralControl
        Dim ctrl As New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 173206, 10, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' PasswordID is hidden only by the inline style and still rendered, so its value is posted
    ''' back with the form.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlPasswordID() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As New Global.System.Web.UI.WebControls.TextBox()
        PasswordID = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "PasswordID"
        DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 173216, 81, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control739() As Global.System.Web.UI.LiteralControl
        Dim ctrl As New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 173297, 10, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' graphStyle is rendered but not displayed, following the same pattern as the other CSS-hidden
    ''' inputs.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlgraphStyle() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As New Global.System.Web.UI.WebControls.TextBox()
        graphStyle = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "graphStyle"
        DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 173307, 81, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control740() As Global.System.Web.UI.LiteralControl
        ' LiteralControl writes its text to the response exactly as given, so these HTML comments
        ' appear in the page source sent to the browser. The doubled quotes in the VB string each
        ' emit a single double-quote character.
        Dim ctrl As New Global.System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "        <!-- End Hidden Fields -->" & vbCrLf & "            " & vbCrLf & "        <!-- HiddenPasswordField is assigned a value whenever a user hovers the mouse over 'div class=""multiple""', and AddAuditLink is used to add an Audit record to the database when the user clicks on the clipboard graphic -->" & vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 173388, 292, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control741() As Global.System.Web.UI.LiteralControl
        ' Caption literal for ExportButton. It is handed to the button as its only parsed child.
        Dim ctrl As New Global.System.Web.UI.LiteralControl("Export")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 173821, 6, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Export LinkButton. CausesValidation = False means a click posts back without running page
    ''' validators. The client handler returns ShowReportLoading's result: a false result cancels
    ''' the link's postback navigation and a true result lets it proceed. The button is hidden by
    ''' inline style but still rendered, so it stays in the page.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlExportButton() As Global.System.Web.UI.WebControls.LinkButton
        Dim ctrl As New Global.System.Web.UI.WebControls.LinkButton()
        ExportButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ExportButton"
        ctrl.CausesValidation = False
        ctrl.OnClientClick = "return ShowReportLoading();"
        DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none;")
        ' When a LinkButton has no child controls, it copies the text of a parsed LiteralControl
        ' into its Text property instead of adding a child. This button therefore ends up with
        ' Text = "Export" and no child controls.
        Dim textLiteral As Global.System.Web.UI.LiteralControl = __BuildControl__control741()
        Dim parser As Global.System.Web.UI.IParserAccessor = ctrl
        parser.AddParsedSubObject(textLiteral)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 173680, 164, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control742() As Global.System.Web.UI.LiteralControl
        Dim ctrl As New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 173844, 10, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control743() As Global.System.Web.UI.LiteralControl
        ' Caption literal for ExportPasswordStrengthButton.
        Dim ctrl As New Global.System.Web.UI.LiteralControl("Export")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 174011, 6, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Built the same way as ExportButton: no validation, the same client-side return check, and
    ''' hidden by CSS while still rendered. Only the ID, field and caption instance differ.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlExportPasswordStrengthButton() As Global.System.Web.UI.WebControls.LinkButton
        Dim ctrl As New Global.System.Web.UI.WebControls.LinkButton()
        ExportPasswordStrengthButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ExportPasswordStrengthButton"
        ctrl.CausesValidation = False
        ctrl.OnClientClick = "return ShowReportLoading();"
        DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none;")
        Dim textLiteral As Global.System.Web.UI.LiteralControl = __BuildControl__control743()
        Dim parser As Global.System.Web.UI.IParserAccessor = ctrl
        parser.AddParsedSubObject(textLiteral)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 173854, 180, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control744() As Global.System.Web.UI.LiteralControl
        Dim ctrl As New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 174034, 10, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control745() As Global.System.Web.UI.LiteralControl
        ' Caption literal for ExportHistoryButton.
        Dim ctrl As New Global.System.Web.UI.LiteralControl("Export")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 174192, 6, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Third export button, with identical settings. Its lone "Export" literal becomes its Text.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlExportHistoryButton() As Global.System.Web.UI.WebControls.LinkButton
        Dim ctrl As New Global.System.Web.UI.WebControls.LinkButton()
        ExportHistoryButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ExportHistoryButton"
        ctrl.CausesValidation = False
        ctrl.OnClientClick = "return ShowReportLoading();"
        DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none;")
        Dim textLiteral As Global.System.Web.UI.LiteralControl = __BuildControl__control745()
        Dim parser As Global.System.Web.UI.IParserAccessor = ctrl
        parser.AddParsedSubObject(textLiteral)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 174044, 171, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control746() As Global.System.Web.UI.LiteralControl
        Dim ctrl As New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 174215, 10, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control747() As Global.System.Web.UI.LiteralControl
        ' Caption literal for ExportPermissionsButton.
        Dim ctrl As New Global.System.Web.UI.LiteralControl("Export")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 174377, 6, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Last export button, built with the same validation, client-click and CSS-hiding settings as
    ''' the other three.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlExportPermissionsButton() As Global.System.Web.UI.WebControls.LinkButton
        Dim ctrl As New Global.System.Web.UI.WebControls.LinkButton()
        ExportPermissionsButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ExportPermissionsButton"
        ctrl.CausesValidation = False
        ctrl.OnClientClick = "return ShowReportLoading();"
        DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none;")
        Dim textLiteral As Global.System.Web.UI.LiteralControl = __BuildControl__control747()
        Dim parser As Global.System.Web.UI.IParserAccessor = ctrl
        parser.AddParsedSubObject(textLiteral)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 174225, 175, False})
        Return ctrl
    End Function

End Class
End Namespace
