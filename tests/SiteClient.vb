Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports MySqlConnector
Imports Xunit

''' <summary>
''' A browser session on the running site: it keeps its cookies and posts a page's form back the way
''' a browser does, with the hidden state, the enabled fields and the user's changes.
''' </summary>
Public Class SiteClient

    Public Shared ReadOnly SiteUrl As String = If(Environment.GetEnvironmentVariable("SITE_URL"), "http://127.0.0.1:8080")

    Private ReadOnly Client As HttpClient
    Public Property Html As String
    Public Property Url As Uri

    Public Sub New()
        Client = New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer()})
        ' Mono renders the client-side validators only for a browser it knows.
        Client.DefaultRequestHeaders.UserAgent.ParseAdd("Mozilla/5.0 (X11; Linux x86_64) AppleWebKit/537.36 (KHTML, like Gecko) Chrome/120.0 Safari/537.36")
    End Sub

    ''' <summary>Opens the editor for an account through the list, in a new session.</summary>
    Public Shared Function OpenEditor(ByVal AccountID As Integer) As SiteClient
        Return New SiteClient().Open("/admin/privilegedaccounts/default.aspx?PrivilegedAccountID=" & AccountID)
    End Function

    Public Function Open(ByVal Path As String) As SiteClient
        Return Receive(Client.GetAsync(SiteUrl & Path).Result)
    End Function

    ''' <summary>A postback that __doPostBack raises for EventTarget, after the changes (name, value, ...).</summary>
    Public Function PostBack(ByVal EventTarget As String, ByVal ParamArray Changes() As String) As SiteClient
        Dim Fields As Dictionary(Of String, String) = FormFields(Changes)
        Fields("__EVENTTARGET") = EventTarget
        Return Post(Fields)
    End Function

    ''' <summary>A click on a submit or image button, after the changes (name, value, ...).</summary>
    Public Function Click(ByVal ButtonName As String, ByVal ParamArray Changes() As String) As SiteClient
        Dim Fields As Dictionary(Of String, String) = FormFields(Changes)
        Dim Button As String = Regex.Match(Html, "<input\b[^>]*\bname=""" & ButtonName & """[^>]*>").Value
        Assert.NotEqual("", Button)
        If Attribute(Button, "type") = "image" Then
            Fields(ButtonName & ".x") = "5"
            Fields(ButtonName & ".y") = "5"
        Else
            Fields(ButtonName) = Attribute(Button, "value")
        End If
        Return Post(Fields)
    End Function

    ''' <summary>What the form posts: enabled inputs other than buttons, checked choices, selected options, text areas.</summary>
    Public Function FormFields(ByVal ParamArray Changes() As String) As Dictionary(Of String, String)
        Dim Fields As New Dictionary(Of String, String)
        For Each Tag As Match In Regex.Matches(Html, "<input\b[^>]*>")
            Dim Type As String = Attribute(Tag.Value, "type")
            If Attribute(Tag.Value, "name") Is Nothing OrElse Tag.Value.Contains(" disabled=") OrElse Type = "submit" OrElse Type = "image" Then Continue For
            If (Type = "radio" OrElse Type = "checkbox") AndAlso Not Tag.Value.Contains(" checked=") Then Continue For
            Fields(Attribute(Tag.Value, "name")) = If(Attribute(Tag.Value, "value"), "")
        Next
        For Each List As Match In Regex.Matches(Html, "(<select\b[^>]*>)(.*?)</select>", RegexOptions.Singleline)
            Dim Options As MatchCollection = Regex.Matches(List.Groups(2).Value, "<option\b[^>]*>")
            Dim Chosen As Match = Regex.Match(List.Groups(2).Value, "<option\b[^>]*selected=""selected""[^>]*>")
            Fields(Attribute(List.Groups(1).Value, "name")) = Attribute(If(Chosen.Success, Chosen, Options(0)).Value, "value")
        Next
        For Each Area As Match In Regex.Matches(Html, "(<textarea\b[^>]*>)(.*?)</textarea>", RegexOptions.Singleline)
            If Area.Groups(1).Value.Contains(" disabled=") Then Continue For
            ' A browser drops the line break that opens a text area's content.
            Fields(Attribute(Area.Groups(1).Value, "name")) = Regex.Replace(WebUtility.HtmlDecode(Area.Groups(2).Value), "^\r?\n", "")
        Next
        For i As Integer = 0 To Changes.Length - 1 Step 2
            Fields(Changes(i)) = Changes(i + 1)
        Next
        Return Fields
    End Function

    Private Function Post(ByVal Fields As Dictionary(Of String, String)) As SiteClient
        Dim Action As String = Attribute(Regex.Match(Html, "<form\b[^>]*>").Value, "action")
        Return Receive(Client.PostAsync(New Uri(Url, Action), New FormUrlEncodedContent(Fields)).Result)
    End Function

    Private Function Receive(ByVal Response As HttpResponseMessage) As SiteClient
        Html = Response.Content.ReadAsStringAsync().Result
        Url = Response.RequestMessage.RequestUri
        Assert.True(Response.IsSuccessStatusCode, Url.ToString() & " answered " & Response.StatusCode & vbCrLf & Html)
        Return Me
    End Function

    ''' <summary>The page's path, after any redirects.</summary>
    Public ReadOnly Property Path As String
        Get
            Return Url.AbsolutePath
        End Get
    End Property

    ''' <summary>The opening tag of the element with this id, or "" when the page has none.</summary>
    Public Function Element(ByVal Id As String) As String
        Return Regex.Match(Html, "<[a-z]+\b[^>]*\bid=""" & Id & """[^>]*>").Value
    End Function

    ''' <summary>The messages of the alerts the page shows when it loads.</summary>
    Public Function Alerts() As List(Of String)
        Return Regex.Matches(Html, "alert\(""((?:[^""\\]|\\.)*)""\);").Cast(Of Match).Select(Function(m) Regex.Unescape(m.Groups(1).Value)).ToList()
    End Function

    ''' <summary>The message that ShowVerifyStatus shows when the page loads, or Nothing.</summary>
    Public Function VerifyStatus() As String
        Dim Status As Match = Regex.Match(Html, "ShowVerifyStatus\('([^']*)'\);")
        Return If(Status.Success, Status.Groups(1).Value, Nothing)
    End Function

    Public Shared Function Attribute(ByVal Tag As String, ByVal Name As String) As String
        Dim Value As Match = Regex.Match(Tag, "\s" & Name & "=""([^""]*)""")
        Return If(Value.Success, WebUtility.HtmlDecode(Value.Groups(1).Value), Nothing)
    End Function

