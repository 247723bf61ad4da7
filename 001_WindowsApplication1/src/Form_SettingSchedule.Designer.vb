<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_SettingSchedule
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SettingSchedule))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblHeader2 = New System.Windows.Forms.Label
        Me.lblHeader1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.lsvScheduleList = New System.Windows.Forms.ListView
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.lblRezeptListTitle = New System.Windows.Forms.Label
        Me.btnBackYear = New System.Windows.Forms.Button
        Me.btnBackMonth = New System.Windows.Forms.Button
        Me.lblNenGetu = New System.Windows.Forms.Label
        Me.btnNextMonth = New System.Windows.Forms.Button
        Me.btnNextYear = New System.Windows.Forms.Button
        Me.btnNewSchedule = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.DateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtSchedule = New System.Windows.Forms.TextBox
        Me.txtScheduleContents = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.nudNotifyDay = New System.Windows.Forms.NumericUpDown
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnScheduleUpdate = New System.Windows.Forms.Button
        Me.btnScheduleNewRegist = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.btnScheduleDelete = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.nudNotifyDay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.lblHeader2)
        Me.Panel1.Controls.Add(Me.lblHeader1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1008, 56)
        Me.Panel1.TabIndex = 0
        '
        'lblHeader2
        '
        Me.lblHeader2.AutoSize = True
        Me.lblHeader2.Location = New System.Drawing.Point(12, 32)
        Me.lblHeader2.Name = "lblHeader2"
        Me.lblHeader2.Size = New System.Drawing.Size(468, 13)
        Me.lblHeader2.TabIndex = 1
        Me.lblHeader2.Text = "レセプト点検スケジュールを設定すると全ユーザーに自動で予定等をお知らせします。"
        '
        'lblHeader1
        '
        Me.lblHeader1.AutoSize = True
        Me.lblHeader1.Location = New System.Drawing.Point(12, 12)
        Me.lblHeader1.Name = "lblHeader1"
        Me.lblHeader1.Size = New System.Drawing.Size(259, 13)
        Me.lblHeader1.TabIndex = 0
        Me.lblHeader1.Text = "全ユーザー共通のスケジュールを設定します。"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.Label27)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnOK)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 653)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1008, 48)
        Me.Panel2.TabIndex = 32
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(12, 28)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(463, 13)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "※ 「キャンセル」 すると、今回の新規登録または変更内容は、すべて破棄されます。"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(12, 8)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(351, 13)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "※ 右の 「ＯＫ」 ボタンをクリックするとシステムに反映されます。"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Location = New System.Drawing.Point(912, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 32)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnOK.Location = New System.Drawing.Point(820, 8)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 32)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "ＯＫ"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'lsvScheduleList
        '
        Me.lsvScheduleList.BackColor = System.Drawing.Color.White
        Me.lsvScheduleList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader7, Me.ColumnHeader2, Me.ColumnHeader1})
        Me.lsvScheduleList.FullRowSelect = True
        Me.lsvScheduleList.GridLines = True
        Me.lsvScheduleList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvScheduleList.HideSelection = False
        Me.lsvScheduleList.Location = New System.Drawing.Point(8, 92)
        Me.lsvScheduleList.MultiSelect = False
        Me.lsvScheduleList.Name = "lsvScheduleList"
        Me.lsvScheduleList.Size = New System.Drawing.Size(512, 556)
        Me.lsvScheduleList.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lsvScheduleList.TabIndex = 7
        Me.lsvScheduleList.UseCompatibleStateImageBehavior = False
        Me.lsvScheduleList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "年月日時"
        Me.ColumnHeader5.Width = 0
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "日"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 28
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "曜"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 28
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "予定時刻"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 64
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "予定"
        Me.ColumnHeader2.Width = 328
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "通知"
        Me.ColumnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader1.Width = 40
        '
        'lblRezeptListTitle
        '
        Me.lblRezeptListTitle.AutoSize = True
        Me.lblRezeptListTitle.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRezeptListTitle.Location = New System.Drawing.Point(12, 72)
        Me.lblRezeptListTitle.Name = "lblRezeptListTitle"
        Me.lblRezeptListTitle.Size = New System.Drawing.Size(95, 16)
        Me.lblRezeptListTitle.TabIndex = 1
        Me.lblRezeptListTitle.Text = "スケジュール"
        '
        'btnBackYear
        '
        Me.btnBackYear.Location = New System.Drawing.Point(284, 64)
        Me.btnBackYear.Name = "btnBackYear"
        Me.btnBackYear.Size = New System.Drawing.Size(32, 28)
        Me.btnBackYear.TabIndex = 2
        Me.btnBackYear.TabStop = False
        Me.btnBackYear.Text = "<<"
        Me.btnBackYear.UseVisualStyleBackColor = True
        '
        'btnBackMonth
        '
        Me.btnBackMonth.Location = New System.Drawing.Point(316, 64)
        Me.btnBackMonth.Name = "btnBackMonth"
        Me.btnBackMonth.Size = New System.Drawing.Size(32, 28)
        Me.btnBackMonth.TabIndex = 3
        Me.btnBackMonth.TabStop = False
        Me.btnBackMonth.Text = "<"
        Me.btnBackMonth.UseVisualStyleBackColor = True
        '
        'lblNenGetu
        '
        Me.lblNenGetu.BackColor = System.Drawing.Color.White
        Me.lblNenGetu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNenGetu.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNenGetu.Location = New System.Drawing.Point(348, 64)
        Me.lblNenGetu.Name = "lblNenGetu"
        Me.lblNenGetu.Size = New System.Drawing.Size(108, 27)
        Me.lblNenGetu.TabIndex = 4
        Me.lblNenGetu.Text = "2017/04"
        Me.lblNenGetu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnNextMonth
        '
        Me.btnNextMonth.Location = New System.Drawing.Point(456, 64)
        Me.btnNextMonth.Name = "btnNextMonth"
        Me.btnNextMonth.Size = New System.Drawing.Size(32, 28)
        Me.btnNextMonth.TabIndex = 5
        Me.btnNextMonth.TabStop = False
        Me.btnNextMonth.Text = ">"
        Me.btnNextMonth.UseVisualStyleBackColor = True
        '
        'btnNextYear
        '
        Me.btnNextYear.Location = New System.Drawing.Point(488, 64)
        Me.btnNextYear.Name = "btnNextYear"
        Me.btnNextYear.Size = New System.Drawing.Size(32, 28)
        Me.btnNextYear.TabIndex = 6
        Me.btnNextYear.TabStop = False
        Me.btnNextYear.Text = ">>"
        Me.btnNextYear.UseVisualStyleBackColor = True
        '
        'btnNewSchedule
        '
        Me.btnNewSchedule.BackColor = System.Drawing.SystemColors.Control
        Me.btnNewSchedule.Location = New System.Drawing.Point(916, 84)
        Me.btnNewSchedule.Name = "btnNewSchedule"
        Me.btnNewSchedule.Size = New System.Drawing.Size(84, 40)
        Me.btnNewSchedule.TabIndex = 10
        Me.btnNewSchedule.Text = "新規作成"
        Me.btnNewSchedule.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(532, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(384, 30)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "新規に予定を登録する場合は「新規作成」をクリックしてください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "登録済みの予定を変更するには、左のスケジュールから選択します。"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Moccasin
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(532, 68)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(372, 18)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Step.1　予定の新規登録または登録内容の変更を行います。"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Location = New System.Drawing.Point(532, 132)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(468, 4)
        Me.Panel3.TabIndex = 11
        '
        'DateTimePicker
        '
        Me.DateTimePicker.CalendarFont = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DateTimePicker.CustomFormat = "yyyy年MM月dd日 (ddd) HH時mm分"
        Me.DateTimePicker.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DateTimePicker.Location = New System.Drawing.Point(532, 188)
        Me.DateTimePicker.MaxDate = New Date(2029, 12, 31, 0, 0, 0, 0)
        Me.DateTimePicker.MinDate = New Date(2012, 4, 1, 0, 0, 0, 0)
        Me.DateTimePicker.Name = "DateTimePicker"
        Me.DateTimePicker.Size = New System.Drawing.Size(256, 23)
        Me.DateTimePicker.TabIndex = 14
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Moccasin
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(532, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(416, 18)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Step.2　予定の年月日時、予定、コメント、通知日数等を指定します。"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(532, 172)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "予定年月日時"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(532, 220)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(33, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "予定"
        '
        'txtSchedule
        '
        Me.txtSchedule.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSchedule.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtSchedule.Location = New System.Drawing.Point(532, 236)
        Me.txtSchedule.Name = "txtSchedule"
        Me.txtSchedule.Size = New System.Drawing.Size(464, 23)
        Me.txtSchedule.TabIndex = 16
        Me.txtSchedule.Text = "診療材料等検討委員会"
        '
        'txtScheduleContents
        '
        Me.txtScheduleContents.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtScheduleContents.Location = New System.Drawing.Point(532, 280)
        Me.txtScheduleContents.Multiline = True
        Me.txtScheduleContents.Name = "txtScheduleContents"
        Me.txtScheduleContents.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtScheduleContents.Size = New System.Drawing.Size(468, 112)
        Me.txtScheduleContents.TabIndex = 18
        Me.txtScheduleContents.Text = resources.GetString("txtScheduleContents.Text")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(532, 264)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "コメント"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(532, 400)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(33, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "通知"
        '
        'nudNotifyDay
        '
        Me.nudNotifyDay.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nudNotifyDay.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nudNotifyDay.Location = New System.Drawing.Point(532, 416)
        Me.nudNotifyDay.Name = "nudNotifyDay"
        Me.nudNotifyDay.Size = New System.Drawing.Size(52, 23)
        Me.nudNotifyDay.TabIndex = 20
        Me.nudNotifyDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudNotifyDay.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(588, 424)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(201, 13)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "日前から E-Rezept3 起動時に通知"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Location = New System.Drawing.Point(532, 480)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(468, 4)
        Me.Panel4.TabIndex = 23
        '
        'btnScheduleUpdate
        '
        Me.btnScheduleUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnScheduleUpdate.Location = New System.Drawing.Point(904, 516)
        Me.btnScheduleUpdate.Name = "btnScheduleUpdate"
        Me.btnScheduleUpdate.Size = New System.Drawing.Size(96, 32)
        Me.btnScheduleUpdate.TabIndex = 27
        Me.btnScheduleUpdate.Text = "登録内容変更"
        Me.btnScheduleUpdate.UseVisualStyleBackColor = False
        '
        'btnScheduleNewRegist
        '
        Me.btnScheduleNewRegist.BackColor = System.Drawing.SystemColors.Control
        Me.btnScheduleNewRegist.Location = New System.Drawing.Point(804, 516)
        Me.btnScheduleNewRegist.Name = "btnScheduleNewRegist"
        Me.btnScheduleNewRegist.Size = New System.Drawing.Size(96, 32)
        Me.btnScheduleNewRegist.TabIndex = 26
        Me.btnScheduleNewRegist.Text = "新規登録"
        Me.btnScheduleNewRegist.UseVisualStyleBackColor = False
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(532, 520)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(268, 28)
        Me.Label23.TabIndex = 25
        Me.Label23.Text = "登録内容がよければ、「新規登録」 または 「登録内容変更」 ボタンをクリックします。"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Moccasin
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(532, 492)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(300, 18)
        Me.Label22.TabIndex = 24
        Me.Label22.Text = "Step.4　新規登録または変更内容を変更します。"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Location = New System.Drawing.Point(532, 556)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(468, 4)
        Me.Panel5.TabIndex = 28
        '
        'btnScheduleDelete
        '
        Me.btnScheduleDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnScheduleDelete.Location = New System.Drawing.Point(532, 616)
        Me.btnScheduleDelete.Name = "btnScheduleDelete"
        Me.btnScheduleDelete.Size = New System.Drawing.Size(64, 32)
        Me.btnScheduleDelete.TabIndex = 31
        Me.btnScheduleDelete.Text = "削除"
        Me.btnScheduleDelete.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(532, 596)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(340, 16)
        Me.Label20.TabIndex = 30
        Me.Label20.Text = "左のスケジュールから選択し、「削除」ボタンをクリックします。"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.PowderBlue
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(532, 568)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(128, 18)
        Me.Label21.TabIndex = 29
        Me.Label21.Text = "【 予定を削除する 】"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(536, 448)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(408, 24)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "（当日のみの場合は０日を指定してください。）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（スケジュールが追加・変更された場合も、通知期間内の予定は通知されます。）"
        '
        'Form_SettingSchedule
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1008, 701)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.btnScheduleDelete)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.btnScheduleUpdate)
        Me.Controls.Add(Me.btnScheduleNewRegist)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.nudNotifyDay)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtScheduleContents)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtSchedule)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.DateTimePicker)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.btnNewSchedule)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btnNextYear)
        Me.Controls.Add(Me.btnNextMonth)
        Me.Controls.Add(Me.lblNenGetu)
        Me.Controls.Add(Me.btnBackMonth)
        Me.Controls.Add(Me.btnBackYear)
        Me.Controls.Add(Me.lsvScheduleList)
        Me.Controls.Add(Me.lblRezeptListTitle)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_SettingSchedule"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "共通スケジュール設定"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.nudNotifyDay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblHeader2 As System.Windows.Forms.Label
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lsvScheduleList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblRezeptListTitle As System.Windows.Forms.Label
    Friend WithEvents btnBackYear As System.Windows.Forms.Button
    Friend WithEvents btnBackMonth As System.Windows.Forms.Button
    Friend WithEvents lblNenGetu As System.Windows.Forms.Label
    Friend WithEvents btnNextMonth As System.Windows.Forms.Button
    Friend WithEvents btnNextYear As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnNewSchedule As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents DateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtSchedule As System.Windows.Forms.TextBox
    Friend WithEvents txtScheduleContents As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents nudNotifyDay As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnScheduleUpdate As System.Windows.Forms.Button
    Friend WithEvents btnScheduleNewRegist As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnScheduleDelete As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
End Class
