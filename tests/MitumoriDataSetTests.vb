''' <summary>The program's typed DataSet MitumoriDataSet over its database.</summary>
Public Class MitumoriDataSetTests

    <Fact>
    Public Sub FillThroughOleDbGivesTypedRowsWithTheStoredValues()
        ProgramDb()
        Dim ds As New Mitumori2.MitumoriDataSet()
        ' ProgramOleDb builds the named type from the given arguments. As the result is typed
        ' Object, Open, Parameters and Fill bind late.
        Dim cnt As Object = ProgramOleDb("OleDbConnection", "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        cnt.Open()
        Try
            ' Removes any row an earlier run left under S09999, so Assert.Single below finds only
            ' this insert.
            Dim del As Object = ProgramOleDb("OleDbCommand", "DELETE FROM SaveEstimatePrice WHERE SaveCode = ?", cnt)
            del.Parameters.AddWithValue("@SaveCode", "S09999")
            del.ExecuteNonQuery()
            ' Rank is bracketed as in Access SQL. The ? markers bind in the order the parameters
            ' are added, not by their names.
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

        ' The typed DataSet has nineteen tables; only SaveEstimatePrice is filled here.
        Assert.Equal(19, ds.Tables.Count)
        Dim row As Mitumori2.MitumoriDataSet.SaveEstimatePriceRow = Assert.Single(ds.SaveEstimatePrice)
        Assert.Equal("W01", row.WS_Code)
        Assert.Equal("1234567010101", row.HOT_Code)
        Assert.Equal(100.5, row.Pac_TotalNo)
        Assert.Equal(12345, row.EstimatePrice)
        ' Rank comes back as Short though an Integer was bound, so the typed column sets the type.
        Assert.Equal(CShort(2), row.Rank)
        Assert.Equal(0.125, row.ProfitRatio)
        Assert.Equal("S09999", row.SaveCode)
        ' NHI was not part of the insert, so it stays Null.
        Assert.True(row.IsNHINull())
    End Sub
End Class
