''' <summary>The database stand-in: the programs' Access SQL run as written over SQLite.</summary>
Public Class OleDbTests

    ''' <summary>
    ''' The search program's connection string; FreshViewDb puts the file it names in place before
    ''' opening it.
    ''' </summary>
    Private Const ViewDb As String = "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori_View.accdb"

    ''' <summary>A fresh copy of the template beside the tests as the search program's database; runs the statements.</summary>
    Private Shared Function FreshViewDb(ParamArray sql As String()) As Object
        ' The copy goes under the user profile, where the tests open the file that the
        ' C:\Mitumori2 path in ViewDb names.
        Dim db As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "Mitumori2", "DB", "Mitumori_View.accdb")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(db))
        ' Overwrite is on, so each test starts from the template and no row of an earlier test
        ' remains.
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Mitumori.accdb"), db, True)
        Dim cn As Object = ProgramOleDb("OleDbConnection", ViewDb)
        cn.Open()
        For Each s As String In sql
            Run(cn, s)
        Next
        Return cn
    End Function

    Private Shared Function Run(cn As Object, sql As String, ParamArray values As Object()) As Integer
        Dim cmd As Object = cn.CreateCommand()
        cmd.CommandText = sql
        For Each v As Object In values
            cmd.Parameters.AddWithValue("@p", v)
        Next
        Return cmd.ExecuteNonQuery()
    End Function

    Private Shared Function Rows(cn As Object, sql As String) As DataRowCollection
        ' Each call fills a new DataSet, so rows read earlier are never mixed into the result.
        Dim ds As New DataSet
        Dim da As Object = ProgramOleDb("OleDbDataAdapter", sql, cn)
        da.Fill(ds, "NewTBL")
        Return ds.Tables("NewTBL").Rows
    End Function

    ''' <summary>
    ''' The keywords differ in case from Code_Book and are not next to each other there, yet they
    ''' find the row; a key with no hit shows the caution label instead.
    ''' </summary>
    <Fact>
    Public Sub SearchFindsByCodeBookKeywordsAndSaysNoHitOtherwise()
        Dim cn As Object = FreshViewDb(
            "INSERT INTO ProductMaster (HOT_Code, Code_Book) VALUES ('H1', 'Loxonin Tab 60mg DAIICHI')",
            "INSERT INTO EstimatePrice (HOT_Code, JAN_Code, Comp_Name, Standard, EstimatePrice, TT_NHI, [Rank], UnitProfit, CalcedDate) VALUES ('H1', '4987', 'loxoprofen', '60mg', 8, 10, 1, 2.5, '2025/01/31')")
        cn.Close()
        Dim form As MitumoriSearch.Search = Nothing
        Ui.Run(Sub()
                   form = New MitumoriSearch.Search()
                   form.Show()
                   form.txtSearchKey.Text = "loxonin daiichi"
                   form.btnSearch.PerformClick()
                   Assert.Equal(1, form.dgvPrdData.Rows.Count)
                   Assert.False(form.lblCaution.Visible)
                   form.txtSearchKey.Text = "aspirin"
                   form.btnSearch.PerformClick()
                   Assert.True(form.lblCaution.Visible)
                   Assert.Equal("ヒットしません。検索キーを短くする等してください。", form.lblCaution.Text)
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub MissingDatabaseFailsOnOpen()
        ' Creating the connection must not throw. The fault comes only from Open, as an
        ' OleDbException.
        Dim cn As Object = ProgramOleDb("OleDbConnection", "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\NoSuch.accdb")
        Dim ex As Exception = Assert.ThrowsAny(Of Exception)(Sub() cn.Open())
        Assert.Equal("OleDbException", ex.GetType().Name)
    End Sub

    <Fact>
    Public Sub TextAndArithmeticFollowAccess()
        Dim cn As Object = FreshViewDb(
            "INSERT INTO ProductMaster (HOT_Code, Sales_Name, Comp_Name, Distribution_Company, Pac_TotalNo, UnitNo) VALUES ('H1', 'A', NULL, 'D', 5, 2)",
            "INSERT INTO NHI (NHI_Code, NHI) VALUES ('N1', 2.5)",
            "INSERT INTO EstimatePrice (HOT_Code, NHI_Code, EstimatePrice, TT_NHI, Pac_TotalNo) VALUES ('h1  ', 'N1', 3, 4, 1)")
        ' & takes Null as "" (DataUpdate's Code_Book)
        Run(cn, "UPDATE ProductMaster SET ProductMaster.Code_Book = [ProductMaster]![Sales_Name] & ' ' & [ProductMaster]![Comp_Name] & ' ' & [ProductMaster]![Distribution_Company];")
        ' Comp_Name is Null, so it adds nothing but both spaces around it stay: A, space, space,
        ' D.
        Assert.Equal("A  D", CStr(Rows(cn, "SELECT Code_Book FROM ProductMaster")(0)(0)))
        ' SET items take effect in order: Code_Book reads the Comp_Name set before it (DataUpdate's AddNHI)
        Run(cn, "UPDATE ProductMaster SET ProductMaster.Comp_Name = 'G', ProductMaster.Code_Book = [ProductMaster]![Sales_Name] & ' ' & [ProductMaster]![Comp_Name];")
        Assert.Equal("A G", CStr(Rows(cn, "SELECT Code_Book FROM ProductMaster")(0)(0)))
        ' / divides as Double; the join matches 'h1  ' with 'H1'; the updated table may be the right-hand one
        Run(cn, "UPDATE ProductMaster INNER JOIN EstimatePrice ON ProductMaster.HOT_Code = EstimatePrice.HOT_Code SET EstimatePrice.ProfitRatio = 1-[EstimatePrice]![EstimatePrice]/[EstimatePrice]![TT_NHI], EstimatePrice.UnitProfit = [ProductMaster]![Pac_TotalNo]/[ProductMaster]![UnitNo];")
        ' ProfitRatio = 1 − 3/4 = 0.25 and UnitProfit = 5/2 = 2.5, not the integer 2.
        Dim r As DataRow = Rows(cn, "SELECT ProfitRatio, UnitProfit FROM EstimatePrice")(0)
        Assert.Equal(0.25, CDbl(r(0)), 9)
        Assert.Equal(2.5, CDbl(r(1)), 9)
        ' a Double into a Long column rounds half to even: 2.5 -> 2, 7.5 -> 8
        Run(cn, "UPDATE NHI INNER JOIN EstimatePrice ON NHI.NHI_Code = EstimatePrice.NHI_Code SET EstimatePrice.TT_NHI = [NHI]![NHI]*[EstimatePrice]![Pac_TotalNo];")
        ' This row goes in through a parameter, so the rounding into the Long column is checked
        ' for a bound value as well as for SQL arithmetic.
        Run(cn, "INSERT INTO EstimatePrice (HOT_Code, TT_NHI) VALUES (?, ?)", "H2", 7.5)
        ' The first row's TT_NHI is 2.5 × 1 = 2.5, stored as 2. The assertions expect 'h1  '
        ' before 'H2', so this sort ignores case.
        Dim tt As DataRowCollection = Rows(cn, "SELECT TT_NHI FROM EstimatePrice ORDER BY HOT_Code")
        Assert.Equal(2, CInt(tt(0)(0)))
        Assert.Equal(8, CInt(tt(1)(0)))
        ' a parameter with a trailing space matches, as PastEstDet binds SaveCode & " "
        Run(cn, "INSERT INTO SaveWSNameRep (WSCode, WSNameRep, SaveCode) VALUES ('W1', 'X', 'S00001')")
        Dim da As Object = ProgramOleDb("OleDbDataAdapter", "SELECT SaveWSNameRep.WSNameRep AS WSName FROM(SaveWSNameRep) WHERE (((SaveWSNameRep.SaveCode)=?));", cn)
        da.SelectCommand.Parameters.AddWithValue("@SaveCode", "S00001 ")
        Dim ds As New DataSet
        da.Fill(ds, "NewTBL")
        ' Exactly one row, the seeded S00001, though the bound code ends in a space.
        Assert.Equal(1, ds.Tables(0).Rows.Count)
        cn.Close()
    End Sub

    <Fact>
    Public Sub FlagsDeletesAndGroupingFollowAccess()
        ' InputedCode's 'h1' is lower case, and the flag update below still joins it to
        ' ProductMaster's 'H1'.
        Dim cn As Object = FreshViewDb(
            "INSERT INTO ProductMaster (HOT_Code, NHI_Code, Comp_Name, Standard, Manufacture_Company) VALUES ('H1', 'N1', 'C', 'S', 'M')",
            "INSERT INTO NHI_Code (NHI_Code, Compaund, Standard, Manufacture_Company) VALUES ('N1', 'C', 'S', 'M')",
            "INSERT INTO InputedCode (CodeNo, Check_Flag, Code_Flag) VALUES ('h1', -1, 'U')")
        ' constants in GROUP BY (DataUpdate's MitumoriList)
        Run(cn, "INSERT INTO InputedCode ( CodeNo, Compaund, Standard, Manufacture_Company, Check_Flag, Code_Flag ) SELECT NHI_Code.NHI_Code, NHI_Code.Compaund, NHI_Code.Standard, NHI_Code.Manufacture_Company, -1 AS 式1, 'F' AS 式2 FROM(NHI_Code) GROUP BY NHI_Code.NHI_Code, NHI_Code.Compaund, NHI_Code.Standard, NHI_Code.Manufacture_Company, -1, 'F';")
        ' a Yes/No column holds -1 for True and defaults to 0 (False)
        Assert.Equal(1, Rows(cn, "SELECT * FROM ProductMaster WHERE Mit_Flag = False").Count)
        ' Copies Check_Flag −1 into Mit_Flag only through the 'U' row. The grouped row added above
        ' carries 'F' and the code N1, which is no HOT code.
        Run(cn, "UPDATE InputedCode INNER JOIN ProductMaster ON InputedCode.CodeNo = ProductMaster.HOT_Code SET ProductMaster.Mit_Flag = [InputedCode]![Check_Flag] WHERE (((InputedCode.Code_Flag)='U'));")
        Dim flagged As DataRowCollection = Rows(cn, "SELECT ProductMaster.Mit_Flag FROM ProductMaster WHERE ProductMaster.Mit_Flag = True")
        Assert.Equal(1, flagged.Count)
        Assert.True(CBool(flagged(0)(0)))
        ' DELETE T.col FROM(T) removes the rows (ResultSave)
        Run(cn, "DELETE InputedCode.Code_Flag FROM(InputedCode) WHERE (((InputedCode.Code_Flag)='F'));")
        ' The grouped 'F' row is gone and the seeded 'U' row stays, which leaves one row.
        Assert.Equal(1, Rows(cn, "SELECT * FROM InputedCode").Count)
        cn.Close()
    End Sub

End Class
