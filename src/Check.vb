''' <summary>
''' Scans four-cell windows on a 64-cell board read through Form2.getGame, where index s sits in row
''' block s \ 8 and column s Mod 8, and may place a piece through Comp_drop. Each public method
''' walks a span of start indexes taken from the aRange object and sums four cells spaced 1, 8, 9 or
''' 7 apart. It tests that sum against 3, -3, 2 and -2. On a match it picks a target cell, and if
''' that cell is empty and the cell one row block beyond it is occupied or off the board, it passes
''' the target's column to Comp_drop and sets setPlayer to 1. Windows are tested only while
''' getPlayer returns -1, and every method shares the same target and drop logic.
''' </summary>
Public Class Check
    Dim player As Integer
    ''' <summary>
    ''' aRange supplies inclusive first and last values of e for each scan: the default pair
    ''' aRange(X, 1) and aRange(X, 2), and the getcol, getleftdiag and getrightdiag pairs.
    ''' </summary>
    Dim aRange As New Ranges
    ''' <summary>
    ''' Sums the four neighbouring indexes e to e + 3. A sum of 3 or -3 targets the window's first
    ''' cell e, and a sum of 2 or -2 targets its third cell e + 2.
    ''' </summary>
    Public Sub CheckrowR(ByVal X As Integer)
        Dim j As Integer, a As Integer, column As Integer, i As Integer, s As Integer, e As Integer, sum As Integer, wanted As Integer
        sum = 0
        s = 0
        ' Cell e + 3 is read, so the upper bound must keep e + 3 a valid index for getGame.
        i = aRange(X, 1)
        j = aRange(X, 2)
        ' If the start is greater than the end, the loop runs zero times and the method makes no
        ' move.
        For e = i To j
            sum = Form2.getGame(e) + Form2.getGame(e + 1) + Form2.getGame(e + 2) + Form2.getGame(e + 3) 'sums the four cells
            ' The turn test is repeated for every window, so whether a window can act depends on
            ' getPlayer at that moment, including after an earlier window's drop.
            If (Form2.getGame.getPlayer = -1) Then
                ' Sum has a single value per window, so at most one of the four a cases can match,
                ' and each window makes at most one drop.
                For a = 0 To 3 'checks if the player has a chance of winning
                    If (a = 0) Then
                        wanted = 3
                        s = e
                    ElseIf (a = 1) Then
                        wanted = -3
                        s = e
                    ElseIf (a = 2) Then
                        wanted = 2
                        s = e + 2
                    ElseIf (a = 3) Then
                        wanted = -2
                        s = e + 2
                    End If
                    ' A sum of 0, 1 or -1 matches no case, so such windows never cause a move.
                    If (sum = wanted) Then
                        ' s + 8 is the same column one row block later. When that cell is on the
                        ' board, it must be non-zero before s is filled. For example, target 43
                        ' needs cell 51 to be occupied.
                        If ((s) + 8 < 64 And (s + 8) > -1) Then
                            If (Form2.getGame(s + 8) <> 0) Then
                                ' The target itself must hold 0; otherwise nothing happens for
                                ' this a.
                                If (Form2.getGame(s) = 0) Then
                                    ' Turns the cell index into its column, which equals s Mod 8.
                                    ' For example, s = 43 lies in 40..47, so column = 43 - 40 = 3.
                                    If (s < 64 And s >= 56) Then
                                        column = s - 56
                                    ElseIf (s < 56 And s >= 48) Then
                                        column = s - 48
                                    ElseIf (s < 48 And s >= 40) Then
                                        column = s - 40
                                    ElseIf (s < 40 And s >= 32) Then
                                        column = s - 32
                                    ElseIf (s < 32 And s >= 24) Then
                                        column = s - 24
                                    ElseIf (s < 24 And s >= 16) Then
                                        column = s - 16
                                    ElseIf (s < 16 And s >= 8) Then
                                        column = s - 8
                                    ElseIf (s < 8 And s >= 0) Then
                                        column = s
                                    End If
                                    ' Only the column is passed, not s, so Comp_drop decides where
                                    ' in that column the piece lands.
                                    Form2.getGame.Comp_drop(column)
                                    ' Hands the turn to player 1 after the drop.
                                    Form2.getGame.setPlayer = 1
                                End If
                            End If
                        Else
                            ' This branch is reached when s + 8 falls outside 0 to 63. Of those
                            ' values, only s from 56 to 63 passes this check, and that block has
                            ' no cell beyond it, so only emptiness is required. Example: s = 60
                            ' gives 68, lands here and drops into column 4.
                            If (s < 64 And s > -1) Then
                                If (Form2.getGame(s) = 0) Then
                                    If (s < 64 And s >= 56) Then
                                        column = s - 56
                                    ElseIf (s < 56 And s >= 48) Then
                                        column = s - 48
                                    ElseIf (s < 48 And s >= 40) Then
                                        column = s - 40
                                    ElseIf (s < 40 And s >= 32) Then
                                        column = s - 32
                                    ElseIf (s < 32 And s >= 24) Then
                                        column = s - 24
                                    ElseIf (s < 24 And s >= 16) Then
                                        column = s - 16
                                    ElseIf (s < 16 And s >= 8) Then
                                        column = s - 8
                                    ElseIf (s < 8 And s >= 0) Then
                                        column = s
                                    End If
                                    Form2.getGame.Comp_drop(column)
                                    Form2.getGame.setPlayer = 1
                                End If
                            End If
                        End If
                    End If
                Next
            End If

        Next
    End Sub
    ''' <summary>
    ''' Reads the same four-cell windows as CheckrowR, but with e as the right end. The bounds are
    ''' shifted by 3, so for a range start of 10, e begins at 13 and sums cells 10 to 13. A sum of 3
    ''' or -3 targets the rightmost cell e, and 2 or -2 targets e - 2, the second cell (11 in the
    ''' example).
    ''' </summary>
    Public Sub CheckrowL(ByVal X As Integer)
        Dim j As Integer, a As Integer, column As Integer, i As Integer, s As Integer, e As Integer, sum As Integer, wanted As Integer
        sum = 0
        s = 0
        i = aRange(X, 1) + 3
        j = aRange(X, 2) + 3
        For e = i To j
            ' The lowest index read is e - 3, which the shift by 3 brings back to the value from
            ' aRange.
            sum = Form2.getGame(e - 3) + Form2.getGame(e - 2) + Form2.getGame(e - 1) + Form2.getGame(e)
            If (Form2.getGame.getPlayer = -1) Then
                For a = 0 To 3 'checks if the player has a chance of winning
                    If (a = 0) Then
                        wanted = 3
                        s = e
                    ElseIf (a = 1) Then
                        wanted = -3
                        s = e
                    ElseIf (a = 2) Then
                        wanted = 2
                        ' CheckrowR fills the third cell for a sum of 2 or -2, while this scan
                        ' fills the second, so together the two scans cover both inner cells of a
                        ' window.
                        s = e - 2
                    ElseIf (a = 3) Then
                        wanted = -2
                        s = e - 2
                    End If
                    If (sum = wanted) Then
                        If ((s) + 8 < 64 And (s + 8) > -1) Then
                            If (Form2.getGame(s + 8) <> 0) Then
                                If (Form2.getGame(s) = 0) Then
                                    If (s < 64 And s >= 56) Then
                                        column = s - 56
                                    ElseIf (s < 56 And s >= 48) Then
                                        column = s - 48
                                    ElseIf (s < 48 And s >= 40) Then
                                        column = s - 40
                                    ElseIf (s < 40 And s >= 32) Then
                                        column = s - 32
                                    ElseIf (s < 32 And s >= 24) Then
                                        column = s - 24
                                    ElseIf (s < 24 And s >= 16) Then
                                        column = s - 16
                                    ElseIf (s < 16 And s >= 8) Then
                                        column = s - 8
                                    ElseIf (s < 8 And s >= 0) Then
                                        column = s
                                    End If
                                    Form2.getGame.Comp_drop(column)
                                    Form2.getGame.setPlayer = 1
                                End If
                            End If
                        Else
                            ' With s = e, this fallback accepts a rightmost cell from 56 to 63
                            ' whenever it is empty.
                            If (s < 64 And s > -1) Then
                                If (Form2.getGame(s) = 0) Then
                                    If (s < 64 And s >= 56) Then
                                        column = s - 56
                                    ElseIf (s < 56 And s >= 48) Then
                                        column = s - 48
                                    ElseIf (s < 48 And s >= 40) Then
                                        column = s - 40
                                    ElseIf (s < 40 And s >= 32) Then
                                        column = s - 32
                                    ElseIf (s < 32 And s >= 24) Then
                                        column = s - 24
                                    ElseIf (s < 24 And s >= 16) Then
                                        column = s - 16
                                    ElseIf (s < 16 And s >= 8) Then
                                        column = s - 8
                                    ElseIf (s < 8 And s >= 0) Then
                                        column = s
                                    End If
                                    Form2.getGame.Comp_drop(column)
                                    Form2.getGame.setPlayer = 1
                                End If
                            End If
                        End If
                    End If
                Next
            End If

        Next
    End Sub
    ''' <summary>
    ''' Sums vertical windows of cells e, e + 8, e + 16 and e + 24, one per row block in a single
    ''' column. Every matching sum targets e, the lowest index of the window. Example: e = 20 sums
    ''' cells 20, 28, 36 and 44, and a match drops into column 4 when 20 is empty and 28 is not.
    ''' </summary>
    Public Sub Checkcol(ByVal X As Integer)
        Dim j As Integer, a As Integer, column As Integer, i As Integer, s As Integer, e As Integer, sum As Integer, wanted As Integer
        sum = 0
        s = 0
        i = aRange.getcol(X, 1)
        j = aRange.getcol(X, 2)
        For e = i To j
            ' Reading e + 24 needs e to be at most 39, which rests on the bounds from getcol.
            sum = Form2.getGame(e) + Form2.getGame(e + 8) + Form2.getGame(e + 8 + 8) + Form2.getGame(e + 8 + 8 + 8)
            If (Form2.getGame.getPlayer = -1) Then
                For a = 0 To 3 'checks if the player has a chance of winning
                    If (a = 0) Then
                        wanted = 3
                        s = e
                    ElseIf (a = 1) Then
                        wanted = -3
                        s = e
                    ElseIf (a = 2) Then
                        wanted = 2
                        ' Unlike the row scans, a sum of 2 or -2 also targets e, so the four cases
                        ' differ only in wanted.
                        s = e
                    ElseIf (a = 3) Then
                        wanted = -2
                        s = e
                    End If
                    If (sum = wanted) Then
                        ' Here s + 8 is the window's own second cell, so a drop needs that cell
                        ' filled and e empty.
                        If ((s) + 8 < 64 And (s + 8) > -1) Then
                            If (Form2.getGame(s + 8) <> 0) Then
                                If (Form2.getGame(s) = 0) Then
                                    If (s < 64 And s >= 56) Then
                                        column = s - 56
                                    ElseIf (s < 56 And s >= 48) Then
                                        column = s - 48
                                    ElseIf (s < 48 And s >= 40) Then
                                        column = s - 40
                                    ElseIf (s < 40 And s >= 32) Then
                                        column = s - 32
                                    ElseIf (s < 32 And s >= 24) Then
                                        column = s - 24
                                    ElseIf (s < 24 And s >= 16) Then
                                        column = s - 16
                                    ElseIf (s < 16 And s >= 8) Then
                                        column = s - 8
                                    ElseIf (s < 8 And s >= 0) Then
                                        column = s
                                    End If
                                    Form2.getGame.Comp_drop(column)
                                    Form2.getGame.setPlayer = 1
                                End If
                            End If
                        Else
                            If (s < 64 And s > -1) Then
                                If (Form2.getGame(s) = 0) Then
                                    If (s < 64 And s >= 56) Then
                                        column = s - 56
                                    ElseIf (s < 56 And s >= 48) Then
                                        column = s - 48
                                    ElseIf (s < 48 And s >= 40) Then
                                        column = s - 40
                                    ElseIf (s < 40 And s >= 32) Then
                                        column = s - 32
                                    ElseIf (s < 32 And s >= 24) Then
                                        column = s - 24
                                    ElseIf (s < 24 And s >= 16) Then
                                        column = s - 16
                                    ElseIf (s < 16 And s >= 8) Then
                                        column = s - 8
                                    ElseIf (s < 8 And s >= 0) Then
                                        column = s
                                    End If
                                    Form2.getGame.Comp_drop(column)
                                    Form2.getGame.setPlayer = 1
                                End If
                            End If
                        End If
                    End If
                Next
            End If

        Next
    End Sub
    ''' <summary>
    ''' Sums diagonal windows of cells e, e + 9, e + 18 and e + 27, moving one column and one row
    ''' block at each step. A sum of 3 or -3 targets e, and 2 or -2 targets e + 8, which is in e's
    ''' column one row block later, beside window cell e + 9. Example: e = 2 sums cells 2, 11, 20
    ''' and 29, and a sum of ±2 drops into column 2 when 10 is empty and 18 is occupied.
    ''' </summary>
    Public Sub Checkleftdiag(ByVal X As Integer)
        Dim j As Integer, a As Integer, column As Integer, i As Integer, s As Integer, e As Integer, sum As Integer, wanted As Integer
        ' The start value of 0 matters here. If the first e is 36 or more, sum stays 0, which
        ' matches none of 3, -3, 2 or -2, so no move is made until a window in range has been
        ' summed.
        sum = 0
        s = 0
        i = aRange.getleftdiag(X, 1)
        j = aRange.getleftdiag(X, 2)
        For e = i To j
            ' e + 27 stays below 64 only for e < 36. For any other e, sum is not recomputed and
            ' keeps the previous window's sum.
            If (e < 36 And e > -1) Then
                sum = Form2.getGame(e) + Form2.getGame(e + 9) + Form2.getGame(e + 9 + 9) + Form2.getGame(e + 9 + 9 + 9)
            End If
            If (Form2.getGame.getPlayer = -1) Then
                For a = 0 To 3 'checks if the player has a chance of winning
                    If (a = 0) Then
                        wanted = 3
                        s = e
                    ElseIf (a = 1) Then
                        wanted = -3
                        s = e
                    ElseIf (a = 2) Then
                        wanted = 2
                        s = e + 8
                    ElseIf (a = 3) Then
                        wanted = -2
                        s = e + 8
                    End If
                    If (sum = wanted) Then
                        If ((s) + 8 < 64 And (s + 8) > -1) Then
                            ' For a = 2 or 3, s + 8 is e + 16, so that cell must be occupied
                            ' before e + 8 is filled.
                            If (Form2.getGame(s + 8) <> 0) Then
                                If (Form2.getGame(s) = 0) Then
                                    If (s < 64 And s >= 56) Then
                                        column = s - 56
                                    ElseIf (s < 56 And s >= 48) Then
                                        column = s - 48
                                    ElseIf (s < 48 And s >= 40) Then
                                        column = s - 40
                                    ElseIf (s < 40 And s >= 32) Then
                                        column = s - 32
                                    ElseIf (s < 32 And s >= 24) Then
                                        column = s - 24
                                    ElseIf (s < 24 And s >= 16) Then
                                        column = s - 16
                                    ElseIf (s < 16 And s >= 8) Then
                                        column = s - 8
                                    ElseIf (s < 8 And s >= 0) Then
                                        column = s
                                    End If
                                    Form2.getGame.Comp_drop(column)
                                    Form2.getGame.setPlayer = 1
                                End If
                            End If
                        Else
                            ' For the ±2 cases, s is e + 8, so this fallback fills that cell only
                            ' when e is from 48 to 55.
                            If (s < 64 And s > -1) Then
                                If (Form2.getGame(s) = 0) Then
                                    If (s < 64 And s >= 56) Then
                                        column = s - 56
                                    ElseIf (s < 56 And s >= 48) Then
                                        column = s - 48
                                    ElseIf (s < 48 And s >= 40) Then
                                        column = s - 40
                                    ElseIf (s < 40 And s >= 32) Then
                                        column = s - 32
                                    ElseIf (s < 32 And s >= 24) Then
                                        column = s - 24
                                    ElseIf (s < 24 And s >= 16) Then
                                        column = s - 16
                                    ElseIf (s < 16 And s >= 8) Then
                                        column = s - 8
                                    ElseIf (s < 8 And s >= 0) Then
                                        column = s
                                    End If
                                    Form2.getGame.Comp_drop(column)
                                    Form2.getGame.setPlayer = 1
                                End If
                            End If
                        End If
                    End If
                Next
            End If

        Next
    End Sub
    ''' <summary>
    ''' Sums windows of cells e, e + 7, e + 14 and e + 21, moving one row block forward and one
    ''' column back at each step. A sum of 3 or -3 targets e, and 2 or -2 targets e + 8, which is in
    ''' e's column one row block later, beside window cell e + 7. Example: e = 5 sums cells 5, 12,
    ''' 19 and 26, and a sum of ±2 can fill 13 when 13 is empty and 21 is occupied.
    ''' </summary>
    Public Sub Checkrightdiag(ByVal X As Integer)
        Dim j As Integer, a As Integer, column As Integer, i As Integer, s As Integer, e As Integer, sum As Integer, wanted As Integer
        sum = 0
        s = 0
        i = aRange.getrightdiag(X, 1)
        j = aRange.getrightdiag(X, 2)
        For e = i To j
            ' There is no index guard here as in Checkleftdiag, so e + 21 must stay a valid index,
            ' which rests on the bounds from getrightdiag.
            sum = Form2.getGame(e) + Form2.getGame(e + 7) + Form2.getGame(e + 7 + 7) + Form2.getGame(e + 7 + 7 + 7)
            If (Form2.getGame.getPlayer = -1) Then
                For a = 0 To 3 'checks if the player has a chance of winning
                    If (a = 0) Then
                        wanted = 3
                        s = e
                    ElseIf (a = 1) Then
                        wanted = -3
                        s = e
                    ElseIf (a = 2) Then
                        wanted = 2
                        s = e + 8
                    ElseIf (a = 3) Then
                        wanted = -2
                        s = e + 8
                    End If
                    If (sum = wanted) Then
                        If ((s) + 8 < 64 And (s + 8) > -1) Then
                            If (Form2.getGame(s + 8) <> 0) Then
                                If (Form2.getGame(s) = 0) Then
                                    If (s < 64 And s >= 56) Then
                                        column = s - 56
                                    ElseIf (s < 56 And s >= 48) Then
                                        column = s - 48
                                    ElseIf (s < 48 And s >= 40) Then
                                        column = s - 40
                                    ElseIf (s < 40 And s >= 32) Then
                                        column = s - 32
                                    ElseIf (s < 32 And s >= 24) Then
                                        column = s - 24
                                    ElseIf (s < 24 And s >= 16) Then
                                        column = s - 16
                                    ElseIf (s < 16 And s >= 8) Then
                                        column = s - 8
                                    ElseIf (s < 8 And s >= 0) Then
                                        column = s
                                    End If
                                    Form2.getGame.Comp_drop(column)
                                    Form2.getGame.setPlayer = 1
                                End If
                            End If
                        Else
                            ' As in the other scans, only s from 56 to 63 passes here. With s = e
                            ' + 8, that means e from 48 to 55.
                            If (s < 64 And s > -1) Then
                                If (Form2.getGame(s) = 0) Then
                                    If (s < 64 And s >= 56) Then
                                        column = s - 56
                                    ElseIf (s < 56 And s >= 48) Then
                                        column = s - 48
                                    ElseIf (s < 48 And s >= 40) Then
                                        column = s - 40
                                    ElseIf (s < 40 And s >= 32) Then
                                        column = s - 32
                                    ElseIf (s < 32 And s >= 24) Then
                                        column = s - 24
                                    ElseIf (s < 24 And s >= 16) Then
                                        column = s - 16
                                    ElseIf (s < 16 And s >= 8) Then
                                        column = s - 8
                                    ElseIf (s < 8 And s >= 0) Then
                                        column = s
                                    End If
                                    Form2.getGame.Comp_drop(column)
                                    Form2.getGame.setPlayer = 1
                                End If
                            End If
                        End If
                    End If
                Next
            End If

        Next
    End Sub

End Class
