''' <summary>
''' Shows a dialog after a game whose client area is fixed at 380 by 160, and uses Mode to choose
''' which result picture appears and whether BlinkTimer runs. Mode must be set before the form
''' loads, because the Load handler reads it once and the timer handler reads it again on every
''' tick. Mode 0 hides both pictures and Mode 1 blinks the high-score picture. Any other value shows
''' the rank picture, but only Mode 2 makes it blink.
''' </summary>
Public Class OverForm

    'モードの定義
    '0:結果画像を表示しない
    '1:自己最高成績を更新 (最高成績の画像を点滅)
    '2:それ以外は自己最高ランクを更新 (ランクの画像を点滅)
    Public Mode As Integer

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        '閉じるボタンをクリックで自分自身を閉じる
        Me.Close()
    End Sub

    Private Sub OverForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With Me
            ' Adding the border and title-bar size (outer size minus client size) to 380 makes the
            ' client area, not the whole window, exactly 380 wide.
            .Width = 380 + (.Width - .ClientSize.Width)
            .Height = 160 + (.Height - .ClientSize.Height)
        End With

        'モード別にフォーム上の処理を異なる
        Select Case Mode
            Case 0
                HighPictureBox.Visible = False
                RankPictureBox.Visible = False
                BlinkTimer.Enabled = False
            Case 1
                HighPictureBox.Visible = True
                RankPictureBox.Visible = False
                BlinkTimer.Enabled = True
            Case Else
                HighPictureBox.Visible = False
                RankPictureBox.Visible = True
                BlinkTimer.Enabled = True
        End Select


    End Sub

    Private Sub BlinkTimer_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles BlinkTimer.Elapsed

        '自分の結果画像を点滅
        Select Case Mode
            Case 1
                ' Each tick flips the visibility, so one full on-off cycle takes two timer
                ' intervals.
                HighPictureBox.Visible = Not (HighPictureBox.Visible)
            Case 2
                RankPictureBox.Visible = Not (RankPictureBox.Visible)
        End Select

    End Sub

End Class
