' Builds the server control tree for the favorite passwords area of the shared passwords page: a
' RadDockZone holding a RadDock, whose content template wraps a RadGrid inside a RadAjaxPanel.
' Each builder method creates one control, sets its properties and returns it to the builder one
' level up. That caller inserts it between LiteralControl markup fragments through
' IParserAccessor.AddParsedSubObject, so the order of those calls is the order the HTML renders.
' Item templates are passed as delegates to template builders, so their contents are created again
' for every grid row, and the two DataBinding handlers then read that row's fields through Eval.
' Several builders also assign their control to page members such as FavoritePasswordsGrid and
' Zone2 so page code can reach them.
Option Strict On
Option Explicit On

Imports System.Globalization
Imports System.Web
Imports System.Web.UI
Imports Telerik.Web.UI

Namespace ASP
Partial Public Class passwords_shared_default_aspx
    Inherits Global.passwords_shared_default

    ''' <summary>
    ''' Creates the info icon shown after the "Checked Out" label. The tooltip built next finds it
    ''' through TargetControlID, so this ID and that property must change together.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control341() As WebControls.ImageButton
        Dim ctrl As New WebControls.ImageButton()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "CheckedOutImage"
        ctrl.BorderWidth = New WebControls.Unit(0.0R, WebControls.UnitType.Pixel)
        ctrl.ImageUrl = "/images/white-info-16.png"
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "vertical-align: text-top;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Attaches to CheckedOutImage by ID and opens below that element. No tooltip text is set in
    ''' this builder.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control342() As RadToolTip
        Dim ctrl As New RadToolTip()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "CheckedOutToolTip"
        ctrl.TargetControlID = "CheckedOutImage"
        ctrl.CssClass = "NotesRadToolTip"
        ctrl.RelativeTo = ToolTipRelativeDisplay.Element
        ctrl.Position = ToolTipPosition.BottomCenter
        ctrl.Skin = "Silk"
        ctrl.Sticky = True
        Return ctrl
    End Function

    ''' <summary>
    ''' Assembles the "PasswordCheckedOut" div as label text, then the icon, then the tooltip. All
    ''' three sit in the same naming container, which lets the tooltip's TargetControlID resolve to
    ''' the icon in every row.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control340() As HtmlControls.HtmlGenericControl
        Dim ctrl As New HtmlControls.HtmlGenericControl("div")
        ctrl.TemplateControl = Me
        ctrl.ID = "PasswordCheckedOut"
        Dim checkedOutImage As WebControls.ImageButton
        Dim checkedOutToolTip As RadToolTip
        Dim parser As IParserAccessor = ctrl
        ' The two non-breaking spaces keep a fixed gap between the label and the icon in the
        ' rendered HTML.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                            Checked Out&nbsp;&nbsp;"))
        checkedOutImage = __BuildControl__control341()
        parser.AddParsedSubObject(checkedOutImage)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                            "))
        checkedOutToolTip = __BuildControl__control342()
        parser.AddParsedSubObject(checkedOutToolTip)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        "))
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the "PasswordRequiresCheckOut" div, which holds only static text and has no binding.
    ''' Nothing in this builder decides whether it or the checked-out div is shown.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control343() As HtmlControls.HtmlGenericControl
        Dim ctrl As New HtmlControls.HtmlGenericControl("div")
        ctrl.TemplateControl = Me
        ctrl.ID = "PasswordRequiresCheckOut"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                            Requires Checkout" & vbCrLf & "                                                                        "))
        Return ctrl
    End Function

    ''' <summary>
    ''' Body of the Password column's item template, run once for every row when the grid
    ''' instantiates the template. It adds four child divs in a fixed order with whitespace literals
    ''' between them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control327(ByVal __ctrl As Control)
        Dim firstDiv, secondDiv, checkedOutDiv, requiresCheckOutDiv As HtmlControls.HtmlGenericControl
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        "))
        firstDiv = __BuildControl__control328()
        parser.AddParsedSubObject(firstDiv)
        ' The two closing div tags are plain literal text, not controls. They never appear in the
        ' control tree, so moving or editing this literal changes the HTML nesting without raising
        ' any error.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                            </div>" & vbCrLf & "                                                                        </div>" & vbCrLf & "                                                                        "))
        secondDiv = __BuildControl__control337()
        parser.AddParsedSubObject(secondDiv)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                                                        "))
        checkedOutDiv = __BuildControl__control340()
        parser.AddParsedSubObject(checkedOutDiv)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            " & vbCrLf & "                                                                        "))
        requiresCheckOutDiv = __BuildControl__control343()
        parser.AddParsedSubObject(requiresCheckOutDiv)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
    End Sub

    ''' <summary>
    ''' The Password column renders through the template above, but DataField "Password" drives
    ''' filtering. Its UniqueName is "Password2", not "Password", so code that looks the column up
    ''' by unique name must use "Password2". With AutoPostBackOnFilter and Contains, leaving the
    ''' filter box posts back and keeps rows whose Password contains the typed text. The template
    ''' builder gets Nothing for value extraction, so this template supports no two-way binding.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control326() As GridTemplateColumn
        Dim column As New GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control327), Nothing)
        column.HeaderText = "Password"
        column.UniqueName = "Password2"
        column.DataField = "Password"
        column.AutoPostBackOnFilter = True
        column.CurrentFilterFunction = GridKnownFunction.Contains
        Return column
    End Function

    ''' <summary>
    ''' Creates the strength image without an ImageUrl. The DataBinding handler attached here sets
    ''' the URL later, once the row's data item is available.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control346() As WebControls.Image
        Dim ctrl As New WebControls.Image()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "PasswordStrengthImage"
        ctrl.BorderWidth = New WebControls.Unit(0.0R, WebControls.UnitType.Pixel)
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
        AddHandler ctrl.DataBinding, AddressOf __DataBinding__control346
        Return ctrl
    End Function

    ''' <summary>
    ''' Runs during row binding. Me.Eval reads each field from the data item currently being bound,
    ''' and the password plus the list's policy fields are passed as strings to
    ''' GetPasswordStrengthImage. The password is read with ToString, so that field must never be
    ''' Nothing. The policy fields go through CStr, and the returned value is converted to a string
    ''' with the current culture to become the ImageUrl.
    ''' </summary>
    Public Sub __DataBinding__control346(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As WebControls.Image = CType(sender, WebControls.Image)
        Dim Container As GridItem = CType(target.BindingContainer, GridItem)
        target.ImageUrl = Convert.ToString(GetPasswordStrengthImage(Me.Eval("Password").ToString(), CStr(Me.Eval("MinimumLowerCaseCharacters")), CStr(Me.Eval("MinimumNumericCharacters")), CStr(Me.Eval("MinimumSymbolCharacters")), CStr(Me.Eval("MinimumUpperCaseCharacters")), CStr(Me.Eval("PreferredPasswordLength")), CStr(Me.Eval("RequiresUpperAndLowerCase")), CStr(Me.Eval("CalculationWeightings"))), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Template body for the strength column: a single image between whitespace literals.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control345(ByVal __ctrl As Control)
        Dim strengthImage As WebControls.Image
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        "))
        strengthImage = __BuildControl__control346()
        parser.AddParsedSubObject(strengthImage)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
    End Sub

    ''' <summary>
    ''' The column is hidden by default and not filterable. It has no DataField, so a filter would
    ''' have nothing to match against.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control344() As GridTemplateColumn
        Dim column As New GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control345), Nothing)
        column.HeaderText = "Password Strength"
        column.UniqueName = "PasswordStrength"
        column.AllowFiltering = False
        column.Visible = False
        Return column
    End Function

    ''' <summary>
    ''' DataType Date makes sorting and filtering compare dates, not text. The 100px filter box fits
    ''' inside the 130px cell, and the column starts hidden.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control347() As GridDateTimeColumn
        Dim column As New GridDateTimeColumn()
        column.DataField = "ExpiryDate"
        column.HeaderText = "Expiry Date"
        column.SortExpression = "ExpiryDate"
        column.UniqueName = "ExpiryDate"
        column.DataType = GetType(Date)
        column.ItemStyle.Width = New WebControls.Unit(130.0R, WebControls.UnitType.Pixel)
        column.HeaderStyle.Width = New WebControls.Unit(130.0R, WebControls.UnitType.Pixel)
        column.FilterControlWidth = New WebControls.Unit(100.0R, WebControls.UnitType.Pixel)
        column.AllowFiltering = True
        column.Visible = False
        Return column
    End Function

    ''' <summary>
    ''' The order of these Add calls is the left-to-right column order. The Password, Password
    ''' Strength and Expiry Date columns are the last three of eleven.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control267(ByVal __ctrl As GridColumnCollection)
        __ctrl.Add(__BuildControl__control268())
        __ctrl.Add(__BuildControl__control288())
        __ctrl.Add(__BuildControl__control299())
        __ctrl.Add(__BuildControl__control304())
        __ctrl.Add(__BuildControl__control310())
        __ctrl.Add(__BuildControl__control314())
        __ctrl.Add(__BuildControl__control318())
        __ctrl.Add(__BuildControl__control323())
        __ctrl.Add(__BuildControl__control326())
        __ctrl.Add(__BuildControl__control344())
        __ctrl.Add(__BuildControl__control347())
    End Sub

    ''' <summary>
    ''' NoRecordsTemplate renders when the bound data is empty. DataKeyNames lets server code read
    ''' these per-row values by name, and ClientDataKeyNames exposes them to client script. Every
    ''' listed name must exist on the bound data items.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control265(ByVal __ctrl As GridTableView)
        __ctrl.NoRecordsTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control266))
        __ctrl.DataKeyNames = New String() {"PasswordID", "PasswordListID", "PasswordList", "Title", "Description", "Permissions", "FavoritePasswordID", "PasswordACLID", "DocumentID", "LinkID", "PrivatePasswordList", "UserName", "ProvideAccessReason", "PasswordResetEnabled", "ScriptID", "AccountType", "CheckInAt", "RequiresCheckOut", "CheckOutUserID", "CheckOutUserName", "ChangeOnCheckin", "PropagatePermissions", "Notes", "HidePasswords"}
        ' The client list holds the same names in the same order, but without "Notes": 23 names
        ' against 24 on the server. Notes is therefore readable on the server but absent from the
        ' client data keys.
        __ctrl.ClientDataKeyNames = New String() {"PasswordID", "PasswordListID", "PasswordList", "Title", "Description", "Permissions", "FavoritePasswordID", "PasswordACLID", "DocumentID", "LinkID", "PrivatePasswordList", "UserName", "ProvideAccessReason", "PasswordResetEnabled", "ScriptID", "AccountType", "CheckInAt", "RequiresCheckOut", "CheckOutUserID", "CheckOutUserName", "ChangeOnCheckin", "PropagatePermissions", "HidePasswords"}
        ' Columns are added after the key names are assigned.
        __BuildControl__control267(__ctrl.Columns)
    End Sub

    ''' <summary>
    ''' Case-insensitive grouping settings also make the grid's filtering ignore case, so a Contains
    ''' filter of "abc" matches a password containing "ABC1".
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control348(ByVal __ctrl As GridGroupingSettings)
        __ctrl.CaseSensitive = False
    End Sub

    ''' <summary>
    ''' Rows cannot be selected by clicking on the client.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control350(ByVal __ctrl As GridSelecting)
        __ctrl.AllowRowSelect = False
    End Sub

    ''' <summary>
    ''' Columns can be dragged wider or narrower, but rows cannot be resized. The grid's overall
    ''' width does not change when a column is resized, and because real-time resizing is off, the
    ''' new width is applied when the drag ends.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control351(ByVal __ctrl As GridResizing)
        __ctrl.AllowResizeToFit = True
        __ctrl.AllowColumnResize = True
        __ctrl.AllowRowResize = False
        __ctrl.ResizeGridOnColumnResize = False
        __ctrl.ClipCellContentOnResize = False
        __ctrl.EnableRealTimeResize = False
    End Sub

    ''' <summary>
    ''' Column order is fixed on the client, and rows highlight under the pointer. Selection and
    ''' resizing are configured through their own builders.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control349(ByVal __ctrl As GridClientSettings)
        __ctrl.AllowColumnsReorder = False
        __ctrl.EnableRowHoverStyle = True
        __BuildControl__control350(__ctrl.Selecting)
        __BuildControl__control351(__ctrl.Resizing)
    End Sub

    ''' <summary>
    ''' The filter menu collapses with OutQuint easing over 200 milliseconds.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control353(ByVal __ctrl As AnimationSettings)
        __ctrl.Type = AnimationType.OutQuint
        __ctrl.Duration = 200
    End Sub

    ''' <summary>
    ''' The filter menu uses the same Metro skin as the grid.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control352(ByVal __ctrl As GridFilterMenu)
        __ctrl.Skin = "Metro"
        __ctrl.EnableTheming = True
        __BuildControl__control353(__ctrl.CollapseAnimation)
    End Sub

    ''' <summary>
    ''' The grid is stored in FavoritePasswordsGrid before it is configured. Because
    ''' AutoGenerateColumns is off, only the eleven declared columns appear. Paging shows 10 rows
    ''' per page with the advanced pager, so 25 favorites span 3 pages. With LINQ expressions off,
    ''' filter expressions are built as strings rather than LINQ expressions.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlFavoritePasswordsGrid() As RadGrid
        Dim grid As New RadGrid()
        FavoritePasswordsGrid = grid
        grid.ApplyStyleSheetSkin(Me)
        grid.ID = "FavoritePasswordsGrid"
        grid.AllowPaging = True
        grid.AllowSorting = True
        grid.Skin = "Metro"
        grid.HeaderStyle.Wrap = False
        grid.AutoGenerateColumns = False
        ' This is rendered as a plain HTML attribute. Column resizing itself is set through
        ' ClientSettings.Resizing.
        CType(grid, IAttributeAccessor).SetAttribute("AllowColumnResize", "True")
        grid.ShowStatusBar = True
        grid.EnableLinqExpressions = False
        grid.PageSize = 10
        grid.PagerStyle.Mode = GridPagerMode.Advanced
        CType(grid, IAttributeAccessor).SetAttribute("style", "margin-top: -5px;")
        ' The master table (keys, templates, columns) is configured first, then grouping, client
        ' settings and the filter menu.
        __BuildControl__control265(grid.MasterTableView)
        __BuildControl__control348(grid.GroupingSettings)
        __BuildControl__control349(grid.ClientSettings)
        __BuildControl__control352(grid.FilterMenu)
        Return grid
    End Function

    ''' <summary>
    ''' Wraps the grid in an Ajax panel, so the grid's paging, sorting and filtering postbacks
    ''' refresh only the panel's contents instead of the whole page.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlFavoritesPanel() As RadAjaxPanel
        Dim panel As New RadAjaxPanel()
        FavoritesPanel = panel
        panel.ApplyStyleSheetSkin(Me)
        panel.ID = "FavoritesPanel"
        Dim grid As RadGrid
        Dim parser As IParserAccessor = panel
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        grid = __BuildControlFavoritePasswordsGrid()
        parser.AddParsedSubObject(grid)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        Return panel
    End Function

    ''' <summary>
    ''' Builds the Favorites_Div header from a resource literal, the Image7 icon and the title text,
    ''' followed by the Ajax panel. break-all lets long values wrap mid-word instead of widening the
    ''' dock.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlFavorites_Div() As HtmlControls.HtmlGenericControl
        Dim div As New HtmlControls.HtmlGenericControl("div")
        Favorites_Div = div
        div.TemplateControl = Me
        div.ID = "Favorites_Div"
        CType(div, IAttributeAccessor).SetAttribute("style", "word-break: break-all;")
        Dim headerImage As WebControls.Image
        Dim panel As RadAjaxPanel
        Dim parser As IParserAccessor = div
        ' The markup for this literal comes from the page's embedded resource at the given offset
        ' and size, not from a string in this file.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23034, 264, True))
        headerImage = __BuildControlImage7()
        parser.AddParsedSubObject(headerImage)
        ' Like the Password template, this literal closes two divs as raw text, so the header's
        ' HTML nesting depends on the tags in these literal strings.
        parser.AddParsedSubObject(New LiteralControl("&nbsp;Favorite Passwords" & vbCrLf & "                                                    </div>" & vbCrLf & "                                                </div>" & vbCrLf & vbCrLf & "                                                "))
        panel = __BuildControlFavoritesPanel()
        parser.AddParsedSubObject(panel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Return div
    End Function

    ''' <summary>
    ''' Body of the dock's content template. It places Favorites_Div between blank-line literals.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control264(ByVal __ctrl As Control)
        Dim div As HtmlControls.HtmlGenericControl
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                            "))
        div = __BuildControlFavorites_Div()
        parser.AddParsedSubObject(div)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                        "))
    End Sub

    ''' <summary>
    ''' The dock is created docked, with no drag handle and no title-bar commands, and it renders
    ''' full width with no border. Its content comes from a template that the dock instantiates, not
    ''' from children added here.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlFavoritePasswordsDock() As RadDock
        Dim dock As New RadDock()
        FavoritePasswordsDock = dock
        dock.ApplyStyleSheetSkin(Me)
        dock.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control264))
        dock.ID = "FavoritePasswordsDock"
        dock.Title = "Favorite Passwords"
        dock.Width = New WebControls.Unit(100.0R, WebControls.UnitType.Percentage)
        dock.DockMode = DockMode.Docked
        dock.DockHandle = DockHandle.None
        dock.DefaultCommands = Dock.DefaultCommands.None
        ' AllowedZones lists zone IDs. The dock may sit only in these four zones, although with
        ' DockHandle None it has no handle for dragging.
        dock.AllowedZones = New String() {"Zone1", "Zone2", "Zone3", "Zone4"}
        dock.CssClass = "rdDisabled"
        CType(dock, IAttributeAccessor).SetAttribute("style", "border: 0px;")
        Return dock
    End Function

    ''' <summary>
    ''' Adds the favorites dock as the only child of the zone's control collection.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control263(ByVal __ctrl As ControlCollection)
        Dim dock As RadDock = __BuildControlFavoritePasswordsDock()
        __ctrl.Add(dock)
    End Sub

    ''' <summary>
    ''' Zone2 stacks its docks vertically with no border. EnableAnimation and the z-index style are
    ''' set as raw attributes rather than through typed properties.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlZone2() As RadDockZone
        Dim zone As New RadDockZone()
        Zone2 = zone
        zone.ApplyStyleSheetSkin(Me)
        zone.ID = "Zone2"
        zone.Orientation = WebControls.Orientation.Vertical
        CType(zone, IAttributeAccessor).SetAttribute("EnableAnimation", "true")
        zone.BorderStyle = WebControls.BorderStyle.None
        CType(zone, IAttributeAccessor).SetAttribute("style", "z-index: 20 !important;")
        __BuildControl__control263(zone.Controls)
        Return zone
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlImage4() As WebControls.Image
        Dim img As New WebControls.Image()
        Image4 = img
        img.ApplyStyleSheetSkin(Me)
        img.ID = "Image4"
        ' The leading ~ is resolved against the application root when the URL is rendered.
        img.ImageUrl = "~/images/black-favorite-16.png"
        img.ImageAlign = WebControls.ImageAlign.Baseline
        CType(img, IAttributeAccessor).SetAttribute("style", "padding-left: 3px;")
        Return img
    End Function

    ''' <summary>
    ''' The two arguments give one static slot and one data-bound slot. The static whitespace at
    ''' index 0 renders first, then the bound string at index 0.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control360() As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(1, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                                        ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control360
        Return literal
    End Function

    ''' <summary>
    ''' Fills the bound slot with the row's PasswordListID, converted with the current culture. For
    ''' example, 42 renders as "42", and a null or DBNull value renders as an empty string.
    ''' </summary>
    Public Sub __DataBind__control360(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As GridItem = CType(target.BindingContainer, GridItem)
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("PasswordListID"), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Template body for the PasswordListID column: only the data-bound literal, with no other
    ''' markup.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control359(ByVal __ctrl As Control)
        Dim literal As DataBoundLiteralControl = __BuildControl__control360()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(literal)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control361(ByVal __ctrl As WebControls.TableItemStyle)
    End Sub

    ''' <summary>
    ''' A hidden integer column whose cells render the row's PasswordListID through the template
    ''' above. It is sorted by that same field.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control358() As GridTemplateColumn
        Dim column As New GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control359), Nothing)
        column.DataField = "PasswordListID"
        column.UniqueName = "PasswordListID"
        column.SortExpression = "PasswordListID"
        column.HeaderText = "PasswordListID"
        column.DataType = GetType(Integer)
        column.Visible = False
        __BuildControl__control361(column.ItemStyle)
        Return column
    End Function

    ''' <summary>
    ''' The submenu entry "Toggle Favorite Status" shows the favorite icon and a pointer cursor. It
    ''' has no Value, unlike its parent.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control368() As RadMenuItem
        Dim item As New RadMenuItem()
        item.ApplyStyleSheetSkin(Me)
        item.FocusedCssClass = "BaseColor"
        item.Text = "Toggle Favorite Status"
        item.ImageUrl = "~/images/black-favorite-16.png"
        CType(item, IAttributeAccessor).SetAttribute("Style", "cursor: pointer;")
        Return item
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control367(ByVal __ctrl As RadMenuItemCollection)
        Dim item As RadMenuItem = __BuildControl__control368()
        __ctrl.Add(item)
    End Sub

    ''' <summary>
    ''' The root menu item is drawn with three images for its normal, hovered and expanded states.
    ''' PostBack is off, so clicking it only opens its submenu. The Value "RootMenu" identifies it,
    ''' and the offsets move the submenu 1px right and 2px down.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control366() As RadMenuItem
        Dim item As New RadMenuItem()
        item.ApplyStyleSheetSkin(Me)
        item.GroupSettings.OffsetY = 2
        item.GroupSettings.OffsetX = 1
        item.PostBack = False
        CType(item, IAttributeAccessor).SetAttribute("style", "height:18px; margin-top: -2px; cursor: pointer;")
        item.ImageUrl = "~/images/action3.png"
        item.HoveredImageUrl = "~/images/action3_hover.png"
        item.ExpandedImageUrl = "~/images/action3_expanded.png"
        item.Value = "RootMenu"
        ' The child item must be added to this item's Items collection before the item is
        ' returned, so the submenu exists when the root item is placed in the menu.
        __BuildControl__control367(item.Items)
        Return item
    End Function

    ''' <summary>
    ''' Adds the root item to the menu item collection passed in by the caller.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control365(ByVal __ctrl As RadMenuItemCollection)
        Dim item As RadMenuItem = __BuildControl__control366()
        __ctrl.Add(item)
    End Sub
End Class
End Namespace
