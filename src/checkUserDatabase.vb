Imports System.Data.OleDb
Public Class checkUserDatabase

    Sub checkUserDatabase(ByRef username As String, ByRef Password As String)

        Dim DB_Provider As String = "Provider=Microsoft.Jet.OLEDB.4.0;"
        Dim DB_Source As String = "Data Source=GarbageGrabberoosUsers.accdb"

        Dim myConnection As OleDbConnection = New OleDbConnection(DB_Provider & DB_Source)

        myConnection.Open()

        'Sql select statement to query USERS table 

        Dim mySELECTQuery As String = "SELECT * FROM USERS WHERE username = ? AND password = ?"
        Dim myCommand As OleDbCommand = New OleDbCommand(mySELECTQuery, myConnection)
        myCommand.Parameters.AddWithValue("@username", username)
        myCommand.Parameters.AddWithValue("@password", Password)
        Dim dr As OleDbDataReader = myCommand.ExecuteReader

        If dr.HasRows Then
            Do While dr.Read
                MsgBox("Welcome back! & " + username + "")
            Loop
        Else
        End If
        myConnection.Close()
    End Sub
End Class
