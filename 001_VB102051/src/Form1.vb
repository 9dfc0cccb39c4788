''' <summary>
''' Shows a window whose button copies the text box's contents into the message label.
''' </summary>
Public Class Form1

    Public Shared Sub Main()
        ' Runs the message loop until this form closes.
        System.Windows.Forms.Application.Run(New Form1)
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub GoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoButton.Click
        Me.MessageLabel.Text = InputTextBox.Text
    End Sub
End Class
