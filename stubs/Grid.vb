' Stand-in for the Telerik UI for ASP.NET AJAX library, which is commercial and served by no registry.
' RadGrid and its columns and settings, as the page calls them, done in plain server-side ASP.NET:
' rows come from NeedDataSource, are filtered, sorted and paged here, and each row is a naming
' container carrying its data item and its DataKeyNames values. Every action is a full postback.
Imports System.Collections.Generic

Namespace Telerik.Web.UI

    Public Enum GridKnownFunction
        NoFilter
        Contains
        EqualTo
    End Enum

    Public Enum GridPagerMode
        NextPrevAndNumeric
        Advanced
    End Enum

    Public Class GridPagerStyle
        Public Property Mode As GridPagerMode
    End Class

    Public Class GridNeedDataSourceEventArgs
        Inherits EventArgs
    End Class

    Public Class GridGroupingSettings
        Public Property CaseSensitive As Boolean = True
    End Class

    Public Class GridSelecting
        Public Property AllowRowSelect As Boolean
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
            Swap
            Reorder
        End Enum
        Public Property AllowColumnsReorder As Boolean
        Public Property ReorderColumnsOnClient As Boolean
        Public Property ColumnsReorderMethod As GridColumnsReorderMethod
        Public Property EnableRowHoverStyle As Boolean
        Public ReadOnly Property Selecting As New GridSelecting()
        Public ReadOnly Property Resizing As New GridResizing()
    End Class

    Public Class GridFilterMenu
        Public Property Skin As String
        Public Property EnableTheming As Boolean
        Public ReadOnly Property CollapseAnimation As New AnimationSettings()
    End Class

    Public MustInherit Class GridColumn
        Public Property UniqueName As String = ""
        Public Property DataField As String = ""
        Public Property SortExpression As String = ""
        Public Property HeaderText As String = ""
        Public Property DataType As Type = GetType(String)
        Public Property AutoPostBackOnFilter As Boolean
        Public Property CurrentFilterFunction As GridKnownFunction = GridKnownFunction.NoFilter
        Public Property AllowFiltering As Boolean = True
        Public Property Visible As Boolean = True
        Public ReadOnly Property HeaderStyle As New TableItemStyle()
        Public ReadOnly Property ItemStyle As New TableItemStyle()

        Public MustOverride Sub InitializeCell(cell As TableCell, item As GridItem)
    End Class

    Public Class GridTemplateColumn
        Inherits GridColumn
        Public Property ItemTemplate As ITemplate

        Public Overrides Sub InitializeCell(cell As TableCell, item As GridItem)
            If ItemTemplate IsNot Nothing Then ItemTemplate.InstantiateIn(cell)
        End Sub
    End Class

    Public Class GridDateTimeColumn
        Inherits GridColumn
        Public Property DataFormatString As String = "{0}"
        Public Property FilterControlWidth As Unit

        Public Overrides Sub InitializeCell(cell As TableCell, item As GridItem)
            Dim value As Object = DataBinder.Eval(item.DataItem, DataField)
            cell.Text = If(IsDBNull(value) OrElse value Is Nothing, "&nbsp;", HttpUtility.HtmlEncode(String.Format(DataFormatString, value)))
        End Sub
    End Class

    Public Class GridColumnCollection
        Inherits List(Of GridColumn)
    End Class

    ' The markup may give NoRecordsTemplate as plain text in an attribute: it becomes a template of that text.
    <ComponentModel.TypeConverter(GetType(TextTemplate.Converter))>
    Public Class TextTemplate
        Implements ITemplate
        Public Text As String
        Public Sub InstantiateIn(container As Control) Implements ITemplate.InstantiateIn
            container.Controls.Add(New LiteralControl(HttpUtility.HtmlEncode(Text)))
        End Sub
        Public Class Converter
            Inherits ComponentModel.TypeConverter
            Public Overrides Function CanConvertFrom(context As ComponentModel.ITypeDescriptorContext, sourceType As Type) As Boolean
                Return sourceType Is GetType(String)
            End Function
            Public Overrides Function ConvertFrom(context As ComponentModel.ITypeDescriptorContext, culture As Globalization.CultureInfo, value As Object) As Object
                Return New TextTemplate With {.Text = CStr(value)}
            End Function
        End Class
    End Class

    Public Class GridTableView
        <ComponentModel.TypeConverter(GetType(TextTemplate.Converter))>
        Public Property NoRecordsTemplate As ITemplate
        Public Property DataKeyNames As String() = New String() {}
        Public Property ClientDataKeyNames As String() = New String() {}
        Public Property AllowFilteringByColumn As Boolean = True
        Public Property ShowHeadersWhenNoRecords As Boolean = True
        Public ReadOnly Property Columns As New GridColumnCollection()
        Public ReadOnly Property PagerStyle As New GridPagerStyle()
    End Class

    ' One row of the grid: the naming and binding container of its cells' controls.
    Public Class GridItem
        Inherits TableRow
        Implements INamingContainer, IDataItemContainer

        Public Property DataItem As Object Implements IDataItemContainer.DataItem
        Public Property ItemIndex As Integer

        Public ReadOnly Property DataItemIndex As Integer Implements IDataItemContainer.DataItemIndex
            Get
                Return ItemIndex
            End Get
        End Property

        Public ReadOnly Property DisplayIndex As Integer Implements IDataItemContainer.DisplayIndex
            Get
                Return ItemIndex
            End Get
        End Property
    End Class

    Public Class GridDataItem
        Inherits GridItem
        Private ReadOnly keyValues As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Public Function GetDataKeyValue(keyName As String) As Object
            Dim value As Object = Nothing
            keyValues.TryGetValue(keyName, value)
            Return value
        End Function

        Friend Sub SetDataKeyValue(keyName As String, value As Object)
            keyValues(keyName) = value
        End Sub
    End Class

    Public Class RadGrid
        Inherits WebControl
        Implements INamingContainer, IPostBackEventHandler

        Public Event NeedDataSource(sender As Object, e As GridNeedDataSourceEventArgs)

        Private needsRebind As Boolean
        Private rowCount As Integer

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Div)
        End Sub

        Public Property DataSource As Object
        Public Property AllowPaging As Boolean
        Public Property AllowSorting As Boolean
        Public Property Skin As String
        ''' <summary>
        ''' AutoGenerateColumns is stored but ignored, so only the declared Columns are rendered,
        ''' whereas Telerik's RadGrid generates columns from the data when this is True, which is
        ''' its default.
        ''' </summary>
        Public Property AutoGenerateColumns As Boolean
        Public Property ShowStatusBar As Boolean
        Public Property EnableLinqExpressions As Boolean
        Public Property PageSize As Integer = 10
        Public ReadOnly Property HeaderStyle As New TableItemStyle()
        Public ReadOnly Property PagerStyle As New GridPagerStyle()
        Public ReadOnly Property MasterTableView As New GridTableView()
        Public ReadOnly Property GroupingSettings As New GridGroupingSettings()
        ''' <summary>
        ''' None of these client settings reach the browser here, because the stub emits no grid
        ''' script, so row selection, hover styling, resizing and column reordering do not happen,
        ''' unlike Telerik's RadGrid, which applies them on the client.
        ''' </summary>
        Public ReadOnly Property ClientSettings As New GridClientSettings()
        Public ReadOnly Property FilterMenu As New GridFilterMenu()

        Private Property CurrentPageIndex As Integer
            Get
                Return If(ViewState("PageIndex"), 0)
            End Get
            Set(value As Integer)
                ViewState("PageIndex") = value
            End Set
        End Property

        Private Property SortColumn As String
            Get
                Return If(ViewState("SortColumn"), "")
            End Get
            Set(value As String)
                ViewState("SortColumn") = value
            End Set
        End Property

        Private Property SortDescending As Boolean
            Get
                Return If(ViewState("SortDescending"), False)
            End Get
            Set(value As Boolean)
                ViewState("SortDescending") = value
            End Set
        End Property

        Private Function FilterValue(column As GridColumn) As String
            Return If(ViewState("Filter$" & column.UniqueName), "")
        End Function

        Private Function VisibleColumns() As List(Of GridColumn)
            Return MasterTableView.Columns.FindAll(Function(c) c.Visible)
        End Function

        Private Function Filters(column As GridColumn) As Boolean
            Return MasterTableView.AllowFilteringByColumn AndAlso column.AllowFiltering AndAlso column.DataField <> ""
        End Function

        Public Sub Rebind()
            ' Only a flag is set here, and the rows are rebuilt in OnPreRender, so the grid's rows
            ' are unchanged right after the call, unlike Telerik's Rebind, which raises
            ' NeedDataSource and rebinds at once.
            needsRebind = True
        End Sub

        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            If Page.IsPostBack Then
                For Each column As GridColumn In VisibleColumns()
                    Dim posted As String = Page.Request.Form(UniqueID & "$Filter$" & column.UniqueName)
                    ' A changed filter box is applied on any postback, whatever
                    ' AutoPostBackOnFilter says, whereas Telerik's grid applies typed filter text
                    ' only when a filter command fires, either from the filter menu or, with
                    ' AutoPostBackOnFilter, from the box itself.
                    If Filters(column) AndAlso posted IsNot Nothing AndAlso posted <> FilterValue(column) Then
                        ViewState("Filter$" & column.UniqueName) = posted
                        CurrentPageIndex = 0
                    End If
                Next
            End If
            BindRows()
        End Sub

        Protected Overrides Sub OnPreRender(e As EventArgs)
            If needsRebind Then BindRows()
            MyBase.OnPreRender(e)
        End Sub

        Public Sub RaisePostBackEvent(eventArgument As String) Implements IPostBackEventHandler.RaisePostBackEvent
            Dim parts As String() = eventArgument.Split("$"c)
            If parts(0) = "Page" Then
                CurrentPageIndex = Integer.Parse(parts(1))
            ElseIf parts(0) = "Sort" Then
                ' Repeated clicks on one header alternate here between ascending and descending
                ' (ascending, descending, ascending), whereas Telerik's grid, with its default
                ' natural sort, goes back to unsorted on the third click.
                SortDescending = (SortColumn = parts(1)) AndAlso Not SortDescending
                SortColumn = parts(1)
            End If
            Rebind()
        End Sub

        Private Function Matches(row As Object, column As GridColumn, text As String) As Boolean
            Dim value As String = Convert.ToString(DataBinder.Eval(row, column.DataField))
            Dim comparison As StringComparison = If(GroupingSettings.CaseSensitive, StringComparison.Ordinal, StringComparison.OrdinalIgnoreCase)
            If column.CurrentFilterFunction = GridKnownFunction.EqualTo Then Return String.Equals(value, text, comparison)
            Return value.IndexOf(text, comparison) >= 0
        End Function

        Private Sub BindRows()
            needsRebind = False
            DataSource = Nothing
            RaiseEvent NeedDataSource(Me, New GridNeedDataSourceEventArgs())
            Dim source As Object = DataSource
            If TypeOf source Is ComponentModel.IListSource Then source = CType(source, ComponentModel.IListSource).GetList()
            Dim rows As New List(Of Object)
            If source IsNot Nothing Then
                For Each row As Object In CType(source, IEnumerable)
                    rows.Add(row)
                Next
            End If
            For Each column As GridColumn In VisibleColumns()
                Dim text As String = FilterValue(column)
                If text <> "" AndAlso Filters(column) Then rows = rows.FindAll(Function(r) Matches(r, column, text))
            Next
            Dim sortBy As GridColumn = MasterTableView.Columns.Find(Function(c) c.UniqueName = SortColumn)
            If AllowSorting AndAlso sortBy IsNot Nothing AndAlso sortBy.SortExpression <> "" Then
                Dim keys As List(Of Object) = rows.ConvertAll(Function(r) DataBinder.Eval(r, sortBy.SortExpression))
                Dim order As Integer() = Enumerable.Range(0, rows.Count).ToArray()
                Array.Sort(order, Function(a, b) If(SortDescending, -1, 1) * CompareValues(keys(a), keys(b)))
                rows = order.Select(Function(i) rows(i)).ToList()
            End If
            rowCount = rows.Count
            Dim first As Integer = 0
            If AllowPaging Then
                CurrentPageIndex = Math.Max(0, Math.Min(CurrentPageIndex, PageCount() - 1))
                first = CurrentPageIndex * PageSize
                rows = rows.Skip(first).Take(PageSize).ToList()
            End If
            Controls.Clear()
            ClearChildViewState()
            If rows.Count = 0 Then
                Dim empty As New GridItem() With {.ID = "NoRecords"}
                Dim cell As New TableCell() With {.ColumnSpan = Math.Max(1, VisibleColumns().Count)}
                ' Without a NoRecordsTemplate this row is an empty cell, whereas Telerik's grid
                ' shows its NoMasterRecordsText, which is "No records to display." by default.
                If MasterTableView.NoRecordsTemplate IsNot Nothing Then MasterTableView.NoRecordsTemplate.InstantiateIn(cell)
                empty.Cells.Add(cell)
                Controls.Add(empty)
            End If
            For i As Integer = 0 To rows.Count - 1
                Dim item As New GridDataItem() With {.ID = "r" & i, .DataItem = rows(i), .ItemIndex = first + i}
                For Each keyName As String In MasterTableView.DataKeyNames
                    item.SetDataKeyValue(keyName, DataBinder.Eval(rows(i), keyName))
                Next
                For Each column As GridColumn In VisibleColumns()
                    Dim cell As New TableCell()
                    cell.MergeStyle(column.ItemStyle)
                    column.InitializeCell(cell, item)
                    item.Cells.Add(cell)
                Next
                Controls.Add(item)
                item.DataBind()
            Next
        End Sub

        Private Shared Function CompareValues(a As Object, b As Object) As Integer
            If IsDBNull(a) OrElse a Is Nothing Then Return If(IsDBNull(b) OrElse b Is Nothing, 0, -1)
            If IsDBNull(b) OrElse b Is Nothing Then Return 1
            If TypeOf a Is String Then Return String.Compare(CStr(a), Convert.ToString(b), StringComparison.OrdinalIgnoreCase)
            Return Comparer.Default.Compare(a, b)
        End Function

        Private Function PageCount() As Integer
            Return Math.Max(1, CInt(Math.Ceiling(rowCount / CDbl(Math.Max(1, PageSize)))))
        End Function

        Private Function PostBackLink(argument As String) As String
            Return Page.ClientScript.GetPostBackClientHyperlink(Me, argument)
        End Function

        Protected Overrides Sub AddAttributesToRender(writer As HtmlTextWriter)
            MyBase.AddAttributesToRender(writer)
            writer.AddAttribute(HtmlTextWriterAttribute.Class, Trim("RadGrid RadGrid_" & Skin & " " & CssClass))
        End Sub

        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            Dim columns As List(Of GridColumn) = VisibleColumns()
            writer.Write("<table class=""rgMasterTable""><thead><tr>")
            For Each column As GridColumn In columns
                writer.Write("<th class=""rgHeader"">")
                If AllowSorting AndAlso column.SortExpression <> "" Then
                    writer.Write("<a href=""" & HttpUtility.HtmlAttributeEncode(PostBackLink("Sort$" & column.UniqueName)) & """>" & column.HeaderText & "</a>")
                Else
                    writer.Write(column.HeaderText)
                End If
                writer.Write("</th>")
            Next
            writer.Write("</tr>")
            If MasterTableView.AllowFilteringByColumn Then
                writer.Write("<tr class=""rgFilterRow"">")
                For Each column As GridColumn In columns
                    writer.Write("<td>")
                    ' Each filter cell here is a plain text box, whereas Telerik's grid also shows
                    ' a button beside it that opens the filter-function menu, unless the column
                    ' hides its filter icon.
                    If Filters(column) Then
                        Dim change As String = If(column.AutoPostBackOnFilter, " onchange=""" & HttpUtility.HtmlAttributeEncode(Page.ClientScript.GetPostBackEventReference(Me, "Filter")) & """", "")
                        writer.Write("<input type=""text"" name=""" & UniqueID & "$Filter$" & column.UniqueName & """ value=""" & HttpUtility.HtmlAttributeEncode(FilterValue(column)) & """" & change & " />")
                    End If
                    writer.Write("</td>")
                Next
                writer.Write("</tr>")
            End If
            writer.Write("</thead><tbody>")
            For Each row As Control In Controls
                row.RenderControl(writer)
            Next
            writer.Write("</tbody>")
            If AllowPaging AndAlso PageCount() > 1 Then
                writer.Write("<tfoot><tr class=""rgPager""><td colspan=""" & Math.Max(1, columns.Count) & """>")
                For i As Integer = 0 To PageCount() - 1
                    If i = CurrentPageIndex Then
                        writer.Write("<span class=""rgCurrentPage"">" & (i + 1) & "</span> ")
                    Else
                        writer.Write("<a href=""" & HttpUtility.HtmlAttributeEncode(PostBackLink("Page$" & i)) & """>" & (i + 1) & "</a> ")
                    End If
                Next
                writer.Write("</td></tr></tfoot>")
            End If
            writer.Write("</table>")
        End Sub
    End Class

End Namespace
