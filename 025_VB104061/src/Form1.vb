' Checks whether the typed text is a palindrome by building its reverse one character at a time,
' then either shows an error dialog for empty input or writes the verdict to the label.
Partial Public Class Form1

	<System.STAThread()> Public Shared Sub Main()
		System.Windows.Forms.Application.Run(New Form1)
	End Sub

	Public Sub New()
		MyBase.New()

		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()

		'InitializeComponent() 呼び出しの後で初期化を追加してください。

	End Sub

	Private Sub GoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoButton.Click
		Dim n As Integer
		Dim reverseText As String
		Dim rawText = OriginalTextBox.Text
		' 文字列を1文字ずつ後ろからたどって入力された文字列を反転させる
		For n = rawText.Length - 1 To 0 Step -1
			' The reversed string starts as Nothing, which VB concatenates as empty, so "abc"
			' builds "c", then "cb", then "cba".
			reverseText += rawText.Substring(n, 1)
		Next
		' 文字列の有無をチェックした上で回文かどうか判定する
		If (rawText.Length = 0) Then
			MessageBox.Show("文字列を入力してください", "回文チェッカー", _
				MessageBoxButtons.OK, MessageBoxIcon.Error)
		ElseIf (reverseText = rawText) Then
			MessageLabel.Text = "回文です"
		Else
			MessageLabel.Text = "回文ではありません"
		End If
	End Sub
End Class
