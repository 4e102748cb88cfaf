' Builds the Title, Tree Path, User Name, Description and Account Type columns of the same
' password grid, and binds the permissions button used in the Title cell. Each column builder sets
' the data field, sorting and a "Contains" filter, and points the grid at a template method that
' builds the cell's controls once per row. The Title template, control289, assembles the controls
' built in the class's other part. The DataBinding handlers read the row's fields and put "&nbsp;"
' in place of empty values. The User Name cell writes the name XOR-encoded by Passwordstate.Crypto
' into an element id. The Account Type cell renders through its own method, which shows the text
' label only when the session's ShowAccountTypeLabel is True.
Option Explicit On

Imports System.Web.UI

Namespace ASP
Partial Public Class passwords_shared_default_aspx
    Inherits Global.passwords_shared_default

    ''' <summary>
    ''' Binds the permissions button built in control298. Its six-field argument has the same layout
    ''' as the documents and linked-password buttons.
    ''' </summary>
    Public Sub __DataBinding__control298(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As Telerik.Web.UI.GridItem

        Dim target As System.Web.UI.WebControls.ImageButton = CType(sender,System.Web.UI.WebControls.ImageButton)

        Container = CType(target.BindingContainer,Telerik.Web.UI.GridItem)

        target.CommandArgument = System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}",  Eval("PasswordID"), Eval("PasswordListID"), Eval("Title"), Eval("PasswordList"), Eval("LinkID"), Eval("Permissions"))  ,System.Globalization.CultureInfo.CurrentCulture)

        ' PasswordACLID comes from PasswordColumns' inner join on PasswordACLs. For rows read
        ' through those queries it is always set, so the icon shows.
        target.ImageUrl = System.Convert.ToString(IIf(DataBinder.Eval(Container.DataItem,"PasswordACLID").ToString() = "", "~/images/spacer.gif", "~/images/black-user-accounts-16.png")  ,System.Globalization.CultureInfo.CurrentCulture)

        ' Unlike the linked-password button's four fields, hiddenValues here holds only three: the
        ' ID, the encoded title and the list ID.
        target.Attributes("hiddenValues") = System.Convert.ToString(String.Format("{0}¿{1}¿{2}",  Eval("PasswordID"), System.Web.HttpUtility.HtmlEncode(Eval("Title")), Eval("PasswordListID"))  ,System.Globalization.CultureInfo.CurrentCulture)

        target.Visible = CType(IIf(DataBinder.Eval(Container.DataItem,"PasswordACLID").ToString() = "", "false", "true"),System.Boolean)

    End Sub

    '''<summary>
    '''__BuildControlControl289 builds the control GrdPasswords.
    '''</summary>
    Private Sub __BuildControl__control289(ByVal __ctrl As System.Web.UI.Control)

        ' The order of the AddParsedSubObject calls is the order the cell renders. The float-right
        ' div opens in the literal after the title link and closes in the final literal, so
        ' controls 293 to 298 must stay between those two literals.
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl,System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                                        "))

        Dim __ctrl1 As System.Web.UI.WebControls.Image

        __ctrl1 = Me.__BuildControl__control290()

        __parser.AddParsedSubObject(__ctrl1)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                                                                        "))

        Dim __ctrl2 As System.Web.UI.WebControls.LinkButton

        __ctrl2 = Me.__BuildControl__control291()

        __parser.AddParsedSubObject(__ctrl2)

        ' The title link stays on the left, and the indicators that follow are pushed to the right
        ' edge of the cell.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                                                                        <div style=""float: right;"">" & vbCrLf & "                                                                            "))

        Dim __ctrl3 As System.Web.UI.WebControls.Image

        __ctrl3 = Me.__BuildControl__control293()

        __parser.AddParsedSubObject(__ctrl3)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                                            "))

        Dim __ctrl4 As Telerik.Web.UI.RadToolTip

        ' The tooltip must sit in the same cell as NotesImage so that its TargetControlID finds
        ' that row's image.
        __ctrl4 = Me.__BuildControl__control294()

        __parser.AddParsedSubObject(__ctrl4)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                                                                            "))

        Dim __ctrl5 As System.Web.UI.WebControls.Image

        __ctrl5 = Me.__BuildControl__control295()

        __parser.AddParsedSubObject(__ctrl5)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                                                                           "))

        Dim __ctrl6 As System.Web.UI.WebControls.ImageButton

        __ctrl6 = Me.__BuildControl__control296()

        __parser.AddParsedSubObject(__ctrl6)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                                                                            "))

        Dim __ctrl7 As System.Web.UI.WebControls.ImageButton

        __ctrl7 = Me.__BuildControl__control297()

        __parser.AddParsedSubObject(__ctrl7)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                                                                            "))

        Dim __ctrl8 As System.Web.UI.WebControls.ImageButton

        __ctrl8 = Me.__BuildControl__control298()

        __parser.AddParsedSubObject(__ctrl8)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                                        </div>" & vbCrLf & vbCrLf & "                                                                    "))

    End Sub

    ''' <summary>
    ''' Sorting and filtering use the Title field, but the cell's content comes from the template. A
    ''' "Contains" filter posts back as soon as the filter box's value changes.
    ''' </summary>
    Private Function __BuildControl__control288() As Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl As New Telerik.Web.UI.GridTemplateColumn()

        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control289), Nothing)

        __ctrl.UniqueName = "Title"

        __ctrl.DataField = "Title"

        __ctrl.SortExpression = "Title"

        __ctrl.HeaderText = "Title"

        __ctrl.DataType = GetType(String)

        __ctrl.AutoPostBackOnFilter = true

        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains

        __ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left

        __ctrl.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left

        Return __ctrl

    End Function

    Private Function __BuildControl__control302() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(1,1)

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control302

        Return __ctrl

    End Function

    ''' <summary>
    ''' Fills the tree path link's text. Rows with an empty TreePath get "&amp;nbsp;", so the link
    ''' has some content and the cell keeps its height.
    ''' </summary>
    Public Sub __DataBind__control302(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As Telerik.Web.UI.GridItem

        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender,System.Web.UI.DataBoundLiteralControl)

        Container = CType(target.BindingContainer,Telerik.Web.UI.GridItem)

        ' Otherwise the text is the HTML-encoded result of ReturnFullTreePath for the tree path
        ' and the list name.
        target.SetDataBoundString(0, System.Convert.ToString(IIf(System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem,"TreePath").ToString()) Is System.DBNull.Value Or System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem,"TreePath").ToString()) = "", "&nbsp;", System.Web.HttpUtility.HtmlEncode(ReturnFullTreePath(Eval("TreePath").ToString(),Eval("PasswordList").ToString())))  ,System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    ''' <summary>
    ''' Clicking the tree path raises the grid command "NavViaTreePath". Its arguments are set in
    ''' __DataBinding__control301.
    ''' </summary>
    Private Function __BuildControl__control301() As System.Web.UI.WebControls.LinkButton

        Dim __ctrl As New System.Web.UI.WebControls.LinkButton()

        __ctrl.TemplateControl = Me

        __ctrl.ApplyStyleSheetSkin(Me.Page)

        __ctrl.ID = "TreePathLinkButton2"

        __ctrl.CssClass = "GridHyperlink"

        __ctrl.CommandName = "NavViaTreePath"

        Dim __control as System.Web.UI.DataBoundLiteralControl

        __control = Me.__BuildControl__control302()

        Dim __parser as System.Web.UI.IParserAccessor = __ctrl

        __parser.AddParsedSubObject(__control)

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control301

        Return __ctrl

    End Function

    Public Sub __DataBinding__control301(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As Telerik.Web.UI.GridItem

        Dim target As System.Web.UI.WebControls.LinkButton = CType(sender,System.Web.UI.WebControls.LinkButton)

        Container = CType(target.BindingContainer,Telerik.Web.UI.GridItem)

        ' Two fields: the password ID and the list ID, for example "12¿3".
        target.CommandArgument = System.Convert.ToString(String.Format("{0}¿{1}",  Eval("PasswordID"), Eval("PasswordListID"))  ,System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    ''' <summary>
    ''' The Tree Path cell holds just the link, with whitespace on each side.
    ''' </summary>
    Private Sub __BuildControl__control300(ByVal __ctrl As System.Web.UI.Control)

        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl,System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                                        "))

        Dim __ctrl1 As System.Web.UI.WebControls.LinkButton

        __ctrl1 = Me.__BuildControl__control301()

        __parser.AddParsedSubObject(__ctrl1)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                                    "))

    End Sub

    ''' <summary>
    ''' Applies no settings, so the Tree Path and Description cells keep the grid's default item
    ''' style.
    ''' </summary>
    Private Sub __BuildControl__control303(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)


    End Sub

    ''' <summary>
    ''' Sorting and filtering run on TreePath, the raw path field, not on the full path the cell
    ''' displays.
    ''' </summary>
    Private Function __BuildControl__control299() As Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl As New Telerik.Web.UI.GridTemplateColumn()

        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control300), Nothing)

        __ctrl.DataField = "TreePath"

        __ctrl.UniqueName = "TreePath"

        __ctrl.SortExpression = "TreePath"

        __ctrl.HeaderText = "Tree Path"

        __ctrl.DataType = GetType(String)

        __ctrl.AutoPostBackOnFilter = true

        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains

        __BuildControl__control303(__ctrl.ItemStyle)

        Return __ctrl

    End Function

    ''' <summary>
    ''' Two static strings and one bound string, rendered as static 0, bound 0, static 1. The user
    ''' name therefore sits inside a left-floated div with a 16px right margin.
    ''' </summary>
    Private Function __BuildControl__control307() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(2,1)

        __ctrl.SetStaticString(0, vbCrLf & "                                                                            <div style=""margin-right: 16px; float: left;"">" & vbCrLf & "                                                                                ")

        __ctrl.SetStaticString(1, vbCrLf & "                                                                            </div>" & vbCrLf & vbCrLf & "                                                                            ")

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control307

        Return __ctrl

    End Function

    ''' <summary>
    ''' Puts "&amp;nbsp;" in place of an empty user name. Otherwise it writes the encoded name.
    ''' </summary>
    Public Sub __DataBind__control307(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As Telerik.Web.UI.GridItem

        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender,System.Web.UI.DataBoundLiteralControl)

        Container = CType(target.BindingContainer,Telerik.Web.UI.GridItem)

        target.SetDataBoundString(0, System.Convert.ToString(IIf(CType(System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem,"UserName").ToString() = ""),Boolean), "&nbsp;", System.Web.HttpUtility.HtmlEncode(Eval("UserName").ToString()))  ,System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    Private Function __BuildControl__control309() As System.Web.UI.DataBoundLiteralControl

        ' Three static strings and two bound strings, rendered alternately. Bound 0 fills the id
        ' attribute and bound 1 fills commandargument, which makes the copy element's opening tag.
        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(3,2)

        __ctrl.SetStaticString(0, vbCrLf & "                                                                                <div class=""multiple"" style=""margin-top: 2px;"" id=""")

        __ctrl.SetStaticString(1, """ clipValue="""" commandargument=""")

        __ctrl.SetStaticString(2, """ title=""Copy UserName to clipboard"">")

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control309

        Return __ctrl

    End Function

    Public Sub __DataBind__control309(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As Telerik.Web.UI.GridItem

        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender,System.Web.UI.DataBoundLiteralControl)

        Container = CType(target.BindingContainer,Telerik.Web.UI.GridItem)

        ' The id holds the user name XOR-encoded with the literal key "9119". For "ab" this gives
        ' 97 Xor 57 = 88 and 98 Xor 49 = 83, which is "&#88;&#83;". The output contains only "&#",
        ' digits and ";", so it cannot end the attribute early.
        target.SetDataBoundString(0, System.Convert.ToString( Passwordstate.Crypto.XOREncryption("9119",Eval("UserName").ToString())  ,System.Globalization.CultureInfo.CurrentCulture))

        ' Seven fields, led by the literal "UserName" to name the value to copy. They are followed
        ' by the encoded title, the description, the ID, the list name, the list ID and the user
        ' name.
        target.SetDataBoundString(1, System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}¿{6}",  "UserName", System.Web.HttpUtility.HtmlEncode(Eval("Title").ToString()), System.Web.HttpUtility.HtmlEncode(Eval("Description").ToString()), Eval("PasswordID"), System.Web.HttpUtility.HtmlEncode(Eval("PasswordList")), Eval("PasswordListID"), System.Web.HttpUtility.HtmlEncode(Eval("UserName").ToString()))  ,System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    ''' <summary>
    ''' The container for the copy element. Its DataBinding handler hides it, and everything in it,
    ''' for rows with no user name.
    ''' </summary>
    Private Function __BuildControl__control308() As System.Web.UI.HtmlControls.HtmlGenericControl

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlGenericControl("div")

        __ctrl.ID = "d_clip_container"

        Dim __control as System.Web.UI.DataBoundLiteralControl

        __control = Me.__BuildControl__control309()

        Dim __parser as System.Web.UI.IParserAccessor = __ctrl

        __parser.AddParsedSubObject(__control)

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control308

        Return __ctrl

    End Function

    Public Sub __DataBinding__control308(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As Telerik.Web.UI.GridItem

        Dim target As System.Web.UI.HtmlControls.HtmlGenericControl = CType(sender,System.Web.UI.HtmlControls.HtmlGenericControl)

        Container = CType(target.BindingContainer,Telerik.Web.UI.GridItem)

        ' Hidden when the encoded user name is empty, so no copy element is rendered for that row.
        target.Visible = CType(IIf(System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem,"UserName").ToString()) = "", "false", "true"),System.Boolean)

    End Sub

    ''' <summary>
    ''' A full-width wrapper div. It holds the user name text first and the copy container after it,
    ''' in that order.
    ''' </summary>
    Private Function __BuildControl__control306() As System.Web.UI.HtmlControls.HtmlGenericControl

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlGenericControl("div")

        __ctrl.TemplateControl = Me

        __ctrl.ID = "UserNameWrapper1"

        __ctrl.Attributes("style") = "width: 100%;"

        Dim __control as System.Web.UI.DataBoundLiteralControl

        __control = Me.__BuildControl__control307()

        Dim __parser as System.Web.UI.IParserAccessor = __ctrl

        __parser.AddParsedSubObject(__control)

        Dim __control1 as System.Web.UI.HtmlControls.HtmlGenericControl

        __control1 = Me.__BuildControl__control308()

        __parser.AddParsedSubObject(__control1)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                                            "))

        Return __ctrl

    End Function

    ''' <summary>
    ''' The User Name cell: the wrapper, followed by a literal that holds a closing div tag and
    ''' whitespace.
    ''' </summary>
    Private Sub __BuildControl__control305(ByVal __ctrl As System.Web.UI.Control)

        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl,System.Web.UI.IParserAccessor)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                                        "))

        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlGenericControl

        __ctrl1 = Me.__BuildControl__control306()

        __parser.AddParsedSubObject(__ctrl1)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                                                        </div>" & vbCrLf & "                                                                    "))

    End Sub

    ''' <summary>
    ''' Visible is set to false, so the grid hides this column unless other code shows it. Its
    ''' filter and sort still use UserName.
    ''' </summary>
    Private Function __BuildControl__control304() As Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl As New Telerik.Web.UI.GridTemplateColumn()

        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control305), Nothing)

        __ctrl.UniqueName = "UserName"

        __ctrl.DataField = "UserName"

        __ctrl.SortExpression = "UserName"

        __ctrl.HeaderText = "User Name"

        __ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left

        __ctrl.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left

        __ctrl.AutoPostBackOnFilter = true

        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains

        __ctrl.Visible = false

        Return __ctrl

    End Function

    Private Function __BuildControl__control312() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(2,1)

        __ctrl.TemplateControl = Me

        __ctrl.SetStaticString(0, vbCrLf & "                                                                        ")

        __ctrl.SetStaticString(1, vbCrLf & "                                                                    ")

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control312

        Return __ctrl

    End Function

    ''' <summary>
    ''' Puts "&amp;nbsp;" in place of an empty description. Otherwise it writes the HTML-encoded
    ''' description, surrounded by the literal's whitespace strings.
    ''' </summary>
    Public Sub __DataBind__control312(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As Telerik.Web.UI.GridItem

        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender,System.Web.UI.DataBoundLiteralControl)

        Container = CType(target.BindingContainer,Telerik.Web.UI.GridItem)

        target.SetDataBoundString(0, System.Convert.ToString(IIf(System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem,"Description").ToString()) Is System.DBNull.Value Or System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem,"Description").ToString()) = "", "&nbsp;", System.Web.HttpUtility.HtmlEncode(Eval("Description")))  ,System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    ''' <summary>
    ''' The Description cell holds this single literal and nothing else.
    ''' </summary>
    Private Sub __BuildControl__control311(ByVal __ctrl As System.Web.UI.Control)

        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl

        __ctrl1 = Me.__BuildControl__control312()

        Dim __parser as System.Web.UI.IParserAccessor = __ctrl

        __parser.AddParsedSubObject(__ctrl1)

    End Sub

    Private Sub __BuildControl__control313(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)


    End Sub

    ''' <summary>
    ''' Sorts and filters on Description with a "Contains" match.
    ''' </summary>
    Private Function __BuildControl__control310() As Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl As New Telerik.Web.UI.GridTemplateColumn()

        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control311), Nothing)

        __ctrl.DataField = "Description"

        __ctrl.UniqueName = "Description"

        __ctrl.SortExpression = "Description"

        __ctrl.HeaderText = "Description"

        __ctrl.DataType = GetType(String)

        __ctrl.AutoPostBackOnFilter = true

        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains

        __BuildControl__control313(__ctrl.ItemStyle)

        Return __ctrl

    End Function

    ''' <summary>
    ''' The account type icon, which is Controls(0) of the Account Type cell.
    ''' </summary>
    Private Function __BuildControl__control316() As System.Web.UI.WebControls.Image

        Dim __ctrl As New System.Web.UI.WebControls.Image()

        __ctrl.TemplateControl = Me

        __ctrl.ApplyStyleSheetSkin(Me.Page)

        __ctrl.ID = "AccountTypeImage"

        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0.0R, System.Web.UI.WebControls.UnitType.Pixel)

        __ctrl.Attributes("Style") = "vertical-align: text-top;"

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control316

        Return __ctrl

    End Function

    Public Sub __DataBinding__control316(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As Telerik.Web.UI.GridItem

        Dim target As System.Web.UI.WebControls.Image = CType(sender,System.Web.UI.WebControls.Image)

        Container = CType(target.BindingContainer,Telerik.Web.UI.GridItem)

        ' ImageFileName here is the password's own image, not the list's PL_ImageFileName. For
        ' example, "srv.png" gives "~/images/LookupImages/srv.png", and an empty name gives the
        ' spacer.
        target.ImageUrl = System.Convert.ToString(IIf(System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem,"ImageFileName").ToString()) = "", "~/images/spacer.gif", "~/images/LookupImages/" & System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem,"ImageFileName").ToString()))  ,System.Globalization.CultureInfo.CurrentCulture)

        ' The icon's hover text is the HTML-encoded account type, so the type can be seen even
        ' when the label is not rendered.
        target.Attributes("title") = System.Convert.ToString(System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem,"AccountType").ToString()) ,System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    ''' <summary>
    ''' The account type label, which is Controls(1) of the cell. Only static string 1 is set: a
    ''' space and whitespace after the bound text.
    ''' </summary>
    Private Function __BuildControl__control317() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As New System.Web.UI.DataBoundLiteralControl(2,1)

        __ctrl.TemplateControl = Me

        __ctrl.SetStaticString(1, " " & vbCrLf & "                                                                        ")

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control317

        Return __ctrl

    End Function

    Public Sub __DataBind__control317(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Container As Telerik.Web.UI.GridItem

        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender,System.Web.UI.DataBoundLiteralControl)

        Container = CType(target.BindingContainer,Telerik.Web.UI.GridItem)

        ' Puts "&nbsp;" in place of an empty account type. Otherwise it writes the HTML-encoded
        ' type.
        target.SetDataBoundString(0, System.Convert.ToString(IIf(System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem,"AccountType").ToString()) Is System.DBNull.Value Or System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem,"AccountType").ToString()) = "", "&nbsp;", System.Web.HttpUtility.HtmlEncode(Eval("AccountType")))  ,System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    ''' <summary>
    ''' The Add order fixes the icon at index 0 and the label at index 1, and __Render__control315
    ''' depends on those indexes. SetRenderMethodDelegate makes the cell render through that method
    ''' rather than render its children directly.
    ''' </summary>
    Private Sub __BuildControl__control315(ByVal __ctrl As System.Web.UI.Control)

        Dim __ctrl0 As System.Web.UI.WebControls.Image

        __ctrl0 = Me.__BuildControl__control316()

        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl

        __ctrl1 = Me.__BuildControl__control317()

        Dim __parser as System.Web.UI.IParserAccessor = __ctrl

        __parser.AddParsedSubObject(__ctrl0)

        __parser.AddParsedSubObject(__ctrl1)

        __ctrl.SetRenderMethodDelegate(AddressOf Me.__Render__control315)

    End Sub

    ''' <summary>
    ''' Writes whitespace and the icon for every row. It then writes the label only under the
    ''' session check.
    ''' </summary>
    Private Sub __Render__control315(ByVal __w As System.Web.UI.HtmlTextWriter, ByVal parameterContainer As System.Web.UI.Control)


        __w.Write(vbCrLf & "                                                                        ")

        parameterContainer.Controls(0).RenderControl(__w)

        __w.Write(vbCrLf & "                                                                        ")

        ' LoadUserSettings stores ShowAccountTypeLabel as a Boolean, True when the user's setting
        ' is non-zero. It runs at the start of each session through SignInStandIn.
        If (Session("ShowAccountTypeLabel") = true) Then

        parameterContainer.Controls(1).RenderControl(__w)

        End If
    End Sub

    ''' <summary>
    ''' The column is hidden by default. AllowFiltering false means the grid shows no filter box,
    ''' even though a filter function is also set.
    ''' </summary>
    Private Function __BuildControl__control314() As Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl As New Telerik.Web.UI.GridTemplateColumn()

        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control315), Nothing)

        __ctrl.DataField = "AccountType"

        __ctrl.UniqueName = "AccountType"

        __ctrl.SortExpression = "AccountType"

        __ctrl.HeaderText = "Account Type"

        __ctrl.DataType = GetType(String)

        __ctrl.AutoPostBackOnFilter = true

        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains

        __ctrl.AllowFiltering = false

        __ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left

        __ctrl.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left

        __ctrl.Visible = false

        Return __ctrl

    End Function

End Class
End Namespace
