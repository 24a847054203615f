' Builds the server control tree for the lower part of the password view page: whitespace
' literals, hidden command links, a hidden input, an audit anchor, the outer container div, the
' form and then the page itself. Each builder function creates one control, stores it in the page
' field of the same name where there is one, sets its ID and attributes, attaches its children and
' returns it. Control passes from FrameworkInitialize to __BuildControlTree, on to
' __BuildControlform1, then to __BuildControlouterPageContainer, which calls the small builders
' one after another. The order of the AddParsedSubObject calls sets the render order, so the HTML
' comes out in exactly that sequence.
Imports System.Web.UI
Imports System.Web
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports Telerik.Web.UI

Namespace ASP
Partial Public Class passwords_shared_viewpasswords_aspx
    ''' <summary>
    ''' Returns a new whitespace literal, a line break and eight spaces, which sits between the
    ''' export permissions link and EnumeratedPermissionsButton inside outerPageContainer.
    ''' DebuggerNonUserCode makes the debugger step over this method, as it does for every method in
    ''' this class.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control748() As LiteralControl
        Dim result As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "        ")
        Dim tracePage As passwords_shared_viewpasswords_aspx = Me
        ' The five-slot array (indexes 0 to 4) carries the new control first and Nothing second.
        ' The last three values are fixed for each control and are passed on as they stand.
        Dim traceData As Object() = New Object(4) {}
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 174400
        traceData(3) = 10
        traceData(4) = True
        ' Hands the control and its values to __PageInspector_SetTraceData before returning. Every
        ' function in this class whose name starts with __BuildControl makes this call with its
        ' own values.
        tracePage.__PageInspector_SetTraceData(traceData)
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Supplies the text "Export", which becomes the caption of EnumeratedPermissionsButton when
    ''' __BuildControlEnumeratedPermissionsButton passes it to AddParsedSubObject.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control749() As LiteralControl
        Dim result As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl("Export")
        Dim tracePage As passwords_shared_viewpasswords_aspx = Me
        Dim traceData As Object() = New Object(4) {}
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 174566
        traceData(3) = 6
        traceData(4) = True
        tracePage.__PageInspector_SetTraceData(traceData)
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the EnumeratedPermissionsButton link, keeps it in the page field of that name so page
    ''' code and handlers can reach it, and gives it the caption "Export".
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControlEnumeratedPermissionsButton() As LinkButton
        Dim result As LinkButton
        Dim ctrl As LinkButton = New LinkButton()
        ' The field is assigned before any property is set, so the field and the control tree
        ' always refer to the same instance.
        EnumeratedPermissionsButton = ctrl
        ' The stylesheet skin is applied first, so the ID, CausesValidation, client click and
        ' style set below override any values the skin provides.
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "EnumeratedPermissionsButton"
        ' With validation off, a click posts back even when validators elsewhere on the page would
        ' fail.
        ctrl.CausesValidation = False
        ' The script's return value controls the postback. If ShowReportLoading returns false, the
        ' browser cancels the click; otherwise the link's postback runs.
        ctrl.OnClientClick = "return ShowReportLoading();"
        ' display: none is only a CSS rule, so the anchor is still written into the HTML and is
        ' present in the browser's document, just not shown.
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        Dim literal749 As LiteralControl = __BuildControl__control749()
        Dim parser As IParserAccessor = ctrl
        ' LinkButton takes a literal child that arrives while it has no child controls as its
        ' Text, so this sets the caption to "Export" rather than adding a separate child control.
        parser.AddParsedSubObject(literal749)
        Dim tracePage As passwords_shared_viewpasswords_aspx = Me
        Dim traceData As Object() = New Object(4) {}
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 174410
        traceData(3) = 179
        traceData(4) = False
        tracePage.__PageInspector_SetTraceData(traceData)
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Whitespace literal placed after EnumeratedPermissionsButton: one space, a line break, then
    ''' eight spaces.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control750() As LiteralControl
        Dim result As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(" " & vbCrLf & "        ")
        Dim tracePage As passwords_shared_viewpasswords_aspx = Me
        Dim traceData As Object() = New Object(4) {}
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 174589
        traceData(3) = 11
        traceData(4) = True
        tracePage.__PageInspector_SetTraceData(traceData)
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Caption literal "Export" for ExportHaveIBeenPwnedButton, taken in as its Text in the same
    ''' way as the enumerated permissions caption.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control751() As LiteralControl
        Dim result As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl("Export")
        Dim tracePage As passwords_shared_viewpasswords_aspx = Me
        Dim traceData As Object() = New Object(4) {}
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 174755
        traceData(3) = 6
        traceData(4) = True
        tracePage.__PageInspector_SetTraceData(traceData)
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds ExportHaveIBeenPwnedButton with the same settings as EnumeratedPermissionsButton:
    ''' skin first, validation off, ShowReportLoading deciding the postback on click, hidden by
    ''' style, and the caption "Export".
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControlExportHaveIBeenPwnedButton() As LinkButton
        Dim result As LinkButton
        Dim ctrl As LinkButton = New LinkButton()
        ExportHaveIBeenPwnedButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ExportHaveIBeenPwnedButton"
        ctrl.CausesValidation = False
        ' This link and EnumeratedPermissionsButton use the same client handler, so any change to
        ' how ShowReportLoading returns affects both of them.
        ctrl.OnClientClick = "return ShowReportLoading();"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        Dim literal751 As LiteralControl = __BuildControl__control751()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literal751)
        Dim tracePage As passwords_shared_viewpasswords_aspx = Me
        Dim traceData As Object() = New Object(4) {}
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 174600
        traceData(3) = 178
        traceData(4) = False
        tracePage.__PageInspector_SetTraceData(traceData)
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Whitespace literal between ExportHaveIBeenPwnedButton and OneTimeAccessButton: twelve
    ''' spaces, a line break, then eight spaces.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control752() As LiteralControl
        Dim result As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl("            " & vbCrLf & "        ")
        Dim tracePage As passwords_shared_viewpasswords_aspx = Me
        Dim traceData As Object() = New Object(4) {}
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 174778
        traceData(3) = 22
        traceData(4) = True
        tracePage.__PageInspector_SetTraceData(traceData)
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds OneTimeAccessButton. Unlike the export links, it gets no caption literal and no
    ''' OnClientClick, so it renders as an empty, hidden link whose click posts back with no
    ''' client-side check first.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControlOneTimeAccessButton() As LinkButton
        Dim result As LinkButton
        Dim ctrl As LinkButton = New LinkButton()
        OneTimeAccessButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "OneTimeAccessButton"
        ctrl.CausesValidation = False
        ' Hidden by the same style as the other command links; the element remains in the document
        ' even though nothing is displayed.
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        Dim tracePage As passwords_shared_viewpasswords_aspx = Me
        Dim traceData As Object() = New Object(4) {}
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 174800
        traceData(3) = 121
        traceData(4) = False
        tracePage.__PageInspector_SetTraceData(traceData)
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Whitespace literal after OneTimeAccessButton: eight spaces, a line break, then eight spaces.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control753() As LiteralControl
        Dim result As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl("        " & vbCrLf & "        ")
        Dim tracePage As passwords_shared_viewpasswords_aspx = Me
        Dim traceData As Object() = New Object(4) {}
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 174921
        traceData(3) = 18
        traceData(4) = True
        tracePage.__PageInspector_SetTraceData(traceData)
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds GetValueButton the same way as OneTimeAccessButton: empty text, no client-side gate,
    ''' validation off, and hidden by style.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControlGetValueButton() As LinkButton
        Dim result As LinkButton
        Dim ctrl As LinkButton = New LinkButton()
        GetValueButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "GetValueButton"
        ctrl.CausesValidation = False
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        Dim tracePage As passwords_shared_viewpasswords_aspx = Me
        Dim traceData As Object() = New Object(4) {}
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 174939
        traceData(3) = 116
        traceData(4) = False
        tracePage.__PageInspector_SetTraceData(traceData)
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Whitespace literal after GetValueButton, with the same text as the one that follows
    ''' OneTimeAccessButton.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control754() As LiteralControl
        Dim result As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl("        " & vbCrLf & "        ")
        Dim tracePage As passwords_shared_viewpasswords_aspx = Me
        Dim traceData As Object() = New Object(4) {}
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 175055
        traceData(3) = 18
        traceData(4) = True
        tracePage.__PageInspector_SetTraceData(traceData)
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds hiddenPasswordField, a hidden input whose Value is sent with each postback of the
    ''' form and loaded back into the control on the server.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControlhiddenPasswordField() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ' Through this field, server code reads or sets the input's Value, which is how the value
        ' gets to and from the browser.
        hiddenPasswordField = ctrl
        ctrl.ID = "hiddenPasswordField"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Dim tracePage As passwords_shared_viewpasswords_aspx = Me
        Dim traceData As Object() = New Object(4) {}
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 175073
        traceData(3) = 63
        traceData(4) = False
        tracePage.__PageInspector_SetTraceData(traceData)
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Whitespace literal, a line break and eight spaces, between hiddenPasswordField and
    ''' AddAuditLink.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control755() As LiteralControl
        Dim result As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "        ")
        Dim tracePage As passwords_shared_viewpasswords_aspx = Me
        Dim traceData As Object() = New Object(4) {}
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 175136
        traceData(3) = 10
        traceData(4) = True
        tracePage.__PageInspector_SetTraceData(traceData)
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds AddAuditLink, the only control in this class that is wired to a server-side event
    ''' handler.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControlAddAuditLink() As HtmlAnchor
        Dim result As HtmlAnchor
        Dim ctrl As HtmlAnchor = New HtmlAnchor()
        AddAuditLink = ctrl
        ctrl.ID = "AddAuditLink"
        ' When a ServerClick handler is attached, HtmlAnchor writes a postback reference as its
        ' href in place of this value. The "#" would only appear in the HTML if no handler were
        ' attached.
        ctrl.HRef = "#"
        ' On that postback, the page raises ServerClick and AddAuditEvent runs with the anchor as
        ' sender. Removing this line would leave a link that posts nothing.
        AddHandler ctrl.ServerClick, AddressOf AddAuditEvent
        Dim tracePage As passwords_shared_viewpasswords_aspx = Me
        Dim traceData As Object() = New Object(4) {}
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 175146
        traceData(3) = 79
        traceData(4) = False
        tracePage.__PageInspector_SetTraceData(traceData)
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Last child of outerPageContainer: two line breaks and four spaces, so the div's content ends
    ''' with them just before its closing tag.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control756() As LiteralControl
        Dim result As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & vbCrLf & "    ")
        Dim tracePage As passwords_shared_viewpasswords_aspx = Me
        Dim traceData As Object() = New Object(4) {}
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 175225
        traceData(3) = 8
        traceData(4) = True
        tracePage.__PageInspector_SetTraceData(traceData)
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds outerPageContainer, a full-width, full-height div, and fills it with the AJAX panel,
    ''' a code block, option checkboxes, label and field-type text boxes, several value text boxes
    ''' and the command links, with a whitespace literal after each. The locals are declared up
    ''' front in a different order from the calls below; only the order of the calls matters.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControlouterPageContainer() As HtmlGenericControl
        Dim result As HtmlGenericControl
        ' HtmlGenericControl with the tag "div" renders a div element, and its content is its
        ' child controls.
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        outerPageContainer = ctrl
        ctrl.ID = "outerPageContainer"
        ' IAttributeAccessor writes class and style as plain HTML attributes on the div, outside
        ' any typed property.
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "outerPageContainer")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; height: 100%;")
        Dim literal122 As LiteralControl = __BuildControl__control122()
        Dim genericField1VisibleCtrl As CheckBox
        Dim exportPermissionsButtonCtrl As LinkButton
        Dim literal748 As LiteralControl
        Dim enumeratedPermissionsButtonCtrl As LinkButton
        Dim literal750 As LiteralControl
        Dim exportHaveIBeenPwnedButtonCtrl As LinkButton
        Dim literal752 As LiteralControl
        Dim oneTimeAccessButtonCtrl As LinkButton
        Dim literal753 As LiteralControl
        Dim getValueButtonCtrl As LinkButton
        Dim literal754, literal699 As LiteralControl
        Dim hiddenPasswordFieldCtrl As HtmlInputHidden
        Dim literal755 As LiteralControl
        Dim addAuditLinkCtrl As HtmlAnchor
        Dim literal756 As LiteralControl
        Dim genericField2VisibleCtrl As CheckBox
        Dim literal700 As LiteralControl
        Dim genericField3VisibleCtrl As CheckBox
        Dim literal701 As LiteralControl
        Dim genericField4VisibleCtrl As CheckBox
        Dim literal702 As LiteralControl
        Dim genericField5VisibleCtrl As CheckBox
        Dim literal703 As LiteralControl
        Dim mainPanelCtrl As RadAjaxPanel
        Dim genericField6VisibleCtrl As CheckBox
        Dim literal704 As LiteralControl
        Dim genericField7VisibleCtrl As CheckBox
        Dim literal705 As LiteralControl
        Dim genericField8VisibleCtrl As CheckBox
        Dim literal706 As LiteralControl
        Dim genericField9VisibleCtrl As CheckBox
        Dim literal707 As LiteralControl
        Dim genericField10VisibleCtrl As CheckBox
        Dim literal708, literal695 As LiteralControl
        Dim accountTypeVisibleCtrl As CheckBox
        Dim literal709 As LiteralControl
        Dim urlVisibleCtrl As CheckBox
        Dim literal710 As LiteralControl
        Dim passwordVisibleCtrl As CheckBox
        Dim literal711 As LiteralControl
        Dim passwordStrengthVisibleCtrl As CheckBox
        Dim literal712 As LiteralControl
        Dim expiryDateVisibleCtrl As CheckBox
        Dim literal713 As LiteralControl
        Dim radCodeBlock4Ctrl As RadCodeBlock
        Dim notesVisibleCtrl As CheckBox
        Dim literal714 As LiteralControl
        Dim genericField1LabelCtrl As TextBox
        Dim literal715 As LiteralControl
        Dim genericField2LabelCtrl As TextBox
        Dim literal716 As LiteralControl
        Dim genericField3LabelCtrl As TextBox
        Dim literal717 As LiteralControl
        Dim genericField4LabelCtrl As TextBox
        Dim literal718, literal696 As LiteralControl
        Dim genericField5LabelCtrl As TextBox
        Dim literal719 As LiteralControl
        Dim genericField6LabelCtrl As TextBox
        Dim literal720 As LiteralControl
        Dim genericField7LabelCtrl As TextBox
        Dim literal721 As LiteralControl
        Dim genericField8LabelCtrl As TextBox
        Dim literal722 As LiteralControl
        Dim genericField9LabelCtrl As TextBox
        Dim literal723 As LiteralControl
        Dim userNameVisibleCtrl As CheckBox
        Dim genericField10LabelCtrl As TextBox
        Dim literal724 As LiteralControl
        Dim genericField1FieldTypeCtrl As TextBox
        Dim literal725 As LiteralControl
        Dim genericField2FieldTypeCtrl As TextBox
        Dim literal726 As LiteralControl
        Dim genericField3FieldTypeCtrl As TextBox
        Dim literal727 As LiteralControl
        Dim genericField4FieldTypeCtrl As TextBox
        Dim literal728, literal697 As LiteralControl
        Dim genericField5FieldTypeCtrl As TextBox
        Dim literal729 As LiteralControl
        Dim genericField6FieldTypeCtrl As TextBox
        Dim literal730 As LiteralControl
        Dim genericField7FieldTypeCtrl As TextBox
        Dim literal731 As LiteralControl
        Dim genericField8FieldTypeCtrl As TextBox
        Dim literal732 As LiteralControl
        Dim genericField9FieldTypeCtrl As TextBox
        Dim literal733 As LiteralControl
        Dim descriptionVisibleCtrl As CheckBox
        Dim genericField10FieldTypeCtrl As TextBox
        Dim literal734 As LiteralControl
        Dim passwordAuditingFilterCtrl As TextBox
        Dim literal735 As LiteralControl
        Dim theValueCtrl As TextBox
        Dim literal736 As LiteralControl
        Dim objectIDCtrl As TextBox
        Dim literal737 As LiteralControl
        Dim objectValueCtrl As TextBox
        Dim literal738, literal698 As LiteralControl
        Dim passwordIDCtrl As TextBox
        Dim literal739 As LiteralControl
        Dim graphStyleCtrl As TextBox
        Dim literal740 As LiteralControl
        Dim exportButtonCtrl As LinkButton
        Dim literal742 As LiteralControl
        Dim exportPasswordStrengthButtonCtrl As LinkButton
        Dim literal744 As LiteralControl
        Dim exportHistoryButtonCtrl As LinkButton
        Dim literal746 As LiteralControl
        ' Every child goes through the div's IParserAccessor, which appends it to the div's
        ' Controls collection in call order. The sequence below is therefore both the render order
        ' and the child index order.
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literal122)
        ' MainPanel, a RadAjaxPanel, is the first control inside the div after the leading literal
        ' control122.
        mainPanelCtrl = __BuildControlMainPanel()
        parser.AddParsedSubObject(mainPanelCtrl)
        literal695 = __BuildControl__control695()
        parser.AddParsedSubObject(literal695)
        radCodeBlock4Ctrl = __BuildControlRadCodeBlock4()
        parser.AddParsedSubObject(radCodeBlock4Ctrl)
        literal696 = __BuildControl__control696()
        parser.AddParsedSubObject(literal696)
        ' From UserName_Visible through Notes_Visible, each checkbox is followed by its whitespace
        ' literal; inserting a control without its separator changes the spacing of the output.
        userNameVisibleCtrl = __BuildControlUserName_Visible()
        parser.AddParsedSubObject(userNameVisibleCtrl)
        literal697 = __BuildControl__control697()
        parser.AddParsedSubObject(literal697)
        descriptionVisibleCtrl = __BuildControlDescription_Visible()
        parser.AddParsedSubObject(descriptionVisibleCtrl)
        literal698 = __BuildControl__control698()
        parser.AddParsedSubObject(literal698)
        ' The ten GenericField _Visible checkboxes come in ascending order, 1 to 10, between the
        ' Description and AccountType checkboxes.
        genericField1VisibleCtrl = __BuildControlGenericField1_Visible()
        parser.AddParsedSubObject(genericField1VisibleCtrl)
        literal699 = __BuildControl__control699()
        parser.AddParsedSubObject(literal699)
        genericField2VisibleCtrl = __BuildControlGenericField2_Visible()
        parser.AddParsedSubObject(genericField2VisibleCtrl)
        literal700 = __BuildControl__control700()
        parser.AddParsedSubObject(literal700)
        genericField3VisibleCtrl = __BuildControlGenericField3_Visible()
        parser.AddParsedSubObject(genericField3VisibleCtrl)
        literal701 = __BuildControl__control701()
        parser.AddParsedSubObject(literal701)
        genericField4VisibleCtrl = __BuildControlGenericField4_Visible()
        parser.AddParsedSubObject(genericField4VisibleCtrl)
        literal702 = __BuildControl__control702()
        parser.AddParsedSubObject(literal702)
        genericField5VisibleCtrl = __BuildControlGenericField5_Visible()
        parser.AddParsedSubObject(genericField5VisibleCtrl)
        literal703 = __BuildControl__control703()
        parser.AddParsedSubObject(literal703)
        genericField6VisibleCtrl = __BuildControlGenericField6_Visible()
        parser.AddParsedSubObject(genericField6VisibleCtrl)
        literal704 = __BuildControl__control704()
        parser.AddParsedSubObject(literal704)
        genericField7VisibleCtrl = __BuildControlGenericField7_Visible()
        parser.AddParsedSubObject(genericField7VisibleCtrl)
        literal705 = __BuildControl__control705()
        parser.AddParsedSubObject(literal705)
        genericField8VisibleCtrl = __BuildControlGenericField8_Visible()
        parser.AddParsedSubObject(genericField8VisibleCtrl)
        literal706 = __BuildControl__control706()
        parser.AddParsedSubObject(literal706)
        genericField9VisibleCtrl = __BuildControlGenericField9_Visible()
        parser.AddParsedSubObject(genericField9VisibleCtrl)
        literal707 = __BuildControl__control707()
        parser.AddParsedSubObject(literal707)
        genericField10VisibleCtrl = __BuildControlGenericField10_Visible()
        parser.AddParsedSubObject(genericField10VisibleCtrl)
        literal708 = __BuildControl__control708()
        parser.AddParsedSubObject(literal708)
        accountTypeVisibleCtrl = __BuildControlAccountType_Visible()
        parser.AddParsedSubObject(accountTypeVisibleCtrl)
        literal709 = __BuildControl__control709()
        parser.AddParsedSubObject(literal709)
        urlVisibleCtrl = __BuildControlURL_Visible()
        parser.AddParsedSubObject(urlVisibleCtrl)
        literal710 = __BuildControl__control710()
        parser.AddParsedSubObject(literal710)
        passwordVisibleCtrl = __BuildControlPassword_Visible()
        parser.AddParsedSubObject(passwordVisibleCtrl)
        literal711 = __BuildControl__control711()
        parser.AddParsedSubObject(literal711)
        passwordStrengthVisibleCtrl = __BuildControlPasswordStrength_Visible()
        parser.AddParsedSubObject(passwordStrengthVisibleCtrl)
        literal712 = __BuildControl__control712()
        parser.AddParsedSubObject(literal712)
        expiryDateVisibleCtrl = __BuildControlExpiryDate_Visible()
        parser.AddParsedSubObject(expiryDateVisibleCtrl)
        literal713 = __BuildControl__control713()
        parser.AddParsedSubObject(literal713)
        notesVisibleCtrl = __BuildControlNotes_Visible()
        parser.AddParsedSubObject(notesVisibleCtrl)
        literal714 = __BuildControl__control714()
        parser.AddParsedSubObject(literal714)
        ' Next come the ten label text boxes, GenericField1_Label to GenericField10_Label, each
        ' followed by a numbered literal, 715 to 724.
        genericField1LabelCtrl = __BuildControlGenericField1_Label()
        parser.AddParsedSubObject(genericField1LabelCtrl)
        literal715 = __BuildControl__control715()
        parser.AddParsedSubObject(literal715)
        genericField2LabelCtrl = __BuildControlGenericField2_Label()
        parser.AddParsedSubObject(genericField2LabelCtrl)
        literal716 = __BuildControl__control716()
        parser.AddParsedSubObject(literal716)
        genericField3LabelCtrl = __BuildControlGenericField3_Label()
        parser.AddParsedSubObject(genericField3LabelCtrl)
        literal717 = __BuildControl__control717()
        parser.AddParsedSubObject(literal717)
        genericField4LabelCtrl = __BuildControlGenericField4_Label()
        parser.AddParsedSubObject(genericField4LabelCtrl)
        literal718 = __BuildControl__control718()
        parser.AddParsedSubObject(literal718)
        genericField5LabelCtrl = __BuildControlGenericField5_Label()
        parser.AddParsedSubObject(genericField5LabelCtrl)
        literal719 = __BuildControl__control719()
        parser.AddParsedSubObject(literal719)
        genericField6LabelCtrl = __BuildControlGenericField6_Label()
        parser.AddParsedSubObject(genericField6LabelCtrl)
        literal720 = __BuildControl__control720()
        parser.AddParsedSubObject(literal720)
        genericField7LabelCtrl = __BuildControlGenericField7_Label()
        parser.AddParsedSubObject(genericField7LabelCtrl)
        literal721 = __BuildControl__control721()
        parser.AddParsedSubObject(literal721)
        genericField8LabelCtrl = __BuildControlGenericField8_Label()
        parser.AddParsedSubObject(genericField8LabelCtrl)
        literal722 = __BuildControl__control722()
        parser.AddParsedSubObject(literal722)
        genericField9LabelCtrl = __BuildControlGenericField9_Label()
        parser.AddParsedSubObject(genericField9LabelCtrl)
        literal723 = __BuildControl__control723()
        parser.AddParsedSubObject(literal723)
        genericField10LabelCtrl = __BuildControlGenericField10_Label()
        parser.AddParsedSubObject(genericField10LabelCtrl)
        literal724 = __BuildControl__control724()
        parser.AddParsedSubObject(literal724)
        ' Then the ten field-type text boxes, GenericField1FieldType to GenericField10FieldType,
        ' with literals 725 to 734 as separators.
        genericField1FieldTypeCtrl = __BuildControlGenericField1FieldType()
        parser.AddParsedSubObject(genericField1FieldTypeCtrl)
        literal725 = __BuildControl__control725()
        parser.AddParsedSubObject(literal725)
        genericField2FieldTypeCtrl = __BuildControlGenericField2FieldType()
        parser.AddParsedSubObject(genericField2FieldTypeCtrl)
        literal726 = __BuildControl__control726()
        parser.AddParsedSubObject(literal726)
        genericField3FieldTypeCtrl = __BuildControlGenericField3FieldType()
        parser.AddParsedSubObject(genericField3FieldTypeCtrl)
        literal727 = __BuildControl__control727()
        parser.AddParsedSubObject(literal727)
        genericField4FieldTypeCtrl = __BuildControlGenericField4FieldType()
        parser.AddParsedSubObject(genericField4FieldTypeCtrl)
        literal728 = __BuildControl__control728()
        parser.AddParsedSubObject(literal728)
        genericField5FieldTypeCtrl = __BuildControlGenericField5FieldType()
        parser.AddParsedSubObject(genericField5FieldTypeCtrl)
        literal729 = __BuildControl__control729()
        parser.AddParsedSubObject(literal729)
        genericField6FieldTypeCtrl = __BuildControlGenericField6FieldType()
        parser.AddParsedSubObject(genericField6FieldTypeCtrl)
        literal730 = __BuildControl__control730()
        parser.AddParsedSubObject(literal730)
        genericField7FieldTypeCtrl = __BuildControlGenericField7FieldType()
        parser.AddParsedSubObject(genericField7FieldTypeCtrl)
        literal731 = __BuildControl__control731()
        parser.AddParsedSubObject(literal731)
        genericField8FieldTypeCtrl = __BuildControlGenericField8FieldType()
        parser.AddParsedSubObject(genericField8FieldTypeCtrl)
        literal732 = __BuildControl__control732()
        parser.AddParsedSubObject(literal732)
        genericField9FieldTypeCtrl = __BuildControlGenericField9FieldType()
        parser.AddParsedSubObject(genericField9FieldTypeCtrl)
        literal733 = __BuildControl__control733()
        parser.AddParsedSubObject(literal733)
        genericField10FieldTypeCtrl = __BuildControlGenericField10FieldType()
        parser.AddParsedSubObject(genericField10FieldTypeCtrl)
        literal734 = __BuildControl__control734()
        parser.AddParsedSubObject(literal734)
        ' PasswordAuditingFilter, TheValue, ObjectID, ObjectValue, PasswordID and graphStyle
        ' follow in that order, each trailed by a literal, 735 to 740.
        passwordAuditingFilterCtrl = __BuildControlPasswordAuditingFilter()
        parser.AddParsedSubObject(passwordAuditingFilterCtrl)
        literal735 = __BuildControl__control735()
        parser.AddParsedSubObject(literal735)
        theValueCtrl = __BuildControlTheValue()
        parser.AddParsedSubObject(theValueCtrl)
        literal736 = __BuildControl__control736()
        parser.AddParsedSubObject(literal736)
        objectIDCtrl = __BuildControlObjectID()
        parser.AddParsedSubObject(objectIDCtrl)
        literal737 = __BuildControl__control737()
        parser.AddParsedSubObject(literal737)
        objectValueCtrl = __BuildControlObjectValue()
        parser.AddParsedSubObject(objectValueCtrl)
        literal738 = __BuildControl__control738()
        parser.AddParsedSubObject(literal738)
        passwordIDCtrl = __BuildControlPasswordID()
        parser.AddParsedSubObject(passwordIDCtrl)
        literal739 = __BuildControl__control739()
        parser.AddParsedSubObject(literal739)
        graphStyleCtrl = __BuildControlgraphStyle()
        parser.AddParsedSubObject(graphStyleCtrl)
        literal740 = __BuildControl__control740()
        parser.AddParsedSubObject(literal740)
        ' The export links start here, with ExportButton first, followed by
        ' ExportPasswordStrengthButton, ExportHistoryButton and ExportPermissionsButton, each
        ' after a separator literal.
        exportButtonCtrl = __BuildControlExportButton()
        parser.AddParsedSubObject(exportButtonCtrl)
        literal742 = __BuildControl__control742()
        parser.AddParsedSubObject(literal742)
        exportPasswordStrengthButtonCtrl = __BuildControlExportPasswordStrengthButton()
        parser.AddParsedSubObject(exportPasswordStrengthButtonCtrl)
        literal744 = __BuildControl__control744()
        parser.AddParsedSubObject(literal744)
        exportHistoryButtonCtrl = __BuildControlExportHistoryButton()
        parser.AddParsedSubObject(exportHistoryButtonCtrl)
        literal746 = __BuildControl__control746()
        parser.AddParsedSubObject(literal746)
        exportPermissionsButtonCtrl = __BuildControlExportPermissionsButton()
        parser.AddParsedSubObject(exportPermissionsButtonCtrl)
        ' From here, the sequence uses the builders defined above: literal 748,
        ' EnumeratedPermissionsButton, 750, ExportHaveIBeenPwnedButton, 752, OneTimeAccessButton,
        ' 753, GetValueButton, 754, hiddenPasswordField, 755, AddAuditLink and 756.
        literal748 = __BuildControl__control748()
        parser.AddParsedSubObject(literal748)
        enumeratedPermissionsButtonCtrl = __BuildControlEnumeratedPermissionsButton()
        parser.AddParsedSubObject(enumeratedPermissionsButtonCtrl)
        literal750 = __BuildControl__control750()
        parser.AddParsedSubObject(literal750)
        exportHaveIBeenPwnedButtonCtrl = __BuildControlExportHaveIBeenPwnedButton()
        parser.AddParsedSubObject(exportHaveIBeenPwnedButtonCtrl)
        literal752 = __BuildControl__control752()
        parser.AddParsedSubObject(literal752)
        oneTimeAccessButtonCtrl = __BuildControlOneTimeAccessButton()
        parser.AddParsedSubObject(oneTimeAccessButtonCtrl)
        literal753 = __BuildControl__control753()
        parser.AddParsedSubObject(literal753)
        getValueButtonCtrl = __BuildControlGetValueButton()
        parser.AddParsedSubObject(getValueButtonCtrl)
        literal754 = __BuildControl__control754()
        parser.AddParsedSubObject(literal754)
        hiddenPasswordFieldCtrl = __BuildControlhiddenPasswordField()
        parser.AddParsedSubObject(hiddenPasswordFieldCtrl)
        literal755 = __BuildControl__control755()
        parser.AddParsedSubObject(literal755)
        addAuditLinkCtrl = __BuildControlAddAuditLink()
        parser.AddParsedSubObject(addAuditLinkCtrl)
        literal756 = __BuildControl__control756()
        parser.AddParsedSubObject(literal756)
        ' The div is reported only after all its children are attached, so the control passed here
        ' already holds its full subtree.
        Dim tracePage As passwords_shared_viewpasswords_aspx = Me
        Dim traceData As Object() = New Object(4) {}
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 40885
        traceData(3) = 134354
        traceData(4) = False
        tracePage.__PageInspector_SetTraceData(traceData)
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Whitespace literal, a line break and four spaces, added as the last child of form1 after
    ''' outerPageContainer.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControl__control757() As LiteralControl
        Dim result As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "    ")
        Dim tracePage As passwords_shared_viewpasswords_aspx = Me
        Dim traceData As Object() = New Object(4) {}
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 175239
        traceData(3) = 6
        traceData(4) = True
        tracePage.__PageInspector_SetTraceData(traceData)
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds form1, the form that __BuildControlTree places in the page. Inside it go, in order,
    ''' the script manager, the filter, the AJAX manager and outerPageContainer, with a literal
    ''' between each.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControlform1() As HtmlForm
        Dim result As HtmlForm
        Dim ctrl As HtmlForm = New HtmlForm()
        ' The page field form1 points to this instance before any child is attached.
        form1 = ctrl
        ctrl.ID = "form1"
        ctrl.Name = "form1"
        Dim literal11 As LiteralControl = __BuildControl__control11()
        Dim scriptManagerCtrl As RadScriptManager
        Dim literal12 As LiteralControl
        Dim filterCtrl As RadFilter
        Dim literal13 As LiteralControl
        Dim ajaxManagerCtrl As RadAjaxManager
        Dim literal121 As LiteralControl
        Dim outerPageContainerCtrl As HtmlGenericControl
        Dim literal757 As LiteralControl
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(literal11)
        ' RadScriptManager is added before any other Telerik control, because controls that depend
        ' on a script manager need it to appear ahead of them in the page.
        scriptManagerCtrl = __BuildControlRadScriptManager1()
        parser.AddParsedSubObject(scriptManagerCtrl)
        literal12 = __BuildControl__control12()
        parser.AddParsedSubObject(literal12)
        ' RadFilter1 sits between the script manager and the AJAX manager, after literal
        ' control12.
        filterCtrl = __BuildControlRadFilter1()
        parser.AddParsedSubObject(filterCtrl)
        literal13 = __BuildControl__control13()
        parser.AddParsedSubObject(literal13)
        ' RadAjaxManager1 is added before outerPageContainer, so it also comes before the
        ' RadAjaxPanel inside that div.
        ajaxManagerCtrl = __BuildControlRadAjaxManager1()
        parser.AddParsedSubObject(ajaxManagerCtrl)
        literal121 = __BuildControl__control121()
        parser.AddParsedSubObject(literal121)
        ' The whole visible content of the page sits in this one div, so the div is the last real
        ' control in the form.
        outerPageContainerCtrl = __BuildControlouterPageContainer()
        parser.AddParsedSubObject(outerPageContainerCtrl)
        literal757 = __BuildControl__control757()
        parser.AddParsedSubObject(literal757)
        Dim tracePage As passwords_shared_viewpasswords_aspx = Me
        Dim traceData As Object() = New Object(4) {}
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 30766
        traceData(3) = 144486
        traceData(4) = False
        tracePage.__PageInspector_SetTraceData(traceData)
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control758() As LiteralControl
        Dim result As LiteralControl
        ' Closing text that ends the body and html elements. It is the page's last child, so any
        ' control added after it would render outside the document's closing tags.
        Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
        Dim tracePage As passwords_shared_viewpasswords_aspx = Me
        Dim traceData As Object() = New Object(4) {}
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 175252
        traceData(3) = 20
        traceData(4) = True
        tracePage.__PageInspector_SetTraceData(traceData)
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the page's top-level tree: a leading literal, the head, a separator literal, form1
    ''' and the closing literal. The argument is the page instance, passed in by
    ''' FrameworkInitialize.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Sub __BuildControlTree(__ctrl As passwords_shared_viewpasswords_aspx)
        ' Always makes the page encrypt its serialized view state on every response, whether or
        ' not any control asks for encryption.
        __ctrl.ViewStateEncryptionMode = Global.System.Web.UI.ViewStateEncryptionMode.Always
        ' InitializeCulture runs before any control is created, so any culture it sets is in force
        ' while the builders run.
        InitializeCulture()
        Dim literal2 As LiteralControl = __BuildControl__control2()
        Dim headCtrl As HtmlHead
        Dim literal10 As LiteralControl
        Dim formCtrl As HtmlForm
        Dim literal758 As LiteralControl
        ' The page is its own parser accessor, so these children go straight into the page's
        ' Controls collection, in call order.
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(literal2)
        ' The head must be added before form1 so that its markup comes first in the document.
        headCtrl = __BuildControlHead1()
        parser.AddParsedSubObject(headCtrl)
        literal10 = __BuildControl__control10()
        parser.AddParsedSubObject(literal10)
        ' form1 brings in the whole body subtree, through outerPageContainer and all the builders
        ' above.
        formCtrl = __BuildControlform1()
        parser.AddParsedSubObject(formCtrl)
        literal758 = __BuildControl__control758()
        parser.AddParsedSubObject(literal758)
    End Sub

    <DebuggerNonUserCode>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        ' The string resource pointer is registered before __BuildControlTree, so it is in place
        ' before any control is constructed.
        Me.SetStringResourcePointer(__stringResource, 0)
        ' Passing Me makes the page the root of the tree that __BuildControlTree fills.
        __BuildControlTree(Me)
        ' Registers the files listed in __fileDependencies with the page's dependencies once the
        ' tree is built.
        AddWrappedFileDependencies(__fileDependencies)
    End Sub

    <DebuggerNonUserCode>
    Public Overrides Function GetTypeHashCode() As Integer
        Dim hash As Integer = -53071199
        Return hash
    End Function

    <DebuggerNonUserCode>
    Public Overrides Sub ProcessRequest(context As HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
