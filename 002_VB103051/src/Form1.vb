''' <summary>
''' Writes a greeting into MessageLabel on each GoButton click, choosing morning or evening wording
''' and Japanese, English or French from the radio buttons.
''' </summary>
Public Class Form1

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します

    End Sub

    Private Sub GoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoButton.Click

        ' Any case other than morning checked, including no time button checked, gives the evening
        ' greeting.
        If MorningRadioButton.Checked = True Then
            If JapaneseRadioButton.Checked = True Then
                MessageLabel.Text = "おはようございます。"
            ElseIf EnglishRadioButton.Checked = True Then
                MessageLabel.Text = "Good morning."
            Else
                ' French is the fallback whenever neither Japanese nor English is checked.
                MessageLabel.Text = "Bonjour."
            End If
        Else
            If JapaneseRadioButton.Checked = True Then
                MessageLabel.Text = "こんばんは。"
            ElseIf EnglishRadioButton.Checked = True Then
                MessageLabel.Text = "Good evening."
            Else
                MessageLabel.Text = "Bonsoir."
            End If
        End If

    End Sub

End Class
