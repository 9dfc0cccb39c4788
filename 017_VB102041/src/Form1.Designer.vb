Partial Public Class Form1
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Friend WithEvents JapaneseButton As System.Windows.Forms.Button
    Friend WithEvents EnglishButton As System.Windows.Forms.Button
    Friend WithEvents MessageLabel As System.Windows.Forms.Label
    Friend WithEvents FrenchButton As System.Windows.Forms.Button
    Private Sub InitializeComponent()
        Me.FrenchButton = New System.Windows.Forms.Button
        Me.JapaneseButton = New System.Windows.Forms.Button
        Me.EnglishButton = New System.Windows.Forms.Button
        Me.MessageLabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'FrenchButton
        '
        Me.FrenchButton.Location = New System.Drawing.Point(200, 64)
        Me.FrenchButton.Name = "FrenchButton"
        Me.FrenchButton.TabIndex = 0
        Me.FrenchButton.Text = "フランス語"
        '
        'JapaneseButton
        '
        Me.JapaneseButton.Location = New System.Drawing.Point(24, 64)
        Me.JapaneseButton.Name = "JapaneseButton"
        Me.JapaneseButton.TabIndex = 0
        Me.JapaneseButton.Text = "日本語"
        '
        'EnglishButton
        '
        Me.EnglishButton.Location = New System.Drawing.Point(112, 64)
        Me.EnglishButton.Name = "EnglishButton"
        Me.EnglishButton.TabIndex = 0
        Me.EnglishButton.Text = "英語"
        '
        'MessageLabel
        '
        Me.MessageLabel.AutoSize = True
        Me.MessageLabel.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MessageLabel.Location = New System.Drawing.Point(24, 16)
        Me.MessageLabel.Name = "MessageLabel"
        Me.MessageLabel.Size = New System.Drawing.Size(200, 19)
        Me.MessageLabel.TabIndex = 1
        Me.MessageLabel.Text = "ボタンをクリックしてください"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(292, 109)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.MessageLabel, Me.FrenchButton, Me.EnglishButton, Me.JapaneseButton})
        Me.Name = "Form1"
        Me.Text = "カイトの自己紹介"
        Me.ResumeLayout(False)

    End Sub

End Class
