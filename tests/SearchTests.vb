''' <summary>The search program (MitumoriSearch): searches the winning quotes of a copied tally.</summary>
Public Class SearchTests

    <Fact>
    Public Sub Search_ListsWinnersByWordsInEachOrder()
        Ui.Run(Sub()
                   ResultsData.Fill()
                   ' The True argument lets the copy replace a view file left by an earlier run,
                   ' so each run searches the database as it stands after Fill.
                   IO.File.Copy(Home("C:\Mitumori2\DB\Mitumori.accdb"), Home("C:\Mitumori2\DB\Mitumori_View.accdb"), True)
                   Using s As New MitumoriSearch.Search()
                       s.Show()
                       s.txtSearchKey.Text = "アムロジピン"
                       ' Each radio button picks a sort order, and the same key then gives the
                       ' three hits in three different orders below.
                       s.rbnUnitProfit.Checked = True
                       s.btnSearch.PerformClick()
                       Assert.Equal({"ノルバスク錠5mg", "アムロジン錠5mg", "アムロジピン錠5mg「沢井」"}, Column(s.dgvPrdData, "Sales_Name"))
                       Dim ge = s.dgvPrdData.Rows(1).Cells("GEFlag").FormattedValue
                       ' Cell 3 of the second row, which is the second hit in this order, is
                       ' painted light green.
                       Assert.Equal(System.Drawing.Color.LightGreen, s.dgvPrdData.Rows(1).Cells(3).InheritedStyle.BackColor)
                       Assert.Equal("集計年月日： 2026/12/10", s.lblCreatedDate.Text)
                       s.rbnDiscRatio.Checked = True
                       s.btnSearch.PerformClick()
                       Assert.Equal({"アムロジピン錠5mg「沢井」", "ノルバスク錠5mg", "アムロジン錠5mg"}, Column(s.dgvPrdData, "Sales_Name"))
                       s.rbnManuComp.Checked = True
                       s.btnSearch.PerformClick()
                       Assert.Equal({"アムロジン錠5mg", "ノルバスク錠5mg", "アムロジピン錠5mg「沢井」"}, Column(s.dgvPrdData, "Sales_Name"))
                       ' The full-width space splits the key into two words, and only rows that
                       ' match both remain, which narrows three hits to one.
                       s.txtSearchKey.Text = "アムロジピン　ファイザー"
                       s.btnSearch.PerformClick()
                       Assert.Equal({"ノルバスク錠5mg"}, Column(s.dgvPrdData, "Sales_Name"))
                       ' A key with no hit empties the grid and shows the caution text rather than
                       ' raising an error.
                       s.txtSearchKey.Text = "該当なし"
                       s.btnSearch.PerformClick()
                       Assert.Empty(Column(s.dgvPrdData, "Sales_Name"))
                       Assert.Equal("ヒットしません。検索キーを短くする等してください。", s.lblCaution.Text)
                   End Using
               End Sub)
    End Sub
End Class
