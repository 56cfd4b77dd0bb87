''' <summary>
''' Starts every test from fresh default instances and reads the board the way the windows show it.
''' </summary>
Public MustInherit Class Board
    Protected Sub New()
        MyProject.Forms.lblWelcome = Nothing
        MyProject.Forms.Form2 = Nothing
        MyProject.Forms.Form3 = Nothing
    End Sub

    Protected ReadOnly Property Welcome As lblWelcome
        Get
            Return MyProject.Forms.lblWelcome
        End Get
    End Property

    Protected ReadOnly Property Window As Form2
        Get
            Return MyProject.Forms.Form2
        End Get
    End Property

    ' Opens the board from the welcome window in the given mode and presses Set Grid.
    Protected Sub OpenBoard(ByVal versusComputer As Boolean)
        Welcome.Show()
        If versusComputer Then Welcome.cmdPlayer1.PerformClick() Else Welcome.cmdPlayer2.PerformClick()
        Window.cmdReset.PerformClick()
    End Sub

    Protected Function DropButtons() As Button()
        Return {Window.drop1, Window.drop2, Window.drop3, Window.drop4, Window.drop5, Window.drop6, Window.drop7, Window.drop8}
    End Function

    ' Drops one disc of the given colour in each listed column, as the harness does.
    Protected Sub Place(ByVal colour As Integer, ParamArray columns As Integer())
        For Each column In columns
            Window.getGame.setPlayer = colour
            Window.getGame.drop(column)
        Next
    End Sub

    Protected Function Count(ByVal colour As Integer) As Integer
        Return Enumerable.Range(0, 64).Count(Function(cell) Window.getGame(cell) = colour)
    End Function
End Class
