Imports Xunit

''' <summary>
''' Checks the integer-digit counter through its button: the label gives the digit count of the
''' whole part, a leading minus is not counted, values below one count as one digit, and non-numeric
''' text shows an error box.
''' </summary>
Public Class VB104052Tests

    ''' <summary>
    ''' Sets the text, clicks, and returns the label, so each call is judged on its own input.
    ''' </summary>
    Private Shared Function Digits(ByVal f As VB104052.Form1, ByVal text As String) As String
        f.NumberTextBox.Text = text
        f.GoButton.PerformClick()
        Return f.MessageLabel.Text
    End Function

    <Fact>
    Public Sub RunCountsTheDigitsOfTheWholePart()
        Using f As New VB104052.Form1()
            f.Show()
            Assert.Equal("入力された数値の整数桁は3桁です", Digits(f, "123.45"))
        End Using
    End Sub

    <Fact>
    Public Sub TheSignIsIgnoredAndNumbersBelowOneCountOne()
        Using f As New VB104052.Form1()
            f.Show()
            Assert.Equal("入力された数値の整数桁は4桁です", Digits(f, "-9876"))
            Assert.Equal("入力された数値の整数桁は1桁です", Digits(f, "0.5"))
        End Using
    End Sub

    <Fact>
    Public Sub TextThatIsNoNumberGetsTheErrorBox()
        Using f As New VB104052.Form1()
            f.Show()
            f.NumberTextBox.Text = "十"
            Assert.Equal("数値の整数桁: 数値を入力してください", MessageBoxOf(Sub() f.GoButton.PerformClick()))
        End Using
    End Sub

End Class
