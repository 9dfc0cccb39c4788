Partial Class RankForm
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

    Friend WithEvents GoButton As System.Windows.Forms.Button
    Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ScoreLabel0 As System.Windows.Forms.Label
    Friend WithEvents ScoreLabel1 As System.Windows.Forms.Label
    Friend WithEvents ScoreLabel2 As System.Windows.Forms.Label
    Friend WithEvents ScoreLabel3 As System.Windows.Forms.Label
    Friend WithEvents ScoreLabel4 As System.Windows.Forms.Label
    Friend WithEvents NameLabel0 As System.Windows.Forms.Label
    Friend WithEvents NameLabel1 As System.Windows.Forms.Label
    Friend WithEvents NameLabel2 As System.Windows.Forms.Label
    Friend WithEvents NameLabel3 As System.Windows.Forms.Label
    Friend WithEvents NameLabel4 As System.Windows.Forms.Label

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GoButton = New System.Windows.Forms.Button
        Me.NameTextBox = New System.Windows.Forms.TextBox
        Me.ScoreLabel0 = New System.Windows.Forms.Label
        Me.ScoreLabel1 = New System.Windows.Forms.Label
        Me.ScoreLabel2 = New System.Windows.Forms.Label
        Me.ScoreLabel3 = New System.Windows.Forms.Label
        Me.ScoreLabel4 = New System.Windows.Forms.Label
        Me.NameLabel0 = New System.Windows.Forms.Label
        Me.NameLabel1 = New System.Windows.Forms.Label
        Me.NameLabel2 = New System.Windows.Forms.Label
        Me.NameLabel3 = New System.Windows.Forms.Label
        Me.NameLabel4 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'ScoreLabel0
        '
        Me.ScoreLabel0.Location = New System.Drawing.Point(48, 76)
        Me.ScoreLabel0.Name = "ScoreLabel0"
        Me.ScoreLabel0.Size = New System.Drawing.Size(88, 16)
        Me.ScoreLabel0.TabIndex = 0
        '
        'NameLabel0
        '
        Me.NameLabel0.Location = New System.Drawing.Point(144, 76)
        Me.NameLabel0.Name = "NameLabel0"
        Me.NameLabel0.Size = New System.Drawing.Size(200, 16)
        Me.NameLabel0.TabIndex = 1
        '
        'ScoreLabel1
        '
        Me.ScoreLabel1.Location = New System.Drawing.Point(48, 108)
        Me.ScoreLabel1.Name = "ScoreLabel1"
        Me.ScoreLabel1.Size = New System.Drawing.Size(88, 16)
        Me.ScoreLabel1.TabIndex = 2
        '
        'NameLabel1
        '
        Me.NameLabel1.Location = New System.Drawing.Point(144, 108)
        Me.NameLabel1.Name = "NameLabel1"
        Me.NameLabel1.Size = New System.Drawing.Size(200, 16)
        Me.NameLabel1.TabIndex = 3
        '
        'ScoreLabel2
        '
        Me.ScoreLabel2.Location = New System.Drawing.Point(48, 140)
        Me.ScoreLabel2.Name = "ScoreLabel2"
        Me.ScoreLabel2.Size = New System.Drawing.Size(88, 16)
        Me.ScoreLabel2.TabIndex = 4
        '
        'NameLabel2
        '
        Me.NameLabel2.Location = New System.Drawing.Point(144, 140)
        Me.NameLabel2.Name = "NameLabel2"
        Me.NameLabel2.Size = New System.Drawing.Size(200, 16)
        Me.NameLabel2.TabIndex = 5
        '
        'ScoreLabel3
        '
        Me.ScoreLabel3.Location = New System.Drawing.Point(48, 172)
        Me.ScoreLabel3.Name = "ScoreLabel3"
        Me.ScoreLabel3.Size = New System.Drawing.Size(88, 16)
        Me.ScoreLabel3.TabIndex = 6
        '
        'NameLabel3
        '
        Me.NameLabel3.Location = New System.Drawing.Point(144, 172)
        Me.NameLabel3.Name = "NameLabel3"
        Me.NameLabel3.Size = New System.Drawing.Size(200, 16)
        Me.NameLabel3.TabIndex = 7
        '
        'ScoreLabel4
        '
        Me.ScoreLabel4.Location = New System.Drawing.Point(48, 204)
        Me.ScoreLabel4.Name = "ScoreLabel4"
        Me.ScoreLabel4.Size = New System.Drawing.Size(88, 16)
        Me.ScoreLabel4.TabIndex = 8
        '
        'NameLabel4
        '
        Me.NameLabel4.Location = New System.Drawing.Point(144, 204)
        Me.NameLabel4.Name = "NameLabel4"
        Me.NameLabel4.Size = New System.Drawing.Size(200, 16)
        Me.NameLabel4.TabIndex = 9
        '
        'NameTextBox
        '
        Me.NameTextBox.Location = New System.Drawing.Point(144, 72)
        Me.NameTextBox.Name = "NameTextBox"
        Me.NameTextBox.Size = New System.Drawing.Size(200, 19)
        Me.NameTextBox.TabIndex = 10
        Me.NameTextBox.Visible = False
        '
        'GoButton
        '
        Me.GoButton.Location = New System.Drawing.Point(152, 240)
        Me.GoButton.Name = "GoButton"
        Me.GoButton.Size = New System.Drawing.Size(75, 23)
        Me.GoButton.TabIndex = 11
        Me.GoButton.Text = "OK"
        '
        'RankForm
        '
        Me.AcceptButton = Me.GoButton
        Me.ClientSize = New System.Drawing.Size(380, 280)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.NameTextBox, Me.NameLabel4, Me.NameLabel3, Me.NameLabel2, Me.NameLabel1, Me.NameLabel0, Me.ScoreLabel4, Me.ScoreLabel3, Me.ScoreLabel2, Me.ScoreLabel1, Me.ScoreLabel0, Me.GoButton})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RankForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ランキング"
        Me.ResumeLayout(False)

    End Sub

End Class
