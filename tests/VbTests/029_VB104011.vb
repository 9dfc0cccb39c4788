Imports Xunit

''' <summary>
''' Checks the student-name lookup by attendance number: a number from 1 to 20 shows that student's
''' name in the label, and any other input shows one of two error boxes.
''' </summary>
Public Class VB104011Tests

    ''' <summary>
    ''' Returns the caption and text of the message box that the click raises.
    ''' </summary>
    Private Shared Function Show(ByVal f As VB104011.Form1, ByVal text As String) As String
        f.NumberTextBox.Text = text
        Return MessageBoxOf(Sub() f.GoButton.PerformClick())
    End Function

    <Fact>
    Public Sub ANumberShowsThatStudentsName()
        Using f As New VB104011.Form1()
            f.Show()
            TypeKeys(f.NumberTextBox, "3")
            PressKey(f.NumberTextBox, Keys.Enter)
            Assert.Equal("井村", f.StudentLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NumbersOutsideTheClassAndNonNumbersGetTheirErrorBoxes()
        Using f As New VB104011.Form1()
            f.Show()
            Assert.Equal("生徒名の表示: 1から20の出席番号を入力してください", Show(f, "0"))
            Assert.Equal("生徒名の表示: 1から20の出席番号を入力してください", Show(f, "21"))
            ' An eleven-digit number, too large for Integer, still gets the range message and not
            ' the number message.
            Assert.Equal("生徒名の表示: 1から20の出席番号を入力してください", Show(f, "12345678901"))
            Assert.Equal("生徒名の表示: 数値を入力してください", Show(f, "x"))
            Assert.Equal("", f.StudentLabel.Text)
        End Using
    End Sub

End Class
