<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MessageLabel1 As System.Windows.Forms.Label
    Friend WithEvents WeightTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GoButton As System.Windows.Forms.Button
    Friend WithEvents NormalRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents BookRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents StandardRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents NonStandardRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents MessageLabel2 As System.Windows.Forms.Label
    Friend WithEvents ExpressCheckBox As System.Windows.Forms.CheckBox

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.MessageLabel1 = New System.Windows.Forms.Label
        Me.WeightTextBox = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.NonStandardRadioButton = New System.Windows.Forms.RadioButton
        Me.StandardRadioButton = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.BookRadioButton = New System.Windows.Forms.RadioButton
        Me.NormalRadioButton = New System.Windows.Forms.RadioButton
        Me.ExpressCheckBox = New System.Windows.Forms.CheckBox
        Me.GoButton = New System.Windows.Forms.Button
        Me.MessageLabel2 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "重さ(&W)"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(160, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "g"
        '
        'MessageLabel1
        '
        Me.MessageLabel1.AutoSize = True
        Me.MessageLabel1.Location = New System.Drawing.Point(16, 192)
        Me.MessageLabel1.Name = "MessageLabel1"
        Me.MessageLabel1.Size = New System.Drawing.Size(0, 12)
        Me.MessageLabel1.TabIndex = 7
        '
        'WeightTextBox
        '
        Me.WeightTextBox.Location = New System.Drawing.Point(64, 16)
        Me.WeightTextBox.Name = "WeightTextBox"
        Me.WeightTextBox.Size = New System.Drawing.Size(80, 19)
        Me.WeightTextBox.TabIndex = 1
        Me.WeightTextBox.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.NonStandardRadioButton, Me.StandardRadioButton})
        Me.GroupBox1.Location = New System.Drawing.Point(16, 56)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(128, 88)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "大きさ"
        '
        'NonStandardRadioButton
        '
        Me.NonStandardRadioButton.Location = New System.Drawing.Point(8, 56)
        Me.NonStandardRadioButton.Name = "NonStandardRadioButton"
        Me.NonStandardRadioButton.Size = New System.Drawing.Size(88, 16)
        Me.NonStandardRadioButton.TabIndex = 1
        Me.NonStandardRadioButton.Text = "定形外(&O)"
        '
        'StandardRadioButton
        '
        Me.StandardRadioButton.Checked = True
        Me.StandardRadioButton.Location = New System.Drawing.Point(8, 24)
        Me.StandardRadioButton.Name = "StandardRadioButton"
        Me.StandardRadioButton.Size = New System.Drawing.Size(72, 16)
        Me.StandardRadioButton.TabIndex = 0
        Me.StandardRadioButton.TabStop = True
        Me.StandardRadioButton.Text = "定形(&S)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.BookRadioButton, Me.NormalRadioButton})
        Me.GroupBox2.Location = New System.Drawing.Point(160, 56)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(128, 88)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "種別"
        '
        'BookRadioButton
        '
        Me.BookRadioButton.Location = New System.Drawing.Point(16, 56)
        Me.BookRadioButton.Name = "BookRadioButton"
        Me.BookRadioButton.Size = New System.Drawing.Size(96, 16)
        Me.BookRadioButton.TabIndex = 1
        Me.BookRadioButton.Text = "冊子小包(&B)"
        '
        'NormalRadioButton
        '
        Me.NormalRadioButton.Checked = True
        Me.NormalRadioButton.Location = New System.Drawing.Point(16, 24)
        Me.NormalRadioButton.Name = "NormalRadioButton"
        Me.NormalRadioButton.Size = New System.Drawing.Size(96, 16)
        Me.NormalRadioButton.TabIndex = 0
        Me.NormalRadioButton.TabStop = True
        Me.NormalRadioButton.Text = "通常郵便(&N)"
        '
        'ExpressCheckBox
        '
        Me.ExpressCheckBox.Location = New System.Drawing.Point(16, 160)
        Me.ExpressCheckBox.Name = "ExpressCheckBox"
        Me.ExpressCheckBox.Size = New System.Drawing.Size(72, 16)
        Me.ExpressCheckBox.TabIndex = 5
        Me.ExpressCheckBox.Text = "速達(&X)"
        '
        'GoButton
        '
        Me.GoButton.Location = New System.Drawing.Point(200, 160)
        Me.GoButton.Name = "GoButton"
        Me.GoButton.TabIndex = 6
        Me.GoButton.Text = "計算"
        '
        'MessageLabel2
        '
        Me.MessageLabel2.AutoSize = True
        Me.MessageLabel2.Location = New System.Drawing.Point(16, 216)
        Me.MessageLabel2.Name = "MessageLabel2"
        Me.MessageLabel2.Size = New System.Drawing.Size(0, 12)
        Me.MessageLabel2.TabIndex = 8
        '
        'Form1
        '
        Me.AcceptButton = Me.GoButton
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(320, 254)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.MessageLabel2, Me.GoButton, Me.ExpressCheckBox, Me.GroupBox2, Me.GroupBox1, Me.WeightTextBox, Me.MessageLabel1, Me.Label2, Me.Label1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "郵便料金の計算"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
