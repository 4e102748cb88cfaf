' Builds the cell templates for the tree path, user name, description and account type columns of
' a password grid, plus a cell holding the record's web-address link. Each column's ItemTemplate
' points at a build method that the grid calls once per row to fill that row's cell with literals,
' links, divs and images. Each data-dependent child hooks its DataBinding event, and when the grid
' binds the row, the handler reads named fields (TreePath, PasswordList, PasswordID,
' PasswordListID, UserName, Title, Description, ImageFileName, AccountType, URL) from the row's
' data item and writes them, HTML-encoded, into markup or attributes. Child order matters where a
' render delegate reads children by index.
Imports System.Globalization
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls
Imports Telerik.Web.UI

Namespace ASP
Partial Public Class passwords_shared_default_aspx
    Inherits Global.passwords_shared_default

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control211() As DataBoundLiteralControl
        ' One static slot and one data-bound slot, but no static string is ever set, so the
        ' rendered text is just the bound value.
        Dim literal As New DataBoundLiteralControl(1, 1)
        ' The handler runs when the grid binds this row, so the literal stays empty until then.
        AddHandler literal.DataBinding, AddressOf __DataBind__control211
        Return literal
    End Function

    Public Sub __DataBind__control211(ByVal sender As Object, ByVal e As EventArgs)
        Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        ' BindingContainer is the grid row (GridItem) holding this literal, and its DataItem is
        ' that row's record. The page-level Eval calls read the same record through the current
        ' data-binding context.
        Dim container As GridItem = CType(literal.BindingContainer, GridItem)
        ' An empty TreePath renders a non-breaking space so the link still has clickable text.
        ' Otherwise the text comes from ReturnFullTreePath given TreePath and PasswordList,
        ' HTML-encoded before output.
        literal.SetDataBoundString(0, Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "TreePath").ToString()) Is DBNull.Value Or HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "TreePath").ToString()) = "", "&nbsp;", HttpUtility.HtmlEncode(ReturnFullTreePath(Eval("TreePath").ToString(), Eval("PasswordList").ToString()))), CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control210() As LinkButton
        Dim button As New LinkButton()
        ' Setting TemplateControl to the page makes relative paths and the theme skin resolve
        ' against this page rather than the grid.
        button.TemplateControl = Me
        button.ApplyStyleSheetSkin(Me)
        button.ID = "TreePathLinkButton2"
        button.CssClass = "GridHyperlink"
        ' Clicking raises the grid's item command with this name, carrying the CommandArgument set
        ' at bind time.
        button.CommandName = "NavViaTreePath"
        ' The link text is a data-bound literal added as the button's only parsed child, so it
        ' renders inside the anchor.
        Dim literal As DataBoundLiteralControl = __BuildControl__control211()
        Dim parser As IParserAccessor = button
        parser.AddParsedSubObject(literal)
        AddHandler button.DataBinding, AddressOf __DataBinding__control210
        Return button
    End Function

    Public Sub __DataBinding__control210(ByVal sender As Object, ByVal e As EventArgs)
        Dim button As LinkButton = CType(sender, LinkButton)
        Dim container As GridItem = CType(button.BindingContainer, GridItem)
        ' Joins the two ids with ¿ as separator; for example PasswordID 42 and PasswordListID 7
        ' give "42¿7", which the NavViaTreePath command handler must split on ¿ to recover both.
        button.CommandArgument = Convert.ToString(String.Format("{0}¿{1}", Eval("PasswordID"), Eval("PasswordListID")), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control209(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        ' Whitespace literals keep the markup layout, putting the link button at index 1 of the
        ' cell's controls.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        "))
        Dim button As LinkButton = __BuildControl__control210()
        parser.AddParsedSubObject(button)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control212(ByVal __ctrl As TableItemStyle)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control208() As GridTemplateColumn
        Dim column As New GridTemplateColumn()
        ' The builder calls __BuildControl__control209 once per row with that row's cell as the
        ' container. Passing Nothing for the extract method means no values are pulled back out of
        ' the template for two-way binding.
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control209), Nothing)
        column.DataField = "TreePath"
        column.UniqueName = "TreePath"
        column.SortExpression = "TreePath"
        column.HeaderText = "Tree Path"
        column.DataType = GetType(String)
        ' With AutoPostBackOnFilter, changing the filter text posts back at once, and the default
        ' filter matches rows whose TreePath contains the typed text.
        column.AutoPostBackOnFilter = True
        column.CurrentFilterFunction = GridKnownFunction.Contains
        __BuildControl__control212(column.ItemStyle)
        Return column
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control216() As DataBoundLiteralControl
        ' Renders as static 0, the bound user name, then static 1, so the name sits inside a
        ' left-floated div that the static strings open and close.
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.SetStaticString(0, vbCrLf & "                                                                            <div style=""margin-right: 16px; float: left;"">" & vbCrLf & "                                                                                ")
        literal.SetStaticString(1, vbCrLf & "                                                                            </div>" & vbCrLf & vbCrLf & "                                                                            ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control216
        Return literal
    End Function

    Public Sub __DataBind__control216(ByVal sender As Object, ByVal e As EventArgs)
        Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim container As GridItem = CType(literal.BindingContainer, GridItem)
        ' An empty UserName becomes a non-breaking space, otherwise the encoded name is written.
        literal.SetDataBoundString(0, Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "UserName").ToString()) = "", "&nbsp;", HttpUtility.HtmlEncode(Eval("UserName").ToString())), CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control218() As DataBoundLiteralControl
        ' Three static and two bound slots interleave as static 0, bound 0, static 1, bound 1,
        ' static 2. The first bound value fills the id attribute and the second fills
        ' commandargument.
        Dim literal As New DataBoundLiteralControl(3, 2)
        literal.SetStaticString(0, vbCrLf & "                                                                                <div class=""multiple"" style=""margin-top: 2px;"" id=""")
        literal.SetStaticString(1, """ clipValue="""" commandargument=""")
        literal.SetStaticString(2, """ title=""Copy UserName to clipboard"">")
        AddHandler literal.DataBinding, AddressOf __DataBind__control218
        Return literal
    End Function

    Public Sub __DataBind__control218(ByVal sender As Object, ByVal e As EventArgs)
        Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim container As GridItem = CType(literal.BindingContainer, GridItem)
        ' The id attribute holds the user name after the XOREncryption helper is applied with the
        ' fixed key string shown.
        literal.SetDataBoundString(0, Convert.ToString(Passwordstate.Crypto.XOREncryption("9119", Eval("UserName").ToString()), CultureInfo.CurrentCulture))
        ' Packs seven ¿-separated fields: the literal word UserName, then Title, Description,
        ' PasswordID, PasswordList, PasswordListID and UserName. Text fields are HTML-encoded
        ' because they land inside an attribute, while the two ids are written as they are.
        literal.SetDataBoundString(1, Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}¿{6}", "UserName", HttpUtility.HtmlEncode(Eval("Title").ToString()), HttpUtility.HtmlEncode(Eval("Description").ToString()), Eval("PasswordID"), HttpUtility.HtmlEncode(Eval("PasswordList")), Eval("PasswordListID"), HttpUtility.HtmlEncode(Eval("UserName").ToString())), CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control217() As HtmlGenericControl
        Dim div As New HtmlGenericControl("div")
        ' Every row gets a div with this same ID, and Web Forms makes the client id unique per row
        ' from the grid item's naming container.
        div.ID = "d_clip_container"
        Dim literal As DataBoundLiteralControl = __BuildControl__control218()
        Dim parser As IParserAccessor = div
        parser.AddParsedSubObject(literal)
        AddHandler div.DataBinding, AddressOf __DataBinding__control217
        Return div
    End Function

    Public Sub __DataBinding__control217(ByVal sender As Object, ByVal e As EventArgs)
        Dim div As HtmlGenericControl = CType(sender, HtmlGenericControl)
        Dim container As GridItem = CType(div.BindingContainer, GridItem)
        ' IIf yields the strings "false" or "true" and CBool turns them into Boolean, so the copy
        ' button is hidden for rows with no user name. A hidden control renders nothing at all.
        div.Visible = CBool(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "UserName").ToString()) = "", "false", "true"))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control215() As HtmlGenericControl
        Dim div As New HtmlGenericControl("div")
        div.TemplateControl = Me
        div.ID = "UserNameWrapper1"
        CType(div, IAttributeAccessor).SetAttribute("style", "width: 100%;")
        ' Adds children in this order: the floated name literal, the copy container, then trailing
        ' whitespace.
        Dim literal As DataBoundLiteralControl = __BuildControl__control216()
        Dim clipContainer As HtmlGenericControl
        Dim parser As IParserAccessor = div
        parser.AddParsedSubObject(literal)
        clipContainer = __BuildControl__control217()
        parser.AddParsedSubObject(clipContainer)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                            "))
        Return div
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control214(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        "))
        Dim wrapper As HtmlGenericControl = __BuildControl__control215()
        parser.AddParsedSubObject(wrapper)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        </div>" & vbCrLf & "                                                                    "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control213() As GridTemplateColumn
        Dim column As New GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control214), Nothing)
        column.UniqueName = "UserName"
        column.DataField = "UserName"
        column.SortExpression = "UserName"
        column.HeaderText = "User Name"
        column.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        column.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        column.AutoPostBackOnFilter = True
        column.CurrentFilterFunction = GridKnownFunction.Contains
        ' The column is created hidden, so it shows only if something later sets Visible to true.
        column.Visible = False
        Return column
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control221() As DataBoundLiteralControl
        ' Static 0, the bound description, then static 1, so the description is wrapped in layout
        ' whitespace.
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                                                        ")
        literal.SetStaticString(1, vbCrLf & "                                                                    ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control221
        Return literal
    End Function

    Public Sub __DataBind__control221(ByVal sender As Object, ByVal e As EventArgs)
        Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim container As GridItem = CType(literal.BindingContainer, GridItem)
        ' An empty Description becomes a non-breaking space so the cell does not collapse,
        ' otherwise the encoded description is written.
        literal.SetDataBoundString(0, Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "Description").ToString()) Is DBNull.Value Or HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "Description").ToString()) = "", "&nbsp;", HttpUtility.HtmlEncode(Eval("Description"))), CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control220(ByVal __ctrl As Control)
        Dim literal As DataBoundLiteralControl = __BuildControl__control221()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(literal)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control222(ByVal __ctrl As TableItemStyle)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control219() As GridTemplateColumn
        Dim column As New GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control220), Nothing)
        column.DataField = "Description"
        column.UniqueName = "Description"
        column.SortExpression = "Description"
        column.HeaderText = "Description"
        column.DataType = GetType(String)
        column.AutoPostBackOnFilter = True
        column.CurrentFilterFunction = GridKnownFunction.Contains
        __BuildControl__control222(column.ItemStyle)
        Return column
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control225() As System.Web.UI.WebControls.Image
        ' Per-row icon for the account type, whose URL and tooltip are set at bind time.
        Dim image As New System.Web.UI.WebControls.Image()
        image.TemplateControl = Me
        image.ApplyStyleSheetSkin(Me)
        image.ID = "AccountTypeImage"
        image.BorderWidth = New Unit(0.0R, UnitType.Pixel)
        CType(image, IAttributeAccessor).SetAttribute("Style", "vertical-align: text-top;")
        AddHandler image.DataBinding, AddressOf __DataBinding__control225
        Return image
    End Function

    Public Sub __DataBinding__control225(ByVal sender As Object, ByVal e As EventArgs)
        Dim image As System.Web.UI.WebControls.Image = CType(sender, System.Web.UI.WebControls.Image)
        Dim container As GridItem = CType(image.BindingContainer, GridItem)
        ' An empty ImageFileName falls back to the spacer image. Otherwise, for example, "key.png"
        ' gives "~/images/LookupImages/key.png", which the Image control resolves against the
        ' application root when rendering.
        image.ImageUrl = Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "ImageFileName").ToString()) = "", "~/images/spacer.gif", "~/images/LookupImages/" & DataBinder.Eval(container.DataItem, "ImageFileName").ToString()), CultureInfo.CurrentCulture)
        ' The tooltip shows the encoded account type name.
        CType(image, IAttributeAccessor).SetAttribute("title", Convert.ToString(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "AccountType").ToString()), CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control226() As DataBoundLiteralControl
        ' Only static slot 1 is set, so the output is the bound account type followed by a space
        ' and whitespace.
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(1, " " & vbCrLf & "                                                                        ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control226
        Return literal
    End Function

    Public Sub __DataBind__control226(ByVal sender As Object, ByVal e As EventArgs)
        Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim container As GridItem = CType(literal.BindingContainer, GridItem)
        ' An empty AccountType becomes a non-breaking space, otherwise the encoded value is
        ' written.
        literal.SetDataBoundString(0, Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "AccountType").ToString()) Is DBNull.Value Or HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "AccountType").ToString()) = "", "&nbsp;", HttpUtility.HtmlEncode(Eval("AccountType"))), CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control224(ByVal __ctrl As Control)
        Dim image As System.Web.UI.WebControls.Image = __BuildControl__control225()
        Dim literal As DataBoundLiteralControl
        Dim parser As IParserAccessor = __ctrl
        ' The image must be added first and the literal second, because __Render__control224
        ' renders Controls(0) and Controls(1) by position.
        parser.AddParsedSubObject(image)
        literal = __BuildControl__control226()
        parser.AddParsedSubObject(literal)
        ' The render delegate replaces normal child rendering for this cell, so only what
        ' __Render__control224 writes reaches the output.
        __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf __Render__control224))
    End Sub

    Private Sub __Render__control224(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        __w.Write(vbCrLf & "                                                                        ")
        parameterContainer.Controls(0).RenderControl(__w)
        __w.Write(vbCrLf & "                                                                        ")
        ' The account type text is written only when the session flag ShowAccountTypeLabel is
        ' True. Its literal is still data-bound on every row even when it is not rendered.
        If Session("ShowAccountTypeLabel") = True Then
            parameterContainer.Controls(1).RenderControl(__w)
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control223() As GridTemplateColumn
        Dim column As New GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control224), Nothing)
        column.DataField = "AccountType"
        column.UniqueName = "AccountType"
        column.SortExpression = "AccountType"
        column.HeaderText = "Account Type"
        column.DataType = GetType(String)
        column.AutoPostBackOnFilter = True
        column.CurrentFilterFunction = GridKnownFunction.Contains
        ' AllowFiltering False gives this column no filter box in the grid's filter row.
        column.AllowFiltering = False
        column.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        column.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        column.Visible = False
        Return column
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control229() As DataBoundLiteralControl
        ' Interleaves static 0, the encoded URL, static 1, the display value, then static 2,
        ' producing an anchor whose href calls MM_openBrWindow with the URL and whose display
        ' style is set per row.
        Dim literal As New DataBoundLiteralControl(3, 2)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                                                        <a href=""javascript: MM_openBrWindow('")
        literal.SetStaticString(1, "');"" onmouseover=""status=''; return true;"" style=""display: ")
        literal.SetStaticString(2, ";"">" & vbCrLf & "                                                                            ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control229
        Return literal
    End Function

    Public Sub __DataBind__control229(ByVal sender As Object, ByVal e As EventArgs)
        Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim container As GridItem = CType(literal.BindingContainer, GridItem)
        literal.SetDataBoundString(0, Convert.ToString(EncodeJavaScriptLinkArgument(Eval("URL")), CultureInfo.CurrentCulture))
        ' An empty URL hides the anchor with display none, otherwise it shows as a block.
        literal.SetDataBoundString(1, Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "URL").ToString()) = "", "none", "block"), CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control230() As System.Web.UI.WebControls.Image
        Dim image As New System.Web.UI.WebControls.Image()
        image.TemplateControl = Me
        image.ApplyStyleSheetSkin(Me)
        image.ID = "LaunchURLImage"
        image.BorderWidth = New Unit(0.0R, UnitType.Pixel)
        ' This path is root-relative without ~, so it is used as written and not resolved against
        ' the application path.
        image.ImageUrl = "/images/black-internet-16.png"
        CType(image, IAttributeAccessor).SetAttribute("Style", "vertical-align: text-top;")
        AddHandler image.DataBinding, AddressOf __DataBinding__control230
        Return image
    End Function

    Public Sub __DataBinding__control230(ByVal sender As Object, ByVal e As EventArgs)
        Dim image As System.Web.UI.WebControls.Image = CType(sender, System.Web.UI.WebControls.Image)
        Dim container As GridItem = CType(image.BindingContainer, GridItem)
        ' The tooltip shows the record's encoded URL.
        CType(image, IAttributeAccessor).SetAttribute("title", Convert.ToString(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "URL").ToString()), CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control231() As System.Web.UI.WebControls.Image
        Dim image As New System.Web.UI.WebControls.Image()
        image.TemplateControl = Me
        image.ApplyStyleSheetSkin(Me)
        image.ID = "URLFiller"
        image.BorderWidth = New Unit(0.0R, UnitType.Pixel)
        image.ImageUrl = "~/images/spacer.gif"
        ' The title is set to the empty string, so the spacer shows no tooltip.
        CType(image, IAttributeAccessor).SetAttribute("title", "")
        AddHandler image.DataBinding, AddressOf __DataBinding__control231
        Return image
    End Function

    Public Sub __DataBinding__control231(ByVal sender As Object, ByVal e As EventArgs)
        Dim image As System.Web.UI.WebControls.Image = CType(sender, System.Web.UI.WebControls.Image)
        Dim container As GridItem = CType(image.BindingContainer, GridItem)
        ' The spacer shows only when URL is empty, exactly when the link above is hidden, so each
        ' row shows either the launch icon or the spacer.
        image.Visible = CBool(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "URL").ToString()) = "", "True", "False"))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control228(ByVal __ctrl As Control)
        ' Children go in order: the anchor-opening literal, the launch icon inside the anchor, a
        ' literal that closes the anchor, then the spacer outside it.
        Dim literal As DataBoundLiteralControl = __BuildControl__control229()
        Dim launchImage, fillerImage As System.Web.UI.WebControls.Image
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(literal)
        launchImage = __BuildControl__control230()
        parser.AddParsedSubObject(launchImage)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        </a>" & vbCrLf & "                                                                        "))
        fillerImage = __BuildControl__control231()
        parser.AddParsedSubObject(fillerImage)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
    End Sub

End Class
End Namespace
