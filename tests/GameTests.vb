''' <summary>
''' Plays the grid game as newuser1, after the constructor signs up and logs in on a fresh data
''' file, so every test begins at the menu. The tests find the tiles as the PictureBoxes in pnlGrid
''' and click them one by one. They check that finding all the garbage saves one timed row and
''' closes the game, that repeated clicks on garbage do not end it, and that the board lists stored
''' times in order.
''' </summary>
Public Class GameTests
    Public Sub New()
        NewSession()
        SignUpAs("newuser1", "abc123")
        LogInAs("newuser1", "abc123")
    End Sub

    ''' <summary>
    ''' GameGrid is read after the click, so the test gets the instance that is current at that
    ''' moment.
    ''' </summary>
    Private Function StartGame() As GameGrid
        Click(My.Forms.gameMenu.btnGameStart)
        Return My.Forms.GameGrid
    End Function

    Private Function Tiles(ByVal game As GameGrid) As List(Of PictureBox)
        Return game.pnlGrid.Controls.Cast(Of PictureBox).ToList()
    End Function

    <Fact>
    Public Sub FindingAllTheGarbageSavesTheTimeAndShowsTheMenu()
        Dim game = StartGame()
        Assert.True(game.Visible)
        Assert.False(My.Forms.gameMenu.Visible)
        ' The assertion expects tmrGame to have ticked exactly once during 1.5 seconds of pumped
        ' events.
        Wait(1500)
        Assert.Equal("1 seconds", game.lblTime.Text)

        For Each tile In Tiles(game)
            ' The last garbage click closes and disposes the form, so the loop stops instead of
            ' clicking tiles of a closed game.
            If game.IsDisposed Then Exit For
            Click(tile)
        Next

        Assert.True(game.IsDisposed)
        ' A single row is expected, with 1 second, because no further wait happens between the
        ' clicks.
        Assert.Equal({"newuser1 1"}, Rows("SELECT username, seconds AS value FROM SPEEDYSEARCHERS"))
        Assert.True(My.Forms.gameMenu.Visible)
        Assert.NotSame(game, StartGame())
        ' A new game shows the magnifying glass on every tile, so no cleared tile carries over.
        Assert.All(Tiles(My.Forms.GameGrid), Sub(tile) Assert.NotNull(tile.Image))
    End Sub

    <Fact>
    Public Sub AnEmptyTileOrGarbageClickedAgainDoesNotEndTheGame()
        Dim game = StartGame()
        Dim garbage As PictureBox = Nothing
        Dim emptyTileFound As Boolean = False
        For Each tile In Tiles(game)
            Click(tile)
            ' An empty tile loses its image when clicked, so any clicked tile that keeps an image
            ' was garbage.
            If tile.Image Is Nothing Then emptyTileFound = True Else garbage = tile
            If emptyTileFound And garbage IsNot Nothing Then Exit For
        Next
        ' The same garbage is clicked five times, but it counts once, so the game must not end
        ' even though five matches the garbage count.
        For i = 1 To 5
            Click(garbage)
        Next

        Assert.False(game.IsDisposed)
        Assert.NotNull(garbage.Image)
        Assert.Empty(Rows("SELECT username, seconds AS value FROM SPEEDYSEARCHERS"))
    End Sub

    <Fact>
    Public Sub TheBoardListsEveryTimeFastestFirst()
        ' Rows are written straight into the data file so that the board has known times to sort.
        Dim cnn As New OleDbConnection("Data Source=GarbageGrabberoosUsers.mdb")
        cnn.Open()
        For Each row In {({"slowuser", 50}), ({"fastuser", 20}), ({"newuser1", 35})}
            Dim cmd As New OleDbCommand("INSERT INTO SPEEDYSEARCHERS (username, seconds) VALUES (?, ?)", cnn)
            cmd.Parameters.AddWithValue("@username", row(0))
            cmd.Parameters.AddWithValue("@seconds", row(1))
            cmd.ExecuteNonQuery()
        Next
        cnn.Close()

        Click(My.Forms.gameMenu.btnSpeedySearchers)
        Dim board = My.Forms.speedySearchersBoard
        Assert.Equal({"fastuser - 20 seconds", "newuser1 - 35 seconds", "slowuser - 50 seconds"}, board.lstSpeedySearchers.Items.Cast(Of String))

        Click(board.btnBack)
        Assert.True(board.IsDisposed)
        Assert.True(My.Forms.gameMenu.Visible)
    End Sub
End Class
