' The signed-in user's rights, as the page's markup (src/default.aspx) asks for them.
Namespace PasswordFramework

    Public NotInheritable Class SecurityHelper

        ' True when the signed-in user has permissions on at least one password list.
        Public Shared Function CurrentUserHasPasswordListAccess() As Boolean
            Return PasswordStore.HasPasswordListAccess(CStr(HttpContext.Current.Session("UserID")))
        End Function

    End Class

End Namespace
