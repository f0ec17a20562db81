' Stand-in for Microsoft.Office.Interop.Excel (Workbook and Sheets) off Windows, where Excel can't
' be had. Only the members the program calls; a workbook is an NPOI workbook (XSSF for .xlsx,
' HSSF for .xls) and SaveAs writes the real file.
Namespace Global.Microsoft.Office.Interop.Excel

    Public Class Workbook

        Private ReadOnly _app As Application
        Private ReadOnly _sheets As Sheets
        Private ReadOnly _styles As New Dictionary(Of String, NPOI.SS.UserModel.ICellStyle)
        Friend ReadOnly Inner As NPOI.SS.UserModel.IWorkbook
        Friend Name As String
        Friend FullName As String

        Friend Sub New(ByVal app As Application, ByVal wb As NPOI.SS.UserModel.IWorkbook, ByVal name As String, ByVal fullName As String)
            _app = app
            Inner = wb
            Me.Name = name
            Me.FullName = fullName
            _sheets = New Sheets(Me)
        End Sub

        Public ReadOnly Property Application As Application
            Get
                Return _app
            End Get
        End Property

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return _sheets
            End Get
        End Property

        Public ReadOnly Property Sheets As Sheets
            Get
                Return _sheets
            End Get
        End Property

        ''' <summary>
        ''' Saves under a new name and keeps working on the workbook under that name, as Excel does.
        ''' A name without the format's extension gets it (.xlsx for xlOpenXMLWorkbook). An existing
        ''' file is replaced only with DisplayAlerts off (Excel would ask otherwise). Formulas are
        ''' calculated first so the file holds their values, as Excel's files do. The other
        ''' arguments change nothing here.
        ''' </summary>
        Public Sub SaveAs(Optional ByVal Filename As Object = Nothing, Optional ByVal FileFormat As Object = Nothing,
                          Optional ByVal Password As Object = Nothing, Optional ByVal WriteResPassword As Object = Nothing,
                          Optional ByVal ReadOnlyRecommended As Object = Nothing, Optional ByVal CreateBackup As Object = Nothing,
                          Optional ByVal AccessMode As XlSaveAsAccessMode = XlSaveAsAccessMode.xlNoChange,
                          Optional ByVal ConflictResolution As Object = Nothing, Optional ByVal AddToMru As Object = Nothing,
                          Optional ByVal TextCodepage As Object = Nothing, Optional ByVal TextVisualLayout As Object = Nothing,
                          Optional ByVal Local As Object = Nothing)
            Dim isXlsx As Boolean = TypeOf Inner Is NPOI.XSSF.UserModel.XSSFWorkbook
            If Given(FileFormat) AndAlso (CInt(FileFormat) = XlFileFormat.xlOpenXMLWorkbook) <> isXlsx Then
                Throw New NotSupportedException("The Excel stand-in saves a workbook only in the format it was made or opened in.")
            End If
            Dim path As String = System.IO.Path.GetFullPath(WinPath(CStr(Filename)))
            Dim ext As String = If(isXlsx, ".xlsx", ".xls")
            If Not path.EndsWith(ext, StringComparison.OrdinalIgnoreCase) Then path &= ext
            If System.IO.File.Exists(path) AndAlso _app.DisplayAlerts Then
                Throw New System.Runtime.InteropServices.COMException("A file named '" & path & "' already exists in this location.")
            End If
            Calculate()
            Using fs As New System.IO.FileStream(path, System.IO.FileMode.Create, System.IO.FileAccess.Write)
                Inner.Write(fs, True)
            End Using
            Name = System.IO.Path.GetFileName(path)
            FullName = path
        End Sub

        ''' <summary>Closes without saving.</summary>
        Public Sub Close()
            _app.Workbooks.Remove(Me)
        End Sub

        Private Sub Calculate()
            For s As Integer = 0 To Inner.NumberOfSheets - 1
                Inner.GetSheetAt(s).ForceFormulaRecalculation = True
                For Each row As NPOI.SS.UserModel.IRow In Inner.GetSheetAt(s)
                    For Each cell As NPOI.SS.UserModel.ICell In row
                        If cell.CellType = NPOI.SS.UserModel.CellType.Formula Then Evaluate(cell)
                    Next
                Next
            Next
        End Sub

        ''' <summary>Stores the formula's current result in the cell, as Excel keeps it.</summary>
        Friend Sub Evaluate(ByVal cell As NPOI.SS.UserModel.ICell)
            Try
                Inner.GetCreationHelper().CreateFormulaEvaluator().EvaluateFormulaCell(cell)
            Catch ex As Exception When TypeOf ex Is NotImplementedException OrElse TypeOf ex Is NPOI.SS.Formula.Eval.NotImplementedFunctionException
                ' A function NPOI can't compute keeps no value; Excel computes it on opening.
            End Try
        End Sub

        ''' <summary>
        ''' A cell style like the given one with one property changed, made once per change so that
        ''' a workbook doesn't run out of styles.
        ''' </summary>
        Friend Function StyleWith(ByVal style As NPOI.SS.UserModel.ICellStyle, ByVal key As String,
                                  ByVal change As Action(Of NPOI.SS.UserModel.ICellStyle)) As NPOI.SS.UserModel.ICellStyle
            Dim k As String = style.Index & "|" & key
            Dim made As NPOI.SS.UserModel.ICellStyle = Nothing
            If Not _styles.TryGetValue(k, made) Then
                made = Inner.CreateCellStyle()
                made.CloneStyleFrom(style)
                change(made)
                _styles(k) = made
            End If
            Return made
        End Function

        Friend Shared Function Given(ByVal arg As Object) As Boolean
            Return arg IsNot Nothing AndAlso Not TypeOf arg Is System.Reflection.Missing
        End Function
    End Class

    Public Class Sheets

        Private ReadOnly _book As Workbook
        Private ReadOnly _made As New Dictionary(Of NPOI.SS.UserModel.ISheet, Worksheet)

        Friend Sub New(ByVal book As Workbook)
            _book = book
        End Sub

        ''' <summary>A sheet by its 1-based index or by its name.</summary>
        Default Public ReadOnly Property Item(ByVal Index As Object) As Object
            Get
                Dim sh As NPOI.SS.UserModel.ISheet
                If TypeOf Index Is String Then
                    sh = _book.Inner.GetSheet(CStr(Index))
                Else
                    Dim i As Integer = CInt(Index)
                    sh = If(i >= 1 AndAlso i <= _book.Inner.NumberOfSheets, _book.Inner.GetSheetAt(i - 1), Nothing)
                End If
                If sh Is Nothing Then Throw New System.Runtime.InteropServices.COMException("Invalid index.", &H8002000B)
                Dim ws As Worksheet = Nothing
                If Not _made.TryGetValue(sh, ws) Then
                    ws = New Worksheet(_book, sh)
                    _made(sh) = ws
                End If
                Return ws
            End Get
        End Property
    End Class
End Namespace
