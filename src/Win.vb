''' <summary>
''' Scans the Game grid for four discs of one color. Each cell is 1, -1 or 0, so four cells sum to 4
''' or -4 only when all four are the same color.
''' </summary>
Public Class Win

    'create variables
    Private player As Integer
    Private aRange As New Ranges
    ''' <summary>
    ''' Once True, every check returns at once. Only winreset set to False, which Reset does, clears
    ''' it.
    ''' </summary>
    Private winner As Boolean

    'Disable and enable winner condition
    Public WriteOnly Property winreset() As Boolean
        Set(ByVal value As Boolean)
            winner = value
        End Set
    End Property

    'Winner in the rows
    Public Sub Wininrow(ByVal X As Integer)
        Dim Start_Check As Integer 'first possible position
        Dim End_Check As Integer 'Last possible position
        Dim Addcheck As Integer
        Dim rangecheck As Integer

        ' Skipping when a winner exists keeps later calls from counting the same game again.
        If winner = False Then

            Start_Check = aRange.getrow(X, 1) 'and the posible ranges
            End_Check = aRange.getrow(X, 2)
            rangecheck = Start_Check

            'Check for a row of four same-color disks on the board 'grid'
            Do Until rangecheck > End_Check Or winner
                ' The four cells are 1 apart in the same row.
                Addcheck = Form2.getGame.getGrid(rangecheck) + Form2.getGame.getGrid(rangecheck + 1) + Form2.getGame.getGrid(rangecheck + 2) + Form2.getGame.getGrid(rangecheck + 3) 'adds up scoares
                If Addcheck = 4 Then  'Checks if its 4 (the power of one player
                    ' The label holds a number as text. VB converts it and adds 1, so "3" becomes
                    ' 4.
                    Form2.lblP1.Text = Form2.lblP1.Text + 1 'wins one
                    Form2.lblP1win.Show()
                    winner = True
                    aRange.buttons()
                    ' The line runs from the first to the fourth cell of the window, in yellow for
                    ' the player.
                    Form2.getGame.Win(rangecheck, rangecheck + 3, Color.Yellow) 'Draws the line generted by the show ranges
                    Form3.setTest = Addcheck

                ElseIf Addcheck = -4 Then  'Checks if its -4 (the power of player 2
                    Form2.lblP2.Text = Form2.lblP2.Text + 1  'wins one
                    Form2.lblP2win.Show()
                    winner = True
                    aRange.buttons()

                    Form3.setTest = Addcheck
                    Form2.getGame.Win(rangecheck, rangecheck + 3, Color.Red)  'Draws the line generted by the show ranges

                End If
                rangecheck = rangecheck + 1
            Loop
        End If
    End Sub


    'Winner in the col
    Public Sub Winincol(ByVal X As Integer)
        Dim Start_Check As Integer  'first possible position
        Dim End_Check As Integer  'Last possible position
        Dim Addcheck As Integer
        Dim rangecheck As Integer

        If winner = False Then
            Start_Check = aRange.getcol(X, 1)   'and the posible ranges
            End_Check = aRange.getcol(X, 2)
            rangecheck = Start_Check

            'Check for a row of four same-color disks on the board 'grid'
            Do Until rangecheck > End_Check
                ' Cells 8 apart stack vertically, from the start row down three rows.
                Addcheck = Form2.getGame.getGrid(rangecheck) + Form2.getGame.getGrid(rangecheck + 8) + Form2.getGame.getGrid(rangecheck + 8 + 8) + Form2.getGame.getGrid(rangecheck + 8 + 8 + 8) 'adds up scoares
                If Addcheck = 4 Then  'Checks if its 4 (the power of one player
                    Form2.lblP1win.Show()
                    winner = True
                    aRange.buttons()
                    Form2.lblP1.Text = Form2.lblP1.Text + 1  'wins one
                    Form3.setTest = Addcheck
                    Form2.getGame.Win(rangecheck, rangecheck + 8 + 8 + 8, Color.Yellow)  'Draws the line generted by the show ranges
                ElseIf Addcheck = -4 Then ' Checks if its -4 (the power of player 2
                    Form2.lblP2win.Show()
                    winner = True
                    aRange.buttons()
                    Form2.lblP2.Text = Form2.lblP2.Text + 1 'wins one
                    Form3.setTest = Addcheck
                    Form2.getGame.Win(rangecheck, rangecheck + 8 + 8 + 8, Color.Red)  'Draws the line generted by the show ranges
                End If
                rangecheck = rangecheck + 1
            Loop
        End If
    End Sub

    'Winner in the left diag
    Public Sub Wininleftdiag(ByVal X As Integer)
        Dim Start_Check As Integer  'first possible position
        Dim End_Check As Integer  'Last possible position
        Dim Addcheck As Integer
        Dim rangecheck As Integer

        If winner = False Then

            Start_Check = aRange.getleftdiag(X, 1)
            End_Check = aRange.getleftdiag(X, 2)
            rangecheck = Start_Check
            'start look for a row of four same-color disks on the board 'grid'
            Do Until rangecheck > End_Check Or winner
                ' A step of 9 moves down one row and right one column.
                Addcheck = Form2.getGame.getGrid(rangecheck) + Form2.getGame.getGrid(rangecheck + 9) + Form2.getGame.getGrid(rangecheck + 9 + 9) + Form2.getGame.getGrid(rangecheck + 9 + 9 + 9)
                If Addcheck = 4 Then  'Checks if its 4 (the power of one player
                    Form2.lblP1win.Show()
                    winner = True
                    aRange.buttons()
                    Form2.lblP1.Text = Form2.lblP1.Text + 1 'wins one
                    Form3.setTest = Addcheck
                    Form2.getGame.Win(rangecheck, rangecheck + 9 + 9 + 9, Color.Yellow)  'Draws the line generted by the show ranges
                ElseIf Addcheck = -4 Then ' Checks if its -4 (the power of player 2
                    Form2.lblP2win.Show()
                    winner = True
                    aRange.buttons()
                    Form2.lblP2.Text = Form2.lblP2.Text + 1 'wins one
                    Form3.setTest = Addcheck
                    Form2.getGame.Win(rangecheck, rangecheck + 9 + 9 + 9, Color.Red)  'Draws the line generted by the show ranges
                End If
                rangecheck = rangecheck + 1
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Same scan as the other checks, for diagonals running down and to the left.
    ''' </summary>
    Public Sub Wininrightdiag(ByVal X As Integer)
        Dim Start_Check As Integer
        Dim End_Check As Integer
        Dim Addcheck As Integer
        Dim rangecheck As Integer

        If winner = False Then
            Start_Check = aRange.getrightdiag(X, 1)
            End_Check = aRange.getrightdiag(X, 2)
            rangecheck = Start_Check

            Do Until rangecheck > End_Check Or winner
                ' A step of 7 moves down one row and left one column.
                Addcheck = Form2.getGame.getGrid(rangecheck) + Form2.getGame.getGrid(rangecheck + 7) + Form2.getGame.getGrid(rangecheck + 7 + 7) + Form2.getGame.getGrid(rangecheck + 7 + 7 + 7)
                If Addcheck = 4 Then  'Checks if its 4 (the power of one player
                    Form2.lblP1win.Show()
                    winner = True
                    aRange.buttons()
                    Form2.lblP1.Text = Form2.lblP1.Text + 1 'wins one
                    Form3.setTest = Addcheck
                    Form2.getGame.Win(rangecheck, rangecheck + 7 + 7 + 7, Color.Yellow)  'Draws the line generted by the show ranges
                ElseIf Addcheck = -4 Then ' Checks if its -4 (the power of player 2
                    Form2.lblP2win.Show()
                    winner = True
                    aRange.buttons()
                    Form2.lblP2.Text = Form2.lblP2.Text + 1 'wins one
                    Form3.setTest = Addcheck
                    Form2.getGame.Win(rangecheck, rangecheck + 7 + 7 + 7, Color.Red)  'Draws the line generted by the show ranges
                End If
                rangecheck = rangecheck + 1
            Loop
        End If
    End Sub
End Class
