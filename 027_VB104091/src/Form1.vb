''' <summary>
''' Form1 の概要の説明です。
''' </summary>
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' アプリケーションのメイン エントリ ポイントです。
	''' </summary>
	<STAThread()> Public Shared Sub Main()
		' Starts the Windows Forms message loop with a new Form1; Windows Forms needs the
		' single-threaded apartment that STAThread sets.
		Application.Run(New Form1())
	End Sub

	Public Sub New()
		'
		' Windows フォーム デザイナ サポートに必要です。
		'
		InitializeComponent()
	End Sub

	''' <summary>
	''' Shows TantoPictureBox's image in Koro1PictureBox and checks only this item; the Imeru and
	''' Upun handlers do the same, so the three items act as a radio group.
	''' </summary>
	Private Sub TantoMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TantoMenuItem.Click
		Koro1PictureBox.Image = TantoPictureBox.Image
		TantoMenuItem.Checked = True
		ImeruMenuItem.Checked = False
		UpunMenuItem.Checked = False
		' With cloning on, Koro2PictureBox mirrors the new choice; with it off, Koro2PictureBox is
		' left as is.
		If CloneMenuItem.Checked = True Then
			Koro2PictureBox.Image = Koro1PictureBox.Image
		End If

	End Sub

	Private Sub ImeruMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImeruMenuItem.Click
		Koro1PictureBox.Image = ImeruPictureBox.Image
		TantoMenuItem.Checked = False
		ImeruMenuItem.Checked = True
		UpunMenuItem.Checked = False
		If CloneMenuItem.Checked = True Then
			Koro2PictureBox.Image = Koro1PictureBox.Image
		End If

	End Sub

	Private Sub UpunMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpunMenuItem.Click
		Koro1PictureBox.Image = UpunPictureBox.Image
		TantoMenuItem.Checked = False
		ImeruMenuItem.Checked = False
		UpunMenuItem.Checked = True
		If CloneMenuItem.Checked = True Then
			Koro2PictureBox.Image = Koro1PictureBox.Image
		End If

	End Sub

	Private Sub CloneMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloneMenuItem.Click
		' Flips the check in code, then syncs Koro2PictureBox: on copies Koro1PictureBox's current
		' image, off clears it.
		CloneMenuItem.Checked = Not CloneMenuItem.Checked
		If CloneMenuItem.Checked = True Then
			Koro2PictureBox.Image = Koro1PictureBox.Image
		Else
			Koro2PictureBox.Image = Nothing
		End If

	End Sub

End Class
