Imports System.IO
Imports Xunit

Public Class VB104072Tests

    ' Under the test host the program's folder (Application.StartupPath) is the host's, which holds
    ' no Reras.bmp: the click then fails on the path it joined.
    <Fact>
    Public Sub ShowLoadsRerasBitmapFromTheProgramsFolder()
        Using f As New VB104072.Form1()
            f.Show()
            Dim missing = Assert.Throws(Of FileNotFoundException)(Sub() f.GoButton.PerformClick())
            Assert.Equal(Path.Combine(Application.StartupPath, "Reras.bmp"), missing.Message)
            Assert.Null(f.ReraPictureBox.Image)
        End Using
        Dim shipped = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Reras.bmp")
        Using picture = Image.FromFile(shipped)
            Assert.Equal(New Size(160, 120), picture.Size)
        End Using
    End Sub

End Class
