' Code-behind of the home page (~/passwords/shared/default.aspx): the controls that the compiled
' page class assigns, and the members it calls. The grids are fed from PasswordStore for the
' signed-in user in Session("UserID").
Imports Telerik.Web.UI

Public Class passwords_shared_default
    Inherits System.Web.UI.Page
    Implements SessionState.IRequiresSessionState, IHttpAsyncHandler

    ' The runtime's VB page class for the Async="true" markup (default.aspx) declares IHttpAsyncHandler
    ' but writes these two methods without Implements clauses; it reuses this mapping.
    Public Overridable Function BeginProcessRequest(context As HttpContext, cb As AsyncCallback, extraData As Object) As IAsyncResult Implements IHttpAsyncHandler.BeginProcessRequest
        Return AsyncPageBeginProcessRequest(context, cb, extraData)
    End Function

    ''' <summary>
    ''' Completes the request begun above and rethrows any exception raised while the page ran.
    ''' </summary>
    Public Overridable Sub EndProcessRequest(result As IAsyncResult) Implements IHttpAsyncHandler.EndProcessRequest
        AsyncPageEndProcessRequest(result)
    End Sub

    ''' <summary>
    ''' WithEvents lets the Handles clauses below bind to these controls; each field name has to
    ''' match the control ID in the markup to be assigned.
    ''' </summary>
    Protected WithEvents litHead As Literal
    Protected WithEvents Head1 As HtmlHead
    Protected WithEvents form1 As HtmlForm
    Protected WithEvents RadCodeBlock1 As RadCodeBlock
    Protected WithEvents RadCodeBlock4 As RadCodeBlock
    Protected WithEvents RadScriptManager1 As RadScriptManager
    Protected WithEvents RadFilter1 As RadFilter
    Protected WithEvents RadAjaxManager1 As RadAjaxManager
    Protected WithEvents MainPanel As RadAjaxPanel
    Protected WithEvents PasswordsPanel As RadAjaxPanel
    Protected WithEvents RecentPasswordsPanel As RadAjaxPanel
    Protected WithEvents FavoritesPanel As RadAjaxPanel
    Protected WithEvents FavoritePasswordListsPanel As RadAjaxPanel
    Protected WithEvents ChartPanel As RadAjaxPanel
    Protected WithEvents TitleLabel As Label
    Protected WithEvents StatisticsLabel As Label
    Protected WithEvents ScreenOptionsIcon As HtmlImage
    Protected WithEvents ScreenOptionsButton As LinkButton
    ''' <summary>
    ''' Despite its name this is a text box, and its Text is the search term that
    ''' SearchPasswordsGrid_NeedDataSource reads.
    ''' </summary>
    Protected WithEvents RadComboBox1 As RadTextBox
    Protected WithEvents LoadingAnimation As Image
    Protected WithEvents Image2 As Image
    Protected WithEvents Image3 As Image
    Protected WithEvents Image4 As Image
    Protected WithEvents Image7 As Image
    Protected WithEvents SearchButton As ImageButton
    Protected WithEvents EraseButton As ImageButton
    Protected WithEvents Img1 As ImageButton
    Protected WithEvents RadDockLayout1 As RadDockLayout
    Protected WithEvents RadDockColumn1 As HtmlTableCell
    Protected WithEvents RadDockColumn2 As HtmlTableCell
    Protected WithEvents Zone1 As RadDockZone
    Protected WithEvents Zone2 As RadDockZone
    Protected WithEvents Zone3 As RadDockZone
    Protected WithEvents Zone4 As RadDockZone
    Protected WithEvents SearchPasswordsDock As RadDock
    Protected WithEvents RecentPasswordsDock As RadDock
    Protected WithEvents FavoritePasswordsDock As RadDock
    Protected WithEvents FavoritePasswordListsDock As RadDock
    Protected WithEvents outerPageContainer As HtmlGenericControl
    Protected WithEvents SearchResults_Div As HtmlGenericControl
    Protected WithEvents RecentPasswords_Div As HtmlGenericControl
    Protected WithEvents Favorites_Div As HtmlGenericControl
    Protected WithEvents FavoritePasswordLists_Div As HtmlGenericControl
    Protected WithEvents Statistics_Div As HtmlGenericControl
    Protected WithEvents SearchPasswordsGrid As RadGrid
    Protected WithEvents RecentPasswordsGrid As RadGrid
    Protected WithEvents FavoritePasswordsGrid As RadGrid
    Protected WithEvents FavoritePasswordListsGrid As RadGrid
    Protected WithEvents graphType As TextBox
    Protected WithEvents graphStacked As TextBox
    Protected WithEvents graphStyle As TextBox
    Protected WithEvents TheValue As TextBox
    Protected WithEvents ObjectID As TextBox
    Protected WithEvents ObjectValue As TextBox
    ''' <summary>
    ''' AddAuditEvent reads the password ID from this box's posted text rather than from a grid row.
    ''' </summary>
    Protected WithEvents PasswordID As TextBox
    Protected WithEvents GetValueButton As LinkButton
    Protected WithEvents OneTimeAccessButton As LinkButton
    Protected WithEvents RefreshChartButton As LinkButton
    Protected WithEvents hiddenPasswordField As HtmlInputHidden
    Protected WithEvents AddAuditLink As HtmlAnchor

    ' The page's literal HTML lives in a compiled string resource that is not part of this source.
    ' These stand in for the page's reads of it, so that those pieces of the page render nothing.
    Protected Shadows Function ReadStringResource() As Object
        Return Nothing
    End Function

    Protected Shadows Sub SetStringResourcePointer(stringResourcePointer As Object, maxResourceOffset As Integer)
    End Sub

    Protected Shadows Function CreateResourceBasedLiteralControl(offset As Integer, size As Integer, fAsciiOnly As Boolean) As LiteralControl
        Return New LiteralControl()
    End Function

    Protected Shadows Sub WriteUTF8ResourceString(output As HtmlTextWriter, offset As Integer, size As Integer, fAsciiOnly As Boolean)
    End Sub

    ' Mono's System.Web has no Control.ValidateRequestMode, which the page class sets; the request is
    ' validated as Mono's pages do.
    Public Shadows Property ValidateRequestMode As ValidateRequestMode

    Private ReadOnly Property UserID As String
        Get
            ' CStr of a missing session entry gives Nothing, so every query below then receives a
            ' null user ID rather than an exception.
            Return CStr(Session("UserID"))
        End Get
    End Property

    ' The path of the folders that hold a password list, followed by the list itself.
    Public Function ReturnFullTreePath(TreePath As String, PasswordList As String) As String
        ' TrimEnd strips every trailing backslash before exactly one is added back, so
        ' "Root\Servers\" or "Root\Servers\\" with "Web" both give "Root\Servers\Web"; an empty
        ' TreePath gives "\Web", and a null TreePath throws.
        Return TreePath.TrimEnd("\"c) & "\" & PasswordList
    End Function

    ' The URL as the argument of a javascript: link's single-quoted script string, inside an href
    ' attribute. Encodes for three layers, innermost first: JavaScriptStringEncode escapes quotes and
    ' backslashes for the script string; doubling % to %25 survives the percent-decoding a browser
    ' applies to javascript: URLs, so "a%20b" reaches the script as "a%20b"; HtmlEncode protects the
    ' href attribute.
    Public Function EncodeJavaScriptLinkArgument(URL As Object) As String
        ' Convert.ToString yields an empty string for Nothing or DBNull, so a missing URL becomes
        ' an empty argument. As an example of the % step, "50%off" is written as "50%25off", and
        ' the browser's decoding returns it to "50%off".
        Return HttpUtility.HtmlEncode(HttpUtility.JavaScriptStringEncode(Convert.ToString(URL, Globalization.CultureInfo.InvariantCulture)).Replace("%", "%25"))
    End Function

    Public Function MaskPassword(Password As String) As String
        ' The result is the same eight asterisks for any input, including an empty string, so the
        ' displayed mask never varies with the password.
        Return New String("*"c, 8)
    End Function

    Public Function GetPasswordStrengthText2(Password As String) As String
        ' The score runs from 0 to 6: one point each for reaching 8 and 12 characters, then one
        ' for each character class present. "abc123" scores 0 + lower + digit = 2, so it is Weak;
        ' "Passw0rd!x12" scores 2 + 4 = 6, so it is Strong. A null password throws here.
        Dim score As Integer = If(Password.Length >= 8, 1, 0) + If(Password.Length >= 12, 1, 0)
        ' Anything that is neither letter nor digit, a space included, counts as a symbol.
        For Each characterClass As Func(Of Char, Boolean) In {AddressOf Char.IsLower, AddressOf Char.IsUpper, AddressOf Char.IsDigit, Function(c) Not Char.IsLetterOrDigit(c)}
            If Password.Any(characterClass) Then score += 1
        Next
        Return If(score <= 2, "Weak", If(score <= 4, "Medium", "Strong"))
    End Function

    ' The strength image, or the weak one where the password falls short of its list's policy.
    Public Function GetPasswordStrengthImage(Password As String, MinimumLowerCaseCharacters As String, MinimumNumericCharacters As String, MinimumSymbolCharacters As String, MinimumUpperCaseCharacters As String, PreferredPasswordLength As String, RequiresUpperAndLowerCase As String, CalculationWeightings As String) As String
        ' Val reads the leading number of each policy string and gives 0 for an empty or
        ' non-numeric one, so a blank field imposes no minimum. For example, with a minimum of "2"
        ' upper-case characters, "Abc12345" has only one and fails the policy.
        Dim meetsPolicy As Boolean = Password.Count(AddressOf Char.IsLower) >= Val(MinimumLowerCaseCharacters) AndAlso
            Password.Count(AddressOf Char.IsUpper) >= Val(MinimumUpperCaseCharacters) AndAlso
            Password.Count(AddressOf Char.IsDigit) >= Val(MinimumNumericCharacters) AndAlso
            Password.Count(Function(c) Not Char.IsLetterOrDigit(c)) >= Val(MinimumSymbolCharacters) AndAlso
            Password.Length >= Val(PreferredPasswordLength) AndAlso
            (Val(RequiresUpperAndLowerCase) = 0 OrElse (Password.Any(AddressOf Char.IsLower) AndAlso Password.Any(AddressOf Char.IsUpper)))
        ' A password that passes the policy gets its own rating, as in
        ' ~/images/strength-medium.png. A failing one always gets the weak image, whatever its
        ' score.
        Return "~/images/strength-" & If(meetsPolicy, GetPasswordStrengthText2(Password), "Weak").ToLowerInvariant() & ".png"
    End Function

    Private Sub RecentPasswordsGrid_NeedDataSource(sender As Object, e As GridNeedDataSourceEventArgs) Handles RecentPasswordsGrid.NeedDataSource
        ' RadGrid raises NeedDataSource whenever it needs rows, including after Rebind, so each
        ' grid's data is fetched for the current session user at that moment.
        RecentPasswordsGrid.DataSource = PasswordStore.RecentPasswords(UserID)
    End Sub

    Private Sub FavoritePasswordsGrid_NeedDataSource(sender As Object, e As GridNeedDataSourceEventArgs) Handles FavoritePasswordsGrid.NeedDataSource
        FavoritePasswordsGrid.DataSource = PasswordStore.FavoritePasswords(UserID)
    End Sub

    Private Sub FavoritePasswordListsGrid_NeedDataSource(sender As Object, e As GridNeedDataSourceEventArgs) Handles FavoritePasswordListsGrid.NeedDataSource
        FavoritePasswordListsGrid.DataSource = PasswordStore.FavoritePasswordLists(UserID)
    End Sub

    Private Sub SearchPasswordsGrid_NeedDataSource(sender As Object, e As GridNeedDataSourceEventArgs) Handles SearchPasswordsGrid.NeedDataSource
        ' The term is read when the grid binds, so the search handlers below only need to change
        ' or submit the text and then call Rebind.
        SearchPasswordsGrid.DataSource = PasswordStore.SearchPasswords(UserID, RadComboBox1.Text)
    End Sub

    Private Sub SearchButton_Click(sender As Object, e As ImageClickEventArgs) Handles SearchButton.Click
        SearchPasswordsGrid.Rebind()
    End Sub

    Private Sub RadComboBox1_TextChanged(sender As Object, e As EventArgs) Handles RadComboBox1.TextChanged
        SearchPasswordsGrid.Rebind()
    End Sub

    Private Sub EraseButton_Click(sender As Object, e As ImageClickEventArgs) Handles EraseButton.Click
        ' The text is cleared before Rebind so that the search runs again with an empty term.
        RadComboBox1.Text = ""
        SearchPasswordsGrid.Rebind()
    End Sub

    Protected Sub RecentPasswordsRadMenu_ItemClick(sender As Object, e As RadMenuEventArgs)
        PasswordMenuItemClick(sender, e)
    End Sub

    Protected Sub FavoritePasswordsRadMenu_ItemClick(sender As Object, e As RadMenuEventArgs)
        PasswordMenuItemClick(sender, e)
    End Sub

    Protected Sub SearchPasswordsRadMenu_ItemClick(sender As Object, e As RadMenuEventArgs)
        PasswordMenuItemClick(sender, e)
    End Sub

    Protected Sub FavoritePasswordListsMenu_ItemClick(sender As Object, e As RadMenuEventArgs)
        ' The menu sits inside a grid row, so its naming container is that row's GridDataItem; the
        ' cast throws if the menu is placed anywhere else.
        Dim row As GridDataItem = CType(CType(sender, Control).NamingContainer, GridDataItem)
        ' Only this item changes data; any other text falls through and only causes the grids to
        ' be rebound.
        If e.Item.Text = "Toggle Favorite Status" Then
            Dim listID As Object = row.GetDataKeyValue("PasswordListID")
            ' The toggle works by deleting first; when the delete reports zero, the list was not a
            ' favorite, so it is inserted instead. Each click therefore flips the state without a
            ' separate lookup.
            If PasswordStore.Change("DELETE FROM FavoritePasswordLists WHERE UserID = @UserID AND PasswordListID = @PasswordListID", "@UserID", UserID, "@PasswordListID", listID) = 0 Then
                PasswordStore.Change("INSERT INTO FavoritePasswordLists (UserID, PasswordListID) VALUES (@UserID, @PasswordListID)", "@UserID", UserID, "@PasswordListID", listID)
            End If
        End If
        RebindGrids()
    End Sub

    ' Carries out the row menu items that change data on this page; the others open screens of the
    ' larger program from the page's client script.
    Private Sub PasswordMenuItemClick(sender As Object, e As RadMenuEventArgs)
        Dim row As GridDataItem = CType(CType(sender, Control).NamingContainer, GridDataItem)
        ' This needs PasswordID among the grid's DataKeyNames; each of the four password grids
        ' routes its menu here.
        Dim id As Object = row.GetDataKeyValue("PasswordID")
        ' Items are matched on their exact display text, so renaming a menu item in the markup
        ' without changing it here silently stops its action.
        Select Case e.Item.Text
            Case "Toggle Favorite Status"
                ' This uses the same delete-then-insert toggle as the favorite lists, here on
                ' FavoritePasswords.
                If PasswordStore.Change("DELETE FROM FavoritePasswords WHERE UserID = @UserID AND PasswordID = @PasswordID", "@UserID", UserID, "@PasswordID", id) = 0 Then
                    PasswordStore.Change("INSERT INTO FavoritePasswords (UserID, PasswordID) VALUES (@UserID, @PasswordID)", "@UserID", UserID, "@PasswordID", id)
                End If
            Case "Delete", "Unlink & Delete Password"
                PasswordStore.Change("DELETE FROM Passwords WHERE PasswordID = @PasswordID", "@PasswordID", id)
            Case "Expire Password Now"
                ' SQLite's date('now') gives the current UTC date, so the password counts as
                ' expired from today.
                PasswordStore.Change("UPDATE Passwords SET ExpiryDate = date('now') WHERE PasswordID = @PasswordID", "@PasswordID", id)
            Case "Check-In Password"
                ' This clears all three check-out columns together, so no half-checked-out state
                ' is left behind.
                PasswordStore.Change("UPDATE Passwords SET CheckOutUserID = NULL, CheckOutUserName = NULL, CheckInAt = NULL WHERE PasswordID = @PasswordID", "@PasswordID", id)
            Case "Unlink Password"
                PasswordStore.Change("UPDATE Passwords SET LinkID = NULL WHERE PasswordID = @PasswordID", "@PasswordID", id)
        End Select
        ' Every grid is refreshed because one row can appear in several of them; a favorite
        ' toggled from the recent grid must also show up or disappear in the favorites grid.
        RebindGrids()
    End Sub

    Private Sub RebindGrids()
        ' Each Rebind raises that grid's NeedDataSource above, which queries the store again.
        For Each grid As RadGrid In {RecentPasswordsGrid, FavoritePasswordsGrid, FavoritePasswordListsGrid, SearchPasswordsGrid}
            grid.Rebind()
        Next
    End Sub

    Protected Sub AddAuditEvent(sender As Object, e As EventArgs)
        ' The event time is taken on the database side with SQLite's datetime('now'), in UTC. An
        ' empty PasswordID box is stored as an empty string, not as NULL.
        PasswordStore.Change("INSERT INTO AuditEvents (UserID, PasswordID, EventTime) VALUES (@UserID, @PasswordID, datetime('now'))", "@UserID", UserID, "@PasswordID", PasswordID.Text)
    End Sub

End Class
