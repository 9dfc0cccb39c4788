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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.TantoMenuItem = New System.Windows.Forms.MenuItem
        Me.ImeruMenuItem = New System.Windows.Forms.MenuItem
        Me.UpunMenuItem = New System.Windows.Forms.MenuItem
        Me.ViewMenuItem = New System.Windows.Forms.MenuItem
        Me.CloneMenuItem = New System.Windows.Forms.MenuItem
        Me.Koro1PictureBox = New System.Windows.Forms.PictureBox
        Me.Koro2PictureBox = New System.Windows.Forms.PictureBox
        Me.TantoPictureBox = New System.Windows.Forms.PictureBox
        Me.ImeruPictureBox = New System.Windows.Forms.PictureBox
        Me.UpunPictureBox = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem7, Me.ViewMenuItem})
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 0
        Me.MenuItem7.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.TantoMenuItem, Me.ImeruMenuItem, Me.UpunMenuItem})
        Me.MenuItem7.Text = "コロボックル(&K)"
        '
        'TantoMenuItem
        '
        Me.TantoMenuItem.Index = 0
        Me.TantoMenuItem.Text = "タント(&T)"
        '
        'ImeruMenuItem
        '
        Me.ImeruMenuItem.Index = 1
        Me.ImeruMenuItem.Text = "イメル(&I)"
        '
        'UpunMenuItem
        '
        Me.UpunMenuItem.Index = 2
        Me.UpunMenuItem.Text = "ウプン(&U)"
        '
        'ViewMenuItem
        '
        Me.ViewMenuItem.Index = 1
        Me.ViewMenuItem.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.CloneMenuItem})
        Me.ViewMenuItem.Text = "表示(&V)"
        '
        'CloneMenuItem
        '
        Me.CloneMenuItem.Index = 0
        Me.CloneMenuItem.Text = "クローン(&C)"
        '
        'Koro1PictureBox
        '
        Me.Koro1PictureBox.Location = New System.Drawing.Point(16, 16)
        Me.Koro1PictureBox.Name = "Koro1PictureBox"
        Me.Koro1PictureBox.Size = New System.Drawing.Size(128, 128)
        Me.Koro1PictureBox.TabIndex = 0
        Me.Koro1PictureBox.TabStop = False
        '
        'Koro2PictureBox
        '
        Me.Koro2PictureBox.Location = New System.Drawing.Point(160, 16)
        Me.Koro2PictureBox.Name = "Koro2PictureBox"
        Me.Koro2PictureBox.Size = New System.Drawing.Size(128, 128)
        Me.Koro2PictureBox.TabIndex = 1
        Me.Koro2PictureBox.TabStop = False
        '
        'TantoPictureBox
        '
        Me.TantoPictureBox.Image = CType(resources.GetObject("TantoPictureBox.Image"), System.Drawing.Image)
        Me.TantoPictureBox.Location = New System.Drawing.Point(16, 16)
        Me.TantoPictureBox.Name = "TantoPictureBox"
        Me.TantoPictureBox.Size = New System.Drawing.Size(128, 128)
        Me.TantoPictureBox.TabIndex = 2
        Me.TantoPictureBox.TabStop = False
        Me.TantoPictureBox.Visible = False
        '
        'ImeruPictureBox
        '
        Me.ImeruPictureBox.Image = CType(resources.GetObject("ImeruPictureBox.Image"), System.Drawing.Image)
        Me.ImeruPictureBox.Location = New System.Drawing.Point(16, 16)
        Me.ImeruPictureBox.Name = "ImeruPictureBox"
        Me.ImeruPictureBox.Size = New System.Drawing.Size(128, 128)
        Me.ImeruPictureBox.TabIndex = 3
        Me.ImeruPictureBox.TabStop = False
        Me.ImeruPictureBox.Visible = False
        '
        'UpunPictureBox
        '
        Me.UpunPictureBox.Image = CType(resources.GetObject("UpunPictureBox.Image"), System.Drawing.Image)
        Me.UpunPictureBox.Location = New System.Drawing.Point(16, 16)
        Me.UpunPictureBox.Name = "UpunPictureBox"
        Me.UpunPictureBox.Size = New System.Drawing.Size(128, 128)
        Me.UpunPictureBox.TabIndex = 4
        Me.UpunPictureBox.TabStop = False
        Me.UpunPictureBox.Visible = False
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(304, 160)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.UpunPictureBox, Me.ImeruPictureBox, Me.TantoPictureBox, Me.Koro2PictureBox, Me.Koro1PictureBox})
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub
End Class
