Imports NPOI.SS.UserModel
Imports NPOI.XSSF.UserModel

''' <summary>
''' The request and tally jobs as a user meets them: CreateFiles writes one request
''' workbook per wholesaler, CollectFiles reads the answers back, ranks and tallies them, ResultSave keeps
''' the tally under a code with a description.
''' </summary>
Public Class RequestTests

    ''' <summary>
    ''' The tests find the request files under RequestDir and place the answers under AnswerDir,
    ''' both below Root in the user profile.
    ''' </summary>
    Private Shared ReadOnly Root As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "/Mitumori2"
    Private Shared ReadOnly RequestDir As String = Root & "/見積依頼"
    Private Shared ReadOnly AnswerDir As String = Root & "/回収読込"

    ''' <summary>Rows of a query as "a|b|c" lines, Null as empty.</summary>
    Private Shared Function Lines(text As String) As String
        Dim out As New List(Of String)
        For Each r As DataRow In Sql(text).Rows
            Dim cells As New List(Of String)
            For Each v In r.ItemArray
                ' DBNull becomes an empty cell, so a missing quote shows as an empty field between
                ' bars in the expected text.
                cells.Add(If(IsDBNull(v), "", CStr(v)))
            Next
            out.Add(String.Join("|", cells))
        Next
        ' Rows are joined by LF alone, to match the vbLf in the expected strings.
        Return String.Join(vbLf, out)
    End Function

    ''' <summary>
    ''' The state StartPage shows after the base data were loaded: a pharmacy, three wholesalers, four
    ''' products (X and Y chosen, G chosen only as a generic, Z not chosen) and MEDIS units.
    ''' </summary>
    Private Shared Sub Prepare()
        ' Both folders are emptied, so files from an earlier test are neither counted nor read.
        IO.Directory.CreateDirectory(RequestDir)
        IO.Directory.CreateDirectory(AnswerDir)
        For Each f In IO.Directory.GetFiles(RequestDir) : IO.File.Delete(f) : Next
        For Each f In IO.Directory.GetFiles(AnswerDir) : IO.File.Delete(f) : Next
        ' P0000 is the pharmacy, whose name starts every file name, and it gets no workbook of its
        ' own. X (1111…) and Y (2222…) have both flags set, G (3333…) only Mit_Flag_2, and Z
        ' (4444…) neither. G alone has no MEDIS row.
        Sql("DELETE FROM WSName; DELETE FROM ProductMaster; DELETE FROM MEDIS; DELETE FROM DataDate;" &
            "INSERT INTO WSName(WSCode,WSName,OnStageFlag) VALUES('P0000','さくら薬局','1'),('P0001','AAA薬品','1'),('P0002','BBB商事','1'),('P0003','CCC卸','1');" &
            "INSERT INTO ProductMaster(HOT_Code,JAN_Code,NHI_Code,Sales_Name,Comp_Name,Standard,Package,Pac_TotalNo,NHI,TT_NHI,Distribution_Company,Mit_Flag,Mit_Flag_2) VALUES" &
            "('1111111010101','4987000000011','2171022F1010','アムロA錠5mg','アムロジピン','5mg','PTP100錠',100,100,10000,'A製薬',-1,-1)," &
            "('2222222010101','4987000000028','2149039F1010','ロサB錠50mg','ロサルタン','50mg','PTP10錠',10,500,5000,'B製薬',-1,-1)," &
            "('3333333010101','4987000000035','2171022F1020','アムロジピン錠5mg「G」','アムロジピン','5mg','PTP100錠',100,20,2000,'G製薬',0,-1)," &
            "('4444444010101','4987000000042','1124017F1020','ゾルC錠0.25mg','ゾルピデム','0.25mg','PTP100錠',100,25,2500,'C製薬',0,0);" &
            "INSERT INTO MEDIS(HOT_Code,UnitNo) VALUES('1111111010101',1),('2222222010101',1),('4444444010101',1);")
        DataLoad.StartPageShows("2025/01/10版 読込済", "2025/01/10版 読込済", "2025/01/11 読込済")
        ' The usage-period label is set on StartPage with a date far ahead.
        Mitumori2.My.MyProject.Forms.StartPage.lblUsingPeriod.Text = "試用期限：2099/01/01"
    End Sub

    Private Shared Function OpenSheet(path As String) As ISheet
        ' XSSFWorkbook reads the whole stream when it is built, so the sheet stays usable after
        ' the Using block closes the file.
        Using fs = IO.File.OpenRead(path)
            Return New XSSFWorkbook(fs).GetSheetAt(0)
        End Using
    End Function

    Private Shared Function Text(sh As ISheet, r As Integer, c As Integer) As String
        ' Row and column are 1-based as in Excel; a missing row or cell reads as empty text.
        Dim cell = sh.GetRow(r - 1)?.GetCell(c - 1)
        Return If(cell Is Nothing, "", cell.ToString())
    End Function

    ''' <summary>
    ''' A wholesaler's answer: the request layout (A1 name, headers in row 2), one line per entry of
    ''' HOT, JAN, name, package price, quote; K holds the discount as the request's formula gives it.
    ''' </summary>
    Private Shared Sub Answer(name As String, ParamArray lines As Object()())
        ' Each line is HOT, JAN, name, package price and quote. An empty HOT or JAN leaves that
        ' cell out, and a Nothing quote leaves column J empty.
        Dim wb As New XSSFWorkbook()
        Dim sh = wb.CreateSheet("Sheet1")
        sh.CreateRow(0).CreateCell(0).SetCellValue("卸名 ： " & name)
        Dim head = sh.CreateRow(1)
        Dim titles = {"HOTコード", "JANコード", "販売会社", "品名", "規格", "包装", "薬価", "包装数", "包装薬価", "見積価", "薬価差"}
        For c = 0 To 10 : head.CreateCell(c).SetCellValue(titles(c)) : Next
        For i = 0 To lines.Length - 1
            Dim l = lines(i), row = sh.CreateRow(i + 2)
            If CStr(l(0)) <> "" Then row.CreateCell(0).SetCellValue(CStr(l(0)))
            If CStr(l(1)) <> "" Then row.CreateCell(1).SetCellValue(CStr(l(1)))
            row.CreateCell(2).SetCellValue("販社")
            row.CreateCell(3).SetCellValue(CStr(l(2)))
            row.CreateCell(4).SetCellValue("-")
            row.CreateCell(5).SetCellValue("箱")
            row.CreateCell(6).SetCellValue(1.0)
            row.CreateCell(7).SetCellValue(1.0)
            row.CreateCell(8).SetCellValue(CDbl(l(3)))
            If l(4) IsNot Nothing Then row.CreateCell(9).SetCellValue(CDbl(l(4)))
            ' K is 1 − quote / package price, for example 1 − 9000/10000 = 0.1; with no quote it
            ' is 0.
            row.CreateCell(10).SetCellValue(If(l(4) Is Nothing, 0, 1 - CDbl(l(4)) / CDbl(l(3))))
        Next
        ' Named like the request files, pharmacy_見積_wholesaler.xlsx, inside the answer folder.
        Using fs = IO.File.Create(AnswerDir & "/さくら薬局_見積_" & name & ".xlsx")
            wb.Write(fs)
        End Using
    End Sub

    Private Shared Sub Collect()
        Dim f = Mitumori2.My.MyProject.Forms.CollectFiles
        ' The whole tally runs from one click while CollectFiles is open.
        WhileOpen(f, Sub() Ui.Click(f.btnLoadCalc))
    End Sub

    ''' <summary>
    ''' Two creations, each with a confirmation and a completion message, give the four texts
    ''' counted at the end.
    ''' </summary>
    <Fact>
    Public Sub CreateFilesWritesOneWorkbookPerWholesalerWithTheChosenProducts()
        Dim seen = Ui.Run(
            Sub()
                Prepare()
                Dim f = Mitumori2.My.MyProject.Forms.CreateFiles
                WhileOpen(f, Sub() Ui.Click(f.btnCreateFile))
                Dim names As New List(Of String)
                For Each p In IO.Directory.GetFiles(RequestDir) : names.Add(IO.Path.GetFileName(p)) : Next
                ' An ordinal sort keeps the expected order independent of culture.
                names.Sort(StringComparer.Ordinal)
                Assert.Equal({"さくら薬局_見積_AAA薬品.xlsx", "さくら薬局_見積_BBB商事.xlsx", "さくら薬局_見積_CCC卸.xlsx"}, names)
                ' The last wholesaler's workbook has the same layout as the others; checking it
                ' shows that every file gets its own name in A1.
                Dim sh = OpenSheet(RequestDir & "/さくら薬局_見積_CCC卸.xlsx")
                Assert.Equal("卸名 ： CCC卸", Text(sh, 1, 1))
                Assert.Equal("HOTコード|JANコード|見積価|薬価差", Text(sh, 2, 1) & "|" & Text(sh, 2, 2) & "|" & Text(sh, 2, 10) & "|" & Text(sh, 2, 11))
                ' Ordered by Sales_Name; codes as text; the generic-only product G is not asked for.
                Assert.Equal("1111111010101|4987000000011|10000", Text(sh, 3, 1) & "|" & Text(sh, 3, 2) & "|" & Text(sh, 3, 9))
                ' Row 4 is Y, after X by Sales_Name. Row 5 is empty: Z is not chosen, and G is
                ' chosen only as a generic.
                Assert.Equal("2222222010101", Text(sh, 4, 1))
                ' The HOT code is a string cell, not a number, so all thirteen digits are kept as
                ' written.
                Assert.Equal(CellType.String, sh.GetRow(2).GetCell(0).CellType)
                Assert.Equal("", Text(sh, 5, 1))
                ' The sheet is protected, but the quote cell in column J stays unlocked so the
                ' wholesaler can fill it in.
                Assert.True(sh.Protect)
                Assert.False(sh.GetRow(2).GetCell(9).CellStyle.IsLocked)

                ' With the generic option the generic-only product is asked for as well.
                WhileOpen(f, Sub()
                                 f.rbnCompaund.Checked = True
                                 Ui.Click(f.btnCreateFile)
                             End Sub)
                sh = OpenSheet(RequestDir & "/さくら薬局_見積_AAA薬品.xlsx")
                Assert.Equal("卸名 ： AAA薬品", Text(sh, 1, 1))
                ' Sorted by Sales_Name, G's 'アムロジピン錠5mg「G」' falls between X's 'アムロA錠5mg' and Y's
                ' 'ロサB錠50mg'.
                Assert.Equal("1111111010101|3333333010101|2222222010101", Text(sh, 3, 1) & "|" & Text(sh, 4, 1) & "|" & Text(sh, 5, 1))
                ' Sets the option back so that the next use of the shared form starts with NHI.
                f.rbnNHI.Checked = True
            End Sub, "Yes", "OK", "Yes", "OK")
        Assert.Equal(4, seen.Count)
    End Sub

    <Fact>
    Public Sub CreateFilesWithNoWholesalerOnStageSaysSoAndMakesNothing()
        ' No answers are passed: with no wholesaler the create button is off and no message box is
        ' raised.
        Ui.Run(Sub()
                   Prepare()
                   ' Only the pharmacy row remains, so no wholesaler is on stage.
                   Sql("DELETE FROM WSName WHERE WSCode<>'P0000';")
                   Dim f = Mitumori2.My.MyProject.Forms.CreateFiles
                   Dim caution As String = "", enabled As Boolean = True
                   WhileOpen(f, Sub()
                                    caution = f.lblCaution.Text
                                    enabled = f.btnCreateFile.Enabled
                                End Sub)
                   Assert.Equal("卸名称を登録してください。ファイル作成できません。", caution)
                   Assert.False(enabled)
                   Assert.Empty(IO.Directory.GetFiles(RequestDir))
               End Sub)
    End Sub

    ''' <summary>
    ''' X's quotes 9000, 9000 and 9500 rank 1, 1 and 3. Y's blank from BBB leaves AAA at 4500 with
    ''' rank 1 and CCC at 4600 with rank 2. Each ratio is 1 − quote / package price, for example 1 −
    ''' 4600/5000 = 0.08 and 1 − 2100/2500 = 0.16.
    ''' </summary>
    <Fact>
    Public Sub CollectFilesRanksTheQuotesAndTalliesThemPerWholesaler()
        Dim seen = Ui.Run(
            Sub()
                Prepare()
                ' X: two equal quotes and a higher one; Y: left blank by BBB; Z: added by BBB and CCC with its
                ' JAN code only; G: added by CCC with its HOT code only; 4909999999999: a product the master
                ' does not know, added by AAA.
                Answer("AAA薬品", {"1111111010101", "4987000000011", "アムロA錠5mg", 10000, 9000}, {"2222222010101", "4987000000028", "ロサB錠50mg", 5000, 4500},
                       {"", "4909999999999", "新薬D錠10mg", 400, 300})
                Answer("BBB商事", {"1111111010101", "4987000000011", "アムロA錠5mg", 10000, 9000}, {"2222222010101", "4987000000028", "ロサB錠50mg", 5000, Nothing},
                       {"", "4987000000042", "ゾルC錠0.25mg", 2500, 2000})
                ' CCC's G line has only a HOT code, and the Z lines from BBB and CCC have only JAN
                ' 4987000000042, which is how Z's master row is found.
                Answer("CCC卸", {"1111111010101", "4987000000011", "アムロA錠5mg", 10000, 9500}, {"2222222010101", "4987000000028", "ロサB錠50mg", 5000, 4600},
                       {"", "4987000000042", "ゾルC錠0.25mg", 2500, 2100}, {"3333333010101", "", "アムロジピン錠5mg「G」", 2000, 1800})
                Collect()
                Assert.Equal(Today.ToString("yyyy/MM/dd") & " 集計", Mitumori2.My.MyProject.Forms.StartPage.lblCalcDate.Text)
            End Sub, "Yes", "OK")
        ' One confirmation and one completion message.
        Assert.Equal(2, seen.Count)
        ' Equal prices share rank 1 and the next price takes rank 3; the JAN-only lines are priced on Z's one row.
        Assert.Equal("-|4909999999999|新薬D錠10mg|300|1|0.25||||||" & vbLf &
                     "1111111010101|4987000000011|アムロA錠5mg|9000|1|0.1|9000|1|0.1|9500|3|0.05" & vbLf &
                     "2222222010101|4987000000028|ロサB錠50mg|4500|1|0.1||||4600|2|0.08" & vbLf &
                     "3333333010101|4987000000035|アムロジピン錠5mg「G」|||||||1800|1|0.1" & vbLf &
                     "4444444010101|4987000000042|ゾルC錠0.25mg||||2000|1|0.2|2100|2|0.16",
                     Lines("SELECT HOT_Code, JAN_Code, Sales_Name, EstPrice_01, Rank_01, round(Ratio_01,4), EstPrice_02, Rank_02, round(Ratio_02,4), EstPrice_03, Rank_03, round(Ratio_03,4) FROM EstimateCalc ORDER BY HOT_Code"))
        ' Only the three answering wholesalers fill columns 01 to 03, in code order; the pharmacy
        ' P0000 is not among them.
        Assert.Equal("P0001|AAA薬品" & vbLf & "P0002|BBB商事" & vbLf & "P0003|CCC卸", Lines("SELECT WSCode, WSNameRep FROM WSNameRep ORDER BY WSCode"))
        Assert.Equal(Today.ToString("yyyy/MM/dd"), Lines("SELECT DataDate FROM DataDate WHERE Class='CAL'"))
        ' UnitProfit is (TT_NHI − quote) / pack total: (2500 − 2000) / 100 = 5 and (2500 − 2100) /
        ' 100 = 4.
        Assert.Equal("P0002|4444444010101|2000|1|5" & vbLf & "P0003|4444444010101|2100|2|4", Lines("SELECT WS_Code, HOT_Code, EstimatePrice, Rank, UnitProfit FROM EstimatePrice WHERE JAN_Code='4987000000042' ORDER BY WS_Code"))
        ' A line known by its HOT code alone is one quote, not also a new product.
        Assert.Equal("P0003|" & Today.ToString("yyyy/MM/dd"), Lines("SELECT WS_Code, CalcedDate FROM EstimatePrice WHERE HOT_Code='3333333010101'"))
    End Sub

    <Fact>
    Public Sub CollectFilesReadsTheAnswersThatArePresent()
        Ui.Run(Sub()
                   Prepare()
                   ' BBB sends no answer, so its column 02 stays empty. CCC's 9100 takes rank 1
                   ' and AAA's 9200 rank 2.
                   Answer("AAA薬品", {"1111111010101", "4987000000011", "アムロA錠5mg", 10000, 9200})
                   Answer("CCC卸", {"1111111010101", "4987000000011", "アムロA錠5mg", 10000, 9100})
                   Dim f = Mitumori2.My.MyProject.Forms.CollectFiles
                   Dim marks As String = ""
                   WhileOpen(f, Sub()
                                    ' Read before the click, so the marks show which answer files
                                    ' the form found when it opened.
                                    marks = f.lblExist_01.Text & "," & f.lblExist_02.Text & "," & f.lblExist_03.Text
                                    Ui.Click(f.btnLoadCalc)
                                End Sub)
                   Assert.Equal("ファイル確認,無,ファイル確認", marks)
               End Sub, "Yes", "OK")
        Assert.Equal("1111111010101|9200|2||9100|1", Lines("SELECT HOT_Code, EstPrice_01, Rank_01, EstPrice_02, EstPrice_03, Rank_03 FROM EstimateCalc"))
    End Sub

    ''' <summary>
    ''' A save, an edit and a second save, each with a confirmation and a completion message, give
    ''' the six texts counted at the end.
    ''' </summary>
    <Fact>
    Public Sub ResultSaveKeepsTalliesNewestFirstWithEditableDescriptions()
        Dim seen = Ui.Run(
            Sub()
                ' Clears every saved tally and seeds one current tally dated 2025/02/01, for one
                ' product and one wholesaler.
                Sql("DELETE FROM SavedData; DELETE FROM SaveEstimateCalc; DELETE FROM SaveEstimatePrice; DELETE FROM SaveWSNameRep;" &
                    "DELETE FROM EstimateCalc; DELETE FROM EstimatePrice; DELETE FROM WSNameRep;" &
                    "INSERT INTO EstimateCalc(HOT_Code,JAN_Code,Sales_Name,Distribution_Company,Comp_Name,EstPrice_01,Rank_01,CalcedDate) VALUES('1111111010101','4987000000011','アムロA錠5mg','A製薬','アムロジピン',9000,1,'2025/02/01');" &
                    "INSERT INTO EstimatePrice(WS_Code,HOT_Code,EstimatePrice,Rank) VALUES('P0001','1111111010101',9000,1);" &
                    "INSERT INTO WSNameRep(WSCode,WSNameRep,CalcedDate) VALUES('P0001','AAA薬品','2025/02/01');")
                Dim sp = Mitumori2.My.MyProject.Forms.StartPage
                sp.lblCalcDate.Text = "2025/02/01 集計"
                Dim f = Mitumori2.My.MyProject.Forms.ResultSave
                WhileOpen(f, Sub()
                                 ' Over 200 characters the save buttons are off; a shorter description turns them on again.
                                 f.txtExplanation.Text = New String("あ"c, 201)
                                 ' Off at 201 characters, so 200 is the longest description
                                 ' allowed.
                                 Assert.False(f.btnDataSave_1.Enabled)
                                 f.txtExplanation.Text = "初回"
                                 ' The first save gets code S00001.
                                 Ui.Click(f.btnDataSave_1)
                                 Ui.Click(f.btnEditComment_1)
                                 f.txtExplanation.Text = "初回（修正）"
                                 ' Ends the edit of the S00001 description, replacing its text.
                                 Ui.Click(f.btnEditdone)
                                 f.txtExplanation.Text = "二回目"
                                 ' The second slot's save gets the next code, S00002, for the same
                                 ' current tally.
                                 Ui.Click(f.btnDataSave_2)
                             End Sub)
                ' StartPage lists the newest save first, with the edited text for the older one.
                Assert.Equal("S00002 二回目,S00001 初回（修正）", sp.lblCalcCode_1.Text & " " & sp.lblCalcComment_1.Text & "," & sp.lblCalcCode_2.Text & " " & sp.lblCalcComment_2.Text)
                Dim sr = Mitumori2.My.MyProject.Forms.SearchResult
                Dim listed As String = ""
                WhileOpen(sr, Sub() listed = sr.lblCalcComment_1.Text & "," & sr.lblCalcComment_2.Text & "," & sr.lblCalcDate_2.Text)
                Assert.Equal("二回目,初回（修正）,2025/02/01", listed)
            End Sub, "Yes", "OK", "Yes", "OK", "Yes", "OK")
        Assert.Equal(6, seen.Count)
        ' Each SavedData row holds code, tally date, description and a final 1.
        Assert.Equal("S00001|2025/02/01|初回（修正）|1" & vbLf & "S00002|2025/02/01|二回目|1", Lines("SELECT * FROM SavedData ORDER BY SaveCode"))
        ' CodeBook joins Sales_Name, Distribution_Company and Comp_Name with single spaces, and
        ' each save keeps its own copy of the product row.
        Assert.Equal("S00001|1111111010101|アムロA錠5mg A製薬 アムロジピン" & vbLf & "S00002|1111111010101|アムロA錠5mg A製薬 アムロジピン",
                     Lines("SELECT SaveCode, HOT_Code, CodeBook FROM SaveEstimateCalc ORDER BY SaveCode"))
        ' One wholesaler name row for each of the two saves.
        Assert.Equal("2", Lines("SELECT count(*) FROM SaveWSNameRep"))
    End Sub
End Class
