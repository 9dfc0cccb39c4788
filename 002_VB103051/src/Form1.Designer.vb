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

    ' Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ' メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    ' Windows フォーム デザイナを使用して変更できます。  
    ' コード エディタを使って変更しないでください。
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GoButton As System.Windows.Forms.Button
    Friend WithEvents MessageLabel As System.Windows.Forms.Label
    Friend WithEvents EveningRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents EnglishRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents MorningRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents FrenchRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents JapaneseRadioButton As System.Windows.Forms.RadioButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.FrenchRadioButton = New System.Windows.Forms.RadioButton()
        Me.EnglishRadioButton = New System.Windows.Forms.RadioButton()
        Me.JapaneseRadioButton = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.MorningRadioButton = New System.Windows.Forms.RadioButton()
        Me.EveningRadioButton = New System.Windows.Forms.RadioButton()
        Me.GoButton = New System.Windows.Forms.Button()
        Me.MessageLabel = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.FrenchRadioButton, Me.EnglishRadioButton, Me.JapaneseRadioButton})
        Me.GroupBox1.Location = New System.Drawing.Point(24, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(112, 112)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "言語"
        '
        'FrenchRadioButton
        '
        Me.FrenchRadioButton.Location = New System.Drawing.Point(8, 80)
        Me.FrenchRadioButton.Name = "FrenchRadioButton"
        Me.FrenchRadioButton.Size = New System.Drawing.Size(96, 24)
        Me.FrenchRadioButton.TabIndex = 2
        Me.FrenchRadioButton.Text = "フランス語(&F)"
        '
        'EnglishRadioButton
        '
        Me.EnglishRadioButton.Location = New System.Drawing.Point(8, 48)
        Me.EnglishRadioButton.Name = "EnglishRadioButton"
        Me.EnglishRadioButton.Size = New System.Drawing.Size(96, 24)
        Me.EnglishRadioButton.TabIndex = 1
        Me.EnglishRadioButton.Text = "英語(&E)"
        '
        'JapaneseRadioButton
        '
        Me.JapaneseRadioButton.Checked = True
        Me.JapaneseRadioButton.Location = New System.Drawing.Point(8, 16)
        Me.JapaneseRadioButton.Name = "JapaneseRadioButton"
        Me.JapaneseRadioButton.Size = New System.Drawing.Size(96, 24)
        Me.JapaneseRadioButton.TabIndex = 0
        Me.JapaneseRadioButton.TabStop = True
        Me.JapaneseRadioButton.Text = "日本語(&J)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.MorningRadioButton, Me.EveningRadioButton})
        Me.GroupBox2.Location = New System.Drawing.Point(152, 24)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(112, 112)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "時間帯"
        '
        'MorningRadioButton
        '
        Me.MorningRadioButton.Checked = True
        Me.MorningRadioButton.Location = New System.Drawing.Point(8, 24)
        Me.MorningRadioButton.Name = "MorningRadioButton"
        Me.MorningRadioButton.Size = New System.Drawing.Size(96, 24)
        Me.MorningRadioButton.TabIndex = 0
        Me.MorningRadioButton.TabStop = True
        Me.MorningRadioButton.Text = "朝(&M)"
        '
        'EveningRadioButton
        '
        Me.EveningRadioButton.Location = New System.Drawing.Point(8, 72)
        Me.EveningRadioButton.Name = "EveningRadioButton"
        Me.EveningRadioButton.Size = New System.Drawing.Size(96, 24)
        Me.EveningRadioButton.TabIndex = 1
        Me.EveningRadioButton.Text = "夕方(&N)"
        '
        'GoButton
        '
        Me.GoButton.Location = New System.Drawing.Point(104, 184)
        Me.GoButton.Name = "GoButton"
        Me.GoButton.TabIndex = 3
        Me.GoButton.Text = "実行"
        '
        'MessageLabel
        '
        Me.MessageLabel.AutoSize = True
        Me.MessageLabel.Location = New System.Drawing.Point(24, 152)
        Me.MessageLabel.Name = "MessageLabel"
        Me.MessageLabel.Size = New System.Drawing.Size(0, 12)
        Me.MessageLabel.TabIndex = 2
        '
        'Form1
        '
        Me.AcceptButton = Me.GoButton
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(292, 229)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.MessageLabel, Me.GroupBox2, Me.GroupBox1, Me.GoButton})
        Me.Name = "Form1"
        Me.Text = "あいさつの表示"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
