''' <summary>
''' Checks the math game form by driving it as a user would: each test opens the form, reads the
''' equation from its labels, types an answer and presses Enter, then checks the labels and
''' counters. Answer carries every keypress; it fires the text box's key-down handler and uses a
''' timer to close whatever message box the form shows, so no test blocks. The expected answer is
''' worked out from the labels, so those helpers need the labels to hold an equation.
''' </summary>
Public Class MathGameTests

    'Opens the game's window as the program does, which runs its Load handler.
    Private Function StartGame() As frmMathGame
        Dim game As New frmMathGame()
        game.Show()
        Return game
    End Function

    'Types the text into the answer box and presses Enter; returns how many message boxes it closed.
    Private Function Answer(ByVal game As frmMathGame, ByVal text As String) As Integer
        Dim closed As Integer = 0
        ' A WinForms Timer ticks on the UI thread, so it fires only while a message loop runs,
        ' here the modal loop of the message box the Enter handler shows.
        Dim closer As New Timer()
        closer.Interval = 50
        AddHandler closer.Tick, Sub()
                                    For Each dialog As Form In Application.OpenForms
                                        If Not TypeOf dialog Is frmMathGame Then
                                            dialog.Close()
                                            closed += 1
                                            ' Enumeration of OpenForms stops right after one
                                            ' close, since closing changes the collection; a
                                            ' second box would be closed on a later tick.
                                            Exit For
                                        End If
                                    Next
                                End Sub
        game.Controls("TextBox1").Text = text
        closer.Start()
        ' OnKeyDown is protected, so it is reached by reflection; the call returns only after any
        ' modal box it opened has been closed.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(game.Controls("TextBox1"), New Object() {New KeyEventArgs(Keys.Enter)})
        closer.Stop()
        Return closed
    End Function

    Private Function Shown(ByVal game As frmMathGame, ByVal name As String) As String
        Return game.Controls(name).Text
    End Function

    Private Function Equation(ByVal game As frmMathGame) As String
        Return Shown(game, "lblNumber1") & Shown(game, "lblOperator") & Shown(game, "lblNumber2")
    End Function

    Private Function RightAnswer(ByVal game As frmMathGame) As Integer
        ' For example labels 7, - and 3 give 4; any operator other than minus is treated as plus.
        If Shown(game, "lblOperator") = "-" Then Return CInt(Shown(game, "lblNumber1")) - CInt(Shown(game, "lblNumber2"))
        Return CInt(Shown(game, "lblNumber1")) + CInt(Shown(game, "lblNumber2"))
    End Function

    Private Sub AssertEquationValid(ByVal game As frmMathGame)
        Dim first As Integer = CInt(Shown(game, "lblNumber1"))
        Dim second As Integer = CInt(Shown(game, "lblNumber2"))
        Assert.InRange(first, 1, 10)
        Assert.Contains(Shown(game, "lblOperator"), {"+", "-"})
        If Shown(game, "lblOperator") = "-" Then
            ' The second number stays below the first, so the result is at least 1: with first 1,
            ' second must be 0.
            Assert.InRange(second, 0, first - 1)
        Else
            Assert.InRange(second, 1, 10)
        End If
    End Sub

    <Fact>
    Public Sub StartingAGameShowsAnEquationInRange()
        Using game As frmMathGame = StartGame()
            AssertEquationValid(game)
            'Each right answer draws a new equation: both operators come up within these rounds.
            Dim operators As New HashSet(Of String)
            For round As Integer = 1 To 30
                operators.Add(Shown(game, "lblOperator"))
                ' Exactly one box per right answer, and the success count must equal the round
                ' number.
                Assert.Equal(1, Answer(game, CStr(RightAnswer(game))))
                Assert.Equal(CStr(round), Shown(game, "lblSuccessCount"))
                AssertEquationValid(game)
            Next
            Assert.Equal(2, operators.Count)
        End Using
    End Sub

    <Fact>
    Public Sub WrongAnswerKeepsTheEquationAndRightAnswerDrawsANewOne()
        Using game As frmMathGame = StartGame()
            Dim before As String = Equation(game)
            Assert.Equal(1, Answer(game, CStr(RightAnswer(game) + 1)))
            Assert.Equal(before, Equation(game))
            Assert.Equal("0", Shown(game, "lblSuccessCount"))

            ' Taken before blanking, as RightAnswer reads the labels and CInt of an empty label
            ' would fail.
            Dim right As Integer = RightAnswer(game)
            'Blanked, so only a newly drawn equation fills the labels again.
            For Each name As String In {"lblNumber1", "lblOperator", "lblNumber2"}
                game.Controls(name).Text = ""
            Next
            Assert.Equal(1, Answer(game, CStr(right)))
            Assert.Equal("1", Shown(game, "lblSuccessCount"))
            AssertEquationValid(game)
        End Using
    End Sub

    <Fact>
    Public Sub ScoreCountsNumericAnswersOnlyAndRoundsTheRate()
        Using game As frmMathGame = StartGame()
            ' Entries that are not numbers get one box each but leave the attempt count at 0, so
            ' the rate stays N/A.
            For Each entry As String In {"abc", ""}
                Assert.Equal(1, Answer(game, entry))
                Assert.Equal("0", Shown(game, "lblAttemptCount"))
                Assert.Equal("N/A", Shown(game, "lblPercent"))
                Assert.Equal("", Shown(game, "TextBox1"))
            Next

            Answer(game, CStr(RightAnswer(game) + 1))
            Assert.Equal("0", Shown(game, "lblPercent"))
            Answer(game, CStr(RightAnswer(game)))
            Assert.Equal("2", Shown(game, "lblAttemptCount"))
            Assert.Equal("1", Shown(game, "lblSuccessCount"))
            Assert.Equal("50", Shown(game, "lblPercent"))
            Assert.Equal("", Shown(game, "TextBox1"))

            Assert.Equal(1, Answer(game, "abc"))
            Assert.Equal("2", Shown(game, "lblAttemptCount"))
            Assert.Equal("50", Shown(game, "lblPercent"))

            Answer(game, CStr(RightAnswer(game)))
            ' Two right out of three attempts is 66.67 percent, shown rounded as 67.
            Assert.Equal("67", Shown(game, "lblPercent"))
        End Using
    End Sub

End Class
