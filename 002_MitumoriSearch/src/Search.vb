' Searches an Access database of estimated prices by keyword and shows the hits in a grid. On
' load, FolderCheck makes sure the working folder and a database copy exist and that the ACE OLE
' DB provider can open that file, so the database is ready before any search runs. Each click of
' the search button passes the text box to DataDisp. DataDisp splits the key into one or two
' keywords, picks a query by keyword count and the chosen sort button, then binds the result to
' the grid and styles its columns by position. The grid's CellFormatting handler tints whole rows
' by their GEFlag value, and a database failure ends the program.
Imports System.Data.OleDb
Imports System.IO

Public Class Search

    ''' <summary>
    ''' Runs the folder and database check before sizing the form and enabling the button, so a
    ''' failed check ends the program before any search can start.
    ''' </summary>
    Private Sub Search_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.FolderCheck()
        Me.ClientSize = New Size(1300, 700)
        ' The hint label starts empty; the hover and leave handlers below fill it and clear it.
        lblExplanation.Text = ""
        btnSearch.Enabled = True
    End Sub

    ''' <summary>
    ''' Prepares the local database on the first run and proves it can be opened. The open and close
    ''' is only a probe: the dataset, adapter and command do no work, and DataDisp later opens its
    ''' own connection to the same file.
    ''' </summary>
    Private Sub FolderCheck()
        Dim DsExport As New DataSet
        Dim FirstAdapter As New OleDb.OleDbDataAdapter
        Dim Cn01 As OleDbConnection
        Dim Cm01 As OleDbCommand

        If System.IO.Directory.Exists(WinPath("C:\Mitumori2")) = False Then
            System.IO.Directory.CreateDirectory(WinPath("C:\Mitumori2"))
        End If
        If System.IO.Directory.Exists(WinPath("C:\Mitumori2\DB")) = False Then
            System.IO.Directory.CreateDirectory(WinPath("C:\Mitumori2\DB"))

        End If
        ' The copy runs only when the target is missing, so the True overwrite flag never replaces
        ' an existing database. The template must exist on the first run or Copy throws, and that
        ' exception is outside the Try, so it never reaches the messages below.
        If System.IO.File.Exists(WinPath("C:\Mitumori2\DB\Mitumori_View.accdb")) = False Then
            System.IO.File.Copy(WinPath(".\Mitumori.accdb"), WinPath("C:\Mitumori2\DB\Mitumori_View.accdb"), True)
        End If

        ' DataDisp repeats this connection string, so a change to the database path has to be made
        ' in both places.
        Cn01 = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori_View.accdb")
        Try
            ' Open is the real test: a missing provider or an unreadable file throws here and
            ' lands in the catch below.
            Cn01.Open()
            Cm01 = Cn01.CreateCommand()

            '解放
            DsExport.Dispose()
            FirstAdapter.Dispose()
            Cn01.Close()

        Catch ex As Exception

            ' Only an unregistered provider (InvalidOperationException) gets the install message.
            ' Every other failure gets the generic one. In both cases End stops the program at
            ' once, without the usual form closing events.
            If TypeOf ex Is InvalidOperationException Then
                MsgBox("同梱の「AccessDatabaseEngine.exe」をインストールしてください。")
            Else
                MsgBox("データベースのエラーです。プログラムの継続はできません。")
            End If
            End
        End Try
    End Sub

    ''' <summary>
    ''' The button stays disabled while DataDisp runs. DataDisp ends the program on any error, so
    ''' the re-enable line is reached only after a completed search.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        btnSearch.Enabled = False
        Me.DataDisp(txtSearchKey.Text)
        btnSearch.Enabled = True
    End Sub

    Private Sub btnSearch_MouseHover(sender As Object, e As EventArgs) Handles btnSearch.MouseHover
        ' The hint is shown only while the pointer is over the button; MouseLeave clears it again.
        lblExplanation.Text = "一般名、規格の順に検索結果を表示します。"
    End Sub

    Private Sub btnSearch_MouseLeave(sender As Object, e As EventArgs) Handles btnSearch.MouseLeave
        lblExplanation.Text = ""
    End Sub

    ''' <summary>
    ''' Runs one search and rebuilds the grid. The key is split at its first space into at most two
    ''' words. Each word becomes a %word% LIKE parameter against ProductMaster.Code_Book. Only
    ''' EstimatePrice rows with Rank 1 whose HOT_Code is among the matching products are returned.
    ''' The radio buttons change only the last ORDER BY key, after Comp_Name and Standard. All
    ''' column settings below use positions, so they depend on the SELECT list keeping its order.
    ''' </summary>
    Private Sub DataDisp(ByVal SKey As String)
        Dim AccessDs As DataSet
        Dim Ad As OleDbDataAdapter
        Dim Cn02 As OleDbConnection
        Dim Cm02 As OleDbCommand
        Dim str As String
        Dim Place1 As Integer
        Dim SKey1 As String
        Dim SKey2 As String
        Dim SQLText As String
        Dim SKeyList As New List(Of String)

        ' Unbinds the previous result before the new query runs, so old rows never mix with the
        ' new ones.
        dgvPrdData.DataSource = Nothing

        Try

            AccessDs = New DataSet
            Ad = New OleDbDataAdapter
            str = ""

            dgvPrdData.DataMember = ""

            ' Uses a fresh connection for each search; it is closed at the end of the Try.
            Cn02 = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori_View.accdb")
            Cn02.Open()
            Cm02 = Cn02.CreateCommand()

            '２つの文字列の分離
            SKey1 = ""
            SKey2 = ""
            ' The half-width space is tested first, so a key with both kinds of space is split at
            ' the half-width one even if a full-width one comes earlier. Only the first space
            ' splits: 'a b c' gives 'a' and 'b c', and the second keyword keeps its inner space as
            ' a literal character in the pattern.
            If InStr(SKey, " ", CompareMethod.Binary) > 0 Then
                ' 半角スペースの場合
                Place1 = InStr(SKey, " ", CompareMethod.Binary)
                SKey1 = Mid(SKey, 1, Place1 - 1)
                ' The length is Len minus the space position, which is everything after the space.
                ' Example: 'abc def' has Len 7 and the space at 4, so SKey1 = Mid(1, 3) = 'abc'
                ' and SKey2 = Mid(5, 3) = 'def'. A leading or trailing space leaves one part
                ' empty. Its pattern '%%' matches any non-null Code_Book, so only the other word
                ' narrows the search.
                SKey2 = Mid(SKey, Place1 + 1, Len(SKey) - InStr(SKey, " ", CompareMethod.Binary))
                SKeyList.Add(SKey1)
                SKeyList.Add(SKey2)
                ' One sort button is expected to be checked. If none is, str stays empty, Fill
                ' throws, and the catch below ends the program.
                If rbnUnitProfit.Checked = True Then
                    ' Both LIKE conditions sit in the HAVING clause of the grouped subquery, so a
                    ' product qualifies only when its Code_Book contains both keywords. The two ?
                    ' placeholders are filled by position in the order SKeyList was built: SKey1
                    ' first, then SKey2.
                    SQLText = "SELECT EstimatePrice.JAN_Code, EstimatePrice.GEFlag, EstimatePrice.Sales_Name, EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Package, EstimatePrice.NHI, EstimatePrice.Pac_TotalNo, EstimatePrice.TT_NHI, EstimatePrice.EstimatePrice, EstimatePrice.ProfitRatio, EstimatePrice.UnitProfit, EstimatePrice.Distribution_Company, EstimatePrice.Manufacture_Company, EstimatePrice.WS_Name, EstimatePrice.CalcedDate " &
                              "FROM(EstimatePrice) " &
                              "WHERE (((EstimatePrice.Rank)=1) " &
                              "AND ((EstimatePrice.HOT_Code) In (SELECT ProductMaster.HOT_Code FROM(ProductMaster) GROUP BY ProductMaster.HOT_Code, ProductMaster.Code_Book, ProductMaster.Code_Book " &
                              "HAVING (((ProductMaster.Code_Book) Like ?)" &
                              " AND ((ProductMaster.Code_Book) Like ?)" &
                              ")" &
                              ")" &
                              ")" &
                              ") " &
                              "ORDER BY EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.UnitProfit DESC;"
                    ' str is the text handed to the adapter; whichever sort branch runs last sets
                    ' it.
                    str = SQLText
                End If
                ' Same query with ProfitRatio descending as the last key, so rows sharing
                ' Comp_Name and Standard list the highest ratio first.
                If rbnDiscRatio.Checked = True Then
                    SQLText = "SELECT EstimatePrice.JAN_Code, EstimatePrice.GEFlag, EstimatePrice.Sales_Name, EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Package, EstimatePrice.NHI, EstimatePrice.Pac_TotalNo, EstimatePrice.TT_NHI, EstimatePrice.EstimatePrice, EstimatePrice.ProfitRatio, EstimatePrice.UnitProfit, EstimatePrice.Distribution_Company, EstimatePrice.Manufacture_Company, EstimatePrice.WS_Name, EstimatePrice.CalcedDate " &
                              "FROM(EstimatePrice) " &
                              "WHERE (((EstimatePrice.Rank)=1) " &
                              "AND ((EstimatePrice.HOT_Code) In (SELECT ProductMaster.HOT_Code FROM(ProductMaster) GROUP BY ProductMaster.HOT_Code, ProductMaster.Code_Book, ProductMaster.Code_Book " &
                              "HAVING (((ProductMaster.Code_Book) Like ?)" &
                              " AND ((ProductMaster.Code_Book) Like ?)" &
                              ")" &
                              ")" &
                              ")" &
                              ") " &
                              "ORDER BY EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.ProfitRatio DESC;"
                    str = SQLText
                End If

                ' Here rows that tie on Comp_Name and Standard are ordered by Manufacture_Company
                ' ascending instead of by a numeric value.
                If rbnManuComp.Checked = True Then
                    SQLText = "SELECT EstimatePrice.JAN_Code, EstimatePrice.GEFlag, EstimatePrice.Sales_Name, EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Package, EstimatePrice.NHI, EstimatePrice.Pac_TotalNo, EstimatePrice.TT_NHI, EstimatePrice.EstimatePrice, EstimatePrice.ProfitRatio, EstimatePrice.UnitProfit, EstimatePrice.Distribution_Company, EstimatePrice.Manufacture_Company, EstimatePrice.WS_Name, EstimatePrice.CalcedDate " &
                              "FROM(EstimatePrice) " &
                              "WHERE (((EstimatePrice.Rank)=1) " &
                              "AND ((EstimatePrice.HOT_Code) In (SELECT ProductMaster.HOT_Code FROM(ProductMaster) GROUP BY ProductMaster.HOT_Code, ProductMaster.Code_Book, ProductMaster.Code_Book " &
                              "HAVING (((ProductMaster.Code_Book) Like ?)" &
                              " AND ((ProductMaster.Code_Book) Like ?)" &
                              ")" &
                              ")" &
                              ")" &
                              ") " &
                              "ORDER BY EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Manufacture_Company;"
                    str = SQLText
                End If

            ElseIf InStr(SKey, "　", CompareMethod.Binary) > 0 Then
                ' 全角スペースの場合
                Place1 = InStr(SKey, "　", CompareMethod.Binary)
                ' The full-width branch builds the same two keywords and the same query texts as
                ' the half-width branch; only the separator differs. InStr and Mid count
                ' characters, so the full-width space is one character and the position arithmetic
                ' is the same.
                SKey1 = Mid(SKey, 1, Place1 - 1)
                SKey2 = Mid(SKey, Place1 + 1, Len(SKey) - InStr(SKey, "　", CompareMethod.Binary))
                SKeyList.Add(SKey1)
                SKeyList.Add(SKey2)
                If rbnUnitProfit.Checked = True Then
                    SQLText = "SELECT EstimatePrice.JAN_Code, EstimatePrice.GEFlag, EstimatePrice.Sales_Name, EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Package, EstimatePrice.NHI, EstimatePrice.Pac_TotalNo, EstimatePrice.TT_NHI, EstimatePrice.EstimatePrice, EstimatePrice.ProfitRatio, EstimatePrice.UnitProfit, EstimatePrice.Distribution_Company, EstimatePrice.Manufacture_Company, EstimatePrice.WS_Name, EstimatePrice.CalcedDate " &
                              "FROM(EstimatePrice) " &
                              "WHERE (((EstimatePrice.Rank)=1) " &
                              "AND ((EstimatePrice.HOT_Code) In (SELECT ProductMaster.HOT_Code FROM(ProductMaster) GROUP BY ProductMaster.HOT_Code, ProductMaster.Code_Book, ProductMaster.Code_Book " &
                              "HAVING (((ProductMaster.Code_Book) Like ?)" &
                              " AND ((ProductMaster.Code_Book) Like ?)" &
                              ")" &
                              ")" &
                              ")" &
                              ") " &
                              "ORDER BY EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.UnitProfit DESC;"
                    str = SQLText
                End If
                If rbnDiscRatio.Checked = True Then
                    SQLText = "SELECT EstimatePrice.JAN_Code, EstimatePrice.GEFlag, EstimatePrice.Sales_Name, EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Package, EstimatePrice.NHI, EstimatePrice.Pac_TotalNo, EstimatePrice.TT_NHI, EstimatePrice.EstimatePrice, EstimatePrice.ProfitRatio, EstimatePrice.UnitProfit, EstimatePrice.Distribution_Company, EstimatePrice.Manufacture_Company, EstimatePrice.WS_Name, EstimatePrice.CalcedDate " &
                              "FROM(EstimatePrice) " &
                              "WHERE (((EstimatePrice.Rank)=1) " &
                              "AND ((EstimatePrice.HOT_Code) In (SELECT ProductMaster.HOT_Code FROM(ProductMaster) GROUP BY ProductMaster.HOT_Code, ProductMaster.Code_Book, ProductMaster.Code_Book " &
                              "HAVING (((ProductMaster.Code_Book) Like ?)" &
                              " AND ((ProductMaster.Code_Book) Like ?)" &
                              ")" &
                              ")" &
                              ")" &
                              ") " &
                              "ORDER BY EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.ProfitRatio DESC;"
                    str = SQLText
                End If

                If rbnManuComp.Checked = True Then
                    SQLText = "SELECT EstimatePrice.JAN_Code, EstimatePrice.GEFlag, EstimatePrice.Sales_Name, EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Package, EstimatePrice.NHI, EstimatePrice.Pac_TotalNo, EstimatePrice.TT_NHI, EstimatePrice.EstimatePrice, EstimatePrice.ProfitRatio, EstimatePrice.UnitProfit, EstimatePrice.Distribution_Company, EstimatePrice.Manufacture_Company, EstimatePrice.WS_Name, EstimatePrice.CalcedDate " &
                              "FROM(EstimatePrice) " &
                              "WHERE (((EstimatePrice.Rank)=1) " &
                              "AND ((EstimatePrice.HOT_Code) In (SELECT ProductMaster.HOT_Code FROM(ProductMaster) GROUP BY ProductMaster.HOT_Code, ProductMaster.Code_Book, ProductMaster.Code_Book " &
                              "HAVING (((ProductMaster.Code_Book) Like ?)" &
                              " AND ((ProductMaster.Code_Book) Like ?)" &
                              ")" &
                              ")" &
                              ")" &
                              ") " &
                              "ORDER BY EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Manufacture_Company;"
                    str = SQLText
                End If

            Else
                ' With no space the whole key is a single keyword, and these queries have one
                ' placeholder to match. An empty key becomes '%%', which returns every Rank 1 row
                ' whose HOT_Code has a product with a non-null Code_Book.
                SKeyList.Add(SKey)
                If rbnUnitProfit.Checked = True Then
                    SQLText = "SELECT EstimatePrice.JAN_Code, EstimatePrice.GEFlag, EstimatePrice.Sales_Name, EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Package, EstimatePrice.NHI, EstimatePrice.Pac_TotalNo, EstimatePrice.TT_NHI, EstimatePrice.EstimatePrice, EstimatePrice.ProfitRatio, EstimatePrice.UnitProfit, EstimatePrice.Distribution_Company, EstimatePrice.Manufacture_Company, EstimatePrice.WS_Name, EstimatePrice.CalcedDate " &
                              "FROM(EstimatePrice) " &
                              "WHERE (((EstimatePrice.Rank)=1) " &
                              "AND ((EstimatePrice.HOT_Code) In (SELECT ProductMaster.HOT_Code FROM(ProductMaster) GROUP BY ProductMaster.HOT_Code, ProductMaster.Code_Book " &
                              "HAVING (((ProductMaster.Code_Book) Like ?)" &
                              ")" &
                              ")" &
                              ")" &
                              ") " &
                              "ORDER BY EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.UnitProfit DESC;"
                    str = SQLText
                End If
                If rbnDiscRatio.Checked = True Then
                    SQLText = "SELECT EstimatePrice.JAN_Code, EstimatePrice.GEFlag, EstimatePrice.Sales_Name, EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Package, EstimatePrice.NHI, EstimatePrice.Pac_TotalNo, EstimatePrice.TT_NHI, EstimatePrice.EstimatePrice, EstimatePrice.ProfitRatio, EstimatePrice.UnitProfit, EstimatePrice.Distribution_Company, EstimatePrice.Manufacture_Company, EstimatePrice.WS_Name, EstimatePrice.CalcedDate " &
                              "FROM(EstimatePrice) " &
                              "WHERE (((EstimatePrice.Rank)=1) " &
                              "AND ((EstimatePrice.HOT_Code) In (SELECT ProductMaster.HOT_Code FROM(ProductMaster) GROUP BY ProductMaster.HOT_Code, ProductMaster.Code_Book " &
                              "HAVING (((ProductMaster.Code_Book) Like ?)" &
                              ")" &
                              ")" &
                              ")" &
                              ") " &
                              "ORDER BY EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.ProfitRatio DESC;"
                    str = SQLText
                End If
                If rbnManuComp.Checked = True Then
                    SQLText = "SELECT EstimatePrice.JAN_Code, EstimatePrice.GEFlag, EstimatePrice.Sales_Name, EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Package, EstimatePrice.NHI, EstimatePrice.Pac_TotalNo, EstimatePrice.TT_NHI, EstimatePrice.EstimatePrice, EstimatePrice.ProfitRatio, EstimatePrice.UnitProfit, EstimatePrice.Distribution_Company, EstimatePrice.Manufacture_Company, EstimatePrice.WS_Name, EstimatePrice.CalcedDate " &
                              "FROM(EstimatePrice) " &
                              "WHERE (((EstimatePrice.Rank)=1) " &
                              "AND ((EstimatePrice.HOT_Code) In (SELECT ProductMaster.HOT_Code FROM(ProductMaster) GROUP BY ProductMaster.HOT_Code, ProductMaster.Code_Book " &
                              "HAVING (((ProductMaster.Code_Book) Like ?)" &
                              ")" &
                              ")" &
                              ")" &
                              ") " &
                              "ORDER BY EstimatePrice.Comp_Name, EstimatePrice.Standard, EstimatePrice.Manufacture_Company;"
                    str = SQLText
                End If
            End If

            ' This adapter replaces the empty one made at the top and runs the chosen text on the
            ' already open connection.
            Ad = New OleDbDataAdapter(str, Cn02)
            For Each KeyWord As String In SKeyList
                ' OLE DB ignores parameter names and binds by position, so this loop must add
                ' values in placeholder order. The % wildcards are added here, so the SQL itself
                ' only holds the ? markers.
                Ad.SelectCommand.Parameters.AddWithValue("?", "%" & KeyWord & "%")
            Next
            ' Fill creates the table NewTBL with one column per SELECT item, in SELECT order:
            ' JAN_Code is 0, GEFlag is 1, and CalcedDate is 15.
            Ad.Fill(AccessDs, "NewTBL")

            ' Binding generates the grid columns from the table and names them after its fields.
            ' The index-based settings below rely on that order, and the CellFormatting handler
            ' relies on the GEFlag name.
            dgvPrdData.DataSource = AccessDs.Tables("NewTBL")
            dgvPrdData.RowHeadersVisible = False

            '文字指定
            dgvPrdData.Columns(0).HeaderText = "JANコード"
            ' Headers are set for columns 0 to 14. Column 15, the calculation date, is hidden
            ' below, and its value goes to lblCreatedDate instead.
            dgvPrdData.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvPrdData.Columns(0).HeaderCell.Style.Font = New System.Drawing.Font("ＭＳ ゴシック", 7, System.Drawing.FontStyle.Regular)
            dgvPrdData.Columns(1).HeaderText = "GE"
            dgvPrdData.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvPrdData.Columns(1).HeaderCell.Style.Font = New System.Drawing.Font("ＭＳ ゴシック", 6, System.Drawing.FontStyle.Regular)
            dgvPrdData.Columns(2).HeaderText = "品名"
            dgvPrdData.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvPrdData.Columns(2).HeaderCell.Style.Font = New System.Drawing.Font("ＭＳ ゴシック", 8, System.Drawing.FontStyle.Regular)
            dgvPrdData.Columns(3).HeaderText = "一般名"
            dgvPrdData.Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvPrdData.Columns(3).HeaderCell.Style.Font = New System.Drawing.Font("ＭＳ ゴシック", 8, System.Drawing.FontStyle.Regular)
            dgvPrdData.Columns(4).HeaderText = "規格"
            dgvPrdData.Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvPrdData.Columns(4).HeaderCell.Style.Font = New System.Drawing.Font("ＭＳ ゴシック", 8, System.Drawing.FontStyle.Regular)
            dgvPrdData.Columns(5).HeaderText = "包装"
            dgvPrdData.Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvPrdData.Columns(5).HeaderCell.Style.Font = New System.Drawing.Font("ＭＳ ゴシック", 8, System.Drawing.FontStyle.Regular)
            dgvPrdData.Columns(6).HeaderText = "薬価"
            dgvPrdData.Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvPrdData.Columns(6).HeaderCell.Style.Font = New System.Drawing.Font("ＭＳ ゴシック", 7, System.Drawing.FontStyle.Regular)
            dgvPrdData.Columns(7).HeaderText = "包装数"
            dgvPrdData.Columns(7).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvPrdData.Columns(7).HeaderCell.Style.Font = New System.Drawing.Font("ＭＳ ゴシック", 7, System.Drawing.FontStyle.Regular)
            dgvPrdData.Columns(8).HeaderText = "包装薬価"
            dgvPrdData.Columns(8).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvPrdData.Columns(8).HeaderCell.Style.Font = New System.Drawing.Font("ＭＳ ゴシック", 7, System.Drawing.FontStyle.Regular)
            dgvPrdData.Columns(9).HeaderText = "見積価"
            dgvPrdData.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvPrdData.Columns(9).HeaderCell.Style.Font = New System.Drawing.Font("ＭＳ ゴシック", 7, System.Drawing.FontStyle.Regular)
            dgvPrdData.Columns(10).HeaderText = "値引率"
            dgvPrdData.Columns(10).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvPrdData.Columns(10).HeaderCell.Style.Font = New System.Drawing.Font("ＭＳ ゴシック", 7, System.Drawing.FontStyle.Regular)
            dgvPrdData.Columns(11).HeaderText = "単位利益"
            dgvPrdData.Columns(11).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvPrdData.Columns(11).HeaderCell.Style.Font = New System.Drawing.Font("ＭＳ ゴシック", 7, System.Drawing.FontStyle.Regular)
            dgvPrdData.Columns(12).HeaderText = "販売会社"
            dgvPrdData.Columns(12).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvPrdData.Columns(12).HeaderCell.Style.Font = New System.Drawing.Font("ＭＳ ゴシック", 8, System.Drawing.FontStyle.Regular)
            dgvPrdData.Columns(13).HeaderText = "製造会社"
            dgvPrdData.Columns(13).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvPrdData.Columns(13).HeaderCell.Style.Font = New System.Drawing.Font("ＭＳ ゴシック", 8, System.Drawing.FontStyle.Regular)
            dgvPrdData.Columns(14).HeaderText = "落札卸"
            dgvPrdData.Columns(14).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvPrdData.Columns(14).HeaderCell.Style.Font = New System.Drawing.Font("ＭＳ ゴシック", 8, System.Drawing.FontStyle.Regular)

            'カラムの大きさ、色、その他の設定
            dgvPrdData.Columns(0).Visible() = False
            ' The JAN code and the calculation date stay in the bound table but are not shown in
            ' the grid.
            dgvPrdData.Columns(15).Visible() = False

            ' Widths are in pixels. The visible columns 1 to 14 add up to
            ' 30+210+210+120+100+40+40+50+50+40+40+100+100+90 = 1220, which fits inside the
            ' 1300-pixel client width set on load.
            dgvPrdData.Columns(0).Width = 20   'JANコード
            dgvPrdData.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgvPrdData.Columns(0).DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 8, System.Drawing.FontStyle.Regular)
            dgvPrdData.Columns(1).Width = 30  'GE
            dgvPrdData.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvPrdData.Columns(1).DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 8, System.Drawing.FontStyle.Regular)
            dgvPrdData.Columns(2).Width = 210   '品名
            dgvPrdData.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgvPrdData.Columns(2).DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 8, System.Drawing.FontStyle.Regular)
            dgvPrdData.Columns(3).Width = 210   '一般名
            dgvPrdData.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgvPrdData.Columns(3).DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 8, System.Drawing.FontStyle.Regular)
            dgvPrdData.Columns(4).Width = 120   '規格
            dgvPrdData.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgvPrdData.Columns(4).DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 7, System.Drawing.FontStyle.Regular)
            dgvPrdData.Columns(5).Width = 100   '包装
            dgvPrdData.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgvPrdData.Columns(5).DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 7, System.Drawing.FontStyle.Regular)
            dgvPrdData.Columns(6).Width = 40   '薬価
            dgvPrdData.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvPrdData.Columns(6).DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 7, System.Drawing.FontStyle.Regular)
            dgvPrdData.Columns(7).Width = 40   '包装数
            dgvPrdData.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvPrdData.Columns(7).DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 7, System.Drawing.FontStyle.Regular)
            dgvPrdData.Columns(8).Width = 50   '包装薬価
            dgvPrdData.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvPrdData.Columns(8).DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 7, System.Drawing.FontStyle.Regular)
            dgvPrdData.Columns(9).Width = 50   '見積価
            dgvPrdData.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvPrdData.Columns(9).DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 7, System.Drawing.FontStyle.Regular)
            dgvPrdData.Columns(10).Width = 40   '値引率
            dgvPrdData.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvPrdData.Columns(10).DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 7, System.Drawing.FontStyle.Regular)
            dgvPrdData.Columns(11).Width = 40   '単位利益
            dgvPrdData.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dgvPrdData.Columns(11).DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 7, System.Drawing.FontStyle.Regular)
            dgvPrdData.Columns(12).Width = 100   '販売会社
            dgvPrdData.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgvPrdData.Columns(12).DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 7, System.Drawing.FontStyle.Regular)
            dgvPrdData.Columns(13).Width = 100   '製造会社
            dgvPrdData.Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgvPrdData.Columns(13).DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 7, System.Drawing.FontStyle.Regular)
            dgvPrdData.Columns(14).Width = 90   '落札卸
            dgvPrdData.Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgvPrdData.Columns(14).DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 8, System.Drawing.FontStyle.Regular)


            'カラムの書式設定
            dgvPrdData.Columns(6).DefaultCellStyle.Format() = "#,0.0"
            ' Numeric formats for the price and ratio columns. '#,0.0' shows 1234.56 as 1,234.6,
            ' '#,0' shows 1234.5 as 1,235, '0.00' shows 0.1234 as 0.12, and '#,0.00' shows 1234.5
            ' as 1,234.50.
            dgvPrdData.Columns(7).DefaultCellStyle.Format() = "#,0"
            dgvPrdData.Columns(8).DefaultCellStyle.Format() = "#,0"
            dgvPrdData.Columns(9).DefaultCellStyle.Format() = "#,0"
            dgvPrdData.Columns(10).DefaultCellStyle.Format() = "0.00"
            dgvPrdData.Columns(11).DefaultCellStyle.Format() = "#,0.00"

            'カラムの読み込ませて、書く制限
            dgvPrdData.Columns(0).ReadOnly = True
            ' Columns 0 to 14 are set read-only, so the grid cannot change the values it displays;
            ' column 15 is hidden.
            dgvPrdData.Columns(1).ReadOnly = True
            dgvPrdData.Columns(2).ReadOnly = True
            dgvPrdData.Columns(3).ReadOnly = True
            dgvPrdData.Columns(4).ReadOnly = True
            dgvPrdData.Columns(5).ReadOnly = True
            dgvPrdData.Columns(6).ReadOnly = True
            dgvPrdData.Columns(7).ReadOnly = True
            dgvPrdData.Columns(8).ReadOnly = True
            dgvPrdData.Columns(9).ReadOnly = True
            dgvPrdData.Columns(10).ReadOnly = True
            dgvPrdData.Columns(11).ReadOnly = True
            dgvPrdData.Columns(12).ReadOnly = True
            dgvPrdData.Columns(13).ReadOnly = True
            dgvPrdData.Columns(14).ReadOnly = True


            ' When there are results, the warning is hidden and the date label is shown. The loop
            ' overwrites the label on every row, so it ends with the CalcedDate of the last row in
            ' sort order.
            If AccessDs.Tables(0).Rows.Count > 0 Then
                lblCaution.Visible = False
                lblCreatedDate.Visible = True
                For Each p As DataRow In AccessDs.Tables(0).Rows
                    lblCreatedDate.Text = "集計年月日： " & p("CalcedDate")
                Next
            Else
                ' With no rows, the warning asks for a shorter key: each extra keyword is AND-ed
                ' in, so it can only narrow the match.
                lblCaution.Visible = True
                lblCaution.Text = "ヒットしません。検索キーを短くする等してください。"
                lblCreatedDate.Visible = False
            End If

            '解放
            AccessDs.Dispose()
            Ad.Dispose()
            Cn02.Close()

        Catch ex As Exception
            ' Any failure here ends the program at once with one message. That includes no sort
            ' button being checked, a locked or missing file, or a provider error.
            MsgBox("データベースエラーです。プログラム継続できません")
            End
        End Try
    End Sub

    ''' <summary>
    ''' Runs for each cell as it is formatted for display. A GEFlag cell holding 'NP' or 'NPC' tints
    ''' its row from GEFlag across the next 13 columns, indices 1 to 14, the last visible column.
    ''' Other values and DBNull keep the default colours. The +13 reach depends on GEFlag staying at
    ''' index 1 of the 16 columns.
    ''' </summary>
    Private Sub dgvPrdData_CellFormatting(ByVal sender As Object,
       ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) _
       Handles dgvPrdData.CellFormatting

        Dim dgv As DataGridView = DirectCast(sender, DataGridView)
        If dgv.Columns(e.ColumnIndex).Name = "GEFlag" Then
            If Not IsDBNull(e.Value) Then
                ' DBNull has already been excluded above, so CStr gets a real value; the
                ' comparison that follows is case-sensitive and exact.
                Dim str As String = CStr(e.Value)
                If str = "NP" Then
                    'セルの背景色を変える
                    e.CellStyle.BackColor = Color.LightGreen
                    ' The GEFlag cell is coloured through e.CellStyle for this formatting pass.
                    ' The neighbouring cells get their own Style set, which stays on those cells
                    ' afterwards.
                    dgv.Item(e.ColumnIndex + 1, e.RowIndex).Style.BackColor = Color.LightGreen
                    dgv.Item(e.ColumnIndex + 2, e.RowIndex).Style.BackColor = Color.LightGreen
                    dgv.Item(e.ColumnIndex + 3, e.RowIndex).Style.BackColor = Color.LightGreen
                    dgv.Item(e.ColumnIndex + 4, e.RowIndex).Style.BackColor = Color.LightGreen
                    dgv.Item(e.ColumnIndex + 5, e.RowIndex).Style.BackColor = Color.LightGreen
                    dgv.Item(e.ColumnIndex + 6, e.RowIndex).Style.BackColor = Color.LightGreen
                    dgv.Item(e.ColumnIndex + 7, e.RowIndex).Style.BackColor = Color.LightGreen
                    dgv.Item(e.ColumnIndex + 8, e.RowIndex).Style.BackColor = Color.LightGreen
                    dgv.Item(e.ColumnIndex + 9, e.RowIndex).Style.BackColor = Color.LightGreen
                    dgv.Item(e.ColumnIndex + 10, e.RowIndex).Style.BackColor = Color.LightGreen
                    dgv.Item(e.ColumnIndex + 11, e.RowIndex).Style.BackColor = Color.LightGreen
                    dgv.Item(e.ColumnIndex + 12, e.RowIndex).Style.BackColor = Color.LightGreen
                    dgv.Item(e.ColumnIndex + 13, e.RowIndex).Style.BackColor = Color.LightGreen
                ElseIf str = "NPC" Then
                    'セルの背景色を変える
                    e.CellStyle.BackColor = Color.LightPink
                    ' Same 13-column span as the NP case, in pink.
                    dgv.Item(e.ColumnIndex + 1, e.RowIndex).Style.BackColor = Color.LightPink
                    dgv.Item(e.ColumnIndex + 2, e.RowIndex).Style.BackColor = Color.LightPink
                    dgv.Item(e.ColumnIndex + 3, e.RowIndex).Style.BackColor = Color.LightPink
                    dgv.Item(e.ColumnIndex + 4, e.RowIndex).Style.BackColor = Color.LightPink
                    dgv.Item(e.ColumnIndex + 5, e.RowIndex).Style.BackColor = Color.LightPink
                    dgv.Item(e.ColumnIndex + 6, e.RowIndex).Style.BackColor = Color.LightPink
                    dgv.Item(e.ColumnIndex + 7, e.RowIndex).Style.BackColor = Color.LightPink
                    dgv.Item(e.ColumnIndex + 8, e.RowIndex).Style.BackColor = Color.LightPink
                    dgv.Item(e.ColumnIndex + 9, e.RowIndex).Style.BackColor = Color.LightPink
                    dgv.Item(e.ColumnIndex + 10, e.RowIndex).Style.BackColor = Color.LightPink
                    dgv.Item(e.ColumnIndex + 11, e.RowIndex).Style.BackColor = Color.LightPink
                    dgv.Item(e.ColumnIndex + 12, e.RowIndex).Style.BackColor = Color.LightPink
                    dgv.Item(e.ColumnIndex + 13, e.RowIndex).Style.BackColor = Color.LightPink
                End If
            End If
        End If
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        Dim pro As System.Diagnostics.Process
        ' The help PDF's relative path is handed to HelpStart.
        pro = HelpStart(".\Help\H00.pdf")
    End Sub
End Class
