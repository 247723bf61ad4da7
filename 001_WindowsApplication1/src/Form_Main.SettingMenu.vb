Option Strict Off
Option Explicit On

Partial Public Class Form_Main
    Inherits Form

#Region "設定メニュー"
    '================================================================================================================================
    '   パスワード変更
    '================================================================================================================================
    Private Sub mnuSettingPassword_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSettingPassword.Click

        '変更後のパスワードはダイアログが設定する（キャンセル時は空のまま）
        UserChangePassword = ""

        'パスワード変更フォームを開く
        Dim Form_ChangePassword_Dialog As New Form_ChangePassword()

        'フォームの表示（閉じたダイアログは破棄する。残すと終了時のファイナライザーが Mono で例外になる）
        Form_ChangePassword_Dialog.ShowDialog()
        ' Dispose runs right after ShowDialog returns, so the dialog has already set
        ' UserChangePassword by the time the check below reads it.
        Form_ChangePassword_Dialog.Dispose()

        ' An empty value means no new password was given, so neither UserPassword nor the stored
        ' user data is changed.
        If UserChangePassword = "" Then Exit Sub

        ' UserPassword now holds the new value, and the loop below copies it into item 6 of the
        ' reloaded table.
        UserPassword = UserChangePassword

        '他のユーザーの変更を失わないよう、保存の直前に読み直す
        Call ReadUserData()

        'ログインユーザーの行（項目6：パスワード）を変更
        Dim i As Integer
        ' UserData is indexed as (item, user), so the second dimension is walked to visit each
        ' user; with three stored users UBound(UserData, 2) is 2 and i runs 0, 1, 2.
        For i = 0 To UBound(UserData, 2)
            ' Item 0 is the user ID, and every row whose ID equals UserID gets the new password,
            ' not just the first one found.
            If UserData(0, i) = UserID Then UserData(6, i) = UserPassword
        Next

        ' The whole table is written back, including the other users' rows as they were just
        ' reloaded.
        Call WriteUserData()

        MsgBox("パスワードを変更しました。", MsgBoxStyle.Information, "パスワード変更")
    End Sub

    '================================================================================================================================
    '   ユーザー情報設定（管理者のみ）
    '================================================================================================================================
    Private Sub mnuSettingUser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSettingUser.Click

        ' A user who is not an administrator is stopped here, before any data is read or any
        ' prompt is shown.
        If UserAdminFlag = False Then
            MsgBox("ユーザー情報の設定は管理者のみ行えます。", MsgBoxStyle.OkOnly, "ユーザー情報設定")
            Exit Sub
        End If

        '他のユーザーの変更を失わないよう、編集の前に読み直す
        Call ReadUserData()

        'キャンセルと空欄はどちらも "" で、何も変更しない
        Dim strID As String = Trim(InputBox("設定するユーザーIDを入力してください。" & vbCrLf & "（登録されていないIDは新しいユーザーとして追加します。）", "ユーザー情報設定"))
        If strID = "" Then Exit Sub

        ' intUser stays -1 when the ID is not found, which later selects the new-user path; if the
        ' ID appears more than once, the loop keeps the last match.
        Dim intUser As Integer = -1
        Dim i As Integer
        For i = 0 To UBound(UserData, 2)
            If UserData(0, i) = strID Then intUser = i
        Next

        'ユーザー名（項目はカンマ区切りのため、カンマは全角にする）
        Dim strName As String
        ' For a registered user, the current name in item 2 is offered as the prompt's default
        ' text.
        If intUser >= 0 Then
            strName = InputBox("ユーザーID「" & strID & "」の名前を入力してください。", "ユーザー情報設定", UserData(2, intUser))
        Else
            strName = InputBox("新しいユーザーID「" & strID & "」の名前を入力してください。", "ユーザー情報設定")
        End If
        strName = Replace(Trim(strName), ",", "，")
        ' A name left blank by Trim or by a cancelled prompt ends the edit with nothing written.
        If strName = "" Then Exit Sub

        If intUser >= 0 Then
            '登録済みのユーザー：名前の変更
            UserData(2, intUser) = strName
            ' Editing the logged-in user also updates UserName in memory, and a row whose item 1
            ' is "〇" also updates AdminName, so both stay in step with the saved row.
            If strID = UserID Then UserName = strName
            If UserData(1, intUser) = "〇" Then AdminName = strName
        Else
            '新しいユーザー：初期パスワード（パスワード変更と同じ制限）
            Dim strPassword As String = Trim(InputBox("ユーザー「" & strName & "」の初期パスワードを入力してください。" & vbCrLf & "（設定文字数：4～32文字、空白不可）", "ユーザー情報設定"))
            If strPassword = "" Then Exit Sub
            ' Trim has already removed spaces at the ends, so InStr catches inner ones; for
            ' example "ab cd" is refused and "abcd" passes. Any refusal ends the edit without
            ' saving.
            If Len(strPassword) < 4 Or Len(strPassword) > 32 Or InStr(strPassword, " ") >= 1 Then
                MsgBox("パスワードは英数字の組み合わせを、4～32文字で設定します。" & vbCrLf & "正しく指定されなかったため、中止します。", MsgBoxStyle.OkOnly, "ユーザー情報設定")
                Exit Sub
            End If

            ' The new user goes one slot after the last one: with users 0 to 4 present, intUser
            ' becomes 5. ReDim Preserve can only grow the last dimension, which is why users are
            ' the second dimension and items 0 to 6 stay fixed.
            intUser = UBound(UserData, 2) + 1
            ReDim Preserve UserData(6, intUser)
            UserData(0, intUser) = strID
            ' Item 1 is left empty, so a user added here is not marked "〇" as administrator; items
            ' 3 to 5 are not set by this code.
            UserData(1, intUser) = ""
            UserData(2, intUser) = strName
            UserData(6, intUser) = strPassword
        End If

        ' This single write saves either the name change or the new user.
        Call WriteUserData()

        MsgBox("ユーザー情報を更新しました。", MsgBoxStyle.Information, "ユーザー情報設定")
    End Sub

    '================================================================================================================================
    '   フォルダー設定
    '================================================================================================================================
    Private Sub mnuSettingFolder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSettingFolder.Click

        'フォルダー設定フォームを開く
        Dim Form_SettingFolder_Dialog As New Form_SettingFolder()

        'フォームの表示
        Form_SettingFolder_Dialog.ShowDialog()
        ' PCIni_Write is called however the dialog was closed, so whatever folder values it left
        ' in memory are written out.
        Form_SettingFolder_Dialog.Dispose()

        'フォルダーの選択は PC.ini にだけ保存される
        Call PCIni_Write()
    End Sub

    '================================================================================================================================
    '   基本マスターファイル設定
    '================================================================================================================================
    Private Sub mnuSettingMaster_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSettingMaster.Click

        '基本マスターファイル設定フォームを開く
        Dim Form_SettingMaster_Dialog As New Form_SettingMaster()

        'フォームの表示
        Form_SettingMaster_Dialog.ShowDialog()
        Form_SettingMaster_Dialog.Dispose()

        '結合マスターファイルを作成した場合はマスターを読み直す
        If MstStatus = 2 Then
            ' The flag is reset before the read dialog opens; for any other MstStatus nothing is
            ' reloaded.
            ReadMasterRezeptFlag = 0
            Dim Form_ReadRezeptAndMaster_Dialog As New Form_ReadRezeptAndMaster()
            Form_ReadRezeptAndMaster_Dialog.ShowDialog()
            Form_ReadRezeptAndMaster_Dialog.Dispose()
        End If
    End Sub

    '================================================================================================================================
    '   レセプトファイル設定
    '================================================================================================================================
    Private Sub mnuSettingRezept_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSettingRezept.Click

        'レセプトファイル設定フォームを開く
        Dim Form_SettingRezept_Dialog As New Form_SettingRezept()

        'フォームの表示
        Form_SettingRezept_Dialog.ShowDialog()
        ' No follow-up step runs after this dialog, unlike the folder and master settings.
        Form_SettingRezept_Dialog.Dispose()
    End Sub

    '================================================================================================================================
    '   共通スケジュール設定
    '================================================================================================================================
    Private Sub mnuSettingSchedule_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSettingSchedule.Click

        '共通スケジュールフォームの設定
        ScheduleEditMode = 1

        '共通スケジュールフォームを開く
        Dim Form_SettingSchedule_Dialog As New Form_SettingSchedule()

        'フォームの表示
        Form_SettingSchedule_Dialog.ShowDialog()
        ' After the dialog closes, the schedule list is always rebuilt and the Schedule button
        ' colour set, whatever the dialog's result.
        Form_SettingSchedule_Dialog.Dispose()

        'スケジュールリストの再表示
        Call ScheduleListMake()

        '色のデフォルト設定
        Call ToolLeftButtonColorChange("Schedule")
    End Sub

    '================================================================================================================================
    '   共通設定
    '================================================================================================================================
    Private Sub mnuSettingOther_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSettingOther.Click

        '共通設定フォームを開く
        Dim Form_SettingOther_Dialog As New Form_SettingOther()

        'フォームの表示
        Form_SettingOther_Dialog.ShowDialog()
        ' Nothing is reloaded or written by this handler once the dialog closes.
        Form_SettingOther_Dialog.Dispose()
    End Sub

    '================================================================================================================================
    '   ユーザーオプション設定
    '================================================================================================================================
    Private Sub mnuSettingUserOption_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSettingUserOption.Click

        'ユーザーオプション設定フォームを開く
        Dim Form_SettingUserOption_Dialog As New Form_SettingUserOption()

        'フォームの表示
        Form_SettingUserOption_Dialog.ShowDialog()
        ' As with the common settings, this handler only shows and disposes the dialog.
        Form_SettingUserOption_Dialog.Dispose()
    End Sub
#End Region

End Class
