Partial Class Form_SateiHenrei
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。  'コードの変更にはコード エディターを使用しないでください。 
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SateiHenrei))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tp1Check = New System.Windows.Forms.TabPage()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.chkHO000003 = New System.Windows.Forms.CheckBox()
        Me.chkHO000002 = New System.Windows.Forms.CheckBox()
        Me.chkHO000001 = New System.Windows.Forms.CheckBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbSY000006Month = New System.Windows.Forms.ComboBox()
        Me.chkSY000006 = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.nudSY000005N = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.nudSY000005G = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.rdiSY000005SOIN = New System.Windows.Forms.RadioButton()
        Me.rdiSY000005SOOUT = New System.Windows.Forms.RadioButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.chkSY000005 = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkSY000004Tenki = New System.Windows.Forms.CheckBox()
        Me.cmbSY000004Month = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkSY000004 = New System.Windows.Forms.CheckBox()
        Me.chkSY000003 = New System.Windows.Forms.CheckBox()
        Me.chkSY000002 = New System.Windows.Forms.CheckBox()
        Me.chkSY000001 = New System.Windows.Forms.CheckBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.chkSI200001Opt1 = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.chkSI000004 = New System.Windows.Forms.CheckBox()
        Me.chkSI000003 = New System.Windows.Forms.CheckBox()
        Me.chkSI000002 = New System.Windows.Forms.CheckBox()
        Me.chkSI600001 = New System.Windows.Forms.CheckBox()
        Me.chkSI200001 = New System.Windows.Forms.CheckBox()
        Me.chkSI000001 = New System.Windows.Forms.CheckBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.nudIY220001K = New System.Windows.Forms.NumericUpDown()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.chkIY220001 = New System.Windows.Forms.CheckBox()
        Me.chkIY230001 = New System.Windows.Forms.CheckBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.chkCO000001Opt2 = New System.Windows.Forms.CheckBox()
        Me.chkCO000001Opt1 = New System.Windows.Forms.CheckBox()
        Me.chkCO000001 = New System.Windows.Forms.CheckBox()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.chkOT000001 = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnCheckReleaseAll = New System.Windows.Forms.Button()
        Me.btnCheckSelectAll = New System.Windows.Forms.Button()
        Me.chkSateiHenreiCheck = New System.Windows.Forms.CheckBox()
        Me.tp2CustomizeCheck = New System.Windows.Forms.TabPage()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblSIH00002Cnt = New System.Windows.Forms.Label()
        Me.lblSIH00001Cnt = New System.Windows.Forms.Label()
        Me.btnSIH00002 = New System.Windows.Forms.Button()
        Me.btnSIH00001 = New System.Windows.Forms.Button()
        Me.chkSIH00002 = New System.Windows.Forms.CheckBox()
        Me.chkSIH00001 = New System.Windows.Forms.CheckBox()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.lblSIHKA005Cnt = New System.Windows.Forms.Label()
        Me.btnSIHKA005 = New System.Windows.Forms.Button()
        Me.chkSIHKA005 = New System.Windows.Forms.CheckBox()
        Me.lblSIHKA004Cnt = New System.Windows.Forms.Label()
        Me.btnSIHKA004 = New System.Windows.Forms.Button()
        Me.chkSIHKA004 = New System.Windows.Forms.CheckBox()
        Me.lblSIHKA003Cnt = New System.Windows.Forms.Label()
        Me.btnSIHKA003 = New System.Windows.Forms.Button()
        Me.chkSIHKA003 = New System.Windows.Forms.CheckBox()
        Me.lblSIHKA002Cnt = New System.Windows.Forms.Label()
        Me.btnSIHKA002 = New System.Windows.Forms.Button()
        Me.chkSIHKA002 = New System.Windows.Forms.CheckBox()
        Me.lblSIHKA001Cnt = New System.Windows.Forms.Label()
        Me.btnSIHKA001 = New System.Windows.Forms.Button()
        Me.chkSIHKA001 = New System.Windows.Forms.CheckBox()
        Me.lblSIH60002Cnt = New System.Windows.Forms.Label()
        Me.btnSIH60002 = New System.Windows.Forms.Button()
        Me.chkSIH60002 = New System.Windows.Forms.CheckBox()
        Me.lblSIH60001Cnt = New System.Windows.Forms.Label()
        Me.btnSIH60001 = New System.Windows.Forms.Button()
        Me.chkSIH60001 = New System.Windows.Forms.CheckBox()
        Me.pnlCustomRight = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.btnGetStrItem = New System.Windows.Forms.Button()
        Me.btnGetMasterItem = New System.Windows.Forms.Button()
        Me.btnListSelect = New System.Windows.Forms.Button()
        Me.btnListDelete = New System.Windows.Forms.Button()
        Me.btnListAllSelect = New System.Windows.Forms.Button()
        Me.btnListAllRelease = New System.Windows.Forms.Button()
        Me.btnListDown = New System.Windows.Forms.Button()
        Me.btnListUp = New System.Windows.Forms.Button()
        Me.lsvSelectList = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.pnlTitleArea = New System.Windows.Forms.Panel()
        Me.lblSelectListEditTitle = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pnlCustomizeTitleArea = New System.Windows.Forms.Panel()
        Me.lsvTitleList = New System.Windows.Forms.ListView()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.btnTitleListAdd = New System.Windows.Forms.Button()
        Me.btnTitleListSelect = New System.Windows.Forms.Button()
        Me.btnTitleListDelete = New System.Windows.Forms.Button()
        Me.btnTitleListAllSelect = New System.Windows.Forms.Button()
        Me.btnTitleListAllRelease = New System.Windows.Forms.Button()
        Me.btnTitleListDown = New System.Windows.Forms.Button()
        Me.btnTitleListUp = New System.Windows.Forms.Button()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.lblSelectListEditItemTitle = New System.Windows.Forms.Label()
        Me.lblItemListTitle = New System.Windows.Forms.Label()
        Me.pnlCustomizeOptionArea = New System.Windows.Forms.Panel()
        Me.pnlCustomizeOptionSuu = New System.Windows.Forms.Panel()
        Me.nudCustomizeOptionSuu = New System.Windows.Forms.NumericUpDown()
        Me.lblCustomizeOptionSuuStr = New System.Windows.Forms.Label()
        Me.pnlCustomizeOptionTitle = New System.Windows.Forms.Panel()
        Me.txtCustomizeOptionTitle = New System.Windows.Forms.TextBox()
        Me.lblCustomizeOptionTitleStr = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnHiCheckReleaseAll = New System.Windows.Forms.Button()
        Me.btnHiCheckSelectAll = New System.Windows.Forms.Button()
        Me.chkSateiHenreiHiCheck = New System.Windows.Forms.CheckBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkIY200001 = New System.Windows.Forms.CheckBox()
        Me.nudIY200001K = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tp1Check.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.nudSY000005N, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSY000005G, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.nudIY220001K, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.tp2CustomizeCheck.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.pnlCustomRight.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.pnlTitleArea.SuspendLayout()
        Me.pnlCustomizeTitleArea.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.pnlCustomizeOptionArea.SuspendLayout()
        Me.pnlCustomizeOptionSuu.SuspendLayout()
        CType(Me.nudCustomizeOptionSuu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCustomizeOptionTitle.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.nudIY200001K, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1008, 60)
        Me.Panel1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(884, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "チェック機能は、レセプト点検で見つけにくいものをお知らせする機能です。カスタマイズチェック機能は簡単なプログラミング感覚で必要なチェック機能を作成することができます。"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(939, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "査定及び返戻対策を行います。査定や返戻された項目やコメントを登録すると、同条件のレセプトを表示した際にお知らせします。また、設定した内容でリストを作成することもできます。"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.btnUpdate)
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 653)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1008, 48)
        Me.Panel2.TabIndex = 2
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.Location = New System.Drawing.Point(820, 8)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(88, 32)
        Me.btnUpdate.TabIndex = 0
        Me.btnUpdate.Text = "更新"
        Me.btnUpdate.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Location = New System.Drawing.Point(912, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 32)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tp1Check)
        Me.TabControl1.Controls.Add(Me.tp2CustomizeCheck)
        Me.TabControl1.Location = New System.Drawing.Point(8, 68)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(992, 576)
        Me.TabControl1.TabIndex = 1
        '
        'tp1Check
        '
        Me.tp1Check.AutoScroll = True
        Me.tp1Check.BackColor = System.Drawing.SystemColors.Control
        Me.tp1Check.Controls.Add(Me.TabControl2)
        Me.tp1Check.Controls.Add(Me.Panel3)
        Me.tp1Check.Location = New System.Drawing.Point(4, 23)
        Me.tp1Check.Name = "tp1Check"
        Me.tp1Check.Padding = New System.Windows.Forms.Padding(3)
        Me.tp1Check.Size = New System.Drawing.Size(984, 549)
        Me.tp1Check.TabIndex = 2
        Me.tp1Check.Text = "チェック機能"
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage9)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Controls.Add(Me.TabPage8)
        Me.TabControl2.Controls.Add(Me.TabPage10)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(3, 36)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(978, 510)
        Me.TabControl2.TabIndex = 1
        '
        'TabPage9
        '
        Me.TabPage9.AutoScroll = True
        Me.TabPage9.Controls.Add(Me.chkHO000003)
        Me.TabPage9.Controls.Add(Me.chkHO000002)
        Me.TabPage9.Controls.Add(Me.chkHO000001)
        Me.TabPage9.Location = New System.Drawing.Point(4, 23)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(970, 483)
        Me.TabPage9.TabIndex = 5
        Me.TabPage9.Text = "保険・公費等"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'chkHO000003
        '
        Me.chkHO000003.AutoSize = True
        Me.chkHO000003.Location = New System.Drawing.Point(12, 60)
        Me.chkHO000003.Name = "chkHO000003"
        Me.chkHO000003.Size = New System.Drawing.Size(335, 17)
        Me.chkHO000003.TabIndex = 4
        Me.chkHO000003.Text = "公費負担医療の法別優先順位誤り　（地方単独事業除く）"
        Me.chkHO000003.UseVisualStyleBackColor = True
        '
        'chkHO000002
        '
        Me.chkHO000002.AutoSize = True
        Me.chkHO000002.Location = New System.Drawing.Point(12, 36)
        Me.chkHO000002.Name = "chkHO000002"
        Me.chkHO000002.Size = New System.Drawing.Size(347, 17)
        Me.chkHO000002.TabIndex = 3
        Me.chkHO000002.Text = "公費負担者番号の桁数及び入力誤り、受給者番号入力もれ"
        Me.chkHO000002.UseVisualStyleBackColor = True
        '
        'chkHO000001
        '
        Me.chkHO000001.AutoSize = True
        Me.chkHO000001.Location = New System.Drawing.Point(12, 12)
        Me.chkHO000001.Name = "chkHO000001"
        Me.chkHO000001.Size = New System.Drawing.Size(321, 17)
        Me.chkHO000001.TabIndex = 2
        Me.chkHO000001.Text = "保険者番号の桁数及び入力誤り、保険証番号入力もれ"
        Me.chkHO000001.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.AutoScroll = True
        Me.TabPage4.Controls.Add(Me.Label5)
        Me.TabPage4.Controls.Add(Me.cmbSY000006Month)
        Me.TabPage4.Controls.Add(Me.chkSY000006)
        Me.TabPage4.Controls.Add(Me.Label20)
        Me.TabPage4.Controls.Add(Me.Label18)
        Me.TabPage4.Controls.Add(Me.nudSY000005N)
        Me.TabPage4.Controls.Add(Me.Label19)
        Me.TabPage4.Controls.Add(Me.Label17)
        Me.TabPage4.Controls.Add(Me.nudSY000005G)
        Me.TabPage4.Controls.Add(Me.Label16)
        Me.TabPage4.Controls.Add(Me.Panel4)
        Me.TabPage4.Controls.Add(Me.Label14)
        Me.TabPage4.Controls.Add(Me.chkSY000005)
        Me.TabPage4.Controls.Add(Me.Label15)
        Me.TabPage4.Controls.Add(Me.Label4)
        Me.TabPage4.Controls.Add(Me.chkSY000004Tenki)
        Me.TabPage4.Controls.Add(Me.cmbSY000004Month)
        Me.TabPage4.Controls.Add(Me.Label3)
        Me.TabPage4.Controls.Add(Me.chkSY000004)
        Me.TabPage4.Controls.Add(Me.chkSY000003)
        Me.TabPage4.Controls.Add(Me.chkSY000002)
        Me.TabPage4.Controls.Add(Me.chkSY000001)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(970, 484)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "傷病名"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(460, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(161, 13)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "以上経過（医科出来高のみ）"
        '
        'cmbSY000006Month
        '
        Me.cmbSY000006Month.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSY000006Month.FormattingEnabled = True
        Me.cmbSY000006Month.Items.AddRange(New Object() {"１ヵ月", "２ヵ月", "３ヵ月", "４ヵ月", "５ヵ月", "６ヵ月", "７ヵ月", "８ヵ月", "９ヵ月", "10ヵ月", "11ヵ月", "12ヵ月"})
        Me.cmbSY000006Month.Location = New System.Drawing.Point(392, 140)
        Me.cmbSY000006Month.Name = "cmbSY000006Month"
        Me.cmbSY000006Month.Size = New System.Drawing.Size(64, 21)
        Me.cmbSY000006Month.TabIndex = 35
        '
        'chkSY000006
        '
        Me.chkSY000006.AutoSize = True
        Me.chkSY000006.Location = New System.Drawing.Point(12, 144)
        Me.chkSY000006.Name = "chkSY000006"
        Me.chkSY000006.Size = New System.Drawing.Size(380, 17)
        Me.chkSY000006.TabIndex = 34
        Me.chkSY000006.Text = "症状、兆候等（ICD-10Rコード）が一定期間経過（診療開始月から）"
        Me.ToolTip1.SetToolTip(Me.chkSY000006, "症状、兆候等の病名（ICD-10のRコード）は病名を確定したり、症状が治まった場合は転帰する必要があります。" & vbCrLf & "病名を確定せず症状のまま請求を続けると査定されやすくなります。")
        Me.chkSY000006.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(324, 128)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(240, 12)
        Me.Label20.TabIndex = 32
        Me.Label20.Text = "（件数「０」の場合はチェックしません）"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(504, 108)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 16)
        Me.Label18.TabIndex = 29
        Me.Label18.Text = "件以上"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudSY000005N
        '
        Me.nudSY000005N.Location = New System.Drawing.Point(460, 106)
        Me.nudSY000005N.Name = "nudSY000005N"
        Me.nudSY000005N.Size = New System.Drawing.Size(44, 20)
        Me.nudSY000005N.TabIndex = 28
        Me.nudSY000005N.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(400, 108)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(60, 16)
        Me.Label19.TabIndex = 27
        Me.Label19.Text = "入院病名"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(352, 108)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 16)
        Me.Label17.TabIndex = 26
        Me.Label17.Text = "件以上"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudSY000005G
        '
        Me.nudSY000005G.Location = New System.Drawing.Point(308, 106)
        Me.nudSY000005G.Name = "nudSY000005G"
        Me.nudSY000005G.Size = New System.Drawing.Size(44, 20)
        Me.nudSY000005G.TabIndex = 25
        Me.nudSY000005G.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(248, 108)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(60, 16)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "外来病名"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.rdiSY000005SOIN)
        Me.Panel4.Controls.Add(Me.rdiSY000005SOOUT)
        Me.Panel4.Location = New System.Drawing.Point(572, 108)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(284, 16)
        Me.Panel4.TabIndex = 30
        '
        'rdiSY000005SOIN
        '
        Me.rdiSY000005SOIN.AutoSize = True
        Me.rdiSY000005SOIN.Checked = True
        Me.rdiSY000005SOIN.Location = New System.Drawing.Point(0, 0)
        Me.rdiSY000005SOIN.Name = "rdiSY000005SOIN"
        Me.rdiSY000005SOIN.Size = New System.Drawing.Size(129, 17)
        Me.rdiSY000005SOIN.TabIndex = 0
        Me.rdiSY000005SOIN.TabStop = True
        Me.rdiSY000005SOIN.Text = "疑いも件数に含める"
        Me.rdiSY000005SOIN.UseVisualStyleBackColor = True
        '
        'rdiSY000005SOOUT
        '
        Me.rdiSY000005SOOUT.AutoSize = True
        Me.rdiSY000005SOOUT.Location = New System.Drawing.Point(136, 0)
        Me.rdiSY000005SOOUT.Name = "rdiSY000005SOOUT"
        Me.rdiSY000005SOOUT.Size = New System.Drawing.Size(142, 17)
        Me.rdiSY000005SOOUT.TabIndex = 1
        Me.rdiSY000005SOOUT.TabStop = True
        Me.rdiSY000005SOOUT.Text = "疑いは件数に含めない"
        Me.rdiSY000005SOOUT.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(552, 108)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(16, 16)
        Me.Label14.TabIndex = 31
        Me.Label14.Text = "→"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkSY000005
        '
        Me.chkSY000005.AutoSize = True
        Me.chkSY000005.Location = New System.Drawing.Point(12, 108)
        Me.chkSY000005.Name = "chkSY000005"
        Me.chkSY000005.Size = New System.Drawing.Size(223, 17)
        Me.chkSY000005.TabIndex = 22
        Me.chkSY000005.Text = "病名の多いレセプト(医科出来高のみ)"
        Me.ToolTip1.SetToolTip(Me.chkSY000005, "病名が多い、又は未治療の病名が多数残っていると、返戻される場合があります。")
        Me.chkSY000005.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(232, 108)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 16)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "→"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(300, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "以上経過"
        '
        'chkSY000004Tenki
        '
        Me.chkSY000004Tenki.AutoSize = True
        Me.chkSY000004Tenki.Location = New System.Drawing.Point(484, 84)
        Me.chkSY000004Tenki.Name = "chkSY000004Tenki"
        Me.chkSY000004Tenki.Size = New System.Drawing.Size(191, 17)
        Me.chkSY000004Tenki.TabIndex = 14
        Me.chkSY000004Tenki.Text = "転帰された疑い病名は無視する"
        Me.chkSY000004Tenki.UseVisualStyleBackColor = True
        '
        'cmbSY000004Month
        '
        Me.cmbSY000004Month.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSY000004Month.FormattingEnabled = True
        Me.cmbSY000004Month.Items.AddRange(New Object() {"１ヵ月", "２ヵ月", "３ヵ月", "４ヵ月", "５ヵ月", "６ヵ月", "７ヵ月", "８ヵ月", "９ヵ月", "10ヵ月", "11ヵ月", "12ヵ月"})
        Me.cmbSY000004Month.Location = New System.Drawing.Point(232, 80)
        Me.cmbSY000004Month.Name = "cmbSY000004Month"
        Me.cmbSY000004Month.Size = New System.Drawing.Size(64, 21)
        Me.cmbSY000004Month.TabIndex = 12
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(360, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 16)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "（医科出来高のみ）→"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkSY000004
        '
        Me.chkSY000004.AutoSize = True
        Me.chkSY000004.Location = New System.Drawing.Point(12, 84)
        Me.chkSY000004.Name = "chkSY000004"
        Me.chkSY000004.Size = New System.Drawing.Size(222, 17)
        Me.chkSY000004.TabIndex = 11
        Me.chkSY000004.Text = "疑い病名消し忘れ（診療開始月から）"
        Me.ToolTip1.SetToolTip(Me.chkSY000004, "疑い病名の消し忘れを見つけます。" & vbCrLf & "確定にし忘れた場合は診療の内容により、査定又は返戻されることがあります。")
        Me.chkSY000004.UseVisualStyleBackColor = True
        '
        'chkSY000003
        '
        Me.chkSY000003.AutoSize = True
        Me.chkSY000003.Location = New System.Drawing.Point(12, 60)
        Me.chkSY000003.Name = "chkSY000003"
        Me.chkSY000003.Size = New System.Drawing.Size(432, 17)
        Me.chkSY000003.TabIndex = 2
        Me.chkSY000003.Text = "初診料算定日より過去の傷病名がある（診療開始日誤り）（医科出来高のみ）"
        Me.ToolTip1.SetToolTip(Me.chkSY000003, "初診料算定日より過去の傷病名がある場合は再診料へ査定又は返戻されます。" & vbCrLf & "過去の傷病名の転帰もれ又は傷病名の診療開始日誤り、若しくは初診料の算定誤りが考えられます。")
        Me.chkSY000003.UseVisualStyleBackColor = True
        '
        'chkSY000002
        '
        Me.chkSY000002.AutoSize = True
        Me.chkSY000002.Location = New System.Drawing.Point(12, 36)
        Me.chkSY000002.Name = "chkSY000002"
        Me.chkSY000002.Size = New System.Drawing.Size(482, 17)
        Me.chkSY000002.TabIndex = 1
        Me.chkSY000002.Text = "初診料算定日に診療開始日となる傷病名がない（診療開始日誤り）（医科出来高のみ）"
        Me.ToolTip1.SetToolTip(Me.chkSY000002, "初診料算定日は診療開始日となる傷病名の登録が必要です。" & vbCrLf & "傷病名の登録もれ又は傷病名の診療開始日誤りが考えられます。")
        Me.chkSY000002.UseVisualStyleBackColor = True
        '
        'chkSY000001
        '
        Me.chkSY000001.AutoSize = True
        Me.chkSY000001.Location = New System.Drawing.Point(12, 12)
        Me.chkSY000001.Name = "chkSY000001"
        Me.chkSY000001.Size = New System.Drawing.Size(318, 17)
        Me.chkSY000001.TabIndex = 0
        Me.chkSY000001.Text = "診療行為等のない日に傷病名がある（診療開始日誤り）"
        Me.ToolTip1.SetToolTip(Me.chkSY000001, "診療行為等がない日が診療開始日となっている傷病名が登録されています。" & vbCrLf & "傷病名の診療開始日誤り又は診療行為の算定日誤りが考えられます。")
        Me.chkSY000001.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.AutoScroll = True
        Me.TabPage5.Controls.Add(Me.chkSI200001Opt1)
        Me.TabPage5.Controls.Add(Me.Label23)
        Me.TabPage5.Controls.Add(Me.Label22)
        Me.TabPage5.Controls.Add(Me.Label21)
        Me.TabPage5.Controls.Add(Me.Label13)
        Me.TabPage5.Controls.Add(Me.Label12)
        Me.TabPage5.Controls.Add(Me.Label11)
        Me.TabPage5.Controls.Add(Me.Label10)
        Me.TabPage5.Controls.Add(Me.chkSI000004)
        Me.TabPage5.Controls.Add(Me.chkSI000003)
        Me.TabPage5.Controls.Add(Me.chkSI000002)
        Me.TabPage5.Controls.Add(Me.chkSI600001)
        Me.TabPage5.Controls.Add(Me.chkSI200001)
        Me.TabPage5.Controls.Add(Me.chkSI000001)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(970, 484)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "診療行為"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'chkSI200001Opt1
        '
        Me.chkSI200001Opt1.AutoSize = True
        Me.chkSI200001Opt1.Location = New System.Drawing.Point(304, 156)
        Me.chkSI200001Opt1.Name = "chkSI200001Opt1"
        Me.chkSI200001Opt1.Size = New System.Drawing.Size(469, 17)
        Me.chkSI200001Opt1.TabIndex = 13
        Me.chkSI200001Opt1.Text = "③薬情は診療識別 60 (検査) 又は 70 (画像診断) に薬剤がある場合はチェックしない"
        Me.ToolTip1.SetToolTip(Me.chkSI200001Opt1, "同一日に院内処方と院外処方は原則認められません。" & vbCrLf & "やむを得ず院内処方と処方箋の発行を行う場合は、処方箋料を算定し、処方料、調剤料、調剤技術基本料は算定しません。" & vbCrLf & "また、同一日に院内処方と院外処方を行った理由のコメントが必要です。" & vbCrLf & "その他、調基算定日に処方料又は調剤料の算定がない場合もお知らせします。ｌ")
        Me.chkSI200001Opt1.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(296, 140)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(370, 13)
        Me.Label23.TabIndex = 12
        Me.Label23.Text = "（③ 調基又は薬情算定日に薬剤料、処方料又は調剤料の算定なし）"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(296, 124)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(346, 13)
        Me.Label22.TabIndex = 11
        Me.Label22.Text = "（② 薬剤料算定ない日に処方料、調剤料、調基又は薬情算定）"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(296, 108)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(337, 13)
        Me.Label21.TabIndex = 10
        Me.Label21.Text = "（① 処方箋料算定日に処方料、調剤料、調基又は薬情算定）"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.PeachPuff
        Me.Label13.Location = New System.Drawing.Point(476, 84)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(415, 13)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "診療行為文字列でチェック　文字列の（）以降は判断しない　＜判断料を除く＞"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.PeachPuff
        Me.Label12.Location = New System.Drawing.Point(476, 60)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(415, 13)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "診療行為文字列でチェック　文字列の（）以降は判断しない　＜判断料を除く＞"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.PowderBlue
        Me.Label11.Location = New System.Drawing.Point(464, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(134, 13)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "診療行為コードでチェック"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.PowderBlue
        Me.Label10.Location = New System.Drawing.Point(464, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(134, 13)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "診療行為コードでチェック"
        '
        'chkSI000004
        '
        Me.chkSI000004.AutoSize = True
        Me.chkSI000004.Location = New System.Drawing.Point(12, 84)
        Me.chkSI000004.Name = "chkSI000004"
        Me.chkSI000004.Size = New System.Drawing.Size(462, 17)
        Me.chkSI000004.TabIndex = 6
        Me.chkSI000004.Text = "同一月に同一文字列の診療行為を２回以上算定（一連、過剰又は重複請求疑い）"
        Me.ToolTip1.SetToolTip(Me.chkSI000004, "同一月に同一の診療行為が２回以上のものを抽出します。" & vbCrLf & "特に問題ないものもたくさんありますが、１月に２回以上算定すると過剰と判断される場合があります。" & vbCrLf & "２回以上算定する場合には、必要に応じて症状詳記やコメントの記載又は傷病名の確認が必要な場合があります。")
        Me.chkSI000004.UseVisualStyleBackColor = True
        '
        'chkSI000003
        '
        Me.chkSI000003.AutoSize = True
        Me.chkSI000003.Location = New System.Drawing.Point(12, 60)
        Me.chkSI000003.Name = "chkSI000003"
        Me.chkSI000003.Size = New System.Drawing.Size(462, 17)
        Me.chkSI000003.TabIndex = 4
        Me.chkSI000003.Text = "同一日に同一文字列の診療行為を２回以上算定（一連、過剰又は重複請求疑い）"
        Me.ToolTip1.SetToolTip(Me.chkSI000003, "同一日に同一の診療行為が２回以上のものを抽出します。" & vbCrLf & "特に問題ないものもたくさんありますが、内容によっては１日につきの診療行為がないか確認が必要です。" & vbCrLf & "１回につき算定できる項目でも、２回以上算定する場合には、症状詳記やコメントの記載又は傷病名の確認が必要な場合があります。")
        Me.chkSI000003.UseVisualStyleBackColor = True
        '
        'chkSI000002
        '
        Me.chkSI000002.AutoSize = True
        Me.chkSI000002.Location = New System.Drawing.Point(12, 36)
        Me.chkSI000002.Name = "chkSI000002"
        Me.chkSI000002.Size = New System.Drawing.Size(452, 17)
        Me.chkSI000002.TabIndex = 2
        Me.chkSI000002.Text = "同一月に同一コードの診療行為を２回以上算定（一連、過剰又は重複請求疑い）"
        Me.ToolTip1.SetToolTip(Me.chkSI000002, "同一月に同一の診療行為が２回以上のものを抽出します。" & vbCrLf & "特に問題ないものもたくさんありますが、１月に２回以上算定すると過剰と判断される場合があります。" & vbCrLf & "２回以上算定する場合には、必要に応じて症状詳記やコメントの記載又は傷病名の確認が必要な場合があります。")
        Me.chkSI000002.UseVisualStyleBackColor = True
        '
        'chkSI600001
        '
        Me.chkSI600001.AutoSize = True
        Me.chkSI600001.Location = New System.Drawing.Point(12, 180)
        Me.chkSI600001.Name = "chkSI600001"
        Me.chkSI600001.Size = New System.Drawing.Size(397, 17)
        Me.chkSI600001.TabIndex = 9
        Me.chkSI600001.Text = "同一日に同一区分のまるめ検査を２回以上算定（まるめ検査算定誤り）"
        Me.ToolTip1.SetToolTip(Me.chkSI600001, "同一日に同一区分の丸め検査を２回以上算定した場合は、返戻や査定となる場合があります。" & vbCrLf & "ただし同日再診の場合や、複数回必要だった理由をコメントすると、認められる場合があります。")
        Me.chkSI600001.UseVisualStyleBackColor = True
        '
        'chkSI200001
        '
        Me.chkSI200001.AutoSize = True
        Me.chkSI200001.Location = New System.Drawing.Point(12, 108)
        Me.chkSI200001.Name = "chkSI200001"
        Me.chkSI200001.Size = New System.Drawing.Size(288, 17)
        Me.chkSI200001.TabIndex = 8
        Me.chkSI200001.Text = "同一日の処方料等算定誤り（処方料等算定誤り）"
        Me.ToolTip1.SetToolTip(Me.chkSI200001, "同一日に院内処方と院外処方は原則認められません。" & vbCrLf & "やむを得ず院内処方と処方箋の発行を行う場合は、処方箋料を算定し、処方料、調剤料、調剤技術基本料は算定しません。" & vbCrLf & "また、同一日に院内処方と院外処方を行った理由のコメントが必要です。" & vbCrLf & "その他、調基算定日に処方料又は調剤料の算定がない場合もお知らせします。ｌ")
        Me.chkSI200001.UseVisualStyleBackColor = True
        '
        'chkSI000001
        '
        Me.chkSI000001.AutoSize = True
        Me.chkSI000001.Location = New System.Drawing.Point(12, 12)
        Me.chkSI000001.Name = "chkSI000001"
        Me.chkSI000001.Size = New System.Drawing.Size(452, 17)
        Me.chkSI000001.TabIndex = 0
        Me.chkSI000001.Text = "同一日に同一コードの診療行為を２回以上算定（一連、過剰又は重複請求疑い）"
        Me.ToolTip1.SetToolTip(Me.chkSI000001, "同一日に同一の診療行為が２回以上のものを抽出します。" & vbCrLf & "特に問題ないものもたくさんありますが、内容によっては１日につきの診療行為がないか確認が必要です。" & vbCrLf & "１回につき算定できる項目でも、２回以上算定する場合には、症状詳記やコメントの記載又は傷病名の確認が必要な場合があります。")
        Me.chkSI000001.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.AutoScroll = True
        Me.TabPage6.Controls.Add(Me.Label25)
        Me.TabPage6.Controls.Add(Me.nudIY200001K)
        Me.TabPage6.Controls.Add(Me.chkIY200001)
        Me.TabPage6.Controls.Add(Me.nudIY220001K)
        Me.TabPage6.Controls.Add(Me.Label24)
        Me.TabPage6.Controls.Add(Me.chkIY220001)
        Me.TabPage6.Controls.Add(Me.chkIY230001)
        Me.TabPage6.Location = New System.Drawing.Point(4, 23)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(970, 483)
        Me.TabPage6.TabIndex = 2
        Me.TabPage6.Text = "医薬品"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'nudIY220001K
        '
        Me.nudIY220001K.Location = New System.Drawing.Point(172, 32)
        Me.nudIY220001K.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudIY220001K.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudIY220001K.Name = "nudIY220001K"
        Me.nudIY220001K.Size = New System.Drawing.Size(44, 20)
        Me.nudIY220001K.TabIndex = 26
        Me.nudIY220001K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudIY220001K.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(220, 36)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(217, 13)
        Me.Label24.TabIndex = 7
        Me.Label24.Text = "回分を超える処方（頓服回数上限超え）"
        '
        'chkIY220001
        '
        Me.chkIY220001.AutoSize = True
        Me.chkIY220001.Location = New System.Drawing.Point(12, 36)
        Me.chkIY220001.Name = "chkIY220001"
        Me.chkIY220001.Size = New System.Drawing.Size(161, 17)
        Me.chkIY220001.TabIndex = 5
        Me.chkIY220001.Text = "同一の頓服薬を同一日に"
        Me.ToolTip1.SetToolTip(Me.chkIY220001, "一度に処方する頓服薬は、回数が多いと査定されやすくなります。必要に応じてコメントを記載しましょう。")
        Me.chkIY220001.UseVisualStyleBackColor = True
        '
        'chkIY230001
        '
        Me.chkIY230001.AutoSize = True
        Me.chkIY230001.Location = New System.Drawing.Point(12, 12)
        Me.chkIY230001.Name = "chkIY230001"
        Me.chkIY230001.Size = New System.Drawing.Size(408, 17)
        Me.chkIY230001.TabIndex = 4
        Me.chkIY230001.Text = "同一の外用薬を１日２回以上算定（外用薬の算定方法誤り）（外来のみ）"
        Me.ToolTip1.SetToolTip(Me.chkIY230001, "同一の外用薬はまとめて総量とし、１回で請求しなければなりません。")
        Me.chkIY230001.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.AutoScroll = True
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(970, 484)
        Me.TabPage7.TabIndex = 3
        Me.TabPage7.Text = "特定器材"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.AutoScroll = True
        Me.TabPage8.Controls.Add(Me.chkCO000001Opt2)
        Me.TabPage8.Controls.Add(Me.chkCO000001Opt1)
        Me.TabPage8.Controls.Add(Me.chkCO000001)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(970, 484)
        Me.TabPage8.TabIndex = 4
        Me.TabPage8.Text = "コメント"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'chkCO000001Opt2
        '
        Me.chkCO000001Opt2.AutoSize = True
        Me.chkCO000001Opt2.Location = New System.Drawing.Point(28, 48)
        Me.chkCO000001Opt2.Name = "chkCO000001Opt2"
        Me.chkCO000001Opt2.Size = New System.Drawing.Size(560, 17)
        Me.chkCO000001Opt2.TabIndex = 5
        Me.chkCO000001Opt2.Text = "「検査年月日」及び「検査値」を記録するコメントの検査年月日が、診療年月の翌月以降の場合に警告"
        Me.chkCO000001Opt2.UseVisualStyleBackColor = True
        '
        'chkCO000001Opt1
        '
        Me.chkCO000001Opt1.AutoSize = True
        Me.chkCO000001Opt1.Location = New System.Drawing.Point(28, 32)
        Me.chkCO000001Opt1.Name = "chkCO000001Opt1"
        Me.chkCO000001Opt1.Size = New System.Drawing.Size(431, 17)
        Me.chkCO000001Opt1.TabIndex = 4
        Me.chkCO000001Opt1.Text = "「年月日」を記録するコメントの年月日が、診療年月の翌月以降の場合に警告"
        Me.chkCO000001Opt1.UseVisualStyleBackColor = True
        '
        'chkCO000001
        '
        Me.chkCO000001.AutoSize = True
        Me.chkCO000001.Location = New System.Drawing.Point(12, 12)
        Me.chkCO000001.Name = "chkCO000001"
        Me.chkCO000001.Size = New System.Drawing.Size(330, 17)
        Me.chkCO000001.TabIndex = 3
        Me.chkCO000001.Text = "コメントの入力規則誤り （入力形式の誤りや漏れをチェック）"
        Me.chkCO000001.UseVisualStyleBackColor = True
        '
        'TabPage10
        '
        Me.TabPage10.AutoScroll = True
        Me.TabPage10.Controls.Add(Me.chkOT000001)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(970, 484)
        Me.TabPage10.TabIndex = 6
        Me.TabPage10.Text = "その他"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'chkOT000001
        '
        Me.chkOT000001.AutoSize = True
        Me.chkOT000001.Location = New System.Drawing.Point(12, 12)
        Me.chkOT000001.Name = "chkOT000001"
        Me.chkOT000001.Size = New System.Drawing.Size(129, 17)
        Me.chkOT000001.TabIndex = 4
        Me.chkOT000001.Text = "レセプトの重複請求"
        Me.chkOT000001.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel3.Controls.Add(Me.btnCheckReleaseAll)
        Me.Panel3.Controls.Add(Me.btnCheckSelectAll)
        Me.Panel3.Controls.Add(Me.chkSateiHenreiCheck)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(978, 33)
        Me.Panel3.TabIndex = 0
        '
        'btnCheckReleaseAll
        '
        Me.btnCheckReleaseAll.BackColor = System.Drawing.SystemColors.Control
        Me.btnCheckReleaseAll.Location = New System.Drawing.Point(912, 2)
        Me.btnCheckReleaseAll.Name = "btnCheckReleaseAll"
        Me.btnCheckReleaseAll.Size = New System.Drawing.Size(60, 28)
        Me.btnCheckReleaseAll.TabIndex = 2
        Me.btnCheckReleaseAll.Text = "全解除"
        Me.btnCheckReleaseAll.UseVisualStyleBackColor = False
        '
        'btnCheckSelectAll
        '
        Me.btnCheckSelectAll.BackColor = System.Drawing.SystemColors.Control
        Me.btnCheckSelectAll.Location = New System.Drawing.Point(852, 2)
        Me.btnCheckSelectAll.Name = "btnCheckSelectAll"
        Me.btnCheckSelectAll.Size = New System.Drawing.Size(60, 28)
        Me.btnCheckSelectAll.TabIndex = 1
        Me.btnCheckSelectAll.Text = "全選択"
        Me.btnCheckSelectAll.UseVisualStyleBackColor = False
        '
        'chkSateiHenreiCheck
        '
        Me.chkSateiHenreiCheck.AutoSize = True
        Me.chkSateiHenreiCheck.Location = New System.Drawing.Point(8, 8)
        Me.chkSateiHenreiCheck.Name = "chkSateiHenreiCheck"
        Me.chkSateiHenreiCheck.Size = New System.Drawing.Size(154, 17)
        Me.chkSateiHenreiCheck.TabIndex = 0
        Me.chkSateiHenreiCheck.Text = "チェック機能を有効にする"
        Me.chkSateiHenreiCheck.UseVisualStyleBackColor = True
        '
        'tp2CustomizeCheck
        '
        Me.tp2CustomizeCheck.Controls.Add(Me.TabControl3)
        Me.tp2CustomizeCheck.Controls.Add(Me.pnlCustomRight)
        Me.tp2CustomizeCheck.Controls.Add(Me.Panel5)
        Me.tp2CustomizeCheck.Location = New System.Drawing.Point(4, 22)
        Me.tp2CustomizeCheck.Name = "tp2CustomizeCheck"
        Me.tp2CustomizeCheck.Padding = New System.Windows.Forms.Padding(3)
        Me.tp2CustomizeCheck.Size = New System.Drawing.Size(984, 550)
        Me.tp2CustomizeCheck.TabIndex = 3
        Me.tp2CustomizeCheck.Text = "カスタマイズチェック機能"
        Me.tp2CustomizeCheck.UseVisualStyleBackColor = True
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPage2)
        Me.TabControl3.Controls.Add(Me.TabPage3)
        Me.TabControl3.Controls.Add(Me.TabPage11)
        Me.TabControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl3.Location = New System.Drawing.Point(3, 36)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(493, 511)
        Me.TabControl3.TabIndex = 3
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(485, 484)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "外来"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.lblSIH00002Cnt)
        Me.TabPage3.Controls.Add(Me.lblSIH00001Cnt)
        Me.TabPage3.Controls.Add(Me.btnSIH00002)
        Me.TabPage3.Controls.Add(Me.btnSIH00001)
        Me.TabPage3.Controls.Add(Me.chkSIH00002)
        Me.TabPage3.Controls.Add(Me.chkSIH00001)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(485, 485)
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "入院"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Maroon
        Me.Label9.Location = New System.Drawing.Point(36, 66)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(314, 12)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "（算定情報及び（ＤＰＣの場合）退院日情報をもとにチェックします）"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Maroon
        Me.Label8.Location = New System.Drawing.Point(36, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(283, 12)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "（入院日情報、外泊情報、算定情報をもとにチェックします）"
        '
        'lblSIH00002Cnt
        '
        Me.lblSIH00002Cnt.AutoSize = True
        Me.lblSIH00002Cnt.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSIH00002Cnt.Location = New System.Drawing.Point(436, 48)
        Me.lblSIH00002Cnt.Name = "lblSIH00002Cnt"
        Me.lblSIH00002Cnt.Size = New System.Drawing.Size(27, 13)
        Me.lblSIH00002Cnt.TabIndex = 5
        Me.lblSIH00002Cnt.Text = "0件"
        '
        'lblSIH00001Cnt
        '
        Me.lblSIH00001Cnt.AutoSize = True
        Me.lblSIH00001Cnt.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSIH00001Cnt.Location = New System.Drawing.Point(436, 12)
        Me.lblSIH00001Cnt.Name = "lblSIH00001Cnt"
        Me.lblSIH00001Cnt.Size = New System.Drawing.Size(27, 13)
        Me.lblSIH00001Cnt.TabIndex = 2
        Me.lblSIH00001Cnt.Text = "0件"
        '
        'btnSIH00002
        '
        Me.btnSIH00002.BackColor = System.Drawing.SystemColors.Control
        Me.btnSIH00002.Location = New System.Drawing.Point(360, 42)
        Me.btnSIH00002.Name = "btnSIH00002"
        Me.btnSIH00002.Size = New System.Drawing.Size(72, 24)
        Me.btnSIH00002.TabIndex = 4
        Me.btnSIH00002.Text = "項目内容"
        Me.btnSIH00002.UseVisualStyleBackColor = False
        '
        'btnSIH00001
        '
        Me.btnSIH00001.BackColor = System.Drawing.SystemColors.Control
        Me.btnSIH00001.Location = New System.Drawing.Point(360, 6)
        Me.btnSIH00001.Name = "btnSIH00001"
        Me.btnSIH00001.Size = New System.Drawing.Size(72, 24)
        Me.btnSIH00001.TabIndex = 1
        Me.btnSIH00001.Text = "項目内容"
        Me.btnSIH00001.UseVisualStyleBackColor = False
        '
        'chkSIH00002
        '
        Me.chkSIH00002.AutoSize = True
        Me.chkSIH00002.Location = New System.Drawing.Point(12, 48)
        Me.chkSIH00002.Name = "chkSIH00002"
        Me.chkSIH00002.Size = New System.Drawing.Size(351, 17)
        Me.chkSIH00002.TabIndex = 3
        Me.chkSIH00002.Text = "退院日のみ算定可能項目を退院日以外に算定（算定日誤り）"
        Me.ToolTip1.SetToolTip(Me.chkSIH00002, "退院日のみ算定できる項目が退院日以外に算定されているものを見つけます。" & vbCrLf & "見つけたい項目は、「項目選択」ボタンをクリックし、右のリスト下部の「マスター検索」から選択します。" & vbCrLf & "項目が決まったら、右のリスト下部の「選択」ボタンを押して決定します。" & vbCrLf & vbCrLf & "査定・返戻対策ウィンドウの「更新」ボタンをクリックするまではシステムに反映されません。" & vbCrLf)
        Me.chkSIH00002.UseVisualStyleBackColor = True
        '
        'chkSIH00001
        '
        Me.chkSIH00001.AutoSize = True
        Me.chkSIH00001.Location = New System.Drawing.Point(12, 12)
        Me.chkSIH00001.Name = "chkSIH00001"
        Me.chkSIH00001.Size = New System.Drawing.Size(351, 17)
        Me.chkSIH00001.TabIndex = 0
        Me.chkSIH00001.Text = "入院日のみ算定可能項目を入院日以外に算定（算定日誤り）"
        Me.ToolTip1.SetToolTip(Me.chkSIH00001, "入院日のみ算定できる項目が入院日以外に算定されているものを見つけます。" & vbCrLf & "見つけたい項目は、「項目選択」ボタンをクリックし、右のリスト下部の「マスター検索」から選択します。" & vbCrLf & "項目が決まったら、右のリスト下部の「選択」ボタンを押して決定します。" & vbCrLf & vbCrLf & "査定・返戻対策ウィンドウの「更新」ボタンをクリックするまではシステムに反映されません。" & vbCrLf)
        Me.chkSIH00001.UseVisualStyleBackColor = True
        '
        'TabPage11
        '
        Me.TabPage11.AutoScroll = True
        Me.TabPage11.Controls.Add(Me.lblSIHKA005Cnt)
        Me.TabPage11.Controls.Add(Me.btnSIHKA005)
        Me.TabPage11.Controls.Add(Me.chkSIHKA005)
        Me.TabPage11.Controls.Add(Me.lblSIHKA004Cnt)
        Me.TabPage11.Controls.Add(Me.btnSIHKA004)
        Me.TabPage11.Controls.Add(Me.chkSIHKA004)
        Me.TabPage11.Controls.Add(Me.lblSIHKA003Cnt)
        Me.TabPage11.Controls.Add(Me.btnSIHKA003)
        Me.TabPage11.Controls.Add(Me.chkSIHKA003)
        Me.TabPage11.Controls.Add(Me.lblSIHKA002Cnt)
        Me.TabPage11.Controls.Add(Me.btnSIHKA002)
        Me.TabPage11.Controls.Add(Me.chkSIHKA002)
        Me.TabPage11.Controls.Add(Me.lblSIHKA001Cnt)
        Me.TabPage11.Controls.Add(Me.btnSIHKA001)
        Me.TabPage11.Controls.Add(Me.chkSIHKA001)
        Me.TabPage11.Controls.Add(Me.lblSIH60002Cnt)
        Me.TabPage11.Controls.Add(Me.btnSIH60002)
        Me.TabPage11.Controls.Add(Me.chkSIH60002)
        Me.TabPage11.Controls.Add(Me.lblSIH60001Cnt)
        Me.TabPage11.Controls.Add(Me.btnSIH60001)
        Me.TabPage11.Controls.Add(Me.chkSIH60001)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(485, 485)
        Me.TabPage11.TabIndex = 2
        Me.TabPage11.Text = "診療上限越え"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'lblSIHKA005Cnt
        '
        Me.lblSIHKA005Cnt.AutoSize = True
        Me.lblSIHKA005Cnt.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSIHKA005Cnt.Location = New System.Drawing.Point(420, 108)
        Me.lblSIHKA005Cnt.Name = "lblSIHKA005Cnt"
        Me.lblSIHKA005Cnt.Size = New System.Drawing.Size(27, 13)
        Me.lblSIHKA005Cnt.TabIndex = 28
        Me.lblSIHKA005Cnt.Text = "0件"
        '
        'btnSIHKA005
        '
        Me.btnSIHKA005.BackColor = System.Drawing.SystemColors.Control
        Me.btnSIHKA005.Location = New System.Drawing.Point(344, 104)
        Me.btnSIHKA005.Name = "btnSIHKA005"
        Me.btnSIHKA005.Size = New System.Drawing.Size(72, 24)
        Me.btnSIHKA005.TabIndex = 27
        Me.btnSIHKA005.Text = "項目選択"
        Me.btnSIHKA005.UseVisualStyleBackColor = False
        '
        'chkSIHKA005
        '
        Me.chkSIHKA005.AutoSize = True
        Me.chkSIHKA005.ForeColor = System.Drawing.Color.Gray
        Me.chkSIHKA005.Location = New System.Drawing.Point(12, 110)
        Me.chkSIHKA005.Name = "chkSIHKA005"
        Me.chkSIHKA005.Size = New System.Drawing.Size(195, 17)
        Me.chkSIHKA005.TabIndex = 26
        Me.chkSIHKA005.Text = "３月の算定上限越え（算定誤り）"
        Me.ToolTip1.SetToolTip(Me.chkSIHKA005, resources.GetString("chkSIHKA005.ToolTip"))
        Me.chkSIHKA005.UseVisualStyleBackColor = True
        '
        'lblSIHKA004Cnt
        '
        Me.lblSIHKA004Cnt.AutoSize = True
        Me.lblSIHKA004Cnt.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSIHKA004Cnt.Location = New System.Drawing.Point(420, 84)
        Me.lblSIHKA004Cnt.Name = "lblSIHKA004Cnt"
        Me.lblSIHKA004Cnt.Size = New System.Drawing.Size(27, 13)
        Me.lblSIHKA004Cnt.TabIndex = 25
        Me.lblSIHKA004Cnt.Text = "0件"
        '
        'btnSIHKA004
        '
        Me.btnSIHKA004.BackColor = System.Drawing.SystemColors.Control
        Me.btnSIHKA004.Location = New System.Drawing.Point(344, 80)
        Me.btnSIHKA004.Name = "btnSIHKA004"
        Me.btnSIHKA004.Size = New System.Drawing.Size(72, 24)
        Me.btnSIHKA004.TabIndex = 24
        Me.btnSIHKA004.Text = "項目選択"
        Me.btnSIHKA004.UseVisualStyleBackColor = False
        '
        'chkSIHKA004
        '
        Me.chkSIHKA004.AutoSize = True
        Me.chkSIHKA004.ForeColor = System.Drawing.Color.Gray
        Me.chkSIHKA004.Location = New System.Drawing.Point(12, 86)
        Me.chkSIHKA004.Name = "chkSIHKA004"
        Me.chkSIHKA004.Size = New System.Drawing.Size(195, 17)
        Me.chkSIHKA004.TabIndex = 23
        Me.chkSIHKA004.Text = "２月の算定上限越え（算定誤り）"
        Me.ToolTip1.SetToolTip(Me.chkSIHKA004, resources.GetString("chkSIHKA004.ToolTip"))
        Me.chkSIHKA004.UseVisualStyleBackColor = True
        '
        'lblSIHKA003Cnt
        '
        Me.lblSIHKA003Cnt.AutoSize = True
        Me.lblSIHKA003Cnt.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSIHKA003Cnt.Location = New System.Drawing.Point(420, 60)
        Me.lblSIHKA003Cnt.Name = "lblSIHKA003Cnt"
        Me.lblSIHKA003Cnt.Size = New System.Drawing.Size(27, 13)
        Me.lblSIHKA003Cnt.TabIndex = 22
        Me.lblSIHKA003Cnt.Text = "0件"
        '
        'btnSIHKA003
        '
        Me.btnSIHKA003.BackColor = System.Drawing.SystemColors.Control
        Me.btnSIHKA003.Location = New System.Drawing.Point(344, 56)
        Me.btnSIHKA003.Name = "btnSIHKA003"
        Me.btnSIHKA003.Size = New System.Drawing.Size(72, 24)
        Me.btnSIHKA003.TabIndex = 21
        Me.btnSIHKA003.Text = "項目選択"
        Me.btnSIHKA003.UseVisualStyleBackColor = False
        '
        'chkSIHKA003
        '
        Me.chkSIHKA003.AutoSize = True
        Me.chkSIHKA003.ForeColor = System.Drawing.Color.Gray
        Me.chkSIHKA003.Location = New System.Drawing.Point(12, 62)
        Me.chkSIHKA003.Name = "chkSIHKA003"
        Me.chkSIHKA003.Size = New System.Drawing.Size(195, 17)
        Me.chkSIHKA003.TabIndex = 20
        Me.chkSIHKA003.Text = "１月の算定上限越え（算定誤り）"
        Me.ToolTip1.SetToolTip(Me.chkSIHKA003, resources.GetString("chkSIHKA003.ToolTip"))
        Me.chkSIHKA003.UseVisualStyleBackColor = True
        '
        'lblSIHKA002Cnt
        '
        Me.lblSIHKA002Cnt.AutoSize = True
        Me.lblSIHKA002Cnt.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSIHKA002Cnt.Location = New System.Drawing.Point(420, 36)
        Me.lblSIHKA002Cnt.Name = "lblSIHKA002Cnt"
        Me.lblSIHKA002Cnt.Size = New System.Drawing.Size(27, 13)
        Me.lblSIHKA002Cnt.TabIndex = 19
        Me.lblSIHKA002Cnt.Text = "0件"
        '
        'btnSIHKA002
        '
        Me.btnSIHKA002.BackColor = System.Drawing.SystemColors.Control
        Me.btnSIHKA002.Location = New System.Drawing.Point(344, 32)
        Me.btnSIHKA002.Name = "btnSIHKA002"
        Me.btnSIHKA002.Size = New System.Drawing.Size(72, 24)
        Me.btnSIHKA002.TabIndex = 18
        Me.btnSIHKA002.Text = "項目選択"
        Me.btnSIHKA002.UseVisualStyleBackColor = False
        '
        'chkSIHKA002
        '
        Me.chkSIHKA002.AutoSize = True
        Me.chkSIHKA002.ForeColor = System.Drawing.Color.Gray
        Me.chkSIHKA002.Location = New System.Drawing.Point(12, 38)
        Me.chkSIHKA002.Name = "chkSIHKA002"
        Me.chkSIHKA002.Size = New System.Drawing.Size(199, 17)
        Me.chkSIHKA002.TabIndex = 17
        Me.chkSIHKA002.Text = "暦週の算定上限越え（算定誤り）"
        Me.ToolTip1.SetToolTip(Me.chkSIHKA002, resources.GetString("chkSIHKA002.ToolTip"))
        Me.chkSIHKA002.UseVisualStyleBackColor = True
        '
        'lblSIHKA001Cnt
        '
        Me.lblSIHKA001Cnt.AutoSize = True
        Me.lblSIHKA001Cnt.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSIHKA001Cnt.Location = New System.Drawing.Point(420, 12)
        Me.lblSIHKA001Cnt.Name = "lblSIHKA001Cnt"
        Me.lblSIHKA001Cnt.Size = New System.Drawing.Size(27, 13)
        Me.lblSIHKA001Cnt.TabIndex = 16
        Me.lblSIHKA001Cnt.Text = "0件"
        '
        'btnSIHKA001
        '
        Me.btnSIHKA001.BackColor = System.Drawing.SystemColors.Control
        Me.btnSIHKA001.Location = New System.Drawing.Point(344, 8)
        Me.btnSIHKA001.Name = "btnSIHKA001"
        Me.btnSIHKA001.Size = New System.Drawing.Size(72, 24)
        Me.btnSIHKA001.TabIndex = 15
        Me.btnSIHKA001.Text = "項目選択"
        Me.btnSIHKA001.UseVisualStyleBackColor = False
        '
        'chkSIHKA001
        '
        Me.chkSIHKA001.AutoSize = True
        Me.chkSIHKA001.Location = New System.Drawing.Point(12, 14)
        Me.chkSIHKA001.Name = "chkSIHKA001"
        Me.chkSIHKA001.Size = New System.Drawing.Size(195, 17)
        Me.chkSIHKA001.TabIndex = 14
        Me.chkSIHKA001.Text = "１日の算定上限越え（算定誤り）"
        Me.ToolTip1.SetToolTip(Me.chkSIHKA001, resources.GetString("chkSIHKA001.ToolTip"))
        Me.chkSIHKA001.UseVisualStyleBackColor = True
        '
        'lblSIH60002Cnt
        '
        Me.lblSIH60002Cnt.AutoSize = True
        Me.lblSIH60002Cnt.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSIH60002Cnt.Location = New System.Drawing.Point(420, 156)
        Me.lblSIH60002Cnt.Name = "lblSIH60002Cnt"
        Me.lblSIH60002Cnt.Size = New System.Drawing.Size(27, 13)
        Me.lblSIH60002Cnt.TabIndex = 13
        Me.lblSIH60002Cnt.Text = "0件"
        '
        'btnSIH60002
        '
        Me.btnSIH60002.BackColor = System.Drawing.SystemColors.Control
        Me.btnSIH60002.Location = New System.Drawing.Point(344, 152)
        Me.btnSIH60002.Name = "btnSIH60002"
        Me.btnSIH60002.Size = New System.Drawing.Size(72, 24)
        Me.btnSIH60002.TabIndex = 12
        Me.btnSIH60002.Text = "項目選択"
        Me.btnSIH60002.UseVisualStyleBackColor = False
        '
        'chkSIH60002
        '
        Me.chkSIH60002.AutoSize = True
        Me.chkSIH60002.Location = New System.Drawing.Point(12, 158)
        Me.chkSIH60002.Name = "chkSIH60002"
        Me.chkSIH60002.Size = New System.Drawing.Size(334, 17)
        Me.chkSIH60002.TabIndex = 11
        Me.chkSIH60002.Text = "同月に複数項目実施した場合に算定上限制限（算定誤り）"
        Me.ToolTip1.SetToolTip(Me.chkSIH60002, resources.GetString("chkSIH60002.ToolTip"))
        Me.chkSIH60002.UseVisualStyleBackColor = True
        '
        'lblSIH60001Cnt
        '
        Me.lblSIH60001Cnt.AutoSize = True
        Me.lblSIH60001Cnt.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSIH60001Cnt.Location = New System.Drawing.Point(420, 132)
        Me.lblSIH60001Cnt.Name = "lblSIH60001Cnt"
        Me.lblSIH60001Cnt.Size = New System.Drawing.Size(27, 13)
        Me.lblSIH60001Cnt.TabIndex = 10
        Me.lblSIH60001Cnt.Text = "0件"
        '
        'btnSIH60001
        '
        Me.btnSIH60001.BackColor = System.Drawing.SystemColors.Control
        Me.btnSIH60001.Location = New System.Drawing.Point(344, 128)
        Me.btnSIH60001.Name = "btnSIH60001"
        Me.btnSIH60001.Size = New System.Drawing.Size(72, 24)
        Me.btnSIH60001.TabIndex = 7
        Me.btnSIH60001.Text = "項目選択"
        Me.btnSIH60001.UseVisualStyleBackColor = False
        '
        'chkSIH60001
        '
        Me.chkSIH60001.AutoSize = True
        Me.chkSIH60001.Location = New System.Drawing.Point(12, 134)
        Me.chkSIH60001.Name = "chkSIH60001"
        Me.chkSIH60001.Size = New System.Drawing.Size(334, 17)
        Me.chkSIH60001.TabIndex = 6
        Me.chkSIH60001.Text = "同日に複数項目実施した場合に算定上限制限（算定誤り）"
        Me.ToolTip1.SetToolTip(Me.chkSIH60001, resources.GetString("chkSIH60001.ToolTip"))
        Me.chkSIH60001.UseVisualStyleBackColor = True
        '
        'pnlCustomRight
        '
        Me.pnlCustomRight.AutoScroll = True
        Me.pnlCustomRight.Controls.Add(Me.Panel8)
        Me.pnlCustomRight.Controls.Add(Me.pnlCustomizeOptionArea)
        Me.pnlCustomRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlCustomRight.Location = New System.Drawing.Point(496, 36)
        Me.pnlCustomRight.Name = "pnlCustomRight"
        Me.pnlCustomRight.Size = New System.Drawing.Size(485, 511)
        Me.pnlCustomRight.TabIndex = 2
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Panel10)
        Me.Panel8.Controls.Add(Me.lsvSelectList)
        Me.Panel8.Controls.Add(Me.pnlTitleArea)
        Me.Panel8.Controls.Add(Me.pnlCustomizeTitleArea)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(485, 397)
        Me.Panel8.TabIndex = 12
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.btnGetStrItem)
        Me.Panel10.Controls.Add(Me.btnGetMasterItem)
        Me.Panel10.Controls.Add(Me.btnListSelect)
        Me.Panel10.Controls.Add(Me.btnListDelete)
        Me.Panel10.Controls.Add(Me.btnListAllSelect)
        Me.Panel10.Controls.Add(Me.btnListAllRelease)
        Me.Panel10.Controls.Add(Me.btnListDown)
        Me.Panel10.Controls.Add(Me.btnListUp)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel10.Location = New System.Drawing.Point(0, 369)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(485, 28)
        Me.Panel10.TabIndex = 0
        '
        'btnGetStrItem
        '
        Me.btnGetStrItem.BackColor = System.Drawing.SystemColors.Control
        Me.btnGetStrItem.Location = New System.Drawing.Point(92, 2)
        Me.btnGetStrItem.Name = "btnGetStrItem"
        Me.btnGetStrItem.Size = New System.Drawing.Size(84, 24)
        Me.btnGetStrItem.TabIndex = 7
        Me.btnGetStrItem.Text = "文字列指定"
        Me.btnGetStrItem.UseVisualStyleBackColor = False
        '
        'btnGetMasterItem
        '
        Me.btnGetMasterItem.BackColor = System.Drawing.SystemColors.Control
        Me.btnGetMasterItem.Location = New System.Drawing.Point(2, 2)
        Me.btnGetMasterItem.Name = "btnGetMasterItem"
        Me.btnGetMasterItem.Size = New System.Drawing.Size(88, 24)
        Me.btnGetMasterItem.TabIndex = 0
        Me.btnGetMasterItem.Text = "マスター検索"
        Me.btnGetMasterItem.UseVisualStyleBackColor = False
        '
        'btnListSelect
        '
        Me.btnListSelect.BackColor = System.Drawing.SystemColors.Control
        Me.btnListSelect.Location = New System.Drawing.Point(436, 2)
        Me.btnListSelect.Name = "btnListSelect"
        Me.btnListSelect.Size = New System.Drawing.Size(48, 24)
        Me.btnListSelect.TabIndex = 5
        Me.btnListSelect.Text = "登録"
        Me.btnListSelect.UseVisualStyleBackColor = False
        '
        'btnListDelete
        '
        Me.btnListDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnListDelete.Location = New System.Drawing.Point(388, 2)
        Me.btnListDelete.Name = "btnListDelete"
        Me.btnListDelete.Size = New System.Drawing.Size(48, 24)
        Me.btnListDelete.TabIndex = 6
        Me.btnListDelete.Text = "削除"
        Me.btnListDelete.UseVisualStyleBackColor = False
        '
        'btnListAllSelect
        '
        Me.btnListAllSelect.BackColor = System.Drawing.SystemColors.Control
        Me.btnListAllSelect.Location = New System.Drawing.Point(232, 2)
        Me.btnListAllSelect.Name = "btnListAllSelect"
        Me.btnListAllSelect.Size = New System.Drawing.Size(60, 24)
        Me.btnListAllSelect.TabIndex = 3
        Me.btnListAllSelect.Text = "全選択"
        Me.btnListAllSelect.UseVisualStyleBackColor = False
        '
        'btnListAllRelease
        '
        Me.btnListAllRelease.BackColor = System.Drawing.SystemColors.Control
        Me.btnListAllRelease.Location = New System.Drawing.Point(292, 2)
        Me.btnListAllRelease.Name = "btnListAllRelease"
        Me.btnListAllRelease.Size = New System.Drawing.Size(60, 24)
        Me.btnListAllRelease.TabIndex = 4
        Me.btnListAllRelease.Text = "全解除"
        Me.btnListAllRelease.UseVisualStyleBackColor = False
        '
        'btnListDown
        '
        Me.btnListDown.BackColor = System.Drawing.SystemColors.Control
        Me.btnListDown.Location = New System.Drawing.Point(208, 2)
        Me.btnListDown.Name = "btnListDown"
        Me.btnListDown.Size = New System.Drawing.Size(24, 24)
        Me.btnListDown.TabIndex = 2
        Me.btnListDown.Text = "↓"
        Me.btnListDown.UseVisualStyleBackColor = False
        '
        'btnListUp
        '
        Me.btnListUp.BackColor = System.Drawing.SystemColors.Control
        Me.btnListUp.Location = New System.Drawing.Point(184, 2)
        Me.btnListUp.Name = "btnListUp"
        Me.btnListUp.Size = New System.Drawing.Size(24, 24)
        Me.btnListUp.TabIndex = 1
        Me.btnListUp.Text = "↑"
        Me.btnListUp.UseVisualStyleBackColor = False
        '
        'lsvSelectList
        '
        Me.lsvSelectList.BackColor = System.Drawing.Color.White
        Me.lsvSelectList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader1, Me.ColumnHeader4, Me.ColumnHeader3})
        Me.lsvSelectList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvSelectList.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvSelectList.FullRowSelect = True
        Me.lsvSelectList.GridLines = True
        Me.lsvSelectList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvSelectList.HideSelection = False
        Me.lsvSelectList.Location = New System.Drawing.Point(0, 204)
        Me.lsvSelectList.Name = "lsvSelectList"
        Me.lsvSelectList.Size = New System.Drawing.Size(485, 193)
        Me.lsvSelectList.TabIndex = 9
        Me.lsvSelectList.UseCompatibleStateImageBehavior = False
        Me.lsvSelectList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "コード"
        Me.ColumnHeader2.Width = 0
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "区分"
        Me.ColumnHeader1.Width = 88
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "名称"
        Me.ColumnHeader4.Width = 376
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "マスター年月"
        Me.ColumnHeader3.Width = 0
        '
        'pnlTitleArea
        '
        Me.pnlTitleArea.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlTitleArea.Controls.Add(Me.lblSelectListEditTitle)
        Me.pnlTitleArea.Controls.Add(Me.Label6)
        Me.pnlTitleArea.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTitleArea.Location = New System.Drawing.Point(0, 180)
        Me.pnlTitleArea.Name = "pnlTitleArea"
        Me.pnlTitleArea.Padding = New System.Windows.Forms.Padding(2)
        Me.pnlTitleArea.Size = New System.Drawing.Size(485, 24)
        Me.pnlTitleArea.TabIndex = 9
        '
        'lblSelectListEditTitle
        '
        Me.lblSelectListEditTitle.AutoSize = True
        Me.lblSelectListEditTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSelectListEditTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSelectListEditTitle.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblSelectListEditTitle.Location = New System.Drawing.Point(94, 2)
        Me.lblSelectListEditTitle.Name = "lblSelectListEditTitle"
        Me.lblSelectListEditTitle.Padding = New System.Windows.Forms.Padding(3)
        Me.lblSelectListEditTitle.Size = New System.Drawing.Size(48, 19)
        Me.lblSelectListEditTitle.TabIndex = 20
        Me.lblSelectListEditTitle.Text = "AERA"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label6.Location = New System.Drawing.Point(2, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Padding = New System.Windows.Forms.Padding(3)
        Me.Label6.Size = New System.Drawing.Size(92, 19)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "項目内容リスト"
        '
        'pnlCustomizeTitleArea
        '
        Me.pnlCustomizeTitleArea.BackColor = System.Drawing.SystemColors.Info
        Me.pnlCustomizeTitleArea.Controls.Add(Me.lsvTitleList)
        Me.pnlCustomizeTitleArea.Controls.Add(Me.Panel9)
        Me.pnlCustomizeTitleArea.Controls.Add(Me.Panel13)
        Me.pnlCustomizeTitleArea.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCustomizeTitleArea.Location = New System.Drawing.Point(0, 0)
        Me.pnlCustomizeTitleArea.Name = "pnlCustomizeTitleArea"
        Me.pnlCustomizeTitleArea.Size = New System.Drawing.Size(485, 180)
        Me.pnlCustomizeTitleArea.TabIndex = 0
        '
        'lsvTitleList
        '
        Me.lsvTitleList.BackColor = System.Drawing.Color.White
        Me.lsvTitleList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader10})
        Me.lsvTitleList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvTitleList.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvTitleList.FullRowSelect = True
        Me.lsvTitleList.GridLines = True
        Me.lsvTitleList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvTitleList.HideSelection = False
        Me.lsvTitleList.Location = New System.Drawing.Point(0, 24)
        Me.lsvTitleList.Name = "lsvTitleList"
        Me.lsvTitleList.Size = New System.Drawing.Size(485, 128)
        Me.lsvTitleList.TabIndex = 10
        Me.lsvTitleList.UseCompatibleStateImageBehavior = False
        Me.lsvTitleList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "タイトル"
        Me.ColumnHeader9.Width = 465
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "内容"
        Me.ColumnHeader10.Width = 0
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.LemonChiffon
        Me.Panel9.Controls.Add(Me.btnTitleListAdd)
        Me.Panel9.Controls.Add(Me.btnTitleListSelect)
        Me.Panel9.Controls.Add(Me.btnTitleListDelete)
        Me.Panel9.Controls.Add(Me.btnTitleListAllSelect)
        Me.Panel9.Controls.Add(Me.btnTitleListAllRelease)
        Me.Panel9.Controls.Add(Me.btnTitleListDown)
        Me.Panel9.Controls.Add(Me.btnTitleListUp)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel9.Location = New System.Drawing.Point(0, 152)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(485, 28)
        Me.Panel9.TabIndex = 0
        '
        'btnTitleListAdd
        '
        Me.btnTitleListAdd.BackColor = System.Drawing.SystemColors.Control
        Me.btnTitleListAdd.Location = New System.Drawing.Point(316, 2)
        Me.btnTitleListAdd.Name = "btnTitleListAdd"
        Me.btnTitleListAdd.Size = New System.Drawing.Size(72, 24)
        Me.btnTitleListAdd.TabIndex = 4
        Me.btnTitleListAdd.Text = "新規項目"
        Me.btnTitleListAdd.UseVisualStyleBackColor = False
        '
        'btnTitleListSelect
        '
        Me.btnTitleListSelect.BackColor = System.Drawing.SystemColors.Control
        Me.btnTitleListSelect.Location = New System.Drawing.Point(436, 2)
        Me.btnTitleListSelect.Name = "btnTitleListSelect"
        Me.btnTitleListSelect.Size = New System.Drawing.Size(48, 24)
        Me.btnTitleListSelect.TabIndex = 5
        Me.btnTitleListSelect.Text = "登録"
        Me.btnTitleListSelect.UseVisualStyleBackColor = False
        '
        'btnTitleListDelete
        '
        Me.btnTitleListDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnTitleListDelete.Location = New System.Drawing.Point(388, 2)
        Me.btnTitleListDelete.Name = "btnTitleListDelete"
        Me.btnTitleListDelete.Size = New System.Drawing.Size(48, 24)
        Me.btnTitleListDelete.TabIndex = 17
        Me.btnTitleListDelete.Text = "削除"
        Me.btnTitleListDelete.UseVisualStyleBackColor = False
        '
        'btnTitleListAllSelect
        '
        Me.btnTitleListAllSelect.BackColor = System.Drawing.SystemColors.Control
        Me.btnTitleListAllSelect.Location = New System.Drawing.Point(50, 2)
        Me.btnTitleListAllSelect.Name = "btnTitleListAllSelect"
        Me.btnTitleListAllSelect.Size = New System.Drawing.Size(60, 24)
        Me.btnTitleListAllSelect.TabIndex = 2
        Me.btnTitleListAllSelect.Text = "全選択"
        Me.btnTitleListAllSelect.UseVisualStyleBackColor = False
        '
        'btnTitleListAllRelease
        '
        Me.btnTitleListAllRelease.BackColor = System.Drawing.SystemColors.Control
        Me.btnTitleListAllRelease.Location = New System.Drawing.Point(110, 2)
        Me.btnTitleListAllRelease.Name = "btnTitleListAllRelease"
        Me.btnTitleListAllRelease.Size = New System.Drawing.Size(60, 24)
        Me.btnTitleListAllRelease.TabIndex = 3
        Me.btnTitleListAllRelease.Text = "全解除"
        Me.btnTitleListAllRelease.UseVisualStyleBackColor = False
        '
        'btnTitleListDown
        '
        Me.btnTitleListDown.BackColor = System.Drawing.SystemColors.Control
        Me.btnTitleListDown.Location = New System.Drawing.Point(26, 2)
        Me.btnTitleListDown.Name = "btnTitleListDown"
        Me.btnTitleListDown.Size = New System.Drawing.Size(24, 24)
        Me.btnTitleListDown.TabIndex = 1
        Me.btnTitleListDown.Text = "↓"
        Me.btnTitleListDown.UseVisualStyleBackColor = False
        '
        'btnTitleListUp
        '
        Me.btnTitleListUp.BackColor = System.Drawing.SystemColors.Control
        Me.btnTitleListUp.Location = New System.Drawing.Point(2, 2)
        Me.btnTitleListUp.Name = "btnTitleListUp"
        Me.btnTitleListUp.Size = New System.Drawing.Size(24, 24)
        Me.btnTitleListUp.TabIndex = 0
        Me.btnTitleListUp.Text = "↑"
        Me.btnTitleListUp.UseVisualStyleBackColor = False
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Panel13.Controls.Add(Me.lblSelectListEditItemTitle)
        Me.Panel13.Controls.Add(Me.lblItemListTitle)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(0, 0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel13.Size = New System.Drawing.Size(485, 24)
        Me.Panel13.TabIndex = 10
        '
        'lblSelectListEditItemTitle
        '
        Me.lblSelectListEditItemTitle.AutoSize = True
        Me.lblSelectListEditItemTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSelectListEditItemTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSelectListEditItemTitle.ForeColor = System.Drawing.Color.Maroon
        Me.lblSelectListEditItemTitle.Location = New System.Drawing.Point(94, 2)
        Me.lblSelectListEditItemTitle.Name = "lblSelectListEditItemTitle"
        Me.lblSelectListEditItemTitle.Padding = New System.Windows.Forms.Padding(3)
        Me.lblSelectListEditItemTitle.Size = New System.Drawing.Size(69, 19)
        Me.lblSelectListEditItemTitle.TabIndex = 9
        Me.lblSelectListEditItemTitle.Text = "項目選択"
        '
        'lblItemListTitle
        '
        Me.lblItemListTitle.AutoSize = True
        Me.lblItemListTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblItemListTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblItemListTitle.Location = New System.Drawing.Point(2, 2)
        Me.lblItemListTitle.Name = "lblItemListTitle"
        Me.lblItemListTitle.Padding = New System.Windows.Forms.Padding(3)
        Me.lblItemListTitle.Size = New System.Drawing.Size(92, 19)
        Me.lblItemListTitle.TabIndex = 8
        Me.lblItemListTitle.Text = "項目選択リスト"
        '
        'pnlCustomizeOptionArea
        '
        Me.pnlCustomizeOptionArea.BackColor = System.Drawing.Color.PapayaWhip
        Me.pnlCustomizeOptionArea.Controls.Add(Me.pnlCustomizeOptionSuu)
        Me.pnlCustomizeOptionArea.Controls.Add(Me.pnlCustomizeOptionTitle)
        Me.pnlCustomizeOptionArea.Controls.Add(Me.Panel7)
        Me.pnlCustomizeOptionArea.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlCustomizeOptionArea.Location = New System.Drawing.Point(0, 397)
        Me.pnlCustomizeOptionArea.Name = "pnlCustomizeOptionArea"
        Me.pnlCustomizeOptionArea.Size = New System.Drawing.Size(485, 114)
        Me.pnlCustomizeOptionArea.TabIndex = 11
        '
        'pnlCustomizeOptionSuu
        '
        Me.pnlCustomizeOptionSuu.Controls.Add(Me.nudCustomizeOptionSuu)
        Me.pnlCustomizeOptionSuu.Controls.Add(Me.lblCustomizeOptionSuuStr)
        Me.pnlCustomizeOptionSuu.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCustomizeOptionSuu.Location = New System.Drawing.Point(0, 48)
        Me.pnlCustomizeOptionSuu.Name = "pnlCustomizeOptionSuu"
        Me.pnlCustomizeOptionSuu.Padding = New System.Windows.Forms.Padding(2)
        Me.pnlCustomizeOptionSuu.Size = New System.Drawing.Size(485, 24)
        Me.pnlCustomizeOptionSuu.TabIndex = 3
        '
        'nudCustomizeOptionSuu
        '
        Me.nudCustomizeOptionSuu.Dock = System.Windows.Forms.DockStyle.Left
        Me.nudCustomizeOptionSuu.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nudCustomizeOptionSuu.Location = New System.Drawing.Point(80, 2)
        Me.nudCustomizeOptionSuu.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudCustomizeOptionSuu.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCustomizeOptionSuu.Name = "nudCustomizeOptionSuu"
        Me.nudCustomizeOptionSuu.Size = New System.Drawing.Size(56, 20)
        Me.nudCustomizeOptionSuu.TabIndex = 10
        Me.nudCustomizeOptionSuu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudCustomizeOptionSuu.ThousandsSeparator = True
        Me.nudCustomizeOptionSuu.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblCustomizeOptionSuuStr
        '
        Me.lblCustomizeOptionSuuStr.AutoSize = True
        Me.lblCustomizeOptionSuuStr.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCustomizeOptionSuuStr.Location = New System.Drawing.Point(2, 2)
        Me.lblCustomizeOptionSuuStr.Name = "lblCustomizeOptionSuuStr"
        Me.lblCustomizeOptionSuuStr.Padding = New System.Windows.Forms.Padding(3)
        Me.lblCustomizeOptionSuuStr.Size = New System.Drawing.Size(78, 19)
        Me.lblCustomizeOptionSuuStr.TabIndex = 9
        Me.lblCustomizeOptionSuuStr.Text = "算定上限数"
        '
        'pnlCustomizeOptionTitle
        '
        Me.pnlCustomizeOptionTitle.Controls.Add(Me.txtCustomizeOptionTitle)
        Me.pnlCustomizeOptionTitle.Controls.Add(Me.lblCustomizeOptionTitleStr)
        Me.pnlCustomizeOptionTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCustomizeOptionTitle.Location = New System.Drawing.Point(0, 24)
        Me.pnlCustomizeOptionTitle.Name = "pnlCustomizeOptionTitle"
        Me.pnlCustomizeOptionTitle.Padding = New System.Windows.Forms.Padding(2)
        Me.pnlCustomizeOptionTitle.Size = New System.Drawing.Size(485, 24)
        Me.pnlCustomizeOptionTitle.TabIndex = 2
        '
        'txtCustomizeOptionTitle
        '
        Me.txtCustomizeOptionTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtCustomizeOptionTitle.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtCustomizeOptionTitle.Location = New System.Drawing.Point(79, 2)
        Me.txtCustomizeOptionTitle.MaxLength = 100
        Me.txtCustomizeOptionTitle.Name = "txtCustomizeOptionTitle"
        Me.txtCustomizeOptionTitle.Size = New System.Drawing.Size(401, 20)
        Me.txtCustomizeOptionTitle.TabIndex = 10
        '
        'lblCustomizeOptionTitleStr
        '
        Me.lblCustomizeOptionTitleStr.AutoSize = True
        Me.lblCustomizeOptionTitleStr.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCustomizeOptionTitleStr.Location = New System.Drawing.Point(2, 2)
        Me.lblCustomizeOptionTitleStr.Name = "lblCustomizeOptionTitleStr"
        Me.lblCustomizeOptionTitleStr.Padding = New System.Windows.Forms.Padding(3)
        Me.lblCustomizeOptionTitleStr.Size = New System.Drawing.Size(77, 19)
        Me.lblCustomizeOptionTitleStr.TabIndex = 9
        Me.lblCustomizeOptionTitleStr.Text = "項目タイトル"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.NavajoWhite
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel7.Size = New System.Drawing.Size(485, 24)
        Me.Panel7.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label7.Location = New System.Drawing.Point(2, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Padding = New System.Windows.Forms.Padding(3)
        Me.Label7.Size = New System.Drawing.Size(133, 19)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "項目タイトルとオプション"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel5.Controls.Add(Me.btnHiCheckReleaseAll)
        Me.Panel5.Controls.Add(Me.btnHiCheckSelectAll)
        Me.Panel5.Controls.Add(Me.chkSateiHenreiHiCheck)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(3, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(978, 33)
        Me.Panel5.TabIndex = 1
        '
        'btnHiCheckReleaseAll
        '
        Me.btnHiCheckReleaseAll.BackColor = System.Drawing.SystemColors.Control
        Me.btnHiCheckReleaseAll.Location = New System.Drawing.Point(912, 2)
        Me.btnHiCheckReleaseAll.Name = "btnHiCheckReleaseAll"
        Me.btnHiCheckReleaseAll.Size = New System.Drawing.Size(60, 28)
        Me.btnHiCheckReleaseAll.TabIndex = 2
        Me.btnHiCheckReleaseAll.Text = "全解除"
        Me.btnHiCheckReleaseAll.UseVisualStyleBackColor = False
        '
        'btnHiCheckSelectAll
        '
        Me.btnHiCheckSelectAll.BackColor = System.Drawing.SystemColors.Control
        Me.btnHiCheckSelectAll.Location = New System.Drawing.Point(852, 2)
        Me.btnHiCheckSelectAll.Name = "btnHiCheckSelectAll"
        Me.btnHiCheckSelectAll.Size = New System.Drawing.Size(60, 28)
        Me.btnHiCheckSelectAll.TabIndex = 1
        Me.btnHiCheckSelectAll.Text = "全選択"
        Me.btnHiCheckSelectAll.UseVisualStyleBackColor = False
        '
        'chkSateiHenreiHiCheck
        '
        Me.chkSateiHenreiHiCheck.AutoSize = True
        Me.chkSateiHenreiHiCheck.Location = New System.Drawing.Point(8, 8)
        Me.chkSateiHenreiHiCheck.Name = "chkSateiHenreiHiCheck"
        Me.chkSateiHenreiHiCheck.Size = New System.Drawing.Size(154, 17)
        Me.chkSateiHenreiHiCheck.TabIndex = 0
        Me.chkSateiHenreiHiCheck.Text = "チェック機能を有効にする"
        Me.chkSateiHenreiHiCheck.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Height_14.jpg")
        Me.ImageList1.Images.SetKeyName(1, "Height_15.jpg")
        Me.ImageList1.Images.SetKeyName(2, "Height_16.jpg")
        Me.ImageList1.Images.SetKeyName(3, "Height_18.jpg")
        Me.ImageList1.Images.SetKeyName(4, "Height_20.jpg")
        Me.ImageList1.Images.SetKeyName(5, "Height_22.jpg")
        '
        'chkIY200001
        '
        Me.chkIY200001.AutoSize = True
        Me.chkIY200001.Location = New System.Drawing.Point(12, 60)
        Me.chkIY200001.Name = "chkIY200001"
        Me.chkIY200001.Size = New System.Drawing.Size(113, 17)
        Me.chkIY200001.TabIndex = 27
        Me.chkIY200001.Text = "医薬品の数量が"
        Me.ToolTip1.SetToolTip(Me.chkIY200001, "一度に処方する頓服薬は、回数が多いと査定されやすくなります。必要に応じてコメントを記載しましょう。")
        Me.chkIY200001.UseVisualStyleBackColor = True
        '
        'nudIY200001K
        '
        Me.nudIY200001K.Location = New System.Drawing.Point(124, 56)
        Me.nudIY200001K.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudIY200001K.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudIY200001K.Name = "nudIY200001K"
        Me.nudIY200001K.Size = New System.Drawing.Size(44, 20)
        Me.nudIY200001K.TabIndex = 28
        Me.nudIY200001K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudIY200001K.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(172, 60)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(347, 13)
        Me.Label25.TabIndex = 29
        Me.Label25.Text = "を超える場合に警告（20投薬除く）（数量誤り又は過剰請求疑い）"
        '
        'Form_SateiHenrei
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1008, 701)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_SateiHenrei"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "査定・返戻対策"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tp1Check.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.nudSY000005N, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSY000005G, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.nudIY220001K, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.tp2CustomizeCheck.ResumeLayout(False)
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.pnlCustomRight.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.pnlTitleArea.ResumeLayout(False)
        Me.pnlTitleArea.PerformLayout()
        Me.pnlCustomizeTitleArea.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.pnlCustomizeOptionArea.ResumeLayout(False)
        Me.pnlCustomizeOptionSuu.ResumeLayout(False)
        Me.pnlCustomizeOptionSuu.PerformLayout()
        CType(Me.nudCustomizeOptionSuu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCustomizeOptionTitle.ResumeLayout(False)
        Me.pnlCustomizeOptionTitle.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.nudIY200001K, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tp1Check As System.Windows.Forms.TabPage
    Friend WithEvents tp2CustomizeCheck As System.Windows.Forms.TabPage
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbSY000006Month As System.Windows.Forms.ComboBox
    Friend WithEvents chkSY000006 As System.Windows.Forms.CheckBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents nudSY000005N As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents nudSY000005G As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents rdiSY000005SOIN As System.Windows.Forms.RadioButton
    Friend WithEvents rdiSY000005SOOUT As System.Windows.Forms.RadioButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents chkSY000005 As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkSY000004Tenki As System.Windows.Forms.CheckBox
    Friend WithEvents cmbSY000004Month As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkSY000004 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSY000003 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSY000002 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSY000001 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSI200001Opt1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents chkSI000004 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSI000003 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSI000002 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSI600001 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSI200001 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSI000001 As System.Windows.Forms.CheckBox
    Friend WithEvents nudIY220001K As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents chkIY220001 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIY230001 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents chkCO000001Opt2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCO000001Opt1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCO000001 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents chkHO000003 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHO000002 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHO000001 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents chkOT000001 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnCheckReleaseAll As System.Windows.Forms.Button
    Friend WithEvents btnCheckSelectAll As System.Windows.Forms.Button
    Friend WithEvents chkSateiHenreiCheck As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblSIH00002Cnt As System.Windows.Forms.Label
    Friend WithEvents lblSIH00001Cnt As System.Windows.Forms.Label
    Friend WithEvents btnSIH00002 As System.Windows.Forms.Button
    Friend WithEvents btnSIH00001 As System.Windows.Forms.Button
    Friend WithEvents chkSIH00002 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSIH00001 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents lblSIHKA005Cnt As System.Windows.Forms.Label
    Friend WithEvents btnSIHKA005 As System.Windows.Forms.Button
    Friend WithEvents chkSIHKA005 As System.Windows.Forms.CheckBox
    Friend WithEvents lblSIHKA004Cnt As System.Windows.Forms.Label
    Friend WithEvents btnSIHKA004 As System.Windows.Forms.Button
    Friend WithEvents chkSIHKA004 As System.Windows.Forms.CheckBox
    Friend WithEvents lblSIHKA003Cnt As System.Windows.Forms.Label
    Friend WithEvents btnSIHKA003 As System.Windows.Forms.Button
    Friend WithEvents chkSIHKA003 As System.Windows.Forms.CheckBox
    Friend WithEvents lblSIHKA002Cnt As System.Windows.Forms.Label
    Friend WithEvents btnSIHKA002 As System.Windows.Forms.Button
    Friend WithEvents chkSIHKA002 As System.Windows.Forms.CheckBox
    Friend WithEvents lblSIHKA001Cnt As System.Windows.Forms.Label
    Friend WithEvents btnSIHKA001 As System.Windows.Forms.Button
    Friend WithEvents chkSIHKA001 As System.Windows.Forms.CheckBox
    Friend WithEvents lblSIH60002Cnt As System.Windows.Forms.Label
    Friend WithEvents btnSIH60002 As System.Windows.Forms.Button
    Friend WithEvents chkSIH60002 As System.Windows.Forms.CheckBox
    Friend WithEvents lblSIH60001Cnt As System.Windows.Forms.Label
    Friend WithEvents btnSIH60001 As System.Windows.Forms.Button
    Friend WithEvents chkSIH60001 As System.Windows.Forms.CheckBox
    Friend WithEvents pnlCustomRight As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents btnGetStrItem As System.Windows.Forms.Button
    Friend WithEvents btnGetMasterItem As System.Windows.Forms.Button
    Friend WithEvents btnListSelect As System.Windows.Forms.Button
    Friend WithEvents btnListDelete As System.Windows.Forms.Button
    Friend WithEvents btnListAllSelect As System.Windows.Forms.Button
    Friend WithEvents btnListAllRelease As System.Windows.Forms.Button
    Friend WithEvents btnListDown As System.Windows.Forms.Button
    Friend WithEvents btnListUp As System.Windows.Forms.Button
    Friend WithEvents lsvSelectList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents pnlTitleArea As System.Windows.Forms.Panel
    Friend WithEvents lblSelectListEditTitle As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pnlCustomizeTitleArea As System.Windows.Forms.Panel
    Friend WithEvents lsvTitleList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents btnTitleListAdd As System.Windows.Forms.Button
    Friend WithEvents btnTitleListSelect As System.Windows.Forms.Button
    Friend WithEvents btnTitleListDelete As System.Windows.Forms.Button
    Friend WithEvents btnTitleListAllSelect As System.Windows.Forms.Button
    Friend WithEvents btnTitleListAllRelease As System.Windows.Forms.Button
    Friend WithEvents btnTitleListDown As System.Windows.Forms.Button
    Friend WithEvents btnTitleListUp As System.Windows.Forms.Button
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents lblSelectListEditItemTitle As System.Windows.Forms.Label
    Friend WithEvents lblItemListTitle As System.Windows.Forms.Label
    Friend WithEvents pnlCustomizeOptionArea As System.Windows.Forms.Panel
    Friend WithEvents pnlCustomizeOptionSuu As System.Windows.Forms.Panel
    Friend WithEvents nudCustomizeOptionSuu As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblCustomizeOptionSuuStr As System.Windows.Forms.Label
    Friend WithEvents pnlCustomizeOptionTitle As System.Windows.Forms.Panel
    Friend WithEvents txtCustomizeOptionTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblCustomizeOptionTitleStr As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnHiCheckReleaseAll As System.Windows.Forms.Button
    Friend WithEvents btnHiCheckSelectAll As System.Windows.Forms.Button
    Friend WithEvents chkSateiHenreiHiCheck As System.Windows.Forms.CheckBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chkIY200001 As System.Windows.Forms.CheckBox
    Friend WithEvents nudIY200001K As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label25 As System.Windows.Forms.Label
End Class
