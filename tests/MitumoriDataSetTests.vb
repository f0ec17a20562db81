''' <summary>The program's typed DataSet MitumoriDataSet over its database (issue 6).</summary>
Public Class MitumoriDataSetTests

    ' The OleDb classes the program is built with (off Windows the stand-in compiled into it); the test
    ' names them through the program's assembly, as System.Data holds classes of the same names.
    Private Shared Function ProgramOleDb(name As String, ParamArray args As Object()) As Object
        Return Activator.CreateInstance(GetType(Mitumori2.MitumoriDataSet).Assembly.GetType("System.Data.OleDb." & name, True), args)
    End Function

    <Fact>
    Public Sub FillThroughOleDbGivesTypedRowsWithTheStoredValues()
        ' As the program's first start does, the database comes from the template beside the program.
        Dim db As String = Ui.WinPath("C:\Mitumori2\DB\Mitumori.accdb")
        If Not IO.File.Exists(db) Then
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(db))
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Mitumori.accdb"), db)
        End If
        Dim ds As New Mitumori2.MitumoriDataSet()
        Dim cnt As Object = ProgramOleDb("OleDbConnection", "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        cnt.Open()
        Try
            Dim del As Object = ProgramOleDb("OleDbCommand", "DELETE FROM SaveEstimatePrice WHERE SaveCode = ?", cnt)
            del.Parameters.AddWithValue("@SaveCode", "S09999")
            del.ExecuteNonQuery()
            Dim ins As Object = ProgramOleDb("OleDbCommand", "INSERT INTO SaveEstimatePrice (WS_Code, HOT_Code, Pac_TotalNo, EstimatePrice, [Rank], ProfitRatio, SaveCode) VALUES (?, ?, ?, ?, ?, ?, ?)", cnt)
            ins.Parameters.AddWithValue("@WS_Code", "W01")
            ins.Parameters.AddWithValue("@HOT_Code", "1234567010101")
            ins.Parameters.AddWithValue("@Pac_TotalNo", 100.5)
            ins.Parameters.AddWithValue("@EstimatePrice", 12345)
            ins.Parameters.AddWithValue("@Rank", 2)
            ins.Parameters.AddWithValue("@ProfitRatio", 0.125)
            ins.Parameters.AddWithValue("@SaveCode", "S09999")
            ins.ExecuteNonQuery()
            Dim da As Object = ProgramOleDb("OleDbDataAdapter", "SELECT * FROM SaveEstimatePrice WHERE SaveCode = 'S09999'", cnt)
            da.Fill(ds.SaveEstimatePrice)
        Finally
            cnt.Close()
        End Try

        Assert.Equal(19, ds.Tables.Count)
        Dim row As Mitumori2.MitumoriDataSet.SaveEstimatePriceRow = Assert.Single(ds.SaveEstimatePrice)
        Assert.Equal("W01", row.WS_Code)
        Assert.Equal("1234567010101", row.HOT_Code)
        Assert.Equal(100.5, row.Pac_TotalNo)
        Assert.Equal(12345, row.EstimatePrice)
        Assert.Equal(CShort(2), row.Rank)
        Assert.Equal(0.125, row.ProfitRatio)
        Assert.Equal("S09999", row.SaveCode)
        Assert.True(row.IsNHINull())
    End Sub
End Class
