<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_SettingRiseki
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnDisp = New System.Windows.Forms.Button
        Me.lblMessage = New System.Windows.Forms.Label
        Me.txtMessage = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.rdiStrLeft = New System.Windows.Forms.RadioButton
        Me.rdiStrCenter = New System.Windows.Forms.RadioButton
        Me.rdiStrRight = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lsvTodaySchedule = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lsvRisekiTeikei = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.txtRisekiTeikeiStr = New System.Windows.Forms.TextBox
        Me.btnRisekiTeikeiDel = New System.Windows.Forms.Button
        Me.btnRisekiTeikeiDown = New System.Windows.Forms.Button
        Me.btnRisekiTeikeiUp = New System.Windows.Forms.Button
        Me.bntRisekiTeikeiAdd = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(890, 48)
        Me.Panel1.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(538, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "表示メッセージ入力欄に直接入力することもできます。何も入力しない場合は「離席中」と表示されます。"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(456, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "離席メッセージは、今日のスケジュール又は定型文から選択して表示することができます。"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnDisp)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 660)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(890, 41)
        Me.Panel2.TabIndex = 15
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(497, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "キャンセルすると、定型文の編集内容は破棄されます。登録する場合は、一度表示してください。"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Location = New System.Drawing.Point(796, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 32)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnDisp
        '
        Me.btnDisp.BackColor = System.Drawing.SystemColors.Control
        Me.btnDisp.Location = New System.Drawing.Point(708, 4)
        Me.btnDisp.Name = "btnDisp"
        Me.btnDisp.Size = New System.Drawing.Size(88, 32)
        Me.btnDisp.TabIndex = 1
        Me.btnDisp.Text = "表示する"
        Me.btnDisp.UseVisualStyleBackColor = False
        '
        'lblMessage
        '
        Me.lblMessage.BackColor = System.Drawing.Color.Ivory
        Me.lblMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMessage.Font = New System.Drawing.Font("MS UI Gothic", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMessage.Location = New System.Drawing.Point(8, 308)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(876, 344)
        Me.lblMessage.TabIndex = 14
        Me.lblMessage.Text = "システムプロジェクト委員会に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "出席中です" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "あ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "あ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "あ"
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMessage
        '
        Me.txtMessage.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtMessage.Location = New System.Drawing.Point(676, 72)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(208, 72)
        Me.txtMessage.TabIndex = 11
        Me.txtMessage.Text = "システムプロジェクト委員会にすば" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "出席中です" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "あ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "あ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "あ"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(680, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "表示メッセージ入力"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 292)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "実際の表示"
        '
        'rdiStrLeft
        '
        Me.rdiStrLeft.AutoSize = True
        Me.rdiStrLeft.Location = New System.Drawing.Point(12, 24)
        Me.rdiStrLeft.Name = "rdiStrLeft"
        Me.rdiStrLeft.Size = New System.Drawing.Size(62, 17)
        Me.rdiStrLeft.TabIndex = 0
        Me.rdiStrLeft.TabStop = True
        Me.rdiStrLeft.Text = "左寄せ"
        Me.rdiStrLeft.UseVisualStyleBackColor = True
        '
        'rdiStrCenter
        '
        Me.rdiStrCenter.AutoSize = True
        Me.rdiStrCenter.Location = New System.Drawing.Point(80, 24)
        Me.rdiStrCenter.Name = "rdiStrCenter"
        Me.rdiStrCenter.Size = New System.Drawing.Size(51, 17)
        Me.rdiStrCenter.TabIndex = 1
        Me.rdiStrCenter.TabStop = True
        Me.rdiStrCenter.Text = "中央"
        Me.rdiStrCenter.UseVisualStyleBackColor = True
        '
        'rdiStrRight
        '
        Me.rdiStrRight.AutoSize = True
        Me.rdiStrRight.Location = New System.Drawing.Point(136, 24)
        Me.rdiStrRight.Name = "rdiStrRight"
        Me.rdiStrRight.Size = New System.Drawing.Size(62, 17)
        Me.rdiStrRight.TabIndex = 2
        Me.rdiStrRight.TabStop = True
        Me.rdiStrRight.Text = "右寄せ"
        Me.rdiStrRight.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdiStrLeft)
        Me.GroupBox1.Controls.Add(Me.rdiStrRight)
        Me.GroupBox1.Controls.Add(Me.rdiStrCenter)
        Me.GroupBox1.Location = New System.Drawing.Point(676, 156)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(208, 52)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "　文字位置　"
        '
        'lsvTodaySchedule
        '
        Me.lsvTodaySchedule.BackColor = System.Drawing.Color.White
        Me.lsvTodaySchedule.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lsvTodaySchedule.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvTodaySchedule.FullRowSelect = True
        Me.lsvTodaySchedule.GridLines = True
        Me.lsvTodaySchedule.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lsvTodaySchedule.HideSelection = False
        Me.lsvTodaySchedule.Location = New System.Drawing.Point(8, 72)
        Me.lsvTodaySchedule.MultiSelect = False
        Me.lsvTodaySchedule.Name = "lsvTodaySchedule"
        Me.lsvTodaySchedule.Size = New System.Drawing.Size(320, 212)
        Me.lsvTodaySchedule.TabIndex = 2
        Me.lsvTodaySchedule.UseCompatibleStateImageBehavior = False
        Me.lsvTodaySchedule.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "時刻"
        Me.ColumnHeader1.Width = 48
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "内容"
        Me.ColumnHeader2.Width = 248
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "今日のスケジュール"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(344, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "定型文"
        '
        'lsvRisekiTeikei
        '
        Me.lsvRisekiTeikei.BackColor = System.Drawing.Color.White
        Me.lsvRisekiTeikei.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3})
        Me.lsvRisekiTeikei.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvRisekiTeikei.FullRowSelect = True
        Me.lsvRisekiTeikei.GridLines = True
        Me.lsvRisekiTeikei.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lsvRisekiTeikei.HideSelection = False
        Me.lsvRisekiTeikei.Location = New System.Drawing.Point(340, 72)
        Me.lsvRisekiTeikei.MultiSelect = False
        Me.lsvRisekiTeikei.Name = "lsvRisekiTeikei"
        Me.lsvRisekiTeikei.Size = New System.Drawing.Size(320, 190)
        Me.lsvRisekiTeikei.TabIndex = 4
        Me.lsvRisekiTeikei.UseCompatibleStateImageBehavior = False
        Me.lsvRisekiTeikei.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "内容"
        Me.ColumnHeader3.Width = 296
        '
        'txtRisekiTeikeiStr
        '
        Me.txtRisekiTeikeiStr.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtRisekiTeikeiStr.Location = New System.Drawing.Point(340, 264)
        Me.txtRisekiTeikeiStr.Name = "txtRisekiTeikeiStr"
        Me.txtRisekiTeikeiStr.Size = New System.Drawing.Size(174, 20)
        Me.txtRisekiTeikeiStr.TabIndex = 5
        '
        'btnRisekiTeikeiDel
        '
        Me.btnRisekiTeikeiDel.BackColor = System.Drawing.SystemColors.Control
        Me.btnRisekiTeikeiDel.Location = New System.Drawing.Point(564, 262)
        Me.btnRisekiTeikeiDel.Name = "btnRisekiTeikeiDel"
        Me.btnRisekiTeikeiDel.Size = New System.Drawing.Size(48, 24)
        Me.btnRisekiTeikeiDel.TabIndex = 7
        Me.btnRisekiTeikeiDel.TabStop = False
        Me.btnRisekiTeikeiDel.Text = "削除"
        Me.btnRisekiTeikeiDel.UseVisualStyleBackColor = False
        '
        'btnRisekiTeikeiDown
        '
        Me.btnRisekiTeikeiDown.BackColor = System.Drawing.SystemColors.Control
        Me.btnRisekiTeikeiDown.Location = New System.Drawing.Point(636, 262)
        Me.btnRisekiTeikeiDown.Name = "btnRisekiTeikeiDown"
        Me.btnRisekiTeikeiDown.Size = New System.Drawing.Size(24, 24)
        Me.btnRisekiTeikeiDown.TabIndex = 9
        Me.btnRisekiTeikeiDown.TabStop = False
        Me.btnRisekiTeikeiDown.Text = "↓"
        Me.btnRisekiTeikeiDown.UseVisualStyleBackColor = False
        '
        'btnRisekiTeikeiUp
        '
        Me.btnRisekiTeikeiUp.BackColor = System.Drawing.SystemColors.Control
        Me.btnRisekiTeikeiUp.Location = New System.Drawing.Point(612, 262)
        Me.btnRisekiTeikeiUp.Name = "btnRisekiTeikeiUp"
        Me.btnRisekiTeikeiUp.Size = New System.Drawing.Size(24, 24)
        Me.btnRisekiTeikeiUp.TabIndex = 8
        Me.btnRisekiTeikeiUp.TabStop = False
        Me.btnRisekiTeikeiUp.Text = "↑"
        Me.btnRisekiTeikeiUp.UseVisualStyleBackColor = False
        '
        'bntRisekiTeikeiAdd
        '
        Me.bntRisekiTeikeiAdd.BackColor = System.Drawing.SystemColors.Control
        Me.bntRisekiTeikeiAdd.Location = New System.Drawing.Point(516, 262)
        Me.bntRisekiTeikeiAdd.Name = "bntRisekiTeikeiAdd"
        Me.bntRisekiTeikeiAdd.Size = New System.Drawing.Size(48, 24)
        Me.bntRisekiTeikeiAdd.TabIndex = 6
        Me.bntRisekiTeikeiAdd.TabStop = False
        Me.bntRisekiTeikeiAdd.Text = "追加"
        Me.bntRisekiTeikeiAdd.UseVisualStyleBackColor = False
        '
        'Form_SettingRiseki
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(890, 701)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnRisekiTeikeiDel)
        Me.Controls.Add(Me.btnRisekiTeikeiDown)
        Me.Controls.Add(Me.btnRisekiTeikeiUp)
        Me.Controls.Add(Me.bntRisekiTeikeiAdd)
        Me.Controls.Add(Me.txtRisekiTeikeiStr)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lsvRisekiTeikei)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lsvTodaySchedule)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "Form_SettingRiseki"
        Me.Text = "離席メッセージ設定"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnDisp As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rdiStrLeft As System.Windows.Forms.RadioButton
    Friend WithEvents rdiStrCenter As System.Windows.Forms.RadioButton
    Friend WithEvents rdiStrRight As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lsvTodaySchedule As System.Windows.Forms.ListView
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lsvRisekiTeikei As System.Windows.Forms.ListView
    Friend WithEvents txtRisekiTeikeiStr As System.Windows.Forms.TextBox
    Friend WithEvents btnRisekiTeikeiDel As System.Windows.Forms.Button
    Friend WithEvents btnRisekiTeikeiDown As System.Windows.Forms.Button
    Friend WithEvents btnRisekiTeikeiUp As System.Windows.Forms.Button
    Friend WithEvents bntRisekiTeikeiAdd As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
End Class
