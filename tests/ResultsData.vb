Imports Mono.Data.Sqlite

''' <summary>
''' Test data for the result forms: a tally of three wholesalers over four products (the current
''' tally), saved twice (S00001 on 2026/11/10, S00002 on 2026/12/10), written by SQL into the
''' database the program opens; and a way to act inside a modal form the program opens.
''' </summary>
Friend Module ResultsData
    ''' <summary>
    ''' WsCode and WsName are parallel arrays; index w gives the wholesaler in every loop of Fill
    ''' and in the Price table.
    ''' </summary>
    Public ReadOnly WsCode As String() = {"W0001", "W0002", "W0003"}
    Public ReadOnly WsName As String() = {"アルファ薬品", "ベータ商事", "ガンマ医薬"}
    ' HOT, JAN, GEFlag, Sales_Name, Comp_Name, Standard, Package, Pac_TotalNo, NHI, Distribution_Company, Manufacture_Company
    Public ReadOnly Prd As Object()() = {
        New Object() {"1000001", "4987000000011", "NP", "アムロジン錠5mg", "アムロジピンベシル酸塩", "5mg1錠", "100錠 PTP", 100, 15.5, "大日本販売", "アステラス製造"},
        New Object() {"1000002", "4987000000028", "GE", "アムロジピン錠5mg「沢井」", "アムロジピンベシル酸塩", "5mg1錠", "500錠 PTP", 500, 10.1, "沢井販売", "沢井製薬"},
        New Object() {"1000003", "4987000000035", "NPC", "ノルバスク錠5mg", "アムロジピンベシル酸塩", "5mg1錠", "200錠 PTP", 200, 22.3, "ファイザー販売", "ファイザー製造"},
        New Object() {"1000004", "4987000000042", "NP", "ロキソニン錠60mg", "ロキソプロフェンナトリウム水和物", "60mg1錠", "100錠 PTP", 100, 14.5, "第一三共販売", "第一三共製造"}}
    ' Price(tally)(wholesaler)(product); tally 1 is the current one.
    Private ReadOnly Price As Integer()()() = {
        New Integer()() {New Integer() {1400, 4400, 4000, 1300}, New Integer() {1420, 4350, 3980, 1310}, New Integer() {1390, 4500, 4020, 1290}},
        New Integer()() {New Integer() {1380, 4450, 3900, 1280}, New Integer() {1450, 4300, 3960, 1300}, New Integer() {1400, 4400, 3940, 1320}}}
    ''' <summary>
    ''' Index 1 (S00002, 2026/12/10) is also the tally written to the current tables and to
    ''' DataDate.
    ''' </summary>
    Public ReadOnly SaveCode As String() = {"S00001", "S00002"}
    Public ReadOnly SaveDate As String() = {"2026/11/10", "2026/12/10"}

    ''' <summary>
    ''' Fill and the tests' Sheet helper pass their Windows-style paths through here before touching
    ''' the file system.
    ''' </summary>
    Public Function Home(path As String) As String
        Return Ui.WinPath(path)
    End Function

    ''' <summary>Writes the tally and the two saved tallies into C:\Mitumori2\DB\Mitumori.accdb (emptied first).</summary>
    Public Sub Fill()
        Dim db As String = ProgramDb()
        ' The export folder that ResultsTests reads the written workbooks from.
        IO.Directory.CreateDirectory(Home("C:\Mitumori2\集計結果"))
        Using cn As New SqliteConnection("Data Source=" & db)
            cn.Open()
            ' Every table the result forms read is emptied, so each call starts from the same rows
            ' whatever an earlier test inserted or changed.
            For Each t In {"DataDate", "WSName", "WSNameRep", "SaveWSNameRep", "SavedData", "ProductMaster", "EstimatePrice", "SaveEstimatePrice", "EstimateCalc", "SaveEstimateCalc"}
                Exec(cn, "DELETE FROM " & t)
            Next
            ' DataDate gets SaveDate(1), which is why the forms are expected to show "2026/12/10
            ' 集計".
            Exec(cn, "INSERT INTO DataDate (DataDate, Class) VALUES (?, 'CAL')", SaveDate(1))
            ' P0000 is not in WsCode, so it gets no prices or report names.
            Exec(cn, "INSERT INTO WSName (WSCode, WSName, OnStageFlag) VALUES ('P0000', 'テスト薬局', '1')")
            For w = 0 To 2
                Exec(cn, "INSERT INTO WSName (WSCode, WSName, OnStageFlag) VALUES (?, ?, '1')", WsCode(w), WsName(w))
                Exec(cn, "INSERT INTO WSNameRep (WSCode, WSNameRep, CalcedDate) VALUES (?, ?, ?)", WsCode(w), WsName(w), SaveDate(1))
            Next
            For Each p In Prd
                ' UnitNo is always 1. Code_Book joins sales name, compound, distributor and
                ' manufacturer with spaces; one test later appends to it to create a search hit.
                Exec(cn, "INSERT INTO ProductMaster (HOT_Code, JAN_Code, GEFlag, Sales_Name, Comp_Name, Standard, Package, Pac_TotalNo, UnitNo, NHI, TT_NHI, Distribution_Company, Manufacture_Company, Code_Book) VALUES (?,?,?,?,?,?,?,?,1,?,?,?,?,?)",
                     p(0), p(1), p(2), p(3), p(4), p(5), p(6), p(7), p(8), TTNHI(p), p(9), p(10), String.Join(" ", p(3), p(4), p(9), p(10)))
            Next
            For s = 0 To 1
                ' Explanation comes out as "11月の見積" for s = 0 and "12月の見積" for s = 1.
                Exec(cn, "INSERT INTO SavedData (SaveCode, DataDate, Explanation, OnStageFlag) VALUES (?, ?, ?, '1')", SaveCode(s), SaveDate(s), (11 + s) & "月の見積")
                For w = 0 To 2
                    Exec(cn, "INSERT INTO SaveWSNameRep (WSCode, WSNameRep, CalcedDate, SaveCode) VALUES (?,?,?,?)", WsCode(w), WsName(w), SaveDate(s), SaveCode(s))
                Next
                For i = 0 To Prd.Length - 1
                    Dim p = Prd(i), tt = TTNHI(p)
                    ' The first 12 values follow the order of ccols, not of Prd. Distributor and
                    ' manufacturer (p(9), p(10)) come before compound name (p(4)).
                    Dim calc As New List(Of Object) From {p(0), p(1), p(2), p(3), p(9), p(10), p(4), p(5), p(6), p(7), p(8), tt}
                    For w = 0 To 2
                        ' Rank is 1 plus the number of wholesalers with a strictly lower price, so
                        ' ties share a rank. For product 0 in tally 1 the prices are 1380, 1450
                        ' and 1400, giving ranks 1, 3 and 2.
                        Dim ep = Price(s)(w)(i), rank = 1
                        For o = 0 To 2
                            If Price(s)(o)(i) < ep Then rank += 1
                        Next
                        ' ProfitRatio and UnitProfit use VB's floating-point /. For product 0, tt
                        ' = 1550, and a price of 1380 gives 1 − 1380/1550 ≈ 0.1097 and (1550 −
                        ' 1380)/100 = 1.7.
                        Dim quote As New List(Of Object) From {WsCode(w), WsName(w), p(0), p(1), p(2), p(3), p(4), p(5), p(6), p(7), p(8), tt, p(9), p(10), ep, 1 - ep / tt, rank, (tt - ep) / p(7), SaveDate(s)}
                        Const cols As String = "WS_Code, WS_Name, HOT_Code, JAN_Code, GEFlag, Sales_Name, Comp_Name, Standard, Package, Pac_TotalNo, NHI, TT_NHI, Distribution_Company, Manufacture_Company, EstimatePrice, ProfitRatio, Rank, UnitProfit, CalcedDate"
                        ' The current table is written before SaveCode is appended, so it receives
                        ' 19 values and the saved table receives 20. Swapping these lines would
                        ' misalign the columns.
                        If s = 1 Then Insert(cn, "EstimatePrice", cols, quote)
                        quote.Add(SaveCode(s))
                        Insert(cn, "SaveEstimatePrice", cols & ", SaveCode", quote)
                        ' Appended in w order, so wholesaler w fills EstPrice_0(w+1), Rank_0(w+1)
                        ' and Ratio_0(w+1). That is 12 + 9 + CalcedDate = 22 values, matching
                        ' ccols.
                        calc.AddRange(New Object() {ep, rank, 1 - ep / tt})
                    Next
                    Const ccols As String = "HOT_Code, JAN_Code, GEFlag, Sales_Name, Distribution_Company, Manufacture_Company, Comp_Name, Standard, Package, Pac_TotalNo, NHI, TTNHI, EstPrice_01, Rank_01, Ratio_01, EstPrice_02, Rank_02, Ratio_02, EstPrice_03, Rank_03, Ratio_03, CalcedDate"
                    calc.Add(SaveDate(s))
                    If s = 1 Then Insert(cn, "EstimateCalc", ccols, calc)
                    ' The saved calc row alone gets SaveCode and a CodeBook of sales name,
                    ' distributor and compound.
                    calc.AddRange({SaveCode(s), String.Join(" ", p(3), p(9), p(4))})
                    Insert(cn, "SaveEstimateCalc", ccols & ", SaveCode, CodeBook", calc)
                Next
            Next
        End Using
    End Sub

    ''' <summary>
    ''' NHI times pack count, rounded with Math.Round's default to-even rule. 15.5 × 100 = 1550 and
    ''' 10.1 × 500 = 5050.
    ''' </summary>
    Private Function TTNHI(p As Object()) As Integer
        Return CInt(Math.Round(CDbl(p(8)) * CInt(p(7))))
    End Function

    Private Sub Insert(cn As SqliteConnection, table As String, cols As String, values As List(Of Object))
        ' For n values this builds n "?" marks: n = 3 gives "?" + ",,".Replace(",", ",?") =
        ' "?,?,?". values must not be empty, since New String with a count of −1 throws.
        Exec(cn, "INSERT INTO " & table & " (" & cols & ") VALUES (?" & New String(","c, values.Count - 1).Replace(",", ",?") & ")", values.ToArray())
    End Sub

    Private Sub Exec(cn As SqliteConnection, sql As String, ParamArray values As Object())
        Using cmd = cn.CreateCommand()
            cmd.CommandText = sql
            For Each v In values
                ' The parameters are unnamed, so they are matched to the "?" marks only by the
                ' order they are added.
                cmd.Parameters.Add(New SqliteParameter With {.Value = v})
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Runs act once the form is up (inside the ShowDialog the program calls); on a failure it
    ''' closes the form and keeps the error, which Check then throws.</summary>
    Public Sub OnceShown(form As Form, act As Action)
        ' A Windows Forms timer ticks on the UI thread's message loop, so it also fires while the
        ' program sits in a modal ShowDialog.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               ' Ticks keep coming every 50 ms until the form is visible. The
                               ' timer is then stopped and disposed, so act runs exactly once.
                               If Not form.Visible Then Return
                               t.Stop()
                               t.Dispose()
                               Try
                                   act()
                               Catch ex As Exception
                                   ' Only the first failure is kept. Closing the form ends its
                                   ' ShowDialog, so the test does not hang on a dialog nobody
                                   ' dismisses.
                                   If Failure Is Nothing Then Failure = ex
                                   form.Close()
                               End Try
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Shared by every OnceShown, including nested ones, until Check reads and clears it.
    ''' </summary>
    Public Failure As Exception

    Public Sub Check()
        Dim f = Failure
        ' Cleared before throwing, so a failure is reported once and does not leak into the next
        ' test.
        Failure = Nothing
        If f IsNot Nothing Then Throw New Exception(f.Message, f)
    End Sub

    ''' <summary>The values of one grid column, from the given row on.</summary>
    Public Function Column(dgv As DataGridView, name As String, Optional first As Integer = 0) As List(Of String)
        Dim l As New List(Of String)
        For r = first To dgv.Rows.Count - 1
            ' Skips the grid's placeholder row for new entries; Convert.ToString turns Nothing or
            ' DBNull into "".
            If dgv.Rows(r).IsNewRow Then Continue For
            l.Add(Convert.ToString(dgv.Rows(r).Cells(name).Value))
        Next
        Return l
    End Function
End Module
