''' <summary>
''' Computes a postage charge from the weight typed into WeightTextBox and the option controls, then
''' shows either the charge or a reason there is none. The click handler checks that the text is
''' numeric, picks one of two weight tables depending on NormalRadioButton, adds an express
''' surcharge when ExpressCheckBox is checked and a base price was found, and writes the result into
''' two labels. A Price of zero signals that ErrorMessage holds the text to display.
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化処理を追加します。

    End Sub

    ''' <summary>
    ''' Each Select Case tests its Is &lt;= limits from top to bottom, so a weight lands in the
    ''' first band whose limit it does not exceed; for example, 60 g falls in the &lt;= 100 band.
    ''' </summary>
    Private Sub GoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoButton.Click
        Dim Weight As Double
        Dim Price As Integer
        Dim ErrorMessage, Message As String

        ' IsNumeric screens out text that CDbl could not convert. On rejection the handler returns
        ' early, so both labels keep whatever they showed before.
        If IsNumeric(WeightTextBox.Text) = False Then
            MessageBox.Show("数値を入力してください", "郵便料金の計算", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Error)
            Return
        End If
  
        Weight = CDbl(WeightTextBox.Text)

        If NormalRadioButton.Checked Then 'Set normal postal charge.
            Select Case Weight
                Case Is <= 0
                    Price = 0
                    ErrorMessage = "重さは0gより重くなければなりません"
                Case Is <= 25
                    ' StandardRadioButton only matters in the two lightest bands: 30 g gives 90
                    ' when it is checked and 120 otherwise.
                    If StandardRadioButton.Checked Then
                        Price = 80
                    Else
                        Price = 120
                    End If
                Case Is <= 50
                    If StandardRadioButton.Checked Then
                        Price = 90
                    Else
                        Price = 120
                    End If
                Case Is <= 100
                    Price = 140
                Case Is <= 150
                    Price = 200
                Case Is <= 250
                    Price = 240
                Case Is <= 500
                    Price = 390
                Case Is <= 1000
                    Price = 580
                    ' Message is set only in some bands. Elsewhere it stays Nothing, so
                    ' MessageLabel2 ends up blank.
                    Message = "小包の方が安いことがあります"
                Case Is <= 2000
                    Price = 850
                    Message = "小包の方が安いことがあります"
                Case Is <= 4000
                    Price = 1150
                    Message = "小包の方が安いことがあります"
                Case Is <= 30000
                    Price = 0
                    ErrorMessage = "小包でしか送れません"
                Case Else
                    Price = 0
                    ErrorMessage = "郵便では送れません"
            End Select
            ' The Price > 0 test keeps error cases at zero. A price is only found up to 4000 g, so
            ' one of the surcharge cases always matches. For example, 300 g with express gives 390
            ' + 370 = 760.
            If Price > 0 And ExpressCheckBox.Checked Then 'Set express charge.
                Select Case Weight
                    Case Is <= 250
                        Price += 270
                    Case Is <= 1000
                        Price += 370
                    Case Is <= 4000
                        Price += 630
                End Select
            End If
        Else 'Set book-post charge.
            Select Case Weight
                Case Is <= 0
                    Price = 0
                    ErrorMessage = "重さは0gより重くなければなりません"
                ' The <= 100 and <= 150 bands both charge 180, but only the lighter band sets the
                ' hint.
                Case Is <= 100
                    Price = 180
                    Message = "通常郵便の方が安いです"
                Case Is <= 150
                    Price = 180
                Case Is <= 250
                    Price = 210
                Case Is <= 500
                    Price = 290
                Case Is <= 1000
                    Price = 340
                Case Is <= 2000
                    Price = 450
                Case Is <= 3000
                    Price = 590
                Case Is <= 4000
                    Price = 0
                    ErrorMessage = "冊子小包では送れません"
                Case Is <= 30000
                    Price = 0
                    ErrorMessage = "小包でしか送れません"
                Case Else
                    Price = 0
                    ErrorMessage = "郵便では送れません"
            End Select
            ' A price is only found up to 3000 g here. For example, 200 g with express gives 210 +
            ' 310 = 520.
            If Price > 0 And ExpressCheckBox.Checked Then
                Select Case Weight
                    Case Is <= 250
                        Price += 310
                        Message = "通常郵便の方が安いです"
                    Case Is <= 2000
                        Price += 310
                    Case Is <= 3000
                        Price += 460
                End Select
            End If
        End If

        ' Every branch that leaves Price at zero also sets ErrorMessage.
        If Price > 0 Then 'Show postal charge.
            MessageLabel1.Text = "郵便料金は" & Price & "円です"
            MessageLabel2.Text = Message
        Else 'Show error message.
            MessageLabel1.Text = ErrorMessage
            MessageLabel2.Text = ""
        End If
    End Sub

End Class
