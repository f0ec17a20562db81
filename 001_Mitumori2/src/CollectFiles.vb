' Loads wholesalers' returned estimate workbooks from a fixed folder into an Access database and
' builds per-product price comparison tables from them. When the form loads, FileNameGet turns the
' active WsName rows into up to ten expected file names. It holds them in the lblWSName_xx and
' lblWSCode_xx label slots, FileExictCheck marks which of those files exist, and labels on
' StartPage decide which buttons are enabled. The load button then runs LoadSequence (clear the
' work tables, read each present workbook into EstimatePrice_TEMP), LoadedDate, CreateRanking and
' CreateTable, in that order. The numbered label slots are the state these methods share: slot n's
' wholesaler fills the EstPrice_n, Rank_n and Ratio_n columns, and the date LoadedDate writes to
' StartPage.lblCalcDate is read back by CreateTable as the CalcedDate it stores.
Imports System.Data.OleDb
Public Class CollectFiles

    ''' <summary>
    ''' Folder holding the returned workbooks; FileExictCheck, LoadSequence and ExcelLoad each build
    ''' a file path by joining it with a slot's lblWSName_xx text.
    ''' </summary>
    Dim FilePathEX As String = "c:\Mitumori2\回収読込"
    ''' <summary>
    ''' The Excel automation objects are fields so the Disposed handler can reach them; ExcelLoad
    ''' quits the application and resets xlsApp to Nothing once it has the sheet name, so the
    ''' handler finds an instance only when a load stopped before that point.
    ''' </summary>
    Dim xlsApp As Microsoft.Office.Interop.Excel.Application
    Dim xlsBook As Microsoft.Office.Interop.Excel.Workbook
    Dim xlsSheet As Microsoft.Office.Interop.Excel.Worksheet
    ''' <summary>
    ''' Slot 0 takes the row whose code is P0000 and slots 1 to 10 the other active wholesalers,
    ''' each stored as the five-character code, a space and the name; the slot index becomes the _01
    ''' to _10 suffix of the labels and of the EstimateCalc columns.
    ''' </summary>
    Dim WsName(10) As String
    Dim InpFlag As String = ""
    Private Sub btnHelp_Click(sender As System.Object, e As System.EventArgs) Handles btnHelp.Click
        HelpStart(".\Help\H05.pdf")
    End Sub

    ''' <summary>
    ''' The hover and leave handler pairs share lblExplanation as a one-line hint area: hover writes
    ''' the button's description and leave blanks it again.
    ''' </summary>
    Private Sub btnHelp_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnHelp.MouseHover
        lblExplanation.Text = "このページのヘルプを表示します。"
    End Sub

    Private Sub btnHelp_MouseLeave(sender As Object, e As System.EventArgs) Handles btnHelp.MouseLeave
        lblExplanation.Text = ""
    End Sub

    Private Sub btnBack_Click(sender As System.Object, e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub

    Private Sub btnBack_MouseHover(sender As Object, e As System.EventArgs) Handles btnBack.MouseHover
        lblExplanation.Text = "ページをクローズします。"
    End Sub

    Private Sub btnBack_MouseLeave(sender As Object, e As System.EventArgs) Handles btnBack.MouseLeave
        lblExplanation.Text = ""
    End Sub

    Private Sub CollectFiles_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        ' Quits an Excel instance left behind by an interrupted ExcelLoad; after a completed load
        ' xlsApp is already Nothing and nothing is quit here.
        If xlsApp IsNot Nothing Then xlsApp.Quit()
        xlsBook = Nothing
        xlsSheet = Nothing
    End Sub

    Private Sub CollectFiles_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End Sub

    Private Sub btnResultSave_Click(sender As System.Object, e As System.EventArgs) Handles btnResultSave.Click
        ' Opens the save form modally; the button is enabled in Load only when StartPage shows a
        ' calculation date, and it is enabled again at the end of each completed run.
        ResultSave.ShowDialog()
    End Sub

    Private Sub btnResultSave_MouseHover(sender As Object, e As System.EventArgs) Handles btnResultSave.MouseHover
        lblExplanation.Text = "見積結果を保管します。"
    End Sub

    Private Sub btnResultSave_MouseLeave(sender As Object, e As System.EventArgs) Handles btnResultSave.MouseLeave
        lblExplanation.Text = ""
    End Sub

    ''' <summary>
    ''' Prepares the screen in a fixed order: FileNameGet must run before FileExictCheck because the
    ''' existence check reads the file names FileNameGet writes into the slot labels, and the button
    ''' states are then derived from StartPage's labels rather than from the database.
    ''' </summary>
    Private Sub CollectFiles_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.ClientSize = New System.Drawing.Size(730, 430)
        ' Copied once when the form loads from StartPage, whose label LoadedDate rewrites with
        ' each new run date.
        lblCalcDate.Text = StartPage.lblCalcDate.Text

        'すべてのヘルプ表示をクリア
        lblExplanation.Text = ""

        'lblGuideを可視化、lblExist（一覧）をファイルの存在によりテキストと文字色変更、WSCode,Nameをクリア
        '２．lblWSCode_xxにWSコード、lblWSName_xxにＷＳ名称をセット
        FileNameGet()

        '３．（lblWSCodeから）以下フォルダパス＋ラベル名で存在チェック
        FileExictCheck()

        'Jan薬品包装データが読み込まれていない場合、実行不可。その旨を表示。
        If StartPage.lblJanDataDate.Text = "読込まれていません。" Then
            ' Runs after FileNameGet, so this branch decides lblCaution's final state, either the
            ' package-data message or a hidden blank label, replacing any wholesaler message
            ' FileNameGet put there; lblGuide still carries that message. The test compares
            ' display text, so it must match StartPage's not-loaded wording exactly.
            lblCaution.Visible = True
            lblCaution.Text = "薬品包装データが読み込まれていません。"
            btnLoadCalc.Enabled = False
        Else
            lblCaution.Visible = False
            lblCaution.Text = ""
            btnLoadCalc.Enabled = True
        End If

        '集計していない場合、結果保管ボタンを無効化
        If StartPage.lblCalcDate.Text = "集計していません。" Then
            ' Result saving needs an earlier calculation; the literal must match StartPage's text
            ' for that case, since LoadedDate replaces it with a date followed by " 集計".
            btnResultSave.Enabled = False
        Else
            btnResultSave.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' Runs the whole load pipeline after a Yes/No confirmation. CreateRanking must write Rank into
    ''' EstimatePrice_TEMP before CreateTable copies it, and LoadedDate must set
    ''' StartPage.lblCalcDate before CreateTable reads its first ten characters as the CalcedDate
    ''' value.
    ''' </summary>
    Private Sub btnLoadCalc_Click(sender As System.Object, e As System.EventArgs) Handles btnLoadCalc.Click

        ' Only a No answer leaves; the dialog offers just Yes and No, so Yes falls through to the
        ' load.
        Select Case MsgBox("読込を開始してよろしいですか？", vbYesNo)
            Case MsgBoxResult.No
                Exit Sub
        End Select

        ' The three buttons stay disabled while the steps run, so the pipeline cannot be started a
        ' second time and the back button cannot close the form while tables are being rebuilt;
        ' they come back on after CreateTable returns.
        btnLoadCalc.Enabled = False
        btnResultSave.Enabled = False
        btnBack.Enabled = False

        'DBデータがある場合、削除

        LoadSequence()

        '集計日を登録
        LoadedDate()

        'ランキング表作成
        CreateRanking()

        'テーブル作成
        CreateTable()


        ' After the message is dismissed, result saving is enabled because a calculation date now
        ' exists, and both progress bars return to zero for the next run.
        MsgBox("読込、終了しました.")
        btnLoadCalc.Enabled = True
        btnResultSave.Enabled = True
        btnBack.Enabled = True

        pgbLoad.Value = 0
        pgbJudge.Value = 0

    End Sub

    ''' <summary>
    ''' Records today's date as the calculation date, both in the DataDate table under class CAL and
    ''' on StartPage, whose label the later steps parse.
    ''' </summary>
    Private Sub LoadedDate()

        Dim dtsTemp As New DataSet
        Dim dtaTemp As New OleDbDataAdapter

        Dim cmd As OleDbCommand
        Dim Strsql As String = ""

        ' Each method that touches the database opens its own connection to this fixed path and
        ' closes it before returning, so no connection is shared between the pipeline steps.
        Dim cnt As OleDbConnection = New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        cnt.Open()
        cmd = cnt.CreateCommand()

        ' Deleting before inserting leaves a single CAL row in DataDate, so readers of that table
        ' need not choose among several calculation dates.
        cmd.CommandText = "Delete from  DataDate where Class = 'CAL';"
        cmd.ExecuteNonQuery()

        ' Builds yyyy/MM/dd by zero-padding: month 3 becomes "03" and Right keeps "03", month 12
        ' becomes "012" and Right keeps "12"; with a four-digit year the result is ten characters,
        ' which is why CreateTable reads it back with Mid(…, 1, 10).
        Dim calcdate As String = Year(Today) & "/" & Strings.Right("0" & Month(Today), 2) & "/" & Strings.Right("0" & Microsoft.VisualBasic.Day(Today), 2)
        cmd.CommandText = "Insert Into DataDate( DataDate, Class)  Values('" & calcdate & "', 'CAL');"
        cmd.ExecuteNonQuery()

        dtsTemp.Dispose()
        dtaTemp.Dispose()

        cnt.Close()

        ' The " 集計" suffix added here is cut off again by the Mid(…, 1, 10) calls in CreateTable.
        StartPage.lblCalcDate.Text = calcdate & " 集計"

    End Sub
    ''' <summary>
    ''' Builds the result tables from the ranked EstimatePrice_TEMP. EstimateCalc gets one row per
    ''' product with each wholesaler's price in its slot columns, and EstimatePrice gets one row per
    ''' quote line with master details and profit figures. EstimatePrice_Remain gets the lines the
    ''' product master cannot identify, and WSNameRep the names of the slots used. Products are
    ''' matched to ProductMaster by HOT_Code first, and by JAN_Code when a line's HOT_Code is the
    ''' '-' marker ExcelLoad stores for a blank cell.
    ''' </summary>
    Private Sub CreateTable()

        Dim dtsTemp As New DataSet
        Dim dtaTemp As New OleDbDataAdapter

        Dim drwTemp As DataRow

        Dim cmd As OleDbCommand
        Dim Strsql As String = ""

        Dim cnt As OleDbConnection = New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        cnt.Open()
        cmd = cnt.CreateCommand()

        ' GROUP BY over every selected master column collapses several wholesalers quoting the
        ' same HOT_Code into one EstimateCalc row; the date column is a constant taken from
        ' StartPage's label.
        cmd.CommandText = "INSERT INTO EstimateCalc ( HOT_Code, JAN_Code, NHI_Code, GEFlag, Sales_Name, Comp_Name, Standard, Package, Pac_TotalNo, Pac_TotalUnit, NHI, TTNHI, Distribution_Company, Manufacture_Company, CalcedDate ) SELECT ProductMaster.HOT_Code, ProductMaster.JAN_Code, ProductMaster.NHI_Code, ProductMaster.GEFlag, ProductMaster.Sales_Name, ProductMaster.Comp_Name, ProductMaster.Standard, ProductMaster.Package, ProductMaster.Pac_TotalNo, ProductMaster.Pac_TotalUnit, ProductMaster.NHI, ProductMaster.TT_NHI, ProductMaster.Distribution_Company, ProductMaster.Manufacture_Company,'" & Mid(StartPage.lblCalcDate.Text, 1, 10) & "' as CalDate FROM ProductMaster INNER JOIN EstimatePrice_TEMP ON ProductMaster.HOT_Code = EstimatePrice_TEMP.HOT_Code GROUP BY ProductMaster.HOT_Code, ProductMaster.JAN_Code, ProductMaster.NHI_Code, ProductMaster.GEFlag, ProductMaster.Sales_Name, ProductMaster.Comp_Name, ProductMaster.Standard, ProductMaster.Package, ProductMaster.Pac_TotalNo, ProductMaster.Pac_TotalUnit, ProductMaster.NHI, ProductMaster.TT_NHI, ProductMaster.Distribution_Company, ProductMaster.Manufacture_Company;"
        cmd.ExecuteNonQuery()

        'A-2
        'EstimatePrice_Remainテーブル作成。EstimatePrice_TEMPにHOT_Code登録が無い物を新規レコードを作成、入力。
        cmd.CommandText = "INSERT INTO EstimatePrice_Remain ( WS_Code, WS_Name, HOT_Code, JAN_Code, Distribution_Company, Sales_Name, Standard, Package, NHI, Pac_TotalNo, TT_NHI, EstimatePrice, ProfitRatio, Rank, CalcedDate ) SELECT EstimatePrice_TEMP.WS_Code, EstimatePrice_TEMP.WS_Name, EstimatePrice_TEMP.HOT_Code, EstimatePrice_TEMP.JAN_Code, EstimatePrice_TEMP.Distribution_Company, EstimatePrice_TEMP.Sales_Name, EstimatePrice_TEMP.Standard, EstimatePrice_TEMP.Package, EstimatePrice_TEMP.NHI, EstimatePrice_TEMP.Pac_TotalNo, EstimatePrice_TEMP.TT_NHI, EstimatePrice_TEMP.EstimatePrice, EstimatePrice_TEMP.ProfitRatio, EstimatePrice_TEMP.Rank,'" & Mid(StartPage.lblCalcDate.Text, 1, 10) & "' as CalDate FROM EstimatePrice_TEMP LEFT JOIN ProductMaster ON EstimatePrice_TEMP.HOT_Code = ProductMaster.HOT_Code WHERE (((ProductMaster.HOT_Code) Is Null));"
        ' The LEFT JOIN with the Is Null filter keeps TEMP lines whose HOT_Code has no master
        ' match, which includes lines whose code cell was blank and stored as '-' by ExcelLoad
        ' unless the master itself holds '-'.
        cmd.ExecuteNonQuery()

        ' Remain lines whose JAN_Code is in the master get the master's description, one row per
        ' product, and none for a product that already has its row from the HOT_Code insert above.
        cmd.CommandText = "INSERT INTO EstimateCalc ( HOT_Code, JAN_Code, NHI_Code, GEFlag, Sales_Name, Comp_Name, Standard, Package, Pac_TotalNo, Pac_TotalUnit, NHI, TTNHI, Distribution_Company, Manufacture_Company, CalcedDate ) SELECT ProductMaster.HOT_Code, ProductMaster.JAN_Code, ProductMaster.NHI_Code, ProductMaster.GEFlag, ProductMaster.Sales_Name, ProductMaster.Comp_Name, ProductMaster.Standard, ProductMaster.Package, ProductMaster.Pac_TotalNo, ProductMaster.Pac_TotalUnit, ProductMaster.NHI, ProductMaster.TT_NHI, ProductMaster.Distribution_Company, ProductMaster.Manufacture_Company, '" & Mid(StartPage.lblCalcDate.Text, 1, 10) & "' as CalDate FROM EstimatePrice_Remain INNER JOIN ProductMaster ON EstimatePrice_Remain.JAN_Code = ProductMaster.JAN_Code WHERE ProductMaster.HOT_Code Not In (SELECT EstimatePrice_TEMP.HOT_Code FROM EstimatePrice_TEMP) GROUP BY ProductMaster.HOT_Code, ProductMaster.JAN_Code, ProductMaster.NHI_Code, ProductMaster.GEFlag, ProductMaster.Sales_Name, ProductMaster.Comp_Name, ProductMaster.Standard, ProductMaster.Package, ProductMaster.Pac_TotalNo, ProductMaster.Pac_TotalUnit, ProductMaster.NHI, ProductMaster.TT_NHI, ProductMaster.Distribution_Company, ProductMaster.Manufacture_Company;"
        cmd.ExecuteNonQuery()

        'A-1 
        '集計データの存在するWSコードをEstimatePrice_Remainから重複なしで取得する。
        ' Taken before the JAN-matched lines leave Remain, so every wholesaler with a line the
        ' master does not know by HOT code (a JAN-only line included) gets the JAN-keyed pass.
        Dim Str As String = ""
        ' Str collects the codes separated by spaces, for example " P0001 P0003" for two
        ' wholesalers, and is searched with InStr further down to decide which slots get the
        ' JAN-keyed price pass.
        Strsql = "SELECT EstimatePrice_Remain.WS_Code FROM(EstimatePrice_Remain) GROUP BY EstimatePrice_Remain.WS_Code;"
        dtaTemp = New OleDbDataAdapter(Strsql, cnt)
        dtaTemp.Fill(dtsTemp, "NewTBL")

        If dtsTemp.Tables(0).Rows.Count > 0 Then
            For Each drwTemp In dtsTemp.Tables(0).Rows
                Str = Str & " " & drwTemp.Item("WS_Code")
            Next
        End If

        ' After this delete the Remain table holds only lines the master knows by neither HOT_Code
        ' nor JAN_Code; the following steps treat those as new products.
        cmd.CommandText = "DELETE EstimatePrice_Remain.JAN_Code FROM(EstimatePrice_Remain) WHERE (((EstimatePrice_Remain.JAN_Code) In (SELECT ProductMaster.JAN_Code FROM EstimatePrice_Remain INNER JOIN ProductMaster ON EstimatePrice_Remain.JAN_Code = ProductMaster.JAN_Code)));"
        cmd.ExecuteNonQuery()

        ' One placeholder EstimateCalc row per distinct unknown JAN_Code, with '-' as HOT_Code and
        ' only the JAN and date filled, so these products still have a row to receive wholesalers'
        ' prices.
        cmd.CommandText = "INSERT INTO EstimateCalc (HOT_Code, JAN_Code, CalcedDate ) Select '-' as Temp, EstimatePrice_Remain.JAN_Code, '" & Mid(StartPage.lblCalcDate.Text, 1, 10) & "' as CalDate FROM(EstimatePrice_Remain) GROUP BY EstimatePrice_Remain.JAN_Code;"
        cmd.ExecuteNonQuery()


        ' Copies the description of the rank 1 line, the lowest price as CreateRanking numbers it,
        ' into those placeholder rows; rows built from the master cannot match here because their
        ' JAN codes were removed from Remain above.
        cmd.CommandText = "UPDATE EstimateCalc INNER JOIN EstimatePrice_Remain ON EstimateCalc.JAN_Code = EstimatePrice_Remain.JAN_Code SET EstimateCalc.Sales_Name = [EstimatePrice_Remain]![Sales_Name], EstimateCalc.Distribution_Company = [EstimatePrice_Remain]![Distribution_Company], EstimateCalc.Standard = [EstimatePrice_Remain]![Standard], EstimateCalc.Package = [EstimatePrice_Remain]![Package], EstimateCalc.Pac_TotalNo = [EstimatePrice_Remain]![Pac_TotalNo] WHERE (((EstimatePrice_Remain.Rank)=1));"
        cmd.ExecuteNonQuery()


        ' One EstimatePrice row per TEMP line matched by HOT_Code, with descriptive columns from
        ' the master rather than the sheet; ProfitRatio and UnitProfit start at zero and are
        ' computed by the MEDIS update below.
        cmd.CommandText = "INSERT INTO EstimatePrice ( WS_Code, WS_Name, HOT_Code, JAN_Code, NHI_Code, GEFlag, Sales_Name, Comp_Name, Standard, Package, Pac_TotalNo, NHI, TT_NHI, Distribution_Company, Manufacture_Company, EstimatePrice, ProfitRatio, Rank, UnitProfit, CalcedDate ) SELECT EstimatePrice_TEMP.WS_Code, EstimatePrice_TEMP.WS_Name, ProductMaster.HOT_Code, ProductMaster.JAN_Code, ProductMaster.NHI_Code, ProductMaster.GEFlag, ProductMaster.Sales_Name, ProductMaster.Comp_Name, ProductMaster.Standard, ProductMaster.Package, ProductMaster.Pac_TotalNo, ProductMaster.NHI, ProductMaster.TT_NHI, ProductMaster.Distribution_Company, ProductMaster.Manufacture_Company, EstimatePrice_TEMP.EstimatePrice, 0 as PRatio, EstimatePrice_TEMP.Rank, 0.0 AS UnitProfit, '" & Mid(StartPage.lblCalcDate.Text, 1, 10) & "' as CalDate FROM ProductMaster INNER JOIN EstimatePrice_TEMP ON ProductMaster.HOT_Code = EstimatePrice_TEMP.HOT_Code;"
        cmd.ExecuteNonQuery()


        ' Same insert for lines without a HOT_Code ('-') that the master knows by JAN_Code; the
        ' '-' filter keeps lines already inserted by HOT_Code from being inserted twice.
        cmd.CommandText = "INSERT INTO EstimatePrice ( WS_Code, WS_Name, HOT_Code, JAN_Code, NHI_Code, GEFlag, Sales_Name, Comp_Name, Standard, Package, Pac_TotalNo, NHI, TT_NHI, Distribution_Company, Manufacture_Company, EstimatePrice, ProfitRatio, Rank, UnitProfit, CalcedDate ) SELECT EstimatePrice_TEMP.WS_Code, EstimatePrice_TEMP.WS_Name, ProductMaster.HOT_Code, ProductMaster.JAN_Code, ProductMaster.NHI_Code, ProductMaster.GEFlag, ProductMaster.Sales_Name, ProductMaster.Comp_Name, ProductMaster.Standard, ProductMaster.Package, ProductMaster.Pac_TotalNo, ProductMaster.NHI, ProductMaster.TT_NHI, ProductMaster.Distribution_Company, ProductMaster.Manufacture_Company, EstimatePrice_TEMP.EstimatePrice, 0 as PRatio, EstimatePrice_TEMP.Rank, 0 AS UnitProfit, '" & Mid(StartPage.lblCalcDate.Text, 1, 10) & "' as CalDate FROM ProductMaster INNER JOIN EstimatePrice_TEMP ON ProductMaster.JAN_Code = EstimatePrice_TEMP.JAN_Code WHERE (((EstimatePrice_TEMP.HOT_Code)='-'));"
        cmd.ExecuteNonQuery()


        'NewRecord  
        cmd.CommandText = "INSERT INTO EstimatePrice ( WS_Code, WS_Name, HOT_Code, JAN_Code, NHI_Code, GEFlag, Sales_Name, Comp_Name, Standard, Package, Pac_TotalNo, NHI, TT_NHI, Distribution_Company, Manufacture_Company, EstimatePrice, ProfitRatio, Rank, UnitProfit, CalcedDate ) SELECT EstimatePrice_TEMP.WS_Code, EstimatePrice_TEMP.WS_Name, EstimatePrice_TEMP.HOT_Code, EstimatePrice_TEMP.JAN_Code, '-' AS NHI_Code, '-' AS GE_Flag, EstimatePrice_TEMP.Sales_Name, '-' AS Comp_Name, EstimatePrice_TEMP.Standard, EstimatePrice_TEMP.Package, EstimatePrice_TEMP.Pac_TotalNo, 0 as B, 0 as A, EstimatePrice_TEMP.Distribution_Company, '-' AS Manufacture_Company, EstimatePrice_TEMP.EstimatePrice, 0 as PRatio, EstimatePrice_TEMP.Rank, 0 AS UnitProfit, '-' as CalDate FROM ProductMaster RIGHT JOIN EstimatePrice_TEMP ON ProductMaster.JAN_Code = EstimatePrice_TEMP.JAN_Code WHERE (((ProductMaster.JAN_Code) Is Null) AND ((EstimatePrice_TEMP.HOT_Code) Not In (SELECT ProductMaster.HOT_Code FROM ProductMaster)));"
        ' The RIGHT JOIN keeps every TEMP line and the Is Null test leaves those with no master
        ' JAN match. The Not In test drops lines already inserted by HOT_Code, so a line known by
        ' HOT code but with an unknown JAN is not duplicated. The sheet's own description is kept,
        ' master-only columns get '-', NHI and TT_NHI get 0, and CalcedDate gets '-'.
        cmd.ExecuteNonQuery()

        'UpdateProfit
        cmd.CommandText = "UPDATE EstimatePrice INNER JOIN MEDIS ON EstimatePrice.HOT_Code = MEDIS.HOT_Code SET EstimatePrice.ProfitRatio = 1- [EstimatePrice]![EstimatePrice]/[EstimatePrice]![TT_NHI], EstimatePrice.UnitProfit = ([EstimatePrice]![TT_NHI]-[EstimatePrice]![EstimatePrice])/[EstimatePrice]![Pac_TotalNo]*[MEDIS]![UnitNo] WHERE (((IsNumeric([EstimatePrice]![TT_NHI]))=True) AND (([EstimatePrice]![TT_NHI])<>0));"
        ' Both figures are computed only for products listed in MEDIS with a numeric non-zero
        ' TT_NHI, which keeps the division by TT_NHI defined. Example: TT_NHI 1000 and
        ' EstimatePrice 850 give ProfitRatio 1 - 0.85 = 0.15; with Pac_TotalNo 100 and UnitNo 1,
        ' UnitProfit is 150 / 100 × 1 = 1.5. Rows from the new-record insert have TT_NHI 0 and
        ' keep their zeros.
        cmd.ExecuteNonQuery()

        ' Targets rows whose JAN_Code is still in Remain, which are the new-record rows inserted
        ' above with CalcedDate '-'. When the matching rank 1 Remain line has no HOT_Code, those
        ' rows take that line's description, zero NHI and TT_NHI, and the run date.
        cmd.CommandText = "UPDATE EstimatePrice INNER JOIN EstimatePrice_Remain ON EstimatePrice.JAN_Code = EstimatePrice_Remain.JAN_Code SET EstimatePrice.Sales_Name = [EstimatePrice_Remain]![Sales_Name], EstimatePrice.Standard = [EstimatePrice_Remain]![Standard], EstimatePrice.Package = [EstimatePrice_Remain]![Package], EstimatePrice.Pac_TotalNo = [EstimatePrice_Remain]![Pac_TotalNo], EstimatePrice.NHI = 0 , EstimatePrice.TT_NHI = 0 , EstimatePrice.Distribution_Company = [EstimatePrice_Remain]![Distribution_Company], EstimatePrice.CalcedDate = '" & Mid(StartPage.lblCalcDate.Text, 1, 10) & "' WHERE (((EstimatePrice_Remain.Rank)=1) AND ((EstimatePrice_Remain.HOT_Code) = '-'));"
        cmd.ExecuteNonQuery()


        ' A slot gets its second code label only if its wholesaler had a line in Remain, as listed
        ' in Str, and only those slots run the JAN-keyed EstimateCalc update below; an empty code
        ' label leaves the second label blank whichever way the InStr test goes.
        If InStr(Str, lblWSCode_01.Text) <> 0 Then
            lblWSCode2_01.Text = lblWSCode_01.Text
        End If
        If InStr(Str, lblWSCode_02.Text) <> 0 Then
            lblWSCode2_02.Text = lblWSCode_02.Text
        End If
        If InStr(Str, lblWSCode_03.Text) <> 0 Then
            lblWSCode2_03.Text = lblWSCode_03.Text
        End If
        If InStr(Str, lblWSCode_04.Text) <> 0 Then
            lblWSCode2_04.Text = lblWSCode_04.Text
        End If
        If InStr(Str, lblWSCode_05.Text) <> 0 Then
            lblWSCode2_05.Text = lblWSCode_05.Text
        End If
        If InStr(Str, lblWSCode_06.Text) <> 0 Then
            lblWSCode2_06.Text = lblWSCode_06.Text
        End If
        If InStr(Str, lblWSCode_07.Text) <> 0 Then
            lblWSCode2_07.Text = lblWSCode_07.Text
        End If
        If InStr(Str, lblWSCode_08.Text) <> 0 Then
            lblWSCode2_08.Text = lblWSCode_08.Text
        End If
        If InStr(Str, lblWSCode_09.Text) <> 0 Then
            lblWSCode2_09.Text = lblWSCode_09.Text
        End If
        If InStr(Str, lblWSCode_10.Text) <> 0 Then
            lblWSCode2_10.Text = lblWSCode_10.Text
        End If

        ' Slot 01 pattern, repeated for slots 02 to 10: when the slot has a file name, its active
        ' WsName row is copied into WSNameRep with the run date. Its quote lines with a real
        ' HOT_Code then fill EstPrice_01, Rank_01 and Ratio_01 of the EstimateCalc row with the
        ' same HOT_Code. Ratio comes from the sheet's profit-ratio column, not from the MEDIS
        ' calculation.
        If lblWSName_01.Text <> "" Then
            cmd.CommandText = "INSERT INTO WSNameRep ( WSCode, WSNameRep, CalcedDate ) SELECT WSName.WSCode, WSName.WSName, '" & Mid(StartPage.lblCalcDate.Text, 1, 10) & "' as CalDate FROM(WsName) WHERE (((WSName.WSCode)= '" & lblWSCode_01.Text & "') AND ((WSName.OnStageFlag)='1'));"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "UPDATE EstimateCalc INNER JOIN EstimatePrice_TEMP ON EstimateCalc.HOT_Code = EstimatePrice_TEMP.HOT_Code SET EstimateCalc.EstPrice_01 = [EstimatePrice_TEMP]![EstimatePrice], EstimateCalc.Rank_01 = [EstimatePrice_TEMP]![Rank], EstimateCalc.Ratio_01 = [EstimatePrice_TEMP]![ProfitRatio] WHERE (((EstimatePrice_TEMP.WS_Code) = '" & lblWSCode_01.Text & "') AND ((EstimatePrice_TEMP.HOT_Code) <> '-'));"
            cmd.ExecuteNonQuery()
        End If

        ' Second pass for the same slot: quote lines without a HOT_Code are matched to
        ' EstimateCalc by JAN_Code, which reaches both master rows found by JAN and the '-'
        ' placeholder rows.
        If lblWSCode2_01.Text <> "" Then
            cmd.CommandText = "UPDATE EstimateCalc INNER JOIN EstimatePrice_TEMP ON EstimateCalc.JAN_Code = EstimatePrice_TEMP.JAN_Code SET EstimateCalc.EstPrice_01 = [EstimatePrice_TEMP]![EstimatePrice], EstimateCalc.Rank_01 = [EstimatePrice_TEMP]![Rank], EstimateCalc.Ratio_01 = [EstimatePrice_TEMP]![ProfitRatio]  WHERE (((EstimatePrice_TEMP.WS_Code) = '" & lblWSCode2_01.Text & "') AND ((EstimatePrice_TEMP.HOT_Code)='-'));"
            cmd.ExecuteNonQuery()
        End If


        If lblWSName_02.Text <> "" Then
            cmd.CommandText = "INSERT INTO WSNameRep ( WSCode, WSNameRep, CalcedDate ) SELECT WSName.WSCode, WSName.WSName, '" & Mid(StartPage.lblCalcDate.Text, 1, 10) & "' as CalDate FROM(WsName) WHERE (((WSName.WSCode)= '" & lblWSCode_02.Text & "') AND ((WSName.OnStageFlag)='1'));"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "UPDATE EstimateCalc INNER JOIN EstimatePrice_TEMP ON EstimateCalc.HOT_Code = EstimatePrice_TEMP.HOT_Code SET EstimateCalc.EstPrice_02 = [EstimatePrice_TEMP]![EstimatePrice], EstimateCalc.Rank_02 = [EstimatePrice_TEMP]![Rank], EstimateCalc.Ratio_02 = [EstimatePrice_TEMP]![ProfitRatio]  WHERE (((EstimatePrice_TEMP.WS_Code)= '" & lblWSCode_02.Text & "') AND ((EstimatePrice_TEMP.HOT_Code)<>'-'));"
            cmd.ExecuteNonQuery()
        End If

        If lblWSCode2_02.Text <> "" Then
            cmd.CommandText = "UPDATE EstimateCalc INNER JOIN EstimatePrice_TEMP ON EstimateCalc.JAN_Code = EstimatePrice_TEMP.JAN_Code SET EstimateCalc.EstPrice_02 = [EstimatePrice_TEMP]![EstimatePrice], EstimateCalc.Rank_02 = [EstimatePrice_TEMP]![Rank], EstimateCalc.Ratio_02 = [EstimatePrice_TEMP]![ProfitRatio]  WHERE (((EstimatePrice_TEMP.WS_Code) = '" & lblWSCode2_02.Text & "') AND ((EstimatePrice_TEMP.HOT_Code)='-'));"
            cmd.ExecuteNonQuery()
        End If

        If lblWSName_03.Text <> "" Then
            cmd.CommandText = "INSERT INTO WSNameRep ( WSCode, WSNameRep, CalcedDate ) SELECT WSName.WSCode, WSName.WSName, '" & Mid(StartPage.lblCalcDate.Text, 1, 10) & "' as CalDate FROM(WsName) WHERE (((WSName.WSCode)= '" & lblWSCode_03.Text & "') AND ((WSName.OnStageFlag)='1'));"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "UPDATE EstimateCalc INNER JOIN EstimatePrice_TEMP ON EstimateCalc.HOT_Code = EstimatePrice_TEMP.HOT_Code SET EstimateCalc.EstPrice_03 = [EstimatePrice_TEMP]![EstimatePrice], EstimateCalc.Rank_03 = [EstimatePrice_TEMP]![Rank], EstimateCalc.Ratio_03 = [EstimatePrice_TEMP]![ProfitRatio]  WHERE (((EstimatePrice_TEMP.WS_Code)= '" & lblWSCode_03.Text & "') AND ((EstimatePrice_TEMP.HOT_Code)<>'-'));"
            cmd.ExecuteNonQuery()
        End If

        If lblWSCode2_03.Text <> "" Then
            cmd.CommandText = "UPDATE EstimateCalc INNER JOIN EstimatePrice_TEMP ON EstimateCalc.JAN_Code = EstimatePrice_TEMP.JAN_Code SET EstimateCalc.EstPrice_03 = [EstimatePrice_TEMP]![EstimatePrice], EstimateCalc.Rank_03 = [EstimatePrice_TEMP]![Rank], EstimateCalc.Ratio_03 = [EstimatePrice_TEMP]![ProfitRatio]  WHERE (((EstimatePrice_TEMP.WS_Code) = '" & lblWSCode2_03.Text & "') AND ((EstimatePrice_TEMP.HOT_Code)='-'));"
            cmd.ExecuteNonQuery()
        End If

        If lblWSName_04.Text <> "" Then
            cmd.CommandText = "INSERT INTO WSNameRep ( WSCode, WSNameRep, CalcedDate ) SELECT WSName.WSCode, WSName.WSName, '" & Mid(StartPage.lblCalcDate.Text, 1, 10) & "' as CalDate FROM(WsName) WHERE (((WSName.WSCode)= '" & lblWSCode_04.Text & "') AND ((WSName.OnStageFlag)='1'));"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "UPDATE EstimateCalc INNER JOIN EstimatePrice_TEMP ON EstimateCalc.HOT_Code = EstimatePrice_TEMP.HOT_Code SET EstimateCalc.EstPrice_04 = [EstimatePrice_TEMP]![EstimatePrice], EstimateCalc.Rank_04 = [EstimatePrice_TEMP]![Rank], EstimateCalc.Ratio_04 = [EstimatePrice_TEMP]![ProfitRatio]  WHERE (((EstimatePrice_TEMP.WS_Code)= '" & lblWSCode_04.Text & "') AND ((EstimatePrice_TEMP.HOT_Code)<>'-'));"
            cmd.ExecuteNonQuery()
        End If

        If lblWSCode2_04.Text <> "" Then
            cmd.CommandText = "UPDATE EstimateCalc INNER JOIN EstimatePrice_TEMP ON EstimateCalc.JAN_Code = EstimatePrice_TEMP.JAN_Code SET EstimateCalc.EstPrice_04 = [EstimatePrice_TEMP]![EstimatePrice], EstimateCalc.Rank_04 = [EstimatePrice_TEMP]![Rank], EstimateCalc.Ratio_04 = [EstimatePrice_TEMP]![ProfitRatio]  WHERE (((EstimatePrice_TEMP.WS_Code) = '" & lblWSCode2_04.Text & "') AND ((EstimatePrice_TEMP.HOT_Code)='-'));"
            cmd.ExecuteNonQuery()
        End If

        If lblWSName_05.Text <> "" Then
            cmd.CommandText = "INSERT INTO WSNameRep ( WSCode, WSNameRep, CalcedDate ) SELECT WSName.WSCode, WSName.WSName, '" & Mid(StartPage.lblCalcDate.Text, 1, 10) & "' as CalDate FROM(WsName) WHERE (((WSName.WSCode)= '" & lblWSCode_05.Text & "') AND ((WSName.OnStageFlag)='1'));"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "UPDATE EstimateCalc INNER JOIN EstimatePrice_TEMP ON EstimateCalc.HOT_Code = EstimatePrice_TEMP.HOT_Code SET EstimateCalc.EstPrice_05 = [EstimatePrice_TEMP]![EstimatePrice], EstimateCalc.Rank_05 = [EstimatePrice_TEMP]![Rank], EstimateCalc.Ratio_05 = [EstimatePrice_TEMP]![ProfitRatio]  WHERE (((EstimatePrice_TEMP.WS_Code)= '" & lblWSCode_05.Text & "') AND ((EstimatePrice_TEMP.HOT_Code)<>'-'));"
            cmd.ExecuteNonQuery()
        End If

        If lblWSCode2_05.Text <> "" Then
            cmd.CommandText = "UPDATE EstimateCalc INNER JOIN EstimatePrice_TEMP ON EstimateCalc.JAN_Code = EstimatePrice_TEMP.JAN_Code SET EstimateCalc.EstPrice_05 = [EstimatePrice_TEMP]![EstimatePrice], EstimateCalc.Rank_05 = [EstimatePrice_TEMP]![Rank], EstimateCalc.Ratio_05 = [EstimatePrice_TEMP]![ProfitRatio]  WHERE (((EstimatePrice_TEMP.WS_Code) = '" & lblWSCode2_05.Text & "') AND ((EstimatePrice_TEMP.HOT_Code)='-'));"
            cmd.ExecuteNonQuery()
        End If

        If lblWSName_06.Text <> "" Then
            cmd.CommandText = "INSERT INTO WSNameRep ( WSCode, WSNameRep, CalcedDate ) SELECT WSName.WSCode, WSName.WSName, '" & Mid(StartPage.lblCalcDate.Text, 1, 10) & "' as CalDate FROM(WsName) WHERE (((WSName.WSCode)= '" & lblWSCode_06.Text & "') AND ((WSName.OnStageFlag)='1'));"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "UPDATE EstimateCalc INNER JOIN EstimatePrice_TEMP ON EstimateCalc.HOT_Code = EstimatePrice_TEMP.HOT_Code SET EstimateCalc.EstPrice_06 = [EstimatePrice_TEMP]![EstimatePrice], EstimateCalc.Rank_06 = [EstimatePrice_TEMP]![Rank], EstimateCalc.Ratio_06 = [EstimatePrice_TEMP]![ProfitRatio]  WHERE (((EstimatePrice_TEMP.WS_Code)= '" & lblWSCode_06.Text & "') AND ((EstimatePrice_TEMP.HOT_Code)<>'-'));"
            cmd.ExecuteNonQuery()
        End If

        If lblWSCode2_06.Text <> "" Then
            cmd.CommandText = "UPDATE EstimateCalc INNER JOIN EstimatePrice_TEMP ON EstimateCalc.JAN_Code = EstimatePrice_TEMP.JAN_Code SET EstimateCalc.EstPrice_06 = [EstimatePrice_TEMP]![EstimatePrice], EstimateCalc.Rank_06 = [EstimatePrice_TEMP]![Rank], EstimateCalc.Ratio_06 = [EstimatePrice_TEMP]![ProfitRatio]  WHERE (((EstimatePrice_TEMP.WS_Code) = '" & lblWSCode2_06.Text & "') AND ((EstimatePrice_TEMP.HOT_Code)='-'));"
            cmd.ExecuteNonQuery()
        End If

        If lblWSName_07.Text <> "" Then
            cmd.CommandText = "INSERT INTO WSNameRep ( WSCode, WSNameRep, CalcedDate ) SELECT WSName.WSCode, WSName.WSName, '" & Mid(StartPage.lblCalcDate.Text, 1, 10) & "' as CalDate FROM(WsName) WHERE (((WSName.WSCode)= '" & lblWSCode_07.Text & "') AND ((WSName.OnStageFlag)='1'));"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "UPDATE EstimateCalc INNER JOIN EstimatePrice_TEMP ON EstimateCalc.HOT_Code = EstimatePrice_TEMP.HOT_Code SET EstimateCalc.EstPrice_07 = [EstimatePrice_TEMP]![EstimatePrice], EstimateCalc.Rank_07 = [EstimatePrice_TEMP]![Rank], EstimateCalc.Ratio_07 = [EstimatePrice_TEMP]![ProfitRatio]  WHERE (((EstimatePrice_TEMP.WS_Code)= '" & lblWSCode_07.Text & "') AND ((EstimatePrice_TEMP.HOT_Code)<>'-'));"
            cmd.ExecuteNonQuery()
        End If

        If lblWSCode2_07.Text <> "" Then
            cmd.CommandText = "UPDATE EstimateCalc INNER JOIN EstimatePrice_TEMP ON EstimateCalc.JAN_Code = EstimatePrice_TEMP.JAN_Code SET EstimateCalc.EstPrice_07 = [EstimatePrice_TEMP]![EstimatePrice], EstimateCalc.Rank_07 = [EstimatePrice_TEMP]![Rank], EstimateCalc.Ratio_07 = [EstimatePrice_TEMP]![ProfitRatio]  WHERE (((EstimatePrice_TEMP.WS_Code) = '" & lblWSCode2_07.Text & "') AND ((EstimatePrice_TEMP.HOT_Code)='-'));"
            cmd.ExecuteNonQuery()
        End If

        If lblWSName_08.Text <> "" Then
            cmd.CommandText = "INSERT INTO WSNameRep ( WSCode, WSNameRep, CalcedDate ) SELECT WSName.WSCode, WSName.WSName, '" & Mid(StartPage.lblCalcDate.Text, 1, 10) & "' as CalDate FROM(WsName) WHERE (((WSName.WSCode)= '" & lblWSCode_08.Text & "') AND ((WSName.OnStageFlag)='1'));"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "UPDATE EstimateCalc INNER JOIN EstimatePrice_TEMP ON EstimateCalc.HOT_Code = EstimatePrice_TEMP.HOT_Code SET EstimateCalc.EstPrice_08 = [EstimatePrice_TEMP]![EstimatePrice], EstimateCalc.Rank_08 = [EstimatePrice_TEMP]![Rank], EstimateCalc.Ratio_08 = [EstimatePrice_TEMP]![ProfitRatio]  WHERE (((EstimatePrice_TEMP.WS_Code)= '" & lblWSCode_08.Text & "') AND ((EstimatePrice_TEMP.HOT_Code)<>'-'));"
            cmd.ExecuteNonQuery()
        End If

        If lblWSCode2_08.Text <> "" Then
            cmd.CommandText = "UPDATE EstimateCalc INNER JOIN EstimatePrice_TEMP ON EstimateCalc.JAN_Code = EstimatePrice_TEMP.JAN_Code SET EstimateCalc.EstPrice_08 = [EstimatePrice_TEMP]![EstimatePrice], EstimateCalc.Rank_08 = [EstimatePrice_TEMP]![Rank], EstimateCalc.Ratio_08 = [EstimatePrice_TEMP]![ProfitRatio]  WHERE (((EstimatePrice_TEMP.WS_Code) = '" & lblWSCode2_08.Text & "') AND ((EstimatePrice_TEMP.HOT_Code)='-'));"
            cmd.ExecuteNonQuery()
        End If

        If lblWSName_09.Text <> "" Then
            cmd.CommandText = "INSERT INTO WSNameRep ( WSCode, WSNameRep, CalcedDate ) SELECT WSName.WSCode, WSName.WSName, '" & Mid(StartPage.lblCalcDate.Text, 1, 10) & "' as CalDate FROM(WsName) WHERE (((WSName.WSCode)= '" & lblWSCode_09.Text & "') AND ((WSName.OnStageFlag)='1'));"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "UPDATE EstimateCalc INNER JOIN EstimatePrice_TEMP ON EstimateCalc.HOT_Code = EstimatePrice_TEMP.HOT_Code SET EstimateCalc.EstPrice_09 = [EstimatePrice_TEMP]![EstimatePrice], EstimateCalc.Rank_09 = [EstimatePrice_TEMP]![Rank], EstimateCalc.Ratio_09 = [EstimatePrice_TEMP]![ProfitRatio]  WHERE (((EstimatePrice_TEMP.WS_Code)= '" & lblWSCode_09.Text & "') AND ((EstimatePrice_TEMP.HOT_Code)<>'-'));"
            cmd.ExecuteNonQuery()
        End If

        If lblWSCode2_09.Text <> "" Then
            cmd.CommandText = "UPDATE EstimateCalc INNER JOIN EstimatePrice_TEMP ON EstimateCalc.JAN_Code = EstimatePrice_TEMP.JAN_Code SET EstimateCalc.EstPrice_09 = [EstimatePrice_TEMP]![EstimatePrice], EstimateCalc.Rank_09 = [EstimatePrice_TEMP]![Rank], EstimateCalc.Ratio_09 = [EstimatePrice_TEMP]![ProfitRatio]  WHERE (((EstimatePrice_TEMP.WS_Code) = '" & lblWSCode2_09.Text & "') AND ((EstimatePrice_TEMP.HOT_Code)='-'));"
            cmd.ExecuteNonQuery()
        End If


        ' Slot 10 is the last slot and writes the highest-numbered column pair of EstimateCalc.
        If lblWSName_10.Text <> "" Then
            cmd.CommandText = "INSERT INTO WSNameRep ( WSCode, WSNameRep, CalcedDate ) SELECT WSName.WSCode, WSName.WSName, '" & Mid(StartPage.lblCalcDate.Text, 1, 10) & "' as CalDate FROM(WsName) WHERE (((WSName.WSCode)= '" & lblWSCode_10.Text & "') AND ((WSName.OnStageFlag)='1'));"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "UPDATE EstimateCalc INNER JOIN EstimatePrice_TEMP ON EstimateCalc.HOT_Code = EstimatePrice_TEMP.HOT_Code SET EstimateCalc.EstPrice_10 = [EstimatePrice_TEMP]![EstimatePrice], EstimateCalc.Rank_10 = [EstimatePrice_TEMP]![Rank], EstimateCalc.Ratio_10 = [EstimatePrice_TEMP]![ProfitRatio]  WHERE (((EstimatePrice_TEMP.WS_Code)= '" & lblWSCode_10.Text & "') AND ((EstimatePrice_TEMP.HOT_Code)<>'-'));"
            cmd.ExecuteNonQuery()
        End If

        If lblWSCode2_10.Text <> "" Then
            cmd.CommandText = "UPDATE EstimateCalc INNER JOIN EstimatePrice_TEMP ON EstimateCalc.JAN_Code = EstimatePrice_TEMP.JAN_Code SET EstimateCalc.EstPrice_10 = [EstimatePrice_TEMP]![EstimatePrice], EstimateCalc.Rank_10 = [EstimatePrice_TEMP]![Rank], EstimateCalc.Ratio_10 = [EstimatePrice_TEMP]![ProfitRatio]  WHERE (((EstimatePrice_TEMP.WS_Code) = '" & lblWSCode2_10.Text & "') AND ((EstimatePrice_TEMP.HOT_Code)='-'));"
            cmd.ExecuteNonQuery()
        End If

        dtsTemp.Dispose()
        dtaTemp.Dispose()

        cnt.Close()

    End Sub

    ''' <summary>
    ''' Ranks each wholesaler's price among the lines that share the same HOT_Code and JAN_Code,
    ''' cheapest first, and writes the rank back into EstimatePrice_TEMP. Sorting by both codes and
    ''' then by price lets one pass over the rows detect a new group by a change of key, with no
    ''' query per group.
    ''' </summary>
    Private Sub CreateRanking()
        Dim dtsTemp As New DataSet
        Dim dtaTemp As New OleDbDataAdapter

        Dim cmd As OleDbCommand
        Dim cnt As OleDbConnection = New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        Dim Strsql As String = ""
        Dim TempHotCode As String = ""
        Dim TempJanCode As String = ""
        ' A Long holds the price because ExcelLoad rounds every stored EstimatePrice to a whole
        ' number before inserting it.
        Dim TempPrice As Long = 0
        Dim TempRank As Integer = 0
        ' TempCount counts rows in the current group and TempCount2 rows overall, which drives
        ' pgbJudge.
        Dim TempCount As Integer = 0
        Dim TempCount2 As Long = 0
        Dim drwTemp As DataRow


        Strsql = "SELECT EstimatePrice_TEMP.HOT_Code, EstimatePrice_TEMP.JAN_Code, EstimatePrice_TEMP.WS_Code, EstimatePrice_TEMP.EstimatePrice FROM EstimatePrice_TEMP ORDER BY EstimatePrice_TEMP.HOT_Code, EstimatePrice_TEMP.JAN_Code, EstimatePrice_TEMP.EstimatePrice;"
        cnt.Open()
        cmd = cnt.CreateCommand()

        dtaTemp = New OleDbDataAdapter(Strsql, cnt)
        dtaTemp.Fill(dtsTemp, "NewTBL")

        ' pgbJudge moves one step per row, matching one rank update per row.
        pgbJudge.Maximum = dtsTemp.Tables(0).Rows.Count

        If dtsTemp.Tables(0).Rows.Count > 0 Then
            For Each drwTemp In dtsTemp.Tables(0).Rows
                TempCount2 = TempCount2 + 1
                ' Equal prices share a rank and the next different price takes the row count plus
                ' one: prices 800, 800, 850 rank 1, 1, 3, because the second 800 only raises the
                ' count to 2 and 850 sets both rank and count to 3.
                If TempHotCode = drwTemp.Item("HOT_Code") And TempJanCode = drwTemp.Item("JAN_Code") Then
                    If TempPrice <> drwTemp.Item("EstimatePrice") Then
                        TempRank = TempCount + 1
                        TempCount = TempCount + 1
                        TempPrice = drwTemp.Item("EstimatePrice")
                    Else
                        TempCount = TempCount + 1
                    End If
                Else
                    ' A changed HOT_Code or JAN_Code opens a new group whose first, cheapest row
                    ' is rank 1.
                    TempHotCode = drwTemp.Item("HOT_Code")
                    TempJanCode = drwTemp.Item("JAN_Code")
                    TempPrice = drwTemp.Item("EstimatePrice")
                    TempRank = 1
                    TempCount = 1
                End If

                ' OleDb binds the ? markers by the order in which parameters are added, not by
                ' their names, so the four AddWithValue calls must stay in the order Rank,
                ' HOT_Code, JAN_Code, WS_Code.
                cmd.CommandText = "Update EstimatePrice_TEMP Set Rank = ? where HOT_Code = ? and JAN_Code = ? and WS_Code = ?;"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@Rank", TempRank)
                cmd.Parameters.AddWithValue("@HOT_Code", TempHotCode)
                cmd.Parameters.AddWithValue("@JAN_Code", TempJanCode)
                ' A row is identified by both codes plus WS_Code, so if one wholesaler's sheet has
                ' two lines with the same codes, both end with the rank of the one processed
                ' later.
                cmd.Parameters.AddWithValue("@WS_Code", drwTemp.Item("WS_Code"))
                cmd.ExecuteNonQuery()

                pgbJudge.Value = TempCount2
            Next
        End If
        dtsTemp.Dispose()
        dtaTemp.Dispose()

        cnt.Close()
    End Sub

    ''' <summary>
    ''' Sizes the progress bar, empties the work tables and then reads the workbook of each slot
    ''' that has a name and was not marked 無 by FileExictCheck, in slot order 01 to 10.
    ''' </summary>
    Private Sub LoadSequence()

        Dim OldFileName As String = ""
        Dim TotalByteCount As Long = 0

        'ファイルの合計サイズを取得。
        If lblExist_01.Text <> "無" And lblWSName_01.Text <> "" Then
            OldFileName = FilePathEX & "\" & lblWSName_01.Text

            Dim oFInfo As System.IO.FileInfo = New System.IO.FileInfo(WinPath(OldFileName))
            TotalByteCount = TotalByteCount + oFInfo.Length
        End If

        If lblExist_02.Text <> "無" And lblWSName_02.Text <> "" Then
            OldFileName = FilePathEX & "\" & lblWSName_02.Text

            Dim oFInfo As System.IO.FileInfo = New System.IO.FileInfo(WinPath(OldFileName))
            TotalByteCount = TotalByteCount + oFInfo.Length
        End If

        If lblExist_03.Text <> "無" And lblWSName_03.Text <> "" Then
            OldFileName = FilePathEX & "\" & lblWSName_03.Text

            Dim oFInfo As System.IO.FileInfo = New System.IO.FileInfo(WinPath(OldFileName))
            TotalByteCount = TotalByteCount + oFInfo.Length
        End If

        If lblExist_04.Text <> "無" And lblWSName_04.Text <> "" Then
            OldFileName = FilePathEX & "\" & lblWSName_04.Text

            Dim oFInfo As System.IO.FileInfo = New System.IO.FileInfo(WinPath(OldFileName))
            TotalByteCount = TotalByteCount + oFInfo.Length
        End If

        If lblExist_05.Text <> "無" And lblWSName_05.Text <> "" Then
            OldFileName = FilePathEX & "\" & lblWSName_05.Text

            Dim oFInfo As System.IO.FileInfo = New System.IO.FileInfo(WinPath(OldFileName))
            TotalByteCount = TotalByteCount + oFInfo.Length
        End If

        If lblExist_06.Text <> "無" And lblWSName_06.Text <> "" Then
            OldFileName = FilePathEX & "\" & lblWSName_06.Text

            Dim oFInfo As System.IO.FileInfo = New System.IO.FileInfo(WinPath(OldFileName))
            TotalByteCount = TotalByteCount + oFInfo.Length
        End If

        If lblExist_07.Text <> "無" And lblWSName_07.Text <> "" Then
            OldFileName = FilePathEX & "\" & lblWSName_07.Text

            Dim oFInfo As System.IO.FileInfo = New System.IO.FileInfo(WinPath(OldFileName))
            TotalByteCount = TotalByteCount + oFInfo.Length
        End If

        If lblExist_08.Text <> "無" And lblWSName_08.Text <> "" Then
            OldFileName = FilePathEX & "\" & lblWSName_08.Text

            Dim oFInfo As System.IO.FileInfo = New System.IO.FileInfo(WinPath(OldFileName))
            TotalByteCount = TotalByteCount + oFInfo.Length
        End If

        If lblExist_09.Text <> "無" And lblWSName_09.Text <> "" Then
            OldFileName = FilePathEX & "\" & lblWSName_09.Text

            Dim oFInfo As System.IO.FileInfo = New System.IO.FileInfo(WinPath(OldFileName))
            TotalByteCount = TotalByteCount + oFInfo.Length
        End If
        If lblExist_10.Text <> "無" And lblWSName_10.Text <> "" Then
            OldFileName = FilePathEX & "\" & lblWSName_10.Text

            Dim oFInfo As System.IO.FileInfo = New System.IO.FileInfo(WinPath(OldFileName))
            TotalByteCount = TotalByteCount + oFInfo.Length
        End If

        ' The summed file sizes in bytes set the bar's scale; ExcelLoad adds an estimate per row,
        ' and the final assignment after the loads fills the bar whatever that estimate reached.
        pgbLoad.Maximum = TotalByteCount

        'DBデータがある場合、削除
        DBDelete()

        ' DBDelete runs after the sizes are taken and before the first ExcelLoad, because
        ' ExcelLoad only appends to EstimatePrice_TEMP and the later steps rebuild the other
        ' tables from empty.
        If lblExist_01.Text <> "無" And lblWSName_01.Text <> "" Then
            ' The third argument cuts the wholesaler name out of the file name between "見積_" and
            ' ".xlsx": for "見積_ABC.xlsx" (11 characters) InStr gives 1, so Mid starts at 4 and
            ' takes 11 - 1 - 2 - 5 = 3 characters, "ABC"; a prefix such as "X_見積_ABC.xlsx" moves
            ' InStr to 3 and yields the same name.
            ExcelLoad(lblWSName_01.Text, lblWSCode_01.Text, Mid(lblWSName_01.Text, InStr(lblWSName_01.Text, "見積_") + 3, Len(lblWSName_01.Text) - InStr(lblWSName_01.Text, "見積_") - 2 - 5))
        End If

        If lblExist_02.Text <> "無" And lblWSName_02.Text <> "" Then
            ExcelLoad(lblWSName_02.Text, lblWSCode_02.Text, Mid(lblWSName_02.Text, InStr(lblWSName_02.Text, "見積_") + 3, Len(lblWSName_02.Text) - InStr(lblWSName_02.Text, "見積_") - 2 - 5))
        End If

        If lblExist_03.Text <> "無" And lblWSName_03.Text <> "" Then
            ExcelLoad(lblWSName_03.Text, lblWSCode_03.Text, Mid(lblWSName_03.Text, InStr(lblWSName_03.Text, "見積_") + 3, Len(lblWSName_03.Text) - InStr(lblWSName_03.Text, "見積_") - 2 - 5))
        End If

        If lblExist_04.Text <> "無" And lblWSName_04.Text <> "" Then
            ExcelLoad(lblWSName_04.Text, lblWSCode_04.Text, Mid(lblWSName_04.Text, InStr(lblWSName_04.Text, "見積_") + 3, Len(lblWSName_04.Text) - InStr(lblWSName_04.Text, "見積_") - 2 - 5))
        End If

        If lblExist_05.Text <> "無" And lblWSName_05.Text <> "" Then
            ExcelLoad(lblWSName_05.Text, lblWSCode_05.Text, Mid(lblWSName_05.Text, InStr(lblWSName_05.Text, "見積_") + 3, Len(lblWSName_05.Text) - InStr(lblWSName_05.Text, "見積_") - 2 - 5))
        End If

        If lblExist_06.Text <> "無" And lblWSName_06.Text <> "" Then
            ExcelLoad(lblWSName_06.Text, lblWSCode_06.Text, Mid(lblWSName_06.Text, InStr(lblWSName_06.Text, "見積_") + 3, Len(lblWSName_06.Text) - InStr(lblWSName_06.Text, "見積_") - 2 - 5))
        End If

        If lblExist_07.Text <> "無" And lblWSName_07.Text <> "" Then
            ExcelLoad(lblWSName_07.Text, lblWSCode_07.Text, Mid(lblWSName_07.Text, InStr(lblWSName_07.Text, "見積_") + 3, Len(lblWSName_07.Text) - InStr(lblWSName_07.Text, "見積_") - 2 - 5))
        End If

        If lblExist_08.Text <> "無" And lblWSName_08.Text <> "" Then
            ExcelLoad(lblWSName_08.Text, lblWSCode_08.Text, Mid(lblWSName_08.Text, InStr(lblWSName_08.Text, "見積_") + 3, Len(lblWSName_08.Text) - InStr(lblWSName_08.Text, "見積_") - 2 - 5))
        End If


        If lblExist_09.Text <> "無" And lblWSName_09.Text <> "" Then
            ExcelLoad(lblWSName_09.Text, lblWSCode_09.Text, Mid(lblWSName_09.Text, InStr(lblWSName_09.Text, "見積_") + 3, Len(lblWSName_09.Text) - InStr(lblWSName_09.Text, "見積_") - 2 - 5))
        End If

        If lblExist_10.Text <> "無" And lblWSName_10.Text <> "" Then
            ExcelLoad(lblWSName_10.Text, lblWSCode_10.Text, Mid(lblWSName_10.Text, InStr(lblWSName_10.Text, "見積_") + 3, Len(lblWSName_10.Text) - InStr(lblWSName_10.Text, "見積_") - 2 - 5))
        End If

        ' Fills the bar completely, since the per-row estimate can stop short of the total.
        pgbLoad.Value = pgbLoad.Maximum

    End Sub

    ''' <summary>
    ''' Reads one workbook into EstimatePrice_TEMP, tagging each line with the given wholesaler code
    ''' and name. Excel itself is started only to learn the first worksheet's name. The rows are
    ''' then read through the ACE OLEDB provider as a table, cleaned column by column, filtered, and
    ''' inserted with parameters.
    ''' </summary>
    Private Sub ExcelLoad(ByVal FileName As String, ByVal WSNo As String, ByVal WSName As String)

        '回収読込フォルダから引数のファイルを開いて、内容をEstimatePrice_TEMPに登録する。
        Dim i As Integer = 0
        Dim xxSh As String
        Dim Temp As String
        Dim ByteCount As Long = 0
        ' Holds one sheet row's cleaned values by column position; indexes 0 to 10 map to the TEMP
        ' columns in the insert's parameter order.
        Dim LabelLine(15) As String
        Dim cnt As OleDbConnection = New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        Dim cmd As OleDbCommand
        cnt.Open()
        Dim cndEx As OleDbConnection
        cmd = cnt.CreateCommand
        ' Fraction of each row's text byte count that is added to pgbLoad.
        Dim TotalPrg As Double = 0.7
        Dim dtsTemp As New DataSet
        Dim dtaTemp As New OleDbDataAdapter
        Dim dtsTemp2 As New DataSet
        Dim dtaTemp2 As New OleDbDataAdapter



        'エクセル接続文字列作成
        cndEx = New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" & FilePathEX & "\" & FileName & "; Extended Properties=Excel 12.0 Xml;")

        'マクロ非実行で該当するブックを開く
        xlsApp = CreateObject("Excel.Application")
        ' The second argument 0 is UpdateLinks, so external links are not refreshed on open; the
        ' Workbooks collection below is then indexed by the bare file name, which Dir returns for
        ' the existing path.
        xlsApp.Workbooks.Open(FilePathEX & "\" & FileName, 0)

        '１．開くファイルのシート名の内容から明細行数を取得する
        'ワークブックオブジェクトにセット
        xlsBook = xlsApp.Workbooks(Dir(WinPath(FilePathEX & "\" & FileName)))

        'ワークシートオブジェクトにセット
        xlsSheet = xlsBook.Worksheets(1)

        'シート名を示す文字列変数として取得
        xxSh = xlsSheet.Name

        'シートオブジェクトを解放
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlsSheet)

        xlsBook.Close()

        '２．ブックオブジェクトを解放
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlsBook)


        ' Excel is shut down and its COM references released before the sheet is read through
        ' OLEDB; clearing xlsApp keeps the Disposed handler from quitting it a second time.
        xlsApp.Quit()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlsApp)
        xlsApp = Nothing

        ' The sheet name followed by $ addresses the whole worksheet as a table, so a sheet named
        ' Sheet1 becomes [Sheet1$]; with no HDR setting in the connection string the provider's
        ' default takes the first sheet row as column headers, so it is not among the data rows.
        xxSh = "Select * From [" & xxSh & "$]"

        'データセット・レコードセットに取得したシートの内容をストック
        dtaTemp2 = New OleDbDataAdapter(xxSh, cndEx)
        ' Fill opens and closes cndEx by itself, which is why that connection is never opened
        ' explicitly.
        dtaTemp2.Fill(dtsTemp2)

        'データ数だけループ。該当する情報をEstimatePrice_TEMPに登録する。
        For i = 0 To dtsTemp2.Tables(0).Rows.Count - 1

            ' Columns are read by position, not by header text: 0 HOT_Code, 1 JAN_Code, 2
            ' Distribution_Company, 3 Sales_Name, 4 Standard, 5 Package, 6 NHI, 7 Pac_TotalNo, 8
            ' TT_NHI, 9 EstimatePrice, 10 ProfitRatio, as the insert parameters show.
            LabelLine(0) = ""
            LabelLine(1) = ""
            LabelLine(2) = ""
            LabelLine(3) = ""
            LabelLine(4) = ""
            LabelLine(5) = ""
            LabelLine(6) = ""
            LabelLine(7) = ""
            LabelLine(8) = ""
            LabelLine(9) = ""
            LabelLine(10) = ""
            LabelLine(11) = ""
            ' ByteCount restarts for each row and sums the Shift_JIS byte length of each non-null
            ' cell's raw text, measured before any cleaning.
            ByteCount = 0


            '*薬品コード
            If IsDBNull(dtsTemp2.Tables(0).Rows(i).Item(0)) Then
                ' '-' for a blank code cell is the marker CreateTable tests with HOT_Code = '-' to
                ' switch from HOT-keyed to JAN-keyed matching; a blank JAN cell gets the same
                ' marker.
                LabelLine(0) = "-"
            Else
                Temp = dtsTemp2.Tables(0).Rows(i).Item(0)
                ByteCount = ByteCount + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(Temp)

                Temp = Replace(Temp, Chr(34), "") 'ダブルクォーテーション削除
                Temp = Replace(Temp, "'", "") 'シングルクォーテーション削除
                ' Narrowing lets codes typed with full-width digits pass the IsNumeric test that
                ' decides whether the row is inserted.
                Temp = StrConv(Temp, VbStrConv.Narrow) '全角を半角に統一

                LabelLine(0) = Temp
            End If
            'JANコード
            If IsDBNull(dtsTemp2.Tables(0).Rows(i).Item(1)) Then
                LabelLine(1) = "-"
            Else
                Temp = dtsTemp2.Tables(0).Rows(i).Item(1)
                ByteCount = ByteCount + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(Temp)

                Temp = Replace(Temp, Chr(34), "") 'ダブルクォーテーション削除
                Temp = Replace(Temp, "'", "") 'シングルクォーテーション削除
                Temp = StrConv(Temp, VbStrConv.Narrow) '全角を半角に統一
                LabelLine(1) = Temp
            End If
            ' Text columns 2 to 5 keep their width; only the quote characters are removed.
            If IsDBNull(dtsTemp2.Tables(0).Rows(i).Item(2)) Then
                LabelLine(2) = "-"
            Else
                Temp = dtsTemp2.Tables(0).Rows(i).Item(2)
                ByteCount = ByteCount + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(Temp)
                Temp = Replace(Temp, Chr(34), "") 'ダブルクォーテーション削除
                Temp = Replace(Temp, "'", "") 'シングルクォーテーション削除
                LabelLine(2) = Temp
            End If
            If IsDBNull(dtsTemp2.Tables(0).Rows(i).Item(3)) Then
                LabelLine(3) = "-"
            Else
                Temp = dtsTemp2.Tables(0).Rows(i).Item(3)
                ByteCount = ByteCount + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(Temp)
                Temp = Replace(Temp, Chr(34), "") 'ダブルクォーテーション削除
                Temp = Replace(Temp, "'", "") 'シングルクォーテーション削除
                LabelLine(3) = Temp
            End If

            If IsDBNull(dtsTemp2.Tables(0).Rows(i).Item(4)) Then
                LabelLine(4) = "-"
            Else
                Temp = dtsTemp2.Tables(0).Rows(i).Item(4)
                ByteCount = ByteCount + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(Temp)
                Temp = Replace(Temp, Chr(34), "") 'ダブルクォーテーション削除
                Temp = Replace(Temp, "'", "") 'シングルクォーテーション削除
                LabelLine(4) = Temp
            End If

            If IsDBNull(dtsTemp2.Tables(0).Rows(i).Item(5)) Then
                LabelLine(5) = "-"
            Else
                Temp = dtsTemp2.Tables(0).Rows(i).Item(5)
                ByteCount = ByteCount + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(Temp)
                Temp = Replace(Temp, Chr(34), "") 'ダブルクォーテーション削除
                Temp = Replace(Temp, "'", "") 'シングルクォーテーション削除
                LabelLine(5) = Temp
            End If

            If IsDBNull(dtsTemp2.Tables(0).Rows(i).Item(6)) Then
                ' Blank cells in columns 6 to 8 become "0", and a lone "-" becomes 0 after
                ' narrowing, so a full-width dash is caught as well.
                LabelLine(6) = 0
            Else
                Temp = dtsTemp2.Tables(0).Rows(i).Item(6)
                ByteCount = ByteCount + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(Temp)
                Temp = Replace(Temp, Chr(34), "") 'ダブルクォーテーション削除
                Temp = Replace(Temp, "'", "") 'シングルクォーテーション削除
                Temp = StrConv(Temp, VbStrConv.Narrow) '全角を半角に統一
                If Temp = "-" Then
                    Temp = 0
                End If
                LabelLine(6) = Temp

            End If
            If IsDBNull(dtsTemp2.Tables(0).Rows(i).Item(7)) Then
                LabelLine(7) = 0
            Else
                Temp = dtsTemp2.Tables(0).Rows(i).Item(7)
                ByteCount = ByteCount + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(Temp)
                Temp = Replace(Temp, Chr(34), "") 'ダブルクォーテーション削除
                Temp = Replace(Temp, "'", "") 'シングルクォーテーション削除
                Temp = StrConv(Temp, VbStrConv.Narrow) '全角を半角に統一
                If Temp = "-" Then
                    Temp = 0
                End If
                LabelLine(7) = Temp
            End If
            If IsDBNull(dtsTemp2.Tables(0).Rows(i).Item(8)) Then
                LabelLine(8) = 0
            Else
                Temp = dtsTemp2.Tables(0).Rows(i).Item(8)
                ByteCount = ByteCount + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(Temp)
                Temp = Replace(Temp, Chr(34), "") 'ダブルクォーテーション削除
                Temp = Replace(Temp, "'", "") 'シングルクォーテーション削除
                Temp = StrConv(Temp, VbStrConv.Narrow) '全角を半角に統一
                If Temp = "-" Then
                    Temp = 0
                End If
                LabelLine(8) = Temp
            End If
            If IsDBNull(dtsTemp2.Tables(0).Rows(i).Item(9)) Then
                LabelLine(9) = 0
            Else
                Temp = dtsTemp2.Tables(0).Rows(i).Item(9)
                ByteCount = ByteCount + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(Temp)
                Temp = Replace(Temp, Chr(34), "") 'ダブルクォーテーション削除
                Temp = Replace(Temp, "'", "") 'シングルクォーテーション削除
                Temp = StrConv(Temp, VbStrConv.Narrow) '全角を半角に統一

                ' Prices are rounded to whole numbers with halves away from zero, so 1234.5
                ' becomes 1235 and 1234.4 becomes 1234; a "-" is not converted here, stays
                ' non-numeric and makes the row fail the insert test.
                If IsNumeric(Temp) Then
                    Temp = Math.Round(CDbl(Temp), MidpointRounding.AwayFromZero)
                End If

                LabelLine(9) = Temp

            End If

            If IsDBNull(dtsTemp2.Tables(0).Rows(i).Item(10)) Then
                ' A blank ratio cell gives 0.
                LabelLine(10) = 0
            Else
                Temp = dtsTemp2.Tables(0).Rows(i).Item(10)
                ByteCount = ByteCount + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(Temp)
                Temp = Replace(Temp, Chr(34), "") 'ダブルクォーテーション削除
                Temp = Replace(Temp, "'", "") 'シングルクォーテーション削除
                ' Removing % leaves the bare number, so "12.5%" is stored as 12.5, and text that
                ' is still not numeric becomes 0.
                Temp = Replace(Temp, "%", "") 'パーセンテージ削除
                Temp = StrConv(Temp, VbStrConv.Narrow) '全角を半角に統一
                If Not IsNumeric(Temp) Then
                    Temp = 0
                End If
                LabelLine(10) = Temp
            End If


            'コードが数値で見積価格が正の場合のみ登録する。
            If (IsNumeric(LabelLine(0)) Or IsNumeric(LabelLine(1))) AndAlso LabelLine(9) <> "" AndAlso IsNumeric(LabelLine(9)) AndAlso CDbl(LabelLine(9)) > 0 Then
                ' A row is inserted when either code is numeric and the price is a positive
                ' number, so rows with text or '-' codes drop out, as do rows whose price was
                ' blank (0) or '-'; AndAlso keeps CDbl from running on a price that is not
                ' numeric.
                cmd.CommandText = "INSERT INTO EstimatePrice_TEMP(WS_Code, WS_Name, HOT_Code, JAN_Code, Distribution_Company, Sales_Name, Standard, Package, NHI, Pac_TotalNo, TT_NHI, EstimatePrice, ProfitRatio) " &
                    " Values(?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?);"
                ' Parameters are cleared for each row because one command object is reused for
                ' every insert; the thirteen values bind positionally to the ? markers in the
                ' listed column order.
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@WS_Code", WSNo)
                cmd.Parameters.AddWithValue("@WS_Name", WSName)
                cmd.Parameters.AddWithValue("@HOT_Code", LabelLine(0))
                cmd.Parameters.AddWithValue("@JAN_Code", LabelLine(1))
                cmd.Parameters.AddWithValue("@Distribution_Company", LabelLine(2))
                cmd.Parameters.AddWithValue("@Sales_Name", LabelLine(3))
                cmd.Parameters.AddWithValue("@Standard", LabelLine(4))
                cmd.Parameters.AddWithValue("@Package", LabelLine(5))
                ' Numeric text goes in as a Double; anything else is passed through as the string
                ' itself.
                cmd.Parameters.AddWithValue("@NHI", NumericParam(LabelLine(6)))
                cmd.Parameters.AddWithValue("@Pac_TotalNo", NumericParam(LabelLine(7)))
                cmd.Parameters.AddWithValue("@TT_NHI", NumericParam(LabelLine(8)))
                cmd.Parameters.AddWithValue("@EstimatePrice", NumericParam(LabelLine(9)))
                cmd.Parameters.AddWithValue("@ProfitRatio", NumericParam(LabelLine(10)))
                cmd.ExecuteNonQuery()
            End If


            '進捗率計算
            If pgbLoad.Value + (ByteCount * TotalPrg) >= pgbLoad.Maximum Then
                pgbLoad.Value = pgbLoad.Maximum
            Else
                pgbLoad.Value = pgbLoad.Value + (ByteCount * TotalPrg)
            End If

        Next

        dtsTemp2.Dispose()
        dtaTemp2.Dispose()

        cmd.Dispose()

        dtsTemp.Dispose()
        dtaTemp.Dispose()

        cnt.Close()

    End Sub

    ''' <summary>
    ''' Returns the value as a Double when IsNumeric accepts it, so "1234" becomes 1234.0, and
    ''' otherwise returns the original string unchanged, leaving its conversion to the provider and
    ''' the column type.
    ''' </summary>
    Private Function NumericParam(ByVal Value As String) As Object
        If IsNumeric(Value) Then
            Return CDbl(Value)
        End If
        Return Value
    End Function

    ''' <summary>
    ''' Empties the five work tables that one run fills; ProductMaster, MEDIS, WsName and DataDate
    ''' are not touched, so master data survives between runs.
    ''' </summary>
    Private Sub DBDelete()

        Dim dtsTemp As New DataSet
        Dim dtaTemp As New OleDbDataAdapter

        Dim cmd As OleDbCommand
        Dim cnt As OleDbConnection = New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")

        cnt.Open()
        cmd = cnt.CreateCommand()

        cmd.CommandText = "Delete from EstimatePrice_TEMP"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "Delete from EstimatePrice"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "Delete from EstimateCalc"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "Delete from EstimatePrice_Remain"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "Delete from WSNameRep"
        cmd.ExecuteNonQuery()

        cmd.Dispose()

        dtsTemp.Dispose()
        dtaTemp.Dispose()

        cnt.Close()

    End Sub

    ''' <summary>
    ''' For each slot with a file name, marks whether that workbook exists in the return folder; the
    ''' "無" text set for a missing file is exactly what LoadSequence tests to skip the slot. A slot
    ''' without a name only hides its label and keeps its old text, which LoadSequence ignores
    ''' because it also requires a name.
    ''' </summary>
    Private Sub FileExictCheck()

        Dim oldFileName As String = ""

        If lblWSName_01.Text <> "" Then
            oldFileName = FilePathEX & "\" & lblWSName_01.Text

            lblExist_01.Visible = True

            'もし存在しなかったら
            If Not System.IO.File.Exists(WinPath(oldFileName)) Then
                lblExist_01.Text = "無"
                lblExist_01.ForeColor = Color.Black
            Else
                lblExist_01.Text = "ファイル確認"
                ' A found file is shown in red and a missing one in black.
                lblExist_01.ForeColor = Color.Red
            End If

        Else
            lblExist_01.Visible = False
        End If


        If lblWSName_02.Text <> "" Then
            oldFileName = FilePathEX & "\" & lblWSName_02.Text

            lblExist_02.Visible = True

            'もし存在しなかったら
            If Not System.IO.File.Exists(WinPath(oldFileName)) Then
                lblExist_02.Text = "無"
                lblExist_02.ForeColor = Color.Black
            Else
                lblExist_02.Text = "ファイル確認"
                lblExist_02.ForeColor = Color.Red
            End If

        Else
            lblExist_02.Visible = False
        End If

        If lblWSName_03.Text <> "" Then

            oldFileName = FilePathEX & "\" & lblWSName_03.Text

            lblExist_03.Visible = True

            'もし存在しなかったら
            If Not System.IO.File.Exists(WinPath(oldFileName)) Then
                lblExist_03.Text = "無"
                lblExist_03.ForeColor = Color.Black
            Else
                lblExist_03.Text = "ファイル確認"
                lblExist_03.ForeColor = Color.Red
            End If

        Else
            lblExist_03.Visible = False
        End If


        If lblWSName_04.Text <> "" Then
            oldFileName = FilePathEX & "\" & lblWSName_04.Text

            lblExist_04.Visible = True

            'もし存在しなかったら
            If Not System.IO.File.Exists(WinPath(oldFileName)) Then
                lblExist_04.Text = "無"
                lblExist_04.ForeColor = Color.Black
            Else
                lblExist_04.Text = "ファイル確認"
                lblExist_04.ForeColor = Color.Red
            End If

        Else
            lblExist_04.Visible = False
        End If

        If lblWSName_05.Text <> "" Then
            oldFileName = FilePathEX & "\" & lblWSName_05.Text

            lblExist_05.Visible = True

            'もし存在しなかったら
            If Not System.IO.File.Exists(WinPath(oldFileName)) Then
                lblExist_05.Text = "無"
                lblExist_05.ForeColor = Color.Black
            Else
                lblExist_05.Text = "ファイル確認"
                lblExist_05.ForeColor = Color.Red
            End If

        Else
            lblExist_05.Visible = False
        End If


        If lblWSName_06.Text <> "" Then
            oldFileName = FilePathEX & "\" & lblWSName_06.Text

            lblExist_06.Visible = True

            'もし存在しなかったら
            If Not System.IO.File.Exists(WinPath(oldFileName)) Then
                lblExist_06.Text = "無"
                lblExist_06.ForeColor = Color.Black
            Else
                lblExist_06.Text = "ファイル確認"
                lblExist_06.ForeColor = Color.Red
            End If

        Else
            lblExist_06.Visible = False
        End If


        If lblWSName_07.Text <> "" Then
            oldFileName = FilePathEX & "\" & lblWSName_07.Text

            lblExist_07.Visible = True

            'もし存在しなかったら
            If Not System.IO.File.Exists(WinPath(oldFileName)) Then
                lblExist_07.Text = "無"
                lblExist_07.ForeColor = Color.Black
            Else
                lblExist_07.Text = "ファイル確認"
                lblExist_07.ForeColor = Color.Red
            End If

        Else
            lblExist_07.Visible = False
        End If

        If lblWSName_08.Text <> "" Then
            oldFileName = FilePathEX & "\" & lblWSName_08.Text

            lblExist_08.Visible = True

            'もし存在しなかったら
            If Not System.IO.File.Exists(WinPath(oldFileName)) Then
                lblExist_08.Text = "無"
                lblExist_08.ForeColor = Color.Black
            Else
                lblExist_08.Text = "ファイル確認"
                lblExist_08.ForeColor = Color.Red
            End If

        Else
            lblExist_08.Visible = False
        End If


        If lblWSName_09.Text <> "" Then
            oldFileName = FilePathEX & "\" & lblWSName_09.Text

            lblExist_09.Visible = True

            'もし存在しなかったら
            If Not System.IO.File.Exists(WinPath(oldFileName)) Then
                lblExist_09.Text = "無"
                lblExist_09.ForeColor = Color.Black
            Else
                lblExist_09.Text = "ファイル確認"
                lblExist_09.ForeColor = Color.Red
            End If

        Else
            lblExist_09.Visible = False
        End If


        If lblWSName_10.Text <> "" Then
            oldFileName = FilePathEX & "\" & lblWSName_10.Text

            lblExist_10.Visible = True

            'もし存在しなかったら
            If Not System.IO.File.Exists(WinPath(oldFileName)) Then
                lblExist_10.Text = "無"
                lblExist_10.ForeColor = Color.Black
            Else
                lblExist_10.Text = "ファイル確認"
                lblExist_10.ForeColor = Color.Red
            End If

        Else
            lblExist_10.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Reads the active wholesalers (OnStageFlag '1'), keeps the P0000 row in slot 0 and numbers
    ''' the others from 1, then fills each slot's expected file name and code labels. The file name
    ''' is "&lt;slot 0 name&gt;_見積_&lt;wholesaler&gt;.xlsx", or "見積_&lt;wholesaler&gt;.xlsx" when
    ''' there is no P0000 row.
    ''' </summary>
    Private Sub FileNameGet()

        Dim i As Integer = 0
        Dim cnt As OleDbConnection = New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")

        Dim cmd As OleDbCommand

        Dim Strsql As String = ""
        Dim dtsTemp As New DataSet
        Dim dtaTemp As New OleDbDataAdapter

        Dim drwTemp As DataRow

        'P表示Flag = 1 で抽出，配列に入れる。あと名称への追加。

        cnt.Open()
        cmd = cnt.CreateCommand()

        i = 0
        ' All eleven entries are cleared because slots are tested with <> "" below to decide which
        ' labels to fill.
        For i = 0 To 10
            WsName(i) = ""
        Next

        i = 0

        ' Ordering by WSCode fixes the slot numbers: the n-th active wholesaler by code, not
        ' counting P0000, lands in slot n and so in the EstimateCalc columns with suffix n.
        Strsql = "SELECT WSName.WSName, WSName.WSCode FROM(WsName) WHERE(((WsName.OnStageFlag) = '1')) ORDER BY WSName.WSCode;"

        dtaTemp = New OleDbDataAdapter(Strsql, cnt)
        dtaTemp.Fill(dtsTemp, "NewTBL")

        If dtsTemp.Tables(0).Rows.Count > 0 Then

            For Each drwTemp In dtsTemp.Tables(0).Rows

                ' The P0000 row does not take a numbered slot, so it neither shifts the other
                ' wholesalers' slot numbers nor counts toward the trial limit.
                If drwTemp.Item("WSCode") = "P0000" Then
                    WsName(0) = "P0000 " & drwTemp.Item("WsName")

                Else
                    i = i + 1

                    WsName(i) = drwTemp.Item("WSCode") & " " & drwTemp.Item("WsName")

                    ' In trial mode, when StartPage.lblUsingPeriod begins with 試用期限, numbering
                    ' stops after the third wholesaler, so at most slots 1 to 3 get files.
                    If Mid(StartPage.lblUsingPeriod.Text, 1, 4) = "試用期限" And i = 3 Then
                        Exit For
                    End If
                End If

            Next
        End If

        dtsTemp.Dispose()
        dtaTemp.Dispose()
        cnt.Close()

        ' Runs after the query and before the labels are filled, so slots from an earlier state
        ' are blanked and hidden first.
        WSNameCodeClear()

        '１．ＷＳコードの有無をチェック、有：ＷＳ名称を画面にセット
        If WsName(1) = "" Then
            ' Slot 1 is empty only when no wholesaler other than P0000 is active; the slot labels
            ' then stay blank, so LoadSequence finds nothing to read.
            lblGuide.Text = "卸名称を登録してください。読込めません。"
            lblGuide.ForeColor = Color.Red
            lblGuide.Visible = True
            lblCaution.Text = "卸名称を登録してください。読込めません。"
            lblCaution.Visible = True
        Else
            lblCaution.Visible = False
            lblGuide.Text = "以下のファイルを「Mitumori2」内「回収読込」フォルダから読込みます。"
            lblGuide.ForeColor = Color.Black
            lblGuide.Visible = True
            If WsName(0) <> "" Then
                ' Mid from character 7 drops the five-character code and its space: "P0000 XYZ"
                ' has length 9 and gives 9 - 6 = 3 characters, "XYZ".
                lblPhName.Text = "薬局名：" & Mid(WsName(0), 7, Len(WsName(0)) - 6)
                lblPhName.Visible = True
            End If

            If WsName(1) <> "" Then

                If WsName(0) = "" Then
                    lblWSName_01.Text = "見積_" & Mid(WsName(1), 7, Len(WsName(1)) - 6) & ".xlsx"
                Else
                    ' With slot 0 "P0000 XYZ" and slot 1 "P0001 ABC", slot 1's file name is
                    ' "XYZ_見積_ABC.xlsx".
                    lblWSName_01.Text = Mid(WsName(0), 7, Len(WsName(0)) - 6) & "_見積_" & Mid(WsName(1), 7, Len(WsName(1)) - 6) & ".xlsx"
                End If

                lblWSName_01.Visible = True
                ' Left(…, 5) recovers the code from the same entry, so the slot labels assume
                ' five-character codes: "P0002 ABC" gives "P0002".
                lblWSCode_01.Text = Strings.Left(WsName(1), 5)
            End If
            If WsName(2) <> "" Then
                If WsName(0) = "" Then
                    lblWSName_02.Text = "見積_" & Mid(WsName(2), 7, Len(WsName(2)) - 6) & ".xlsx"
                Else
                    lblWSName_02.Text = Mid(WsName(0), 7, Len(WsName(0)) - 6) & "_見積_" & Mid(WsName(2), 7, Len(WsName(2)) - 6) & ".xlsx"
                End If

                lblWSName_02.Visible = True
                lblWSCode_02.Text = Strings.Left(WsName(2), 5)
            End If

            If WsName(3) <> "" Then
                If WsName(0) = "" Then
                    lblWSName_03.Text = "見積_" & Mid(WsName(3), 7, Len(WsName(3)) - 6) & ".xlsx"
                Else
                    lblWSName_03.Text = Mid(WsName(0), 7, Len(WsName(0)) - 6) & "_見積_" & Mid(WsName(3), 7, Len(WsName(3)) - 6) & ".xlsx"
                End If

                lblWSName_03.Visible = True
                lblWSCode_03.Text = Strings.Left(WsName(3), 5)
            End If

            If WsName(4) <> "" Then
                If WsName(0) = "" Then
                    lblWSName_04.Text = "見積_" & Mid(WsName(4), 7, Len(WsName(4)) - 6) & ".xlsx"
                Else
                    lblWSName_04.Text = Mid(WsName(0), 7, Len(WsName(0)) - 6) & "_見積_" & Mid(WsName(4), 7, Len(WsName(4)) - 6) & ".xlsx"
                End If

                lblWSName_04.Visible = True
                lblWSCode_04.Text = Strings.Left(WsName(4), 5)
            End If

            If WsName(5) <> "" Then
                If WsName(0) = "" Then
                    lblWSName_05.Text = "見積_" & Mid(WsName(5), 7, Len(WsName(5)) - 6) & ".xlsx"
                Else
                    lblWSName_05.Text = Mid(WsName(0), 7, Len(WsName(0)) - 6) & "_見積_" & Mid(WsName(5), 7, Len(WsName(5)) - 6) & ".xlsx"
                End If
                lblWSName_05.Visible = True
                lblWSCode_05.Text = Strings.Left(WsName(5), 5)
            End If

            If WsName(6) <> "" Then
                If WsName(0) = "" Then
                    lblWSName_06.Text = "見積_" & Mid(WsName(6), 7, Len(WsName(6)) - 6) & ".xlsx"
                Else
                    lblWSName_06.Text = Mid(WsName(0), 7, Len(WsName(0)) - 6) & "_見積_" & Mid(WsName(6), 7, Len(WsName(6)) - 6) & ".xlsx"
                End If

                lblWSName_06.Visible = True
                lblWSCode_06.Text = Strings.Left(WsName(6), 5)
            End If

            If WsName(7) <> "" Then
                If WsName(0) = "" Then
                    lblWSName_07.Text = "見積_" & Mid(WsName(7), 7, Len(WsName(7)) - 6) & ".xlsx"
                Else
                    lblWSName_07.Text = Mid(WsName(0), 7, Len(WsName(0)) - 6) & "_見積_" & Mid(WsName(7), 7, Len(WsName(7)) - 6) & ".xlsx"
                End If

                lblWSName_07.Visible = True
                lblWSCode_07.Text = Strings.Left(WsName(7), 5)
            End If

            If WsName(8) <> "" Then
                If WsName(0) = "" Then
                    lblWSName_08.Text = "見積_" & Mid(WsName(8), 7, Len(WsName(8)) - 6) & ".xlsx"
                Else
                    lblWSName_08.Text = Mid(WsName(0), 7, Len(WsName(0)) - 6) & "_見積_" & Mid(WsName(8), 7, Len(WsName(8)) - 6) & ".xlsx"
                End If

                lblWSName_08.Visible = True
                lblWSCode_08.Text = Strings.Left(WsName(8), 5)
            End If

            If WsName(9) <> "" Then
                If WsName(0) = "" Then
                    lblWSName_09.Text = "見積_" & Mid(WsName(9), 7, Len(WsName(9)) - 6) & ".xlsx"
                Else
                    lblWSName_09.Text = Mid(WsName(0), 7, Len(WsName(0)) - 6) & "_見積_" & Mid(WsName(9), 7, Len(WsName(9)) - 6) & ".xlsx"
                End If

                lblWSName_09.Visible = True
                lblWSCode_09.Text = Strings.Left(WsName(9), 5)
            End If

            If WsName(10) <> "" Then
                If WsName(0) = "" Then
                    lblWSName_10.Text = "見積_" & Mid(WsName(10), 7, Len(WsName(10)) - 6) & ".xlsx"
                Else
                    lblWSName_10.Text = Mid(WsName(0), 7, Len(WsName(0)) - 6) & "_見積_" & Mid(WsName(10), 7, Len(WsName(10)) - 6) & ".xlsx"
                End If

                lblWSName_10.Visible = True
                lblWSCode_10.Text = Strings.Left(WsName(10), 5)
            End If


        End If

    End Sub
    ''' <summary>
    ''' Blanks the code, second-code and name labels of all ten slots and hides the name labels,
    ''' including the second code labels CreateTable sets; the lblExist_xx labels are left for
    ''' FileExictCheck to update.
    ''' </summary>
    Private Sub WSNameCodeClear()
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
        lblWSCode2_01.Text = ""
        lblWSCode2_02.Text = ""
        lblWSCode2_03.Text = ""
        lblWSCode2_04.Text = ""
        lblWSCode2_05.Text = ""
        lblWSCode2_06.Text = ""
        lblWSCode2_07.Text = ""
        lblWSCode2_08.Text = ""
        lblWSCode2_09.Text = ""
        lblWSCode2_10.Text = ""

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

End Class
