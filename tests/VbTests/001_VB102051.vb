Imports Xunit

Public Class VB102051Tests

    <Fact>
    Public Sub RunShowsTheTypedText()
        ' The greeting form is created and shown for each test, and disposed by Using at the end.
        Using f As New VB102051.Form1()
            f.Show()
            ' The five kana typed into the box come back unchanged in the label after Run.
            TypeKeys(f.InputTextBox, "こんにちは")
            f.GoButton.PerformClick()
            Assert.Equal("こんにちは", f.MessageLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TypingStopsAtNineCharactersAndEmptyInputBlanksTheLabel()
        Using f As New VB102051.Form1()
            f.Show()
            ' Twelve letters are typed, yet the label ends with only the first nine, a to i, so
            ' the limit is met while typing.
            TypeKeys(f.InputTextBox, "abcdefghijkl")
            f.GoButton.PerformClick()
            Assert.Equal("abcdefghi", f.MessageLabel.Text)

            ' After clearing, Run must blank the label rather than keep the previous nine letters.
            f.InputTextBox.Clear()
            f.GoButton.PerformClick()
            Assert.Equal("", f.MessageLabel.Text)
        End Using
    End Sub

End Class
