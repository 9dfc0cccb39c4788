Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化処理を追加してください。

    End Sub

    Private Sub GoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoButton.Click
        Dim Path As String

        Path = Application.StartupPath
        ' Add the platform's separator only if absent; a root path already ends with one.
        If Path.Substring(Path.Length - 1) <> IO.Path.DirectorySeparatorChar Then
            Path = Path & IO.Path.DirectorySeparatorChar
        End If
        Path = Path & "Reras.bmp"
        ' Throws if the file is missing or unreadable.
        Dim old As Image = ReraPictureBox.Image
        ReraPictureBox.Image = Image.FromFile(Path)
        If old IsNot Nothing Then old.Dispose()
    End Sub

    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New Form1())
    End Sub

End Class
