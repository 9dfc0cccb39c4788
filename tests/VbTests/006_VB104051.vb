Imports Xunit

Public Class VB104051Tests

    <Fact>
    Public Sub StartShowsTheFirstFibonacciNumberOver1000()
        Using f As New VB104051.Form1()
            f.Show()
            ' The label is filled on load with no click: 987 is the last term below 1000, and 1597
            ' is the next.
            Assert.Equal("求めるフィボナッチ数は1597です", f.MessageLabel.Text)
        End Using
    End Sub

End Class
