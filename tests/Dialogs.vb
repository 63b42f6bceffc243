' Dialogs are found among all open forms, so no two tests may show them at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the modal dialogs that a click opens, from a timer on the same thread: a file dialog gets
''' the path typed and Open clicked, or Cancel clicked when the path is Nothing; a message box is
''' read and closed.
''' </summary>
Module Dialogs

    Function ClickAndAnswer(button As Button, Optional path As String = Nothing) As List(Of String)
        Dim messages As New List(Of String)
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick,
                Sub()
                    For Each dialog In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                        Dim text = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                        If text IsNot Nothing Then
                            messages.Add(CStr(text.GetValue(dialog)))
                            dialog.Close()
                        ElseIf path Is Nothing Then
                            FindAll(Of Button)(dialog).First(Function(b) b.Text.Contains("Cancel")).PerformClick()
                        Else
                            FindAll(Of ComboBox)(dialog).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                            FindAll(Of Button)(dialog).First(Function(b) b.Text.Contains("Open")).PerformClick()
                        End If
                    Next
                End Sub
            timer.Start()
            button.PerformClick()
        End Using
        Return messages
    End Function

    Function FindAll(Of T As Control)(parent As Control) As IEnumerable(Of T)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) FindAll(Of T)(c).Concat(If(TypeOf c Is T, {CType(c, T)}, {})))
    End Function

End Module
