' Filters the loaded receipt records held in RInfo against the criteria chosen in the filter
' settings dialog, and lets the user turn the filter off again. FilterListSetup_Click shows the
' dialog and reads the shared Filter_* values. It tests each record in turn and collects the
' 1-based numbers of the matches in FilterRezeptNo. It then sets RezeptMax_Filter,
' RezeptFilterDispNo and RezeptDispNo and shows the first match through GetMeisai. FilterRunFlag
' is shared state: it must be True once the dialog closes for filtering to run, it stays True only
' when at least one record matched, and FilterListRelease_Click sets it back to False after a
' confirmation.
Imports System.Runtime.InteropServices
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Data.OleDb

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    Private Sub FilterListSetup_Click(sender As Object, e As EventArgs) Handles btnFilterListSetup.Click, mnuSearchFilterSet.Click
        Dim i As Integer
        Dim CountMax As Integer
        Dim DataMax As Integer

        Dim flgCheckList As Boolean
        Dim flgCheckLoop As Boolean
        Dim dateSt As String
        Dim dateEd As String
        Dim ageSt As Integer
        Dim ageEd As Integer
        Dim KarteNoSt As Double
        Dim KarteNoEd As Double
        Dim TensuSt As Integer
        Dim TensuEd As Integer
        Dim OneDayCheck As Integer
        Dim flgFilterKubunAll As Boolean
        Dim flgFilterKubun1 As Boolean
        Dim flgFilterKubun2 As Boolean
        Dim flgFilterKubun3 As Boolean

        ' Nothing is loaded when RezeptMax is zero, so the dialog is not even shown; the message
        ' says no receipt file has been read.
        If RezeptMax = 0 Then
            MsgBox("レセプトファイルが読み込まれていません。", vbOKOnly, "フィルタ設定")
            Exit Sub
        End If

        ' The dialog is modal, so the Filter_* values and FilterRunFlag read below are whatever
        ' they hold once it closes.
        With New Form_SettingFilter
            .ShowDialog()
            .Dispose()
        End With

        ' Leaving here keeps the current display and any earlier FilterRezeptNo untouched, since
        ' the array is only reset further down.
        If FilterRunFlag = False Then
            Exit Sub
        End If

        DataMax = 0

        ' Target "1" scans only the first RezeptMax records, and any other target scans all
        ' RezeptMax_All; indexes start at 0, so CountMax is the count minus one.
        If Filter_Target = "1" Then
            CountMax = RezeptMax - 1
        Else
            CountMax = RezeptMax_All - 1
        End If

        '診療年月判定用
        dateSt = ""
        dateEd = ""
        ' Only targets "3" and "4" set a date range. The slashes are removed before SEItoWA
        ' converts the bounds, and empty bounds mean no date test at all.
        If Filter_Target = "3" Or Filter_Target = "4" Then
            dateSt = SEItoWA(Replace(Filter_TargetSt, "/", ""))
            dateEd = SEItoWA(Replace(Filter_TargetEd, "/", ""))
        End If

        '領収証種類判定用
        If Filter_TargetSKubun = "123" Then
            ' "123" allows every kind, so the per-record kind test below is skipped entirely;
            ' otherwise each digit present enables one kind, e.g. "13" allows kinds 1 and 3 but
            ' not 2.
            flgFilterKubunAll = True
        Else
            flgFilterKubunAll = False
        End If
        If InStr(Filter_TargetSKubun, "1") <> 0 Then
            flgFilterKubun1 = True
        Else
            flgFilterKubun1 = False
        End If
        If InStr(Filter_TargetSKubun, "2") <> 0 Then
            flgFilterKubun2 = True
        Else
            flgFilterKubun2 = False
        End If
        If InStr(Filter_TargetSKubun, "3") <> 0 Then
            flgFilterKubun3 = True
        Else
            flgFilterKubun3 = False
        End If

        ' The result list is reset to a single slot here, so an earlier filter's results are lost
        ' from this point even if nothing matches.
        ReDim FilterRezeptNo(0)

        ' The age range has no empty check and is applied to every record, inclusive at both ends.
        ageSt = Filter_OldSt
        ageEd = Filter_OldEd

        ' These defaults never act as a test, because the patient number check below runs only
        ' when Filter_KarteNoSt is non-empty, and then both bounds come from the filter values.
        KarteNoSt = 0
        KarteNoEd = 99999999

        If Filter_KarteNoSt <> "" Then
            KarteNoSt = Filter_KarteNoSt
            KarteNoEd = Filter_KarteNoEd
        End If

        ' The score range is likewise always applied, inclusive at both ends.
        TensuSt = Filter_TensuSt
        TensuEd = Filter_TensuEd

        For i = 0 To CountMax
            ' The Do loop runs its body at most once and serves as a block to leave early. Each
            ' failed test clears flgCheckList and exits; reaching the end sets flgCheckLoop, so
            ' the loop stops with flgCheckList still True.
            flgCheckList = True
            flgCheckLoop = False

            Do While flgCheckList And flgCheckLoop = False
                ' Target "3" compares the range with RISeikyuDate and target "4" with
                ' RISinryoDate, both ends inclusive.
                If dateSt <> "" Then
                    If Filter_Target = "3" Then
                        If RInfo(i).RISeikyuDate < dateSt Or dateEd < RInfo(i).RISeikyuDate Then
                            flgCheckList = False
                            Exit Do
                        End If
                    Else
                        If RInfo(i).RISinryoDate < dateSt Or dateEd < RInfo(i).RISinryoDate Then
                            flgCheckList = False
                            Exit Do
                        End If
                    End If
                End If

                If flgFilterKubunAll = False Then
                    ' A record with a non-empty RSHenreiSeikyuSearchNo counts as kind 3, whatever
                    ' its dates are.
                    If RInfo(i).RSHenreiSeikyuSearchNo <> "" Then
                        If flgFilterKubun3 = False Then
                            flgCheckList = False
                            Exit Do
                        End If
                    Else
                        ' Kind 1 is a record whose RISinryoDate is exactly one step before
                        ' RISeikyuDate, and kind 2 is anything else. When the value ends in 01,
                        ' subtracting 89 steps back across the hundreds, e.g. 202001 - 89 =
                        ' 201912; otherwise subtracting 1 is enough, e.g. 202005 - 1 = 202004.
                        If RInfo(i).RISeikyuDate Mod 100 = 1 Then
                            If RInfo(i).RISeikyuDate - 89 = RInfo(i).RISinryoDate Then
                                OneDayCheck = 1
                            Else
                                OneDayCheck = 2
                            End If
                        Else
                            If RInfo(i).RISeikyuDate - 1 = RInfo(i).RISinryoDate Then
                                OneDayCheck = 1
                            Else
                                OneDayCheck = 2
                            End If
                        End If

                        If OneDayCheck = 1 And flgFilterKubun1 = False Then
                            flgCheckList = False
                            Exit Do
                        End If
                        If OneDayCheck = 2 And flgFilterKubun2 = False Then
                            flgCheckList = False
                            Exit Do
                        End If
                    End If
                End If

                ' RISeikyuKikan values 1 and 2 pass only when their digit is in Filter_Kikan; any
                ' other value passes this test.
                If InStr(Filter_Kikan, "1") = 0 And RInfo(i).RISeikyuKikan = 1 Then
                    flgCheckList = False
                    Exit Do
                End If

                If InStr(Filter_Kikan, "2") = 0 And RInfo(i).RISeikyuKikan = 2 Then
                    flgCheckList = False
                    Exit Do
                End If

                ' RINyuGai 1 needs "1" in Filter_NyuGai, while 2 and 3 need "0" together with
                ' their own digit; for 3 that digit is "3" when RIDPCMeisai is 0 and "4"
                ' otherwise. Other RINyuGai values pass.
                If RInfo(i).RINyuGai = 1 Then
                    If InStr(Filter_NyuGai, "1") = 0 Then
                        flgCheckList = False
                        Exit Do
                    End If
                ElseIf RInfo(i).RINyuGai = 2 Then
                    ' The record is dropped unless both "0" and "2" are present, e.g.
                    ' Filter_NyuGai "02" keeps it and "2" alone drops it.
                    If InStr(Filter_NyuGai, "0") = 0 Or (InStr(Filter_NyuGai, "0") >= 1 And InStr(Filter_NyuGai, "2") = 0) Then
                        flgCheckList = False
                        Exit Do
                    End If
                ElseIf RInfo(i).RINyuGai = 3 Then
                    If RInfo(i).RIDPCMeisai = 0 Then
                        If InStr(Filter_NyuGai, "0") = 0 Or (InStr(Filter_NyuGai, "0") >= 1 And InStr(Filter_NyuGai, "3") = 0) Then
                            flgCheckList = False
                            Exit Do
                        End If
                    Else
                        If InStr(Filter_NyuGai, "0") = 0 Or (InStr(Filter_NyuGai, "0") >= 1 And InStr(Filter_NyuGai, "4") = 0) Then
                            flgCheckList = False
                            Exit Do
                        End If
                    End If
                End If

                '診療科
                If Filter_Ka <> "" Then
                    ' Only the first two characters of each department field are looked up in
                    ' Filter_Ka. With "1" only RSSinryoKa1 counts; otherwise a match in any of the
                    ' three fields keeps the record.
                    If Filter_KaSelectMain = "1" Then
                        If InStr(Filter_Ka, Mid(RInfo(i).RSSinryoKa1, 1, 2)) = 0 Then
                            flgCheckList = False
                            Exit Do
                        End If
                    Else
                        If InStr(Filter_Ka, Mid(RInfo(i).RSSinryoKa1, 1, 2)) = 0 Then
                            If InStr(Filter_Ka, Mid(RInfo(i).RSSinryoKa2, 1, 2)) = 0 Then
                                If InStr(Filter_Ka, Mid(RInfo(i).RSSinryoKa3, 1, 2)) = 0 Then
                                    flgCheckList = False
                                    Exit Do
                                End If
                            End If
                        End If
                    End If
                End If

                '性別
                If Filter_Gender <> "" Then
                    ' RISex is looked up as a substring of Filter_Gender, so the filter holds
                    ' every allowed value side by side.
                    If InStr(Filter_Gender, RInfo(i).RISex) = 0 Then
                        flgCheckList = False
                        Exit Do
                    End If
                End If

                '年齢
                If ageSt > RInfo(i).RIAge Or ageEd < RInfo(i).RIAge Then
                    flgCheckList = False
                    Exit Do
                End If

                '患者No.
                If Filter_KarteNoSt <> "" Then
                    ' When a number range is set, a non-numeric patient number is dropped; numeric
                    ' ones are compared as Double, inclusive at both ends.
                    If IsNumeric(RInfo(i).RSKarteNo) = True Then
                        If KarteNoSt > CDbl(RInfo(i).RSKarteNo) Or KarteNoEd < CDbl(RInfo(i).RSKarteNo) Then
                            flgCheckList = False
                            Exit Do
                        End If
                    Else
                        flgCheckList = False
                        Exit Do
                    End If
                End If

                '点数
                If TensuSt > RInfo(i).RIHTen Or TensuEd < RInfo(i).RIHTen Then
                    flgCheckList = False
                    Exit Do
                End If

                '保険者
                If Filter_Hokenjya <> "" Then
                    ' "1" keeps only records with an insurer number, and "2" keeps only records
                    ' whose insurer number, symbol and number are all blank.
                    If Filter_Hokenjya = "1" And Trim(RInfo(i).RSHokenjya) = "" Then
                        flgCheckList = False
                        Exit Do
                    End If
                    If Filter_Hokenjya = "2" And (Trim(RInfo(i).RSHokenjya) <> "" Or Trim(RInfo(i).RSHKigou) <> "" Or Trim(RInfo(i).RSHBango) <> "") Then
                        flgCheckList = False
                        Exit Do
                    End If
                End If

                '保険者No.
                If Filter_HokenjyaNo <> "" Then
                    ' Target "1" matches the text anywhere in RSHokenjya, "2" needs the trimmed
                    ' value to be equal, and any other target needs it as a prefix, e.g. "06"
                    ' keeps "06123456" but not "12340678".
                    If Filter_HokenjyaTarget = "1" Then
                        If InStr(RInfo(i).RSHokenjya, Filter_HokenjyaNo) = 0 Then
                            flgCheckList = False
                            Exit Do
                        End If
                    ElseIf Filter_HokenjyaTarget = "2" Then
                        If Trim(RInfo(i).RSHokenjya) <> Filter_HokenjyaNo Then
                            flgCheckList = False
                            Exit Do
                        End If
                    Else
                        If Mid(Trim(RInfo(i).RSHokenjya), 1, Len(Filter_HokenjyaNo)) <> Filter_HokenjyaNo Then
                            flgCheckList = False
                            Exit Do
                        End If
                    End If
                End If

                '記号
                If Filter_Kigou <> "" Then
                    ' Target "1" is a substring match; any other target needs the trimmed symbol
                    ' to equal Filter_Kigou exactly.
                    If Filter_kigouTarget = "1" Then
                        If InStr(RInfo(i).RSHKigou, Filter_Kigou) = 0 Then
                            flgCheckList = False
                            Exit Do
                        End If
                    Else
                        If Trim(RInfo(i).RSHKigou) <> Filter_Kigou Then
                            flgCheckList = False
                            Exit Do
                        End If
                    End If
                End If

                '公費
                If Filter_Kouhi <> "" Then
                    ' Colons are stripped before the blank test, so a field holding only colons
                    ' and spaces counts as having no public payer.
                    If Filter_Kouhi = "1" And Trim(Replace(RInfo(i).RSKHutanjya, ":", "")) = "" Then
                        flgCheckList = False
                        Exit Do
                    End If
                    If Filter_Kouhi = "2" And Trim(Replace(RInfo(i).RSKHutanjya, ":", "")) <> "" Then
                        flgCheckList = False
                        Exit Do
                    End If
                End If

                ' Once Filter_Kouhi1 is set, a record with an empty payer field never passes.
                If Filter_Kouhi1 <> "" Then
                    If RInfo(i).RSKHutanjya <> "" Then
                        Dim KouhiArray() As String
                        Dim loopkouhi As Integer
                        Dim checkKouhi1 As Boolean
                        Dim checkKouhi2 As Boolean
                        Dim checkKouhi3 As Boolean

                        ' The payer field is split on the halfwidth middle dot, giving one entry
                        ' per payer.
                        KouhiArray = Split(RInfo(i).RSKHutanjya, "･")

                        ' When Filter_Kouhi1 is two characters long, every entry is cut to its
                        ' first two characters, so "12345678･21345678" compares as "12" and "21".
                        ' The length of Filter_Kouhi1 alone decides this for all three filter
                        ' values.
                        If Len(Filter_Kouhi1) = 2 Then
                            For loopkouhi = 0 To UBound(KouhiArray, 1)
                                KouhiArray(loopkouhi) = Mid(KouhiArray(loopkouhi), 1, 2)
                            Next loopkouhi
                        End If

                        checkKouhi1 = False
                        checkKouhi2 = True
                        checkKouhi3 = True
                        ' Target "1" keeps the record when any of the three filter values equals
                        ' an entry. Otherwise Filter_Kouhi1 and each non-empty Filter_Kouhi2 and
                        ' Filter_Kouhi3 must all be found.
                        If Filter_kouhiTarget = "1" Then
                            For Each strArray As String In KouhiArray
                                If Filter_Kouhi1 = strArray Then
                                    checkKouhi1 = True
                                End If
                                If Filter_Kouhi2 = strArray Then
                                    checkKouhi1 = True
                                End If
                                If Filter_Kouhi3 = strArray Then
                                    checkKouhi1 = True
                                End If
                            Next

                            If checkKouhi1 = False Then
                                flgCheckList = False
                                Exit Do
                            End If
                        Else
                            ' An empty second or third value starts as already satisfied, so it
                            ' never blocks the all-must-match test.
                            If Filter_Kouhi2 <> "" Then
                                checkKouhi2 = False
                            End If
                            If Filter_Kouhi3 <> "" Then
                                checkKouhi3 = False
                            End If

                            For Each strArray As String In KouhiArray
                                If Filter_Kouhi1 = strArray Then
                                    checkKouhi1 = True
                                End If
                                If Filter_Kouhi2 <> "" Then
                                    If Filter_Kouhi2 = strArray Then
                                        checkKouhi2 = True
                                    End If
                                End If
                                If Filter_Kouhi3 <> "" Then
                                    If Filter_Kouhi3 = strArray Then
                                        checkKouhi3 = True
                                    End If
                                End If
                            Next

                            If checkKouhi1 = False Or checkKouhi2 = False Or checkKouhi3 = False Then
                                flgCheckList = False
                                Exit Do
                            End If
                        End If
                    Else
                        flgCheckList = False
                        Exit Do
                    End If

                End If

                '給付割合
                If Filter_KyuWari <> "" Then
                    ' The benefit-ratio test applies only to RISeikyuKikan 2; while this filter is
                    ' set, records with any other value are dropped.
                    If RInfo(i).RISeikyuKikan = 2 Then
                        ' A ratio of "10" is looked up as "0" in Filter_KyuWari, so each ratio is
                        ' one character in the filter; other ratios are found as substrings.
                        If RInfo(i).RSKyuWari <> "10" Then
                            If InStr(Filter_KyuWari, RInfo(i).RSKyuWari) = 0 Then
                                flgCheckList = False
                                Exit Do
                            End If
                        Else
                            If InStr(Filter_KyuWari, "0") = 0 Then
                                flgCheckList = False
                                Exit Do
                            End If
                        End If
                    Else
                        flgCheckList = False
                        Exit Do
                    End If
                End If

                '負担区分
                If Filter_Hutan <> "" Then
                    ' A blank RSHyojyunHutan never passes; a non-blank one must occur in
                    ' Filter_Hutan.
                    If Trim(RInfo(i).RSHyojyunHutan) = "" Or InStr(Filter_Hutan, Trim(RInfo(i).RSHyojyunHutan)) = 0 Then
                        flgCheckList = False
                        Exit Do
                    End If
                End If

                ' Each non-empty Filter_RezeptSyubetu2, 3 or 4 must equal the character at that
                ' same position of RSSyubetu.
                If Filter_RezeptSyubetu2 <> "" Or Filter_RezeptSyubetu3 <> "" Or Filter_RezeptSyubetu4 <> "" Then
                    If Filter_RezeptSyubetu2 <> "" Then
                        If Filter_RezeptSyubetu2 <> Mid(RInfo(i).RSSyubetu, 2, 1) Then
                            flgCheckList = False
                            Exit Do
                        End If
                    End If
                    If Filter_RezeptSyubetu3 <> "" Then
                        If Filter_RezeptSyubetu3 <> Mid(RInfo(i).RSSyubetu, 3, 1) Then
                            flgCheckList = False
                            Exit Do
                        End If
                    End If
                    If Filter_RezeptSyubetu4 <> "" Then
                        If Filter_RezeptSyubetu4 <> Mid(RInfo(i).RSSyubetu, 4, 1) Then
                            flgCheckList = False
                            Exit Do
                        End If
                    End If
                End If

                'レセプト種別（主科）
                If Filter_RezeptSyubetuSelectB <> "" Then
                    ' Here the position 2 character need only occur in the list
                    ' Filter_RezeptSyubetuSelectB, and below the position 4 character in
                    ' Filter_RezeptSyubetuSelect. Both tests stack with the exact ones above.
                    If InStr(Filter_RezeptSyubetuSelectB, Mid(RInfo(i).RSSyubetu, 2, 1)) = 0 Then
                        flgCheckList = False
                        Exit Do
                    End If
                End If

                'レセプト種別（往診等）
                If Filter_RezeptSyubetuSelect <> "" Then
                    If InStr(Filter_RezeptSyubetuSelect, Mid(RInfo(i).RSSyubetu, 4, 1)) = 0 Then
                        flgCheckList = False
                        Exit Do
                    End If
                End If

                '初期
                If Filter_Syoki = "1" Then
                    ' "1" drops records with RISyoki 0 and "2" drops those with RISyoki 1, so any
                    ' other RISyoki value passes both.
                    If RInfo(i).RISyoki = 0 Then
                        flgCheckList = False
                        Exit Do
                    End If
                ElseIf Filter_Syoki = "2" Then
                    If RInfo(i).RISyoki = 1 Then
                        flgCheckList = False
                        Exit Do
                    End If
                End If

                '特記事項
                If Filter_Tokki <> "" Then
                    ' RSTokki is read as consecutive two-character codes, and the record passes
                    ' when any code occurs in Filter_Tokki. For example, "0105" tries "01" then
                    ' "05" and stops at the first hit.
                    If RInfo(i).RSTokki = "" Then
                        flgCheckList = False
                        Exit Do
                    End If
                    Dim strTokki As String
                    Dim flgTokki As Boolean
                    flgTokki = False

                    strTokki = RInfo(i).RSTokki
                    Do While strTokki <> "" And flgTokki = False
                        If InStr(Filter_Tokki, Mid(strTokki, 1, 2)) >= 1 Then
                            flgTokki = True
                        End If
                        If Len(strTokki) = 2 Then
                            strTokki = ""
                        Else
                            strTokki = Mid(strTokki, 3, Len(strTokki) - 2)
                        End If
                    Loop
                    If flgTokki = False Then
                        flgCheckList = False
                        Exit Do
                    End If
                End If

                '事由
                If Filter_Jiyuu <> "" Then
                    If RInfo(i).RSJiyuu = "" Then
                        flgCheckList = False
                        Exit Do
                    End If
                    ' The whole RSJiyuu value must occur in Filter_Jiyuu.
                    If InStr(Filter_Jiyuu, RInfo(i).RSJiyuu) = 0 Then
                        flgCheckList = False
                        Exit Do
                    End If
                End If

                '患者状態
                If Filter_KanjyaStatus <> "" Then
                    ' Same scan as for RSTokki but with three-character codes, e.g. "001002" tries
                    ' "001" then "002".
                    If RInfo(i).RSKanjyaStatus = "" Then
                        flgCheckList = False
                        Exit Do
                    End If
                    Dim strKanjyaStatus As String
                    Dim flgKanjyaStatus As Boolean
                    flgKanjyaStatus = False

                    strKanjyaStatus = RInfo(i).RSKanjyaStatus
                    Do While strKanjyaStatus <> "" And flgKanjyaStatus = False
                        If InStr(Filter_KanjyaStatus, Mid(strKanjyaStatus, 1, 3)) >= 1 Then
                            flgKanjyaStatus = True
                        End If
                        If Len(strKanjyaStatus) = 3 Then
                            strKanjyaStatus = ""
                        Else
                            strKanjyaStatus = Mid(strKanjyaStatus, 4, Len(strKanjyaStatus) - 3)
                        End If
                    Loop
                    If flgKanjyaStatus = False Then
                        flgCheckList = False
                        Exit Do
                    End If
                End If

                '減免区分
                If Filter_Genmen <> "" Then
                    ' An empty RSGenmen never passes; otherwise it must occur in Filter_Genmen.
                    If RInfo(i).RSGenmen = "" Then
                        flgCheckList = False
                        Exit Do
                    End If
                    If InStr(Filter_Genmen, RInfo(i).RSGenmen) = 0 Then
                        flgCheckList = False
                        Exit Do
                    End If
                End If

                'DPC入院区分
                If Filter_NyuinKubunDPC <> "" Then
                    ' The DPC admission class must equal the filter exactly after trimming, and a
                    ' blank one never passes.
                    If Trim(RInfo(i).RSDPCNyuinKubun) = "" Or Filter_NyuinKubunDPC <> Trim(RInfo(i).RSDPCNyuinKubun) Then
                        flgCheckList = False
                        Exit Do
                    End If
                End If

                '査定情報
                If Filter_SateiData = "1" Then
                    ' "1" keeps only records with assessment information, and "2" only those
                    ' without.
                    If RInfo(i).RSSateiInfoNo = "" Then
                        flgCheckList = False
                        Exit Do
                    End If
                ElseIf Filter_SateiData = "2" Then
                    If RInfo(i).RSSateiInfoNo <> "" Then
                        flgCheckList = False
                        Exit Do
                    End If
                End If

                ' Reached only when every test has passed; this ends the Do loop with flgCheckList
                ' still True.
                flgCheckLoop = True

            Loop

            If flgCheckList = True Then     'レセプト条件内（表示対象）
                ' Matches are stored as i + 1, the 1-based receipt number, and the array grows by
                ' one slot per match. FilterRezeptNo(0) to (DataMax - 1) hold them in record
                ' order.
                If DataMax = 0 Then
                    FilterRezeptNo(0) = i + 1    '配列へレセプトNo.を格納
                    DataMax += 1
                Else
                    ReDim Preserve FilterRezeptNo(DataMax)
                    FilterRezeptNo(DataMax) = i + 1    '配列へレセプトNo.を格納
                    DataMax += 1
                End If
            End If
        Next

        '査定情報
        If SinryoJ1Data(0) <> "" Then

        End If

        '配列数でレセプト件数確認
        If DataMax = 0 Then
            ' With no match the filter is switched off and Filter_Target is reset to "0"; only the
            ' status label changes on screen.
            Filter_Target = "0"
            FilterRunFlag = False

            tss_lblStatus.Text = ""
            tss_lblStatus.ForeColor = TSS_DefaultColor

            '対象レセプトが存在しない場合
            MsgBox("フィルタ条件に一致するレセプトは見つかりません。", vbOKOnly, "フィルタ設定")

            Exit Sub
        Else
            ' The filter's own position starts at 1, RezeptMax_Filter holds the match count, and
            ' the first match becomes the shown record.
            FilterRunFlag = True
            RezeptFilterDispNo = 1
            RezeptMax_Filter = DataMax

            RezeptDispNo = FilterRezeptNo(0)

            txtDispRezeptNow.Text = RezeptDispNo

            ' Pink marks a number above RezeptMax_All, which only a target "1" scan can produce,
            ' when RezeptMax is larger than RezeptMax_All.
            If RezeptDispNo > RezeptMax_All Then
                txtDispRezeptNow.BackColor = Color.Pink
            Else
                txtDispRezeptNow.BackColor = Color.White
            End If

            '画面表示
            GetMeisai(RezeptDispNo, 0)

        End If
    End Sub

    ''' <summary>
    ''' Does nothing unless a filter is active and the user answers Yes. Only the status label and
    ''' FilterRunFlag are reset, while FilterRezeptNo and the Filter_* values keep their contents.
    ''' </summary>
    Private Sub FilterListRelease_Click(sender As Object, e As EventArgs) Handles mnuSearchFilterRelease.Click, btnFilterListRelease.Click
        If FilterRunFlag = True Then
            If MsgBox("フィルタを解除しますか？", vbYesNo, "フィルタ解除") = vbNo Then
                Exit Sub
            End If
        Else
            Exit Sub
        End If

        tss_lblStatus.Text = ""
        tss_lblStatus.ForeColor = TSS_DefaultColor

        FilterRunFlag = False
    End Sub


End Class
