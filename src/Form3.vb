Public Class Form3
    ' Returns "question+answer", the columns chosen in ListBox1 and ListBox2, or "hichi" when either
    ' has no choice or the dialog is closed. Both lists are emptied for the next import.
    Public Function cbentekhab() As String
        Dim entekhab As String = "hichi"
        If Me.ShowDialog = DialogResult.OK And ListBox1.SelectedIndex <> -1 And ListBox2.SelectedIndex <> -1 Then entekhab = ListBox1.SelectedItem & "+" & ListBox2.SelectedItem
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        Return entekhab
    End Function
End Class
