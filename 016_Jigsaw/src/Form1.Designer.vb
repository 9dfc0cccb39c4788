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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MainPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents FramePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FileMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents OpenMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents ResolveMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents ShuffleMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents ExitMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.FileMenuItem = New System.Windows.Forms.MenuItem()
        Me.OpenMenuItem = New System.Windows.Forms.MenuItem()
        Me.ResolveMenuItem = New System.Windows.Forms.MenuItem()
        Me.ShuffleMenuItem = New System.Windows.Forms.MenuItem()
        Me.ExitMenuItem = New System.Windows.Forms.MenuItem()
        Me.MainPictureBox = New System.Windows.Forms.PictureBox()
        Me.FramePictureBox = New System.Windows.Forms.PictureBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.FileMenuItem})
        '
        'FileMenuItem
        '
        Me.FileMenuItem.Index = 0
        Me.FileMenuItem.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.OpenMenuItem, Me.MenuItem2, Me.ResolveMenuItem, Me.ShuffleMenuItem, Me.MenuItem1, Me.ExitMenuItem})
        Me.FileMenuItem.Text = "ファイル(&F)"
        '
        'OpenMenuItem
        '
        Me.OpenMenuItem.Index = 0
        Me.OpenMenuItem.Text = "開く(&O)"
        '
        'ResolveMenuItem
        '
        Me.ResolveMenuItem.Index = 2
        Me.ResolveMenuItem.Text = "解答(&R)"
        '
        'ShuffleMenuItem
        '
        Me.ShuffleMenuItem.Index = 3
        Me.ShuffleMenuItem.Text = "シャッフル(&S)"
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Index = 5
        Me.ExitMenuItem.Text = "終了(&X)"
        '
        'MainPictureBox
        '
        Me.MainPictureBox.Image = CType(resources.GetObject("MainPictureBox.Image"), System.Drawing.Bitmap)
        Me.MainPictureBox.Location = New System.Drawing.Point(72, 88)
        Me.MainPictureBox.Name = "MainPictureBox"
        Me.MainPictureBox.Size = New System.Drawing.Size(320, 240)
        Me.MainPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.MainPictureBox.TabIndex = 0
        Me.MainPictureBox.TabStop = False
        Me.MainPictureBox.Visible = False
        '
        'FramePictureBox
        '
        Me.FramePictureBox.Location = New System.Drawing.Point(56, 32)
        Me.FramePictureBox.Name = "FramePictureBox"
        Me.FramePictureBox.TabIndex = 5
        Me.FramePictureBox.TabStop = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "イメージファイル(*..bmp,*.gif,*.jpg,*.png)|*.bmp;*.gif;*.jpg;*.jpeg;*.png|すべてのファイル(*" & _
        ".*)|*.*"
        Me.OpenFileDialog1.Title = "イメージを開く"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "-"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 4
        Me.MenuItem1.Text = "-"
        '
        'Form1
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.ClientSize = New System.Drawing.Size(480, 377)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.FramePictureBox, Me.MainPictureBox})
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.Text = "ジグソーパズル"
        Me.ResumeLayout(False)

    End Sub

End Class
