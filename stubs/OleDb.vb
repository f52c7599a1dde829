' Stand-in for System.Data.OleDb where the Windows providers Form1 names cannot be had (see README):
' only the members Form1 calls. Jet 4.0 (.mdb) hands on to mdbtools (mdb-tables, mdb-export);
' ACE 12.0 (Excel) hands on to ExcelDataReader, read as HDR=NO: every row is data, columns F1, F2, ...
Imports ExcelDataReader

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Provider As String
        Friend ReadOnly DataSource As String
        Private workbook As DataSet

        Public Sub New(ByVal connectionString As String)
            Dim builder As New Common.DbConnectionStringBuilder()
            builder.ConnectionString = connectionString
            Provider = builder("Provider").ToString
            DataSource = builder("Data Source").ToString
        End Sub

        Public Sub Open()
        End Sub

        Public Sub Close()
        End Sub

        Public Function GetSchema(ByVal collectionName As String) As DataTable
            Dim tables As New DataTable(collectionName)
            For Each column In {"TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME", "TABLE_TYPE"}
                tables.Columns.Add(column)
            Next
            If IsAccess() Then
                ' -S lists the MSys system tables too, as Jet does.
                For Each name In Run("mdb-tables", "-1 -S " & Quote(DataSource)).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
                    tables.Rows.Add(Nothing, Nothing, name)
                Next
            Else
                For Each sheet As DataTable In ReadWorkbook().Tables
                    tables.Rows.Add(Nothing, Nothing, sheet.TableName)
                Next
            End If
            Return tables
        End Function

        Friend Function IsAccess() As Boolean
            Return Provider.StartsWith("Microsoft.Jet.OLEDB", StringComparison.OrdinalIgnoreCase)
        End Function

        ' mdb-export writes a header row, then a row per record; an empty or null cell is nothing.
        Friend Function ReadAccessTable(ByVal name As String) As DataTable
            Dim table As New DataTable(name)
            Using parser As New FileIO.TextFieldParser(New IO.StringReader(Run("mdb-export", Quote(DataSource) & " " & Quote(name))))
                parser.SetDelimiters(",")
                parser.HasFieldsEnclosedInQuotes = True
                For Each column In parser.ReadFields()
                    table.Columns.Add(column)
                Next
                While Not parser.EndOfData
                    table.Rows.Add(Array.ConvertAll(parser.ReadFields(), Function(cell) If(cell = "", DBNull.Value, CObj(cell))))
                End While
            End Using
            Return table
        End Function

        ' Each worksheet is the table "Name$", as ACE names it. Read once a connection: Form1 asks for
        ' the schema several times a sheet.
        Friend Function ReadWorkbook() As DataSet
            If workbook IsNot Nothing Then Return workbook
            workbook = New DataSet
            Using stream = IO.File.OpenRead(DataSource), reader = ExcelReaderFactory.CreateReader(stream)
                Do
                    Dim sheet = workbook.Tables.Add(reader.Name & "$")
                    For i = 1 To reader.FieldCount
                        sheet.Columns.Add("F" & i, GetType(Object))
                    Next
                    While reader.Read()
                        Dim cells(reader.FieldCount - 1) As Object
                        For i = 0 To cells.Length - 1
                            cells(i) = If(reader.GetValue(i), DBNull.Value)
                        Next
                        sheet.Rows.Add(cells)
                    End While
                Loop While reader.NextResult()
            End Using
            Return workbook
        End Function

        Private Shared Function Quote(ByVal value As String) As String
            Return """" & value & """"
        End Function

        Private Shared Function Run(ByVal program As String, ByVal arguments As String) As String
            Dim info As New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8}
            Using process = Diagnostics.Process.Start(info)
                Dim output = process.StandardOutput.ReadToEnd()
                process.WaitForExit()
                If process.ExitCode <> 0 Then Throw New InvalidOperationException(program & " could not read " & arguments)
                Return output
            End Using
        End Function
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly tableName As String
        Private ReadOnly connection As OleDbConnection

        ' Takes the "select * from [name]" that Form1 sends.
        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            tableName = selectCommandText.Substring(selectCommandText.IndexOf("[") + 1).TrimEnd("]"c)
            connection = selectConnection
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim table = If(connection.IsAccess(), connection.ReadAccessTable(tableName), connection.ReadWorkbook().Tables(tableName).Copy())
            table.TableName = srcTable
            dataSet.Tables.Add(table)
            Return table.Rows.Count
        End Function
    End Class

End Namespace
