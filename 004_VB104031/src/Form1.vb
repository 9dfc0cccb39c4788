' Runs this form as the application window, letting users grow the combo box's list.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Shared Sub Main()
        Application.Run(New Form1())
    End Sub

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        '初期化は InitializeComponent() 呼び出しの後で行ってください

    End Sub

    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click
        ' Typed text is appended unchecked, so empty or repeated entries still get added.
        MainComboBox.Items.Add(MainComboBox.Text)
    End Sub

End Class
