Imports Xunit

Public Class VB104082Tests

    <Fact>
    Public Sub EachButtonShowsItsHandInTheLargePicture()
        Using f As New VB104082.Form1()
            f.Show()
            ' Each button puts its small picture's own image object into the large box; the last
            ' check shows that the source images really differ, so the Same checks mean something.
            f.ChokiButton.PerformClick()
            Assert.Same(f.ChokiPictureBox.Image, f.HandPictureBox.Image)
            f.PaButton.PerformClick()
            Assert.Same(f.PaPictureBox.Image, f.HandPictureBox.Image)
            f.GuButton.PerformClick()
            Assert.Same(f.GuPictureBox.Image, f.HandPictureBox.Image)
            Assert.NotSame(f.GuPictureBox.Image, f.PaPictureBox.Image)
        End Using
    End Sub

End Class
