Imports Xunit

Public Class VB103012Tests

    ''' <summary>
    ''' Sets the year, runs the judgement and returns the label, so one form serves several years in
    ''' a row.
    ''' </summary>
    Private Shared Function Judge(ByVal f As VB103012.Form1, ByVal text As String) As String
        f.YearTextBox.Text = text
        f.GoButton.PerformClick()
        Return f.MessageLabel.Text
    End Function

    <Fact>
    Public Sub RunTellsALeapYear()
        Using f As New VB103012.Form1()
            f.Show()
            Assert.Equal("2000年はうるう年です", Judge(f, "2000"))
        End Using
    End Sub

    <Fact>
    Public Sub EveryFourthYearLeapsButNotCenturiesUnlessDivisibleBy400()
        Using f As New VB103012.Form1()
            f.Show()
            ' 2024 divides by 4 and leaps, 2023 does not, and 1900 divides by 100 but not by 400,
            ' so it does not leap; 2000 above passes the 400 rule.
            Assert.Equal("2024年はうるう年です", Judge(f, "2024"))
            Assert.Equal("2023年はうるう年ではありません", Judge(f, "2023"))
            Assert.Equal("1900年はうるう年ではありません", Judge(f, "1900"))
        End Using
    End Sub

    <Fact>
    Public Sub TextThatIsNoNumberAsksForAYear()
        Using f As New VB103012.Form1()
            f.Show()
            ' Text that is no number replaces the sentence with a request for a year.
            Assert.Equal("西暦を入力してください", Judge(f, "平成"))
        End Using
    End Sub

End Class
