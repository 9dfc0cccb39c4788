<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    Friend WithEvents AnimalComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents AnimalComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents HeadTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LegTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GoButton As System.Windows.Forms.Button
    Friend WithEvents AnimalPictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents AnimalPictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents CranePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents TurtlePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents BeePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents OctopusPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents MessageLabel As System.Windows.Forms.Label

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.AnimalComboBox2 = New System.Windows.Forms.ComboBox
        Me.AnimalComboBox1 = New System.Windows.Forms.ComboBox
        Me.HeadTextBox = New System.Windows.Forms.TextBox
        Me.LegTextBox = New System.Windows.Forms.TextBox
        Me.GoButton = New System.Windows.Forms.Button
        Me.AnimalPictureBox2 = New System.Windows.Forms.PictureBox
        Me.AnimalPictureBox1 = New System.Windows.Forms.PictureBox
        Me.CranePictureBox = New System.Windows.Forms.PictureBox
        Me.TurtlePictureBox = New System.Windows.Forms.PictureBox
        Me.BeePictureBox = New System.Windows.Forms.PictureBox
        Me.OctopusPictureBox = New System.Windows.Forms.PictureBox
        Me.MessageLabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'AnimalComboBox1
        '
        Me.AnimalComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AnimalComboBox1.Items.AddRange(New Object() {"鶴", "亀", "蜂", "蛸"})
        Me.AnimalComboBox1.Location = New System.Drawing.Point(16, 16)
        Me.AnimalComboBox1.Name = "AnimalComboBox1"
        Me.AnimalComboBox1.Size = New System.Drawing.Size(96, 20)
        Me.AnimalComboBox1.TabIndex = 0
        '
        'AnimalComboBox2
        '
        Me.AnimalComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AnimalComboBox2.Items.AddRange(New Object() {"鶴", "亀", "蜂", "蛸"})
        Me.AnimalComboBox2.Location = New System.Drawing.Point(128, 16)
        Me.AnimalComboBox2.Name = "AnimalComboBox2"
        Me.AnimalComboBox2.Size = New System.Drawing.Size(96, 20)
        Me.AnimalComboBox2.TabIndex = 1
        '
        'AnimalPictureBox1
        '
        Me.AnimalPictureBox1.Location = New System.Drawing.Point(16, 44)
        Me.AnimalPictureBox1.Name = "AnimalPictureBox1"
        Me.AnimalPictureBox1.Size = New System.Drawing.Size(96, 96)
        Me.AnimalPictureBox1.TabIndex = 2
        Me.AnimalPictureBox1.TabStop = False
        '
        'AnimalPictureBox2
        '
        Me.AnimalPictureBox2.Location = New System.Drawing.Point(128, 44)
        Me.AnimalPictureBox2.Name = "AnimalPictureBox2"
        Me.AnimalPictureBox2.Size = New System.Drawing.Size(96, 96)
        Me.AnimalPictureBox2.TabIndex = 3
        Me.AnimalPictureBox2.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 156)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "頭の数(&H)"
        '
        'HeadTextBox
        '
        Me.HeadTextBox.Location = New System.Drawing.Point(88, 152)
        Me.HeadTextBox.Name = "HeadTextBox"
        Me.HeadTextBox.Size = New System.Drawing.Size(64, 19)
        Me.HeadTextBox.TabIndex = 5
        Me.HeadTextBox.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 184)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "足の数(&L)"
        '
        'LegTextBox
        '
        Me.LegTextBox.Location = New System.Drawing.Point(88, 180)
        Me.LegTextBox.Name = "LegTextBox"
        Me.LegTextBox.Size = New System.Drawing.Size(64, 19)
        Me.LegTextBox.TabIndex = 7
        Me.LegTextBox.Text = ""
        '
        'GoButton
        '
        Me.GoButton.Location = New System.Drawing.Point(160, 178)
        Me.GoButton.Name = "GoButton"
        Me.GoButton.Size = New System.Drawing.Size(64, 23)
        Me.GoButton.TabIndex = 8
        Me.GoButton.Text = "計算"
        '
        'MessageLabel
        '
        Me.MessageLabel.Location = New System.Drawing.Point(16, 216)
        Me.MessageLabel.Name = "MessageLabel"
        Me.MessageLabel.Size = New System.Drawing.Size(208, 16)
        Me.MessageLabel.TabIndex = 9
        '
        'CranePictureBox
        '
        Me.CranePictureBox.Image = CType(resources.GetObject("CranePictureBox.Image"), System.Drawing.Image)
        Me.CranePictureBox.Location = New System.Drawing.Point(240, 16)
        Me.CranePictureBox.Name = "CranePictureBox"
        Me.CranePictureBox.Size = New System.Drawing.Size(96, 96)
        Me.CranePictureBox.TabIndex = 10
        Me.CranePictureBox.TabStop = False
        Me.CranePictureBox.Visible = False
        '
        'TurtlePictureBox
        '
        Me.TurtlePictureBox.Image = CType(resources.GetObject("TurtlePictureBox.Image"), System.Drawing.Image)
        Me.TurtlePictureBox.Location = New System.Drawing.Point(240, 16)
        Me.TurtlePictureBox.Name = "TurtlePictureBox"
        Me.TurtlePictureBox.Size = New System.Drawing.Size(96, 96)
        Me.TurtlePictureBox.TabIndex = 11
        Me.TurtlePictureBox.TabStop = False
        Me.TurtlePictureBox.Visible = False
        '
        'BeePictureBox
        '
        Me.BeePictureBox.Image = CType(resources.GetObject("BeePictureBox.Image"), System.Drawing.Image)
        Me.BeePictureBox.Location = New System.Drawing.Point(240, 16)
        Me.BeePictureBox.Name = "BeePictureBox"
        Me.BeePictureBox.Size = New System.Drawing.Size(96, 96)
        Me.BeePictureBox.TabIndex = 12
        Me.BeePictureBox.TabStop = False
        Me.BeePictureBox.Visible = False
        '
        'OctopusPictureBox
        '
        Me.OctopusPictureBox.Image = CType(resources.GetObject("OctopusPictureBox.Image"), System.Drawing.Image)
        Me.OctopusPictureBox.Location = New System.Drawing.Point(240, 16)
        Me.OctopusPictureBox.Name = "OctopusPictureBox"
        Me.OctopusPictureBox.Size = New System.Drawing.Size(96, 96)
        Me.OctopusPictureBox.TabIndex = 13
        Me.OctopusPictureBox.TabStop = False
        Me.OctopusPictureBox.Visible = False
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(240, 248)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.OctopusPictureBox, Me.BeePictureBox, Me.TurtlePictureBox, Me.CranePictureBox, Me.MessageLabel, Me.GoButton, Me.LegTextBox, Me.Label2, Me.HeadTextBox, Me.Label1, Me.AnimalPictureBox2, Me.AnimalPictureBox1, Me.AnimalComboBox2, Me.AnimalComboBox1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "鶴亀その他算"
        Me.ResumeLayout(False)

    End Sub

End Class
