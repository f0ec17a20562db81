''' <summary>
''' Menu form that shows the latest tally results copied from StartPage and opens the analysis and
''' output dialogs from there. On load it copies StartPage's date, comment and code labels into its
''' own and enables buttons based on that text. Each button has a click handler that opens its
''' dialog modally, plus a hover and leave pair that writes and then clears a one-line hint in
''' lblExplanation. The buttons share no state except that hint label.
''' </summary>
Public Class SearchResult

    ''' <summary>
    ''' Reads StartPage's default form instance, so StartPage's labels must already hold the current
    ''' tally text. They are read only at load, so later changes on StartPage do not show here until
    ''' the form is loaded again.
    ''' </summary>
    Private Sub SearchResult_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Me.ClientSize = New System.Drawing.Size(750, 430)
        ' Starts the hint empty so it matches the state that every MouseLeave handler restores.
        lblExplanation.Text = ""

        lblCalcDate.Text = StartPage.lblCalcDate.Text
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

        lblCalcCode_1.Text = StartPage.lblCalcCode_1.Text
        lblCalcCode_2.Text = StartPage.lblCalcCode_2.Text
        lblCalcCode_3.Text = StartPage.lblCalcCode_3.Text
        lblCalcCode_4.Text = StartPage.lblCalcCode_4.Text
        lblCalcCode_5.Text = StartPage.lblCalcCode_5.Text

        ' Exact string match against StartPage's no-tally message. Any other text, including an
        ' empty string, enables the three result buttons.
        If lblCalcDate.Text = "集計していません。" Then
            btnUnitProfit.Enabled = False
            btnResultList.Enabled = False
            btnResultFileOut.Enabled = False
        Else
            btnUnitProfit.Enabled = True
            btnResultList.Enabled = True
            btnResultFileOut.Enabled = True
        End If

        ' The two trend buttons depend on the first numbered date slot instead of the main date.
        ' For example, a main date with an empty lblCalcDate_1 leaves the result buttons enabled
        ' and the trend buttons disabled.
        If lblCalcDate_1.Text = "" Then
            btnProductEstChange.Enabled = False
            btnWsEstPriceChange.Enabled = False
        Else
            btnProductEstChange.Enabled = True
            btnWsEstPriceChange.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' The returned process is kept only in a local variable and is not used after the call.
    ''' </summary>
    Private Sub btnHelp_Click(sender As System.Object, e As System.EventArgs) Handles btnHelp.Click
        'ヘルプ起動
        Dim ps As System.Diagnostics.Process = HelpStart(".\Help\H06.pdf")
    End Sub

    ''' <summary>
    ''' Every button follows the same pattern: MouseHover sets its own hint and MouseLeave clears
    ''' it, so only one hint shows at a time.
    ''' </summary>
    Private Sub btnHelp_MouseHover(sender As Object, e As System.EventArgs) Handles btnHelp.MouseHover
        lblExplanation.Text = "このページのヘルプを表示します。"
    End Sub
    Private Sub btnHelp_MouseLeave(sender As Object, e As System.EventArgs) Handles btnHelp.MouseLeave
        lblExplanation.Text = ""
    End Sub

    ''' <summary>
    ''' Closing returns control to whatever form opened this one.
    ''' </summary>
    Private Sub btnBack_Click(sender As System.Object, e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub

    Private Sub btnBack_MouseHover(sender As Object, e As System.EventArgs) Handles btnBack.MouseHover
        lblExplanation.Text = "ページをクローズします。"
    End Sub

    Private Sub btnBack_MouseLeave(sender As Object, e As System.EventArgs) Handles btnBack.MouseLeave
        lblExplanation.Text = ""
    End Sub

    Private Sub btnUnitProfit_Click(sender As System.Object, e As System.EventArgs) Handles btnUnitProfit.Click
        ' ShowDialog blocks here until UnitProfit closes, and this form's labels are not reloaded
        ' afterward. The other dialog buttons below work the same way.
        UnitProfit.ShowDialog()
    End Sub
    Private Sub btnUnitProfit_MouseHover(sender As Object, e As System.EventArgs) Handles btnUnitProfit.MouseHover
        lblExplanation.Text = "単位当たりの利益を分析します。"
    End Sub
    Private Sub btnUnitProfit_MouseLeave(sender As Object, e As System.EventArgs) Handles btnUnitProfit.MouseLeave
        lblExplanation.Text = ""
    End Sub

    Private Sub btnResultList_Click(sender As System.Object, e As System.EventArgs) Handles btnResultList.Click
        ResultList.ShowDialog()
    End Sub
    Private Sub btnResultList_MouseHover(sender As Object, e As System.EventArgs) Handles btnResultList.MouseHover
        lblExplanation.Text = "見積結果リストを表示します。"
    End Sub
    Private Sub btnResultList_MouseLeave(sender As Object, e As System.EventArgs) Handles btnResultList.MouseLeave
        lblExplanation.Text = ""
    End Sub

    Private Sub btnResultFileOut_Click(sender As System.Object, e As System.EventArgs) Handles btnResultFileOut.Click
        ResultFileOut.ShowDialog()
    End Sub
    Private Sub btnResultFileOut_MouseHover(sender As Object, e As System.EventArgs) Handles btnResultFileOut.MouseHover
        lblExplanation.Text = "見積結果Excelファイルを出力します。"
    End Sub
    Private Sub btnResultFileOut_MouseLeave(sender As Object, e As System.EventArgs) Handles btnResultFileOut.MouseLeave
        lblExplanation.Text = ""
    End Sub

    Private Sub btnProductEstChange_Click(sender As System.Object, e As System.EventArgs) Handles btnProductEstChange.Click
        ChangePrdEst.ShowDialog()
    End Sub
    Private Sub btnProductEstChange_MouseHover(sender As Object, e As System.EventArgs) Handles btnProductEstChange.MouseHover
        lblExplanation.Text = "品目別落札結果推移を表示します。"
    End Sub
    Private Sub btnProductEstChange_MouseLeave(sender As Object, e As System.EventArgs) Handles btnProductEstChange.MouseLeave
        lblExplanation.Text = ""
    End Sub

    Private Sub btnWsEstPriceChange_Click(sender As System.Object, e As System.EventArgs) Handles btnWsEstPriceChange.Click
        ' Opens PastEst, which is gated by the same lblCalcDate_1 check as the product trend
        ' button.
        PastEst.ShowDialog()
    End Sub
    Private Sub btnWsEstPriceChange_MouseHover(sender As Object, e As System.EventArgs) Handles btnWsEstPriceChange.MouseHover
        lblExplanation.Text = "卸別値入推移を表示します。"
    End Sub
    Private Sub btnWsEstPriceChange_MouseLeave(sender As Object, e As System.EventArgs) Handles btnWsEstPriceChange.MouseLeave
        lblExplanation.Text = ""
    End Sub

End Class
