Option Explicit On 



Partial Public Class Form1

	Public Sub New()
		MyBase.New()

		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()

		'InitializeComponent() 呼び出しの後で初期化処理を追加します。

	End Sub

	Private Sub GoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoButton.Click

		Dim Keta As Integer = 0 '小数部分を除いた整数の桁数を格納する Keta を定義してデフォルト値 0 を設定
		If IsNumeric(NumberTextBox.Text) Then '数値入力のテキストボックスを確認し入力された値が数値の場合に
			Dim BNumber As Double = CDbl(NumberTextBox.Text) '入力された値を Double 型 BNumber に格納
			' Negative input counts the same as positive.
			BNumber = Math.Abs(BNumber) '符号はすべて正に変換されるようにする

			' Runs at least once, so inputs below 1 still report one digit; 123 becomes 12.3,
			' 1.23, 0.123, giving 3.
			Do
				BNumber = BNumber / 10
				Keta = Keta + 1
			Loop Until BNumber < 1

			MessageLabel.Text = "入力された数値の整数桁は" & CStr(Keta) & "桁です"

		Else
			MessageBox.Show("数値を入力してください", "数値の整数桁", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End If
	End Sub

End Class
