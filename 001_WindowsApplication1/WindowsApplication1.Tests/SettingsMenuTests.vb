''' <summary>
''' 設定メニューの各項目（PerformClick）からダイアログを開き、ダイアログが書く設定がファイルに残ること。
''' 各テストは TestEnv の新しいデータフォルダーを使う。
''' </summary>
<TestFixture>
Public Class SettingsMenuTests

    Private Tmp As String
    Private Main As Form_Main

    ''' <summary>管理者 0001（パスワード admin）とスタッフ 0002（staff）の User.ini、PC.ini とマスター。</summary>
    <SetUp>
    Public Sub SetUp()
        ' Copies PC.ini, User.ini and every file named in ClaimScreen.Masters into a new folder.
        ' Tmp is joined straight onto file names, so it has to end with a separator.
        Tmp = PathYenCheck(TestEnv.NewDataFolder({"PC.ini", "User.ini"}.Concat(ClaimScreen.Masters).ToArray()))
        ' Adds a second, non-administrator row. Its seventh field (index 6) is the password
        ' "staff". It gives the tests a user who is refused and a row that must stay untouched.
        File.AppendAllLines(Tmp & "User.ini", {"0002,,スタッフ,0,0,,staff"})
        ' ScheduleAllUser is shared program state. Resetting it to one empty element lets the
        ' schedule tests start with no shared entries.
        ReDim ScheduleAllUser(0)
        ' Clears queued answers and recorded dialogs, so Dialogs.Seen holds only this test's
        ' dialogs.
        Dialogs.Reset()
    End Sub

    <TearDown>
    Public Sub TearDown()
        ' Ends the program opened by Login, so the next Start reads the data files again.
        AppStart.Finish()
        '共通スケジュールはファイルがないと読み直されないので、追加した予定を次のテストに残さない
        ReDim ScheduleAllUser(0)
    End Sub

    ''' <summary>プログラムを開始してログインする。</summary>
    Private Sub Login(ByVal ID As String, ByVal Password As String)
        Main = AppStart.Start(ID, Password)
        Assert.That(UserID, [Is].EqualTo(ID), "ログイン")
        ' Any dialog that met no queued answer shows up as "UNEXPECTED", so login must not raise
        ' one. Reset then leaves Seen for the menu action alone.
        Assert.That(Dialogs.Seen, Has.No.Match("UNEXPECTED"))
        Dialogs.Reset()
    End Sub

    ''' <summary>User.ini の ID の行（項目の配列）。</summary>
    Private Function UserRow(ByVal ID As String) As String()
        ' Reads the file again on every call, so assertions see what the dialog wrote to disk, not
        ' what is held in memory.
        For Each rec In File.ReadAllLines(Tmp & "User.ini")
            If rec.Split(","c)(0) = ID Then Return rec.Split(","c)
        Next
        ' A missing ID gives Nothing, which OnlyTheAdministratorAddsAUser checks for 0003.
        Return Nothing
    End Function

    <Test>
    Public Sub AChangedPasswordIsSavedInUserIniAndLogsIn()
        Login("0001", "admin")
        ' Fill runs the lambda on the password dialog when it opens. The "OK" answers the message
        ' box that follows the change.
        Dialogs.Answer(Fill(Of Form_ChangePassword)(Sub(d)
                                 d.txtPasswordNow.Text = "admin"
                                 d.txtPasswordNew.Text = "atarasii1"
                                 d.txtPasswordNew2.Text = "atarasii1"
                                 d.btnChangePassword.PerformClick()
                                                     End Sub), "OK")

        Main.mnuSettingPassword.PerformClick()

        Assert.That(Dialogs.Seen, Has.No.Match("UNEXPECTED"))
        ' Field 6 is the password. Checking row 0002 as well shows that only the logged-in user's
        ' row was rewritten.
        Assert.That(UserRow("0001")(6), [Is].EqualTo("atarasii1"))
        Assert.That(UserRow("0002")(6), [Is].EqualTo("staff"))

        '次の開始では新しいパスワードでログインできる
        AppStart.Finish()
        ' Logging in with the new password proves the saved value is read back at start.
        Login("0001", "atarasii1")
    End Sub

    <Test>
    Public Sub CancelledPasswordChangeWritesNothing()
        Login("0001", "admin")
        UserChangePassword = "前回の変更"
        ' Only the cancel click is queued, so any message box after it would be recorded as
        ' unexpected.
        Dialogs.Answer(Fill(Of Form_ChangePassword)(Sub(d) d.btnCancel.PerformClick()))

        Main.mnuSettingPassword.PerformClick()

        Assert.That(Dialogs.Seen, Has.No.Match("UNEXPECTED"))
        Assert.That(UserRow("0001")(6), [Is].EqualTo("admin"))
        Assert.That(UserPassword, [Is].EqualTo("admin"))
    End Sub

    <Test>
    Public Sub OnlyTheAdministratorAddsAUser()
        '管理者以外は断られる
        Login("0002", "staff")
        ' The single "OK" answers the refusal. Seen entries have the form "title|message".
        Dialogs.Answer("OK")
        Main.mnuSettingUser.PerformClick()
        Assert.That(Dialogs.Seen, [Is].EqualTo({"ユーザー情報設定|ユーザー情報の設定は管理者のみ行えます。"}))
        Assert.That(UserRow("0003"), [Is].Null)

        '管理者は新しい ID を名前と初期パスワードで追加する
        AppStart.Finish()
        Login("0001", "admin")
        ' Answers are used in the order the prompts appear: ID, name, initial password, then the
        ' closing OK.
        Dialogs.Answer("0003", "新人", "syoki123", "OK")
        Main.mnuSettingUser.PerformClick()

        Assert.That(Dialogs.Seen, Has.No.Match("UNEXPECTED"))
        ' The new row has seven fields, with fields 1, 3, 4 and 5 left blank.
        Assert.That(UserRow("0003"), [Is].EqualTo({"0003", "", "新人", "", "", "", "syoki123"}))
        Assert.That(UserRow("0001")(6), [Is].EqualTo("admin"))
    End Sub

    <Test>
    Public Sub SharedScheduleEntryLandsInScheduleDat()
        Login("0001", "admin")
        ' Three days ahead at 10:00, so the entry lies in the future. It is written with the
        ' "yyyy/MM/dd HH:mm" format asserted below.
        Dim Day As Date = Today.AddDays(3).AddHours(10)
        Dialogs.Answer(Fill(Of Form_SettingSchedule)(Sub(d)
                                 d.DateTimePicker.Value = Day
                                 d.txtSchedule.Text = "全体会議"
                                 d.btnScheduleNewRegist.PerformClick()
                                 ' New Regist only adds the entry to the dialog's list. OK is what
                                 ' commits it to Schedule.dat.
                                 d.btnOK.PerformClick()
                                                     End Sub))

        Main.mnuSettingSchedule.PerformClick()

        ' The dialog itself is recorded in Seen, as a title with an empty message, and nothing
        ' else appears.
        Assert.That(Dialogs.Seen.Single(), Does.StartWith("共通スケジュール設定|"))
        Assert.That(File.ReadAllLines(MainFolder & "Schedule.dat"), [Is].EqualTo({Day.ToString("yyyy/MM/dd HH:mm") & ",全体会議,,7"}))
        ' The main screen's schedule list is refreshed after the dialog closes.
        Assert.That(Main.lsvScheduleList.Items.Cast(Of ListViewItem).Any(Function(x) x.Text = Day.ToString("yyyy/MM/dd HH:mm")))
    End Sub

    <Test>
    Public Sub CancelledScheduleLeavesTheSharedScheduleAsItWas()
        Login("0001", "admin")
        Dialogs.Answer(Fill(Of Form_SettingSchedule)(Sub(d)
                                 d.DateTimePicker.Value = Today.AddDays(3).AddHours(10)
                                 d.txtSchedule.Text = "取消する予定"
                                 d.btnScheduleNewRegist.PerformClick()
                                 d.btnCancel.PerformClick()
                                                     End Sub), "Yes")

        Main.mnuSettingSchedule.PerformClick()

        Assert.That(Dialogs.Seen, Has.No.Match("UNEXPECTED"))
        ' ScheduleAllUser must still be in its reset state.
        Assert.That(ScheduleAllUser, [Is].EqualTo({Nothing}).Or.EqualTo({""}))
        Assert.That(File.Exists(MainFolder & "Schedule.dat"), [Is].False)
        Assert.That(Main.lsvScheduleList.Items.Cast(Of ListViewItem).Any(Function(x) x.SubItems.Cast(Of ListViewItem.ListViewSubItem).Any(Function(s) s.Text = "取消する予定")), [Is].False)
    End Sub

    <Test>
    Public Sub UpdatingADayRowOfAnEmptyScheduleSaysNothingIsSelected()
        Login("0001", "admin")
        ' Row 0 is a day with no entry. "OK" answers the not-selected message and "Yes" answers
        ' the stop prompt.
        Dialogs.Answer(Fill(Of Form_SettingSchedule)(Sub(d)
                                 '予定のない日の行を選び、予定を入れて［更新］
                                 d.lsvScheduleList.Items(0).Selected = True
                                 d.txtSchedule.Text = "全体会議"
                                 d.btnScheduleUpdate.PerformClick()
                                 d.btnCancel.PerformClick()
                                                     End Sub), "OK", "Yes")

        Main.mnuSettingSchedule.PerformClick()

        Assert.That(Dialogs.Seen, Has.No.Match("UNEXPECTED"))
        ' Skip(1) drops the dialog's own entry and keeps the two message boxes in order.
        Assert.That(Dialogs.Seen.Skip(1), [Is].EqualTo({"スケジュール設定|「予定」が選択されていません。",
                                                        "スケジュール設定|スケジュール設定を中止しますか？" & vbCrLf & "（新規登録または変更内容は破棄されます。）"}))
        Assert.That(File.Exists(MainFolder & "Schedule.dat"), [Is].False)
    End Sub

    <Test>
    Public Sub CancelledUserOptionWithoutChangesAsksOnlyToStop()
        Login("0001", "admin")
        ' With nothing changed, cancelling raises only the stop prompt, which "Yes" answers.
        Dialogs.Answer(Fill(Of Form_SettingUserOption)(Sub(d) d.btnCancel.PerformClick()), "Yes")

        Main.mnuSettingUserOption.PerformClick()

        Assert.That(Dialogs.Seen, [Is].EqualTo({"ユーザーオプション設定|", "ユーザーオプション設定|ユーザーオプション設定を中止しますか？"}))
    End Sub

    <Test>
    Public Sub FolderChoiceLandsInPCIni()
        Login("0001", "admin")
        Dim Net As String = Tmp & "net\"
        Dialogs.Answer(Fill(Of Form_SettingFolder)(Sub(d)
                                 d.rdiUserMulti.Checked = True
                                 ' The label is set directly instead of going through a folder
                                 ' picker.
                                 d.lblMultiUserFolder.Text = Net
                                 d.btnOK.PerformClick()
                                                     End Sub), "OK")

        Main.mnuSettingFolder.PerformClick()

        Assert.That(Dialogs.Seen, Has.No.Match("UNEXPECTED"))
        '次の起動で PC.ini から同じフォルダーが選ばれる
        MultiUser = "0" : NetworkFolder = "" : MainFolder = ProcFolder
        PCIni_Read()
        Assert.That(MultiUser, [Is].EqualTo("1"))
        Assert.That(MainFolder, [Is].EqualTo(Net))
        ' Choosing the folder also creates Setup.ini inside it.
        Assert.That(File.Exists(Net & "Setup.ini"))
    End Sub

End Class
