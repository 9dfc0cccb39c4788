''' <summary>
''' A rock-paper-scissors round driven by a timer. Clicking a hand button stores the player's hand
''' and starts GameTimer. Each tick advances Tcount: ticks 1–3 show three picture boxes in turn,
''' tick 4 picks a random computer hand, and tick 5 hides them, looks up the result in Judge, shows
''' its image and updates the tally. Clicks while the timer runs are ignored, and Score carries over
''' between rounds.
''' </summary>
Public Class Form1

    Public Enum Hand
        GU      '0
        CHOKI   '1
        PA      '2
    End Enum

    Public Enum JudgeType
        Even    '0
        Win     '1
        Lose    '2
    End Enum

    ''' <summary>
    ''' Rows are the player's hand and columns the computer's, giving the player's result; e.g.
    ''' player GU (0) against CHOKI (1) reads row 0, column 1 = Win.
    ''' </summary>
    Dim Judge(,) As JudgeType =
        New JudgeType(2, 2) {{JudgeType.Even, JudgeType.Win, JudgeType.Lose},
                             {JudgeType.Lose, JudgeType.Even, JudgeType.Win},
                             {JudgeType.Win, JudgeType.Lose, JudgeType.Even}}
    Dim ManSelect As Hand
    Dim ComSelect As Hand
    Dim Tcount As Integer
    Dim Score(2) As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Score Init
        Score(0) = 0
        Score(1) = 0
        Score(2) = 0
    End Sub

    Private Sub MixedControls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuButton.Click, ChokiButton.Click, PaButton.Click
        If GameTimer.Enabled = True Then
        Else
            ' Tag converts to Hand, so each button's Tag must be 0, 1 or 2 to keep the Judge
            ' lookup in range.
            ManSelect = CType(sender, Button).Tag
            ComPictureBox.Image = Nothing
            JudgePictureBox.Image = Nothing
            ' Starting at 1 makes the first tick show JanPictureBox.
            Tcount = 1
            GameTimer.Enabled = True
        End If

    End Sub

    Private Sub GameTimer_Tick(sender As Object, e As EventArgs) Handles GameTimer.Tick
        Dim rnd = New Random()
        Select Case Tcount
            Case 1
                JanPictureBox.Visible = True
            Case 2
                KenPictureBox.Visible = True
            Case 3
                PonPictureBox.Visible = True
            Case 4
                ' Next(3) returns 0 to 2, so every Hand value can occur.
                ComSelect = rnd.Next(3)
                Select Case ComSelect
                    Case Hand.GU
                        ComPictureBox.Image = GuPictureBox.Image
                    Case Hand.CHOKI
                        ComPictureBox.Image = ChokiPictureBox.Image
                    Case Hand.PA
                        ComPictureBox.Image = PaPictureBox.Image
                End Select
            Case 5
                JanPictureBox.Visible = False
                KenPictureBox.Visible = False
                PonPictureBox.Visible = False
                Dim Ans As JudgeType
                Ans = Judge(ManSelect, ComSelect)
                Select Case Ans
                    Case JudgeType.Even
                        JudgePictureBox.Image = EvenPictureBox.Image
                    Case JudgeType.Win
                        JudgePictureBox.Image = WinPictureBox.Image
                    Case JudgeType.Lose
                        JudgePictureBox.Image = LosePictureBox.Image
                End Select
                ' Score is indexed by JudgeType: 0 draws, 1 wins, 2 losses.
                Score(Ans) = Score(Ans) + 1
                ScoreLabel.Text = Score(JudgeType.Win) & "勝" & Score(JudgeType.Lose) & "敗" & Score(JudgeType.Even) & "分"
                ' Stopping the timer ends the round and lets clicks through again; the next click
                ' resets Tcount.
                GameTimer.Enabled = False
        End Select
        Tcount = Tcount + 1

    End Sub
End Class
