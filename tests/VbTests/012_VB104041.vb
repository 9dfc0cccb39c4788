Imports Xunit

Public Class VB104041Tests

    <Fact>
    Public Sub StartListsTheSquaresOf1To10()
        Using f As New VB104041.Form1()
            f.Show()
            ' The items compare equal only as Double values from 1.0 to 100.0, and they are
            ' already there once the form is shown.
            Assert.Equal(New Object() {1.0, 4.0, 9.0, 16.0, 25.0, 36.0, 49.0, 64.0, 81.0, 100.0},
                         f.SquareListBox.Items.Cast(Of Object)().ToArray())
        End Using
    End Sub

End Class
