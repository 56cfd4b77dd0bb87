''' <summary>
''' The win checks, full columns and scoring once a game, on the board the welcome window opens.
''' </summary>
Public Class RuleTests
    Inherits Board

    Private Sub AssertNoWin()
        ' A position without a win leaves both scores at zero, both win labels hidden and every
        ' drop button enabled.
        Assert.Equal({"0", "0"}, {Window.lblP1.Text, Window.lblP2.Text})
        Assert.False(Window.lblP1win.Visible Or Window.lblP2win.Visible)
        Assert.All(DropButtons(), Sub(button) Assert.True(button.Enabled))
    End Sub

    <Fact>
    Public Sub FourInEachDirectionWinsForEitherColour()
        OpenBoard(False)
        ' The four shapes are the bottom row 56–59, column 5, and two diagonals raised on opponent
        ' discs: 32, 41, 50, 59 and 60, 53, 46, 39.
        Dim lines As New List(Of Action(Of Integer)) From {
            Sub(colour) Place(colour, 0, 1, 2, 3),
            Sub(colour) Place(colour, 5, 5, 5, 5),
            Sub(colour)
                Place(-colour, 0, 0, 0, 1, 1, 2)
                Place(colour, 0, 1, 2, 3)
            End Sub,
            Sub(colour)
                Place(-colour, 7, 7, 7, 6, 6, 5)
                Place(colour, 4, 5, 6, 7)
            End Sub}
        ' Scores survive Set Grid, so after the k-th shape each colour has won k times.
        Dim wins = 0
        For Each line In lines
            wins += 1
            For Each colour In {1, -1}
                Window.cmdReset.PerformClick()
                line(colour)
                Dim score = If(colour = 1, Window.lblP1, Window.lblP2)
                Assert.Equal(CStr(wins), score.Text)
                Assert.True(If(colour = 1, Window.lblP1win, Window.lblP2win).Visible)
            Next
        Next
    End Sub

    <Fact>
    Public Sub SplitLinesDoNotWin()
        OpenBoard(False)
        ' Four discs on the bottom row split between colours do not win; in the second position
        ' the gap at 58 keeps the yellow discs from forming four in a row.
        Place(1, 0, 1)
        Place(-1, 2, 3)
        AssertNoWin()
        Window.cmdReset.PerformClick()
        Place(1, 0, 1, 3, 4)
        AssertNoWin()
    End Sub

    <Fact>
    Public Sub FullColumnPlacesNothingAndKeepsTheSideToMove()
        For Each versusComputer In {False, True}
            OpenBoard(versusComputer)
            ' Four alternating pairs fill all eight cells of column 0.
            For disc = 1 To 4
                Place(1, 0)
                Place(-1, 0)
            Next
            Window.getGame.setPlayer = 1
            ' Dropping into the full column changes no cell and leaves player 1 to move; in
            ' computer mode no reply appears.
            Window.drop1.PerformClick()
            Assert.Equal({4, 4}, {Count(1), Count(-1)})
            Assert.Equal(1, Window.getGame.getPlayer)
        Next
    End Sub

    <Fact>
    Public Sub AWinIsScoredOnceUntilSetGrid()
        ' Filling the gap makes five in a row: two windows of four, one win.
        OpenBoard(False)
        Place(1, 0, 1, 3, 4, 2)
        ' Red's later four in column 5 is neither scored nor announced; after Set Grid, the same
        ' four scores for red.
        Place(-1, 5, 5, 5, 5)
        Assert.Equal({"1", "0"}, {Window.lblP1.Text, Window.lblP2.Text})
        Assert.False(Window.lblP2win.Visible)
        Window.cmdReset.PerformClick()
        Place(-1, 5, 5, 5, 5)
        Assert.Equal({"1", "1"}, {Window.lblP1.Text, Window.lblP2.Text})
    End Sub

    <Fact>
    Public Sub PlayerMoveAgainstTheComputerSeesNoLineAcrossTheEdge()
        ' Cells 0, 7, 14 and 21 are yellow but lie on no diagonal: 0 and 7 are the two ends of the top row.
        OpenBoard(True)
        ' Pairs are (column, colour) stacked bottom-up: columns 0 and 7 fill, column 6 gets seven
        ' discs and column 5 five, so the next column 5 disc lands at 21.
        For Each disc In {(0, 1), (0, 1), (0, -1), (0, 1), (0, -1), (0, -1), (0, -1), (0, 1),
                          (7, 1), (7, 1), (7, -1), (7, 1), (7, -1), (7, -1), (7, 1), (7, 1),
                          (6, -1), (6, 1), (6, 1), (6, -1), (6, 1), (6, 1), (6, 1),
                          (5, 1), (5, -1), (5, 1), (5, -1), (5, 1)}
            Place(disc.Item2, disc.Item1)
        Next
        Window.getGame.setPlayer = 1
        Window.drop6.PerformClick()
        Assert.Equal(1, Window.getGame(21))
        AssertNoWin()
    End Sub
End Class
