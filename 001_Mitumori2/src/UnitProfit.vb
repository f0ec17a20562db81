' Lets the user search estimate rows by one or two keywords and either show them in a grid or
' write them to an Excel workbook. The search button calls DataDisp and the Excel button calls
' CreateEXCELFile; both build the same SQL from the search text and the three sort radio buttons,
' then fill a DataSet from the Access database. Both outputs shade NP rows light green and NPC
' rows light pink. The Excel objects are held in form fields so that the FormClosing and Disposed
' handlers can quit Excel if an export stops before its own cleanup runs.
Imports Microsoft.Office.Interop

Public Class UnitProfit

    ''' <summary>
    ''' These three fields are only set by CreateEXCELFile and stay set until that method ends or a
    ''' close handler runs; xlsApp is set back to Nothing after a normal export, so the close
    ''' handlers only act after an export that stopped part way.
    ''' </summary>
    Dim xlsApp As Excel.Application
    Dim xlsBook As Excel.Workbook
    Dim xlsSheet As Excel.Worksheet
    ''' <summary>
    ''' Folder that every exported workbook is saved into; CreateEXCELFile adds a file name that
    ''' starts with a backslash.
    ''' </summary>
    Dim FilePathEX As String = "c:\Mitumori2\集計結果"

    Public Sub New()


        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Last-chance cleanup when the form is disposed: quits any Excel instance still held in
    ''' xlsApp. After a completed export xlsApp is already Nothing, so this does nothing then.
    ''' </summary>
    Private Sub UnitProfit_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed

        If Not xlsApp Is Nothing Then

            xlsApp.Quit()
        End If
        xlsBook = Nothing
        xlsSheet = Nothing
    End Sub

    ''' <summary>
    ''' Runs before Disposed and does the same cleanup, so an Excel instance left by an interrupted
    ''' export is quit as soon as the user closes the form.
    ''' </summary>
    Private Sub UnitProfit_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        '上記が、はずれていた場合の対策
        If Not xlsApp Is Nothing Then

            xlsApp.Quit()
        End If
        xlsBook = Nothing
        xlsSheet = Nothing
    End Sub

    ''' <summary>
    ''' Sets a fixed client size of 1100 by 700 pixels and starts with an empty hint label and the
    ''' search button enabled.
    ''' </summary>
    Private Sub UnitProfit_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        Me.ClientSize = New System.Drawing.Size(1100, 700)
        lblExplanation.Text = ""
        btnSearch.Enabled = True
    End Sub

    ''' <summary>
    ''' Passes the relative path of this page's help PDF to HelpStart, so the path is resolved
    ''' against the process's current directory.
    ''' </summary>
    Private Sub btnHelp_Click(sender As System.Object, e As System.EventArgs) Handles btnHelp.Click

        Dim p As Process = HelpStart(".\Help\H12.pdf")
    End Sub

    ''' <summary>
    ''' Each MouseHover/MouseLeave pair in this form shows a one-line hint for a button in
    ''' lblExplanation and clears it when the pointer leaves.
    ''' </summary>
    Private Sub btnHelp_MouseHover(sender As Object, e As System.EventArgs) Handles btnHelp.MouseHover

        lblExplanation.Text = "このページのヘルプを表示します。"

    End Sub

    Private Sub btnHelp_MouseLeave(sender As Object, e As System.EventArgs) Handles btnHelp.MouseLeave

        lblExplanation.Text = ""

    End Sub

    ''' <summary>
    ''' Clears the warning label, the grid binding and the search box before closing, so a later
    ''' Show of this instance starts empty.
    ''' </summary>
    Private Sub btnBack_Click(sender As System.Object, e As System.EventArgs) Handles btnBack.Click

        lblCaution.Text = ""
        lblCaution.Visible = False
        dgvPrdData.DataSource = Nothing
        txtSearchKey.Text = ""
        Me.Close()
    End Sub

    Private Sub btnBack_MouseHover(sender As Object, e As System.EventArgs) Handles btnBack.MouseHover

        lblExplanation.Text = "ページをクローズします。"
    End Sub
    Private Sub btnBack_MouseLeave(sender As Object, e As System.EventArgs) Handles btnBack.MouseLeave

        lblExplanation.Text = ""
    End Sub

    ''' <summary>
    ''' Asks for confirmation first; answering No returns before any button state changes.
    ''' </summary>
    Private Sub btnExcelOut_Click(sender As System.Object, e As System.EventArgs) Handles btnExcelOut.Click

        If MsgBox("Excel出力します。よろしいですか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.No Then

            Exit Sub
        End If

        ' Disables all three action buttons during the export so that a second search or export
        ' cannot start while Excel is being filled, and shows the progress bar and its label.
        btnSearch.Enabled = False
        btnExcelOut.Enabled = False
        btnBack.Enabled = False
        prgCreateFile.Visible = True
        lblCreateFile.Visible = True
        ' Runs on the UI thread, so the form stays unresponsive until the workbook is saved and
        ' the completion message is closed; the buttons are re-enabled only after it returns.
        CreateEXCELFile(txtSearchKey.Text)
        btnSearch.Enabled = True
        btnExcelOut.Enabled = True
        btnBack.Enabled = True
        prgCreateFile.Visible = False
        lblCreateFile.Visible = False

    End Sub

    Private Sub btnExcelOut_MouseHover(sender As Object, e As System.EventArgs) Handles btnExcelOut.MouseHover

        lblExplanation.Text = "検索内容と同一リストをExcel出力します。"
    End Sub
    Private Sub btnExcelOut_MouseLeave(sender As Object, e As System.EventArgs) Handles btnExcelOut.MouseLeave

        lblExplanation.Text = ""
    End Sub

    ''' <summary>
    ''' Same guard as the export: the buttons are disabled while DataDisp queries and rebinds the
    ''' grid, then re-enabled.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As System.EventArgs) Handles btnSearch.Click

        btnSearch.Enabled = False
        btnExcelOut.Enabled = False
        btnBack.Enabled = False
        DataDisp(txtSearchKey.Text)
        btnSearch.Enabled = True
        btnExcelOut.Enabled = True
        btnBack.Enabled = True
    End Sub

    Private Sub btnSearch_MouseHover(sender As Object, e As System.EventArgs) Handles btnSearch.MouseHover

        lblExplanation.Text = "一般名、規格の順に検索結果を表示します。"

    End Sub
    Private Sub btnSearch_MouseLeave(sender As Object, e As System.EventArgs) Handles btnSearch.MouseLeave

        lblExplanation.Text = ""

    End Sub

    ''' <summary>
    ''' Queries the estimate rows for the given search text, writes them to a new Excel workbook
    ''' with a title row, a legend row and a header row, then saves it as .xlsx in FilePathEX and
    ''' shuts Excel down. When the query returns no rows it shows a message and returns before Excel
    ''' is started.
    ''' </summary>
    Private Sub CreateEXCELFile(SKey As String)

        Dim StrSQL As String = ""

        Dim cn As System.Data.OleDb.OleDbConnection
        Dim cm As System.Data.OleDb.OleDbCommand
        Dim ds As DataSet = New DataSet
        Dim da As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter
        Dim EXName As String
        Dim xlFileformat As Excel.XlFileFormat
        Dim StkedString As String
        Dim StkedString2 As String
        Dim i As Integer

        dgvPrdData.DataMember = ""
        ' Opens the Access database through the ACE OLE DB provider; the same connection string is
        ' used in DataDisp.
        cn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        cn.Open()
        cm = cn.CreateCommand()
        StkedString = ""
        StkedString2 = ""

        Dim row As Object
        Dim ObjBorder As Excel.Borders
        Dim TgtRange As Excel.Range
        Dim strDisp As String
        ' A space in the search text switches to two-keyword mode. Only the first space splits the
        ' text, so "abc def ghi" gives the keys "abc" and "def ghi".
        If InStr(SKey, " ") > 0 Then
            ' InStr is 1-based: for "abc def" it returns 4, so Mid(SKey, 1, 3) gives "abc".
            StkedString = Mid(SKey, 1, InStr(SKey, " ") - 1)
            ' Takes everything after the first space: for "abc def", Mid(SKey, 5, 7 - 4) gives
            ' "def". A trailing space, as in "abc ", gives an empty second key.
            StkedString2 = Mid(SKey, InStr(SKey, " ") + 1, Len(SKey) - InStr(SKey, " "))
            ' The three sort buttons pick among three queries that differ only in the last ORDER
            ' BY key: UnitProfit descending, ProfitRatio descending, or Manufacture_Company
            ' ascending, each after Comp_Name and Standard. Every query keeps only EstimatePrice
            ' rows with Rank = 1 whose HOT_Code has a ProductMaster row with a matching Code_Book.
            If rbnUnitProfit.Checked Then
                StrSQL = "SELECT EstimatePrice.JAN_Code, EstimatePrice.GEFlag, EstimatePrice.Sales_Name, EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Package, EstimatePrice.NHI, EstimatePrice.Pac_TotalNo, EstimatePrice.TT_NHI," & _
                 " EstimatePrice.EstimatePrice, EstimatePrice.ProfitRatio, EstimatePrice.UnitProfit, EstimatePrice.Distribution_Company, EstimatePrice.Manufacture_Company, EstimatePrice.WS_Name" & _
                 " FROM(EstimatePrice) WHERE (((EstimatePrice.Rank)=1) AND ((EstimatePrice.HOT_Code) In (SELECT ProductMaster.HOT_Code FROM(ProductMaster) GROUP BY ProductMaster.HOT_Code, ProductMaster.Code_Book, ProductMaster.Code_Book" & _
                 " HAVING (((ProductMaster.Code_Book) Like ?)" & _
                 " AND ((ProductMaster.Code_Book) Like ?))))) ORDER BY EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.UnitProfit DESC;"
            End If
            If rbnDiscRatio.Checked Then
                StrSQL = "SELECT EstimatePrice.JAN_Code, EstimatePrice.GEFlag, EstimatePrice.Sales_Name, EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Package, EstimatePrice.NHI, EstimatePrice.Pac_TotalNo, EstimatePrice.TT_NHI," & _
                           " EstimatePrice.EstimatePrice, EstimatePrice.ProfitRatio, EstimatePrice.UnitProfit, EstimatePrice.Distribution_Company, EstimatePrice.Manufacture_Company, EstimatePrice.WS_Name" & _
                           " FROM(EstimatePrice) WHERE (((EstimatePrice.Rank)=1) AND ((EstimatePrice.HOT_Code) In (SELECT ProductMaster.HOT_Code FROM(ProductMaster) GROUP BY ProductMaster.HOT_Code, ProductMaster.Code_Book, ProductMaster.Code_Book" & _
                           " HAVING (((ProductMaster.Code_Book) Like ?)" & _
                           " AND ((ProductMaster.Code_Book) Like ?))))) ORDER BY EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.ProfitRatio DESC;"
            End If
            If rbnManuComp.Checked Then
                StrSQL = "SELECT EstimatePrice.JAN_Code, EstimatePrice.GEFlag, EstimatePrice.Sales_Name, EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Package, EstimatePrice.NHI, EstimatePrice.Pac_TotalNo, EstimatePrice.TT_NHI," & _
                            " EstimatePrice.EstimatePrice, EstimatePrice.ProfitRatio, EstimatePrice.UnitProfit, EstimatePrice.Distribution_Company, EstimatePrice.Manufacture_Company, EstimatePrice.WS_Name" & _
                            " FROM(EstimatePrice) WHERE (((EstimatePrice.Rank)=1) AND ((EstimatePrice.HOT_Code) In (SELECT ProductMaster.HOT_Code FROM(ProductMaster) GROUP BY ProductMaster.HOT_Code, ProductMaster.Code_Book, ProductMaster.Code_Book" & _
                            " HAVING (((ProductMaster.Code_Book) Like ?)" & _
                            " AND ((ProductMaster.Code_Book) Like ?))))) ORDER BY EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Manufacture_Company;"
            End If
        Else
            If rbnUnitProfit.Checked Then
                StrSQL = "SELECT EstimatePrice.JAN_Code, EstimatePrice.GEFlag, EstimatePrice.Sales_Name, EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Package, EstimatePrice.NHI, EstimatePrice.Pac_TotalNo, EstimatePrice.TT_NHI," & _
                 " EstimatePrice.EstimatePrice, EstimatePrice.ProfitRatio, EstimatePrice.UnitProfit, EstimatePrice.Distribution_Company, EstimatePrice.Manufacture_Company, EstimatePrice.WS_Name" & _
                 " FROM(EstimatePrice) WHERE (((EstimatePrice.Rank)=1) AND ((EstimatePrice.HOT_Code) In (SELECT ProductMaster.HOT_Code FROM(ProductMaster) GROUP BY ProductMaster.HOT_Code, ProductMaster.Code_Book" & _
                 " HAVING (((ProductMaster.Code_Book) Like ?))))) ORDER BY EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.UnitProfit DESC;"
            End If
            If rbnDiscRatio.Checked Then
                StrSQL = "SELECT EstimatePrice.JAN_Code, EstimatePrice.GEFlag, EstimatePrice.Sales_Name, EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Package, EstimatePrice.NHI, EstimatePrice.Pac_TotalNo, EstimatePrice.TT_NHI," & _
                 " EstimatePrice.EstimatePrice, EstimatePrice.ProfitRatio, EstimatePrice.UnitProfit, EstimatePrice.Distribution_Company, EstimatePrice.Manufacture_Company, EstimatePrice.WS_Name" & _
                 " FROM(EstimatePrice) WHERE (((EstimatePrice.Rank)=1) AND ((EstimatePrice.HOT_Code) In (SELECT ProductMaster.HOT_Code FROM(ProductMaster) GROUP BY ProductMaster.HOT_Code, ProductMaster.Code_Book" & _
                 " HAVING (((ProductMaster.Code_Book) Like ?))))) ORDER BY EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.ProfitRatio DESC;"
            End If
            If rbnManuComp.Checked Then
                StrSQL = "SELECT EstimatePrice.JAN_Code, EstimatePrice.GEFlag, EstimatePrice.Sales_Name, EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Package, EstimatePrice.NHI, EstimatePrice.Pac_TotalNo, EstimatePrice.TT_NHI," & _
                         " EstimatePrice.EstimatePrice, EstimatePrice.ProfitRatio, EstimatePrice.UnitProfit, EstimatePrice.Distribution_Company, EstimatePrice.Manufacture_Company, EstimatePrice.WS_Name" & _
                         " FROM(EstimatePrice) WHERE (((EstimatePrice.Rank)=1) AND ((EstimatePrice.HOT_Code) In (SELECT ProductMaster.HOT_Code FROM(ProductMaster) GROUP BY ProductMaster.HOT_Code, ProductMaster.Code_Book" & _
                         " HAVING (((ProductMaster.Code_Book) Like ?))))) ORDER BY EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Manufacture_Company;"
            End If
        End If
        ' The ? placeholders in the SQL are filled by position, because OLE DB ignores parameter
        ' names; the values must be added in the same order as the ? marks, and their count must
        ' match the query chosen above.
        da = New System.Data.OleDb.OleDbDataAdapter(StrSQL, cn)
        If InStr(SKey, " ") > 0 Then
            ' Each key is wrapped in % wildcards, so Code_Book only has to contain the key
            ' anywhere; in two-key mode a Code_Book must contain both keys.
            da.SelectCommand.Parameters.AddWithValue("@Key1", "%" & StkedString & "%")
            da.SelectCommand.Parameters.AddWithValue("@Key2", "%" & StkedString2 & "%")
        Else
            ' With an empty search box the pattern is "%%", which matches every non-null
            ' Code_Book, so the whole Rank 1 list is exported.
            da.SelectCommand.Parameters.AddWithValue("@Key1", "%" & SKey & "%")
        End If
        da.Fill(ds, "NewTBL")
        ' The method returns here without creating Excel, so xlsApp stays Nothing and the close
        ' handlers have nothing to quit.
        If ds.Tables(0).Rows.Count = 0 Then
            MsgBox("ヒットしません。Excel出力できません。")
            Exit Sub
        End If
        ' The progress bar counts data rows, from 1 up to the number of rows returned.
        prgCreateFile.Maximum = ds.Tables(0).Rows.Count

        ' Starts a new Excel process through late binding; it stays hidden, and it is quit and
        ' released at the end of this method.
        xlsApp = CreateObject("Excel.Application")

        xlsBook = xlsApp.Workbooks.Add

        xlsSheet = xlsBook.Sheets("Sheet1")

        xlsBook.Application.Visible = False

        i = 0
        strDisp = ""
        ' strDisp holds the sort name; it is used in the title cell and in the saved file name.
        If rbnUnitProfit.Checked Then
            strDisp = "単位利益順"
        End If
        If rbnDiscRatio.Checked Then
            strDisp = "値引率順"
        End If
        If rbnManuComp.Checked Then
            strDisp = "製造会社順"
        End If
        ' Row 1 holds the title, which names the sort and, when a key was given, the search text.
        If SKey = "" Then
            xlsSheet.Cells(1, 1) = "見積結果 ： " & strDisp & "ソート"
        Else
            xlsSheet.Cells(1, 1) = "見積結果 ： " & strDisp & "ソート、" & SKey & "で検索"
        End If
        ' Row 2 holds a legend for the GE flag values; the rows colored below are those flagged NP
        ' and NPC.
        xlsSheet.Cells(2, 2) = "GEフラグ   GE：ジェネリック医薬品、NPC：GE品のある先発医薬品、NP：先発医薬品"
        ' i is the current sheet row. The header goes on row 3 and each data row increments i
        ' first, so data starts on row 4 and i ends on the last written row.
        i = 3

        xlsSheet.Cells(i, 1) = "JANコード"
        xlsSheet.Cells(i, 2) = "GEフラグ"
        xlsSheet.Cells(i, 3) = "品名"
        xlsSheet.Cells(i, 4) = "一般名"
        xlsSheet.Cells(i, 5) = "規格"
        xlsSheet.Cells(i, 6) = "包装"
        xlsSheet.Cells(i, 7) = "薬価"
        xlsSheet.Cells(i, 8) = "包装数"
        xlsSheet.Cells(i, 9) = "包装薬価"
        xlsSheet.Cells(i, 10) = "見積価"
        xlsSheet.Cells(i, 11) = "値引率"
        xlsSheet.Cells(i, 12) = "単位利益"
        xlsSheet.Cells(i, 13) = "販売会社"
        xlsSheet.Cells(i, 14) = "製造会社"
        xlsSheet.Cells(i, 15) = "落札卸"
        If ds.Tables(0).Rows.Count > 0 Then
            ' Columns 1 to 15 follow the order of the SELECT list, the same order DataDisp relies
            ' on for its grid columns.
            For Each row In ds.Tables(0).Rows
                i = i + 1
                ' The leading apostrophe makes Excel store the JAN code as text, so it is not
                ' converted to a number and leading zeros are kept.
                xlsSheet.Cells(i, 1) = "'"c & row("JAN_Code")
                xlsSheet.Cells(i, 2) = row("GEFlag")
                xlsSheet.Cells(i, 3) = row("Sales_Name")
                xlsSheet.Cells(i, 4) = row("Comp_Name")
                xlsSheet.Cells(i, 5) = row("Standard")
                xlsSheet.Cells(i, 6) = row("Package")
                xlsSheet.Cells(i, 7) = row("NHI")
                xlsSheet.Cells(i, 8) = row("Pac_TotalNo")
                xlsSheet.Cells(i, 9) = row("TT_NHI")
                xlsSheet.Cells(i, 10) = row("EstimatePrice")
                xlsSheet.Cells(i, 11) = row("ProfitRatio")
                xlsSheet.Cells(i, 12) = row("UnitProfit")
                xlsSheet.Cells(i, 13) = row("Distribution_Company")
                xlsSheet.Cells(i, 14) = row("Manufacture_Company")

                xlsSheet.Cells(i, 15) = row("WS_Name")
                ' NP rows are filled light green and NPC rows light pink across columns A to O,
                ' the same colors dgvPrdData_CellFormatting uses in the grid.
                If row("GEFlag").ToString() = "NP" Then
                    xlsSheet.Range(xlsSheet.Cells(i, 1), xlsSheet.Cells(i, 15)).Interior.Color = Drawing.Color.LightGreen
                End If
                If row("GEFlag").ToString() = "NPC" Then
                    xlsSheet.Range(xlsSheet.Cells(i, 1), xlsSheet.Cells(i, 15)).Interior.Color = Drawing.Color.LightPink
                End If
                ' Setting ProgressBar.Value above Maximum throws, and i counts sheet rows
                ' (starting at 4) rather than data rows, so the value is clamped. With 5 rows, i
                ' runs 4 to 8 and the value stays at 5 from i = 5 on.
                If prgCreateFile.Maximum <= i Then
                    prgCreateFile.Value = prgCreateFile.Maximum
                Else
                    prgCreateFile.Value = i
                End If
            Next
        End If
        ' Excel column widths are in character units; the letters A to O match the 15 columns
        ' written above.
        xlsSheet.Columns("A").ColumnWidth = 14.5
        xlsSheet.Columns("B").ColumnWidth = 8
        xlsSheet.Columns("C").ColumnWidth = 15
        xlsSheet.Columns("D").ColumnWidth = 25
        xlsSheet.Columns("E").ColumnWidth = 15
        xlsSheet.Columns("F").ColumnWidth = 12
        xlsSheet.Columns("G").ColumnWidth = 8
        xlsSheet.Columns("H").ColumnWidth = 8
        xlsSheet.Columns("I").ColumnWidth = 8
        xlsSheet.Columns("J").ColumnWidth = 8
        xlsSheet.Columns("K").ColumnWidth = 8
        xlsSheet.Columns("L").ColumnWidth = 8
        xlsSheet.Columns("M").ColumnWidth = 20
        xlsSheet.Columns("N").ColumnWidth = 20
        xlsSheet.Columns("O").ColumnWidth = 12
        'セルの書式設定
        xlsSheet.Range("G2:G" & (i + 20).ToString).NumberFormatLocal = "#,##.00 "
        xlsSheet.Range("H2:H" & (i + 20).ToString).NumberFormatLocal = "#,##0 "
        xlsSheet.Range("I2:I" & (i + 20).ToString).NumberFormatLocal = "#,##0 "
        xlsSheet.Range("J2:J" & (i + 20).ToString).NumberFormatLocal = "#,##0 "
        ' Excel's % format multiplies by 100, so a ProfitRatio of 0.125 shows as 12.50%.
        xlsSheet.Range("K2:K" & (i + 20).ToString).NumberFormatLocal = "0.00%_ "
        xlsSheet.Range("L2:L" & (i + 20).ToString).NumberFormatLocal = "#,##.00 "
        'まわり取り
        TgtRange = xlsSheet.Range("A1:O" & i.ToString)
        ObjBorder = TgtRange.Borders
        ObjBorder.LineStyle = Excel.XlLineStyle.xlContinuous

        '  Excelのを保存
        ds.Dispose()
        da.Dispose()

        cn.Close()

        ' xlOpenXMLWorkbook is the .xlsx format, which matches the extension used in EXName.
        xlFileformat = Excel.XlFileFormat.xlOpenXMLWorkbook
        ' With alerts turned off, SaveAs does not prompt when a file of the same name exists.
        ' Exporting the same sort and key again writes over the earlier file.
        xlsApp.DisplayAlerts = False
        EXName = ""
        ' With no key the name holds only the sort name, so every unfiltered export with the same
        ' sort goes to the same file.
        If SKey = "" Then
            EXName = "\見積結果_" & strDisp & ".xlsx"
        Else
            ' The search key goes into the file name with each character that Windows does not
            ' allow in file names turned into "_", so the key "1/2" gives "..._1_2.xlsx".
            EXName = "\見積結果_" & strDisp & "_" & String.Join("_", SKey.Split("\/:*?""<>|".ToCharArray)) & ".xlsx"
        End If

        ' The folder in FilePathEX must already exist; SaveAs does not create it.
        xlsBook.SaveAs(FilePathEX & EXName, xlFileformat)
        ' Releases the sheet, closes the book and releases it, then quits and releases the
        ' application, dropping each .NET reference to an Excel object so the Excel process can
        ' end.
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlsSheet)

        'ワークブックを閉じる
        xlsBook.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlsBook)
        xlsApp.Quit()
        'アプリケーションの参照カウントをゼロ
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlsApp)
        ' Clearing the field tells the FormClosing and Disposed handlers that no Excel instance
        ' remains to quit.
        xlsApp = Nothing
        ' Shows the bar as full while the completion message is open, then resets it to 0 for the
        ' next export.
        prgCreateFile.Value = prgCreateFile.Maximum
        MsgBox("Excel出力が完了しました。", MsgBoxStyle.OkOnly)
        prgCreateFile.Value = 0
    End Sub


    ''' <summary>
    ''' Runs the same query as CreateEXCELFile and binds the result to dgvPrdData, then sets
    ''' headers, widths, fonts, alignments and number formats by column index. Indexes 0 to 14
    ''' follow the SELECT list order, so changing that list means changing every index here and in
    ''' CreateEXCELFile. An empty result leaves an empty grid and shows the warning label.
    ''' </summary>
    Private Sub DataDisp(SKey As String)

        Dim StrSQL As String = ""
        Dim cn As System.Data.OleDb.OleDbConnection
        Dim cm As System.Data.OleDb.OleDbCommand
        Dim ds As DataSet = New DataSet
        Dim da As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter

        Dim StkedString As String
        Dim StkedString2 As String
        ' Unbinding first clears the previous result and its columns before the new table is
        ' bound.
        dgvPrdData.DataSource = Nothing
        dgvPrdData.DataMember = ""
        cn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        cn.Open()
        cm = cn.CreateCommand()
        StkedString = ""
        StkedString2 = ""
        ' Same key splitting and query choice as CreateEXCELFile: the first space splits the text
        ' into two keys that must both appear in Code_Book, and the sort button picks the last
        ' ORDER BY key.
        If InStr(SKey, " ") > 0 Then
            StkedString = Mid(SKey, 1, InStr(SKey, " ") - 1)
            StkedString2 = Mid(SKey, InStr(SKey, " ") + 1, Len(SKey) - InStr(SKey, " "))
            If rbnUnitProfit.Checked Then
                StrSQL = "SELECT EstimatePrice.JAN_Code, EstimatePrice.GEFlag, EstimatePrice.Sales_Name, EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Package, EstimatePrice.NHI, EstimatePrice.Pac_TotalNo, EstimatePrice.TT_NHI," & _
                         " EstimatePrice.EstimatePrice, EstimatePrice.ProfitRatio, EstimatePrice.UnitProfit, EstimatePrice.Distribution_Company, EstimatePrice.Manufacture_Company, EstimatePrice.WS_Name" & _
                         " FROM(EstimatePrice) WHERE (((EstimatePrice.Rank)=1) AND ((EstimatePrice.HOT_Code) In (SELECT ProductMaster.HOT_Code FROM(ProductMaster) GROUP BY ProductMaster.HOT_Code, ProductMaster.Code_Book, ProductMaster.Code_Book" & _
                         " HAVING (((ProductMaster.Code_Book) Like ?)" & _
                         " AND ((ProductMaster.Code_Book) Like ?))))) ORDER BY EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.UnitProfit DESC;"
            End If
            If rbnDiscRatio.Checked Then
                StrSQL = "SELECT EstimatePrice.JAN_Code, EstimatePrice.GEFlag, EstimatePrice.Sales_Name, EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Package, EstimatePrice.NHI, EstimatePrice.Pac_TotalNo, EstimatePrice.TT_NHI," & _
                         " EstimatePrice.EstimatePrice, EstimatePrice.ProfitRatio, EstimatePrice.UnitProfit, EstimatePrice.Distribution_Company, EstimatePrice.Manufacture_Company, EstimatePrice.WS_Name" & _
                         " FROM(EstimatePrice) WHERE (((EstimatePrice.Rank)=1) AND ((EstimatePrice.HOT_Code) In (SELECT ProductMaster.HOT_Code FROM(ProductMaster) GROUP BY ProductMaster.HOT_Code, ProductMaster.Code_Book, ProductMaster.Code_Book" & _
                         " HAVING (((ProductMaster.Code_Book) Like ?)" & _
                         " AND ((ProductMaster.Code_Book) Like ?))))) ORDER BY EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.ProfitRatio DESC;"
            End If
            If rbnManuComp.Checked Then
                StrSQL = "SELECT EstimatePrice.JAN_Code, EstimatePrice.GEFlag, EstimatePrice.Sales_Name, EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Package, EstimatePrice.NHI, EstimatePrice.Pac_TotalNo, EstimatePrice.TT_NHI," & _
                         " EstimatePrice.EstimatePrice, EstimatePrice.ProfitRatio, EstimatePrice.UnitProfit, EstimatePrice.Distribution_Company, EstimatePrice.Manufacture_Company, EstimatePrice.WS_Name" & _
                         " FROM(EstimatePrice) WHERE (((EstimatePrice.Rank)=1) AND ((EstimatePrice.HOT_Code) In (SELECT ProductMaster.HOT_Code FROM(ProductMaster) GROUP BY ProductMaster.HOT_Code, ProductMaster.Code_Book, ProductMaster.Code_Book" & _
                         " HAVING (((ProductMaster.Code_Book) Like ?)" & _
                         " AND ((ProductMaster.Code_Book) Like ?))))) ORDER BY EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Manufacture_Company;"
            End If
        Else
            If rbnUnitProfit.Checked Then
                StrSQL = "SELECT EstimatePrice.JAN_Code, EstimatePrice.GEFlag, EstimatePrice.Sales_Name, EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Package, EstimatePrice.NHI, EstimatePrice.Pac_TotalNo, EstimatePrice.TT_NHI," & _
                         " EstimatePrice.EstimatePrice, EstimatePrice.ProfitRatio, EstimatePrice.UnitProfit, EstimatePrice.Distribution_Company, EstimatePrice.Manufacture_Company, EstimatePrice.WS_Name" & _
                         " FROM(EstimatePrice) WHERE (((EstimatePrice.Rank)=1) AND ((EstimatePrice.HOT_Code) In (SELECT ProductMaster.HOT_Code FROM(ProductMaster) GROUP BY ProductMaster.HOT_Code, ProductMaster.Code_Book" & _
                         " HAVING (((ProductMaster.Code_Book) Like ?))))) ORDER BY EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.UnitProfit DESC;"
            End If
            If rbnDiscRatio.Checked Then
                StrSQL = "SELECT EstimatePrice.JAN_Code, EstimatePrice.GEFlag, EstimatePrice.Sales_Name, EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Package, EstimatePrice.NHI, EstimatePrice.Pac_TotalNo, EstimatePrice.TT_NHI," & _
                         " EstimatePrice.EstimatePrice, EstimatePrice.ProfitRatio, EstimatePrice.UnitProfit, EstimatePrice.Distribution_Company, EstimatePrice.Manufacture_Company, EstimatePrice.WS_Name" & _
                         " FROM(EstimatePrice) WHERE (((EstimatePrice.Rank)=1) AND ((EstimatePrice.HOT_Code) In (SELECT ProductMaster.HOT_Code FROM(ProductMaster) GROUP BY ProductMaster.HOT_Code, ProductMaster.Code_Book" & _
                         " HAVING (((ProductMaster.Code_Book) Like ?))))) ORDER BY EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.ProfitRatio DESC;"
            End If
            If rbnManuComp.Checked Then
                StrSQL = "SELECT EstimatePrice.JAN_Code, EstimatePrice.GEFlag, EstimatePrice.Sales_Name, EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Package, EstimatePrice.NHI, EstimatePrice.Pac_TotalNo, EstimatePrice.TT_NHI," & _
                         " EstimatePrice.EstimatePrice, EstimatePrice.ProfitRatio, EstimatePrice.UnitProfit, EstimatePrice.Distribution_Company, EstimatePrice.Manufacture_Company, EstimatePrice.WS_Name" & _
                         " FROM(EstimatePrice) WHERE (((EstimatePrice.Rank)=1) AND ((EstimatePrice.HOT_Code) In (SELECT ProductMaster.HOT_Code FROM(ProductMaster) GROUP BY ProductMaster.HOT_Code, ProductMaster.Code_Book" & _
                         " HAVING (((ProductMaster.Code_Book) Like ?))))) ORDER BY EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Manufacture_Company;"
            End If
        End If

        ' Parameters are bound by position to the ? marks, in the same order as in
        ' CreateEXCELFile.
        da = New System.Data.OleDb.OleDbDataAdapter(StrSQL, cn)
        If InStr(SKey, " ") > 0 Then
            da.SelectCommand.Parameters.AddWithValue("@Key1", "%" & StkedString & "%")
            da.SelectCommand.Parameters.AddWithValue("@Key2", "%" & StkedString2 & "%")
        Else
            da.SelectCommand.Parameters.AddWithValue("@Key1", "%" & SKey & "%")
        End If
        da.Fill(ds, "NewTBL")



        ' Binding creates one column per SELECT field, named after the field.
        ' dgvPrdData_CellFormatting finds the GE flag column through that name, "GEFlag".
        dgvPrdData.DataSource = ds.Tables("NewTBL")

        dgvPrdData.RowHeadersVisible = False
        '値：表示
        dgvPrdData.Columns(0).HeaderText = "JANコード"
        dgvPrdData.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvPrdData.Columns(0).HeaderCell.Style.Font = New Font("ＭＳ ゴシック", 7, FontStyle.Regular)
        dgvPrdData.Columns(1).HeaderText = "GE"
        dgvPrdData.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvPrdData.Columns(1).HeaderCell.Style.Font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)
        dgvPrdData.Columns(2).HeaderText = "品名"
        dgvPrdData.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvPrdData.Columns(2).HeaderCell.Style.Font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)
        dgvPrdData.Columns(3).HeaderText = "一般名"
        dgvPrdData.Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvPrdData.Columns(3).HeaderCell.Style.Font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)
        dgvPrdData.Columns(4).HeaderText = "規格"
        dgvPrdData.Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvPrdData.Columns(4).HeaderCell.Style.Font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)
        dgvPrdData.Columns(5).HeaderText = "包装"
        dgvPrdData.Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvPrdData.Columns(5).HeaderCell.Style.Font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)
        dgvPrdData.Columns(6).HeaderText = "薬価"
        dgvPrdData.Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvPrdData.Columns(6).HeaderCell.Style.Font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)
        dgvPrdData.Columns(7).HeaderText = "包装数"
        dgvPrdData.Columns(7).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvPrdData.Columns(7).HeaderCell.Style.Font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)
        dgvPrdData.Columns(8).HeaderText = "包装薬価"
        dgvPrdData.Columns(8).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvPrdData.Columns(8).HeaderCell.Style.Font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)
        dgvPrdData.Columns(9).HeaderText = "見積価"
        dgvPrdData.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvPrdData.Columns(9).HeaderCell.Style.Font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)
        dgvPrdData.Columns(10).HeaderText = "値引率"
        dgvPrdData.Columns(10).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvPrdData.Columns(10).HeaderCell.Style.Font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)
        dgvPrdData.Columns(11).HeaderText = "単位利益"
        dgvPrdData.Columns(11).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvPrdData.Columns(11).HeaderCell.Style.Font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)
        dgvPrdData.Columns(12).HeaderText = "販売会社"
        dgvPrdData.Columns(12).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvPrdData.Columns(12).HeaderCell.Style.Font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)
        dgvPrdData.Columns(13).HeaderText = "製造会社"
        dgvPrdData.Columns(13).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvPrdData.Columns(13).HeaderCell.Style.Font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)
        dgvPrdData.Columns(14).HeaderText = "落札卸"
        dgvPrdData.Columns(14).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvPrdData.Columns(14).HeaderCell.Style.Font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)

        ' The JAN code column is hidden, so the visible grid starts at the GE flag column; width
        ' and style are still set in case it is shown.
        dgvPrdData.Columns(0).Visible = False
        dgvPrdData.Columns(0).Width = 20
        dgvPrdData.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgvPrdData.Columns(0).DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 7, FontStyle.Regular)
        dgvPrdData.Columns(1).Width = 30
        dgvPrdData.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvPrdData.Columns(1).DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)
        dgvPrdData.Columns(2).Width = 180
        dgvPrdData.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgvPrdData.Columns(2).DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)
        dgvPrdData.Columns(3).Width = 180
        dgvPrdData.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgvPrdData.Columns(3).DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)
        dgvPrdData.Columns(4).Width = 80
        dgvPrdData.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgvPrdData.Columns(4).DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)
        dgvPrdData.Columns(5).Width = 70
        dgvPrdData.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgvPrdData.Columns(5).DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)
        dgvPrdData.Columns(6).Width = 35
        dgvPrdData.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvPrdData.Columns(6).DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)
        dgvPrdData.Columns(7).Width = 35
        dgvPrdData.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvPrdData.Columns(7).DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)
        dgvPrdData.Columns(8).Width = 40
        dgvPrdData.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvPrdData.Columns(8).DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)
        dgvPrdData.Columns(9).Width = 40
        dgvPrdData.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvPrdData.Columns(9).DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)
        dgvPrdData.Columns(10).Width = 40
        dgvPrdData.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvPrdData.Columns(10).DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)
        dgvPrdData.Columns(11).Width = 40
        dgvPrdData.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvPrdData.Columns(11).DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)
        dgvPrdData.Columns(12).Width = 100
        dgvPrdData.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgvPrdData.Columns(12).DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)
        dgvPrdData.Columns(13).Width = 100
        dgvPrdData.Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgvPrdData.Columns(13).DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)
        dgvPrdData.Columns(14).Width = 60
        dgvPrdData.Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgvPrdData.Columns(14).DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 6, FontStyle.Regular)

        ' .NET format strings: "#,0.0" shows 1234.5 as "1,234.5" and "#,0" rounds to whole numbers
        ' with thousands separators.
        dgvPrdData.Columns(6).DefaultCellStyle.Format = "#,0.0"
        dgvPrdData.Columns(7).DefaultCellStyle.Format = "#,0"
        dgvPrdData.Columns(8).DefaultCellStyle.Format = "#,0"
        dgvPrdData.Columns(9).DefaultCellStyle.Format = "#,0"
        ' In a .NET format string, % multiplies by 100, so a ProfitRatio of 0.125 displays as
        ' "12.50 %", matching the Excel export.
        dgvPrdData.Columns(10).DefaultCellStyle.Format = "0.00 %"
        dgvPrdData.Columns(11).DefaultCellStyle.Format = "#,0.00"

        ' DataGridViewのフィールドそれぞれ編集不可にする
        dgvPrdData.Columns(0).ReadOnly = True
        dgvPrdData.Columns(1).ReadOnly = True
        dgvPrdData.Columns(2).ReadOnly = True
        dgvPrdData.Columns(3).ReadOnly = True
        dgvPrdData.Columns(4).ReadOnly = True
        dgvPrdData.Columns(5).ReadOnly = True
        dgvPrdData.Columns(6).ReadOnly = True
        dgvPrdData.Columns(7).ReadOnly = True
        dgvPrdData.Columns(8).ReadOnly = True
        dgvPrdData.Columns(9).ReadOnly = True
        dgvPrdData.Columns(10).ReadOnly = True
        dgvPrdData.Columns(11).ReadOnly = True
        dgvPrdData.Columns(12).ReadOnly = True
        dgvPrdData.Columns(13).ReadOnly = True
        dgvPrdData.Columns(14).ReadOnly = True
        ' A zero-row result still binds and styles the columns, so the headers show over an empty
        ' grid together with the warning to shorten the search key.
        If ds.Tables(0).Rows.Count > 0 Then
            lblCaution.Visible = False
        Else
            lblCaution.Visible = True
            lblCaution.Text = "ヒットしません。検索キーを短くする等してください。"
        End If

        ds.Dispose()
        da.Dispose()

        cn.Close()
    End Sub


    ''' <summary>
    ''' Paints the cells of NP and NPC rows while the grid formats the GE flag cell of each row;
    ''' cells in other columns are left to their default style.
    ''' </summary>
    Private Sub dgvPrdData_CellFormatting(sender As Object, _
       e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgvPrdData.CellFormatting

        Dim targetGrid As DataGridView = DirectCast(sender, DataGridView)
        '列名を調べる
        If targetGrid.Columns(e.ColumnIndex).Name = "GEFlag" AndAlso Not IsDBNull(e.Value) Then
            Dim strTmp As String = CType(e.Value, String)
            If strTmp = "NP" Then
                e.CellStyle.BackColor = Color.LightGreen
                ' The offsets +1 to +13 reach columns 2 to 14. With GEFlag at index 1 this colors
                ' every visible column of the row, and it depends on GEFlag staying at index 1
                ' with 15 columns, since a larger index would pass the last column.
                targetGrid(e.ColumnIndex + 1, e.RowIndex).Style.BackColor = Color.LightGreen
                targetGrid(e.ColumnIndex + 2, e.RowIndex).Style.BackColor = Color.LightGreen
                targetGrid(e.ColumnIndex + 3, e.RowIndex).Style.BackColor = Color.LightGreen
                targetGrid(e.ColumnIndex + 4, e.RowIndex).Style.BackColor = Color.LightGreen
                targetGrid(e.ColumnIndex + 5, e.RowIndex).Style.BackColor = Color.LightGreen
                targetGrid(e.ColumnIndex + 6, e.RowIndex).Style.BackColor = Color.LightGreen
                targetGrid(e.ColumnIndex + 7, e.RowIndex).Style.BackColor = Color.LightGreen
                targetGrid(e.ColumnIndex + 8, e.RowIndex).Style.BackColor = Color.LightGreen
                targetGrid(e.ColumnIndex + 9, e.RowIndex).Style.BackColor = Color.LightGreen
                targetGrid(e.ColumnIndex + 10, e.RowIndex).Style.BackColor = Color.LightGreen
                targetGrid(e.ColumnIndex + 11, e.RowIndex).Style.BackColor = Color.LightGreen
                targetGrid(e.ColumnIndex + 12, e.RowIndex).Style.BackColor = Color.LightGreen
                targetGrid(e.ColumnIndex + 13, e.RowIndex).Style.BackColor = Color.LightGreen

            ElseIf strTmp = "NPC" Then
                e.CellStyle.BackColor = Color.LightPink
                targetGrid(e.ColumnIndex + 1, e.RowIndex).Style.BackColor = Color.LightPink
                targetGrid(e.ColumnIndex + 2, e.RowIndex).Style.BackColor = Color.LightPink
                targetGrid(e.ColumnIndex + 3, e.RowIndex).Style.BackColor = Color.LightPink
                targetGrid(e.ColumnIndex + 4, e.RowIndex).Style.BackColor = Color.LightPink
                targetGrid(e.ColumnIndex + 5, e.RowIndex).Style.BackColor = Color.LightPink
                targetGrid(e.ColumnIndex + 6, e.RowIndex).Style.BackColor = Color.LightPink
                targetGrid(e.ColumnIndex + 7, e.RowIndex).Style.BackColor = Color.LightPink
                targetGrid(e.ColumnIndex + 8, e.RowIndex).Style.BackColor = Color.LightPink
                targetGrid(e.ColumnIndex + 9, e.RowIndex).Style.BackColor = Color.LightPink
                targetGrid(e.ColumnIndex + 10, e.RowIndex).Style.BackColor = Color.LightPink
                targetGrid(e.ColumnIndex + 11, e.RowIndex).Style.BackColor = Color.LightPink
                targetGrid(e.ColumnIndex + 12, e.RowIndex).Style.BackColor = Color.LightPink
                targetGrid(e.ColumnIndex + 13, e.RowIndex).Style.BackColor = Color.LightPink

            End If
        End If
    End Sub

End Class
