' Manages a list of strings in a list box through the text box and four buttons that add, replace,
' delete or clear entries. Selecting an entry copies its text back into the text box. The user can
' then edit it and write it back with Modify, which replaces the entry at the same index.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment, and Run keeps the message loop going until
    ''' this form closes.
    ''' </summary>
    <System.STAThread()> Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New Form1())
    End Sub

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Any text is appended at the end, including empty or duplicate text.
    ''' </summary>
    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click
        MainListBox.Items.Add(ItemTextBox.Text)
    End Sub

    ''' <summary>
    ''' The entry's position is kept, so the selection stays on the edited entry.
    ''' </summary>
    Private Sub ModifyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModifyButton.Click
        ' 項目が選択されている場合、処理を実行します。
        If MainListBox.SelectedIndex <> -1 Then
            ' 選択されている項目を変更します。
            MainListBox.Items.Item(MainListBox.SelectedIndex) = ItemTextBox.Text
        End If
    End Sub

    ' ListBox から項目を削除します。
    Private Sub DeleteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButton.Click
        ' 項目が選択されている場合、処理を実行します。
        If MainListBox.SelectedIndex <> -1 Then
            ' 選択されている項目を削除します。
            MainListBox.Items.RemoveAt(MainListBox.SelectedIndex)
        End If
    End Sub

    ''' <summary>
    ''' Afterwards nothing is selected, so Modify and Delete do nothing until a new entry is chosen.
    ''' </summary>
    Private Sub ClearButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearButton.Click
        ' すべての項目を削除します。
        MainListBox.Items.Clear()
    End Sub

    ' テキストボックスに、選択されている項目の値を表示します。
    Private Sub MainListbox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainListBox.SelectedIndexChanged
        ' テキスト ボックスに、選択されている項目の値を表示します。

        ' 1. 選択されている項目を取得します。
        ' 2. 選択されている項目の値をテキストボックスに表示します。
        ItemTextBox.Text = CType(MainListBox.SelectedItem, String)
    End Sub
End Class
