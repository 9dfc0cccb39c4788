''' <summary>
''' Starts the program by running a message loop around a new Form1, returning when the form closes.
''' </summary>
Public Class Form1

    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New Form1)
    End Sub

#Region " Windows Form 設計工具產生的程式碼 "

    Public Sub New()
        MyBase.New()

        '此為 Windows Form 設計工具所需的呼叫。
        InitializeComponent()

    End Sub

#End Region

End Class
