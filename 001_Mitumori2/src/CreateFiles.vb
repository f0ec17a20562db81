' Builds quotation-request Excel workbooks from products flagged in the Access database, one
' workbook per registered wholesaler. On load, FileNameGet reads the active names into WsName and
' turns them into the file names shown in lblWSName_01 to lblWSName_10. CreateFiles_Load then
' checks the StartPage status labels, and MitPrdNoCheck counts the flagged products, to decide
' whether creation is allowed. The two radio buttons choose the flag column (Mit_Flag or
' Mit_Flag_2) used for both the count and the export. CreateEXCELFile fills one hidden workbook
' and saves it once for each non-empty file-name label, so those label texts are the hand-off
' between loading and creating.
Option Strict Off

Imports Excel = Microsoft.Office.Interop.Excel
Public Class CreateFiles
    ''' <summary>
    ''' The Excel objects are fields rather than locals so FormClosing and Disposed can quit an
    ''' Excel instance still running; CreateEXCELFile sets xlsApp to Nothing only after its own
    ''' cleanup.
    ''' </summary>
    Dim xlsApp As Excel.Application 'エクセルアプリケーション
    Dim xlsBook As Excel.Workbook
    Dim xlsSheet As Excel.Worksheet

    ''' <summary>
    ''' Every generated workbook is saved into this folder; the file name comes from the text of an
    ''' lblWSName label.
    ''' </summary>
    Dim FilePathEX As String = "c:\Mitumori2\見積依頼" 'エクセルファイルの場所
    ''' <summary>
    ''' Eleven slots, 0 to 10: slot 0 holds the entry whose code is P0000, and slots 1 to 10 hold
    ''' the other names in WSCode order, each stored as "code name". Slot n feeds lblWSName_n.
    ''' </summary>
    Dim WsName(10) As String
    Dim InpFlag As String = ""

    '----------------------------------------------------------------------
    'ヘルプボタン処理
    '----------------------------------------------------------------------
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnHelp.Click
        Dim obj As System.Diagnostics.Process
        obj = HelpStart(".\Help\H04.pdf")
    End Sub
    ''' <summary>
    ''' Each hover handler writes a one-line explanation into lblExplanation, and the matching leave
    ''' handler blanks it, so only the control under the pointer is described.
    ''' </summary>
    Private Sub btnHelp_MouseHover(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnHelp.MouseHover
        lblExplanation.Text = "このページのヘルプを表示します。"
    End Sub
    Private Sub btnHelp_MouseLeave(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnHelp.MouseLeave
        lblExplanation.Text = ""
    End Sub
    ''' <summary>
    ''' Clearing the name labels matters because CreateEXCELFile writes one file for every lblWSName
    ''' label that still has text.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnBack.Click
        btnCreateFile.Enabled = False
        WSNameCodeClear()
        Me.Close()
    End Sub
    Private Sub btnBack_MouseHover(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnBack.MouseHover
        lblExplanation.Text = "ページをクローズします。"
    End Sub
    Private Sub btnBack_MouseLeave(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnBack.MouseLeave
        lblExplanation.Text = ""
    End Sub

    ''' <summary>
    ''' xlsApp is still set here only when CreateEXCELFile was left before its cleanup; in that case
    ''' the hidden Excel process is quit when the form closes.
    ''' </summary>
    Private Sub CreateFiles_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'ユーザー操作で　ページクローズされた時の処理
        If Not xlsApp Is Nothing Then
            xlsApp.Quit()
        End If
        xlsBook = Nothing
        xlsSheet = Nothing
    End Sub
    ''' <summary>
    ''' Repeats the FormClosing shutdown when the form is disposed.
    ''' </summary>
    Private Sub CreateFiles_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        If Not xlsApp Is Nothing Then
            xlsApp.Quit()
        End If
        xlsBook = Nothing
        xlsSheet = Nothing
    End Sub

    '========================================================================
    'ページ初期処理
    '========================================================================
    Private Sub CreateFiles_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.ClientSize = New System.Drawing.Size(750, 430) 'フォームの表示サイズ
        lblExplanation.Text = "" 'ヘルプの表示

        'すでに作ってあるファイル名を取得する
        FileNameGet()

        '包装データ読込事前チェック
        If StartPage.lblJanDataDate.Text = "読込まれていません。" Then 'ファイル読込がされていない時
            lblGuide.Text = "薬品包装データが読み込まれていません。"
            lblGuide.ForeColor = Color.Red
            lblGuide.Visible = True
        End If

        '見積特定品読込前チェック
        If StartPage.lblSelectPrd.Text = "読込まれていません。" Then 'ファイル読込がされていない時
            lblGuide3.Text = "見積品目特定データが読み込まれていません。"
            lblGuide3.ForeColor = Color.Red
            lblGuide3.Visible = True
        End If

        '薬価基準読込前チェック
        If StartPage.lblNhiDataDate.Text = "読込まれていません。" Then 'ファイル読込がされていない時
            lblGuide2.Text = "薬価基準データが読み込まれていません。"
            lblGuide2.ForeColor = Color.Red
            lblGuide2.Visible = True
            ' This caution replaces any caution FileNameGet set when no wholesaler is registered.
            lblCaution.Text = "薬価基準データがないので ジェネリックに対象を拡張できません。"
            lblCaution.Visible = True
        End If

        ' Visibility is worked out again from the text, so a label left empty stays hidden and any
        ' label given text is shown.
        If lblCaution.Text = "" Then
            lblCaution.Visible = False
        Else
            lblCaution.Visible = True
        End If

        If lblGuide.Text = "" Then
            lblGuide.Visible = False
        Else
            lblGuide.Visible = True
        End If
        If lblGuide2.Text = "" Then
            lblGuide2.Visible = False
        Else
            lblGuide2.Visible = True
        End If
        If lblGuide3.Text = "" Then
            lblGuide3.Visible = False
        Else
            lblGuide3.Visible = True
        End If

        '見積品目の数を 表示とファイル件数設定
        MitPrdNoCheck()

        '作成ボタンの処理
        If lblGuide.Text = "以下のファイルを「Mitumori2」内「見積依頼」フォルダに作ります。" And lblMitPrdNo.Text <> "見積対象品目が設定されていません。" Then
            btnCreateFile.Enabled = True
        Else
            btnCreateFile.Enabled = False
        End If

        '薬価基準が存在しない時
        If StartPage.lblNhiDataDate.Text = "読込まれていません。" Then 'ファイル読込がされていない時
            ' Without drug-price standard data only rbnNHI stays selectable, matching the caution
            ' shown above.
            rbnCompaund.Enabled = False
        Else
            rbnCompaund.Enabled = True
        End If


    End Sub

    '----------------------------------------------------------------------
    'ファイル作成ボタン
    '----------------------------------------------------------------------
    Private Sub btnCreateFile_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnCreateFile.Click
        ' Both buttons are disabled while Excel is being driven so neither can be pressed again;
        ' after the files are written the bar resets and the form closes.
        If MsgBox("見積依頼ファイルを作成してよろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        btnCreateFile.Enabled = False
        btnBack.Enabled = False
        CreateEXCELFile()
        MsgBox("見積依頼ファイルを作成しました。")
        btnCreateFile.Enabled = True
        btnBack.Enabled = True
        pgbCreate.Value = 0
        Me.Close()
    End Sub
    Private Sub btnCreateFile_MouseHover(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnCreateFile.MouseHover
        lblExplanation.Text = "見積依頼ファイルを作成します。"
    End Sub
    Private Sub btnCreateFile_MouseLeave(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnCreateFile.MouseLeave
        lblExplanation.Text = ""
    End Sub

    '見積品目の数を 表示とファイル件数設定
    Private Sub rbnNHI_CheckedChanged(sender As Object, e As EventArgs) Handles rbnNHI.CheckedChanged
        ' Each change recounts using the flag column of the button now checked, which updates the
        ' count label and the progress maximum.
        MitPrdNoCheck()
    End Sub
    Private Sub rbnCompaund_CheckedChanged(sender As Object, e As EventArgs) Handles rbnCompaund.CheckedChanged
        MitPrdNoCheck()
    End Sub
    '========================================================================
    'サブルーチン
    '========================================================================


    Private Sub CreateEXCELFile() 'EXCELファイルの新規作成処理
        ' Reads the flagged products and builds one hidden workbook: headers, product rows,
        ' formats, borders, a price-difference formula and unlocked input cells. It then saves
        ' that workbook once per wholesaler label.
        Dim DB As New System.Data.OleDb.OleDbConnection _
                       ("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        Dim CMD As System.Data.OleDb.OleDbCommand
        Dim DSET As New System.Data.DataSet
        Dim DADP As New System.Data.OleDb.OleDbDataAdapter
        Dim SqlMsg As String = ""

        DB.Open()
        CMD = DB.CreateCommand()

        ' rbnNHI selects by Mit_Flag and rbnCompaund by Mit_Flag_2. Both queries return the same
        ' columns in the same sort (name, company, standard, package count), so the two modes
        ' differ only in which products appear.
        If rbnNHI.Checked = True Then
            SqlMsg = "SELECT ProductMaster.HOT_Code, ProductMaster.JAN_Code, ProductMaster.Distribution_Company, ProductMaster.Sales_Name, " _
                     & "ProductMaster.Standard, ProductMaster.Package, ProductMaster.NHI, ProductMaster.Pac_TotalNo, ProductMaster.TT_NHI " _
                     & "FROM(ProductMaster) WHERE(((ProductMaster.Mit_Flag) = True)) " _
                     & "ORDER BY ProductMaster.Sales_Name, ProductMaster.Distribution_Company, ProductMaster.Standard, ProductMaster.Pac_TotalNo;"
        End If
        If rbnCompaund.Checked = True Then
            SqlMsg = "SELECT ProductMaster.HOT_Code, ProductMaster.JAN_Code, ProductMaster.Distribution_Company, ProductMaster.Sales_Name, " _
                     & "ProductMaster.Standard, ProductMaster.Package, ProductMaster.NHI, ProductMaster.Pac_TotalNo, ProductMaster.TT_NHI " _
                     & "FROM(ProductMaster) WHERE(((ProductMaster.Mit_Flag_2) = True)) " _
                     & "ORDER BY ProductMaster.Sales_Name, ProductMaster.Distribution_Company, ProductMaster.Standard, ProductMaster.Pac_TotalNo;"
        End If
        DADP = New System.Data.OleDb.OleDbDataAdapter(SqlMsg, DB)
        DADP.Fill(DSET, "NewTBL")

        'エクセルの初期化
        xlsApp = CreateObject("Excel.Application")
        ' A new workbook is created on each run; its default Sheet1 receives all the content and
        ' is the sheet later protected and saved under each name.
        xlsBook = xlsApp.Workbooks.Add() '新しいブックを追加
        xlsSheet = xlsBook.Sheets("Sheet1")  'シートを指定
        xlsBook.Application.Visible = False '非表示にする。

        '行位置をゼロ指定
        Dim RowIndex As Integer = 0

        '件名の書き込み
        xlsSheet.Cells(1, 3) = "見積品を追加する場合、JANコードは必須になります。下段の20行に追加できます。"

        '見出し部分
        RowIndex = 2
        ' Row 1 carries a note in C1 and later the wholesaler name in A1. Row 2 holds the eleven
        ' headers, and product rows start at row 3, so RowIndex ends as the product count + 2.
        xlsSheet.Cells(RowIndex, 1) = "HOTコード"
        xlsSheet.Cells(RowIndex, 2) = "JANコード"
        xlsSheet.Cells(RowIndex, 3) = "販売会社"
        xlsSheet.Cells(RowIndex, 4) = "品名"
        xlsSheet.Cells(RowIndex, 5) = "規格"
        xlsSheet.Cells(RowIndex, 6) = "包装"
        xlsSheet.Cells(RowIndex, 7) = "薬価"
        xlsSheet.Cells(RowIndex, 8) = "包装数"
        xlsSheet.Cells(RowIndex, 9) = "包装薬価"
        xlsSheet.Cells(RowIndex, 10) = "見積価"
        xlsSheet.Cells(RowIndex, 11) = "薬価差"

        If DSET.Tables(0).Rows.Count > 0 Then
            For Each Row In DSET.Tables(0).Rows
                RowIndex = RowIndex + 1
                ' The leading apostrophe makes Excel store the codes as text, so leading zeros and
                ' long digit strings are kept as written.
                xlsSheet.Cells(RowIndex, 1) = "'" & Row("HOT_Code")
                xlsSheet.Cells(RowIndex, 2) = "'" & Row("JAN_Code")
                xlsSheet.Cells(RowIndex, 3) = Row("Distribution_Company")
                xlsSheet.Cells(RowIndex, 4) = Row("Sales_Name")
                xlsSheet.Cells(RowIndex, 5) = Row("Standard")
                xlsSheet.Cells(RowIndex, 6) = Row("Package")
                xlsSheet.Cells(RowIndex, 7) = Row("NHI")
                xlsSheet.Cells(RowIndex, 8) = Row("Pac_TotalNo")
                xlsSheet.Cells(RowIndex, 9) = Row("TT_NHI")

                'プログレスバーの表示
                If RowIndex > pgbCreate.Maximum Then
                    pgbCreate.Value = pgbCreate.Maximum
                Else
                    pgbCreate.Value = RowIndex
                End If
            Next
        End If

        '見積品の挿入行にも罫線を引くための処理
        Dim oRange As Excel.Range
        Dim oBorders As Excel.Borders
        Dim i As Integer

        '行幅
        xlsSheet.Columns("A").ColumnWidth = 14.5
        xlsSheet.Columns("B").ColumnWidth = 14.5
        xlsSheet.Columns("C").ColumnWidth = 15
        xlsSheet.Columns("D").ColumnWidth = 25
        xlsSheet.Columns("E").ColumnWidth = 15
        xlsSheet.Columns("F").ColumnWidth = 12
        xlsSheet.Columns("G").ColumnWidth = 8
        xlsSheet.Columns("H").ColumnWidth = 8
        xlsSheet.Columns("I").ColumnWidth = 8

        xlsSheet.Columns("J").ColumnWidth = 8
        xlsSheet.Columns("K").ColumnWidth = 8

        'セルの書式設定
        xlsSheet.Range("G2:G" & (RowIndex + 20).ToString).NumberFormatLocal = "#,##.00 "
        ' Like the G format above, each format runs from row 2 to 20 rows past the last product,
        ' so rows the recipient adds are formatted the same. G shows two decimals, H to J show
        ' integers with thousands separators and K shows a percentage.
        xlsSheet.Range("H2:H" & (RowIndex + 20).ToString).NumberFormatLocal = "#,##0 "
        xlsSheet.Range("I2:I" & (RowIndex + 20).ToString).NumberFormatLocal = "#,##0 "
        xlsSheet.Range("J2:J" & (RowIndex + 20).ToString).NumberFormatLocal = "#,##0 "
        xlsSheet.Range("K2:K" & (RowIndex + 20).ToString).NumberFormatLocal = "0.00%_ "

        'すべてのセルに罫線を引く
        oRange = xlsSheet.Range("A1:K" & (RowIndex + 20).ToString)
        ' The borders cover A1 to K on that same last row, so the 20 blank rows look like part of
        ' the table.
        oBorders = oRange.Borders
        oBorders.LineStyle = Excel.XlLineStyle.xlContinuous

        For i = 3 To RowIndex + 20
            xlsSheet.Cells(i, 11) = "=If(and(ISNUMBER(J" & i.ToString & "), and(ISNUMBER(I" & i.ToString & "),I" & i.ToString & " > 0 )), 1-J" & i.ToString & "/I" & i.ToString & ",""-"")"
        Next

        '入力をしない部分の書式設定を解除(ロックを外す)
        xlsSheet.Range("J2:J" & RowIndex.ToString).Locked = False
        '20行ほど増やす
        xlsSheet.Range("A" & (RowIndex + 1).ToString & ":J" & (RowIndex + 20).ToString).Locked = False

        ' At this point J from row 2 to the last product row and A to J of the 20 spare rows are
        ' unlocked; everything else, including the K formulas, stays locked once Protect runs
        ' below. With 50 products, RowIndex is 52, so J2:J52 and A53:J72 are editable.
        DSET.Dispose()
        DADP.Dispose()
        DB.Close()

        'エクセルファイルを保存する変数
        Dim FilePathEXCL As String
        FilePathEXCL = FilePathEX
        ' xlOpenXMLWorkbook is the .xlsx format, which matches the extension FileNameGet puts on
        ' the labels.
        Dim fileNum As Excel.XlFileFormat = Excel.XlFileFormat.xlOpenXMLWorkbook

        ' With alerts off, SaveAs replaces an existing file of the same name without asking.
        xlsApp.DisplayAlerts = False '「入力した組み合わせと同じ名前のファイルが既に存在します。…」のダイアログが出ない

        ' This block repeats for labels 01 to 10: unprotect, write the name into A1, protect,
        ' save. SaveAs renames the open workbook, so the next block edits and saves the same
        ' content under the next name, and only A1 differs between the files.
        If lblWSName_01.Text <> "" Then
            xlsSheet.Unprotect 'シートのロックを解除する
            ' InStr is 1-based and "見積_" is three characters, so the start is the first character
            ' after it, and the length drops ".xlsx" (5 characters). Example: "ABC_見積_XYZ.xlsx"
            ' has length 15 with "見積_" at 5, giving start 8 and length 15 − 5 − 2 − 5 = 3, so the
            ' result is "XYZ".
            xlsSheet.Cells(1, 1) = "卸名 ： " & Mid(lblWSName_01.Text, InStr(lblWSName_01.Text, "見積_") + 3, Len(lblWSName_01.Text) - InStr(lblWSName_01.Text, "見積_") - 2 - 5)
            xlsSheet.Protect() 'シートをロックする


            xlsBook.SaveAs(FilePathEXCL & "\" & lblWSName_01.Text, fileNum)
        End If
        If lblWSName_02.Text <> "" Then
            xlsSheet.Unprotect 'シートのロックを解除する
            xlsSheet.Cells(1, 1) = "卸名 ： " & Mid(lblWSName_02.Text, InStr(lblWSName_02.Text, "見積_") + 3, Len(lblWSName_02.Text) - InStr(lblWSName_02.Text, "見積_") - 2 - 5)
            xlsSheet.Protect() 'シートをロックする

            xlsBook.SaveAs(FilePathEXCL & "\" & lblWSName_02.Text, fileNum)
        End If
        If lblWSName_03.Text <> "" Then
            xlsSheet.Unprotect 'シートのロックを解除する
            xlsSheet.Cells(1, 1) = "卸名 ： " & Mid(lblWSName_03.Text, InStr(lblWSName_03.Text, "見積_") + 3, Len(lblWSName_03.Text) - InStr(lblWSName_03.Text, "見積_") - 2 - 5)
            xlsSheet.Protect() 'シートをロックする

            xlsBook.SaveAs(FilePathEXCL & "\" & lblWSName_03.Text, fileNum)
        End If
        If lblWSName_04.Text <> "" Then
            xlsSheet.Unprotect 'シートのロックを解除する
            xlsSheet.Cells(1, 1) = "卸名 ： " & Mid(lblWSName_04.Text, InStr(lblWSName_04.Text, "見積_") + 3, Len(lblWSName_04.Text) - InStr(lblWSName_04.Text, "見積_") - 2 - 5)
            xlsSheet.Protect() 'シートをロックする

            xlsBook.SaveAs(FilePathEXCL & "\" & lblWSName_04.Text, fileNum)
        End If
        If lblWSName_05.Text <> "" Then
            xlsSheet.Unprotect 'シートのロックを解除する
            xlsSheet.Cells(1, 1) = "卸名 ： " & Mid(lblWSName_05.Text, InStr(lblWSName_05.Text, "見積_") + 3, Len(lblWSName_05.Text) - InStr(lblWSName_05.Text, "見積_") - 2 - 5)
            xlsSheet.Protect() 'シートをロックする

            xlsBook.SaveAs(FilePathEXCL & "\" & lblWSName_05.Text, fileNum)
        End If
        If lblWSName_06.Text <> "" Then
            xlsSheet.Unprotect 'シートのロックを解除する
            xlsSheet.Cells(1, 1) = "卸名 ： " & Mid(lblWSName_06.Text, InStr(lblWSName_06.Text, "見積_") + 3, Len(lblWSName_06.Text) - InStr(lblWSName_06.Text, "見積_") - 2 - 5)
            xlsSheet.Protect() 'シートをロックする

            xlsBook.SaveAs(FilePathEXCL & "\" & lblWSName_06.Text, fileNum)
        End If
        If lblWSName_07.Text <> "" Then
            xlsSheet.Unprotect 'シートのロックを解除する
            xlsSheet.Cells(1, 1) = "卸名 ： " & Mid(lblWSName_07.Text, InStr(lblWSName_07.Text, "見積_") + 3, Len(lblWSName_07.Text) - InStr(lblWSName_07.Text, "見積_") - 2 - 5)
            xlsSheet.Protect() 'シートをロックする

            xlsBook.SaveAs(FilePathEXCL & "\" & lblWSName_07.Text, fileNum)
        End If
        If lblWSName_08.Text <> "" Then
            xlsSheet.Unprotect 'シートのロックを解除する
            xlsSheet.Cells(1, 1) = "卸名 ： " & Mid(lblWSName_08.Text, InStr(lblWSName_08.Text, "見積_") + 3, Len(lblWSName_08.Text) - InStr(lblWSName_08.Text, "見積_") - 2 - 5)
            xlsSheet.Protect() 'シートをロックする

            xlsBook.SaveAs(FilePathEXCL & "\" & lblWSName_08.Text, fileNum)
        End If
        If lblWSName_09.Text <> "" Then
            xlsSheet.Unprotect 'シートのロックを解除する
            xlsSheet.Cells(1, 1) = "卸名 ： " & Mid(lblWSName_09.Text, InStr(lblWSName_09.Text, "見積_") + 3, Len(lblWSName_09.Text) - InStr(lblWSName_09.Text, "見積_") - 2 - 5)
            xlsSheet.Protect() 'シートをロックする

            xlsBook.SaveAs(FilePathEXCL & "\" & lblWSName_09.Text, fileNum)
        End If
        If lblWSName_10.Text <> "" Then
            xlsSheet.Unprotect 'シートのロックを解除する
            xlsSheet.Cells(1, 1) = "卸名 ： " & Mid(lblWSName_10.Text, InStr(lblWSName_10.Text, "見積_") + 3, Len(lblWSName_10.Text) - InStr(lblWSName_10.Text, "見積_") - 2 - 5)
            xlsSheet.Protect() 'シートをロックする

            xlsBook.SaveAs(FilePathEXCL & "\" & lblWSName_10.Text, fileNum)
        End If

        '後始末
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlsSheet)
        ' The sheet is released before the workbook is closed and Excel quits; xlsApp is then set
        ' to Nothing so the closing handlers skip Quit.
        xlsBook.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlsBook)
        xlsApp.Quit()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlsApp)
        xlsApp = Nothing

        pgbCreate.Value = pgbCreate.Maximum

    End Sub

    Private Sub MitPrdNoCheck() '作成ファイル数の計算
        ' Counts the products whose selected flag is True. A zero count sets the exact message
        ' that CreateFiles_Load compares against to keep creation disabled, and it leaves the
        ' progress bar untouched.
        Dim DB As New System.Data.OleDb.OleDbConnection _
                       ("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        Dim CMD As System.Data.OleDb.OleDbCommand
        Dim DSET As New System.Data.DataSet
        Dim DADP As New System.Data.OleDb.OleDbDataAdapter
        Dim SqlMsg As String = ""

        DB.Open()
        CMD = DB.CreateCommand()

        '見積対象商品の読込み
        If rbnNHI.Checked = True Then
            SqlMsg = "SELECT ProductMaster.HOT_Code FROM(ProductMaster) WHERE (((ProductMaster.Mit_Flag)=True));"
        End If
        If rbnCompaund.Checked = True Then
            SqlMsg = "SELECT ProductMaster.HOT_Code FROM(ProductMaster) WHERE (((ProductMaster.Mit_Flag_2)=True));"
        End If
        DADP = New System.Data.OleDb.OleDbDataAdapter(SqlMsg, DB)
        DADP.Fill(DSET, "NewTBL")

        If DSET.Tables(0).Rows.Count = 0 Then
            lblMitPrdNo.Text = "見積対象品目が設定されていません。"
            lblMitPrdNo.Visible = True
        Else
            lblMitPrdNo.Text = "見積対象は " & Format(DSET.Tables(0).Rows.Count, "#,##0") & " 包装が設定されています。"
            lblMitPrdNo.Visible = True
            pgbCreate.Value = 0
            ' The extra 20 matches the spare input rows CreateEXCELFile adds below the products.
            pgbCreate.Maximum = DSET.Tables(0).Rows.Count + 20
        End If


        DSET.Dispose()
        DADP.Dispose()
        DB.Close()
    End Sub
    Private Sub WSNameCodeClear() '初期化する変数達
        ' Hides the guide labels and blanks every pharmacy and wholesaler label, so only names set
        ' afresh by FileNameGet can lead to files.
        lblGuide.Visible = False
        lblGuide2.Visible = False
        lblGuide3.Visible = False
        lblWSCode_01.Text = ""
        lblWSCode_02.Text = ""
        lblWSCode_03.Text = ""
        lblWSCode_04.Text = ""
        lblWSCode_05.Text = ""
        lblWSCode_06.Text = ""
        lblWSCode_07.Text = ""
        lblWSCode_08.Text = ""
        lblWSCode_09.Text = ""
        lblWSCode_10.Text = ""

        lblPhName.Visible = False
        lblWSName_01.Visible = False
        lblWSName_02.Visible = False
        lblWSName_03.Visible = False
        lblWSName_04.Visible = False
        lblWSName_05.Visible = False
        lblWSName_06.Visible = False
        lblWSName_07.Visible = False
        lblWSName_08.Visible = False
        lblWSName_09.Visible = False
        lblWSName_10.Visible = False

        lblPhName.Text = ""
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

    End Sub

    Private Sub FileNameGet() 'すでに作ってあるファイル名を取得する
        ' Loads the active names into WsName, resets the guide and caution labels, and builds one
        ' file name per filled slot. In CreateEXCELFile, those file names both name the saved
        ' files and supply the wholesaler name written into A1.
        Dim DB As New System.Data.OleDb.OleDbConnection _
                       ("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        Dim CMD As System.Data.OleDb.OleDbCommand
        Dim DSET As New System.Data.DataSet
        Dim DADP As New System.Data.OleDb.OleDbDataAdapter
        Dim SqlMsg As String = ""

        Dim RecNum As Integer = 0

        DB.Open()
        CMD = DB.CreateCommand()

        Dim DR As DataRow

        RecNum = 0
        ' The test comes after the increment, so slots 0 to 10 are all cleared.
        Do
            WsName(RecNum) = ""
            RecNum += 1
        Loop Until RecNum > 10

        '見積対象の薬局名を読込
        RecNum = 0
        ' Only rows with OnStageFlag '1' are read, and the WSCode order fixes which wholesaler
        ' lands in which slot and label.
        SqlMsg = "SELECT WSName.WSName, WSName.WSCode FROM(WsName) WHERE(((WsName.OnStageFlag) = '1')) ORDER BY WSName.WSCode;"

        DADP = New System.Data.OleDb.OleDbDataAdapter(SqlMsg, DB)
        DADP.Fill(DSET, "NewTBL")

        If DSET.Tables(0).Rows.Count > 0 Then
            For Each DR In DSET.Tables(0).Rows
                ' The P0000 row goes to slot 0 without advancing RecNum; each other row takes the
                ' next slot from 1 upward.
                If DR("WSCode") = "P0000" Then
                    WsName(0) = "P0000 " & DR("WsName")
                Else
                    RecNum += 1
                    WsName(RecNum) = DR("WSCode") & " " & DR("WsName")
                    ' When StartPage's period label starts with "試用期限", the loop stops after the
                    ' third wholesaler, so at most three files are offered.
                    If Mid(StartPage.lblUsingPeriod.Text, 1, 4) = "試用期限" And RecNum = 3 Then
                        Exit For
                    End If
                End If
            Next
        End If

        DSET.Dispose()
        DADP.Dispose()
        DB.Close()
        ' These are blanked here so that CreateFiles_Load sees only messages set during this load.
        lblGuide.Text = ""
        lblGuide2.Text = ""
        lblGuide3.Text = ""
        lblCaution.Text = ""

        'クリア
        Call WSNameCodeClear()


        ' An empty slot 1 means no wholesaler was found; lblGuide then stays empty, so
        ' CreateFiles_Load keeps the create button disabled.
        If WsName(1) = "" Then
            lblCaution.Text = "卸名称を登録してください。ファイル作成できません。"
            lblCaution.Visible = True
        Else
            lblCaution.Visible = False
            ' CreateFiles_Load compares against this exact text to enable file creation.
            lblGuide.Text = "以下のファイルを「Mitumori2」内「見積依頼」フォルダに作ります。"
            lblGuide.ForeColor = Color.Black
            lblGuide.Visible = True
            '薬局名を取得
            If WsName(0) <> "" Then
                ' Mid from position 7 drops the first six characters, which for this entry are
                ' "P0000" and the space after it: "P0000 ABC" becomes "ABC".
                lblPhName.Text = "薬局名：" & Mid(WsName(0), 7, Len(WsName(0)) - 6)
                lblPhName.Visible = True
            End If
            '卸名称を取得
            If WsName(1) <> "" Then
                If WsName(0) = "" Then '試用時
                    ' With slot 0 empty the name is "見積_<wholesaler>.xlsx"; otherwise it is
                    ' "<pharmacy>_見積_<wholesaler>.xlsx". Example: pharmacy "ABC" and slot "W0001
                    ' XYZ" give "ABC_見積_XYZ.xlsx".
                    lblWSName_01.Text = "見積_" & Mid(WsName(1), 7, Len(WsName(1)) - 6) & ".xlsx"
                Else
                    lblWSName_01.Text = Mid(WsName(0), 7, Len(WsName(0)) - 6) & "_見積_" & Mid(WsName(1), 7, Len(WsName(1)) - 6) & ".xlsx"
                End If
                lblWSName_01.Visible = True
            End If

            ' The same pattern repeats for slots 2 to 10; only filled slots get a name and become
            ' visible, and the non-empty names are the ones CreateEXCELFile saves.
            If WsName(2) <> "" Then
                If WsName(0) = "" Then '試用時
                    lblWSName_02.Text = "見積_" & Mid(WsName(2), 7, Len(WsName(2)) - 6) & ".xlsx"
                Else
                    lblWSName_02.Text = Mid(WsName(0), 7, Len(WsName(0)) - 6) & "_見積_" & Mid(WsName(2), 7, Len(WsName(2)) - 6) & ".xlsx"
                End If
                lblWSName_02.Visible = True
            End If
            If WsName(3) <> "" Then
                If WsName(0) = "" Then '試用時
                    lblWSName_03.Text = "見積_" & Mid(WsName(3), 7, Len(WsName(3)) - 6) & ".xlsx"
                Else
                    lblWSName_03.Text = Mid(WsName(0), 7, Len(WsName(0)) - 6) & "_見積_" & Mid(WsName(3), 7, Len(WsName(3)) - 6) & ".xlsx"
                End If
                lblWSName_03.Visible = True
            End If
            If WsName(4) <> "" Then
                If WsName(0) = "" Then '試用時
                    lblWSName_04.Text = "見積_" & Mid(WsName(4), 7, Len(WsName(4)) - 6) & ".xlsx"
                Else
                    lblWSName_04.Text = Mid(WsName(0), 7, Len(WsName(0)) - 6) & "_見積_" & Mid(WsName(4), 7, Len(WsName(4)) - 6) & ".xlsx"
                End If
                lblWSName_04.Visible = True
            End If
            If WsName(5) <> "" Then
                If WsName(0) = "" Then '試用時
                    lblWSName_05.Text = "見積_" & Mid(WsName(5), 7, Len(WsName(5)) - 6) & ".xlsx"
                Else
                    lblWSName_05.Text = Mid(WsName(0), 7, Len(WsName(0)) - 6) & "_見積_" & Mid(WsName(5), 7, Len(WsName(5)) - 6) & ".xlsx"
                End If
                lblWSName_05.Visible = True
            End If
            If WsName(6) <> "" Then
                If WsName(0) = "" Then '試用時
                    lblWSName_06.Text = "見積_" & Mid(WsName(6), 7, Len(WsName(6)) - 6) & ".xlsx"
                Else
                    lblWSName_06.Text = Mid(WsName(0), 7, Len(WsName(0)) - 6) & "_見積_" & Mid(WsName(6), 7, Len(WsName(6)) - 6) & ".xlsx"
                End If
                lblWSName_06.Visible = True
            End If
            If WsName(7) <> "" Then
                If WsName(0) = "" Then '試用時
                    lblWSName_07.Text = "見積_" & Mid(WsName(7), 7, Len(WsName(7)) - 6) & ".xlsx"
                Else
                    lblWSName_07.Text = Mid(WsName(0), 7, Len(WsName(0)) - 6) & "_見積_" & Mid(WsName(7), 7, Len(WsName(7)) - 6) & ".xlsx"
                End If
                lblWSName_07.Visible = True
            End If
            If WsName(8) <> "" Then
                If WsName(0) = "" Then '試用時
                    lblWSName_08.Text = "見積_" & Mid(WsName(8), 7, Len(WsName(8)) - 6) & ".xlsx"
                Else
                    lblWSName_08.Text = Mid(WsName(0), 7, Len(WsName(0)) - 6) & "_見積_" & Mid(WsName(8), 7, Len(WsName(8)) - 6) & ".xlsx"
                End If
                lblWSName_08.Visible = True
            End If
            If WsName(9) <> "" Then
                If WsName(0) = "" Then '試用時
                    lblWSName_09.Text = "見積_" & Mid(WsName(9), 7, Len(WsName(9)) - 6) & ".xlsx"
                Else
                    lblWSName_09.Text = Mid(WsName(0), 7, Len(WsName(0)) - 6) & "_見積_" & Mid(WsName(9), 7, Len(WsName(9)) - 6) & ".xlsx"
                End If
                lblWSName_09.Visible = True
            End If
            If WsName(10) <> "" Then
                If WsName(0) = "" Then '試用時
                    lblWSName_10.Text = "見積_" & Mid(WsName(10), 7, Len(WsName(10)) - 6) & ".xlsx"
                Else
                    lblWSName_10.Text = Mid(WsName(0), 7, Len(WsName(0)) - 6) & "_見積_" & Mid(WsName(10), 7, Len(WsName(10)) - 6) & ".xlsx"
                End If
                lblWSName_10.Visible = True
            End If

        End If


    End Sub


End Class
