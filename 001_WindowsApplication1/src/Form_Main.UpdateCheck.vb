Option Strict Off
Option Explicit On

Partial Public Class Form_Main
    Inherits Form

#Region "共有ファイルの更新チェック"
    '================================================================================================================================
    '   更新チェック開始（起動時、共有ファイルを読み込んだ後に呼ぶ）
    '================================================================================================================================
    Public Sub UpdateCheck_Start()
        ' The interval comes from TimerMSec_UpdateCheck. Each tick turns the timer back on itself,
        ' so this needs calling only once.
        Timer_UpdateCheck.Interval = TimerMSec_UpdateCheck
        Timer_UpdateCheck.Enabled = True
    End Sub

    '================================================================================================================================
    '   更新チェック
    '   共有フォルダ（MainFolder）のファイルが前回の読み込み後に変更されていれば、そのファイルを読み直す。
    '   共有フォルダに新しいE-Rezept3.exeがあれば、ER3_Update.exeを起動して終了する。
    '================================================================================================================================
    Private Sub Timer_UpdateCheck_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_UpdateCheck.Tick
        ' The timer stays off for the whole tick, so a modal dialog or slow reload inside cannot
        ' start another tick. Any path that goes on checking must set Enabled back to True.
        Timer_UpdateCheck.Enabled = False

        'レセプトファイルの読み込み中・出力中は行わない
        If Win_Update_Stop = True Or inf_Update_Stop = True Then
            ' While either stop flag is set, this round is skipped and the check is retried one
            ' interval later.
            Timer_UpdateCheck.Enabled = True
            Exit Sub
        End If

        '本体のバージョンアップ（複数ユーザーで使用し、共有フォルダに新しいE-Rezept3.exeがある場合）
        If MultiUser <> "0" And IO.File.Exists(MainFolder & "E-Rezept3.exe") Then
            Dim NetInfo As FileVersionInfo = FileVersionInfo.GetVersionInfo(MainFolder & "E-Rezept3.exe")
            Dim NetVer As New Version(NetInfo.FileMajorPart, NetInfo.FileMinorPart, NetInfo.FileBuildPart, NetInfo.FilePrivatePart)
            If NetVer > ProcVer Then
                MsgBox("新しいバージョンのE-Rezept3（Ver." & NetVer.Major & "." & NetVer.Minor & "." & NetVer.Revision & "）があります。" & vbCrLf & _
                       "E-Rezept3を終了してバージョンアップします。", MsgBoxStyle.Information, "E-Rezept3 バージョンアップ")
                'ER3_Update.exeは実行中のE-Rezept3をプロセス名で探して終了させるが、Mono上ではプロセス名がmonoのため見つからない。自分で終了する
                Me.Close()
                '終了を確かめて（ユーザー設定を保存して）終了したときだけ起動する。「いいえ」なら続ける（タイマーも動かし続ける）
                'Mono は「\」をフォルダの区切りと見ず、起動したプログラムが自分のフォルダを取り違えるため、区切りを直して起動する
                If Me.IsDisposed Then Process.Start(Replace(ProcFolder, "\", IO.Path.DirectorySeparatorChar) & "ER3_Update.exe") Else Timer_UpdateCheck.Enabled = True
                ' The timer is not re-enabled here, because the Else branch on the line above
                ' already did so when the close was declined.
                Exit Sub
            End If
        End If

        '変更された共有ファイルを、それぞれの読込処理で読み直す
        Dim MstChange As Boolean = False
        ' The two flags only gather changes during the loop, so each group's reload runs once
        ' afterwards, however many of its files changed.
        Dim DPCChange As Boolean = False
        For Each NetFile As String In ER3_NetFiles
            ' A True result from FileLastUpdateCheck skips the file; only a False result reaches
            ' the reload cases below.
            If FileLastUpdateCheck(NetFile) = True Then Continue For
            Select Case NetFile
                Case "User.ini"
                    ReadUserData()
                Case "Setup.ini"
                    SetupIni_Read()
                Case "Schedule.dat"
                    ScheduleAllUser_Read()
                    ' The list is rebuilt after ScheduleAllUser_Read so that it reflects the
                    ' freshly read schedule.
                    ScheduleListMake()
                    '共通スケジュールが変更されました
                    ScheduleDispFlag = 2
                    ' The notification is modal, and the timer stays off while it is open.
                    Dim fNotify As New Form_NotifySchedule
                    fNotify.ShowDialog()
                    fNotify.Dispose()
                Case "ER3MST_B.mst", "ER3MST_Z.mst", "ER3MST_S.mst", "ER3MST_Y.mst", "ER3MST_T.mst", "ER3MST_C.mst", "ER3MST_K.mst"
                    MstChange = True
                Case "DPC" & UseDPCMaster & "A.csv", "DPC" & UseDPCMaster & "B.csv"
                    '使用中のＤＰＣマスターのみ
                    If UseDPCMaster <> "" Then DPCChange = True
            End Select
        Next

        'マスター（７ファイルまとめて読み込む）
        If MstChange = True Then
            ' ReadMasterRezeptFlag must be set before Form_ReadRezeptAndMaster is created: 0 loads
            ' the seven master files and 1 loads the DPC master.
            ReadMasterRezeptFlag = 0
            Dim fMaster As New Form_ReadRezeptAndMaster
            fMaster.ShowDialog()
            fMaster.Dispose()
        End If
        ' Both reloads can run in the same tick, with the masters always first.
        If DPCChange = True Then
            ReadMasterRezeptFlag = 1
            Dim fDPC As New Form_ReadRezeptAndMaster
            fDPC.ShowDialog()
            fDPC.Dispose()
        End If

        ' The timer restarts only after every reload and dialog has finished, so the next check
        ' comes a full interval later.
        Timer_UpdateCheck.Enabled = True
    End Sub
#End Region

End Class
