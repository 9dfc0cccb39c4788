Imports Xunit

''' <summary>
''' Checks the greeting form: Enter in the name box greets the typed name, and the button is enabled
''' only while the box holds text.
''' </summary>
Public Class VB104081Tests

    <Fact>
    Public Sub EnterGreetsTheTypedName()
        Using f As New VB104081.Form1()
            f.Show()
            TypeKeys(f.NameTextBox, "カイト")
            PressKey(f.NameTextBox, Keys.Enter)
            Assert.Equal("カイトさん、こんにちは", f.MessageLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheButtonIsOffWhileTheNameBoxIsEmpty()
        Using f As New VB104081.Form1()
            f.Show()
            Assert.False(f.GoButton.Enabled)
            f.NameTextBox.Text = "a"
            Assert.True(f.GoButton.Enabled)
            f.NameTextBox.Text = ""
            Assert.False(f.GoButton.Enabled)
            ' With the button off, Enter must do nothing, so the label stays empty.
            PressKey(f.NameTextBox, Keys.Enter)
            Assert.Equal("", f.MessageLabel.Text)
        End Using
    End Sub

End Class
