''' <summary>
''' 公式マスター CSV とレセプトファイルから、点検するレセプトの表示まで（設定＞基本マスター、設定＞レセプトファイル、
''' ファイル＞レセプトファイルを開く、設定＞査定ファイルの取り込み）をプログラムの画面とハンドラーで通す。
''' </summary>
<TestFixture>
Public Class DataPathTests

    ''' <summary>
    ''' These are six of the seven basic master CSVs. The comment master is imported separately,
    ''' because it asks for the year-month of masters already imported.
    ''' </summary>
    Private Shared ReadOnly MasterCsvs() As String = {"b_20240401.txt", "z_20240401.txt", "s_20240401.csv", "y_20240401.csv", "t_20240401.csv", "k_20240401.csv"}

    <SetUp>
    Public Sub ResetDialogs()
        ' Seen is cleared for every test, so indexes such as Seen(1) count from this test's first
        ' dialog.
        Dialogs.Reset()
    End Sub

    '================================================================================
    '   Step 1・2：基本マスターの取り込みと結合マスターファイルの作成
    '================================================================================
    <Test>
    Public Sub MasterCsvsAreImportedAndCombinedIntoTheSevenMasters()
        ' No pieces are given, so nothing is copied and the Master folder starts empty.
        Dim Dir As String = TestEnv.NewDataFolder()
        Dim f As New Form_SettingMaster
        ' The form is shown non-modal, so its buttons can be clicked directly. The watcher only
        ' answers modal windows, which here means the file dialog and the messages.
        f.Show()
        Try
            'コメント以外の６種類（コメントは取り込み済みの年月を指定するので後から）
            Dialogs.Answer(TestEnv.PickFiles(MasterCsvs.Select(Function(n) TestEnv.Data("Master/" & n)).ToArray()), "OK")
            ' The click opens the file dialog, which takes the PickFiles reply, and then a message
            ' box, which takes "OK".
            f.btnMasterFileSelect.PerformClick()
            Assert.That(Dialogs.Seen, Has.None.StartsWith("UNEXPECTED"))
            ' The file dialog form is already in Dialogs.Handled, so without Reset the watcher
            ' would skip it when it reopens and the click would never return.
            Dialogs.Reset()     '同じファイルダイアログのフォームがもう一度開く
            ' The replies are taken in order: the file dialog, then the InputBox asking for the
            ' year-month, then the completion message.
            Dialogs.Answer(TestEnv.PickFiles(TestEnv.Data("Master/c_20240401.csv")), "2024/04", "OK")
            f.btnMasterFileSelect.PerformClick()
            ' B and Z are stored as .txt and the other five as .csv. Each name carries the
            ' imported month as its prefix.
            For Each T In {"B", "Z"}
                Assert.That(File.Exists(Path.Combine(Dir, "Master", "202404_" & T & ".txt")), T)
            Next
            For Each T In {"S", "Y", "T", "C", "K"}
                Assert.That(File.Exists(Path.Combine(Dir, "Master", "202404_" & T & ".csv")), T)
            Next
            ' Importing alone does not build the combined files, so the label still reports that
            ' they need to be created.
            Assert.That(f.lblSMasterCreate.Text, [Is].EqualTo("要作成"))

            Dialogs.Answer("OK")
            f.btnMasterCombine.PerformClick()
            Assert.That(Dialogs.Seen, Has.None.StartsWith("UNEXPECTED"))
            ' The last dialog seen is the message box that the queued "OK" answered.
            Assert.That(Dialogs.Seen.Last(), Does.Contain("結合マスターファイルの作成を完了しました。"))
            For Each T In {"B", "Z", "S", "Y", "T", "C", "K"}
                Dim Mst() As String = File.ReadAllLines(Path.Combine(Dir, "ER3MST_" & T & ".mst"))
                Assert.That(Mst, [Is].Not.Empty, T)
                ' Every line of every combined file must begin with the same two leading fields,
                ' which shows that the month was applied to each record.
                Assert.That(Mst, Has.All.StartsWith("202404,999999,"), T)
                ' Quote characters from the CSV fields must not survive into the .mst lines.
                Assert.That(Mst, Has.None.Contains(""""), T)
            Next
            Assert.That(File.ReadAllLines(Path.Combine(Dir, "ER3MST_C.mst")), Has.Some.StartsWith("202404,999999,820000001,,サンプル定型コメント,"))
            Assert.That(File.ReadAllLines(Path.Combine(Dir, "ER3MST_K.mst")), Has.Some.StartsWith("202404,999999,190600001,,サンプル病棟１,"))

            '押し直すと結合ファイルを消してから作り直す
            Dim Before As String = File.ReadAllText(Path.Combine(Dir, "ER3MST_S.mst"))
            Dialogs.Answer("OK")
            f.btnMasterCombine.PerformClick()
            Assert.That(Dialogs.Seen.Last(), Does.Contain("結合マスターファイルの作成を完了しました。"))
            Assert.That(File.ReadAllText(Path.Combine(Dir, "ER3MST_S.mst")), [Is].EqualTo(Before))
        Finally
            ' Disposing in Finally means a failed assertion does not leave the form open for later
            ' tests.
            f.Dispose()
        End Try
    End Sub

    <Test>
    Public Sub AFileOfAnotherKindIsNotTakenAsAMaster()
        Dim Dir As String = TestEnv.NewDataFolder()
        Dim f As New Form_SettingMaster
        f.Show()
        Try
            ' The replies are taken in order: the file dialog, the message rejecting the file,
            ' then one more message.
            Dialogs.Answer(TestEnv.PickFiles(TestEnv.Data("Satei/RIzogn0131234567050607.csv")), "OK", "OK")
            f.btnMasterFileSelect.PerformClick()
            ' Seen(0) is the file dialog, so Seen(1) is the first message box.
            Assert.That(Dialogs.Seen(1), Does.Contain("選択された以下のファイルは基本マスターファイルではありません。"))
            ' A rejected file must not be copied into Master.
            Assert.That(Directory.GetFiles(Path.Combine(Dir, "Master")), [Is].Empty)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Test>
    Public Sub ClaimFilesAreImportedAndTheirAddedInformationIsWritten()
        ' No extra pieces are given, so there are no claim files yet. The test imports them
        ' through the settings screen.
        Dim Main As Form_Main = StartProgram()
        ' ProcFolder ends with a backslash, and it is trimmed so that Path.Combine builds the
        ' paths.
        Dim Dir As String = ProcFolder.TrimEnd("\"c)

        '設定＞レセプトファイルを設定する（モーダル）：取り込み、月ごとに付加情報作成、［閉じる］
        Dim Marks As New List(Of String)
        Dim Messages As New List(Of String)
        '作成後に出る読込ウィンドウは自分で閉じる（タイマーが見たときは、返事を次のメッセージに回す）。
        '閉じないまま残れば記録して閉じる（テストを止めないため）
        Dim ProgressThenOK As Action(Of Form) = Nothing
        ' The lambda is declared as Nothing first so that it can refer to itself. When it receives
        ' the progress window, it queues itself again so the following message box also gets it
        ' and is answered through the OK branch.
        ProgressThenOK = Sub(d As Form)
                             If TypeOf d Is Form_ReadRezeptAndMaster Then
                                 Dialogs.Answer(ProgressThenOK)
                                 ' This one-shot 5-second timer is a fallback. If the progress
                                 ' window is still visible, it is logged and closed by setting its
                                 ' DialogResult.
                                 Dim Wait As New Timer With {.Interval = 5000, .Enabled = True}
                                 AddHandler Wait.Tick, Sub()
                                                           ' Disposing at once stops the timer after its first
                                                           ' Tick.
                                                           Wait.Dispose()
                                                           If d.Visible Then Dialogs.Seen.Add("UNEXPECTED 閉じない " & d.Text) : d.DialogResult = DialogResult.Cancel
                                                       End Sub
                             Else
                                 ' First throws if the dialog has no button with the text "OK".
                                 ' The watcher catches this as UNEXPECTED ERROR and closes the
                                 ' dialog.
                                 d.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                             End If
                         End Sub
        ' Fill delays the steps until after the watcher's Tick. Without that, the message boxes
        ' raised by the button clicks inside them could not be answered.
        Dialogs.Answer(Fill(Of Form_SettingRezept)(Sub(f)
                                 ' The replies are taken in order: the file dialog with both
                                 ' files, "Yes" to confirm the import, "OK" to the completion
                                 ' message.
                                 Dialogs.Answer(TestEnv.PickFiles(TestEnv.Data("Rezept/RECEIPTC_202407.UKE"), TestEnv.Data("Rezept/RECEIPTC_202406.UKE")), "Yes", "OK")
                                 f.btnRezeptFileSelect.PerformClick()
                                 ' Each row in the month list is one imported month. Selecting it
                                 ' loads that month's files into lsvRezeptList, whose first row is
                                 ' read for the mark.
                                 For Each Item As ListViewItem In f.lsvNengetuList.Items
                                     Item.Selected = True
                                     Marks.Add(f.lsvRezeptList.Items(0).SubItems(7).Text)
                                     Dialogs.Answer(ProgressThenOK)
                                     f.btnOtherFileCreate.PerformClick()
                                     Marks.Add(f.lsvRezeptList.Items(0).SubItems(7).Text)
                                     ' This is the message box that ProgressThenOK answered
                                     ' through its OK branch after the progress window.
                                     Messages.Add(Dialogs.Seen.Last())
                                 Next
                                 ' "Yes" answers the confirmation that btnClose raises.
                                 Dialogs.Answer("Yes")
                                 f.btnClose.PerformClick()
                                                   End Sub))
        ' The click opens Form_SettingRezept modally. The steps queued above run once the watcher
        ' hands the form over.
        Main.mnuSettingRezept.PerformClick()

        Assert.That(Dialogs.Seen, Has.None.StartsWith("UNEXPECTED"))
        ' Two months, each with a × before creation and a 〇 after, give four marks.
        Assert.That(Marks, [Is].EqualTo({"×", "〇", "×", "〇"}))
        Assert.That(Messages, Has.Count.EqualTo(2).And.All.EqualTo("レセプトファイル設定|レセプト付加情報ファイルを作成しました。"))
        ' Sorting by name puts the earlier month first, because each name starts with its month.
        Dim Ukes() As String = Directory.GetFiles(Path.Combine(Dir, "Rezept_Tenken"), "*.uke").Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n).ToArray()
        Assert.That(Ukes, Has.Length.EqualTo(2))
        ' Each name has the form month_8 digits_4 digits_01_S_IKA.uke.
        Assert.That(Ukes(0), Does.Match("^202406_\d{8}_\d{4}_01_S_IKA\.uke$"))
        Assert.That(Ukes(1), Does.Match("^202407_\d{8}_\d{4}_01_S_IKA\.uke$"))

        Dim Uke As String = Path.Combine(Dir, "Rezept_Tenken", Ukes(1))
        ' The .inf file sits beside the .uke file with the same name: one line per claim, three
        ' claims, 50 comma-separated fields each.
        Dim Inf() As String = File.ReadAllLines(Path.ChangeExtension(Uke, ".inf"))
        Assert.That(Inf, Has.Length.EqualTo(3))
        Assert.That(Inf.Select(Function(l) Split(l, ",").Length), Has.All.EqualTo(50))
        '表示No, 氏名, 入外, 請求年月, 診療年月, 公費, 実日数, 点数
        Dim Cols = Inf.Select(Function(l) Split(l, ",")).Select(Function(c) String.Join("|", c(0), c(8), c(12), c(14), c(15), c(24), c(25), c(26))).ToArray()
        ' A claim with two public-expense numbers stores both in one field joined by ･. A claim
        ' with none leaves the field empty.
        Assert.That(Cols, [Is].EqualTo({"1|山田　太郎|1|50607|50606|21136012|2|397",
                                         "2|佐藤　次郎|1|50607|50606|54136015･80136016|2|155",
                                         "3|鈴木　花子|2|50607|50606||3|4525"}))

        'コードはすべてマスターにあり、診療年月に有効（.con の 2 列目が 1）
        Dim Con() As String = File.ReadAllLines(Path.ChangeExtension(Uke, ".con"))
        ' The .con file must have exactly one line for each line of the .uke file.
        Assert.That(Con, Has.Length.EqualTo(File.ReadAllLines(Uke).Length))
        ' Mid is 1-based, so Mid(l, 1, 2) is the record type, for example "SY" out of
        ' "SY,1000002,1,…".
        Dim Coded = Con.Where(Function(l) {"SY", "SI", "IY", "TO", "CO"}.Contains(Mid(l, 1, 2))).ToArray()
        Assert.That(Coded, Has.Length.EqualTo(15))
        ' Index 2 is the third field. In "SY,1000002,1,…" it is "1", which means the code is valid
        ' for the treatment month.
        Assert.That(Coded.Select(Function(l) Split(l, ",")(2)), Has.All.EqualTo("1"))
        Assert.That(Con, Has.Some.StartsWith("SY,1000002,1,急性上気道炎の疑い,"))
        Assert.That(Con, Has.Some.StartsWith("SI,190600001,1,サンプル病棟１,"))
        Assert.That(Con, Has.Some.StartsWith("CO,820000001,1,サンプル定型コメント,"))
        ' The .sta file has one line per claim: the display number followed by six empty fields.
        Assert.That(File.ReadAllLines(Path.ChangeExtension(Uke, ".sta")), [Is].EqualTo({"1,,,,,,", "2,,,,,,", "3,,,,,,"}))
    End Sub

    <Test>
    Public Sub TwoFilesOfOneMonthImportedTogetherGetTheirOwnNumbers()
        Dim Dir As String = TestEnv.NewDataFolder()
        Dim Second As String = Path.Combine(Dir, "RECEIPTC2.UKE")
        ' The same claim file is copied under a second name, so both files carry the same month
        ' and must get serials 01 and 02.
        File.Copy(TestEnv.Data("Rezept/RECEIPTC_202407.UKE"), Second)
        Dim f As New Form_SettingRezept
        f.Show()
        Try
            ' The same import is checked once in each of the two radio modes.
            For Each Mode In {f.rdiTenken, f.rdiSeikyu}
                Mode.Checked = True
                ' The file dialog form is still in Dialogs.Handled from the first round, so the
                ' log must be reset before it can be answered again.
                Dialogs.Reset()
                Dialogs.Answer(TestEnv.PickFiles(TestEnv.Data("Rezept/RECEIPTC_202407.UKE"), Second), "Yes", "OK")
                f.btnRezeptFileSelect.PerformClick()
                Assert.That(Dialogs.Seen.Last(), Does.Contain("レセプトファイルの取り込み処理が完了しました。"), Mode.Text)
                ' Column 3 holds the serial. Sorting makes the check independent of the order in
                ' which the files were imported.
                Assert.That(f.lsvRezeptList.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(3).Text).OrderBy(Function(n) n), [Is].EqualTo({"01", "02"}), Mode.Text)
            Next
        Finally
            f.Dispose()
        End Try
    End Sub

    <Test>
    Public Sub ReadingMastersStopsWhenOneIsMissing()
        ' Every master except K is copied, so reading must stop at the missing file.
        TestEnv.NewDataFolder(Masters.Where(Function(m) m <> "ER3MST_K.mst").ToArray())
        ' MstStatus is preset to 1 and checked afterwards, which shows the aborted read leaves it
        ' as it was.
        MstStatus = 1
        ' This empty action takes the progress window's reply and leaves the window alone, so the
        ' following "OK" goes to the error message.
        Dim Progress As Action(Of Form) = Sub(p As Form)
                                          End Sub
        Dialogs.Answer(Progress, "OK")
        ReadMasters()
        ' The progress window has no label text, so it is logged with an empty body after the |.
        Assert.That(Dialogs.Seen, [Is].EqualTo({"マスター読込中...|", "マスターファイル読み込み|作成されていないマスターファイルがあります。" & vbCrLf & "読み込みを中止します。"}))
        Assert.That(MstStatus, [Is].EqualTo(1))
    End Sub

    <Test>
    Public Sub TheOpenedMonthShowsItsFirstClaimAndNextAndBackMove()
        ' BackMonth 1 also reads the previous month's claims for longitudinal checking.
        Dim Main As Form_Main = OpenClaims("Rezept_Tenken", "2024/07", 1)

        '2024/07 請求の 3 件に 1ヶ月前（2024/06 請求）の 2 件が縦覧として続く
        Assert.That(RezeptMax, [Is].EqualTo(3))
        ' The 3 claims of the opened month plus 2 from the month before give 5.
        Assert.That(RezeptMax_All, [Is].EqualTo(5))
        ' RInfo lists the opened month's claims first and the earlier month's after them. The
        ' second field is the treatment month.
        Assert.That(RInfo.Take(5).Select(Function(r) r.RSName & r.RISinryoDate), [Is].EqualTo({"山田　太郎50606", "佐藤　次郎50606", "鈴木　花子50606", "山田　太郎50605", "佐藤　次郎50605"}))
        Assert.That(Main.txtDispRezeptNow.Text, [Is].EqualTo("1"))
        Assert.That(Main.txtDispRezeptMax.Text, [Is].EqualTo("3"))
        '１件目：公費、傷病名、コメント、特定器材
        Assert.That(Main.lblKouhi1No.Text, [Is].EqualTo("２１１３６０１２"))
        Assert.That(ListText(Main.lsvSyobyo), Does.Contain("高血圧症（主）").And.Contain("急性上気道炎の疑い"))
        Assert.That(ListText(Main.lsvTekiyo), Does.Contain("サンプル定型コメント").And.Contain("朝夕食後").And.Contain("サンプル材料"))

        Main.btnDispRezeptNext.PerformClick()
        Assert.That(RezeptDispNo, [Is].EqualTo(2))
        Assert.That(Main.txtDispRezeptNow.Text, [Is].EqualTo("2"))
        Assert.That(Main.lblKouhi2No.Text, [Is].EqualTo("８０１３６０１６"))
        Main.btnDispRezeptNext.PerformClick()
        Main.btnDispRezeptNext.PerformClick()
        ' Starting at 1, three Next clicks would reach 4, but navigation stops at RezeptMax 3 and
        ' does not go on into the back-month claims.
        Assert.That(RezeptDispNo, [Is].EqualTo(3), "請求分の最後で止まる")
        Assert.That(ListText(Main.lsvTekiyo), Does.Contain("テスト材料"))
        Main.btnDispRezeptBack.PerformClick()
        Assert.That(RezeptDispNo, [Is].EqualTo(2))
        Assert.That(Main.txtDispRezeptNow.Text, [Is].EqualTo("2"))
    End Sub

    <Test>
    Public Sub OpeningWithNoClaimFileTellsToAskTheAdministrator()
        Dim Main As Form_Main = StartProgram()
        '最初の返事は Load 中（メッセージの下）の Form_OpenRezept へ：表示されたら［キャンセル］
        Dim CancelWhenShown As Action(Of Form) = Sub(f As Form)
                                                     AddHandler f.Shown, Sub() DirectCast(f, Form_OpenRezept).btnCancel.PerformClick()
                                                 End Sub
        Dialogs.Answer(CancelWhenShown, "OK")
        ' RezeptMax is shared state left over from earlier tests. It is zeroed so the assertion
        ' below shows that nothing was opened.
        RezeptMax = 0
        Main.mnuFileRezeptOpen.PerformClick()
        ' Seen(0) is Form_OpenRezept itself, so Seen(1) is the message box.
        Assert.That(Dialogs.Seen(1), [Is].EqualTo("ファイルを開く|レセプトファイルが正しく設定されていない可能性があります。" & vbCrLf & "管理者（管理者さん）へお問い合わせください。"))
        Assert.That(Dialogs.Seen, Has.Count.EqualTo(2))
        Assert.That(RezeptMax, [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub OtherReadingClaimFilesOfAMonthThatHasNoneTellsToAskTheAdministrator()
        Dim Main As Form_Main = StartProgram("Rezept_Tenken")
        '請求ファイルは 2024/06 分だけ。その他は請求ファイルを読む設定
        File.Copy(TestEnv.Data("Rezept_Tenken/202406_20240610_0900_01_S_IKA.uke"), ProcFolder & "Rezept_Seikyu\202406_20240610_0900_01_S_IKA.uke")
        ' ReadOther_Seikyu is a shared setting, so Finally restores it for the following tests.
        ReadOther_Seikyu = "1"
        Try
            'その他を選び、点検ファイルから出る 2024/07 で［OK］：知らせて開いたまま、［キャンセル］で閉じる
            Dim Stays As Boolean
            ' The replies are taken in order: this Fill for Form_OpenRezept, then "OK" for the
            ' message box raised by btnOK, which the steps queue themselves.
            Dialogs.Answer(Fill(Of Form_OpenRezept)(Sub(o)
                                                        Try
                                                            o.rdiOther.Checked = True
                                                            o.cmbNengetu.SelectedItem = "2024/07"
                                                            Dialogs.Answer("OK")
                                                            o.btnOK.PerformClick()
                                                            ' This is read after the message has been answered:
                                                            ' the dialog must still be open.
                                                            Stays = o.Visible
                                                        Finally
                                                            ' Cancelling in Finally closes the modal form, so
                                                            ' the menu handler returns even if a step above
                                                            ' throws.
                                                            o.btnCancel.PerformClick()
                                                        End Try
                                                    End Sub))
            RezeptMax = 0
            Main.mnuFileRezeptOpen.PerformClick()
            Assert.That(Dialogs.Seen, Has.Count.EqualTo(2))
            Assert.That(Dialogs.Seen(1), [Is].EqualTo("ファイルを開く|レセプトファイルが正しく設定されていない可能性があります。" & vbCrLf & "管理者（管理者さん）へお問い合わせください。"))
            Assert.That(Stays)
            Assert.That(RezeptMax, [Is].EqualTo(0))
        Finally
            ReadOther_Seikyu = "0"
        End Try
    End Sub

    '================================================================================
    '   Step 4：設定＞審査機関の査定ファイルを取り込む、査定を読んで開く
    '================================================================================
    Private Const SateiFile As String = "RIzogn0131234567050607.csv"

    <Test>
    Public Sub AnImportedAssessmentIsAttachedToItsClaimWhenTheMonthIsOpened()
        Dim Main As Form_Main = StartProgram("Rezept_Tenken")
        Dim Dir As String = ProcFolder.TrimEnd("\"c)
        Dialogs.Answer(TestEnv.PickFiles(TestEnv.Data("Satei/" & SateiFile)), "OK")
        ' The replies are taken in order: the file dialog, then "OK" to the result message.
        Main.mnuSettingImportSatei.PerformClick()
        Assert.That(Dialogs.Seen.Last(), [Is].EqualTo("査定ファイル取り込み|査定ファイルを 1件取り込みました。"))
        ' The imported file is copied into Rezept_Satei unchanged.
        Assert.That(File.ReadAllText(Path.Combine(Dir, "Rezept_Satei", SateiFile)), [Is].EqualTo(File.ReadAllText(TestEnv.Data("Satei/" & SateiFile))))

        ' Passing True ticks chkSateiRead, so the imported assessments are read along with the
        ' month.
        Dialogs.Answer(OpenMonth("2024/07", 0, True))
        Main.mnuFileRezeptOpen.PerformClick()
        Assert.That(Dialogs.Seen, Has.None.StartsWith("UNEXPECTED"))
        '１件目（山田　太郎、外来、再診料 -75）に付く
        Assert.That(SatInfo.Length, [Is].EqualTo(1))
        Assert.That(SatInfo(0).SatDispNo, [Is].EqualTo(1))
        ' RSSateiInfoNo holds the index into SatInfo: "0" for the first claim and "" for claims
        ' with no assessment.
        Assert.That(RInfo.Take(3).Select(Function(r) r.RSSateiInfoNo), [Is].EqualTo({"0", "", ""}))
        ' Several amounts are joined with ･. Here the first is the −75 from the file and the other
        ' four are 0.
        Assert.That(SatInfo(0).SatZogenTen, [Is].EqualTo("-75･0･0･0･0"))
        Assert.That(SatInfo(0).SatSikibetuZogenTen, Does.StartWith("-75･"))
        Assert.That(SatInfo(0).SatKamei, [Is].EqualTo("内科"))

        '査定情報の画面
        Main.btnSateiInfo.PerformClick()
        ' Single throws unless exactly one assessment window is open.
        Dim w As Form_Win_Satei = Application.OpenForms.OfType(Of Form_Win_Satei)().Single()
        Try
            Assert.That(w.Text, Does.Contain("患者氏名：山田　太郎").And.Contain("査定点数：-75点"))
            Assert.That(w.cmbSikibetu.Items.Cast(Of String)(), [Is].EqualTo({"指定しない", "初・再診"}))
            Assert.That(ListText(w.lsvSatei), [Is].EqualTo("001|12|A|-75|再診料　７５×１|０"))
        Finally
            ' Closing in Finally stops the window from staying open after a failed assertion.
            w.Close()
        End Try
    End Sub

    <Test>
    Public Sub AnAssessmentFileWhoseNameWasChangedIsRefused()
        Dim Main As Form_Main = StartProgram()
        Dim Dir As String = ProcFolder.TrimEnd("\"c)
        ' The " (1)" suffix makes the file name differ from the expected pattern while the content
        ' stays the same.
        Dim Renamed As String = Path.Combine(Dir, "RIzogn0131234567050607 (1).csv")
        File.Copy(TestEnv.Data("Satei/" & SateiFile), Renamed)
        ' The replies are taken in order: the file dialog, the message naming the bad file, then
        ' the final failure message.
        Dialogs.Answer(TestEnv.PickFiles(Renamed), "OK", "OK")
        Main.mnuSettingImportSatei.PerformClick()
        Assert.That(Dialogs.Seen(1), Does.StartWith("査定ファイル取り込み|以下の査定ファイルが正しくないか、ファイル名が変更された可能性があります。"))
        Assert.That(Dialogs.Seen(2), [Is].EqualTo("査定ファイル取り込み|査定ファイルを取り込みできませんでした。"))
        ' Nothing may be copied when the name is refused.
        Assert.That(Directory.GetFiles(Path.Combine(Dir, "Rezept_Satei")), [Is].Empty)
    End Sub

End Class
