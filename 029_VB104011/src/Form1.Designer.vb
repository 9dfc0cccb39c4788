Option Strict On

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
    Private components As System.ComponentModel.Container

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GoButton As System.Windows.Forms.Button
    Friend WithEvents NumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents StudentLabel As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.GoButton = New System.Windows.Forms.Button
        Me.NumberTextBox = New System.Windows.Forms.TextBox
        Me.StudentLabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "出席番号(&I)"
        '
        'GoButton
        '
        Me.GoButton.Location = New System.Drawing.Point(16, 56)
        Me.GoButton.Name = "GoButton"
        Me.GoButton.TabIndex = 2
        Me.GoButton.Text = "実行"
        '
        'NumberTextBox
        '
        Me.NumberTextBox.Location = New System.Drawing.Point(88, 24)
        Me.NumberTextBox.Name = "NumberTextBox"
        Me.NumberTextBox.Size = New System.Drawing.Size(120, 19)
        Me.NumberTextBox.TabIndex = 1
        Me.NumberTextBox.Text = ""
        '
        'StudentLabel
        '
        Me.StudentLabel.AutoSize = True
        Me.StudentLabel.Location = New System.Drawing.Point(16, 96)
        Me.StudentLabel.Name = "StudentLabel"
        Me.StudentLabel.Size = New System.Drawing.Size(0, 12)
        Me.StudentLabel.TabIndex = 3
        '
        'Form1
        '
        Me.AcceptButton = Me.GoButton
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(248, 134)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.StudentLabel, Me.GoButton, Me.NumberTextBox, Me.Label1})
        Me.Name = "Form1"
        Me.Text = "生徒名の表示"
        Me.ResumeLayout(False)

    End Sub

End Class
