' Builds the cell contents for two URL columns and a password column in a Telerik grid, and
' attaches a DataBinding handler wherever a row's values must be written into the markup when the
' grid binds. Each builder creates a control, sets its properties and adds children through
' IParserAccessor, so the order of those calls is the order the HTML renders. In some places a tag
' opened in one literal is closed by a later sibling. Data-bound literals interleave fixed markup
' with per-row strings, read from the current row through Me.Eval or through DataBinder.Eval on
' the GridItem. In the password area, the ProvideAccessReason field decides which of two sibling
' divs a row shows, and a third div starts hidden and holds only a masked form.
Option Explicit On

Imports System.Web
Imports System.Web.Caching
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class passwords_shared_default_aspx
    Inherits Global.passwords_shared_default

    '''<summary>
    '''__BuildControl__control318 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control318() As Telerik.Web.UI.GridTemplateColumn
        Dim __ctrl As Telerik.Web.UI.GridTemplateColumn
        
        __ctrl = New Telerik.Web.UI.GridTemplateColumn()
        
        ' The grid builds this item template again for every data row by calling
        ' __BuildControl__control319 on the row's container. Passing Nothing as the extraction
        ' method means no two-way bound values are read back from the template.
        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control319), Nothing)
        ' UniqueName must differ from every other column in the grid. That is why the second URL
        ' column over the same DataField is named URLColumn2, and any lookup by column name
        ' depends on these exact strings.
        __ctrl.UniqueName = "URLColumn"
        __ctrl.DataField = "URL"
        __ctrl.SortExpression = "URL"
        __ctrl.HeaderText = "URL"
        __ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
        ' With AutoPostBackOnFilter set, changing the filter box posts back at once. Because the
        ' filter function is Contains, the grid keeps the rows whose URL contains the typed text.
        __ctrl.AutoPostBackOnFilter = true
        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
        ' The column starts hidden but stays in the grid's column collection, so it can still be
        ' found by its UniqueName.
        __ctrl.Visible = false
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control319 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control319(ByVal __ctrl as System.Web.UI.Control)
        ' Children are appended and rendered in call order. The data-bound literal opens an
        ' anchor, the launch image sits inside it, the next literal closes the anchor, and the
        ' spacer image follows outside it. Reordering these calls would move the image out of the
        ' link or leave the anchor unclosed.
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl,System.Web.UI.IParserAccessor)
        
        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control320
        __parser.AddParsedSubObject(__ctrl1)
        
        Dim __ctrl2 As System.Web.UI.WebControls.Image = Me.__BuildControl__control321
        __parser.AddParsedSubObject(__ctrl2)
        
        ' Closes the anchor whose opening tag comes from __BuildControl__control320, so the two
        ' must stay paired.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        </a>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        "))
        
        Dim __ctrl3 As System.Web.UI.WebControls.Image = Me.__BuildControl__control322
        __parser.AddParsedSubObject(__ctrl3)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    "))
    End Sub
    
    '''<summary>
    '''__BuildControl__control320 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control320() As System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        
        ' Three static strings and two bound strings render interleaved as static0, bound0,
        ' static1, bound1, static2. The first bound value lands inside the MM_openBrWindow quotes,
        ' and the second becomes the CSS display value of the anchor.
        __ctrl = New System.Web.UI.DataBoundLiteralControl(3, 2)
        
        __ctrl.TemplateControl = Me
        
        ' Opens the anchor without closing it; the closing tag is a separate literal that
        ' __BuildControl__control319 adds after the launch image.
        __ctrl.SetStaticString(0,"" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        <a href="""& _ 
                "javascript: MM_openBrWindow('")
        
        __ctrl.SetStaticString(1,"');"" onmouseover=""status=''; return true;"" style=""display: ")
        
        __ctrl.SetStaticString(2,";"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                            ")
        
        ' Both bound slots stay empty until this handler runs while the grid binds the row.
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBind__control320)
        
        Return __ctrl
    End Function
    
    ''' <summary>
    ''' Fills both slots for one row. A non-empty URL yields
    ''' MM_openBrWindow('&lt;EncodeJavaScriptLinkArgument result&gt;') with display: block. An empty
    ''' or DBNull URL (DBNull.ToString returns an empty string) yields display: none, which hides
    ''' the link and its icon.
    ''' </summary>
    Public Sub __DataBind__control320(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        ' The template is instantiated inside a grid row, so BindingContainer is the GridItem
        ' whose DataItem is the row being bound.
        Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
        ' The URL goes through EncodeJavaScriptLinkArgument because it sits inside a single-quoted
        ' JavaScript string within an href. Me.Eval reads the same row as Container.DataItem,
        ' since the page's data-binding context holds that row during binding.
        target.SetDataBoundString(0, System.Convert.ToString(EncodeJavaScriptLinkArgument(Me.Eval("URL")), System.Globalization.CultureInfo.CurrentCulture))
        ' HtmlEncode never turns a non-empty string into an empty one or the reverse, so this test
        ' only asks whether the URL is empty. IIf evaluates both branches, which costs nothing
        ' here because both are literals.
        target.SetDataBoundString(1, System.Convert.ToString(IIf(System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem, "URL").ToString()) = "", "none", "block"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub
    
    '''<summary>
    '''__BuildControl__control321 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control321() As System.Web.UI.WebControls.Image
        Dim __ctrl As System.Web.UI.WebControls.Image
        
        __ctrl = New System.Web.UI.WebControls.Image()
        
        __ctrl.TemplateControl = Me
        ' The page's style-sheet skin is applied before the properties below, so the explicit
        ' values set here override the skin.
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "LaunchURLImage"
        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0, System.Web.UI.WebControls.UnitType.Pixel)
        ' This path starts at the site root and is not resolved against the application path,
        ' unlike the "~/" spacer image in __BuildControl__control322.
        __ctrl.ImageUrl = "/images/black-internet-16.png"
        __ctrl.Attributes("Style") = "vertical-align: text-top;"
        
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control321)
        
        Return __ctrl
    End Function
    
    Public Sub __DataBinding__control321(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As System.Web.UI.WebControls.Image = CType(sender, System.Web.UI.WebControls.Image)
        Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
        ' The icon's tooltip is the row's HTML-encoded URL. When the URL is empty the title is
        ' empty too, but the enclosing anchor is then display: none anyway.
        CType(target, System.Web.UI.IAttributeAccessor).SetAttribute("title", System.Convert.ToString(System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem, "URL").ToString()), System.Globalization.CultureInfo.CurrentCulture))
    End Sub
    
    '''<summary>
    '''__BuildControl__control322 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control322() As System.Web.UI.WebControls.Image
        Dim __ctrl As System.Web.UI.WebControls.Image
        
        __ctrl = New System.Web.UI.WebControls.Image()
        
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "URLFiller"
        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0, System.Web.UI.WebControls.UnitType.Pixel)
        ' The "~/" prefix is resolved to the application root when the control renders.
        __ctrl.ImageUrl = "~/images/spacer.gif"
        __ctrl.Attributes("title") = ""
        
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control322)
        
        Return __ctrl
    End Function
    
    Public Sub __DataBinding__control322(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As System.Web.UI.WebControls.Image = CType(sender, System.Web.UI.WebControls.Image)
        Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
        ' Visible is the exact inverse of the display rule in __DataBind__control320. An empty URL
        ' gives "True" here and display: none there, so a row shows either the link with its icon
        ' or the spacer, never both. CBool parses the strings "True" and "False", and an invisible
        ' spacer does not render at all.
        target.Visible = CBool(IIf(System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem, "URL").ToString()) = "", "True", "False"))
    End Sub
    
    '''<summary>
    '''__BuildControl__control323 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control323() As Telerik.Web.UI.GridTemplateColumn
        Dim __ctrl As Telerik.Web.UI.GridTemplateColumn
        
        __ctrl = New Telerik.Web.UI.GridTemplateColumn()
        
        ' Same column setup as URLColumn, but the template shows the URL as link text rather than
        ' an icon, and the column is left-aligned.
        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control324), Nothing)
        __ctrl.UniqueName = "URLColumn2"
        __ctrl.DataField = "URL"
        __ctrl.SortExpression = "URL"
        __ctrl.HeaderText = "URL"
        __ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left
        __ctrl.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left
        __ctrl.AutoPostBackOnFilter = true
        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
        __ctrl.Visible = false
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control324 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control324(ByVal __ctrl as System.Web.UI.Control)
        ' The whole cell is one data-bound literal holding a complete anchor, so no sibling
        ' literal is needed to close it.
        Dim __parser As System.Web.UI.IParserAccessor = CType(__ctrl,System.Web.UI.IParserAccessor)
        
        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control325
        __parser.AddParsedSubObject(__ctrl1)
        
    End Sub
    
    '''<summary>
    '''__BuildControl__control325 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control325() As System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        
        ' Slots render as static0, bound0, static1, bound1, static2. Bound0 is the encoded window
        ' argument, and bound1 is the visible link text between the opening tag and the closing
        ' </a>.
        __ctrl = New System.Web.UI.DataBoundLiteralControl(3, 2)
        
        __ctrl.TemplateControl = Me
        
        __ctrl.SetStaticString(0,"" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        <a href="""& _ 
                "javascript: MM_openBrWindow('")
        
        __ctrl.SetStaticString(1,"');"" class=""GridHyperlink"" onmouseover=""status=''; return true;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                            ")
        
        __ctrl.SetStaticString(2,"</a>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                    ")
        
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBind__control325)
        
        Return __ctrl
    End Function
    
    Public Sub __DataBind__control325(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
        ' Uses the same EncodeJavaScriptLinkArgument call as __DataBind__control320, so both URL
        ' columns open the same target.
        target.SetDataBoundString(0, System.Convert.ToString(EncodeJavaScriptLinkArgument(Me.Eval("URL")), System.Globalization.CultureInfo.CurrentCulture))
        ' The link text is the HTML-encoded URL, or &nbsp; when the URL's string form is empty,
        ' which keeps the cell from collapsing. The anchor still renders in that case, with &nbsp;
        ' as its text.
        target.SetDataBoundString(1, System.Convert.ToString(IIf(CObj(System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem, "URL").ToString())) Is System.DBNull.Value Or System.Web.HttpUtility.HtmlEncode(System.Web.UI.DataBinder.Eval(Container.DataItem, "URL").ToString()) = "", "&nbsp;", System.Web.HttpUtility.HtmlEncode(Me.Eval("URL"))), System.Globalization.CultureInfo.CurrentCulture))
    End Sub
    
    '''<summary>
    '''__BuildControl__control328 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control328() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __parser As System.Web.UI.IParserAccessor
        
        ' Outer container for one row's password cell. It holds a plain wrapper div around
        ' ProvideAccessReasonFalseDiv, followed by ProvideAccessReasonTrueDiv. The two inner divs
        ' are shown in opposite cases, so a row renders one password widget.
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
        __parser = CType(__ctrl,System.Web.UI.IParserAccessor)
        
        __ctrl.TemplateControl = Me
        __ctrl.ID = "PasswordsCanBeViewed"
        __ctrl.Attributes("style") = "width: 100%;"
        
        ' Opens the wrapper div that the literal after the first child closes; keep the two
        ' literals paired with that child between them.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                            <div style="""& _ 
                "width: 100%;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        
        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlGenericControl = Me.__BuildControl__control329
        __parser.AddParsedSubObject(__ctrl1)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        
        ' Added after the wrapper is closed, so ProvideAccessReasonTrueDiv is a sibling of the
        ' wrapper, not nested inside it.
        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlGenericControl = Me.__BuildControl__control333
        __parser.AddParsedSubObject(__ctrl2)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                "))
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control329 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control329() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __parser As System.Web.UI.IParserAccessor
        
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
        __parser = CType(__ctrl,System.Web.UI.IParserAccessor)
        
        __ctrl.ID = "ProvideAccessReasonFalseDiv"
        __ctrl.Attributes("style") = "width: 100%;"
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                    "))
        
        ' Renders the show/hide link with its masked text first, then the copy-to-clipboard div.
        Dim __ctrl1 As System.Web.UI.WebControls.LinkButton = Me.__BuildControl__control330
        __parser.AddParsedSubObject(__ctrl1)
        
        Dim __ctrl2 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control332
        __parser.AddParsedSubObject(__ctrl2)
        
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control329)
        
        Return __ctrl
    End Function
    
    Public Sub __DataBinding__control329(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As System.Web.UI.HtmlControls.HtmlGenericControl = CType(sender, System.Web.UI.HtmlControls.HtmlGenericControl)
        Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
        ' The div is hidden when ProvideAccessReason compares equal to "True" and shown for any
        ' other value. This is the branch whose buttons act directly, without calling the client
        ' ProvideAccessReason function. __DataBinding__control333 evaluates the same comparison
        ' with the opposite mapping, so exactly one of the two divs is visible.
        target.Visible = CBool(IIf(Me.Eval("ProvideAccessReason") = "True", "False", "True"))
    End Sub
    
    '''<summary>
    '''__BuildControl__control330 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control330() As System.Web.UI.WebControls.LinkButton
        Dim __ctrl As System.Web.UI.WebControls.LinkButton
        Dim __parser As System.Web.UI.IParserAccessor
        
        __ctrl = New System.Web.UI.WebControls.LinkButton()
        __parser = CType(__ctrl,System.Web.UI.IParserAccessor)
        
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "MaskedPasswordButton"
        __ctrl.CssClass = "wordwrap"
        __ctrl.ToolTip = "Click to Show or Hide Password"
        ' The client handler gets the button's id and its current inner HTML, which starts as the
        ' masked password. Returning false cancels the LinkButton's postback, so the toggle
        ' happens entirely in the browser.
        __ctrl.OnClientClick = "initiateShowHidePassword(this.id, this.innerHTML); return false;"
        __ctrl.Attributes("Style") = "margin-right: 13px; float: left; text-decoration: none; color: #777777; padding-"& _ 
            "right: 3px;"
        ' The button's only child is a one-slot literal holding the masked password, which becomes
        ' the inner HTML passed to the click handler.
        Dim  __ctrl1 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control331
        __parser.AddParsedSubObject(__ctrl1)
        
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control330)
        
        Return __ctrl
    End Function
    
    Public Sub __DataBinding__control330(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As System.Web.UI.WebControls.LinkButton = CType(sender, System.Web.UI.WebControls.LinkButton)
        Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
        ' Packs nine ¿-separated fields into hiddenValues: PasswordID, encoded Title, an empty
        ' field, masked password, encoded PasswordList, PasswordListID, the
        ' GetPasswordStrengthText2 text, encoded UserName and encoded Description. Fields are told
        ' apart only by position, so inserting or reordering a field shifts every later index, and
        ' so would a ¿ inside any value.
        CType(target, System.Web.UI.IAttributeAccessor).SetAttribute("hiddenValues", System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}¿{6}¿{7}¿{8}", Me.Eval("PasswordID"), System.Web.HttpUtility.HtmlEncode(Me.Eval("Title")), "", MaskPassword(Me.Eval("Password").ToString()), System.Web.HttpUtility.HtmlEncode(Me.Eval("PasswordList").ToString()), Me.Eval("PasswordListID"), GetPasswordStrengthText2(Me.Eval("Password").ToString()), System.Web.HttpUtility.HtmlEncode(Me.Eval("UserName").ToString()), System.Web.HttpUtility.HtmlEncode(Me.Eval("Description").ToString())), System.Globalization.CultureInfo.CurrentCulture))
    End Sub
    
    '''<summary>
    '''__BuildControl__control331 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control331() As System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        
        ' One static slot that is never set and one bound slot, so only the masked password
        ' renders.
        __ctrl = New System.Web.UI.DataBoundLiteralControl(1, 1)
        
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBind__control331)
        
        Return __ctrl
    End Function
    
    Public Sub __DataBind__control331(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
        ' MaskPassword receives the row's raw password, and only its result reaches the markup.
        target.SetDataBoundString(0, System.Convert.ToString(MaskPassword(CStr(Me.Eval("Password"))), System.Globalization.CultureInfo.CurrentCulture))
    End Sub
    
    '''<summary>
    '''__BuildControl__control332 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control332() As System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        
        ' Renders <div class="multiple" id="bound0" clipValue="" commandargument="bound1"
        ' title="Copy password to clipboard">. The static strings supply the attribute quotes, so
        ' each bound value sits inside exactly one quoted attribute.
        __ctrl = New System.Web.UI.DataBoundLiteralControl(3, 2)
        
        __ctrl.SetStaticString(0,"" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                    <div class=""multiple"" i"& _ 
                "d=""")
        
        __ctrl.SetStaticString(1,""" clipValue="""" commandargument="""& _ 
                "")
        
        __ctrl.SetStaticString(2,""" title=""Copy password to clipboard"">")
        
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBind__control332)
        
        Return __ctrl
    End Function
    
    Public Sub __DataBind__control332(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
        ' The div's id is the output of Crypto.XOREncryption applied to this row's password with
        ' the literal key shown. Unlike the masked text, this attribute is derived from the real
        ' password, so changing the key or the function changes every rendered id.
        target.SetDataBoundString(0, System.Convert.ToString(Passwordstate.Crypto.XOREncryption("9119", CStr(Me.Eval("Password"))), System.Globalization.CultureInfo.CurrentCulture))
        ' Commandargument holds seven ¿-separated fields: the constant "Password", encoded Title,
        ' encoded Description, PasswordID, encoded PasswordList, PasswordListID and encoded
        ' UserName. This order differs from the hiddenValues layout on the show/hide button, so
        ' each attribute must be read by its own positions.
        target.SetDataBoundString(1, System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}¿{6}", "Password", System.Web.HttpUtility.HtmlEncode(Me.Eval("Title").ToString()), System.Web.HttpUtility.HtmlEncode(Me.Eval("Description").ToString()), Me.Eval("PasswordID"), System.Web.HttpUtility.HtmlEncode(Me.Eval("PasswordList").ToString()), Me.Eval("PasswordListID"), System.Web.HttpUtility.HtmlEncode(Me.Eval("UserName").ToString())), System.Globalization.CultureInfo.CurrentCulture))
    End Sub
    
    '''<summary>
    '''__BuildControl__control333 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control333() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __parser As System.Web.UI.IParserAccessor
        
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
        __parser = CType(__ctrl,System.Web.UI.IParserAccessor)
        
        __ctrl.ID = "ProvideAccessReasonTrueDiv"
        __ctrl.Attributes("style") = "width: 100%;"
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                    "))
        
        Dim __ctrl1 As System.Web.UI.WebControls.LinkButton = Me.__BuildControl__control334
        __parser.AddParsedSubObject(__ctrl1)
        
        Dim __ctrl2 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control336
        __parser.AddParsedSubObject(__ctrl2)
        
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control333)
        
        Return __ctrl
    End Function
    
    Public Sub __DataBinding__control333(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As System.Web.UI.HtmlControls.HtmlGenericControl = CType(sender, System.Web.UI.HtmlControls.HtmlGenericControl)
        Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
        ' Mirror of __DataBinding__control329: this div is visible only when ProvideAccessReason
        ' compares equal to "True". Both controls inside it route clicks through the client
        ' ProvideAccessReason function.
        target.Visible = CBool(IIf(Me.Eval("ProvideAccessReason") = "True", "True", "False"))
    End Sub
    
    '''<summary>
    '''__BuildControl__control334 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control334() As System.Web.UI.WebControls.LinkButton
        Dim __ctrl As System.Web.UI.WebControls.LinkButton
        Dim __parser As System.Web.UI.IParserAccessor
        
        __ctrl = New System.Web.UI.WebControls.LinkButton()
        __parser = CType(__ctrl,System.Web.UI.IParserAccessor)
        
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "MaskedPasswordButton2"
        __ctrl.CssClass = "wordwrap"
        __ctrl.ToolTip = "Click to Show or Hide Password"
        ' Calls ProvideAccessReason with the mode 'View' instead of toggling directly, and returns
        ' false so no postback happens. The copy div below calls the same function with 'Copy'.
        __ctrl.OnClientClick = "ProvideAccessReason(this.id, 'View'); return false;"
        __ctrl.Attributes("Style") = "margin-right: 13px; float: left; text-decoration: none; color: #777777; padding-"& _ 
            "right: 3px;"
        Dim  __ctrl1 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control335
        __parser.AddParsedSubObject(__ctrl1)
        
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBinding__control334)
        
        Return __ctrl
    End Function
    
    Public Sub __DataBinding__control334(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As System.Web.UI.WebControls.LinkButton = CType(sender, System.Web.UI.WebControls.LinkButton)
        Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
        ' Eight ¿-separated fields: PasswordID, encoded Title, an empty field, masked password,
        ' strength text, encoded UserName, encoded Description and encoded PasswordListID.
        ' Compared with the nine-field layout on MaskedPasswordButton, PasswordList is dropped and
        ' PasswordListID moves to the end, so offsets only agree for the first four fields.
        CType(target, System.Web.UI.IAttributeAccessor).SetAttribute("hiddenValues", System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}¿{6}¿{7}", Me.Eval("PasswordID"), System.Web.HttpUtility.HtmlEncode(Me.Eval("Title").ToString()), "", MaskPassword(CStr(Me.Eval("Password"))), GetPasswordStrengthText2(Me.Eval("Password").ToString()), System.Web.HttpUtility.HtmlEncode(Me.Eval("UserName").ToString()), System.Web.HttpUtility.HtmlEncode(Me.Eval("Description").ToString()), System.Web.HttpUtility.HtmlEncode(Me.Eval("PasswordListID").ToString())), System.Globalization.CultureInfo.CurrentCulture))
    End Sub
    
    '''<summary>
    '''__BuildControl__control335 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control335() As System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        
        __ctrl = New System.Web.UI.DataBoundLiteralControl(1, 1)
        
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBind__control335)
        
        Return __ctrl
    End Function
    
    Public Sub __DataBind__control335(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
        ' Same masked text as in the other branch, so both buttons look alike and differ only in
        ' their click handling.
        target.SetDataBoundString(0, System.Convert.ToString(MaskPassword(CStr(Me.Eval("Password"))), System.Globalization.CultureInfo.CurrentCulture))
    End Sub
    
    '''<summary>
    '''__BuildControl__control336 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control336() As System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        
        ' Renders <div class="multiple2" id="bound0" hiddenvalues="bound1" title=...
        ' onclick="ProvideAccessReason(this.id, 'Copy')">. A copy click therefore goes through the
        ' client ProvideAccessReason function rather than copying at once.
        __ctrl = New System.Web.UI.DataBoundLiteralControl(3, 2)
        
        __ctrl.SetStaticString(0,"" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                    <div class=""multiple2"" i"& _ 
                "d=""")
        
        __ctrl.SetStaticString(1,""" hiddenvalues="""& _ 
                "")
        
        __ctrl.SetStaticString(2,""" title=""Copy password to clipboard"" onclick=""ProvideAccessReason(this.id, 'C"& _ 
                "opy'); return false;"">")
        
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBind__control336)
        
        Return __ctrl
    End Function
    
    Public Sub __DataBind__control336(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
        ' Here the id is the HTML-encoded PasswordID, so no value derived from the password is
        ' written into this branch's copy div, in contrast to the XOREncryption id in
        ' __DataBind__control332.
        target.SetDataBoundString(0, System.Convert.ToString(System.Web.HttpUtility.HtmlEncode(Me.Eval("PasswordID")), System.Globalization.CultureInfo.CurrentCulture))
        ' Six ¿-separated fields: the constant "Password", encoded Title, encoded Description,
        ' PasswordID, encoded UserName and encoded PasswordListID. Compared with the
        ' commandargument layout in __DataBind__control332, PasswordList is absent and UserName
        ' moves up to take its position before PasswordListID.
        target.SetDataBoundString(1, System.Convert.ToString(String.Format("{0}¿{1}¿{2}¿{3}¿{4}¿{5}", "Password", System.Web.HttpUtility.HtmlEncode(Me.Eval("Title").ToString()), System.Web.HttpUtility.HtmlEncode(Me.Eval("Description").ToString()), Me.Eval("PasswordID"), System.Web.HttpUtility.HtmlEncode(Me.Eval("UserName").ToString()), System.Web.HttpUtility.HtmlEncode(Me.Eval("PasswordListID").ToString())), System.Globalization.CultureInfo.CurrentCulture))
    End Sub
    
    '''<summary>
    '''__BuildControl__control337 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control337() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __parser As System.Web.UI.IParserAccessor
        
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
        __parser = CType(__ctrl,System.Web.UI.IParserAccessor)
        
        __ctrl.TemplateControl = Me
        __ctrl.ID = "PasswordToBeHidden"
        ' Starts hidden, and while Visible is false neither this div nor its children render. The
        ' div has no DataBinding handler of its own, so binding never changes its visibility.
        __ctrl.Visible = false
        __ctrl.Attributes("style") = "width: 100%;"
        
        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl = Me.__BuildControl__control338
        __parser.AddParsedSubObject(__ctrl1)
        
        Dim __ctrl2 As System.Web.UI.WebControls.Image = Me.__BuildControl__control339
        __parser.AddParsedSubObject(__ctrl2)
        
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                        "))
        
        Return __ctrl
    End Function
    
    '''<summary>
    '''__BuildControl__control338 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control338() As System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        
        ' Two static strings surround one bound slot: whitespace, then the masked password or
        ' &nbsp;, then whitespace.
        __ctrl = New System.Web.UI.DataBoundLiteralControl(2, 1)
        
        __ctrl.SetStaticString(0,"" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                                ")
        
        __ctrl.SetStaticString(1,"" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                                            ")
        
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf Me.__DataBind__control338)
        
        Return __ctrl
    End Function
    
    Public Sub __DataBind__control338(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim target As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Dim Container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
        ' An empty password gives &nbsp;, so the div keeps its line height. Because IIf evaluates
        ' both arguments, MaskPassword still runs with the row's password even when the &nbsp;
        ' branch is chosen.
        target.SetDataBoundString(0, System.Convert.ToString(IIf(System.Web.UI.DataBinder.Eval(Container.DataItem, "Password").ToString() = "", "&nbsp;", MaskPassword(CStr(Me.Eval("Password")))), System.Globalization.CultureInfo.CurrentCulture))
    End Sub
    
    '''<summary>
    '''__BuildControl__control339 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control339() As System.Web.UI.WebControls.Image
        Dim __ctrl As System.Web.UI.WebControls.Image
        
        __ctrl = New System.Web.UI.WebControls.Image()
        
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "MaskImage"
        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.ImageUrl = "/images/black-mask-16.png"
        __ctrl.Attributes("Style") = "vertical-align: text-top;"
        ' The tooltip is fixed here, and unlike the URL icon this image has no DataBinding
        ' handler, so every row shows the same text.
        __ctrl.Attributes("title") = "This password is intentially masked and hidden from all users."
        
        Return __ctrl
    End Function
    
End Class
End Namespace
