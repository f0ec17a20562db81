' Lets the user file the current estimate results into one of five saved rows, replace a filled
' row, or change a row's description, all in the Access database. On load the form clears itself,
' takes the aggregation date from StartPage, reads the active saved records into the five rows and
' sets the button captions. A save copies the working tables EstimateCalc, EstimatePrice and
' WSNameRep into their Save counterparts under a new save code, inside one transaction. It then
' reloads the rows and copies them back into StartPage's labels. Editing a description is a
' two-step mode: CommentEdit loads a row into the text box, and btnEditdone writes it through
' DataSaveReplace with flag "E".
Imports System.Data.OleDb
''' <summary>
''' The form keeps its working state in labels. lblCalcCode holds the highest save code seen so far
''' and is the base for the next code. lblEditCode holds the row number of an open description edit.
''' The lblCalcCode_n, lblCalcComment_n and lblCalcDate_n labels hold the record shown in row n, and
''' the save and edit logic reads them back.
''' </summary>
Public Class ResultSave

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click

        '関連付けされたプログラムでPDFを開く
        HelpStart(".\Help\H11.pdf")

    End Sub

    ''' <summary>
    ''' Every MouseHover handler in this form writes a short guide into lblExplanation, and the
    ''' matching MouseLeave handler clears it again.
    ''' </summary>
    Private Sub btnHelp_MouseHover(sender As Object, e As EventArgs) Handles btnHelp.MouseHover

        lblExplanation.Text = "このページのヘルプを表示します。"

    End Sub

    Private Sub btnHelp_MouseLeave(sender As Object, e As EventArgs) Handles btnHelp.MouseLeave

        lblExplanation.Text = ""

    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click

        Me.Close()

    End Sub

    Private Sub btnBack_MouseHover(sender As Object, e As EventArgs) Handles btnBack.MouseHover

        lblExplanation.Text = "ページをクローズします。"

    End Sub

    Private Sub btnBack_MouseLeave(sender As Object, e As EventArgs) Handles btnBack.MouseLeave

        lblExplanation.Text = ""

    End Sub

    Private Sub ResultSave_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' DispClear must run before SavedInformationGet, because the highest-code search there
        ' compares against lblCalcCode, which has to start empty. The date shown is the first ten
        ' characters of StartPage's date text; for example, a 16-character value keeps only its
        ' first 10.
        Me.ClientSize = New System.Drawing.Size(750, 450) 'フォームのサイズ

        '項目クリア
        Call DispClear()

        '集計日
        lblCalcDate.Text = Mid(StartPage.lblCalcDate.Text, 1, 10)

        '保管済情報取得
        Call SavedInformationGet()

        '保管ボタンのコントロール
        Call SaveButtonControll()

    End Sub

    '差換え、新規、その区分に応じた処理
    '区分 S：新規または差換え
    '区分 E：説明修正
    Private Sub DataSaveReplace(ByVal EditNo As Integer, ByVal SE_Flag As String)

        ' Handles both kinds of write for row EditNo. With "S" it stores a new copy of the working
        ' tables under a fresh code, first retiring the row's old record if there is one. With "E"
        ' it rewrites only the description of the row's existing record. Either path ends by
        ' reloading the rows and mirroring them to StartPage.
        Dim MsgStr As String
        Dim SelectedLabel As String
        Dim SaveCode As String

        Dim myCnn As OleDbConnection
        Dim myCmd As OleDbCommand
        Dim myDtr As OleDbDataReader
        Dim myDtrSub As OleDbDataReader
        Dim myDtrPrice As OleDbDataReader
        Dim myDtrWS As OleDbDataReader
        Dim dataAdapter As OleDbDataAdapter
        Dim dataSet As DataSet
        Dim SELECTstr As String

        ' The row's code label tells new from replace. An EditNo outside 1–5 leaves SelectedLabel
        ' empty, so "S" then behaves as a new save.
        SelectedLabel = ""
        Select Case EditNo
            Case 1
                SelectedLabel = lblCalcCode_1.Text
            Case 2
                SelectedLabel = lblCalcCode_2.Text
            Case 3
                SelectedLabel = lblCalcCode_3.Text
            Case 4
                SelectedLabel = lblCalcCode_4.Text
            Case 5
                SelectedLabel = lblCalcCode_5.Text
        End Select

        MsgStr = ""

        If SE_Flag = "S" Then
            '新規または差換え
            If SelectedLabel <> "" Then
                MsgStr = EditNo.ToString & " 番の登録を差換えます。よろしいですか？"
            Else
                MsgStr = EditNo.ToString & " 番に登録します。よろしいですか？"
            End If
        ElseIf SE_Flag = "E" Then
            '説明修正（必ずSelectedLabelは登録済）　なお、日付が一致している場合は、計算内容も一致する）
            MsgStr = EditNo.ToString & " 番の説明を更新します。よろしいですか？"
        End If

        ' Answering No returns before any button state or database row has been touched.
        If MsgBox(MsgStr, vbYesNo + MsgBoxStyle.Exclamation) = vbNo Then
            Exit Sub
        End If

        '変更ボタンを使えなくする
        btnBack.Enabled = False
        ' Every action button stays disabled while the write runs, so a second click cannot start
        ' another save. Both the failure path and the success path below turn them back on.
        btnEditdone.Enabled = False
        btnDataSave_1.Enabled = False
        btnDataSave_2.Enabled = False
        btnDataSave_3.Enabled = False
        btnDataSave_4.Enabled = False
        btnDataSave_5.Enabled = False
        btnEditComment_1.Enabled = False
        btnEditComment_2.Enabled = False
        btnEditComment_3.Enabled = False
        btnEditComment_4.Enabled = False
        btnEditComment_5.Enabled = False

        '保管処理
        dataSet = New DataSet
        dataAdapter = New OleDbDataAdapter

        SaveCode = ""

        'Access接続
        myCnn = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        ' myTrn starts as Nothing so the Catch block can tell whether a transaction was actually
        ' begun before it tries to roll back.
        Dim myTrn As OleDbTransaction = Nothing
        Try
        myCnn.Open()
        myTrn = myCnn.BeginTransaction()

        'コマンドオブジェクト（データ処理）
        myCmd = myCnn.CreateCommand()
        ' While the connection has an open transaction, each OleDb command run on it must name
        ' that transaction, so it is set once here on the single command object that every
        ' statement reuses.
        myCmd.Transaction = myTrn

        If SE_Flag = "S" Then
            '新規または差換え
            If SelectedLabel <> "" Then
                '差換え
                myCmd.CommandText = "UPDATE SavedData SET SavedData.OnStageFlag = 0 WHERE (((SavedData.SaveCode)= '" & SelectedLabel & "'));"
                ' A replace does not delete the old SavedData row. It sets OnStageFlag to 0, so
                ' SavedInformationGet's filter on '1' no longer shows it. Its detail rows in the
                ' three Save tables are deleted. The replacement gets a new code below and is not
                ' written back under the old one.
                myCmd.ExecuteNonQuery()
                '差換え
                myCmd.CommandText = "DELETE SaveEstimateCalc.SaveCode FROM(SaveEstimateCalc) WHERE (((SaveEstimateCalc.SaveCode)='" & SelectedLabel & "'));"
                myCmd.ExecuteNonQuery()
                myCmd.CommandText = "DELETE SaveEstimatePrice.SaveCode FROM(SaveEstimatePrice) WHERE (((SaveEstimatePrice.SaveCode)='" & SelectedLabel & "'));"
                myCmd.ExecuteNonQuery()
                myCmd.CommandText = "DELETE SaveWSNameRep.SaveCode FROM(SaveWSNameRep) WHERE (((SaveWSNameRep.SaveCode)='" & SelectedLabel & "'));"
                myCmd.ExecuteNonQuery()
            End If

            '統合コード決定
            SaveCode = "S" & Strings.Right("00000" & CStr(CInt(Mid(lblCalcCode.Text, 2, 5)) + 1), 5)
            ' The next code is digits 2–6 of lblCalcCode plus one, zero-padded to five digits and
            ' prefixed with S. For example, S00041 gives 41 + 1 = 42, then "0000042", then the
            ' right five "00042", then S00042. An empty database starts from S00000 and yields
            ' S00001. At S99999 the sum 100000 keeps only its last five digits, 00000. The label
            ' is updated at once, so the next save counts on from this code.
            lblCalcCode.Text = SaveCode

            'SaveDataへの記録
            myCmd.CommandText = "INSERT INTO SavedData ( SaveCode, DataDate, Explanation, OnStageFlag )" &
                                "Values( '" & SaveCode & "', '" & lblCalcDate.Text & "', ?,'1' );"
            myCmd.Parameters.AddWithValue("@Explanation", txtExplanation.Text)
            ' The ? placeholder is bound by position, so the parameter name is only a label. The
            ' parameter collection is cleared afterwards so that later statements on the same
            ' command do not carry a leftover parameter.
            myCmd.ExecuteNonQuery()
            myCmd.Parameters.Clear()

            'SaveEstimateCalcへの記録
            myCmd.CommandText = "INSERT INTO SaveEstimateCalc ( HOT_Code, JAN_Code, NHI_Code, GEFlag, Sales_Name, Distribution_Company, Manufacture_Company, Comp_Name, Standard, Package, Pac_TotalNo, Pac_TotalUnit, NHI, TTNHI, EstPrice_01, Rank_01, Ratio_01, EstPrice_02, Rank_02, Ratio_02, EstPrice_03, Rank_03, Ratio_03, EstPrice_04, Rank_04, Ratio_04, EstPrice_05, Rank_05, Ratio_05, EstPrice_06, Rank_06, Ratio_06, EstPrice_07, Rank_07, Ratio_07, EstPrice_08, Rank_08, Ratio_08, EstPrice_09, Rank_09, Ratio_09, EstPrice_10, Rank_10, Ratio_10, CalcedDate, SaveCode, CodeBook ) " &
            "SELECT EstimateCalc.HOT_Code, EstimateCalc.JAN_Code, EstimateCalc.NHI_Code, EstimateCalc.GEFlag, EstimateCalc.Sales_Name, EstimateCalc.Distribution_Company, EstimateCalc.Manufacture_Company, EstimateCalc.Comp_Name, EstimateCalc.Standard, EstimateCalc.Package, EstimateCalc.Pac_TotalNo, EstimateCalc.Pac_TotalUnit, EstimateCalc.NHI, EstimateCalc.TTNHI, EstimateCalc.EstPrice_01, EstimateCalc.Rank_01, EstimateCalc.Ratio_01, EstimateCalc.EstPrice_02, EstimateCalc.Rank_02, EstimateCalc.Ratio_02, EstimateCalc.EstPrice_03, EstimateCalc.Rank_03, EstimateCalc.Ratio_03, EstimateCalc.EstPrice_04, EstimateCalc.Rank_04, EstimateCalc.Ratio_04, EstimateCalc.EstPrice_05, EstimateCalc.Rank_05, EstimateCalc.Ratio_05, EstimateCalc.EstPrice_06, EstimateCalc.Rank_06, EstimateCalc.Ratio_06, EstimateCalc.EstPrice_07, EstimateCalc.Rank_07, EstimateCalc.Ratio_07, EstimateCalc.EstPrice_08, EstimateCalc.Rank_08, EstimateCalc.Ratio_08, EstimateCalc.EstPrice_09, EstimateCalc.Rank_09, EstimateCalc.Ratio_09, EstimateCalc.EstPrice_10, EstimateCalc.Rank_10, EstimateCalc.Ratio_10, EstimateCalc.CalcedDate, '" & SaveCode & "' AS 式1,  EstimateCalc.Sales_Name & ' ' & EstimateCalc.Distribution_Company & ' ' & EstimateCalc.Comp_Name as CB " &
            "  FROM EstimateCalc;"
            ' Copies every EstimateCalc row and tags each one with the new SaveCode. It also
            ' builds CodeBook by joining Sales_Name, Distribution_Company and Comp_Name with
            ' single spaces, using Access's & operator. An empty EstimateCalc inserts nothing and
            ' does not fail.
            myCmd.ExecuteNonQuery()

            'SaveEstimatePriceへの記録
            myCmd.CommandText = "INSERT INTO SaveEstimatePrice ( WS_Code, WS_Name, HOT_Code, JAN_Code, NHI_Code, GEFlag, Sales_Name, Comp_Name, Standard, Package, Pac_TotalNo, NHI, TT_NHI, Distribution_Company, Manufacture_Company, EstimatePrice, ProfitRatio, Rank, UnitProfit, CalcedDate, SaveCode ) " &
            "SELECT EstimatePrice.WS_Code, EstimatePrice.WS_Name, EstimatePrice.HOT_Code, EstimatePrice.JAN_Code, EstimatePrice.NHI_Code, EstimatePrice.GEFlag, EstimatePrice.Sales_Name, EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Package, EstimatePrice.Pac_TotalNo, EstimatePrice.NHI, EstimatePrice.TT_NHI, EstimatePrice.Distribution_Company, EstimatePrice.Manufacture_Company, EstimatePrice.EstimatePrice, EstimatePrice.ProfitRatio, EstimatePrice.Rank, EstimatePrice.UnitProfit, EstimatePrice.CalcedDate, '" & SaveCode & "' FROM EstimatePrice;"
            ' Copies every EstimatePrice row in the same way, with the SaveCode as the last
            ' column.
            myCmd.ExecuteNonQuery()

            'SaveWSNameRepへの記録
            myCmd.CommandText = "INSERT INTO SaveWSNameRep ( WSCode, WSNameRep, CalcedDate, SaveCode ) " &
            "SELECT WSNameRep.WSCode, WSNameRep.WSNameRep, WSNameRep.CalcedDate, '" & SaveCode & "' AS 式1 FROM WSNameRep;"
            ' Copies the WSNameRep rows, so that all three snapshots of one save share the same
            ' code.
            myCmd.ExecuteNonQuery()

        ElseIf SE_Flag = "E" Then
            '説明修正（必ずSelectedLabelは登録済）　なお、日付が一致している場合は、計算内容も一致する）　説明が一致しなくても同様
            'SaveDataへの記録
            myCmd.CommandText = "UPDATE SavedData SET SavedData.Explanation = ? WHERE (((SavedData.SaveCode)= '" & SelectedLabel & "'));"
            ' The "E" path changes only Explanation. The detail rows, the date and OnStageFlag
            ' stay as they are, so the row keeps its code and position.
            myCmd.Parameters.AddWithValue("@Explanation", txtExplanation.Text)
            myCmd.ExecuteNonQuery()
            myCmd.Parameters.Clear()
        End If

            ' The commit is reached only after every statement has succeeded. Any exception before
            ' it leaves none of this save's updates, deletes or inserts in place.
            myTrn.Commit()
        Catch ex As Exception
            ' An error during rollback is ignored so that the message shown to the user is the
            ' original failure.
            If myTrn IsNot Nothing Then
                Try
                    myTrn.Rollback()
                Catch
                End Try
            End If
            ' On failure the buttons are turned back on and SaveButtonControll resets the edit
            ' buttons. Exit Sub then skips the reload and the StartPage copy, but the Finally
            ' block still closes the connection. lblCalcCode keeps the code it was advanced to, so
            ' the next attempt uses the following number.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            '変更ボタンを使えるようにする
            btnBack.Enabled = True
            btnEditdone.Enabled = True
            btnDataSave_1.Enabled = True
            btnDataSave_2.Enabled = True
            btnDataSave_3.Enabled = True
            btnDataSave_4.Enabled = True
            btnDataSave_5.Enabled = True
            Call SaveButtonControll()
            Exit Sub
        Finally
        ' Finally runs on both the success path and the Exit Sub in Catch, so the connection is
        ' closed either way.
        dataSet.Dispose()
        dataAdapter.Dispose()
        myCnn.Close()
        End Try

        '保管済み情報を取得
        Call SavedInformationGet()

        '各トップの追加
        'WS情報入直し
        StartPage.lblCalcCode_1.Text = lblCalcCode_1.Text
        ' StartPage shows the same five rows. Its labels are overwritten with the freshly reloaded
        ' values, so both forms agree after every save.
        StartPage.lblCalcCode_2.Text = lblCalcCode_2.Text
        StartPage.lblCalcCode_3.Text = lblCalcCode_3.Text
        StartPage.lblCalcCode_4.Text = lblCalcCode_4.Text
        StartPage.lblCalcCode_5.Text = lblCalcCode_5.Text

        StartPage.lblCalcComment_1.Text = lblCalcComment_1.Text
        StartPage.lblCalcComment_2.Text = lblCalcComment_2.Text
        StartPage.lblCalcComment_3.Text = lblCalcComment_3.Text
        StartPage.lblCalcComment_4.Text = lblCalcComment_4.Text
        StartPage.lblCalcComment_5.Text = lblCalcComment_5.Text

        StartPage.lblCalcDate_1.Text = lblCalcDate_1.Text
        StartPage.lblCalcDate_2.Text = lblCalcDate_2.Text
        StartPage.lblCalcDate_3.Text = lblCalcDate_3.Text
        StartPage.lblCalcDate_4.Text = lblCalcDate_4.Text
        StartPage.lblCalcDate_5.Text = lblCalcDate_5.Text

        'コメントボックスクリア
        txtExplanation.Text = ""

        ' The description box was cleared just before this message. In edit mode btnEditdone is
        ' still visible at that point, so the resulting TextChanged leaves the save buttons alone.
        MsgBox("保管終了しました。")

        '変更ボタンを使えるようにする
        btnBack.Enabled = True
        ' The buttons are re-enabled only after the reload, so the captions that
        ' SaveButtonControll sets next match the new rows.
        btnEditdone.Enabled = True
        btnDataSave_1.Enabled = True
        btnDataSave_2.Enabled = True
        btnDataSave_3.Enabled = True
        btnDataSave_4.Enabled = True
        btnDataSave_5.Enabled = True

        '保管ボタンコントロール
        Call SaveButtonControll()

    End Sub


    ''' <summary>
    ''' Caps the description at 200 characters. Assigning the shortened text raises TextChanged
    ''' again; that nested call takes the Else branch and briefly re-enables buttons, and the outer
    ''' call then disables them again. The buttons stay off until the next edit runs the Else
    ''' branch, which keeps the guide text visible.
    ''' </summary>
    Private Sub txtExplanation_TextChanged(sender As Object, e As EventArgs) Handles txtExplanation.TextChanged

        ' Len counts characters, not bytes, so 200 Japanese characters pass just as 200 ASCII
        ' characters do.
        If Len(txtExplanation.Text) > 200 Then
            txtExplanation.Text = Strings.Left(txtExplanation.Text, 200)
            '編集案内
            lblCommentEditGuide.Text = "説明は200文字までです。"
            lblCommentEditGuide.Visible = True
            '変更ボタンを使えなくする
            btnDataSave_1.Enabled = False
            btnDataSave_2.Enabled = False
            btnDataSave_3.Enabled = False
            btnDataSave_4.Enabled = False
            btnDataSave_5.Enabled = False
            btnEditComment_1.Enabled = False
            btnEditComment_2.Enabled = False
            btnEditComment_3.Enabled = False
            btnEditComment_4.Enabled = False
            btnEditComment_5.Enabled = False
        Else
            ' SaveButtonControll sets captions, colors and the edit buttons only. It never changes
            ' Enabled on the save buttons, so they are enabled here unless a description edit is open.
            If Not btnEditdone.Visible Then
                btnDataSave_1.Enabled = True
                btnDataSave_2.Enabled = True
                btnDataSave_3.Enabled = True
                btnDataSave_4.Enabled = True
                btnDataSave_5.Enabled = True
            End If
            ' This call turns each edit button back on only for rows that hold a code. Empty rows
            ' keep theirs disabled.
            Call SaveButtonControll()
        End If

    End Sub

    '保管ボタンの内容のコントロール
    Private Sub SaveButtonControll()

        '１行目のコントロール
        If lblCalcCode_1.Text <> "" Then
            ' The same rule holds for all five rows. A row with a code gets the replace caption,
            ' one colour and an enabled description-edit button. An empty row gets the store
            ' caption, another colour and a disabled edit button.
            btnDataSave_1.Text = "集計データを差換え"
            btnDataSave_1.BackColor = Color.FromArgb(255, 192, 255)
            btnEditComment_1.Enabled = True     'コメントを修正できます
        Else
            btnDataSave_1.Text = "集計データを保管"
            btnDataSave_1.BackColor = Color.FromArgb(192, 192, 255)
            btnEditComment_1.Enabled = False
        End If

        '２行目のコントロール
        If lblCalcCode_2.Text <> "" Then
            btnDataSave_2.Text = "集計データを差換え"
            btnDataSave_2.BackColor = Color.FromArgb(255, 192, 255)
            btnEditComment_2.Enabled = True     'コメントを修正できます
        Else
            btnDataSave_2.Text = "集計データを保管"
            btnDataSave_2.BackColor = Color.FromArgb(192, 192, 255)
            btnEditComment_2.Enabled = False
        End If

        '３行目のコントロール
        If lblCalcCode_3.Text <> "" Then
            btnDataSave_3.Text = "集計データを差換え"
            btnDataSave_3.BackColor = Color.FromArgb(255, 192, 255)
            btnEditComment_3.Enabled = True     'コメントを修正できます
        Else
            btnDataSave_3.Text = "集計データを保管"
            btnDataSave_3.BackColor = Color.FromArgb(192, 192, 255)
            btnEditComment_3.Enabled = False
        End If

        '４行目のコントロール
        If lblCalcCode_4.Text <> "" Then
            btnDataSave_4.Text = "集計データを差換え"
            btnDataSave_4.BackColor = Color.FromArgb(255, 192, 255)
            btnEditComment_4.Enabled = True     'コメントを修正できます
        Else
            btnDataSave_4.Text = "集計データを保管"
            btnDataSave_4.BackColor = Color.FromArgb(192, 192, 255)
            btnEditComment_4.Enabled = False
        End If

        '５行目のコントロール
        If lblCalcCode_5.Text <> "" Then
            btnDataSave_5.Text = "集計データを差換え"
            btnDataSave_5.BackColor = Color.FromArgb(255, 192, 255)
            btnEditComment_5.Enabled = True     'コメントを修正できます
        Else
            btnDataSave_5.Text = "集計データを保管"
            btnDataSave_5.BackColor = Color.FromArgb(192, 192, 255)
            btnEditComment_5.Enabled = False
        End If

    End Sub

    '保存済み情報取得
    Private Sub SavedInformationGet()

        ' Opens its own connection and reads the active records newest code first, filling the
        ' rows by position. Row 1 is always the highest active code. After a replace, the new
        ' record therefore moves to row 1 and the older rows shift down.
        Dim myCnn As OleDbConnection
        Dim myCmd As OleDbCommand
        Dim myDtr As OleDbDataReader
        Dim dataAdapter As OleDbDataAdapter
        Dim dataSet As DataSet
        Dim dtRows As DataRow
        Dim SELECTstr As String
        Dim cnt As Integer

        dataSet = New DataSet
        dataAdapter = New OleDbDataAdapter

        SELECTstr = ""
        cnt = 0

        'Access接続
        myCnn = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        myCnn.Open()
        'コマンドオブジェクト（データ処理）
        myCmd = myCnn.CreateCommand()

        'マスタ存在取得
        '全情報
        SELECTstr = "SELECT SavedData.SaveCode, SavedData.DataDate, SavedData.Explanation FROM(SavedData) WHERE(((SavedData.OnStageFlag) = '1')) ORDER BY SavedData.SaveCode DESC;"

        dataAdapter = New OleDbDataAdapter(SELECTstr, myCnn)
        ' The DataSet is new on each call, so Tables(0) is the table filled here.
        dataAdapter.Fill(dataSet, "NewTBL")

        ' Records past the fifth are still counted and still take part in the highest-code check,
        ' but no Select case shows them. Rows that receive no record keep their earlier text,
        ' because this method never clears them.
        If dataSet.Tables(0).Rows.Count > 0 Then
            For Each dtRows In dataSet.Tables(0).Rows

                cnt = cnt + 1
                Select Case cnt
                    Case 1
                        lblCalcCode_1.Text = dtRows.Item("SaveCode")
                        lblCalcComment_1.Text = dtRows.Item("Explanation")
                        lblCalcDate_1.Text = dtRows.Item("DataDate")
                    Case 2
                        lblCalcCode_2.Text = dtRows.Item("SaveCode")
                        lblCalcComment_2.Text = dtRows.Item("Explanation")
                        lblCalcDate_2.Text = dtRows.Item("DataDate")
                    Case 3
                        lblCalcCode_3.Text = dtRows.Item("SaveCode")
                        lblCalcComment_3.Text = dtRows.Item("Explanation")
                        lblCalcDate_3.Text = dtRows.Item("DataDate")
                    Case 4
                        lblCalcCode_4.Text = dtRows.Item("SaveCode")
                        lblCalcComment_4.Text = dtRows.Item("Explanation")
                        lblCalcDate_4.Text = dtRows.Item("DataDate")
                    Case 5
                        lblCalcCode_5.Text = dtRows.Item("SaveCode")
                        lblCalcComment_5.Text = dtRows.Item("Explanation")
                        lblCalcDate_5.Text = dtRows.Item("DataDate")
                End Select

                '最大値を求める　（SCode)
                If lblCalcCode.Text < dtRows.Item("SaveCode") Then
                    lblCalcCode.Text = dtRows.Item("SaveCode")
                End If
            Next
        End If

        ' With no active record, the base becomes S00000 so that the first save is numbered
        ' S00001.
        If lblCalcCode.Text = "" Then
            lblCalcCode.Text = "S00000"
        End If

        dataSet.Dispose()
        dataAdapter.Dispose()
        myCnn.Close()

    End Sub

    ''' <summary>
    ''' Opens description-edit mode for row EditNo. Save buttons are disabled; edit buttons are not
    ''' touched here. lblEditCode remembers the row for btnEditdone, and the date label temporarily
    ''' shows the row's own date instead of StartPage's date.
    ''' </summary>
    Private Sub CommentEdit(ByVal EditNo As Integer)

        '他の修正ボタンを使えなくする
        btnDataSave_1.Enabled = False
        btnDataSave_2.Enabled = False
        btnDataSave_3.Enabled = False
        btnDataSave_4.Enabled = False
        btnDataSave_5.Enabled = False

        '確定、キャンセルボタン起動
        btnEditdone.Visible = True
        ' btnEditdone must become visible before the text box is filled below. The TextChanged
        ' fired by that assignment checks this button and must not re-enable the save buttons.
        btnCancel.Visible = True

        '案内メッセージ
        lblEditCode.Text = EditNo.ToString
        lblCommentEditGuide.Visible = True
        lblCommentEditGuide.Text = EditNo & " 番の行の説明を修正中です。"

        ' The description limit then applies to the loaded text as well; a stored text over 200
        ' characters would be cut when it is loaded.
        Select Case EditNo
            Case 1
                lblCalcDate.Text = lblCalcDate_1.Text
                txtExplanation.Text = lblCalcComment_1.Text
            Case 2
                lblCalcDate.Text = lblCalcDate_2.Text
                txtExplanation.Text = lblCalcComment_2.Text
            Case 3
                lblCalcDate.Text = lblCalcDate_3.Text
                txtExplanation.Text = lblCalcComment_3.Text
            Case 4
                lblCalcDate.Text = lblCalcDate_4.Text
                txtExplanation.Text = lblCalcComment_4.Text
            Case 5
                lblCalcDate.Text = lblCalcDate_5.Text
                txtExplanation.Text = lblCalcComment_5.Text
        End Select

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        ' Leaves edit mode without writing anything, and restores the date from StartPage and the
        ' empty description.
        btnDataSave_1.Enabled = True
        btnDataSave_2.Enabled = True
        btnDataSave_3.Enabled = True
        btnDataSave_4.Enabled = True
        btnDataSave_5.Enabled = True

        '集計日
        lblCalcDate.Text = Mid(StartPage.lblCalcDate.Text, 1, 10)

        txtExplanation.Text = ""
        lblCommentEditGuide.Visible = False
        ' btnEditdone is hidden only after the text box is cleared. The TextChanged from clearing
        ' therefore skips its enabling step, and the save buttons stay exactly as set above.
        btnEditdone.Visible = False
        btnCancel.Visible = False

    End Sub

    Private Sub btnCancel_MouseHover(sender As Object, e As EventArgs) Handles btnCancel.MouseHover

        lblExplanation.Text = "説明更新をキャンセルします。"

    End Sub

    Private Sub btnCancel_MouseLeave(sender As Object, e As EventArgs) Handles btnCancel.MouseLeave

        lblExplanation.Text = ""

    End Sub

    Private Sub btnEditdone_Click(sender As Object, e As EventArgs) Handles btnEditdone.Click

        '保管
        Call DataSaveReplace(CInt(lblEditCode.Text), "E")

        btnDataSave_1.Enabled = True
        btnDataSave_2.Enabled = True
        btnDataSave_3.Enabled = True
        btnDataSave_4.Enabled = True
        btnDataSave_5.Enabled = True

        '集計日
        lblCalcDate.Text = Mid(StartPage.lblCalcDate.Text, 1, 10)

        txtExplanation.Text = ""
        lblCommentEditGuide.Visible = False
        btnEditdone.Visible = False
        btnCancel.Visible = False

    End Sub

    Private Sub btnEditdone_MouseHover(sender As Object, e As EventArgs) Handles btnEditdone.MouseHover

        lblExplanation.Text = "説明を更新します。"

    End Sub

    Private Sub btnEditdone_MouseLeave(sender As Object, e As EventArgs) Handles btnEditdone.MouseLeave

        lblExplanation.Text = ""

    End Sub

    ''' <summary>
    ''' Each row's save button passes its fixed row number with flag "S". DataSaveReplace decides
    ''' between a new save and a replace from that row's code label.
    ''' </summary>
    Private Sub btnDataSave_1_Click(sender As Object, e As EventArgs) Handles btnDataSave_1.Click

        '保管処理
        Call DataSaveReplace(1, "S")

    End Sub

    Private Sub btnDataSave_1_MouseHover(sender As Object, e As EventArgs) Handles btnDataSave_1.MouseHover

        '新規または差換え
        If lblCalcDate_1.Text = "" Then
            ' The hover text tests the row's date label instead of its code label.
            ' SavedInformationGet fills both together, so the two are empty or filled at the same
            ' time.
            lblExplanation.Text = "１番のラインに保管します。"
        Else
            lblExplanation.Text = "１番のラインとの差換え保管をします。"
        End If

    End Sub

    Private Sub btnDataSave_1_MouseLeave(sender As Object, e As EventArgs) Handles btnDataSave_1.MouseLeave

        lblExplanation.Text = ""

    End Sub

    Private Sub btnDataSave_2_Click(sender As Object, e As EventArgs) Handles btnDataSave_2.Click

        '保管処理
        Call DataSaveReplace(2, "S")

    End Sub

    Private Sub btnDataSave_2_MouseHover(sender As Object, e As EventArgs) Handles btnDataSave_2.MouseHover

        If lblCalcDate_2.Text = "" Then
            lblExplanation.Text = "２番のラインに保管します。"
        Else
            lblExplanation.Text = "２番のラインの差換え保管をします。"
        End If

    End Sub

    Private Sub btnDataSave_2_MouseLeave(sender As Object, e As EventArgs) Handles btnDataSave_2.MouseLeave

        lblExplanation.Text = ""

    End Sub

    Private Sub btnDataSave_3_Click(sender As Object, e As EventArgs) Handles btnDataSave_3.Click

        '保管処理
        Call DataSaveReplace(3, "S")

    End Sub

    Private Sub btnDataSave_3_MouseHover(sender As Object, e As EventArgs) Handles btnDataSave_3.MouseHover

        If lblCalcDate_3.Text = "" Then
            lblExplanation.Text = "３番のラインに保管します。"
        Else
            lblExplanation.Text = "３番のラインの差換え保管をします。"
        End If

    End Sub

    Private Sub btnDataSave_3_MouseLeave(sender As Object, e As EventArgs) Handles btnDataSave_3.MouseLeave

        lblExplanation.Text = ""

    End Sub

    Private Sub btnDataSave_4_Click(sender As Object, e As EventArgs) Handles btnDataSave_4.Click

        '保管処理
        Call DataSaveReplace(4, "S")

    End Sub

    Private Sub btnDataSave_4_MouseHover(sender As Object, e As EventArgs) Handles btnDataSave_4.MouseHover

        If lblCalcDate_4.Text = "" Then
            lblExplanation.Text = "４番のラインに保管します。"
        Else
            lblExplanation.Text = "４番のラインとの差換え保管をします。"
        End If

    End Sub

    Private Sub btnDataSave_4_MouseLeave(sender As Object, e As EventArgs) Handles btnDataSave_4.MouseLeave

        lblExplanation.Text = ""

    End Sub

    Private Sub btnDataSave_5_Click(sender As Object, e As EventArgs) Handles btnDataSave_5.Click

        '保管処理
        Call DataSaveReplace(5, "S")

    End Sub

    Private Sub btnDataSave_5_MouseHover(sender As Object, e As EventArgs) Handles btnDataSave_5.MouseHover


        If lblCalcDate_5.Text = "" Then
            lblExplanation.Text = "５番のラインに保管します。"
        Else
            lblExplanation.Text = "５番のラインの差換え保管をします。"
        End If

    End Sub

    Private Sub btnDataSave_5_MouseLeave(sender As Object, e As EventArgs) Handles btnDataSave_5.MouseLeave

        lblExplanation.Text = ""

    End Sub

    Private Sub btnEditComment_1_Click(sender As Object, e As EventArgs) Handles btnEditComment_1.Click

        ' Each row's description-edit button opens edit mode for its own row. SaveButtonControll
        ' enables it only when the row holds a code.
        Call CommentEdit(1)

    End Sub

    Private Sub btnEditComment_1_MouseHover(sender As Object, e As EventArgs) Handles btnEditComment_1.MouseHover

        lblExplanation.Text = "１番の説明を修正します。"

    End Sub

    Private Sub btnEditComment_1_MouseLeave(sender As Object, e As EventArgs) Handles btnEditComment_1.MouseLeave

        lblExplanation.Text = ""

    End Sub

    Private Sub btnEditComment_2_Click(sender As Object, e As EventArgs) Handles btnEditComment_2.Click

        Call CommentEdit(2)

    End Sub

    Private Sub btnEditComment_2_MouseHover(sender As Object, e As EventArgs) Handles btnEditComment_2.MouseHover

        lblExplanation.Text = "２番の説明を修正します。"

    End Sub

    Private Sub btnEditComment_2_MouseLeave(sender As Object, e As EventArgs) Handles btnEditComment_2.MouseLeave

        lblExplanation.Text = ""

    End Sub

    Private Sub btnEditComment_3_Click(sender As Object, e As EventArgs) Handles btnEditComment_3.Click

        Call CommentEdit(3)

    End Sub

    Private Sub btnEditComment_3_MouseHover(sender As Object, e As EventArgs) Handles btnEditComment_3.MouseHover

        lblExplanation.Text = "３番の説明を修正します。"

    End Sub

    Private Sub btnEditComment_3_MouseLeave(sender As Object, e As EventArgs) Handles btnEditComment_3.MouseLeave

        lblExplanation.Text = ""

    End Sub

    Private Sub btnEditComment_4_Click(sender As Object, e As EventArgs) Handles btnEditComment_4.Click

        Call CommentEdit(4)

    End Sub

    Private Sub btnEditComment_4_MouseHover(sender As Object, e As EventArgs) Handles btnEditComment_4.MouseHover

        lblExplanation.Text = "４番の説明を修正します。"

    End Sub

    Private Sub btnEditComment_4_MouseLeave(sender As Object, e As EventArgs) Handles btnEditComment_4.MouseLeave

        lblExplanation.Text = ""

    End Sub

    Private Sub btnEditComment_5_Click(sender As Object, e As EventArgs) Handles btnEditComment_5.Click

        Call CommentEdit(5)

    End Sub

    Private Sub btnEditComment_5_MouseHover(sender As Object, e As EventArgs) Handles btnEditComment_5.MouseHover

        lblExplanation.Text = "５番の説明を修正します。"

    End Sub

    Private Sub btnEditComment_5_MouseLeave(sender As Object, e As EventArgs) Handles btnEditComment_5.MouseLeave

        lblExplanation.Text = ""

    End Sub

    ''' <summary>
    ''' Empties every display label and disables all edit buttons. lblCalcCode must be empty here so
    ''' the highest-code search in SavedInformationGet starts below every stored code.
    ''' </summary>
    Private Sub DispClear()

        lblCalcDate.Text = ""
        txtExplanation.Text = ""
        lblCalcCode.Text = ""
        lblEditCode.Text = ""
        lblCalcCode_1.Text = ""
        lblCalcCode_2.Text = ""
        lblCalcCode_3.Text = ""
        lblCalcCode_4.Text = ""
        lblCalcCode_5.Text = ""
        lblCalcComment_1.Text = ""
        lblCalcComment_2.Text = ""
        lblCalcComment_3.Text = ""
        lblCalcComment_4.Text = ""
        lblCalcComment_5.Text = ""
        lblCalcDate_1.Text = ""
        lblCalcDate_2.Text = ""
        lblCalcDate_3.Text = ""
        lblCalcDate_4.Text = ""
        lblCalcDate_5.Text = ""

        btnEditComment_1.Enabled = False
        btnEditComment_2.Enabled = False
        btnEditComment_3.Enabled = False
        btnEditComment_4.Enabled = False
        btnEditComment_5.Enabled = False

    End Sub

End Class
