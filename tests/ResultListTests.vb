''' <summary>
''' 見積結果 一覧表 表示 as a user meets it: after a tally, SearchResult opens ResultList, which shows
''' the report for the number of wholesalers on stage over the EstimateCalc rows, under the tally date.
''' </summary>
Public Class ResultListTests


    <Fact>
    Public Sub TwoWholesalersGetTheirReportWithEachProductsPriceRatioAndRank()
        Ui.Run(Sub()
                   ' Only 東邦 and スズケン are expected in the header. みどり薬局 under P0000 and アルフレッサ,
                   ' whose OnStageFlag is '0', must both be left out, which makes this the
                   ' two-wholesaler case.
                   Sql("DELETE FROM WSName; DELETE FROM EstimateCalc;" &
                       "INSERT INTO WSName VALUES ('P0000','みどり薬局','1'),('P0001','東邦','1'),('P0002','スズケン','1'),('P0003','アルフレッサ','0');" &
                       "INSERT INTO EstimateCalc (JAN_Code, Sales_Name, NHI, EstPrice_01, Rank_01, Ratio_01, EstPrice_02, Rank_02, Ratio_02) VALUES" &
                       " ('4987000000011','アムロジピン錠5mg',10.1,900,1,0.1089,950,2,0.0594), ('4987000000028','ロスバスタチン錠2.5mg',20.5,9800,2,0.0439,9500,1,0.0732);")
                   ' The header's RepDateTime is expected to carry this label's date with the
                   ' trailing " 集計" dropped.
                   Mitumori2.My.MyProject.Forms.StartPage.lblCalcDate.Text = "2026/12/10 集計"
                   Dim sr = Mitumori2.My.MyProject.Forms.SearchResult
                   Dim rl = Mitumori2.My.MyProject.Forms.ResultList
                   Dim report As String = "", header As String = "", columns As Integer = 0
                   Dim rows As New List(Of String)
                   ' ResultList is opened from inside SearchResult's dialog by clicking
                   ' btnResultList. Its contents are copied into the locals above, and the asserts
                   ' run only after the nested actions return.
                   WhenShown(sr, Sub() sr.ShowDialog(),
                             Sub() WhenShown(rl, Sub() Ui.Click(sr.btnResultList),
                                             Sub()
                                                 report = rl.rvcMitReport.LocalReport.ReportEmbeddedResource
                                                 For Each c As Control In rl.rvcMitReport.Controls
                                                     ' If the viewer holds more than one Label, only the
                                                     ' last one's text is kept.
                                                     If TypeOf c Is Label Then header = c.Text
                                                     If TypeOf c Is DataGridView Then
                                                         Dim g = CType(c, DataGridView)
                                                         columns = g.Columns.Count
                                                         For Each r As DataGridViewRow In g.Rows
                                                             ' Each row becomes the JAN followed by
                                                             ' price/ratio/rank for each wholesaler. VB's & turns
                                                             ' an empty cell into an empty string rather than
                                                             ' failing.
                                                             rows.Add(r.Cells("JAN_Code").Value & " " & r.Cells("EstPrice_01").Value & "/" & r.Cells("Ratio_01").Value & "/" & r.Cells("Rank_01").Value &
                                                                      " " & r.Cells("EstPrice_02").Value & "/" & r.Cells("Ratio_02").Value & "/" & r.Cells("Rank_02").Value)
                                                         Next
                                                     End If
                                                 Next
                                                 ' Clicking btnBack after the reading is done closes
                                                 ' ResultList, so the click on btnResultList returns.
                                                 Ui.Click(rl.btnBack)
                                             End Sub))
                   Assert.Equal("Mitumori2.ResultRep_02.rdlc", report)
                   Assert.Equal("RepDateTime: 2026/12/10    WN01: 東邦    WN02: スズケン", header)
                   ' 11 product columns, plus price, rank and ratio for each of the two
                   ' wholesalers: 11 + 6 = 17.
                   Assert.Equal(11 + 2 * 3, columns)
                   ' Values must come back exactly as stored, with ratios to four decimals. Ranks
                   ' are per product: 900 beats 950 for the first JAN, and 9500 beats 9800 for the
                   ' second.
                   Assert.Equal({"4987000000011 900/0.1089/1 950/0.0594/2", "4987000000028 9800/0.0439/2 9500/0.0732/1"}, rows.ToArray())
               End Sub)
    End Sub
End Class
