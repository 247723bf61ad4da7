''' <summary>
''' 表示中のレセプトに付いていく浮きウィンドウ（症状詳記、日計表・ＣＤ表、縦覧点検、査定情報、資格確認、受診日等、窓口負担額、
''' 他の点検システム、レセプト電算コード）と負担区分ガイド。メイン画面のボタン・メニュー・ファンクションキーのラベルから開き、
''' 次／前のレセプトで（各ウィンドウのタイマーが）描き直すことを見る。
''' TestData/SideWin の 2024/07 請求分：１件目 田中（SN・JD・MF・SJ レコードあり）、２件目 中村（なし）。
''' TestData/Rezept_Tenken の 2024/07 請求分（１ 山田、２ 佐藤、３ 鈴木 入院）と 2024/06 請求分（縦覧）、TestData/DPC、TestData/Satei。
''' </summary>
<TestFixture>
Public Class SideWindowTests

    <SetUp>
    Public Sub ResetDialogs()
        Dialogs.Reset()
    End Sub

    ''' <summary>浮きウィンドウはメイン画面と別に開いたままになるので、テストごとに閉じる。</summary>
    <TearDown>
    Public Sub CloseSideWindows()
        ' ToArray takes a snapshot first, because closing a form removes it from
        ' Application.OpenForms during the loop.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If Not TypeOf f Is Form_Main And Not f.IsDisposed Then f.Close()
        Next
    End Sub

    ''' <summary>ラベルのクリック（Click イベント）。</summary>
    Private Shared Sub ClickOn(ByVal c As Control)
        ' A Label has no PerformClick, so its protected OnClick is raised through the Raise
        ' helper.
        Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>テキストボックスに文字を入れて Enter（KeyPress イベント）。</summary>
    Private Shared Sub TypeEnter(ByVal t As TextBox, ByVal Text As String)
        t.Text = Text
        ' ChrW(13) is Enter. The search boxes act on it in KeyPress, not in TextChanged.
        Raise(t, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
    End Sub

    ''' <summary>開いている（閉じていない）T のウィンドウ。</summary>
    Private Shared Function Windows(Of T As Form)() As T()
        ' Disposed forms are filtered out, so a window closed earlier in a test is not counted.
        Return Application.OpenForms.OfType(Of T)().Where(Function(f) Not f.IsDisposed).ToArray()
    End Function

    ''' <summary>次／前のレセプトへ移り、ウィンドウのタイマーが変化を見るまで待つ（電算コードのウィンドウは 500 ミリ秒ごと）。</summary>
    Private Shared Sub MoveTo(ByVal b As ToolStripButton)
        b.PerformClick()
        ' 800 ms is longer than the code window's 500 ms tick, so every window gets at least one
        ' tick to notice the new claim.
        Dialogs.Pump(800)
    End Sub

    '================================================================================================================================
    '   症状詳記（F10）
    '================================================================================================================================
    <Test>
    Public Sub SymptomNotesOpenOnceInsideTheScreenAndFollowTheClaim()
        Dim Main As Form_Main = ClaimScreen.OpenClaims("SideWin", "2024/07")
        '前回の位置が画面の外なら画面の中へ戻す
        Win_SyokiSize = "5000,-30,500,300"
        ClickOn(Main.lblF10)
        ' After the F10 label, the menu item leaves exactly one window open, with both the button
        ' and the menu checked.
        Main.mnuViewSyokiDisplay.PerformClick()
        Dim w As Form_Win_Syoki = Windows(Of Form_Win_Syoki)().Single()
        Assert.That({w.Left, w.Top, w.Width, w.Height}, [Is].EqualTo({Screen.PrimaryScreen.WorkingArea.Width - 500, 0, 500, 300}))
        Assert.That({Main.btnSyoki.Checked, Main.mnuViewSyokiDisplay.Checked}, [Is].EqualTo({True, True}))
        Assert.That(w.Text, [Is].EqualTo("症状詳記　カルテ番号：5　患者氏名：田中　四郎"))
        '区分の見出し、区分のない行は前の詳記の続き
        Assert.That(w.txtSyoki.Text, [Is].EqualTo("【臨床症状】" & vbCrLf & "頭痛が続くため再診" & vbCrLf & "夜間に増悪する" & vbCrLf & vbCrLf & "【その他】" & vbCrLf & "特記事項なし"))

        MoveTo(Main.btnDispRezeptNext)
        Assert.That(w.Text, [Is].EqualTo("症状詳記　カルテ番号：6　患者氏名：中村　五郎"))
        ' The second claim has no SJ record, so the text is empty.
        Assert.That(w.txtSyoki.Text, [Is].Empty)
        MoveTo(Main.btnDispRezeptBack)
        Assert.That(w.txtSyoki.Text, Does.StartWith("【臨床症状】"))

        '閉じるとボタンとメニューのチェックが外れ、また開ける
        w.Close()
        ' Closing also clears Win_SyokiFlag.
        Assert.That({Main.btnSyoki.Checked, Main.mnuViewSyokiDisplay.Checked, Win_SyokiFlag}, [Is].EqualTo({False, False, False}))
        Main.btnSyoki.PerformClick()
        Assert.That(Windows(Of Form_Win_Syoki)(), Has.Length.EqualTo(1))
    End Sub

    '================================================================================================================================
    '   資格確認・受診日等・窓口負担額（表示メニュー）
    '================================================================================================================================
    <Test>
    Public Sub QualificationVisitDaysAndCounterPaymentShowTheClaimsRecordsAndFollowIt()
        Dim Main As Form_Main = ClaimScreen.OpenClaims("SideWin", "2024/07")
        Main.mnuViewSikakuKakuninDislay.PerformClick()
        Main.mnuViewJyusinbiDislay.PerformClick()
        Main.mnuViewHutangakuDislay.PerformClick()
        Dim s As Form_Win_SikakuKakunin = Windows(Of Form_Win_SikakuKakunin)().Single()
        Dim j As Form_Win_Jyusinbi = Windows(Of Form_Win_Jyusinbi)().Single()
        Dim h As Form_Win_Hutangaku = Windows(Of Form_Win_Hutangaku)().Single()
        Assert.That({Main.mnuViewSikakuKakuninDislay.Checked, Main.mnuViewJyusinbiDislay.Checked, Main.mnuViewHutangakuDislay.Checked}, Has.All.True)

        'SN：負担者種別、確認区分、保険者番号・記号・番号・枝番
        Assert.That(ClaimScreen.ListText(s.lsvSikaku), [Is].EqualTo("医療保険|保険医療機関・薬局窓口等|06139999|１２３|９８７|01||"))
        'JD：５日と１２日に受診
        Dim Visit() As String = Split(ClaimScreen.ListText(j.lsvList), "|")
        ' Cell 0 is the category and cell d is day d. Days 5 and 12 hold "1", and all days joined
        ' give "11", so no other day is marked.
        Assert.That({Visit(0), Visit(5), Visit(12), String.Join("", Visit.Skip(1))}, [Is].EqualTo({"医療保険", "1", "1", "11"}))
        'MF：日ごとの額と合計
        Dim Pay() As String = Split(ClaimScreen.ListText(h.lsvList), "|")
        ' Cell 32 is the total: 450 on day 5 plus 1,500 on day 12 gives 1,950, with a thousands
        ' separator.
        Assert.That({Pay(0), Pay(5), Pay(12), Pay(32)}, [Is].EqualTo({"一部負担金（高額療養費現物給付なし）", "450", "1,500", "1,950"}))
        '日の欄が数でなければそのまま出して、合計は数の日だけ（次のレセプトから戻ると作り直す）
        RezeptData(Array.FindIndex(RezeptData, Function(l) l IsNot Nothing AndAlso l.StartsWith("MF,"))) = "MF,00,,＊,,,450,,,,,,,1500,,,,,,,,,,,,,,,,,,,"

        MoveTo(Main.btnDispRezeptNext)
        For Each f As Form In {s, j, h}
            Assert.That(f.Text, Does.EndWith("　カルテ番号：6　患者氏名：中村　五郎"), f.Name)
        Next
        Assert.That({s.lsvSikaku.Items.Count, j.lsvList.Items.Count, h.lsvList.Items.Count}, Has.All.EqualTo(0))
        MoveTo(Main.btnDispRezeptBack)
        ' Coming back rebuilds all three lists from the changed RezeptData. The total stays 1,950
        ' because "＊" is shown but not added.
        Assert.That({s.lsvSikaku.Items.Count, j.lsvList.Items.Count, h.lsvList.Items.Count}, Has.All.EqualTo(1))
        Pay = Split(ClaimScreen.ListText(h.lsvList), "|")
        Assert.That({Pay(2), Pay(32)}, [Is].EqualTo({"＊", "1,950"}))

        s.Close() : j.Close() : h.Close()
        Assert.That({Main.mnuViewSikakuKakuninDislay.Checked, Main.mnuViewJyusinbiDislay.Checked, Main.mnuViewHutangakuDislay.Checked}, Has.All.False)
    End Sub

    '================================================================================================================================
    '   日計表（F11）：検索・連日・該当項目のみ、２度目でＣＤ表
    '================================================================================================================================
    <Test>
    Public Sub DailyTableSearchesAndFiltersTheShownClaim()
        Dim Main As Form_Main = ClaimScreen.OpenClaims("Rezept_Tenken", "2024/07")
        ' Resets the saved daily-table options so the table opens in its default mode, whatever an
        ' earlier test left behind.
        Win_NikkeiCDFlag = 0 : Win_NikkeiSyoryaku = 0 : Win_NikkeiNyugai = 0 : Win_NikkeiDTanni = 0 : Win_NikkeiTanni = 0
        MoveTo(Main.btnDispRezeptNext)
        ' Two moves reach the third claim, an inpatient one.
        MoveTo(Main.btnDispRezeptNext)
        ClickOn(Main.lblF11)
        Dim w As Form_Win_Nikkei = Windows(Of Form_Win_Nikkei)().Single()
        Assert.That(w.Text, [Is].EqualTo("日計表　カルテ番号：3　患者氏名：鈴木　花子"))
        '診区（続きは空欄）、項目、合計、１〜３１日
        Dim Days As Func(Of String()) = Function() w.lsvNikkei.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(0).Text & "|" & i.SubItems(2).Text & "|" & i.SubItems(3).Text & "|" & String.Join(",", Enumerable.Range(1, 31).Where(Function(d) i.SubItems(3 + d).Text <> "").Select(Function(d) d & "=" & i.SubItems(3 + d).Text))).ToArray()
        ' A continuation row under the same section shows an empty code.
        Assert.That(Days(), [Is].EqualTo({"40|テスト材料　１本|1|4=1", "90|入院基本料（サンプル）|3|3=1,4=1,5=1", "|サンプル病棟１|1|3=1"}))

        '連日の算定に印、該当項目のみ表示で連日の項目だけ
        w.chk2Day.Checked = True
        Dim Row As ListViewItem = w.lsvNikkei.Items(1)
        ' The basic-fee row is counted on days 3, 4 and 5 in a row. Its marker cell turns red and
        ' its day cells turn salmon.
        Assert.That({Row.SubItems(1).ForeColor, Row.SubItems(3 + 3).BackColor, Row.SubItems(3 + 5).BackColor}, [Is].EqualTo({Color.Red, Color.LightSalmon, Color.LightSalmon}))
        w.chkHitOnly.Checked = True
        ' The material row, counted on day 4 only, is hidden.
        Assert.That(Days(), [Is].EqualTo({"90|入院基本料（サンプル）|3|3=1,4=1,5=1"}))
        'クリアで元に戻る。項目名の検索（Enter）は平仮名でも片仮名に当たり、空白で区切った語はすべて含むもの
        w.btnClear.PerformClick()
        Assert.That(Days(), Has.Length.EqualTo(3))
        ' Hiragana input matches the katakana item names.
        TypeEnter(w.txtSearchStr, "さんぷる")
        Assert.That(Days(), [Is].EqualTo({"90|入院基本料（サンプル）|3|3=1,4=1,5=1", "|サンプル病棟１|1|3=1"}))
        TypeEnter(w.txtSearchStr, "さんぷる 病棟")
        ' Both words must be present, so only the ward row is left. As the first row shown, it now
        ' carries the section code 90.
        Assert.That(Days(), [Is].EqualTo({"90|サンプル病棟１|1|3=1"}))
        ' The matched name is drawn in red.
        Assert.That(w.lsvNikkei.Items(0).SubItems(2).ForeColor, [Is].EqualTo(Color.Red))

        '前のレセプトへ：その患者の行で作り直す
        w.btnClear.PerformClick()
        MoveTo(Main.btnDispRezeptBack)
        Assert.That(w.Text, [Is].EqualTo("日計表　カルテ番号：2　患者氏名：佐藤　次郎"))
        Assert.That(Days(), [Is].EqualTo({"12|再診料|2|5=1,12=1", "21|テスト錠５ｍｇ　２錠|5|5=5"}))
        '１日の数が５以上（種別を診療に絞ると医薬品は外れる）
        TypeEnter(w.txtSuuOver, "5")
        w.chkHitOnly.Checked = True
        Assert.That(Days(), [Is].EqualTo({"21|テスト錠５ｍｇ　２錠|5|5=5"}))
        Assert.That(w.lsvNikkei.Items(0).SubItems(3 + 5).ForeColor, [Is].EqualTo(Color.Red))
        '総量で６以上の行をダブルクリック：回数に切り替えると該当がなく、何も選ばない
        w.cmbNikkeiTanni.SelectedIndex = 1
        TypeEnter(w.txtSuuOver, "6")
        Assert.That(Days(), [Is].EqualTo({"21|テスト錠５ｍｇ　（錠） |10|5=10"}))
        w.lsvNikkei.Items(0).Selected = True
        ClaimScreen.Raise(w.lsvNikkei, "OnDoubleClick", EventArgs.Empty)
        ' The double-click goes back to counts (index 0). There the value 5 is below 6, so with
        ' hit-only on, no rows are left.
        Assert.That({w.cmbNikkeiTanni.SelectedIndex, w.lsvNikkei.Items.Count}, [Is].EqualTo({0, 0}))
        w.cmbNikkeiTanni.SelectedIndex = 1
        ' Limiting the category to index 1 drops the drug row, so nothing matches.
        w.cmbSyubetu.SelectedIndex = 1
        Assert.That(Days(), [Is].Empty)
    End Sub

    <Test>
    Public Sub TheDailyTableButtonSwitchesADpcClaimToItsCodingTableAndBack()
        Dim Main As Form_Main = ClaimScreen.OpenClaims("DPC", "2024/09")
        Win_NikkeiCDFlag = 0 : Win_NikkeiSyoryaku = 0 : Win_NikkeiNyugai = 0 : Win_NikkeiDTanni = 0 : Win_NikkeiTanni = 0
        Main.btnNikkei.PerformClick()
        Dim w As Form_Win_Nikkei = Windows(Of Form_Win_Nikkei)().Single()
        Dim Names As Func(Of String()) = Function() w.lsvNikkei.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(2).Text & "|" & i.SubItems(3).Text).ToArray()
        'レセプト全体（明細２の入院基本料も）の項目と合計
        Assert.That(Names(), [Is].EqualTo({"再診料|1", "テスト錠５ｍｇ　５錠|10", "入院基本料（サンプル）|1"}))

        '開いている間に押すとＣＤ表（コーディングデータ）、もう一度で日計表
        Main.btnNikkei.PerformClick()
        ' Waits so the already open window can redraw in its new mode.
        Dialogs.Pump(400)
        ' While the window is open, the button's text follows the mode.
        Assert.That(Main.btnNikkei.Text, [Is].EqualTo("ＣＤ表"))
        Assert.That(w.Text, Does.StartWith("コーディングデータ集計表　"))
        Assert.That(Names(), [Is].EqualTo({"テスト錠５ｍｇ　５錠|1", "入院基本料（サンプル）|2"}))
        ' The menu item switches back in the same way, and the same window is reused.
        Main.mnuViewNikkeiDislay.PerformClick()
        Dialogs.Pump(400)
        Assert.That(Main.btnNikkei.Text, [Is].EqualTo("日計表"))
        Assert.That(Names(), [Is].EqualTo({"再診料|1", "テスト錠５ｍｇ　５錠|10", "入院基本料（サンプル）|1"}))
        Assert.That(Windows(Of Form_Win_Nikkei)(), Has.Length.EqualTo(1))
    End Sub

    '================================================================================================================================
    '   縦覧点検（F12）：１ヶ月前の請求分と並べる、連月・該当項目のみ・検索
    '================================================================================================================================
    <Test>
    Public Sub ReviewWindowSetsTheBackMonthBesideTheClaimAndMarksConsecutiveMonths()
        Dim Main As Form_Main = ClaimScreen.OpenClaims("Rezept_Tenken", "2024/07", 1)
        ' Resets the saved review options to their defaults.
        Win_JyuranSyakoku = 0 : Win_JyuranNyugai = 0 : Win_JyuranTanni = 0
        ClickOn(Main.lblF12)
        Dim w As Form_Win_Jyuran = Windows(Of Form_Win_Jyuran)().Single()
        ' The month columns start at sub-item 3 and go back one month at a time from 2024/06.
        Assert.That(w.lsvJyuran.Columns.Cast(Of ColumnHeader)().Skip(3).Select(Function(c) c.Text).Take(3), [Is].EqualTo({"2024/06", "2024/05", "2024/04"}))
        '項目名と、診療月ごとの回数（2024/06・2024/05）
        Dim Months As Func(Of String()) = Function() w.lsvJyuran.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(2).Text & "|" & i.SubItems(3).Text & "|" & i.SubItems(4).Text).ToArray()
        Assert.That(Months(), [Is].EqualTo({"初診料|1|1", "再診料|1|", "サンプル錠１０ｍｇ　３錠|7|7", "サンプル材料　１本|1|"}))

        w.chk2Month.Checked = True
        ' The first-visit fee has counts in both months, so it is marked red and both cells turn
        ' salmon.
        Assert.That(w.lsvJyuran.Items(0).SubItems(1).ForeColor, [Is].EqualTo(Color.Red))
        Assert.That({w.lsvJyuran.Items(0).SubItems(3).BackColor, w.lsvJyuran.Items(0).SubItems(4).BackColor}, Has.All.EqualTo(Color.LightSalmon))
        w.chkHitOnly.Checked = True
        Assert.That(Months(), [Is].EqualTo({"初診料|1|1", "サンプル錠１０ｍｇ　３錠|7|7"}))

        '次のレセプト（佐藤）：再診料が２ヶ月続く
        MoveTo(Main.btnDispRezeptNext)
        Assert.That(w.Text, [Is].EqualTo("縦覧点検　カルテ番号：2　患者氏名：佐藤　次郎"))
        Assert.That(Months(), [Is].EqualTo({"再診料|2|1"}))
        w.btnClear.PerformClick()
        Assert.That(Months(), [Is].EqualTo({"再診料|2|1", "テスト錠５ｍｇ　２錠|5|"}))
        ' Hiragana input matches the katakana name here too.
        TypeEnter(w.txtSearchStr, "てすと")
        Assert.That(Months(), [Is].EqualTo({"テスト錠５ｍｇ　２錠|5|"}))
    End Sub

    '================================================================================================================================
    '   査定情報（Ctrl+F12）：右クリックメニューのコピー
    '================================================================================================================================
    <Test>
    Public Sub AssessmentRowsAreCopiedFromTheMenuAndTheWindowFollowsTheClaim()
        Dim Main As Form_Main = ClaimScreen.StartProgram("Rezept_Tenken")
        ' The assessment CSV is put in Rezept_Satei before the month is opened, so it is read when
        ' the month opens.
        File.Copy(TestEnv.Data("Satei/RIzogn0131234567050607.csv"), ProcFolder & "Rezept_Satei\RIzogn0131234567050607.csv")
        Dialogs.Answer(ClaimScreen.OpenMonth("2024/07", 0, True))
        Main.mnuFileRezeptOpen.PerformClick()
        Main.mnuViewSateiInfoDisplay.PerformClick()
        Dim w As Form_Win_Satei = Windows(Of Form_Win_Satei)().Single()
        Assert.That(Main.btnSateiInfo.Checked, [Is].True)

        '選択がなければ空でコピー
        Clipboard.SetText("前の内容")
        w.cmnuCopySeikyu.PerformClick()
        ' Copying with no row selected empties the clipboard and overwrites the text set before
        ' it.
        Assert.That(Clipboard.GetText(), [Is].Empty)
        w.lsvSatei.Items(0).Selected = True
        Dim Copied As New List(Of String)
        ' Three kinds of copy, each given first in full width and then in half width: requested
        ' item, assessed item, and a tab-separated row.
        For Each Item In {w.cmnuCopySeikyu, w.cmnuCopySeikyuHankaku, w.cmnuCopySatei, w.cmnuCopySateiHankaku, w.cmnuCopyExcelLine, w.cmnuCopyExcelLineHankaku}
            Item.PerformClick()
            Copied.Add(Clipboard.GetText())
        Next
        Assert.That(Copied, [Is].EqualTo({"再診料　７５×１", "再診料 75×1", "０", "0",
                                          "001" & vbTab & "12" & vbTab & "A" & vbTab & "-75" & vbTab & "再診料　７５×１" & vbTab & "０",
                                          "001" & vbTab & "12" & vbTab & "A" & vbTab & "-75" & vbTab & "再診料 75×1" & vbTab & "0"}))

        '査定のないレセプトでは空、戻ると再び
        MoveTo(Main.btnDispRezeptNext)
        ' A claim with no assessment shows the bare title and no rows.
        Assert.That(w.Text, [Is].EqualTo("査定情報"))
        Assert.That(w.lsvSatei.Items, [Is].Empty)
        MoveTo(Main.btnDispRezeptBack)
        Assert.That(w.Text, Does.Contain("患者氏名：山田　太郎"))
        Assert.That(ClaimScreen.ListText(w.lsvSatei), [Is].EqualTo("001|12|A|-75|再診料　７５×１|０"))
    End Sub

    '================================================================================================================================
    '   他の点検システム：利用者の CSV から作った .csd を、表示中のレセプトの患者・診療月・入外で絞って表示
    '================================================================================================================================
    <Test>
    Public Sub CheckSystemWindowShowsTheShownClaimsRowsOfTheImportedResults()
        Dim Main As Form_Main = ClaimScreen.StartProgram("Rezept_Tenken")
        Try
            '設定されていなければ、そう告げて閉じる
            CSName = "他の点検システム" : CSDisplayItem = ""
            Dialogs.Answer("OK")
            ' With CSDisplayItem empty, the button only reports that nothing is set and opens no
            ' window.
            Main.btnCSData.PerformClick()
            Assert.That(Dialogs.Seen, [Is].EqualTo({"他の点検システム|表示する項目が設定されていません。"}))
            Assert.That(Windows(Of Form_Win_CheckSystemData)(), [Is].Empty)

            '共通設定（Setup.ini の CS* 項目）
            File.WriteAllLines(ProcFolder & "Setup.ini", {"CSName = 点検システムＸ", "CSDisplayItem = 診療年月,点検結果", "CSIDItem = 患者ID",
                                                         "CSSinryoNengetuItem = 診療年月", "CSOutPatientItem = 入外", "CSOutPatientItemStr = 外来",
                                                         "CSInPatientItem = 入外", "CSInPatientItemStr = 入院"})
            ' These keys name the CSV headers used to match patient, treatment month and inpatient
            ' or outpatient. SetupIni_Read loads them into the CS* globals.
            SetupIni_Read()
            '点検システムの結果ファイルを、設定＞レセプトファイル設定で 2024/07 のレセプトファイルに取り込む
            Dim Csv As String = Path.Combine(ProcFolder, "result.csv")
            ' Patient 1 has rows for two months, so the window has to filter by month.
            File.WriteAllLines(Csv, {"患者ID,診療年月,入外,点検結果", "1,2024/06,外来,再診料の回数を確認", "1,2024/05,外来,前月の指摘",
                                     "2,2024/06,外来,病名を確認", "3,2024/06,入院,入院料の日数を確認"})
            Dim s As New Form_SettingRezept
            s.Show()
            Try
                s.lsvNengetuList.Items.Cast(Of ListViewItem)().First(Function(i) i.Text.StartsWith("2024/07")).Selected = True
                ' Selects the 2024/07 month and its first claim file as the import target.
                s.lsvRezeptList.Items(0).Selected = True
                Dialogs.Reset()
                Dialogs.Answer(TestEnv.PickFiles(Csv), "Yes", "OK")
                s.btnRezeptCSDSelect.PerformClick()
                Assert.That(Dialogs.Seen.Last(), [Is].EqualTo("レセプトファイル設定|点検システムＸデータの取り込みを完了しました。"))
                '見出しの前後に空白があり、データ行の末尾にカンマがあっても、同じ列に取り込む
                Dim Csd As String() = File.ReadAllLines(ProcFolder & "Rezept_Tenken\202407_20240710_0900.csd")
                File.WriteAllLines(Csv, {" 患者ID , 診療年月 , 入外 , 点検結果 ", "1,2024/06,外来,再診料の回数を確認,", "1,2024/05,外来,前月の指摘,",
                                         "2,2024/06,外来,病名を確認,", "3,2024/06,入院,入院料の日数を確認,"})
                Dialogs.Reset()
                ' The second import gets one more "Yes" ahead of the file pick.
                Dialogs.Answer("Yes", TestEnv.PickFiles(Csv), "Yes", "OK")
                s.btnRezeptCSDSelect.PerformClick()
                Assert.That(Dialogs.Seen.Last(), [Is].EqualTo("レセプトファイル設定|点検システムＸデータの取り込みを完了しました。"))
                ' Spaces around the headers and trailing commas on data rows give the same file.
                Assert.That(File.ReadAllLines(ProcFolder & "Rezept_Tenken\202407_20240710_0900.csd"), [Is].EqualTo(Csd))
            Finally
                s.Dispose()
            End Try
            ' The treatment month is rewritten on import: 2024/06 becomes 50606 and 2024/05
            ' becomes 50605.
            Assert.That(File.ReadAllLines(ProcFolder & "Rezept_Tenken\202407_20240710_0900.csd"), [Is].EqualTo(
                        {"患者ID,診療年月,入外,点検結果", "1,50606,外来,再診料の回数を確認", "1,50605,外来,前月の指摘", "2,50606,外来,病名を確認", "3,50606,入院,入院料の日数を確認"}))

            RezeptRead_TenkenReadFlag = 1
            Dialogs.Reset()
            Dialogs.Answer(ClaimScreen.OpenMonth("2024/07", 0, False))
            Main.mnuFileRezeptOpen.PerformClick()
            Main.btnCSData.PerformClick()
            Dim w As Form_Win_CheckSystemData = Windows(Of Form_Win_CheckSystemData)().Single()
            ' Column 0 has an empty header. Then come the CSDisplayItem columns, in their set
            ' order.
            Assert.That(w.lsvCSData.Columns.Cast(Of ColumnHeader)().Select(Function(c) c.Text), [Is].EqualTo({"", "診療年月", "点検結果"}))
            Assert.That(w.Text, [Is].EqualTo("点検システムＸ　カルテ番号：1　患者氏名：山田　太郎"))
            ' Patient 1's 2024/05 row is left out, so only the 2024/06 row matches this claim.
            Assert.That(ClaimScreen.ListText(w.lsvCSData), [Is].EqualTo("|50606|再診料の回数を確認"))
            '開いている間に押しても２つ目は開かない
            Main.btnCSData.PerformClick()
            Main.btnCSData.PerformClick()
            ' Pressing again while the window is open does not add a second window.
            Assert.That(Windows(Of Form_Win_CheckSystemData)(), Has.Length.EqualTo(1))

            MoveTo(Main.btnDispRezeptNext)
            Assert.That(ClaimScreen.ListText(w.lsvCSData), [Is].EqualTo("|50606|病名を確認"))
            MoveTo(Main.btnDispRezeptNext)
            Assert.That(ClaimScreen.ListText(w.lsvCSData), [Is].EqualTo("|50606|入院料の日数を確認"))
            '入院・外来・DPC の項目を設定しなくても、診療年月の合う行を表示する
            CSOutPatientItem = "" : CSInPatientItem = "" : CSDPCPatientItem = ""
            MoveTo(Main.btnDispRezeptBack)
            Assert.That(ClaimScreen.ListText(w.lsvCSData), [Is].EqualTo("|50606|病名を確認"))
            MoveTo(Main.btnDispRezeptBack)
            Assert.That(ClaimScreen.ListText(w.lsvCSData), [Is].EqualTo("|50606|再診料の回数を確認"))
        Finally
            ' The CS* settings are shared globals, so they are put back even when an assertion
            ' fails.
            CSName = "他の点検システム" : CSDisplayItem = "" : CSIDItem = "" : CSSinryoNengetuItem = ""
            CSOutPatientItem = "" : CSOutPatientItemStr = "" : CSInPatientItem = "" : CSInPatientItemStr = ""
        End Try
    End Sub

    '================================================================================================================================
    '   レセプト電算コード：個人情報を伏せる／表示する、.txt に保存
    '================================================================================================================================
    <Test>
    Public Sub ClaimCodeWindowHidesPersonalDataSavesItsTextAndFollowsTheClaim()
        Dim Main As Form_Main = ClaimScreen.OpenClaims("SideWin", "2024/07")
        Main.mnuViewRezeptCode.PerformClick()
        Dim w As Form_ViewRezeptCode = Windows(Of Form_ViewRezeptCode)().Single()
        ' Blank lines are left out, so counts and indexes refer to records only.
        Dim Lines As Func(Of String()) = Function() w.rtbRezeptCode.Lines.Where(Function(l) l <> "").ToArray()
        '既定は個人情報を表示しない：氏名・カナ、保険者番号・記号・番号を置き換える。他のレコードはそのまま
        Assert.That(Lines(), Has.Length.EqualTo(10))
        ' By default the name and kana are replaced with placeholder text.
        Assert.That(Lines()(0), Does.StartWith("RE,1,1112,202406,レセ電　太郎,1,19700101,").And.EndWith(",レセデンタロウ,"))
        ' The insurer number, symbol and number are replaced as well. Other fields and records
        ' stay as they are.
        Assert.That(Lines()(1), [Is].EqualTo("HO,00000000,ＡＢＣＤ,0123-4567,2,150,,,,,,,,,"))
        Assert.That(Lines()(9), [Is].EqualTo("SJ,07,特記事項なし"))
        ' Display mode shows the claim's real name and insurer data.
        w.rdiRezeptCodeDisp.PerformClick()
        Assert.That(Lines()(0), Does.StartWith("RE,1,1112,202406,田中　四郎,"))
        Assert.That(Lines()(1), [Is].EqualTo("HO,06139999,１２３,９８７,2,150,,,,,,,,,"))

        '.txt へ保存（日本語もそのまま、行は CRLF）
        Dim Saved As String = Path.Combine(ProcFolder, "code.txt")
        Dialogs.Reset()
        Dialogs.Answer(TestEnv.PickFiles(Saved), "OK")
        w.btnRezeptCodeSave.PerformClick()
        Assert.That(Dialogs.Seen(0), Does.StartWith("レセプト電算コードの保存先|"))
        Assert.That(Dialogs.Seen(1), Does.StartWith("レセプト電算コード|レセプト電算コードを保存しました。" & vbCrLf & vbCrLf & "個人情報が含まれています"))
        ' The saved file is made of records 2 to 11 of the source .uke, each ending in CRLF,
        ' including the last one. It holds real personal data because display mode is on.
        Assert.That(File.ReadAllText(Saved), [Is].EqualTo(String.Join(vbCrLf, File.ReadAllLines(TestEnv.Data("SideWin/202407_20240710_0900_01_S_IKA.uke")).Skip(1).Take(10)) & vbCrLf))

        MoveTo(Main.btnDispRezeptNext)
        Assert.That(w.Text, [Is].EqualTo("レセプト電算コード　カルテ番号：6　患者氏名：中村　五郎"))
        ' The second claim has only these four record types.
        Assert.That(Lines().Select(Function(l) Mid(l, 1, 2)), [Is].EqualTo({"RE", "HO", "SY", "SI"}))
        Assert.That(Lines()(0), Does.StartWith("RE,2,1112,202406,中村　五郎,"))
    End Sub

    '================================================================================================================================
    '   負担区分ガイド（Shift+F8）
    '================================================================================================================================
    <Test>
    Public Sub BurdenCodeGuideShowsOnlyTheCheckedCodesAndAllAgain()
        ' No data folder is named, since the guide needs none.
        Dim Main As Form_Main = ClaimScreen.StartProgram()
        Main.mnuViewHutanKubun.PerformClick()
        Dim w As Form_ViewHutanKubun = Windows(Of Form_ViewHutanKubun)().Single()
        ' There are 31 burden codes, and the window's full height is 728.
        Assert.That(w.lsvHutanKubunList.Items, Has.Count.EqualTo(31))
        Assert.That(w.Height, [Is].EqualTo(728))
        '第１公費と医保（２）、第３公費のみ（Ｂ）
        w.lsvHutanKubunList.Items(1).Checked = True
        ' Rows 1 and 8 are the "２" and "Ｂ" codes shown in the next assertion.
        w.lsvHutanKubunList.Items(8).Checked = True
        w.btnDispLimitCheck.PerformClick()
        Assert.That(ClaimScreen.ListText(w.lsvHutanKubunList), [Is].EqualTo("|２|○|○|　|　|　" & vbLf & "|Ｂ|　|　|　|○|　"))
        ' 31 rows minus the 2 checked rows leaves 29 hidden rows at 19 each: 728 - 551 = 177.
        Assert.That(w.Height, [Is].EqualTo(728 - 29 * 19))
        w.btnDispAll.PerformClick()
        Assert.That(w.lsvHutanKubunList.Items, Has.Count.EqualTo(31))
        Assert.That(w.Height, [Is].EqualTo(728))
        ' The close button disposes the window, so no open guide is left.
        w.btnClose.PerformClick()
        Assert.That(Windows(Of Form_ViewHutanKubun)(), [Is].Empty)
    End Sub

End Class
