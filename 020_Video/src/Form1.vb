' Splits a program's length between standard and triple recording mode so it fits the tape,
' favoring standard mode. The button handler validates both text boxes, rejects programs longer
' than three times the tape, then computes the standard-mode minutes.
Option Strict On

Public Class Form1

    Public Sub New()
        MyBase.New()

        '    この呼び出しは、Windows フォーム デザイナで必要です。
        '
        InitializeComponent()

        '    InitializeComponent() 呼び出しの後に初期化処理を追加してください。
        '
    End Sub

    Private Sub GoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoButton.Click

        If Not IsNumeric(ProgramTextBox.Text) Or Not IsNumeric(TapeTextBox.Text) Then
            MessageLabel.Text = "数値を入力してください"
            Exit Sub
        End If
        'ベースサイズ(LP(エルピー)で計算)
        Dim program As Double = CDbl(ProgramTextBox.Text)
        Dim tape As Double = CDbl(TapeTextBox.Text)
        ' 3倍モードでも入らない番組は録画できない
        If program > 3 * tape Then
            MessageLabel.Text = "テープの長さが足りません"
            Exit Sub
        End If

        'ベースサイズ-テープのサイズ = 縮めた分の時間 (テープに収まる番組は全部標準モード)
        Dim standard As Integer = CInt(Math.Min(program, Math.Floor((3 * tape - program) / 2)))
        '番組のサイズ - 縮めた分の時間
        Dim triple As Integer = CInt(program - standard)

        MessageLabel.Text = "3倍モードで" & triple & "分, " & "標準モードで" & standard & "分録画して下さい"

    End Sub
End Class
