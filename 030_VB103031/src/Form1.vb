''' <summary>
''' Main runs the form on an STA thread, and clicking OrderButton adds a base of 1000 to a fixed
''' amount for each checked box, then shows the total in MessageLabel.
''' </summary>
Public Class Form1
	Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()

		'**********************************************************************
		' この呼び出しは、Windows フォーム デザイナーで必要です。
		'**********************************************************************
		InitializeComponent()

	End Sub

	' メイン エントリ ポイント
	<STAThread()> _
	Public Shared Sub Main()
		System.Windows.Forms.Application.Run(New Form1)
	End Sub

	Private Sub OrderButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OrderButton.Click
		' Starts at the base amount, and each checked box adds its own amount, so checking Squid
		' and Garlic gives 1000 + 350 + 150 = 1500.
		Dim Total As Integer = 1000

		If SquidCheckBox.Checked = True Then
			Total = Total + 350
		End If

		If SalamiCheckBox.Checked = True Then
			Total = Total + 350
		End If

		If MushroomCheckBox.Checked = True Then
			Total = Total + 300
		End If

		If AsparagusCheckBox.Checked = True Then
			Total = Total + 300
		End If

		If BaconCheckBox.Checked = True Then
			Total = Total + 250
		End If

		If TomatoCheckBox.Checked = True Then
			Total = Total + 200
		End If

		If GreenPepperCheckBox.Checked = True Then
			Total = Total + 200
		End If

		If GarlicCheckBox.Checked = True Then
			Total = Total + 150
		End If

		' The & operator turns the Integer total into text for the message.
		MessageLabel.Text = "注文の合計は" & Total & "円です"

	End Sub

End Class
