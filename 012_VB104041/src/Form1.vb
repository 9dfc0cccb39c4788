''' <summary>
''' A Windows form, started by Main, whose load handler fills a list box with the squares of 1
''' through 10.
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    <System.STAThread()> Public Shared Sub Main()
        Application.Run(New Form1)
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim iIndex As Integer

        ' The ^ operator yields Double, so the list gets Double items 1, 4, 9 … 100 rather than
        ' Integers.
        For iIndex = 1 To 10
            ' リストボックスに1から10までの自然数の2乗を追加する
            SquareListBox.Items.Add((iIndex) ^ 2)
        Next

    End Sub

End Class
