''' <summary>
''' Runs a scripted set of scenarios against the game held by Form2 and lists a PASSED or FAILED
''' line for each in lblresult. Testting drives everything: for each scenario it calls a helper that
''' sets the player and drops pieces through Form2.getGame, then zeroes testResult, bumps the
''' scenario counter i and resets the game. The drop and computer-block helpers read an indexed
''' value back from the game. The win helpers instead compare testResult, which this class only
''' changes through setTest or the zeroing after each scenario. cmdgrid makes the next run show
''' Form2 and pause with a message box after each scenario, and cmdClear empties the list and
''' restarts numbering at 1.
''' </summary>
Public Class Form3
    Dim Test As Integer
    Dim area As Graphics
    Dim disk As Circle
    ''' <summary>
    ''' Win score the row, column and diagonal helpers check: scenarios expect 4 for a Yellow
    ''' (player 1) win, -4 for a Red (player -1) win and 0 otherwise. The checked value is whatever
    ''' was written through setTest during the drops, since this class itself only sets it to 0.
    ''' </summary>
    Dim testResult As Integer
    ''' <summary>
    ''' Scenario number shown in every result line and message. It starts at 1, grows by one per
    ''' scenario and is not reset by Testting, so a second run continues numbering from where the
    ''' first ended until cmdClear sets it back to 1.
    ''' </summary>
    Dim i As Integer = 1
    ''' <summary>
    ''' Set by cmdgrid and cleared at the end of Testting, so the grid display and the per-scenario
    ''' message boxes apply to one run only.
    ''' </summary>
    Dim Showgrid As Boolean = False


    Public ReadOnly Property getTest() As Integer
        Get
            Return testResult
        End Get
    End Property

    ''' <summary>
    ''' Write path for testResult; the win helpers only see a non-zero score if a value arrives here
    ''' while drop runs, before their comparison.
    ''' </summary>
    Public WriteOnly Property setTest() As Integer
        Set(ByVal value As Integer)
            testResult = value
        End Set
    End Property


    ''' <summary>
    ''' Closes this form and Form2 together, then empties the result list.
    ''' </summary>
    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
        Form2.Close()
        lblresult.Items.Clear()
    End Sub

    Private Sub cmdtest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdtest.Click
        Testting()
    End Sub
    ''' <summary>
    ''' Every scenario keeps the same order: helper call(s), zero testResult, optional pause,
    ''' increment i, reset the game. Resetting after each scenario means the next one starts from a
    ''' reset game, and zeroing testResult stops a leftover win score from deciding a later
    ''' scenario's expected-0 check.
    ''' </summary>
    Sub Testting()

        If Showgrid = True Then
            Form2.Show()
        End If

        ' Sets setGame to 0, drops one player-1 piece into each of columns 0 to 7, then resets, so
        ' the scripted scenarios begin from a reset game.
        Form2.setGame = 0
        Form2.getGame.Reset()
        For m = 0 To 7
            Form2.getGame.setPlayer = 1
            Form2.getGame.drop(m)
        Next
        Form2.getGame.Reset()
        ''''Drop Test'''
        Testdrop("Drop0", 0, 1, 1)
        testResult = 0
        If Showgrid = True Then
            MessageBox.Show("Scenario #" & i & ": drop 0")

        End If

        i = i + 1
        Form2.getGame.Reset()
        Testdrop("Drop1", 1, 1, 1)
        testResult = 0
        If Showgrid = True Then
            MessageBox.Show("Scenario #" & i & ": drop 0")
        End If
        i = i + 1
        Form2.getGame.Reset()
        Testdrop("Drop2", 2, 1, 1)
        testResult = 0
        If Showgrid = True Then
            MessageBox.Show("Scenario #" & i & ": drop 0")
        End If
        i = i + 1
        Form2.getGame.Reset()
        Testdrop("Drop3", 3, 1, 1)
        testResult = 0
        If Showgrid = True Then
            MessageBox.Show("Scenario #" & i & ": drop 0")
        End If
        i = i + 1
        Form2.getGame.Reset()
        Testdrop("Drop4", 4, 1, 1)
        testResult = 0
        If Showgrid = True Then
            MessageBox.Show("Scenario #" & i & ": drop 0")
        End If
        i = i + 1
        Form2.getGame.Reset()
        Testdrop("Drop5", 5, 1, 1)
        testResult = 0
        If Showgrid = True Then
            MessageBox.Show("Scenario #" & i & ": drop 0")
        End If
        i = i + 1
        Form2.getGame.Reset()
        Testdrop("Drop6", 6, 1, 1)
        testResult = 0
        If Showgrid = True Then
            MessageBox.Show("Scenario #" & i & ": drop 0")
        End If
        i = i + 1
        Form2.getGame.Reset()
        Testdrop("Drop7", 7, 1, 1)
        testResult = 0
        If Showgrid = True Then
            MessageBox.Show("Scenario #" & i & ": drop 0")
        End If
        i = i + 1
        Form2.getGame.Reset()
        '''''''Row Tests Start
        Testrow("Yellow", 0, 3, 1, 4, True)
        testResult = 0
        If Showgrid = True Then
            MessageBox.Show("Scenario #" & i & ": Row Yellow")
        End If
        i = i + 1
        Form2.getGame.Reset()
        ' Same four columns as the Yellow row but as player -1, so the expected score flips sign
        ' to -4.
        Testrow("Red", 0, 3, -1, -4, True)
        testResult = 0
        If Showgrid = True Then
            MessageBox.Show("Scenario #" & i & ": Row Red")
        End If
        i = i + 1
        Form2.getGame.Reset()
        ' Red then Yellow fill columns 6 and 7, then Yellow adds columns 0 and 1; only the last
        ' call is checked. Yellow ends with four pieces split into two pairs, and the expected 0
        ' means split groups must not score.
        Testrow("Overlap", 6, 7, -1, 0, False)
        Testrow("Overlap", 6, 7, 1, 0, False)
        Testrow("Overlap", 0, 1, 1, 0, True)
        testResult = 0
        If Showgrid = True Then
            MessageBox.Show(" Scenario #" & i & ": Row Over Lap")
        End If
        i = i + 1
        Form2.getGame.Reset()
        ' Yellow in columns 0, 1, 3 and 4 with column 2 left out; four pieces with a gap are
        ' expected to score 0.
        Testrow("Gap", 0, 1, 1, 0, False)
        Testrow("Gap", 3, 4, 1, 0, True)
        testResult = 0
        If Showgrid = True Then
            MessageBox.Show("Scenario #" & i & ": Row Gap")
        End If
        i = i + 1
        Form2.getGame.Reset()
        ' Two Red then two Yellow side by side in columns 0 to 3, expected to score 0.
        Testrow("2&2", 0, 1, -1, 0, False)
        Testrow("2&2", 2, 3, 1, 0, True)
        testResult = 0
        If Showgrid = True Then
            MessageBox.Show("Scenario #" & i & ": Row 2&2")
        End If
        i = i + 1
        Form2.getGame.Reset()
        '''Start of Col Test'''

        Testcol("Yellow", 0, 3, 1, 4, True)
        testResult = 0
        If Showgrid = True Then
            MessageBox.Show("Scenario #" & i & ": Col Yellow")
        End If
        i = i + 1
        Form2.getGame.Reset()
        ' Testcol uses P1 to P2 only as a count, so this is four Red drops into column 2,
        ' expecting -4.
        Testcol("Red", 0, 3, -1, -4, True)
        testResult = 0
        If Showgrid = True Then
            MessageBox.Show("Scenario #" & i & ": Col Red")
        End If
        i = i + 1
        Form2.getGame.Reset()
        ' Two Yellow then two Red drops into column 2, expected to score 0.
        Testcol("2&2", 0, 1, 1, 0, False)
        Testcol("2&2", 0, 1, -1, 0, True)
        testResult = 0
        If Showgrid = True Then
            MessageBox.Show("Scenario #" & i & ": Col 2&2")
        End If
        i = i + 1
        Form2.getGame.Reset()
        ''' Start Of Left Diag Test
        Testleftdiag("Red", 0, 2, -1, 0, False)
        ' With the Red call above, these calls put 4, 3, 2 and 1 pieces into columns 0, 1, 2 and
        ' 3, the last piece in each column being Yellow. Only the final drop into column 0 is
        ' checked, expecting 4.
        Testleftdiag("Yellow", 3, 3, 1, 0, False)
        Testleftdiag("Yellow", 0, 2, 1, 0, False)
        Testleftdiag("Yellow", 0, 1, 1, 0, False)
        Testleftdiag("Yellow", 0, 0, 1, 4, True)
        testResult = 0
        If Showgrid = True Then
            MessageBox.Show("Scenario #" & i & ": Leftdiag Yellow")
        End If
        i = i + 1
        Form2.getGame.Reset()
        ' Mirror of the previous scenario with colours swapped: Yellow first in columns 0 to 2,
        ' then Red tops giving 4, 3, 2, 1 pieces in columns 0 to 3, expecting -4.
        Testleftdiag("Yellow", 0, 2, 1, 0, False)
        Testleftdiag("Red", 3, 3, -1, 0, False)
        Testleftdiag("Red", 0, 2, -1, 0, False)
        Testleftdiag("Red", 0, 1, -1, 0, False)
        Testleftdiag("Red", 0, 0, -1, -4, True)
        testResult = 0
        If Showgrid = True Then
            MessageBox.Show(" Scenario #" & i & ": Leftdiag Red")
        End If
        i = i + 1
        Form2.getGame.Reset()
        ''' Start Of Right Diag Test
        Testrightdiag("Red", 5, 7, -1, 0, False)
        ' With the Red call above, these calls put 1, 2, 3 and 4 pieces into columns 4, 5, 6 and
        ' 7, the last in each Yellow; the final drop into column 7 is checked, expecting 4.
        Testrightdiag("Yellow", 4, 4, 1, 0, False)
        Testrightdiag("Yellow", 5, 7, 1, 0, False)
        Testrightdiag("Yellow", 6, 7, 1, 0, False)
        Testrightdiag("Yellow", 7, 7, 1, 4, True)
        testResult = 0
        If Showgrid = True Then
            MessageBox.Show(" Scenario #" & i & ": Rightdiag Yellow")
        End If
        i = i + 1
        Form2.getGame.Reset()
        ' Same column counts as the Yellow right-diagonal scenario with colours swapped, expecting
        ' -4.
        Testrightdiag("Yellow", 5, 7, 1, 0, False)
        Testrightdiag("Red", 4, 4, -1, 0, False)
        Testrightdiag("Red", 5, 7, -1, 0, False)
        Testrightdiag("Red", 6, 7, -1, 0, False)
        Testrightdiag("Red", 7, 7, -1, -4, True)
        testResult = 0
        If Showgrid = True Then
            MessageBox.Show("Scenario #" & i & ": Rightdiag Red")
        End If
        i = i + 1
        ' The remaining five scenarios call the game's check routines directly and read an indexed
        ' value back rather than testResult.
        Form2.getGame.Reset()

        ''''Test The Back End CheckCompRowR
        TestCompRowRight()
        If Showgrid = True Then
            MessageBox.Show("Scenario #" & i & ": In Row Computer Calculates Correct Right Block Off ")
        End If
        i = i + 1
        Form2.getGame.Reset()
        ''''Test The Back End CheckCompRowl'''
        TestCompRowleft()
        If Showgrid = True Then
            MessageBox.Show("Scenario #" & i & ": In Row Computer Calculates Correct left Block Off")
        End If
        i = i + 1
        Form2.getGame.Reset()
        '''Test The Back End CheckCompCol'''
        TestCompcol()
        If Showgrid = True Then
            MessageBox.Show("Scenario #" & i & ": In Col Computer Calculates Correct Block Off")
        End If
        i = i + 1
        Form2.getGame.Reset()
        ''''Test The Back End CheckCompLeftDiag'''
        TestCompleftdiag()
        If Showgrid = True Then
            MessageBox.Show("Scenario #" & i & ": In leftdiag Computer Calculates Correct Block Off")
        End If
        i = i + 1
        Form2.getGame.Reset()
        ''''Test The Back End CheckCompRightDiag'''
        TestComprightdiag()
        If Showgrid = True Then
            MessageBox.Show("Scenario #" & i & ": In leftdiag Computer Calculates Correct Block Off")
        End If
        i = i + 1
        Form2.getGame.Reset()
        ' Ends the run with the grid option off and Form2 hidden, whether or not it was shown.
        Showgrid = False
        Form2.Hide()
    End Sub
