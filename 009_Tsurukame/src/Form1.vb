''' <summary>
''' Solves the classic heads-and-legs puzzle for a pair of animals picked from two combo boxes, each
''' of which swaps its preview picture when changed. The Go button checks that the two animals
''' differ and that both inputs are non-negative numbers. It then derives each animal's leg count
''' from its list position, solves for the two counts and shows them only when both are non-negative
''' whole numbers.
''' </summary>
Public Class Form1

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub AnimalComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AnimalComboBox1.SelectedIndexChanged
        Select Case AnimalComboBox1.SelectedIndex
            Case 0
                AnimalPictureBox1.Image = CranePictureBox.Image
            Case 1
                AnimalPictureBox1.Image = TurtlePictureBox.Image
            Case 2
                AnimalPictureBox1.Image = BeePictureBox.Image
            Case 3
                AnimalPictureBox1.Image = OctopusPictureBox.Image
        End Select
    End Sub

    Private Sub AnimalComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AnimalComboBox2.SelectedIndexChanged
        Select Case AnimalComboBox2.SelectedIndex
            Case 0
                AnimalPictureBox2.Image = CranePictureBox.Image
            Case 1
                AnimalPictureBox2.Image = TurtlePictureBox.Image
            Case 2
                AnimalPictureBox2.Image = BeePictureBox.Image
            Case 3
                AnimalPictureBox2.Image = OctopusPictureBox.Image
        End Select
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The two default selections differ so the first Go click can succeed, and setting each
        ' index fires its SelectedIndexChanged handler, which loads the pictures.
        AnimalComboBox1.SelectedIndex = 0
        AnimalComboBox2.SelectedIndex = 1
    End Sub

    Private Sub GoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoButton.Click
        ' Identical animals have equal leg counts, which would make the divisor below zero.
        If AnimalComboBox1.SelectedIndex = AnimalComboBox2.SelectedIndex Then
            MessageBox.Show("同じ動物では計算できません", "鶴亀その他算", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf Not IsNumeric(HeadTextBox.Text) Or Not IsNumeric(LegTextBox.Text) Then
            MessageBox.Show("数値を入力して下さい", "鶴亀その他算", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf HeadTextBox.Text < 0.0 Or LegTextBox.Text < 0.0 Then
            MessageBox.Show("正の数値を入力して下さい", "鶴亀その他算", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim Animal1, Animal2 As Integer
            Dim Number1, Number2 As Double
            ' List position gives the leg count: index 0 to 3 yields 2, 4, 6 and 8.
            Animal1 = (AnimalComboBox1.SelectedIndex + 1) * 2
            Animal2 = (AnimalComboBox2.SelectedIndex + 1) * 2
            ' Number2 counts the second animal: (legs1 × heads − legs) / (legs1 − legs2). For
            ' example, cranes and turtles with 10 heads and 28 legs give (20 − 28) / (2 − 4) = 4
            ' turtles, and 10 − 4 = 6 cranes.
            Number2 = (Animal1 * HeadTextBox.Text - LegTextBox.Text) / (Animal1 - Animal2)
            Number1 = HeadTextBox.Text - Number2
            ' Impossible inputs are rejected, such as cranes and turtles with 10 heads and 25
            ' legs, where (20 − 25) / (2 − 4) = 2.5 turtles.
            If Number2 < 0.0 Or Number1 < 0.0 Or Not Math.Floor(Number1) = Number1 Or Not Math.Floor(Number2) = Number2 Then
                MessageBox.Show("問題が正しくありません", "鶴亀その他算", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' Each count is shown right after the animal's item text.
                MessageLabel.Text = AnimalComboBox1.SelectedItem & "が" & Number1 & "匹 " & AnimalComboBox2.SelectedItem & "が" & Number2 & "匹"
            End If
        End If
    End Sub

End Class
