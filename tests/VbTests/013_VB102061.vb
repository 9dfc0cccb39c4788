Imports Xunit

Public Class VB102061Tests

    <Fact>
    Public Sub RunGivesTheSphereVolumeToOneDecimal()
        Using f As New VB102061.Form1()
            f.Show()
            f.RadiusTextBox.Text = "1"
            f.GoButton.PerformClick()
            ' For radius 1 the volume is 4/3·π, about 4.18879, which shows to one decimal as 4.2.
            Assert.Equal("半径1の球の体積は4.2です", f.MessageLabel.Text)
            f.RadiusTextBox.Text = ""
            f.GoButton.PerformClick()
            ' An empty radius gets the request for a number instead of a volume.
            Assert.Equal("数値を入力してください", f.MessageLabel.Text)
        End Using
    End Sub

End Class
