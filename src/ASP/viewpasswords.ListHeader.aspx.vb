Namespace ASP
Partial Public Class passwords_shared_viewpasswords_aspx
    ''' <summary>
    ''' Icon shown inside LinkButton2. Src is an absolute site path rather than a "~" path, so it is
    ''' not resolved against the application root. The empty Alt renders as alt="".
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlScreenOptionsIcon() As Global.System.Web.UI.HtmlControls.HtmlImage
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlImage

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlImage
        Me.ScreenOptionsIcon = ctrl
        ctrl.ID = "ScreenOptionsIcon"
        ctrl.Src = "/images/black-screen-options-16.png"
        ctrl.Alt = ""
        ' The style string is split across two source lines. The pieces join as "margin-bottom"
        ' and ": -1px;", which gives "margin-bottom: -1px;", so any re-split must not insert
        ' spaces inside the property name.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 14px; height: 14px; border-style: none; padding-right: 3px; margin-bottom" & _
                ": -1px;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 42869, 190, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Caption literal. The surrounding line breaks and spaces collapse to single spaces when the
    ''' browser lays out the link.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control129() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl
        ctrl.Text = _
            "" & _
            vbCrLf & "                            Screen Options" & vbCrLf & "                        "
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 43059, 70, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Screen-options link. OnClientClick runs OpenScreenOptions and then returns false, which
    ''' cancels the link's postback. A normal click in a script-enabled browser therefore never
    ''' reaches the server. CausesValidation = False only matters when a postback is triggered some
    ''' other way.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlLinkButton2() As Global.System.Web.UI.WebControls.LinkButton
        Dim ctrl As Global.System.Web.UI.WebControls.LinkButton

        ctrl = New Global.System.Web.UI.WebControls.LinkButton
        Me.LinkButton2 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "LinkButton2"
        ctrl.CssClass = "stLink"
        ctrl.CausesValidation = False
        ctrl.OnClientClick = "OpenScreenOptions(); return false;"
        ' Order matters here. The first child is an HtmlImage rather than a literal, so LinkButton
        ' adds it as a child control. Once the button has children, the following literal is also
        ' added as a child instead of being copied into Text. The result renders the icon and then
        ' the caption, with Text empty. Reversing the two calls would first copy the caption into
        ' Text, then move it into a new literal placed before the image.
        Dim __ctrlLiteralControl As Global.System.Web.UI.HtmlControls.HtmlImage = Me.__BuildControlScreenOptionsIcon
        CType(ctrl, Global.System.Web.UI.IParserAccessor).AddParsedSubObject(__ctrlLiteralControl)
        Dim __ctrlLiteralControl1 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control129
        CType(ctrl, Global.System.Web.UI.IParserAccessor).AddParsedSubObject(__ctrlLiteralControl1)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 42697, 449, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Emits two closing div tags, a line break and an HTML comment. Moving or dropping it would
    ''' unbalance the surrounding page markup.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control130() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl
        ctrl.Text = _
            "" & _
            vbCrLf & "                        </div>" & vbCrLf & "                        </div>" & vbCrLf & "                        <br />" & vbCrLf & vbCrLf & "                        <!-" & _
            "- Beginning of Passwords Grid -->" & vbCrLf & vbCrLf & "                        "
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 43146, 188, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Opens a full-width, non-wrapping table with one row and a 20px-high first cell. The controls
    ''' that follow fill that cell until the literal built by __BuildControl__control140 closes it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control131() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl
        ctrl.Text = _
            "" & _
            vbCrLf & "                         <table cellpadding=""0"" cellspacing=""0"" style=""width: 100%; white-spac" & _
            "e: nowrap;"">" & vbCrLf & "                         <tr>" & vbCrLf & "                            <td style=""height: 20" & _
            "px;"">" & vbCrLf & "                                "
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 43390, 229, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' List icon aligned to the text baseline. No image URL is assigned in this builder. The title
    ''' div's custom render method outputs it as Controls(0).
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlPasswordListImage() As Global.System.Web.UI.WebControls.Image
        Dim ctrl As Global.System.Web.UI.WebControls.Image

        ctrl = New Global.System.Web.UI.WebControls.Image
        Me.PasswordListImage = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "PasswordListImage"
        ctrl.ImageAlign = Global.System.Web.UI.WebControls.ImageAlign.Baseline
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 43777, 73, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Label renders as a span with inline font settings. No text is assigned here.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlDescriptionLabel() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        ctrl = New Global.System.Web.UI.WebControls.Label
        Me.DescriptionLabel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "DescriptionLabel"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "font-family: 'Segoe UI',Tahoma,arial,sans-serif;font-size: 13px;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 44015, 133, False})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control132() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl
        ctrl.Text = _
            "" & _
            vbCrLf & "                                        "
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 44148, 42, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' The src is set as a raw attribute rather than through ImageUrl, so it is written verbatim
    ''' with no "~" resolution. This differs from SiteLocationImage, which goes through ImageUrl.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlMoreDescriptionImage() As Global.System.Web.UI.WebControls.Image
        Dim ctrl As Global.System.Web.UI.WebControls.Image

        ctrl = New Global.System.Web.UI.WebControls.Image
        Me.MoreDescriptionImage = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "MoreDescriptionImage"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("src", "/images/black-information-16.png")
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 14px; height: 14px; border-style: none; margin-bottom: -3px;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 44190, 169, False})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control133() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl
        ctrl.Text = _
            "" & _
            vbCrLf & "                                    "
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 44359, 38, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' The span receives its children in the order added: description label, whitespace,
    ''' information icon, whitespace. It has no render delegate, so they render in exactly that
    ''' order.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlDescriptionSpan() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("span")
        Me.DescriptionSpan = ctrl
        ctrl.ID = "DescriptionSpan"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-top: -3px;")
        Dim __ctrlLiteralControl As Global.System.Web.UI.WebControls.Label = Me.__BuildControlDescriptionLabel
        CType(ctrl, Global.System.Web.UI.IParserAccessor).AddParsedSubObject(__ctrlLiteralControl)
        Dim __ctrlLiteralControl1 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control132
        CType(ctrl, Global.System.Web.UI.IParserAccessor).AddParsedSubObject(__ctrlLiteralControl1)
        Dim __ctrlLiteralControl2 As Global.System.Web.UI.WebControls.Image = Me.__BuildControlMoreDescriptionImage
        CType(ctrl, Global.System.Web.UI.IParserAccessor).AddParsedSubObject(__ctrlLiteralControl2)
        Dim __ctrlLiteralControl3 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control133
        CType(ctrl, Global.System.Web.UI.IParserAccessor).AddParsedSubObject(__ctrlLiteralControl3)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 43947, 457, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Title div floated left with class "title". It receives only two children: the list image at
    ''' index 0 and the description span at index 1. The render method assigned below addresses them
    ''' by those indices, so adding or reordering children here shifts what it renders.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlPasswordListTitle() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")
        Me.PasswordListTitle = ctrl
        ctrl.ID = "PasswordListTitle"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "title")
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "float: left; padding-right: 10px; white-space: nowrap;")
        Dim __ctrlLiteralControl As Global.System.Web.UI.WebControls.Image = Me.__BuildControlPasswordListImage
        CType(ctrl, Global.System.Web.UI.IParserAccessor).AddParsedSubObject(__ctrlLiteralControl)
        Dim __ctrlLiteralControl1 As Global.System.Web.UI.HtmlControls.HtmlGenericControl = Me.__BuildControlDescriptionSpan
        CType(ctrl, Global.System.Web.UI.IParserAccessor).AddParsedSubObject(__ctrlLiteralControl1)
        ' SetRenderMethodDelegate replaces the div's normal child rendering with
        ' __RenderPasswordListTitle. The div still writes its own tag and attributes, but its
        ' contents come only from that method.
        ctrl.SetRenderMethodDelegate(New Global.System.Web.UI.RenderMethod(AddressOf Me.__RenderPasswordListTitle))
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 43619, 120, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Writes the title contents in sequence: whitespace, the list image (Controls(0)), two
    ''' non-breaking spaces, the encoded session value "PasswordList", whitespace, the description
    ''' span (Controls(1)), and closing whitespace. A child control is rendered only if this method
    ''' calls RenderControl on it. A third child added to the div would therefore never appear in
    ''' the output.
    ''' </summary>
    Private Sub __RenderPasswordListTitle(ByVal __w As Global.System.Web.UI.HtmlTextWriter, ByVal parameterContainer As Global.System.Web.UI.Control)
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 43739, 38, True})
        __w.Write("" & vbCrLf & "                                    ")
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        parameterContainer.Controls(0).RenderControl(__w)
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 43850, 12, True})
        __w.Write("&nbsp;&nbsp;")
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 43862, 47, False})
        ' The list name is read from session state and HTML-encoded before writing. A name such as
        ' "Web & DB" is sent as "Web &amp; DB", and any angle brackets show as text rather than
        ' being parsed as tags.
        __w.Write(Server.HtmlEncode(CStr(Session("PasswordList"))))
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 43909, 38, True})
        __w.Write("" & vbCrLf & "                                    ")
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        parameterContainer.Controls(1).RenderControl(__w)
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 44404, 34, True})
        __w.Write("" & vbCrLf & "                                ")
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 44438, 6, False})
    End Sub

    ''' <summary>
    ''' Opens the floated clearFilter2 div with a leading non-breaking space. ClearFilterButton2
    ''' goes inside it, and the __BuildControl__control136 literal closes it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control134() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl
        ctrl.Text = _
            "" & _
            vbCrLf & "                                <div class=""clearFilter2"" style=""float: left; margin: 0; pa" & _
            "dding: 10px 0 0 0; font-size: 18px; white-space: nowrap;"">" & vbCrLf & "                                " & _
            "    &nbsp;"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 44444, 195, True})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control135() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl
        ctrl.Text = "Clear Filter"
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 44819, 12, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Clear-filter link, hidden by inline style until shown on the client. Its handler calls
    ''' HideClearFilterButton2 without returning false, so after the call the link's postback still
    ''' proceeds, unlike LinkButton2. The single literal child becomes its Text, "Clear Filter".
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlClearFilterButton2() As Global.System.Web.UI.WebControls.LinkButton
        Dim ctrl As Global.System.Web.UI.WebControls.LinkButton

        ctrl = New Global.System.Web.UI.WebControls.LinkButton
        Me.ClearFilterButton2 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ClearFilterButton2"
        ctrl.CssClass = "stLink"
        ctrl.CausesValidation = False
        ctrl.OnClientClick = "HideClearFilterButton2();"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "font-size: 14px; display: none;")
        Dim __ctrlLiteralControl As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control135
        CType(ctrl, Global.System.Web.UI.IParserAccessor).AddParsedSubObject(__ctrlLiteralControl)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 44639, 209, False})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control136() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl
        ctrl.Text = _
            "" & _
            vbCrLf & "                                </div>" & vbCrLf & "                                 "
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 44848, 75, True})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control137() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl
        ctrl.Text = _
            "" & _
            vbCrLf & "                                    "
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 45027, 38, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Label for the list ID inside the APIInformation block. It is coloured red and sized at 14
    ''' pixels.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlPasswordListIDLabel() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        ctrl = New Global.System.Web.UI.WebControls.Label
        Me.PasswordListIDLabel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "PasswordListIDLabel"
        ' The nested CType calls leave each value unchanged. FromArgb with three arguments
        ' produces an opaque colour with red 255, green 51 and blue 51, which is #FF3333.
        ctrl.ForeColor = Global.System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        ' A FontUnit built from a 14.0 pixel Unit renders as a font size of 14px.
        ctrl.Font.Size = New Global.System.Web.UI.WebControls.FontUnit(New Global.System.Web.UI.WebControls.Unit(14.0R, Global.System.Web.UI.WebControls.UnitType.Pixel))
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 45065, 100, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' A non-breaking space separates the list ID label from the API key label.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control138() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl
        ctrl.Text = _
            "" & _
            "&nbsp;" & vbCrLf & "                                    "
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 45165, 44, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Styled the same way as PasswordListIDLabel: #FF3333 at 14px.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlAPIKey() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        ctrl = New Global.System.Web.UI.WebControls.Label
        Me.APIKey = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "APIKey"
        ctrl.ForeColor = Global.System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        ctrl.Font.Size = New Global.System.Web.UI.WebControls.FontUnit(New Global.System.Web.UI.WebControls.Unit(14.0R, Global.System.Web.UI.WebControls.UnitType.Pixel))
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 45209, 87, False})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control139() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl
        ctrl.Text = _
            "" & _
            vbCrLf & "                                "
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 45296, 34, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' With Visible = False, neither this div nor any of its children renders, including both
    ''' labels. Showing the labels requires making this div visible; setting only the labels' own
    ''' Visible has no effect. Children are added in order: whitespace, ID label, separator, key
    ''' label, whitespace.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlAPIInformation() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl

        ctrl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")
        Me.APIInformation = ctrl
        ctrl.ID = "APIInformation"
        ctrl.Visible = False
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "padding-top: 13px; white-space: nowrap;")
        Dim __ctrlLiteralControl As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control137
        CType(ctrl, Global.System.Web.UI.IParserAccessor).AddParsedSubObject(__ctrlLiteralControl)
        Dim __ctrlLiteralControl1 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlPasswordListIDLabel
        CType(ctrl, Global.System.Web.UI.IParserAccessor).AddParsedSubObject(__ctrlLiteralControl1)
        Dim __ctrlLiteralControl2 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control138
        CType(ctrl, Global.System.Web.UI.IParserAccessor).AddParsedSubObject(__ctrlLiteralControl2)
        Dim __ctrlLiteralControl3 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlAPIKey
        CType(ctrl, Global.System.Web.UI.IParserAccessor).AddParsedSubObject(__ctrlLiteralControl3)
        Dim __ctrlLiteralControl4 As Global.System.Web.UI.LiteralControl = Me.__BuildControl__control139
        CType(ctrl, Global.System.Web.UI.IParserAccessor).AddParsedSubObject(__ctrlLiteralControl4)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 44923, 413, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Closes the first table cell and opens a right-aligned, non-wrapping second cell that holds
    ''' the favourite checkbox and the location and sharing indicators.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control140() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl
        ctrl.Text = _
            "" & _
            vbCrLf & "                            </td>" & vbCrLf & "                            <td style=""padd" & _
            "ing-top: 9px; text-align: right; white-space: nowrap;"">" & vbCrLf & "                                " & _
            ""
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 45336, 169, True})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control141() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl
        ctrl.Text = _
            "" & _
            vbCrLf & "                                    "
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 45596, 38, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' AutoPostBack = True makes the checkbox submit the form as soon as its checked state changes.
    ''' CausesValidation = False keeps validators from blocking that postback. ToolTip is rendered
    ''' as the title attribute.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlFavoritePasswordList() As Global.System.Web.UI.WebControls.CheckBox
        Dim ctrl As Global.System.Web.UI.WebControls.CheckBox

        ctrl = New Global.System.Web.UI.WebControls.CheckBox
        Me.FavoritePasswordList = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "FavoritePasswordList"
        ctrl.Text = "Favorite"
        ctrl.CausesValidation = False
        ctrl.AutoPostBack = True
        ctrl.ToolTip = "Click to mark Password List as one of your Favorites"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "font-family: 'Segoe UI',Tahoma,arial,sans-serif;font-size: 14px; padding-right: 10px" & _
                ";")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 45634, 274, False})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control142() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl
        ctrl.Text = _
            "" & _
            vbCrLf & "                                    "
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 45908, 38, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' ImageUrl starts with "~", so it is resolved against the application root at render time. The
    ''' icon path therefore still works when the application runs under a virtual directory.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlSiteLocationImage() As Global.System.Web.UI.WebControls.Image
        Dim ctrl As Global.System.Web.UI.WebControls.Image

        ctrl = New Global.System.Web.UI.WebControls.Image
        Me.SiteLocationImage = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SiteLocationImage"
        ctrl.ImageUrl = "~/images/black-building-16.png"
        ctrl.ImageAlign = Global.System.Web.UI.WebControls.ImageAlign.Baseline
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("CausesValidation", "false")
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 14px; height: 14px; margin-bottom: -2px; padding-right: 1px;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 45946, 216, False})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control143() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl
        ctrl.Text = _
            "" & _
            vbCrLf & "                                    "
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 46162, 38, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Plain styled label placed next to the location icon. No text is assigned in this builder.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlSiteLocationLabel() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        ctrl = New Global.System.Web.UI.WebControls.Label
        Me.SiteLocationLabel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SiteLocationLabel"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "font-family: 'Segoe UI',Tahoma,arial,sans-serif;font-size: 14px; padding-right: 3p" & _
                "x;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 46200, 154, False})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control144() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl
        ctrl.Text = _
            "" & _
            vbCrLf & "                                    "
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 46354, 38, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Same construction as SiteLocationImage, with a different "~"-resolved icon path.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlSharedPrivateImage() As Global.System.Web.UI.WebControls.Image
        Dim ctrl As Global.System.Web.UI.WebControls.Image

        ctrl = New Global.System.Web.UI.WebControls.Image
        Me.SharedPrivateImage = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SharedPrivateImage"
        ctrl.ImageUrl = "~/images/black-administration-16.png"
        ctrl.ImageAlign = Global.System.Web.UI.WebControls.ImageAlign.Baseline
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("CausesValidation", "false")
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 14px; height: 14px; margin-bottom: -2px; padding-right: 1px;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 46392, 223, False})
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control145() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl
        ctrl.Text = _
            "" & _
            vbCrLf & "                                    "
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 46615, 38, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Styled label paired with the sharing icon. No text is assigned here.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlSharedPrivateLabel() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label

        ctrl = New Global.System.Web.UI.WebControls.Label
        Me.SharedPrivateLabel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SharedPrivateLabel"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "font-family: 'Segoe UI',Tahoma,arial,sans-serif;font-size: 14px;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 46653, 135, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Trailing whitespace literal after the sharing label in the right-hand cell.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control146() As Global.System.Web.UI.LiteralControl
        Dim ctrl As Global.System.Web.UI.LiteralControl

        ctrl = New Global.System.Web.UI.LiteralControl
        ctrl.Text = _
            "" & _
            vbCrLf & "                                    "
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 46788, 38, True})
        Return ctrl
    End Function

End Class
End Namespace
