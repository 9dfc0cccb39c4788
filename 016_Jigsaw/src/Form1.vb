''' <summary>
''' A jigsaw puzzle that cuts the image in MainPictureBox into an XDiv by YDiv grid of PictureBox
''' pieces, each carrying its grid index in Tag, over a white outlined frame. Load builds the pieces
''' and lays them out solved, while Shuffle and Open redraw them with borders and scatter them at
''' random. A MouseDown on a piece starts a drag whose data is the piece itself: DragOver moves it,
''' keeping the grab offset stored in delta, and DragDrop snaps it when it is close and checks
''' whether the puzzle is complete. DrawCell only redraws when the border mode differs from
''' IsBorder, and CorrectPoint maps an index to its slot relative to the frame.
''' </summary>
Public Class Form1

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    'マウスをクリックした場合、それがドラッグアンドドロップの始めであればdelta(マウスダウン時の座標)にマウス座標が入り
    '移動先にてマウス座標を取得すれば、ドラッグされたイメージの原点とのずれが判る
    Private delta As Point
    ''' <summary>
    ''' Working variable for the newest piece; handlers are attached with AddHandler, so every
    ''' piece's MouseDown reaches CellPictureBox_MouseDown.
    ''' </summary>
    Private WithEvents wpic As PictureBox
    '画面を縦横にN分割する
    Private CellPictureBox() As PictureBox  'ピクチャボックスの配列
    Private XDiv As Integer                 '横に何コマ有るか
    Private YDiv As Integer                 '縦に何コマ有るか

    'WindowsPictuerBoxをコマの数分だけ作る
    Public Sub MakeCellPictureBox()
        Dim i As Integer
        ' Needs CellPictureBox already ReDim'd to XDiv*YDiv slots; filled slots are skipped, so a
        ' repeated call adds no duplicate controls.
        For i = 0 To XDiv * YDiv - 1
            If CellPictureBox(i) Is Nothing Then
                wpic = New PictureBox
                AddHandler wpic.MouseDown, AddressOf Me.CellPictureBox_MouseDown
                Controls.Add(wpic)
                CellPictureBox(i) = wpic
                wpic.Name = "PictureBoxs" & i.ToString
                ' IsComplete, Resolve and DragDrop read this index back to find where the piece
                ' belongs.
                wpic.Tag = i
            End If
        Next
    End Sub

    'コマをランダム配置する
    Public Sub Shuffle()
        Dim pic As PictureBox           'コマ分のループに使う
        Dim Rnd As System.Random = New System.Random()  '乱数
        ' Recentres the frame for the current client size before the pieces are scattered around
        ' it.
        DrawFrame()                     'フレームを描く
        ' Example: client width 800 and piece width 100 give Rnd.Next(696)+2, so X falls in
        ' 2..697, leaving a 2-pixel margin on both sides.
        For Each pic In CellPictureBox
            'フォームの大きさでランダムなpointを作る
            ' A piece larger than the form gets a range of 0 and is placed at the corner.
            pic.Location = New Point(Rnd.Next(Math.Max(ClientSize.Width - pic.Width - 4, 0)) + 2, Rnd.Next(Math.Max(ClientSize.Height - pic.Height - 4, 0)) + 2)
            pic.BringToFront()
        Next
    End Sub

    '正しい位置にあるかどうか判定する(近ければ正しい位置に張り付かせる)
    Public Sub AdjustPiece(ByVal i As Integer)
        Dim p As Point = CorrectPoint(i)
        ' Rounded straight-line distance to the slot: off by (3,4) gives 5 and snaps, while off by
        ' (6,8) gives 10 and stays put.
        Dim d As Integer = CType(Math.Sqrt((CellPictureBox(i).Left - p.X) ^ 2 + (CellPictureBox(i).Top - p.Y) ^ 2), Integer)
        If d < 10 Then
            '正解
            CellPictureBox(i).Location = p
        End If
        '全部正解したかどうかチェック
        If IsComplete() Then
            ' Drops the full outlines once solved; DrawCell returns at once if pieces are already
            ' unbordered.
            DrawCell(False)
        End If
    End Sub

    '全部正解したかどうか判定する
    '全部正解ならTrue
    Public Function IsComplete() As Boolean
        Dim pic As PictureBox
        Dim i As Integer
        Dim p As Point
        ' Starts True and returns False at the first piece out of place; exact Point equality
        ' means only snapped pieces count.
        IsComplete = True   '完成
        For Each pic In CellPictureBox
            'そのピクチャボックスが正しい位置にあるかどうか確認
            i = CType(pic.Tag, Integer)
            p = CorrectPoint(i)
            If Not p.Equals(pic.Location) Then
                IsComplete = False
                Exit Function
            End If
        Next
    End Function

    '全部正しい位置に並べる
    Public Sub Resolve()
        Dim pic As PictureBox
        Dim i As Integer
        For Each pic In CellPictureBox
            i = CType(pic.Tag, Integer)
            pic.Location = CorrectPoint(i)
            pic.BringToFront()
        Next
        DrawCell(False)
    End Sub

    ''' <summary>
    ''' Border mode last drawn by DrawCell, used to skip redundant redraws.
    ''' </summary>
    Private IsBorder As Boolean
    ''' <summary>
    ''' Callers must change IsBorder first to force a redraw in the same mode, as Load and
    ''' OpenMenuItem do.
    ''' </summary>
    Public Sub DrawCell(ByVal Border As Boolean)
        Dim Width As Integer
        Dim Height As Integer
        Dim r1 As Rectangle
        Dim g As Graphics
        Dim i1 As Integer

        If IsBorder = Border Then Exit Sub

        '分割場所を計算する
        Width = MainPictureBox.Image.Size.Width \ XDiv
        Height = MainPictureBox.Image.Size.Height \ YDiv
        r1 = New Rectangle(0, 0, Width, Height)
        'コマ分のFor文
        For i1 = 0 To XDiv * YDiv - 1
            '枠が要るなら大きさを大きくする
            If Border Then
                CellPictureBox(i1).Size = New Size(Width + 1, Height + 1)
            Else
                CellPictureBox(i1).Size = New Size(Width, Height)
            End If
            '大きさの領域のBitmapを作る
            If CellPictureBox(i1).Image IsNot Nothing Then CellPictureBox(i1).Image.Dispose()
            ' Sized after Size is set, so bordered pieces get the extra pixel that DrawRectangle
            ' needs for its right and bottom edges.
            CellPictureBox(i1).Image = New Bitmap(CellPictureBox(i1).ClientRectangle.Width, CellPictureBox(i1).ClientRectangle.Height)
            'コマに描くためのGraphicsオブジェクト作成
            g = Graphics.FromImage(CellPictureBox(i1).Image)
            '元のイメージから座標を取り出し、そこからWidth,Heightの範囲のイメージをコマに描く
            Dim r2 As Rectangle = New Rectangle(Width * (i1 Mod XDiv), Height * (i1 \ XDiv), Width, Height)
            g.DrawImage(MainPictureBox.Image, r1, r2, GraphicsUnit.Pixel)
            If Border Then
                '枠があるなら線を描く
                g.DrawRectangle(Pens.Black, New Rectangle(0, 0, Width, Height))
            Else
                ' Without borders, only top-row pieces draw a top edge and left-column pieces a
                ' left edge, so each shared edge is drawn once.
                If i1 < XDiv Then
                    g.DrawLine(Pens.Black, 0, 0, Width, 0)
                End If
                If i1 Mod XDiv = 0 Then
                    g.DrawLine(Pens.Black, 0, 0, 0, Height)
                End If
            End If

            g.Dispose()
        Next
        IsBorder = Border
    End Sub

    Private Sub ResolveMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResolveMenuItem.Click
        Resolve()               '解答
    End Sub

    Private Sub ShuffleMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShuffleMenuItem.Click
        DrawCell(True)          '枠をつける
        Shuffle()               'シャッフル
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        XDiv = 5                'X方向の分割数
        YDiv = 4                'Y方向の分割数
        ReDim CellPictureBox(XDiv * YDiv - 1)
        MakeCellPictureBox()    'WindowsPictuerBoxをコマの数分だけ作る
        DrawFrame()             'フレームを描く
        ' Set True so Resolve's DrawCell(False) passes the early exit and draws the pieces for the
        ' first time.
        IsBorder = True         'コマに枠を付ける(Shuffleで枠がなくなる)
        Resolve()               '解答

    End Sub


    Private Sub OpenMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenMenuItem.Click
        Try
            If OpenFileDialog1.ShowDialog = DialogResult.OK Then
                'オリジナル画像
                Dim picture As Image = Image.FromFile(OpenFileDialog1.FileName)
                ' Assumes MainPictureBox already holds an image; an exception here is reported by
                ' the Catch below.
                MainPictureBox.Image.Dispose()
                MainPictureBox.Image = picture
                ' Forces DrawCell(True) to redraw even if pieces are already bordered, so they
                ' pick up the new image.
                IsBorder = False    'コマに枠を付けるフラグ
                DrawCell(True)      'コマを並び替えられる状態にする
                Shuffle()           'コマをシャッフル
            End If
        Catch ex As Exception
            MessageBox.Show("ファイルの読み込みに失敗しました" & vbNewLine & ex.Message, _
                Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    'コマの正しい位置を返す
    'そうしないと正誤判定できない
    Public Function CorrectPoint(ByVal i As Integer) As Point
        Dim Width As Integer = MainPictureBox.Image.Size.Width \ XDiv   '1カラムの幅
        Dim Height As Integer = MainPictureBox.Image.Size.Height \ YDiv '1行の高さ
        Dim p As Point                                  '作業エリア
        ' Example: i = 7, Width 100, Height 80 gives (200, 80) offset by the frame's location.
        p.X = ((i Mod XDiv) * Width) + FramePictureBox.Left
        p.Y = ((i \ XDiv) * Height) + FramePictureBox.Top
        CorrectPoint = p
    End Function

    Private Sub ExitMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitMenuItem.Click
        Dispose()               '終了
    End Sub

    '枠の描画
    Public Sub DrawFrame()
        Dim g As Graphics

        'フレームの大きさ
        FramePictureBox.Width = (MainPictureBox.Image.Width \ XDiv) * XDiv + 1
        FramePictureBox.Height = (MainPictureBox.Image.Height \ YDiv) * YDiv + 1

        'フレームの位置(X)
        Dim x As Integer = ((ClientSize.Width - FramePictureBox.Width) \ 2)

        'フレームの位置(Y)
        Dim y As Integer = ((ClientSize.Height - FramePictureBox.Height) \ 2)

        ' Keeps an 8-pixel margin when the frame is larger than the client area.
        If x < 8 Then
            x = 8
        End If
        If y < 8 Then
            y = 8
        End If
        FramePictureBox.Location = New Point(x, y)

        'フレームをMainPictureBoxより1大きくして、出来たBitMapを各コマの描画により真ん中を削り取る感じ
        If FramePictureBox.Image IsNot Nothing Then FramePictureBox.Image.Dispose()
        FramePictureBox.Image = New Bitmap(FramePictureBox.ClientRectangle.Width, _
                                           FramePictureBox.ClientRectangle.Height)
        'Bitmapを図形などを描く為のGraphicsオブジェクトに変換
        g = Graphics.FromImage(FramePictureBox.Image)
        g.FillRectangle(Brushes.White, _
                         New Rectangle(0, 0, FramePictureBox.Image.Width, FramePictureBox.Image.Height))
        g.DrawRectangle(Pens.Black, _
                         New Rectangle(0, 0, FramePictureBox.Image.Width - 1, FramePictureBox.Image.Height - 1))
        g.Dispose()
    End Sub

    Private Sub Form1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragEnter
        e.Effect = DragDropEffects.Move
    End Sub

    Private Sub Form1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragDrop
        '落とされたコントロールを取得
        Dim ctrl As PictureBox = CType(e.Data.GetData(FramePictureBox.GetType()), PictureBox)
        If ctrl Is Nothing Then Exit Sub
        'deltaのxだけ移動
        ctrl.Left = e.X - PointToScreen(New Point(0, 0)).X - delta.X
        ctrl.Top = e.Y - PointToScreen(New Point(0, 0)).Y - delta.Y
        '正しい位置に近ければ張り付かせる
        AdjustPiece(CType(ctrl.Tag, Integer))
    End Sub

    Private Sub Form1_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragOver
        e.Effect = DragDropEffects.Move
        '移動中のコントロールを取得
        Dim ctrl As PictureBox = CType(e.Data.GetData(FramePictureBox.GetType()), PictureBox)
        If ctrl Is Nothing Then Exit Sub
        'deltaのxだけ移動
        ctrl.Left = e.X - PointToScreen(New Point(0, 0)).X - delta.X
        ctrl.Top = e.Y - PointToScreen(New Point(0, 0)).Y - delta.Y
    End Sub

    Private Sub CellPictureBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        '枠再描画
        DrawCell(True)
        delta.X = e.X
        delta.Y = e.Y
        CType(sender, PictureBox).BringToFront()
        ' Hands the piece to the form's drag events; positioning happens in DragOver and DragDrop,
        ' not here.
        CType(sender, PictureBox).DoDragDrop(sender, DragDropEffects.Move)
    End Sub

End Class
