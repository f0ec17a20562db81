Imports System.Net


''' <summary>
''' Form for extending the usage period. Load decodes the stored product ID and expiry from the
''' registry and shows an access code split across five labels. The update button checks the four
''' entered code boxes against that data and the OS version, then writes a new encoded expiry.
''' </summary>
Public Class ResultOut
    ''' <summary>
    ''' Hex digit string written by ChangeHex. AlphaShift and HostNameGet's callers read it straight
    ''' after each call.
    ''' </summary>
    Public Ret_Base16 As String = ""
    ''' <summary>
    ''' Shared output of AlphaShift and ReChangeLoc. Every call overwrites it, so callers copy it at
    ''' once, as Load does into AccID01..AccID03.
    ''' </summary>
    Public Rec_Locate As String = ""
    Public Ret_HostName As String = ""
    ''' <summary>
    ''' After RegLoad this holds the decoded decimal digit string from ReChangeID. Characters 1-8
    ''' feed the expiry record and characters 9-14 are matched against the entered code.
    ''' </summary>
    Public ProductID1 As String = ""
    Public ProductID2 As String = ""
    Public ProductID3 As String = ""
    ''' <summary>
    ''' Result of ReChangeID. It stays empty when the marker check fails.
    ''' </summary>
    Public RetPrdID As String = ""
    ''' <summary>
    ''' After RegLoad this holds decoded digits: 1-8 copy the product ID prefix and 9-16 are the
    ''' expiry as yyyymmdd. After LimitdateUpdate it holds the encoded "Z"-prefixed form instead.
    ''' </summary>
    Public LimDate1 As String = ""
    Public LimDate2 As String = ""
    Public LimDate3 As String = ""
    Public RctDate1 As String = ""
    Public RctDate2 As String = ""
    Public RctDate3 As String = ""
    ''' <summary>
    ''' Set to "BADID" by ReChangeID when the stored ID lacks its marker characters. Load then stops
    ''' the program.
    ''' </summary>
    Public NGPass As String = ""
    Dim ctCreate As Date = CDate("#2013/10/22 12:00:00#")

    ''' <summary>
    ''' Either "" or "Bad". CodeCheck resets it on entry, and the click handler reads it afterwards.
    ''' </summary>
    Dim CodeCheckFlg As String = ""
    ''' <summary>
    ''' Slots 1-14 hold one entered character each, later decoded in place. Slot 0 is not used.
    ''' </summary>
    Dim CodeData(14) As String
    ''' <summary>
    ''' Slot 1 holds the product-part number and slot 2 holds the date-part number, both as decimal
    ''' strings.
    ''' </summary>
    Dim CodeData_D(2) As String
    Dim Counter As Integer = 0

    ''' <summary>
    ''' Letter placed in front of the access ID built in Load.
    ''' </summary>
    Dim PrdCheckID As String

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click

        Dim myProcess As Process = HelpStart(".\Help\H07.pdf")

    End Sub

    Private Sub btnHelp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.MouseHover

        lblExplanation.Text = "このページのヘルプを表示します。"
    End Sub

    Private Sub btnHelp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.MouseLeave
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

    ''' <summary>
    ''' CodeCheck must run first, because LimitdateUpdate takes the term from CodeData(1), which
    ''' only CodeCheck fills.
    ''' </summary>
    Private Sub btnPeriodUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPeriodUpdate.Click


        Me.CodeCheck()

        If CodeCheckFlg = "Bad" Then
            MsgBox("更新コードが不正です。", vbOKOnly)
            txtUpdateCode_A.Text = ""
            txtUpdateCode_B.Text = ""
            txtUpdateCode_C.Text = ""
            txtUpdateCode_D.Text = ""
            Exit Sub
        End If


        ' CodeData(1) now holds a number such as "-6" as text. It is converted implicitly to the
        ' Integer parameter.
        Me.LimitdateUpdate(CodeData(1))

        txtUpdateCode_A.Text = ""
        txtUpdateCode_B.Text = ""
        txtUpdateCode_C.Text = ""
        txtUpdateCode_D.Text = ""
        lblAcc01.Text = ""
        lblAcc02.Text = ""
        lblAcc03.Text = ""
        lblAcc04.Text = ""
        lblAcc05.Text = ""


        Me.Close()

    End Sub

    Private Sub btnPeriodUpdate_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPeriodUpdate.MouseHover
        lblExplanation.Text = "利用期限を更新します。更新IDを入力してください"
    End Sub
    Private Sub btnPeriodUpdate_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPeriodUpdate.MouseLeave
        lblExplanation.Text = ""
    End Sub
    ''' <summary>
    ''' Validates the four boxes and decodes them into CodeData and CodeData_D. It reports only
    ''' through CodeCheckFlg. On return without "Bad", CodeData(1) holds the term code.
    ''' </summary>
    Private Sub CodeCheck()

        CodeCheckFlg = ""

        ' This exact combination never returns. Every path through this block ends the program,
        ' and the registry values are cleared only after two Yes answers.
        If txtUpdateCode_A.Text = "XXXX1" And txtUpdateCode_B.Text = "YYYY1" And txtUpdateCode_C.Text = "ZZZZ1" And txtUpdateCode_D.Text = "AAAA1" Then

            lblKeikoku.Text = "コードをリセットして、利用期限がなくなります。"
            lblKeikoku.Visible = True

            If MsgBox("コードをリセットして、利用期限がなくなります。", vbYesNo) = vbNo Then
                MsgBox("処理を中止し、プログラムを終了します。", vbOKOnly)
                End
            End If

            If MsgBox("最終確認です。リセットしますか？", vbYesNo) = vbNo Then
                End
            End If

            ' Emptying these makes RegLoad blank all three fields, so the next Load reports an
            ' invalid ID and ends.
            SaveSetting("Valratix", "Est", "Iste", "")
            SaveSetting("Valratix", "Est", "Wklt", "")
            SaveSetting("Valratix", "Est", "Rcdt", "")
            SaveSetting("Valratix", "Est", "Hnst", "")

            End

        End If

        Dim RetOSVer As System.OperatingSystem
        RetOSVer = Environment.OSVersion

        ' Every box must be exactly four characters. All four checks run before the single exit,
        ' so Mid below never reads past a box.
        If Len(txtUpdateCode_A.Text) <> 4 Then
            CodeCheckFlg = "Bad"
        End If

        If Len(txtUpdateCode_B.Text) <> 4 Then
            CodeCheckFlg = "Bad"
        End If

        If Len(txtUpdateCode_C.Text) <> 4 Then
            CodeCheckFlg = "Bad"
        End If

        If Len(txtUpdateCode_D.Text) <> 4 Then
            CodeCheckFlg = "Bad"
        End If

        If CodeCheckFlg = "Bad" Then
            Exit Sub
        End If

        ' The first letters of boxes C and D must encode the OS version. For example, on major
        ' version 10 and minor version 0, C must start with "K" (75) and D with "F" (70). Input is
        ' uppercased first, so lowercase passes.
        If Chr(RetOSVer.Version.Major + 65) <> StrConv(Mid(txtUpdateCode_C.Text, 1, 1), vbUpperCase) Then
            CodeCheckFlg = "Bad"
            Exit Sub
        End If

        If Chr(RetOSVer.Version.Minor + 70) <> StrConv(Mid(txtUpdateCode_D.Text, 1, 1), vbUpperCase) Then
            CodeCheckFlg = "Bad"
            Exit Sub
        End If


        ' Fixed permutation of twelve box positions into slots 1-14. The first characters of C and
        ' D are not used here because they carried the OS check.
        CodeData(1) = StrConv(Mid(txtUpdateCode_A.Text, 1, 1), vbUpperCase)
        CodeData(2) = StrConv(Mid(txtUpdateCode_A.Text, 2, 1), vbUpperCase)
        CodeData(3) = StrConv(Mid(txtUpdateCode_A.Text, 4, 1), vbUpperCase)

        CodeData(4) = StrConv(Mid(txtUpdateCode_B.Text, 2, 1), vbUpperCase)
        CodeData(5) = StrConv(Mid(txtUpdateCode_B.Text, 4, 1), vbUpperCase)

        CodeData(6) = StrConv(Mid(txtUpdateCode_C.Text, 3, 1), vbUpperCase)
        CodeData(7) = StrConv(Mid(txtUpdateCode_D.Text, 2, 1), vbUpperCase)
        CodeData(8) = StrConv(Mid(txtUpdateCode_D.Text, 4, 1), vbUpperCase)
        CodeData(9) = StrConv(Mid(txtUpdateCode_D.Text, 3, 1), vbUpperCase)

        CodeData(10) = StrConv(Mid(txtUpdateCode_C.Text, 4, 1), vbUpperCase)
        CodeData(11) = StrConv(Mid(txtUpdateCode_C.Text, 2, 1), vbUpperCase)

        CodeData(12) = StrConv(Mid(txtUpdateCode_B.Text, 3, 1), vbUpperCase)
        CodeData(13) = StrConv(Mid(txtUpdateCode_B.Text, 1, 1), vbUpperCase)
        CodeData(14) = StrConv(Mid(txtUpdateCode_A.Text, 3, 1), vbUpperCase)

        ' The term letter maps to Asc minus 76. Letters below "E" and the letters "H", "I" and "J"
        ' are rejected. For example, "E" gives -7, "F" -6, "G" -5, "K" -1 and "N" 2.
        ' LimitdateUpdate reads these as 3, 6 or 9 months, 50 years, or a number of years.
        If Asc(CodeData(1)) - 76 < -7 Then
            CodeCheckFlg = "Bad"
            Exit Sub
        ElseIf Asc(CodeData(1)) - 76 = -4 Or Asc(CodeData(1)) - 76 = -3 Or Asc(CodeData(1)) - 76 = -2 Then
            CodeCheckFlg = "Bad"
            Exit Sub
        Else
            CodeData(1) = Asc(CodeData(1)) - 76
        End If

        ' Even slots use a -3/-27 pair, so "D" through "I" decode to "A" through "F", and "K"
        ' through "T" decode to "0" through "9". For example, "M" (77) minus 27 gives "2".
        If Asc(CodeData(2)) >= 67 And Asc(CodeData(2)) <= 73 Then
            CodeData(2) = Chr(Asc(CodeData(2)) - 3)

        Else
            CodeData(2) = Chr(Asc(CodeData(2)) - 27)

        End If

        ' Odd slots use a -2/-28 pair, so "C" through "H" give "A" through "F", and "L" through
        ' "U" give "0" through "9". For example, "L" (76) minus 28 gives "0".
        If Asc(CodeData(3)) >= 67 And Asc(CodeData(3)) <= 73 Then
            CodeData(3) = Chr(Asc(CodeData(3)) - 2)

        Else
            CodeData(3) = Chr(Asc(CodeData(3)) - 28)

        End If

        '2
        If Asc(CodeData(4)) >= 67 And Asc(CodeData(4)) <= 73 Then
            CodeData(4) = Chr(Asc(CodeData(4)) - 3)

        Else
            CodeData(4) = Chr(Asc(CodeData(4)) - 27)

        End If

        If Asc(CodeData(5)) >= 67 And Asc(CodeData(5)) <= 73 Then
            CodeData(5) = Chr(Asc(CodeData(5)) - 2)

        Else
            CodeData(5) = Chr(Asc(CodeData(5)) - 28)

        End If
        '3
        If Asc(CodeData(6)) >= 67 And Asc(CodeData(6)) <= 73 Then
            CodeData(6) = Chr(Asc(CodeData(6)) - 3)

        Else
            CodeData(6) = Chr(Asc(CodeData(6)) - 27)

        End If

        If Asc(CodeData(7)) >= 67 And Asc(CodeData(7)) <= 73 Then
            CodeData(7) = Chr(Asc(CodeData(7)) - 2)

        Else
            CodeData(7) = Chr(Asc(CodeData(7)) - 28)

        End If

        If Asc(CodeData(8)) >= 67 And Asc(CodeData(8)) <= 73 Then
            CodeData(8) = Chr(Asc(CodeData(8)) - 3)

        Else
            CodeData(8) = Chr(Asc(CodeData(8)) - 27)

        End If

        If Asc(CodeData(9)) >= 67 And Asc(CodeData(9)) <= 73 Then
            CodeData(9) = Chr(Asc(CodeData(9)) - 2)

        Else
            CodeData(9) = Chr(Asc(CodeData(9)) - 28)

        End If
        '4
        If Asc(CodeData(10)) >= 67 And Asc(CodeData(10)) <= 73 Then
            CodeData(10) = Chr(Asc(CodeData(10)) - 3)

        Else
            CodeData(10) = Chr(Asc(CodeData(10)) - 27)

        End If

        If Asc(CodeData(11)) >= 67 And Asc(CodeData(11)) <= 73 Then
            CodeData(11) = Chr(Asc(CodeData(11)) - 2)

        Else
            CodeData(11) = Chr(Asc(CodeData(11)) - 28)

        End If
        '5
        If Asc(CodeData(12)) >= 67 And Asc(CodeData(12)) <= 73 Then
            CodeData(12) = Chr(Asc(CodeData(12)) - 3)

        Else
            CodeData(12) = Chr(Asc(CodeData(12)) - 27)

        End If

        If Asc(CodeData(13)) >= 67 And Asc(CodeData(13)) <= 73 Then
            CodeData(13) = Chr(Asc(CodeData(13)) - 2)

        Else
            CodeData(13) = Chr(Asc(CodeData(13)) - 28)

        End If

        If Asc(CodeData(14)) >= 67 And Asc(CodeData(14)) <= 73 Then
            CodeData(14) = Chr(Asc(CodeData(14)) - 3)

        Else
            CodeData(14) = Chr(Asc(CodeData(14)) - 27)

        End If

        'CHECK
        For Counter = 3 To 14
            ' Slots 3-14 must each decode to a hex digit 0-9 or A-F. A digit typed in the box
            ' fails, for example "5" (53) minus 27 gives a control character.
            If Asc(CodeData(Counter)) >= 48 And Asc(CodeData(Counter)) <= 57 Or Asc(CodeData(Counter)) >= 65 And Asc(CodeData(Counter)) <= 70 Then
            Else
                CodeCheckFlg = "Bad"
            End If
        Next

        If CodeCheckFlg = "Bad" Then
            Exit Sub
        End If


        ' Five hex digits go to the product part and seven to the date part. The maximum of seven,
        ' FFFFFFF (268435455), is enough to hold an eight-digit yyyymmdd value.
        CodeData_D(1) = CodeData(3) + CodeData(4) + CodeData(5) + CodeData(6) + CodeData(7)
        CodeData_D(2) = CodeData(8) + CodeData(9) + CodeData(10) + CodeData(11) + CodeData(12) + CodeData(13) + CodeData(14)


        ' The hex text is turned into a decimal value and stored back as a decimal string.
        CodeData_D(1) = CDec("&h" + CodeData_D(1))
        CodeData_D(2) = CDec("&h" + CodeData_D(2))


        If CodeCheckFlg = "Bad" Then
            Exit Sub
        End If

        ' The code is accepted only when the product part equals ProductID1 digits 9-14 and the
        ' date part equals the current expiry digits in LimDate1. A code therefore fits just one
        ' ID and one current expiry.
        If CDec(Mid(ProductID1, 9, 6)) = CDec(CodeData_D(1)) And CodeData_D(2) = Mid(LimDate1, 9, 8) Then

        Else

            CodeCheckFlg = "Bad"
            Exit Sub

        End If

    End Sub

    ''' <summary>
    ''' Builds the access ID the user reads from the labels. Its parts come from the same ProductID1
    ''' and LimDate1 digits that CodeCheck later compares against.
    ''' </summary>
    Private Sub PeriodUpdate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim RetOSVer As System.OperatingSystem
        Dim AccID01 As String
        Dim AccID02 As String
        Dim AccID03 As String
        Dim AccIDFull As String
        PrdCheckID = "E"

        Me.ClientSize = New System.Drawing.Size(750, 480)

        lblExplanation.Text = ""

        RetOSVer = Environment.OSVersion

        lblAcc01.Text = ""
        lblAcc02.Text = ""
        lblAcc03.Text = ""
        lblAcc04.Text = ""
        lblAcc05.Text = ""
        AccID01 = ""
        AccID02 = ""
        AccID03 = ""
        AccIDFull = ""

        ' Fills ProductID1, LimDate1 and RctDate1, and may set NGPass. Every step below depends on
        ' those values.
        RegLoad()

        ' Missing or undecodable registry data ends the program here, before any Mid or CDbl call
        ' on empty strings.
        If NGPass = "BADID" Or ProductID1 = "" Or LimDate1 = "" Or RctDate1 = "" Then
            MsgBox("プログラムIDが不正です。", vbOKOnly)
            End
        End If

        ' Each part is decimal to hex, then AlphaShift. Because Rec_Locate is overwritten each
        ' time, it is copied immediately.
        Call ChangeHex(CDbl(Mid(ProductID1, 1, 8)))
        Call AlphaShift(Ret_Base16, 3, "D")
        AccID01 = Rec_Locate

        Call ChangeHex(CDbl(Mid(ProductID1, 9, 6)))
        Call AlphaShift(Ret_Base16, 2, "O")
        AccID02 = Rec_Locate

        Call ChangeHex(CDbl(Mid(LimDate1, 9, 8)))
        Call AlphaShift(Ret_Base16, 3, "D")
        AccID03 = Rec_Locate


        ' The five labels show consecutive four-character chunks of this string. The first two
        ' chunks get an extra leading OS letter, using offsets 60 and 65, which differ from the 65
        ' and 70 that CodeCheck expects. For example, major version 10 gives "F" on lblAcc01.
        AccIDFull = PrdCheckID + AccID01 + AccID02 + AccID03
        Dim AccLngth As Integer = Len(AccIDFull)
        Dim AccLngth1 As Integer = Len(AccID01)
        Dim AccLngth2 As Integer = Len(AccID02)
        Dim AccLngth3 As Integer = Len(AccID03)

        lblAcc01.Text = Chr(RetOSVer.Version.Major + 60) + Mid(AccIDFull, 1, 4)
        lblAcc02.Text = Chr(RetOSVer.Version.Minor + 65) + Mid(AccIDFull, 5, 4)
        lblAcc03.Text = Mid(AccIDFull, 9, 4)
        lblAcc04.Text = Mid(AccIDFull, 13, 4)
        lblAcc05.Text = Mid(AccIDFull, 17, 4)

    End Sub

    ''' <summary>
    ''' Reads three registry values and decodes them in place. If any one is empty, all three are
    ''' blanked, so Load treats them as a single set.
    ''' </summary>
    Private Sub RegLoad()


        ProductID1 = GetSetting("Valratix", "Est", "Iste", "")
        LimDate1 = GetSetting("Valratix", "Est", "Wklt", "")
        RctDate1 = GetSetting("Valratix", "Est", "Rcdt", "")


        If ProductID1 <> "" And LimDate1 <> "" And RctDate1 <> "" Then

            ' Key number 2 must match the marker characters checked in ReChangeID. A mismatch
            ' leaves RetPrdID empty and sets NGPass.
            Call ReChangeID(ProductID1, 2)
            ProductID1 = RetPrdID

            ' Shift 2 with "O" undoes the AlphaShift(…, 2, "O") plus "Z" prefix that
            ' LimitdateUpdate writes.
            Call ReChangeLoc(LimDate1, 2, "O")
            LimDate1 = Rec_Locate

            Call ReChangeLoc(RctDate1, 3, "D")
            RctDate1 = Rec_Locate

        Else

            ProductID1 = ""
            LimDate1 = ""
            RctDate1 = ""

        End If
    End Sub

    ''' <summary>
    ''' Turns an 18-character stored ID into decimal digits. The marker at positions 1-2 and 9-10 is
    ''' checked, letters are shifted back, and the remaining seven character pairs are reassembled
    ''' as hex bytes in a key-specific order.
    ''' </summary>
    Private Sub ReChangeID(ByVal PrdID As String, ByVal TNo As Integer)

        'PrdID：整理対象のプロダクトID　　TNo;鍵番号（1,2,3)

        Dim IdChar(18) As String
        Dim CNo As Integer

        CNo = 0
        RetPrdID = ""

        For CNo = 1 To 18
            IdChar(CNo) = ""
            IdChar(CNo) = Mid(PrdID, CNo, 1)
        Next

        ' The branches for each key number are empty on purpose, since a match simply falls
        ' through to decoding. Any other value, including a key number outside 1-3, is rejected.
        If TNo = 1 And IdChar(1) = "Y" And IdChar(2) = "3" And IdChar(9) = "X" And IdChar(10) = "1" Then

        ElseIf TNo = 2 And IdChar(1) = "Z" And IdChar(2) = "1" And IdChar(9) = "X" And IdChar(10) = "2" Then

        ElseIf TNo = 3 And IdChar(1) = "X" And IdChar(2) = "3" And IdChar(9) = "Z" And IdChar(10) = "3" Then

        Else
            NGPass = "BADID"
            Exit Sub

        End If


        ' Uppercase letters move down by the key number first. Only then are the listed letters
        ' replaced by "0", so the replacement acts on the shifted character.
        For CNo = 1 To 18
            If Asc(IdChar(CNo)) >= 65 And Asc(IdChar(CNo)) <= 90 Then
                IdChar(CNo) = (Chr(Asc(IdChar(CNo)) - TNo))
            End If
            IdChar(CNo) = Replace(IdChar(CNo), "K", "0")
            IdChar(CNo) = Replace(IdChar(CNo), "L", "0")
            IdChar(CNo) = Replace(IdChar(CNo), "M", "0")
            IdChar(CNo) = Replace(IdChar(CNo), "P", "0")
            IdChar(CNo) = Replace(IdChar(CNo), "Q", "0")
            IdChar(CNo) = Replace(IdChar(CNo), "R", "0")
            IdChar(CNo) = Replace(IdChar(CNo), "T", "0")
            IdChar(CNo) = Replace(IdChar(CNo), "W", "0")
        Next

        ' Each pair is read with the later position as the high nibble. For example, IdChar(4)="0"
        ' and IdChar(3)="5" give &h05, which is 5 and shows as "05". Only the first pair is left
        ' without padding.
        If TNo = 1 Then
            RetPrdID = CDec("&h" + IdChar(14) + IdChar(13)) & Microsoft.VisualBasic.Right("0" & CDec("&h" + IdChar(12) + IdChar(11)), 2) & Microsoft.VisualBasic.Right("0" & CDec("&h" + IdChar(4) + IdChar(3)), 2) & Microsoft.VisualBasic.Right("0" & CDec("&h" + IdChar(16) + IdChar(15)), 2) &
            Microsoft.VisualBasic.Right("0" & CDec("&h" + IdChar(18) + IdChar(17)), 2) & Microsoft.VisualBasic.Right("0" & CDec("&h" + IdChar(8) + IdChar(7)), 2) & Microsoft.VisualBasic.Right("0" & CDec("&h" + IdChar(6) + IdChar(5)), 2)

        ElseIf TNo = 2 Then
            RetPrdID = CDec("&h" + IdChar(16) + IdChar(15)) & Microsoft.VisualBasic.Right("0" & CDec("&h" + IdChar(12) + IdChar(11)), 2) & Microsoft.VisualBasic.Right("0" & CDec("&h" + IdChar(6) + IdChar(5)), 2) & Microsoft.VisualBasic.Right("0" & CDec("&h" + IdChar(4) + IdChar(3)), 2) &
            Microsoft.VisualBasic.Right("0" & CDec("&h" + IdChar(8) + IdChar(7)), 2) & Microsoft.VisualBasic.Right("0" & CDec("&h" + IdChar(14) + IdChar(13)), 2) & Microsoft.VisualBasic.Right("0" & CDec("&h" + IdChar(18) + IdChar(17)), 2)


        ElseIf TNo = 3 Then
            RetPrdID = CDec("&h" + IdChar(12) + IdChar(11)) & Microsoft.VisualBasic.Right("0" & CDec("&h" + IdChar(8) + IdChar(7)), 2) & Microsoft.VisualBasic.Right("0" & CDec("&h" + IdChar(16) + IdChar(15)), 2) & Microsoft.VisualBasic.Right("0" & CDec("&h" + IdChar(18) + IdChar(17)), 2) &
            Microsoft.VisualBasic.Right("0" & CDec("&h" + IdChar(6) + IdChar(5)), 2) & Microsoft.VisualBasic.Right("0" & CDec("&h" + IdChar(4) + IdChar(3)), 2) & Microsoft.VisualBasic.Right("0" & CDec("&h" + IdChar(14) + IdChar(13)), 2)


        End If

    End Sub

    ''' <summary>
    ''' Reverses AlphaShift. It drops the first character, shifts uppercase letters down,
    ''' re-interleaves the two halves, optionally reverses the result, and ends with a decimal
    ''' number as text in Rec_Locate. At most 30 characters fit in TempCT.
    ''' </summary>
    Private Sub ReChangeLoc(ByVal RawString As String, ByVal ShiftNo As Integer, ByVal ChType As String)

        Dim TempCT() As String = New String(30) {}
        Dim CNo As Integer = 0

        For CNo = 0 To 30
            TempCT(CNo) = ""
        Next
        Rec_Locate = ""
        CNo = 0


        ' Removes the one-character prefix, such as the "Z" that LimitdateUpdate adds.
        RawString = Mid(RawString, 2, Len(RawString) - 1)

        For CNo = 1 To Len(RawString)
            TempCT(CNo) = Mid(RawString, CNo, 1)
            If Asc(TempCT(CNo)) >= 65 And Asc(TempCT(CNo)) <= 90 Then
                TempCT(CNo) = Chr(Asc(TempCT(CNo)) - ShiftNo)
            End If
        Next


        ' For odd lengths the first half holds the extra character. For example, "acebd" gives
        ' half 2, and pairing k with k+3 rebuilds "abcde", where the final partner is the empty
        ' slot 6.
        If Len(RawString) / 2 - Int(Len(RawString) / 2) <> 0 Then

            For CNo = 1 To Int(Len(RawString) / 2) + 1
                Rec_Locate = Rec_Locate + TempCT(CNo) + TempCT(CNo + Int(Len(RawString) / 2) + 1)
            Next
        Else

            For CNo = 1 To Len(RawString) / 2
                Rec_Locate = Rec_Locate + TempCT(CNo) + TempCT(CNo + Int(Len(RawString) / 2))
            Next
        End If
        ' With "D", the interleaved text is reversed. For the five-character "ecadb", that
        ' AlphaShift "D" output is interleaved to "edcba" and reversed to "abcde".
        If ChType = "D" Then
            RawString = Rec_Locate
            Rec_Locate = ""
            For CNo = Len(RawString) To 1 Step -1

                Rec_Locate = Rec_Locate & Mid(RawString, CNo, 1)
            Next
        End If

        ' The hex string becomes a Decimal and is then assigned back to the String field, leaving
        ' decimal digits.
        Rec_Locate = CDec("&h" + Rec_Locate)
    End Sub
    ' 16進数変換 
    Private Sub ChangeHex(ByVal NumData As Double)
        Dim FigNo As Integer
        Dim FigNoM As Integer
        Dim NbPw(20) As Double
        Dim HexHen As String = "0123456789ABCDEF"

        Dim TestA As Object
        Ret_Base16 = ""

        ' Powers of 16 are built until one exceeds the value, which gives the digit count FigNoM.
        ' For example, 255 yields 1, 16 and 256, so two digits result. A value of 0 stops at 16
        ' and yields "0".
        NbPw(0) = 1
        FigNo = 0
        Do
            FigNo = FigNo + 1
            FigNoM = FigNo
            NbPw(FigNo) = NbPw(FigNo - 1) * 16
        Loop Until NbPw(FigNo) > NumData

        ' Greedy digits run from the highest power down. For example, 255 / 16 gives F, and the
        ' remainder 15 gives F, making "FF".
        For FigNo = 1 To FigNoM

            TestA = NbPw(FigNoM - FigNo)
            Ret_Base16 = Ret_Base16 + Mid(HexHen, Int(NumData / TestA) + 1, 1)

            NumData = NumData - (Int(NumData / TestA) * TestA)
        Next
    End Sub

    ''' <summary>
    ''' Shifts uppercase letters A through X up by ShiftNo, then reorders the characters. "O" puts
    ''' odd positions before even ones; any other type does the same walking backwards. The result
    ''' goes to Rec_Locate.
    ''' </summary>
    Private Sub AlphaShift(ByVal RawString As String, ByVal ShiftNo As Integer, ByVal ChType As String)


        Dim TempCT() As String = New String(30) {}
        Dim CNo As Integer = 0

        Rec_Locate = ""

        For CNo = 0 To 30
            TempCT(CNo) = ""
        Next

        For CNo = 1 To Len(RawString)
            TempCT(CNo) = Mid(RawString, CNo, 1)
            ' The upper bound 88 ("X") keeps a shift of up to 2 inside A-Z. Hex input only
            ' contains A-F, so it is unaffected.
            If Asc(TempCT(CNo)) >= 65 And Asc(TempCT(CNo)) <= 88 Then
                TempCT(CNo) = Chr(Asc(TempCT(CNo)) + ShiftNo)
            End If
        Next


        ' For example, "abcde" becomes "acebd".
        If ChType = "O" Then
            For CNo = 1 To Len(RawString)
                If CNo / 2 - Int(CNo / 2) <> 0 Then
                    TempCT(0) = TempCT(0) + TempCT(CNo)
                End If
            Next
            For CNo = 1 To Len(RawString)
                If (CNo / 2 - Int(CNo / 2)) = 0 Then
                    TempCT(0) = TempCT(0) + TempCT(CNo)
                End If
            Next
        Else
            ' For example, "abcde" becomes "ecadb".
            For CNo = Len(RawString) To 1 Step -1
                If CNo / 2 - Int(CNo / 2) <> 0 Then
                    TempCT(0) = TempCT(0) + TempCT(CNo)
                End If
            Next
            For CNo = Len(RawString) To 1 Step -1
                If CNo / 2 - Int(CNo / 2) = 0 Then
                    TempCT(0) = TempCT(0) + TempCT(CNo)
                End If
            Next
        End If
        Rec_Locate = TempCT(0)
    End Sub

    ''' <summary>
    ''' Extends the expiry from LimDate1 by the term code from CodeCheck. It re-encodes and saves
    ''' that expiry with the host name, then updates buttons and labels on the other forms.
    ''' </summary>
    Private Sub LimitdateUpdate(ByVal DateTern As Integer)


        Dim ProdTaurus As String = ""
        Dim UpdDateAfter As Date
        Dim UpdDateStr As String = ""
        Dim DateInsert As String


        ' Digits 9-16 of the decoded LimDate1 are yyyymmdd and become a date literal.
        DateInsert = "#" + Mid(LimDate1, 9, 4) + "/" + Mid(LimDate1, 13, 2) + "/" + Mid(LimDate1, 15, 2) + "#"

        Dim TestA As Date = CDate(DateInsert)

        ' An already expired date is extended from today instead, so the term is never lost to
        ' past days.
        If TestA < Today Then
            TestA = Today
        End If

        ' These term codes follow CodeCheck's letter mapping. For example, "F" gives -6, which
        ' adds six months, while other values add that many years.
        If DateTern = -1 Then

            UpdDateAfter = DateAdd(DateInterval.Year, 50, TestA)
        ElseIf DateTern = -7 Then
            UpdDateAfter = DateAdd(DateInterval.Month, 3, TestA)
        ElseIf DateTern = -6 Then
            UpdDateAfter = DateAdd(DateInterval.Month, 6, TestA)
        ElseIf DateTern = -5 Then
            UpdDateAfter = DateAdd(DateInterval.Month, 9, TestA)
        Else
            UpdDateAfter = DateAdd(DateInterval.Year, DateTern, TestA)
        End If

        ' The new record is the first eight product digits followed by yyyymmdd. This is the
        ' layout RegLoad and Load expect in LimDate1.
        ProdTaurus = Mid(ProductID1, 1, 8)

        UpdDateStr = Year(UpdDateAfter).ToString + (Microsoft.VisualBasic.Right("0" + Month(UpdDateAfter).ToString, 2) + (Microsoft.VisualBasic.Right("0" + Microsoft.VisualBasic.Day(UpdDateAfter).ToString, 2)))

        ' The "Z" prefix and shift 2 with "O" match what RegLoad undoes with ReChangeLoc(…, 2,
        ' "O").
        ChangeHex(CDbl(ProdTaurus + UpdDateStr))
        AlphaShift(Ret_Base16, 2, "O")
        SaveSetting("Valratix", "Est", "Wklt", "Z" + Rec_Locate)

        LimDate1 = "Z" + Rec_Locate

        Call HostNameGet()
        Dim Keti As String = "E"

        ' The stored host value is "X0", then "E", then the encoded host name from HostNameGet.
        SaveSetting("Valratix", "Est", "Hnst", "X0" + Keti + Ret_HostName)


        ' The flag is set to "No" here, so the "Yes" branch below is not taken on this path.
        StartPage.lblTryFlag.Text = "No"

        ' This is a string comparison of four-digit years, so a 50-year term such as 2075 shows
        ' today's date and hides the update button.
        If Mid(UpdDateStr, 1, 4) > "2045" Then
            StartPage.lblUsingPeriod.Text = Format(DateAndTime.Today, "yyyy/MM/dd")
            DataUpdate.btnPeriodUpdate.Visible = False
        Else
            StartPage.lblUsingPeriod.Text = "利用期限：" + Mid(UpdDateStr, 1, 4) + "/" + Mid(UpdDateStr, 5, 2) + "/" + Mid(UpdDateStr, 7, 2)
        End If

        If Today > CDate("#" + Mid(UpdDateStr, 1, 4) + "/" + Mid(UpdDateStr, 5, 2) + "/" + Mid(UpdDateStr, 7, 2) + "#") Then

            If StartPage.lblTryFlag.Text = "Yes" Then
                StartPage.btnCollectFiles.Enabled = False
                StartPage.btnCreateFiles.Enabled = False
                WSName.btnDataSave.Enabled = False
                WSName.lblMessage.Text = "試用期間が終了しました。"
                StartPage.lblCaution.Text = "試用期間が終了しました。"
                StartPage.lblCaution.Visible = True
            Else
                StartPage.btnCollectFiles.Enabled = False
                StartPage.btnCreateFiles.Enabled = False
                StartPage.btnPrdSelect.Enabled = False
                StartPage.btnResult.Enabled = False
                DataUpdate.btnLoadJAN.Enabled = False
                DataUpdate.btnLoadNHI.Enabled = False
                DataUpdate.btnWSName.Enabled = False
                WSName.lblMessage.Text = ""

                StartPage.lblCaution.Text = "利用期間が終了しました。"
                StartPage.lblCaution.Visible = True
            End If

        Else
            StartPage.btnCollectFiles.Enabled = True
            StartPage.btnCreateFiles.Enabled = True
            StartPage.btnPrdSelect.Enabled = True
            StartPage.btnResult.Enabled = True
            DataUpdate.btnLoadJAN.Enabled = True
            DataUpdate.btnLoadNHI.Enabled = True
            DataUpdate.btnWSName.Enabled = True
            WSName.lblMessage.Text = ""
            StartPage.lblCaution.Visible = False
            ' Within 20 days of the new expiry, the period label turns red with Popup style.
            ' Otherwise it reverts to black and Flat.
            If DateAdd(DateInterval.Day, 20, Today) >= CDate("#" + Mid(UpdDateStr, 1, 4) + "/" + Mid(UpdDateStr, 5, 2) + "/" + Mid(UpdDateStr, 7, 2) + "#") Then
                StartPage.lblUsingPeriod.ForeColor = Color.Red
                StartPage.lblUsingPeriod.FlatStyle = FlatStyle.Popup
            Else
                StartPage.lblUsingPeriod.ForeColor = Color.Black
                StartPage.lblUsingPeriod.FlatStyle = FlatStyle.Flat
            End If
        End If
    End Sub
    ''' <summary>
    ''' Encodes up to 50 characters of the DNS host name. Each character is converted to hex of its
    ''' character code plus its 1-based position, prefixed by "S", working from the last character
    ''' to the first.
    ''' </summary>
    Private Sub HostNameGet()
        'PC名取得
        Dim HstNm1 As String = Dns.GetHostName
        Dim RetAsc1() As String = New String(50) {}
        Dim Counter As Integer = 0

        For Counter = 0 To 50
            RetAsc1(Counter) = ""
        Next

        ' Characters past the fiftieth are dropped, because RetAsc1 has only slots 1-50 for
        ' characters.
        For Counter = 1 To Len(HstNm1)
            If Counter = 51 Then
                Exit For
            End If
            RetAsc1(Counter) = Mid(HstNm1, Counter, 1)

        Next

        ' Walking backwards, "AB" yields "S44S42", since "B" (66) plus 2 gives 68, which is 44 in
        ' hex, and "A" (65) plus 1 gives 66, which is 42 in hex.
        For Counter = 50 To 1 Step -1

            If RetAsc1(Counter) <> "" Then

                Call ChangeHex(Math.Abs(Asc(RetAsc1(Counter))) + Counter)
                RetAsc1(0) = RetAsc1(0) + "S" + Ret_Base16

            End If

        Next

        Ret_HostName = RetAsc1(0)
    End Sub


End Class
