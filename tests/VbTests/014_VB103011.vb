Imports Xunit

Public Class VB103011Tests

    ''' <summary>
    ''' Sets the number, runs the check and returns the label.
    ''' </summary>
    Private Shared Function Check(ByVal f As VB103011.Form1, ByVal text As String) As String
        f.NumberTextBox.Text = text
        f.GoButton.PerformClick()
        Return f.MessageLabel.Text
    End Function

    <Fact>
    Public Sub RunTellsWhetherTheSquareRootIsWhole()
        Using f As New VB103011.Form1()
            f.Show()
            Assert.Equal("16の平方根は整数です", Check(f, "16"))
            ' The root of 16 is 4, which is whole; the root of 2.25 is 1.5, which is not, and
            ' decimal input is accepted.
            Assert.Equal("2.25の平方根は整数ではありません", Check(f, "2.25"))
        End Using
    End Sub

    <Fact>
    Public Sub NegativeNumbersAndTextAreRefused()
        Using f As New VB103011.Form1()
            f.Show()
            ' -4 is refused as negative before any root is taken, and text that is no number asks
            ' for one.
            Assert.Equal("負の数では計算できません", Check(f, "-4"))
            Assert.Equal("数値を入力してください", Check(f, "十六"))
        End Using
    End Sub

End Class
