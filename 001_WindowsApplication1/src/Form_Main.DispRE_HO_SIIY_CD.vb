Option Strict Off
Option Explicit On

Partial Public Class Form_Main
    Inherits Form

#Region "レセプト共通レコード表示（RE・HO）"
    '================================================================================================================================
    '   REレコード（レセプト共通）
    '================================================================================================================================
    Private Sub DispRE(ByVal RezeptNo As Integer, ByVal RecNo As Integer)
        ' DispRE reads fields 1 to 6, 8, 9, 11 and 12 by index without a bound check, so a record
        ' with fewer than 13 fields throws before every label is set.
        Dim Flds() As String = Split(RezeptData(RecNo), ",")
        Dim i As Integer

        lblRezeNo.Text = Flds(1)

        '診療年月・請求年月
        lblRezeptSinryoNengetu.Text = StrConv(Nengappi(CStr(SEItoWA(Flds(3))), 0), vbWide)
        ' The treatment month comes from field 3 of the record, but the claim month comes from
        ' RInfo(RezeptNo).RISeikyuDate.
        lblRezeptSeikyuNengetu.Text = "（" & StrConv(Nengappi(CStr(RInfo(RezeptNo).RISeikyuDate), 0), vbWide) & "請求分）"

        'レセプト種別（医科・社国・単併・本家入外）
        Dim Kubun() As String = Split(GetKubun(Flds(2)), " ")
        ' All four labels are cleared first. A GetKubun result with fewer than four
        ' space-separated parts leaves the later labels blank instead of keeping the previous
        ' record's text.
        lblRezeptKubun1.Text = ""
        lblRezeptKubun2.Text = ""
        lblRezeptKubun3.Text = ""
        lblRezeptKubun4.Text = ""
        If UBound(Kubun) >= 0 Then lblRezeptKubun1.Text = Kubun(0)
        If UBound(Kubun) >= 1 Then lblRezeptKubun2.Text = Kubun(1)
        If UBound(Kubun) >= 2 Then lblRezeptKubun3.Text = Kubun(2)
        If UBound(Kubun) >= 3 Then lblRezeptKubun4.Text = Kubun(3)

        '氏名・性別・生年月日・年齢
        lblName.Text = Trim(Flds(4))
        lblNameKana.Text = RInfo(RezeptNo).RSNameKana
        ' Field 5 must be numeric or CInt throws; the raw field is shown widened, followed by the
        ' Seibetu text for its numeric value.
        lblSex.Text = StrConv(Flds(5), vbWide) & Seibetu(CInt(Flds(5)))
        lblBirthday.Text = StrConv(Nengappi(CStr(SEItoWA(Flds(6))), 1), vbWide)
        lblAge.Text = " " & StrConv(CStr(RInfo(RezeptNo).RIAge), vbWide) & "歳"
        ' The birth month is marked when it is the treatment month.
        If Mid(CStr(RInfo(RezeptNo).RIBirthday), 4, 2) = Mid(CStr(RInfo(RezeptNo).RISinryoDate), 4, 2) Then
            ' The test compares characters 4 and 5 of each value's digit string as text, so
            ' "1234567" gives "45". Both values must share the same digit layout for the match to
            ' mean anything.
            lblAge.Text = lblAge.Text & "（誕生月）"
        End If

        '給付割合（国保）
        If RInfo(RezeptNo).RSKyuWari <> "" Then
            ' A value of "7" is shown as ７割. When RSKyuWari is empty this label is not written
            ' here.
            lblKyuhuWariai.Text = StrConv(RInfo(RezeptNo).RSKyuWari, vbWide) & "割"
        End If

        '入院年月日
        If Trim(Flds(8)) <> "" Then
            lblNNyuinDay.Text = StrConv(Nengappi(CStr(SEItoWA(Flds(8))), 2), vbWide) & "   "
        End If

        '病棟区分・特記事項
        lblByotouKubun.Text = GetByotou(Trim(Flds(9)))
        lblTokki.Text = GetTokki(Trim(Flds(11)), 1)
        lblSaigai.Text = ""
        ' Field 11 is read as two-character codes: "0512" gives i = 0 and 1, codes 5 and 12. An
        ' odd trailing character is ignored, an empty field runs the loop zero times, and a
        ' non-numeric pair makes CInt throw.
        For i = 0 To Len(Trim(Flds(11))) \ 2 - 1
            Dim TokkiCode As Integer = CInt(Mid(Trim(Flds(11)), i * 2 + 1, 2))
            ' AndAlso keeps Tokki from being indexed past its bound. When several codes start with
            ' 災, the last one wins.
            If TokkiCode <= UBound(Tokki) AndAlso Mid(Tokki(TokkiCode), 1, 1) = "災" Then
                lblSaigai.Text = "（" & Tokki(TokkiCode) & "）"
            End If
        Next

        '病床数
        If Trim(Flds(12)) <> "" Then
            ' CInt drops leading zeros, so "0120" becomes 120 before padding and widening; the
            ' field must be numeric when not blank.
            lblByosyo.Text = "（" & StrConv(SpaceStr(CStr(CInt(Flds(12))), 4, 0), vbWide) & "床）"
        End If

        '診療科
        Dim KaName As String = ""
        ' The three department codes are visited in order. A code that is empty or made only of
        ' "･" is skipped, and names are joined with a full-width comma. If all are skipped, the
        ' label reads 診療科（）.
        For Each KaCode As String In New String() {RInfo(RezeptNo).RSSinryoKa1, RInfo(RezeptNo).RSSinryoKa2, RInfo(RezeptNo).RSSinryoKa3}
            If Replace(KaCode, "･", "") <> "" Then
                If KaName <> "" Then KaName = KaName & "，"
                KaName = KaName & MakeKamei(KaCode)
            End If
        Next
        lblSinryoKa.Text = "診療科（" & KaName & "）"

    End Sub

    '================================================================================================================================
    '   HOレコード（医療保険）
    '================================================================================================================================
    Private Sub DispHO(ByVal RezeptNo As Integer, ByVal RecNo As Integer)
        Dim Flds() As String = Split(RezeptData(RecNo), ",")

        ' Field 1 is stored trimmed and field 4 untrimmed in the form's fields Hokenjya and HODay
        ' before any label is set.
        Hokenjya = Trim(Flds(1))
        HODay = Flds(4)

        lblHokenNo.Text = StrConv(Trim(Flds(1)), vbWide)
        lblHokenKigouNo.Text = StrConv(Trim(Flds(2)), vbWide)
        lblHokenBangoNo.Text = StrConv(Trim(Flds(3)), vbWide)

        '実日数
        lblHokenNissuu.Text = StrConv(CStr(CInt(Flds(4))), vbWide) & "日"
        ' Field 4 must be numeric; CInt drops leading zeros, so "05" is shown as ５日 in both day
        ' labels.
        lblHokenNissuuDPC.Text = StrConv(CStr(CInt(Flds(4))), vbWide) & "日"
        lblHokenNissuu2.Text = "保" & SpaceStr(Flds(4), 2, 0, True) & "日"

        '合計点数・食事・負担金額
        lblHOSeikyuTen.Text = StrConv(CInt(Flds(5)).ToString("#,0"), vbWide)
        ' Fields 7, 8 and 11 are optional, and a blank one leaves its label unwritten. The "#,0"
        ' format turns 12345 into 12,345, which is then widened to １２，３４５.
        If Flds(7) <> "" Then lblHOSyokujiKai.Text = StrConv(CStr(CInt(Flds(7))), vbWide)
        If Flds(8) <> "" Then lblHOSyokujiSeikyuKin.Text = StrConv(CInt(Flds(8)).ToString("#,0"), vbWide)
        If Flds(11) <> "" Then lblHOHutanKin.Text = StrConv(CInt(Flds(11)).ToString("#,0"), vbWide)

        '職務上の事由・減免
        If Trim(Flds(9)) <> "" Then
            lblJiyuu.Text = StrConv(Trim(Flds(9)), vbWide) & Jiyuu(CInt(Flds(9)))
        End If
        If Trim(Flds(12)) <> "" Then
            lblGenMenYuuyo.Text = Genmen(CInt(Flds(12)))
        End If

    End Sub
