''' <summary>
''' 検索メニュー：カルテ番号・氏名・カナ氏名・生年月日・被保険者証の番号（Form_PatientSearch → Form_FindRezept）、
''' 検索履歴、文字列検索（Form_ConsulSearch と検索リスト）、マスター検索（Form_MasterSearch）。
''' TestData/Rezept_Tenken の 2024/07 請求分：１ 山田（カルテ 1）、２ 佐藤（2）、３ 鈴木（3）。2024/06 請求分は山田・佐藤。
''' </summary>
<TestFixture>
Public Class SearchTests

    ''' <summary>
    ''' SetUp and TearDown both run this method, so every test starts, and also leaves, with the
    ''' main screen closed, no queued dialog answers and an empty in-memory search history.
    ''' </summary>
    <SetUp, TearDown>
    Public Sub ResetDialogs()
        ' Reset runs before Restart, so the closing step starts from an empty queue of answers and
        ' an empty record of what was shown.
        Dialogs.Reset()
        '検索履歴は終了時に保存し開始時に user\<ID>.ini から読む（ファイルのない新しいフォルダでは前のテストの分が残るので、閉じてから消す。後のテストにも残さない）
        Restart(False)
        ReDim SearchHistory(0)
        ' The history test lowers this count to 6 and saves it. Putting 20 back here keeps that
        ' smaller limit from carrying over, in memory, into the next test.
        SearchHistoryCount = 20
    End Sub

    ''' <summary>メイン画面を閉じる（Again なら同じデータフォルダでもう一度開始して返す）。</summary>
    Private Shared Function Restart(ByVal Again As Boolean) As Form_Main
        AppStart.Finish()
        ' With Again False the caller only wanted the screen closed, so no form is returned.
        If Not Again Then Return Nothing
        ' The same facility and user are passed on every restart. That is why the history and the
        ' term list saved on Finish are read back by the next Start.
        Dim NewMain As Form_Main = AppStart.Start("0001", "admin")
        ' Messages shown while starting are cleared, so a test's assertions on Seen only see what
        ' its own actions caused.
        Dialogs.Reset()
        Return NewMain
    End Function

    ''' <summary>2024/07 請求分を縦覧１ヶ月（2024/06）付きで開いたメイン画面。</summary>
    Private Shared Function OpenTwoMonths() As Form_Main
        ' The trailing 1 adds one month of cross-reading. The tests then see the 2024/07 claims as
        ' display numbers 1 to 3 and the 2024/06 claims (Yamada, Sato) as 4 and 5.
        Dim Main As Form_Main = ClaimScreen.OpenClaims("Rezept_Tenken", "2024/07", 1)
        ' Anything shown while opening the claims is dropped from the record before the test acts.
        Dialogs.Reset()
        Return Main
    End Function

    ''' <summary>Type と Pick が答えた検索画面。</summary>
    Private Shared ReadOnly Answered As New List(Of Form)

    ''' <summary>Form_PatientSearch に Text を入れて［検索］を押す返事。</summary>
    Private Shared Function Type(ByVal Text As String) As Action(Of Form)
        ' The form is added to Answered before anything else, so the disposal check at the end of
        ' the first test covers every search form this reply handled.
        Return Sub(f As Form)
                   Answered.Add(f)
                   Dim p As Form_PatientSearch = DirectCast(f, Form_PatientSearch)
                   p.txtSearchStr.Text = Text
                   ' The click runs the search. When more than one claim matches, the next queued
                   ' reply, usually Pick, handles the Form_FindRezept list that the search opens.
                   p.btnSearchRun.PerformClick()
               End Sub
    End Function

    ''' <summary>Form_FindRezept の一覧（表示番号の列）を記録し、表示番号 DispNo の行を選んで［OK］を押す返事。</summary>
    Private Shared Function Pick(ByVal DispNo As Integer, ByVal Listed As List(Of String)) As Action(Of Form)
        Return Sub(f As Form)
                   Answered.Add(f)
                   Dim r As Form_FindRezept = DirectCast(f, Form_FindRezept)
                   For Each i As ListViewItem In r.lsvRezeptList.Items
                       Listed.Add(i.SubItems(3).Text & " " & i.SubItems(5).Text)
                   Next
                   ' First throws when no row carries DispNo, so asking for a claim that is not
                   ' listed fails the test at this point rather than clicking OK with nothing
                   ' selected.
                   r.lsvRezeptList.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(3).Text = CStr(DispNo)).Selected = True
                   r.btnOK.PerformClick()
               End Sub
    End Function

    ''' <summary>検索履歴の行（カルテ番号 表示番号 氏名）。</summary>
    Private Shared Function History(ByVal Main As Form_Main) As String()
        Return Main.lsvSearchHistory.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(0).Text & " " & i.SubItems(6).Text & " " & i.SubItems(1).Text).ToArray()
    End Function

    <Test>
    Public Sub EachPatientSearchFindsItsClaimsJumpsToThePickedOneAndRecordsIt()
        Dim Main As Form_Main = OpenTwoMonths()
        Dim Listed As New List(Of String)
        ' Answered is shared by the whole fixture, so it is emptied here. The final assertion then
        ' counts exactly the ten forms this test answered.
        Answered.Clear()

        'カルテ番号（全角で入力）：2024/07 と 2024/06 の山田、2024/06 の方へ（参照モードになる）
        Dialogs.Answer(Type("１"), Pick(4, Listed))
        ' A full-width "１" still matches karte 1, giving claims 1 and 4. Picking 4, a 2024/06
        ' claim, is what turns on reference mode in the next assertion.
        Main.mnuSearchKarteNo.PerformClick()
        Assert.That(Listed, [Is].EqualTo({"1 山田　太郎", "4 山田　太郎"}))
        Assert.That({RezeptDispNo, ReferenceFlag}, [Is].EqualTo({4, True}))
        Assert.That(Main.lblName.Text, [Is].EqualTo("山田　太郎"))

        '氏名（半角スペース入り）：１件だけなら一覧を出さずにそのレセプトへ
        Dialogs.Answer(Type("鈴木 花子"))
        ' Only Type is queued here: one match opens no list. The half-width space typed still
        ' matches the stored full-width space in the name.
        Main.mnuSearchName.PerformClick()
        Assert.That({RezeptDispNo, BackupRezeptNo}, [Is].EqualTo({3, 1}))
        Assert.That(Main.lblName.Text, [Is].EqualTo("鈴木　花子"))

        'カナ氏名（ひらがな）
        Listed.Clear()
        Dialogs.Answer(Type("さとう"), Pick(2, Listed))
        ' Hiragana input matches the kana name, listing Sato's claims 2 (2024/07) and 5 (2024/06).
        Main.mnuSearchKanaName.PerformClick()
        Assert.That(Listed, [Is].EqualTo({"2 佐藤　次郎", "5 佐藤　次郎"}))
        Assert.That(Main.lblName.Text, [Is].EqualTo("佐藤　次郎"))

        '生年月日（元号の英字）
        Listed.Clear()
        Dialogs.Answer(Type("S350510"), Pick(1, Listed))
        ' The birthday is typed as an era letter followed by six digits, seven characters in all.
        ' This is the length the later check enforces.
        Main.mnuSearchBirthday.PerformClick()
        Assert.That(Listed, [Is].EqualTo({"1 山田　太郎", "4 山田　太郎"}))
        Assert.That(RezeptDispNo, [Is].EqualTo(1))

        '被保険者証の番号（ハイフン入り）：佐藤の番号 ５６７ と、山田の公費の受給者番号 1234567 の一部
        Listed.Clear()
        Dialogs.Answer(Type("5-6-7"), Pick(5, Listed))
        ' The hyphens are ignored and "567" is matched as part of a number. So Yamada's claim 1 is
        ' listed through his public-aid recipient number, next to both of Sato's claims.
        Main.mnuSearchHokenNo.PerformClick()
        Assert.That(Listed, [Is].EqualTo({"1 山田　太郎", "2 佐藤　次郎", "5 佐藤　次郎"}))
        Assert.That(RezeptDispNo, [Is].EqualTo(5))
        ' Every form and message so far was answered by a queued reply.
        Assert.That(Dialogs.Seen, Has.None.StartsWith("UNEXPECTED"))

        '空白だけの入力は受け付けず（取り消す）、生年月日は７桁でないと検索しない
        Dialogs.Answer(CType(Sub(f As Form)
                                 Dim p As Form_PatientSearch = DirectCast(f, Form_PatientSearch)
                                 p.txtSearchStr.Text = "　"
                                 ' The clicks are deferred with BeginInvoke so they run only once
                                 ' the search form is running its own modal loop. The blank-input
                                 ' message can then be answered and the form cancelled.
                                 f.BeginInvoke(Sub()
                                                   p.btnSearchRun.PerformClick()
                                                   p.btnCancel.PerformClick()
                                               End Sub)
                             End Sub, Action(Of Form)), "OK", Type("350510"), "OK")
        ' The replies are used in order: the lambda for the name search, "OK" for the blank-input
        ' message, Type("350510") for the birthday search, and "OK" for its length message, since
        ' six digits are not seven.
        Main.mnuSearchName.PerformClick()
        Main.mnuSearchBirthday.PerformClick()
        Assert.That(Dialogs.Seen, Has.Some.EqualTo("検索実行|正しく指定してください。" & vbCrLf & "（空白文字のみでは指定できません。）"))
        Assert.That(Dialogs.Seen.Last(), [Is].EqualTo("生年月日検索|検索する生年月日が７桁ではありません"))
        ' Neither rejected search moved the screen, so claim 5 from the insurance-number search is
        ' still shown.
        Assert.That(RezeptDispNo, [Is].EqualTo(5))

        '見つけたレセプトは新しい順に検索履歴へ
        Assert.That(History(Main), [Is].EqualTo({"2 5 佐藤　次郎", "1 1 山田　太郎", "2 2 佐藤　次郎", "3 3 鈴木　花子", "1 4 山田　太郎"}))
        '閉じた検索画面は破棄されている（残すと、そのファイナライザーが Mono ごと落とすことがある）
        Assert.That(Answered.Select(Function(f) f.Name & " " & f.IsDisposed).ToArray(), Has.Length.EqualTo(10).And.All.EndsWith(" True"))
    End Sub

    ''' <summary>コントロールにキーを１つ打つ（KeyPress を起こす）。</summary>
    Private Shared Sub Press(ByVal c As Control, ByVal Key As Char)
        ' The protected OnKeyPress is reached by name through Raise, so the control's KeyPress
        ' handlers run as if the key had been typed.
        Raise(c, "OnKeyPress", New KeyPressEventArgs(Key))
    End Sub

    ''' <summary>ツールバーのカルテ番号の欄に KarteNo を入れて Enter。</summary>
    Private Shared Sub KarteNoEnter(ByVal Main As Form_Main, ByVal KarteNo As String)
        Main.txtKarteNo.Text = KarteNo
        ' txtKarteNo is hosted on the tool strip. The Enter key (character 13) is sent to its
        ' inner TextBox, the control that raises KeyPress.
        Press(Main.txtKarteNo.TextBox, ChrW(13))
    End Sub

    <Test>
    Public Sub TheKarteNoBoxSearchesOnEnterAndAsksForANumberWhenEmpty()
        Dim Main As Form_Main = OpenTwoMonths()
        Dim Listed As New List(Of String)

        Dialogs.Answer("OK")
        ' A single space counts as empty: the box asks for a karte number and the screen stays on
        ' claim 1.
        KarteNoEnter(Main, " ")
        Assert.That(Dialogs.Seen, [Is].EqualTo({"カルテ番号検索|カルテ番号が入力されていません"}))
        Assert.That(RezeptDispNo, [Is].EqualTo(1))

        Dialogs.Answer(Pick(5, Listed))
        ' Leading zeros are accepted: "002" finds karte 2. Picking 5 moves to Sato's 2024/06
        ' claim.
        KarteNoEnter(Main, "002")
        Assert.That(Listed, [Is].EqualTo({"2 佐藤　次郎", "5 佐藤　次郎"}))
        Assert.That({RezeptDispNo, BackupRezeptNo}, [Is].EqualTo({5, 1}))
        Assert.That(Main.lblName.Text, [Is].EqualTo("佐藤　次郎"))
        ' Only one entry, because the SetUp reset emptied the history before this test.
        Assert.That(History(Main), [Is].EqualTo({"2 5 佐藤　次郎"}))
        '空の欄も設計どおりの幅で、クリックして入力できる
        Main.txtKarteNo.Text = ""
        ' PerformLayout makes the tool strip lay out again with the empty text, so Bounds reflects
        ' an empty box rather than the earlier "002".
        Main.ToolStrip1.PerformLayout()
        Assert.That(Main.txtKarteNo.Bounds.Width, [Is].EqualTo(148))

        '見つからないカルテ番号（一覧の Load 中に出る知らせには、一覧の後に答える）
        Dialogs.Answer(CType(Sub(f As Form)
                             End Sub, Action(Of Form)), "OK")
        ' Karte 9 is not in the data. The empty reply just lets the list form open, and the
        ' not-found message raised during its Load is answered by the "OK" that follows.
        KarteNoEnter(Main, "9")
        Assert.That(Dialogs.Seen.Last(), [Is].EqualTo("カルテ番号検索|指定されたカルテ番号は見つかりませんでした"))
        ' A failed search leaves the screen on the claim shown before it, claim 5.
        Assert.That(RezeptDispNo, [Is].EqualTo(5))
        Assert.That(Dialogs.Seen, Has.None.StartsWith("UNEXPECTED"))
    End Sub

    <Test>
    Public Sub EverySearchOfClaimsSaysSoWhenNoClaimFileIsOpen()
        ' The program is started without opening any claim file, so each search route below must
        ' refuse with a message.
        Dim Main As Form_Main = ClaimScreen.StartProgram()
        RezeptMax = 0           '起動したときと同じ（前のテストで開いた分を消す）
        RezeptMax_All = 0
        ' One "OK" is queued just before each click, so each menu item is allowed exactly one
        ' message, recorded in menu order.
        For Each m In {Main.mnuSearchKarteNo, Main.mnuSearchName, Main.mnuSearchKanaName, Main.mnuSearchBirthday, Main.mnuSearchHokenNo, Main.mnuSearchStr}
            Dialogs.Answer("OK")
            m.PerformClick()
        Next
        Dialogs.Answer("OK")
        ' The toolbar box is checked as a seventh route. Its message is the last of the seven
        ' expected below.
        KarteNoEnter(Main, "1")
        ' Only the text after "|" is compared. The sixth entry comes from the string search, which
        ' words the missing-file case differently from the other routes.
        Assert.That(Dialogs.Seen.Select(Function(t) Split(t, "|")(1)), [Is].EqualTo({
            "レセプトファイルが開かれていません", "レセプトファイルが開かれていません", "レセプトファイルが開かれていません",
            "レセプトファイルが開かれていません", "レセプトファイルが開かれていません", "レセプトファイルが読み込まれていません。",
            "レセプトファイルが開かれていません"}))
        ' No refused search may leave a history entry.
        Assert.That(Main.lsvSearchHistory.Items, [Is].Empty)
    End Sub

    <Test>
    Public Sub AHistoryEntryReopensItsClaimAndTheHistoryKeepsItsCountAcrossARestart()
        Dim Main As Form_Main = OpenTwoMonths()
        '６回検索（鈴木は 2024/07 の１件だけ）
        For Each Found In {4, 2, 1, 5, 4}
            ' Karte 3 (Suzuki) has one claim, so this search needs no queued reply and adds Suzuki
            ' to the history each round.
            KarteNoEnter(Main, "3")
            Dialogs.Answer(Pick(Found, New List(Of String)))
            ' (Found - 1) Mod 3 + 1 maps a display number back to its karte number. For example, 4
            ' gives 1 and 5 gives 2, so claims 4, 2, 1, 5 and 4 are looked up under karte 1, 2, 1,
            ' 2 and 1.
            KarteNoEnter(Main, CStr(((Found - 1) Mod 3) + 1))
        Next
        Assert.That(Dialogs.Seen, Has.None.StartsWith("UNEXPECTED"))
        ' Newest first: the last round ended with karte 1 claim 4, after Suzuki, and before that
        ' karte 2 claim 5.
        Assert.That(History(Main).Take(3), [Is].EqualTo({"1 4 山田　太郎", "3 3 鈴木　花子", "2 5 佐藤　次郎"}))
        ' Ten searches in five rounds give ten rows, so repeated claims such as Suzuki's are kept
        ' as separate entries rather than merged.
        Assert.That(Main.lsvSearchHistory.Items.Count, [Is].EqualTo(10))

        '履歴の行を選ぶとそのレセプトへ
        Main.lsvSearchHistory.Items(2).Selected = True
        ' Selecting a row is enough to jump: the third row is Sato's claim 5.
        Assert.That(RezeptDispNo, [Is].EqualTo(5))
        Assert.That(Main.lblName.Text, [Is].EqualTo("佐藤　次郎"))

        '件数を減らすと、確かめてから古いものを消す（いいえなら残す）
        Main.nudSearchHistoryCount.Value = 6
        Dialogs.Answer("No")
        ' Enter on the count box triggers the confirmation. "No" leaves all ten rows even though
        ' the box already shows 6.
        Press(Main.nudSearchHistoryCount, ChrW(13))
        Assert.That(Main.lsvSearchHistory.Items.Count, [Is].EqualTo(10))
        Dialogs.Answer("Yes")
        ' "Yes" trims the list to the new count of 6, dropping the oldest rows.
        Press(Main.nudSearchHistoryCount, ChrW(13))
        Assert.That(Main.lsvSearchHistory.Items.Count, [Is].EqualTo(6))
        ' Both prompts, the refused one and the accepted one, carry the same title and text.
        Assert.That(Dialogs.Seen.Skip(Dialogs.Seen.Count - 2), Has.All.EqualTo("検索履歴件数変更|検索履歴件数より多いものを削除してもよろしいですか？"))
        Dim Kept() As String = History(Main)

        '終了すると保存され、次の開始で戻る
        Main = Restart(True)
        ' The six rows written when the screen closed come back in the same order after the
        ' restart.
        Assert.That(History(Main), [Is].EqualTo(Kept))
        ' The count of 6 is saved and restored along with the rows.
        Assert.That(Main.nudSearchHistoryCount.Value, [Is].EqualTo(6))

        '今度は 2024/07 だけを開く：縦覧の表示番号 5 の行はカルテ番号で探し直す（2024/07 の佐藤は１件）
        Dialogs.Reset()
        ' This time only 2024/07 is opened, with no cross-read month, so display number 5 no
        ' longer exists.
        Dialogs.Answer(ClaimScreen.OpenMonth("2024/07", 0, False))
        Main.mnuFileRezeptOpen.PerformClick()
        ' The row recorded as claim 5 is followed by its karte number instead. Karte 2 has one
        ' claim in 2024/07, display number 2.
        Main.lsvSearchHistory.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(6).Text = "5").Selected = True
        Assert.That(RezeptDispNo, [Is].EqualTo(2))
        Assert.That(Main.lblName.Text, [Is].EqualTo("佐藤　次郎"))
        Assert.That(Dialogs.Seen, Has.None.StartsWith("UNEXPECTED"))
    End Sub

    ''' <summary>Form_ConsulSearch で文字列を直接指定し、今回請求分（SearchMode 1）か、All なら全読み込みレセプトを検索する返事。</summary>
    Private Shared Function SearchDirect(ByVal Text As String, Optional ByVal All As Boolean = False) As Action(Of Form)
        Return Sub(f As Form)
                   Dim c As Form_ConsulSearch = DirectCast(f, Form_ConsulSearch)
                   c.rdiDirectSearch.Checked = True
                   ' Both radio buttons are set from All, so the pair stays consistent whichever
                   ' one was checked before.
                   c.rdiNowSeikyu.Checked = Not All
                   c.rdiAllSeikyu.Checked = All
                   c.btnAllSelect.PerformClick()
                   c.txtSearchStr.Text = Text
                   c.btnSearchRun.PerformClick()
               End Sub
    End Function

    <Test>
    Public Sub StringSearchListsTheClaimsWithTheTextAndSavesTheListAsCsv()
        Dim Main As Form_Main = OpenTwoMonths()
        ' ProcFolder is where the test writes the CSV. The later assertion also expects it to be
        ' remembered as the search-list folder.
        Dim Csv As String = Path.Combine(ProcFolder, "search.csv")

        '空白だけでは検索しない（文字列を指定し直すように言われ、キャンセル）
        Dialogs.Answer(CType(Sub(f As Form)
                                 Dim c As Form_ConsulSearch = DirectCast(f, Form_ConsulSearch)
                                 c.rdiDirectSearch.Checked = True
                                 c.txtSearchStr.Text = "　"
                                 ' The clicks are deferred until the modal form is running, so the
                                 ' blank-input message can be answered before Cancel closes the
                                 ' form.
                                 f.BeginInvoke(Sub()
                                                   c.btnSearchRun.PerformClick()
                                                   c.btnCancel.PerformClick()
                                               End Sub)
                             End Sub, Action(Of Form)), "OK")
        Main.mnuSearchStr.PerformClick()
        Dialogs.Pump(500)
        ' Index 1 is used because entry 0 is the search form itself, recorded when its reply ran.
        ' The message came after it.
        Assert.That(Dialogs.Seen(1), [Is].EqualTo("検索実行|文字列を正しく指定してください。" & vbCrLf & "（空白文字のみでは指定できません。）"))
        ' A refused search leaves the search list empty.
        Assert.That(Main.lsvSearchList.Items, [Is].Empty)

        '今回請求分の「再診」：山田と佐藤（縦覧の 2024/06 分は見ない）。最初の１件を参照する
        Dialogs.Answer(SearchDirect("再診"), "OK")
        ' The list panel's button opens the same search form as the menu item, so the same reply
        ' works for both.
        Main.btnSearchListMake.PerformClick()
        ' Only the current 2024/07 claims are searched, so the June claims are not counted in the
        ' two hits.
        Assert.That(Dialogs.Seen.Last(), Does.StartWith("文字列検索|検索の結果、2件のレセプトが該当しました。"))
        Assert.That(Main.lblSearchListStr.Text, [Is].EqualTo("検索文字列：再診"))
        ' ListText joins the cells of a row with "|" and the rows with a line feed. The second
        ' column is the display number and the ninth is the receipt-computer code of the matched
        ' item.
        Assert.That(ClaimScreen.ListText(Main.lsvSearchList), [Is].EqualTo(
            "1|1|50606|社保|1|山田　太郎|内科|外来|112007410|再診料|10日||" & vbLf &
            "2|2|50606|社保|2|佐藤　次郎|内科|外来|112007410|再診料|5日・12日||"))
        ' After the search the first hit is shown, and the screen is in reference mode.
        Assert.That({RezeptDispNo, ReferenceFlag}, [Is].EqualTo({1, True}))
        ' Selecting a row of the search list shows that row's claim.
        Main.lsvSearchList.Items(1).Selected = True
        Assert.That(Main.lblName.Text, [Is].EqualTo("佐藤　次郎"))

        '１行だけチェックして保存：チェックした行だけにするか聞く
        Main.lsvSearchList.Items(1).Checked = True
        ' The replies are used in order: "Yes" to keep only the checked row, the file dialog
        ' choosing Csv, and "OK" for the saved message.
        Dialogs.Answer("Yes", TestEnv.PickFiles(Csv), "OK")
        Main.btnSearchListSave.PerformClick()
        Assert.That(Dialogs.Seen, Has.None.StartsWith("UNEXPECTED"))
        Assert.That(Dialogs.Seen.Last(), [Is].EqualTo("文字列検索リスト保存|文字列検索リストを保存しました。"))
        ' Only the checked row is written, under a header. The CSV uses its own column order, with
        ' the insurance type before the treatment month, and has no list-number column.
        Assert.That(File.ReadAllLines(Csv), [Is].EqualTo({
            "表示番号,社国,診療年月,カルテ番号,氏名,診療科,入外,レセ電コード,該当診療行為,算定日,入院年月日,退院年月日",
            "2,社保,50606,2,佐藤　次郎,内科,外来,112007410,再診料,5日・12日,,"}))
        ' The folder of the saved file is stored as the folder for the next save.
        Assert.That(Folder_SearchListFolder, [Is].EqualTo(ProcFolder))

        '全読み込みレセプトでは縦覧の 2024/06 分も見る：最後のレセプト（表示番号 5 の佐藤）まで
        Dialogs.Answer(SearchDirect("再診", True), "OK")
        Main.btnSearchListMake.PerformClick()
        ' The all-loaded mode also searches the 2024/06 claims, adding Sato's claim 5. Yamada's
        ' claim 4 has no match.
        Assert.That(Dialogs.Seen.Last(), Does.StartWith("文字列検索|検索の結果、3件のレセプトが該当しました。"))
        Assert.That(Main.lsvSearchList.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text & " " & i.SubItems(5).Text),
                    [Is].EqualTo({"1 山田　太郎", "2 佐藤　次郎", "5 佐藤　次郎"}))
    End Sub

    <Test>
    Public Sub StringSearchFromTheSavedTermListFindsAnyOfTheSelectedTermsAndTheListIsKeptForTheUser()
        Dim Main As Form_Main = OpenTwoMonths()

        'リストに２つ登録して両方選び、今回請求分を検索
        Dialogs.Answer(CType(Sub(f As Form)
                                 Dim c As Form_ConsulSearch = DirectCast(f, Form_ConsulSearch)
                                 c.rdiSelectSearch.Checked = True
                                 c.rdiNowSeikyu.Checked = True
                                 c.btnAllSelect.PerformClick()
                                 ' The first term is added with the button and a note. The second
                                 ' is added by pressing Enter in the term box and has an empty
                                 ' note, as the listing after restart shows.
                                 c.txtStr.Text = "初診"
                                 c.txtBikou.Text = "初診の算定"
                                 c.btnListAdd.PerformClick()
                                 ' The half-width katakana term still matches the full-width
                                 ' "テスト錠５ｍｇ", so matching does not depend on character width.
                                 c.txtStr.Text = "ﾃｽﾄ錠"
                                 Press(c.txtStr, ChrW(13))
                                 ' Both terms are selected, so a claim matches when it contains
                                 ' either of them.
                                 c.btnSelectAll.PerformClick()
                                 c.btnSearchRun.PerformClick()
                             End Sub, Action(Of Form)), "OK")
        Main.mnuSearchStr.PerformClick()
        Assert.That(Dialogs.Seen.Last(), Does.StartWith("文字列検索|検索の結果、2件"))
        ' The label shows the first selected term and how many others were searched.
        Assert.That(Main.lblSearchListStr.Text, [Is].EqualTo("検索文字列：初診（他 1件）"))
        ' SubItems(9) is the matched item, which shows which term hit each claim.
        Assert.That(Main.lsvSearchList.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(5).Text & " " & i.SubItems(9).Text),
                    [Is].EqualTo({"山田　太郎 初診料", "佐藤　次郎 テスト錠５ｍｇ"}))

        '次に開始したときも、リストと選んだ項目が残っている
        Main = Restart(True)
        Dialogs.Answer(ClaimScreen.OpenMonth("2024/07", 0, False))
        ' A claim file is opened again after the restart because, as the no-file test shows, the
        ' string search refuses when nothing is loaded.
        Main.mnuFileRezeptOpen.PerformClick()
        Dim Shown As String = ""
        Dialogs.Answer(CType(Sub(f As Form)
                                 Dim c As Form_ConsulSearch = DirectCast(f, Form_ConsulSearch)
                                 ' The list text and the number of selected rows are captured
                                 ' before Cancel closes the form.
                                 Shown = ClaimScreen.ListText(c.lsvList) & " / " & c.lsvList.SelectedItems.Count
                                 c.btnCancel.PerformClick()
                             End Sub, Action(Of Form)))
        Main.mnuSearchStr.PerformClick()
        ' Two selected rows means the choice of terms was saved along with the list.
        Assert.That(Shown, [Is].EqualTo("初診|初診の算定" & vbLf & "テスト錠| / 2"))
        Assert.That(Dialogs.Seen, Has.None.StartsWith("UNEXPECTED"))
    End Sub

    ''' <summary>
    ''' Form_MasterSearch への返事。DPC マスターがないので、コンストラクター（既定の年月 2017/04 → 2016 年版）と Load（表示の年月 → 2024 年版）が
    ''' それぞれ読込中の画面と読込失敗の知らせを出す。Mono では Load の途中で画面が出るので、Work は Shown（Load の後）で行う。
    ''' </summary>
    Private Shared Function MasterSearch(ByVal Work As Action(Of Form_MasterSearch)) As Object()
        UseDPCMaster = ""
        ' This reply does nothing: it only lets the loading screen pass when it appears.
        Dim Reading As Action(Of Form) = Sub(f As Form)
                                         End Sub
        Dim Search As Action(Of Form) = Sub(f As Form)
                                            ' Work is attached to Shown rather than run at once,
                                            ' so it acts only after Load has finished filling the
                                            ' form.
                                            AddHandler f.Shown, Sub() Work(DirectCast(f, Form_MasterSearch))
                                        End Sub
        ' With these five entries answered first, index 5 of Seen is the first message caused by
        ' Work. The tests below check that index.
        Return {Reading, "OK", Search, Reading, "OK"}
    End Function

    <Test>
    Public Sub MasterSearchFindsMasterRecordsByNameShowsTheirDetailsAndSavesTheListAsCsv()
        Dim Main As Form_Main = ClaimScreen.StartProgram()
        Dim Csv As String = Path.Combine(ProcFolder, "master.csv")
        Dim Found As String = "", Details As String = "", NenGetu As String = ""
        Dialogs.Answer(MasterSearch(Sub(f As Form_MasterSearch)
                                        NenGetu = f.lblNenGetu.Text
                                        '条件なしでは検索しない
                                        f.btnSearch.PerformClick()
                                        '名称（ひらがな可、空白で AND）で検索し、１件を選ぶと詳細。診断群分類は外す（今月の分は未対応と知らせる）
                                        f.chkDPC.Checked = False
                                        ' Hiragana input and a space between words are used here,
                                        ' and the expected hit, "サンプル錠１０ｍｇ", contains both words
                                        ' in katakana.
                                        f.txtSearchMasterName.Text = "さんぷる 錠"
                                        ' Enter in the name box runs the same search as the
                                        ' button.
                                        Press(f.txtSearchMasterName, ChrW(13))
                                        Found = ClaimScreen.ListText(f.lsvSearchList)
                                        f.lsvSearchList.Items(0).Selected = True
                                        ' The detail boxes show the full kind name "医薬品", while
                                        ' the list row uses the short "医薬".
                                        Details = f.txtMasterSyubetu.Text & " " & f.txtMasterCode.Text & " " & f.txtMasterName.Text & " " & f.txtMasterTensu.Text
                                        f.btnSearchListSave.PerformClick()
                                        f.btnClose.PerformClick()
                                    End Sub))
        ' These follow the five master-search answers: "OK" for the no-condition message, then the
        ' file dialog and the saved message from btnSearchListSave.
        Dialogs.Answer("OK", TestEnv.PickFiles(Csv), "OK")
        Main.mnuSearchMasterSearch.PerformClick()
        Assert.That(Dialogs.Seen, Has.None.StartsWith("UNEXPECTED"))
        ' Index 5 is the first message after the five master-search entries: the search run with
        ' no conditions.
        Assert.That(Dialogs.Seen(5), [Is].EqualTo("マスター検索|検索条件が入力されていません。"))
        Assert.That(Dialogs.Seen.Last(), [Is].EqualTo("マスター検索リスト保存|マスター検索リストを保存しました。"))
        ' No claim is open in this test, so the master year-month is the current month.
        Assert.That(NenGetu, [Is].EqualTo(Today.ToString("yyyy/MM")))
        Assert.That(Found, [Is].EqualTo("医薬|0|620000001||サンプル錠１０ｍｇ ／ サンプル|10.1|" & NenGetu))
        Assert.That(Details, [Is].EqualTo("医薬品 620000001 サンプル錠１０ｍｇ ／ サンプル 10.1"))
        ' In the CSV the master month is rewritten from yyyy/MM to yyyy年MM月. For example, a month
        ' shown as 2024/06 is saved as 2024年06月.
        Assert.That(File.ReadAllLines(Csv), [Is].EqualTo({"No,種別,コード,区分･ICD10,名称,点数･金額,マスター年月",
                                                       "1,医薬,620000001,,サンプル錠１０ｍｇ ／ サンプル,10.1," & Replace(NenGetu, "/", "年") & "月"}))
    End Sub

    <Test>
    Public Sub MasterSearchForTheFilterKeepsASelectionListThatIsSavedAsCsvAndTakenIntoTheFilter()
        Dim Main As Form_Main = OpenTwoMonths()
        Dim Csv As String = Path.Combine(ProcFolder, "select.csv")
        Dim Found As String = "", Selected As String = ""
        Dim Filter As New Form_SettingFilter
        ' The filter form is shown without a modal loop and is not closed by Restart, so it is
        ' disposed in the Finally block.
        Filter.Show()
        Filter.TabControl1.SelectedTab = Filter.TabPage2    '診療内容条件をマスターコードで指定する
        ' Choosing the master-code option on the second tab is what makes btnGetMasterItem open
        ' the master search for a selection list.
        Filter.rdiGetMasterCode.Checked = True
        Try
            Dialogs.Answer(MasterSearch(Sub(f As Form_MasterSearch)
                                            'フィルタ用：年月は表示中のレセプトの診療年月
                                            f.txtSearchMasterName.Text = "錠"
                                            f.btnSearch.PerformClick()
                                            Found = ClaimScreen.ListText(f.lsvSearchList)
                                            '選ばずに追加はできない
                                            f.btnSearchListSelectAdd.PerformClick()
                                            f.btnSearchListAllSelect.PerformClick()
                                            ' All hits are selected and added twice. The second
                                            ' add brings no new rows, because a code already in
                                            ' the selection list is not added again.
                                            f.btnSearchListSelectAdd.PerformClick()
                                            f.btnSearchListSelectAdd.PerformClick()
                                            Selected = ClaimScreen.ListText(f.lsvSelectList)
                                            f.btnSelectListSave.PerformClick()
                                            ' OK passes the selection list to the filter form,
                                            ' whose list is checked at the end.
                                            f.btnSelectOK.PerformClick()
                                        End Sub))
            Dialogs.Answer("OK", TestEnv.PickFiles(Csv), "OK")
            Filter.btnGetMasterItem.PerformClick()
            Assert.That(Dialogs.Seen, Has.None.StartsWith("UNEXPECTED"))
            ' Index 5 is the first add, made with nothing selected, which is refused with this
            ' message.
            Assert.That(Dialogs.Seen(5), [Is].EqualTo("マスター検索|選択リストへ追加する項目を選択してください。"))
            Assert.That(Dialogs.Seen.Last(), [Is].EqualTo("マスター選択リスト保存|マスター選択リストを保存しました。"))
            ' The master month is 2024/06, the treatment month of the claim on screen, even though
            ' the billing month opened is 2024/07.
            Assert.That(Found, [Is].EqualTo("医薬|0|620000001||サンプル錠１０ｍｇ ／ サンプル|10.1|2024/06" & vbLf &
                                            "医薬|1|620000002||テスト錠５ｍｇ ／ テスト|5.7|2024/06"))
            Assert.That(Selected, [Is].EqualTo(Found), "the same code is added once")
            Assert.That(File.ReadAllLines(Csv), [Is].EqualTo({"No,種別,コード,区分･ICD10,名称,点数･金額,マスター年月",
                                                           "1,医薬,620000001,,サンプル錠１０ｍｇ ／ サンプル,10.1,2024年06月",
                                                           "2,医薬,620000002,,テスト錠５ｍｇ ／ テスト,5.7,2024年06月"}))
            'フィルタ設定の一覧へ（RecNo の列を除いて）
            Assert.That(ClaimScreen.ListText(Filter.lsvSearchList), [Is].EqualTo("医薬|620000001||サンプル錠１０ｍｇ ／ サンプル|10.1|2024/06" & vbLf &
                                                                                 "医薬|620000002||テスト錠５ｍｇ ／ テスト|5.7|2024/06"))
        Finally
            ' Disposing in Finally keeps a failed assertion from leaving the filter form open for
            ' later tests.
            Filter.Dispose()
        End Try
    End Sub

    ''' <summary>右クリックのメニューを Owner の上に出して Item を押す。</summary>
    Private Shared Sub ContextClick(ByVal Owner As Control, ByVal Item As ToolStripMenuItem)
        ' The menu is opened on the owner at a fixed point inside it, the way a right-click would
        ' open it.
        Owner.ContextMenuStrip.Show(Owner, New Point(5, 5))
        ' DoEvents lets the menu open and settle before its item is clicked.
        Application.DoEvents()
        Item.PerformClick()
    End Sub

    <Test>
    Public Sub TheContextMenusOfTheClaimOpenMasterSearchOnTheSelectedCodes()
        ' No cross-read month is passed here, so only the 2024/07 claims are loaded.
        Dim Main As Form_Main = ClaimScreen.OpenClaims("Rezept_Tenken", "2024/07")
        Dialogs.Reset()
        Dim Shown As New List(Of String)
        ' Look is a function, so each context-menu search gets a fresh set of five answers and
        ' appends what its form listed to Shown.
        Dim Look As Func(Of Object()) = Function() MasterSearch(Sub(f As Form_MasterSearch)
                                                                    Shown.Add(f.lblNenGetu.Text & vbLf & ClaimScreen.ListText(f.lsvSearchList))
                                                                    f.btnClose.PerformClick()
                                                                End Sub)
        '摘要欄：選ばずには検索しない。初診料・コメント・薬剤・材料の行を選ぶ
        Dialogs.Answer("OK")
        ' With no row selected, the search is refused with one message and no form is opened.
        ContextClick(Main.lsvTekiyo, Main.cmnuTekiyoMasterSearch)
        Assert.That(Dialogs.Seen, [Is].EqualTo({"マスター検索|マスター検索する項目が選択されていません。"}))
        ' Rows 0, 1, 3 and 5 are the initial-visit fee, the comment, the drug and the material.
        ' They appear in that order in the first entry of Shown.
        For Each i In {0, 1, 3, 5}
            Main.lsvTekiyo.Items(i).Selected = True
        Next
        Dialogs.Answer(Look())
        ContextClick(Main.lsvTekiyo, Main.cmnuTekiyoMasterSearch)
        '傷病名欄と、点数欄に出した傷病名。コードで開いた一覧（マスター年月の列なし）も保存できる
        Main.lsvSyobyo.Items(1).Selected = True
        Dim Csv As String = Path.Combine(ProcFolder, "syobyo.csv")
        Dialogs.Answer(MasterSearch(Sub(f As Form_MasterSearch)
                                        Shown.Add(f.lblNenGetu.Text & vbLf & ClaimScreen.ListText(f.lsvSearchList))
                                        f.btnSearchListSave.PerformClick()
                                        f.btnClose.PerformClick()
                                    End Sub))
        ' Saving from a list opened by code asks no question about checked rows: only the file
        ' dialog and the saved message are answered.
        Dialogs.Answer(TestEnv.PickFiles(Csv), "OK")
        ' The menu is opened on the panel that holds the disease list, since that panel owns this
        ' context menu.
        ContextClick(Main.pnlSyobyo, Main.cmnuSyobyoMasterSearch)
        Assert.That(Dialogs.Seen.Last(), [Is].EqualTo("マスター検索リスト保存|マスター検索リストを保存しました。"))
        ' The last field is empty because a list opened from codes has no master-month column.
        Assert.That(File.ReadAllLines(Csv), [Is].EqualTo({"No,種別,コード,区分･ICD10,名称,点数･金額,マスター年月", "1,傷病,1000002,J069(J069),急性上気道炎,,"}))
        ' Switching the points panel to diseases fills lsvTSyobyo. Its first row is hypertension,
        ' which is searched next.
        Main.rdiTensuranSyobyo.Checked = True
        Main.lsvTSyobyo.Items(0).Selected = True
        Dialogs.Answer(Look())
        ContextClick(Main.pnlTSyobyo, Main.cmnuTSyobyoMasterSearch)
        'ＤＰＣでないレセプトには診断群分類の傷病名がない
        Dialogs.Answer("OK")
        ' This claim is not a DPC claim, so the diagnosis-group search has no diseases to look up
        ' and only shows a message.
        ContextClick(Main.pnlDPCSindangun, Main.cmnuDPCMasterSearch)
        Assert.That(Dialogs.Seen, Has.None.StartsWith("UNEXPECTED"))
        Assert.That(Dialogs.Seen.Last(), [Is].EqualTo("傷病名・副傷病名マスター検索|検索する傷病名及び副傷病名がありません。"))

        'ＤＰＣのレセプト（TestData/SearchDPC：傷病名 SB が主傷病と副傷病）：その２つ
        Restart(False)
        ' The DPC test data is opened for 2024/09, and the master month then follows that claim's
        ' treatment month, 2024/08.
        Main = ClaimScreen.OpenClaims("SearchDPC", "2024/09")
        Assert.That({Main.lblDPCSyobyoName.Text, Main.lblDPCSubSyobyoName.Text}, [Is].EqualTo({"胃潰瘍", "急性上気道炎"}))
        Dialogs.Answer(Look())
        ' For a DPC claim, the main disease and the secondary disease are both searched together
        ' in one list.
        ContextClick(Main.pnlDPCSindangun, Main.cmnuDPCMasterSearch)
        Assert.That(Dialogs.Seen, Has.None.StartsWith("UNEXPECTED"))

        '年月は表示中のレセプトの診療年月、行は種別・RecNo・コード・区分･ICD10・名称・点数
        Assert.That(Shown, [Is].EqualTo({
            "2024/06" & vbLf & "診療|0|111000110|A000|初診料|291" & vbLf & "ｺﾒﾝﾄ|1|820000001||サンプル定型コメント|" & vbLf &
                "医薬|0|620000001||サンプル錠１０ｍｇ|10.1" & vbLf & "器材|0|700010000|001|サンプル材料|100",
            "2024/06" & vbLf & "傷病|1|1000002|J069(J069)|急性上気道炎|",
            "2024/06" & vbLf & "傷病|0|1000001|I10(I10)|高血圧症|",
            "2024/08" & vbLf & "傷病|2|1000003|K259(K259)|胃潰瘍|" & vbLf & "傷病|1|1000002|J069(J069)|急性上気道炎|"}))
        ' MasterSearchCode is expected to be empty once the last search form has closed.
        Assert.That(MasterSearchCode, [Is].Empty)
    End Sub

End Class
