''' <summary>
''' 共有ファイルの更新チェック（Timer_UpdateCheck）：共有フォルダで変更されたファイルの読み直しと、
''' 新しい E-Rezept3.exe があるときの ER3_Update.exe の起動。
''' タイマーは起動時と同じく UpdateCheck_Start で動かし、間隔だけ短くする。
''' </summary>
<TestFixture>
Public Class UpdateCheckTests

    ''' <summary>
    ''' Kept as a String so it can be joined onto paths, giving the shared folder its trailing
    ''' separator.
    ''' </summary>
    Private Shared ReadOnly Sep As String = IO.Path.DirectorySeparatorChar
    Private NetFolder As String
    Private Main As Form_Main
    ''' <summary>
    ''' Holds the globals these tests change, in a fixed order that TearDown uses to restore them by
    ''' index.
    ''' </summary>
    Private Saved As Object()

    <SetUp>
    Public Sub MakeSharedFolder()
        Saved = {ProcFolder, MainFolder, NetworkFolder, MultiUser, ProcVer, UserID, TimerMSec_UpdateCheck}
        ' The trailing separator lets later code join names directly, as in NetFolder &
        ' "Schedule.dat".
        NetFolder = IO.Path.GetTempPath() & "ER3UpdateCheck" & Guid.NewGuid().ToString("N") & Sep
        IO.Directory.CreateDirectory(NetFolder)
        '複数ユーザーで使用：共有フォルダがメインフォルダ
        MultiUser = "1"
        NetworkFolder = NetFolder
        MainFolder = NetFolder
        ' Both stop flags start off, so the timer does its checks.
        Win_Update_Stop = False
        inf_Update_Stop = False
        ' A 100 ms interval makes several ticks fall within each pump wait below.
        TimerMSec_UpdateCheck = 100
        ' The default instance is the form whose Timer_UpdateCheck the tests drive.
        Main = WindowsApplication1.My.MyProject.Forms.Form_Main
        Dialogs.Reset()
    End Sub

    <TearDown>
    Public Sub RemoveSharedFolder()
        ' The second test disposes Main, so the timer is stopped only if the form still exists.
        If Not Main.IsDisposed Then Main.Timer_UpdateCheck.Enabled = False
        ProcFolder = Saved(0) : MainFolder = Saved(1) : NetworkFolder = Saved(2) : MultiUser = Saved(3)
        ProcVer = Saved(4) : UserID = Saved(5) : TimerMSec_UpdateCheck = Saved(6)
        Win_Update_Stop = False
        IO.Directory.Delete(NetFolder, True)
    End Sub

    Private Sub WriteSchedule(ByVal Title As String, ByVal WriteTime As Date)
        ' Writes one line: today at 23:59, the title, the content and 0. The write time is set
        ' afterwards so that a change can be made to look newer.
        IO.File.WriteAllText(NetFolder & "Schedule.dat", Today.ToString("yyyy/MM/dd") & " 23:59," & Title & ",内容,0" & vbCrLf)
        IO.File.SetLastWriteTime(NetFolder & "Schedule.dat", WriteTime)
    End Sub

    <Test>
    Public Sub AScheduleChangedInTheSharedFolderIsReadAgainOnTheNextTickButNotWhileAClaimFileIsRead()
        ' Written two minutes back and read once, so the program knows this schedule before the
        ' change.
        WriteSchedule("前の予定", Now.AddMinutes(-2))
        ScheduleAllUser_Read()
        Dim Message As String = ""
        Dim Shown As New List(Of String)
        ' The schedule notice keeps its message and the titles in column 3, then closes with OK.
        Dialogs.Answer(CType(Sub(f As Form)
                                 Dim n = DirectCast(f, Form_NotifySchedule)
                                 Message = n.lblMessage.Text
                                 For Each it As ListViewItem In n.lsvScheduleList.Items
                                     Shown.Add(it.SubItems(3).Text)
                                 Next
                                 n.btnOK.PerformClick()
                             End Sub, Action(Of Form)))

        '他のPCが共通スケジュールを書き換えた（レセプト読込中）
        WriteSchedule("他のPCの予定", Now.AddMinutes(-1))
        Win_Update_Stop = True
        ' Starts the timer the same way as at program start, with the short interval set above.
        Main.UpdateCheck_Start()
        ' With Win_Update_Stop set, the ticks during 600 ms leave the old schedule in place and
        ' show nothing.
        Dialogs.Pump(600)
        Assert.That(ScheduleAllUser(0), Does.Contain("前の予定"))
        Assert.That(Dialogs.Seen, [Is].Empty)

        '読込が終われば、次の更新チェックで読み直して通知する
        Win_Update_Stop = False
        ' 1500 ms gives enough ticks for the reread and the notice.
        Dialogs.Pump(1500)
        Assert.That(ScheduleAllUser(0), Does.Contain("他のPCの予定"))
        Assert.That(Main.lsvScheduleList.Items.Cast(Of ListViewItem).Select(Function(it) it.SubItems(4).Text), Has.Member("他のPCの予定"))
        Assert.That(Message, Does.Contain("共通スケジュールが変更されました"))
        Assert.That(Shown, Has.Member("他のPCの予定"))
        ' Exactly one dialog, the notice, has appeared so far.
        Assert.That(Dialogs.Seen.Count, [Is].EqualTo(1), String.Join(" / ", Dialogs.Seen))

        '読み直した後は変更なし：通知しない
        Dialogs.Pump(600)
        Assert.That(Dialogs.Seen.Count, [Is].EqualTo(1), String.Join(" / ", Dialogs.Seen))
        ' The timer keeps running after the notice.
        Assert.That(Main.Timer_UpdateCheck.Enabled, [Is].True)
    End Sub

    ''' <summary>/proc から、コマンドラインに Text を含むプロセスの ID を集める。</summary>
    Private Shared Function ProcessesWith(ByVal Text As String) As List(Of Integer)
        Dim Ids As New List(Of Integer)
        For Each p As Process In Process.GetProcesses()
            Try
                ' Processes whose cmdline cannot be read, such as ones that have already exited,
                ' are skipped by the empty Catch. This relies on the Linux /proc file system.
                If IO.File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains(Text) Then Ids.Add(p.Id)
            Catch ex As Exception
            End Try
        Next
        Return Ids
    End Function

    <Test>
    Public Sub ANewerProgramInTheSharedFolderStartsTheUpdaterOnlyOnceTheMainFormHasClosed()
        'ログインしたメイン画面。プログラムのフォルダはこのテストの出力フォルダ（ER3_Update.exe がある）を、プログラムと同じく「\」で終わる形で
        Main = ClaimScreen.StartProgram()
        ' The timer is stopped while the folders are repointed, so no tick runs on a half-set
        ' state.
        Main.Timer_UpdateCheck.Enabled = False
        ' Points to the test output folder, where E-Rezept3.exe and ER3_Update.exe sit.
        ProcFolder = PathYenCheck(Application.StartupPath)
        MultiUser = "1" : NetworkFolder = NetFolder : MainFolder = NetFolder
        IO.Directory.CreateDirectory(NetFolder & "user")
        IO.File.Copy(ProcFolder & "E-Rezept3.exe", NetFolder & "E-Rezept3.exe")
        ' The copy's file version becomes the shared version that ProcVer is compared with.
        Dim NetVer As New Version(FileVersionInfo.GetVersionInfo(NetFolder & "E-Rezept3.exe").FileVersion)
        ' Updaters already running are recorded so that only those this test starts are counted.
        Dim Before As List(Of Integer) = ProcessesWith("ER3_Update.exe")

        '同じバージョン：何もしない
        ProcVer = NetVer
        Main.UpdateCheck_Start()
        Dialogs.Pump(600)
        Assert.That(Dialogs.Seen, [Is].Empty)
        Assert.That(Main.IsDisposed, [Is].False)

        '実行中のものより新しい：知らせて終了を確かめる。いいえなら終了せず、ER3_Update.exe も起動せず、動き続けるタイマーの次の Tick でまた知らせる
        'はい：ユーザー設定を保存して終了してから、ER3_Update.exe を起動する
        ProcVer = New Version(0, 9, 0, 0)
        Dim StartedAfterNo As Integer = -1
        ' The answers are OK to the first notice and No to the exit question. On a later tick the
        ' notice form records how many updaters have started and presses its first button, and
        ' then Yes answers the exit question.
        Dialogs.Answer("OK", "No", CType(Sub(f As Form)
                                             StartedAfterNo = ProcessesWith("ER3_Update.exe").Except(Before).Count()
                                             f.Controls.OfType(Of Button)().First().PerformClick()
                                         End Sub, Action(Of Form)), "Yes")
        Main.UpdateCheck_Start()
        ' Pumps until the main form is disposed or 5 seconds pass.
        Dim Until As Date = Now.AddSeconds(5)
        Do While Not Main.IsDisposed And Now < Until
            Dialogs.Pump(100)
        Loop
        Dim Started As List(Of Process) = ProcessesWith("ER3_Update.exe").Except(Before).Select(Function(Id) Process.GetProcessById(Id)).ToList()
        '起動した ER3_Update.exe は更新画面を出して待つ（フォームを作れずに落ちていない）ことを見てから終わらせる
        Dialogs.Pump(3000)
        Dim Running As Integer = 0
        For Each p As Process In Started
            ' Counts only updaters still running, then kills each one and waits for it, so none
            ' outlives the test.
            If Not p.HasExited Then Running += 1 : p.Kill()
            p.WaitForExit(5000)
        Next

        Assert.That(Dialogs.Seen.Count, [Is].EqualTo(4), String.Join(" / ", Dialogs.Seen))
        Assert.That(Dialogs.Seen(1), [Is].EqualTo("E-Rezept3 終了|E-Rezept3を終了しますか？"))
        Assert.That(Dialogs.Seen(2), Does.Contain("バージョンアップ"))
        ' Zero shows that answering No started no updater.
        Assert.That(StartedAfterNo, [Is].EqualTo(0))
        Assert.That(Started.Count, [Is].EqualTo(1))
        Assert.That(Running, [Is].EqualTo(1))
        Assert.That(Main.IsDisposed, [Is].True)
        ' Closing with Yes saved user\0001.ini for the logged-in user into the shared folder.
        Assert.That(File.Exists(Path.Combine(NetFolder, "user", "0001.ini")))
    End Sub

End Class
