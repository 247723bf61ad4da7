''' <summary>
''' E-Rezept3 の開始（Form_Main_Load：設定読込・ログイン・マスター読込）と終了（user\ID.ini の保存）。
''' </summary>
<TestFixture>
Public Class StartupTests

    ''' <summary>TestData の User.ini の1行目（0:ID 1:〇 2:氏名 6:パスワード）。</summary>
    Private Function FirstUser() As String()
        ' Reads the first line from the TestData source rather than the per-test copy, so it works
        ' before NewDataFolder runs.
        Return Split(File.ReadAllLines(TestEnv.Data("User.ini"))(0), ",")
    End Function

    <SetUp>
    Public Sub ResetDialogs()
        ' Each test starts from a fresh dialog record, since the assertions count entries in
        ' Dialogs.Seen and Dialogs.Pending.
        Dialogs.Reset()
    End Sub

    <TearDown>
    Public Sub CloseMain()
        ' Runs after every test, pass or fail, so the next test's Start does not meet the previous
        ' main form.
        AppStart.Finish()
    End Sub

    <Test>
    Public Sub AnExistingUserLogsInAndTheMastersAreLoaded()
        Dim U() As String = FirstUser()
        ' With the master files copied in, the start goes on past login to load them, which the
        ' test checks as MstStatus 1.
        TestEnv.NewDataFolder({"PC.ini", "User.ini"}.Concat(Masters).ToArray())
        ' Reset to 0 so that a 1 afterwards can only come from this start.
        MstStatus = 0

        ' Start takes the answers to the dialogs in the order they appear: here the login ID and
        ' then the password.
        Dim Main As Form_Main = AppStart.Start(U(0), U(6))

        Assert.That(Main.Visible, [Is].True)
        Assert.That(UserID, [Is].EqualTo(U(0)))
        ' Field 1 of User.ini marks an administrator with 〇; any other value means a normal user.
        Assert.That(UserAdminFlag, [Is].EqualTo(U(1) = "〇"))
        Assert.That(MstStatus, [Is].EqualTo(1))
        Assert.That(Main.Text, Does.EndWith("（ユーザー：" & U(2) & "）"))
        Assert.That(Dialogs.Seen, Has.None.Contains("UNEXPECTED"))
    End Sub

    <Test>
    Public Sub AWrongPasswordIsAskedAgainAndCancelEndsTheProgram()
        Dim U() As String = FirstUser()
        TestEnv.NewDataFolder("PC.ini", "User.ini")

        ' The answers are a wrong password, OK to its error, ID 9999 with the first user's
        ' password (a second error), OK, and then Nothing to cancel the login. Pending 0 below
        ' confirms that every answer was used.
        Dim Main As Form_Main = AppStart.Start(U(0), U(6) & "x", "OK", "9999", U(6), "OK", Nothing)

        Assert.That(Dialogs.Seen.Where(Function(s) s.Contains("ユーザーIDまたはパスワードが違います。")).Count, [Is].EqualTo(2))
        Assert.That(Dialogs.Pending, [Is].EqualTo(0))
        ' After the cancel, no user is logged in and the main form has been disposed.
        Assert.That(UserID, [Is].EqualTo(""))
        Assert.That(Main.IsDisposed, [Is].True)
    End Sub

    <Test>
    Public Sub TheFirstRunSetsUpThePCAndMakesTheFirstUserAnAdministrator()
        ' The folder has no PC.ini and no User.ini, so the start runs the first-run setup.
        Dim Folder As String = TestEnv.NewDataFolder()
        ' OK の先でまた画面が開くので、押すのはこの返事が終わってから（BeginInvoke）
        Dim SettingPC As Action(Of Form) = Sub(f As Form)
                                               Dim P As Form_SettingPC = DirectCast(f, Form_SettingPC)
                                               ' The admin PC choice is what makes PC.ini hold
                                               ' PC_Flag = 1, and the single-user choice below
                                               ' gives Multi_User = 0.
                                               P.rdiAdminPC.Checked = True
                                               P.BeginInvoke(New Action(AddressOf P.btnOK.PerformClick))
                                           End Sub
        Dim SettingFolder As Action(Of Form) = Sub(f As Form)
                                                   Dim P As Form_SettingFolder = DirectCast(f, Form_SettingFolder)
                                                   P.rdiUserSingle.Checked = True
                                                   P.BeginInvoke(New Action(AddressOf P.btnOK.PerformClick))
                                               End Sub

        ' マスターがまだない：読込画面（そのメッセージより先に答えが回る）には何もせず、メッセージに OK
        Dim ReadWindow As Action(Of Form) = Sub(f As Form)
                                            End Sub

        ' The answers in order are the PC form, the folder form, OK to a message, then the new
        ' user's ID, password and name, the read window, and OK to the missing-master message.
        AppStart.Start(SettingPC, SettingFolder, "OK", "0001", "pass1", "管理者", ReadWindow, "OK")

        Assert.That(File.ReadAllText(Path.Combine(Folder, "PC.ini")), Does.Contain("PC_Flag    = 1").And.Contain("Multi_User = 0"))
        ' The first user is written with the admin mark, the name in field 2, the password in
        ' field 6, and fields 3 to 5 empty.
        Assert.That(File.ReadAllLines(Path.Combine(Folder, "User.ini")), [Is].EqualTo({"0001,〇,管理者,,,,pass1"}))
        Assert.That(UserID, [Is].EqualTo("0001"))
        Assert.That(UserAdminFlag, [Is].True)
        Assert.That(Dialogs.Seen, Has.Some.Contains("マスターファイルが見つかりません。"))
        Assert.That(Dialogs.Seen, Has.None.Contains("UNEXPECTED"))
    End Sub

    <Test>
    Public Sub AFirstRunWhoseFolderSetupIsCancelledEndsWithoutWritingPCIni()
        Dim Folder As String = TestEnv.NewDataFolder()
        Dim SettingPC As Action(Of Form) = Fill(Of Form_SettingPC)(Sub(P)
                                                                       P.rdiAdminPC.Checked = True
                                                                       P.btnOK.PerformClick()
                                                                   End Sub)

        ' Cancelling the folder form asks for confirmation, and answering Yes ends the program.
        ' Entries in Seen have the form title|message, as the next assertion shows.
        Dim Main As Form_Main = AppStart.Start(SettingPC, Fill(Of Form_SettingFolder)(Sub(P) P.btnCancel.PerformClick()), "Yes")

        Assert.That(Dialogs.Seen.Last(), [Is].EqualTo("フォルダー設定|フォルダー設定を中止しますか？"))
        Assert.That(Dialogs.Seen, Has.None.Contains("UNEXPECTED"))
        Assert.That(Main.IsDisposed, [Is].True)
        ' PC.ini is written only when the setup runs to the end, so a setup cancelled at the
        ' folder step leaves no PC.ini.
        Assert.That(File.Exists(Path.Combine(Folder, "PC.ini")), [Is].False)
    End Sub

    <Test>
    Public Sub ClosingSavesTheUserIniAndTheNextStartShowsItAgain()
        Dim U() As String = FirstUser()
        Dim Folder As String = TestEnv.NewDataFolder({"PC.ini", "User.ini"}.Concat(Masters).ToArray())
        Dim Main As Form_Main = AppStart.Start(U(0), U(6))
        ' Values changed on the main form must survive the trip through user\ID.ini to the next
        ' start.
        Main.nudSearchHistoryCount.Value = 7
        ' The columns hold number, name, era month, visit type, department, insurer, count and
        ' time; the name column is read back later.
        Main.lsvSearchHistory.Items.Add(New ListViewItem({"00001", "山田　太郎", "R06.06", "外来", "内科", "社保", "1", "2026/12/15 9:00:00"}))

        ' Finish ends the program, which writes user\ID.ini and shows the end message checked at
        ' the end of this test.
        AppStart.Finish()

        Dim Ini As String = File.ReadAllText(Path.Combine(Folder, "user", U(0) & ".ini"))
        Assert.That(Ini, Does.Contain("SearchHistory_Count = 7"))
        ' A second start from the same folder must read back the saved count and history.
        Main = AppStart.Start(U(0), U(6))
        Assert.That(Main.nudSearchHistoryCount.Value, [Is].EqualTo(7))
        Assert.That(Main.lsvSearchHistory.Items(0).SubItems(1).Text, [Is].EqualTo("山田　太郎"))
        Assert.That(Dialogs.Seen, Has.Some.StartsWith("E-Rezept3 終了|"))
    End Sub

End Class
