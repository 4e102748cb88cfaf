' Sign-in stand-in: the larger program's sign-in is not part of this repository. At the start of
' each session this module sets Session("UserID") (DOMAIN\user) from the request's authenticated
' identity where there is one, else from the "UserID" setting of web.config, and loads that user's
' settings into the session.
Public Class SignInStandIn
    Implements IHttpModule

    Public Sub Init(application As HttpApplication) Implements IHttpModule.Init
        AddHandler application.PostAcquireRequestState, AddressOf SignIn
    End Sub

    ' Runs on each request that has a session; signs in once, on the session's first request.
    Private Sub SignIn(sender As Object, e As EventArgs)
        Dim context As HttpContext = CType(sender, HttpApplication).Context
        If context.Session Is Nothing OrElse context.Session("UserID") IsNot Nothing Then Return
        If context.User IsNot Nothing AndAlso context.User.Identity.IsAuthenticated Then
            context.Session("UserID") = context.User.Identity.Name
        Else
            context.Session("UserID") = Configuration.ConfigurationManager.AppSettings("UserID")
        End If
        PasswordStore.LoadUserSettings(context.Session)
    End Sub

    Public Sub Dispose() Implements IHttpModule.Dispose
    End Sub

End Class
