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

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MoguraForm))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.StartMenuItem = New System.Windows.Forms.MenuItem
        Me.HolePictureBox0 = New System.Windows.Forms.PictureBox
        Me.HoleSourcePictureBox = New System.Windows.Forms.PictureBox
        Me.HolePictureBox1 = New System.Windows.Forms.PictureBox
        Me.HolePictureBox2 = New System.Windows.Forms.PictureBox
        Me.HolePictureBox3 = New System.Windows.Forms.PictureBox
        Me.HolePictureBox4 = New System.Windows.Forms.PictureBox
        Me.HolePictureBox5 = New System.Windows.Forms.PictureBox
        Me.HolePictureBox6 = New System.Windows.Forms.PictureBox
        Me.HolePictureBox7 = New System.Windows.Forms.PictureBox
        Me.HolePictureBox8 = New System.Windows.Forms.PictureBox
        Me.HolePictureBox9 = New System.Windows.Forms.PictureBox
        Me.HolePictureBox10 = New System.Windows.Forms.PictureBox
        Me.HolePictureBox11 = New System.Windows.Forms.PictureBox
        Me.HolePictureBox12 = New System.Windows.Forms.PictureBox
        Me.HolePictureBox13 = New System.Windows.Forms.PictureBox
        Me.HolePictureBox14 = New System.Windows.Forms.PictureBox
        Me.HolePictureBox15 = New System.Windows.Forms.PictureBox
        Me.BadMogPictureBox0 = New System.Windows.Forms.PictureBox
        Me.BadMogPictureBox1 = New System.Windows.Forms.PictureBox
        Me.BadMogPictureBox2 = New System.Windows.Forms.PictureBox
        Me.BadMogPictureBox3 = New System.Windows.Forms.PictureBox
        Me.GoodMogPictureBox0 = New System.Windows.Forms.PictureBox
        Me.GoodMogPictureBox1 = New System.Windows.Forms.PictureBox
        Me.GoodMogPictureBox2 = New System.Windows.Forms.PictureBox
        Me.GoodMogPictureBox3 = New System.Windows.Forms.PictureBox
        Me.ScoreLabel = New System.Windows.Forms.Label
        Me.TimeLabel = New System.Windows.Forms.Label
        Me.GameTimer = New System.Timers.Timer
        Me.BreakMenuItem = New System.Windows.Forms.MenuItem
        Me.ExitMenuItem = New System.Windows.Forms.MenuItem
        Me.HighScoreLabel = New System.Windows.Forms.Label
        Me.RankMenuItem = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        CType(Me.GameTimer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.StartMenuItem, Me.BreakMenuItem, Me.MenuItem2, Me.RankMenuItem, Me.MenuItem3, Me.ExitMenuItem})
        Me.MenuItem1.Text = "ゲーム(&G)"
        '
        'StartMenuItem
        '
        Me.StartMenuItem.Index = 0
        Me.StartMenuItem.Text = "スタート(&S)"
        '
        'BreakMenuItem
        '
        Me.BreakMenuItem.Enabled = False
        Me.BreakMenuItem.Index = 1
        Me.BreakMenuItem.Text = "中断(&B)"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 2
        Me.MenuItem2.Text = "-"
        '
        'RankMenuItem
        '
        Me.RankMenuItem.Index = 3
        Me.RankMenuItem.Text = "ランキング(&R)"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 4
        Me.MenuItem3.Text = "-"
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Index = 5
        Me.ExitMenuItem.Text = "終了(&X)"
        '
        'HolePictureBox0
        '
        Me.HolePictureBox0.Location = New System.Drawing.Point(16, 16)
        Me.HolePictureBox0.Name = "HolePictureBox0"
        Me.HolePictureBox0.Size = New System.Drawing.Size(64, 48)
        Me.HolePictureBox0.TabIndex = 0
        Me.HolePictureBox0.TabStop = False
        Me.HolePictureBox0.Tag = "0"
        '
        'HolePictureBox1
        '
        Me.HolePictureBox1.Location = New System.Drawing.Point(88, 16)
        Me.HolePictureBox1.Name = "HolePictureBox1"
        Me.HolePictureBox1.Size = New System.Drawing.Size(64, 48)
        Me.HolePictureBox1.TabIndex = 1
        Me.HolePictureBox1.TabStop = False
        Me.HolePictureBox1.Tag = "1"
        '
        'HolePictureBox2
        '
        Me.HolePictureBox2.Location = New System.Drawing.Point(160, 16)
        Me.HolePictureBox2.Name = "HolePictureBox2"
        Me.HolePictureBox2.Size = New System.Drawing.Size(64, 48)
        Me.HolePictureBox2.TabIndex = 2
        Me.HolePictureBox2.TabStop = False
        Me.HolePictureBox2.Tag = "2"
        '
        'HolePictureBox3
        '
        Me.HolePictureBox3.Location = New System.Drawing.Point(232, 16)
        Me.HolePictureBox3.Name = "HolePictureBox3"
        Me.HolePictureBox3.Size = New System.Drawing.Size(64, 48)
        Me.HolePictureBox3.TabIndex = 3
        Me.HolePictureBox3.TabStop = False
        Me.HolePictureBox3.Tag = "3"
        '
        'HolePictureBox4
        '
        Me.HolePictureBox4.Location = New System.Drawing.Point(16, 72)
        Me.HolePictureBox4.Name = "HolePictureBox4"
        Me.HolePictureBox4.Size = New System.Drawing.Size(64, 48)
        Me.HolePictureBox4.TabIndex = 4
        Me.HolePictureBox4.TabStop = False
        Me.HolePictureBox4.Tag = "4"
        '
        'HolePictureBox5
        '
        Me.HolePictureBox5.Location = New System.Drawing.Point(88, 72)
        Me.HolePictureBox5.Name = "HolePictureBox5"
        Me.HolePictureBox5.Size = New System.Drawing.Size(64, 48)
        Me.HolePictureBox5.TabIndex = 5
        Me.HolePictureBox5.TabStop = False
        Me.HolePictureBox5.Tag = "5"
        '
        'HolePictureBox6
        '
        Me.HolePictureBox6.Location = New System.Drawing.Point(160, 72)
        Me.HolePictureBox6.Name = "HolePictureBox6"
        Me.HolePictureBox6.Size = New System.Drawing.Size(64, 48)
        Me.HolePictureBox6.TabIndex = 6
        Me.HolePictureBox6.TabStop = False
        Me.HolePictureBox6.Tag = "6"
        '
        'HolePictureBox7
        '
        Me.HolePictureBox7.Location = New System.Drawing.Point(232, 72)
        Me.HolePictureBox7.Name = "HolePictureBox7"
        Me.HolePictureBox7.Size = New System.Drawing.Size(64, 48)
        Me.HolePictureBox7.TabIndex = 7
        Me.HolePictureBox7.TabStop = False
        Me.HolePictureBox7.Tag = "7"
        '
        'HolePictureBox8
        '
        Me.HolePictureBox8.Location = New System.Drawing.Point(16, 128)
        Me.HolePictureBox8.Name = "HolePictureBox8"
        Me.HolePictureBox8.Size = New System.Drawing.Size(64, 48)
        Me.HolePictureBox8.TabIndex = 8
        Me.HolePictureBox8.TabStop = False
        Me.HolePictureBox8.Tag = "8"
        '
        'HolePictureBox9
        '
        Me.HolePictureBox9.Location = New System.Drawing.Point(88, 128)
        Me.HolePictureBox9.Name = "HolePictureBox9"
        Me.HolePictureBox9.Size = New System.Drawing.Size(64, 48)
        Me.HolePictureBox9.TabIndex = 9
        Me.HolePictureBox9.TabStop = False
        Me.HolePictureBox9.Tag = "9"
        '
        'HolePictureBox10
        '
        Me.HolePictureBox10.Location = New System.Drawing.Point(160, 128)
        Me.HolePictureBox10.Name = "HolePictureBox10"
        Me.HolePictureBox10.Size = New System.Drawing.Size(64, 48)
        Me.HolePictureBox10.TabIndex = 10
        Me.HolePictureBox10.TabStop = False
        Me.HolePictureBox10.Tag = "10"
        '
        'HolePictureBox11
        '
        Me.HolePictureBox11.Location = New System.Drawing.Point(232, 128)
        Me.HolePictureBox11.Name = "HolePictureBox11"
        Me.HolePictureBox11.Size = New System.Drawing.Size(64, 48)
        Me.HolePictureBox11.TabIndex = 11
        Me.HolePictureBox11.TabStop = False
        Me.HolePictureBox11.Tag = "11"
        '
        'HolePictureBox12
        '
        Me.HolePictureBox12.Location = New System.Drawing.Point(16, 184)
        Me.HolePictureBox12.Name = "HolePictureBox12"
        Me.HolePictureBox12.Size = New System.Drawing.Size(64, 48)
        Me.HolePictureBox12.TabIndex = 12
        Me.HolePictureBox12.TabStop = False
        Me.HolePictureBox12.Tag = "12"
        '
        'HolePictureBox13
        '
        Me.HolePictureBox13.Location = New System.Drawing.Point(88, 184)
        Me.HolePictureBox13.Name = "HolePictureBox13"
        Me.HolePictureBox13.Size = New System.Drawing.Size(64, 48)
        Me.HolePictureBox13.TabIndex = 13
        Me.HolePictureBox13.TabStop = False
        Me.HolePictureBox13.Tag = "13"
        '
        'HolePictureBox14
        '
        Me.HolePictureBox14.Location = New System.Drawing.Point(160, 184)
        Me.HolePictureBox14.Name = "HolePictureBox14"
        Me.HolePictureBox14.Size = New System.Drawing.Size(64, 48)
        Me.HolePictureBox14.TabIndex = 14
        Me.HolePictureBox14.TabStop = False
        Me.HolePictureBox14.Tag = "14"
        '
        'HolePictureBox15
        '
        Me.HolePictureBox15.Location = New System.Drawing.Point(232, 184)
        Me.HolePictureBox15.Name = "HolePictureBox15"
        Me.HolePictureBox15.Size = New System.Drawing.Size(64, 48)
        Me.HolePictureBox15.TabIndex = 15
        Me.HolePictureBox15.TabStop = False
        Me.HolePictureBox15.Tag = "15"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(320, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "スコア"
        '
        'ScoreLabel
        '
        Me.ScoreLabel.Location = New System.Drawing.Point(400, 16)
        Me.ScoreLabel.Name = "ScoreLabel"
        Me.ScoreLabel.Size = New System.Drawing.Size(64, 16)
        Me.ScoreLabel.TabIndex = 17
        Me.ScoreLabel.Text = "0"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(320, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "残り時間"
        '
        'TimeLabel
        '
        Me.TimeLabel.Location = New System.Drawing.Point(400, 48)
        Me.TimeLabel.Name = "TimeLabel"
        Me.TimeLabel.Size = New System.Drawing.Size(64, 16)
        Me.TimeLabel.TabIndex = 19
        Me.TimeLabel.Text = "60"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(320, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "ハイスコア"
        '
        'HighScoreLabel
        '
        Me.HighScoreLabel.Location = New System.Drawing.Point(400, 80)
        Me.HighScoreLabel.Name = "HighScoreLabel"
        Me.HighScoreLabel.Size = New System.Drawing.Size(64, 16)
        Me.HighScoreLabel.TabIndex = 21
        Me.HighScoreLabel.Text = "0"
        '
        'HoleSourcePictureBox
        '
        Me.HoleSourcePictureBox.Image = CType(resources.GetObject("HoleSourcePictureBox.Image"), System.Drawing.Image)
        Me.HoleSourcePictureBox.Location = New System.Drawing.Point(320, 192)
        Me.HoleSourcePictureBox.Name = "HoleSourcePictureBox"
        Me.HoleSourcePictureBox.Size = New System.Drawing.Size(64, 48)
        Me.HoleSourcePictureBox.TabIndex = 22
        Me.HoleSourcePictureBox.TabStop = False
        Me.HoleSourcePictureBox.Visible = False
        '
        'BadMogPictureBox0
        '
        Me.BadMogPictureBox0.Image = CType(resources.GetObject("BadMogPictureBox0.Image"), System.Drawing.Image)
        Me.BadMogPictureBox0.Location = New System.Drawing.Point(320, 192)
        Me.BadMogPictureBox0.Name = "BadMogPictureBox0"
        Me.BadMogPictureBox0.Size = New System.Drawing.Size(64, 48)
        Me.BadMogPictureBox0.TabIndex = 23
        Me.BadMogPictureBox0.TabStop = False
        Me.BadMogPictureBox0.Visible = False
        '
        'BadMogPictureBox1
        '
        Me.BadMogPictureBox1.Image = CType(resources.GetObject("BadMogPictureBox1.Image"), System.Drawing.Image)
        Me.BadMogPictureBox1.Location = New System.Drawing.Point(320, 192)
        Me.BadMogPictureBox1.Name = "BadMogPictureBox1"
        Me.BadMogPictureBox1.Size = New System.Drawing.Size(64, 48)
        Me.BadMogPictureBox1.TabIndex = 24
        Me.BadMogPictureBox1.TabStop = False
        Me.BadMogPictureBox1.Visible = False
        '
        'BadMogPictureBox2
        '
        Me.BadMogPictureBox2.Image = CType(resources.GetObject("BadMogPictureBox2.Image"), System.Drawing.Image)
        Me.BadMogPictureBox2.Location = New System.Drawing.Point(320, 192)
        Me.BadMogPictureBox2.Name = "BadMogPictureBox2"
        Me.BadMogPictureBox2.Size = New System.Drawing.Size(64, 48)
        Me.BadMogPictureBox2.TabIndex = 25
        Me.BadMogPictureBox2.TabStop = False
        Me.BadMogPictureBox2.Visible = False
        '
        'BadMogPictureBox3
        '
        Me.BadMogPictureBox3.Image = CType(resources.GetObject("BadMogPictureBox3.Image"), System.Drawing.Image)
        Me.BadMogPictureBox3.Location = New System.Drawing.Point(320, 192)
        Me.BadMogPictureBox3.Name = "BadMogPictureBox3"
        Me.BadMogPictureBox3.Size = New System.Drawing.Size(64, 48)
        Me.BadMogPictureBox3.TabIndex = 26
        Me.BadMogPictureBox3.TabStop = False
        Me.BadMogPictureBox3.Visible = False
        '
        'GoodMogPictureBox0
        '
        Me.GoodMogPictureBox0.Image = CType(resources.GetObject("GoodMogPictureBox0.Image"), System.Drawing.Image)
        Me.GoodMogPictureBox0.Location = New System.Drawing.Point(320, 192)
        Me.GoodMogPictureBox0.Name = "GoodMogPictureBox0"
        Me.GoodMogPictureBox0.Size = New System.Drawing.Size(64, 48)
        Me.GoodMogPictureBox0.TabIndex = 27
        Me.GoodMogPictureBox0.TabStop = False
        Me.GoodMogPictureBox0.Visible = False
        '
        'GoodMogPictureBox1
        '
        Me.GoodMogPictureBox1.Image = CType(resources.GetObject("GoodMogPictureBox1.Image"), System.Drawing.Image)
        Me.GoodMogPictureBox1.Location = New System.Drawing.Point(320, 192)
        Me.GoodMogPictureBox1.Name = "GoodMogPictureBox1"
        Me.GoodMogPictureBox1.Size = New System.Drawing.Size(64, 48)
        Me.GoodMogPictureBox1.TabIndex = 28
        Me.GoodMogPictureBox1.TabStop = False
        Me.GoodMogPictureBox1.Visible = False
        '
        'GoodMogPictureBox2
        '
        Me.GoodMogPictureBox2.Image = CType(resources.GetObject("GoodMogPictureBox2.Image"), System.Drawing.Image)
        Me.GoodMogPictureBox2.Location = New System.Drawing.Point(320, 192)
        Me.GoodMogPictureBox2.Name = "GoodMogPictureBox2"
        Me.GoodMogPictureBox2.Size = New System.Drawing.Size(64, 48)
        Me.GoodMogPictureBox2.TabIndex = 29
        Me.GoodMogPictureBox2.TabStop = False
        Me.GoodMogPictureBox2.Visible = False
        '
        'GoodMogPictureBox3
        '
        Me.GoodMogPictureBox3.Image = CType(resources.GetObject("GoodMogPictureBox3.Image"), System.Drawing.Image)
        Me.GoodMogPictureBox3.Location = New System.Drawing.Point(320, 192)
        Me.GoodMogPictureBox3.Name = "GoodMogPictureBox3"
        Me.GoodMogPictureBox3.Size = New System.Drawing.Size(64, 48)
        Me.GoodMogPictureBox3.TabIndex = 30
        Me.GoodMogPictureBox3.TabStop = False
        Me.GoodMogPictureBox3.Visible = False
        '
        'GameTimer
        '
        Me.GameTimer.Interval = 250
        Me.GameTimer.SynchronizingObject = Me
        '
        'MoguraForm
        '
        Me.ClientSize = New System.Drawing.Size(480, 256)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.HighScoreLabel, Me.TimeLabel, Me.ScoreLabel, Me.GoodMogPictureBox3, Me.GoodMogPictureBox2, Me.GoodMogPictureBox1, Me.GoodMogPictureBox0, Me.BadMogPictureBox3, Me.BadMogPictureBox2, Me.BadMogPictureBox1, Me.BadMogPictureBox0, Me.HolePictureBox15, Me.HolePictureBox14, Me.HolePictureBox13, Me.HolePictureBox12, Me.HolePictureBox11, Me.HolePictureBox10, Me.HolePictureBox9, Me.HolePictureBox8, Me.HolePictureBox7, Me.HolePictureBox6, Me.HolePictureBox5, Me.HolePictureBox4, Me.HolePictureBox3, Me.HolePictureBox2, Me.HolePictureBox1, Me.HoleSourcePictureBox, Me.HolePictureBox0, Me.Label3, Me.Label2, Me.Label1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "MoguraForm"
        Me.Text = "もぐらたたき"
        CType(Me.GameTimer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
