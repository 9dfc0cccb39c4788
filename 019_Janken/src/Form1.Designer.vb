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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.JanPictureBox = New System.Windows.Forms.PictureBox
        Me.KenPictureBox = New System.Windows.Forms.PictureBox
        Me.PonPictureBox = New System.Windows.Forms.PictureBox
        Me.ComPictureBox = New System.Windows.Forms.PictureBox
        Me.JudgePictureBox = New System.Windows.Forms.PictureBox
        Me.GuButton = New System.Windows.Forms.Button
        Me.ChokiButton = New System.Windows.Forms.Button
        Me.PaButton = New System.Windows.Forms.Button
        Me.ScoreLabel = New System.Windows.Forms.Label
        Me.GuPictureBox = New System.Windows.Forms.PictureBox
        Me.ChokiPictureBox = New System.Windows.Forms.PictureBox
        Me.PaPictureBox = New System.Windows.Forms.PictureBox
        Me.EvenPictureBox = New System.Windows.Forms.PictureBox
        Me.WinPictureBox = New System.Windows.Forms.PictureBox
        Me.LosePictureBox = New System.Windows.Forms.PictureBox
        Me.GameTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'JanPictureBox
        '
        Me.JanPictureBox.Image = CType(resources.GetObject("JanPictureBox.Image"), System.Drawing.Image)
        Me.JanPictureBox.Location = New System.Drawing.Point(16, 16)
        Me.JanPictureBox.Name = "JanPictureBox"
        Me.JanPictureBox.Size = New System.Drawing.Size(64, 48)
        Me.JanPictureBox.TabIndex = 0
        Me.JanPictureBox.TabStop = False
        Me.JanPictureBox.Visible = False
        '
        'KenPictureBox
        '
        Me.KenPictureBox.Image = CType(resources.GetObject("KenPictureBox.Image"), System.Drawing.Image)
        Me.KenPictureBox.Location = New System.Drawing.Point(88, 16)
        Me.KenPictureBox.Name = "KenPictureBox"
        Me.KenPictureBox.Size = New System.Drawing.Size(64, 48)
        Me.KenPictureBox.TabIndex = 1
        Me.KenPictureBox.TabStop = False
        Me.KenPictureBox.Visible = False
        '
        'PonPictureBox
        '
        Me.PonPictureBox.Image = CType(resources.GetObject("PonPictureBox.Image"), System.Drawing.Image)
        Me.PonPictureBox.Location = New System.Drawing.Point(160, 16)
        Me.PonPictureBox.Name = "PonPictureBox"
        Me.PonPictureBox.Size = New System.Drawing.Size(64, 48)
        Me.PonPictureBox.TabIndex = 2
        Me.PonPictureBox.TabStop = False
        Me.PonPictureBox.Visible = False
        '
        'ComPictureBox
        '
        Me.ComPictureBox.Location = New System.Drawing.Point(16, 72)
        Me.ComPictureBox.Name = "ComPictureBox"
        Me.ComPictureBox.Size = New System.Drawing.Size(96, 96)
        Me.ComPictureBox.TabIndex = 3
        Me.ComPictureBox.TabStop = False
        '
        'JudgePictureBox
        '
        Me.JudgePictureBox.Location = New System.Drawing.Point(128, 72)
        Me.JudgePictureBox.Name = "JudgePictureBox"
        Me.JudgePictureBox.Size = New System.Drawing.Size(96, 96)
        Me.JudgePictureBox.TabIndex = 4
        Me.JudgePictureBox.TabStop = False
        '
        'GuButton
        '
        Me.GuButton.Location = New System.Drawing.Point(16, 184)
        Me.GuButton.Name = "GuButton"
        Me.GuButton.Size = New System.Drawing.Size(64, 23)
        Me.GuButton.TabIndex = 5
        Me.GuButton.Tag = "0"
        Me.GuButton.Text = "グー"
        '
        'ChokiButton
        '
        Me.ChokiButton.Location = New System.Drawing.Point(88, 184)
        Me.ChokiButton.Name = "ChokiButton"
        Me.ChokiButton.Size = New System.Drawing.Size(64, 23)
        Me.ChokiButton.TabIndex = 6
        Me.ChokiButton.Tag = "1"
        Me.ChokiButton.Text = "チョキ"
        '
        'PaButton
        '
        Me.PaButton.Location = New System.Drawing.Point(160, 184)
        Me.PaButton.Name = "PaButton"
        Me.PaButton.Size = New System.Drawing.Size(64, 23)
        Me.PaButton.TabIndex = 7
        Me.PaButton.Tag = "2"
        Me.PaButton.Text = "パー"
        '
        'ScoreLabel
        '
        Me.ScoreLabel.Location = New System.Drawing.Point(16, 216)
        Me.ScoreLabel.Name = "ScoreLabel"
        Me.ScoreLabel.Size = New System.Drawing.Size(208, 16)
        Me.ScoreLabel.TabIndex = 8
        Me.ScoreLabel.Text = "0勝0敗0分"
        '
        'GuPictureBox
        '
        Me.GuPictureBox.Image = CType(resources.GetObject("GuPictureBox.Image"), System.Drawing.Image)
        Me.GuPictureBox.Location = New System.Drawing.Point(240, 16)
        Me.GuPictureBox.Name = "GuPictureBox"
        Me.GuPictureBox.Size = New System.Drawing.Size(96, 96)
        Me.GuPictureBox.TabIndex = 9
        Me.GuPictureBox.TabStop = False
        Me.GuPictureBox.Visible = False
        '
        'ChokiPictureBox
        '
        Me.ChokiPictureBox.Image = CType(resources.GetObject("ChokiPictureBox.Image"), System.Drawing.Image)
        Me.ChokiPictureBox.Location = New System.Drawing.Point(240, 16)
        Me.ChokiPictureBox.Name = "ChokiPictureBox"
        Me.ChokiPictureBox.Size = New System.Drawing.Size(96, 96)
        Me.ChokiPictureBox.TabIndex = 10
        Me.ChokiPictureBox.TabStop = False
        Me.ChokiPictureBox.Visible = False
        '
        'PaPictureBox
        '
        Me.PaPictureBox.Image = CType(resources.GetObject("PaPictureBox.Image"), System.Drawing.Image)
        Me.PaPictureBox.Location = New System.Drawing.Point(240, 16)
        Me.PaPictureBox.Name = "PaPictureBox"
        Me.PaPictureBox.Size = New System.Drawing.Size(96, 96)
        Me.PaPictureBox.TabIndex = 11
        Me.PaPictureBox.TabStop = False
        Me.PaPictureBox.Visible = False
        '
        'EvenPictureBox
        '
        Me.EvenPictureBox.Image = CType(resources.GetObject("EvenPictureBox.Image"), System.Drawing.Image)
        Me.EvenPictureBox.Location = New System.Drawing.Point(240, 16)
        Me.EvenPictureBox.Name = "EvenPictureBox"
        Me.EvenPictureBox.Size = New System.Drawing.Size(96, 96)
        Me.EvenPictureBox.TabIndex = 12
        Me.EvenPictureBox.TabStop = False
        Me.EvenPictureBox.Visible = False
        '
        'WinPictureBox
        '
        Me.WinPictureBox.Image = CType(resources.GetObject("WinPictureBox.Image"), System.Drawing.Image)
        Me.WinPictureBox.Location = New System.Drawing.Point(240, 16)
        Me.WinPictureBox.Name = "WinPictureBox"
        Me.WinPictureBox.Size = New System.Drawing.Size(96, 96)
        Me.WinPictureBox.TabIndex = 13
        Me.WinPictureBox.TabStop = False
        Me.WinPictureBox.Visible = False
        '
        'LosePictureBox
        '
        Me.LosePictureBox.Image = CType(resources.GetObject("LosePictureBox.Image"), System.Drawing.Image)
        Me.LosePictureBox.Location = New System.Drawing.Point(240, 16)
        Me.LosePictureBox.Name = "LosePictureBox"
        Me.LosePictureBox.Size = New System.Drawing.Size(96, 96)
        Me.LosePictureBox.TabIndex = 14
        Me.LosePictureBox.TabStop = False
        Me.LosePictureBox.Visible = False
        '
        'GameTimer
        '
        Me.GameTimer.Interval = 500
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(240, 240)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.LosePictureBox, Me.WinPictureBox, Me.EvenPictureBox, Me.PaPictureBox, Me.ChokiPictureBox, Me.GuPictureBox, Me.ScoreLabel, Me.PaButton, Me.ChokiButton, Me.GuButton, Me.JudgePictureBox, Me.ComPictureBox, Me.PonPictureBox, Me.KenPictureBox, Me.JanPictureBox})
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub
End Class
