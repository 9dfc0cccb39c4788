''' <summary>
''' Lists the top five scores and names from the owning MoguraForm, and when Mode is True shows a
''' name box on the row given by Position. Owner must be a MoguraForm with at least five HighScores
''' entries, and it must be set before the form loads. Load caches the owner in MyOwner, which the
''' TextChanged handler then uses. The box sits 32 pixels lower per row, so Position 2 gives a Top
''' of 2*32+72 = 136.
''' </summary>
Public Class RankForm
    Public Mode As Boolean
    Public Position As Integer
    Dim MyOwner As MoguraForm

    Public Sub New()
        MyBase.New()

        '     この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    Private Sub RankForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With Me
            .Width = 380 + (.Width - .ClientSize.Width)
            .Height = 280 + (.Height - .ClientSize.Height)
        End With

        '上位5位までのスコア及び名前を表示
        MyOwner = CType(Owner, MoguraForm)
        ScoreLabel0.Text = MyOwner.HighScores(0).Score & "点"
        ScoreLabel1.Text = MyOwner.HighScores(1).Score & "点"
        ScoreLabel2.Text = MyOwner.HighScores(2).Score & "点"
        ScoreLabel3.Text = MyOwner.HighScores(3).Score & "点"
        ScoreLabel4.Text = MyOwner.HighScores(4).Score & "点"
        NameLabel0.Text = MyOwner.HighScores(0).Name
        NameLabel1.Text = MyOwner.HighScores(1).Name
        NameLabel2.Text = MyOwner.HighScores(2).Name
        NameLabel3.Text = MyOwner.HighScores(3).Name
        NameLabel4.Text = MyOwner.HighScores(4).Name

        '上位5位以内にランクインした場合のみテキストボックスを表示
        NameTextBox.Visible = Mode
        'ランクインした順位の場所にテキストボックスの表示を移動
        NameTextBox.Top = Position * 32 + 72

        NameTextBox.Focus()

    End Sub

    Private Sub GoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoButton.Click
        '閉じるボタンが押されたときに自分自身を閉じる
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fires on every edit, so HighScores(Position).Name always matches the box's current text,
    ''' including when the box is empty, and no separate confirm step is needed.
    ''' </summary>
    Private Sub NameTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameTextBox.TextChanged
        '入力された文字列をハイスコアの名前にセット
        MyOwner.HighScores(Position).Name = NameTextBox.Text
    End Sub
End Class
