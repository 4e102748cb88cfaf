' Builds this page's server control tree and the markup between its controls. FrameworkInitialize
' calls __BuildControlTree, which adds the html shell, the head and form1. form1 then adds the
' script and Ajax managers, a filter and outerPageContainer. That container holds the main panel,
' a script block, hidden inputs and buttons, and an audit link. Each builder creates one control,
' stores it in the page field of the same name, sets its ID and attributes, and appends children
' in markup order. That order is the render order. Resource-backed literals depend on the string
' resource pointer set in FrameworkInitialize before the tree is built.
Option Explicit On


Namespace ASP
Partial Public Class passwords_shared_default_aspx
    Inherits Global.passwords_shared_default

    ''' <summary>
    ''' Builds the full-size main panel. Its children alternate fixed markup with the title label,
    ''' screen options button, dock layout and statistics div, in page order.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlMainPanel() As Global.Telerik.Web.UI.RadAjaxPanel
        Dim __ctrl As Global.Telerik.Web.UI.RadAjaxPanel
        __ctrl = New Global.Telerik.Web.UI.RadAjaxPanel()
        ' The page field is assigned before any child is built, so MainPanel already refers to
        ' this panel while its children are being created.
        Me.MainPanel = __ctrl
        ' Skin values are applied first, so the ID, size and CssClass set below override anything
        ' the theme skin sets for those properties.
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "MainPanel"
        ' A 100.0 Percentage unit renders as "100%". The height below works the same way.
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(100.0R, Global.System.Web.UI.WebControls.UnitType.Percentage)
        __ctrl.Height = New Global.System.Web.UI.WebControls.Unit(100.0R, Global.System.Web.UI.WebControls.UnitType.Percentage)
        __ctrl.CssClass = "mainPanel"
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
        ' This markup block is read from the page's string resource at the given offset and
        ' length. It only works because FrameworkInitialize registers that resource before
        ' building the tree.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23821, 307, True))
        Dim __ctrl1 As Global.System.Web.UI.WebControls.Label
        __ctrl1 = Me.__BuildControlTitleLabel()
        __parser.AddParsedSubObject(__ctrl1)
        ' These closing tags pair with tags opened earlier in the panel's markup, placing the
        ' title label and the options button in neighbouring table cells.
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("</div></td>" & vbCrLf & "                    <td>" & vbCrLf & "                        "))
        Dim __ctrl2 As Global.System.Web.UI.WebControls.LinkButton
        __ctrl2 = Me.__BuildControlScreenOptionsButton()
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                    </td>" & vbCrLf & "                </tr>" & vbCrLf & "            </table>" & vbCrLf & "           " & vbCrLf & "            <div class=""line"" style=""width: 100%; margin-top: -5px; padding-bottom: 10px;""></div> " & vbCrLf & "                           " & vbCrLf & "                "))
        Dim __ctrl3 As Global.Telerik.Web.UI.RadDockLayout
        __ctrl3 = Me.__BuildControlRadDockLayout1()
        __parser.AddParsedSubObject(__ctrl3)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "   " & vbCrLf & "            <br />" & vbCrLf & "             "))
        Dim __ctrl4 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl4 = Me.__BuildControlStatistics_Div()
        __parser.AddParsedSubObject(__ctrl4)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        </div>       " & vbCrLf & "            </div>" & vbCrLf & "        "))
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the code block whose whole output comes from __RenderRadCodeBlock4 rather than from
    ''' parsed children.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlRadCodeBlock4() As Global.Telerik.Web.UI.RadCodeBlock
        Dim __ctrl As Global.Telerik.Web.UI.RadCodeBlock
        __ctrl = New Global.Telerik.Web.UI.RadCodeBlock()
        Me.RadCodeBlock4 = __ctrl
        __ctrl.ID = "RadCodeBlock4"
        ' A render delegate replaces normal child rendering. The session values below are
        ' therefore read at render time, not when the tree is built.
        __ctrl.SetRenderMethodDelegate(New Global.System.Web.UI.RenderMethod(AddressOf Me.__RenderRadCodeBlock4))
        Return __ctrl
    End Function

    ''' <summary>
    ''' Writes a script that declares UserID, PasswordListID and WebCharts as JavaScript string
    ''' variables. JavaScriptStringEncode escapes quotes, backslashes and line breaks so each value
    ''' stays inside its quoted literal.
    ''' </summary>
    Private Sub __RenderRadCodeBlock4(ByVal __w As Global.System.Web.UI.HtmlTextWriter, ByVal parameterContainer As Global.System.Web.UI.Control)
        __w.Write(vbCrLf & "        <script type=""text/javascript"">" & vbCrLf & vbCrLf & "            var UserID = '")
        ' Backslashes are swapped for ¿ before encoding. For example, a session UserID of
        ' "corp\jo" is written as corp¿jo, so script reading UserID sees ¿ wherever the session
        ' held a backslash.
        __w.Write(Global.System.Web.HttpUtility.JavaScriptStringEncode(Session("UserID").Replace("\", "¿")))
        __w.Write("';" & vbCrLf & "            var PasswordListID = '")
        __w.Write(Global.System.Web.HttpUtility.JavaScriptStringEncode(Session("PasswordListID")))
        __w.Write("';" & vbCrLf & "            var WebCharts = '")
        __w.Write(Global.System.Web.HttpUtility.JavaScriptStringEncode(Session("WebCharts")))
        ' The rest of the script text comes from the string resource at the given offset and
        ' length, written as UTF-8.
        Me.WriteUTF8ResourceString(__w, 24128, 3444, True)
    End Sub

    ''' <summary>
    ''' Builds a hidden text box. The six builders that follow do the same for other fields, each
    ''' storing its own page field.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlgraphType() As Global.System.Web.UI.WebControls.TextBox
        Dim __ctrl As Global.System.Web.UI.WebControls.TextBox
        __ctrl = New Global.System.Web.UI.WebControls.TextBox()
        Me.graphType = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "graphType"
        ' The raw style attribute hides the input visually but still renders it, so its value
        ' posts back. Setting Visible to False instead would render nothing and post nothing.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none;")
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlgraphStacked() As Global.System.Web.UI.WebControls.TextBox
        Dim __ctrl As Global.System.Web.UI.WebControls.TextBox
        __ctrl = New Global.System.Web.UI.WebControls.TextBox()
        Me.graphStacked = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "graphStacked"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none;")
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlgraphStyle() As Global.System.Web.UI.WebControls.TextBox
        Dim __ctrl As Global.System.Web.UI.WebControls.TextBox
        __ctrl = New Global.System.Web.UI.WebControls.TextBox()
        Me.graphStyle = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "graphStyle"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none;")
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlTheValue() As Global.System.Web.UI.WebControls.TextBox
        Dim __ctrl As Global.System.Web.UI.WebControls.TextBox
        __ctrl = New Global.System.Web.UI.WebControls.TextBox()
        Me.TheValue = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "TheValue"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none;")
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlObjectID() As Global.System.Web.UI.WebControls.TextBox
        Dim __ctrl As Global.System.Web.UI.WebControls.TextBox
        __ctrl = New Global.System.Web.UI.WebControls.TextBox()
        Me.ObjectID = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ObjectID"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none;")
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlObjectValue() As Global.System.Web.UI.WebControls.TextBox
        Dim __ctrl As Global.System.Web.UI.WebControls.TextBox
        __ctrl = New Global.System.Web.UI.WebControls.TextBox()
        Me.ObjectValue = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ObjectValue"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none;")
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlPasswordID() As Global.System.Web.UI.WebControls.TextBox
        Dim __ctrl As Global.System.Web.UI.WebControls.TextBox
        __ctrl = New Global.System.Web.UI.WebControls.TextBox()
        Me.PasswordID = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "PasswordID"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none;")
        Return __ctrl
    End Function

    ''' <summary>
    ''' The next three link buttons share this pattern. Each is hidden by inline style, so it has no
    ''' visible click target.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlGetValueButton() As Global.System.Web.UI.WebControls.LinkButton
        Dim __ctrl As Global.System.Web.UI.WebControls.LinkButton
        __ctrl = New Global.System.Web.UI.WebControls.LinkButton()
        Me.GetValueButton = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "GetValueButton"
        ' With CausesValidation False, a postback from this button skips the page's validators.
        __ctrl.CausesValidation = False
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none;")
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlOneTimeAccessButton() As Global.System.Web.UI.WebControls.LinkButton
        Dim __ctrl As Global.System.Web.UI.WebControls.LinkButton
        __ctrl = New Global.System.Web.UI.WebControls.LinkButton()
        Me.OneTimeAccessButton = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "OneTimeAccessButton"
        __ctrl.CausesValidation = False
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none;")
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlRefreshChartButton() As Global.System.Web.UI.WebControls.LinkButton
        Dim __ctrl As Global.System.Web.UI.WebControls.LinkButton
        __ctrl = New Global.System.Web.UI.WebControls.LinkButton()
        Me.RefreshChartButton = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RefreshChartButton"
        __ctrl.CausesValidation = False
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none;")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the hidden input that the markup comment placed before the hidden fields describes.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlhiddenPasswordField() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputHidden()
        Me.hiddenPasswordField = __ctrl
        __ctrl.ID = "hiddenPasswordField"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the audit link anchor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlAddAuditLink() As Global.System.Web.UI.HtmlControls.HtmlAnchor
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlAnchor
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlAnchor()
        Me.AddAuditLink = __ctrl
        __ctrl.ID = "AddAuditLink"
        __ctrl.HRef = "#"
        ' Attaching ServerClick makes the anchor post back when clicked, and AddAuditEvent runs on
        ' the server during that postback.
        AddHandler __ctrl.ServerClick, AddressOf Me.AddAuditEvent
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the outer full-size div. Each child is preceded by a whitespace or comment literal,
    ''' so the controls appear in the same order as the markup.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlouterPageContainer() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")
        Me.outerPageContainer = __ctrl
        __ctrl.ID = "outerPageContainer"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "outerPageContainer")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 100%; height: 100%;")
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        "))
        Dim __ctrl1 As Global.Telerik.Web.UI.RadAjaxPanel
        ' The main panel is built before the script block. Removing or reordering either call
        ' changes where its output appears in the form.
        __ctrl1 = Me.__BuildControlMainPanel()
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "        "))
        Dim __ctrl2 As Global.Telerik.Web.UI.RadCodeBlock
        __ctrl2 = Me.__BuildControlRadCodeBlock4()
        __parser.AddParsedSubObject(__ctrl2)
        ' This literal carries an HTML comment that is sent to the browser along with the page.
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "        <!-- HiddenPasswordField is assigned a value whenever a user hovers the mouse over 'div class=""multiple""', and AddAuditLink is used to add an Audit record to the database when the user clicks on the clipboard graphic -->" & vbCrLf & "        "))
        Dim __ctrl3 As Global.System.Web.UI.WebControls.TextBox
        __ctrl3 = Me.__BuildControlgraphType()
        __parser.AddParsedSubObject(__ctrl3)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        "))
        Dim __ctrl4 As Global.System.Web.UI.WebControls.TextBox
        __ctrl4 = Me.__BuildControlgraphStacked()
        __parser.AddParsedSubObject(__ctrl4)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        "))
        Dim __ctrl5 As Global.System.Web.UI.WebControls.TextBox
        __ctrl5 = Me.__BuildControlgraphStyle()
        __parser.AddParsedSubObject(__ctrl5)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        "))
        Dim __ctrl6 As Global.System.Web.UI.WebControls.TextBox
        __ctrl6 = Me.__BuildControlTheValue()
        __parser.AddParsedSubObject(__ctrl6)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        "))
        Dim __ctrl7 As Global.System.Web.UI.WebControls.TextBox
        __ctrl7 = Me.__BuildControlObjectID()
        __parser.AddParsedSubObject(__ctrl7)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        "))
        Dim __ctrl8 As Global.System.Web.UI.WebControls.TextBox
        __ctrl8 = Me.__BuildControlObjectValue()
        __parser.AddParsedSubObject(__ctrl8)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        "))
        Dim __ctrl9 As Global.System.Web.UI.WebControls.TextBox
        __ctrl9 = Me.__BuildControlPasswordID()
        __parser.AddParsedSubObject(__ctrl9)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        "))
        Dim __ctrl10 As Global.System.Web.UI.WebControls.LinkButton
        __ctrl10 = Me.__BuildControlGetValueButton()
        __parser.AddParsedSubObject(__ctrl10)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(" " & vbCrLf & "        "))
        Dim __ctrl11 As Global.System.Web.UI.WebControls.LinkButton
        __ctrl11 = Me.__BuildControlOneTimeAccessButton()
        __parser.AddParsedSubObject(__ctrl11)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("  " & vbCrLf & "        "))
        Dim __ctrl12 As Global.System.Web.UI.WebControls.LinkButton
        __ctrl12 = Me.__BuildControlRefreshChartButton()
        __parser.AddParsedSubObject(__ctrl12)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("       " & vbCrLf & "        "))
        Dim __ctrl13 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl13 = Me.__BuildControlhiddenPasswordField()
        __parser.AddParsedSubObject(__ctrl13)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        "))
        Dim __ctrl14 As Global.System.Web.UI.HtmlControls.HtmlAnchor
        __ctrl14 = Me.__BuildControlAddAuditLink()
        __parser.AddParsedSubObject(__ctrl14)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        " & vbCrLf & "    "))
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the server form. The script manager is added first, ahead of the filter, Ajax manager
    ''' and panels that rely on it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlform1() As Global.System.Web.UI.HtmlControls.HtmlForm
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlForm
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlForm()
        Me.form1 = __ctrl
        __ctrl.ID = "form1"
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "    "))
        Dim __ctrl1 As Global.Telerik.Web.UI.RadScriptManager
        __ctrl1 = Me.__BuildControlRadScriptManager1()
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        "))
        Dim __ctrl2 As Global.Telerik.Web.UI.RadFilter
        __ctrl2 = Me.__BuildControlRadFilter1()
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        "))
        Dim __ctrl3 As Global.Telerik.Web.UI.RadAjaxManager
        __ctrl3 = Me.__BuildControlRadAjaxManager1()
        __parser.AddParsedSubObject(__ctrl3)
        ' The d_clip_container3 div is plain markup inside this literal, so server code has no
        ' control object for it.
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        <div id=""d_clip_container3""></div>" & vbCrLf & "    "))
        Dim __ctrl4 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl4 = Me.__BuildControlouterPageContainer()
        __parser.AddParsedSubObject(__ctrl4)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "    "))
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the page's own children: the doctype and html literal, the head, form1, and the
    ''' closing body and html tags.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControlTree(ByVal __ctrl As passwords_shared_default_aspx)
        ' View state is encrypted on every response, whether or not any control asks for
        ' encryption.
        __ctrl.ViewStateEncryptionMode = Global.System.Web.UI.ViewStateEncryptionMode.Always
        ' Culture is initialized before any child control is created, so the culture it sets is in
        ' effect while the tree is built and later bound.
        Me.InitializeCulture()
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
        Dim __ctrl1 As Global.System.Web.UI.HtmlControls.HtmlHead
        __ctrl1 = Me.__BuildControlHead1()
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
        Dim __ctrl2 As Global.System.Web.UI.HtmlControls.HtmlForm
        __ctrl2 = Me.__BuildControlform1()
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>"))
    End Sub

    ''' <summary>
    ''' The order here matters. The base initializes first, the string resource pointer is set
    ''' before building, because resource-backed literals read it, then the tree is built and file
    ''' dependencies are registered.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(passwords_shared_default_aspx.__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(passwords_shared_default_aspx.__fileDependencies)
        ' With ValidateRequestMode Disabled, ASP.NET request validation is not applied to this
        ' page's posted and query values.
        Me.ValidateRequestMode = Global.System.Web.UI.ValidateRequestMode.Disabled
    End Sub

    ''' <summary>
    ''' Returns a fixed constant, so every instance of this page reports the same type hash.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function GetTypeHashCode() As Integer
        Return -1657027194
    End Function

    ''' <summary>
    ''' Delegates the whole request to the base page, which runs the normal page life cycle over the
    ''' tree built above.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Sub ProcessRequest(ByVal context As Global.System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
