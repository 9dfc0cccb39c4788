Imports Xunit

' 020_Video writes its own assembly attributes, so the tests reach its controls by name.
Public Class VideoTests

    Private Shared Function Advise(ByVal f As Form, ByVal program As String, ByVal tape As String) As String
        f.Controls("ProgramTextBox").Text = program
        f.Controls("TapeTextBox").Text = tape
        CType(f.Controls("GoButton"), Button).PerformClick()
        Return f.Controls("MessageLabel").Text
    End Function

    <Fact>
    Public Sub RunSplitsTheProgrammeBetweenTripleAndStandardMode()
        Using f As New Video.Form1()
            f.Show()
            Assert.Equal("3倍モードで45分, 標準モードで105分録画して下さい", Advise(f, "150", "120"))
            ' Standard minutes are rounded down: (3 × 122 − 151) / 2 = 107.5.
            Assert.Equal("3倍モードで44分, 標準モードで107分録画して下さい", Advise(f, "151", "122"))
        End Using
    End Sub

End Class
