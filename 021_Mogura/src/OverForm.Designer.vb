Partial Class OverForm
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

    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents BlinkTimer As System.Timers.Timer
    Friend WithEvents RankPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents HighPictureBox As System.Windows.Forms.PictureBox

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(OverForm))
        Me.OKButton = New System.Windows.Forms.Button
        Me.BlinkTimer = New System.Timers.Timer
        Me.RankPictureBox = New System.Windows.Forms.PictureBox
        Me.HighPictureBox = New System.Windows.Forms.PictureBox
        CType(Me.BlinkTimer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OKButton
        '
        Me.OKButton.Location = New System.Drawing.Point(152, 120)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(75, 23)
        Me.OKButton.TabIndex = 0
        Me.OKButton.Text = "OK"
        '
        'BlinkTimer
        '
        Me.BlinkTimer.Interval = 500
        Me.BlinkTimer.SynchronizingObject = Me
        '
        'RankPictureBox
        '
        Me.RankPictureBox.Image = CType(resources.GetObject("RankPictureBox.Image"), System.Drawing.Image)
        Me.RankPictureBox.Location = New System.Drawing.Point(16, 16)
        Me.RankPictureBox.Name = "RankPictureBox"
        Me.RankPictureBox.Size = New System.Drawing.Size(348, 88)
        Me.RankPictureBox.TabIndex = 1
        Me.RankPictureBox.TabStop = False
        '
        'HighPictureBox
        '
        Me.HighPictureBox.Image = CType(resources.GetObject("HighPictureBox.Image"), System.Drawing.Image)
        Me.HighPictureBox.Location = New System.Drawing.Point(16, 16)
        Me.HighPictureBox.Name = "HighPictureBox"
        Me.HighPictureBox.Size = New System.Drawing.Size(348, 88)
        Me.HighPictureBox.TabIndex = 2
        Me.HighPictureBox.TabStop = False
        '
        'OverForm
        '
        Me.AcceptButton = Me.OKButton
        Me.ClientSize = New System.Drawing.Size(380, 160)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.HighPictureBox, Me.RankPictureBox, Me.OKButton})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OverForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ゲームオーバー"
        CType(Me.BlinkTimer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
