''' <summary>
''' The WSName form as a user meets it: names typed and saved come back when the form opens again,
''' a blank box goes off stage, and the state StartPage gave the form beforehand stays.
''' </summary>
Public Class WSNameTests

    Private ReadOnly Db As String = Ui.WinPath("C:\Mitumori2\DB\Mitumori.accdb")

    ''' <summary>Runs SQL on the program's database (SQLite under the stand-in), made from the template as StartPage does.</summary>
    Private Function Sql(text As String) As DataTable
        If Not IO.File.Exists(Db) Then
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(Db))
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Mitumori.accdb"), Db)
        End If
        Dim t As New DataTable()
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Db)
            c.Open()
            t.Load(New Mono.Data.Sqlite.SqliteCommand(text, c).ExecuteReader())
        End Using
        Return t
    End Function

    Private Function OnStage() As String
        Dim names As New List(Of String)
        For Each r As DataRow In Sql("SELECT WSCode, WSName FROM WSName WHERE OnStageFlag='1' ORDER BY WSCode;").Rows
            names.Add(r("WSCode") & " " & r("WSName"))
        Next
        Return String.Join(",", names)
    End Function

    ''' <summary>Opens the form as DataUpdate does and runs act once it is up; the form is closed after.</summary>
    Private Sub WhileOpen(f As Form, act As Action)
        Dim err As Exception = Nothing
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               Try
                                   act()
                               Catch ex As Exception
                                   err = ex
                               Finally
                                   If f.Visible Then f.Close()
                               End Try
                           End Sub
        t.Start()
        f.ShowDialog()
        t.Dispose()
        If err IsNot Nothing Then Throw err
    End Sub

    <Fact>
    Public Sub SavedNamesComeBackAndABlankBoxGoesOffStage()
        Dim seen As List(Of String) = Ui.Run(
            Sub()
                Sql("DELETE FROM WSName;")
                Dim f = Mitumori2.My.MyProject.Forms.WSName
                ' As StartPage leaves it when a trial has ended; the form must not undo it.
                f.lblMessage.Text = "試用期間が終了しました。"
                f.btnDataSave.Enabled = True

                WhileOpen(f, Sub()
                                 f.txtPhName.Text = "みどり薬局"
                                 f.txtWSName_01.Text = "東邦"
                                 f.txtWSName_02.Text = "スズケン"
                                 f.txtWSName_03.Text = "アルフレッサ"
                                 Ui.Click(f.btnDataSave)
                                 f.txtWSName_04.Text = "未登録"
                                 Ui.Click(f.btnBack)
                             End Sub)
                Assert.Equal("P0000 みどり薬局,P0001 東邦,P0002 スズケン,P0003 アルフレッサ", OnStage())

                Dim shown As String = ""
                WhileOpen(f, Sub()
                                 shown = f.txtPhName.Text & "," & f.txtWSName_03.Text & "," & f.txtWSName_04.Text & "," & f.lblMessage.Text
                                 f.txtWSName_02.Text = " "
                                 Ui.Click(f.btnDataSave)
                                 Ui.Click(f.btnBack)
                             End Sub)
                Assert.Equal("みどり薬局,アルフレッサ,,試用期間が終了しました。", shown)
                Assert.Equal("P0000 みどり薬局,P0001 東邦,P0003 アルフレッサ", OnStage())
            End Sub)
        Assert.Equal(2, seen.Count)
    End Sub
End Class
