' Shows a form whose Go button asks a yes/no age question in a message box, then answers with an
' information or a stop message depending on the reply.
Option Explicit On 

Imports System.Windows.Forms

Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' Entry point: runs the message loop on a new form until it closes.
    ''' </summary>
    Public Shared Sub Main()
        Application.Run(New Form1())
    End Sub

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化処理を追加します

    End Sub

#End Region

    Private Sub GoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoButton.Click
        Dim a As DialogResult

        a = MessageBox.Show("あなたは20歳以上ですか?", "質問", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        ' Only Yes leads to the information message; No takes the Else branch.
        If a = DialogResult.Yes Then
            MessageBox.Show("お酒を飲んでも大丈夫です", "結果", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("お酒を飲んではいけません", "結果", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If


    End Sub

End Class
