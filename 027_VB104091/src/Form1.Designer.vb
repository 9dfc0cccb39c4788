Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.Container

    Friend WithEvents ImeruPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Koro2PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents ViewMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents TantoMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents ImeruMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents UpunMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents CloneMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents Koro1PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents TantoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents UpunPictureBox As System.Windows.Forms.PictureBox
End Class
