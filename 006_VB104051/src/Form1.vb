' On form load, computes the first Fibonacci number of at least 1000 and shows it in MessageLabel.
Partial Public Class Form1

    Public Sub New()
        MyBase.New()


        InitializeComponent()


    End Sub

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim FinBuf, Fin1, Fin2 As Integer
        Fin1 = 1 : Fin2 = 1
        ' FinBuf starts at zero, so the loop always runs; sums go 2, 3, 5, … 987, 1597, then stop.
        Do While FinBuf < 1000
            FinBuf = Fin1 + Fin2
            Fin2 = Fin1 : Fin1 = FinBuf
        Loop
        MessageLabel.Text = "求めるフィボナッチ数は" & FinBuf & "です"
    End Sub
End Class
