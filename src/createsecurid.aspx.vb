Partial Public Class logins_createsecurid
    Inherits System.Web.UI.Page

    Protected Head1 As HtmlHead
    Protected litHead As Literal
    Protected form1 As HtmlForm
    Protected RadScriptManager1 As Telerik.Web.UI.RadScriptManager
    Protected Timer1 As System.Web.UI.Timer
    Protected RadAjaxManager1 As Telerik.Web.UI.RadAjaxManager
    Protected DialogTitleLabel As Label
    Protected Logo As HtmlImage
    Protected SecurIDUserID As TextBox
    Protected WithEvents SaveButton As LinkButton
    Protected RequiredFieldValidator1 As RequiredFieldValidator
    Protected ValidationSummary1 As ValidationSummary

    ' Mono's System.Web has no Control.ValidateRequestMode, which the compiled page sets in FrameworkInitialize.
    Public Shadows Property ValidateRequestMode As System.Web.UI.ValidateRequestMode

    ''' <summary>
    ''' Runs on every request, postbacks included, so the label and the browser title always read
    ''' the same text.
    ''' </summary>
    Protected Sub Page_Load(sender As Object, e As EventArgs) Handles Me.Load
        DialogTitleLabel.Text = "SecurID Authentication"
        Title = DialogTitleLabel.Text
    End Sub

    Protected Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        ' Validation has already run by the time Click fires. When it failed, for example on an
        ' empty field, nothing is stored and the form is rendered again with the user still signed
        ' in.
        If Not Page.IsValid Then Return
        Using connection As New SqliteConnection(ConfigurationManager.ConnectionStrings("Security").ConnectionString)
            connection.Open()
            Using command As SqliteCommand = connection.CreateCommand()
                ' The table is created on first use, so the database needs no setup step. UserName
                ' is the primary key and the insert replaces on conflict, so each user keeps one
                ' row: saving "rsa-old" and then " rsa-alice " as alice leaves only "rsa-alice".
                command.CommandText = "CREATE TABLE IF NOT EXISTS SecurIDUsers (UserName TEXT PRIMARY KEY, SecurIDUserID TEXT NOT NULL);" &
                    "INSERT OR REPLACE INTO SecurIDUsers (UserName, SecurIDUserID) VALUES (@UserName, @SecurIDUserID)"
                ' The row is keyed by the Forms-authenticated name, so a user can only write their
                ' own row.
                command.Parameters.AddWithValue("@UserName", User.Identity.Name)
                ' Trimming means that surrounding spaces typed into the box are not stored.
                command.Parameters.AddWithValue("@SecurIDUserID", SecurIDUserID.Text.Trim())
                command.ExecuteNonQuery()
            End Using
        End Using
        ' After saving, the auth ticket is dropped and a redirect to the login page is issued, so
        ' the user must sign in again.
        FormsAuthentication.SignOut()
        FormsAuthentication.RedirectToLoginPage()
    End Sub
End Class
