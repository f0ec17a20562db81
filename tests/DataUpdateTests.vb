''' <summary>
''' DataUpdate's two loads as a user runs them: packaging, prices, packaging again; and the
''' rules mended since: a file with a wrong header is refused, every Standard gives a quantity.
''' </summary>
Public Class DataUpdateTests

    ''' <summary>
    ''' Runs one DataUpdate form through packaging, prices and packaging again. The rows read at the
    ''' end come after the second packaging load, so they show that this load keeps the prices and
    ''' names that the price load wrote.
    ''' </summary>
    <Fact>
    Public Sub PackagingThenPricesThenPackagingAgainGivesEachPackItsPrice()
        Dim labels As String = ""
        Dim codeBook As String = ""
        ' Ui.Run takes the steps, then the answers to the message boxes they raise, in order. Here
        ' there are three Yes/OK pairs, one per load, and seen holds the texts shown.
        Dim seen As List(Of String) = Ui.Run(
            Sub()
                ' Empties every table the loads write, so the row list at the end holds only this
                ' test's five packs and no date is left from before.
                Sql("DELETE FROM MEDIS; DELETE FROM NHI; DELETE FROM ProductMaster; DELETE FROM DataDate;")
                DataLoad.StartPageShows(DataLoad.NotLoaded, DataLoad.NotLoaded, DataLoad.NotLoaded)
                ' The first two packs share NHI code 2171014F1021, so one price row must price
                ' both. The last pack's code, 1124009F1020, is on no price sheet at all.
                DataLoad.WritePackaging("MEDIS20250401.txt", "ＪＡＮコード",
                    DataLoad.Line("1234567010101", "2171014F1021", "620000001", "ニトロ錠0.3mg「X」", "0.3mg1錠", "100", "錠", "B"),
                    DataLoad.Line("1234567010102", "2171014F1021", "620000001", "ニトロ錠0.3mg「X」", "0.3mg1錠", "500", "錠", "B"),
                    DataLoad.Line("2345678010101", "1149019F1030", "620000002", "ロキソプロフェン錠60mg「Z」", "60mg1錠", "100", "錠", "D"),
                    DataLoad.Line("3456789010101", "2649729S1030", "620000003", "ケトプロフェンテープ20mg「V」", "7cm×10cm1枚", "70", "枚", "F"),
                    DataLoad.Line("4567890010101", "1124009F1020", "620000004", "ブロチゾラム錠0.25mg「U」", "0.25mg1錠", "100", "錠", "H"))
                ' The price sheets go into the folder that WritePackaging empties first, so they
                ' must be written after it. Both sheets, _1 and _3, are read, since the ketoprofen
                ' pack from _3 gets its price.
                DataLoad.WritePrices("tp20250401-01_1.xls",
                    New Object() {"2171014F1021", "ニトログリセリン", Nothing, "先発品", "○", 9.6},
                    New Object() {"1149019F1030", "ロキソプロフェンナトリウム水和物", "後発品", Nothing, Nothing, 10.1})
                DataLoad.WritePrices("tp20250401-01_3.xls",
                    New Object() {"2649729S1030", "ケトプロフェン", Nothing, "先発品", Nothing, 17.1})

                Dim f = Mitumori2.My.MyProject.Forms.DataUpdate
                WhileOpen(f, Sub()
                                          Ui.Click(f.btnLoadJAN)
                                          Ui.Click(f.btnLoadNHI)
                                          ' Read between the price load and the second packaging
                                          ' load, so it shows what the price load left in
                                          ' Code_Book.
                                          codeBook = CStr(Sql("SELECT Code_Book FROM ProductMaster WHERE HOT_Code = '2345678010101';").Rows(0)(0))
                                          Ui.Click(f.btnLoadJAN)
                                          labels = f.lblJanDataDate.Text & "," & f.lblNhiDataDate.Text
                                      End Sub)
                ' Read after WhileOpen has ended, so StartPage is checked as the user returns to
                ' it.
                labels &= "," & Mitumori2.My.MyProject.Forms.StartPage.lblJanDataDate.Text & "," & Mitumori2.My.MyProject.Forms.StartPage.lblNhiDataDate.Text
            End Sub, "Yes", "OK", "Yes", "OK", "Yes", "OK")

        ' Only the completion messages are compared, in the order of the three clicks; the
        ' confirmation texts between them are left out.
        Assert.Equal({"「包装データ」読込完了", "「薬価基準」読込完了", "「包装データ」読込完了"}, seen.Where(Function(s) s.Contains("完了")).ToArray())
        ' Both labels on DataUpdate and both on StartPage must show the same loaded state.
        Assert.Equal("2025/04/01版 読込済,2025/04/01版 読込済,2025/04/01版 読込済,2025/04/01版 読込済", labels)
        ' one packaging and one price load: the generic name can be searched
        Assert.Contains("ロキソプロフェンナトリウム水和物", codeBook)
        Dim rows As New List(Of String)
        ' TT_NHI is the price times the pack total: 9.6 × 100 = 960, 9.6 × 500 = 4800, 10.1 × 100
        ' = 1010 and 17.1 × 70 = 1197. GEFlag follows the J, K and L cells: K with L gives NPC, J
        ' gives GE, and K alone gives NP. The pack with no price row keeps 0 and "-".
        For Each r As DataRow In Sql("SELECT HOT_Code, NHI, TT_NHI, GEFlag, Comp_Name FROM ProductMaster ORDER BY HOT_Code;").Rows
            rows.Add(r("HOT_Code") & " " & CDbl(r("NHI")) & " " & CLng(r("TT_NHI")) & " " & r("GEFlag") & " " & r("Comp_Name"))
        Next
        Assert.Equal({"1234567010101 9.6 960 NPC ニトログリセリン",
                      "1234567010102 9.6 4800 NPC ニトログリセリン",
                      "2345678010101 10.1 1010 GE ロキソプロフェンナトリウム水和物",
                      "3456789010101 17.1 1197 NP ケトプロフェン",
                      "4567890010101 0 0 - -"}, rows.ToArray())
    End Sub

    ''' <summary>
    ''' A header whose sixth field is not the expected one must end the load before any table or
    ''' label changes.
    ''' </summary>
    <Fact>
    Public Sub AFileWithAWrongHeaderIsRefusedAndNothingChanges()
        Dim before As String = "", after As String = ""
        ' Only two answers are given, for the confirmation and for the refusal, matching the two
        ' texts expected in seen.
        Dim seen As List(Of String) = Ui.Run(
            Sub()
                ' Seeds one row in MEDIS and ProductMaster and a JAN date, so that a state left
                ' unchanged can be told apart from one that was emptied.
                Sql("DELETE FROM MEDIS; DELETE FROM ProductMaster; DELETE FROM DataDate;" &
                             "INSERT INTO MEDIS (HOT_Code, NHI_Code) VALUES ('1234567010101', '2171014F1021');" &
                             "INSERT INTO ProductMaster (HOT_Code, NHI_Code) VALUES ('1234567010101', '2171014F1021');" &
                             "INSERT INTO DataDate (DataDate, Class) VALUES ('2025/04/01', 'JAN');")
                DataLoad.StartPageShows("2025/04/01版 読込済", DataLoad.NotLoaded, DataLoad.NotLoaded)
                ' A half-width "JAN" in field 6: some other list, not the packaging file.
                DataLoad.WritePackaging("MEDIS20250501.txt", "JANコード",
                    DataLoad.Line("2345678010101", "1149019F1030", "620000002", "ロキソプロフェン錠60mg「Z」", "60mg1錠", "100", "錠", "D"))

                Dim f = Mitumori2.My.MyProject.Forms.DataUpdate
                WhileOpen(f, Sub()
                                          ' Taken before the click, so the comparison below is
                                          ' with what both forms showed at that moment, not with a
                                          ' constant.
                                          before = f.lblJanDataDate.Text & "," & Mitumori2.My.MyProject.Forms.StartPage.lblJanDataDate.Text
                                          Ui.Click(f.btnLoadJAN)
                                          after = f.lblJanDataDate.Text & "," & Mitumori2.My.MyProject.Forms.StartPage.lblJanDataDate.Text
                                      End Sub)
            End Sub, "Yes", "OK")

        ' The exact list shows that no completion message followed the refusal.
        Assert.Equal({"「包装データ」を読込みます。よろしいですか？", "「MEDIS20250501.txt」は「包装データ」のファイルではありません。読込を中止しました。"}, seen.ToArray())
        Assert.Equal("2025/04/01版 読込済,2025/04/01版 読込済", before)
        Assert.Equal(before, after)
        ' The file's pack 2345678010101 is absent here and in ProductMaster below; each table
        ' holds only the seeded row.
        Assert.Equal("1234567010101", Sql("SELECT group_concat(HOT_Code) FROM MEDIS;").Rows(0)(0))
        Assert.Equal("1234567010101", Sql("SELECT group_concat(HOT_Code) FROM ProductMaster;").Rows(0)(0))
        Assert.Equal("2025/04/01 JAN", Sql("SELECT group_concat(DataDate || ' ' || Class) FROM DataDate;").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub EveryStandardGivesAQuantity()
        Ui.Run(Sub()
                   Sql("DELETE FROM MEDIS; DELETE FROM DataDate;")
                   DataLoad.StartPageShows(DataLoad.NotLoaded, DataLoad.NotLoaded, DataLoad.NotLoaded)
                   ' The 錠 sum counts the number that starts the Standard, also past 35 characters; a
                   ' letter before the unit, a blank unit and a Standard without digits give 1.
                   DataLoad.WritePackaging("MEDIS20250401.txt", "ＪＡＮコード",
                       DataLoad.Line("2345678010101", "1149019F1030", "620000002", "ロキソプロフェン錠60mg「Z」", "10錠/20錠", "10", "錠", "D"),
                       DataLoad.Line("2345678010102", "1149019F1030", "620000002", "ロキソプロフェン錠60mg「Z」", New String("A"c, 36) & "10錠/20錠", "10", "錠", "D"),
                       DataLoad.Line("2345678010103", "1149019F1030", "620000002", "ロキソプロフェン錠60mg「Z」", "X錠", "10", "錠", "D"),
                       DataLoad.Line("2345678010104", "1149019F1030", "620000002", "ロキソプロフェン錠60mg「Z」", "60mg", "10", "", "D"),
                       DataLoad.Line("2345678010105", "1149019F1030", "620000002", "ロキソプロフェン錠60mg「Z」", "錠", "10", "錠", "D"))
                   Dim f = Mitumori2.My.MyProject.Forms.DataUpdate
                   WhileOpen(f, Sub() Ui.Click(f.btnLoadJAN))
               End Sub, "Yes", "OK")

        ' In HOT order: "10錠/20錠" sums 10 + 20 = 30, the same Standard behind 36 letters also
        ' gives 30, and "X錠", "60mg" with a blank unit, and "錠" alone each give 1.
        Assert.Equal("30.0 30.0 1.0 1.0 1.0", Sql("SELECT group_concat(UnitNo, ' ') FROM (SELECT UnitNo FROM MEDIS ORDER BY HOT_Code);").Rows(0)(0))
    End Sub
End Class

''' <summary>What the data-load tests share: the database, the input folders and files, the open form.</summary>
Friend Module DataLoad

    ''' <summary>
    ''' The label text for a data set that is not loaded; tests pass it to StartPageShows for a
    ''' fresh state.
    ''' </summary>
    Public Const NotLoaded As String = "読込まれていません。"

    Public Function Folder(name As String) As String
        ' The path is taken as Ui.WinPath gives it. CreateDirectory keeps an existing folder and
        ' its files, so callers empty it themselves where needed.
        Dim d As String = Ui.WinPath("C:\Mitumori2\" & name)
        IO.Directory.CreateDirectory(d)
        Return d
    End Function

    ''' <summary>The load states StartPage shows (as its DispDataDate writes them), which the forms read.</summary>
    Public Sub StartPageShows(jan As String, nhi As String, prd As String)
        ' The labels are set directly on the shared StartPage instance, the one whose labels the
        ' tests later read back.
        Dim s = Mitumori2.My.MyProject.Forms.StartPage
        s.lblJanDataDate.Text = jan
        s.lblNhiDataDate.Text = nhi
        s.lblSelectPrd.Text = prd
    End Sub

    ''' <summary>One data line of the packaging file: 24 fields; the notice name pads it past 270 bytes (progress bar).</summary>
    Public Function Line(hot As String, nhi As String, recepto As String, name As String, standard As String, total As String, unit As String, seller As String) As String
        ' Fields 2 and 6 come from the HOT code: "1234567010101" gives "1234567" and
        ' "4934567010101". The NHI code fills fields 7 and 8, total and unit appear twice, and the
        ' seller letter becomes the maker and seller names.
        Return String.Join(",", {hot, hot.Substring(0, 7), "123", "1", "1", "49" & hot.Substring(2), nhi, nhi, recepto, "", "告示名" & New String("ー"c, 80),
                                 name, name, standard, "PTP", total, unit, total, unit, "内", "製造" & seller, "販売" & seller, "1", "20250401"})
    End Function

    ''' <summary>The packaging file, alone in its folder, with the header line whose field 6 is given.</summary>
    Public Sub WritePackaging(name As String, field6 As String, ParamArray lines As String())
        Dim d As String = Folder("薬価包装データ")
        ' Removes every file in the folder, price sheets included, which is why WritePrices must
        ' be called after this.
        For Each old As String In IO.Directory.GetFiles(d) : IO.File.Delete(old) : Next
        Dim head As String = String.Join(",", {"基準番号", "処方用番号", "会社識別用番号", "調剤用番号", "物流用番号", field6, "薬価基準収載医薬品コード",
            "個別医薬品コード", "レセプト電算コード1", "レセプト電算コード2", "告示名称" & New String("ー"c, 80), "販売名", "レセプト電算名", "規格単位", "包装形態",
            "包装単位数", "包装単位単位", "包装総量数", "包装総量単位", "区分", "製造会社", "販売会社", "更新区分", "更新年月日"})
        ' UTF-8 without a byte-order mark; every line, the last one included, ends in CR LF.
        IO.File.WriteAllText(IO.Path.Combine(d, name), head & vbCrLf & String.Join(vbCrLf, lines) & vbCrLf, New Text.UTF8Encoding(False))
    End Sub

    ''' <summary>A price sheet (.xls) with the header row; each row gives code, ingredient, J, K, L and the price (M).</summary>
    Public Sub WritePrices(name As String, ParamArray rows As Object()())
        ' HSSF writes the binary .xls format that the file names carry.
        Dim wb As New NPOI.HSSF.UserModel.HSSFWorkbook()
        Dim sh = wb.CreateSheet("薬価")
        ' Fifteen header cells, columns A to O; the rows below fill only B, C, J, K, L and M.
        Dim head As String() = {"区分", "薬価基準収載医薬品コード", "成分名", "規格", "E", "F", "G", "品名", "メーカー名", "後発品", "先発品", "後発有先発", "薬価", "経過措置", "備考"}
        Dim hr = sh.CreateRow(0)
        For c As Integer = 0 To 14 : hr.CreateCell(c).SetCellValue(head(c)) : Next
        For r As Integer = 0 To rows.Length - 1
            Dim row = sh.CreateRow(r + 1)
            ' Maps a row's first five values to columns B, C, J, K and L. A Nothing value leaves
            ' that cell out rather than writing empty text.
            Dim cols As Integer() = {1, 2, 9, 10, 11}
            For k As Integer = 0 To 4
                If rows(r)(k) IsNot Nothing Then row.CreateCell(cols(k)).SetCellValue(CStr(rows(r)(k)))
            Next
            ' The sixth value is the price, written as a number into column M on every row.
            row.CreateCell(12).SetCellValue(CDbl(rows(r)(5)))
        Next
        ' FileMode.Create replaces a sheet of the same name left by an earlier call.
        Using fs As New IO.FileStream(IO.Path.Combine(Folder("薬価包装データ"), name), IO.FileMode.Create)
            wb.Write(fs)
        End Using
    End Sub

End Module
