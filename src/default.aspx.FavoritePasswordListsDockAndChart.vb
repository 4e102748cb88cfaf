' Builds two parts of the page's control tree: a docked Favorite Password Lists panel holding a
' paged grid, and a statistics header block. Control flows from RadDockLayout1 down through a
' table cell, Zone4, the dock, its content template, a div and an AJAX panel, to the grid. The
' grid's column templates run once per row, and their DataBinding handlers fill each row's icon,
' link text, command argument and tree path from that row's data item. Each builder finishes a
' child before adding it to its parent, and whitespace literals reproduce the markup's
' indentation. Named controls are stored in page fields so other page code can reach them.
Namespace ASP
Partial Public Class passwords_shared_default_aspx
    Inherits Global.passwords_shared_default

    ''' <summary>
    ''' Creates one actions drop-down for a grid row; because it sits in a row template, every row
    ''' gets its own menu with the same ID, kept apart by the row's naming container. Text and
    ''' border colors are transparent, so only the menu items are visible.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control364() As Global.Telerik.Web.UI.RadMenu
        Dim menu As Global.Telerik.Web.UI.RadMenu = New Global.Telerik.Web.UI.RadMenu()
        menu.TemplateControl = Me
        menu.ApplyStyleSheetSkin(Me)
        menu.ID = "FavoritePasswordListsRadMenu"
        menu.Skin = "Metro"
        menu.DefaultGroupSettings.ExpandDirection = Global.Telerik.Web.UI.ExpandDirection.Down
        ' With boundary detection off, the menu keeps expanding downward even near the window edge
        ' instead of changing direction.
        menu.EnableScreenBoundaryDetection = False
        ' The stacking order of 10 matches the value Zone4 uses and is above the 1 used by
        ' Statistics_Div.
        CType(menu, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "padding-left: 15px; z-index: 10;")
        menu.BorderColor = Global.System.Drawing.Color.Transparent
        menu.BackColor = Global.System.Drawing.Color.Transparent
        menu.ForeColor = Global.System.Drawing.Color.Transparent
        ' The menu opens only on click, not on hover, and the 1 ms animations make opening and
        ' closing effectively instant.
        menu.ClickToOpen = True
        menu.ExpandAnimation.Duration = 1
        menu.CollapseAnimation.Duration = 1
        ' Items are filled by __BuildControl__control365 before the click handler is attached, so
        ' every item click posts back to FavoritePasswordListsMenu_ItemClick with the clicked
        ' item.
        Me.__BuildControl__control365(menu.Items)
        AddHandler menu.ItemClick, AddressOf Me.FavoritePasswordListsMenu_ItemClick
        Return menu
    End Function

    ''' <summary>
    ''' Template body for an Actions cell, run once per grid row; it places the row's menu between
    ''' two whitespace literals.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control363(ByVal __ctrl As Global.System.Web.UI.Control)
        Dim menu As Global.Telerik.Web.UI.RadMenu
        Dim parser As Global.System.Web.UI.IParserAccessor = __ctrl
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                    "))
        menu = Me.__BuildControl__control364()
        parser.AddParsedSubObject(menu)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                                "))
    End Sub

    ''' <summary>
    ''' The Actions column has no data field, so filtering is turned off and the header and cells
    ''' are pinned to 60 px. Passing Nothing as the extract method means the template reports no
    ''' two-way bound values back to the grid.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control362() As Global.Telerik.Web.UI.GridTemplateColumn
        Dim column As Global.Telerik.Web.UI.GridTemplateColumn = New Global.Telerik.Web.UI.GridTemplateColumn()
        column.ItemTemplate = New Global.System.Web.UI.CompiledBindableTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control363), Nothing)
        column.UniqueName = "ActionsColumn"
        column.HeaderText = "Actions"
        column.AllowFiltering = False
        column.HeaderStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Center
        column.ItemStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left
        column.HeaderStyle.Width = New Global.System.Web.UI.WebControls.Unit(60.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        column.ItemStyle.Width = New Global.System.Web.UI.WebControls.Unit(60.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Return column
    End Function

    ''' <summary>
    ''' Icon shown before each list name; its URL is set per row by __DataBinding__control371 when
    ''' the row binds.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control371() As Global.System.Web.UI.WebControls.Image
        Dim image As Global.System.Web.UI.WebControls.Image = New Global.System.Web.UI.WebControls.Image()
        image.TemplateControl = Me
        image.ApplyStyleSheetSkin(Me)
        image.ID = "PasswordListImage"
        image.BorderWidth = New Global.System.Web.UI.WebControls.Unit(0.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        CType(image, Global.System.Web.UI.IAttributeAccessor).SetAttribute("Style", "vertical-align: middle; padding-right: 8px; padding-left: 3px;")
        AddHandler image.DataBinding, AddressOf Me.__DataBinding__control371
        Return image
    End Function

    ''' <summary>
    ''' Chooses the icon from the row's ImageFileName. The empty test behaves like a test on the raw
    ''' value, because encoding an empty string yields an empty string, and a database null becomes
    ''' "" through ToString.
    ''' </summary>
    Public Sub __DataBinding__control371(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim dataItemContainer As Global.Telerik.Web.UI.GridItem
        Dim target As Global.System.Web.UI.WebControls.Image = CType(sender, Global.System.Web.UI.WebControls.Image)
        dataItemContainer = CType(target.BindingContainer, Global.Telerik.Web.UI.GridItem)
        ' For example, "lock.png" gives "~/images/lookupimages/lock.png", while "" or a null gives
        ' "~/images/bullet_key.png". Both Eval calls read the same current row item.
        target.ImageUrl = Global.System.Convert.ToString(IIf(Global.System.Web.HttpUtility.HtmlEncode(Global.System.Web.UI.DataBinder.Eval(dataItemContainer.DataItem, "ImageFileName").ToString()) <> "", "~/images/lookupimages/" & Global.System.Web.HttpUtility.HtmlEncode(Me.Eval("ImageFileName").ToString()), "~/images/bullet_key.png"), Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' The literal has one static slot and one data-bound slot; only the bound slot is filled, by
    ''' __DataBind__control373.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control373() As Global.System.Web.UI.DataBoundLiteralControl
        Dim literal As Global.System.Web.UI.DataBoundLiteralControl = New Global.System.Web.UI.DataBoundLiteralControl(1, 1)
        AddHandler literal.DataBinding, AddressOf Me.__DataBind__control373
        Return literal
    End Function

    ''' <summary>
    ''' Writes the row's list name, HTML-encoded, into bound slot 0 so names render as text. For
    ''' example, "A&amp;B" is emitted as "A&amp;amp;B".
    ''' </summary>
    Public Sub __DataBind__control373(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim dataItemContainer As Global.Telerik.Web.UI.GridItem
        Dim target As Global.System.Web.UI.DataBoundLiteralControl = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)
        dataItemContainer = CType(target.BindingContainer, Global.Telerik.Web.UI.GridItem)
        target.SetDataBoundString(0, Global.System.Convert.ToString(Global.System.Web.HttpUtility.HtmlEncode(Me.Eval("PasswordList")), Global.System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Link showing the list name. Because it lives inside a grid row, a click raises the
    ''' NavFavoritePasswordList command through the grid's item command path and carries the
    ''' CommandArgument set at bind time.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control372() As Global.System.Web.UI.WebControls.LinkButton
        Dim linkButton As Global.System.Web.UI.WebControls.LinkButton = New Global.System.Web.UI.WebControls.LinkButton()
        linkButton.TemplateControl = Me
        linkButton.ApplyStyleSheetSkin(Me)
        linkButton.ID = "LinkButton1"
        linkButton.CssClass = "GridHyperlink"
        linkButton.CommandName = "NavFavoritePasswordList"
        ' The name literal is added as the link's child, so it becomes the link's visible text
        ' instead of Text.
        Dim literal As Global.System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control373()
        Dim parser As Global.System.Web.UI.IParserAccessor = linkButton
        parser.AddParsedSubObject(literal)
        AddHandler linkButton.DataBinding, AddressOf Me.__DataBinding__control372
        Return linkButton
    End Function

    ''' <summary>
    ''' Builds the command argument from the row when the link binds.
    ''' </summary>
    Public Sub __DataBinding__control372(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim dataItemContainer As Global.Telerik.Web.UI.GridItem
        Dim target As Global.System.Web.UI.WebControls.LinkButton = CType(sender, Global.System.Web.UI.WebControls.LinkButton)
        dataItemContainer = CType(target.BindingContainer, Global.Telerik.Web.UI.GridItem)
        ' The two values are joined by "¿". For PasswordListID 17 the argument is "17¿17", so a
        ' handler splitting on "¿" gets two parts.
        target.CommandArgument = Global.System.Convert.ToString(String.Format("{0}¿{1}", Me.Eval("PasswordListID"), Me.Eval("PasswordListID")), Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Template body for a Password List cell: the icon comes first, then the link, so the icon
    ''' always sits to the left of the name.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control370(ByVal __ctrl As Global.System.Web.UI.Control)
        Dim image As Global.System.Web.UI.WebControls.Image
        Dim linkButton As Global.System.Web.UI.WebControls.LinkButton
        Dim parser As Global.System.Web.UI.IParserAccessor = __ctrl
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                       "))
        image = Me.__BuildControl__control371()
        parser.AddParsedSubObject(image)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                                                        "))
        linkButton = Me.__BuildControl__control372()
        parser.AddParsedSubObject(linkButton)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                                                        "))
    End Sub

    ''' <summary>
    ''' The column's content comes entirely from the template. DataField and SortExpression both
    ''' name PasswordList, so clicking the header sorts on the same field the link shows.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control369() As Global.Telerik.Web.UI.GridTemplateColumn
        Dim column As Global.Telerik.Web.UI.GridTemplateColumn = New Global.Telerik.Web.UI.GridTemplateColumn()
        column.ItemTemplate = New Global.System.Web.UI.CompiledBindableTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control370), Nothing)
        column.UniqueName = "PasswordList"
        column.DataField = "PasswordList"
        column.SortExpression = "PasswordList"
        column.HeaderText = "Password List"
        column.HeaderStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left
        column.ItemStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left
        Return column
    End Function

    ''' <summary>
    ''' Literal for the tree path text, with one static slot and one bound slot like the name
    ''' literal.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control376() As Global.System.Web.UI.DataBoundLiteralControl
        Dim literal As Global.System.Web.UI.DataBoundLiteralControl = New Global.System.Web.UI.DataBoundLiteralControl(1, 1)
        literal.TemplateControl = Me
        AddHandler literal.DataBinding, AddressOf Me.__DataBind__control376
        Return literal
    End Function

    ''' <summary>
    ''' HTML-encodes TreePath into bound slot 0, so path separators or markup characters in the data
    ''' appear as plain text.
    ''' </summary>
    Public Sub __DataBind__control376(ByVal sender As Object, ByVal e As Global.System.EventArgs)
        Dim dataItemContainer As Global.Telerik.Web.UI.GridItem
        Dim target As Global.System.Web.UI.DataBoundLiteralControl = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)
        dataItemContainer = CType(target.BindingContainer, Global.Telerik.Web.UI.GridItem)
        target.SetDataBoundString(0, Global.System.Convert.ToString(Global.System.Web.HttpUtility.HtmlEncode(Me.Eval("TreePath")), Global.System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' A Tree Path cell holds only the bound literal, with no surrounding whitespace literals.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control375(ByVal __ctrl As Global.System.Web.UI.Control)
        Dim literal As Global.System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control376()
        Dim parser As Global.System.Web.UI.IParserAccessor = __ctrl
        parser.AddParsedSubObject(literal)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control377(ByVal __ctrl As Global.System.Web.UI.WebControls.TableItemStyle)
    End Sub

    ''' <summary>
    ''' Template column for the tree path. Declaring DataType as String makes the grid treat the
    ''' field as text when it sorts on TreePath.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control374() As Global.Telerik.Web.UI.GridTemplateColumn
        Dim column As Global.Telerik.Web.UI.GridTemplateColumn = New Global.Telerik.Web.UI.GridTemplateColumn()
        column.ItemTemplate = New Global.System.Web.UI.CompiledBindableTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control375), Nothing)
        column.DataField = "TreePath"
        column.UniqueName = "TreePath"
        column.SortExpression = "TreePath"
        column.HeaderText = "Tree Path"
        column.DataType = GetType(String)
        ' The TreePath item style is handed to __BuildControl__control377, which leaves every
        ' property at its default.
        Me.__BuildControl__control377(column.ItemStyle)
        Return column
    End Function

    ''' <summary>
    ''' The order of Add calls sets the left-to-right order: the column from
    ''' __BuildControl__control358, then Actions, Password List and Tree Path. Users can still
    ''' reorder them, as allowed by __BuildControl__control379.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control357(ByVal __ctrl As Global.Telerik.Web.UI.GridColumnCollection)
        Dim selectColumn As Global.Telerik.Web.UI.GridTemplateColumn = Me.__BuildControl__control358()
        __ctrl.Add(selectColumn)
        Dim actionsColumn As Global.Telerik.Web.UI.GridTemplateColumn = Me.__BuildControl__control362()
        __ctrl.Add(actionsColumn)
        Dim passwordListColumn As Global.Telerik.Web.UI.GridTemplateColumn = Me.__BuildControl__control369()
        __ctrl.Add(passwordListColumn)
        Dim treePathColumn As Global.Telerik.Web.UI.GridTemplateColumn = Me.__BuildControl__control374()
        __ctrl.Add(treePathColumn)
    End Sub

    ''' <summary>
    ''' Sets up the master table view. DataKeyNames lets server code read PasswordListID and
    ''' PasswordList per row through the data keys, and ClientDataKeyNames exposes the same two
    ''' fields to client script. Columns are added last, after the view settings are in place.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control356(ByVal __ctrl As Global.Telerik.Web.UI.GridTableView)
        ' A VB array bound is the upper index, so keyNames(1) has two slots, 0 and 1.
        Dim keyNames(1) As String
        keyNames(0) = "PasswordListID"
        keyNames(1) = "PasswordList"
        __ctrl.DataKeyNames = keyNames
        Dim clientKeyNames(1) As String
        clientKeyNames(0) = "PasswordListID"
        clientKeyNames(1) = "PasswordList"
        __ctrl.ClientDataKeyNames = clientKeyNames
        __ctrl.AllowFilteringByColumn = False
        __ctrl.PagerStyle.Mode = Global.Telerik.Web.UI.GridPagerMode.NextPrevAndNumeric
        ' Headers still render when the bound source is empty, so a user with no favorites sees
        ' the column layout instead of a blank area.
        __ctrl.ShowHeadersWhenNoRecords = True
        Me.__BuildControl__control357(__ctrl.Columns)
    End Sub

    ''' <summary>
    ''' Grouping compares values without regard to case, so "Web" and "web" fall into the same
    ''' group.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control378(ByVal __ctrl As Global.Telerik.Web.UI.GridGroupingSettings)
        __ctrl.CaseSensitive = False
    End Sub

    ''' <summary>
    ''' Rows cannot be selected by clicking, so clicks act only through each row's menu and link.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control380(ByVal __ctrl As Global.Telerik.Web.UI.GridSelecting)
        __ctrl.AllowRowSelect = False
    End Sub

    ''' <summary>
    ''' Columns can be resized by dragging or fitted to content, while row heights stay fixed. The
    ''' grid keeps its width as a column grows, and cell content is not clipped. The new width is
    ''' applied when the drag ends, not continuously.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control381(ByVal __ctrl As Global.Telerik.Web.UI.GridResizing)
        __ctrl.AllowResizeToFit = True
        __ctrl.AllowColumnResize = True
        __ctrl.AllowRowResize = False
        __ctrl.ResizeGridOnColumnResize = False
        __ctrl.ClipCellContentOnResize = False
        __ctrl.EnableRealTimeResize = False
    End Sub

    ''' <summary>
    ''' Users may drag columns to new positions. With ReorderColumnsOnClient off, the new order is
    ''' applied by a round trip to the server, and the Reorder method shifts the columns in between
    ''' rather than swapping two of them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control379(ByVal __ctrl As Global.Telerik.Web.UI.GridClientSettings)
        __ctrl.AllowColumnsReorder = True
        __ctrl.ReorderColumnsOnClient = False
        __ctrl.ColumnsReorderMethod = Global.Telerik.Web.UI.GridClientSettings.GridColumnsReorderMethod.Reorder
        __ctrl.EnableRowHoverStyle = True
        ' Row selection and resizing are set up after the reorder options, through their own
        ' builders.
        Me.__BuildControl__control380(__ctrl.Selecting)
        Me.__BuildControl__control381(__ctrl.Resizing)
    End Sub

    ''' <summary>
    ''' The filter menu collapses over 200 ms with an OutQuint easing curve.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control383(ByVal __ctrl As Global.Telerik.Web.UI.AnimationSettings)
        __ctrl.Type = Global.Telerik.Web.UI.AnimationType.OutQuint
        __ctrl.Duration = 200
    End Sub

    ''' <summary>
    ''' The filter menu uses the Metro skin like the grid, dock and layout. It is still configured
    ''' even though column filtering is off in the table view.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control382(ByVal __ctrl As Global.Telerik.Web.UI.GridFilterMenu)
        __ctrl.Skin = "Metro"
        __ctrl.EnableTheming = True
        Me.__BuildControl__control383(__ctrl.CollapseAnimation)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlFavoritePasswordListsGrid() As Global.Telerik.Web.UI.RadGrid
        Dim grid As Global.Telerik.Web.UI.RadGrid = New Global.Telerik.Web.UI.RadGrid()
        Me.FavoritePasswordListsGrid = grid
        grid.ApplyStyleSheetSkin(Me)
        grid.ID = "FavoritePasswordListsGrid"
        grid.AllowPaging = True
        grid.AllowSorting = True
        grid.Skin = "Metro"
        grid.HeaderStyle.Wrap = False
        grid.AutoGenerateColumns = False
        ' This value is written out as a plain attribute on the rendered element; actual column
        ' resizing comes from the settings in __BuildControl__control381.
        CType(grid, Global.System.Web.UI.IAttributeAccessor).SetAttribute("AllowColumnResize", "True")
        grid.PageSize = 10
        grid.ShowStatusBar = True
        ' With LINQ expressions off, the grid keeps its sort and filter expressions in string
        ' form.
        grid.EnableLinqExpressions = False
        CType(grid, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-top: -5px;")
        ' Each sub-settings object the grid exposes is passed to its own builder: the table view
        ' with its columns, then grouping, client-side behavior and the filter menu.
        Me.__BuildControl__control356(grid.MasterTableView)
        Me.__BuildControl__control378(grid.GroupingSettings)
        Me.__BuildControl__control379(grid.ClientSettings)
        Me.__BuildControl__control382(grid.FilterMenu)
        Return grid
    End Function

    ''' <summary>
    ''' Wraps the grid in an AJAX panel, so paging, sorting and menu or link postbacks from the grid
    ''' refresh only this panel instead of the whole page. The panel is also stored in
    ''' FavoritePasswordListsPanel.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlFavoritePasswordListsPanel() As Global.Telerik.Web.UI.RadAjaxPanel
        Dim panel As Global.Telerik.Web.UI.RadAjaxPanel = New Global.Telerik.Web.UI.RadAjaxPanel()
        Me.FavoritePasswordListsPanel = panel
        panel.ApplyStyleSheetSkin(Me)
        panel.ID = "FavoritePasswordListsPanel"
        Dim grid As Global.Telerik.Web.UI.RadGrid
        Dim parser As Global.System.Web.UI.IParserAccessor = panel
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            "))
        grid = Me.__BuildControlFavoritePasswordListsGrid()
        parser.AddParsedSubObject(grid)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            "))
        Return panel
    End Function

    ''' <summary>
    ''' Body of the dock: a title bar with the icon from __BuildControlImage4 and the text "Favorite
    ''' Password Lists", followed by the grid panel.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlFavoritePasswordLists_Div() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim div As Global.System.Web.UI.HtmlControls.HtmlGenericControl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")
        Me.FavoritePasswordLists_Div = div
        div.TemplateControl = Me
        div.ID = "FavoritePasswordLists_Div"
        ' break-all lets long list names and tree paths wrap at any character, so they do not
        ' widen the dock.
        CType(div, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "word-break: break-all;")
        Dim image As Global.System.Web.UI.WebControls.Image
        Dim panel As Global.Telerik.Web.UI.RadAjaxPanel
        Dim parser As Global.System.Web.UI.IParserAccessor = div
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            <div class=""homePageTitle"">" & vbCrLf & "                                                <div class=""HomePageHeader"" style=""height: 22px !important; padding-top: 5px;"">" & vbCrLf & "                                                "))
        image = Me.__BuildControlImage4()
        parser.AddParsedSubObject(image)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("&nbsp;Favorite Password Lists" & vbCrLf & "                                                </div>" & vbCrLf & "                                            </div>" & vbCrLf & vbCrLf & "                                            "))
        panel = Me.__BuildControlFavoritePasswordListsPanel()
        parser.AddParsedSubObject(panel)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            "))
        Return div
    End Function

    ''' <summary>
    ''' Content template for the dock. It only places FavoritePasswordLists_Div between whitespace
    ''' literals.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control355(ByVal __ctrl As Global.System.Web.UI.Control)
        Dim div As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim parser As Global.System.Web.UI.IParserAccessor = __ctrl
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            "))
        div = Me.__BuildControlFavoritePasswordLists_Div()
        parser.AddParsedSubObject(div)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                        "))
    End Sub

    ''' <summary>
    ''' The dock stays fixed in place: it is docked, has no drag handle and no default title-bar
    ''' commands, and fills its zone's width. Its content is built through a plain template because
    ''' nothing in the dock itself is data-bound.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlFavoritePasswordListsDock() As Global.Telerik.Web.UI.RadDock
        Dim dock As Global.Telerik.Web.UI.RadDock = New Global.Telerik.Web.UI.RadDock()
        Me.FavoritePasswordListsDock = dock
        dock.ApplyStyleSheetSkin(Me)
        dock.ContentTemplate = New Global.System.Web.UI.CompiledTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control355))
        dock.ID = "FavoritePasswordListsDock"
        dock.Title = "Favorite Password Lists"
        dock.Width = New Global.System.Web.UI.WebControls.Unit(100.0R, Global.System.Web.UI.WebControls.UnitType.Percentage)
        dock.DockMode = Global.Telerik.Web.UI.DockMode.Docked
        dock.DockHandle = Global.Telerik.Web.UI.DockHandle.None
        dock.DefaultCommands = Global.Telerik.Web.UI.Dock.DefaultCommands.None
        ' The bound 3 gives four slots, 0 to 3. These zone IDs must match RadDockZone IDs inside
        ' RadDockLayout1 for the dock to be placed in them.
        Dim allowedZones(3) As String
        allowedZones(0) = "Zone1"
        allowedZones(1) = "Zone2"
        allowedZones(2) = "Zone3"
        allowedZones(3) = "Zone4"
        dock.AllowedZones = allowedZones
        dock.CssClass = "rdDisabled"
        CType(dock, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "border: 0px;")
        Return dock
    End Function

    ''' <summary>
    ''' Puts the dock straight into the zone's control collection, without whitespace literals
    ''' around it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control354(ByVal __ctrl As Global.System.Web.UI.ControlCollection)
        Dim dock As Global.Telerik.Web.UI.RadDock = Me.__BuildControlFavoritePasswordListsDock()
        __ctrl.Add(dock)
    End Sub

    ''' <summary>
    ''' Vertical zone that holds the favorites dock, stored in Zone4. The inline z-index 10 is
    ''' marked important so it overrides stylesheet rules.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlZone4() As Global.Telerik.Web.UI.RadDockZone
        Dim zone As Global.Telerik.Web.UI.RadDockZone = New Global.Telerik.Web.UI.RadDockZone()
        Me.Zone4 = zone
        zone.ApplyStyleSheetSkin(Me)
        zone.ID = "Zone4"
        zone.Orientation = Global.System.Web.UI.WebControls.Orientation.Vertical
        ' EnableAnimation is passed through as a plain attribute string, not set as a typed
        ' property.
        CType(zone, Global.System.Web.UI.IAttributeAccessor).SetAttribute("EnableAnimation", "true")
        zone.BorderStyle = Global.System.Web.UI.WebControls.BorderStyle.None
        CType(zone, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", " z-index: 10 !important;")
        Me.__BuildControl__control354(zone.Controls)
        Return zone
    End Function

    ''' <summary>
    ''' Second cell of the layout table, aligned to the top. It stacks Zone2 above Zone4, so the
    ''' favorites dock appears under whatever Zone2 holds.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlRadDockColumn2() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim cell As Global.System.Web.UI.HtmlControls.HtmlTableCell = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        Me.RadDockColumn2 = cell
        cell.ID = "RadDockColumn2"
        CType(cell, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "vertical-align: top;")
        Dim zone2 As Global.Telerik.Web.UI.RadDockZone
        Dim zone4 As Global.Telerik.Web.UI.RadDockZone
        Dim parser As Global.System.Web.UI.IParserAccessor = cell
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                "))
        zone2 = Me.__BuildControlZone2()
        parser.AddParsedSubObject(zone2)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & " " & vbCrLf & "                                "))
        zone4 = Me.__BuildControlZone4()
        parser.AddParsedSubObject(zone4)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                            "))
        Return cell
    End Function

    ''' <summary>
    ''' Root of this dock area. RadDockLayout1 holds a one-row, full-width table whose first cell
    ''' comes from __BuildControlRadDockColumn1 and whose second cell is RadDockColumn2. It renders
    ''' in native mode with the Metro skin.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlRadDockLayout1() As Global.Telerik.Web.UI.RadDockLayout
        Dim layout As Global.Telerik.Web.UI.RadDockLayout = New Global.Telerik.Web.UI.RadDockLayout()
        Me.RadDockLayout1 = layout
        layout.ID = "RadDockLayout1"
        layout.Skin = "Metro"
        layout.RenderingMode = Global.Telerik.Web.UI.RenderMode.Native
        Dim column1 As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim column2 As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim parser As Global.System.Web.UI.IParserAccessor = layout
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                    <table style=""width: 100%;"">" & vbCrLf & "                        <tr>" & vbCrLf & "                            "))
        column1 = Me.__BuildControlRadDockColumn1()
        parser.AddParsedSubObject(column1)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                            "))
        column2 = Me.__BuildControlRadDockColumn2()
        parser.AddParsedSubObject(column2)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                        </tr>" & vbCrLf & "                    </table>" & vbCrLf & "                "))
        Return layout
    End Function

    ''' <summary>
    ''' Report icon for the statistics header, aligned to the text baseline.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlImage3() As Global.System.Web.UI.WebControls.Image
        Dim image As Global.System.Web.UI.WebControls.Image = New Global.System.Web.UI.WebControls.Image()
        Me.Image3 = image
        image.ApplyStyleSheetSkin(Me)
        image.ID = "Image3"
        image.ImageUrl = "~/images/black-reporting-16.png"
        image.ImageAlign = Global.System.Web.UI.WebControls.ImageAlign.Baseline
        Return image
    End Function

    ''' <summary>
    ''' Caption of the statistics header. Its default text is "Password Statistics", and page code
    ''' can change it through StatisticsLabel.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlStatisticsLabel() As Global.System.Web.UI.WebControls.Label
        Dim label As Global.System.Web.UI.WebControls.Label = New Global.System.Web.UI.WebControls.Label()
        Me.StatisticsLabel = label
        label.ApplyStyleSheetSkin(Me)
        label.ID = "StatisticsLabel"
        label.Text = "Password Statistics"
        Return label
    End Function

    ''' <summary>
    ''' AJAX panel for the statistics area at full width. It renders the header (icon, two
    ''' non-breaking spaces, caption) and then the remaining static markup. Scrolling is written out
    ''' as a plain attribute.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlChartPanel() As Global.Telerik.Web.UI.RadAjaxPanel
        Dim panel As Global.Telerik.Web.UI.RadAjaxPanel = New Global.Telerik.Web.UI.RadAjaxPanel()
        Me.ChartPanel = panel
        panel.ApplyStyleSheetSkin(Me)
        panel.ID = "ChartPanel"
        Dim image As Global.System.Web.UI.WebControls.Image
        Dim label As Global.System.Web.UI.WebControls.Label
        Dim parser As Global.System.Web.UI.IParserAccessor
        panel.Width = New Global.System.Web.UI.WebControls.Unit(100.0R, Global.System.Web.UI.WebControls.UnitType.Percentage)
        CType(panel, Global.System.Web.UI.IAttributeAccessor).SetAttribute("Scrolling", "None")
        parser = panel
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                  <div class=""homePageTitle"">" & vbCrLf & "                        <div class=""HomePageHeader"" style=""height: 30px !important; padding-left: 3px;"">" & vbCrLf & "                        "))
        image = Me.__BuildControlImage3()
        parser.AddParsedSubObject(image)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("&nbsp;&nbsp;"))
        label = Me.__BuildControlStatisticsLabel()
        parser.AddParsedSubObject(label)
        ' The rest of the panel's static markup is too long to inline, so it is added as one
        ' literal read from the page's resource block through CreateResourceBasedLiteralControl.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23298, 523, True))
        Return panel
    End Function

    ''' <summary>
    ''' Outer box for the statistics area: 99% wide, floated left, and not clipping overflowing
    ''' content. Its z-index of 1 is lower than the 10 given to Zone4 and the actions menu.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlStatistics_Div() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim div As Global.System.Web.UI.HtmlControls.HtmlGenericControl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")
        Me.Statistics_Div = div
        div.ID = "Statistics_Div"
        CType(div, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 99%; float: left; z-index: 1 !important; overflow: visible !important;")
        Dim panel As Global.Telerik.Web.UI.RadAjaxPanel
        Dim parser As Global.System.Web.UI.IParserAccessor = div
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "             "))
        panel = Me.__BuildControlChartPanel()
        parser.AddParsedSubObject(panel)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "            "))
        Return div
    End Function
End Class
End Namespace
