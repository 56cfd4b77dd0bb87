''' <summary>
''' Holds the 8x8 board as a flat array where cell index = row * 8 + column, with row 0 at the top
''' and row 7 at the bottom. A cell holds 1 for a yellow disc, -1 for a red disc and 0 when empty.
''' </summary>
Public Class Game

    Private area As Graphics
    Private disk As Circle
    Private awin As New Win
    Private acheck As New Check

    'Declare variables
    Private player As Integer = 1
    ''' <summary>
    ''' One entry per cell, 0 to 63. Reset sets every entry back to 0.
    ''' </summary>
    Private grid(63) As Integer
    ''' <summary>
    ''' Pixel position of each cell. Reset fills these, and Win and the fill calls read them.
    ''' </summary>
    Private locationX(63) As Integer
    Private locationY(63) As Integer

    Public ReadOnly Property getWin() As Win
        Get
            Return awin
        End Get
    End Property

    Public ReadOnly Property getCheck() As Check
        Get
            Return acheck
        End Get
    End Property

    Default Public ReadOnly Property getGrid(ByVal X As Integer) As Integer
        Get
            Return grid(X)
        End Get
    End Property

    Public ReadOnly Property getLocationX(ByVal X As Integer) As Integer
        Get
            Return locationX(X)
        End Get
    End Property

    Public ReadOnly Property getLocationY(ByVal Y As Integer) As Integer
        Get
            Return locationY(Y)
        End Get
    End Property

    Public ReadOnly Property getPlayer() As Integer
        Get
            Return player
        End Get
    End Property

    ''' <summary>
    ''' drop and Comp_drop place a disc only when player is 1 or -1. Any other value places nothing.
    ''' </summary>
    Public WriteOnly Property setPlayer() As Integer
        Set(ByVal Y As Integer)
            player = Y
        End Set
    End Property

    'Rest the grid, the locations, all buttons, all labels, deletes all existing vars
    Public Sub Reset()
        Form2.lblP1win.Hide()
        Form2.lblP2win.Hide()

        ' area and disk are assigned only here, so Reset must run before drop, Comp_drop or Win,
        ' which all draw through them.
        If area IsNot Nothing Then area.Dispose()
        area = Form2.PicBox.CreateGraphics
        area.Clear(Color.DodgerBlue)
        ' Clears the win flag so the win checks run again for the new game.
        getWin.winreset = False

        Dim Square As Integer
        Dim x As Integer = 5
        Dim y As Integer = 2

        Square = 0

        ' Cells advance 50 pixels across from x = 5. After the last column of a row, x goes back
        ' to 5 and y moves down 50. For example, square 9 (row 1, column 1) lands at x = 55, y =
        ' 52.
        For Square = 0 To 63 Step 1
            Me.grid(Square) = 0
            ' Square 63 is not in this list and takes the Else branch. Its x change is never used
            ' because the loop ends there.
            If Square = 7 Or Square = 15 Or Square = 23 Or Square = 31 Or Square = 39 Or Square = 47 Or Square = 55 Then 'This part generates the grid locations
                Me.locationX(Square) = x
                Me.locationY(Square) = y
                disk = New Circle(area, x, y)
                x = 5
                y = y + 50
            Else
                Me.locationX(Square) = x
                Me.locationY(Square) = y
                disk = New Circle(area, x, y)
                x = x + 50
            End If
        Next Square

        'This part makes the buttons 'pressable' again
        Form2.drop1.Enabled = True
        Form2.drop2.Enabled = True
        Form2.drop3.Enabled = True
        Form2.drop4.Enabled = True
        Form2.drop5.Enabled = True
        Form2.drop6.Enabled = True
        Form2.drop7.Enabled = True
        Form2.drop8.Enabled = True

    End Sub

    'Drop
    Public Sub drop(ByVal Col As Integer)

        'Makes three new variables with a scoped called by the button event as col
        Dim Fail, Coldone, Square As Integer

        'if the bottom square on the col is empty then put the disk there
        If grid(56 + Col) = 0 Then
            ' Rows are tested from the bottom up so the disc lands on the lowest empty cell of the
            ' column. Col must be 0 to 7, because with 8 the first test reads grid(64) and throws.
            Square = 56 + Col
            ' Coldone records the row the disc landed in, from 7 at the bottom up to 0 at the top.
            Coldone = 7

            'else check the square above it until it finds an empty one, or if none then...
        ElseIf grid(48 + Col) = 0 Then
            Square = 48 + Col
            Coldone = 6
        ElseIf grid(40 + Col) = 0 Then
            Square = 40 + Col
            Coldone = 5
        ElseIf grid(32 + Col) = 0 Then
            Square = 32 + Col
            Coldone = 4
        ElseIf grid(24 + Col) = 0 Then
            Square = 24 + Col
            Coldone = 3
        ElseIf grid(16 + Col) = 0 Then
            Square = 16 + Col
            Coldone = 2
        ElseIf grid(8 + Col) = 0 Then
            Square = 8 + Col
            Coldone = 1
        ElseIf grid(0 + Col) = 0 Then
            Square = 0 + Col
            Coldone = 0
        Else
            ' With all eight cells of the column filled, nothing is placed and player keeps its
            ' value, so the same side is still to move.
            Fail = 1 ' Makes the col full so can not place any more disks

        End If

        ' If the col is not full then...
        If Fail <> 1 Then

            'If it is the payers go then makes the slot yellow on the 'Arrary and in the GUI
            If player = 1 Then
                grid(Square) = 1

                For Score As Integer = 0 To Coldone Step 1
                    disk.FillYellow(area, locationX(Square), locationY(Square))
                    player = -1
                Next

            ElseIf player = -1 Then

                'If it is the computers go then makes the slot red on the 'Arrary and in the GUI
                grid(Square) = -1
                disk.FillRed(area, locationX(Square), locationY(Square))
                player = 1
            End If
        End If

        'If it is the payers go then makes the label of the player faceing the board thats goes
        If player = 1 Then
            ' player was already flipped above, so the arrow points at the side that moves next.
            Form2.lblarrow1.Text = "<="
            Form2.lblarrow2.Text = ""
        ElseIf player = -1 Then
            Form2.lblarrow1.Text = ""
            Form2.lblarrow2.Text = "<="
        End If


        'Checks for winners 
        For Win As Integer = 0 To 7 Step 1 'If winner found display who won
            ' Once Win finds a line it sets its winner flag and every later check returns at once,
            ' so a game is scored once until Reset.
            awin.Wininrow(Win)
        Next

        For Win As Integer = 0 To 4 Step 1 'If winner found display who won
            ' Column windows start only in rows 0 to 4, since a vertical four spans the start row
            ' to the start row + 3 and must stay within row 7.
            awin.Winincol(Win)
        Next

        For Win As Integer = 0 To 4 Step 1 'If winner found display who won
            awin.Wininleftdiag(Win)
        Next


        For Win As Integer = 0 To 4 Step 1 'If winner found display who won
            awin.Wininrightdiag(Win)
        Next

    End Sub


    'The Computer "AI" (simple not really AI) 
    Public Sub Comp_drop(ByVal Col As Integer)

        Dim Fail As Integer = 0
        Dim New_Col As Integer
        Static ran As New Random()

        Dim Square As Integer

        'if the bottom square on the col is empty then put the disk there
        If grid(56 + Col) = 0 Then
            ' Same bottom-up search as drop, without recording the row.
            Square = 56 + Col
            'else check the square above it until it finds an empty one, or if none then...
        ElseIf grid(48 + Col) = 0 Then
            Square = 48 + Col
        ElseIf grid(40 + Col) = 0 Then
            Square = 40 + Col
        ElseIf grid(32 + Col) = 0 Then
            Square = 32 + Col
        ElseIf grid(24 + Col) = 0 Then
            Square = 24 + Col
        ElseIf grid(16 + Col) = 0 Then
            Square = 16 + Col
        ElseIf grid(8 + Col) = 0 Then
            Square = 8 + Col
        ElseIf grid(0 + Col) = 0 Then
            Square = 0 + Col
        Else
            Fail = 1 ' Makes the col full so can not place any more disks
        End If

        ' If the col is not full then...
        If Fail <> 1 Then

            'If it is the payers go then makes the slot yellow on the 'Arrary and in the GUI
            If player = 1 Then
                grid(Square) = 1
                disk.FillYellow(area, locationX(Square), locationY(Square))
                player = -1

            ElseIf player = -1 Then

                'If it is the computers go then makes the slot red on the 'Arrary and in the GUI
                grid(Square) = -1
                disk.FillRed(area, locationX(Square), locationY(Square))
                player = 1
            End If

        End If

        'If it is the payers go then makes the label of the player faceing the board thats goes
        If player = 1 Then
            Form2.lblarrow1.Text = "<="
            Form2.lblarrow2.Text = ""
        ElseIf player = -1 Then
            Form2.lblarrow1.Text = ""
            Form2.lblarrow2.Text = "<="
        End If



        'Checks for winners
        For Win As Integer = 0 To 7 Step 1 'If winner found display who won
            awin.Wininrow(Win)
        Next

        For Win As Integer = 0 To 4 Step 1 'If winner found display who won
            awin.Winincol(Win)
        Next

        For Win As Integer = 0 To 4 Step 1 'If winner found display who won
            awin.Wininleftdiag(Win)
        Next

        For Win As Integer = 0 To 4 Step 1 'If winner found display who won
            awin.Wininrightdiag(Win)
        Next

        For Win As Integer = 0 To 4 Step 1 'If winner found display who won
            acheck.Checkcol(Win)
        Next

        For Win As Integer = 0 To 7 Step 1 'If winner found display who won
            acheck.CheckrowR(Win)
        Next

        For Win As Integer = 0 To 7 Step 1 'If winner found display who won
            acheck.CheckrowL(Win)
        Next

        For Win As Integer = 0 To 4 Step 1 'If winner found display who won
            acheck.Checkleftdiag(Win)
        Next

        For Win As Integer = 0 To 4 Step 1 'If winner found display who won
            acheck.Checkrightdiag(Win)
        Next

        'This is the "AI"
        If player = -1 Then
            ' player is still -1 after this move when the chosen column was full, so the computer
            ' tries another random column. It is also -1 when this call placed a yellow disc. The
            ' recursion ends once a red disc is placed.
            New_Col = ran.Next(0, 8) ' Gets a random number between 0 and 7
            Comp_drop(New_Col) 'Uses the number as the col variables run the comp_drop with the new col
        End If

    End Sub

    'Draws the win line
    Public Sub Win(ByVal P1 As Integer, ByVal P2 As Integer, ByVal Color As System.Drawing.Color)
        ' Joins P1 and P2 with a 9-pixel pen, each end offset by 20 pixels from the cell's stored
        ' position.
        Dim ap As New System.Drawing.Pen(Color, 9) 'Sets the line color as the diskcolor 
        area.DrawLine(ap, locationX(P1) + 20, locationY(P1) + 20, locationX(P2) + 20, locationY(P2) + 20) 'draws the ine between the coordanates
        ap.Dispose()
    End Sub
End Class
