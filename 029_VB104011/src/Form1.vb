Option Strict On

Partial Public Class Form1

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化処理を追加します。

    End Sub

    Private Sub GoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoButton.Click
        Dim Number As Double                             ' 出席番号
        Dim Students() As String = {"相田", "伊藤", _
            "井村", "糸沢", "上田", "内里", "岡見", "笠原", "小林", _
            "佐藤", "城山", "塚本", "中垣", "能美", "広畠", "星野", _
            "室田", "米谷", "山崎", "吉沢"}    ' 生徒名

        If IsNumeric(NumberTextBox.Text) = True Then    ' 入力したものが数字の場合
            ' Math.Round rounds a fractional entry that IsNumeric accepts, so "2.5" becomes 2;
            ' a number past the Integer range stays a Double and gets the range message.
            Number = Math.Round(CDbl(NumberTextBox.Text)) ' 出席番号

            '出席番号が生徒数の範囲にある場合
            If Number >= 1 And Number <= Students.GetLength(0) Then
                ' The array is zero-based, so number 1 maps to Students(0).
                StudentLabel.Text = Students(CInt(Number) - 1)    ' 生徒名の表示
            Else
                ' The 20 in this message must match the number of names in Students.
                MessageBox.Show("1から20の出席番号を入力してください", "生徒名の表示", _
                                      MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else    '入力値が数字でない場合

            MessageBox.Show("数値を入力してください", "生徒名の表示", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If


    End Sub
End Class
