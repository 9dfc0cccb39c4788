Partial Class Form1
	Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

	'フォームはコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
	Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
	Friend WithEvents StartMenuItem As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
	Friend WithEvents ExitMenuItem As System.Windows.Forms.MenuItem
	Friend WithEvents CardPictureBox1 As System.Windows.Forms.PictureBox
	Friend WithEvents CardPictureBox0 As System.Windows.Forms.PictureBox
	Friend WithEvents CardPictureBox2 As System.Windows.Forms.PictureBox
	Friend WithEvents CardPictureBox3 As System.Windows.Forms.PictureBox
	Friend WithEvents CardPictureBox7 As System.Windows.Forms.PictureBox
	Friend WithEvents CardPictureBox6 As System.Windows.Forms.PictureBox
	Friend WithEvents CardPictureBox4 As System.Windows.Forms.PictureBox
	Friend WithEvents CardPictureBox5 As System.Windows.Forms.PictureBox
	Friend WithEvents CardPictureBox11 As System.Windows.Forms.PictureBox
	Friend WithEvents CardPictureBox10 As System.Windows.Forms.PictureBox
	Friend WithEvents CardPictureBox8 As System.Windows.Forms.PictureBox
	Friend WithEvents CardPictureBox9 As System.Windows.Forms.PictureBox
	Friend WithEvents CardPictureBox15 As System.Windows.Forms.PictureBox
	Friend WithEvents CardPictureBox14 As System.Windows.Forms.PictureBox
	Friend WithEvents CardPictureBox12 As System.Windows.Forms.PictureBox
	Friend WithEvents CardPictureBox13 As System.Windows.Forms.PictureBox
	Friend WithEvents GameTimer As System.Windows.Forms.Timer
	Friend WithEvents LifePictureBox0 As System.Windows.Forms.PictureBox
	Friend WithEvents LifePictureBox1 As System.Windows.Forms.PictureBox
	Friend WithEvents LifePictureBox2 As System.Windows.Forms.PictureBox
	Friend WithEvents LifePictureBox3 As System.Windows.Forms.PictureBox
	Friend WithEvents LifePictureBox4 As System.Windows.Forms.PictureBox
	Friend WithEvents LifePictureBox5 As System.Windows.Forms.PictureBox
	Friend WithEvents BackPictureBox As System.Windows.Forms.PictureBox
	Friend WithEvents OriginalPictureBox0 As System.Windows.Forms.PictureBox
	Friend WithEvents OriginalPictureBox1 As System.Windows.Forms.PictureBox
	Friend WithEvents OriginalPictureBox2 As System.Windows.Forms.PictureBox
	Friend WithEvents OriginalPictureBox3 As System.Windows.Forms.PictureBox
	Friend WithEvents OriginalPictureBox7 As System.Windows.Forms.PictureBox
	Friend WithEvents OriginalPictureBox6 As System.Windows.Forms.PictureBox
	Friend WithEvents OriginalPictureBox5 As System.Windows.Forms.PictureBox
	Friend WithEvents OriginalPictureBox4 As System.Windows.Forms.PictureBox
	Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
		Me.MainMenu1 = New System.Windows.Forms.MainMenu
		Me.MenuItem1 = New System.Windows.Forms.MenuItem
		Me.StartMenuItem = New System.Windows.Forms.MenuItem
		Me.MenuItem3 = New System.Windows.Forms.MenuItem
		Me.ExitMenuItem = New System.Windows.Forms.MenuItem
		Me.CardPictureBox1 = New System.Windows.Forms.PictureBox
		Me.CardPictureBox0 = New System.Windows.Forms.PictureBox
		Me.CardPictureBox2 = New System.Windows.Forms.PictureBox
		Me.CardPictureBox3 = New System.Windows.Forms.PictureBox
		Me.CardPictureBox7 = New System.Windows.Forms.PictureBox
		Me.CardPictureBox6 = New System.Windows.Forms.PictureBox
		Me.CardPictureBox4 = New System.Windows.Forms.PictureBox
		Me.CardPictureBox5 = New System.Windows.Forms.PictureBox
		Me.CardPictureBox11 = New System.Windows.Forms.PictureBox
		Me.CardPictureBox10 = New System.Windows.Forms.PictureBox
		Me.CardPictureBox8 = New System.Windows.Forms.PictureBox
		Me.CardPictureBox9 = New System.Windows.Forms.PictureBox
		Me.CardPictureBox15 = New System.Windows.Forms.PictureBox
		Me.CardPictureBox14 = New System.Windows.Forms.PictureBox
		Me.CardPictureBox12 = New System.Windows.Forms.PictureBox
		Me.CardPictureBox13 = New System.Windows.Forms.PictureBox
		Me.GameTimer = New System.Windows.Forms.Timer(Me.components)
		Me.LifePictureBox0 = New System.Windows.Forms.PictureBox
		Me.LifePictureBox1 = New System.Windows.Forms.PictureBox
		Me.LifePictureBox2 = New System.Windows.Forms.PictureBox
		Me.LifePictureBox3 = New System.Windows.Forms.PictureBox
		Me.LifePictureBox4 = New System.Windows.Forms.PictureBox
		Me.LifePictureBox5 = New System.Windows.Forms.PictureBox
		Me.BackPictureBox = New System.Windows.Forms.PictureBox
		Me.OriginalPictureBox0 = New System.Windows.Forms.PictureBox
		Me.OriginalPictureBox1 = New System.Windows.Forms.PictureBox
		Me.OriginalPictureBox2 = New System.Windows.Forms.PictureBox
		Me.OriginalPictureBox3 = New System.Windows.Forms.PictureBox
		Me.OriginalPictureBox7 = New System.Windows.Forms.PictureBox
		Me.OriginalPictureBox6 = New System.Windows.Forms.PictureBox
		Me.OriginalPictureBox5 = New System.Windows.Forms.PictureBox
		Me.OriginalPictureBox4 = New System.Windows.Forms.PictureBox
		Me.PictureBox1 = New System.Windows.Forms.PictureBox
		Me.SuspendLayout()
		'
		'MainMenu1
		'
		Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem3})
		'
		'MenuItem1
		'
		Me.MenuItem1.Index = 0
		Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.StartMenuItem})
		Me.MenuItem1.Text = "ゲーム(&G)"
		'
		'StartMenuItem
		'
		Me.StartMenuItem.Index = 0
		Me.StartMenuItem.Text = "ゲームの開始(&N)"
		'
		'MenuItem3
		'
		Me.MenuItem3.Index = 1
		Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ExitMenuItem})
		Me.MenuItem3.Text = "終了(&X)"
		'
		'ExitMenuItem
		'
		Me.ExitMenuItem.Index = 0
		Me.ExitMenuItem.Text = "終了(&X)"
		'
		'CardPictureBox1
		'
		Me.CardPictureBox1.Location = New System.Drawing.Point(100, 8)
		Me.CardPictureBox1.Name = "CardPictureBox1"
		Me.CardPictureBox1.Size = New System.Drawing.Size(36, 36)
		Me.CardPictureBox1.TabIndex = 1
		Me.CardPictureBox1.TabStop = False
		Me.CardPictureBox1.Tag = "1"
		'
		'CardPictureBox0
		'
		Me.CardPictureBox0.Location = New System.Drawing.Point(56, 8)
		Me.CardPictureBox0.Name = "CardPictureBox0"
		Me.CardPictureBox0.Size = New System.Drawing.Size(36, 36)
		Me.CardPictureBox0.TabIndex = 0
		Me.CardPictureBox0.TabStop = False
		Me.CardPictureBox0.Tag = "0"
		'
		'CardPictureBox2
		'
		Me.CardPictureBox2.Location = New System.Drawing.Point(144, 8)
		Me.CardPictureBox2.Name = "CardPictureBox2"
		Me.CardPictureBox2.Size = New System.Drawing.Size(36, 36)
		Me.CardPictureBox2.TabIndex = 2
		Me.CardPictureBox2.TabStop = False
		Me.CardPictureBox2.Tag = "2"
		'
		'CardPictureBox3
		'
		Me.CardPictureBox3.Location = New System.Drawing.Point(188, 8)
		Me.CardPictureBox3.Name = "CardPictureBox3"
		Me.CardPictureBox3.Size = New System.Drawing.Size(36, 36)
		Me.CardPictureBox3.TabIndex = 3
		Me.CardPictureBox3.TabStop = False
		Me.CardPictureBox3.Tag = "3"
		'
		'CardPictureBox7
		'
		Me.CardPictureBox7.Location = New System.Drawing.Point(320, 8)
		Me.CardPictureBox7.Name = "CardPictureBox7"
		Me.CardPictureBox7.Size = New System.Drawing.Size(36, 36)
		Me.CardPictureBox7.TabIndex = 7
		Me.CardPictureBox7.TabStop = False
		Me.CardPictureBox7.Tag = "7"
		'
		'CardPictureBox6
		'
		Me.CardPictureBox6.Location = New System.Drawing.Point(276, 8)
		Me.CardPictureBox6.Name = "CardPictureBox6"
		Me.CardPictureBox6.Size = New System.Drawing.Size(36, 36)
		Me.CardPictureBox6.TabIndex = 6
		Me.CardPictureBox6.TabStop = False
		Me.CardPictureBox6.Tag = "6"
		'
		'CardPictureBox4
		'
		Me.CardPictureBox4.Location = New System.Drawing.Point(232, 8)
		Me.CardPictureBox4.Name = "CardPictureBox4"
		Me.CardPictureBox4.Size = New System.Drawing.Size(36, 36)
		Me.CardPictureBox4.TabIndex = 4
		Me.CardPictureBox4.TabStop = False
		Me.CardPictureBox4.Tag = "4"
		'
		'CardPictureBox5
		'
		Me.CardPictureBox5.Location = New System.Drawing.Point(276, 52)
		Me.CardPictureBox5.Name = "CardPictureBox5"
		Me.CardPictureBox5.Size = New System.Drawing.Size(36, 36)
		Me.CardPictureBox5.TabIndex = 5
		Me.CardPictureBox5.TabStop = False
		Me.CardPictureBox5.Tag = "5"
		'
		'CardPictureBox11
		'
		Me.CardPictureBox11.Location = New System.Drawing.Point(320, 96)
		Me.CardPictureBox11.Name = "CardPictureBox11"
		Me.CardPictureBox11.Size = New System.Drawing.Size(36, 36)
		Me.CardPictureBox11.TabIndex = 11
		Me.CardPictureBox11.TabStop = False
		Me.CardPictureBox11.Tag = "11"
		'
		'CardPictureBox10
		'
		Me.CardPictureBox10.Location = New System.Drawing.Point(276, 96)
		Me.CardPictureBox10.Name = "CardPictureBox10"
		Me.CardPictureBox10.Size = New System.Drawing.Size(36, 36)
		Me.CardPictureBox10.TabIndex = 10
		Me.CardPictureBox10.TabStop = False
		Me.CardPictureBox10.Tag = "10"
		'
		'CardPictureBox8
		'
		Me.CardPictureBox8.Location = New System.Drawing.Point(232, 96)
		Me.CardPictureBox8.Name = "CardPictureBox8"
		Me.CardPictureBox8.Size = New System.Drawing.Size(36, 36)
		Me.CardPictureBox8.TabIndex = 8
		Me.CardPictureBox8.TabStop = False
		Me.CardPictureBox8.Tag = "8"
		'
		'CardPictureBox9
		'
		Me.CardPictureBox9.Location = New System.Drawing.Point(276, 140)
		Me.CardPictureBox9.Name = "CardPictureBox9"
		Me.CardPictureBox9.Size = New System.Drawing.Size(36, 36)
		Me.CardPictureBox9.TabIndex = 9
		Me.CardPictureBox9.TabStop = False
		Me.CardPictureBox9.Tag = "9"
		'
		'CardPictureBox15
		'
		Me.CardPictureBox15.Location = New System.Drawing.Point(320, 184)
		Me.CardPictureBox15.Name = "CardPictureBox15"
		Me.CardPictureBox15.Size = New System.Drawing.Size(36, 36)
		Me.CardPictureBox15.TabIndex = 15
		Me.CardPictureBox15.TabStop = False
		Me.CardPictureBox15.Tag = "15"
		'
		'CardPictureBox14
		'
		Me.CardPictureBox14.Location = New System.Drawing.Point(276, 184)
		Me.CardPictureBox14.Name = "CardPictureBox14"
		Me.CardPictureBox14.Size = New System.Drawing.Size(36, 36)
		Me.CardPictureBox14.TabIndex = 14
		Me.CardPictureBox14.TabStop = False
		Me.CardPictureBox14.Tag = "14"
		'
		'CardPictureBox12
		'
		Me.CardPictureBox12.Location = New System.Drawing.Point(232, 184)
		Me.CardPictureBox12.Name = "CardPictureBox12"
		Me.CardPictureBox12.Size = New System.Drawing.Size(36, 36)
		Me.CardPictureBox12.TabIndex = 12
		Me.CardPictureBox12.TabStop = False
		Me.CardPictureBox12.Tag = "12"
		'
		'CardPictureBox13
		'
		Me.CardPictureBox13.Location = New System.Drawing.Point(276, 228)
		Me.CardPictureBox13.Name = "CardPictureBox13"
		Me.CardPictureBox13.Size = New System.Drawing.Size(36, 36)
		Me.CardPictureBox13.TabIndex = 13
		Me.CardPictureBox13.TabStop = False
		Me.CardPictureBox13.Tag = "13"
		'
		'GameTimer
		'
		Me.GameTimer.Enabled = True
		Me.GameTimer.Interval = 1000
		'
		'LifePictureBox0
		'
		Me.LifePictureBox0.Location = New System.Drawing.Point(412, 8)
		Me.LifePictureBox0.Name = "LifePictureBox0"
		Me.LifePictureBox0.Size = New System.Drawing.Size(36, 36)
		Me.LifePictureBox0.TabIndex = 16
		Me.LifePictureBox0.TabStop = False
		Me.LifePictureBox0.Tag = "16"
		'
		'LifePictureBox1
		'
		Me.LifePictureBox1.Location = New System.Drawing.Point(412, 52)
		Me.LifePictureBox1.Name = "LifePictureBox1"
		Me.LifePictureBox1.Size = New System.Drawing.Size(36, 36)
		Me.LifePictureBox1.TabIndex = 17
		Me.LifePictureBox1.TabStop = False
		Me.LifePictureBox1.Tag = "17"
		'
		'LifePictureBox2
		'
		Me.LifePictureBox2.Location = New System.Drawing.Point(412, 96)
		Me.LifePictureBox2.Name = "LifePictureBox2"
		Me.LifePictureBox2.Size = New System.Drawing.Size(36, 36)
		Me.LifePictureBox2.TabIndex = 18
		Me.LifePictureBox2.TabStop = False
		Me.LifePictureBox2.Tag = "18"
		'
		'LifePictureBox3
		'
		Me.LifePictureBox3.Location = New System.Drawing.Point(412, 140)
		Me.LifePictureBox3.Name = "LifePictureBox3"
		Me.LifePictureBox3.Size = New System.Drawing.Size(36, 36)
		Me.LifePictureBox3.TabIndex = 19
		Me.LifePictureBox3.TabStop = False
		Me.LifePictureBox3.Tag = "19"
		'
		'LifePictureBox4
		'
		Me.LifePictureBox4.Location = New System.Drawing.Point(412, 184)
		Me.LifePictureBox4.Name = "LifePictureBox4"
		Me.LifePictureBox4.Size = New System.Drawing.Size(36, 36)
		Me.LifePictureBox4.TabIndex = 20
		Me.LifePictureBox4.TabStop = False
		Me.LifePictureBox4.Tag = "20"
		'
		'LifePictureBox5
		'
		Me.LifePictureBox5.Location = New System.Drawing.Point(412, 228)
		Me.LifePictureBox5.Name = "LifePictureBox5"
		Me.LifePictureBox5.Size = New System.Drawing.Size(36, 36)
		Me.LifePictureBox5.TabIndex = 21
		Me.LifePictureBox5.TabStop = False
		Me.LifePictureBox5.Tag = "21"
		'
		'BackPictureBox
		'
		Me.BackPictureBox.Image = CType(resources.GetObject("BackPictureBox.Image"), System.Drawing.Image)
		Me.BackPictureBox.Location = New System.Drawing.Point(564, 36)
		Me.BackPictureBox.Name = "BackPictureBox"
		Me.BackPictureBox.Size = New System.Drawing.Size(40, 40)
		Me.BackPictureBox.TabIndex = 22
		Me.BackPictureBox.TabStop = False
		Me.BackPictureBox.Tag = "22"
		Me.BackPictureBox.Visible = False
		'
		'OriginalPictureBox0
		'
		Me.OriginalPictureBox0.Image = CType(resources.GetObject("OriginalPictureBox0.Image"), System.Drawing.Image)
		Me.OriginalPictureBox0.Location = New System.Drawing.Point(552, 392)
		Me.OriginalPictureBox0.Name = "OriginalPictureBox0"
		Me.OriginalPictureBox0.Size = New System.Drawing.Size(40, 40)
		Me.OriginalPictureBox0.TabIndex = 23
		Me.OriginalPictureBox0.TabStop = False
		Me.OriginalPictureBox0.Tag = "23"
		Me.OriginalPictureBox0.Visible = False
		'
		'OriginalPictureBox1
		'
		Me.OriginalPictureBox1.Image = CType(resources.GetObject("OriginalPictureBox1.Image"), System.Drawing.Image)
		Me.OriginalPictureBox1.Location = New System.Drawing.Point(600, 392)
		Me.OriginalPictureBox1.Name = "OriginalPictureBox1"
		Me.OriginalPictureBox1.Size = New System.Drawing.Size(40, 40)
		Me.OriginalPictureBox1.TabIndex = 24
		Me.OriginalPictureBox1.TabStop = False
		Me.OriginalPictureBox1.Tag = "24"
		Me.OriginalPictureBox1.Visible = False
		'
		'OriginalPictureBox2
		'
		Me.OriginalPictureBox2.Image = CType(resources.GetObject("OriginalPictureBox2.Image"), System.Drawing.Image)
		Me.OriginalPictureBox2.Location = New System.Drawing.Point(648, 392)
		Me.OriginalPictureBox2.Name = "OriginalPictureBox2"
		Me.OriginalPictureBox2.Size = New System.Drawing.Size(40, 40)
		Me.OriginalPictureBox2.TabIndex = 25
		Me.OriginalPictureBox2.TabStop = False
		Me.OriginalPictureBox2.Tag = "25"
		Me.OriginalPictureBox2.Visible = False
		'
		'OriginalPictureBox3
		'
		Me.OriginalPictureBox3.Image = CType(resources.GetObject("OriginalPictureBox3.Image"), System.Drawing.Image)
		Me.OriginalPictureBox3.Location = New System.Drawing.Point(552, 440)
		Me.OriginalPictureBox3.Name = "OriginalPictureBox3"
		Me.OriginalPictureBox3.Size = New System.Drawing.Size(40, 40)
		Me.OriginalPictureBox3.TabIndex = 26
		Me.OriginalPictureBox3.TabStop = False
		Me.OriginalPictureBox3.Tag = "26"
		Me.OriginalPictureBox3.Visible = False
		'
		'OriginalPictureBox7
		'
		Me.OriginalPictureBox7.Image = CType(resources.GetObject("OriginalPictureBox7.Image"), System.Drawing.Image)
		Me.OriginalPictureBox7.Location = New System.Drawing.Point(600, 440)
		Me.OriginalPictureBox7.Name = "OriginalPictureBox7"
		Me.OriginalPictureBox7.Size = New System.Drawing.Size(40, 40)
		Me.OriginalPictureBox7.TabIndex = 27
		Me.OriginalPictureBox7.TabStop = False
		Me.OriginalPictureBox7.Tag = "27"
		Me.OriginalPictureBox7.Visible = False
		'
		'OriginalPictureBox6
		'
		Me.OriginalPictureBox6.Image = CType(resources.GetObject("OriginalPictureBox6.Image"), System.Drawing.Image)
		Me.OriginalPictureBox6.Location = New System.Drawing.Point(648, 440)
		Me.OriginalPictureBox6.Name = "OriginalPictureBox6"
		Me.OriginalPictureBox6.Size = New System.Drawing.Size(40, 40)
		Me.OriginalPictureBox6.TabIndex = 28
		Me.OriginalPictureBox6.TabStop = False
		Me.OriginalPictureBox6.Tag = "28"
		Me.OriginalPictureBox6.Visible = False
		'
		'OriginalPictureBox5
		'
		Me.OriginalPictureBox5.Image = CType(resources.GetObject("OriginalPictureBox5.Image"), System.Drawing.Image)
		Me.OriginalPictureBox5.Location = New System.Drawing.Point(552, 488)
		Me.OriginalPictureBox5.Name = "OriginalPictureBox5"
		Me.OriginalPictureBox5.Size = New System.Drawing.Size(40, 40)
		Me.OriginalPictureBox5.TabIndex = 29
		Me.OriginalPictureBox5.TabStop = False
		Me.OriginalPictureBox5.Tag = "29"
		Me.OriginalPictureBox5.Visible = False
		'
		'OriginalPictureBox4
		'
		Me.OriginalPictureBox4.Image = CType(resources.GetObject("OriginalPictureBox4.Image"), System.Drawing.Image)
		Me.OriginalPictureBox4.Location = New System.Drawing.Point(600, 488)
		Me.OriginalPictureBox4.Name = "OriginalPictureBox4"
		Me.OriginalPictureBox4.Size = New System.Drawing.Size(40, 40)
		Me.OriginalPictureBox4.TabIndex = 30
		Me.OriginalPictureBox4.TabStop = False
		Me.OriginalPictureBox4.Tag = "30"
		Me.OriginalPictureBox4.Visible = False
		'
		'PictureBox1
		'
		Me.PictureBox1.Location = New System.Drawing.Point(600, 360)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Size = New System.Drawing.Size(200, 200)
		Me.PictureBox1.TabIndex = 31
		Me.PictureBox1.TabStop = False
		'
		'Form1
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
		Me.ClientSize = New System.Drawing.Size(488, 272)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PictureBox1, Me.OriginalPictureBox4, Me.OriginalPictureBox5, Me.OriginalPictureBox6, Me.OriginalPictureBox7, Me.OriginalPictureBox3, Me.OriginalPictureBox2, Me.OriginalPictureBox1, Me.OriginalPictureBox0, Me.BackPictureBox, Me.LifePictureBox5, Me.LifePictureBox4, Me.LifePictureBox3, Me.LifePictureBox2, Me.LifePictureBox1, Me.LifePictureBox0, Me.CardPictureBox13, Me.CardPictureBox12, Me.CardPictureBox14, Me.CardPictureBox15, Me.CardPictureBox9, Me.CardPictureBox8, Me.CardPictureBox10, Me.CardPictureBox11, Me.CardPictureBox5, Me.CardPictureBox4, Me.CardPictureBox6, Me.CardPictureBox7, Me.CardPictureBox3, Me.CardPictureBox2, Me.CardPictureBox0, Me.CardPictureBox1})
		Me.Menu = Me.MainMenu1
		Me.Name = "Form1"
		Me.Text = "Form1"
		Me.ResumeLayout(False)

	End Sub

#End Region

End Class
