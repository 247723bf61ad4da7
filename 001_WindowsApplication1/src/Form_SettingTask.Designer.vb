<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_SettingTask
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SettingTask))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.lblHeader2 = New System.Windows.Forms.Label()
        Me.lblHeader1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.lblRezeptListTitle = New System.Windows.Forms.Label()
        Me.rdiTaskUnfinished = New System.Windows.Forms.RadioButton()
        Me.rdiTaskFinished = New System.Windows.Forms.RadioButton()
        Me.rdiTaskMonthly = New System.Windows.Forms.RadioButton()
        Me.lsvTaskList = New System.Windows.Forms.ListView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtTaskMonthly = New System.Windows.Forms.TextBox()
        Me.btnTaskMonthlyUpdate = New System.Windows.Forms.Button()
        Me.btnTaskMonthlyUp = New System.Windows.Forms.Button()
        Me.btnTaskMonthlyDown = New System.Windows.Forms.Button()
        Me.btnTaskUnfinished = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnTaskUpdate = New System.Windows.Forms.Button()
        Me.btnTaskNewRegist = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtTask = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dtpKigenDate = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnNewTask = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdiPriority2 = New System.Windows.Forms.RadioButton()
        Me.rdiPriority1 = New System.Windows.Forms.RadioButton()
        Me.rdiPriority0 = New System.Windows.Forms.RadioButton()
        Me.btnTaskMonthlyDelete = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpFinishedDate = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnTaskFinished = New System.Windows.Forms.Button()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnTaskDelete = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnNextMonth = New System.Windows.Forms.Button()
        Me.lblNenGetu = New System.Windows.Forms.Label()
        Me.btnBackMonth = New System.Windows.Forms.Button()
        Me.pnlTaskMonthlyNenGetu = New System.Windows.Forms.Panel()
        Me.btnNowNenGetu = New System.Windows.Forms.Button()
        Me.btnTaskMonthlyAdd = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnlTaskMonthlyNenGetu.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.Panel9)
        Me.Panel1.Controls.Add(Me.lblHeader2)
        Me.Panel1.Controls.Add(Me.lblHeader1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1008, 56)
        Me.Panel1.TabIndex = 0
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Pink
        Me.Panel9.Location = New System.Drawing.Point(564, 10)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(36, 16)
        Me.Panel9.TabIndex = 2
        '
        'lblHeader2
        '
        Me.lblHeader2.AutoSize = True
        Me.lblHeader2.Location = New System.Drawing.Point(12, 32)
        Me.lblHeader2.Name = "lblHeader2"
        Me.lblHeader2.Size = New System.Drawing.Size(362, 13)
        Me.lblHeader2.TabIndex = 1
        Me.lblHeader2.Text = "未完了のタスクはスケジュールと一緒に確認することができます。"
        '
        'lblHeader1
        '
        Me.lblHeader1.AutoSize = True
        Me.lblHeader1.Location = New System.Drawing.Point(12, 12)
        Me.lblHeader1.Name = "lblHeader1"
        Me.lblHeader1.Size = New System.Drawing.Size(900, 13)
        Me.lblHeader1.TabIndex = 0
        Me.lblHeader1.Text = "タスクを設定します。毎月やることを登録しておくと、忘れ防止に役立ちます。毎月やることの背景色が　　　　　は、指定年月ですでに期" & _
    "限が設定されているものです。"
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
        Me.Panel2.TabIndex = 43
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
        'lblRezeptListTitle
        '
        Me.lblRezeptListTitle.AutoSize = True
        Me.lblRezeptListTitle.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRezeptListTitle.Location = New System.Drawing.Point(12, 68)
        Me.lblRezeptListTitle.Name = "lblRezeptListTitle"
        Me.lblRezeptListTitle.Size = New System.Drawing.Size(83, 16)
        Me.lblRezeptListTitle.TabIndex = 1
        Me.lblRezeptListTitle.Text = "タスクリスト"
        '
        'rdiTaskUnfinished
        '
        Me.rdiTaskUnfinished.AutoSize = True
        Me.rdiTaskUnfinished.Location = New System.Drawing.Point(104, 68)
        Me.rdiTaskUnfinished.Name = "rdiTaskUnfinished"
        Me.rdiTaskUnfinished.Size = New System.Drawing.Size(64, 17)
        Me.rdiTaskUnfinished.TabIndex = 2
        Me.rdiTaskUnfinished.TabStop = True
        Me.rdiTaskUnfinished.Text = "未完了"
        Me.rdiTaskUnfinished.UseVisualStyleBackColor = True
        '
        'rdiTaskFinished
        '
        Me.rdiTaskFinished.AutoSize = True
        Me.rdiTaskFinished.Location = New System.Drawing.Point(172, 68)
        Me.rdiTaskFinished.Name = "rdiTaskFinished"
        Me.rdiTaskFinished.Size = New System.Drawing.Size(51, 17)
        Me.rdiTaskFinished.TabIndex = 3
        Me.rdiTaskFinished.TabStop = True
        Me.rdiTaskFinished.Text = "完了"
        Me.rdiTaskFinished.UseVisualStyleBackColor = True
        '
        'rdiTaskMonthly
        '
        Me.rdiTaskMonthly.AutoSize = True
        Me.rdiTaskMonthly.Location = New System.Drawing.Point(228, 68)
        Me.rdiTaskMonthly.Name = "rdiTaskMonthly"
        Me.rdiTaskMonthly.Size = New System.Drawing.Size(95, 17)
        Me.rdiTaskMonthly.TabIndex = 4
        Me.rdiTaskMonthly.TabStop = True
        Me.rdiTaskMonthly.Text = "毎月やること"
        Me.rdiTaskMonthly.UseVisualStyleBackColor = True
        '
        'lsvTaskList
        '
        Me.lsvTaskList.BackColor = System.Drawing.Color.White
        Me.lsvTaskList.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvTaskList.FullRowSelect = True
        Me.lsvTaskList.GridLines = True
        Me.lsvTaskList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvTaskList.HideSelection = False
        Me.lsvTaskList.Location = New System.Drawing.Point(8, 89)
        Me.lsvTaskList.MultiSelect = False
        Me.lsvTaskList.Name = "lsvTaskList"
        Me.lsvTaskList.Size = New System.Drawing.Size(512, 532)
        Me.lsvTaskList.TabIndex = 5
        Me.lsvTaskList.UseCompatibleStateImageBehavior = False
        Me.lsvTaskList.View = System.Windows.Forms.View.Details
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 628)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "毎月やること"
        '
        'txtTaskMonthly
        '
        Me.txtTaskMonthly.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtTaskMonthly.Location = New System.Drawing.Point(92, 624)
        Me.txtTaskMonthly.Name = "txtTaskMonthly"
        Me.txtTaskMonthly.Size = New System.Drawing.Size(284, 20)
        Me.txtTaskMonthly.TabIndex = 7
        Me.txtTaskMonthly.TabStop = False
        '
        'btnTaskMonthlyUpdate
        '
        Me.btnTaskMonthlyUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnTaskMonthlyUpdate.Location = New System.Drawing.Point(376, 622)
        Me.btnTaskMonthlyUpdate.Name = "btnTaskMonthlyUpdate"
        Me.btnTaskMonthlyUpdate.Size = New System.Drawing.Size(48, 24)
        Me.btnTaskMonthlyUpdate.TabIndex = 8
        Me.btnTaskMonthlyUpdate.TabStop = False
        Me.btnTaskMonthlyUpdate.Text = "追加"
        Me.btnTaskMonthlyUpdate.UseVisualStyleBackColor = False
        '
        'btnTaskMonthlyUp
        '
        Me.btnTaskMonthlyUp.BackColor = System.Drawing.SystemColors.Control
        Me.btnTaskMonthlyUp.Location = New System.Drawing.Point(472, 622)
        Me.btnTaskMonthlyUp.Name = "btnTaskMonthlyUp"
        Me.btnTaskMonthlyUp.Size = New System.Drawing.Size(24, 24)
        Me.btnTaskMonthlyUp.TabIndex = 10
        Me.btnTaskMonthlyUp.TabStop = False
        Me.btnTaskMonthlyUp.Text = "↑"
        Me.btnTaskMonthlyUp.UseVisualStyleBackColor = False
        '
        'btnTaskMonthlyDown
        '
        Me.btnTaskMonthlyDown.BackColor = System.Drawing.SystemColors.Control
        Me.btnTaskMonthlyDown.Location = New System.Drawing.Point(496, 622)
        Me.btnTaskMonthlyDown.Name = "btnTaskMonthlyDown"
        Me.btnTaskMonthlyDown.Size = New System.Drawing.Size(24, 24)
        Me.btnTaskMonthlyDown.TabIndex = 11
        Me.btnTaskMonthlyDown.TabStop = False
        Me.btnTaskMonthlyDown.Text = "↓"
        Me.btnTaskMonthlyDown.UseVisualStyleBackColor = False
        '
        'btnTaskUnfinished
        '
        Me.btnTaskUnfinished.BackColor = System.Drawing.SystemColors.Control
        Me.btnTaskUnfinished.Location = New System.Drawing.Point(888, 504)
        Me.btnTaskUnfinished.Name = "btnTaskUnfinished"
        Me.btnTaskUnfinished.Size = New System.Drawing.Size(64, 32)
        Me.btnTaskUnfinished.TabIndex = 37
        Me.btnTaskUnfinished.Text = "未完了"
        Me.btnTaskUnfinished.UseVisualStyleBackColor = False
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Pink
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(532, 496)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(164, 18)
        Me.Label21.TabIndex = 35
        Me.Label21.Text = "【 タスクを未完了に戻す 】"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Location = New System.Drawing.Point(532, 380)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(468, 4)
        Me.Panel5.TabIndex = 28
        '
        'btnTaskUpdate
        '
        Me.btnTaskUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnTaskUpdate.Location = New System.Drawing.Point(904, 340)
        Me.btnTaskUpdate.Name = "btnTaskUpdate"
        Me.btnTaskUpdate.Size = New System.Drawing.Size(96, 32)
        Me.btnTaskUpdate.TabIndex = 27
        Me.btnTaskUpdate.Text = "登録内容変更"
        Me.btnTaskUpdate.UseVisualStyleBackColor = False
        '
        'btnTaskNewRegist
        '
        Me.btnTaskNewRegist.BackColor = System.Drawing.SystemColors.Control
        Me.btnTaskNewRegist.Location = New System.Drawing.Point(804, 340)
        Me.btnTaskNewRegist.Name = "btnTaskNewRegist"
        Me.btnTaskNewRegist.Size = New System.Drawing.Size(96, 32)
        Me.btnTaskNewRegist.TabIndex = 26
        Me.btnTaskNewRegist.Text = "新規登録"
        Me.btnTaskNewRegist.UseVisualStyleBackColor = False
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(532, 344)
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
        Me.Label22.Location = New System.Drawing.Point(532, 320)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(300, 18)
        Me.Label22.TabIndex = 24
        Me.Label22.Text = "Step.3　新規登録または変更内容を変更します。"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Location = New System.Drawing.Point(532, 308)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(468, 4)
        Me.Panel4.TabIndex = 23
        '
        'txtTask
        '
        Me.txtTask.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTask.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtTask.Location = New System.Drawing.Point(532, 224)
        Me.txtTask.Name = "txtTask"
        Me.txtTask.Size = New System.Drawing.Size(464, 23)
        Me.txtTask.TabIndex = 20
        Me.txtTask.Text = "診療材料等検討委員会"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(532, 208)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "タスク"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(532, 164)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "期限日時"
        '
        'dtpKigenDate
        '
        Me.dtpKigenDate.CalendarFont = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtpKigenDate.CustomFormat = "yyyy年MM月dd日 (ddd) HH時mm分"
        Me.dtpKigenDate.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtpKigenDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpKigenDate.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.dtpKigenDate.Location = New System.Drawing.Point(532, 180)
        Me.dtpKigenDate.MaxDate = New Date(2029, 12, 31, 0, 0, 0, 0)
        Me.dtpKigenDate.MinDate = New Date(2012, 4, 1, 0, 0, 0, 0)
        Me.dtpKigenDate.Name = "dtpKigenDate"
        Me.dtpKigenDate.Size = New System.Drawing.Size(256, 23)
        Me.dtpKigenDate.TabIndex = 18
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Moccasin
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(532, 140)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(416, 18)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Step.2　期限日時、タスク、優先度を指定します。"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Location = New System.Drawing.Point(532, 128)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(468, 4)
        Me.Panel3.TabIndex = 15
        '
        'btnNewTask
        '
        Me.btnNewTask.BackColor = System.Drawing.SystemColors.Control
        Me.btnNewTask.Location = New System.Drawing.Point(916, 80)
        Me.btnNewTask.Name = "btnNewTask"
        Me.btnNewTask.Size = New System.Drawing.Size(84, 40)
        Me.btnNewTask.TabIndex = 14
        Me.btnNewTask.Text = "新規作成"
        Me.btnNewTask.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(532, 92)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(384, 30)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "新規にタスクを登録する場合は「新規作成」をクリックしてください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "登録済みのタスクを変更するには、左のタスクリス" & _
    "トから選択します。"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Moccasin
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(532, 68)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(380, 18)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Step.1　タスクの新規登録または登録内容の変更を行います。"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdiPriority2)
        Me.GroupBox1.Controls.Add(Me.rdiPriority1)
        Me.GroupBox1.Controls.Add(Me.rdiPriority0)
        Me.GroupBox1.Location = New System.Drawing.Point(532, 253)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(208, 48)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " 優先度 "
        '
        'rdiPriority2
        '
        Me.rdiPriority2.AutoSize = True
        Me.rdiPriority2.ForeColor = System.Drawing.Color.Firebrick
        Me.rdiPriority2.Location = New System.Drawing.Point(132, 20)
        Me.rdiPriority2.Name = "rdiPriority2"
        Me.rdiPriority2.Size = New System.Drawing.Size(64, 17)
        Me.rdiPriority2.TabIndex = 2
        Me.rdiPriority2.TabStop = True
        Me.rdiPriority2.Text = "最優先"
        Me.rdiPriority2.UseVisualStyleBackColor = False
        '
        'rdiPriority1
        '
        Me.rdiPriority1.AutoSize = True
        Me.rdiPriority1.ForeColor = System.Drawing.Color.Blue
        Me.rdiPriority1.Location = New System.Drawing.Point(72, 20)
        Me.rdiPriority1.Name = "rdiPriority1"
        Me.rdiPriority1.Size = New System.Drawing.Size(51, 17)
        Me.rdiPriority1.TabIndex = 1
        Me.rdiPriority1.TabStop = True
        Me.rdiPriority1.Text = "優先"
        Me.rdiPriority1.UseVisualStyleBackColor = False
        '
        'rdiPriority0
        '
        Me.rdiPriority0.AutoSize = True
        Me.rdiPriority0.Location = New System.Drawing.Point(12, 20)
        Me.rdiPriority0.Name = "rdiPriority0"
        Me.rdiPriority0.Size = New System.Drawing.Size(51, 17)
        Me.rdiPriority0.TabIndex = 0
        Me.rdiPriority0.TabStop = True
        Me.rdiPriority0.Text = "普通"
        Me.rdiPriority0.UseVisualStyleBackColor = True
        '
        'btnTaskMonthlyDelete
        '
        Me.btnTaskMonthlyDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnTaskMonthlyDelete.Location = New System.Drawing.Point(424, 622)
        Me.btnTaskMonthlyDelete.Name = "btnTaskMonthlyDelete"
        Me.btnTaskMonthlyDelete.Size = New System.Drawing.Size(48, 24)
        Me.btnTaskMonthlyDelete.TabIndex = 9
        Me.btnTaskMonthlyDelete.TabStop = False
        Me.btnTaskMonthlyDelete.Text = "削除"
        Me.btnTaskMonthlyDelete.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Location = New System.Drawing.Point(532, 544)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(468, 4)
        Me.Panel6.TabIndex = 38
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(532, 436)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "完了日時"
        '
        'dtpFinishedDate
        '
        Me.dtpFinishedDate.CalendarFont = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtpFinishedDate.CustomFormat = "yyyy年MM月dd日 (ddd) HH時mm分"
        Me.dtpFinishedDate.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtpFinishedDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFinishedDate.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.dtpFinishedDate.Location = New System.Drawing.Point(532, 452)
        Me.dtpFinishedDate.MaxDate = New Date(2029, 12, 31, 0, 0, 0, 0)
        Me.dtpFinishedDate.MinDate = New Date(2012, 4, 1, 0, 0, 0, 0)
        Me.dtpFinishedDate.Name = "dtpFinishedDate"
        Me.dtpFinishedDate.Size = New System.Drawing.Size(256, 23)
        Me.dtpFinishedDate.TabIndex = 32
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Pink
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(532, 392)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(148, 18)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "【 タスクを完了にする 】"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(532, 416)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(468, 16)
        Me.Label9.TabIndex = 30
        Me.Label9.Text = "タスクリスト(未完了)から選択し、完了日時を指定し、「完了」ボタンをクリックします。"
        '
        'btnTaskFinished
        '
        Me.btnTaskFinished.BackColor = System.Drawing.SystemColors.Control
        Me.btnTaskFinished.Location = New System.Drawing.Point(796, 444)
        Me.btnTaskFinished.Name = "btnTaskFinished"
        Me.btnTaskFinished.Size = New System.Drawing.Size(64, 32)
        Me.btnTaskFinished.TabIndex = 33
        Me.btnTaskFinished.Text = "完了"
        Me.btnTaskFinished.UseVisualStyleBackColor = False
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel7.Location = New System.Drawing.Point(532, 484)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(468, 4)
        Me.Panel7.TabIndex = 34
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Location = New System.Drawing.Point(532, 604)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(468, 4)
        Me.Panel8.TabIndex = 42
        '
        'btnTaskDelete
        '
        Me.btnTaskDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnTaskDelete.Location = New System.Drawing.Point(876, 564)
        Me.btnTaskDelete.Name = "btnTaskDelete"
        Me.btnTaskDelete.Size = New System.Drawing.Size(64, 32)
        Me.btnTaskDelete.TabIndex = 41
        Me.btnTaskDelete.Text = "削除"
        Me.btnTaskDelete.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(532, 580)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(340, 16)
        Me.Label10.TabIndex = 40
        Me.Label10.Text = "左のタスクリストから選択し、「削除」ボタンをクリックします。"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.PowderBlue
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(532, 556)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(136, 18)
        Me.Label11.TabIndex = 39
        Me.Label11.Text = "【 タスクを削除する 】"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(532, 520)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(352, 16)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "タスクリスト(完了)から選択し、「未完了」ボタンをクリックします。"
        '
        'btnNextMonth
        '
        Me.btnNextMonth.Location = New System.Drawing.Point(124, 0)
        Me.btnNextMonth.Name = "btnNextMonth"
        Me.btnNextMonth.Size = New System.Drawing.Size(24, 24)
        Me.btnNextMonth.TabIndex = 2
        Me.btnNextMonth.TabStop = False
        Me.btnNextMonth.Text = ">"
        Me.btnNextMonth.UseVisualStyleBackColor = True
        '
        'lblNenGetu
        '
        Me.lblNenGetu.BackColor = System.Drawing.Color.White
        Me.lblNenGetu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNenGetu.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNenGetu.Location = New System.Drawing.Point(24, 0)
        Me.lblNenGetu.Name = "lblNenGetu"
        Me.lblNenGetu.Size = New System.Drawing.Size(100, 23)
        Me.lblNenGetu.TabIndex = 1
        Me.lblNenGetu.Text = "2017/04"
        Me.lblNenGetu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBackMonth
        '
        Me.btnBackMonth.Location = New System.Drawing.Point(0, 0)
        Me.btnBackMonth.Name = "btnBackMonth"
        Me.btnBackMonth.Size = New System.Drawing.Size(24, 24)
        Me.btnBackMonth.TabIndex = 0
        Me.btnBackMonth.TabStop = False
        Me.btnBackMonth.Text = "<"
        Me.btnBackMonth.UseVisualStyleBackColor = True
        '
        'pnlTaskMonthlyNenGetu
        '
        Me.pnlTaskMonthlyNenGetu.Controls.Add(Me.btnNowNenGetu)
        Me.pnlTaskMonthlyNenGetu.Controls.Add(Me.btnNextMonth)
        Me.pnlTaskMonthlyNenGetu.Controls.Add(Me.lblNenGetu)
        Me.pnlTaskMonthlyNenGetu.Controls.Add(Me.btnBackMonth)
        Me.pnlTaskMonthlyNenGetu.Location = New System.Drawing.Point(328, 64)
        Me.pnlTaskMonthlyNenGetu.Name = "pnlTaskMonthlyNenGetu"
        Me.pnlTaskMonthlyNenGetu.Size = New System.Drawing.Size(192, 24)
        Me.pnlTaskMonthlyNenGetu.TabIndex = 43
        '
        'btnNowNenGetu
        '
        Me.btnNowNenGetu.Location = New System.Drawing.Point(148, 0)
        Me.btnNowNenGetu.Name = "btnNowNenGetu"
        Me.btnNowNenGetu.Size = New System.Drawing.Size(44, 24)
        Me.btnNowNenGetu.TabIndex = 3
        Me.btnNowNenGetu.TabStop = False
        Me.btnNowNenGetu.Text = "当月"
        Me.btnNowNenGetu.UseVisualStyleBackColor = True
        '
        'btnTaskMonthlyAdd
        '
        Me.btnTaskMonthlyAdd.BackColor = System.Drawing.SystemColors.Control
        Me.btnTaskMonthlyAdd.Location = New System.Drawing.Point(864, 250)
        Me.btnTaskMonthlyAdd.Name = "btnTaskMonthlyAdd"
        Me.btnTaskMonthlyAdd.Size = New System.Drawing.Size(132, 32)
        Me.btnTaskMonthlyAdd.TabIndex = 22
        Me.btnTaskMonthlyAdd.TabStop = False
        Me.btnTaskMonthlyAdd.Text = "毎月やることに追加"
        Me.btnTaskMonthlyAdd.UseVisualStyleBackColor = False
        '
        'Form_SettingTask
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1008, 701)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnTaskMonthlyAdd)
        Me.Controls.Add(Me.lsvTaskList)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.btnTaskDelete)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.btnTaskFinished)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtpFinishedDate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.btnTaskMonthlyDelete)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnTaskUnfinished)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.btnTaskUpdate)
        Me.Controls.Add(Me.btnTaskNewRegist)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.txtTask)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dtpKigenDate)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.btnNewTask)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btnTaskMonthlyDown)
        Me.Controls.Add(Me.btnTaskMonthlyUp)
        Me.Controls.Add(Me.btnTaskMonthlyUpdate)
        Me.Controls.Add(Me.txtTaskMonthly)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.rdiTaskMonthly)
        Me.Controls.Add(Me.rdiTaskFinished)
        Me.Controls.Add(Me.rdiTaskUnfinished)
        Me.Controls.Add(Me.lblRezeptListTitle)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlTaskMonthlyNenGetu)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_SettingTask"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "タスク設定"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnlTaskMonthlyNenGetu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblHeader2 As System.Windows.Forms.Label
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lblRezeptListTitle As System.Windows.Forms.Label
    Friend WithEvents rdiTaskUnfinished As System.Windows.Forms.RadioButton
    Friend WithEvents rdiTaskFinished As System.Windows.Forms.RadioButton
    Friend WithEvents rdiTaskMonthly As System.Windows.Forms.RadioButton
    Friend WithEvents lsvTaskList As System.Windows.Forms.ListView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTaskMonthly As System.Windows.Forms.TextBox
    Friend WithEvents btnTaskMonthlyUpdate As System.Windows.Forms.Button
    Friend WithEvents btnTaskMonthlyUp As System.Windows.Forms.Button
    Friend WithEvents btnTaskMonthlyDown As System.Windows.Forms.Button
    Friend WithEvents btnTaskUnfinished As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnTaskUpdate As System.Windows.Forms.Button
    Friend WithEvents btnTaskNewRegist As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents txtTask As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtpKigenDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnNewTask As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdiPriority2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdiPriority1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdiPriority0 As System.Windows.Forms.RadioButton
    Friend WithEvents btnTaskMonthlyDelete As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpFinishedDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnTaskFinished As System.Windows.Forms.Button
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents btnTaskDelete As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnNextMonth As System.Windows.Forms.Button
    Friend WithEvents lblNenGetu As System.Windows.Forms.Label
    Friend WithEvents btnBackMonth As System.Windows.Forms.Button
    Friend WithEvents pnlTaskMonthlyNenGetu As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents btnNowNenGetu As System.Windows.Forms.Button
    Friend WithEvents btnTaskMonthlyAdd As System.Windows.Forms.Button
End Class
