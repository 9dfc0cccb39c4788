Imports Xunit

''' <summary>
''' Drives the picture menu. Each of the three picture items shows its picture in Koro1. The clone
''' item is a check toggle that mirrors the current picture into Koro2 while it is checked. Pictures
''' are compared by reference to the images in the stored picture boxes.
''' </summary>
Public Class VB104091Tests

    <Fact>
    Public Sub TheMenuPicksAPictureAndTheCloneFollowsWhileTicked()
        Using f As New VB104091.Form1()
            f.Show()
            f.TantoMenuItem.PerformClick()
            Assert.Same(f.TantoPictureBox.Image, f.Koro1PictureBox.Image)
            ' Until the clone item is ticked, Koro2 stays empty.
            Assert.Null(f.Koro2PictureBox.Image)

            f.CloneMenuItem.PerformClick()
            Assert.True(f.CloneMenuItem.Checked)
            Assert.Same(f.TantoPictureBox.Image, f.Koro2PictureBox.Image)

            f.UpunMenuItem.PerformClick()
            Assert.Same(f.UpunPictureBox.Image, f.Koro1PictureBox.Image)
            Assert.Same(f.UpunPictureBox.Image, f.Koro2PictureBox.Image)

            ' Unticking clears Koro2, and later picks no longer reach it.
            f.CloneMenuItem.PerformClick()
            Assert.False(f.CloneMenuItem.Checked)
            Assert.Null(f.Koro2PictureBox.Image)
            f.ImeruMenuItem.PerformClick()
            Assert.Same(f.ImeruPictureBox.Image, f.Koro1PictureBox.Image)
            Assert.Null(f.Koro2PictureBox.Image)
        End Using
    End Sub

    <Fact>
    Public Sub OnlyTheChosenPictureIsTicked()
        Using f As New VB104091.Form1()
            f.Show()
            Dim items = New MenuItem() {f.TantoMenuItem, f.ImeruMenuItem, f.UpunMenuItem}
            ' After each pick, only that item among the three is checked.
            For Each chosen In items
                chosen.PerformClick()
                For Each item In items
                    Assert.Equal(item Is chosen, item.Checked)
                Next
            Next
        End Using
    End Sub

End Class
