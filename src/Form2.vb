Public Class Form2
    ' Returns the chosen table, or "hichi" when none is chosen or the dialog is closed. The list is
    ' emptied for the next import, whose caller fills it again.
    Public Function tbentekhab() As String
        Dim entekhab As String = "hichi"
        If Me.ShowDialog = DialogResult.OK And ListBox1.SelectedIndex <> -1 Then entekhab = ListBox1.SelectedItem.ToString
        ListBox1.Items.Clear()
        Return entekhab
    End Function
End Class
