' Lets the user search ProductMaster by Code_Book text and mark products for estimates, storing
' each per-product choice as a 'U' row in InputedCode. MitFlagSet rebuilds ProductMaster.Mit_Flag
' from InputedCode when the form loads, after a choice changes and after the clear button, while
' DataDisp runs the search and lays out the grid. An edit in the grid's second column goes from
' the dirty-state commit to CellValueChanged and then to MitListEdit, which rewrites the 'U' row
' and reruns MitFlagSet. Every database step opens its own connection to the same Access file and
' closes it before returning, so no connection is kept between calls.
Imports System.Data.OleDb
Public Class ProductMaintenance
    Private Sub ProductMaintenance_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.ClientSize = New System.Drawing.Size(1130, 610)
        lblExplanation.Text = ""
        ' The label text is compared literally, so search stays disabled only while StartPage
        ' shows exactly this "not loaded" wording; any other text enables it.
        If StartPage.lblJanDataDate.Text = "読込まれていません。" Then
            lblCaution.Visible = True
            btnSearch.Enabled = False
        Else
            lblCaution.Visible = False
            btnSearch.Enabled = True
        End If
        ' Flags are rebuilt on every open, so the grid shows marks derived from the current
        ' InputedCode rows.
        MitFlagSet()
    End Sub
    ''' <summary>
    ''' Recomputes Mit_Flag for every product in three ordered updates: clear all, apply 'F' rows,
    ''' then apply 'U' rows.
    ''' </summary>
    Private Sub MitFlagSet()
        Dim MyConn As OleDbConnection
        Dim MyCmd As System.Data.OleDb.OleDbCommand
        Dim MyDataSet As New DataSet
        Dim MyOleDbD As New OleDbDataAdapter


        MyConn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        MyConn.Open()
        MyCmd = MyConn.CreateCommand()
        ' Starting from 0 means a product with no matching InputedCode row ends up unmarked.
        MyCmd.CommandText = "UPDATE ProductMaster SET ProductMaster.Mit_Flag = 0;"
        MyCmd.ExecuteNonQuery()

        ' 'F' rows are joined on NHI_Code and copy their Check_Flag into the product.
        MyCmd.CommandText = "UPDATE ProductMaster INNER JOIN InputedCode ON ProductMaster.NHI_Code = InputedCode.CodeNo SET ProductMaster.Mit_Flag = [InputedCode]![Check_Flag] WHERE (((InputedCode.Code_Flag)='F'));"
        MyCmd.ExecuteNonQuery()
        ' 'U' rows run second and join on HOT_Code, so when an 'F' row and a 'U' row both hit one
        ' product, the 'U' Check_Flag is the one that remains.
        MyCmd.CommandText = "UPDATE InputedCode INNER JOIN ProductMaster ON InputedCode.CodeNo = ProductMaster.HOT_Code SET ProductMaster.Mit_Flag = [InputedCode]![Check_Flag] WHERE (((InputedCode.Code_Flag)='U'));"
        MyCmd.ExecuteNonQuery()

        MyCmd.Dispose()
        MyDataSet.Dispose()
        MyOleDbD.Dispose()
        MyConn.Close()
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click

        Dim pjsProcess As System.Diagnostics.Process
        ' The help PDF path is relative, so it resolves against the process's current working
        ' directory.
        pjsProcess = HelpStart(".\Help\H10.pdf")
    End Sub

    ''' <summary>
    ''' Each MouseHover handler puts a hint for its button in lblExplanation, and the matching
    ''' MouseLeave handler empties it again.
    ''' </summary>
    Private Sub btnHelp_MouseHover(sender As Object, e As EventArgs) Handles btnHelp.MouseHover
        lblExplanation.Text = "このページのヘルプを表示します。"
    End Sub

    Private Sub btnHelp_MouseLeave(sender As Object, e As EventArgs) Handles btnHelp.MouseLeave
        lblExplanation.Text = ""
    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        ' Search text, grid, caution label and search button are reset before the form closes.
        txtProduct.Text = ""
        dgvData.DataSource = Nothing
        lblCaution.Visible = False
        btnSearch.Enabled = True

        '　このページを閉じて戻る。
        Me.Close()
    End Sub

    Private Sub btnBack_MouseHover(sender As Object, e As EventArgs) Handles btnBack.MouseHover
        lblExplanation.Text = "ページをクローズします。"
    End Sub

    Private Sub btnBack_MouseLeave(sender As Object, e As EventArgs) Handles btnBack.MouseLeave
        lblExplanation.Text = ""
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        DataDisp()
    End Sub

    Private Sub btnSearch_MouseHover(sender As Object, e As EventArgs) Handles btnSearch.MouseHover
        lblExplanation.Text = "品目を検索実行します"
    End Sub

    Private Sub btnSearch_MouseLeave(sender As Object, e As EventArgs) Handles btnSearch.MouseLeave
        lblExplanation.Text = ""
    End Sub

    Private Sub btnMaintenanceDel_Click(sender As Object, e As EventArgs) Handles btnMaintenanceDel.Click
        ' Answering No leaves InputedCode untouched; only Yes goes on to the delete.
        If MsgBox("個別設定の見積品情報をクリアしてよろしいですか？", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim MyConn As OleDbConnection
        Dim MyCmd As System.Data.OleDb.OleDbCommand
        Dim MyDataSet As New DataSet
        Dim MyOleDbD As New OleDbDataAdapter
        Dim OCMsg3 As String = ""


        MyConn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        MyConn.Open()
        MyCmd = MyConn.CreateCommand()
        ' Removes every per-product 'U' choice at once; 'F' rows are kept and still feed
        ' MitFlagSet.
        MyCmd.CommandText = "DELETE FROM(InputedCode) WHERE (((InputedCode.Code_Flag)='U'));"
        MyCmd.ExecuteNonQuery()
        MyCmd.Dispose()
        MyDataSet.Dispose()
        MyOleDbD.Dispose()
        MyConn.Close()

        ' Flags are rebuilt before DataDisp so the refreshed grid, which reruns the current
        ' txtProduct search, already shows the cleared marks.
        MitFlagSet()
        DataDisp()
        MsgBox("個別設定の見積品情報をクリアしました。")

    End Sub

    Private Sub btnMaintenanceDel_MouseHover(sender As Object, e As EventArgs) Handles btnMaintenanceDel.MouseHover
        lblExplanation.Text = "個別設定した見積品目情報をクリアします。"
    End Sub

    Private Sub btnMaintenanceDel_MouseLeave(sender As Object, e As EventArgs) Handles btnMaintenanceDel.MouseLeave
        lblExplanation.Text = ""
    End Sub

    ''' <summary>
    ''' Queries ProductMaster with a LIKE on Code_Book and binds the result to dgvData, then sets
    ''' headers, widths, alignment, formats and read-only state by column index.
    ''' </summary>
    Private Sub DataDisp()
        Dim MyConn As OleDbConnection
        Dim MyCmd As System.Data.OleDb.OleDbCommand
        Dim MyDataSet As New DataSet
        Dim MyOleDbD As New OleDbDataAdapter
        Dim SQLtext As String
        MyConn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        MyConn.Open()
        MyCmd = MyConn.CreateCommand()

        ' Text containing a space is split at the first space and both parts must match. For "ab
        ' cd", InStr gives 3, LeftStr is Mid(1, 2) = "ab" and RightStr is Mid(4, 5 - 3) = "cd".
        If InStr(txtProduct.Text, " ") > 0 Then
            Dim LeftStr As String = ""
            Dim RightStr As String = ""
            LeftStr = Mid(txtProduct.Text, 1, InStr(txtProduct.Text, " ") - 1)
            RightStr = Mid(txtProduct.Text, InStr(txtProduct.Text, " ") + 1, Len(txtProduct.Text) - InStr(txtProduct.Text, " "))
            SQLtext = "SELECT ProductMaster.HOT_Code, ProductMaster.Mit_Flag, ProductMaster.Sales_Name, ProductMaster.Distribution_Company, ProductMaster.Comp_Name, ProductMaster.Package, ProductMaster.Pac_TotalNo, ProductMaster.NHI, ProductMaster.TT_NHI FROM(ProductMaster) " & _
            "WHERE(((ProductMaster.Code_Book) like ?) And ((ProductMaster.Code_Book) like ?)) " & _
            "ORDER BY ProductMaster.Sales_Name, ProductMaster.Distribution_Company, ProductMaster.Pac_TotalNo;"
            ' OleDb binds the ? markers by position, so these two parameters must be added in the
            ' same order as the LIKE clauses. Through OLE DB, Access uses % as its wildcard.
            MyCmd.Parameters.AddWithValue("@LeftStr", "%" & LeftStr & "%")
            MyCmd.Parameters.AddWithValue("@RightStr", "%" & RightStr & "%")
        Else
            SQLtext = "SELECT ProductMaster.HOT_Code, ProductMaster.Mit_Flag, ProductMaster.Sales_Name, ProductMaster.Distribution_Company, ProductMaster.Comp_Name, ProductMaster.Package, ProductMaster.Pac_TotalNo, ProductMaster.NHI, ProductMaster.TT_NHI " & _
                                "FROM(ProductMaster) " & _
                                "WHERE(((ProductMaster.Code_Book) like ?)) " & _
                                "ORDER BY ProductMaster.Sales_Name, ProductMaster.Distribution_Company, ProductMaster.Pac_TotalNo;"
            ' An empty search box gives "%%", which matches every row whose Code_Book is not Null.
            MyCmd.Parameters.AddWithValue("@Product", "%" & txtProduct.Text & "%")
        End If

        MyCmd.CommandText = SQLtext
        MyOleDbD = New OleDbDataAdapter(MyCmd)
        MyOleDbD.Fill(MyDataSet, "NewTBL")
        ' With no hits the grid is still bound, showing an empty table, and the red "did not hit"
        ' notice is shown instead.
        If MyDataSet.Tables(0).Rows.Count > 0 Then
            lblHitCaution.Visible = False
            lblHitCaution.Text = ""
        Else
            lblHitCaution.Visible = True
            lblHitCaution.ForeColor = System.Drawing.Color.Red
            lblHitCaution.Text = "Hitしませんでした。"
        End If

        ' The fixed column indexes below follow the SELECT list order, so adding or reordering
        ' selected fields shifts every index used here and in CellValueChanged.
        dgvData.DataSource = MyDataSet.Tables("NewTBL")
        dgvData.RowHeadersVisible = False
        dgvData.Columns(0).HeaderText = "HOT"
        dgvData.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvData.Columns(0).HeaderCell.Style.Font = New System.Drawing.Font("ＭＳ ゴシック", 7, System.Drawing.FontStyle.Regular)
        dgvData.Columns(1).HeaderText = "見積"
        dgvData.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvData.Columns(1).HeaderCell.Style.Font = New System.Drawing.Font("ＭＳ ゴシック", 7, System.Drawing.FontStyle.Regular)
        dgvData.Columns(2).HeaderText = "製品名"
        dgvData.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvData.Columns(2).HeaderCell.Style.Font = New System.Drawing.Font("ＭＳ ゴシック", 7, System.Drawing.FontStyle.Regular)
        dgvData.Columns(3).HeaderText = "販売会社"
        dgvData.Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvData.Columns(3).HeaderCell.Style.Font = New System.Drawing.Font("ＭＳ ゴシック", 7, System.Drawing.FontStyle.Regular)
        dgvData.Columns(4).HeaderText = "一般名"
        dgvData.Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvData.Columns(4).HeaderCell.Style.Font = New System.Drawing.Font("ＭＳ ゴシック", 7, System.Drawing.FontStyle.Regular)
        dgvData.Columns(5).HeaderText = "包装形態"
        dgvData.Columns(5).HeaderCell.Style.Font = New System.Drawing.Font("ＭＳ ゴシック", 7, System.Drawing.FontStyle.Regular)
        dgvData.Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        dgvData.Columns(6).HeaderText = "数量"
        dgvData.Columns(6).HeaderCell.Style.Font = New System.Drawing.Font("ＭＳ ゴシック", 7, System.Drawing.FontStyle.Regular)
        dgvData.Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvData.Columns(7).HeaderText = "薬価"
        dgvData.Columns(7).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvData.Columns(7).HeaderCell.Style.Font = New System.Drawing.Font("ＭＳ ゴシック", 7, System.Drawing.FontStyle.Regular)
        dgvData.Columns(8).HeaderText = "包装薬価"
        dgvData.Columns(8).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvData.Columns(8).HeaderCell.Style.Font = New System.Drawing.Font("ＭＳ ゴシック", 7, System.Drawing.FontStyle.Regular)

        dgvData.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvData.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvData.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgvData.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgvData.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgvData.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' HOT_Code is hidden but stays bound, because CellValueChanged reads the product key from
        ' Cells(0).
        dgvData.Columns(0).Visible = False
        dgvData.AllowUserToAddRows = False
        dgvData.Columns(0).Width = 100
        dgvData.Columns(1).Width = 60
        dgvData.Columns(2).Width = 300
        dgvData.Columns(3).Width = 150
        dgvData.Columns(4).Width = 210
        dgvData.Columns(5).Width = 120
        dgvData.Columns(6).Width = 70
        dgvData.Columns(7).Width = 70
        dgvData.Columns(8).Width = 70

        ' Column 1, Mit_Flag, is the only column left editable; it is the estimate mark the user
        ' changes.
        dgvData.Columns(0).ReadOnly = True
        dgvData.Columns(2).ReadOnly = True
        dgvData.Columns(3).ReadOnly = True
        dgvData.Columns(4).ReadOnly = True
        dgvData.Columns(5).ReadOnly = True
        dgvData.Columns(6).ReadOnly = True
        dgvData.Columns(7).ReadOnly = True
        dgvData.Columns(8).ReadOnly = True

        ' With the "###,###" pattern a zero quantity or package price shows as an empty cell
        ' rather than 0.
        dgvData.Columns(6).DefaultCellStyle.Format = "###,###"
        dgvData.Columns(7).DefaultCellStyle.Format = "###,###.0"
        dgvData.Columns(8).DefaultCellStyle.Format = "###,###"



        MyCmd.Dispose()
        MyDataSet.Dispose()
        MyOleDbD.Dispose()
        MyConn.Close()
    End Sub

    Private Sub dgvdata_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgvData.CellValueChanged
        ' Only changes to the Mit_Flag column in a data row are saved; the header row has RowIndex
        ' -1.
        If e.ColumnIndex = 1 AndAlso e.RowIndex >= 0 Then
            MitListEdit(dgvData.Rows(e.RowIndex).Cells(0).Value.ToString() _
                , CInt(dgvData.Rows(e.RowIndex).Cells(1).Value))
        End If
    End Sub
    Private Sub dgvData_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles dgvData.CurrentCellDirtyStateChanged
        ' Committing as soon as the cell becomes dirty makes CellValueChanged fire right after the
        ' change, instead of waiting until the user leaves the cell.
        If dgvData.CurrentCellAddress.X = 1 AndAlso dgvData.IsCurrentCellDirty Then
            dgvData.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' Delete then insert keeps at most one 'U' row per HOT code and leaves 'F' rows alone.
    ''' ProductMaster.Mit_Flag is then recomputed by MitFlagSet, so the choice reaches the search and CreateFiles at once.
    ''' </summary>
    Private Sub MitListEdit(HotC As String, EstVal As Integer)

        Dim MyConn As OleDbConnection
        Dim MyCmd As System.Data.OleDb.OleDbCommand
        Dim MyDataSet As New DataSet
        Dim MyOleDbD As New OleDbDataAdapter


        Dim mysqlstr As String = ""
        MyConn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        MyConn.Open()
        MyCmd = MyConn.CreateCommand()
        MyCmd = MyConn.CreateCommand()
        ' Only the 'U' row for this code is removed, so repeated edits of one product replace its
        ' choice rather than add more rows.
        MyCmd.CommandText = "DELETE FROM(InputedCode) WHERE (InputedCode.CodeNo = ? and Code_Flag = 'U' );"
        MyCmd.Parameters.AddWithValue("@HotC", HotC)
        MyCmd.ExecuteNonQuery()
        ' The ? here binds to the @HotC parameter still attached to the command, so the inserted
        ' CodeNo is the same HOT code that was just deleted.
        MyCmd.CommandText = "INSERT INTO InputedCode (CodeNo, Check_Flag, Code_Flag )Values (?, " & EstVal & ", 'U');"
        MyCmd.ExecuteNonQuery()

        MyDataSet.Dispose()
        MyOleDbD.Dispose()
        MyConn.Close()
        ' MitFlagSet opens its own connection, so it runs only after this one has closed.
        MitFlagSet()
    End Sub
End Class
