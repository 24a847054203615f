' Stand-in for the commercial UI control library, written from the page's calls: the data grid.
' Data comes from NeedDataSource (first load, at PreRender, and on Rebind, unless the page set
' DataSource itself since the last binding, as FilterAuditingByUser does); sorting, the
' FilterExpression (DataView row-filter syntax) and paging are applied to the DataTable here.
' Rows are naming containers added to the grid before binding; on a postback they are rebuilt
' from view state (same IDs), so controls in rows raise their events. Rendered as a table.
Namespace Telerik.Web.UI
    Public Enum GridItemType
        FilteringItem
        Item
    End Enum

    Public Enum GridSortOrder
        None
        Ascending
        Descending
    End Enum

    Public Enum GridPagerMode
        NextPrev
        NumericPages
        Slider
    End Enum

    Public Enum GridKnownFunction
        NoFilter
        Contains
    End Enum

    Public Class GridGroupingSettings
        Public Property CaseSensitive As Boolean
    End Class

    Public Class GridSelecting
        Public Property AllowRowSelect As Boolean
        Public Property UseClientSelectColumnOnly As Boolean
    End Class

    Public Class GridResizing
        Public Property AllowResizeToFit As Boolean
        Public Property AllowColumnResize As Boolean
        Public Property AllowRowResize As Boolean
        Public Property ResizeGridOnColumnResize As Boolean
        Public Property ClipCellContentOnResize As Boolean
        Public Property EnableRealTimeResize As Boolean
    End Class

    Public Class GridClientSettings
        Public Enum GridColumnsReorderMethod
            Reorder
        End Enum
        Public Property AllowColumnsReorder As Boolean
        Public Property ReorderColumnsOnClient As Boolean
        Public Property EnableRowHoverStyle As Boolean
        Public Property ColumnsReorderMethod As GridColumnsReorderMethod
        Public ReadOnly Property Selecting As New GridSelecting
        Public ReadOnly Property Resizing As New GridResizing
    End Class

    Public MustInherit Class GridColumn
        Friend ReadOnly State As New StateBag
        Public Property UniqueName As String = ""
        Public Property HeaderText As String = ""
        Public Property SortExpression As String = ""
        Public Property DataField As String ' Nothing until set, so an empty name matches no column
        Public Property DataType As Type
        Public Property AutoPostBackOnFilter As Boolean
        ''' <summary>
        ''' CurrentFilterFunction is never read here, and this stub offers only NoFilter and
        ''' Contains, where the library has many more filter functions.
        ''' </summary>
        Public Property CurrentFilterFunction As GridKnownFunction
        Public Property AllowFiltering As Boolean = True
        Public Property Reorderable As Boolean
        Public Property FilterControlWidth As Unit
        Public ReadOnly Property HeaderStyle As New TableItemStyle
        Public ReadOnly Property ItemStyle As New TableItemStyle

        Public Property Visible As Boolean
            Get
                Return If(State("Visible"), True)
            End Get
            Set(value As Boolean)
                State("Visible") = value
            End Set
        End Property

        Public Property Display As Boolean
            Get
                Return If(State("Display"), True)
            End Get
            Set(value As Boolean)
                State("Display") = value
            End Set
        End Property

        Friend Overridable Sub InitializeCell(cell As TableCell)
        End Sub

        Friend Overridable Sub BindCell(cell As TableCell, dataItem As Object)
        End Sub
    End Class

    Public Class GridTemplateColumn
        Inherits GridColumn
        Public Property ItemTemplate As ITemplate
        Friend Overrides Sub InitializeCell(cell As TableCell)
            If ItemTemplate IsNot Nothing Then ItemTemplate.InstantiateIn(cell)
        End Sub
    End Class

    Public Class GridBoundColumn
        Inherits GridColumn
        Public Property ConvertEmptyStringToNull As Boolean

        Public Property DataFormatString As String
            Get
                Return If(CStr(State("Format")), "")
            End Get
            Set(value As String)
                State("Format") = value
            End Set
        End Property

        Friend Overrides Sub BindCell(cell As TableCell, dataItem As Object)
            Dim v = DataBinder.GetPropertyValue(dataItem, DataField)
            ' Text stored for a typed column (a date generic field) is read as that type, so its format applies.
            If TypeOf v Is String AndAlso DataType IsNot Nothing AndAlso DataType IsNot GetType(String) Then
                Try
                    v = Convert.ChangeType(v, DataType, Globalization.CultureInfo.InvariantCulture)
                Catch ex As FormatException
                End Try
            End If
            Dim s = If(v Is Nothing OrElse IsDBNull(v), "", If(DataFormatString = "", v.ToString(), String.Format(DataFormatString, v)))
            cell.Text = If(s = "", "&nbsp;", s)
        End Sub
    End Class

    ''' <summary>
    ''' Binds, formats and filters exactly like a bound column, with a plain text box in the filter
    ''' row, where the library gives a date picker.
    ''' </summary>
    Public Class GridDateTimeColumn
        Inherits GridBoundColumn
    End Class

    ' Its cells get a checkbox per row at render time; ticked rows make up RadGrid.SelectedItems.
    Public Class GridClientSelectColumn
        Inherits GridColumn
    End Class

    Public Class GridColumnCollection
        Inherits ObjectModel.Collection(Of GridColumn)
        Public Function FindByUniqueName(uniqueName As String) As GridColumn
            Return Me.FirstOrDefault(Function(c) c.UniqueName = uniqueName)
        End Function
    End Class

    Public Class GridItem
        Inherits TableRow
        Implements INamingContainer, IDataItemContainer
        Friend _dataItem As Object

        Friend Sub New(owner As GridTableView, index As Integer)
            OwnerTableView = owner : ItemIndex = index
        End Sub

        Public ReadOnly Property OwnerTableView As GridTableView
        Public ReadOnly Property ItemIndex As Integer

        Public ReadOnly Property DataItem As Object Implements IDataItemContainer.DataItem
            Get
                Return _dataItem
            End Get
        End Property

        Private ReadOnly Property DataItemIndex As Integer Implements IDataItemContainer.DataItemIndex, IDataItemContainer.DisplayIndex
            Get
                Return ItemIndex
            End Get
        End Property

        ' The cell of the column with this UniqueName, whether the column is shown or not.
        Default Public ReadOnly Property Item(columnUniqueName As String) As TableCell
            Get
                Dim col = OwnerTableView.GetColumn(columnUniqueName)
                Return If(col Is Nothing, Nothing, Cells(OwnerTableView.Columns.IndexOf(col)))
            End Get
        End Property

        Protected Overrides Function OnBubbleEvent(source As Object, args As EventArgs) As Boolean
            Dim ce = TryCast(args, CommandEventArgs)
            If ce Is Nothing Then Return False
            RaiseBubbleEvent(Me, New GridCommandEventArgs(Me, source, ce))
            Return True
        End Function
    End Class

    Public Class GridDataItem
        Inherits GridItem
        Friend Sub New(owner As GridTableView, index As Integer)
            MyBase.New(owner, index)
        End Sub
        Public Function GetDataKeyValue(keyName As String) As Object
            Return OwnerTableView.DataKeyValues(ItemIndex)(keyName)
        End Function
    End Class

    Public Class GridFilteringItem
        Inherits GridItem
        Friend Sub New(owner As GridTableView)
            MyBase.New(owner, -1)
        End Sub
    End Class

    Public Class GridItemEventArgs
        Inherits EventArgs
        Public Sub New(item As GridItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As GridItem
    End Class

    Public Class GridCommandEventArgs
        Inherits CommandEventArgs
        Public Sub New(item As GridItem, commandSource As Object, e As CommandEventArgs)
            MyBase.New(e)
            Me.Item = item : Me.CommandSource = commandSource
        End Sub
        Public ReadOnly Property Item As GridItem
        Public ReadOnly Property CommandSource As Object
    End Class

    Public Class GridNeedDataSourceEventArgs
        Inherits EventArgs
    End Class

    Public Class GridSortExpression
        Public Property FieldName As String
        Public Property SortOrder As GridSortOrder
    End Class

    ' Kept in the grid's view state as a DataView sort string: "[Field] ASC, [Other] DESC".
    Public Class GridSortExpressionCollection
        Private ReadOnly _grid As RadGrid
        Friend Sub New(grid As RadGrid)
            _grid = grid
        End Sub

        Friend Property Sort As String
            Get
                Return If(CStr(_grid.State("Sort")), "")
            End Get
            Set(value As String)
                _grid.State("Sort") = value
            End Set
        End Property

        Private Function Others(field As String) As IEnumerable(Of String)
            Return Sort.Split({", "}, StringSplitOptions.RemoveEmptyEntries).Where(Function(s) Not s.StartsWith("[" & field & "] "))
        End Function

        Public Sub AddSortExpression(expression As GridSortExpression)
            If expression.SortOrder = GridSortOrder.None Then Return
            Sort = String.Join(", ", Others(expression.FieldName).Concat({"[" & expression.FieldName & "] " & If(expression.SortOrder = GridSortOrder.Descending, "DESC", "ASC")}))
        End Sub

        ' A header click: ascending, then descending, then unsorted.
        Friend Sub Toggle(field As String)
            Dim asc = "[" & field & "] ASC"
            Sort = If(Sort = asc, "[" & field & "] DESC", If(Sort = "[" & field & "] DESC", "", asc))
        End Sub
    End Class

    Public Class GridPagerStyle
        Private ReadOnly _grid As RadGrid
        Friend Sub New(grid As RadGrid)
            _grid = grid
        End Sub
        Public Property Mode As GridPagerMode
            Get
                Return If(_grid.State("PagerMode"), GridPagerMode.NextPrev)
            End Get
            Set(value As GridPagerMode)
                _grid.State("PagerMode") = value
            End Set
        End Property
    End Class

    Public Class GridDataKeyArray
        Private ReadOnly _grid As RadGrid
        Friend Sub New(grid As RadGrid)
            _grid = grid
        End Sub
        ' Name → value of the row's data keys, captured when the row was bound.
        Default Public ReadOnly Property Item(index As Integer) As Hashtable
            Get
                Dim values = CType(CType(_grid.State("Keys"), Object())(index), Object()), names = _grid.MasterTableView.DataKeyNames
                Dim h As New Hashtable
                For n = 0 To names.Length - 1 : h(names(n)) = If(values(n), DBNull.Value) : Next
                Return h
            End Get
        End Property
    End Class

    Public Class GridTableView
        Friend ReadOnly Grid As RadGrid
        Friend Sub New(grid As RadGrid)
            Me.Grid = grid
            PagerStyle = New GridPagerStyle(grid) : SortExpressions = New GridSortExpressionCollection(grid) : DataKeyValues = New GridDataKeyArray(grid)
        End Sub

        Public Property DataKeyNames As String() = {}
        ''' <summary>
        ''' Never read in this stub; the library makes these key values available to client script.
        ''' </summary>
        Public Property ClientDataKeyNames As String()
        Public ReadOnly Property Columns As New GridColumnCollection
        Public ReadOnly Property PagerStyle As GridPagerStyle
        Public ReadOnly Property SortExpressions As GridSortExpressionCollection
        Public ReadOnly Property DataKeyValues As GridDataKeyArray

        Public Property AllowFilteringByColumn As Boolean
            Get
                Return Grid.AllowFilteringByColumn
            End Get
            Set(value As Boolean)
                Grid.AllowFilteringByColumn = value
            End Set
        End Property

        Public Property CurrentPageIndex As Integer
            Get
                Return Grid.CurrentPageIndex
            End Get
            Set(value As Integer)
                Grid.CurrentPageIndex = value
            End Set
        End Property

        Public Property FilterExpression As String
            Get
                Return If(CStr(Grid.State("Filter")), "")
            End Get
            Set(value As String)
                Grid.State("Filter") = value
            End Set
        End Property

        Public Function GetColumn(uniqueName As String) As GridColumn
            Return Columns.FindByUniqueName(uniqueName)
        End Function

        Public Function GetItems(itemType As GridItemType) As GridItem()
            Return If(itemType = GridItemType.FilteringItem, {Grid.FilterItem}, Grid.Rows.ToArray())
        End Function
    End Class

    Public Class RadGrid
        Inherits WebControl
        Implements INamingContainer, IPostBackEventHandler

        Private _filterItem As GridFilteringItem, _rebound, _filtered As Boolean
        Private Shared ReadOnly NoStyle As New TableItemStyle
        Friend ReadOnly Rows As New List(Of GridDataItem)

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Div)
            MasterTableView = New GridTableView(Me)
        End Sub

        Public ReadOnly Property MasterTableView As GridTableView
        ''' <summary>
        ''' Skin and ShowStatusBar are stored only: the output carries no skin styling and no status
        ''' bar, both of which the library renders.
        ''' </summary>
        Public Property Skin As String
        ''' <summary>
        ''' Never read: no columns are built from the data, while the library adds one per data
        ''' field when this is True.
        ''' </summary>
        Public Property AutoGenerateColumns As Boolean
        Public Property ShowStatusBar As Boolean
        ''' <summary>
        ''' Never read: FilterExpression always holds DataView row-filter syntax here, while the
        ''' library builds it in LINQ syntax when this is True.
        ''' </summary>
        Public Property EnableLinqExpressions As Boolean
        ''' <summary>
        ''' Never read: every ticked row counts as selected, while the library keeps at most one
        ''' selected row when this is False.
        ''' </summary>
        Public Property AllowMultiRowSelection As Boolean
        Public Property DataSource As Object
        ''' <summary>
        ''' CaseSensitive is never read, so filtering follows the DataTable's own CaseSensitive
        ''' setting, whereas the library applies this flag to its filtering.
        ''' </summary>
        Public ReadOnly Property GroupingSettings As New GridGroupingSettings
        ''' <summary>
        ''' No client settings are read and no client script is rendered, so row hover, selecting a
        ''' row by clicking it, column reordering and resizing, which the library provides, do not
        ''' happen here.
        ''' </summary>
        Public ReadOnly Property ClientSettings As New GridClientSettings
        Public ReadOnly Property FilterMenu As New GridFilterMenu

        Public Event NeedDataSource As EventHandler(Of GridNeedDataSourceEventArgs)
        Public Event ItemDataBound As EventHandler(Of GridItemEventArgs)
        Public Event ItemCommand As EventHandler(Of GridCommandEventArgs)
        Public Event DataBound As EventHandler

        Friend ReadOnly Property State As StateBag
            Get
                Return ViewState
            End Get
        End Property

        Public ReadOnly Property Columns As GridColumnCollection
            Get
                Return MasterTableView.Columns
            End Get
        End Property

        Public Property AllowPaging As Boolean
            Get
                Return If(ViewState("AllowPaging"), False)
            End Get
            Set(value As Boolean)
                ViewState("AllowPaging") = value
            End Set
        End Property

        Public Property AllowSorting As Boolean
            Get
                Return If(ViewState("AllowSorting"), False)
            End Get
            Set(value As Boolean)
                ViewState("AllowSorting") = value
            End Set
        End Property

        Public Property AllowFilteringByColumn As Boolean
            Get
                Return If(ViewState("AllowFilter"), False)
            End Get
            Set(value As Boolean)
                ViewState("AllowFilter") = value
            End Set
        End Property

        Public Property ShowHeader As Boolean
            Get
                Return If(ViewState("ShowHeader"), True)
            End Get
            Set(value As Boolean)
                ViewState("ShowHeader") = value
            End Set
        End Property

        Public Property PageSize As Integer
            Get
                Return If(ViewState("PageSize"), 10)
            End Get
            Set(value As Integer)
                ViewState("PageSize") = value
            End Set
        End Property

        Public Property CurrentPageIndex As Integer
            Get
                Return If(ViewState("Page"), 0)
            End Get
            Set(value As Integer)
                ViewState("Page") = value
            End Set
        End Property

        Private ReadOnly Property PageCount As Integer
            Get
                Dim total = CInt(If(ViewState("Total"), 0))
                Return If(AllowPaging AndAlso PageSize > 0, Math.Max(1, CInt(Math.Ceiling(total / PageSize))), 1)
            End Get
        End Property

        ' Rows whose select checkbox was ticked in the posted form.
        Public ReadOnly Property SelectedItems As List(Of GridDataItem)
            Get
                Return Rows.Where(Function(r) IsSelected(r)).ToList()
            End Get
        End Property

        Private Function IsSelected(row As GridDataItem) As Boolean
            Return Not _rebound AndAlso Page IsNot Nothing AndAlso Page.IsPostBack AndAlso Page.Request.Form(row.UniqueID & "$sel") IsNot Nothing
        End Function

        ' The filter row (always the grid's first child): one text box per filterable column, as Controls(0) of its cell.
        Friend ReadOnly Property FilterItem As GridFilteringItem
            Get
                EnsureChildControls()
                Return _filterItem
            End Get
        End Property

        Protected Overrides Sub CreateChildControls()
            If _filterItem IsNot Nothing Then Return
            _filterItem = New GridFilteringItem(MasterTableView) With {.ID = "f"}
            For Each col In Columns
                Dim cell As New TableCell
                _filterItem.Cells.Add(cell)
                If col.AllowFiltering AndAlso col.DataField <> "" Then
                    ' A filter takes effect only when its box posts back or another postback
                    ' carries its changed text; the library's filter menu button beside the box is
                    ' not rendered here.
                    Dim tb As New TextBox With {.AutoPostBack = col.AutoPostBackOnFilter, .Width = col.FilterControlWidth}
                    AddHandler tb.TextChanged, AddressOf FilterChanged
                    cell.Controls.Add(tb)
                End If
            Next
            Controls.AddAt(0, _filterItem)
        End Sub

        ' Called once per changed box; all boxes hold their posted text by then, so one pass does.
        Private Sub FilterChanged(sender As Object, e As EventArgs)
            If _filtered Then Return
            _filtered = True
            Dim parts As New List(Of String)
            For n = 0 To Columns.Count - 1
                Dim col = Columns(n), cell = FilterItem.Cells(n)
                Dim text = If(cell.HasControls(), CType(cell.Controls(0), TextBox).Text, "")
                If text = "" Then Continue For
                Dim field = "[" & col.DataField & "]"
                If col.DataType IsNot Nothing AndAlso col.DataType IsNot GetType(String) Then field = "Convert(" & field & ", 'System.String')"
                Dim pattern = System.Text.RegularExpressions.Regex.Replace(text.Replace("'", "''"), "[\*%\[\]]", "[$0]")
                ' Every non-empty box becomes a contains match, whatever the column's
                ' CurrentFilterFunction is, while the library applies the function chosen for the
                ' column.
                parts.Add(field & " LIKE '%" & pattern & "%'")
            Next
            MasterTableView.FilterExpression = String.Join(" AND ", parts)
            CurrentPageIndex = 0
            Rebind()
        End Sub

        Public Sub Rebind()
            If DataSource Is Nothing Then RaiseEvent NeedDataSource(Me, New GridNeedDataSourceEventArgs)
            Dim table = If(TryCast(DataSource, DataTable), TryCast(DataSource, DataView)?.ToTable())
            DataSource = Nothing
            Dim view = New DataView(If(table, New DataTable))
            view.RowFilter = MasterTableView.FilterExpression
            view.Sort = MasterTableView.SortExpressions.Sort
            ViewState("Total") = view.Count
            Dim start = 0, count = view.Count
            If AllowPaging AndAlso PageSize > 0 Then
                CurrentPageIndex = Math.Max(0, Math.Min(CurrentPageIndex, PageCount - 1))
                start = CurrentPageIndex * PageSize
                count = Math.Min(PageSize, view.Count - start)
            End If
            CreateRows(view, start, count)
            _rebound = True
            RaiseEvent DataBound(Me, EventArgs.Empty)
        End Sub

        ' Builds the data rows, before binding, so templates' controls find the row as their
        ' binding container. Without a view (postback), the rows are rebuilt unbound for their view state.
        Private Sub CreateRows(view As DataView, start As Integer, count As Integer)
            EnsureChildControls()
            For Each r In Rows : Controls.Remove(r) : Next
            Rows.Clear()
            Dim keys(count - 1) As Object
            If view IsNot Nothing Then
                ViewState("Rows") = count
                ViewState("Keys") = keys
            End If
            For i = 0 To count - 1
                Dim item As New GridDataItem(MasterTableView, i) With {.ID = "r" & i}
                For Each col In Columns
                    Dim cell As New TableCell
                    item.Cells.Add(cell)
                    col.InitializeCell(cell)
                Next
                Controls.Add(item)
                Rows.Add(item)
                If view Is Nothing Then Continue For
                Dim drv = view(start + i)
                item._dataItem = drv
                keys(i) = MasterTableView.DataKeyNames.Select(Function(k) If(IsDBNull(drv(k)), Nothing, drv(k))).ToArray()
                item.DataBind()
                For n = 0 To Columns.Count - 1 : Columns(n).BindCell(item.Cells(n), drv) : Next
                RaiseEvent ItemDataBound(Me, New GridItemEventArgs(item))
            Next
        End Sub

        Protected Overrides Sub TrackViewState()
            MyBase.TrackViewState()
            For Each c In Columns : CType(c.State, IStateManager).TrackViewState() : Next
        End Sub

        Protected Overrides Function SaveViewState() As Object
            Return New Pair(MyBase.SaveViewState(), Columns.Select(Function(c) CType(c.State, IStateManager).SaveViewState()).ToArray())
        End Function

        Protected Overrides Sub LoadViewState(savedState As Object)
            Dim p = CType(savedState, Pair)
            MyBase.LoadViewState(p.First)
            Dim cols = CType(p.Second, Object())
            For n = 0 To Math.Min(cols.Length, Columns.Count) - 1
                CType(Columns(n).State, IStateManager).LoadViewState(cols(n))
            Next
            If ViewState("Rows") IsNot Nothing Then CreateRows(Nothing, 0, CInt(ViewState("Rows")))
        End Sub

        Protected Overrides Function OnBubbleEvent(source As Object, args As EventArgs) As Boolean
            Dim e = TryCast(args, GridCommandEventArgs)
            If e Is Nothing Then Return False
            RaiseEvent ItemCommand(Me, e)
            Return True
        End Function

        ' First load: bind late, after the page's Load handlers have set up what binding reads.
        Protected Overrides Sub OnPreRender(e As EventArgs)
            If Not _rebound AndAlso ViewState("Rows") Is Nothing Then Rebind()
            Page.ClientScript.GetPostBackEventReference(Me, "")
            MyBase.OnPreRender(e)
        End Sub

        Public Sub RaisePostBackEvent(eventArgument As String) Implements IPostBackEventHandler.RaisePostBackEvent
            Dim parts = eventArgument.Split("$"c), n As Integer
            If parts.Length <> 2 OrElse Not Integer.TryParse(parts(1), n) Then Return
            If parts(0) = "Sort" AndAlso n >= 0 AndAlso n < Columns.Count Then
                MasterTableView.SortExpressions.Toggle(Columns(n).SortExpression)
            ElseIf parts(0) = "Page" Then
                CurrentPageIndex = n
            Else
                Return
            End If
            Rebind()
        End Sub

        ' Column Visible and Display are applied here, since the page changes them after binding.
        Private Sub RenderCell(writer As HtmlTextWriter, cell As TableCell, col As GridColumn, style As TableItemStyle)
            If Not col.Visible Then Return
            cell.MergeStyle(style)
            If Not col.Display Then cell.Style(HtmlTextWriterStyle.Display) = "none"
            cell.RenderControl(writer)
        End Sub

        Private Function Link(arg As String, text As String) As String
            Return "<a href=""" & HttpUtility.HtmlAttributeEncode(Page.ClientScript.GetPostBackClientHyperlink(Me, arg)) & """>" & text & "</a> "
        End Function

        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            Dim shown = Columns.Where(Function(c) c.Visible).Count()
            writer.Write("<table class=""rgMasterTable"">")
            If ShowHeader Then
                writer.Write("<thead><tr>")
                For n = 0 To Columns.Count - 1
                    Dim col = Columns(n), text = HttpUtility.HtmlEncode(col.HeaderText)
                    If AllowSorting AndAlso col.SortExpression <> "" Then
                        Dim s = MasterTableView.SortExpressions.Sort
                        text = Link("Sort$" & n, text) & If(s.StartsWith("[" & col.SortExpression & "] ASC"), "&#9650;", If(s.StartsWith("[" & col.SortExpression & "] DESC"), "&#9660;", ""))
                    End If
                    RenderCell(writer, New TableHeaderCell With {.Text = text}, col, col.HeaderStyle)
                Next
                writer.Write("</tr></thead>")
            End If
            writer.Write("<tbody>")
            If AllowFilteringByColumn Then
                writer.Write("<tr class=""rgFilterRow"">")
                For n = 0 To Columns.Count - 1 : RenderCell(writer, FilterItem.Cells(n), Columns(n), NoStyle) : Next
                writer.Write("</tr>")
            End If
            For Each row In Rows
                writer.Write("<tr id=""" & row.ClientID & """>")
                For n = 0 To Columns.Count - 1
                    If TypeOf Columns(n) Is GridClientSelectColumn Then
                        row.Cells(n).Text = "<input type=""checkbox"" name=""" & row.UniqueID & "$sel""" & If(IsSelected(row), " checked=""checked""", "") & " />"
                    End If
                    RenderCell(writer, row.Cells(n), Columns(n), Columns(n).ItemStyle)
                Next
                writer.Write("</tr>")
            Next
            If Rows.Count = 0 Then writer.Write("<tr><td colspan=""" & shown & """>No records to display.</td></tr>")
            writer.Write("</tbody>")
            If AllowPaging AndAlso PageCount > 1 Then
                Dim cur = CurrentPageIndex, pager As New System.Text.StringBuilder
                If cur > 0 Then pager.Append(Link("Page$" & (cur - 1), "&lt; Prev"))
                ' Slider and NumericPages both give numbered page links here, while the library
                ' draws a slider for Slider.
                If MasterTableView.PagerStyle.Mode <> GridPagerMode.NextPrev Then
                    For n = 0 To PageCount - 1 : pager.Append(If(n = cur, "<b>" & (n + 1) & "</b> ", Link("Page$" & n, (n + 1).ToString()))) : Next
                End If
                If cur < PageCount - 1 Then pager.Append(Link("Page$" & (cur + 1), "Next &gt;"))
                pager.Append("Page " & (cur + 1) & " of " & PageCount & ", " & CInt(ViewState("Total")) & " items")
                writer.Write("<tfoot><tr><td colspan=""" & shown & """>" & pager.ToString() & "</td></tr></tfoot>")
            End If
            writer.Write("</table>")
        End Sub
    End Class
End Namespace