#End Region

#Region "診療行為・医薬品（SI・IY）"
    '================================================================================================================================
    '   SI・IYレコード（摘要欄）
    '================================================================================================================================
    Private Sub DispSIIY(ByVal RezeptNo As Integer, ByVal RecNo As Integer)
        ' The record's fields are used up to index 12, as the comment loop below reads pairs up to
        ' fields 11 and 12.
        Dim ClaimData() As String = Split(RezeptData(RecNo), ",")
        Dim KisaiTxt As String
        Dim i As Integer

        ' The code and number are saved before SikibetuCheck, as in DispTO.
        Dim SyukeiCodeRezeptCheck As String = SyukeiCode
        Dim SyukeiCodeNoRezeptCheck As Integer = SyukeiCodeNo
        ' SikibetuCheck may change SyukeiCode. The saved values go to TekiyoSanteiDaysAdd and
        ' TekiyoSikibetuAdd, while HoubetuDispCheck and BeforeCalc use the value after the call.
        Call SikibetuCheck(ClaimData(1))

        ' When HoubetuDispCheck rejects the code, no row, total, facility check or comment row is
        ' produced for this record.
        If Not HoubetuDispCheck(SyukeiCode) Then Exit Sub

        '算定日と回数
        Call TekiyoSanteiDaysAdd(ClaimData, 13, SyukeiCodeRezeptCheck, SyukeiCodeNoRezeptCheck)

        '名称と数量（単位は SI が規格名、IY が単位）
        KisaiTxt = RezeptExtra(3)
        If Trim(ClaimData(4)) <> "" Then
            ' CDbl normalises the quantity, so "0010" becomes 10 and "1.50" becomes 1.5. It is
            ' joined to the unit in RezeptExtra(5) after a full-width space, and the whole text is
            ' widened.
            KisaiTxt = StrConv(KisaiTxt & "　" & CStr(CDbl(ClaimData(4))) & RezeptExtra(5), vbWide)
        End If

        Dim lvi As New ListViewItem(ClaimData(0))
        With lsvTekiyo
            .Items.Add(lvi)
            lvi.SubItems.Add(ClaimData(2))
            Call TekiyoSikibetuAdd(lvi, SyukeiCodeRezeptCheck, SyukeiCodeNoRezeptCheck)
            lvi.SubItems.Add(ClaimData(3))
            ' The column shows at most the first 30 characters. The full KisaiTxt goes to
            ' TekiyoKisaiWrap.
            lvi.SubItems.Add(Mid(KisaiTxt, 1, 30))
            lvi.SubItems.Add(TekiyoTenKai(ClaimData))
        End With
        ' These calls run after the main row is in the list and before any comment rows from
        ' DispSinryoCO are added.
        Call TekiyoSima()
        If RezeptExtra(2) = "0" Then
            Call TekiyoKigenOut()
        End If
        Call TekiyoHitColor(RecNo)
        Call TekiyoKisaiWrap(KisaiTxt, RecNo)

        'コード不明は集計しない
        If InStr(lsvTekiyo.Items(lsvTekiyo.Items.Count - 1).SubItems(5).Text, "コード不明") = 0 Then
            ' Totals are skipped when the last row's subitem 5 contains コード不明, when field 5 is
            ' blank, or when RezeptExtra(1) is 99999999. The subitem index depends on how many
            ' subitems TekiyoSikibetuAdd adds, and CDbl throws on non-numeric RezeptExtra(1).
            If ClaimData(5) <> "" Then
                If CDbl(RezeptExtra(1)) <> 99999999 Then
                    Call BeforeCalc(ClaimData(0), RecNo, SyukeiCode, ClaimData(2), ClaimData(4), ClaimData(5), ClaimData(6))
                End If
            End If
        End If

        '入院基本料等の施設基準
        If ClaimData(0) = "SI" And RezeptDispType <> 1 Then
            ' Only SI rows reach NyuinKijyun, and only when RezeptDispType is not 1. Field 3 must
            ' be numeric there.
            Call NyuinKijyun(CInt(ClaimData(3)), RecNo)
        End If

        'コメント（コード・文字データ）×３
        For i = 7 To 11 Step 2
            ' i takes the values 7, 9 and 11, giving code/text pairs (7,8), (9,10) and (11,12).
            ' Pairs are shown in that order, and only when the code field is non-empty.
            If ClaimData(i) <> "" Then
                DispSinryoCO(ClaimData(i), ClaimData(i + 1), RecNo)
            End If
        Next

    End Sub

    '================================================================================================================================
    '   CDレコード（ＤＰＣコーディングデータ）
    '================================================================================================================================
    Private Sub DispCD(ByVal RezeptNo As Integer, ByVal RecNo As Integer)
        Dim Flds() As String = Split(RezeptData(RecNo), ",")

        'コーディングボタンが押されているときだけ表示する
        If btnDPCCoding.Checked = False Then Exit Sub

        '実施日・名称・使用量・回数
        Dim JissiDay As String = ""
        ' Only a seven-character SEItoWA result yields a day. Characters 6 and 7 are taken, so
        ' "1234515" gives １５日. Any other length leaves the column empty.
        If Len(SEItoWA(Flds(1))) = 7 Then
            JissiDay = StrConv(SpaceStr(CStr(CInt(Mid(SEItoWA(Flds(1)), 6, 2))), 2, 0), vbWide) & "日"
        End If
        Dim KisaiTxt As String = RezeptExtra(4)
        If Trim(Flds(6)) <> "" Then
            ' This mirrors DispSIIY, but the name comes from RezeptExtra(4), the unit from
            ' RezeptExtra(6) and the quantity from field 6.
            KisaiTxt = StrConv(KisaiTxt & "　" & CStr(CDbl(Flds(6))) & RezeptExtra(6), vbWide)
        End If

        Dim lvi As New ListViewItem("CD")
        With lsvTekiyo
            .Items.Add(lvi)
            lvi.SubItems.Add("")
            lvi.SubItems.Add(Flds(2))
            lvi.SubItems.Add(JissiDay)
            lvi.SubItems.Add(Flds(5))
            lvi.SubItems.Add(Mid(KisaiTxt, 1, 30))
            If Trim(Flds(9)) <> "" Then
                ' CInt turns "003" into 3 before padding. A blank count still adds an empty
                ' subitem, so every CD row has seven columns.
                lvi.SubItems.Add("×" & SpaceStr(CStr(CInt(Flds(9))), 3, 0, False))
            Else
                lvi.SubItems.Add("")
            End If
            lvi.ForeColor = Color.DarkBlue
        End With
        Call TekiyoSima()
        ' CD rows test RezeptExtra(3) for "0", where DispSIIY tests RezeptExtra(2).
        If RezeptExtra(3) = "0" Then
            Call TekiyoKigenOut()
        End If
        Call TekiyoHitColor(RecNo)

    End Sub
    '================================================================================================================================
    '   表示メニューのコーディングデータ表示（ツールバーのコーディングボタンと同じ）
    '================================================================================================================================
    Private Sub ViewDPCCodingDisplay_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuViewDPCCodingDisplay.Click
        btnDPCCoding.PerformClick()
        ' The menu check mark is copied from the button after the click, so the menu and the
        ' toolbar show the same state.
        mnuViewDPCCodingDisplay.Checked = btnDPCCoding.Checked
    End Sub
