' Shows the form and clicks each language button in turn, checking the message label's text after
' every click.
Imports Xunit

Public Class VB102041Tests

    <Fact>
    Public Sub EachButtonShowsTheNameInItsLanguage()
        Using f As New VB102041.Form1()
            f.Show()
            f.JapaneseButton.PerformClick()
            Assert.Equal("私の名前はカイトです。", f.MessageLabel.Text)
            ' Exact equality shows each click replaces the earlier sentence.
            f.EnglishButton.PerformClick()
            Assert.Equal("My name is Kaito.", f.MessageLabel.Text)
            f.FrenchButton.PerformClick()
            Assert.Equal("Je m'appelle Kaito.", f.MessageLabel.Text)
        End Using
    End Sub

End Class
