Imports System.Reflection

''' <summary>
''' メイン画面でのレセプトの移動（次／前、番号の入力、ＤＰＣの明細、参照モードと参照リスト）と、表示メニューの切り替え。
''' キーはフォームのショートカット処理（ProcessCmdKey）、ラベルはその Click、番号欄は KeyPress を通す。
''' TestData/Rezept_Tenken の 2024/07 請求分（１ 山田 外来、２ 佐藤 外来、３ 鈴木 入院）と 2024/06 請求分（縦覧：４ 山田、５ 佐藤）、
''' TestData/DPC の 2024/09 請求分（ＤＰＣ１件、明細２つ）。
''' </summary>
<TestFixture>
Public Class NavigationTests

    <SetUp>
    Public Sub ResetDialogs()
        ' Tests here compare Dialogs.Seen against exact sequences, so every test must start with
        ' an empty record.
        Dialogs.Reset()
    End Sub

    ''' <summary>キーを押す（フォームのショートカットキー処理へ）。</summary>
    Private Shared Sub Press(ByVal f As Form, ByVal KeyData As Keys)
        ' This builds a WM_KEYDOWN (0x100) message whose wParam holds only the key code. Ctrl and
        ' Shift travel separately in KeyData.
        Dim m As Message = Message.Create(f.Handle, &H100, New IntPtr(CInt(KeyData And Keys.KeyCode)), IntPtr.Zero)
        Dim Args() As Object = {m, KeyData}
        ' ProcessCmdKey is protected, so it is called through reflection. The virtual call reaches
        ' the main form's own shortcut handling. Its return value is ignored.
        GetType(Form).GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Args)
    End Sub

    ''' <summary>ラベル等のクリック（Click イベント）。</summary>
    Private Shared Sub ClickOn(ByVal c As Control)
        Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>テキストボックスに文字を入れて Enter（KeyPress イベント）。</summary>
    Private Shared Sub TypeEnter(ByVal t As ToolStripTextBox, ByVal Text As String)
        t.Text = Text
        ' The text is set before the event so the handler reads the typed number. ChrW(13) is the
        ' Enter character, and t.TextBox is the box hosted in the tool strip.
        Raise(t.TextBox, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
    End Sub

    Private Shared Function Rows(ByVal Main As Form_Main) As String()
        ' Each entry is one row of the detail list, with its columns joined by "|" as the expected
        ' values show.
        Return Split(ClaimScreen.ListText(Main.lsvTekiyo), vbLf)
    End Function

    <Test>
    Public Sub F4AndF1AndTheirLabelsMoveBetweenClaimsAndBackStopsAtTheFirst()
        Dim Main As Form_Main = ClaimScreen.OpenClaims("Rezept_Tenken", "2024/07")

        ' F1 moves back, but claim 1 is the first one, so the display stays on 1.
        Press(Main, Keys.F1)
        Assert.That(RezeptDispNo, [Is].EqualTo(1), "最初のレセプトでは前へ動かない")
        Assert.That(Main.lblName.Text, [Is].EqualTo("山田　太郎"))

        Press(Main, Keys.F4)
        Assert.That({RezeptDispNo, CInt(Main.txtDispRezeptNow.Text)}, [Is].EqualTo({2, 2}))
        Assert.That(Main.lblName.Text, [Is].EqualTo("佐藤　次郎"))
        ' Clicking the F4 label takes the same path as the key and moves on to claim 3.
        ClickOn(Main.lblF4)
        Assert.That(Main.lblName.Text, [Is].EqualTo("鈴木　花子"))
        ClickOn(Main.lblF1)
        Assert.That(Main.lblName.Text, [Is].EqualTo("佐藤　次郎"))
        Assert.That(Main.txtDispRezeptNow.Text, [Is].EqualTo("2"))
        ' Moving with keys and labels never enters reference mode; only jumps do.
        Assert.That(ReferenceFlag, [Is].False)
    End Sub

    <Test>
    Public Sub ANumberTypedJumpsInReferenceModeAndCtrlRReturnsToWhereItBegan()
        Dim Main As Form_Main = ClaimScreen.OpenClaims("Rezept_Tenken", "2024/07")
        Dialogs.Reset()

        '件数より大きい番号は最後のレセプトになる。番号で飛ぶと参照モード
        TypeEnter(Main.txtDispRezeptNow, "9")
        Assert.That({RezeptDispNo, CInt(Main.txtDispRezeptNow.Text)}, [Is].EqualTo({3, 3}))
        Assert.That(Main.lblName.Text, [Is].EqualTo("鈴木　花子"))
        Assert.That(ReferenceFlag, [Is].True)
        Assert.That(Main.pnlReference.BackColor, [Is].EqualTo(Color.OrangeRed))
        Assert.That({Main.btnReturnReferenceSource.Enabled, Main.mnuInspectionReturnReferenceSource.Enabled, Main.btnNoReturnReferenceSource.Enabled, Main.mnuInspectionNoReturnReferenceSource.Enabled}, Has.All.True)

        '参照中に動いても、戻る先は参照を始めたレセプト
        Press(Main, Keys.F1)
        Assert.That(Main.lblName.Text, [Is].EqualTo("佐藤　次郎"))
        Press(Main, Keys.Control Or Keys.R)
        Assert.That({RezeptDispNo, CInt(Main.txtDispRezeptNow.Text)}, [Is].EqualTo({1, 1}))
        Assert.That(Main.lblName.Text, [Is].EqualTo("山田　太郎"))
        Assert.That(ReferenceFlag, [Is].False)
        Assert.That(Main.pnlReference.BackColor, [Is].EqualTo(Color.BurlyWood))
        Assert.That({Main.btnReturnReferenceSource.Enabled, Main.mnuInspectionReturnReferenceSource.Enabled, Main.btnNoReturnReferenceSource.Enabled, Main.mnuInspectionNoReturnReferenceSource.Enabled}, Has.All.False)
        Assert.That(Dialogs.Seen, [Is].Empty)
    End Sub

    <Test>
    Public Sub TheReferenceListOpensThePatientsClaimOfTheMonthBeforeAndEndingWithoutReturnAsksFirst()
        Dim Main As Form_Main = ClaimScreen.OpenClaims("Rezept_Tenken", "2024/07", 1)
        Dialogs.Reset()

        '山田：2024/07 請求（表示番号 1）と縦覧の 2024/06 請求（表示番号 4）
        Dim RefRows = Main.lsvRezeptReference.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & "|" & i.SubItems(5).Text & "|" & i.SubItems(11).Text)
        Assert.That(RefRows, [Is].EqualTo({"06/06|397|1", "06/05|312|4"}))
        '請求年月と表示番号の列は隠れたまま
        Assert.That({Main.lsvRezeptReference.Columns(10).Width, Main.lsvRezeptReference.Columns(11).Width}, [Is].EqualTo({0, 0}))
        ' Selecting the 2024/06 row jumps to display number 4 and starts reference mode.
        Main.lsvRezeptReference.Items(1).Selected = True
        Assert.That({RezeptDispNo, CInt(Main.txtDispRezeptNow.Text)}, [Is].EqualTo({4, 4}))
        Assert.That(Main.lblRezeptSeikyuNengetu.Text, [Is].EqualTo("（令和　６年　６月請求分）"))
        Assert.That(Main.lblHOSeikyuTen.Text, [Is].EqualTo("３１２"))
        Assert.That(ReferenceFlag, [Is].True)

        '参照を終了（戻らない）：確認に「いいえ」なら参照モードのまま、「はい」ならこのレセプトのまま終わる
        Const Ask As String = "レセプト参照終了|参照前のレセプトに戻らず、参照を終了してもいいですか？"
        Dialogs.Answer("No")
        ' Ctrl+Q and the button below ask the same question. "No" keeps reference mode on, while
        ' "Yes" ends it and stays on claim 4.
        Press(Main, Keys.Control Or Keys.Q)
        Assert.That(Dialogs.Seen, [Is].EqualTo({Ask}))
        Assert.That(ReferenceFlag, [Is].True)
        Dialogs.Answer("Yes")
        Main.btnNoReturnReferenceSource.PerformClick()
        Assert.That(Dialogs.Seen, [Is].EqualTo({Ask, Ask}))
        Assert.That(ReferenceFlag, [Is].False)
        Assert.That(Main.pnlReference.BackColor, [Is].EqualTo(Color.BurlyWood))
        Assert.That(Main.btnReturnReferenceSource.Enabled, [Is].False)
        Assert.That({RezeptDispNo, CInt(Main.txtDispRezeptNow.Text)}, [Is].EqualTo({4, 4}))
        Assert.That(Main.lblHOSeikyuTen.Text, [Is].EqualTo("３１２"))
    End Sub

    <Test>
    Public Sub DpcDetailsMoveByKeyLabelAndListAndReturningFromAReferenceReopensTheDetail()
        Dim Main As Form_Main = ClaimScreen.OpenClaims("DPC", "2024/09")
        Dim Meisai2() As String = {"SI|1|90|01|190000010|入院基本料（サンプル）|   1500×  1"}

        '同じレセプト番号の RE が続くと明細が増える
        Assert.That(Main.cmbDispMeisai.Items.Cast(Of String)(), [Is].EqualTo({"明細１", "明細２"}))
        Assert.That(Main.cmbDispMeisai.SelectedIndex, [Is].EqualTo(0))
        ' F3 moves to the next detail. RezeptDispMeisaiNo counts from 0, the same as the combo's
        ' SelectedIndex.
        Press(Main, Keys.F3)
        Assert.That({Main.cmbDispMeisai.SelectedIndex, RezeptDispMeisaiNo}, [Is].EqualTo({1, 1}))
        Assert.That(Rows(Main), [Is].EqualTo(Meisai2))
        Assert.That({Main.lblHOSeikyuTen.Text, Main.lblHokenNissuu.Text}, [Is].EqualTo({"１，５００", "１日"}))
        Assert.That(Main.lblN9031HO.Text, [Is].EqualTo("  1500 ×    1 日    1500"))
        ' The F2 label moves back to detail 1, whose first row is the revisit fee.
        ClickOn(Main.lblF2)
        Assert.That(Main.cmbDispMeisai.SelectedIndex, [Is].EqualTo(0))
        Assert.That(Rows(Main)(0), [Is].EqualTo("SI|1|13|01|112007410|再診料|     75×  1"))
        Assert.That(Main.lblHOSeikyuTen.Text, [Is].EqualTo("３，１０５"))
        ' Setting the combo directly also switches the detail list.
        Main.cmbDispMeisai.SelectedIndex = 1
        Assert.That(Rows(Main), [Is].EqualTo(Meisai2))

        '番号で参照すると明細１から。参照元に戻ると明細２に戻る
        TypeEnter(Main.txtDispRezeptNow, "1")
        Assert.That({Main.cmbDispMeisai.SelectedIndex, RezeptDispMeisaiNo}, [Is].EqualTo({0, 0}))
        Assert.That(ReferenceFlag, [Is].True)
        Main.btnReturnReferenceSource.PerformClick()
        Assert.That({Main.cmbDispMeisai.SelectedIndex, RezeptDispMeisaiNo}, [Is].EqualTo({1, 1}))
        Assert.That(Rows(Main), [Is].EqualTo(Meisai2))
    End Sub

    '================================================================================
    '   表示メニュー
    '================================================================================
    Private Saved() As Object

    <SetUp>
    Public Sub SaveViewSettings()
        ' These view settings are globals that outlive a test, and the tests below change them.
        ' The values are saved here and put back in TearDown.
        Saved = {TekiyoSanteiDays, TekiyoDispAll, FunctionKeyGuide, RyoyoKyuhuHyoji, Win_MainViewInfoAreaRight, ViewSinkuLimit}
    End Sub

    <TearDown>
    Public Sub RestoreViewSettings()
        ' ToArray takes a copy first, because closing a window changes OpenForms during the loop.
        ' The window is closed before the settings are restored.
        For Each w In Application.OpenForms.OfType(Of Form_SettingSinkuLimit)().ToArray()
            w.Close()
        Next
        TekiyoSanteiDays = Saved(0) : TekiyoDispAll = Saved(1) : FunctionKeyGuide = Saved(2)
        RyoyoKyuhuHyoji = Saved(3) : Win_MainViewInfoAreaRight = Saved(4) : ViewSinkuLimit = Saved(5)
    End Sub

    <OneTimeTearDown>
    Public Sub CloseMain()
        AppStart.Finish()
    End Sub

    <Test>
    Public Sub F7AndTheRadiosPutDiseaseNamesInTheScoreSpaceAndTheMenuFollowsTheRadios()
        Dim Main As Form_Main = ClaimScreen.OpenClaims("Rezept_Tenken", "2024/07")
        Dim Syobyo As Func(Of Boolean()) = Function() {Main.pnlTSyobyo.Visible, Main.pnlJitsunissuu.Visible, Main.pnlTGairai.Visible, Main.pnlSyobyoran.Visible, Main.mnuViewTensuranSyobyoDisplay.Checked}
        ' Shown and Hidden are exact opposites, so each toggle flips all five flags together.
        Dim Shown() As Boolean = {True, True, False, False, True}
        Dim Hidden() As Boolean = {False, False, True, True, False}

        Assert.That(Syobyo(), [Is].EqualTo(Hidden))
        Press(Main, Keys.F7)
        Assert.That(Syobyo(), [Is].EqualTo(Shown))
        Assert.That(Main.rdiTensuranSyobyo.Checked, [Is].True)
        '次のレセプトでもそのまま
        Press(Main, Keys.F4)
        Assert.That(Syobyo(), [Is].EqualTo(Shown))

        'ラジオボタンで点数に戻すと、メニューのチェックも外れ、F7 でまた傷病名になる
        Main.rdiTensuranTensu.PerformClick()
        Assert.That(Syobyo(), [Is].EqualTo(Hidden))
        Press(Main, Keys.F7)
        Assert.That(Syobyo(), [Is].EqualTo(Shown))
        ' The F7 label toggles just like the key, so it hides the disease view again.
        ClickOn(Main.lblF7)
        Assert.That(Syobyo(), [Is].EqualTo(Hidden))
        Main.rdiTensuranSyobyo.PerformClick()
        Assert.That(Syobyo(), [Is].EqualTo(Shown))
    End Sub

    <Test>
    Public Sub F8HidesTheBenefitPanelsAndTheMealPanelShowsOnlyOnAnInpatientClaim()
        ' Setting 1 before opening makes the benefit panel start out visible. F8 and its label
        ' switch the value between 1 and 2.
        RyoyoKyuhuHyoji = 1
        Dim Main As Form_Main = ClaimScreen.OpenClaims("Rezept_Tenken", "2024/07")
        Dim Panels As Func(Of Boolean()) = Function() {Main.pnlRyoyoKyuhu.Visible, Main.pnlSyokujiSeikatu.Visible, Main.mnuViewRyoyoSyokujiNoDisplay.Checked}

        '外来：食事・生活療養欄は出さない
        Assert.That(Panels(), [Is].EqualTo({True, False, False}))
        Press(Main, Keys.F8)
        Assert.That(Panels(), [Is].EqualTo({False, False, True}))
        Assert.That(RyoyoKyuhuHyoji, [Is].EqualTo(2))
        ClickOn(Main.lblF8)
        Assert.That(Panels(), [Is].EqualTo({True, False, False}))
        Assert.That(RyoyoKyuhuHyoji, [Is].EqualTo(1))

        '入院：隠したままレセプトを移っても隠れたまま、F8 で両方出る
        Press(Main, Keys.F8)
        Press(Main, Keys.F4)
        Press(Main, Keys.F4)
        Assert.That(Main.lblName.Text, [Is].EqualTo("鈴木　花子"))
        Assert.That(Panels(), [Is].EqualTo({False, False, True}))
        Press(Main, Keys.F8)
        Assert.That(Panels(), [Is].EqualTo({True, True, False}))
    End Sub

    <Test>
    Public Sub TheSinkuLimitWindowLeavesOutUncheckedClassesOnRedisplayAndClosingShowsAllAgain()
        Dim Main As Form_Main = ClaimScreen.OpenClaims("Rezept_Tenken", "2024/07")
        Dim All() As String = Rows(Main)
        Assert.That(All, Has.Length.EqualTo(6))

        Main.mnuViewSinkuLimit.PerformClick()
        ' Single fails unless exactly one such window is open, which also checks that the menu
        ' opened it.
        Dim w As Form_SettingSinkuLimit = Application.OpenForms.OfType(Of Form_SettingSinkuLimit)().Single()
        Assert.That({ViewSinkuLimit, Main.mnuViewSinkuLimit.Checked}, Has.All.True)
        '開いているあいだはもう一つ開かない
        Main.mnuViewSinkuLimit.PerformClick()
        Assert.That(Application.OpenForms.OfType(Of Form_SettingSinkuLimit)().Count(), [Is].EqualTo(1))

        '投薬を外して再表示：内服薬とそのコメントの行が消え、点数欄にも入らない
        w.chk20.Checked = False
        w.btnRezeptReDisp.PerformClick()
        ' Rows 3 and 4 of the six are removed.
        Assert.That(Rows(Main), [Is].EqualTo({All(0), All(1), All(2), All(5)}))
        Assert.That(Main.lblG210HO.Text, [Is].EqualTo("              単        "))

        '閉じると限定をやめて表示し直す
        w.btnClose.PerformClick()
        Assert.That(Application.OpenForms.OfType(Of Form_SettingSinkuLimit)(), [Is].Empty)
        Assert.That({ViewSinkuLimit, Main.mnuViewSinkuLimit.Checked}, Has.All.False)
        Assert.That(Rows(Main), [Is].EqualTo(All))
        Assert.That(Main.lblG210HO.Text, [Is].EqualTo("            7 単      21"))
    End Sub

    <Test>
    Public Sub AllColumnsDaysAndCountsTheKeyGuideAndTheInfoAreaSideToggleAndBack()
        ' Fixing the globals before opening gives a known start. TekiyoDispAll 2 hides the columns
        ' and 1 shows them, and FunctionKeyGuide 1 shows the guide.
        TekiyoDispAll = 2 : TekiyoSanteiDays = 0 : FunctionKeyGuide = 1 : Win_MainViewInfoAreaRight = "0"
        Dim Main As Form_Main = ClaimScreen.OpenClaims("Rezept_Tenken", "2024/07")
        Dim Widths As Func(Of Integer()) = Function() {Main.lsvTekiyo.Columns(0).Width, Main.lsvTekiyo.Columns(1).Width, Main.lsvTekiyo.Columns(4).Width}

        '全表示（F9）：種別・負担区分・コードの列
        Assert.That(Widths(), [Is].EqualTo({0, 0, 0}))
        Press(Main, Keys.F9)
        Assert.That(Widths(), [Is].EqualTo({24, 20, 78}))
        Assert.That({TekiyoDispAll, Main.mnuViewTekiyoAllDisp.Checked}, [Is].EqualTo({1, True}))
        ClickOn(Main.lblF9)
        Assert.That(Widths(), [Is].EqualTo({0, 0, 0}))
        Assert.That(TekiyoDispAll, [Is].EqualTo(2))

        '算定日と回数（F6）：行ごとに日と回数の行が先に入り、識別と連番はその行に移る
        Dim Plain() As String = Rows(Main)
        Press(Main, Keys.F6)
        Assert.That(TekiyoSanteiDays, [Is].EqualTo(1))
        ' With days shown, each row gets a day/count row before it, so claim 1 grows from 6 to 10
        ' rows. Clicking the F6 label gives back the exact earlier rows.
        Assert.That(Rows(Main).Take(3), [Is].EqualTo({"||11|01|| 3日(  1回)|", "SI|1||>|111000110|初診料|    291×  1", "CO|1||02|820000001|サンプル定型コメント|"}))
        Assert.That(Rows(Main), Has.Length.EqualTo(10))
        ClickOn(Main.lblF6)
        Assert.That(Rows(Main), [Is].EqualTo(Plain))

        'ファンクションキーガイド
        Press(Main, Keys.Control Or Keys.Shift Or Keys.F1)
        Assert.That({Main.pnlFunction.Visible, Main.mnuViewFunctionGuideNoDisplay.Checked}, [Is].EqualTo({False, True}))
        Assert.That(FunctionKeyGuide, [Is].EqualTo(2))
        Main.mnuViewFunctionGuideNoDisplay.PerformClick()
        Assert.That(Main.pnlFunction.Visible, [Is].True)
        Assert.That(FunctionKeyGuide, [Is].EqualTo(1))

        '情報エリアを右側に：レセプト側が左に寄る
        Main.mnuViewInfoAreaRight.PerformClick()
        Assert.That({Main.pnlMain.Dock.ToString(), Main.btnInfoAreaAllClose.Text, Win_MainViewInfoAreaRight}, [Is].EqualTo({"Left", ">>|", "1"}))
        Assert.That(Main.pnlMain.Left, [Is].EqualTo(0))
        Main.mnuViewInfoAreaRight.PerformClick()
        Assert.That({Main.pnlMain.Dock.ToString(), Main.btnInfoAreaAllClose.Text, Win_MainViewInfoAreaRight}, [Is].EqualTo({"Right", "|<<", "0"}))
        Assert.That(Main.pnlMain.Left, [Is].GreaterThan(0))
    End Sub

End Class
