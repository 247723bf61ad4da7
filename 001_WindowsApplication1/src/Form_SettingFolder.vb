''' <summary>
''' Lets the user choose between single-user mode, which uses the personal folder, and multi-user
''' mode, which uses a shared folder picked through a folder dialog. Load fills the two labels from
''' ProcFolder and NetworkFolder, and sets the radio buttons from MultiUser. The radio buttons'
''' change handler swaps the visible panels. OK creates the working subfolders, updates MultiUser,
''' NetworkFolder and MainFolder, and saves them through SetupIni_Write. A separate button opens the
''' old and new shared folders so files can be moved by hand.
''' </summary>
Public Class Form_SettingFolder


    Private Sub Form_SettingFolder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblPersonalFolder.Text = ProcFolder
        lblMultiUserFolder.Text = NetworkFolder
        ' Any MultiUser value other than "0" is treated as multi-user.
        If MultiUser = "0" Then
            rdiUserSingle.Checked = True
        Else
            rdiUserMulti.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' One handler serves both radio buttons, so a single switch raises it twice. Each run derives
    ''' the state from rdiUserSingle alone, so both runs give the same result. The folder-display
    ''' button appears only in multi-user mode.
    ''' </summary>
    Private Sub rdiUserMulti_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdiUserSingle.CheckedChanged, rdiUserMulti.CheckedChanged
        If rdiUserSingle.Checked = True Then
            pnlSettingSingle.Visible = True
            pnlSettingMulti.Visible = False
            btnDisplayFolder.Visible = False
        Else
            pnlSettingMulti.Visible = True
            pnlSettingSingle.Visible = False
            btnDisplayFolder.Visible = True
        End If
    End Sub

    Private Sub btnNetworkFolderSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNetworkFolderSelect.Click
        Dim strSelectPath As String = ""
        With FolderBrowserDialog
            .Description = "複数ユーザー用共通フォルダーを指定してください。"
            .SelectedPath = lblMultiUserFolder.Text
            .ShowNewFolderButton = True
            ' Cancelling returns before the label is touched, so the previous choice stays.
            If .ShowDialog() = DialogResult.Cancel Then Exit Sub
            strSelectPath = .SelectedPath
        End With
        ' The label, not NetworkFolder, holds the pending choice until OK commits it.
        lblMultiUserFolder.Text = CStr(PathYenCheck(strSelectPath))
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If MsgBox("フォルダー設定を中止しますか？", MsgBoxStyle.YesNo, "フォルダー設定") = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Subfolder paths are built by plain concatenation, so ProcFolder and the shared folder text
    ''' must end with a separator. The personal subfolders are created in both modes and before the
    ''' multi-user check, so they remain even when that check rejects the choice.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If System.IO.Directory.Exists(ProcFolder & "Master\") = False Then
            System.IO.Directory.CreateDirectory(ProcFolder & "Master\")
        End If
        If System.IO.Directory.Exists(ProcFolder & "Rezept_Tenken\") = False Then
            System.IO.Directory.CreateDirectory(ProcFolder & "Rezept_Tenken\")
        End If
        If System.IO.Directory.Exists(ProcFolder & "Rezept_Seikyu\") = False Then
            System.IO.Directory.CreateDirectory(ProcFolder & "Rezept_Seikyu\")
        End If
        If System.IO.Directory.Exists(ProcFolder & "Rezept_Satei\") = False Then
            System.IO.Directory.CreateDirectory(ProcFolder & "Rezept_Satei\")
        End If
        If System.IO.Directory.Exists(ProcFolder & "user\") = False Then
            System.IO.Directory.CreateDirectory(ProcFolder & "user\")
        End If


        If rdiUserMulti.Checked = True Then
            ' The comparison is on exact text, so a differently spelled path to the same folder is
            ' not caught here.
            If ProcFolder = lblMultiUserFolder.Text Then
                MsgBox("選択されたフォルダーは複数ユーザーで利用することはできません。", MsgBoxStyle.OkOnly, "フォルダー設定")
                Exit Sub
            End If

            ' The shared folder gets the same subfolders as the personal one, except Master.
            If System.IO.Directory.Exists(lblMultiUserFolder.Text & "Rezept_Tenken\") = False Then
                System.IO.Directory.CreateDirectory(lblMultiUserFolder.Text & "Rezept_Tenken\")
            End If
            If System.IO.Directory.Exists(lblMultiUserFolder.Text & "Rezept_Seikyu\") = False Then
                System.IO.Directory.CreateDirectory(lblMultiUserFolder.Text & "Rezept_Seikyu\")
            End If
            If System.IO.Directory.Exists(lblMultiUserFolder.Text & "Rezept_Satei\") = False Then
                System.IO.Directory.CreateDirectory(lblMultiUserFolder.Text & "Rezept_Satei\")
            End If
            If System.IO.Directory.Exists(lblMultiUserFolder.Text & "user\") = False Then
                System.IO.Directory.CreateDirectory(lblMultiUserFolder.Text & "user\")
            End If
        End If


        ' In single-user mode NetworkFolder keeps its previous value and only MainFolder switches.
        If rdiUserMulti.Checked = True Then
            MultiUser = "1"
            NetworkFolder = lblMultiUserFolder.Text
            MainFolder = NetworkFolder
        Else
            MultiUser = "0"
            MainFolder = ProcFolder
        End If
        ' The settings are written only after the globals are updated, so the saved values reflect
        ' the new choice.
        Call SetupIni_Write()
        MsgBox("フォルダー設定を更新しました。", MsgBoxStyle.Information, "フォルダー設定")
        Me.Close()
    End Sub

    Private Sub btnDisplayFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplayFolder.Click
        ' This compares against the committed NetworkFolder, so it is useful before OK is pressed;
        ' after OK the two values are equal.
        If NetworkFolder = lblMultiUserFolder.Text Then
            MsgBox("複数ユーザー用の共通フォルダーが変更されていません。", MsgBoxStyle.OkOnly, "手動でフォルダーを移動")
            Exit Sub
        End If
        If System.IO.Directory.Exists(NetworkFolder) = False Then
            MsgBox("移動前のフォルダーが存在しないため、フォルダーの移動は不要です。", MsgBoxStyle.OkOnly, "手動でフォルダーを移動")
            Exit Sub
        Else
            If System.IO.Directory.Exists(lblMultiUserFolder.Text) = False Then
                MsgBox("移動後のフォルダーが存在しません。" & vbCrLf & "複数ユーザー用の共通フォルダーを選択しなおしてください。", MsgBoxStyle.OkOnly, "手動でフォルダーを移動")
                Exit Sub
            Else
                ' Nothing is copied here; both folders are opened in the shell so files can be
                ' moved by hand.
                System.Diagnostics.Process.Start(NetworkFolder)
                System.Diagnostics.Process.Start(lblMultiUserFolder.Text)
            End If
        End If
    End Sub

End Class
