''' <summary>
''' Reads a number from the text box when the button is clicked and reports in the label whether its
''' square root is a whole number, rejecting non-numeric and negative input first.
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    <STAThread()> Shared Sub Main()
        System.Windows.Forms.Application.Run(New Form1)
    End Sub

    Private Sub GoButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GoButton.Click
        Dim Num, SqrtNum As Double

        '数値でない入力は変換できない
        If Not IsNumeric(NumberTextBox.Text) Then
            MessageLabel.Text = "数値を入力してください"
            Exit Sub
        End If
        '数値の取得と変換
        Num = CDbl(NumberTextBox.Text)
        '負の数は判別できない
        If Num < 0 Then
            ' Math.Sqrt would give NaN for a negative value, so it is stopped here.
            MessageLabel.Text = "負の数では計算できません"
            Exit Sub
        End If
        '数値の平方根を求める
        SqrtNum = Math.Sqrt(Num)

        '平方根が整数かどうかを調べる
        If SqrtNum = Math.Floor(SqrtNum) Then
            ' An input of 16 gives 4, which equals its floor. An input of 2 gives 1.414…, which
            ' does not.
            MessageLabel.Text = CStr(Num) & "の平方根は整数です"
        Else
            MessageLabel.Text = CStr(Num) & "の平方根は整数ではありません"
        End If

    End Sub

End Class
