Imports Xunit

Public Class VB104031Tests

    <Fact>
    Public Sub AddOrEnterPutsTheTypedTextIntoTheList()
        Using f As New VB104031.Form1()
            f.Show()
            ' The first entry goes in by the Add button and the second by Enter in the combo box,
            ' so both routes must append, in order, without dropping either.
            f.MainComboBox.Text = "ウラン"
            f.AddButton.PerformClick()
            f.MainComboBox.Text = "レラ"
            PressKey(f.MainComboBox, Keys.Enter)
            Assert.Equal(New Object() {"ウラン", "レラ"}, f.MainComboBox.Items.Cast(Of Object)().ToArray())
        End Using
    End Sub

End Class
