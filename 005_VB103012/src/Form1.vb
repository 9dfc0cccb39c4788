''' <summary>
''' Windows form that rounds the year typed in the text box and reports in a label whether it is a
''' Gregorian leap year.
''' </summary>
Public Class Form1
Inherits System.Windows.Forms.Form

	<System.STAThread()> Public Shared Sub Main()
		System.Windows.Forms.Application.Run(New Form1())
	End Sub

	Public Sub New()
		MyBase.New()

		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()

	End Sub

	Private Sub GoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoButton.Click
		If IsNumeric(YearTextBox.Text) Then
			Dim intYear As Double
			' Math.Round rounds halves to even, so 2024.5 becomes 2024.
			intYear = Math.Round(CDbl(YearTextBox.Text))
			' And binds tighter than Or, so 1900 is rejected but 2000 is accepted.
			If (intYear Mod 4 = 0) And (intYear Mod 100 <> 0) Or (intYear Mod 400 = 0) Then
				MessageLabel.Text = (CStr(intYear) & "年はうるう年です")
			Else
				MessageLabel.Text = (CStr(intYear) & "年はうるう年ではありません")
			End If
		Else
			MessageLabel.Text = "西暦を入力してください"
		End If
	End Sub

End Class
