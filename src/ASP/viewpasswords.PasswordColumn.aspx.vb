Option Explicit On


Namespace ASP
Partial Public Class passwords_shared_viewpasswords_aspx
    '''<summary>
    '''__BuildControl__control489 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control489() As Global.System.Web.UI.LiteralControl

        Dim ctrl As Global.System.Web.UI.LiteralControl

        ' A line break (CR, LF) followed by indentation spaces, so this literal only adds
        ' whitespace to the rendered markup. It becomes the first child of
        ' ProvideAccessReasonFalseDiv in __BuildControl__control488 and has no data binding.
        ctrl = New Global.System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 132378, 50, True})

        Return ctrl

    End Function

    '''<summary>
    '''Generated Method for Data Binding.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control491() As Global.System.Web.UI.DataBoundLiteralControl

        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl

        ' One static slot that is never set and one data-bound slot means the control renders only
        ' the string that __DataBinding__control491 stores. That string is the masked password
        ' text, which becomes the visible label of MaskedPasswordButton.
        ctrl = New Global.System.Web.UI.DataBoundLiteralControl(1, 1)
        ' The slot is filled only when DataBinding runs for this literal, which happens after its
        ' parent link is bound. Until the grid item binds, the slot is empty and renders nothing.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control491
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 133071, 35, False})
        Return ctrl

    End Function

    '''<summary>
    '''Generated DataBind Method.
    '''</summary>
    Public Sub __DataBinding__control491(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim Container As Telerik.Web.UI.GridItem
        Dim target As Global.System.Web.UI.DataBoundLiteralControl
            target = CType(sender,Global.System.Web.UI.DataBoundLiteralControl)
            ' The cast throws if this literal ends up under a binding container that is not a
            ' Telerik GridItem, even though this handler reads the row through Me.Eval rather than
            ' through Container.
            Container = CType(target.BindingContainer,Telerik.Web.UI.GridItem)

        ' Me.Eval reads the Password field of the item currently being bound. The CType fails for
        ' a value that cannot convert to String. Convert.ToString on a string ignores the culture
        ' argument, so MaskPassword's result is stored exactly as returned.
        target.SetDataBoundString(0, System.Convert.ToString(MaskPassword((CType(Me.Eval("Password"),String))), 
                Global.System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control490 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control490() As Global.System.Web.UI.WebControls.LinkButton

        Dim ctrl As Global.System.Web.UI.WebControls.LinkButton
        ' The link shown inside ProvideAccessReasonFalseDiv. Its text is the bound literal from
        ' control491, and its hiddenValues attribute is set per row by __DataBinding__control490.
        ctrl = New Global.System.Web.UI.WebControls.LinkButton

        Dim __ctrl As Global.System.Web.UI.Control
        __ctrl = ctrl
        ' The page's stylesheet skin is applied before any property is set. As a result, the
        ' explicit ID, CssClass, ToolTip and style below override whatever the skin supplies.
        __ctrl.ApplyStyleSheetSkin(Me)

        ctrl.ID = "MaskedPasswordButton"
        ctrl.CssClass = "wordwrap"
        ctrl.ToolTip = "Click to Show or Hide Password"
        ' A click runs the client function initiateShowHidePassword with the link's client id and
        ' its current inner HTML, which is the masked text from control491. The trailing return
        ' false stops the browser from following the link's postback href, so the click causes no
        ' round trip to the server.
        ctrl.OnClientClick = "initiateShowHidePassword(this.id, this.innerHTML); return false;"
        CType(ctrl,Global.System.Web.UI.IAttributeAccessor).SetAttribute("Style", "margin-right: 13px; float: left; text-decoration: none; color: #777777; padding-right: 3px;")

        Dim bound1 As Global.System.Web.UI.DataBoundLiteralControl
        bound1 = __BuildControl__control491()

        Dim __parser As Global.System.Web.UI.IParserAccessor
        __parser = CType(ctrl,Global.System.Web.UI.IParserAccessor)
        ' Adding the bound literal as a parsed child makes it the link's rendered text. When the
        ' row binds, the link's own DataBinding handler runs first and then its children's
        ' handlers, so hiddenValues and the label are both set in the same pass.
        __parser.AddParsedSubObject(bound1)
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control490
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 132428, 695, False})
        Return ctrl

    End Function

    '''<summary>
    '''Generated DataBinding Method.
    '''</summary>
    Public Sub __DataBinding__control490(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim Container As Telerik.Web.UI.GridItem
        Dim target As Global.System.Web.UI.WebControls.LinkButton
       
            target = CType(sender,Global.System.Web.UI.WebControls.LinkButton)
            Container = CType(target.BindingContainer,Telerik.Web.UI.GridItem)

        ' Packs seven fields into one attribute, separated by ¿, in this order: PasswordID, Title,
        ' an always-empty third field, the masked password, the strength text from
        ' GetPasswordStrengthText, UserName and Description. For example, PasswordID 42, Title
        ' A&B, UserName bob and an empty Description give 42¿A&amp;B¿¿m¿s¿bob¿, where m and s are
        ' the two helper results. A Nothing Title, UserName, Description or PasswordStrength
        ' throws at ToString.
        CType(target,Global.System.Web.UI.IAttributeAccessor).SetAttribute("hiddenValues", System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}¿{6}", 
                    Me.Eval("PasswordID"), System.Web.HttpUtility.HtmlEncode(Me.Eval("Title").ToString()), "", MaskPassword((CType(Me.Eval("Password"),String))), GetPasswordStrengthText(Me.Eval("PasswordStrength").ToString()), System.Web.HttpUtility.HtmlEncode(Me.Eval("UserName").ToString()), System.Web.HttpUtility.HtmlEncode(Me.Eval("Description").ToString())), 
                Global.System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control492 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control492() As Global.System.Web.UI.DataBoundLiteralControl

        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl
        ' Three static strings around two bound slots render as static0, bound0, static1, bound1,
        ' static2. So bound0 becomes the div's id and bound1 its commandargument, while clipValue
        ' is always written empty.
        ctrl = New Global.System.Web.UI.DataBoundLiteralControl(3, 2)

        ' For a row with Title T, Description D, PasswordID 7 and UserName U, the output is <div
        ' class="multiple" id="X" clipValue="" commandargument="Password¿T¿D¿7¿U" title="Copy
        ' password to clipboard">, where X is the XOREncryption result.
        ctrl.SetStaticString(0, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                <div class=""multiple"" id=""")
        ctrl.SetStaticString(1, """ clipValue="""" commandargument=""")
        ctrl.SetStaticString(2, """ title=""Copy password to clipboard"">")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control492
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 133123, 407, False})
        Return ctrl

    End Function

    '''<summary>
    '''Generated DataBind Method.
    '''</summary>
    Public Sub __DataBinding__control492(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim Container As Telerik.Web.UI.GridItem
        Dim target As Global.System.Web.UI.DataBoundLiteralControl
       
            target = CType(sender,Global.System.Web.UI.DataBoundLiteralControl)
            Container = CType(target.BindingContainer,Telerik.Web.UI.GridItem)

        ' The div id here comes from Passwordstate.Crypto.XOREncryption, called with the fixed key
        ' argument and this row's Password. It is not the PasswordID, which sits in the next slot
        ' instead.
        target.SetDataBoundString(0, System.Convert.ToString(Global.Passwordstate.Crypto.XOREncryption("9119", CType(Me.Eval("Password"),String)), 
                Global.System.Globalization.CultureInfo.CurrentCulture))
        ' Five fields joined by ¿: the literal Password, then Title, Description, PasswordID and
        ' UserName. This order differs from the seven-field hiddenValues on the link buttons, so
        ' any code that splits either string must use that string's own positions. Only Title,
        ' Description and UserName are HTML-encoded.
        target.SetDataBoundString(1, System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}", 
                        "Password", System.Web.HttpUtility.HtmlEncode(Me.Eval("Title").ToString()), System.Web.HttpUtility.HtmlEncode(Me.Eval("Description").ToString()), Me.Eval("PasswordID"), 
                        System.Web.HttpUtility.HtmlEncode(Me.Eval("UserName").ToString())), 
                    Global.System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control488 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control488() As Global.System.Web.UI.HtmlControls.HtmlGenericControl

        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")
        ctrl.TemplateControl = Me

        ' This div and ProvideAccessReasonTrueDiv from control493 are built from parallel
        ' children. Their DataBinding handlers set opposite Visible values from the same session
        ' entry, so each row shows only one of them.
        ctrl.ID = "ProvideAccessReasonFalseDiv"
        CType(ctrl,Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 100%;")

        Dim __ctrl1 As Global.System.Web.UI.LiteralControl
        ' Children are added in render order: whitespace, the show/hide link, then the opening
        ' markup of the copy div. Moving one of these calls changes where that piece appears in
        ' the output.
        __ctrl1 = __BuildControl__control489()

        Dim __parser As Global.System.Web.UI.IParserAccessor
        __parser = CType(ctrl,Global.System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As Global.System.Web.UI.WebControls.LinkButton
        __ctrl2 = __BuildControl__control490()
        __parser.AddParsedSubObject(__ctrl2)

        Dim __ctrl3 As Global.System.Web.UI.DataBoundLiteralControl
        __ctrl3 = __BuildControl__control492()
        __parser.AddParsedSubObject(__ctrl3)
        ' Visibility is decided in this handler, so it reflects the session value at the moment
        ' the row is bound, not when the div is created.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control488
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 132224, 1349, False})
        Return ctrl

    End Function

    '''<summary>
    '''Generated DataBinding Method.
    '''</summary>
    Public Sub __DataBinding__control488(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim Container As Telerik.Web.UI.GridItem
        Dim target As Global.System.Web.UI.HtmlControls.HtmlGenericControl
       
            target = CType(sender,Global.System.Web.UI.HtmlControls.HtmlGenericControl)
            Container = CType(target.BindingContainer,Telerik.Web.UI.GridItem)

        ' Session("ProvideAccessReason") is compared as a string, so only the exact value "True"
        ' hides this div. An unset entry (Nothing) compares as an empty string, which leaves the
        ' div visible. IIf yields the string "False" or "True", and CType converts that string to
        ' the Boolean assigned to Visible.
        target.Visible = CType(IIf(Session("ProvideAccessReason") = "True", "False", "True"),Boolean)

    End Sub

    '''<summary>
    '''__BuildControl__control494 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control494() As Global.System.Web.UI.LiteralControl

        Dim ctrl As Global.System.Web.UI.LiteralControl

        ' The same line break and indentation as control489, used here as the first child of
        ' ProvideAccessReasonTrueDiv.
        ctrl = New Global.System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 133915, 50, True})

        Return ctrl

    End Function

    '''<summary>
    '''Generated Method for Data Binding.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control496() As Global.System.Web.UI.DataBoundLiteralControl

        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl

        ' Renders only the masked password set by __DataBinding__control496. That text becomes the
        ' label of MaskedPasswordButton2.
        ctrl = New Global.System.Web.UI.DataBoundLiteralControl(1, 1)
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control496
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 134596, 35, False})
        Return ctrl

    End Function

    '''<summary>
    '''Generated DataBind Method.
    '''</summary>
    Public Sub __DataBinding__control496(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim Container As Telerik.Web.UI.GridItem
        Dim target As Global.System.Web.UI.DataBoundLiteralControl
            target = CType(sender,Global.System.Web.UI.DataBoundLiteralControl)
            Container = CType(target.BindingContainer,Telerik.Web.UI.GridItem)

        ' Identical to __DataBinding__control491, so both link variants show the same MaskPassword
        ' output for a given row.
        target.SetDataBoundString(0, System.Convert.ToString(MaskPassword((CType(Me.Eval("Password"),String))), 
                Global.System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control495 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control495() As Global.System.Web.UI.WebControls.LinkButton

        Dim ctrl As Global.System.Web.UI.WebControls.LinkButton
        ctrl = New Global.System.Web.UI.WebControls.LinkButton

        Dim __ctrl As Global.System.Web.UI.Control
        __ctrl = ctrl
        ' The skin is applied first so that the explicit settings below take precedence over it.
        __ctrl.ApplyStyleSheetSkin(Me)

        ctrl.ID = "MaskedPasswordButton2"
        ctrl.CssClass = "wordwrap"
        ctrl.ToolTip = "Click to Show or Hide Password"
        ' Unlike MaskedPasswordButton, a click calls the client function ProvideAccessReason with
        ' the link id and the action 'View' instead of initiateShowHidePassword. Return false
        ' again suppresses the postback.
        ctrl.OnClientClick = "ProvideAccessReason(this.id, 'View'); return false;"
        CType(ctrl,Global.System.Web.UI.IAttributeAccessor).SetAttribute("Style", "margin-right: 13px; float: left; text-decoration: none; color: #777777; padding-right: 3px;")

        Dim bound1 As Global.System.Web.UI.DataBoundLiteralControl
        bound1 = __BuildControl__control496()

        Dim __parser As Global.System.Web.UI.IParserAccessor
        __parser = CType(ctrl,Global.System.Web.UI.IParserAccessor)
        ' The masked literal is added as the link's only parsed child, which makes it the link's
        ' visible text.
        __parser.AddParsedSubObject(bound1)
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control495
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 133965, 683, False})
        Return ctrl

    End Function

    '''<summary>
    '''Generated DataBinding Method.
    '''</summary>
    Public Sub __DataBinding__control495(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim Container As Telerik.Web.UI.GridItem
        Dim target As Global.System.Web.UI.WebControls.LinkButton
       
            target = CType(sender,Global.System.Web.UI.WebControls.LinkButton)
            Container = CType(target.BindingContainer,Telerik.Web.UI.GridItem)

        ' Builds the same seven-field string as __DataBinding__control490, so both link variants
        ' carry identical hiddenValues. A change to the field order in one place should be matched
        ' in the other.
        CType(target,Global.System.Web.UI.IAttributeAccessor).SetAttribute("hiddenValues", System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}¿{6}", 
                    Me.Eval("PasswordID"), System.Web.HttpUtility.HtmlEncode(Me.Eval("Title").ToString()), "", MaskPassword((CType(Me.Eval("Password"),String))), GetPasswordStrengthText(Me.Eval("PasswordStrength").ToString()), System.Web.HttpUtility.HtmlEncode(Me.Eval("UserName").ToString()), System.Web.HttpUtility.HtmlEncode(Me.Eval("Description").ToString())), 
                Global.System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control497 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control497() As Global.System.Web.UI.DataBoundLiteralControl

        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl
        ' Laid out like control492, with static0, bound0, static1, bound1, static2. Here, however,
        ' the second bound slot fills a hiddenValues attribute instead of commandargument, and no
        ' clipValue attribute is written.
        ctrl = New Global.System.Web.UI.DataBoundLiteralControl(3, 2)

        ctrl.SetStaticString(0, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                <div class=""multiple2"" id=""")
        ctrl.SetStaticString(1, """ hiddenValues=""")
        ' A click on the div calls ProvideAccessReason with the action 'Copy', pairing with the
        ' 'View' call on MaskedPasswordButton2, and returns false.
        ctrl.SetStaticString(2, """ title=""Copy password to clipboard"" onclick=""ProvideAccessReason(this.id, 'Copy'); return fal" & _ 
                "se;"">")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control497
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 134648, 374, False})
        Return ctrl

    End Function

    '''<summary>
    '''Generated DataBind Method.
    '''</summary>
    Public Sub __DataBinding__control497(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim Container As Telerik.Web.UI.GridItem
        Dim target As Global.System.Web.UI.DataBoundLiteralControl
       
            target = CType(sender,Global.System.Web.UI.DataBoundLiteralControl)
            Container = CType(target.BindingContainer,Telerik.Web.UI.GridItem)

        ' The div id is the HTML-encoded PasswordID, so PasswordID 42 gives id="42". By contrast,
        ' the div from control492 takes its id from XOREncryption of the password.
        target.SetDataBoundString(0, System.Convert.ToString(System.Web.HttpUtility.HtmlEncode( _
                        Me.Eval("PasswordID")), 
                    Global.System.Globalization.CultureInfo.CurrentCulture))
        ' Uses the same five-field order as __DataBinding__control492: Password, Title,
        ' Description, PasswordID, UserName.
        target.SetDataBoundString(1, System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}", 
                        "Password", System.Web.HttpUtility.HtmlEncode(Me.Eval("Title").ToString()), System.Web.HttpUtility.HtmlEncode(Me.Eval("Description").ToString()), Me.Eval("PasswordID"), 
                        System.Web.HttpUtility.HtmlEncode(Me.Eval("UserName").ToString())), 
                    Global.System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control493 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control493() As Global.System.Web.UI.HtmlControls.HtmlGenericControl

        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")
        ctrl.TemplateControl = Me

        ' Shown only when the session entry equals "True"; see __DataBinding__control493.
        ctrl.ID = "ProvideAccessReasonTrueDiv"
        CType(ctrl,Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 100%;")

        Dim __ctrl1 As Global.System.Web.UI.LiteralControl
        ' Children follow the same order as in control488: whitespace, the link, then the opening
        ' markup of the copy div.
        __ctrl1 = __BuildControl__control494()

        Dim __parser As Global.System.Web.UI.IParserAccessor
        __parser = CType(ctrl,Global.System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As Global.System.Web.UI.WebControls.LinkButton
        __ctrl2 = __BuildControl__control495()
        __parser.AddParsedSubObject(__ctrl2)

        Dim __ctrl3 As Global.System.Web.UI.DataBoundLiteralControl
        __ctrl3 = __BuildControl__control497()
        __parser.AddParsedSubObject(__ctrl3)
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control493
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 133762, 1365, False})
        Return ctrl

    End Function

    '''<summary>
    '''Generated DataBinding Method.
    '''</summary>
    Public Sub __DataBinding__control493(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim Container As Telerik.Web.UI.GridItem
        Dim target As Global.System.Web.UI.HtmlControls.HtmlGenericControl
       
            target = CType(sender,Global.System.Web.UI.HtmlControls.HtmlGenericControl)
            Container = CType(target.BindingContainer,Telerik.Web.UI.GridItem)

        ' Mirrors the test in __DataBinding__control488 with the branches swapped. A session value
        ' of "True" shows this div, and any other value or an unset entry hides it. So for every
        ' row exactly one of the two access-reason divs is visible.
        target.Visible = CType(IIf(Session("ProvideAccessReason") = "True", "True", "False"),Boolean)

    End Sub

    '''<summary>
    '''__BuildControl__control499 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control499() As Global.System.Web.UI.DataBoundLiteralControl

        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl

        ' Two static strings and one bound slot render as whitespace, the bound text, then
        ' whitespace.
        ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2, 1)

        ctrl.SetStaticString(0, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                               ")
        ctrl.SetStaticString(1, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control499
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 135324, 192, False})
        Return ctrl

    End Function

    '''<summary>
    '''Generated DataBind Method.
    '''</summary>
    Public Sub __DataBinding__control499(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim Container As Telerik.Web.UI.GridItem
        Dim target As Global.System.Web.UI.DataBoundLiteralControl
      
            target = CType(sender,Global.System.Web.UI.DataBoundLiteralControl)
            Container = CType(target.BindingContainer,Telerik.Web.UI.GridItem)

        ' If the row's Password, read through Container.DataItem and HTML-encoded, is empty, the
        ' slot shows a non-breaking space so the line still has content. Otherwise it shows
        ' MaskPassword of the value read again through Me.Eval; for example, an empty Password
        ' gives &nbsp;. IIf evaluates both of its arguments, so MaskPassword and its CType run
        ' even when the first branch is taken. A Nothing Password throws at ToString.
        target.SetDataBoundString(0, System.Convert.ToString(IIf(System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem, "Password").ToString()) = "", "&nbsp;", MaskPassword((CType(Me.Eval("Password"),String)))), 
                Global.System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control500 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control500() As Global.System.Web.UI.WebControls.Image

        Dim ctrl As Global.System.Web.UI.WebControls.Image
        ctrl = New Global.System.Web.UI.WebControls.Image

        Dim __ctrl As Global.System.Web.UI.Control
        __ctrl = ctrl
        ' The skin is applied before ID, border, URL and attributes are set, so those explicit
        ' values win.
        __ctrl.ApplyStyleSheetSkin(Me)

        ' MaskImage takes no data from the row, so every row that includes this div shows the same
        ' icon and the same title text.
        ctrl.ID = "MaskImage"
        ctrl.BorderWidth = New Global.System.Web.UI.WebControls.Unit(0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ' The path starts with a slash, so the browser resolves it against the site root, not the
        ' application's virtual directory.
        ctrl.ImageUrl = "/images/black-mask-16.png"
        CType(ctrl,Global.System.Web.UI.IAttributeAccessor).SetAttribute("Style", "vertical-align: text-top;")
        CType(ctrl,Global.System.Web.UI.IAttributeAccessor).SetAttribute("title", "This password is intentially masked and hidden from all users.")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 135566, 213, False})
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control501 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control501() As Global.System.Web.UI.LiteralControl

        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                               ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 135779, 49, True})

        Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control498 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control498() As Global.System.Web.UI.HtmlControls.HtmlGenericControl

        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")
        ctrl.TemplateControl = Me

        ' Unlike the two access-reason divs, this div gets no DataBinding handler here, so nothing
        ' in this class sets its visibility. Only its first child, the literal from control499,
        ' binds to the row.
        ctrl.ID = "PasswordHidden"

        Dim __ctrl1 As Global.System.Web.UI.DataBoundLiteralControl
        ' Children in render order: the masked text or &nbsp;, the mask icon, then whitespace.
        __ctrl1 = __BuildControl__control499()

        Dim __parser As Global.System.Web.UI.IParserAccessor
        __parser = CType(ctrl,Global.System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As Global.System.Web.UI.WebControls.Image
        __ctrl2 = __BuildControl__control500()
        __parser.AddParsedSubObject(__ctrl2)

        Dim __ctrl3 As Global.System.Web.UI.LiteralControl
        __ctrl3 = __BuildControl__control501()
        __parser.AddParsedSubObject(__ctrl3)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 135284, 550, False})
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control503 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control503() As Global.System.Web.UI.LiteralControl

        Dim ctrl As Global.System.Web.UI.LiteralControl

        ' Static text Checked Out followed by two non-breaking spaces, which keep a gap before the
        ' info icon added next.
        ctrl = New Global.System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                Checked Out&nbsp;&nbsp;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 135983, 73, True})

        Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control504 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control504() As Global.System.Web.UI.WebControls.ImageButton

        Dim ctrl As Global.System.Web.UI.WebControls.ImageButton
        ' An ImageButton renders as an image input, so a click submits the form; no OnClientClick
        ' is set here.
        ctrl = New Global.System.Web.UI.WebControls.ImageButton

        Dim __ctrl As Global.System.Web.UI.Control
        __ctrl = ctrl
        __ctrl.ApplyStyleSheetSkin(Me)

        ' The ID must stay CheckedOutImage, because the RadToolTip in control506 finds its target
        ' through this exact string in TargetControlID.
        ctrl.ID = "CheckedOutImage"
        ctrl.BorderWidth = New Global.System.Web.UI.WebControls.Unit(0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.ImageUrl = "/images/white-info-16.png"
        CType(ctrl,Global.System.Web.UI.IAttributeAccessor).SetAttribute("Style", "vertical-align: text-top;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 136056, 160, False})
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control505 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control505() As Global.System.Web.UI.LiteralControl

        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 136216, 50, True})

        Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control506 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control506() As Global.Telerik.Web.UI.RadToolTip

        Dim ctrl As Global.Telerik.Web.UI.RadToolTip
        ctrl = New Global.Telerik.Web.UI.RadToolTip

        Dim __ctrl As Global.System.Web.UI.Control
        __ctrl = ctrl
        ' The skin is applied through the base Control reference before the Telerik properties are
        ' set, so those properties, including Skin, take precedence.
        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "CheckedOutToolTip"
        ' Links the tooltip to the ImageButton built in control504. Renaming either ID without the
        ' other breaks the link between them.
        ctrl.TargetControlID = "CheckedOutImage"
        ctrl.CssClass = "NotesRadToolTip"
        ' The tooltip is placed relative to the target element, below it and centred. Sticky keeps
        ' it open while the pointer moves from the icon onto the tooltip. No content is assigned
        ' here.
        ctrl.RelativeTo = Global.Telerik.Web.UI.ToolTipRelativeDisplay.Element
        ctrl.Position = Global.Telerik.Web.UI.ToolTipPosition.BottomCenter
        ctrl.Skin = "Silk"
        ctrl.Sticky = True
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 136266, 211, False})
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control507 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control507() As Global.System.Web.UI.LiteralControl

        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 136477, 46, True})

        Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control502 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control502() As Global.System.Web.UI.HtmlControls.HtmlGenericControl

        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")
        ctrl.TemplateControl = Me

        ' Nothing in this div binds to row data, so it renders the same label, icon and tooltip on
        ' every row where it is visible.
        ctrl.ID = "PasswordCheckedOut"

        Dim __ctrl1 As Global.System.Web.UI.LiteralControl
        ' Children in render order: the label, the info ImageButton, whitespace, the RadToolTip
        ' that targets that button, and whitespace.
        __ctrl1 = __BuildControl__control503()

        Dim __parser As Global.System.Web.UI.IParserAccessor
        __parser = CType(ctrl,Global.System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As Global.System.Web.UI.WebControls.ImageButton
        __ctrl2 = __BuildControl__control504()
        __parser.AddParsedSubObject(__ctrl2)

        Dim __ctrl3 As Global.System.Web.UI.LiteralControl
        __ctrl3 = __BuildControl__control505()
        __parser.AddParsedSubObject(__ctrl3)

        Dim __ctrl4 As Global.Telerik.Web.UI.RadToolTip
        __ctrl4 = __BuildControl__control506()
        __parser.AddParsedSubObject(__ctrl4)

        Dim __ctrl5 As Global.System.Web.UI.LiteralControl
        __ctrl5 = __BuildControl__control507()
        __parser.AddParsedSubObject(__ctrl5)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 135939, 590, False})
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control509 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control509() As Global.System.Web.UI.LiteralControl

        Dim ctrl As Global.System.Web.UI.LiteralControl

        ' Static text Requires Checkout between line breaks; it never changes from row to row.
        ctrl = New Global.System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                Requires Checkout" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 136671, 113, True})

        Return ctrl

    End Function

    '''<summary>
    '''__BuildControl__control508 control.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control508() As Global.System.Web.UI.HtmlControls.HtmlGenericControl

        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")
        ctrl.TemplateControl = Me

        ' Holds only the static label from control509 and has no DataBinding handler.
        ctrl.ID = "PasswordRequiresCheckOut"

        Dim __ctrl1 As Global.System.Web.UI.LiteralControl
        __ctrl1 = __BuildControl__control509()

        Dim __parser As Global.System.Web.UI.IParserAccessor
        __parser = CType(ctrl,Global.System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 136621, 169, False})
        Return ctrl

    End Function

    '''<summary>
    '''Generated Method for Data Binding.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control511() As Global.System.Web.UI.DataBoundLiteralControl

        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl

        ' Same layout as control499: whitespace, one bound slot, whitespace. Only the trailing
        ' indentation differs.
        ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2, 1)

        ctrl.SetStaticString(0, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                ")
        ctrl.SetStaticString(1, Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control511
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 136906, 193, False})
        Return ctrl

    End Function

    '''<summary>
    '''Generated DataBind Method.
    '''</summary>
    Public Sub __DataBinding__control511(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim Container As Telerik.Web.UI.GridItem
        Dim target As Global.System.Web.UI.DataBoundLiteralControl
       
            target = CType(sender,Global.System.Web.UI.DataBoundLiteralControl)
            Container = CType(target.BindingContainer,Telerik.Web.UI.GridItem)

        ' The same empty check as __DataBinding__control499. An empty Password yields &nbsp;, and
        ' any other value yields the MaskPassword result. Both IIf branches are still evaluated,
        ' and a Nothing Password throws at ToString.
        target.SetDataBoundString(0, System.Convert.ToString(IIf(System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem, "Password").ToString()) = "", "&nbsp;", MaskPassword((CType(Me.Eval("Password"),String)))), 
                Global.System.Globalization.CultureInfo.CurrentCulture))

    End Sub

End Class
End Namespace
