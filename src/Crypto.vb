Namespace Passwordstate

    Public NotInheritable Class Crypto

        ' XORs each character of the text with the key's characters in turn and writes each result as
        ' a numeric character reference, so the output is safe in the page's HTML. The same key
        ' reverses it: the decoded output, XORed again, gives the text.
        Public Shared Function XOREncryption(key As String, text As String) As String
            Dim result As New Text.StringBuilder()
            For i As Integer = 0 To text.Length - 1
                result.Append("&#").Append(AscW(text(i)) Xor AscW(key(i Mod key.Length))).Append(";"c)
            Next
            Return result.ToString()
        End Function

    End Class

End Namespace
