Imports NPOI.XSSF.UserModel

''' <summary>The result hub (StartPage 見積 結果検索 → SearchResult) and its jobs, on a tally of three wholesalers.</summary>
Public Class ResultsTests
    ' The program's forms; the default instances are per thread, so this is read on the UI thread.
    Private ReadOnly Property F As Mitumori2.My.MyProject.MyForms
        Get
            Return Mitumori2.My.MyProject.Forms
        End Get
    End Property
    ''' <summary>
    ''' Matches three of the four products: アムロジン and ノルバスク share the compound アムロジピンベシル酸塩, and the
    ''' Sawai generic has it in its sales name.
    ''' </summary>
    Private Const Amlo As String = "アムロジピン"

    ''' <summary>Opens SearchResult from a fresh StartPage and runs act inside it; closes both.</summary>
    Private Function InHub(act As Action, ParamArray answers As String()) As List(Of String)
        Return Ui.Run(Sub()
                          ' Fill resets the database, so every test starts from the same tally
                          ' whatever earlier tests changed.
                          ResultsData.Fill()
                          F.StartPage.Show()
                          ' Lets StartPage finish showing before its button is clicked.
                          Application.DoEvents()
                          ' OnceShown is armed before the click that opens SearchResult modally;
                          ' otherwise PerformClick would block in ShowDialog with nothing left to
                          ' act. The Finally clicks back even when act throws, so the dialog still
                          ' closes.
                          OnceShown(F.SearchResult, Sub()
                                                        Try
                                                            act()
                                                        Finally
                                                            F.SearchResult.btnBack.PerformClick()
                                                        End Try
                                                    End Sub)
                          Try
                              ' Blocks inside SearchResult's ShowDialog until the act above has
                              ' run and closed it.
                              F.StartPage.btnResult.PerformClick()
                          Finally
                              F.StartPage.Close()
                          End Try
                          ' Rethrows any failure recorded inside a dialog, because an exception in
                          ' a timer tick would not reach this test otherwise.
                          Check()
                      End Sub, answers)
    End Function

    Private Function Sheet(name As String) As NPOI.SS.UserModel.ISheet
        Using s As New IO.FileStream(Home("C:\Mitumori2\集計結果\" & name), IO.FileMode.Open, IO.FileAccess.Read)
            ' The stream is opened read-only, and only the sheet named "Sheet1" is used.
            Return New XSSFWorkbook(s).GetSheet("Sheet1")
        End Using
    End Function

    Private Function Cell(sh As NPOI.SS.UserModel.ISheet, a1 As String) As String
        ' CellReference turns an A1 address into zero-based row and column, so "G4" is row 3,
        ' column 6.
        Dim ref As New NPOI.SS.Util.CellReference(a1)
        Dim c = sh.GetRow(ref.Row)?.GetCell(ref.Col)
        ' A missing row or cell reads as "". Otherwise DataFormatter returns the text as
        ' displayed, which is why a price can come back as "14.50".
        Return If(c Is Nothing, "", New NPOI.SS.UserModel.DataFormatter().FormatCellValue(c))
    End Function

    <Fact>
    Public Sub UnitProfit_SearchesWinnersInEachOrder()
        InHub(Sub()
                  ' The label is expected to show DataDate as Fill wrote it, with " 集計" appended.
                  Assert.Equal("2026/12/10 集計", F.SearchResult.lblCalcDate.Text)
                  OnceShown(F.UnitProfit, Sub()
                                              Dim u = F.UnitProfit
                                              u.txtSearchKey.Text = Amlo
                                              u.rbnUnitProfit.Checked = True
                                              u.btnSearch.PerformClick()
                                              ' Sorted by the winner's unit profit, descending.
                                              ' ノルバスク: (4460 − 3900)/200 = 2.8; アムロジン: (1550 −
                                              ' 1380)/100 = 1.7; Sawai: (5050 − 4300)/500 = 1.5.
                                              Assert.Equal({"ノルバスク錠5mg", "アムロジン錠5mg", "アムロジピン錠5mg「沢井」"}, Column(u.dgvPrdData, "Sales_Name"))
                                              Assert.Equal({"アルファ薬品", "アルファ薬品", "ベータ商事"}, Column(u.dgvPrdData, "WS_Name"))
                                              Dim ge = u.dgvPrdData.Rows(0).Cells("GEFlag").FormattedValue
                                              Assert.Equal(System.Drawing.Color.LightPink, u.dgvPrdData.Rows(0).Cells(3).InheritedStyle.BackColor)
                                              u.rbnDiscRatio.Checked = True
                                              u.btnSearch.PerformClick()
                                              ' By discount ratio, descending: Sawai 1 − 4300/5050
                                              ' ≈ 0.149, ノルバスク 1 − 3900/4460 ≈ 0.126, アムロジン 1 −
                                              ' 1380/1550 ≈ 0.110.
                                              Assert.Equal({"アムロジピン錠5mg「沢井」", "ノルバスク錠5mg", "アムロジン錠5mg"}, Column(u.dgvPrdData, "Sales_Name"))
                                              u.rbnManuComp.Checked = True
                                              ' Both words must match. All three manufacturer
                                              ' names contain 製, so the same three rows come back,
                                              ' ordered by manufacturer: アステラス製造, ファイザー製造, 沢井製薬.
                                              u.txtSearchKey.Text = Amlo & " 製"
                                              u.btnSearch.PerformClick()
                                              Assert.Equal({"アムロジン錠5mg", "ノルバスク錠5mg", "アムロジピン錠5mg「沢井」"}, Column(u.dgvPrdData, "Sales_Name"))
                                              u.txtSearchKey.Text = "該当なし"
                                              u.btnSearch.PerformClick()
                                              ' A key that matches nothing must empty the grid and
                                              ' show the caution.
                                              Assert.Empty(Column(u.dgvPrdData, "Sales_Name"))
                                              Assert.StartsWith("ヒットしません。", u.lblCaution.Text)
                                              u.btnBack.PerformClick()
                                              Assert.False(u.Visible)
                                          End Sub)
                  F.SearchResult.btnUnitProfit.PerformClick()
              End Sub)
    End Sub

    <Fact>
    Public Sub UnitProfit_FileDHeadersNameTheirData()
        Dim seen = InHub(Sub()
                             OnceShown(F.UnitProfit, Sub()
                                                         F.UnitProfit.txtSearchKey.Text = "ロキソニン"
                                                         F.UnitProfit.rbnUnitProfit.Checked = True
                                                         F.UnitProfit.btnExcelOut.PerformClick()
                                                         ' A character that a file name cannot hold becomes "_".
                                                         Sql("UPDATE ProductMaster SET Code_Book = Code_Book || ' 1/2' WHERE Sales_Name = 'ロキソニン錠60mg'")
                                                         F.UnitProfit.txtSearchKey.Text = "1/2"
                                                         F.UnitProfit.btnExcelOut.PerformClick()
                                                         F.UnitProfit.btnBack.PerformClick()
                                                     End Sub)
                             F.SearchResult.btnUnitProfit.PerformClick()
                         End Sub, "Yes", "OK", "Yes", "OK")
        Assert.Equal("Excel出力が完了しました。", seen(1))
        Assert.Equal("見積結果 ： 単位利益順ソート、1/2で検索", Cell(Sheet("見積結果_単位利益順_1_2.xlsx"), "A1"))
        Dim sh = Sheet("見積結果_単位利益順_ロキソニン.xlsx")
        ' Row 3 holds the headers and row 4 the single hit. G4 is trimmed because the formatted
        ' NHI may carry padding around "14.50".
        Assert.Equal({"包装", "薬価", "ロキソニン錠60mg", "100錠 PTP", "14.50"}, {Cell(sh, "F3"), Cell(sh, "G3"), Cell(sh, "C4"), Cell(sh, "F4"), Cell(sh, "G4").Trim()})
    End Sub

    <Fact>
    Public Sub ResultFileOut_WritesFilesAbc()
        Dim seen = InHub(Sub()
                             OnceShown(F.ResultFileOut, Sub()
                                                            Dim r = F.ResultFileOut
                                                            ' The file name for the second wholesaler, built
                                                            ' from the tally date 2026/12/10 written without
                                                            ' slashes.
                                                            Assert.Equal("落札品目_ベータ商事_20261210.xlsx", r.lblWSName_02.Text)
                                                            r.btnCreateFile1.PerformClick()
                                                            r.btnCreateFile2.PerformClick()
                                                            r.btnCreateFile3.PerformClick()
                                                            r.btnBack.PerformClick()
                                                        End Sub)
                             F.SearchResult.btnResultFileOut.PerformClick()
                         End Sub, "Yes", "OK", "Yes", "OK", "Yes", "OK")
        Assert.Equal(6, seen.Count)
        Dim a = Sheet("見積結果_20261210.xlsx"), b = Sheet("落札品目_ベータ商事_20261210.xlsx"), c = Sheet("落札品目一覧_20261210.xlsx")
        ' File A: products by Sales_Name; the Sawai generic went to ベータ商事 at 4,300.
        Assert.Equal("4987000000028", Cell(a, "A5").Trim("'"c))
        Assert.Equal("アムロジピン錠5mg「沢井」", Cell(b, "C4"))
        ' In tally 2026/12/10, ベータ商事 is lowest only for Sawai (4300 against 4450 and 4400). Its
        ' file therefore has exactly one row, and C5 is empty.
        Assert.Equal("", Cell(b, "C5"))
        ' Sawai's winner comes first, then アムロジン's winner アルファ薬品 at 1380.
        Assert.Equal({"ベータ商事", "アルファ薬品"}, {Cell(c, "O4"), Cell(c, "O5")})
        Assert.Equal("品目別落札状況", Cell(c, "A1"))
    End Sub

    <Fact>
    Public Sub ChangePrdEst_ShowsPricesAcrossTallies()
        InHub(Sub()
                  ' Two products known only by JAN (HOT_Code '-'), one in each saved tally.
                  Sql("INSERT INTO SaveEstimatePrice (WS_Code, WS_Name, HOT_Code, JAN_Code, Sales_Name, Comp_Name, EstimatePrice, Rank, SaveCode) VALUES " &
                      "('W0001', 'アルファ薬品', '-', '4987000000103', 'ヨクイニン錠', 'ヨクイニンエキス', 500, 1, 'S00001'), ('W0002', 'ベータ商事', '-', '4987000000110', 'ケイヒ末', 'ケイヒ', 700, 1, 'S00002')")
                  OnceShown(F.ChangePrdEst, Sub()
                                                Dim c = F.ChangePrdEst
                                                c.chbData_01.Checked = True
                                                c.chbData_02.Checked = True
                                                c.rbnWsMove.Checked = True
                                                c.btnCreateData.PerformClick()
                                                ' The detail form is used right after the click
                                                ' returns, without OnceShown.
                                                Dim d = F.ChangePrdEstDet
                                                Try
                                                    d.txtProduct.Text = "ロキソニン"
                                                    d.btnSearch.PerformClick()
                                                    ' Two caption rows, then the product: newest tally first.
                                                    Dim row = d.dgvData.Rows(2)
                                                    Assert.Equal("ロキソニン錠60mg", row.Cells("Sales_Name").Value)
                                                    ' For ロキソニン, tally 2026/12/10's lowest price is 1280
                                                    ' by アルファ薬品. Tally 2026/11/10's lowest is 1290 by
                                                    ' ガンマ医薬, below 1300 and 1310. Prices show with a
                                                    ' thousands separator.
                                                    Assert.Equal({"1,280", "アルファ薬品", "1,290", "ガンマ医薬"},
                                                                 {row.Cells("EstPrice_01").Value, row.Cells("WsName_01").Value, row.Cells("EstPrice_02").Value, row.Cells("WsName_02").Value})
                                                    d.txtProduct.Text = "該当なし"
                                                    d.btnSearch.PerformClick()
                                                    Assert.Equal("Hitしませんでした。", d.lblHitCaution.Text)
                                                    ' A JAN-only product has a price only in the tally that holds it, and only the ticked tallies' products are listed.
                                                    d.txtProduct.Text = "ヨクイニン"
                                                    d.btnSearch.PerformClick()
                                                    ' ヨクイニン has a price only in S00001, so the newer
                                                    ' tally's column is empty.
                                                    Assert.Equal({"", "500"}, {Convert.ToString(d.dgvData.Rows(2).Cells("EstPrice_01").Value), Convert.ToString(d.dgvData.Rows(2).Cells("EstPrice_02").Value)})
                                                    d.btnBack.PerformClick()
                                                    ' After one box is unticked and the data rebuilt,
                                                    ' ヨクイニン is expected to find no hit.
                                                    c.chbData_02.Checked = False
                                                    c.btnCreateData.PerformClick()
                                                    d = F.ChangePrdEstDet
                                                    d.txtProduct.Text = "ヨクイニン"
                                                    d.btnSearch.PerformClick()
                                                    Assert.Equal("Hitしませんでした。", d.lblHitCaution.Text)
                                                    ' With no tally ticked, the export holds the product columns alone.
                                                    c.chbData_01.Checked = False
                                                    d.txtProduct.Text = "ロキソニン"
                                                    d.btnSearch.PerformClick()
                                                    d.btnExcelOut.PerformClick()
                                                    Assert.Equal("ロキソニン錠60mg", Cell(Sheet("落札状況.xlsx"), "C5"))
                                                Finally
                                                    d.btnBack.PerformClick()
                                                    c.btnBack.PerformClick()
                                                End Try
                                                Assert.False(d.Visible)
                                            End Sub)
                  F.SearchResult.btnProductEstChange.PerformClick()
              End Sub, "Yes", "OK")
    End Sub

    <Fact>
    Public Sub PastEst_SearchesSavedTally()
        InHub(Sub()
                  OnceShown(F.PastEst, Sub()
                                           ' PastEstDet's OnceShown is armed inside PastEst's act,
                                           ' before btnCreateData opens it.
                                           OnceShown(F.PastEstDet, Sub()
                                                                       Dim d = F.PastEstDet
                                                                       d.txtProduct.Text = Amlo
                                                                       d.rbnName.Checked = True
                                                                       d.btnSearch.PerformClick()
                                                                       ' Caption rows 0 and 1 are skipped. Sorted by name,
                                                                       ' アムロジピ… comes before アムロジン, which comes before ノ.
                                                                       Assert.Equal({"アムロジピン錠5mg「沢井」", "アムロジン錠5mg", "ノルバスク錠5mg"}, Column(d.dgvData, "Sales_Name", 2))
                                                                       ' Column 14 of the first caption row is expected to
                                                                       ' name the second wholesaler, whose Rank_02 is
                                                                       ' checked next.
                                                                       Assert.Equal("ベータ商事", d.dgvData.Rows(0).Cells(14).Value)
                                                                       ' Rows(2) is the first product, Sawai. ベータ商事 is
                                                                       ' lowest for it in both saved tallies (4350 and
                                                                       ' 4300), so rank 1.
                                                                       Assert.Equal("1", d.dgvData.Rows(2).Cells("Rank_02").Value)
                                                                       d.txtProduct.Text = "該当なし"
                                                                       d.btnSearch.PerformClick()
                                                                       Assert.Equal("Hitしませんでした。", d.lblHitCaution.Text)
                                                                       d.btnBack.PerformClick()
                                                                       Assert.False(d.Visible)
                                                                   End Sub)
                                           F.PastEst.rbnCalcDate_02.PerformClick()
                                           F.PastEst.btnCreateData.PerformClick()
                                           F.PastEst.btnBack.PerformClick()
                                       End Sub)
                  F.SearchResult.btnWsEstPriceChange.PerformClick()
              End Sub)
    End Sub

    <Fact>
    Public Sub PastEstDet_EachSortRadioOrdersByItsOwnColumn()
        Dim seen = InHub(Sub()
                             ' A saved product with no GEFlag is exported unfilled.
                             Sql("UPDATE SaveEstimateCalc SET GEFlag = NULL WHERE JAN_Code = '4987000000042'")
                             OnceShown(F.PastEst, Sub()
                                                      OnceShown(F.PastEstDet, Sub()
                                                                                  Dim d = F.PastEstDet
                                                                                  d.txtProduct.Text = ""
                                                                                  d.rbnDisCom.Checked = True
                                                                                  d.btnSearch.PerformClick()
                                                                                  ' Sorted by distributor: katakana ファイザー first, then
                                                                                  ' the kanji names in 大, 沢, 第 order.
                                                                                  Assert.Equal({"ファイザー販売", "大日本販売", "沢井販売", "第一三共販売"}, Column(d.dgvData, "Distribution_Company", 2))
                                                                                  d.rbnCompaund.Checked = True
                                                                                  d.btnSearch.PerformClick()
                                                                                  ' ロキソプロフェン… sorts after アムロジピンベシル酸塩, so ロキソニン comes
                                                                                  ' last.
                                                                                  Assert.Equal({"アムロジン錠5mg", "ノルバスク錠5mg", "アムロジピン錠5mg「沢井」", "ロキソニン錠60mg"}, Column(d.dgvData, "Sales_Name", 2))
                                                                                  ' The export follows the last sort: アムロジン at C5 and
                                                                                  ' ロキソニン at C8, four data rows starting at row 5.
                                                                                  d.btnExcelOut.PerformClick()
                                                                                  d.btnBack.PerformClick()
                                                                              End Sub)
                                                      F.PastEst.rbnCalcDate_01.PerformClick()
                                                      F.PastEst.btnCreateData.PerformClick()
                                                      F.PastEst.btnBack.PerformClick()
                                                  End Sub)
                             F.SearchResult.btnWsEstPriceChange.PerformClick()
                         End Sub, "Yes", "OK")
        Assert.Equal("ファイル作成終了しました。", seen(1))
        ' The file name is expected to carry the date of tally 2026/12/10, the one chosen with
        ' rbnCalcDate_01.
        Dim sh = Sheet("保管見積結果20261210集計.xlsx")
        Assert.Equal({"一般名", "アムロジン錠5mg", "ロキソニン錠60mg"}, {Cell(sh, "D4"), Cell(sh, "C5"), Cell(sh, "C8")})
    End Sub
End Class
