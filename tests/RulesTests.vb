' The rules that the grids' cells rest on.
<TestFixture>
Public Class RulesTests

    <Test>
    Public Sub XOREncryptionIsReversibleWithTheSameKeyAndSafeInHtml()
        ' The input holds <, & and a double quote, the characters that must not appear raw in
        ' HTML.
        Dim encrypted As String = Passwordstate.Crypto.XOREncryption("key", "p<a&ss""word")
        Assert.That(encrypted, Does.Not.Contain("<").And.Not.Contain(""""))
        ' The output is HTML-encoded, so it is decoded before XOR with the same key is applied
        ' again, and that result is decoded too.
        Dim decoded As String = Net.WebUtility.HtmlDecode(encrypted)
        Assert.That(Net.WebUtility.HtmlDecode(Passwordstate.Crypto.XOREncryption("key", decoded)), [Is].EqualTo("p<a&ss""word"))
    End Sub

    <Test>
    Public Sub FullTreePathEndsWithTheList()
        ' The list name is appended directly after the parent path's trailing backslash.
        Assert.That(New passwords_shared_default().ReturnFullTreePath("\Root\Servers\", "Web"), [Is].EqualTo("\Root\Servers\Web"))
    End Sub

End Class
