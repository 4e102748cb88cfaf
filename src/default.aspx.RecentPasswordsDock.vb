' Builds the Recent Passwords area of the shared passwords page as a tree of server controls: a
' table cell holds two dock zones, the second zone holds a dock, and the dock's content template
' wraps a heading div and an AJAX panel around a paged grid. Each builder creates its control,
' stores it in the matching page field, applies the stylesheet skin, sets properties and then
' calls the builders for its children, so the nesting follows the call chain RadDockColumn1,
' Zone3, dock, template, div, panel, grid, table view, columns. Row content is produced by
' template builders each time the grid creates a row, and the strength image gets its URL only
' when that row is data-bound. The file also builds a favourite icon, a no-favourites message and
' a set of context menu items, each returned without being attached to a parent.
Namespace ASP
Partial Public Class passwords_shared_default_aspx
    Inherits Global.passwords_shared_default

    ''' <summary>
    ''' Creates the password strength image for a single grid row. It is called once each time the
    ''' item template is instantiated, so every row gets its own Image instance. The shared ID
    ''' "PasswordStrengthImage" is unique only within each row's naming container.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control255() As Global.System.Web.UI.WebControls.Image
        Dim ctrl As Global.System.Web.UI.WebControls.Image
        ctrl = New Global.System.Web.UI.WebControls.Image

        ' Pointing TemplateControl at this page means the image resolves its template-relative
        ' settings against the page even though it lives inside a grid row template.
        ctrl.TemplateControl = Me
        ' The skin is applied before the explicit settings below, so those settings override any
        ' values the theme supplies.
        ctrl.ApplyStyleSheetSkin(Me)

        ctrl.ID = "PasswordStrengthImage"

        ' A zero-pixel border keeps the image from drawing a frame next to the row's text.
        ctrl.BorderWidth = New Global.System.Web.UI.WebControls.Unit(0, Global.System.Web.UI.WebControls.UnitType.Pixel)

        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")

        ' The URL cannot be known when the control is built, so it is filled in by the handler
        ' that runs when this row is data-bound.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control255

        Return ctrl
    End Function

    ''' <summary>
    ''' Runs once for each row's image during data binding and sets ImageUrl from the row's data.
    ''' Eval reads fields from the data item of the current binding container, which is the grid
    ''' row. The password and seven policy fields are passed to GetPasswordStrengthImage, which is
    ''' defined elsewhere on the page, and its result is converted to a string using the current
    ''' culture.
    ''' </summary>
    Public Sub __DataBinding__control255(sender As Object, e As Global.System.EventArgs)


        Dim container As Global.Telerik.Web.UI.GridItem
        Dim target As Global.System.Web.UI.WebControls.Image

        ' The sender is the image that raised DataBinding, so the cast matches the control
        ' registered in the builder above.
        target = CType(sender, Global.System.Web.UI.WebControls.Image)

        container = CType(target.BindingContainer, Global.Telerik.Web.UI.GridItem)

        ' Only the password itself is read with ToString; the seven policy values are cast to
        ' String and passed in the order lower case, numeric, symbol, upper case, preferred
        ' length, upper-and-lower rule, weightings. The called method receives them in that
        ' positional order, so reordering these arguments would change which rule each value
        ' feeds.
        target.ImageUrl = Global.System.Convert.ToString(GetPasswordStrengthImage(
        Eval("Password").ToString(),
        CType(Eval("MinimumLowerCaseCharacters"), String),
        CType(Eval("MinimumNumericCharacters"), String),
        CType(Eval("MinimumSymbolCharacters"), String),
        CType(Eval("MinimumUpperCaseCharacters"), String),
        CType(Eval("PreferredPasswordLength"), String),
        CType(Eval("RequiresUpperAndLowerCase"), String),
        CType(Eval("CalculationWeightings"), String)), Global.System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    ''' <summary>
    ''' Fills each instance of the strength column's item template with a whitespace literal, the
    ''' strength image and a closing whitespace literal. The literals only reproduce the markup's
    ''' indentation and have no effect on layout.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control254(__ctrl As Global.System.Web.UI.Control)

        Dim parser As Global.System.Web.UI.IParserAccessor
        parser = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        "))
        Dim PasswordStrengthImage As Global.System.Web.UI.WebControls.Image
        PasswordStrengthImage = Me.__BuildControl__control255()
        parser.AddParsedSubObject(PasswordStrengthImage)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))

    End Sub

    ''' <summary>
    ''' Defines the Password Strength column. Its cells come from a bindable template that uses the
    ''' child builder above, and it is built hidden with filtering turned off, since a computed
    ''' image has no value to filter on.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control253() As Global.Telerik.Web.UI.GridTemplateColumn
        Dim ctrl As Global.Telerik.Web.UI.GridTemplateColumn
        ctrl = New Global.Telerik.Web.UI.GridTemplateColumn

        ' The second argument is Nothing, so this template extracts no values for two-way binding;
        ' the column only displays data.
        ctrl.ItemTemplate = New Global.System.Web.UI.CompiledBindableTemplateBuilder(AddressOf Me.__BuildControl__control254, Nothing)
        ctrl.HeaderText = "Password Strength"
        ctrl.UniqueName = "PasswordStrength"
        ctrl.AllowFiltering = False
        ' The column starts hidden. Showing it has to be done by setting Visible at run time.
        ctrl.Visible = False
        Return ctrl
    End Function

    ''' <summary>
    ''' Defines the hidden Expiry Date column, which is bound directly to the ExpiryDate field and
    ''' sorted by that same field.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control256() As Global.Telerik.Web.UI.GridDateTimeColumn

        Dim ctrl As Global.Telerik.Web.UI.GridDateTimeColumn
        ctrl = New Global.Telerik.Web.UI.GridDateTimeColumn()

        ctrl.DataField = "ExpiryDate"
        ctrl.HeaderText = "Expiry Date"
        ctrl.SortExpression = "ExpiryDate"
        ctrl.UniqueName = "ExpiryDate"
        ' Declaring the type as DateTime makes the grid treat filter input as dates rather than as
        ' text.
        ctrl.DataType = GetType(System.DateTime)
        ' The item and header cells share a 130-pixel width so the values line up with the header,
        ' and the filter box is narrower at 100 pixels so it fits inside the cell.
        ctrl.ItemStyle.Width = New Global.System.Web.UI.WebControls.Unit(130.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.HeaderStyle.Width = New Global.System.Web.UI.WebControls.Unit(130.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.FilterControlWidth = New Global.System.Web.UI.WebControls.Unit(100.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.AllowFiltering = True
        ctrl.Visible = False
        Return ctrl

    End Function

    ''' <summary>
    ''' Adds the master table's 11 columns in the order they should appear. Every column comes from
    ''' its own builder; only the last two are shown in this file, and both start hidden.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control179(ByVal __ctrl As Global.Telerik.Web.UI.GridColumnCollection)

        Dim PasswordIDColumn As Global.Telerik.Web.UI.GridTemplateColumn
        PasswordIDColumn = Me.__BuildControl__control180()
        __ctrl.Add(PasswordIDColumn)

        Dim DescriptionColumn As Global.Telerik.Web.UI.GridTemplateColumn
        DescriptionColumn = Me.__BuildControl__control200()
        __ctrl.Add(DescriptionColumn)

        Dim PermissionsColumn As Global.Telerik.Web.UI.GridTemplateColumn
        PermissionsColumn = Me.__BuildControl__control208()
        __ctrl.Add(PermissionsColumn)

        Dim LinkIDColumn As Global.Telerik.Web.UI.GridTemplateColumn
        LinkIDColumn = Me.__BuildControl__control213()
        __ctrl.Add(LinkIDColumn)

        Dim LinkedColumn As Global.Telerik.Web.UI.GridTemplateColumn
        LinkedColumn = Me.__BuildControl__control219()
        __ctrl.Add(LinkedColumn)

        Dim PasswordListPrivateColumn As Global.Telerik.Web.UI.GridTemplateColumn
        PasswordListPrivateColumn = Me.__BuildControl__control223()
        __ctrl.Add(PasswordListPrivateColumn)

        Dim UserNameColumn As Global.Telerik.Web.UI.GridTemplateColumn
        UserNameColumn = Me.__BuildControl__control227()
        __ctrl.Add(UserNameColumn)

        Dim ProvideAccessReasonColumn As Global.Telerik.Web.UI.GridTemplateColumn
        ProvideAccessReasonColumn = Me.__BuildControl__control232()
        __ctrl.Add(ProvideAccessReasonColumn)

        Dim IsPasswordResetColumn As Global.Telerik.Web.UI.GridTemplateColumn
        IsPasswordResetColumn = Me.__BuildControl__control235()
        __ctrl.Add(IsPasswordResetColumn)

        Dim PasswordStrengthColumn As Global.Telerik.Web.UI.GridTemplateColumn
        PasswordStrengthColumn = Me.__BuildControl__control253()
        __ctrl.Add(PasswordStrengthColumn)

        ' Expiry Date is added last, so it renders as the rightmost column whenever it is visible.
        Dim ExpiryDateColumn As Global.Telerik.Web.UI.GridDateTimeColumn
        ExpiryDateColumn = Me.__BuildControl__control256()
        __ctrl.Add(ExpiryDateColumn)


    End Sub

    ''' <summary>
    ''' Configures the grid's master table view: the template shown when there are no rows, the data
    ''' key fields and the column set.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control177(ByVal __ctrl As Global.Telerik.Web.UI.GridTableView)
        ' The NoRecordsTemplate is instantiated only when the bound data yields no rows.
        __ctrl.NoRecordsTemplate = New Global.System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control178)
        ' These 21 fields are kept as server-side data keys for every row, so event handlers can
        ' read them for a row without querying the data again.
        __ctrl.DataKeyNames = New String() {"PasswordID", "PasswordListID", "PasswordList", "Title", "Description", "Permissions", "LinkID", "PrivatePasswordList", "UserName", "ProvideAccessReason", "PasswordResetEnabled", "ScriptID", "AccountType", "CheckInAt", "RequiresCheckOut", "CheckOutUserID", "CheckOutUserName", "ChangeOnCheckin", "PropagatePermissions", "Notes", "HidePasswords"}
        ' The client-side key list holds the same fields except Notes, 20 in all. Notes can
        ' therefore be read on the server but is not sent to the browser for client script to
        ' read.
        __ctrl.ClientDataKeyNames = New String() {"PasswordID", "PasswordListID", "PasswordList", "Title", "Description", "Permissions", "LinkID", "PrivatePasswordList", "UserName", "ProvideAccessReason", "PasswordResetEnabled", "ScriptID", "AccountType", "CheckInAt", "RequiresCheckOut", "CheckOutUserID", "CheckOutUserName", "ChangeOnCheckin", "PropagatePermissions", "HidePasswords"}
        ' Columns are built after the keys are set, and they go into this view's own Columns
        ' collection.
        Me.__BuildControl__control179(__ctrl.Columns)
    End Sub

    ''' <summary>
    ''' Makes grouping ignore letter case, so values that differ only in case fall into the same
    ''' group.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control257(ByVal __ctrl As Global.Telerik.Web.UI.GridGroupingSettings)
        __ctrl.CaseSensitive = False
    End Sub

    ''' <summary>
    ''' Turns off client-side row selection, so clicking a row does not select it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control259(ByVal __ctrl As Global.Telerik.Web.UI.GridSelecting)
        __ctrl.AllowRowSelect = False
    End Sub

    ''' <summary>
    ''' Column resizing is enabled, including resize-to-fit. Rows cannot be resized, the grid keeps
    ''' its width when a column changes size, cell content is not clipped, and columns change size
    ''' only after a drag ends rather than while dragging.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control260(ByVal __ctrl As Global.Telerik.Web.UI.GridResizing)
        __ctrl.AllowResizeToFit = True
        __ctrl.AllowColumnResize = True
        __ctrl.AllowRowResize = False
        __ctrl.ResizeGridOnColumnResize = False
        __ctrl.ClipCellContentOnResize = False
        __ctrl.EnableRealTimeResize = False
    End Sub

    ''' <summary>
    ''' Client settings forbid reordering columns, highlight the row under the mouse pointer and
    ''' then apply the selecting and resizing sub-settings defined above.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control258(ByVal __ctrl As Global.Telerik.Web.UI.GridClientSettings)
        __ctrl.AllowColumnsReorder = False
        __ctrl.EnableRowHoverStyle = True
        Me.__BuildControl__control259(__ctrl.Selecting)
        Me.__BuildControl__control260(__ctrl.Resizing)
    End Sub

    ''' <summary>
    ''' The filter menu collapses with an OutQuint easing over 200 milliseconds.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control262(ByVal __ctrl As Global.Telerik.Web.UI.AnimationSettings)
        __ctrl.Type = Global.Telerik.Web.UI.AnimationType.OutQuint
        __ctrl.Duration = 200
    End Sub

    ''' <summary>
    ''' Gives the filter menu the same Metro skin as the grid and then configures how it collapses.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control261(ByVal __ctrl As Global.Telerik.Web.UI.GridFilterMenu)
        __ctrl.Skin = "Metro"
        __ctrl.EnableTheming = True
        Me.__BuildControl__control262(__ctrl.CollapseAnimation)
    End Sub

    ''' <summary>
    ''' Builds the Recent Passwords grid. Columns are declared by hand rather than generated, and
    ''' results are paged 10 rows at a time with numeric and next/previous pager buttons. The table
    ''' view, grouping, client and filter menu settings are applied in that order through the child
    ''' builders.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRecentPasswordsGrid() As Global.Telerik.Web.UI.RadGrid
        Dim ctrl As Global.Telerik.Web.UI.RadGrid
        ctrl = New Global.Telerik.Web.UI.RadGrid

        ' The page field is set before configuration, so the field refers to this same instance
        ' once building finishes.
        Me.RecentPasswordsGrid = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RecentPasswordsGrid"
        ctrl.AllowPaging = True
        ctrl.AllowSorting = True
        ctrl.Skin = "Metro"
        ctrl.HeaderStyle.Wrap = False
        ctrl.AutoGenerateColumns = False
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("AllowColumnResize", "True")
        ctrl.ShowStatusBar = True
        ' With LINQ expressions turned off, the grid does its sorting, filtering and paging
        ' without building LINQ expressions over the data source.
        ctrl.EnableLinqExpressions = False
        ctrl.PageSize = 10
        ctrl.PagerStyle.Mode = Global.Telerik.Web.UI.GridPagerMode.NextPrevAndNumeric
        ' A negative top margin pulls the grid up by 5 pixels, closer to the heading above it.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-top: -5px;")
        Me.__BuildControl__control177(ctrl.MasterTableView)
        Me.__BuildControl__control257(ctrl.GroupingSettings)
        Me.__BuildControl__control258(ctrl.ClientSettings)
        Me.__BuildControl__control261(ctrl.FilterMenu)

        Return ctrl
    End Function

    ''' <summary>
    ''' Wraps the grid in an AJAX panel so that grid actions such as paging and sorting can refresh
    ''' the panel's content without reloading the whole page.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRecentPasswordsPanel() As Global.Telerik.Web.UI.RadAjaxPanel
        Dim ctrl As Global.Telerik.Web.UI.RadAjaxPanel
        ctrl = New Global.Telerik.Web.UI.RadAjaxPanel

        Me.RecentPasswordsPanel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RecentPasswordsPanel"

        Dim parser As Global.System.Web.UI.IParserAccessor
        parser = CType(ctrl, Global.System.Web.UI.IParserAccessor)

        ' Whitespace literals placed on either side of the grid keep the rendered markup indented
        ' the same way as the source.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    "))

        Dim RecentPasswordsGrid As Global.Telerik.Web.UI.RadGrid
        RecentPasswordsGrid = Me.__BuildControlRecentPasswordsGrid()
        parser.AddParsedSubObject(RecentPasswordsGrid)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the div that holds the dock's content: header markup, an icon, the "Recent Passwords"
    ''' caption and the AJAX panel that contains the grid. The break-all rule lets long unbroken
    ''' values wrap anywhere instead of widening the layout.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRecentPasswords_Div() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")

        Me.RecentPasswords_Div = ctrl

        ctrl.TemplateControl = Me
        ctrl.ID = "RecentPasswords_Div"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "word-break: break-all;")

        Dim parser As Global.System.Web.UI.IParserAccessor
        parser = CType(ctrl, Global.System.Web.UI.IParserAccessor)

        ' The markup that comes before the icon is taken from the page's embedded string resource
        ' rather than from an inline literal.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22770, 264, True))

        Dim Image2 As Global.System.Web.UI.WebControls.Image
        Image2 = Me.__BuildControlImage2()
        parser.AddParsedSubObject(Image2)

        ' This literal ends the caption and closes two div elements, which pair with opening tags
        ' emitted earlier in this div. Moving the panel before this literal would place the grid
        ' inside the header markup.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("&nbsp;Recent Passwords" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))

        ' The panel is added after the header, so the grid renders below the caption.
        Dim RecentPasswordsPanel As Global.Telerik.Web.UI.RadAjaxPanel
        RecentPasswordsPanel = Me.__BuildControlRecentPasswordsPanel()
        parser.AddParsedSubObject(RecentPasswordsPanel)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))

        Return ctrl
    End Function

    ''' <summary>
    ''' Content template for the dock. It surrounds the content div with whitespace literals and
    ''' runs whenever the dock instantiates its template.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control176(ByVal __ctrl As Global.System.Web.UI.Control)

        Dim parser As Global.System.Web.UI.IParserAccessor
        parser = CType(__ctrl, Global.System.Web.UI.IParserAccessor)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            "))

        Dim RecentPasswords_Div As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        RecentPasswords_Div = Me.__BuildControlRecentPasswords_Div()
        parser.AddParsedSubObject(RecentPasswords_Div)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))

    End Sub

    ''' <summary>
    ''' Builds the Recent Passwords dock. It sits docked with no title-bar command buttons, is
    ''' dragged only by its title bar and fills the full width of its zone.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRecentPasswordsDock() As Global.Telerik.Web.UI.RadDock
        Dim ctrl As Global.Telerik.Web.UI.RadDock
        ctrl = New Global.Telerik.Web.UI.RadDock

        Me.RecentPasswordsDock = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ' The content is supplied as a template rather than as child controls, so the div and the
        ' grid are created when the dock instantiates its content.
        ctrl.ContentTemplate = New Global.System.Web.UI.CompiledTemplateBuilder(AddressOf Me.__BuildControl__control176)
        ctrl.ID = "RecentPasswordsDock"
        ctrl.Title = "Recent Passwords"
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(100.0R, Global.System.Web.UI.WebControls.UnitType.Percentage)
        ctrl.DockMode = Global.Telerik.Web.UI.DockMode.Docked
        ctrl.DockHandle = Global.Telerik.Web.UI.DockHandle.TitleBar
        ctrl.DefaultCommands = Global.Telerik.Web.UI.Dock.DefaultCommands.None
        ' Dragging may drop the dock only into zones with these four IDs; any other zone refuses
        ' it.
        ctrl.AllowedZones = New String() {"Zone1", "Zone2", "Zone3", "Zone4"}
        ' The rdDisabled class and a zero border style the dock's outer frame; the behaviour set
        ' above is not changed by them.
        ctrl.CssClass = "rdDisabled"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "border: 0px;")

        Return ctrl
    End Function

    ''' <summary>
    ''' Puts the dock inside the zone's control collection, which makes the dock a child of Zone3.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control175(ByVal __ctrl As Global.System.Web.UI.ControlCollection)

        Dim RecentPasswordsDock As Global.Telerik.Web.UI.RadDock
        RecentPasswordsDock = Me.__BuildControlRecentPasswordsDock()
        __ctrl.Add(RecentPasswordsDock)

    End Sub

    ''' <summary>
    ''' Builds the vertical Zone3, which stacks its docks from top to bottom, has no border and
    ''' contains only the Recent Passwords dock.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlZone3() As Global.Telerik.Web.UI.RadDockZone
        Dim ctrl As Global.Telerik.Web.UI.RadDockZone
        ctrl = New Global.Telerik.Web.UI.RadDockZone

        Me.Zone3 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Zone3"
        ctrl.Orientation = Global.System.Web.UI.WebControls.Orientation.Vertical
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("EnableAnimation", "true")
        ctrl.BorderStyle = Global.System.Web.UI.WebControls.BorderStyle.None
        ' The high z-index keeps this zone and its dock above neighbouring elements that overlap
        ' it.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "z-index: 10 !important;")

        ' Child controls are added after the zone's own properties have been set.
        Me.__BuildControl__control175(ctrl.Controls)

        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the top-aligned table cell that contains Zone1 followed by Zone3, so the Recent
    ''' Passwords dock renders below whatever Zone1 contains.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRadDockColumn1() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")

        Me.RadDockColumn1 = ctrl
        ctrl.ID = "RadDockColumn1"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "vertical-align: top;")

        Dim parser As Global.System.Web.UI.IParserAccessor
        parser = CType(ctrl, Global.System.Web.UI.IParserAccessor)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                "))

        Dim Zone1 As Global.Telerik.Web.UI.RadDockZone
        ' Zone1 is built and added first; its contents come from its own builder.
        Zone1 = Me.__BuildControlZone1()
        parser.AddParsedSubObject(Zone1)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                "))

        Dim Zone3 As Global.Telerik.Web.UI.RadDockZone
        Zone3 = Me.__BuildControlZone3()
        parser.AddParsedSubObject(Zone3)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("                                                               " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the 16-pixel favourite icon and stores it in the page field Image7. It is aligned to
    ''' the text baseline and padded 3 pixels on the left.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlImage7() As Global.System.Web.UI.WebControls.Image
        Dim ctrl As Global.System.Web.UI.WebControls.Image
        ctrl = New Global.System.Web.UI.WebControls.Image

        Me.Image7 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Image7"
        ctrl.ImageUrl = "~/images/black-favorite-16.png"
        ctrl.ImageAlign = Global.System.Web.UI.WebControls.ImageAlign.Baseline
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "padding-left: 3px;")

        Return ctrl
    End Function

    ''' <summary>
    ''' Fills its container with a single div telling the user that they have no passwords tagged as
    ''' favourites, with whitespace literals on either side.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control266(ByVal __ctrl As Global.System.Web.UI.Control)

        Dim parser As Global.System.Web.UI.IParserAccessor
        parser = CType(__ctrl, Global.System.Web.UI.IParserAccessor)

        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                <div>You have no Passwords tagged as favorite" &
                                  "s.</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))

    End Sub

    ''' <summary>
    ''' Creates the Check-In Password menu item. This item and every menu item builder after it
    ''' share the same pattern: apply the skin, use BaseColor as the focused class, set text and a
    ''' 16-pixel icon, and give the item a pointer cursor. Each builder returns its item unattached.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control274() As Global.Telerik.Web.UI.RadMenuItem
        Dim ctrl As Global.Telerik.Web.UI.RadMenuItem
        ctrl = New Global.Telerik.Web.UI.RadMenuItem
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.FocusedCssClass = "BaseColor"
        ctrl.Text = "Check-In Password"
        ctrl.ImageUrl = "~/images/black-checkin-16.png"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control275() As Global.Telerik.Web.UI.RadMenuItem
        Dim ctrl As Global.Telerik.Web.UI.RadMenuItem
        ctrl = New Global.Telerik.Web.UI.RadMenuItem
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.FocusedCssClass = "BaseColor"
        ctrl.Text = "Copy or Email Password Permalink"
        ctrl.ImageUrl = "~/images/black-permalink-16.png"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control276() As Global.Telerik.Web.UI.RadMenuItem
        Dim ctrl As Global.Telerik.Web.UI.RadMenuItem
        ctrl = New Global.Telerik.Web.UI.RadMenuItem
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.FocusedCssClass = "BaseColor"
        ctrl.Text = "Copy or Move to Different Password List"
        ctrl.ImageUrl = "~/images/black-copy-16.png"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control277() As Global.Telerik.Web.UI.RadMenuItem
        Dim ctrl As Global.Telerik.Web.UI.RadMenuItem
        ctrl = New Global.Telerik.Web.UI.RadMenuItem
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.FocusedCssClass = "BaseColor"
        ctrl.Text = "Delete"
        ctrl.ImageUrl = "~/images/black-delete-16.png"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control278() As Global.Telerik.Web.UI.RadMenuItem
        Dim ctrl As Global.Telerik.Web.UI.RadMenuItem
        ctrl = New Global.Telerik.Web.UI.RadMenuItem
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.FocusedCssClass = "BaseColor"
        ctrl.Text = "Expire Password Now"
        ctrl.ImageUrl = "~/images/black-calendar-16.png"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control279() As Global.Telerik.Web.UI.RadMenuItem
        Dim ctrl As Global.Telerik.Web.UI.RadMenuItem
        ctrl = New Global.Telerik.Web.UI.RadMenuItem
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.FocusedCssClass = "BaseColor"
        ctrl.Text = "Send Self Destruct Message"
        ctrl.ImageUrl = "~/images/black-self-destruct-16.png"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control280() As Global.Telerik.Web.UI.RadMenuItem
        Dim ctrl As Global.Telerik.Web.UI.RadMenuItem
        ctrl = New Global.Telerik.Web.UI.RadMenuItem
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.FocusedCssClass = "BaseColor"
        ctrl.Text = "Toggle Favorite Status"
        ctrl.ImageUrl = "~/images/black-favorite-16.png"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control281() As Global.Telerik.Web.UI.RadMenuItem
        Dim ctrl As Global.Telerik.Web.UI.RadMenuItem
        ctrl = New Global.Telerik.Web.UI.RadMenuItem
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.FocusedCssClass = "BaseColor"
        ctrl.Text = "View & Compare History of Changes"
        ctrl.ImageUrl = "~/images/black-history-16.png"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control282() As Global.Telerik.Web.UI.RadMenuItem
        Dim ctrl As Global.Telerik.Web.UI.RadMenuItem
        ctrl = New Global.Telerik.Web.UI.RadMenuItem
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.FocusedCssClass = "BaseColor"
        ctrl.Text = "View Documents"
        ctrl.ImageUrl = "~/images/black-view-document-16.png"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control283() As Global.Telerik.Web.UI.RadMenuItem
        Dim ctrl As Global.Telerik.Web.UI.RadMenuItem
        ctrl = New Global.Telerik.Web.UI.RadMenuItem
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.FocusedCssClass = "BaseColor"
        ctrl.Text = "View Individual Password Permissions"
        ctrl.ImageUrl = "~/images/black-user-accounts-16.png"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control284() As Global.Telerik.Web.UI.RadMenuItem
        Dim ctrl As Global.Telerik.Web.UI.RadMenuItem
        ctrl = New Global.Telerik.Web.UI.RadMenuItem
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.FocusedCssClass = "BaseColor"
        ctrl.Text = "View Linked Passwords"
        ctrl.ImageUrl = "~/images/black-link-16.png"
        ' View Linked Passwords starts hidden, so it only appears once Visible is set to True at
        ' run time.
        ctrl.Visible = False
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control285() As Global.Telerik.Web.UI.RadMenuItem
        Dim ctrl As Global.Telerik.Web.UI.RadMenuItem
        ctrl = New Global.Telerik.Web.UI.RadMenuItem
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.FocusedCssClass = "BaseColor"
        ctrl.Text = "View Password Reset Dependencies"
        ctrl.ImageUrl = "~/images/black-upgrade-16.png"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control286() As Global.Telerik.Web.UI.RadMenuItem
        Dim ctrl As Global.Telerik.Web.UI.RadMenuItem
        ctrl = New Global.Telerik.Web.UI.RadMenuItem
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.FocusedCssClass = "BaseColor"
        ctrl.Text = "Unlink & Delete Password"
        ctrl.ImageUrl = "~/images/black-unlink-16.png"
        ' Unlink & Delete Password also starts hidden, and it uses the same unlink icon as the
        ' item below, so only its text tells the two apart.
        ctrl.Visible = False
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control287() As Global.Telerik.Web.UI.RadMenuItem
        Dim ctrl As Global.Telerik.Web.UI.RadMenuItem
        ctrl = New Global.Telerik.Web.UI.RadMenuItem
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.FocusedCssClass = "BaseColor"
        ctrl.Text = "Unlink Password"
        ctrl.ImageUrl = "~/images/black-unlink-16.png"
        ' Unlink Password starts hidden as well; like the two items above, it must be shown at run
        ' time before users can see it.
        ctrl.Visible = False
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Return ctrl
    End Function

End Class
End Namespace
