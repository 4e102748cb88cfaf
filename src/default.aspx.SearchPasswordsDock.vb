' Builds the "Search Passwords" area of the shared passwords page: a RadDock placed in Zone1 whose
' content template holds a search box row and an Ajax panel wrapping a paged, sortable, filterable
' RadGrid of password records. Construction runs top-down: Zone1 adds the dock, the dock's
' template builds SearchResults_Div, that div adds the panel, the panel adds the grid, and the
' grid's master table view receives its data keys and an ordered list of columns. Template columns
' get per-row builder methods, and the strength column wires a DataBinding handler that evaluates
' the current row's fields. Each builder that names a page field assigns it at once, so those
' fields hold the live controls. The history image, the empty-history text and the row menu items
' are built by stand-alone builders at the end.
Namespace ASP
    Partial Public Class passwords_shared_default_aspx
        Inherits Global.passwords_shared_default

        ''' <summary>
        ''' Builds the mask icon placed inside the hidden-password div. ApplyStyleSheetSkin runs
        ''' before the explicit property sets, so any stylesheet-theme skin values are overridden by
        ''' the values set here. The URL starts with "/", so it resolves from the site root rather
        ''' than the application root.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control160() As System.Web.UI.WebControls.Image
            Dim image As New System.Web.UI.WebControls.Image()
            image.ApplyStyleSheetSkin(Me)
            image.ID = "MaskImage"
            image.BorderWidth = New System.Web.UI.WebControls.Unit(0R, System.Web.UI.WebControls.UnitType.Pixel)
            image.ImageUrl = "/images/black-mask-16.png"
            CType(image, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "vertical-align: text-top;")
            CType(image, System.Web.UI.IAttributeAccessor).SetAttribute("title", "This password is intentially masked and hidden from all users.")
            Return image
        End Function

        ''' <summary>
        ''' Builds the PasswordToBeHidden div. It starts with Visible = False, so neither it nor its
        ''' bound literal and mask image render for a row unless Visible is set to True later.
        ''' Children are added in order: the data-bound literal, then the mask icon, then trailing
        ''' whitespace, and that order is their rendered order.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control158() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim div As New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            div.TemplateControl = Me
            div.ID = "PasswordToBeHidden"
            div.Visible = False
            CType(div, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 100%;")
            Dim literal As System.Web.UI.DataBoundLiteralControl = __BuildControl__control159()
            Dim maskImage As System.Web.UI.WebControls.Image
            Dim parser As System.Web.UI.IParserAccessor = div
            parser.AddParsedSubObject(literal)
            maskImage = __BuildControl__control160()
            parser.AddParsedSubObject(maskImage)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                                        "))
            Return div
        End Function

        ''' <summary>
        ''' Builds the info icon shown beside "Checked Out". Its ID is the string the
        ''' CheckedOutToolTip targets, so renaming it detaches the tooltip from its anchor.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control162() As System.Web.UI.WebControls.ImageButton
            Dim button As New System.Web.UI.WebControls.ImageButton()
            button.ApplyStyleSheetSkin(Me)
            button.ID = "CheckedOutImage"
            button.BorderWidth = New System.Web.UI.WebControls.Unit(0R, System.Web.UI.WebControls.UnitType.Pixel)
            button.ImageUrl = "/images/white-info-16.png"
            CType(button, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "vertical-align: text-top;")
            Return button
        End Function

        ''' <summary>
        ''' Builds the tooltip for the checked-out icon. TargetControlID is a plain string that must
        ''' equal the image button's ID, and both sit in the same div of the same grid row.
        ''' RelativeTo Element with BottomCenter places the tooltip directly below the icon, and
        ''' Sticky keeps it open while the pointer is over the tooltip itself.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control163() As Telerik.Web.UI.RadToolTip
            Dim toolTip As New Telerik.Web.UI.RadToolTip()
            toolTip.ApplyStyleSheetSkin(Me)
            toolTip.ID = "CheckedOutToolTip"
            toolTip.TargetControlID = "CheckedOutImage"
            toolTip.CssClass = "NotesRadToolTip"
            toolTip.RelativeTo = Telerik.Web.UI.ToolTipRelativeDisplay.Element
            toolTip.Position = Telerik.Web.UI.ToolTipPosition.BottomCenter
            toolTip.Skin = "Silk"
            toolTip.Sticky = True
            Return toolTip
        End Function

        ''' <summary>
        ''' Builds the PasswordCheckedOut div: the text "Checked Out" followed by two non-breaking
        ''' spaces, then the info icon, then its tooltip, with whitespace literals between them. No
        ''' Visible setting is made here, so the div renders by default.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control161() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim div As New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            div.TemplateControl = Me
            div.ID = "PasswordCheckedOut"
            Dim checkedOutImage As System.Web.UI.WebControls.ImageButton
            Dim checkedOutToolTip As Telerik.Web.UI.RadToolTip
            Dim parser As System.Web.UI.IParserAccessor = div
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                                            Checked Out&nbsp;&nbsp;"))
            checkedOutImage = __BuildControl__control162()
            parser.AddParsedSubObject(checkedOutImage)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                                            "))
            checkedOutToolTip = __BuildControl__control163()
            parser.AddParsedSubObject(checkedOutToolTip)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                                        "))
            Return div
        End Function

        ''' <summary>
        ''' Builds the PasswordRequiresCheckOut div containing only the static text "Requires
        ''' Checkout". Like the checked-out div, it gets no Visible setting here and so renders by
        ''' default.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control164() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim div As New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            div.TemplateControl = Me
            div.ID = "PasswordRequiresCheckOut"
            Dim parser As System.Web.UI.IParserAccessor = div
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                                            Requires Checkout" & vbCrLf & "                                                                        "))
            Return div
        End Function

        ''' <summary>
        ''' Item template for the Password column, run once per grid row to fill that row's cell. It
        ''' appends, in this order, the password div, a literal, the hidden-password div, the
        ''' checked-out div and the requires-checkout div, with whitespace literals between them.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control148(ByVal __ctrl As System.Web.UI.Control)
            Dim passwordDiv, hiddenDiv, checkedOutDiv, requiresCheckOutDiv As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim parser As System.Web.UI.IParserAccessor = __ctrl
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                                        "))
            passwordDiv = __BuildControl__control149()
            parser.AddParsedSubObject(passwordDiv)
            ' This literal emits two closing div tags as raw text rather than through a control.
            ' Moving it relative to the surrounding controls changes which elements those tags
            ' close in the browser's markup.
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                                            </div>" & vbCrLf & "                                                                        </div>" & vbCrLf & "                                                                        "))
            hiddenDiv = __BuildControl__control158()
            parser.AddParsedSubObject(hiddenDiv)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                                                                         "))
            checkedOutDiv = __BuildControl__control161()
            parser.AddParsedSubObject(checkedOutDiv)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            " & vbCrLf & "                                                                        "))
            requiresCheckOutDiv = __BuildControl__control164()
            parser.AddParsedSubObject(requiresCheckOutDiv)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                                    "))
        End Sub

        ''' <summary>
        ''' Builds the Password template column, with CompiledBindableTemplateBuilder wrapping the
        ''' row builder as its ItemTemplate and no extract-values method. DataField still names
        ''' "Password", so the column's filter works on that field even though the cell shows the
        ''' template. AutoPostBackOnFilter posts back as soon as the filter text changes. The
        ''' Contains function matches the typed text anywhere in the value; with the
        ''' case-insensitive grouping setting, typing "abc" keeps a row whose password is "xABCy".
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control147() As Telerik.Web.UI.GridTemplateColumn
            Dim column As New Telerik.Web.UI.GridTemplateColumn()
            column.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control148), Nothing)
            column.HeaderText = "Password"
            column.UniqueName = "Password"
            column.DataField = "Password"
            column.AutoPostBackOnFilter = True
            column.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
            Return column
        End Function

        ''' <summary>
        ''' Builds the strength icon for one row and hooks DataBinding. Its ImageUrl is therefore
        ''' set only when the row is data-bound, not when the control is created.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control167() As System.Web.UI.WebControls.Image
            Dim image As New System.Web.UI.WebControls.Image()
            image.TemplateControl = Me
            image.ApplyStyleSheetSkin(Me)
            image.ID = "PasswordStrengthImage"
            image.BorderWidth = New System.Web.UI.WebControls.Unit(0R, System.Web.UI.WebControls.UnitType.Pixel)
            CType(image, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
            AddHandler image.DataBinding, AddressOf __DataBinding__control167
            Return image
        End Function

        ''' <summary>
        ''' Sets the strength icon's URL from the current row. Eval reads fields of the data item
        ''' being bound. The eight values go to GetPasswordStrengthImage in a fixed order: password,
        ''' then minimum lower-case, numeric, symbol and upper-case counts, then preferred length,
        ''' the upper-and-lower flag and the weightings. Because all of them are passed as strings,
        ''' swapping two Eval calls would not be caught at compile time.
        ''' </summary>
        Public Sub __DataBinding__control167(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As Telerik.Web.UI.GridItem
            Dim image As System.Web.UI.WebControls.Image = CType(sender, System.Web.UI.WebControls.Image)
            ' The cast throws InvalidCastException if the image is ever bound under a container
            ' that is not a Telerik GridItem, so the image has to stay inside a grid template.
            container = CType(image.BindingContainer, Telerik.Web.UI.GridItem)
            ' Each named field must exist in the bound row. CStr raises InvalidCastException on a
            ' DBNull field, and ToString raises NullReferenceException if Eval returns Nothing.
            ' Convert.ToString formats the returned value with the current culture.
            image.ImageUrl = System.Convert.ToString(GetPasswordStrengthImage(Eval("Password").ToString(), CStr(Eval("MinimumLowerCaseCharacters")), CStr(Eval("MinimumNumericCharacters")), CStr(Eval("MinimumSymbolCharacters")), CStr(Eval("MinimumUpperCaseCharacters")), CStr(Eval("PreferredPasswordLength")), CStr(Eval("RequiresUpperAndLowerCase")), CStr(Eval("CalculationWeightings"))), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Item template for the strength column: one icon per row between two whitespace literals.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control166(ByVal __ctrl As System.Web.UI.Control)
            Dim strengthImage As System.Web.UI.WebControls.Image
            Dim parser As System.Web.UI.IParserAccessor = __ctrl
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                                        "))
            strengthImage = __BuildControl__control167()
            parser.AddParsedSubObject(strengthImage)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                                    "))
        End Sub

        ''' <summary>
        ''' Builds the Password Strength template column. It starts hidden and is excluded from
        ''' filtering, so no filter box is offered for it even when it is shown.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control165() As Telerik.Web.UI.GridTemplateColumn
            Dim column As New Telerik.Web.UI.GridTemplateColumn()
            column.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control166), Nothing)
            column.HeaderText = "Password Strength"
            column.UniqueName = "PasswordStrength"
            column.AllowFiltering = False
            column.Visible = False
            Return column
        End Function

        ''' <summary>
        ''' Builds the hidden Expiry Date column, bound to ExpiryDate and typed as DateTime. Item
        ''' and header cells share a 130-pixel width so they line up, and the filter input is 100
        ''' pixels, narrower than the column. AllowFiltering is True, so the filter appears once the
        ''' column is made visible.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control168() As Telerik.Web.UI.GridDateTimeColumn
            Dim column As New Telerik.Web.UI.GridDateTimeColumn()
            column.DataField = "ExpiryDate"
            column.HeaderText = "Expiry Date"
            column.SortExpression = "ExpiryDate"
            column.UniqueName = "ExpiryDate"
            column.DataType = GetType(System.DateTime)
            column.ItemStyle.Width = New System.Web.UI.WebControls.Unit(130R, System.Web.UI.WebControls.UnitType.Pixel)
            column.HeaderStyle.Width = New System.Web.UI.WebControls.Unit(130R, System.Web.UI.WebControls.UnitType.Pixel)
            column.FilterControlWidth = New System.Web.UI.WebControls.Unit(100R, System.Web.UI.WebControls.UnitType.Pixel)
            column.AllowFiltering = True
            column.Visible = False
            Return column
        End Function

        ''' <summary>
        ''' Fills the master table's column collection. The order of the Add calls is the display
        ''' order: eleven columns, with Password ninth, followed by the strength and expiry columns.
        ''' Inserting a column here shifts every later one.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control88(ByVal __ctrl As Telerik.Web.UI.GridColumnCollection)
            Dim column89 As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control89()
            __ctrl.Add(column89)
            Dim strengthColumn As Telerik.Web.UI.GridTemplateColumn
            Dim expiryColumn As Telerik.Web.UI.GridDateTimeColumn
            Dim column109 As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control109()
            __ctrl.Add(column109)
            Dim column120 As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control120()
            __ctrl.Add(column120)
            Dim column125 As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control125()
            __ctrl.Add(column125)
            Dim column131 As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control131()
            __ctrl.Add(column131)
            Dim column135 As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control135()
            __ctrl.Add(column135)
            Dim column139 As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control139()
            __ctrl.Add(column139)
            Dim column144 As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control144()
            __ctrl.Add(column144)
            Dim passwordColumn As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control147()
            __ctrl.Add(passwordColumn)
            strengthColumn = __BuildControl__control165()
            __ctrl.Add(strengthColumn)
            expiryColumn = __BuildControl__control168()
            __ctrl.Add(expiryColumn)
        End Sub

        ''' <summary>
        ''' Configures the master table view: first its empty-grid template, then its server and
        ''' client data keys, then its columns.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control86(ByVal __ctrl As Telerik.Web.UI.GridTableView)
            __ctrl.NoRecordsTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control87))
            ' An array bound of 23 gives 24 slots, 0 through 23. Every listed field is kept per
            ' row on the server and can be read back from the grid's data key values.
            Dim keyNames(23) As String
            keyNames(0) = "PasswordID"
            keyNames(1) = "PasswordListID"
            keyNames(2) = "PasswordList"
            keyNames(3) = "Title"
            keyNames(4) = "Description"
            keyNames(5) = "Permissions"
            keyNames(6) = "FavoritePasswordID"
            keyNames(7) = "PasswordACLID"
            keyNames(8) = "DocumentID"
            keyNames(9) = "LinkID"
            keyNames(10) = "PrivatePasswordList"
            keyNames(11) = "UserName"
            keyNames(12) = "ProvideAccessReason"
            keyNames(13) = "PasswordResetEnabled"
            keyNames(14) = "ScriptID"
            keyNames(15) = "AccountType"
            keyNames(16) = "CheckInAt"
            keyNames(17) = "RequiresCheckOut"
            keyNames(18) = "CheckOutUserID"
            keyNames(19) = "CheckOutUserName"
            keyNames(20) = "ChangeOnCheckin"
            keyNames(21) = "PropagatePermissions"
            keyNames(22) = "Notes"
            keyNames(23) = "HidePasswords"
            __ctrl.DataKeyNames = keyNames
            ' The client list has 23 slots (bound 22) and matches the server list entry for entry,
            ' except that Notes is left out. Notes is therefore held on the server but not sent to
            ' the browser as a client data key, and HidePasswords moves from index 23 to index 22.
            keyNames = New String(22) {}
            keyNames(0) = "PasswordID"
            keyNames(1) = "PasswordListID"
            keyNames(2) = "PasswordList"
            keyNames(3) = "Title"
            keyNames(4) = "Description"
            keyNames(5) = "Permissions"
            keyNames(6) = "FavoritePasswordID"
            keyNames(7) = "PasswordACLID"
            keyNames(8) = "DocumentID"
            keyNames(9) = "LinkID"
            keyNames(10) = "PrivatePasswordList"
            keyNames(11) = "UserName"
            keyNames(12) = "ProvideAccessReason"
            keyNames(13) = "PasswordResetEnabled"
            keyNames(14) = "ScriptID"
            keyNames(15) = "AccountType"
            keyNames(16) = "CheckInAt"
            keyNames(17) = "RequiresCheckOut"
            keyNames(18) = "CheckOutUserID"
            keyNames(19) = "CheckOutUserName"
            keyNames(20) = "ChangeOnCheckin"
            keyNames(21) = "PropagatePermissions"
            keyNames(22) = "HidePasswords"
            __ctrl.ClientDataKeyNames = keyNames
            __BuildControl__control88(__ctrl.Columns)
        End Sub

        ''' <summary>
        ''' Turns off case sensitivity, which the grid applies when comparing text for grouping and
        ''' filtering, so the Contains filter on Password ignores case.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control169(ByVal __ctrl As Telerik.Web.UI.GridGroupingSettings)
            __ctrl.CaseSensitive = False
        End Sub

        ''' <summary>
        ''' Rows cannot be selected on the client.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control171(ByVal __ctrl As Telerik.Web.UI.GridSelecting)
            __ctrl.AllowRowSelect = False
        End Sub

        ''' <summary>
        ''' Columns can be resized by dragging or fitted to their content, but rows cannot be
        ''' resized. With ResizeGridOnColumnResize off, the grid keeps its overall width. With
        ''' real-time resize off, widths change when the drag ends rather than during it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control172(ByVal __ctrl As Telerik.Web.UI.GridResizing)
            __ctrl.AllowResizeToFit = True
            __ctrl.AllowColumnResize = True
            __ctrl.AllowRowResize = False
            __ctrl.ResizeGridOnColumnResize = False
            __ctrl.ClipCellContentOnResize = False
            __ctrl.EnableRealTimeResize = False
        End Sub

        ''' <summary>
        ''' Client behaviour: fixed column order and hover highlighting, then the selecting and
        ''' resizing sub-settings are applied.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control170(ByVal __ctrl As Telerik.Web.UI.GridClientSettings)
            __ctrl.AllowColumnsReorder = False
            __ctrl.EnableRowHoverStyle = True
            __BuildControl__control171(__ctrl.Selecting)
            __BuildControl__control172(__ctrl.Resizing)
        End Sub

        ''' <summary>
        ''' Filter menu collapse animation: OutQuint easing over 300 milliseconds.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control174(ByVal __ctrl As Telerik.Web.UI.AnimationSettings)
            __ctrl.Type = Telerik.Web.UI.AnimationType.OutQuint
            __ctrl.Duration = 300
        End Sub

        ''' <summary>
        ''' The filter menu uses the same Metro skin as the grid, with theming enabled.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control173(ByVal __ctrl As Telerik.Web.UI.GridFilterMenu)
            __ctrl.Skin = "Metro"
            __ctrl.EnableTheming = True
            __BuildControl__control174(__ctrl.CollapseAnimation)
        End Sub

        ''' <summary>
        ''' Builds the search grid, setting the page field first so it refers to this instance from
        ''' the start. Columns are declared explicitly because AutoGenerateColumns is off. The grid
        ''' shows ten rows per page with next/previous and numeric pager links plus a status bar,
        ''' and EnableLinqExpressions is off so filter expressions are not built in LINQ form.
        ''' Sub-builders then configure the table view, grouping, client settings and filter menu,
        ''' in that order.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlSearchPasswordsGrid() As Telerik.Web.UI.RadGrid
            Dim grid As New Telerik.Web.UI.RadGrid()
            SearchPasswordsGrid = grid
            grid.ApplyStyleSheetSkin(Me)
            grid.ID = "SearchPasswordsGrid"
            grid.AllowPaging = True
            grid.AllowSorting = True
            grid.Skin = "Metro"
            grid.HeaderStyle.Wrap = False
            grid.AutoGenerateColumns = False
            CType(grid, System.Web.UI.IAttributeAccessor).SetAttribute("AllowColumnResize", "True")
            grid.EnableLinqExpressions = False
            grid.PageSize = 10
            grid.ShowStatusBar = True
            grid.PagerStyle.Mode = Telerik.Web.UI.GridPagerMode.NextPrevAndNumeric
            ' The negative top margin pulls the grid up 5 pixels toward the search row above it.
            CType(grid, System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-top: -5px;")
            __BuildControl__control86(grid.MasterTableView)
            __BuildControl__control169(grid.GroupingSettings)
            __BuildControl__control170(grid.ClientSettings)
            __BuildControl__control173(grid.FilterMenu)
            Return grid
        End Function

        ''' <summary>
        ''' Builds the Ajax panel that wraps the grid, so grid postbacks such as paging, sorting and
        ''' filtering refresh the panel's content instead of the whole page. The page field is
        ''' assigned before any children are added.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlPasswordsPanel() As Telerik.Web.UI.RadAjaxPanel
            Dim panel As New Telerik.Web.UI.RadAjaxPanel()
            PasswordsPanel = panel
            panel.ApplyStyleSheetSkin(Me)
            panel.ID = "PasswordsPanel"
            Dim grid As Telerik.Web.UI.RadGrid
            Dim parser As System.Web.UI.IParserAccessor = panel
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                    "))
            grid = __BuildControlSearchPasswordsGrid()
            parser.AddParsedSubObject(grid)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                "))
            Return panel
        End Function

        ''' <summary>
        ''' Builds the search results container. word-break: break-all lets long unbroken values
        ''' such as passwords wrap inside the column instead of widening the page. Children go in a
        ''' fixed order: resource-stored markup, search box, loading image, search and erase
        ''' buttons, raw text that closes one table cell and opens the title cell, the Img1 button,
        ''' more resource-stored markup, then the panel holding the grid.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlSearchResults_Div() As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim div As New System.Web.UI.HtmlControls.HtmlGenericControl("div")
            SearchResults_Div = div
            div.TemplateControl = Me
            div.ID = "SearchResults_Div"
            CType(div, System.Web.UI.IAttributeAccessor).SetAttribute("style", "word-break: break-all;")
            Dim searchBox As Telerik.Web.UI.RadTextBox
            Dim loadingImage As System.Web.UI.WebControls.Image
            Dim searchImageButton, eraseImageButton, img1Button As System.Web.UI.WebControls.ImageButton
            Dim panel As Telerik.Web.UI.RadAjaxPanel
            Dim parser As System.Web.UI.IParserAccessor = div
            ' CreateResourceBasedLiteralControl inserts a block of static markup kept in the
            ' page's string resource, located by the given offset and size, instead of a literal
            ' string written here.
            parser.AddParsedSubObject(CreateResourceBasedLiteralControl(21466, 518, True))
            searchBox = __BuildControlRadComboBox1()
            parser.AddParsedSubObject(searchBox)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                                    "))
            loadingImage = __BuildControlLoadingAnimation()
            parser.AddParsedSubObject(loadingImage)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                                    "))
            searchImageButton = __BuildControlSearchButton()
            parser.AddParsedSubObject(searchImageButton)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(" " & vbCrLf & "                                                                    "))
            eraseImageButton = __BuildControlEraseButton()
            parser.AddParsedSubObject(eraseImageButton)
            ' The "</td>" and "<td ...>" tags are raw text, so the surrounding table layout
            ' depends on this exact sequence: the search controls end one cell, and the heading
            ' text with the Img1 button begins the next.
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(" " & vbCrLf & "                                                                </td>" & vbCrLf & "                                                                <td class=""homePageTitle"" style=""vertical-align: bottom;"">&nbsp;Search All Passwords&nbsp;"))
            img1Button = __BuildControlImg1()
            parser.AddParsedSubObject(img1Button)
            parser.AddParsedSubObject(CreateResourceBasedLiteralControl(21984, 482, True))
            panel = __BuildControlPasswordsPanel()
            parser.AddParsedSubObject(panel)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            Return div
        End Function

        ''' <summary>
        ''' Content template for the dock: whitespace, then the results div, then whitespace.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control85(ByVal __ctrl As System.Web.UI.Control)
            Dim resultsDiv As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim parser As System.Web.UI.IParserAccessor = __ctrl
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            "))
            resultsDiv = __BuildControlSearchResults_Div()
            parser.AddParsedSubObject(resultsDiv)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        "))
        End Sub

        ''' <summary>
        ''' Builds the dock holding the search UI, whose content comes from a template built when
        ''' the dock instantiates it. Docked mode with DockHandle None and DefaultCommands None
        ''' gives it no drag handle and no title-bar command buttons. zones(3) makes four entries,
        ''' Zone1 to Zone4, and these are the only zones the dock is allowed to occupy.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlSearchPasswordsDock() As Telerik.Web.UI.RadDock
            Dim dock As New Telerik.Web.UI.RadDock()
            SearchPasswordsDock = dock
            dock.ApplyStyleSheetSkin(Me)
            dock.ContentTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control85))
            dock.ID = "SearchPasswordsDock"
            dock.Title = "Search Passwords"
            dock.Width = New System.Web.UI.WebControls.Unit(100R, System.Web.UI.WebControls.UnitType.Percentage)
            dock.DockMode = Telerik.Web.UI.DockMode.Docked
            dock.DockHandle = Telerik.Web.UI.DockHandle.None
            dock.DefaultCommands = Telerik.Web.UI.Dock.DefaultCommands.None
            Dim zones(3) As String
            zones(0) = "Zone1"
            zones(1) = "Zone2"
            zones(2) = "Zone3"
            zones(3) = "Zone4"
            dock.AllowedZones = zones
            dock.CssClass = "rdDisabled"
            CType(dock, System.Web.UI.IAttributeAccessor).SetAttribute("style", "border: 0px;")
            Return dock
        End Function

        ''' <summary>
        ''' Adds the dock to the given collection, which Zone1 passes in as its own Controls.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control84(ByVal __ctrl As System.Web.UI.ControlCollection)
            Dim dock As Telerik.Web.UI.RadDock = __BuildControlSearchPasswordsDock()
            __ctrl.Add(dock)
        End Sub

        ''' <summary>
        ''' Builds Zone1: vertically stacked and borderless, with an inline z-index of 20 marked
        ''' !important so it stacks above positioned content with lower values. The page field is
        ''' assigned before the dock is added to the zone's controls.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlZone1() As Telerik.Web.UI.RadDockZone
            Dim zone As New Telerik.Web.UI.RadDockZone()
            Zone1 = zone
            zone.ApplyStyleSheetSkin(Me)
            zone.ID = "Zone1"
            zone.Orientation = System.Web.UI.WebControls.Orientation.Vertical
            CType(zone, System.Web.UI.IAttributeAccessor).SetAttribute("EnableAnimation", "true")
            zone.BorderStyle = System.Web.UI.WebControls.BorderStyle.None
            CType(zone, System.Web.UI.IAttributeAccessor).SetAttribute("style", "z-index: 20 !important;")
            __BuildControl__control84(zone.Controls)
            Return zone
        End Function

        ''' <summary>
        ''' Builds the history icon. Unlike the grid icons, its URL starts with "~/", which resolves
        ''' against the application root: under an application at /app it becomes
        ''' /app/images/black-history-16.png, while a URL like "/images/..." stays at the site root.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlImage2() As System.Web.UI.WebControls.Image
            Dim image As New System.Web.UI.WebControls.Image()
            Image2 = image
            image.ApplyStyleSheetSkin(Me)
            image.ID = "Image2"
            image.ImageUrl = "~/images/black-history-16.png"
            image.ImageAlign = System.Web.UI.WebControls.ImageAlign.Baseline
            CType(image, System.Web.UI.IAttributeAccessor).SetAttribute("style", "padding-left: 3px;")
            Return image
        End Function

        ''' <summary>
        ''' Template body holding the message shown when there are no recent password changes.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control178(ByVal __ctrl As System.Web.UI.Control)
            Dim parser As System.Web.UI.IParserAccessor = __ctrl
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                                <div>You have made no recent changes to passwords.</div>" & vbCrLf & "                                                            "))
        End Sub

        ''' <summary>
        ''' Menu item for checking a password back in. The four menu item builders share the
        ''' BaseColor focus class and a pointer cursor, and differ only in text and icon.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control186() As Telerik.Web.UI.RadMenuItem
            Dim item As New Telerik.Web.UI.RadMenuItem()
            item.ApplyStyleSheetSkin(Me)
            item.FocusedCssClass = "BaseColor"
            item.Text = "Check-In Password"
            item.ImageUrl = "~/images/black-checkin-16.png"
            CType(item, System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
            Return item
        End Function

        ''' <summary>
        ''' Menu item for copying or emailing a password's permalink.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control187() As Telerik.Web.UI.RadMenuItem
            Dim item As New Telerik.Web.UI.RadMenuItem()
            item.ApplyStyleSheetSkin(Me)
            item.FocusedCssClass = "BaseColor"
            item.Text = "Copy or Email Password Permalink"
            item.ImageUrl = "~/images/black-permalink-16.png"
            CType(item, System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
            Return item
        End Function

        ''' <summary>
        ''' Menu item for copying or moving a password to another password list.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control188() As Telerik.Web.UI.RadMenuItem
            Dim item As New Telerik.Web.UI.RadMenuItem()
            item.ApplyStyleSheetSkin(Me)
            item.FocusedCssClass = "BaseColor"
            item.Text = "Copy or Move to Different Password List"
            item.ImageUrl = "~/images/black-copy-16.png"
            CType(item, System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
            Return item
        End Function

        ''' <summary>
        ''' Menu item for deleting a password.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control189() As Telerik.Web.UI.RadMenuItem
            Dim item As New Telerik.Web.UI.RadMenuItem()
            item.ApplyStyleSheetSkin(Me)
            item.FocusedCssClass = "BaseColor"
            item.Text = "Delete"
            item.ImageUrl = "~/images/black-delete-16.png"
            CType(item, System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
            Return item
        End Function
    End Class
End Namespace
