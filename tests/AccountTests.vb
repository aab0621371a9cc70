''' <summary>
''' Checks the account forms from start to finish. Sign up should store one row holding the username
''' and a hash, refuse taken names and wrong lengths, and move between the forms through the link
''' labels. Logging in with the stored password should reach the menu, while a wrong password or
''' name should show the error form. Every step goes through the Ui helpers, which raise the same
''' events that a click or key would, and stored rows are read back with Rows.
''' </summary>
Public Class AccountTests
    Public Sub New()
        ' xUnit builds a new instance for each test, so this runs before every test and no account
        ' or open form carries over from the last one.
        NewSession()
    End Sub

    <Fact>
    Public Sub SigningUpStoresTheAccountAndShowsLogin()
        SignUpAs("newuser1", "abc123")

        ' The single stored value must equal the hash of the same username and password, and the
        ' LIKE query must find no row that holds the typed password inside it.
        Assert.Equal({"newuser1 " & hashPassword("newuser1", "abc123")}, Rows("SELECT username, [password] AS value FROM USERS"))
        Assert.Empty(Rows("SELECT username, [password] AS value FROM USERS WHERE [password] LIKE '%abc123%'"))
        Assert.True(My.Forms.Login.Visible)
        Assert.True(My.Forms.successfulSignUp.Visible)
        Assert.False(My.Forms.SignUp.Visible)
    End Sub

    <Fact>
    Public Sub ATakenNameOrAWrongLengthStoresNothing()
        SignUpAs("newuser1", "abc123")
        ' Three refusals follow: a taken name, a five-letter name and a seven-character password,
        ' so only the first account may remain.
        SignUpAs("newuser1", "zzz999")
        SignUpAs("short", "abc123")
        SignUpAs("newuser2", "abc1234")

        Assert.Equal({"newuser1 " & hashPassword("newuser1", "abc123")}, Rows("SELECT username, [password] AS value FROM USERS"))
        Assert.True(My.Forms.unsuccessfulSignUpOrLogin.Visible)
        ' Events are pumped during the wait, which gives Timer1 a chance to tick and hide the
        ' error again.
        Wait(3500)
        Assert.False(My.Forms.unsuccessfulSignUpOrLogin.Visible)
    End Sub

    <Fact>
    Public Sub TheLinksGoBetweenSignUpAndLogin()
        My.Forms.SignUp.Visible = True
        Raise(My.Forms.SignUp.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(My.Forms.SignUp.LinkLabel1.Links(0)))
        Assert.True(My.Forms.Login.Visible)
        Assert.False(My.Forms.SignUp.Visible)

        Raise(My.Forms.Login.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(My.Forms.Login.LinkLabel1.Links(0)))
        Assert.True(My.Forms.SignUp.Visible)
        Assert.False(My.Forms.Login.Visible)
    End Sub

    <Fact>
    Public Sub LoggingInWithAStoredAccountReachesTheMenu()
        SignUpAs("newuser1", "abc123")
        LogInAs("newuser1", "abc123")

        Assert.True(My.Forms.gameMenu.Visible)
        Assert.False(My.Forms.Login.Visible)
    End Sub

    <Fact>
    Public Sub OnlyEnterOnTheLoginButtonLogsIn()
        SignUpAs("newuser1", "abc123")
        My.Forms.Login.txtUsername.Text = "newuser1"
        My.Forms.Login.txtPassword.Text = "abc12"
        ' Tab is pressed with a five-character password, and the hidden error form shows that no
        ' login was tried.
        Raise(My.Forms.Login.btnLogin, "OnPreviewKeyDown", New PreviewKeyDownEventArgs(Keys.Tab))
        Assert.False(My.Forms.unsuccessfulSignUpOrLogin.Visible)

        My.Forms.Login.txtPassword.Text = "abc123"
        Dim enter As New PreviewKeyDownEventArgs(Keys.Enter)
        Raise(My.Forms.Login.btnLogin, "OnPreviewKeyDown", enter)
        Assert.True(My.Forms.gameMenu.Visible)
        ' enter is kept from clicking the button as well, which would run the login a second time
        Assert.True(enter.IsInputKey)
    End Sub

    <Fact>
    Public Sub AWrongPasswordOrUsernameShowsTheErrorAndThenLoginAgain()
        SignUpAs("newuser1", "abc123")
        LogInAs("newuser1", "abc999")
        Assert.True(My.Forms.unsuccessfulSignUpOrLogin.Visible)

        LogInAs("newuser", "abc123")
        Assert.True(My.Forms.unsuccessfulSignUpOrLogin.Visible)
        Assert.False(My.Forms.gameMenu.Visible)

        Wait(3500)
        Assert.False(My.Forms.unsuccessfulSignUpOrLogin.Visible)
        Assert.True(My.Forms.Login.Visible)

        ' checkUserDatabase is also called directly, so the password check is tested apart from
        ' the form.
        Assert.False(New checkUserDatabase().checkUserDatabase("newuser1", "abc999"))
        Assert.True(New checkUserDatabase().checkUserDatabase("newuser1", "abc123"))
    End Sub
End Class
