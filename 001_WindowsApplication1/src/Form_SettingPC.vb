' Lets the user set up this PC either as the admin PC or as one that uses a shared multi-user
' folder. The folder picker only accepts a folder that contains User.ini. OK then opens the
' folder-settings form or stores the shared folder in the global settings, and the form closes
' either way.
Imports System.IO

Public Class Form_SettingPC

    Private Sub Form_SettingPC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Checking this at load fires the shared CheckedChanged handler, so the folder controls
        ' start out enabled.
        rdiOtherPC.Checked = True
    End Sub

    Private Sub btnNetworkFolderSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNetworkFolderSelect.Click
        Dim FolderName As String = ""
        With FolderBrowserDialog
            .Description = "複数ユーザー用共通フォルダーを指定してください。"
            .SelectedPath = CStr(0)
            If .ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
            FolderName = .SelectedPath
        End With
        ' A folder without User.ini is rejected, and the label keeps its previous value.
        If File.Exists(PathYenCheck(FolderName) & "User.ini") = False Then
            MsgBox("指定されたフォルダーに、ユーザー設定情報ファイルが見つかりません。" & vbCrLf & vbCrLf _
             & "管理者が作成したユーザー設定情報ファイルのある、複数ユーザーで利用するフォルダーを指定してください。", _
            MsgBoxStyle.OkOnly, "E-Rezept3 開始準備")
            Exit Sub
        End If
        lblMultiUserFolder.Text = PathYenCheck(FolderName)
    End Sub

    ''' <summary>
    ''' Both radio buttons use this handler, and the folder controls can be used only for the
    ''' other-user choice.
    ''' </summary>
    Private Sub rdiAdminPC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdiOtherPC.CheckedChanged, rdiAdminPC.CheckedChanged
        If rdiAdminPC.Checked = True Then
            lblMultiUserFolder.Enabled = False
            btnNetworkFolderSelect.Enabled = False
        ElseIf rdiOtherPC.Checked = True Then
            lblMultiUserFolder.Enabled = True
            btnNetworkFolderSelect.Enabled = True
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If MsgBox("E-Rezept3 を使用する準備を中止しますか？", MsgBoxStyle.YesNo, "E-Rezept3 開始準備") = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Only a successful folder pick fills the label, so an empty label means no valid shared
        ' folder has been chosen yet.
        If rdiOtherPC.Checked = True And lblMultiUserFolder.Text = "" Then
            MsgBox("「その他ユーザー用」の場合は、複数ユーザーで利用するフォルダーを指定してください。", _
            MsgBoxStyle.OkOnly, "E-Rezept3 開始準備")
            Exit Sub
        End If
        If rdiAdminPC.Checked = True Then
            AdminPC = "1"
        ElseIf rdiOtherPC.Checked = True Then
            AdminPC = "2"
        Else
            AdminPC = "0"
        End If
        If AdminPC = "1" Then
            ' The form is hidden rather than closed while the folder-settings dialog runs modally,
            ' and it is shown again afterwards.
            Me.Visible = False
            Dim SettingFolder As New Form_SettingFolder
            SettingFolder.ShowDialog()
            Me.Visible = True
        ElseIf AdminPC = "2" Then
            ' The shared folder also becomes the main folder, and these globals are set before
            ' SetupIni_Write is called.
            MultiUser = "1"
            NetworkFolder = lblMultiUserFolder.Text
            MainFolder = NetworkFolder
            SetupIni_Write()
        End If
        Me.Close()
    End Sub

End Class
