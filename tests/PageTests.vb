Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports System.Xml.Linq
Imports MySqlConnector
Imports Xunit

' Reaches the site that ./start serves (its URL is in .run/url) and puts its own rows into the
' database that src/web.config names.
Public Class PageTests

    ''' <summary>
    ''' Tests that grant this exact name expect the request section. The test at 360 grants a
    ''' different name and expects the contact text instead.
    ''' </summary>
    Private Const Feature As String = "Request Access to Passwords"
    Private Const ContactText As String = "please contact one of your Security Administrators"
    Private Const PagePath As String = "/error/insufficientpermissions4.aspx"

    ''' <summary>
    ''' This is four levels above the test assembly's folder. Both .run/url and src/web.config are
    ''' looked for under it.
    ''' </summary>
    Private Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "..", "..", "..", ".."))
    Private Shared ReadOnly Site As String = File.ReadAllText(Path.Combine(Root, ".run", "url")).Trim()
    ''' <summary>
    ''' This reads the same "Database" entry that Database.Scalar gets through ConfigurationManager,
    ''' so rows inserted here are the rows the page reads. First throws if web.config has no such
    ''' entry.
    ''' </summary>
    Private Shared ReadOnly ConnectionString As String =
        XDocument.Load(Path.Combine(Root, "src", "web.config")).Descendants("add").First(Function(a) a.Attribute("name").Value = "Database").Attribute("connectionString").Value

    ' Adds a list and a password in it, and the feature to the user when given; returns the ID of
    ' both, which also names the user.
    Private Shared Function AddPassword(ByVal title As String, ByVal listName As String, ByVal userFeature As String) As Integer
        ' Random.Next excludes its upper bound, so this gives 1 to Integer.MaxValue - 1. That
        ' makes reuse across runs on one database rare, though nothing checks for a clash.
        Dim id As Integer = Random.Shared.Next(1, Integer.MaxValue)
        Using connection As New MySqlConnection(ConnectionString)
            connection.Open()
            ' The VALUES lists are positional and follow each table's column order. One id is both
            ' PasswordListID and PasswordID, so the password sits in its own list. The
            ' FeatureAccess insert is appended only when a feature is given.
            Using command As New MySqlCommand("INSERT INTO PasswordLists VALUES (@id, @list); INSERT INTO Passwords VALUES (@id, @id, @title);" &
                                              If(userFeature Is Nothing, "", " INSERT INTO FeatureAccess VALUES (@user, @feature);"), connection)
                command.Parameters.AddWithValue("@id", id)
                command.Parameters.AddWithValue("@list", listName)
                command.Parameters.AddWithValue("@title", title)
                ' This matches the UserID=user{id} that OpenSession puts into the session.
                command.Parameters.AddWithValue("@user", "user" & id)
                command.Parameters.AddWithValue("@feature", userFeature)
                command.ExecuteNonQuery()
            End Using
        End Using
        Return id
    End Function

    ' A new session that the stand-in for the larger program sends to the page.
    Private Shared Function OpenSession(ByVal id As Integer, ByVal passiveNode As Boolean) As HttpClient
        ' The cookie container holds the ASP.NET session cookie. Without it, the session values
        ' set by open.ashx would not reach later requests from this client.
        Dim client As New HttpClient(New HttpClientHandler() With {.CookieContainer = New CookieContainer()}) With {.BaseAddress = New Uri(Site)}
        ' A Boolean interpolates as "True" or "False", which open.ashx compares to "True" ignoring
        ' case.
        client.GetAsync($"/stub/open.ashx?UserID=user{id}&PasswordListID={id}&PasswordID={id}&PassiveNode={passiveNode}").Result.EnsureSuccessStatusCode()
        Return client
    End Function

    Private Shared Function Choose(ByVal client As HttpClient, ByVal value As String) As String
        ' The page is fetched first for a fresh __VIEWSTATE. The stub combo box keeps its
        ' SelectedValue there, and LoadPostData raises SelectedIndexChanged only when the posted
        ' value differs from it.
        Dim page As String = client.GetStringAsync(PagePath).Result
        Dim viewState As String = Regex.Match(page, "id=""__VIEWSTATE"" value=""([^""]*)""").Groups(1).Value
        ' MainNavActions is both the select's name and the posted key. LoadPostData reads the
        ' chosen value from that key, and __EVENTTARGET imitates the select's onchange postback.
        Dim form As New FormUrlEncodedContent(New Dictionary(Of String, String) From {
            {"__VIEWSTATE", viewState}, {"__EVENTTARGET", "MainNavActions"}, {"__EVENTARGUMENT", ""}, {"MainNavActions", value}})
        Dim answer As HttpResponseMessage = client.PostAsync(PagePath, form).Result
        Assert.Equal(HttpStatusCode.OK, answer.StatusCode)
        Return answer.Content.ReadAsStringAsync().Result
    End Function

    Private Shared Function OptionTag(ByVal page As String, ByVal value As String) As String
        ' This returns the first option opening tag carrying that value, or an empty string when
        ' none matches. The value is placed in the pattern unescaped.
        Return Regex.Match(page, "<option[^>]*value=""" & value & """[^>]*>").Value
    End Function

    <Fact>
    Public Sub ShowsTitleListAndRequestSection()
        ' The <, > and & in the title and list name let the assertions check HTML encoding.
        Dim id As Integer = AddPassword("root <db1>", "Servers & DBs", Feature)
        Dim page As String = OpenSession(id, False).GetStringAsync(PagePath).Result

        Assert.Contains("Insufficient Privileges", page)
        Assert.Contains("<strong>root &lt;db1&gt; (Servers &amp; DBs)</strong>", page)
        ' (?s) lets . span lines, so the .BaseColor rule must fall between <head and </head>.
        Assert.Matches("(?s)<head.*\.BaseColor \{.*</head>", page)
        Assert.Contains("<select name=""MainNavActions""", page)
        Assert.DoesNotContain("disabled", OptionTag(page, "ViewAccess"))
        Assert.DoesNotContain("disabled", OptionTag(page, "ModifyAccess"))
        Assert.DoesNotContain(ContactText, page)
    End Sub

    <Fact>
    Public Sub UserWithoutTheFeature_SeesContactTextAndNoComboBox()
        ' Granting some other feature shows that a grant counts only when it matches this user and
        ' this exact feature name.
        Dim id As Integer = AddPassword("web01", "Web", "Some Other Feature")
        Dim page As String = OpenSession(id, False).GetStringAsync(PagePath).Result

        Assert.Contains(ContactText, page)
        Assert.DoesNotContain("MainNavActions", page)
    End Sub

    <Fact>
    Public Sub PassiveNode_DisablesBothRequestItems()
        Dim id As Integer = AddPassword("web02", "Web", Feature)
        Dim page As String = OpenSession(id, True).GetStringAsync(PagePath).Result

        Assert.Contains("Insufficient Privileges", page)
        Assert.Contains("disabled", OptionTag(page, "ViewAccess"))
        Assert.Contains("disabled", OptionTag(page, "ModifyAccess"))
        ' The placeholder option is found by its text, and it stays enabled even when the passive
        ' node disables both request items.
        Assert.DoesNotContain("disabled", Regex.Match(page, "<option[^>]*>\s*Select Preferred Access").Value)
    End Sub

    <Theory>
    <InlineData("ViewAccess", "V")>
    <InlineData("ModifyAccess", "M")>
    Public Sub RequestOpensRequestScreenWithPermissions(ByVal value As String, ByVal permissions As String)
        Dim id As Integer = AddPassword("root <db2>", "Databases", Feature)
        Dim client As HttpClient = OpenSession(id, False)

        ' The postback answer must include the script call that opens the request screen.
        Assert.Contains("openRequestScreen();", Choose(client, value))
        ' The stub request screen reads the same session, so it shows the RA_ values the page
        ' stored during the postback.
        Dim screen As String = client.GetStringAsync("/passwords/shared/requestaccesspopup.aspx").Result
        Assert.Contains("<dd id=""RA_Permissions"">" & permissions & "</dd>", screen)
        Assert.Contains("<dd id=""RA_Title"">root &lt;db2&gt;</dd>", screen)
        Assert.Contains("<dd id=""PasswordList"">Databases</dd>", screen)
    End Sub

    <Fact>
    Public Sub ChoosingThePlaceholder_RequestsNothing()
        Dim id As Integer = AddPassword("web03", "Web", Feature)
        Dim client As HttpClient = OpenSession(id, False)

        ' Posting an empty value runs the same postback but must not open the request screen.
        Assert.DoesNotContain("openRequestScreen();", Choose(client, ""))
        Dim screen As String = client.GetStringAsync("/passwords/shared/requestaccesspopup.aspx").Result
        ' An empty RA_Permissions shows no permission was stored in this new session.
        Assert.Contains("<dd id=""RA_Permissions""></dd>", screen)
    End Sub

End Class
