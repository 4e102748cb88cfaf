' Builds part of a page's control tree in code: a RadAjaxManager with its Ajax settings, a title
' label, a screen-options link with its icon, a search textbox with erase, search and loading
' images, a help icon, a fixed empty-result message, and a set of menu items. Most Function
' builders create one control, store it in the matching page field when there is one, set its
' properties, and return it so a caller can attach it to a parent. The Sub builders instead fill a
' collection or container passed in by the caller. Ajax settings link controls only by ID strings,
' so each trigger and updated-control ID must match the ID set on the real control. The manager
' builder hands its AjaxSettings collection to __BuildControl__control7, which adds all sixteen
' settings in a fixed order.
Namespace ASP
Partial Public Class passwords_shared_default_aspx
    Inherits Global.passwords_shared_default

    '''<summary>
    '''__BuildControl__control56 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control56(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
        ' Receives the UpdatedControls collection of the setting built in
        ' __BuildControl__control55 instead of creating one, so both entries are added directly to
        ' that setting.
        Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl1 = Me.__BuildControl__control57
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl2 = Me.__BuildControl__control58
        __ctrl.Add(__ctrl2)
    End Sub

    '''<summary>
    '''__BuildControl__control55 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control55() As Telerik.Web.UI.AjaxSetting
        Dim __ctrl As Telerik.Web.UI.AjaxSetting
        __ctrl = New Telerik.Web.UI.AjaxSetting()
        ' AjaxControlID is the trigger: a postback from the control with this ID causes the listed
        ' controls to be refreshed. The match is by string, so renaming the control's ID without
        ' changing this value silently disconnects it.
        __ctrl.AjaxControlID = "GetValueButton"
        ' The updated-controls list is filled before the setting is returned, so the setting is
        ' complete when __BuildControl__control7 adds it to the manager.
        Me.__BuildControl__control56(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control61 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control61() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl = New Telerik.Web.UI.AjaxUpdatedControl()
        ' First of three entries refreshed when SearchButton posts back. Inline render mode makes
        ' the wrapper around the refreshed control render as an inline element, so wrapping it
        ' does not add a block break to the layout.
        __ctrl.ControlID = "SearchPasswordsGrid"
        __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control62 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control62() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl = New Telerik.Web.UI.AjaxUpdatedControl()
        ' EraseButton is re-rendered along with the grid after a search, so its server-side state
        ' can change in the same response.
        __ctrl.ControlID = "EraseButton"
        __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control63 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control63() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl = New Telerik.Web.UI.AjaxUpdatedControl()
        ' SearchButton lists itself as an updated control, so its own markup is replaced after its
        ' own Ajax postback.
        __ctrl.ControlID = "SearchButton"
        __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control60 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control60(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
        ' Fills SearchButton's list in the order grid, EraseButton, SearchButton. Add order is the
        ' order in which the entries are stored in the collection.
        Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl1 = Me.__BuildControl__control61
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl2 = Me.__BuildControl__control62
        __ctrl.Add(__ctrl2)
        Dim __ctrl3 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl3 = Me.__BuildControl__control63
        __ctrl.Add(__ctrl3)
    End Sub

    '''<summary>
    '''__BuildControl__control59 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control59() As Telerik.Web.UI.AjaxSetting
        Dim __ctrl As Telerik.Web.UI.AjaxSetting
        __ctrl = New Telerik.Web.UI.AjaxSetting()
        ' Worked example: a click on SearchButton triggers this setting, and the three entries
        ' from __BuildControl__control60 refresh SearchPasswordsGrid, EraseButton and
        ' SearchButton.
        __ctrl.AjaxControlID = "SearchButton"
        Me.__BuildControl__control60(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control66 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control66() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl = New Telerik.Web.UI.AjaxUpdatedControl()
        ' Same grid as in SearchButton's setting. Each setting gets its own new AjaxUpdatedControl
        ' object rather than sharing one instance.
        __ctrl.ControlID = "SearchPasswordsGrid"
        __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control67 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control67() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl = New Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "EraseButton"
        __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control68 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control68() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl = New Telerik.Web.UI.AjaxUpdatedControl()
        ' RadComboBox1 is listed among its own updated controls, so the textbox is re-rendered
        ' after the postback its own value change causes.
        __ctrl.ControlID = "RadComboBox1"
        __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control65 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control65(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
        ' Fills RadComboBox1's list with SearchPasswordsGrid, EraseButton and RadComboBox1, in
        ' that order.
        Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl1 = Me.__BuildControl__control66
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl2 = Me.__BuildControl__control67
        __ctrl.Add(__ctrl2)
        Dim __ctrl3 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl3 = Me.__BuildControl__control68
        __ctrl.Add(__ctrl3)
    End Sub

    '''<summary>
    '''__BuildControl__control64 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control64() As Telerik.Web.UI.AjaxSetting
        Dim __ctrl As Telerik.Web.UI.AjaxSetting
        __ctrl = New Telerik.Web.UI.AjaxSetting()
        ' RadComboBox1 is built as a RadTextBox with AutoPostBack on, so a change to its value
        ' posts back and triggers this setting. That refreshes the passwords grid, the erase
        ' button and the textbox itself.
        __ctrl.AjaxControlID = "RadComboBox1"
        Me.__BuildControl__control65(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control71 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control71() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl = New Telerik.Web.UI.AjaxUpdatedControl()
        ' Start of a second group of IDs, made up of SearchHostsGrid, EraseButton2 and
        ' SearchHostsTextbox. None of these IDs appear in the passwords group, so the two groups
        ' refresh separately.
        __ctrl.ControlID = "SearchHostsGrid"
        __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control72 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control72() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl = New Telerik.Web.UI.AjaxUpdatedControl()
        ' EraseButton2 plays the same part for the hosts group that EraseButton plays for the
        ' passwords group.
        __ctrl.ControlID = "EraseButton2"
        __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control73 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control73() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl = New Telerik.Web.UI.AjaxUpdatedControl()
        ' The hosts textbox refreshes itself, just as RadComboBox1 does in its own setting.
        __ctrl.ControlID = "SearchHostsTextbox"
        __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control70 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control70(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
        ' Fills SearchHostsTextbox's list with hosts grid, EraseButton2 and SearchHostsTextbox, in
        ' that order.
        Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl1 = Me.__BuildControl__control71
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl2 = Me.__BuildControl__control72
        __ctrl.Add(__ctrl2)
        Dim __ctrl3 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl3 = Me.__BuildControl__control73
        __ctrl.Add(__ctrl3)
    End Sub

    '''<summary>
    '''__BuildControl__control69 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control69() As Telerik.Web.UI.AjaxSetting
        Dim __ctrl As Telerik.Web.UI.AjaxSetting
        __ctrl = New Telerik.Web.UI.AjaxSetting()
        ' A postback from SearchHostsTextbox refreshes the three hosts-group controls listed by
        ' __BuildControl__control70.
        __ctrl.AjaxControlID = "SearchHostsTextbox"
        Me.__BuildControl__control70(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control76 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control76() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl = New Telerik.Web.UI.AjaxUpdatedControl()
        ' EraseButton's list holds the same three IDs as RadComboBox1's list, with the textbox
        ' placed first.
        __ctrl.ControlID = "RadComboBox1"
        __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control77 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control77() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl = New Telerik.Web.UI.AjaxUpdatedControl()
        ' The erase button is re-rendered after its own click, just as the search button is after
        ' its own.
        __ctrl.ControlID = "EraseButton"
        __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control78 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control78() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl = New Telerik.Web.UI.AjaxUpdatedControl()
        ' SearchPasswordsGrid comes last here. In the SearchButton and RadComboBox1 settings it
        ' comes first.
        __ctrl.ControlID = "SearchPasswordsGrid"
        __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control75 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control75(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
        ' Fills EraseButton's list in the order RadComboBox1, EraseButton, SearchPasswordsGrid.
        Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl1 = Me.__BuildControl__control76
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl2 = Me.__BuildControl__control77
        __ctrl.Add(__ctrl2)
        Dim __ctrl3 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl3 = Me.__BuildControl__control78
        __ctrl.Add(__ctrl3)
    End Sub

    '''<summary>
    '''__BuildControl__control74 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control74() As Telerik.Web.UI.AjaxSetting
        Dim __ctrl As Telerik.Web.UI.AjaxSetting
        __ctrl = New Telerik.Web.UI.AjaxSetting()
        ' A click on EraseButton refreshes the search textbox, the erase button and the passwords
        ' grid in one Ajax response.
        __ctrl.AjaxControlID = "EraseButton"
        Me.__BuildControl__control75(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control81 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control81() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl = New Telerik.Web.UI.AjaxUpdatedControl()
        ' Mirrors EraseButton's setting for the hosts group, with the textbox listed first.
        __ctrl.ControlID = "SearchHostsTextbox"
        __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control82 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control82() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl = New Telerik.Web.UI.AjaxUpdatedControl()
        ' EraseButton2 refreshes itself after its own postback.
        __ctrl.ControlID = "EraseButton2"
        __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control83 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control83() As Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl = New Telerik.Web.UI.AjaxUpdatedControl()
        ' The hosts grid is listed last, in the same position the passwords grid holds in
        ' EraseButton's setting.
        __ctrl.ControlID = "SearchHostsGrid"
        __ctrl.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Inline
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control80 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control80(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
        ' Fills EraseButton2's list in the order SearchHostsTextbox, EraseButton2,
        ' SearchHostsGrid.
        Dim __ctrl1 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl1 = Me.__BuildControl__control81
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl2 = Me.__BuildControl__control82
        __ctrl.Add(__ctrl2)
        Dim __ctrl3 As Telerik.Web.UI.AjaxUpdatedControl
        __ctrl3 = Me.__BuildControl__control83
        __ctrl.Add(__ctrl3)
    End Sub

    '''<summary>
    '''__BuildControl__control79 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control79() As Telerik.Web.UI.AjaxSetting
        Dim __ctrl As Telerik.Web.UI.AjaxSetting
        __ctrl = New Telerik.Web.UI.AjaxSetting()
        ' A click on EraseButton2 refreshes the hosts textbox, EraseButton2 and the hosts grid.
        __ctrl.AjaxControlID = "EraseButton2"
        Me.__BuildControl__control80(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control7 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control7(ByVal __ctrl As Telerik.Web.UI.AjaxSettingsCollection)
        ' Adds sixteen AjaxSetting objects to the manager's collection in a fixed order. The last
        ' six are the settings for GetValueButton, SearchButton, RadComboBox1, SearchHostsTextbox,
        ' EraseButton and EraseButton2. Each builder call returns a new setting, so calling this
        ' twice would add duplicates.
        Dim __ctrl1 As Telerik.Web.UI.AjaxSetting
        __ctrl1 = Me.__BuildControl__control8
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As Telerik.Web.UI.AjaxSetting
        __ctrl2 = Me.__BuildControl__control14
        __ctrl.Add(__ctrl2)
        Dim __ctrl3 As Telerik.Web.UI.AjaxSetting
        __ctrl3 = Me.__BuildControl__control20
        __ctrl.Add(__ctrl3)
        Dim __ctrl4 As Telerik.Web.UI.AjaxSetting
        __ctrl4 = Me.__BuildControl__control24
        __ctrl.Add(__ctrl4)
        Dim __ctrl5 As Telerik.Web.UI.AjaxSetting
        __ctrl5 = Me.__BuildControl__control28
        __ctrl.Add(__ctrl5)
        Dim __ctrl6 As Telerik.Web.UI.AjaxSetting
        __ctrl6 = Me.__BuildControl__control32
        __ctrl.Add(__ctrl6)
        Dim __ctrl7 As Telerik.Web.UI.AjaxSetting
        __ctrl7 = Me.__BuildControl__control37
        __ctrl.Add(__ctrl7)
        Dim __ctrl8 As Telerik.Web.UI.AjaxSetting
        __ctrl8 = Me.__BuildControl__control42
        __ctrl.Add(__ctrl8)
        Dim __ctrl9 As Telerik.Web.UI.AjaxSetting
        __ctrl9 = Me.__BuildControl__control47
        __ctrl.Add(__ctrl9)
        Dim __ctrl10 As Telerik.Web.UI.AjaxSetting
        __ctrl10 = Me.__BuildControl__control51
        __ctrl.Add(__ctrl10)
        Dim __ctrl11 As Telerik.Web.UI.AjaxSetting
        ' The GetValueButton setting is added here, directly before the search and erase settings.
        __ctrl11 = Me.__BuildControl__control55
        __ctrl.Add(__ctrl11)
        Dim __ctrl12 As Telerik.Web.UI.AjaxSetting
        __ctrl12 = Me.__BuildControl__control59
        __ctrl.Add(__ctrl12)
        Dim __ctrl13 As Telerik.Web.UI.AjaxSetting
        __ctrl13 = Me.__BuildControl__control64
        __ctrl.Add(__ctrl13)
        Dim __ctrl14 As Telerik.Web.UI.AjaxSetting
        __ctrl14 = Me.__BuildControl__control69
        __ctrl.Add(__ctrl14)
        Dim __ctrl15 As Telerik.Web.UI.AjaxSetting
        __ctrl15 = Me.__BuildControl__control74
        __ctrl.Add(__ctrl15)
        Dim __ctrl16 As Telerik.Web.UI.AjaxSetting
        __ctrl16 = Me.__BuildControl__control79
        __ctrl.Add(__ctrl16)
    End Sub

    '''<summary>
    '''__BuildControlRadAjaxManager1 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControlRadAjaxManager1() As Telerik.Web.UI.RadAjaxManager
        ' Builds the single RadAjaxManager for the page. Every Ajax trigger-to-update mapping
        ' above reaches the page through this control.
        Dim __ctrl As Telerik.Web.UI.RadAjaxManager
        __ctrl = New Telerik.Web.UI.RadAjaxManager()
        ' The page field is assigned before configuration, so code that uses RadAjaxManager1 later
        ' gets this exact instance.
        Me.RadAjaxManager1 = __ctrl
        ' Applies the page's stylesheet-theme skin first, so the property values set on the
        ' following lines override any values the skin supplies.
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RadAjaxManager1"
        ' The timeout is set through IAttributeAccessor as the raw string "3600", not through a
        ' typed property.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
        ' The settings are added after the ID is set, by passing the manager's own AjaxSettings
        ' collection to __BuildControl__control7.
        Me.__BuildControl__control7(__ctrl.AjaxSettings)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControlTitleLabel builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControlTitleLabel() As System.Web.UI.WebControls.Label
        Dim __ctrl As System.Web.UI.WebControls.Label
        __ctrl = New System.Web.UI.WebControls.Label()
        ' Stores the label in the TitleLabel field before styling, so page code can set its text.
        Me.TitleLabel = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "TitleLabel"
        ' The look comes from the homePageTitle CSS class. This builder sets no text.
        __ctrl.CssClass = "homePageTitle"
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControlScreenOptionsIcon builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControlScreenOptionsIcon() As System.Web.UI.HtmlControls.HtmlImage
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlImage
        __ctrl = New System.Web.UI.HtmlControls.HtmlImage()
        ' This HtmlImage does not call ApplyStyleSheetSkin, unlike the WebControls in this class.
        Me.ScreenOptionsIcon = __ctrl
        __ctrl.ID = "ScreenOptionsIcon"
        ' Src is root-relative ("/images/…"), not "~/", so it does not depend on resolving the
        ' application path.
        __ctrl.Src = "/images/black-screen-options-16.png"
        __ctrl.Alt = ""
        ' The style sizes the icon to 14 by 14 pixels, adds 3px of space on its right before the
        ' link text, and shifts it down 1px.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 14px; height: 14px; border-style: none; padding-right: 3px; margin-bottom:" & _ 
            " -1px;")
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControlScreenOptionsButton builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControlScreenOptionsButton() As System.Web.UI.WebControls.LinkButton
        Dim __ctrl As System.Web.UI.WebControls.LinkButton
        __ctrl = New System.Web.UI.WebControls.LinkButton()
        ' Stored in the ScreenOptionsButton field so page code can reach the link.
        Me.ScreenOptionsButton = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ScreenOptionsButton"
        __ctrl.CssClass = "stLink"
        ' CausesValidation is off, so a click does not run page validators.
        __ctrl.CausesValidation = False
        ' The client handler returns false, which cancels the LinkButton's postback. A normal
        ' click runs OpenScreenOptions in the browser and never reaches the server.
        __ctrl.OnClientClick = "OpenScreenOptions(); return false;"
        Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlImage
        ' The icon is added as the first child, so it renders before the link text.
        __ctrl1 = Me.__BuildControlScreenOptionsIcon
        Dim __parser As System.Web.UI.IParserAccessor
        __parser = CType(__ctrl,System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        ' The literal holds the "Screen Options" caption, padded with line breaks and indentation
        ' that become part of the link's content.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            Screen Optio"& _ 
                "ns" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        "))
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControlRadComboBox1 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControlRadComboBox1() As Telerik.Web.UI.RadTextBox
        Dim __ctrl As Telerik.Web.UI.RadTextBox
        __ctrl = New Telerik.Web.UI.RadTextBox()
        ' The field and ID are RadComboBox1 even though the control is a RadTextBox. The Ajax
        ' settings refer to the ID string "RadComboBox1", so the ID must stay as it is.
        Me.RadComboBox1 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RadComboBox1"
        ' The textbox is 260 by 24 pixels, with the height set further down. The absolutely placed
        ' erase, search and loading images sit over its right edge.
        __ctrl.Width = New System.Web.UI.WebControls.Unit(260.0R, System.Web.UI.WebControls.UnitType.Pixel)
        ' Filter is written as a plain attribute through IAttributeAccessor, not as a typed
        ' property.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("Filter", "Contains")
        __ctrl.Skin = "Metro"
        ' With AutoPostBack on, a value change posts back to the server, and through
        ' RadAjaxManager that postback becomes an Ajax request triggering the RadComboBox1
        ' setting.
        __ctrl.AutoPostBack = True
        ' The client-side function showHideLoadingAnimation runs when the value changes, which
        ' happens before the postback.
        __ctrl.ClientEvents.OnValueChanged = "showHideLoadingAnimation"
        __ctrl.Height = New System.Web.UI.WebControls.Unit(24.0R, System.Web.UI.WebControls.UnitType.Pixel)
        ' The cast is needed because WebControl.TabIndex is a Short. A value of 0 leaves the
        ' control in the normal tab order.
        __ctrl.TabIndex = CType(0,Short)
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControlLoadingAnimation builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControlLoadingAnimation() As System.Web.UI.WebControls.Image
        Dim __ctrl As System.Web.UI.WebControls.Image
        __ctrl = New System.Web.UI.WebControls.Image()
        ' Stored in the LoadingAnimation field so page code can show or hide it.
        Me.LoadingAnimation = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "LoadingAnimation"
        __ctrl.BorderStyle = System.Web.UI.WebControls.BorderStyle.None
        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0.0R, System.Web.UI.WebControls.UnitType.Pixel)
        ' Static client ID mode renders the element id exactly as "LoadingAnimation", without
        ' naming-container prefixes, so client script can find it by that literal id.
        __ctrl.ClientIDMode = System.Web.UI.ClientIDMode.Static
        ' ImageUrl uses "~/", which is resolved against the application root when the page is
        ' rendered.
        __ctrl.ImageUrl = "~/images/loading.gif"
        ' Placed at right 3px, top 5px, the same offsets as SearchButton, so the two images occupy
        ' the same spot.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "position: absolute; right: 3px; top: 5px;")
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControlSearchButton builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControlSearchButton() As System.Web.UI.WebControls.ImageButton
        Dim __ctrl As System.Web.UI.WebControls.ImageButton
        __ctrl = New System.Web.UI.WebControls.ImageButton()
        ' Stored in the SearchButton field. Its ID must stay "SearchButton" because SearchButton's
        ' Ajax setting and the updated lists use that string.
        Me.SearchButton = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "SearchButton"
        __ctrl.BorderStyle = System.Web.UI.WebControls.BorderStyle.None
        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0.0R, System.Web.UI.WebControls.UnitType.Pixel)
        ' With a static client ID, the rendered id equals the server ID "SearchButton".
        __ctrl.ClientIDMode = System.Web.UI.ClientIDMode.Static
        __ctrl.ImageUrl = "~/images/black-search-16.png"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "position: absolute; right: 3px; top: 5px;")
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControlEraseButton builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControlEraseButton() As System.Web.UI.WebControls.ImageButton
        Dim __ctrl As System.Web.UI.WebControls.ImageButton
        __ctrl = New System.Web.UI.WebControls.ImageButton()
        ' Stored in the EraseButton field. Three Ajax settings list this ID, and it is also the
        ' trigger of its own setting.
        Me.EraseButton = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "EraseButton"
        __ctrl.BorderStyle = System.Web.UI.WebControls.BorderStyle.None
        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0.0R, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.ClientIDMode = System.Web.UI.ClientIDMode.Static
        __ctrl.ImageUrl = "~/images/black-clean-16.png"
        __ctrl.ToolTip = "Click to clear the search textbox"
        ' Right 23px puts the erase icon 20px further left than the search icon at right 3px, so
        ' the two icons sit side by side over the textbox's right end.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "position: absolute; right: 23px; top: 5px;")
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControlImg1 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControlImg1() As System.Web.UI.WebControls.ImageButton
        Dim __ctrl As System.Web.UI.WebControls.ImageButton
        __ctrl = New System.Web.UI.WebControls.ImageButton()
        ' Stored in the Img1 field. No Ajax setting refers to this ID.
        Me.Img1 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Img1"
        ' The image source is written as a raw src attribute, not through ImageUrl, so the path
        ' stays root-relative as written.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("src", "/images/black-information-16.png")
        ' Returning false cancels the image button's postback, so a click only runs openSearchHelp
        ' in the browser.
        __ctrl.OnClientClick = "openSearchHelp(); return false;"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("alt", "")
        ' The style fixes the icon at 16 by 16 pixels with no border and drops it 2px to line up
        ' with nearby text.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 16px; height: 16px; border-style: none; margin-bottom: -2px;")
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control87 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control87(ByVal __ctrl As System.Web.UI.Control)
        ' Writes the fixed empty-result message into whatever control is passed in. It adds only
        ' one literal and creates no server controls, so there is nothing to wire up in the
        ' target.
        Dim __parser As System.Web.UI.IParserAccessor
        __parser = CType(__ctrl,System.Web.UI.IParserAccessor)
        ' The message is one LiteralControl holding a div, padded with line breaks and spaces that
        ' are rendered as given.
        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                " & _ 
                "                                <div>No records found or you must enter some search c"& _ 
                "riteria.</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                            "))
    End Sub

    '''<summary>
    '''__BuildControl__control95 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control95() As Telerik.Web.UI.RadMenuItem
        ' Menu items are not stored in page fields, so page code can reach them only through the
        ' menu's item collection, for example by Text.
        Dim __ctrl As Telerik.Web.UI.RadMenuItem
        __ctrl = New Telerik.Web.UI.RadMenuItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        ' BaseColor is the CSS class applied while the item has focus. Every menu item builder
        ' here uses the same class.
        __ctrl.FocusedCssClass = "BaseColor"
        __ctrl.Text = "Check-In Password"
        __ctrl.ImageUrl = "~/images/black-checkin-16.png"
        ' The inline cursor style makes the item show a pointer on hover.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control96 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control96() As Telerik.Web.UI.RadMenuItem
        Dim __ctrl As Telerik.Web.UI.RadMenuItem
        __ctrl = New Telerik.Web.UI.RadMenuItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.FocusedCssClass = "BaseColor"
        ' The item text is plain display text. If page code finds items by Text, changing the
        ' wording here also breaks that lookup.
        __ctrl.Text = "Copy or Email Password Permalink"
        __ctrl.ImageUrl = "~/images/black-permalink-16.png"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control97 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control97() As Telerik.Web.UI.RadMenuItem
        Dim __ctrl As Telerik.Web.UI.RadMenuItem
        __ctrl = New Telerik.Web.UI.RadMenuItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.FocusedCssClass = "BaseColor"
        ' Built in the same pattern as the other items: skin, focus class, text, icon and pointer
        ' style.
        __ctrl.Text = "Copy or Move to Different Password List"
        __ctrl.ImageUrl = "~/images/black-copy-16.png"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control98 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control98() As Telerik.Web.UI.RadMenuItem
        Dim __ctrl As Telerik.Web.UI.RadMenuItem
        __ctrl = New Telerik.Web.UI.RadMenuItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.FocusedCssClass = "BaseColor"
        ' The Delete item is built without any confirmation setting.
        __ctrl.Text = "Delete"
        __ctrl.ImageUrl = "~/images/black-delete-16.png"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control99 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control99() As Telerik.Web.UI.RadMenuItem
        Dim __ctrl As Telerik.Web.UI.RadMenuItem
        __ctrl = New Telerik.Web.UI.RadMenuItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.FocusedCssClass = "BaseColor"
        ' Same pattern, with the calendar icon.
        __ctrl.Text = "Expire Password Now"
        __ctrl.ImageUrl = "~/images/black-calendar-16.png"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control100 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control100() As Telerik.Web.UI.RadMenuItem
        Dim __ctrl As Telerik.Web.UI.RadMenuItem
        __ctrl = New Telerik.Web.UI.RadMenuItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.FocusedCssClass = "BaseColor"
        ' Same pattern, with the self-destruct icon.
        __ctrl.Text = "Send Self Destruct Message"
        __ctrl.ImageUrl = "~/images/black-self-destruct-16.png"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control101 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control101() As Telerik.Web.UI.RadMenuItem
        Dim __ctrl As Telerik.Web.UI.RadMenuItem
        __ctrl = New Telerik.Web.UI.RadMenuItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.FocusedCssClass = "BaseColor"
        ' Same pattern, with the favorite icon.
        __ctrl.Text = "Toggle Favorite Status"
        __ctrl.ImageUrl = "~/images/black-favorite-16.png"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control102 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control102() As Telerik.Web.UI.RadMenuItem
        Dim __ctrl As Telerik.Web.UI.RadMenuItem
        __ctrl = New Telerik.Web.UI.RadMenuItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.FocusedCssClass = "BaseColor"
        ' The ampersand is literal text in the item caption.
        __ctrl.Text = "View & Compare History of Changes"
        __ctrl.ImageUrl = "~/images/black-history-16.png"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control103 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control103() As Telerik.Web.UI.RadMenuItem
        Dim __ctrl As Telerik.Web.UI.RadMenuItem
        __ctrl = New Telerik.Web.UI.RadMenuItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.FocusedCssClass = "BaseColor"
        ' Same pattern, with the view-document icon.
        __ctrl.Text = "View Documents"
        __ctrl.ImageUrl = "~/images/black-view-document-16.png"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control104 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control104() As Telerik.Web.UI.RadMenuItem
        Dim __ctrl As Telerik.Web.UI.RadMenuItem
        __ctrl = New Telerik.Web.UI.RadMenuItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.FocusedCssClass = "BaseColor"
        ' Same pattern, with the user-accounts icon.
        __ctrl.Text = "View Individual Password Permissions"
        __ctrl.ImageUrl = "~/images/black-user-accounts-16.png"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control105 builder method.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control105() As Telerik.Web.UI.RadMenuItem
        Dim __ctrl As Telerik.Web.UI.RadMenuItem
        __ctrl = New Telerik.Web.UI.RadMenuItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.FocusedCssClass = "BaseColor"
        ' Same pattern as the other items, but hidden on the next lines.
        __ctrl.Text = "View Linked Passwords"
        __ctrl.ImageUrl = "~/images/black-link-16.png"
        ' Among the menu items built here, only this one starts hidden. It stays out of the
        ' rendered menu until code sets Visible to True.
        __ctrl.Visible = False
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Return __ctrl
    End Function

End Class
End Namespace
