Imports Xunit

Public Class VB103021Tests

    ''' <summary>
    ''' Sets the score, runs the judgement and returns the label.
    ''' </summary>
    Private Shared Function Grade(ByVal f As VB103021.Form1, ByVal text As String) As String
        f.ScoreTextBox.Text = text
        f.GoButton.PerformClick()
        Return f.MessageLabel.Text
    End Function

    <Fact>
    Public Sub JudgeGradesTheScore()
        Using f As New VB103021.Form1()
            f.Show()
            Assert.Equal("75点では成績は「良」です", Grade(f, "75"))
        End Using
    End Sub

    <Fact>
    Public Sub GradesChangeAt50And60And80AndDecimalsRound()
        Using f As New VB103021.Form1()
            f.Show()
            ' Grades change at 50, 60 and 80: 49 fails and 50 passes lowest, while 59.6 is rounded
            ' to 60 before grading and the label shows the rounded score.
            Assert.Equal("49点では成績は「不可」です", Grade(f, "49"))
            Assert.Equal("50点では成績は「可」です", Grade(f, "50"))
            Assert.Equal("60点では成績は「良」です", Grade(f, "59.6"))
            Assert.Equal("80点では成績は「優」です", Grade(f, "80"))
        End Using
    End Sub

    <Fact>
    Public Sub TextThatIsNoNumberAsksForANumber()
        Using f As New VB103021.Form1()
            f.Show()
            ' Text that is no number gets a request instead of a grade.
            Assert.Equal("数値を入力してください", Grade(f, "満点"))
        End Using
    End Sub

End Class
