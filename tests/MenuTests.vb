' The row menu items that change data, on the newest recent password (the first row).
<TestFixture>
Public Class MenuTests

    <Test>
    Public Sub ExpireCheckInAndDeleteChangeThatRowsPassword()
        ' CheckOutUserID is filled so that the check-in item has a value to clear.
        Site.Sql("INSERT INTO Passwords (PasswordID, PasswordListID, Title, CheckOutUserID) VALUES (20, 1, 'MenuRow', 'HALO\jsmith')")
        ' The row is given a late date so it sorts first among the user's recent passwords and
        ' becomes row r0, which the menu target names.
        Site.Sql("INSERT INTO RecentPasswords VALUES ('HALO\jsmith', 20, '2027-01-01')")
        Dim browser As New Browser()
        Assert.That(browser.Get(), Does.Contain("MenuRow"))
        ' The asserts after each item show its effect: after "0:4" the row has an expiry date,
        ' after "0:0" it is no longer checked out, and after "0:3" it is gone. Delete comes last
        ' because the earlier items need the row to exist.
        browser.PostBack("RecentPasswordsDock$RecentPasswordsGrid$r0$RecentPasswordsRadMenu", "0:4")
        Assert.That(Site.Sql("SELECT ExpiryDate FROM Passwords WHERE PasswordID = 20"), [Is].Not.InstanceOf(Of DBNull)())
        browser.PostBack("RecentPasswordsDock$RecentPasswordsGrid$r0$RecentPasswordsRadMenu", "0:0")
        Assert.That(Site.Sql("SELECT CheckOutUserID FROM Passwords WHERE PasswordID = 20"), [Is].InstanceOf(Of DBNull)())
        Dim page As String = browser.PostBack("RecentPasswordsDock$RecentPasswordsGrid$r0$RecentPasswordsRadMenu", "0:3")
        Assert.That(Site.Sql("SELECT count(*) FROM Passwords WHERE PasswordID = 20"), [Is].EqualTo(0))
        Assert.That(page, Does.Not.Contain("MenuRow"))
    End Sub

End Class
