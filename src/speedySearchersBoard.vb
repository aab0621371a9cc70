Imports System.Data.OleDb
Public Class speedySearchersBoard

    ''' <summary>
    ''' The table is read each time the form loads, and ORDER BY seconds sorts ascending, so stored
    ''' times of 50, 20 and 35 are listed as 20, 35 and 50.
    ''' </summary>
    Private Sub speedySearchersBoard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Using cnn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=GarbageGrabberoosUsers.mdb")
            cnn.Open()
            Dim cmd As New OleDbCommand("SELECT username, seconds FROM SPEEDYSEARCHERS ORDER BY seconds", cnn)
            Dim reader As OleDbDataReader = cmd.ExecuteReader
            While reader.Read
                ' Each row becomes one list entry, such as "fastuser - 20 seconds".
                lstSpeedySearchers.Items.Add(reader("username") & " - " & reader("seconds") & " seconds")
            End While
        End Using
    End Sub
    'every saved time is listed, the fastest first

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        ' Closing raises FormClosed below, which shows the menu again.
        Me.Close()
    End Sub

    Private Sub speedySearchersBoard_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        gameMenu.Visible = True
        gameMenu.Enabled = True
    End Sub
    'whenever the board closes the menu is shown again
End Class
