''' <summary>
''' Each drop button passes a zero-based column index, so drop1 is column 0 and drop8 is column 7.
''' gameType starts at 0, so if Type is never called the buttons make two-player moves through drop.
''' </summary>
Public Class Form2

    ' Store the game type.
    ' 0:2 player
    ' 1: 1 player
    Private gameType As Integer

    ' Objects for the game.
    Private game As Game
    Private check As Check
    Private win As Win
    ''' <summary>
    ''' This is the only Game instance the drop buttons, the Set Grid button and getGame act on.
    ''' </summary>
    Private agame As New Game()
    ''' <summary>
    ''' Returns the same instance the buttons play on, so a caller sees the moves and resets made
    ''' through this window.
    ''' </summary>
    ReadOnly Property getGame() As Game
        Get
            Return agame
        End Get
    End Property

    ''' <summary>
    ''' Any assignment replaces agame with a fresh Game, whatever number is passed. Later clicks and
    ''' getGame then use the new instance, not the one returned before.
    ''' </summary>
    WriteOnly Property setGame() As Integer
        Set(ByVal value As Integer)
            agame = New Game()
        End Set
    End Property

    ' Close the game
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ' Decide which type of games will be played.
    Public Sub Type(ByVal X As Integer)

        'True if the 2 player game will be selected.
        If X = 0 Then

            ' Store the game type.
            gameType = 0

            ' Rename the first player.
            Me.lblPlayer1.Text = "Player1:"

            ' Rename the second player.
            Me.lblPlayer2.Text = "Player2:"

            ' Rename the first player's won text.
            Me.lblP1win.Text = "Player1 Wins!"

            ' Rename the second player's won text.
            Me.lblP2win.Text = "Player2 Wins!"

            ' True if the single player game will be selected.
        ElseIf X = 1 Then

            ' Store the game type.
            gameType = 1

            ' Rename the first player.
            Me.lblPlayer1.Text = "Player:"

            ' Rename the second player.
            Me.lblPlayer2.Text = "Computer:"

            ' Rename the first player's won text.
            Me.lblP1win.Text = "Player Wins!"

            ' Rename the second player's won text.
            Me.lblP2win.Text = "Computer Wins!"

        End If
    End Sub

    ' Reset the game.
    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        ' Resets whichever Game agame holds at the time, including one put there through setGame.
        Me.agame.Reset()
    End Sub

    ' The Drop button for colum 1.
    Private Sub drop1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drop1.Click

        ' Check if the 2 Player game was selected.
        If gameType = 0 Then

            ' Drop player's chip.
            agame.drop(0)

            ' Check if the single player game was selected.
        ElseIf gameType = 1 Then

            ' Drop player's chip.
            agame.Comp_drop(0)

        End If
    End Sub

    ' The Drop button for colum 2.
    Private Sub drop2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drop2.Click

        ' Check if the 2 Player game was selected.
        If gameType = 0 Then

            ' Drop player's chip.
            agame.drop(1)
        ElseIf gameType = 1 Then

            ' Drop player's chip.
            agame.Comp_drop(1)

        End If
    End Sub

    ' The Drop button for colum 3.
    Private Sub drop3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drop3.Click

        ' Check if the 2 Player game was selected.
        If gameType = 0 Then

            ' Drop player's chip.
            agame.drop(2)
        ElseIf gameType = 1 Then

            ' Drop player's chip.
            agame.Comp_drop(2)

        End If
    End Sub

    ' The Drop button for colum 4.
    Private Sub drop4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drop4.Click

        ' Check if the 2 Player game was selected.
        If gameType = 0 Then

            ' Drop player's chip.
            agame.drop(3)
        ElseIf gameType = 1 Then

            ' Drop player's chip.
            agame.Comp_drop(3)

        End If
    End Sub

    ' The Drop button for colum 5.
    Private Sub drop5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drop5.Click

        ' Check if the 2 Player game was selected.
        If gameType = 0 Then

            ' Drop player's chip.
            agame.drop(4)
        ElseIf gameType = 1 Then

            ' Drop player's chip.
            agame.Comp_drop(4)

        End If
    End Sub

    ' The Drop button for colum 6.
    Private Sub drop6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drop6.Click

        ' Check if the 2 Player game was selected.
        If gameType = 0 Then

            ' Drop player's chip.
            agame.drop(5)
        ElseIf gameType = 1 Then

            ' Drop player's chip.
            agame.Comp_drop(5)

        End If
    End Sub

    ' The Drop button for colum 7.
    Private Sub drop7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drop7.Click

        ' Check if the 2 Player game was selected.
        If gameType = 0 Then

            ' Drop player's chip.
            agame.drop(6)
        ElseIf gameType = 1 Then

            ' Drop player's chip.
            agame.Comp_drop(6)

        End If
    End Sub

    ' The Drop button for colum 8.
    Private Sub drop8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drop8.Click

        ' Check if the 2 Player game was selected.
        If gameType = 0 Then

            ' Drop player's chip.
            agame.drop(7)
        ElseIf gameType = 1 Then

            ' Drop player's chip.
            agame.Comp_drop(7)

        End If
    End Sub


    Private Sub PicBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicBox.Click

    End Sub
End Class
