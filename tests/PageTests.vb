' The page as the site serves it.
<TestFixture>
Public Class PageTests

    <Test>
    Public Sub ServesThePageWithItsOwnControls()
        Dim page As String = New Browser().Get()
        For Each id As String In {"id=""TitleLabel""", "RecentPasswordsGrid", "FavoritePasswordsGrid", "FavoritePasswordListsGrid", "SearchPasswordsGrid", "id=""hiddenPasswordField""", "id=""PasswordID"""}
            Assert.That(page, Does.Contain(id))
        Next
    End Sub

End Class
