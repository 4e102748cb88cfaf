' The home page's data: a SQLite database under the site's App_Data, opened through
' Mono.Data.Sqlite with the "Passwords" connection string of web.config, and created from
' App_Data/schema.sql when its file is missing. Every grid reads only the password lists
' on which the user has a row in PasswordACLs.
Imports System.Configuration
Imports System.IO
Imports Mono.Data.Sqlite

Public NotInheritable Class PasswordStore

    ''' <summary>
    ''' Ends with a space so callers can append a WHERE, ORDER BY or further JOIN straight after it.
    ''' The inner join on PasswordACLs drops passwords on lists the user has no row for, and the
    ''' left join leaves FavoritePasswordID null when the password is not one of the user's
    ''' favourites.
    ''' </summary>
    Private Const PasswordColumns As String =
        "SELECT p.PasswordID, p.PasswordListID, l.PasswordList, p.Title, p.Description, p.UserName, p.Password, p.URL, " &
        "l.TreePath, p.Notes, f.FavoritePasswordID, p.DocumentID, p.LinkID, a.PasswordACLID, a.Permissions, p.ImageFileName, " &
        "l.ImageFileName AS PL_ImageFileName, p.AccountType, l.ProvideAccessReason, p.ExpiryDate, l.MinimumLowerCaseCharacters, " &
        "l.MinimumNumericCharacters, l.MinimumSymbolCharacters, l.MinimumUpperCaseCharacters, l.PreferredPasswordLength, " &
        "l.RequiresUpperAndLowerCase, l.CalculationWeightings, l.PrivatePasswordList, l.PasswordResetEnabled, p.ScriptID, " &
        "p.CheckInAt, l.RequiresCheckOut, p.CheckOutUserID, p.CheckOutUserName, l.ChangeOnCheckin, l.PropagatePermissions, " &
        "l.HidePasswords FROM Passwords p JOIN PasswordLists l ON l.PasswordListID = p.PasswordListID " &
        "JOIN PasswordACLs a ON a.PasswordListID = p.PasswordListID AND a.UserID = @UserID " &
        "LEFT JOIN FavoritePasswords f ON f.PasswordID = p.PasswordID AND f.UserID = @UserID "

    ''' <summary>
    ''' Returns an open connection that the caller must dispose.
    ''' </summary>
    Public Shared Function Open() As SqliteConnection
        Dim dataDirectory As String = Path.Combine(HttpRuntime.AppDomainAppPath, "App_Data")
        ' The placeholder is replaced by the App_Data path plus a trailing separator, so a data
        ' source of "|DataDirectory|x.db" becomes that folder's x.db.
        Dim connectionString As String = ConfigurationManager.ConnectionStrings("Passwords").ConnectionString.Replace("|DataDirectory|", dataDirectory & Path.DirectorySeparatorChar)
        Dim databaseFile As String = New SqliteConnectionStringBuilder(connectionString).DataSource
        ' Checked before Open, because opening SQLite creates a missing file and the check would
        ' then never be true.
        Dim isNew As Boolean = Not File.Exists(databaseFile)
        Dim connection As New SqliteConnection(connectionString)
        connection.Open()
        ' The schema script runs on this same connection, with no parameters.
        If isNew Then Execute(connection, File.ReadAllText(Path.Combine(dataDirectory, "schema.sql")))
        Return connection
    End Function

    ''' <summary>
    ''' Returns the number of rows the statement changed.
    ''' </summary>
    Private Shared Function Execute(connection As SqliteConnection, sql As String, ParamArray values As Object()) As Integer
        Using command As SqliteCommand = CreateCommand(connection, sql, values)
            Return command.ExecuteNonQuery()
        End Using
    End Function

    ' Values are given in pairs of parameter name and value.
    Private Shared Function CreateCommand(connection As SqliteConnection, sql As String, values As Object()) As SqliteCommand
        Dim command As New SqliteCommand(sql, connection)
        ' With pairs {"@UserID", "u1"} only i = 0 runs. An odd trailing name is ignored, and an
        ' empty array adds no parameters.
        For i As Integer = 0 To values.Length - 2 Step 2
            ' Nothing becomes DBNull, so the parameter is SQL NULL. SearchPasswords relies on this
            ' for @Text.
            command.Parameters.AddWithValue(CStr(values(i)), If(values(i + 1), DBNull.Value))
        Next
        Return command
    End Function

    ''' <summary>
    ''' Each query opens its own connection, which is closed when the method returns.
    ''' </summary>
    Private Shared Function Query(sql As String, ParamArray values As Object()) As DataTable
        Using connection As SqliteConnection = Open(), command As SqliteCommand = CreateCommand(connection, sql, values)
            ' Without constraints: the joined rows carry nulls in columns that are keys of their own tables.
            Dim table As New DataTable()
            Dim tables As New DataSet() With {.EnforceConstraints = False}
            tables.Tables.Add(table)
            ' Load reads every row before the reader and connection are disposed, so the returned
            ' table stays usable.
            table.Load(command.ExecuteReader())
            Return table
        End Using
    End Function

    ''' <summary>
    ''' Runs one statement on a fresh connection and returns the changed row count.
    ''' </summary>
    Public Shared Function Change(sql As String, ParamArray values As Object()) As Integer
        Using connection As SqliteConnection = Open()
            Return Execute(connection, sql, values)
        End Using
    End Function

    Public Shared Function RecentPasswords(userID As String) As DataTable
        ' Grouping by PasswordID gives one row per password, so repeated accesses do not repeat
        ' it, and the newest access comes first.
        Return Query(PasswordColumns & "JOIN (SELECT PasswordID, MAX(AccessedAt) AS LastAccess FROM RecentPasswords WHERE UserID = @UserID GROUP BY PasswordID) r " &
                     "ON r.PasswordID = p.PasswordID ORDER BY r.LastAccess DESC", "@UserID", userID)
    End Function

    Public Shared Function FavoritePasswords(userID As String) As DataTable
        ' A non-null FavoritePasswordID means the left join found this user's favourite row.
        Return Query(PasswordColumns & "WHERE f.FavoritePasswordID IS NOT NULL ORDER BY p.Title", "@UserID", userID)
    End Function

    ' Passwords whose title, user name, description, web address or notes contain the text; none for no text.
    Public Shared Function SearchPasswords(userID As String, text As String) As DataTable
        ' Blank text becomes NULL, so "@Text IS NOT NULL" is false and no rows come back.
        If String.IsNullOrWhiteSpace(text) Then text = Nothing
        ' lower on both sides makes the match case-insensitive. instr returns a 1-based position
        ' or 0, and a NULL column yields NULL, which never matches.
        Return Query(PasswordColumns & "WHERE @Text IS NOT NULL AND (instr(lower(p.Title), lower(@Text)) > 0 OR instr(lower(p.UserName), lower(@Text)) > 0 " &
                     "OR instr(lower(p.Description), lower(@Text)) > 0 OR instr(lower(p.URL), lower(@Text)) > 0 OR instr(lower(p.Notes), lower(@Text)) > 0) " &
                     "ORDER BY p.Title", "@UserID", userID, "@Text", text)
    End Function

    Public Shared Function FavoritePasswordLists(userID As String) As DataTable
        Return Query("SELECT l.PasswordListID, l.PasswordList, l.TreePath, l.ImageFileName FROM FavoritePasswordLists fl " &
                     "JOIN PasswordLists l ON l.PasswordListID = fl.PasswordListID " &
                     "WHERE fl.UserID = @UserID AND EXISTS (SELECT 1 FROM PasswordACLs a WHERE a.PasswordListID = l.PasswordListID AND a.UserID = @UserID) " &
                     "ORDER BY l.PasswordList", "@UserID", userID)
    End Function

    Public Shared Function HasPasswordListAccess(userID As String) As Boolean
        ' LIMIT 1 stops at the first match, since only whether a row exists matters.
        Return Query("SELECT 1 FROM PasswordACLs WHERE UserID = @UserID LIMIT 1", "@UserID", userID).Rows.Count > 0
    End Function

    ' Puts the signed-in user's settings into the session, from that user's row where there is one.
    Public Shared Sub LoadUserSettings(session As SessionState.HttpSessionState)
        Dim settings As DataTable = Query("SELECT * FROM UserSettings WHERE UserID = @UserID", "@UserID", session("UserID"))
        ' With no row yet, one is inserted holding only UserID, so the other columns take the
        ' schema's defaults, and then it is read back.
        If settings.Rows.Count = 0 Then
            Change("INSERT INTO UserSettings (UserID) VALUES (@UserID)", "@UserID", session("UserID"))
            settings = Query("SELECT * FROM UserSettings WHERE UserID = @UserID", "@UserID", session("UserID"))
        End If
        Dim row As DataRow = settings.Rows(0)
        For Each name As String In {"AutoHidePasswords", "AutoHidePasswordsComplexity", "AutoHidePasswordsLength", "PasswordListID", "WebCharts"}
            ' ToString stores these settings as text, and a DBNull value becomes "".
            session(name) = row(name).ToString()
        Next
        For Each name As String In {"ShowAccountTypeLabel", "ShowTour", "DisableGuidedTour", "PassiveNode"}
            ' These settings are stored as integers, and any nonzero value, such as 1, becomes
            ' True.
            session(name) = CLng(row(name)) <> 0
        Next
    End Sub

End Class
