' Builds the "Actions" column of a Telerik grid of passwords, along with the per-row controls that
' show a password's list icon, title link, notes, favorite, documents and linked passwords. The
' column's ItemTemplate calls control90 once per row. Control90 adds a RadMenu whose single root
' item opens a drop-down of fourteen items, added in a fixed order by control94. Each row control
' hooks a DataBinding handler that reads fields of the row's data item through Container.DataItem
' or Me.Eval. The handler uses those fields to pick an image, set visibility, or pack a
' "¿"-delimited CommandArgument that the grid's command handling later splits. Menu clicks reach
' the client function onGridMenuClicked and the server handler SearchPasswordsRadMenu_ItemClick.
Namespace ASP
Partial Public Class passwords_shared_default_aspx
    Inherits Global.passwords_shared_default

    '''<summary>
    '''__BuildControl__control106 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control106() As Global.Telerik.Web.UI.RadMenuItem
        ' Creates the twelfth drop-down item. The page skin is applied before the explicit
        ' properties, so the values set below override anything the skin supplies.
        Dim __ctrl As Global.Telerik.Web.UI.RadMenuItem

        __ctrl = New Global.Telerik.Web.UI.RadMenuItem

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.FocusedCssClass = "BaseColor"
        __ctrl.Text = "View Password Reset Dependencies"
        __ctrl.ImageUrl = "~/images/black-upgrade-16.png"
        ' RadMenuItem exposes no Style property here, so the inline cursor style is written
        ' through IAttributeAccessor. This makes the pointer show over the item's text and icon.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control107 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control107() As Global.Telerik.Web.UI.RadMenuItem
        ' Creates the thirteenth drop-down item, which has the same look as the twelfth but a
        ' different caption and icon.
        Dim __ctrl As Global.Telerik.Web.UI.RadMenuItem

        __ctrl = New Global.Telerik.Web.UI.RadMenuItem

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.FocusedCssClass = "BaseColor"
        __ctrl.Text = "Unlink & Delete Password"
        __ctrl.ImageUrl = "~/images/black-unlink-16.png"
        ' Hidden by default. The item still occupies its slot in the parent Items collection, so
        ' positions counted by index include it whether or not it renders.
        __ctrl.Visible = false
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control108 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control108() As Global.Telerik.Web.UI.RadMenuItem
        ' Creates the fourteenth and last drop-down item. Like the thirteenth, it starts hidden.
        Dim __ctrl As Global.Telerik.Web.UI.RadMenuItem

        __ctrl = New Global.Telerik.Web.UI.RadMenuItem

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.FocusedCssClass = "BaseColor"
        __ctrl.Text = "Unlink Password"
        __ctrl.ImageUrl = "~/images/black-unlink-16.png"
        ' Same default as the item above: present in the collection but not rendered until Visible
        ' is set to true elsewhere.
        __ctrl.Visible = false
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control94 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control94(ByVal __ctrl As Global.Telerik.Web.UI.RadMenuItemCollection)
        ' Fills the root item's drop-down. The Add calls run in sequence from control95 to
        ' control108, so that sequence fixes both the on-screen order and each item's index.
        ' Reordering these calls changes which item sits at which position.
        Dim __ctrl1 As Global.Telerik.Web.UI.RadMenuItem

        __ctrl1 = Me.__BuildControl__control95
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As Global.Telerik.Web.UI.RadMenuItem

        __ctrl2 = Me.__BuildControl__control96
        __ctrl.Add(__ctrl2)
        Dim __ctrl3 As Global.Telerik.Web.UI.RadMenuItem

        __ctrl3 = Me.__BuildControl__control97
        __ctrl.Add(__ctrl3)
        Dim __ctrl4 As Global.Telerik.Web.UI.RadMenuItem

        __ctrl4 = Me.__BuildControl__control98
        __ctrl.Add(__ctrl4)
        Dim __ctrl5 As Global.Telerik.Web.UI.RadMenuItem

        __ctrl5 = Me.__BuildControl__control99
        __ctrl.Add(__ctrl5)
        Dim __ctrl6 As Global.Telerik.Web.UI.RadMenuItem

        __ctrl6 = Me.__BuildControl__control100
        __ctrl.Add(__ctrl6)
        Dim __ctrl7 As Global.Telerik.Web.UI.RadMenuItem

        __ctrl7 = Me.__BuildControl__control101
        __ctrl.Add(__ctrl7)
        Dim __ctrl8 As Global.Telerik.Web.UI.RadMenuItem

        __ctrl8 = Me.__BuildControl__control102
        __ctrl.Add(__ctrl8)
        Dim __ctrl9 As Global.Telerik.Web.UI.RadMenuItem

        __ctrl9 = Me.__BuildControl__control103
        __ctrl.Add(__ctrl9)
        Dim __ctrl10 As Global.Telerik.Web.UI.RadMenuItem

        __ctrl10 = Me.__BuildControl__control104
        __ctrl.Add(__ctrl10)
        Dim __ctrl11 As Global.Telerik.Web.UI.RadMenuItem

        __ctrl11 = Me.__BuildControl__control105
        __ctrl.Add(__ctrl11)
        Dim __ctrl12 As Global.Telerik.Web.UI.RadMenuItem

        __ctrl12 = Me.__BuildControl__control106
        __ctrl.Add(__ctrl12)
        Dim __ctrl13 As Global.Telerik.Web.UI.RadMenuItem

        __ctrl13 = Me.__BuildControl__control107
        __ctrl.Add(__ctrl13)
        Dim __ctrl14 As Global.Telerik.Web.UI.RadMenuItem

        __ctrl14 = Me.__BuildControl__control108
        __ctrl.Add(__ctrl14)
    End Sub

    '''<summary>
    '''__BuildControl__control93 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control93() As Global.Telerik.Web.UI.RadMenuItem
        ' Creates the single top-level menu item, the icon a user clicks to open the drop-down.
        ' PostBack false means clicking the root itself only expands the group and sends nothing
        ' to the server.
        Dim __ctrl As Global.Telerik.Web.UI.RadMenuItem

        __ctrl = New Global.Telerik.Web.UI.RadMenuItem

        __ctrl.ApplyStyleSheetSkin(Me)
        ' Shifts the drop-down group 2 pixels down and 1 pixel right of the root icon so it lines
        ' up under the image.
        __ctrl.GroupSettings.OffsetY = 2
        __ctrl.GroupSettings.OffsetX = 1
        __ctrl.PostBack = false
        ' The negative top margin pulls the 18-pixel-high icon up by 2 pixels to align it within
        ' the grid row.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("Style", "height: 18px; margin-top: -2px; cursor: pointer;")
        ' Three images cover the normal, hovered and expanded states of the root icon.
        __ctrl.ImageUrl = "~/images/action3.png"
        __ctrl.HoveredImageUrl = "~/images/action3_hover.png"
        __ctrl.ExpandedImageUrl = "~/images/action3_expanded.png"
        ' The Value "RootMenu" lets click handlers tell the root item apart from the child items,
        ' none of which set a Value.
        __ctrl.Value = "RootMenu"
        ' Children are added after the root's own properties are set, filling the root's Items
        ' collection through control94.
        Me.__BuildControl__control94(__ctrl.Items)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control92 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control92(ByVal __ctrl As Global.Telerik.Web.UI.RadMenuItemCollection)
        ' The menu's top level receives exactly one item, the root built by control93.
        Dim __ctrl1 As Global.Telerik.Web.UI.RadMenuItem

        __ctrl1 = Me.__BuildControl__control93
        __ctrl.Add(__ctrl1)
    End Sub

    '''<summary>
    '''__BuildControl__control91 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control91() As Global.Telerik.Web.UI.RadMenu
        ' Builds one RadMenu per grid row. Each instance has the same ID, and the enclosing grid
        ' item acts as the naming container, which keeps the rendered IDs apart row by row.
        Dim __ctrl As Global.Telerik.Web.UI.RadMenu

        __ctrl = New Global.Telerik.Web.UI.RadMenu

        ' Setting TemplateControl to the page lets the menu resolve relative URLs and event
        ' handlers against this page.
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "SearchPasswordsRadMenu"
        __ctrl.Skin = "Metro"
        __ctrl.DefaultGroupSettings.ExpandDirection = Global.Telerik.Web.UI.ExpandDirection.Down
        ' With boundary detection off, the drop-down always opens downward, as set by
        ' ExpandDirection.Down, even near the window's edge.
        __ctrl.EnableScreenBoundaryDetection = false
        __ctrl.Attributes.Add("Style", "padding-left: 15px; z-index: 10;")
        ' The client function named here runs in the browser when an item is clicked, before any
        ' server-side ItemClick postback.
        __ctrl.OnClientItemClicking = "onGridMenuClicked"
        ' The border, background and text are made transparent so that only the root item's images
        ' appear inside the grid cell.
        __ctrl.BorderColor = System.Drawing.Color.Transparent
        __ctrl.BackColor = System.Drawing.Color.Transparent
        __ctrl.ForeColor = System.Drawing.Color.Transparent
        ' The menu opens on click rather than on hover, which matches the root item's
        ' expanded-state image.
        __ctrl.ClickToOpen = true
        ' Both animation durations are 1 millisecond, so opening and closing look instant.
        __ctrl.ExpandAnimation.Duration = 1
        __ctrl.CollapseAnimation.Duration = 1
        ' Items are built before the server handler is attached, so the full menu tree exists when
        ' ItemClick is wired.
        Me.__BuildControl__control92(__ctrl.Items)
        ' Server clicks go to SearchPasswordsRadMenu_ItemClick. The root item's PostBack false
        ' keeps root clicks out of this path.
        AddHandler __ctrl.ItemClick, AddressOf Me.SearchPasswordsRadMenu_ItemClick

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control90 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control90(ByVal __ctrl As Global.System.Web.UI.Control)
        ' Instantiates the ActionsColumn cell template into the given container each time the grid
        ' creates a row. The parsed-object order is whitespace, then the menu, then whitespace,
        ' which determines the order of the cell's child controls.
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl

        Dim __ctrl1 As Global.Telerik.Web.UI.RadMenu

        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                                    "& _ 
                    "    "))

        __ctrl1 = Me.__BuildControl__control91
        __parser.AddParsedSubObject(__ctrl1)

        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                                 "& _ 
                    "   "))
    End Sub

    '''<summary>
    '''__BuildControl__control89 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control89() As Global.Telerik.Web.UI.GridTemplateColumn
        ' Defines the Actions template column. Passing Nothing as the second argument to
        ' CompiledBindableTemplateBuilder gives the template no extraction of two-way bound
        ' values.
        Dim __ctrl As Global.Telerik.Web.UI.GridTemplateColumn

        __ctrl = New Global.Telerik.Web.UI.GridTemplateColumn
        __ctrl.ItemTemplate = New Global.System.Web.UI.CompiledBindableTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control90), Nothing)

        ' UniqueName "ActionsColumn" is the key by which other grid code can look up this column.
        __ctrl.UniqueName = "ActionsColumn"
        __ctrl.HeaderText = "Actions"
        ' Filtering is disabled because the cell holds only a menu, with no value to filter on.
        __ctrl.AllowFiltering = false
        __ctrl.HeaderStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.ItemStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left
        ' The header and item widths are both 60 pixels so the header lines up with the cells
        ' below it.
        __ctrl.HeaderStyle.Width = New Global.System.Web.UI.WebControls.Unit(60.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.ItemStyle.Width = New Global.System.Web.UI.WebControls.Unit(60.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control111 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control111() As Global.System.Web.UI.WebControls.Image
        ' Creates the password-list icon. Its image and tooltip are chosen per row by
        ' __DataBinding__control111.
        Dim __ctrl As Global.System.Web.UI.WebControls.Image

        __ctrl = New Global.System.Web.UI.WebControls.Image

        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "PasswordListImage"
        __ctrl.BorderWidth = New Global.System.Web.UI.WebControls.Unit(0.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Attributes.Add("Style", "vertical-align: middle; padding-right: 8px; padding-left: 3px;")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control111

        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills the list icon from the row being bound. Container.DataItem and Me.Eval both read that
    ''' same current row during this event.
    ''' </summary>
    Public Sub __DataBinding__control111(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim __ctrl As Global.System.Web.UI.WebControls.Image
        __ctrl = CType(sender, Global.System.Web.UI.WebControls.Image)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Container = CType(__ctrl.BindingContainer, Global.Telerik.Web.UI.GridItem)
        ' If PL_ImageFileName is non-empty, the URL is built under ~/images/lookupimages/. For
        ' example, "db.png" becomes "~/images/lookupimages/db.png", while an empty name falls back
        ' to ~/images/bullet_key.png. IIf evaluates both arms, so the Me.Eval lookup runs even
        ' when the name is empty.
        __ctrl.ImageUrl = Global.System.Convert.ToString(IIf((Global.System.Web.HttpUtility.HtmlEncode(Global.System.Web.UI.DataBinder.Eval(Container.DataItem, "PL_ImageFileName").ToString()) <> ""), "~/images/lookupimages/" & Global.System.Web.HttpUtility.HtmlEncode(Me.Eval("PL_ImageFileName").ToString()), "~/images/bullet_key.png"), Global.System.Globalization.CultureInfo.CurrentCulture)
        ' The tooltip is "Tree Path = " followed by whatever ReturnFullTreePath returns for the
        ' HTML-encoded TreePath and PasswordList fields.
        __ctrl.ToolTip = Global.System.Convert.ToString(("Tree Path = " & Me.ReturnFullTreePath(Global.System.Web.HttpUtility.HtmlEncode(Me.Eval("TreePath")), Global.System.Web.HttpUtility.HtmlEncode(Me.Eval("PasswordList")))), Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control113 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control113() As Global.System.Web.UI.DataBoundLiteralControl
        ' The constructor arguments (1, 1) size one static slot and one data-bound slot. Only
        ' data-bound slot 0 is filled, by __DataBind__control113, so the rendered text is just
        ' that string.
        Dim __ctrl As Global.System.Web.UI.DataBoundLiteralControl

        __ctrl = New Global.System.Web.UI.DataBoundLiteralControl(1, 1)

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control113

        Return __ctrl
    End Function

    Public Sub __DataBind__control113(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim __ctrl As Global.System.Web.UI.DataBoundLiteralControl
        __ctrl = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Container = CType(__ctrl.BindingContainer, Global.Telerik.Web.UI.GridItem)

        ' The Title is HTML-encoded before it becomes link text, so any markup in a title shows as
        ' plain characters.
        __ctrl.SetDataBoundString(0, Global.System.Convert.ToString(Global.System.Web.HttpUtility.HtmlEncode(Me.Eval("Title")), Global.System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control112 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control112() As Global.System.Web.UI.WebControls.LinkButton
        ' Creates the title link. Clicking it raises the EditPassword command, which bubbles to
        ' the grid together with the CommandArgument set during binding.
        Dim __ctrl As Global.System.Web.UI.WebControls.LinkButton

        __ctrl = New Global.System.Web.UI.WebControls.LinkButton

        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "LinkButton1"
        __ctrl.CssClass = "GridHyperlink"
        __ctrl.CommandName = "EditPassword"
        Dim __ctrl1 As Global.System.Web.UI.DataBoundLiteralControl

        __ctrl1 = Me.__BuildControl__control113
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl
        ' The title literal is added as the button's child, so the link's visible text is the
        ' encoded Title.
        __parser.AddParsedSubObject(__ctrl1)
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control112

        Return __ctrl
    End Function

    Public Sub __DataBinding__control112(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim __ctrl As Global.System.Web.UI.WebControls.LinkButton
        __ctrl = CType(sender, Global.System.Web.UI.WebControls.LinkButton)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Container = CType(__ctrl.BindingContainer, Global.Telerik.Web.UI.GridItem)
        ' Packs four fields in this order: PasswordID¿PasswordListID¿encoded
        ' PasswordList¿Permissions. For example, 42, 7, "Servers" and "RW" give "42¿7¿Servers¿RW".
        ' Splitting on ¿ recovers four parts only when none of the values itself contains ¿.
        __ctrl.CommandArgument = Global.System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}", Me.Eval("PasswordID"), Me.Eval("PasswordListID"), Global.System.Web.HttpUtility.HtmlEncode(Me.Eval("PasswordList")), Me.Eval("Permissions")), Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    '''<summary>
    '''__BuildControl__control114 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control114() As Global.System.Web.UI.WebControls.Image
        ' Creates the notes icon. Its ID "NotesImage" is the TargetControlID of the tooltip built
        ' by control115, so both must change together.
        Dim __ctrl As Global.System.Web.UI.WebControls.Image

        __ctrl = New Global.System.Web.UI.WebControls.Image

        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "NotesImage"
        __ctrl.BorderWidth = New Global.System.Web.UI.WebControls.Unit(0.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(14.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Height = New Global.System.Web.UI.WebControls.Unit(14.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Attributes.Add("Style", "vertical-align: middle;")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control114

        Return __ctrl
    End Function

    ''' <summary>
    ''' Shows the alert icon only for rows that have notes, and only when the session allows notes
    ''' to be displayed.
    ''' </summary>
    Public Sub __DataBinding__control114(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim __ctrl As Global.System.Web.UI.WebControls.Image
        __ctrl = CType(sender, Global.System.Web.UI.WebControls.Image)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Container = CType(__ctrl.BindingContainer, Global.Telerik.Web.UI.GridItem)
        ' Notes is converted to text before the tests, so a DBNull field becomes empty text and
        ' takes the spacer branch. Non-empty notes give black-alert-16.png.
        __ctrl.ImageUrl = Global.System.Convert.ToString(IIf(((Global.System.Web.HttpUtility.HtmlEncode(Global.System.Web.UI.DataBinder.Eval(Container.DataItem, "Notes").ToString()) Is Global.System.DBNull.Value) _
                            Or (Global.System.Web.HttpUtility.HtmlEncode(Global.System.Web.UI.DataBinder.Eval(Container.DataItem, "Notes").ToString()) = "")), "~/images/spacer.gif", "~/images/black-alert-16.png"), Global.System.Globalization.CultureInfo.CurrentCulture)
        ' The icon is hidden when Notes is empty or Session("Notes_Visible") equals "False". A
        ' missing session value compares as empty text in VB, so it does not hide the icon. For
        ' example, Notes "check VPN" with no session key yields a visible alert. CBool turns the
        ' chosen "false" or "true" string into the Boolean.
        __ctrl.Visible = CBool(IIf((((Global.System.Web.HttpUtility.HtmlEncode(Global.System.Web.UI.DataBinder.Eval(Container.DataItem, "Notes").ToString()) Is Global.System.DBNull.Value) _
                            Or (Global.System.Web.HttpUtility.HtmlEncode(Global.System.Web.UI.DataBinder.Eval(Container.DataItem, "Notes").ToString()) = "")) _
                            Or (Session("Notes_Visible") = "False")), "false", "true"))
    End Sub

    '''<summary>
    '''__BuildControl__control115 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control115() As Global.Telerik.Web.UI.RadToolTip
        ' Attaches a sticky tooltip to the row's NotesImage. The target ID is resolved within the
        ' same grid row, so each row's tooltip follows its own icon.
        Dim __ctrl As Global.Telerik.Web.UI.RadToolTip

        __ctrl = New Global.Telerik.Web.UI.RadToolTip

        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RadToolTip1"
        __ctrl.TargetControlID = "NotesImage"
        __ctrl.CssClass = "NotesRadToolTip"
        ' Positioning is relative to the target element, with the tooltip appearing centered below
        ' the notes icon.
        __ctrl.RelativeTo = Global.Telerik.Web.UI.ToolTipRelativeDisplay.Element
        __ctrl.Position = Global.Telerik.Web.UI.ToolTipPosition.BottomCenter
        __ctrl.Skin = "Silk"
        ' Sticky keeps the tooltip open while the pointer moves onto it.
        __ctrl.Sticky = true

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control116 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control116() As Global.System.Web.UI.WebControls.Image
        ' Creates the favorite marker, a non-clickable 14-pixel image whose title attribute
        ' supplies the hover text.
        Dim __ctrl As Global.System.Web.UI.WebControls.Image

        __ctrl = New Global.System.Web.UI.WebControls.Image

        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Favorite"
        __ctrl.BorderWidth = New Global.System.Web.UI.WebControls.Unit(0.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(14.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Height = New Global.System.Web.UI.WebControls.Unit(14.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Attributes.Add("Style", "vertical-align: middle;")
        __ctrl.Attributes.Add("title", "Favorite Password")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control116

        Return __ctrl
    End Function

    ''' <summary>
    ''' Marks favorites. An empty FavoritePasswordID, including one that was DBNull before ToString,
    ''' means the row is not a favorite.
    ''' </summary>
    Public Sub __DataBinding__control116(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim __ctrl As Global.System.Web.UI.WebControls.Image
        __ctrl = CType(sender, Global.System.Web.UI.WebControls.Image)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Container = CType(__ctrl.BindingContainer, Global.Telerik.Web.UI.GridItem)
        ' For example, FavoritePasswordID "15" selects black-favorite-16.png, while "" selects the
        ' spacer.
        __ctrl.ImageUrl = Global.System.Convert.ToString(IIf((Global.System.Web.UI.DataBinder.Eval(Container.DataItem, "FavoritePasswordID").ToString() = ""), "~/images/spacer.gif", "~/images/black-favorite-16.png"), Global.System.Globalization.CultureInfo.CurrentCulture)
        ' The same empty test controls visibility, so non-favorites render no image at all.
        __ctrl.Visible = CBool(IIf((Global.System.Web.UI.DataBinder.Eval(Container.DataItem, "FavoritePasswordID").ToString() = ""), "false", "true"))
    End Sub

    '''<summary>
    '''__BuildControl__control117 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control117() As Global.System.Web.UI.WebControls.ImageButton
        ' Creates the documents button. A click raises the ViewDocuments command with the
        ' CommandArgument built during binding.
        Dim __ctrl As Global.System.Web.UI.WebControls.ImageButton

        __ctrl = New Global.System.Web.UI.WebControls.ImageButton

        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "DocumentButton"
        __ctrl.BorderWidth = New Global.System.Web.UI.WebControls.Unit(0.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.CommandName = "ViewDocuments"
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(14.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Height = New Global.System.Web.UI.WebControls.Unit(14.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Attributes.Add("Style", "vertical-align: middle;")
        __ctrl.Attributes.Add("title", "Click to view documents")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control117

        Return __ctrl
    End Function

    Public Sub __DataBinding__control117(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim __ctrl As Global.System.Web.UI.WebControls.ImageButton
        __ctrl = CType(sender, Global.System.Web.UI.WebControls.ImageButton)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Container = CType(__ctrl.BindingContainer, Global.Telerik.Web.UI.GridItem)
        ' Packs six fields: PasswordID¿PasswordListID¿Title¿PasswordList¿LinkID¿Permissions.
        ' Unlike the title link, Title and PasswordList are not HTML-encoded here. An empty LinkID
        ' still keeps its slot. For example, 42, 7, "Router", "Servers", "" and "RW" give
        ' "42¿7¿Router¿Servers¿¿RW", which still splits into six fields.
        __ctrl.CommandArgument = Global.System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}", Me.Eval("PasswordID"), Me.Eval("PasswordListID"), Me.Eval("Title"), Me.Eval("PasswordList"), Me.Eval("LinkID"), Me.Eval("Permissions")), Global.System.Globalization.CultureInfo.CurrentCulture)
        ' An empty DocumentID selects the spacer. Any other value selects black-copy-16.png.
        __ctrl.ImageUrl = Global.System.Convert.ToString(IIf((Global.System.Web.UI.DataBinder.Eval(Container.DataItem, "DocumentID").ToString() = ""), "~/images/spacer.gif", "~/images/black-copy-16.png"), Global.System.Globalization.CultureInfo.CurrentCulture)
        ' The button is shown only when DocumentID is non-empty, so rows without documents offer
        ' no ViewDocuments command.
        __ctrl.Visible = CBool(IIf((Global.System.Web.UI.DataBinder.Eval(Container.DataItem, "DocumentID").ToString() = ""), "false", "true"))
    End Sub

    '''<summary>
    '''__BuildControl__control118 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control118() As Global.System.Web.UI.WebControls.ImageButton
        ' Creates the linked-passwords button. A click raises the LinkedPasswords command.
        Dim __ctrl As Global.System.Web.UI.WebControls.ImageButton

        __ctrl = New Global.System.Web.UI.WebControls.ImageButton

        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "LinkedPasswordButton"
        __ctrl.BorderWidth = New Global.System.Web.UI.WebControls.Unit(0.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.CommandName = "LinkedPasswords"
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(14.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Height = New Global.System.Web.UI.WebControls.Unit(14.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Attributes.Add("title", "Click to view Linked Passwords")
        __ctrl.Attributes.Add("Style", "vertical-align: middle;")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control118

        Return __ctrl
    End Function

    Public Sub __DataBinding__control118(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim __ctrl As Global.System.Web.UI.WebControls.ImageButton
        __ctrl = CType(sender, Global.System.Web.UI.WebControls.ImageButton)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Container = CType(__ctrl.BindingContainer, Global.Telerik.Web.UI.GridItem)
        ' Uses the same six-field layout as the documents button, so one parser can split both
        ' command arguments.
        __ctrl.CommandArgument = Global.System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}", Me.Eval("PasswordID"), Me.Eval("PasswordListID"), Me.Eval("Title"), Me.Eval("PasswordList"), Me.Eval("LinkID"), Me.Eval("Permissions")), Global.System.Globalization.CultureInfo.CurrentCulture)
        ' An empty LinkID selects the spacer. Any other value selects black-link-16.png.
        __ctrl.ImageUrl = Global.System.Convert.ToString(IIf((Global.System.Web.UI.DataBinder.Eval(Container.DataItem, "LinkID").ToString() = ""), "~/images/spacer.gif", "~/images/black-link-16.png"), Global.System.Globalization.CultureInfo.CurrentCulture)
        ' Adds a custom hiddenValues attribute rendered into the HTML for client-side use. Its
        ' order differs from the CommandArgument: PasswordID¿encoded Title¿PasswordListID¿LinkID,
        ' with Title in second place.
        __ctrl.Attributes.Add("hiddenValues", Global.System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}", Me.Eval("PasswordID"), Global.System.Web.HttpUtility.HtmlEncode(Me.Eval("Title")), Me.Eval("PasswordListID"), Me.Eval("LinkID")), Global.System.Globalization.CultureInfo.CurrentCulture))
        ' The button is visible only for rows whose LinkID text is non-empty.
        __ctrl.Visible = CBool(IIf(((Global.System.Web.UI.DataBinder.Eval(Container.DataItem, "LinkID").ToString() Is Global.System.DBNull.Value) _
                            Or (Global.System.Web.UI.DataBinder.Eval(Container.DataItem, "LinkID").ToString() = "")), "false", "true"))
    End Sub


End Class
End Namespace
