''' <summary>
''' The WSName form as a user meets it: names typed and saved come back when the form opens again,
''' a blank box goes off stage, and the state StartPage gave the form beforehand stays.
''' </summary>
Public Class WSNameTests


    Private Function OnStage() As String
        Dim names As New List(Of String)
        For Each r As DataRow In Sql("SELECT WSCode, WSName FROM WSName WHERE OnStageFlag='1' ORDER BY WSCode;").Rows
            names.Add(r("WSCode") & " " & r("WSName"))
        Next
        Return String.Join(",", names)
    End Function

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
