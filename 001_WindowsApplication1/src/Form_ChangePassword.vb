''' <summary>
''' A password-change dialog that checks the entered current password against the shared
''' UserPassword, then validates the new password and its confirmation. Each failed check shows a
''' message, focuses a field and exits, so the checks run in a fixed order and only the first
''' failure is reported. Only when every check passes is the new value written to the shared
''' UserChangePassword and the form closed. Cancel closes the form without writing it. The Enter key
''' moves focus from field to field down to the change button.
''' </summary>
Public Class Form_ChangePassword

    Private Sub Form_ChangePassword_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnChangePassword_Click(sender As Object, e As EventArgs) Handles btnChangePassword.Click
        ' Trimmed values are written back into the boxes, so later checks see them and outer
        ' spaces never count; " ab " becomes "ab".
        txtPasswordNow.Text = Trim(txtPasswordNow.Text)
        txtPasswordNew.Text = Trim(txtPasswordNew.Text)
        txtPasswordNew2.Text = Trim(txtPasswordNew2.Text)

        '１．現在のパスワードのチェック
        If UserPassword <> txtPasswordNow.Text Then
            MsgBox("現在のパスワードが違います。", MsgBoxStyle.OkOnly, "パスワード変更")
            txtPasswordNow.Focus()
            Exit Sub
        End If

        '２．新しいパスワード（パスワード１）のための基本的な入力制限チェック（本来は正規表現で…）
        If InStr(txtPasswordNew.Text, " ") >= 1 Then
            MsgBox("新しいパスワードに空白文字は設定できません。", MsgBoxStyle.OkOnly, "パスワード変更")
            txtPasswordNew.Focus()
            Exit Sub
        End If

        '３．新しいパスワード（パスワード１）の文字数チェック
        '   ※ 設定範囲は適宜、必要に応じて変更。
        If Len(txtPasswordNew.Text) < 4 Then
            MsgBox("新しいパスワードは英数字の組み合わせを、4文字以上で設定します。" & vbCrLf & "（設定文字数：4～32文字）", MsgBoxStyle.OkOnly, "パスワード変更")
            txtPasswordNew.Focus()
            Exit Sub
        End If
        If Len(txtPasswordNew.Text) > 32 Then
            MsgBox("新しいパスワードは英数字の組み合わせを、32文字以下で設定します。" & vbCrLf & "（設定文字数：4～32文字）", MsgBoxStyle.OkOnly, "パスワード変更")
            txtPasswordNew.Focus()
            Exit Sub
        End If

        '４．新しいパスワード（パスワード１）とパスワードの確認入力（パスワード２）の一致チェック
        If txtPasswordNew.Text <> txtPasswordNew2.Text Then
            MsgBox("新しいパスワードと新しいパスワードの確認入力が一致しません。", MsgBoxStyle.OkOnly, "パスワード変更")
            txtPasswordNew.Focus()
            Exit Sub
        End If

        ' Reached only after all four checks pass.
        UserChangePassword = txtPasswordNew.Text

        Me.Close()
    End Sub

    Private Sub txtPasswordNow_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPasswordNow.KeyPress
        ' パスワード入力欄でエンターキーが押されたとき
        If e.KeyChar = ChrW(Keys.Return) Then
            ' 新しいパスワード１にカーソルを移す
            txtPasswordNew.Focus()
        End If
    End Sub
    Private Sub txtPasswordNew_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPasswordNew.KeyPress
        ' 新しいパスワード１入力欄でエンターキーが押されたとき
        If e.KeyChar = ChrW(Keys.Return) Then
            ' 新しいパスワード２にカーソルを移す
            txtPasswordNew2.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Focus goes to the button rather than submitting, so a further Enter activates the button.
    ''' </summary>
    Private Sub txtPasswordNew2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPasswordNew2.KeyPress
        ' 新しいパスワード２入力欄でエンターキーが押されたとき
        If e.KeyChar = ChrW(Keys.Return) Then
            ' 「パスワード変更」ボタンにカーソルを移す
            btnChangePassword.Focus()
        End If
    End Sub
End Class
