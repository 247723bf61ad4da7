<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_SettingUserOption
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SettingUserOption))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.grpKarteSearchDefault = New System.Windows.Forms.GroupBox()
        Me.rdiKarteSearchDefaultBlank = New System.Windows.Forms.RadioButton()
        Me.rdiKarteSearchDefaultNowNo = New System.Windows.Forms.RadioButton()
        Me.rdiKarteSearchDefaultClipBoard = New System.Windows.Forms.RadioButton()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.grpKarteSearchDefault.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(944, 48)
        Me.Panel1.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(228, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ユーザーの個別オプションを設定します。"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnOK)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 553)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(944, 48)
        Me.Panel2.TabIndex = 5
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Location = New System.Drawing.Point(848, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 32)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnOK.Location = New System.Drawing.Point(756, 8)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 32)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "ＯＫ"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Location = New System.Drawing.Point(10, 58)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(924, 484)
        Me.TabControl1.TabIndex = 6
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.grpKarteSearchDefault)
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(916, 457)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "検索"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(916, 457)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "編集"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(4, 23)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(916, 457)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "リスト"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(916, 457)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "メッセージ"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Location = New System.Drawing.Point(4, 23)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(916, 457)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "スケジュール"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'grpKarteSearchDefault
        '
        Me.grpKarteSearchDefault.Controls.Add(Me.rdiKarteSearchDefaultClipBoard)
        Me.grpKarteSearchDefault.Controls.Add(Me.rdiKarteSearchDefaultNowNo)
        Me.grpKarteSearchDefault.Controls.Add(Me.rdiKarteSearchDefaultBlank)
        Me.grpKarteSearchDefault.Location = New System.Drawing.Point(12, 12)
        Me.grpKarteSearchDefault.Name = "grpKarteSearchDefault"
        Me.grpKarteSearchDefault.Size = New System.Drawing.Size(360, 44)
        Me.grpKarteSearchDefault.TabIndex = 0
        Me.grpKarteSearchDefault.TabStop = False
        Me.grpKarteSearchDefault.Text = " カルテ番号検索初期値 "
        '
        'rdiKarteSearchDefaultBlank
        '
        Me.rdiKarteSearchDefaultBlank.AutoSize = True
        Me.rdiKarteSearchDefaultBlank.Location = New System.Drawing.Point(12, 20)
        Me.rdiKarteSearchDefaultBlank.Name = "rdiKarteSearchDefaultBlank"
        Me.rdiKarteSearchDefaultBlank.Size = New System.Drawing.Size(51, 17)
        Me.rdiKarteSearchDefaultBlank.TabIndex = 0
        Me.rdiKarteSearchDefaultBlank.TabStop = True
        Me.rdiKarteSearchDefaultBlank.Text = "空白"
        Me.rdiKarteSearchDefaultBlank.UseVisualStyleBackColor = True
        '
        'rdiKarteSearchDefaultNowNo
        '
        Me.rdiKarteSearchDefaultNowNo.AutoSize = True
        Me.rdiKarteSearchDefaultNowNo.Location = New System.Drawing.Point(68, 20)
        Me.rdiKarteSearchDefaultNowNo.Name = "rdiKarteSearchDefaultNowNo"
        Me.rdiKarteSearchDefaultNowNo.Size = New System.Drawing.Size(138, 17)
        Me.rdiKarteSearchDefaultNowNo.TabIndex = 1
        Me.rdiKarteSearchDefaultNowNo.TabStop = True
        Me.rdiKarteSearchDefaultNowNo.Text = "表示中のカルテ番号"
        Me.rdiKarteSearchDefaultNowNo.UseVisualStyleBackColor = True
        '
        'rdiKarteSearchDefaultClipBoard
        '
        Me.rdiKarteSearchDefaultClipBoard.AutoSize = True
        Me.rdiKarteSearchDefaultClipBoard.Location = New System.Drawing.Point(212, 20)
        Me.rdiKarteSearchDefaultClipBoard.Name = "rdiKarteSearchDefaultClipBoard"
        Me.rdiKarteSearchDefaultClipBoard.Size = New System.Drawing.Size(138, 17)
        Me.rdiKarteSearchDefaultClipBoard.TabIndex = 2
        Me.rdiKarteSearchDefaultClipBoard.TabStop = True
        Me.rdiKarteSearchDefaultClipBoard.Text = "クリップボードの内容"
        Me.rdiKarteSearchDefaultClipBoard.UseVisualStyleBackColor = True
        '
        'Form_SettingUserOption
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(944, 601)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_SettingUserOption"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ユーザーオプション設定"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.grpKarteSearchDefault.ResumeLayout(False)
        Me.grpKarteSearchDefault.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents grpKarteSearchDefault As System.Windows.Forms.GroupBox
    Friend WithEvents rdiKarteSearchDefaultClipBoard As System.Windows.Forms.RadioButton
    Friend WithEvents rdiKarteSearchDefaultNowNo As System.Windows.Forms.RadioButton
    Friend WithEvents rdiKarteSearchDefaultBlank As System.Windows.Forms.RadioButton
End Class
