' Builds two columns for a Telerik grid of recent passwords. One is an Actions column whose cell
' holds a click-to-open RadMenu of password actions. The other is a Title column whose cell shows
' a list icon, a title link, a notes icon with a tooltip, and a linked-password button.
' __BuildControl__control180 and __BuildControl__control200 create the columns and hand their item
' templates to __BuildControl__control181 and __BuildControl__control201, which the grid runs for
' each row it renders. Those template builders call the per-control builders in markup order, and
' the DataBinding handlers then fill in URLs, visibility, tooltips and command arguments from the
' row's data item. Clicks leave a cell either through the menu's client and server click handlers
' or as EditPassword and LinkedPasswords commands whose arguments are row fields joined by ¿.
Option Explicit On

Namespace ASP
Partial Public Class passwords_shared_default_aspx
    Inherits Global.passwords_shared_default

    ''' <summary>
    ''' Builds the menu item that __BuildControl__control185 adds fifth. It sets no Value, unlike
    ''' the root item's RootMenu, so its Text is the only label that sets it apart from the other
    ''' action items.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control190() As Global.Telerik.Web.UI.RadMenuItem
        Dim ctrl As Global.Telerik.Web.UI.RadMenuItem

        ctrl = New Global.Telerik.Web.UI.RadMenuItem

        ' The skin is applied before the explicit settings below, so FocusedCssClass, Text and
        ' ImageUrl overwrite anything the page theme's skin would set.
        ctrl.ApplyStyleSheetSkin(Me.Page)

        ctrl.FocusedCssClass = "BaseColor"
        ctrl.Text = "Expire Password Now"
        ctrl.ImageUrl = "~/images/black-calendar-16.png"
        ' The pointer cursor is added as an inline style attribute, so it sits on the rendered
        ' item element.
        ctrl.Attributes.Add("style", "cursor: pointer;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Sixth item added by __BuildControl__control185. It follows the same pattern as the item
    ''' above: BaseColor focus class, a 16-pixel icon and a pointer cursor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control191() As Global.Telerik.Web.UI.RadMenuItem
        Dim ctrl As Global.Telerik.Web.UI.RadMenuItem

        ctrl = New Global.Telerik.Web.UI.RadMenuItem

        ctrl.ApplyStyleSheetSkin(Me.Page)

        ctrl.FocusedCssClass = "BaseColor"
        ctrl.Text = "Send Self Destruct Message"
        ctrl.ImageUrl = "~/images/black-self-destruct-16.png"
        ctrl.Attributes.Add("style", "cursor: pointer;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Seventh item in the actions menu, built the same way as its neighbours.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control192() As Global.Telerik.Web.UI.RadMenuItem
        Dim ctrl As Global.Telerik.Web.UI.RadMenuItem

        ctrl = New Global.Telerik.Web.UI.RadMenuItem

        ctrl.ApplyStyleSheetSkin(Me.Page)

        ctrl.FocusedCssClass = "BaseColor"
        ctrl.Text = "Toggle Favorite Status"
        ctrl.ImageUrl = "~/images/black-favorite-16.png"
        ctrl.Attributes.Add("style", "cursor: pointer;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Eighth item. The ampersand in its Text is plain text here; the menu control does the
    ''' rendering.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control193() As Global.Telerik.Web.UI.RadMenuItem
        Dim ctrl As Global.Telerik.Web.UI.RadMenuItem

        ctrl = New Global.Telerik.Web.UI.RadMenuItem

        ctrl.ApplyStyleSheetSkin(Me.Page)

        ctrl.FocusedCssClass = "BaseColor"
        ctrl.Text = "View & Compare History of Changes"
        ctrl.ImageUrl = "~/images/black-history-16.png"
        ctrl.Attributes.Add("style", "cursor: pointer;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Ninth item in the actions menu.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control194() As Global.Telerik.Web.UI.RadMenuItem
        Dim ctrl As Global.Telerik.Web.UI.RadMenuItem

        ctrl = New Global.Telerik.Web.UI.RadMenuItem

        ctrl.ApplyStyleSheetSkin(Me.Page)

        ctrl.FocusedCssClass = "BaseColor"
        ctrl.Text = "View Documents"
        ctrl.ImageUrl = "~/images/black-view-document-16.png"
        ctrl.Attributes.Add("style", "cursor: pointer;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Tenth item in the actions menu.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control195() As Global.Telerik.Web.UI.RadMenuItem
        Dim ctrl As Global.Telerik.Web.UI.RadMenuItem

        ctrl = New Global.Telerik.Web.UI.RadMenuItem

        ctrl.ApplyStyleSheetSkin(Me.Page)

        ctrl.FocusedCssClass = "BaseColor"
        ctrl.Text = "View Individual Password Permissions"
        ctrl.ImageUrl = "~/images/black-user-accounts-16.png"
        ctrl.Attributes.Add("style", "cursor: pointer;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Eleventh item in the actions menu.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control196() As Global.Telerik.Web.UI.RadMenuItem
        Dim ctrl As Global.Telerik.Web.UI.RadMenuItem

        ctrl = New Global.Telerik.Web.UI.RadMenuItem

        ctrl.ApplyStyleSheetSkin(Me.Page)

        ctrl.FocusedCssClass = "BaseColor"
        ctrl.Text = "View Linked Passwords"
        ctrl.ImageUrl = "~/images/black-link-16.png"
        ' The item starts hidden and stays out of the rendered menu unless Visible is set back to
        ' true after this builder runs.
        ctrl.Visible = false
        ctrl.Attributes.Add("style", "cursor: pointer;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Twelfth item. Unlike its neighbours on either side, it is visible by default.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control197() As Global.Telerik.Web.UI.RadMenuItem
        Dim ctrl As Global.Telerik.Web.UI.RadMenuItem

        ctrl = New Global.Telerik.Web.UI.RadMenuItem

        ctrl.ApplyStyleSheetSkin(Me.Page)

        ctrl.FocusedCssClass = "BaseColor"
        ctrl.Text = "View Password Reset Dependencies"
        ctrl.ImageUrl = "~/images/black-upgrade-16.png"
        ctrl.Attributes.Add("style", "cursor: pointer;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Thirteenth item. It shares the black-unlink icon with the next item, so only the Text tells
    ''' the two apart on screen.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control198() As Global.Telerik.Web.UI.RadMenuItem
        Dim ctrl As Global.Telerik.Web.UI.RadMenuItem

        ctrl = New Global.Telerik.Web.UI.RadMenuItem

        ctrl.ApplyStyleSheetSkin(Me.Page)

        ctrl.FocusedCssClass = "BaseColor"
        ctrl.Text = "Unlink & Delete Password"
        ctrl.ImageUrl = "~/images/black-unlink-16.png"
        ' Hidden at build time, like the view-linked and unlink-only items.
        ctrl.Visible = false
        ctrl.Attributes.Add("style", "cursor: pointer;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Fourteenth and last item in the actions menu.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control199() As Global.Telerik.Web.UI.RadMenuItem
        Dim ctrl As Global.Telerik.Web.UI.RadMenuItem

        ctrl = New Global.Telerik.Web.UI.RadMenuItem

        ctrl.ApplyStyleSheetSkin(Me.Page)

        ctrl.FocusedCssClass = "BaseColor"
        ctrl.Text = "Unlink Password"
        ctrl.ImageUrl = "~/images/black-unlink-16.png"
        ' Hidden at build time. It shows only if Visible is set to true later.
        ctrl.Visible = false
        ctrl.Attributes.Add("style", "cursor: pointer;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Fills the root item's child collection in a fixed order: items from
    ''' __BuildControl__control186 to __BuildControl__control199. The add order is the top-to-bottom
    ''' order of the dropdown. Inserting a new builder call between two others shifts the position
    ''' of every item after it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control185(ByVal __ctrl As Global.Telerik.Web.UI.RadMenuItemCollection)

        Dim ctrl As Global.Telerik.Web.UI.RadMenuItem
        ctrl = Me.__BuildControl__control186()
        __ctrl.Add(ctrl)


        Dim ctrl1 As Global.Telerik.Web.UI.RadMenuItem
        ctrl1 = Me.__BuildControl__control187()
        __ctrl.Add(ctrl1)


        Dim ctrl2 As Global.Telerik.Web.UI.RadMenuItem
        ctrl2 = Me.__BuildControl__control188()
        __ctrl.Add(ctrl2)


        Dim ctrl3 As Global.Telerik.Web.UI.RadMenuItem
        ctrl3 = Me.__BuildControl__control189()
        __ctrl.Add(ctrl3)


        Dim ctrl4 As Global.Telerik.Web.UI.RadMenuItem
        ctrl4 = Me.__BuildControl__control190()
        __ctrl.Add(ctrl4)


        Dim ctrl5 As Global.Telerik.Web.UI.RadMenuItem
        ctrl5 = Me.__BuildControl__control191()
        __ctrl.Add(ctrl5)


        Dim ctrl6 As Global.Telerik.Web.UI.RadMenuItem
        ctrl6 = Me.__BuildControl__control192()
        __ctrl.Add(ctrl6)


        Dim ctrl7 As Global.Telerik.Web.UI.RadMenuItem
        ctrl7 = Me.__BuildControl__control193()
        __ctrl.Add(ctrl7)


        Dim ctrl8 As Global.Telerik.Web.UI.RadMenuItem
        ctrl8 = Me.__BuildControl__control194()
        __ctrl.Add(ctrl8)


        Dim ctrl9 As Global.Telerik.Web.UI.RadMenuItem
        ctrl9 = Me.__BuildControl__control195()
        __ctrl.Add(ctrl9)


        Dim ctrl10 As Global.Telerik.Web.UI.RadMenuItem
        ctrl10 = Me.__BuildControl__control196()
        __ctrl.Add(ctrl10)


        Dim ctrl11 As Global.Telerik.Web.UI.RadMenuItem
        ctrl11 = Me.__BuildControl__control197()
        __ctrl.Add(ctrl11)


        Dim ctrl12 As Global.Telerik.Web.UI.RadMenuItem
        ctrl12 = Me.__BuildControl__control198()
        __ctrl.Add(ctrl12)


        Dim ctrl13 As Global.Telerik.Web.UI.RadMenuItem
        ctrl13 = Me.__BuildControl__control199()
        __ctrl.Add(ctrl13)

    End Sub

    ''' <summary>
    ''' Builds the single root item that the user clicks to open the dropdown. It is an icon-only
    ''' item with no Text, with separate images for normal, hovered and expanded states.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control184() As Global.Telerik.Web.UI.RadMenuItem
        Dim ctrl As Global.Telerik.Web.UI.RadMenuItem

        ctrl = New Global.Telerik.Web.UI.RadMenuItem

        ctrl.ApplyStyleSheetSkin(Me.Page)

        ' The dropdown group is placed 2 pixels lower and 1 pixel further right than its default
        ' position under the root icon.
        ctrl.GroupSettings.OffsetY = CType(2,Int32)
        ctrl.GroupSettings.OffsetX = CType(1,Int32)

        ' With PostBack off, clicking the root icon only opens the group instead of posting the
        ' page.
        ctrl.PostBack = false
        ctrl.Attributes.Add("Style", "height: 18px; margin-top: -2px; cursor: pointer;")
        ctrl.ImageUrl = "~/images/action3.png"
        ctrl.HoveredImageUrl = "~/images/action3_hover.png"
        ctrl.ExpandedImageUrl = "~/images/action3_expanded.png"
        ' RootMenu is the only Value set on any item built in this file, which marks the root
        ' apart from the action items.
        ctrl.Value = "RootMenu"

        ' Children are added after the root's own settings, through __BuildControl__control185,
        ' into this item's Items collection.
        Me.__BuildControl__control185(ctrl.Items)

        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control183(ByVal __ctrl As Global.Telerik.Web.UI.RadMenuItemCollection)

        Dim ctrl As Global.Telerik.Web.UI.RadMenuItem
        ctrl = Me.__BuildControl__control184()
        __ctrl.Add(ctrl)

    End Sub

    ''' <summary>
    ''' Creates the RadMenu that sits in each Actions cell. It wires the client-side clicking hook
    ''' and the server-side ItemClick handler, then adds the root item through
    ''' __BuildControl__control183.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control182() As Global.Telerik.Web.UI.RadMenu
        Dim ctrl As Global.Telerik.Web.UI.RadMenu

        ctrl = New Global.Telerik.Web.UI.RadMenu

        ' Ties the menu to this page as its template control before its ID and skin are set.
        ctrl.TemplateControl = Me

        ctrl.ApplyStyleSheetSkin(Me.Page)
        ' The template is instantiated once per grid row, so this fixed ID appears in every row,
        ' and each copy lives inside its own row container.
        ctrl.ID = "RecentPasswordsRadMenu"
        ctrl.Skin = "Metro"

        ctrl.DefaultGroupSettings.ExpandDirection = Global.Telerik.Web.UI.ExpandDirection.Down

        ' Boundary detection is off, so the dropdown keeps expanding downward, as set above, even
        ' near the bottom of the window.
        ctrl.EnableScreenBoundaryDetection = false
        ctrl.Attributes.Add("Style", "padding-left: 15px; z-index: 10;")
        ' onGridMenuClicked runs in the browser when an item is being clicked, before any server
        ' ItemClick event for that click.
        ctrl.OnClientItemClicking = "onGridMenuClicked"
        ' The border, background and text colours are all transparent, so only the root icon is
        ' visible in the cell.
        ctrl.BorderColor = System.Drawing.Color.Transparent
        ctrl.BackColor = System.Drawing.Color.Transparent
        ctrl.ForeColor = System.Drawing.Color.Transparent
        ' ClickToOpen means the dropdown opens on click rather than on hover. The 1-millisecond
        ' expand and collapse durations make it appear and disappear almost at once.
        ctrl.ClickToOpen = true
        ctrl.ExpandAnimation.Duration = 1
        ctrl.CollapseAnimation.Duration = 1

        Me.__BuildControl__control183(ctrl.Items)

        ' The server handler is attached after the items are added, and it fires only for clicks
        ' that post back.
        AddHandler ctrl.ItemClick, AddressOf Me.RecentPasswordsRadMenu_ItemClick

        Return ctrl
    End Function

    ''' <summary>
    ''' Item template for the Actions column. The grid calls it with each row's container, and it
    ''' adds the menu between two whitespace literals.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control181(ByVal __ctrl as System.Web.UI.Control)

        ' Children are added through IParserAccessor.AddParsedSubObject, the same path the page
        ' parser uses, so they land in the container's Controls in call order.
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl,System.Web.UI.IParserAccessor)


        ' This is only a line break and indentation from the page markup, so it adds whitespace
        ' around the menu and no visible content.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(""&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                                        "))


        Dim ctrl1 As Global.Telerik.Web.UI.RadMenu
        ctrl1 = Me.__BuildControl__control182()
        __parser.AddParsedSubObject(ctrl1)


        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(""&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                                    "))

    End Sub

    ''' <summary>
    ''' Builds the unfiltered, fixed 60-pixel Actions column that holds the per-row menu.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control180() As Global.Telerik.Web.UI.GridTemplateColumn
        Dim ctrl As Global.Telerik.Web.UI.GridTemplateColumn

        ctrl = New Global.Telerik.Web.UI.GridTemplateColumn

        ' The second argument is Nothing, so the template supplies no method for extracting values
        ' back out of the row. It only builds controls.
        ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control181), Nothing)

        ctrl.UniqueName = "ActionsColumn"
        ctrl.HeaderText = "Actions"
        ' With filtering off, no filter box is shown for this column, since it has no data field
        ' to filter on.
        ctrl.AllowFiltering = false
        ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
        ctrl.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left
        ' The header and cells are both set to 60 pixels so the header width matches the cell
        ' width.
        ctrl.HeaderStyle.Width = New System.Web.UI.WebControls.Unit(60.0R, System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.ItemStyle.Width = New System.Web.UI.WebControls.Unit(60.0R, System.Web.UI.WebControls.UnitType.Pixel)

        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the list icon shown before each title. Its picture and tooltip are left empty until
    ''' the row binds.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control202() As Global.System.Web.UI.WebControls.Image
        Dim ctrl As Global.System.Web.UI.WebControls.Image

        ctrl = New Global.System.Web.UI.WebControls.Image

        ctrl.TemplateControl = Me

        ctrl.ApplyStyleSheetSkin(Me.Page)
        ctrl.ID = "PasswordListImage"
        ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0.0R, System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Attributes.Add("Style", "vertical-align: middle; padding-right: 8px; padding-left: 3px;")
        ' The image's properties are set in __DataBinding__control202 when the grid binds this
        ' row.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control202

        Return ctrl
    End Function
    ''' <summary>
    ''' Gets the icon path and hover text from the row's fields. It needs a GridItem as the binding
    ''' container, because the CType cast throws on any other container type.
    ''' </summary>
    Public Sub __DataBinding__control202(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim target As System.Web.UI.WebControls.Image
        target = CType(sender,System.Web.UI.WebControls.Image)

        Dim Container As Global.Telerik.Web.UI.GridItem
        Container = CType(target.BindingContainer,Global.Telerik.Web.UI.GridItem)

        ' When PL_ImageFileName has text, the URL becomes the lookupimages folder plus that name.
        ' For example, key.png gives ~/images/lookupimages/key.png. A DBNull value turns into an
        ' empty string through ToString, so it falls back to bullet_key.png.
        target.ImageUrl = System.Convert.ToString(Microsoft.VisualBasic.IIf(Not ((System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem,"PL_ImageFileName").ToString()) = "")),("~/images/lookupimages/" + System.Web.HttpUtility.HtmlEncode(Eval("PL_ImageFileName").ToString())),"~/images/bullet_key.png"),System.Globalization.CultureInfo.CurrentCulture)
        ' The tooltip is "Tree Path = " followed by what ReturnFullTreePath returns for the
        ' HTML-encoded TreePath and PasswordList values.
        target.ToolTip = System.Convert.ToString("Tree Path = " + ReturnFullTreePath(System.Web.HttpUtility.HtmlEncode(Eval("TreePath").ToString()),System.Web.HttpUtility.HtmlEncode(Eval("PasswordList").ToString())),System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the literal that becomes the link button's visible text.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control204() As Global.System.Web.UI.DataBoundLiteralControl
        Dim ctrl As Global.System.Web.UI.DataBoundLiteralControl

        ' The literal is made with one static part and one data-bound part; only the data-bound
        ' part, index 0, is filled in below.
        ctrl = New Global.System.Web.UI.DataBoundLiteralControl(1, 1)


        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control204
        Return ctrl
    End Function

    ''' <summary>
    ''' Fills the link's text each time the row binds.
    ''' </summary>
    Public Sub __DataBind__control204(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim container As Global.Telerik.Web.UI.GridItem
        Dim target As System.Web.UI.DataBoundLiteralControl
        target = CType(sender,System.Web.UI.DataBoundLiteralControl)

        container = CType(target.BindingContainer,Global.Telerik.Web.UI.GridItem)

        ' The title is HTML-encoded before it is rendered. For example, A&B is shown as the text
        ' A&amp;B in the page source, so markup in a title cannot form tags.
        target.SetDataBoundString(0, System.Convert.ToString(System.Web.HttpUtility.HtmlEncode(Eval("Title").ToString()),System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds the clickable title. Clicking it raises an EditPassword command carrying the row's
    ''' identifiers.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control203() As Global.System.Web.UI.WebControls.LinkButton
        Dim ctrl As Global.System.Web.UI.WebControls.LinkButton

        ctrl = New Global.System.Web.UI.WebControls.LinkButton

        ctrl.TemplateControl = Me

        ctrl.ApplyStyleSheetSkin(Me.Page)
        ctrl.ID = "LinkButton1"
        ctrl.CssClass = "GridHyperlink"
        ' A LinkButton with a CommandName bubbles its click up to the grid as a command with this
        ' name and the argument set at bind time.
        ctrl.CommandName = "EditPassword"

        Dim parser as Global.System.Web.UI.IParserAccessor
        parser = ctrl

        ' The data-bound literal becomes the button's only child, so the encoded title is the link
        ' text.
        parser.AddParsedSubObject(Me.__BuildControl__control204)

        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control203

        Return ctrl
    End Function
    ''' <summary>
    ''' Packs the row's identifiers into the command argument while the row binds.
    ''' </summary>
    Public Sub __DataBinding__control203(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim target As System.Web.UI.WebControls.LinkButton
        target = CType(sender,System.Web.UI.WebControls.LinkButton)

        Dim Container As Global.Telerik.Web.UI.GridItem
        Container = CType(target.BindingContainer,Global.Telerik.Web.UI.GridItem)

        ' Four fields joined by ¿. For example, PasswordID 12, PasswordListID 3, list Work and
        ' permissions value P give "12¿3¿Work¿P". Only the list name is HTML-encoded. A field that
        ' contains ¿ would add an extra part when the string is split.
        target.CommandArgument = System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}", Eval("PasswordID"), Eval("PasswordListID"), System.Web.HttpUtility.HtmlEncode(Eval("PasswordList").ToString()), Eval("Permissions")),System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the notes indicator. It is a 14-pixel icon that the tooltip below attaches to by ID.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control205() As Global.System.Web.UI.WebControls.Image
        Dim ctrl As Global.System.Web.UI.WebControls.Image

        ctrl = New Global.System.Web.UI.WebControls.Image

        ctrl.TemplateControl = Me

        ctrl.ApplyStyleSheetSkin(Me.Page)
        ctrl.ID = "NotesImage"
        ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0.0R, System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Width = New System.Web.UI.WebControls.Unit(14.0R, System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Height = New System.Web.UI.WebControls.Unit(14.0R, System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Attributes.Add("Style", "vertical-align: middle;")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control205

        Return ctrl
    End Function
    ''' <summary>
    ''' Picks the notes icon and decides whether it shows, based on the row's Notes field and the
    ''' session.
    ''' </summary>
    Public Sub __DataBinding__control205(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim target As System.Web.UI.WebControls.Image
        target = CType(sender,System.Web.UI.WebControls.Image)

        Dim Container As Global.Telerik.Web.UI.GridItem
        Container = CType(target.BindingContainer,Global.Telerik.Web.UI.GridItem)

        ' Empty Notes (DBNull becomes an empty string through ToString) selects spacer.gif. Any
        ' text selects the black alert icon.
        target.ImageUrl = System.Convert.ToString(Microsoft.VisualBasic.IIf((System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem,"Notes").ToString()) Is DBNull.Value Or System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem,"Notes").ToString()) = ""),"~/images/spacer.gif","~/images/black-alert-16.png"),System.Globalization.CultureInfo.CurrentCulture)
        ' The icon is hidden when Notes is empty or when Session("Notes_Visible") equals "False".
        ' If the session key is missing, the Nothing value does not equal "False" in VB
        ' comparison, so the icon stays visible whenever there are notes.
        target.Visible = Microsoft.VisualBasic.IIf(((System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem,"Notes").ToString()) Is DBNull.Value Or System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem,"Notes").ToString()) = "") Or Session("Notes_Visible")="False"),"false","true")
    End Sub

    ''' <summary>
    ''' Builds the notes tooltip. It is anchored to the icon and uses the Silk skin, unlike the
    ''' menu's Metro skin.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control206() As Global.Telerik.Web.UI.RadToolTip
        Dim ctrl As Global.Telerik.Web.UI.RadToolTip

        ctrl = New Global.Telerik.Web.UI.RadToolTip

        ctrl.TemplateControl = Me

        ctrl.ApplyStyleSheetSkin(Me.Page)
        ctrl.ID = "RadToolTip1"
        ' TargetControlID names the NotesImage built earlier in the same template, so each row's
        ' tooltip is matched to that row's icon.
        ctrl.TargetControlID = "NotesImage"
        ctrl.CssClass = "NotesRadToolTip"
        ctrl.RelativeTo = Global.Telerik.Web.UI.ToolTipRelativeDisplay.Element
        ctrl.Position = Global.Telerik.Web.UI.ToolTipPosition.BottomCenter
        ctrl.Skin = CType("Silk",String)
        ' Sticky keeps the tooltip open while the pointer moves from the icon onto the tooltip
        ' itself.
        ctrl.Sticky = true

        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the linked-password icon button. It raises a LinkedPasswords command when clicked.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control207() As Global.System.Web.UI.WebControls.ImageButton
        Dim ctrl As Global.System.Web.UI.WebControls.ImageButton

        ctrl = New Global.System.Web.UI.WebControls.ImageButton

        ctrl.TemplateControl = Me

        ctrl.ApplyStyleSheetSkin(Me.Page)
        ctrl.ID = "LinkedPasswordButton"
        ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0.0R, System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.CommandName = "LinkedPasswords"
        ctrl.Width = New System.Web.UI.WebControls.Unit(14.0R, System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Height = New System.Web.UI.WebControls.Unit(14.0R, System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Attributes.Add("title", "Click to view Linked Passwords")
        ctrl.Attributes.Add("Style", "vertical-align: middle;")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control207

        Return ctrl
    End Function
    ''' <summary>
    ''' Sets the button's command argument, picture, a custom attribute and visibility from the row.
    ''' </summary>
    Public Sub __DataBinding__control207(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim target As System.Web.UI.WebControls.ImageButton
        target = CType(sender,System.Web.UI.WebControls.ImageButton)

        Dim Container As Global.Telerik.Web.UI.GridItem
        Container = CType(target.BindingContainer,Global.Telerik.Web.UI.GridItem)

        ' Six fields joined by ¿: PasswordID, PasswordListID, Title, PasswordList, LinkID and
        ' Permissions. Unlike the title link's argument, Title and PasswordList are not
        ' HTML-encoded here.
        target.CommandArgument = System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}", Eval("PasswordID"), Eval("PasswordListID"), Eval("Title"), Eval("PasswordList"), Eval("LinkID"), Eval("Permissions")),System.Globalization.CultureInfo.CurrentCulture)
        ' An empty LinkID, including DBNull, which becomes an empty string, selects spacer.gif.
        ' Any LinkID selects the link icon.
        target.ImageUrl = System.Convert.ToString(Microsoft.VisualBasic.IIf((System.Web.UI.DataBinder.Eval(Container.DataItem,"LinkID").ToString() = ""),"~/images/spacer.gif","~/images/black-link-16.png"),System.Globalization.CultureInfo.CurrentCulture)
        ' hiddenValues is rendered as an HTML attribute with a different field order from the
        ' command argument: PasswordID, encoded Title, PasswordListID, LinkID. Readers of the two
        ' strings must split them by their own orders.
        target.Attributes.Add("hiddenValues", System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}", Eval("PasswordID"), System.Web.HttpUtility.HtmlEncode(Eval("Title")), Eval("PasswordListID"), Eval("LinkID")),System.Globalization.CultureInfo.CurrentCulture))
        ' The button is visible only when LinkID has text, so rows without a link show no button.
        target.Visible = Microsoft.VisualBasic.IIf((System.Web.UI.DataBinder.Eval(Container.DataItem,"LinkID").ToString() Is DBNull.Value Or System.Web.UI.DataBinder.Eval(Container.DataItem,"LinkID").ToString() = ""),"false","true")
    End Sub

    ''' <summary>
    ''' Item template for the Title column. It lays out the list icon and title link, then opens a
    ''' right-floated div for the notes icon, tooltip and linked-password button.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub __BuildControl__control201(ByVal __ctrl as System.Web.UI.Control)

        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl,System.Web.UI.IParserAccessor)


        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(""&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                                        "))


        Dim ctrl1 As Global.System.Web.UI.WebControls.Image
        ctrl1 = Me.__BuildControl__control202()
        __parser.AddParsedSubObject(ctrl1)


        ' Two line breaks between the icon and the link render as a single space in HTML, which
        ' separates the icon from the title.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(""&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&""&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                                        "))


        Dim ctrl2 As Global.System.Web.UI.WebControls.LinkButton
        ctrl2 = Me.__BuildControl__control203()
        __parser.AddParsedSubObject(ctrl2)


        ' This literal opens the right-floated div, so the controls added after it render inside
        ' it at the cell's right edge.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(""&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&""&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                                        <div style="""&"float: right;"">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                                            "))


        Dim ctrl3 As Global.System.Web.UI.WebControls.Image
        ctrl3 = Me.__BuildControl__control205()
        __parser.AddParsedSubObject(ctrl3)


        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(""&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                                            "))


        Dim ctrl4 As Global.Telerik.Web.UI.RadToolTip
        ctrl4 = Me.__BuildControl__control206()
        __parser.AddParsedSubObject(ctrl4)


        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(""&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                                                                                                                        "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                                                                            "))


        Dim ctrl5 As Global.System.Web.UI.WebControls.ImageButton
        ctrl5 = Me.__BuildControl__control207()
        __parser.AddParsedSubObject(ctrl5)


        ' The cell ends with markup taken from the page's resource data rather than an inline
        ' string.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22466, 304, true))

    End Sub

    ''' <summary>
    ''' Builds the Title column. It binds, sorts and filters on the Title field while showing the
    ''' templated cell from __BuildControl__control201.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function __BuildControl__control200() As Global.Telerik.Web.UI.GridTemplateColumn
        Dim ctrl As Global.Telerik.Web.UI.GridTemplateColumn

        ctrl = New Global.Telerik.Web.UI.GridTemplateColumn

        ' As in the Actions column, the template is build-only, with no extraction method.
        ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control201), Nothing)

        ctrl.UniqueName = "Title"
        ctrl.DataField = "Title"
        ' Sorting uses the same Title field that the column displays and filters.
        ctrl.SortExpression = "Title"
        ctrl.HeaderText = "Title"
        ctrl.DataType = GetType(System.String)
        ' Changing the filter text posts back at once and keeps rows whose Title contains the
        ' entered text.
        ctrl.AutoPostBackOnFilter = true
        ctrl.CurrentFilterFunction = Global.Telerik.Web.UI.GridKnownFunction.Contains
        ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left
        ctrl.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left

        Return ctrl
    End Function

End Class
End Namespace
