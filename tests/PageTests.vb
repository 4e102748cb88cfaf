' The page as the site serves it.
<TestFixture>
Public Class PageTests

    <Test>
    Public Sub ServesThePageWithItsOwnControls()
        Dim page As String = New Browser().Get()
        ' Entries written as id="..." must appear as that exact attribute, while the grid names
        ' only need to appear somewhere in the page.
        For Each id As String In {"id=""TitleLabel""", "RecentPasswordsGrid", "FavoritePasswordsGrid", "FavoritePasswordListsGrid", "SearchPasswordsGrid", "id=""hiddenPasswordField""", "id=""PasswordID"""}
            Assert.That(page, Does.Contain(id))
        Next
    End Sub

    ' src/default.aspx, compiled by the server at run time: the alert without list permissions, else the Recent Passwords dock.
    <Test>
    Public Sub MarkupShowsTheAlertWithoutListPermissionsElseRecentPasswords()
        ' INSERT OR IGNORE keeps list 1 and its password in place if they already exist.
        Site.Sql("INSERT OR IGNORE INTO PasswordLists (PasswordListID, PasswordList, TreePath) VALUES (1, 'Servers', '\Root\')")
        Site.Sql("INSERT OR IGNORE INTO Passwords (PasswordID, PasswordListID, Title) VALUES (1, 1, 'MineTitle')")
        ' Moves the user's ACL and recent rows to 'away' instead of deleting them, so the Finally
        ' block can give them back.
        Site.Sql("UPDATE PasswordACLs SET UserID = 'away' WHERE UserID = 'HALO\jsmith'")
        Site.Sql("UPDATE RecentPasswords SET UserID = 'away' WHERE UserID = 'HALO\jsmith'")
        Dim browser As New Browser()
        Try
            ' With no ACLs the alert is expected to replace the Recent Passwords dock.
            Assert.That(browser.Get(Site.MarkupUrl), Does.Contain("You do not have access to any Password Lists").And.Not.Contain("RecentPasswordsGrid"))
            ' One ACL is enough to show the dock, which still has no recent rows.
            Site.Sql("INSERT INTO PasswordACLs (UserID, PasswordListID) VALUES ('HALO\jsmith', 1)")
            Assert.That(browser.Get(Site.MarkupUrl), Does.Contain("You have no Recent Passwords.").And.Not.Contain("do not have access"))
            ' A single recent row makes the grid render its first row, r0.
            Site.Sql("INSERT INTO RecentPasswords VALUES ('HALO\jsmith', 1, '2026-01-03')")
            Assert.That(browser.Get(Site.MarkupUrl), Does.Contain("RecentPasswordsGrid_r0").And.Not.Contain("no Recent Passwords"))
        Finally
            ' Deletes the rows this test added before moving the parked rows back; in the other
            ' order, these deletes would also remove the restored rows.
            Site.Sql("DELETE FROM PasswordACLs WHERE UserID = 'HALO\jsmith'")
            Site.Sql("DELETE FROM RecentPasswords WHERE UserID = 'HALO\jsmith'")
            Site.Sql("UPDATE PasswordACLs SET UserID = 'HALO\jsmith' WHERE UserID = 'away'")
            Site.Sql("UPDATE RecentPasswords SET UserID = 'HALO\jsmith' WHERE UserID = 'away'")
        End Try
    End Sub

    ' A user ID with a quote, set in web.config for the sign-in stand-in, stays inside the page script's string.
    <Test>
    Public Sub SessionValuesStayInsideThePageScriptStrings()
        Dim config As String = IO.Path.Combine(Site.Root, "site", "web.config")
        Dim original As String = IO.File.ReadAllText(config)
        Try
            ' Puts a single quote into the user ID the site reads from its web.config.
            IO.File.WriteAllText(config, original.Replace("HALO\jsmith", "HALO\o'brien"))
            Assert.That(Site.PageContaining("var UserID = 'HALO¿o", 30), Does.Contain("var UserID = 'HALO¿o\u0027brien';"))
        Finally
            IO.File.WriteAllText(config, original)
            ' Waits until the restored user ID is served again, so later tests do not hit the site
            ' while it reloads.
            Site.PageContaining("var UserID = 'HALO¿jsmith", 30)
        End Try
    End Sub

End Class
