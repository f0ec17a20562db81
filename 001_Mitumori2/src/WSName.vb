''' <summary>
''' Form that keeps the names in table WSName: the pharmacy's own name under WSCode P0000 and the
''' wholesalers under P0001 to P0010. CreateFiles, CollectFiles, ResultFileOut and ResultList read
''' the rows with OnStageFlag '1' in WSCode order, and the names become parts of file names.
''' StartPage and ResultOut set btnDataSave.Enabled and lblMessage on the default instance long
''' before the form is shown, so nothing here sets them.
''' </summary>
Public Class WSName

    Private Sub WSName_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This overrides the designer client size of 1550 x 933.
        Me.ClientSize = New System.Drawing.Size(730, 460)
        lblExplanation.Text = ""

        Call DispWSName()
    End Sub

    ''' <summary>
    ''' The boxes in WSCode order: index 0 is the pharmacy (P0000), 1 to 10 the wholesalers
    ''' (P0001 to P0010).
    ''' </summary>
    Private Function NameBoxes() As TextBox()
        Return New TextBox() {txtPhName, txtWSName_01, txtWSName_02, txtWSName_03, txtWSName_04, txtWSName_05, _
            txtWSName_06, txtWSName_07, txtWSName_08, txtWSName_09, txtWSName_10}
    End Function

    ''' <summary>
    ''' Shows the stored names that are on stage; the other boxes are left empty.
    ''' </summary>
    Private Sub DispWSName()
        Dim DBcnn1 As System.Data.OleDb.OleDbConnection
        Dim oleDba As System.Data.OleDb.OleDbDataAdapter
        Dim pds As New DataSet()
        Dim strSQL As String
        Dim sqlDr As DataRow
        Dim Boxes() As TextBox = NameBoxes()
        Dim i As Integer

        For i = 0 To 10
            Boxes(i).Text = ""
        Next

        DBcnn1 = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        DBcnn1.Open()

        strSQL = "SELECT WSName.WSCode, WSName.WSName FROM WSName WHERE WSName.OnStageFlag = '1' ORDER BY WSName.WSCode;"
        oleDba = New System.Data.OleDb.OleDbDataAdapter(strSQL, DBcnn1)
        oleDba.Fill(pds, "NewTBL")

        For Each sqlDr In pds.Tables(0).Rows
            For i = 0 To 10
                If sqlDr("WSCode") = "P" & Format(i, "0000") Then
                    Boxes(i).Text = sqlDr("WSName")
                End If
            Next
        Next sqlDr

        pds.Dispose()
        oleDba.Dispose()
        DBcnn1.Close()
    End Sub

    ''' <summary>
    ''' Writes one row per filled box, on stage. A blank box takes its code off stage; its row, if
    ''' any, keeps the last name.
    ''' </summary>
    Private Sub btnDataSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDataSave.Click
        Dim DBcnn1 As System.Data.OleDb.OleDbConnection
        Dim DBcmd1 As System.Data.OleDb.OleDbCommand
        Dim Boxes() As TextBox = NameBoxes()
        Dim Code As String
        Dim NewName As String
        Dim i As Integer

        DBcnn1 = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        DBcnn1.Open()
        DBcmd1 = DBcnn1.CreateCommand()

        For i = 0 To 10
            Code = "P" & Format(i, "0000")
            NewName = Trim(Boxes(i).Text)
            If NewName <> "" Then
                DBcmd1.CommandText = "DELETE FROM WSName WHERE WSCode = ?;"
                DBcmd1.Parameters.Clear()
                DBcmd1.Parameters.AddWithValue("@WSCode", Code)
                DBcmd1.ExecuteNonQuery()

                DBcmd1.CommandText = "INSERT INTO WSName(WSCode, WSName, OnStageFlag) Values(?, ?, ?);"
                DBcmd1.Parameters.Clear()
                DBcmd1.Parameters.AddWithValue("@WSCode", Code)
                DBcmd1.Parameters.AddWithValue("@WSName", NewName)
                DBcmd1.Parameters.AddWithValue("@OnStageFlag", "1")
                DBcmd1.ExecuteNonQuery()
            Else
                DBcmd1.CommandText = "UPDATE WSName SET OnStageFlag = ? WHERE WSCode = ?;"
                DBcmd1.Parameters.Clear()
                DBcmd1.Parameters.AddWithValue("@OnStageFlag", "0")
                DBcmd1.Parameters.AddWithValue("@WSCode", Code)
                DBcmd1.ExecuteNonQuery()
            End If
        Next

        DBcmd1.Dispose()
        DBcnn1.Close()

        Call DispWSName()
        MsgBox("卸問屋名、識別名を登録しました。")
    End Sub

    Private Sub btnDataSave_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDataSave.MouseHover
        lblExplanation.Text = "入力した名称を登録します。"
    End Sub

    Private Sub btnDataSave_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDataSave.MouseLeave
        lblExplanation.Text = ""
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub

    Private Sub btnBack_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseHover
        lblExplanation.Text = "ページをクローズします。"
    End Sub

    Private Sub btnBack_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        lblExplanation.Text = ""
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Dim p As System.Diagnostics.Process
        ' H08 is the one number the other forms leave free in the help sequence.
        p = HelpStart(".\Help\H08.pdf")
    End Sub

    Private Sub btnHelp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.MouseHover
        lblExplanation.Text = "このページのヘルプを表示します。"
    End Sub

    Private Sub btnHelp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.MouseLeave
        lblExplanation.Text = ""
    End Sub

End Class
