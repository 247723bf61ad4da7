''' <summary>
''' レセプトフィルタ（設定・解除、登録・更新・削除・取り消し、保存したフィルタ）、カルテ番号リスト、
''' 摘要・傷病・DPC のコピー、摘要・傷病の行のコメント欄へのドラッグ、パネルの高さ、レセプトリストの保存。
''' TestData/Rezept_Tenken の 2024/07 請求分：１ 山田（外来、カルテ 1、397 点）、２ 佐藤（外来、2、155 点）、３ 鈴木（入院、3、4525 点）。
''' </summary>
<TestFixture>
Public Class ListsTests

    <SetUp>
    Public Sub ResetDialogs()
        Dialogs.Reset()
    End Sub

    <OneTimeTearDown>
    Public Sub CloseMain()
        AppStart.Finish()
    End Sub

    ''' <summary>Dialogs.Answer に渡す返事：フィルタ設定の画面を f に渡す。</summary>
    Private Shared Function FilterForm(ByVal Act As Action(Of Form_SettingFilter)) As Action(Of Form)
        Return Sub(f As Form) Act(DirectCast(f, Form_SettingFilter))
    End Function

    ''' <summary>リストの Index の行だけを選ぶ（利用者がクリックしたときと同じく、ほかの選択は外れる）。</summary>
    Private Shared Sub Pick(ByVal l As ListView, ByVal ParamArray Index() As Integer)
        For Each i As ListViewItem In l.Items
            i.Selected = Index.Contains(i.Index)
        Next
    End Sub

    ''' <summary>
    ''' 本当のマウス操作（xdotool）で、リスト l の行 Rows をつかんでコメント欄へドラッグして離す。
    ''' 複数行は、最初の行をクリックし、Shift を押したまま最後の行をつかんで離す。xdotool が終わるまでメッセージを処理する。
    ''' </summary>
    Private Shared Sub DragToComment(ByVal Main As Form_Main, ByVal l As ListView, ByVal ParamArray Rows() As Integer)
        Dim At = Function(n As Integer)
                     Dim r As Rectangle = l.Items(n).Bounds
                     Dim p As Point = l.PointToScreen(New Point(r.X + 30, r.Y + r.Height \ 2))
                     Return p.X & " " & p.Y
                 End Function
        Dim Cmd As String = ""
        If Rows.Length > 1 Then Cmd = "mousemove " & At(Rows(0)) & " click 1 sleep 0.6 keydown shift "
        Dim p2 As Point = Main.txtComment.PointToScreen(New Point(10, 10))
        Cmd &= "mousemove " & At(Rows.Last()) & " mousedown 1 sleep 0.3 mousemove_relative 5 2 sleep 0.3 mousemove " & p2.X & " " & p2.Y & " sleep 0.3 mousemove_relative 3 3 sleep 0.3 mouseup 1 keyup shift"
        Dim Ps As New Diagnostics.ProcessStartInfo("xdotool", Cmd)
        Ps.UseShellExecute = False
        Using Pr As Diagnostics.Process = Diagnostics.Process.Start(Ps)
            Dim Until As Date = Now.AddSeconds(10)
            Do While Not Pr.HasExited And Now < Until
                Dialogs.Pump(100)
            Loop
        End Using
        Dialogs.Pump(300)
    End Sub

    '================================================================================
    '   レセプトフィルタ
    '================================================================================
    <Test>
    Public Sub AFilterShowsOnlyTheMatchingClaimsAndReleasingItGoesBackToAll()
        ' OpenClaims loads the 2024/07 claims of the Rezept_Tenken data. The three claims score
        ' 397, 155 and 4525 points, and the filter below is checked against those numbers.
        Dim Main As Form_Main = ClaimScreen.OpenClaims("Rezept_Tenken", "2024/07")

        '点数 300 以上：１件目と３件目
        Dialogs.Answer(FilterForm(Sub(s)
                                      ' The lower bound is 300, so claims 1 (397) and 3 (4525)
                                      ' pass and claim 2 (155) does not. That gives
                                      ' RezeptMax_Filter 2 and FilterRezeptNo {1, 3}.
                                      s.nudTensuSt.Value = 300
                                      s.btnRun.PerformClick()
                                  End Sub))
        ' The answer is queued before the menu click because the click opens the settings form,
        ' and the asserts that follow expect the filter to have run already.
        Main.mnuSearchFilterSet.PerformClick()
        Assert.That(Dialogs.Seen, Has.None.StartsWith("UNEXPECTED"))
        Assert.That({FilterRunFlag, RezeptMax_Filter}, [Is].EqualTo({True, 2}))
        Assert.That(FilterRezeptNo, [Is].EqualTo({1, 3}))
        Assert.That(Main.lblName.Text, [Is].EqualTo("山田　太郎"))
        ' Next moves inside the filtered set, so it goes from claim 1 straight to claim 3 and
        ' skips claim 2.
        Main.btnDispRezeptNext.PerformClick()
        Assert.That({Main.txtDispRezeptNow.Text, Main.lblName.Text}, [Is].EqualTo({"3", "鈴木　花子"}))
        ' Claim 3 is the last filtered claim, so a second Next leaves the display where it is.
        Main.btnDispRezeptNext.PerformClick()
        Assert.That(Main.txtDispRezeptNow.Text, [Is].EqualTo("3"), "the last one of the filter")

        '解除すると全レセプトを順に
        Dialogs.Answer("Yes")
        ' Release asks a yes/no question first. The queued "Yes" confirms it, and Seen.Last()
        ' holds that question as "title|message".
        Main.btnFilterListRelease.PerformClick()
        Assert.That(Dialogs.Seen.Last(), [Is].EqualTo("フィルタ解除|フィルタを解除しますか？"))
        Assert.That(FilterRunFlag, [Is].False)
        ' Back from claim 3 lands on claim 2, which the filter had hidden. This shows that
        ' navigation covers all claims again.
        Main.btnDispRezeptBack.PerformClick()
        Assert.That({Main.txtDispRezeptNow.Text, Main.lblName.Text}, [Is].EqualTo({"2", "佐藤　次郎"}))
    End Sub

    <Test>
    Public Sub FiltersAreRegisteredUpdatedDeletedAndRestoredAndTheSavedOneRunsAfterTheNextLogin()
        Dim Main As Form_Main = ClaimScreen.OpenClaims("Rezept_Tenken", "2024/07")
        ' Emptying Filter_Data makes the list start blank. The restore steps below expect exactly
        ' that empty state, so they show "" in Lists.
        Filter_Data = {""}          'この利用者のフィルタはまだない
        Dim Lists As New List(Of String)
        ' Names joins the row texts with "/". An empty list gives "", which is the value the
        ' restore checks compare against.
        Dim Names = Function(s As Form_SettingFilter) String.Join("/", s.lsvFilterList.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
        '利用者がリストの１行をクリックしたときと同じく、ほかの行の選択は外れる
        Dim Pick = Sub(s As Form_SettingFilter, n As Integer)
                       For Each i As ListViewItem In s.lsvFilterList.Items
                           i.Selected = (i.Index = n)
                       Next
                   End Sub
        ' Opening the claims may record dialogs of its own. This reset makes Seen(1) and Seen(3)
        ' point at messages raised inside the filter form.
        Dialogs.Reset()

        ' The script is posted with BeginInvoke, so it runs later on the form's own thread rather
        ' than inside the answer callback. The 13 string answers are matched in order: two
        ' registrations (OK, OK), update (Yes, OK), delete (Yes, OK), restore (Yes, OK),
        ' registration (OK), restore (Yes, OK), registration (OK), and a final Yes at close.
        ' Pending() = 0 checks that all of them were used.
        Dialogs.Answer(FilterForm(Sub(s) s.BeginInvoke(Sub()
                                                           '画面は前に実行したフィルタの条件で開く
                                                           s.nudTensuSt.Value = 0
                                                           s.txtFilterName.Text = "入院のみ"
                                                           s.chkNyuGaiGairai.Checked = False
                                                           s.chkHoken.Checked = True
                                                           s.btnRegistNew.PerformClick()
                                                           s.txtFilterName.Text = "３００点以上"
                                                           s.chkNyuGaiGairai.Checked = True
                                                           s.chkHoken.Checked = False
                                                           s.nudTensuSt.Value = 300
                                                           s.btnRegistNew.PerformClick()
                                                           Lists.Add(Names(s))
                                                           '選ぶとその条件が画面に戻る
                                                           Pick(s, 0)
                                                           ' Picking row 0 loads that filter's conditions back
                                                           ' into the controls: inpatient only, 0 points,
                                                           ' insurance checked. That is the string "入院のみ False
                                                           ' 0 True".
                                                           Lists.Add(s.txtFilterName.Text & " " & s.chkNyuGaiGairai.Checked & " " & s.nudTensuSt.Value & " " & s.chkHoken.Checked)
                                                           '名前を変えて更新
                                                           s.txtFilterName.Text = "入院７０歳以上"
                                                           s.nudOldSt.Value = 70
                                                           ' Update renames the selected filter, and the
                                                           ' confirmation text names the new name (checked
                                                           ' through Seen(3)). The list then reads
                                                           ' "入院７０歳以上/３００点以上".
                                                           s.btnRegistUpdate.PerformClick()
                                                           Lists.Add(Names(s))
                                                           Pick(s, 1)
                                                           ' This deletes row 1 ("３００点以上"), leaving only the
                                                           ' renamed filter.
                                                           s.btnListDelete.PerformClick()
                                                           Lists.Add(Names(s))
                                                           '取り消すと開いたときの状態（まだ何もない）
                                                           s.btnFilterDataRestore.PerformClick()
                                                           Lists.Add(Names(s))
                                                           s.txtFilterName.Text = "入院のみ"
                                                           s.chkNyuGaiGairai.Checked = False
                                                           s.btnRegistNew.PerformClick()
                                                           ' A registration made after the form opened is also
                                                           ' undone by restore, so Lists gets a second "".
                                                           s.btnFilterDataRestore.PerformClick()
                                                           Lists.Add(Names(s))
                                                           s.txtFilterName.Text = "入院のみ"
                                                           s.chkNyuGaiGairai.Checked = False
                                                           s.btnRegistNew.PerformClick()
                                                           ' Closing without Run leaves FilterRunFlag False.
                                                           ' The filter list is still written to the user's
                                                           ' file, as the next lines check.
                                                           s.btnClose.PerformClick()
                                                       End Sub)),
                       "OK", "OK", "Yes", "OK", "Yes", "OK", "Yes", "OK", "OK", "Yes", "OK", "OK", "Yes")
        Main.mnuSearchFilterSet.PerformClick()
        Assert.That(Dialogs.Seen, Has.None.StartsWith("UNEXPECTED"))
        Assert.That(Dialogs.Pending(), [Is].EqualTo(0), String.Join(vbLf, Dialogs.Seen) & vbLf & String.Join(vbLf, Lists))
        Assert.That(Dialogs.Seen(1), [Is].EqualTo("フィルタ新規登録|「 入院のみ 」を新規登録しました。"))
        Assert.That(Dialogs.Seen(3), Does.Contain("新しいフィルタ名「入院７０歳以上」に変えて更新"))
        Assert.That(Lists, [Is].EqualTo({"入院のみ/３００点以上", "入院のみ False 0 True", "入院７０歳以上/３００点以上", "入院７０歳以上", "", ""}))
        Assert.That(FilterRunFlag, [Is].False, "closed without running")

        '閉じると user\0001.flt に保存：次のログインで読み、選んで実行できる
        Dim Flt() As String = File.ReadAllLines(ProcFolder & "user\0001.flt")
        Assert.That(Flt(0), [Is].EqualTo("Filter_Name=0,入院のみ"))
        Assert.That(Flt, Has.Member("Filter_NyuGai=0234"))
        ' Finish followed by Start acts as a logout and a new login. Clearing Filter_Data between
        ' them means the list can only come from the .flt file read at login.
        AppStart.Finish()
        Filter_Data = {""}
        Main = AppStart.Start("0001", "admin")
        Dialogs.Answer(ClaimScreen.OpenMonth("2024/07", 0, False))
        Main.mnuFileRezeptOpen.PerformClick()
        ' This reset clears the dialogs of the month-open step, so the UNEXPECTED check covers
        ' only the filter run.
        Dialogs.Reset()
        Dialogs.Answer(FilterForm(Sub(s)
                                      s.lsvFilterList.Items(0).Selected = True
                                      s.btnRun.PerformClick()
                                  End Sub))
        Main.mnuSearchFilterSet.PerformClick()
        Assert.That(Dialogs.Seen, Has.None.StartsWith("UNEXPECTED"))
        ' Of the three claims only claim 3 is inpatient, so the saved filter keeps one claim and
        ' the display jumps to number 3.
        Assert.That({RezeptMax_Filter, RezeptDispNo}, [Is].EqualTo({1, 3}))
        Assert.That(Main.lblName.Text, [Is].EqualTo("鈴木　花子"))
    End Sub

    <Test>
    Public Sub WithNoClaimFileOpenTheFilterAndTheListSaveSayNothingIsLoaded()
        Dim Main As Form_Main = ClaimScreen.StartProgram()
        ' Both commands check the loaded claim count before doing anything. Each should show a
        ' "not loaded" message, so two OKs are queued.
        RezeptMax = 0               '起動したばかりのプログラム（前のテストが開いたレセプトの件数が残っている）
        Dialogs.Answer("OK", "OK")
        Main.mnuSearchFilterSet.PerformClick()
        Main.mnuFileSaveRezeptList.PerformClick()
        Assert.That(Dialogs.Seen, [Is].EqualTo({"フィルタ設定|レセプトファイルが読み込まれていません。", "レセプトリスト保存|レセプトファイルが読み込まれていません。"}))
    End Sub

    '================================================================================
    '   カルテ番号リスト
    '================================================================================
    <Test>
    Public Sub TheChartNumberListRegistersPastesReordersDeletesAndJumpsToAClaim()
        Dim Main As Form_Main = ClaimScreen.OpenClaims("Rezept_Tenken", "2024/07")
        Dialogs.Reset()
        Dim l As ListView = Main.lsvKarteNoList
        ' Clearing the list makes row numbers start at 1 whatever an earlier test left in it.
        l.Items.Clear()
        Main.pnlKarteNoList.Visible = True

        '番号なしでは登録しない
        Dialogs.Answer("OK")
        Main.btnKarteNoListRegist.PerformClick()
        Assert.That(Dialogs.Seen, [Is].EqualTo({"カルテ番号リスト登録|登録するカルテ番号が入力されていません。"}))

        '登録：読み込んだレセプトの氏名が付く
        Main.txtKarteNoListID.Text = " 1 "
        Main.txtKarteNoListComment.Text = "要確認"
        Main.btnKarteNoListRegist.PerformClick()
        'クリップボードから（Excel のセルのようにタブと改行で区切ったもの）。登録済みの 1 は重ねない
        Clipboard.SetText("2" & vbTab & "3" & vbCrLf & "99" & vbCrLf & "1" & vbCrLf)
        Main.cmnuKarteNoPaste.PerformClick()
        Assert.That(ClaimScreen.ListText(l), [Is].EqualTo("1|1|山田　太郎|要確認" & vbLf & "2|2|佐藤　次郎|" & vbLf & "3|3|鈴木　花子|" & vbLf & "4|99||"))

        '選んだ行の更新（表示中のレセプトの番号なので移らない）
        l.Items(0).Selected = True
        Assert.That({Main.txtKarteNoListID.Text, Main.txtKarteNoListComment.Text}, [Is].EqualTo({"1", "要確認"}))
        Main.txtKarteNoListComment.Text = "確認済み"
        Main.btnKarteNoListRegist.PerformClick()
        Assert.That(l.Items(0).SubItems(3).Text, [Is].EqualTo("確認済み"))
        ' Deselecting the row stops later steps from being taken as an edit of row 0.
        l.Items(0).Selected = False

        'すべてチェック・すべて解除
        Main.cmnuKarteNoAllSelect.PerformClick()
        Assert.That(l.CheckedItems.Count, [Is].EqualTo(4))
        Main.cmnuKarteNoAllRelease.PerformClick()
        Assert.That(l.CheckedItems.Count, [Is].EqualTo(0))

        'チェックした行を上へ２つ、下へ１つ（番号は振り直す）
        l.Items(3).Checked = True
        Main.btnKarteNoListUp.PerformClick()
        Main.btnKarteNoListUp.PerformClick()
        Main.btnKarteNoListDown.PerformClick()
        Assert.That(l.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & ":" & i.SubItems(1).Text), [Is].EqualTo({"1:1", "2:2", "3:99", "4:3"}))

        'チェックした行の削除
        Dialogs.Reset()
        Dialogs.Answer("Yes", "OK")
        ' Only the checked row (99) is deleted, and the message gives the count 1件. The remaining
        ' rows are renumbered 1 to 3.
        Main.btnKarteNoListDelete.PerformClick()
        Assert.That(Dialogs.Seen(0), [Is].EqualTo("カルテ番号リスト削除|チェックされたカルテ番号 1件を削除してもよろしいですか？"))
        Assert.That(l.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & ":" & i.SubItems(1).Text), [Is].EqualTo({"1:1", "2:2", "3:3"}))

        '行を選ぶとそのカルテ番号のレセプトへ（該当が１件なので検索画面は開かずに移る）
        l.Items(2).Selected = True
        Assert.That({Main.txtDispRezeptNow.Text, Main.lblName.Text}, [Is].EqualTo({"3", "鈴木　花子"}))

        'すべて削除
        Dialogs.Answer("Yes", "OK")
        Main.cmnuKarteNoAllDelete.PerformClick()
        Assert.That(l.Items.Count, [Is].EqualTo(0))
        Assert.That(Dialogs.Seen, Has.None.StartsWith("UNEXPECTED"))
        Assert.That(Dialogs.Pending(), [Is].EqualTo(0))
    End Sub

    '================================================================================
    '   摘要・傷病・DPC のコピー、コメント欄へのドラッグ
    '================================================================================
    <Test>
    Public Sub TheContextMenusCopyACodeOrNameAndTheDpcMenuSaysWhenThereIsNone()
        Dim Main As Form_Main = ClaimScreen.OpenClaims("Rezept_Tenken", "2024/07")
        Dialogs.Reset()
        Dim Copied As New List(Of String)
        Dim Copy = Sub(m As ToolStripMenuItem)
                       ' The clipboard is seeded with "-" so that a menu which copies nothing does
                       ' not leave an earlier value behind in Copied.
                       Clipboard.SetText("-")
                       m.PerformClick()
                       Copied.Add(Clipboard.GetText())
                   End Sub

        '摘要：選んだ行のレセ電コードと内容（１件目 山田 の２行目はコメント、５行目は用法）
        Pick(Main.lsvTekiyo, 1)
        ' Row 1 of claim 1 is a comment line, and its code 820000001 is copied.
        Copy(Main.cmnuTekiyoCopyCode)
        Pick(Main.lsvTekiyo, 4)
        Copy(Main.cmnuTekiyoCopyContents)
        '傷病：コードと、番号「( 1)」を除いた名称。点数欄を「症状詳記」にしたときの傷病も
        Pick(Main.lsvSyobyo, 0)
        Copy(Main.cmnuSyobyoCodeCopy)
        Copy(Main.cmnuSyobyoNameCopy)
        ' Switching the point space to diseases makes lsvTSyobyo the list in use. Row 1 there is
        ' the second disease. The radio is switched back afterwards.
        Main.rdiTensuranSyobyo.Checked = True
        Pick(Main.lsvTSyobyo, 1)
        Copy(Main.cmnuTSyobyoCodeCopy)
        Copy(Main.cmnuTSyobyoNameCopy)
        Main.rdiTensuranTensu.Checked = True
        Assert.That(Copied, [Is].EqualTo({"820000001", "朝夕食後", "1000001", "高血圧症（主）", "1000002", "急性上気道炎の疑い"}))

        '選択なし・DPC でないレセプトではコピーせずに知らせる
        Dialogs.Answer("OK", "OK", "OK")
        ' Calling Pick with no indices deselects every row. Code copy needs exactly one selected
        ' row, so it shows the message instead.
        Pick(Main.lsvTekiyo)
        Copy(Main.cmnuTekiyoCopyCode)
        ' Claim 1 is not a DPC claim, so both DPC copy menus refuse with their own messages.
        Copy(Main.cmnuDPCCodeCopy)
        Copy(Main.cmnuDPCKubunCopy)
        Assert.That(Dialogs.Seen, [Is].EqualTo({"レセ電コードコピー|レセ電コードのコピーは、１つ選択されている状態で有効な機能です。",
                                                "診断群分類番号コピー|診断群分類番号をコピーできません。", "診断群分類区分コピー|診断群分類区分をコピーできません。"}))
        'DPC：表示中の診断群分類番号と区分（テストデータに BU レコードがないので DispBU が出す値を置く）
        Main.lblDPCBunrui.Text = "060020xx99x0xx"
        Main.lblDPCBunruiKubun.Text = "胃の悪性腫瘍　手術なし"
        Copied.Clear()
        ' The DPC menus copy whatever the two labels show, so the values set above come back
        ' unchanged.
        Copy(Main.cmnuDPCCodeCopy)
        Copy(Main.cmnuDPCKubunCopy)
        Assert.That(Copied, [Is].EqualTo({"060020xx99x0xx", "胃の悪性腫瘍　手術なし"}))
    End Sub

    <Test>
    Public Sub DraggingTekiyoAndSyobyoRowsAddsTheirColumnsToTheComment()
        Dim Main As Form_Main = ClaimScreen.OpenClaims("Rezept_Tenken", "2024/07")
        Dialogs.Reset()
        ' The preset prefix shows that dropped rows are appended to existing text rather than
        ' replacing it.
        Main.txtComment.Text = "確認："

        '摘要の１行：種別・負担区分・識別・連番・コード・名称・点数
        DragToComment(Main, Main.lsvTekiyo, 3)
        '傷病の２行（コード、番号を除いた名称、開始日、転帰）
        DragToComment(Main, Main.lsvSyobyo, 0, 1)
        ' Each dropped row becomes one line ending in CR/LF, with its columns separated by spaces.
        ' A two-row drag gives two lines in list order.
        Assert.That(Main.txtComment.Text, [Is].EqualTo("確認：IY 1 21 01 620000001 サンプル錠１０ｍｇ　３錠       3×  7" & vbCrLf &
                                                       "1000001 高血圧症（主）  6. 6. 3 " & vbCrLf & "1000002 急性上気道炎の疑い  6. 6.10 " & vbCrLf))
        ' An empty DADStr and no dialogs show that both drops finished with no data left over and
        ' no error message.
        Assert.That(DADStr, [Is].Empty)
        Assert.That(Dialogs.Seen, [Is].Empty)
    End Sub

    '================================================================================
    '   パネルの高さ
    '================================================================================
    <Test>
    Public Sub DoubleClickingAPanelTitleSetsItsHeightWithin86To800()
        Dim Main As Form_Main = ClaimScreen.OpenClaims("Rezept_Tenken", "2024/07")
        ' A known height of 142 fixes the "current value" part of the prompt text.
        Main.pnlKarteNoList.Height = 142
        Dialogs.Reset()
        ' Eight answers cover five double-clicks. "12345678901" and "801" are out of range, and
        ' each gets a prompt plus an OK. "高い" is not numeric. Nothing cancels the prompt with no
        ' further message. "300" is accepted.
        Dialogs.Answer("12345678901", "OK", "801", "OK", "高い", "OK", Nothing, "300")
        For n = 1 To 5
            ' Raise calls the label's OnDoubleClick, just as a real double-click on the panel
            ' title would.
            Raise(Main.lblKarteNoList, "OnDoubleClick", EventArgs.Empty)
        Next
        Dim Prompt As String = "情報エリアサイズ変更|【 カルテ番号リスト 】 の高さを 86 ～ 800 の範囲で指定してください。" & vbCrLf & "（現在は 142 に設定されています。）"
        Assert.That(Dialogs.Seen, [Is].EqualTo({Prompt, "情報エリアサイズ変更|設定可能範囲外の数値が入力されています。" & vbCrLf & "正しく指定されなかったため、中止します。",
                                                Prompt, "情報エリアサイズ変更|設定可能範囲外の数値が入力されています。" & vbCrLf & "正しく指定されなかったため、中止します。",
                                                Prompt, "情報エリアサイズ変更|数値以外の文字が含まれています。" & vbCrLf & "正しく指定されなかったため、中止します。",
                                                Prompt, Prompt}))
        Assert.That(Main.pnlKarteNoList.Height, [Is].EqualTo(300))
    End Sub

    '================================================================================
    '   レセプトリストの保存
    '================================================================================
    <Test>
    Public Sub TheClaimListIsSavedAsCsvWithALineForEveryClaim()
        Dim Main As Form_Main = ClaimScreen.OpenClaims("Rezept_Tenken", "2024/07")
        ' Moving to claim 2 first lets the last assert show that saving returns the display to
        ' claim 1.
        Main.btnDispRezeptNext.PerformClick()
        ' The eight hex characters of a new GUID give each run its own file name in the temp
        ' folder.
        Dim Csv As String = Path.Combine(Path.GetTempPath(), "er3_lists_" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".csv")
        Dialogs.Reset()
        ' Yes confirms the output, PickFiles answers the save dialog with the temp path, and OK
        ' closes the completion message.
        Dialogs.Answer("Yes", TestEnv.PickFiles(Csv), "OK")
        Main.mnuFileSaveRezeptList.PerformClick()
        Assert.That(Dialogs.Seen(0), Does.StartWith("レセプトリスト保存|今回請求分の該当項目を出力します。"))
        Assert.That(Dialogs.Seen.Last(), [Is].EqualTo("レセプトリスト保存|リストを保存しました。"))
        Dim Lines() As String = File.ReadAllLines(Csv)
        ' The file is deleted before the asserts, so it is removed even when one of them fails.
        File.Delete(Csv)
        '見出しと１件１行（列の数は見出しと同じ。末尾の空の列は除いて比べる）
        Assert.That(Lines(0), Does.StartWith("表示番号,社国,レセプト区分,総括明細,診療年月,請求年月,カルテ番号,氏名,氏名カナ,性別,生年月日,入外,診療科,").And.EndWith(",負担額区分"))
        ' The header and every claim line split into 64 fields. A plain comma split is enough here
        ' because none of the expected values contains a comma.
        Assert.That(Lines.Select(Function(l) Split(l, ",").Length).Distinct(), [Is].EqualTo({64}))
        ' TrimEnd drops the empty trailing fields, which is why the expected rows are shorter than
        ' 64 fields.
        Assert.That(Lines.Skip(1).Select(Function(l) l.TrimEnd(","c)), [Is].EqualTo({
            "1,社保,医科入院外,,50606,50607,1,山田　太郎,ヤマダ　タロウ,1,3350510,外来,内科,,,,1122,06139999,１２３,４５６,,21136012,1234567,,,,,,,2,2,,,,397,397",
            "2,社保,医科入院外,,50606,50607,2,佐藤　次郎,サトウ　ジロウ,1,3270302,外来,内科,,,,1132,06139999,２３４,５６７,,54136015,7654321,80136016,2345678,,,,,2,2,2,,,155,155,155",
            "3,社保,医科入院,,50606,50607,3,鈴木　花子,スズキ　ハナコ,2,3200101,入院,内科,,,,1111,06139999,７８９,１０,,,,,,,,,,3,,,,,4525"}))
        '保存のあとは先頭のレセプトへ
        Assert.That({Main.txtDispRezeptNow.Text, Main.lblName.Text}, [Is].EqualTo({"1", "山田　太郎"}))
    End Sub

End Class
