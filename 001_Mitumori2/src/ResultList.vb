' Shows estimate calculation results in a report viewer, with one column heading for each active
' worksheet name. On load, WsPhNameLoad reads the names from the Access database into the WSName
' slots in code order. The highest filled slot then picks the embedded report layout with the
' matching count. The EstimateCalc data is filled and the report gets the calculation date plus
' one WN parameter per name. The Help and Back buttons show a hint in lblExplanation while hovered
' and clear it when the pointer leaves.
Imports Microsoft.Reporting.WinForms
Imports System.Data.OleDb

Public Class ResultList

    ''' <summary>
    ''' Worksheet names stored at indexes 1 to 10; index 0 is never read. WsPhNameLoad fills them
    ''' without gaps starting at 1, so the highest filled index equals the number of names loaded.
    ''' </summary>
    Dim WSName(10) As String

    Private Sub ResultList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.ClientSize = New System.Drawing.Size(1150, 800)
        rvcMitReport.Width = 1115
        rvcMitReport.Height = 695
        rvcMitReport.Location = New System.Drawing.Point(15, 90)
        lblExplanation.Text = ""

        ' Every slot starts blank, so any slot that WsPhNameLoad leaves unfilled fails the
        ' non-empty checks below.
        WSName(1) = ""
        WSName(2) = ""
        WSName(3) = ""
        WSName(4) = ""
        WSName(5) = ""
        WSName(6) = ""
        WSName(7) = ""
        WSName(8) = ""
        WSName(9) = ""
        WSName(10) = ""

        'ワークシート名取得
        Call WsPhNameLoad()

        '見出しのデフォルト値を設定
        If WSName(10) <> "" Then
            ' Checked from the highest slot down, so the layout matches the name count. For
            ' example, three loaded names fill slots 1 to 3 and leave 4 to 10 blank, so
            ' ResultRep_03 is used.
            rvcMitReport.LocalReport.ReportEmbeddedResource = "Mitumori2.ResultRep_10.rdlc"
        ElseIf WSName(9) <> "" Then
            rvcMitReport.LocalReport.ReportEmbeddedResource = "Mitumori2.ResultRep_09.rdlc"
        ElseIf WSName(8) <> "" Then
            rvcMitReport.LocalReport.ReportEmbeddedResource = "Mitumori2.ResultRep_08.rdlc"
        ElseIf WSName(7) <> "" Then
            rvcMitReport.LocalReport.ReportEmbeddedResource = "Mitumori2.ResultRep_07.rdlc"
        ElseIf WSName(6) <> "" Then
            rvcMitReport.LocalReport.ReportEmbeddedResource = "Mitumori2.ResultRep_06.rdlc"
        ElseIf WSName(5) <> "" Then
            rvcMitReport.LocalReport.ReportEmbeddedResource = "Mitumori2.ResultRep_05.rdlc"
        ElseIf WSName(4) <> "" Then
            rvcMitReport.LocalReport.ReportEmbeddedResource = "Mitumori2.ResultRep_04.rdlc"
        ElseIf WSName(3) <> "" Then
            rvcMitReport.LocalReport.ReportEmbeddedResource = "Mitumori2.ResultRep_03.rdlc"
        ElseIf WSName(2) <> "" Then
            rvcMitReport.LocalReport.ReportEmbeddedResource = "Mitumori2.ResultRep_02.rdlc"
        ElseIf WSName(1) <> "" Then
            ' With only one name, the viewer and the form are narrowed from their default widths
            ' of 1115 and 1150 to 1000 and 1035.
            rvcMitReport.Width = 1000
            Me.ClientSize = New System.Drawing.Size(1035, 800)
            rvcMitReport.LocalReport.ReportEmbeddedResource = "Mitumori2.ResultRep_01.rdlc"
        Else
            Me.Close()
        End If

        'データセット取得
        Me.EstimateCalcTableAdapter.Fill(Me.ResultListDS.EstimateCalc)

        Dim parameters As New List(Of ReportParameter)
        ' The report date is the first 10 characters of the calculation date text on StartPage.
        parameters.Add(New ReportParameter("RepDateTime", Microsoft.VisualBasic.Left(StartPage.lblCalcDate.Text, 10)))

        ' One parameter is added per filled slot, named WN01 through WN10 in slot order, so only
        ' names that were actually loaded reach the report.
        If WSName(1) <> "" Then
            parameters.Add(New ReportParameter("WN01", WSName(1)))
        End If
        If WSName(2) <> "" Then
            parameters.Add(New ReportParameter("WN02", WSName(2)))
        End If
        If WSName(3) <> "" Then
            parameters.Add(New ReportParameter("WN03", WSName(3)))
        End If
        If WSName(4) <> "" Then
            parameters.Add(New ReportParameter("WN04", WSName(4)))
        End If
        If WSName(5) <> "" Then
            parameters.Add(New ReportParameter("WN05", WSName(5)))
        End If
        If WSName(6) <> "" Then
            parameters.Add(New ReportParameter("WN06", WSName(6)))
        End If
        If WSName(7) <> "" Then
            parameters.Add(New ReportParameter("WN07", WSName(7)))
        End If
        If WSName(8) <> "" Then
            parameters.Add(New ReportParameter("WN08", WSName(8)))
        End If
        If WSName(9) <> "" Then
            parameters.Add(New ReportParameter("WN09", WSName(9)))
        End If
        If WSName(10) <> "" Then
            parameters.Add(New ReportParameter("WN10", WSName(10)))
        End If
        With rvcMitReport
            .LocalReport.SetParameters(parameters)
            .RefreshReport()
        End With

        rvcMitReport.RefreshReport()
    End Sub

    Private Sub WsPhNameLoad()
        'DataSetの作成
        Dim DS1 As New DataSet
        Dim DA As New OleDbDataAdapter


        'SQLの作成
        Dim DR As DataRow
        Dim Sql As String = ""
        Dim WSCount As Integer = 0

        'DB接続
        Const DBNAME As String = "C:\Mitumori2\DB\Mitumori.accdb"
        Dim cn As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" & DBNAME)
        cn.Open()
        Dim cmd As OleDbCommand = cn.CreateCommand()

        'WorkGroup内作業数を取得する
        WSCount = 0
        ' Only rows with OnStageFlag '1' are read. Ordering by WSCode fixes which name lands in
        ' which slot.
        Sql = "SELECT WSName.WSCode, WSName.WSName FROM(WSName)" & _
              " WHERE(((WSName.OnStageFlag) = '1'))" & _
              " ORDER BY WSName.WSCode;"
        DA = New OleDbDataAdapter(Sql, cn)

        DA.Fill(DS1, "NewTBL")

        '取得した作業項目をWSNameに格納する（工程名称は除く）
        If DS1.Tables(0).Rows.Count > 0 Then
            For Each DR In DS1.Tables(0).Rows
                ' The P0000 row is skipped without advancing WSCount, so it takes no slot and the
                ' next name fills the next free index.
                If DR.Item("WSCode") = "P0000" Then
                Else
                    WSCount = WSCount + 1
                    WSName(WSCount) = DR.Item("WsName")
                    ' When the usage period label starts with 試用期限, loading stops after the third
                    ' name. At most three names then reach the report, and ResultRep_03 is the
                    ' widest layout that can be chosen.
                    If Mid(StartPage.lblUsingPeriod.Text, 1, 4) = "試用期限" And WSCount = 3 Then
                        Exit For
                    End If
                End If
            Next

        End If

        ' The adapter and dataset are released and the connection is closed once the names have
        ' been copied into WSName.
        DS1.Dispose()
        DA.Dispose()
        cn.Close()

    End Sub

#Region "Click"


    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' Opens this page's help PDF through HelpStart, using a path relative to the working
        ' directory.
        Dim p As System.Diagnostics.Process = HelpStart(".\Help\H13.pdf")
    End Sub

    Private Sub btnHelp_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.MouseHover
        lblExplanation.Text = "このページのヘルプを表示します。"
    End Sub
    Private Sub btnHelp_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.MouseLeave
        lblExplanation.Text = ""
    End Sub
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        rvcMitReport.RefreshReport()
        ' Closing returns to whichever form opened this one; WSName is rebuilt the next time the
        ' form loads.
        Me.Close()
    End Sub
    Private Sub btnBack_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseHover
        lblExplanation.Text = "ページをクローズします。"
    End Sub
    Private Sub btnBack_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        lblExplanation.Text = ""
    End Sub
#End Region

End Class
