' Builds the passwords page's server controls and head markup. The constructor sets the page path
' and, once per application domain, loads the shared string resource and the file dependencies.
' __BuildControlHead1 builds the head in a fixed order: three stylesheet links, a title, the
' litHead literal and two RadCodeBlock controls. Their render delegates stream slices of the
' shared resource, mixed with live client IDs and session settings. The remaining builders create
' Telerik Ajax settings from the bottom up (single entries, then collections, then settings), each
' pairing an initiating control ID with the IDs of the controls it refreshes.
Option Explicit On


Namespace ASP
Partial Public Class passwords_shared_default_aspx
    Inherits Global.passwords_shared_default

    ''' <summary>
    ''' Shared across every instance of the page type, so the first construction does the one-time
    ''' setup and later ones skip it.
    ''' </summary>
    Private Shared __initialized As Boolean

    ''' <summary>
    ''' Holds the page's string resource, which every WriteUTF8ResourceString and
    ''' CreateResourceBasedLiteralControl call reads by offset and length, so the offsets in this
    ''' class are tied to its exact contents.
    ''' </summary>
    Private Shared __stringResource As Object

    ''' <summary>
    ''' Wrapped form of the two-file dependency list built in the constructor, kept shared like the
    ''' resource so it is computed once.
    ''' </summary>
    Private Shared __fileDependencies As Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()
        ' Set on every instance, before the first-time check, so each page object has its
        ' app-relative path even when the shared setup has already run.
        Me.AppRelativeVirtualPath = "~/passwords/shared/default.aspx"
        If Not __initialized Then
            ' ReadStringResource must run before any render method or resource-based literal uses
            ' the offsets below.
            __stringResource = Me.ReadStringResource()
            ' An upper bound of 1 gives two slots: index 0 for the markup file and index 1 for its
            ' code file.
            Dim dependencies() As String = New String(1) {}
            dependencies(0) = "~/passwords/shared/default.aspx"
            dependencies(1) = "~/passwords/shared/default.aspx.vb"
            ' Both listed files are registered as dependencies, so a change to either one causes
            ' the page to be reparsed.
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            ' Set last, so an exception in the reads above leaves the flag False and the next
            ' constructor runs the setup again.
            __initialized = True
        End If
    End Sub

    ''' <summary>
    ''' Returning False means handlers such as Page_Load are not wired up by name, so the page's
    ''' event handlers must be attached explicitly, for example with Handles clauses.
    ''' </summary>
    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Creates the first head stylesheet link. The "~/" path is resolved against the application
    ''' root when the link renders, and rel and type are added as plain attributes through
    ''' IAttributeAccessor rather than typed properties.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control2() As Global.System.Web.UI.HtmlControls.HtmlLink
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlLink = New Global.System.Web.UI.HtmlControls.HtmlLink()
        __ctrl.Href = "~/App_Themes/stylesheet-8000.css"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text/css")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Second stylesheet link, for the menu styles; it is added to the head right after the main
    ''' stylesheet, so its rules come later in the cascade.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control3() As Global.System.Web.UI.HtmlControls.HtmlLink
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlLink = New Global.System.Web.UI.HtmlControls.HtmlLink()
        __ctrl.Href = "~/App_Themes/Menu.Metro.css"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text/css")
        Return __ctrl
    End Function

    ''' <summary>
    ''' Third stylesheet link, for the chart styles, with the same attribute handling as the two
    ''' before it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control4() As Global.System.Web.UI.HtmlControls.HtmlLink
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlLink = New Global.System.Web.UI.HtmlControls.HtmlLink()
        __ctrl.Href = "~/App_Themes/DataViz/2016.3.914/kendo.dataviz.min.css"
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text/css")
        Return __ctrl
    End Function

    ''' <summary>
    ''' The title is created with no text of its own, so it renders empty unless the page sets a
    ''' title before rendering.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control5() As Global.System.Web.UI.HtmlControls.HtmlTitle
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTitle = New Global.System.Web.UI.HtmlControls.HtmlTitle()
        Return __ctrl
    End Function

    ''' <summary>
    ''' Stores the literal in the litHead field before returning, so code-behind can set its text;
    ''' the ID also makes it findable by FindControl.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControllitHead() As Global.System.Web.UI.WebControls.Literal
        Dim __ctrl As Global.System.Web.UI.WebControls.Literal = New Global.System.Web.UI.WebControls.Literal()
        Me.litHead = __ctrl
        __ctrl.ID = "litHead"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds an unnamed RadCodeBlock whose output comes entirely from __Render__control6 through
    ''' the render delegate rather than from child controls.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control6() As Global.Telerik.Web.UI.RadCodeBlock
        Dim __ctrl As Global.Telerik.Web.UI.RadCodeBlock = New Global.Telerik.Web.UI.RadCodeBlock()
        __ctrl.SetRenderMethodDelegate(New Global.System.Web.UI.RenderMethod(AddressOf Me.__Render__control6))
        Return __ctrl
    End Function

    Private Sub __Render__control6(ByVal __w As Global.System.Web.UI.HtmlTextWriter, ByVal parameterContainer As Global.System.Web.UI.Control)
        ' Resource slices are contiguous: this one covers offsets 0 to 348, the next covers 349 to
        ' 788, and RadCodeBlock1's script resumes at 789. The final Boolean marks whether the
        ' slice is ASCII-only.
        Me.WriteUTF8ResourceString(__w, 0, 349, True)
        ' Between the two static slices, writes the URL of an embedded skin image, resolved at
        ' render time as a web resource of the assembly that contains RadGrid.
        __w.Write(Global.Telerik.Web.SkinRegistrar.GetWebResourceUrl(Me.Page, GetType(Global.Telerik.Web.UI.RadGrid), "Telerik.Web.UI.Skins.Metro.Common.radActionsSprite.png"))
        Me.WriteUTF8ResourceString(__w, 349, 440, True)
    End Sub

    ''' <summary>
    ''' Builds the named code block that carries the page's main client script, stores it in the
    ''' RadCodeBlock1 field, and hands rendering to __RenderRadCodeBlock1.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlRadCodeBlock1() As Global.Telerik.Web.UI.RadCodeBlock
        Dim __ctrl As Global.Telerik.Web.UI.RadCodeBlock = New Global.Telerik.Web.UI.RadCodeBlock()
        Me.RadCodeBlock1 = __ctrl
        __ctrl.ID = "RadCodeBlock1"
        __ctrl.SetRenderMethodDelegate(New Global.System.Web.UI.RenderMethod(AddressOf Me.__RenderRadCodeBlock1))
        Return __ctrl
    End Function

    Private Sub __RenderRadCodeBlock1(ByVal __w As Global.System.Web.UI.HtmlTextWriter, ByVal parameterContainer As Global.System.Web.UI.Control)
        ' Streams the script as alternating resource slices and live values. Each slice starts
        ' where the previous one ends, for example 789 + 3439 = 4228 for the next call. The
        ' optional slices from 12387 to 14717 are skipped, along with their session values, when
        ' the matching setting is empty.
        Me.WriteUTF8ResourceString(__w, 789, 3439, False)
        ' The tour script is emitted only when PassiveNode is False, ShowTour is True and
        ' DisableGuidedTour holds the string "False". These session objects are compared by late
        ' binding, and the And inside the parentheses evaluates both of its operands.
        If Session("PassiveNode") = False AndAlso (Session("ShowTour") = True And Session("DisableGuidedTour") = "False") Then
            __w.Write(vbCrLf & "        //Opening the tour popup window" & vbCrLf & "        top.openMyRadWindow('/help/tips/viewtour.aspx', 615, 390);" & vbCrLf & vbCrLf & "        ")
        End If
        Me.WriteUTF8ResourceString(__w, 4228, 2453, False)
        ' The ajax manager's client ID is written at render time, so the script uses the rendered
        ' element ID even when naming containers change it. It is written twice, once at each
        ' point where the script refers to the manager.
        __w.Write(Me.RadAjaxManager1.ClientID)
        Me.WriteUTF8ResourceString(__w, 6681, 419, True)
        __w.Write(Me.RadAjaxManager1.ClientID)
        Me.WriteUTF8ResourceString(__w, 7100, 5287, False)
        ' Each of the three blocks below calls ToString on its session value, so the key must be
        ' present; an empty string turns that block off.
        If Session("AutoHidePasswords").ToString() <> "" Then
            ' The value is multiplied by 1000 in the browser: a setting of 30 emits timeOutValue =
            ' parseInt(30) * 1000, which evaluates to 30000.
            __w.Write(vbCrLf & "                timeOutValue = parseInt(")
            ' The session value is written raw into the script, so it must be a bare number for
            ' the emitted parseInt call to read it.
            __w.Write(Session("AutoHidePasswords"))
            __w.Write(") * 1000;" & vbCrLf & "                ")
        End If
        If Session("AutoHidePasswordsComplexity").ToString() <> "" Then
            ' The complexity value goes between two fixed resource slices, 12387 to 12729 and
            ' 12730 to 13700.
            Me.WriteUTF8ResourceString(__w, 12387, 343, True)
            __w.Write(Session("AutoHidePasswordsComplexity"))
            Me.WriteUTF8ResourceString(__w, 12730, 971, True)
        End If
        If Session("AutoHidePasswordsLength").ToString() <> "" Then
            ' Same pattern for the length setting: slices 13701 to 14037 and 14038 to 14717, with
            ' the session value between them.
            Me.WriteUTF8ResourceString(__w, 13701, 337, True)
            __w.Write(Session("AutoHidePasswordsLength"))
            Me.WriteUTF8ResourceString(__w, 14038, 680, True)
        End If
        ' Resumes at 14718 whether or not the optional blocks ran, because their slices are only
        ' skipped, never moved.
        Me.WriteUTF8ResourceString(__w, 14718, 2234, True)
        ' The combo box's client ID is emitted at render time for the same reason as the ajax
        ' manager's, twice for its two uses in the script.
        __w.Write(Me.RadComboBox1.ClientID)
        Me.WriteUTF8ResourceString(__w, 16952, 2217, True)
        __w.Write(Me.RadComboBox1.ClientID)
        ' The last slice of the script ends at offset 19827, and the head's next literal starts at
        ' 19828.
        Me.WriteUTF8ResourceString(__w, 19169, 659, True)
    End Sub

    ''' <summary>
    ''' Builds the head control, stores it in Head1 and adds its children in render order, so moving
    ''' an AddParsedSubObject call moves that element within the emitted head.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlHead1() As Global.System.Web.UI.HtmlControls.HtmlHead
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlHead = New Global.System.Web.UI.HtmlControls.HtmlHead("head")
        Me.Head1 = __ctrl
        __ctrl.ID = "Head1"
        ' The first link is built before the parser accessor is obtained; only the order of the
        ' add calls decides its place at the top.
        Dim stylesheetLink As Global.System.Web.UI.HtmlControls.HtmlLink = Me.__BuildControl__control2()
        Dim menuLink As Global.System.Web.UI.HtmlControls.HtmlLink
        Dim dataVizLink As Global.System.Web.UI.HtmlControls.HtmlLink
        Dim pageTitle As Global.System.Web.UI.HtmlControls.HtmlTitle
        Dim headLiteral As Global.System.Web.UI.WebControls.Literal
        Dim skinCodeBlock As Global.Telerik.Web.UI.RadCodeBlock
        Dim scriptCodeBlock As Global.Telerik.Web.UI.RadCodeBlock
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(stylesheetLink)
        menuLink = Me.__BuildControl__control3()
        __parser.AddParsedSubObject(menuLink)
        dataVizLink = Me.__BuildControl__control4()
        __parser.AddParsedSubObject(dataVizLink)
        ' Static markup from offsets 19828 to 20193 sits between the stylesheets and the title.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(19828, 366, True))
        pageTitle = Me.__BuildControl__control5()
        __parser.AddParsedSubObject(pageTitle)
        ' litHead follows the title, so text that server code puts into it lands after the title
        ' and before the skin script block.
        headLiteral = Me.__BuildControllitHead()
        __parser.AddParsedSubObject(headLiteral)
        skinCodeBlock = Me.__BuildControl__control6()
        __parser.AddParsedSubObject(skinCodeBlock)
        ' Static markup from 20194 to 21465 separates the skin block from the main script block,
        ' which renders last in the head.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(20194, 1272, True))
        scriptCodeBlock = Me.__BuildControlRadCodeBlock1()
        __parser.AddParsedSubObject(scriptCodeBlock)
        Return __ctrl
    End Function

    ''' <summary>
    ''' Creates the script manager and stores it in RadScriptManager1. The timeout is in seconds, so
    ''' 3600 lets an async postback run for up to an hour.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlRadScriptManager1() As Global.Telerik.Web.UI.RadScriptManager
        Dim __ctrl As Global.Telerik.Web.UI.RadScriptManager = New Global.Telerik.Web.UI.RadScriptManager()
        Me.RadScriptManager1 = __ctrl
        __ctrl.ID = "RadScriptManager1"
        __ctrl.AsyncPostBackTimeout = 3600
        Return __ctrl
    End Function

    ''' <summary>
    ''' The filter applies the theme's stylesheet skin before its own properties are set, so the
    ''' explicit values below override any skin values.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlRadFilter1() As Global.Telerik.Web.UI.RadFilter
        Dim __ctrl As Global.Telerik.Web.UI.RadFilter = New Global.Telerik.Web.UI.RadFilter()
        Me.RadFilter1 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RadFilter1"
        ' Ties the filter to the search grid by control ID; the filter starts hidden and renders
        ' only if server code makes it visible.
        __ctrl.FilterContainerID = "SearchPasswordsGrid"
        __ctrl.Visible = False
        Return __ctrl
    End Function

    ''' <summary>
    ''' Each AjaxUpdatedControl names one control by ID to refresh, and the ID must match a control
    ''' on the page; a new instance is built for each setting even when an ID repeats.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control10() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "graphType"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control11() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "graphStacked"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control12() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "graphStyle"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control13() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "RadDockLayout1"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills the collection for the ajax-manager setting with the three chart option controls and
    ''' the dock layout, in that order.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control9(ByVal __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControlsCollection)
        Dim typeControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control10()
        __ctrl.Add(typeControl)
        Dim stackedControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control11()
        __ctrl.Add(stackedControl)
        Dim styleControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control12()
        __ctrl.Add(styleControl)
        Dim layoutControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control13()
        __ctrl.Add(layoutControl)
    End Sub

    ''' <summary>
    ''' Ajax requests raised by the ajax manager itself refresh the chart options and
    ''' RadDockLayout1.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control8() As Global.Telerik.Web.UI.AjaxSetting
        Dim __ctrl As Global.Telerik.Web.UI.AjaxSetting = New Global.Telerik.Web.UI.AjaxSetting()
        __ctrl.AjaxControlID = "RadAjaxManager1"
        Me.__BuildControl__control9(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    ''' <summary>
    ''' Entries for the refresh-button setting, using the same first three IDs as the ajax manager's
    ''' list but as separate objects.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control16() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "graphType"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control17() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "graphStacked"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control18() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "graphStyle"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Inline render mode wraps MainPanel in an inline span rather than a block div, so the wrapper
    ''' added for the refresh does not introduce a block element.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control19() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "MainPanel"
        __ctrl.UpdatePanelRenderMode = Global.System.Web.UI.UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    ''' <summary>
    ''' Lists what the refresh button updates: the three chart options plus MainPanel.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control15(ByVal __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControlsCollection)
        Dim typeControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control16()
        __ctrl.Add(typeControl)
        Dim stackedControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control17()
        __ctrl.Add(stackedControl)
        Dim styleControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control18()
        __ctrl.Add(styleControl)
        Dim panelControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control19()
        __ctrl.Add(panelControl)
    End Sub

    ''' <summary>
    ''' A request from RefreshChartButton refreshes the chart options and the main panel rather than
    ''' the whole page.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control14() As Global.Telerik.Web.UI.AjaxSetting
        Dim __ctrl As Global.Telerik.Web.UI.AjaxSetting = New Global.Telerik.Web.UI.AjaxSetting()
        __ctrl.AjaxControlID = "RefreshChartButton"
        Me.__BuildControl__control15(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control22() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "PasswordsPanel"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control23() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "FavoritesPanel"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control21(ByVal __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControlsCollection)
        Dim passwordsControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control22()
        __ctrl.Add(passwordsControl)
        Dim favoritesControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control23()
        __ctrl.Add(favoritesControl)
    End Sub

    ''' <summary>
    ''' PasswordsPanel lists itself and FavoritesPanel, so a request from that panel redraws both.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control20() As Global.Telerik.Web.UI.AjaxSetting
        Dim __ctrl As Global.Telerik.Web.UI.AjaxSetting = New Global.Telerik.Web.UI.AjaxSetting()
        __ctrl.AjaxControlID = "PasswordsPanel"
        Me.__BuildControl__control21(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control26() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "PasswordsPanel"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control27() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "FavoritesPanel"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control25(ByVal __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControlsCollection)
        Dim passwordsControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control26()
        __ctrl.Add(passwordsControl)
        Dim favoritesControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control27()
        __ctrl.Add(favoritesControl)
    End Sub

    ''' <summary>
    ''' Mirrors the PasswordsPanel setting, so a request from FavoritesPanel also refreshes both
    ''' panels.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control24() As Global.Telerik.Web.UI.AjaxSetting
        Dim __ctrl As Global.Telerik.Web.UI.AjaxSetting = New Global.Telerik.Web.UI.AjaxSetting()
        __ctrl.AjaxControlID = "FavoritesPanel"
        Me.__BuildControl__control25(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control30() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "SearchPasswordsGrid"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control31() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "FavoritePasswordsGrid"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control29(ByVal __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControlsCollection)
        Dim searchControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control30()
        __ctrl.Add(searchControl)
        Dim favoritesControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control31()
        __ctrl.Add(favoritesControl)
    End Sub

    ''' <summary>
    ''' OneTimeAccessButton refreshes the search and favorite grids but not the recent grid.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control28() As Global.Telerik.Web.UI.AjaxSetting
        Dim __ctrl As Global.Telerik.Web.UI.AjaxSetting = New Global.Telerik.Web.UI.AjaxSetting()
        __ctrl.AjaxControlID = "OneTimeAccessButton"
        Me.__BuildControl__control29(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control34() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "SearchPasswordsGrid"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control35() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "FavoritePasswordsGrid"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control36() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "RecentPasswordsGrid"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control33(ByVal __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControlsCollection)
        Dim searchControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control34()
        __ctrl.Add(searchControl)
        Dim favoritesControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control35()
        __ctrl.Add(favoritesControl)
        Dim recentControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control36()
        __ctrl.Add(recentControl)
    End Sub

    ''' <summary>
    ''' The search grid lists all three grids, itself included, so an action in it redraws the
    ''' favorite and recent grids as well.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control32() As Global.Telerik.Web.UI.AjaxSetting
        Dim __ctrl As Global.Telerik.Web.UI.AjaxSetting = New Global.Telerik.Web.UI.AjaxSetting()
        __ctrl.AjaxControlID = "SearchPasswordsGrid"
        Me.__BuildControl__control33(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control39() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "SearchPasswordsGrid"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control40() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "FavoritePasswordsGrid"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control41() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "RecentPasswordsGrid"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control38(ByVal __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControlsCollection)
        Dim searchControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control39()
        __ctrl.Add(searchControl)
        Dim favoritesControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control40()
        __ctrl.Add(favoritesControl)
        Dim recentControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control41()
        __ctrl.Add(recentControl)
    End Sub

    ''' <summary>
    ''' Uses the same three-grid list as the search grid's setting, so the favorite grid also
    ''' refreshes all three.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control37() As Global.Telerik.Web.UI.AjaxSetting
        Dim __ctrl As Global.Telerik.Web.UI.AjaxSetting = New Global.Telerik.Web.UI.AjaxSetting()
        __ctrl.AjaxControlID = "FavoritePasswordsGrid"
        Me.__BuildControl__control38(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control44() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "SearchPasswordsGrid"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control45() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "FavoritePasswordsGrid"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control46() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "RecentPasswordsGrid"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control43(ByVal __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControlsCollection)
        Dim searchControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control44()
        __ctrl.Add(searchControl)
        Dim favoritesControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control45()
        __ctrl.Add(favoritesControl)
        Dim recentControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control46()
        __ctrl.Add(recentControl)
    End Sub

    ''' <summary>
    ''' Completes the symmetric set: each of the search, favorite and recent grids lists all three
    ''' grids.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control42() As Global.Telerik.Web.UI.AjaxSetting
        Dim __ctrl As Global.Telerik.Web.UI.AjaxSetting = New Global.Telerik.Web.UI.AjaxSetting()
        __ctrl.AjaxControlID = "RecentPasswordsGrid"
        Me.__BuildControl__control43(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control49() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "SearchPasswordsGrid"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control50() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "FavoritePasswordsGrid"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control48(ByVal __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControlsCollection)
        Dim searchControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control49()
        __ctrl.Add(searchControl)
        Dim favoritesControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control50()
        __ctrl.Add(favoritesControl)
    End Sub

    ''' <summary>
    ''' Like OneTimeAccessButton, AddAuditLink refreshes only the search and favorite grids.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control47() As Global.Telerik.Web.UI.AjaxSetting
        Dim __ctrl As Global.Telerik.Web.UI.AjaxSetting = New Global.Telerik.Web.UI.AjaxSetting()
        __ctrl.AjaxControlID = "AddAuditLink"
        Me.__BuildControl__control48(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control53() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "PasswordsPanel"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control54() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "FavoritesPanel"
        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control52(ByVal __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControlsCollection)
        Dim passwordsControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control53()
        __ctrl.Add(passwordsControl)
        Dim favoritesControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control54()
        __ctrl.Add(favoritesControl)
    End Sub

    ''' <summary>
    ''' The initiating ID here is the literal string "multiple", so the setting applies only to a
    ''' control with exactly that ID.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control51() As Global.Telerik.Web.UI.AjaxSetting
        Dim __ctrl As Global.Telerik.Web.UI.AjaxSetting = New Global.Telerik.Web.UI.AjaxSetting()
        __ctrl.AjaxControlID = "multiple"
        Me.__BuildControl__control52(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    ''' <summary>
    ''' Single updated-control entry targeting TheValue; like the others, it holds only an ID, which
    ''' is matched against page controls when the ajax settings are applied.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control57() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "TheValue"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Entry targeting hiddenPasswordField, built the same way as the entry above.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control58() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "hiddenPasswordField"
        Return __ctrl
    End Function
End Class
End Namespace
