' Uses Form1 as a person does: clicks a menu and answers, in order, the modal dialogs it opens.
Module Ui
    Function Menu(ByVal form As Form1, ByVal ParamArray path() As Integer) As ToolStripMenuItem
        Dim item = CType(form.MainMenuStrip.Items(path(0)), ToolStripMenuItem)
        For Each i In path.Skip(1)
            item = CType(item.DropDownItems(i), ToolStripMenuItem)
        Next
        Return item
    End Function

    Sub Click(ByVal item As ToolStripItem, ByVal ParamArray answers() As Action(Of Form))
        Dim pending As New Queue(Of Action(Of Form))(answers)
        Dim answered As Form = Nothing
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    For Each dialog As Form In Application.OpenForms
                        If dialog.Modal AndAlso dialog.Visible AndAlso dialog IsNot answered Then
                            answered = dialog
                            ' A dialog nobody expects is closed, so the test fails instead of hanging.
                            Dim answer = If(pending.Count > 0, pending.Dequeue(), Sub(d) d.Close())
                            ' After Tick returns: a modal box opened inside it stops the timer.
                            dialog.BeginInvoke(answer, dialog)
                            Exit For
                        End If
                    Next
                End Sub
            timer.Start()
            item.PerformClick()
        End Using
        Assert.Empty(pending)
    End Sub

    ' Mono's file dialog: its file-name box is the editable ComboBox.
    Function FileName(ByVal path As String) As Action(Of Form)
        Return Sub(dialog)
                   Dim box = Descendants(dialog).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                   box.Text = path
                   dialog.AcceptButton.PerformClick()
               End Sub
    End Function

    Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function

    ' Form2 and Form3: records what ListBox1 offers, picks a choice in ListBox1, ListBox2, ... (Nothing
    ' picks none) and presses OK.
    Function Pick(ByVal offered As List(Of String), ByVal ParamArray choices() As String) As Action(Of Form)
        Return Sub(dialog)
                   Dim lists = {"ListBox1", "ListBox2"}.Select(Function(n) CType(dialog.Controls(n), ListBox)).ToArray()
                   offered.AddRange(lists(0).Items.Cast(Of String))
                   For i = 0 To choices.Length - 1
                       If choices(i) IsNot Nothing Then lists(i).SelectedItem = choices(i)
                   Next
                   dialog.AcceptButton.PerformClick()
               End Sub
    End Function

    Function Grid(ByVal form As Form1) As DataGridView
        Return CType(form.Controls("dgv"), DataGridView)
    End Function

    Function Pairs(ByVal form As Form1) As String()
        Return Grid(form).Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) $"{r.Cells(0).Value}/{r.Cells(1).Value}").ToArray()
    End Function

    Function TempFile(ByVal extension As String) As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & extension)
    End Function
End Module
