Imports Xunit

Public Class VB103051Tests

    <Fact>
    Public Sub EnterGreetsInTheChosenLanguageAndTime()
        Using f As New VB103051.Form1()
            f.Show()
            f.FrenchRadioButton.Checked = True
            f.EveningRadioButton.Checked = True
            ' Enter is pressed on a radio button instead of clicking Go, so the key alone must
            ' produce the greeting; French with evening gives Bonsoir.
            PressKey(f.FrenchRadioButton, Keys.Enter)
            Assert.Equal("Bonsoir.", f.MessageLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EachLanguageHasAMorningAndAnEveningGreeting()
        Using f As New VB103051.Form1()
            f.Show()
            ' Each row holds the language button, the time button and the expected label; the
            ' sixth pairing, French evening, is covered by the Enter test above.
            Dim cases = New Object()() {
                New Object() {f.JapaneseRadioButton, f.MorningRadioButton, "おはようございます。"},
                New Object() {f.JapaneseRadioButton, f.EveningRadioButton, "こんばんは。"},
                New Object() {f.EnglishRadioButton, f.MorningRadioButton, "Good morning."},
                New Object() {f.EnglishRadioButton, f.EveningRadioButton, "Good evening."},
                New Object() {f.FrenchRadioButton, f.MorningRadioButton, "Bonjour."}}
            For Each c In cases
                ' Both choices are checked for every row before the click, so each row stands on
                ' its own settings whatever the previous row left.
                CType(c(0), RadioButton).Checked = True
                CType(c(1), RadioButton).Checked = True
                f.GoButton.PerformClick()
                Assert.Equal(c(2), f.MessageLabel.Text)
            Next
        End Using
    End Sub

End Class
