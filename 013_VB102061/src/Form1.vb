' Windows form that reads a radius from a text box and shows the sphere's volume, rounded to one
' decimal place, in a label.
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	<System.STAThread()> Public Shared Sub Main()
		Application.Run(New Form1())
	End Sub

	Public Sub New()
		MyBase.New()

		'この呼び出しは Windows フォーム フォーム デザイナで必要です。
		InitializeComponent()

		'InitializeComponent() 呼び出しの後で初期化処理を追加してください。

	End Sub

	Private Sub GoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoButton.Click
		' Checking first keeps CDbl from throwing on text that is not a number.
		If Not IsNumeric(Me.RadiusTextBox.Text) Then
			MessageLabel.Text = "数値を入力してください"
			Exit Sub
		End If
		Dim r As Double = CDbl(Me.RadiusTextBox.Text)
		' Rounds half up to one decimal: with r=1, 41.888 plus 0.5 floors to 42, giving 4.2.
		Dim v As Double = Math.Floor(4 / 3 * r ^ 3 * Math.PI * 10 + 0.5) / 10

		MessageLabel.Text = "半径" & r & "の球の体積は" & v & "です"
	End Sub

End Class
