''' <summary>
''' Choosing the products to ask estimates for: product lists read by SelectProduct, and
''' single products ticked and unticked in ProductMaintenance.
''' </summary>
Public Class SelectProductTests

    ''' <summary>Loaded packaging and price data: HOT, JAN, price code, receipt code, name, ingredient, standard, seller; packs of 100 or 200.</summary>
    Private Shared Sub LoadedProducts()
        ' Clears the product master, both code tables and the PRD load date, so each test starts
        ' with only the seven packs below and no earlier choices.
        Sql("DELETE FROM ProductMaster; DELETE FROM InputedCode; DELETE FROM InputedCode_TEMP; DELETE FROM DataDate WHERE Class = 'PRD';")
        For Each p As String() In {
            New String() {"1234567010101", "4987123456789", "2171014F1021", "620000001", "ニトロ錠0.3mg「X」", "ニトログリセリン", "0.3mg1錠", "販売B"},
            New String() {"1234567010102", "4987123456796", "2171014F1021", "620000001", "ニトロ錠0.3mg「X」", "ニトログリセリン", "0.3mg1錠", "販売B"},
            New String() {"2345678010101", "4987234567890", "1149019F1030", "620000002", "ロキソプロフェン錠60mg「Z」", "ロキソプロフェン", "60mg1錠", "販売D"},
            New String() {"2345678020101", "4987234567906", "1149019F1049", "620000006", "ロキソプロフェン錠60mg「K」", "ロキソプロフェン", "60mg1錠", "販売K"},
            New String() {"3456789010101", "4987345678901", "2649729S1030", "620000003", "ケトプロフェンテープ20mg「V」", "ケトプロフェン", "7cm×10cm1枚", "販売F"},
            New String() {"4567890010101", "4987456789012", "1124009F1020", "620000004", "ブロチゾラム錠0.25mg「U」", "ブロチゾラム", "0.25mg1錠", "販売H"},
            New String() {"5678901010101", "4987567890123", "1129009F1025", "620000005", "ゾルピデム錠5mg「T」", "ゾルピデム", "5mg1錠", "販売J"}}
            ' Pack size is the HOT code's last digit times 100, so 1234567010102 gives 200, and
            ' TT_NHI is that size times the price of 10. Code_Book joins the name, ingredient and
            ' seller.
            Sql(String.Format("INSERT INTO ProductMaster (HOT_Code, JAN_Code, NHI_Code, Recepto_Code1, Sales_Name, Comp_Name, Standard, Distribution_Company, " &
                "Manufacture_Company, Package, Pac_TotalNo, NHI, TT_NHI, Code_Book) VALUES ('{0}', '{1}', '{2}', '{3}', '{4}', '{5}', '{6}', '{7}', '製造', 'PTP', {8}, 10, {8} * 10, '{4} {5} {7} 製造');",
                p(0), p(1), p(2), p(3), p(4), p(5), p(6), p(7), CInt(p(0).Substring(12)) * 100))
        Next
        DataLoad.StartPageShows("2025/04/01版 読込済", "2025/04/01版 読込済", DataLoad.NotLoaded)
    End Sub

    ''' <summary>
    ''' Joins with commas the HOT codes whose flag column holds -1. The inner ORDER BY keeps the
    ''' joined text in code order, so it can be compared as one string.
    ''' </summary>
    Private Shared Function Flags(column As String) As String
        Return CStr(Sql("SELECT group_concat(HOT_Code) FROM (SELECT HOT_Code FROM ProductMaster WHERE " & column & " = -1 ORDER BY HOT_Code);").Rows(0)(0))
    End Function

    <Fact>
    Public Sub ListsOfCodesFlagTheirProductsAndTheGenericsOfTheirIngredient()
        Dim shown As String = ""
        Dim seen As List(Of String) = Ui.Run(
            Sub()
                LoadedProducts()
                ' Emptying the folder first means only the two lists written here are read.
                Dim d As String = DataLoad.Folder("品目特定")
                For Each old As String In IO.Directory.GetFiles(d) : IO.File.Delete(old) : Next
                ' A HOT code, a receipt code and a line that is no code, in the ANSI (Shift_JIS) text of such lists.
                IO.File.WriteAllText(IO.Path.Combine(d, "list 1.csv"), "1234567010101" & vbCrLf & "620000004" & vbCrLf & "在庫確認用メモ" & vbCrLf, Text.Encoding.GetEncoding(932))
                ' A JAN code and a price code under a header row.
                Dim wb As New NPOI.HSSF.UserModel.HSSFWorkbook()
                Dim sh = wb.CreateSheet("品目")
                Dim cells As String() = {"コード", "4987234567890", "2649729S1030"}
                ' The header in row 0 is not a code, so, like the memo line, it adds nothing to
                ' InputedCode_TEMP.
                For r As Integer = 0 To 2 : sh.CreateRow(r).CreateCell(0).SetCellValue(cells(r)) : Next
                Using fs As New IO.FileStream(IO.Path.Combine(d, "list2.xls"), IO.FileMode.Create)
                    wb.Write(fs)
                End Using

                Dim f = Mitumori2.My.MyProject.Forms.SelectProduct
                WhileOpen(f, Sub()
                                          shown = f.lblFilename_01.Text & "," & f.lblFilename_02.Text
                                          ' The click raises a confirmation, answered Yes, and
                                          ' then a completion box, answered OK, and both texts
                                          ' come back in seen.
                                          Ui.Click(f.btnDataLoad)
                                          shown &= "," & f.lblSelectPrd.Text
                                      End Sub)
                ' Default forms are per thread: StartPage is read here, on the UI thread.
                shown &= "," & Mitumori2.My.MyProject.Forms.StartPage.lblSelectPrd.Text
            End Sub, "Yes", "OK")

        ' The escaped slash keeps '/' as the separator whatever the culture's date separator is.
        Dim today As String = Date.Today.ToString("yyyy\/MM\/dd")
        Assert.Equal({"見積品目特定データを読込んでよろしいですか？", "読込終了しました。"}, seen.ToArray())
        Assert.Equal("list2.xls,list 1.csv," & today & " 読込済," & today & " 読込済", shown)
        Assert.Equal(today, Sql("SELECT DataDate FROM DataDate WHERE Class = 'PRD';").Rows(0)(0))
        ' Six lines were written, and dropping the header and the memo line leaves four codes.
        Assert.Equal(4L, Sql("SELECT count(*) FROM InputedCode_TEMP;").Rows(0)(0))
        ' The four codes hit a HOT code (both of its packs, which share its price code), a receipt
        ' code, a JAN code and a price code. 2345678020101 and 5678901010101 stay unflagged.
        Assert.Equal("1234567010101,1234567010102,2345678010101,3456789010101,4567890010101", Flags("Mit_Flag"))
        ' Mit_Flag_2 also takes the other product of a flagged ingredient, here 2345678020101, the
        ' second ロキソプロフェン product.
        Assert.Equal("1234567010101,1234567010102,2345678010101,2345678020101,3456789010101,4567890010101", Flags("Mit_Flag_2"))
    End Sub

    <Fact>
    Public Sub SingleProductsAreTickedAndUntickedAndTheChoicesCanBeCleared()
        Dim found As String = "", reopened As String = "", cleared As String = "", stored As String = ""
        Dim f As Mitumori2.ProductMaintenance = Nothing
        ' Renders each row as its name, a tick shown as + or -, and its pack size, taken from
        ' columns 2, 1 and 6.
        Dim ticks = Function() String.Join(",", f.dgvData.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(2).Value & If(CBool(r.Cells(1).Value), "+", "-") & r.Cells(6).Value))
        Dim seen As List(Of String) = Ui.Run(
            Sub()
                LoadedProducts()
                f = Mitumori2.My.MyProject.Forms.ProductMaintenance
                ' The list read before chose the ニトロ packs (by their price code).
                Sql("INSERT INTO InputedCode (CodeNo, Check_Flag, Code_Flag) VALUES ('2171014F1021', -1, 'F');")
                WhileOpen(f, Sub()
                                          f.txtProduct.Text = "ロキソ 販売K"
                                          Ui.Click(f.btnSearch)
                                          found = ticks()
                                          ' Ticking the K row marks a single product that no list
                                          ' chose.
                                          f.dgvData.Rows(0).Cells(1).Value = True
                                          f.txtProduct.Text = "ニトロ 販売B"
                                          Ui.Click(f.btnSearch)
                                          found &= "|" & ticks()
                                          ' Unticking the 200 pack overrides the list's choice for
                                          ' that pack alone.
                                          f.dgvData.Rows(1).Cells(1).Value = False
                                          ' This is read while the form is still open, so the
                                          ' flags must already be written when the cell changes,
                                          ' not when the form is left.
                                          stored = Flags("Mit_Flag")
                                          Ui.Click(f.btnBack)
                                      End Sub)
                WhileOpen(f, Sub()
                                          ' An empty search box lists all seven packs by name,
                                          ' which shows that both single choices were kept after
                                          ' reopening.
                                          Ui.Click(f.btnSearch)
                                          reopened = ticks()
                                          ' Clearing asks for Yes and reports with OK. It drops
                                          ' the single choices, so the list ticks the 200 pack
                                          ' again and the K pack is unticked.
                                          Ui.Click(f.btnMaintenanceDel)
                                          cleared = ticks()
                                      End Sub)
            End Sub, "Yes", "OK")

        Assert.Equal("ロキソプロフェン錠60mg「K」-100|ニトロ錠0.3mg「X」+100,ニトロ錠0.3mg「X」+200", found)
        ' both choices reach Mit_Flag, which CreateFiles counts, without reopening the form
        Assert.Equal("1234567010101,2345678020101", stored)
        Assert.Equal("ケトプロフェンテープ20mg「V」-100,ゾルピデム錠5mg「T」-100,ニトロ錠0.3mg「X」+100,ニトロ錠0.3mg「X」-200,ブロチゾラム錠0.25mg「U」-100,ロキソプロフェン錠60mg「K」+100,ロキソプロフェン錠60mg「Z」-100", reopened)
        ' Only the two single choices flip back. The list-chosen 100 pack already shows +, so the
        ' first Replace leaves it unchanged.
        Assert.Equal(reopened.Replace("「X」-", "「X」+").Replace("「K」+", "「K」-"), cleared)
        Assert.Equal({"個別設定の見積品情報をクリアしてよろしいですか？", "個別設定の見積品情報をクリアしました。"}, seen.ToArray())
        Assert.Equal(0L, Sql("SELECT count(*) FROM InputedCode WHERE Code_Flag = 'U';").Rows(0)(0))
    End Sub
End Class
