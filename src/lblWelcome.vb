Public Class lblWelcome
    Dim area As Graphics
    'Displays player 2 form and executes a procedure to define what type of player 2 form is for
    Private Sub cmdPlayer2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlayer2.Click
        ' 0 picks player versus player, matching this button's caption; the computer button passes
        ' 1. Type runs before Show so the mode is set first.
        Form2.Type(0)
        ' Form2 is the default instance, so another click reuses the same window rather than
        ' opening a second one.
        Form2.Show()
    End Sub
    'Displays the testing form
    Private Sub cmdTest_Click(sender As System.Object, e As System.EventArgs) Handles cmdTest.Click
        Form3.Show()
    End Sub
    Private Sub cmdHelp_Click(sender As System.Object, e As System.EventArgs) Handles cmdHelp.Click
        MessageBox.Show("If you want to play against the computer please click the one player button. To play with a partner please select the 2 player button. The aim of the game is to create a line of 4 pieces of your own disk. 2 players take turns placing a disk in their desired column. the first to create a line of 4 (horizontally, vertically or diagonally) is the winner")
    End Sub
    'Displays the player 2 window to play against the computer Executes the procedure to define the type of player 2 form which is define if its to play against the computer or two players
    Private Sub cmdPlayer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlayer1.Click

        ' 1 picks play against the computer.
        Form2.Type(1)
        Form2.Show()

    End Sub
    'Procedure to close the welcome window
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()

    End Sub

End Class
