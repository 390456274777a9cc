''' <summary>
''' xUnit tests for the SecurID page run against one live site, which IClassFixture starts once and
''' shares across this class. Each test gets its own cookie container and a client that does not
''' follow redirects, so every 302 can be asserted directly. They check that an anonymous visitor is
''' sent to sign-in and that a signed-in user sees the dialog. They also check that each save stores
''' a trimmed ID per user and signs that user out, and that an empty field stores nothing.
''' </summary>
Public Class CreateSecurIDTests
    Implements IClassFixture(Of Site)

    Private ReadOnly site As Site

    Public Sub New(site As Site)
        Me.site = site
    End Sub

    <Fact>
    Public Sub Page_SendsAnonymousUserToSignIn_AndShowsDialogOnceSignedIn()
        ' The 302 itself is checked, because Browse turns auto-redirect off.
        Dim response As HttpResponseMessage = site.Browse(New CookieContainer()).GetAsync(Site.PagePath).Result
        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        Assert.StartsWith("/logins/login.aspx", response.Headers.Location.OriginalString)

        Dim page As String = site.SignIn("carol", New CookieContainer()).GetStringAsync(Site.PagePath).Result
        Assert.Contains("<span id=""DialogTitleLabel"">SecurID Authentication</span>", page)
        Assert.Contains("name=""SecurIDUserID""", page)
        Assert.Contains(">Save</a>", page)
    End Sub

    <Fact>
    Public Sub Save_KeepsTrimmedIdForEachUser_SignsOutAndSendsToSignIn()
        ' Order matters: alice saves twice, so her second, padded value must replace the first and
        ' be kept trimmed. Each pass signs in afresh, because the previous save signed that
        ' session out.
        For Each entry In {("alice", "rsa-old"), ("alice", " rsa-alice "), ("bob", "rsa-bob")}
            Dim cookies As New CookieContainer()
            Dim client As HttpClient = site.SignIn(entry.Item1, cookies)
            Dim response As HttpResponseMessage = site.Save(client, entry.Item2)
            Assert.Equal(HttpStatusCode.Found, response.StatusCode)
            Assert.StartsWith("/logins/login.aspx", response.Headers.Location.OriginalString)
            ' Sign-out must have cleared the auth cookie, which is why the next GET is redirected
            ' again.
            Assert.Empty(cookies.GetCookies(site.Address))
            Assert.Equal(HttpStatusCode.Found, client.GetAsync(Site.PagePath).Result.StatusCode)
        Next
        Assert.Equal("rsa-alice", site.KeptSecurIDUserID("alice"))
        Assert.Equal("rsa-bob", site.KeptSecurIDUserID("bob"))
    End Sub

    <Fact>
    Public Sub Save_WithEmptyField_KeepsNothingAndLeavesUserSignedIn()
        ' A GUID-suffixed name cannot match a row left by earlier saves in the shared database, so
        ' the Null check below holds.
        Dim userName As String = $"erin-{Guid.NewGuid():N}"
        Dim client As HttpClient = site.SignIn(userName, New CookieContainer())
        Dim response As HttpResponseMessage = site.Save(client, "")
        ' A 200 rather than a 302 shows that validation stopped the save and re-rendered the form.
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Assert.Contains("name=""SecurIDUserID""", response.Content.ReadAsStringAsync().Result)
        Assert.Null(site.KeptSecurIDUserID(userName))
        Assert.Equal(HttpStatusCode.OK, client.GetAsync(Site.PagePath).Result.StatusCode)
    End Sub
End Class
