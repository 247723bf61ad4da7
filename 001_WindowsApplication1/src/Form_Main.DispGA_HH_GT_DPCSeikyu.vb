' Builds the DPC section of the remarks list lsvTekiyo from comma-separated records in RezeptData,
' adding each row in maroon and calling TekiyoSima after it. GA, HH and GT records each start with
' the same month header logic, which is keyed on the form field DPCDate, so a header appears only
' when a record's converted date differs from the last one shown. Form fields carry state between
' the calls. DispGA leaves DPCKeisu for DispGT's multiplication, and DispGT clears GTCheckFlag so
' the next HH record runs GTCheck again. DispGT also queues records in DPCTyosei for DPCSeikyu to
' list. A GT record closes a block and hands over to DPCSeikyu when the next record is not GA, HH
' or GT.
Option Strict Off
Option Explicit On

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    '簡単レセ摘要欄：DPC　外泊
    Private Sub DispGA(ByVal RezeptNo As Integer, ByVal RecNo As Integer)

        ' Fields used below: 1 is a date passed through SEItoWA, 3 is a per-day string, and 5 is a
        ' value kept for DispGT.
        Dim Data() As String
        Data = Split(RezeptData(RecNo), ",")

        Dim TekiyoBuff As String
        TekiyoBuff = ""

        ' A header row is added only when the converted date moves forward past DPCDate. Before
        ' the receipt's RISinryoDate it reads 請求分. On that date it reads 診療分 when DPCAdjustKubun
        ' is 1 and 請求分 otherwise. A date after RISinryoDate leaves the text empty, but the row is
        ' still added.
        If DPCDate < CInt(SEItoWA(Data(1))) Then
            If CInt(SEItoWA(Data(1))) < RInfo(RezeptNo).RISinryoDate Then
                ' Characters 4–5 of the converted date give the month; CInt drops a leading zero
                ' and StrConv makes it full-width, so "05" shows as ５.
                TekiyoBuff = "（" & StrConv(CInt(Mid(SEItoWA(Data(1)), 4, 2)), VbStrConv.Wide) & "月請求分）"
            ElseIf CInt(SEItoWA(Data(1))) = RInfo(RezeptNo).RISinryoDate Then
                If DPCAdjustKubun = 1 Then
                    TekiyoBuff = "（" & StrConv(CInt(Mid(SEItoWA(Data(1)), 4, 2)), VbStrConv.Wide) & "月診療分）"
                Else
                    TekiyoBuff = "（" & StrConv(CInt(Mid(SEItoWA(Data(1)), 4, 2)), VbStrConv.Wide) & "月請求分）"
                End If
            End If
            With lsvTekiyo
                Dim lsvTekiyouItem As New ListViewItem("GA")
                .Items.Add(lsvTekiyouItem)
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.SubItems.Add(TekiyoBuff)
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.ForeColor = Color.Maroon
            End With
            ' Remembering the date here is what suppresses the header for later records with the
            ' same date, both here and in DispHH and DispGT.
            DPCDate = SEItoWA(Data(1))
            TekiyoSima()
        ElseIf DPCDate <> CInt(SEItoWA(Data(1))) Then
            With lsvTekiyo
                Dim lsvTekiyouItem As New ListViewItem("GA")
                .Items.Add(lsvTekiyouItem)
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.SubItems.Add("（" & StrConv(CInt(Mid(SEItoWA(Data(1)), 4, 2)), VbStrConv.Wide) & "月調整分）")
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.ForeColor = Color.Maroon
            End With
            DPCDate = SEItoWA(Data(1))
            TekiyoSima()
        End If

        Dim Cnt As Integer
        Dim Cnt2 As Integer
        Dim Tekiyou As String

        Cnt = 1
        Cnt2 = 0
        Tekiyou = ""
        ' Each character of Data(3) stands for one day, with its position as the day number. "0"
        ' means no entry, and any other character is named by GaihakuName. For example, "0020"
        ' gives one row, for day 3, with the number padded to width 2 by StrFormat.
        Do While Len(Data(3)) >= Cnt
            If Mid(Data(3), Cnt, 1) <> "0" Then
                With lsvTekiyo
                    Dim lsvTekiyouItem As New ListViewItem("GA")
                    .Items.Add(lsvTekiyouItem)
                    lsvTekiyouItem.SubItems.Add("")
                    lsvTekiyouItem.SubItems.Add("")        '④　数量
                    lsvTekiyouItem.SubItems.Add("")        '⑤　単位
                    lsvTekiyouItem.SubItems.Add("")                   ' ⑥　負担金等
                    lsvTekiyouItem.SubItems.Add(StrConv(StrFormat(Cnt, " ", 2, 1), VbStrConv.Wide) & "日：" & GaihakuName(Mid(Data(3), Cnt, 1)))
                    lsvTekiyouItem.SubItems.Add("")
                    lsvTekiyouItem.ForeColor = Color.Maroon
                End With
                Cnt2 += 1
                TekiyoSima()
            End If
            Cnt += 1
        Loop

        ' When no day had an entry, including when Data(3) is empty, a single 外泊なし row is shown
        ' instead.
        If Cnt2 = 0 Then
            With lsvTekiyo
                Dim lsvTekiyouItem As New ListViewItem("GA")
                .Items.Add(lsvTekiyouItem)
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.SubItems.Add("")        '④　数量
                lsvTekiyouItem.SubItems.Add("")        '⑤　単位
                lsvTekiyouItem.SubItems.Add("")                   ' ⑥　負担金等
                lsvTekiyouItem.SubItems.Add("外泊なし")
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.ForeColor = Color.Maroon
            End With
            TekiyoSima()
        End If

        ' DispGT multiplies its total by this value, so the GA record has to come before its GT
        ' record; otherwise the value left by an earlier call is used.
        DPCKeisu = Data(5)
    End Sub

    '簡単レセ摘要欄：DPC　初再診
    Private Sub DispHH(ByVal RezeptNo As Integer, ByVal RecNo As Integer)

        Dim Data() As String
        Data = Split(RezeptData(RecNo), ",")

        Dim TekiyoBuff As String
        TekiyoBuff = ""

        ' Same month header logic as DispGA, with rows tagged HH.
        If DPCDate < CInt(SEItoWA(Data(1))) Then
            If CInt(SEItoWA(Data(1))) < RInfo(RezeptNo).RISinryoDate Then
                TekiyoBuff = "（" & StrConv(CInt(Mid(SEItoWA(Data(1)), 4, 2)), VbStrConv.Wide) & "月請求分）"
            ElseIf CInt(SEItoWA(Data(1))) = RInfo(RezeptNo).RISinryoDate Then
                If DPCAdjustKubun = 1 Then
                    TekiyoBuff = "（" & StrConv(CInt(Mid(SEItoWA(Data(1)), 4, 2)), VbStrConv.Wide) & "月診療分）"
                Else
                    TekiyoBuff = "（" & StrConv(CInt(Mid(SEItoWA(Data(1)), 4, 2)), VbStrConv.Wide) & "月請求分）"
                End If
            End If
            With lsvTekiyo
                Dim lsvTekiyouItem As New ListViewItem("HH")
                .Items.Add(lsvTekiyouItem)
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.SubItems.Add(TekiyoBuff)
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.ForeColor = Color.Maroon
            End With
            DPCDate = SEItoWA(Data(1))
            TekiyoSima()
        ElseIf DPCDate <> CInt(SEItoWA(Data(1))) Then
            With lsvTekiyo
                Dim lsvTekiyouItem As New ListViewItem("HH")
                .Items.Add(lsvTekiyouItem)
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.SubItems.Add("（" & StrConv(CInt(Mid(SEItoWA(Data(1)), 4, 2)), VbStrConv.Wide) & "月調整分）")
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.ForeColor = Color.Maroon
            End With
            DPCDate = SEItoWA(Data(1))
            TekiyoSima()
        End If

        ' GTCheck runs once per block; the flag stays True for further HH records until DispGT
        ' clears it.
        If GTCheckFlag = False Then
            GTCheck(RecNo)
            GTCheckFlag = True
        End If

        Dim Tekiyou As String
        Tekiyou = ""

        ' Data(5) picks the 入１–入３ label; any other value leaves the label empty, so the line
        ' starts with the first number.
        Select Case Data(5)
            Case "1"
                Tekiyou = "　入１　"
            Case "2"
                Tekiyou = "　入２　"
            Case "3"
                Tekiyou = "　入３　"
        End Select
        ' The line reads Data(6) × Data(7) ＝ Data(8), padded to widths 7, 7 and 8 and made
        ' full-width. The result is taken from the record, not computed here.
        Tekiyou = Tekiyou & StrConv(StrFormat(Data(6), " ", 7, 1), VbStrConv.Wide) & " × "
        Tekiyou = Tekiyou & StrConv(StrFormat(Data(7), " ", 7, 1), VbStrConv.Wide) & " ＝ "
        Tekiyou = Tekiyou & StrConv(StrFormat(Data(8), " ", 8, 1), VbStrConv.Wide)

        With lsvTekiyo
            Dim lsvTekiyouItem As New ListViewItem("HH")
            .Items.Add(lsvTekiyouItem)
            lsvTekiyouItem.SubItems.Add("")        '③　実施コード
            lsvTekiyouItem.SubItems.Add("")        '④　数量
            lsvTekiyouItem.SubItems.Add("")        '⑤　単位
            lsvTekiyouItem.SubItems.Add("")                   ' ⑥　負担金等
            lsvTekiyouItem.SubItems.Add(Tekiyou)
            lsvTekiyouItem.SubItems.Add("")
            lsvTekiyouItem.ForeColor = Color.Maroon
        End With

        TekiyoSima()

    End Sub

    '簡単レセ摘要欄：DPC　出来高
    Private Sub DispGT(ByVal RezeptNo As Integer, ByVal RecNo As Integer)

        Dim Data() As String
        Data = Split(RezeptData(RecNo), ",")

        Dim Tekiyou As String
        Dim Jishi As String
        Dim HutanKubun As String
        Tekiyou = ""
        Jishi = ""
        HutanKubun = ""

        ' Same month header logic as DispGA; Tekiyou holds the header text only until the total
        ' line below overwrites it.
        If DPCDate < CInt(SEItoWA(Data(1))) Then
            If CInt(SEItoWA(Data(1))) < RInfo(RezeptNo).RISinryoDate Then
                Tekiyou = "（" & StrConv(CInt(Mid(SEItoWA(Data(1)), 4, 2)), VbStrConv.Wide) & "月請求分）"
            ElseIf CInt(SEItoWA(Data(1))) = RInfo(RezeptNo).RISinryoDate Then
                If DPCAdjustKubun = 1 Then
                    Tekiyou = "（" & StrConv(CInt(Mid(SEItoWA(Data(1)), 4, 2)), VbStrConv.Wide) & "月診療分）"
                Else
                    Tekiyou = "（" & StrConv(CInt(Mid(SEItoWA(Data(1)), 4, 2)), VbStrConv.Wide) & "月請求分）"
                End If
            End If
            With lsvTekiyo
                Dim lsvTekiyouItem As New ListViewItem("GT")
                .Items.Add(lsvTekiyouItem)
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.SubItems.Add(Tekiyou)
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.ForeColor = Color.Maroon
            End With
            DPCDate = SEItoWA(Data(1))
            TekiyoSima()
        ElseIf DPCDate <> CInt(SEItoWA(Data(1))) Then
            With lsvTekiyo
                Dim lsvTekiyouItem As New ListViewItem("GT")
                .Items.Add(lsvTekiyouItem)
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.SubItems.Add("（" & StrConv(CInt(Mid(SEItoWA(Data(1)), 4, 2)), VbStrConv.Wide) & "月調整分）")
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.ForeColor = Color.Maroon
            End With
            DPCDate = SEItoWA(Data(1))
            TekiyoSima()
        End If

        ' Total line: Data(5) × DPCKeisu ＝ Data(6), again showing the record's own result rather
        ' than a computed product.
        Tekiyou = "　合計　"
        Tekiyou = Tekiyou & StrConv(StrFormat(Data(5), " ", 7, 1), VbStrConv.Wide) & " × "
        Tekiyou = Tekiyou & StrConv(StrFormat(DPCKeisu, " ", 7, 1), VbStrConv.Wide) & " ＝ "
        Tekiyou = Tekiyou & StrConv(StrFormat(Data(6), " ", 8, 1), VbStrConv.Wide)

        '最終月に処置・手術の単価が変則である場合
        If CInt(SEItoWA(Data(1))) = RInfo(RezeptNo).RISinryoDate And DPCAdjustKubun = 2 Then
            ' On the receipt's own date with kubun 2, the row gets code 93 and Data(6) is added to
            ' the check totals under burden code Data(4). With kubun 1, the queued records are
            ' added in DPCSeikyu instead.
            HutanKubun = Data(4)
            Jishi = "93"
            DPCTensuPlus(HutanKubun, Data(6))
        End If

        With lsvTekiyo
            Dim lsvTekiyouItem As New ListViewItem("GT")
            .Items.Add(lsvTekiyouItem)
            lsvTekiyouItem.SubItems.Add("")
            lsvTekiyouItem.SubItems.Add(Jishi)        '③　実施コード
            lsvTekiyouItem.SubItems.Add("")        '④　数量
            lsvTekiyouItem.SubItems.Add("")        '⑤　単位
            lsvTekiyouItem.SubItems.Add(Tekiyou)
            lsvTekiyouItem.SubItems.Add("")
            lsvTekiyouItem.ForeColor = Color.Maroon
        End With

        TekiyoSima()

        '調整（変則）の場合
        If DPCAdjustKubun = 1 And Data(2) = "2" And Data(3) = "1" Then
            ' Stores the raw record in the first empty DPCTyosei slot from 0 to 50 for DPCSeikyu
            ' to list; if all 51 slots are taken, the record is not stored.
            Dim cnt As Integer
            cnt = 0
            Do While cnt <= 50
                If DPCTyosei(cnt) = "" Then
                    DPCTyosei(cnt) = RezeptData(RecNo)
                    Exit Do
                End If
                cnt = cnt + 1
            Loop
        End If

        '調整（入院判断料の初日から最終月までの額が初日より低い場合）
        If Data(2) = "3" Then

            Tekiyou = "　調整　"
            Tekiyou = Tekiyou & StrConv(StrFormat(Data(6), " ", 7, 1), VbStrConv.Wide) & " － "

            ' The middle number is chosen so the line balances for either sign. Data(6)=1000 and
            ' Data(7)=200 give 1000 － 800 ＝ 200, while Data(7)=-200 gives 1000 － 1200 ＝ -200.
            If CInt(Data(7)) > 0 Then
                Tekiyou = Tekiyou & StrConv(StrFormat(CStr(CInt(Data(6)) - Math.Abs(CInt(Data(7)))), " ", 7, 1), VbStrConv.Wide) & " ＝ "
            Else
                Tekiyou = Tekiyou & StrConv(StrFormat(CStr(CInt(Data(6)) - CInt(Data(7))), " ", 7, 1), VbStrConv.Wide) & " ＝ "
            End If
            Tekiyou = Tekiyou & StrConv(StrFormat(CStr(CInt(Data(7))), " ", 8, 1), VbStrConv.Wide)

            With lsvTekiyo
                Dim lsvTekiyouItem As New ListViewItem("GT")
                .Items.Add(lsvTekiyouItem)
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.SubItems.Add("")        '③　実施コード
                lsvTekiyouItem.SubItems.Add("")        '④　数量
                lsvTekiyouItem.SubItems.Add("")        '⑤　単位
                lsvTekiyouItem.SubItems.Add(Tekiyou)
                lsvTekiyouItem.SubItems.Add("")
                lsvTekiyouItem.ForeColor = Color.Maroon
            End With
            TekiyoSima()
        End If

        ' Clearing the flag makes the first HH record of the next block call GTCheck again.
        GTCheckFlag = False

        ' A GT record followed by anything other than GA, HH or GT ends the DPC block, so the
        ' final-month part is written now; this reads RezeptData(RecNo + 1), which must exist.
        Select Case Mid(RezeptData(RecNo + 1), 1, 2)
            Case "GA", "HH", "GT"   '上記以外
            Case Else   'その他
                DPCSeikyu(RezeptNo, RecNo)
        End Select

    End Sub

    '手入力チェック
    Private Sub DPCTensuPlus(ByVal HutanKubun As String, ByVal DPCTen As String)

        ' HutanCheck runs first with the burden code. Then each of the five CheckTensu totals
        ' whose CheckTensuFlag is True gets the points added.
        HutanCheck(HutanKubun)

        If CheckTensuFlag(0) = True Then
            CheckTensu(0) = CheckTensu(0) + CInt(DPCTen)
        End If
        If CheckTensuFlag(1) = True Then
            CheckTensu(1) = CheckTensu(1) + CInt(DPCTen)
        End If
        If CheckTensuFlag(2) = True Then
            CheckTensu(2) = CheckTensu(2) + CInt(DPCTen)
        End If
        If CheckTensuFlag(3) = True Then
            CheckTensu(3) = CheckTensu(3) + CInt(DPCTen)
        End If
        If CheckTensuFlag(4) = True Then
            CheckTensu(4) = CheckTensu(4) + CInt(DPCTen)
        End If

    End Sub

    '簡単レセ摘要欄：DPC　最終月処理（変則の場合の処置・手術）
    Private Sub DPCSeikyu(ByVal RezeptNo As Integer, ByVal RecNo As Integer)

        Dim Data() As String
        Data = Split(RezeptData(RecNo), ",")

        ' Only kubun 1 lists the queued DPCTyosei records; the 出来高 heading row at the end is added
        ' in every case.
        If DPCAdjustKubun = 1 Then  '変則
            With lsvTekiyo
                Dim lsvTekiyouItem As New ListViewItem("")
                .Items.Add(lsvTekiyouItem)
                lsvTekiyouItem.SubItems.Add("")        '②　項数
                lsvTekiyouItem.SubItems.Add("")        '③　実施コード
                lsvTekiyouItem.SubItems.Add("")        '④　数量
                lsvTekiyouItem.SubItems.Add("")        '⑤　単位
                ' The month is the last two digits of RISinryoDate, so a value ending in 07 shows
                ' ７.
                lsvTekiyouItem.SubItems.Add("（" & StrConv(CStr(RInfo(RezeptNo).RISinryoDate Mod 100), VbStrConv.Wide) & "月請求分）")
                lsvTekiyouItem.SubItems.Add("")
            End With

            ' DPCDate takes the date of the GT record that triggered this call.
            DPCDate = SEItoWA(Data(1))
            TekiyoSima()

            Dim Tekiyou As String
            Dim Cnt As Integer
            Tekiyou = ""
            Cnt = 0
            ' Walks the queue from slot 0 and stops at the first empty entry; the entries are not
            ' cleared here.
            Do Until DPCTyosei(Cnt) = ""
                Dim DPCTyouseiData() As String
                DPCTyouseiData = Split(DPCTyosei(Cnt), ",")

                ' Fields 6 and 8 are compared as text. When they are equal, only the total is
                ' shown, aligned with spaces. Otherwise the difference is shown with its sign: 500
                ' and 650 give 500 ＋ 150 ＝ 650, and 500 and 400 give 500 － 100 ＝ 400.
                If DPCTyouseiData(6) = DPCTyouseiData(8) Then
                    Tekiyou = "　合計　　　　　　　　 　 　　　　　　　 　 " & StrConv(StrFormat(DPCTyouseiData(8), " ", 8, 1), VbStrConv.Wide)
                Else
                    Tekiyou = "　合計　"
                    If (CInt(DPCTyouseiData(8)) - CInt(DPCTyouseiData(6))) >= 0 Then
                        Tekiyou = Tekiyou & StrConv(StrFormat(DPCTyouseiData(6), " ", 7, 1), VbStrConv.Wide) & " ＋ "
                        Tekiyou = Tekiyou & StrConv(StrFormat(CStr(CInt(DPCTyouseiData(8)) - CInt(DPCTyouseiData(6))), " ", 7, 1), VbStrConv.Wide) & " ＝ "
                    Else
                        Tekiyou = Tekiyou & StrConv(StrFormat(DPCTyouseiData(6), " ", 7, 1), VbStrConv.Wide) & " － "
                        Tekiyou = Tekiyou & StrConv(StrFormat(CStr(Math.Abs(CInt(DPCTyouseiData(8)) - CInt(DPCTyouseiData(6)))), " ", 7, 1), VbStrConv.Wide) & " ＝ "
                    End If
                    Tekiyou = Tekiyou & StrConv(StrFormat(DPCTyouseiData(8), " ", 8, 1), VbStrConv.Wide)
                End If

                With lsvTekiyo
                    ' The first column carries the queued record's burden code from field 4, and
                    ' the row gets code 93, as in DispGT's kubun 2 case.
                    Dim lsvTekiyouItem As New ListViewItem(DPCTyouseiData(4))
                    .Items.Add(lsvTekiyouItem)
                    lsvTekiyouItem.SubItems.Add("")
                    lsvTekiyouItem.SubItems.Add("93")
                    lsvTekiyouItem.SubItems.Add("")
                    lsvTekiyouItem.SubItems.Add("")
                    lsvTekiyouItem.SubItems.Add(Tekiyou)
                    lsvTekiyouItem.SubItems.Add("")
                End With
                TekiyoSima()

                ' Field 8, the final amount, is what gets added to the check totals for that
                ' burden code.
                DPCTensuPlus(DPCTyouseiData(4), DPCTyouseiData(8))
                Cnt += 1
            Loop
        End If

        With lsvTekiyo
            Dim lsvTekiyouItem As New ListViewItem("DM")
            .Items.Add(lsvTekiyouItem)
            lsvTekiyouItem.SubItems.Add("")
            lsvTekiyouItem.SubItems.Add("")
            lsvTekiyouItem.SubItems.Add("")
            lsvTekiyouItem.SubItems.Add("")
            lsvTekiyouItem.SubItems.Add("＜出来高部分＞")
            lsvTekiyouItem.SubItems.Add("")
        End With
        ' The heading row is the last item added, so it is the one that gets the
        ' TekiyoBackChangeColor2 background.
        lsvTekiyo.Items(lsvTekiyo.Items.Count - 1).BackColor = TekiyoBackChangeColor2

    End Sub

End Class
