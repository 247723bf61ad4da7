<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_SettingFolder
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドして、コンポーネント一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SettingFolder))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rdiUserSingle = New System.Windows.Forms.RadioButton
        Me.rdiUserMulti = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnDisplayFolder = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.pnlSettingMulti = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.btnNetworkFolderSelect = New System.Windows.Forms.Button
        Me.lblMultiUserFolder = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.pnlSettingSingle = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblPersonalFolder = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlSettingMulti.SuspendLayout()
        Me.pnlSettingSingle.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.rdiUserSingle)
        Me.Panel1.Controls.Add(Me.rdiUserMulti)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(912, 64)
        Me.Panel1.TabIndex = 0
        '
        'rdiUserSingle
        '
        Me.rdiUserSingle.AutoSize = True
        Me.rdiUserSingle.Checked = True
        Me.rdiUserSingle.Location = New System.Drawing.Point(248, 36)
        Me.rdiUserSingle.Name = "rdiUserSingle"
        Me.rdiUserSingle.Size = New System.Drawing.Size(177, 17)
        Me.rdiUserSingle.TabIndex = 2
        Me.rdiUserSingle.TabStop = True
        Me.rdiUserSingle.Text = "いいえ、一人で使用します。"
        Me.rdiUserSingle.UseVisualStyleBackColor = True
        '
        'rdiUserMulti
        '
        Me.rdiUserMulti.AutoSize = True
        Me.rdiUserMulti.Location = New System.Drawing.Point(16, 36)
        Me.rdiUserMulti.Name = "rdiUserMulti"
        Me.rdiUserMulti.Size = New System.Drawing.Size(216, 17)
        Me.rdiUserMulti.TabIndex = 1
        Me.rdiUserMulti.Text = "はい、複数ユーザーが使用します。"
        Me.rdiUserMulti.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(325, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ネットワーク等を利用して、複数ユーザーが使用しますか？"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.btnDisplayFolder)
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnOK)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 359)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(912, 48)
        Me.Panel2.TabIndex = 1
        '
        'btnDisplayFolder
        '
        Me.btnDisplayFolder.BackColor = System.Drawing.SystemColors.Control
        Me.btnDisplayFolder.Location = New System.Drawing.Point(8, 8)
        Me.btnDisplayFolder.Name = "btnDisplayFolder"
        Me.btnDisplayFolder.Size = New System.Drawing.Size(376, 32)
        Me.btnDisplayFolder.TabIndex = 2
        Me.btnDisplayFolder.Text = "手動でフォルダーを移動する （変更前・変更後のフォルダー表示）"
        Me.btnDisplayFolder.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Location = New System.Drawing.Point(816, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 32)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnOK.Location = New System.Drawing.Point(724, 8)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 32)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "ＯＫ"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'pnlSettingMulti
        '
        Me.pnlSettingMulti.Controls.Add(Me.Label4)
        Me.pnlSettingMulti.Controls.Add(Me.Label3)
        Me.pnlSettingMulti.Controls.Add(Me.Label7)
        Me.pnlSettingMulti.Controls.Add(Me.btnNetworkFolderSelect)
        Me.pnlSettingMulti.Controls.Add(Me.lblMultiUserFolder)
        Me.pnlSettingMulti.Controls.Add(Me.Label5)
        Me.pnlSettingMulti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSettingMulti.Location = New System.Drawing.Point(0, 64)
        Me.pnlSettingMulti.Name = "pnlSettingMulti"
        Me.pnlSettingMulti.Size = New System.Drawing.Size(912, 295)
        Me.pnlSettingMulti.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Moccasin
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 244)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(892, 40)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "すでにご使用中のフォルダーを変更する場合は、「変更後フォルダーを選択後」に、""手動でフォルダーを移動""する必要があ" & _
            "ります。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ただし、「一人で使用」から「複数ユーザー使用」に変更する場合は、""Master""フォルダー以外のフォルダー" & _
            "を「コピー」してください。"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 168)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(784, 65)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "※ E-Rezeptで使用するファイルを格納するため、複数ユーザー用の共通フォルダー内に以下のフォルダーが存在しない場合は自動作成します。" & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　・Rezept_Tenken" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　・Rezept_Seikyu" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　・Rez" & _
            "ept_Satei" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　・User"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(790, 78)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "※ E-Rezeptで使用するファイルを格納するため、管理者のE-Rezept 3 のフォルダー内に以下のフォルダーが存在しない場合は自動作成します。" & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　・Master" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　・Rezept_Tenken" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　・Rezept_Seikyu" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　" & _
            "・Rezept_Satei" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　・User"
        '
        'btnNetworkFolderSelect
        '
        Me.btnNetworkFolderSelect.BackColor = System.Drawing.SystemColors.Control
        Me.btnNetworkFolderSelect.Location = New System.Drawing.Point(844, 32)
        Me.btnNetworkFolderSelect.Name = "btnNetworkFolderSelect"
        Me.btnNetworkFolderSelect.Size = New System.Drawing.Size(60, 40)
        Me.btnNetworkFolderSelect.TabIndex = 6
        Me.btnNetworkFolderSelect.Text = "選択"
        Me.btnNetworkFolderSelect.UseVisualStyleBackColor = False
        '
        'lblMultiUserFolder
        '
        Me.lblMultiUserFolder.AutoEllipsis = True
        Me.lblMultiUserFolder.BackColor = System.Drawing.SystemColors.Window
        Me.lblMultiUserFolder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMultiUserFolder.Location = New System.Drawing.Point(12, 32)
        Me.lblMultiUserFolder.Name = "lblMultiUserFolder"
        Me.lblMultiUserFolder.Size = New System.Drawing.Size(828, 40)
        Me.lblMultiUserFolder.TabIndex = 5
        Me.lblMultiUserFolder.Text = "c:\E-Rezept3\"
        Me.lblMultiUserFolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(391, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "複数ユーザー用の（ネットワーク等）共通フォルダーを選択してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'pnlSettingSingle
        '
        Me.pnlSettingSingle.Controls.Add(Me.Label6)
        Me.pnlSettingSingle.Controls.Add(Me.lblPersonalFolder)
        Me.pnlSettingSingle.Controls.Add(Me.Label2)
        Me.pnlSettingSingle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSettingSingle.Location = New System.Drawing.Point(0, 64)
        Me.pnlSettingSingle.Name = "pnlSettingSingle"
        Me.pnlSettingSingle.Size = New System.Drawing.Size(912, 295)
        Me.pnlSettingSingle.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(790, 65)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "※ E-Rezeptで使用するファイルを格納するため、管理者のE-Rezept 3 のフォルダー内に以下のフォルダーが存在しない場合は自動作成します。" & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　・Master" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　・Rezept_Tenken" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　・Rezept_Seikyu" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　" & _
            "・Rezept_Satei"
        '
        'lblPersonalFolder
        '
        Me.lblPersonalFolder.AutoEllipsis = True
        Me.lblPersonalFolder.BackColor = System.Drawing.SystemColors.Window
        Me.lblPersonalFolder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPersonalFolder.Location = New System.Drawing.Point(12, 32)
        Me.lblPersonalFolder.Name = "lblPersonalFolder"
        Me.lblPersonalFolder.Size = New System.Drawing.Size(828, 40)
        Me.lblPersonalFolder.TabIndex = 2
        Me.lblPersonalFolder.Text = "c:\E-Rezept3\"
        Me.lblPersonalFolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(318, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "E-Rezeptを使用するフォルダーは以下のフォルダーです。"
        '
        'Form_SettingFolder
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(912, 407)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlSettingSingle)
        Me.Controls.Add(Me.pnlSettingMulti)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_SettingFolder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "フォルダー設定"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.pnlSettingMulti.ResumeLayout(False)
        Me.pnlSettingMulti.PerformLayout()
        Me.pnlSettingSingle.ResumeLayout(False)
        Me.pnlSettingSingle.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rdiUserSingle As System.Windows.Forms.RadioButton
    Friend WithEvents rdiUserMulti As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents pnlSettingMulti As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnNetworkFolderSelect As System.Windows.Forms.Button
    Friend WithEvents lblMultiUserFolder As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pnlSettingSingle As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblPersonalFolder As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnDisplayFolder As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
