Imports System.Reflection

''' <summary>
''' ツールのスケジュール・タスク（スケジュールリストと user\ID.ini）、離席メッセージ、レセメモ（user\ID.rmm と取り込みフォルダ）、
''' ファイル＞終了する の確認。
''' </summary>
<TestFixture>
Public Class ScheduleMemoTests

    Private Function UserIni() As String
        Return File.ReadAllText(MainFolder & "user\" & UserID & ".ini")
    End Function

    Private Function Row(ByVal l As ListView, ByVal Column As Integer, ByVal Text As String) As ListViewItem
        Return l.Items.Cast(Of ListViewItem)().Single(Function(i) i.SubItems(Column).Text = Text)
    End Function

    ''' <summary>ユーザーごとのスケジュール・タスクはモジュールに残るので、前後で空にする（開始時の通知が出ないように）。</summary>
    <SetUp>
    Public Sub EmptySchedules()
        Dialogs.Reset()
        ScheduleAllUser = {""}
        ScheduleUser = {""}
        TaskUser = {""}
        TaskMonthly = {""}
    End Sub

    <TearDown>
    Public Sub CloseAll()
        '失敗したテストの残りの返事を、終了確認に使わない
        Dialogs.Reset()
        For Each f In Application.OpenForms.OfType(Of Form_RezeMemo)().ToArray()
            f.Dispose()
        Next
        AppStart.Finish()
        EmptySchedules()
    End Sub

    <Test>
    Public Sub AUserScheduleIsSavedInTheUserIniListedAndNotifiedAtTheNextStart()
        Dim Main As Form_Main = ClaimScreen.StartProgram()
        Dim Day As Date = Today.AddDays(2).AddHours(14).AddMinutes(30)
        Dim Key As String = Day.ToString("yyyy/MM/dd HH:mm")
        Dialogs.Answer(Fill(Of Form_SettingSchedule)(Sub(d)
                                                          d.DateTimePicker.Value = Day
                                                          d.txtSchedule.Text = "返戻分の再請求"
                                                          d.txtScheduleContents.Text = "社保分" & vbCrLf & "国保分"
                                                          d.nudNotifyDay.Value = 3
                                                          d.btnScheduleNewRegist.PerformClick()
                                                          '同じ日の同じ予定は、時刻が違っても登録しない
                                                          d.DateTimePicker.Value = Day.AddHours(1)
                                                          d.txtSchedule.Text = "返戻分の再請求"
                                                          d.btnScheduleNewRegist.PerformClick()
                                                          d.btnOK.PerformClick()
                                                      End Sub), "OK")

        'スケジュール欄を隠していても、メニューから開ける
        Main.btnSchedule.PerformClick()
        Assert.That(Main.pnlSchedule.Visible, [Is].False)
        Main.mnuToolSchedule.PerformClick()

        Dim Rec As String = Key & ",返戻分の再請求,社保分<CRLF>国保分,3"
        Assert.That(Dialogs.Seen, Has.Some.StartsWith("ユーザースケジュール設定|"))
        Assert.That(Dialogs.Seen, Has.Some.EqualTo("スケジュール設定|同一日に同じ予定がすでに登録されています。"))
        Assert.That(ScheduleUser, [Is].EqualTo({Rec}))
        Assert.That(UserIni(), Does.Contain("Private_Schedule = " & Rec))
        Dim Item As ListViewItem = Row(Main.lsvScheduleList, 4, "返戻分の再請求")
        Assert.That(Item.Text, [Is].EqualTo(Key))
        Assert.That(Item.SubItems(1).Text, [Is].EqualTo("ﾕｰｻﾞｰ"))
        Assert.That(Item.SubItems(3).Text, [Is].EqualTo(Day.ToString("MM/dd (ddd) HH:mm")))

        '次の起動：user\ID.ini から読み直し、通知の３日以内なので開始時に知らせる
        AppStart.Finish()
        ScheduleUser = {""}
        Dim Notified As String = ""
        Main = AppStart.Start("0001", "admin", CType(Sub(f As Form)
                                                         Dim n As Form_NotifySchedule = DirectCast(f, Form_NotifySchedule)
                                                         Notified = ClaimScreen.ListText(n.lsvScheduleList)
                                                         n.btnOK.PerformClick()
                                                     End Sub, Action(Of Form)))
        Assert.That(Dialogs.Seen, Has.None.StartsWith("UNEXPECTED"))
        Assert.That(Notified, Does.Contain("|ﾕｰｻﾞｰ|").And.Contain("|返戻分の再請求|"))
        Assert.That(Row(Main.lsvScheduleList, 4, "返戻分の再請求").Text, [Is].EqualTo(Key))
    End Sub

    <Test>
    Public Sub TasksAreListedByDeadlineAndPriorityAndAFinishedTaskLeavesTheList()
        Dim Main As Form_Main = ClaimScreen.StartProgram()
        Dim Past As Date = Today.AddDays(-1).AddHours(9)
        Dim Later As Date = Today.AddDays(3).AddHours(17)
        Dim Done As Date = Today.AddDays(4).AddHours(10)
        Dialogs.Answer(Fill(Of Form_SettingTask)(Sub(d)
                                                      d.btnTaskNewRegist.PerformClick()          '内容なし
                                                      d.dtpKigenDate.Value = Past
                                                      d.txtTask.Text = "査定,返戻の確認"
                                                      d.rdiPriority2.Checked = True
                                                      d.btnTaskNewRegist.PerformClick()
                                                      d.dtpKigenDate.Value = Later
                                                      d.txtTask.Text = "月遅れ請求"
                                                      d.rdiPriority1.Checked = True
                                                      d.btnTaskNewRegist.PerformClick()
                                                      d.dtpKigenDate.Value = Done
                                                      d.txtTask.Text = "返戻の再提出"
                                                      d.rdiPriority0.Checked = True
                                                      d.btnTaskNewRegist.PerformClick()
                                                      '未完了の一覧から選んで完了にする
                                                      Row(d.lsvTaskList, 2, "返戻の再提出").Selected = True
                                                      d.dtpFinishedDate.Value = Today.AddHours(11)
                                                      d.btnTaskFinished.PerformClick()
                                                      d.btnOK.PerformClick()
                                                  End Sub), "OK", "Yes")

        Main.btnSchedule.PerformClick()
        Main.mnuToolTask.PerformClick()

        Assert.That(Dialogs.Seen, Has.Some.EqualTo("タスク設定|タスクが入力されていません。"))
        Assert.That(Dialogs.Seen, Has.None.StartsWith("UNEXPECTED"))
        Dim Ini As String = UserIni()
        Assert.That(Ini, Does.Contain("Private_Task = " & Past.ToString("yyyy/MM/dd HH:mm") & ",2,査定，返戻の確認," & vbCrLf))
        Assert.That(Ini, Does.Contain("Private_Task = " & Later.ToString("yyyy/MM/dd HH:mm") & ",1,月遅れ請求," & vbCrLf))
        Assert.That(Ini, Does.Contain("Private_Task = " & Done.ToString("yyyy/MM/dd HH:mm") & ",0,返戻の再提出," & Today.AddHours(11).ToString("yyyy/MM/dd HH:mm")))
        '完了したタスクはスケジュールリストに出ない。期限切れは背景色、優先度は文字色
        Assert.That(Main.lsvScheduleList.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(4).Text), [Is].EqualTo({"査定，返戻の確認", "月遅れ請求"}))
        Dim Expired As ListViewItem = Row(Main.lsvScheduleList, 4, "査定，返戻の確認")
        Assert.That(Expired.SubItems(1).Text, [Is].EqualTo("ﾀｽｸ"))
        Assert.That(Expired.BackColor, [Is].EqualTo(Bak_TDSDL_ExpiredColor))
        Assert.That(Expired.ForeColor, [Is].EqualTo(Str_TaskTopPriorityColor))
        Assert.That(Row(Main.lsvScheduleList, 4, "月遅れ請求").ForeColor, [Is].EqualTo(Str_TaskPriorityColor))
    End Sub

    <Test>
    Public Sub TheAwayMessageKeepsANewPhraseAndShowsTheChosenOne()
        Dim Main As Form_Main = ClaimScreen.StartProgram()
        RisekiTeikei = {"会議中", "休憩中"}
        ScheduleUser = {Today.ToString("yyyy/MM/dd") & " 13:00,院内勉強会,,7"}
        Dim TodayList As String = ""
        Dim Shown As String = "", Align As ContentAlignment, Heading As Boolean
        Dialogs.Answer(Fill(Of Form_SettingRiseki)(Sub(d)
                                                        TodayList = ClaimScreen.ListText(d.lsvTodaySchedule)
                                                        d.txtRisekiTeikeiStr.Text = "会議中"       '登録済み
                                                        d.bntRisekiTeikeiAdd.PerformClick()
                                                        d.txtRisekiTeikeiStr.Text = "昼休み,13時まで"
                                                        d.bntRisekiTeikeiAdd.PerformClick()
                                                        Row(d.lsvRisekiTeikei, 0, "昼休み，13時まで").Selected = True
                                                        d.rdiStrLeft.Checked = True
                                                        d.btnDisp.PerformClick()
                                                    End Sub), "OK",
                       CType(Sub(f As Form)
                                 Dim v As Form_ViewRiseki = DirectCast(f, Form_ViewRiseki)
                                 Shown = v.lblMessage.Text
                                 Align = v.lblMessage.TextAlign
                                 Heading = v.lblRiseki.Visible
                                 v.btnClose.PerformClick()
                             End Sub, Action(Of Form)))

        Main.mnuToolRiseki.PerformClick()

        Assert.That(Dialogs.Seen, Has.Some.EqualTo("離席メッセージ設定|会議中 はすでに登録されています。"))
        Assert.That(Dialogs.Seen, Has.None.StartsWith("UNEXPECTED"))
        Assert.That(TodayList, [Is].EqualTo("13:00|院内勉強会"))
        Assert.That(Shown, [Is].EqualTo("昼休み，13時まで"))
        Assert.That(Align, [Is].EqualTo(ContentAlignment.MiddleLeft))
        Assert.That(Heading, [Is].True)
        Assert.That(UserIni(), Does.Contain("Private_RisekiTeikei = 会議中" & vbCrLf & "Private_RisekiTeikei = 休憩中" & vbCrLf & "Private_RisekiTeikei = 昼休み，13時まで"))

        '開き直すと選んだ左寄せが選ばれていて、キャンセルしても左寄せのまま
        Dim Hidari As Boolean
        Dialogs.Answer(Fill(Of Form_SettingRiseki)(Sub(d)
                                                        Hidari = d.rdiStrLeft.Checked
                                                        d.btnCancel.PerformClick()
                                                    End Sub))
        Main.mnuToolRiseki.PerformClick()
        Assert.That(Dialogs.Seen, Has.None.StartsWith("UNEXPECTED"))
        Assert.That(Hidari, [Is].True)
        Assert.That(RisekiMessageAlign, [Is].EqualTo("1"))
    End Sub

    ''' <summary>Mono のフォルダー選択ダイアログ（DialogForm）で、フォルダ Folder を選んで［OK］を押す返事。</summary>
    Private Function PickFolder(ByVal Folder As String) As Action(Of Form)
        Return Sub(f As Form)
                   Dim Owner = f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                   DirectCast(Owner, FolderBrowserDialog).SelectedPath = Folder
                   f.AcceptButton.PerformClick()
               End Sub
    End Function

    <Test>
    Public Sub TheMemoKeepsHeadingsItemsAndAnImportedFileAndFindsThem()
        Dim Main As Form_Main = ClaimScreen.StartProgram()
        Dim Folder As String = MainFolder & "memo\"
        Directory.CreateDirectory(Folder)
        RezeMemo_FileSelect = 1
        RezeMemo_FileImportFolder = ""
        Win_RezeMemoSize = "0,0,816,600"
        Dim Attachment As String = TestEnv.Data("Satei/RIzogn0131234567050607.csv")

        Main.btnRezeMemo.PerformClick()
        Dim m As Form_RezeMemo = Application.OpenForms.OfType(Of Form_RezeMemo)().Single()
        '記録した大きさ（既定 816×600）が最小サイズより小さくても、ボタンが重ならない大きさで開く
        Assert.That(m.Size, [Is].EqualTo(m.MinimumSize))
        m.cmbEditMidasi.Text = "返戻"
        m.txtEditItem.Text = "資格喪失"
        m.txtEditContents.Text = "保険者に照会" & vbCrLf & "再請求"
        '取り込み：取り込みフォルダを選び、ファイルをそこへコピーして登録する
        m.rdiEditFileImportPath.Checked = True
        Dialogs.Answer(PickFolder(MainFolder & "memo"), "OK")
        m.btnEditFileImportPathSelect.PerformClick()
        Dialogs.Reset()
        Dialogs.Answer(TestEnv.PickFiles(Attachment))
        m.btnEditFileSelect.PerformClick()
        Dim Copied As String = Folder & Path.GetFileName(Attachment)
        Assert.That(Dialogs.Seen, Has.None.StartsWith("UNEXPECTED"))
        Assert.That(File.Exists(Copied), [Is].True)
        Assert.That(m.lsvEditFile.Items.Cast(Of ListViewItem).Select(Function(i) i.Text), [Is].EqualTo({Copied}))
        '取込フォルダを開く：選んだフォルダで Process.Start まで進む（ここにはフォルダを開くシェルがない）
        Assert.Throws(Of ComponentModel.Win32Exception)(Sub() m.btnEditFileImportPathOpen.PerformClick())
        m.btnEditRegist.PerformClick()
        m.btnEditNew.PerformClick()
        m.cmbEditMidasi.Text = "査定"
        m.txtEditItem.Text = "再診料"
        m.txtEditContents.Text = "同日再診の算定"
        m.btnEditRegist.PerformClick()
        '同じ見出し・項目は追加しない
        Dialogs.Reset()
        Dialogs.Answer("OK", "OK", "OK")
        m.btnEditRegist.PerformClick()
        m.txtSearchStr.Text = "同日　さいしん"
        m.btnSearchRun.PerformClick()
        m.txtSearchStr.Text = "同日　再診"
        m.btnSearchRun.PerformClick()
        Assert.That(Dialogs.Seen, [Is].EqualTo({"追加登録|すでに同じ項目名が登録されているため、「追加登録」はできません。" & vbCrLf & "（編集した内容を上書きする場合は「更新」してください。）",
                                                "文字列検索|指定された文字列は見つかりませんでした。",
                                                "文字列検索|指定された文字列は、1件の項目で見つかりました。"}))
        Assert.That(Row(m.lsvMidasi, 0, "査定").BackColor, [Is].EqualTo(Color.LightPink))
        Assert.That(Row(m.lsvMidasi, 0, "返戻").BackColor, [Is].Not.EqualTo(Color.LightPink))

        Dialogs.Answer("OK")
        m.btnSave.PerformClick()
        m.btnClose.PerformClick()

        Assert.That(File.ReadAllLines(MainFolder & "user\" & UserID & ".rmm"), [Is].EqualTo({
            "返戻,資格喪失,保険者に照会<BR>再請求,," & Copied,
            "査定,再診料,同日再診の算定,,"}))
        Assert.That(UserIni(), Does.Contain("SET_RezeMemo_FileSelect   = 2").And.Contain("SET_RezeMemo_FileImportFolder    = " & Folder))
        '開き直すと、見出しを選んで項目、項目を選んで内容と添付が出る
        Main.btnRezeMemo.PerformClick()
        m = Application.OpenForms.OfType(Of Form_RezeMemo)().Single()
        Assert.That(m.lsvMidasi.Items.Cast(Of ListViewItem).Select(Function(i) i.Text), [Is].EqualTo({"返戻", "査定"}))
        m.lsvMidasi.Items(0).Selected = True
        m.lsvItem.Items(0).Selected = True
        Assert.That(m.txtEditContents.Text, [Is].EqualTo("保険者に照会" & vbCrLf & "再請求"))
        Assert.That(m.lsvEditFile.Items(0).Text, [Is].EqualTo(Copied))
        '項目名を直して更新すると選んでいた項目が置き換わり、見出しを別の見出しの名前に変えても見出しは一つのまま保存できる
        Dialogs.Reset()
        Dialogs.Answer("査定", "OK", "OK")
        m.txtEditItem.Text = "資格確認"
        m.btnEditRenew.PerformClick()
        m.btnMidasiChange.PerformClick()
        m.btnSave.PerformClick()
        Assert.That(Dialogs.Seen, [Is].EqualTo({"見出し変更|現在の見出し『 返戻 』を変更します。" & vbCrLf & "新しい見出しを入力してください。", "見出し変更|見出しを変更しました。", "保存する|保存しました。"}))
        Assert.That(m.lsvMidasi.Items.Cast(Of ListViewItem).Select(Function(i) i.Text), [Is].EqualTo({"査定"}))
        Assert.That(File.ReadAllLines(MainFolder & "user\" & UserID & ".rmm"), [Is].EqualTo({
            "査定,資格確認,保険者に照会<BR>再請求,," & Copied,
            "査定,再診料,同日再診の算定,,"}))
    End Sub

    <Test>
    Public Sub EndingAndAnsweringNoKeepsTheProgramAndSavesNothing()
        Dim Main As Form_Main = ClaimScreen.StartProgram()
        Dialogs.Answer("No")

        Main.mnuFileEnd.PerformClick()
        Dialogs.Pump(100)

        Assert.That(Dialogs.Seen, [Is].EqualTo({"E-Rezept3 終了|E-Rezept3を終了しますか？"}))
        Assert.That(Main.IsDisposed, [Is].False)
        Assert.That(Main.Visible, [Is].True)
        Assert.That(File.Exists(MainFolder & "user\" & UserID & ".ini"), [Is].False)
    End Sub

End Class
