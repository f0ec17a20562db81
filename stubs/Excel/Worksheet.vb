' Stand-in for Microsoft.Office.Interop.Excel.Worksheet off Windows, where Excel can't be had.
' Only the members the program calls, over an NPOI sheet.
Namespace Global.Microsoft.Office.Interop.Excel

    Public Class Worksheet

        Friend ReadOnly Book As Workbook
        Friend ReadOnly Inner As NPOI.SS.UserModel.ISheet

        Friend Sub New(ByVal book As Workbook, ByVal sheet As NPOI.SS.UserModel.ISheet)
            Me.Book = book
            Inner = sheet
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return Inner.SheetName
            End Get
        End Property

        ''' <summary>All cells; Cells(row, column) is one of them.</summary>
        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, MaxRow, MaxColumn, False)
            End Get
        End Property

        ''' <summary>All columns; Columns("A") or Columns(1) is one of them.</summary>
        Public ReadOnly Property Columns As Range
            Get
                Return New Range(Me, 1, 1, MaxRow, MaxColumn, True)
            End Get
        End Property

        ''' <summary>Range("A1"), Range("A1:K20"), Range("A:C"), or the block from Cell1 to Cell2 (Ranges or addresses).</summary>
        Public ReadOnly Property Range(ByVal Cell1 As Object, Optional ByVal Cell2 As Object = Nothing) As Range
            Get
                Dim a As Range = ToRange(Cell1)
                If Not Workbook.Given(Cell2) Then Return a
                Dim b As Range = ToRange(Cell2)
                Return New Range(Me, Math.Min(a.Row1, b.Row1), Math.Min(a.Col1, b.Col1),
                                 Math.Max(a.Row2, b.Row2), Math.Max(a.Col2, b.Col2), False)
            End Get
        End Property

        ''' <summary>Protects the sheet with no password: only cells whose Locked is off stay editable.</summary>
        Public Sub Protect()
            Dim x As NPOI.XSSF.UserModel.XSSFSheet = TryCast(Inner, NPOI.XSSF.UserModel.XSSFSheet)
            If x IsNot Nothing Then
                x.EnableLocking()
                x.LockObjects(True)
                x.LockScenarios(True)
            Else
                Inner.ProtectSheet("")
            End If
        End Sub

        Public Sub Unprotect()
            Inner.ProtectSheet(Nothing)
        End Sub

        Friend ReadOnly Property MaxRow As Integer
            Get
                Return Book.Inner.SpreadsheetVersion.MaxRows
            End Get
        End Property

        Friend ReadOnly Property MaxColumn As Integer
            Get
                Return Book.Inner.SpreadsheetVersion.MaxColumns
            End Get
        End Property

        Private Function ToRange(ByVal cell As Object) As Range
            Dim r As Range = TryCast(cell, Range)
            If r IsNot Nothing Then Return r
            Dim address As String = CStr(cell).Replace("$", "")
            Dim parts() As String = address.Split(":"c)
            If parts.Length > 2 Then Throw BadAddress(address)
            ' Both ends of a block are of one kind: cells "A1:B2", columns "A:B" or rows "1:2".
            Dim kind As Func(Of String, String) = Function(p) System.Text.RegularExpressions.Regex.Replace(System.Text.RegularExpressions.Regex.Replace(p.Trim(), "[A-Za-z]+", "A"), "[0-9]+", "1")
            If kind(parts(0)) <> kind(parts(parts.Length - 1)) Then Throw BadAddress(address)
            Dim first As Integer() = ParseRef(parts(0), True, address)
            Dim last As Integer() = ParseRef(parts(parts.Length - 1), False, address)
            Return New Range(Me, Math.Min(first(0), last(0)), Math.Min(first(1), last(1)),
                             Math.Max(first(0), last(0)), Math.Max(first(1), last(1)), False)
        End Function

        ''' <summary>
        ''' Row and column of "B7"; of a whole column "B" (its first or last row) or a whole row "7"
        ''' (its first or last column).
        ''' </summary>
        Private Function ParseRef(ByVal ref As String, ByVal isStart As Boolean, ByVal address As String) As Integer()
            Dim m As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(ref.Trim(), "^([A-Za-z]{0,3})([0-9]{0,7})$")
            If Not m.Success OrElse ref.Trim() = "" Then Throw BadAddress(address)
            Dim row As Integer = If(m.Groups(2).Value = "", If(isStart, 1, MaxRow), Integer.Parse(m.Groups(2).Value))
            Dim col As Integer = If(m.Groups(1).Value = "", If(isStart, 1, MaxColumn), ColumnNumber(m.Groups(1).Value))
            If row < 1 OrElse row > MaxRow OrElse col < 1 OrElse col > MaxColumn Then Throw BadAddress(address)
            Return New Integer() {row, col}
        End Function

        Friend Shared Function ColumnNumber(ByVal letters As String) As Integer
            Dim n As Integer = 0
            For Each c As Char In letters.ToUpperInvariant()
                n = n * 26 + (AscW(c) - AscW("A"c) + 1)
            Next
            Return n
        End Function

        Private Shared Function BadAddress(ByVal address As String) As Exception
            Return New System.Runtime.InteropServices.COMException("Exception from HRESULT: 0x800A03EC (range """ & address & """)", &H800A03EC)
        End Function
    End Class
End Namespace
