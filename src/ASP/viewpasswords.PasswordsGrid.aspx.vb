Option Strict On
Option Explicit On


Namespace ASP
Partial Public Class passwords_shared_viewpasswords_aspx




    ''' <summary>
    ''' Builds the Managed column over PasswordResetEnabled: a Boolean template column with cells
    ''' from __BuildControl__control552. It is centred, has a 50 px header, and can be neither moved
    ''' nor filtered.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control551() As Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl As New Telerik.Web.UI.GridTemplateColumn

        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control552), Nothing)

        __ctrl.DataField = "PasswordResetEnabled"

        __ctrl.UniqueName = "PasswordResetEnabled"

        __ctrl.SortExpression = "PasswordResetEnabled"

        __ctrl.HeaderText = "Managed"

        ' DataType Boolean tells the grid how to treat the field when sorting on SortExpression,
        ' which uses the same PasswordResetEnabled name.
        __ctrl.DataType = GetType(Boolean)

        __ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center

        __ctrl.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center

        __ctrl.HeaderStyle.Width = New System.Web.UI.WebControls.Unit(50, System.Web.UI.WebControls.UnitType.Pixel)

        ' Reorderable False keeps this column out of the column drag-reordering that
        ' __BuildControl__control569 turns on for the grid.
        __ctrl.Reorderable = False

        __ctrl.AllowFiltering = False

        ' This call comes after the centring above, so any alignment __BuildControl__control566
        ' sets on ItemStyle replaces it.
        Me.__BuildControl__control566(__ctrl.ItemStyle)

        Return __ctrl

    End Function

    ''' <summary>
    ''' Builds the Expiry Date column: bound, sorted and named on ExpiryDate, 140 px wide, and fixed
    ''' in position.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control567() As Telerik.Web.UI.GridDateTimeColumn

        Dim __ctrl As New Telerik.Web.UI.GridDateTimeColumn

        __ctrl.DataField = "ExpiryDate"

        __ctrl.HeaderText = "Expiry Date"

        __ctrl.SortExpression = "ExpiryDate"

        __ctrl.UniqueName = "ExpiryDate"

        __ctrl.DataType = GetType(DateTime)

        __ctrl.ItemStyle.Width = New System.Web.UI.WebControls.Unit(140, System.Web.UI.WebControls.UnitType.Pixel)

        __ctrl.HeaderStyle.Width = New System.Web.UI.WebControls.Unit(140, System.Web.UI.WebControls.UnitType.Pixel)

        ' The 110 px filter box sits inside the 140 px width given to both header and items.
        __ctrl.FilterControlWidth = New System.Web.UI.WebControls.Unit(110, System.Web.UI.WebControls.UnitType.Pixel)

        __ctrl.Reorderable = False

        ' AutoPostBackOnFilter False means the filter applies when a function is picked from the
        ' filter menu, not when the box is edited.
        __ctrl.AutoPostBackOnFilter = False

        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains

        Return __ctrl

    End Function

    ''' <summary>
    ''' Adds every column of the master table view to __ctrl. All 68 locals are assigned and added
    ''' exactly once. The grid shows columns in the order of the Add calls, not in the order of the
    ''' variable numbers.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control206(ByVal __ctrl As Telerik.Web.UI.GridColumnCollection)

        Dim column1 As Telerik.Web.UI.GridTemplateColumn = Me.__BuildControl__control207

        __ctrl.Add(column1)

        Dim column2 As Telerik.Web.UI.GridTemplateColumn

        Dim column3 As Telerik.Web.UI.GridTemplateColumn

        Dim column4 As Telerik.Web.UI.GridDateTimeColumn

        Dim column5 As Telerik.Web.UI.GridTemplateColumn

        Dim column6 As Telerik.Web.UI.GridTemplateColumn

        Dim column7 As Telerik.Web.UI.GridTemplateColumn

        Dim column8 As Telerik.Web.UI.GridTemplateColumn

        Dim column9 As Telerik.Web.UI.GridDateTimeColumn

        Dim column10 As Telerik.Web.UI.GridTemplateColumn

        Dim column11 As Telerik.Web.UI.GridTemplateColumn

        ' column12, built by __BuildControl__control232, is the second column added, while column2
        ' ends up tenth.
        Dim column12 As Telerik.Web.UI.GridTemplateColumn = Me.__BuildControl__control232

        __ctrl.Add(column12)

        Dim column13 As Telerik.Web.UI.GridTemplateColumn

        Dim column14 As Telerik.Web.UI.GridTemplateColumn

        Dim column15 As Telerik.Web.UI.GridDateTimeColumn

        Dim column16 As Telerik.Web.UI.GridTemplateColumn

        Dim column17 As Telerik.Web.UI.GridTemplateColumn

        Dim column18 As Telerik.Web.UI.GridTemplateColumn

        Dim column19 As Telerik.Web.UI.GridTemplateColumn

        Dim column20 As Telerik.Web.UI.GridDateTimeColumn

        Dim column21 As Telerik.Web.UI.GridTemplateColumn

        Dim column22 As Telerik.Web.UI.GridTemplateColumn

        ' This client-select column is the third column. Because UseClientSelectColumnOnly is set
        ' in __BuildControl__control570, its checkboxes are the only way to select rows, and
        ' AllowMultiRowSelection lets several be checked at once.
        Dim column23 As Telerik.Web.UI.GridClientSelectColumn = Me.__BuildControl__control236

        __ctrl.Add(column23)

        Dim column24 As Telerik.Web.UI.GridTemplateColumn

        Dim column25 As Telerik.Web.UI.GridTemplateColumn

        Dim column26 As Telerik.Web.UI.GridDateTimeColumn

        Dim column27 As Telerik.Web.UI.GridTemplateColumn

        Dim column28 As Telerik.Web.UI.GridTemplateColumn

        Dim column29 As Telerik.Web.UI.GridTemplateColumn

        Dim column30 As Telerik.Web.UI.GridTemplateColumn

        Dim column31 As Telerik.Web.UI.GridDateTimeColumn

        Dim column32 As Telerik.Web.UI.GridTemplateColumn

        Dim column33 As Telerik.Web.UI.GridTemplateColumn

        Dim column34 As Telerik.Web.UI.GridTemplateColumn = Me.__BuildControl__control237

        __ctrl.Add(column34)

        Dim column35 As Telerik.Web.UI.GridTemplateColumn

        Dim column36 As Telerik.Web.UI.GridTemplateColumn

        Dim column37 As Telerik.Web.UI.GridDateTimeColumn

        Dim column38 As Telerik.Web.UI.GridTemplateColumn

        Dim column39 As Telerik.Web.UI.GridTemplateColumn

        Dim column40 As Telerik.Web.UI.GridTemplateColumn

        Dim column41 As Telerik.Web.UI.GridTemplateColumn

        Dim column42 As Telerik.Web.UI.GridDateTimeColumn

        Dim column43 As Telerik.Web.UI.GridTemplateColumn

        Dim column44 As Telerik.Web.UI.GridTemplateColumn

        Dim column45 As Telerik.Web.UI.GridTemplateColumn = Me.__BuildControl__control255

        __ctrl.Add(column45)

        Dim column46 As Telerik.Web.UI.GridTemplateColumn

        Dim column47 As Telerik.Web.UI.GridTemplateColumn

        Dim column48 As Telerik.Web.UI.GridDateTimeColumn

        Dim column49 As Telerik.Web.UI.GridTemplateColumn

        Dim column50 As Telerik.Web.UI.GridTemplateColumn

        Dim column51 As Telerik.Web.UI.GridTemplateColumn

        Dim column52 As Telerik.Web.UI.GridTemplateColumn

        Dim column53 As Telerik.Web.UI.GridDateTimeColumn

        Dim column54 As Telerik.Web.UI.GridTemplateColumn

        Dim column55 As Telerik.Web.UI.GridTemplateColumn

        Dim column56 As Telerik.Web.UI.GridTemplateColumn = Me.__BuildControl__control260

        __ctrl.Add(column56)

        Dim column57 As Telerik.Web.UI.GridTemplateColumn

        Dim column58 As Telerik.Web.UI.GridTemplateColumn

        Dim column59 As Telerik.Web.UI.GridTemplateColumn

        Dim column60 As Telerik.Web.UI.GridDateTimeColumn

        Dim column61 As Telerik.Web.UI.GridTemplateColumn

        Dim column62 As Telerik.Web.UI.GridTemplateColumn

        Dim column63 As Telerik.Web.UI.GridTemplateColumn

        Dim column64 As Telerik.Web.UI.GridTemplateColumn

        Dim column65 As Telerik.Web.UI.GridDateTimeColumn

        ' Columns 66, 67 and 68 become the seventh to ninth columns, ahead of the run that starts
        ' with column2.
        Dim column66 As Telerik.Web.UI.GridTemplateColumn = Me.__BuildControl__control269

        __ctrl.Add(column66)

        Dim column67 As Telerik.Web.UI.GridTemplateColumn = Me.__BuildControl__control272

        __ctrl.Add(column67)

        Dim column68 As Telerik.Web.UI.GridTemplateColumn = Me.__BuildControl__control275

        __ctrl.Add(column68)

        ' From here the remaining columns are added in ascending builder number, skipping those
        ' already added, so column2 becomes the tenth column and column65 the last.
        column2 = Me.__BuildControl__control281

        __ctrl.Add(column2)

        column3 = Me.__BuildControl__control288

        __ctrl.Add(column3)

        column4 = Me.__BuildControl__control291

        __ctrl.Add(column4)

        column5 = Me.__BuildControl__control292

        __ctrl.Add(column5)

        column6 = Me.__BuildControl__control295

        __ctrl.Add(column6)

        column7 = Me.__BuildControl__control301

        __ctrl.Add(column7)

        column8 = Me.__BuildControl__control308

        __ctrl.Add(column8)

        column9 = Me.__BuildControl__control311

        __ctrl.Add(column9)

        column10 = Me.__BuildControl__control312

        __ctrl.Add(column10)

        column11 = Me.__BuildControl__control315

        __ctrl.Add(column11)

        column13 = Me.__BuildControl__control321

        __ctrl.Add(column13)

        column14 = Me.__BuildControl__control328

        __ctrl.Add(column14)

        column15 = Me.__BuildControl__control331

        __ctrl.Add(column15)

        column16 = Me.__BuildControl__control332

        __ctrl.Add(column16)

        column17 = Me.__BuildControl__control335

        __ctrl.Add(column17)

        column18 = Me.__BuildControl__control341

        __ctrl.Add(column18)

        column19 = Me.__BuildControl__control348

        __ctrl.Add(column19)

        column20 = Me.__BuildControl__control351

        __ctrl.Add(column20)

        column21 = Me.__BuildControl__control352

        __ctrl.Add(column21)

        column22 = Me.__BuildControl__control355

        __ctrl.Add(column22)

        column24 = Me.__BuildControl__control361

        __ctrl.Add(column24)

        column25 = Me.__BuildControl__control368

        __ctrl.Add(column25)

        column26 = Me.__BuildControl__control371

        __ctrl.Add(column26)

        column27 = Me.__BuildControl__control372

        __ctrl.Add(column27)

        column28 = Me.__BuildControl__control375

        __ctrl.Add(column28)

        column29 = Me.__BuildControl__control381

        __ctrl.Add(column29)

        column30 = Me.__BuildControl__control388

        __ctrl.Add(column30)

        column31 = Me.__BuildControl__control391

        __ctrl.Add(column31)

        column32 = Me.__BuildControl__control392

        __ctrl.Add(column32)

        column33 = Me.__BuildControl__control395

        __ctrl.Add(column33)

        column35 = Me.__BuildControl__control401

        __ctrl.Add(column35)

        column36 = Me.__BuildControl__control408

        __ctrl.Add(column36)

        column37 = Me.__BuildControl__control411

        __ctrl.Add(column37)

        column38 = Me.__BuildControl__control412

        __ctrl.Add(column38)

        column39 = Me.__BuildControl__control415

        __ctrl.Add(column39)

        column40 = Me.__BuildControl__control421

        __ctrl.Add(column40)

        column41 = Me.__BuildControl__control428

        __ctrl.Add(column41)

        column42 = Me.__BuildControl__control431

        __ctrl.Add(column42)

        column43 = Me.__BuildControl__control432

        __ctrl.Add(column43)

        column44 = Me.__BuildControl__control435

        __ctrl.Add(column44)

        column46 = Me.__BuildControl__control441

        __ctrl.Add(column46)

        column47 = Me.__BuildControl__control448

        __ctrl.Add(column47)

        column48 = Me.__BuildControl__control451

        __ctrl.Add(column48)

        column49 = Me.__BuildControl__control452

        __ctrl.Add(column49)

        column50 = Me.__BuildControl__control455

        __ctrl.Add(column50)

        column51 = Me.__BuildControl__control461

        __ctrl.Add(column51)

        column52 = Me.__BuildControl__control468

        __ctrl.Add(column52)

        column53 = Me.__BuildControl__control471

        __ctrl.Add(column53)

        column54 = Me.__BuildControl__control472

        __ctrl.Add(column54)

        column55 = Me.__BuildControl__control476

        __ctrl.Add(column55)

        column57 = Me.__BuildControl__control483

        __ctrl.Add(column57)

        ' The Password column from __BuildControl__control486 lands at position 61. Password
        ' Strength (column59) follows at 62 and Password Last Updated (column60) at 63.
        column58 = Me.__BuildControl__control486

        __ctrl.Add(column58)

        column59 = Me.__BuildControl__control512

        __ctrl.Add(column59)

        column60 = Me.__BuildControl__control517

        __ctrl.Add(column60)

        column61 = Me.__BuildControl__control518

        __ctrl.Add(column61)

        column62 = Me.__BuildControl__control536

        __ctrl.Add(column62)

        column63 = Me.__BuildControl__control544

        __ctrl.Add(column63)

        ' The Managed and Expiry Date columns built above take the last two positions, 67 and 68.
        column64 = Me.__BuildControl__control551

        __ctrl.Add(column64)

        column65 = Me.__BuildControl__control567

        __ctrl.Add(column65)

    End Sub

    ''' <summary>
    ''' Configures the master table view in a fixed order: data keys, then pager, then columns.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control205(ByVal __ctrl As Telerik.Web.UI.GridTableView)

        Dim tableView As Telerik.Web.UI.GridTableView = __ctrl

        ' The grid keeps these 29 field values for each row as data keys, so server code can read
        ' them back for a row after postback. Each name is read from the bound data for every row.
        tableView.DataKeyNames = New String() {"PasswordID", "Title", "PasswordList", "Permissions", "FavoritePasswordID", "PasswordACLID", "DocumentID", "LinkID", "Description", "UserName", "PasswordStrength", "PasswordResetEnabled", "TreePath", "ValidationScriptID", "AccountType", "CheckInAt", "RequiresCheckOut", "CheckOutUserID", "CheckOutUserName", "ChangeOnCheckin", "PropagatePermissions", "HostID", "QueuedAt", "Unmanaged", "HeartbeatEnabled", "Notes", "SiteID", "ProvideAccessReason", "SessionRecording"}

        ' NextPrev mode shows only previous and next pager buttons, without page numbers.
        __ctrl.PagerStyle.Mode = Telerik.Web.UI.GridPagerMode.NextPrev

        Me.__BuildControl__control206(__ctrl.Columns)

    End Sub

    ''' <summary>
    ''' Turns off case sensitivity, which the grid applies to text filtering as well as grouping.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control568(ByVal __ctrl As Telerik.Web.UI.GridGroupingSettings)

        __ctrl.CaseSensitive = False

    End Sub

    ''' <summary>
    ''' Row selection is allowed, but UseClientSelectColumnOnly means clicking a row does not select
    ''' it; only the client-select column's checkbox does.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control570(ByVal __ctrl As Telerik.Web.UI.GridSelecting)

        __ctrl.AllowRowSelect = True

        __ctrl.UseClientSelectColumnOnly = True

    End Sub

    ''' <summary>
    ''' Columns can be resized by dragging or resized to fit, but rows cannot be resized. The grid
    ''' width and cell clipping stay unchanged during a resize, and the new size is applied when the
    ''' drag ends rather than live.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control571(ByVal __ctrl As Telerik.Web.UI.GridResizing)

        __ctrl.AllowResizeToFit = True

        __ctrl.AllowColumnResize = True

        __ctrl.AllowRowResize = False

        __ctrl.ResizeGridOnColumnResize = False

        __ctrl.ClipCellContentOnResize = False

        __ctrl.EnableRealTimeResize = False

    End Sub

    ''' <summary>
    ''' Column drag-reordering is enabled, and because ReorderColumnsOnClient is False, each reorder
    ''' posts back to the server. The Reorder method moves the dragged column into place instead of
    ''' swapping it with the target. Columns with Reorderable False, such as Managed and Expiry
    ''' Date, stay put.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control569(ByVal __ctrl As Telerik.Web.UI.GridClientSettings)

        __ctrl.AllowColumnsReorder = True

        __ctrl.ReorderColumnsOnClient = False

        __ctrl.ColumnsReorderMethod = Telerik.Web.UI.GridClientSettings.GridColumnsReorderMethod.Reorder

        __ctrl.EnableRowHoverStyle = True

        ' Selecting and resizing settings are applied through their own builders after the reorder
        ' options.
        Me.__BuildControl__control570(__ctrl.Selecting)

        Me.__BuildControl__control571(__ctrl.Resizing)

    End Sub

    ''' <summary>
    ''' Filter-menu collapse animation: OutQuint easing over 200 milliseconds.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control573(ByVal __ctrl As Telerik.Web.UI.AnimationSettings)

        __ctrl.Type = Telerik.Web.UI.AnimationType.OutQuint

        __ctrl.Duration = 200

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control572(ByVal __ctrl As Telerik.Web.UI.GridFilterMenu)

        __ctrl.Skin = "Metro"

        __ctrl.EnableTheming = True

        Me.__BuildControl__control573(__ctrl.CollapseAnimation)

    End Sub

    ''' <summary>
    ''' Builds RadGrid1 and stores it in the page field before configuring it, so page code and the
    ''' nested builders all work on this same instance.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRadGrid1() As Telerik.Web.UI.RadGrid

        Dim __ctrl As New Telerik.Web.UI.RadGrid

        Me.RadGrid1 = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "RadGrid1"

        __ctrl.AllowPaging = True

        __ctrl.AllowSorting = True

        __ctrl.Skin = "Metro"

        ' AutoGenerateColumns False means only the columns added in __BuildControl__control206
        ' appear, not one column per data field.
        __ctrl.AutoGenerateColumns = False

        __ctrl.Attributes("AllowColumnResize") = "True"

        __ctrl.ShowStatusBar = True

        ' With LINQ expressions off, the grid builds filter expressions in its non-LINQ string
        ' form, and that form is what code reading the table view's FilterExpression sees.
        __ctrl.EnableLinqExpressions = False

        __ctrl.AllowMultiRowSelection = True

        ' The master table view is configured first. Once this call returns, all columns exist,
        ' including the client-select column that the selection settings rely on.
        Me.__BuildControl__control205(__ctrl.MasterTableView)

        Me.__BuildControl__control568(__ctrl.GroupingSettings)

        Me.__BuildControl__control569(__ctrl.ClientSettings)

        Me.__BuildControl__control572(__ctrl.FilterMenu)

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 55294, 90262, False})

        Return __ctrl

    End Function

    ''' <summary>
    ''' Whitespace that follows RadGrid1 inside PasswordsPanel.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control574() As System.Web.UI.LiteralControl

        Dim __ctrl As New System.Web.UI.LiteralControl(vbCrLf & "                        ")

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 145556, 26, True})

        Return __ctrl

    End Function

    ''' <summary>
    ''' Builds PasswordsPanel, a RadAjaxPanel holding a leading literal, RadGrid1 and trailing
    ''' whitespace. Postbacks from controls inside it, such as grid commands and the row image
    ''' buttons, run as AJAX updates of the panel.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlPasswordsPanel() As Telerik.Web.UI.RadAjaxPanel

        Dim __ctrl As New Telerik.Web.UI.RadAjaxPanel

        ' Stored in the page field before any children are added, so the field refers to this
        ' panel from the start.
        Me.PasswordsPanel = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "PasswordsPanel"

        Dim literal As System.Web.UI.LiteralControl = Me.__BuildControl__control204

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl

        __parser.AddParsedSubObject(literal)

        Dim grid As Telerik.Web.UI.RadGrid = Me.__BuildControlRadGrid1

        __parser.AddParsedSubObject(grid)

        Dim literal1 As System.Web.UI.LiteralControl = Me.__BuildControl__control574

        __parser.AddParsedSubObject(literal1)

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 55211, 90394, False})

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control575() As System.Web.UI.LiteralControl

        Dim __ctrl As New System.Web.UI.LiteralControl(vbCrLf & "                        ")

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 145605, 26, True})

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control576() As System.Web.UI.LiteralControl

        Dim __ctrl As New System.Web.UI.LiteralControl(vbCrLf & "                        ")

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 145713, 26, True})

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control577() As System.Web.UI.LiteralControl

        Dim __ctrl As New System.Web.UI.LiteralControl(vbCrLf & "                            ")

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 145822, 30, True})

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control578() As System.Web.UI.LiteralControl

        Dim __ctrl As New System.Web.UI.LiteralControl(vbCrLf & "                                ")

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 145915, 34, True})

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control579() As System.Web.UI.LiteralControl

        Dim __ctrl As New System.Web.UI.LiteralControl("Add")

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 146038, 3, True})

        Return __ctrl

    End Function

    ''' <summary>
    ''' Builds AddButton, a link button whose visible text "Add" comes from its literal child.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlAddButton() As System.Web.UI.WebControls.LinkButton

        Dim __ctrl As New System.Web.UI.WebControls.LinkButton

        Me.AddButton = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "AddButton"

        __ctrl.CssClass = "stLink"

        ' CausesValidation False lets the postback go ahead without running the page's validators.
        __ctrl.CausesValidation = False

        Dim literal As System.Web.UI.LiteralControl = Me.__BuildControl__control579

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl

        __parser.AddParsedSubObject(literal)

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 145949, 109, False})

        Return __ctrl

    End Function

    ''' <summary>
    ''' Separator written after the Add link: a pipe between two non-breaking spaces, then
    ''' whitespace.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control580() As System.Web.UI.LiteralControl

        Dim __ctrl As New System.Web.UI.LiteralControl("&nbsp;|&nbsp;" & vbCrLf & "                            ")

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 146058, 43, True})

        Return __ctrl

    End Function

    ''' <summary>
    ''' Builds the ModifyActions div holding whitespace, AddButton and a pipe separator. Because the
    ''' div is stored in a field, page code can show or hide the button and its separator together.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlModifyActions() As System.Web.UI.HtmlControls.HtmlGenericControl

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlGenericControl("div")

        Me.ModifyActions = __ctrl

        __ctrl.ID = "ModifyActions"

        ' Set as a raw style attribute, so the div flows inline with the surrounding text instead
        ' of starting a new block.
        __ctrl.Attributes("style") = "display:inline;"

        Dim literal As System.Web.UI.LiteralControl = Me.__BuildControl__control578

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl

        __parser.AddParsedSubObject(literal)

        Dim linkButton1 As System.Web.UI.WebControls.LinkButton = Me.__BuildControlAddButton

        __parser.AddParsedSubObject(linkButton1)

        Dim literal1 As System.Web.UI.LiteralControl = Me.__BuildControl__control580

        __parser.AddParsedSubObject(literal1)

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 145852, 255, False})

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control581() As System.Web.UI.LiteralControl

        Dim __ctrl As New System.Web.UI.LiteralControl(vbCrLf & "                            ")

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 146107, 30, True})

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control582() As System.Web.UI.LiteralControl

        Dim __ctrl As New System.Web.UI.LiteralControl("Documents")

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 146232, 9, True})

        Return __ctrl

    End Function

    ''' <summary>
    ''' Builds DocumentsButton, a "Documents" link button that posts back without validation and has
    ''' no client script.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlDocumentsButton() As System.Web.UI.WebControls.LinkButton

        Dim __ctrl As New System.Web.UI.WebControls.LinkButton

        Me.DocumentsButton = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "DocumentsButton"

        __ctrl.CssClass = "stLink"

        __ctrl.CausesValidation = False

        Dim literal As System.Web.UI.LiteralControl = Me.__BuildControl__control582

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl

        __parser.AddParsedSubObject(literal)

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 146137, 121, False})

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control583() As System.Web.UI.LiteralControl

        Dim __ctrl As New System.Web.UI.LiteralControl("&nbsp;|&nbsp;" & vbCrLf & "                            ")

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 146258, 43, True})

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control584() As System.Web.UI.LiteralControl

        Dim __ctrl As New System.Web.UI.LiteralControl("Permalink")

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 146455, 9, True})

        Return __ctrl

    End Function

    ''' <summary>
    ''' Builds PermalinkButton. Its client script calls openPasswordListPermalink and then returns
    ''' false, which cancels the postback, so no server Click event runs for it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlPermalinkButton() As System.Web.UI.WebControls.LinkButton

        Dim __ctrl As New System.Web.UI.WebControls.LinkButton

        Me.PermalinkButton = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "PermalinkButton"

        __ctrl.CssClass = "stLink"

        __ctrl.CausesValidation = False

        ' Removing "return false;" would let the click post back after the script runs.
        __ctrl.OnClientClick = "openPasswordListPermalink(); return false;"

        Dim literal As System.Web.UI.LiteralControl = Me.__BuildControl__control584

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl

        __parser.AddParsedSubObject(literal)

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 146301, 180, False})

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control585() As System.Web.UI.LiteralControl

        Dim __ctrl As New System.Web.UI.LiteralControl("&nbsp;|&nbsp;" & vbCrLf & "                            ")

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 146481, 43, True})

        Return __ctrl

    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control586() As System.Web.UI.LiteralControl

        Dim __ctrl As New System.Web.UI.LiteralControl(vbCrLf & "                                ")

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 146585, 34, True})

        Return __ctrl

    End Function

End Class
End Namespace
