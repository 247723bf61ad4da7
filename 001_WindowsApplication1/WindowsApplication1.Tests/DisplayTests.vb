''' <summary>
''' メイン画面のレセプト表示：GetMeisai・RezeptDisp と、レコードごとの表示（RE・HO・SI・IY・CD と点数欄）。
''' TestData/Rezept_Tenken の 2024/07 請求分：１件目 外来（公費１つ）、２件目 外来（公費２つ）、３件目 入院。
''' TestData/DPC の 2024/09 請求分：DPC の１件（出来高の SI・IY と、コーディングデータ CD）。
''' </summary>
<TestFixture>
Public Class DisplayTests

    <SetUp>
    Public Sub ResetDialogs()
        ' Seen is cleared for each test, so Rows and other checks start from this test's dialogs.
        Dialogs.Reset()
    End Sub

    Private Shared Function Rows(ByVal Main As Form_Main) As String()
        ' Each line is one row of lsvTekiyo with its cells joined by |.
        Return Split(ClaimScreen.ListText(Main.lsvTekiyo), vbLf)
    End Function

    <Test>
    Public Sub TheOpenedClaimShowsItsLinesWithTheirSikibetuAndSerialAndNextShowsTheSecond()
        Dim Main As Form_Main = ClaimScreen.OpenClaims("Rezept_Tenken", "2024/07")

        '種別、負担区分、識別（変わったときだけ）、連番（識別ごとに 01 から）、コード、名称と数量、点数×回数
        Assert.That(Rows(Main), [Is].EqualTo({
            "SI|1|11|01|111000110|初診料|    291×  1",
            "CO|1||02|820000001|サンプル定型コメント|",
            "SI|1|12|01|112007410|再診料|     75×  1",
            "IY|1|21|01|620000001|サンプル錠１０ｍｇ　３錠|      3×  7",
            "CO|1||02|810000001|朝夕食後|",
            "TO|1|40|01|700010000|サンプル材料（１００円／本）　１本|     10×  1"}))
        ' This claim has one detail entry, and it is the one selected.
        Assert.That(Main.cmbDispMeisai.Items.Count, [Is].EqualTo(1))
        Assert.That(RezeptDispMeisaiNo, [Is].EqualTo(0))

        ' Next moves to the second claim, and the Tekiyo list is rebuilt for it.
        Main.btnDispRezeptNext.PerformClick()
        Assert.That(Main.lblName.Text, [Is].EqualTo("佐藤　次郎"))
        Assert.That(Rows(Main), [Is].EqualTo({
            "SI|1|12|01|112007410|再診料|     75×  2",
            "IY|1|21|01|620000002|テスト錠５ｍｇ　２錠|      1×  5"}))
    End Sub

    <Test>
    Public Sub AnOutpatientAndAnInpatientClaimShowPatientInsuranceAndTotals()
        Dim Main As Form_Main = ClaimScreen.OpenClaims("Rezept_Tenken", "2024/07")

        '外来：患者、レセプト種別、保険、点数欄（初診 291、再診 75、内服 3×7、処置の薬剤 10 = 397）
        Assert.That({Main.lblName.Text, Main.lblNameKana.Text, Main.lblSex.Text, Main.lblBirthday.Text, Main.lblAge.Text},
                    [Is].EqualTo({"山田　太郎", "ヤマダ　タロウ", "１男", "３昭　３５年　５月１０日　生", " ６４歳"}))
        Assert.That({Main.lblRezeptKubun1.Text, Main.lblRezeptKubun2.Text, Main.lblRezeptKubun3.Text, Main.lblRezeptKubun4.Text},
                    [Is].EqualTo({"１医科", "１社", "２２併", "２本外"}))
        Assert.That(Main.lblRezeptSinryoNengetu.Text, [Is].EqualTo("令和　６年　６月"))
        Assert.That(Main.lblRezeptSeikyuNengetu.Text, [Is].EqualTo("（令和　６年　７月請求分）"))
        Assert.That(Main.lblSinryoKa.Text, [Is].EqualTo("診療科（内科）"))
        Assert.That({Main.lblHokenNo.Text, Main.lblHokenKigouNo.Text, Main.lblHokenBangoNo.Text, Main.lblHokenNissuu.Text, Main.lblHOSeikyuTen.Text},
                    [Is].EqualTo({"０６１３９９９９", "１２３", "４５６", "２日", "３９７"}))
        ' The stored values are half-width, while the labels show them in full-width digits.
        Assert.That({Hokenjya, HODay}, [Is].EqualTo({"06139999", "2"}))
        ' The labels are fixed-width, right-aligned fields. An empty unit price leaves blanks
        ' before the count.
        Assert.That(Main.lblG110HO.Text, [Is].EqualTo("            1 回     291"))
        Assert.That(Main.lblG120HO.Text, [Is].EqualTo("    75 ×    1 回      75"))
        ' 3 points × 7 units = 21.
        Assert.That(Main.lblG210HO.Text, [Is].EqualTo("            7 単      21"))
        Assert.That(Main.lblG400YHO.Text, [Is].EqualTo("                      10"))

        '入院：入院年月日、入院料（点数×日数）、処置の薬剤 25 = 4525
        Main.btnDispRezeptNext.PerformClick()
        Main.btnDispRezeptNext.PerformClick()
        Assert.That(Main.lblName.Text, [Is].EqualTo("鈴木　花子"))
        Assert.That(Main.lblRezeptKubun4.Text, [Is].EqualTo("１本入"))
        Assert.That(Main.lblRezeptTitle.Text, [Is].EqualTo("診療報酬明細書 （医科入院）"))
        Assert.That(Main.lblNNyuinDay.Text, [Is].EqualTo("　６年　６月　３日   "))
        ' 4525 is shown with a full-width thousands separator.
        Assert.That({Main.lblHokenNo.Text, Main.lblHOSeikyuTen.Text}, [Is].EqualTo({"０６１３９９９９", "４，５２５"}))
        ' 1500 × 3 days = 4500. Adding 25 for the procedure drug gives the 4525 total.
        Assert.That(Main.lblN9031HO.Text, [Is].EqualTo("  1500 ×    3 日    4500"))
        Assert.That(Main.lblN400YHO.Text, [Is].EqualTo("                      25"))
        ' With no first-visit charge, only the unit character is shown inside the blank field.
        Assert.That(Main.lblN110HO.Text, [Is].EqualTo("              回        "))
    End Sub

    <Test>
    Public Sub DpcLinesShowTheirCommentsAndAsterisksAndCodingRowsFollowTheToggle()
        Dim Main As Form_Main = ClaimScreen.OpenClaims("DPC", "2024/09")
        ' RezeptDispType 3 is the display type taken for this DPC claim.
        Assert.That(RezeptDispType, [Is].EqualTo(3))
        Assert.That(Main.lblRezeptTitle.Text, [Is].EqualTo("診療報酬明細書 （包括評価用）"))

        '出来高の SI に記録されたコメント２つ（定型と自由記載）、IY の数量、コーディングは既定で出さない
        Assert.That(Rows(Main), [Is].EqualTo({
            "SI|1|13|01|112007410|再診料|     75×  1",
            "CO||||820000001|サンプル定型コメント|",
            "CO||||810000001|食事指導あり|",
            "IY|1|21|01|620000002|テスト錠５ｍｇ　５錠|      3× 10"}))
        Assert.That(Main.lblN130HO.Text, [Is].EqualTo("                      75"))
        ' 3 × 10 units = 30.
        Assert.That(Main.lblN210HO.Text, [Is].EqualTo("           10 単      30"))

        '連番を「＊」にすると連番の列が変わる
        Main.mnuViewTekiyoRenbanAsterisk.PerformClick()
        ' Field 3 of each row is the serial. CO rows have no serial, so they stay "" in both
        ' modes.
        Assert.That(Rows(Main).Select(Function(r) Split(r, "|")(3)), [Is].EqualTo({"＊", "", "", "＊"}))
        Main.mnuViewTekiyoRenbanAsterisk.PerformClick()
        ' A second click switches the numbers back.
        Assert.That(Rows(Main).Select(Function(r) Split(r, "|")(3)), [Is].EqualTo({"01", "", "", "01"}))

        'コーディングボタンで CD の行（識別、実施日、コード、名称と使用量、回数）
        Main.btnDPCCoding.PerformClick()
        ' The four ordinary rows come first, and Skip(4) leaves only the CD rows that follow them.
        Assert.That(Rows(Main).Skip(4), [Is].EqualTo({
            "CD||90|　１日|190000010|入院基本料（サンプル）|×  1",
            "CD||90|　２日|190000010|入院基本料（サンプル）|×  1",
            "CD||21|　２日|620000002|テスト錠５ｍｇ　５錠|×  1"}))
        '表示メニューからも同じ切り替え
        Main.mnuViewDPCCodingDisplay.PerformClick()
        ' Turning it off from the menu must clear both the menu item and the button, because they
        ' share one state.
        Assert.That(Main.btnDPCCoding.Checked Or Main.mnuViewDPCCodingDisplay.Checked, [Is].False)
        Assert.That(Rows(Main), Has.Length.EqualTo(4))
    End Sub

    '特記事項の略称（コードがその位置）と、西暦の年月の和暦（元号の番号・年・月）
    <Test>
    Public Sub SpecialNoteCodesAndYearMonthsOfEveryEraGetTheirNames()
        ' Codes are read in two-character steps. With several codes, each name goes on its own
        ' line, joined by vbNewLine.
        Assert.That({GetTokki("0196", 1), GetTokki("97", 0)}, [Is].EqualTo({"０１公" & vbNewLine & "９６災１", "災２"}))
        ' The result is the era number, a two-digit year and the month. For example, "198812"
        ' gives era 3, year 63, month 12, and the next month gives era 4, year 01.
        Assert.That({SEItoWA("198901"), SEItoWA("198812"), SEItoWA("192611"), SEItoWA("191206")}, [Is].EqualTo({"40101", "36312", "21511", "14506"}))
    End Sub

End Class
