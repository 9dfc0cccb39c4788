Partial Class Form1

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents SquareListBox As System.Windows.Forms.ListBox

#Region " Windows フォーム デザイナでは必要です。 "
    Private components As System.ComponentModel.Container

    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.SquareListBox = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'SquareListBox
        '
        Me.SquareListBox.ItemHeight = 12
        Me.SquareListBox.Location = New System.Drawing.Point(24, 16)
        Me.SquareListBox.Name = "SquareListBox"
        Me.SquareListBox.Size = New System.Drawing.Size(152, 100)
        Me.SquareListBox.TabIndex = 0
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(200, 134)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.SquareListBox})
        Me.Name = "Form1"
        Me.Text = "数値の2乗"
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
