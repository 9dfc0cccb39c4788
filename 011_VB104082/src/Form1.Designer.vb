<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    'フォームは dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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

	Friend WithEvents GuPictureBox As System.Windows.Forms.PictureBox
	Friend WithEvents PaButton As System.Windows.Forms.Button
	Friend WithEvents ChokiPictureBox As System.Windows.Forms.PictureBox
	Friend WithEvents PaPictureBox As System.Windows.Forms.PictureBox
	Friend WithEvents HandPictureBox As System.Windows.Forms.PictureBox
	Friend WithEvents ChokiButton As System.Windows.Forms.Button
	Friend WithEvents GuButton As System.Windows.Forms.Button

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.HandPictureBox = New System.Windows.Forms.PictureBox
        Me.GuButton = New System.Windows.Forms.Button
        Me.ChokiButton = New System.Windows.Forms.Button
        Me.PaButton = New System.Windows.Forms.Button
        Me.GuPictureBox = New System.Windows.Forms.PictureBox
        Me.ChokiPictureBox = New System.Windows.Forms.PictureBox
        Me.PaPictureBox = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'HandPictureBox
        '
        Me.HandPictureBox.Location = New System.Drawing.Point(56, 16)
        Me.HandPictureBox.Name = "HandPictureBox"
        Me.HandPictureBox.Size = New System.Drawing.Size(128, 128)
        Me.HandPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.HandPictureBox.TabIndex = 0
        Me.HandPictureBox.TabStop = False
        '
        'GuButton
        '
        Me.GuButton.Location = New System.Drawing.Point(16, 160)
        Me.GuButton.Name = "GuButton"
        Me.GuButton.Size = New System.Drawing.Size(64, 23)
        Me.GuButton.TabIndex = 1
        Me.GuButton.Text = "グー"
        '
        'ChokiButton
        '
        Me.ChokiButton.Location = New System.Drawing.Point(88, 160)
        Me.ChokiButton.Name = "ChokiButton"
        Me.ChokiButton.Size = New System.Drawing.Size(64, 23)
        Me.ChokiButton.TabIndex = 2
        Me.ChokiButton.Text = "チョキ"
        '
        'PaButton
        '
        Me.PaButton.Location = New System.Drawing.Point(160, 160)
        Me.PaButton.Name = "PaButton"
        Me.PaButton.Size = New System.Drawing.Size(64, 23)
        Me.PaButton.TabIndex = 3
        Me.PaButton.Text = "パー"
        '
        'GuPictureBox
        '
        Me.GuPictureBox.Image = CType(resources.GetObject("GuPictureBox.Image"), System.Drawing.Image)
        Me.GuPictureBox.Location = New System.Drawing.Point(16, 16)
        Me.GuPictureBox.Name = "GuPictureBox"
        Me.GuPictureBox.Size = New System.Drawing.Size(32, 32)
        Me.GuPictureBox.TabIndex = 4
        Me.GuPictureBox.TabStop = False
        Me.GuPictureBox.Visible = False
        '
        'ChokiPictureBox
        '
        Me.ChokiPictureBox.Image = CType(resources.GetObject("ChokiPictureBox.Image"), System.Drawing.Image)
        Me.ChokiPictureBox.Location = New System.Drawing.Point(16, 56)
        Me.ChokiPictureBox.Name = "ChokiPictureBox"
        Me.ChokiPictureBox.Size = New System.Drawing.Size(32, 32)
        Me.ChokiPictureBox.TabIndex = 5
        Me.ChokiPictureBox.TabStop = False
        Me.ChokiPictureBox.Visible = False
        '
        'PaPictureBox
        '
        Me.PaPictureBox.Image = CType(resources.GetObject("PaPictureBox.Image"), System.Drawing.Image)
        Me.PaPictureBox.Location = New System.Drawing.Point(16, 96)
        Me.PaPictureBox.Name = "PaPictureBox"
        Me.PaPictureBox.Size = New System.Drawing.Size(32, 32)
        Me.PaPictureBox.TabIndex = 6
        Me.PaPictureBox.TabStop = False
        Me.PaPictureBox.Visible = False
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(240, 200)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PaPictureBox, Me.ChokiPictureBox, Me.GuPictureBox, Me.PaButton, Me.ChokiButton, Me.GuButton, Me.HandPictureBox})
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
