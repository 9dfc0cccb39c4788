Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '機能を終了する際に、コンポーネントのクリーンアップに
    'オーバーロードされた Dispose を Form が使用しています。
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
    Friend WithEvents MainComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents AddButton As System.Windows.Forms.Button

    'メモ  : 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更してください。
    'コード エディタを使って変更しないでください。
    Private Sub InitializeComponent()
        Me.MainComboBox = New System.Windows.Forms.ComboBox()
        Me.AddButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'MainComboBox
        '
        Me.MainComboBox.DropDownWidth = 121
        Me.MainComboBox.Location = New System.Drawing.Point(24, 32)
        Me.MainComboBox.Name = "MainComboBox"
        Me.MainComboBox.Size = New System.Drawing.Size(121, 20)
        Me.MainComboBox.TabIndex = 0
        '
        'AddButton
        '
        Me.AddButton.Location = New System.Drawing.Point(176, 32)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.TabIndex = 1
        Me.AddButton.Text = "追加"
        '
        'Form1
        '
        Me.AcceptButton = Me.AddButton
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(292, 134)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.AddButton, Me.MainComboBox})
        Me.Name = "Form1"
        Me.Text = "コンボボックス"
        Me.ResumeLayout(False)

    End Sub

End Class
