''' <summary>
''' Shows rows of the SaveCrossCalc table whose CodeBook contains the typed search terms, with the
''' estimate columns for up to five dates side by side, and can export the same query to an Excel
''' workbook. A search first runs DateCheck to read which date boxes are ticked on the ChangePrdEst
''' form, then DataDisp queries the Access database, binds the grid and puts two label rows on top;
''' CellFormatting tints rows whose GEFlag is NP or NPC. ExcelOut runs its own copy of the query and
''' reuses CodeCount and CodeData from the last DateCheck, so the export follows the date choice of
''' the last search. The Excel objects are kept in fields so the close and dispose handlers can quit
''' Excel when an export stops part way.
''' </summary>
Public Class ChangePrdEstDet
    ''' <summary>
    ''' Excel automation objects shared by ExcelOut and the two close handlers; ExcelOut creates
    ''' them and releases them at its end, setting xlsApp back to Nothing, so a non-Nothing xlsApp
    ''' at close time means an export did not reach its last lines.
    ''' </summary>
    Private xlsApp As Microsoft.Office.Interop.Excel.Application
    Private xlsBook As Microsoft.Office.Interop.Excel.Workbook
    Private xlsSheet As Microsoft.Office.Interop.Excel.Worksheet

    ''' <summary>
    ''' Copy of the sheet row being written during export, used to drive the progress bar; it is not
    ''' reset between exports.
    ''' </summary>
    Private PgbCounter As Integer = 0
    ''' <summary>
    ''' Number of ticked date boxes found by the last DateCheck, 0 to 5; DataDisp uses it to hide
    ''' grid column groups and ExcelOut uses it to decide how many date groups to write.
    ''' </summary>
    Private CodeCount As Integer = 0
    ''' <summary>
    ''' Date labels of the ticked boxes, packed from index 1 upward in box order; index 0 is never
    ''' used, and slots above CodeCount are not cleared, so they can still hold texts from an
    ''' earlier call.
    ''' </summary>
    Private CodeData(5) As String
    ''' <summary>
    ''' Folder the exported workbook is saved into; ExcelOut appends a backslash and the file name.
    ''' </summary>
    Private FilePathEX As String = "c:\Mitumori2\集計結果"
    ''' <summary>
    ''' Quitting here only matters when ExcelOut did not reach its final lines, because those lines
    ''' already quit Excel and set xlsApp to Nothing.
    ''' </summary>
    Private Sub ChangePrdEstDet_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        'フォームが閉じられたったときにExcelが残っていたら終了させる
        If xlsApp IsNot Nothing Then xlsApp.Quit()
        'フォームが閉じられたったときに各オブジェクトの参照を解放する
        xlsBook = Nothing
        xlsSheet = Nothing
    End Sub

    ''' <summary>
    ''' Runs before Disposed, so when an export was left unfinished Excel is quit here first; xlsApp
    ''' itself is not cleared in this handler.
    ''' </summary>
    Private Sub ChangePrdEstDet_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' フォームが閉じられようとするときに発生するイベント。
        'フォームが閉じられるときにExcelが残っていたら終了させる
        If xlsApp IsNot Nothing Then xlsApp.Quit()
        'フォームが閉じられるときに各オブジェクトの参照を解放する
        xlsBook = Nothing
        xlsSheet = Nothing
    End Sub
    ''' <summary>
    ''' Fixes the client area at 1130 by 610 pixels and starts with an empty hint label, which the
    ''' MouseHover handlers fill and the MouseLeave handlers clear.
    ''' </summary>
    Private Sub ChangePrdEstDet_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ClientSize = New Size(1130, 610)
        lblExplanation.Text = ""

    End Sub

    ''' <summary>
    ''' Each click rebuilds the query and the grid from scratch through DataDisp, including a fresh
    ''' read of the date boxes.
    ''' </summary>
    Private Sub btnSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch.Click
        DataDisp()
    End Sub

    ''' <summary>
    ''' Hover hint for the search button; the help, back and Excel buttons below use the same hover
    ''' and leave pairing on the same label.
    ''' </summary>
    Private Sub btnSearch_MouseHover(sender As Object, e As System.EventArgs) Handles btnSearch.MouseHover
        lblExplanation.Text = "品目を検索実行します"
    End Sub

    Private Sub btnSearch_MouseLeave(sender As Object, e As System.EventArgs) Handles btnSearch.MouseLeave
        lblExplanation.Text = ""
    End Sub

    Private Sub dgvData_CellPainting(sender As Object, e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgvData.CellPainting
    End Sub

    ''' <summary>
    ''' Reads the five date check boxes on the ChangePrdEst form in order 1 to 5 and packs the texts
    ''' of the ticked ones into CodeData(1) to CodeData(CodeCount). For example, with boxes 2 and 5
    ''' ticked, CodeCount becomes 2, CodeData(1) gets lblCalcDate_2's text and CodeData(2) gets
    ''' lblCalcDate_5's. Group n in the grid and in the workbook is then labelled with CodeData(n),
    ''' so the n-th ticked date labels the n-th estimate column group.
    ''' </summary>
    Private Sub DateCheck()
        ' Reset before counting so a second search does not add to the first; without it CodeCount
        ' could pass 5 and index past the end of CodeData.
        CodeCount = 0
        If ChangePrdEst.chbData_01.Checked = True Then
            CodeCount = CodeCount + 1
            CodeData(CodeCount) = ChangePrdEst.lblCalcDate_1.Text
        End If
        If ChangePrdEst.chbData_02.Checked = True Then
            CodeCount = CodeCount + 1
            CodeData(CodeCount) = ChangePrdEst.lblCalcDate_2.Text
        End If
        If ChangePrdEst.chbData_03.Checked = True Then
            CodeCount = CodeCount + 1
            CodeData(CodeCount) = ChangePrdEst.lblCalcDate_3.Text
        End If
        If ChangePrdEst.chbData_04.Checked = True Then
            CodeCount = CodeCount + 1
            CodeData(CodeCount) = ChangePrdEst.lblCalcDate_4.Text
        End If
        If ChangePrdEst.chbData_05.Checked = True Then
            CodeCount = CodeCount + 1
            CodeData(CodeCount) = ChangePrdEst.lblCalcDate_5.Text
        End If

    End Sub
    ''' <summary>
    ''' Colours a row's first six cells when its GEFlag cell holds NP (light green) or NPC (light
    ''' pink). The offsets -1 to +4 are taken from the GEFlag column, which is index 1 in DataDisp's
    ''' query, so they reach columns 0 to 5, JAN_Code through Manufacture_Company. If GEFlag were
    ''' moved to index 0, or to fewer than four columns before the last one, these offsets would
    ''' fall outside the grid.
    ''' </summary>
    Private Sub dgvData_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgvData.CellFormatting
        Dim dgv As DataGridView = CType(sender, DataGridView)

        ' Matches by column name rather than index, so the test follows the GEFlag column wherever
        ' the data source puts it; the two label rows pass through here too.
        If dgv.Columns(e.ColumnIndex).Name = "GEFlag" Then
            ' The label rows DataDisp inserts leave this cell DBNull in row 0 and set it to GE in
            ' row 1, so neither of them is tinted.
            If Not IsDBNull(e.Value) Then

                Dim cellvalues As String
                cellvalues = CType(e.Value, String)
                ' Both the style for the cell being drawn and each cell's own Style are set, so
                ' the neighbouring cells keep the colour when they are painted themselves.
                If cellvalues = "NP" Then   '値が"NP"の時は色を薄緑に
                    e.CellStyle.BackColor = Color.LightGreen
                    dgv.Item(e.ColumnIndex - 1, e.RowIndex).Style.BackColor = Color.LightGreen
                    dgv.Item(e.ColumnIndex, e.RowIndex).Style.BackColor = Color.LightGreen
                    dgv.Item(e.ColumnIndex + 1, e.RowIndex).Style.BackColor = Color.LightGreen
                    dgv.Item(e.ColumnIndex + 2, e.RowIndex).Style.BackColor = Color.LightGreen
                    dgv.Item(e.ColumnIndex + 3, e.RowIndex).Style.BackColor = Color.LightGreen
                    dgv.Item(e.ColumnIndex + 4, e.RowIndex).Style.BackColor = Color.LightGreen
                ElseIf cellvalues = "NPC" Then   '値が"NPC"の時は色を薄ピンクに
                    e.CellStyle.BackColor = Color.LightPink
                    dgv.Item(e.ColumnIndex - 1, e.RowIndex).Style.BackColor = Color.LightPink
                    dgv.Item(e.ColumnIndex, e.RowIndex).Style.BackColor = Color.LightPink
                    dgv.Item(e.ColumnIndex + 1, e.RowIndex).Style.BackColor = Color.LightPink
                    dgv.Item(e.ColumnIndex + 2, e.RowIndex).Style.BackColor = Color.LightPink
                    dgv.Item(e.ColumnIndex + 3, e.RowIndex).Style.BackColor = Color.LightPink
                    dgv.Item(e.ColumnIndex + 4, e.RowIndex).Style.BackColor = Color.LightPink
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the search and lays out the grid. The query is picked from four variants by two
    ''' questions, whether the search text holds a space and which mode radio on ChangePrdEst is
    ''' ticked, and its ORDER BY by this form's sort radios. The result is bound to dgvData, two
    ''' label rows are inserted above the data, and the columns are then styled, sized, locked and
    ''' hidden by CodeCount. All the grid column indices used below depend on the SELECT column
    ''' order written here.
    ''' </summary>
    Private Sub DataDisp()
        ' Must run first: the label row and the column hiding below read CodeCount and CodeData,
        ' and ExcelOut later reuses the values set here.
        DateCheck()

        Dim CN As System.Data.OleDb.OleDbConnection
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Dim Dset As New DataSet
        Dim Dadp As New System.Data.OleDb.OleDbDataAdapter
        Dim strSQL As String
        Dim SearchProduct1 As String = ""
        Dim SearchProduct2 As String = ""
        Dim WorkSheetName As String = ""

        '接続文字列MAKE：データベースのパスは実際に環境に合わせて変更すること
        CN = New System.Data.OleDb.OleDbConnection( _
         "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")

        ' The connection is opened by hand and closed at the end of the method; the adapter's Fill
        ' uses it as already open.
        CN.Open()                                   'データベース接続オープン
        Cmd = CN.CreateCommand()

        ' Only the first space splits the input; everything after it, further spaces included,
        ' forms the second term. Two terms give two LIKE conditions joined by And, so a row's
        ' CodeBook must contain both.
        If InStr(txtProduct.Text, " ") > 0 Then
            ' For the text 'abc def', InStr returns 4, so the first term is Mid(text, 1, 3) =
            ' 'abc' and the second is Mid(text, 5, 7 - 4) = 'def'. A leading space gives an empty
            ' first term, which becomes '%%' below and matches any non-null CodeBook.
            SearchProduct1 = Mid(txtProduct.Text, 1, InStr(txtProduct.Text, " ") - 1)
            SearchProduct2 = Mid(txtProduct.Text, InStr(txtProduct.Text, " ") + 1, Len(txtProduct.Text) - InStr(txtProduct.Text, " "))
            ' The column order of this SELECT fixes the grid indices used later: 0 JAN_Code, 1
            ' GEFlag, 2 Sales_Name, 3 Comp_Name, 4 Distribution_Company, 5 Manufacture_Company, 6
            ' Standard, 7 Package, 8 Pac_TotalNo, then three columns per date n starting at 9 +
            ' 3(n-1), and WsN last at index 24. Numbers come back as text from Access Format:
            ' 12345 with '#,##0' becomes '12,345', and a ratio of 0.1234 times 100 with '0.00'
            ' becomes '12.34'.
            If ChangePrdEst.rbnWsMove.Checked = True Then
                strSQL = "SELECT SaveCrossCalc.JAN_Code, " & _
                    "SaveCrossCalc.GEFlag, " & _
                    "SaveCrossCalc.Sales_Name, " & _
                     "SaveCrossCalc.Comp_Name, " & _
                    "SaveCrossCalc.Distribution_Company, " & _
                    "SaveCrossCalc.Manufacture_Company, " & _
                    "SaveCrossCalc.Standard, " & _
                    "SaveCrossCalc.Package, " & _
                     "Format(SaveCrossCalc.Pac_TotalNo, '#,##0') as Pac_TotalNo, " & _
                     "Format(SaveCrossCalc.EstPrice_01, '#,##0') as EstPrice_01, " & _
                      "Format(SaveCrossCalc.Ratio_01 * 100,'0.00') as Ratio_01, " & _
                       "SaveCrossCalc.WsName_01, " & _
                       "Format(SaveCrossCalc.EstPrice_02, '#,##0') as EstPrice_02, " & _
                      "Format(SaveCrossCalc.Ratio_02 * 100,'0.00') as Ratio_02, " & _
                       "SaveCrossCalc.WsName_02, " & _
                        "Format(SaveCrossCalc.EstPrice_03, '#,##0') as EstPrice_03, " & _
                       "Format(SaveCrossCalc.Ratio_03 * 100,'0.00') as Ratio_03, " & _
                       "SaveCrossCalc.WsName_03, " & _
                        "Format(SaveCrossCalc.EstPrice_04, '#,##0') as EstPrice_04, " & _
                       "Format(SaveCrossCalc.Ratio_04 * 100,'0.00') as Ratio_04, " & _
                       "SaveCrossCalc.WsName_04, " & _
                        "Format(SaveCrossCalc.EstPrice_05, '#,##0') as EstPrice_05, " & _
                       "Format(SaveCrossCalc.Ratio_05 * 100,'0.00') as Ratio_05, " & _
                       "SaveCrossCalc.WsName_05, SaveCrossCalc.WsName_01 as WsN " & _
                    "FROM(SaveCrossCalc)"
                ' The sort radios choose the first ORDER BY key (Sales_Name, Distribution_Company
                ' or Comp_Name), with Standard and Pac_TotalNo breaking ties.
                If rbnName.Checked = True Then
                    strSQL = strSQL & " WHERE (((SaveCrossCalc.CodeBook) Like ?)) And (((SaveCrossCalc.CodeBook) Like ?))" & _
                         " ORDER BY SaveCrossCalc.Sales_Name, SaveCrossCalc.Standard, SaveCrossCalc.Pac_TotalNo;"
                ElseIf rbnDisCom.Checked = True Then
                    strSQL = strSQL & " WHERE (((SaveCrossCalc.CodeBook) Like ?)) And (((SaveCrossCalc.CodeBook) Like ?))" & _
                         " ORDER BY SaveCrossCalc.Distribution_Company, SaveCrossCalc.Standard, SaveCrossCalc.Pac_TotalNo;"
                ElseIf rbnCompaund.Checked = True Then
                    strSQL = strSQL & " WHERE (((SaveCrossCalc.CodeBook) Like ?)) And (((SaveCrossCalc.CodeBook) Like ?))" & _
                         " ORDER BY SaveCrossCalc.Comp_Name, SaveCrossCalc.Standard, SaveCrossCalc.Pac_TotalNo;"
                End If
            End If
            ' With rbnRankMove ticked, the third column of each group is Rank_nn formatted with
            ' '##' instead of WsName_nn, so the grid keeps the same 25 column positions in both
            ' modes.
            If ChangePrdEst.rbnRankMove.Checked = True Then
                strSQL = "SELECT SaveCrossCalc.JAN_Code, SaveCrossCalc.GEFlag, " & _
                    "SaveCrossCalc.Sales_Name, " & _
                    "SaveCrossCalc.Comp_Name, " & _
                    "SaveCrossCalc.Distribution_Company, " & _
                    "SaveCrossCalc.Manufacture_Company, " & _
                    "SaveCrossCalc.Standard, " & _
                    "SaveCrossCalc.Package, " & _
                    "Format(SaveCrossCalc.Pac_TotalNo, '#,##0') as Pac_TotalNo, " & _
                    "Format(SaveCrossCalc.EstPrice_01, '#,##0') as EstPrice_01, " & _
                    "Format(SaveCrossCalc.Ratio_01 * 100,'0.00') as Ratio_01, " & _
                    "Format(SaveCrossCalc.Rank_01, '##') as Rank_01, " & _
                    "Format(SaveCrossCalc.EstPrice_02, '#,##0') as EstPrice_02, " & _
                    "Format(SaveCrossCalc.Ratio_02 * 100,'0.00') as Ratio_02, " & _
                    "Format(SaveCrossCalc.Rank_02, '##') as Rank_02, " & _
                    "Format(SaveCrossCalc.EstPrice_03, '#,##0') as EstPrice_03, " & _
                    "Format(SaveCrossCalc.Ratio_03 * 100,'0.00') as Ratio_03, " & _
                    "Format(SaveCrossCalc.Rank_03, '##') as Rank_03, " & _
                    "Format(SaveCrossCalc.EstPrice_04, '#,##0') as EstPrice_04, " & _
                    "Format(SaveCrossCalc.Ratio_04 * 100,'0.00') as Ratio_04, " & _
                    "Format(SaveCrossCalc.Rank_04, '##') as Rank_04, " & _
                    "Format(SaveCrossCalc.EstPrice_05, '#,##0') as EstPrice_05, " & _
                    "Format(SaveCrossCalc.Ratio_05 * 100,'0.00') as Ratio_05, " & _
                    "Format(SaveCrossCalc.Rank_05, '##') as Rank_05, SaveCrossCalc.WsName_01 as WsN FROM(SaveCrossCalc)"

                ' Same two-term filter as in the other mode, written as a single parenthesised
                ' And; both terms must still match.
                If rbnName.Checked = True Then
                    strSQL = strSQL & " WHERE(((SaveCrossCalc.CodeBook) Like ? And (SaveCrossCalc.CodeBook) Like ?))" & _
                         " ORDER BY SaveCrossCalc.Sales_Name, SaveCrossCalc.Standard, SaveCrossCalc.Pac_TotalNo;"
                ElseIf rbnDisCom.Checked = True Then
                    strSQL = strSQL & " WHERE(((SaveCrossCalc.CodeBook) Like ? And (SaveCrossCalc.CodeBook) Like ?))" & _
                         " ORDER BY SaveCrossCalc.Distribution_Company, SaveCrossCalc.Standard, SaveCrossCalc.Pac_TotalNo;"
                ElseIf rbnCompaund.Checked = True Then
                    strSQL = strSQL & " WHERE(((SaveCrossCalc.CodeBook) Like ? And (SaveCrossCalc.CodeBook) Like ?))" & _
                         " ORDER BY SaveCrossCalc.Comp_Name, SaveCrossCalc.Standard, SaveCrossCalc.Pac_TotalNo;"
                End If
            End If
        Else
            ' Without a space the whole text is one term, and each query variant below carries a
            ' single placeholder.
            SearchProduct1 = txtProduct.Text
            If ChangePrdEst.rbnWsMove.Checked = True Then
                strSQL = "SELECT SaveCrossCalc.JAN_Code, SaveCrossCalc.GEFlag, " & _
                    "SaveCrossCalc.Sales_Name, " & _
                    "SaveCrossCalc.Comp_Name, " & _
                   "SaveCrossCalc.Distribution_Company, " & _
                   "SaveCrossCalc.Manufacture_Company, " & _
                   "SaveCrossCalc.Standard, " & _
                   "SaveCrossCalc.Package, " & _
                   "Format(SaveCrossCalc.Pac_TotalNo, '#,##0') as Pac_TotalNo, " & _
                   "Format(SaveCrossCalc.EstPrice_01, '#,##0') as EstPrice_01, " & _
                   "Format(SaveCrossCalc.Ratio_01 * 100,'0.00') as Ratio_01, " & _
                   "SaveCrossCalc.WsName_01, " & _
                   "Format(SaveCrossCalc.EstPrice_02, '#,##0') as EstPrice_02, " & _
                   "Format(SaveCrossCalc.Ratio_02 * 100,'0.00') as Ratio_02, " & _
                   "SaveCrossCalc.WsName_02, " & _
                    "Format(SaveCrossCalc.EstPrice_03, '#,##0') as EstPrice_03, " & _
                   "Format(SaveCrossCalc.Ratio_03 * 100,'0.00') as Ratio_03, " & _
                   "SaveCrossCalc.WsName_03, " & _
                    "Format(SaveCrossCalc.EstPrice_04, '#,##0') as EstPrice_04, " & _
                   "Format(SaveCrossCalc.Ratio_04 * 100,'0.00') as Ratio_04, " & _
                   "SaveCrossCalc.WsName_04, " & _
                     "Format(SaveCrossCalc.EstPrice_05, '#,##0') as EstPrice_05, " & _
                   "Format(SaveCrossCalc.Ratio_05 * 100,'0.00') as Ratio_05, " & _
                   "SaveCrossCalc.WsName_05, SaveCrossCalc.WsName_01 as WsN " & _
                    "FROM(SaveCrossCalc)"
                If rbnName.Checked = True Then
                    strSQL = strSQL & " WHERE (((SaveCrossCalc.CodeBook) Like ?))" & _
                        " ORDER BY SaveCrossCalc.Sales_Name, SaveCrossCalc.Standard, SaveCrossCalc.Pac_TotalNo;"
                ElseIf rbnDisCom.Checked = True Then
                    strSQL = strSQL & " WHERE (((SaveCrossCalc.CodeBook) Like ?))" & _
                        " ORDER BY SaveCrossCalc.Distribution_Company, SaveCrossCalc.Standard, SaveCrossCalc.Pac_TotalNo;"
                ElseIf rbnCompaund.Checked = True Then
                    strSQL = strSQL & " WHERE (((SaveCrossCalc.CodeBook) Like ?))" & _
                        " ORDER BY SaveCrossCalc.Comp_Name, SaveCrossCalc.Standard, SaveCrossCalc.Pac_TotalNo;"

                End If
            End If
            If ChangePrdEst.rbnRankMove.Checked = True Then
                strSQL = "SELECT SaveCrossCalc.JAN_Code, SaveCrossCalc.GEFlag, " & _
                    "SaveCrossCalc.Sales_Name, " & _
                    "SaveCrossCalc.Comp_Name, " & _
                    "SaveCrossCalc.Distribution_Company, " & _
                    "SaveCrossCalc.Manufacture_Company, " & _
                    "SaveCrossCalc.Standard, " & _
                    "SaveCrossCalc.Package, " & _
                     "Format(SaveCrossCalc.Pac_TotalNo, '#,##0') as Pac_TotalNo, " & _
                     "Format(SaveCrossCalc.EstPrice_01, '#,##0') as EstPrice_01, " & _
                      "Format(SaveCrossCalc.Ratio_01 * 100,'0.00') as Ratio_01, " & _
                       "Format(SaveCrossCalc.Rank_01, '##') as Rank_01, " & _
                       "Format(SaveCrossCalc.EstPrice_02, '#,##0') as EstPrice_02, " & _
                      "Format(SaveCrossCalc.Ratio_02 * 100,'0.00') as Ratio_02, " & _
                        "Format(SaveCrossCalc.Rank_02, '##') as Rank_02, " & _
                        "Format(SaveCrossCalc.EstPrice_03, '#,##0') as EstPrice_03, " & _
                       "Format(SaveCrossCalc.Ratio_03 * 100,'0.00') as Ratio_03, " & _
                         "Format(SaveCrossCalc.Rank_03, '##') as Rank_03, " & _
                        "Format(SaveCrossCalc.EstPrice_04, '#,##0') as EstPrice_04, " & _
                       "Format(SaveCrossCalc.Ratio_04 * 100,'0.00') as Ratio_04, " & _
                         "Format(SaveCrossCalc.Rank_04, '##') as Rank_04, " & _
                        "Format(SaveCrossCalc.EstPrice_05, '#,##0') as EstPrice_05, " & _
                       "Format(SaveCrossCalc.Ratio_05 * 100,'0.00') as Ratio_05, " & _
                       "Format(SaveCrossCalc.Rank_05, '##') as Rank_05, SaveCrossCalc.WsName_01 as WsN " & _
                    "FROM(SaveCrossCalc)"
                If rbnName.Checked = True Then
                    strSQL = strSQL & " WHERE(((SaveCrossCalc.CodeBook) Like ?))" & _
                        " ORDER BY SaveCrossCalc.Sales_Name, SaveCrossCalc.Standard, SaveCrossCalc.Pac_TotalNo;"
                ElseIf rbnDisCom.Checked = True Then
                    strSQL = strSQL & " WHERE(((SaveCrossCalc.CodeBook) Like ?))" & _
                        " ORDER BY SaveCrossCalc.Distribution_Company, SaveCrossCalc.Standard, SaveCrossCalc.Pac_TotalNo;"
                ElseIf rbnCompaund.Checked = True Then
                    strSQL = strSQL & " WHERE(((SaveCrossCalc.CodeBook) Like ?))" & _
                        " ORDER BY SaveCrossCalc.Comp_Name, SaveCrossCalc.Standard, SaveCrossCalc.Pac_TotalNo;"
                End If
            End If
        End If

        ' OleDb binds the ? placeholders by position, not by name, so the @Product names are only
        ' labels and the order of the AddWithValue calls must match the order of the ? marks.
        Dadp = New System.Data.OleDb.OleDbDataAdapter(strSQL, CN)
        ' Wrapping the term in % makes LIKE match it anywhere in CodeBook; an empty text box gives
        ' '%%'.
        Dadp.SelectCommand.Parameters.AddWithValue("@Product1", "%" & SearchProduct1 & "%")
        ' Same space test as above, so a second parameter is added exactly when the query has a
        ' second placeholder.
        If InStr(txtProduct.Text, " ") > 0 Then
            Dadp.SelectCommand.Parameters.AddWithValue("@Product2", "%" & SearchProduct2 & "%")
        End If
        ' Fill puts the rows into a table named NewTBL; it is the only table in Dset, so Tables(0)
        ' below is the same table.
        Dadp.Fill(Dset, "NewTBL")

        ' Excel output is enabled only when the search returned rows; otherwise the no-hit warning
        ' is shown in red and the export button is disabled.
        If Dset.Tables(0).Rows.Count > 0 Then
            lblHitCaution.Visible = False
            lblHitCaution.Text = ""
            Dim row As DataRow
            ' Keeps the last non-null WsN (WsName_01) in sort order; it stays empty when every
            ' row's WsN is null, and it is used only for the rank-mode title in cell (2, 0).
            For Each row In Dset.Tables(0).Rows
                If IsDBNull(row("WsN")) = False Then
                    WorkSheetName = row("WsN")
                End If
            Next
            btnExcelOut.Enabled = True
        Else
            lblHitCaution.Visible = True
            lblHitCaution.ForeColor = Color.Red
            lblHitCaution.Text = "Hitしませんでした。"
            btnExcelOut.Enabled = False
        End If

        ' Binding to the DataTable lets the rows inserted into it below appear as grid rows.
        dgvData.DataSource = Dset.Tables("NewTBL")
        dgvData.RowHeadersVisible = False
        dgvData.ColumnHeadersVisible = False

        'データグリッドビューのコントロール設定
        dgvData.AllowUserToAddRows = False
        Dim dt As DataTable = CType(dgvData.DataSource, DataTable)
        ' Two empty rows inserted at index 0 become rows 0 and 1 and push the data down to row 2;
        ' row 0 carries the date labels and row 1 the column titles, taking the place of the
        ' hidden headers.
        dt.Rows.InsertAt(dt.NewRow, 0)
        dt.Rows.InsertAt(dt.NewRow, 0)
        ' Freezing column 2 keeps columns 0 to 2 fixed while scrolling sideways, and freezing row
        ' 1 keeps both label rows fixed while scrolling down.
        dgvData.Columns(2).Frozen = True
        dgvData.Rows(1).Frozen = True

        ' Titles for the fixed product part; each date group's price and ratio titles follow at 9
        ' + 3(n-1) and the next column, while the third column's title depends on the mode and is
        ' set further down.
        dgvData(0, 0).Value = ""
        dgvData(0, 1).Value = "JAN"
        dgvData(1, 1).Value = "GE"
        dgvData(2, 1).Value = "品名"
        dgvData(3, 1).Value = "一般名"
        dgvData(4, 1).Value = "販売会社"
        dgvData(5, 1).Value = "製造会社"
        dgvData(6, 1).Value = "規格"
        dgvData(7, 1).Value = "包装"
        dgvData(8, 1).Value = "包装数"

        dgvData(9, 1).Value = "見積価"
        dgvData(10, 1).Value = "引率"

        dgvData(12, 1).Value = "見積価"
        dgvData(13, 1).Value = "引率"

        dgvData(15, 1).Value = "見積価"
        dgvData(16, 1).Value = "引率"

        dgvData(18, 1).Value = "見積価"
        dgvData(19, 1).Value = "引率"

        dgvData(21, 1).Value = "見積価"
        dgvData(22, 1).Value = "引率"

        ' Each date group's label sits above its estimate price column, group n at column 9 +
        ' 3(n-1), so 9, 12, 15, 18 and 21. Slots above CodeCount may hold old texts, but whenever
        ' CodeCount is at least 1 their columns are hidden further down.
        dgvData(9, 0).Value = CodeData(1)
        dgvData(12, 0).Value = CodeData(2)
        dgvData(15, 0).Value = CodeData(3)
        dgvData(18, 0).Value = CodeData(4)
        dgvData(21, 0).Value = CodeData(5)

        ' Mode-dependent labels: the title cell (2, 0) and the third title of each group. In rank
        ' mode the title adds the WorkSheetName found above, and ExcelOut later reads this cell
        ' back for its sheet title and file name.
        If ChangePrdEst.rbnWsMove.Checked = True Then
            dgvData(2, 0).Value = "落札状況"
            dgvData(11, 1).Value = "落札卸"
            dgvData(14, 1).Value = "落札卸"
            dgvData(17, 1).Value = "落札卸"
            dgvData(20, 1).Value = "落札卸"
            dgvData(23, 1).Value = "落札卸"
        End If
        If ChangePrdEst.rbnRankMove.Checked = True Then
            dgvData(2, 0).Value = "値入履歴_" & WorkSheetName
            dgvData(11, 1).Value = "順位"
            dgvData(14, 1).Value = "順位"
            dgvData(17, 1).Value = "順位"
            dgvData(20, 1).Value = "順位"
            dgvData(23, 1).Value = "順位"

        End If

        ' The title row is grey, and both label rows use a 7-point font so the labels fit the
        ' narrow numeric columns.
        dgvData.Rows(1).DefaultCellStyle.BackColor = Color.LightGray

        dgvData.Rows(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgvData.Rows(0).DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 7, FontStyle.Regular)
        dgvData.Rows(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvData.Rows(1).DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 7, FontStyle.Regular)

        ' Groups 1, 3 and 5 get a beige background so neighbouring date groups can be told apart.
        dgvData.Columns(9).DefaultCellStyle.BackColor = Color.Beige
        dgvData.Columns(10).DefaultCellStyle.BackColor = Color.Beige
        dgvData.Columns(11).DefaultCellStyle.BackColor = Color.Beige
        dgvData.Columns(15).DefaultCellStyle.BackColor = Color.Beige
        dgvData.Columns(16).DefaultCellStyle.BackColor = Color.Beige
        dgvData.Columns(17).DefaultCellStyle.BackColor = Color.Beige
        dgvData.Columns(21).DefaultCellStyle.BackColor = Color.Beige
        dgvData.Columns(22).DefaultCellStyle.BackColor = Color.Beige
        dgvData.Columns(23).DefaultCellStyle.BackColor = Color.Beige

        ' Name and company columns are left-aligned, while Standard, Package and the numeric
        ' columns are right-aligned; the third column of each group is aligned by mode below.
        dgvData.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvData.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvData.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgvData.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgvData.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgvData.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgvData.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        dgvData.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(15).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(16).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(18).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(19).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(21).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(22).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' Widths are in pixels; the third column of each group gets its width below by mode, 70
        ' for the WsName text or 35 for a rank.
        dgvData.Columns(0).Width = 90
        dgvData.Columns(1).Width = 35
        dgvData.Columns(2).Width = 200
        dgvData.Columns(3).Width = 120
        dgvData.Columns(4).Width = 100
        dgvData.Columns(5).Width = 100
        dgvData.Columns(6).Width = 90
        dgvData.Columns(7).Width = 80
        dgvData.Columns(8).Width = 60

        dgvData.Columns(9).Width = 60
        dgvData.Columns(10).Width = 50

        dgvData.Columns(12).Width = 60
        dgvData.Columns(13).Width = 50

        dgvData.Columns(15).Width = 60
        dgvData.Columns(16).Width = 50

        dgvData.Columns(18).Width = 60
        dgvData.Columns(19).Width = 50

        dgvData.Columns(21).Width = 60
        dgvData.Columns(22).Width = 50


        If ChangePrdEst.rbnWsMove.Checked = True Then
            dgvData.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgvData.Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgvData.Columns(17).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgvData.Columns(20).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgvData.Columns(23).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgvData.Columns(11).Width = 70
            dgvData.Columns(14).Width = 70
            dgvData.Columns(17).Width = 70
            dgvData.Columns(20).Width = 70
            dgvData.Columns(23).Width = 70

        End If
        If ChangePrdEst.rbnRankMove.Checked = True Then
            dgvData.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvData.Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvData.Columns(17).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvData.Columns(20).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvData.Columns(23).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvData.Columns(11).Width = 35
            dgvData.Columns(14).Width = 35
            dgvData.Columns(17).Width = 35
            dgvData.Columns(20).Width = 35
            dgvData.Columns(23).Width = 35
        End If
        ' All 24 shown columns, 0 to 23, are read-only, so neither the data nor the two label rows
        ' can be edited in the grid.
        dgvData.Columns(0).ReadOnly = True
        dgvData.Columns(1).ReadOnly = True
        dgvData.Columns(2).ReadOnly = True
        dgvData.Columns(3).ReadOnly = True
        dgvData.Columns(4).ReadOnly = True
        dgvData.Columns(5).ReadOnly = True
        dgvData.Columns(6).ReadOnly = True
        dgvData.Columns(7).ReadOnly = True
        dgvData.Columns(8).ReadOnly = True
        dgvData.Columns(9).ReadOnly = True
        dgvData.Columns(10).ReadOnly = True
        dgvData.Columns(11).ReadOnly = True
        dgvData.Columns(12).ReadOnly = True
        dgvData.Columns(13).ReadOnly = True
        dgvData.Columns(14).ReadOnly = True
        dgvData.Columns(15).ReadOnly = True
        dgvData.Columns(16).ReadOnly = True
        dgvData.Columns(17).ReadOnly = True
        dgvData.Columns(18).ReadOnly = True
        dgvData.Columns(19).ReadOnly = True

        dgvData.Columns(20).ReadOnly = True
        dgvData.Columns(21).ReadOnly = True
        dgvData.Columns(22).ReadOnly = True
        dgvData.Columns(23).ReadOnly = True

        ' Hides the date groups beyond CodeCount, three columns each. CodeCount 3 hides groups 4
        ' and 5, columns 18 to 23; group 1 is never hidden here, and group 2 is hidden only when
        ' CodeCount is exactly 1.
        If CodeCount = 1 Then
            dgvData.Columns(12).Visible = False
            dgvData.Columns(13).Visible = False
            dgvData.Columns(14).Visible = False
        End If
        If CodeCount <= 2 Then
            dgvData.Columns(15).Visible = False
            dgvData.Columns(16).Visible = False
            dgvData.Columns(17).Visible = False
        End If
        If CodeCount <= 3 Then
            dgvData.Columns(18).Visible = False
            dgvData.Columns(19).Visible = False
            dgvData.Columns(20).Visible = False
        End If
        If CodeCount <= 4 Then
            dgvData.Columns(21).Visible = False
            dgvData.Columns(22).Visible = False
            dgvData.Columns(23).Visible = False
        End If

        ' WsN is fetched only to build WorkSheetName and is never shown.
        dgvData.Columns(24).Visible = False

        ' Releases the ADO.NET objects and closes the connection; the grid keeps its own reference
        ' to the bound table.
        Cmd.Dispose()
        Dset.Dispose()
        Dadp.Dispose()
        CN.Close()

    End Sub

    ''' <summary>
    ''' Writes the search result to a new workbook saved under FilePathEX. It repeats DataDisp's
    ''' query from the current text box and radios rather than copying grid rows; its SELECT lists
    ''' Distribution_Company, Manufacture_Company and Comp_Name in a different order, which does not
    ''' matter because rows are read by column name. Sheet layout: title in row 1, mode label in row
    ''' 2, date labels in row 3, column titles in row 4, data from row 5. The number of date groups
    ''' comes from CodeCount and CodeData of the last DateCheck, which this method does not call.
    ''' </summary>
    Private Sub ExcelOut()
        Dim CN As System.Data.OleDb.OleDbConnection
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Dim Dset As New DataSet
        Dim Dadp As New System.Data.OleDb.OleDbDataAdapter

        '接続文字列MAKE：データベースのパスは実際に環境に合わせて変更すること
        CN = New System.Data.OleDb.OleDbConnection( _
         "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")

        CN.Open()                                   'データベース接続オープン
        Cmd = CN.CreateCommand()
        Dim SearchProduct1 As String = ""
        Dim SearchProduct2 As String = ""
        Dim strSQL As String = ""
        Dim FN As String = ""
        '検索条件がスペースを含む場合
        If InStr(txtProduct.Text, " ") > 0 Then
            ' Unlike DataDisp, the % wildcards are added here, so the parameters below pass these
            ' strings unchanged; the text is split at its first space in the same way.
            SearchProduct1 = "%" & Mid(txtProduct.Text, 1, InStr(txtProduct.Text, " ") - 1) & "%"
            SearchProduct2 = "%" & Mid(txtProduct.Text, InStr(txtProduct.Text, " ") + 1, Len(txtProduct.Text) - InStr(txtProduct.Text, " ")) & "%"
            If ChangePrdEst.rbnWsMove.Checked = True Then
                strSQL = "SELECT SaveCrossCalc.JAN_Code, " & _
                    "SaveCrossCalc.GEFlag, " & _
                      "SaveCrossCalc.Sales_Name, " & _
                      "SaveCrossCalc.Distribution_Company, " & _
                      "SaveCrossCalc.Manufacture_Company, " & _
                      "SaveCrossCalc.Comp_Name, " & _
                      "SaveCrossCalc.Standard, " & _
                      "SaveCrossCalc.Package, " & _
                     "Format(SaveCrossCalc.Pac_TotalNo, '#,##0') as Pac_TotalNo, " & _
                     "Format(SaveCrossCalc.EstPrice_01, '#,##0') as EstPrice_01, " & _
                      "Format(SaveCrossCalc.Ratio_01 * 100,'0.00') as Ratio_01, " & _
                       "SaveCrossCalc.WsName_01, " & _
                       "Format(SaveCrossCalc.EstPrice_02, '#,##0') as EstPrice_02, " & _
                      "Format(SaveCrossCalc.Ratio_02 * 100,'0.00') as Ratio_02, " & _
                       "SaveCrossCalc.WsName_02, " & _
                        "Format(SaveCrossCalc.EstPrice_03, '#,##0') as EstPrice_03, " & _
                       "Format(SaveCrossCalc.Ratio_03 * 100,'0.00') as Ratio_03, " & _
                       "SaveCrossCalc.WsName_03, " & _
                        "Format(SaveCrossCalc.EstPrice_04, '#,##0') as EstPrice_04, " & _
                       "Format(SaveCrossCalc.Ratio_04 * 100,'0.00') as Ratio_04, " & _
                       "SaveCrossCalc.WsName_04, " & _
                        "Format(SaveCrossCalc.EstPrice_05, '#,##0') as EstPrice_05, " & _
                       "Format(SaveCrossCalc.Ratio_05 * 100,'0.00') as Ratio_05, " & _
                       "SaveCrossCalc.WsName_05, " & _
                       "SaveCrossCalc.WsName_01 as WsN " & _
                    "FROM(SaveCrossCalc)"
                If rbnName.Checked = True Then
                    strSQL = strSQL & " WHERE (((SaveCrossCalc.CodeBook) Like ?)) And (((SaveCrossCalc.CodeBook) Like ?))" & _
                         " ORDER BY SaveCrossCalc.Sales_Name, SaveCrossCalc.Standard, SaveCrossCalc.Pac_TotalNo;"
                ElseIf rbnDisCom.Checked = True Then
                    strSQL = strSQL & " WHERE (((SaveCrossCalc.CodeBook) Like ?)) And (((SaveCrossCalc.CodeBook) Like ?))" & _
                         " ORDER BY SaveCrossCalc.Distribution_Company, SaveCrossCalc.Standard, SaveCrossCalc.Pac_TotalNo;"
                ElseIf rbnCompaund.Checked = True Then
                    strSQL = strSQL & " WHERE (((SaveCrossCalc.CodeBook) Like ?)) And (((SaveCrossCalc.CodeBook) Like ?))" & _
                         " ORDER BY SaveCrossCalc.Comp_Name, SaveCrossCalc.Standard, SaveCrossCalc.Pac_TotalNo;"
                End If
            End If
            If ChangePrdEst.rbnRankMove.Checked = True Then
                strSQL = "SELECT SaveCrossCalc.JAN_Code, SaveCrossCalc.GEFlag, " & _
                    "SaveCrossCalc.Sales_Name, " & _
                    "SaveCrossCalc.Distribution_Company, " & _
                    "SaveCrossCalc.Manufacture_Company, " & _
                    "SaveCrossCalc.Comp_Name, " & _
                    "SaveCrossCalc.Standard, " & _
                    "SaveCrossCalc.Package, " & _
                    "Format(SaveCrossCalc.Pac_TotalNo, '#,##0') as Pac_TotalNo, " & _
                    "Format(SaveCrossCalc.EstPrice_01, '#,##0') as EstPrice_01, " & _
                    "Format(SaveCrossCalc.Ratio_01 * 100,'0.00') as Ratio_01, " & _
                    "Format(SaveCrossCalc.Rank_01, '##') as Rank_01, " & _
                    "Format(SaveCrossCalc.EstPrice_02, '#,##0') as EstPrice_02, " & _
                    "Format(SaveCrossCalc.Ratio_02 * 100,'0.00') as Ratio_02, " & _
                    "Format(SaveCrossCalc.Rank_02, '##') as Rank_02, " & _
                    "Format(SaveCrossCalc.EstPrice_03, '#,##0') as EstPrice_03, " & _
                    "Format(SaveCrossCalc.Ratio_03 * 100,'0.00') as Ratio_03, " & _
                    "Format(SaveCrossCalc.Rank_03, '##') as Rank_03, " & _
                    "Format(SaveCrossCalc.EstPrice_04, '#,##0') as EstPrice_04, " & _
                    "Format(SaveCrossCalc.Ratio_04 * 100,'0.00') as Ratio_04, " & _
                    "Format(SaveCrossCalc.Rank_04, '##') as Rank_04, " & _
                    "Format(SaveCrossCalc.EstPrice_05, '#,##0') as EstPrice_05, " & _
                    "Format(SaveCrossCalc.Ratio_05 * 100,'0.00') as Ratio_05, " & _
                    "Format(SaveCrossCalc.Rank_05, '##') as Rank_05, " & _
                   "SaveCrossCalc.WsName_01 as WsN " & _
                    "FROM(SaveCrossCalc)"

                If rbnName.Checked = True Then
                    strSQL = strSQL & " WHERE(((SaveCrossCalc.CodeBook) Like ? And (SaveCrossCalc.CodeBook) Like ?))" & _
                         " ORDER BY SaveCrossCalc.Sales_Name, SaveCrossCalc.Standard, SaveCrossCalc.Pac_TotalNo;"
                ElseIf rbnDisCom.Checked = True Then
                    strSQL = strSQL & " WHERE(((SaveCrossCalc.CodeBook) Like ? And (SaveCrossCalc.CodeBook) Like ?))" & _
                         " ORDER BY SaveCrossCalc.Distribution_Company, SaveCrossCalc.Standard, SaveCrossCalc.Pac_TotalNo;"
                ElseIf rbnCompaund.Checked = True Then
                    strSQL = strSQL & " WHERE(((SaveCrossCalc.CodeBook) Like ? And (SaveCrossCalc.CodeBook) Like ?))" & _
                         " ORDER BY SaveCrossCalc.Comp_Name, SaveCrossCalc.Standard, SaveCrossCalc.Pac_TotalNo;"
                End If
            End If
        Else     'スペースを含まない場合
            SearchProduct1 = "%" & txtProduct.Text & "%"
            If ChangePrdEst.rbnWsMove.Checked = True Then
                strSQL = "SELECT SaveCrossCalc.JAN_Code, SaveCrossCalc.GEFlag, " & _
                    "SaveCrossCalc.Sales_Name, " & _
                    "SaveCrossCalc.Distribution_Company, " & _
                   "SaveCrossCalc.Manufacture_Company, " & _
                   "SaveCrossCalc.Comp_Name, " & _
                   "SaveCrossCalc.Standard, " & _
                   "SaveCrossCalc.Package, " & _
                   "Format(SaveCrossCalc.Pac_TotalNo, '#,##0') as Pac_TotalNo, " & _
                    "Format(SaveCrossCalc.EstPrice_01, '#,##0') as EstPrice_01, " & _
                   "Format(SaveCrossCalc.Ratio_01 * 100,'0.00') as Ratio_01, " & _
                   "SaveCrossCalc.WsName_01, " & _
                   "Format(SaveCrossCalc.EstPrice_02, '#,##0') as EstPrice_02, " & _
                   "Format(SaveCrossCalc.Ratio_02 * 100,'0.00') as Ratio_02, " & _
                   "SaveCrossCalc.WsName_02, " & _
                    "Format(SaveCrossCalc.EstPrice_03, '#,##0') as EstPrice_03, " & _
                   "Format(SaveCrossCalc.Ratio_03 * 100,'0.00') as Ratio_03, " & _
                   "SaveCrossCalc.WsName_03, " & _
                     "Format(SaveCrossCalc.EstPrice_04, '#,##0') as EstPrice_04, " & _
                   "Format(SaveCrossCalc.Ratio_04 * 100,'0.00') as Ratio_04, " & _
                   "SaveCrossCalc.WsName_04, " & _
                     "Format(SaveCrossCalc.EstPrice_05, '#,##0') as EstPrice_05, " & _
                   "Format(SaveCrossCalc.Ratio_05 * 100,'0.00') as Ratio_05, " & _
                   "SaveCrossCalc.WsName_05, SaveCrossCalc.WsName_01 as WsN " & _
                    "FROM(SaveCrossCalc)"
                If rbnName.Checked = True Then
                    strSQL = strSQL & " WHERE (((SaveCrossCalc.CodeBook) Like ?))" & _
                        " ORDER BY SaveCrossCalc.Sales_Name, SaveCrossCalc.Standard, SaveCrossCalc.Pac_TotalNo;"
                ElseIf rbnDisCom.Checked = True Then
                    strSQL = strSQL & " WHERE (((SaveCrossCalc.CodeBook) Like ?))" & _
                        " ORDER BY SaveCrossCalc.Distribution_Company, SaveCrossCalc.Standard, SaveCrossCalc.Pac_TotalNo;"
                ElseIf rbnCompaund.Checked = True Then
                    strSQL = strSQL & " WHERE (((SaveCrossCalc.CodeBook) Like ?))" & _
                        " ORDER BY SaveCrossCalc.Comp_Name, SaveCrossCalc.Standard, SaveCrossCalc.Pac_TotalNo;"

                End If
            End If
            If ChangePrdEst.rbnRankMove.Checked = True Then
                strSQL = "SELECT SaveCrossCalc.JAN_Code, SaveCrossCalc.GEFlag, " & _
                    "SaveCrossCalc.Sales_Name, " & _
                    "SaveCrossCalc.Distribution_Company, " & _
                    "SaveCrossCalc.Manufacture_Company, " & _
                    "SaveCrossCalc.Comp_Name, " & _
                    "SaveCrossCalc.Standard, " & _
                    "SaveCrossCalc.Package, " & _
                     "Format(SaveCrossCalc.Pac_TotalNo, '#,##0') as Pac_TotalNo, " & _
                     "Format(SaveCrossCalc.EstPrice_01, '#,##0') as EstPrice_01, " & _
                      "Format(SaveCrossCalc.Ratio_01 * 100,'0.00') as Ratio_01, " & _
                       "Format(SaveCrossCalc.Rank_01, '##') as Rank_01, " & _
                       "Format(SaveCrossCalc.EstPrice_02, '#,##0') as EstPrice_02, " & _
                      "Format(SaveCrossCalc.Ratio_02 * 100,'0.00') as Ratio_02, " & _
                        "Format(SaveCrossCalc.Rank_02, '##') as Rank_02, " & _
                        "Format(SaveCrossCalc.EstPrice_03, '#,##0') as EstPrice_03, " & _
                       "Format(SaveCrossCalc.Ratio_03 * 100,'0.00') as Ratio_03, " & _
                         "Format(SaveCrossCalc.Rank_03, '##') as Rank_03, " & _
                        "Format(SaveCrossCalc.EstPrice_04, '#,##0') as EstPrice_04, " & _
                       "Format(SaveCrossCalc.Ratio_04 * 100,'0.00') as Ratio_04, " & _
                         "Format(SaveCrossCalc.Rank_04, '##') as Rank_04, " & _
                        "Format(SaveCrossCalc.EstPrice_05, '#,##0') as EstPrice_05, " & _
                       "Format(SaveCrossCalc.Ratio_05 * 100,'0.00') as Ratio_05, " & _
                       "Format(SaveCrossCalc.Rank_05, '##') as Rank_05, " & _
                       "SaveCrossCalc.WsName_01 as WsN " & _
                    "FROM(SaveCrossCalc)"
                If rbnName.Checked = True Then
                    strSQL = strSQL & " WHERE(((SaveCrossCalc.CodeBook) Like ?))" & _
                        " ORDER BY SaveCrossCalc.Sales_Name, SaveCrossCalc.Standard, SaveCrossCalc.Pac_TotalNo;"
                ElseIf rbnDisCom.Checked = True Then
                    strSQL = strSQL & " WHERE(((SaveCrossCalc.CodeBook) Like ?))" & _
                        " ORDER BY SaveCrossCalc.Distribution_Company, SaveCrossCalc.Standard, SaveCrossCalc.Pac_TotalNo;"
                ElseIf rbnCompaund.Checked = True Then
                    strSQL = strSQL & " WHERE(((SaveCrossCalc.CodeBook) Like ?))" & _
                        " ORDER BY SaveCrossCalc.Comp_Name, SaveCrossCalc.Standard, SaveCrossCalc.Pac_TotalNo;"
                End If
            End If
        End If

        ' Parameters are again bound by position; the second exists only when the text holds a
        ' space, matching the second ? in the two-term queries.
        Dadp = New System.Data.OleDb.OleDbDataAdapter(strSQL, CN)
        Dadp.SelectCommand.Parameters.AddWithValue("@Product1", SearchProduct1)
        If InStr(txtProduct.Text, " ") > 0 Then
            Dadp.SelectCommand.Parameters.AddWithValue("@Product2", SearchProduct2)
        End If
        Dadp.Fill(Dset, "NewTBL")
        ' Workbook file format for SaveAs, set further down.
        Dim FileName_EX As Microsoft.Office.Interop.Excel.XlFileFormat
        FN = ""
        ' Starts a new Excel instance through late-bound COM; if an exception stops the method
        ' before its final Quit, the instance stays in xlsApp, and the form's close handlers then
        ' quit it.
        xlsApp = CreateObject("Excel.Application")
        'Excelのワークブックを取得
        xlsBook = xlsApp.Workbooks.Add()
        'ワークシートを取得
        xlsSheet = CType(xlsBook.Sheets("Sheet1"), Microsoft.Office.Interop.Excel.Worksheet)
        '読み込みだけならExcelを表示しない
        xlsBook.Application.Visible = False
        ' EXlineCount is the sheet row being written: 1 for the title, then 4 for the column
        ' titles, then one more per data row.
        Dim EXlineCount As Integer = 0
        Dim HeightCol1 As String
        HeightCol1 = "I"
        EXlineCount = EXlineCount + 1
        xlsSheet.Cells(EXlineCount, 1) = "見積集計結果"
        ' Row 2 carries the mode label: a fixed text in the first mode, or in rank mode the text
        ' DataDisp put in grid cell (2, 0), so a rank export is titled by the last search.
        If ChangePrdEst.rbnWsMove.Checked = True Then
            xlsSheet.Cells(EXlineCount + 1, 1) = "落札状況"
        End If
        If ChangePrdEst.rbnRankMove.Checked = True Then
            xlsSheet.Cells(EXlineCount + 1, 1) = dgvData(2, 0).Value

        End If
        ' 1 + 3 = 4, so the column titles go in row 4, leaving row 3 for the merged date labels.
        EXlineCount = EXlineCount + 3
        xlsSheet.Cells(EXlineCount, 1) = "JANコード"
        xlsSheet.Cells(EXlineCount, 2) = "GEフラグ"
        xlsSheet.Cells(EXlineCount, 3) = "品名"
        xlsSheet.Cells(EXlineCount, 4) = "一般名"
        xlsSheet.Cells(EXlineCount, 5) = "販売会社"
        xlsSheet.Cells(EXlineCount, 6) = "製造会社"
        xlsSheet.Cells(EXlineCount, 7) = "規格"
        xlsSheet.Cells(EXlineCount, 8) = "包装"
        xlsSheet.Cells(EXlineCount, 9) = "包装数"


        xlsSheet.Columns("A").ColumnWidth = 14
        xlsSheet.Columns("B").ColumnWidth = 5
        xlsSheet.Columns("C").ColumnWidth = 25
        xlsSheet.Columns("D").ColumnWidth = 20
        xlsSheet.Columns("E").ColumnWidth = 15
        xlsSheet.Columns("F").ColumnWidth = 15
        xlsSheet.Columns("G").ColumnWidth = 10
        xlsSheet.Columns("H").ColumnWidth = 10
        xlsSheet.Columns("I").ColumnWidth = 6
        xlsSheet.Columns("I").NumberFormatLocal = "#,###"

        'Excelの参照範囲を取得してセルを結合する

        FN = "A" & (EXlineCount - 1).ToString & ":I" & (EXlineCount - 1).ToString
        ' Merges A3:I3 above the product titles, so row 3 is one blank block across the fixed part
        ' and only the date groups carry labels there.
        xlsSheet.Range(FN).MergeCells = True

        ' Date group n takes three columns starting at column 10 + 3(n-1): J–L, M–O, P–R, S–U,
        ' V–X. HeightCol1 ends as the last column of the last group written, or I, the last product
        ' column, when no date is checked, and is used for centring and borders.
        If CodeCount >= 1 Then
            ' Row 3 holds the date label merged over the group's three columns and row 4 the
            ' column titles under it; each later group repeats this pattern three columns further
            ' right.
            FN = "J" & (EXlineCount - 1).ToString & ":L" & (EXlineCount - 1).ToString
            xlsSheet.Range(FN).MergeCells = True
            xlsSheet.Cells(EXlineCount - 1, 10) = CodeData(1)
            xlsSheet.Cells(EXlineCount, 10) = "見積価"
            xlsSheet.Cells(EXlineCount, 11) = "値引率"

            xlsSheet.Columns("J").ColumnWidth = 8
            xlsSheet.Columns("K").ColumnWidth = 6
            xlsSheet.Columns("J").NumberFormatLocal = "#,##"
            xlsSheet.Columns("K").NumberFormatLocal = "0.00"
            ' The third column's title, width and number format follow the mode, as in the grid.
            If ChangePrdEst.rbnWsMove.Checked = True Then
                xlsSheet.Cells(EXlineCount, 12) = "落札卸"
                xlsSheet.Columns("L").ColumnWidth = 10
            End If
            If ChangePrdEst.rbnRankMove.Checked = True Then
                xlsSheet.Cells(EXlineCount, 12) = "順"
                xlsSheet.Columns("L").ColumnWidth = 3
                xlsSheet.Columns("L").NumberFormatLocal = "##"
            End If
            HeightCol1 = "L"
        End If

        If CodeCount >= 2 Then
            FN = "M" & (EXlineCount - 1).ToString & ":O" & (EXlineCount - 1).ToString
            xlsSheet.Range(FN).MergeCells = True
            xlsSheet.Cells(EXlineCount - 1, 13) = CodeData(2)
            xlsSheet.Cells(EXlineCount, 13) = "見積価"
            xlsSheet.Cells(EXlineCount, 14) = "値引率"

            xlsSheet.Columns("M").ColumnWidth = 8
            xlsSheet.Columns("N").ColumnWidth = 6
            xlsSheet.Columns("M").NumberFormatLocal = "#,##"
            xlsSheet.Columns("N").NumberFormatLocal = "0.00"
            If ChangePrdEst.rbnWsMove.Checked = True Then
                xlsSheet.Cells(EXlineCount, 15) = "落札卸"
                xlsSheet.Columns("O").ColumnWidth = 10
            End If
            If ChangePrdEst.rbnRankMove.Checked = True Then
                xlsSheet.Cells(EXlineCount, 15) = "順"
                xlsSheet.Columns("O").ColumnWidth = 3
                xlsSheet.Columns("O").NumberFormatLocal = "##"
            End If
            HeightCol1 = "O"

        End If

        If CodeCount >= 3 Then
            FN = "P" & (EXlineCount - 1).ToString & ":R" & (EXlineCount - 1).ToString
            xlsSheet.Range(FN).MergeCells = True
            xlsSheet.Cells(EXlineCount - 1, 16) = CodeData(3)
            xlsSheet.Cells(EXlineCount, 16) = "見積価"
            xlsSheet.Cells(EXlineCount, 17) = "値引率"

            xlsSheet.Columns("P").ColumnWidth = 8
            xlsSheet.Columns("Q").ColumnWidth = 6
            xlsSheet.Columns("P").NumberFormatLocal = "#,##"
            xlsSheet.Columns("Q").NumberFormatLocal = "0.00"
            If ChangePrdEst.rbnWsMove.Checked = True Then
                xlsSheet.Cells(EXlineCount, 18) = "落札卸"
                xlsSheet.Columns("R").ColumnWidth = 10
            End If
            If ChangePrdEst.rbnRankMove.Checked = True Then
                xlsSheet.Cells(EXlineCount, 18) = "順"
                xlsSheet.Columns("R").ColumnWidth = 3
                xlsSheet.Columns("R").NumberFormatLocal = "##"
            End If
            HeightCol1 = "R"

        End If

        If CodeCount >= 4 Then
            FN = "S" & (EXlineCount - 1).ToString & ":U" & (EXlineCount - 1).ToString
            xlsSheet.Range(FN).MergeCells = True
            xlsSheet.Cells(EXlineCount - 1, 19) = CodeData(4)
            xlsSheet.Cells(EXlineCount, 19) = "見積価"
            xlsSheet.Cells(EXlineCount, 20) = "値引率"

            xlsSheet.Columns("S").ColumnWidth = 8
            xlsSheet.Columns("T").ColumnWidth = 6
            xlsSheet.Columns("S").NumberFormatLocal = "#,##"
            xlsSheet.Columns("T").NumberFormatLocal = "0.00"
            If ChangePrdEst.rbnWsMove.Checked = True Then
                xlsSheet.Cells(EXlineCount, 21) = "落札卸"
                xlsSheet.Columns("U").ColumnWidth = 10
            End If
            If ChangePrdEst.rbnRankMove.Checked = True Then
                xlsSheet.Cells(EXlineCount, 21) = "順"
                xlsSheet.Columns("U").ColumnWidth = 3
                xlsSheet.Columns("U").NumberFormatLocal = "##"
            End If
            HeightCol1 = "U"

        End If
        ' CodeCount can't exceed 5, so = 5 here and >= 5 in the row loop select the same case.
        If CodeCount = 5 Then
            FN = "V" & (EXlineCount - 1).ToString & ":X" & (EXlineCount - 1).ToString
            xlsSheet.Range(FN).MergeCells = True
            xlsSheet.Cells(EXlineCount - 1, 22) = CodeData(5)
            xlsSheet.Cells(EXlineCount, 22) = "見積価"
            xlsSheet.Cells(EXlineCount, 23) = "値引率"

            xlsSheet.Columns("V").ColumnWidth = 8
            xlsSheet.Columns("W").ColumnWidth = 6
            xlsSheet.Columns("V").NumberFormatLocal = "#,##"
            xlsSheet.Columns("W").NumberFormatLocal = "0.00"
            If ChangePrdEst.rbnWsMove.Checked = True Then
                xlsSheet.Cells(EXlineCount, 24) = "落札卸"
                xlsSheet.Columns("X").ColumnWidth = 10
            End If
            If ChangePrdEst.rbnRankMove.Checked = True Then
                xlsSheet.Cells(EXlineCount, 24) = "順"
                xlsSheet.Columns("X").ColumnWidth = 3
                xlsSheet.Columns("X").NumberFormatLocal = "##"
            End If
            HeightCol1 = "X"
        End If


        ' Centres the label and title rows from column A to the last group's last column; with
        ' CodeCount 2 this is A3:O4, and with no date ticked it is A3:I4.
        FN = "A" & (EXlineCount - 1).ToString & ":" & HeightCol1 & (EXlineCount).ToString
        'Excelの参照範囲を取得してセルの中央に配置する
        xlsSheet.Range(FN).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlVAlign.xlVAlignCenter
        'ProgressBarの表示範囲を読み込み件数でセット
        pgbCreate.Maximum = Dset.Tables(0).Rows.Count

        ' Each result row goes to the next sheet row, in the query's ORDER BY order.
        If Dset.Tables(0).Rows.Count > 0 Then
            Dim row As DataRow
            For Each row In Dset.Tables(0).Rows
                EXlineCount = EXlineCount + 1

                ' The bar's Maximum is the row count, but EXlineCount is the sheet row, 5 for the
                ' first data row, so the value is clamped; with 3 rows the bar is already full on
                ' the first row.
                If EXlineCount > pgbCreate.Maximum Then
                    pgbCreate.Value = pgbCreate.Maximum
                Else
                    pgbCreate.Value = EXlineCount
                End If

                ' The leading apostrophe makes Excel store the JAN code as text, so it is not
                ' turned into a number and keeps any leading zeros.
                xlsSheet.Cells(EXlineCount, 1) = "'" & row("JAN_Code")
                xlsSheet.Cells(EXlineCount, 2) = row("GEFlag")
                xlsSheet.Cells(EXlineCount, 3) = row("Sales_Name")
                xlsSheet.Cells(EXlineCount, 4) = row("Comp_Name")
                xlsSheet.Cells(EXlineCount, 5) = row("Distribution_Company")
                xlsSheet.Cells(EXlineCount, 6) = row("Manufacture_Company")
                xlsSheet.Cells(EXlineCount, 7) = row("Standard")
                xlsSheet.Cells(EXlineCount, 8) = row("Package")
                xlsSheet.Cells(EXlineCount, 9) = row("Pac_TotalNo")

                ' Only columns A to F are tinted, the same six product columns the grid colours
                ' for NP and NPC.
                If row("GEFlag").ToString() = "NP" Then
                    xlsSheet.Range(xlsSheet.Cells(EXlineCount, 1), xlsSheet.Cells(EXlineCount, 6)).Interior.Color = Color.LightGreen
                End If
                If row("GEFlag").ToString() = "NPC" Then
                    xlsSheet.Range(xlsSheet.Cells(EXlineCount, 1), xlsSheet.Cells(EXlineCount, 6)).Interior.Color = Color.LightPink
                End If

                ' Group n fills columns 10 + 3(n-1) to 12 + 3(n-1) with EstPrice_0n, Ratio_0n and,
                ' by mode, WsName_0n or Rank_0n; groups beyond CodeCount are left empty even
                ' though the query returned them.
                If CodeCount >= 1 Then
                    xlsSheet.Cells(EXlineCount, 10) = row("EstPrice_01")
                    xlsSheet.Cells(EXlineCount, 11) = row("Ratio_01")
                    If ChangePrdEst.rbnWsMove.Checked = True Then
                        xlsSheet.Cells(EXlineCount, 12) = row("WsName_01")
                    End If
                    If ChangePrdEst.rbnRankMove.Checked = True Then
                        xlsSheet.Cells(EXlineCount, 12) = row("Rank_01")
                        ' The rank is tested for DBNull first because a null can't be compared
                        ' with 1 or 2. Rank 1 shades the group's three cells pink and rank 2 light
                        ' blue, and other ranks stay uncoloured. The rank arrives as text from
                        ' Format, so the comparison with a number relies on VB's implicit
                        ' conversion.
                        If IsDBNull(row("Rank_01")) = False Then
                            FN = "J" & EXlineCount.ToString & ":L" & EXlineCount.ToString
                            If row("Rank_01") = 1 Then
                                xlsSheet.Range(FN).Interior.Color = Color.Pink
                            ElseIf row("Rank_01") = 2 Then
                                xlsSheet.Range(FN).Interior.Color = Color.LightBlue
                            End If
                        End If
                    End If
                End If
                If CodeCount >= 2 Then
                    xlsSheet.Cells(EXlineCount, 13) = row("EstPrice_02")
                    xlsSheet.Cells(EXlineCount, 14) = row("Ratio_02")
                    If ChangePrdEst.rbnWsMove.Checked = True Then
                        xlsSheet.Cells(EXlineCount, 15) = row("WsName_02")
                    End If
                    If ChangePrdEst.rbnRankMove.Checked = True Then
                        xlsSheet.Cells(EXlineCount, 15) = row("Rank_02")
                        If IsDBNull(row("Rank_02")) = False Then
                            FN = "M" & EXlineCount.ToString & ":O" & EXlineCount.ToString
                            If row("Rank_02") = 1 Then
                                xlsSheet.Range(FN).Interior.Color = Color.Pink
                            ElseIf row("Rank_02") = 2 Then
                                xlsSheet.Range(FN).Interior.Color = Color.LightBlue
                            End If
                        End If
                    End If
                End If
                If CodeCount >= 3 Then
                    xlsSheet.Cells(EXlineCount, 16) = row("EstPrice_03")
                    xlsSheet.Cells(EXlineCount, 17) = row("Ratio_03")
                    If ChangePrdEst.rbnWsMove.Checked = True Then
                        xlsSheet.Cells(EXlineCount, 18) = row("WsName_03")
                    End If
                    If ChangePrdEst.rbnRankMove.Checked = True Then
                        xlsSheet.Cells(EXlineCount, 18) = row("Rank_03")
                        If IsDBNull(row("Rank_03")) = False Then
                            FN = "P" & EXlineCount.ToString & ":R" & EXlineCount.ToString
                            If row("Rank_03") = 1 Then
                                xlsSheet.Range(FN).Interior.Color = Color.Pink
                            ElseIf row("Rank_03") = 2 Then
                                xlsSheet.Range(FN).Interior.Color = Color.LightBlue
                            End If
                        End If
                    End If
                End If
                If CodeCount >= 4 Then
                    xlsSheet.Cells(EXlineCount, 19) = row("EstPrice_04")
                    xlsSheet.Cells(EXlineCount, 20) = row("Ratio_04")
                    If ChangePrdEst.rbnWsMove.Checked = True Then
                        xlsSheet.Cells(EXlineCount, 21) = row("WsName_04")
                    End If
                    If ChangePrdEst.rbnRankMove.Checked = True Then
                        xlsSheet.Cells(EXlineCount, 21) = row("Rank_04")
                        If IsDBNull(row("Rank_04")) = False Then
                            FN = "S" & EXlineCount.ToString & ":U" & EXlineCount.ToString
                            If row("Rank_04") = 1 Then
                                xlsSheet.Range(FN).Interior.Color = Color.Pink
                            ElseIf row("Rank_04") = 2 Then
                                xlsSheet.Range(FN).Interior.Color = Color.LightBlue
                            End If
                        End If
                    End If
                End If
                If CodeCount >= 5 Then
                    xlsSheet.Cells(EXlineCount, 22) = row("EstPrice_05")
                    xlsSheet.Cells(EXlineCount, 23) = row("Ratio_05")
                    If ChangePrdEst.rbnWsMove.Checked = True Then
                        xlsSheet.Cells(EXlineCount, 24) = row("WsName_05")
                    End If
                    If ChangePrdEst.rbnRankMove.Checked = True Then
                        xlsSheet.Cells(EXlineCount, 24) = row("Rank_05")
                        If IsDBNull(row("Rank_05")) = False Then
                            FN = "V" & EXlineCount.ToString & ":X" & EXlineCount.ToString
                            If row("Rank_05") = 1 Then
                                xlsSheet.Range(FN).Interior.Color = Color.Pink
                            ElseIf row("Rank_05") = 2 Then
                                xlsSheet.Range(FN).Interior.Color = Color.LightBlue
                            End If
                        End If
                    End If
                End If
                ' Repeats the clamped progress update with the same sheet row, kept in the
                ' PgbCounter field.
                PgbCounter = EXlineCount

                If PgbCounter > pgbCreate.Maximum Then
                    pgbCreate.Value = pgbCreate.Maximum
                Else
                    pgbCreate.Value = PgbCounter
                End If
            Next
        End If
        '罫線の設定
        HeightCol1 = "A3:" & HeightCol1 & EXlineCount.ToString

        ' Draws continuous borders over the whole table from row 3; with CodeCount 2 and 10 data
        ' rows the range is A3:O14, and with no rows it is A3:O4. The Range and Borders objects
        ' are kept in variables so they can be released explicitly below.
        Dim rng As Microsoft.Office.Interop.Excel.Range = xlsSheet.Range(HeightCol1)
        Dim borders As Microsoft.Office.Interop.Excel.Borders = rng.Borders
        borders.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
        ' Set to full once the sheet is finished, which also covers an empty result.
        pgbCreate.Value = pgbCreate.Maximum

        'DataSet及びアダプタの解放(Close)  データベースの切断
        Dset.Dispose()
        Dadp.Dispose()
        ' The database is closed before saving, since every row is already on the sheet.
        CN.Close()

        FileName_EX = Microsoft.Office.Interop.Excel.XlFileFormat.xlOpenXMLWorkbook    'ファイル形式の設定
        ' With alerts off, SaveAs replaces an existing file of the same name without asking;
        ' alerts are switched back on before Quit.
        xlsApp.DisplayAlerts = False '上書き保存時の確認メッセージを非表示にする
        ' The file name follows the mode: a fixed name, or the rank-mode title from grid cell (2,
        ' 0), so two exports with the same title write to the same file.
        If ChangePrdEst.rbnWsMove.Checked = True Then
            FN = "落札状況"
        End If
        If ChangePrdEst.rbnRankMove.Checked = True Then
            FN = dgvData(2, 0).Value
        End If
        '名前を付けてExcelファイルへ保存
        xlsBook.SaveAs(FilePathEX & "\" & FN, FileName_EX)
        ' COM objects are released from the innermost outward: borders, range and sheet, then the
        ' workbook after it is closed, then Excel itself after Quit.
        System.Runtime.InteropServices.Marshal.ReleaseComObject(borders)
        System.Runtime.InteropServices.Marshal.ReleaseComObject(rng)
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlsSheet)
        'ワークブックを閉じる
        xlsBook.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlsBook)

        xlsApp.DisplayAlerts = True
        xlsApp.Quit()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlsApp)
        ' Clearing the field tells the close handlers that no Excel instance is left to quit.
        xlsApp = Nothing
    End Sub

    ''' <summary>
    ''' Passes the relative path of the help PDF to HelpStart; the path is resolved against the
    ''' current working folder, and the returned process is not used further.
    ''' </summary>
    Private Sub btnHelp_Click(sender As System.Object, e As System.EventArgs) Handles btnHelp.Click

        Dim p As System.Diagnostics.Process
        '処理するPDFファイル名は ".\Help" - カレントフォルダ下のHelpフォルダ内のH17.pdfファイル
        p = HelpStart(".\Help\H17.pdf")
        '関連付けされたPDFビューワでPDFファイルが開く
    End Sub

    Private Sub btnHelp_MouseHover(sender As Object, e As System.EventArgs) Handles btnHelp.MouseHover
        lblExplanation.Text = "このページのヘルプを表示します。"
    End Sub

    Private Sub btnHelp_MouseLeave(sender As Object, e As System.EventArgs) Handles btnHelp.MouseLeave
        lblExplanation.Text = ""
    End Sub

    ''' <summary>
    ''' Unbinds the grid before closing the form.
    ''' </summary>
    Private Sub btnBack_Click(sender As System.Object, e As System.EventArgs) Handles btnBack.Click
        dgvData.DataSource = Nothing
        Me.Close()
    End Sub

    Private Sub btnBack_MouseHover(sender As Object, e As System.EventArgs) Handles btnBack.MouseHover
        lblExplanation.Text = "ページをクローズします。"
    End Sub

    Private Sub btnBack_MouseLeave(sender As Object, e As System.EventArgs) Handles btnBack.MouseLeave
        lblExplanation.Text = ""
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then runs ExcelOut with the search, export and back buttons disabled
    ''' so none can be clicked again mid-export, and restores them afterwards.
    ''' </summary>
    Private Sub btnExcelOut_Click(sender As Object, e As System.EventArgs) Handles btnExcelOut.Click
        If MsgBox("Excelファイルを作成しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = vbNo Then
            Exit Sub
        End If
        ' The hint label is hidden during export so the progress label takes its place.
        pgbCreate.Visible = True
        lblProgress.Visible = True
        lblProgress.Text = "Excel出力 進行状況"
        lblExplanation.Visible = False

        btnSearch.Enabled = False
        btnExcelOut.Enabled = False
        btnBack.Enabled = False

        ' Runs on the UI thread and returns only after the workbook is saved and Excel has quit;
        ' an exception here skips the message and the restore steps below.
        ExcelOut()

        MsgBox("ファイル作成終了しました。")



        ' Resets the bar for the next export and re-enables all three buttons.
        pgbCreate.Value = 0
        pgbCreate.Visible = False
        lblProgress.Visible = False
        lblExplanation.Visible = True

        btnSearch.Enabled = True
        btnExcelOut.Enabled = True
        btnBack.Enabled = True


    End Sub

    Private Sub btnExcelOut_MouseHover(sender As Object, e As System.EventArgs) Handles btnExcelOut.MouseHover
        lblExplanation.Text = "検索結果をExcel出力します。"
    End Sub

    Private Sub btnExcelOut_MouseLeave(sender As Object, e As System.EventArgs) Handles btnExcelOut.MouseLeave
        lblExplanation.Text = ""
    End Sub
End Class
