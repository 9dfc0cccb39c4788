''' <summary>
''' Shows one self-introduction in MessageLabel, switching between Japanese, English and French as
''' the matching button is clicked. Each handler overwrites the label's text, so the last button
''' clicked decides what it shows.
''' </summary>
Public Class Form1

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The whole label text is replaced rather than added to, so clicking the same button again
    ''' leaves the label unchanged.
    ''' </summary>
    Private Sub JapaneseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JapaneseButton.Click
        ' 日本語を表示
        MessageLabel.Text = "私の名前はカイトです。"
    End Sub

    Private Sub EnglishButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishButton.Click
        ' 英語を表示
        MessageLabel.Text = "My name is Kaito."
    End Sub

    Private Sub FrenchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrenchButton.Click
        ' フランス語を表示
        MessageLabel.Text = "Je m'appelle Kaito."
    End Sub

End Class
