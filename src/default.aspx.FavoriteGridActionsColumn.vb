' Builds the per-row Actions column and the per-row controls of the Title column for a Telerik
' RadGrid of password rows. Each column builder gives the grid a template method, the grid calls
' it once per row, and that method creates the controls and attaches their DataBinding handlers.
' When the row binds, each handler reads named fields of the row's data item, the column names
' selected by PasswordStore, and sets image paths, visibility and "¿"-separated command arguments.
' The buttons carry CommandName values that the grid raises as item commands, and the Actions menu
' posts its clicks to FavoritePasswordsRadMenu_ItemClick.
Option Explicit On

Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports Telerik.Web.UI

Namespace ASP
Partial Public Class passwords_shared_default_aspx
    Inherits Global.passwords_shared_default

    ''' <summary>
    ''' Fills the root item's drop-down with fourteen items. Each item comes from its own builder
    ''' method, and the order of the Add calls is the order the items appear in the list.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control273(ByVal __ctrl As RadMenuItemCollection)
        Dim item274 As RadMenuItem = Me.__BuildControl__control274()
        __ctrl.Add(item274)
        Dim item275 As RadMenuItem = Me.__BuildControl__control275()
        __ctrl.Add(item275)
        Dim item276 As RadMenuItem = Me.__BuildControl__control276()
        __ctrl.Add(item276)
        Dim item277 As RadMenuItem = Me.__BuildControl__control277()
        __ctrl.Add(item277)
        Dim item278 As RadMenuItem = Me.__BuildControl__control278()
        __ctrl.Add(item278)
        Dim item279 As RadMenuItem = Me.__BuildControl__control279()
        __ctrl.Add(item279)
        Dim item280 As RadMenuItem = Me.__BuildControl__control280()
        __ctrl.Add(item280)
        Dim item281 As RadMenuItem = Me.__BuildControl__control281()
        __ctrl.Add(item281)
        Dim item282 As RadMenuItem = Me.__BuildControl__control282()
        __ctrl.Add(item282)
        Dim item283 As RadMenuItem = Me.__BuildControl__control283()
        __ctrl.Add(item283)
        Dim item284 As RadMenuItem = Me.__BuildControl__control284()
        __ctrl.Add(item284)
        Dim item285 As RadMenuItem = Me.__BuildControl__control285()
        __ctrl.Add(item285)
        Dim item286 As RadMenuItem = Me.__BuildControl__control286()
        __ctrl.Add(item286)
        Dim item287 As RadMenuItem = Me.__BuildControl__control287()
        __ctrl.Add(item287)
    End Sub

    ''' <summary>
    ''' The root item is the clickable action icon. Its three image URLs swap the icon for the
    ''' normal, hovered and expanded states, and the group offsets move the drop-down 2px down and
    ''' 1px right of the icon.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control272() As RadMenuItem
        Dim rootItem As New RadMenuItem()
        rootItem.ApplyStyleSheetSkin(Me)
        rootItem.GroupSettings.OffsetY = 2
        rootItem.GroupSettings.OffsetX = 1
        ' With PostBack off, a click on the icon only opens the drop-down and sends nothing to the
        ' server. Only the child items post back.
        rootItem.PostBack = False
        CType(rootItem, IAttributeAccessor).SetAttribute("Style", "height: 18px; margin-top: -2px; cursor: pointer;")
        rootItem.ImageUrl = "~/images/action3.png"
        rootItem.HoveredImageUrl = "~/images/action3_hover.png"
        rootItem.ExpandedImageUrl = "~/images/action3_expanded.png"
        ' The value "RootMenu" lets a click handler tell the icon apart from the items under it.
        rootItem.Value = "RootMenu"
        ' The children must go into this item's own Items collection to form its drop-down group.
        ' Adding them to the menu instead would put them beside the icon.
        Me.__BuildControl__control273(rootItem.Items)
        Return rootItem
    End Function

    ''' <summary>
    ''' The menu has exactly one top-level item, the icon. Everything else hangs below it.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control271(ByVal __ctrl As RadMenuItemCollection)
        Dim rootItem As RadMenuItem = Me.__BuildControl__control272()
        __ctrl.Add(rootItem)
    End Sub

    ''' <summary>
    ''' Builds one menu per grid row. Transparent colours and 1 ms animations make it show as the
    ''' bare icon and open at once. ClickToOpen means hovering alone opens nothing, and with screen
    ''' boundary detection off the group always drops downward.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control270() As RadMenu
        Dim menu As New RadMenu()
        menu.TemplateControl = Me
        menu.ApplyStyleSheetSkin(Me)
        menu.ID = "FavoritePasswordsRadMenu"
        menu.Skin = "Metro"
        menu.DefaultGroupSettings.ExpandDirection = Telerik.Web.UI.ExpandDirection.Down
        menu.EnableScreenBoundaryDetection = False
        CType(menu, IAttributeAccessor).SetAttribute("Style", "padding-left: 15px; z-index: 10;")
        ' The client function onGridMenuClicked runs in the browser before an item's click goes
        ' on. The server ItemClick handler wired below gets the click afterwards.
        menu.OnClientItemClicking = "onGridMenuClicked"
        menu.BorderColor = System.Drawing.Color.Transparent
        menu.BackColor = System.Drawing.Color.Transparent
        menu.ForeColor = System.Drawing.Color.Transparent
        menu.ClickToOpen = True
        menu.ExpandAnimation.Duration = 1
        menu.CollapseAnimation.Duration = 1
        Me.__BuildControl__control271(menu.Items)
        ' The handler is attached when each row's menu is built, so a click in any row reaches the
        ' same page method.
        AddHandler menu.ItemClick, AddressOf Me.FavoritePasswordsRadMenu_ItemClick
        Return menu
    End Function

    ''' <summary>
    ''' The item template of the Actions column, run once for each row's cell. The whitespace
    ''' literals only keep the rendered markup's layout.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control269(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        "))
        Dim menu As RadMenu = Me.__BuildControl__control270()
        parser.AddParsedSubObject(menu)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
    End Sub

    ''' <summary>
    ''' The Actions column has no data field. Filtering is off, so the grid shows no filter box for
    ''' it, and the header and cells are both fixed at 60px.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control268() As GridTemplateColumn
        Dim column As New GridTemplateColumn()
        ' The grid calls control269 through this builder each time it makes a row's cell. Nothing
        ' is passed as the second argument, so the template reads no values back from its
        ' controls.
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control269), Nothing)
        column.UniqueName = "ActionsColumn"
        column.HeaderText = "Actions"
        column.AllowFiltering = False
        column.HeaderStyle.HorizontalAlign = WebControls.HorizontalAlign.Center
        column.ItemStyle.HorizontalAlign = WebControls.HorizontalAlign.Left
        column.HeaderStyle.Width = New Unit(60.0R, UnitType.Pixel)
        column.ItemStyle.Width = New Unit(60.0R, UnitType.Pixel)
        Return column
    End Function

    ''' <summary>
    ''' The password list's icon, the first control that control289 puts into the Title cell.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control290() As WebControls.Image
        Dim listImage As New WebControls.Image()
        listImage.TemplateControl = Me
        listImage.ApplyStyleSheetSkin(Me)
        listImage.ID = "PasswordListImage"
        listImage.BorderWidth = New Unit(0.0R, UnitType.Pixel)
        CType(listImage, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle; padding-right: 8px; padding-left: 3px;")
        AddHandler listImage.DataBinding, AddressOf Me.__DataBinding__control290
        Return listImage
    End Function

    Public Sub __DataBinding__control290(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As WebControls.Image = CType(sender, WebControls.Image)
        Dim container As GridItem = CType(target.BindingContainer, GridItem)
        ' A non-empty PL_ImageFileName, the list's own image from PasswordColumns, gives a path
        ' under ~/images/lookupimages/. For example, "db.png" gives
        ' "~/images/lookupimages/db.png". An empty or null name falls back to the key bullet,
        ' because DBNull.ToString() returns "".
        target.ImageUrl = Convert.ToString(IIf(Not HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "PL_ImageFileName").ToString()) = "", "~/images/lookupimages/" & HttpUtility.HtmlEncode(Me.Eval("PL_ImageFileName").ToString()), "~/images/bullet_key.png"), System.Globalization.CultureInfo.CurrentCulture)
        ' The tooltip passes the HTML-encoded tree path and list name to ReturnFullTreePath and
        ' puts "Tree Path = " in front of the result.
        target.ToolTip = Convert.ToString("Tree Path = " & ReturnFullTreePath(HttpUtility.HtmlEncode(Me.Eval("TreePath")), HttpUtility.HtmlEncode(Me.Eval("PasswordList"))), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Holds the row's title as the link's text. Its data-bound slot 0 is filled when the row
    ''' binds.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control292() As DataBoundLiteralControl
        Dim titleLiteral As New DataBoundLiteralControl(1, 1)
        AddHandler titleLiteral.DataBinding, AddressOf Me.__DataBind__control292
        Return titleLiteral
    End Function

    Public Sub __DataBind__control292(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim container As GridItem = CType(target.BindingContainer, GridItem)
        ' The title is HTML-encoded before it goes into the page, so markup in a title shows as
        ' text.
        target.SetDataBoundString(0, Convert.ToString(HttpUtility.HtmlEncode(Me.Eval("Title")), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Clicking the title raises the grid command "EditPassword". Its arguments are set in
    ''' __DataBinding__control291.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control291() As LinkButton
        Dim titleLink As New LinkButton()
        titleLink.TemplateControl = Me
        titleLink.ApplyStyleSheetSkin(Me)
        titleLink.ID = "LinkButton1"
        titleLink.CssClass = "GridHyperlink"
        titleLink.CommandName = "EditPassword"
        Dim titleLiteral As DataBoundLiteralControl = Me.__BuildControl__control292()
        Dim parser As IParserAccessor = titleLink
        ' Adding the literal as a parsed child makes the link render the title as its inner text.
        parser.AddParsedSubObject(titleLiteral)
        AddHandler titleLink.DataBinding, AddressOf Me.__DataBinding__control291
        Return titleLink
    End Function

    Public Sub __DataBinding__control291(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As LinkButton = CType(sender, LinkButton)
        Dim container As GridItem = CType(target.BindingContainer, GridItem)
        ' The argument holds four fields in the order ID, list ID, encoded list name, permissions.
        ' For example, PasswordID 12, list 3 and list "A & B" give "12¿3¿A &amp; B¿" followed by
        ' the Permissions value. A list name that contains "¿" itself would add fields.
        target.CommandArgument = Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}", Me.Eval("PasswordID"), Me.Eval("PasswordListID"), HttpUtility.HtmlEncode(Me.Eval("PasswordList")), Me.Eval("Permissions")), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' The notes indicator. Its ID "NotesImage" is the TargetControlID of the RadToolTip built in
    ''' control294, so the two IDs must stay the same.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control293() As WebControls.Image
        Dim notesImg As New WebControls.Image()
        notesImg.TemplateControl = Me
        notesImg.ApplyStyleSheetSkin(Me)
        notesImg.ID = "NotesImage"
        notesImg.BorderWidth = New Unit(0.0R, UnitType.Pixel)
        notesImg.Width = New Unit(14.0R, UnitType.Pixel)
        notesImg.Height = New Unit(14.0R, UnitType.Pixel)
        CType(notesImg, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
        AddHandler notesImg.DataBinding, AddressOf Me.__DataBinding__control293
        Return notesImg
    End Function

    Public Sub __DataBinding__control293(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As WebControls.Image = CType(sender, WebControls.Image)
        Dim container As GridItem = CType(target.BindingContainer, GridItem)
        ' Rows with empty notes get the spacer image, and rows with notes get the alert icon.
        target.ImageUrl = Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "Notes").ToString()) Is DBNull.Value Or HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "Notes").ToString()) = "", "~/images/spacer.gif", "~/images/black-alert-16.png"), System.Globalization.CultureInfo.CurrentCulture)
        ' The image is hidden when the notes are empty or when Session("Notes_Visible") holds the
        ' string "False". Any other session value leaves it shown for rows that have notes.
        target.Visible = CBool(IIf((HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "Notes").ToString()) Is DBNull.Value Or HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "Notes").ToString()) = "") Or Me.Session("Notes_Visible") = "False", "false", "true"))
    End Sub

    ''' <summary>
    ''' Attaches to the NotesImage in the same row. Sticky keeps the tip open while the pointer
    ''' moves onto it, and it appears below the image, centred on it.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control294() As RadToolTip
        Dim notesToolTip As New RadToolTip()
        notesToolTip.TemplateControl = Me
        notesToolTip.ApplyStyleSheetSkin(Me)
        notesToolTip.ID = "RadToolTip1"
        notesToolTip.TargetControlID = "NotesImage"
        notesToolTip.CssClass = "NotesRadToolTip"
        notesToolTip.RelativeTo = Telerik.Web.UI.ToolTipRelativeDisplay.Element
        notesToolTip.Position = Telerik.Web.UI.ToolTipPosition.BottomCenter
        notesToolTip.Skin = "Silk"
        notesToolTip.Sticky = True
        Return notesToolTip
    End Function

    ''' <summary>
    ''' The favourite marker has a fixed tooltip and no click action.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control295() As WebControls.Image
        Dim favoriteImg As New WebControls.Image()
        favoriteImg.TemplateControl = Me
        favoriteImg.ApplyStyleSheetSkin(Me)
        favoriteImg.ID = "Favorite"
        favoriteImg.BorderWidth = New Unit(0.0R, UnitType.Pixel)
        favoriteImg.Width = New Unit(14.0R, UnitType.Pixel)
        favoriteImg.Height = New Unit(14.0R, UnitType.Pixel)
        CType(favoriteImg, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
        CType(favoriteImg, IAttributeAccessor).SetAttribute("title", "Favorite Password")
        AddHandler favoriteImg.DataBinding, AddressOf Me.__DataBinding__control295
        Return favoriteImg
    End Function

    Public Sub __DataBinding__control295(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As WebControls.Image = CType(sender, WebControls.Image)
        Dim container As GridItem = CType(target.BindingContainer, GridItem)
        ' FavoritePasswordID comes from PasswordColumns' LEFT JOIN, so it is null for rows the
        ' user has not marked. That null gives "" and so the spacer image, and the marker is also
        ' hidden.
        target.ImageUrl = Convert.ToString(IIf(DataBinder.Eval(container.DataItem, "FavoritePasswordID").ToString() = "", "~/images/spacer.gif", "~/images/black-favorite-16.png"), System.Globalization.CultureInfo.CurrentCulture)
        target.Visible = CBool(IIf(DataBinder.Eval(container.DataItem, "FavoritePasswordID").ToString() = "", "false", "true"))
    End Sub

    ''' <summary>
    ''' Clicking raises the grid command "ViewDocuments" with this row's arguments.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control296() As ImageButton
        Dim documentBtn As New ImageButton()
        documentBtn.TemplateControl = Me
        documentBtn.ApplyStyleSheetSkin(Me)
        documentBtn.ID = "DocumentButton"
        documentBtn.BorderWidth = New Unit(0.0R, UnitType.Pixel)
        documentBtn.CommandName = "ViewDocuments"
        documentBtn.Width = New Unit(14.0R, UnitType.Pixel)
        documentBtn.Height = New Unit(14.0R, UnitType.Pixel)
        CType(documentBtn, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
        CType(documentBtn, IAttributeAccessor).SetAttribute("title", "Click to view documents")
        AddHandler documentBtn.DataBinding, AddressOf Me.__DataBinding__control296
        Return documentBtn
    End Function

    Public Sub __DataBinding__control296(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As ImageButton = CType(sender, ImageButton)
        Dim container As GridItem = CType(target.BindingContainer, GridItem)
        ' Six fields: ID, list ID, title, list name, link ID and permissions. Unlike in
        ' control291, the title and list name here are not HTML-encoded.
        target.CommandArgument = Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}", Me.Eval("PasswordID"), Me.Eval("PasswordListID"), Me.Eval("Title"), Me.Eval("PasswordList"), Me.Eval("LinkID"), Me.Eval("Permissions")), System.Globalization.CultureInfo.CurrentCulture)
        target.ImageUrl = Convert.ToString(IIf(DataBinder.Eval(container.DataItem, "DocumentID").ToString() = "", "~/images/spacer.gif", "~/images/black-copy-16.png"), System.Globalization.CultureInfo.CurrentCulture)
        ' The button shows only for rows whose DocumentID is non-empty.
        target.Visible = CBool(IIf(DataBinder.Eval(container.DataItem, "DocumentID").ToString() = "", "false", "true"))
    End Sub

    ''' <summary>
    ''' Clicking raises the grid command "LinkedPasswords".
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control297() As ImageButton
        Dim linkedBtn As New ImageButton()
        linkedBtn.TemplateControl = Me
        linkedBtn.ApplyStyleSheetSkin(Me)
        linkedBtn.ID = "LinkedPasswordButton"
        linkedBtn.BorderWidth = New Unit(0.0R, UnitType.Pixel)
        linkedBtn.CommandName = "LinkedPasswords"
        linkedBtn.Width = New Unit(14.0R, UnitType.Pixel)
        linkedBtn.Height = New Unit(14.0R, UnitType.Pixel)
        CType(linkedBtn, IAttributeAccessor).SetAttribute("title", "Click to view Linked Passwords")
        CType(linkedBtn, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
        AddHandler linkedBtn.DataBinding, AddressOf Me.__DataBinding__control297
        Return linkedBtn
    End Function

    Public Sub __DataBinding__control297(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As ImageButton = CType(sender, ImageButton)
        Dim container As GridItem = CType(target.BindingContainer, GridItem)
        target.CommandArgument = Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}", Me.Eval("PasswordID"), Me.Eval("PasswordListID"), Me.Eval("Title"), Me.Eval("PasswordList"), Me.Eval("LinkID"), Me.Eval("Permissions")), System.Globalization.CultureInfo.CurrentCulture)
        target.ImageUrl = Convert.ToString(IIf(DataBinder.Eval(container.DataItem, "LinkID").ToString() = "", "~/images/spacer.gif", "~/images/black-link-16.png"), System.Globalization.CultureInfo.CurrentCulture)
        ' The extra "hiddenValues" attribute is rendered on the button. It holds the ID, encoded
        ' title, list ID and link ID, separated by "¿", for use by page script.
        CType(target, IAttributeAccessor).SetAttribute("hiddenValues", Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}", Me.Eval("PasswordID"), HttpUtility.HtmlEncode(Me.Eval("Title")), Me.Eval("PasswordListID"), Me.Eval("LinkID")), System.Globalization.CultureInfo.CurrentCulture))
        ' The button is visible only when LinkID is non-empty. A null LinkID gives "" and hides
        ' it.
        target.Visible = CBool(IIf(DataBinder.Eval(container.DataItem, "LinkID").ToString() Is DBNull.Value Or DataBinder.Eval(container.DataItem, "LinkID").ToString() = "", "false", "true"))
    End Sub

    ''' <summary>
    ''' Clicking raises the grid command "ViewPermissions". The button's DataBinding handler,
    ''' __DataBinding__control298, sits in the class's other part.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control298() As ImageButton
        Dim permissionsBtn As New ImageButton()
        permissionsBtn.TemplateControl = Me
        permissionsBtn.ApplyStyleSheetSkin(Me)
        permissionsBtn.ID = "IndividualPermissionsButton"
        permissionsBtn.BorderWidth = New Unit(0.0R, UnitType.Pixel)
        permissionsBtn.CommandName = "ViewPermissions"
        permissionsBtn.Width = New Unit(14.0R, UnitType.Pixel)
        permissionsBtn.Height = New Unit(14.0R, UnitType.Pixel)
        CType(permissionsBtn, IAttributeAccessor).SetAttribute("title", "Click to view Individual Permissions for the Password")
        CType(permissionsBtn, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
        AddHandler permissionsBtn.DataBinding, AddressOf Me.__DataBinding__control298
        Return permissionsBtn
    End Function

End Class
End Namespace
