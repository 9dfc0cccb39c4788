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

End Class
