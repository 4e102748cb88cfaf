' The grid stand-in's sorting and column filtering, through the page's search results.
<TestFixture>
Public Class GridTests

    ''' <summary>
    ''' Runs once before this fixture's tests; INSERT OR IGNORE leaves rows that already exist in
    ''' place, and the ACL row gives the session's user list 3, so a search can return that list's
    ''' passwords.
    ''' </summary>
    <OneTimeSetUp>
    Public Sub AddRows()
        Site.Sql("INSERT OR IGNORE INTO PasswordLists (PasswordListID, PasswordList, TreePath) VALUES (3, 'Sorted', '\Root\')")
        Site.Sql("INSERT INTO PasswordACLs (UserID, PasswordListID) VALUES ('HALO\jsmith', 3)")
        ' Both titles contain "grid" and sort as GridAlpha before GridBeta, which gives the sort
        ' test a known order to reverse.
        Site.Sql("INSERT OR IGNORE INTO Passwords (PasswordID, PasswordListID, Title, UserName) VALUES (10, 3, 'GridAlpha', 'g'), (11, 3, 'GridBeta', 'g')")
    End Sub

    ''' <summary>
    ''' Opens a new session and loads the page before searching, because PostBack builds its form
    ''' from the inputs of the last page got.
    ''' </summary>
    Private Function Search() As Browser
        Dim browser As New Browser()
        browser.Get()
        browser.Search("grid")
        Return browser
    End Function

    <Test>
    Public Sub ClickingAHeaderTwiceSortsDescending()
        Dim browser As Browser = Search()
        ' Checks the default order first, so the reversed order seen later can only come from the
        ' two header clicks.
        Assert.That(browser.Page.IndexOf("GridAlpha"), [Is].LessThan(browser.Page.IndexOf("GridBeta")))
        ' Each postback sends the fields of the previous response, so the grid's sort state
        ' carries over: the first Sort$Title sorts ascending and the second reverses it.
        browser.PostBack("SearchPasswordsDock$SearchPasswordsGrid", "Sort$Title")
        Dim page As String = browser.PostBack("SearchPasswordsDock$SearchPasswordsGrid", "Sort$Title")
        Assert.That(page.IndexOf("GridBeta"), [Is].LessThan(page.IndexOf("GridAlpha")))
    End Sub

    <Test>
    Public Sub ColumnFilterKeepsMatchingRows()
        Dim browser As Browser = Search()
        ' Posts the Filter command with the Title column's filter box set to "beta"; the lowercase
        ' text is expected to keep GridBeta and drop GridAlpha.
        Dim page As String = browser.PostBack("SearchPasswordsDock$SearchPasswordsGrid", "Filter", "SearchPasswordsDock$SearchPasswordsGrid$Filter$Title", "beta")
        Assert.That(page, Does.Contain("GridBeta"))
        Assert.That(page, Does.Not.Contain("GridAlpha"))
    End Sub

    <Test>
    Public Sub EmptyGridShowsItsNoRecordsText()
        Dim browser As New Browser()
        browser.Get()
        ' Only a prefix of the grid's empty text is matched.
        Assert.That(browser.Search("nothing matches this"), Does.Contain("No records found or you must enter some search c"))
    End Sub

    <Test>
    Public Sub PagerShowsTheNextTenRows()
        ' 0 To 10 is inclusive, giving 11 rows with IDs 100 to 110; the "00" format pads the
        ' numbers, so PageRow09 and PageRow10 are distinct texts and neither is part of the other.
        For i As Integer = 0 To 10
            Site.Sql("INSERT INTO Passwords (PasswordID, PasswordListID, Title) VALUES (@ID, 3, @Title)", "@ID", 100 + i, "@Title", "PageRow" & i.ToString("00"))
        Next
        Dim browser As New Browser()
        browser.Get()
        ' Ten rows fit on a page, so PageRow00 to PageRow09 are shown and PageRow10 is not; Page$1
        ' then asks for the second page.
        Assert.That(browser.Search("pagerow"), Does.Contain("PageRow09").And.Not.Contain("PageRow10"))
        Dim page As String = browser.PostBack("SearchPasswordsDock$SearchPasswordsGrid", "Page$1")
        Assert.That(page, Does.Contain("PageRow10").And.Not.Contain("PageRow00"))
    End Sub

End Class
