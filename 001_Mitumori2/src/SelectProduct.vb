' Lists the .xls, .csv and .txt files in a fixed folder and, on request, pulls candidate code
' values out of them into the InputedCode_TEMP table of an Access database, then flags matching
' rows of ProductMaster. FileNameCheck fills the filename and size labels, both on load and from
' the check button, and those label texts are the only file list btnDataLoad_Click reads. The load
' empties InputedCode_TEMP and passes each listed name through LoadFileTypeJudge to ExcelCSVLoad.
' It then records the load date with LoadDate and, when the start page reports its data as loaded,
' runs MitumoriList over the collected codes. The total file size in lblFileVol_00 becomes the
' progress bar maximum, and each reader adds scaled byte counts per row. Every database step opens
' its own connection to the same database file.
Option Explicit On
Imports System.IO
Imports System.Text
Imports System.Data
Imports System.Data.OleDb
Imports Microsoft
Imports System.Runtime.InteropServices
Imports System.Type
Imports Microsoft.Office
Imports Microsoft.Office.Interop


Public Class SelectProduct

    ''' <summary>
    ''' Folder scanned by FileNameCheck and the base of every file path opened by the readers; the
    ''' names shown in the filename labels are relative to it.
    ''' </summary>
    Dim FileLocation As String = "C:\Mitumori2\品目特定"
    ''' <summary>
    ''' Set to an empty string by ExcelLoad when starting Excel or opening the workbook fails.
    ''' </summary>
    Dim ExcelCheck As String = "OK"
    ''' <summary>
    ''' ExcelCSVLoad and ExcelLoad both take a parameter with this same name, which hides this field
    ''' inside them, so their progress scaling uses the value passed by the caller.
    ''' </summary>
    Dim LoadRatio As Double = 0
    Dim FlagMethod As String = ""

    ''' <summary>
    ''' Copies the status text from the start page and scans the folder right away, so the file list
    ''' and the enabled state of the Load button are ready before the user clicks anything.
    ''' </summary>
    Private Sub SelectProduct_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.ClientSize = New System.Drawing.Size(750, 450)

        lblSelectPrd.Text = StartPage.lblSelectPrd.Text
        lblExplanation.Text = ""

        Call FileNameCheck()

    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click

        HelpStart(".\Help\H03.pdf")

    End Sub

    ''' <summary>
    ''' Each MouseHover handler on this form writes a one-line hint into lblExplanation, and its
    ''' matching MouseLeave handler clears it again.
    ''' </summary>
    Private Sub btnHelp_MouseHover(sender As Object, e As EventArgs) Handles btnHelp.MouseHover

        lblExplanation.Text = "このページのヘルプを表示します。"

    End Sub

    Private Sub btnHelp_MouseLeave(sender As Object, e As EventArgs) Handles btnHelp.MouseLeave

        lblExplanation.Text = ""

    End Sub

    ''' <summary>
    ''' Empties and hides the filename labels before closing. FileNameCheck sets their texts and
    ''' makes them visible again whenever it runs.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click

        lblFilename_01.Text = ""
        lblFilename_02.Text = ""
        lblFilename_03.Text = ""
        lblFilename_04.Text = ""
        lblFilename_05.Text = ""
        lblFilename_06.Text = ""
        lblFilename_07.Text = ""
        lblFilename_08.Text = ""
        lblFilename_09.Text = ""
        lblFilename_10.Text = ""

        lblFilename_01.Visible = False
        lblFilename_02.Visible = False
        lblFilename_03.Visible = False
        lblFilename_04.Visible = False
        lblFilename_05.Visible = False
        lblFilename_06.Visible = False
        lblFilename_07.Visible = False
        lblFilename_08.Visible = False
        lblFilename_09.Visible = False
        lblFilename_10.Visible = False

        Me.Close()


    End Sub

    Private Sub btnBack_MouseHover(sender As Object, e As EventArgs) Handles btnBack.MouseHover

        lblExplanation.Text = "ページをクローズします。"

    End Sub

    Private Sub btnBack_MouseLeave(sender As Object, e As EventArgs) Handles btnBack.MouseLeave

        lblExplanation.Text = ""

    End Sub

    Private Sub btnDataLoad_Click(sender As System.Object, e As System.EventArgs) Handles btnDataLoad.Click

        ' Answering No returns before any button is disabled or any table is touched.
        If MsgBox("見積品目特定データを読込んでよろしいですか？", vbYesNo) = vbNo Then
            Exit Sub
        Else

            ' The load runs on the UI thread. Disabling these buttons stops a second load, a
            ' rescan that would rewrite the labels, or closing the form partway through; the
            ' Finally turns them back on even when a step throws.
            btnDataLoad.Enabled = False
            btnProductEdit.Enabled = False
            btnFileCheck.Enabled = False
            btnBack.Enabled = False

            Try
            ' The maximum is the combined byte size of the listed files, as computed by
            ' FileNameCheck. CLng throws on a non-numeric label, and there is no Catch, so the
            ' exception propagates after Finally has run.
            pgbLoad.Maximum = CLng(lblFileVol_00.Text)

            ' InputedCode_TEMP is emptied first so that codes left from an earlier load do not mix
            ' with this run's codes in MitumoriList.
            Call ExcelDataClear()

            Dim FileNo As String = ""

            ' The twelve slots are read in order, and an empty text means the slot has no file and
            ' is skipped. For example, with three files found, labels 01 to 03 hold names and 04
            ' to 12 are empty, so LoadFileTypeJudge is called three times.
            FileNo = lblFilename_01.Text
            If FileNo <> "" Then
                Call LoadFileTypeJudge(FileNo)
            End If

            FileNo = lblFilename_02.Text
            If FileNo <> "" Then
                Call LoadFileTypeJudge(FileNo)
            End If

            FileNo = lblFilename_03.Text
            If FileNo <> "" Then
                Call LoadFileTypeJudge(FileNo)
            End If

            FileNo = lblFilename_04.Text
            If FileNo <> "" Then
                Call LoadFileTypeJudge(FileNo)
            End If

            FileNo = lblFilename_05.Text
            If FileNo <> "" Then
                Call LoadFileTypeJudge(FileNo)
            End If

            FileNo = lblFilename_06.Text
            If FileNo <> "" Then
                Call LoadFileTypeJudge(FileNo)
            End If

            FileNo = lblFilename_07.Text
            If FileNo <> "" Then
                Call LoadFileTypeJudge(FileNo)
            End If

            FileNo = lblFilename_08.Text
            If FileNo <> "" Then
                Call LoadFileTypeJudge(FileNo)
            End If

            FileNo = lblFilename_09.Text
            If FileNo <> "" Then
                Call LoadFileTypeJudge(FileNo)
            End If

            FileNo = lblFilename_10.Text
            If FileNo <> "" Then
                Call LoadFileTypeJudge(FileNo)
            End If

            FileNo = lblFilename_11.Text
            If FileNo <> "" Then
                Call LoadFileTypeJudge(FileNo)
            End If

            FileNo = lblFilename_12.Text
            If FileNo <> "" Then
                Call LoadFileTypeJudge(FileNo)
            End If


            ' The date is recorded after all files have been read, however many codes they
            ' produced.
            Call LoadDate()
            ' MitumoriList runs only when the start page's lblJanDataDate shows something other
            ' than the not-loaded text.
            If StartPage.lblJanDataDate.Text <> "読込まれていません。" Then
                Call MitumoriList()
            End If


            ' The bar is forced to full because the scaled per-row increments need not add up
            ' exactly to the maximum.
            pgbLoad.Value = CLng(lblFileVol_00.Text)

            MsgBox("読込終了しました。")

            ' Reset after the message because ExcelCSVLoad adds to the current value; a later load
            ' must start from zero.
            pgbLoad.Value = 0

            Finally
                btnDataLoad.Enabled = True
                btnProductEdit.Enabled = True
                btnFileCheck.Enabled = True
                btnBack.Enabled = True
            End Try

        End If


    End Sub

    Private Sub btnDataLoad_MouseHover(sender As Object, e As EventArgs) Handles btnDataLoad.MouseHover

        lblExplanation.Text = "品目特定データを一括で読込みます。"

    End Sub

    Private Sub btnDataLoad_MouseLeave(sender As Object, e As EventArgs) Handles btnDataLoad.MouseLeave

        lblExplanation.Text = ""

    End Sub

    ''' <summary>
    ''' The extension is everything after the first dot, upper-cased, so "Book.Xlsx" gives "XLSX". A
    ''' name such as "a.b.csv" gives "B.CSV", matches no branch and is skipped without a message.
    ''' The second argument is the factor that turns each row's byte count into progress units, and
    ''' it differs per file type.
    ''' </summary>
    Private Sub LoadFileTypeJudge(FileName As String)

        Dim tmpTypeFile As String = Mid(FileName, InStr(FileName, ".") + 1, Len(FileName) - InStr(FileName, ".")).ToUpper

        If tmpTypeFile = "TXT" Then
            Call ExcelCSVLoad(FileName, 0.8, "Te")
        ElseIf tmpTypeFile = "CSV" Then
            Call ExcelCSVLoad(FileName, 0.9, "Te")
        ElseIf tmpTypeFile = "XLS" Then
            Call ExcelCSVLoad(FileName, 1.7, "Ex")
        ElseIf tmpTypeFile = "XLSX" Then
            Call ExcelCSVLoad(FileName, 0.7, "Ex")
        End If

    End Sub

    ''' <summary>
    ''' Opens ProductMaintenance modally, so this form waits until it closes.
    ''' </summary>
    Private Sub btnProductEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProductEdit.Click

        ProductMaintenance.ShowDialog()

    End Sub

    Private Sub btnProductEdit_MouseHover(sender As Object, e As EventArgs) Handles btnProductEdit.MouseHover

        lblExplanation.Text = "見積依頼品目を個別に追加削除します。"

    End Sub

    Private Sub btnProductEdit_MouseLeave(sender As Object, e As EventArgs) Handles btnProductEdit.MouseLeave

        lblExplanation.Text = ""

    End Sub

    Private Sub btnFileCheck_Click(sender As Object, e As EventArgs) Handles btnFileCheck.Click

        Call FileNameCheck()

    End Sub

    Private Sub btnFileCheck_MouseHover(sender As Object, e As EventArgs) Handles btnFileCheck.MouseHover

        lblExplanation.Text = "読込ファイルの存在を確認します。"

    End Sub

    Private Sub btnFileCheck_MouseLeave(sender As Object, e As EventArgs) Handles btnFileCheck.MouseLeave

        lblExplanation.Text = ""

    End Sub

    ''' <summary>
    ''' Collects up to 20 file names in slots 1 to 20, filled in the order xls, csv, then txt. Slot
    ''' 0 of FileVol accumulates the total size. Only slots 1 to 12 are copied to labels, and the
    ''' method returns at once when the twentieth file is recorded, leaving the labels and the Load
    ''' button unchanged.
    ''' </summary>
    Private Sub FileNameCheck()

        Dim FileNo As Integer = 0

        Dim FileAry(20) As String
        Dim FileVol(20) As Long
        Dim FullDirInfo As New System.IO.DirectoryInfo(WinPath(FileLocation))
        Dim DirFiles As System.IO.FileInfo

        Dim HaitaCheck As String

        ' Every slot starts empty or zero, so a slot without a file yields an empty label that
        ' btnDataLoad_Click skips and a size of 0.
        For FileNo = 0 To 20
            FileAry(FileNo) = ""
            FileVol(FileNo) = 0
        Next
        FileNo = 0


        ' On Windows, a search pattern with a three-letter extension also matches longer
        ' extensions, so "*.xls" lists .xlsx files as well. LoadFileTypeJudge then tells the two
        ' apart.
        Dim Files As System.IO.FileInfo() = FullDirInfo.GetFiles("*.xls", System.IO.SearchOption.TopDirectoryOnly)
        For Each DirFiles In Files

            If DirFiles.Name <> "" Then
                ' FileNo is shared across the three loops, so csv files continue numbering after
                ' the last xls file, and txt files after the last csv file.
                FileNo += 1
                FileAry(FileNo) = DirFiles.Name
                FileVol(FileNo) = DirFiles.Length
                FileVol(0) += DirFiles.Length

                If FileNo = 20 Then
                    Exit Sub
                End If

            End If

        Next

        Dim Filescsv As System.IO.FileInfo() = FullDirInfo.GetFiles("*.csv", System.IO.SearchOption.TopDirectoryOnly)
        For Each DirFilescsv In Filescsv

            If DirFilescsv.Name <> "" Then
                FileNo += 1
                FileAry(FileNo) = DirFilescsv.Name
                FileVol(FileNo) = DirFilescsv.Length
                FileVol(0) += DirFilescsv.Length

                If FileNo = 20 Then
                    Exit Sub
                End If

            End If

        Next


        Dim Filestxt As System.IO.FileInfo() = FullDirInfo.GetFiles("*.txt", System.IO.SearchOption.TopDirectoryOnly)
        For Each DirFilestxt In Filestxt

            If DirFilestxt.Name <> "" Then
                FileNo += 1
                FileAry(FileNo) = DirFilestxt.Name
                FileVol(FileNo) = DirFilestxt.Length
                FileVol(0) += DirFilestxt.Length

                If FileNo = 20 Then
                    Exit Sub
                End If

            End If

        Next

        ' Read back by btnDataLoad_Click as the progress bar maximum.
        lblFileVol_00.Text = FileVol(0).ToString

        ' Becomes "Yes" if any of the twelve labels receives a name. An empty folder leaves it
        ' "No" and disables the Load button.
        HaitaCheck = "No"

        lblFilename_01.Text = FileAry(1)
        lblFileVol_01.Text = FileVol(1).ToString
        ' Each label is made visible even when its text is empty, undoing the hiding done by the
        ' Back button.
        lblFilename_01.Visible = True
        If lblFilename_01.Text <> "" Then
            HaitaCheck = "Yes"
        End If

        lblFilename_02.Text = FileAry(2)
        lblFileVol_02.Text = FileVol(2).ToString
        lblFilename_02.Visible = True
        If lblFilename_02.Text <> "" Then
            HaitaCheck = "Yes"
        End If

        lblFilename_03.Text = FileAry(3)
        lblFileVol_03.Text = FileVol(3).ToString
        lblFilename_03.Visible = True
        If lblFilename_03.Text <> "" Then
            HaitaCheck = "Yes"
        End If

        lblFilename_04.Text = FileAry(4)
        lblFileVol_04.Text = FileVol(4).ToString
        lblFilename_04.Visible = True
        If lblFilename_04.Text <> "" Then
            HaitaCheck = "Yes"
        End If

        lblFilename_05.Text = FileAry(5)
        lblFileVol_05.Text = FileVol(5).ToString
        lblFilename_05.Visible = True
        If lblFilename_05.Text <> "" Then
            HaitaCheck = "Yes"
        End If

        lblFilename_06.Text = FileAry(6)
        lblFileVol_06.Text = FileVol(6).ToString
        lblFilename_06.Visible = True
        If lblFilename_06.Text <> "" Then
            HaitaCheck = "Yes"
        End If

        lblFilename_07.Text = FileAry(7)
        lblFileVol_07.Text = FileVol(7).ToString
        lblFilename_07.Visible = True
        If lblFilename_07.Text <> "" Then
            HaitaCheck = "Yes"
        End If

        lblFilename_08.Text = FileAry(8)
        lblFileVol_08.Text = FileVol(8).ToString
        lblFilename_08.Visible = True
        If lblFilename_08.Text <> "" Then
            HaitaCheck = "Yes"
        End If

        lblFilename_09.Text = FileAry(9)
        lblFileVol_09.Text = FileVol(9).ToString
        lblFilename_09.Visible = True
        If lblFilename_09.Text <> "" Then
            HaitaCheck = "Yes"
        End If

        lblFilename_10.Text = FileAry(10)
        lblFileVol_10.Text = FileVol(10).ToString
        lblFilename_10.Visible = True
        If lblFilename_10.Text <> "" Then
            HaitaCheck = "Yes"
        End If

        lblFilename_11.Text = FileAry(11)
        lblFileVol_11.Text = FileVol(11).ToString
        lblFilename_11.Visible = True
        If lblFilename_11.Text <> "" Then
            HaitaCheck = "Yes"
        End If

        lblFilename_12.Text = FileAry(12)
        lblFileVol_12.Text = FileVol(12).ToString
        lblFilename_12.Visible = True
        If lblFilename_12.Text <> "" Then
            HaitaCheck = "Yes"
        End If

        If HaitaCheck = "Yes" Then
            btnDataLoad.Enabled = True
        Else
            btnDataLoad.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Deletes every row of InputedCode_TEMP over its own connection to the Access database through
    ''' the ACE provider, and closes the connection afterwards.
    ''' </summary>
    Private Sub ExcelDataClear()

        Dim wkdst As New DataSet
        Dim wkDa As OleDb.OleDbDataAdapter
        wkDa = New OleDb.OleDbDataAdapter

        Dim wkSelectSQL As String = ""
        Dim cn As OleDbConnection
        cn = New OleDbConnection( _
             "Provider=Microsoft.ACE.OLEDB.12.0; " & _
            "Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        cn.Open()
        Dim cm As OleDbCommand
        cm = cn.CreateCommand()
        cm.CommandText = "Delete from InputedCode_TEMP;"
        cm.ExecuteNonQuery()

        '終了処理
        wkdst.Dispose()
        wkDa.Dispose()
        cn.Close()

    End Sub



    ''' <summary>
    ''' Reads the whole file into a DataTable and scans every cell. After stripping double and
    ''' single quotes, a value is inserted into InputedCode_TEMP when it has no tab or dot, every
    ''' character is single-byte in code page 932, and its length is 9, 12 or 13. For example,
    ''' "123456789" is inserted, "12.5" is skipped for its dot, and "ABC" is skipped for its length.
    ''' A value found twice is inserted twice.
    ''' </summary>
    Private Sub ExcelCSVLoad(FileName As String, LoadRatio As Double, FileType As String)

        Dim buffer As Byte()
        Dim HacchuTenNo As Integer = 0

        Dim cn As OleDbConnection
        Dim cmd As OleDbCommand
        Dim i, j As Integer
        Dim DataTotal As Long = 0
        Dim wkdst As New DataSet
        Dim wkDa As OleDb.OleDbDataAdapter
        wkDa = New OleDb.OleDbDataAdapter

        Dim DataString As String

        Dim LineData() As String

        Dim dsExcel As New DataSet
        Dim DaExcel As OleDb.OleDbDataAdapter
        DaExcel = New OleDb.OleDbDataAdapter

        cn = New OleDbConnection( _
            "Provider=Microsoft.ACE.OLEDB.12.0; " & _
           "Data Source=C:\Mitumori2\DB\Mitumori.accdb")

        cn.Open()
        cmd = cn.CreateCommand()

        ' The Finally disposes the command and closes the database connection opened above,
        ' whether reading succeeds or throws.
        Try

        Dim mstcon As OleDbConnection
        Dim SheetName As String
        ' Excel files are read through the ACE provider, an .xlsx file in the Excel 12.0 Xml format
        ' and an .xls file in Excel 8.0. Excel itself is started only to learn the first worksheet's
        ' name, so Excel must be installed.
        If FileType = "Ex" Then
            mstcon = New OleDbConnection( _
                "Provider=Microsoft.ACE.OLEDB.12.0; " & _
               "Data Source=" & FileLocation & "\" & FileName & "; " & _
               "Extended Properties=" & If(FileName.ToUpper.EndsWith(".XLSX"), "Excel 12.0 Xml;", "Excel 8.0;"))

            '↓↓　Excelのみ  使用　↓↓

            Dim xlapp As Microsoft.Office.Interop.Excel.Application
            Dim xlbook As Microsoft.Office.Interop.Excel.Workbook
            Dim xlsheet As Microsoft.Office.Interop.Excel.Worksheet
            xlbook = Nothing
            xlsheet = Nothing

            ' Excel is started through late-bound COM automation. If Excel cannot be created, the
            ' exception leaves through the outer Finally.
            xlapp = CreateObject("Excel.Application")

            Try
            ' The second argument to Workbooks.Open is UpdateLinks; 0 opens the workbook without
            ' updating external links.
            xlapp.Workbooks.Open(FileLocation & "\" & FileName, 0)
            ' The opened workbook is looked up in the Workbooks collection by the bare file name
            ' that Dir returns for the path.
            xlbook = xlapp.Workbooks(Dir(WinPath(FileLocation & "\" & FileName)))

            ' Worksheets(1) is the first sheet in tab order, and its name is the only thing taken
            ' from Excel.
            xlsheet = xlbook.Worksheets(1)

            SheetName = xlsheet.Name

            Finally
            ' Runs even if opening fails: the sheet and book references are released, the book is
            ' closed, and the Excel instance started above is quit and released before the
            ' provider reads the file.
            If xlsheet IsNot Nothing Then Marshal.ReleaseComObject(xlsheet)
            If xlbook IsNot Nothing Then
                xlbook.Close()
                Marshal.ReleaseComObject(xlbook)
            End If
            xlapp.Quit()
            Marshal.ReleaseComObject(xlapp)
            xlapp = Nothing
            End Try

            ' A sheet named "Sheet1" gives "Select * From [Sheet1$]", the ACE form for a whole
            ' worksheet. No HDR setting is given, so the provider's default treats the first row
            ' as column names, and that row is not among the rows scanned below.
            SheetName = "Select * From [" & SheetName & "$]"
            DaExcel = New OleDb.OleDbDataAdapter(SheetName, mstcon)
            ' Fill opens mstcon itself and closes it again because it was closed beforehand, which
            ' is why mstcon is never opened explicitly.
            DaExcel.Fill(dsExcel)

        ElseIf FileType = "Te" Then
            ' For the Text provider, Data Source is the folder and the file name acts as the table
            ' name. HDR=NO keeps the first line as data. A line without the delimiter, such as a
            ' tab-separated .txt line, lands whole in the first column.
            mstcon = New OleDbConnection( _
                "Provider=Microsoft.Jet.OLEDB.4.0; " & _
                "Data Source=" & FileLocation & "\;" & _
                "Extended Properties=""Text;HDR=NO;FMT=Delimited;""")

            '↓↓　CSVのみ  使用　↓↓
            SheetName = "Select * From [" & FileName & "]"
            DaExcel = New OleDb.OleDbDataAdapter(SheetName, mstcon)
            DaExcel.Fill(dsExcel)
        End If

        For i = 0 To dsExcel.Tables(0).Rows.Count - 1

            ' DataTotal is the Shift_JIS byte count of this row's non-null cells before quotes are
            ' stripped. It feeds only the progress bar.
            DataTotal = 0

            For j = 0 To dsExcel.Tables(0).Columns.Count - 1

                DataString = ""

                If Not IsDBNull(dsExcel.Tables(0).Rows(i)(j)) Then
                    DataString = dsExcel.Tables(0).Rows(i)(j)

                    DataTotal = DataTotal + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(dsExcel.Tables(0).Rows(i)(j))

                    ' Quotes are removed before the checks, so a cell holding "123456789" with
                    ' surrounding quotes counts as 9 characters.
                    DataString = Replace(DataString, """", "")
                    DataString = Replace(DataString, "'", "")


                    buffer = System.Text.Encoding.GetEncoding(932).GetBytes(DataString)
                    ' The empty Then branch means any value containing a tab or a dot is not
                    ' inserted from here. Tab-joined values in the first column are handled piece
                    ' by piece below.
                    If InStr(DataString, vbTab) > 0 Or InStr(DataString, ".") > 0 Then
                    Else
                        'バイト数と文字数が同じであれば
                        If buffer.Length = DataString.Length Then

                            ' Exactly 9, 12 or 13 characters. For example, a 13-character value is
                            ' inserted and an 11-character one is not.
                            If Len(DataString) = 12 Or Len(DataString) = 13 Or Len(DataString) = 9 Then
                                ' OleDb binds parameters by position, so the "?" receives the
                                ' single added value and the "@CodeNo" name has no effect.
                                cmd.CommandText = "INSERT INTO InputedCode_TEMP (CodeNo) Values(?);"
                                cmd.Parameters.Clear()
                                cmd.Parameters.AddWithValue("@CodeNo", DataString)
                                cmd.ExecuteNonQuery()

                            End If

                        End If
                    End If


                End If

            Next


            ' Only the first column is split on tabs. Each piece gets the same quote stripping,
            ' dot check and length check, but not the single-byte check. For example, a first cell
            ' of a 13-digit code, a tab, "XYZ", a tab and a 9-digit code inserts the two codes and
            ' drops "XYZ".
            If Not IsDBNull(dsExcel.Tables(0).Rows(i)(0)) Then
                If InStr(dsExcel.Tables(0).Rows(i)(0), vbTab) > 0 Then

                    LineData = dsExcel.Tables(0).Rows(i)(0).Split(vbTab)

                    For Each tmpstring In LineData

                        DataString = tmpstring
                        DataString = Replace(DataString, """", "")
                        DataString = Replace(DataString, "'", "")

                        If InStr(DataString, vbTab) > 0 Or InStr(DataString, ".") > 0 Then
                        Else
                            If Len(DataString) = 12 Or Len(DataString) = 13 Or Len(DataString) = 9 Then
                                cmd.CommandText = "INSERT INTO InputedCode_TEMP (CodeNo) Values(?);"
                                cmd.Parameters.Clear()
                                cmd.Parameters.AddWithValue("@CodeNo", DataString)
                                cmd.ExecuteNonQuery()

                            End If

                        End If

                    Next

                End If
            End If

            ' Adds the scaled row size and clamps at the maximum, because a value above Maximum
            ' would throw. For example, with value 900, maximum 1000, 200 bytes and a factor of
            ' 0.9, 900 + 180 = 1080, so the bar is set to 1000. The Double result is rounded to a
            ' whole number on assignment.
            If (pgbLoad.Value + DataTotal * LoadRatio) >= pgbLoad.Maximum Then
                pgbLoad.Value = pgbLoad.Maximum
            Else

                pgbLoad.Value = pgbLoad.Value + DataTotal * LoadRatio

            End If


        Next

        dsExcel.Dispose()
        DaExcel.Dispose()

        Finally
        '終了処理
        cmd.Dispose()
        ' Runs after both success and exception, so the Access file is not left with an open
        ' connection from this method.
        wkdst.Dispose()


        wkDa.Dispose()
        cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reads the first worksheet cell by cell through Excel automation: up to 40000 rows and 30
    ''' columns, stopping at the first fully empty row. It inserts quote-stripped values that have
    ''' no dot, contain only single-byte characters and are 7, 12 or 13 characters long into
    ''' InputedCode_TEMP. It then copies the distinct codes into InputedCode as 'D' rows and empties
    ''' the work table.
    ''' </summary>
    Private Sub ExcelLoad(FileName As String, LoadRatio As Double)

        Dim buffer As Byte()
        Dim cnempty As OleDbConnection
        Dim cmemptyd As OleDbCommand
        Dim wkdst As New DataSet
        Dim wkDa As OleDb.OleDbDataAdapter
        wkDa = New OleDb.OleDbDataAdapter

        Dim wkSelectSQL As String = ""

        cnempty = New OleDbConnection( _
             "Provider=Microsoft.ACE.OLEDB.12.0; " & _
            "Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        cnempty.Open()
        cmemptyd = cnempty.CreateCommand()

        Dim yNum As Integer = 0
        Dim wkRow As Integer = 0
        Dim DataCheck As String = ""
        Dim TmpFilePath As String = ""
        ' Indices 1 to 30 match sheet columns 1 to 30; index 0 is not used.
        Dim xlData(30) As String

        For wkRow = 1 To 30
            xlData(wkRow) = ""
        Next

        Dim Total As Long = 0

        Dim xlapp As Microsoft.Office.Interop.Excel.Application
        Dim xlbook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlsheet As Microsoft.Office.Interop.Excel.Worksheet

        TmpFilePath = FileLocation & "\" & FileName

        ' Only starting Excel and opening the workbook are guarded. On failure, the handler shows
        ' a message, marks ExcelCheck, releases the database objects and returns without reading
        ' anything.
        Try

            xlapp = CreateObject("Excel.Application")
            xlapp.Workbooks.Open(TmpFilePath, 0)
            xlbook = xlapp.Workbooks(Dir(WinPath(TmpFilePath)))
            xlsheet = xlbook.Worksheets(1)
        Catch ex As Exception
            MsgBox("Excelがありません。")

            '処理の終了
            ExcelCheck = ""

            cmemptyd.Dispose()
            wkdst.Dispose()
            wkDa.Dispose()
            cnempty.Close()

            Exit Sub

        End Try

        '１行目から　読込み開始
        For yNum = 1 To 40000

            ' The loop ends early when a row leaves DataCheck at "No", so the first completely
            ' empty row stops the read.
            Total = 0

            For wkRow = 1 To 30
                xlData(wkRow) = ""
            Next

            ' The late-bound comparison with Nothing converts Nothing to the cell value's type, so
            ' a cell holding 0 or an empty string is treated like an empty cell.
            If xlsheet.Cells(yNum, 1).value <> Nothing Then
                xlData(1) = xlsheet.Cells(yNum, 1).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 1).value)

            End If

            If xlsheet.Cells(yNum, 2).value <> Nothing Then
                xlData(2) = xlsheet.Cells(yNum, 2).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 2).value)

            End If

            If xlsheet.Cells(yNum, 3).value <> Nothing Then
                xlData(3) = xlsheet.Cells(yNum, 3).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 3).value)

            End If

            If xlsheet.Cells(yNum, 4).value <> Nothing Then
                xlData(4) = xlsheet.Cells(yNum, 4).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 4).value)

            End If

            If xlsheet.Cells(yNum, 5).value <> Nothing Then
                xlData(5) = xlsheet.Cells(yNum, 5).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 5).value)

            End If

            If xlsheet.Cells(yNum, 6).value <> Nothing Then
                xlData(6) = xlsheet.Cells(yNum, 6).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 6).value)

            End If

            If xlsheet.Cells(yNum, 7).value <> Nothing Then
                xlData(7) = xlsheet.Cells(yNum, 7).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 7).value)

            End If

            If xlsheet.Cells(yNum, 8).value <> Nothing Then
                xlData(8) = xlsheet.Cells(yNum, 8).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 8).value)

            End If

            If xlsheet.Cells(yNum, 9).value <> Nothing Then
                xlData(9) = xlsheet.Cells(yNum, 9).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 9).value)

            End If

            If xlsheet.Cells(yNum, 10).value <> Nothing Then
                xlData(10) = xlsheet.Cells(yNum, 10).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 10).value)

            End If

            If xlsheet.Cells(yNum, 11).value <> Nothing Then
                xlData(11) = xlsheet.Cells(yNum, 11).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 11).value)

            End If

            If xlsheet.Cells(yNum, 12).value <> Nothing Then
                xlData(12) = xlsheet.Cells(yNum, 12).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 12).value)

            End If

            If xlsheet.Cells(yNum, 13).value <> Nothing Then
                xlData(13) = xlsheet.Cells(yNum, 13).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 13).value)

            End If

            If xlsheet.Cells(yNum, 14).value <> Nothing Then
                xlData(14) = xlsheet.Cells(yNum, 14).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 14).value)

            End If

            If xlsheet.Cells(yNum, 15).value <> Nothing Then
                xlData(15) = xlsheet.Cells(yNum, 15).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 15).value)

            End If

            If xlsheet.Cells(yNum, 16).value <> Nothing Then
                xlData(16) = xlsheet.Cells(yNum, 16).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 16).value)

            End If

            If xlsheet.Cells(yNum, 17).value <> Nothing Then
                xlData(17) = xlsheet.Cells(yNum, 17).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 17).value)

            End If

            If xlsheet.Cells(yNum, 18).value <> Nothing Then
                xlData(18) = xlsheet.Cells(yNum, 18).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 18).value)

            End If

            If xlsheet.Cells(yNum, 19).value <> Nothing Then
                xlData(19) = xlsheet.Cells(yNum, 19).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 19).value)

            End If

            If xlsheet.Cells(yNum, 20).value <> Nothing Then
                xlData(20) = xlsheet.Cells(yNum, 20).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 20).value)

            End If

            If xlsheet.Cells(yNum, 21).value <> Nothing Then
                xlData(21) = xlsheet.Cells(yNum, 21).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 21).value)

            End If

            If xlsheet.Cells(yNum, 22).value <> Nothing Then
                xlData(22) = xlsheet.Cells(yNum, 22).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 22).value)

            End If

            If xlsheet.Cells(yNum, 23).value <> Nothing Then
                xlData(23) = xlsheet.Cells(yNum, 23).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 23).value)

            End If

            If xlsheet.Cells(yNum, 24).value <> Nothing Then
                xlData(24) = xlsheet.Cells(yNum, 24).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 24).value)

            End If

            If xlsheet.Cells(yNum, 25).value <> Nothing Then
                xlData(25) = xlsheet.Cells(yNum, 25).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 25).value)

            End If

            If xlsheet.Cells(yNum, 26).value <> Nothing Then
                xlData(26) = xlsheet.Cells(yNum, 26).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 26).value)

            End If

            If xlsheet.Cells(yNum, 27).value <> Nothing Then
                xlData(27) = xlsheet.Cells(yNum, 27).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 27).value)

            End If

            If xlsheet.Cells(yNum, 28).value <> Nothing Then
                xlData(28) = xlsheet.Cells(yNum, 28).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 28).value)

            End If

            If xlsheet.Cells(yNum, 29).value <> Nothing Then
                xlData(29) = xlsheet.Cells(yNum, 29).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 29).value)

            End If

            If xlsheet.Cells(yNum, 30).value <> Nothing Then
                xlData(30) = xlsheet.Cells(yNum, 30).value

                Total = Total + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(xlsheet.Cells(yNum, 30).value)

            End If


            ' The same clamped progress step as in ExcelCSVLoad, using this row's byte total.
            If (pgbLoad.Value + Total * LoadRatio) >= pgbLoad.Maximum Then
                pgbLoad.Value = pgbLoad.Maximum
            Else

                pgbLoad.Value = pgbLoad.Value + Total * LoadRatio

            End If

            ' DataCheck stays "No" only if all 30 columns of the row were empty.
            DataCheck = "No"

            For wkRow = 1 To 30

                If xlData(wkRow) <> "" Then
                    DataCheck = ""

                    xlData(wkRow) = Replace(xlData(wkRow), """", "")
                    xlData(wkRow) = Replace(xlData(wkRow), "'", "")


                    buffer = System.Text.Encoding.GetEncoding(932).GetBytes(xlData(wkRow))
                    ' Unlike ExcelCSVLoad, there is no tab check here, and the accepted lengths
                    ' are 12, 13 or 7 instead of 9.
                    If InStr(xlData(wkRow), ".") > 0 Then
                    Else
                        'バイト数と文字数が同じであれば
                        If buffer.Length = xlData(wkRow).Length Then

                            If Len(xlData(wkRow)) = 12 Or Len(xlData(wkRow)) = 13 Or Len(xlData(wkRow)) = 7 Then
                                cmemptyd.CommandText = "INSERT INTO InputedCode_TEMP (CodeNo) Values(?);"
                                cmemptyd.Parameters.Clear()
                                cmemptyd.Parameters.AddWithValue("@CodeNo", xlData(wkRow))
                                cmemptyd.ExecuteNonQuery()

                            End If

                        End If
                    End If

                End If

            Next

            If DataCheck = "No" Then
                Exit For
            End If
        Next

        ' A fresh command from the same connection is used for the set-based statements that
        ' follow.
        cmemptyd = cnempty.CreateCommand()

        ' GROUP BY copies each distinct code once, even if it appeared many times. CodeNo2 holds
        ' the code wrapped in percent signs, so "123" becomes "%123%". Check_Flag is -1 and
        ' Code_Flag is 'D'.
        cmemptyd.CommandText = "INSERT INTO InputedCode ( CodeNo, CodeNo2, Check_Flag, Code_Flag ) " & _
    "SELECT InputedCode_TEMP.CodeNo, '%' & InputedCode_TEMP.CodeNo & '%' as CD2, " & _
    "-1 AS YNFlag, 'D' AS OrgFlag FROM(InputedCode_TEMP) " & _
    "GROUP BY InputedCode_TEMP.CodeNo, -1, 'D';"

        cmemptyd.ExecuteNonQuery()

        ' The work table is emptied only after its codes have been copied into InputedCode.
        cmemptyd.CommandText = "Delete from InputedCode_TEMP;"
        cmemptyd.ExecuteNonQuery()


        cmemptyd.Dispose()
        wkdst.Dispose()
        wkDa.Dispose()
        cnempty.Close()

        ' The workbook is closed and the Excel instance is quit only after all database work has
        ' finished.
        xlbook.Close()
        xlapp.Quit()
        Marshal.ReleaseComObject(xlapp)
        xlapp = Nothing

    End Sub

    ''' <summary>
    ''' Replaces the 'PRD' row of DataDate with today's date as year/month/day and shows the same
    ''' text with a loaded suffix on this form and on the start page. Month and day are zero-padded
    ''' by prefixing "0" and keeping the last two characters: month 3 gives "03" to "03", and month
    ''' 12 gives "012" to "12".
    ''' </summary>
    Private Sub LoadDate()
        Dim cn As OleDbConnection
        Dim cmd As OleDbCommand
        Dim wkdst As New DataSet
        Dim wkDa As OleDb.OleDbDataAdapter
        wkDa = New OleDb.OleDbDataAdapter

        Dim wkSelectSQL As String = ""

        Dim DateString As String

        cn = New OleDbConnection( _
             "Provider=Microsoft.ACE.OLEDB.12.0; " & _
            "Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        cn.Open()
        cmd = cn.CreateCommand()

        'データ読込の日付
        cmd.CommandText = "Delete from  DataDate where Class = 'PRD';"
        ' Deleting before inserting leaves the row written here as the only 'PRD' row.
        cmd.ExecuteNonQuery()

        DateString = CStr(Year(Today)) + "/" + Strings.Right("0" + CStr(Month(Today)), 2) + "/" + Strings.Right("0" + CStr(Microsoft.VisualBasic.Day(Today)), 2)

        ' The date is concatenated into the SQL text, which works only because the string is built
        ' from digits and slashes.
        cmd.CommandText = "Insert Into DataDate( DataDate, Class) " & _
            " Values('" & DateString & "', 'PRD');"
        cmd.ExecuteNonQuery()

        '終了処理
        wkdst.Dispose()
        wkDa.Dispose()
        cn.Close()

        ' The start page label is updated too, so it shows the new status when this form closes.
        StartPage.lblSelectPrd.Text = DateString & " 読込済"

        lblSelectPrd.Text = DateString & " 読込済"

    End Sub

    ''' <summary>
    ''' Rebuilds the 'F' rows of InputedCode and the three flags on ProductMaster from the codes in
    ''' InputedCode_TEMP. Products whose HOT_Code, JAN_Code, NHI_Code or Recepto_Code1 equals a
    ''' collected code are gathered in NHI_Code, stored once each as 'F' rows, and get Mit_Flag -1.
    ''' If the start page reports NHI data as loaded, products with the same name and standard are
    ''' also flagged. Finally, 'U' rows override Mit_Flag.
    ''' </summary>
    Private Sub MitumoriList()
        Dim cn As OleDbConnection
        Dim cmd As OleDbCommand
        Dim wkdst As New DataSet
        Dim wkDa As OleDb.OleDbDataAdapter
        wkDa = New OleDb.OleDbDataAdapter

        Dim wkSelectSQL As String = ""

        cn = New OleDbConnection( _
             "Provider=Microsoft.ACE.OLEDB.12.0; " & _
            "Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        cn.Open()
        cmd = cn.CreateCommand()

        'ワーク使用の場合は使用前に空にする
        cmd.CommandText = "Delete from NHI_Code;"
        ' NHI_Code is a work table that is emptied both before and after use, so each run starts
        ' from nothing.
        cmd.ExecuteNonQuery()

        ' Only 'F' rows are removed; 'D' and 'U' rows in InputedCode survive and take part in the
        ' updates below.
        cmd.CommandText = "DELETE FROM(InputedCode) WHERE (((InputedCode.Code_Flag)='F'));"
        cmd.ExecuteNonQuery()

        '見積フラグを初期化
        cmd.CommandText = "UPDATE ProductMaster SET ProductMaster.Mit_Flag = 0, ProductMaster.Mit_Flag_2 = 0, ProductMaster.Mit_Flag_3 = 0;"
        ' All three flags are cleared on every product, so only this run's matches end up flagged.
        cmd.ExecuteNonQuery()

        cmd.CommandText = "DELETE FROM SelectedPrdNo;"
        cmd.ExecuteNonQuery()

        'HOT_Code
        cmd.CommandText = "INSERT INTO NHI_Code ( NHI_Code, Compaund, Standard, Manufacture_Company ) " & _
    "SELECT ProductMaster.NHI_Code, ProductMaster.Comp_Name, ProductMaster.Standard, ProductMaster.Manufacture_Company " & _
    "FROM ProductMaster " & _
    "INNER JOIN InputedCode_TEMP ON ProductMaster.HOT_Code = InputedCode_TEMP.CodeNo;"
        ' The four inserts may add the same product more than once, for example when a code
        ' matches both its JAN_Code and its NHI_Code. The GROUP BY below collapses such
        ' duplicates.
        cmd.ExecuteNonQuery()

        'JAN_Code
        cmd.CommandText = "INSERT INTO NHI_Code ( NHI_Code, Compaund, Standard, Manufacture_Company ) " & _
    "SELECT ProductMaster.NHI_Code, ProductMaster.Comp_Name, ProductMaster.Standard, ProductMaster.Manufacture_Company " & _
    "FROM ProductMaster " & _
    "INNER JOIN InputedCode_TEMP ON ProductMaster.JAN_Code = InputedCode_TEMP.CodeNo;"
        cmd.ExecuteNonQuery()

        'NHI_Code
        cmd.CommandText = "INSERT INTO NHI_Code ( NHI_Code, Compaund, Standard, Manufacture_Company ) " & _
    "SELECT ProductMaster.NHI_Code, ProductMaster.Comp_Name, ProductMaster.Standard, ProductMaster.Manufacture_Company " & _
    "FROM ProductMaster " & _
    "INNER JOIN InputedCode_TEMP ON ProductMaster.NHI_Code = InputedCode_TEMP.CodeNo;"
        cmd.ExecuteNonQuery()


        'Recepto_Code1
        cmd.CommandText = "INSERT INTO NHI_Code ( NHI_Code, Compaund, Standard, Manufacture_Company ) " & _
   "SELECT ProductMaster.NHI_Code, ProductMaster.Comp_Name, ProductMaster.Standard, ProductMaster.Manufacture_Company " & _
   "FROM ProductMaster " & _
   "INNER JOIN InputedCode_TEMP ON ProductMaster.Recepto_Code1 = InputedCode_TEMP.CodeNo;"
        cmd.ExecuteNonQuery()

        ' Each distinct combination of NHI code, name, standard and manufacturer becomes one
        ' InputedCode row with Check_Flag -1 and Code_Flag 'F'.
        cmd.CommandText = "INSERT INTO InputedCode ( CodeNo, Compaund, Standard, Manufacture_Company, Check_Flag, Code_Flag ) " & _
    "SELECT NHI_Code.NHI_Code, NHI_Code.Compaund, NHI_Code.Standard, NHI_Code.Manufacture_Company, -1 AS 式2, 'F' AS 式1 " & _
    "FROM(NHI_Code) " & _
    "GROUP BY NHI_Code.NHI_Code, NHI_Code.Compaund, NHI_Code.Standard, NHI_Code.Manufacture_Company, -1, 'F';"
        cmd.ExecuteNonQuery()

        ' Products sharing an NHI_Code with a matched product are flagged as well, not only the
        ' rows that matched a collected code directly.
        cmd.CommandText = "UPDATE ProductMaster INNER JOIN InputedCode ON ProductMaster.NHI_Code = InputedCode.CodeNo " & _
    "SET ProductMaster.Mit_Flag = -1 " & _
    "WHERE (((InputedCode.Code_Flag)='F'));"
        cmd.ExecuteNonQuery()

        ' The name-and-standard steps run only when the start page's lblNhiDataDate shows
        ' something other than the not-loaded text.
        If StartPage.lblNhiDataDate.Text <> "読込まれていません。" Then


            ' Matches on both name and standard; in Access SQL a null in either column never
            ' compares equal, so such products are not flagged here.
            cmd.CommandText = "UPDATE ProductMaster INNER JOIN InputedCode ON (ProductMaster.Standard = InputedCode.Standard) AND (ProductMaster.Comp_Name = InputedCode.Compaund) " & _
        "SET ProductMaster.Mit_Flag_3 = -1 " & _
        "WHERE (((InputedCode.Code_Flag)='F'));"
            cmd.ExecuteNonQuery()

            ' Counts the products per name and standard pair across all of ProductMaster. Count on
            ' HOT_Code skips rows whose HOT_Code is null.
            cmd.CommandText = "INSERT INTO SelectedPrdNo ( Comp_Name, Standard, PrdNo ) " & _
    "SELECT ProductMaster.Comp_Name, ProductMaster.Standard, Count(ProductMaster.HOT_Code) AS PrdNo FROM(ProductMaster) " & _
    "GROUP BY ProductMaster.Comp_Name, ProductMaster.Standard;"
            cmd.ExecuteNonQuery()

            ' There is no WHERE clause, so every InputedCode row, whatever its Code_Flag, gets the
            ' count for its name and standard pair.
            cmd.CommandText = "UPDATE InputedCode INNER JOIN SelectedPrdNo ON (InputedCode.Standard = SelectedPrdNo.Standard) AND (InputedCode.Compaund = SelectedPrdNo.Comp_Name) " & _
    "SET InputedCode.ProductCount = [SelectedPrdNo]![PrdNo];"
            cmd.ExecuteNonQuery()

            ' Pairs with fewer than 100 products flag every product of that name and standard. For
            ' example, a pair with 30 products flags all 30, while one with 150 products is
            ' handled by the next statement, which also requires the same manufacturer.
            cmd.CommandText = "UPDATE ProductMaster INNER JOIN InputedCode ON (ProductMaster.Standard = InputedCode.Standard) AND (ProductMaster.Comp_Name = InputedCode.Compaund) " & _
    "SET ProductMaster.Mit_Flag_2 = -1 " & _
    "WHERE (((InputedCode.ProductCount)<100));"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "UPDATE ProductMaster INNER JOIN InputedCode ON (ProductMaster.Manufacture_Company = InputedCode.Manufacture_Company) AND (ProductMaster.Standard = InputedCode.Standard) AND (ProductMaster.Comp_Name = InputedCode.Compaund) " & _
    "SET ProductMaster.Mit_Flag_2 = -1 " & _
    "WHERE (((InputedCode.ProductCount)>=100));"
            cmd.ExecuteNonQuery()

        End If

        ' Runs after the -1 assignments, so for a product whose HOT_Code matches a 'U' row, that
        ' row's Check_Flag replaces whatever Mit_Flag was set above.
        cmd.CommandText = "UPDATE InputedCode INNER JOIN ProductMaster ON InputedCode.CodeNo = ProductMaster.HOT_Code " & _
    "SET ProductMaster.Mit_Flag = [InputedCode]![Check_Flag] " & _
    "WHERE (((InputedCode.Code_Flag)='U'));"
        cmd.ExecuteNonQuery()

        ' The work table is emptied again, so no gathered rows remain after the method ends.
        cmd.CommandText = "Delete from NHI_Code;"
        cmd.ExecuteNonQuery()

        '終了処理
        cmd.Dispose()
        wkdst.Dispose()
        wkDa.Dispose()
        cn.Close()
    End Sub

End Class
