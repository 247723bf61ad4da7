<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_SettingSinkuLimit
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SettingSinkuLimit))
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnClose = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chk1112 = New System.Windows.Forms.CheckBox
        Me.chk13 = New System.Windows.Forms.CheckBox
        Me.chk14 = New System.Windows.Forms.CheckBox
        Me.chk20 = New System.Windows.Forms.CheckBox
        Me.chk30 = New System.Windows.Forms.CheckBox
        Me.chk40 = New System.Windows.Forms.CheckBox
        Me.chk50 = New System.Windows.Forms.CheckBox
        Me.chk60 = New System.Windows.Forms.CheckBox
        Me.chk70 = New System.Windows.Forms.CheckBox
        Me.chk80 = New System.Windows.Forms.CheckBox
        Me.chk90 = New System.Windows.Forms.CheckBox
        Me.chk97 = New System.Windows.Forms.CheckBox
        Me.btnAllCheck = New System.Windows.Forms.Button
        Me.btnAllRelease = New System.Windows.Forms.Button
        Me.btnRezeptReDisp = New System.Windows.Forms.Button
        Me.chkTopMost = New System.Windows.Forms.CheckBox
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.btnClose)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 519)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(144, 50)
        Me.Panel2.TabIndex = 16
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Location = New System.Drawing.Point(8, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(128, 32)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "診療区分限定終了"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "（次の表示から適用）"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "表示する診区をチェック"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(144, 56)
        Me.Panel1.TabIndex = 0
        '
        'chk1112
        '
        Me.chk1112.AutoSize = True
        Me.chk1112.Location = New System.Drawing.Point(12, 68)
        Me.chk1112.Name = "chk1112"
        Me.chk1112.Size = New System.Drawing.Size(122, 17)
        Me.chk1112.TabIndex = 1
        Me.chk1112.Text = "11･12 初･再診料"
        Me.chk1112.UseVisualStyleBackColor = True
        '
        'chk13
        '
        Me.chk13.AutoSize = True
        Me.chk13.Location = New System.Drawing.Point(12, 96)
        Me.chk13.Name = "chk13"
        Me.chk13.Size = New System.Drawing.Size(109, 17)
        Me.chk13.TabIndex = 2
        Me.chk13.Text = "13 医学管理等"
        Me.chk13.UseVisualStyleBackColor = True
        '
        'chk14
        '
        Me.chk14.AutoSize = True
        Me.chk14.Location = New System.Drawing.Point(12, 124)
        Me.chk14.Name = "chk14"
        Me.chk14.Size = New System.Drawing.Size(96, 17)
        Me.chk14.TabIndex = 3
        Me.chk14.Text = "14 在宅医療"
        Me.chk14.UseVisualStyleBackColor = True
        '
        'chk20
        '
        Me.chk20.AutoSize = True
        Me.chk20.Location = New System.Drawing.Point(12, 152)
        Me.chk20.Name = "chk20"
        Me.chk20.Size = New System.Drawing.Size(70, 17)
        Me.chk20.TabIndex = 4
        Me.chk20.Text = "20 投薬"
        Me.chk20.UseVisualStyleBackColor = True
        '
        'chk30
        '
        Me.chk30.AutoSize = True
        Me.chk30.Location = New System.Drawing.Point(12, 180)
        Me.chk30.Name = "chk30"
        Me.chk30.Size = New System.Drawing.Size(70, 17)
        Me.chk30.TabIndex = 5
        Me.chk30.Text = "30 注射"
        Me.chk30.UseVisualStyleBackColor = True
        '
        'chk40
        '
        Me.chk40.AutoSize = True
        Me.chk40.Location = New System.Drawing.Point(12, 208)
        Me.chk40.Name = "chk40"
        Me.chk40.Size = New System.Drawing.Size(70, 17)
        Me.chk40.TabIndex = 6
        Me.chk40.Text = "40 処置"
        Me.chk40.UseVisualStyleBackColor = True
        '
        'chk50
        '
        Me.chk50.AutoSize = True
        Me.chk50.Location = New System.Drawing.Point(12, 236)
        Me.chk50.Name = "chk50"
        Me.chk50.Size = New System.Drawing.Size(102, 17)
        Me.chk50.TabIndex = 7
        Me.chk50.Text = "50 手術･麻酔"
        Me.chk50.UseVisualStyleBackColor = True
        '
        'chk60
        '
        Me.chk60.AutoSize = True
        Me.chk60.Location = New System.Drawing.Point(12, 264)
        Me.chk60.Name = "chk60"
        Me.chk60.Size = New System.Drawing.Size(70, 17)
        Me.chk60.TabIndex = 8
        Me.chk60.Text = "60 検査"
        Me.chk60.UseVisualStyleBackColor = True
        '
        'chk70
        '
        Me.chk70.AutoSize = True
        Me.chk70.Location = New System.Drawing.Point(12, 292)
        Me.chk70.Name = "chk70"
        Me.chk70.Size = New System.Drawing.Size(96, 17)
        Me.chk70.TabIndex = 9
        Me.chk70.Text = "70 画像診断"
        Me.chk70.UseVisualStyleBackColor = True
        '
        'chk80
        '
        Me.chk80.AutoSize = True
        Me.chk80.Location = New System.Drawing.Point(12, 320)
        Me.chk80.Name = "chk80"
        Me.chk80.Size = New System.Drawing.Size(78, 17)
        Me.chk80.TabIndex = 10
        Me.chk80.Text = "80 その他"
        Me.chk80.UseVisualStyleBackColor = True
        '
        'chk90
        '
        Me.chk90.AutoSize = True
        Me.chk90.Location = New System.Drawing.Point(12, 348)
        Me.chk90.Name = "chk90"
        Me.chk90.Size = New System.Drawing.Size(96, 17)
        Me.chk90.TabIndex = 11
        Me.chk90.Text = "90 入院料等"
        Me.chk90.UseVisualStyleBackColor = True
        '
        'chk97
        '
        Me.chk97.AutoSize = True
        Me.chk97.Location = New System.Drawing.Point(12, 376)
        Me.chk97.Name = "chk97"
        Me.chk97.Size = New System.Drawing.Size(103, 17)
        Me.chk97.TabIndex = 12
        Me.chk97.Text = "97 食事・生活"
        Me.chk97.UseVisualStyleBackColor = True
        '
        'btnAllCheck
        '
        Me.btnAllCheck.BackColor = System.Drawing.SystemColors.Control
        Me.btnAllCheck.Location = New System.Drawing.Point(12, 408)
        Me.btnAllCheck.Name = "btnAllCheck"
        Me.btnAllCheck.Size = New System.Drawing.Size(56, 32)
        Me.btnAllCheck.TabIndex = 13
        Me.btnAllCheck.Text = "全選択"
        Me.btnAllCheck.UseVisualStyleBackColor = False
        '
        'btnAllRelease
        '
        Me.btnAllRelease.BackColor = System.Drawing.SystemColors.Control
        Me.btnAllRelease.Location = New System.Drawing.Point(76, 408)
        Me.btnAllRelease.Name = "btnAllRelease"
        Me.btnAllRelease.Size = New System.Drawing.Size(56, 32)
        Me.btnAllRelease.TabIndex = 14
        Me.btnAllRelease.Text = "全解除"
        Me.btnAllRelease.UseVisualStyleBackColor = False
        '
        'btnRezeptReDisp
        '
        Me.btnRezeptReDisp.BackColor = System.Drawing.SystemColors.Control
        Me.btnRezeptReDisp.Location = New System.Drawing.Point(12, 448)
        Me.btnRezeptReDisp.Name = "btnRezeptReDisp"
        Me.btnRezeptReDisp.Size = New System.Drawing.Size(120, 32)
        Me.btnRezeptReDisp.TabIndex = 15
        Me.btnRezeptReDisp.Text = "レセプト再表示"
        Me.btnRezeptReDisp.UseVisualStyleBackColor = False
        '
        'chkTopMost
        '
        Me.chkTopMost.AutoSize = True
        Me.chkTopMost.Location = New System.Drawing.Point(12, 492)
        Me.chkTopMost.Name = "chkTopMost"
        Me.chkTopMost.Size = New System.Drawing.Size(124, 17)
        Me.chkTopMost.TabIndex = 17
        Me.chkTopMost.TabStop = False
        Me.chkTopMost.Text = "常に最前面に表示"
        Me.chkTopMost.UseVisualStyleBackColor = True
        '
        'Form_SettingSinkuLimit
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(144, 569)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkTopMost)
        Me.Controls.Add(Me.btnRezeptReDisp)
        Me.Controls.Add(Me.btnAllRelease)
        Me.Controls.Add(Me.btnAllCheck)
        Me.Controls.Add(Me.chk97)
        Me.Controls.Add(Me.chk90)
        Me.Controls.Add(Me.chk80)
        Me.Controls.Add(Me.chk70)
        Me.Controls.Add(Me.chk60)
        Me.Controls.Add(Me.chk50)
        Me.Controls.Add(Me.chk40)
        Me.Controls.Add(Me.chk30)
        Me.Controls.Add(Me.chk20)
        Me.Controls.Add(Me.chk14)
        Me.Controls.Add(Me.chk13)
        Me.Controls.Add(Me.chk1112)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_SettingSinkuLimit"
        Me.Text = "診療区分限定"
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chk1112 As System.Windows.Forms.CheckBox
    Friend WithEvents chk13 As System.Windows.Forms.CheckBox
    Friend WithEvents chk14 As System.Windows.Forms.CheckBox
    Friend WithEvents chk20 As System.Windows.Forms.CheckBox
    Friend WithEvents chk30 As System.Windows.Forms.CheckBox
    Friend WithEvents chk40 As System.Windows.Forms.CheckBox
    Friend WithEvents chk50 As System.Windows.Forms.CheckBox
    Friend WithEvents chk60 As System.Windows.Forms.CheckBox
    Friend WithEvents chk70 As System.Windows.Forms.CheckBox
    Friend WithEvents chk80 As System.Windows.Forms.CheckBox
    Friend WithEvents chk90 As System.Windows.Forms.CheckBox
    Friend WithEvents chk97 As System.Windows.Forms.CheckBox
    Friend WithEvents btnAllCheck As System.Windows.Forms.Button
    Friend WithEvents btnAllRelease As System.Windows.Forms.Button
    Friend WithEvents btnRezeptReDisp As System.Windows.Forms.Button
    Friend WithEvents chkTopMost As System.Windows.Forms.CheckBox
End Class
