Imports Xunit

Public Class VB103061Tests

    <Fact>
    Public Sub TheButtonAsksTheAgeAndAnswersYesAndNo()
        Using f As New VB103061.Form1()
            f.Show()
            ' The Go button carries a tooltip that is not empty.
            Assert.NotEqual("", f.ToolTip1.GetToolTip(f.GoButton))
            ' The same question is answered Yes and then No, and each answer leads to its own
            ' result.
            Assert.Equal("質問: あなたは20歳以上ですか? / 結果: お酒を飲んでも大丈夫です",
                         MessageBoxOf(Sub() f.GoButton.PerformClick(), DialogResult.Yes))
            Assert.Equal("質問: あなたは20歳以上ですか? / 結果: お酒を飲んではいけません",
                         MessageBoxOf(Sub() f.GoButton.PerformClick(), DialogResult.No))
        End Using
    End Sub

End Class
