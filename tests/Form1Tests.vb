''' <summary>
''' Drives Form1 through the Ui helpers as a person would: each test clicks a menu by its index
''' path, answers the dialogs it opens in order, and reads the grid back as question/answer pairs.
''' In the first menu, (0,0) is new, (0,1) open, (0,2) save, and (0,3,0) and (0,3,1) import from
''' Excel and Access; the second menu's first item shows Form4.
''' </summary>
Public Class Form1Tests
    Private Shared ReadOnly Data As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data")

    <Fact>
    Sub StartShowsTheMainWindowWithItsIcon()
        Using form As New Form1
            form.Show()
            Assert.True(form.Visible)
            Assert.Equal("دیکشنر ساز", form.Text)
            Assert.IsType(Of Drawing.Icon)(New ComponentModel.ComponentResourceManager(GetType(Form1)).GetObject("$this.Icon"))
        End Using
    End Sub

    <Fact>
    Sub NewEmptiesTheGrid()
        Using form As New Form1
            Grid(form).Rows.Add("q", "p")
            Click(Menu(form, 0, 0))
            Assert.Empty(Pairs(form))
        End Using
    End Sub

    <Fact>
    Sub OpenAppendsEachLineWithAQuestionAndCancelChangesNothing()
        Dim file = TempFile(".qualatro")
        ' A line needs a bar with text before it, and it splits at the first bar: "no bar" and
        ' "|x" are skipped, and "c|d|e" becomes c / d|e.
        IO.File.WriteAllLines(file, {"a|b", "no bar", "|x", "c|d|e"})
        Using form As New Form1
            Grid(form).Rows.Add("q", "p")
            Click(Menu(form, 0, 1), FileName(file))
            Assert.Equal({"q/p", "a/b", "c/d|e"}, Pairs(form))
            ' Cancelling the dialog leaves the rows already in the grid as they were.
            Click(Menu(form, 0, 1), Sub(dialog) dialog.CancelButton.PerformClick())
            Assert.Equal({"q/p", "a/b", "c/d|e"}, Pairs(form))
        End Using
    End Sub

    <Fact>
    Sub SaveWritesTheFilledRowsThatOpenReadsBack()
        Dim file = TempFile(".qualatro")
        Using form As New Form1
            Grid(form).Rows.Add("a", "b")
            ' A row with an empty answer is not saved.
            Grid(form).Rows.Add("c", "")
            Grid(form).Rows.Add("e", "f|g")
            Click(Menu(form, 0, 2), FileName(file))
            Assert.Equal({"a|b", "e|f|g"}, IO.File.ReadAllLines(file).Where(Function(l) l <> ""))
            Click(Menu(form, 0, 0))
            Click(Menu(form, 0, 1), FileName(file))
            ' "f|g" comes back whole, because open splits only at the first bar.
            Assert.Equal({"a/b", "e/f|g"}, Pairs(form))
        End Using
    End Sub

    <Fact>
    Sub AboutShowsForm4()
        Using form As New Form1
            Click(Menu(form, 1, 0))
            ' Form4 is not modal, so Click answers nothing for it and the test closes it here.
            Dim about = Application.OpenForms.OfType(Of Form4).Single()
            Assert.True(about.Visible)
            about.Close()
        End Using
    End Sub

    <Fact>
    Sub ImportFromAccessAppendsTheRowsWithBothCells()
        Dim tables As New List(Of String)
        Using form As New Form1
            Grid(form).Rows.Add("q", "p")
            Click(Menu(form, 0, 3, 1), FileName(Path.Combine(Data, "words.mdb")), Pick(tables, "Users"), Pick(New List(Of String), "Question", "Meaning"))
            ' Only Users is offered, so no other table shows up in the chooser.
            Assert.Equal({"Users"}, tables)
            Assert.Equal({"q/p", "morning/صبح", "pencil/مداد"}, Pairs(form))
        End Using
    End Sub

    <Fact>
    Sub ImportFromExcelAppendsTheRowsWithBothCells()
        Dim sheets As New List(Of String)
        Using form As New Form1
            ' With no header row, the columns are named F1, F2 and so on, and sheets are named
            ' "name$".
            Click(Menu(form, 0, 3, 0), FileName(Path.Combine(Data, "words.xlsx")), Pick(sheets, "words$"), Pick(New List(Of String), "F1", "F2"))
            Assert.Equal({"notes$", "words$"}, sheets.OrderBy(Function(s) s))
            Assert.Equal({"book/کتاب", "pen/خودکار", "sky/آسمان"}, Pairs(form))
        End Using
    End Sub

    ' Nothing chosen in Form2, or no answer column in Form3, stops the import; the next import is
    ' offered each name once.
    <Fact>
    Sub ImportStopsWhenAChooserHasNoChoice()
        Dim mdb = Path.Combine(Data, "words.mdb")
        Dim tables As New List(Of String)
        Dim columns As New List(Of String)
        Using form As New Form1
            Grid(form).Rows.Add("q", "p")
            ' OK with nothing chosen in Form2 ends the import before Form3 opens.
            Click(Menu(form, 0, 3, 1), FileName(mdb), Pick(tables))
            Click(Menu(form, 0, 3, 1), FileName(mdb), Pick(tables, "Users"), Pick(columns, "Question", Nothing))
            Assert.Equal({"Users", "Users"}, tables)
            ' Two Form3 showings that offer five columns each give 10 names; if the lists were not
            ' emptied, the second showing would add ten, for 15 in all.
            Click(Menu(form, 0, 3, 1), FileName(mdb), Pick(New List(Of String), "Users"), Pick(columns, "Question", Nothing))
            Assert.Equal(10, columns.Count)
            Assert.Equal({"q/p"}, Pairs(form))
        End Using
    End Sub
End Class
