Imports System.Configuration
Imports System.Web
Imports MySqlConnector

' The data layer the pages call. Every value reaches the database as a parameter.
Namespace Passwordstate

    ''' <summary>Runs SQL against the database named by the "PrivilegedAccounts" connection string.</summary>
    Friend Class Database

        ''' <summary>Parameters come as pairs of name and value.</summary>
        Friend Shared Function Query(ByVal SQL As String, ByVal ParamArray Parameters() As Object) As DataTable
            ' Filled by the adapter below; a query that matches nothing returns this table with
            ' its columns and no rows.
            Dim Results As New DataTable
            ' The connection is named in the Using list because disposing the command alone does
            ' not close its connection. Fill opens the closed connection itself and closes it
            ' again, so no Open call is needed here, unlike in Execute.
            Using cmd As MySqlCommand = CreateCommand(SQL, Parameters), Connection As MySqlConnection = cmd.Connection, da As New MySqlDataAdapter(cmd)
                da.Fill(Results)
            End Using
            Return Results
        End Function

        ''' <summary>
        ''' Runs a statement that returns no rows, such as an INSERT or UPDATE; an UPDATE whose
        ''' WHERE matches nothing changes nothing and raises no error.
        ''' </summary>
        Friend Shared Sub Execute(ByVal SQL As String, ByVal ParamArray Parameters() As Object)
            Using cmd As MySqlCommand = CreateCommand(SQL, Parameters), Connection As MySqlConnection = cmd.Connection
                ' ExecuteNonQuery needs an already open connection; unlike an adapter's Fill, it
                ' does not open one for itself.
                Connection.Open()
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        ''' <summary>
        ''' Each call builds a new connection from the configured string, so every Query or Execute
        ''' opens and closes its own, and nothing is shared between calls or held in a transaction.
        ''' </summary>
        Private Shared Function CreateCommand(ByVal SQL As String, ByVal Parameters() As Object) As MySqlCommand
            Dim cmd As New MySqlCommand(SQL, New MySqlConnection(ConfigurationManager.ConnectionStrings("PrivilegedAccounts").ConnectionString))
            ' Walks the array in steps of two: index i is the parameter name and i + 1 its value.
            ' The count must be even, or the last name reads past the end and throws.
            For i As Integer = 0 To Parameters.Length - 1 Step 2
                ' A Nothing value, such as a session value that was never set, goes to the
                ' database as SQL NULL through DBNull.Value.
                cmd.Parameters.AddWithValue(Parameters(i), If(Parameters(i + 1), DBNull.Value))
            Next
            Return cmd
        End Function

    End Class

    ''' <summary>
    ''' Helpers that the pages share; each member that reads HttpContext.Current works only inside a
    ''' request that has a session.
    ''' </summary>
    Public Class Common

        ''' <summary>Sends a request whose session has no signed-in user to the session error page.</summary>
        Public Shared Sub QuerySessionStatus(ByVal PagePath As String)
            ' Concatenating with "" turns a missing session value (Nothing) into "", so an absent
            ' UserID and an empty one both count as signed out.
            If HttpContext.Current.Session("UserID") & "" = "" Then
                ' Passing True ends the response here, so the caller's code after this call does
                ' not run. The path is URL-encoded so characters such as & or ? in it stay inside
                ' the one ReturnUrl value.
                HttpContext.Current.Response.Redirect("/error/sessionexpired.aspx?ReturnUrl=" & HttpUtility.UrlEncode(PagePath), True)
            End If
        End Sub

        ''' <summary>
        ''' Builds a fixed style block, the same on every call, with no values taken from the
        ''' request.
        ''' </summary>
        Public Shared Function ReturnCSSStyling() As String
            Return "<style type=""text/css"">" & System.Environment.NewLine &
                "body { font-family: Segoe UI, Arial, sans-serif; font-size: 13px; }" & System.Environment.NewLine &
                ".title { font-size: 18px; font-weight: bold; margin-bottom: 4px; }" & System.Environment.NewLine &
                ".line { border-bottom: 1px solid #999; margin-bottom: 10px; }" & System.Environment.NewLine &
                ".requiredField { color: red; padding-left: 2px; }" & System.Environment.NewLine &
                ".multiPage { border: 1px solid #ccc; }" & System.Environment.NewLine &
                ".stLink2 { color: #fff; background: #3a7bd5; padding: 4px 14px; text-decoration: none; margin-left: 4px; }" & System.Environment.NewLine &
                ".stLink2_Disabled { color: #eee; background: #aaa; padding: 4px 14px; text-decoration: none; margin-left: 4px; pointer-events: none; }" & System.Environment.NewLine &
                "</style>"
        End Function

        ''' <summary>Stores an entry for the error console. The caller carries on afterwards.</summary>
        Public Shared Sub AddDebugInfoData(ByVal ErrorType As String, ByVal Details As String, ByVal Severity As String)
            ' The user comes from the session, so an entry written without a signed-in user stores
            ' NULL there; NOW() takes the time from the database server, not the web server.
            Database.Execute("INSERT INTO ErrorConsole (UserID, ErrorDate, ErrorType, Details, Severity) VALUES (@UserID, NOW(), @ErrorType, @Details, @Severity)",
                "@UserID", HttpContext.Current.Session("UserID"), "@ErrorType", ErrorType, "@Details", Details, "@Severity", Severity)
        End Sub

        ''' <summary>
        ''' Does exactly what AddDebugInfoData does; neither one redirects.
        ''' </summary>
        Public Shared Sub AddDebugInfoDataNoRedirect(ByVal ErrorType As String, ByVal Details As String, ByVal Severity As String)
            AddDebugInfoData(ErrorType, Details, Severity)
        End Sub

    End Class

    Public Class SecurityAdmin

        ''' <summary>Whether the signed-in user holds the named security administrator role.</summary>
        Public Shared Function QueryIfSecurityAdminRole(ByVal RoleName As String) As Boolean
            ' True when at least one row matches. With no UserID in the session the parameter is
            ' NULL, UserID = NULL is never true in SQL, and the result is False.
            Return Database.Query("SELECT UserID FROM SecurityAdminRoles WHERE UserID = @UserID AND RoleName = @RoleName",
                "@UserID", HttpContext.Current.Session("UserID"), "@RoleName", RoleName).Rows.Count > 0
        End Function

    End Class

    Public Class AccountType

        ''' <summary>The account types, or the one named when AccountType is not empty.</summary>
        Public Shared Function QueryAccountTypes(ByVal AccountType As String, ByVal SortByName As Boolean) As DataTable
            ' An empty AccountType makes @AccountType = '' true for every row, so all types come
            ' back. Nothing instead becomes NULL, both tests give NULL, and no rows come back.
            ' Only one of two fixed column names is joined into ORDER BY, so no caller text
            ' becomes SQL.
            Return Database.Query("SELECT AccountTypeID, AccountType, ImageFileName FROM AccountTypes WHERE @AccountType = '' OR AccountType = @AccountType ORDER BY " & If(SortByName, "AccountType", "AccountTypeID"),
                "@AccountType", AccountType)
        End Function

    End Class

    Public Class SiteLocation

        ''' <summary>The site locations whose names contain every non-empty search term.</summary>
        Public Shared Function QuerySiteLocations(ByVal SearchTerms() As String) As DataTable
            ' WHERE 1 = 1 lets each term append its condition with AND, and with no usable terms
            ' the query returns every location.
            Dim SQL As String = "SELECT SiteID, SiteLocation FROM SiteLocations WHERE 1 = 1"
            Dim Parameters As New List(Of Object)
            ' SearchTerms must not be Nothing, since its Length is read.
            For i As Integer = 0 To SearchTerms.Length - 1
                ' In VB a Nothing string equals "", so Nothing terms are skipped as well as empty
                ' ones.
                If SearchTerms(i) <> "" Then
                    ' Each parameter is named by the term's index, so names stay unique when terms
                    ' are skipped: terms {"north", "", "depot"} give @Term0 and @Term2, and a
                    ' location must contain both words.
                    SQL &= " AND SiteLocation LIKE CONCAT('%', @Term" & i & ", '%')"
                    Parameters.AddRange({"@Term" & i, SearchTerms(i)})
                End If
            Next
            ' An empty Parameters list gives Query an empty array, which its loop reads as no
            ' parameters.
            Return Database.Query(SQL & " ORDER BY SiteLocation", Parameters.ToArray())
        End Function

    End Class

    ''' <summary>
    ''' Reads and writes rows of PrivilegedAccounts. The four update methods differ only in which
    ''' columns they write, and each matches the row by PrivilegedAccountID.
    ''' </summary>
    Public Class PrivilegedAccount

        ' Shown in place of a stored private key, which never reaches the page. When it is posted
        ' back, the stored key is kept.
        Private Const PrivateKeyNotice As String = "Private Key has been previously saved...."

        ''' <summary>
        ''' The one account's row, also matched on UserName when that is not empty. Without
        ''' IncludeSecrets the password, enable password, passphrase and key come back empty.
        ''' </summary>
        Public Shared Function QueryPrivilegedAccount(ByVal PrivilegedAccountID As Object, ByVal UserName As String, ByVal IncludeSecrets As Boolean) As DataTable
            ' Each secret column still comes back under its own name, holding '' when
            ' IncludeSecrets is False, so callers read the same columns either way. An empty
            ' UserName skips the name check; Nothing becomes NULL and matches no row, as does a
            ' Nothing PrivilegedAccountID.
            Return Database.Query("SELECT PrivilegedAccountID, Description, UserName, AccountType, PasswordID, SiteID, KeyType, " &
                "IF(@IncludeSecrets, Password, '') AS Password, IF(@IncludeSecrets, EnablePassword, '') AS EnablePassword, " &
                "IF(@IncludeSecrets, PassPhrase, '') AS PassPhrase, IF(@IncludeSecrets, PrivateKey, '') AS PrivateKey " &
                "FROM PrivilegedAccounts WHERE PrivilegedAccountID = @PrivilegedAccountID AND (@UserName = '' OR UserName = @UserName)",
                "@PrivilegedAccountID", PrivilegedAccountID, "@UserName", UserName, "@IncludeSecrets", IncludeSecrets)
        End Function

        ''' <summary>Every account, for the list the editor returns to.</summary>
        Public Shared Function QueryPrivilegedAccounts() As DataTable
            ' No secret columns are selected for the list.
            Return Database.Query("SELECT PrivilegedAccountID, Description, UserName FROM PrivilegedAccounts ORDER BY Description")
        End Function

        ''' <summary>
        ''' Writes every editable column of the row, secrets included.
        ''' </summary>
        Public Shared Sub UpdatePrivilegedAccountCredentials(ByVal PrivilegedAccountID As Object, ByVal Description As String, ByVal UserName As String, ByVal Password As String, ByVal AccountType As String, ByVal PasswordID As String, ByVal KeyType As String, ByVal PassPhrase As String, ByVal PrivateKey As String, ByVal SiteID As String, ByVal EnablePassword As String)
            ' The private key is kept when the posted value equals PrivateKeyNotice and is
            ' overwritten otherwise, even by an empty string. A Nothing key becomes NULL, NULL =
            ' notice gives NULL, IF takes its else branch, and the stored key is set to NULL.
            Database.Execute("UPDATE PrivilegedAccounts SET Description = @Description, UserName = @UserName, Password = @Password, AccountType = @AccountType, PasswordID = @PasswordID, " &
                "KeyType = @KeyType, PassPhrase = @PassPhrase, PrivateKey = IF(@PrivateKey = @Notice, PrivateKey, @PrivateKey), SiteID = @SiteID, EnablePassword = @EnablePassword " &
                "WHERE PrivilegedAccountID = @PrivilegedAccountID",
                "@PrivilegedAccountID", PrivilegedAccountID, "@Description", Description, "@UserName", UserName, "@Password", Password, "@AccountType", AccountType, "@PasswordID", PasswordID,
                "@KeyType", KeyType, "@PassPhrase", PassPhrase, "@PrivateKey", PrivateKey, "@Notice", PrivateKeyNotice, "@SiteID", SiteID, "@EnablePassword", EnablePassword)
        End Sub

        ''' <summary>
        ''' Writes only the descriptive columns; Password, EnablePassword, PassPhrase and PrivateKey
        ''' keep their stored values.
        ''' </summary>
        Public Shared Sub UpdatePrivilegedAccountCredentials_BaseFields(ByVal PrivilegedAccountID As Object, ByVal Description As String, ByVal UserName As String, ByVal AccountType As String, ByVal PasswordID As String, ByVal SiteID As String, ByVal KeyType As String)
            Database.Execute("UPDATE PrivilegedAccounts SET Description = @Description, UserName = @UserName, AccountType = @AccountType, PasswordID = @PasswordID, SiteID = @SiteID, KeyType = @KeyType " &
                "WHERE PrivilegedAccountID = @PrivilegedAccountID",
                "@PrivilegedAccountID", PrivilegedAccountID, "@Description", Description, "@UserName", UserName, "@AccountType", AccountType, "@PasswordID", PasswordID, "@SiteID", SiteID, "@KeyType", KeyType)
        End Sub

        ''' <summary>
        ''' Writes the two passwords with the description and user name; every other column,
        ''' including the passphrase and private key, is left as stored.
        ''' </summary>
        Public Shared Sub UpdatePrivilegedAccountCredentials_PasswordFields(ByVal PrivilegedAccountID As Object, ByVal Description As String, ByVal UserName As String, ByVal Password As String, ByVal EnablePassword As String)
            Database.Execute("UPDATE PrivilegedAccounts SET Description = @Description, UserName = @UserName, Password = @Password, EnablePassword = @EnablePassword WHERE PrivilegedAccountID = @PrivilegedAccountID",
                "@PrivilegedAccountID", PrivilegedAccountID, "@Description", Description, "@UserName", UserName, "@Password", Password, "@EnablePassword", EnablePassword)
        End Sub

        ''' <summary>
        ''' Writes the description, user name, passphrase and private key. The private key follows
        ''' the same notice rule as in UpdatePrivilegedAccountCredentials, while the passwords are
        ''' left as stored.
        ''' </summary>
        Public Shared Sub UpdatePrivilegedAccountCredentials_PassphraseFields(ByVal PrivilegedAccountID As Object, ByVal Description As String, ByVal UserName As String, ByVal PassPhrase As String, ByVal PrivateKey As String)
            Database.Execute("UPDATE PrivilegedAccounts SET Description = @Description, UserName = @UserName, PassPhrase = @PassPhrase, PrivateKey = IF(@PrivateKey = @Notice, PrivateKey, @PrivateKey) " &
                "WHERE PrivilegedAccountID = @PrivilegedAccountID",
                "@PrivilegedAccountID", PrivilegedAccountID, "@Description", Description, "@UserName", UserName, "@PassPhrase", PassPhrase, "@PrivateKey", PrivateKey, "@Notice", PrivateKeyNotice)
        End Sub

    End Class

    Public Class Audit

        ''' <summary>Stores the activity and its description with the signed-in user and the time.</summary>
        Public Shared Sub AddAuditing(ByVal Activity As String, ByVal Description As String, ByVal PasswordListID As Integer, ByVal PasswordID As Integer)
            ' PasswordListID and PasswordID are Integers, so an entry tied to no password passes 0
            ' rather than NULL, as the private key view does with 0, 0. UserID comes from the
            ' session, as in AddDebugInfoData.
            Database.Execute("INSERT INTO Auditing (UserID, ActivityDate, Activity, Description, PasswordListID, PasswordID) VALUES (@UserID, NOW(), @Activity, @Description, @PasswordListID, @PasswordID)",
                "@UserID", HttpContext.Current.Session("UserID"), "@Activity", Activity, "@Description", Description, "@PasswordListID", PasswordListID, "@PasswordID", PasswordID)
        End Sub

    End Class

    Public Class ActiveDirectory

        ''' <summary>
        ''' Both lookups return the same four columns and differ only in the key they match; a
        ''' domain that is not found gives an empty table.
        ''' </summary>
        Public Shared Function QueryADDomainByNetBIOSName(ByVal NetBIOSName As String) As DataTable
            Return Database.Query("SELECT NetBIOSName, FQDN, ADDomainLDAP, LDAP FROM ADDomains WHERE NetBIOSName = @NetBIOSName", "@NetBIOSName", NetBIOSName)
        End Function

        Public Shared Function QueryADDomainByFQDN(ByVal FQDN As String) As DataTable
            Return Database.Query("SELECT NetBIOSName, FQDN, ADDomainLDAP, LDAP FROM ADDomains WHERE FQDN = @FQDN", "@FQDN", FQDN)
        End Function

    End Class

    Public Class Password

        ''' <summary>The passwords enabled for reset whose user name matches.</summary>
        Public Shared Function QueryResetEnabledPasswords(ByVal UserName As String) As DataTable
            ' With MySQL's default escaping, '\\' in a string literal is one backslash, so
            ' TreePath "\Sites\Servers" with UserName "admin" gives "\Sites\Servers\admin". The
            ' LEFT JOIN keeps passwords with no matching account type, and IFNULL gives them '' as
            ' the image name.
            Return Database.Query("SELECT CONCAT(p.TreePath, '\\', p.UserName) AS TreePathUserName, p.Title, p.Description, p.PasswordID, IFNULL(a.ImageFileName, '') AS ImageFileName " &
                "FROM Passwords p LEFT JOIN AccountTypes a ON a.AccountTypeID = p.AccountTypeID WHERE p.ResetEnabled = TRUE AND p.UserName = @UserName ORDER BY p.Title",
                "@UserName", UserName)
        End Function

    End Class

End Namespace
