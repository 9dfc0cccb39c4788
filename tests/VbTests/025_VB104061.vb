Imports Xunit

''' <summary>
''' Checks the palindrome checker three ways: Enter in the box after typing key by key gives the
''' palindrome message, a non-palindrome gets the other message, and empty text raises an error box
''' while the label stays empty.
''' </summary>
Public Class VB104061Tests

    <Fact>
    Public Sub EnterTellsAPalindrome()
        Using f As New VB104061.Form1()
            f.Show()
            TypeKeys(f.OriginalTextBox, "たけやぶやけた")
            PressKey(f.OriginalTextBox, Keys.Enter)
            Assert.Equal("回文です", f.MessageLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TextThatReadsOtherwiseBackwardsIsNoPalindrome()
        Using f As New VB104061.Form1()
            f.Show()
            ' Setting Text directly skips key handling, so only the button path is exercised here.
            f.OriginalTextBox.Text = "abca"
            f.GoButton.PerformClick()
            Assert.Equal("回文ではありません", f.MessageLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EmptyTextGetsTheErrorBox()
        Using f As New VB104061.Form1()
            f.Show()
            Assert.Equal("回文チェッカー: 文字列を入力してください", MessageBoxOf(Sub() f.GoButton.PerformClick()))
            Assert.Equal("", f.MessageLabel.Text)
        End Using
    End Sub

End Class
