' Searches the saved estimate results of one saved calculation chosen on the PastEst form, shows
' them in a grid and can write the same rows to an Excel workbook. DataDisp and ExcelOut each read
' the selected code and date label from PastEst and call WSNameGet, which loads up to ten WSName
' values into the shared CodeName slots and CodeCount. Each then runs the same filtered
' SaveEstimateCalc query. DataDisp binds the rows to dgvData with two inserted header rows and
' hides unused three-column blocks, and dgvData_CellFormatting tints cells by GE flag and rank.
' ExcelOut builds a matching sheet through Excel automation, saves it under FilePathEX and
' releases the COM objects.
Imports Microsoft.Office.Interop

''' <summary>
''' Both DataDisp and ExcelOut re-read the PastEst selection on every call, so a change made there
''' takes effect at the next search or export without reopening this form.
''' </summary>
Public Class PastEstDet
    'Excel操作用
    Dim xlsApp As Excel.Application    'Excelアプリケーション
    ''' <summary>
    ''' These Excel references are set and released only inside ExcelOut. Each export starts a fresh
    ''' Excel instance with a new workbook and sheet, and a successful run releases all of them with
    ''' ReleaseComObject.
    ''' </summary>
    Dim xlsBook As Excel.Workbook      'Excelブック
    Dim xlsSheet As Excel.Worksheet    'Excelシート

    ''' <summary>
    ''' Set to the current sheet row on each pass of the export loop, then capped to the progress
    ''' bar maximum before it is shown.
    ''' </summary>
    Dim PgbCounter As Integer = 0

    ''' <summary>
    ''' Number of WSName rows found by the last WSNameGet call, kept between 0 and 10 by the slot
    ''' arrays. It decides how many three-column price blocks are shown in the grid and written to
    ''' Excel. WSNameGet also uses it as its loop counter, so it only holds a count after that
    ''' method returns.
    ''' </summary>
    Dim CodeCount As Integer = 0
    ''' <summary>
    ''' CodeData and CodeName are filled from index 1, and index 0 is never written. Slot k holds
    ''' the k-th WSCode in ascending WSCode order, and its name is placed above price block k in
    ''' both the grid and the sheet.
    ''' </summary>
    Dim CodeData(10) As String
    Dim CodeName(10) As String

    ''' <summary>
    ''' Date label text copied from PastEst. It appears in the grid title and in the sheet's second
    ''' row. The saved file name uses only characters 1–4, 6–7 and 9–10 of it.
    ''' </summary>
    Dim DataGuide As String = ""

    ''' <summary>
    ''' Code of the selected saved calculation. WSNameGet binds it unchanged, while the
    ''' SaveEstimateCalc query binds it with a trailing space appended, so the stored codes in the
    ''' two tables must follow those two forms.
    ''' </summary>
    Dim SaveCode As String = ""

    ''' <summary>
    ''' Output folder for the export. SaveAs adds a backslash and the built file name, so this value
    ''' is kept without a trailing separator.
    ''' </summary>
    Dim FilePathEX As String = "c:\Mitumori2\集計結果"

    ''' <summary>
    ''' Fixes the client area size when the form loads. It also blanks the hint label that the
    ''' MouseHover handlers fill later.
    ''' </summary>
    Private Sub PastEstDet_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.ClientSize = New System.Drawing.Size(1130, 610)
        lblExplanation.Text = ""
    End Sub

    ''' <summary>
    ''' Loads the WSName/WSCode pairs for the current SaveCode into CodeName and CodeData, sorted by
    ''' WSCode, and sets CodeCount to the number found. Callers must set SaveCode first and call
    ''' this before they label or hide the price blocks.
    ''' </summary>
    Private Sub WSNameGet()
        Dim con As OleDb.OleDbConnection
        Dim cmd As OleDb.OleDbCommand
        Dim da1 As OleDb.OleDbDataAdapter
        Dim sql As String
        Dim ds1 As DataSet = New DataSet

        da1 = New OleDb.OleDbDataAdapter

        Dim dammy_m1 As String = ""
        Dim dammy_m2 As String = ""
        sql = ""

        'DBに接続
        con = New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        con.Open()
        cmd = con.CreateCommand

        ' Clears slots 1 to 10. Without this, names from an earlier selection with more blocks
        ' would survive into a selection with fewer.
        For CodeCount = 1 To 10
            CodeData(CodeCount) = ""
            CodeName(CodeCount) = ""
        Next

        ' The For loop above leaves CodeCount at 11, so it is reset here before being used as the
        ' running count of fetched rows.
        CodeCount = 0

        ' The ? placeholder is positional under OLE DB. The single parameter added below fills it
        ' whatever its @SaveCode name says.
        sql = "SELECT SaveWSNameRep.WSNameRep AS WSName, SaveWSNameRep.WSCode FROM(SaveWSNameRep) " & _
              "WHERE (((SaveWSNameRep.SaveCode)=?)) " & _
              "ORDER BY SaveWSNameRep.WSCode;"

        da1 = New OleDb.OleDbDataAdapter(sql, con)
        da1.SelectCommand.Parameters.AddWithValue("@SaveCode", SaveCode)

        'データセットにデータを格納
        da1.Fill(ds1, "NewTBL")

        ' Each row advances CodeCount by one before storing, so after the loop CodeCount equals
        ' the row count and slots 1 through CodeCount are filled. With no rows, CodeCount stays 0
        ' and every slot stays an empty string.
        If ds1.Tables(0).Rows.Count > 0 Then
            For Each dr As DataRow In ds1.Tables(0).Rows
                CodeCount = CodeCount + 1
                CodeData(CodeCount) = dr.Item("WSCode")
                CodeName(CodeCount) = dr.Item("WSName")
            Next
        End If

        ' The connection is closed here, so each caller opens its own separate connection for the
        ' result query that follows.
        cmd.Dispose()
        ds1.Dispose()
        da1.Dispose()
        con.Close()
    End Sub

    ''' <summary>
    ''' Runs the search for the current PastEst selection and the text in txtProduct, then binds and
    ''' lays out dgvData. The grid gets two header rows, eleven product columns and up to ten price
    ''' blocks.
    ''' </summary>
    Private Sub DataDisp()

        ' Each of the five checks copies the code and date label of the matching PastEst row. If
        ' none is checked, SaveCode and DataGuide keep the values from the previous search or
        ' export.
        If PastEst.rbnCalcDate_01.Checked = True Then
            SaveCode = PastEst.lblCalcCode_1.Text
            DataGuide = PastEst.lblCalcDate_1.Text
        End If

        If PastEst.rbnCalcDate_02.Checked = True Then
            SaveCode = PastEst.lblCalcCode_2.Text
            DataGuide = PastEst.lblCalcDate_2.Text
        End If

        If PastEst.rbnCalcDate_03.Checked = True Then
            SaveCode = PastEst.lblCalcCode_3.Text
            DataGuide = PastEst.lblCalcDate_3.Text
        End If

        If PastEst.rbnCalcDate_04.Checked = True Then
            SaveCode = PastEst.lblCalcCode_4.Text
            DataGuide = PastEst.lblCalcDate_4.Text
        End If

        If PastEst.rbnCalcDate_05.Checked = True Then
            SaveCode = PastEst.lblCalcCode_5.Text
            DataGuide = PastEst.lblCalcDate_5.Text
        End If

        ' This call must come before the grid is built. The row 0 block names and the column
        ' hiding further down both read the CodeName and CodeCount it loads.
        Call WSNameGet()

        Dim con As OleDb.OleDbConnection
        Dim cmd As OleDb.OleDbCommand
        Dim da1 As OleDb.OleDbDataAdapter
        Dim sql As String
        Dim ds1 As DataSet = New DataSet

        da1 = New OleDb.OleDbDataAdapter

        Dim dammy_m1 As String = ""
        Dim dammy_m2 As String = ""
        sql = ""

        'DBに接続
        con = New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        con.Open()
        cmd = con.CreateCommand

        ' Access Format turns the numeric columns into text for display. A Ratio_01 of 0.1234 is
        ' multiplied by 100 and shown as 12.34, and a Pac_TotalNo of 1200 becomes 1,200. The
        ' eleven product columns come first, then ten EstPrice/Ratio/Rank triples, giving grid
        ' columns 0–10 and 11–40.
        sql = "SELECT SaveEstimateCalc.JAN_Code, SaveEstimateCalc.GEFlag, SaveEstimateCalc.Sales_Name, " & _
              "SaveEstimateCalc.Comp_Name, SaveEstimateCalc.Distribution_Company, SaveEstimateCalc.Manufacture_Company, " & _
              "SaveEstimateCalc.Standard, SaveEstimateCalc.Package, " & _
              "Format(SaveEstimateCalc.Pac_TotalNo, '#,##0') as Pac_TTNo, " & _
              "Format(SaveEstimateCalc.NHI, '#,#.00') as NHI, " & _
              "Format(SaveEstimateCalc.TTNHI, '#,##0') as TTNHI, " & _
              "Format(SaveEstimateCalc.EstPrice_01, '#,##0') as EstPrice_01, " & _
              "Format(SaveEstimateCalc.Ratio_01 * 100,'0.00') as Ratio_01, " & _
              "Format(SaveEstimateCalc.Rank_01, '##') as Rank_01, " & _
              "Format(SaveEstimateCalc.EstPrice_02, '#,##0') as EstPrice_02, " & _
              "Format(SaveEstimateCalc.Ratio_02 * 100,'0.00') as Ratio_02, " & _
              "Format(SaveEstimateCalc.Rank_02, '##') as Rank_02, " & _
              "Format(SaveEstimateCalc.EstPrice_03, '#,##0') as EstPrice_03, " & _
              "Format(SaveEstimateCalc.Ratio_03 * 100,'0.00') as Ratio_03, " & _
              "Format(SaveEstimateCalc.Rank_03, '##') as Rank_03, " & _
              "Format(SaveEstimateCalc.EstPrice_04, '#,##0') as EstPrice_04, " & _
              "Format(SaveEstimateCalc.Ratio_04 * 100,'0.00') as Ratio_04, " & _
              "Format(SaveEstimateCalc.Rank_04, '##') as Rank_04, " & _
              "Format(SaveEstimateCalc.EstPrice_05, '#,##0') as EstPrice_05, " & _
              "Format(SaveEstimateCalc.Ratio_05 * 100,'0.00') as Ratio_05, " & _
              "Format(SaveEstimateCalc.Rank_05, '##') as Rank_05, " & _
              "Format(SaveEstimateCalc.EstPrice_06, '#,##0') as EstPrice_06, " & _
              "Format(SaveEstimateCalc.Ratio_06 * 100,'0.00') as Ratio_06, " & _
              "Format(SaveEstimateCalc.Rank_06, '##') as Rank_06, " & _
              "Format(SaveEstimateCalc.EstPrice_07, '#,##0') as EstPrice_07, " & _
              "Format(SaveEstimateCalc.Ratio_07 * 100,'0.00') as Ratio_07, " & _
              "Format(SaveEstimateCalc.Rank_07, '##') as Rank_07, " & _
              "Format(SaveEstimateCalc.EstPrice_08, '#,##0') as EstPrice_08, " & _
              "Format(SaveEstimateCalc.Ratio_08 * 100,'0.00') as Ratio_08, " & _
              "Format(SaveEstimateCalc.Rank_08, '##') as Rank_08, " & _
              "Format(SaveEstimateCalc.EstPrice_09, '#,##0') as EstPrice_09, " & _
              "Format(SaveEstimateCalc.Ratio_09 * 100,'0.00') as Ratio_09, " & _
              "Format(SaveEstimateCalc.Rank_09, '##') as Rank_09, " & _
              "Format(SaveEstimateCalc.EstPrice_10, '#,##0') as EstPrice_10, " & _
              "Format(SaveEstimateCalc.Ratio_10 * 100,'0.00') as Ratio_10, " & _
              "Format(SaveEstimateCalc.Rank_10, '##') as Rank_10 " & _
              "FROM(SaveEstimateCalc) "

        ' The search text is split at its first space into two words, and CodeBook must contain
        ' both. For "ab cd", InStr gives 3, so dammy_m1 is Mid(1, 2) = "ab" and dammy_m2 is Mid(4,
        ' 5 − 3) = "cd". Anything after a second space stays in dammy_m2, spaces included, and is
        ' matched as one piece.
        If InStr(txtProduct.Text, " ") > 0 Then
            dammy_m1 = Mid(txtProduct.Text, 1, InStr(txtProduct.Text, " ") - 1)
            dammy_m2 = Mid(txtProduct.Text, InStr(txtProduct.Text, " ") + 1, Len(txtProduct.Text) - InStr(txtProduct.Text, " "))

            ' The three sort buttons share one filter. They differ only in the first ORDER BY key
            ' (Sales_Name, Comp_Name or Distribution_Company), followed by Standard and
            ' Pac_TotalNo in every case.
            If rbnName.Checked = True Then
                sql = sql & "WHERE (((SaveEstimateCalc.SaveCode)=?) AND " & _
                            "((SaveEstimateCalc.CodeBook) Like '%' & ? & '%' And " & _
                            "(SaveEstimateCalc.CodeBook) Like '%' & ? & '%')) " & _
                            "ORDER BY SaveEstimateCalc.Sales_Name, SaveEstimateCalc.Standard, SaveEstimateCalc.Pac_TotalNo;"
            ElseIf rbnCompaund.Checked = True Then
                sql = sql & "WHERE (((SaveEstimateCalc.SaveCode)=?) AND " & _
                            "((SaveEstimateCalc.CodeBook) Like '%' & ? & '%' And " & _
                            "(SaveEstimateCalc.CodeBook) Like '%' & ? & '%')) " & _
                            "ORDER BY SaveEstimateCalc.Comp_Name, SaveEstimateCalc.Standard, SaveEstimateCalc.Pac_TotalNo;"
            ElseIf rbnDisCom.Checked = True Then
                sql = sql & "WHERE (((SaveEstimateCalc.SaveCode)=?) AND " & _
                            "((SaveEstimateCalc.CodeBook) Like '%' & ? & '%' And " & _
                            "(SaveEstimateCalc.CodeBook) Like '%' & ? & '%')) " & _
                            "ORDER BY SaveEstimateCalc.Distribution_Company, SaveEstimateCalc.Standard, SaveEstimateCalc.Pac_TotalNo;"
            End If

        Else
            ' Without a space, the whole text is one word. An empty box gives '%' & '' & '%',
            ' which matches every row whose CodeBook is not null.
            dammy_m1 = txtProduct.Text

            If rbnName.Checked = True Then
                sql = sql & "WHERE (((SaveEstimateCalc.SaveCode)=?) AND " & _
                            "((SaveEstimateCalc.CodeBook) Like '%' & ? & '%')) " & _
                            "ORDER BY SaveEstimateCalc.Sales_Name, SaveEstimateCalc.Standard, SaveEstimateCalc.Pac_TotalNo;"
            ElseIf rbnCompaund.Checked = True Then
                sql = sql & "WHERE (((SaveEstimateCalc.SaveCode)=?) AND " & _
                            "((SaveEstimateCalc.CodeBook) Like '%' & ? & '%')) " & _
                            "ORDER BY SaveEstimateCalc.Comp_Name, SaveEstimateCalc.Standard, SaveEstimateCalc.Pac_TotalNo;"
            ElseIf rbnDisCom.Checked = True Then
                sql = sql & "WHERE (((SaveEstimateCalc.SaveCode)=?) AND " & _
                            "((SaveEstimateCalc.CodeBook) Like '%' & ? & '%')) " & _
                            "ORDER BY SaveEstimateCalc.Distribution_Company, SaveEstimateCalc.Standard, SaveEstimateCalc.Pac_TotalNo;"
            End If
        End If

        ' Parameters are bound in the order the ? marks appear: SaveCode first, then one or two
        ' words. The second word is added under the same InStr test that chose the SQL with two
        ' LIKE placeholders, so the counts always agree.
        da1 = New OleDb.OleDbDataAdapter(sql, con)
        da1.SelectCommand.Parameters.AddWithValue("@SaveCode", SaveCode & " ")
        da1.SelectCommand.Parameters.AddWithValue("@Word1", dammy_m1)
        If InStr(txtProduct.Text, " ") > 0 Then
            da1.SelectCommand.Parameters.AddWithValue("@Word2", dammy_m2)
        End If

        'データセットにデータを格納
        da1.Fill(ds1, "NewTBL")

        ' The hit check runs before the two header rows are inserted, so it counts only query
        ' rows. With no hits, the red notice is shown and the export button is disabled, but the
        ' grid is still bound and given its header rows.
        If ds1.Tables(0).Rows.Count > 0 Then
            lblHitCaution.Visible = False
            lblHitCaution.Text = ""
            btnExcelOut.Enabled = True
        Else
            lblHitCaution.Visible = True
            lblHitCaution.ForeColor = Color.Red
            lblHitCaution.Text = "Hitしませんでした。"
            btnExcelOut.Enabled = False
        End If

        ' Column headers are hidden because the two rows inserted next act as a two-level header.
        ' Turning off the new-row line keeps the grid's rows equal to the table's rows.
        dgvData.DataSource = ds1.Tables("NewTBL")
        dgvData.RowHeadersVisible = False
        dgvData.ColumnHeadersVisible = False
        dgvData.AllowUserToAddRows = False

        Dim changeDt As DataTable
        changeDt = DirectCast(dgvData.DataSource, DataTable)

        ' Inserting twice at index 0 puts two blank rows above the data. Grid row 0 takes the
        ' title and block names, and row 1 takes the column labels. Both rows are added to the
        ' bound DataTable itself.
        changeDt.Rows.InsertAt(changeDt.NewRow(), 0)
        changeDt.Rows.InsertAt(changeDt.NewRow(), 0)

        ' Freezing column 2 and row 1 keeps the JAN, GE and product name columns and both header
        ' rows in view while scrolling.
        dgvData.Columns(2).Frozen = True
        dgvData.Rows(1).Frozen = True

        dgvData.Item(0, 0).Value = ""
        ' Row 1 labels every column. Block k's price, ratio and rank sit at offsets 0, 1 and 2
        ' from column 11 + 3 × (k − 1).
        dgvData.Item(0, 1).Value = "JAN"
        dgvData.Item(1, 1).Value = "GE"
        dgvData.Item(2, 1).Value = "品名"
        dgvData.Item(3, 1).Value = "一般名"
        dgvData.Item(4, 1).Value = "販売会社"
        dgvData.Item(5, 1).Value = "製造会社"
        dgvData.Item(6, 1).Value = "規格"
        dgvData.Item(7, 1).Value = "包装"
        dgvData.Item(8, 1).Value = "包装数"
        dgvData.Item(9, 1).Value = "薬価"
        dgvData.Item(10, 1).Value = "包装薬価"

        dgvData.Item(11, 1).Value = "見積価"
        dgvData.Item(12, 1).Value = "引率"
        dgvData.Item(13, 1).Value = "順位"
        dgvData.Item(14, 1).Value = "見積価"
        dgvData.Item(15, 1).Value = "引率"
        dgvData.Item(16, 1).Value = "順位"
        dgvData.Item(17, 1).Value = "見積価"
        dgvData.Item(18, 1).Value = "引率"
        dgvData.Item(19, 1).Value = "順位"
        dgvData.Item(20, 1).Value = "見積価"
        dgvData.Item(21, 1).Value = "引率"
        dgvData.Item(22, 1).Value = "順位"
        dgvData.Item(23, 1).Value = "見積価"
        dgvData.Item(24, 1).Value = "引率"
        dgvData.Item(25, 1).Value = "順位"
        dgvData.Item(26, 1).Value = "見積価"
        dgvData.Item(27, 1).Value = "引率"
        dgvData.Item(28, 1).Value = "順位"
        dgvData.Item(29, 1).Value = "見積価"
        dgvData.Item(30, 1).Value = "引率"
        dgvData.Item(31, 1).Value = "順位"
        dgvData.Item(32, 1).Value = "見積価"
        dgvData.Item(33, 1).Value = "引率"
        dgvData.Item(34, 1).Value = "順位"
        dgvData.Item(35, 1).Value = "見積価"
        dgvData.Item(36, 1).Value = "引率"
        dgvData.Item(37, 1).Value = "順位"
        dgvData.Item(38, 1).Value = "見積価"
        dgvData.Item(39, 1).Value = "引率"
        dgvData.Item(40, 1).Value = "順位"

        ' Block k's name goes in row 0 above its price column. For example, CodeName(4) lands in
        ' column 11 + 3 × 3 = 20. Slots beyond CodeCount are empty strings, and their columns are
        ' hidden further down.
        dgvData.Item(11, 0).Value = CodeName(1)
        dgvData.Item(14, 0).Value = CodeName(2)
        dgvData.Item(17, 0).Value = CodeName(3)
        dgvData.Item(20, 0).Value = CodeName(4)
        dgvData.Item(23, 0).Value = CodeName(5)
        dgvData.Item(26, 0).Value = CodeName(6)
        dgvData.Item(29, 0).Value = CodeName(7)
        dgvData.Item(32, 0).Value = CodeName(8)
        dgvData.Item(35, 0).Value = CodeName(9)
        dgvData.Item(38, 0).Value = CodeName(10)

        ' The title goes in row 0 of column 2, inside the frozen area, so it stays visible during
        ' horizontal scrolling.
        dgvData.Item(2, 0).Value = "見積結果_" & DataGuide & "_集計"

        ' Both header rows use a small 7-point font. Row 0 is left aligned so the title and block
        ' names read from the block's first column, and row 1 is centered and shaded grey to set
        ' the labels apart from data.
        dgvData.Rows(1).DefaultCellStyle.BackColor = System.Drawing.Color.LightGray
        dgvData.Rows(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgvData.Rows(0).DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 7, FontStyle.Regular)
        dgvData.Rows(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvData.Rows(1).DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 7, FontStyle.Regular)

        ' Blocks 1, 3, 5, 7 and 9 get a beige background, and blocks 2, 4, 6, 8 and 10 keep the
        ' default, so neighbouring blocks alternate.
        dgvData.Columns(11).DefaultCellStyle.BackColor = System.Drawing.Color.Beige
        dgvData.Columns(12).DefaultCellStyle.BackColor = System.Drawing.Color.Beige
        dgvData.Columns(13).DefaultCellStyle.BackColor = System.Drawing.Color.Beige
        dgvData.Columns(17).DefaultCellStyle.BackColor = System.Drawing.Color.Beige
        dgvData.Columns(18).DefaultCellStyle.BackColor = System.Drawing.Color.Beige
        dgvData.Columns(19).DefaultCellStyle.BackColor = System.Drawing.Color.Beige
        dgvData.Columns(23).DefaultCellStyle.BackColor = System.Drawing.Color.Beige
        dgvData.Columns(24).DefaultCellStyle.BackColor = System.Drawing.Color.Beige
        dgvData.Columns(25).DefaultCellStyle.BackColor = System.Drawing.Color.Beige
        dgvData.Columns(29).DefaultCellStyle.BackColor = System.Drawing.Color.Beige
        dgvData.Columns(30).DefaultCellStyle.BackColor = System.Drawing.Color.Beige
        dgvData.Columns(31).DefaultCellStyle.BackColor = System.Drawing.Color.Beige
        dgvData.Columns(35).DefaultCellStyle.BackColor = System.Drawing.Color.Beige
        dgvData.Columns(36).DefaultCellStyle.BackColor = System.Drawing.Color.Beige
        dgvData.Columns(37).DefaultCellStyle.BackColor = System.Drawing.Color.Beige

        ' The code and flag columns 0 and 1 are centered, the text columns 2 to 5 are left
        ' aligned, and every column from 6 onward holds formatted values and is right aligned.
        dgvData.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvData.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgvData.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgvData.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgvData.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgvData.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dgvData.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(15).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(16).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(17).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(18).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(19).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(20).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(21).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(22).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(23).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(24).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(25).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(26).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(27).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(28).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(29).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(30).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(31).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(32).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(33).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(34).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(35).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(36).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(37).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(38).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(39).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvData.Columns(40).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' Widths follow the same pattern in every block: 60 for price, 50 for ratio and 35 for
        ' rank.
        dgvData.Columns(0).Width = 90
        dgvData.Columns(1).Width = 35
        dgvData.Columns(2).Width = 200
        dgvData.Columns(3).Width = 120
        dgvData.Columns(4).Width = 100
        dgvData.Columns(5).Width = 100
        dgvData.Columns(6).Width = 90
        dgvData.Columns(7).Width = 80
        dgvData.Columns(8).Width = 60
        dgvData.Columns(9).Width = 60
        dgvData.Columns(10).Width = 50
        dgvData.Columns(11).Width = 60
        dgvData.Columns(12).Width = 50
        dgvData.Columns(13).Width = 35
        dgvData.Columns(14).Width = 60
        dgvData.Columns(15).Width = 50
        dgvData.Columns(16).Width = 35
        dgvData.Columns(17).Width = 60
        dgvData.Columns(18).Width = 50
        dgvData.Columns(19).Width = 35
        dgvData.Columns(20).Width = 60
        dgvData.Columns(21).Width = 50
        dgvData.Columns(22).Width = 35
        dgvData.Columns(23).Width = 60
        dgvData.Columns(24).Width = 50
        dgvData.Columns(25).Width = 35
        dgvData.Columns(26).Width = 60
        dgvData.Columns(27).Width = 50
        dgvData.Columns(28).Width = 35
        dgvData.Columns(29).Width = 60
        dgvData.Columns(30).Width = 50
        dgvData.Columns(31).Width = 35
        dgvData.Columns(32).Width = 60
        dgvData.Columns(33).Width = 50
        dgvData.Columns(34).Width = 35
        dgvData.Columns(35).Width = 60
        dgvData.Columns(36).Width = 50
        dgvData.Columns(37).Width = 35
        dgvData.Columns(38).Width = 60
        dgvData.Columns(39).Width = 50
        dgvData.Columns(40).Width = 35
        ' Every column is read-only. Edits would otherwise write into the bound result table,
        ' including its two header rows.
        dgvData.Columns(0).ReadOnly = True
        dgvData.Columns(1).ReadOnly = True
        dgvData.Columns(2).ReadOnly = True
        dgvData.Columns(3).ReadOnly = True
        dgvData.Columns(4).ReadOnly = True
        dgvData.Columns(5).ReadOnly = True
        dgvData.Columns(6).ReadOnly = True
        dgvData.Columns(7).ReadOnly = True
        dgvData.Columns(8).ReadOnly = True
        dgvData.Columns(9).ReadOnly = True
        dgvData.Columns(10).ReadOnly = True

        dgvData.Columns(11).ReadOnly = True
        dgvData.Columns(12).ReadOnly = True
        dgvData.Columns(13).ReadOnly = True
        dgvData.Columns(14).ReadOnly = True
        dgvData.Columns(15).ReadOnly = True
        dgvData.Columns(16).ReadOnly = True
        dgvData.Columns(17).ReadOnly = True
        dgvData.Columns(18).ReadOnly = True
        dgvData.Columns(19).ReadOnly = True
        dgvData.Columns(20).ReadOnly = True
        dgvData.Columns(21).ReadOnly = True
        dgvData.Columns(22).ReadOnly = True
        dgvData.Columns(23).ReadOnly = True
        dgvData.Columns(24).ReadOnly = True
        dgvData.Columns(25).ReadOnly = True
        dgvData.Columns(26).ReadOnly = True
        dgvData.Columns(27).ReadOnly = True
        dgvData.Columns(28).ReadOnly = True
        dgvData.Columns(29).ReadOnly = True
        dgvData.Columns(30).ReadOnly = True
        dgvData.Columns(31).ReadOnly = True
        dgvData.Columns(32).ReadOnly = True
        dgvData.Columns(33).ReadOnly = True
        dgvData.Columns(34).ReadOnly = True
        dgvData.Columns(35).ReadOnly = True
        dgvData.Columns(36).ReadOnly = True
        dgvData.Columns(37).ReadOnly = True
        dgvData.Columns(38).ReadOnly = True
        dgvData.Columns(39).ReadOnly = True
        dgvData.Columns(40).ReadOnly = True

        ' Block k stays visible only when CodeCount is at least k. For CodeCount 3, blocks 4 to 10
        ' (columns 20 to 40) are hidden. Block 1 (columns 11 to 13) has no test, so it stays
        ' visible even when CodeCount is 0.
        If CodeCount < 2 Then
            dgvData.Columns(14).Visible = False
            dgvData.Columns(15).Visible = False
            dgvData.Columns(16).Visible = False
        End If
        If CodeCount < 3 Then
            dgvData.Columns(17).Visible = False
            dgvData.Columns(18).Visible = False
            dgvData.Columns(19).Visible = False
        End If
        If CodeCount < 4 Then
            dgvData.Columns(20).Visible = False
            dgvData.Columns(21).Visible = False
            dgvData.Columns(22).Visible = False
        End If
        If CodeCount < 5 Then
            dgvData.Columns(23).Visible = False
            dgvData.Columns(24).Visible = False
            dgvData.Columns(25).Visible = False
        End If
        If CodeCount < 6 Then
            dgvData.Columns(26).Visible = False
            dgvData.Columns(27).Visible = False
            dgvData.Columns(28).Visible = False
        End If
        If CodeCount < 7 Then
            dgvData.Columns(29).Visible = False
            dgvData.Columns(30).Visible = False
            dgvData.Columns(31).Visible = False
        End If
        If CodeCount < 8 Then
            dgvData.Columns(32).Visible = False
            dgvData.Columns(33).Visible = False
            dgvData.Columns(34).Visible = False
        End If
        If CodeCount < 9 Then
            dgvData.Columns(35).Visible = False
            dgvData.Columns(36).Visible = False
            dgvData.Columns(37).Visible = False
        End If
        If CodeCount < 10 Then
            dgvData.Columns(38).Visible = False
            dgvData.Columns(39).Visible = False
            dgvData.Columns(40).Visible = False
        End If

        '解放
        cmd.Dispose()
        ds1.Dispose()
        da1.Dispose()
        con.Close()

    End Sub

    ''' <summary>
    ''' Reruns the same selection, name lookup and query as DataDisp, then writes the rows to a new
    ''' workbook. The sheet has a two-row header, the product columns A to K and one three-column
    ''' block per loaded name. Rows are tinted by GE flag and rank, borders are added, and the book
    ''' is saved as an .xlsx file under FilePathEX.
    ''' </summary>
    Private Sub ExcelOut()

        ' This repeats the selection step of DataDisp, so the file reflects the current PastEst
        ' selection even if it changed after the last search.
        If PastEst.rbnCalcDate_01.Checked = True Then
            SaveCode = PastEst.lblCalcCode_1.Text
            DataGuide = PastEst.lblCalcDate_1.Text
        End If

        If PastEst.rbnCalcDate_02.Checked = True Then
            SaveCode = PastEst.lblCalcCode_2.Text
            DataGuide = PastEst.lblCalcDate_2.Text
        End If

        If PastEst.rbnCalcDate_03.Checked = True Then
            SaveCode = PastEst.lblCalcCode_3.Text
            DataGuide = PastEst.lblCalcDate_3.Text
        End If

        If PastEst.rbnCalcDate_04.Checked = True Then
            SaveCode = PastEst.lblCalcCode_4.Text
            DataGuide = PastEst.lblCalcDate_4.Text
        End If

        If PastEst.rbnCalcDate_05.Checked = True Then
            SaveCode = PastEst.lblCalcCode_5.Text
            DataGuide = PastEst.lblCalcDate_5.Text
        End If

        ' Reloads CodeName and CodeCount. These decide how many blocks get headers, values and
        ' formats on the sheet.
        Call WSNameGet()

        Dim con As OleDb.OleDbConnection
        Dim cmd As OleDb.OleDbCommand
        Dim da1 As OleDb.OleDbDataAdapter
        Dim sql As String
        Dim ds1 As DataSet = New DataSet

        da1 = New OleDb.OleDbDataAdapter

        Dim dammy_m1 As String = ""
        Dim dammy_m2 As String = ""
        sql = ""

        'DBに接続
        con = New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        con.Open()
        cmd = con.CreateCommand

        ' The query text matches DataDisp and feeds the dr.Item names in the write loop. A change
        ' to the column list or an alias must be made in both places and in those names.
        sql = "SELECT SaveEstimateCalc.JAN_Code, SaveEstimateCalc.GEFlag, SaveEstimateCalc.Sales_Name, " & _
              "SaveEstimateCalc.Comp_Name, SaveEstimateCalc.Distribution_Company, SaveEstimateCalc.Manufacture_Company, " & _
              "SaveEstimateCalc.Standard, SaveEstimateCalc.Package, " & _
              "Format(SaveEstimateCalc.Pac_TotalNo, '#,##0') as Pac_TTNo, " & _
              "Format(SaveEstimateCalc.NHI, '#,#.00') as NHI, " & _
              "Format(SaveEstimateCalc.TTNHI, '#,##0') as TTNHI, " & _
              "Format(SaveEstimateCalc.EstPrice_01, '#,##0') as EstPrice_01, " & _
              "Format(SaveEstimateCalc.Ratio_01 * 100,'0.00') as Ratio_01, " & _
              "Format(SaveEstimateCalc.Rank_01, '##') as Rank_01, " & _
              "Format(SaveEstimateCalc.EstPrice_02, '#,##0') as EstPrice_02, " & _
              "Format(SaveEstimateCalc.Ratio_02 * 100,'0.00') as Ratio_02, " & _
              "Format(SaveEstimateCalc.Rank_02, '##') as Rank_02, " & _
              "Format(SaveEstimateCalc.EstPrice_03, '#,##0') as EstPrice_03, " & _
              "Format(SaveEstimateCalc.Ratio_03 * 100,'0.00') as Ratio_03, " & _
              "Format(SaveEstimateCalc.Rank_03, '##') as Rank_03, " & _
              "Format(SaveEstimateCalc.EstPrice_04, '#,##0') as EstPrice_04, " & _
              "Format(SaveEstimateCalc.Ratio_04 * 100,'0.00') as Ratio_04, " & _
              "Format(SaveEstimateCalc.Rank_04, '##') as Rank_04, " & _
              "Format(SaveEstimateCalc.EstPrice_05, '#,##0') as EstPrice_05, " & _
              "Format(SaveEstimateCalc.Ratio_05 * 100,'0.00') as Ratio_05, " & _
              "Format(SaveEstimateCalc.Rank_05, '##') as Rank_05, " & _
              "Format(SaveEstimateCalc.EstPrice_06, '#,##0') as EstPrice_06, " & _
              "Format(SaveEstimateCalc.Ratio_06 * 100,'0.00') as Ratio_06, " & _
              "Format(SaveEstimateCalc.Rank_06, '##') as Rank_06, " & _
              "Format(SaveEstimateCalc.EstPrice_07, '#,##0') as EstPrice_07, " & _
              "Format(SaveEstimateCalc.Ratio_07 * 100,'0.00') as Ratio_07, " & _
              "Format(SaveEstimateCalc.Rank_07, '##') as Rank_07, " & _
              "Format(SaveEstimateCalc.EstPrice_08, '#,##0') as EstPrice_08, " & _
              "Format(SaveEstimateCalc.Ratio_08 * 100,'0.00') as Ratio_08, " & _
              "Format(SaveEstimateCalc.Rank_08, '##') as Rank_08, " & _
              "Format(SaveEstimateCalc.EstPrice_09, '#,##0') as EstPrice_09, " & _
              "Format(SaveEstimateCalc.Ratio_09 * 100,'0.00') as Ratio_09, " & _
              "Format(SaveEstimateCalc.Rank_09, '##') as Rank_09, " & _
              "Format(SaveEstimateCalc.EstPrice_10, '#,##0') as EstPrice_10, " & _
              "Format(SaveEstimateCalc.Ratio_10 * 100,'0.00') as Ratio_10, " & _
              "Format(SaveEstimateCalc.Rank_10, '##') as Rank_10 " & _
              "FROM(SaveEstimateCalc) "

        ' Uses the same word split and filter as DataDisp, so the file holds the rows the search
        ' showed for the same inputs.
        If InStr(txtProduct.Text, " ") > 0 Then
            dammy_m1 = Mid(txtProduct.Text, 1, InStr(txtProduct.Text, " ") - 1)
            dammy_m2 = Mid(txtProduct.Text, InStr(txtProduct.Text, " ") + 1, Len(txtProduct.Text) - InStr(txtProduct.Text, " "))

            If rbnName.Checked = True Then
                sql = sql & "WHERE (((SaveEstimateCalc.SaveCode)=?) AND " & _
                            "((SaveEstimateCalc.CodeBook) Like '%' & ? & '%' And " & _
                            "(SaveEstimateCalc.CodeBook) Like '%' & ? & '%')) " & _
                            "ORDER BY SaveEstimateCalc.Sales_Name, SaveEstimateCalc.Standard, SaveEstimateCalc.Pac_TotalNo;"
            ElseIf rbnCompaund.Checked = True Then
                sql = sql & "WHERE (((SaveEstimateCalc.SaveCode)=?) AND " & _
                            "((SaveEstimateCalc.CodeBook) Like '%' & ? & '%' And " & _
                            "(SaveEstimateCalc.CodeBook) Like '%' & ? & '%')) " & _
                            "ORDER BY SaveEstimateCalc.Comp_Name, SaveEstimateCalc.Standard, SaveEstimateCalc.Pac_TotalNo;"
            ElseIf rbnDisCom.Checked = True Then
                sql = sql & "WHERE (((SaveEstimateCalc.SaveCode)=?) AND " & _
                            "((SaveEstimateCalc.CodeBook) Like '%' & ? & '%' And " & _
                            "(SaveEstimateCalc.CodeBook) Like '%' & ? & '%')) " & _
                            "ORDER BY SaveEstimateCalc.Distribution_Company, SaveEstimateCalc.Standard, SaveEstimateCalc.Pac_TotalNo;"
            End If

        Else
            dammy_m1 = txtProduct.Text

            If rbnName.Checked = True Then
                sql = sql & "WHERE (((SaveEstimateCalc.SaveCode)=?) AND " & _
                            "((SaveEstimateCalc.CodeBook) Like '%' & ? & '%')) " & _
                            "ORDER BY SaveEstimateCalc.Sales_Name, SaveEstimateCalc.Standard, SaveEstimateCalc.Pac_TotalNo;"
            ElseIf rbnCompaund.Checked = True Then
                sql = sql & "WHERE (((SaveEstimateCalc.SaveCode)=?) AND " & _
                            "((SaveEstimateCalc.CodeBook) Like '%' & ? & '%')) " & _
                            "ORDER BY SaveEstimateCalc.Comp_Name, SaveEstimateCalc.Standard, SaveEstimateCalc.Pac_TotalNo;"
            ElseIf rbnDisCom.Checked = True Then
                sql = sql & "WHERE (((SaveEstimateCalc.SaveCode)=?) AND " & _
                            "((SaveEstimateCalc.CodeBook) Like '%' & ? & '%')) " & _
                            "ORDER BY SaveEstimateCalc.Distribution_Company, SaveEstimateCalc.Standard, SaveEstimateCalc.Pac_TotalNo;"
            End If
        End If

        ' Parameters are positional, as in DataDisp. The second word is bound only when the SQL
        ' has the second LIKE placeholder.
        da1 = New OleDb.OleDbDataAdapter(sql, con)
        da1.SelectCommand.Parameters.AddWithValue("@SaveCode", SaveCode & " ")
        da1.SelectCommand.Parameters.AddWithValue("@Word1", dammy_m1)
        If InStr(txtProduct.Text, " ") > 0 Then
            da1.SelectCommand.Parameters.AddWithValue("@Word2", dammy_m2)
        End If

        'データセットにデータを格納
        da1.Fill(ds1, "NewTBL")

        '-------------------------
        'Excel出力
        '-------------------------

        Dim TCELNM As String = ""

        ' A new Excel instance is started through CreateObject for each export. It is quit and
        ' released either at the end of the Try block or in the Catch.
        xlsApp = CreateObject("Excel.Application")

        Try
        'ブックを開く
        xlsBook = xlsApp.Workbooks.Add()                        'ブックを追加
        'シートを開く
        xlsSheet = xlsBook.Sheets("Sheet1")                           'シート"Sheet1"を指定

        ' Keeping Excel hidden lets the workbook be built and saved without a window appearing.
        xlsBook.Application.Visible = False

        Dim CNT As Integer = 0
        Dim KKK As String = "K"

        ' CNT is the current sheet row. Row 1 gets the fixed title and row 2 the date label. CNT
        ' then jumps by 3 to row 4, the column header row, which leaves row 3 (CNT − 1) for the
        ' merged group titles.
        CNT = CNT + 1
        xlsSheet.Cells(CNT, 1) = "見積集計結果"
        xlsSheet.Cells(CNT + 1, 1) = DataGuide & " 集計"
        CNT = CNT + 3
        xlsSheet.Cells(CNT, 1) = "JANコード"
        xlsSheet.Cells(CNT, 2) = "GEフラグ"
        xlsSheet.Cells(CNT, 3) = "品名"
        xlsSheet.Cells(CNT, 4) = "一般名"
        xlsSheet.Cells(CNT, 5) = "販売会社"
        xlsSheet.Cells(CNT, 6) = "製造会社"
        xlsSheet.Cells(CNT, 7) = "規格"
        xlsSheet.Cells(CNT, 8) = "包装"
        xlsSheet.Cells(CNT, 9) = "包装数"
        xlsSheet.Cells(CNT, 10) = "薬価"
        xlsSheet.Cells(CNT, 11) = "包装薬価"
        xlsSheet.Columns("A").ColumnWidth = 14
        xlsSheet.Columns("B").ColumnWidth = 5
        xlsSheet.Columns("C").ColumnWidth = 25
        xlsSheet.Columns("D").ColumnWidth = 20
        xlsSheet.Columns("E").ColumnWidth = 15
        xlsSheet.Columns("F").ColumnWidth = 15
        xlsSheet.Columns("G").ColumnWidth = 10
        xlsSheet.Columns("H").ColumnWidth = 10
        xlsSheet.Columns("I").ColumnWidth = 6
        xlsSheet.Columns("I").NumberFormatLocal = "#,###"
        xlsSheet.Columns("J").ColumnWidth = 6
        xlsSheet.Columns("J").NumberFormatLocal = "#,###.00"
        xlsSheet.Columns("K").ColumnWidth = 6
        xlsSheet.Columns("K").NumberFormatLocal = "#,###"
        ' Merges the group title cell above the product columns. With CNT = 4, this builds
        ' "A3:K3".
        TCELNM = "A" & (CNT - 1).ToString & ":K" & (CNT - 1).ToString
        xlsSheet.Range(TCELNM).MergeCells = True

        ' Block k covers sheet columns 12 + 3 × (k − 1) to 14 + 3 × (k − 1), one position to the
        ' right of its grid columns because Excel columns start at 1. Block 6, for example, covers
        ' 27 to 29, which are the letters AA to AC used in its branch.
        If CodeCount >= 1 Then
            TCELNM = "L" & CNT - 1 & ":N" & CNT - 1
            xlsSheet.Range(TCELNM).MergeCells = True
            xlsSheet.Cells(CNT - 1, 12) = CodeName(1)
            xlsSheet.Cells(CNT, 12) = "見積価"
            xlsSheet.Cells(CNT, 13) = "値引率"
            xlsSheet.Cells(CNT, 14) = "順"
            xlsSheet.Columns("L").ColumnWidth = 8
            xlsSheet.Columns("M").ColumnWidth = 6
            xlsSheet.Columns("N").ColumnWidth = 3
            xlsSheet.Columns("L").NumberFormatLocal = "#,##"
            xlsSheet.Columns("M").NumberFormatLocal = "0.00"
            xlsSheet.Columns("N").NumberFormatLocal = "##"
            ' KKK ends as the last column letter of the highest block written. It stays "K", the
            ' last product column, when CodeCount is 0.
            KKK = "N"
        End If

        If CodeCount >= 2 Then
            TCELNM = "O" & CNT - 1 & ":Q" & CNT - 1
            xlsSheet.Range(TCELNM).MergeCells = True
            xlsSheet.Cells(CNT - 1, 15) = CodeName(2)
            xlsSheet.Cells(CNT, 15) = "見積価"
            xlsSheet.Cells(CNT, 16) = "値引率"
            xlsSheet.Cells(CNT, 17) = "順"
            xlsSheet.Columns("O").ColumnWidth = 8
            xlsSheet.Columns("P").ColumnWidth = 6
            xlsSheet.Columns("Q").ColumnWidth = 3
            xlsSheet.Columns("O").NumberFormatLocal = "#,##"
            xlsSheet.Columns("P").NumberFormatLocal = "0.00"
            xlsSheet.Columns("Q").NumberFormatLocal = "##"
            KKK = "Q"
        End If

        If CodeCount >= 3 Then
            TCELNM = "R" & CNT - 1 & ":T" & CNT - 1
            xlsSheet.Range(TCELNM).MergeCells = True
            xlsSheet.Cells(CNT - 1, 18) = CodeName(3)
            xlsSheet.Cells(CNT, 18) = "見積価"
            xlsSheet.Cells(CNT, 19) = "値引率"
            xlsSheet.Cells(CNT, 20) = "順"
            xlsSheet.Columns("R").ColumnWidth = 8
            xlsSheet.Columns("S").ColumnWidth = 6
            xlsSheet.Columns("T").ColumnWidth = 3
            xlsSheet.Columns("R").NumberFormatLocal = "#,##"
            xlsSheet.Columns("S").NumberFormatLocal = "0.00"
            xlsSheet.Columns("T").NumberFormatLocal = "##"
            KKK = "T"
        End If

        If CodeCount >= 4 Then
            TCELNM = "U" & CNT - 1 & ":W" & CNT - 1
            xlsSheet.Range(TCELNM).MergeCells = True
            xlsSheet.Cells(CNT - 1, 21) = CodeName(4)
            xlsSheet.Cells(CNT, 21) = "見積価"
            xlsSheet.Cells(CNT, 22) = "値引率"
            xlsSheet.Cells(CNT, 23) = "順"
            xlsSheet.Columns("U").ColumnWidth = 8
            xlsSheet.Columns("V").ColumnWidth = 6
            xlsSheet.Columns("W").ColumnWidth = 3
            xlsSheet.Columns("U").NumberFormatLocal = "#,##"
            xlsSheet.Columns("V").NumberFormatLocal = "0.00"
            xlsSheet.Columns("W").NumberFormatLocal = "##"
            KKK = "W"
        End If

        If CodeCount >= 5 Then
            TCELNM = "X" & CNT - 1 & ":Z" & CNT - 1
            xlsSheet.Range(TCELNM).MergeCells = True
            xlsSheet.Cells(CNT - 1, 24) = CodeName(5)
            xlsSheet.Cells(CNT, 24) = "見積価"
            xlsSheet.Cells(CNT, 25) = "値引率"
            xlsSheet.Cells(CNT, 26) = "順"
            xlsSheet.Columns("X").ColumnWidth = 8
            xlsSheet.Columns("Y").ColumnWidth = 6
            xlsSheet.Columns("Z").ColumnWidth = 3
            xlsSheet.Columns("X").NumberFormatLocal = "#,##"
            xlsSheet.Columns("Y").NumberFormatLocal = "0.00"
            xlsSheet.Columns("Z").NumberFormatLocal = "##"
            KKK = "Z"
        End If

        If CodeCount >= 6 Then
            TCELNM = "AA" & CNT - 1 & ":AC" & CNT - 1
            xlsSheet.Range(TCELNM).MergeCells = True
            xlsSheet.Cells(CNT - 1, 27) = CodeName(6)
            xlsSheet.Cells(CNT, 27) = "見積価"
            xlsSheet.Cells(CNT, 28) = "値引率"
            xlsSheet.Cells(CNT, 29) = "順"
            xlsSheet.Columns("AA").ColumnWidth = 8
            xlsSheet.Columns("AB").ColumnWidth = 6
            xlsSheet.Columns("AC").ColumnWidth = 3
            xlsSheet.Columns("AA").NumberFormatLocal = "#,##"
            xlsSheet.Columns("AB").NumberFormatLocal = "0.00"
            xlsSheet.Columns("AC").NumberFormatLocal = "##"
            KKK = "AC"
        End If

        If CodeCount >= 7 Then
            TCELNM = "AD" & CNT - 1 & ":AF" & CNT - 1
            xlsSheet.Range(TCELNM).MergeCells = True
            xlsSheet.Cells(CNT - 1, 30) = CodeName(7)
            xlsSheet.Cells(CNT, 30) = "見積価"
            xlsSheet.Cells(CNT, 31) = "値引率"
            xlsSheet.Cells(CNT, 32) = "順"
            xlsSheet.Columns("AD").ColumnWidth = 8
            xlsSheet.Columns("AE").ColumnWidth = 6
            xlsSheet.Columns("AF").ColumnWidth = 3
            xlsSheet.Columns("AD").NumberFormatLocal = "#,##"
            xlsSheet.Columns("AE").NumberFormatLocal = "0.00"
            xlsSheet.Columns("AF").NumberFormatLocal = "##"
            KKK = "AF"
        End If

        If CodeCount >= 8 Then
            TCELNM = "AG" & CNT - 1 & ":AI" & CNT - 1
            xlsSheet.Range(TCELNM).MergeCells = True
            xlsSheet.Cells(CNT - 1, 33) = CodeName(8)
            xlsSheet.Cells(CNT, 33) = "見積価"
            xlsSheet.Cells(CNT, 34) = "値引率"
            xlsSheet.Cells(CNT, 35) = "順"
            xlsSheet.Columns("AG").ColumnWidth = 8
            xlsSheet.Columns("AH").ColumnWidth = 6
            xlsSheet.Columns("AI").ColumnWidth = 3
            xlsSheet.Columns("AG").NumberFormatLocal = "#,##"
            xlsSheet.Columns("AH").NumberFormatLocal = "0.00"
            xlsSheet.Columns("AI").NumberFormatLocal = "##"
            KKK = "AI"
        End If

        If CodeCount >= 9 Then
            TCELNM = "AJ" & CNT - 1 & ":AL" & CNT - 1
            xlsSheet.Range(TCELNM).MergeCells = True
            xlsSheet.Cells(CNT - 1, 36) = CodeName(9)
            xlsSheet.Cells(CNT, 36) = "見積価"
            xlsSheet.Cells(CNT, 37) = "値引率"
            xlsSheet.Cells(CNT, 38) = "順"
            xlsSheet.Columns("AJ").ColumnWidth = 8
            xlsSheet.Columns("AK").ColumnWidth = 6
            xlsSheet.Columns("AL").ColumnWidth = 3
            xlsSheet.Columns("AJ").NumberFormatLocal = "#,##"
            xlsSheet.Columns("AK").NumberFormatLocal = "0.00"
            xlsSheet.Columns("AL").NumberFormatLocal = "##"
            KKK = "AL"
        End If

        If CodeCount >= 10 Then
            TCELNM = "AM" & CNT - 1 & ":AO" & CNT - 1
            xlsSheet.Range(TCELNM).MergeCells = True
            xlsSheet.Cells(CNT - 1, 39) = CodeName(10)
            xlsSheet.Cells(CNT, 39) = "見積価"
            xlsSheet.Cells(CNT, 40) = "値引率"
            xlsSheet.Cells(CNT, 41) = "順"
            xlsSheet.Columns("AM").ColumnWidth = 8
            xlsSheet.Columns("AN").ColumnWidth = 6
            xlsSheet.Columns("AO").ColumnWidth = 3
            xlsSheet.Columns("AM").NumberFormatLocal = "#,##"
            xlsSheet.Columns("AN").NumberFormatLocal = "0.00"
            xlsSheet.Columns("AO").NumberFormatLocal = "##"
            KKK = "AO"
        End If

        ' Centers both header rows from column A through the last written block column. With
        ' CodeCount 2, this is A3:Q4.
        TCELNM = "A" & (CNT - 1).ToString & ":" & KKK & CNT.ToString
        xlsSheet.Range(TCELNM).HorizontalAlignment = Excel.XlVAlign.xlVAlignCenter  '文字の位置（水平位置）

        ' Maximum is the record count, but Value is set from CNT, the sheet row, which is 5 for
        ' the first record. With 100 records the bar reaches 100 at the 96th record and then stays
        ' capped. With 3 records it is full from the first one.
        pgbCreate.Maximum = ds1.Tables(0).Rows.Count

        If ds1.Tables(0).Rows.Count > 0 Then

            For Each dr As DataRow In ds1.Tables(0).Rows
                CNT = CNT + 1
                If CNT > pgbCreate.Maximum Then
                    pgbCreate.Value = pgbCreate.Maximum
                Else
                    pgbCreate.Value = CNT
                End If

                ' The leading apostrophe makes Excel store the JAN code as text. This keeps
                ' leading zeros and stops long codes from turning into numbers.
                xlsSheet.Cells(CNT, 1) = "'"c & dr.Item("JAN_Code")
                xlsSheet.Cells(CNT, 2) = dr.Item("GEFlag")
                xlsSheet.Cells(CNT, 3) = dr.Item("Sales_Name")
                xlsSheet.Cells(CNT, 4) = dr.Item("Comp_Name")
                xlsSheet.Cells(CNT, 5) = dr.Item("Distribution_Company")
                xlsSheet.Cells(CNT, 6) = dr.Item("Manufacture_Company")
                xlsSheet.Cells(CNT, 7) = dr.Item("Standard")
                xlsSheet.Cells(CNT, 8) = dr.Item("Package")
                xlsSheet.Cells(CNT, 9) = dr.Item("Pac_TTNo")
                xlsSheet.Cells(CNT, 10) = dr.Item("NHI")
                xlsSheet.Cells(CNT, 11) = dr.Item("TTNHI")

                ' ToString turns a null GEFlag into an empty string, so only the exact texts NP
                ' and NPC tint columns A to F. This matches the grid's tint of columns 0 to 5.
                If dr.Item("GEFlag").ToString() = "NP" Then
                    xlsSheet.Range(xlsSheet.Cells(CNT, 1), xlsSheet.Cells(CNT, 6)).Interior.Color = Color.LightGreen
                End If

                If dr.Item("GEFlag").ToString() = "NPC" Then
                    xlsSheet.Range(xlsSheet.Cells(CNT, 1), xlsSheet.Cells(CNT, 6)).Interior.Color = Color.LightPink
                End If

                ' Each block is written only when CodeCount reaches its number, matching the
                ' headers above. Rank is checked for null and numeric before the comparison with 1
                ' or 2, because it arrives as formatted text. Rank 1 tints the block's three cells
                ' pink and rank 2 tints them light blue.
                If CodeCount >= 1 Then
                    xlsSheet.Cells(CNT, 12) = dr.Item("EstPrice_01")
                    xlsSheet.Cells(CNT, 13) = dr.Item("Ratio_01")
                    xlsSheet.Cells(CNT, 14) = dr.Item("Rank_01")

                    If Not IsDBNull(dr.Item("Rank_01")) Then
                        If IsNumeric(dr.Item("Rank_01")) = True Then
                            TCELNM = "L" & CNT.ToString & ":" & "N" & CNT.ToString
                            If dr.Item("Rank_01") = 1 Then
                                xlsSheet.Range(TCELNM).Interior.Color = Color.Pink
                            ElseIf dr.Item("Rank_01") = 2 Then
                                xlsSheet.Range(TCELNM).Interior.Color = Color.LightBlue
                            End If
                        End If
                    End If
                End If

                If CodeCount >= 2 Then
                    xlsSheet.Cells(CNT, 15) = dr.Item("EstPrice_02")
                    xlsSheet.Cells(CNT, 16) = dr.Item("Ratio_02")
                    xlsSheet.Cells(CNT, 17) = dr.Item("Rank_02")
                    If Not IsDBNull(dr.Item("Rank_02")) Then
                        If IsNumeric(dr.Item("Rank_02")) = True Then
                            TCELNM = "O" & CNT.ToString & ":" & "Q" & CNT.ToString
                            If dr.Item("Rank_02") = 1 Then
                                xlsSheet.Range(TCELNM).Interior.Color = Color.Pink
                            ElseIf dr.Item("Rank_02") = 2 Then
                                xlsSheet.Range(TCELNM).Interior.Color = Color.LightBlue
                            End If
                        End If
                    End If
                End If

                If CodeCount >= 3 Then
                    xlsSheet.Cells(CNT, 18) = dr.Item("EstPrice_03")
                    xlsSheet.Cells(CNT, 19) = dr.Item("Ratio_03")
                    xlsSheet.Cells(CNT, 20) = dr.Item("Rank_03")
                    If Not IsDBNull(dr.Item("Rank_03")) Then
                        If IsNumeric(dr.Item("Rank_03")) = True Then
                            TCELNM = "R" & CNT.ToString & ":" & "T" & CNT.ToString
                            If dr.Item("Rank_03") = 1 Then
                                xlsSheet.Range(TCELNM).Interior.Color = Color.Pink
                            ElseIf dr.Item("Rank_03") = 2 Then
                                xlsSheet.Range(TCELNM).Interior.Color = Color.LightBlue
                            End If
                        End If
                    End If
                End If

                If CodeCount >= 4 Then
                    xlsSheet.Cells(CNT, 21) = dr.Item("EstPrice_04")
                    xlsSheet.Cells(CNT, 22) = dr.Item("Ratio_04")
                    xlsSheet.Cells(CNT, 23) = dr.Item("Rank_04")

                    If Not IsDBNull(dr.Item("Rank_04")) Then
                        If IsNumeric(dr.Item("Rank_04")) = True Then
                            TCELNM = "U" & CNT.ToString & ":" & "W" & CNT.ToString
                            If dr.Item("Rank_04") = 1 Then
                                xlsSheet.Range(TCELNM).Interior.Color = Color.Pink
                            ElseIf dr.Item("Rank_04") = 2 Then
                                xlsSheet.Range(TCELNM).Interior.Color = Color.LightBlue
                            End If
                        End If
                    End If
                End If

                If CodeCount >= 5 Then
                    xlsSheet.Cells(CNT, 24) = dr.Item("EstPrice_05")
                    xlsSheet.Cells(CNT, 25) = dr.Item("Ratio_05")
                    xlsSheet.Cells(CNT, 26) = dr.Item("Rank_05")

                    If Not IsDBNull(dr.Item("Rank_05")) Then
                        If IsNumeric(dr.Item("Rank_05")) = True Then
                            TCELNM = "X" & CNT.ToString & ":" & "Z" & CNT.ToString
                            If dr.Item("Rank_05") = 1 Then
                                xlsSheet.Range(TCELNM).Interior.Color = Color.Pink
                            ElseIf dr.Item("Rank_05") = 2 Then
                                xlsSheet.Range(TCELNM).Interior.Color = Color.LightBlue
                            End If
                        End If
                    End If
                End If

                If CodeCount >= 6 Then
                    xlsSheet.Cells(CNT, 27) = dr.Item("EstPrice_06")
                    xlsSheet.Cells(CNT, 28) = dr.Item("Ratio_06")
                    xlsSheet.Cells(CNT, 29) = dr.Item("Rank_06")
                    If Not IsDBNull(dr.Item("Rank_06")) Then
                        If IsNumeric(dr.Item("Rank_06")) = True Then
                            TCELNM = "AA" & CNT.ToString & ":" & "AC" & CNT.ToString
                            If dr.Item("Rank_06") = 1 Then
                                xlsSheet.Range(TCELNM).Interior.Color = Color.Pink
                            ElseIf dr.Item("Rank_06") = 2 Then
                                xlsSheet.Range(TCELNM).Interior.Color = Color.LightBlue
                            End If
                        End If
                    End If
                End If

                If CodeCount >= 7 Then
                    xlsSheet.Cells(CNT, 30) = dr.Item("EstPrice_07")
                    xlsSheet.Cells(CNT, 31) = dr.Item("Ratio_07")
                    xlsSheet.Cells(CNT, 32) = dr.Item("Rank_07")
                    If Not IsDBNull(dr.Item("Rank_07")) Then
                        If IsNumeric(dr.Item("Rank_07")) = True Then
                            TCELNM = "AD" & CNT.ToString & ":" & "AF" & CNT.ToString
                            If dr.Item("Rank_07") = 1 Then
                                xlsSheet.Range(TCELNM).Interior.Color = Color.Pink
                            ElseIf dr.Item("Rank_07") = 2 Then
                                xlsSheet.Range(TCELNM).Interior.Color = Color.LightBlue
                            End If
                        End If
                    End If
                End If

                If CodeCount >= 8 Then
                    xlsSheet.Cells(CNT, 33) = dr.Item("EstPrice_08")
                    xlsSheet.Cells(CNT, 34) = dr.Item("Ratio_08")
                    xlsSheet.Cells(CNT, 35) = dr.Item("Rank_08")
                    If Not IsDBNull(dr.Item("Rank_08")) Then
                        If IsNumeric(dr.Item("Rank_08")) = True Then
                            TCELNM = "AG" & CNT.ToString & ":" & "AI" & CNT.ToString
                            If dr.Item("Rank_08") = 1 Then
                                xlsSheet.Range(TCELNM).Interior.Color = Color.Pink
                            ElseIf dr.Item("Rank_08") = 2 Then
                                xlsSheet.Range(TCELNM).Interior.Color = Color.LightBlue
                            End If
                        End If
                    End If
                End If

                If CodeCount >= 9 Then
                    xlsSheet.Cells(CNT, 36) = dr.Item("EstPrice_09")
                    xlsSheet.Cells(CNT, 37) = dr.Item("Ratio_09")
                    xlsSheet.Cells(CNT, 38) = dr.Item("Rank_09")
                    If Not IsDBNull(dr.Item("Rank_09")) Then
                        If IsNumeric(dr.Item("Rank_09")) = True Then
                            TCELNM = "AJ" & CNT.ToString & ":" & "AL" & CNT.ToString
                            If dr.Item("Rank_09") = 1 Then
                                xlsSheet.Range(TCELNM).Interior.Color = Color.Pink
                            ElseIf dr.Item("Rank_09") = 2 Then
                                xlsSheet.Range(TCELNM).Interior.Color = Color.LightBlue
                            End If
                        End If
                    End If
                End If

                If CodeCount = 10 Then
                    xlsSheet.Cells(CNT, 39) = dr.Item("EstPrice_10")
                    xlsSheet.Cells(CNT, 40) = dr.Item("Ratio_10")
                    xlsSheet.Cells(CNT, 41) = dr.Item("Rank_10")
                    If Not IsDBNull(dr.Item("Rank_10")) Then
                        If IsNumeric(dr.Item("Rank_10")) = True Then
                            TCELNM = "AM" & CNT.ToString & ":" & "AO" & CNT.ToString
                            If dr.Item("Rank_10") = 1 Then
                                xlsSheet.Range(TCELNM).Interior.Color = Color.Pink
                            ElseIf dr.Item("Rank_10") = 2 Then
                                xlsSheet.Range(TCELNM).Interior.Color = Color.LightBlue
                            End If
                        End If
                    End If
                End If

                'カウンター設定（提出用）

                PgbCounter = CNT

                'プログレスバーのカウンター（提出用）
                If PgbCounter > pgbCreate.Maximum Then
                    ' Same capping as at the top of the loop: the row number runs 4 ahead of the
                    ' record index, so the value is held at Maximum once it passes it.
                    pgbCreate.Value = pgbCreate.Maximum
                Else
                    pgbCreate.Value = PgbCounter
                End If

            Next
        End If

        ' KKK changes here from a column letter into a range address running from A3 to the last
        ' data row at the last block column. With CodeCount 1 and 20 records, CNT ends at 24 and
        ' the range is A3:N24. With no records, only rows 3 and 4 get borders.
        KKK = "A3:" & KKK & CNT.ToString
        Dim rg As Excel.Range = DirectCast(xlsSheet.Range(KKK), Excel.Range)
        Dim bds As Excel.Borders = rg.Borders
        bds.LineStyle = Excel.XlLineStyle.xlContinuous

        'プログレスバーのカウンター（提出用）
        pgbCreate.Value = pgbCreate.Maximum

        ' The database objects are released once every row is written, before the save.
        ds1.Dispose()
        da1.Dispose()
        con.Close()

        Dim ExcelOpenX As Excel.XlFileFormat

        ' xlOpenXMLWorkbook saves the book in the .xlsx format.
        ExcelOpenX = Excel.XlFileFormat.xlOpenXMLWorkbook

        ' With alerts off, SaveAs replaces an existing file of the same name without asking.
        ' Repeated exports for the same date label therefore overwrite each other.
        xlsApp.DisplayAlerts = False


        Dim FileNameCal As String = ""

        ' The date label is reduced to eight characters by taking positions 1–4, 6–7 and 9–10 and
        ' skipping positions 5 and 8. A label shaped like yyyy/mm/dd becomes yyyymmdd between the
        ' fixed prefix and suffix.
        FileNameCal = "保管見積結果" & Mid(DataGuide, 1, 4) & Mid(DataGuide, 6, 2) & Mid(DataGuide, 9, 2) & "集計"

        xlsBook.SaveAs(FilePathEX & "\" & FileNameCal, ExcelOpenX, _
                       Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing, Excel.XlSaveAsAccessMode.xlNoChange, _
                       Type.Missing, Type.Missing, Type.Missing, _
                       Type.Missing, Type.Missing)

        ' COM references are released from the innermost outward: borders, range and sheet first,
        ' then the book after Close, then the application after Quit. Excel can only exit cleanly
        ' once nothing holds a reference to it.
        System.Runtime.InteropServices.Marshal.ReleaseComObject(bds)
        System.Runtime.InteropServices.Marshal.ReleaseComObject(rg)
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlsSheet)

        'ブックを閉じ解放
        xlsBook.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlsBook)

        'Excel を終了
        xlsApp.DisplayAlerts = True
        ' Alerts are turned back on before Quit so the setting does not stay off in this Excel
        ' instance.
        xlsApp.Quit()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(xlsApp)

        Catch
            'エラー時もExcelを保存せずに終了し解放
            xlsApp.DisplayAlerts = False
            ' On any failure inside the Try block, Excel is quit without saving and released. The
            ' exception is then rethrown to the caller.
            xlsApp.Quit()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(xlsApp)
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Tints cells as the grid paints them. A rank of 1 or 2 in any Rank_ column tints that cell
    ''' and the two cells to its left, which are the same block's price and ratio. A GEFlag of NP or
    ''' NPC tints columns 0 to 5 of its row. Header rows get no tint because their rank and flag
    ''' cells are null or non-numeric labels.
    ''' </summary>
    Private Sub dgvData_CellFormatting(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgvData.CellFormatting
        Dim dgv0 As DataGridView = CType(sender, DataGridView)

        If dgv0.Columns(e.ColumnIndex).Name = "Rank_01" Or dgv0.Columns(e.ColumnIndex).Name = "Rank_02" Or _
           dgv0.Columns(e.ColumnIndex).Name = "Rank_03" Or dgv0.Columns(e.ColumnIndex).Name = "Rank_04" Or _
           dgv0.Columns(e.ColumnIndex).Name = "Rank_05" Or dgv0.Columns(e.ColumnIndex).Name = "Rank_06" Or _
           dgv0.Columns(e.ColumnIndex).Name = "Rank_07" Or dgv0.Columns(e.ColumnIndex).Name = "Rank_08" Or _
           dgv0.Columns(e.ColumnIndex).Name = "Rank_09" Or dgv0.Columns(e.ColumnIndex).Name = "Rank_10" Then
            If IsDBNull(e.Value) = False Then
                If IsNumeric(e.Value) = True Then
                    Select Case CInt(e.Value)
                        Case 1
                            e.CellStyle.BackColor = Color.LightPink
                            ' The neighbouring cells are styled through their own Style, which
                            ' lasts beyond this paint. The current cell is styled only through
                            ' e.CellStyle for this pass.
                            dgv0(e.ColumnIndex - 1, e.RowIndex).Style.BackColor = Color.LightPink
                            dgv0(e.ColumnIndex - 2, e.RowIndex).Style.BackColor = Color.LightPink
                        Case 2
                            e.CellStyle.BackColor = Color.LightBlue
                            dgv0(e.ColumnIndex - 1, e.RowIndex).Style.BackColor = Color.LightBlue
                            dgv0(e.ColumnIndex - 2, e.RowIndex).Style.BackColor = Color.LightBlue
                    End Select
                End If
            End If
        End If

        ' GEFlag is grid column 1, so offsets −1 to +4 cover columns 0 to 5, from JAN_Code through
        ' Manufacture_Company.
        If dgv0.Columns(e.ColumnIndex).Name = "GEFlag" Then
            If IsDBNull(e.Value) = False Then
                Dim GEFlge As String

                GEFlge = CType(e.Value, String)

                If GEFlge = "NP" Then
                    e.CellStyle.BackColor = Color.LightGreen
                    dgv0(e.ColumnIndex - 1, e.RowIndex).Style.BackColor = Color.LightGreen
                    dgv0(e.ColumnIndex, e.RowIndex).Style.BackColor = Color.LightGreen
                    dgv0(e.ColumnIndex + 1, e.RowIndex).Style.BackColor = Color.LightGreen
                    dgv0(e.ColumnIndex + 2, e.RowIndex).Style.BackColor = Color.LightGreen
                    dgv0(e.ColumnIndex + 3, e.RowIndex).Style.BackColor = Color.LightGreen
                    dgv0(e.ColumnIndex + 4, e.RowIndex).Style.BackColor = Color.LightGreen
                ElseIf GEFlge = "NPC" Then
                    e.CellStyle.BackColor = Color.LightPink
                    dgv0(e.ColumnIndex - 1, e.RowIndex).Style.BackColor = Color.LightPink
                    dgv0(e.ColumnIndex, e.RowIndex).Style.BackColor = Color.LightPink
                    dgv0(e.ColumnIndex + 1, e.RowIndex).Style.BackColor = Color.LightPink
                    dgv0(e.ColumnIndex + 2, e.RowIndex).Style.BackColor = Color.LightPink
                    dgv0(e.ColumnIndex + 3, e.RowIndex).Style.BackColor = Color.LightPink
                    dgv0(e.ColumnIndex + 4, e.RowIndex).Style.BackColor = Color.LightPink
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation first, and answering No leaves everything untouched. The search,
    ''' export and back buttons are disabled while ExcelOut runs, so no second export or search
    ''' starts on the same fields. They are turned back on after the completion message.
    ''' </summary>
    Private Sub btnExcelOut_Click(sender As System.Object, e As System.EventArgs) Handles btnExcelOut.Click

        If MsgBox("Excelファイルを作成しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.No Then

            Exit Sub
        End If

        ' The progress bar and its label replace the hint label during the export.
        pgbCreate.Visible = True
        lblProgress.Visible = True
        lblProgress.Text = "Excel出力 進行状況"
        lblExplanation.Visible = False

        btnSearch.Enabled = False
        btnExcelOut.Enabled = False
        btnBack.Enabled = False

        Call ExcelOut()

        MsgBox("ファイル作成終了しました。")

        'プログレスバー非表示
        pgbCreate.Value = 0
        ' Resetting the bar to 0 before hiding it means the next export starts from empty.
        pgbCreate.Visible = False
        lblProgress.Visible = False
        lblExplanation.Visible = True

        btnSearch.Enabled = True
        btnExcelOut.Enabled = True
        btnBack.Enabled = True

    End Sub

    ''' <summary>
    ''' Each MouseHover handler puts a one-line hint in lblExplanation, and the matching MouseLeave
    ''' handler clears it.
    ''' </summary>
    Private Sub btnExcelOut_MouseHover(sender As Object, e As System.EventArgs) Handles btnExcelOut.MouseHover
        lblExplanation.Text = "検索結果をExcel出力します。"
    End Sub

    Private Sub btnExcelOut_MouseLeave(sender As Object, e As System.EventArgs) Handles btnExcelOut.MouseLeave
        lblExplanation.Text = ""
    End Sub

    ''' <summary>
    ''' Each search reruns DataDisp, which rebuilds the query and binds the grid to a new result
    ''' table.
    ''' </summary>
    Private Sub btnSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch.Click

        Call DataDisp()

    End Sub
    Private Sub btnSearch_MouseHover(sender As Object, e As System.EventArgs) Handles btnSearch.MouseHover
        lblExplanation.Text = "品目を検索実行します"
    End Sub

    Private Sub btnSearch_MouseLeave(sender As Object, e As System.EventArgs) Handles btnSearch.MouseLeave
        lblExplanation.Text = ""
    End Sub

    Private Sub btnHelp_Click(sender As System.Object, e As System.EventArgs) Handles btnHelp.Click
        Dim ps As Process = HelpStart(".\Help\H18.pdf")
    End Sub

    Private Sub btnHelp_MouseHover(sender As Object, e As System.EventArgs) Handles btnHelp.MouseHover
        lblExplanation.Text = "このページのヘルプを表示します。"
    End Sub

    Private Sub btnHelp_MouseLeave(sender As Object, e As System.EventArgs) Handles btnHelp.MouseLeave
        lblExplanation.Text = ""
    End Sub

    ''' <summary>
    ''' Unbinding the grid before closing detaches it from the result table, including its two
    ''' inserted header rows.
    ''' </summary>
    Private Sub btnBack_Click(sender As System.Object, e As System.EventArgs) Handles btnBack.Click

        dgvData.DataSource = Nothing
        Close()

    End Sub

    Private Sub btnBack_MouseHover(sender As Object, e As System.EventArgs) Handles btnBack.MouseHover
        lblExplanation.Text = "ページをクローズします。"
    End Sub

    Private Sub btnBack_MouseLeave(sender As Object, e As System.EventArgs) Handles btnBack.MouseLeave
        lblExplanation.Text = ""
    End Sub

End Class
