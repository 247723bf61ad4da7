<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_SettingOther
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SettingOther))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpKarteID = New System.Windows.Forms.TabPage()
        Me.chkIDOtherDeleteZero = New System.Windows.Forms.CheckBox()
        Me.chkIDDeleteZero = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtIDRange3Item = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.nudIDRange3Ed = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.nudIDRange3St = New System.Windows.Forms.NumericUpDown()
        Me.chkIDRange3Use = New System.Windows.Forms.CheckBox()
        Me.txtIDRange2Item = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.nudIDRange2Ed = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.nudIDRange2St = New System.Windows.Forms.NumericUpDown()
        Me.chkIDRange2Use = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.nudIDRange1Ed = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.nudIDRange1St = New System.Windows.Forms.NumericUpDown()
        Me.rdiIDRangeProcessing = New System.Windows.Forms.RadioButton()
        Me.txtIDSplitItem2 = New System.Windows.Forms.TextBox()
        Me.chkIDSplitUse2 = New System.Windows.Forms.CheckBox()
        Me.txtIDSplitItem1 = New System.Windows.Forms.TextBox()
        Me.chkIDSplitUse1 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbIDSplitNo = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtIDSplitStr = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rdiIDSplitProcessing = New System.Windows.Forms.RadioButton()
        Me.rdiIDNoProcessing = New System.Windows.Forms.RadioButton()
        Me.tpSchedule = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.nudSchedulePeriodPrivate = New System.Windows.Forms.NumericUpDown()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.nudSchedulePeriodCommon = New System.Windows.Forms.NumericUpDown()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.tpMessage = New System.Windows.Forms.TabPage()
        Me.chkMsgDeleteAfterRead = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.nudMsgDeleteAfterDay = New System.Windows.Forms.NumericUpDown()
        Me.chkMsgDeleteAfterPass = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.nudMsgGetSecond = New System.Windows.Forms.NumericUpDown()
        Me.chkMsgGetSecondLock = New System.Windows.Forms.CheckBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.nudMsgGetRangeEd = New System.Windows.Forms.NumericUpDown()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.nudMsgGetRangeSt = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.tpCheckSystem = New System.Windows.Forms.TabPage()
        Me.btnCheckSystemClear = New System.Windows.Forms.Button()
        Me.txtCheckSystemName = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.cmbCheckSystemDPCPatientItemStr = New System.Windows.Forms.ComboBox()
        Me.cmbCheckSystemInPatientItemStr = New System.Windows.Forms.ComboBox()
        Me.cmbCheckSystemOutPatientItemStr = New System.Windows.Forms.ComboBox()
        Me.btnCheckSystemItemListDown = New System.Windows.Forms.Button()
        Me.btnCheckSystemItemListUp = New System.Windows.Forms.Button()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.cmbCheckSystemIDItem = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.lsvCheckSystemSampleList = New System.Windows.Forms.ListView()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cmbCheckSystemDPCPatientItem = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.cmbCheckSystemInPatientItem = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cmbCheckSystemOutPatientItem = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.rdiCheckSystemIDProcessing = New System.Windows.Forms.RadioButton()
        Me.rdiCheckSystemIDNoProcessing = New System.Windows.Forms.RadioButton()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lsvCheckSystemItemList = New System.Windows.Forms.ListView()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnCheckSystemSampleRead = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.cmbCheckSystemSinryoNengetuItem = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.btnCheckSystemSinryoNengetuHint = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpKarteID.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nudIDRange3Ed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIDRange3St, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIDRange2Ed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIDRange2St, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIDRange1Ed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIDRange1St, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpSchedule.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.nudSchedulePeriodPrivate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.nudSchedulePeriodCommon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.tpMessage.SuspendLayout()
        CType(Me.nudMsgDeleteAfterDay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.nudMsgGetSecond, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMsgGetRangeEd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMsgGetRangeSt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpCheckSystem.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel3.SuspendLayout()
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
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(202, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "全ユーザー共通の設定を行います。"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnOK)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 633)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(944, 48)
        Me.Panel2.TabIndex = 2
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
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 12)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(715, 26)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "※カルテ番号及び他の点検システムに関する設定を変更した場合は、レセプトファイル設定でそれぞれ再作成する必要があります。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　また、再作成後にレセプトファイルも再度読み込んでください。"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpKarteID)
        Me.TabControl1.Controls.Add(Me.tpSchedule)
        Me.TabControl1.Controls.Add(Me.tpMessage)
        Me.TabControl1.Controls.Add(Me.tpCheckSystem)
        Me.TabControl1.Location = New System.Drawing.Point(12, 60)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(924, 564)
        Me.TabControl1.TabIndex = 1
        '
        'tpKarteID
        '
        Me.tpKarteID.BackColor = System.Drawing.SystemColors.Control
        Me.tpKarteID.Controls.Add(Me.chkIDOtherDeleteZero)
        Me.tpKarteID.Controls.Add(Me.chkIDDeleteZero)
        Me.tpKarteID.Controls.Add(Me.GroupBox1)
        Me.tpKarteID.Location = New System.Drawing.Point(4, 23)
        Me.tpKarteID.Name = "tpKarteID"
        Me.tpKarteID.Padding = New System.Windows.Forms.Padding(3)
        Me.tpKarteID.Size = New System.Drawing.Size(916, 537)
        Me.tpKarteID.TabIndex = 0
        Me.tpKarteID.Text = "カルテ番号"
        '
        'chkIDOtherDeleteZero
        '
        Me.chkIDOtherDeleteZero.AutoSize = True
        Me.chkIDOtherDeleteZero.Location = New System.Drawing.Point(16, 336)
        Me.chkIDOtherDeleteZero.Name = "chkIDOtherDeleteZero"
        Me.chkIDOtherDeleteZero.Size = New System.Drawing.Size(606, 17)
        Me.chkIDOtherDeleteZero.TabIndex = 3
        Me.chkIDOtherDeleteZero.Text = "上の「カルテ番号の利用」で設定された、カルテ番号以外の項目が数値のみの場合、先頭の""0""を削除する"
        Me.chkIDOtherDeleteZero.UseVisualStyleBackColor = True
        '
        'chkIDDeleteZero
        '
        Me.chkIDDeleteZero.AutoSize = True
        Me.chkIDDeleteZero.Location = New System.Drawing.Point(16, 312)
        Me.chkIDDeleteZero.Name = "chkIDDeleteZero"
        Me.chkIDDeleteZero.Size = New System.Drawing.Size(541, 17)
        Me.chkIDDeleteZero.TabIndex = 1
        Me.chkIDDeleteZero.Text = "上の「カルテ番号の利用」で設定された、カルテ番号が数値のみの場合、先頭の""0""を削除する"
        Me.chkIDDeleteZero.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtIDRange3Item)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.nudIDRange3Ed)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.nudIDRange3St)
        Me.GroupBox1.Controls.Add(Me.chkIDRange3Use)
        Me.GroupBox1.Controls.Add(Me.txtIDRange2Item)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.nudIDRange2Ed)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.nudIDRange2St)
        Me.GroupBox1.Controls.Add(Me.chkIDRange2Use)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.nudIDRange1Ed)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.nudIDRange1St)
        Me.GroupBox1.Controls.Add(Me.rdiIDRangeProcessing)
        Me.GroupBox1.Controls.Add(Me.txtIDSplitItem2)
        Me.GroupBox1.Controls.Add(Me.chkIDSplitUse2)
        Me.GroupBox1.Controls.Add(Me.txtIDSplitItem1)
        Me.GroupBox1.Controls.Add(Me.chkIDSplitUse1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cmbIDSplitNo)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtIDSplitStr)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.rdiIDSplitProcessing)
        Me.GroupBox1.Controls.Add(Me.rdiIDNoProcessing)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(768, 288)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " カルテ番号の利用 "
        '
        'txtIDRange3Item
        '
        Me.txtIDRange3Item.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtIDRange3Item.Location = New System.Drawing.Point(624, 248)
        Me.txtIDRange3Item.Name = "txtIDRange3Item"
        Me.txtIDRange3Item.Size = New System.Drawing.Size(128, 20)
        Me.txtIDRange3Item.TabIndex = 27
        Me.txtIDRange3Item.Text = "あああああいいいいい"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(556, 252)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 13)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "桁　項目名"
        '
        'nudIDRange3Ed
        '
        Me.nudIDRange3Ed.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nudIDRange3Ed.Location = New System.Drawing.Point(512, 248)
        Me.nudIDRange3Ed.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nudIDRange3Ed.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudIDRange3Ed.Name = "nudIDRange3Ed"
        Me.nudIDRange3Ed.Size = New System.Drawing.Size(40, 20)
        Me.nudIDRange3Ed.TabIndex = 25
        Me.nudIDRange3Ed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudIDRange3Ed.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(492, 252)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(20, 13)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "～"
        '
        'nudIDRange3St
        '
        Me.nudIDRange3St.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nudIDRange3St.Location = New System.Drawing.Point(448, 248)
        Me.nudIDRange3St.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nudIDRange3St.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudIDRange3St.Name = "nudIDRange3St"
        Me.nudIDRange3St.Size = New System.Drawing.Size(40, 20)
        Me.nudIDRange3St.TabIndex = 23
        Me.nudIDRange3St.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudIDRange3St.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chkIDRange3Use
        '
        Me.chkIDRange3Use.AutoSize = True
        Me.chkIDRange3Use.Location = New System.Drawing.Point(88, 252)
        Me.chkIDRange3Use.Name = "chkIDRange3Use"
        Me.chkIDRange3Use.Size = New System.Drawing.Size(362, 17)
        Me.chkIDRange3Use.TabIndex = 22
        Me.chkIDRange3Use.Text = "カルテ番号以外に、次の指定桁と項目をフィルター設定で利用"
        Me.chkIDRange3Use.UseVisualStyleBackColor = True
        '
        'txtIDRange2Item
        '
        Me.txtIDRange2Item.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtIDRange2Item.Location = New System.Drawing.Point(624, 224)
        Me.txtIDRange2Item.Name = "txtIDRange2Item"
        Me.txtIDRange2Item.Size = New System.Drawing.Size(128, 20)
        Me.txtIDRange2Item.TabIndex = 21
        Me.txtIDRange2Item.Text = "あああああいいいいい"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(556, 228)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 13)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "桁　項目名"
        '
        'nudIDRange2Ed
        '
        Me.nudIDRange2Ed.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nudIDRange2Ed.Location = New System.Drawing.Point(512, 224)
        Me.nudIDRange2Ed.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nudIDRange2Ed.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudIDRange2Ed.Name = "nudIDRange2Ed"
        Me.nudIDRange2Ed.Size = New System.Drawing.Size(40, 20)
        Me.nudIDRange2Ed.TabIndex = 19
        Me.nudIDRange2Ed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudIDRange2Ed.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(492, 228)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(20, 13)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "～"
        '
        'nudIDRange2St
        '
        Me.nudIDRange2St.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nudIDRange2St.Location = New System.Drawing.Point(448, 224)
        Me.nudIDRange2St.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nudIDRange2St.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudIDRange2St.Name = "nudIDRange2St"
        Me.nudIDRange2St.Size = New System.Drawing.Size(40, 20)
        Me.nudIDRange2St.TabIndex = 17
        Me.nudIDRange2St.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudIDRange2St.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chkIDRange2Use
        '
        Me.chkIDRange2Use.AutoSize = True
        Me.chkIDRange2Use.Location = New System.Drawing.Point(88, 228)
        Me.chkIDRange2Use.Name = "chkIDRange2Use"
        Me.chkIDRange2Use.Size = New System.Drawing.Size(362, 17)
        Me.chkIDRange2Use.TabIndex = 16
        Me.chkIDRange2Use.Text = "カルテ番号以外に、次の指定桁と項目をフィルター設定で利用"
        Me.chkIDRange2Use.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(168, 200)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(149, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "桁をカルテ番号として利用"
        '
        'nudIDRange1Ed
        '
        Me.nudIDRange1Ed.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nudIDRange1Ed.Location = New System.Drawing.Point(124, 196)
        Me.nudIDRange1Ed.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nudIDRange1Ed.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudIDRange1Ed.Name = "nudIDRange1Ed"
        Me.nudIDRange1Ed.Size = New System.Drawing.Size(40, 20)
        Me.nudIDRange1Ed.TabIndex = 14
        Me.nudIDRange1Ed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudIDRange1Ed.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(104, 200)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "～"
        '
        'nudIDRange1St
        '
        Me.nudIDRange1St.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nudIDRange1St.Location = New System.Drawing.Point(60, 196)
        Me.nudIDRange1St.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nudIDRange1St.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudIDRange1St.Name = "nudIDRange1St"
        Me.nudIDRange1St.Size = New System.Drawing.Size(40, 20)
        Me.nudIDRange1St.TabIndex = 12
        Me.nudIDRange1St.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudIDRange1St.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'rdiIDRangeProcessing
        '
        Me.rdiIDRangeProcessing.AutoSize = True
        Me.rdiIDRangeProcessing.Location = New System.Drawing.Point(20, 172)
        Me.rdiIDRangeProcessing.Name = "rdiIDRangeProcessing"
        Me.rdiIDRangeProcessing.Size = New System.Drawing.Size(405, 17)
        Me.rdiIDRangeProcessing.TabIndex = 11
        Me.rdiIDRangeProcessing.TabStop = True
        Me.rdiIDRangeProcessing.Text = "記録されているカルテ番号の指定した桁を、カルテ番号として利用する"
        Me.rdiIDRangeProcessing.UseVisualStyleBackColor = True
        '
        'txtIDSplitItem2
        '
        Me.txtIDSplitItem2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtIDSplitItem2.Location = New System.Drawing.Point(392, 136)
        Me.txtIDSplitItem2.Name = "txtIDSplitItem2"
        Me.txtIDSplitItem2.Size = New System.Drawing.Size(128, 20)
        Me.txtIDSplitItem2.TabIndex = 10
        Me.txtIDSplitItem2.Text = "あああああいいいいい"
        '
        'chkIDSplitUse2
        '
        Me.chkIDSplitUse2.AutoSize = True
        Me.chkIDSplitUse2.Location = New System.Drawing.Point(88, 140)
        Me.chkIDSplitUse2.Name = "chkIDSplitUse2"
        Me.chkIDSplitUse2.Size = New System.Drawing.Size(307, 17)
        Me.chkIDSplitUse2.TabIndex = 9
        Me.chkIDSplitUse2.Text = "残りの２つ目を次の項目としてフィルター設定で利用"
        Me.chkIDSplitUse2.UseVisualStyleBackColor = True
        '
        'txtIDSplitItem1
        '
        Me.txtIDSplitItem1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtIDSplitItem1.Location = New System.Drawing.Point(392, 112)
        Me.txtIDSplitItem1.Name = "txtIDSplitItem1"
        Me.txtIDSplitItem1.Size = New System.Drawing.Size(128, 20)
        Me.txtIDSplitItem1.TabIndex = 8
        Me.txtIDSplitItem1.Text = "あああああいいいいい"
        '
        'chkIDSplitUse1
        '
        Me.chkIDSplitUse1.AutoSize = True
        Me.chkIDSplitUse1.Location = New System.Drawing.Point(88, 116)
        Me.chkIDSplitUse1.Name = "chkIDSplitUse1"
        Me.chkIDSplitUse1.Size = New System.Drawing.Size(307, 17)
        Me.chkIDSplitUse1.TabIndex = 7
        Me.chkIDSplitUse1.Text = "残りの１つ目を次の項目としてフィルター設定で利用"
        Me.chkIDSplitUse1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(284, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(271, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "をカルテ番号として利用 （半角英字のみ指定可）"
        '
        'cmbIDSplitNo
        '
        Me.cmbIDSplitNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIDSplitNo.FormattingEnabled = True
        Me.cmbIDSplitNo.Items.AddRange(New Object() {"１番目", "２番目", "３番目"})
        Me.cmbIDSplitNo.Location = New System.Drawing.Point(220, 84)
        Me.cmbIDSplitNo.Name = "cmbIDSplitNo"
        Me.cmbIDSplitNo.Size = New System.Drawing.Size(60, 21)
        Me.cmbIDSplitNo.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(152, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "で区切った"
        '
        'txtIDSplitStr
        '
        Me.txtIDSplitStr.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtIDSplitStr.Location = New System.Drawing.Point(132, 84)
        Me.txtIDSplitStr.Name = "txtIDSplitStr"
        Me.txtIDSplitStr.Size = New System.Drawing.Size(20, 20)
        Me.txtIDSplitStr.TabIndex = 3
        Me.txtIDSplitStr.Text = "／"
        Me.txtIDSplitStr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(60, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "区切り文字"
        '
        'rdiIDSplitProcessing
        '
        Me.rdiIDSplitProcessing.AutoSize = True
        Me.rdiIDSplitProcessing.Location = New System.Drawing.Point(20, 60)
        Me.rdiIDSplitProcessing.Name = "rdiIDSplitProcessing"
        Me.rdiIDSplitProcessing.Size = New System.Drawing.Size(483, 17)
        Me.rdiIDSplitProcessing.TabIndex = 1
        Me.rdiIDSplitProcessing.TabStop = True
        Me.rdiIDSplitProcessing.Text = "記録されているカルテ番号の以下の区切り文字で判断し、カルテ番号として利用する"
        Me.rdiIDSplitProcessing.UseVisualStyleBackColor = True
        '
        'rdiIDNoProcessing
        '
        Me.rdiIDNoProcessing.AutoSize = True
        Me.rdiIDNoProcessing.Location = New System.Drawing.Point(20, 28)
        Me.rdiIDNoProcessing.Name = "rdiIDNoProcessing"
        Me.rdiIDNoProcessing.Size = New System.Drawing.Size(278, 17)
        Me.rdiIDNoProcessing.TabIndex = 0
        Me.rdiIDNoProcessing.TabStop = True
        Me.rdiIDNoProcessing.Text = "記録されているカルテ番号をそのまま利用する"
        Me.rdiIDNoProcessing.UseVisualStyleBackColor = True
        '
        'tpSchedule
        '
        Me.tpSchedule.BackColor = System.Drawing.SystemColors.Control
        Me.tpSchedule.Controls.Add(Me.GroupBox4)
        Me.tpSchedule.Controls.Add(Me.GroupBox3)
        Me.tpSchedule.Controls.Add(Me.Panel6)
        Me.tpSchedule.Location = New System.Drawing.Point(4, 23)
        Me.tpSchedule.Name = "tpSchedule"
        Me.tpSchedule.Size = New System.Drawing.Size(916, 537)
        Me.tpSchedule.TabIndex = 3
        Me.tpSchedule.Text = "スケジュール"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label45)
        Me.GroupBox4.Controls.Add(Me.Label49)
        Me.GroupBox4.Controls.Add(Me.nudSchedulePeriodPrivate)
        Me.GroupBox4.Controls.Add(Me.Label52)
        Me.GroupBox4.Location = New System.Drawing.Point(16, 120)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(536, 56)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = " 個別スケジュール "
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(308, 28)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(218, 13)
        Me.Label45.TabIndex = 3
        Me.Label45.Text = "（設定可能範囲：３ヶ月間～６０ヶ月間）"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(260, 28)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(43, 13)
        Me.Label49.TabIndex = 2
        Me.Label49.Text = "ヶ月間"
        '
        'nudSchedulePeriodPrivate
        '
        Me.nudSchedulePeriodPrivate.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nudSchedulePeriodPrivate.Location = New System.Drawing.Point(200, 24)
        Me.nudSchedulePeriodPrivate.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudSchedulePeriodPrivate.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudSchedulePeriodPrivate.Name = "nudSchedulePeriodPrivate"
        Me.nudSchedulePeriodPrivate.Size = New System.Drawing.Size(52, 20)
        Me.nudSchedulePeriodPrivate.TabIndex = 1
        Me.nudSchedulePeriodPrivate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudSchedulePeriodPrivate.Value = New Decimal(New Integer() {24, 0, 0, 0})
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(16, 28)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(183, 13)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "個別スケジュールの保持期間は"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label46)
        Me.GroupBox3.Controls.Add(Me.Label48)
        Me.GroupBox3.Controls.Add(Me.nudSchedulePeriodCommon)
        Me.GroupBox3.Controls.Add(Me.Label50)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 48)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(536, 56)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " 共通スケジュール "
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(308, 28)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(218, 13)
        Me.Label46.TabIndex = 3
        Me.Label46.Text = "（設定可能範囲：３ヶ月間～６０ヶ月間）"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(260, 28)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(43, 13)
        Me.Label48.TabIndex = 2
        Me.Label48.Text = "ヶ月間"
        '
        'nudSchedulePeriodCommon
        '
        Me.nudSchedulePeriodCommon.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nudSchedulePeriodCommon.Location = New System.Drawing.Point(200, 24)
        Me.nudSchedulePeriodCommon.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudSchedulePeriodCommon.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudSchedulePeriodCommon.Name = "nudSchedulePeriodCommon"
        Me.nudSchedulePeriodCommon.Size = New System.Drawing.Size(52, 20)
        Me.nudSchedulePeriodCommon.TabIndex = 1
        Me.nudSchedulePeriodCommon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudSchedulePeriodCommon.Value = New Decimal(New Integer() {24, 0, 0, 0})
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(16, 28)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(183, 13)
        Me.Label50.TabIndex = 0
        Me.Label50.Text = "共通スケジュールの保持期間は"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Silver
        Me.Panel6.Controls.Add(Me.Label53)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(916, 36)
        Me.Panel6.TabIndex = 0
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(8, 12)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(665, 13)
        Me.Label53.TabIndex = 1
        Me.Label53.Text = "・保持期間は月単位で指定し、予定日の属する月から指定された月が経過した後のスケジュール更新時に削除されます。"
        '
        'tpMessage
        '
        Me.tpMessage.BackColor = System.Drawing.SystemColors.Control
        Me.tpMessage.Controls.Add(Me.chkMsgDeleteAfterRead)
        Me.tpMessage.Controls.Add(Me.Label13)
        Me.tpMessage.Controls.Add(Me.nudMsgDeleteAfterDay)
        Me.tpMessage.Controls.Add(Me.chkMsgDeleteAfterPass)
        Me.tpMessage.Controls.Add(Me.GroupBox2)
        Me.tpMessage.Location = New System.Drawing.Point(4, 23)
        Me.tpMessage.Name = "tpMessage"
        Me.tpMessage.Size = New System.Drawing.Size(916, 537)
        Me.tpMessage.TabIndex = 2
        Me.tpMessage.Text = "メッセージ"
        '
        'chkMsgDeleteAfterRead
        '
        Me.chkMsgDeleteAfterRead.AutoSize = True
        Me.chkMsgDeleteAfterRead.Location = New System.Drawing.Point(20, 148)
        Me.chkMsgDeleteAfterRead.Name = "chkMsgDeleteAfterRead"
        Me.chkMsgDeleteAfterRead.Size = New System.Drawing.Size(344, 17)
        Me.chkMsgDeleteAfterRead.TabIndex = 4
        Me.chkMsgDeleteAfterRead.Text = "受信メッセージのうち、既読のメッセージのみ自動削除する"
        Me.chkMsgDeleteAfterRead.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(392, 120)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(33, 13)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "日後"
        '
        'nudMsgDeleteAfterDay
        '
        Me.nudMsgDeleteAfterDay.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nudMsgDeleteAfterDay.Location = New System.Drawing.Point(348, 116)
        Me.nudMsgDeleteAfterDay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMsgDeleteAfterDay.Name = "nudMsgDeleteAfterDay"
        Me.nudMsgDeleteAfterDay.Size = New System.Drawing.Size(40, 20)
        Me.nudMsgDeleteAfterDay.TabIndex = 2
        Me.nudMsgDeleteAfterDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudMsgDeleteAfterDay.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'chkMsgDeleteAfterPass
        '
        Me.chkMsgDeleteAfterPass.AutoSize = True
        Me.chkMsgDeleteAfterPass.Location = New System.Drawing.Point(20, 120)
        Me.chkMsgDeleteAfterPass.Name = "chkMsgDeleteAfterPass"
        Me.chkMsgDeleteAfterPass.Size = New System.Drawing.Size(327, 17)
        Me.chkMsgDeleteAfterPass.TabIndex = 1
        Me.chkMsgDeleteAfterPass.Text = "送受信メッセージを次の日数経過した後、自動削除する"
        Me.chkMsgDeleteAfterPass.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.nudMsgGetSecond)
        Me.GroupBox2.Controls.Add(Me.chkMsgGetSecondLock)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.nudMsgGetRangeEd)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.nudMsgGetRangeSt)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(648, 88)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " メッセージ自動取得間隔 "
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(316, 56)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(107, 13)
        Me.Label39.TabIndex = 8
        Me.Label39.Text = "秒間隔で固定する"
        '
        'nudMsgGetSecond
        '
        Me.nudMsgGetSecond.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nudMsgGetSecond.Location = New System.Drawing.Point(260, 52)
        Me.nudMsgGetSecond.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.nudMsgGetSecond.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudMsgGetSecond.Name = "nudMsgGetSecond"
        Me.nudMsgGetSecond.Size = New System.Drawing.Size(52, 20)
        Me.nudMsgGetSecond.TabIndex = 7
        Me.nudMsgGetSecond.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudMsgGetSecond.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'chkMsgGetSecondLock
        '
        Me.chkMsgGetSecondLock.AutoSize = True
        Me.chkMsgGetSecondLock.Location = New System.Drawing.Point(16, 56)
        Me.chkMsgGetSecondLock.Name = "chkMsgGetSecondLock"
        Me.chkMsgGetSecondLock.Size = New System.Drawing.Size(247, 17)
        Me.chkMsgGetSecondLock.TabIndex = 6
        Me.chkMsgGetSecondLock.Text = "全ユーザーのメッセージ自動取得間隔は"
        Me.chkMsgGetSecondLock.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(372, 28)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(261, 13)
        Me.Label38.TabIndex = 5
        Me.Label38.Text = "（設定可能範囲：３秒～１８００秒（３０分）間隔）"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(324, 28)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(46, 13)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "秒間隔"
        '
        'nudMsgGetRangeEd
        '
        Me.nudMsgGetRangeEd.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nudMsgGetRangeEd.Location = New System.Drawing.Point(268, 24)
        Me.nudMsgGetRangeEd.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.nudMsgGetRangeEd.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudMsgGetRangeEd.Name = "nudMsgGetRangeEd"
        Me.nudMsgGetRangeEd.Size = New System.Drawing.Size(52, 20)
        Me.nudMsgGetRangeEd.TabIndex = 3
        Me.nudMsgGetRangeEd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudMsgGetRangeEd.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(232, 28)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(33, 13)
        Me.Label37.TabIndex = 2
        Me.Label37.Text = "秒～"
        '
        'nudMsgGetRangeSt
        '
        Me.nudMsgGetRangeSt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nudMsgGetRangeSt.Location = New System.Drawing.Point(176, 24)
        Me.nudMsgGetRangeSt.Maximum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.nudMsgGetRangeSt.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudMsgGetRangeSt.Name = "nudMsgGetRangeSt"
        Me.nudMsgGetRangeSt.Size = New System.Drawing.Size(52, 20)
        Me.nudMsgGetRangeSt.TabIndex = 1
        Me.nudMsgGetRangeSt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudMsgGetRangeSt.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(16, 28)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(159, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "ユーザー設定可能な範囲は"
        '
        'tpCheckSystem
        '
        Me.tpCheckSystem.BackColor = System.Drawing.SystemColors.Control
        Me.tpCheckSystem.Controls.Add(Me.btnCheckSystemSinryoNengetuHint)
        Me.tpCheckSystem.Controls.Add(Me.Label47)
        Me.tpCheckSystem.Controls.Add(Me.cmbCheckSystemSinryoNengetuItem)
        Me.tpCheckSystem.Controls.Add(Me.Label44)
        Me.tpCheckSystem.Controls.Add(Me.btnCheckSystemClear)
        Me.tpCheckSystem.Controls.Add(Me.txtCheckSystemName)
        Me.tpCheckSystem.Controls.Add(Me.Label43)
        Me.tpCheckSystem.Controls.Add(Me.Label42)
        Me.tpCheckSystem.Controls.Add(Me.cmbCheckSystemDPCPatientItemStr)
        Me.tpCheckSystem.Controls.Add(Me.cmbCheckSystemInPatientItemStr)
        Me.tpCheckSystem.Controls.Add(Me.cmbCheckSystemOutPatientItemStr)
        Me.tpCheckSystem.Controls.Add(Me.btnCheckSystemItemListDown)
        Me.tpCheckSystem.Controls.Add(Me.btnCheckSystemItemListUp)
        Me.tpCheckSystem.Controls.Add(Me.Label41)
        Me.tpCheckSystem.Controls.Add(Me.cmbCheckSystemIDItem)
        Me.tpCheckSystem.Controls.Add(Me.Label40)
        Me.tpCheckSystem.Controls.Add(Me.lsvCheckSystemSampleList)
        Me.tpCheckSystem.Controls.Add(Me.Label34)
        Me.tpCheckSystem.Controls.Add(Me.Label31)
        Me.tpCheckSystem.Controls.Add(Me.Label32)
        Me.tpCheckSystem.Controls.Add(Me.cmbCheckSystemDPCPatientItem)
        Me.tpCheckSystem.Controls.Add(Me.Label33)
        Me.tpCheckSystem.Controls.Add(Me.Label26)
        Me.tpCheckSystem.Controls.Add(Me.Label28)
        Me.tpCheckSystem.Controls.Add(Me.cmbCheckSystemInPatientItem)
        Me.tpCheckSystem.Controls.Add(Me.Label30)
        Me.tpCheckSystem.Controls.Add(Me.Label27)
        Me.tpCheckSystem.Controls.Add(Me.Label25)
        Me.tpCheckSystem.Controls.Add(Me.cmbCheckSystemOutPatientItem)
        Me.tpCheckSystem.Controls.Add(Me.Label24)
        Me.tpCheckSystem.Controls.Add(Me.Label23)
        Me.tpCheckSystem.Controls.Add(Me.Panel7)
        Me.tpCheckSystem.Controls.Add(Me.Label21)
        Me.tpCheckSystem.Controls.Add(Me.Label19)
        Me.tpCheckSystem.Controls.Add(Me.lsvCheckSystemItemList)
        Me.tpCheckSystem.Controls.Add(Me.Label36)
        Me.tpCheckSystem.Controls.Add(Me.Label35)
        Me.tpCheckSystem.Controls.Add(Me.Label29)
        Me.tpCheckSystem.Controls.Add(Me.Panel9)
        Me.tpCheckSystem.Controls.Add(Me.Panel5)
        Me.tpCheckSystem.Controls.Add(Me.Label16)
        Me.tpCheckSystem.Controls.Add(Me.Panel4)
        Me.tpCheckSystem.Controls.Add(Me.btnCheckSystemSampleRead)
        Me.tpCheckSystem.Controls.Add(Me.Label18)
        Me.tpCheckSystem.Controls.Add(Me.Label17)
        Me.tpCheckSystem.Controls.Add(Me.Panel3)
        Me.tpCheckSystem.Location = New System.Drawing.Point(4, 23)
        Me.tpCheckSystem.Name = "tpCheckSystem"
        Me.tpCheckSystem.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCheckSystem.Size = New System.Drawing.Size(916, 537)
        Me.tpCheckSystem.TabIndex = 1
        Me.tpCheckSystem.Text = "他の点検システム"
        '
        'btnCheckSystemClear
        '
        Me.btnCheckSystemClear.BackColor = System.Drawing.SystemColors.Control
        Me.btnCheckSystemClear.Location = New System.Drawing.Point(832, 504)
        Me.btnCheckSystemClear.Name = "btnCheckSystemClear"
        Me.btnCheckSystemClear.Size = New System.Drawing.Size(76, 28)
        Me.btnCheckSystemClear.TabIndex = 45
        Me.btnCheckSystemClear.Text = "設定クリア"
        Me.btnCheckSystemClear.UseVisualStyleBackColor = False
        '
        'txtCheckSystemName
        '
        Me.txtCheckSystemName.Location = New System.Drawing.Point(508, 510)
        Me.txtCheckSystemName.Name = "txtCheckSystemName"
        Me.txtCheckSystemName.Size = New System.Drawing.Size(320, 20)
        Me.txtCheckSystemName.TabIndex = 44
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.Location = New System.Drawing.Point(392, 514)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(115, 13)
        Me.Label43.TabIndex = 43
        Me.Label43.Text = "・点検システム名称"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.Location = New System.Drawing.Point(12, 516)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(331, 12)
        Me.Label42.TabIndex = 14
        Me.Label42.Text = "※ 設定終了時に、チェックのない項目は、リストから削除します。"
        '
        'cmbCheckSystemDPCPatientItemStr
        '
        Me.cmbCheckSystemDPCPatientItemStr.FormattingEnabled = True
        Me.cmbCheckSystemDPCPatientItemStr.Location = New System.Drawing.Point(704, 444)
        Me.cmbCheckSystemDPCPatientItemStr.Name = "cmbCheckSystemDPCPatientItemStr"
        Me.cmbCheckSystemDPCPatientItemStr.Size = New System.Drawing.Size(76, 21)
        Me.cmbCheckSystemDPCPatientItemStr.TabIndex = 36
        '
        'cmbCheckSystemInPatientItemStr
        '
        Me.cmbCheckSystemInPatientItemStr.FormattingEnabled = True
        Me.cmbCheckSystemInPatientItemStr.Location = New System.Drawing.Point(704, 420)
        Me.cmbCheckSystemInPatientItemStr.Name = "cmbCheckSystemInPatientItemStr"
        Me.cmbCheckSystemInPatientItemStr.Size = New System.Drawing.Size(76, 21)
        Me.cmbCheckSystemInPatientItemStr.TabIndex = 31
        '
        'cmbCheckSystemOutPatientItemStr
        '
        Me.cmbCheckSystemOutPatientItemStr.FormattingEnabled = True
        Me.cmbCheckSystemOutPatientItemStr.Location = New System.Drawing.Point(704, 396)
        Me.cmbCheckSystemOutPatientItemStr.Name = "cmbCheckSystemOutPatientItemStr"
        Me.cmbCheckSystemOutPatientItemStr.Size = New System.Drawing.Size(76, 21)
        Me.cmbCheckSystemOutPatientItemStr.TabIndex = 26
        '
        'btnCheckSystemItemListDown
        '
        Me.btnCheckSystemItemListDown.BackColor = System.Drawing.SystemColors.Control
        Me.btnCheckSystemItemListDown.Location = New System.Drawing.Point(340, 448)
        Me.btnCheckSystemItemListDown.Name = "btnCheckSystemItemListDown"
        Me.btnCheckSystemItemListDown.Size = New System.Drawing.Size(32, 64)
        Me.btnCheckSystemItemListDown.TabIndex = 13
        Me.btnCheckSystemItemListDown.Text = "↓"
        Me.btnCheckSystemItemListDown.UseVisualStyleBackColor = False
        '
        'btnCheckSystemItemListUp
        '
        Me.btnCheckSystemItemListUp.BackColor = System.Drawing.SystemColors.Control
        Me.btnCheckSystemItemListUp.Location = New System.Drawing.Point(340, 384)
        Me.btnCheckSystemItemListUp.Name = "btnCheckSystemItemListUp"
        Me.btnCheckSystemItemListUp.Size = New System.Drawing.Size(32, 64)
        Me.btnCheckSystemItemListUp.TabIndex = 12
        Me.btnCheckSystemItemListUp.Text = "↑"
        Me.btnCheckSystemItemListUp.UseVisualStyleBackColor = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.Location = New System.Drawing.Point(688, 348)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(19, 13)
        Me.Label41.TabIndex = 19
        Me.Label41.Text = "で"
        '
        'cmbCheckSystemIDItem
        '
        Me.cmbCheckSystemIDItem.FormattingEnabled = True
        Me.cmbCheckSystemIDItem.Location = New System.Drawing.Point(536, 344)
        Me.cmbCheckSystemIDItem.Name = "cmbCheckSystemIDItem"
        Me.cmbCheckSystemIDItem.Size = New System.Drawing.Size(152, 21)
        Me.cmbCheckSystemIDItem.TabIndex = 18
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.Location = New System.Drawing.Point(392, 348)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(140, 13)
        Me.Label40.TabIndex = 17
        Me.Label40.Text = "・カルテ番号は項目名が"
        '
        'lsvCheckSystemSampleList
        '
        Me.lsvCheckSystemSampleList.FullRowSelect = True
        Me.lsvCheckSystemSampleList.GridLines = True
        Me.lsvCheckSystemSampleList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvCheckSystemSampleList.HideSelection = False
        Me.lsvCheckSystemSampleList.Location = New System.Drawing.Point(12, 156)
        Me.lsvCheckSystemSampleList.MultiSelect = False
        Me.lsvCheckSystemSampleList.Name = "lsvCheckSystemSampleList"
        Me.lsvCheckSystemSampleList.Size = New System.Drawing.Size(891, 148)
        Me.lsvCheckSystemSampleList.Sorting = System.Windows.Forms.SortOrder.Descending
        Me.lsvCheckSystemSampleList.TabIndex = 6
        Me.lsvCheckSystemSampleList.UseCompatibleStateImageBehavior = False
        Me.lsvCheckSystemSampleList.View = System.Windows.Forms.View.Details
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(500, 468)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(410, 11)
        Me.Label34.TabIndex = 38
        Me.Label34.Text = "※ 外来、入院、ＤＰＣについて指定がない場合は、当該患者の結果をすべて表示します。"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(780, 448)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(121, 13)
        Me.Label31.TabIndex = 37
        Me.Label31.Text = "で区別する。 （任意）"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(640, 448)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(68, 13)
        Me.Label32.TabIndex = 35
        Me.Label32.Text = "の項目の、"
        '
        'cmbCheckSystemDPCPatientItem
        '
        Me.cmbCheckSystemDPCPatientItem.FormattingEnabled = True
        Me.cmbCheckSystemDPCPatientItem.Location = New System.Drawing.Point(500, 444)
        Me.cmbCheckSystemDPCPatientItem.Name = "cmbCheckSystemDPCPatientItem"
        Me.cmbCheckSystemDPCPatientItem.Size = New System.Drawing.Size(136, 21)
        Me.cmbCheckSystemDPCPatientItem.TabIndex = 34
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(392, 448)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(108, 13)
        Me.Label33.TabIndex = 33
        Me.Label33.Text = "・ＤＰＣは項目名が"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(780, 424)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(121, 13)
        Me.Label26.TabIndex = 32
        Me.Label26.Text = "で区別する。 （任意）"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(640, 424)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(68, 13)
        Me.Label28.TabIndex = 30
        Me.Label28.Text = "の項目の、"
        '
        'cmbCheckSystemInPatientItem
        '
        Me.cmbCheckSystemInPatientItem.FormattingEnabled = True
        Me.cmbCheckSystemInPatientItem.Location = New System.Drawing.Point(500, 420)
        Me.cmbCheckSystemInPatientItem.Name = "cmbCheckSystemInPatientItem"
        Me.cmbCheckSystemInPatientItem.Size = New System.Drawing.Size(136, 21)
        Me.cmbCheckSystemInPatientItem.TabIndex = 29
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(392, 424)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(105, 13)
        Me.Label30.TabIndex = 28
        Me.Label30.Text = "・入院は項目名が"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(780, 400)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(121, 13)
        Me.Label27.TabIndex = 27
        Me.Label27.Text = "で区別する。 （任意）"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(640, 400)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(68, 13)
        Me.Label25.TabIndex = 25
        Me.Label25.Text = "の項目の、"
        '
        'cmbCheckSystemOutPatientItem
        '
        Me.cmbCheckSystemOutPatientItem.FormattingEnabled = True
        Me.cmbCheckSystemOutPatientItem.Location = New System.Drawing.Point(500, 396)
        Me.cmbCheckSystemOutPatientItem.Name = "cmbCheckSystemOutPatientItem"
        Me.cmbCheckSystemOutPatientItem.Size = New System.Drawing.Size(136, 21)
        Me.cmbCheckSystemOutPatientItem.TabIndex = 24
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(392, 400)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(105, 13)
        Me.Label24.TabIndex = 23
        Me.Label24.Text = "・外来は項目名が"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(852, 372)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(51, 13)
        Me.Label23.TabIndex = 22
        Me.Label23.Text = "（必須）"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.rdiCheckSystemIDProcessing)
        Me.Panel7.Controls.Add(Me.rdiCheckSystemIDNoProcessing)
        Me.Panel7.Location = New System.Drawing.Point(520, 366)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(332, 24)
        Me.Panel7.TabIndex = 21
        '
        'rdiCheckSystemIDProcessing
        '
        Me.rdiCheckSystemIDProcessing.AutoSize = True
        Me.rdiCheckSystemIDProcessing.Location = New System.Drawing.Point(132, 4)
        Me.rdiCheckSystemIDProcessing.Name = "rdiCheckSystemIDProcessing"
        Me.rdiCheckSystemIDProcessing.Size = New System.Drawing.Size(196, 17)
        Me.rdiCheckSystemIDProcessing.TabIndex = 1
        Me.rdiCheckSystemIDProcessing.TabStop = True
        Me.rdiCheckSystemIDProcessing.Text = "［カルテ番号］設定と同様に扱う"
        Me.rdiCheckSystemIDProcessing.UseVisualStyleBackColor = True
        '
        'rdiCheckSystemIDNoProcessing
        '
        Me.rdiCheckSystemIDNoProcessing.AutoSize = True
        Me.rdiCheckSystemIDNoProcessing.Location = New System.Drawing.Point(4, 4)
        Me.rdiCheckSystemIDNoProcessing.Name = "rdiCheckSystemIDNoProcessing"
        Me.rdiCheckSystemIDNoProcessing.Size = New System.Drawing.Size(123, 17)
        Me.rdiCheckSystemIDNoProcessing.TabIndex = 0
        Me.rdiCheckSystemIDNoProcessing.TabStop = True
        Me.rdiCheckSystemIDNoProcessing.Text = "そのまま利用する"
        Me.rdiCheckSystemIDNoProcessing.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(408, 372)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(111, 13)
        Me.Label21.TabIndex = 20
        Me.Label21.Text = "記録内容の番号は"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Moccasin
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(392, 324)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(404, 18)
        Me.Label19.TabIndex = 16
        Me.Label19.Text = "Step.3　点検結果の取り込みについて、以下の項目を設定します。"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lsvCheckSystemItemList
        '
        Me.lsvCheckSystemItemList.CheckBoxes = True
        Me.lsvCheckSystemItemList.FullRowSelect = True
        Me.lsvCheckSystemItemList.GridLines = True
        Me.lsvCheckSystemItemList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lsvCheckSystemItemList.HideSelection = False
        Me.lsvCheckSystemItemList.Location = New System.Drawing.Point(12, 384)
        Me.lsvCheckSystemItemList.Name = "lsvCheckSystemItemList"
        Me.lsvCheckSystemItemList.Size = New System.Drawing.Size(328, 128)
        Me.lsvCheckSystemItemList.Sorting = System.Windows.Forms.SortOrder.Descending
        Me.lsvCheckSystemItemList.TabIndex = 11
        Me.lsvCheckSystemItemList.UseCompatibleStateImageBehavior = False
        Me.lsvCheckSystemItemList.View = System.Windows.Forms.View.Details
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.Location = New System.Drawing.Point(12, 368)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(89, 13)
        Me.Label36.TabIndex = 10
        Me.Label36.Text = "表示項目リスト"
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.Location = New System.Drawing.Point(12, 348)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(312, 16)
        Me.Label35.TabIndex = 9
        Me.Label35.Text = "表示する項目をチェックし、表示順に並び替えします。"
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Moccasin
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label29.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(12, 324)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(262, 18)
        Me.Label29.TabIndex = 8
        Me.Label29.Text = "Step.2　表示する項目を選択してください。"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Location = New System.Drawing.Point(380, 320)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(4, 212)
        Me.Panel9.TabIndex = 15
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Location = New System.Drawing.Point(12, 312)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(892, 4)
        Me.Panel5.TabIndex = 7
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(12, 140)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(219, 13)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "点検結果ファイル内容 （サンプル表示）"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Location = New System.Drawing.Point(12, 128)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(892, 4)
        Me.Panel4.TabIndex = 4
        '
        'btnCheckSystemSampleRead
        '
        Me.btnCheckSystemSampleRead.BackColor = System.Drawing.SystemColors.Control
        Me.btnCheckSystemSampleRead.Location = New System.Drawing.Point(652, 80)
        Me.btnCheckSystemSampleRead.Name = "btnCheckSystemSampleRead"
        Me.btnCheckSystemSampleRead.Size = New System.Drawing.Size(252, 40)
        Me.btnCheckSystemSampleRead.TabIndex = 3
        Me.btnCheckSystemSampleRead.Text = "点検結果ファイルを選択して読み込む"
        Me.btnCheckSystemSampleRead.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(12, 104)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(621, 13)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "右の「点検結果ファイルを選択して読み込む」ボタンをクリックして、CSV形式の結果ファイルをまとめて選択します。"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Moccasin
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(12, 80)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(376, 18)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Step.1　点検結果のCSVファイルを、設定用に読み込みます。"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(910, 69)
        Me.Panel3.TabIndex = 0
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(8, 48)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(589, 13)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "・取り込むファイルには、項目名が必要です。項目名がない場合は、取り込む前に追加する必要があります。"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 28)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(885, 13)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "・カルテ番号がファイルに記録されていれば、メーカーを問わず利用することができますが、取り込める形式はCSV形式に限ります。" & _
            " 必要に応じて変換してください。"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(839, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "・他の点検システムから出力された点検結果ファイルの取り込み方法をここで設定し、レセプトファイル設定でレセプトファイルと一緒に登録" & _
            "して利用します。"
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog1"
        '
        'cmbCheckSystemSinryoNengetuItem
        '
        Me.cmbCheckSystemSinryoNengetuItem.FormattingEnabled = True
        Me.cmbCheckSystemSinryoNengetuItem.Location = New System.Drawing.Point(524, 484)
        Me.cmbCheckSystemSinryoNengetuItem.Name = "cmbCheckSystemSinryoNengetuItem"
        Me.cmbCheckSystemSinryoNengetuItem.Size = New System.Drawing.Size(136, 21)
        Me.cmbCheckSystemSinryoNengetuItem.TabIndex = 40
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label44.Location = New System.Drawing.Point(392, 488)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(131, 13)
        Me.Label44.TabIndex = 39
        Me.Label44.Text = "・診療年月は項目名が"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.Location = New System.Drawing.Point(660, 488)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(121, 13)
        Me.Label47.TabIndex = 41
        Me.Label47.Text = "で区別する。 （任意）"
        '
        'btnCheckSystemSinryoNengetuHint
        '
        Me.btnCheckSystemSinryoNengetuHint.BackColor = System.Drawing.SystemColors.Control
        Me.btnCheckSystemSinryoNengetuHint.Location = New System.Drawing.Point(780, 484)
        Me.btnCheckSystemSinryoNengetuHint.Name = "btnCheckSystemSinryoNengetuHint"
        Me.btnCheckSystemSinryoNengetuHint.Size = New System.Drawing.Size(48, 22)
        Me.btnCheckSystemSinryoNengetuHint.TabIndex = 42
        Me.btnCheckSystemSinryoNengetuHint.Text = "ヒント"
        Me.btnCheckSystemSinryoNengetuHint.UseVisualStyleBackColor = False
        '
        'Form_SettingOther
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(944, 681)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_SettingOther"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "共通設定"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.tpKarteID.ResumeLayout(False)
        Me.tpKarteID.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nudIDRange3Ed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIDRange3St, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIDRange2Ed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIDRange2St, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIDRange1Ed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIDRange1St, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpSchedule.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.nudSchedulePeriodPrivate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.nudSchedulePeriodCommon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.tpMessage.ResumeLayout(False)
        Me.tpMessage.PerformLayout()
        CType(Me.nudMsgDeleteAfterDay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.nudMsgGetSecond, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMsgGetRangeEd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMsgGetRangeSt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpCheckSystem.ResumeLayout(False)
        Me.tpCheckSystem.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpKarteID As System.Windows.Forms.TabPage
    Friend WithEvents tpCheckSystem As System.Windows.Forms.TabPage
    Friend WithEvents tpMessage As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbIDSplitNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtIDSplitStr As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rdiIDSplitProcessing As System.Windows.Forms.RadioButton
    Friend WithEvents rdiIDNoProcessing As System.Windows.Forms.RadioButton
    Friend WithEvents txtIDRange3Item As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents nudIDRange3Ed As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents nudIDRange3St As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkIDRange3Use As System.Windows.Forms.CheckBox
    Friend WithEvents txtIDRange2Item As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents nudIDRange2Ed As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents nudIDRange2St As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkIDRange2Use As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents nudIDRange1Ed As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents nudIDRange1St As System.Windows.Forms.NumericUpDown
    Friend WithEvents rdiIDRangeProcessing As System.Windows.Forms.RadioButton
    Friend WithEvents txtIDSplitItem2 As System.Windows.Forms.TextBox
    Friend WithEvents chkIDSplitUse2 As System.Windows.Forms.CheckBox
    Friend WithEvents txtIDSplitItem1 As System.Windows.Forms.TextBox
    Friend WithEvents chkIDSplitUse1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkMsgDeleteAfterPass As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents nudMsgDeleteAfterDay As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkMsgDeleteAfterRead As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btnCheckSystemSampleRead As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents lsvCheckSystemSampleList As System.Windows.Forms.ListView
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents cmbCheckSystemDPCPatientItem As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents cmbCheckSystemInPatientItem As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cmbCheckSystemOutPatientItem As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents rdiCheckSystemIDProcessing As System.Windows.Forms.RadioButton
    Friend WithEvents rdiCheckSystemIDNoProcessing As System.Windows.Forms.RadioButton
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lsvCheckSystemItemList As System.Windows.Forms.ListView
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents chkIDDeleteZero As System.Windows.Forms.CheckBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents nudMsgGetSecond As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkMsgGetSecondLock As System.Windows.Forms.CheckBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents nudMsgGetRangeEd As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents nudMsgGetRangeSt As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents cmbCheckSystemIDItem As System.Windows.Forms.ComboBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents chkIDOtherDeleteZero As System.Windows.Forms.CheckBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents btnCheckSystemItemListDown As System.Windows.Forms.Button
    Friend WithEvents btnCheckSystemItemListUp As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmbCheckSystemDPCPatientItemStr As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCheckSystemInPatientItemStr As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCheckSystemOutPatientItemStr As System.Windows.Forms.ComboBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtCheckSystemName As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents tpSchedule As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents nudSchedulePeriodPrivate As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents nudSchedulePeriodCommon As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents btnCheckSystemClear As System.Windows.Forms.Button
    Friend WithEvents btnCheckSystemSinryoNengetuHint As System.Windows.Forms.Button
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents cmbCheckSystemSinryoNengetuItem As System.Windows.Forms.ComboBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
End Class
