'------------------------------------------------------------------------------
' ユーザーオプション設定画面
'------------------------------------------------------------------------------
Public Class Form_SettingUserOption

    ''' <summary>
    ''' True once any radio button changes after loading finishes, and only chooses which cancel
    ''' prompt wording is shown.
    ''' </summary>
    Dim SettingChangeFlag As Boolean

#Region " EventHandler "

    ' 開始時処理
    Private Sub Form_SettingUserOption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        SettingChangeFlag = False

        ' カルテ番号検索初期値
        '   0=空白
        '   1=表示中のカルテ番号
        '   2=クリップボードの内容
        Select Case KarteSearchDefault
            ' A value outside 0 to 2 matches no case, so the radio buttons keep their designer
            ' state.
            Case 0
                rdiKarteSearchDefaultBlank.Checked = True
            Case 1
                rdiKarteSearchDefaultNowNo.Checked = True
            Case 2
                rdiKarteSearchDefaultClipBoard.Checked = True
        End Select

        ' Setting Checked above raises CheckedChanged, which sets the flag, so it is cleared again
        ' to keep loading from counting as a user change.
        SettingChangeFlag = False

    End Sub

    ' キャンセルボタンクリック
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' Either prompt closes the form only on Yes; answering No leaves the form open.
        If SettingChangeFlag = True Then
            If MsgBox("設定の変更を取り消し、ユーザーオプション設定を中止しますか？", MsgBoxStyle.YesNo, "ユーザーオプション設定") = MsgBoxResult.Yes Then Me.Close()
        Else
            If MsgBox("ユーザーオプション設定を中止しますか？", MsgBoxStyle.YesNo, "ユーザーオプション設定") = MsgBoxResult.Yes Then Me.Close()
        End If

    End Sub

    ' OKボタンクリック
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Cursor = Cursors.WaitCursor

        If rdiKarteSearchDefaultBlank.Checked = True Then
            KarteSearchDefault = 0
        ElseIf rdiKarteSearchDefaultNowNo.Checked = True Then
            KarteSearchDefault = 1
        Else
            ' Any other state, including none checked, saves 2.
            KarteSearchDefault = 2
        End If

        SetupUserIni_Write()

        Me.Cursor = Me.DefaultCursor
        Me.Close()
    End Sub

    ' カルテ番号検索初期値ラジオボタン クリック
    Private Sub rdiKarteSearchDefault_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdiKarteSearchDefaultBlank.CheckedChanged, rdiKarteSearchDefaultNowNo.CheckedChanged, rdiKarteSearchDefaultClipBoard.CheckedChanged
        ' Fires for both the button being unchecked and the one being checked, and never resets
        ' the flag.
        SettingChangeFlag = True
    End Sub

#End Region


End Class
