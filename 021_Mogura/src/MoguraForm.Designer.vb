Partial Class MoguraForm
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents StartMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents HolePictureBox0 As System.Windows.Forms.PictureBox
    Friend WithEvents HoleSourcePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents HolePictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents HolePictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents HolePictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents HolePictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents HolePictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents HolePictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents HolePictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents HolePictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents HolePictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents HolePictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents HolePictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents HolePictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents HolePictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents HolePictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents HolePictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents BadMogPictureBox0 As System.Windows.Forms.PictureBox
    Friend WithEvents BadMogPictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents BadMogPictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents BadMogPictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents GoodMogPictureBox0 As System.Windows.Forms.PictureBox
    Friend WithEvents GoodMogPictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GoodMogPictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents GoodMogPictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents ScoreLabel As System.Windows.Forms.Label
    Friend WithEvents TimeLabel As System.Windows.Forms.Label
    Friend WithEvents GameTimer As System.Timers.Timer
    Friend WithEvents BreakMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents ExitMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents HighScoreLabel As System.Windows.Forms.Label
    Friend WithEvents RankMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
End Class
