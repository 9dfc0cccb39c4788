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

#End Region

End Class
