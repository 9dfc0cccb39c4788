''' <summary>
''' Runs a 16-card memory matching game on the form. Cards holds a shuffled pair value from 0 to 7
''' for each slot, and the picture-box arrays show its face, its back or nothing. A click turns up
''' at most two cards and starts GameTimer. After four ticks, a match removes both cards (their
''' slots become -1); a miss turns them back and costs one of six lives. Clearing the board restarts
''' the game, while losing every life reveals all cards and leaves the board inert until Start is
''' chosen.
''' </summary>
Public Class Form1

	Private MyRandom As New Random
	''' <summary>
	''' Index of the first face-up card; -1 means no card is open.
	''' </summary>
	Private Open1 As Integer
	Private Open2 As Integer
	Private Life As Integer
	''' <summary>
	''' Ticks left before the open pair is judged; reset to 4 when the second card opens.
	''' </summary>
	Private Remain As Integer
	''' <summary>
	''' Pair value 0 to 7 per slot, or -1 once the card has been removed or revealed at game over.
	''' </summary>
	Private Cards(15) As Integer
	Private CardPictureBoxs() As System.Windows.Forms.PictureBox
	Private LifePictureBoxs() As System.Windows.Forms.PictureBox
	Private OriginalPictureBoxs() As System.Windows.Forms.PictureBox

	Public Sub New()
		MyBase.New()

		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()

		'InitializeComponent() 呼び出しの後で初期化処理を追加してください

	End Sub

	Private Sub GameStart()
		GameTimer.Enabled = False
		Open1 = -1 : Open2 = -1
		Life = 6
		For Each PictureBox As PictureBox In LifePictureBoxs
			PictureBox.Visible = True
		Next
		For Each PictureBox As PictureBox In CardPictureBoxs
			PictureBox.Image = BackPictureBox.Image
		Next

		Dim i, j, k As Integer
		For i = 0 To 15
			' Integer division gives each value twice: slots 0 and 1 get 0, slots 14 and 15 get 7.
			Cards(i) = i \ 2
		Next
		For i = 0 To 15
			j = Cards(i)
			' Swapping with any random slot moves values around without changing them, so every
			' value still appears exactly twice.
			k = MyRandom.Next(16)
			Cards(i) = Cards(k)
			Cards(k) = j
		Next
	End Sub

	Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' The click handler uses each card's Tag as its index in this array, so the order must
		' match the Tags.
		CardPictureBoxs = New PictureBox() {CardPictureBox0, CardPictureBox1, CardPictureBox2, CardPictureBox3, CardPictureBox4, CardPictureBox5, CardPictureBox6, CardPictureBox7, CardPictureBox8, CardPictureBox9, CardPictureBox10, CardPictureBox11, CardPictureBox12, CardPictureBox13, CardPictureBox14, CardPictureBox15}
		LifePictureBoxs = New PictureBox() {LifePictureBox0, LifePictureBox1, LifePictureBox2, LifePictureBox3, LifePictureBox4, LifePictureBox5}
		OriginalPictureBoxs = New PictureBox() {OriginalPictureBox0, OriginalPictureBox1, OriginalPictureBox2, OriginalPictureBox3, OriginalPictureBox4, OriginalPictureBox5, OriginalPictureBox6, OriginalPictureBox7}
		GameStart()
	End Sub

	Private Sub MixedControls_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CardPictureBox13.Click, CardPictureBox12.Click, CardPictureBox14.Click, CardPictureBox15.Click, CardPictureBox9.Click, CardPictureBox8.Click, CardPictureBox10.Click, CardPictureBox11.Click, CardPictureBox5.Click, CardPictureBox4.Click, CardPictureBox6.Click, CardPictureBox7.Click, CardPictureBox3.Click, CardPictureBox2.Click, CardPictureBox0.Click, CardPictureBox1.Click
		Dim MyNumber As Integer = CInt((CType(sender, PictureBox)).Tag)
		' Removed cards and clicks during the timer wait are ignored, so at most two cards are
		' face up.
		If Cards(MyNumber) = -1 Then
			'無視
		ElseIf GameTimer.Enabled Then
			'無視
		Else
			If Open1 = -1 Then
				Open1 = MyNumber
				CardPictureBoxs(Open1).Image = OriginalPictureBoxs(Cards(Open1)).Image
			Else
				If Open1 = MyNumber Then
					'無視するよ
				Else
					Open2 = MyNumber
					CardPictureBoxs(Open2).Image = OriginalPictureBoxs(Cards(Open2)).Image
					Remain = 4
					GameTimer.Enabled = True
				End If
			End If
		End If
	End Sub

	Public Function IsComplete() As Boolean
		Dim i As Integer
		Dim Ret As Boolean = True

		For i = 0 To 15
			If Cards(i) <> -1 Then
				Ret = False : Exit For
			End If
		Next

		Return Ret
	End Function

	Private Sub StartMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartMenuItem.Click
		GameStart()
	End Sub

	Private Sub GameTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles GameTimer.Tick
		Remain -= 1
		If Remain = 0 Then
			GameTimer.Enabled = False
			If Cards(Open1) = Cards(Open2) Then
				Cards(Open1) = -1 : Cards(Open2) = -1
				CardPictureBoxs(Open1).Image = Nothing
				CardPictureBoxs(Open2).Image = Nothing
				Open1 = -1 : Open2 = -1
				If IsComplete() Then
					MessageBox.Show("クリアおめでとう!!", "コロボックル神経衰弱", MessageBoxButtons.OK, MessageBoxIcon.Information)
					GameStart()
				Else
					'引き続き遊ぶ
				End If
			Else
				' The decrement comes before indexing, so the first miss hides LifePictureBox5 and
				' the sixth hides LifePictureBox0.
				Life -= 1 : LifePictureBoxs(Life).Visible = False
				If Life = 0 Then
					MessageBox.Show("ゲームオーバーです", "コロボックル神経衰弱", MessageBoxButtons.OK, MessageBoxIcon.Information)
					' AllOpen marks every slot -1, so later clicks do nothing until GameStart.
					AllOpen()
				Else
					CardPictureBoxs(Open1).Image = BackPictureBox.Image
					CardPictureBoxs(Open2).Image = BackPictureBox.Image
					Open1 = -1 : Open2 = -1
				End If
			End If
		Else
			'ここで何もしないのはOK
		End If
	End Sub

	Private Sub ExitMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitMenuItem.Click
		Dispose()
	End Sub

	''' <summary>
	''' Shows the face of every card still in play and marks its slot -1.
	''' </summary>
	Public Sub AllOpen()
		Dim i As Integer
		For i = 0 To 15
			If Cards(i) <> -1 Then
				CardPictureBoxs(i).Image = OriginalPictureBoxs(Cards(i)).Image
				Cards(i) = -1
			End If
		Next
	End Sub

End Class
