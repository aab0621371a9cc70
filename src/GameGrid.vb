Imports System.Data.OleDb
Public Class GameGrid

    '-----------------DIMENSIONS AND VARIABLES----------------------
    Dim garbageTiles As New List(Of PictureBox)
    Dim searchedTiles As New List(Of PictureBox)
    Dim seconds As Integer = 0

    Private Sub GameGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim randomNumber As New Random
        Dim tileSize As Integer = Math.Min(pnlGrid.ClientSize.Width, pnlGrid.ClientSize.Height) \ 5
        Dim tile As PictureBox
        For row = 0 To 4
            For column = 0 To 4
                tile = New PictureBox
                tile.Image = My.Resources.mags_glass
                tile.SizeMode = PictureBoxSizeMode.StretchImage
                tile.BorderStyle = BorderStyle.FixedSingle
                tile.Location = New Point(column * tileSize, row * tileSize)
                tile.Size = New Size(tileSize - 5, tileSize - 5)
                AddHandler tile.Click, AddressOf tile_Click
                pnlGrid.Controls.Add(tile)
            Next
        Next
        Do While garbageTiles.Count < 5
            tile = pnlGrid.Controls(randomNumber.Next(25))
            If Not garbageTiles.Contains(tile) Then garbageTiles.Add(tile)
        Loop
        tmrGame.Enabled = True
    End Sub
    'a 5 by 5 grid of tiles is made, each showing the magnifying glass
    '5 different tiles are chosen at random to hide the garbage and the clock starts

    '-----------------SEARCHING A TILE------------------------
    Private Sub tile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim tile As PictureBox = sender
        If searchedTiles.Contains(tile) Then Exit Sub
        searchedTiles.Add(tile)

        If garbageTiles.Contains(tile) Then
            tile.Image = My.Resources.OP_BOTTLE
            garbageTiles.Remove(tile)
            If garbageTiles.Count = 0 Then
                tmrGame.Enabled = False
                saveTime()
                MsgBox("You found all the garbage in " & seconds & " seconds")
                Me.Close()
            End If
        Else
            tile.Image = Nothing
        End If
    End Sub
    'a tile counts once: garbage shows the bottle, an empty tile loses its picture
    'when no garbage is left hidden the clock stops, the time is saved and the game ends

    Private Sub saveTime()
        Using cnn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=GarbageGrabberoosUsers.mdb")
            cnn.Open()
            Dim cmd As New OleDbCommand("INSERT INTO SPEEDYSEARCHERS (username, seconds) VALUES (?, ?)", cnn)
            cmd.Parameters.AddWithValue("@username", Login.txtUsername.Text)
            cmd.Parameters.AddWithValue("@seconds", seconds)
            cmd.ExecuteNonQuery()
        End Using
    End Sub
    'the time is saved under the name of the user who logged in

    '-----------------OTHER SUBPROGRAMS------------------------

    Private Sub tmrGame_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrGame.Tick
        seconds = seconds + 1
        lblTime.Text = seconds & " seconds"
    End Sub

    Private Sub GameGrid_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        gameMenu.Visible = True
        gameMenu.Enabled = True
    End Sub
    'whenever the game closes the menu is shown again
End Class
