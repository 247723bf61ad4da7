' Turns receipt codes plus a year-month value (NenGetu) into display text by looking them up in
' date-ranged master tables (MstCD, MstSD, MstKD, MstYD, MstTD, MstBD). GetCommentName formats a
' comment from its master name and the free-text part, selecting a format by the second and third
' characters of the code. GetSY, GetSI, GetIY and GetTO each write the lookup result into the
' shared RezeptExtra slots, starting with the code and an applicability flag. The GetMst*RecNo
' functions return "index,flag", where the flag is "1" only when the record's start/end range
' covers NenGetu. The searches rely on each master array being sorted by code, with same-code
' records adjacent and ordered by date.
Partial Module Module_Code
    ''' <summary>
    ''' Returns "text,kana,flag": the formatted comment, the master kana (empty for patterns 10 and
    ''' 90) and "1" when the chosen master record's date range covers NenGetu, else "0". An unknown
    ''' code, or a malformed pattern-31 value, gives "999999999,,0".
    ''' </summary>
    Public Function GetCommentName(ByVal RezeCode As String, ByVal CommentStr As String, ByVal NenGetu As String) As String
        Dim i As Integer

        Dim GetComment As String
        Dim TekiyouF As String

        Dim IntNenGetu As Integer

        Dim IntCCode As Integer

        ' Both conversions run before any pattern check, so RezeCode and NenGetu must be numeric
        ' strings even for patterns 10 and 90; otherwise the implicit Integer conversion throws.
        IntNenGetu = NenGetu

        IntCCode = RezeCode

        TekiyouF = "0"

        ' Patterns 10 and 90 never touch MstCD: 10 passes the text through unchanged. 90 narrows
        ' the text, resolves it through GetMstZName and strips its commas, so the result keeps
        ' exactly the three comma-separated fields.
        Select Case Mid(RezeCode, 2, 2)
            Case "10"
                Return CommentStr & ",," & "1"
            Case "90"
                Return Replace(GetMstZName(StrConv(CommentStr, vbNarrow), NenGetu), ",", "") & ",," & "1"
        End Select

        ' Linear scan. Only the first record whose CCode matches is entered, and the method always
        ' returns from inside that block.
        For i = 0 To UBound(MstCD)
            If MstCD(i).CCode = IntCCode Then
                ' The record at i covers the month, so its name is used with flag "1".
                If MstCD(i).CDateSt <= IntNenGetu And IntNenGetu <= MstCD(i).CDateEd Then
                    TekiyouF = "1"
                ElseIf IntNenGetu < MstCD(i).CDateSt Then
                    ' The month precedes this record's start, so this earliest matching record is
                    ' still used, flagged "0".
                    TekiyouF = "0"
                ElseIf MstCD(i).CDateEd < IntNenGetu Then
                    Dim TekiyouFtmp As Boolean
                    TekiyouFtmp = False
                    ' Walks forward through later records with the same code. Example: ranges
                    ' 100–199 and 200–299 with NenGetu 250: the first record has ended, i advances
                    ' to the second, 250 is in range, and the flag becomes "1". If the code
                    ' changes, or the array ends, first, i stays on the last same-code record and
                    ' the flag is "0".
                    Do Until TekiyouFtmp Or i > UBound(MstCD) - 1
                        If MstCD(i + 1).CCode = IntCCode Then
                            i = i + 1
                            If MstCD(i).CDateSt <= IntNenGetu And IntNenGetu <= MstCD(i).CDateEd Then
                                TekiyouF = "1"
                                TekiyouFtmp = True
                            End If
                        Else
                            TekiyouF = "0"
                            TekiyouFtmp = True
                        End If
                    Loop
                End If
                ' Every branch below formats from MstCD(i), which is the record the date walk
                ' stopped on.
                Select Case Mid(RezeCode, 2, 2)
                    Case "20"
                        GetComment = MstCD(i).CName
                    Case "30"
                        GetComment = MstCD(i).CName & CommentStr
                    Case "31"
                        Dim RecNo As String()
                        ' Pattern 31 needs a nine-digit numeric value, otherwise it returns the
                        ' not-found result at once.
                        If Not IsNumeric(CommentStr) Or Not Len(CommentStr) = 9 Then
                            Return "999999999" & ",," & "0"
                        Else
                            RecNo = Split(GetMstSRecNo(StrConv(CommentStr, vbNarrow), NenGetu), ",")
                            ' Only the index is checked, not the flag, so an MstSD record outside
                            ' its date range still supplies its name. When no record is found, the
                            ' raw value is shown after the separator.
                            If Not RecNo(0) = "999999999" Then
                                GetComment = MstCD(i).CName & "；" & MstSD(RecNo(0)).SName
                            Else
                                GetComment = MstCD(i).CName & "；" & CommentStr
                            End If
                        End If
                    Case "40", "41"
                        Dim TokushuFlag As Boolean
                        Dim TmpNo As Integer
                        Dim TmpInt1 As Integer
                        Dim TmpInt2 As Integer
                        Dim TmpString As String
                        TokushuFlag = False
                        TmpNo = 0
                        GetComment = MstCD(i).CName
                        ' The master name is a template with up to four (column, width) slots.
                        ' Each pass overwrites Ket characters starting at the 1-based column Col
                        ' with the next Ket characters of CommentStr.
                        Do Until TokushuFlag
                            Select Case TmpNo
                                Case 0
                                    TmpInt1 = MstCD(i).CEdiInfCol1
                                    TmpInt2 = MstCD(i).CEdiInfKet1
                                Case 1
                                    TmpInt1 = MstCD(i).CEdiInfCol2
                                    TmpInt2 = MstCD(i).CEdiInfKet2
                                Case 2
                                    TmpInt1 = MstCD(i).CEdiInfCol3
                                    TmpInt2 = MstCD(i).CEdiInfKet3
                                Case 3
                                    TmpInt1 = MstCD(i).CEdiInfCol4
                                    TmpInt2 = MstCD(i).CEdiInfKet4
                            End Select
                            ' A zero column ends the substitution, so later slots are ignored once
                            ' one slot is empty.
                            If Not TmpInt1 = 0 Then
                                If Len(CommentStr) < TmpInt2 Then CommentStr = SpaceStr(CommentStr, TmpInt2, 1)
                                If IsNumeric(Mid(CommentStr, 1, TmpInt2)) Then
                                    ' A numeric slice goes through CInt, so leading zeros are
                                    ' dropped before SpaceStr refits it to the slot width.
                                    TmpString = SpaceStr(CStr(CInt(Mid(CommentStr, 1, TmpInt2))), TmpInt2, 0)
                                Else
                                    TmpString = Mid(CommentStr, 1, TmpInt2)
                                End If
                                ' Example: CName "ABCDEFGH", Col 3, Ket 2, value "XY": "AB" & "XY"
                                ' & Mid from position 5 for 8-4 characters ("EFGH") gives
                                ' "ABXYEFGH". A column of 1 takes no prefix.
                                If TmpInt1 = 1 Then
                                    GetComment = TmpString & Mid(GetComment, TmpInt1 + TmpInt2, Len(GetComment) - (TmpInt1 + TmpInt2 - 1))
                                Else
                                    GetComment = Mid(GetComment, 1, TmpInt1 - 1) & TmpString & Mid(GetComment, TmpInt1 + TmpInt2, Len(GetComment) - (TmpInt1 + TmpInt2 - 1))
                                End If
                                ' Drops the consumed characters, so the next slot reads from the
                                ' front of what remains.
                                CommentStr = Mid(CommentStr, TmpInt2 + 1, Len(CommentStr) - TmpInt2)
                                If TmpNo = 3 Then
                                    TokushuFlag = True
                                Else
                                    TmpNo = TmpNo + 1
                                End If
                            Else
                                TokushuFlag = True
                            End If
                        Loop
                        ' The substituted name is returned in full-width characters.
                        GetComment = StrConv(GetComment, vbWide)
                    Case "42"
                        GetComment = MstCD(i).CName & "；" & CommentStr
                    Case "50"
                        CommentStr = StrConv(CommentStr, vbNarrow)
                        CommentStr = MstCD(i).CName & "；" & StrConv(Nengappi(CommentStr, 0), vbWide)
                        GetComment = Replace(CommentStr, "　０日", "")
                    Case "51"
                        GetComment = MstCD(i).CName & "；" & StrConv(Jikoku(StrConv(CommentStr, vbNarrow), 0), vbWide)
                    Case "52"
                        ' The numeric value passes through CInt, which removes leading zeros, and
                        ' is then refit with SpaceStr to the original length before 分 is appended.
                        ' A non-numeric value makes CInt throw.
                        GetComment = MstCD(i).CName & "；" & StrConv(SpaceStr(CStr(CInt(StrConv(CommentStr, vbNarrow))), Len(CommentStr), 0, True), vbWide) & "分"
                    Case "53"
                        CommentStr = StrConv(Trim(CommentStr), vbNarrow)
                        ' Example "051430": the first two digits "05" become 5, are refit to two
                        ' characters and followed by 日, then "1430" is formatted by Jikoku. Other
                        ' input keeps its first two characters as they are.
                        If Len(CommentStr) = 6 And IsNumeric(CommentStr) Then
                            GetComment = MstCD(i).CName & "；" & StrConv(SpaceStr(CStr(CInt(Mid(CommentStr, 1, 2))), 2, 0) & "日" & Jikoku(Mid(CommentStr, 3, 4), 0), vbWide)
                        Else
                            GetComment = MstCD(i).CName & "；" & StrConv(SpaceStr(Mid(CommentStr, 1, 2), 2, 0) & "日" & Jikoku(Mid(CommentStr, 3, 4), 0), vbWide)
                        End If
                    Case "80"
                        Dim TmpCommentStr As String
                        Dim TmpCommentStr2 As String
                        TmpCommentStr = StrConv(CommentStr, vbNarrow)
                        ' The first seven narrow characters are the date. If they aren't numeric,
                        ' they are shown inside a 年月日誤り marker instead.
                        If Len(TmpCommentStr) >= 7 And IsNumeric(Mid(TmpCommentStr, 1, 7)) Then
                            TmpCommentStr = MstCD(i).CName & "；" & StrConv(Nengappi(Mid(TmpCommentStr, 1, 7), 0), vbWide)
                        Else
                            TmpCommentStr = MstCD(i).CName & "；年月日誤り（" & StrConv(Mid(TmpCommentStr, 1, 7), vbWide) & "）"
                        End If
                        ' Characters 8–15 hold the test value. Its length is measured on the
                        ' unconverted CommentStr.
                        If Len(CommentStr) >= 8 And Len(CommentStr) <= 15 Then
                            TmpCommentStr2 = Mid(StrConv(CommentStr, vbWide), 8, 8)
                            If Not Len(TmpCommentStr2) < 1 Then
                                ' Strips leading full-width zeros, then restores one before a
                                ' leading point. Example: "０００．５" becomes "．５" and then "０．５";
                                ' "００１２" becomes "１２".
                                Do While Len(TmpCommentStr2) >= 1 And Mid(TmpCommentStr2, 1, 1) = "０"
                                    TmpCommentStr2 = Mid(TmpCommentStr2, 2, Len(TmpCommentStr2) - 1)
                                Loop
                                If Mid(TmpCommentStr2, 1, 1) = "．" Then TmpCommentStr2 = "０" & TmpCommentStr2
                            End If
                        ElseIf Len(CommentStr) >= 16 Then
                            ' Sixteen or more characters is too long for the value field, so
                            ' everything from position 8 is shown wrapped in an error marker.
                            ' Fewer than eight characters gives the 要確認 marker.
                            TmpCommentStr2 = "誤り（" & Mid(StrConv(CommentStr, vbWide), 8, Len(CommentStr) - 7) & "）"
                        Else
                            TmpCommentStr2 = "誤り（要確認）"
                        End If
                        TmpCommentStr2 = TmpCommentStr & "　検査値：" & TmpCommentStr2
                        GetComment = Replace(TmpCommentStr2, "　０日", "")
                    Case Else
                        GetComment = "未対応：" & MstCD(i).CName & "：" & CommentStr
                End Select
                ' Fields are joined with commas, so callers split on ","; a comma inside CName or
                ' the comment would shift the fields.
                Return GetComment & "," & MstCD(i).CNameKana & "," & TekiyouF
            End If
        Next
        ' No MstCD record carries this code.
        Return "999999999,," & "0"
    End Function
    ''' <summary>
    ''' Fills RezeptExtra slots 1–7 from the MstBD record found by GetMstBRecNo, with an optional
    ''' modifier looked up through GetMstZName.
    ''' </summary>
    Private Sub GetSY(ByVal RezeCode As String, ByVal SyusyokuCode As String, ByVal NenGetu As String, ByVal RecNo As Integer)
        Dim TmpSyusyokuName As String
        Dim TmpSyusyokuNameKana As String
        Dim strtmp1 As String()
        Dim strtmp2 As String()
        Dim TmpRecNo As Integer

        ' strtmp1 holds "index,flag"; the flag goes straight into slot 2.
        strtmp1 = Split(GetMstBRecNo(RezeCode, NenGetu), ",")
        TmpRecNo = strtmp1(0)
        TmpSyusyokuName = ""
        TmpSyusyokuNameKana = ""

        ' With a modifier code, its first field is placed before the master name and its second
        ' field after it in slot 3.
        If Not SyusyokuCode = "" Then
            strtmp2 = Split(GetMstZName(SyusyokuCode, NenGetu), ",")
            TmpSyusyokuName = strtmp2(0)
            TmpSyusyokuNameKana = strtmp2(1)
        End If

        RezeptExtra(1) = RezeCode
        RezeptExtra(2) = strtmp1(1)

        ' The not-found index tested here is 9999999. When it matches, only slots 3 and 4 get
        ' placeholders, and slots 5–7 are not written.
        If Not TmpRecNo = 9999999 Then
            RezeptExtra(3) = TmpSyusyokuName & MstBD(TmpRecNo).BName & TmpSyusyokuNameKana
            RezeptExtra(4) = MstBD(TmpRecNo).BNameKana
            RezeptExtra(5) = MstBD(TmpRecNo).BNameRyaku
            RezeptExtra(6) = MstBD(TmpRecNo).BICD10A
            RezeptExtra(7) = MstBD(TmpRecNo).BICD10B
        Else
            RezeptExtra(3) = "【コード不明のため表示できません】"
            RezeptExtra(4) = "ｺｰﾄﾞﾌﾒｲ"
        End If
    End Sub
    ''' <summary>
    ''' Fills RezeptExtra slots 1–14 from MstSD, falling back to MstKD when MstSD has no record for
    ''' the code.
    ''' </summary>
    Private Sub GetSI(ByVal RezeCode As String, ByVal NenGetu As String, ByVal RecNo As Integer)
        Dim strtmp1 As String()
        Dim strtmp2 As String()
        Dim TmpRecNo As Integer

        strtmp1 = Split(GetMstSRecNo(RezeCode, NenGetu), ",")
        TmpRecNo = strtmp1(0)

        RezeptExtra(1) = RezeCode
        RezeptExtra(2) = strtmp1(1)

        ' A found index is used whether or not its flag is "1", so an out-of-range record still
        ' supplies every field.
        If Not TmpRecNo = 999999999 Then
            RezeptExtra(3) = MstSD(TmpRecNo).SName
            RezeptExtra(4) = MstSD(TmpRecNo).SNameKana
            RezeptExtra(5) = MstSD(TmpRecNo).SKikakuName
            RezeptExtra(6) = MstSD(TmpRecNo).SSyukeiG
            RezeptExtra(7) = MstSD(TmpRecNo).SSyukeiN
            RezeptExtra(8) = MstSD(TmpRecNo).STen
            RezeptExtra(9) = MstSD(TmpRecNo).STenSikibetu
            RezeptExtra(10) = MstSD(TmpRecNo).SCodeNo
            RezeptExtra(11) = MstSD(TmpRecNo).SKubunNo
            RezeptExtra(12) = MstSD(TmpRecNo).SKizamiSikibetu
            RezeptExtra(13) = MstSD(TmpRecNo).SNyuinKihonKasanKubun
            RezeptExtra(14) = MstSD(TmpRecNo).SHoukatuKensa
        Else
            ' The fallback is reached only when the code is absent from MstSD entirely, not merely
            ' out of date range.
            strtmp2 = Split(GetMstKRecNo(RezeCode, NenGetu), ",")
            TmpRecNo = strtmp2(0)
            If Not TmpRecNo = 999999999 Then
                ' Slot 2 is overwritten with MstKD's flag. If neither table has the code, slot 2
                ' keeps MstSD's "0".
                RezeptExtra(2) = strtmp2(1)
                RezeptExtra(3) = MstKD(TmpRecNo).KName
                RezeptExtra(4) = MstKD(TmpRecNo).KNameKana
                RezeptExtra(5) = MstKD(TmpRecNo).KKikakuName
                RezeptExtra(6) = MstKD(TmpRecNo).KSyukeiG
                RezeptExtra(7) = MstKD(TmpRecNo).KSyukeiN
                RezeptExtra(8) = MstKD(TmpRecNo).KTen
                RezeptExtra(9) = MstKD(TmpRecNo).KTenSikibetu
                RezeptExtra(10) = MstKD(TmpRecNo).KCodeNo
                RezeptExtra(11) = MstKD(TmpRecNo).KKubunNo
                RezeptExtra(12) = MstKD(TmpRecNo).KKizamiSikibetu
                RezeptExtra(13) = MstKD(TmpRecNo).KNyuinKihonKasanKubun
                RezeptExtra(14) = MstKD(TmpRecNo).KHoukatuKensa
            Else
                RezeptExtra(3) = "【コード不明のため表示できません】"
                RezeptExtra(4) = "ｺｰﾄﾞﾌﾒｲ"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as GetSI for MstYD, writing slots 1–7, with placeholders in slots 3 and 4 when
    ''' the code is not found.
    ''' </summary>
    Private Sub GetIY(ByVal RezeCode As String, ByVal NenGetu As String, ByVal RecNo As Integer)
        Dim strtmp1 As String()
        Dim TmpRecNo As Integer

        strtmp1 = Split(GetMstYRecNo(RezeCode, NenGetu), ",")
        TmpRecNo = strtmp1(0)
        RezeptExtra(1) = RezeCode
        RezeptExtra(2) = strtmp1(1)
        If Not TmpRecNo = 999999999 Then
            RezeptExtra(3) = MstYD(TmpRecNo).YName
            RezeptExtra(4) = MstYD(TmpRecNo).YNameKana
            RezeptExtra(5) = MstYD(TmpRecNo).YTanni
            RezeptExtra(6) = MstYD(TmpRecNo).YKin
            RezeptExtra(7) = MstYD(TmpRecNo).YKinSyu
        Else
            RezeptExtra(3) = "【コード不明のため表示できません】"
            RezeptExtra(4) = "ｺｰﾄﾞﾌﾒｲ"
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for MstTD, writing slots 1–8.
    ''' </summary>
    Private Sub GetTO(ByVal RezeCode As String, ByVal NenGetu As String, ByVal RecNo As Integer)
        Dim strtmp1 As String()
        Dim TmpRecNo As Integer

        strtmp1 = Split(GetMstTRecNo(RezeCode, NenGetu), ",")
        TmpRecNo = strtmp1(0)
        RezeptExtra(1) = RezeCode
        RezeptExtra(2) = strtmp1(1)
        If Not TmpRecNo = 999999999 Then
            RezeptExtra(3) = MstTD(TmpRecNo).TName
            RezeptExtra(4) = MstTD(TmpRecNo).TNameKana
            RezeptExtra(5) = MstTD(TmpRecNo).TTanni
            RezeptExtra(6) = MstTD(TmpRecNo).TKin
            RezeptExtra(7) = MstTD(TmpRecNo).TKinSyu
            RezeptExtra(8) = MstTD(TmpRecNo).TKokujiNo
        Else
            RezeptExtra(3) = "【コード不明のため表示できません】"
            RezeptExtra(4) = "ｺｰﾄﾞﾌﾒｲ"
        End If
    End Sub
    ''' <summary>
    ''' Binary search of MstSD by SCode, returning "index,flag". When the code exists but no record
    ''' covers NenGetu, the index still names a same-code record, with flag "0".
    ''' </summary>
    Public Function GetMstSRecNo(ByVal RezeCode As String, ByVal NenGetu As String) As String
        Dim left As Integer
        Dim right As Integer
        Dim middle As Integer

        Dim IntNenGetu As Integer

        ' A non-numeric code returns the not-found pair here instead of throwing on conversion.
        If Not IsNumeric(RezeCode) Then Return "999999999" & "," & "0"
        Dim IntSCode As Integer
        IntSCode = RezeCode
        IntNenGetu = NenGetu
        left = 0
        right = UBound(MstSD)

        Do Until left > right
            ' "/" yields a Double, and assigning it to Integer rounds to even. Example: (0+3)/2 =
            ' 1.5 becomes 2, and (0+1)/2 = 0.5 becomes 0. Both stay within left..right, so the
            ' range still shrinks each pass.
            middle = (left + right) / 2
            If MstSD(middle).SCode = IntSCode Then
                ' The middle record covers the month.
                If MstSD(middle).SDateSt <= IntNenGetu And IntNenGetu <= MstSD(middle).SDateEd Then
                    Return middle & "," & "1"
                ElseIf IntNenGetu < MstSD(middle).SDateSt Then
                    If middle = 0 Then
                        Return middle & "," & "0"
                    Else
                        ' The month precedes this record, so earlier same-code records are
                        ' checked. If none covers it, the earliest same-code index is returned
                        ' with "0".
                        Do Until middle < 1
                            If MstSD(middle - 1).SCode = IntSCode Then
                                middle = middle - 1
                                If MstSD(middle).SDateSt <= IntNenGetu And IntNenGetu <= MstSD(middle).SDateEd Then
                                    Return middle & "," & "1"
                                End If
                            Else
                                Return middle & "," & "0"
                            End If
                        Loop
                        Return middle & "," & "0"
                    End If
                ElseIf IntNenGetu > MstSD(middle).SDateSt Then
                    If middle = UBound(MstSD) Then
                        Return middle & "," & "0"
                    Else
                        ' The month is past this record's range, so later same-code records are
                        ' checked. If none covers it, the last same-code index is returned with
                        ' "0".
                        Do Until middle > UBound(MstSD) - 1
                            If MstSD(middle + 1).SCode = IntSCode Then
                                middle = middle + 1
                                If MstSD(middle).SDateSt <= IntNenGetu And IntNenGetu <= MstSD(middle).SDateEd Then
                                    Return middle & "," & "1"
                                End If
                            Else
                                Return middle & "," & "0"
                            End If
                        Loop
                        Return middle & "," & "0"
                    End If
                End If
            ElseIf MstSD(middle).SCode < IntSCode Then
                ' The array must be sorted ascending by SCode for these moves to find the code.
                left = middle + 1
            Else
                right = middle - 1
            End If
        Loop
        ' The search range emptied without a code match.
        Return "999999999" & "," & "0"
    End Function
    ''' <summary>
    ''' Same search as GetMstSRecNo over MstKD, returning "index,flag" with the same forward and
    ''' backward walks for the date range.
    ''' </summary>
    Public Function GetMstKRecNo(ByVal RezeCode As String, ByVal NenGetu As String) As String
        Dim left As Integer
        Dim right As Integer
        Dim middle As Integer

        Dim IntNenGetu As Integer

        Dim IntKCode As Integer
        ' There is no numeric check here, so a non-numeric RezeCode throws on this conversion.
        IntKCode = RezeCode
        IntNenGetu = NenGetu
        left = 0
        right = UBound(MstKD)

        Do Until left > right
            middle = (left + right) / 2
            If MstKD(middle).KCode = IntKCode Then
                If MstKD(middle).KDateSt <= IntNenGetu And IntNenGetu <= MstKD(middle).KDateEd Then
                    Return middle & "," & "1"
                ElseIf IntNenGetu < MstKD(middle).KDateSt Then
                    If middle = 0 Then
                        Return middle & "," & "0"
                    Else
                        Do Until middle < 1
                            If MstKD(middle - 1).KCode = IntKCode Then
                                middle = middle - 1
                                If MstKD(middle).KDateSt <= IntNenGetu And IntNenGetu <= MstKD(middle).KDateEd Then
                                    Return middle & "," & "1"
                                End If
                            Else
                                Return middle & "," & "0"
                            End If
                        Loop
                        Return middle & "," & "0"
                    End If
                ElseIf IntNenGetu > MstKD(middle).KDateSt Then
                    If middle = UBound(MstKD) Then
                        Return middle & "," & "0"
                    Else
                        Do Until middle > UBound(MstKD) - 1
                            If MstKD(middle + 1).KCode = IntKCode Then
                                middle = middle + 1
                                If MstKD(middle).KDateSt <= IntNenGetu And IntNenGetu <= MstKD(middle).KDateEd Then
                                    Return middle & "," & "1"
                                End If
                            Else
                                Return middle & "," & "0"
                            End If
                        Loop
                        Return middle & "," & "0"
                    End If
                End If
            ElseIf MstKD(middle).KCode < IntKCode Then
                left = middle + 1
            Else
                right = middle - 1
            End If
        Loop
        Return "999999999" & "," & "0"
    End Function
    ''' <summary>
    ''' Same search over MstYD. The conversion below likewise throws on a non-numeric code.
    ''' </summary>
    Public Function GetMstYRecNo(ByVal RezeCode As String, ByVal NenGetu As String) As String
        Dim left As Integer
        Dim right As Integer
        Dim middle As Integer

        Dim IntNenGetu As Integer

        Dim IntYCode As Integer
        IntYCode = RezeCode
        IntNenGetu = NenGetu
        left = 0
        right = UBound(MstYD)

        Do Until left > right
            middle = (left + right) / 2
            If MstYD(middle).YCode = IntYCode Then
                If MstYD(middle).YDateSt <= IntNenGetu And IntNenGetu <= MstYD(middle).YDateEd Then
                    Return middle & "," & "1"
                ElseIf IntNenGetu < MstYD(middle).YDateSt Then
                    If middle = 0 Then
                        Return middle & "," & "0"
                    Else
                        Do Until middle < 1
                            If MstYD(middle - 1).YCode = IntYCode Then
                                middle = middle - 1
                                If MstYD(middle).YDateSt <= IntNenGetu And IntNenGetu <= MstYD(middle).YDateEd Then
                                    Return middle & "," & "1"
                                End If
                            Else
                                Return middle & "," & "0"
                            End If
                        Loop
                        Return middle & "," & "0"
                    End If
                ElseIf IntNenGetu > MstYD(middle).YDateSt Then
                    If middle = UBound(MstYD) Then
                        Return middle & "," & "0"
                    Else
                        Do Until middle > UBound(MstYD) - 1
                            If MstYD(middle + 1).YCode = IntYCode Then
                                middle = middle + 1
                                If MstYD(middle).YDateSt <= IntNenGetu And IntNenGetu <= MstYD(middle).YDateEd Then
                                    Return middle & "," & "1"
                                End If
                            Else
                                Return middle & "," & "0"
                            End If
                        Loop
                        Return middle & "," & "0"
                    End If
                End If
            ElseIf MstYD(middle).YCode < IntYCode Then
                left = middle + 1
            Else
                right = middle - 1
            End If
        Loop
        Return "999999999" & "," & "0"
    End Function
End Module
