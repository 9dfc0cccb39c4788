Partial Public Class Form1

#Region " Windows フォーム デザイナーで生成されたコード "

	'**********************************************************************
	' Windows フォーム デザイナーで必要です。
	'**********************************************************************
	Private components As System.ComponentModel.Container

	'**********************************************************************
	' Dispose() はオーバーライドされています。コンポーネントのリストを消去するため、
	' Windows フォーム デザイナーで必要です。コードの変更には Windows フォーム 
	' デザイナーを使用してください。
	' コード エディタを使って変更しないでください。
	'**********************************************************************
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	Friend WithEvents MessageLabel As System.Windows.Forms.Label
	Friend WithEvents OrderButton As System.Windows.Forms.Button
	Friend WithEvents BaconCheckBox As System.Windows.Forms.CheckBox
	Friend WithEvents GarlicCheckBox As System.Windows.Forms.CheckBox
	Friend WithEvents SalamiCheckBox As System.Windows.Forms.CheckBox
	Friend WithEvents MushroomCheckBox As System.Windows.Forms.CheckBox
	Friend WithEvents SquidCheckBox As System.Windows.Forms.CheckBox
	Friend WithEvents GreenPepperCheckBox As System.Windows.Forms.CheckBox
	Friend WithEvents AsparagusCheckBox As System.Windows.Forms.CheckBox
	Friend WithEvents TomatoCheckBox As System.Windows.Forms.CheckBox

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.BaconCheckBox = New System.Windows.Forms.CheckBox
		Me.GarlicCheckBox = New System.Windows.Forms.CheckBox
		Me.SalamiCheckBox = New System.Windows.Forms.CheckBox
		Me.MushroomCheckBox = New System.Windows.Forms.CheckBox
		Me.OrderButton = New System.Windows.Forms.Button
		Me.SquidCheckBox = New System.Windows.Forms.CheckBox
		Me.MessageLabel = New System.Windows.Forms.Label
		Me.GreenPepperCheckBox = New System.Windows.Forms.CheckBox
		Me.AsparagusCheckBox = New System.Windows.Forms.CheckBox
		Me.TomatoCheckBox = New System.Windows.Forms.CheckBox
		Me.SuspendLayout()
		'
		'BaconCheckBox
		'
		Me.BaconCheckBox.Location = New System.Drawing.Point(144, 16)
		Me.BaconCheckBox.Name = "BaconCheckBox"
		Me.BaconCheckBox.TabIndex = 1
		Me.BaconCheckBox.Tag = "ベーコン"
		Me.BaconCheckBox.Text = "ベーコン"
		'
		'GarlicCheckBox
		'
		Me.GarlicCheckBox.Location = New System.Drawing.Point(144, 112)
		Me.GarlicCheckBox.Name = "GarlicCheckBox"
		Me.GarlicCheckBox.TabIndex = 1
		Me.GarlicCheckBox.Text = "ガーリック"
		'
		'SalamiCheckBox
		'
		Me.SalamiCheckBox.Location = New System.Drawing.Point(24, 48)
		Me.SalamiCheckBox.Name = "SalamiCheckBox"
		Me.SalamiCheckBox.TabIndex = 1
		Me.SalamiCheckBox.Tag = "　　　　　　　　　　　"
		Me.SalamiCheckBox.Text = "サラミ"
		'
		'MushroomCheckBox
		'
		Me.MushroomCheckBox.Location = New System.Drawing.Point(24, 80)
		Me.MushroomCheckBox.Name = "MushroomCheckBox"
		Me.MushroomCheckBox.TabIndex = 1
		Me.MushroomCheckBox.Text = "マッシュルーム"
		'
		'OrderButton
		'
		Me.OrderButton.Location = New System.Drawing.Point(88, 184)
		Me.OrderButton.Name = "OrderButton"
		Me.OrderButton.TabIndex = 3
		Me.OrderButton.Text = "注文"
		'
		'SquidCheckBox
		'
		Me.SquidCheckBox.Location = New System.Drawing.Point(24, 16)
		Me.SquidCheckBox.Name = "SquidCheckBox"
		Me.SquidCheckBox.TabIndex = 0
		Me.SquidCheckBox.Text = "イカ"
		'
		'MessageLabel
		'
		Me.MessageLabel.AutoSize = True
		Me.MessageLabel.Location = New System.Drawing.Point(24, 152)
		Me.MessageLabel.Name = "MessageLabel"
		Me.MessageLabel.Size = New System.Drawing.Size(0, 12)
		Me.MessageLabel.TabIndex = 2
		'
		'GreenPepperCheckBox
		'
		Me.GreenPepperCheckBox.Location = New System.Drawing.Point(144, 80)
		Me.GreenPepperCheckBox.Name = "GreenPepperCheckBox"
		Me.GreenPepperCheckBox.TabIndex = 1
		Me.GreenPepperCheckBox.Text = "ピーマン"
		'
		'AsparagusCheckBox
		'
		Me.AsparagusCheckBox.Location = New System.Drawing.Point(24, 112)
		Me.AsparagusCheckBox.Name = "AsparagusCheckBox"
		Me.AsparagusCheckBox.TabIndex = 1
		Me.AsparagusCheckBox.Text = "グリーンアスパラ"
		'
		'TomatoCheckBox
		'
		Me.TomatoCheckBox.Location = New System.Drawing.Point(144, 48)
		Me.TomatoCheckBox.Name = "TomatoCheckBox"
		Me.TomatoCheckBox.TabIndex = 1
		Me.TomatoCheckBox.Text = "トマト"
		'
		'Form1
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
		Me.ClientSize = New System.Drawing.Size(272, 229)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.OrderButton, Me.MessageLabel, Me.GarlicCheckBox, Me.GreenPepperCheckBox, Me.TomatoCheckBox, Me.SalamiCheckBox, Me.AsparagusCheckBox, Me.MushroomCheckBox, Me.BaconCheckBox, Me.SquidCheckBox})
		Me.Name = "Form1"
		Me.Text = "ピザの値段"
		Me.ResumeLayout(False)

	End Sub

#End Region

End Class
