Public Class frmMathGame

    Private Sub frmMathGame_Load(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles MyBase.Load

        'On form load, call the sub to generate an equation
        Call GenerateEquation()

    End Sub

    Dim Number1 As Integer = 1
    Dim Number2 As Integer = 1
    Dim NumberOfTrys As Integer = 0
    Dim NumberRight As Integer = 0
    ''' <summary>
    ''' The answer check multiplies Number2 by this, -1 for subtraction and 1 for addition.
    ''' </summary>
    Dim PosNeg As Integer = -1

    Private Sub TextBox1_KeyDown(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown

        'Checks to see if button that was pressed was the 'enter button'
        If e.KeyCode = Keys.Enter Then

            'Calls the sub to check the users solution
            Call CheckSolution()

        End If

    End Sub

    Private Sub CheckSolution()

        'Takes the value of the user input
        Dim UserResponse As Integer = 0
        'Add 1 to number of tries
        NumberOfTrys += 1

        'Tries to convert the users entry into a integer
        Try
            'If successful conversion, save it to the UserResponse variable
            UserResponse = TextBox1.Text
        Catch Ex As Exception When TypeOf Ex Is InvalidCastException OrElse TypeOf Ex Is OverflowException
            MsgBox("Sorry, you need to enter a number!", MsgBoxStyle.Critical, Nothing)
            ' A non-numeric entry is not counted, so the attempt total covers only numeric
            ' answers.
            NumberOfTrys -= 1
            TextBox1.Text = Nothing
            Call UpdateLabels()
            Exit Sub
        End Try

        '###########################################################################
        'Now check if the user's answer is correct

        'Check to see if the number sum is equal to user's response
        If Number1 + Number2 * PosNeg = UserResponse Then
            'If equal, provide feedback response
            NumberRight += 1
            ' Labels update before the message, so the shown counts already include this answer.
            Call UpdateLabels()
            MsgBox("Good job!", , Nothing)
            Call GenerateEquation()
        Else
            'If unequal, tell them they got it incorrect
            Call UpdateLabels()
            MsgBox("Sorry, try again!")
        End If

    End Sub

    Private Sub UpdateLabels()
        'This function updates the labels which provides immediate feedback
        'to the user as to how they are performing.

        'Marks the number of attempts to solve the math
        lblAttemptCount.Text = NumberOfTrys

        'Marks the number of successful quesses
        lblSuccessCount.Text = NumberRight

        'Marks what percent the user got correct
        If NumberOfTrys > 0 Then
            ' "/" divides as floating point; 2 right of 3 tries gives 66.67, shown as 67.
            lblPercent.Text = Math.Round(NumberRight / NumberOfTrys * 100, 0)
        Else
            ' Zero tries leaves nothing to divide by.
            lblPercent.Text = "N/A"
        End If

        'Clears the user's text box for their next entry
        TextBox1.Text = Nothing

    End Sub

    Private Sub GenerateEquation()
        Dim UpperBound As Integer = 10
        Dim OperatorType As Integer = 0

        'Sub is used to generate new equation
        Randomize()

        'Randomly picks a + or - operator
        OperatorType = Rnd()
        'Generates random numbers based off upperbound
        Number1 = Int(UpperBound * Rnd()) + 1


        ' OperatorType is an Integer, so the Rnd value was already rounded to 0 or 1; 0 picks
        ' subtraction.
        If OperatorType < 0.5 Then
            'If - operator is selected, will ensure the answer is
            'positive in the set of natural numbers {1, 2, 3, 4, ...}
            PosNeg = -1
            ' Number2 runs from 0 to Number1 - 1, so the answer stays between 1 and Number1; with
            ' Number1 = 4 the answers are 4, 3, 2 or 1.
            Number2 = Int(Number1 * Rnd())
            lblOperator.Text = "-"
        Else
            PosNeg = 1
            Number2 = Int(UpperBound * Rnd()) + 1
            lblOperator.Text = "+"
        End If

        'Quickly add these values to the corresponding labels
        lblNumber1.Text = CStr(Number1)
        lblNumber2.Text = CStr(Number2)

    End Sub

End Class