End Class

''' <summary>The site's database, read and reset by the tests.</summary>
Public Class SiteDatabase

    Private Const ConnectionString As String = "Server=127.0.0.1;Port=3306;Database=privaccounts;User ID=webapp;Password=webapp-local;"

    ''' <summary>Loads the tables and seeded rows of src/App_Data/schema.sql again.</summary>
    Public Shared Sub Reset()
        Dim Schema As String = File.ReadAllText(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../src/App_Data/schema.sql"))
        Schema = Schema.Substring(Schema.IndexOf("USE privaccounts;"))
        Dim Tables As IEnumerable(Of String) = Regex.Matches(Schema, "CREATE TABLE (\w+)").Cast(Of Match).Select(Function(m) m.Groups(1).Value)
        Execute("DROP TABLE IF EXISTS " & String.Join(", ", Tables) & ";" & Schema)
    End Sub

    Public Shared Function Value(ByVal SQL As String, ByVal ParamArray Parameters() As Object) As String
        Using cmd As MySqlCommand = Command(SQL, Parameters), Connection As MySqlConnection = cmd.Connection
            Return cmd.ExecuteScalar() & ""
        End Using
    End Function

    Public Shared Sub Execute(ByVal SQL As String, ByVal ParamArray Parameters() As Object)
        Using cmd As MySqlCommand = Command(SQL, Parameters), Connection As MySqlConnection = cmd.Connection
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Shared Function Command(ByVal SQL As String, ByVal Parameters() As Object) As MySqlCommand
        Dim Connection As New MySqlConnection(ConnectionString)
        Connection.Open()
        Dim cmd As New MySqlCommand(SQL, Connection)
        For i As Integer = 0 To Parameters.Length - 1 Step 2
            cmd.Parameters.AddWithValue(Parameters(i), Parameters(i + 1))
        Next
        Return cmd
    End Function

End Class