#End Region

#Region "入院・ＤＰＣ出来高の点数欄"
    '================================================================================================================================
    '   入院の点数欄表示（外来の TGairaiDisp に相当）
    '================================================================================================================================
    Private Sub TNyuinDisp()
        ' Each item's index 0 total goes to its HO label and index 1 to its K1 label. Items
        ' without a count or unit use a run of spaces in place of that part.
        Me.lblN110HO.Text = "         " & SpaceStr(N110Kai, 4, 0, True) & " 回 " & SpaceStr(N110TenKei(0), 7, 0, True)
        Me.lblN110K1.Text = SpaceStr(N110TenKei(1), 7, 0, True)
        Me.lblN130HO.Text = "                 " & SpaceStr(N130TenKei(0), 7, 0, True)
        Me.lblN130K1.Text = SpaceStr(N130TenKei(1), 7, 0, True)
        Me.lblN140HO.Text = "                 " & SpaceStr(N140TenKei(0), 7, 0, True)
        Me.lblN140K1.Text = SpaceStr(N140TenKei(1), 7, 0, True)

        Me.lblN210HO.Text = "         " & SpaceStr(N210Tan, 4, 0, True) & " 単 " & SpaceStr(N210TenKei(0), 7, 0, True)
        Me.lblN210K1.Text = SpaceStr(N210TenKei(1), 7, 0, True)
        Me.lblN220HO.Text = "         " & SpaceStr(N220Tan, 4, 0, True) & " 単 " & SpaceStr(N220TenKei(0), 7, 0, True)
        Me.lblN220K1.Text = SpaceStr(N220TenKei(1), 7, 0, True)
        Me.lblN230HO.Text = "         " & SpaceStr(N230Tan, 4, 0, True) & " 単 " & SpaceStr(N230TenKei(0), 7, 0, True)
        Me.lblN230K1.Text = SpaceStr(N230TenKei(1), 7, 0, True)
        Me.lblN240HO.Text = "         " & SpaceStr(N240Day, 4, 0, True) & " 日 " & SpaceStr(N240TenKei(0), 7, 0, True)
        Me.lblN240K1.Text = SpaceStr(N240TenKei(1), 7, 0, True)
        Me.lblN260HO.Text = "         " & SpaceStr(N260Day, 4, 0, True) & " 日 " & SpaceStr(N260TenKei(0), 7, 0, True)
        Me.lblN260K1.Text = SpaceStr(N260TenKei(1), 7, 0, True)
        Me.lblN270HO.Text = "                 " & SpaceStr(N270TenKei(0), 7, 0, True)
        Me.lblN270K1.Text = SpaceStr(N270TenKei(1), 7, 0, True)
        Me.lblN280HO.Text = "                 " & SpaceStr(N280TenKei(0), 7, 0, True)
        Me.lblN280K1.Text = SpaceStr(N280TenKei(1), 7, 0, True)

        Me.lblN311HO.Text = "         " & SpaceStr(N311Kai, 4, 0, True) & " 回 " & SpaceStr(N311TenKei(0), 7, 0, True)
        Me.lblN311K1.Text = SpaceStr(N311TenKei(1), 7, 0, True)
        Me.lblN321HO.Text = "         " & SpaceStr(N321Kai, 4, 0, True) & " 回 " & SpaceStr(N321TenKei(0), 7, 0, True)
        Me.lblN321K1.Text = SpaceStr(N321TenKei(1), 7, 0, True)
        Me.lblN331HO.Text = "         " & SpaceStr(N331Kai, 4, 0, True) & " 回 " & SpaceStr(N331TenKei(0), 7, 0, True)
        Me.lblN331K1.Text = SpaceStr(N331TenKei(1), 7, 0, True)

        Me.lblN400HO.Text = "         " & SpaceStr(N400Kai, 4, 0, True) & " 回 " & SpaceStr(N400TenKei(0), 7, 0, True)
        Me.lblN400K1.Text = SpaceStr(N400TenKei(1), 7, 0, True)
        Me.lblN400YHO.Text = "                 " & SpaceStr(N400YTenKei(0), 7, 0, True)
        Me.lblN400YK1.Text = SpaceStr(N400YTenKei(1), 7, 0, True)
        Me.lblN500HO.Text = "         " & SpaceStr(N500Kai, 4, 0, True) & " 回 " & SpaceStr(N500TenKei(0), 7, 0, True)
        Me.lblN500K1.Text = SpaceStr(N500TenKei(1), 7, 0, True)
        Me.lblN500YHO.Text = "                 " & SpaceStr(N500YTenKei(0), 7, 0, True)
        Me.lblN500YK1.Text = SpaceStr(N500YTenKei(1), 7, 0, True)
        Me.lblN600HO.Text = "         " & SpaceStr(N600Kai, 4, 0, True) & " 回 " & SpaceStr(N600TenKei(0), 7, 0, True)
        Me.lblN600K1.Text = SpaceStr(N600TenKei(1), 7, 0, True)
        Me.lblN600YHO.Text = "                 " & SpaceStr(N600YTenKei(0), 7, 0, True)
        Me.lblN600YK1.Text = SpaceStr(N600YTenKei(1), 7, 0, True)
        Me.lblN700HO.Text = "         " & SpaceStr(N700Kai, 4, 0, True) & " 回 " & SpaceStr(N700TenKei(0), 7, 0, True)
        Me.lblN700K1.Text = SpaceStr(N700TenKei(1), 7, 0, True)
        Me.lblN700YHO.Text = "                 " & SpaceStr(N700YTenKei(0), 7, 0, True)
        Me.lblN700YK1.Text = SpaceStr(N700YTenKei(1), 7, 0, True)
        Me.lblN800HO.Text = "                 " & SpaceStr(N800TenKei(0), 7, 0, True)
        Me.lblN800K1.Text = SpaceStr(N800TenKei(1), 7, 0, True)
        Me.lblN800YHO.Text = "                 " & SpaceStr(N800YTenKei(0), 7, 0, True)
        Me.lblN800YK1.Text = SpaceStr(N800YTenKei(1), 7, 0, True)

        '入院料（点数×日数）
        Me.lblN9031HO.Text = SpaceStr(N9031Ten, 6, 0, True) & " × " & SpaceStr(N9031Day, 4, 0, True) & " 日 " & SpaceStr(N9031TenKei(0), 7, 0, True)
        Me.lblN9031K1.Text = SpaceStr(N9031TenKei(1), 7, 0, True)
        Me.lblN9032HO.Text = SpaceStr(N9032Ten, 6, 0, True) & " × " & SpaceStr(N9032Day, 4, 0, True) & " 日 " & SpaceStr(N9032TenKei(0), 7, 0, True)
        Me.lblN9032K1.Text = SpaceStr(N9032TenKei(1), 7, 0, True)
        Me.lblN9033HO.Text = SpaceStr(N9033Ten, 6, 0, True) & " × " & SpaceStr(N9033Day, 4, 0, True) & " 日 " & SpaceStr(N9033TenKei(0), 7, 0, True)
        Me.lblN9033K1.Text = SpaceStr(N9033TenKei(1), 7, 0, True)
        Me.lblN9034HO.Text = SpaceStr(N9034Ten, 6, 0, True) & " × " & SpaceStr(N9034Day, 4, 0, True) & " 日 " & SpaceStr(N9034TenKei(0), 7, 0, True)
        Me.lblN9034K1.Text = SpaceStr(N9034TenKei(1), 7, 0, True)
        Me.lblN9035HO.Text = SpaceStr(N9035Ten, 6, 0, True) & " × " & SpaceStr(N9035Day, 4, 0, True) & " 日 " & SpaceStr(N9035TenKei(0), 7, 0, True)
        Me.lblN9035K1.Text = SpaceStr(N9035TenKei(1), 7, 0, True)
        Me.lblN920HO.Text = "                 " & SpaceStr(N920TenKei(0), 7, 0, True)
        Me.lblN920K1.Text = SpaceStr(N920TenKei(1), 7, 0, True)

        '食事・生活療養（円×回数・日数）
        Me.lblN970A1.Text = SpaceStr(N970A1Yen, 5, 0, True) & "円×" & SpaceStr(N970A1Kai, 5, 0, True) & "回"
        Me.lblN970A2.Text = SpaceStr(N970A2Yen, 5, 0, True) & "円×" & SpaceStr(N970A2Kai, 5, 0, True) & "回"
        Me.lblN970A3.Text = SpaceStr(N970A3Yen, 5, 0, True) & "円×" & SpaceStr(N970A3Day, 5, 0, True) & "日"
        Me.lblN970A4.Text = SpaceStr(N970A4Yen, 5, 0, True) & "円×" & SpaceStr(N970A4Day, 5, 0, True) & "日"
        Me.lblN970B1.Text = SpaceStr(N970B1Yen, 5, 0, True) & "円×" & SpaceStr(N970B1Kai, 5, 0, True) & "回"
        Me.lblN970B2.Text = SpaceStr(N970B2Yen, 5, 0, True) & "円×" & SpaceStr(N970B2Kai, 5, 0, True) & "回"
    End Sub
#End Region

End Class
