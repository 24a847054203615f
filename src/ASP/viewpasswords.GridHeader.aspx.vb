Namespace ASP
Partial Public Class passwords_shared_viewpasswords_aspx
    ''' <summary>
    ''' Creates the permissions Label in the grid header strip. It stores the instance in the
    ''' PermissionsLabel field so page code can set its text later. The raw style attribute fixes
    ''' the font stack and a 14px size, whatever skin is applied.
    ''' __BuildControlGridHeaderInformation places it between the shared/private label and the guide
    ''' button.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlPermissionsLabel() As System.Web.UI.WebControls.Label
        Dim ctrl As New System.Web.UI.WebControls.Label()
        ' The field is assigned before any property is set, so the page member and the control
        ' that enters the tree are the same instance from the start.
        PermissionsLabel = ctrl
        ' ApplyStyleSheetSkin(Me) applies the page's stylesheet-theme skin first, so the ID and
        ' style set on the following lines take precedence over skin values.
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "PermissionsLabel"
        ' Going through IAttributeAccessor writes the style string as a literal HTML attribute
        ' instead of filling typed Style properties. Changing the look here means editing this
        ' string.
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "font-family: 'Segoe UI',Tahoma,arial,sans-serif;font-size: 14px;")
        ' Every builder in this class ends by passing its new object to
        ' __PageInspector_SetTraceData. The last element is True for the LiteralControl builders
        ' and False for the server controls and combo items.
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 46826, 133, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control147() As System.Web.UI.LiteralControl
        ' Pure whitespace literal that keeps the line break and indentation between the
        ' permissions label and the guide link in the rendered markup.
        Dim ctrl As New System.Web.UI.LiteralControl(vbCrLf & "                                    ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 46959, 38, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the icon shown inside the guide link and keeps it in ViewGuideImage. Baseline
    ''' alignment plus margin-bottom: -3px lowers the icon to line up with the "Guide" text that
    ''' follows it. border: 0px suppresses the border some browsers draw around images inside links.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlViewGuideImage() As System.Web.UI.WebControls.Image
        Dim ctrl As New System.Web.UI.WebControls.Image()
        ViewGuideImage = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ViewGuideImage"
        ' The "~" prefix is resolved against the application root. The combo item ImageUrls
        ' further down start with "/" and are site-root paths instead.
        ctrl.ImageUrl = "~/images/black-guide-16.png"
        ctrl.ImageAlign = System.Web.UI.WebControls.ImageAlign.Baseline
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-bottom: -3px; border: 0px;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 47183, 151, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control148() As System.Web.UI.LiteralControl
        ' Becomes the visible "Guide" text of the guide link. It is added after the icon, so the
        ' icon renders to its left.
        Dim ctrl As New System.Web.UI.LiteralControl(vbCrLf & "                                        Guide" & vbCrLf & "                                    ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 47334, 85, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the guide LinkButton with an icon and text as its content. OnClientClick runs
    ''' OpenGuideWindow() and then returns false, which cancels the LinkButton's postback, so the
    ''' guide opens purely on the client. CausesValidation = False keeps page validators from
    ''' running if a postback ever happens.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlViewGuideButton() As System.Web.UI.WebControls.LinkButton
        Dim ctrl As New System.Web.UI.WebControls.LinkButton()
        ViewGuideButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ViewGuideButton"
        ctrl.CssClass = "stLink"
        ctrl.CausesValidation = False
        ctrl.OnClientClick = "OpenGuideWindow(); return false;"
        ' The image is created and added first. Because of that, LinkButton's AddParsedSubObject
        ' keeps both children as controls rather than folding the literal into Text. If the
        ' literal were added alone, it would become the Text property instead.
        Dim guideImage As System.Web.UI.WebControls.Image = __BuildControlViewGuideImage()
        Dim guideText As System.Web.UI.LiteralControl
        Dim parser As System.Web.UI.IParserAccessor = ctrl
        parser.AddParsedSubObject(guideImage)
        guideText = __BuildControl__control148()
        ' Children render in the order they are added to the parser accessor: icon, then text.
        parser.AddParsedSubObject(guideText)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 46997, 439, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control149() As System.Web.UI.LiteralControl
        ' Non-breaking space plus indentation that separates the guide link from the
        ' strength-policy link on the same line.
        Dim ctrl As New System.Web.UI.LiteralControl("&nbsp;" & vbCrLf & "                                    ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 47436, 44, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the strength-policy icon and stores it in PasswordStrengthImage. Its alignment and
    ''' style match ViewGuideImage, so both links line up the same way.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlPasswordStrengthImage() As System.Web.UI.WebControls.Image
        Dim ctrl As New System.Web.UI.WebControls.Image()
        PasswordStrengthImage = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "PasswordStrengthImage"
        ctrl.ImageUrl = "~/images/black-strength-policies-16.png"
        ctrl.ImageAlign = System.Web.UI.WebControls.ImageAlign.Baseline
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-bottom: -3px; border: 0px;")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 47742, 170, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control150() As System.Web.UI.LiteralControl
        ' Becomes the visible "Strength Policy" text, placed after the icon.
        Dim ctrl As New System.Web.UI.LiteralControl(vbCrLf & "                                        Strength Policy" & vbCrLf & "                                    ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 47912, 95, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the strength-policy LinkButton with an icon and text as content. Its click calls
    ''' openMyRadWindow on the top window, with /help/passwordstrength.aspx and two fixed numeric
    ''' arguments. It then returns false so no postback follows.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlPasswordStrengthButton() As System.Web.UI.WebControls.LinkButton
        Dim ctrl As New System.Web.UI.WebControls.LinkButton()
        PasswordStrengthButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "PasswordStrengthButton"
        ctrl.CssClass = "stLink"
        ctrl.CausesValidation = False
        ' Calling through top targets the outermost browser window, so the popup opens there even
        ' when this page is loaded inside frames.
        ctrl.OnClientClick = "top.openMyRadWindow('/help/passwordstrength.aspx?PasswordStrengthPolicyID=', 700, 710); return false;"
        Dim strengthImage As System.Web.UI.WebControls.Image = __BuildControlPasswordStrengthImage()
        Dim strengthText As System.Web.UI.LiteralControl
        ' Same ordering rule as the guide button: the image goes in first, so the text literal
        ' stays a child control rather than becoming Text.
        Dim parser As System.Web.UI.IParserAccessor = ctrl
        parser.AddParsedSubObject(strengthImage)
        strengthText = __BuildControl__control150()
        parser.AddParsedSubObject(strengthText)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 47480, 544, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control151() As System.Web.UI.LiteralControl
        ' Trailing whitespace inside the header div, after the last link.
        Dim ctrl As New System.Web.UI.LiteralControl(vbCrLf & "                                ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 48024, 34, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the GridHeaderInformation div and stores it in its field. The div holds the favorites
    ''' list, the site location icon and label, the shared/private icon and label, the permissions
    ''' label, the guide link and the strength-policy link, with whitespace literals between them.
    ''' white-space: nowrap keeps the whole strip on one line instead of wrapping when the column is
    ''' narrow.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlGridHeaderInformation() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlGenericControl("div")
        GridHeaderInformation = ctrl
        ctrl.ID = "GridHeaderInformation"
        ' Visible is set explicitly. Page code can hide the whole strip through the
        ' GridHeaderInformation field, and doing so also hides every child added below.
        ctrl.Visible = True
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "white-space: nowrap;")
        ' Each child builder both creates its control and assigns its page field. The sequence of
        ' AddParsedSubObject calls that follows fixes the left-to-right order of the items on
        ' screen.
        Dim leadingText As System.Web.UI.LiteralControl = __BuildControl__control141()
        Dim parser As System.Web.UI.IParserAccessor = ctrl
        parser.AddParsedSubObject(leadingText)
        parser.AddParsedSubObject(__BuildControlFavoritePasswordList())
        parser.AddParsedSubObject(__BuildControl__control142())
        parser.AddParsedSubObject(__BuildControlSiteLocationImage())
        parser.AddParsedSubObject(__BuildControl__control143())
        parser.AddParsedSubObject(__BuildControlSiteLocationLabel())
        parser.AddParsedSubObject(__BuildControl__control144())
        parser.AddParsedSubObject(__BuildControlSharedPrivateImage())
        parser.AddParsedSubObject(__BuildControl__control145())
        parser.AddParsedSubObject(__BuildControlSharedPrivateLabel())
        parser.AddParsedSubObject(__BuildControl__control146())
        parser.AddParsedSubObject(__BuildControlPermissionsLabel())
        parser.AddParsedSubObject(__BuildControl__control147())
        parser.AddParsedSubObject(__BuildControlViewGuideButton())
        parser.AddParsedSubObject(__BuildControl__control149())
        parser.AddParsedSubObject(__BuildControlPasswordStrengthButton())
        parser.AddParsedSubObject(__BuildControl__control151())
        ' Reordering these calls moves items within the strip. Removing a builder call also leaves
        ' that control's page field unset.
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 45505, 2559, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control152() As System.Web.UI.LiteralControl
        ' Raw markup that closes a td, a tr and a table. The matching opening tags have to come
        ' from earlier literal content, so changing one side without the other breaks the page
        ' layout.
        Dim ctrl As New System.Web.UI.LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                         </tr>" & vbCrLf & "                         </table>                       " & vbCrLf & "                        " & vbCrLf & "                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 48064, 177, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the Telerik RadCodeBlock stored in RadCodeBlock2. In order, it holds the list title,
    ''' a clear-filter button, the API information block, the grid header strip and the closing
    ''' table markup. The grid header is added second to last so the table close comes after it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRadCodeBlock2() As Telerik.Web.UI.RadCodeBlock
        Dim ctrl As New Telerik.Web.UI.RadCodeBlock()
        RadCodeBlock2 = ctrl
        ctrl.ID = "RadCodeBlock2"
        Dim leadingText As System.Web.UI.LiteralControl = __BuildControl__control131()
        Dim parser As System.Web.UI.IParserAccessor = ctrl
        parser.AddParsedSubObject(leadingText)
        parser.AddParsedSubObject(__BuildControlPasswordListTitle())
        parser.AddParsedSubObject(__BuildControl__control134())
        parser.AddParsedSubObject(__BuildControlClearFilterButton2())
        parser.AddParsedSubObject(__BuildControl__control136())
        parser.AddParsedSubObject(__BuildControlAPIInformation())
        parser.AddParsedSubObject(__BuildControl__control140())
        parser.AddParsedSubObject(__BuildControlGridHeaderInformation())
        parser.AddParsedSubObject(__BuildControl__control152())
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 43334, 4930, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control153() As System.Web.UI.LiteralControl
        ' Whitespace literal between blocks in the page body.
        Dim ctrl As New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 48264, 28, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control154() As System.Web.UI.LiteralControl
        ' Indentation-only literal.
        Dim ctrl As New System.Web.UI.LiteralControl(vbCrLf & "                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 48375, 26, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control155() As System.Web.UI.LiteralControl
        ' Indentation-only literal.
        Dim ctrl As New System.Web.UI.LiteralControl(vbCrLf & "                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 48488, 30, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control156() As System.Web.UI.LiteralControl
        ' Leading whitespace inside the ModifyActions2 div, before the Add link.
        Dim ctrl As New System.Web.UI.LiteralControl(vbCrLf & "                                ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 48582, 34, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control157() As System.Web.UI.LiteralControl
        ' The only child of the Add link. Since it is a lone LiteralControl, LinkButton takes it
        ' as its Text ("Add") instead of a child control.
        Dim ctrl As New System.Web.UI.LiteralControl("Add")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 48706, 3, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the Add LinkButton and stores it in AddButton2. It has no OnClientClick, so a click
    ''' performs a normal postback. CausesValidation = False lets that postback go through without
    ''' running page validators.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlAddButton2() As System.Web.UI.WebControls.LinkButton
        Dim ctrl As New System.Web.UI.WebControls.LinkButton()
        AddButton2 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "AddButton2"
        ctrl.CssClass = "stLink"
        ctrl.CausesValidation = False
        Dim buttonText As System.Web.UI.LiteralControl = __BuildControl__control157()
        Dim parser As System.Web.UI.IParserAccessor = ctrl
        parser.AddParsedSubObject(buttonText)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 48616, 110, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control158() As System.Web.UI.LiteralControl
        ' Renders as " | " with non-breaking spaces, separating the Add link from the next link.
        Dim ctrl As New System.Web.UI.LiteralControl("&nbsp;|&nbsp;" & vbCrLf & "                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 48726, 43, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the ModifyActions2 div holding the Add link and its trailing separator.
    ''' display:inline keeps the div on the same line as the links that follow. Because the
    ''' separator is inside the div, hiding ModifyActions2 removes the Add link and its " | "
    ''' together, without leaving a stray divider.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlModifyActions2() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlGenericControl("div")
        ModifyActions2 = ctrl
        ctrl.ID = "ModifyActions2"
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "display:inline;")
        Dim leadingText As System.Web.UI.LiteralControl = __BuildControl__control156()
        Dim addButton As System.Web.UI.WebControls.LinkButton
        Dim separator As System.Web.UI.LiteralControl
        Dim parser As System.Web.UI.IParserAccessor = ctrl
        parser.AddParsedSubObject(leadingText)
        ' The button is added before the separator so the " | " renders after "Add".
        addButton = __BuildControlAddButton2()
        parser.AddParsedSubObject(addButton)
        separator = __BuildControl__control158()
        parser.AddParsedSubObject(separator)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 48518, 257, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control159() As System.Web.UI.LiteralControl
        Dim ctrl As New System.Web.UI.LiteralControl(vbCrLf & "                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 48775, 30, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control160() As System.Web.UI.LiteralControl
        ' The only child of the Documents link, so it becomes that LinkButton's Text.
        Dim ctrl As New System.Web.UI.LiteralControl("Documents")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 48901, 9, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the Documents LinkButton and stores it in DocumentsButton2. With no client script, a
    ''' click posts back, and validation is skipped.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlDocumentsButton2() As System.Web.UI.WebControls.LinkButton
        Dim ctrl As New System.Web.UI.WebControls.LinkButton()
        DocumentsButton2 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "DocumentsButton2"
        ctrl.CssClass = "stLink"
        ctrl.CausesValidation = False
        Dim buttonText As System.Web.UI.LiteralControl = __BuildControl__control160()
        Dim parser As System.Web.UI.IParserAccessor = ctrl
        parser.AddParsedSubObject(buttonText)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 48805, 122, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control161() As System.Web.UI.LiteralControl
        ' Separator between the Documents and Permalink links.
        Dim ctrl As New System.Web.UI.LiteralControl("&nbsp;|&nbsp;" & vbCrLf & "                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 48927, 43, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control162() As System.Web.UI.LiteralControl
        ' Text of the Permalink link, taken as its Text property because it is the sole literal
        ' child.
        Dim ctrl As New System.Web.UI.LiteralControl("Permalink")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 49125, 9, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the Permalink LinkButton and stores it in PermalinkButton2. The click runs
    ''' openPasswordListPermalink() and returns false, so the browser stays on the page without a
    ''' postback.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlPermalinkButton2() As System.Web.UI.WebControls.LinkButton
        Dim ctrl As New System.Web.UI.WebControls.LinkButton()
        PermalinkButton2 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "PermalinkButton2"
        ctrl.CssClass = "stLink"
        ctrl.CausesValidation = False
        ctrl.OnClientClick = "openPasswordListPermalink(); return false;"
        Dim buttonText As System.Web.UI.LiteralControl = __BuildControl__control162()
        Dim parser As System.Web.UI.IParserAccessor = ctrl
        parser.AddParsedSubObject(buttonText)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 48970, 181, False})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control163() As System.Web.UI.LiteralControl
        ' Separator after the Permalink link.
        Dim ctrl As New System.Web.UI.LiteralControl("&nbsp;|&nbsp;" & vbCrLf & "                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 49151, 43, True})
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control164() As System.Web.UI.LiteralControl
        ' Indentation literal that precedes the grid layout combo items built below.
        Dim ctrl As New System.Web.UI.LiteralControl(vbCrLf & "                                ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 49256, 34, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds a combo item with italic text "Grid Layout Actions...". Unlike the other items it
    ''' sets no Value and no ImageUrl, so it reads as a prompt rather than an action.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control166() As Telerik.Web.UI.RadComboBoxItem
        Dim item As New Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Grid Layout Actions..."
        item.Font.Italic = True
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 49543, 76, False})
        Return item
    End Function

    ''' <summary>
    ''' The "Save Grid Layout" item. Its Value is the word "Save", the only non-numeric value among
    ''' the action items.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control167() As Telerik.Web.UI.RadComboBoxItem
        Dim item As New Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Save Grid Layout"
        item.Value = "Save"
        item.ImageUrl = "/images/black-save-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 49661, 101, False})
        Return item
    End Function

    ''' <summary>
    ''' The reset items carry the record count as a string Value that matches their text. For
    ''' example, "Reset to 10 Records" carries "10".
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control168() As Telerik.Web.UI.RadComboBoxItem
        Dim item As New Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Reset to 10 Records"
        item.Value = "10"
        item.ImageUrl = "/images/black-bars-10-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 49804, 105, False})
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control169() As Telerik.Web.UI.RadComboBoxItem
        Dim item As New Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Reset to 20 Records"
        item.Value = "20"
        item.ImageUrl = "/images/black-bars-20-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 49951, 105, False})
        Return item
    End Function

    ''' <summary>
    ''' Same pattern with 30. The icon paths start with "/" and are used unchanged, without "~"
    ''' resolution.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control170() As Telerik.Web.UI.RadComboBoxItem
        Dim item As New Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Reset to 30 Records"
        item.Value = "30"
        item.ImageUrl = "/images/black-bars-30-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 50098, 105, False})
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control171() As Telerik.Web.UI.RadComboBoxItem
        Dim item As New Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Reset to 40 Records"
        item.Value = "40"
        item.ImageUrl = "/images/black-bars-40-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 50245, 105, False})
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control172() As Telerik.Web.UI.RadComboBoxItem
        Dim item As New Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Reset to 50 Records"
        item.Value = "50"
        item.ImageUrl = "/images/black-bars-50-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 50392, 105, False})
        Return item
    End Function

    ''' <summary>
    ''' "All" is encoded as "0" rather than a word. So every reset item's Value parses as a whole
    ''' number, and 0 is the value that means all records.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control173() As Telerik.Web.UI.RadComboBoxItem
        Dim item As New Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Reset to All Records"
        item.Value = "0"
        item.ImageUrl = "/images/black-bars-all-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 50539, 106, False})
        Return item
    End Function

End Class
End Namespace
