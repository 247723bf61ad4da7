Partial Class Form_Win_SateiView
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Win_SateiView))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.lsvSateiList = New System.Windows.Forms.ListView()
        Me.pnlInfoJyoken = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmbKamei = New System.Windows.Forms.ComboBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnJyokenClear = New System.Windows.Forms.Button()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtTenTotal = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtTen97 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtTen90 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtTen80 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtTen70 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtTen60 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtTen50 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtTen40 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtTen30 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtTen20 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtTen14 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtTen13 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtTen10 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.txtSateiItem = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtKarteNo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.chkSateiD = New System.Windows.Forms.CheckBox()
        Me.chkSateiC = New System.Windows.Forms.CheckBox()
        Me.chkSateiB = New System.Windows.Forms.CheckBox()
        Me.chkSateiA = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.chkNyuin = New System.Windows.Forms.CheckBox()
        Me.chkGairai = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chkKokuho = New System.Windows.Forms.CheckBox()
        Me.chkSyaho = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlNengetuHani = New System.Windows.Forms.Panel()
        Me.cmbNengetuEd = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cmbNengetuSt = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rdiInfoSinryo = New System.Windows.Forms.RadioButton()
        Me.rdiInfoSeikyu = New System.Windows.Forms.RadioButton()
        Me.rdiInfoAll = New System.Windows.Forms.RadioButton()
        Me.pnlDateils = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.chkDetailsSanteiDays = New System.Windows.Forms.CheckBox()
        Me.chkDetailsRiyuu = New System.Windows.Forms.CheckBox()
        Me.rdiDetailsAll = New System.Windows.Forms.RadioButton()
        Me.rdiDetailsSasihiki = New System.Windows.Forms.RadioButton()
        Me.rdiDetailsZogen = New System.Windows.Forms.RadioButton()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkSateiRezeptDispFlag = New System.Windows.Forms.CheckBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.btnMeisaiListSave = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSateiListSave = New System.Windows.Forms.Button()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.lsvMeisaiList = New System.Windows.Forms.ListView()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.splCenter = New System.Windows.Forms.Splitter()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Timer_DispRezeptCheck = New System.Windows.Forms.Timer(Me.components)
        Me.pnlInfoJyoken.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlNengetuHani.SuspendLayout()
        Me.pnlDateils.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Height_16.jpg")
        Me.ImageList1.Images.SetKeyName(1, "Height_18.jpg")
        Me.ImageList1.Images.SetKeyName(2, "Height_20.jpg")
        Me.ImageList1.Images.SetKeyName(3, "Height_22.jpg")
        '
        'lsvSateiList
        '
        Me.lsvSateiList.BackColor = System.Drawing.SystemColors.Window
        Me.lsvSateiList.Cursor = System.Windows.Forms.Cursors.Default
        Me.lsvSateiList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvSateiList.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvSateiList.FullRowSelect = True
        Me.lsvSateiList.GridLines = True
        Me.lsvSateiList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvSateiList.HideSelection = False
        Me.lsvSateiList.Location = New System.Drawing.Point(0, 20)
        Me.lsvSateiList.Name = "lsvSateiList"
        Me.lsvSateiList.Size = New System.Drawing.Size(994, 220)
        Me.lsvSateiList.StateImageList = Me.ImageList1
        Me.lsvSateiList.TabIndex = 6
        Me.lsvSateiList.UseCompatibleStateImageBehavior = False
        Me.lsvSateiList.View = System.Windows.Forms.View.Details
        '
        'pnlInfoJyoken
        '
        Me.pnlInfoJyoken.BackColor = System.Drawing.Color.Moccasin
        Me.pnlInfoJyoken.Controls.Add(Me.Panel11)
        Me.pnlInfoJyoken.Controls.Add(Me.btnSearch)
        Me.pnlInfoJyoken.Controls.Add(Me.btnJyokenClear)
        Me.pnlInfoJyoken.Controls.Add(Me.Panel7)
        Me.pnlInfoJyoken.Controls.Add(Me.Panel6)
        Me.pnlInfoJyoken.Controls.Add(Me.Panel4)
        Me.pnlInfoJyoken.Controls.Add(Me.Panel3)
        Me.pnlInfoJyoken.Controls.Add(Me.Panel2)
        Me.pnlInfoJyoken.Controls.Add(Me.Label2)
        Me.pnlInfoJyoken.Controls.Add(Me.Panel1)
        Me.pnlInfoJyoken.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlInfoJyoken.Location = New System.Drawing.Point(0, 0)
        Me.pnlInfoJyoken.Name = "pnlInfoJyoken"
        Me.pnlInfoJyoken.Size = New System.Drawing.Size(1008, 114)
        Me.pnlInfoJyoken.TabIndex = 0
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label21)
        Me.Panel11.Controls.Add(Me.cmbKamei)
        Me.Panel11.Location = New System.Drawing.Point(720, 33)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(200, 24)
        Me.Panel11.TabIndex = 13
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(4, 5)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(46, 13)
        Me.Label21.TabIndex = 9
        Me.Label21.Text = "診療科"
        '
        'cmbKamei
        '
        Me.cmbKamei.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKamei.FormattingEnabled = True
        Me.cmbKamei.Location = New System.Drawing.Point(52, 1)
        Me.cmbKamei.Name = "cmbKamei"
        Me.cmbKamei.Size = New System.Drawing.Size(140, 21)
        Me.cmbKamei.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.cmbKamei, "診療区分限定")
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(924, 64)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(80, 46)
        Me.btnSearch.TabIndex = 12
        Me.btnSearch.Text = "検索"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btnJyokenClear
        '
        Me.btnJyokenClear.Location = New System.Drawing.Point(925, 32)
        Me.btnJyokenClear.Name = "btnJyokenClear"
        Me.btnJyokenClear.Size = New System.Drawing.Size(79, 28)
        Me.btnJyokenClear.TabIndex = 11
        Me.btnJyokenClear.Text = "条件クリア"
        Me.btnJyokenClear.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label19)
        Me.Panel7.Controls.Add(Me.txtTenTotal)
        Me.Panel7.Controls.Add(Me.Label18)
        Me.Panel7.Controls.Add(Me.txtTen97)
        Me.Panel7.Controls.Add(Me.Label17)
        Me.Panel7.Controls.Add(Me.txtTen90)
        Me.Panel7.Controls.Add(Me.Label16)
        Me.Panel7.Controls.Add(Me.txtTen80)
        Me.Panel7.Controls.Add(Me.Label15)
        Me.Panel7.Controls.Add(Me.txtTen70)
        Me.Panel7.Controls.Add(Me.Label14)
        Me.Panel7.Controls.Add(Me.txtTen60)
        Me.Panel7.Controls.Add(Me.Label13)
        Me.Panel7.Controls.Add(Me.txtTen50)
        Me.Panel7.Controls.Add(Me.Label12)
        Me.Panel7.Controls.Add(Me.txtTen40)
        Me.Panel7.Controls.Add(Me.Label11)
        Me.Panel7.Controls.Add(Me.txtTen30)
        Me.Panel7.Controls.Add(Me.Label10)
        Me.Panel7.Controls.Add(Me.txtTen20)
        Me.Panel7.Controls.Add(Me.Label9)
        Me.Panel7.Controls.Add(Me.txtTen14)
        Me.Panel7.Controls.Add(Me.Label8)
        Me.Panel7.Controls.Add(Me.txtTen13)
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Controls.Add(Me.txtTen10)
        Me.Panel7.Controls.Add(Me.Label6)
        Me.Panel7.Location = New System.Drawing.Point(160, 64)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(760, 44)
        Me.Panel7.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.Panel7, "診療識別又は合計に点数を入れると、指定点数を超える査定のみに限定できます")
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(700, 23)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 12)
        Me.Label19.TabIndex = 28
        Me.Label19.Text = "以上減点"
        '
        'txtTenTotal
        '
        Me.txtTenTotal.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTenTotal.Location = New System.Drawing.Point(628, 19)
        Me.txtTenTotal.Name = "txtTenTotal"
        Me.txtTenTotal.Size = New System.Drawing.Size(68, 20)
        Me.txtTenTotal.TabIndex = 27
        Me.txtTenTotal.Text = "999999"
        Me.txtTenTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(628, 5)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(49, 11)
        Me.Label18.TabIndex = 26
        Me.Label18.Text = "増減点計"
        '
        'txtTen97
        '
        Me.txtTen97.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTen97.Location = New System.Drawing.Point(576, 19)
        Me.txtTen97.Name = "txtTen97"
        Me.txtTen97.Size = New System.Drawing.Size(48, 20)
        Me.txtTen97.TabIndex = 25
        Me.txtTen97.Text = "999999"
        Me.txtTen97.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(576, 5)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(44, 11)
        Me.Label17.TabIndex = 24
        Me.Label17.Text = "食事(円)"
        '
        'txtTen90
        '
        Me.txtTen90.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTen90.Location = New System.Drawing.Point(524, 19)
        Me.txtTen90.Name = "txtTen90"
        Me.txtTen90.Size = New System.Drawing.Size(48, 20)
        Me.txtTen90.TabIndex = 23
        Me.txtTen90.Text = "999999"
        Me.txtTen90.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(524, 5)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(27, 11)
        Me.Label16.TabIndex = 22
        Me.Label16.Text = "入院"
        '
        'txtTen80
        '
        Me.txtTen80.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTen80.Location = New System.Drawing.Point(472, 19)
        Me.txtTen80.Name = "txtTen80"
        Me.txtTen80.Size = New System.Drawing.Size(48, 20)
        Me.txtTen80.TabIndex = 21
        Me.txtTen80.Text = "999999"
        Me.txtTen80.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(472, 5)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(37, 11)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "その他"
        '
        'txtTen70
        '
        Me.txtTen70.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTen70.Location = New System.Drawing.Point(420, 19)
        Me.txtTen70.Name = "txtTen70"
        Me.txtTen70.Size = New System.Drawing.Size(48, 20)
        Me.txtTen70.TabIndex = 19
        Me.txtTen70.Text = "999999"
        Me.txtTen70.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(420, 5)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(49, 11)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "画像診断"
        '
        'txtTen60
        '
        Me.txtTen60.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTen60.Location = New System.Drawing.Point(368, 19)
        Me.txtTen60.Name = "txtTen60"
        Me.txtTen60.Size = New System.Drawing.Size(48, 20)
        Me.txtTen60.TabIndex = 17
        Me.txtTen60.Text = "999999"
        Me.txtTen60.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(368, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(27, 11)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "検査"
        '
        'txtTen50
        '
        Me.txtTen50.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTen50.Location = New System.Drawing.Point(316, 19)
        Me.txtTen50.Name = "txtTen50"
        Me.txtTen50.Size = New System.Drawing.Size(48, 20)
        Me.txtTen50.TabIndex = 15
        Me.txtTen50.Text = "999999"
        Me.txtTen50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(316, 5)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 11)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "手術麻酔"
        '
        'txtTen40
        '
        Me.txtTen40.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTen40.Location = New System.Drawing.Point(264, 19)
        Me.txtTen40.Name = "txtTen40"
        Me.txtTen40.Size = New System.Drawing.Size(48, 20)
        Me.txtTen40.TabIndex = 13
        Me.txtTen40.Text = "999999"
        Me.txtTen40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(264, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(27, 11)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "処置"
        '
        'txtTen30
        '
        Me.txtTen30.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTen30.Location = New System.Drawing.Point(212, 19)
        Me.txtTen30.Name = "txtTen30"
        Me.txtTen30.Size = New System.Drawing.Size(48, 20)
        Me.txtTen30.TabIndex = 11
        Me.txtTen30.Text = "999999"
        Me.txtTen30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(212, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(27, 11)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "注射"
        '
        'txtTen20
        '
        Me.txtTen20.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTen20.Location = New System.Drawing.Point(160, 19)
        Me.txtTen20.Name = "txtTen20"
        Me.txtTen20.Size = New System.Drawing.Size(48, 20)
        Me.txtTen20.TabIndex = 9
        Me.txtTen20.Text = "999999"
        Me.txtTen20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(160, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 11)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "投薬"
        '
        'txtTen14
        '
        Me.txtTen14.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTen14.Location = New System.Drawing.Point(108, 19)
        Me.txtTen14.Name = "txtTen14"
        Me.txtTen14.Size = New System.Drawing.Size(48, 20)
        Me.txtTen14.TabIndex = 7
        Me.txtTen14.Text = "999999"
        Me.txtTen14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(108, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(27, 11)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "在宅"
        '
        'txtTen13
        '
        Me.txtTen13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTen13.Location = New System.Drawing.Point(56, 19)
        Me.txtTen13.Name = "txtTen13"
        Me.txtTen13.Size = New System.Drawing.Size(48, 20)
        Me.txtTen13.TabIndex = 5
        Me.txtTen13.Text = "999999"
        Me.txtTen13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(56, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 11)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "医学管理"
        '
        'txtTen10
        '
        Me.txtTen10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTen10.Location = New System.Drawing.Point(4, 19)
        Me.txtTen10.Name = "txtTen10"
        Me.txtTen10.Size = New System.Drawing.Size(48, 20)
        Me.txtTen10.TabIndex = 3
        Me.txtTen10.Text = "999999"
        Me.txtTen10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(4, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 11)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "初・再診"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.txtSateiItem)
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Controls.Add(Me.txtName)
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Controls.Add(Me.txtKarteNo)
        Me.Panel6.Controls.Add(Me.Label3)
        Me.Panel6.Location = New System.Drawing.Point(4, 33)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(712, 26)
        Me.Panel6.TabIndex = 7
        '
        'txtSateiItem
        '
        Me.txtSateiItem.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtSateiItem.Location = New System.Drawing.Point(440, 2)
        Me.txtSateiItem.Name = "txtSateiItem"
        Me.txtSateiItem.Size = New System.Drawing.Size(264, 20)
        Me.txtSateiItem.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.txtSateiItem, "空白区切りで複数指定可能")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(336, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "査定項目名(含む)"
        Me.ToolTip1.SetToolTip(Me.Label5, "空白区切りで複数指定可能")
        '
        'txtName
        '
        Me.txtName.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtName.Location = New System.Drawing.Point(204, 2)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(128, 20)
        Me.txtName.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(168, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "氏名"
        '
        'txtKarteNo
        '
        Me.txtKarteNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKarteNo.Location = New System.Drawing.Point(76, 2)
        Me.txtKarteNo.Name = "txtKarteNo"
        Me.txtKarteNo.Size = New System.Drawing.Size(88, 20)
        Me.txtKarteNo.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "カルテ番号"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.chkSateiD)
        Me.Panel4.Controls.Add(Me.chkSateiC)
        Me.Panel4.Controls.Add(Me.chkSateiB)
        Me.Panel4.Controls.Add(Me.chkSateiA)
        Me.Panel4.Location = New System.Drawing.Point(4, 64)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(152, 44)
        Me.Panel4.TabIndex = 5
        '
        'chkSateiD
        '
        Me.chkSateiD.AutoSize = True
        Me.chkSateiD.Location = New System.Drawing.Point(80, 24)
        Me.chkSateiD.Name = "chkSateiD"
        Me.chkSateiD.Size = New System.Drawing.Size(62, 17)
        Me.chkSateiD.TabIndex = 3
        Me.chkSateiD.Text = "Ｄ査定"
        Me.chkSateiD.UseVisualStyleBackColor = True
        '
        'chkSateiC
        '
        Me.chkSateiC.AutoSize = True
        Me.chkSateiC.Location = New System.Drawing.Point(8, 24)
        Me.chkSateiC.Name = "chkSateiC"
        Me.chkSateiC.Size = New System.Drawing.Size(62, 17)
        Me.chkSateiC.TabIndex = 2
        Me.chkSateiC.Text = "Ｃ査定"
        Me.chkSateiC.UseVisualStyleBackColor = True
        '
        'chkSateiB
        '
        Me.chkSateiB.AutoSize = True
        Me.chkSateiB.Location = New System.Drawing.Point(80, 4)
        Me.chkSateiB.Name = "chkSateiB"
        Me.chkSateiB.Size = New System.Drawing.Size(62, 17)
        Me.chkSateiB.TabIndex = 1
        Me.chkSateiB.Text = "Ｂ査定"
        Me.chkSateiB.UseVisualStyleBackColor = True
        '
        'chkSateiA
        '
        Me.chkSateiA.AutoSize = True
        Me.chkSateiA.Location = New System.Drawing.Point(8, 4)
        Me.chkSateiA.Name = "chkSateiA"
        Me.chkSateiA.Size = New System.Drawing.Size(61, 17)
        Me.chkSateiA.TabIndex = 0
        Me.chkSateiA.Text = "Ａ査定"
        Me.chkSateiA.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.chkNyuin)
        Me.Panel3.Controls.Add(Me.chkGairai)
        Me.Panel3.Location = New System.Drawing.Point(848, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(124, 24)
        Me.Panel3.TabIndex = 4
        '
        'chkNyuin
        '
        Me.chkNyuin.AutoSize = True
        Me.chkNyuin.Location = New System.Drawing.Point(68, 4)
        Me.chkNyuin.Name = "chkNyuin"
        Me.chkNyuin.Size = New System.Drawing.Size(52, 17)
        Me.chkNyuin.TabIndex = 1
        Me.chkNyuin.Text = "入院"
        Me.chkNyuin.UseVisualStyleBackColor = True
        '
        'chkGairai
        '
        Me.chkGairai.AutoSize = True
        Me.chkGairai.Location = New System.Drawing.Point(5, 4)
        Me.chkGairai.Name = "chkGairai"
        Me.chkGairai.Size = New System.Drawing.Size(52, 17)
        Me.chkGairai.TabIndex = 0
        Me.chkGairai.Text = "外来"
        Me.chkGairai.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.chkKokuho)
        Me.Panel2.Controls.Add(Me.chkSyaho)
        Me.Panel2.Location = New System.Drawing.Point(720, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(124, 24)
        Me.Panel2.TabIndex = 3
        '
        'chkKokuho
        '
        Me.chkKokuho.AutoSize = True
        Me.chkKokuho.Location = New System.Drawing.Point(68, 4)
        Me.chkKokuho.Name = "chkKokuho"
        Me.chkKokuho.Size = New System.Drawing.Size(52, 17)
        Me.chkKokuho.TabIndex = 1
        Me.chkKokuho.Text = "国保"
        Me.chkKokuho.UseVisualStyleBackColor = True
        '
        'chkSyaho
        '
        Me.chkSyaho.AutoSize = True
        Me.chkSyaho.Location = New System.Drawing.Point(8, 4)
        Me.chkSyaho.Name = "chkSyaho"
        Me.chkSyaho.Size = New System.Drawing.Size(52, 17)
        Me.chkSyaho.TabIndex = 0
        Me.chkSyaho.Text = "社保"
        Me.chkSyaho.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.BurlyWood
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 28)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "検索条件"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.pnlNengetuHani)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.rdiInfoSinryo)
        Me.Panel1.Controls.Add(Me.rdiInfoSeikyu)
        Me.Panel1.Controls.Add(Me.rdiInfoAll)
        Me.Panel1.Location = New System.Drawing.Point(92, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(624, 24)
        Me.Panel1.TabIndex = 1
        '
        'pnlNengetuHani
        '
        Me.pnlNengetuHani.BackColor = System.Drawing.Color.Silver
        Me.pnlNengetuHani.Controls.Add(Me.cmbNengetuEd)
        Me.pnlNengetuHani.Controls.Add(Me.Label34)
        Me.pnlNengetuHani.Controls.Add(Me.cmbNengetuSt)
        Me.pnlNengetuHani.Controls.Add(Me.Label33)
        Me.pnlNengetuHani.Location = New System.Drawing.Point(364, 0)
        Me.pnlNengetuHani.Name = "pnlNengetuHani"
        Me.pnlNengetuHani.Size = New System.Drawing.Size(260, 24)
        Me.pnlNengetuHani.TabIndex = 10
        '
        'cmbNengetuEd
        '
        Me.cmbNengetuEd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNengetuEd.FormattingEnabled = True
        Me.cmbNengetuEd.Location = New System.Drawing.Point(176, 1)
        Me.cmbNengetuEd.Name = "cmbNengetuEd"
        Me.cmbNengetuEd.Size = New System.Drawing.Size(76, 21)
        Me.cmbNengetuEd.Sorted = True
        Me.cmbNengetuEd.TabIndex = 9
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(152, 6)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(20, 13)
        Me.Label34.TabIndex = 8
        Me.Label34.Text = "～"
        '
        'cmbNengetuSt
        '
        Me.cmbNengetuSt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNengetuSt.FormattingEnabled = True
        Me.cmbNengetuSt.Location = New System.Drawing.Point(72, 1)
        Me.cmbNengetuSt.Name = "cmbNengetuSt"
        Me.cmbNengetuSt.Size = New System.Drawing.Size(76, 21)
        Me.cmbNengetuSt.Sorted = True
        Me.cmbNengetuSt.TabIndex = 6
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(8, 6)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(59, 13)
        Me.Label33.TabIndex = 5
        Me.Label33.Text = "年月範囲"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "表示範囲"
        '
        'rdiInfoSinryo
        '
        Me.rdiInfoSinryo.AutoSize = True
        Me.rdiInfoSinryo.Location = New System.Drawing.Point(256, 4)
        Me.rdiInfoSinryo.Name = "rdiInfoSinryo"
        Me.rdiInfoSinryo.Size = New System.Drawing.Size(103, 17)
        Me.rdiInfoSinryo.TabIndex = 6
        Me.rdiInfoSinryo.Text = "診療年月指定"
        Me.rdiInfoSinryo.UseVisualStyleBackColor = True
        '
        'rdiInfoSeikyu
        '
        Me.rdiInfoSeikyu.AutoSize = True
        Me.rdiInfoSeikyu.Location = New System.Drawing.Point(144, 4)
        Me.rdiInfoSeikyu.Name = "rdiInfoSeikyu"
        Me.rdiInfoSeikyu.Size = New System.Drawing.Size(103, 17)
        Me.rdiInfoSeikyu.TabIndex = 5
        Me.rdiInfoSeikyu.Text = "請求年月指定"
        Me.rdiInfoSeikyu.UseVisualStyleBackColor = True
        '
        'rdiInfoAll
        '
        Me.rdiInfoAll.AutoSize = True
        Me.rdiInfoAll.Checked = True
        Me.rdiInfoAll.Location = New System.Drawing.Point(72, 4)
        Me.rdiInfoAll.Name = "rdiInfoAll"
        Me.rdiInfoAll.Size = New System.Drawing.Size(62, 17)
        Me.rdiInfoAll.TabIndex = 0
        Me.rdiInfoAll.TabStop = True
        Me.rdiInfoAll.Text = "すべて"
        Me.rdiInfoAll.UseVisualStyleBackColor = True
        '
        'pnlDateils
        '
        Me.pnlDateils.BackColor = System.Drawing.Color.Azure
        Me.pnlDateils.Controls.Add(Me.Panel9)
        Me.pnlDateils.Controls.Add(Me.rdiDetailsAll)
        Me.pnlDateils.Controls.Add(Me.rdiDetailsSasihiki)
        Me.pnlDateils.Controls.Add(Me.rdiDetailsZogen)
        Me.pnlDateils.Controls.Add(Me.Label20)
        Me.pnlDateils.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlDateils.Location = New System.Drawing.Point(0, 253)
        Me.pnlDateils.Name = "pnlDateils"
        Me.pnlDateils.Size = New System.Drawing.Size(994, 28)
        Me.pnlDateils.TabIndex = 2
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel9.Controls.Add(Me.chkDetailsSanteiDays)
        Me.Panel9.Controls.Add(Me.chkDetailsRiyuu)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel9.Location = New System.Drawing.Point(735, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(259, 28)
        Me.Panel9.TabIndex = 4
        '
        'chkDetailsSanteiDays
        '
        Me.chkDetailsSanteiDays.AutoSize = True
        Me.chkDetailsSanteiDays.Checked = True
        Me.chkDetailsSanteiDays.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDetailsSanteiDays.Enabled = False
        Me.chkDetailsSanteiDays.Location = New System.Drawing.Point(160, 6)
        Me.chkDetailsSanteiDays.Name = "chkDetailsSanteiDays"
        Me.chkDetailsSanteiDays.Size = New System.Drawing.Size(91, 17)
        Me.chkDetailsSanteiDays.TabIndex = 1
        Me.chkDetailsSanteiDays.Text = "算定日表示"
        Me.ToolTip1.SetToolTip(Me.chkDetailsSanteiDays, "【 算定日表示 】" & vbCrLf & "『増減表示』 及び 『増減差引表示』 の場合、" & vbCrLf & "審査機関の査定内容の算定日を表示するかを選択できます。" & vbCrLf & "（『全項目表示』 の場合は、表示されます）" & vbCrLf)
        Me.chkDetailsSanteiDays.UseVisualStyleBackColor = True
        '
        'chkDetailsRiyuu
        '
        Me.chkDetailsRiyuu.AutoSize = True
        Me.chkDetailsRiyuu.Checked = True
        Me.chkDetailsRiyuu.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDetailsRiyuu.Enabled = False
        Me.chkDetailsRiyuu.Location = New System.Drawing.Point(8, 6)
        Me.chkDetailsRiyuu.Name = "chkDetailsRiyuu"
        Me.chkDetailsRiyuu.Size = New System.Drawing.Size(142, 17)
        Me.chkDetailsRiyuu.TabIndex = 0
        Me.chkDetailsRiyuu.Text = "査定理由コメント表示"
        Me.ToolTip1.SetToolTip(Me.chkDetailsRiyuu, "【 査定理由コメント表示 】" & vbCrLf & "『増減表示』 及び 『増減差引表示』 の場合、" & vbCrLf & "審査機関の査定理由を表示するかを選択できます。" & vbCrLf & "（『全項目表示』 の場合は、表示されます）" & vbCrLf)
        Me.chkDetailsRiyuu.UseVisualStyleBackColor = True
        '
        'rdiDetailsAll
        '
        Me.rdiDetailsAll.AutoSize = True
        Me.rdiDetailsAll.Checked = True
        Me.rdiDetailsAll.Location = New System.Drawing.Point(108, 6)
        Me.rdiDetailsAll.Name = "rdiDetailsAll"
        Me.rdiDetailsAll.Size = New System.Drawing.Size(90, 17)
        Me.rdiDetailsAll.TabIndex = 1
        Me.rdiDetailsAll.TabStop = True
        Me.rdiDetailsAll.Text = "全項目表示"
        Me.ToolTip1.SetToolTip(Me.rdiDetailsAll, "【 全項目表示 】" & vbCrLf & "該当レセプトの査定データをすべて表示します。" & vbCrLf & "（見やすくするため、一部加工しています）")
        Me.rdiDetailsAll.UseVisualStyleBackColor = True
        '
        'rdiDetailsSasihiki
        '
        Me.rdiDetailsSasihiki.AutoSize = True
        Me.rdiDetailsSasihiki.Enabled = False
        Me.rdiDetailsSasihiki.Location = New System.Drawing.Point(320, 6)
        Me.rdiDetailsSasihiki.Name = "rdiDetailsSasihiki"
        Me.rdiDetailsSasihiki.Size = New System.Drawing.Size(129, 17)
        Me.rdiDetailsSasihiki.TabIndex = 3
        Me.rdiDetailsSasihiki.Text = "増減項目差引表示"
        Me.ToolTip1.SetToolTip(Me.rdiDetailsSasihiki, "【 増減項目差引表示 】" & vbCrLf & "審査機関の査定データのうち、増減のある項目のみを差し引いて表示します。" & vbCrLf & "マイナスとプラスの内容がある場合、差引後の内容となります。" & vbCrLf & "（査定について見やすくするため、重要でない項目は省略して表示します）" & vbCrLf)
        Me.rdiDetailsSasihiki.UseVisualStyleBackColor = True
        '
        'rdiDetailsZogen
        '
        Me.rdiDetailsZogen.AutoSize = True
        Me.rdiDetailsZogen.Enabled = False
        Me.rdiDetailsZogen.Location = New System.Drawing.Point(208, 6)
        Me.rdiDetailsZogen.Name = "rdiDetailsZogen"
        Me.rdiDetailsZogen.Size = New System.Drawing.Size(103, 17)
        Me.rdiDetailsZogen.TabIndex = 2
        Me.rdiDetailsZogen.Text = "増減項目表示"
        Me.ToolTip1.SetToolTip(Me.rdiDetailsZogen, "【 増減項目表示 】" & vbCrLf & "審査機関の査定データのうち、増減のある項目のみ表示します。" & vbCrLf & "（査定について見やすくするため、重要でない項目は省略して表示します）" & vbCrLf)
        Me.rdiDetailsZogen.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.PowderBlue
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Location = New System.Drawing.Point(0, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(100, 28)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "明細表示形式"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkSateiRezeptDispFlag
        '
        Me.chkSateiRezeptDispFlag.AutoSize = True
        Me.chkSateiRezeptDispFlag.Checked = True
        Me.chkSateiRezeptDispFlag.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSateiRezeptDispFlag.Location = New System.Drawing.Point(8, 12)
        Me.chkSateiRezeptDispFlag.Name = "chkSateiRezeptDispFlag"
        Me.chkSateiRezeptDispFlag.Size = New System.Drawing.Size(195, 17)
        Me.chkSateiRezeptDispFlag.TabIndex = 4
        Me.chkSateiRezeptDispFlag.Text = "リストを選択時にレセプトを表示"
        Me.ToolTip1.SetToolTip(Me.chkSateiRezeptDispFlag, "各リストを選択時に、メイン画面に該当レセプトを表示して、" & vbCrLf & "請求内容を確認することができます。")
        Me.chkSateiRezeptDispFlag.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Silver
        Me.Panel8.Controls.Add(Me.chkSateiRezeptDispFlag)
        Me.Panel8.Controls.Add(Me.Panel10)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel8.Location = New System.Drawing.Point(0, 674)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1008, 37)
        Me.Panel8.TabIndex = 54
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.btnMeisaiListSave)
        Me.Panel10.Controls.Add(Me.btnClose)
        Me.Panel10.Controls.Add(Me.btnSateiListSave)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel10.Location = New System.Drawing.Point(644, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(364, 37)
        Me.Panel10.TabIndex = 3
        '
        'btnMeisaiListSave
        '
        Me.btnMeisaiListSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnMeisaiListSave.Location = New System.Drawing.Point(136, 3)
        Me.btnMeisaiListSave.Name = "btnMeisaiListSave"
        Me.btnMeisaiListSave.Size = New System.Drawing.Size(128, 32)
        Me.btnMeisaiListSave.TabIndex = 5
        Me.btnMeisaiListSave.Text = "査定明細リスト保存"
        Me.btnMeisaiListSave.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Location = New System.Drawing.Point(272, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(88, 32)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "閉じる"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnSateiListSave
        '
        Me.btnSateiListSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSateiListSave.Location = New System.Drawing.Point(4, 3)
        Me.btnSateiListSave.Name = "btnSateiListSave"
        Me.btnSateiListSave.Size = New System.Drawing.Size(128, 32)
        Me.btnSateiListSave.TabIndex = 4
        Me.btnSateiListSave.Text = "査定情報リスト保存"
        Me.btnSateiListSave.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1008, 560)
        Me.TabControl1.TabIndex = 56
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel12)
        Me.TabPage1.Controls.Add(Me.splCenter)
        Me.TabPage1.Controls.Add(Me.Panel5)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1000, 533)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "査定内容リスト"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.lsvMeisaiList)
        Me.Panel12.Controls.Add(Me.Label23)
        Me.Panel12.Controls.Add(Me.pnlDateils)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(3, 249)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(994, 281)
        Me.Panel12.TabIndex = 3
        '
        'lsvMeisaiList
        '
        Me.lsvMeisaiList.BackColor = System.Drawing.SystemColors.Window
        Me.lsvMeisaiList.Cursor = System.Windows.Forms.Cursors.Default
        Me.lsvMeisaiList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvMeisaiList.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvMeisaiList.FullRowSelect = True
        Me.lsvMeisaiList.GridLines = True
        Me.lsvMeisaiList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvMeisaiList.HideSelection = False
        Me.lsvMeisaiList.Location = New System.Drawing.Point(0, 20)
        Me.lsvMeisaiList.Name = "lsvMeisaiList"
        Me.lsvMeisaiList.Size = New System.Drawing.Size(994, 233)
        Me.lsvMeisaiList.StateImageList = Me.ImageList1
        Me.lsvMeisaiList.TabIndex = 59
        Me.lsvMeisaiList.UseCompatibleStateImageBehavior = False
        Me.lsvMeisaiList.View = System.Windows.Forms.View.Details
        '
        'Label23
        '
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label23.Location = New System.Drawing.Point(0, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(994, 20)
        Me.Label23.TabIndex = 57
        Me.Label23.Text = "査定明細リスト"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'splCenter
        '
        Me.splCenter.Dock = System.Windows.Forms.DockStyle.Top
        Me.splCenter.Location = New System.Drawing.Point(3, 243)
        Me.splCenter.Name = "splCenter"
        Me.splCenter.Size = New System.Drawing.Size(994, 6)
        Me.splCenter.TabIndex = 2
        Me.splCenter.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.lsvSateiList)
        Me.Panel5.Controls.Add(Me.Label22)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(3, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(994, 240)
        Me.Panel5.TabIndex = 0
        '
        'Label22
        '
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label22.Location = New System.Drawing.Point(0, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(994, 20)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "査定情報リスト"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1000, 534)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "査定情報"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1000, 534)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "ランキング"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.TabControl1)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(0, 114)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(1008, 560)
        Me.Panel13.TabIndex = 57
        '
        'Form_Win_SateiView
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1008, 711)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.pnlInfoJyoken)
        Me.Controls.Add(Me.Panel8)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1024, 750)
        Me.Name = "Form_Win_SateiView"
        Me.Text = "査定情報"
        Me.pnlInfoJyoken.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlNengetuHani.ResumeLayout(False)
        Me.pnlNengetuHani.PerformLayout()
        Me.pnlDateils.ResumeLayout(False)
        Me.pnlDateils.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
