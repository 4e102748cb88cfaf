' Builds three Telerik RadGrid template columns for a password listing: two hidden URL columns and
' a visible Password column. Each column's cells are assembled from nested divs, link buttons and
' data-bound literals. Each column holds a CompiledBindableTemplateBuilder that points at a build
' method, and the grid calls that method once for every row. The builders attach DataBinding
' handlers, and when a row binds, those handlers read its fields through Eval and write them into
' static HTML slots or attributes. Several row values are joined with a ¿ separator into
' attributes, and which of two password branches shows is decided per row from the
' ProvideAccessReason field.
Imports System.Globalization
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls
Imports Telerik.Web.UI

Namespace ASP

    Partial Public Class passwords_shared_default_aspx
        Inherits Global.passwords_shared_default

        ''' <summary>
        ''' Returns the first URL column, centered and hidden. Its cells come from
        ''' __BuildControl__control228, which the grid invokes as the template is instantiated for
        ''' each row.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control227() As GridTemplateColumn
            Dim column As New GridTemplateColumn()
            column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control228), Nothing)
            ' UniqueName is the key the grid uses to find this column, so it must differ from
            ' URLColumn2 below even though both bind the same URL field.
            column.UniqueName = "URLColumn"
            column.DataField = "URL"
            column.SortExpression = "URL"
            column.HeaderText = "URL"
            column.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
            column.ItemStyle.HorizontalAlign = HorizontalAlign.Center
            ' AutoPostBackOnFilter posts the page back when filter text is entered, and Contains
            ' makes a filter of "exa" match any URL holding that substring.
            column.AutoPostBackOnFilter = True
            column.CurrentFilterFunction = GridKnownFunction.Contains
            ' Hidden on creation; URLColumn2 starts the same way.
            column.Visible = False
            Return column
        End Function

        ''' <summary>
        ''' Builds the link that fills each URLColumn2 cell. Three fixed strings and two bound slots
        ''' render as static 0, bound 0, static 1, bound 1, static 2. That order puts the encoded
        ''' URL inside the MM_openBrWindow call and the display text between the opening tag and
        ''' &lt;/a&gt;.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control234() As DataBoundLiteralControl
            Dim literal As New DataBoundLiteralControl(3, 2)
            ' Setting TemplateControl to the page lets the binding handler's Eval calls resolve
            ' through this page.
            literal.TemplateControl = Me
            literal.SetStaticString(0, vbCrLf & "                                                                        <a href=""javascript: MM_openBrWindow('")
            literal.SetStaticString(1, "');"" class=""GridHyperlink"" onmouseover=""status=''; return true;"">" & vbCrLf & "                                                                            ")
            literal.SetStaticString(2, "</a>" & vbCrLf & "                                                                    ")
            ' The two bound slots are filled only by this handler, which runs when the row
            ' data-binds.
            AddHandler literal.DataBinding, AddressOf __DataBind__control234
            Return literal
        End Function

        ''' <summary>
        ''' Fills both slots from the current row's URL field. Page Eval and DataBinder.Eval on
        ''' container.DataItem read the same row here.
        ''' </summary>
        Public Sub __DataBind__control234(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim container As GridItem = CType(literal.BindingContainer, GridItem)
            ' EncodeJavaScriptLinkArgument prepares the URL for its place inside the single-quoted
            ' JavaScript argument of the href.
            literal.SetDataBoundString(0, Convert.ToString(EncodeJavaScriptLinkArgument(Eval("URL")), CultureInfo.CurrentCulture))
            ' An empty URL renders as &nbsp; so the anchor still has visible content; otherwise
            ' the HTML-encoded URL is shown. For "" the anchor text becomes &nbsp;, and for "a&b"
            ' it becomes "a&amp;b".
            literal.SetDataBoundString(1, Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "URL").ToString()) Is DBNull.Value Or HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "URL").ToString()) = "", "&nbsp;", HttpUtility.HtmlEncode(Eval("URL"))), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Template build method for URLColumn2: each call adds one fresh copy of the URL link
        ''' literal to the row's container.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control233(ByVal __ctrl As Control)
            Dim literal As DataBoundLiteralControl = __BuildControl__control234()
            ' Adding through IParserAccessor makes the literal a child of the container, the same
            ' way parsed markup content is added.
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(literal)
        End Sub

        ''' <summary>
        ''' Second URL column over the same field. It differs from URLColumn only in its template
        ''' and its left alignment, and it also starts hidden.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control232() As GridTemplateColumn
            Dim column As New GridTemplateColumn()
            column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control233), Nothing)
            column.UniqueName = "URLColumn2"
            column.DataField = "URL"
            column.SortExpression = "URL"
            column.HeaderText = "URL"
            column.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            column.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            column.AutoPostBackOnFilter = True
            column.CurrentFilterFunction = GridKnownFunction.Contains
            column.Visible = False
            Return column
        End Function

        ''' <summary>
        ''' Holds the masked password text shown inside MaskedPasswordButton. No static strings are
        ''' set, so only the bound slot renders.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control240() As DataBoundLiteralControl
            Dim literal As New DataBoundLiteralControl(1, 1)
            AddHandler literal.DataBinding, AddressOf __DataBind__control240
            Return literal
        End Function

        Public Sub __DataBind__control240(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim container As GridItem = CType(literal.BindingContainer, GridItem)
            ' CStr requires Password to be a string; a DBNull value would fail the cast while the
            ' row binds.
            literal.SetDataBoundString(0, Convert.ToString(MaskPassword(CStr(Eval("Password"))), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Builds the show/hide link for rows that need no access reason. Its text is the masked
        ''' password from the child literal. A click runs initiateShowHidePassword with the button's
        ''' own client id and current inner HTML.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control239() As LinkButton
            Dim button As New LinkButton()
            ' The skin is applied first, so the properties set below override anything the page's
            ' stylesheet theme supplies.
            button.ApplyStyleSheetSkin(Me)
            button.ID = "MaskedPasswordButton"
            button.CssClass = "wordwrap"
            button.ToolTip = "Click to Show or Hide Password"
            ' The trailing return false stops the LinkButton's postback, so the click is handled
            ' only in the browser.
            button.OnClientClick = "initiateShowHidePassword(this.id, this.innerHTML); return false;"
            CType(button, IAttributeAccessor).SetAttribute("Style", "margin-right: 13px; float: left; text-decoration: none; color: #777777; padding-right: 3px;")
            Dim literal As DataBoundLiteralControl = __BuildControl__control240()
            Dim parser As IParserAccessor = button
            parser.AddParsedSubObject(literal)
            ' The button's own DataBinding handler writes hiddenValues, separately from the child
            ' literal that supplies its text.
            AddHandler button.DataBinding, AddressOf __DataBinding__control239
            Return button
        End Function

        ''' <summary>
        ''' Packs nine row values into hiddenValues, joined by ¿, in this order: id, encoded title,
        ''' an empty third field, masked password, encoded list name, list id, strength text,
        ''' encoded user name and encoded description. For PasswordID 7 and Title "Mail", the
        ''' attribute starts "7¿Mail¿¿", followed by the masked password. HtmlEncode turns
        ''' characters 160 to 255 into numeric entities, so the encoded fields cannot carry a raw ¿.
        ''' </summary>
        Public Sub __DataBinding__control239(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim button As LinkButton = CType(sender, LinkButton)
            Dim container As GridItem = CType(button.BindingContainer, GridItem)
            CType(button, IAttributeAccessor).SetAttribute("hiddenValues", Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}¿{6}¿{7}¿{8}",
                Eval("PasswordID"),
                HttpUtility.HtmlEncode(Eval("Title")),
                "",
                MaskPassword(Eval("Password").ToString()),
                HttpUtility.HtmlEncode(Eval("PasswordList").ToString()),
                Eval("PasswordListID"),
                GetPasswordStrengthText2(Eval("Password").ToString()),
                HttpUtility.HtmlEncode(Eval("UserName").ToString()),
                HttpUtility.HtmlEncode(Eval("Description").ToString())), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Builds the copy-to-clipboard div for the same branch. Its first bound slot falls inside
        ''' the id attribute and its second inside commandargument, while clipValue is written
        ''' empty.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control241() As DataBoundLiteralControl
            Dim literal As New DataBoundLiteralControl(3, 2)
            literal.SetStaticString(0, vbCrLf & "                                                                                    <div class=""multiple"" id=""")
            literal.SetStaticString(1, """ clipValue="""" commandargument=""")
            literal.SetStaticString(2, """ title=""Copy password to clipboard"">")
            AddHandler literal.DataBinding, AddressOf __DataBind__control241
            Return literal
        End Function

        Public Sub __DataBind__control241(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim container As GridItem = CType(literal.BindingContainer, GridItem)
            ' The id receives the output of the Crypto XOREncryption helper applied to the
            ' password with a fixed key string, so this div carries a password-derived id rather
            ' than the record id.
            literal.SetDataBoundString(0, Convert.ToString(Passwordstate.Crypto.XOREncryption("9119", CStr(Eval("Password"))), CultureInfo.CurrentCulture))
            ' commandargument holds seven ¿-separated values led by the literal "Password". Unlike
            ' hiddenValues, it has no masked password or strength field, and it puts Description
            ' third.
            literal.SetDataBoundString(1, Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}¿{6}",
                "Password",
                HttpUtility.HtmlEncode(Eval("Title").ToString()),
                HttpUtility.HtmlEncode(Eval("Description").ToString()),
                Eval("PasswordID"),
                HttpUtility.HtmlEncode(Eval("PasswordList").ToString()),
                Eval("PasswordListID"),
                HttpUtility.HtmlEncode(Eval("UserName").ToString())), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Container for rows where ProvideAccessReason is not "True". It holds whitespace, the
        ''' show/hide button and the copy div, added in that order so they render in that order.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control238() As HtmlGenericControl
            Dim div As New HtmlGenericControl("div")
            div.ID = "ProvideAccessReasonFalseDiv"
            CType(div, IAttributeAccessor).SetAttribute("style", "width: 100%;")
            Dim button As LinkButton
            Dim literal As DataBoundLiteralControl
            Dim parser As IParserAccessor = div
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    "))
            button = __BuildControl__control239()
            parser.AddParsedSubObject(button)
            literal = __BuildControl__control241()
            parser.AddParsedSubObject(literal)
            AddHandler div.DataBinding, AddressOf __DataBinding__control238
            Return div
        End Function

        ''' <summary>
        ''' IIf yields the string "False" or "True" and CBool converts it. A row whose field equals
        ''' "True" therefore gets Visible = False here and True in ProvideAccessReasonTrueDiv.
        ''' </summary>
        Public Sub __DataBinding__control238(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim div As HtmlGenericControl = CType(sender, HtmlGenericControl)
            Dim container As GridItem = CType(div.BindingContainer, GridItem)
            div.Visible = CBool(IIf(Eval("ProvideAccessReason") = "True", "False", "True"))
        End Sub

        ''' <summary>
        ''' Masked text for the access-reason button; it is built the same way as the literal inside
        ''' MaskedPasswordButton.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control244() As DataBoundLiteralControl
            Dim literal As New DataBoundLiteralControl(1, 1)
            AddHandler literal.DataBinding, AddressOf __DataBind__control244
            Return literal
        End Function

        Public Sub __DataBind__control244(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim container As GridItem = CType(literal.BindingContainer, GridItem)
            literal.SetDataBoundString(0, Convert.ToString(MaskPassword(CStr(Eval("Password"))), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Show/hide link for rows that require an access reason. A click calls ProvideAccessReason
        ''' with 'View' instead of initiateShowHidePassword, and return false suppresses the
        ''' postback.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control243() As LinkButton
            Dim button As New LinkButton()
            button.ApplyStyleSheetSkin(Me)
            ' The ID differs from MaskedPasswordButton because both buttons are built inside the
            ' same row container.
            button.ID = "MaskedPasswordButton2"
            button.CssClass = "wordwrap"
            button.ToolTip = "Click to Show or Hide Password"
            button.OnClientClick = "ProvideAccessReason(this.id, 'View'); return false;"
            CType(button, IAttributeAccessor).SetAttribute("Style", "margin-right: 13px; float: left; text-decoration: none; color: #777777; padding-right: 3px;")
            Dim literal As DataBoundLiteralControl = __BuildControl__control244()
            Dim parser As IParserAccessor = button
            parser.AddParsedSubObject(literal)
            AddHandler button.DataBinding, AddressOf __DataBinding__control243
            Return button
        End Function

        ''' <summary>
        ''' Writes eight ¿-separated values, ordered differently from the other branch: there is no
        ''' list name, the strength text is fifth, and the list id comes last and HTML-encoded.
        ''' Field positions therefore do not match between the two branches.
        ''' </summary>
        Public Sub __DataBinding__control243(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim button As LinkButton = CType(sender, LinkButton)
            Dim container As GridItem = CType(button.BindingContainer, GridItem)
            CType(button, IAttributeAccessor).SetAttribute("hiddenValues", Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}¿{6}¿{7}",
                Eval("PasswordID"),
                HttpUtility.HtmlEncode(Eval("Title").ToString()),
                "",
                MaskPassword(CStr(Eval("Password"))),
                GetPasswordStrengthText2(Eval("Password").ToString()),
                HttpUtility.HtmlEncode(Eval("UserName").ToString()),
                HttpUtility.HtmlEncode(Eval("Description").ToString()),
                HttpUtility.HtmlEncode(Eval("PasswordListID").ToString())), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Copy div for the access-reason branch. Its id is the HTML-encoded PasswordID, which the
        ''' onclick passes to ProvideAccessReason with 'Copy'. No password-derived value is written
        ''' into this div.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control245() As DataBoundLiteralControl
            Dim literal As New DataBoundLiteralControl(3, 2)
            literal.SetStaticString(0, vbCrLf & "                                                                                    <div class=""multiple2"" id=""")
            literal.SetStaticString(1, """ hiddenvalues=""")
            literal.SetStaticString(2, """ title=""Copy password to clipboard"" onclick=""ProvideAccessReason(this.id, 'Copy'); return false;"">")
            AddHandler literal.DataBinding, AddressOf __DataBind__control245
            Return literal
        End Function

        Public Sub __DataBind__control245(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim container As GridItem = CType(literal.BindingContainer, GridItem)
            literal.SetDataBoundString(0, Convert.ToString(HttpUtility.HtmlEncode(Eval("PasswordID")), CultureInfo.CurrentCulture))
            ' Six ¿-separated values: the literal "Password", the encoded title and description,
            ' the record id, the encoded user name and the encoded list id.
            literal.SetDataBoundString(1, Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}",
                "Password",
                HttpUtility.HtmlEncode(Eval("Title").ToString()),
                HttpUtility.HtmlEncode(Eval("Description").ToString()),
                Eval("PasswordID"),
                HttpUtility.HtmlEncode(Eval("UserName").ToString()),
                HttpUtility.HtmlEncode(Eval("PasswordListID").ToString())), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Counterpart of ProvideAccessReasonFalseDiv, with the same child order. The two binding
        ''' handlers test the same expression with opposite results, so exactly one of the two divs
        ''' is visible per row.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control242() As HtmlGenericControl
            Dim div As New HtmlGenericControl("div")
            div.ID = "ProvideAccessReasonTrueDiv"
            CType(div, IAttributeAccessor).SetAttribute("style", "width: 100%;")
            Dim button As LinkButton
            Dim literal As DataBoundLiteralControl
            Dim parser As IParserAccessor = div
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    "))
            button = __BuildControl__control243()
            parser.AddParsedSubObject(button)
            literal = __BuildControl__control245()
            parser.AddParsedSubObject(literal)
            AddHandler div.DataBinding, AddressOf __DataBinding__control242
            Return div
        End Function

        Public Sub __DataBinding__control242(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim div As HtmlGenericControl = CType(sender, HtmlGenericControl)
            Dim container As GridItem = CType(div.BindingContainer, GridItem)
            div.Visible = CBool(IIf(Eval("ProvideAccessReason") = "True", "True", "False"))
        End Sub

        ''' <summary>
        ''' Wraps both password branches. It has no DataBinding handler of its own, so binding never
        ''' hides it; the per-row choice happens only in its two child divs.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control237() As HtmlGenericControl
            Dim div As New HtmlGenericControl("div")
            div.TemplateControl = Me
            div.ID = "PasswordsCanBeViewed"
            CType(div, IAttributeAccessor).SetAttribute("style", "width: 100%;")
            Dim falseDiv, trueDiv As HtmlGenericControl
            Dim parser As IParserAccessor = div
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                            <div style=""width: 100%;"">" & vbCrLf & "                                                                                "))
            falseDiv = __BuildControl__control238()
            parser.AddParsedSubObject(falseDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                </div>" & vbCrLf & "                                                                                "))
            trueDiv = __BuildControl__control242()
            parser.AddParsedSubObject(trueDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                "))
            Return div
        End Function

        ''' <summary>
        ''' Text for the hidden-password div: newline padding, the bound value, then newline
        ''' padding.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control247() As DataBoundLiteralControl
            Dim literal As New DataBoundLiteralControl(2, 1)
            literal.SetStaticString(0, vbCrLf & "                                                                                ")
            literal.SetStaticString(1, vbCrLf & "                                                                            ")
            AddHandler literal.DataBinding, AddressOf __DataBind__control247
            Return literal
        End Function

        Public Sub __DataBind__control247(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim container As GridItem = CType(literal.BindingContainer, GridItem)
            ' An empty Password renders &nbsp; so the div is not empty; any other value goes
            ' through MaskPassword. A value of "" gives &nbsp;.
            literal.SetDataBoundString(0, Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "Password").ToString()) = "", "&nbsp;", MaskPassword(CStr(Eval("Password")))), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Icon shown after the masked text in PasswordToBeHidden. A border width of 0 pixels keeps
        ''' the image from drawing a border.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control248() As System.Web.UI.WebControls.Image
            Dim image As New System.Web.UI.WebControls.Image()
            image.ApplyStyleSheetSkin(Me)
            image.ID = "MaskImage"
            image.BorderWidth = New Unit(0.0R, UnitType.Pixel)
            image.ImageUrl = "/images/black-mask-16.png"
            CType(image, IAttributeAccessor).SetAttribute("Style", "vertical-align: text-top;")
            CType(image, IAttributeAccessor).SetAttribute("title", "This password is intentially masked and hidden from all users.")
            Return image
        End Function

        ''' <summary>
        ''' Div for passwords masked from all users. It is created with Visible = False, so it
        ''' renders nothing unless Visible is set to True for the row.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control246() As HtmlGenericControl
            Dim div As New HtmlGenericControl("div")
            div.TemplateControl = Me
            div.ID = "PasswordToBeHidden"
            div.Visible = False
            CType(div, IAttributeAccessor).SetAttribute("style", "width: 100%;")
            Dim literal As DataBoundLiteralControl = __BuildControl__control247()
            Dim maskImage As System.Web.UI.WebControls.Image
            Dim parser As IParserAccessor = div
            parser.AddParsedSubObject(literal)
            maskImage = __BuildControl__control248()
            parser.AddParsedSubObject(maskImage)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        "))
            Return div
        End Function

        ''' <summary>
        ''' Info icon in the checked-out div. Its ID is the target the tooltip below attaches to.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control250() As ImageButton
            Dim button As New ImageButton()
            button.ApplyStyleSheetSkin(Me)
            button.ID = "CheckedOutImage"
            button.BorderWidth = New Unit(0.0R, UnitType.Pixel)
            button.ImageUrl = "/images/white-info-16.png"
            CType(button, IAttributeAccessor).SetAttribute("Style", "vertical-align: text-top;")
            Return button
        End Function

        ''' <summary>
        ''' Sticky tooltip shown below the info icon. TargetControlID must match CheckedOutImage;
        ''' both sit in the same row's naming container, so each row's tooltip resolves to its own
        ''' icon.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control251() As RadToolTip
            Dim toolTip As New RadToolTip()
            toolTip.ApplyStyleSheetSkin(Me)
            toolTip.ID = "CheckedOutToolTip"
            toolTip.TargetControlID = "CheckedOutImage"
            toolTip.CssClass = "NotesRadToolTip"
            toolTip.RelativeTo = ToolTipRelativeDisplay.Element
            toolTip.Position = ToolTipPosition.BottomCenter
            toolTip.Skin = "Silk"
            toolTip.Sticky = True
            Return toolTip
        End Function

        ''' <summary>
        ''' Renders the "Checked Out" label, then the info icon, then its tooltip, in that order.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control249() As HtmlGenericControl
            Dim div As New HtmlGenericControl("div")
            div.TemplateControl = Me
            div.ID = "PasswordCheckedOut"
            Dim checkedOutImage As ImageButton
            Dim checkedOutToolTip As RadToolTip
            Dim parser As IParserAccessor = div
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                            Checked Out&nbsp;&nbsp;"))
            checkedOutImage = __BuildControl__control250()
            parser.AddParsedSubObject(checkedOutImage)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                            "))
            checkedOutToolTip = __BuildControl__control251()
            parser.AddParsedSubObject(checkedOutToolTip)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        "))
            Return div
        End Function

        ''' <summary>
        ''' Plain "Requires Checkout" marker with no bound data and no handler.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control252() As HtmlGenericControl
            Dim div As New HtmlGenericControl("div")
            div.TemplateControl = Me
            div.ID = "PasswordRequiresCheckOut"
            Dim parser As IParserAccessor = div
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                            Requires Checkout" & vbCrLf & "                                                                        "))
            Return div
        End Function

        ''' <summary>
        ''' Template build method for the Password column. Per row it adds four divs in sequence:
        ''' the viewable branch, the hidden mask, checked out, and requires checkout. Of these, only
        ''' PasswordToBeHidden is created hidden.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control236(ByVal __ctrl As Control)
            Dim canBeViewedDiv, toBeHiddenDiv, checkedOutDiv, requiresCheckOutDiv As HtmlGenericControl
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        "))
            canBeViewedDiv = __BuildControl__control237()
            parser.AddParsedSubObject(canBeViewedDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                            </div>" & vbCrLf & "                                                                         </div>" & vbCrLf & "                                                                        "))
            toBeHiddenDiv = __BuildControl__control246()
            parser.AddParsedSubObject(toBeHiddenDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                                                        "))
            checkedOutDiv = __BuildControl__control249()
            parser.AddParsedSubObject(checkedOutDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            " & vbCrLf & "                                                                        "))
            requiresCheckOutDiv = __BuildControl__control252()
            parser.AddParsedSubObject(requiresCheckOutDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
        End Sub

        ''' <summary>
        ''' The visible Password column. Filtering runs on the Password data field with Contains and
        ''' posts back when filter text is entered, and UniqueName Password2 is the key for finding
        ''' the column.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control235() As GridTemplateColumn
            Dim column As New GridTemplateColumn()
            column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control236), Nothing)
            column.HeaderText = "Password"
            column.UniqueName = "Password2"
            column.DataField = "Password"
            column.AutoPostBackOnFilter = True
            column.CurrentFilterFunction = GridKnownFunction.Contains
            Return column
        End Function

    End Class

End Namespace
