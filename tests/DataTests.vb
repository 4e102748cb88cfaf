' The grids and search, for the signed-in user (HALO\jsmith in web.config), with rows put into the database.
<TestFixture>
Public Class DataTests

    ''' <summary>
    ''' The signed-in user gets an ACL only on list 1, so passwords 1 and 3 are permitted to them,
    ''' while passwords 2 and 4 sit on list 2, which only the other account may see; every test
    ''' below relies on that split.
    ''' </summary>
    <OneTimeSetUp>
    Public Sub AddRows()
        Site.Sql("INSERT OR IGNORE INTO PasswordLists (PasswordListID, PasswordList, TreePath) VALUES (1, 'Servers', '\Root\'), (2, 'Secret', '\Root\')")
        Site.Sql("INSERT INTO PasswordACLs (UserID, PasswordListID) VALUES ('HALO\jsmith', 1), ('HALO\other', 2)")
        Site.Sql("INSERT OR IGNORE INTO Passwords (PasswordID, PasswordListID, Title, UserName) VALUES (1, 1, 'MineTitle', 'mineuser'), (2, 2, 'OtherTitle', 'otheruser'), (3, 1, 'FindMine', 'x'), (4, 2, 'FindOther', 'y')")
        ' There is one recent entry on each list, so the recent grid must show the entry on list 1
        ' and drop the one on list 2.
        Site.Sql("INSERT INTO RecentPasswords VALUES ('HALO\jsmith', 1, '2026-01-01'), ('HALO\jsmith', 2, '2026-01-02')")
    End Sub

    <Test>
    Public Sub RecentPasswordsShowOnlyListsTheUserHasPermissionsOn()
        Dim page As String = New Browser().Get()
        Assert.That(page, Does.Contain("MineTitle"))
        Assert.That(page, Does.Not.Contain("OtherTitle"))
    End Sub

    <Test>
    Public Sub SearchFindsTheUsersMatchingPasswordsOnly()
        Dim browser As New Browser()
        ' The first page must not show FindMine, so its appearance after the search can only come
        ' from the search.
        Assert.That(browser.Get(), Does.Not.Contain("FindMine"))
        Dim page As String = browser.Search("find")
        Assert.That(page, Does.Contain("FindMine"))
        Assert.That(page, Does.Not.Contain("FindOther"))
        ' An image button's click is posted as its name with .x and .y fields, as browsers send
        ' it; after the erase click, the earlier search results must be gone.
        Assert.That(browser.PostBack("", "", "SearchPasswordsDock$EraseButton.x", "1", "SearchPasswordsDock$EraseButton.y", "1"), Does.Not.Contain("FindMine"))
    End Sub

    <Test>
    Public Sub RowMenuToggleFavoriteChangesThatRowsPassword()
        Dim browser As New Browser()
        browser.Get()
        Dim before As Long = Site.Sql("SELECT count(*) FROM FavoritePasswords WHERE UserID = 'HALO\jsmith' AND PasswordID = 1")
        ' The target is the row menu in row r0, the only recent row the user may see (password 1).
        ' The argument "0:6" is the path of indexes that RadMenu.RaisePostBackEvent walks, meaning
        ' the seventh child of the first item.
        Dim page As String = browser.PostBack("RecentPasswordsDock$RecentPasswordsGrid$r0$RecentPasswordsRadMenu", "0:6")
        ' The toggle flips the favorite, so a count of 0 before must become 1 after, and 1 must
        ' become 0.
        Assert.That(Site.Sql("SELECT count(*) FROM FavoritePasswords WHERE UserID = 'HALO\jsmith' AND PasswordID = 1"), [Is].EqualTo(1 - before))
    End Sub

    <Test>
    Public Sub AuditClickAddsOneAuditRow()
        Dim browser As New Browser()
        browser.Get()
        Dim before As Long = Site.Sql("SELECT count(*) FROM AuditEvents WHERE PasswordID = 1")
        ' The password to audit is sent as a PasswordID form field, and the count before and after
        ' must differ by exactly one row.
        browser.PostBack("AddAuditLink", "", "PasswordID", "1")
        Assert.That(Site.Sql("SELECT count(*) FROM AuditEvents WHERE UserID = 'HALO\jsmith' AND PasswordID = 1"), [Is].EqualTo(before + 1))
    End Sub

    <Test>
    Public Sub NewSessionLoadsTheUsersSettings()
        ' A fresh Browser is expected to start a new session, in which the page reads this
        ' settings row and writes the 4242 timeout into its script and links the tour.
        Site.Sql("INSERT OR REPLACE INTO UserSettings (UserID, AutoHidePasswords, ShowTour, DisableGuidedTour) VALUES ('HALO\jsmith', '4242', 1, 0)")
        Dim page As String = New Browser().Get()
        ' The settings row is deleted before the assert, so a failing check does not leave it
        ' behind for the other tests.
        Site.Sql("DELETE FROM UserSettings")
        Assert.That(page, Does.Contain("timeOutValue = parseInt(4242").And.Contain("viewtour.aspx"))
    End Sub

    <Test>
    Public Sub FavoritePasswordListsShowOnlyPermittedListsAndToggleOff()
        Site.Sql("INSERT INTO FavoritePasswordLists VALUES ('HALO\jsmith', 1), ('HALO\jsmith', 2)")
        Dim browser As New Browser()
        Dim page As String = browser.Get()
        ' The check is limited to the text from this grid's client id onward, so list names that
        ' appear earlier in the page do not count.
        Dim grid As String = page.Substring(page.IndexOf("FavoritePasswordListsDock_FavoritePasswordListsGrid"))
        Assert.That(grid, Does.Contain("Servers").And.Not.Contain("Secret"))
        ' This posts the first child of the first menu item on row r0, which is list 1, the only
        ' permitted favorite list, and its favorite row must then be gone.
        browser.PostBack("FavoritePasswordListsDock$FavoritePasswordListsGrid$r0$FavoritePasswordListsRadMenu", "0:0")
        Assert.That(Site.Sql("SELECT count(*) FROM FavoritePasswordLists WHERE PasswordListID = 1"), [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub FavoritePasswordsShowOnlyPermittedPasswords()
        Site.Sql("INSERT INTO FavoritePasswords (UserID, PasswordID) VALUES ('HALO\jsmith', 1), ('HALO\jsmith', 2)")
        Dim page As String = New Browser().Get()
        Dim start As Integer = page.IndexOf("FavoritePasswordsDock_FavoritePasswordsGrid")
        ' The slice ends where the favorite lists dock begins, so that dock must come after this
        ' grid in the page; otherwise the length is negative and Substring throws.
        Dim grid As String = page.Substring(start, page.IndexOf("FavoritePasswordListsDock") - start)
        Assert.That(grid, Does.Contain("MineTitle").And.Not.Contain("OtherTitle"))
    End Sub

End Class
