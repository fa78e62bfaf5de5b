' Answers the modal dialogs that Form1's buttons open, as a user would, from a WinForms Timer
' that keeps firing while they are open.
Friend Module Modal

    ' Clicks the button and hands each modal form it opens, in turn, to the next answer.
    Friend Sub ClickAnswering(button As Button, ParamArray answers As Action(Of Form)())
        Dim pending As New Queue(Of Action(Of Form))(answers)
        Dim unexpected As New List(Of String)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.Modal)
                If dialog Is Nothing Then Return
                If pending.Count > 0 Then
                    pending.Dequeue()(dialog)
                Else
                    unexpected.Add(dialog.Text)
                    dialog.Close()
                End If
            End Sub
        timer.Start()
        button.PerformClick()
        timer.Dispose()
        Assert.Empty(pending)
        Assert.Empty(unexpected)
    End Sub

    ' Answers Mono's OpenFileDialog form with a path.
    Friend Function PickFile(path As String) As Action(Of Form)
        Return Sub(dialog)
                   Controls(dialog).Last(Function(c) c.GetType() Is GetType(ComboBox)).Text = path
                   Controls(dialog).OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
               End Sub
    End Function

    ' Closes Mono's MessageBox form, keeping its caption and text.
    Friend Function ReadMessage(shown As List(Of String)) As Action(Of Form)
        Return Sub(box)
                   shown.Add(box.Text)
                   shown.Add(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
                   box.Close()
               End Sub
    End Function

    Private Function Controls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Controls(c)))
    End Function

End Module
