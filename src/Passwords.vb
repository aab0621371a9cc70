Imports System.Security.Cryptography
Module Passwords

    '-----------------KEEPING PASSWORDS HIDDEN------------------------
    Public Function hashPassword(ByVal username As String, ByVal password As String) As String
        Dim salt As Byte() = System.Text.Encoding.UTF8.GetBytes("Garbage Grabberoos " & username)
        Using pbkdf2 As New Rfc2898DeriveBytes(If(password, ""), salt, 100000, HashAlgorithmName.SHA256)
            Return Convert.ToBase64String(pbkdf2.GetBytes(32))
        End Using
    End Function
    'a password is never stored or compared as the user typed it, only as a slow hash salted with the username
    'sign up stores this hash and log in looks for the same hash
End Module
