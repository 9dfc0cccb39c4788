Partial Public Class Form1

#Region " Windows フォーム デザイナで生成されたコード "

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

    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使って変更できます。  
    'コード エディタを使って変更しないでください。
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents ModifyButton As System.Windows.Forms.Button
    Friend WithEvents DeleteButton As System.Windows.Forms.Button
    Friend WithEvents ClearButton As System.Windows.Forms.Button
    Friend WithEvents MainListBox As System.Windows.Forms.ListBox
    Friend WithEvents ItemTextBox As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.MainListBox = New System.Windows.Forms.ListBox
        Me.AddButton = New System.Windows.Forms.Button
        Me.ModifyButton = New System.Windows.Forms.Button
        Me.DeleteButton = New System.Windows.Forms.Button
        Me.ClearButton = New System.Windows.Forms.Button
        Me.ItemTextBox = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'MainListBox
        '
        Me.MainListBox.ItemHeight = 12
        Me.MainListBox.Items.AddRange(New Object() {"ウラン", "ヌマン", "レラ"})
        Me.MainListBox.Location = New System.Drawing.Point(16, 24)
        Me.MainListBox.Name = "MainListBox"
        Me.MainListBox.Size = New System.Drawing.Size(120, 160)
        Me.MainListBox.TabIndex = 0
        '
        'AddButton
        '
        Me.AddButton.Location = New System.Drawing.Point(160, 24)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.TabIndex = 2
        Me.AddButton.Text = "追加(&A)"
        '
        'ModifyButton
        '
        Me.ModifyButton.Location = New System.Drawing.Point(160, 56)
        Me.ModifyButton.Name = "ModifyButton"
        Me.ModifyButton.TabIndex = 2
        Me.ModifyButton.Text = "変更(&M)"
        '
        'DeleteButton
        '
        Me.DeleteButton.Location = New System.Drawing.Point(160, 88)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.TabIndex = 2
        Me.DeleteButton.Text = "削除(&D)"
        '
        'ClearButton
        '
        Me.ClearButton.Location = New System.Drawing.Point(160, 120)
        Me.ClearButton.Name = "ClearButton"
        Me.ClearButton.TabIndex = 2
        Me.ClearButton.Text = "クリア(&C)"
        '
        'ItemTextBox
        '
        Me.ItemTextBox.Location = New System.Drawing.Point(16, 200)
        Me.ItemTextBox.Name = "ItemTextBox"
        Me.ItemTextBox.Size = New System.Drawing.Size(120, 19)
        Me.ItemTextBox.TabIndex = 1
        Me.ItemTextBox.Text = ""
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(256, 246)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.ClearButton, Me.DeleteButton, Me.ModifyButton, Me.AddButton, Me.ItemTextBox, Me.MainListBox})
        Me.Name = "Form1"
        Me.Text = "リストボックス"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
