' Stand-in for Microsoft.Office.Interop.Excel (Range, Borders, Interior) off Windows, where Excel
' can't be had. Only the members the program calls. A Range is a block of an NPOI sheet; values
' and formats are written into its cells as Excel writes them.
Namespace Global.Microsoft.Office.Interop.Excel

    Public Class Range

        Private ReadOnly _sheet As Worksheet
        Friend ReadOnly Row1, Col1, Row2, Col2 As Integer
        Private ReadOnly _isColumns As Boolean

        Friend Sub New(ByVal sheet As Worksheet, ByVal row1 As Integer, ByVal col1 As Integer, ByVal row2 As Integer, ByVal col2 As Integer, ByVal isColumns As Boolean)
            _sheet = sheet
            Me.Row1 = row1
            Me.Col1 = col1
            Me.Row2 = row2
            Me.Col2 = col2
            _isColumns = isColumns
        End Sub

        Friend ReadOnly Property Sheet As Worksheet
            Get
                Return _sheet
            End Get
        End Property

        ''' <summary>
        ''' Cells(row, column): the cell counted from this block's top left. On Columns, Columns("B"),
        ''' Columns("B:D") or Columns(2): whole columns. Setting it sets that cell's Value.
        ''' </summary>
        Default Public Property Item(ByVal RowIndex As Object, Optional ByVal ColumnIndex As Object = Nothing) As Object
            Get
                If _isColumns AndAlso Not Workbook.Given(ColumnIndex) Then
                    If TypeOf RowIndex Is String Then
                        Dim ends() As String = CStr(RowIndex).Split(":"c)
                        Return _sheet.Range(ends(0) & ":" & ends(ends.Length - 1))
                    End If
                    Dim c As Integer = Col1 + CInt(RowIndex) - 1
                    Return New Range(_sheet, Row1, c, Row2, c, False)
                End If
                If Not Workbook.Given(ColumnIndex) Then
                    ' One index counts across the rows of the block, left to right.
                    Dim n As Integer = CInt(RowIndex) - 1
                    Dim width As Integer = Col2 - Col1 + 1
                    Return New Range(_sheet, Row1 + n \ width, Col1 + n Mod width, Row1 + n \ width, Col1 + n Mod width, False)
                End If
                Dim col As Integer = If(TypeOf ColumnIndex Is String, Worksheet.ColumnNumber(CStr(ColumnIndex)), CInt(ColumnIndex))
                Dim r As Integer = Row1 + CInt(RowIndex) - 1
                Dim cc As Integer = Col1 + col - 1
                Return New Range(_sheet, r, cc, r, cc, False)
            End Get
            Set(ByVal value As Object)
                CType(Item(RowIndex, ColumnIndex), Range).Value = value
            End Set
        End Property

        ''' <summary>
        ''' The value of the top left cell: Nothing when empty, Double for numbers (Date when the cell
        ''' has a date format), String, Boolean; a formula gives its result. Setting it writes every
        ''' cell as Excel does: a text starting with ' is text without the ', a text that reads as a
        ''' number is that number, a text starting with = is a formula, Nothing or DBNull empties.
        ''' </summary>
        Public Property Value As Object
            Get
                Dim cell As NPOI.SS.UserModel.ICell = GetCell(Row1, Col1, False)
                If cell Is Nothing Then Return Nothing
                Dim t As NPOI.SS.UserModel.CellType = cell.CellType
                If t = NPOI.SS.UserModel.CellType.Formula Then
                    _sheet.Book.Evaluate(cell)
                    t = cell.CachedFormulaResultType
                End If
                Select Case t
                    Case NPOI.SS.UserModel.CellType.Numeric
                        If NPOI.SS.UserModel.DateUtil.IsCellDateFormatted(cell) Then Return cell.DateCellValue
                        Return cell.NumericCellValue
                    Case NPOI.SS.UserModel.CellType.String
                        Return cell.StringCellValue
                    Case NPOI.SS.UserModel.CellType.Boolean
                        Return cell.BooleanCellValue
                    Case NPOI.SS.UserModel.CellType.Error
                        Return -2146826288 + CInt(cell.ErrorCellValue) ' CVErr(xlErr...): 2000 + NPOI's code
                End Select
                Return Nothing
            End Get
            Set(ByVal value As Object)
                ForEachCell(True, Sub(cell) WriteCell(cell, value))
            End Set
        End Property

        Public WriteOnly Property NumberFormatLocal As Object
            Set(ByVal value As Object)
                Dim fmt As String = CStr(value)
                Dim index As Short = _sheet.Book.Inner.CreateDataFormat().GetFormat(fmt)
                Restyle("fmt" & index, Sub(s) s.DataFormat = index)
            End Set
        End Property

        Public ReadOnly Property Borders As Borders
            Get
                Return New Borders(Me)
            End Get
        End Property

        Public ReadOnly Property Interior As Interior
            Get
                Return New Interior(Me)
            End Get
        End Property

        ''' <summary>Takes the XlHAlign values (xlVAlignCenter has xlHAlignCenter's value).</summary>
        Public WriteOnly Property HorizontalAlignment As Object
            Set(ByVal value As Object)
                Dim a As NPOI.SS.UserModel.HorizontalAlignment
                Select Case CInt(value)
                    Case -4108 : a = NPOI.SS.UserModel.HorizontalAlignment.Center
                    Case -4131 : a = NPOI.SS.UserModel.HorizontalAlignment.Left
                    Case -4152 : a = NPOI.SS.UserModel.HorizontalAlignment.Right
                    Case 1 : a = NPOI.SS.UserModel.HorizontalAlignment.General
                    Case Else : Throw New ArgumentException("HorizontalAlignment " & CInt(value) & " is not one the stand-in knows.")
                End Select
                Restyle("halign" & CInt(a), Sub(s) s.Alignment = a)
            End Set
        End Property

        ''' <summary>True merges the block into one cell (any merge it overlaps is undone first); False unmerges.</summary>
        Public WriteOnly Property MergeCells As Object
            Set(ByVal value As Object)
                Dim sh As NPOI.SS.UserModel.ISheet = _sheet.Inner
                Dim mine As New NPOI.SS.Util.CellRangeAddress(Row1 - 1, Row2 - 1, Col1 - 1, Col2 - 1)
                For i As Integer = sh.NumMergedRegions - 1 To 0 Step -1
                    If sh.GetMergedRegion(i).Intersects(mine) Then sh.RemoveMergedRegion(i)
                Next
                If CBool(value) AndAlso (Row1 <> Row2 OrElse Col1 <> Col2) Then sh.AddMergedRegion(mine)
            End Set
        End Property

        ''' <summary>Off: the cells stay editable once the sheet is protected.</summary>
        Public WriteOnly Property Locked As Object
            Set(ByVal value As Object)
                Dim locks As Boolean = CBool(value)
                Restyle("locked" & locks, Sub(s) s.IsLocked = locks)
            End Set
        End Property

        ''' <summary>Width in characters of the default font's digits, stored with Excel's 5 pixels of padding.</summary>
        Public WriteOnly Property ColumnWidth As Object
            Set(ByVal value As Object)
                Dim chars As Double = CDbl(value)
                For c As Integer = Col1 To Col2
                    _sheet.Inner.SetColumnWidth(c - 1, Math.Truncate((chars * 7 + 5) / 7 * 256))
                Next
            End Set
        End Property

        ''' <summary>Gives every cell of the block (made where missing) a style changed by change.</summary>
        Friend Sub Restyle(ByVal key As String, ByVal change As Action(Of NPOI.SS.UserModel.ICellStyle))
            Dim book As Workbook = _sheet.Book
            If Row1 = 1 AndAlso Row2 = _sheet.MaxRow Then
                ' Whole columns: the column's own style, for cells made later, and the cells there are.
                For c As Integer = Col1 To Col2
                    Dim colStyle As NPOI.SS.UserModel.ICellStyle = If(_sheet.Inner.GetColumnStyle(c - 1), book.Inner.GetCellStyleAt(0))
                    _sheet.Inner.SetDefaultColumnStyle(c - 1, book.StyleWith(colStyle, key, change))
                Next
                ForEachCell(False, Sub(cell) cell.CellStyle = book.StyleWith(cell.CellStyle, key, change))
            Else
                ForEachCell(True, Sub(cell) cell.CellStyle = book.StyleWith(cell.CellStyle, key, change))
            End If
        End Sub

        Private Sub ForEachCell(ByVal make As Boolean, ByVal act As Action(Of NPOI.SS.UserModel.ICell))
            If make Then
                For r As Integer = Row1 To Row2
                    For c As Integer = Col1 To Col2
                        act(GetCell(r, c, True))
                    Next
                Next
            Else
                For Each row As NPOI.SS.UserModel.IRow In _sheet.Inner
                    If row.RowNum + 1 < Row1 OrElse row.RowNum + 1 > Row2 Then Continue For
                    For Each cell As NPOI.SS.UserModel.ICell In row.Cells.ToArray()
                        If cell.ColumnIndex + 1 >= Col1 AndAlso cell.ColumnIndex + 1 <= Col2 Then act(cell)
                    Next
                Next
            End If
        End Sub

        ''' <summary>The cell at 1-based row and column; a new one takes its column's style as in Excel.</summary>
        Private Function GetCell(ByVal r As Integer, ByVal c As Integer, ByVal make As Boolean) As NPOI.SS.UserModel.ICell
            Dim sh As NPOI.SS.UserModel.ISheet = _sheet.Inner
            Dim row As NPOI.SS.UserModel.IRow = sh.GetRow(r - 1)
            If row Is Nothing Then
                If Not make Then Return Nothing
                row = sh.CreateRow(r - 1)
            End If
            Dim cell As NPOI.SS.UserModel.ICell = row.GetCell(c - 1)
            If cell Is Nothing AndAlso make Then
                cell = row.CreateCell(c - 1)
                Dim colStyle As NPOI.SS.UserModel.ICellStyle = sh.GetColumnStyle(c - 1)
                If colStyle IsNot Nothing Then cell.CellStyle = colStyle
            End If
            Return cell
        End Function

        Private Sub WriteCell(ByVal cell As NPOI.SS.UserModel.ICell, ByVal value As Object)
            If _sheet.Inner.Protect AndAlso cell.CellStyle.IsLocked Then
                Throw New System.Runtime.InteropServices.COMException("The cell or chart that you are trying to change is protected and therefore read-only.", &H800A03EC)
            End If
            Dim quoted As Boolean = False
            If value Is Nothing OrElse TypeOf value Is DBNull Then
                cell.SetBlank()
            ElseIf TypeOf value Is Boolean Then
                cell.SetCellValue(CBool(value))
            ElseIf TypeOf value Is Date Then
                cell.SetCellValue(CDate(value))
                If Not NPOI.SS.UserModel.DateUtil.IsCellDateFormatted(cell) Then
                    Dim index As Short = _sheet.Book.Inner.CreateDataFormat().GetFormat("yyyy/m/d")
                    cell.CellStyle = _sheet.Book.StyleWith(cell.CellStyle, "fmt" & index, Sub(s) s.DataFormat = index)
                End If
            ElseIf TypeOf value Is String OrElse TypeOf value Is Char Then
                Dim text As String = CStr(value)
                Dim number As Double
                If text.StartsWith("'") Then
                    cell.SetCellValue(text.Substring(1))
                    quoted = True
                ElseIf text.StartsWith("=") AndAlso text.Length > 1 Then
                    cell.SetCellFormula(text.Substring(1))
                    Dim x As NPOI.XSSF.UserModel.XSSFWorkbook = TryCast(_sheet.Book.Inner, NPOI.XSSF.UserModel.XSSFWorkbook)
                    If x IsNot Nothing Then
                        ' The file holds the formula as Excel writes it: "IF(AND(...),1-J3/I3,""-"")".
                        Dim ew As NPOI.XSSF.UserModel.XSSFEvaluationWorkbook = NPOI.XSSF.UserModel.XSSFEvaluationWorkbook.Create(x)
                        cell.SetCellFormula(NPOI.SS.Formula.FormulaRenderer.ToFormulaString(ew,
                            NPOI.SS.Formula.FormulaParser.Parse(text.Substring(1), ew, NPOI.SS.Formula.FormulaType.Cell, x.GetSheetIndex(_sheet.Inner), cell.RowIndex)))
                    End If
                ElseIf System.Text.RegularExpressions.Regex.IsMatch(text, "[0-9]") AndAlso Double.TryParse(text,
                        System.Globalization.NumberStyles.Float Or System.Globalization.NumberStyles.AllowThousands,
                        System.Globalization.CultureInfo.InvariantCulture, number) Then
                    cell.SetCellValue(number)
                ElseIf text = "" Then
                    cell.SetBlank()
                Else
                    cell.SetCellValue(text)
                End If
            ElseIf IsNumeric(value) Then
                cell.SetCellValue(CDbl(value))
            Else
                Throw New ArgumentException("The Excel stand-in can't write a " & value.GetType().Name & " into a cell.")
            End If
            ' Excel marks a text written with a leading ' so that it shows it again when edited.
            If quoted <> cell.CellStyle.IsQuotePrefixed Then
                cell.CellStyle = _sheet.Book.StyleWith(cell.CellStyle, "quote" & quoted, Sub(s) s.IsQuotePrefixed = quoted)
            End If
        End Sub
    End Class

    Public Class Borders

        Private ReadOnly _range As Range

        Friend Sub New(ByVal range As Range)
            _range = range
        End Sub

        ''' <summary>xlContinuous: a thin line on every edge of every cell of the range, inside lines included.</summary>
        Public WriteOnly Property LineStyle As Object
            Set(ByVal value As Object)
                Dim b As NPOI.SS.UserModel.BorderStyle
                Select Case CInt(value)
                    Case XlLineStyle.xlContinuous : b = NPOI.SS.UserModel.BorderStyle.Thin
                    Case -4142 : b = NPOI.SS.UserModel.BorderStyle.None
                    Case Else : Throw New ArgumentException("LineStyle " & CInt(value) & " is not one the stand-in knows.")
                End Select
                _range.Restyle("border" & CInt(b), Sub(s)
                                                       s.BorderTop = b
                                                       s.BorderBottom = b
                                                       s.BorderLeft = b
                                                       s.BorderRight = b
                                                   End Sub)
            End Set
        End Property
    End Class

    Public Class Interior

        Private ReadOnly _range As Range

        Friend Sub New(ByVal range As Range)
            _range = range
        End Sub

        ''' <summary>A solid fill; a System.Drawing.Color, or a number as Excel's RGB (red + green*256 + blue*65536).</summary>
        Public WriteOnly Property Color As Object
            Set(ByVal value As Object)
                Dim c As System.Drawing.Color
                If TypeOf value Is System.Drawing.Color Then
                    c = CType(value, System.Drawing.Color)
                Else
                    Dim n As Integer = CInt(value)
                    c = System.Drawing.Color.FromArgb(n And &HFF, (n >> 8) And &HFF, (n >> 16) And &HFF)
                End If
                Dim book As NPOI.SS.UserModel.IWorkbook = _range.Sheet.Book.Inner
                Dim hssf As NPOI.HSSF.UserModel.HSSFWorkbook = TryCast(book, NPOI.HSSF.UserModel.HSSFWorkbook)
                _range.Restyle("fill" & c.ToArgb(), Sub(s)
                                                       If hssf IsNot Nothing Then
                                                           s.FillForegroundColor = hssf.GetCustomPalette().FindSimilarColor(c.R, c.G, c.B).Indexed
                                                       Else
                                                           CType(s, NPOI.XSSF.UserModel.XSSFCellStyle).SetFillForegroundColor(New NPOI.XSSF.UserModel.XSSFColor(New Byte() {c.R, c.G, c.B}))
                                                       End If
                                                       s.FillPattern = NPOI.SS.UserModel.FillPattern.SolidForeground
                                                   End Sub)
            End Set
        End Property
    End Class
End Namespace
