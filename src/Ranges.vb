''' <summary>
''' Maps a line number X and an end marker Pos (1 for the first cell, 2 for the last) to indexes on
''' a 64-cell board stored row by row, eight cells per row. Win reads a start and an end from these
''' tables. It then tests each four-cell window whose first cell lies in that inclusive span,
''' stepping 1 for rows, 8 for columns, 9 for left diagonals and 7 for right diagonals.
''' </summary>
Public Class Ranges

    'Declare variables
    Private position1, position2

    'Makes the possible column rangs possible here
    Default Public ReadOnly Property getrow(ByVal X As Integer, ByVal Pos As Integer) As Integer
        Get
            ' As the default property, aRange(X, Pos) reads the row table.
            Return row(X, Pos)
        End Get
    End Property

    'Makes the possible row rangs possible here
    Public ReadOnly Property getcol(ByVal X As Integer, ByVal Pos As Integer) As Integer
        Get
            Return col(X, Pos)
        End Get
    End Property

    'Makes the possible right diagonal rangs possible here
    Public ReadOnly Property getrightdiag(ByVal X As Integer, ByVal Pos As Integer) As Integer
        Get
            Return rightdiag(X, Pos)
        End Get
    End Property

    'Makes the possible left diagonal rangs possible here
    Public ReadOnly Property getleftdiag(ByVal X As Integer, ByVal Pos As Integer) As Integer
        Get
            Return leftdiag(X, Pos)
        End Get
    End Property

    'Funation for the rows, covers every rows possible direction postion for checking purposes
    Public Function row(ByVal X As Integer, ByVal Pos As Integer) As Integer
        ' Row X spans 8*X to 8*X+4, because a window starting at 8*X+4 ends at 8*X+7, the row's
        ' last cell; X=2 gives starts 16 to 20, the last window being 20 to 23.
        If X = 0 And Pos = 1 Then
            Return 0
        ElseIf X = 0 And Pos = 2 Then
            Return 4
        ElseIf X = 1 And Pos = 1 Then
            Return 8
        ElseIf X = 1 And Pos = 2 Then
            Return 12
        ElseIf X = 2 And Pos = 1 Then
            Return 16
        ElseIf X = 2 And Pos = 2 Then
            Return 20
        ElseIf X = 3 And Pos = 1 Then
            Return 24
        ElseIf X = 3 And Pos = 2 Then
            Return 28
        ElseIf X = 4 And Pos = 1 Then
            Return 32
        ElseIf X = 4 And Pos = 2 Then
            Return 36
        ElseIf X = 5 And Pos = 1 Then
            Return 40
        ElseIf X = 5 And Pos = 2 Then
            Return 44
        ElseIf X = 6 And Pos = 1 Then
            Return 48
        ElseIf X = 6 And Pos = 2 Then
            Return 52
        ElseIf X = 7 And Pos = 1 Then
            Return 56
        ElseIf X = 7 And Pos = 2 Then
            Return 60
        Else
            ' Any other X or Pos gives 0, so start and end both become 0 and only the window at
            ' cell 0 is scanned; the other tables fall back the same way.
            Return 0
        End If
    End Function

    'Funation for the cols, covers every row possible direction postion for checking purposes
    Public Function col(ByVal X As Integer, ByVal Pos As Integer) As Integer
        ' Only X 0 to 4 are listed because a vertical window reaches 24 cells further down; X=4
        ' ends at 39, whose window 39, 47, 55, 63 reaches the bottom row.
        If X = 0 And Pos = 1 Then
            Return 0
        ElseIf X = 0 And Pos = 2 Then
            Return 7
        ElseIf X = 1 And Pos = 1 Then
            Return 8
        ElseIf X = 1 And Pos = 2 Then
            Return 15
        ElseIf X = 2 And Pos = 1 Then
            Return 16
        ElseIf X = 2 And Pos = 2 Then
            Return 23
        ElseIf X = 3 And Pos = 1 Then
            Return 24
        ElseIf X = 3 And Pos = 2 Then
            Return 31
        ElseIf X = 4 And Pos = 1 Then
            Return 32
        ElseIf X = 4 And Pos = 2 Then
            Return 39
        Else
            Return 0
        End If
    End Function

    'Funation for the right diagonals, covers every point possible direction postion for checking purposes
    Public Function rightdiag(ByVal X As Integer, ByVal Pos As Integer) As Integer
        ' Stepping 7 moves down a row and left a column, so starts begin at column 3; X=0 gives 3
        ' to 7, the first window being 3, 10, 17, 24.
        If X = 0 And Pos = 1 Then
            Return 3
        ElseIf X = 0 And Pos = 2 Then
            Return 7
        ElseIf X = 1 And Pos = 1 Then
            Return 11
        ElseIf X = 1 And Pos = 2 Then
            Return 15
        ElseIf X = 2 And Pos = 1 Then
            Return 19
        ElseIf X = 2 And Pos = 2 Then
            Return 23
        ElseIf X = 3 And Pos = 1 Then
            Return 27
        ElseIf X = 3 And Pos = 2 Then
            Return 31
        ElseIf X = 4 And Pos = 1 Then
            Return 35
        ElseIf X = 4 And Pos = 2 Then
            Return 39
        Else
            Return 0
        End If
    End Function

    'Funation for the left diagonals, covers every point possible direction postion for checking purposes
    Public Function leftdiag(ByVal X As Integer, ByVal Pos As Integer) As Integer
        ' Stepping 9 moves down and right, so starts stop at column 4; X=1 runs 8 to 12, the last
        ' window being 12, 21, 30, 39.
        If X = 0 And Pos = 1 Then
            Return 0
        ElseIf X = 0 And Pos = 2 Then
            Return 4
        ElseIf X = 1 And Pos = 1 Then
            Return 8
        ElseIf X = 1 And Pos = 2 Then
            Return 12
        ElseIf X = 2 And Pos = 1 Then
            Return 16
        ElseIf X = 2 And Pos = 2 Then
            Return 20
        ElseIf X = 3 And Pos = 1 Then
            Return 24
        ElseIf X = 3 And Pos = 2 Then
            Return 28
        ElseIf X = 4 And Pos = 1 Then
            Return 32
        ElseIf X = 4 And Pos = 2 Then
            Return 36
        Else
            Return 0
        End If
    End Function

    'Disable all buttons 
    Public Sub buttons()
        ' Called by Win after a winning line; Game.Reset enables the eight drop buttons again.
        Form2.drop1.Enabled = False
        Form2.drop2.Enabled = False
        Form2.drop3.Enabled = False
        Form2.drop4.Enabled = False
        Form2.drop5.Enabled = False
        Form2.drop6.Enabled = False
        Form2.drop7.Enabled = False
        Form2.drop8.Enabled = False

    End Sub

End Class
