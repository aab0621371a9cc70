Imports System.Data.OleDb
Public Class SignUp

    '-----------------STORING A NEW USER------------------------
    Private Sub btnSignUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSignUp.Click
        Dim usernameTaken As Boolean
        Using cnn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=GarbageGrabberoosUsers.mdb")
            cnn.Open()

            Dim cmd As New OleDbCommand("SELECT * FROM USERS WHERE username = ?", cnn)
            cmd.Parameters.AddWithValue("@username", txtUsername.Text)
            usernameTaken = cmd.ExecuteReader.HasRows

            If Len(txtUsername.Text) = 8 And Len(txtPassword.Text) = 6 And Not usernameTaken Then
                cmd = New OleDbCommand("INSERT INTO USERS (username, [password]) VALUES (?, ?)", cnn)
                cmd.Parameters.AddWithValue("@username", txtUsername.Text)
                cmd.Parameters.AddWithValue("@password", hashPassword(txtUsername.Text, txtPassword.Text))
                cmd.ExecuteNonQuery()
                Me.Visible = False
                Me.Enabled = False
                Login.Visible = True
                Login.Enabled = True
                successfulSignUp.Visible = True
                successfulSignUp.Enabled = True
            Else
                unsuccessfulSignUpOrLogin.Visible = True
                unsuccessfulSignUpOrLogin.Enabled = True
                Timer1.Enabled = True
            End If
        End Using
    End Sub
    'a username of 8 characters and a password of 6 characters, the same rule that login checks, are stored if the username is not taken
    'the user is then sent to the login form otherwise they are shown an error

    '-----------------OTHER SUBPROGRAMS------------------------

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        unsuccessfulSignUpOrLogin.Visible = False
        unsuccessfulSignUpOrLogin.Enabled = False
    End Sub
    'when timer1 ticks the error that was displayed is turned off

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Me.Visible = False
        Me.Enabled = False
        Login.Visible = True
        Login.Enabled = True
    End Sub
    'when the log in link label is clicked the sign up form is hidden and the login form is shown

    Private Sub SignUp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Panel1.SendToBack()
        Panel2.SendToBack()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        End
        'when the button is clicked the program ends
    End Sub
End Class
