Option Strict On

' Part of the OleDb stand-in (stubs/OleDb/OleDb.vb): the two file sources the programs read through
' OLE DB. An Excel workbook (ACE, "Extended Properties=Excel ...") is read with NPOI: [Sheet$] is that
' sheet's rows, the first row gives the column names (HDR=YES, the default), an empty cell is Null, a
' column of numbers is Double, a formula cell gives its computed value. A folder of text files (Jet,
' "Extended Properties=text;HDR=NO;FMT=Delimited") gives each file as a table of its comma-separated
' lines, columns F1, F2, ... Either is loaded into the connection's in-memory SQLite database when a
' statement first names it.

Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite
Imports NPOI.SS.UserModel

Namespace Global.System.Data.OleDb

    Friend Module FileTables

        Private ReadOnly FromName As New Regex("\bFROM\s*\(?\s*(\[[^\]]+\]|[^\s;(),]+)", RegexOptions.IgnoreCase)

        Public Sub Prepare(sql As String, conn As OleDbConnection)
            For Each m As Match In FromName.Matches(sql)
                Dim name As String = m.Groups(1).Value.Trim("["c, "]"c)
                If conn.Loaded.Contains(name) Then Continue For
                Dim rows As List(Of Object())
                If conn.Kind = OleDbSourceKind.Excel Then
                    rows = SheetRows(conn.SourcePath, name)
                Else
                    ' The name is joined to the folder exactly as written, whereas Jet also
                    ' accepts a text file named with # in place of the dot (as data#csv), a form
                    ' that is not turned back into a file name here.
                    rows = TextRows(IO.Path.Combine(conn.SourcePath, name))
                End If
                Load(conn, name, rows)
                conn.Loaded.Add(name)
            Next
        End Sub

        Private Function SheetRows(path As String, table As String) As List(Of Object())
            If Not table.EndsWith("$") Then Throw New OleDbException("The Microsoft Access database engine could not find the object '" & table & "'.")
            Dim sheetName As String = table.Substring(0, table.Length - 1)
            Using fs As New IO.FileStream(path, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                Dim wb As IWorkbook = WorkbookFactory.Create(fs)
                Dim sheet As ISheet = wb.GetSheet(sheetName)
                If sheet Is Nothing Then Throw New OleDbException("The Microsoft Access database engine could not find the object '" & table & "'.")
                Dim evaluator As IFormulaEvaluator = wb.GetCreationHelper().CreateFormulaEvaluator()
                Dim rows As New List(Of Object())
                If sheet.PhysicalNumberOfRows = 0 Then Return rows
                Dim firstCol As Integer = Integer.MaxValue
                Dim lastCol As Integer = -1
                For r As Integer = sheet.FirstRowNum To sheet.LastRowNum
                    Dim row As IRow = sheet.GetRow(r)
                    If row Is Nothing OrElse row.FirstCellNum < 0 Then Continue For
                    firstCol = Math.Min(firstCol, row.FirstCellNum)
                    lastCol = Math.Max(lastCol, row.LastCellNum - 1)
                Next
                If lastCol < 0 Then Return rows
                For r As Integer = sheet.FirstRowNum To sheet.LastRowNum
                    Dim row As IRow = sheet.GetRow(r)
                    Dim values(lastCol - firstCol) As Object
                    For c As Integer = firstCol To lastCol
                        Dim cell As ICell = If(row Is Nothing, Nothing, row.GetCell(c))
                        values(c - firstCol) = CellValue(cell, evaluator)
                    Next
                    rows.Add(values)
                Next
                Return rows
            End Using
        End Function

        Private Function CellValue(cell As ICell, evaluator As IFormulaEvaluator) As Object
            If cell Is Nothing Then Return DBNull.Value
            Dim type As CellType = cell.CellType
            If type = CellType.Formula Then
                Try
                    Dim v As NPOI.SS.UserModel.CellValue = evaluator.Evaluate(cell)
                    Select Case v.CellType
                        Case CellType.Numeric : Return v.NumberValue
                        Case CellType.String : Return If(v.StringValue = "", CObj(DBNull.Value), v.StringValue)
                        Case CellType.Boolean : Return v.BooleanValue
                        Case Else : Return DBNull.Value
                    End Select
                Catch ex As Exception
                    type = cell.CachedFormulaResultType
                End Try
            End If
            Select Case type
                Case CellType.Numeric : Return cell.NumericCellValue
                Case CellType.String
                    Dim s As String = cell.StringCellValue
                    Return If(s = "", CObj(DBNull.Value), s)
                Case CellType.Boolean : Return cell.BooleanCellValue
                Case Else : Return DBNull.Value
            End Select
        End Function

        ''' <summary>
        ''' Any Schema.ini in the folder is ignored here, whereas the Jet text driver takes a file's
        ''' column names, types and format from it when one is present.
        ''' </summary>
        Private Function TextRows(path As String) As List(Of Object())
            If Not IO.File.Exists(path) Then Throw New OleDbException("The Microsoft Jet database engine could not find the object '" & IO.Path.GetFileName(path) & "'.")
            Dim bytes As Byte() = IO.File.ReadAllBytes(path)
            Dim enc As Text.Encoding
            If bytes.Length >= 3 AndAlso bytes(0) = &HEF AndAlso bytes(1) = &HBB AndAlso bytes(2) = &HBF Then
                enc = Text.Encoding.UTF8
            Else
                ' Jet reads text files in the system's ANSI code page, Shift_JIS on a Japanese Windows.
                enc = Text.Encoding.GetEncoding("Shift_JIS")
            End If
            Dim rows As New List(Of Object())
            Using reader As New IO.StringReader(enc.GetString(bytes).TrimStart(ChrW(&HFEFF)))
                Dim line As String = reader.ReadLine()
                While line IsNot Nothing
                    If line <> "" Then rows.Add(SplitLine(line))
                    line = reader.ReadLine()
                End While
            End Using
            Return rows
        End Function

        ''' <summary>One delimited line: fields split at commas, "..." quoting a field (kept as text).</summary>
        Private Function SplitLine(line As String) As Object()
            Dim fields As New List(Of Object)
            Dim i As Integer = 0
            While i <= line.Length
                If i < line.Length AndAlso line(i) = """"c Then
                    Dim sb As New Text.StringBuilder()
                    Dim j As Integer = i + 1
                    While j < line.Length
                        If line(j) = """"c Then
                            If j + 1 < line.Length AndAlso line(j + 1) = """"c Then
                                sb.Append(""""c)
                                j += 2
                                Continue While
                            End If
                            Exit While
                        End If
                        sb.Append(line(j))
                        j += 1
                    End While
                    fields.Add(New QuotedText(sb.ToString()))
                    Dim comma As Integer = line.IndexOf(","c, j)
                    i = If(comma < 0, line.Length + 1, comma + 1)
                Else
                    Dim comma As Integer = line.IndexOf(","c, i)
                    If comma < 0 Then comma = line.Length
                    Dim f As String = line.Substring(i, comma - i).Trim()
                    fields.Add(If(f = "", CObj(DBNull.Value), f))
                    i = comma + 1
                End If
            End While
            Return fields.ToArray()
        End Function

        Private Class QuotedText
            Public ReadOnly Text As String
            Public Sub New(text As String)
                Me.Text = text
            End Sub
        End Class

        ''' <summary>Creates the table: a column holding only numbers is DOUBLE, any other is TEXT.</summary>
        Private Sub Load(conn As OleDbConnection, table As String, rows As List(Of Object()))
            Dim width As Integer = 0
            For Each r As Object() In rows
                width = Math.Max(width, r.Length)
            Next
            Dim names As New List(Of String)
            Dim data As List(Of Object()) = rows
            If conn.HasHeader AndAlso rows.Count > 0 Then
                data = rows.GetRange(1, rows.Count - 1)
            End If
            For c As Integer = 0 To width - 1
                Dim name As String = ""
                If conn.HasHeader AndAlso rows.Count > 0 AndAlso c < rows(0).Length AndAlso Not IsNull(rows(0)(c)) Then
                    name = Plain(rows(0)(c)).Replace("."c, "#"c)
                End If
                If name = "" Then name = "F" & (c + 1)
                Dim unique As String = name
                Dim k As Integer = 1
                While names.Exists(Function(x) String.Equals(x, unique, StringComparison.OrdinalIgnoreCase))
                    unique = name & k
                    k += 1
                End While
                names.Add(unique)
            Next
            Dim numeric(width - 1) As Boolean
            ' A column becomes DOUBLE only when every non-null value in every data row parses as a
            ' number, so one text value anywhere makes the whole column TEXT; the ACE and Jet
            ' providers instead guess a column's type from a sample of its first rows.
            For c As Integer = 0 To width - 1
                numeric(c) = True
                For Each r As Object() In data
                    If c < r.Length AndAlso Not IsNull(r(c)) Then
                        Dim d As Double
                        If TypeOf r(c) Is QuotedText OrElse TypeOf r(c) Is Boolean Then numeric(c) = False
                        If TypeOf r(c) Is String AndAlso Not Double.TryParse(CStr(r(c)), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) Then numeric(c) = False
                    End If
                Next
            Next
            Dim cols As New List(Of String)
            For c As Integer = 0 To width - 1
                cols.Add("""" & names(c).Replace("""", """""") & """ " & If(numeric(c), "DOUBLE", "TEXT COLLATE NOCASE"))
            Next
            Dim quoted As String = """" & table.Replace("""", """""") & """"
            If width = 0 Then cols.Add("F1 TEXT")
            Using tx As SqliteTransaction = conn.Sqlite.BeginTransaction()
                Using create As New SqliteCommand("CREATE TABLE " & quoted & " (" & String.Join(", ", cols) & ")", conn.Sqlite, tx)
                    create.ExecuteNonQuery()
                End Using
                If width > 0 Then
                    Dim marks As New List(Of String)
                    For c As Integer = 0 To width - 1
                        marks.Add("?")
                    Next
                    Using insert As New SqliteCommand("INSERT INTO " & quoted & " VALUES (" & String.Join(", ", marks) & ")", conn.Sqlite, tx)
                        Dim ps(width - 1) As SqliteParameter
                        For c As Integer = 0 To width - 1
                            ps(c) = New SqliteParameter()
                            insert.Parameters.Add(ps(c))
                        Next
                        For Each r As Object() In data
                            For c As Integer = 0 To width - 1
                                Dim v As Object = If(c < r.Length, r(c), DBNull.Value)
                                If IsNull(v) Then
                                    ps(c).Value = DBNull.Value
                                ElseIf numeric(c) Then
                                    ps(c).Value = Convert.ToDouble(If(TypeOf v Is String, Double.Parse(CStr(v), Globalization.CultureInfo.InvariantCulture), v))
                                Else
                                    ps(c).Value = Plain(v)
                                End If
                            Next
                            insert.ExecuteNonQuery()
                        Next
                    End Using
                End If
                tx.Commit()
            End Using
        End Sub

        Private Function Plain(v As Object) As String
            If TypeOf v Is QuotedText Then Return DirectCast(v, QuotedText).Text
            If TypeOf v Is Boolean Then Return If(CBool(v), "True", "False")
            Return VbText(v)
        End Function

    End Module

End Namespace
