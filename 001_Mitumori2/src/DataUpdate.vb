''' <summary>
''' Loads a packaging text file and up to four price workbooks from a fixed folder into the
''' database, then rebuilds the product master and the estimate selection flags from them. On load
''' the form reads the stored data versions, finds the input files by wildcard and sets the load
''' buttons; from then on the file name shown in each label is the name the loaders open, and the
''' missing-file message in a label is the test for absence everywhere. The packaging path runs
''' JAN_Load, then CreatePrdMaster, then AddNHI and MitumoriList when their inputs exist. The price
''' path runs NHI_Load_Process, which calls NHI_Delete and then NHI_Load2 once per file, followed by
''' AddNHI and MitumoriList when packaging data exists. Each step opens and closes its own
''' connection, and the steps share only the database tables, the labels on this form and on
''' StartPage, and a few fields.
''' </summary>
Public Class DataUpdate

    ''' <summary>
    ''' Folder every input file is looked up in. File_Check puts bare file names in the labels, and
    ''' each loader prefixes them with this folder before opening.
    ''' </summary>
    Dim FileLocation As String = "C:\Mitumori2\薬価包装データ"
    ''' <summary>
    ''' Holds "Bad" when a file's header is not the expected kind. JAN_Load clears it at its start,
    ''' and btnLoadJAN_Click reads it afterwards to choose between the error message and the rebuild
    ''' steps. NHI_Load also sets it but does not clear it.
    ''' </summary>
    Dim ERR_Flag As String = ""
    ''' <summary>
    ''' Row counter that NHI_Load uses as the progress bar value. JAN_Load resets it, and NHI_Load2
    ''' declares a local of the same name, so this field is not changed there.
    ''' </summary>
    Dim PrgCount As Long = 0
    ''' <summary>
    ''' Stays "OK" until NHI_Load fails to start Excel. It is then set to empty, and every later
    ''' NHI_Load call on this form returns at once.
    ''' </summary>
    Dim ExcelCheck As String = "OK"

    ''' <summary>
    ''' The order matters. The version labels are read first, and File_Check then fills the file
    ''' labels. LoadButtonCheck decides button states from those label texts, so it must run after
    ''' File_Check.
    ''' </summary>
    Private Sub DataUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ClientSize = New System.Drawing.Size(730, 420)
        lblExplanation.Text = ""

        Call CheckDataDate()
        Call File_Check()
        Call LoadButtonCheck()
    End Sub
    ''' <summary>
    ''' Enables each load button only when its input exists and StartPage's caution label shows
    ''' neither of the two period-ended messages. The other three buttons are always enabled. It
    ''' decides from label texts alone, so File_Check must have run first. It is also called after a
    ''' price load to restore the buttons disabled during that load.
    ''' </summary>
    Private Sub LoadButtonCheck()

        ' The packaging button depends on the single MEDIS file found by File_Check.
        If lblJANName.Text = "「包装ファイル」がありません" Then
            btnLoadJAN.Enabled = False
        Else
            If StartPage.lblCaution.Text = "試用期間が終了しました。" Or StartPage.lblCaution.Text = "利用期間が終了しました。" Then
                btnLoadJAN.Enabled = False
            Else
                btnLoadJAN.Enabled = True
            End If

        End If

        ' The price button stays usable while at least one of the four price files is present.
        ' Only when all four labels show the missing message is it disabled.
        If lblNHI_Nai.Text = "「薬価ファイル」がありません" And _
           lblNHI_Inj.Text = "「薬価ファイル」がありません" And _
           lblNHI_Gai.Text = "「薬価ファイル」がありません" And _
           lblNHI_Shi.Text = "「薬価ファイル」がありません" Then
            btnLoadNHI.Enabled = False
        Else
            If StartPage.lblCaution.Text = "試用期間が終了しました。" Or StartPage.lblCaution.Text = "利用期間が終了しました。" Then
                btnLoadNHI.Enabled = False
            Else
                btnLoadNHI.Enabled = True
            End If

        End If

        ' Back, name maintenance and period update depend neither on input files nor on the usage
        ' period.
        btnBack.Enabled = True
        btnWSName.Enabled = True
        btnPeriodUpdate.Enabled = True

    End Sub

    ''' <summary>
    ''' Dir with a wildcard returns the first matching name it finds in the folder, or an empty
    ''' string, so only one file per pattern is shown and later loaded. A found name goes into the
    ''' label in black and the matching loaded marker is shown. Otherwise the label gets the
    ''' missing-file message in red. Every other method treats that exact message as a missing file
    ''' and otherwise uses the label text as the file name, so the message must stay identical in
    ''' all of them.
    ''' </summary>
    Private Sub File_Check()
        ' The packaging file is any name that starts with MEDIS and ends in .txt.
        If Dir(WinPath(FileLocation & "\" & "MEDIS" & "*" & ".txt")) <> "" Then
            lblJANName.ForeColor = System.Drawing.Color.Black
            lblJANName.Text = Dir(WinPath(FileLocation & "\" & "MEDIS" & "*" & ".txt"))
            lblLoad_Pac.Visible = True
        Else
            lblJANName.ForeColor = System.Drawing.Color.Red
            lblJANName.Text = "「包装ファイル」がありません"
            lblLoad_Pac.Visible = False
        End If
        ' The four price files share one pattern: "tp", eight single characters, then "-01_" and a
        ' digit from 1 to 4. Only that digit decides which label a file goes to. Those eight
        ' characters later become the price data version in NHI_Load_Process.
        If Dir(WinPath(FileLocation & "\" & "tp" & "????????" & "-01_1.xls")) <> "" Then
            lblNHI_Nai.ForeColor = System.Drawing.Color.Black
            lblNHI_Nai.Text = Dir(WinPath(FileLocation & "\" & "tp" & "????????" & "-01_1.xls"))
            lblLoad_Nai.Visible = True
        Else
            lblNHI_Nai.ForeColor = System.Drawing.Color.Red
            lblNHI_Nai.Text = "「薬価ファイル」がありません"
            lblLoad_Nai.Visible = False
        End If
        If Dir(WinPath(FileLocation & "\" & "tp" & "????????" & "-01_2.xls")) <> "" Then
            lblNHI_Inj.ForeColor = System.Drawing.Color.Black
            lblNHI_Inj.Text = Dir(WinPath(FileLocation & "\" & "tp" & "????????" & "-01_2.xls"))
            lblLoad_Inj.Visible = True
        Else
            lblNHI_Inj.ForeColor = System.Drawing.Color.Red
            lblNHI_Inj.Text = "「薬価ファイル」がありません"
            lblLoad_Inj.Visible = False
        End If
        If Dir(WinPath(FileLocation & "\" & "tp" & "????????" & "-01_3.xls")) <> "" Then
            lblNHI_Gai.ForeColor = System.Drawing.Color.Black
            lblNHI_Gai.Text = Dir(WinPath(FileLocation & "\" & "tp" & "????????" & "-01_3.xls"))
            lblLoad_Gai.Visible = True
        Else
            lblNHI_Gai.ForeColor = System.Drawing.Color.Red
            lblNHI_Gai.Text = "「薬価ファイル」がありません"
            lblLoad_Gai.Visible = False
        End If
        If Dir(WinPath(FileLocation & "\" & "tp" & "????????" & "-01_4.xls")) <> "" Then
            lblNHI_Shi.ForeColor = System.Drawing.Color.Black
            lblNHI_Shi.Text = Dir(WinPath(FileLocation & "\" & "tp" & "????????" & "-01_4.xls"))
            lblLoad_Shi.Visible = True
        Else
            lblNHI_Shi.ForeColor = System.Drawing.Color.Red
            lblNHI_Shi.Text = "「薬価ファイル」がありません"
            lblLoad_Shi.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Shows the stored version of each data set. DataDate holds one row per Class: the JAN row
    ''' feeds the packaging label and the NHI row feeds the price label, each followed by the loaded
    ''' suffix. A missing row leaves that label's designer text unchanged, and rows of any other
    ''' Class are ignored.
    ''' </summary>
    Private Sub CheckDataDate()
        Dim DBcnn1 As System.Data.oleDb.oleDbConnection
        Dim DBcmd1 As System.Data.oleDb.oleDbCommand
        Dim oleDba As System.Data.oleDb.oleDbDataAdapter
        Dim pds As New DataSet()
        oleDba = New System.Data.oleDb.oleDbDataAdapter()
        Dim strSQL As String
        Dim sqlDr As DataRow
        strSQL = ""

        ' Each method opens its own connection to the same fixed database path and closes it
        ' before returning.
        DBcnn1 = New System.Data.oleDb.oleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        DBcnn1.Open()
        DBcmd1 = DBcnn1.CreateCommand()

        strSQL = "SELECT DataDate.Class, DataDate.DataDate " & _
"FROM DataDate order by DataDate.Class;"

        oleDba = New System.Data.oleDb.oleDbDataAdapter(strSQL, DBcnn1)
        oleDba.Fill(pds, "NewTBL")

        If pds.Tables(0).Rows.Count > 0 Then
            For Each sqlDr In pds.Tables(0).Rows
                ' The stored DataDate text is written by JAN_Load or NHI_Load_Process as
                ' characters split 4, 2 and 2 with slashes, and is shown here as it is.
                If sqlDr("Class") = "JAN" Then
                    lblJanDataDate.Text = sqlDr("DataDate") & "版 読込済"
                End If
                If sqlDr("Class") = "NHI" Then
                    lblNhiDataDate.Text = sqlDr("DataDate") & "版 読込済"
                End If

            Next sqlDr
        End If


        pds.Dispose()
        oleDba.Dispose()
        DBcnn1.Close()
    End Sub

    ''' <summary>
    ''' Opens the period update form modally, so this form waits until that form closes.
    ''' </summary>
    Private Sub btnPeriodUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPeriodUpdate.Click
        ResultOut.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each hover handler writes a one-line explanation to lblExplanation, and the matching leave
    ''' handler clears it again.
    ''' </summary>
    Private Sub btnPeriodUpdate_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPeriodUpdate.MouseHover
        lblExplanation.Text = "利用期限の更新手続きをします。"
    End Sub

    Private Sub btnPeriodUpdate_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPeriodUpdate.MouseLeave
        lblExplanation.Text = ""
    End Sub

    ''' <summary>
    ''' Runs the whole price load. It asks for confirmation, disables every button, and replaces the
    ''' NHI table from the price files present. It then pushes the new prices into ProductMaster and
    ''' the estimate tables and rebuilds the selection flags. LoadButtonCheck re-enables the buttons
    ''' at the end, so the period-ended rule applies again.
    ''' </summary>
    Private Sub btnLoadNHI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadNHI.Click
        lblDataGuide.Text = "「薬価基準」ファイル読込 進行状況"

        ' With no price file at all, nothing is loaded. The bar is cleared and all five buttons
        ' are enabled without the period check.
        If lblNHI_Nai.Text = "「薬価ファイル」がありません" And _
           lblNHI_Inj.Text = "「薬価ファイル」がありません" And _
           lblNHI_Gai.Text = "「薬価ファイル」がありません" And _
           lblNHI_Shi.Text = "「薬価ファイル」がありません" Then
            pgbBar.Value = 0
            btnBack.Enabled = True
            btnLoadJAN.Enabled = True
            btnLoadNHI.Enabled = True
            btnWSName.Enabled = True
            btnPeriodUpdate.Enabled = True

        Else
            ' Answering No restores the progress caption and leaves every table untouched.
            If MsgBox("「薬価基準」データを読込みます。よろしいですか？", MsgBoxStyle.YesNo) = vbNo Then
                lblDataGuide.Text = "進行状況"
                Exit Sub
            Else
                ' All five buttons stay disabled through NHI_Load_Process, AddNHI and
                ' MitumoriList. They come back only through LoadButtonCheck below.
                btnBack.Enabled = False
                btnLoadJAN.Enabled = False
                btnLoadNHI.Enabled = False
                btnWSName.Enabled = False
                btnPeriodUpdate.Enabled = False
                Call NHI_Load_Process()

                ' StartPage's packaging label keeps its not-loaded text until JAN_Load replaces
                ' it. So this test means ProductMaster has been built from packaging data that
                ' AddNHI and MitumoriList can work on.
                If StartPage.lblJanDataDate.Text <> "読込まれていません。" Then
                    ' AddNHI must run before MitumoriList, because the selection flags match on
                    ' Comp_Name, which only AddNHI fills from the price table.
                    Call AddNHI()
                    Call MitumoriList()
                End If

                MsgBox("「薬価基準」読込完了")
                pgbBar.Value = 0
                Call LoadButtonCheck()
            End If
        End If


        lblDataGuide.Text = "進行状況"
    End Sub

    Private Sub btnLoadNHI_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoadNHI.MouseHover
        lblExplanation.Text = "薬価基準データを読込みます。"
    End Sub

    Private Sub btnLoadNHI_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoadNHI.MouseLeave
        lblExplanation.Text = ""
    End Sub

    ''' <summary>
    ''' Runs the packaging load. JAN_Load replaces MEDIS, CreatePrdMaster rebuilds ProductMaster
    ''' from it, and then prices and selection flags are reapplied when their data exists. A file
    ''' whose header is wrong leaves MEDIS and ProductMaster as they were and only shows a message.
    ''' Unlike the price path, the buttons are re-enabled directly here, without LoadButtonCheck.
    ''' </summary>
    Private Sub btnLoadJAN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadJAN.Click
        lblDataGuide.Text = "「包装データ」ファイル読込 進行状況"
        ' A missing file does nothing beyond the caption reset at the end.
        If lblJANName.Text = "「包装ファイル」がありません" Then

        Else
            If MsgBox("「包装データ」を読込みます。よろしいですか？", MsgBoxStyle.YesNo) = vbNo Then
                lblDataGuide.Text = "進行状況"
                Exit Sub
            Else
                btnBack.Enabled = False
                btnLoadJAN.Enabled = False
                btnLoadNHI.Enabled = False
                btnWSName.Enabled = False
                btnPeriodUpdate.Enabled = False
                pgbBar.Value = 0
                Call JAN_Load(lblJANName.Text)
                ' ERR_Flag is the only result JAN_Load reports. JAN_Load cleared it at its start,
                ' so "Bad" here comes from this file's header.
                If ERR_Flag = "Bad" Then
                    MsgBox("「" & lblJANName.Text & "」は「包装データ」のファイルではありません。読込を中止しました。")
                Else
                    ' CreatePrdMaster sets Comp_Name, GEFlag, NHI and TT_NHI to placeholders, so
                    ' AddNHI has to follow whenever price data is present.
                    Call CreatePrdMaster()

                    If StartPage.lblNhiDataDate.Text <> "読込まれていません。" Then
                        Call AddNHI()
                    End If

                    ' Here the selection rebuild depends on StartPage's lblSelectPrd, not on the
                    ' packaging label that the price path tests.
                    If StartPage.lblSelectPrd.Text <> "読込まれていません。" Then
                        Call MitumoriList()
                    End If


                    MsgBox("「包装データ」読込完了")
                End If

                btnBack.Enabled = True
                btnLoadJAN.Enabled = True
                btnLoadNHI.Enabled = True
                btnWSName.Enabled = True
                btnPeriodUpdate.Enabled = True

                pgbBar.Value = 0
            End If

        End If
        lblDataGuide.Text = "進行状況"
    End Sub

    Private Sub btnLoadJAN_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoadJAN.MouseHover
        lblExplanation.Text = "薬品包装データの読込"
    End Sub

    Private Sub btnLoadJAN_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoadJAN.MouseLeave
        lblExplanation.Text = ""
    End Sub

    ''' <summary>
    ''' Opens the name maintenance form modally.
    ''' </summary>
    Private Sub btnWSName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWSName.Click
        WSName.ShowDialog()
    End Sub

    Private Sub btnWSName_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWSName.MouseHover
        lblExplanation.Text = "卸問屋名、識別名をメンテナンスします。"
    End Sub

    Private Sub btnWSName_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWSName.MouseLeave
        lblExplanation.Text = ""
    End Sub

    ''' <summary>
    ''' Reads the MEDIS text file line by line into the MEDIS table. Each line is split into 24
    ''' comma fields and blank fields are normalised. A quantity is then derived from the Standard
    ''' text and the unit in field 17, and stored in the UnitNo column. The first line must be the
    ''' expected header; that line also triggers clearing MEDIS. Otherwise ERR_Flag becomes "Bad"
    ''' and nothing is written. On success the JAN row of DataDate and both version labels are set
    ''' from the file name.
    ''' </summary>
    Private Sub JAN_Load(ByVal FileName As String)

        Dim DBcnn1 As System.Data.OleDb.OleDbConnection
        Dim DBcmd1 As System.Data.OleDb.OleDbCommand
        Dim L As Integer = 0
        Dim ds As DataSet
        Dim InputString As String = ""
        Dim bPos As Integer = 0
        Dim ilen As Integer = 0
        Dim iColNo As Integer = -1
        Dim HOT_A As String = ""
        Dim Comp_A As String = ""
        Dim Standard_A As String = ""
        Dim iposS As Integer = 0
        Dim iposC As Integer = 0
        Dim iTmp As Integer = 0
        Dim Sales_Name As String = ""
        Dim Recepto_Name As String = ""
        Dim Comp_Name As String = ""
        Dim Standard As String = ""
        Dim Package As String = ""
        Dim Pac_UnitNo As String = 0
        Dim Pac_Unit As String = ""
        Dim Package1 As String = ""
        Dim Package2 As String = ""
        Dim Package4 As String = ""
        Dim Pac_TotalNo As Double = 0
        ' The tablet sum below fills one slot per character of Standard, which the MEDIS column
        ' holds up to 80 characters of.
        Dim strRange(80) As String
        Dim n As Integer = 0
        Dim i As Integer = 0
        Dim Pac_shubetsu_old As String = "S"
        Dim FlagOn As Integer = 0

        ' Fields are kept 1-based in firstarray(1) to firstarray(24); slot 0 is not filled.
        Dim firstarray(24) As String
        Dim Comma_Pos As Integer
        Dim Word As String

        ' Reset on every call, so a "Bad" left by an earlier file does not affect this one.
        ERR_Flag = ""
        PrgCount = 0
        Dim MEDIScsvFile As String = ""
        MEDIScsvFile = FileLocation & "\" & FileName

        ''ファイルのオープン      
        FileOpen(1, WinPath(MEDIScsvFile), OpenMode.Input)
        ' File number 1, opened just above, stays open through the loop. It is closed on both the
        ' bad-header path and the normal end below.
        Dim fi As New System.IO.FileInfo(WinPath(MEDIScsvFile))
        Dim filelength As Long
        filelength = fi.Length
        ' The bar's value is the line index, set once per line below, while its maximum is taken
        ' from the file's byte size.
        pgbBar.Maximum = filelength / 270
        pgbBar.Minimum = 0
        pgbBar.Visible = True

        Dim pds As New DataSet()
        Dim oleDba As New System.Data.oleDb.oleDbDataAdapter()
        Dim sqlDr As DataRow
        Dim strSQL As String
        strSQL = ""
        DBcnn1 = New System.Data.oleDb.oleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        DBcnn1.Open()
        DBcmd1 = DBcnn1.CreateCommand()

        ' Each pass handles one physical line. iColNo is 0 for the first line, which is treated as
        ' the header.
        Do Until EOF(1)
            InputString = LineInput(1)

            iColNo = iColNo + 1

            bPos = 0
            L = 0
            For L = 1 To 24
                firstarray(L) = ""
            Next
            ''要素が先頭のとき 

            L = 1
            ' Splitting ignores quoting. Each field ends at the next comma, the consumed part is
            ' cut off InputString, and double quotes are removed from the piece afterwards.
            bPos = InStr(InputString, ",")
            firstarray(L) = Replace(Mid(InputString, 1, bPos - 1), """", "")

            InputString = Mid(InputString, bPos + 1, Len(InputString) - bPos)

            ''2つ目から4つ目の要素 
            For L = 2 To 4
                bPos = InStr(InputString, ",")
                firstarray(L) = Replace(Mid(InputString, 1, bPos - 1), """", "")
                InputString = Mid(InputString, bPos + 1, Len(InputString) - bPos)
            Next
            ''5つ目の要素
            bPos = InStr(InputString, ",")
            ' L is 5 here because the loop above leaves it one past its last value, so this fills
            ' field 5.
            firstarray(L) = Replace(Mid(InputString, 1, bPos - 1), """", "")

            InputString = Mid(InputString, bPos + 1, Len(InputString) - bPos)

            ' Fields 6 to 23 are cut the same way, each ending at the next comma.
            For L = 6 To 13
                bPos = InStr(InputString, ",")
                firstarray(L) = Replace(Mid(InputString, 1, bPos - 1), """", "")
                InputString = Mid(InputString, bPos + 1, Len(InputString) - bPos)
            Next

            For L = 14 To 23
                bPos = InStr(InputString, ",")
                firstarray(L) = Replace(Mid(InputString, 1, bPos - 1), """", "")
                InputString = Mid(InputString, bPos + 1, Len(InputString) - bPos)
            Next
            bPos = InStr(InputString, ",")
            ' Field 24 is everything left after the 23rd comma, so any further commas stay inside
            ' it.
            firstarray(24) = Replace(Mid(InputString, 1, Len(InputString)), """", "")
            ' Standard is upper-cased and Package (field 17) is matched upper-cased, so unit
            ' matching ignores case. Both are taken before blank fields become "-". Replace gives
            ' Nothing for an empty field, so & "" makes it "" here.
            Standard = (firstarray(14) & "").ToUpper
            Package = firstarray(17) & ""
            ''=====================================================================================
            ''空白項目について”-"か”0”に整える

            For L = 1 To 24
                ' Blank fields become "-". Fields 16 and 18 become "0" instead, because they go to
                ' the Pac_UnitNo and Pac_TotalNo columns. Single quotes are doubled because every
                ' field is placed inside a quoted SQL literal.
                If firstarray(L) = "" Then
                    firstarray(L) = "-"
                    If L = 16 Or L = 18 Then
                        firstarray(L) = "0"
                    End If
                End If
                firstarray(L) = Replace(firstarray(L), "'", "''")
            Next L

            ''薬剤量
            iposS = Standard.IndexOf(Package.ToUpper)
            ' iposS is the 0-based index of the unit in Standard, or -1 if the unit is absent.
            ' When more than one character follows that index past the unit, the search repeats
            ' from one character after the match start, and iTmp becomes the 0-based index of that
            ' second match; if there is none, iTmp stays at the first. Example: Standard "5G 10G"
            ' with unit "G" gives iposS 1, Package2 " 10G", iposC 3, so iTmp = 1 + 3 + 1 = 5.
            If Len(Standard) > iposS + Len(Package) + 1 Then
                '２回以上包装と同じ単位があるとき 
                Package2 = Mid(Standard, iposS + 2, Len(Standard) - iposS - 1)
                iposC = Package2.IndexOf(Package.ToUpper)
                iTmp = iposS + iposC + 1
            Else
                iTmp = iposS
            End If

            ''数量を格納
            For L = 0 To 35
                ' Slot 0 collects the quantity as text. Slots from 1 upward hold the characters
                ' before the unit, nearest first.
                strRange(L) = ""
            Next
            ' The branches below differ only in how many characters they copy; each handles one
            ' value of iTmp from 1 to 35. An iTmp of 0, meaning the unit starts Standard, or one
            ' above 35 matches no branch. That leaves slot 0 empty for the digit scan further
            ' down.
            If iTmp = -1 Or Package = "" Then
                ' The unit does not appear in Standard, or is blank, so the quantity is 1.
                strRange(0) = "1"
            ElseIf iTmp = 1 Then
                ' With one character before the unit, that character is the quantity when it is a
                ' digit. Otherwise the quantity is 1, as in the branches below.
                strRange(0) = Mid(Standard, 1, 1)
                If Not IsNumeric(strRange(0)) Then strRange(0) = "1"
            ElseIf iTmp = 2 Then
                ' strRange(n) gets the character n places to the left of the unit, so the slots
                ' run right to left from the unit.
                n = 1
                For i = 1 To 2
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 2

                    ' Digits and the full-width period are prepended, which rebuilds the number in
                    ' reading order. A non-digit right beside the unit makes the quantity 1 and
                    ' stops the loop. After that, slot 0 is never empty, so the first later
                    ' non-digit ends the number.
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For

                        End If

                    End If

                Next

            ElseIf iTmp = 3 Then
                ' Example: Standard "100ML" with unit "ML" gives iTmp 3, and slots 1 to 3 get "0",
                ' "0" and "1".
                n = 1
                For i = 1 To 3
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 3
                    ' Continuing "100ML": the three passes build "0", "00" and then "100", so the
                    ' quantity is 100.
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 4 Then
                n = 1
                For i = 1 To 4
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 4
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 5 Then
                n = 1

                For i = 1 To 5
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 5
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 6 Then
                n = 1

                For i = 1 To 6
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 6
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 7 Then
                n = 1

                For i = 1 To 7
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 7
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 8 Then
                n = 1
                For i = 1 To 8
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 8
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 9 Then
                n = 1
                For i = 1 To 9
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 9
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 10 Then
                n = 1
                For i = 1 To 10
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 10
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 11 Then
                n = 1
                For i = 1 To 11
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 11
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 12 Then
                n = 1
                For i = 1 To 12
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 12
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 13 Then
                n = 1
                For i = 1 To 13
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 13
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 14 Then
                n = 1
                For i = 1 To 14
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 14
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 15 Then
                n = 1
                For i = 1 To 15
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 15
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If

                Next
            ElseIf iTmp = 16 Then
                n = 1
                For i = 1 To 16
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 16
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 17 Then
                n = 1
                For i = 1 To 17
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 17
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If

                Next
            ElseIf iTmp = 18 Then
                n = 1
                For i = 1 To 18
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 18
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 19 Then
                n = 1
                For i = 1 To 19
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 19
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 20 Then
                n = 1
                For i = 1 To 20
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 20
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 21 Then
                n = 1
                For i = 1 To 21
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 21
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 22 Then
                n = 1
                For i = 1 To 22
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 22
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 23 Then
                n = 1
                For i = 1 To 23
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 23
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 24 Then
                n = 1
                For i = 1 To 24
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 24
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 25 Then
                n = 1
                For i = 1 To 25
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 25
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 26 Then
                n = 1
                For i = 1 To 26
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 26
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 27 Then
                n = 1
                For i = 1 To 27
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 27
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 28 Then
                n = 1
                For i = 1 To 28
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 28
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 29 Then
                n = 1
                For i = 1 To 29
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 29
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 30 Then
                n = 1
                For i = 1 To 30
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 30
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 31 Then
                n = 1
                For i = 1 To 31
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 31
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 32 Then
                n = 1
                For i = 1 To 32
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next

                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 32
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 33 Then
                n = 1
                For i = 1 To 33
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 33
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            ElseIf iTmp = 34 Then
                n = 1
                For i = 1 To 34
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 34
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If

                Next
            ElseIf iTmp = 35 Then
                ' This is the widest case handled. A unit further to the right leaves slot 0 empty
                ' for the digit scan below.
                n = 1
                For i = 1 To 35
                    strRange(n) = Mid(Standard, iTmp + 1 - n, 1)
                    n = n + 1
                Next
                ''不要な"-"などの記号がもし数字と１文字づつ入るとエラー
                For i = 1 To 35
                    If IsNumeric(strRange(i)) Or strRange(i) = "．" Then
                        strRange(0) = strRange(i) & strRange(0)
                    ElseIf strRange(0) <> "" Then
                        Exit For
                    Else
                        If i = 1 Then
                            strRange(0) = "1"
                            Exit For
                        End If
                    End If
                Next
            End If

            ' Only the tablet unit gets a second pass. When "錠" appears twice or more in Standard,
            ' the numbers before each occurrence are summed and replace the quantity found above.
            ' A single occurrence keeps the earlier result. Package is compared here exactly as
            ' read from field 17.
            If Package = "錠" Then
                iposC = 0
                ' Every character of Standard is copied to its own 1-based slot while the tablet
                ' marks are counted.
                For i = 1 To Len(Standard)
                    strRange(i) = Mid(Standard, i, 1)
                    If Mid(Standard, i, 1) = "錠" Then
                        iposC = iposC + 1
                    End If
                Next
                ' The sum starts at 0 and is written to slot 0, so the single-unit result found
                ' above is discarded.
                If iposC >= 2 Then
                    iTmp = 0
                    Pac_shubetsu_old = ""
                    Pac_Unit = ""
                    Package = ""
                    Pac_TotalNo = 0
                    Package1 = ""
                    Package2 = ""
                    ' Scans right to left. A number after a "錠" is added when a non-digit is met to
                    ' its left or the scan reaches the start of Standard. Example: "A10錠/B20錠" and
                    ' "10錠/20錠" both give 20 + 10 = 30. Package and Pac_Unit serve only as scan
                    ' state here.
                    For i = Len(Standard) To 1 Step -1
                        If IsNumeric(strRange(i)) Then
                            Pac_shubetsu_old = "N"
                            Package1 = strRange(i) & Package1
                            Package = ""
                        ElseIf strRange(i) = "錠" Then
                            Pac_Unit = "T"
                            Package = ""
                        Else
                            Package = "S"
                            If Pac_Unit <> "T" Then
                                Package1 = ""
                            End If
                        End If
                        ' A number is closed when digits were seen, a "錠" was seen to their right,
                        ' and the scan now stands on another character or on the first character.
                        ' The digit string converts to a number when it is added.
                        If Pac_shubetsu_old = "N" And Pac_Unit = "T" And (Package = "S" Or i = 1) Then
                            Package2 = Package1
                            Pac_TotalNo = Pac_TotalNo + Package1
                            Package1 = ""
                            Pac_shubetsu_old = ""
                            Pac_Unit = ""
                            Package = ""
                        End If
                    Next i
                    ' The sum is stored as text in slot 0, and CDbl reads it back below.
                    strRange(0) = Pac_TotalNo
                End If
            End If


            ' Reset before the digit scan, which uses it as its own state.
            Pac_shubetsu_old = "S"
            ''薬剤数量が全体に空白の場合一文字づつ格納
            If strRange(0) = "" Then
                ' Reached when no unit branch produced a quantity. The scan goes from the right,
                ' collects the last run of digits in Standard, and stops at the first non-digit to
                ' its left. Example: "ABC25X" gives "25".
                For i = Len(Standard) To 1 Step -1
                    If Not IsNumeric(Mid(Standard, i, 1)) Then
                        If Pac_shubetsu_old = "N" Then
                            Exit For
                        Else
                            Pac_shubetsu_old = "S"
                        End If

                    Else
                        Pac_shubetsu_old = "N"
                        strRange(0) = Mid(Standard, i, 1) + strRange(0)
                    End If
                Next i
                ' If Standard has no digit at all, the quantity is 1, as when the unit is missing.
                If strRange(0) = "" Then strRange(0) = "1"
                ' CDbl turns the text quantity into Pac_TotalNo. The INSERT below stores that
                ' value in the UnitNo column, while the Pac_TotalNo column takes field 18.
                Pac_TotalNo = CDbl(strRange(0))
            Else
                Pac_TotalNo = CDbl(strRange(0))
            End If

            ' A quantity is computed for the header line too, but only data lines reach the
            ' INSERT. The header is recognised by the titles in fields 6, 7 and 22.
            If iColNo = 0 Then
                If firstarray(6) = "ＪＡＮコード" And firstarray(7) = "薬価基準収載医薬品コード" And firstarray(22) = "販売会社" Then
                    ' MEDIS is emptied once the header shows a packaging file, so every load is a
                    ' full replacement and a wrong file leaves it as it was.
                    DBcmd1.CommandText = "Delete from MEDIS"
                    DBcmd1.ExecuteNonQuery()
                Else
                    ERR_Flag = "Bad"
                    Exit Do
                End If
            Else

                ' Columns follow the field order, so field n goes to the nth listed column: field
                ' 14 to Standard, 15 to Package, 16 to Pac_UnitNo, 17 to Pac_Unit and 18 to
                ' Pac_TotalNo. Every field is sent as a quoted literal, numeric ones included.
                ' Only the derived quantity for UnitNo goes in unquoted.
                DBcmd1.CommandText = "INSERT INTO MEDIS (" & _
                    "HOT_Code, " & _
                    "HOT7_Code, " & _
                    "Company_Code, " & _
                    "Rx_Code, " & _
                    "Distribution_Code, " & _
                    "JAN_Code, " & _
                    "NHI_Code, " & _
                    "Product_Code, " & _
                    "Recepto_Code1, " & _
                    "Recepto_Code2, " & _
                    "Notice_Name, " & _
                    "Sales_Name, " & _
                    "Recepto_Name, " & _
                    "Standard, " & _
                    "Package, " & _
                    "Pac_UnitNo, " & _
                    "Pac_Unit, " & _
                    "Pac_TotalNo, " & _
                    "Pac_TotalUnit, " & _
                    "Class, " & _
                    "Manufacture_Company, " & _
                    "Distribution_Company, " & _
                    "Data_Class, " & _
                    "Update_Date, " & _
                    "UnitNo" & _
                    " ) Values(" & _
                    "'" & firstarray(1) & "', " & _
                    "'" & firstarray(2) & "', " & _
                    "'" & firstarray(3) & "', " & _
                    "'" & firstarray(4) & "', " & _
                    "'" & firstarray(5) & "', " & _
                    "'" & firstarray(6) & "', " & _
                    "'" & firstarray(7) & "', " & _
                    "'" & firstarray(8) & "', " & _
                    "'" & firstarray(9) & "', " & _
                    "'" & firstarray(10) & "', " & _
                    "'" & firstarray(11) & "', " & _
                    "'" & firstarray(12) & "', " & _
                    "'" & firstarray(13) & "', " & _
                    "'" & firstarray(14) & "', " & _
                    "'" & firstarray(15) & "', " & _
                    "'" & firstarray(16) & "', " & _
                    "'" & firstarray(17) & "', " & _
                    "'" & firstarray(18) & "', " & _
                    "'" & firstarray(19) & "', " & _
                    "'" & firstarray(20) & "', " & _
                    "'" & firstarray(21) & "', " & _
                    "'" & firstarray(22) & "', " & _
                    "'" & firstarray(23) & "', " & _
                    "'" & firstarray(24) & "'," & _
                    Pac_TotalNo & _
                    ");"
                DBcmd1.ExecuteNonQuery()
            End If

            ''ProgressBar表示
            pgbBar.Value = iColNo


        Loop

        ' A wrong header stops here, before the file's date is recorded.
        If ERR_Flag = "Bad" Then
            ' The file and the connection are closed here. MEDIS keeps its old rows, because the
            ' delete only runs for a matching header.
            FileClose(1)
            DBcmd1.Dispose()
            DBcnn1.Close()
            Exit Sub
        End If

        ' DataDate keeps a single JAN row: the old row is deleted and the new one is written from
        ' the file name.
        DBcmd1.CommandText = "DELETE FROM DataDate Where Class = 'JAN';"
        DBcmd1.ExecuteNonQuery()

        ' The version is characters 6 to 13 of the file name, right after the five-letter MEDIS
        ' prefix, written as 4, 2 and 2 characters joined by slashes. CheckDataDate and both
        ' labels show the same text.
        DBcmd1.CommandText = "INSERT INTO DataDate ( DataDate, Class ) SELECT '" & Mid(FileName, 6, 4) & "/" & Mid(FileName, 10, 2) & "/" & Mid(FileName, 12, 2) & "', 'JAN' ;"

        DBcmd1.ExecuteNonQuery()

        ' The bar is filled to its maximum at the end, since the line index need not reach it.
        pgbBar.Value = pgbBar.Maximum

        FileClose(1)
        DBcmd1.Dispose()
        pds.Dispose()
        oleDba.Dispose()
        DBcnn1.Close()

        ' StartPage's label leaves its not-loaded text here. The AddNHI and MitumoriList checks in
        ' both click handlers rely on that.
        StartPage.lblJanDataDate.Text = Mid(FileName, 6, 4) & "/" & Mid(FileName, 10, 2) & "/" & Mid(FileName, 12, 2) & "版 読込済"
        lblJanDataDate.Text = Mid(FileName, 6, 4) & "/" & Mid(FileName, 10, 2) & "/" & Mid(FileName, 12, 2) & "版 読込済"
    End Sub
    ''' <summary>
    ''' Replaces the whole NHI table from the price files present. It clears NHI, sizes the bar to
    ''' the total bytes of those files, and loads each file with NHI_Load2. It keeps the greatest
    ''' eight-character code after "tp" in their names as the price version. That version replaces
    ''' the NHI row of DataDate and both labels. btnLoadNHI_Click calls it only when at least one
    ''' file is present.
    ''' </summary>
    Private Sub NHI_Load_Process()
        pgbBar.Value = 0
        ' NHI is emptied first, so the files are appended into a clean table and a file absent now
        ' leaves no old rows behind.
        Call NHI_Delete()

        ' Sums the sizes of the present files for the bar maximum. Each NHI_Load2 call then
        ' advances the same bar without resetting it.
        Dim filelength As Long = 0
        If lblNHI_Nai.Text <> "「薬価ファイル」がありません" Then
            Dim fi As New System.IO.FileInfo(WinPath(FileLocation & "\" & lblNHI_Nai.Text))
            filelength = filelength + fi.Length
        End If
        If lblNHI_Inj.Text <> "「薬価ファイル」がありません" Then
            Dim fi As New System.IO.FileInfo(WinPath(FileLocation & "\" & lblNHI_Inj.Text))
            filelength = filelength + fi.Length
        End If
        If lblNHI_Gai.Text <> "「薬価ファイル」がありません" Then
            Dim fi As New System.IO.FileInfo(WinPath(FileLocation & "\" & lblNHI_Gai.Text))
            filelength = filelength + fi.Length
        End If
        If lblNHI_Shi.Text <> "「薬価ファイル」がありません" Then
            Dim fi As New System.IO.FileInfo(WinPath(FileLocation & "\" & lblNHI_Shi.Text))
            filelength = filelength + fi.Length
        End If
        pgbBar.Maximum = filelength
        pgbBar.Minimum = 0

        ' NHI_Day starts empty, so the first present file sets it. Later files replace it only
        ' when their code compares greater as a string. Example: "12345679" replaces "12345678".
        Dim NHI_Day As String = ""

        If lblNHI_Nai.Text <> "「薬価ファイル」がありません" Then
            ' A ratio of 2 doubles each row's byte count when the bar advances.
            Call NHI_Load2(lblNHI_Nai.Text, 2)
            ' Characters 3 to 10 of the name are the eight characters matched by the wildcard
            ' after "tp".
            If NHI_Day < Mid(lblNHI_Nai.Text, 3, 8) Then
                NHI_Day = Mid(lblNHI_Nai.Text, 3, 8)
            End If
        End If
        If lblNHI_Inj.Text <> "「薬価ファイル」がありません" Then
            Call NHI_Load2(lblNHI_Inj.Text, 2)
            If NHI_Day < Mid(lblNHI_Inj.Text, 3, 8) Then
                NHI_Day = Mid(lblNHI_Inj.Text, 3, 8)
            End If
        End If
        If lblNHI_Gai.Text <> "「薬価ファイル」がありません" Then
            Call NHI_Load2(lblNHI_Gai.Text, 2)
            If NHI_Day < Mid(lblNHI_Gai.Text, 3, 8) Then
                NHI_Day = Mid(lblNHI_Gai.Text, 3, 8)
            End If
        End If
        If lblNHI_Shi.Text <> "「薬価ファイル」がありません" Then
            Call NHI_Load2(lblNHI_Shi.Text, 2)
            If NHI_Day < Mid(lblNHI_Shi.Text, 3, 8) Then
                NHI_Day = Mid(lblNHI_Shi.Text, 3, 8)
            End If
        End If
        Dim pds As New DataSet()
        Dim oleDba As New System.Data.oleDb.oleDbDataAdapter()
        Dim sqlDr As DataRow
        Dim strSQL As String
        strSQL = ""

        Dim DBcnn1 As System.Data.oleDb.oleDbConnection
        Dim DBcmd1 As System.Data.oleDb.oleDbCommand
        DBcnn1 = New System.Data.oleDb.oleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        DBcnn1.Open()
        DBcmd1 = DBcnn1.CreateCommand()


        ' As with packaging, DataDate keeps one NHI row, rewritten with the version split into 4,
        ' 2 and 2 characters.
        DBcmd1.CommandText = "DELETE FROM DataDate Where Class = 'NHI';"
        DBcmd1.ExecuteNonQuery()

        DBcmd1.CommandText = "INSERT INTO DataDate ( DataDate, Class ) SELECT '" & Mid(NHI_Day, 1, 4) & "/" & Mid(NHI_Day, 5, 2) & "/" & Mid(NHI_Day, 7, 2) & "', 'NHI' ;"
        DBcmd1.ExecuteNonQuery()

        pds.Dispose()
        oleDba.Dispose()
        DBcnn1.Close()

        pgbBar.Value = pgbBar.Maximum

        StartPage.lblNhiDataDate.Text = Mid(NHI_Day, 1, 4) & "/" & Mid(NHI_Day, 5, 2) & "/" & Mid(NHI_Day, 7, 2) & "版 読込済"
        lblNhiDataDate.Text = Mid(NHI_Day, 1, 4) & "/" & Mid(NHI_Day, 5, 2) & "/" & Mid(NHI_Day, 7, 2) & "版 読込済"
    End Sub
    ''' <summary>
    ''' Empties the NHI table. It is called only at the start of NHI_Load_Process, so each price
    ''' load starts from an empty table.
    ''' </summary>
    Private Sub NHI_Delete()
        Dim pds As New DataSet()
        Dim oleDba As New System.Data.oleDb.oleDbDataAdapter()
        Dim sqlDr As DataRow
        Dim strSQL As String
        strSQL = ""

        Dim DBcnn1 As System.Data.oleDb.oleDbConnection
        Dim DBcmd1 As System.Data.oleDb.oleDbCommand
        DBcnn1 = New System.Data.oleDb.oleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        DBcnn1.Open()
        DBcmd1 = DBcnn1.CreateCommand()
        DBcmd1.CommandText = "Delete from NHI"
        DBcmd1.ExecuteNonQuery()

        DBcmd1.Dispose()
        pds.Dispose()
        oleDba.Dispose()
        DBcnn1.Close()

    End Sub
    ''' <summary>
    ''' Appends one price workbook to the NHI table. Excel is started only to learn the first
    ''' worksheet's name; the rows are then read through the database provider, with the first row
    ''' as column names. The header texts decide which column holds the price. Each data row becomes
    ''' one NHI record with code, company, product name, price and three flags. LoadRatio scales how
    ''' far each row moves the shared progress bar.
    ''' </summary>
    Private Sub NHI_Load2(ByVal FileName As String, ByVal LoadRatio As Double)
        ' This local hides the form's PrgCount field inside this method.
        Dim PrgCount As Long = 0

        Dim DBcnn1 As System.Data.oleDb.oleDbConnection
        Dim DBcnn2 As System.Data.oleDb.oleDbConnection
        Dim DBcmd1 As System.Data.oleDb.oleDbCommand
        Dim oleDba1 As System.Data.oleDb.oleDbDataAdapter
        Dim oleDba2 As System.Data.oleDb.oleDbDataAdapter
        Dim ds1 As DataSet
        Dim ds2 As DataSet
        Dim strSQL As String
        Dim strXL As String
        Dim bPos As Integer = 0
        Dim ilen As Integer = 0
        Dim iColNo As Integer = -1
        Dim HOT_A As String = ""
        Dim Comp_A As String = ""
        Dim Standard_A As String = ""
        Dim iposS As Integer = 0
        Dim iposC As Integer = 0
        Dim iTmp As Integer = 0
        Dim strXLWorkSheet As String = ""
        Dim NHI_Code As String = ""
        Dim Comp_Name As String = ""
        Dim ProductName As String = ""
        Dim NHI_S As String = ""
        Dim NHI As String = ""
        Dim JAN_Code As String = ""
        Dim Recepto_Code1 As String = ""
        Dim Recepto_Code2 As String = ""
        Dim NHI_Code2 As String = ""
        Dim GE_Flag As String = ""
        Dim NP_Flag As String = ""
        Dim RetCalc_Flag As String = ""
        Dim LineBytes As Long = 0
        Dim FileBytes As Long = 0

        DBcnn1 = New System.Data.oleDb.oleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        DBcnn1.Open()
        DBcmd1 = DBcnn1.CreateCommand()

        ds1 = New DataSet()
        oleDba1 = New System.Data.oleDb.oleDbDataAdapter()
        Dim sqlDr As DataRow
        strSQL = ""

        ''エクセルの読込
        Dim Excelfile As String = ""
        ' HDR=YES makes the sheet's first row the column names, and IMEX=1 reads mixed-type
        ' columns as text.
        DBcnn2 = New System.Data.OleDb.OleDbConnection("provider=Microsoft.ACE.OLEDB.12.0;Data source=" & FileLocation & "\" & FileName & ";Extended properties=""Excel 12.0;HDR=YES;IMEX=1""")
        ds2 = New DataSet()
        oleDba2 = New System.Data.oleDb.oleDbDataAdapter()

        Dim objEx, objBook, WorkSheet

        ' Excel is opened and quit again only to get the first sheet's name, which the SELECT
        ' below needs. The COM object is released right after.
        objEx = CreateObject("Excel.Application")
        objEx.Workbooks.Open(FileLocation & "\" & FileName, 0)
        ' Dir returns the bare file name, which is the key the open workbook has in the Workbooks
        ' collection.
        objBook = objEx.Workbooks(Dir(WinPath(FileLocation & "\" & FileName)))
        WorkSheet = objBook.Worksheets(1)

        strXLWorkSheet = WorkSheet.Name

        objBook.Close()
        objEx.Quit()
        'オブジェクトを解放  .
        System.Runtime.InteropServices.Marshal.ReleaseComObject(objEx)
        objEx = Nothing
        ''=============================
        strXLWorkSheet = "Select * From [" & strXLWorkSheet & "$]"
        oleDba2 = New System.Data.oleDb.oleDbDataAdapter(strXLWorkSheet, DBcnn2)
        oleDba2.Fill(ds2)


        ' Because of HDR=YES, these column names are the header cells of the 0-based columns 1,
        ' 12, 13 and 14.
        If IsDBNull(ds2.Tables(0).Columns.Item(1).ColumnName) Then
            Recepto_Code1 = ""
        Else
            Recepto_Code1 = ds2.Tables(0).Columns.Item(1).ColumnName

        End If
        If IsDBNull(ds2.Tables(0).Columns.Item(12).ColumnName) Then
            Recepto_Code2 = ""
        Else
            Recepto_Code2 = ds2.Tables(0).Columns.Item(12).ColumnName
        End If


        If IsDBNull(ds2.Tables(0).Columns.Item(13).ColumnName) Then
            NHI_Code2 = ""
        Else
            NHI_Code2 = ds2.Tables(0).Columns.Item(13).ColumnName
        End If

        If IsDBNull(ds2.Tables(0).Columns.Item(14).ColumnName) Then
            NHI_S = ""
        Else
            NHI_S = ds2.Tables(0).Columns.Item(14).ColumnName
        End If
        Dim FlagNHI As Integer = 0

        ' The first of columns 12, 13 and 14 whose header contains "薬価" becomes the price column.
        ' If none does, FlagNHI stays 0 and column 0 is read as the price.
        If InStr(Recepto_Code2, "薬価") <> 0 Then
            FlagNHI = 12
        ElseIf InStr(NHI_Code2, "薬価") <> 0 Then
            FlagNHI = 13
        ElseIf InStr(NHI_S, "薬価") <> 0 Then
            FlagNHI = 14
        End If

        Dim i As Integer

        ' Each data row gives one NHI record. Text values default to "-" and the price to "0", so
        ' blank cells still produce a full record.
        For i = 0 To ds2.Tables(0).Rows.Count - 1

            LineBytes = 0
            ''空白項目を設定
            HOT_A = "-"
            Comp_Name = "-"
            ProductName = "-"
            NHI = "0"
            GE_Flag = "-"
            NP_Flag = "-"
            RetCalc_Flag = "-"

            Dim j As Integer
            For j = 0 To ds2.Tables(0).Columns.Count - 1

                strXL = ""
                ' A null cell leaves strXL empty and adds nothing to LineBytes.
                If IsDBNull(ds2.Tables(0).Rows(i).Item(j)) Then
                Else

                    strXL = ds2.Tables(0).Rows(i).Item(j)

                    ' The row's Shift_JIS byte count is what the bar advances by. That is the same
                    ' unit as the file sizes summed for its maximum.
                    LineBytes = LineBytes + System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(ds2.Tables(0).Rows(i).Item(j))

                    ' Double and single quotes are removed from every cell. The company, name and
                    ' flag values are then inserted without further escaping.
                    strXL = Replace(strXL, """", "") ''"をとる
                    strXL = Replace(strXL, "'", "") '''をとる

                    ''品目コードが空白でいない場合のみ
                    If j = 1 And ds2.Tables(0).Rows(i).Item(1) <> "" Then
                        ' The code is taken from the raw cell, before quote removal, which is why
                        ' it is escaped at the INSERT.
                        HOT_A = ds2.Tables(0).Rows(i).Item(1)

                    End If

                    If j = 2 And strXL <> "" Then
                        Comp_Name = strXL
                    End If

                    If j = 7 And strXL <> "" Then
                        ProductName = strXL
                    End If

                    ' A price cell that is not numeric stores 0, because NHI is inserted as an
                    ' unquoted number.
                    If j = FlagNHI Then
                        If IsNumeric(strXL) Then
                            NHI = strXL
                        Else
                            NHI = "0"
                        End If
                    End If
                End If


                ' Columns 9, 10 and 11 are read outside the null check. strXL is empty for a null
                ' cell, so the "-" default stays.
                If j = 9 And Len(strXL) <> 0 Then
                    GE_Flag = strXL
                End If

                If j = 10 And Len(strXL) <> 0 Then
                    NP_Flag = strXL
                End If

                If j = 11 And Len(strXL) <> 0 Then
                    RetCalc_Flag = strXL
                End If

            Next j
            ' Only the price goes in unquoted. AddNHI later compares GE_Flag, NP_Flag and
            ' RetCalc_Flag by their exact text.
            DBcmd1.CommandText = "INSERT INTO NHI (" & _
            "NHI_Code, " & _
            "CompName, " & _
            "ProductName, " & _
            "NHI, " & _
            "GE_Flag, " & _
            "NP_Flag, " & _
            "RetCalc_Flag" & _
            ") Values(" & _
            "'" & Replace(HOT_A, "'", "''") & "', " & _
            "'" & Comp_Name & "', " & _
            "'" & ProductName & "', " & _
            "" & NHI & ", " & _
            "'" & GE_Flag & "', " & _
            "'" & NP_Flag & "', " & _
            "'" & RetCalc_Flag & "');"

            DBcmd1.ExecuteNonQuery()
            ' Clamped so the value never goes past the maximum.
            If pgbBar.Value + LineBytes * LoadRatio >= pgbBar.Maximum Then
                pgbBar.Value = pgbBar.Maximum
            Else
                pgbBar.Value = pgbBar.Value + LineBytes * LoadRatio
            End If
        Next i

        ds2.Dispose()
        oleDba2.Dispose()
        DBcnn2.Close()

        DBcmd1.Dispose()
        ds1.Dispose()
        oleDba1.Dispose()
        DBcnn1.Close()

    End Sub
    ''' <summary>
    ''' Loads one price workbook through Excel automation instead of the provider. It reads sheet
    ''' "Sheet1" cell by cell and checks row 1 as a header. It then inserts code, product name and
    ''' price for each following row, until column 4 is empty or 20000 rows are read. A wrong header
    ''' sets ERR_Flag to "Bad". The bar follows the form's PrgCount. Once Excel has failed to start,
    ''' ExcelCheck turns every later call into a no-op.
    ''' </summary>
    Private Sub NHI_Load(ByVal FileName As String)
        If ExcelCheck = "" Then
            Exit Sub
        End If

        Dim DBcnn1 As System.Data.oleDb.oleDbConnection
        Dim sql, Recepto_Code, Product_Name, Standard, NHI_S As String
        Dim ExcelSheet As String
        Dim Company_Name As String
        Dim DBcmd1 As System.Data.oleDb.oleDbCommand
        Dim FlagNHI As Integer
        Dim oleDba As System.Data.oleDb.oleDbDataAdapter
        Dim ds As New DataSet()
        oleDba = New System.Data.oleDb.oleDbDataAdapter()
        Dim i As Integer
        Dim DataCount As Integer
        Dim SheetNo As String = ""
        DBcnn1 = New System.Data.oleDb.oleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        DBcnn1.Open()
        DBcmd1 = DBcnn1.CreateCommand()

        DataCount = 0

        SheetNo = FileLocation & "\" & FileName


        ExcelSheet = "Sheet1"

        Dim objEx, objBook, WorkSheet

        ' Any failure to start Excel, open the file or find Sheet1 lands here. The resources are
        ' released and ExcelCheck is cleared, so later calls skip without a message.
        Try

            objEx = CreateObject("Excel.Application")
            objEx.Workbooks.Open(SheetNo, 0)
            objBook = objEx.Workbooks(Dir(WinPath(SheetNo)))
            WorkSheet = objBook.Worksheets(ExcelSheet)

        Catch ex As Exception
            MsgBox("Excelがありません。薬価は読み込めません。")
            ExcelCheck = ""

            DBcmd1.Dispose()
            ds.Dispose()
            oleDba.Dispose()
            DBcnn1.Close()

            Exit Sub
        End Try

        Product_Name = ""
        Recepto_Code = ""
        NHI_S = ""
        FlagNHI = 0

        Dim intRow As Integer
        For intRow = 1 To 20000
            ' Rows are read until the first row whose column 4 is empty, so a blank row ends the
            ' data.
            If Len(WorkSheet.Cells(intRow, 4).value) = 0 Then
                Exit For
            Else
                If intRow = 1 Then
                    ' And binds tighter than Or. The header is therefore rejected when column 2
                    ' lacks "薬価基準", or when none of columns 12, 13 and 14 contains "薬価".
                    If (InStr(WorkSheet.Cells(intRow, 2).value, "薬価基準") = 0 Or InStr(WorkSheet.Cells(intRow, 12).value, "薬価") = 0 And InStr(WorkSheet.Cells(intRow, 13).value, "薬価") = 0 And InStr(WorkSheet.Cells(intRow, 14).value, "薬価") = 0) Then
                        ERR_Flag = "Bad"
                        objBook.Close()
                        objEx.Quit()
                        'オブジェクトを解放  .
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(objEx)
                        objEx = Nothing
                        Exit Sub

                    Else
                        ' These numbers are 1-based worksheet columns.
                        If (InStr(WorkSheet.Cells(intRow, 12).value, "薬価") <> 0) Then
                            FlagNHI = 12
                        ElseIf (InStr(WorkSheet.Cells(intRow, 13).value, "薬価") <> 0) Then
                            FlagNHI = 13
                        ElseIf (InStr(WorkSheet.Cells(intRow, 14).value, "薬価") <> 0) Then
                            FlagNHI = 14
                        End If
                    End If
                Else
                    DataCount = DataCount + 1
                    If WorkSheet.Cells(intRow, 2).value = "" Then
                        Recepto_Code = "-"
                    Else
                        Recepto_Code = WorkSheet.Cells(intRow, 2).value
                    End If

                    If WorkSheet.Cells(intRow, 3).value = "" Then
                        Product_Name = "-"
                    Else
                        Product_Name = WorkSheet.Cells(intRow, 3).value
                    End If

                    ' The price is read only when column 2 holds a code; otherwise it is "0".
                    If WorkSheet.Cells(intRow, 2).value.ToString = "" Then
                        NHI_S = "0"
                    Else
                        NHI_S = WorkSheet.Cells(intRow, FlagNHI).value
                    End If

                    ' Unlike NHI_Load2, the price goes in as a quoted literal, and only three
                    ' columns are set.
                    DBcmd1.CommandText = "INSERT INTO NHI ( " & _
                        "NHI_Code, " & _
                            "ProductName, " & _
                            "NHI" & _
                          " ) Values(" & _
                    "'" & Replace(Recepto_Code, "'", "''") & "', " & _
                    "'" & Replace(Product_Name, "'", "''") & "', " & _
                    "'" & Replace(NHI_S, "'", "''") & "');"


                    DBcmd1.ExecuteNonQuery()
                    ' PrgCount is the form field and is not reset in this method, only by
                    ' JAN_Load. So the bar continues from the field's previous value.
                    PrgCount += 1

                    ''ProgressBar表示
                    pgbBar.Value = PrgCount

                End If
            End If
        Next intRow

        DBcmd1.Dispose()
        ds.Dispose()
        oleDba.Dispose()
        DBcnn1.Close()
        objBook.Close()
        objEx.Quit()
        'オブジェクトを解放  .
        System.Runtime.InteropServices.Marshal.ReleaseComObject(objEx)
        objEx = Nothing

    End Sub

    ''' <summary>
    ''' Rebuilds ProductMaster from MEDIS and keeps one row per package. Rows with an NHI code are
    ''' copied with placeholder company, flag and price values. Rows sharing distributor, sales
    ''' name, Standard, Package and Pac_TotalNo are then reduced in two passes: Mit_Flag marks the
    ''' extra rows, which are deleted. Finally the "-" placeholders are removed from Package. AddNHI
    ''' must run afterwards to restore company names and prices.
    ''' </summary>
    Private Sub CreatePrdMaster()
        Dim DBcnn1 As System.Data.OleDb.OleDbConnection
        Dim DBcmd1, DBcmd2 As System.Data.oleDb.oleDbCommand
        Dim oleDba1, oleDba2 As System.Data.oleDb.oleDbDataAdapter
        Dim ds As New DataSet()
        oleDba1 = New System.Data.oleDb.oleDbDataAdapter()
        Dim ds2 As DataSet
        Dim strSQL, HOT_Code, JAN_code, Company_Code, Recepto_Code, Product_Name As String
        Dim Like_Str As String
        Dim Recepto_Name As String
        Dim Comp_Name As String
        Dim Standard As String
        Dim PrdCheck As String
        Dim Package As String
        Dim sqlDr As DataRow
        ds2 = New DataSet()
        oleDba2 = New System.Data.oleDb.oleDbDataAdapter()
        Dim GEFlag As String = ""

        HOT_Code = ""
        Company_Code = ""
        Recepto_Code = ""
        PrdCheck = ""
        JAN_code = ""
        Like_Str = ""
        Recepto_Name = ""
        Comp_Name = ""
        Standard = ""
        Package = ""
        Product_Name = ""
        Standard = ""
        Package = ""
        GEFlag = ""
        Dim TotalNo As Double = 0
        Dim UnitNo As Integer = 0
        Dim PackNum As Integer = 0
        Dim NHI_Code As String = ""
        Dim JAN_Name As String = ""
        Dim HOT_A As String = ""
        Dim intRow As Integer = 0
        Dim Distribution_Company As String = ""
        Dim Sales_name As String = ""
        Dim Recepto_Code4 As String = ""
        Dim Rx_Code As String = ""

        Dim jj As Integer = 0

        DBcnn1 = New System.Data.oleDb.oleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        DBcnn1.Open()
        DBcmd1 = DBcnn1.CreateCommand()

        DBcmd1 = DBcnn1.CreateCommand()
        ' Everything is deleted first, so ProductMaster reflects only the current MEDIS table.
        DBcmd1.CommandText = "Delete from ProductMaster;"
        DBcmd1.ExecuteNonQuery()

        ' Only MEDIS rows whose NHI_Code is not "-" are copied; JAN_Load turned blank fields into
        ' "-". Package is built from Pac_UnitNo, Pac_Unit, a space and Package. Example: "10", "錠"
        ' and "-" give "10錠 -". Code_Book starts as the sales name and the distributor.
        DBcmd1.CommandText = "INSERT INTO ProductMaster ( HOT_Code, JAN_Code, NHI_Code, Product_Code, Recepto_Code1, Sales_Name, Recepto_Name, Comp_Name, GEFlag, " & _
"Standard, Package, Pac_TotalNo, Pac_TotalUnit, UnitNo, NHI, TT_NHI, Class, Distribution_Company, Manufacture_Company, Data_Class, Code_Book, [Update] ) " & _
"SELECT MEDIS.HOT_Code, MEDIS.JAN_Code, MEDIS.NHI_Code, MEDIS.Product_Code, MEDIS.Recepto_Code1, MEDIS.Sales_Name, MEDIS.Recepto_Name, '-' AS 式1, '-' AS 式２, " & _
"MEDIS.Standard, CStr([MEDIS]![Pac_UnitNo]) & [MEDIS]![Pac_Unit] & ' ' & [MEDIS]![Package] AS 式5, MEDIS.Pac_TotalNo, MEDIS.Pac_TotalUnit, MEDIS.UnitNo, 0 AS 式6, 0 AS 式7, " & _
"MEDIS.Class, MEDIS.Distribution_Company, MEDIS.Manufacture_Company, MEDIS.Data_Class, [MEDIS]![Sales_Name] & ' ' & [MEDIS]![Distribution_Company] AS 式8, MEDIS.Update_Date " & _
"FROM(MEDIS) " & _
"WHERE (((MEDIS.NHI_Code)<>'-'));"
        DBcmd1.ExecuteNonQuery()

        ' First pass. Within each group of equal distributor, sales name, Standard, Package and
        ' Pac_TotalNo, the first row in this order is the reference. A later row whose JAN_Code is
        ' "-" is marked when the reference's JAN_Code differs. So a row without a JAN loses to a
        ' sibling that has one.
        strSQL = "SELECT ProductMaster.JAN_Code, ProductMaster.HOT_Code, ProductMaster.Distribution_Company, ProductMaster.Sales_Name, ProductMaster.Standard, " & _
                 "ProductMaster.Package, ProductMaster.Pac_TotalNo, ProductMaster.Update " & _
                 "FROM(ProductMaster) " & _
                 "ORDER BY ProductMaster.Distribution_Company, ProductMaster.Sales_Name, ProductMaster.Standard, " & _
                "ProductMaster.Package, ProductMaster.Pac_TotalNo, ProductMaster.JAN_Code DESC;"

        oleDba1 = New System.Data.oleDb.oleDbDataAdapter(strSQL, DBcnn1)
        oleDba1.Fill(ds, "NewTBL")

        If ds.Tables(0).Rows.Count > 0 Then
            For Each sqlDr In ds.Tables(0).Rows

                If Distribution_Company = sqlDr("Distribution_Company") And _
                Sales_name = sqlDr("Sales_name") And _
                Standard = sqlDr("Standard") And _
                Package = sqlDr("Package") And _
                PackNum = sqlDr("Pac_TotalNo") Then
                    If JAN_Code <> sqlDr("JAN_Code") And sqlDr("JAN_Code") = "-" Then
                        DBcmd1.CommandText = "UPDATE ProductMaster SET ProductMaster.Mit_Flag = -1 WHERE (((ProductMaster.HOT_Code)= '" & Replace(sqlDr("HOT_Code") & "", "'", "''") & "'));"
                        DBcmd1.ExecuteNonQuery()
                    End If
                Else
                    ' A row that differs in any key field becomes the new reference, together with
                    ' its JAN and HOT codes.
                    Distribution_Company = sqlDr("Distribution_Company")
                    Sales_name = sqlDr("Sales_name")
                    Standard = sqlDr("Standard")
                    Package = sqlDr("Package")
                    PackNum = sqlDr("Pac_TotalNo")
                    JAN_Code = sqlDr("JAN_Code")
                    HOT_Code = sqlDr("HOT_Code")
                End If
            Next sqlDr
        End If

        DBcmd2 = DBcnn1.CreateCommand()

        ' Second pass, over the rows still unmarked. They are sorted with Update and HOT_Code
        ' descending, so each group's first row has the latest Update and, on a tie, the greatest
        ' HOT_Code. jj counts the rows in a group, and every row after the first is marked.
        ' Example: three unmarked rows in one group keep the first and mark two.
        strSQL = "SELECT ProductMaster.Distribution_Company, ProductMaster.Sales_Name, ProductMaster.Standard, " & _
        "ProductMaster.Package, ProductMaster.Pac_TotalNo, ProductMaster.Update, ProductMaster.HOT_Code " & _
        "FROM(ProductMaster) " & _
        "WHERE(((ProductMaster.Mit_Flag) = False)) " & _
        "ORDER BY ProductMaster.Distribution_Company, ProductMaster.Sales_Name, ProductMaster.Standard, " & _
        "ProductMaster.Package, ProductMaster.Pac_TotalNo, ProductMaster.Update DESC , ProductMaster.HOT_Code DESC;"
        oleDba2 = New System.Data.oleDb.oleDbDataAdapter(strSQL, DBcnn1)
        oleDba2.Fill(ds2, "NewTBL")
        'Fill データテーブル
        jj = 0
        If ds2.Tables(0).Rows.Count > 0 Then
            For Each sqlDr In ds2.Tables(0).Rows
                ' jj starts at 0, so even a first row that equals the key left over from the first
                ' pass is kept.
                If (Sales_name = sqlDr("Sales_name") And Distribution_Company = sqlDr("Distribution_Company") And _
                Standard = sqlDr("Standard") And _
                Package = sqlDr("Package") And _
                PackNum = sqlDr("Pac_TotalNo")) Then
                    jj = jj + 1
                    If jj >= 2 Then

                        ' The mark is set by HOT_Code, so every row sharing that code is marked,
                        ' not only this one.
                        DBcmd2.CommandText = "UPDATE ProductMaster SET ProductMaster.Mit_Flag = -1 WHERE (((ProductMaster.HOT_Code)= '" & Replace(sqlDr("HOT_Code") & "", "'", "''") & "'));"
                        DBcmd2.ExecuteNonQuery()
                    End If
                Else
                    jj = 1
                    Distribution_Company = sqlDr("Distribution_Company")
                    Sales_name = sqlDr("Sales_name")
                    Standard = sqlDr("Standard")
                    Package = sqlDr("Package")
                    PackNum = sqlDr("Pac_TotalNo")
                End If
            Next sqlDr
        End If

        ' Rows marked in both passes are deleted together.
        DBcmd1.CommandText = "DELETE from ProductMaster WHERE ProductMaster.Mit_Flag = True;"
        DBcmd1.ExecuteNonQuery()

        ' Strips every "-" from Package, which removes the placeholders from blank fields: "10錠 -"
        ' becomes "10錠 ". This runs after the grouping, which compared the unstripped text.
        DBcmd1.CommandText = "UPDATE ProductMaster SET ProductMaster.Package = Replace([ProductMaster]![Package],'-','');"
        DBcmd1.ExecuteNonQuery()

        ds.Dispose()
        oleDba1.Dispose()
        DBcnn1.Close()
        ds2.Dispose()
        oleDba2.Dispose()
    End Sub

    ''' <summary>
    ''' Copies prices from NHI into ProductMaster, EstimateCalc and EstimatePrice by NHI_Code, then
    ''' recomputes the profit figures in EstimatePrice. The class string joins "GE" when GE_Flag is
    ''' 後発品 with either "NPC", when NP_Flag is 先発品 and RetCalc_Flag is ○, or "NP", when NP_Flag is
    ''' 先発品 alone. A part is empty when its flag does not match. The profit step must come last,
    ''' because it reads the TT_NHI written just before it.
    ''' </summary>
    Private Sub AddNHI()
        Dim DBcnn1 As System.Data.oleDb.oleDbConnection
        Dim DBcmd1 As System.Data.oleDb.oleDbCommand
        Dim oleDba As System.Data.oleDb.oleDbDataAdapter
        Dim ds As New DataSet()
        oleDba = New System.Data.oleDb.oleDbDataAdapter()
        Dim strSQL As String = ""


        DBcnn1 = New System.Data.oleDb.oleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        DBcnn1.Open()
        DBcmd1 = DBcnn1.CreateCommand()
        ' In ProductMaster, TT_NHI is the unit price times Pac_TotalNo divided by UnitNo, the
        ' quantity JAN_Load derived. Example: NHI 10, Pac_TotalNo 100 and UnitNo 1 give 1000.
        ' Code_Book is rebuilt from sales name, company, distributor and manufacturer. Rows
        ' without a matching NHI row keep the placeholders from CreatePrdMaster.
        DBcmd1.CommandText = "UPDATE NHI INNER JOIN ProductMaster ON NHI.NHI_Code = ProductMaster.NHI_Code " & _
        "SET ProductMaster.Comp_Name = [NHI]![CompName], ProductMaster.NHI = [NHI]![NHI], " & _
        "ProductMaster.TT_NHI = [NHI]![NHI]*[ProductMaster]![Pac_TotalNo]/[ProductMaster]![UnitNo], " & _
        "ProductMaster.GEFlag = " & _
        "IIf([NHI]![GE_Flag]='後発品','GE','') & IIf(([NHI]![NP_Flag]='先発品' And [NHI]![RetCalc_Flag]='○'),'NPC',IIf([NHI]![NP_Flag]='先発品','NP','')), " & _
        "ProductMaster.Code_Book = [ProductMaster]![Sales_Name] & ' ' & [ProductMaster]![Comp_Name] & ' ' & [ProductMaster]![Distribution_Company] & ' ' & [ProductMaster]![Manufacture_Company];"

        DBcmd1.ExecuteNonQuery()

        ' EstimateCalc's total is the unit price times Pac_TotalNo, with no division by UnitNo.
        DBcmd1.CommandText = "UPDATE EstimateCalc INNER JOIN NHI ON EstimateCalc.NHI_Code = NHI.NHI_Code " & _
        "SET EstimateCalc.GEFlag = " & _
        "IIf([NHI]![GE_Flag]='後発品','GE','') & IIf(([NHI]![NP_Flag]='先発品' And [NHI]![RetCalc_Flag]='○'),'NPC',IIf([NHI]![NP_Flag]='先発品','NP','')), " & _
        "EstimateCalc.Comp_Name = [NHI]![CompName], EstimateCalc.NHI = [NHI]![NHI], " & _
        "EstimateCalc.TTNHI = [NHI]![NHI]*[EstimateCalc]![Pac_TotalNo];"
        DBcmd1.ExecuteNonQuery()

        ' EstimatePrice gets the same price, class and company, with TT_NHI as the unit price
        ' times its own Pac_TotalNo.
        DBcmd1.CommandText = "UPDATE NHI INNER JOIN EstimatePrice ON NHI.NHI_Code = EstimatePrice.NHI_Code " & _
        "SET EstimatePrice.GEFlag = " & _
        "IIf([NHI]![GE_Flag]='後発品','GE','') & IIf(([NHI]![NP_Flag]='先発品' And [NHI]![RetCalc_Flag]='○'),'NPC',IIf([NHI]![NP_Flag]='先発品','NP','')), " & _
        "EstimatePrice.Comp_Name = [NHI]![CompName], EstimatePrice.NHI = [NHI]![NHI], " & _
        "EstimatePrice.TT_NHI = [NHI]![NHI]*[EstimatePrice]![Pac_TotalNo];"
        DBcmd1.ExecuteNonQuery()

        ' Uses the TT_NHI just written. Example: TT_NHI 1000 and EstimatePrice 800 give
        ' ProfitRatio 0.2. With Pac_TotalNo 100 and UnitNo 1, UnitProfit is 200 / 100 * 1 = 2. The
        ' WHERE keeps TT_NHI numeric and above 0, so the division by it never meets zero.
        DBcmd1.CommandText = "UPDATE EstimatePrice INNER JOIN ProductMaster ON EstimatePrice.HOT_Code = ProductMaster.HOT_Code " & _
        "SET EstimatePrice.ProfitRatio = 1-[EstimatePrice]![EstimatePrice]/[EstimatePrice]![TT_NHI], " & _
        "EstimatePrice.UnitProfit = ([EstimatePrice]![TT_NHI]-[EstimatePrice]![EstimatePrice])/[EstimatePrice]![Pac_TotalNo]*[ProductMaster]![UnitNo] " & _
        "WHERE (((IsNumeric([EstimatePrice]![TT_NHI]))=True) AND ((EstimatePrice.TT_NHI)>0));"
        DBcmd1.ExecuteNonQuery()

        ds.Dispose()
        oleDba.Dispose()
        DBcnn1.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds which ProductMaster rows are offered for estimates from the codes in
    ''' InputedCode_TEMP. Each code is matched against the HOT, JAN, NHI and Recepto_Code1 columns.
    ''' The NHI codes found are stored in InputedCode as Code_Flag "F" rows, and every product
    ''' sharing such an NHI code gets Mit_Flag. With price data loaded, products with the same name
    ''' and Standard also get Mit_Flag_3 and Mit_Flag_2. Finally the "U" rows set Mit_Flag from
    ''' their Check_Flag. NHI_Code is a scratch table emptied at the start and at the end.
    ''' </summary>
    Private Sub MitumoriList()
        Dim DBcnn1 As System.Data.oleDb.oleDbConnection
        Dim DBcmd1 As System.Data.oleDb.oleDbCommand
        Dim oleDba As System.Data.oleDb.oleDbDataAdapter
        Dim ds As New DataSet()
        oleDba = New System.Data.oleDb.oleDbDataAdapter()
        Dim HOT_Code As String = ""
        Dim JAN_Code As String = ""
        Dim strSQL As String = ""
        DBcnn1 = New System.Data.oleDb.oleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        DBcnn1.Open()
        DBcmd1 = DBcnn1.CreateCommand()

        ''NHI_Codeテーブルクリア
        DBcmd1.CommandText = "Delete from NHI_Code;"
        DBcmd1.ExecuteNonQuery()

        ''InputedCodeテーブルのフラグ”F”をクリア
        DBcmd1.CommandText = "DELETE FROM(InputedCode) WHERE (((InputedCode.Code_Flag)='F'));"
        ' Only the "F" rows are rebuilt; rows with any other Code_Flag stay.
        DBcmd1.ExecuteNonQuery()

        ''ProductMasterテーブル見積選択フラグ、先発品フラグ、見積選択フラグ３をクリア
        DBcmd1.CommandText = "UPDATE ProductMaster SET ProductMaster.Mit_Flag = 0, ProductMaster.Mit_Flag_2 = 0, ProductMaster.Mit_Flag_3 = 0;"
        ' All three flags are reset on every row, so the steps below start from nothing.
        DBcmd1.ExecuteNonQuery()

        'SelectedPrdNoテーブルクリア
        DBcmd1.CommandText = "DELETE FROM SelectedPrdNo;"
        DBcmd1.ExecuteNonQuery()

        ''Codeリストにある薬品でProductMasterの該当品に見積対象のフラグを立てる
        ''NHI_Codeテーブルに包装品コードを追加
        DBcmd1.CommandText = "INSERT INTO NHI_Code ( NHI_Code, Compaund, Standard, Manufacture_Company ) " & _
"SELECT ProductMaster.NHI_Code, ProductMaster.Comp_Name, ProductMaster.Standard, ProductMaster.Manufacture_Company " & _
"FROM ProductMaster INNER JOIN InputedCode_TEMP ON ProductMaster.HOT_Code = InputedCode_TEMP.CodeNo;"

        ' A code is tried against four columns, and each INSERT adds its own matches. A code can
        ' therefore match more than one column and appear several times.
        DBcmd1.ExecuteNonQuery()

        DBcmd1.CommandText = "INSERT INTO NHI_Code ( NHI_Code, Compaund, Standard, Manufacture_Company ) " & _
"SELECT ProductMaster.NHI_Code, ProductMaster.Comp_Name, ProductMaster.Standard, ProductMaster.Manufacture_Company " & _
"FROM ProductMaster INNER JOIN InputedCode_TEMP ON ProductMaster.JAN_Code = InputedCode_TEMP.CodeNo;"

        DBcmd1.ExecuteNonQuery()

        DBcmd1.CommandText = "INSERT INTO NHI_Code ( NHI_Code, Compaund, Standard, Manufacture_Company ) " & _
"SELECT ProductMaster.NHI_Code, ProductMaster.Comp_Name, ProductMaster.Standard, ProductMaster.Manufacture_Company " & _
"FROM ProductMaster INNER JOIN InputedCode_TEMP ON ProductMaster.NHI_Code = InputedCode_TEMP.CodeNo;"

        DBcmd1.ExecuteNonQuery()

        DBcmd1.CommandText = "INSERT INTO NHI_Code ( NHI_Code, Compaund, Standard, Manufacture_Company ) " & _
"SELECT ProductMaster.NHI_Code, ProductMaster.Comp_Name, ProductMaster.Standard, ProductMaster.Manufacture_Company " & _
"FROM ProductMaster INNER JOIN InputedCode_TEMP ON ProductMaster.Recepto_Code1 = InputedCode_TEMP.CodeNo;"

        DBcmd1.ExecuteNonQuery()

        DBcmd1.CommandText = "INSERT INTO InputedCode ( CodeNo, Compaund, Standard, Manufacture_Company, Check_Flag, Code_Flag ) " & _
"SELECT NHI_Code.NHI_Code, NHI_Code.Compaund, NHI_Code.Standard, NHI_Code.Manufacture_Company, -1 AS 式2, 'F' AS 式1 FROM(NHI_Code) " & _
"GROUP BY NHI_Code.NHI_Code, NHI_Code.Compaund, NHI_Code.Standard, NHI_Code.Manufacture_Company, -1, 'F';"


        ' GROUP BY over all four columns collapses those repeats. Each combination of NHI code,
        ' name, Standard and maker becomes one "F" row with Check_Flag -1.
        DBcmd1.ExecuteNonQuery()

        DBcmd1.CommandText = "UPDATE ProductMaster INNER JOIN InputedCode ON ProductMaster.NHI_Code = InputedCode.CodeNo SET ProductMaster.Mit_Flag = -1 " & _
"WHERE (((InputedCode.Code_Flag)='F'));"

        ' Every ProductMaster row whose NHI code is in the "F" rows is selected, not only the row
        ' the code was found on.
        DBcmd1.ExecuteNonQuery()

        ''先発品にフラグを立てる
        ''薬価コードありの場合
        If StartPage.lblNhiDataDate.Text <> "読込まれていません。" Then

            '"全項目一致（メーカー名含む）の場合
            DBcmd1.CommandText = "UPDATE ProductMaster INNER JOIN InputedCode ON (ProductMaster.Standard = InputedCode.Standard) AND " & _
            "(ProductMaster.Comp_Name = InputedCode.Compaund) " & _
            "SET ProductMaster.Mit_Flag_3 = -1 WHERE (((InputedCode.Code_Flag)='F'));"

            ' Runs only after prices are loaded, because Comp_Name holds the "-" placeholder until
            ' AddNHI fills it. Before that, rows would match on the placeholder.
            DBcmd1.ExecuteNonQuery()
            ''IputedCodeのそれぞれの品名、品名、包装数量毎の総数をSelectedProdNoに落として、
            ''INputedCodeのプロダクトナンバーフィールドに代入

            DBcmd1.CommandText = "INSERT INTO SelectedPrdNo ( Comp_Name, Standard, PrdNo ) " & _
            "SELECT ProductMaster.Comp_Name, ProductMaster.Standard, Count(ProductMaster.HOT_Code) AS PrdNo " & _
            "FROM(ProductMaster) " & _
            "GROUP BY ProductMaster.Comp_Name, ProductMaster.Standard;"
            ' Counts ProductMaster rows per Comp_Name and Standard over the whole table, not only
            ' the selected rows.
            DBcmd1.ExecuteNonQuery()

            DBcmd1.CommandText = "UPDATE InputedCode INNER JOIN SelectedPrdNo ON (InputedCode.Standard = SelectedPrdNo.Standard) AND " & _
            "(InputedCode.Compaund = SelectedPrdNo.Comp_Name) " & _
            "SET InputedCode.ProductCount = [SelectedPrdNo]![PrdNo];"

            DBcmd1.ExecuteNonQuery()

            ''品名、品名、包装数量が同じで、総数１００未満の場合先発品フラグを立てる
            DBcmd1.CommandText = "UPDATE ProductMaster INNER JOIN InputedCode ON (ProductMaster.Standard = InputedCode.Standard) AND " & _
    "(ProductMaster.Comp_Name = InputedCode.Compaund) " & _
    "SET ProductMaster.Mit_Flag_2 = -1 WHERE (((InputedCode.ProductCount)<100));"

            ' Example: when 120 rows share a name and Standard, this UPDATE skips them. The next
            ' UPDATE flags only those rows whose maker equals the entered code's maker.
            DBcmd1.ExecuteNonQuery()


            ''薬価コードありで総数１００以上の先発品を選択
            ''総数１００以上の可能性があるのは、そのメーカーが複数の会社の製品を出している場合
            ''つまり、ProductMaster.Manufacture_Company = InputedCode.Manufacture_Companyの条件が必要
            DBcmd1.CommandText = "UPDATE ProductMaster INNER JOIN InputedCode ON (ProductMaster.Manufacture_Company = InputedCode.Manufacture_Company) " & _
            "AND (ProductMaster.Standard = InputedCode.Standard) AND (ProductMaster.Comp_Name = InputedCode.Compaund) " & _
            "SET ProductMaster.Mit_Flag_2 = -1 WHERE (((InputedCode.ProductCount)>=100));"
            DBcmd1.ExecuteNonQuery()
        End If

        '比較品追加の必要がある新コードにチェックが入っている品は見積選択を入れる
        DBcmd1.CommandText = "UPDATE InputedCode INNER JOIN ProductMaster ON InputedCode.CodeNo = ProductMaster.HOT_Code " & _
        "SET ProductMaster.Mit_Flag = [InputedCode]![Check_Flag] " & _
        "WHERE (((InputedCode.Code_Flag)='U'));"

        ' Runs after the reset above, so a "U" row's Check_Flag, which may be 0, decides Mit_Flag
        ' for its HOT code whatever the "F" matching set.
        DBcmd1.ExecuteNonQuery()

        DBcmd1.CommandText = "Delete from NHI_Code;"
        ' NHI_Code is emptied again; it only carried matches between the INSERTs above.
        DBcmd1.ExecuteNonQuery()

        DBcmd1.Dispose()
        ds.Dispose()
        oleDba.Dispose()
        DBcnn1.Close()

    End Sub
    ''' <summary>
    ''' Clears the bar before closing the form.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        pgbBar.Value = 0
        Me.Close()
    End Sub

    Private Sub btnBack_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseHover
        lblExplanation.Text = "ページをクローズします。"
    End Sub

    Private Sub btnBack_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        lblExplanation.Text = ""
    End Sub

    ''' <summary>
    ''' Shows this page's help document through HelpStart.
    ''' </summary>
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Dim p As System.Diagnostics.Process
        p = HelpStart(".\Help\H02.pdf")
    End Sub

    Private Sub btnHelp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.MouseHover
        lblExplanation.Text = "このページのヘルプを表示します。"
    End Sub

    Private Sub btnHelp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.MouseLeave
        lblExplanation.Text = ""
    End Sub

End Class
