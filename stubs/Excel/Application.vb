' Stand-in for Microsoft.Office.Interop.Excel (Application and Workbooks) off Windows, where Excel
' can't be had. Only the members the program calls; the workbooks are real .xls/.xlsx files read
' and written through NPOI. CreateObject("Excel.Application") makes an Application through its ProgId.
Namespace Global.Microsoft.Office.Interop.Excel

    <System.Runtime.InteropServices.ProgId("Excel.Application")>
    Public Class Application

        Private ReadOnly _workbooks As Workbooks

        Public Sub New()
            _workbooks = New Workbooks(Me)
        End Sub

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return _workbooks
            End Get
        End Property

        ''' <summary>There is no window to show; kept for the callers.</summary>
        Public Property Visible As Boolean

        ''' <summary>Off: SaveAs replaces an existing file without asking.</summary>
        Public Property DisplayAlerts As Boolean = True

        ''' <summary>Closes every open workbook without saving.</summary>
        Public Sub Quit()
            _workbooks.CloseAll()
        End Sub
    End Class

    Public Class Workbooks

        Private ReadOnly _app As Application
        Private ReadOnly _books As New List(Of Workbook)
        Private _added As Integer

        Friend Sub New(ByVal app As Application)
            _app = app
        End Sub

        ''' <summary>A new workbook with one empty sheet "Sheet1", as Excel 2013 and later make it.</summary>
        Public Function Add() As Workbook
            Dim wb As New NPOI.XSSF.UserModel.XSSFWorkbook()
            wb.CreateSheet("Sheet1")
            _added += 1
            Dim book As New Workbook(_app, wb, "Book" & _added, Nothing)
            _books.Add(book)
            Return book
        End Function

        ''' <summary>Opens an .xls or .xlsx file (UpdateLinks has no meaning without links).</summary>
        Public Function Open(ByVal Filename As String, Optional ByVal UpdateLinks As Object = Nothing) As Workbook
            Dim path As String = System.IO.Path.GetFullPath(WinPath(Filename))
            Dim wb As NPOI.SS.UserModel.IWorkbook
            Using fs As New System.IO.FileStream(path, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
                wb = NPOI.SS.UserModel.WorkbookFactory.Create(fs)
            End Using
            Dim book As New Workbook(_app, wb, System.IO.Path.GetFileName(path), path)
            _books.Add(book)
            Return book
        End Function

        ''' <summary>An open workbook by its 1-based index or by its file name (as VB's Dir gives it).</summary>
        Default Public ReadOnly Property Item(ByVal Index As Object) As Workbook
            Get
                If TypeOf Index Is String Then
                    For Each book As Workbook In _books
                        If String.Equals(book.Name, CStr(Index), StringComparison.OrdinalIgnoreCase) Then Return book
                    Next
                Else
                    Dim i As Integer = CInt(Index)
                    If i >= 1 AndAlso i <= _books.Count Then Return _books(i - 1)
                End If
                Throw New System.Runtime.InteropServices.COMException("Invalid index.", &H8002000B)
            End Get
        End Property

        Friend Sub Remove(ByVal book As Workbook)
            _books.Remove(book)
        End Sub

        Friend Sub CloseAll()
            _books.Clear()
        End Sub
    End Class
End Namespace
