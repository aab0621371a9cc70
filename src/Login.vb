Imports System.Data.OleDb
Public Class Login

    '-----------------DIMENSIONS AND VARIABLES----------------------
    Public Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        Dim userName As String = ""
        Dim PassWord As String = ""
        Dim loginUsername As String = ""
        Dim loginPassword As String = ""
        userName = checkUsername(loginUsername)

        PassWord = validPassword(loginPassword)


        checkUserDatabase(userName, PassWord)

    End Sub
    'when the button login is clicked
    'declaration of variables
    'data is retrieved from the login form further declaration for a variable loginUsername

    ' checkUsername and validPassword are called and are stored within variables passed by reference
    'checkUserDatabase subroutine is called
    Public Sub btnLogin_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles btnLogin.PreviewKeyDown
        Dim userName As String = ""
        Dim PassWord As String = ""
        Dim loginUsername As String = ""
        Dim loginPassword As String = ""
        If e.KeyCode = Keys.Enter Then
            e.IsInputKey = True
            userName = checkUsername(loginUsername)

            PassWord = validPassword(loginPassword)
            checkUserDatabase(userName, PassWord)
        End If

    End Sub
    'only enter on the login button runs the same checks as a click, and it is kept from also clicking the button

    '-----------------VERIFICATION OF DATA------------------------
    Public Function checkUsername(ByRef loginUsername As String) As Object
        loginUsername = txtUsername.Text
        Dim usernameLegit As Boolean = False
        unsuccessfulSignUpOrLogin.Visible = False
        unsuccessfulSignUpOrLogin.Enabled = False



        Do
            If Len(loginUsername) = 8 Then
                usernameLegit = True
            Else
                usernameLegit = False
                unsuccessfulSignUpOrLogin.Visible = True
                unsuccessfulSignUpOrLogin.Enabled = True
                Timer1.Enabled = True
                Exit Function
            End If
        Loop While usernameLegit = False
        Return loginUsername
        'sets the users input to the variable loginUsername

        'a boolean set to false

        ' while the username is not valid a loop is used to determine 'legitimacy' of the input data
        ' if user input is 8 the program moves on to check the password otherwise it exits the function by raising by re setting the boolean to false
        End Function


    Public Function validPassword(ByRef loginPassword As String) As Object
        loginPassword = txtPassword.Text
        Dim passwordLegit As Boolean = False
        successfulSignUp.Visible = False
        successfulSignUp.Enabled = False
        unsuccessfulSignUpOrLogin.Visible = False
        unsuccessfulSignUpOrLogin.Enabled = False


        'sets the users input to the variable loginPassword

        'a boolean set to false

        Do
            If Len(loginPassword) = 6 Then
                passwordLegit = True
            Else
                passwordLegit = False
                unsuccessfulSignUpOrLogin.Visible = True
                unsuccessfulSignUpOrLogin.Enabled = True
                Timer1.Enabled = True
                Exit Function
            End If
        Loop While passwordLegit = False
        Return loginPassword
    End Function


    '-----------------USING PASSWORD AND USERNAME TO GET USER DATA------------------------

    Public Sub checkUserDatabase(ByRef loginUsername As String, ByRef loginPassword As String)
        Dim userMatch As Boolean = False
        Dim cnString As String
        Dim dataSource As String
        'dimensioning ofstatic values

        cnString = "Provider=Microsoft.Jet.OLEDB.4.0;"
        dataSource = "Data Source=GarbageGrabberoosUsers.mdb"
        Using cnn As New OleDbConnection(cnString & dataSource)
            cnn.Open()

            Dim cmd As New OleDbCommand("SELECT * FROM USERS WHERE username = ? AND password = ?", cnn)
            cmd.Parameters.AddWithValue("@username", If(loginUsername, ""))
            cmd.Parameters.AddWithValue("@password", hashPassword(loginUsername, loginPassword))
            'opening of the connection and then the creation of the command that will be executed

            Dim reader As OleDbDataReader ' creation of a data reader object which allows access to the database
            reader = cmd.ExecuteReader
            ' the execution of the command cmd is stored in reader
            If reader.HasRows Then
                While reader.Read
                    Me.Visible = False
                    Me.Enabled = False
                    MsgBox("Welcome back to Garbage Grabberoos " & loginUsername)
                    gameMenu.Visible = True
                    gameMenu.Enabled = True
                    userMatch = True
                End While
            Else
                unsuccessfulSignUpOrLogin.Visible = True
                unsuccessfulSignUpOrLogin.Enabled = True
                Timer1.Enabled = True
                cnn.Close()
                Exit Sub
            End If
            'if the reader is reading data then and only then will the user be able to play the game otherwise they will be shown an error during the running of the program

            cnn.Close() ' closing of the connection
        End Using
    End Sub


    '-----------------OTHER SUBPROGRAMS------------------------


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        unsuccessfulSignUpOrLogin.Visible = False
        unsuccessfulSignUpOrLogin.Enabled = False
        Me.Visible = True
        Me.Enabled = True
        SignUp.Visible = False
        SignUp.Enabled = False
    End Sub
    'when timer1 ticks the error that was disaplyed is turned off and set to not display
    'the main form is set to enabled and made visible
    'the sign up form is made to be 'hidden'

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Me.Visible = False
        Me.Enabled = False
        SignUp.Visible = True
        SignUp.Enabled = True

    End Sub
    'when the sign up link label is clicked the login form is made not visible and not enabled
    'the sign up form is then made visible and enabled
    Private Sub Login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Panel1.SendToBack()
        Panel2.SendToBack()
        'when the login form is loaded the panels are moved to the back

    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        End
        'when the button is clicked the program ends
    End Sub
End Class
