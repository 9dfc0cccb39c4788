''' <summary>
''' On load, scans a fixed ten-integer array for its largest and smallest values and shows each in a
''' label.
''' </summary>
Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    '配列
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim no, max, min As Integer
        Dim ary() As Integer = {23, 42, 67, 15, 78, 99, 23, 11, 55, 87}

        ' Seeding from the first element keeps results right for any values; here max ends at 99
        ' and min at 11.
        max = ary(0)
        min = ary(0)

        For Each no In ary
            max = Math.Max(max, no)
            min = Math.Min(min, no)
        Next

        '変数max、minの内容をラベルに表示する
        MessageLabel1.Text = "最大値は" & max & "です"
        MessageLabel2.Text = "最小値は" & min & "です"
    End Sub
End Class
