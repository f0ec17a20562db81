' Shows the five past calculation slots that StartPage currently displays and lets the user pick
' one to open in PastEstDet. On load, the date, comment and code text of each slot is copied from
' StartPage. Each slot's radio button can be chosen only when that slot has a code.
' CheckStatusCheck keeps the data button enabled only while some radio button is checked, and it
' runs on load and after each radio click. The hover handlers put a short Japanese hint in
' lblExplanation, and the leave handlers clear it.
Option Explicit On

Public Class PastEst
    Private Sub ChangeWsEst_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The client area is set to 750 by 430 every time the form loads, whatever size the
        ' designer gave it.
        Me.ClientSize = New System.Drawing.Size(750, 430)

        Me.lblExplanation.Text = ""

        Me.lblCalcDate_1.Text = ""
        Me.lblCalcDate_2.Text = ""
        Me.lblCalcDate_3.Text = ""
        Me.lblCalcDate_4.Text = ""
        Me.lblCalcDate_5.Text = ""

        Me.lblCalcComment_1.Text = ""
        Me.lblCalcComment_2.Text = ""
        Me.lblCalcComment_3.Text = ""
        Me.lblCalcComment_4.Text = ""
        Me.lblCalcComment_5.Text = ""

        Me.lblCalcCode_1.Text = ""
        Me.lblCalcCode_2.Text = ""
        Me.lblCalcCode_3.Text = ""
        Me.lblCalcCode_4.Text = ""
        Me.lblCalcCode_5.Text = ""

        ' The text is read from StartPage's default instance once, when the form loads, so later
        ' changes on StartPage appear only after the form loads again.
        Me.lblCalcDate_1.Text = StartPage.lblCalcDate_1.Text
        Me.lblCalcDate_2.Text = StartPage.lblCalcDate_2.Text
        Me.lblCalcDate_3.Text = StartPage.lblCalcDate_3.Text
        Me.lblCalcDate_4.Text = StartPage.lblCalcDate_4.Text
        Me.lblCalcDate_5.Text = StartPage.lblCalcDate_5.Text

        Me.lblCalcComment_1.Text = StartPage.lblCalcComment_1.Text
        Me.lblCalcComment_2.Text = StartPage.lblCalcComment_2.Text
        Me.lblCalcComment_3.Text = StartPage.lblCalcComment_3.Text
        Me.lblCalcComment_4.Text = StartPage.lblCalcComment_4.Text
        Me.lblCalcComment_5.Text = StartPage.lblCalcComment_5.Text

        Me.lblCalcCode_1.Text = StartPage.lblCalcCode_1.Text
        Me.lblCalcCode_2.Text = StartPage.lblCalcCode_2.Text
        Me.lblCalcCode_3.Text = StartPage.lblCalcCode_3.Text
        Me.lblCalcCode_4.Text = StartPage.lblCalcCode_4.Text
        Me.lblCalcCode_5.Text = StartPage.lblCalcCode_5.Text

        ' An empty code marks an unused slot, and its radio button is disabled. For example, if
        ' only codes 1 and 2 are filled, radio buttons 3 to 5 cannot be chosen.
        If StartPage.lblCalcCode_1.Text = "" Then
            Me.rbnCalcDate_01.Enabled = False
        Else
            Me.rbnCalcDate_01.Enabled = True

        End If
        If StartPage.lblCalcCode_2.Text = "" Then
            Me.rbnCalcDate_02.Enabled = False
        Else
            Me.rbnCalcDate_02.Enabled = True

        End If
        If StartPage.lblCalcCode_3.Text = "" Then
            Me.rbnCalcDate_03.Enabled = False
        Else
            Me.rbnCalcDate_03.Enabled = True

        End If
        If StartPage.lblCalcCode_4.Text = "" Then
            Me.rbnCalcDate_04.Enabled = False
        Else
            Me.rbnCalcDate_04.Enabled = True

        End If
        If StartPage.lblCalcCode_5.Text = "" Then
            Me.rbnCalcDate_05.Enabled = False
        Else
            Me.rbnCalcDate_05.Enabled = True

        End If

        ' This sets the button's starting state to match whatever radio button is already checked
        ' when the form opens.
        CheckStatusCheck()

    End Sub

    ''' <summary>
    ''' The Click handlers all re-evaluate the button state rather than tracking which slot was
    ''' chosen.
    ''' </summary>
    Private Sub rbnCalcDate_01_Click(sender As Object, e As EventArgs) Handles rbnCalcDate_01.Click
        CheckStatusCheck()

    End Sub

    Private Sub rbnCalcDate_02_Click(sender As Object, e As EventArgs) Handles rbnCalcDate_02.Click
        CheckStatusCheck()

    End Sub

    Private Sub rbnCalcDate_03_Click(sender As Object, e As EventArgs) Handles rbnCalcDate_03.Click
        CheckStatusCheck()

    End Sub

    Private Sub rbnCalcDate_04_Click(sender As Object, e As EventArgs) Handles rbnCalcDate_04.Click
        CheckStatusCheck()

    End Sub

    Private Sub rbnCalcDate_05_Click(sender As Object, e As EventArgs) Handles rbnCalcDate_05.Click
        CheckStatusCheck()

    End Sub

    ''' <summary>
    ''' btnCreateData is enabled only when at least one of the five radio buttons is checked. With
    ''' none checked, the button stays disabled and PastEstDet cannot be opened.
    ''' </summary>
    Private Sub CheckStatusCheck()
        If Me.rbnCalcDate_01.Checked = False And Me.rbnCalcDate_02.Checked = False And
         Me.rbnCalcDate_03.Checked = False And Me.rbnCalcDate_04.Checked = False And
         Me.rbnCalcDate_05.Checked = False Then
            Me.btnCreateData.Enabled = False
        Else
            Me.btnCreateData.Enabled = True
        End If

    End Sub

    '＜ヘルプ＞の処理
    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        HelpStart(".\Help\H16.pdf")

    End Sub

    ''' <summary>
    ''' Each button has a hover and leave pair, so the hint shows only while the pointer is over
    ''' that button.
    ''' </summary>
    Private Sub btnHelp_MouseHover(sender As Object, e As EventArgs) Handles btnHelp.MouseHover
        Me.lblExplanation.Text = "このページのヘルプを表示します。"
    End Sub

    Private Sub btnHelp_MouseLeave(sender As Object, e As EventArgs) Handles btnHelp.MouseLeave
        Me.lblExplanation.Text = ""
    End Sub

    '＜戻る＞の処理
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub

    Private Sub btnBack_MouseHover(sender As Object, e As EventArgs) Handles btnBack.MouseHover
        Me.lblExplanation.Text = "ページをクローズします。"
    End Sub

    Private Sub btnBack_MouseLeave(sender As Object, e As EventArgs) Handles btnBack.MouseLeave
        Me.lblExplanation.Text = ""
    End Sub

    'データ表示
    Private Sub btnCreateData_Click(sender As Object, e As EventArgs) Handles btnCreateData.Click

        ' Both buttons are disabled while the details form is open, so this form cannot be closed
        ' or open the details again until it returns.
        Me.btnBack.Enabled = False
        Me.btnCreateData.Enabled = False

        ' ShowDialog opens PastEstDet's default instance modally and blocks until it is closed.
        PastEstDet.ShowDialog()

        ' Both buttons are enabled again without rechecking, because the data button could only be
        ' clicked while a radio button was checked.
        Me.btnBack.Enabled = True
        Me.btnCreateData.Enabled = True

    End Sub

    Private Sub btnCreateData_MouseHover(sender As Object, e As EventArgs) Handles btnCreateData.MouseHover
        Me.lblExplanation.Text = "選択された過去データを表示します。"
    End Sub

    Private Sub btnCreateData_MouseLeave(sender As Object, e As EventArgs) Handles btnCreateData.MouseLeave
        Me.lblExplanation.Text = ""
    End Sub


End Class