#Region "Test Sub routines"
    ''' <summary>
    ''' Drops one player-1 piece into Col and expects the game's indexed value at 56 + Col to equal
    ''' ER; for example Col 3 reads index 59, and every drop scenario passes ER 1.
    ''' </summary>
    Sub Testdrop(ByVal text As String, ByVal Col As Integer, ByVal Player As Integer, ByVal ER As Integer)
        Form2.getGame.setPlayer = 1
        Form2.getGame.drop(Col)

        If (Form2.getGame(56 + Col) = ER) Then
            lblresult.Items.Add("TEST #" & i & ": WininRow - " & text & "          Expected: " & ER & "           Result: " & Form2.getGame(56 + Col) & "           Test: PASSED")
        Else
            If (Form2.getGame(56 + Col) <> ER) Then
                lblresult.Items.Add("TEST #" & i & ": WininRow - " & text & "          Expected: " & ER & "           Result: " & Form2.getGame(56 + Col) & "           Test: FAILED")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Drops one piece for Player into each column from P1 to P2 inclusive, setting the player
    ''' before every drop. With Enable False it only places pieces, which lets multi-call scenarios
    ''' build a position and check just their last call against ER.
    ''' </summary>
    Sub Testrow(ByVal text As String, ByVal P1 As Integer, ByVal P2 As Integer, ByVal Player As Integer, ByVal ER As Integer, ByVal Enable As Boolean)
        For m = P1 To P2
            Form2.getGame.setPlayer = Player
            Form2.getGame.drop(m)
        Next
        If Enable = True Then
            If (testResult = ER) Then
                lblresult.Items.Add("TEST #" & i & ": WininRow - " & text & "          Expected: " & ER & "           Result: " & testResult & "           Test: PASSED")
            Else
                If (testResult <> ER) Then
                    lblresult.Items.Add("TEST #" & i & ": WininRow - " & text & "          Expected: " & ER & "           Result: " & testResult & "           Test: FAILED")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Makes P2 - P1 + 1 drops, all into column 2, so P1 and P2 only set how many; 0 to 3 gives
    ''' four drops.
    ''' </summary>
    Sub Testcol(ByVal text As String, ByVal P1 As Integer, ByVal P2 As Integer, ByVal Player As Integer, ByVal ER As Integer, ByVal Enable As Boolean)
        For m = P1 To P2
            Form2.getGame.setPlayer = Player
            Form2.getGame.drop(2)
        Next
        If Enable = True Then
            If (testResult = ER) Then
                lblresult.Items.Add("TEST #" & i & ": WininCol - " & text & "          Expected: " & ER & "           Result: " & testResult & "           Test: PASSED")
            Else
                If (testResult <> ER) Then
                    lblresult.Items.Add("TEST #" & i & ": WininCol - " & text & "          Expected: " & ER & "           Result: " & testResult & "           Test: FAILED")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same drop-and-compare shape as Testrow; only the label in the result line differs.
    ''' </summary>
    Sub Testleftdiag(ByVal text As String, ByVal P1 As Integer, ByVal P2 As Integer, ByVal Player As Integer, ByVal ER As Integer, ByVal Enable As Boolean)
        For m = P1 To P2
            Form2.getGame.setPlayer = Player
            Form2.getGame.drop(m)
        Next
        If Enable = True Then
            If (testResult = ER) Then
                lblresult.Items.Add("TEST #" & i & ": Wininleftdiag - " & text & "          Expected: " & ER & "           Result: " & testResult & "           Test: PASSED")
            Else
                If (testResult <> ER) Then
                    lblresult.Items.Add("TEST #" & i & ": Wininleftdiag - " & text & "          Expected: " & ER & "           Result: " & testResult & "           Test: FAILED")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same drop-and-compare shape as Testrow, labelled for the right diagonal.
    ''' </summary>
    Sub Testrightdiag(ByVal text As String, ByVal P1 As Integer, ByVal P2 As Integer, ByVal Player As Integer, ByVal ER As Integer, ByVal Enable As Boolean)
        For m = P1 To P2
            Form2.getGame.setPlayer = Player
            Form2.getGame.drop(m)
        Next
        If Enable = True Then
            If (testResult = ER) Then
                lblresult.Items.Add("TEST #" & i & ": Wininrightdiag - " & text & "          Expected: " & ER & "           Result: " & testResult & "           Test: PASSED")
            Else
                If (testResult <> ER) Then
                    lblresult.Items.Add("TEST #" & i & ": Wininrightdiag - " & text & "          Expected: " & ER & "           Result: " & testResult & "           Test: FAILED")
                End If
            End If
        End If
    End Sub

#End Region

#Region "Test Computer Block Off"

    ''' <summary>
    ''' Places player-1 pieces in columns 0 to 2, runs CheckrowR for each m from 0 to 7, then
    ''' expects index 59 to hold -1. 59 is 56 + 3, the index Testdrop reads for column 3, the column
    ''' right of the three pieces.
    ''' </summary>
    Sub TestCompRowRight()
        ''''Test The Back End CheckCompRight'''
        For m = 0 To 2
            Form2.getGame.setPlayer = 1
            Form2.getGame.drop(m)
        Next

        For m = 0 To 7
            Form2.getGame.getCheck.CheckrowR(m)
        Next

        If Form2.getGame(59) = -1 Then
            lblresult.Items.Add("TEST #" & i & ":  CheckrowR              Expected: -1            Result: " & Form2.getGame(59) & "         Test: PASSED")
        Else
            If Form2.getGame(59) <> -1 Then
                lblresult.Items.Add("TEST #" & i & ":  CheckrowR              Expected: -1            Result: " & Form2.getGame(59) & "         Test: FAILED")
            End If
        End If

    End Sub
    ''' <summary>
    ''' Mirror of TestCompRowRight: pieces in columns 5 to 7, CheckrowL for 0 to 7, and index 60 =
    ''' 56 + 4, the index Testdrop reads for column 4 on their left, expected to be -1.
    ''' </summary>
    Sub TestCompRowleft()
        ''''Test The Back End CheckCompleft'''
        For m = 5 To 7
            Form2.getGame.setPlayer = 1
            Form2.getGame.drop(m)
        Next
        For m = 0 To 7
            Form2.getGame.getCheck.CheckrowL(m)
        Next

        If Form2.getGame(60) = -1 Then
            lblresult.Items.Add("TEST #" & i & ":  CheckrowL               Expected: -1            Result: " & Form2.getGame(60) & "         Test: PASSED")
        Else
            If Form2.getGame(60) <> -1 Then
                lblresult.Items.Add("TEST #" & i & ":  CheckrowL               Expected: -1            Result: " & Form2.getGame(60) & "         Test: FAILED")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Three player-1 drops into column 2, then Checkcol for 0 to 4; passes only if index 34 reads
    ''' -1 afterwards.
    ''' </summary>
    Sub TestCompcol()
        For m = 0 To 2
            Form2.getGame.setPlayer = 1
            Form2.getGame.drop(2)
        Next

        For m = 0 To 4
            Form2.getGame.getCheck.Checkcol(m)
        Next

        If Form2.getGame(34) = -1 Then
            lblresult.Items.Add("TEST #" & i & ":  Checkcol               Expected: -1            Result: " & Form2.getGame(34) & "         Test: PASSED")
        Else
            If Form2.getGame(34) <> -1 Then
                lblresult.Items.Add("TEST #" & i & ":  Checkcol               Expected: -1            Result: " & Form2.getGame(34) & "         Test: FAILED")
            End If
        End If
    End Sub
    ''' <summary>
    ''' The drops leave 3 pieces in column 0, 3 in column 1, 2 in column 2 and 1 in column 3, with
    ''' Red only at the bottom of columns 0 to 2. Checkleftdiag then runs for 0 to 4, and index 32
    ''' must read -1.
    ''' </summary>
    Sub TestCompleftdiag()
        Dim h, j, c, d As Integer

        For m = 3 To 3
            Form2.getGame.setPlayer = 1
            Form2.getGame.drop(m)
        Next

        For h = 0 To 2
            Form2.getGame.setPlayer = -1
            Form2.getGame.drop(h)
        Next

        For j = 0 To 2
            Form2.getGame.setPlayer = 1
            Form2.getGame.drop(j)
        Next

        For c = 0 To 1
            Form2.getGame.setPlayer = 1
            Form2.getGame.drop(c)
        Next

        For d = 0 To 4
            Form2.getGame.getCheck.Checkleftdiag(d)
        Next

        If Form2.getGame(32) = -1 Then
            lblresult.Items.Add("TEST #" & i & ":  CheckCompleftdiag           Expected: -1            Result: " & Form2.getGame(32) & "         Test: PASSED")
        Else
            If Form2.getGame(32) <> -1 Then
                lblresult.Items.Add("TEST #" & i & ":  CheckCompleftdiag           Expected: -1            Result: " & Form2.getGame(32) & "         Test: FAILED")
            End If
        End If
    End Sub
    ''' <summary>
    ''' The drops leave 1 piece in column 4, 2 in column 5 and 3 each in columns 6 and 7, with Red
    ''' only at the bottom of columns 5 to 7. Checkrightdiag runs for 0 to 7, and index 39 must read
    ''' -1.
    ''' </summary>
    Sub TestComprightdiag()
        Dim e, d, s, a As Integer

        For m = 4 To 4
            Form2.getGame.setPlayer = 1
            Form2.getGame.drop(m)
        Next

        For e = 5 To 7
            Form2.getGame.setPlayer = -1
            Form2.getGame.drop(e)
        Next

        For d = 5 To 7
            Form2.getGame.setPlayer = 1
            Form2.getGame.drop(d)
        Next

        For s = 6 To 7
            Form2.getGame.setPlayer = 1
            Form2.getGame.drop(s)
        Next

        For a = 0 To 7
            Form2.getGame.getCheck.Checkrightdiag(a)
        Next

        If Form2.getGame(39) = -1 Then
            lblresult.Items.Add("TEST #" & i & ":  CheckCompleftdiag           Expected: -1            Result: " & Form2.getGame(39) & "         Test: PASSED")
        Else
            If Form2.getGame(39) <> -1 Then
                lblresult.Items.Add("TEST #" & i & ":  CheckCompleftdiag           Expected: -1            Result: " & Form2.getGame(39) & "         Test: FAILED")
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Shows Form2 now and sets Showgrid so the next Testting run keeps it visible and pauses after
    ''' each scenario.
    ''' </summary>
    Private Sub cmdgrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdgrid.Click
        Form2.Show()
        Showgrid = True

    End Sub

    ''' <summary>
    ''' Clearing the list together with restarting i at 1 keeps the TEST # labels of the next run
    ''' starting from 1.
    ''' </summary>
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        lblresult.Items.Clear()
        i = 1
    End Sub

    Private Sub lblresult_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblresult.SelectedIndexChanged

    End Sub
End Class
