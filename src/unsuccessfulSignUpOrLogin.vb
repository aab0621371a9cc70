''' <summary>
''' Empty form class that sign up shows when it refuses, and Timer1 hides.
''' </summary>
Public Class unsuccessfulSignUpOrLogin

End Class
