Partial Class Form1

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
    Private components As System.ComponentModel.Container

    Friend WithEvents ReraPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents GoButton As System.Windows.Forms.Button

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更してください。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.ReraPictureBox = New System.Windows.Forms.PictureBox()
        Me.GoButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ReraPictureBox
        '
        Me.ReraPictureBox.Location = New System.Drawing.Point(16, 16)
        Me.ReraPictureBox.Name = "ReraPictureBox"
        Me.ReraPictureBox.Size = New System.Drawing.Size(160, 120)
        Me.ReraPictureBox.TabIndex = 0
        Me.ReraPictureBox.TabStop = False
        '
        'GoButton
        '
        Me.GoButton.Location = New System.Drawing.Point(56, 152)
        Me.GoButton.Name = "GoButton"
        Me.GoButton.TabIndex = 1
        Me.GoButton.Text = "表示"
        '
        'Form1
        '
        Me.AcceptButton = Me.GoButton
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(192, 190)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GoButton, Me.ReraPictureBox})
        Me.Name = "Form1"
        Me.Text = "イメージ"
        Me.ResumeLayout(False)

    End Sub

End Class
