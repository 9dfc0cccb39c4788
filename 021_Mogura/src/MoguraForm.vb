' Runs a 60-second whack-a-mole game on a 480x256 form with 16 holes, each driven by an integer
' state that GameTimer advances once per tick and that clicks push into hit states. GameStart
' resets the holes, score and deadline and starts the timer. Each tick scales the chances of
' figures appearing and retreating by the time left. At the deadline, GameOverProcess stops play,
' inserts the score into the five-entry HighScores table and saves it under a current-user
' registry key, which is read once at load.
Option Explicit On 


Public Class MoguraForm
    Inherits System.Windows.Forms.Form


 ''' <summary>
 ''' One high-score entry; HighScores holds five of these, with index 0 the best.
 ''' </summary>
 Structure Rank
  Dim Score As Integer
  Dim Name As String
 End Structure

    Private Score As Integer    'スコア
    Private StartDateTime As Date    'スタート時刻
    Private LimitDateTime As Date    '終了時刻

    Private HolePictureBoxs() As System.Windows.Forms.PictureBox    '穴のピクチャーボックス
    Private SourcePictureBoxs() As System.Windows.Forms.PictureBox  '穴のコピー元ボックス
    ''' <summary>
    ''' Per-hole state: 0 empty, 1-3 a mole rising to fully up at 3, 5-7 the other figure the same
    ''' way, 12-15 and 17-20 hit animations counting down, and 11 and 16 returning the hole to 0.
    ''' </summary>
    Private HoleState(15) As Integer    '穴の状態
    ''' <summary>
    ''' +1 while a figure rises, -1 once it sinks; only used for states 1, 2, 5 and 6.
    ''' </summary>
    Private Direction(15) As Integer    '穴の状態の遷移方向

    Private MyRandom As New System.Random

    Public HighScores(4) As Rank    'ハイスコア

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'メイン
  <STAThread()> Public Shared Sub Main()
    System.Windows.Forms.Application.Run(New MoguraForm())
  End Sub


    '初期化（内部処理）
 Public Sub GameStart()
     
  ' initimages indexes HolePictureBoxs, so MoguraForm_Load must have filled that array before a
  ' game starts.
  initimages()
  'データの初期化
        Score = 0
        ScoreLabel.Text = Score
  StartDateTime = Date.Now
  LimitDateTime = StartDateTime.AddSeconds(60)
		'メニュー
        RankMenuItem.Enabled = False
  BreakMenuItem.Enabled = True
  StartMenuItem.Enabled = False

		GameTimer.Enabled = True    'タイマー起動

 End Sub

    '穴イメージの初期化
 Public Sub initimages()
  Dim i As Integer
  For i = 0 To 15
   HolePictureBoxs(i).Image = HoleSourcePictureBox.Image
   HoleState(i) = 0
  Next I
 End Sub

  Private Sub MoguraForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		'クライアントサイズを設定
		Dim ww As Integer = Me.Width - Me.ClientSize.Width
		' Adds the border and title thickness back so the client area is exactly 480x256.
		Me.Width = 480 + ww
		Dim hh As Integer = Me.Height - Me.ClientSize.Height
		Me.Height = 256 + hh

        ReadHighScores()    'スコア読み込み

        ' Array position is the hole index shared with HoleState and Direction.
        HolePictureBoxs = New System.Windows.Forms.PictureBox() {HolePictureBox0, HolePictureBox1, HolePictureBox2, HolePictureBox3, HolePictureBox4, HolePictureBox5, HolePictureBox6, HolePictureBox7, HolePictureBox8, HolePictureBox9, HolePictureBox10, HolePictureBox11, HolePictureBox12, HolePictureBox13, HolePictureBox14, HolePictureBox15}

        ' Indexed directly by HoleState 0-7: both 0 and 4 show the empty hole, 1-3 the bad-mole
        ' frames and 5-7 the good frames.
        SourcePictureBoxs = New System.Windows.Forms.PictureBox() {HoleSourcePictureBox, BadMogPictureBox0, BadMogPictureBox1, BadMogPictureBox2, HoleSourcePictureBox, GoodMogPictureBox0, GoodMogPictureBox1, GoodMogPictureBox2, BadMogPictureBox3, GoodMogPictureBox3}

        HighScoreLabel.Text = HighScores(0).Score
    End Sub


    '中断
    Private Sub BreakMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BreakMenuItem.Click
        ' The timer is stopped before the reset so no tick redraws a figure; the score of an
        ' aborted game is never ranked.
        GameTimer.Enabled = False
        initimages()
        StartMenuItem.Enabled = True
        BreakMenuItem.Enabled = False
        RankMenuItem.Enabled = True
    End Sub

    '終了
    Private Sub ExitMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitMenuItem.Click
        ' Disposing the main form closes it, which ends Application.Run in Main.
        Dispose()
    End Sub

    '出ているもぐら／ガールの数を数えて返す(True=モグラ、False=ガール)
    Function MogCount(ByVal kind As Boolean) As Integer
        Dim a, b As Integer, t As Integer = 0
        ' In this single-line If both assignments before Else belong to Then; True counts states
        ' 1-3, False counts 5-7, and hit states are not counted.
        If kind Then b = 1 : a = 3 Else b = 5 : a = 7
        For i As Integer = 0 To 15
            If HoleState(i) >= b And HoleState(i) <= a Then
                t = t + 1
            End If
        Next i
        Return t
    End Function

    'タイマ処理
 Private Sub GameTimer_Elapsed(ByVal sender As System.Object, ByVal e As System.Timers.ElapsedEventArgs) Handles GameTimer.Elapsed
     
  '残り時間を計算
  Dim t As Integer
  t = System.DateTime.Compare(LimitDateTime, Date.Now)
  If t <= 0 Then

   GameTimer.Enabled = False

   GameOverProcess()

  Else
  	
   Dim adddown, addup, limit As Integer
   t = DisplayTime()
   ' Example: 59 seconds left gives 6 - 5 = limit 1; 5 seconds left gives limit 6, so difficulty
   ' rises every ten seconds.
   limit = 6 - (t \ 10)
                Dim randd = Math.Sqrt(limit * 3) * 0.015 ' モグラが出る確率
                Dim randu = Math.Sqrt(limit * 3) * 0.008 ' ガールが出る確率
                ' Assigning to Integer rounds: limit 1 allows 2 moles and 2 girls, limit 6 allows
                ' 5 moles (4.83) and 3 girls (2.76).
                adddown = Math.Sqrt(limit ^ 1.5) + 1  ' モグラが同時に出ることのできる穴数
                addup = (Math.Sqrt(limit) + 1) * 0.8 ' ガールが同時に出ることのできる穴数
                Dim randa = Math.Sqrt(limit / 2) * 0.3 'モグラが逃げる確率

   For t = 0 To 15

    Dim IsError As Boolean
    IsError = False

    ' IsError is set whenever the state did not change visibly, so the image update below is
    ' skipped.
    Select Case HoleState(t)
     Case 0
      If MyRandom.NextDouble < randd And MogCount(True) < adddown Then
       HoleState(t) = 1
       Direction(t) = 1
       ElseIf MyRandom.NextDouble < randu And MogCount(True) < adddown And MogCount(False) < addup Then
       HoleState(t) = 5
       Direction(t) = 1
      Else
       IsError = True
      End If
     Case 1, 2, 5, 6
      HoleState(t) += Direction(t)
      ' State 4 is reached only by a girl sinking from 5, so it means empty; a sinking mole goes
      ' from 1 to 0 directly.
      If HoleState(t) = 4 Then
       HoleState(t) = 0
      End If
     Case 3, 7
      ' A fully raised figure stays until this random draw succeeds, then turns around and starts
      ' sinking.
      If MyRandom.NextDouble < randa Then
       Direction(t) = -1
       HoleState(t) -= 1
      Else
       IsError = True
      End If
     ' Points are applied once, as the state leaves 15 or 20; the click handler ignores 12-20, so
     ' repeated clicks on a hit hole add nothing.
     Case 15
      Score = Score + 10
      DisplayScore()
      HoleState(t) -= 1
     Case 20
      Score = Score - 40
      DisplayScore()
      HoleState(t) -= 1
     Case Else
            ' States 12-14 and 17-19 count down without a redraw, keeping the hit image; for
            ' example a hit mole goes 15, 14, 13, 12, 11, then 0, showing the empty hole again.
            If (HoleState(t) <> 11) And (HoleState(t) <> 16) Then
                HoleState(t) -= 1
                IsError = True
            Else
                HoleState(t) = 0
            End If

    End Select
    If Not IsError Then
     Select Case HoleState(t)
      Case 0, 1, 2, 3, 4, 5, 6, 7
       HolePictureBoxs(t).Image = SourcePictureBoxs(HoleState(t)).Image
      Case 12, 13, 14, 15
       HolePictureBoxs(t).Image = BadMogPictureBox3.Image
      Case 17, 18, 19, 20
       HolePictureBoxs(t).Image = GoodMogPictureBox3.Image
     End Select
    End If
   Next
  End If
 End Sub

 '残りの制限時間を表示して返す
 Function DisplayTime() As Integer
  Dim t As Integer
  ' Floors the remaining seconds, e.g. 59.4 gives 59.
  t = Math.Floor(LimitDateTime.Subtract(Date.Now).TotalSeconds)
  TimeLabel.Text = t
  Return t
 End Function

 'スコアを表示
 Sub DisplayScore()
  ScoreLabel.Text = Score
 End Sub

 Private Sub StartMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartMenuItem.Click
  GameStart()
 End Sub


  Private Sub HolePictureBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HolePictureBox0.Click, HolePictureBox1.Click, HolePictureBox2.Click, HolePictureBox3.Click, HolePictureBox4.Click, HolePictureBox5.Click, HolePictureBox6.Click, HolePictureBox7.Click, HolePictureBox8.Click, HolePictureBox9.Click, HolePictureBox10.Click, HolePictureBox11.Click, HolePictureBox12.Click, HolePictureBox13.Click, HolePictureBox14.Click, HolePictureBox15.Click
    ' The hole index comes from the box's Tag, so each Tag must hold that box's position in
    ' HolePictureBoxs.
    Dim t As Integer = CType(CType(sender, PictureBox).Tag, Integer)

    Select Case HoleState(t)
     Case 1, 2, 3
      HoleState(t) = 15
     Case 5, 6, 7
      HoleState(t) = 20
    End Select
   End Sub


    'ゲームオーバー処理
    Public Sub GameOverProcess()
        Dim formOver As New OverForm   'オーバーフォーム設定
        initimages()    '穴初期化
        ' The mode is chosen before insertion: 1 for a new best, 2 for entering the table, 0
        ' otherwise.
        If Score > HighScores(0).Score Then
            formOver.Mode = 1
            HighScoreLabel.Text = Score
        ElseIf Score > HighScores(4).Score Then
            formOver.Mode = 2
        Else
            formOver.Mode = 0
        End If
        formOver.ShowDialog(Me)

        Dim p As Integer
        If Score > HighScores(4).Score Then
            ' p becomes the first slot the score beats; ties keep the older entry above. Example:
            ' 100,80,60,40,20 with 70 gives p=2, and the shift below makes 100,80,70,60,40.
            For p = 0 To 4
                If Score > HighScores(p).Score Then
                    Exit For
                End If
            Next p
            Dim q As Integer
            For q = 4 To p + 1 Step -1
                HighScores(q) = HighScores(q - 1)
            Next q
            HighScores(p).Score = Score
            HighScores(p).Name = ""

            Dim formRank As New RankForm
            formRank.Position = p
            formRank.Mode = True
            formRank.ShowDialog(Me)
            WriteHighScores()
        End If
        'メニュー
        RankMenuItem.Enabled = True
        BreakMenuItem.Enabled = False
        StartMenuItem.Enabled = True

    End Sub

    'ハイスコア読み込み
    Public Sub ReadHighScores()
        Try
            Dim items As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\\DALDELIN\\MOGURAEX")
            ' With no key yet, every entry defaults to zero and the default name.
            If items Is Nothing Then
                For i As Integer = 0 To 4
                    HighScores(i).Score = 0
                    HighScores(i).Name = "名無しの権兵衛"
                Next i
            Else
                For i As Integer = 0 To 4
                    ' GetValue returns the stored value or the string default, which is converted
                    ' implicitly to Integer.
                    HighScores(i).Score = items.GetValue("Score" & i, "0")
                    HighScores(i).Name = items.GetValue("Name" & i, "名無しの権兵衛")
                Next i
                items.Close()
            End If
        Catch
            ' On failure, entries not yet read keep whatever they held.
            System.Windows.Forms.MessageBox.Show("ハイスコアの読み出しに失敗しました", "もぐらたたき", _
                                System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    'ハイスコア書き込み
    Public Sub WriteHighScores()
        Try
            ' CreateSubKey opens the key if it exists or creates it, the same path ReadHighScores
            ' opens.
            Dim items As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\\DALDELIN\\MOGURAEX")
            For i As Integer = 0 To 4
                items.SetValue("Score" & i, HighScores(i).Score)
                items.SetValue("Name" & i, HighScores(i).Name)
            Next i
            items.Close()
        Catch
            System.Windows.Forms.MessageBox.Show("ハイスコアの記録に失敗しました", "もぐらたたき", _
                                System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    'ハイスコア見る
    Private Sub RankMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RankMenuItem.Click
        Dim form As New RankForm()
        form.Mode = False
        form.ShowDialog(Me)
    End Sub


  
End Class
