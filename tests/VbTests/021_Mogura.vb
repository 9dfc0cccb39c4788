Imports System.Reflection
Imports Microsoft.Win32
Imports Xunit

Public Class MoguraTests

    ' Spelt as the program spells it: Mono shares a key's values only between equal spellings.
    Private Const KeyPath As String = "Software\\DALDELIN\\MOGURAEX"

    ' Runs a test on an empty high-score list and puts the user's own list back afterwards. The
    ' key is opened anew afterwards: under Mono the program's closing of the key closes it for
    ' every holder.
    Private Shared Sub WithOwnHighScores(ByVal body As Action)
        ' The user's values are read before they are deleted, and a name-to-value map is enough,
        ' since SetValue takes the registry kind from each value's type.
        Dim saved As Dictionary(Of String, Object)
        Using key = Registry.CurrentUser.CreateSubKey(KeyPath)
            saved = key.GetValueNames().ToDictionary(Function(n) n, Function(n) key.GetValue(n))
            ' With the key empty, the program starts without high scores, which the tests see as
            ' 0.
            Array.ForEach(key.GetValueNames(), Sub(n) key.DeleteValue(n))
        End Using
        Try
            body()
        Finally
            Using key = Registry.CurrentUser.CreateSubKey(KeyPath)
                ' Whatever the test wrote is removed first, so only the saved values are left
                ' afterwards.
                Array.ForEach(key.GetValueNames(), Sub(n) key.DeleteValue(n))
                For Each pair In saved
                    key.SetValue(pair.Key, pair.Value)
                Next
            End Using
        End Try
    End Sub

    ' Raises one Elapsed of a System.Timers.Timer on this thread, as its SynchronizingObject would.
    Private Shared Sub Elapse(ByVal clock As Timers.Timer)
        ' The handler delegate sits in a private field that is found by its type, not its name,
        ' taking the first field of that type.
        Dim handlers = GetType(Timers.Timer).GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).First(Function(fi) fi.FieldType Is GetType(Timers.ElapsedEventHandler))
        ' The event args are Nothing, so this serves only handlers that do not read them; with no
        ' handler attached the field is Nothing and the call throws.
        CType(handlers.GetValue(clock), Timers.ElapsedEventHandler).Invoke(clock, Nothing)
    End Sub

    Private Shared Function Holes(ByVal f As Mogura.MoguraForm) As PictureBox()
        ' The holes are found by name, HolePictureBox0 to HolePictureBox15.
        Return Enumerable.Range(0, 16).Select(Function(i) CType(f.Controls("HolePictureBox" & i), PictureBox)).ToArray()
    End Function

    ' Starts a game and takes its timer over, so the test decides when it ticks.
    Private Shared Sub Start(ByVal f As Mogura.MoguraForm)
        f.StartMenuItem.PerformClick()
        Assert.True(f.GameTimer.Enabled)
        ' With the timer switched off, only Elapse moves the game on.
        f.GameTimer.Enabled = False
    End Sub

    ' Ticks until one of the pictures shows in a hole, and returns that hole.
    Private Shared Function WaitFor(ByVal f As Mogura.MoguraForm, ByVal ParamArray pictures() As PictureBox) As PictureBox
        ' Up to 5000 ticks give a rising picture its chance, and the test fails with its own
        ' message if none appears.
        For i = 1 To 5000
            Elapse(f.GameTimer)
            ' Images are compared by reference, so a hole matches only when it shows the very
            ' image of one of the given source boxes.
            Dim hole = Holes(f).FirstOrDefault(Function(h) pictures.Any(Function(p) p.Image Is h.Image))
            If hole IsNot Nothing Then Return hole
        Next
        Throw New Xunit.Sdk.XunitException("nothing rose")
    End Function

    Private Shared Sub HitAMole(ByVal f As Mogura.MoguraForm)
        ClickOn(WaitFor(f, f.BadMogPictureBox0, f.BadMogPictureBox1, f.BadMogPictureBox2))
        ' The hit counts only on the next tick, as the first test shows.
        Elapse(f.GameTimer)
    End Sub

    ' Ends the game now, and handles the game-over and ranking windows it opens with the steps.
    Private Shared Sub TimeOut(ByVal f As Mogura.MoguraForm, ByVal ParamArray steps() As Action(Of Form))
        ' Setting the private LimitDateTime to now makes the next tick find the time is up.
        GetType(Mogura.MoguraForm).GetField("LimitDateTime", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, Date.Now)
        Dim handled As New List(Of Form)
        ' A Windows Forms timer ticks through the message loop, which keeps running while the
        ' windows opened by the time-out are shown, so it can reach and close them.
        Dim helper As New Timer() With {.Interval = 50}
        AddHandler helper.Tick,
            Sub()
                For Each shown As Form In Application.OpenForms
                    ' Each visible form other than the game is handled once, and the n-th window
                    ' to appear gets the n-th step.
                    If shown IsNot f AndAlso shown.Visible AndAlso Not handled.Contains(shown) Then
                        handled.Add(shown)
                        ' A window beyond the number of steps would index past the array and throw
                        ' inside the tick.
                        steps(handled.Count - 1)(shown)
                        ' Handling one window per tick keeps the steps in the order the windows
                        ' appear.
                        Exit For
                    End If
                Next
            End Sub
        helper.Start()
        Try
            Elapse(f.GameTimer)
        Finally
            ' The helper is disposed even if the tick throws, so it cannot act on windows in later
            ' tests.
            helper.Dispose()
        End Try
        ' Every step must have met its window, and the game form must be enabled again once the
        ' windows are gone.
        Assert.Equal(steps.Length, handled.Count)
        Assert.True(f.Enabled)
    End Sub

    <Fact>
    Public Sub StartRunsAGameWhereAMoleScoresTenAndAGirlLosesFortyOnTheNextTick()
        WithOwnHighScores(
            Sub()
                Using f As New Mogura.MoguraForm()
                    f.Show()
                    Start(f)
                    ' During a game, Start and Rank are disabled and Break is enabled.
                    Assert.False(f.StartMenuItem.Enabled Or f.RankMenuItem.Enabled)
                    Assert.True(f.BreakMenuItem.Enabled)
                    Dim mole = WaitFor(f, f.BadMogPictureBox0, f.BadMogPictureBox1, f.BadMogPictureBox2)
                    ' When the first mole appears, the time label must still read between 50 and
                    ' 59.
                    Assert.InRange(CInt(f.TimeLabel.Text), 50, 59)
                    ClickOn(mole)
                    ' The click alone leaves the score at 0; the next tick adds 10 and shows the
                    ' hit picture in that hole.
                    Assert.Equal("0", f.ScoreLabel.Text)
                    Elapse(f.GameTimer)
                    Assert.Equal("10", f.ScoreLabel.Text)
                    Assert.Same(f.BadMogPictureBox3.Image, mole.Image)
                    ' Clicking the mole again after the hit adds nothing.
                    ClickOn(mole)
                    Elapse(f.GameTimer)
                    Assert.Equal("10", f.ScoreLabel.Text)

                    ' Hitting a girl takes off 40, so 10 − 40 leaves −30.
                    ClickOn(WaitFor(f, f.GoodMogPictureBox0, f.GoodMogPictureBox1, f.GoodMogPictureBox2))
                    Elapse(f.GameTimer)
                    Assert.Equal("-30", f.ScoreLabel.Text)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub BreakStopsTheGameAndClearsTheHoles()
        WithOwnHighScores(
            Sub()
                Using f As New Mogura.MoguraForm()
                    f.Show()
                    Start(f)
                    ' After a picture rises, the timer is turned back on so that Break has a
                    ' running timer to stop.
                    WaitFor(f, f.BadMogPictureBox0, f.GoodMogPictureBox0)
                    f.GameTimer.Enabled = True
                    f.BreakMenuItem.PerformClick()
                    Assert.False(f.GameTimer.Enabled)
                    ' Break puts the empty-hole image back in every hole and restores the menus.
                    Assert.All(Holes(f), Sub(h) Assert.Same(f.HoleSourcePictureBox.Image, h.Image))
                    Assert.True(f.StartMenuItem.Enabled And f.RankMenuItem.Enabled)
                    Assert.False(f.BreakMenuItem.Enabled)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub TimeOutRanksTheScoreAndTheRegistryKeepsTheBestForTheNextStart()
        WithOwnHighScores(
            Sub()
                Using f As New Mogura.MoguraForm()
                    f.Show()
                    ' The registry was emptied, so the high score starts at 0.
                    Assert.Equal("0", f.HighScoreLabel.Text)

                    ' A new best: the high-score picture blinks, and the name goes on the first row.
                    Start(f)
                    HitAMole(f)
                    TimeOut(f,
                        Sub(over)
                            Dim o = CType(over, Mogura.OverForm)
                            ' For a new best, the high picture blinks and the rank picture stays
                            ' hidden; the blink timer is stopped and elapsed once by hand to see
                            ' the toggle.
                            Assert.False(o.RankPictureBox.Visible)
                            Assert.True(o.BlinkTimer.Enabled)
                            o.BlinkTimer.Enabled = False
                            Dim shown = o.HighPictureBox.Visible
                            Elapse(o.BlinkTimer)
                            Assert.NotEqual(shown, o.HighPictureBox.Visible)
                            o.OKButton.PerformClick()
                        End Sub,
                        Sub(rank)
                            Dim r = CType(rank, Mogura.RankForm)
                            Assert.True(r.NameTextBox.Visible)
                            ' The new best places the name box on the first row, at top 72; the
                            ' tie that follows lands one row lower, at 104.
                            Assert.Equal(72, r.NameTextBox.Top)
                            TypeKeys(r.NameTextBox, "Kaito")
                            r.GoButton.PerformClick()
                        End Sub)
                    ' Once the ranking closes, the main window shows the new best and its menus
                    ' are back.
                    Assert.Equal("10", f.HighScoreLabel.Text)
                    Assert.True(f.StartMenuItem.Enabled And f.RankMenuItem.Enabled)

                    ' The same score again ranks below it: the rank picture blinks.
                    Start(f)
                    HitAMole(f)
                    TimeOut(f,
                        Sub(over)
                            Dim o = CType(over, Mogura.OverForm)
                            ' A tie with the best does not count as a new best, so the high
                            ' picture stays hidden.
                            Assert.False(o.HighPictureBox.Visible)
                            o.BlinkTimer.Enabled = False
                            Dim shown = o.RankPictureBox.Visible
                            Elapse(o.BlinkTimer)
                            Assert.NotEqual(shown, o.RankPictureBox.Visible)
                            o.OKButton.PerformClick()
                        End Sub,
                        Sub(rank)
                            Assert.Equal(104, CType(rank, Mogura.RankForm).NameTextBox.Top)
                            CType(rank, Mogura.RankForm).GoButton.PerformClick()
                        End Sub)

                    ' No points: nothing blinks and no name is asked.
                    Start(f)
                    ' With no points only the game-over window appears, so one step is passed and
                    ' no ranking opens.
                    TimeOut(f,
                        Sub(over)
                            Dim o = CType(over, Mogura.OverForm)
                            Assert.False(o.BlinkTimer.Enabled Or o.HighPictureBox.Visible Or o.RankPictureBox.Visible)
                            o.OKButton.PerformClick()
                        End Sub)
                End Using

                ' A new form reads the best score back from the registry.
                Using again As New Mogura.MoguraForm()
                    again.Show()
                    Assert.Equal("10", again.HighScoreLabel.Text)
                    ShowRanking(again)
                    ' Exit closes and disposes the game form.
                    again.ExitMenuItem.PerformClick()
                    Assert.True(again.IsDisposed)
                End Using
            End Sub)
    End Sub

    ' ランキング shows the five best without a name box.
    Private Shared Sub ShowRanking(ByVal f As Mogura.MoguraForm)
        Dim seen As Mogura.RankForm = Nothing
        Dim helper As New Timer() With {.Interval = 50}
        AddHandler helper.Tick,
            Sub()
                ' Each tick looks for a visible ranking window, checks the first one found, stops
                ' the helper and closes the window.
                seen = Application.OpenForms.OfType(Of Mogura.RankForm)().FirstOrDefault(Function(r) r.Visible)
                If seen Is Nothing Then Return
                helper.Stop()
                Assert.False(seen.NameTextBox.Visible)
                ' Rows 0 and 1 both hold 10 points, the named run first and the unnamed tie
                ' second, and row 4 holds 0 points.
                Assert.Equal(New String() {"10点", "Kaito", "10点", "", "0点"},
                             New String() {seen.ScoreLabel0.Text, seen.NameLabel0.Text, seen.ScoreLabel1.Text, seen.NameLabel1.Text, seen.ScoreLabel4.Text})
                seen.GoButton.PerformClick()
            End Sub
        helper.Start()
        Try
            f.RankMenuItem.PerformClick()
        Finally
            helper.Dispose()
        End Try
        ' seen is set only inside the tick, so Nothing here means the ranking never showed.
        Assert.NotNull(seen)
        Assert.True(f.Enabled)
    End Sub

End Class
