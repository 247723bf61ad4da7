''' <summary>
''' 公式マスター CSV とレセプトファイルから、点検するレセプトの表示まで（設定＞基本マスター、設定＞レセプトファイル、
''' ファイル＞レセプトファイルを開く、設定＞査定ファイルの取り込み）をプログラムの画面とハンドラーで通す。
''' </summary>
<TestFixture>
Public Class DataPathTests

    Private Shared ReadOnly MasterCsvs() As String = {"b_20240401.txt", "z_20240401.txt", "s_20240401.csv", "y_20240401.csv", "t_20240401.csv", "k_20240401.csv"}

    <SetUp>
    Public Sub ResetDialogs()
        Dialogs.Reset()
    End Sub

    '================================================================================
    '   Step 1・2：基本マスターの取り込みと結合マスターファイルの作成
    '================================================================================
    <Test>
    Public Sub MasterCsvsAreImportedAndCombinedIntoTheSevenMasters()
        Dim Dir As String = TestEnv.NewDataFolder()
        Dim f As New Form_SettingMaster
        f.Show()
        Try
            'コメント以外の６種類（コメントは取り込み済みの年月を指定するので後から）
            Dialogs.Answer(TestEnv.PickFiles(MasterCsvs.Select(Function(n) TestEnv.Data("Master/" & n)).ToArray()), "OK")
            f.btnMasterFileSelect.PerformClick()
            Assert.That(Dialogs.Seen, Has.None.StartsWith("UNEXPECTED"))
            Dialogs.Reset()     '同じファイルダイアログのフォームがもう一度開く
            Dialogs.Answer(TestEnv.PickFiles(TestEnv.Data("Master/c_20240401.csv")), "2024/04", "OK")
            f.btnMasterFileSelect.PerformClick()
            For Each T In {"B", "Z"}
                Assert.That(File.Exists(Path.Combine(Dir, "Master", "202404_" & T & ".txt")), T)
            Next
            For Each T In {"S", "Y", "T", "C", "K"}
                Assert.That(File.Exists(Path.Combine(Dir, "Master", "202404_" & T & ".csv")), T)
            Next
            Assert.That(f.lblSMasterCreate.Text, [Is].EqualTo("要作成"))

            Dialogs.Answer("OK")
            f.btnMasterCombine.PerformClick()
            Assert.That(Dialogs.Seen, Has.None.StartsWith("UNEXPECTED"))
            Assert.That(Dialogs.Seen.Last(), Does.Contain("結合マスターファイルの作成を完了しました。"))
            For Each T In {"B", "Z", "S", "Y", "T", "C", "K"}
                Dim Mst() As String = File.ReadAllLines(Path.Combine(Dir, "ER3MST_" & T & ".mst"))
                Assert.That(Mst, [Is].Not.Empty, T)
                Assert.That(Mst, Has.All.StartsWith("202404,999999,"), T)
                Assert.That(Mst, Has.None.Contains(""""), T)
            Next
            Assert.That(File.ReadAllLines(Path.Combine(Dir, "ER3MST_C.mst")), Has.Some.StartsWith("202404,999999,820000001,,サンプル定型コメント,"))
            Assert.That(File.ReadAllLines(Path.Combine(Dir, "ER3MST_K.mst")), Has.Some.StartsWith("202404,999999,190600001,,サンプル病棟１,"))
        Finally
            f.Dispose()
        End Try
    End Sub

End Class
