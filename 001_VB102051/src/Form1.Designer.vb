Partial Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents GoButton As System.Windows.Forms.Button
    Friend WithEvents MessageLabel As System.Windows.Forms.Label
    Friend WithEvents InputTextBox As System.Windows.Forms.TextBox

    Private Sub InitializeComponent()
        Me.GoButton = New System.Windows.Forms.Button
        Me.InputTextBox = New System.Windows.Forms.TextBox
        Me.MessageLabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'GoButton
        '
        Me.GoButton.Location = New System.Drawing.Point(16, 56)
        Me.GoButton.Name = "GoButton"
        Me.GoButton.TabIndex = 2
        Me.GoButton.Text = "実行"
        '
        'InputTextBox
        '
        Me.InputTextBox.Location = New System.Drawing.Point(16, 24)
        Me.InputTextBox.MaxLength = 9
        Me.InputTextBox.Name = "InputTextBox"
        Me.InputTextBox.Size = New System.Drawing.Size(120, 19)
        Me.InputTextBox.TabIndex = 1
        Me.InputTextBox.Text = ""
        '
        'MessageLabel
        '
        Me.MessageLabel.AutoSize = True
        Me.MessageLabel.Location = New System.Drawing.Point(16, 96)
        Me.MessageLabel.Name = "MessageLabel"
        Me.MessageLabel.Size = New System.Drawing.Size(0, 12)
        Me.MessageLabel.TabIndex = 3
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(248, 134)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.MessageLabel, Me.GoButton, Me.InputTextBox})
        Me.Name = "Form1"
        Me.Text = "テキストボックス"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
