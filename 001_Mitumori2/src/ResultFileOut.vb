' Exports the estimate results stored in a local Access database to Excel workbooks, behind a form
' with three export buttons. On load the form copies the last aggregation date from StartPage and,
' when results exist, fills up to ten wholesaler slots, each a pair of labels: one with the code
' and name, one with an output file name. CreateEXCELFile1 writes one comparison sheet with a
' three-column block for each filled slot. CreateEXCELFile2 writes a single-price sheet for one
' wholesaler, for all rank-1 rows with the wholesaler name ("PRD"), or for rank-1 rows without a
' filter ("Co"). Both exporters start their own Excel instance in the shared xlsApp, xlsBook and
' xlsSheet fields, save into FilePathEX and release everything in a Finally block. So the close
' handlers find Excel still referenced only when an export failed before that block.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Data.OleDb


Public Class ResultFileOut

    ''' <summary>
    ''' Excel instance, workbook and sheet of the export in progress. Each Create method assigns all
    ''' three afresh and, after quitting, sets xlsApp back to Nothing, which is what the close
    ''' handlers test.
    ''' </summary>
    Private xlsApp As Excel.Application
    Private xlsBook As Excel.Workbook
    Private xlsSheet As Excel.Worksheet
    ''' <summary>
    ''' Progress offset shared by the exporters. CreateEXCELFile1 overwrites it with the current
    ''' sheet row, while CreateEXCELFile2 adds its last row after each file. During one click of
    ''' btnCreateFile2, later files therefore start their bar from the rows earlier files wrote.
    ''' Every click handler resets it to zero first.
    ''' </summary>
    Private PgbCounter As Integer = 0
    ''' <summary>
    ''' Output folder for every workbook; the caller's file name is appended after a backslash.
    ''' Nothing in this class creates the folder, so SaveAs needs it to exist beforehand.
    ''' </summary>
    Private FilePathEX As String = "c:\Mitumori2\集計結果"

    ''' <summary>
    ''' Quits an Excel instance that is still referenced when the form is disposed. xlsApp is
    ''' non-Nothing here only if an export threw between CreateObject and its Finally block, for
    ''' example while filling cells; a finished export has already set it to Nothing.
    ''' </summary>
    Private Sub ResultFileOut_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed

        If Not (xlsApp Is Nothing) Then
            xlsApp.Quit()

        End If

        xlsBook = Nothing
        xlsSheet = Nothing

    End Sub


    ''' <summary>
    ''' Same cleanup when the user closes the page, so a stray Excel process from a failed export is
    ''' told to quit before disposal.
    ''' </summary>
    Private Sub ResultFileOut_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If Not (xlsApp Is Nothing) Then
            xlsApp.Quit()

        End If

        xlsBook = Nothing
        xlsSheet = Nothing

    End Sub

    ''' <summary>
    ''' LblClear runs before the branch so every slot label starts empty; slots WsPhNameLoad leaves
    ''' untouched stay "", and every export routine skips them through its &lt;&gt; "" tests.
    ''' </summary>
    Private Sub ResultFileOut_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'フォームサイズ確定、画面にフィットさせる ーーー （１）
        Me.ClientSize = New System.Drawing.Size(750, 450)

        lblExplanation.Text = ""            'ボタン説明文クリア

        ' The date text is later sliced by character position for file names and the sheet
        ' heading, so its layout matters to everything below.
        lblCalcDate.Text = StartPage.lblCalcDate.Text   '最終集計日

        Call LblClear()                          '表示対象データクリア

        ' Compares against the literal message StartPage shows when no aggregation has run. Any
        ' other text counts as a date, all three export buttons are enabled, and the slots are
        ' loaded.
        If lblCalcDate.Text = "集計していません。" Then
            btnCreateFile1.Enabled = False
            btnCreateFile2.Enabled = False
            btnCreateFile3.Enabled = False
            lblCaution.Visible = True
            lblCaution.Text = "集計結果がないので出力できません。"
            lblGuide.Visible = False
        Else
            btnCreateFile1.Enabled = True
            btnCreateFile2.Enabled = True
            btnCreateFile3.Enabled = True
            lblCaution.Visible = False
            lblGuide.Text = "これらのファイルを「見積結果」フォルダに出力します。"
            lblGuide.Visible = True
            'WS店舗コード、名称の設定
            Call WsPhNameLoad()
            ' Joins characters 1-4, 6-7 and 9-10 of the date label, dropping the separators at
            ' positions 5 and 8. A label laid out as yyyy/mm/dd thus becomes a yyyymmdd suffix
            ' before .xlsx; the same slicing produces the product list name below.
            lblEstResultList.Text = "見積結果_" + _
                                     Mid(lblCalcDate.Text, 1, 4) + _
                                     Mid(lblCalcDate.Text, 6, 2) + _
                                     Mid(lblCalcDate.Text, 9, 2) + ".xlsx"
            lblEstResultProduct.Text = "落札品目一覧_" + _
                                       Mid(lblCalcDate.Text, 1, 4) + _
                                       Mid(lblCalcDate.Text, 6, 2) + _
                                       Mid(lblCalcDate.Text, 9, 2) + ".xlsx"
        End If

    End Sub

    ''' <summary>
    ''' Exports the full comparison workbook with every filled wholesaler side by side, under the
    ''' file name Load put in lblEstResultList.
    ''' </summary>
    Private Sub btnCreateFile1_Click(sender As Object, e As EventArgs) Handles btnCreateFile1.Click

        If MsgBox("集計結果 書出しを実行しますか？", _
                  MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.No Then

            Exit Sub

        End If

        ' All export buttons and Back are disabled while Excel works on the UI thread, so a second
        ' export or a close cannot start midway. The Finally block re-enables them even when the
        ' export throws, and the exception still continues upward.
        btnCreateFile1.Enabled = False
        btnCreateFile2.Enabled = False
        btnCreateFile3.Enabled = False
        btnBack.Enabled = False

        PgbCounter = 0

        Try
        Call CreateEXCELFile1(lblEstResultList.Text)

        ' Once the export returns, the bar is forced full while the message box is open, then
        ' cleared so the next export starts from empty.
        pgbCreate.Value = pgbCreate.Maximum
        MsgBox("ファイル作成、終了しました。")
        pgbCreate.Value = 0

        Finally
        btnCreateFile1.Enabled = True
        btnCreateFile2.Enabled = True
        btnCreateFile3.Enabled = True
        btnBack.Enabled = True
        End Try


    End Sub

    ''' <summary>
    ''' Each hover/leave pair shows and clears a one-line description of the button in
    ''' lblExplanation; the handlers below follow the same pattern.
    ''' </summary>
    Private Sub btnCreateFile1_MouseHover(sender As Object, e As EventArgs) Handles btnCreateFile1.MouseHover
        lblExplanation.Text = "本部向け 見積集計結果をExcelファイルに出力します。"
    End Sub

    Private Sub btnCreateFile1_MouseLeave(sender As Object, e As EventArgs) Handles btnCreateFile1.MouseLeave
        lblExplanation.Text = ""                                            'ボタン説明文クリア
    End Sub

    ''' <summary>
    ''' Exports one workbook of all rank-1 items with their winning wholesaler, by passing the "PRD"
    ''' mode and the product list file name built in Load.
    ''' </summary>
    Private Sub btnCreateFile3_Click(sender As Object, e As EventArgs) Handles btnCreateFile3.Click

        If MsgBox("集計結果 書出しを実行しますか？", _
                  MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.No Then

            Exit Sub

        End If

        btnCreateFile1.Enabled = False
        btnCreateFile2.Enabled = False
        btnCreateFile3.Enabled = False
        btnBack.Enabled = False

        PgbCounter = 0

        Try
        Call CreateEXCELFile2("PRD", lblEstResultProduct.Text)

        pgbCreate.Value = pgbCreate.Maximum
        MsgBox("ファイル作成、終了しました。")
        pgbCreate.Value = 0

        Finally
        btnCreateFile1.Enabled = True
        btnCreateFile2.Enabled = True
        btnCreateFile3.Enabled = True
        btnBack.Enabled = True
        End Try


    End Sub
    Private Sub btnCreateFile3_MouseHover(sender As Object, e As EventArgs) Handles btnCreateFile3.MouseHover
        lblExplanation.Text = "本部向け 落札結果をExcelファイルに出力します。"
    End Sub

    Private Sub btnCreateFile3_MouseLeave(sender As Object, e As EventArgs) Handles btnCreateFile3.MouseLeave
        lblExplanation.Text = ""                                            'ボタン説明文クリア

    End Sub

    ''' <summary>
    ''' Writes one workbook per filled slot, in slot order 01 to 10. Each CreateEXCELFile2 call
    ''' starts and quits its own Excel instance, so a failure stops the remaining slots, and the
    ''' Finally below still re-enables the buttons.
    ''' </summary>
    Private Sub btnCreateFile2_Click(sender As Object, e As EventArgs) Handles btnCreateFile2.Click

        If MsgBox("集計結果 書出しを実行しますか？", _
                  MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.No Then

            Exit Sub

        End If

        btnCreateFile1.Enabled = False
        btnCreateFile2.Enabled = False
        btnCreateFile3.Enabled = False
        btnBack.Enabled = False

        ' Starts accumulation at zero. CreateEXCELFile2 then adds each file's last row, which
        ' offsets the progress of the following files.
        PgbCounter = 0

        Try
        ' The code label holds "code name" and is passed as WsCode, from which CreateEXCELFile2
        ' takes the first five characters for its query. The matching name label holds the file
        ' name. An empty code label means WsPhNameLoad did not fill the slot.
        If lblCode_WS01.Text <> "" Then
            Call CreateEXCELFile2(lblCode_WS01.Text, lblWSName_01.Text)
        End If
        If lblCode_WS02.Text <> "" Then
            Call CreateEXCELFile2(lblCode_WS02.Text, lblWSName_02.Text)
        End If
        If lblCode_WS03.Text <> "" Then
            Call CreateEXCELFile2(lblCode_WS03.Text, lblWSName_03.Text)
        End If
        If lblCode_WS04.Text <> "" Then
            Call CreateEXCELFile2(lblCode_WS04.Text, lblWSName_04.Text)
        End If
        If lblCode_WS05.Text <> "" Then
            Call CreateEXCELFile2(lblCode_WS05.Text, lblWSName_05.Text)
        End If
        If lblCode_WS06.Text <> "" Then
            Call CreateEXCELFile2(lblCode_WS06.Text, lblWSName_06.Text)
        End If
        If lblCode_WS07.Text <> "" Then
            Call CreateEXCELFile2(lblCode_WS07.Text, lblWSName_07.Text)
        End If
        If lblCode_WS08.Text <> "" Then
            Call CreateEXCELFile2(lblCode_WS08.Text, lblWSName_08.Text)
        End If
        If lblCode_WS09.Text <> "" Then
            Call CreateEXCELFile2(lblCode_WS09.Text, lblWSName_09.Text)
        End If
        If lblCode_WS10.Text <> "" Then
            Call CreateEXCELFile2(lblCode_WS10.Text, lblWSName_10.Text)
        End If

        pgbCreate.Value = pgbCreate.Maximum
        MsgBox("ファイル作成、終了しました。")
        pgbCreate.Value = 0

        Finally
        btnCreateFile1.Enabled = True
        btnCreateFile2.Enabled = True
        btnCreateFile3.Enabled = True
        btnBack.Enabled = True
        End Try


    End Sub

    Private Sub btnCreateFile2_MouseHover(sender As Object, e As EventArgs) Handles btnCreateFile2.MouseHover
        lblExplanation.Text = "卸への見積結果をExcelファイルに出力します。"
    End Sub

    Private Sub btnCreateFile2_MouseLeave(sender As Object, e As EventArgs) Handles btnCreateFile2.MouseLeave
        lblExplanation.Text = ""                                            'ボタン説明文クリア

    End Sub

    ''' <summary>
    ''' Reads every EstimateCalc row, each carrying ten triples of estimate price, rank and ratio,
    ''' and writes them to one sheet. Columns A to K hold item data, and each filled slot k gets
    ''' columns 12+3(k-1) through 14+3(k-1). The WsName parameter is the output file name, not a
    ''' wholesaler name.
    ''' </summary>
    Private Sub CreateEXCELFile1(WsName As String)
        Dim cnn As OleDbConnection
        Dim cmd As OleDbCommand
        Dim adp As OleDbDataAdapter
        Dim SQL As String = ""
        Dim ds As New DataSet
        Dim dr As DataRow

        Dim ExcelFormat As XlFileFormat

        Dim i As Integer
        Dim cellrange As String
        Dim strSheetNm As String = ""

        Dim cell As Range
        Dim border As Borders


        adp = New OleDbDataAdapter

        cnn = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")

        cnn.Open()
        cmd = cnn.CreateCommand

        ' The ORDER BY on sales name, distribution company and pack count fixes the row order of
        ' the sheet.
        SQL = "SELECT EstimateCalc.JAN_Code, EstimateCalc.GEFlag, EstimateCalc.Sales_Name, " _
             & "EstimateCalc.Comp_Name, EstimateCalc.Distribution_Company, " _
             & "EstimateCalc.Manufacture_Company, EstimateCalc.Standard, EstimateCalc.Package, " _
             & "EstimateCalc.NHI, EstimateCalc.Pac_TotalNo, EstimateCalc.TTNHI, " _
             & "EstimateCalc.EstPrice_01, EstimateCalc.Rank_01, EstimateCalc.Ratio_01, " _
             & "EstimateCalc.EstPrice_02, EstimateCalc.Rank_02, EstimateCalc.Ratio_02, " _
             & "EstimateCalc.EstPrice_03, EstimateCalc.Rank_03, EstimateCalc.Ratio_03, " _
             & "EstimateCalc.EstPrice_04, EstimateCalc.Rank_04, EstimateCalc.Ratio_04, " _
             & "EstimateCalc.EstPrice_05, EstimateCalc.Rank_05, EstimateCalc.Ratio_05, " _
             & "EstimateCalc.EstPrice_06, EstimateCalc.Rank_06, EstimateCalc.Ratio_06, " _
             & "EstimateCalc.EstPrice_07, EstimateCalc.Rank_07, EstimateCalc.Ratio_07, " _
             & "EstimateCalc.EstPrice_08, EstimateCalc.Rank_08, EstimateCalc.Ratio_08, " _
             & "EstimateCalc.EstPrice_09, EstimateCalc.Rank_09, EstimateCalc.Ratio_09, " _
             & "EstimateCalc.EstPrice_10, EstimateCalc.Rank_10, EstimateCalc.Ratio_10 " _
             & "FROM(EstimateCalc) ORDER BY EstimateCalc.Sales_Name, " _
             & "EstimateCalc.Distribution_Company, EstimateCalc.Pac_TotalNo;"

        adp = New OleDbDataAdapter(SQL, cnn)
        adp.Fill(ds, "NewTBL")

        ' Maximum is the data row count, but the loop reports the sheet row, which runs four ahead
        ' of the data index; hence the clamp inside the loop.
        pgbCreate.Maximum = ds.Tables(0).Rows.Count

        cellrange = ""                                                         'セル範囲クリア

        ' Late-bound CreateObject starts a separate Excel instance for this export only; it is
        ' kept invisible while it is filled.
        xlsApp = CreateObject("Excel.Application", "")                         'Excelオブジェクトの生成
        xlsBook = xlsApp.Workbooks.Add                                         '  新しいBookの作成
        xlsSheet = xlsBook.Sheets("Sheet1")                                    '  Worksheetの生成

        xlsBook.Application.Visible = False

        i = 0

        strSheetNm = ""                                                         'シート名クリア

        ' Row layout: the title goes on row 1, the date on row 2, then i jumps to 4. Row 3 holds
        ' the merged block captions, row 4 the column headers, and data starts at row 5.
        i = i + 1

        xlsSheet.Cells(i, 1) = "見積集計結果"                                   'Excel（シート1）に見積集計結果の記入

        ' Only the first ten characters of the date label are printed, which drops anything after
        ' the date part.
        xlsSheet.Cells(i + 1, 1) = "集計日 ： " + Mid(lblCalcDate.Text, 1, 10)  '最終集計日の印字

        i = i + 3

        xlsSheet.Cells(i, 1) = "JANコード"                                      'タイトル行の記入
        xlsSheet.Cells(i, 2) = "GEフラグ"                                 '    〃
        xlsSheet.Cells(i, 3) = "品名"                                           '    〃
        xlsSheet.Cells(i, 4) = "一般名"                                         '    〃
        xlsSheet.Cells(i, 5) = "販売会社"                                       '    〃
        xlsSheet.Cells(i, 6) = "製造会社"                                       '    〃
        xlsSheet.Cells(i, 7) = "規格"                                           '    〃
        xlsSheet.Cells(i, 8) = "包装"                                           '    〃
        xlsSheet.Cells(i, 9) = "薬価"                                           '    〃
        xlsSheet.Cells(i, 10) = "包装数"                                        '    〃
        xlsSheet.Cells(i, 11) = "包装薬価"                                      '    〃

        xlsSheet.Columns("A").ColumnWidth = 14      'セルの幅設定 JANコード
        xlsSheet.Columns("B").ColumnWidth = 5       '   〃        GEフラグ
        xlsSheet.Columns("C").ColumnWidth = 25      '   〃        品名
        xlsSheet.Columns("D").ColumnWidth = 20      '   〃        一般名
        xlsSheet.Columns("E").ColumnWidth = 15      '   〃        販売会社
        xlsSheet.Columns("F").ColumnWidth = 15      '   〃        製造会社
        xlsSheet.Columns("G").ColumnWidth = 10      '   〃        規格
        xlsSheet.Columns("H").ColumnWidth = 10      '   〃        包装
        xlsSheet.Columns("I").ColumnWidth = 6       '   〃        薬価
        xlsSheet.Columns("J").ColumnWidth = 6       '   〃        包装数
        xlsSheet.Columns("K").ColumnWidth = 8       '   〃        包装価表示
        xlsSheet.Columns("I").NumberFormatLocal = "#,###.00"      'セルの表示形式 薬価
        xlsSheet.Columns("J").NumberFormatLocal = "#,###"         '   〃          包装数
        xlsSheet.Columns("K").NumberFormatLocal = "#,###"         '   〃          包装価表示

        ' Merges A3:K3 so the item columns share one empty caption cell above their headers,
        ' matching the merged wholesaler captions to the right.
        cellrange = "A" + (i - 1).ToString() + ":K" + (i - 1).ToString()            'ヘッダー情報のタイトル

        xlsSheet.Range(cellrange).MergeCells = True                                 '   〃

        ' Block for slot 01, columns L to N. The merged caption on row 3 shows the wholesaler
        ' name, taken from character 7 of the "code name" label, so a five-character code plus a
        ' space is assumed. For example, "ABCDE Foo" has length 9, giving Mid(…, 7, 3) = "Foo".
        ' strSheetNm records the block's last column letter.
        If lblCode_WS01.Text <> "" Then
            cellrange = "L" + (i - 1).ToString() + ":N" + (i - 1).ToString()        'ヘッダー情報のタイトル
            xlsSheet.Range(cellrange).MergeCells = True                             '   〃
            xlsSheet.Cells(i - 1, 12) = Mid(lblCode_WS01.Text, 7, Len(lblCode_WS01.Text) - 6) 'WS名署名印字
            xlsSheet.Cells(i, 12) = "見積価"                                         'タイトル行の記入
            xlsSheet.Cells(i, 13) = "値引率"                                         '    〃
            xlsSheet.Cells(i, 14) = "順"                                             '    〃
            xlsSheet.Columns("L").ColumnWidth = 8                                    'セルの幅設定 見積価
            xlsSheet.Columns("M").ColumnWidth = 6                                    ' 〃       値引率
            xlsSheet.Columns("N").ColumnWidth = 3                                    ' 〃       順位

            xlsSheet.Columns("L").NumberFormatLocal = "#,##"      'セルの表示形式 見積価
            xlsSheet.Columns("M").NumberFormatLocal = "0.00"      'セルの表示形式 値引率
            xlsSheet.Columns("N").NumberFormatLocal = "##"        'セルの表示形式 順位

            strSheetNm = "N"

        End If

        ' Slots 02 to 10 repeat the slot 01 pattern, each shifted three columns right: slot k uses
        ' columns 12+3(k-1) to 14+3(k-1), so slot 05 is 24-26, X:Z. Both the letters and the
        ' numbers are written out in each block, so moving a block means changing both.
        If lblCode_WS02.Text <> "" Then
            cellrange = "O" + (i - 1).ToString() + ":Q" + (i - 1).ToString()     'ヘッダー情報のタイトル
            xlsSheet.Range(cellrange).MergeCells = True                          '   〃
            xlsSheet.Cells(i - 1, 15) = Mid(lblCode_WS02.Text, 7, Len(lblCode_WS02.Text) - 6) 'WS名署名印字
            xlsSheet.Cells(i, 15) = "見積価"                                     'タイトル行の記入
            xlsSheet.Cells(i, 16) = "値引率"                                     '    〃
            xlsSheet.Cells(i, 17) = "順"                                         '    〃
            xlsSheet.Columns("O").ColumnWidth = 8                                    'セルの幅設定 見積価
            xlsSheet.Columns("P").ColumnWidth = 6                                    ' 〃       値引率
            xlsSheet.Columns("Q").ColumnWidth = 3                                    ' 〃       順位

            xlsSheet.Columns("O").NumberFormatLocal = "#,##"      'セルの表示形式 見積価
            xlsSheet.Columns("P").NumberFormatLocal = "0.00"      'セルの表示形式 値引率
            xlsSheet.Columns("Q").NumberFormatLocal = "##"        'セルの表示形式 順位

            strSheetNm = "Q"
        End If

        If lblCode_WS03.Text <> "" Then
            cellrange = "R" + (i - 1).ToString() + ":T" + (i - 1).ToString()
            xlsSheet.Range(cellrange).MergeCells = True
            xlsSheet.Cells(i - 1, 18) = Mid(lblCode_WS03.Text, 7, Len(lblCode_WS03.Text) - 6) 'WS名署名印字
            xlsSheet.Cells(i, 18) = "見積価"                                     'タイトル行の記入
            xlsSheet.Cells(i, 19) = "値引率"                                     '    〃
            xlsSheet.Cells(i, 20) = "順"                                         '    〃
            xlsSheet.Columns("R").ColumnWidth = 8                                    'セルの幅設定 見積価
            xlsSheet.Columns("S").ColumnWidth = 6                                    ' 〃       値引率
            xlsSheet.Columns("T").ColumnWidth = 3                                    ' 〃       順位

            xlsSheet.Columns("R").NumberFormatLocal = "#,##"      'セルの表示形式 見積価
            xlsSheet.Columns("S").NumberFormatLocal = "0.00"      'セルの表示形式 値引率
            xlsSheet.Columns("T").NumberFormatLocal = "##"        'セルの表示形式 順位
            strSheetNm = "T"
        End If

        If lblCode_WS04.Text <> "" Then
            cellrange = "U" + (i - 1).ToString() + ":W" + (i - 1).ToString()
            xlsSheet.Range(cellrange).MergeCells = True
            xlsSheet.Cells(i - 1, 21) = Mid(lblCode_WS04.Text, 7, Len(lblCode_WS04.Text) - 6) 'WS名署名印字
            xlsSheet.Cells(i, 21) = "見積価"                                     'タイトル行の記入
            xlsSheet.Cells(i, 22) = "値引率"                                     '    〃
            xlsSheet.Cells(i, 23) = "順"                                         '    〃
            xlsSheet.Columns("U").ColumnWidth = 8                                    'セルの幅設定 見積価
            xlsSheet.Columns("V").ColumnWidth = 6                                    ' 〃       値引率
            xlsSheet.Columns("W").ColumnWidth = 3                                    ' 〃       順位

            xlsSheet.Columns("U").NumberFormatLocal = "#,##"      'セルの表示形式 見積価
            xlsSheet.Columns("V").NumberFormatLocal = "0.00"      'セルの表示形式 値引率
            xlsSheet.Columns("W").NumberFormatLocal = "##"        'セルの表示形式 順位
            strSheetNm = "W"
        End If

        If lblCode_WS05.Text <> "" Then
            cellrange = "X" + (i - 1).ToString() + ":Z" + (i - 1).ToString()
            xlsSheet.Range(cellrange).MergeCells = True
            xlsSheet.Cells(i - 1, 24) = Mid(lblCode_WS05.Text, 7, Len(lblCode_WS05.Text) - 6) 'WS名署名印字
            xlsSheet.Cells(i, 24) = "見積価"                                     'タイトル行の記入
            xlsSheet.Cells(i, 25) = "値引率"                                     '    〃
            xlsSheet.Cells(i, 26) = "順"                                         '    〃
            xlsSheet.Columns("X").ColumnWidth = 8                                    'セルの幅設定 見積価
            xlsSheet.Columns("Y").ColumnWidth = 6                                    ' 〃       値引率
            xlsSheet.Columns("Z").ColumnWidth = 3                                    ' 〃       順位

            xlsSheet.Columns("X").NumberFormatLocal = "#,##"      'セルの表示形式 見積価
            xlsSheet.Columns("Y").NumberFormatLocal = "0.00"      'セルの表示形式 値引率
            xlsSheet.Columns("Z").NumberFormatLocal = "##"        'セルの表示形式 順位
            strSheetNm = "Z"
        End If

        If lblCode_WS06.Text <> "" Then
            cellrange = "AA" + (i - 1).ToString() + ":AC" + (i - 1).ToString()
            xlsSheet.Range(cellrange).MergeCells = True
            xlsSheet.Cells(i - 1, 27) = Mid(lblCode_WS06.Text, 7, Len(lblCode_WS06.Text) - 6) 'WS名署名印字
            xlsSheet.Cells(i, 27) = "見積価"                                     'タイトル行の記入
            xlsSheet.Cells(i, 28) = "値引率"                                     '    〃
            xlsSheet.Cells(i, 29) = "順"                                         '    〃
            xlsSheet.Columns("AA").ColumnWidth = 8                                    'セルの幅設定 見積価
            xlsSheet.Columns("AB").ColumnWidth = 6                                    ' 〃       値引率
            xlsSheet.Columns("AC").ColumnWidth = 3                                    ' 〃       順位

            xlsSheet.Columns("AA").NumberFormatLocal = "#,##"      'セルの表示形式 見積価
            xlsSheet.Columns("AB").NumberFormatLocal = "0.00"      'セルの表示形式 値引率
            xlsSheet.Columns("AC").NumberFormatLocal = "##"        'セルの表示形式 順位
            strSheetNm = "AC"
        End If

        If lblCode_WS07.Text <> "" Then
            cellrange = "AD" + (i - 1).ToString() + ":AF" + (i - 1).ToString()
            xlsSheet.Range(cellrange).MergeCells = True
            xlsSheet.Cells(i - 1, 30) = Mid(lblCode_WS07.Text, 7, Len(lblCode_WS07.Text) - 6) 'WS名署名印字
            xlsSheet.Cells(i, 30) = "見積価"                                     'タイトル行の記入
            xlsSheet.Cells(i, 31) = "値引率"                                     '    〃
            xlsSheet.Cells(i, 32) = "順"                                         '    〃
            xlsSheet.Columns("AD").ColumnWidth = 8                                    'セルの幅設定 見積価
            xlsSheet.Columns("AE").ColumnWidth = 6                                    ' 〃       値引率
            xlsSheet.Columns("AF").ColumnWidth = 3                                    ' 〃       順位

            xlsSheet.Columns("AD").NumberFormatLocal = "#,##"      'セルの表示形式 見積価
            xlsSheet.Columns("AE").NumberFormatLocal = "0.00"      'セルの表示形式 値引率
            xlsSheet.Columns("AF").NumberFormatLocal = "##"        'セルの表示形式 順位
            strSheetNm = "AF"
        End If

        If lblCode_WS08.Text <> "" Then
            cellrange = "AG" + (i - 1).ToString() + ":AI" + (i - 1).ToString()
            xlsSheet.Range(cellrange).MergeCells = True

            xlsSheet.Cells(i - 1, 33) = Mid(lblCode_WS08.Text, 7, Len(lblCode_WS08.Text) - 6) 'WS名署名印字
            xlsSheet.Cells(i, 33) = "見積価"                                     'タイトル行の記入
            xlsSheet.Cells(i, 34) = "値引率"                                     '    〃
            xlsSheet.Cells(i, 35) = "順"                                         '    〃
            xlsSheet.Columns("AG").ColumnWidth = 8                                    'セルの幅設定 見積価
            xlsSheet.Columns("AH").ColumnWidth = 6                                    ' 〃       値引率
            xlsSheet.Columns("AI").ColumnWidth = 3                                    ' 〃       順位

            xlsSheet.Columns("AG").NumberFormatLocal = "#,##"      'セルの表示形式 見積価
            xlsSheet.Columns("AH").NumberFormatLocal = "0.00"      'セルの表示形式 値引率
            xlsSheet.Columns("AI").NumberFormatLocal = "##"        'セルの表示形式 順位
            strSheetNm = "AI"
        End If

        If lblCode_WS09.Text <> "" Then
            cellrange = "AJ" + (i - 1).ToString() + ":AL" + (i - 1).ToString()
            xlsSheet.Range(cellrange).MergeCells = True
            xlsSheet.Cells(i - 1, 36) = Mid(lblCode_WS09.Text, 7, Len(lblCode_WS09.Text) - 6) 'WS名署名印字
            xlsSheet.Cells(i, 36) = "見積価"                                     'タイトル行の記入
            xlsSheet.Cells(i, 37) = "値引率"                                     '    〃
            xlsSheet.Cells(i, 38) = "順"                                         '    〃
            xlsSheet.Columns("AJ").ColumnWidth = 8                                    'セルの幅設定 見積価
            xlsSheet.Columns("AK").ColumnWidth = 6                                    ' 〃       値引率
            xlsSheet.Columns("AL").ColumnWidth = 3                                    ' 〃       順位

            xlsSheet.Columns("AJ").NumberFormatLocal = "#,##"      'セルの表示形式 見積価
            xlsSheet.Columns("AK").NumberFormatLocal = "0.00"      'セルの表示形式 値引率
            xlsSheet.Columns("AL").NumberFormatLocal = "##"        'セルの表示形式 順位
            strSheetNm = "AL"
        End If

        If lblCode_WS10.Text <> "" Then
            cellrange = "AM" + (i - 1).ToString() + ":AO" + (i - 1).ToString()
            xlsSheet.Range(cellrange).MergeCells = True
            xlsSheet.Cells(i - 1, 39) = Mid(lblCode_WS10.Text, 7, Len(lblCode_WS10.Text) - 6) 'WS名署名印字

            xlsSheet.Cells(i, 39) = "見積価"                                     'タイトル行の記入
            xlsSheet.Cells(i, 40) = "値引率"                                     '    〃
            xlsSheet.Cells(i, 41) = "順"                                         '    〃
            xlsSheet.Columns("AM").ColumnWidth = 8                                    'セルの幅設定 見積価
            xlsSheet.Columns("AN").ColumnWidth = 6                                    ' 〃       値引率
            xlsSheet.Columns("AO").ColumnWidth = 3                                    ' 〃       順位

            xlsSheet.Columns("AM").NumberFormatLocal = "#,##"      'セルの表示形式 見積価
            xlsSheet.Columns("AN").NumberFormatLocal = "0.00"      'セルの表示形式 値引率
            xlsSheet.Columns("AO").NumberFormatLocal = "##"        'セルの表示形式 順位
            strSheetNm = "AO"
        End If

        ' strSheetNm holds the rightmost used column letter, not a sheet name. It falls back to K
        ' when no slot is filled, and because slots fill contiguously from 01, the last block set
        ' is also the rightmost.
        If strSheetNm = "" Then strSheetNm = "K"
        ' Centers rows 3 and 4, the captions and headers, from A to the last used column.
        cellrange = "A" + (i - 1).ToString() + ":" + strSheetNm + i.ToString()  'ヘッダータイトルのセルを中央寄せ
        xlsSheet.Range(cellrange).HorizontalAlignment = XlVAlign.xlVAlignCenter   '   〃

        ' Each result row becomes one sheet row; with no rows, the sheet keeps only its title and
        ' header rows.
        If ds.Tables(0).Rows.Count > 0 Then

            For Each dr In ds.Tables(0).Rows

                i = i + 1       'セル行位置を更新
                'セルに書込み
                'セルに JANコード（文字列指定のため先頭に「'」を追加）を代入する

                xlsSheet.Cells(i, 1) = "'" & dr("JAN_Code")
                xlsSheet.Cells(i, 2) = dr("GEFlag")                 'セルに GEフラグを代入する
                xlsSheet.Cells(i, 3) = dr("Sales_Name")             'セルに 品名を代入する
                xlsSheet.Cells(i, 4) = dr("Comp_Name")              'セルに 一般名を代入する
                xlsSheet.Cells(i, 5) = dr("Distribution_Company")   'セルに 販売会社を代入する
                xlsSheet.Cells(i, 6) = dr("Manufacture_Company")    'セルに 製造会社を代入する
                xlsSheet.Cells(i, 7) = dr("Standard")               'セルに 規格を代入する
                xlsSheet.Cells(i, 8) = dr("Package")                'セルに 包装を代入する
                xlsSheet.Cells(i, 9) = dr("NHI")                    'セルに 薬価を代入する
                xlsSheet.Cells(i, 10) = dr("Pac_TotalNo")           'セルに 包装数量を代入する
                xlsSheet.Cells(i, 11) = dr("TTNHI")                 'セルに 包装薬価を代入する

                ' The GE flag tints A:E, light pink for "NPC" and light green for "NP", and leaves
                ' other values plain. The IsDBNull guard comes first because a late-bound = cannot
                ' compare DBNull with a string.
                If Not (IsDBNull(dr("GEFlag"))) Then
                    cellrange = "A" + i.ToString() + ":E" + i.ToString()
                    If dr("GEFlag") = "NPC" Then
                        xlsSheet.Range(cellrange).Interior.Color = Color.LightPink
                    ElseIf dr("GEFlag") = "NP" Then
                        xlsSheet.Range(cellrange).Interior.Color = Color.LightGreen
                    End If
                End If

                'WS別の処理
                If lblCode_WS01.Text <> "" Then
                    ' Data columns for a slot are written only under the same condition as its
                    ' header block, so values never land under a missing caption. Rank 1 tints the
                    ' slot's three cells pink, rank 2 light blue, and a null rank is skipped
                    ' before the numeric comparison.
                    xlsSheet.Cells(i, 12) = dr("EstPrice_01")         'セルに Estimate値を代入する
                    xlsSheet.Cells(i, 13) = dr("Ratio_01")            'セルに 値引率を代入する
                    xlsSheet.Cells(i, 14) = dr("Rank_01")             'セルに 順位を代入する
                    If Not (IsDBNull(dr("Rank_01"))) Then             '順位"1"?
                        cellrange = "L" + i.ToString() + ":N" + i.ToString()
                        If dr("Rank_01") = 1 Then
                            xlsSheet.Range(cellrange).Interior.Color = Color.Pink
                        ElseIf dr("Rank_01") = 2 Then
                            xlsSheet.Range(cellrange).Interior.Color = Color.LightBlue
                        End If
                    End If
                End If

                ' Slots 02 to 10 follow the slot 01 pattern; slot k reads the database columns
                ' with suffix k and writes the same column numbers its header block used.
                If lblCode_WS02.Text <> "" Then
                    xlsSheet.Cells(i, 15) = dr("EstPrice_02")         'セルに Estimate値を代入する
                    xlsSheet.Cells(i, 16) = dr("Ratio_02")            'セルに 値引率を代入する
                    xlsSheet.Cells(i, 17) = dr("Rank_02")             'セルに 順位を代入する
                    If Not (IsDBNull(dr("Rank_02"))) Then             '順位"1"?
                        cellrange = "O" + i.ToString() + ":Q" + i.ToString()
                        If dr("Rank_02") = 1 Then
                            xlsSheet.Range(cellrange).Interior.Color = Color.Pink
                        ElseIf dr("Rank_02") = 2 Then
                            xlsSheet.Range(cellrange).Interior.Color = Color.LightBlue
                        End If
                    End If
                End If

                If lblCode_WS03.Text <> "" Then
                    xlsSheet.Cells(i, 18) = dr("EstPrice_03")         'セルに Estimate値を代入する
                    xlsSheet.Cells(i, 19) = dr("Ratio_03")            'セルに 値引率を代入する
                    xlsSheet.Cells(i, 20) = dr("Rank_03")             'セルに 順位を代入する
                    If Not (IsDBNull(dr("Rank_03"))) Then             '順位"1"?
                        cellrange = "R" + i.ToString() + ":T" + i.ToString()
                        If dr("Rank_03") = 1 Then
                            xlsSheet.Range(cellrange).Interior.Color = Color.Pink
                        ElseIf dr("Rank_03") = 2 Then
                            xlsSheet.Range(cellrange).Interior.Color = Color.LightBlue
                        End If
                    End If
                End If

                If lblCode_WS04.Text <> "" Then
                    xlsSheet.Cells(i, 21) = dr("EstPrice_04")         'セルに Estimate値を代入する
                    xlsSheet.Cells(i, 22) = dr("Ratio_04")            'セルに 値引率を代入する
                    xlsSheet.Cells(i, 23) = dr("Rank_04")             'セルに 順位を代入する
                    If Not (IsDBNull(dr("Rank_04"))) Then             '順位"1"?
                        cellrange = "U" + i.ToString() + ":W" + i.ToString()
                        If dr("Rank_04") = 1 Then
                            xlsSheet.Range(cellrange).Interior.Color = Color.Pink
                        ElseIf dr("Rank_04") = 2 Then
                            xlsSheet.Range(cellrange).Interior.Color = Color.LightBlue
                        End If
                    End If
                End If

                If lblCode_WS05.Text <> "" Then
                    xlsSheet.Cells(i, 24) = dr("EstPrice_05")         'セルに Estimate値を代入する
                    xlsSheet.Cells(i, 25) = dr("Ratio_05")            'セルに 値引率を代入する
                    xlsSheet.Cells(i, 26) = dr("Rank_05")             'セルに 順位を代入する
                    If Not (IsDBNull(dr("Rank_05"))) Then             '順位"1"?
                        cellrange = "X" + i.ToString() + ":Z" + i.ToString()
                        If dr("Rank_05") = 1 Then
                            xlsSheet.Range(cellrange).Interior.Color = Color.Pink
                        ElseIf dr("Rank_05") = 2 Then
                            xlsSheet.Range(cellrange).Interior.Color = Color.LightBlue
                        End If
                    End If
                End If

                If lblCode_WS06.Text <> "" Then
                    xlsSheet.Cells(i, 27) = dr("EstPrice_06")         'セルに Estimate値を代入する
                    xlsSheet.Cells(i, 28) = dr("Ratio_06")            'セルに 値引率を代入する
                    xlsSheet.Cells(i, 29) = dr("Rank_06")             'セルに 順位を代入する
                    If Not (IsDBNull(dr("Rank_06"))) Then             '順位"1"?
                        cellrange = "AA" + i.ToString() + ":AC" + i.ToString()
                        If dr("Rank_06") = 1 Then
                            xlsSheet.Range(cellrange).Interior.Color = Color.Pink
                        ElseIf dr("Rank_06") = 2 Then
                            xlsSheet.Range(cellrange).Interior.Color = Color.LightBlue
                        End If
                    End If
                End If

                If lblCode_WS07.Text <> "" Then
                    xlsSheet.Cells(i, 30) = dr("EstPrice_07")         'セルに Estimate値を代入する
                    xlsSheet.Cells(i, 31) = dr("Ratio_07")            'セルに 値引率を代入する
                    xlsSheet.Cells(i, 32) = dr("Rank_07")             'セルに 順位を代入する
                    If Not (IsDBNull(dr("Rank_07"))) Then             '順位"1"?
                        cellrange = "AD" + i.ToString() + ":AF" + i.ToString()
                        If dr("Rank_07") = 1 Then
                            xlsSheet.Range(cellrange).Interior.Color = Color.Pink
                        ElseIf dr("Rank_07") = 2 Then
                            xlsSheet.Range(cellrange).Interior.Color = Color.LightBlue
                        End If
                    End If
                End If

                If lblCode_WS08.Text <> "" Then
                    xlsSheet.Cells(i, 33) = dr("EstPrice_08")         'セルに Estimate値を代入する
                    xlsSheet.Cells(i, 34) = dr("Ratio_08")            'セルに 値引率を代入する
                    xlsSheet.Cells(i, 35) = dr("Rank_08")             'セルに 順位を代入する
                    If Not (IsDBNull(dr("Rank_08"))) Then             '順位"1"?
                        cellrange = "AG" + i.ToString() + ":AI" + i.ToString()
                        If dr("Rank_08") = 1 Then
                            xlsSheet.Range(cellrange).Interior.Color = Color.Pink
                        ElseIf dr("Rank_08") = 2 Then
                            xlsSheet.Range(cellrange).Interior.Color = Color.LightBlue
                        End If
                    End If
                End If

                If lblCode_WS09.Text <> "" Then
                    xlsSheet.Cells(i, 36) = dr("EstPrice_09")         'セルに Estimate値を代入する
                    xlsSheet.Cells(i, 37) = dr("Ratio_09")            'セルに 値引率を代入する
                    xlsSheet.Cells(i, 38) = dr("Rank_09")             'セルに 順位を代入する
                    If Not (IsDBNull(dr("Rank_09"))) Then             '順位"1"?
                        cellrange = "AJ" + i.ToString() + ":AL" + i.ToString()
                        If dr("Rank_09") = 1 Then
                            xlsSheet.Range(cellrange).Interior.Color = Color.Pink
                        ElseIf dr("Rank_09") = 2 Then
                            xlsSheet.Range(cellrange).Interior.Color = Color.LightBlue
                        End If
                    End If
                End If

                If lblCode_WS10.Text <> "" Then
                    xlsSheet.Cells(i, 39) = dr("EstPrice_10")         'セルに Estimate値を代入する
                    xlsSheet.Cells(i, 40) = dr("Ratio_10")            'セルに 値引率を代入する
                    xlsSheet.Cells(i, 41) = dr("Rank_10")             'セルに 順位を代入する
                    If Not (IsDBNull(dr("Rank_10"))) Then             '順位"1"?
                        cellrange = "AM" + i.ToString() + ":AO" + i.ToString()
                        If dr("Rank_10") = 1 Then
                            xlsSheet.Range(cellrange).Interior.Color = Color.Pink
                        ElseIf dr("Rank_10") = 2 Then
                            xlsSheet.Range(cellrange).Interior.Color = Color.LightBlue
                        End If
                    End If
                End If
                'プログレスバー値設定
                PgbCounter = i                                               '読込行数の設定

                ' Clamps because ProgressBar rejects a Value above Maximum. With 10 data rows, i
                ' runs from 5 to 14, so the values 11 to 14 all show as 10.
                If PgbCounter > pgbCreate.Maximum Then
                    pgbCreate.Value = pgbCreate.Maximum
                Else
                    pgbCreate.Value = PgbCounter
                End If

            Next

        End If

        ' The border range runs from the caption row 3 to the last written row and the last used
        ' column, reusing strSheetNm as the range text. With zero data rows i stays 4, and only
        ' rows 3 and 4 get borders.
        strSheetNm = "A3" + ":" + strSheetNm + i.ToString()         '"A3" + ":" + strSheetNm + 行数 
        cell = xlsSheet.Range(strSheetNm)
        border = cell.Borders
        border.LineStyle = XlLineStyle.xlContinuous

        ' The database objects are released before saving, so the connection is not held while
        ' Excel writes the file.
        ds.Dispose()
        adp.Dispose()
        cnn.Close()

        '20161009 <<<<<<<<<<<<<<<< ファイル名を指定して保存
        ExcelFormat = XlFileFormat.xlOpenXMLWorkbook  '形式：xlsx OOXMLフォーマット

        ' DisplayAlerts is restored to True in the Finally block before Quit.
        xlsApp.DisplayAlerts = False                  '警告メッセージを出さない 上書き保存の時に必要

        ' Try/Finally around the save: COM objects are released and Excel quits whether SaveAs
        ' succeeds or throws, and the exception still reaches the click handler.
        Try
        xlsBook.SaveAs(FilePathEX & "\" & WsName, ExcelFormat) 'ファイル名を指定して保存
        '20161009 >>>>>>>>>>>>>>>>
        Finally

        ' Releases go child to parent: borders, range and sheet first, then the workbook is closed
        ' and released, and finally the application. Setting xlsApp to Nothing tells the close
        ' handlers there is nothing left to quit.
        System.Runtime.InteropServices.Marshal.ReleaseComObject(border) '終了作業
        System.Runtime.InteropServices.Marshal.ReleaseComObject(cell)   '終了作業
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlsSheet)   '終了作業
        xlsBook.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlsBook)    '終了作業

        xlsApp.DisplayAlerts = True

        xlsApp.Quit()                                               '終了作業
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlsApp) '終了作業
        xlsApp = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Writes a single-price sheet from EstimatePrice rank-1 rows. WsCode selects the mode: "Co"
    ''' keeps all rank-1 rows, "PRD" keeps them with the wholesaler name, and any other value is
    ''' treated as a "code name" label whose first five characters filter by WS_Code. WsName is the
    ''' output file name. Columns A to N are fixed, and "PRD" adds column O.
    ''' </summary>
    Private Sub CreateEXCELFile2(WsCode As String, WsName As String)
        Dim cnn As OleDbConnection
        Dim cmd As OleDbCommand
        Dim adp As OleDbDataAdapter
        Dim SQL As String = ""
        Dim ds As New DataSet
        Dim dr As DataRow

        Dim ExcelFormat As XlFileFormat
        Dim i As Integer = 0
        Dim cellrange As String
        Dim cell As Range
        Dim border As Borders

        adp = New OleDbDataAdapter

        cnn = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")

        cnn.Open()
        cmd = cnn.CreateCommand

        '指定されたWSの推奨価格を読み込む

        If WsCode = "Co" Then   '全品目の最安価格

            ' This query has no ORDER BY, so its rows come out in whatever order the provider
            ' returns.
            SQL = "SELECT EstimatePrice.JAN_Code, EstimatePrice.GEFlag, EstimatePrice.Sales_Name, " _
                 & "EstimatePrice.Comp_Name, EstimatePrice.Distribution_Company, " _
                 & "EstimatePrice.Manufacture_Company, EstimatePrice.Standard, EstimatePrice.Package, " _
                 & "EstimatePrice.NHI, EstimatePrice.Pac_TotalNo, EstimatePrice.TT_NHI, " _
                 & "EstimatePrice.EstimatePrice, EstimatePrice.ProfitRatio, " _
                 & "EstimatePrice.UnitProfit FROM(EstimatePrice) WHERE " _
                 & "(EstimatePrice.Rank)=1;"

        ElseIf WsCode = "PRD" Then '各品目の該当卸

            ' Same rank-1 filter, also selecting WS_Name for column O, and sorted like the other
            ' reports.
            SQL = "SELECT EstimatePrice.JAN_Code, EstimatePrice.GEFlag, EstimatePrice.Sales_Name, " _
                 & "EstimatePrice.Comp_Name, EstimatePrice.Distribution_Company, " _
                 & "EstimatePrice.Manufacture_Company, EstimatePrice.Standard, EstimatePrice.Package, " _
                 & "EstimatePrice.NHI, EstimatePrice.Pac_TotalNo, EstimatePrice.TT_NHI, " _
                 & "EstimatePrice.EstimatePrice, EstimatePrice.ProfitRatio, " _
                 & "EstimatePrice.UnitProfit, EstimatePrice.WS_Name " _
                 & "FROM(EstimatePrice) WHERE(((EstimatePrice.Rank) = 1)) " _
                 & "ORDER BY EstimatePrice.Sales_Name, " _
                 & "EstimatePrice.Distribution_Company, EstimatePrice.Pac_TotalNo;"

        Else

            ' The ? is a positional OLE DB parameter, filled in below; only this branch needs one.
            SQL = "SELECT EstimatePrice.JAN_Code, EstimatePrice.GEFlag, EstimatePrice.Sales_Name, " _
                 & "EstimatePrice.Comp_Name, EstimatePrice.Distribution_Company, " _
                 & "EstimatePrice.Manufacture_Company, EstimatePrice.Standard, EstimatePrice.Package, " _
                 & "EstimatePrice.NHI, EstimatePrice.Pac_TotalNo, EstimatePrice.TT_NHI, " _
                 & "EstimatePrice.EstimatePrice, EstimatePrice.ProfitRatio, " _
                 & "EstimatePrice.UnitProfit FROM(EstimatePrice) WHERE " _
                 & "(((EstimatePrice.WS_Code)= ? ) AND " _
                 & "((EstimatePrice.Rank)=1)) ORDER BY EstimatePrice.Sales_Name, " _
                 & "EstimatePrice.Distribution_Company, EstimatePrice.Pac_TotalNo;"

        End If

        adp = New OleDbDataAdapter(SQL, cnn)
        ' The parameter is added only in wholesaler mode, because the other two queries contain no
        ' ?. OleDb binds by position, so "@WS_Code" is only a label. Mid(…, 1, 5) cuts the code
        ' from the "code name" label, so "ABCDE Foo" gives "ABCDE".
        If WsCode <> "Co" And WsCode <> "PRD" Then
            adp.SelectCommand.Parameters.AddWithValue("@WS_Code", Mid(WsCode, 1, 5))
        End If
        adp.Fill(ds, "NewTBL")

        ' Maximum is reset for each file to that file's own row count.
        pgbCreate.Maximum = ds.Tables(0).Rows.Count

        cellrange = ""                                                        'セル範囲クリア

        xlsApp = CreateObject("Excel.Application", "")                     'Excelオブジェクトの生成

        xlsBook = xlsApp.Workbooks.Add                                     '  新しいBookの作成
        xlsSheet = xlsBook.Sheets("Sheet1")                                  '  Worksheetの生成

        xlsBook.Application.Visible = False

        i = 0

        ' Layout: i starts at 1, and "Co" and "PRD" write the title on row 1 and the date on row
        ' 2; wholesaler mode leaves both rows empty. i then moves to 3 for the header row, so data
        ' starts at row 4 in every mode.
        i = i + 1

        'Worksheetの作成

        If WsCode = "Co" Then   '全品目の最安価格

            xlsSheet.Cells(i, 1) = "品目別落札状況"

            xlsSheet.Cells(i + 1, 1) = "集計日 ： " + Mid(lblCalcDate.Text, 1, 10)    '集計日Excelに記入

        ElseIf WsCode = "PRD" Then '各品目の該当卸

            xlsSheet.Cells(i, 1) = "品目別落札状況"

            xlsSheet.Cells(i + 1, 1) = "集計日 ： " + Mid(lblCalcDate.Text, 1, 10)    '集計日Excelに記入

        End If

        i = i + 2

        xlsSheet.Cells(i, 1) = "JANコード"                                      'タイトル行の記入
        xlsSheet.Cells(i, 2) = "GEフラグ"                                 '    〃
        xlsSheet.Cells(i, 3) = "品名"                                           '    〃
        xlsSheet.Cells(i, 4) = "一般名"                                         '    〃
        xlsSheet.Cells(i, 5) = "販売会社"                                       '    〃
        xlsSheet.Cells(i, 6) = "製造会社"                                       '    〃
        xlsSheet.Cells(i, 7) = "規格"                                           '    〃
        xlsSheet.Cells(i, 8) = "包装"                                           '    〃
        xlsSheet.Cells(i, 9) = "薬価"                                           '    〃
        xlsSheet.Cells(i, 10) = "包装数"                                        '    〃
        xlsSheet.Cells(i, 11) = "包装薬価"                                      '    〃
        xlsSheet.Cells(i, 12) = "見積価"                                        '    〃
        xlsSheet.Cells(i, 13) = "値引率"                                        '    〃
        xlsSheet.Cells(i, 14) = "差益額"                                        '    〃

        xlsSheet.Columns("A").ColumnWidth = 14      'セルの幅設定 JANコード
        xlsSheet.Columns("B").ColumnWidth = 5       '   〃        GEフラグ
        xlsSheet.Columns("C").ColumnWidth = 25      '   〃        品名
        xlsSheet.Columns("D").ColumnWidth = 20      '   〃        一般名
        xlsSheet.Columns("E").ColumnWidth = 15      '   〃        販売会社
        xlsSheet.Columns("F").ColumnWidth = 15      '   〃        製造会社
        xlsSheet.Columns("G").ColumnWidth = 10      '   〃        規格
        xlsSheet.Columns("H").ColumnWidth = 10      '   〃        包装
        xlsSheet.Columns("I").ColumnWidth = 6       '   〃        薬価
        xlsSheet.Columns("J").ColumnWidth = 6       '   〃        包装数
        xlsSheet.Columns("K").ColumnWidth = 8       '   〃        包装価表示
        xlsSheet.Columns("L").ColumnWidth = 8       '   〃        見積価
        xlsSheet.Columns("M").ColumnWidth = 6       '   〃        値引率
        xlsSheet.Columns("N").ColumnWidth = 6       '   〃        差益額

        xlsSheet.Columns("I").NumberFormatLocal = "#,###.00"      'セルの表示形式 薬価
        xlsSheet.Columns("J").NumberFormatLocal = "#,###"         '   〃          包装数
        xlsSheet.Columns("K").NumberFormatLocal = "#,###"         '   〃          包装価表示
        xlsSheet.Columns("L").NumberFormatLocal = "#,##"          '   〃          見積価
        xlsSheet.Columns("M").NumberFormatLocal = "0.00"          '   〃          値引率
        xlsSheet.Columns("N").NumberFormatLocal = "0.00"          '   〃          差益額

        ' Only the "PRD" sheet has the winning wholesaler column O.
        If WsCode = "PRD" Then
            xlsSheet.Cells(i, 15) = "落札卸"                                        '    〃
            xlsSheet.Columns("O").ColumnWidth = 11      'セルの幅設定 落札卸会社名
        End If

        ' Centers the header row through column O in every mode; in the other modes column O is
        ' simply empty.
        cellrange = "A" + i.ToString() + ":O" + i.ToString()
        xlsSheet.Range(cellrange).HorizontalAlignment = XlVAlign.xlVAlignCenter

        ' Each result row becomes one sheet row. With no rows, the file still saves with headers
        ' only, and i stays 3.
        If ds.Tables(0).Rows.Count > 0 Then

            For Each dr In ds.Tables(0).Rows

                i = i + 1       'セル行位置を更新
                'セルに書込み
                'セルに JANコード（文字列指定のため先頭に「'」を追加）を代入する

                xlsSheet.Cells(i, 1) = "'" & dr("JAN_Code")
                xlsSheet.Cells(i, 2) = dr("GEFlag")                 'セルに GEフラグを代入する
                xlsSheet.Cells(i, 3) = dr("Sales_Name")             'セルに 品名を代入する
                xlsSheet.Cells(i, 4) = dr("Comp_Name")              'セルに 一般名を代入する
                xlsSheet.Cells(i, 5) = dr("Distribution_Company")   'セルに 販売会社を代入する
                xlsSheet.Cells(i, 6) = dr("Manufacture_Company")    'セルに 製造会社を代入する
                xlsSheet.Cells(i, 7) = dr("Standard")               'セルに 規格を代入する
                xlsSheet.Cells(i, 8) = dr("Package")                'セルに 包装を代入する
                xlsSheet.Cells(i, 9) = dr("NHI")                    'セルに 薬価を代入する
                xlsSheet.Cells(i, 10) = dr("Pac_TotalNo")           'セルに 包装数量を代入する
                ' EstimatePrice spells the pack price column TT_NHI, unlike EstimateCalc's TTNHI
                ' read in CreateEXCELFile1.
                xlsSheet.Cells(i, 11) = dr("TT_NHI")                'セルに 包装薬価を代入する
                xlsSheet.Cells(i, 12) = dr("EstimatePrice")         'セルに Estimate値を代入する
                xlsSheet.Cells(i, 13) = dr("ProfitRatio")           'セルに 値引率を代入する
                xlsSheet.Cells(i, 14) = dr("UnitProfit")            'セルに 単価獲得額を代入する

                If WsCode = "PRD" Then
                    xlsSheet.Cells(i, 15) = dr("WS_Name")              '販売卸企業名
                End If

                ' GE flag tinting applies only to the "PRD" sheet. The IsDBNull test guards the
                ' string comparisons, but And evaluates both sides, so the guard does not skip the
                ' WsCode test.
                If (Not (IsDBNull(dr("GEFlag")))) And WsCode = "PRD" Then
                    cellrange = "A" + i.ToString() + ":E" + i.ToString()
                    If dr("GEFlag") = "NPC" Then
                        xlsSheet.Range(cellrange).Interior.Color = Color.LightPink
                    ElseIf dr("GEFlag") = "NP" Then
                        xlsSheet.Range(cellrange).Interior.Color = Color.LightGreen
                    End If
                End If

                'プログレスバー値設定
                If PgbCounter + i > pgbCreate.Maximum Then
                    ' Progress is PgbCounter plus the current sheet row, clamped to this file's
                    ' row count. For a first file with 10 rows, i runs from 4 to 13 and values
                    ' above 10 show as 10; a later file starts with PgbCounter holding earlier
                    ' files' last rows.
                    pgbCreate.Value = pgbCreate.Maximum
                Else
                    pgbCreate.Value = PgbCounter + i
                End If

            Next

        End If
        ' Adds the last sheet row, header rows included, so 10 data rows add 13 and an empty
        ' result adds 3.
        PgbCounter = PgbCounter + i

        ' Borders start at header row 3 and end at the last written row, through O for "PRD" and N
        ' otherwise; with no data, only the header row is bordered.
        If WsCode = "PRD" Then
            cellrange = "A3" + ":O" + i.ToString()
        Else
            cellrange = "A3" + ":N" + i.ToString()
        End If
        cell = xlsSheet.Range(cellrange)
        border = cell.Borders
        border.LineStyle = XlLineStyle.xlContinuous

        ds.Dispose()
        adp.Dispose()
        cnn.Close()

        '20161009 <<<<<<<<<<<<<<<< ファイル名を指定して保存

        ExcelFormat = XlFileFormat.xlOpenXMLWorkbook  '形式：xlsx OOXMLフォーマット

        ' DisplayAlerts is restored to True in the Finally block before Quit.
        xlsApp.DisplayAlerts = False                  '警告メッセージを出さない 上書き保存の時に必要

        ' As in CreateEXCELFile1, the Finally releases the COM objects child to parent and quits
        ' Excel even when SaveAs throws, then sets xlsApp to Nothing for the close handlers.
        Try
        xlsBook.SaveAs(FilePathEX & "\" & WsName, ExcelFormat)    'ファイル名を指定して保存
        Finally

        System.Runtime.InteropServices.Marshal.ReleaseComObject(border) '終了作業
        System.Runtime.InteropServices.Marshal.ReleaseComObject(cell)   '終了作業
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlsSheet)   '終了作業
        xlsBook.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlsBook)    '終了作業
        xlsApp.DisplayAlerts = True
        xlsApp.Quit()                                               '終了作業
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlsApp) '終了作業
        xlsApp = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Empties every slot label, both file-name labels and the caution text. The exporters treat an
    ''' empty code label as an unused slot, so this must run before WsPhNameLoad.
    ''' </summary>
    Private Sub LblClear()
        lblWSName_01.Text = ""
        lblWSName_02.Text = ""
        lblWSName_03.Text = ""
        lblWSName_04.Text = ""
        lblWSName_05.Text = ""
        lblWSName_06.Text = ""
        lblWSName_07.Text = ""
        lblWSName_08.Text = ""
        lblWSName_09.Text = ""
        lblWSName_10.Text = ""
        lblCode_WS01.Text = ""
        lblCode_WS02.Text = ""
        lblCode_WS03.Text = ""
        lblCode_WS04.Text = ""
        lblCode_WS05.Text = ""
        lblCode_WS06.Text = ""
        lblCode_WS07.Text = ""
        lblCode_WS08.Text = ""
        lblCode_WS09.Text = ""
        lblCode_WS10.Text = ""
        lblEstResultList.Text = ""
        lblEstResultProduct.Text = ""
        lblCaution.Text = ""
    End Sub

    ''' <summary>
    ''' Fills the slots in order from the active rows of WSName, sorted by code, skipping the
    ''' "P0000" row. Each slot gets a file-name label and a "code name" label, which the exporters
    ''' slice by position. Rows past the tenth kept one match no Case and are left out, and trial
    ''' mode stops after three.
    ''' </summary>
    Private Sub WsPhNameLoad()
        Dim cnn As OleDbConnection
        Dim cmd As OleDbCommand
        Dim adp As OleDbDataAdapter
        Dim SQL As String = ""
        Dim ds As New DataSet
        Dim dr As DataRow
        Dim i As Integer = 0


        adp = New OleDbDataAdapter

        cnn = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")

        cnn.Open()
        cmd = cnn.CreateCommand

        i = 0

        ' OnStageFlag is compared with the text '1'; the ORDER BY on code fixes which wholesaler
        ' lands in which slot.
        SQL = "SELECT WSName.WSCode, WSName.WSName FROM(WSName) WHERE(((WSName.OnStageFlag) = '1')) ORDER BY WSName.WSCode;"

        adp = New OleDbDataAdapter(SQL, cnn)
        adp.Fill(ds, "NewTBL")

        If ds.Tables(0).Rows.Count > 0 Then

            For Each dr In ds.Tables(0).Rows
                'いったん自社コードはカット
                If dr("WSCode") = "P0000" Then
                    Continue For
                End If

                ' i counts only kept rows, so the skipped row leaves no gap and the slots fill
                ' contiguously from 01. CreateEXCELFile1 relies on this when it takes the last
                ' filled block as the rightmost column.
                i = i + 1
                Select Case i
                    Case 1
                        ' The file name is "落札品目_", the wholesaler name, "_", the date as yyyymmdd
                        ' and .xlsx. The code label is the code, a space and the name, which the
                        ' exporters cut with Mid(…, 1, 5) and Mid(…, 7).
                        lblWSName_01.Text = "落札品目_" & dr("WsName") & "_" & _
                                            Mid(lblCalcDate.Text, 1, 4) & _
                                            Mid(lblCalcDate.Text, 6, 2) & _
                                            Mid(lblCalcDate.Text, 9, 2) & ".xlsx"
                        lblCode_WS01.Text = dr("WSCode") & " " & dr("WsName")
                    Case 2
                        lblWSName_02.Text = "落札品目_" & dr("WsName") & "_" & _
                                            Mid(lblCalcDate.Text, 1, 4) & _
                                            Mid(lblCalcDate.Text, 6, 2) & _
                                            Mid(lblCalcDate.Text, 9, 2) & ".xlsx"
                        lblCode_WS02.Text = dr("WSCode") & " " & dr("WsName")
                    Case 3
                        lblWSName_03.Text = "落札品目_" & dr("WsName") & "_" & _
                                            Mid(lblCalcDate.Text, 1, 4) & _
                                            Mid(lblCalcDate.Text, 6, 2) & _
                                            Mid(lblCalcDate.Text, 9, 2) & ".xlsx"
                        lblCode_WS03.Text = dr("WSCode") & " " & dr("WsName")
                    Case 4
                        lblWSName_04.Text = "落札品目_" & dr("WsName") & "_" & _
                                            Mid(lblCalcDate.Text, 1, 4) & _
                                            Mid(lblCalcDate.Text, 6, 2) & _
                                            Mid(lblCalcDate.Text, 9, 2) & ".xlsx"
                        lblCode_WS04.Text = dr("WSCode") & " " & dr("WsName")
                    Case 5
                        lblWSName_05.Text = "落札品目_" & dr("WsName") & "_" & _
                                            Mid(lblCalcDate.Text, 1, 4) & _
                                            Mid(lblCalcDate.Text, 6, 2) & _
                                            Mid(lblCalcDate.Text, 9, 2) & ".xlsx"
                        lblCode_WS05.Text = dr("WSCode") & " " & dr("WsName")
                    Case 6
                        lblWSName_06.Text = "落札品目_" & dr("WsName") & "_" & _
                                            Mid(lblCalcDate.Text, 1, 4) & _
                                            Mid(lblCalcDate.Text, 6, 2) & _
                                            Mid(lblCalcDate.Text, 9, 2) & ".xlsx"
                        lblCode_WS06.Text = dr("WSCode") & " " & dr("WsName")
                    Case 7
                        lblWSName_07.Text = "落札品目_" & dr("WsName") & "_" & _
                                            Mid(lblCalcDate.Text, 1, 4) & _
                                            Mid(lblCalcDate.Text, 6, 2) & _
                                            Mid(lblCalcDate.Text, 9, 2) & ".xlsx"
                        lblCode_WS07.Text = dr("WSCode") & " " & dr("WsName")
                    Case 8
                        lblWSName_08.Text = "落札品目_" & dr("WsName") & "_" & _
                                            Mid(lblCalcDate.Text, 1, 4) & _
                                            Mid(lblCalcDate.Text, 6, 2) & _
                                            Mid(lblCalcDate.Text, 9, 2) & ".xlsx"
                        lblCode_WS08.Text = dr("WSCode") & " " & dr("WsName")
                    Case 9
                        lblWSName_09.Text = "落札品目_" & dr("WsName") & "_" & _
                                            Mid(lblCalcDate.Text, 1, 4) & _
                                            Mid(lblCalcDate.Text, 6, 2) & _
                                            Mid(lblCalcDate.Text, 9, 2) & ".xlsx"
                        lblCode_WS09.Text = dr("WSCode") & " " & dr("WsName")
                    Case 10
                        lblWSName_10.Text = "落札品目_" & dr("WsName") & "_" & _
                                            Mid(lblCalcDate.Text, 1, 4) & _
                                            Mid(lblCalcDate.Text, 6, 2) & _
                                            Mid(lblCalcDate.Text, 9, 2) & ".xlsx"
                        lblCode_WS10.Text = dr("WSCode") & " " & dr("WsName")
                End Select
                '試用モードは卸社3社まで。
                If Mid(StartPage.lblUsingPeriod.Text, 1, 4) = "試用期限" And i = 3 Then
                    ' The check runs after the slot is filled, so trial mode keeps slots 01 to 03.
                    ' It is triggered by the first four characters of StartPage's usage-period
                    ' label.
                    Exit For
                End If
            Next

        End If

        ' The dataset, adapter and connection are released on the normal path once the slots are
        ' filled.
        ds.Dispose()
        adp.Dispose()
        cnn.Close()


    End Sub


    ''' <summary>
    ''' Passes the page's help document, given as a path relative to the current directory, to
    ''' HelpStart.
    ''' </summary>
    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        Dim hlp As System.Diagnostics.Process

        hlp = HelpStart(".\Help\H14.pdf")

    End Sub

    Private Sub btnHelp_MouseHover(sender As Object, e As EventArgs) Handles btnHelp.MouseHover
        lblExplanation.Text = "このページのヘルプを表示します。"
    End Sub

    Private Sub btnHelp_MouseLeave(sender As Object, e As EventArgs) Handles btnHelp.MouseLeave
        lblExplanation.Text = ""
    End Sub


    ''' <summary>
    ''' Closing raises FormClosing and then disposal, whose handlers quit any Excel instance left by
    ''' a failed export.
    ''' </summary>
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click

        Me.Close()
    End Sub
    Private Sub btnBack_MouseHover(sender As Object, e As EventArgs) Handles btnBack.MouseHover
        lblExplanation.Text = "ページをクローズします。"
    End Sub
    Private Sub btnBack_MouseLeave(sender As Object, e As EventArgs) Handles btnBack.MouseLeave
        lblExplanation.Text = ""                                            'ボタン説明文クリア
    End Sub

End Class
