' End-to-end tests that drive the running portal over HTTP and set up or alter its PostgreSQL data
' directly. Each test seeds its own user through AddUser under its own code. It then signs in with
' an HttpClient that keeps cookies, so the session carries over between requests. PostBack
' imitates a WebForms postback by fetching the page first and copying its hidden fields into the
' post. Blocking .Result calls keep every test synchronous.
Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports System.Xml.Linq
Imports Npgsql
Imports Xunit

''' <summary>The lab portal's jobs, over HTTP against the site that ./portal.sh start runs, and its database.</summary>
Public Class PortalTests
    Private Const Site = "http://127.0.0.1:8080/LP/"
    ''' <summary>
    ''' The folder five levels above the test binary's folder is taken as the root that holds site/.
    ''' </summary>
    Private Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../.."))

    ''' <summary>
    ''' Takes the connectionString of the first &lt;add&gt; element in the site's Web.config, so the
    ''' tests use the site's own database.
    ''' </summary>
    Private Shared ReadOnly Connection As String = XDocument.Load(Path.Combine(Root, "site/Web.config")).Descendants("add").First().Attribute("connectionString").Value

    Private Shared Sub Sql(ByVal text As String, ByVal ParamArray values() As Object)
        Using con As New NpgsqlConnection(Connection), cmd As New NpgsqlCommand(text, con)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("p" & i, If(values(i), DBNull.Value))
            Next
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>A hospital and a user of it with the password "pw1", as the README adds them.</summary>
    Private Shared Sub AddUser(ByVal code As String, ByVal userType As String, Optional ByVal dashboard As String = Nothing, Optional ByVal labResult As String = Nothing, Optional ByVal reports As String = Nothing, Optional ByVal name As String = "mary JONES")
        ' ON CONFLICT keeps the one shared hospital TH across tests. The user is deleted and
        ' reinserted so that each run starts with pw1 and the given flags. The insert is
        ' positional, so it follows LP_USER's column order.
        Sql("INSERT INTO RH_HOSPITAL VALUES (@p0, @p1, @p2, NULL) ON CONFLICT (RH_CODE) DO NOTHING", "TH", "Test Hospital", "1 Lab Street")
        Sql("DELETE FROM LP_USER WHERE LPN_SLNO = @p0", code)
        Sql("INSERT INTO LP_USER VALUES (@p0, 'TH', @p5, 'pw1', @p1, @p2, @p3, @p4)", code, userType, dashboard, labResult, reports, name)
    End Sub

    Private Shared Function NewClient(Optional ByVal followRedirects As Boolean = True) As HttpClient
        ' Each client has its own CookieContainer and so its own session. With followRedirects
        ' False, a test sees the 302 itself.
        Return New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer, .AllowAutoRedirect = followRedirects})
    End Function

    ''' <summary>Posts the page's form back as a browser does: its hidden fields and the given ones.</summary>
    Private Shared Function PostBack(ByVal client As HttpClient, ByVal url As String, ByVal fields As Dictionary(Of String, String)) As String
        Dim page = client.GetStringAsync(url).Result
        ' The pattern expects the attributes in the order type, name, id, value. A field the
        ' caller already set, such as __EVENTTARGET, wins over the page's value.
        For Each hidden As Match In Regex.Matches(page, "<input type=""hidden"" name=""([^""]+)"" id=""[^""]+"" value=""([^""]*)""")
            If Not fields.ContainsKey(hidden.Groups(1).Value) Then fields(hidden.Groups(1).Value) = hidden.Groups(2).Value
        Next
        Return client.PostAsync(url, New FormUrlEncodedContent(fields)).Result.Content.ReadAsStringAsync().Result
    End Function

    Private Shared Function SignIn(ByVal client As HttpClient, ByVal code As String, ByVal password As String) As String
        Return PostBack(client, Site & "LPLogin.aspx", New Dictionary(Of String, String) From {{"txtUserCode", code}, {"txtPassword", password}, {"btnLogin", "Sign in"}})
    End Function

    ''' <summary>A client signed in as a new user of type ADM.</summary>
    Private Shared Function SignedInClient(ByVal code As String, Optional ByVal name As String = "mary JONES") As HttpClient
        AddUser(code, "ADM", name:=name)
        Dim client = NewClient()
        ' The response is discarded; the client keeps the session cookie the sign-in set.
        SignIn(client, code, "pw1")
        Return client
    End Function

    <Fact>
    Public Sub SignedInUserGetsTheFrame()
        Dim client = SignedInClient("t-frame", "mary & JONES")
        Dim page = client.GetStringAsync(Site & "LPDashboard.aspx").Result
        Assert.DoesNotContain("'pw1'", page)
        Assert.Contains("<img src=""../Img/ProductLogo.png""", page)
        Assert.Contains(">Test Hospital</font>", page)
        Assert.Contains(">1 Lab Street  </font>", page)
        ' The stored name "mary & JONES" is expected title-cased and HTML-encoded.
        Assert.Contains("<b>Mary &amp; Jones</b>", page)
        Assert.Contains("<body onload=""ShowCurrentTime();"">", page)
        Assert.Contains("<div id=""divClock""", page)
        Assert.Contains("<h2>Dashboard</h2>", page)
        For Each item In {"Dashboard", "Lab Results", "Reports", "Billing", "Sample Collection", "Admin"}
            Assert.Contains(">" & item & "</a></li>", page)
        Next
        Assert.Contains("function ShowCurrentTime", client.GetStringAsync(Site & "../jqueryui/js/Clock_Plug_in.min.js").Result)
        Assert.Equal(HttpStatusCode.OK, client.GetAsync(Site & "../Img/ProductLogo.png").Result.StatusCode)
    End Sub

    <Fact>
    Public Sub NruUserSeesTheMenuItsFlagsAllow()
        ' The lab result flag is left NULL. The page is expected to show Dashboard but neither Lab
        ' Results nor Reports, and no Admin item for type NRU.
        AddUser("t-nru", "NRU", dashboard:="Y", reports:="N")
        ' The redirect is followed, so SignIn returns the dashboard page itself.
        Dim page = SignIn(NewClient(), "t-nru", "pw1")
        For Each item In {"Dashboard", "Billing", "Sample Collection"}
            Assert.Contains(">" & item & "</a></li>", page)
        Next
        For Each item In {"Lab Results", "Reports", "Admin"}
            Assert.DoesNotContain(">" & item & "</a></li>", page)
        Next
    End Sub

    <Fact>
    Public Sub RequestWithoutSessionGoesToSignIn()
        Dim response = NewClient(followRedirects:=False).GetAsync(Site & "LPDashboard.aspx").Result
        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        ' CheckLPSession builds this absolute path with VirtualPathUtility.ToAbsolute.
        Assert.Equal("/LP/LPLogin.aspx", response.Headers.Location.OriginalString)
    End Sub

    <Fact>
    Public Sub SignInRefusesWrongPasswordAndEmptyField()
        AddUser("t-wrong", "ADM")
        Assert.Contains("Wrong user code or password.", SignIn(NewClient(), "t-wrong", "pw2"))
        ' An empty password is turned away by the first check in btnLogin_ServerClick, before any
        ' lookup.
        Assert.Contains("Enter your user code and password.", SignIn(NewClient(), "t-wrong", ""))
    End Sub

    <Fact>
    Public Sub DatabaseErrorIsLoggedAndThePageStillOpens()
        Dim client = SignedInClient("t-log")
        Dim logFile = Path.Combine(Root, "site/App_Data/LabPortal.log")
        ' Only text appended past this length is checked, so entries from earlier runs cannot
        ' satisfy the asserts.
        Dim before = If(File.Exists(logFile), New FileInfo(logFile).Length, 0)
        ' Without SELECT, the hospital query fails with PostgreSQL's permission error 42501. The
        ' Finally block restores the grant even when the assert fails, so other tests can still
        ' read RH_HOSPITAL.
        Sql("REVOKE SELECT ON RH_HOSPITAL FROM CURRENT_USER")
        Try
            Assert.Contains("Mary Jones", client.GetStringAsync(Site & "LPDashboard.aspx").Result)
        Finally
            Sql("GRANT SELECT ON RH_HOSPITAL TO CURRENT_USER")
        End Try
        Dim logged = File.ReadAllText(logFile).Substring(CInt(before))
        Assert.Contains("Method : FillHospitalInfo , Exception: 42501", logged)
        Assert.Contains("Exception Path : /LP/LPDashboard.aspx", logged)
    End Sub

    <Fact>
    Public Sub ChangedPasswordIsSavedAndTakesOverSignIn()
        Dim client = SignedInClient("t-pass")
        ' __EVENTTARGET names the save button as the postback source. Here the old password pw3 is
        ' wrong, so the password must stay pw1.
        Dim page = PostBack(client, Site & "LPDashboard.aspx", New Dictionary(Of String, String) From {
            {"__EVENTTARGET", "ctl00$btnSavePass"}, {"ctl00$txtOldPass", "pw3"}, {"ctl00$txtNewPass", "pw2"}, {"ctl00$txtReNewPass", "pw2"}})
        Assert.Contains("ShowError('Error','Old password is wrong');", page)
        page = PostBack(client, Site & "LPDashboard.aspx", New Dictionary(Of String, String) From {
            {"__EVENTTARGET", "ctl00$btnSavePass"}, {"ctl00$txtOldPass", "pw1"}, {"ctl00$txtNewPass", "pw2"}, {"ctl00$txtReNewPass", "pw2"}})
        Assert.Contains("ShowError('Info','Password Changed Successfully');", page)
        Assert.Contains(">Password Changed</label>", page)
        ' Fresh clients show the new password was stored: pw1 now fails and pw2 signs in.
        Assert.Contains("Wrong user code or password.", SignIn(NewClient(), "t-pass", "pw1"))
        Assert.Contains("Mary Jones", SignIn(NewClient(), "t-pass", "pw2"))
    End Sub
End Class
