' Test helper: starts the site with the README's ./start on ports of its own, on a new database,
' and gives the tests a browser with a session and the database to put rows in.
Imports System.IO
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

<SetUpFixture>
Public Class Site
    Public Const Url As String = "http://127.0.0.1:8181/passwords/shared/default.aspx"
    Public Const MarkupUrl As String = "http://127.0.0.1:8181/default.aspx"
    Public Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(TestContext.CurrentContext.TestDirectory, "..", ".."))
    Private Shared server As Process

    <OneTimeSetUp>
    Public Sub StartSite()
        File.Delete(Path.Combine(Root, "site", "App_Data", "passwords.db"))
        Dim start As New ProcessStartInfo("bash", "start") With {.WorkingDirectory = Root, .UseShellExecute = False}
        start.EnvironmentVariables("PORT") = "8181"
        start.EnvironmentVariables("FASTCGI_PORT") = "9191"
        server = Process.Start(start)
        If Not PageContaining("TitleLabel", 90).Contains("TitleLabel") Then Assert.Fail("the site did not start")
    End Sub

    ' Gets the page on new sessions until it contains the text or the seconds are up; returns the last page got.
    ' A request that reaches the server while it unloads the site after a change to web.config is never
    ' answered, so each request is given up after 10 seconds.
    Public Shared Function PageContaining(text As String, seconds As Integer) As String
        Dim deadline As Date = Date.Now.AddSeconds(seconds)
        Dim page As String = ""
        Do
            Try
                Using client As New HttpClient() With {.Timeout = TimeSpan.FromSeconds(10)}
                    page = client.GetStringAsync(Url).Result
                End Using
                If page.Contains(text) Then Return page
            Catch ex As AggregateException
            End Try
            Threading.Thread.Sleep(1000)
        Loop While Date.Now < deadline
        Return page
    End Function

    <OneTimeTearDown>
    Public Sub StopSite()
        Process.Start("kill", server.Id.ToString()).WaitForExit()
        server.WaitForExit(20000)
    End Sub

    ' Runs SQL on the site's database; values are given in pairs of parameter name and value.
    Public Shared Function Sql(text As String, ParamArray values As Object()) As Object
        Using connection As New SqliteConnection("Data Source=" & Path.Combine(Root, "site", "App_Data", "passwords.db")), command As New SqliteCommand(text, connection)
            connection.Open()
            For i As Integer = 0 To values.Length - 2 Step 2
                command.Parameters.AddWithValue(CStr(values(i)), values(i + 1))
            Next
            Return command.ExecuteScalar()
        End Using
    End Function
End Class

' A session on the site: gets the page and posts it back with its own form fields.
Public Class Browser
    Private ReadOnly client As New HttpClient(New HttpClientHandler() With {.CookieContainer = New Net.CookieContainer()})
    Public Page As String = ""

    Public Function [Get](Optional url As String = Site.Url) As String
        Page = client.GetStringAsync(url).Result
        Return Page
    End Function

    ' Types the text into the search box and posts the page back, as the box's AutoPostBack does.
    Public Function Search(text As String) As String
        Return PostBack("", "", "SearchPasswordsDock$RadComboBox1", text)
    End Function

    ' Posts the form back as __doPostBack(target, argument) does, with the given fields changed.
    Public Function PostBack(target As String, argument As String, ParamArray fields As String()) As String
        Dim form As New Dictionary(Of String, String)
        For Each input As Match In Regex.Matches(Page, "<input[^>]*>")
            Dim name As Match = Regex.Match(input.Value, "name=""([^""]*)""")
            Dim type As String = Regex.Match(input.Value, "type=""([^""]*)""").Groups(1).Value
            If name.Success AndAlso type <> "image" AndAlso type <> "submit" Then form(Net.WebUtility.HtmlDecode(name.Groups(1).Value)) = Net.WebUtility.HtmlDecode(Regex.Match(input.Value, "value=""([^""]*)""").Groups(1).Value)
        Next
        form("__EVENTTARGET") = target
        form("__EVENTARGUMENT") = argument
        For i As Integer = 0 To fields.Length - 2 Step 2
            form(fields(i)) = fields(i + 1)
        Next
        Dim response As HttpResponseMessage = client.PostAsync(Site.Url, New FormUrlEncodedContent(form)).Result
        Page = response.Content.ReadAsStringAsync().Result
        Assert.That(CInt(response.StatusCode), [Is].EqualTo(200), Page)
        Return Page
    End Function
End Class
