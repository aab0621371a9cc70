''' <summary>
''' Empty form class that sign up shows after storing an account.
''' </summary>
Public Class successfulSignUp

End Class
