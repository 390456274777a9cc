' Starts the site through `start` on a port of its own, talks to it as a browser would, and reads its database.
Public Class Site
    Implements IDisposable

    ''' <summary>
    ''' There is no leading slash, so the path resolves under the root of Address.
    ''' </summary>
    Public Const PagePath As String = "logins/createsecurid.aspx"
    Public ReadOnly Root As String = AppContext.BaseDirectory
    Public ReadOnly Address As Uri
    Private ReadOnly server As Process

    Public Sub New()
        ' Walks up from the test output folder until it finds a folder holding "start". That
        ' folder serves as the server's working directory and as the base of the database path.
        Do Until File.Exists(Path.Combine(Root, "start"))
            Root = Path.GetDirectoryName(Root.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        ' Binding to port 0 lets the OS choose a free port. The listener is stopped at once so the
        ' server can take that port.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        Address = New Uri($"http://127.0.0.1:{port}/")
        Dim info As New ProcessStartInfo("bash", "start") With {.WorkingDirectory = Root}
        info.Environment("PORT") = port.ToString()
        server = Process.Start(info)
        ' Polls the login page every 500 ms for up to three minutes. Connection failures while the
        ' server is booting surface from .Result as AggregateException and are ignored. The first
        ' success returns and leaves the server running.
        Dim deadline As DateTime = DateTime.Now.AddMinutes(3)
        Using client As New HttpClient()
            Do Until server.HasExited OrElse DateTime.Now > deadline
                Try
                    If client.GetAsync(New Uri(Address, "logins/login.aspx")).Result.IsSuccessStatusCode Then Return
                Catch ex As AggregateException
                End Try
                Threading.Thread.Sleep(500)
            Loop
        End Using
        ' Reached only if the process exited or the deadline passed, so the fixture fails.
        Dispose()
        Throw New InvalidOperationException("The site did not start.")
    End Sub

    Public Function Browse(cookies As CookieContainer) As HttpClient
        Return New HttpClient(New HttpClientHandler With {.CookieContainer = cookies, .AllowAutoRedirect = False}) With {.BaseAddress = Address}
    End Function

    Public Function SignIn(userName As String, cookies As CookieContainer) As HttpClient
        Dim client As HttpClient = Browse(cookies)
        ' The redirect that answers the sign-in is not followed, but its auth cookie lands in the
        ' container, so the returned client is signed in.
        client.PostAsync("logins/login.aspx?ReturnUrl=%2f" & WebUtility.UrlEncode(PagePath),
                         New FormUrlEncodedContent({New KeyValuePair(Of String, String)("UserName", userName)})).Wait()
        Return client
    End Function

    ' Opens the page, types securIDUserID and clicks Save, as the page's __doPostBack does.
    Public Function Save(client As HttpClient, securIDUserID As String) As HttpResponseMessage
        Dim page As String = client.GetStringAsync(PagePath).Result
        ' Copies the page's hidden fields, such as view state, decoding their attribute-encoded
        ' values. The pattern only matches inputs whose attributes appear in the order type, name,
        ' id, value. __EVENTTARGET is dropped so it can be replaced with SaveButton, which raises
        ' that button's Click.
        Dim form = Regex.Matches(page, "<input type=""hidden"" name=""([^""]+)"" id=""[^""]*"" value=""([^""]*)""").
            Where(Function(m) m.Groups(1).Value <> "__EVENTTARGET").
            Select(Function(m) New KeyValuePair(Of String, String)(m.Groups(1).Value, WebUtility.HtmlDecode(m.Groups(2).Value))).ToList()
        form.Add(New KeyValuePair(Of String, String)("__EVENTTARGET", "SaveButton"))
        form.Add(New KeyValuePair(Of String, String)("SecurIDUserID", securIDUserID))
        Return client.PostAsync(PagePath, New FormUrlEncodedContent(form)).Result
    End Function

    Public Function KeptSecurIDUserID(userName As String) As String
        Dim database As String = Path.Combine(Root, "src", "App_Data", "Security.db")
        ' Returns Nothing before any save has created the file, and also when the user has no row,
        ' since ExecuteScalar gives Nothing and CStr keeps it. A read-only, unpooled connection
        ' leaves the file unlocked for the server.
        If Not File.Exists(database) Then Return Nothing
        Using connection As New SqliteConnection($"Data Source={database};Mode=ReadOnly;Pooling=False")
            connection.Open()
            Using command As SqliteCommand = connection.CreateCommand()
                command.CommandText = "SELECT SecurIDUserID FROM SecurIDUsers WHERE UserName = @UserName"
                command.Parameters.AddWithValue("@UserName", userName)
                Return CStr(command.ExecuteScalar())
            End Using
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Signals the bash process by id, then waits for it to end.
        Process.Start("kill", server.Id.ToString()).WaitForExit()
        server.WaitForExit()
    End Sub
End Class
