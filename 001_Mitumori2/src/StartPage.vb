Imports System.IO

''' <summary>
''' Start form of the program. On load it makes sure the working folders and the database exist,
''' checks or creates the usage record kept in the registry, then shows the data stamps and up to
''' five saved results. Its buttons open the other dialogs. The public string fields below are
''' shared scratch slots: ChangeHex writes Ret_Base16, AlphaShift and ReChangeLoc write Rec_Locate,
''' CreateID and ReChangeID write RetPrdID, and HostNameGet writes Ret_HostName. A caller must read
''' each slot right after the call that fills it, because the next helper call overwrites it.
''' </summary>
Public Class StartPage

    ''' <summary>
    ''' Result of ChangeHex: uppercase hex digits with no leading zeros, or empty if the conversion
    ''' failed.
    ''' </summary>
    Public Ret_Base16 As String = ""
    ''' <summary>
    ''' Result of AlphaShift (a scrambled hex string) or of ReChangeLoc (the decoded decimal digits
    ''' as text).
    ''' </summary>
    Public Rec_Locate As String = ""
    ''' <summary>
    ''' Result of HostNameGet: one "S" plus hex group per host-name character, last character first.
    ''' </summary>
    Public Ret_HostName As String = ""
    ''' <summary>
    ''' After RegWrite this holds the encoded start stamp. After RegLoad it holds the decoded
    ''' 14-digit yyyymmddhhmmss text, whose first 8 characters later calls rely on.
    ''' </summary>
    Public ProductID1 As String = ""
    Public ProductID2 As String = ""
    Public ProductID3 As String = ""
    ''' <summary>
    ''' Result of CreateID (encoded) and of ReChangeID (decoded digits).
    ''' </summary>
    Public RetPrdID As String = ""
    ''' <summary>
    ''' Once decoded or rebuilt, 16 digits: the start date yyyymmdd followed by the limit date
    ''' yyyymmdd. The limit is read back from characters 9 to 16.
    ''' </summary>
    Public LimDate1 As String = ""
    Public LimDate2 As String = ""
    Public LimDate3 As String = ""
    ''' <summary>
    ''' Once decoded, 16 digits: the start date followed by the last-access date. The last access is
    ''' read from characters 9 to 16.
    ''' </summary>
    Public RctDate1 As String = ""
    Public RctDate2 As String = ""
    Public RctDate3 As String = ""
    ''' <summary>
    ''' Raw registry text of the host record. It is never decoded: IDCheck compares it directly with
    ''' a freshly built HostNameGet string.
    ''' </summary>
    Public HostName1 As String = ""
    Public NGPass As String = "BADID"

    Dim ctCreate As Date = CDate("#2013/10/22 12:00:00#")

    ''' <summary>
    ''' The order matters. FolderCheck must run first so the database file exists before
    ''' DispDataDate opens it. IDCheck sets the trial flag and period labels that DedlineCheck and
    ''' the buttons depend on.
    ''' </summary>
    Private Sub StartPage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ClientSize = New Size(700, 480)
        ' Starts at "00". The validation helpers overwrite it with their own code just before
        ' calling CodeError, so the label shows the last check that failed.
        lblErrNo.Text = "00"
        lblExplanation.Text = ""
        FolderCheck()
        IDCheck()
        DispDataDate()

    End Sub

    ''' <summary>
    ''' Fills the data-stamp labels from the DataDate table and the five saved-result rows from
    ''' SavedData. Both queries run on one connection, which is closed at the end.
    ''' </summary>
    Private Sub DispDataDate()

        ' Every slot is blanked first, so with fewer than five saved rows the unused slots stay
        ' empty rather than keeping old text.
        lblCalcDate_1.Text = ""
        lblCalcDate_2.Text = ""
        lblCalcDate_3.Text = ""
        lblCalcDate_4.Text = ""
        lblCalcDate_5.Text = ""
        lblCalcComment_1.Text = ""
        lblCalcComment_2.Text = ""
        lblCalcComment_3.Text = ""
        lblCalcComment_4.Text = ""
        lblCalcComment_5.Text = ""
        lblCalcCode_1.Text = ""
        lblCalcCode_2.Text = ""
        lblCalcCode_3.Text = ""
        lblCalcCode_4.Text = ""
        lblCalcCode_5.Text = ""

        Dim objCon1 As OleDb.OleDbConnection
        Dim TempCode As Integer = 0

        Dim myDataSet1 As New DataSet
        Dim myDataAdapter1 As New OleDb.OleDbDataAdapter
        Dim buffurl1 As String = ""

        Dim myRow1 As DataRow
        Dim myDataSet2 As New DataSet
        Dim myRow2 As DataRow
        Dim myDataAdapter2 As New OleDb.OleDbDataAdapter
        Dim buffurl2 As String = ""

        '################################################################
        'DB接続
        '################################################################

        objCon1 = New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        objCon1.Open()

        '################################################################
        'データ記録日
        '################################################################
        buffurl1 = "SELECT DataDate.Class, DataDate.DataDate FROM DataDate order by DataDate.Class;"
        ' One row per data class. The Class value decides which label the DataDate text goes into.
        myDataAdapter1 = New OleDb.OleDbDataAdapter(buffurl1, objCon1)
        myDataAdapter1.Fill(myDataSet1, "NewTBL")
        If myDataSet1.Tables(0).Rows.Count > 0 Then
            ' Each row is tested against all four class codes independently. Rows with any other
            ' class are ignored. If a class appears twice, the later row in Class order overwrites
            ' the label.
            For Each myRow1 In myDataSet1.Tables(0).Rows
                If myRow1.Item("Class") = "JAN" Then
                    lblJanDataDate.Text = myRow1.Item("DataDate") & "版 読込済"
                End If
                If myRow1.Item("Class") = "NHI" Then
                    lblNhiDataDate.Text = myRow1.Item("DataDate") & "版 読込済"
                End If
                If myRow1.Item("Class") = "PRD" Then
                    lblSelectPrd.Text = myRow1.Item("DataDate") & " 読込済"
                End If
                If myRow1.Item("Class") = "CAL" Then
                    lblCalcDate.Text = myRow1.Item("DataDate") & " 集計"
                End If
            Next
        End If


        ' Only rows flagged OnStageFlag = '1' are listed, newest SaveCode first, so slot 1 shows
        ' the highest code.
        buffurl2 = "SELECT SavedData.SaveCode, SavedData.DataDate, SavedData.Explanation FROM(SavedData) WHERE(((SavedData.OnStageFlag) = '1')) ORDER BY SavedData.SaveCode DESC;"
        myDataAdapter2 = New OleDb.OleDbDataAdapter(buffurl2, objCon1)
        myDataAdapter2.Fill(myDataSet2, "NewTBL")
        If myDataSet2.Tables(0).Rows.Count > 0 Then

            For Each myRow2 In myDataSet2.Tables(0).Rows
                ' TempCode counts the rows read. Only counts 1 to 5 have a Case, so the sixth and
                ' later rows fall through the Select and show nowhere.
                TempCode += 1
                Select Case TempCode
                    Case 1
                        lblCalcCode_1.Text = myRow2.Item("SaveCode")
                        lblCalcComment_1.Text = myRow2.Item("Explanation")
                        lblCalcDate_1.Text = myRow2.Item("DataDate")
                    Case 2
                        lblCalcCode_2.Text = myRow2.Item("SaveCode")
                        lblCalcComment_2.Text = myRow2.Item("Explanation")
                        lblCalcDate_2.Text = myRow2.Item("DataDate")
                    Case 3
                        lblCalcCode_3.Text = myRow2.Item("SaveCode")
                        lblCalcComment_3.Text = myRow2.Item("Explanation")
                        lblCalcDate_3.Text = myRow2.Item("DataDate")
                    Case 4
                        lblCalcCode_4.Text = myRow2.Item("SaveCode")
                        lblCalcComment_4.Text = myRow2.Item("Explanation")
                        lblCalcDate_4.Text = myRow2.Item("DataDate")
                    Case 5
                        lblCalcCode_5.Text = myRow2.Item("SaveCode")
                        lblCalcComment_5.Text = myRow2.Item("Explanation")
                        lblCalcDate_5.Text = myRow2.Item("DataDate")
                End Select

            Next
        End If


        myDataSet1.Dispose()
        myDataAdapter1.Dispose()
        objCon1.Close()

    End Sub

    ''' <summary>
    ''' Creates the fixed folder tree under C:\Mitumori2 and copies the template database there on
    ''' first run. It then opens a connection as a probe: if the database engine can't be reached,
    ''' it shows a message and ends the program before anything else touches the database.
    ''' </summary>
    Private Sub FolderCheck()

        ' Each folder level is checked and created in turn. Any folder that already exists, with
        ' its content, is left as it is.
        If Not Directory.Exists(WinPath("C:\Mitumori2")) Then
            Directory.CreateDirectory(WinPath("C:\Mitumori2"))
        End If
        If Not Directory.Exists(WinPath("C:\Mitumori2\DB")) Then
            Directory.CreateDirectory(WinPath("C:\Mitumori2\DB"))
        End If
        If Not Directory.Exists(WinPath("C:\Mitumori2\薬価包装データ")) Then
            Directory.CreateDirectory(WinPath("C:\Mitumori2\薬価包装データ"))
        End If
        If Not Directory.Exists(WinPath("C:\Mitumori2\品目特定")) Then
            Directory.CreateDirectory(WinPath("C:\Mitumori2\品目特定"))
        End If
        If Not Directory.Exists(WinPath("C:\Mitumori2\見積依頼")) Then
            Directory.CreateDirectory(WinPath("C:\Mitumori2\見積依頼"))
        End If
        If Not Directory.Exists(WinPath("C:\Mitumori2\回収読込")) Then
            Directory.CreateDirectory(WinPath("C:\Mitumori2\回収読込"))
        End If
        If Not Directory.Exists(WinPath("C:\Mitumori2\集計結果")) Then
            Directory.CreateDirectory(WinPath("C:\Mitumori2\集計結果"))
        End If

        ' The template is copied from the working directory only when no database exists yet, so
        ' an existing database and its saved data are never replaced here.
        If Not File.Exists(WinPath("C:\Mitumori2\DB\Mitumori.accdb")) Then
            File.Copy(WinPath(".\Mitumori.accdb"), WinPath("C:\Mitumori2\DB\Mitumori.accdb"), True)
        End If

        Dim objCon As OleDb.OleDbConnection
        Dim objCmd As OleDb.OleDbCommand
        Dim myDataSet1 As New DataSet
        Dim myDataAdapter1 As New OleDb.OleDbDataAdapter
        Dim buffurl1 As String = ""


        ' This connection does no query. Opening it is only a test that the ACE OLE DB provider
        ' and the file are usable.
        objCon = New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")

        Try
            objCon.Open()
            objCmd = objCon.CreateCommand

            myDataSet1.Dispose()
            myDataAdapter1.Dispose()
            objCon.Close()
        Catch ex As Exception

            ' The code treats an InvalidOperationException as a missing database engine and asks
            ' for the bundled installer. Any other exception gets the generic database message.
            ' Both paths then run End, which stops the process at once.
            If TypeOf ex Is InvalidOperationException Then
                MsgBox("同梱の「AccessDatabaseEngine.exe」をインストールしてください。")
            Else
                MsgBox("データベースのエラーです。プログラムの継続はできません。")
            End If
            End
        End Try


    End Sub


    ''' <summary>
    ''' Each button opens another form modally through its default instance. Settings that
    ''' DedlineCheck made on DataUpdate and WSName in advance are therefore already in place when
    ''' they appear.
    ''' </summary>
    Private Sub btnDataHandring_Click(sender As Object, e As EventArgs) Handles btnDataHandring.Click
        DataUpdate.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each button's hover handler puts a one-line description in lblExplanation, and its
    ''' MouseLeave handler clears it again.
    ''' </summary>
    Private Sub btnDataHandring_MouseHover(sender As Object, e As EventArgs) Handles btnDataHandring.MouseHover
        lblExplanation.Text = "基本データを読込みます。"
    End Sub

    Private Sub btnDataHandring_MouseLeave(sender As Object, e As EventArgs) Handles btnDataHandring.MouseLeave
        lblExplanation.Text = ""
    End Sub

    Private Sub btnPrdSelect_Click(sender As Object, e As EventArgs) Handles btnPrdSelect.Click
        SelectProduct.ShowDialog()
    End Sub

    Private Sub btnPrdSelect_MouseHover(sender As Object, e As EventArgs) Handles btnPrdSelect.MouseHover
        lblExplanation.Text = "見積を依頼する品目を選定します。"
    End Sub


    Private Sub btnPrdSelect_MouseLeave(sender As Object, e As EventArgs) Handles btnPrdSelect.MouseLeave
        lblExplanation.Text = ""
    End Sub

    Private Sub btnCreateFiles_Click(sender As Object, e As EventArgs) Handles btnCreateFiles.Click
        CreateFiles.ShowDialog()
    End Sub

    Private Sub btnCreateFiles_MouseHover(sender As Object, e As EventArgs) Handles btnCreateFiles.MouseHover
        lblExplanation.Text = "卸問屋さんへ見積を依頼するExcelファイルを作成します。"
    End Sub

    Private Sub btnCreateFiles_MouseLeave(sender As Object, e As EventArgs) Handles btnCreateFiles.MouseLeave
        lblExplanation.Text = ""
    End Sub

    Private Sub btnCollectFiles_Click(sender As Object, e As EventArgs) Handles btnCollectFiles.Click
        CollectFiles.ShowDialog()
    End Sub

    Private Sub btnCollectFiles_MouseHover(sender As Object, e As EventArgs) Handles btnCollectFiles.MouseHover
        lblExplanation.Text = "見積Excelファイルを読込み、集計します。"
    End Sub

    Private Sub btnCollectFiles_MouseLeave(sender As Object, e As EventArgs) Handles btnCollectFiles.MouseLeave
        lblExplanation.Text = ""
    End Sub

    Private Sub btnResult_Click(sender As Object, e As EventArgs) Handles btnResult.Click
        SearchResult.ShowDialog()
    End Sub

    Private Sub btnResult_MouseHover(sender As Object, e As EventArgs) Handles btnResult.MouseHover
        lblExplanation.Text = "見積の集計結果を確認できます。"
    End Sub

    Private Sub btnResult_MouseLeave(sender As Object, e As EventArgs) Handles btnResult.MouseLeave
        lblExplanation.Text = ""
    End Sub

    ''' <summary>
    ''' End stops the process immediately, without the normal form-closing events.
    ''' </summary>
    Private Sub btnEND_Click(sender As Object, e As EventArgs) Handles btnEND.Click
        End
    End Sub

    Private Sub btnEND_MouseHover(sender As Object, e As EventArgs) Handles btnEND.MouseHover
        lblExplanation.Text = "「てまなし見積」を終了します。"
    End Sub

    Private Sub btnEND_MouseLeave(sender As Object, e As EventArgs) Handles btnEND.MouseLeave
        lblExplanation.Text = ""
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        ' Opens the help document for this page through HelpStart, using a path relative to the
        ' working directory.
        Dim myProcess As Process = HelpStart(".\Help\H01.pdf")
    End Sub

    Private Sub btnHelp_MouseHover(sender As Object, e As EventArgs) Handles btnHelp.MouseHover
        lblExplanation.Text = "このページのヘルプを表示します。"
    End Sub

    Private Sub btnHelp_MouseLeave(sender As Object, e As EventArgs) Handles btnHelp.MouseLeave
        lblExplanation.Text = ""
    End Sub


    ''' <summary>
    ''' First-run writer of the four registry values. Iste is the CreateID stamp of the start time,
    ''' Wklt is "Z" plus the scrambled hex of start and limit dates, Rcdt is "R" plus the scrambled
    ''' hex of start and last-access dates, and Hnst is the trial flag, the check letter and the
    ''' host string.
    ''' </summary>
    Private Sub RegWrite(DateTime As String, DateToday As String, DateLimit As String, TempFlag As String)

        ' DateTime arrives as text and is turned back into a Date. CreateID with TNo 2 produces
        ' the 18-character form that ReChangeID(…, 2) expects.
        CreateID(CDate(DateTime), 2)
        SaveSetting("Valratix", "Est", "Iste", RetPrdID)
        ProductID1 = RetPrdID
        ' The two 8-digit dates joined give a 16-digit number. That stays below 2^53, so the
        ' Double holds it exactly before the hex conversion.
        ChangeHex(CDbl(DateToday & DateLimit))
        ' Shift 2 with the "O" order matches the ReChangeLoc(…, 2, "O") call in RegLoad. The "Z"
        ' added next is the one character ReChangeLoc strips off.
        AlphaShift(Ret_Base16, 2, "O")
        SaveSetting("Valratix", "Est", "Wklt", "Z" & Rec_Locate)
        LimDate1 = "Z" & Rec_Locate
        ' On first run the last-access date equals the start date, so today's date is written
        ' twice. It is scrambled with shift 3 in the "D" order to match RegLoad.
        ChangeHex(CDbl(DateToday & DateToday))
        AlphaShift(Ret_Base16, 3, "D")
        SaveSetting("Valratix", "Est", "Rcdt", "R" & Rec_Locate)
        RctDate1 = "R" & Rec_Locate
        ' Builds Ret_HostName for the current machine, so the stored record is bound to this host
        ' name.
        HostNameGet()
        Dim ChSelect As String = "E"
        ' TempFlag selects the prefix: "X1" marks trial use and "X0" marks regular use. IDCheck
        ' turns these back into the Yes/No trial label. The letter "E" in third place is what
        ' IDCheck tests first.
        If TempFlag = 1 Then
            SaveSetting("Valratix", "Est", "Hnst", "X1" & ChSelect & Ret_HostName)
        Else
            SaveSetting("Valratix", "Est", "Hnst", "X0" & ChSelect & Ret_HostName)

        End If

    End Sub

    ''' <summary>
    ''' Reads the four registry values and decodes the first three into plain digit strings. If any
    ''' of those three is missing, all three are cleared, so IDCheck's checks then see empty text.
    ''' </summary>
    Private Sub RegLoad()
        ProductID1 = GetSetting("Valratix", "Est", "Iste", "")
        LimDate1 = GetSetting("Valratix", "Est", "Wklt", "")
        RctDate1 = GetSetting("Valratix", "Est", "Rcdt", "")
        HostName1 = GetSetting("Valratix", "Est", "Hnst", "")
        If ProductID1 <> "" And LimDate1 <> "" And RctDate1 <> "" Then
            ' ReChangeID, then ReChangeLoc twice. Each result is copied out of its shared slot at
            ' once, because the next call overwrites Rec_Locate.
            ReChangeID(ProductID1, 2)
            ProductID1 = RetPrdID
            ReChangeLoc(LimDate1, 2, "O")
            LimDate1 = Rec_Locate
            ReChangeLoc(RctDate1, 3, "D")
            RctDate1 = Rec_Locate
        Else
            ProductID1 = ""
            LimDate1 = ""
            RctDate1 = ""
        End If
    End Sub

    ''' <summary>
    ''' Turns the machine's DNS host name into a string of groups. Reading from the last character
    ''' back, each character adds "S" plus the hex of its code plus its 1-based position. Example:
    ''' host "AB" gives "B" at position 2 → 66 + 2 = 68 → "44", then "A" at position 1 → 65 + 1 = 66
    ''' → "42", so the result is "S44S42".
    ''' </summary>
    Private Sub HostNameGet()
        Dim DispStringpt(50) As String
        Dim ctNum As Integer = 0
        Dim DispString As String
        DispString = Net.Dns.GetHostName
        For ctNum = 0 To 50
            DispStringpt(ctNum) = ""
        Next

        ' Only the first 50 characters are used. Longer host names are cut there, and slots past
        ' the name's length stay empty.
        For ctNum = 1 To Len(DispString)
            If ctNum = 51 Then
                Exit For
            End If
            DispStringpt(ctNum) = Mid(DispString, ctNum, 1)
        Next


        ' Going from 50 down to 1 skips the empty slots, so the groups come out in reverse
        ' character order. Slot 0 is the accumulator.
        For ctNum = 50 To 1 Step -1
            If DispStringpt(ctNum) <> "" Then
                ' Math.Abs keeps the value non-negative, because Asc can return a negative code
                ' for double-byte characters.
                ChangeHex(Math.Abs(Asc(DispStringpt(ctNum))) + ctNum)
                DispStringpt(0) = DispStringpt(0) & "S" & Ret_Base16
            End If
        Next


        Ret_HostName = DispStringpt(0)
    End Sub

    ''' <summary>
    ''' Rewrites the Rcdt value with the start date and the given day as the last access, using the
    ''' same shift 3 and "D" order as RegWrite. ProductID1 must already be decoded, because its
    ''' first 8 characters are parsed as digits.
    ''' </summary>
    Private Sub RecentAccessDateCheck(DateToday As String)

        ChangeHex(CDbl(Microsoft.VisualBasic.Left(ProductID1, 8) & DateToday))
        AlphaShift(Ret_Base16, 3, "D")
        SaveSetting("Valratix", "Est", "Rcdt", "R" & Rec_Locate)

    End Sub

    ''' <summary>
    ''' Handles a clock that has moved back. The stored limit date is moved by the same day count as
    ''' the gap between the recorded last access and today. The new limit is then saved, today is
    ''' recorded as the last access, and the labels and buttons are refreshed.
    ''' </summary>
    Private Sub CharenChange(PreDate As Date, PostDate As Date, DateToday As String)

        Dim TempDate As Date
        Dim TempString As String = ""
        ' Characters 9 to 16 of the decoded LimDate1 are the limit date, rebuilt here as a date
        ' literal.
        TempDate = CDate("#" & Mid(LimDate1, 9, 4) & "/" & Mid(LimDate1, 13, 2) & "/" & Mid(LimDate1, 15, 2) & "#")
        ' PostDate before PreDate gives a negative count. Example: last access recorded 5 days
        ' after today gives -5, so the limit moves 5 days earlier.
        TempDate = DateAdd(DateInterval.Day, DateDiff(DateInterval.Day, PreDate, PostDate, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1), TempDate)
        TempString = Year(TempDate) & Microsoft.VisualBasic.Right("0" & Month(TempDate), 2) & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Day(TempDate), 2)
        ChangeHex(CDbl(Microsoft.VisualBasic.Left(ProductID1, 8) & TempString))
        AlphaShift(Ret_Base16, 2, "O")
        SaveSetting("Valratix", "Est", "Wklt", "Z" & Rec_Locate)
        ' The in-memory value is kept in the same decoded 16-digit form RegLoad produces, so
        ' DedlineCheck can read the new limit right away.
        LimDate1 = Microsoft.VisualBasic.Left(ProductID1, 8) & TempString
        RecentAccessDateCheck(DateToday)
        DedlineCheck()
    End Sub

    ''' <summary>
    ''' Decides the usage state at startup. If a record exists, it is decoded and validated: numeric
    ''' parts, the same start date in all three values, date fields in range, and the host string
    ''' and flag. Otherwise a trial record is created with a limit one month away. It then adjusts
    ''' for a clock set back, updates the last-access date and sets the period display.
    ''' </summary>
    Private Sub IDCheck()

        Dim ChtemResult As String = ""
        Dim WClock As Date
        Dim WClock1 As Date
        WClock = Now
        ' DateAdd by one month keeps the day number when it can and otherwise uses the last day of
        ' the target month.
        WClock1 = DateAdd(DateInterval.Month, 1, WClock)
        ' ChToday is zero-padded yyyymmdd, so later text comparisons against stored dates order
        ' correctly.
        Dim ChToday As String = Year(WClock) & Microsoft.VisualBasic.Right("0" & Month(WClock), 2) & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Day(WClock), 2)
        Dim ChTmp30 As String = Year(WClock1) & Microsoft.VisualBasic.Right("0" & Month(WClock1), 2) & Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Day(WClock1), 2)

        Dim D1 As Date
        Dim D2 As Date
        Dim ProductID1a As String
        Dim ProductID1X As String
        Dim LimDate1a As String
        Dim LimDate1X As String
        Dim RctDate1a As String
        Dim RctDate1X As String
        Dim DefaultChar As String
        ' A stored Iste value means a record already exists. GetSetting without a default returns
        ' empty text when the value is absent.
        If GetSetting("Valratix", "Est", "Iste") <> "" Then
            RegLoad()
            ' Each decoded value is split into its first 8 characters (the start date) and the
            ' rest, for the numeric and range checks below.
            ProductID1a = Mid(ProductID1, 1, 8)            '利用開始日(見積依頼日yyyymmdd)
            ProductID1X = Mid(ProductID1, 9, Len(ProductID1) - 8)           '利用開始日(見積依頼日yyyymmdd)
            LimDate1a = Mid(LimDate1, 1, 8)         '利用期限
            LimDate1X = Mid(LimDate1, 9, Len(LimDate1) - 8)         '利用期限
            RctDate1a = Mid(RctDate1, 1, 8)         '最終アクセス日
            RctDate1X = Mid(RctDate1, 9, Len(RctDate1) - 8)         '最終アクセス日

            ' Each failed check sets its code and calls CodeError. CodeError returns after the
            ' reset dialog, so the remaining checks still run and can raise further prompts.
            If IsNumeric(ProductID1a) And IsNumeric(ProductID1X) Then
            Else
                lblErrNo.Text = "04"
                CodeError()
            End If
            If IsNumeric(LimDate1a) And IsNumeric(LimDate1X) Then
            Else
                lblErrNo.Text = "04"
                CodeError()
            End If
            If IsNumeric(RctDate1a) And IsNumeric(RctDate1X) Then
            Else
                lblErrNo.Text = "04"
                CodeError()
            End If

            ' All three records were written from one start date, so their first 8 characters must
            ' match.
            If ProductID1a = LimDate1a And ProductID1a = RctDate1a Then
            Else
                lblErrNo.Text = "04"
                CodeError()
            End If

            ' These are text comparisons on fixed-width fields. They bound the year from below and
            ' keep month in 01–12 and day in 01–31, but they don't match the day against the
            ' month.
            If Mid(ProductID1a, 1, 4) >= "2016" And Mid(ProductID1a, 5, 2) >= "01" And Mid(ProductID1a, 5, 2) <= "12" And Mid(ProductID1a, 7, 2) >= "01" And Mid(ProductID1a, 7, 2) <= "31" Then
            Else
                lblErrNo.Text = "04"
                CodeError()
            End If

            If Mid(LimDate1a, 1, 4) >= "2016" And Mid(LimDate1a, 5, 2) >= "01" And Mid(LimDate1a, 5, 2) <= "12" And Mid(LimDate1a, 7, 2) >= "01" And Mid(LimDate1a, 7, 2) <= "31" Then
            Else
                lblErrNo.Text = "04"
                CodeError()
            End If
            If Mid(LimDate1X, 1, 4) >= "2016" And Mid(LimDate1X, 5, 2) >= "01" And Mid(LimDate1X, 5, 2) <= "12" And Mid(LimDate1X, 7, 2) >= "01" And Mid(LimDate1X, 7, 2) <= "31" Then
            Else
                lblErrNo.Text = "04"
                CodeError()
            End If

            If Mid(RctDate1a, 1, 4) >= "2016" And Mid(RctDate1a, 5, 2) >= "01" And Mid(RctDate1a, 5, 2) <= "12" And Mid(RctDate1a, 7, 2) >= "01" And Mid(RctDate1a, 7, 2) <= "31" Then
            Else
                lblErrNo.Text = "04"
                CodeError()
            End If
            If Mid(RctDate1X, 1, 4) >= "2016" And Mid(RctDate1X, 5, 2) >= "01" And Mid(RctDate1X, 5, 2) <= "12" And Mid(RctDate1X, 7, 2) >= "01" And Mid(RctDate1X, 7, 2) <= "31" Then
            Else
                lblErrNo.Text = "04"
                CodeError()
            End If

            ' The host string is rebuilt for the current machine. A record copied from another
            ' host, or a renamed host, fails the comparison on the next lines.
            HostNameGet()
            DefaultChar = "E"
            ' Position 3 of the stored host record must be the same letter RegWrite puts there.
            If (DefaultChar <> Mid(HostName1, 3, 1)) Then
                lblErrNo.Text = "07"
                CodeError()
            End If
            ' Everything from position 4 on must equal the freshly built host string exactly.
            If (Ret_HostName <> Mid(HostName1, 4, Len(HostName1) - 3)) Then
                lblErrNo.Text = "08"
                CodeError()
            End If

            ' The two-character prefix decides trial or regular use. Any other prefix is an error.
            If Mid(HostName1, 1, 2) = "X1" Then
                lblTryFlag.Text = "Yes"
            ElseIf Mid(HostName1, 1, 2) = "X0" Then
                lblTryFlag.Text = "No"
            Else
                lblErrNo.Text = "09"
                CodeError()
            End If

        ElseIf GetSetting("Valratix", "Est", "Iste", "") = "" Then
            RegWrite(CStr(WClock), ChToday, ChTmp30, "1")
            RctDate1 = ChToday & ChToday
            LimDate1 = ChToday & ChTmp30
            lblTryFlag.Text = "Yes"
        End If

        ' D1 is the recorded last access (characters 9 to 16 of RctDate1) and D2 is today.
        D1 = CDate("#" & Mid(RctDate1, 9, 4) & "/" & Mid(RctDate1, 13, 2) & "/" & Mid(RctDate1, 15, 2) & "#")
        D2 = CDate("#" & Mid(ChToday, 1, 4) & "/" & Mid(ChToday, 5, 2) & "/" & Mid(ChToday, 7, 2) & "#")
        ' A negative difference means today is earlier than the recorded last access. The limit is
        ' shifted back by that gap.
        If DateDiff(DateInterval.Day, D1, D2) < 0 Then
            CharenChange(D1, D2, ChToday)
        End If
        ' Fixed-width yyyymmdd text compares in date order. Only a later day rewrites the
        ' last-access value, so several starts on one day write nothing.
        If Mid(RctDate1, 9, 8) < ChToday Then
            RecentAccessDateCheck(ChToday)
        End If
        DedlineCheck()

        Dim tmpText As Date
        ' The period label turns red when the limit is 20 days away or less. Example: a limit 15
        ' days ahead is earlier than today plus 20, so it is red.
        tmpText = DateAdd(DateInterval.Day, 20, Today)
        If tmpText >= CDate("#" & Mid(LimDate1, 9, 4) & "/" & Mid(LimDate1, 13, 2) & "/" & Mid(LimDate1, 15, 2) & "#") Then
            lblUsingPeriod.ForeColor = Color.Red
            lblUsingPeriod.FlatStyle = FlatStyle.Popup
        Else
            lblUsingPeriod.ForeColor = Color.Black
            lblUsingPeriod.FlatStyle = FlatStyle.Flat
        End If

    End Sub

    ''' <summary>
    ''' Shared failure handler. Answering No ends the process at once. Answering Yes opens the reset
    ''' dialog modally and then returns, so the caller carries on with whatever state it has.
    ''' </summary>
    Private Sub CodeError()

        If MsgBox("IDエラーです。継続できません。IDをリセットしますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then

            End

        Else
            CodeReset.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Shows the limit date and enables or disables features by comparing today with the limit date
    ''' in LimDate1. When expired, trial users lose the create and collect functions and saving in
    ''' WSName. Regular users also lose product selection, results and the DataUpdate load buttons.
    ''' </summary>
    Private Sub DedlineCheck()

        Dim D1 As Date
        Dim D2 As Date

        ' A limit year beyond the cutoff in this text comparison is treated as no limit: today's
        ' date is shown and the period-update button is hidden.
        If Mid(LimDate1, 9, 4) > "2045" Then
            lblUsingPeriod.Text = Format(Today, "yyyy/MM/dd")
            DataUpdate.btnPeriodUpdate.Visible = False
        Else
            If lblTryFlag.Text = "Yes" Then
                lblUsingPeriod.Text = "試用期限：" & Mid(LimDate1, 9, 4) & "/" & Mid(LimDate1, 13, 2) & "/" & Mid(LimDate1, 15, 2)
            Else
                lblUsingPeriod.Text = "利用期限：" & Mid(LimDate1, 9, 4) & "/" & Mid(LimDate1, 13, 2) & "/" & Mid(LimDate1, 15, 2)
            End If
        End If

        D1 = Today
        D2 = CDate("#" & Mid(LimDate1, 9, 4) & "/" & Mid(LimDate1, 13, 2) & "/" & Mid(LimDate1, 15, 2) & "#")
        ' Only a limit strictly before today counts as expired, so the limit day itself is still
        ' usable.
        If D1 > D2 Then

            ' Trial expiry disables only creating and collecting files and the save button on
            ' WSName. Product selection and results stay available.
            If lblTryFlag.Text = "Yes" Then
                btnCollectFiles.Enabled = False
                btnCreateFiles.Enabled = False

                WSName.btnDataSave.Enabled = False

                WSName.lblMessage.Text = "試用期間が終了しました。"
                lblCaution.Text = "試用期間が終了しました。"
                lblCaution.Visible = True
            Else
                ' Regular-use expiry also blocks product selection, results and the data-load
                ' buttons on DataUpdate.
                btnCollectFiles.Enabled = False
                btnCreateFiles.Enabled = False
                btnPrdSelect.Enabled = False
                btnResult.Enabled = False

                DataUpdate.btnLoadJAN.Enabled = False
                DataUpdate.btnLoadNHI.Enabled = False
                DataUpdate.btnWSName.Enabled = False

                WSName.lblMessage.Visible = False
                WSName.lblMessage.Text = ""
                lblCaution.Text = "利用期間が終了しました。"
                lblCaution.Visible = True
            End If
        Else

            ' Not expired: everything is enabled again. This undoes an earlier disable when a
            ' reset or update extends the limit within the same session.
            btnCollectFiles.Enabled = True
            btnCreateFiles.Enabled = True
            btnPrdSelect.Enabled = True
            btnResult.Enabled = True

            DataUpdate.btnLoadJAN.Enabled = True
            DataUpdate.btnLoadNHI.Enabled = True
            DataUpdate.btnWSName.Enabled = True

            WSName.lblMessage.Text = ""
            lblCaution.Visible = False

            Dim tmpText As Date
            tmpText = DateAdd(DateInterval.Day, 20, Today)
            ' Same 20-day warning rule as at the end of IDCheck.
            If tmpText >= CDate("#" & Mid(LimDate1, 9, 4) & "/" & Mid(LimDate1, 13, 2) & "/" & Mid(LimDate1, 15, 2) & "#") Then
                lblUsingPeriod.ForeColor = Color.Red
                lblUsingPeriod.FlatStyle = FlatStyle.Popup
            Else
                lblUsingPeriod.ForeColor = Color.Black
                lblUsingPeriod.FlatStyle = FlatStyle.Flat
            End If

        End If
    End Sub




    ''' <summary>
    ''' Decodes a value written by AlphaShift. It drops the one-character prefix, shifts the letters
    ''' A–Z down by ShiftNo and rebuilds the character order. For "D" it also reverses the result.
    ''' It then reads the text as hex, leaving the decimal digits in Rec_Locate.
    ''' </summary>
    Private Sub ReChangeLoc(RawString As String, ShiftNo As Integer, ChType As String)

        Dim LocateK(30) As String
        Dim ctNum As Integer = 0
        For ctNum = 0 To 30
            LocateK(ctNum) = ""
        Next
        ' Rec_Locate is cleared first, so after a failure it holds empty or partial text rather
        ' than an old value.
        Rec_Locate = ""
        ctNum = 0
        Try
            '#########################################################################
            RawString = Mid(RawString, 2, Len(RawString) - 1)


            ' The array has 31 slots, so input past 30 characters throws and reaches the Catch.
            For ctNum = 1 To Len(RawString)
                LocateK(ctNum) = Mid(RawString, ctNum, 1)

                ' Only uppercase letters are shifted back. Digits pass unchanged, which matches
                ' AlphaShift shifting only letters.
                If Asc(LocateK(ctNum)) >= 65 And Asc(LocateK(ctNum)) <= 90 Then
                    LocateK(ctNum) = Chr(Asc(LocateK(ctNum)) - ShiftNo)
                End If
            Next

            '#########################################################################
            If Len(RawString) / 2 - Int(Len(RawString) / 2) <> 0 Then
                ' Odd length: the first half is one character longer. Pairs take one character
                ' from each half, and the last pair's partner is an unused empty slot. Example for
                ' "O": "12CD" shifted down by 2 is "12AB", paired as (1,3) and (2,4) to give
                ' "1A2B".
                For ctNum = 1 To Int(Len(RawString) / 2) + 1
                    Rec_Locate = Rec_Locate & LocateK(ctNum) & LocateK(ctNum + Int(Len(RawString) / 2) + 1)
                Next
            Else
                For ctNum = 1 To Len(RawString) / 2
                    Rec_Locate = Rec_Locate & LocateK(ctNum) & LocateK(ctNum + Int(Len(RawString) / 2))
                Next
            End If

            ' For "D" the rebuilt text is reversed before the hex conversion.
            If ChType = "D" Then

                RawString = Rec_Locate
                Rec_Locate = ""
                For ctNum = Len(RawString) To 1 Step -1
                    Rec_Locate = Rec_Locate & Mid(RawString, ctNum, 1)
                Next

            End If
            ' The "&h" prefix makes the conversion read the text as hex. Invalid hex throws and
            ' lands in the Catch.
            Rec_Locate = CDec("&h" & Rec_Locate)
            '#########################################################################
        Catch ex As Exception
            ' The error code tells which decoder failed: "02" for the limit value ("O"), "03" for
            ' the last-access value ("D").
            If ChType = "O" Then
                lblErrNo.Text = "02"
                '２
            End If
            If ChType = "D" Then
                lblErrNo.Text = "03"
            End If
            '３
            CodeError()
        End Try


    End Sub

    ''' <summary>
    ''' Decodes an 18-character CreateID string back into yyyymmddhhmmss digits. It checks the four
    ''' fixed marker characters for the given TNo, shifts the letters back by TNo, turns the padding
    ''' letters into "0" and reads each two-character pair as hex in the order that TNo's layout
    ''' uses.
    ''' </summary>
    Private Sub ReChangeID(PrdID As String, TNo As Integer)

        Dim ctNum As Integer = 0
        Dim CBytes(18) As String
        Dim XChar As String
        RetPrdID = ""
        Try


            '########################################################################################
            'キャラクタチェック
            For ctNum = 1 To 18
                CBytes(ctNum) = ""
                ' Missing characters become empty text. A string shorter than 18 then fails at Asc
                ' on an empty value, which throws and goes to the Catch with code "01".
                CBytes(ctNum) = Mid(PrdID, ctNum, 1)
            Next

            ' Positions 1, 2, 9 and 10 hold the fixed markers that CreateID writes for each TNo.
            ' Any other combination is an ID error.
            If TNo = 1 And CBytes(1) = "Y" And CBytes(2) = "3" And CBytes(9) = "X" And CBytes(10) = "1" Then
            ElseIf TNo = 2 And CBytes(1) = "Z" And CBytes(2) = "1" And CBytes(9) = "X" And CBytes(10) = "2" Then
            ElseIf TNo = 3 And CBytes(1) = "X" And CBytes(2) = "3" And CBytes(9) = "Z" And CBytes(10) = "3" Then
            Else
                lblErrNo.Text = "01"
                CodeError()
            End If

            '########################################################################################
            For ctNum = 1 To 18
                ' Hex letters and padding letters were shifted up by TNo in CreateID, so shifting
                ' down restores them. Digits are left alone.
                If Asc(CBytes(ctNum)) >= 65 And Asc(CBytes(ctNum)) <= 90 Then
                    CBytes(ctNum) = Chr(Asc(CBytes(ctNum)) - TNo)
                End If
                ' The padding letters that CreateID puts before a one-digit hex value become "0"
                ' once shifted back. Example: month 3 with TNo 2 is stored as "3O", and "O"
                ' shifted down 2 gives "M", which becomes "0", so the pair reads as hex 03.
                CBytes(ctNum) = Replace(CBytes(ctNum), "K", "0")
                CBytes(ctNum) = Replace(CBytes(ctNum), "L", "0")
                CBytes(ctNum) = Replace(CBytes(ctNum), "M", "0")
                CBytes(ctNum) = Replace(CBytes(ctNum), "P", "0")
                CBytes(ctNum) = Replace(CBytes(ctNum), "Q", "0")
                CBytes(ctNum) = Replace(CBytes(ctNum), "R", "0")
                CBytes(ctNum) = Replace(CBytes(ctNum), "T", "0")
                CBytes(ctNum) = Replace(CBytes(ctNum), "W", "0")
            Next
            ' Each pair is written as (second, first) because CreateID stores the low character
            ' before the high one. Every part after the first is zero-padded to two digits. The
            ' first part, the century, is not padded.
            If TNo = 1 Then
                RetPrdID = CDec("&h" & CBytes(14) & CBytes(13)) _
                   & Microsoft.VisualBasic.Right("0" & CDec("&h" & CBytes(12) & CBytes(11)), 2) _
                   & Microsoft.VisualBasic.Right("0" & CDec("&h" & CBytes(4) & CBytes(3)), 2) _
                   & Microsoft.VisualBasic.Right("0" & CDec("&h" & CBytes(16) & CBytes(15)), 2) _
                   & Microsoft.VisualBasic.Right("0" & CDec("&h" & CBytes(18) & CBytes(17)), 2) _
                   & Microsoft.VisualBasic.Right("0" & CDec("&h" & CBytes(8) & CBytes(7)), 2) _
                   & Microsoft.VisualBasic.Right("0" & CDec("&h" & CBytes(6) & CBytes(5)), 2)
            ElseIf TNo = 2 Then
                ' TNo 2 layout: positions 16/15 century, 12/11 year, 6/5 month, 4/3 day, 8/7 hour,
                ' 14/13 minute, 18/17 second. Example: month 12 is stored as "EO" and decodes as
                ' "&h0C" = 12.
                RetPrdID = CDec("&h" & CBytes(16) & CBytes(15)) _
                   & Microsoft.VisualBasic.Right("0" & CDec("&h" & CBytes(12) & CBytes(11)), 2) _
                   & Microsoft.VisualBasic.Right("0" & CDec("&h" & CBytes(6) & CBytes(5)), 2) _
                   & Microsoft.VisualBasic.Right("0" & CDec("&h" & CBytes(4) & CBytes(3)), 2) _
                   & Microsoft.VisualBasic.Right("0" & CDec("&h" & CBytes(8) & CBytes(7)), 2) _
                   & Microsoft.VisualBasic.Right("0" & CDec("&h" & CBytes(14) & CBytes(13)), 2) _
                   & Microsoft.VisualBasic.Right("0" & CDec("&h" & CBytes(18) & CBytes(17)), 2)
            ElseIf TNo = 3 Then
                RetPrdID = CDec("&h" & CBytes(12) & CBytes(11)) _
                   & Microsoft.VisualBasic.Right("0" & CDec("&h" & CBytes(8) & CBytes(7)), 2) _
                   & Microsoft.VisualBasic.Right("0" & CDec("&h" & CBytes(16) & CBytes(15)), 2) _
                   & Microsoft.VisualBasic.Right("0" & CDec("&h" & CBytes(18) & CBytes(17)), 2) _
                   & Microsoft.VisualBasic.Right("0" & CDec("&h" & CBytes(6) & CBytes(5)), 2) _
                   & Microsoft.VisualBasic.Right("0" & CDec("&h" & CBytes(4) & CBytes(3)), 2) _
                   & Microsoft.VisualBasic.Right("0" & CDec("&h" & CBytes(14) & CBytes(13)), 2)

            End If
        Catch ex As Exception
            lblErrNo.Text = "01"
            CodeError()
        End Try
    End Sub

    ''' <summary>
    ''' Scrambles a hex string into Rec_Locate. Letters A–X are shifted up by ShiftNo and the
    ''' characters are reordered. "O" puts odd positions first, then even positions, both ascending.
    ''' Any other type puts odd positions first, then even positions, both descending. Example with
    ''' shift 3 and the "D" order: "1A2B" becomes "1D2E", then "21" + "ED" = "21ED".
    ''' </summary>
    Private Sub AlphaShift(RawString As String, ShiftNo As Integer, ChType As String)

        Dim LocateK(30) As String
        Dim ctNum As Integer = 0
        ' The result is cleared first, so a failure leaves it empty. Input longer than 30
        ' characters throws and reaches the Catch with code "10".
        Rec_Locate = ""
        For ctNum = 0 To 30
            LocateK(ctNum) = ""
        Next

        Try
            For ctNum = 1 To Len(RawString)
                LocateK(ctNum) = Mid(RawString, ctNum, 1)
                ' Only A–X are shifted, which keeps a shift of up to 2 inside A–Z. Hex input only
                ' ever holds letters A–F anyway.
                If Asc(LocateK(ctNum)) >= 65 And Asc(LocateK(ctNum)) <= 88 Then
                    LocateK(ctNum) = Chr(Asc(LocateK(ctNum)) + ShiftNo)
                End If
            Next

            ' "O" order example with shift 2: "1A2B" becomes "1C2D", then odd positions "12" plus
            ' even positions "CD" give "12CD".
            If ChType = "O" Then
                For ctNum = 1 To Len(RawString)
                    If ctNum / 2 - Int(ctNum / 2) <> 0 Then
                        LocateK(0) = LocateK(0) & LocateK(ctNum)
                    End If
                Next
                For ctNum = 1 To Len(RawString)
                    If ctNum / 2 - Int(ctNum / 2) = 0 Then
                        LocateK(0) = LocateK(0) & LocateK(ctNum)
                    End If
                Next
            Else
                For ctNum = Len(RawString) To 1 Step -1
                    If ctNum / 2 - Int(ctNum / 2) <> 0 Then
                        LocateK(0) = LocateK(0) & LocateK(ctNum)
                    End If
                Next
                For ctNum = Len(RawString) To 1 Step -1
                    If ctNum / 2 - Int(ctNum / 2) = 0 Then
                        LocateK(0) = LocateK(0) & LocateK(ctNum)
                    End If
                Next
            End If

            Rec_Locate = LocateK(0)
        Catch ex As Exception
            lblErrNo.Text = "10"
            CodeError()
        End Try

    End Sub

    ''' <summary>
    ''' Encodes a date and time into an 18-character string. Each of century, two-digit year, month,
    ''' day, hour, minute and second becomes two hex characters. One-digit values get a padding
    ''' letter chosen by TNo, letters A–X are shifted up by TNo, and the pairs are placed in a
    ''' TNo-specific order around two fixed marker pairs.
    ''' </summary>
    Private Sub CreateID(DataToday As Date, TNo As Integer)

        Dim Temp(7) As String
        Dim ConvBytes(7) As String
        Dim ExpBytes(7, 2) As String


        ' Each field is kept as text. Temp(1) is the first two digits of the year and Temp(2) the
        ' last two, zero-padded.
        Temp(1) = Microsoft.VisualBasic.Left(Year(DataToday).ToString, 2)
        Temp(2) = Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Right(Year(DataToday).ToString, 2), 2)
        Temp(3) = Microsoft.VisualBasic.Right("0" & Month(DataToday).ToString, 2)
        Temp(4) = Microsoft.VisualBasic.Right("0" & Microsoft.VisualBasic.Day(DataToday).ToString, 2)
        Temp(5) = Microsoft.VisualBasic.Right("0" & Hour(DataToday).ToString, 2)
        Temp(6) = Microsoft.VisualBasic.Right("0" & Minute(DataToday).ToString, 2)
        Temp(7) = Microsoft.VisualBasic.Right("0" & Second(DataToday).ToString, 2)
        ' The text is converted to Double on the call. Every field is below 256, so ChangeHex
        ' returns one or two hex characters.
        ChangeHex(Temp(1))

        ConvBytes(1) = Ret_Base16
        ChangeHex(Temp(2))
        ' A value below 16 gives one hex character. A padding letter in front makes it two, and
        ' ReChangeID later turns that letter into "0".
        If Len(Ret_Base16) = 1 Then
            If TNo = 1 Then
                ConvBytes(2) = "T" & Ret_Base16
            ElseIf TNo = 2 Then
                ConvBytes(2) = "R" & Ret_Base16
            ElseIf TNo = 3 Then
                ConvBytes(2) = "M" & Ret_Base16
            End If
        Else
            ConvBytes(2) = Ret_Base16
        End If
        ChangeHex(Temp(3))
        If Len(Ret_Base16) = 1 Then
            If TNo = 1 Then
                ConvBytes(3) = "K" & Ret_Base16
            ElseIf TNo = 2 Then
                ConvBytes(3) = "M" & Ret_Base16
            ElseIf TNo = 3 Then
                ConvBytes(3) = "Q" & Ret_Base16
            End If
        Else
            ConvBytes(3) = Ret_Base16
        End If
        ChangeHex(Temp(4))
        If Len(Ret_Base16) = 1 Then
            If TNo = 1 Then
                ConvBytes(4) = "R" & Ret_Base16
            ElseIf TNo = 2 Then
                ConvBytes(4) = "P" & Ret_Base16
            ElseIf TNo = 3 Then
                ConvBytes(4) = "L" & Ret_Base16
            End If
        Else
            ConvBytes(4) = Ret_Base16
        End If
        ChangeHex(Temp(5))
        If Len(Ret_Base16) = 1 Then
            If TNo = 1 Then
                ConvBytes(5) = "R" & Ret_Base16
            ElseIf TNo = 2 Then
                ConvBytes(5) = "T" & Ret_Base16
            ElseIf TNo = 3 Then
                ConvBytes(5) = "W" & Ret_Base16
            End If
        Else
            ConvBytes(5) = Ret_Base16
        End If
        ChangeHex(Temp(6))
        If Len(Ret_Base16) = 1 Then
            If TNo = 1 Then
                ConvBytes(6) = "L" & Ret_Base16
            ElseIf TNo = 2 Then
                ConvBytes(6) = "W" & Ret_Base16
            ElseIf TNo = 3 Then
                ConvBytes(6) = "M" & Ret_Base16
            End If
        Else
            ConvBytes(6) = Ret_Base16
        End If
        ChangeHex(Temp(7))
        If Len(Ret_Base16) = 1 Then
            If TNo = 1 Then
                ConvBytes(7) = "M" & Ret_Base16
            ElseIf TNo = 2 Then
                ConvBytes(7) = "Q" & Ret_Base16
            ElseIf TNo = 3 Then
                ConvBytes(7) = "P" & Ret_Base16
            End If
        Else
            ConvBytes(7) = Ret_Base16
        End If

        ' The right character of each pair goes into slot 1 and the left into slot 2, each shifted
        ' up by TNo if it is a letter A–X. Digits are copied as they are.
        If Asc(Microsoft.VisualBasic.Right(ConvBytes(1), 1)) >= 65 And Asc(Microsoft.VisualBasic.Right(ConvBytes(1), 1)) <= 88 Then
            If TNo = 1 Then
                ExpBytes(1, 1) = Chr(Asc(Microsoft.VisualBasic.Right(ConvBytes(1), 1)) + 1)
            ElseIf TNo = 2 Then
                ExpBytes(1, 1) = Chr(Asc(Microsoft.VisualBasic.Right(ConvBytes(1), 1)) + 2)
            ElseIf TNo = 3 Then
                ExpBytes(1, 1) = Chr(Asc(Microsoft.VisualBasic.Right(ConvBytes(1), 1)) + 3)
            End If
        Else
            ExpBytes(1, 1) = Microsoft.VisualBasic.Right(ConvBytes(1), 1)
        End If
        If Asc(Microsoft.VisualBasic.Left(ConvBytes(1), 1)) >= 65 And Asc(Microsoft.VisualBasic.Left(ConvBytes(1), 1)) <= 88 Then
            If TNo = 1 Then
                ExpBytes(1, 2) = Chr(Asc(Microsoft.VisualBasic.Left(ConvBytes(1), 1)) + 1)
            ElseIf TNo = 2 Then
                ExpBytes(1, 2) = Chr(Asc(Microsoft.VisualBasic.Left(ConvBytes(1), 1)) + 2)
            ElseIf TNo = 3 Then
                ExpBytes(1, 2) = Chr(Asc(Microsoft.VisualBasic.Left(ConvBytes(1), 1)) + 3)
            End If
        Else
            ExpBytes(1, 2) = Microsoft.VisualBasic.Left(ConvBytes(1), 1)
        End If
        If Asc(Microsoft.VisualBasic.Right(ConvBytes(2), 1)) >= 65 And Asc(Microsoft.VisualBasic.Right(ConvBytes(2), 1)) <= 88 Then
            If TNo = 1 Then
                ExpBytes(2, 1) = Chr(Asc(Microsoft.VisualBasic.Right(ConvBytes(2), 1)) + 1)
            ElseIf TNo = 2 Then
                ExpBytes(2, 1) = Chr(Asc(Microsoft.VisualBasic.Right(ConvBytes(2), 1)) + 2)
            ElseIf TNo = 3 Then
                ExpBytes(2, 1) = Chr(Asc(Microsoft.VisualBasic.Right(ConvBytes(2), 1)) + 3)
            End If
        Else
            ExpBytes(2, 1) = Microsoft.VisualBasic.Right(ConvBytes(2), 1)
        End If
        If Asc(Microsoft.VisualBasic.Left(ConvBytes(2), 1)) >= 65 And Asc(Microsoft.VisualBasic.Left(ConvBytes(2), 1)) <= 88 Then
            If TNo = 1 Then
                ExpBytes(2, 2) = Chr(Asc(Microsoft.VisualBasic.Left(ConvBytes(2), 1)) + 1)
            ElseIf TNo = 2 Then
                ExpBytes(2, 2) = Chr(Asc(Microsoft.VisualBasic.Left(ConvBytes(2), 1)) + 2)
            ElseIf TNo = 3 Then
                ExpBytes(2, 2) = Chr(Asc(Microsoft.VisualBasic.Left(ConvBytes(2), 1)) + 3)
            End If
        Else
            ExpBytes(2, 2) = Microsoft.VisualBasic.Left(ConvBytes(2), 1)
        End If
        If Asc(Microsoft.VisualBasic.Right(ConvBytes(3), 1)) >= 65 And Asc(Microsoft.VisualBasic.Right(ConvBytes(3), 1)) <= 88 Then
            If TNo = 1 Then
                ExpBytes(3, 1) = Chr(Asc(Microsoft.VisualBasic.Right(ConvBytes(3), 1)) + 1)
            ElseIf TNo = 2 Then
                ExpBytes(3, 1) = Chr(Asc(Microsoft.VisualBasic.Right(ConvBytes(3), 1)) + 2)
            ElseIf TNo = 3 Then
                ExpBytes(3, 1) = Chr(Asc(Microsoft.VisualBasic.Right(ConvBytes(3), 1)) + 3)
            End If
        Else
            ExpBytes(3, 1) = Microsoft.VisualBasic.Right(ConvBytes(3), 1)
        End If
        If Asc(Microsoft.VisualBasic.Left(ConvBytes(3), 1)) >= 65 And Asc(Microsoft.VisualBasic.Left(ConvBytes(3), 1)) <= 88 Then
            If TNo = 1 Then
                ExpBytes(3, 2) = Chr(Asc(Microsoft.VisualBasic.Left(ConvBytes(3), 1)) + 1)
            ElseIf TNo = 2 Then
                ExpBytes(3, 2) = Chr(Asc(Microsoft.VisualBasic.Left(ConvBytes(3), 1)) + 2)
            ElseIf TNo = 3 Then
                ExpBytes(3, 2) = Chr(Asc(Microsoft.VisualBasic.Left(ConvBytes(3), 1)) + 3)
            End If
        Else
            ExpBytes(3, 2) = Microsoft.VisualBasic.Left(ConvBytes(3), 1)
        End If
        If Asc(Microsoft.VisualBasic.Right(ConvBytes(4), 1)) >= 65 And Asc(Microsoft.VisualBasic.Right(ConvBytes(4), 1)) <= 88 Then
            If TNo = 1 Then
                ExpBytes(4, 1) = Chr(Asc(Microsoft.VisualBasic.Right(ConvBytes(4), 1)) + 1)
            ElseIf TNo = 2 Then
                ExpBytes(4, 1) = Chr(Asc(Microsoft.VisualBasic.Right(ConvBytes(4), 1)) + 2)
            ElseIf TNo = 3 Then
                ExpBytes(4, 1) = Chr(Asc(Microsoft.VisualBasic.Right(ConvBytes(4), 1)) + 3)
            End If
        Else
            ExpBytes(4, 1) = Microsoft.VisualBasic.Right(ConvBytes(4), 1)
        End If
        If Asc(Microsoft.VisualBasic.Left(ConvBytes(4), 1)) >= 65 And Asc(Microsoft.VisualBasic.Left(ConvBytes(4), 1)) <= 88 Then
            If TNo = 1 Then
                ExpBytes(4, 2) = Chr(Asc(Microsoft.VisualBasic.Left(ConvBytes(4), 1)) + 1)
            ElseIf TNo = 2 Then
                ExpBytes(4, 2) = Chr(Asc(Microsoft.VisualBasic.Left(ConvBytes(4), 1)) + 2)
            ElseIf TNo = 3 Then
                ExpBytes(4, 2) = Chr(Asc(Microsoft.VisualBasic.Left(ConvBytes(4), 1)) + 3)
            End If
        Else
            ExpBytes(4, 2) = Microsoft.VisualBasic.Left(ConvBytes(4), 1)
        End If
        If Asc(Microsoft.VisualBasic.Right(ConvBytes(5), 1)) >= 65 And Asc(Microsoft.VisualBasic.Right(ConvBytes(5), 1)) <= 88 Then
            If TNo = 1 Then
                ExpBytes(5, 1) = Chr(Asc(Microsoft.VisualBasic.Right(ConvBytes(5), 1)) + 1)
            ElseIf TNo = 2 Then
                ExpBytes(5, 1) = Chr(Asc(Microsoft.VisualBasic.Right(ConvBytes(5), 1)) + 2)
            ElseIf TNo = 3 Then
                ExpBytes(5, 1) = Chr(Asc(Microsoft.VisualBasic.Right(ConvBytes(5), 1)) + 3)
            End If
        Else
            ExpBytes(5, 1) = Microsoft.VisualBasic.Right(ConvBytes(5), 1)
        End If
        If Asc(Microsoft.VisualBasic.Left(ConvBytes(5), 1)) >= 65 And Asc(Microsoft.VisualBasic.Left(ConvBytes(5), 1)) <= 88 Then
            If TNo = 1 Then
                ExpBytes(5, 2) = Chr(Asc(Microsoft.VisualBasic.Left(ConvBytes(5), 1)) + 1)
            ElseIf TNo = 2 Then
                ExpBytes(5, 2) = Chr(Asc(Microsoft.VisualBasic.Left(ConvBytes(5), 1)) + 2)
            ElseIf TNo = 3 Then
                ExpBytes(5, 2) = Chr(Asc(Microsoft.VisualBasic.Left(ConvBytes(5), 1)) + 3)
            End If
        Else
            ExpBytes(5, 2) = Microsoft.VisualBasic.Left(ConvBytes(5), 1)
        End If
        If Asc(Microsoft.VisualBasic.Right(ConvBytes(6), 1)) >= 65 And Asc(Microsoft.VisualBasic.Right(ConvBytes(6), 1)) <= 88 Then
            If TNo = 1 Then
                ExpBytes(6, 1) = Chr(Asc(Microsoft.VisualBasic.Right(ConvBytes(6), 1)) + 1)
            ElseIf TNo = 2 Then
                ExpBytes(6, 1) = Chr(Asc(Microsoft.VisualBasic.Right(ConvBytes(6), 1)) + 2)
            ElseIf TNo = 3 Then
                ExpBytes(6, 1) = Chr(Asc(Microsoft.VisualBasic.Right(ConvBytes(6), 1)) + 3)
            End If
        Else
            ExpBytes(6, 1) = Microsoft.VisualBasic.Right(ConvBytes(6), 1)
        End If
        If Asc(Microsoft.VisualBasic.Left(ConvBytes(6), 1)) >= 65 And Asc(Microsoft.VisualBasic.Left(ConvBytes(6), 1)) <= 88 Then
            If TNo = 1 Then
                ExpBytes(6, 2) = Chr(Asc(Microsoft.VisualBasic.Left(ConvBytes(6), 1)) + 1)
            ElseIf TNo = 2 Then
                ExpBytes(6, 2) = Chr(Asc(Microsoft.VisualBasic.Left(ConvBytes(6), 1)) + 2)
            ElseIf TNo = 3 Then
                ExpBytes(6, 2) = Chr(Asc(Microsoft.VisualBasic.Left(ConvBytes(6), 1)) + 3)
            End If
        Else
            ExpBytes(6, 2) = Microsoft.VisualBasic.Left(ConvBytes(6), 1)
        End If
        If Asc(Microsoft.VisualBasic.Right(ConvBytes(7), 1)) >= 65 And Asc(Microsoft.VisualBasic.Right(ConvBytes(7), 1)) <= 88 Then
            If TNo = 1 Then
                ExpBytes(7, 1) = Chr(Asc(Microsoft.VisualBasic.Right(ConvBytes(7), 1)) + 1)
            ElseIf TNo = 2 Then
                ExpBytes(7, 1) = Chr(Asc(Microsoft.VisualBasic.Right(ConvBytes(7), 1)) + 2)
            ElseIf TNo = 3 Then
                ExpBytes(7, 1) = Chr(Asc(Microsoft.VisualBasic.Right(ConvBytes(7), 1)) + 3)
            End If
        Else
            ExpBytes(7, 1) = Microsoft.VisualBasic.Right(ConvBytes(7), 1)
        End If
        If Asc(Microsoft.VisualBasic.Left(ConvBytes(7), 1)) >= 65 And Asc(Microsoft.VisualBasic.Left(ConvBytes(7), 1)) <= 88 Then
            If TNo = 1 Then
                ExpBytes(7, 2) = Chr(Asc(Microsoft.VisualBasic.Left(ConvBytes(7), 1)) + 1)
            ElseIf TNo = 2 Then
                ExpBytes(7, 2) = Chr(Asc(Microsoft.VisualBasic.Left(ConvBytes(7), 1)) + 2)
            ElseIf TNo = 3 Then
                ExpBytes(7, 2) = Chr(Asc(Microsoft.VisualBasic.Left(ConvBytes(7), 1)) + 3)
            End If
        Else
            ExpBytes(7, 2) = Microsoft.VisualBasic.Left(ConvBytes(7), 1)
        End If

        ' Fixed markers sit at positions 1–2 and 9–10, with the seven pairs around them.
        ' ReChangeID reads the same positions back for the same TNo.
        If TNo = 1 Then
            ExpBytes(0, 0) = "Y3" _
              & ExpBytes(3, 1) & ExpBytes(3, 2) _
              & ExpBytes(7, 1) & ExpBytes(7, 2) _
              & ExpBytes(6, 1) & ExpBytes(6, 2) _
              & "X1" _
              & ExpBytes(2, 1) & ExpBytes(2, 2) _
              & ExpBytes(1, 1) & ExpBytes(1, 2) _
              & ExpBytes(4, 1) & ExpBytes(4, 2) _
              & ExpBytes(5, 1) & ExpBytes(5, 2)
        ElseIf TNo = 2 Then
            ' TNo 2 order (the one RegWrite uses): day, month, hour, marker "X2", year, minute,
            ' century, second.
            ExpBytes(0, 0) = "Z1" _
              & ExpBytes(4, 1) & ExpBytes(4, 2) _
              & ExpBytes(3, 1) & ExpBytes(3, 2) _
              & ExpBytes(5, 1) & ExpBytes(5, 2) _
              & "X2" _
              & ExpBytes(2, 1) & ExpBytes(2, 2) _
              & ExpBytes(6, 1) & ExpBytes(6, 2) _
              & ExpBytes(1, 1) & ExpBytes(1, 2) _
              & ExpBytes(7, 1) & ExpBytes(7, 2)

        ElseIf TNo = 3 Then
            ExpBytes(0, 0) = "X3" _
              & ExpBytes(6, 1) & ExpBytes(6, 2) _
              & ExpBytes(5, 1) & ExpBytes(5, 2) _
              & ExpBytes(2, 1) & ExpBytes(2, 2) _
              & "Z3" _
              & ExpBytes(1, 1) & ExpBytes(1, 2) _
              & ExpBytes(7, 1) & ExpBytes(7, 2) _
              & ExpBytes(3, 1) & ExpBytes(3, 2) _
              & ExpBytes(4, 1) & ExpBytes(4, 2)
        End If
        ' Only TNo values 1 to 3 build a result. Any other TNo leaves RetPrdID empty.
        RetPrdID = ExpBytes(0, 0)
    End Sub

    ''' <summary>
    ''' Works out the smallest power of 16 above the value, then emits digits from the most
    ''' significant down, subtracting each digit's share. Example 255: 16^2 = 256 is the first power
    ''' above it, so two digits: 255 \ 16 = 15 gives "F", the remainder 15 gives "F", so "FF". Zero
    ''' gives "0".
    ''' </summary>
    Private Sub ChangeHex(NumData As Double)
        '----------------------------------------------------------------------------------
        '十進数を１６進数に変換;Decimal(10進数）To Hex(16進数)
        '　　NumData:変換する値;10進数の任意の数
        '----------------------------------------------------------------------------------
        Dim ctNum As Integer  'カウンタ
        Dim MaxNo As Integer
        ' Slots 0 to 15 hold 16^0 up to 16^15. A value of 16^15 or more needs a sixteenth power,
        ' indexes past the array, throws and goes to the Catch.
        Dim Base(15) As Double    '16進数の累乗データを用意
        Dim HexChar As Object
        Dim BasicChar As String = "0123456789ABCDEF"        'Hex数値、変換変数
        Try
            Ret_Base16 = ""

            Base(0) = 1                'Baseに1を指定;16^0=1
            ctNum = 0
            ' Stops at the first power strictly greater than the value, so MaxNo is the digit
            ' count. A value exactly equal to a power, such as 16, gets one more digit: "10".
            Do

                ctNum = ctNum + 1

                MaxNo = ctNum			'	ｎをMaxNoに渡す
                Base(ctNum) = Base(ctNum - 1) * 16        '16のn乗を計算
            Loop Until Base(ctNum) > NumData        'Base(n)になるまで
            For ctNum = 1 To MaxNo
                HexChar = Base(MaxNo - ctNum)        'Base(MaxNo-ｎ)
                Ret_Base16 = Ret_Base16 & _
                            Mid(BasicChar, Int(NumData / HexChar) + 1, 1)
                ' Removes the part just written out, leaving the remainder for the next lower
                ' power.
                NumData = NumData - (Int(NumData / HexChar) * HexChar)
            Next
        Catch ex As Exception
            ' Any failure, including a negative input whose digit index falls below 1, sets code
            ' "10" and goes through CodeError.
            lblErrNo.Text = "10"
            '１０
            CodeError()
        End Try
    End Sub

    ''' <summary>
    ''' Empties 18 tables of the working database with one command object, in the order below.
    ''' Tables and the registry record are left in place, and the labels on this form aren't
    ''' refreshed here.
    ''' </summary>
    Private Sub btnDBDelete_Click(sender As Object, e As EventArgs) Handles btnDBDelete.Click

        '################################################################
        'Mitumori.accdb削除
        '################################################################
        Dim objCon As OleDb.OleDbConnection
        Dim objCmd As OleDb.OleDbCommand
        Dim myDataSet As New DataSet
        Dim myDataAdapter As New OleDb.OleDbDataAdapter
        Dim buffurl As String = ""
        objCon = New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=C:\Mitumori2\DB\Mitumori.accdb")
        objCon.Open()
        objCmd = objCon.CreateCommand

        ' There is no Try around these statements, so an exception from any statement propagates
        ' and the statements after it don't run.
        objCmd.CommandText = "Delete from DataDate;"
        objCmd.ExecuteNonQuery()

        objCmd.CommandText = "Delete from InputedCode;"
        objCmd.ExecuteNonQuery()

        objCmd.CommandText = "Delete from InputedCode_TEMP;"
        objCmd.ExecuteNonQuery()

        objCmd.CommandText = "Delete from MEDIS;"
        objCmd.ExecuteNonQuery()

        objCmd.CommandText = "Delete from NHI;"
        objCmd.ExecuteNonQuery()

        objCmd.CommandText = "Delete from NHI_Code;"
        objCmd.ExecuteNonQuery()

        objCmd.CommandText = "Delete from ProductMaster;"
        objCmd.ExecuteNonQuery()

        objCmd.CommandText = "Delete from WSNameRep;"
        objCmd.ExecuteNonQuery()

        objCmd.CommandText = "Delete from EstimatePrice;"
        objCmd.ExecuteNonQuery()

        objCmd.CommandText = "Delete from EstimatePrice_Remain;"
        objCmd.ExecuteNonQuery()

        objCmd.CommandText = "Delete from EstimatePrice_TEMP;"
        objCmd.ExecuteNonQuery()

        objCmd.CommandText = "Delete from EstimateCalc;"
        objCmd.ExecuteNonQuery()

        objCmd.CommandText = "Delete from SelectedPrdNo;"
        objCmd.ExecuteNonQuery()

        objCmd.CommandText = "Delete from SaveCrossCalc;"
        objCmd.ExecuteNonQuery()

        ' Clearing SavedData empties the list that DispDataDate shows in the five result slots.
        objCmd.CommandText = "Delete from SavedData;"
        objCmd.ExecuteNonQuery()

        objCmd.CommandText = "Delete from SaveEstimateCalc;"
        objCmd.ExecuteNonQuery()

        objCmd.CommandText = "Delete from SaveEstimatePrice;"
        objCmd.ExecuteNonQuery()

        objCmd.CommandText = "Delete from SaveWSNameRep;"
        objCmd.ExecuteNonQuery()


        myDataSet.Dispose()
        myDataAdapter.Dispose()
        objCon.Close()

    End Sub

End Class
