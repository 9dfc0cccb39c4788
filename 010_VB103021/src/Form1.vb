''' <summary>
''' Windows Forms window that reads a score from ScoreTextBox and, when GoButton is clicked, writes
''' the matching grade to MessageLabel, or a prompt when the text is not numeric.
''' </summary>
Public Class Form1

    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New Form1)
    End Sub

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化処理を追加します。

    End Sub

    Private Sub GoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoButton.Click
        Dim scoreTb As Integer, evalinfo As String
        If IsNumeric(ScoreTextBox.Text) Then
            ' Decimal input passes IsNumeric and CInt rounds it, so 49.6 becomes 50 and is graded
            ' 可.
            scoreTb = CInt(ScoreTextBox.Text)
            '点数が入力されている場合
            Select Case scoreTb
                ' Cases are tested top-down, so each one's lower bound is implied: 55 fails <50
                ' and matches <60 (可), while 80 and above fall to 優.
                Case Is < 50
                    evalinfo = "不可"
                Case Is < 60
                    evalinfo = "可"
                Case Is < 80
                    evalinfo = "良"
                Case Else
                    evalinfo = "優"
            End Select
            MessageLabel.Text = scoreTb & "点では成績は「" & evalinfo & "」です"
        Else
            '点数が入力されていない場合
            MessageLabel.Text = "数値を入力してください"
        End If
    End Sub
End Class
