Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.Container

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents MessageLabel2 As System.Windows.Forms.Label
    Friend WithEvents MessageLabel1 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.MessageLabel2 = New System.Windows.Forms.Label
        Me.MessageLabel1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'MessageLabel2
        '
        Me.MessageLabel2.AutoSize = True
        Me.MessageLabel2.Location = New System.Drawing.Point(24, 48)
        Me.MessageLabel2.Name = "MessageLabel2"
        Me.MessageLabel2.Size = New System.Drawing.Size(0, 12)
        Me.MessageLabel2.TabIndex = 1
        '
        'MessageLabel1
        '
        Me.MessageLabel1.AutoSize = True
        Me.MessageLabel1.Location = New System.Drawing.Point(24, 24)
        Me.MessageLabel1.Name = "MessageLabel1"
        Me.MessageLabel1.Size = New System.Drawing.Size(0, 12)
        Me.MessageLabel1.TabIndex = 0
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(320, 86)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.MessageLabel2, Me.MessageLabel1})
        Me.Name = "Form1"
        Me.Text = "最大値と最小値"
        Me.ResumeLayout(False)

    End Sub

End Class
