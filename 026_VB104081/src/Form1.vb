' Shows a greeting built from the typed name when the button is clicked, and disables the button
' whenever the name box becomes empty.
Option Strict On
Imports System.Windows.Forms


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()

		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()

		'InitializeComponent() 呼び出しの後で初期化処理を追加します。
	End Sub

	Private Sub GoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoButton.Click
		MessageLabel.Text = NameTextBox.Text & "さん、こんにちは"
	End Sub

	Private Sub NameTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameTextBox.TextChanged
		' Runs on every edit, so clearing the box disables the button again.
		If NameTextBox.Text.Length = 0 Then
			GoButton.Enabled = False
		Else
			GoButton.Enabled = True
		End If
	End Sub

End Class
