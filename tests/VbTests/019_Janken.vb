Imports Xunit

Public Class JankenTests

    ' The judgement picture a round must end with: the player's hand p against the computer's c
    ' (0 グー, 1 チョキ, 2 パー).
    Private Shared Function Expected(ByVal f As Janken.Form1, ByVal p As Integer, ByVal c As Integer) As Image
        ' Adding 3 keeps the dividend non-negative before Mod: グー (0) against チョキ (1) gives 2, a
        ' win, and against パー (2) gives 1, a loss.
        Return New Image() {f.EvenPictureBox.Image, f.LosePictureBox.Image, f.WinPictureBox.Image}((p - c + 3) Mod 3)
    End Function

    Private Shared Function ComputerHand(ByVal f As Janken.Form1) As Integer
        ' The computer's hand is the index of the source image it shows, or -1 while nothing is
        ' shown.
        Return Array.IndexOf(New Image() {f.GuPictureBox.Image, f.ChokiPictureBox.Image, f.PaPictureBox.Image}, f.ComPictureBox.Image)
    End Function

    <Fact>
    Public Sub AHandRunsTheCountdownThenShowsTheComputersHandAndTheJudgement()
        Using f As New Janken.Form1()
            f.Show()
            f.GuButton.PerformClick()
            ' A round takes five ticks: ジャン, ケン and ポン appear in turn, the fourth tick shows the
            ' computer's hand, and the fifth hides the calls, judges, scores and stops the timer.
            Assert.True(f.GameTimer.Enabled)
            Tick(f.GameTimer)
            Assert.True(f.JanPictureBox.Visible)
            Assert.False(f.KenPictureBox.Visible)
            Tick(f.GameTimer)
            Assert.True(f.KenPictureBox.Visible)
            Tick(f.GameTimer)
            Assert.True(f.PonPictureBox.Visible)
            Assert.Null(f.ComPictureBox.Image)
            Tick(f.GameTimer)
            Dim c = ComputerHand(f)
            Assert.InRange(c, 0, 2)
            Assert.Null(f.JudgePictureBox.Image)
            Tick(f.GameTimer)
            Assert.False(f.JanPictureBox.Visible Or f.KenPictureBox.Visible Or f.PonPictureBox.Visible)
            Assert.Same(Expected(f, 0, c), f.JudgePictureBox.Image)
            ' The player holds グー, so a computer hand c of 0, 1 or 2 means a tie, a win or a loss.
            Assert.Equal(New String() {"0勝0敗1分", "1勝0敗0分", "0勝1敗0分"}(c), f.ScoreLabel.Text)
            Assert.False(f.GameTimer.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub PressesDuringARoundAreIgnoredAndTheScoreAddsUpOverRounds()
        Using f As New Janken.Form1()
            f.Show()
            ' score counts ties, losses and wins at indexes 0, 1 and 2, the order of the judgement
            ' images.
            Dim score(2) As Integer
            For round = 1 To 6
                f.ChokiButton.PerformClick()
                ' パー is pressed two ticks into the round, yet the judgement still fits チョキ, so
                ' presses during a round are ignored.
                Tick(f.GameTimer, 2)
                f.PaButton.PerformClick()
                Tick(f.GameTimer, 3)
                Dim judged = Array.IndexOf(New Image() {f.EvenPictureBox.Image, f.LosePictureBox.Image, f.WinPictureBox.Image}, f.JudgePictureBox.Image)
                Assert.Same(Expected(f, 1, ComputerHand(f)), f.JudgePictureBox.Image)
                score(judged) += 1
                ' The label lists wins, losses and ties, which is score(2), score(1) and score(0)
                ' in that order.
                Assert.Equal(score(2) & "勝" & score(1) & "敗" & score(0) & "分", f.ScoreLabel.Text)
            Next
        End Using
    End Sub

End Class
