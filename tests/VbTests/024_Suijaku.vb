Imports System.Reflection
Imports Xunit

''' <summary>
''' Plays the memory game through the form's own controls. The tests read the hidden deal from the
''' form's non-public Cards field, then click the picture boxes CardPictureBox0 to CardPictureBox15
''' and raise GameTimer ticks by hand. Face n's image comes from OriginalPictureBoxn and the back
''' image from BackPictureBox, so every check compares image identity, not pixels. The tests count
''' ticks per pair: three ticks leave a matched pair face up and a fourth removes it, while four
''' ticks turn a mismatched pair back. Message boxes at the end of a game are caught by MessageBoxOf
''' around the tick that ends it.
''' </summary>
Public Class SuijakuTests

    ' The deal (each card's face number) is the form's own state; the test reads it to pick pairs.
    Private Shared Function Deal(ByVal f As Suijaku.Form1) As Integer()
        ' Reflection is needed because Cards is non-public. Clone hands the test its own array, so
        ' nothing done to it here changes the form's state.
        Return CType(CType(GetType(Suijaku.Form1).GetField("Cards", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), Integer()).Clone(), Integer())
    End Function

    Private Shared Function Cards(ByVal f As Suijaku.Form1) As PictureBox()
        ' Cards are looked up by name among the form's direct Controls, so index i of the result
        ' is card i of the deal.
        Return Enumerable.Range(0, 16).Select(Function(i) CType(f.Controls("CardPictureBox" & i), PictureBox)).ToArray()
    End Function

    Private Shared Function Face(ByVal f As Suijaku.Form1, ByVal n As Integer) As Image
        Return CType(f.Controls("OriginalPictureBox" & n), PictureBox).Image
    End Function

    ''' <summary>
    ''' Clicks card a, then card b; with a equal to b the same card is clicked twice.
    ''' </summary>
    Private Shared Sub Pick(ByVal f As Suijaku.Form1, ByVal a As Integer, ByVal b As Integer)
        ClickOn(Cards(f)(a))
        ClickOn(Cards(f)(b))
    End Sub

    <Fact>
    Public Sub EqualPairsAreRemovedAndTheLastPairClearsTheGame()
        Using f As New Suijaku.Form1()
            f.Show()
            ' Before any click, every card shows the back image.
            Assert.All(Cards(f), Sub(c) Assert.Same(f.BackPictureBox.Image, c.Image))
            Dim dealt = Deal(f)
            ' A proper deal holds each of the eight faces exactly twice. Face is copied out so
            ' that the lambda does not capture the loop variable.
            For n = 0 To 7
                Dim face = n
                Assert.Equal(2, dealt.Count(Function(v) v = face))
            Next
            For n = 0 To 7
                ' IndexOf and LastIndexOf give the two positions of face n: if face 3 sits at 5
                ' and 12, then a is 5 and b is 12.
                Dim a = Array.IndexOf(dealt, n)
                Dim b = Array.LastIndexOf(dealt, n)
                Pick(f, a, b)
                Tick(f.GameTimer, 3)
                Assert.Same(Face(f, n), Cards(f)(a).Image)
                Assert.Same(Face(f, n), Cards(f)(b).Image)
                ' For the first seven pairs the fourth tick empties both boxes. The eighth pair's
                ' fourth tick instead shows the clear message and turns every card to its back.
                If n < 7 Then
                    Tick(f.GameTimer)
                    Assert.Null(Cards(f)(a).Image)
                    Assert.Null(Cards(f)(b).Image)
                Else
                    Assert.Equal("コロボックル神経衰弱: クリアおめでとう!!", MessageBoxOf(Sub() Tick(f.GameTimer)))
                    Assert.All(Cards(f), Sub(c) Assert.Same(f.BackPictureBox.Image, c.Image))
                End If
            Next
        End Using
    End Sub

    <Fact>
    Public Sub EachMissCostsALifeAndTheSixthEndsTheGameShowingEveryCard()
        Using f As New Suijaku.Form1()
            f.Show()
            Dim dealt = Deal(f)
            ' This is the first card whose face differs from card 0's, so picking 0 and other is
            ' always a miss.
            Dim other = Array.FindIndex(dealt, Function(v) v <> dealt(0))
            ' Misses hide lives from the last box down. After miss m, box 6-m is hidden and box
            ' 5-m is still shown: miss 1 hides box 5 and keeps box 4.
            Dim lives = New PictureBox() {f.LifePictureBox0, f.LifePictureBox1, f.LifePictureBox2, f.LifePictureBox3, f.LifePictureBox4, f.LifePictureBox5}
            For miss = 1 To 5
                Pick(f, 0, other)
                Tick(f.GameTimer, 4)
                Assert.Same(f.BackPictureBox.Image, Cards(f)(0).Image)
                Assert.Same(f.BackPictureBox.Image, Cards(f)(other).Image)
                Assert.False(lives(6 - miss).Visible)
                Assert.True(lives(5 - miss).Visible)
            Next
            ' The sixth miss shows the game-over box on its fourth tick, and after that every card
            ' lies face up on its dealt face.
            Pick(f, 0, other)
            Assert.Equal("コロボックル神経衰弱: ゲームオーバーです", MessageBoxOf(Sub() Tick(f.GameTimer, 4)))
            For i = 0 To 15
                Assert.Same(Face(f, dealt(i)), Cards(f)(i).Image)
            Next

            ' After game over a click no longer starts the timer, and the start item restores all
            ' the backs and all six lives.
            ClickOn(Cards(f)(0))
            Assert.False(f.GameTimer.Enabled)
            f.StartMenuItem.PerformClick()
            Assert.All(Cards(f), Sub(c) Assert.Same(f.BackPictureBox.Image, c.Image))
            Assert.All(lives, Sub(l) Assert.True(l.Visible))
        End Using
    End Sub

    <Fact>
    Public Sub ClicksOnTheOpenCardARemovedCardOrDuringAPairAreIgnored()
        Using f As New Suijaku.Form1()
            f.Show()
            Dim dealt = Deal(f)
            Dim partner = Array.LastIndexOf(dealt, dealt(0))
            Dim other = Array.FindIndex(dealt, Function(v) v <> dealt(0))
            ' Third holds a face unlike both card 0's and other's.
            Dim third = Array.FindIndex(dealt, Function(v) v <> dealt(0) AndAlso v <> dealt(other))

            ' Clicking the open card again does not count as the second pick, so the timer stays
            ' off.
            Pick(f, 0, 0)
            Assert.False(f.GameTimer.Enabled)
            ' Card other completes a missed pair with card 0, so the click on third while that
            ' pair is judged leaves third face down.
            ClickOn(Cards(f)(other))
            ClickOn(Cards(f)(third))
            Assert.Same(f.BackPictureBox.Image, Cards(f)(third).Image)
            Tick(f.GameTimer, 4)

            ' Cards 0 and partner match, so four ticks remove them, and clicking the emptied box
            ' neither opens it nor starts the timer.
            Pick(f, 0, partner)
            Tick(f.GameTimer, 4)
            ClickOn(Cards(f)(0))
            Assert.Null(Cards(f)(0).Image)
            Assert.False(f.GameTimer.Enabled)
            ' A new pair still opens both faces and starts the timer.
            Pick(f, other, third)
            Assert.True(f.GameTimer.Enabled)
            Assert.Same(Face(f, dealt(other)), Cards(f)(other).Image)
            Assert.Same(Face(f, dealt(third)), Cards(f)(third).Image)

            ' The exit item closes the form, and a form shown with Show is disposed when it
            ' closes.
            f.ExitMenuItem.PerformClick()
            Assert.True(f.IsDisposed)
        End Using
    End Sub

End Class
