Imports Xunit

Public Class VB104021Tests

    Private Shared Function Entries(ByVal f As VB104021.Form1) As Object()
        ' Items are copied into an array so that the order and the contents are compared together.
        Return f.MainListBox.Items.Cast(Of Object)().ToArray()
    End Function

    <Fact>
    Public Sub EntriesAreAddedChangedDeletedAndCleared()
        Using f As New VB104021.Form1()
            f.Show()
            ' The list opens with three entries, and selecting index 1 copies its text into the
            ' edit box.
            f.MainListBox.SelectedIndex = 1
            Assert.Equal("ヌマン", f.ItemTextBox.Text)

            f.ItemTextBox.Text = "カイト"
            ' Modify replaces the selected entry in place, so the changed name keeps position 1.
            f.ModifyButton.PerformClick()
            Assert.Equal(New Object() {"ウラン", "カイト", "レラ"}, Entries(f))

            f.ItemTextBox.Text = "ピリカ"
            ' Add appends at the end of the list.
            f.AddButton.PerformClick()
            Assert.Equal(New Object() {"ウラン", "カイト", "レラ", "ピリカ"}, Entries(f))

            f.MainListBox.SelectedIndex = 0
            ' Deleting index 0 removes the first entry and the rest move up.
            f.DeleteButton.PerformClick()
            Assert.Equal(New Object() {"カイト", "レラ", "ピリカ"}, Entries(f))

            ' Clear empties the list.
            f.ClearButton.PerformClick()
            Assert.Empty(Entries(f))
        End Using
    End Sub

    <Fact>
    Public Sub ChangeAndDeleteWithNothingSelectedDoNothing()
        Using f As New VB104021.Form1()
            f.Show()
            ' With no selection, index -1, Modify and Delete must leave the three starting entries
            ' untouched rather than act on some index.
            f.MainListBox.SelectedIndex = -1
            f.ItemTextBox.Text = "カイト"
            f.ModifyButton.PerformClick()
            f.DeleteButton.PerformClick()
            Assert.Equal(New Object() {"ウラン", "ヌマン", "レラ"}, Entries(f))
        End Using
    End Sub

End Class
