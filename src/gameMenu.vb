''' <summary>
''' Menu form that hands control to one of two game forms by hiding and disabling itself, then
''' showing and enabling the chosen one, or ends the program.
''' </summary>
Public Class gameMenu

    Private Sub btnGameStart_Click(sender As Object, e As EventArgs) Handles btnGameStart.Click
        Me.Visible = False
        Me.Enabled = False
        GameGrid.Visible = True
        GameGrid.Enabled = True
    End Sub

    Private Sub btnQuitGame_Click(sender As Object, e As EventArgs) Handles btnQuitGame.Click
        End
    End Sub

    Private Sub gameMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnSpeedySearchers_Click(sender As Object, e As EventArgs) Handles btnSpeedySearchers.Click
        Me.Visible = False
        Me.Enabled = False
        speedySearchersBoard.Visible = True
        speedySearchersBoard.Enabled = True
    End Sub
End Class
