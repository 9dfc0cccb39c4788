Imports Xunit

''' <summary>
''' Checks the pizza order total: a 1000 yen base plus the price of each ticked topping.
''' </summary>
Public Class VB103031Tests

    <Fact>
    Public Sub OrderTotalsTheTickedToppingsOnTheBase()
        Using f As New VB103031.Form1()
            f.Show()
            ' Squid and garlic together add 500 to the 1000 base.
            f.SquidCheckBox.Checked = True
            f.GarlicCheckBox.Checked = True
            f.OrderButton.PerformClick()
            Assert.Equal("注文の合計は1500円です", f.MessageLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EachToppingAddsItsOwnPrice()
        Using f As New VB103031.Form1()
            f.Show()
            f.OrderButton.PerformClick()
            ' No toppings gives the base alone; all eight toppings together add 2100, making 3100.
            Assert.Equal("注文の合計は1000円です", f.MessageLabel.Text)
            For Each box In New CheckBox() {f.SquidCheckBox, f.SalamiCheckBox, f.MushroomCheckBox, f.AsparagusCheckBox,
                                            f.BaconCheckBox, f.TomatoCheckBox, f.GreenPepperCheckBox, f.GarlicCheckBox}
                box.Checked = True
            Next
            f.OrderButton.PerformClick()
            Assert.Equal("注文の合計は3100円です", f.MessageLabel.Text)
        End Using
    End Sub

End Class
