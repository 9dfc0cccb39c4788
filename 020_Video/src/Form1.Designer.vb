Partial Class Form1
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ProgramTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TapeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MessageLabel As System.Windows.Forms.Label

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタは使用しないでください。
    Friend WithEvents GoButton As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ProgramTextBox = New System.Windows.Forms.TextBox
        Me.TapeTextBox = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.GoButton = New System.Windows.Forms.Button
        Me.MessageLabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "番組の長さ"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "テープの長さ"
        '
        'ProgramTextBox
        '
        Me.ProgramTextBox.Location = New System.Drawing.Point(104, 16)
        Me.ProgramTextBox.Name = "ProgramTextBox"
        Me.ProgramTextBox.Size = New System.Drawing.Size(80, 19)
        Me.ProgramTextBox.TabIndex = 2
        Me.ProgramTextBox.Text = ""
        '
        'TapeTextBox
        '
        Me.TapeTextBox.Location = New System.Drawing.Point(104, 48)
        Me.TapeTextBox.Name = "TapeTextBox"
        Me.TapeTextBox.Size = New System.Drawing.Size(80, 19)
        Me.TapeTextBox.TabIndex = 3
        Me.TapeTextBox.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(192, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "分"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(192, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "分"
        '
        'GoButton
        '
        Me.GoButton.Location = New System.Drawing.Point(224, 48)
        Me.GoButton.Name = "GoButton"
        Me.GoButton.Size = New System.Drawing.Size(64, 23)
        Me.GoButton.TabIndex = 6
        Me.GoButton.Text = "実行"
        '
        'MessageLabel
        '
        Me.MessageLabel.AutoSize = True
        Me.MessageLabel.Location = New System.Drawing.Point(32, 88)
        Me.MessageLabel.Name = "MessageLabel"
        Me.MessageLabel.Size = New System.Drawing.Size(0, 12)
        Me.MessageLabel.TabIndex = 7
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(312, 126)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.MessageLabel, Me.GoButton, Me.Label4, Me.Label3, Me.TapeTextBox, Me.ProgramTextBox, Me.Label2, Me.Label1})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "ビデオアドバイザ"
        Me.ResumeLayout(False)

    End Sub

End Class
