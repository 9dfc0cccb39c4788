Imports Xunit

''' <summary>
''' Checks that showing the form alone fills both labels: largest value 99, smallest 11.
''' </summary>
Public Class WELTATROTests

    <Fact>
    Public Sub AtStartTheLabelsShowTheLargestAndSmallest()
        Using f As New WELTATRO.Form1()
            f.Show()
            Assert.Equal("最大値は99です", f.MessageLabel1.Text)
            Assert.Equal("最小値は11です", f.MessageLabel2.Text)
        End Using
    End Sub

End Class
