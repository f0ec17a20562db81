' Builds the SaveCrossCalc table in an Access database through OLE DB. The table puts up to five
' saved sets (each picked by a SaveCode) side by side, with one row per HOT_Code/JAN_Code product.
' On load, the form copies five date/comment/code triples from StartPage's labels and fills a
' combo with distinct WSCode/WSName pairs. The create button runs CreateData. CreateData empties
' the table, inserts the product rows of the checked sets, and fills their descriptive columns. It
' then writes one group of numbered slot columns per checked set, taken either from each set's
' rank-1 entry or from the entry whose WS_Code matches the combo. ChangePrdEstDet opens after
' that. The check boxes gate the create button, the radio buttons gate the combo, and every query
' binds its values by position through SetParameters.
Imports System.Data.OleDb

''' <summary>
''' The form declares no fields of its own. State between steps lives in its controls (five check
''' boxes, two radio buttons, the combo and the code labels) and in SaveCrossCalc, which CreateData
''' rebuilds from an empty table on every run.
''' </summary>
Public Class ChangePrdEst

    ''' <summary>
    ''' Runs when the form loads. It fixes the client area at 750 by 430, resets the progress bar
    ''' and hint label, and mirrors StartPage's fifteen labels so that slot n here (date, comment,
    ''' code) shows what slot n shows there. lblCalcCode_n is what CreateData later reads as the
    ''' SaveCode behind check box n, so these copies are the only link between this form and the
    ''' sets listed on StartPage.
    ''' </summary>
    Private Sub ChangePrdEst_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ClientSize = New System.Drawing.Size(750, 430)

        prgProgress.Value = 0
        lblExplanation.Text = ""

        ' These blanks are replaced by the StartPage copies below. After Load, each label holds
        ' StartPage's text as read at that moment, so later changes on StartPage appear only when
        ' this form loads again.
        lblCalcDate_1.Text = ""
        lblCalcDate_2.Text = ""
        lblCalcDate_3.Text = ""
        lblCalcDate_4.Text = ""
        lblCalcDate_5.Text = ""

        lblCalcComment_1.Text = ""
        lblCalcComment_2.Text = ""
        lblCalcComment_3.Text = ""
        lblCalcComment_4.Text = ""
        lblCalcComment_5.Text = ""

        lblCalcCode_1.Text = ""
        lblCalcCode_2.Text = ""
        lblCalcCode_3.Text = ""
        lblCalcCode_4.Text = ""
        lblCalcCode_5.Text = ""

        ' StartPage is reached through its type name, and its labels are read only here, so they
        ' need to hold their values before this form loads.
        lblCalcDate_1.Text = StartPage.lblCalcDate_1.Text
        lblCalcDate_2.Text = StartPage.lblCalcDate_2.Text
        lblCalcDate_3.Text = StartPage.lblCalcDate_3.Text
        lblCalcDate_4.Text = StartPage.lblCalcDate_4.Text
        lblCalcDate_5.Text = StartPage.lblCalcDate_5.Text

        lblCalcComment_1.Text = StartPage.lblCalcComment_1.Text
        lblCalcComment_2.Text = StartPage.lblCalcComment_2.Text
        lblCalcComment_3.Text = StartPage.lblCalcComment_3.Text
        lblCalcComment_4.Text = StartPage.lblCalcComment_4.Text
        lblCalcComment_5.Text = StartPage.lblCalcComment_5.Text

        ' The code labels carry the SaveCode values. CreateData reads these local copies, not
        ' StartPage, when it packs the checked slots into CalcCode.
        lblCalcCode_1.Text = StartPage.lblCalcCode_1.Text
        lblCalcCode_2.Text = StartPage.lblCalcCode_2.Text
        lblCalcCode_3.Text = StartPage.lblCalcCode_3.Text
        lblCalcCode_4.Text = StartPage.lblCalcCode_4.Text
        lblCalcCode_5.Text = StartPage.lblCalcCode_5.Text

        ' The combo is filled last. It needs a database read but nothing from the labels, so its
        ' place after them is not required by any data dependency.
        WsNameGet()
    End Sub

    ''' <summary>
    ''' Loads distinct WSCode/WSName pairs into cmbWsSelect. GROUP BY on both columns collapses
    ''' repeated pairs from SaveWSNameRep into one row each, and ORDER BY sorts by name, so two
    ''' codes sharing a name appear as two adjacent entries. The bound table becomes the combo's
    ''' source, and its SelectedValue later supplies the WS_Code for the selected-value branch of
    ''' CreateData.
    ''' </summary>
    Private Sub WsNameGet()
        Dim i As Integer = 0

        Dim cnt As OleDbConnection
        ' Both this method and CreateData open their own connection to the same Access file at a
        ' fixed absolute path through the ACE OLE DB 12.0 provider. If the file or the provider is
        ' absent, Open throws, and the exception leaves Load before the combo is bound.
        cnt = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        cnt.Open()

        Dim cmd As OleDbCommand = cnt.CreateCommand

        Dim Ds As New DataSet
        Dim Da As New OleDbDataAdapter
        Dim sSql As String = ""

        ' WSNameRep is aliased to WSName so that DisplayMember can refer to it; the alias and the
        ' two member names set below must stay in step. Example: source rows (01, A), (01, A),
        ' (02, B) become two rows, (01, A) and (02, B), listed in name order.
        sSql = "SELECT SaveWSNameRep.WSCode, SaveWSNameRep.WSNameRep AS WSName FROM(SaveWSNameRep) GROUP BY SaveWSNameRep.WSCode, SaveWSNameRep.WSNameRep ORDER BY SaveWSNameRep.WSNameRep;"

        Da = New OleDbDataAdapter(sSql, cnt)

        ' Fill runs the query on the already open connection and creates a table named NewTBL
        ' inside the DataSet. The name serves only as the key for the Tables lookup on the next
        ' line.
        Da.Fill(Ds, "NewTBL")

        ' Once the source and members are set, SelectedValue returns the WSCode of the chosen row,
        ' or Nothing when the query returned no rows. SetParameters later turns that Nothing into
        ' an empty string.
        cmbWsSelect.DataSource = Ds.Tables("NewTBL")
        cmbWsSelect.DisplayMember = "WSName"
        cmbWsSelect.ValueMember = "WSCode"

        ' The rows were copied into the DataTable by Fill, so closing the connection here does not
        ' take them away from the combo. No further database reads happen for the list until the
        ' form loads again.
        Ds.Dispose()
        Da.Dispose()
        cnt.Close()
    End Sub

    ''' <summary>
    ''' Both buttons are disabled while CreateData runs, so neither a second run nor a Back click
    ''' can start partway through. Finally re-enables them even if a query throws. An exception
    ''' still leaves this handler after Finally runs, so the progress reset and ChangePrdEstDet.Show
    ''' are reached only when CreateData completes.
    ''' </summary>
    Private Sub btnCreateData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreateData.Click
        ' The bar starts from 0 so that each run shows marks 1 to 5 afresh.
        prgProgress.Value = 0

        btnCreateData.Enabled = False
        btnBack.Enabled = False

        Try
            CreateData()
        Finally
            btnCreateData.Enabled = True
            btnBack.Enabled = True
        End Try
        prgProgress.Value = 0
        ' ChangePrdEstDet is opened by its type name only after SaveCrossCalc has been rebuilt.
        ' Show is modeless, so this form stays open behind it.
        ChangePrdEstDet.Show()
    End Sub

    Private Sub btnCreateData_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCreateData.MouseHover
        ' Hover and leave handlers share lblExplanation as a hint line. This hover writes a
        ' sentence saying that the button creates the data for comparing the change over time, and
        ' the leave handler blanks it.
        lblExplanation.Text = "推移を比較するデータを作ります。"
    End Sub

    Private Sub btnCreateData_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCreateData.MouseLeave
        lblExplanation.Text = ""
    End Sub

    ''' <summary>
    ''' Replaces the command's parameters with one per value, in argument order. OLE DB binds '?'
    ''' placeholders by position and ignores names, so every parameter is named '?' and the k-th
    ''' value fills the k-th placeholder. Callers must pass exactly as many values as the SQL has
    ''' placeholders, in the order they appear in the text.
    ''' </summary>
    Private Sub SetParameters(ByVal cmd As OleDbCommand, ByVal ParamArray values() As Object)
        ' Clearing first matters because CreateData reuses one command object for every statement.
        ' Without it, the previous statement's values would stay bound ahead of the new ones and
        ' shift every placeholder.
        cmd.Parameters.Clear()
        For Each value As Object In values
            ' Each value is converted to a String before AddWithValue infers the parameter type,
            ' so SaveCode and WS_Code are always sent as text parameters. A Nothing value, such as
            ' an empty combo's SelectedValue, becomes an empty string.
            cmd.Parameters.AddWithValue("?", Convert.ToString(value))
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds SaveCrossCalc in a fixed sequence that later steps depend on. It empties the table,
    ''' inserts HOT_Code rows, then inserts JAN-only rows, then fills descriptive columns from
    ''' ProductMaster and afterwards from the saved rows, and finally writes one group of _0k
    ''' columns per checked set. All statements share one connection and one command. The count i of
    ''' checked boxes picks which SQL variant runs at each parameterised step.
    ''' </summary>
    Private Sub CreateData()
        ' i counts the checked boxes and ends between 0 and 5. It is also the highest filled index
        ' of CalcCode and the number of slot column groups written later.
        Dim i As Integer = 0

        ' CalcCode(5) has indices 0 to 5. Index 0 stays unused so that CalcCode(k) feeds slot
        ' columns _0k. Checked boxes are packed without gaps: with boxes 2 and 4 checked, i
        ' becomes 2, CalcCode(1) takes lblCalcCode_2 and CalcCode(2) takes lblCalcCode_4, so their
        ' results land in the _01 and _02 columns, not _02 and _04.
        Dim CalcCode(5) As String

        ' The five checks run in box order, which keeps the slot order equal to the on-screen
        ' order of the checked sets.
        If chbData_01.Checked = True Then
            i = i + 1
            CalcCode(i) = lblCalcCode_1.Text
        End If

        If chbData_02.Checked = True Then
            i = i + 1
            CalcCode(i) = lblCalcCode_2.Text
        End If

        If chbData_03.Checked = True Then
            i = i + 1
            CalcCode(i) = lblCalcCode_3.Text
        End If

        If chbData_04.Checked = True Then
            i = i + 1
            CalcCode(i) = lblCalcCode_4.Text
        End If

        If chbData_05.Checked = True Then
            i = i + 1
            CalcCode(i) = lblCalcCode_5.Text
        End If

        Dim cnt As OleDbConnection
        ' This connection is opened before the Try. If Open throws, the Finally below is never
        ' entered and there is nothing to close.
        cnt = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        cnt.Open()

        Dim cmd As OleDbCommand = cnt.CreateCommand

        Dim Ds As New DataSet
        Dim Da As New OleDbDataAdapter
        Dim sSql As String = ""

        ' Nothing from here to Finally runs inside a transaction, so each ExecuteNonQuery takes
        ' effect on its own. A failure partway leaves SaveCrossCalc holding whatever earlier steps
        ' wrote, and Finally only releases the objects and closes the connection.
        Try
        'クロス用CrossCalcテーブルの初期化
        prgProgress.Maximum = 5

        ' The table is emptied first because every later step inserts or updates in place. Without
        ' it, rows and slot values from a previous run, possibly with other boxes checked, would
        ' mix with the new ones. The bar's maximum of five matches the five progress marks set
        ' along the way.
        cmd.CommandText = "Delete from SaveCrossCalc;"
        cmd.ExecuteNonQuery()

        'クロス集計
        Select Case i
            ' The case that matches i picks the statement whose count of 'SaveCode=?' alternatives
            ' equals the number of checked sets, and the SetParameters call after it supplies
            ' CalcCode(1) to CalcCode(i) in that order. The inner query keeps rows of the chosen
            ' sets whose HOT_Code is not '-', and GROUP BY over HOT_Code and JAN_Code makes the
            ' pairs distinct.
            Case 1
                cmd.CommandText = "INSERT INTO SaveCrossCalc ( Hot_Code, Jan_Code ) SELECT TT.Hot_Code, TT.Jan_Code FROM (SELECT SaveEstimatePrice.HOT_Code, SaveEstimatePrice.JAN_Code FROM(SaveEstimatePrice) WHERE (((SaveEstimatePrice.HOT_Code)<>'-') AND ((SaveEstimatePrice.SaveCode)=?)))  AS TT GROUP BY TT.Hot_Code, TT.Jan_Code;"
                SetParameters(cmd, CalcCode(1))
            ' Example with two sets: a HOT_Code/JAN_Code pair present in both sets yields a single
            ' SaveCrossCalc row. One HOT_Code listed with two different JAN_Code values yields two
            ' rows, one per pair.
            Case 2
                cmd.CommandText = "INSERT INTO SaveCrossCalc ( Hot_Code, Jan_Code ) SELECT TT.Hot_Code, TT.Jan_Code FROM (SELECT SaveEstimatePrice.HOT_Code, SaveEstimatePrice.JAN_Code FROM(SaveEstimatePrice) WHERE (((SaveEstimatePrice.HOT_Code)<>'-') AND ((SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=?)))  AS TT GROUP BY TT.Hot_Code, TT.Jan_Code;"
                SetParameters(cmd, CalcCode(1), CalcCode(2))
            Case 3
                cmd.CommandText = "INSERT INTO SaveCrossCalc ( Hot_Code, Jan_Code ) SELECT TT.Hot_Code, TT.Jan_Code FROM (SELECT SaveEstimatePrice.HOT_Code, SaveEstimatePrice.JAN_Code FROM(SaveEstimatePrice) WHERE (((SaveEstimatePrice.HOT_Code)<>'-') AND ((SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=?)))  AS TT GROUP BY TT.Hot_Code, TT.Jan_Code;"
                SetParameters(cmd, CalcCode(1), CalcCode(2), CalcCode(3))
            Case 4
                cmd.CommandText = "INSERT INTO SaveCrossCalc ( Hot_Code, Jan_Code ) SELECT TT.Hot_Code, TT.Jan_Code FROM (SELECT SaveEstimatePrice.HOT_Code, SaveEstimatePrice.JAN_Code FROM(SaveEstimatePrice) WHERE (((SaveEstimatePrice.HOT_Code)<>'-') AND ((SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=?)))  AS TT GROUP BY TT.Hot_Code, TT.Jan_Code;"
                SetParameters(cmd, CalcCode(1), CalcCode(2), CalcCode(3), CalcCode(4))
            ' Five is the highest case because only five check boxes can feed CalcCode.
            Case 5
                cmd.CommandText = "INSERT INTO SaveCrossCalc ( Hot_Code, Jan_Code ) SELECT TT.Hot_Code, TT.Jan_Code FROM (SELECT SaveEstimatePrice.HOT_Code, SaveEstimatePrice.JAN_Code FROM(SaveEstimatePrice) WHERE (((SaveEstimatePrice.HOT_Code)<>'-') AND ((SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=?)))  AS TT GROUP BY TT.Hot_Code, TT.Jan_Code;"
                SetParameters(cmd, CalcCode(1), CalcCode(2), CalcCode(3), CalcCode(4), CalcCode(5))
        End Select
        ' The statement chosen above runs once here, after the Select Case. Its command text and
        ' parameters both come from the case that matched i.
        cmd.ExecuteNonQuery()
        ' Progress mark 1: rows carrying a HOT_Code are in place.
        prgProgress.Value = 1
        'JANだけの商品をクロスCalcテーブルに追加

        cmd.Parameters.Clear()
        ' Adds JAN-only products (HOT_Code '-'). This must run after the HOT insert, because the
        ' LEFT JOIN ... Is Null skips any JAN already present in SaveCrossCalc. The subquery is
        ' filtered by SaveCode like the HOT insert, so JAN-only products come from the chosen
        ' snapshots only.
        Select Case i
            ' In the GROUP BY, SaveCrossCalc.JAN_Code is Null for every row the HAVING keeps, so
            ' grouping reduces to distinct JAN_Code/HOT_Code pairs. Because HOT_Code is '-' for
            ' all of these rows, each JAN_Code is inserted once even when several chosen sets list
            ' it.
            Case 1
                cmd.CommandText = "INSERT INTO SaveCrossCalc ( JAN_Code, HOT_Code ) SELECT TT.JAN_Code, TT.HOT_Code FROM (SELECT SaveEstimatePrice.JAN_Code, SaveEstimatePrice.HOT_Code FROM(SaveEstimatePrice) WHERE (((SaveEstimatePrice.HOT_Code)='-') AND ((SaveEstimatePrice.SaveCode)=?)))  AS TT LEFT JOIN SaveCrossCalc ON TT.JAN_Code = SaveCrossCalc.JAN_Code GROUP BY TT.JAN_Code, TT.HOT_Code, SaveCrossCalc.JAN_Code HAVING (((SaveCrossCalc.JAN_Code) Is Null));"
                SetParameters(cmd, CalcCode(1))
            Case 2
                ' Example: a JAN_Code listed with HOT_Code '-' in both chosen sets, and not
                ' already on any inserted HOT row, gives one new row. A JAN_Code already sitting
                ' on a HOT row gives none, so that product stays represented only by the HOT row.
                cmd.CommandText = "INSERT INTO SaveCrossCalc ( JAN_Code, HOT_Code ) SELECT TT.JAN_Code, TT.HOT_Code FROM (SELECT SaveEstimatePrice.JAN_Code, SaveEstimatePrice.HOT_Code FROM(SaveEstimatePrice) WHERE (((SaveEstimatePrice.HOT_Code)='-') AND ((SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=?)))  AS TT LEFT JOIN SaveCrossCalc ON TT.JAN_Code = SaveCrossCalc.JAN_Code GROUP BY TT.JAN_Code, TT.HOT_Code, SaveCrossCalc.JAN_Code HAVING (((SaveCrossCalc.JAN_Code) Is Null));"
                SetParameters(cmd, CalcCode(1), CalcCode(2))
            Case 3
                cmd.CommandText = "INSERT INTO SaveCrossCalc ( JAN_Code, HOT_Code ) SELECT TT.JAN_Code, TT.HOT_Code FROM (SELECT SaveEstimatePrice.JAN_Code, SaveEstimatePrice.HOT_Code FROM(SaveEstimatePrice) WHERE (((SaveEstimatePrice.HOT_Code)='-') AND ((SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=?)))  AS TT LEFT JOIN SaveCrossCalc ON TT.JAN_Code = SaveCrossCalc.JAN_Code GROUP BY TT.JAN_Code, TT.HOT_Code, SaveCrossCalc.JAN_Code HAVING (((SaveCrossCalc.JAN_Code) Is Null));"
                SetParameters(cmd, CalcCode(1), CalcCode(2), CalcCode(3))
            Case 4
                cmd.CommandText = "INSERT INTO SaveCrossCalc ( JAN_Code, HOT_Code ) SELECT TT.JAN_Code, TT.HOT_Code FROM (SELECT SaveEstimatePrice.JAN_Code, SaveEstimatePrice.HOT_Code FROM(SaveEstimatePrice) WHERE (((SaveEstimatePrice.HOT_Code)='-') AND ((SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=?)))  AS TT LEFT JOIN SaveCrossCalc ON TT.JAN_Code = SaveCrossCalc.JAN_Code GROUP BY TT.JAN_Code, TT.HOT_Code, SaveCrossCalc.JAN_Code HAVING (((SaveCrossCalc.JAN_Code) Is Null));"
                SetParameters(cmd, CalcCode(1), CalcCode(2), CalcCode(3), CalcCode(4))
            Case 5
                cmd.CommandText = "INSERT INTO SaveCrossCalc ( JAN_Code, HOT_Code ) SELECT TT.JAN_Code, TT.HOT_Code FROM (SELECT SaveEstimatePrice.JAN_Code, SaveEstimatePrice.HOT_Code FROM(SaveEstimatePrice) WHERE (((SaveEstimatePrice.HOT_Code)='-') AND ((SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=?)))  AS TT LEFT JOIN SaveCrossCalc ON TT.JAN_Code = SaveCrossCalc.JAN_Code GROUP BY TT.JAN_Code, TT.HOT_Code, SaveCrossCalc.JAN_Code HAVING (((SaveCrossCalc.JAN_Code) Is Null));"
                SetParameters(cmd, CalcCode(1), CalcCode(2), CalcCode(3), CalcCode(4), CalcCode(5))
        End Select
        ' Run after the Select Case, as with the first insert, using the parameters bound by the
        ' matching case.
        cmd.ExecuteNonQuery()
        ' Cleared because the ProductMaster update that follows has no placeholders.
        cmd.Parameters.Clear()
        ' Progress mark 2: every row of SaveCrossCalc now exists, and the remaining steps only
        ' update them.
        prgProgress.Value = 2

        '商品マスターの情報をHOTコードベースでCalcに追加
        cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN ProductMaster ON SaveCrossCalc.HOT_Code = ProductMaster.HOT_Code SET SaveCrossCalc.NHI_Code = [ProductMaster]![NHI_Code], SaveCrossCalc.GEFlag = [ProductMaster]![GEFlag], SaveCrossCalc.Sales_Name = [ProductMaster]![Sales_Name], SaveCrossCalc.Distribution_Company = [ProductMaster]![Distribution_Company], SaveCrossCalc.Manufacture_Company = [ProductMaster]![Manufacture_Company], SaveCrossCalc.Comp_Name = [ProductMaster]![Comp_Name], SaveCrossCalc.Standard = [ProductMaster]![Standard], SaveCrossCalc.Package = [ProductMaster]![Package], SaveCrossCalc.Pac_TotalNo = [ProductMaster]![Pac_TotalNo], SaveCrossCalc.CodeBook = [ProductMaster]![Sales_Name] & ' ' & [ProductMaster]![Comp_Name] & ' ' & [ProductMaster]![Distribution_Company];"
        ' Fills the descriptive columns of rows whose HOT_Code matches a ProductMaster row,
        ' including NHI_Code, which no later step writes. CodeBook joins Sales_Name, Comp_Name and
        ' Distribution_Company with single spaces. Access's & treats a Null part as empty, so
        ' Sales_Name 'X', Comp_Name Null and Distribution_Company 'Y' give 'X  Y' with two spaces.
        ' Rows with no master match are left as inserted, which the next step tests through
        ' Sales_Name Is Null.
        cmd.ExecuteNonQuery()
        ' Progress mark 3: rows found in ProductMaster now have their descriptive columns.
        prgProgress.Value = 3
        '商品マスター商品名がないものを、保管済データから予定価格のコードのひとつを使い追加
        Select Case i
            ' Only rows whose Sales_Name is still Null after the ProductMaster pass are filled
            ' here, from saved rows of the chosen sets with the same HOT_Code. The HOT_Code<>'-'
            ' filter keeps JAN-only rows out. When several saved rows match one product, the
            ' UPDATE has no ordering, so the SQL does not fix which row's values remain. Unlike
            ' the two inserts, each case runs its own ExecuteNonQuery.
            Case 1
                cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.HOT_Code = SaveEstimatePrice.HOT_Code SET SaveCrossCalc.Sales_Name = [SaveEstimatePrice]![Sales_Name], SaveCrossCalc.GEFlag = [SaveEstimatePrice]![GEFlag], SaveCrossCalc.Distribution_Company = [SaveEstimatePrice]![Distribution_Company], SaveCrossCalc.Manufacture_Company = [SaveEstimatePrice]![Manufacture_Company], SaveCrossCalc.Comp_Name = [SaveEstimatePrice]![Comp_Name], SaveCrossCalc.Standard = [SaveEstimatePrice]![Standard], SaveCrossCalc.Package = [SaveEstimatePrice]![Package], SaveCrossCalc.Pac_TotalNo = [SaveEstimatePrice]![Pac_TotalNo], SaveCrossCalc.CodeBook = [SaveEstimatePrice]![Sales_Name] & ' ' & [SaveEstimatePrice]![Comp_Name] & ' ' & [SaveEstimatePrice]![Distribution_Company] WHERE (((SaveCrossCalc.Sales_Name) Is Null) AND ((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                SetParameters(cmd, CalcCode(1))
                cmd.ExecuteNonQuery()
            Case 2
                ' As in the inserts, the number of SaveCode alternatives and the number of values
                ' passed grow together with i. They must stay equal for each case, or the codes
                ' bind to the wrong placeholders.
                cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.HOT_Code = SaveEstimatePrice.HOT_Code SET SaveCrossCalc.Sales_Name = [SaveEstimatePrice]![Sales_Name], SaveCrossCalc.GEFlag = [SaveEstimatePrice]![GEFlag], SaveCrossCalc.Distribution_Company = [SaveEstimatePrice]![Distribution_Company], SaveCrossCalc.Manufacture_Company = [SaveEstimatePrice]![Manufacture_Company], SaveCrossCalc.Comp_Name = [SaveEstimatePrice]![Comp_Name], SaveCrossCalc.Standard = [SaveEstimatePrice]![Standard], SaveCrossCalc.Package = [SaveEstimatePrice]![Package], SaveCrossCalc.Pac_TotalNo = [SaveEstimatePrice]![Pac_TotalNo], SaveCrossCalc.CodeBook = [SaveEstimatePrice]![Sales_Name] & ' ' & [SaveEstimatePrice]![Comp_Name] & ' ' & [SaveEstimatePrice]![Distribution_Company] WHERE (((SaveCrossCalc.Sales_Name) Is Null) AND ((SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                SetParameters(cmd, CalcCode(1), CalcCode(2))
                cmd.ExecuteNonQuery()
            Case 3
                cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.HOT_Code = SaveEstimatePrice.HOT_Code SET SaveCrossCalc.Sales_Name = [SaveEstimatePrice]![Sales_Name], SaveCrossCalc.GEFlag = [SaveEstimatePrice]![GEFlag], SaveCrossCalc.Distribution_Company = [SaveEstimatePrice]![Distribution_Company], SaveCrossCalc.Manufacture_Company = [SaveEstimatePrice]![Manufacture_Company], SaveCrossCalc.Comp_Name = [SaveEstimatePrice]![Comp_Name], SaveCrossCalc.Standard = [SaveEstimatePrice]![Standard], SaveCrossCalc.Package = [SaveEstimatePrice]![Package], SaveCrossCalc.Pac_TotalNo = [SaveEstimatePrice]![Pac_TotalNo], SaveCrossCalc.CodeBook = [SaveEstimatePrice]![Sales_Name] & ' ' & [SaveEstimatePrice]![Comp_Name] & ' ' & [SaveEstimatePrice]![Distribution_Company] WHERE (((SaveCrossCalc.Sales_Name) Is Null) AND ((SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                SetParameters(cmd, CalcCode(1), CalcCode(2), CalcCode(3))
                cmd.ExecuteNonQuery()
            Case 4
                cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.HOT_Code = SaveEstimatePrice.HOT_Code SET SaveCrossCalc.Sales_Name = [SaveEstimatePrice]![Sales_Name], SaveCrossCalc.GEFlag = [SaveEstimatePrice]![GEFlag], SaveCrossCalc.Distribution_Company = [SaveEstimatePrice]![Distribution_Company], SaveCrossCalc.Manufacture_Company = [SaveEstimatePrice]![Manufacture_Company], SaveCrossCalc.Comp_Name = [SaveEstimatePrice]![Comp_Name], SaveCrossCalc.Standard = [SaveEstimatePrice]![Standard], SaveCrossCalc.Package = [SaveEstimatePrice]![Package], SaveCrossCalc.Pac_TotalNo = [SaveEstimatePrice]![Pac_TotalNo], SaveCrossCalc.CodeBook = [SaveEstimatePrice]![Sales_Name] & ' ' & [SaveEstimatePrice]![Comp_Name] & ' ' & [SaveEstimatePrice]![Distribution_Company] WHERE (((SaveCrossCalc.Sales_Name) Is Null) AND ((SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                SetParameters(cmd, CalcCode(1), CalcCode(2), CalcCode(3), CalcCode(4))
                cmd.ExecuteNonQuery()
            Case 5
                ' This fallback copies GEFlag and Package along with the names, but not NHI_Code.
                ' A product filled here therefore keeps NHI_Code as the insert left it.
                cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.HOT_Code = SaveEstimatePrice.HOT_Code SET SaveCrossCalc.Sales_Name = [SaveEstimatePrice]![Sales_Name], SaveCrossCalc.GEFlag = [SaveEstimatePrice]![GEFlag], SaveCrossCalc.Distribution_Company = [SaveEstimatePrice]![Distribution_Company], SaveCrossCalc.Manufacture_Company = [SaveEstimatePrice]![Manufacture_Company], SaveCrossCalc.Comp_Name = [SaveEstimatePrice]![Comp_Name], SaveCrossCalc.Standard = [SaveEstimatePrice]![Standard], SaveCrossCalc.Package = [SaveEstimatePrice]![Package], SaveCrossCalc.Pac_TotalNo = [SaveEstimatePrice]![Pac_TotalNo], SaveCrossCalc.CodeBook = [SaveEstimatePrice]![Sales_Name] & ' ' & [SaveEstimatePrice]![Comp_Name] & ' ' & [SaveEstimatePrice]![Distribution_Company] WHERE (((SaveCrossCalc.Sales_Name) Is Null) AND ((SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=? Or (SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                SetParameters(cmd, CalcCode(1), CalcCode(2), CalcCode(3), CalcCode(4), CalcCode(5))
                cmd.ExecuteNonQuery()
        End Select

        'JAN追加情報を紐づけ
        cmd.Parameters.Clear()
        ' JAN-only rows (HOT_Code '-') take their descriptive columns from any SaveEstimatePrice
        ' row with the same JAN_Code, with no SaveCode filter, so sets that were not checked can
        ' supply them too. This statement overwrites without testing Sales_Name, sets neither
        ' GEFlag nor Package, and builds CodeBook from Sales_Name and Comp_Name only.
        cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.JAN_Code = SaveEstimatePrice.JAN_Code SET SaveCrossCalc.Sales_Name = [SaveEstimatePrice]![Sales_Name], SaveCrossCalc.Distribution_Company = [SaveEstimatePrice]![Distribution_Company], SaveCrossCalc.Manufacture_Company = [SaveEstimatePrice]![Manufacture_Company], SaveCrossCalc.Comp_Name = [SaveEstimatePrice]![Comp_Name], SaveCrossCalc.Standard = [SaveEstimatePrice]![Standard], SaveCrossCalc.Pac_TotalNo = [SaveEstimatePrice]![Pac_TotalNo], SaveCrossCalc.CodeBook = [SaveEstimatePrice]![Sales_Name] & ' ' & [SaveEstimatePrice]![Comp_Name]  WHERE (((SaveCrossCalc.HOT_Code)='-'));"
        cmd.ExecuteNonQuery()

        ' Progress mark 4: descriptive columns are done, and what follows depends on the radio
        ' buttons. If neither radio button is checked, no slot columns are written and the bar
        ' stays at 4.
        prgProgress.Value = 4

        'データの作成
        '落札卸の状況を選択していたとき
        If rbnWsMove.Checked = True Then
            ' Rank-1 mode. For each checked set k, statements filtered on Rank = 1 write that
            ' entry's EstimatePrice, Rank, ProfitRatio and WS_Name into the _0k columns. HOT rows
            ' are joined on HOT_Code and JAN-only rows on JAN_Code. A product with no rank-1 entry
            ' in set k keeps its _0k columns as the insert left them. Within each case, all HOT
            ' statements run before the JAN ones.
            Select Case i
                ' Example with i = 1: a HOT row whose rank-1 entry in set CalcCode(1) has WS_Name
                ' A ends with WsName_01 = A and Rank_01 = 1. Only the _01 columns are written.
                Case 1
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.HOT_Code = SaveEstimatePrice.HOT_Code SET SaveCrossCalc.EstPrice_01 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_01 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_01 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_01 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(1))
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.JAN_Code = SaveEstimatePrice.JAN_Code SET SaveCrossCalc.EstPrice_01 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_01 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_01 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_01 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(1))
                    cmd.ExecuteNonQuery()
                ' Case 2 repeats the case-1 statements for slot _02 with CalcCode(2). The column
                ' suffix and the CalcCode index must stay paired, since swapping either would put
                ' one set's values into another set's slot.
                Case 2
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.HOT_Code = SaveEstimatePrice.HOT_Code SET SaveCrossCalc.EstPrice_01 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_01 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_01 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_01 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(1))
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.HOT_Code = SaveEstimatePrice.HOT_Code SET SaveCrossCalc.EstPrice_02 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_02 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_02 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_02 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(2))
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.JAN_Code = SaveEstimatePrice.JAN_Code SET SaveCrossCalc.EstPrice_01 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_01 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_01 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_01 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(1))
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.JAN_Code = SaveEstimatePrice.JAN_Code SET SaveCrossCalc.EstPrice_02 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_02 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_02 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_02 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(2))
                    cmd.ExecuteNonQuery()
                ' Each higher case adds one HOT statement and one JAN statement, so case k runs 2k
                ' statements; this one runs six.
                Case 3
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.HOT_Code = SaveEstimatePrice.HOT_Code SET SaveCrossCalc.EstPrice_01 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_01 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_01 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_01 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(1))
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.HOT_Code = SaveEstimatePrice.HOT_Code SET SaveCrossCalc.EstPrice_02 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_02 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_02 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_02 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(2))
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.HOT_Code = SaveEstimatePrice.HOT_Code SET SaveCrossCalc.EstPrice_03 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_03 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_03 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_03 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(3))
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.JAN_Code = SaveEstimatePrice.JAN_Code SET SaveCrossCalc.EstPrice_01 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_01 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_01 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_01 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(1))
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.JAN_Code = SaveEstimatePrice.JAN_Code SET SaveCrossCalc.EstPrice_02 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_02 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_02 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_02 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(2))
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.JAN_Code = SaveEstimatePrice.JAN_Code SET SaveCrossCalc.EstPrice_03 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_03 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_03 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_03 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(3))
                    cmd.ExecuteNonQuery()
                Case 4
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.HOT_Code = SaveEstimatePrice.HOT_Code SET SaveCrossCalc.EstPrice_01 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_01 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_01 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_01 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(1))
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.HOT_Code = SaveEstimatePrice.HOT_Code SET SaveCrossCalc.EstPrice_02 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_02 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_02 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_02 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(2))
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.HOT_Code = SaveEstimatePrice.HOT_Code SET SaveCrossCalc.EstPrice_03 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_03 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_03 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_03 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(3))
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.HOT_Code = SaveEstimatePrice.HOT_Code SET SaveCrossCalc.EstPrice_04 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_04 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_04 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_04 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(4))
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.JAN_Code = SaveEstimatePrice.JAN_Code SET SaveCrossCalc.EstPrice_01 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_01 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_01 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_01 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(1))
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.JAN_Code = SaveEstimatePrice.JAN_Code SET SaveCrossCalc.EstPrice_02 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_02 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_02 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_02 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(2))
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.JAN_Code = SaveEstimatePrice.JAN_Code SET SaveCrossCalc.EstPrice_03 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_03 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_03 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_03 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(3))
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.JAN_Code = SaveEstimatePrice.JAN_Code SET SaveCrossCalc.EstPrice_04 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_04 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_04 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_04 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(4))
                    cmd.ExecuteNonQuery()

                ' Case 5 fills all five slots: five HOT statements, then five JAN statements, each
                ' pairing CalcCode(k) with the _0k columns.
                Case 5
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.HOT_Code = SaveEstimatePrice.HOT_Code SET SaveCrossCalc.EstPrice_01 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_01 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_01 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_01 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(1))
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.HOT_Code = SaveEstimatePrice.HOT_Code SET SaveCrossCalc.EstPrice_02 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_02 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_02 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_02 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(2))
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.HOT_Code = SaveEstimatePrice.HOT_Code SET SaveCrossCalc.EstPrice_03 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_03 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_03 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_03 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(3))
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.HOT_Code = SaveEstimatePrice.HOT_Code SET SaveCrossCalc.EstPrice_04 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_04 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_04 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_04 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(4))
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.HOT_Code = SaveEstimatePrice.HOT_Code SET SaveCrossCalc.EstPrice_05 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_05 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_05 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_05 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(5))
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.JAN_Code = SaveEstimatePrice.JAN_Code SET SaveCrossCalc.EstPrice_01 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_01 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_01 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_01 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(1))
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.JAN_Code = SaveEstimatePrice.JAN_Code SET SaveCrossCalc.EstPrice_02 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_02 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_02 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_02 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(2))
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.JAN_Code = SaveEstimatePrice.JAN_Code SET SaveCrossCalc.EstPrice_03 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_03 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_03 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_03 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(3))
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.JAN_Code = SaveEstimatePrice.JAN_Code SET SaveCrossCalc.EstPrice_04 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_04 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_04 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_04 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(4))
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveCrossCalc INNER JOIN SaveEstimatePrice ON SaveCrossCalc.JAN_Code = SaveEstimatePrice.JAN_Code SET SaveCrossCalc.EstPrice_05 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_05 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_05 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_05 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.Rank)=1) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(5))
                    cmd.ExecuteNonQuery()
            End Select

            ' Mark 5 is set only inside the branch that ran.
            prgProgress.Value = 5
        End If
        'コードをもとにしたデータを作成
        '落札順位の状況を選択していたとき
        If rbnRankMove.Checked = True Then
            ' Selected-value mode. Instead of rank 1, each statement keeps the saved row whose
            ' WS_Code equals cmbWsSelect.SelectedValue, so slot k shows that entry's price, rank,
            ' ratio and name in set k. Every statement binds two values, the set's SaveCode first
            ' and the combo value second, matching the order of the two '?' marks in its WHERE
            ' clause. The join lists SaveEstimatePrice first, but SET writes only SaveCrossCalc
            ' columns.
            Select Case i
                ' Example: if the combo's WS_Code has Rank 3 on a product in set CalcCode(1),
                ' Rank_01 becomes 3 and Ratio_01 takes that row's ProfitRatio. Where that WS_Code
                ' has no row for the product in the set, the _01 columns are not written.
                Case 1
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.HOT_Code = SaveCrossCalc.HOT_Code SET SaveCrossCalc.EstPrice_01 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_01 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_01 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_01 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(1), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.JAN_Code = SaveCrossCalc.JAN_Code SET SaveCrossCalc.EstPrice_01 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_01 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_01 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_01 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(1), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()
                Case 2
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.HOT_Code = SaveCrossCalc.HOT_Code SET SaveCrossCalc.EstPrice_01 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_01 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_01 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_01 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(1), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.HOT_Code = SaveCrossCalc.HOT_Code SET SaveCrossCalc.EstPrice_02 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_02 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_02 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_02 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(2), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.JAN_Code = SaveCrossCalc.JAN_Code SET SaveCrossCalc.EstPrice_01 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_01 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_01 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_01 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(1), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.JAN_Code = SaveCrossCalc.JAN_Code SET SaveCrossCalc.EstPrice_02 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_02 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_02 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_02 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(2), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()

                ' A product missing from one set keeps that slot as inserted while its other slots
                ' fill, which lets the rows line up across sets.
                Case 3
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.HOT_Code = SaveCrossCalc.HOT_Code SET SaveCrossCalc.EstPrice_01 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_01 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_01 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_01 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(1), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.HOT_Code = SaveCrossCalc.HOT_Code SET SaveCrossCalc.EstPrice_02 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_02 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_02 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_02 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(2), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.HOT_Code = SaveCrossCalc.HOT_Code SET SaveCrossCalc.EstPrice_03 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_03 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_03 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_03 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(3), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.JAN_Code = SaveCrossCalc.JAN_Code SET SaveCrossCalc.EstPrice_01 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_01 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_01 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_01 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(1), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.JAN_Code = SaveCrossCalc.JAN_Code SET SaveCrossCalc.EstPrice_02 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_02 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_02 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_02 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(2), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.JAN_Code = SaveCrossCalc.JAN_Code SET SaveCrossCalc.EstPrice_03 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_03 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_03 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_03 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(3), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()
                Case 4
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.HOT_Code = SaveCrossCalc.HOT_Code SET SaveCrossCalc.EstPrice_01 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_01 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_01 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_01 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(1), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.HOT_Code = SaveCrossCalc.HOT_Code SET SaveCrossCalc.EstPrice_02 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_02 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_02 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_02 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(2), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.HOT_Code = SaveCrossCalc.HOT_Code SET SaveCrossCalc.EstPrice_03 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_03 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_03 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_03 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(3), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.HOT_Code = SaveCrossCalc.HOT_Code SET SaveCrossCalc.EstPrice_04 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_04 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_04 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_04 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(4), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.JAN_Code = SaveCrossCalc.JAN_Code SET SaveCrossCalc.EstPrice_01 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_01 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_01 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_01 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(1), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.JAN_Code = SaveCrossCalc.JAN_Code SET SaveCrossCalc.EstPrice_02 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_02 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_02 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_02 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(2), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.JAN_Code = SaveCrossCalc.JAN_Code SET SaveCrossCalc.EstPrice_03 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_03 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_03 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_03 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(3), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.JAN_Code = SaveCrossCalc.JAN_Code SET SaveCrossCalc.EstPrice_04 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_04 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_04 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_04 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(4), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()

                ' Case 5 writes all five slots: five HOT statements, then five JAN statements,
                ' each binding CalcCode(k) with the same combo value.
                Case 5
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.HOT_Code = SaveCrossCalc.HOT_Code SET SaveCrossCalc.EstPrice_01 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_01 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_01 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_01 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(1), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.HOT_Code = SaveCrossCalc.HOT_Code SET SaveCrossCalc.EstPrice_02 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_02 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_02 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_02 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(2), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.HOT_Code = SaveCrossCalc.HOT_Code SET SaveCrossCalc.EstPrice_03 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_03 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_03 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_03 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(3), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.HOT_Code = SaveCrossCalc.HOT_Code SET SaveCrossCalc.EstPrice_04 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_04 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_04 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_04 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(4), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.HOT_Code = SaveCrossCalc.HOT_Code SET SaveCrossCalc.EstPrice_05 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_05 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_05 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_05 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)<>'-'));"
                    SetParameters(cmd, CalcCode(5), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()


                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.JAN_Code = SaveCrossCalc.JAN_Code SET SaveCrossCalc.EstPrice_01 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_01 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_01 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_01 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(1), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.JAN_Code = SaveCrossCalc.JAN_Code SET SaveCrossCalc.EstPrice_02 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_02 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_02 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_02 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(2), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.JAN_Code = SaveCrossCalc.JAN_Code SET SaveCrossCalc.EstPrice_03 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_03 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_03 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_03 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(3), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.JAN_Code = SaveCrossCalc.JAN_Code SET SaveCrossCalc.EstPrice_04 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_04 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_04 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_04 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(4), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "UPDATE SaveEstimatePrice INNER JOIN SaveCrossCalc ON SaveEstimatePrice.JAN_Code = SaveCrossCalc.JAN_Code SET SaveCrossCalc.EstPrice_05 = [SaveEstimatePrice]![EstimatePrice], SaveCrossCalc.Rank_05 = [SaveEstimatePrice]![Rank], SaveCrossCalc.Ratio_05 = [SaveEstimatePrice]![ProfitRatio], SaveCrossCalc.WsName_05 = [SaveEstimatePrice]![WS_Name] WHERE (((SaveEstimatePrice.SaveCode)=?) AND ((SaveEstimatePrice.WS_Code)=?) AND ((SaveEstimatePrice.HOT_Code)='-'));"
                    SetParameters(cmd, CalcCode(5), cmbWsSelect.SelectedValue)
                    cmd.ExecuteNonQuery()
            End Select
            ' Progress mark 5 for this branch. The click handler resets the bar to 0 once
            ' CreateData returns.
            prgProgress.Value = 5
        End If
        Finally
        ' Runs whether the steps complete or throw. It disposes the DataSet and adapter and closes
        ' the shared connection.
        Ds.Dispose()
        Da.Dispose()
        cnt.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Each of the five check boxes reruns ButtonControll on every change, so the create button
    ''' follows the current state of the boxes.
    ''' </summary>
    Private Sub chbData_01_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbData_01.CheckedChanged
        Call ButtonControll()
    End Sub

    Private Sub chbData_02_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbData_02.CheckedChanged
        Call ButtonControll()
    End Sub

    Private Sub chbData_03_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbData_03.CheckedChanged
        Call ButtonControll()
    End Sub

    Private Sub chbData_04_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbData_04.CheckedChanged
        Call ButtonControll()
    End Sub

    Private Sub chbData_05_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbData_05.CheckedChanged
        Call ButtonControll()
    End Sub
    ''' <summary>
    ''' Enables btnCreateData exactly when at least one of the five boxes is checked, since every
    ''' variant of CreateData's SQL needs at least one SaveCode. Example: clearing the last checked
    ''' box disables the button, and checking any one re-enables it.
    ''' </summary>
    Private Sub ButtonControll()
        If chbData_01.Checked = False And chbData_02.Checked = False And chbData_03.Checked = False And chbData_04.Checked = False And chbData_05.Checked = False Then
            btnCreateData.Enabled = False
        Else
            btnCreateData.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Passes the relative path .\Help\H15.pdf to HelpStart; the returned Process is held only in a
    ''' local.
    ''' </summary>
    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Dim p As System.Diagnostics.Process
        p = HelpStart(".\Help\H15.pdf")
    End Sub

    Private Sub btnHelp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.MouseHover
        ' The hover hint says this shows the help for this page; the leave handler below blanks
        ' it.
        lblExplanation.Text = "このページのヘルプを表示します。"
    End Sub

    Private Sub btnHelp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.MouseLeave
        lblExplanation.Text = ""
    End Sub

    ''' <summary>
    ''' Resets the bar and closes the form. SaveCrossCalc keeps whatever the last run built.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.Click
        prgProgress.Value = 0
        Me.Close()
    End Sub

    Private Sub btnBack_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseHover
        ' The hover hint says the page will be closed; leaving the button blanks it.
        lblExplanation.Text = "ページをクローズします。"
    End Sub

    Private Sub btnBack_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        lblExplanation.Text = ""
    End Sub

    ''' <summary>
    ''' Choosing the selected-value mode enables the combo whose SelectedValue CreateData reads.
    ''' These handlers react only to clicks, so before the first click the combo keeps the Enabled
    ''' state the form started with.
    ''' </summary>
    Private Sub rbnRankMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbnRankMove.Click
        cmbWsSelect.Enabled = True
    End Sub

    ''' <summary>
    ''' The rank-1 branch of CreateData ignores the combo, so choosing that mode disables it.
    ''' </summary>
    Private Sub rbnWsMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbnWsMove.Click
        cmbWsSelect.Enabled = False
    End Sub
End Class
