Imports Xunit

Public Class TsurukameTests

    ''' <summary>
    ''' Enters heads and legs, clicks, and returns the box text; the tests read Nothing as a solved
    ''' problem with no box.
    ''' </summary>
    Private Shared Function Solve(ByVal f As Tsurukame.Form1, ByVal heads As String, ByVal legs As String) As String
        f.HeadTextBox.Text = heads
        f.LegTextBox.Text = legs
        Return MessageBoxOf(Sub() f.GoButton.PerformClick())
    End Function

    <Fact>
    Public Sub CranesAndTurtlesAreCountedFromHeadsAndLegs()
        Using f As New Tsurukame.Form1()
            f.Show()
            ' The two animal slots start as crane and turtle, and they show the very image objects
            ' of those source pictures.
            Assert.Same(f.CranePictureBox.Image, f.AnimalPictureBox1.Image)
            Assert.Same(f.TurtlePictureBox.Image, f.AnimalPictureBox2.Image)
            Assert.Null(Solve(f, "10", "28"))
            ' With 10 heads and 28 legs, all cranes would give 20 legs; the 8 extra legs come 2
            ' per turtle, which gives 4 turtles and 6 cranes.
            Assert.Equal("鶴が6匹 亀が4匹", f.MessageLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EachAnimalBringsItsLegsAndPicture()
        Using f As New Tsurukame.Form1()
            f.Show()
            ' Indexes 2 and 3 select bee and octopus, and each choice swaps in its picture; 5
            ' heads and 34 legs give 3 bees and 2 octopuses.
            f.AnimalComboBox1.SelectedIndex = 2
            f.AnimalComboBox2.SelectedIndex = 3
            Assert.Same(f.BeePictureBox.Image, f.AnimalPictureBox1.Image)
            Assert.Same(f.OctopusPictureBox.Image, f.AnimalPictureBox2.Image)
            Assert.NotSame(f.BeePictureBox.Image, f.OctopusPictureBox.Image)
            Assert.Null(Solve(f, "5", "34"))
            Assert.Equal("蜂が3匹 蛸が2匹", f.MessageLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ProblemsThatCannotBeSolvedGetTheirErrorBoxes()
        Using f As New Tsurukame.Form1()
            f.Show()
            ' Non-numeric and negative inputs get their own boxes; 27 legs leave 7 extra, which
            ' cannot split into pairs, and 50 legs exceed the 40 that 10 turtles have.
            Assert.Equal("鶴亀その他算: 数値を入力して下さい", Solve(f, "十", "28"))
            Assert.Equal("鶴亀その他算: 正の数値を入力して下さい", Solve(f, "10", "-28"))
            Assert.Equal("鶴亀その他算: 問題が正しくありません", Solve(f, "10", "27"))
            Assert.Equal("鶴亀その他算: 問題が正しくありません", Solve(f, "10", "50"))
            ' Index 0 makes the second slot the same animal as the first, which cannot be solved,
            ' and the label stays empty through every failure.
            f.AnimalComboBox2.SelectedIndex = 0
            Assert.Equal("鶴亀その他算: 同じ動物では計算できません", Solve(f, "10", "28"))
            Assert.Equal("", f.MessageLabel.Text)
        End Using
    End Sub

End Class
