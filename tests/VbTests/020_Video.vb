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
            ' A programme that fits the tape is all standard; one longer than three tapes does not fit.
            Assert.Equal("3倍モードで0分, 標準モードで60分録画して下さい", Advise(f, "60", "120"))
            Assert.Equal("テープの長さが足りません", Advise(f, "400", "120"))
            Assert.Equal("数値を入力してください", Advise(f, "", "120"))
        End Using
    End Sub

End Class
