' Checks that the shown form holds a visible picture box placed directly on it.
Imports Xunit

Public Class VB104071Tests

    <Fact>
    Public Sub TheWindowOpensWithItsPictureBox()
        Using f As New VB104071.Form1()
            f.Show()
            Assert.True(f.PictureBox1.Visible)
            Assert.Same(f, f.PictureBox1.Parent)
        End Using
    End Sub

End Class
