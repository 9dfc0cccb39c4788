Imports System.Reflection
Imports Xunit

' Windows Forms under Mono has one UI thread: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the forms as a person does: types into them key by key, presses keys and answers the
''' message boxes they show.
''' </summary>
Friend Module FormDriver

    Private Const WM_KEYDOWN As Integer = &H100
    Private Const WM_CHAR As Integer = &H102

    Private ReadOnly WndProcMethod As MethodInfo =
        GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)

    ''' <summary>Types the text one character at a time, so the control's own limits apply.</summary>
    Sub TypeKeys(ByVal target As Control, ByVal text As String)
        For Each c As Char In text
            WndProcMethod.Invoke(target, New Object() {Message.Create(target.Handle, WM_CHAR, New IntPtr(AscW(c)), IntPtr.Zero)})
        Next
    End Sub

    ''' <summary>Presses a key in the control; the form's key handling (AcceptButton) sees it first.</summary>
    Sub PressKey(ByVal target As Control, ByVal key As Keys)
        Dim m As Message = Message.Create(target.Handle, WM_KEYDOWN, New IntPtr(key), IntPtr.Zero)
        If Not target.PreProcessMessage(m) Then WndProcMethod.Invoke(target, New Object() {m})
    End Sub

    ''' <summary>Clicks a control that has no PerformClick (a picture box), as the mouse does.</summary>
    Sub ClickOn(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Raises one tick of a program's timer, without waiting for it.</summary>
    Sub Tick(ByVal clock As Timer, Optional ByVal times As Integer = 1)
        For i = 1 To times
            GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(clock, New Object() {EventArgs.Empty})
        Next
    End Sub

    ''' <summary>
    ''' Runs an action that shows a file dialog, and chooses the file at path in it once the dialog
    ''' has listed it for a while (Mono's dialog hangs when accepted while it is still reading the
    ''' folder).
    ''' </summary>
    Sub ChooseFile(ByVal action As Action, ByVal path As String)
        Dim chooser As New Timer() With {.Interval = 50}
        Dim listed As Integer = 0
        AddHandler chooser.Tick,
            Sub()
                For Each dialog As Form In Application.OpenForms
                    Dim listing = If(dialog.GetType().Name = "DialogForm", dialog.Controls.OfType(Of ListView)().FirstOrDefault(), Nothing)
                    If listing IsNot Nothing AndAlso listing.Items.Cast(Of ListViewItem)().Any(Function(i) i.Text = IO.Path.GetFileName(path)) Then
                        listed += 1
                        If listed < 10 Then Exit For
                        chooser.Stop()
                        dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                        dialog.AcceptButton.PerformClick()
                        Exit For
                    End If
                Next
            End Sub
        chooser.Start()
        Try
            action()
        Finally
            chooser.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Runs an action that shows message boxes, gives the first the answer (or closes it) and
    ''' closes the others, and returns "caption: text" of each, joined by " / ", or Nothing when no
    ''' box came.
    ''' </summary>
    Function MessageBoxOf(ByVal action As Action, Optional ByVal answer As DialogResult = DialogResult.None) As String
        Dim seen As String = Nothing
        Dim answered As New List(Of Form)
        Dim closer As New Timer() With {.Interval = 50}
        AddHandler closer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms
                    If box.GetType().Name = "MessageBoxForm" AndAlso Not answered.Contains(box) Then
                        Dim text As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        seen = If(seen Is Nothing, "", seen & " / ") & box.Text & ": " & CStr(text.GetValue(box))
                        answered.Add(box)
                        If answered.Count = 1 AndAlso answer <> DialogResult.None Then box.DialogResult = answer Else box.Close()
                        Exit For
                    End If
                Next
            End Sub
        closer.Start()
        Try
            action()
        Finally
            closer.Dispose()
        End Try
        Return seen
    End Function

End Module
