' Form code that rewrites the program's stored registration values so the saved usage limit is the
' day before today, then ends the program. It also opens a help PDF and offers a plain exit. The
' reset click builds zero-padded yyyymmdd strings for today and yesterday and passes them to
' RegWrite, which calls CreateID, ChangeHex, AlphaShift and HostNameGet and saves each encoded
' result with SaveSetting. These helpers return nothing; each writes its result to a public field,
' so a caller must read that field before the next helper call overwrites it. CreateID reads the
' error-number label on StartPage, so that label must hold numeric text.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic
Imports System
Imports Microsoft.Win32
Imports System.Net
Imports System.Net.Sockets
Public Class CodeReset
    '
    Public Ret_Base16 As String = ""
    ''' <summary>
    ''' Output of AlphaShift: the shifted and reordered hex string, cleared at the start of each
    ''' call.
    ''' </summary>
    Public Rec_Locate As String = ""
    ''' <summary>
    ''' Output of HostNameGet: a chain of "S"-prefixed hex codes, one per host-name character.
    ''' </summary>
    Public Ret_HostName As String = ""
    ''' <summary>
    ''' Set by RegWrite to the ID it just saved, so other code can compare without reading the
    ''' registry back.
    ''' </summary>
    Public ProductID1 As String = ""
    Public ProductID2 As String = ""
    Public ProductID3 As String = ""
    ''' <summary>
    ''' Output of CreateID: an 18-character ID made of two 2-character markers and seven 2-character
    ''' pieces.
    ''' </summary>
    Public RetPrdID As String = ""
    ''' <summary>
    ''' Set by RegWrite to the saved limit value, including its leading "Z".
    ''' </summary>
    Public LimDate1 As String = ""
    Public LimDate2 As String = ""
    Public LimDate3 As String = ""
    ''' <summary>
    ''' Set by RegWrite to the saved recent-date value, including its leading "R".
    ''' </summary>
    Public RctDate1 As String = ""
    Public RctDate2 As String = ""
    Public RctDate3 As String = ""
    Public HostName1 As String = ""
    Public NGPass As String = "BADID"
    Private ctCreate As Date = "#2013/10/22 12:00:00#"
    '
    '中止終了
    Private Sub btnEND_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEND.Click
        '
        MsgBox("プログラムを継続できません。終了します。")
        End
        '
    End Sub
    '
    'ヘルプの表示
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        '
        Dim pr As System.Diagnostics.Process
        '
        pr = HelpStart(".\Help\H09.pdf")    'ヘルプ処理
        '
    End Sub
    '
    'IDをリセットする処理
    Private Sub btnIDReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIDReset.Click
        'IDのリセット処理
        Dim DateTime As Date, DateToday, DateLimit As String, DtmBkDay As Date

        ' Tells the user the ID will be cleared and the program will end; the write below runs
        ' after the box is closed.
        MsgBox("IDをクリアして、プログラムを終了します。")
        '
        DateTime = Now
        ' Yesterday's date becomes the stored limit, so a later check that compares the limit with
        ' the current day sees it as already past.
        DtmBkDay = DateAdd(DateInterval.Day, -1, DateTime)
        ' Right("0" & x, 2) zero-pads month and day, so both strings are always eight digits and
        ' can be joined into one fixed-width number in RegWrite.
        DateToday = CStr(Year(DateTime)) & Strings.Right("0" & CStr(Month(DateTime)), 2) & _
        Strings.Right("0" & CStr(Day(DateTime)), 2)
        ' Uses the same yyyymmdd layout as DateToday, but for the previous day.
        DateLimit = CStr(Year(DtmBkDay)) & Strings.Right("0" & CStr(Month(DtmBkDay)), 2) & _
        Strings.Right("0" & CStr(Day(DtmBkDay)), 2)
        '
        Call RegWrite(CStr(DateTime), DateToday, DateLimit, "0")
        '
        End
    End Sub
    '
    '
    '    
    Private Sub RegWrite(ByVal DateTime As String, ByVal DateToday As String, ByVal DateLimit As String, ByVal TempFlag As String)
        ' DateTime arrives as text and is converted back to Date on the call, which Option Strict
        ' Off allows. TNo 2 selects the second set of prefix letters, shift amount and piece order
        ' in CreateID.
        Call CreateID(DateTime, 2)
        ' SaveSetting stores under the current user's Visual Basic program-settings key, using the
        ' application, section and key names given.
        SaveSetting("Valratix", "Est", "Iste", RetPrdID)
        ProductID1 = RetPrdID
        '
        'レジストリへの保存作業
        Call ChangeHex(DateToday & DateLimit)
        ' The two yyyymmdd strings are joined and read as one 16-digit number, which ChangeHex
        ' turns into 13 hex digits for a year in the 2000s. AlphaShift then moves each letter
        ' forward by 2 and puts odd positions before even ones.
        Call AlphaShift(Ret_Base16, 2, "O")
        SaveSetting("Valratix", "Est", "Wklt", "Z" & Rec_Locate)      '利用期限の更新
        LimDate1 = "Z" & Rec_Locate
        '
        Call ChangeHex(DateToday & DateToday)
        ' Today is repeated twice here, and this value uses a shift of 3 and the reversed
        ' ordering, so it is encoded differently from the limit value.
        Call AlphaShift(Ret_Base16, 3, "D")
        SaveSetting("Valratix", "Est", "Rcdt", "R" & Rec_Locate)      '前回有効日保存
        RctDate1 = "R" & Rec_Locate
        '
        'コンピュータ名の入力
        Call HostNameGet()
        Dim Kapa As String = "E"
        ' TempFlag is converted to a number, so it must be numeric text. "1" gives the X1 prefix;
        ' any other number gives X0, which is what the reset click passes.
        If CDbl(TempFlag) = 1 Then
            SaveSetting("Valratix", "Est", "Hnst", "X1" & Kapa & Ret_HostName)
        Else
            SaveSetting("Valratix", "Est", "Hnst", "X0" & Kapa & Ret_HostName)
        End If
        '
    End Sub
    '
    '
    Private Sub HostNameGet()
        ' Each host-name character is encoded as hex of (character code + its 1-based position),
        ' in reverse order, each preceded by "S". For a name "AB", 'B' gives 66+2=68, "44", and
        ' 'A' gives 65+1=66, "42", so the result is "S44S42".
        Dim HName As String = System.Net.Dns.GetHostName()
        ' Slot 0 collects the result and slots 1 to 50 hold single characters, so names longer
        ' than 50 characters are cut at 50.
        Dim HArray(50) As String, IX2 As Integer
        For IX2 = 0 To 50
            HArray(IX2) = ""
        Next
        For IX2 = 1 To Len(HName)
            If IX2 = 51 Then Exit For
            HArray(IX2) = Mid(HName, IX2, 1)
        Next
        ' Walking down from 50 skips the empty tail slots and emits the last character first.
        For IX2 = 50 To 1 Step -1
            If HArray(IX2) = "" Then
            Else
                ' Math.Abs keeps the value non-negative, because Asc can return a negative code
                ' for a double-byte character.
                Call ChangeHex(Math.Abs(Asc(HArray(IX2))) + IX2)
                HArray(0) = HArray(0) + "S" + Ret_Base16 '先頭にＳを入れて判定する
            End If
        Next IX2
        Ret_HostName = HArray(0)
    End Sub
    '
    '16進数への変換
    Private Sub ChangeHex(ByVal NumData As Double)
        'データの16進数入力処理
    Lb100:
        ' Repeated division by descending powers of 16. The power table grows until a power
        ' exceeds NumData, which fixes the digit count. For 255 the table is 1, 16, 256, so two
        ' digits: Int(255/16)=15 gives "F", the remainder 15 gives "F", and the result is "FF". An
        ' input of 0 yields "0", and exactly 16 yields "10" because the test is strictly greater.
        Dim IX1, IX2 As Integer
        Dim CoDate(15) As Double, CCode, Etable As String
        Dim PicLg As Object
        Etable = "0123456789ABCDEF"
        Ret_Base16 = ""
        CoDate(0) = 1.0
        IX1 = 0
        Do
            IX1 = IX1 + 1
            IX2 = IX1
            CoDate(IX1) = CoDate(IX1 - 1) * 16
        Loop Until CoDate(IX1) > NumData
        For IX1 = 1 To IX2
            PicLg = CoDate(IX2 - IX1)
            ' Int(NumData / PicLg) is the digit value 0 to 15, and Mid is 1-based, hence the +1.
            Ret_Base16 = Ret_Base16 & Mid(Etable, Int(NumData / PicLg) + 1, 1)
            NumData = NumData - (Int(NumData / PicLg) * PicLg)
        Next
    End Sub
    '16進数を文字挿入処理
    Private Sub AlphaShift(ByVal RawString As String, ByVal ShiftNo As Integer, ByVal ChType As String)
        ' Letters A to X (codes 65 to 88) move forward by ShiftNo and other characters are left
        ' unchanged. The string is then rearranged: with "O", odd positions come first and even
        ' positions follow, both in forward order; any other ChType takes both groups backward.
        ' For "1A2B" with shift 2 the characters become 1,C,2,D, giving "12CD" with "O" and "21DC"
        ' otherwise. Slots 1 to 30 hold characters, so input is limited to 30 characters.
        Dim CodeArray(30) As String, Ix1 As Integer
        Ix1 = 0
        Rec_Locate = ""
        For Ix1 = 0 To 30
            CodeArray(Ix1) = ""
        Next
        For Ix1 = 1 To Len(RawString)
            CodeArray(Ix1) = Mid(RawString, Ix1, 1)
            If Asc(CodeArray(Ix1)) >= 65 And Asc(CodeArray(Ix1)) <= 88 Then CodeArray(Ix1) = Chr(Asc(CodeArray(Ix1)) + ShiftNo)
        Next
        If ChType = "O" Then
            For Ix1 = 1 To Len(RawString)
                ' Ix1 / 2 - Int(Ix1 / 2) is nonzero exactly when Ix1 is odd.
                If Ix1 / 2 - Int(Ix1 / 2) <> 0 Then CodeArray(0) = CodeArray(0) + CodeArray(Ix1)
            Next
            For Ix1 = 1 To Len(RawString)
                If Ix1 / 2 - Int(Ix1 / 2) = 0 Then CodeArray(0) = CodeArray(0) + CodeArray(Ix1)
            Next
        Else
            For Ix1 = Len(RawString) To 1 Step -1
                If Ix1 / 2 - Int(Ix1 / 2) <> 0 Then CodeArray(0) = CodeArray(0) + CodeArray(Ix1)
            Next
            For Ix1 = Len(RawString) To 1 Step -1
                If Ix1 / 2 - Int(Ix1 / 2) = 0 Then CodeArray(0) = CodeArray(0) + CodeArray(Ix1)
            Next
        End If
        Rec_Locate = CodeArray(0)
    End Sub
    'IDの作成
    Private Sub CreateID(ByVal DataToday As Date, ByVal TNo As Integer)

        '日付単位にIDを作成する
        Dim WorkDt(7), TmpDt(7), TempRec(7, 2) As String
        ' The year is split into its first two digits and its last two digits, and month and day
        ' are zero-padded, so every field is a small number for ChangeHex.
        WorkDt(1) = Strings.Left(Year(DataToday).ToString, 2) : WorkDt(2) = Strings.Right("0" & Strings.Right(Year(DataToday).ToString, 2), 2)
        WorkDt(3) = Strings.Right("0" & Month(DataToday).ToString, 2) : WorkDt(4) = Strings.Right("0" & Day(DataToday).ToString, 2)
        WorkDt(5) = "99"
        ' Both remaining fields take the StartPage label text, which CDbl below must be able to
        ' parse.
        WorkDt(6) = StartPage.lblErrNo.Text
        WorkDt(7) = StartPage.lblErrNo.Text
        '日付単位の4バイトの数字を作成する
        Call ChangeHex(CDbl(WorkDt(1)))
        TmpDt(1) = Ret_Base16
        Call ChangeHex(CDbl(WorkDt(2)))
        ' A one-digit hex result gets a letter prefix chosen by TNo, so every piece is two
        ' characters. The year's first two digits have no such branch, since a value such as 20
        ' already gives two digits ("14").
        If Len(Ret_Base16) = 1 Then
            If TNo = 1 Then
                TmpDt(2) = "T" & Ret_Base16
            ElseIf TNo = 2 Then
                TmpDt(2) = "R" & Ret_Base16
            ElseIf TNo = 3 Then
                TmpDt(2) = "M" & Ret_Base16
            End If
        Else
            TmpDt(2) = Ret_Base16
        End If
        Call ChangeHex(CDbl(WorkDt(3)))
        If Len(Ret_Base16) = 1 Then
            If TNo = 1 Then
                TmpDt(3) = "K" & Ret_Base16
            ElseIf TNo = 2 Then
                TmpDt(3) = "M" & Ret_Base16
            ElseIf TNo = 3 Then
                TmpDt(3) = "Q" & Ret_Base16
            End If
        Else
            TmpDt(3) = Ret_Base16
        End If
        Call ChangeHex(CDbl(WorkDt(4)))
        If Len(Ret_Base16) = 1 Then
            If TNo = 1 Then
                TmpDt(4) = "R" & Ret_Base16
            ElseIf TNo = 2 Then
                TmpDt(4) = "P" & Ret_Base16
            ElseIf TNo = 3 Then
                TmpDt(4) = "L" & Ret_Base16
            End If
        Else
            TmpDt(4) = Ret_Base16
        End If
        Call ChangeHex(CDbl(WorkDt(5)))
        If Len(Ret_Base16) = 1 Then
            If TNo = 1 Then
                TmpDt(5) = "R" & Ret_Base16
            ElseIf TNo = 2 Then
                TmpDt(5) = "T" & Ret_Base16
            ElseIf TNo = 3 Then
                TmpDt(5) = "W" & Ret_Base16
            End If
        Else
            TmpDt(5) = Ret_Base16
        End If
        Call ChangeHex(CDbl(WorkDt(6)))
        If Len(Ret_Base16) = 1 Then
            If TNo = 1 Then
                TmpDt(6) = "L" & Ret_Base16
            ElseIf TNo = 2 Then
                TmpDt(6) = "W" & Ret_Base16
            ElseIf TNo = 3 Then
                TmpDt(6) = "M" & Ret_Base16
            End If
        Else
            TmpDt(6) = Ret_Base16
        End If
        Call ChangeHex(CDbl(WorkDt(7)))
        If Len(Ret_Base16) = 1 Then
            If TNo = 1 Then
                TmpDt(7) = "M" & Ret_Base16
            ElseIf TNo = 2 Then
                TmpDt(7) = "Q" & Ret_Base16
            ElseIf TNo = 3 Then
                TmpDt(7) = "P" & Ret_Base16
            End If
        Else
            TmpDt(7) = Ret_Base16
        End If
        'アルファベットの簡単処理
        If Asc(Strings.Right(TmpDt(1), 1)) >= 65 And Asc(Strings.Right(TmpDt(1), 1)) <= 88 Then
            If TNo = 1 Then
                TempRec(1, 1) = Chr(Asc(Strings.Right(TmpDt(1), 1)) + 1)
            ElseIf TNo = 2 Then
                TempRec(1, 1) = Chr(Asc(Strings.Right(TmpDt(1), 1)) + 2)
            ElseIf TNo = 3 Then
                TempRec(1, 1) = Chr(Asc(Strings.Right(TmpDt(1), 1)) + 3)
            End If
        Else : TempRec(1, 1) = Strings.Right(TmpDt(1), 1)
        End If
        If Asc(Strings.Left(TmpDt(1), 1)) >= 65 And Asc(Strings.Left(TmpDt(1), 1)) <= 88 Then
            If TNo = 1 Then
                TempRec(1, 2) = Chr(Asc(Strings.Left(TmpDt(1), 1)) + 1)
            ElseIf TNo = 2 Then
                TempRec(1, 2) = Chr(Asc(Strings.Left(TmpDt(1), 1)) + 2)
            ElseIf TNo = 3 Then
                TempRec(1, 2) = Chr(Asc(Strings.Left(TmpDt(1), 1)) + 3)
            End If
        Else : TempRec(1, 2) = Strings.Left(TmpDt(1), 1)
        End If
        If Asc(Strings.Right(TmpDt(2), 1)) >= 65 And Asc(Strings.Right(TmpDt(2), 1)) <= 88 Then
            If TNo = 1 Then
                TempRec(2, 1) = Chr(Asc(Strings.Right(TmpDt(2), 1)) + 1)
            ElseIf TNo = 2 Then
                TempRec(2, 1) = Chr(Asc(Strings.Right(TmpDt(2), 1)) + 2)
            ElseIf TNo = 3 Then
                TempRec(2, 1) = Chr(Asc(Strings.Right(TmpDt(2), 1)) + 3)
            End If
        Else : TempRec(2, 1) = Strings.Right(TmpDt(2), 1)
        End If
        If Asc(Strings.Left(TmpDt(2), 1)) >= 65 And Asc(Strings.Left(TmpDt(2), 1)) <= 88 Then
            If TNo = 1 Then
                TempRec(2, 2) = Chr(Asc(Strings.Left(TmpDt(2), 1)) + 1)
            ElseIf TNo = 2 Then
                TempRec(2, 2) = Chr(Asc(Strings.Left(TmpDt(2), 1)) + 2)
            ElseIf TNo = 3 Then
                TempRec(2, 2) = Chr(Asc(Strings.Left(TmpDt(2), 1)) + 3)
            End If
        Else : TempRec(2, 2) = Strings.Left(TmpDt(2), 1)
        End If
        If Asc(Strings.Right(TmpDt(3), 1)) >= 65 And Asc(Strings.Right(TmpDt(3), 1)) <= 88 Then
            If TNo = 1 Then
                TempRec(3, 1) = Chr(Asc(Strings.Right(TmpDt(3), 1)) + 1)
            ElseIf TNo = 2 Then
                TempRec(3, 1) = Chr(Asc(Strings.Right(TmpDt(3), 1)) + 2)
            ElseIf TNo = 3 Then
                TempRec(3, 1) = Chr(Asc(Strings.Right(TmpDt(3), 1)) + 3)
            End If
        Else : TempRec(3, 1) = Strings.Right(TmpDt(3), 1)
        End If
        If Asc(Strings.Left(TmpDt(3), 1)) >= 65 And Asc(Strings.Left(TmpDt(3), 1)) <= 88 Then
            If TNo = 1 Then
                TempRec(3, 2) = Chr(Asc(Strings.Left(TmpDt(3), 1)) + 1)
            ElseIf TNo = 2 Then
                TempRec(3, 2) = Chr(Asc(Strings.Left(TmpDt(3), 1)) + 2)
            ElseIf TNo = 3 Then
                TempRec(3, 2) = Chr(Asc(Strings.Left(TmpDt(3), 1)) + 3)
            End If
        Else : TempRec(3, 2) = Strings.Left(TmpDt(3), 1)
        End If
        If Asc(Strings.Right(TmpDt(4), 1)) >= 65 And Asc(Strings.Right(TmpDt(4), 1)) <= 88 Then
            If TNo = 1 Then
                TempRec(4, 1) = Chr(Asc(Strings.Right(TmpDt(4), 1)) + 1)
            ElseIf TNo = 2 Then
                TempRec(4, 1) = Chr(Asc(Strings.Right(TmpDt(4), 1)) + 2)
            ElseIf TNo = 3 Then
                TempRec(4, 1) = Chr(Asc(Strings.Right(TmpDt(4), 1)) + 3)
            End If
        Else : TempRec(4, 1) = Strings.Right(TmpDt(4), 1)
        End If
        If Asc(Strings.Left(TmpDt(4), 1)) >= 65 And Asc(Strings.Left(TmpDt(4), 1)) <= 88 Then
            If TNo = 1 Then
                TempRec(4, 2) = Chr(Asc(Strings.Left(TmpDt(4), 1)) + 1)
            ElseIf TNo = 2 Then
                TempRec(4, 2) = Chr(Asc(Strings.Left(TmpDt(4), 1)) + 2)
            ElseIf TNo = 3 Then
                TempRec(4, 2) = Chr(Asc(Strings.Left(TmpDt(4), 1)) + 3)
            End If
        Else : TempRec(4, 2) = Strings.Left(TmpDt(4), 1)
        End If
        If Asc(Strings.Right(TmpDt(5), 1)) >= 65 And Asc(Strings.Right(TmpDt(5), 1)) <= 88 Then
            If TNo = 1 Then
                TempRec(5, 1) = Chr(Asc(Strings.Right(TmpDt(5), 1)) + 1)
            ElseIf TNo = 2 Then
                TempRec(5, 1) = Chr(Asc(Strings.Right(TmpDt(5), 1)) + 2)
            ElseIf TNo = 3 Then
                TempRec(5, 1) = Chr(Asc(Strings.Right(TmpDt(5), 1)) + 3)
            End If
        Else : TempRec(5, 1) = Strings.Right(TmpDt(5), 1)
        End If
        If Asc(Strings.Left(TmpDt(5), 1)) >= 65 And Asc(Strings.Left(TmpDt(5), 1)) <= 88 Then
            If TNo = 1 Then
                TempRec(5, 2) = Chr(Asc(Strings.Left(TmpDt(5), 1)) + 1)
            ElseIf TNo = 2 Then
                TempRec(5, 2) = Chr(Asc(Strings.Left(TmpDt(5), 1)) + 2)
            ElseIf TNo = 3 Then
                TempRec(5, 2) = Chr(Asc(Strings.Left(TmpDt(5), 1)) + 3)
            End If
        Else : TempRec(5, 2) = Strings.Left(TmpDt(5), 1)
        End If
        If Asc(Strings.Right(TmpDt(6), 1)) >= 65 And Asc(Strings.Right(TmpDt(6), 1)) <= 88 Then
            If TNo = 1 Then
                TempRec(6, 1) = Chr(Asc(Strings.Right(TmpDt(6), 1)) + 1)
            ElseIf TNo = 2 Then
                TempRec(6, 1) = Chr(Asc(Strings.Right(TmpDt(6), 1)) + 2)
            ElseIf TNo = 3 Then
                TempRec(6, 1) = Chr(Asc(Strings.Right(TmpDt(6), 1)) + 3)
            End If
        Else : TempRec(6, 1) = Strings.Right(TmpDt(6), 1)
        End If
        If Asc(Strings.Left(TmpDt(6), 1)) >= 65 And Asc(Strings.Left(TmpDt(6), 1)) <= 88 Then
            If TNo = 1 Then
                TempRec(6, 2) = Chr(Asc(Strings.Left(TmpDt(6), 1)) + 1)
            ElseIf TNo = 2 Then
                TempRec(6, 2) = Chr(Asc(Strings.Left(TmpDt(6), 1)) + 2)
            ElseIf TNo = 3 Then
                TempRec(6, 2) = Chr(Asc(Strings.Left(TmpDt(6), 1)) + 3)
            End If
        Else : TempRec(6, 2) = Strings.Left(TmpDt(6), 1)
        End If
        If Asc(Strings.Right(TmpDt(7), 1)) >= 65 And Asc(Strings.Right(TmpDt(7), 1)) <= 88 Then
            If TNo = 1 Then
                TempRec(7, 1) = Chr(Asc(Strings.Right(TmpDt(7), 1)) + 1)
            ElseIf TNo = 2 Then
                TempRec(7, 1) = Chr(Asc(Strings.Right(TmpDt(7), 1)) + 2)
            ElseIf TNo = 3 Then
                TempRec(7, 1) = Chr(Asc(Strings.Right(TmpDt(7), 1)) + 3)
            End If
        Else : TempRec(7, 1) = Strings.Right(TmpDt(7), 1)
        End If
        If Asc(Strings.Left(TmpDt(7), 1)) >= 65 And Asc(Strings.Left(TmpDt(7), 1)) <= 88 Then
            If TNo = 1 Then
                TempRec(7, 2) = Chr(Asc(Strings.Left(TmpDt(7), 1)) + 1)
            ElseIf TNo = 2 Then
                TempRec(7, 2) = Chr(Asc(Strings.Left(TmpDt(7), 1)) + 2)
            ElseIf TNo = 3 Then
                TempRec(7, 2) = Chr(Asc(Strings.Left(TmpDt(7), 1)) + 3)
            End If
        Else : TempRec(7, 2) = Strings.Left(TmpDt(7), 1)
        End If
        'コンセンサスの作成と入れ替え処理
        If TNo = 1 Then
            ' Each TNo joins the pairs in its own order around two fixed 2-character markers. For
            ' TNo 2 the first half is day, month and "99" pieces after "Z1"; the second half is
            ' the year's last two digits, a label value, the year's first two digits and the other
            ' label value after "X2".
            TempRec(0, 0) = "Y3" & TempRec(3, 1) & TempRec(3, 2) & TempRec(7, 1) & TempRec(7, 2) & TempRec(6, 1) & TempRec(6, 2) _
            & "X1" & TempRec(2, 1) & TempRec(2, 2) & TempRec(1, 1) & TempRec(1, 2) & TempRec(4, 1) & TempRec(4, 2) & TempRec(5, 1) & TempRec(5, 2)
        ElseIf TNo = 2 Then
            TempRec(0, 0) = "Z1" & TempRec(4, 1) & TempRec(4, 2) & TempRec(3, 1) & TempRec(3, 2) & TempRec(5, 1) & TempRec(5, 2) _
            & "X2" & TempRec(2, 1) & TempRec(2, 2) & TempRec(6, 1) & TempRec(6, 2) & TempRec(1, 1) & TempRec(1, 2) & TempRec(7, 1) & TempRec(7, 2)
        ElseIf TNo = 3 Then
            TempRec(0, 0) = "X3" & TempRec(6, 1) & TempRec(6, 2) & TempRec(5, 1) & TempRec(5, 2) & TempRec(2, 1) & TempRec(2, 2) _
            & "Z3" & TempRec(1, 1) & TempRec(1, 2) & TempRec(7, 1) & TempRec(7, 2) & TempRec(3, 1) & TempRec(3, 2) & TempRec(4, 1) & TempRec(4, 2)
        End If
        RetPrdID = TempRec(0, 0)
    End Sub
    '
    '
    Private Sub CodeReset_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fixes the client area at 750 by 480 when the form loads, whatever size was set at design
        ' time.
        Me.ClientSize = New System.Drawing.Size(750, 480)
    End Sub
    '
End Class
