Imports System.IO
Imports System.Reflection
Imports Xunit

Public Class JigsawTests

    Private Shared Function Pieces(ByVal f As Jigsaw.Form1) As PictureBox()
        ' Picks the pieces by their name prefix and sorts them by Tag, so index i lines up with
        ' CorrectPoint(i); every Tag must convert to Integer.
        Return f.Controls.OfType(Of PictureBox)().Where(Function(p) p.Name.StartsWith("PictureBoxs")).OrderBy(Function(p) CInt(p.Tag)).ToArray()
    End Function

    ' Drops a piece on the form with its corner at spot, as the end of a drag does.
    Private Shared Sub DropAt(ByVal f As Jigsaw.Form1, ByVal piece As PictureBox, ByVal spot As Point)
        ' DragEventArgs holds screen coordinates, so the spot relative to the form is converted
        ' first.
        Dim screen = f.PointToScreen(spot)
        Dim drop As New DragEventArgs(New DataObject(piece), 0, screen.X, screen.Y, DragDropEffects.Move, DragDropEffects.Move)
        ' OnDragDrop is protected on Form and is reached by reflection; it raises the form's
        ' DragDrop event, as a real drop would.
        GetType(Form).GetMethod("OnDragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, New Object() {drop})
    End Sub

    <Fact>
    Public Sub AtStartTheTwentyPiecesLieSolvedInsideTheFrame()
        Using f As New Jigsaw.Form1()
            f.Show()
            Dim all = Pieces(f)
            ' At start there are twenty pieces of 64×60, each on its correct point and inside the
            ' frame, and the puzzle counts as complete.
            Assert.Equal(20, all.Length)
            For i = 0 To 19
                Assert.Equal(f.CorrectPoint(i), all(i).Location)
                Assert.Equal(New Size(64, 60), all(i).Size)
                Assert.True(f.FramePictureBox.Bounds.Contains(all(i).Bounds))
            Next
            Assert.True(f.IsComplete())
        End Using
    End Sub

    <Fact>
    Public Sub ShuffledPiecesSnapWithinTenPixelsAndTheBordersGoWhenAllAreInPlace()
        Using f As New Jigsaw.Form1()
            f.Show()
            f.ShuffleMenuItem.PerformClick()
            Dim all = Pieces(f)
            Assert.False(f.IsComplete())
            ' After shuffling, each piece is one pixel larger each way (65×61) and the puzzle is
            ' not complete.
            Assert.Equal(New Size(65, 61), all(0).Size)

            Dim corner = f.CorrectPoint(0)
            ' An offset of 8 by 8 stays where it was dropped, while the offset of 6 by 7 below
            ' snaps onto the correct point.
            DropAt(f, all(0), corner + New Size(8, 8))
            Assert.Equal(corner + New Size(8, 8), all(0).Location)
            For i = 0 To 19
                DropAt(f, all(i), f.CorrectPoint(i) + New Size(6, 7))
                Assert.Equal(f.CorrectPoint(i), all(i).Location)
                ' Pieces keep their 65×61 size until the twentieth one snaps, which completes the
                ' puzzle and brings that piece back to 64×60.
                Assert.Equal(If(i < 19, New Size(65, 61), New Size(64, 60)), all(i).Size)
            Next
            Assert.True(f.IsComplete())
        End Using
    End Sub

    <Fact>
    Public Sub AnswerPutsEveryPieceInPlace()
        Using f As New Jigsaw.Form1()
            f.Show()
            f.ShuffleMenuItem.PerformClick()
            ' Answer puts every piece in place and brings every piece back to 64×60.
            f.ResolveMenuItem.PerformClick()
            Assert.True(f.IsComplete())
            Assert.All(Pieces(f), Sub(p) Assert.Equal(New Size(64, 60), p.Size))
        End Using
    End Sub

    <Fact>
    Public Sub OpenCutsAnotherImageAndShufflesItButAFileThatIsNoImageGetsTheErrorBox()
        ' A new temp folder holds a 200×160 image, a text file named like a PNG and a 3200×2400
        ' image, and it is deleted whatever the outcome.
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim picture = Path.Combine(folder, "picture.png")
        Dim text = Path.Combine(folder, "text.png")
        Dim photo = Path.Combine(folder, "photo.png")
        Directory.CreateDirectory(folder)
        Try
            Using image As New Bitmap(200, 160)
                image.Save(picture, Imaging.ImageFormat.Png)
            End Using
            Using image As New Bitmap(3200, 2400)
                image.Save(photo, Imaging.ImageFormat.Png)
            End Using
            File.WriteAllText(text, "no image")
            Using f As New Jigsaw.Form1()
                f.Show()
                f.OpenFileDialog1.InitialDirectory = folder
                ChooseFile(Sub() f.OpenMenuItem.PerformClick(), picture)
                Assert.Equal(New Size(200, 160), f.MainPictureBox.Image.Size)
                ' Pieces of 41×41 fit a 5 by 4 cut of 200×160, that is 40 by 40, plus one pixel,
                ' and the frame is likewise one pixel larger than the image.
                Assert.Equal(New Size(41, 41), Pieces(f)(0).Size)
                Assert.Equal(New Size(201, 161), f.FramePictureBox.Size)
                Assert.False(f.IsComplete())

                ' A file that is no image gets the load-failure box, and the image opened before
                ' stays loaded.
                Dim box = MessageBoxOf(Sub() ChooseFile(Sub() f.OpenMenuItem.PerformClick(), text))
                Assert.StartsWith("ジグソーパズル: ファイルの読み込みに失敗しました", box)
                Assert.Equal(New Size(200, 160), f.MainPictureBox.Image.Size)

                ' Pieces larger than the window are shuffled too.
                Assert.Null(MessageBoxOf(Sub() ChooseFile(Sub() f.OpenMenuItem.PerformClick(), photo)))
                f.ShuffleMenuItem.PerformClick()
                Assert.Equal(New Size(641, 601), Pieces(f)(0).Size)

                ' Exit closes the form, and closing a shown modeless form disposes it.
                f.ExitMenuItem.PerformClick()
                Assert.True(f.IsDisposed)
            End Using
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

End Class
