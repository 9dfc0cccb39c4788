''' <summary>
''' Shows a chosen hand: each of three buttons puts its matching picture box's image into
''' HandPictureBox, replacing the previous one.
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    <STAThread()> _
    Public Shared Sub Main()
        ' Runs the message loop on this STAThread until the form closes.
        Application.Run(New Form1)
    End Sub

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

#End Region

    Private Sub GuButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuButton.Click
        ' Both boxes then share one Image object.
        HandPictureBox.Image = GuPictureBox.Image
    End Sub

    Private Sub ChokiButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChokiButton.Click
        HandPictureBox.Image = ChokiPictureBox.Image
    End Sub

    Private Sub PaButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaButton.Click
        HandPictureBox.Image = PaPictureBox.Image
    End Sub

End Class
