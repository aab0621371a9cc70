Imports System.Data.OleDb
''' <summary>
''' Checks a login against the USERS table of a local Access database by matching the username and
''' the hashPassword value for that username and password, then shows a message box and returns
''' whether any row matched.
''' </summary>
Public Class checkUserDatabase

    Function checkUserDatabase(ByRef username As String, ByRef Password As String) As Boolean

        Dim DB_Provider As String = "Provider=Microsoft.Jet.OLEDB.4.0;"
        Dim DB_Source As String = "Data Source=GarbageGrabberoosUsers.mdb"

        Using myConnection As OleDbConnection = New OleDbConnection(DB_Provider & DB_Source)

            myConnection.Open()

            'Sql select statement to query USERS table 

            Dim mySELECTQuery As String = "SELECT * FROM USERS WHERE username = ? AND password = ?"
            Dim myCommand As OleDbCommand = New OleDbCommand(mySELECTQuery, myConnection)
            ' OleDb binds the ? placeholders by position rather than by name, so these two
            ' parameters must stay in this order.
            myCommand.Parameters.AddWithValue("@username", username)
            myCommand.Parameters.AddWithValue("@password", hashPassword(username, Password))
            Dim dr As OleDbDataReader = myCommand.ExecuteReader

            Dim userMatch As Boolean = dr.HasRows
            If dr.HasRows Then
                ' One welcome box appears for each matching row, so duplicate user rows show it
                ' more than once.
                Do While dr.Read
                    MsgBox("Welcome back! & " + username + "")
                Loop
            Else
                MsgBox("Log in unsuccessful. Please try again.")
            End If
            myConnection.Close()
            Return userMatch
        End Using
    End Function
End Class
