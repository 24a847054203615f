Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class passwords_shared_viewpasswords_aspx




    ''' <summary>
    ''' Builds the first item after the combo's opening entry: a "Save Grid Layout" action.
    ''' ApplyStyleSheetSkin runs before Text, Value and ImageUrl are set, so any theme skin is
    ''' applied first and these explicit values override it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control683() As Telerik.Web.UI.RadComboBoxItem
        Dim item As New Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Save Grid Layout"
        ' Value, not Text, is what reaches the server when this item is chosen, so "Save" must
        ' stay distinct from the numeric values of the reset items below.
        item.Value = "Save"
        item.ImageUrl = "/images/black-save-16.png"
        ' Registers the finished item for page-inspector tracing; the array's numbers are passed
        ' through unchanged and take no part in building the control.
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 160664, 101, False})
        Return item
    End Function

    ''' <summary>
    ''' Same pattern as the save item, giving the first of five fixed row-count choices. The five
    ''' reset items differ only in Text, Value and icon, with the number in each label matching its
    ''' Value.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control684() As Telerik.Web.UI.RadComboBoxItem
        Dim item As New Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Reset to 10 Records"
        ' The value is the bare count as a string, for example "10" for this item.
        item.Value = "10"
        item.ImageUrl = "/images/black-bars-10-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 160807, 105, False})
        Return item
    End Function

    ''' <summary>
    ''' Reset option for 20 records, built exactly like the 10-record item.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control685() As Telerik.Web.UI.RadComboBoxItem
        Dim item As New Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Reset to 20 Records"
        item.Value = "20"
        item.ImageUrl = "/images/black-bars-20-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 160954, 105, False})
        Return item
    End Function

    ''' <summary>
    ''' Reset option for 30 records. Choosing it posts back with "30" as the selected value.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control686() As Telerik.Web.UI.RadComboBoxItem
        Dim item As New Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Reset to 30 Records"
        item.Value = "30"
        item.ImageUrl = "/images/black-bars-30-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 161101, 105, False})
        Return item
    End Function

    ''' <summary>
    ''' Reset option for 40 records, built the same way as the other count items.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control687() As Telerik.Web.UI.RadComboBoxItem
        Dim item As New Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Reset to 40 Records"
        item.Value = "40"
        item.ImageUrl = "/images/black-bars-40-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 161248, 105, False})
        Return item
    End Function

    ''' <summary>
    ''' Reset option for 50 records, the largest numeric choice in the list.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control688() As Telerik.Web.UI.RadComboBoxItem
        Dim item As New Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Reset to 50 Records"
        item.Value = "50"
        item.ImageUrl = "/images/black-bars-50-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 161395, 105, False})
        Return item
    End Function

    ''' <summary>
    ''' Builds the "All" reset option. Unlike the count items, its Value is not the number shown in
    ''' its label.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control689() As Telerik.Web.UI.RadComboBoxItem
        Dim item As New Telerik.Web.UI.RadComboBoxItem()
        item.ApplyStyleSheetSkin(Me)
        item.Text = "Reset to All Records"
        ' "0" stands for the All choice. Code that reads the selected value gets 0 here, not a row
        ' count, and must handle it as its own case.
        item.Value = "0"
        item.ImageUrl = "/images/black-bars-all-16.png"
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 161542, 106, False})
        Return item
    End Function

    ''' <summary>
    ''' Fills the combo's item collection in display order. The list is eight entries: an item from
    ''' __BuildControl__control682, the save action, then the 10, 20, 30, 40, 50 and All resets.
    ''' Reordering the Add calls reorders the dropdown.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control681(__ctrl As Telerik.Web.UI.RadComboBoxItemCollection)
        ' The first entry is built outside this group of methods. Its builder is called here like
        ' the others, and its result is added first.
        Dim item1 As Telerik.Web.UI.RadComboBoxItem = __BuildControl__control682()
        __ctrl.Add(item1)
        Dim item2 As Telerik.Web.UI.RadComboBoxItem = __BuildControl__control683()
        __ctrl.Add(item2)
        Dim item3 As Telerik.Web.UI.RadComboBoxItem = __BuildControl__control684()
        __ctrl.Add(item3)
        Dim item4 As Telerik.Web.UI.RadComboBoxItem = __BuildControl__control685()
        __ctrl.Add(item4)
        Dim item5 As Telerik.Web.UI.RadComboBoxItem = __BuildControl__control686()
        __ctrl.Add(item5)
        Dim item6 As Telerik.Web.UI.RadComboBoxItem = __BuildControl__control687()
        __ctrl.Add(item6)
        Dim item7 As Telerik.Web.UI.RadComboBoxItem = __BuildControl__control688()
        __ctrl.Add(item7)
        Dim item8 As Telerik.Web.UI.RadComboBoxItem = __BuildControl__control689()
        __ctrl.Add(item8)
    End Sub

    ''' <summary>
    ''' Creates the grid-actions dropdown. It stores the instance in the page field and gives it a
    ''' fixed width and a client hook, then fills it from __BuildControl__control681.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlGridActionsComboBox3() As Telerik.Web.UI.RadComboBox
        Dim combo As New Telerik.Web.UI.RadComboBox()
        ' Assigning the field straight after construction makes page code that uses
        ' GridActionsComboBox3 work on this exact instance, which is later placed in the
        ' GridActions3 div.
        GridActionsComboBox3 = combo
        combo.ApplyStyleSheetSkin(Me)
        combo.ID = "GridActionsComboBox3"
        combo.Skin = "Metro"
        ' 160.0 with UnitType.Pixel renders as a width of 160px.
        Dim width As Unit = New Unit(160.0R, UnitType.Pixel)
        combo.Width = width
        ' Names a client-side function that the combo calls while the selection is changing,
        ' before any postback.
        combo.OnClientSelectedIndexChanging = "GridActionsIndexChanging"
        ' With AutoPostBack on, each completed selection change submits the page, so the server
        ' sees the chosen Value, such as "Save" or "20", on that request.
        combo.AutoPostBack = True
        ' Items are added to combo.Items after the skin, ID and handlers are set, so every item
        ' lands in a fully configured control.
        __BuildControl__control681(combo.Items)
        Me.__PageInspector_SetTraceData(New Object() {combo, Nothing, 160293, 1457, False})
        Return combo
    End Function

    ''' <summary>
    ''' Whitespace literal that closes the content of the GridActions3 div after the combo.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control690() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                            ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 161750, 30, True})
        Return literal
    End Function

    ''' <summary>
    ''' Builds an inline div holding the grid's action controls. In order it holds a leading
    ''' literal, the refresh-auditing link button, a spacer literal, the actions combo and a
    ''' trailing whitespace literal.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlGridActions3() As HtmlGenericControl
        Dim div As New HtmlGenericControl("div")
        ' The page field GridActions3 refers to this div, so server code can reach or hide the
        ' whole action group as one control.
        GridActions3 = div
        div.ID = "GridActions3"
        ' The style is set as a raw attribute, so it renders verbatim. display:inline keeps the
        ' refresh link and the combo on the same line as the content around them rather than on a
        ' new block.
        CType(div, IAttributeAccessor).SetAttribute("style", "display:inline;")
        Dim literal1 As LiteralControl = __BuildControl__control678()
        ' AddParsedSubObject appends children in call order, and that order is the rendered HTML
        ' order, so the literals must stay between the same controls.
        Dim parser As IParserAccessor = div
        parser.AddParsedSubObject(literal1)
        Dim refreshButton As LinkButton = __BuildControlRefreshAuditingButton()
        parser.AddParsedSubObject(refreshButton)
        Dim literal2 As LiteralControl = __BuildControl__control680()
        parser.AddParsedSubObject(literal2)
        ' The combo is built here, so GridActionsComboBox3 is only assigned once this div is
        ' built.
        Dim combo As Telerik.Web.UI.RadComboBox = __BuildControlGridActionsComboBox3()
        parser.AddParsedSubObject(combo)
        Dim literal3 As LiteralControl = __BuildControl__control690()
        parser.AddParsedSubObject(literal3)
        Me.__PageInspector_SetTraceData(New Object() {div, Nothing, 159989, 1797, False})
        Return div
    End Function

    ''' <summary>
    ''' Literal text that closes a div element opened in earlier literal markup within the
    ''' recent-activity panel. Dropping or moving it leaves the HTML unbalanced.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control691() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                        ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 161786, 58, True})
        Return literal
    End Function

    ''' <summary>
    ''' Builds the recent-activity AJAX panel. It holds, in order, an image, an image button, a
    ''' clear-filter link, the RadGrid2 grid, the GridActions3 action div and a closing literal,
    ''' with literals between them carrying the surrounding markup.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRecentActivityPanel() As Telerik.Web.UI.RadAjaxPanel
        Dim panel As New Telerik.Web.UI.RadAjaxPanel()
        ' Sets the page field before children are added, so RecentActivityPanel is valid even
        ' while its contents are still being built.
        RecentActivityPanel = panel
        panel.ApplyStyleSheetSkin(Me)
        panel.ID = "RecentActivityPanel"
        Dim literal1 As LiteralControl = __BuildControl__control626()
        ' The same IParserAccessor reference is reused for every child, and each call appends
        ' after the previous one.
        Dim parser As IParserAccessor = panel
        parser.AddParsedSubObject(literal1)
        Dim activityImage As Image = __BuildControlRecentyActivityImage()
        parser.AddParsedSubObject(activityImage)
        Dim literal2 As LiteralControl = __BuildControl__control627()
        parser.AddParsedSubObject(literal2)
        Dim imageButton As ImageButton = __BuildControlImageButton1()
        parser.AddParsedSubObject(imageButton)
        Dim literal3 As LiteralControl = __BuildControl__control628()
        parser.AddParsedSubObject(literal3)
        Dim clearButton As LinkButton = __BuildControlClearFilterButton()
        parser.AddParsedSubObject(clearButton)
        Dim literal4 As LiteralControl = __BuildControl__control630()
        parser.AddParsedSubObject(literal4)
        ' The grid comes after the filter controls and before the action div, so the action row
        ' renders beneath the grid.
        Dim grid As Telerik.Web.UI.RadGrid = __BuildControlRadGrid2()
        parser.AddParsedSubObject(grid)
        Dim literal5 As LiteralControl = __BuildControl__control677()
        parser.AddParsedSubObject(literal5)
        ' Building the action div also builds and assigns GridActionsComboBox3, so that field is
        ' set as a side effect of building this panel.
        Dim actionsDiv As HtmlGenericControl = __BuildControlGridActions3()
        parser.AddParsedSubObject(actionsDiv)
        Dim literal6 As LiteralControl = __BuildControl__control691()
        parser.AddParsedSubObject(literal6)
        Me.__PageInspector_SetTraceData(New Object() {panel, Nothing, 152710, 9157, False})
        Return panel
    End Function

    ''' <summary>
    ''' Static markup placed between the recent-activity panel and the chart panel. It ends the grid
    ''' column, inserts a 5px spacer column and opens the chart column's table cell.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control692() As LiteralControl
        ' The final td is left open here. The chart panel renders inside it, and the literal from
        ' __BuildControl__control694 closes it, so these three pieces must stay together and in
        ' order.
        Dim literal As New LiteralControl(vbCrLf &
            "                        <!-- End of Recent Activity Grid -->" & vbCrLf &
            "                    </td>" & vbCrLf &
            "                    <!-- End of Grid Column -->" & vbCrLf &
            vbCrLf &
            "                    <!-- Beginning of Spacer Column -->" & vbCrLf &
            "                    <td>" & vbCrLf &
            "                        <img src=""/images/spacer.gif"" alt="""" style=""width: 5px;"" />" & vbCrLf &
            "                    </td>" & vbCrLf &
            "                    <!-- End of Spacer Column -->" & vbCrLf &
            "                    " & vbCrLf &
            "                    <!-- Beginning of Chart Column -->" & vbCrLf &
            "                    <td style=""vertical-align: top; text-align: center; width: 100%;"">" & vbCrLf &
            "                        ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 161867, 578, True})
        Return literal
    End Function

    ''' <summary>
    ''' Static chart markup. It has two wrappers, each pairing an empty 400px-high container with a
    ''' "No data to display" block that starts with display:none.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control693() As LiteralControl
        ' The placeholder divs are empty and the no-data blocks start hidden. Filling a chart or
        ' showing its no-data block needs client-side code that targets these element ids, so
        ' renaming an id breaks that link.
        Dim literal As New LiteralControl(vbCrLf &
            "                            " & vbCrLf &
            "                            <h3 style=""padding-top: 11px;""></h3>" & vbCrLf &
            "                            <div class=""chart-wrapper"">" & vbCrLf &
            "                                <div id=""password-strength-chart"" style=""height: 400px;""></div>" & vbCrLf &
            "                                <div id=""blank-strength-chart"" style=""display: none;"">" & vbCrLf &
            "                                    <h3 class=""home1"" style=""padding-top: 14px; font-size: 18px;"">Password Strength Summary</h3>" & vbCrLf &
            "                                    <br />" & vbCrLf &
            "                                    No data to display" & vbCrLf &
            "                                    <br /><br /><br />" & vbCrLf &
            vbCrLf &
            "                                </div>" & vbCrLf &
            "                            </div>" & vbCrLf &
            vbCrLf &
            "                            <div class=""chart-wrapper"">" & vbCrLf &
            "                                <div id=""top-activity-chart"" style=""height: 400px;""></div>" & vbCrLf &
            "                                <div id=""blank-activity-chart"" style=""display: none;"">" & vbCrLf &
            "                                    <h3 class=""home"" style=""padding-top: 14px; font-size: 18px;"">Most Active Users (past 30 days)</h3>" & vbCrLf &
            "                                    <br />" & vbCrLf &
            "                                    No data to display" & vbCrLf &
            "                                    <br /><br /><br />" & vbCrLf &
            "                                </div>" & vbCrLf &
            "                            </div>" & vbCrLf &
            "                        ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 162551, 1335, True})
        Return literal
    End Function

    ''' <summary>
    ''' Builds the chart AJAX panel, a 350px-wide container whose only child is the static chart
    ''' markup literal.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlChartPanel() As Telerik.Web.UI.RadAjaxPanel
        Dim panel As New Telerik.Web.UI.RadAjaxPanel()
        ChartPanel = panel
        panel.ApplyStyleSheetSkin(Me)
        panel.ID = "ChartPanel"
        ' Set as a raw attribute through IAttributeAccessor instead of a typed property, so the
        ' value reaches the control's attribute collection unchecked.
        CType(panel, IAttributeAccessor).SetAttribute("Scrolling", "None")
        ' View state is off; the panel holds only a fixed literal, so there is nothing to restore
        ' on postback, and any server-side changes to it last only for the current request.
        panel.EnableViewState = False
        ' 350.0 pixels becomes the panel's width, though the enclosing td asks for 100% width.
        Dim width As Unit = New Unit(350.0R, UnitType.Pixel)
        panel.Width = width
        Dim literal As LiteralControl = __BuildControl__control693()
        Dim parser As IParserAccessor = panel
        parser.AddParsedSubObject(literal)
        Me.__PageInspector_SetTraceData(New Object() {panel, Nothing, 162445, 1464, False})
        Return panel
    End Function

    ''' <summary>
    ''' Closes the chart column's td, the table row, the table and two enclosing divs. This is the
    ''' last child of MainPanel and balances tags opened in MainPanel's first literals.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control694() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf &
            "                        " & vbCrLf &
            "                    </td>" & vbCrLf &
            "                    <!-- End of Chart Column -->" & vbCrLf &
            "                </tr>" & vbCrLf &
            "            </table>" & vbCrLf &
            "        </div>" & vbCrLf &
            "        </div>" & vbCrLf &
            "        ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 163909, 190, True})
        Return literal
    End Function

    ''' <summary>
    ''' Builds the page's main AJAX panel, filling 100% of width and height. It adds children in
    ''' fixed order: search controls, a code block, two toolbar panels around the passwords panel,
    ''' then the recent-activity and chart panels, joined by markup literals.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlMainPanel() As Telerik.Web.UI.RadAjaxPanel
        Dim panel As New Telerik.Web.UI.RadAjaxPanel()
        ' MainPanel is assigned first, so the field exists before any of the many nested builders
        ' below run.
        MainPanel = panel
        panel.ApplyStyleSheetSkin(Me)
        panel.ID = "MainPanel"
        Dim size As Unit = New Unit(100.0R, UnitType.Percentage)
        panel.Width = size
        ' The same Unit variable is reused for height. Width already copied the first value, so
        ' overwriting it does not change the width.
        size = New Unit(100.0R, UnitType.Percentage)
        panel.Height = size
        panel.CssClass = "mainPanel"
        Dim literal1 As LiteralControl = __BuildControl__control123()
        ' Every child from here on is appended in call order. The literals carry opening and
        ' closing HTML tags, so the controls and literals must keep their alternation.
        Dim parser As IParserAccessor = panel
        parser.AddParsedSubObject(literal1)
        Dim searchBox As Telerik.Web.UI.RadTextBox = __BuildControlRadComboBox1()
        parser.AddParsedSubObject(searchBox)
        Dim literal2 As LiteralControl = __BuildControl__control124()
        parser.AddParsedSubObject(literal2)
        Dim loadingImage As Image = __BuildControlLoadingAnimation()
        parser.AddParsedSubObject(loadingImage)
        Dim literal3 As LiteralControl = __BuildControl__control125()
        parser.AddParsedSubObject(literal3)
        Dim searchButton As ImageButton = __BuildControlSearchButton()
        parser.AddParsedSubObject(searchButton)
        Dim literal4 As LiteralControl = __BuildControl__control126()
        parser.AddParsedSubObject(literal4)
        Dim eraseButton As ImageButton = __BuildControlEraseButton()
        parser.AddParsedSubObject(eraseButton)
        Dim literal5 As LiteralControl = __BuildControl__control127()
        parser.AddParsedSubObject(literal5)
        Dim imageButton As ImageButton = __BuildControlImg1()
        parser.AddParsedSubObject(imageButton)
        Dim literal6 As LiteralControl = __BuildControl__control128()
        parser.AddParsedSubObject(literal6)
        Dim linkButton As LinkButton = __BuildControlLinkButton2()
        parser.AddParsedSubObject(linkButton)
        Dim literal7 As LiteralControl = __BuildControl__control130()
        parser.AddParsedSubObject(literal7)
        ' The RadCodeBlock sits among the search controls and toolbars, so any script it renders
        ' comes out at this point in the panel's HTML.
        Dim codeBlock As Telerik.Web.UI.RadCodeBlock = __BuildControlRadCodeBlock2()
        parser.AddParsedSubObject(codeBlock)
        Dim literal8 As LiteralControl = __BuildControl__control153()
        parser.AddParsedSubObject(literal8)
        Dim toolbarPanel2 As Telerik.Web.UI.RadAjaxPanel = __BuildControlActionsToolbarPanel2()
        parser.AddParsedSubObject(toolbarPanel2)
        Dim literal9 As LiteralControl = __BuildControl__control203()
        parser.AddParsedSubObject(literal9)
        ' Each nested panel is fully built, including its own field assignments, before it is
        ' appended. When this builder returns, all inner page fields are set.
        Dim passwordsPanelControl As Telerik.Web.UI.RadAjaxPanel = __BuildControlPasswordsPanel()
        parser.AddParsedSubObject(passwordsPanelControl)
        Dim literal10 As LiteralControl = __BuildControl__control575()
        parser.AddParsedSubObject(literal10)
        Dim toolbarPanel As Telerik.Web.UI.RadAjaxPanel = __BuildControlActionsToolbarPanel()
        parser.AddParsedSubObject(toolbarPanel)
        Dim literal11 As LiteralControl = __BuildControl__control625()
        parser.AddParsedSubObject(literal11)
        ' The recent-activity panel and the chart panel below are separated by the literal that
        ' ends one table column and opens the next.
        Dim activityPanel As Telerik.Web.UI.RadAjaxPanel = __BuildControlRecentActivityPanel()
        parser.AddParsedSubObject(activityPanel)
        Dim literal12 As LiteralControl = __BuildControl__control692()
        parser.AddParsedSubObject(literal12)
        ' The chart panel renders inside the td opened by the preceding literal and closed by the
        ' following one.
        Dim chartPanelControl As Telerik.Web.UI.RadAjaxPanel = __BuildControlChartPanel()
        parser.AddParsedSubObject(chartPanelControl)
        Dim literal13 As LiteralControl = __BuildControl__control694()
        parser.AddParsedSubObject(literal13)
        Me.__PageInspector_SetTraceData(New Object() {panel, Nothing, 41001, 123121, False})
        Return panel
    End Function

    ''' <summary>
    ''' Two line breaks of whitespace following the main panel.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control695() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & vbCrLf)
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 164122, 4, True})
        Return literal
    End Function

    ''' <summary>
    ''' Creates RadCodeBlock4 and registers a render delegate instead of adding parsed children. Its
    ''' whole output comes from __RenderRadCodeBlock4 at render time, so session values are read on
    ''' every render, not at build time.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRadCodeBlock4() As Telerik.Web.UI.RadCodeBlock
        Dim codeBlock As New Telerik.Web.UI.RadCodeBlock()
        RadCodeBlock4 = codeBlock
        codeBlock.ID = "RadCodeBlock4"
        ' SetRenderMethodDelegate makes the control call this method when it renders; the
        ' parameterContainer argument passed in is not used by the method.
        codeBlock.SetRenderMethodDelegate(New RenderMethod(AddressOf __RenderRadCodeBlock4))
        Me.__PageInspector_SetTraceData(New Object() {codeBlock, Nothing, 164126, 4997, False})
        Return codeBlock
    End Function

    ''' <summary>
    ''' Writes an inline script that opens a createCharts function and embeds two session values as
    ''' JavaScript values. The remaining script text comes from a stored UTF-8 resource block. Every
    ''' write is wrapped in a paired begin/end render-trace call.
    ''' </summary>
    Private Sub __RenderRadCodeBlock4(__w As HtmlTextWriter, parameterContainer As Control)
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 164182, 73, True})
        ' The output stops inside a single-quoted JavaScript string, so the next write supplies
        ' the UserID value and the one after it closes the quote.
        __w.Write(vbCrLf & "    <script>" & vbCrLf & vbCrLf & "    function createCharts() {" & vbCrLf & vbCrLf & "        var UserID = '")
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 164255, 41, False})
        ' Backslashes are doubled so they survive inside the single-quoted JavaScript string. For
        ' example, a UserID of DOMAIN\jsmith is written as DOMAIN\\jsmith, which the browser reads
        ' back as DOMAIN\jsmith. This needs Session("UserID") to hold a string, because the
        ' late-bound Replace call fails when there is no value.
        __w.Write(Session("UserID").Replace("\", "\\"))
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 164296, 29, True})
        __w.Write("';" & vbCrLf & "        var WebCharts = '")
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 164325, 25, False})
        ' WebCharts is written between quotes exactly as stored in session, with no escaping
        ' applied.
        __w.Write(Session("WebCharts"))
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/passwords/shared/viewpasswords.aspx", 164350, 4750, True})
        ' Writes the rest of the script from a UTF-8 resource block identified by the given offset
        ' and length arguments. This includes the end of the createCharts function and the closing
        ' script tag.
        Me.WriteUTF8ResourceString(__w, 26667, 4750, True)
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
    End Sub

    ''' <summary>
    ''' Opens the hidden-fields section with an HTML comment and whitespace.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control696() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "         <!-- Beginning Hidden Fields -->" & vbCrLf & vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 169123, 55, True})
        Return literal
    End Function

    ''' <summary>
    ''' Creates the UserName_Visible checkbox and stores it in the page field of the same name.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUserName_Visible() As CheckBox
        Dim box As New CheckBox()
        UserName_Visible = box
        box.ApplyStyleSheetSkin(Me)
        box.ID = "UserName_Visible"
        ' With Visible set to False the checkbox renders no HTML, so its Checked state can only be
        ' read or set by server code during the request.
        box.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {box, Nothing, 169178, 69, False})
        Return box
    End Function

    ''' <summary>
    ''' Whitespace literal placed between two hidden checkboxes.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control697() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 169247, 10, True})
        Return literal
    End Function

    ''' <summary>
    ''' Same hidden server-side flag pattern as UserName_Visible, for Description_Visible. It is
    ''' kept in the page field, skinned, and not rendered.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlDescription_Visible() As CheckBox
        Dim box As New CheckBox()
        Description_Visible = box
        box.ApplyStyleSheetSkin(Me)
        box.ID = "Description_Visible"
        box.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {box, Nothing, 169257, 72, False})
        Return box
    End Function

    ''' <summary>
    ''' Whitespace literal separating the Description_Visible and GenericField1_Visible checkboxes.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control698() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 169329, 10, True})
        Return literal
    End Function

    ''' <summary>
    ''' Hidden GenericField1_Visible checkbox, built exactly like the other two flags. It is
    ''' invisible to the browser and reachable only through its page field.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlGenericField1_Visible() As CheckBox
        Dim box As New CheckBox()
        GenericField1_Visible = box
        box.ApplyStyleSheetSkin(Me)
        box.ID = "GenericField1_Visible"
        box.Visible = False
        Me.__PageInspector_SetTraceData(New Object() {box, Nothing, 169339, 74, False})
        Return box
    End Function
End Class
End Namespace
