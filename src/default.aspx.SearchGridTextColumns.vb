' Builds the row templates behind the Title, Tree Path, User Name and Description columns of the
' search grid, and the row template behind the Account Type column. Each column builder hands a
' template method to the column. When the grid creates a row, that method appends literal markup
' and controls to the cell in render order. Each control's DataBinding handler then fills it from
' the current row, through Eval or through DataBinder.Eval on the bound GridItem. Several values
' join row fields into one string separated by the ¿ character, for an item command or for client
' script.
Option Explicit On

Imports System.Globalization
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class passwords_shared_default_aspx
    Inherits Global.passwords_shared_default

    ''' <summary>
    ''' Creates the per-row permissions button. Its image, command argument, hiddenValues attribute
    ''' and visibility depend on the row, so they are set later in __DataBinding__control119.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control119() As ImageButton
        Dim button As New ImageButton()
        button.TemplateControl = Me
        button.ApplyStyleSheetSkin(Me)
        button.ID = "IndividualPermissionsButton"
        button.BorderWidth = New Unit(0, UnitType.Pixel)
        button.CommandName = "ViewPermissions"
        button.Width = New Unit(14, UnitType.Pixel)
        button.Height = New Unit(14, UnitType.Pixel)
        ' Written through IAttributeAccessor, so the text goes out as a raw HTML attribute rather
        ' than through a typed property.
        CType(button, IAttributeAccessor).SetAttribute("title", "Click to view Individual Permissions for the Password")
        CType(button, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle;")
        AddHandler button.DataBinding, AddressOf Me.__DataBinding__control119
        Return button
    End Function

    ''' <summary>
    ''' Runs as the row binds. Eval reads from the row currently being bound, the same item that
    ''' container.DataItem exposes, so both lookup styles see one record.
    ''' </summary>
    Public Sub __DataBinding__control119(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As Telerik.Web.UI.GridItem
        Dim target As ImageButton = CType(sender, ImageButton)
        container = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
        ' Packs six row fields into the argument sent with the ViewPermissions command, in the
        ' order PasswordID, PasswordListID, Title, PasswordList, LinkID, Permissions. For ID 42,
        ' list 7, title Mail, list Ops, link 3 and permissions A, the argument is
        ' 42¿7¿Mail¿Ops¿3¿A. Code that splits it relies on this position order.
        target.CommandArgument = System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}", Eval("PasswordID"), Eval("PasswordListID"), Eval("Title"), Eval("PasswordList"), Eval("LinkID"), Eval("Permissions")), CultureInfo.CurrentCulture)
        ' A database null in PasswordACLID becomes an empty string through ToString. Rows without
        ' an ACL entry therefore get the spacer image, and rows with one get the user-accounts
        ' icon.
        target.ImageUrl = System.Convert.ToString(IIf(DataBinder.Eval(container.DataItem, "PasswordACLID").ToString() = "", "~/images/spacer.gif", "~/images/black-user-accounts-16.png"), CultureInfo.CurrentCulture)
        ' hiddenValues carries PasswordID, the HTML-encoded Title and PasswordListID for client
        ' script. Of the three, only Title is encoded.
        CType(target, IAttributeAccessor).SetAttribute("hiddenValues", System.Convert.ToString(String.Format("{0}¿{1}¿{2}", Eval("PasswordID"), HttpUtility.HtmlEncode(Eval("Title")), Eval("PasswordListID")), CultureInfo.CurrentCulture))
        ' Uses the same emptiness test as the image, so the button shows only when PasswordACLID
        ' is non-empty. CBool turns the strings true and false into Booleans, ignoring case.
        target.Visible = CBool(IIf(DataBinder.Eval(container.DataItem, "PasswordACLID").ToString() = "", "false", "true"))
    End Sub

    ''' <summary>
    ''' Fills a Title cell. Each AddParsedSubObject call appends one child, so the call order is the
    ''' render order: lead image, title link, then a right-floated div holding the remaining icons,
    ''' tooltip and buttons, with the permissions button last.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control110(ByVal __ctrl As Control)
        Dim leadImage As Image
        Dim titleButton As LinkButton
        Dim firstIcon As Image
        Dim toolTip As Telerik.Web.UI.RadToolTip
        Dim secondIcon As Image
        Dim firstImageButton, secondImageButton, permissionsButton As ImageButton
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        "))
        leadImage = Me.__BuildControl__control111()
        parser.AddParsedSubObject(leadImage)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                                                        "))
        titleButton = Me.__BuildControl__control112()
        parser.AddParsedSubObject(titleButton)
        ' Opens the right-floated div. The literal after the permissions button closes it, so
        ' every control added between these two literals renders inside it.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                                                         <div style=""float: right;"">" & vbCrLf & "                                                                            "))
        firstIcon = Me.__BuildControl__control114()
        parser.AddParsedSubObject(firstIcon)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                            "))
        toolTip = Me.__BuildControl__control115()
        parser.AddParsedSubObject(toolTip)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                                                            "))
        secondIcon = Me.__BuildControl__control116()
        parser.AddParsedSubObject(secondIcon)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                                                            "))
        firstImageButton = Me.__BuildControl__control117()
        parser.AddParsedSubObject(firstImageButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                                                            "))
        secondImageButton = Me.__BuildControl__control118()
        parser.AddParsedSubObject(secondImageButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                                                            "))
        permissionsButton = Me.__BuildControl__control119()
        parser.AddParsedSubObject(permissionsButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        </div>" & vbCrLf & vbCrLf & "                                                                    "))
    End Sub

    ''' <summary>
    ''' Defines the Title column. __BuildControl__control110 builds the item template for each row,
    ''' while DataField, SortExpression and the filter all act on the Title field.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control109() As Telerik.Web.UI.GridTemplateColumn
        Dim column As New Telerik.Web.UI.GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control110), Nothing)
        column.UniqueName = "Title"
        column.DataField = "Title"
        column.SortExpression = "Title"
        column.HeaderText = "Title"
        column.DataType = GetType(String)
        ' AutoPostBackOnFilter posts back as soon as the filter text changes, and Contains matches
        ' the typed text anywhere in Title.
        column.AutoPostBackOnFilter = True
        column.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
        column.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        column.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        Return column
    End Function

    ''' <summary>
    ''' Has one static slot and one bound slot. Only the bound slot is ever set, so the literal
    ''' renders just the tree path text.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control123() As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(1, 1)
        AddHandler literal.DataBinding, AddressOf Me.__DataBind__control123
        Return literal
    End Function

    Public Sub __DataBind__control123(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As Telerik.Web.UI.GridItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
        ' Shows &nbsp; when TreePath is empty or null, since null becomes empty through ToString.
        ' Otherwise it shows the encoded result of ReturnFullTreePath for TreePath and
        ' PasswordList. IIf evaluates both branches, so ReturnFullTreePath runs for every row,
        ' including rows that end up showing &nbsp;.
        target.SetDataBoundString(0, System.Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "TreePath").ToString()) Is DBNull.Value Or HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "TreePath").ToString()) = "", "&nbsp;", HttpUtility.HtmlEncode(ReturnFullTreePath(Eval("TreePath").ToString(), Eval("PasswordList").ToString()))), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Builds the tree-path link, whose text is the literal from __BuildControl__control123.
    ''' Clicking it posts back the NavViaTreePath command with the argument set in
    ''' __DataBinding__control122.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control122() As LinkButton
        Dim button As New LinkButton()
        button.TemplateControl = Me
        button.ApplyStyleSheetSkin(Me)
        button.ID = "TreePathLinkButton1"
        button.CssClass = "GridHyperlink"
        button.CommandName = "NavViaTreePath"
        Dim literal As DataBoundLiteralControl = Me.__BuildControl__control123()
        Dim parser As IParserAccessor = CType(button, IParserAccessor)
        parser.AddParsedSubObject(literal)
        AddHandler button.DataBinding, AddressOf Me.__DataBinding__control122
        Return button
    End Function

    Public Sub __DataBinding__control122(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As Telerik.Web.UI.GridItem
        Dim target As LinkButton = CType(sender, LinkButton)
        container = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
        ' The argument is PasswordID¿PasswordListID, for example 42¿7 for password 42 in list 7.
        target.CommandArgument = System.Convert.ToString(String.Format("{0}¿{1}", Eval("PasswordID"), Eval("PasswordListID")), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Fills a Tree Path cell with nothing but the link, between whitespace literals.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control121(ByVal __ctrl As Control)
        Dim button As LinkButton
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        "))
        button = Me.__BuildControl__control122()
        parser.AddParsedSubObject(button)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
    End Sub

    ''' <summary>
    ''' Receives the column's item style and changes nothing, so Tree Path cells keep their default
    ''' item style.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control124(ByVal __ctrl As TableItemStyle)
    End Sub

    ''' <summary>
    ''' Defines the Tree Path column. Filtering and sorting act on TreePath, and no alignment is set
    ''' here.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control120() As Telerik.Web.UI.GridTemplateColumn
        Dim column As New Telerik.Web.UI.GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control121), Nothing)
        column.DataField = "TreePath"
        column.UniqueName = "TreePath"
        column.SortExpression = "TreePath"
        column.HeaderText = "Tree Path"
        column.DataType = GetType(String)
        column.AutoPostBackOnFilter = True
        column.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
        Me.__BuildControl__control124(column.ItemStyle)
        Return column
    End Function

    ''' <summary>
    ''' Two static slots surround one bound slot, so the output is the opening left-floated div, the
    ''' user name, then the closing div.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control128() As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.SetStaticString(0, vbCrLf & "                                                                            <div style=""margin-right: 16px; float: left;"">" & vbCrLf & "                                                                                ")
        literal.SetStaticString(1, vbCrLf & "                                                                            </div>" & vbCrLf & vbCrLf & "                                                                            ")
        AddHandler literal.DataBinding, AddressOf Me.__DataBind__control128
        Return literal
    End Function

    Public Sub __DataBind__control128(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As Telerik.Web.UI.GridItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
        ' An empty or null UserName renders &nbsp;, so the div still has content. Otherwise the
        ' HTML-encoded name is shown.
        target.SetDataBoundString(0, System.Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "UserName").ToString()) = "", "&nbsp;", HttpUtility.HtmlEncode(Eval("UserName").ToString())), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Three static and two bound slots interleave as static0, bound0, static1, bound1, static2.
    ''' The result is a div whose id is bound0 and whose commandargument is bound1. This literal
    ''' leaves the div open. The closing div in this template is the one written after the wrapper
    ''' in __BuildControl__control126.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control130() As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(3, 2)
        literal.SetStaticString(0, vbCrLf & "                                                                                <div class=""multiple"" style=""margin-top: 2px;"" id=""")
        literal.SetStaticString(1, """ clipValue="""" commandargument=""")
        literal.SetStaticString(2, """ title=""Copy UserName to clipboard"">")
        AddHandler literal.DataBinding, AddressOf Me.__DataBind__control130
        Return literal
    End Function

    Public Sub __DataBind__control130(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As Telerik.Web.UI.GridItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
        ' The element id is the XOREncryption result over the user name, called with the literal
        ' key argument shown. The password copy element uses the same call over the password.
        target.SetDataBoundString(0, System.Convert.ToString(Passwordstate.Crypto.XOREncryption("9119", Eval("UserName").ToString()), CultureInfo.CurrentCulture))
        ' Seven fields: the literal tag UserName, then encoded Title, encoded Description,
        ' PasswordID, encoded PasswordList, PasswordListID and encoded UserName. The text fields
        ' are encoded because they land inside a double-quoted attribute.
        target.SetDataBoundString(1, System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}¿{6}", "UserName", HttpUtility.HtmlEncode(Eval("Title").ToString()), HttpUtility.HtmlEncode(Eval("Description").ToString()), Eval("PasswordID"), HttpUtility.HtmlEncode(Eval("PasswordList")), Eval("PasswordListID"), HttpUtility.HtmlEncode(Eval("UserName").ToString())), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Wraps the copy literal in a server-side div so its visibility can be switched per row in
    ''' __DataBinding__control129.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control129() As HtmlGenericControl
        Dim clipContainer As New HtmlGenericControl("div")
        clipContainer.ID = "d_clip_container"
        Dim literal As DataBoundLiteralControl = Me.__BuildControl__control130()
        Dim parser As IParserAccessor = CType(clipContainer, IParserAccessor)
        parser.AddParsedSubObject(literal)
        AddHandler clipContainer.DataBinding, AddressOf Me.__DataBinding__control129
        Return clipContainer
    End Function

    Public Sub __DataBinding__control129(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As Telerik.Web.UI.GridItem
        Dim target As HtmlGenericControl = CType(sender, HtmlGenericControl)
        container = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
        ' The copy element renders only for rows with a non-empty UserName. When the div is
        ' hidden, its child literal is not rendered either.
        target.Visible = CBool(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "UserName").ToString()) = "", "false", "true"))
    End Sub

    ''' <summary>
    ''' Builds the User Name wrapper in order: the displayed name, then the copy container, then
    ''' trailing whitespace.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control127() As HtmlGenericControl
        Dim wrapper As New HtmlGenericControl("div")
        wrapper.TemplateControl = Me
        wrapper.ID = "UserNameWrapper1"
        CType(wrapper, IAttributeAccessor).SetAttribute("style", "width: 100%;")
        Dim literal As DataBoundLiteralControl = Me.__BuildControl__control128()
        Dim clipContainer As HtmlGenericControl
        Dim parser As IParserAccessor = CType(wrapper, IParserAccessor)
        parser.AddParsedSubObject(literal)
        clipContainer = Me.__BuildControl__control129()
        parser.AddParsedSubObject(clipContainer)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                            "))
        Return wrapper
    End Function

    ''' <summary>
    ''' Fills a User Name cell with the wrapper, followed by a literal holding a closing div tag.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control126(ByVal __ctrl As Control)
        Dim wrapper As HtmlGenericControl
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        "))
        wrapper = Me.__BuildControl__control127()
        parser.AddParsedSubObject(wrapper)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        </div>" & vbCrLf & "                                                                    "))
    End Sub

    ''' <summary>
    ''' Defines the User Name column. It starts with Visible set to False, so its cells render only
    ''' once Visible is set to true.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control125() As Telerik.Web.UI.GridTemplateColumn
        Dim column As New Telerik.Web.UI.GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control126), Nothing)
        column.UniqueName = "UserName"
        column.DataField = "UserName"
        column.SortExpression = "UserName"
        column.HeaderText = "User Name"
        column.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        column.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        column.AutoPostBackOnFilter = True
        column.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
        column.Visible = False
        Return column
    End Function

    ''' <summary>
    ''' Whitespace static slots surround the bound description text.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control133() As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                                                        ")
        literal.SetStaticString(1, vbCrLf & "                                                                    ")
        AddHandler literal.DataBinding, AddressOf Me.__DataBind__control133
        Return literal
    End Function

    Public Sub __DataBind__control133(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As Telerik.Web.UI.GridItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
        ' An empty or null Description renders &nbsp;. Otherwise the HTML-encoded description is
        ' shown.
        target.SetDataBoundString(0, System.Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "Description").ToString()) Is DBNull.Value Or HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "Description").ToString()) = "", "&nbsp;", HttpUtility.HtmlEncode(Eval("Description"))), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Fills a Description cell with the single literal.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control132(ByVal __ctrl As Control)
        Dim literal As DataBoundLiteralControl = Me.__BuildControl__control133()
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(literal)
    End Sub

    ''' <summary>
    ''' Receives the Description column's item style and leaves it unchanged.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control134(ByVal __ctrl As TableItemStyle)
    End Sub

    ''' <summary>
    ''' Defines the Description column, which filters with Contains on the Description field and
    ''' posts back on filter change.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control131() As Telerik.Web.UI.GridTemplateColumn
        Dim column As New Telerik.Web.UI.GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control132), Nothing)
        column.DataField = "Description"
        column.UniqueName = "Description"
        column.SortExpression = "Description"
        column.HeaderText = "Description"
        column.DataType = GetType(String)
        column.AutoPostBackOnFilter = True
        column.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
        Me.__BuildControl__control134(column.ItemStyle)
        Return column
    End Function

    ''' <summary>
    ''' Builds the account-type icon. Its URL and tooltip come from the row in
    ''' __DataBinding__control137.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control137() As Image
        Dim accountImage As New Image()
        accountImage.TemplateControl = Me
        accountImage.ApplyStyleSheetSkin(Me)
        accountImage.ID = "AccountTypeImage"
        accountImage.BorderWidth = New Unit(0, UnitType.Pixel)
        CType(accountImage, IAttributeAccessor).SetAttribute("Style", "vertical-align: text-top;")
        AddHandler accountImage.DataBinding, AddressOf Me.__DataBinding__control137
        Return accountImage
    End Function

    Public Sub __DataBinding__control137(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As Telerik.Web.UI.GridItem
        Dim target As Image = CType(sender, Image)
        container = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
        ' An empty ImageFileName gives the spacer image. Otherwise the encoded file name is
        ' appended to ~/images/LookupImages/, so key.png becomes ~/images/LookupImages/key.png.
        ' IIf builds both strings for every row.
        target.ImageUrl = System.Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "ImageFileName").ToString()) = "", "~/images/spacer.gif", "~/images/LookupImages/" & HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "ImageFileName").ToString())), CultureInfo.CurrentCulture)
        ' The tooltip is the encoded AccountType text, which is also the optional label.
        CType(target, IAttributeAccessor).SetAttribute("title", System.Convert.ToString(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "AccountType").ToString()), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Static slot 0 is never set, so the output is the bound account-type text followed by a space
    ''' and whitespace.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control138() As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(1, " " & vbCrLf & "                                                                        ")
        AddHandler literal.DataBinding, AddressOf Me.__DataBind__control138
        Return literal
    End Function

    Public Sub __DataBind__control138(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As Telerik.Web.UI.GridItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        container = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
        ' An empty or null AccountType renders &nbsp;. Otherwise the encoded type is shown.
        target.SetDataBoundString(0, System.Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "AccountType").ToString()) Is DBNull.Value Or HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "AccountType").ToString()) = "", "&nbsp;", HttpUtility.HtmlEncode(Eval("AccountType"))), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Fills an Account Type cell with the icon at child index 0 and the text at index 1, with no
    ''' literal controls between them. It then replaces normal child rendering with
    ''' __Render__control136.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control136(ByVal __ctrl As Control)
        Dim accountImage As Image = Me.__BuildControl__control137()
        Dim literal As DataBoundLiteralControl
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(accountImage)
        literal = Me.__BuildControl__control138()
        parser.AddParsedSubObject(literal)
        ' Once this delegate is set, the cell renders only what __Render__control136 writes, so
        ' any child it does not write does not appear.
        __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Render__control136))
    End Sub

    ''' <summary>
    ''' Writes whitespace, the icon, more whitespace, and then the text label only when the session
    ''' flag is true. It reaches the children by index, so the add order in
    ''' __BuildControl__control136 must stay icon first, label second.
    ''' </summary>
    Private Sub __Render__control136(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        __w.Write(vbCrLf & "                                                                        ")
        parameterContainer.Controls(0).RenderControl(__w)
        __w.Write(vbCrLf & "                                                                        ")
        ' The label is still data-bound for every row; this test only decides whether it is
        ' written. Session returns Object, so this is a late-bound comparison with True.
        If Session("ShowAccountTypeLabel") = True Then
            parameterContainer.Controls(1).RenderControl(__w)
        End If
    End Sub
End Class
End Namespace
