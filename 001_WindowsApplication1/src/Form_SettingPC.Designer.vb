<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_SettingPC
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SettingPC))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.rdiOtherPC = New System.Windows.Forms.RadioButton
        Me.rdiAdminPC = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnNetworkFolderSelect = New System.Windows.Forms.Button
        Me.lblMultiUserFolder = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(642, 36)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(250, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "E-Rezept 3 を使用するための準備をします。"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnOK)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 313)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(642, 48)
        Me.Panel2.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(315, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "※ 右の 「キャンセル」 ボタンをクリックすると終了します。"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(12, 8)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(277, 13)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "※ 右の 「ＯＫ」 ボタンをクリックすると決定します。"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Location = New System.Drawing.Point(544, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 32)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnOK.Location = New System.Drawing.Point(452, 8)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 32)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "ＯＫ"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Moccasin
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(536, 18)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Step.1　初めに、このPCを管理者用にするか、その他のユーザー用にするかを決めます。"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdiOtherPC
        '
        Me.rdiOtherPC.AutoSize = True
        Me.rdiOtherPC.Location = New System.Drawing.Point(232, 76)
        Me.rdiOtherPC.Name = "rdiOtherPC"
        Me.rdiOtherPC.Size = New System.Drawing.Size(254, 17)
        Me.rdiOtherPC.TabIndex = 3
        Me.rdiOtherPC.TabStop = True
        Me.rdiOtherPC.Text = "このPCを 「その他のユーザー用」 にする。"
        Me.rdiOtherPC.UseVisualStyleBackColor = True
        '
        'rdiAdminPC
        '
        Me.rdiAdminPC.AutoSize = True
        Me.rdiAdminPC.Location = New System.Drawing.Point(20, 76)
        Me.rdiAdminPC.Name = "rdiAdminPC"
        Me.rdiAdminPC.Size = New System.Drawing.Size(193, 17)
        Me.rdiAdminPC.TabIndex = 2
        Me.rdiAdminPC.TabStop = True
        Me.rdiAdminPC.Text = "このPCを 「管理者用」 にする。"
        Me.rdiAdminPC.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.LightGray
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(20, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 76)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "説明"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(63, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(569, 76)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = resources.GetString("Label4.Text")
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Moccasin
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 212)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(620, 18)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Step.2　「その他のユーザー用」 に設定する場合は、複数ユーザーで利用するフォルダーを指定します。"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnNetworkFolderSelect
        '
        Me.btnNetworkFolderSelect.BackColor = System.Drawing.SystemColors.Control
        Me.btnNetworkFolderSelect.Location = New System.Drawing.Point(572, 240)
        Me.btnNetworkFolderSelect.Name = "btnNetworkFolderSelect"
        Me.btnNetworkFolderSelect.Size = New System.Drawing.Size(60, 64)
        Me.btnNetworkFolderSelect.TabIndex = 9
        Me.btnNetworkFolderSelect.Text = "選択"
        Me.btnNetworkFolderSelect.UseVisualStyleBackColor = False
        '
        'lblMultiUserFolder
        '
        Me.lblMultiUserFolder.AutoEllipsis = True
        Me.lblMultiUserFolder.BackColor = System.Drawing.SystemColors.Window
        Me.lblMultiUserFolder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMultiUserFolder.Location = New System.Drawing.Point(20, 240)
        Me.lblMultiUserFolder.Name = "lblMultiUserFolder"
        Me.lblMultiUserFolder.Size = New System.Drawing.Size(548, 64)
        Me.lblMultiUserFolder.TabIndex = 8
        Me.lblMultiUserFolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(20, 188)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(601, 12)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "※ 設定を間違った場合は、E-Rezept3フォルダ内に作成される 「Setup.ini」 ファイルを削除してから再起動してください。"
        '
        'Form_SettingPC
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(642, 361)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnNetworkFolderSelect)
        Me.Controls.Add(Me.lblMultiUserFolder)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.rdiOtherPC)
        Me.Controls.Add(Me.rdiAdminPC)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_SettingPC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "E-Rezept3 開始準備"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents rdiOtherPC As System.Windows.Forms.RadioButton
    Friend WithEvents rdiAdminPC As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnNetworkFolderSelect As System.Windows.Forms.Button
    Friend WithEvents lblMultiUserFolder As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
End Class
