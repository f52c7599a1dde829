' Loads and saves a two-column grid of paired entries, and imports pairs from Access or Excel
' files. In text files each line holds one pair, split around its first "|", and saving writes
' pairs in the same form. Database imports list table names in Form2.ListBox1 and take the chosen
' name from Form2.tbentekhab. They then list that table's columns in both Form3 list boxes and
' take a "left+right" column pair from Form3.cbentekhab. Either picker returning "hichi" stops the
' import; otherwise rows whose two chosen cells are both non-empty are appended to the grid.
Imports System.Data.OleDb
Imports System.IO
Public Class Form1
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub بازکردنToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles بازکردنToolStripMenuItem.Click
        odl.Filter = "qualatro|*.qualatro|all|*.*"
        odl.FileName = "dic"
        ' A cancelled dialog leaves the grid untouched.
        If odl.ShowDialog <> DialogResult.OK Then Exit Sub

        ' Pairs are written at index x, which starts at the grid's row count minus one and
        ' advances by one for each row added.
        Dim x As Integer = dgv.Rows.Count - 1
        Dim read() As String

        read = File.ReadAllLines(odl.FileName)

        For i = 0 To read.Length - 1
            ' The split is at the first "|", so "a|b|c" gives "a" and "b|c". Lines with no "|"
            ' (IndexOf returns -1) or with "|" as the first character (0) are skipped.
            If read(i).IndexOf("|") > 0 Then
                dgv.Rows.Add()
                dgv(0, x).Value = read(i).Substring(0, read(i).IndexOf("|"))
                dgv(1, x).Value = read(i).Substring(read(i).IndexOf("|") + 1)
                x = x + 1
            End If
        Next


    End Sub

    Private Sub ذخیرهToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ذخیرهToolStripMenuItem.Click
        sfd.Filter = "qualatro|*.qualatro"
        sfd.FileName = "dic"
        If sfd.ShowDialog <> DialogResult.OK Then Exit Sub

        ' There is one slot per grid row, but x counts only filled slots, so each skipped row
        ' leaves a slot after x still holding Nothing.
        Dim save(dgv.Rows.Count - 1) As String
        Dim x As Integer = 0

        For i = 0 To save.Length - 1
            ' A row is saved only when both cells are non-empty. The non-short-circuit And
            ' evaluates both sides.
            If dgv(0, i).Value <> "" And dgv(1, i).Value <> "" Then
                save(x) = dgv(0, i).Value & "|" & dgv(1, i).Value
                x = x + 1
            End If
        Next

        File.WriteAllLines(sfd.FileName, save)
    End Sub

    Private Sub ازاکسسToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ازاکسسToolStripMenuItem.Click
        odl.Filter = "mdb|*.mdb|all|*.*"
        If odl.ShowDialog <> DialogResult.OK Then Exit Sub

        Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & odl.FileName)
        con.Open()

        ' Item(2) of each schema row is the TABLE_NAME column. Names starting with "MSys" are
        ' Access system tables and are left out. GetSchema is queried again on every pass and
        ' test.
        For i = 0 To con.GetSchema("Tables").Rows.Count - 1
            If Not con.GetSchema("Tables").Rows.Item(i).Item(2).ToString.StartsWith("MSys", StringComparison.Ordinal) Then Form2.ListBox1.Items.Add(con.GetSchema("Tables").Rows.Item(i).Item(2).ToString)

        Next
        ' The Fill below opens this closed connection itself and closes it again afterwards.
        con.Close()

        Dim tbentekhab As String = Form2.tbentekhab()
        If tbentekhab = "hichi" Then Exit Sub

        ' The brackets let table names that contain spaces work in the query.
        Dim command As New OleDbDataAdapter("select * from [" & tbentekhab & "]", con)
        Dim data As New DataSet
        command.Fill(data, tbentekhab)

        For i = 0 To data.Tables(tbentekhab).Columns.Count - 1
            Form3.ListBox1.Items.Add(data.Tables(tbentekhab).Columns(i).ToString)
            Form3.ListBox2.Items.Add(data.Tables(tbentekhab).Columns(i).ToString)
        Next

        Dim namesotun As String = Form3.cbentekhab()
        If namesotun = "hichi" Then Exit Sub

        ' The text splits at its first "+": "Word+Meaning" gives "Word" as the left column and
        ' "Meaning" as the right one.
        Dim sotunsoal As String = namesotun.Substring(0, namesotun.IndexOf("+"))
        Dim sotunpasokh As String = namesotun.Substring(namesotun.IndexOf("+") + 1)
        Dim x As Integer = dgv.Rows.Count - 1

        For i = 0 To data.Tables(tbentekhab).Rows.Count - 1
            If data.Tables(tbentekhab).Rows(i).Item(sotunsoal).ToString <> "" And data.Tables(tbentekhab).Rows(i).Item(sotunpasokh).ToString <> "" Then
                dgv.Rows.Add()
                dgv(0, x).Value = data.Tables(tbentekhab).Rows(i).Item(sotunsoal).ToString
                dgv(1, x).Value = data.Tables(tbentekhab).Rows(i).Item(sotunpasokh).ToString
                x = x + 1
            End If
        Next
    End Sub

    Private Sub دربارهToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles دربارهToolStripMenuItem.Click
        Form4.Show()
    End Sub

    Private Sub آموزشانتقالToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ازاکسلToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ازاکسلToolStripMenuItem.Click
        odl.Filter = "All Excel Files| *.xl*"
        If odl.ShowDialog <> DialogResult.OK Then Exit Sub

        ' With HDR=NO the provider reads the first sheet row as data and names the columns F1, F2
        ' and so on.
        Dim con As New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & odl.FileName & ";Extended Properties=""Excel 12.0;HDR=NO""")
        con.Open()
        For i = 0 To con.GetSchema("Tables").Rows.Count - 1
            ' Only names ending in "$" are kept, which is how the Excel provider names worksheets.
            If con.GetSchema("Tables").Rows.Item(i).Item(2).ToString.Substring(con.GetSchema("Tables").Rows.Item(i).Item(2).ToString.Length - 1, 1) = "$" Then
                Form2.ListBox1.Items.Add(con.GetSchema("Tables").Rows.Item(i).Item(2).ToString)
            End If
        Next
        con.Close()

        ' From here the flow matches the Access import: pick a table, then a column pair, then
        ' append the non-empty pairs.
        Dim tbentekhab As String = Form2.tbentekhab()
        If tbentekhab = "hichi" Then Exit Sub

        Dim cmd As New OleDb.OleDbDataAdapter("select * from [" & tbentekhab & "]", con)
        Dim data As New DataSet
        cmd.Fill(data, tbentekhab)

        For i = 0 To data.Tables(tbentekhab).Columns.Count - 1
            Form3.ListBox1.Items.Add(data.Tables(tbentekhab).Columns(i).ToString)
            Form3.ListBox2.Items.Add(data.Tables(tbentekhab).Columns(i).ToString)
        Next
        Dim namesotun As String = Form3.cbentekhab()
        If namesotun = "hichi" Then Exit Sub

        Dim sotunsoal As String = namesotun.Substring(0, namesotun.IndexOf("+"))
        Dim sotunpasokh As String = namesotun.Substring(namesotun.IndexOf("+") + 1)
        Dim x As Integer = dgv.Rows.Count - 1

        For i = 0 To data.Tables(tbentekhab).Rows.Count - 1
            If data.Tables(tbentekhab).Rows(i).Item(sotunsoal).ToString <> "" And data.Tables(tbentekhab).Rows(i).Item(sotunpasokh).ToString <> "" Then
                dgv.Rows.Add()
                dgv(0, x).Value = data.Tables(tbentekhab).Rows(i).Item(sotunsoal).ToString
                dgv(1, x).Value = data.Tables(tbentekhab).Rows(i).Item(sotunpasokh).ToString
                x = x + 1
            End If
        Next
    End Sub

    Private Sub جدیدToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles جدیدToolStripMenuItem.Click
        ' Clears every row at once, without asking first.
        dgv.Rows.Clear()
    End Sub
End Class
