Option Strict Off
Option Explicit On
Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs each check code configured in SateiHenreiCheckCode against the displayed claim. Several
    ''' checks also pool the other claims of the same treatment month listed in lsvRezeptReference.
    ''' Record rows come from RezeptData, and their master fields come from RezeptContents at the
    ''' same index. The cell colours of GDay and NDay decide which days count. Findings are appended
    ''' to lsvSateiHenreiList through SateiHenreiListup. After all entries, the toolbar colour and
    ''' the column widths are updated.
    ''' </summary>
    Private Sub SateiHenreiCheckProcess()
        Dim i, j As Integer
        Dim CR As System.Drawing.Color
        Dim CG As System.Drawing.Color
        Dim CY As System.Drawing.Color
        ' JYUNNYU has several meanings: the treatment year-month key while the ranges are built, a
        ' 0-based day index in SY000001, and a diagnosis count in SY000005.
        Dim JYUNNYU As Integer
        ' WORLD holds a record type, and WORLD1 the treatment month as yyyy/MM. WORLD2 is reused
        ' per check as a yyyyMM key, a first-visit date, a cutoff month or a day list for a
        ' message.
        Dim WORLD, WORLD1, WORLD2 As String
        Dim SateiHenreiCheck() As String
        Dim HCRecNoS As Integer
        Dim HCRecNoE As Integer
        Dim DispRecNoS, DispRecNoE As Integer
        Dim HCNo As Integer
        Dim HCNo2 As Integer
        Dim HCNo3 As Integer
        Dim HCRow As Integer
        Dim HCCount, HCCount2, HCCount3 As Integer
        Dim HCDay() As Integer
        ' HCDay2 holds per-day counts for each group, HCDay3 the month total of the same group,
        ' and HCFlg whether the group appeared in the displayed claim. All three grow together, so
        ' one group index serves them all.
        Dim HCDay2(,) As Integer
        Dim HCDay3() As Integer
        Dim HCFlg() As Integer
        Dim HCCodeS() As String
        Dim HCNameS() As String
        Dim HCLimit As Integer
        Dim HCTotal As Integer
        Dim SIName As String
        Dim SIBunrui As String
        Dim OptFlg, OptFlg1, OptFlg2, OptFlg3, OptFlg4, OptFlg5 As Boolean
        Dim KIZON As Boolean
        Dim HCDayCnt As Integer
        Dim Moji2 As String
        ' Each array gets 31 slots, one for each possible day of the month.
        Dim ShoshinNG() As Boolean
        Dim ShoshinOK() As Boolean
        Dim SIDate As String
        Dim TempArray(), TempArray2(), TempArray3(), OptArray() As String
        Dim HCCode2() As Integer
        Dim KojNOO As Integer
        Dim KojNOC As Integer
        Dim FutanNo() As String
        Dim Jyukyu() As String
        Dim FutanAry(), JyukyuAry(), ForChart() As Integer
        Dim WK_String As String
        Dim HCWork As String
        ' HCWork3 is reused: it keeps the list size before a SI600001 finding and holds the day
        ' part in comment pattern 53, where HCWork4 and HCWork5 hold the hour and minute. HCWork7
        ' is the length of a month.
        Dim HCWork3, HCWork4, HCWork5, HCWork7 As Integer
        Dim base_Str As String
        Dim base_Val As Boolean
        ' ErrKind 0 means no finding. In the comment patterns, 1 marks a format error, 2 a date
        ' value error and 3, in pattern 53 only, a time error. Pattern 80 uses 1 for both of its
        ' errors.
        Dim ErrKind As Integer
        Dim TimeOK As Boolean
        ' Each string collects the billed day numbers of one kind of row for SI200001 as a
        ' comma-wrapped list, so a day test is one InStr call.
        Dim SyohousenDay, SyohouDay, TyouzaiDay, YakuzaiDay, KensaYakuDay, TyoukiDay, YakujyouDay As String
        Dim NyuinTyouki, GairaiTyouki, DataFlg As Boolean
        ' ErrDay1 to ErrDay5 gather the days reported by SI200001 rules 1 to 5, joined by "･".
        Dim ErrDay1, ErrDay2, ErrDay3, ErrDay4, ErrDay5 As String
        Dim KensaDay() As String
        Dim MaruCnt() As Integer
        Dim KensaDate, KensaVal As String
        ' SeikyuKbn starts at 0 and is set only by the markers in the selected reference row in
        ' OT000001.
        Dim SeikyuKbn As Integer
        Dim SelText, ErrMsg, ErrInfo As String
        Dim SelAry(), RefAry() As String
        Dim MatchFlg As Boolean
        ' NyuinDay collects accepted yyyyMMdd keys, each followed by a comma, for SIH00001 and
        ' SIH00002. GaWork keeps field 3 of the last GA record.
        Dim NyuinDay, GaWork As String
        Dim DateWork As Date
        ' KaName is the name part of a SIHKA001 rule. IncWord and ExcWord rebuild its included and
        ' excluded words for the message, and DayList holds the reported days.
        Dim KaName, IncWord, ExcWord, DayList As String

        ' Nothing runs while inf_Update_Stop is set or when no check codes are configured.
        If inf_Update_Stop = True Then Exit Sub
        If SateiHenreiCheckCode = "" Then Exit Sub
        ' Codes are separated by commas. The first eight characters of each entry select the
        ' check, and "･"-separated options may follow.
        SateiHenreiCheck = Split(SateiHenreiCheckCode, ",")

        ' CY is the colour given to each finding below.
        CR = System.Drawing.Color.LightCoral
        CG = System.Drawing.Color.LightBlue
        CY = System.Drawing.Color.PaleGoldenrod

        ' The displayed claim spans from its own start record to the record before the next
        ' claim's start. The last claim ends at UBound(RezeptData) - 1, so the final element of
        ' RezeptData is never scanned.
        HCRecNoS = RInfo(RezeptDispNo - 1).RIRezeptDataRecNo
        ' The end is one record before the next claim's start. Example: when the next claim starts
        ' at record 120, the range ends at 119.
        If UBound(RInfo) > RezeptDispNo Then
            HCRecNoE = RInfo(RezeptDispNo).RIRezeptDataRecNo - 1
        Else
            HCRecNoE = UBound(RezeptData) - 1
        End If
        ' The displayed range is saved here because the pooling checks overwrite HCRecNoS and
        ' HCRecNoE with a sibling claim's range.
        DispRecNoS = HCRecNoS
        DispRecNoE = HCRecNoE

        ' There is one slot per row of the reference list. FutanAry holds the start record and
        ' JyukyuAry the end record of each claim; an end of 0 marks a claim to skip.
        ReDim FutanAry(lsvRezeptReference.Items.Count - 1) '単月複数レセプトの可能性対応
        ReDim JyukyuAry(lsvRezeptReference.Items.Count - 1) '単月複数レセプトの可能性対応
        ReDim ForChart(lsvRezeptReference.Items.Count - 1)

        ' Here JYUNNYU is only the year-month key compared with each row's claim.
        JYUNNYU = RInfo(RezeptDispNo - 1).RISinryoDate
        '月内の同じ診療年月のレセプト対応
        If lsvRezeptReference.Items.Count > 1 Then '単月複数レセプトの可能性対応
            For j = 0 To lsvRezeptReference.Items.Count - 1 '単月複数レセプトの可能性対応
                ' SubItem 11 holds the 1-based position of the claim in RInfo.
                ForChart(j) = CInt(lsvRezeptReference.Items(j).SubItems(11).Text) - 1
                ' Only claims with the same treatment year-month as the displayed claim get a
                ' range. The others keep an end of 0, and the multi-claim loops skip them.
                If JYUNNYU = RInfo(ForChart(j)).RISinryoDate Then
                    ' A same-month claim's range runs from its own start record to one before the
                    ' start of the next RInfo entry, as for the displayed claim.
                    FutanAry(j) = RInfo(ForChart(j)).RIRezeptDataRecNo
                    If UBound(RInfo) > ForChart(j) + 1 Then
                        JyukyuAry(j) = RInfo(ForChart(j) + 1).RIRezeptDataRecNo - 1
                    Else
                        JyukyuAry(j) = UBound(RezeptData) - 1
                    End If
                Else
                    JyukyuAry(j) = 0
                End If
            Next j
        Else
            ' With a single row only the displayed claim is scanned, and ForChart points at
            ' the displayed claim.
            FutanAry(0) = HCRecNoS
            JyukyuAry(0) = HCRecNoE
            ForChart(0) = RezeptDispNo - 1
        End If

        ' WORLD1 is the treatment year-month in Western form "yyyy/MM". Later code splits it on
        ' "/", reads the year from characters 1 to 4 and the month from characters 6 and 7, and
        ' removes "/" to get yyyyMM.
        WORLD1 = WarekiToSeireki(CStr(RInfo(RezeptDispNo - 1).RISinryoDate))
        ' Entries run in their configured order, so findings appear in that order. The SI pairs
        ' below blank later entries of this same array, and the loop passes over those.
        For i = 0 To UBound(SateiHenreiCheck)
            HCRecNoS = DispRecNoS
            HCRecNoE = DispRecNoE
            ' Every check adds a finding through SateiHenreiListup and then colors the newest list
            ' item. The helper must therefore append exactly one item at the end of the list per
            ' call.
            Select Case Mid(SateiHenreiCheck(i), 1, 8)
                Case "HO000001"
                    WK_String = Trim(RInfo(RezeptDispNo - 1).RSHokenjya)
                    ' An empty insurer number skips the whole check, including the card-number
                    ' test.
                    If WK_String = "" Then
                    Else
                        ' OptFlg starts True, so only a DigitCheck result can trigger the "may be
                        ' wrong" message.
                        OptFlg = True
                        ' When RISeikyuKikan is 1 the number must have 8 characters; otherwise 6
                        ' or 8 are accepted. DigitCheck runs only on a number of valid length.
                        ' OptFlg stays True on a length error, so no second message is added.
                        If RInfo(RezeptDispNo - 1).RISeikyuKikan = 1 Then
                            ' For an 8-character number, the DigitCheck result decides whether the
                            ' second message is added.
                            If Len(WK_String) = 8 Then
                                OptFlg = DigitCheck(WK_String)
                            Else
                                Call SateiHenreiListup("ﾁｪｯｸ", "保険", SateiHenreiCheck(i), _
                            "保険情報の誤り", _
                            "保険者番号「" & WK_String & "」の桁数が違います", "")
                                lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                            End If
                        Else
                            ' Example: a 7-character number is reported for its length, and a
                            ' 6-character one goes to DigitCheck.
                            If Len(WK_String) <> 6 And Len(WK_String) <> 8 Then
                                Call SateiHenreiListup("ﾁｪｯｸ", "保険", SateiHenreiCheck(i), _
                            "保険情報の誤り", _
                            "保険者番号「" & WK_String & "」の桁数が違います", "")
                                lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                            Else
                                OptFlg = DigitCheck(WK_String)
                            End If
                        End If
                        If OptFlg = False Then
                            Call SateiHenreiListup("ﾁｪｯｸ", "保険", SateiHenreiCheck(i), _
                        "保険情報の誤り", _
                        "保険者番号「" & WK_String & "」が違う可能性があります", "")
                            lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                        End If
                        ' The insurance card number is only tested for being blank after trimming.
                        WK_String = Trim(RInfo(RezeptDispNo - 1).RSHBango)
                        If WK_String = "" Then
                            Call SateiHenreiListup("ﾁｪｯｸ", "保険", SateiHenreiCheck(i), _
                        "保険情報の誤り", _
                        "保険証の番号がありません", "")
                            lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                        End If
                    End If
                Case "HO000002"
                    ' Several public-funding numbers are joined by "･" in one field, and the
                    ' recipient numbers line up with them by position.
                    FutanNo = Split(Trim(RInfo(RezeptDispNo - 1).RSKHutanjya), "･")
                    Jyukyu = Split(Trim(RInfo(RezeptDispNo - 1).RSKJyukyuNo), "･")
                    ' When the first funding number is blank, neither list is checked.
                    If Trim(FutanNo(0)) <> "" Then
                        ' The loop follows the funding list, so recipient numbers beyond its
                        ' length are never examined. Example: two funding numbers with one
                        ' recipient number report the second funding number as missing its
                        ' recipient.
                        For j = 0 To UBound(FutanNo)

                            ' A funding number must have 8 characters and pass DigitCheck.
                            If Len(FutanNo(j)) <> 8 Then
                                Call SateiHenreiListup("ﾁｪｯｸ", "公費", SateiHenreiCheck(i), _
                           "公費情報の誤り", _
                           "公費負担者番号「" & FutanNo(j) & "」の桁数が違います", "")
                                lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                            Else
                                ' A length error and a DigitCheck failure exclude each other, so
                                ' each funding number adds at most one message from this part.
                                OptFlg = DigitCheck(FutanNo(j))
                                If OptFlg = False Then
                                    Call SateiHenreiListup("ﾁｪｯｸ", "公費", SateiHenreiCheck(i), _
                                  "公費情報の誤り", _
                                  "公費負担者番号「" & FutanNo(j) & "」が違う可能性があります", "")
                                    lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                    OptFlg = True
                                End If
                            End If

                            ' A funding number with no recipient number at the same position is
                            ' reported as missing.
                            If j > UBound(Jyukyu) Then
                                Call SateiHenreiListup("ﾁｪｯｸ", "公費", SateiHenreiCheck(i), _
                                  "公費情報の誤り", _
                                  "公費受給者番号がありません", "")
                                lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                            Else
                                ' An empty slot between separators counts as missing, the same as
                                ' a list that is too short.
                                If Len(Jyukyu(j)) = 0 Then
                                    Call SateiHenreiListup("ﾁｪｯｸ", "公費", SateiHenreiCheck(i), _
                                  "公費情報の誤り", _
                                  "公費受給者番号がありません", "")
                                    lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                Else
                                    ' A recipient number must have 7 characters, must not be all
                                    ' zeros and must pass DigitCheck. The message names the
                                    ' funding number it belongs to.
                                    If Len(Jyukyu(j)) <> 7 Then
                                        Call SateiHenreiListup("ﾁｪｯｸ", "公費", SateiHenreiCheck(i), _
                                                  "公費情報の誤り", _
                                                  "公費受給者番号「" & Jyukyu(j) & "」の桁数が違います", "")
                                        lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                    Else
                                        If Jyukyu(j) = "0000000" Then
                                            Call SateiHenreiListup("ﾁｪｯｸ", "公費", SateiHenreiCheck(i), _
                                                                      "公費情報の誤り", _
                                                                      "公費受給者番号「" & Jyukyu(j) & "」が正しくありません", "")
                                            lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                        Else
                                            ' DigitCheck runs only on a 7-character recipient
                                            ' number that is not all zeros.
                                            OptFlg = DigitCheck(Jyukyu(j))
                                            If OptFlg = False Then
                                                Call SateiHenreiListup("ﾁｪｯｸ", "公費", SateiHenreiCheck(i), _
                                                                        "公費情報の誤り", _
                                                                         "公費受給者番号「" & Jyukyu(j) & "」が違う可能性があります（公費負担者番号「" & FutanNo(j) & "」）", "")
                                                lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                                OptFlg = True
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Next j
                    End If
                Case "HO000003"
                    FutanNo = Split(Trim(RInfo(RezeptDispNo - 1).RSKHutanjya), "･")
                    ' The order check needs at least two funding numbers.
                    If Trim(FutanNo(0)) <> "" And UBound(FutanNo) >= 1 Then
                        ' For each KO record of a claim in order, HCCode2 holds the 1-based
                        ' position in KOJNo of the first two characters of field 1, or 0 when they
                        ' are not listed. It has room for five KO records and is cleared at each
                        ' RE.
                        ReDim HCCode2(4)
                        ' Only the displayed claim's own records are scanned.
                        For HCNo = HCRecNoS To HCRecNoE
                            WORLD = Mid(RezeptData(HCNo), 1, 2)
                            Select Case WORLD
                                Case "RE"
                                    ' Each RE starts a new claim, so the ranks and the KO position
                                    ' restart.
                                    ReDim HCCode2(4)
                                    KojNOO = 0
                                Case "KO"
                                    TempArray = Split(RezeptData(HCNo), ",")
                                    ' Field 1 of a KO record is its funding number, and only its
                                    ' first two characters are compared.
                                    HCWork = Mid(TempArray(1), 1, 2)
                                    ' When the prefix appears more than once in KOJNo, the last
                                    ' match wins.
                                    For KojNOC = 0 To UBound(KOJNo)
                                        ' The prefix is compared with whole KOJNo entries, so only
                                        ' two-character entries can match.
                                        If HCWork = KOJNo(KojNOC) Then
                                            HCCode2(KojNOO) = KojNOC + 1
                                        End If
                                    Next KojNOC
                                    ' The first KO record after an RE has no record before it, so
                                    ' it is not reported.
                                    If KojNOO >= 1 Then
                                        ' KOJNo order is the expected order. A listed KO record is
                                        ' reported when the record before it ranks later in KOJNo
                                        ' or is not listed. Example: ranks 3 then 1 are reported,
                                        ' while 1 then 3 are not.
                                        If (HCCode2(KojNOO - 1) > HCCode2(KojNOO) Or HCCode2(KojNOO - 1) = 0) And HCCode2(KojNOO) >= 1 Then
                                            Call SateiHenreiListup("ﾁｪｯｸ", "公費", SateiHenreiCheck(i), _
                                           "公費情報の誤り", _
                                           "公費負担者番号「" & TempArray(1) & "」の法別優先順位が違う可能性があります", "")
                                            lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                        End If
                                    End If
                                    ' The position advances for every KO record, so an unlisted
                                    ' one still takes a position, with rank 0.
                                    KojNOO += 1
                            End Select
                        Next HCNo
                    End If
                Case "SY000001"
                    For HCNo = HCRecNoS To HCRecNoE
                        ' Only SY records of the displayed claim are examined.
                        If Mid(RezeptData(HCNo), 1, 2) = "SY" Then
                            TempArray = Split(RezeptData(HCNo), ",")
                            ' The SY start date (field 2, yyyyMMdd) is converted by SEItoWA. Its
                            ' first five characters are compared with RISinryoDate, and characters
                            ' 6 and 7 give the day.
                            SIDate = SEItoWA(TempArray(2))
                            ' Diagnoses that started in another month are skipped.
                            If RInfo(RezeptDispNo - 1).RISinryoDate = CInt(Mid(SIDate, 1, 5)) Then
                                ' JYUNNYU becomes a 0-based day index. Example: day characters
                                ' "05" give index 4, so GDay(4) and NDay(4) are read.
                                JYUNNYU = CInt(Mid(SIDate, 6, 2)) - 1
                                ' A day whose GDay and NDay cells are both Gainsboro is reported
                                ' as having no treatment on the diagnosis start date.
                                If GDay(JYUNNYU).BackColor = Color.Gainsboro And _
                                    NDay(JYUNNYU).BackColor = Color.Gainsboro Then
                                    ' The diagnosis name is field 3 of the matching RezeptContents
                                    ' entry.
                                    TempArray2 = Split(RezeptContents(HCNo), ",")
                                    Call SateiHenreiListup("ﾁｪｯｸ", "傷病", SateiHenreiCheck(i), _
                                                           "診療開始日誤り", _
                                                           "傷病名「" & TempArray2(3) & "」の診療開始日に診療がありません", _
                                                           Nengappi(SIDate, 6))
                                    lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                End If
                            End If
                        End If
                    Next HCNo
                Case "SY000002"
                    ' Index j stands for day j + 1 of the month. ShoshinNG marks days on which a
                    ' diagnosis starts, and ShoshinOK marks days on which a first-visit fee is
                    ' billed.
                    ReDim ShoshinNG(30)
                    ReDim ShoshinOK(30)
                    For j = 0 To 30
                        ShoshinNG(j) = False
                        ShoshinOK(j) = False
                    Next j
                    ' WORLD2 is the treatment month as yyyyMM, comparable with the first six
                    ' characters of a start date.
                    WORLD2 = Replace(WORLD1, "/", "")
                    For HCNo = HCRecNoS To HCRecNoE
                        WORLD = Mid(RezeptData(HCNo), 1, 2)
                        Select Case WORLD
                            Case "SY"
                                TempArray = Split(RezeptData(HCNo), ",")
                                ' Only diagnoses that started in the treatment month mark a day.
                                If WORLD2 = Mid(TempArray(2), 1, 6) Then
                                    ' Characters 7 and 8 are the day. Example: day "15" marks
                                    ' index 14.
                                    ShoshinNG(CInt(Mid(TempArray(2), 7, 2)) - 1) = True
                                End If
                            Case "SI"
                                TempArray2 = Split(RezeptContents(HCNo), ",")
                                ' A first-visit fee is a row whose name contains "初診" and whose
                                ' field 10 contains "A000". RezeptData fields 13 to 43 hold days 1
                                ' to 31, and a non-empty field means the row is billed that day.
                                If InStr(TempArray2(3), "初診") >= 1 And InStr(TempArray2(10), "A000") >= 1 Then
                                    TempArray = Split(RezeptData(HCNo), ",")
                                    For j = 0 To 30
                                        ' Any non-empty day field counts, whatever its value.
                                        If TempArray(13 + j) <> "" Then
                                            ShoshinOK(j) = True
                                        End If
                                    Next j
                                End If
                        End Select
                    Next HCNo
                    For j = 0 To 30
                        ' A day with a first-visit fee but no diagnosis starting on it is
                        ' reported, and only for RINyuGai 1 or 2.
                        If ShoshinOK(j) = True And ShoshinNG(j) = False Then
                            If RInfo(RezeptDispNo - 1).RINyuGai = 1 Or RInfo(RezeptDispNo - 1).RINyuGai = 2 Then
                                Call SateiHenreiListup("ﾁｪｯｸ", "傷病", SateiHenreiCheck(i), _
                                                       "診療開始日誤り", _
                                                       "初診料算定日に診療開始日の傷病名がありません", _
                                                       CStr(j + 1) & "日")
                                lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                            End If
                        End If
                    Next j
                Case "SY000003"
                    ' If WORLD2 is still empty after the scan, no first-visit fee was found and
                    ' the second pass is skipped.
                    WORLD2 = ""
                    For HCNo = HCRecNoS To HCRecNoE
                        If Mid(RezeptData(HCNo), 1, 2) = "SI" Then
                            TempArray2 = Split(RezeptContents(HCNo), ",")

                            ' Names containing "同一日" are excluded.
                            If InStr(TempArray2(3), "初診") >= 1 And InStr(TempArray2(10), "A000") >= 1 And InStr(TempArray2(3), "同一日") = 0 Then
                                TempArray = Split(RezeptData(HCNo), ",")
                                Moji2 = Replace(WORLD1, "/", "")
                                For j = 0 To 30
                                    If TempArray(13 + j) <> "" Then
                                        ' ZeroStr pads the day to two digits, so day 3 gives a key
                                        ' ending in "03".
                                        WORLD2 = Moji2 & ZeroStr(CStr(j + 1), 2, 0)
                                        ' Adding 31 ends the day loop after the first billed day.
                                        ' WORLD2 keeps the first billed day of the last matching
                                        ' row.
                                        j = j + 31
                                    End If
                                Next j
                            End If
                        End If
                    Next HCNo
                    If WORLD2 <> "" Then
                        For HCNo = HCRecNoS To HCRecNoE
                            ' Every SY record of the displayed claim is compared, whatever month
                            ' it started in.
                            If Mid(RezeptData(HCNo), 1, 2) = "SY" Then
                                TempArray = Split(RezeptContents(HCNo), ",")
                                TempArray2 = Split(RezeptData(HCNo), ",")
                                ' Both sides are 8-digit yyyyMMdd strings, so string order equals
                                ' date order.
                                If TempArray2(2) < WORLD2 Then
                                    Call SateiHenreiListup("ﾁｪｯｸ", "傷病", SateiHenreiCheck(i), _
                                                           "診療開始日誤り", _
                                                           "初診料算定日より過去の傷病名「" & TempArray(3) & "」があります", _
                                                           Nengappi(SEItoWA(TempArray2(2)), 0))
                                    lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                End If
                            End If
                        Next HCNo
                    End If
                Case "SY000004"
                    ' TempArray(0) is the year and TempArray(1) the month of the treatment month.
                    TempArray = Split(WORLD1, "/")
                    ' Option 1 is the number of months and option 2 picks which rows are reported.
                    ' Both must be present, or the indexing fails.
                    OptArray = Split(SateiHenreiCheck(i), "･")
                    ' The cutoff is yyyyMM, set back from the treatment month by option 1 plus one
                    ' months. Option 1 is read through CDbl. Example: month 5 with option 2 gives
                    ' month 02 of the same year, and month 2 with option 2 gives month 11 of the
                    ' year before. The roll-back subtracts at most one year.
                    If CInt(TempArray(1)) - CInt(CDbl(OptArray(1)) + 1) <= 0 Then
                        ' Example: month 1 with option 0 gives a step of 1 and month 12 of the
                        ' year before.
                        Moji2 = CStr(CInt(TempArray(0)) - 1) & ZeroStr(CStr(CInt(TempArray(1)) + 12 - CInt(CDbl(OptArray(1)) + 1)), 2, 0)
                    Else
                        ' Example: month 7 with option 1 gives a step of 2 and month 05 of the
                        ' same year.
                        Moji2 = TempArray(0) & ZeroStr(CStr(CInt(TempArray(1)) - CInt(CDbl(OptArray(1)) + 1)), 2, 0)
                    End If
                    For HCNo = HCRecNoS To HCRecNoE
                        If Mid(RezeptData(HCNo), 1, 2) = "SY" Then
                            TempArray = Split(RezeptData(HCNo), ",")
                            TempArray2 = Split(RezeptContents(HCNo), ",")
                            ' Only diagnoses with "疑い" in the name that started in or before the
                            ' cutoff month are considered.
                            If Mid(TempArray(2), 1, 6) <= Moji2 And InStr(TempArray2(3), "疑い") >= 1 Then
                                ' An option 2 of "0" reports every such diagnosis. Any other value
                                ' limits the report to rows whose field 3 is "1".
                                If OptArray(2) = "0" Then
                                    ' The message shows option 1 plus one as the month count.
                                    ' Example: option 2 shows "3ヵ月以上".
                                    Call SateiHenreiListup("ﾁｪｯｸ", "傷病", SateiHenreiCheck(i), _
                                                           "傷病名転帰もれ", _
                                                           "疑い傷病名「" & TempArray2(3) & "」が " & CStr(CInt(CDbl(OptArray(1)) + 1)) & "ヵ月以上転帰されていません", _
                                                           Nengappi(SEItoWA(TempArray(2)), 0))
                                    lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                Else
                                    ' Field 3 of the SY record must be exactly "1".
                                    If TempArray(3) = "1" Then
                                        Call SateiHenreiListup("ﾁｪｯｸ", "傷病", SateiHenreiCheck(i), _
                                                               "傷病名転帰もれ", _
                                                               "疑い傷病名「" & TempArray2(3) & "」が " & CStr(CInt(CDbl(OptArray(1)) + 1)) & "ヵ月以上転帰されていません", _
                                                               Nengappi(SEItoWA(TempArray(2)), 0))
                                        lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                    End If
                                End If
                            End If
                        End If
                    Next HCNo
                Case "SY000005"
                    ' The counter starts at 0 for each run of this check.
                    JYUNNYU = 0
                    ' Option 1 is the inpatient limit and option 2 the outpatient limit. An option
                    ' 3 of "1" counts suspected diagnoses too. A limit of 0 turns that side off.
                    TempArray = Split(SateiHenreiCheck(i), "･")
                    ' At least one of the two limits must be non-zero.
                    If TempArray(1) <> "0" Or TempArray(2) <> "0" Then
                        For HCNo = HCRecNoS To HCRecNoE
                            If Mid(RezeptData(HCNo), 1, 2) = "RE" Then
                                ' An RE record closes the count of the claim before it. The first
                                ' RE arrives with a count of 0 and reports nothing.
                                If JYUNNYU <> 0 Then
                                    'レセプトの変わり目
                                    If RInfo(RezeptDispNo - 1).RINyuGai = 1 Then '入院ならば
                                        ' The limit is inclusive. Example: an inpatient limit of
                                        ' 10 with ten counted diagnoses is reported.
                                        If JYUNNYU >= CInt(TempArray(1)) And TempArray(1) <> "0" Then
                                            ' Without option 3 set to "1", the detail notes
                                            ' "(疑い除く)" because suspected diagnoses were left out
                                            ' of the count.
                                            If TempArray(3) = "1" Then
                                                ' Only the first eight characters are passed, so the
                                                ' options do not appear in the listed code.
                                                Call SateiHenreiListup("ﾁｪｯｸ", "傷病", Mid(SateiHenreiCheck(i), 1, 8), _
                                                                       "傷病名の多いレセプト", _
                                                                       "傷病名が " & TempArray(1) & "件以上あります", _
                                                                       JYUNNYU & "件")
                                            Else
                                                Call SateiHenreiListup("ﾁｪｯｸ", "傷病", Mid(SateiHenreiCheck(i), 1, 8), _
                                                                       "傷病名の多いレセプト", _
                                                                       "傷病名が " & TempArray(1) & "件以上あります", _
                                                                       JYUNNYU & "件(疑い除く)")
                                            End If
                                            lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                        End If
                                    Else
                                        ' For the other types the outpatient limit, option 2,
                                        ' applies.
                                        If JYUNNYU >= CInt(TempArray(2)) And TempArray(2) <> "0" Then
                                            If TempArray(3) = "1" Then
                                                Call SateiHenreiListup("ﾁｪｯｸ", "傷病", Mid(SateiHenreiCheck(i), 1, 8), _
                                                                       "傷病名の多いレセプト", _
                                                                       "傷病名が " & TempArray(2) & "件以上あります", _
                                                                       JYUNNYU & "件")
                                            Else
                                                Call SateiHenreiListup("ﾁｪｯｸ", "傷病", Mid(SateiHenreiCheck(i), 1, 8), _
                                                                       "傷病名の多いレセプト", _
                                                                       "傷病名が " & TempArray(2) & "件以上あります", _
                                                                       JYUNNYU & "件(疑い除く)")
                                            End If
                                            lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                        End If
                                    End If

                                    ' The counter restarts for the next claim.
                                    JYUNNYU = 0
                                End If
                            Else
                                If Mid(RezeptData(HCNo), 1, 2) = "SY" Then
                                    TempArray2 = Split(RezeptContents(HCNo), ",")
                                    ' With option 3 set to "1", every SY record counts. Otherwise
                                    ' only names without "疑い" count.
                                    If TempArray(3) = "1" Then
                                        JYUNNYU = JYUNNYU + 1
                                    Else
                                        If InStr(TempArray2(3), "疑い") = 0 Then
                                            JYUNNYU = JYUNNYU + 1
                                        End If
                                    End If
                                End If
                            End If
                        Next HCNo

                        'ENDレセのとき
                        If JYUNNYU <> 0 Then
                            'レセプトの変わり目
                            If RInfo(RezeptDispNo - 1).RINyuGai = 1 Then '入院ならば
                                ' The last claim in the range has no RE after it, so its count is
                                ' tested here, after the loop.
                                If JYUNNYU >= CInt(TempArray(1)) And TempArray(1) <> "0" Then
                                    If TempArray(3) = "1" Then
                                        Call SateiHenreiListup("ﾁｪｯｸ", "傷病", Mid(SateiHenreiCheck(i), 1, 8), _
                                                               "傷病名の多いレセプト", _
                                                               "傷病名が " & TempArray(1) & "件以上あります", _
                                                               JYUNNYU & "件")
                                    Else
                                        Call SateiHenreiListup("ﾁｪｯｸ", "傷病", Mid(SateiHenreiCheck(i), 1, 8), _
                                                               "傷病名の多いレセプト", _
                                                               "傷病名が " & TempArray(1) & "件以上あります", _
                                                               JYUNNYU & "件(疑い除く)")
                                    End If
                                    lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                End If
                            Else
                                If JYUNNYU >= CInt(TempArray(2)) And TempArray(2) <> "0" Then
                                    If TempArray(3) = "1" Then
                                        Call SateiHenreiListup("ﾁｪｯｸ", "傷病", Mid(SateiHenreiCheck(i), 1, 8), _
                                                               "傷病名の多いレセプト", _
                                                               "傷病名が " & TempArray(2) & "件以上あります", _
                                                               JYUNNYU & "件")
                                    Else
                                        Call SateiHenreiListup("ﾁｪｯｸ", "傷病", Mid(SateiHenreiCheck(i), 1, 8), _
                                                               "傷病名の多いレセプト", _
                                                               "傷病名が " & TempArray(2) & "件以上あります", _
                                                               JYUNNYU & "件(疑い除く)")
                                    End If
                                    lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                End If
                            End If

                            JYUNNYU = 0
                        End If
                    End If
                Case "SY000006"
                    ' Option 1 sets the months, as in SY000004. No other option is read.
                    TempArray = Split(WORLD1, "/")
                    OptArray = Split(SateiHenreiCheck(i), "･")
                    ' The cutoff is computed the same way as in SY000004.
                    If CInt(TempArray(1)) - CInt(CDbl(OptArray(1)) + 1) <= 0 Then
                        WORLD2 = CStr(CInt(TempArray(0)) - 1) & ZeroStr(CStr(CInt(TempArray(1)) + 12 - CInt(CDbl(OptArray(1)) + 1)), 2, 0)
                    Else
                        WORLD2 = TempArray(0) & ZeroStr(CStr(CInt(TempArray(1)) - CInt(CDbl(OptArray(1)) + 1)), 2, 0)
                    End If
                    For HCNo = HCRecNoS To HCRecNoE
                        If Mid(RezeptData(HCNo), 1, 2) = "SY" Then
                            TempArray = Split(RezeptData(HCNo), ",")
                            TempArray2 = Split(RezeptContents(HCNo), ",")
                            ' Diagnoses whose field 7 contains "R" and that started in or before
                            ' the cutoff month are reported.
                            If Mid(TempArray(2), 1, 6) <= WORLD2 And InStr(TempArray2(7), "R") >= 1 Then
                                ' The message shows option 1 plus one as the month count, matching
                                ' the cutoff.
                                Call SateiHenreiListup("ﾁｪｯｸ", "傷病", SateiHenreiCheck(i), _
                                               "傷病名転帰もれ", _
                                               "症状、兆候等傷病名「" & TempArray2(3) & "」が " & CStr(CInt(CDbl(OptArray(1)) + 1)) & "ヵ月以上転帰されていません", _
                                               Nengappi(SEItoWA(TempArray(2)), 0))
                                lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                            End If
                        End If
                    Next HCNo
                Case "SI000001", "SI000002"
                    ' These tables are rebuilt for this pair. HCDay2 starts with one group column
                    ' of 31 days.
                    ReDim HCCodeS(0)
                    ReDim HCNameS(0)
                    HCCodeS(0) = ""
                    ReDim HCDay2(30, 0)
                    ReDim HCDay3(0)
                    SIName = ""
                    ReDim HCFlg(0)
                    ' Rows of every same-month claim are pooled, so billing spread across those
                    ' claims is counted together.
                    For HCNo2 = 0 To UBound(FutanAry)
                        If JyukyuAry(HCNo2) <> 0 Then
                            ' These assignments overwrite HCRecNoS and HCRecNoE. They are set
                            ' back to the displayed claim's range at the start of the next check.
                            HCRecNoS = FutanAry(HCNo2)
                            HCRecNoE = JyukyuAry(HCNo2)
                            For HCNo = HCRecNoS To HCRecNoE
                                ' Each RezeptData row is split once and reused for the code,
                                ' quantity and day fields.
                                TempArray = Split(RezeptData(HCNo), ",")
                                If TempArray(0) = "SI" Then
                                    TempArray2 = Split(RezeptContents(HCNo), ",")
                                    KIZON = False
                                    HCRow = 0
                                    ' A row joins an existing group only when both its code and
                                    ' its composed display name match. The name includes the
                                    ' quantity, so one procedure billed with different quantities
                                    ' forms separate groups.
                                    Do While Not KIZON And HCRow <= UBound(HCCodeS)
                                        ' Field 4 is the quantity. When it is empty, the group
                                        ' name is just the procedure name.
                                        If TempArray(4) <> "" Then
                                            ' The quantity goes through CDbl before widening, so
                                            ' leading zeros drop. Example: a field of "0050"
                                            ' appears as "５０" followed by the unit.
                                            SIName = TempArray2(3) & "　" & StrConv(CStr(CDbl(TempArray(4))), VbStrConv.Wide) & TempArray2(5)
                                        Else
                                            SIName = TempArray2(3)
                                        End If
                                        ' A row joins a group only when field 3 of the row equals
                                        ' the stored code and the composed name equals the stored
                                        ' name.
                                        If TempArray(3) = HCCodeS(HCRow) And SIName = HCNameS(HCRow) Then
                                            KIZON = True
                                            Exit Do
                                        End If
                                        HCRow = HCRow + 1
                                    Loop
                                    If Not KIZON Then
                                        ' HCCodeS(0) = "" marks an empty table, so the first group
                                        ' reuses slot 0. Otherwise HCRow has run one past the end,
                                        ' and the arrays grow by one.
                                        If HCCodeS(0) = "" Then
                                            HCRow = 0
                                        Else
                                            ReDim Preserve HCCodeS(HCRow)
                                            ReDim Preserve HCNameS(HCRow)
                                            ' ReDim Preserve may only resize the last dimension.
                                            ' That is why HCDay2 keeps the day in the first
                                            ' dimension and the group in the second.
                                            ReDim Preserve HCDay2(30, HCRow)
                                            ReDim Preserve HCDay3(HCRow)
                                            ReDim Preserve HCFlg(HCRow)
                                        End If
                                    End If
                                    HCCodeS(HCRow) = TempArray2(1)
                                    HCNameS(HCRow) = SIName
                                    For HCCount = 0 To 30
                                        If TempArray(13 + HCCount) <> "" Then
                                            ' Day fields hold counts, and the count itself is
                                            ' added. Example: "2" on day 4 in one row and "1" in
                                            ' another give HCDay2(3, group) = 3 and add 3 to the
                                            ' month total.
                                            HCDay2(HCCount, HCRow) += CInt(TempArray(13 + HCCount))
                                            HCDay3(HCRow) += CInt(TempArray(13 + HCCount))
                                            ' HCFlg marks groups billed within the displayed
                                            ' claim's own record range. Rows from sibling claims
                                            ' of the same month add to the counts but cannot raise
                                            ' a finding alone.
                                            If HCRecNoS = RInfo(RezeptDispNo - 1).RIRezeptDataRecNo Then HCFlg(HCRow) = 1
                                        End If
                                    Next HCCount
                                End If
                            Next HCNo
                        End If
                    Next HCNo2
                    If InStr(SateiHenreiCheckCode, "SI000001") >= 1 Then
                        For HCRow = 0 To UBound(HCCodeS)
                            WORLD2 = ""
                            HCDayCnt = 0
                            For HCCount = 0 To 30
                                ' A day is reported when the group is billed two or more times on
                                ' it and the chart marks that day for the claim's type. The detail
                                ' lists each such day and the highest count.
                                If HCDay2(HCCount, HCRow) >= 2 Then
                                    ' For type 1 the GDay cell must be LimeGreen. For other types
                                    ' the NDay cell must be SandyBrown.
                                    If RInfo(RezeptDispNo - 1).RINyuGai = 1 Then
                                        If GDay(HCCount).BackColor = Color.LimeGreen Then
                                            OptFlg1 = True
                                        Else
                                            OptFlg1 = False
                                        End If
                                    Else
                                        If NDay(HCCount).BackColor = Color.SandyBrown Then
                                            OptFlg1 = True
                                        Else
                                            OptFlg1 = False
                                        End If
                                    End If
                                    If OptFlg1 Then
                                        If WORLD2 = "" Then
                                            ' Example: counts of 2 on day 3 and 3 on day 10 give
                                            ' "3日(2回)･10日(3回)" and a highest count of 3.
                                            WORLD2 = CStr(HCCount + 1) & "日(" & CStr(HCDay2(HCCount, HCRow)) & "回)"
                                        Else
                                            WORLD2 = WORLD2 & "･" & CStr(HCCount + 1) & "日(" & CStr(HCDay2(HCCount, HCRow)) & "回)"
                                        End If
                                        If HCDay2(HCCount, HCRow) > HCDayCnt Then HCDayCnt = HCDay2(HCCount, HCRow)
                                    End If
                                End If
                            Next HCCount
                            ' A group needs a reported day and a row within the displayed claim's
                            ' own range.
                            If WORLD2 <> "" And HCFlg(HCRow) = 1 Then
                                Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), _
                                                       "【同日】一連、過剰又は重複請求疑い(同一コード)", _
                                                       "同一日に診療行為「" & HCNameS(HCRow) & "」を2回以上算定", _
                                                       "最多" & CStr(HCDayCnt) & "回、" & WORLD2)
                                lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                            End If
                        Next HCRow
                    End If
                    If InStr(SateiHenreiCheckCode, "SI000002") >= 1 Then
                        For HCRow = 0 To UBound(HCDay3)
                            ' The monthly check needs a total of two or more and at least one
                            ' billed day that the chart marks.
                            If HCDay3(HCRow) >= 2 Then
                                OptFlg2 = False
                                If RInfo(RezeptDispNo - 1).RINyuGai = 1 Then
                                    For HCCount = 0 To 30
                                        If HCDay2(HCCount, HCRow) >= 1 And GDay(HCCount).BackColor = Color.LimeGreen Then
                                            OptFlg2 = True
                                            Exit For
                                        End If
                                    Next HCCount
                                Else
                                    For HCCount = 0 To 30
                                        If HCDay2(HCCount, HCRow) >= 1 And NDay(HCCount).BackColor = Color.SandyBrown Then
                                            OptFlg2 = True
                                            Exit For
                                        End If
                                    Next HCCount
                                End If
                                If OptFlg2 And HCFlg(HCRow) = 1 Then
                                    Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), _
                                                           "【同月】一連、過剰又は重複請求疑い(同一コード)", _
                                                           "同一月に診療行為「" & HCNameS(HCRow) & "」を2回以上算定", _
                                                           CStr(HCDay3(HCRow)) & "回")
                                    lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                End If
                            End If
                        Next HCRow
                    End If
                    ' Both codes are handled in one pass, so both entries are blanked here. A
                    ' blank entry matches no Case, which keeps the pair from running a second
                    ' time. The two sub-checks are chosen by searching the whole code string, not
                    ' by which entry reached this Case.
                    For HCRow = 0 To UBound(SateiHenreiCheck)
                        ' Only entries equal to the bare codes are blanked. An entry with more
                        ' text after the code is not blanked and would run the pair again.
                        If SateiHenreiCheck(HCRow) = "SI000001" Or SateiHenreiCheck(HCRow) = "SI000002" Then SateiHenreiCheck(HCRow) = ""
                    Next HCRow
                Case "SI000003", "SI000004"
                    ReDim HCNameS(0)
                    HCNameS(0) = ""
                    ReDim HCDay2(30, 0)
                    ReDim HCDay3(0)
                    SIName = ""
                    ReDim HCFlg(0)
                    For HCNo2 = 0 To UBound(FutanAry)
                        If JyukyuAry(HCNo2) <> 0 Then
                            HCRecNoS = FutanAry(HCNo2)
                            HCRecNoE = JyukyuAry(HCNo2)
                            For HCNo = HCRecNoS To HCRecNoE
                                TempArray = Split(RezeptData(HCNo), ",")
                                If TempArray(0) = "SI" Then
                                    TempArray2 = Split(RezeptContents(HCNo), ",")
                                    KIZON = False
                                    HCRow = 0
                                    Do While Not KIZON And HCRow <= UBound(HCNameS)
                                        ' The name is recomputed from field 3 of the content entry
                                        ' for each slot compared.
                                        SIName = TempArray2(3)
                                        ' The name is cut at the first full-width parenthesis, so
                                        ' variants that differ only in their bracketed part share
                                        ' one group. Example: "処方料（その他）" becomes "処方料". Names
                                        ' containing "判断料" are kept whole.
                                        If InStr(SIName, "（") >= 1 And InStr(SIName, "判断料") = 0 Then
                                            ' A name that starts with "（" keeps the text after the
                                            ' first "）" up to the next "（". Example: "（Ａ）Ｂ（Ｃ）"
                                            ' becomes "Ｂ", and a name with no "）" becomes empty.
                                            If Mid(SIName, 1, 1) <> "（" Then
                                                TempArray3 = Split(SIName, "（")
                                                SIName = TempArray3(0)
                                            Else
                                                TempArray3 = Split(SIName, "）")
                                                SIName = ""
                                                If UBound(TempArray3) >= 1 Then
                                                    TempArray3 = Split(TempArray3(1), "（")
                                                    SIName = TempArray3(0)
                                                End If
                                            End If
                                        End If
                                        If SIName = HCNameS(HCRow) Then
                                            KIZON = True
                                            Exit Do
                                        End If
                                        HCRow = HCRow + 1
                                    Loop
                                    If Not KIZON Then
                                        If HCNameS(0) = "" Then
                                            HCRow = 0
                                        Else
                                            ReDim Preserve HCNameS(HCRow)
                                            ReDim Preserve HCDay2(30, HCRow)
                                            ReDim Preserve HCDay3(HCRow)
                                            ReDim Preserve HCFlg(HCRow)
                                        End If
                                    End If
                                    HCNameS(HCRow) = SIName
                                    For HCCount = 0 To 30
                                        If TempArray(13 + HCCount) <> "" Then
                                            HCDay2(HCCount, HCRow) += CInt(TempArray(13 + HCCount))
                                            HCDay3(HCRow) += CInt(TempArray(13 + HCCount))
                                            If HCRecNoS = RInfo(RezeptDispNo - 1).RIRezeptDataRecNo Then HCFlg(HCRow) = 1
                                        End If
                                    Next HCCount
                                End If
                            Next HCNo
                        End If
                    Next HCNo2
                    If InStr(SateiHenreiCheckCode, "SI000003") >= 1 Then
                        For HCRow = 0 To UBound(HCNameS)
                            WORLD2 = ""
                            HCDayCnt = 0
                            For HCCount = 0 To 30
                                ' This is the same day test as the code-based check: two or more
                                ' on a day that the chart marks for the claim's type.
                                If HCDay2(HCCount, HCRow) >= 2 Then
                                    If RInfo(RezeptDispNo - 1).RINyuGai = 1 Then
                                        If GDay(HCCount).BackColor = Color.LimeGreen Then
                                            OptFlg1 = True
                                        Else
                                            OptFlg1 = False
                                        End If
                                    Else
                                        If NDay(HCCount).BackColor = Color.SandyBrown Then
                                            OptFlg1 = True
                                        Else
                                            OptFlg1 = False
                                        End If
                                    End If
                                    If OptFlg1 Then
                                        If WORLD2 = "" Then
                                            WORLD2 = CStr(HCCount + 1) & "日(" & CStr(HCDay2(HCCount, HCRow)) & "回)"
                                        Else
                                            WORLD2 = WORLD2 & "･" & CStr(HCCount + 1) & "日(" & CStr(HCDay2(HCCount, HCRow)) & "回)"
                                        End If
                                        If HCDay2(HCCount, HCRow) > HCDayCnt Then HCDayCnt = HCDay2(HCCount, HCRow)
                                    End If
                                End If
                            Next HCCount
                            ' Groups with an empty name are never reported.
                            If WORLD2 <> "" And HCFlg(HCRow) = 1 And HCNameS(HCRow) <> "" Then
                                Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), _
                                                       "【同日】一連、過剰又は重複請求疑い(同一文字列)", _
                                                       "同一日に診療行為「" & HCNameS(HCRow) & "」を2回以上算定", _
                                                       "最多" & CStr(HCDayCnt) & "回、" & WORLD2)
                                lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                            End If
                        Next HCRow
                    End If
                    If InStr(SateiHenreiCheckCode, "SI000004") >= 1 Then
                        For HCRow = 0 To UBound(HCDay3)
                            ' This is the same month test as SI000002, applied to the name groups.
                            If HCDay3(HCRow) >= 2 Then
                                OptFlg2 = False
                                If RInfo(RezeptDispNo - 1).RINyuGai = 1 Then
                                    For HCCount = 0 To 30
                                        If HCDay2(HCCount, HCRow) >= 1 And GDay(HCCount).BackColor = Color.LimeGreen Then
                                            OptFlg2 = True
                                            Exit For
                                        End If
                                    Next HCCount
                                Else
                                    For HCCount = 0 To 30
                                        If HCDay2(HCCount, HCRow) >= 1 And NDay(HCCount).BackColor = Color.SandyBrown Then
                                            OptFlg2 = True
                                            Exit For
                                        End If
                                    Next HCCount
                                End If
                                If OptFlg2 And HCFlg(HCRow) = 1 And HCNameS(HCRow) <> "" Then
                                    Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), _
                                                           "【同月】一連、過剰又は重複請求疑い(同一文字列)", _
                                                           "同一月に診療行為「" & HCNameS(HCRow) & "」を2回以上算定", _
                                                           CStr(HCDay3(HCRow)) & "回")
                                    lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                End If
                            End If
                        Next HCRow
                    End If
                    ' The pair is blanked after one pass, as with SI000001 and SI000002.
                    For HCRow = 0 To UBound(SateiHenreiCheck)
                        If SateiHenreiCheck(HCRow) = "SI000003" Or SateiHenreiCheck(HCRow) = "SI000004" Then SateiHenreiCheck(HCRow) = ""
                    Next HCRow
                Case "SI200001"
                    ' Entries such as "SI200001Opt1" are option flags, read by InStr on the whole
                    ' code string. They share the first eight characters and must not run the
                    ' check again.
                    If InStr(SateiHenreiCheck(i), "Opt") >= 1 Then Exit Select
                    SIBunrui = "00"
                    ' Each day list starts and ends with a comma, so a lookup of ",d," matches
                    ' whole day numbers only. For example ",11,21," does not contain ",1,".
                    SyohousenDay = ","
                    SyohouDay = ","
                    TyouzaiDay = ","
                    YakuzaiDay = ","
                    KensaYakuDay = ","
                    TyoukiDay = ","
                    NyuinTyouki = False
                    GairaiTyouki = False
                    YakujyouDay = ","
                    DataFlg = False
                    ' Rows from every same-month claim feed the day lists. A fee in one claim and
                    ' a drug row in another on the same day therefore satisfy each other.
                    For HCNo2 = 0 To UBound(FutanAry)
                        If JyukyuAry(HCNo2) <> 0 Then
                            HCRecNoS = FutanAry(HCNo2)
                            HCRecNoE = JyukyuAry(HCNo2)
                            For HCNo = HCRecNoS To HCRecNoE
                                TempArray = Split(RezeptData(HCNo), ",")
                                Select Case TempArray(0)
                                    Case "SI"
                                        ' A row with an empty class field continues the class of
                                        ' the row before it. TO and CO rows only carry the class
                                        ' forward. SIBunrui starts at "00", so CInt succeeds
                                        ' before any class has been seen.
                                        If TempArray(1) <> "" Then SIBunrui = TempArray(1)
                                        ' The class is tested as a number, so a non-numeric class
                                        ' field makes CInt fail.
                                        If CInt(SIBunrui) >= 20 And CInt(SIBunrui) <= 29 Then
                                            TempArray2 = Split(RezeptContents(HCNo), ",")
                                            ' The fee names are matched together with their
                                            ' opening full-width bracket. Prescription, dispensing
                                            ' and 調基 fees are looked for only in classes 20 to 29.
                                            If InStr(TempArray2(3), "処方料（") >= 1 Then
                                                For HCCount = 0 To 30
                                                    If TempArray(13 + HCCount) <> "" Then
                                                        ' Example: billing on days 3 and 11 makes SyohouDay
                                                        ' ",3,11,".
                                                        SyohouDay = SyohouDay & CStr(HCCount + 1) & ","
                                                        DataFlg = True
                                                    End If
                                                Next HCCount
                                            ElseIf InStr(TempArray2(3), "調剤料（") >= 1 Then
                                                For HCCount = 0 To 30
                                                    If TempArray(13 + HCCount) <> "" Then
                                                        TyouzaiDay = TyouzaiDay & CStr(HCCount + 1) & ","
                                                        DataFlg = True
                                                    End If
                                                Next HCCount
                                            ElseIf InStr(TempArray2(3), "調基（") >= 1 Then
                                                For HCCount = 0 To 30
                                                    If TempArray(13 + HCCount) <> "" Then
                                                        TyoukiDay = TyoukiDay & CStr(HCCount + 1) & ","
                                                        ' The 調基 flags record whether the row came from an
                                                        ' inpatient or an outpatient claim. The type is
                                                        ' taken from the RInfo entry of the claim the row
                                                        ' belongs to.
                                                        If RInfo(ForChart(HCNo2)).RINyuGai = 1 Then
                                                            NyuinTyouki = True
                                                        Else
                                                            GairaiTyouki = True
                                                        End If
                                                        DataFlg = True
                                                    End If
                                                Next HCCount
                                            End If
                                        ElseIf SIBunrui = "13" Then
                                            TempArray2 = Split(RezeptContents(HCNo), ",")
                                            ' Only the exact trimmed name "薬剤情報提供料" in class 13
                                            ' counts.
                                            If Trim(TempArray2(3)) = "薬剤情報提供料" Then
                                                For HCCount = 0 To 30
                                                    If TempArray(13 + HCCount) <> "" Then
                                                        YakujyouDay = YakujyouDay & CStr(HCCount + 1) & ","
                                                        DataFlg = True
                                                    End If
                                                Next HCCount
                                            End If
                                        ElseIf SIBunrui = "80" Then
                                            TempArray2 = Split(RezeptContents(HCNo), ",")
                                            ' Prescription-slip fees are looked for only in class
                                            ' 80.
                                            If InStr(TempArray2(3), "処方箋料（") >= 1 Then
                                                For HCCount = 0 To 30
                                                    If TempArray(13 + HCCount) <> "" Then
                                                        SyohousenDay = SyohousenDay & CStr(HCCount + 1) & ","
                                                        DataFlg = True
                                                    End If
                                                Next HCCount
                                            End If
                                        End If
                                    Case "IY"
                                        ' IY rows carry the class forward the same way as SI rows.
                                        If TempArray(1) <> "" Then SIBunrui = TempArray(1)
                                        ' Drug rows count as drug days in classes 20 to 29 and as
                                        ' test-drug days in classes 60 to 79.
                                        If CInt(SIBunrui) >= 20 And CInt(SIBunrui) <= 29 Then
                                            TempArray2 = Split(RezeptContents(HCNo), ",")
                                            For HCCount = 0 To 30
                                                If TempArray(13 + HCCount) <> "" Then
                                                    YakuzaiDay = YakuzaiDay & CStr(HCCount + 1) & ","
                                                    DataFlg = True
                                                End If
                                            Next HCCount
                                        ElseIf CInt(SIBunrui) >= 60 And CInt(SIBunrui) <= 79 Then
                                            TempArray2 = Split(RezeptContents(HCNo), ",")
                                            For HCCount = 0 To 30
                                                If TempArray(13 + HCCount) <> "" Then
                                                    KensaYakuDay = KensaYakuDay & CStr(HCCount + 1) & ","
                                                    DataFlg = True
                                                End If
                                            Next HCCount
                                        End If
                                    Case "TO", "CO"
                                        If TempArray(1) <> "" Then SIBunrui = TempArray(1)
                                End Select
                            Next HCNo
                        End If
                    Next HCNo2
                    ' Nothing is reported when no relevant row was found.
                    If DataFlg Then
                        ErrDay1 = ""
                        ErrDay2 = ""
                        ErrDay3 = ""
                        ErrDay4 = ""
                        ErrDay5 = ""
                        ' Each day from 1 to 31 is tested against every rule, and the five flags
                        ' are reset for each day.
                        For HCCount = 0 To 30
                            OptFlg1 = False
                            OptFlg2 = False
                            OptFlg3 = False
                            OptFlg4 = False
                            OptFlg5 = False
                            ' Rule 1: on a day with a prescription-slip fee, any prescription fee,
                            ' dispensing fee, 調基 or 薬情 on the same day is reported.
                            If InStr(SyohousenDay, "," & CStr(HCCount + 1) & ",") >= 1 Then
                                ' One matching list is enough. The order of these tests does not
                                ' change the result.
                                If InStr(SyohouDay, "," & CStr(HCCount + 1) & ",") >= 1 Then
                                    OptFlg1 = True
                                ElseIf InStr(TyouzaiDay, "," & CStr(HCCount + 1) & ",") >= 1 Then
                                    OptFlg1 = True
                                ElseIf InStr(TyoukiDay, "," & CStr(HCCount + 1) & ",") >= 1 Then
                                    OptFlg1 = True
                                ElseIf InStr(YakujyouDay, "," & CStr(HCCount + 1) & ",") >= 1 Then
                                    OptFlg1 = True
                                End If
                                If OptFlg1 Then
                                    ' And binds tighter than Or, so this reads as (inpatient and
                                    ' the GDay cell is LimeGreen) or (not inpatient and the NDay
                                    ' cell is SandyBrown). A day counts only when the chart for
                                    ' the claim's own type has that color.
                                    If RInfo(RezeptDispNo - 1).RINyuGai = 1 And GDay(HCCount).BackColor = Color.LimeGreen Or RInfo(RezeptDispNo - 1).RINyuGai <> 1 And NDay(HCCount).BackColor = Color.SandyBrown Then
                                        If ErrDay1 = "" Then
                                            ErrDay1 = CStr(HCCount + 1)
                                        Else
                                            ErrDay1 = ErrDay1 & "･" & CStr(HCCount + 1)
                                        End If
                                    End If
                                End If
                            End If
                            ' Rule 2: a day with a prescription fee, dispensing fee or 調基 but no
                            ' drug row is reported.
                            If InStr(YakuzaiDay, "," & CStr(HCCount + 1) & ",") = 0 Then
                                ' Example: a prescription fee on day 5 with no drug row on day 5
                                ' puts 5 into ErrDay2, if the chart marks day 5.
                                If InStr(SyohouDay, "," & CStr(HCCount + 1) & ",") >= 1 Or InStr(TyouzaiDay, "," & CStr(HCCount + 1) & ",") >= 1 Or InStr(TyoukiDay, "," & CStr(HCCount + 1) & ",") >= 1 Then OptFlg2 = True
                                If OptFlg2 Then
                                    If RInfo(RezeptDispNo - 1).RINyuGai = 1 And GDay(HCCount).BackColor = Color.LimeGreen Or RInfo(RezeptDispNo - 1).RINyuGai <> 1 And NDay(HCCount).BackColor = Color.SandyBrown Then
                                        If ErrDay2 = "" Then
                                            ErrDay2 = CStr(HCCount + 1)
                                        Else
                                            ErrDay2 = ErrDay2 & "･" & CStr(HCCount + 1)
                                        End If
                                    End If
                                End If
                            End If
                            If InStr(TyoukiDay, "," & CStr(HCCount + 1) & ",") >= 1 Then
                                ' Rule 3: on a 調基 day, an inpatient claim needs drug, prescription
                                ' and dispensing rows. An outpatient claim (RINyuGai 2) needs drug
                                ' and dispensing rows. The test runs only if a 調基 of that claim
                                ' type was seen, and other RINyuGai values are never reported
                                ' here.
                                If RInfo(RezeptDispNo - 1).RINyuGai = 1 Then
                                    ' NyuinTyouki is set if any 調基 row came from a type 1 claim,
                                    ' not necessarily on this day.
                                    If NyuinTyouki Then
                                        If InStr(YakuzaiDay, "," & CStr(HCCount + 1) & ",") = 0 Or InStr(SyohouDay, "," & CStr(HCCount + 1) & ",") = 0 Or InStr(TyouzaiDay, "," & CStr(HCCount + 1) & ",") = 0 Then OptFlg3 = True
                                    End If
                                ElseIf RInfo(RezeptDispNo - 1).RINyuGai = 2 Then
                                    If GairaiTyouki Then
                                        If InStr(YakuzaiDay, "," & CStr(HCCount + 1) & ",") = 0 Or InStr(TyouzaiDay, "," & CStr(HCCount + 1) & ",") = 0 Then OptFlg3 = True
                                    End If
                                End If
                                If OptFlg3 Then
                                    If RInfo(RezeptDispNo - 1).RINyuGai = 1 And GDay(HCCount).BackColor = Color.LimeGreen Or RInfo(RezeptDispNo - 1).RINyuGai <> 1 And NDay(HCCount).BackColor = Color.SandyBrown Then
                                        If ErrDay3 = "" Then
                                            ErrDay3 = CStr(HCCount + 1)
                                        Else
                                            ErrDay3 = ErrDay3 & "･" & CStr(HCCount + 1)
                                        End If
                                    End If
                                End If
                            End If
                            If InStr(YakujyouDay, "," & CStr(HCCount + 1) & ",") >= 1 Then
                                ' Rule 5: a 薬情 day needs a drug row. With Opt1, a test-drug row on
                                ' the same day also satisfies the rule.
                                If InStr(SateiHenreiCheckCode, "SI200001Opt1") >= 1 Then
                                    If InStr(KensaYakuDay, "," & CStr(HCCount + 1) & ",") = 0 And InStr(YakuzaiDay, "," & CStr(HCCount + 1) & ",") = 0 Then OptFlg5 = True
                                Else
                                    If InStr(YakuzaiDay, "," & CStr(HCCount + 1) & ",") = 0 Then OptFlg5 = True
                                End If
                                If OptFlg5 Then
                                    If RInfo(RezeptDispNo - 1).RINyuGai = 1 And GDay(HCCount).BackColor = Color.LimeGreen Or RInfo(RezeptDispNo - 1).RINyuGai <> 1 And NDay(HCCount).BackColor = Color.SandyBrown Then
                                        If ErrDay5 = "" Then
                                            ErrDay5 = CStr(HCCount + 1)
                                        Else
                                            ErrDay5 = ErrDay5 & "･" & CStr(HCCount + 1)
                                        End If
                                    End If
                                End If
                            End If
                            ' Rule 4: without Opt1, a 薬情 day also needs both a prescription fee
                            ' and a dispensing fee. With Opt1 this rule is skipped.
                            If InStr(YakujyouDay, "," & CStr(HCCount + 1) & ",") >= 1 And InStr(SateiHenreiCheckCode, "SI200001Opt1") = 0 Then
                                If InStr(SyohouDay, "," & CStr(HCCount + 1) & ",") = 0 Or InStr(TyouzaiDay, "," & CStr(HCCount + 1) & ",") = 0 Then OptFlg4 = True
                                If OptFlg4 Then
                                    If RInfo(RezeptDispNo - 1).RINyuGai = 1 And GDay(HCCount).BackColor = Color.LimeGreen Or RInfo(RezeptDispNo - 1).RINyuGai <> 1 And NDay(HCCount).BackColor = Color.SandyBrown Then
                                        If ErrDay4 = "" Then
                                            ErrDay4 = CStr(HCCount + 1)
                                        Else
                                            ErrDay4 = ErrDay4 & "･" & CStr(HCCount + 1)
                                        End If
                                    End If
                                End If
                            End If
                        Next HCCount
                        ' Findings are listed in the order of rules 1, 2, 3, 5 and then 4.
                        If ErrDay1 <> "" Then
                            ' Each rule adds at most one finding, and that finding lists all of
                            ' its days joined by "･".
                            Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), _
                                                   "処方料等算定誤り", _
                                                   "処方箋料算定日に処方料、調剤料、調基又は薬情算定", _
                                                   ErrDay1 & "日")
                            lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                        End If
                        If ErrDay2 <> "" Then
                            Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), _
                                                   "処方料等算定誤り", _
                                                   "薬剤料算定ない日に処方料、調剤料、調基算定", _
                                                   ErrDay2 & "日")
                            lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                        End If
                        If ErrDay3 <> "" Then
                            Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), _
                                                   "処方料等算定誤り", _
                                                   "調基算定日に薬剤料、処方料又は調剤料の算定なし", _
                                                   ErrDay3 & "日")
                            lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                        End If
                        If ErrDay5 <> "" Then
                            Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), _
                                                   "処方料等算定誤り", _
                                                   "薬情算定日に薬剤料の算定なし", _
                                                   ErrDay5 & "日")
                            lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                        End If
                        If ErrDay4 <> "" Then
                            Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), _
                                                   "処方料等算定誤り", _
                                                   "薬情算定日に処方料又は調剤料の算定なし", _
                                                   ErrDay4 & "日")
                            lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                        End If
                    End If
                Case "SI600001"
                    ' KensaDay has 31 entries, one per day. Each collects group numbers joined by
                    ' "･", and a group can appear more than once on one day.
                    KensaDay = New String() {"", "", "", "", "", "", "", "", "", "", _
                                             "", "", "", "", "", "", "", "", "", "", _
                                             "", "", "", "", "", "", "", "", "", "", ""}
                    ' MaruCnt(1..20) flags the group numbers seen since the last row that started
                    ' a class. A group 0 can be marked but is never collected.
                    ReDim MaruCnt(20)
                    SIBunrui = "00"
                    ' Only the displayed claim is scanned for this check.
                    For HCNo = HCRecNoS To HCRecNoE
                        TempArray = Split(RezeptData(HCNo), ",")
                        Select Case TempArray(0)
                            Case "SI", "IY", "TO", "CO"
                                ' A non-empty class field starts a new block, so the group flags
                                ' of the previous block are cleared.
                                If TempArray(1) <> "" Then
                                    SIBunrui = TempArray(1)
                                    ' All 21 flags are cleared, group 0 included.
                                    For HCCount = 0 To 20
                                        MaruCnt(HCCount) = 0
                                    Next HCCount
                                End If
                                ' CO rows can change the class and clear the flags, but they add
                                ' nothing.
                                If TempArray(0) <> "CO" Then
                                    ' Only rows in class "60" are grouped.
                                    If SIBunrui = "60" Then
                                        TempArray2 = Split(RezeptContents(HCNo), ",")
                                        ' A row with an empty field 5 only marks its group. A row
                                        ' with field 5 set marks its group and then, for each day
                                        ' it is billed, records every group marked so far in the
                                        ' block. Group numbers must lie in 0 to 20, or the index
                                        ' is out of range.
                                        If TempArray(5) = "" Then
                                            If TempArray2(14) <> "" Then MaruCnt(CInt(TempArray2(14))) = 1
                                        Else
                                            ' In a row with field 5 set, a non-numeric group field
                                            ' is ignored entirely.
                                            If IsNumeric(TempArray2(14)) Then
                                                MaruCnt(CInt(TempArray2(14))) = 1
                                                Select Case TempArray(0)
                                                    Case "SI", "IY"
                                                        For HCCount = 0 To 30
                                                            ' Example: with groups 3 and 5 marked in the block,
                                                            ' a row billed on day 2 appends "3･5" to
                                                            ' KensaDay(1). A second such row on day 2 appends
                                                            ' them again, so both groups reach a count of 2.
                                                            If TempArray(13 + HCCount) <> "" Then
                                                                For HCCount2 = 1 To 20
                                                                    If MaruCnt(HCCount2) = 1 Then
                                                                        If KensaDay(HCCount) = "" Then
                                                                            KensaDay(HCCount) = CStr(HCCount2)
                                                                        Else
                                                                            KensaDay(HCCount) = KensaDay(HCCount) & "･" & CStr(HCCount2)
                                                                        End If
                                                                    End If
                                                                Next HCCount2
                                                            End If
                                                        Next HCCount
                                                    Case "TO"
                                                        For HCCount = 0 To 30
                                                            ' TO records keep their day columns from field 17
                                                            ' onward, four places later than SI and IY records.
                                                            If TempArray(17 + HCCount) <> "" Then
                                                                For HCCount2 = 1 To 20
                                                                    If MaruCnt(HCCount2) = 1 Then
                                                                        If KensaDay(HCCount) = "" Then
                                                                            KensaDay(HCCount) = CStr(HCCount2)
                                                                        Else
                                                                            KensaDay(HCCount) = KensaDay(HCCount) & "･" & CStr(HCCount2)
                                                                        End If
                                                                    End If
                                                                Next HCCount2
                                                            End If
                                                        Next HCCount
                                                End Select
                                            End If
                                        End If
                                    End If
                                End If
                        End Select
                    Next HCNo
                    ' The flags are cleared here because they are reused below as per-day
                    ' counters.
                    For HCCount2 = 1 To 20
                        MaruCnt(HCCount2) = 0
                    Next HCCount2
                    For HCCount = 0 To 30
                        If KensaDay(HCCount) <> "" Then
                            ' Only days that the chart marks for the claim's type are counted.
                            If RInfo(RezeptDispNo - 1).RINyuGai = 1 And GDay(HCCount).BackColor = Color.LimeGreen Or RInfo(RezeptDispNo - 1).RINyuGai <> 1 And NDay(HCCount).BackColor = Color.SandyBrown Then
                                TempArray = Split(KensaDay(HCCount), "･")
                                For HCCount2 = 0 To UBound(TempArray)
                                    ' Example: the day list "1･1･5" gives group 1 a count of 2,
                                    ' which is reported, and group 5 a count of 1, which is not.
                                    MaruCnt(CInt(TempArray(HCCount2))) += 1
                                Next HCCount2
                                For HCCount2 = 1 To 20
                                    ' A count of two or more means the same group was billed at
                                    ' least twice that day.
                                    If MaruCnt(HCCount2) >= 2 Then
                                        ' Groups 4, 12 and 17 to 20 have no Case. They are counted
                                        ' but add no list entry.
                                        HCWork3 = lsvSateiHenreiList.Items.Count
                                        Select Case HCCount2
                                            Case 1
                                                Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), "まるめ検査算定誤り", "同一日に「血液化学検査」を" & CStr(MaruCnt(HCCount2)) & "回算定", CStr(HCCount + 1) & "日")
                                            Case 2
                                                Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), "まるめ検査算定誤り", "同一日に「内分泌学的検査」を" & CStr(MaruCnt(HCCount2)) & "回算定", CStr(HCCount + 1) & "日")
                                            Case 3
                                                Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), "まるめ検査算定誤り", "同一日に「肝炎ウイルス関連検査」を" & CStr(MaruCnt(HCCount2)) & "回算定", CStr(HCCount + 1) & "日")
                                            Case 5
                                                Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), "まるめ検査算定誤り", "同一日に「腫瘍マーカー」を" & CStr(MaruCnt(HCCount2)) & "回算定", CStr(HCCount + 1) & "日")
                                            Case 6
                                                Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), "まるめ検査算定誤り", "同一日に「出血・凝固検査」を" & CStr(MaruCnt(HCCount2)) & "回算定", CStr(HCCount + 1) & "日")
                                            Case 7
                                                Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), "まるめ検査算定誤り", "同一日に「自己抗体検査」を" & CStr(MaruCnt(HCCount2)) & "回算定", CStr(HCCount + 1) & "日")
                                            Case 8
                                                Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), "まるめ検査算定誤り", "同一日に「内分泌負荷試験」を" & CStr(MaruCnt(HCCount2)) & "回算定", CStr(HCCount + 1) & "日")
                                            Case 9
                                                Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), "まるめ検査算定誤り", "同一日に「感染症免疫学的検査（ウイルス抗体価）」を" & CStr(MaruCnt(HCCount2)) & "回算定", CStr(HCCount + 1) & "日")
                                            Case 10
                                                Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), "まるめ検査算定誤り", "同一日に「感染症免疫学的検査（ｸﾞﾛﾌﾞﾘﾝｸﾗｽ別ｳｲﾙｽ抗体価）」を" & CStr(MaruCnt(HCCount2)) & "回算定", CStr(HCCount + 1) & "日")
                                            Case 11
                                                Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), "まるめ検査算定誤り", "同一日に「血漿蛋白免疫学的検査（ＩｇＥ半定量・定量）」を" & CStr(MaruCnt(HCCount2)) & "回算定", CStr(HCCount + 1) & "日")
                                            Case 13
                                                Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), "まるめ検査算定誤り", "同一日に「悪性腫瘍遺伝子検査（処理が容易なもの）」を" & CStr(MaruCnt(HCCount2)) & "回算定", CStr(HCCount + 1) & "日")
                                            Case 14
                                                Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), "まるめ検査算定誤り", "同一日に「悪性腫瘍遺伝子検査（処理が複雑なもの）」を" & CStr(MaruCnt(HCCount2)) & "回算定", CStr(HCCount + 1) & "日")
                                            Case 15
                                                Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), "まるめ検査算定誤り", "同一日に「悪性腫瘍遺伝子検査（血液・血漿）（ＲＯＳ１融合遺伝子検査、ＡＬＫ融合遺伝子検査、ＥＧＦＲ遺伝子検査（血漿））」を" & CStr(MaruCnt(HCCount2)) & "回算定", CStr(HCCount + 1) & "日")
                                            Case 16
                                                Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), "まるめ検査算定誤り", "同一日に「悪性腫瘍遺伝子検査（血液・血漿）（ＭＥＴｅｘ１４遺伝子検査、ＮＴＲＫ融合遺伝子検査）」を" & CStr(MaruCnt(HCCount2)) & "回算定", CStr(HCCount + 1) & "日")
                                        End Select
                                        ' The colour is applied only when a Case added an item,
                                        ' which is found by comparing with the saved count.
                                        If lsvSateiHenreiList.Items.Count > HCWork3 Then lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                    End If
                                    ' Each counter is cleared after its test, so the next day
                                    ' starts from zero.
                                    MaruCnt(HCCount2) = 0
                                Next HCCount2
                            End If
                        End If
                    Next HCCount
                Case "IY200001"
                Case "IY220001"
                    ReDim HCCodeS(0)
                    ReDim HCNameS(0)
                    HCCodeS(0) = ""
                    ReDim HCDay2(30, 0)
                    ' Only the displayed claim's records are grouped here, unlike the pooled SI
                    ' checks.
                    SIBunrui = "00"
                    For HCNo = HCRecNoS To HCRecNoE
                        TempArray = Split(RezeptData(HCNo), ",")
                        Select Case TempArray(0)
                            Case "IY"
                                If TempArray(1) <> "" Then SIBunrui = TempArray(1)
                                ' Only drug rows of class 22 are grouped, by code.
                                If SIBunrui = "22" Then
                                    KIZON = False
                                    HCRow = 0
                                    Do While Not KIZON And HCRow <= UBound(HCCodeS)
                                        ' Rows are grouped by field 3 alone. The stored code and
                                        ' name come from the content entry.
                                        If TempArray(3) = HCCodeS(HCRow) Then
                                            KIZON = True
                                            Exit Do
                                        End If
                                        HCRow = HCRow + 1
                                    Loop
                                    If Not KIZON Then
                                        If HCCodeS(0) = "" Then
                                            HCRow = 0
                                        Else
                                            ReDim Preserve HCCodeS(HCRow)
                                            ReDim Preserve HCNameS(HCRow)
                                            ReDim Preserve HCDay2(30, HCRow)
                                        End If
                                    End If
                                    TempArray2 = Split(RezeptContents(HCNo), ",")
                                    HCCodeS(HCRow) = TempArray2(1)
                                    HCNameS(HCRow) = TempArray2(3)
                                    For HCCount = 0 To 30
                                        If TempArray(13 + HCCount) <> "" Then
                                            ' Counts from all rows with the same code are summed
                                            ' per day.
                                            HCDay2(HCCount, HCRow) += CInt(TempArray(13 + HCCount))
                                        End If
                                    Next HCCount
                                End If
                            Case "SI", "TO", "CO"
                                If TempArray(1) <> "" Then SIBunrui = TempArray(1)
                        End Select
                    Next HCNo
                    ' Option 1 must be present. An entry without "･" options fails at the next
                    ' line.
                    OptArray = Split(SateiHenreiCheck(i), "･")
                    ' Option 1 is the allowed count per day. A day is reported when the summed
                    ' count exceeds it and the chart marks that day.
                    HCLimit = CInt(OptArray(1))
                    For HCRow = 0 To UBound(HCCodeS)
                        WORLD2 = ""
                        For HCCount = 0 To 30
                            ' The test is strict, so a total equal to the limit passes.
                            If HCDay2(HCCount, HCRow) > HCLimit Then
                                If RInfo(RezeptDispNo - 1).RINyuGai = 1 And GDay(HCCount).BackColor = Color.LimeGreen Or RInfo(RezeptDispNo - 1).RINyuGai <> 1 And NDay(HCCount).BackColor = Color.SandyBrown Then
                                    If WORLD2 = "" Then
                                        WORLD2 = CStr(HCCount + 1)
                                    Else
                                        WORLD2 = WORLD2 & "･" & CStr(HCCount + 1)
                                    End If
                                End If
                            End If
                        Next HCCount
                        If WORLD2 <> "" Then
                            Call SateiHenreiListup("ﾁｪｯｸ", "医薬", SateiHenreiCheck(i), _
                                                   "頓服薬の回数上限越え", _
                                                   "同一日に頓服薬「" & HCNameS(HCRow) & "」を" & OptArray(1) & "回を超えて算定", _
                                                   WORLD2 & "日")
                            lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                        End If
                    Next HCRow
                Case "IY230001"
                    ' Inpatient claims only. Class 23 drugs billed two or more times on a
                    ' LimeGreen GDay are reported.
                    If RInfo(RezeptDispNo - 1).RINyuGai <> 1 Then Exit Select
                    ReDim HCCodeS(0)
                    ReDim HCNameS(0)
                    HCCodeS(0) = ""
                    ReDim HCDay2(30, 0)
                    SIBunrui = "00"
                    For HCNo = HCRecNoS To HCRecNoE
                        TempArray = Split(RezeptData(HCNo), ",")
                        Select Case TempArray(0)
                            Case "IY"
                                If TempArray(1) <> "" Then SIBunrui = TempArray(1)
                                ' Only rows in class "23" are grouped, by field 3.
                                If SIBunrui = "23" Then
                                    KIZON = False
                                    HCRow = 0
                                    Do While Not KIZON And HCRow <= UBound(HCCodeS)
                                        If TempArray(3) = HCCodeS(HCRow) Then
                                            KIZON = True
                                            Exit Do
                                        End If
                                        HCRow = HCRow + 1
                                    Loop
                                    If Not KIZON Then
                                        If HCCodeS(0) = "" Then
                                            HCRow = 0
                                        Else
                                            ReDim Preserve HCCodeS(HCRow)
                                            ReDim Preserve HCNameS(HCRow)
                                            ReDim Preserve HCDay2(30, HCRow)
                                        End If
                                    End If
                                    TempArray2 = Split(RezeptContents(HCNo), ",")
                                    HCCodeS(HCRow) = TempArray2(1)
                                    HCNameS(HCRow) = TempArray2(3)
                                    For HCCount = 0 To 30
                                        If TempArray(13 + HCCount) <> "" Then
                                            HCDay2(HCCount, HCRow) += CInt(TempArray(13 + HCCount))
                                        End If
                                    Next HCCount
                                End If
                            Case "SI", "TO", "CO"
                                If TempArray(1) <> "" Then SIBunrui = TempArray(1)
                        End Select
                    Next HCNo
                    For HCRow = 0 To UBound(HCCodeS)
                        WORLD2 = ""
                        For HCCount = 0 To 30
                            ' NDay is not read here, because only type 1 claims reach this check.
                            If HCDay2(HCCount, HCRow) >= 2 Then
                                If GDay(HCCount).BackColor = Color.LimeGreen Then
                                    If WORLD2 = "" Then
                                        WORLD2 = CStr(HCCount + 1)
                                    Else
                                        WORLD2 = WORLD2 & "･" & CStr(HCCount + 1)
                                    End If
                                End If
                            End If
                        Next HCCount
                        If WORLD2 <> "" Then
                            Call SateiHenreiListup("ﾁｪｯｸ", "医薬", SateiHenreiCheck(i), _
                                                   "外用薬の算定方法誤り", _
                                                   "同一日に外用薬「" & HCNameS(HCRow) & "」を2回以上算定", _
                                                   WORLD2 & "日")
                            lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                        End If
                    Next HCRow
                Case "CO000001"
                    '項目別チェック
                    If InStr(SateiHenreiCheck(i), "Opt") >= 1 Then Exit Select
                    For HCNo = HCRecNoS To HCRecNoE
                        ' Only CO records of the displayed claim are checked.
                        If Mid(RezeptData(HCNo), 1, 2) = "CO" Then
                            TempArray = Split(RezeptData(HCNo), ",")
                            TempArray2 = Split(RezeptContents(HCNo), ",")
                            ' Characters 2 and 3 of the comment code select the input pattern that
                            ' field 4 must follow.
                            Select Case Mid(TempArray(3), 2, 2)
                                Case "10"
                                    ' Pattern 10 only requires a non-blank field 4.
                                    If Trim(TempArray(4)) = "" Then
                                        Call SateiHenreiListup("ﾁｪｯｸ", "ｺﾒﾝﾄ", SateiHenreiCheck(i), _
                                                               "コメントの入力規則誤り", _
                                                               "当該コメントはコメント入力が必要です", "")
                                        lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                    End If
                                Case "30"
                                    If Trim(TempArray(4)) = "" Then
                                        Call SateiHenreiListup("ﾁｪｯｸ", "ｺﾒﾝﾄ", SateiHenreiCheck(i), _
                                                               "コメントの入力規則誤り", _
                                                               "当該コメントは付加コメント入力が必要です", _
                                                               TempArray2(3) & "に付加する文字列(" & TempArray(4) & ")")
                                        lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                    End If
                                Case "31"
                                    ' Pattern 31 requires a 9-digit procedure code.
                                    If Not IsNumeric(TempArray(4)) Or Len(TempArray(4)) <> 9 Then
                                        Call SateiHenreiListup("ﾁｪｯｸ", "ｺﾒﾝﾄ", SateiHenreiCheck(i), _
                                                               "コメントの入力規則誤り", _
                                                               "当該コメントは診療行為コード入力が必要です", _
                                                               TempArray2(3) & "に対する入力診療行為コード(" & TempArray(4) & ")")
                                        lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                    End If
                                Case "40", "41"
                                    ' Field 0 of the returned string is used as an index into
                                    ' MstCD, so it must be numeric and within range.
                                    TempArray3 = Split(GetMstCRecNo(TempArray(3), Replace(WORLD1, "/", "")), ",")
                                    ' The digit count must equal the sum of the four column widths
                                    ' in the master record that GetMstCRecNo returns for the
                                    ' treatment month. Example: widths 2, 3, 0 and 0 require 5
                                    ' digits.
                                    If (MstCD(CInt(TempArray3(0))).CEdiInfKet1 + MstCD(CInt(TempArray3(0))).CEdiInfKet2 + MstCD(CInt(TempArray3(0))).CEdiInfKet3 + MstCD(CInt(TempArray3(0))).CEdiInfKet4) <> Len(TempArray(4)) Or Not IsNumeric(TempArray(4)) Then
                                        Call SateiHenreiListup("ﾁｪｯｸ", "ｺﾒﾝﾄ", SateiHenreiCheck(i), _
                                                               "コメントの入力規則誤り", _
                                                               "当該コメントはコメント文の空白部分に組み合わせる数字入力が必要です", _
                                                               TempArray2(3) & "に対する入力数字(" & TempArray(4) & ")")
                                        lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                    End If
                                Case "42"
                                    ' Pattern 42 accepts any text that IsNumeric accepts,
                                    ' including a sign or a decimal point.
                                    If Not IsNumeric(TempArray(4)) Then
                                        Call SateiHenreiListup("ﾁｪｯｸ", "ｺﾒﾝﾄ", SateiHenreiCheck(i), _
                                                               "コメントの入力規則誤り", _
                                                               "当該コメントは数値の入力が必要です", _
                                                               TempArray2(3) & "に対する入力数値(" & TempArray(4) & ")")
                                        lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                    End If
                                Case "50"
                                    ErrKind = 0
                                    ' Pattern 50 is GYYMMDD: an era digit of 1 to 5, a month of 01
                                    ' to 12, and a day of 00 or a day within the month's length
                                    ' after conversion to the Western calendar. Example: day 31 in
                                    ' a 30-day month is reported.
                                    If Len(TempArray(4)) <> 7 Or Not IsNumeric(TempArray(4)) Then
                                        ErrKind = 1
                                    ElseIf CInt(Mid(TempArray(4), 1, 1)) < 1 Or CInt(Mid(TempArray(4), 1, 1)) > 5 Then
                                        ErrKind = 2
                                    ElseIf CInt(Mid(TempArray(4), 4, 2)) < 1 Or CInt(Mid(TempArray(4), 4, 2)) > 12 Then
                                        ErrKind = 2
                                    ElseIf CInt(Mid(TempArray(4), 6, 2)) <> 0 Then
                                        SIDate = WarekiToSeireki(TempArray(4))
                                        ' The converted date is read as a year in characters 1 to
                                        ' 4 and a month in characters 6 and 7, the same layout as
                                        ' WORLD1.
                                        HCWork7 = Date.DaysInMonth(CInt(Mid(SIDate, 1, 4)), CInt(Mid(SIDate, 6, 2)))
                                        If CInt(Mid(TempArray(4), 6, 2)) < 0 Or CInt(Mid(TempArray(4), 6, 2)) > HCWork7 Then ErrKind = 2
                                    End If
                                    If ErrKind = 1 Then
                                        Call SateiHenreiListup("ﾁｪｯｸ", "ｺﾒﾝﾄ", SateiHenreiCheck(i), _
                                                               "コメントの入力規則誤り", _
                                                               "当該コメントは年月日7桁(GYYMMDD)の入力が必要です", _
                                                               TempArray2(3) & "に対する入力年月日(" & TempArray(4) & ")")
                                        lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                    ElseIf ErrKind = 2 Then
                                        Call SateiHenreiListup("ﾁｪｯｸ", "ｺﾒﾝﾄ", SateiHenreiCheck(i), _
                                                               "コメントの入力規則誤り", _
                                                               "当該コメントは年月日7桁(GYYMMDD)の入力が必要です(年月日誤り)", _
                                                               TempArray2(3) & "に対する入力年月日(" & TempArray(4) & ")")
                                        lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                    End If
                                    ' With Opt1, a date whose first five digits, compared as an
                                    ' integer, exceed RISinryoDate is reported.
                                    If InStr(SateiHenreiCheckCode, "CO000001Opt1") >= 1 Then
                                        If IsNumeric(Mid(TempArray(4), 1, 5)) Then
                                            ' The first five digits are compared as one integer
                                            ' with RISinryoDate. This runs even when the date
                                            ' failed above, as long as those five characters are
                                            ' numeric.
                                            If CInt(Mid(TempArray(4), 1, 5)) > RInfo(RezeptDispNo - 1).RISinryoDate Then
                                                Call SateiHenreiListup("ﾁｪｯｸ", "ｺﾒﾝﾄ", SateiHenreiCheck(i), _
                                                                       "コメントの入力規則誤り", _
                                                                       "当該コメントの年月日に診療年月の翌月以降が記録されています（要確認）", _
                                                                       TempArray2(3) & "に対する入力年月日(" & TempArray(4) & ")")
                                                lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                            End If
                                        End If
                                    End If
                                Case "51"
                                    TimeOK = True
                                    ' Pattern 51 is HHMM, with an hour of 00 to 23 and a minute of
                                    ' 00 to 59. The full-width texts "００００" and "２４００" are
                                    ' accepted as written.
                                    If Len(TempArray(4)) <> 4 Or Not IsNumeric(TempArray(4)) Then
                                        TimeOK = False
                                    ElseIf TempArray(4) = "００００" Or TempArray(4) = "２４００" Then
                                        TimeOK = True
                                    ElseIf CInt(Mid(TempArray(4), 1, 2)) < 0 Or CInt(Mid(TempArray(4), 1, 2)) > 23 Then
                                        TimeOK = False
                                    ElseIf CInt(Mid(TempArray(4), 3, 2)) < 0 Or CInt(Mid(TempArray(4), 3, 2)) > 59 Then
                                        TimeOK = False
                                    End If
                                    If Not TimeOK Then
                                        Call SateiHenreiListup("ﾁｪｯｸ", "ｺﾒﾝﾄ", SateiHenreiCheck(i), _
                                                               "コメントの入力規則誤り", _
                                                               "当該コメントは時刻4桁(HHMM)の入力が必要です", _
                                                               TempArray2(3) & "に対する入力時刻(" & TempArray(4) & ")")
                                        lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                    End If
                                Case "52"
                                    ' Pattern 52 only requires a numeric value.
                                    If Not IsNumeric(TempArray(4)) Then
                                        Call SateiHenreiListup("ﾁｪｯｸ", "ｺﾒﾝﾄ", SateiHenreiCheck(i), _
                                                               "コメントの入力規則誤り", _
                                                               "当該コメントは時間(分)の数値(分で入力)が必要です", _
                                                               TempArray2(3) & "に対する入力時間(分)(" & TempArray(4) & ")")
                                        lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                    End If
                                Case "53"
                                    ErrKind = 0
                                    ' Pattern 53 is DDHHMM, with a day from 01 up to the length of
                                    ' the treatment month. A time part of 0000, or 2400 and above,
                                    ' is accepted without the hour and minute tests. Example:
                                    ' "152430" passes.
                                    If Len(TempArray(4)) <> 6 Or Not IsNumeric(TempArray(4)) Then
                                        ErrKind = 1
                                    Else
                                        ' The day limit comes from the treatment month, not from
                                        ' the entered value.
                                        SIDate = WORLD1
                                        HCWork7 = Date.DaysInMonth(CInt(Mid(SIDate, 1, 4)), CInt(Mid(SIDate, 6, 2)))
                                        HCWork3 = CInt(Mid(TempArray(4), 1, 2))
                                        HCWork4 = CInt(Mid(TempArray(4), 3, 2))
                                        HCWork5 = CInt(Mid(TempArray(4), 5, 2))
                                        ' Example: "310900" in a 30-day month is a date error.
                                        If HCWork3 = 0 Or HCWork3 > HCWork7 Then
                                            ErrKind = 2
                                        ElseIf CInt(Mid(TempArray(4), 3, 4)) = 0 Or CInt(Mid(TempArray(4), 3, 4)) >= 2400 Then
                                            ErrKind = 0
                                        ElseIf HCWork4 < 0 Or HCWork4 > 23 Then
                                            ErrKind = 3
                                        ElseIf HCWork5 < 0 Or HCWork5 > 59 Then
                                            ErrKind = 3
                                        End If
                                    End If
                                    If ErrKind = 1 Then
                                        Call SateiHenreiListup("ﾁｪｯｸ", "ｺﾒﾝﾄ", SateiHenreiCheck(i), _
                                                               "コメントの入力規則誤り", _
                                                               "当該コメントは日時6桁(DDHHMM)の入力が必要です(桁数又は入力形式誤り)", _
                                                               TempArray2(3) & "に対する入力日時(" & TempArray(4) & ")")
                                        lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                    ElseIf ErrKind = 2 Then
                                        Call SateiHenreiListup("ﾁｪｯｸ", "ｺﾒﾝﾄ", SateiHenreiCheck(i), _
                                                               "コメントの入力規則誤り", _
                                                               "当該コメントは日時6桁(DDHHMM)の入力が必要です(日付誤り)", _
                                                               TempArray2(3) & "に対する入力日時(" & TempArray(4) & ")")
                                        lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                    ElseIf ErrKind = 3 Then
                                        Call SateiHenreiListup("ﾁｪｯｸ", "ｺﾒﾝﾄ", SateiHenreiCheck(i), _
                                                               "コメントの入力規則誤り", _
                                                               "当該コメントは日時6桁(DDHHMM)の入力が必要です(時刻誤り)", _
                                                               TempArray2(3) & "に対する入力日時(" & TempArray(4) & ")")
                                        lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                    End If
                                Case "80"
                                    ErrKind = 0
                                    ' Pattern 80 is 15 characters: a GYYMMDD date followed by an
                                    ' 8-character value. The date part is narrowed to half-width
                                    ' before the numeric test and is then checked like pattern 50.
                                    If Len(Trim(TempArray(4))) <> 15 Then
                                        Call SateiHenreiListup("ﾁｪｯｸ", "ｺﾒﾝﾄ", SateiHenreiCheck(i), _
                                                               "コメントの入力規則誤り", _
                                                               "当該コメントは検査年月日7桁(GYYMMDD)＋検査値8桁の入力が必要です", _
                                                               TempArray2(3) & "に対する入力年月日及び検査値(" & TempArray(4) & ")")
                                        lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                    Else
                                        ' KensaDate is the first seven characters converted to
                                        ' half-width, and KensaVal the last eight.
                                        KensaDate = StrConv(Mid(TempArray(4), 1, 7), VbStrConv.Narrow)
                                        KensaVal = StrConv(Mid(TempArray(4), 8, 8), VbStrConv.Narrow)
                                        If Len(KensaDate) <> 7 Or Not IsNumeric(KensaDate) Then
                                            ErrKind = 1
                                        ElseIf CInt(Mid(TempArray(4), 1, 1)) < 1 Or CInt(Mid(TempArray(4), 1, 1)) > 5 Then
                                            ErrKind = 1
                                        ElseIf CInt(Mid(TempArray(4), 4, 2)) < 1 Or CInt(Mid(TempArray(4), 4, 2)) > 12 Then
                                            ErrKind = 1
                                        ElseIf CInt(Mid(TempArray(4), 6, 2)) <> 0 Then
                                            ' The half-width date part is converted, so the month
                                            ' length comes from the date alone.
                                            SIDate = WarekiToSeireki(KensaDate)
                                            HCWork7 = Date.DaysInMonth(CInt(Mid(SIDate, 1, 4)), CInt(Mid(SIDate, 6, 2)))
                                            If CInt(Mid(TempArray(4), 6, 2)) < 0 Or CInt(Mid(TempArray(4), 6, 2)) > HCWork7 Then ErrKind = 1
                                        End If
                                        If ErrKind = 1 Then
                                            Call SateiHenreiListup("ﾁｪｯｸ", "ｺﾒﾝﾄ", SateiHenreiCheck(i), _
                                                                   "コメントの入力規則誤り", _
                                                                   "当該コメントは検査年月日7桁(GYYMMDD)＋検査値8桁の入力が必要です(年月日誤り)", _
                                                                   TempArray2(3) & "に対する入力年月日及び検査値(" & TempArray(4) & ")")
                                            lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                        End If
                                    End If
                                    ' Opt2 applies the same later-month test to the test date.
                                    If InStr(SateiHenreiCheckCode, "CO000001Opt2") >= 1 Then
                                        If IsNumeric(Mid(TempArray(4), 1, 5)) Then
                                            ' This is the same comparison as Opt1 of pattern 50:
                                            ' the first five digits against RISinryoDate.
                                            If CInt(Mid(TempArray(4), 1, 5)) > RInfo(RezeptDispNo - 1).RISinryoDate Then
                                                Call SateiHenreiListup("ﾁｪｯｸ", "ｺﾒﾝﾄ", SateiHenreiCheck(i), _
                                                                       "コメントの入力規則誤り", _
                                                                       "当該コメントの検査年月日に診療年月の翌月以降が記録されています（要確認）", _
                                                                       TempArray2(3) & "に対する入力年月日及び検査値(" & TempArray(4) & ")")
                                                lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                            End If
                                        End If
                                    End If
                                Case "90"
                                    ' Only the length and numeric form are tested. Example:
                                    ' "12345678" holds two codes and passes, while "123" is
                                    ' reported.
                                    If TempArray(4) <> "" Then
                                        ' Pattern 90 takes zero or more 4-digit modifier codes,
                                        ' and an empty field is accepted.
                                        If Len(TempArray(4)) Mod 4 <> 0 Or Not IsNumeric(TempArray(4)) Then
                                            Call SateiHenreiListup("ﾁｪｯｸ", "ｺﾒﾝﾄ", SateiHenreiCheck(i), _
                                                                   "コメントの入力規則誤り", _
                                                                   "当該コメントは修飾語コード４桁×個数分の入力が必要です", _
                                                                   "入力修飾語コード(" & TempArray(4) & ")")
                                            lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                        End If
                                    End If
                            End Select
                        End If
                    Next HCNo
                Case "OT000001"
                    ' This check needs at least two claims in the reference list and a selected
                    ' row.
                    If lsvRezeptReference.Items.Count <= 1 Then Exit Select
                    ' The markers and the first five characters are read from column 0 of the
                    ' selected row.
                    SelText = lsvRezeptReference.SelectedItems(0).SubItems(0).Text
                    ' "遅" sets class 1 and "返" sets class 2. When both appear, "返" wins.
                    If InStr(SelText, "遅") >= 1 Then SeikyuKbn = 1
                    If InStr(SelText, "返") >= 1 Then SeikyuKbn = 2
                    ' Every other row is compared with the selected one, so each matching row adds
                    ' its own finding.
                    For HCNo2 = 0 To lsvRezeptReference.Items.Count - 1
                        ErrMsg = ""
                        ErrInfo = ""
                        ' The selected row itself is skipped by its index.
                        If HCNo2 <> lsvRezeptReference.SelectedItems(0).Index Then
                            ' A pair is a candidate when the first five characters of column 0,
                            ' column 3, and character 4 of RSSyubetu all match.
                            If Mid(SelText, 1, 5) = Mid(lsvRezeptReference.Items(HCNo2).SubItems(0).Text, 1, 5) Then
                                If lsvRezeptReference.SelectedItems(0).SubItems(3).Text = lsvRezeptReference.Items(HCNo2).SubItems(3).Text Then
                                    If Mid(RInfo(CInt(lsvRezeptReference.SelectedItems(0).SubItems(11).Text) - 1).RSSyubetu, 4, 1) = Mid(RInfo(CInt(lsvRezeptReference.Items(HCNo2).SubItems(11).Text) - 1).RSSyubetu, 4, 1) Then
                                        ' Both rows need a non-empty column 6 to reach either
                                        ' comparison. When either one is empty, nothing is
                                        ' reported for that pair.
                                        If lsvRezeptReference.SelectedItems(0).SubItems(6).Text <> "" And lsvRezeptReference.Items(HCNo2).SubItems(6).Text <> "" Then
                                            ' Equal non-empty column 6 values give the duplicate
                                            ' message. For a 返 claim, another claim with an
                                            ' earlier billing date is listed only when it is
                                            ' itself a 返 claim.
                                            If lsvRezeptReference.SelectedItems(0).SubItems(6).Text = lsvRezeptReference.Items(HCNo2).SubItems(6).Text Then
                                                ErrMsg = "当該レセプトは重複請求となる可能性があります"
                                                If SeikyuKbn <> 2 Then
                                                    ' For any class other than 2, the other claim's
                                                    ' billing year-month is shown.
                                                    ErrInfo = "他請求年月：" & StrConv(Nengappi(CStr(RInfo(CInt(lsvRezeptReference.Items(HCNo2).SubItems(11).Text) - 1).RISeikyuDate), 0), VbStrConv.Narrow)
                                                Else
                                                    ' The billing dates are compared as numbers.
                                                    If RInfo(CInt(lsvRezeptReference.SelectedItems(0).SubItems(11).Text) - 1).RISeikyuDate > RInfo(CInt(lsvRezeptReference.Items(HCNo2).SubItems(11).Text) - 1).RISeikyuDate Then
                                                        If InStr(lsvRezeptReference.Items(HCNo2).SubItems(0).Text, "返") >= 1 Then
                                                            ErrInfo = "他請求年月：" & StrConv(Nengappi(CStr(RInfo(CInt(lsvRezeptReference.Items(HCNo2).SubItems(11).Text) - 1).RISeikyuDate), 0), VbStrConv.Narrow)
                                                        End If
                                                    Else
                                                        ErrInfo = "他請求年月：" & StrConv(Nengappi(CStr(RInfo(CInt(lsvRezeptReference.Items(HCNo2).SubItems(11).Text) - 1).RISeikyuDate), 0), VbStrConv.Narrow)
                                                    End If
                                                End If
                                            End If
                                        Else
                                            ' Otherwise columns 6 and 9 of each claim are split on
                                            ' "･", and any shared non-empty value lists the other
                                            ' claim. ErrMsg stays empty in this branch.
                                            SelAry = Split(lsvRezeptReference.SelectedItems(0).SubItems(6).Text & "･" & lsvRezeptReference.SelectedItems(0).SubItems(9).Text, "･")
                                            RefAry = Split(lsvRezeptReference.Items(HCNo2).SubItems(6).Text & "･" & lsvRezeptReference.Items(HCNo2).SubItems(9).Text, "･")
                                            MatchFlg = False
                                            For HCCount = 0 To UBound(SelAry)
                                                For HCCount2 = 0 To UBound(RefAry)
                                                    ' Empty parts are ignored, so two blank columns
                                                    ' never match.
                                                    If SelAry(HCCount) <> "" And SelAry(HCCount) = RefAry(HCCount2) Then MatchFlg = True
                                                Next HCCount2
                                            Next HCCount
                                            If MatchFlg Then
                                                ErrInfo = "他請求年月：" & StrConv(Nengappi(CStr(RInfo(CInt(lsvRezeptReference.Items(HCNo2).SubItems(11).Text) - 1).RISeikyuDate), 0), VbStrConv.Narrow)
                                            End If
                                        End If
                                        ' A finding is added only when ErrInfo was set. A
                                        ' duplicate message without a qualifying billing date adds
                                        ' nothing.
                                        If ErrInfo <> "" Then
                                            ' These labels show whether the other claim is a late
                                            ' (遅) or a returned (返) claim.
                                            If InStr(lsvRezeptReference.Items(HCNo2).SubItems(0).Text, "遅") >= 1 Then ErrInfo &= "（月遅請求）"
                                            If InStr(lsvRezeptReference.Items(HCNo2).SubItems(0).Text, "返") >= 1 Then ErrInfo &= "（返戻請求）"
                                            Call SateiHenreiListup("ﾁｪｯｸ", "請求", SateiHenreiCheck(i), _
                                                                   "レセプトの重複請求", _
                                                                   ErrMsg, ErrInfo)
                                            lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next HCNo2
                Case "SIH00001"
                    ' Only claims whose RINyuGai is not 1 are checked.
                    If RInfo(RezeptDispNo - 1).RINyuGai <> 1 Then
                        NyuinDay = ""
                        GaWork = ""
                        For HCNo = HCRecNoS To HCRecNoE
                            TempArray = Split(RezeptData(HCNo), ",")
                            Select Case TempArray(0)
                                Case "RE"
                                    ' RE field 8 and BU field 2 are taken only as 8-character
                                    ' values, the same yyyyMMdd form as the day keys built below.
                                    If TempArray(8) <> "" And Len(TempArray(8)) = 8 Then NyuinDay = NyuinDay & TempArray(8) & ","
                                Case "BU"
                                    If TempArray(2) <> "" And Len(TempArray(2)) = 8 Then NyuinDay = NyuinDay & TempArray(2) & ","
                                Case "GA"
                                    ' Field 3 of the last GA record in the range is kept, and each
                                    ' of its characters is read as one day.
                                    GaWork = TempArray(3)
                            End Select
                        Next HCNo
                        OptFlg = False
                        ' The scan runs from day 31 down. The unmarked day just before each run of
                        ' SandyBrown or BurlyWood days is taken as an admission day when the GA
                        ' record has "0" at that day's position. Example: days 5 to 8 marked adds
                        ' day 04. A run that starts on day 1 adds nothing.
                        For HCCount = 30 To 0 Step -1
                            ' Both SandyBrown and BurlyWood count as marked days.
                            If NDay(HCCount).BackColor = Color.SandyBrown Or NDay(HCCount).BackColor = Color.BurlyWood Then
                                If Not OptFlg Then OptFlg = True
                            ElseIf OptFlg Then
                                ' An empty GaWork gives no character at any position, so no day is
                                ' added.
                                If Mid(GaWork, HCCount + 1, 1) = "0" Then NyuinDay = NyuinDay & Replace(WORLD1, "/", "") & ZeroStr(CStr(HCCount + 1), 2, 0) & ","
                                OptFlg = False
                            End If
                        Next HCCount
                        ' The option string is split on commas, and each entry is searched for the
                        ' row's code.
                        OptArray = Split(SateiHenreiHiOptSIH00001, ",")
                        For HCNo = HCRecNoS To HCRecNoE
                            If Mid(RezeptContents(HCNo), 1, 2) = "SI" Then
                                TempArray2 = Split(RezeptContents(HCNo), ",")
                                ' The code is first searched in the whole option string and then
                                ' in each option entry. Both are substring searches.
                                If InStr(SateiHenreiHiOptSIH00001, TempArray2(1)) >= 1 Then
                                    For HCCount = 0 To UBound(OptArray)
                                        ' A code found in several option entries reports its days
                                        ' once for each entry.
                                        If InStr(OptArray(HCCount), TempArray2(1)) >= 1 Then
                                            TempArray = Split(RezeptData(HCNo), ",")
                                            For HCCount2 = 0 To 30
                                                ' Only numeric day fields of 1 or more count as
                                                ' billed.
                                                If TempArray(13 + HCCount2) <> "" And IsNumeric(TempArray(13 + HCCount2)) Then
                                                    If CInt(TempArray(13 + HCCount2)) >= 1 Then
                                                        ' A billed day passes only when its yyyyMMdd key
                                                        ' appears in NyuinDay.
                                                        If InStr(NyuinDay, Replace(WORLD1, "/", "") & ZeroStr(CStr(HCCount2 + 1), 2, 0)) = 0 Then
                                                            Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), _
                                                                                   "入院・算定日誤り", _
                                                                                   "入院日以外に診療行為「" & TempArray2(3) & "」を算定", _
                                                                                   CStr(HCCount2 + 1) & "日")
                                                            lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                                        End If
                                                    End If
                                                End If
                                            Next HCCount2
                                        End If
                                    Next HCCount
                                End If
                            End If
                        Next HCNo
                    End If
                Case "SIH00002"
                    If RInfo(RezeptDispNo - 1).RINyuGai <> 1 Then
                        NyuinDay = ""
                        GaWork = ""
                        For HCNo = HCRecNoS To HCRecNoE
                            TempArray = Split(RezeptData(HCNo), ",")
                            Select Case TempArray(0)
                                ' Only BU field 3 feeds this list. RE records are not read.
                                Case "BU"
                                    If TempArray(3) <> "" And Len(TempArray(3)) = 8 Then NyuinDay = NyuinDay & TempArray(3) & ","
                                Case "GA"
                                    GaWork = TempArray(3)
                            End Select
                        Next HCNo
                        OptFlg = False
                        ' The scan runs forward, and the last marked day of each run is added. The
                        ' day number is HCCount, the index of the first unmarked day after the
                        ' run. Example: days 5 to 8 marked adds day 08. A run that reaches day 31
                        ' adds nothing. An empty GA record accepts every run end.
                        For HCCount = 0 To 30
                            If NDay(HCCount).BackColor = Color.SandyBrown Or NDay(HCCount).BackColor = Color.BurlyWood Then
                                If Not OptFlg Then OptFlg = True
                            ElseIf OptFlg Then
                                If GaWork = "" Or Mid(GaWork, HCCount + 1, 1) = "0" Then NyuinDay = NyuinDay & Replace(WORLD1, "/", "") & ZeroStr(CStr(HCCount), 2, 0) & ","
                                OptFlg = False
                            End If
                        Next HCCount
                        OptArray = Split(SateiHenreiHiOptSIH00002, ",")
                        For HCNo = HCRecNoS To HCRecNoE
                            If Mid(RezeptContents(HCNo), 1, 2) = "SI" Then
                                TempArray2 = Split(RezeptContents(HCNo), ",")
                                If InStr(SateiHenreiHiOptSIH00002, TempArray2(1)) >= 1 Then
                                    For HCCount = 0 To UBound(OptArray)
                                        If InStr(OptArray(HCCount), TempArray2(1)) >= 1 Then
                                            TempArray = Split(RezeptData(HCNo), ",")
                                            For HCCount2 = 0 To 30
                                                If TempArray(13 + HCCount2) <> "" And IsNumeric(TempArray(13 + HCCount2)) Then
                                                    If CInt(TempArray(13 + HCCount2)) >= 1 Then
                                                        If InStr(NyuinDay, Replace(WORLD1, "/", "") & ZeroStr(CStr(HCCount2 + 1), 2, 0)) = 0 Then
                                                            Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), _
                                                                                   "入院・算定日誤り", _
                                                                                   "退院日以外に診療行為「" & TempArray2(3) & "」を算定", _
                                                                                   CStr(HCCount2 + 1) & "日")
                                                            lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                                        End If
                                                    End If
                                                End If
                                            Next HCCount2
                                        End If
                                    Next HCCount
                                End If
                            End If
                        Next HCNo
                    End If

                Case "SIHKA001"
                    ' Each option entry is a comma list. Its items from index 1 onward read "code
                    ' or words･…･name〔limit〕".
                    If SateiHenreiHiOptSIHKA001(0) <> "" Then
                        For HCNo2 = 0 To UBound(SateiHenreiHiOptSIHKA001)
                            ' Item 0 of each entry is not read as a rule. Rules start at item 1.
                            OptArray = Split(SateiHenreiHiOptSIHKA001(HCNo2), ",")
                            ' An entry whose item 1 is empty is skipped as a whole.
                            If OptArray(1) <> "" Then
                                For HCCount3 = 1 To UBound(OptArray)
                                    IncWord = ""
                                    ExcWord = ""
                                    ' Field 0 is the code or the words, and field 2 holds the name
                                    ' and the limit. Field 1 is not read.
                                    TempArray = Split(OptArray(HCCount3), "･")
                                    ' HCDay is rebuilt for every rule, so counts do not carry over
                                    ' between rules.
                                    ReDim HCDay(30)
                                    ' Example: "name〔3〕" gives KaName "name" and a limit of "3". A
                                    ' field without "〔" leaves no element 1, and the assignment
                                    ' after this line fails.
                                    TempArray2 = Split(TempArray(2), "〔")
                                    TempArray2(1) = Replace(TempArray2(1), "〕", "")
                                    KaName = Trim(TempArray2(0))
                                    ' A non-numeric limit skips the counting, so HCDay stays zero.
                                    If IsNumeric(TempArray2(1)) = True Then
                                        HCLimit = CInt(TempArray2(1))

                                        For HCNo3 = 0 To UBound(FutanAry)
                                            ' Here the range is assigned before the zero test. A
                                            ' claim from another month leaves HCRecNoE at 0 until
                                            ' the next check resets the range.
                                            HCRecNoS = FutanAry(HCNo3)
                                            HCRecNoE = JyukyuAry(HCNo3)
                                            If HCRecNoE <> 0 Then
                                                For HCNo = HCRecNoS To HCRecNoE
                                                    If Mid(RezeptData(HCNo), 1, 2) = "SI" Then
                                                        ' A numeric field 0 is a code, matched exactly
                                                        ' against field 3 of the row.
                                                        If IsNumeric(TempArray(0)) = True Then
                                                            TempArray2 = Split(RezeptData(HCNo), ",")
                                                            If TempArray(0) = TempArray2(3) Then
                                                                For HCCount = 0 To 30
                                                                    If IsNumeric(TempArray2(13 + HCCount)) = True Then
                                                                        HCDay(HCCount) = HCDay(HCCount) + CInt(TempArray2(13 + HCCount))
                                                                    End If
                                                                Next HCCount
                                                            End If
                                                        Else
                                                            TempArray2 = Split(RezeptContents(HCNo), ",")
                                                            TempArray3 = Split(KaName, "　")
                                                            base_Val = True
                                                            For Each base_Str In TempArray3
                                                                If InStr(base_Str, "［≠］") = 0 Then
                                                                    If InStr(TempArray2(3), base_Str) = 0 Then
                                                                        base_Val = False
                                                                    End If
                                                                Else
                                                                    base_Str = Replace(base_Str, "［≠］", "")
                                                                    If InStr(TempArray2(3), base_Str) >= 1 Then
                                                                        base_Val = False
                                                                    End If
                                                                End If
                                                            Next
                                                            If base_Val = True Then
                                                                TempArray3 = Split(RezeptData(HCNo), ",")
                                                                For HCCount = 0 To 30
                                                                    If IsNumeric(TempArray3(13 + HCCount)) = True Then
                                                                        HCDay(HCCount) = HCDay(HCCount) + CInt(TempArray3(13 + HCCount))
                                                                    End If
                                                                Next HCCount
                                                            End If
                                                        End If
                                                    End If
                                                Next HCNo
                                            End If
                                        Next HCNo3
                                    End If
                                    ' Rows of all same-month claims are pooled, with no test for
                                    ' rows in the displayed claim, unlike SI000001.
                                    DayList = ""
                                    For HCCount = 0 To 30
                                        ' Days whose total exceeds the limit and that the chart
                                        ' marks are listed with their counts.
                                        If HCDay(HCCount) > HCLimit Then
                                            If RInfo(RezeptDispNo - 1).RINyuGai = 1 And GDay(HCCount).BackColor = Color.LimeGreen Or RInfo(RezeptDispNo - 1).RINyuGai <> 1 And NDay(HCCount).BackColor = Color.SandyBrown Then
                                                If DayList = "" Then
                                                    DayList = CStr(HCCount + 1) & "日(" & CStr(HCDay(HCCount)) & "回)"
                                                Else
                                                    DayList = DayList & "･" & CStr(HCCount + 1) & "日(" & CStr(HCDay(HCCount)) & "回)"
                                                End If
                                            End If
                                        End If
                                    Next HCCount
                                    If DayList <> "" Then
                                        ' Code rules show the name part in the message, and word
                                        ' rules show the words.
                                        If IsNumeric(TempArray(0)) = True Then
                                            Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), _
                                                                           "算定誤り", _
                                                                           "算定上限数越え（１日）「" & KaName & "」", _
                                                                            DayList)
                                        Else
                                            ' For word rules the message rebuilds the included and
                                            ' the excluded words, joined by "、", with the leading
                                            ' "、" removed.
                                            TempArray2 = Split(KaName, "　")
                                            For Each base_Str In TempArray2
                                                If InStr(base_Str, "［≠］") = 0 Then
                                                    IncWord = IncWord & "、" & base_Str
                                                Else
                                                    base_Str = Replace(base_Str, "［≠］", "")
                                                    ExcWord = ExcWord & "、" & base_Str
                                                End If
                                            Next
                                            ' Example: the words "処置" and "［≠］判断料" give IncWord
                                            ' "処置" and ExcWord "判断料".
                                            If Mid(IncWord, 1, 1) = "、" Then
                                                IncWord = Mid(IncWord, 2, Len(IncWord) - 1)
                                            End If
                                            If Mid(ExcWord, 1, 1) = "、" Then
                                                ExcWord = Mid(ExcWord, 2, Len(ExcWord) - 1)
                                            End If
                                            Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), _
                                                                           "算定誤り", _
                                                                           "算定上限数越え（１日）「" & IncWord & "」を含み、「" & ExcWord & "」を含まない診療行為", _
                                                                            DayList)
                                        End If
                                        lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                    End If
                                Next HCCount3
                            End If
                        Next HCNo2
                    End If
                Case "SIHKA002"
                    DateWork = Date.Parse(WORLD1 & "/1")

                Case "SIHKA003"

                Case "SIHKA004"

                Case "SIHKA005"

                Case "SIH60001"
                    '項目別チェック
                    If SateiHenreiHiOptSIH60001(0) <> "" Then
                        For HCNo2 = 0 To UBound(SateiHenreiHiOptSIH60001)
                            ' Item 0 is the label and item 1 the daily limit. Items 2 onward are
                            ' rules, each with its own HCDay2 column.
                            OptArray = Split(SateiHenreiHiOptSIH60001(HCNo2), ",")
                            ' An entry whose item 2 is empty is skipped.
                            If OptArray(2) <> "" Then
                                ' There is one HCDay2 column per rule. Example: an entry with
                                ' items 0 to 4 has three rules, in columns 0 to 2.
                                ReDim HCDay2(30, UBound(OptArray) - 2)
                                For HCNo3 = 0 To UBound(FutanAry)
                                    If JyukyuAry(HCNo3) <> 0 Then
                                        HCRecNoS = FutanAry(HCNo3)
                                        HCRecNoE = JyukyuAry(HCNo3)
                                        For HCNo = HCRecNoS To HCRecNoE
                                            ' The SI test reads RezeptContents here, while the day
                                            ' counts come from RezeptData at the same index.
                                            If Mid(RezeptContents(HCNo), 1, 2) = "SI" Then
                                                TempArray = Split(RezeptData(HCNo), ",")
                                                ' Every rule is applied to every row, so a row
                                                ' matched by two rules is counted twice.
                                                For HCCount = 2 To UBound(OptArray)
                                                    TempArray2 = Split(OptArray(HCCount), "･")
                                                    ' A rule starting with "－" matches by the words in
                                                    ' its third "･" field, using the same ［≠］ rule as
                                                    ' SIHKA001. Any other rule must match procedure code
                                                    ' field 3 exactly.
                                                    If Mid(TempArray2(0), 1, 1) <> "－" Then
                                                        ' A code rule must equal field 3 exactly here.
                                                        ' SIH60002 instead matches the code anywhere in the
                                                        ' rule text.
                                                        If TempArray2(0) = TempArray(3) Then
                                                            For HCCount2 = 0 To 30
                                                                If IsNumeric(TempArray(13 + HCCount2)) = True Then
                                                                    HCDay2(HCCount2, HCCount - 2) = HCDay2(HCCount2, HCCount - 2) + CInt(TempArray(13 + HCCount2))
                                                                End If
                                                            Next HCCount2
                                                        End If
                                                    Else
                                                        TempArray3 = Split(RezeptContents(HCNo), ",")
                                                        OptFlg = True
                                                        base_Val = True
                                                        ' Word rules take their words from field 2 of the
                                                        ' rule.
                                                        For Each base_Str In Split(TempArray2(2), "　")
                                                            If InStr(base_Str, "［≠］") = 0 Then
                                                                If InStr(TempArray3(3), base_Str) = 0 Then
                                                                    base_Val = False
                                                                End If
                                                            Else
                                                                base_Str = Replace(base_Str, "［≠］", "")
                                                                If InStr(TempArray3(3), base_Str) >= 1 Then
                                                                    base_Val = False
                                                                End If
                                                            End If
                                                        Next
                                                        If base_Val = True Then
                                                            For HCCount2 = 0 To 30
                                                                If IsNumeric(TempArray(13 + HCCount2)) = True Then
                                                                    HCDay2(HCCount2, HCCount - 2) = HCDay2(HCCount2, HCCount - 2) + CInt(TempArray(13 + HCCount2))
                                                                End If
                                                            Next HCCount2
                                                        End If
                                                    End If
                                                Next HCCount
                                            End If
                                        Next HCNo
                                    End If
                                Next HCNo3
                                WORLD2 = ""
                                For HCCount2 = 0 To 30
                                    ' HCTotal restarts for each day.
                                    HCTotal = 0
                                    For HCCount = 2 To UBound(OptArray)
                                        HCTotal = HCTotal + HCDay2(HCCount2, HCCount - 2)
                                    Next HCCount
                                    ' The counts of all rules are summed per day, and a marked day
                                    ' above the limit is reported.
                                    If HCTotal > CInt(OptArray(1)) Then
                                        If RInfo(RezeptDispNo - 1).RINyuGai = 1 And GDay(HCCount2).BackColor = Color.LimeGreen Or RInfo(RezeptDispNo - 1).RINyuGai <> 1 And NDay(HCCount2).BackColor = Color.SandyBrown Then
                                            If WORLD2 = "" Then
                                                WORLD2 = CStr(HCCount2 + 1) & "日(" & CStr(HCTotal) & "回)"
                                            Else
                                                WORLD2 = WORLD2 & "･" & CStr(HCCount2 + 1) & "日(" & CStr(HCTotal) & "回)"
                                            End If
                                        End If
                                    End If
                                Next HCCount2
                                If WORLD2 <> "" Then
                                    ' Item 0 names the entry in the message.
                                    Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), _
                                                           "算定誤り", _
                                                           "算定上限数越え（同日）「" & OptArray(0) & "」", _
                                                           WORLD2)
                                    lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                End If
                            End If
                        Next HCNo2
                    End If
                Case "SIH60002"
                    '項目別チェック
                    If SateiHenreiHiOptSIH60002(0) <> "" Then
                        For HCNo2 = 0 To UBound(SateiHenreiHiOptSIH60002)
                            OptArray = Split(SateiHenreiHiOptSIH60002(HCNo2), ",")
                            If OptArray(2) <> "" Then
                                ' The layout is the same as in SIH60001, but the limit applies to
                                ' the whole month.
                                ReDim HCDay2(30, UBound(OptArray) - 2)
                                For HCNo3 = 0 To UBound(FutanAry)
                                    If JyukyuAry(HCNo3) <> 0 Then
                                        HCRecNoS = FutanAry(HCNo3)
                                        HCRecNoE = JyukyuAry(HCNo3)
                                        For HCNo = HCRecNoS To HCRecNoE
                                            If Mid(RezeptContents(HCNo), 1, 2) = "SI" Then
                                                TempArray = Split(RezeptData(HCNo), ",")
                                                For HCCount = 2 To UBound(OptArray)
                                                    TempArray2 = Split(OptArray(HCCount), "･")
                                                    If Mid(TempArray2(0), 1, 1) <> "－" Then
                                                        ' Code rules here match when the code appears
                                                        ' anywhere in the rule text.
                                                        If InStr(OptArray(HCCount), TempArray(3)) >= 1 Then
                                                            For HCCount2 = 0 To 30
                                                                If IsNumeric(TempArray(13 + HCCount2)) = True Then
                                                                    HCDay2(HCCount2, HCCount - 2) = HCDay2(HCCount2, HCCount - 2) + CInt(TempArray(13 + HCCount2))
                                                                End If
                                                            Next HCCount2
                                                        End If
                                                    Else
                                                        TempArray3 = Split(RezeptContents(HCNo), ",")
                                                        base_Val = True
                                                        For Each base_Str In Split(TempArray2(2), "　")
                                                            If InStr(base_Str, "［≠］") = 0 Then
                                                                If InStr(TempArray3(3), base_Str) = 0 Then
                                                                    base_Val = False
                                                                End If
                                                            Else
                                                                base_Str = Replace(base_Str, "［≠］", "")
                                                                If InStr(TempArray3(3), base_Str) >= 1 Then
                                                                    base_Val = False
                                                                End If
                                                            End If
                                                        Next
                                                        If base_Val = True Then
                                                            For HCCount2 = 0 To 30
                                                                If IsNumeric(TempArray(13 + HCCount2)) = True Then
                                                                    HCDay2(HCCount2, HCCount - 2) = HCDay2(HCCount2, HCCount - 2) + CInt(TempArray(13 + HCCount2))
                                                                End If
                                                            Next HCCount2
                                                        End If
                                                    End If

                                                Next HCCount
                                            End If
                                        Next HCNo
                                    End If
                                Next HCNo3
                                ' The limit applies to the month total of all rules over all days.
                                ' The chart marks are not consulted.
                                HCTotal = 0
                                For HCCount = 2 To UBound(OptArray)
                                    For HCCount2 = 0 To 30
                                        HCTotal = HCTotal + HCDay2(HCCount2, HCCount - 2)
                                    Next HCCount2
                                Next HCCount
                                ' Example: a limit of 4 with rule totals of 2, 2 and 1 gives 5,
                                ' which is reported as "5回".
                                If HCTotal > CInt(OptArray(1)) Then
                                    Call SateiHenreiListup("ﾁｪｯｸ", "診療", SateiHenreiCheck(i), _
                                                           "算定誤り", _
                                                           "算定上限数越え（同月）「" & OptArray(0) & "」", _
                                                           CStr(HCTotal) & "回")
                                    lsvSateiHenreiList.Items(lsvSateiHenreiList.Items.Count - 1).BackColor = CY
                                End If
                            End If
                        Next HCNo2
                    End If
            End Select
        Next i
        ' This runs once after all entries, even when no finding was added.
        Call ToolLeftButtonColorChange("SateiHenreiInfo")
        ' The columns are sized to their header text.
        lsvSateiHenreiList.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        ' Column 2 is hidden after the auto-resize, because the resize would otherwise widen it
        ' again.
        lsvSateiHenreiList.Columns(2).Width = 0
    End Sub
End Class
