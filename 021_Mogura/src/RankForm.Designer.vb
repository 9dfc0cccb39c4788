Partial Class RankForm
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

    Friend WithEvents GoButton As System.Windows.Forms.Button
    Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ScoreLabel0 As System.Windows.Forms.Label
    Friend WithEvents ScoreLabel1 As System.Windows.Forms.Label
    Friend WithEvents ScoreLabel2 As System.Windows.Forms.Label
    Friend WithEvents ScoreLabel3 As System.Windows.Forms.Label
    Friend WithEvents ScoreLabel4 As System.Windows.Forms.Label
    Friend WithEvents NameLabel0 As System.Windows.Forms.Label
    Friend WithEvents NameLabel1 As System.Windows.Forms.Label
    Friend WithEvents NameLabel2 As System.Windows.Forms.Label
    Friend WithEvents NameLabel3 As System.Windows.Forms.Label
    Friend WithEvents NameLabel4 As System.Windows.Forms.Label
End Class
