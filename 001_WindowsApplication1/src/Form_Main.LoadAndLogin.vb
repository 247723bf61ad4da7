Option Strict Off
Option Explicit On

Partial Public Class Form_Main
    Inherits Form

#Region "フォーム開始処理（設定読込、ログイン、マスター読込）"
    '================================================================================================================================
    '   メインフォームロード
    '   終了するときは Me.Close（Load中に閉じたメインフォームでアプリケーションが終わる）
    '================================================================================================================================
    Private Sub Form_Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' i runs from 1 to 31 in step 5 to build the day-label control names.
        Dim i As Integer

        '１．PC設定の読込（MainFolderが決まる）
        PCIni_Read()

        '２．初回起動（PC.iniなし）：開始準備
        If System.IO.File.Exists(ProcFolder & "PC.ini") = False Then
            ' OKでAdminPCは1（管理者用）か2（その他のユーザー用）になる。キャンセルでは0のまま
            ' 管理者用のフォルダー設定を終えるとMultiUserは0か1になる。キャンセルでは空のまま（キャンセルと同じく終える）
            AdminPC = "0" : MultiUser = ""
            ' Form_SettingPC reports its result through the globals AdminPC and MultiUser. They
            ' were reset just above, so finding them unchanged is how a cancel is detected here.
            Dim SettingPC As New Form_SettingPC
            SettingPC.ShowDialog()
            SettingPC.Dispose()
            ' Either condition alone closes the form. A user who picks the PC type but cancels the
            ' folder setup also ends the program.
            If AdminPC = "0" Or MultiUser = "" Then
                Me.Close()
                Exit Sub
            End If
            ' PC.ini is written only after both answers are in. A cancelled first start leaves no
            ' file, so the setup dialog appears again next time.
            PCIni_Write()
        End If

        '３．共通設定・ユーザー一覧の読込
        SetupIni_Read()
        ' UserLogin reads UserData right after this, so the user list must be loaded before the
        ' login step.
        ReadUserData()

        '４．ログイン
        If UserLogin() = False Then
            ' A cancelled login closes the form before any screen setup or master reading runs.
            Me.Close()
            Exit Sub
        End If

        '５．レセ計の日付ラベル（1～31日 → 0～30）
        GDay = New List(Of Label)
        ' Index 0 holds the label for day 1, so day d is at d - 1. For example, day 15 is at index
        ' 14.
        NDay = New List(Of Label)
        For i = 1 To 31
            ' Find with True searches nested containers too. Indexing (0) requires every
            ' lblGDay1..31 and lblNDay1..31 label to exist, because a missing one gives an empty
            ' array.
            GDay.Add(CType(Me.Controls.Find("lblGDay" & i, True)(0), Label))
            NDay.Add(CType(Me.Controls.Find("lblNDay" & i, True)(0), Label))
        Next

        '６．画面初期化、ユーザー設定・フィルター・スケジュールの読込
        FormAllInit()
        SetupUserIni_Read()
        FilterData_Read()
        ScheduleAllUser_Read()

        '７．読み込んだ設定を画面へ
        Call UserSettingDisp()

        '８．スケジュールリスト、本日のスケジュール＆タスク通知
        Call ScheduleListMake()
        ScheduleDispFlag = 0
        Dim NotifySchedule As New Form_NotifySchedule
        ' ShowDialog blocks Load until this window closes, so master reading starts only after the
        ' schedule notice is dismissed.
        NotifySchedule.ShowDialog()
        NotifySchedule.Dispose()

        '９．マスター読込
        ReadMasterRezeptFlag = 0
        Dim ReadMasterRezept As New Form_ReadRezeptAndMaster
        ' Update checking starts only after this dialog closes, so it never runs while the masters
        ' are still being read.
        ReadMasterRezept.ShowDialog()
        ReadMasterRezept.Dispose()

        '１０．共有ファイルの更新チェック開始
        Call UpdateCheck_Start()

    End Sub

    '================================================================================================================================
    '   ログイン（ユーザーID・パスワード）
    '   UserData  0:ID  1:"〇"=管理者  2:氏名  6:パスワード
    '   User.ini にユーザーがいないときは、入力したID・パスワードで最初のユーザー（管理者）を登録する
    '   キャンセルで False
    '================================================================================================================================
    Private Function UserLogin() As Boolean
        Dim InputID As String
        Dim InputPassword As String
        Dim InputName As String
        Dim UserNo As Integer

        ' The loop ends in one of three ways: a matching ID and password (Exit Do), or an empty ID
        ' or empty password, which returns False as a cancel.
        Do
            InputID = Trim(InputBox("ユーザーIDを入力してください。", "E-Rezept3 ログイン"))
            If InputID = "" Then Return False
            InputPassword = InputBox("パスワードを入力してください。", "E-Rezept3 ログイン")
            If InputPassword = "" Then Return False

            If UserData(0, 0) = "" Then
                '最初のユーザー（管理者）を登録
                InputName = Trim(InputBox("管理者の氏名を入力してください。", "E-Rezept3 ユーザー登録"))
                If InputName = "" Then Return False
                ' ReDim without Preserve replaces the whole table with one user column of seven
                ' fields. Fields 3 to 5 are left unset.
                ReDim UserData(6, 0)
                UserData(0, 0) = InputID
                UserData(1, 0) = "〇"
                UserData(2, 0) = InputName
                UserData(6, 0) = InputPassword
                AdminName = InputName
                WriteUserData()
            End If

            ' When no ID matches, the loop finishes with UserNo one past the last index. With
            ' three users (UBound 2), it ends at 3.
            For UserNo = 0 To UBound(UserData, 2)
                If UserData(0, UserNo) = InputID Then Exit For
            Next
            ' AndAlso skips reading UserData(6, UserNo) when UserNo is past the end. An unknown ID
            ' therefore reaches the message below instead of an index error.
            If UserNo <= UBound(UserData, 2) AndAlso UserData(6, UserNo) = InputPassword Then Exit Do

            MsgBox("ユーザーIDまたはパスワードが違います。", MsgBoxStyle.Exclamation, "E-Rezept3 ログイン")
        Loop

        ' After Exit Do, UserNo still points at the matched column. These globals hold the
        ' logged-in user.
        UserID = UserData(0, UserNo)
        UserAdminFlag = (UserData(1, UserNo) = "〇")
        UserName = UserData(2, UserNo)
        UserPassword = UserData(6, UserNo)
        Return True
    End Function

    '================================================================================================================================
    '   読み込んだユーザー設定を画面に反映（SetupUserIni_Write・Form_Main_Closingの逆）
    '================================================================================================================================
    Private Sub UserSettingDisp()
        Dim i As Integer

        'ウィンドウ位置・サイズ
        Dim MainSize() As String = Split(Win_MainSize, ",")
        ' Win_MainSize must hold four comma-separated numbers: left, top, width and height. Each
        ' string is converted implicitly, and fewer than four parts fails on the index.
        Me.SetBounds(MainSize(0), MainSize(1), MainSize(2), MainSize(3))

        '表示メニュー
        mnuViewInfoAreaRight.Checked = (Win_MainViewInfoAreaRight = "1")
        mnuViewTekiyoRenbanAsterisk.Checked = (TekiyoKukuri = 1)
        mnuViewRyoyoSyokujiNoDisplay.Checked = (RyoyoKyuhuHyoji = 2)
        ' Both panels follow one menu setting. RyoyoKyuhuHyoji = 2 checks the menu and hides them,
        ' and any other value shows them.
        pnlSyokujiSeikatu.Visible = Not mnuViewRyoyoSyokujiNoDisplay.Checked
        pnlRyoyoKyuhu.Visible = Not mnuViewRyoyoSyokujiNoDisplay.Checked
        mnuViewFunctionGuideNoDisplay.Checked = (FunctionKeyGuide = 2)
        pnlFunction.Visible = Not mnuViewFunctionGuideNoDisplay.Checked
        mnuViewTRanSanteiDisp.Checked = (TekiyoSanteiDays = 1)
        ' FormAllInitで非表示（幅0）にした摘要欄の列を、全表示なら戻す
        mnuViewTekiyoAllDisp.Checked = (TekiyoDispAll = 1)
        If mnuViewTekiyoAllDisp.Checked = True Then
            lsvTekiyo.Columns(0).Width = 24
            lsvTekiyo.Columns(1).Width = 20
            lsvTekiyo.Columns(4).Width = 78
        End If

        '検索履歴
        nudSearchHistoryCount.Value = SearchHistoryCount
        For i = 0 To UBound(SearchHistory)
            ' Each stored entry is split on commas into the row's columns. Empty slots are
            ' skipped, so the history list gets no blank rows.
            If SearchHistory(i) <> "" Then lsvSearchHistory.Items.Add(New ListViewItem(Split(SearchHistory(i), ",")))
        Next

        'タイトル
        Text = ProcName & " Ver." & ProcVer.Major & "." & ProcVer.Minor & "." & ProcVer.Revision & " Build:" & ProcVer.Build & " （ユーザー：" & UserName & "）"

        ' 終了時に開いていたウインドウのフラグが残ると、そのウインドウを開けなくなる
        Win_SyokiFlag = False
        Win_NikkeiFlag = False
        Win_JyuranFlag = False
        Win_SateiFlag = False
        Win_SikakuFlag = False
        Win_JyusinbiFlag = False
        Win_HutangakuFlag = False
        Win_SateiViewFlag = False
        Win_CSDataFlag = False
    End Sub
#End Region

End Class
