' Builds the Account Type and URL columns of the search grid, the row templates behind the URL
' columns, and the content of the password cell. Each column builder hands a template method to
' the column, and that method appends literals and controls in render order. DataBinding handlers
' then fill the pieces from the current row. The icon URL column shows a launch icon inside a
' javascript: link, or a filler image when the row has no URL, while the second URL column shows
' the URL as link text. The password content holds two alternative divs, and ProvideAccessReason
' decides which one a row shows. Both show MaskPassword text and join row fields with ¿ for client
' script.
Imports System.Globalization
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    Partial Public Class passwords_shared_default_aspx
        Inherits Global.passwords_shared_default

        ''' <summary>
        ''' Defines the Account Type column, whose cells come from __BuildControl__control136.
        ''' AllowFiltering False turns filtering off for this column, so the Contains setting does
        ''' not come into play. The column starts hidden.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control135() As Telerik.Web.UI.GridTemplateColumn
            Dim column As New Telerik.Web.UI.GridTemplateColumn()
            column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control136), Nothing)
            column.DataField = "AccountType"
            column.UniqueName = "AccountType"
            column.SortExpression = "AccountType"
            column.HeaderText = "Account Type"
            column.DataType = GetType(String)
            column.AutoPostBackOnFilter = True
            column.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
            column.AllowFiltering = False
            column.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left
            column.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left
            column.Visible = False
            Return column
        End Function

        ''' <summary>
        ''' Interleaves as static0, bound0, static1, bound1, static2. The result is an anchor whose
        ''' href calls MM_openBrWindow with bound0 inside single quotes and whose display style is
        ''' bound1. A literal in __BuildControl__control140 closes the anchor.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control141() As DataBoundLiteralControl
            Dim ctrl As New DataBoundLiteralControl(3, 2)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                                                        <a href=""javascript: MM_openBrWindow('")
            ctrl.SetStaticString(1, "');"" onmouseover=""status=''; return true;"" style=""display: ")
            ctrl.SetStaticString(2, ";"">" & vbCrLf & "                                                                            ")
            AddHandler ctrl.DataBinding, AddressOf __DataBind__control141
            Return ctrl
        End Function

        Public Sub __DataBind__control141(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' The URL goes through EncodeJavaScriptLinkArgument before it lands between the single
            ' quotes of the script call in the href.
            target.SetDataBoundString(0, System.Convert.ToString(EncodeJavaScriptLinkArgument(Eval("URL")), CultureInfo.CurrentCulture))
            ' An empty or null URL gives display none, which hides the link and the icon inside
            ' it. Otherwise the value is block, so URL "" yields style="display: none;".
            target.SetDataBoundString(1, System.Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "URL").ToString()) = "", "none", "block"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control142() As System.Web.UI.WebControls.Image
            Dim ctrl As New System.Web.UI.WebControls.Image()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "LaunchURLImage"
            ctrl.BorderWidth = New Unit(0.0R, UnitType.Pixel)
            ctrl.ImageUrl = "/images/black-internet-16.png"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "vertical-align: text-top;")
            AddHandler ctrl.DataBinding, AddressOf __DataBinding__control142
            Return ctrl
        End Function

        Public Sub __DataBinding__control142(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As System.Web.UI.WebControls.Image = CType(sender, System.Web.UI.WebControls.Image)
            Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' The icon tooltip is the HTML-encoded URL.
            CType(target, IAttributeAccessor).SetAttribute("title", System.Convert.ToString(HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "URL").ToString()), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Builds the spacer image shown in place of the link when a row has no URL.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control143() As System.Web.UI.WebControls.Image
            Dim ctrl As New System.Web.UI.WebControls.Image()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "URLFiller"
            ctrl.BorderWidth = New Unit(0.0R, UnitType.Pixel)
            ctrl.ImageUrl = "~/images/spacer.gif"
            CType(ctrl, IAttributeAccessor).SetAttribute("title", "")
            AddHandler ctrl.DataBinding, AddressOf __DataBinding__control143
            Return ctrl
        End Function

        Public Sub __DataBinding__control143(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As System.Web.UI.WebControls.Image = CType(sender, System.Web.UI.WebControls.Image)
            Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' This is the inverse of the anchor's display test: the filler is visible only when
            ' URL is empty. A row with a URL therefore shows the icon link, and a row without one
            ' shows the hidden anchor plus the spacer.
            target.Visible = CBool(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "URL").ToString()) = "", "True", "False"))
        End Sub

        ''' <summary>
        ''' Fills a URL cell in order: opening anchor literal, launch icon, closing &lt;/a&gt;
        ''' literal, then filler. Only the icon sits inside the link, and the filler sits outside
        ''' it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control140(ByVal parent As Control)
            Dim link As DataBoundLiteralControl = __BuildControl__control141()
            Dim launchImage, fillerImage As System.Web.UI.WebControls.Image
            Dim parser As IParserAccessor = parent
            parser.AddParsedSubObject(link)
            launchImage = __BuildControl__control142()
            parser.AddParsedSubObject(launchImage)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                        </a>" & vbCrLf & "                                                                        "))
            fillerImage = __BuildControl__control143()
            parser.AddParsedSubObject(fillerImage)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
        End Sub

        ''' <summary>
        ''' Defines the icon-style URL column, URLColumn. It is centered and initially hidden, and
        ''' filtering and sorting act on the URL field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control139() As Telerik.Web.UI.GridTemplateColumn
            Dim column As New Telerik.Web.UI.GridTemplateColumn()
            column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control140), Nothing)
            column.UniqueName = "URLColumn"
            column.DataField = "URL"
            column.SortExpression = "URL"
            column.HeaderText = "URL"
            column.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
            column.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
            column.AutoPostBackOnFilter = True
            column.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
            column.Visible = False
            Return column
        End Function

        ''' <summary>
        ''' Produces a text link. Bound0 is the script argument in the href, bound1 is the visible
        ''' link text, and static2 closes the anchor, so this one literal holds the whole element.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control146() As DataBoundLiteralControl
            Dim ctrl As New DataBoundLiteralControl(3, 2)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                                                        <a href=""javascript: MM_openBrWindow('")
            ctrl.SetStaticString(1, "');"" class=""GridHyperlink"" onmouseover=""status=''; return true;"">" & vbCrLf & "                                                                            ")
            ctrl.SetStaticString(2, "</a>" & vbCrLf & "                                                                    ")
            AddHandler ctrl.DataBinding, AddressOf __DataBind__control146
            Return ctrl
        End Function

        Public Sub __DataBind__control146(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            target.SetDataBoundString(0, System.Convert.ToString(EncodeJavaScriptLinkArgument(Eval("URL")), CultureInfo.CurrentCulture))
            ' The link text is &nbsp; for an empty or null URL, otherwise the encoded URL. The
            ' href is written in both cases.
            target.SetDataBoundString(1, System.Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "URL").ToString()) Is DBNull.Value Or HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "URL").ToString()) = "", "&nbsp;", HttpUtility.HtmlEncode(Eval("URL"))), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Fills a URLColumn2 cell with the single link literal.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control145(ByVal parent As Control)
            Dim link As DataBoundLiteralControl = __BuildControl__control146()
            Dim parser As IParserAccessor = parent
            parser.AddParsedSubObject(link)
        End Sub

        ''' <summary>
        ''' Defines the text-style URL column, left-aligned and initially hidden. It shares
        ''' DataField URL with URLColumn and differs only by UniqueName, which is how the grid tells
        ''' the two apart.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control144() As Telerik.Web.UI.GridTemplateColumn
            Dim column As New Telerik.Web.UI.GridTemplateColumn()
            column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control145), Nothing)
            column.UniqueName = "URLColumn2"
            column.DataField = "URL"
            column.SortExpression = "URL"
            column.HeaderText = "URL"
            column.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left
            column.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left
            column.AutoPostBackOnFilter = True
            column.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
            column.Visible = False
            Return column
        End Function

        ''' <summary>
        ''' One bound slot holds the masked password text, and it is the whole content of
        ''' MaskedPasswordButton.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control152() As DataBoundLiteralControl
            Dim ctrl As New DataBoundLiteralControl(1, 1)
            AddHandler ctrl.DataBinding, AddressOf __DataBind__control152
            Return ctrl
        End Function

        Public Sub __DataBind__control152(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' CStr requires a string in the Password field; a DBNull value makes CStr throw before
            ' MaskPassword runs.
            target.SetDataBoundString(0, System.Convert.ToString(MaskPassword(CStr(Eval("Password"))), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Builds the show/hide link for rows that need no access reason. The client handler
        ''' receives the element id and its current inner HTML, and returning false stops the
        ''' LinkButton postback.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control151() As LinkButton
            Dim button As New LinkButton()
            button.ApplyStyleSheetSkin(Me)
            button.ID = "MaskedPasswordButton"
            button.CssClass = "wordwrap"
            button.ToolTip = "Click to Show or Hide Password"
            button.OnClientClick = "initiateShowHidePassword(this.id, this.innerHTML); return false;"
            CType(button, IAttributeAccessor).SetAttribute("Style", "margin-right: 13px; float: left; text-decoration: none; color: #777777; padding-right: 3px;")
            Dim literal As DataBoundLiteralControl = __BuildControl__control152()
            Dim parser As IParserAccessor = button
            parser.AddParsedSubObject(literal)
            AddHandler button.DataBinding, AddressOf __DataBinding__control151
            Return button
        End Function

        Public Sub __DataBinding__control151(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As LinkButton = CType(sender, LinkButton)
            Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' Eight fields in this order: PasswordID, encoded Title, an always-empty field, masked
            ' password, encoded PasswordList, PasswordListID, encoded UserName, encoded
            ' Description. For ID 42 and title Mail, the value starts 42¿Mail¿¿.
            CType(target, IAttributeAccessor).SetAttribute("hiddenValues", System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}¿{6}¿{7}", Eval("PasswordID"), HttpUtility.HtmlEncode(Eval("Title").ToString()), "", MaskPassword(Eval("Password").ToString()), HttpUtility.HtmlEncode(Eval("PasswordList").ToString()), Eval("PasswordListID"), HttpUtility.HtmlEncode(Eval("UserName").ToString()), HttpUtility.HtmlEncode(Eval("Description").ToString())), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Copy element for the no-reason case. Its id is bound0 and its commandargument is bound1,
        ''' and the div's closing tag is not part of this literal.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control153() As DataBoundLiteralControl
            Dim ctrl As New DataBoundLiteralControl(3, 2)
            ctrl.SetStaticString(0, vbCrLf & "                                                                                    <div class=""multiple"" id=""")
            ctrl.SetStaticString(1, """ clipValue="""" commandargument=""")
            ctrl.SetStaticString(2, """ title=""Copy password to clipboard"">")
            AddHandler ctrl.DataBinding, AddressOf __DataBind__control153
            Return ctrl
        End Function

        Public Sub __DataBind__control153(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' The id is the XOREncryption result over the password with the literal key argument
            ' shown. This matches the call the User Name column makes over the user name.
            target.SetDataBoundString(0, System.Convert.ToString(Passwordstate.Crypto.XOREncryption("9119", CStr(Eval("Password"))), CultureInfo.CurrentCulture))
            ' Eight fields: the tag Password, encoded Title and Description, PasswordID, encoded
            ' PasswordList, PasswordListID, the GetPasswordStrengthText2 result for the password,
            ' and encoded UserName. The strength text is inserted without HtmlEncode.
            target.SetDataBoundString(1, System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}¿{6}¿{7}", "Password", HttpUtility.HtmlEncode(Eval("Title").ToString()), HttpUtility.HtmlEncode(Eval("Description").ToString()), Eval("PasswordID"), HttpUtility.HtmlEncode(Eval("PasswordList").ToString()), Eval("PasswordListID"), GetPasswordStrengthText2(Eval("Password").ToString()), HttpUtility.HtmlEncode(Eval("UserName").ToString())), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Holds the masked-password link and the copy element used when the row needs no access
        ''' reason.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control150() As HtmlGenericControl
            Dim div As New HtmlGenericControl("div")
            div.ID = "ProvideAccessReasonFalseDiv"
            CType(div, IAttributeAccessor).SetAttribute("style", "width: 100%;")
            Dim button As LinkButton
            Dim literal As DataBoundLiteralControl
            Dim parser As IParserAccessor = div
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    "))
            button = __BuildControl__control151()
            parser.AddParsedSubObject(button)
            literal = __BuildControl__control153()
            parser.AddParsedSubObject(literal)
            AddHandler div.DataBinding, AddressOf __DataBinding__control150
            Return div
        End Function

        Public Sub __DataBinding__control150(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlGenericControl = CType(sender, HtmlGenericControl)
            Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' Shown unless ProvideAccessReason equals "True". __DataBinding__control154 uses the
            ' same test with the branches swapped, so exactly one of the two divs renders per row.
            target.Visible = CBool(IIf(Eval("ProvideAccessReason") = "True", "False", "True"))
        End Sub

        ''' <summary>
        ''' The same single bound slot as __BuildControl__control152, for the access-reason variant.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control156() As DataBoundLiteralControl
            Dim ctrl As New DataBoundLiteralControl(1, 1)
            AddHandler ctrl.DataBinding, AddressOf __DataBind__control156
            Return ctrl
        End Function

        Public Sub __DataBind__control156(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            target.SetDataBoundString(0, System.Convert.ToString(MaskPassword(CStr(Eval("Password"))), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Builds the show/hide link for rows that require an access reason. Clicking calls
        ''' ProvideAccessReason with the element id and the action View, and return false suppresses
        ''' the postback.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control155() As LinkButton
            Dim button As New LinkButton()
            button.ApplyStyleSheetSkin(Me)
            button.ID = "MaskedPasswordButton2"
            button.CssClass = "wordwrap"
            button.ToolTip = "Click to Show or Hide Password"
            button.OnClientClick = "ProvideAccessReason(this.id, 'View'); return false;"
            CType(button, IAttributeAccessor).SetAttribute("Style", "margin-right: 13px; float: left; text-decoration: none; color: #777777; padding-right: 3px;")
            Dim literal As DataBoundLiteralControl = __BuildControl__control156()
            Dim parser As IParserAccessor = button
            parser.AddParsedSubObject(literal)
            AddHandler button.DataBinding, AddressOf __DataBinding__control155
            Return button
        End Function

        Public Sub __DataBinding__control155(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As LinkButton = CType(sender, LinkButton)
            Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' Eight fields in a different order from MaskedPasswordButton: PasswordID, encoded
            ' Title, empty, masked password, strength text, encoded UserName, encoded Description,
            ' encoded PasswordListID. Client code reading positions must follow the layout of the
            ' button it was given.
            CType(target, IAttributeAccessor).SetAttribute("hiddenValues", System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}¿{6}¿{7}", Eval("PasswordID"), HttpUtility.HtmlEncode(Eval("Title").ToString()), "", MaskPassword(CStr(Eval("Password"))), GetPasswordStrengthText2(Eval("Password").ToString()), HttpUtility.HtmlEncode(Eval("UserName").ToString()), HttpUtility.HtmlEncode(Eval("Description").ToString()), HttpUtility.HtmlEncode(Eval("PasswordListID").ToString())), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Copy element for the access-reason case. Its click calls ProvideAccessReason with Copy,
        ''' and it keeps its fields in hiddenvalues instead of commandargument.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control157() As DataBoundLiteralControl
            Dim ctrl As New DataBoundLiteralControl(3, 2)
            ctrl.SetStaticString(0, vbCrLf & "                                                                                    <div class=""multiple2"" id=""")
            ctrl.SetStaticString(1, """ hiddenvalues=""")
            ctrl.SetStaticString(2, """ title=""Copy password to clipboard"" onclick=""ProvideAccessReason(this.id, 'Copy'); return false;"">")
            AddHandler ctrl.DataBinding, AddressOf __DataBind__control157
            Return ctrl
        End Function

        Public Sub __DataBind__control157(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' The id here is the encoded PasswordID, so this element carries no value derived from
            ' the password.
            target.SetDataBoundString(0, System.Convert.ToString(HttpUtility.HtmlEncode(Eval("PasswordID")), CultureInfo.CurrentCulture))
            ' Six fields: the tag Password, encoded Title, encoded Description, PasswordID,
            ' encoded UserName and encoded PasswordListID. This layout has no PasswordList name
            ' and no strength text.
            target.SetDataBoundString(1, System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}", "Password", HttpUtility.HtmlEncode(Eval("Title").ToString()), HttpUtility.HtmlEncode(Eval("Description").ToString()), Eval("PasswordID"), HttpUtility.HtmlEncode(Eval("UserName").ToString()), HttpUtility.HtmlEncode(Eval("PasswordListID").ToString())), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Holds the access-reason link and copy element, mirroring ProvideAccessReasonFalseDiv.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control154() As HtmlGenericControl
            Dim div As New HtmlGenericControl("div")
            div.ID = "ProvideAccessReasonTrueDiv"
            CType(div, IAttributeAccessor).SetAttribute("style", "width: 100%;")
            Dim button As LinkButton
            Dim literal As DataBoundLiteralControl
            Dim parser As IParserAccessor = div
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                    "))
            button = __BuildControl__control155()
            parser.AddParsedSubObject(button)
            literal = __BuildControl__control157()
            parser.AddParsedSubObject(literal)
            AddHandler div.DataBinding, AddressOf __DataBinding__control154
            Return div
        End Function

        Public Sub __DataBinding__control154(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlGenericControl = CType(sender, HtmlGenericControl)
            Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' Visible only when ProvideAccessReason equals "True".
            target.Visible = CBool(IIf(Eval("ProvideAccessReason") = "True", "True", "False"))
        End Sub

        ''' <summary>
        ''' Builds the PasswordsCanBeViewed container. The false-case div sits inside an inner div
        ''' that the literals around it open and close, and the true-case div follows it. Both are
        ''' always added, and their visibility handlers pick one.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control149() As HtmlGenericControl
            Dim div As New HtmlGenericControl("div")
            div.TemplateControl = Me
            div.ID = "PasswordsCanBeViewed"
            CType(div, IAttributeAccessor).SetAttribute("style", "width: 100%;")
            Dim falseDiv, trueDiv As HtmlGenericControl
            Dim parser As IParserAccessor = div
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                            <div style=""width: 100%;"">" & vbCrLf & "                                                                                "))
            falseDiv = __BuildControl__control150()
            parser.AddParsedSubObject(falseDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                </div>" & vbCrLf & "                                                                                "))
            trueDiv = __BuildControl__control154()
            parser.AddParsedSubObject(trueDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                                "))
            Return div
        End Function

        ''' <summary>
        ''' Whitespace static slots surround one bound masked password.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control159() As DataBoundLiteralControl
            Dim ctrl As New DataBoundLiteralControl(2, 1)
            ctrl.SetStaticString(0, vbCrLf & "                                                                                ")
            ctrl.SetStaticString(1, vbCrLf & "                                                                            ")
            AddHandler ctrl.DataBinding, AddressOf __DataBind__control159
            Return ctrl
        End Function

        Public Sub __DataBind__control159(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' An empty or null Password renders &nbsp;, otherwise the masked text. IIf evaluates
            ' both branches, so CStr and MaskPassword run for empty passwords too.
            target.SetDataBoundString(0, System.Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "Password").ToString()) = "", "&nbsp;", MaskPassword(CStr(Eval("Password")))), CultureInfo.CurrentCulture))
        End Sub

    End Class
End Namespace
