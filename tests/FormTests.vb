''' <summary>
''' One test a job, driven through the windows' buttons.
''' </summary>
Public Class FormTests
    Inherits Board

    <Fact>
    Public Sub WelcomeButtonsOpenTheBoardInTheirMode()
        ' The board is only reachable through the welcome window's mode buttons; the second click
        ' must relabel the open board for two players.
        Welcome.Show()
        Welcome.cmdPlayer1.PerformClick()
        Assert.True(Window.Visible)
        Assert.Equal({"Player:", "Computer:", "Player Wins!"}, {Window.lblPlayer1.Text, Window.lblPlayer2.Text, Window.lblP1win.Text})
        Welcome.cmdPlayer2.PerformClick()
        Assert.Equal({"Player1:", "Player2:", "Player1 Wins!"}, {Window.lblPlayer1.Text, Window.lblPlayer2.Text, Window.lblP1win.Text})
    End Sub

    <Fact>
    Public Sub PlayersAlternateAndFourInARowWins()
        OpenBoard(False)
        Dim buttons = DropButtons()
        ' Two-player clicks alternate colours starting with 1. A cell is row*8 plus column, with
        ' row 7 at the bottom, so column 0 fills 56, 48 and 40 and leaves 32 empty.
        For Each column In {0, 1, 0, 1, 0, 1}
            buttons(column).PerformClick()
        Next
        Assert.Equal({1, 1, 1, 0}, {Window.getGame(56), Window.getGame(48), Window.getGame(40), Window.getGame(32)})
        Assert.Equal({-1, -1, -1, 0}, {Window.getGame(57), Window.getGame(49), Window.getGame(41), Window.getGame(33)})
        Assert.False(Window.lblP1win.Visible)
        ' The seventh click lands at 32 and completes four in column 0; the win locks every drop
        ' button.
        buttons(0).PerformClick()
        Assert.Equal("1", Window.lblP1.Text)
        Assert.Equal("0", Window.lblP2.Text)
        Assert.True(Window.lblP1win.Visible)
        Assert.All(buttons, Sub(button) Assert.False(button.Enabled))
    End Sub

    <Fact>
    Public Sub ComputerAnswersEachDropAndBlocksAnOpenThree()
        OpenBoard(True)
        ' Column 4 lands at 60 (7*8+4), and the computer answers with exactly one disc.
        DropButtons()(4).PerformClick()
        Assert.Equal(1, Window.getGame(60))
        Assert.Equal({1, 1}, {Count(1), Count(-1)})

        Window.cmdReset.PerformClick()
        ' Yellow on 56 and 57, plus the click at 58, makes an open three, so the reply must block
        ' at 59.
        Place(1, 0, 1)
        Window.getGame.setPlayer = 1
        DropButtons()(2).PerformClick()
        Assert.Equal(-1, Window.getGame(59))
        Assert.Equal({3, 1}, {Count(1), Count(-1)})

        ' Cell 32 would complete 32, 41, 50, 59, but cell 40 below it is empty: no disc goes to column 0.
        Window.cmdReset.PerformClick()
        Place(-1, 1, 1, 2)
        Place(1, 1, 2, 3)
        Window.getGame.setPlayer = -1
        Window.getGame.getCheck.Checkleftdiag(4)
        ' These placements leave yellow on 41, 50 and 59; counts still at three each show that the
        ' direct check dropped nothing.
        Assert.Equal({3, 3}, {Count(1), Count(-1)})
    End Sub

    <Fact>
    Public Sub SetGridStartsAFreshBoard()
        OpenBoard(False)
        ' A vertical four made through the game object alone still shows player 2's win label.
        Place(-1, 3, 3, 3, 3)
        Assert.True(Window.lblP2win.Visible)
        Window.cmdReset.PerformClick()
        Assert.Equal(0, Count(1) + Count(-1))
        Assert.False(Window.lblP2win.Visible)
        Assert.All(DropButtons(), Sub(button) Assert.True(button.Enabled))
    End Sub

    <Fact>
    Public Sub HarnessRunPassesAllScenariosAndClearRestartsNumbering()
        Welcome.Show()
        Welcome.cmdTest.PerformClick()
        Dim harness = MyProject.Forms.Form3
        harness.cmdtest.PerformClick()
        Dim lines = harness.lblresult.Items.Cast(Of String)().ToList()
        ' The harness writes one line per scenario, 25 per run, and a run after Clear numbers from
        ' 1 again.
        Assert.Equal(25, lines.Count)
        Assert.All(lines, Sub(line) Assert.EndsWith("Test: PASSED", line))
        harness.cmdClear.PerformClick()
        Assert.Equal(0, harness.lblresult.Items.Count)
        harness.cmdtest.PerformClick()
        Assert.StartsWith("TEST #1:", CStr(harness.lblresult.Items(0)))
    End Sub

    <Fact>
    Public Sub ExitAndCloseCloseTheirWindows()
        OpenBoard(False)
        ' Reading a disposed default instance through My.Forms creates a fresh form, so references
        ' are kept to check the closed ones.
        Dim board = Window, start = Welcome
        board.cmdClose.PerformClick()
        Assert.True(board.IsDisposed)
        start.cmdExit.PerformClick()
        Assert.True(start.IsDisposed)
    End Sub
End Class
