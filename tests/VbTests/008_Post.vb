Imports Xunit

Public Class PostTests

    ''' <summary>
    ''' Sets every input the fee depends on (weight text, kind, size and express) and then runs;
    ''' kind and size are passed as the radio buttons to check, so any combination takes one call.
    ''' </summary>
    Private Shared Sub Weigh(ByVal f As Post.Form1, ByVal grams As String, ByVal kind As RadioButton, ByVal size As RadioButton, ByVal express As Boolean)
        f.WeightTextBox.Text = grams
        kind.Checked = True
        size.Checked = True
        f.ExpressCheckBox.Checked = express
        f.GoButton.PerformClick()
    End Sub

    <Fact>
    Public Sub ExpressLetterOf300GramsCosts760Yen()
        Using f As New Post.Form1()
            f.Show()
            ' 300 g of normal standard mail with express costs 760 yen, and the hint line stays
            ' empty.
            Weigh(f, "300", f.NormalRadioButton, f.StandardRadioButton, True)
            Assert.Equal("郵便料金は760円です", f.MessageLabel1.Text)
            Assert.Equal("", f.MessageLabel2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FeesDependOnSizeUpTo50GramsAndHintAtTheCheaperWay()
        Using f As New Post.Form1()
            f.Show()
            ' At 20 g the non-standard size costs 120 yen and the standard size 80, so size
            ' changes the fee in the band up to 50 g.
            Weigh(f, "20", f.NormalRadioButton, f.NonStandardRadioButton, False)
            Assert.Equal("郵便料金は120円です", f.MessageLabel1.Text)
            Weigh(f, "20", f.NormalRadioButton, f.StandardRadioButton, False)
            Assert.Equal("郵便料金は80円です", f.MessageLabel1.Text)

            ' 600 g of normal mail costs 580 yen, and the second line suggests that a parcel may
            ' cost less.
            Weigh(f, "600", f.NormalRadioButton, f.StandardRadioButton, False)
            Assert.Equal("郵便料金は580円です", f.MessageLabel1.Text)
            Assert.Equal("小包の方が安いことがあります", f.MessageLabel2.Text)

            ' A 200 g book parcel with express costs 520 yen, and the hint now points back to
            ' normal mail.
            Weigh(f, "200", f.BookRadioButton, f.StandardRadioButton, True)
            Assert.Equal("郵便料金は520円です", f.MessageLabel1.Text)
            Assert.Equal("通常郵便の方が安いです", f.MessageLabel2.Text)

            ' A 2500 g book parcel with express costs 1050 yen and has no hint.
            Weigh(f, "2500", f.BookRadioButton, f.StandardRadioButton, True)
            Assert.Equal("郵便料金は1050円です", f.MessageLabel1.Text)
            Assert.Equal("", f.MessageLabel2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub WeightsThatCannotBeMailedGetTheirErrorTextAndNoHint()
        Using f As New Post.Form1()
            f.Show()
            ' The first call leaves a 600 g result behind, so the 0 g call shows that an error
            ' replaces the fee and also clears that hint.
            Weigh(f, "600", f.NormalRadioButton, f.StandardRadioButton, True)
            Weigh(f, "0", f.NormalRadioButton, f.StandardRadioButton, True)
            Assert.Equal("重さは0gより重くなければなりません", f.MessageLabel1.Text)
            Assert.Equal("", f.MessageLabel2.Text)

            ' 3500 g is too heavy for a book parcel, 5000 g of normal mail fits only a parcel, and
            ' 40000 g cannot be mailed at all.
            Weigh(f, "3500", f.BookRadioButton, f.StandardRadioButton, False)
            Assert.Equal("冊子小包では送れません", f.MessageLabel1.Text)
            Weigh(f, "5000", f.NormalRadioButton, f.StandardRadioButton, False)
            Assert.Equal("小包でしか送れません", f.MessageLabel1.Text)
            Weigh(f, "40000", f.BookRadioButton, f.StandardRadioButton, False)
            Assert.Equal("郵便では送れません", f.MessageLabel1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AWeightThatIsNoNumberGetsTheErrorBox()
        Using f As New Post.Form1()
            f.Show()
            ' A weight that is no number brings up a box headed with the program's title, and the
            ' fee label keeps its empty start.
            f.WeightTextBox.Text = "重い"
            Assert.Equal("郵便料金の計算: 数値を入力してください", MessageBoxOf(AddressOf f.GoButton.PerformClick))
            Assert.Equal("", f.MessageLabel1.Text)
        End Using
    End Sub

End Class
