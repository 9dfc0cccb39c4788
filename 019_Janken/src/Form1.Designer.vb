<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents JanPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents GameTimer As System.Windows.Forms.Timer


    'Form は Dispose をオーバーライドして、コンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GuButton As System.Windows.Forms.Button
    Friend WithEvents ChokiButton As System.Windows.Forms.Button
    Friend WithEvents PaButton As System.Windows.Forms.Button
    Friend WithEvents ComPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents ScoreLabel As System.Windows.Forms.Label
    Friend WithEvents GuPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents ChokiPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents PaPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents EvenPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents WinPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents LosePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents JudgePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents KenPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents PonPictureBox As System.Windows.Forms.PictureBox
End Class
