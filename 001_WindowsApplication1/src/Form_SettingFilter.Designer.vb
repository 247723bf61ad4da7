Partial Class Form_SettingFilter
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SettingFilter))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnClear3 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnClear2 = New System.Windows.Forms.Button
        Me.btnFilterDataRestore = New System.Windows.Forms.Button
        Me.btnRun = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnRegistUpdate = New System.Windows.Forms.Button
        Me.btnRegistNew = New System.Windows.Forms.Button
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnFilterReference = New System.Windows.Forms.Button
        Me.Panel36 = New System.Windows.Forms.Panel
        Me.txtFilterName = New System.Windows.Forms.TextBox
        Me.chkFilterReference = New System.Windows.Forms.CheckBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtFilterMemo = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.btnListDown = New System.Windows.Forms.Button
        Me.btnListDelete = New System.Windows.Forms.Button
        Me.btnListUP = New System.Windows.Forms.Button
        Me.lsvFilterList = New System.Windows.Forms.ListView
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Label4 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Panel40 = New System.Windows.Forms.Panel
        Me.chkSateiDataNone = New System.Windows.Forms.CheckBox
        Me.chkSateiData = New System.Windows.Forms.CheckBox
        Me.lblSateiData = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel30 = New System.Windows.Forms.Panel
        Me.lblGenmen = New System.Windows.Forms.Label
        Me.lsvGenmen = New System.Windows.Forms.ListView
        Me.Panel28 = New System.Windows.Forms.Panel
        Me.Panel31 = New System.Windows.Forms.Panel
        Me.chkRezeptKubunB2 = New System.Windows.Forms.CheckBox
        Me.chkRezeptKubunB3 = New System.Windows.Forms.CheckBox
        Me.chkRezeptKubunB1 = New System.Windows.Forms.CheckBox
        Me.chkRezeptKubun90 = New System.Windows.Forms.CheckBox
        Me.chkRezeptKubun78 = New System.Windows.Forms.CheckBox
        Me.chkRezeptKubun56 = New System.Windows.Forms.CheckBox
        Me.chkRezeptKubun34 = New System.Windows.Forms.CheckBox
        Me.chkRezeptKubun12 = New System.Windows.Forms.CheckBox
        Me.lblRezeptKubunSelect = New System.Windows.Forms.Label
        Me.Panel27 = New System.Windows.Forms.Panel
        Me.chkHutan4 = New System.Windows.Forms.CheckBox
        Me.chkHutan3 = New System.Windows.Forms.CheckBox
        Me.chkHutan2 = New System.Windows.Forms.CheckBox
        Me.chkHutan1 = New System.Windows.Forms.CheckBox
        Me.lblHutan = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.chkKyuWari0 = New System.Windows.Forms.CheckBox
        Me.chkKyuWari9 = New System.Windows.Forms.CheckBox
        Me.chkKyuWari8 = New System.Windows.Forms.CheckBox
        Me.chkKyuWari7 = New System.Windows.Forms.CheckBox
        Me.lblKyuWari2 = New System.Windows.Forms.Label
        Me.lblKyuWari1 = New System.Windows.Forms.Label
        Me.Panel29 = New System.Windows.Forms.Panel
        Me.chkCheckSystemNone = New System.Windows.Forms.CheckBox
        Me.chkCheckSystem = New System.Windows.Forms.CheckBox
        Me.lblCheckSystem = New System.Windows.Forms.Label
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.chkCheckDr2 = New System.Windows.Forms.CheckBox
        Me.chkCheckDr1 = New System.Windows.Forms.CheckBox
        Me.chkCheckDr0 = New System.Windows.Forms.CheckBox
        Me.lblCheckDr = New System.Windows.Forms.Label
        Me.Panel26 = New System.Windows.Forms.Panel
        Me.chkCommentDr = New System.Windows.Forms.CheckBox
        Me.chkCommentClerk = New System.Windows.Forms.CheckBox
        Me.lblComment = New System.Windows.Forms.Label
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.chkNyuinKubun3 = New System.Windows.Forms.CheckBox
        Me.chkNyuinKubun2 = New System.Windows.Forms.CheckBox
        Me.chkNyuinKubun1 = New System.Windows.Forms.CheckBox
        Me.lblNyuinKubun = New System.Windows.Forms.Label
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.txtRezeptKubun4 = New System.Windows.Forms.TextBox
        Me.txtRezeptKubun3 = New System.Windows.Forms.TextBox
        Me.txtRezeptKubun2 = New System.Windows.Forms.TextBox
        Me.txtRezeptKubun1 = New System.Windows.Forms.TextBox
        Me.lblRezeptKubun = New System.Windows.Forms.Label
        Me.pnlColorBar2 = New System.Windows.Forms.Panel
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.Panel39 = New System.Windows.Forms.Panel
        Me.chkTargetNenGetu3 = New System.Windows.Forms.CheckBox
        Me.chkTargetNenGetu2 = New System.Windows.Forms.CheckBox
        Me.chkTargetNenGetu1 = New System.Windows.Forms.CheckBox
        Me.pnlNengetuHani = New System.Windows.Forms.Panel
        Me.cmbNengetuEd = New System.Windows.Forms.ComboBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.cmbNengetuSt = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.rdiTargetNenGetuSinryoHani = New System.Windows.Forms.RadioButton
        Me.rdiTargetNenGetuSeikyuHani = New System.Windows.Forms.RadioButton
        Me.rdiTargetNenGetuAll = New System.Windows.Forms.RadioButton
        Me.rdiTargetNenGetuSeikyuNow = New System.Windows.Forms.RadioButton
        Me.lblTargetNenGetu = New System.Windows.Forms.Label
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.lsvKanjyaStatus = New System.Windows.Forms.ListView
        Me.lblKanjyaStatus = New System.Windows.Forms.Label
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.chkCheckClark4 = New System.Windows.Forms.CheckBox
        Me.chkCheckClark3 = New System.Windows.Forms.CheckBox
        Me.chkCheckClark2 = New System.Windows.Forms.CheckBox
        Me.chkCheckClark1 = New System.Windows.Forms.CheckBox
        Me.chkCheckClark0 = New System.Windows.Forms.CheckBox
        Me.lblCheckClark = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.lblColorStr = New System.Windows.Forms.Label
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.lblJiyuu = New System.Windows.Forms.Label
        Me.lsvJiyuu = New System.Windows.Forms.ListView
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.lsvTokki = New System.Windows.Forms.ListView
        Me.lblTokki = New System.Windows.Forms.Label
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.chkSyokiNone = New System.Windows.Forms.CheckBox
        Me.chkSyoki = New System.Windows.Forms.CheckBox
        Me.lblSyoki = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.pnlColorBar = New System.Windows.Forms.Panel
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.Panel38 = New System.Windows.Forms.Panel
        Me.chkKouhiNone = New System.Windows.Forms.CheckBox
        Me.chkKouhi = New System.Windows.Forms.CheckBox
        Me.txtKouhi3 = New System.Windows.Forms.TextBox
        Me.txtKouhi2 = New System.Windows.Forms.TextBox
        Me.txtKouhi1 = New System.Windows.Forms.TextBox
        Me.rdiKouhiMatchAll = New System.Windows.Forms.RadioButton
        Me.rdiKouhiAnyone = New System.Windows.Forms.RadioButton
        Me.lblKouhi = New System.Windows.Forms.Label
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.txtKigouStr = New System.Windows.Forms.TextBox
        Me.lblKigou2 = New System.Windows.Forms.Label
        Me.rdiKigouMatch = New System.Windows.Forms.RadioButton
        Me.rdiKigouInclude = New System.Windows.Forms.RadioButton
        Me.lblKigou = New System.Windows.Forms.Label
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.chkHokenNone = New System.Windows.Forms.CheckBox
        Me.chkHoken = New System.Windows.Forms.CheckBox
        Me.rdiHokenjyaStart = New System.Windows.Forms.RadioButton
        Me.rdiHokenjyaMatch = New System.Windows.Forms.RadioButton
        Me.rdiHokenjyaInclude = New System.Windows.Forms.RadioButton
        Me.txtHokenjyaNo = New System.Windows.Forms.TextBox
        Me.lblHokenjya = New System.Windows.Forms.Label
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.nudTensuEd = New System.Windows.Forms.NumericUpDown
        Me.Label18 = New System.Windows.Forms.Label
        Me.nudTensuSt = New System.Windows.Forms.NumericUpDown
        Me.lblTensu = New System.Windows.Forms.Label
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.txtKarteNoEd = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtKarteNoSt = New System.Windows.Forms.TextBox
        Me.lblKarteNo = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.nudOldEd = New System.Windows.Forms.NumericUpDown
        Me.Label12 = New System.Windows.Forms.Label
        Me.nudOldSt = New System.Windows.Forms.NumericUpDown
        Me.lblOld = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.chkGenderF = New System.Windows.Forms.CheckBox
        Me.chkGenderM = New System.Windows.Forms.CheckBox
        Me.lblGender = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.lsvKaSelectKa = New System.Windows.Forms.ListView
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.chkKaSelectMain = New System.Windows.Forms.CheckBox
        Me.lblKa = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.pnlNyuinSyubetu = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.chkNyuGaiIka = New System.Windows.Forms.CheckBox
        Me.chkNyuGaiDPC = New System.Windows.Forms.CheckBox
        Me.chkNyuGaiSoukatuDPC = New System.Windows.Forms.CheckBox
        Me.chkNyuGaiNyuin = New System.Windows.Forms.CheckBox
        Me.chkNyuGaiGairai = New System.Windows.Forms.CheckBox
        Me.lblNyuGai = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.chkKikanKokuho = New System.Windows.Forms.CheckBox
        Me.chkKikanSyaho = New System.Windows.Forms.CheckBox
        Me.lblKikan = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.pnlConditionsEdit = New System.Windows.Forms.Panel
        Me.lsvJyokenList = New System.Windows.Forms.ListView
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.pnlSinryoDelete = New System.Windows.Forms.Panel
        Me.btnJyokenDown = New System.Windows.Forms.Button
        Me.btnJyokenDelete = New System.Windows.Forms.Button
        Me.btnJyokenUp = New System.Windows.Forms.Button
        Me.btnJyokenAllRelease = New System.Windows.Forms.Button
        Me.btnJyokenAllSelect = New System.Windows.Forms.Button
        Me.pnlSinryoEditA = New System.Windows.Forms.Panel
        Me.Panel34 = New System.Windows.Forms.Panel
        Me.btnSinryoJyokenHaniHint = New System.Windows.Forms.Button
        Me.cmbSinryoJyokenHani = New System.Windows.Forms.ComboBox
        Me.lblJyokenLabelB = New System.Windows.Forms.Label
        Me.pnlSinryoEditB = New System.Windows.Forms.Panel
        Me.lblItemName = New System.Windows.Forms.Label
        Me.btnItemUpdate = New System.Windows.Forms.Button
        Me.Panel37 = New System.Windows.Forms.Panel
        Me.rdiItemMatch = New System.Windows.Forms.RadioButton
        Me.rdiItemUnMatch = New System.Windows.Forms.RadioButton
        Me.cmbItemSinku = New System.Windows.Forms.ComboBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.cmbItemSuuJyoken = New System.Windows.Forms.ComboBox
        Me.txtItemTotalSuu = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtItemKai = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtItemSuu = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.cmbSinryoJyokenB = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.cmbSinryoJyokenA = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.lblJyokenLabelA = New System.Windows.Forms.Label
        Me.Panel35 = New System.Windows.Forms.Panel
        Me.Panel32 = New System.Windows.Forms.Panel
        Me.btnSinryoHaniHint = New System.Windows.Forms.Button
        Me.cmbSinryoHani = New System.Windows.Forms.ComboBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.rdiJyoken1 = New System.Windows.Forms.RadioButton
        Me.rdiJyoken2 = New System.Windows.Forms.RadioButton
        Me.rdiJyoken3 = New System.Windows.Forms.RadioButton
        Me.pnlMasterStr = New System.Windows.Forms.Panel
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtSinryoStrNot = New System.Windows.Forms.TextBox
        Me.pnlKubunHani = New System.Windows.Forms.Panel
        Me.btnHintKubun = New System.Windows.Forms.Button
        Me.btnAddKubun = New System.Windows.Forms.Button
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtKubunEd = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtKubunSt = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.btnAddStr = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmbSinryoStrSyubetu = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtSinryoStr = New System.Windows.Forms.TextBox
        Me.pnlMasterCode = New System.Windows.Forms.Panel
        Me.btnGetMasterItem = New System.Windows.Forms.Button
        Me.lsvSearchList = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.btnAddCode = New System.Windows.Forms.Button
        Me.btnSearchListAllRelease = New System.Windows.Forms.Button
        Me.btnSearchListAllSelect = New System.Windows.Forms.Button
        Me.Panel33 = New System.Windows.Forms.Panel
        Me.rdiEditConditions = New System.Windows.Forms.RadioButton
        Me.rdiGetMasterStr = New System.Windows.Forms.RadioButton
        Me.rdiGetMasterCode = New System.Windows.Forms.RadioButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.pnlNengetuHani.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel13.SuspendLayout()
        CType(Me.nudTensuEd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTensuSt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.nudOldEd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOldSt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.pnlNyuinSyubetu.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.pnlConditionsEdit.SuspendLayout()
        Me.pnlSinryoDelete.SuspendLayout()
        Me.pnlSinryoEditA.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.pnlSinryoEditB.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.pnlMasterStr.SuspendLayout()
        Me.pnlKubunHani.SuspendLayout()
        Me.pnlMasterCode.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.btnClear3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1008, 48)
        Me.Panel1.TabIndex = 0
        '
        'btnClear3
        '
        Me.btnClear3.BackColor = System.Drawing.SystemColors.Control
        Me.btnClear3.Location = New System.Drawing.Point(900, 8)
        Me.btnClear3.Name = "btnClear3"
        Me.btnClear3.Size = New System.Drawing.Size(100, 32)
        Me.btnClear3.TabIndex = 3
        Me.btnClear3.Text = "編集クリア"
        Me.btnClear3.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(766, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "フィルタ設定内容をリストに登録すると、フィルタ設定の選択や編集が楽に行えます。新規または更新登録し" & _
            "ない場合は、編集内容は保存されません。"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(829, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "表示するレセプトを限定するための条件を編集します。 基本条件の項目で、複数選択できるものについて特に指定がない場合" & _
            "は、いずれか一致で抽出されます。"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.btnClear2)
        Me.Panel2.Controls.Add(Me.btnFilterDataRestore)
        Me.Panel2.Controls.Add(Me.btnRun)
        Me.Panel2.Controls.Add(Me.btnClose)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 672)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1008, 39)
        Me.Panel2.TabIndex = 3
        '
        'btnClear2
        '
        Me.btnClear2.BackColor = System.Drawing.SystemColors.Control
        Me.btnClear2.Location = New System.Drawing.Point(816, 4)
        Me.btnClear2.Name = "btnClear2"
        Me.btnClear2.Size = New System.Drawing.Size(100, 32)
        Me.btnClear2.TabIndex = 2
        Me.btnClear2.Text = "編集クリア"
        Me.btnClear2.UseVisualStyleBackColor = False
        '
        'btnFilterDataRestore
        '
        Me.btnFilterDataRestore.BackColor = System.Drawing.SystemColors.Control
        Me.btnFilterDataRestore.Location = New System.Drawing.Point(8, 3)
        Me.btnFilterDataRestore.Name = "btnFilterDataRestore"
        Me.btnFilterDataRestore.Size = New System.Drawing.Size(200, 32)
        Me.btnFilterDataRestore.TabIndex = 0
        Me.btnFilterDataRestore.TabStop = False
        Me.btnFilterDataRestore.Text = "フィルタ登録・更新内容を取り消し"
        Me.btnFilterDataRestore.UseVisualStyleBackColor = False
        '
        'btnRun
        '
        Me.btnRun.BackColor = System.Drawing.SystemColors.Control
        Me.btnRun.Location = New System.Drawing.Point(716, 4)
        Me.btnRun.Name = "btnRun"
        Me.btnRun.Size = New System.Drawing.Size(100, 32)
        Me.btnRun.TabIndex = 1
        Me.btnRun.Text = "フィルタ実行"
        Me.btnRun.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Location = New System.Drawing.Point(916, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(88, 32)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "閉じる"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.SystemColors.Control
        Me.btnClear.Location = New System.Drawing.Point(178, 150)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(84, 28)
        Me.btnClear.TabIndex = 7
        Me.btnClear.Text = "編集クリア"
        Me.btnClear.UseVisualStyleBackColor = False
        '
        'btnRegistUpdate
        '
        Me.btnRegistUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnRegistUpdate.Location = New System.Drawing.Point(93, 150)
        Me.btnRegistUpdate.Name = "btnRegistUpdate"
        Me.btnRegistUpdate.Size = New System.Drawing.Size(84, 28)
        Me.btnRegistUpdate.TabIndex = 6
        Me.btnRegistUpdate.Text = "更新登録"
        Me.btnRegistUpdate.UseVisualStyleBackColor = False
        '
        'btnRegistNew
        '
        Me.btnRegistNew.BackColor = System.Drawing.SystemColors.Control
        Me.btnRegistNew.Location = New System.Drawing.Point(8, 150)
        Me.btnRegistNew.Name = "btnRegistNew"
        Me.btnRegistNew.Size = New System.Drawing.Size(84, 28)
        Me.btnRegistNew.TabIndex = 5
        Me.btnRegistNew.Text = "新規登録"
        Me.btnRegistNew.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.Controls.Add(Me.btnFilterReference)
        Me.Panel4.Controls.Add(Me.Panel36)
        Me.Panel4.Controls.Add(Me.btnListDown)
        Me.Panel4.Controls.Add(Me.btnListDelete)
        Me.Panel4.Controls.Add(Me.btnListUP)
        Me.Panel4.Controls.Add(Me.lsvFilterList)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(0, 48)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(268, 624)
        Me.Panel4.TabIndex = 1
        '
        'btnFilterReference
        '
        Me.btnFilterReference.BackColor = System.Drawing.SystemColors.Control
        Me.btnFilterReference.Enabled = False
        Me.btnFilterReference.Location = New System.Drawing.Point(8, 592)
        Me.btnFilterReference.Name = "btnFilterReference"
        Me.btnFilterReference.Size = New System.Drawing.Size(108, 28)
        Me.btnFilterReference.TabIndex = 4
        Me.btnFilterReference.Text = "公開フィルタ参照"
        Me.btnFilterReference.UseVisualStyleBackColor = False
        '
        'Panel36
        '
        Me.Panel36.BackColor = System.Drawing.Color.Cornsilk
        Me.Panel36.Controls.Add(Me.txtFilterName)
        Me.Panel36.Controls.Add(Me.chkFilterReference)
        Me.Panel36.Controls.Add(Me.btnClear)
        Me.Panel36.Controls.Add(Me.Label24)
        Me.Panel36.Controls.Add(Me.btnRegistUpdate)
        Me.Panel36.Controls.Add(Me.txtFilterMemo)
        Me.Panel36.Controls.Add(Me.Label19)
        Me.Panel36.Controls.Add(Me.btnRegistNew)
        Me.Panel36.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel36.Location = New System.Drawing.Point(0, 0)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(268, 184)
        Me.Panel36.TabIndex = 0
        '
        'txtFilterName
        '
        Me.txtFilterName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtFilterName.Location = New System.Drawing.Point(8, 28)
        Me.txtFilterName.Name = "txtFilterName"
        Me.txtFilterName.Size = New System.Drawing.Size(254, 20)
        Me.txtFilterName.TabIndex = 1
        '
        'chkFilterReference
        '
        Me.chkFilterReference.AutoSize = True
        Me.chkFilterReference.Location = New System.Drawing.Point(188, 12)
        Me.chkFilterReference.Name = "chkFilterReference"
        Me.chkFilterReference.Size = New System.Drawing.Size(73, 17)
        Me.chkFilterReference.TabIndex = 2
        Me.chkFilterReference.Text = "公開する"
        Me.ToolTip1.SetToolTip(Me.chkFilterReference, "【 公開する 】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "作成したフィルタを他のユーザーに公開することができます。")
        Me.chkFilterReference.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(8, 12)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "フィルタ名"
        '
        'txtFilterMemo
        '
        Me.txtFilterMemo.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtFilterMemo.Location = New System.Drawing.Point(8, 72)
        Me.txtFilterMemo.MaxLength = 400
        Me.txtFilterMemo.Multiline = True
        Me.txtFilterMemo.Name = "txtFilterMemo"
        Me.txtFilterMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtFilterMemo.Size = New System.Drawing.Size(254, 72)
        Me.txtFilterMemo.TabIndex = 4
        Me.txtFilterMemo.Text = "あ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "い" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "う" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "え" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "お"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(8, 56)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(33, 13)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "備考"
        '
        'btnListDown
        '
        Me.btnListDown.BackColor = System.Drawing.SystemColors.Control
        Me.btnListDown.Enabled = False
        Me.btnListDown.Location = New System.Drawing.Point(188, 592)
        Me.btnListDown.Name = "btnListDown"
        Me.btnListDown.Size = New System.Drawing.Size(28, 28)
        Me.btnListDown.TabIndex = 6
        Me.btnListDown.Text = "↓"
        Me.btnListDown.UseVisualStyleBackColor = False
        '
        'btnListDelete
        '
        Me.btnListDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnListDelete.Location = New System.Drawing.Point(216, 592)
        Me.btnListDelete.Name = "btnListDelete"
        Me.btnListDelete.Size = New System.Drawing.Size(47, 28)
        Me.btnListDelete.TabIndex = 7
        Me.btnListDelete.Text = "削除"
        Me.btnListDelete.UseVisualStyleBackColor = False
        '
        'btnListUP
        '
        Me.btnListUP.BackColor = System.Drawing.SystemColors.Control
        Me.btnListUP.Enabled = False
        Me.btnListUP.Location = New System.Drawing.Point(160, 592)
        Me.btnListUP.Name = "btnListUP"
        Me.btnListUP.Size = New System.Drawing.Size(28, 28)
        Me.btnListUP.TabIndex = 5
        Me.btnListUP.Text = "↑"
        Me.btnListUP.UseVisualStyleBackColor = False
        '
        'lsvFilterList
        '
        Me.lsvFilterList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader19})
        Me.lsvFilterList.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvFilterList.FullRowSelect = True
        Me.lsvFilterList.GridLines = True
        Me.lsvFilterList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lsvFilterList.HideSelection = False
        Me.lsvFilterList.Location = New System.Drawing.Point(8, 208)
        Me.lsvFilterList.Name = "lsvFilterList"
        Me.lsvFilterList.Size = New System.Drawing.Size(254, 384)
        Me.lsvFilterList.TabIndex = 3
        Me.lsvFilterList.UseCompatibleStateImageBehavior = False
        Me.lsvFilterList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "フィルタ名"
        Me.ColumnHeader19.Width = 254
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 192)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "登録フィルタリスト"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(268, 52)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(736, 620)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.Panel40)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Panel30)
        Me.TabPage1.Controls.Add(Me.Panel28)
        Me.TabPage1.Controls.Add(Me.Panel27)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Controls.Add(Me.Panel29)
        Me.TabPage1.Controls.Add(Me.Panel25)
        Me.TabPage1.Controls.Add(Me.Panel26)
        Me.TabPage1.Controls.Add(Me.Panel24)
        Me.TabPage1.Controls.Add(Me.Panel22)
        Me.TabPage1.Controls.Add(Me.pnlColorBar2)
        Me.TabPage1.Controls.Add(Me.Panel18)
        Me.TabPage1.Controls.Add(Me.Panel23)
        Me.TabPage1.Controls.Add(Me.Panel21)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.lblColorStr)
        Me.TabPage1.Controls.Add(Me.Panel20)
        Me.TabPage1.Controls.Add(Me.Panel19)
        Me.TabPage1.Controls.Add(Me.Panel16)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.pnlColorBar)
        Me.TabPage1.Controls.Add(Me.Panel17)
        Me.TabPage1.Controls.Add(Me.Panel15)
        Me.TabPage1.Controls.Add(Me.Panel14)
        Me.TabPage1.Controls.Add(Me.Panel13)
        Me.TabPage1.Controls.Add(Me.Panel12)
        Me.TabPage1.Controls.Add(Me.Panel11)
        Me.TabPage1.Controls.Add(Me.Panel10)
        Me.TabPage1.Controls.Add(Me.Panel8)
        Me.TabPage1.Controls.Add(Me.Panel7)
        Me.TabPage1.Controls.Add(Me.Panel6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(728, 593)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "基本条件"
        '
        'Panel40
        '
        Me.Panel40.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel40.Controls.Add(Me.chkSateiDataNone)
        Me.Panel40.Controls.Add(Me.chkSateiData)
        Me.Panel40.Controls.Add(Me.lblSateiData)
        Me.Panel40.Location = New System.Drawing.Point(16, 875)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(224, 24)
        Me.Panel40.TabIndex = 33
        '
        'chkSateiDataNone
        '
        Me.chkSateiDataNone.AutoSize = True
        Me.chkSateiDataNone.Location = New System.Drawing.Point(168, 4)
        Me.chkSateiDataNone.Name = "chkSateiDataNone"
        Me.chkSateiDataNone.Size = New System.Drawing.Size(46, 17)
        Me.chkSateiDataNone.TabIndex = 2
        Me.chkSateiDataNone.Text = "なし"
        Me.chkSateiDataNone.UseVisualStyleBackColor = True
        '
        'chkSateiData
        '
        Me.chkSateiData.AutoSize = True
        Me.chkSateiData.Location = New System.Drawing.Point(112, 4)
        Me.chkSateiData.Name = "chkSateiData"
        Me.chkSateiData.Size = New System.Drawing.Size(45, 17)
        Me.chkSateiData.TabIndex = 1
        Me.chkSateiData.Text = "あり"
        Me.chkSateiData.UseVisualStyleBackColor = True
        '
        'lblSateiData
        '
        Me.lblSateiData.BackColor = System.Drawing.Color.Silver
        Me.lblSateiData.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSateiData.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSateiData.Location = New System.Drawing.Point(0, 0)
        Me.lblSateiData.Name = "lblSateiData"
        Me.lblSateiData.Size = New System.Drawing.Size(104, 24)
        Me.lblSateiData.TabIndex = 0
        Me.lblSateiData.Text = "審査査定情報"
        Me.lblSateiData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(244, 854)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 12)
        Me.Label11.TabIndex = 32
        Me.Label11.Text = "（未作成）"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(372, 824)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 12)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "（未作成）"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(360, 796)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 12)
        Me.Label9.TabIndex = 30
        Me.Label9.Text = "（未作成）"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(524, 767)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 12)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "（未作成）"
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel30.Controls.Add(Me.lblGenmen)
        Me.Panel30.Controls.Add(Me.lsvGenmen)
        Me.Panel30.Location = New System.Drawing.Point(258, 639)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(220, 64)
        Me.Panel30.TabIndex = 23
        '
        'lblGenmen
        '
        Me.lblGenmen.BackColor = System.Drawing.Color.Silver
        Me.lblGenmen.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblGenmen.Location = New System.Drawing.Point(0, 0)
        Me.lblGenmen.Name = "lblGenmen"
        Me.lblGenmen.Size = New System.Drawing.Size(88, 64)
        Me.lblGenmen.TabIndex = 0
        Me.lblGenmen.Text = "減免区分"
        Me.lblGenmen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lsvGenmen
        '
        Me.lsvGenmen.CheckBoxes = True
        Me.lsvGenmen.FullRowSelect = True
        Me.lsvGenmen.GridLines = True
        Me.lsvGenmen.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lsvGenmen.HideSelection = False
        Me.lsvGenmen.Location = New System.Drawing.Point(96, 5)
        Me.lsvGenmen.Name = "lsvGenmen"
        Me.lsvGenmen.Size = New System.Drawing.Size(120, 56)
        Me.lsvGenmen.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.lsvGenmen, "複数指定の場合は、いずれか一致")
        Me.lsvGenmen.UseCompatibleStateImageBehavior = False
        Me.lsvGenmen.View = System.Windows.Forms.View.Details
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel28.Controls.Add(Me.Panel31)
        Me.Panel28.Controls.Add(Me.chkRezeptKubun90)
        Me.Panel28.Controls.Add(Me.chkRezeptKubun78)
        Me.Panel28.Controls.Add(Me.chkRezeptKubun56)
        Me.Panel28.Controls.Add(Me.chkRezeptKubun34)
        Me.Panel28.Controls.Add(Me.chkRezeptKubun12)
        Me.Panel28.Controls.Add(Me.lblRezeptKubunSelect)
        Me.Panel28.Location = New System.Drawing.Point(16, 443)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(552, 74)
        Me.Panel28.TabIndex = 19
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.Color.LightGray
        Me.Panel31.Controls.Add(Me.chkRezeptKubunB2)
        Me.Panel31.Controls.Add(Me.chkRezeptKubunB3)
        Me.Panel31.Controls.Add(Me.chkRezeptKubunB1)
        Me.Panel31.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel31.Location = New System.Drawing.Point(104, 0)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(448, 28)
        Me.Panel31.TabIndex = 1
        '
        'chkRezeptKubunB2
        '
        Me.chkRezeptKubunB2.AutoSize = True
        Me.chkRezeptKubunB2.Location = New System.Drawing.Point(120, 6)
        Me.chkRezeptKubunB2.Name = "chkRezeptKubunB2"
        Me.chkRezeptKubunB2.Size = New System.Drawing.Size(52, 17)
        Me.chkRezeptKubunB2.TabIndex = 1
        Me.chkRezeptKubunB2.Text = "公費"
        Me.chkRezeptKubunB2.UseVisualStyleBackColor = True
        '
        'chkRezeptKubunB3
        '
        Me.chkRezeptKubunB3.AutoSize = True
        Me.chkRezeptKubunB3.Location = New System.Drawing.Point(228, 6)
        Me.chkRezeptKubunB3.Name = "chkRezeptKubunB3"
        Me.chkRezeptKubunB3.Size = New System.Drawing.Size(91, 17)
        Me.chkRezeptKubunB3.TabIndex = 2
        Me.chkRezeptKubunB3.Text = "後期高齢者"
        Me.chkRezeptKubunB3.UseVisualStyleBackColor = True
        '
        'chkRezeptKubunB1
        '
        Me.chkRezeptKubunB1.AutoSize = True
        Me.chkRezeptKubunB1.Location = New System.Drawing.Point(8, 6)
        Me.chkRezeptKubunB1.Name = "chkRezeptKubunB1"
        Me.chkRezeptKubunB1.Size = New System.Drawing.Size(91, 17)
        Me.chkRezeptKubunB1.TabIndex = 0
        Me.chkRezeptKubunB1.Text = "医保／国保"
        Me.chkRezeptKubunB1.UseVisualStyleBackColor = True
        '
        'chkRezeptKubun90
        '
        Me.chkRezeptKubun90.AutoSize = True
        Me.chkRezeptKubun90.Location = New System.Drawing.Point(364, 52)
        Me.chkRezeptKubun90.Name = "chkRezeptKubun90"
        Me.chkRezeptKubun90.Size = New System.Drawing.Size(180, 17)
        Me.chkRezeptKubun90.TabIndex = 6
        Me.chkRezeptKubun90.Text = "高齢受給者７割（70歳以上）"
        Me.chkRezeptKubun90.UseVisualStyleBackColor = True
        '
        'chkRezeptKubun78
        '
        Me.chkRezeptKubun78.AutoSize = True
        Me.chkRezeptKubun78.Location = New System.Drawing.Point(112, 52)
        Me.chkRezeptKubun78.Name = "chkRezeptKubun78"
        Me.chkRezeptKubun78.Size = New System.Drawing.Size(243, 17)
        Me.chkRezeptKubun78.TabIndex = 5
        Me.chkRezeptKubun78.Text = "高齢受給者一般・低所得者（70歳以上）"
        Me.chkRezeptKubun78.UseVisualStyleBackColor = True
        '
        'chkRezeptKubun56
        '
        Me.chkRezeptKubun56.AutoSize = True
        Me.chkRezeptKubun56.Location = New System.Drawing.Point(224, 32)
        Me.chkRezeptKubun56.Name = "chkRezeptKubun56"
        Me.chkRezeptKubun56.Size = New System.Drawing.Size(99, 17)
        Me.chkRezeptKubun56.TabIndex = 3
        Me.chkRezeptKubun56.Text = "家族／その他"
        Me.chkRezeptKubun56.UseVisualStyleBackColor = True
        '
        'chkRezeptKubun34
        '
        Me.chkRezeptKubun34.AutoSize = True
        Me.chkRezeptKubun34.Location = New System.Drawing.Point(332, 32)
        Me.chkRezeptKubun34.Name = "chkRezeptKubun34"
        Me.chkRezeptKubun34.Size = New System.Drawing.Size(65, 17)
        Me.chkRezeptKubun34.TabIndex = 4
        Me.chkRezeptKubun34.Text = "未就学"
        Me.chkRezeptKubun34.UseVisualStyleBackColor = True
        '
        'chkRezeptKubun12
        '
        Me.chkRezeptKubun12.AutoSize = True
        Me.chkRezeptKubun12.Location = New System.Drawing.Point(112, 32)
        Me.chkRezeptKubun12.Name = "chkRezeptKubun12"
        Me.chkRezeptKubun12.Size = New System.Drawing.Size(104, 17)
        Me.chkRezeptKubun12.TabIndex = 2
        Me.chkRezeptKubun12.Text = "本人／世帯主"
        Me.chkRezeptKubun12.UseVisualStyleBackColor = True
        '
        'lblRezeptKubunSelect
        '
        Me.lblRezeptKubunSelect.BackColor = System.Drawing.Color.Silver
        Me.lblRezeptKubunSelect.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblRezeptKubunSelect.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRezeptKubunSelect.Location = New System.Drawing.Point(0, 0)
        Me.lblRezeptKubunSelect.Name = "lblRezeptKubunSelect"
        Me.lblRezeptKubunSelect.Size = New System.Drawing.Size(104, 74)
        Me.lblRezeptKubunSelect.TabIndex = 0
        Me.lblRezeptKubunSelect.Text = "レセプト種別 (選択)"
        Me.lblRezeptKubunSelect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel27.Controls.Add(Me.chkHutan4)
        Me.Panel27.Controls.Add(Me.chkHutan3)
        Me.Panel27.Controls.Add(Me.chkHutan2)
        Me.Panel27.Controls.Add(Me.chkHutan1)
        Me.Panel27.Controls.Add(Me.lblHutan)
        Me.Panel27.Location = New System.Drawing.Point(16, 521)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(448, 46)
        Me.Panel27.TabIndex = 20
        '
        'chkHutan4
        '
        Me.chkHutan4.AutoSize = True
        Me.chkHutan4.Location = New System.Drawing.Point(256, 27)
        Me.chkHutan4.Name = "chkHutan4"
        Me.chkHutan4.Size = New System.Drawing.Size(181, 17)
        Me.chkHutan4.TabIndex = 4
        Me.chkHutan4.Text = "４．低Ⅰ・老齢福祉年金受給"
        Me.chkHutan4.UseVisualStyleBackColor = True
        '
        'chkHutan3
        '
        Me.chkHutan3.AutoSize = True
        Me.chkHutan3.Location = New System.Drawing.Point(112, 27)
        Me.chkHutan3.Name = "chkHutan3"
        Me.chkHutan3.Size = New System.Drawing.Size(70, 17)
        Me.chkHutan3.TabIndex = 3
        Me.chkHutan3.Text = "３．低Ⅰ"
        Me.chkHutan3.UseVisualStyleBackColor = True
        '
        'chkHutan2
        '
        Me.chkHutan2.AutoSize = True
        Me.chkHutan2.Location = New System.Drawing.Point(256, 5)
        Me.chkHutan2.Name = "chkHutan2"
        Me.chkHutan2.Size = New System.Drawing.Size(121, 17)
        Me.chkHutan2.TabIndex = 2
        Me.chkHutan2.Text = "２．低Ⅱ・９０日超"
        Me.chkHutan2.UseVisualStyleBackColor = True
        '
        'chkHutan1
        '
        Me.chkHutan1.AutoSize = True
        Me.chkHutan1.Location = New System.Drawing.Point(112, 5)
        Me.chkHutan1.Name = "chkHutan1"
        Me.chkHutan1.Size = New System.Drawing.Size(134, 17)
        Me.chkHutan1.TabIndex = 1
        Me.chkHutan1.Text = "１．低Ⅱ・９０日以下"
        Me.chkHutan1.UseVisualStyleBackColor = True
        '
        'lblHutan
        '
        Me.lblHutan.BackColor = System.Drawing.Color.Silver
        Me.lblHutan.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblHutan.Location = New System.Drawing.Point(0, 0)
        Me.lblHutan.Name = "lblHutan"
        Me.lblHutan.Size = New System.Drawing.Size(104, 46)
        Me.lblHutan.TabIndex = 0
        Me.lblHutan.Text = "一部負担金" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "・" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "標準負担金"
        Me.lblHutan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel3.Controls.Add(Me.chkKyuWari0)
        Me.Panel3.Controls.Add(Me.chkKyuWari9)
        Me.Panel3.Controls.Add(Me.chkKyuWari8)
        Me.Panel3.Controls.Add(Me.chkKyuWari7)
        Me.Panel3.Controls.Add(Me.lblKyuWari2)
        Me.Panel3.Controls.Add(Me.lblKyuWari1)
        Me.Panel3.Location = New System.Drawing.Point(16, 355)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(344, 28)
        Me.Panel3.TabIndex = 16
        '
        'chkKyuWari0
        '
        Me.chkKyuWari0.AutoSize = True
        Me.chkKyuWari0.Location = New System.Drawing.Point(280, 6)
        Me.chkKyuWari0.Name = "chkKyuWari0"
        Me.chkKyuWari0.Size = New System.Drawing.Size(53, 17)
        Me.chkKyuWari0.TabIndex = 5
        Me.chkKyuWari0.Text = "10割"
        Me.chkKyuWari0.UseVisualStyleBackColor = True
        '
        'chkKyuWari9
        '
        Me.chkKyuWari9.AutoSize = True
        Me.chkKyuWari9.Location = New System.Drawing.Point(224, 6)
        Me.chkKyuWari9.Name = "chkKyuWari9"
        Me.chkKyuWari9.Size = New System.Drawing.Size(46, 17)
        Me.chkKyuWari9.TabIndex = 4
        Me.chkKyuWari9.Text = "9割"
        Me.chkKyuWari9.UseVisualStyleBackColor = True
        '
        'chkKyuWari8
        '
        Me.chkKyuWari8.AutoSize = True
        Me.chkKyuWari8.Location = New System.Drawing.Point(168, 6)
        Me.chkKyuWari8.Name = "chkKyuWari8"
        Me.chkKyuWari8.Size = New System.Drawing.Size(46, 17)
        Me.chkKyuWari8.TabIndex = 3
        Me.chkKyuWari8.Text = "8割"
        Me.chkKyuWari8.UseVisualStyleBackColor = True
        '
        'chkKyuWari7
        '
        Me.chkKyuWari7.AutoSize = True
        Me.chkKyuWari7.Location = New System.Drawing.Point(112, 6)
        Me.chkKyuWari7.Name = "chkKyuWari7"
        Me.chkKyuWari7.Size = New System.Drawing.Size(46, 17)
        Me.chkKyuWari7.TabIndex = 2
        Me.chkKyuWari7.Text = "7割"
        Me.chkKyuWari7.UseVisualStyleBackColor = True
        '
        'lblKyuWari2
        '
        Me.lblKyuWari2.BackColor = System.Drawing.Color.Silver
        Me.lblKyuWari2.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblKyuWari2.Location = New System.Drawing.Point(40, 0)
        Me.lblKyuWari2.Name = "lblKyuWari2"
        Me.lblKyuWari2.Size = New System.Drawing.Size(64, 28)
        Me.lblKyuWari2.TabIndex = 1
        Me.lblKyuWari2.Text = "給付割合"
        Me.lblKyuWari2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblKyuWari1
        '
        Me.lblKyuWari1.BackColor = System.Drawing.Color.Silver
        Me.lblKyuWari1.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblKyuWari1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKyuWari1.Location = New System.Drawing.Point(0, 0)
        Me.lblKyuWari1.Name = "lblKyuWari1"
        Me.lblKyuWari1.Size = New System.Drawing.Size(40, 28)
        Me.lblKyuWari1.TabIndex = 0
        Me.lblKyuWari1.Text = "国保"
        Me.lblKyuWari1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel29.Controls.Add(Me.chkCheckSystemNone)
        Me.Panel29.Controls.Add(Me.chkCheckSystem)
        Me.Panel29.Controls.Add(Me.lblCheckSystem)
        Me.Panel29.Location = New System.Drawing.Point(16, 847)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(224, 24)
        Me.Panel29.TabIndex = 30
        '
        'chkCheckSystemNone
        '
        Me.chkCheckSystemNone.AutoSize = True
        Me.chkCheckSystemNone.Location = New System.Drawing.Point(168, 4)
        Me.chkCheckSystemNone.Name = "chkCheckSystemNone"
        Me.chkCheckSystemNone.Size = New System.Drawing.Size(46, 17)
        Me.chkCheckSystemNone.TabIndex = 2
        Me.chkCheckSystemNone.Text = "なし"
        Me.chkCheckSystemNone.UseVisualStyleBackColor = True
        '
        'chkCheckSystem
        '
        Me.chkCheckSystem.AutoSize = True
        Me.chkCheckSystem.Location = New System.Drawing.Point(112, 4)
        Me.chkCheckSystem.Name = "chkCheckSystem"
        Me.chkCheckSystem.Size = New System.Drawing.Size(45, 17)
        Me.chkCheckSystem.TabIndex = 1
        Me.chkCheckSystem.Text = "あり"
        Me.chkCheckSystem.UseVisualStyleBackColor = True
        '
        'lblCheckSystem
        '
        Me.lblCheckSystem.BackColor = System.Drawing.Color.Silver
        Me.lblCheckSystem.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCheckSystem.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCheckSystem.Location = New System.Drawing.Point(0, 0)
        Me.lblCheckSystem.Name = "lblCheckSystem"
        Me.lblCheckSystem.Size = New System.Drawing.Size(104, 24)
        Me.lblCheckSystem.TabIndex = 0
        Me.lblCheckSystem.Text = "他点検システム結果"
        Me.lblCheckSystem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel25.Controls.Add(Me.chkCheckDr2)
        Me.Panel25.Controls.Add(Me.chkCheckDr1)
        Me.Panel25.Controls.Add(Me.chkCheckDr0)
        Me.Panel25.Controls.Add(Me.lblCheckDr)
        Me.Panel25.Location = New System.Drawing.Point(16, 791)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(340, 24)
        Me.Panel25.TabIndex = 28
        '
        'chkCheckDr2
        '
        Me.chkCheckDr2.AutoSize = True
        Me.chkCheckDr2.Location = New System.Drawing.Point(264, 4)
        Me.chkCheckDr2.Name = "chkCheckDr2"
        Me.chkCheckDr2.Size = New System.Drawing.Size(65, 17)
        Me.chkCheckDr2.TabIndex = 4
        Me.chkCheckDr2.Text = "点検済"
        Me.chkCheckDr2.UseVisualStyleBackColor = True
        '
        'chkCheckDr1
        '
        Me.chkCheckDr1.AutoSize = True
        Me.chkCheckDr1.Location = New System.Drawing.Point(188, 4)
        Me.chkCheckDr1.Name = "chkCheckDr1"
        Me.chkCheckDr1.Size = New System.Drawing.Size(65, 17)
        Me.chkCheckDr1.TabIndex = 2
        Me.chkCheckDr1.Text = "点検中"
        Me.chkCheckDr1.UseVisualStyleBackColor = True
        '
        'chkCheckDr0
        '
        Me.chkCheckDr0.AutoSize = True
        Me.chkCheckDr0.Location = New System.Drawing.Point(112, 4)
        Me.chkCheckDr0.Name = "chkCheckDr0"
        Me.chkCheckDr0.Size = New System.Drawing.Size(65, 17)
        Me.chkCheckDr0.TabIndex = 1
        Me.chkCheckDr0.Text = "未点検"
        Me.chkCheckDr0.UseVisualStyleBackColor = True
        '
        'lblCheckDr
        '
        Me.lblCheckDr.BackColor = System.Drawing.Color.Silver
        Me.lblCheckDr.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCheckDr.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCheckDr.Location = New System.Drawing.Point(0, 0)
        Me.lblCheckDr.Name = "lblCheckDr"
        Me.lblCheckDr.Size = New System.Drawing.Size(104, 24)
        Me.lblCheckDr.TabIndex = 0
        Me.lblCheckDr.Text = "医師点検ステータス"
        Me.lblCheckDr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel26.Controls.Add(Me.chkCommentDr)
        Me.Panel26.Controls.Add(Me.chkCommentClerk)
        Me.Panel26.Controls.Add(Me.lblComment)
        Me.Panel26.Location = New System.Drawing.Point(16, 819)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(344, 24)
        Me.Panel26.TabIndex = 29
        '
        'chkCommentDr
        '
        Me.chkCommentDr.AutoSize = True
        Me.chkCommentDr.Location = New System.Drawing.Point(228, 4)
        Me.chkCommentDr.Name = "chkCommentDr"
        Me.chkCommentDr.Size = New System.Drawing.Size(108, 17)
        Me.chkCommentDr.TabIndex = 2
        Me.chkCommentDr.Text = "医師コメントあり"
        Me.chkCommentDr.UseVisualStyleBackColor = True
        '
        'chkCommentClerk
        '
        Me.chkCommentClerk.AutoSize = True
        Me.chkCommentClerk.Location = New System.Drawing.Point(112, 4)
        Me.chkCommentClerk.Name = "chkCommentClerk"
        Me.chkCommentClerk.Size = New System.Drawing.Size(108, 17)
        Me.chkCommentClerk.TabIndex = 1
        Me.chkCommentClerk.Text = "事務コメントあり"
        Me.chkCommentClerk.UseVisualStyleBackColor = True
        '
        'lblComment
        '
        Me.lblComment.BackColor = System.Drawing.Color.Silver
        Me.lblComment.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblComment.Location = New System.Drawing.Point(0, 0)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.Size = New System.Drawing.Size(104, 24)
        Me.lblComment.TabIndex = 0
        Me.lblComment.Text = "コメント登録"
        Me.lblComment.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel24.Controls.Add(Me.chkNyuinKubun3)
        Me.Panel24.Controls.Add(Me.chkNyuinKubun2)
        Me.Panel24.Controls.Add(Me.chkNyuinKubun1)
        Me.Panel24.Controls.Add(Me.lblNyuinKubun)
        Me.Panel24.Location = New System.Drawing.Point(16, 735)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(644, 24)
        Me.Panel24.TabIndex = 26
        '
        'chkNyuinKubun3
        '
        Me.chkNyuinKubun3.AutoSize = True
        Me.chkNyuinKubun3.Location = New System.Drawing.Point(320, 4)
        Me.chkNyuinKubun3.Name = "chkNyuinKubun3"
        Me.chkNyuinKubun3.Size = New System.Drawing.Size(316, 17)
        Me.chkNyuinKubun3.TabIndex = 3
        Me.chkNyuinKubun3.Text = "３．緊急入院（２以外の場合）（救急車又はドクターヘリ）"
        Me.chkNyuinKubun3.UseVisualStyleBackColor = True
        '
        'chkNyuinKubun2
        '
        Me.chkNyuinKubun2.AutoSize = True
        Me.chkNyuinKubun2.Location = New System.Drawing.Point(216, 4)
        Me.chkNyuinKubun2.Name = "chkNyuinKubun2"
        Me.chkNyuinKubun2.Size = New System.Drawing.Size(96, 17)
        Me.chkNyuinKubun2.TabIndex = 2
        Me.chkNyuinKubun2.Text = "２．緊急入院"
        Me.chkNyuinKubun2.UseVisualStyleBackColor = True
        '
        'chkNyuinKubun1
        '
        Me.chkNyuinKubun1.AutoSize = True
        Me.chkNyuinKubun1.Location = New System.Drawing.Point(112, 4)
        Me.chkNyuinKubun1.Name = "chkNyuinKubun1"
        Me.chkNyuinKubun1.Size = New System.Drawing.Size(96, 17)
        Me.chkNyuinKubun1.TabIndex = 1
        Me.chkNyuinKubun1.Text = "１．予定入院"
        Me.chkNyuinKubun1.UseVisualStyleBackColor = True
        '
        'lblNyuinKubun
        '
        Me.lblNyuinKubun.BackColor = System.Drawing.Color.Silver
        Me.lblNyuinKubun.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblNyuinKubun.Location = New System.Drawing.Point(0, 0)
        Me.lblNyuinKubun.Name = "lblNyuinKubun"
        Me.lblNyuinKubun.Size = New System.Drawing.Size(104, 24)
        Me.lblNyuinKubun.TabIndex = 0
        Me.lblNyuinKubun.Text = "入院区分 (DPC)"
        Me.lblNyuinKubun.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel22.Controls.Add(Me.txtRezeptKubun4)
        Me.Panel22.Controls.Add(Me.txtRezeptKubun3)
        Me.Panel22.Controls.Add(Me.txtRezeptKubun2)
        Me.Panel22.Controls.Add(Me.txtRezeptKubun1)
        Me.Panel22.Controls.Add(Me.lblRezeptKubun)
        Me.Panel22.Location = New System.Drawing.Point(16, 415)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(188, 24)
        Me.Panel22.TabIndex = 18
        '
        'txtRezeptKubun4
        '
        Me.txtRezeptKubun4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtRezeptKubun4.Location = New System.Drawing.Point(163, 2)
        Me.txtRezeptKubun4.MaxLength = 1
        Me.txtRezeptKubun4.Name = "txtRezeptKubun4"
        Me.txtRezeptKubun4.Size = New System.Drawing.Size(16, 20)
        Me.txtRezeptKubun4.TabIndex = 4
        Me.txtRezeptKubun4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRezeptKubun3
        '
        Me.txtRezeptKubun3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtRezeptKubun3.Location = New System.Drawing.Point(146, 2)
        Me.txtRezeptKubun3.MaxLength = 1
        Me.txtRezeptKubun3.Name = "txtRezeptKubun3"
        Me.txtRezeptKubun3.Size = New System.Drawing.Size(16, 20)
        Me.txtRezeptKubun3.TabIndex = 3
        Me.txtRezeptKubun3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRezeptKubun2
        '
        Me.txtRezeptKubun2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtRezeptKubun2.Location = New System.Drawing.Point(129, 2)
        Me.txtRezeptKubun2.MaxLength = 1
        Me.txtRezeptKubun2.Name = "txtRezeptKubun2"
        Me.txtRezeptKubun2.Size = New System.Drawing.Size(16, 20)
        Me.txtRezeptKubun2.TabIndex = 2
        Me.txtRezeptKubun2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRezeptKubun1
        '
        Me.txtRezeptKubun1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtRezeptKubun1.Location = New System.Drawing.Point(112, 2)
        Me.txtRezeptKubun1.MaxLength = 1
        Me.txtRezeptKubun1.Name = "txtRezeptKubun1"
        Me.txtRezeptKubun1.ReadOnly = True
        Me.txtRezeptKubun1.Size = New System.Drawing.Size(16, 20)
        Me.txtRezeptKubun1.TabIndex = 1
        Me.txtRezeptKubun1.TabStop = False
        Me.txtRezeptKubun1.Text = "1"
        Me.txtRezeptKubun1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblRezeptKubun
        '
        Me.lblRezeptKubun.BackColor = System.Drawing.Color.Silver
        Me.lblRezeptKubun.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblRezeptKubun.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRezeptKubun.Location = New System.Drawing.Point(0, 0)
        Me.lblRezeptKubun.Name = "lblRezeptKubun"
        Me.lblRezeptKubun.Size = New System.Drawing.Size(104, 24)
        Me.lblRezeptKubun.TabIndex = 0
        Me.lblRezeptKubun.Text = "レセプト種別 (ｺｰﾄﾞ)"
        Me.lblRezeptKubun.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlColorBar2
        '
        Me.pnlColorBar2.BackColor = System.Drawing.Color.BurlyWood
        Me.pnlColorBar2.Location = New System.Drawing.Point(4, 52)
        Me.pnlColorBar2.Name = "pnlColorBar2"
        Me.pnlColorBar2.Size = New System.Drawing.Size(8, 52)
        Me.pnlColorBar2.TabIndex = 4
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel18.Controls.Add(Me.Panel39)
        Me.Panel18.Controls.Add(Me.pnlNengetuHani)
        Me.Panel18.Controls.Add(Me.rdiTargetNenGetuSinryoHani)
        Me.Panel18.Controls.Add(Me.rdiTargetNenGetuSeikyuHani)
        Me.Panel18.Controls.Add(Me.rdiTargetNenGetuAll)
        Me.Panel18.Controls.Add(Me.rdiTargetNenGetuSeikyuNow)
        Me.Panel18.Controls.Add(Me.lblTargetNenGetu)
        Me.Panel18.Location = New System.Drawing.Point(16, 52)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(680, 52)
        Me.Panel18.TabIndex = 5
        '
        'Panel39
        '
        Me.Panel39.BackColor = System.Drawing.Color.LightGray
        Me.Panel39.Controls.Add(Me.chkTargetNenGetu3)
        Me.Panel39.Controls.Add(Me.chkTargetNenGetu2)
        Me.Panel39.Controls.Add(Me.chkTargetNenGetu1)
        Me.Panel39.Location = New System.Drawing.Point(104, 28)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(280, 24)
        Me.Panel39.TabIndex = 6
        '
        'chkTargetNenGetu3
        '
        Me.chkTargetNenGetu3.AutoSize = True
        Me.chkTargetNenGetu3.Location = New System.Drawing.Point(184, 4)
        Me.chkTargetNenGetu3.Name = "chkTargetNenGetu3"
        Me.chkTargetNenGetu3.Size = New System.Drawing.Size(91, 17)
        Me.chkTargetNenGetu3.TabIndex = 5
        Me.chkTargetNenGetu3.Text = "返戻再請求"
        Me.chkTargetNenGetu3.UseVisualStyleBackColor = True
        '
        'chkTargetNenGetu2
        '
        Me.chkTargetNenGetu2.AutoSize = True
        Me.chkTargetNenGetu2.Location = New System.Drawing.Point(96, 4)
        Me.chkTargetNenGetu2.Name = "chkTargetNenGetu2"
        Me.chkTargetNenGetu2.Size = New System.Drawing.Size(78, 17)
        Me.chkTargetNenGetu2.TabIndex = 4
        Me.chkTargetNenGetu2.Text = "月遅請求"
        Me.chkTargetNenGetu2.UseVisualStyleBackColor = True
        '
        'chkTargetNenGetu1
        '
        Me.chkTargetNenGetu1.AutoSize = True
        Me.chkTargetNenGetu1.Location = New System.Drawing.Point(8, 4)
        Me.chkTargetNenGetu1.Name = "chkTargetNenGetu1"
        Me.chkTargetNenGetu1.Size = New System.Drawing.Size(78, 17)
        Me.chkTargetNenGetu1.TabIndex = 3
        Me.chkTargetNenGetu1.Text = "通常請求"
        Me.chkTargetNenGetu1.UseVisualStyleBackColor = True
        '
        'pnlNengetuHani
        '
        Me.pnlNengetuHani.Controls.Add(Me.cmbNengetuEd)
        Me.pnlNengetuHani.Controls.Add(Me.Label34)
        Me.pnlNengetuHani.Controls.Add(Me.cmbNengetuSt)
        Me.pnlNengetuHani.Controls.Add(Me.Label33)
        Me.pnlNengetuHani.Location = New System.Drawing.Point(424, 24)
        Me.pnlNengetuHani.Name = "pnlNengetuHani"
        Me.pnlNengetuHani.Size = New System.Drawing.Size(256, 28)
        Me.pnlNengetuHani.TabIndex = 5
        '
        'cmbNengetuEd
        '
        Me.cmbNengetuEd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNengetuEd.FormattingEnabled = True
        Me.cmbNengetuEd.Location = New System.Drawing.Point(176, 4)
        Me.cmbNengetuEd.Name = "cmbNengetuEd"
        Me.cmbNengetuEd.Size = New System.Drawing.Size(76, 21)
        Me.cmbNengetuEd.Sorted = True
        Me.cmbNengetuEd.TabIndex = 9
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(152, 8)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(20, 13)
        Me.Label34.TabIndex = 8
        Me.Label34.Text = "～"
        '
        'cmbNengetuSt
        '
        Me.cmbNengetuSt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNengetuSt.FormattingEnabled = True
        Me.cmbNengetuSt.Location = New System.Drawing.Point(72, 4)
        Me.cmbNengetuSt.Name = "cmbNengetuSt"
        Me.cmbNengetuSt.Size = New System.Drawing.Size(76, 21)
        Me.cmbNengetuSt.Sorted = True
        Me.cmbNengetuSt.TabIndex = 6
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(8, 8)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(59, 13)
        Me.Label33.TabIndex = 5
        Me.Label33.Text = "年月範囲"
        '
        'rdiTargetNenGetuSinryoHani
        '
        Me.rdiTargetNenGetuSinryoHani.AutoSize = True
        Me.rdiTargetNenGetuSinryoHani.Location = New System.Drawing.Point(456, 4)
        Me.rdiTargetNenGetuSinryoHani.Name = "rdiTargetNenGetuSinryoHani"
        Me.rdiTargetNenGetuSinryoHani.Size = New System.Drawing.Size(103, 17)
        Me.rdiTargetNenGetuSinryoHani.TabIndex = 4
        Me.rdiTargetNenGetuSinryoHani.Text = "診療年月指定"
        Me.rdiTargetNenGetuSinryoHani.UseVisualStyleBackColor = True
        '
        'rdiTargetNenGetuSeikyuHani
        '
        Me.rdiTargetNenGetuSeikyuHani.AutoSize = True
        Me.rdiTargetNenGetuSeikyuHani.Location = New System.Drawing.Point(344, 4)
        Me.rdiTargetNenGetuSeikyuHani.Name = "rdiTargetNenGetuSeikyuHani"
        Me.rdiTargetNenGetuSeikyuHani.Size = New System.Drawing.Size(103, 17)
        Me.rdiTargetNenGetuSeikyuHani.TabIndex = 3
        Me.rdiTargetNenGetuSeikyuHani.Text = "請求年月指定"
        Me.rdiTargetNenGetuSeikyuHani.UseVisualStyleBackColor = True
        '
        'rdiTargetNenGetuAll
        '
        Me.rdiTargetNenGetuAll.AutoSize = True
        Me.rdiTargetNenGetuAll.Location = New System.Drawing.Point(212, 4)
        Me.rdiTargetNenGetuAll.Name = "rdiTargetNenGetuAll"
        Me.rdiTargetNenGetuAll.Size = New System.Drawing.Size(123, 17)
        Me.rdiTargetNenGetuAll.TabIndex = 2
        Me.rdiTargetNenGetuAll.Text = "読込レセプトすべて"
        Me.rdiTargetNenGetuAll.UseVisualStyleBackColor = True
        '
        'rdiTargetNenGetuSeikyuNow
        '
        Me.rdiTargetNenGetuSeikyuNow.AutoSize = True
        Me.rdiTargetNenGetuSeikyuNow.Checked = True
        Me.rdiTargetNenGetuSeikyuNow.Location = New System.Drawing.Point(112, 4)
        Me.rdiTargetNenGetuSeikyuNow.Name = "rdiTargetNenGetuSeikyuNow"
        Me.rdiTargetNenGetuSeikyuNow.Size = New System.Drawing.Size(90, 17)
        Me.rdiTargetNenGetuSeikyuNow.TabIndex = 1
        Me.rdiTargetNenGetuSeikyuNow.TabStop = True
        Me.rdiTargetNenGetuSeikyuNow.Text = "今回請求分"
        Me.rdiTargetNenGetuSeikyuNow.UseVisualStyleBackColor = True
        '
        'lblTargetNenGetu
        '
        Me.lblTargetNenGetu.BackColor = System.Drawing.Color.Silver
        Me.lblTargetNenGetu.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTargetNenGetu.Location = New System.Drawing.Point(0, 0)
        Me.lblTargetNenGetu.Name = "lblTargetNenGetu"
        Me.lblTargetNenGetu.Size = New System.Drawing.Size(104, 52)
        Me.lblTargetNenGetu.TabIndex = 0
        Me.lblTargetNenGetu.Text = "フィルタ対象" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（ 必須 ）"
        Me.lblTargetNenGetu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel23.Controls.Add(Me.lsvKanjyaStatus)
        Me.Panel23.Controls.Add(Me.lblKanjyaStatus)
        Me.Panel23.Location = New System.Drawing.Point(484, 571)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(220, 64)
        Me.Panel23.TabIndex = 24
        '
        'lsvKanjyaStatus
        '
        Me.lsvKanjyaStatus.CheckBoxes = True
        Me.lsvKanjyaStatus.FullRowSelect = True
        Me.lsvKanjyaStatus.GridLines = True
        Me.lsvKanjyaStatus.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lsvKanjyaStatus.HideSelection = False
        Me.lsvKanjyaStatus.Location = New System.Drawing.Point(92, 4)
        Me.lsvKanjyaStatus.Name = "lsvKanjyaStatus"
        Me.lsvKanjyaStatus.Size = New System.Drawing.Size(124, 56)
        Me.lsvKanjyaStatus.TabIndex = 1
        Me.lsvKanjyaStatus.UseCompatibleStateImageBehavior = False
        Me.lsvKanjyaStatus.View = System.Windows.Forms.View.Details
        '
        'lblKanjyaStatus
        '
        Me.lblKanjyaStatus.BackColor = System.Drawing.Color.Silver
        Me.lblKanjyaStatus.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblKanjyaStatus.Location = New System.Drawing.Point(0, 0)
        Me.lblKanjyaStatus.Name = "lblKanjyaStatus"
        Me.lblKanjyaStatus.Size = New System.Drawing.Size(84, 64)
        Me.lblKanjyaStatus.TabIndex = 0
        Me.lblKanjyaStatus.Text = "患者の状態"
        Me.lblKanjyaStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel21.Controls.Add(Me.chkCheckClark4)
        Me.Panel21.Controls.Add(Me.chkCheckClark3)
        Me.Panel21.Controls.Add(Me.chkCheckClark2)
        Me.Panel21.Controls.Add(Me.chkCheckClark1)
        Me.Panel21.Controls.Add(Me.chkCheckClark0)
        Me.Panel21.Controls.Add(Me.lblCheckClark)
        Me.Panel21.Location = New System.Drawing.Point(16, 763)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(504, 24)
        Me.Panel21.TabIndex = 27
        '
        'chkCheckClark4
        '
        Me.chkCheckClark4.AutoSize = True
        Me.chkCheckClark4.Location = New System.Drawing.Point(428, 4)
        Me.chkCheckClark4.Name = "chkCheckClark4"
        Me.chkCheckClark4.Size = New System.Drawing.Size(65, 17)
        Me.chkCheckClark4.TabIndex = 5
        Me.chkCheckClark4.Text = "点検済"
        Me.chkCheckClark4.UseVisualStyleBackColor = True
        '
        'chkCheckClark3
        '
        Me.chkCheckClark3.AutoSize = True
        Me.chkCheckClark3.Location = New System.Drawing.Point(352, 4)
        Me.chkCheckClark3.Name = "chkCheckClark3"
        Me.chkCheckClark3.Size = New System.Drawing.Size(65, 17)
        Me.chkCheckClark3.TabIndex = 4
        Me.chkCheckClark3.Text = "再点検"
        Me.chkCheckClark3.UseVisualStyleBackColor = True
        '
        'chkCheckClark2
        '
        Me.chkCheckClark2.AutoSize = True
        Me.chkCheckClark2.Location = New System.Drawing.Point(264, 4)
        Me.chkCheckClark2.Name = "chkCheckClark2"
        Me.chkCheckClark2.Size = New System.Drawing.Size(78, 17)
        Me.chkCheckClark2.TabIndex = 3
        Me.chkCheckClark2.Text = "医師依頼"
        Me.chkCheckClark2.UseVisualStyleBackColor = True
        '
        'chkCheckClark1
        '
        Me.chkCheckClark1.AutoSize = True
        Me.chkCheckClark1.Location = New System.Drawing.Point(188, 4)
        Me.chkCheckClark1.Name = "chkCheckClark1"
        Me.chkCheckClark1.Size = New System.Drawing.Size(65, 17)
        Me.chkCheckClark1.TabIndex = 2
        Me.chkCheckClark1.Text = "点検中"
        Me.chkCheckClark1.UseVisualStyleBackColor = True
        '
        'chkCheckClark0
        '
        Me.chkCheckClark0.AutoSize = True
        Me.chkCheckClark0.Location = New System.Drawing.Point(112, 4)
        Me.chkCheckClark0.Name = "chkCheckClark0"
        Me.chkCheckClark0.Size = New System.Drawing.Size(65, 17)
        Me.chkCheckClark0.TabIndex = 1
        Me.chkCheckClark0.Text = "未点検"
        Me.chkCheckClark0.UseVisualStyleBackColor = True
        '
        'lblCheckClark
        '
        Me.lblCheckClark.BackColor = System.Drawing.Color.Silver
        Me.lblCheckClark.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCheckClark.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCheckClark.Location = New System.Drawing.Point(0, 0)
        Me.lblCheckClark.Name = "lblCheckClark"
        Me.lblCheckClark.Size = New System.Drawing.Size(104, 24)
        Me.lblCheckClark.TabIndex = 0
        Me.lblCheckClark.Text = "事務点検ステータス"
        Me.lblCheckClark.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(208, 28)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(118, 13)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "の様に表示されます。"
        '
        'lblColorStr
        '
        Me.lblColorStr.BackColor = System.Drawing.Color.BurlyWood
        Me.lblColorStr.Location = New System.Drawing.Point(153, 26)
        Me.lblColorStr.Name = "lblColorStr"
        Me.lblColorStr.Size = New System.Drawing.Size(52, 16)
        Me.lblColorStr.TabIndex = 2
        Me.lblColorStr.Text = "項目名"
        Me.lblColorStr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel20.Controls.Add(Me.lblJiyuu)
        Me.Panel20.Controls.Add(Me.lsvJiyuu)
        Me.Panel20.Location = New System.Drawing.Point(258, 571)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(220, 64)
        Me.Panel20.TabIndex = 22
        '
        'lblJiyuu
        '
        Me.lblJiyuu.BackColor = System.Drawing.Color.Silver
        Me.lblJiyuu.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblJiyuu.Location = New System.Drawing.Point(0, 0)
        Me.lblJiyuu.Name = "lblJiyuu"
        Me.lblJiyuu.Size = New System.Drawing.Size(88, 64)
        Me.lblJiyuu.TabIndex = 0
        Me.lblJiyuu.Text = "職務上の事由"
        Me.lblJiyuu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lsvJiyuu
        '
        Me.lsvJiyuu.CheckBoxes = True
        Me.lsvJiyuu.FullRowSelect = True
        Me.lsvJiyuu.GridLines = True
        Me.lsvJiyuu.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lsvJiyuu.HideSelection = False
        Me.lsvJiyuu.Location = New System.Drawing.Point(96, 5)
        Me.lsvJiyuu.Name = "lsvJiyuu"
        Me.lsvJiyuu.Size = New System.Drawing.Size(120, 56)
        Me.lsvJiyuu.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.lsvJiyuu, "複数指定の場合は、いずれか一致")
        Me.lsvJiyuu.UseCompatibleStateImageBehavior = False
        Me.lsvJiyuu.View = System.Windows.Forms.View.Details
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel19.Controls.Add(Me.lsvTokki)
        Me.Panel19.Controls.Add(Me.lblTokki)
        Me.Panel19.Location = New System.Drawing.Point(16, 571)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(236, 132)
        Me.Panel19.TabIndex = 21
        '
        'lsvTokki
        '
        Me.lsvTokki.CheckBoxes = True
        Me.lsvTokki.FullRowSelect = True
        Me.lsvTokki.GridLines = True
        Me.lsvTokki.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lsvTokki.HideSelection = False
        Me.lsvTokki.Location = New System.Drawing.Point(112, 4)
        Me.lsvTokki.Name = "lsvTokki"
        Me.lsvTokki.Size = New System.Drawing.Size(120, 124)
        Me.lsvTokki.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.lsvTokki, "複数指定の場合は、いずれか一致")
        Me.lsvTokki.UseCompatibleStateImageBehavior = False
        Me.lsvTokki.View = System.Windows.Forms.View.Details
        '
        'lblTokki
        '
        Me.lblTokki.BackColor = System.Drawing.Color.Silver
        Me.lblTokki.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTokki.Location = New System.Drawing.Point(0, 0)
        Me.lblTokki.Name = "lblTokki"
        Me.lblTokki.Size = New System.Drawing.Size(104, 132)
        Me.lblTokki.TabIndex = 0
        Me.lblTokki.Text = "特記事項"
        Me.lblTokki.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel16.Controls.Add(Me.chkSyokiNone)
        Me.Panel16.Controls.Add(Me.chkSyoki)
        Me.Panel16.Controls.Add(Me.lblSyoki)
        Me.Panel16.Location = New System.Drawing.Point(16, 707)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(224, 24)
        Me.Panel16.TabIndex = 25
        '
        'chkSyokiNone
        '
        Me.chkSyokiNone.AutoSize = True
        Me.chkSyokiNone.Location = New System.Drawing.Point(168, 4)
        Me.chkSyokiNone.Name = "chkSyokiNone"
        Me.chkSyokiNone.Size = New System.Drawing.Size(46, 17)
        Me.chkSyokiNone.TabIndex = 2
        Me.chkSyokiNone.Text = "なし"
        Me.chkSyokiNone.UseVisualStyleBackColor = True
        '
        'chkSyoki
        '
        Me.chkSyoki.AutoSize = True
        Me.chkSyoki.Location = New System.Drawing.Point(112, 4)
        Me.chkSyoki.Name = "chkSyoki"
        Me.chkSyoki.Size = New System.Drawing.Size(45, 17)
        Me.chkSyoki.TabIndex = 1
        Me.chkSyoki.Text = "あり"
        Me.chkSyoki.UseVisualStyleBackColor = True
        '
        'lblSyoki
        '
        Me.lblSyoki.BackColor = System.Drawing.Color.Silver
        Me.lblSyoki.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSyoki.Location = New System.Drawing.Point(0, 0)
        Me.lblSyoki.Name = "lblSyoki"
        Me.lblSyoki.Size = New System.Drawing.Size(104, 24)
        Me.lblSyoki.TabIndex = 0
        Me.lblSyoki.Text = "症状詳記"
        Me.lblSyoki.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(8, 28)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(147, 13)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "条件が指定された項目は、"
        '
        'pnlColorBar
        '
        Me.pnlColorBar.BackColor = System.Drawing.Color.BurlyWood
        Me.pnlColorBar.Location = New System.Drawing.Point(4, 108)
        Me.pnlColorBar.Name = "pnlColorBar"
        Me.pnlColorBar.Size = New System.Drawing.Size(8, 800)
        Me.pnlColorBar.TabIndex = 6
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel17.Controls.Add(Me.Panel38)
        Me.Panel17.Controls.Add(Me.txtKouhi3)
        Me.Panel17.Controls.Add(Me.txtKouhi2)
        Me.Panel17.Controls.Add(Me.txtKouhi1)
        Me.Panel17.Controls.Add(Me.rdiKouhiMatchAll)
        Me.Panel17.Controls.Add(Me.rdiKouhiAnyone)
        Me.Panel17.Controls.Add(Me.lblKouhi)
        Me.Panel17.Location = New System.Drawing.Point(16, 387)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(684, 24)
        Me.Panel17.TabIndex = 17
        '
        'Panel38
        '
        Me.Panel38.BackColor = System.Drawing.Color.LightGray
        Me.Panel38.Controls.Add(Me.chkKouhiNone)
        Me.Panel38.Controls.Add(Me.chkKouhi)
        Me.Panel38.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel38.Location = New System.Drawing.Point(104, 0)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(116, 24)
        Me.Panel38.TabIndex = 1
        '
        'chkKouhiNone
        '
        Me.chkKouhiNone.AutoSize = True
        Me.chkKouhiNone.Location = New System.Drawing.Point(64, 6)
        Me.chkKouhiNone.Name = "chkKouhiNone"
        Me.chkKouhiNone.Size = New System.Drawing.Size(46, 17)
        Me.chkKouhiNone.TabIndex = 1
        Me.chkKouhiNone.Text = "なし"
        Me.chkKouhiNone.UseVisualStyleBackColor = True
        '
        'chkKouhi
        '
        Me.chkKouhi.AutoSize = True
        Me.chkKouhi.Location = New System.Drawing.Point(8, 6)
        Me.chkKouhi.Name = "chkKouhi"
        Me.chkKouhi.Size = New System.Drawing.Size(45, 17)
        Me.chkKouhi.TabIndex = 0
        Me.chkKouhi.Text = "あり"
        Me.chkKouhi.UseVisualStyleBackColor = True
        '
        'txtKouhi3
        '
        Me.txtKouhi3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKouhi3.Location = New System.Drawing.Point(356, 2)
        Me.txtKouhi3.MaxLength = 8
        Me.txtKouhi3.Name = "txtKouhi3"
        Me.txtKouhi3.Size = New System.Drawing.Size(64, 20)
        Me.txtKouhi3.TabIndex = 4
        Me.txtKouhi3.Text = "99999999"
        Me.ToolTip1.SetToolTip(Me.txtKouhi3, "【公費負担者番号】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　２桁指定で公費法別番号抽出、８桁指定で公費負担者抽出します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'txtKouhi2
        '
        Me.txtKouhi2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKouhi2.Location = New System.Drawing.Point(291, 2)
        Me.txtKouhi2.MaxLength = 8
        Me.txtKouhi2.Name = "txtKouhi2"
        Me.txtKouhi2.Size = New System.Drawing.Size(64, 20)
        Me.txtKouhi2.TabIndex = 3
        Me.txtKouhi2.Text = "99999999"
        Me.ToolTip1.SetToolTip(Me.txtKouhi2, "【公費負担者番号】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　２桁指定で公費法別番号抽出、８桁指定で公費負担者抽出します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'txtKouhi1
        '
        Me.txtKouhi1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKouhi1.Location = New System.Drawing.Point(226, 2)
        Me.txtKouhi1.MaxLength = 8
        Me.txtKouhi1.Name = "txtKouhi1"
        Me.txtKouhi1.Size = New System.Drawing.Size(64, 20)
        Me.txtKouhi1.TabIndex = 2
        Me.txtKouhi1.Text = "99999999"
        Me.ToolTip1.SetToolTip(Me.txtKouhi1, "【公費負担者番号】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　２桁指定で公費法別番号抽出、８桁指定で公費負担者抽出します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'rdiKouhiMatchAll
        '
        Me.rdiKouhiMatchAll.AutoSize = True
        Me.rdiKouhiMatchAll.Location = New System.Drawing.Point(526, 4)
        Me.rdiKouhiMatchAll.Name = "rdiKouhiMatchAll"
        Me.rdiKouhiMatchAll.Size = New System.Drawing.Size(83, 17)
        Me.rdiKouhiMatchAll.TabIndex = 6
        Me.rdiKouhiMatchAll.TabStop = True
        Me.rdiKouhiMatchAll.Text = "すべて一致"
        Me.rdiKouhiMatchAll.UseVisualStyleBackColor = True
        '
        'rdiKouhiAnyone
        '
        Me.rdiKouhiAnyone.AutoSize = True
        Me.rdiKouhiAnyone.Location = New System.Drawing.Point(426, 4)
        Me.rdiKouhiAnyone.Name = "rdiKouhiAnyone"
        Me.rdiKouhiAnyone.Size = New System.Drawing.Size(96, 17)
        Me.rdiKouhiAnyone.TabIndex = 5
        Me.rdiKouhiAnyone.TabStop = True
        Me.rdiKouhiAnyone.Text = "いずれか一致"
        Me.rdiKouhiAnyone.UseVisualStyleBackColor = True
        '
        'lblKouhi
        '
        Me.lblKouhi.BackColor = System.Drawing.Color.Silver
        Me.lblKouhi.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblKouhi.Location = New System.Drawing.Point(0, 0)
        Me.lblKouhi.Name = "lblKouhi"
        Me.lblKouhi.Size = New System.Drawing.Size(104, 24)
        Me.lblKouhi.TabIndex = 0
        Me.lblKouhi.Text = "公費負担者番号"
        Me.lblKouhi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel15.Controls.Add(Me.txtKigouStr)
        Me.Panel15.Controls.Add(Me.lblKigou2)
        Me.Panel15.Controls.Add(Me.rdiKigouMatch)
        Me.Panel15.Controls.Add(Me.rdiKigouInclude)
        Me.Panel15.Controls.Add(Me.lblKigou)
        Me.Panel15.Location = New System.Drawing.Point(16, 328)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(436, 24)
        Me.Panel15.TabIndex = 15
        '
        'txtKigouStr
        '
        Me.txtKigouStr.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtKigouStr.Location = New System.Drawing.Point(144, 2)
        Me.txtKigouStr.MaxLength = 100
        Me.txtKigouStr.Name = "txtKigouStr"
        Me.txtKigouStr.Size = New System.Drawing.Size(164, 20)
        Me.txtKigouStr.TabIndex = 2
        Me.txtKigouStr.Text = "99999999999999999999"
        '
        'lblKigou2
        '
        Me.lblKigou2.Location = New System.Drawing.Point(112, 0)
        Me.lblKigou2.Name = "lblKigou2"
        Me.lblKigou2.Size = New System.Drawing.Size(36, 24)
        Me.lblKigou2.TabIndex = 14
        Me.lblKigou2.Text = "記号"
        Me.lblKigou2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdiKigouMatch
        '
        Me.rdiKigouMatch.AutoSize = True
        Me.rdiKigouMatch.Location = New System.Drawing.Point(376, 4)
        Me.rdiKigouMatch.Name = "rdiKigouMatch"
        Me.rdiKigouMatch.Size = New System.Drawing.Size(51, 17)
        Me.rdiKigouMatch.TabIndex = 4
        Me.rdiKigouMatch.TabStop = True
        Me.rdiKigouMatch.Text = "一致"
        Me.rdiKigouMatch.UseVisualStyleBackColor = True
        '
        'rdiKigouInclude
        '
        Me.rdiKigouInclude.AutoSize = True
        Me.rdiKigouInclude.Location = New System.Drawing.Point(316, 4)
        Me.rdiKigouInclude.Name = "rdiKigouInclude"
        Me.rdiKigouInclude.Size = New System.Drawing.Size(49, 17)
        Me.rdiKigouInclude.TabIndex = 3
        Me.rdiKigouInclude.TabStop = True
        Me.rdiKigouInclude.Text = "含む"
        Me.rdiKigouInclude.UseVisualStyleBackColor = True
        '
        'lblKigou
        '
        Me.lblKigou.BackColor = System.Drawing.Color.Silver
        Me.lblKigou.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblKigou.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKigou.Location = New System.Drawing.Point(0, 0)
        Me.lblKigou.Name = "lblKigou"
        Me.lblKigou.Size = New System.Drawing.Size(104, 24)
        Me.lblKigou.TabIndex = 0
        Me.lblKigou.Text = "被保険者証"
        Me.lblKigou.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel14.Controls.Add(Me.Panel5)
        Me.Panel14.Controls.Add(Me.rdiHokenjyaStart)
        Me.Panel14.Controls.Add(Me.rdiHokenjyaMatch)
        Me.Panel14.Controls.Add(Me.rdiHokenjyaInclude)
        Me.Panel14.Controls.Add(Me.txtHokenjyaNo)
        Me.Panel14.Controls.Add(Me.lblHokenjya)
        Me.Panel14.Location = New System.Drawing.Point(16, 300)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(512, 24)
        Me.Panel14.TabIndex = 14
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.LightGray
        Me.Panel5.Controls.Add(Me.chkHokenNone)
        Me.Panel5.Controls.Add(Me.chkHoken)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(104, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(116, 24)
        Me.Panel5.TabIndex = 1
        '
        'chkHokenNone
        '
        Me.chkHokenNone.AutoSize = True
        Me.chkHokenNone.Location = New System.Drawing.Point(64, 6)
        Me.chkHokenNone.Name = "chkHokenNone"
        Me.chkHokenNone.Size = New System.Drawing.Size(46, 17)
        Me.chkHokenNone.TabIndex = 1
        Me.chkHokenNone.Text = "なし"
        Me.chkHokenNone.UseVisualStyleBackColor = True
        '
        'chkHoken
        '
        Me.chkHoken.AutoSize = True
        Me.chkHoken.Location = New System.Drawing.Point(8, 6)
        Me.chkHoken.Name = "chkHoken"
        Me.chkHoken.Size = New System.Drawing.Size(45, 17)
        Me.chkHoken.TabIndex = 0
        Me.chkHoken.Text = "あり"
        Me.chkHoken.UseVisualStyleBackColor = True
        '
        'rdiHokenjyaStart
        '
        Me.rdiHokenjyaStart.AutoSize = True
        Me.rdiHokenjyaStart.Location = New System.Drawing.Point(424, 4)
        Me.rdiHokenjyaStart.Name = "rdiHokenjyaStart"
        Me.rdiHokenjyaStart.Size = New System.Drawing.Size(78, 17)
        Me.rdiHokenjyaStart.TabIndex = 5
        Me.rdiHokenjyaStart.TabStop = True
        Me.rdiHokenjyaStart.Text = "から始まる"
        Me.rdiHokenjyaStart.UseVisualStyleBackColor = True
        '
        'rdiHokenjyaMatch
        '
        Me.rdiHokenjyaMatch.AutoSize = True
        Me.rdiHokenjyaMatch.Location = New System.Drawing.Point(364, 4)
        Me.rdiHokenjyaMatch.Name = "rdiHokenjyaMatch"
        Me.rdiHokenjyaMatch.Size = New System.Drawing.Size(51, 17)
        Me.rdiHokenjyaMatch.TabIndex = 4
        Me.rdiHokenjyaMatch.TabStop = True
        Me.rdiHokenjyaMatch.Text = "一致"
        Me.rdiHokenjyaMatch.UseVisualStyleBackColor = True
        '
        'rdiHokenjyaInclude
        '
        Me.rdiHokenjyaInclude.AutoSize = True
        Me.rdiHokenjyaInclude.Location = New System.Drawing.Point(304, 4)
        Me.rdiHokenjyaInclude.Name = "rdiHokenjyaInclude"
        Me.rdiHokenjyaInclude.Size = New System.Drawing.Size(49, 17)
        Me.rdiHokenjyaInclude.TabIndex = 3
        Me.rdiHokenjyaInclude.TabStop = True
        Me.rdiHokenjyaInclude.Text = "含む"
        Me.rdiHokenjyaInclude.UseVisualStyleBackColor = True
        '
        'txtHokenjyaNo
        '
        Me.txtHokenjyaNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtHokenjyaNo.Location = New System.Drawing.Point(228, 2)
        Me.txtHokenjyaNo.MaxLength = 8
        Me.txtHokenjyaNo.Name = "txtHokenjyaNo"
        Me.txtHokenjyaNo.Size = New System.Drawing.Size(68, 20)
        Me.txtHokenjyaNo.TabIndex = 2
        Me.txtHokenjyaNo.Text = "99999999"
        '
        'lblHokenjya
        '
        Me.lblHokenjya.BackColor = System.Drawing.Color.Silver
        Me.lblHokenjya.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblHokenjya.Location = New System.Drawing.Point(0, 0)
        Me.lblHokenjya.Name = "lblHokenjya"
        Me.lblHokenjya.Size = New System.Drawing.Size(104, 24)
        Me.lblHokenjya.TabIndex = 0
        Me.lblHokenjya.Text = "保険者番号"
        Me.lblHokenjya.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel13.Controls.Add(Me.nudTensuEd)
        Me.Panel13.Controls.Add(Me.Label18)
        Me.Panel13.Controls.Add(Me.nudTensuSt)
        Me.Panel13.Controls.Add(Me.lblTensu)
        Me.Panel13.Location = New System.Drawing.Point(16, 272)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(328, 24)
        Me.Panel13.TabIndex = 12
        '
        'nudTensuEd
        '
        Me.nudTensuEd.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nudTensuEd.Location = New System.Drawing.Point(228, 2)
        Me.nudTensuEd.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudTensuEd.Name = "nudTensuEd"
        Me.nudTensuEd.Size = New System.Drawing.Size(92, 20)
        Me.nudTensuEd.TabIndex = 3
        Me.nudTensuEd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudTensuEd.ThousandsSeparator = True
        Me.nudTensuEd.Value = New Decimal(New Integer() {99999999, 0, 0, 0})
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(208, 6)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(20, 13)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "～"
        '
        'nudTensuSt
        '
        Me.nudTensuSt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nudTensuSt.Location = New System.Drawing.Point(112, 2)
        Me.nudTensuSt.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudTensuSt.Name = "nudTensuSt"
        Me.nudTensuSt.Size = New System.Drawing.Size(92, 20)
        Me.nudTensuSt.TabIndex = 1
        Me.nudTensuSt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudTensuSt.ThousandsSeparator = True
        '
        'lblTensu
        '
        Me.lblTensu.BackColor = System.Drawing.Color.Silver
        Me.lblTensu.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTensu.Location = New System.Drawing.Point(0, 0)
        Me.lblTensu.Name = "lblTensu"
        Me.lblTensu.Size = New System.Drawing.Size(104, 24)
        Me.lblTensu.TabIndex = 0
        Me.lblTensu.Text = "点数範囲"
        Me.lblTensu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel12.Controls.Add(Me.txtKarteNoEd)
        Me.Panel12.Controls.Add(Me.Label15)
        Me.Panel12.Controls.Add(Me.txtKarteNoSt)
        Me.Panel12.Controls.Add(Me.lblKarteNo)
        Me.Panel12.Location = New System.Drawing.Point(16, 244)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(368, 24)
        Me.Panel12.TabIndex = 11
        '
        'txtKarteNoEd
        '
        Me.txtKarteNoEd.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKarteNoEd.Location = New System.Drawing.Point(248, 2)
        Me.txtKarteNoEd.MaxLength = 40
        Me.txtKarteNoEd.Name = "txtKarteNoEd"
        Me.txtKarteNoEd.Size = New System.Drawing.Size(112, 20)
        Me.txtKarteNoEd.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtKarteNoEd, "範囲指定は数値（整数）のみ可能です。また、カルテ番号加工の場合は、加工後のカルテ番号で絞り込まれます")
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(228, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(20, 13)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "～"
        '
        'txtKarteNoSt
        '
        Me.txtKarteNoSt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKarteNoSt.Location = New System.Drawing.Point(112, 2)
        Me.txtKarteNoSt.MaxLength = 40
        Me.txtKarteNoSt.Name = "txtKarteNoSt"
        Me.txtKarteNoSt.Size = New System.Drawing.Size(112, 20)
        Me.txtKarteNoSt.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtKarteNoSt, "範囲指定は数値（整数）のみ可能です。また、カルテ番号加工の場合は、加工後のカルテ番号で絞り込まれます")
        '
        'lblKarteNo
        '
        Me.lblKarteNo.BackColor = System.Drawing.Color.Silver
        Me.lblKarteNo.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblKarteNo.Location = New System.Drawing.Point(0, 0)
        Me.lblKarteNo.Name = "lblKarteNo"
        Me.lblKarteNo.Size = New System.Drawing.Size(104, 24)
        Me.lblKarteNo.TabIndex = 0
        Me.lblKarteNo.Text = "カルテ番号範囲"
        Me.lblKarteNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel11.Controls.Add(Me.nudOldEd)
        Me.Panel11.Controls.Add(Me.Label12)
        Me.Panel11.Controls.Add(Me.nudOldSt)
        Me.Panel11.Controls.Add(Me.lblOld)
        Me.Panel11.Location = New System.Drawing.Point(16, 216)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(240, 24)
        Me.Panel11.TabIndex = 10
        '
        'nudOldEd
        '
        Me.nudOldEd.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nudOldEd.Location = New System.Drawing.Point(184, 2)
        Me.nudOldEd.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudOldEd.Name = "nudOldEd"
        Me.nudOldEd.Size = New System.Drawing.Size(48, 20)
        Me.nudOldEd.TabIndex = 3
        Me.nudOldEd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.nudOldEd, "診療月と誕生月が同一の場合、誕生日後の年齢になります")
        Me.nudOldEd.Value = New Decimal(New Integer() {999, 0, 0, 0})
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(164, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(20, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "～"
        '
        'nudOldSt
        '
        Me.nudOldSt.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.nudOldSt.Location = New System.Drawing.Point(112, 2)
        Me.nudOldSt.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudOldSt.Name = "nudOldSt"
        Me.nudOldSt.Size = New System.Drawing.Size(48, 20)
        Me.nudOldSt.TabIndex = 1
        Me.nudOldSt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.nudOldSt, "診療月と誕生月が同一の場合、誕生日後の年齢になります")
        '
        'lblOld
        '
        Me.lblOld.BackColor = System.Drawing.Color.Silver
        Me.lblOld.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblOld.Location = New System.Drawing.Point(0, 0)
        Me.lblOld.Name = "lblOld"
        Me.lblOld.Size = New System.Drawing.Size(104, 24)
        Me.lblOld.TabIndex = 0
        Me.lblOld.Text = "年齢範囲"
        Me.lblOld.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel10.Controls.Add(Me.chkGenderF)
        Me.Panel10.Controls.Add(Me.chkGenderM)
        Me.Panel10.Controls.Add(Me.lblGender)
        Me.Panel10.Location = New System.Drawing.Point(16, 188)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(208, 24)
        Me.Panel10.TabIndex = 9
        '
        'chkGenderF
        '
        Me.chkGenderF.AutoSize = True
        Me.chkGenderF.Location = New System.Drawing.Point(160, 4)
        Me.chkGenderF.Name = "chkGenderF"
        Me.chkGenderF.Size = New System.Drawing.Size(39, 17)
        Me.chkGenderF.TabIndex = 2
        Me.chkGenderF.Text = "女"
        Me.chkGenderF.UseVisualStyleBackColor = True
        '
        'chkGenderM
        '
        Me.chkGenderM.AutoSize = True
        Me.chkGenderM.Location = New System.Drawing.Point(112, 4)
        Me.chkGenderM.Name = "chkGenderM"
        Me.chkGenderM.Size = New System.Drawing.Size(39, 17)
        Me.chkGenderM.TabIndex = 1
        Me.chkGenderM.Text = "男"
        Me.chkGenderM.UseVisualStyleBackColor = True
        '
        'lblGender
        '
        Me.lblGender.BackColor = System.Drawing.Color.Silver
        Me.lblGender.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblGender.Location = New System.Drawing.Point(0, 0)
        Me.lblGender.Name = "lblGender"
        Me.lblGender.Size = New System.Drawing.Size(104, 24)
        Me.lblGender.TabIndex = 0
        Me.lblGender.Text = "性別"
        Me.lblGender.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel8.Controls.Add(Me.lsvKaSelectKa)
        Me.Panel8.Controls.Add(Me.Panel9)
        Me.Panel8.Controls.Add(Me.lblKa)
        Me.Panel8.Location = New System.Drawing.Point(392, 108)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(312, 188)
        Me.Panel8.TabIndex = 13
        '
        'lsvKaSelectKa
        '
        Me.lsvKaSelectKa.CheckBoxes = True
        Me.lsvKaSelectKa.FullRowSelect = True
        Me.lsvKaSelectKa.GridLines = True
        Me.lsvKaSelectKa.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lsvKaSelectKa.HideSelection = False
        Me.lsvKaSelectKa.Location = New System.Drawing.Point(112, 4)
        Me.lsvKaSelectKa.Name = "lsvKaSelectKa"
        Me.lsvKaSelectKa.Size = New System.Drawing.Size(190, 160)
        Me.lsvKaSelectKa.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.lsvKaSelectKa, "複数指定の場合は、いずれか一致")
        Me.lsvKaSelectKa.UseCompatibleStateImageBehavior = False
        Me.lsvKaSelectKa.View = System.Windows.Forms.View.Details
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.chkKaSelectMain)
        Me.Panel9.Location = New System.Drawing.Point(108, 164)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(164, 24)
        Me.Panel9.TabIndex = 5
        '
        'chkKaSelectMain
        '
        Me.chkKaSelectMain.AutoSize = True
        Me.chkKaSelectMain.Location = New System.Drawing.Point(4, 4)
        Me.chkKaSelectMain.Name = "chkKaSelectMain"
        Me.chkKaSelectMain.Size = New System.Drawing.Size(155, 17)
        Me.chkKaSelectMain.TabIndex = 0
        Me.chkKaSelectMain.Text = "主たる診療科に限定する"
        Me.ToolTip1.SetToolTip(Me.chkKaSelectMain, "診療科が複数の場合、一番点数の高い診療科に該当する場合のみ")
        Me.chkKaSelectMain.UseVisualStyleBackColor = True
        '
        'lblKa
        '
        Me.lblKa.BackColor = System.Drawing.Color.Silver
        Me.lblKa.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblKa.Location = New System.Drawing.Point(0, 0)
        Me.lblKa.Name = "lblKa"
        Me.lblKa.Size = New System.Drawing.Size(104, 188)
        Me.lblKa.TabIndex = 0
        Me.lblKa.Text = "診療科"
        Me.lblKa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel7.Controls.Add(Me.pnlNyuinSyubetu)
        Me.Panel7.Controls.Add(Me.chkNyuGaiNyuin)
        Me.Panel7.Controls.Add(Me.chkNyuGaiGairai)
        Me.Panel7.Controls.Add(Me.lblNyuGai)
        Me.Panel7.Location = New System.Drawing.Point(16, 136)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(368, 48)
        Me.Panel7.TabIndex = 8
        '
        'pnlNyuinSyubetu
        '
        Me.pnlNyuinSyubetu.Controls.Add(Me.Label6)
        Me.pnlNyuinSyubetu.Controls.Add(Me.Label3)
        Me.pnlNyuinSyubetu.Controls.Add(Me.chkNyuGaiIka)
        Me.pnlNyuinSyubetu.Controls.Add(Me.chkNyuGaiDPC)
        Me.pnlNyuinSyubetu.Controls.Add(Me.chkNyuGaiSoukatuDPC)
        Me.pnlNyuinSyubetu.Location = New System.Drawing.Point(164, 24)
        Me.pnlNyuinSyubetu.Name = "pnlNyuinSyubetu"
        Me.pnlNyuinSyubetu.Size = New System.Drawing.Size(204, 24)
        Me.pnlNyuinSyubetu.TabIndex = 35
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(184, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 13)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "）"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 13)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "（"
        '
        'chkNyuGaiIka
        '
        Me.chkNyuGaiIka.AutoSize = True
        Me.chkNyuGaiIka.Location = New System.Drawing.Point(20, 4)
        Me.chkNyuGaiIka.Name = "chkNyuGaiIka"
        Me.chkNyuGaiIka.Size = New System.Drawing.Size(52, 17)
        Me.chkNyuGaiIka.TabIndex = 2
        Me.chkNyuGaiIka.Text = "医科"
        Me.chkNyuGaiIka.UseVisualStyleBackColor = True
        '
        'chkNyuGaiDPC
        '
        Me.chkNyuGaiDPC.AutoSize = True
        Me.chkNyuGaiDPC.Location = New System.Drawing.Point(76, 4)
        Me.chkNyuGaiDPC.Name = "chkNyuGaiDPC"
        Me.chkNyuGaiDPC.Size = New System.Drawing.Size(51, 17)
        Me.chkNyuGaiDPC.TabIndex = 3
        Me.chkNyuGaiDPC.Text = "DPC"
        Me.chkNyuGaiDPC.UseVisualStyleBackColor = True
        '
        'chkNyuGaiSoukatuDPC
        '
        Me.chkNyuGaiSoukatuDPC.AutoSize = True
        Me.chkNyuGaiSoukatuDPC.Location = New System.Drawing.Point(132, 4)
        Me.chkNyuGaiSoukatuDPC.Name = "chkNyuGaiSoukatuDPC"
        Me.chkNyuGaiSoukatuDPC.Size = New System.Drawing.Size(52, 17)
        Me.chkNyuGaiSoukatuDPC.TabIndex = 4
        Me.chkNyuGaiSoukatuDPC.Text = "総括"
        Me.chkNyuGaiSoukatuDPC.UseVisualStyleBackColor = True
        '
        'chkNyuGaiNyuin
        '
        Me.chkNyuGaiNyuin.AutoSize = True
        Me.chkNyuGaiNyuin.Location = New System.Drawing.Point(112, 28)
        Me.chkNyuGaiNyuin.Name = "chkNyuGaiNyuin"
        Me.chkNyuGaiNyuin.Size = New System.Drawing.Size(52, 17)
        Me.chkNyuGaiNyuin.TabIndex = 2
        Me.chkNyuGaiNyuin.Text = "入院"
        Me.chkNyuGaiNyuin.UseVisualStyleBackColor = True
        '
        'chkNyuGaiGairai
        '
        Me.chkNyuGaiGairai.AutoSize = True
        Me.chkNyuGaiGairai.Location = New System.Drawing.Point(112, 4)
        Me.chkNyuGaiGairai.Name = "chkNyuGaiGairai"
        Me.chkNyuGaiGairai.Size = New System.Drawing.Size(52, 17)
        Me.chkNyuGaiGairai.TabIndex = 1
        Me.chkNyuGaiGairai.Text = "外来"
        Me.chkNyuGaiGairai.UseVisualStyleBackColor = True
        '
        'lblNyuGai
        '
        Me.lblNyuGai.BackColor = System.Drawing.Color.Silver
        Me.lblNyuGai.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblNyuGai.Location = New System.Drawing.Point(0, 0)
        Me.lblNyuGai.Name = "lblNyuGai"
        Me.lblNyuGai.Size = New System.Drawing.Size(104, 48)
        Me.lblNyuGai.TabIndex = 0
        Me.lblNyuGai.Text = "外来・入院" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（ 必須 ）"
        Me.lblNyuGai.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel6.Controls.Add(Me.chkKikanKokuho)
        Me.Panel6.Controls.Add(Me.chkKikanSyaho)
        Me.Panel6.Controls.Add(Me.lblKikan)
        Me.Panel6.Location = New System.Drawing.Point(16, 108)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(356, 24)
        Me.Panel6.TabIndex = 7
        '
        'chkKikanKokuho
        '
        Me.chkKikanKokuho.AutoSize = True
        Me.chkKikanKokuho.Location = New System.Drawing.Point(240, 4)
        Me.chkKikanKokuho.Name = "chkKikanKokuho"
        Me.chkKikanKokuho.Size = New System.Drawing.Size(105, 17)
        Me.chkKikanKokuho.TabIndex = 2
        Me.chkKikanKokuho.Text = "国保連（国保）"
        Me.chkKikanKokuho.UseVisualStyleBackColor = True
        '
        'chkKikanSyaho
        '
        Me.chkKikanSyaho.AutoSize = True
        Me.chkKikanSyaho.Location = New System.Drawing.Point(112, 4)
        Me.chkKikanSyaho.Name = "chkKikanSyaho"
        Me.chkKikanSyaho.Size = New System.Drawing.Size(118, 17)
        Me.chkKikanSyaho.TabIndex = 1
        Me.chkKikanSyaho.Text = "支払基金（社保）"
        Me.chkKikanSyaho.UseVisualStyleBackColor = True
        '
        'lblKikan
        '
        Me.lblKikan.BackColor = System.Drawing.Color.Silver
        Me.lblKikan.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblKikan.Location = New System.Drawing.Point(0, 0)
        Me.lblKikan.Name = "lblKikan"
        Me.lblKikan.Size = New System.Drawing.Size(104, 24)
        Me.lblKikan.TabIndex = 0
        Me.lblKikan.Text = "審査支払機関"
        Me.lblKikan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(540, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "基本条件は、以下で指定されたもののみに絞り込まれます。条件にしない項目は、指定しないでください。"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Moccasin
        Me.TabPage2.Controls.Add(Me.pnlConditionsEdit)
        Me.TabPage2.Controls.Add(Me.pnlMasterStr)
        Me.TabPage2.Controls.Add(Me.pnlMasterCode)
        Me.TabPage2.Controls.Add(Me.Panel33)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(728, 594)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "診療内容条件"
        '
        'pnlConditionsEdit
        '
        Me.pnlConditionsEdit.BackColor = System.Drawing.Color.Cornsilk
        Me.pnlConditionsEdit.Controls.Add(Me.lsvJyokenList)
        Me.pnlConditionsEdit.Controls.Add(Me.pnlSinryoDelete)
        Me.pnlConditionsEdit.Controls.Add(Me.pnlSinryoEditA)
        Me.pnlConditionsEdit.Controls.Add(Me.Panel35)
        Me.pnlConditionsEdit.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlConditionsEdit.Location = New System.Drawing.Point(3, 356)
        Me.pnlConditionsEdit.MinimumSize = New System.Drawing.Size(0, 240)
        Me.pnlConditionsEdit.Name = "pnlConditionsEdit"
        Me.pnlConditionsEdit.Size = New System.Drawing.Size(722, 322)
        Me.pnlConditionsEdit.TabIndex = 71
        '
        'lsvJyokenList
        '
        Me.lsvJyokenList.BackColor = System.Drawing.Color.White
        Me.lsvJyokenList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader10, Me.ColumnHeader18, Me.ColumnHeader13, Me.ColumnHeader11, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader12})
        Me.lsvJyokenList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvJyokenList.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvJyokenList.FullRowSelect = True
        Me.lsvJyokenList.GridLines = True
        Me.lsvJyokenList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvJyokenList.HideSelection = False
        Me.lsvJyokenList.Location = New System.Drawing.Point(0, 116)
        Me.lsvJyokenList.Name = "lsvJyokenList"
        Me.lsvJyokenList.Size = New System.Drawing.Size(722, 177)
        Me.lsvJyokenList.TabIndex = 0
        Me.lsvJyokenList.UseCompatibleStateImageBehavior = False
        Me.lsvJyokenList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "種別"
        Me.ColumnHeader5.Width = 48
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "コード"
        Me.ColumnHeader6.Width = 88
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "区分・ICD10"
        Me.ColumnHeader7.Width = 92
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "名称"
        Me.ColumnHeader10.Width = 200
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "一致"
        Me.ColumnHeader18.Width = 48
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "識別"
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader13.Width = 48
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "点数・金額"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader11.Width = 80
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "数量"
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "回数"
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "総数"
        Me.ColumnHeader16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "数条件"
        Me.ColumnHeader17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "ﾏｽﾀｰ年月"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader12.Width = 80
        '
        'pnlSinryoDelete
        '
        Me.pnlSinryoDelete.Controls.Add(Me.btnJyokenDown)
        Me.pnlSinryoDelete.Controls.Add(Me.btnJyokenDelete)
        Me.pnlSinryoDelete.Controls.Add(Me.btnJyokenUp)
        Me.pnlSinryoDelete.Controls.Add(Me.btnJyokenAllRelease)
        Me.pnlSinryoDelete.Controls.Add(Me.btnJyokenAllSelect)
        Me.pnlSinryoDelete.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlSinryoDelete.Location = New System.Drawing.Point(0, 293)
        Me.pnlSinryoDelete.Name = "pnlSinryoDelete"
        Me.pnlSinryoDelete.Size = New System.Drawing.Size(722, 29)
        Me.pnlSinryoDelete.TabIndex = 3
        '
        'btnJyokenDown
        '
        Me.btnJyokenDown.BackColor = System.Drawing.SystemColors.Control
        Me.btnJyokenDown.Location = New System.Drawing.Point(644, 1)
        Me.btnJyokenDown.Name = "btnJyokenDown"
        Me.btnJyokenDown.Size = New System.Drawing.Size(28, 28)
        Me.btnJyokenDown.TabIndex = 9
        Me.btnJyokenDown.Text = "↓"
        Me.btnJyokenDown.UseVisualStyleBackColor = False
        '
        'btnJyokenDelete
        '
        Me.btnJyokenDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnJyokenDelete.Location = New System.Drawing.Point(672, 1)
        Me.btnJyokenDelete.Name = "btnJyokenDelete"
        Me.btnJyokenDelete.Size = New System.Drawing.Size(47, 28)
        Me.btnJyokenDelete.TabIndex = 10
        Me.btnJyokenDelete.Text = "削除"
        Me.btnJyokenDelete.UseVisualStyleBackColor = False
        '
        'btnJyokenUp
        '
        Me.btnJyokenUp.BackColor = System.Drawing.SystemColors.Control
        Me.btnJyokenUp.Location = New System.Drawing.Point(616, 1)
        Me.btnJyokenUp.Name = "btnJyokenUp"
        Me.btnJyokenUp.Size = New System.Drawing.Size(28, 28)
        Me.btnJyokenUp.TabIndex = 8
        Me.btnJyokenUp.Text = "↑"
        Me.btnJyokenUp.UseVisualStyleBackColor = False
        '
        'btnJyokenAllRelease
        '
        Me.btnJyokenAllRelease.Location = New System.Drawing.Point(65, 1)
        Me.btnJyokenAllRelease.Name = "btnJyokenAllRelease"
        Me.btnJyokenAllRelease.Size = New System.Drawing.Size(64, 28)
        Me.btnJyokenAllRelease.TabIndex = 1
        Me.btnJyokenAllRelease.Text = "全解除"
        Me.btnJyokenAllRelease.UseVisualStyleBackColor = True
        '
        'btnJyokenAllSelect
        '
        Me.btnJyokenAllSelect.Location = New System.Drawing.Point(1, 1)
        Me.btnJyokenAllSelect.Name = "btnJyokenAllSelect"
        Me.btnJyokenAllSelect.Size = New System.Drawing.Size(64, 28)
        Me.btnJyokenAllSelect.TabIndex = 0
        Me.btnJyokenAllSelect.Text = "全選択"
        Me.btnJyokenAllSelect.UseVisualStyleBackColor = True
        '
        'pnlSinryoEditA
        '
        Me.pnlSinryoEditA.BackColor = System.Drawing.Color.Wheat
        Me.pnlSinryoEditA.Controls.Add(Me.Panel34)
        Me.pnlSinryoEditA.Controls.Add(Me.pnlSinryoEditB)
        Me.pnlSinryoEditA.Controls.Add(Me.cmbSinryoJyokenB)
        Me.pnlSinryoEditA.Controls.Add(Me.Label25)
        Me.pnlSinryoEditA.Controls.Add(Me.cmbSinryoJyokenA)
        Me.pnlSinryoEditA.Controls.Add(Me.Label21)
        Me.pnlSinryoEditA.Controls.Add(Me.lblJyokenLabelA)
        Me.pnlSinryoEditA.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSinryoEditA.Location = New System.Drawing.Point(0, 31)
        Me.pnlSinryoEditA.Name = "pnlSinryoEditA"
        Me.pnlSinryoEditA.Size = New System.Drawing.Size(722, 85)
        Me.pnlSinryoEditA.TabIndex = 1
        '
        'Panel34
        '
        Me.Panel34.Controls.Add(Me.btnSinryoJyokenHaniHint)
        Me.Panel34.Controls.Add(Me.cmbSinryoJyokenHani)
        Me.Panel34.Controls.Add(Me.lblJyokenLabelB)
        Me.Panel34.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel34.Location = New System.Drawing.Point(429, 0)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(293, 30)
        Me.Panel34.TabIndex = 5
        '
        'btnSinryoJyokenHaniHint
        '
        Me.btnSinryoJyokenHaniHint.Location = New System.Drawing.Point(244, 3)
        Me.btnSinryoJyokenHaniHint.Name = "btnSinryoJyokenHaniHint"
        Me.btnSinryoJyokenHaniHint.Size = New System.Drawing.Size(44, 23)
        Me.btnSinryoJyokenHaniHint.TabIndex = 2
        Me.btnSinryoJyokenHaniHint.Text = "ヒント"
        Me.btnSinryoJyokenHaniHint.UseVisualStyleBackColor = True
        '
        'cmbSinryoJyokenHani
        '
        Me.cmbSinryoJyokenHani.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSinryoJyokenHani.FormattingEnabled = True
        Me.cmbSinryoJyokenHani.Items.AddRange(New Object() {"レセプト", "同一月", "同一日", "同一暦週", "一連"})
        Me.cmbSinryoJyokenHani.Location = New System.Drawing.Point(140, 4)
        Me.cmbSinryoJyokenHani.Name = "cmbSinryoJyokenHani"
        Me.cmbSinryoJyokenHani.Size = New System.Drawing.Size(104, 21)
        Me.cmbSinryoJyokenHani.TabIndex = 1
        '
        'lblJyokenLabelB
        '
        Me.lblJyokenLabelB.AutoSize = True
        Me.lblJyokenLabelB.Location = New System.Drawing.Point(4, 9)
        Me.lblJyokenLabelB.Name = "lblJyokenLabelB"
        Me.lblJyokenLabelB.Size = New System.Drawing.Size(135, 13)
        Me.lblJyokenLabelB.TabIndex = 0
        Me.lblJyokenLabelB.Text = "診療内容条件①の範囲"
        '
        'pnlSinryoEditB
        '
        Me.pnlSinryoEditB.BackColor = System.Drawing.Color.Cornsilk
        Me.pnlSinryoEditB.Controls.Add(Me.lblItemName)
        Me.pnlSinryoEditB.Controls.Add(Me.btnItemUpdate)
        Me.pnlSinryoEditB.Controls.Add(Me.Panel37)
        Me.pnlSinryoEditB.Controls.Add(Me.cmbItemSinku)
        Me.pnlSinryoEditB.Controls.Add(Me.Label36)
        Me.pnlSinryoEditB.Controls.Add(Me.cmbItemSuuJyoken)
        Me.pnlSinryoEditB.Controls.Add(Me.txtItemTotalSuu)
        Me.pnlSinryoEditB.Controls.Add(Me.Label35)
        Me.pnlSinryoEditB.Controls.Add(Me.txtItemKai)
        Me.pnlSinryoEditB.Controls.Add(Me.Label30)
        Me.pnlSinryoEditB.Controls.Add(Me.txtItemSuu)
        Me.pnlSinryoEditB.Controls.Add(Me.Label29)
        Me.pnlSinryoEditB.Controls.Add(Me.Label26)
        Me.pnlSinryoEditB.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlSinryoEditB.Location = New System.Drawing.Point(0, 30)
        Me.pnlSinryoEditB.Name = "pnlSinryoEditB"
        Me.pnlSinryoEditB.Size = New System.Drawing.Size(722, 55)
        Me.pnlSinryoEditB.TabIndex = 6
        '
        'lblItemName
        '
        Me.lblItemName.AutoEllipsis = True
        Me.lblItemName.Location = New System.Drawing.Point(44, 8)
        Me.lblItemName.Name = "lblItemName"
        Me.lblItemName.Size = New System.Drawing.Size(544, 12)
        Me.lblItemName.TabIndex = 13
        Me.lblItemName.Text = "○○○○○○○○○○○○○○○○○○○○○○○○○○○○○○○○○○○○○○○○"
        '
        'btnItemUpdate
        '
        Me.btnItemUpdate.Location = New System.Drawing.Point(664, 27)
        Me.btnItemUpdate.Name = "btnItemUpdate"
        Me.btnItemUpdate.Size = New System.Drawing.Size(52, 23)
        Me.btnItemUpdate.TabIndex = 12
        Me.btnItemUpdate.Text = "更新"
        Me.btnItemUpdate.UseVisualStyleBackColor = True
        '
        'Panel37
        '
        Me.Panel37.Controls.Add(Me.rdiItemMatch)
        Me.Panel37.Controls.Add(Me.rdiItemUnMatch)
        Me.Panel37.Location = New System.Drawing.Point(592, 4)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(128, 20)
        Me.Panel37.TabIndex = 1
        '
        'rdiItemMatch
        '
        Me.rdiItemMatch.AutoSize = True
        Me.rdiItemMatch.Checked = True
        Me.rdiItemMatch.Location = New System.Drawing.Point(4, 2)
        Me.rdiItemMatch.Name = "rdiItemMatch"
        Me.rdiItemMatch.Size = New System.Drawing.Size(51, 17)
        Me.rdiItemMatch.TabIndex = 0
        Me.rdiItemMatch.TabStop = True
        Me.rdiItemMatch.Text = "一致"
        Me.rdiItemMatch.UseVisualStyleBackColor = True
        '
        'rdiItemUnMatch
        '
        Me.rdiItemUnMatch.AutoSize = True
        Me.rdiItemUnMatch.Location = New System.Drawing.Point(60, 2)
        Me.rdiItemUnMatch.Name = "rdiItemUnMatch"
        Me.rdiItemUnMatch.Size = New System.Drawing.Size(64, 17)
        Me.rdiItemUnMatch.TabIndex = 1
        Me.rdiItemUnMatch.Text = "不一致"
        Me.rdiItemUnMatch.UseVisualStyleBackColor = True
        '
        'cmbItemSinku
        '
        Me.cmbItemSinku.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbItemSinku.FormattingEnabled = True
        Me.cmbItemSinku.Items.AddRange(New Object() {"いずれか", "11･12：初・再診料", "13：医学管理等", "14：在宅医療", "20：投薬", "30：注射", "40：処置", "50：手術･麻酔", "60：検査", "70：画像診断", "80：その他", "90：入院料等", "97：食事・生活"})
        Me.cmbItemSinku.Location = New System.Drawing.Point(536, 28)
        Me.cmbItemSinku.Name = "cmbItemSinku"
        Me.cmbItemSinku.Size = New System.Drawing.Size(124, 21)
        Me.cmbItemSinku.TabIndex = 11
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(473, 32)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(59, 13)
        Me.Label36.TabIndex = 10
        Me.Label36.Text = "診療識別"
        '
        'cmbItemSuuJyoken
        '
        Me.cmbItemSuuJyoken.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbItemSuuJyoken.FormattingEnabled = True
        Me.cmbItemSuuJyoken.Items.AddRange(New Object() {"等しい", "以上", "以下"})
        Me.cmbItemSuuJyoken.Location = New System.Drawing.Point(404, 28)
        Me.cmbItemSuuJyoken.Name = "cmbItemSuuJyoken"
        Me.cmbItemSuuJyoken.Size = New System.Drawing.Size(60, 21)
        Me.cmbItemSuuJyoken.TabIndex = 9
        '
        'txtItemTotalSuu
        '
        Me.txtItemTotalSuu.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtItemTotalSuu.Location = New System.Drawing.Point(336, 28)
        Me.txtItemTotalSuu.Name = "txtItemTotalSuu"
        Me.txtItemTotalSuu.Size = New System.Drawing.Size(64, 20)
        Me.txtItemTotalSuu.TabIndex = 8
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(300, 32)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(33, 13)
        Me.Label35.TabIndex = 7
        Me.Label35.Text = "総数"
        '
        'txtItemKai
        '
        Me.txtItemKai.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtItemKai.Location = New System.Drawing.Point(240, 28)
        Me.txtItemKai.Name = "txtItemKai"
        Me.txtItemKai.Size = New System.Drawing.Size(52, 20)
        Me.txtItemKai.TabIndex = 6
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(172, 32)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(66, 13)
        Me.Label30.TabIndex = 5
        Me.Label30.Text = "回数・日数"
        '
        'txtItemSuu
        '
        Me.txtItemSuu.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtItemSuu.Location = New System.Drawing.Point(112, 28)
        Me.txtItemSuu.Name = "txtItemSuu"
        Me.txtItemSuu.Size = New System.Drawing.Size(52, 20)
        Me.txtItemSuu.TabIndex = 4
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(76, 32)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(33, 13)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "数量"
        '
        'Label26
        '
        Me.Label26.AutoEllipsis = True
        Me.Label26.Location = New System.Drawing.Point(8, 8)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(40, 13)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "名称："
        '
        'cmbSinryoJyokenB
        '
        Me.cmbSinryoJyokenB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSinryoJyokenB.FormattingEnabled = True
        Me.cmbSinryoJyokenB.Items.AddRange(New Object() {"一致", "不一致"})
        Me.cmbSinryoJyokenB.Location = New System.Drawing.Point(248, 4)
        Me.cmbSinryoJyokenB.Name = "cmbSinryoJyokenB"
        Me.cmbSinryoJyokenB.Size = New System.Drawing.Size(72, 21)
        Me.cmbSinryoJyokenB.TabIndex = 3
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(228, 8)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(18, 13)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "が"
        '
        'cmbSinryoJyokenA
        '
        Me.cmbSinryoJyokenA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSinryoJyokenA.FormattingEnabled = True
        Me.cmbSinryoJyokenA.Items.AddRange(New Object() {"いずれか", "すべて"})
        Me.cmbSinryoJyokenA.Location = New System.Drawing.Point(152, 4)
        Me.cmbSinryoJyokenA.Name = "cmbSinryoJyokenA"
        Me.cmbSinryoJyokenA.Size = New System.Drawing.Size(72, 21)
        Me.cmbSinryoJyokenA.TabIndex = 1
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(324, 8)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(83, 13)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "で抽出します。"
        '
        'lblJyokenLabelA
        '
        Me.lblJyokenLabelA.AutoSize = True
        Me.lblJyokenLabelA.Location = New System.Drawing.Point(8, 8)
        Me.lblJyokenLabelA.Name = "lblJyokenLabelA"
        Me.lblJyokenLabelA.Size = New System.Drawing.Size(141, 13)
        Me.lblJyokenLabelA.TabIndex = 0
        Me.lblJyokenLabelA.Text = "条件①の抽出は、リストの"
        '
        'Panel35
        '
        Me.Panel35.BackColor = System.Drawing.Color.SandyBrown
        Me.Panel35.Controls.Add(Me.Panel32)
        Me.Panel35.Controls.Add(Me.rdiJyoken1)
        Me.Panel35.Controls.Add(Me.rdiJyoken2)
        Me.Panel35.Controls.Add(Me.rdiJyoken3)
        Me.Panel35.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel35.Location = New System.Drawing.Point(0, 0)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(722, 31)
        Me.Panel35.TabIndex = 0
        '
        'Panel32
        '
        Me.Panel32.Controls.Add(Me.btnSinryoHaniHint)
        Me.Panel32.Controls.Add(Me.cmbSinryoHani)
        Me.Panel32.Controls.Add(Me.Label32)
        Me.Panel32.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel32.Location = New System.Drawing.Point(429, 0)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(293, 31)
        Me.Panel32.TabIndex = 3
        '
        'btnSinryoHaniHint
        '
        Me.btnSinryoHaniHint.Location = New System.Drawing.Point(212, 5)
        Me.btnSinryoHaniHint.Name = "btnSinryoHaniHint"
        Me.btnSinryoHaniHint.Size = New System.Drawing.Size(44, 23)
        Me.btnSinryoHaniHint.TabIndex = 2
        Me.btnSinryoHaniHint.Text = "ヒント"
        Me.btnSinryoHaniHint.UseVisualStyleBackColor = True
        '
        'cmbSinryoHani
        '
        Me.cmbSinryoHani.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSinryoHani.FormattingEnabled = True
        Me.cmbSinryoHani.Items.AddRange(New Object() {"レセプト", "同一月"})
        Me.cmbSinryoHani.Location = New System.Drawing.Point(140, 6)
        Me.cmbSinryoHani.Name = "cmbSinryoHani"
        Me.cmbSinryoHani.Size = New System.Drawing.Size(72, 21)
        Me.cmbSinryoHani.TabIndex = 1
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(4, 10)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(122, 13)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "診療内容の検索範囲"
        '
        'rdiJyoken1
        '
        Me.rdiJyoken1.AutoSize = True
        Me.rdiJyoken1.Checked = True
        Me.rdiJyoken1.Location = New System.Drawing.Point(8, 7)
        Me.rdiJyoken1.Name = "rdiJyoken1"
        Me.rdiJyoken1.Size = New System.Drawing.Size(64, 17)
        Me.rdiJyoken1.TabIndex = 0
        Me.rdiJyoken1.TabStop = True
        Me.rdiJyoken1.Text = "条件①"
        Me.rdiJyoken1.UseVisualStyleBackColor = True
        '
        'rdiJyoken2
        '
        Me.rdiJyoken2.AutoSize = True
        Me.rdiJyoken2.Location = New System.Drawing.Point(80, 7)
        Me.rdiJyoken2.Name = "rdiJyoken2"
        Me.rdiJyoken2.Size = New System.Drawing.Size(64, 17)
        Me.rdiJyoken2.TabIndex = 1
        Me.rdiJyoken2.Text = "条件②"
        Me.rdiJyoken2.UseVisualStyleBackColor = True
        '
        'rdiJyoken3
        '
        Me.rdiJyoken3.AutoSize = True
        Me.rdiJyoken3.Location = New System.Drawing.Point(152, 7)
        Me.rdiJyoken3.Name = "rdiJyoken3"
        Me.rdiJyoken3.Size = New System.Drawing.Size(64, 17)
        Me.rdiJyoken3.TabIndex = 2
        Me.rdiJyoken3.Text = "条件③"
        Me.rdiJyoken3.UseVisualStyleBackColor = True
        '
        'pnlMasterStr
        '
        Me.pnlMasterStr.Controls.Add(Me.Label20)
        Me.pnlMasterStr.Controls.Add(Me.txtSinryoStrNot)
        Me.pnlMasterStr.Controls.Add(Me.pnlKubunHani)
        Me.pnlMasterStr.Controls.Add(Me.btnAddStr)
        Me.pnlMasterStr.Controls.Add(Me.Label7)
        Me.pnlMasterStr.Controls.Add(Me.cmbSinryoStrSyubetu)
        Me.pnlMasterStr.Controls.Add(Me.Label17)
        Me.pnlMasterStr.Controls.Add(Me.Label14)
        Me.pnlMasterStr.Controls.Add(Me.txtSinryoStr)
        Me.pnlMasterStr.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMasterStr.Location = New System.Drawing.Point(3, 268)
        Me.pnlMasterStr.Name = "pnlMasterStr"
        Me.pnlMasterStr.Size = New System.Drawing.Size(722, 88)
        Me.pnlMasterStr.TabIndex = 3
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(644, 8)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(74, 12)
        Me.Label20.TabIndex = 5
        Me.Label20.Text = "を含まないもの"
        '
        'txtSinryoStrNot
        '
        Me.txtSinryoStrNot.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtSinryoStrNot.Location = New System.Drawing.Point(480, 4)
        Me.txtSinryoStrNot.Name = "txtSinryoStrNot"
        Me.txtSinryoStrNot.Size = New System.Drawing.Size(160, 20)
        Me.txtSinryoStrNot.TabIndex = 4
        '
        'pnlKubunHani
        '
        Me.pnlKubunHani.BackColor = System.Drawing.Color.Tan
        Me.pnlKubunHani.Controls.Add(Me.btnHintKubun)
        Me.pnlKubunHani.Controls.Add(Me.btnAddKubun)
        Me.pnlKubunHani.Controls.Add(Me.Label39)
        Me.pnlKubunHani.Controls.Add(Me.txtKubunEd)
        Me.pnlKubunHani.Controls.Add(Me.Label37)
        Me.pnlKubunHani.Controls.Add(Me.txtKubunSt)
        Me.pnlKubunHani.Controls.Add(Me.Label22)
        Me.pnlKubunHani.Location = New System.Drawing.Point(68, 56)
        Me.pnlKubunHani.Name = "pnlKubunHani"
        Me.pnlKubunHani.Size = New System.Drawing.Size(652, 28)
        Me.pnlKubunHani.TabIndex = 7
        '
        'btnHintKubun
        '
        Me.btnHintKubun.Location = New System.Drawing.Point(604, 2)
        Me.btnHintKubun.Name = "btnHintKubun"
        Me.btnHintKubun.Size = New System.Drawing.Size(44, 24)
        Me.btnHintKubun.TabIndex = 7
        Me.btnHintKubun.Text = "ヒント"
        Me.btnHintKubun.UseVisualStyleBackColor = True
        '
        'btnAddKubun
        '
        Me.btnAddKubun.Location = New System.Drawing.Point(352, 2)
        Me.btnAddKubun.Name = "btnAddKubun"
        Me.btnAddKubun.Size = New System.Drawing.Size(252, 24)
        Me.btnAddKubun.TabIndex = 6
        Me.btnAddKubun.Text = "選択中の条件へ(文字列及び)区分等を追加"
        Me.btnAddKubun.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.Location = New System.Drawing.Point(312, 8)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(34, 12)
        Me.Label39.TabIndex = 4
        Me.Label39.Text = "のもの"
        '
        'txtKubunEd
        '
        Me.txtKubunEd.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtKubunEd.Location = New System.Drawing.Point(244, 4)
        Me.txtKubunEd.Name = "txtKubunEd"
        Me.txtKubunEd.Size = New System.Drawing.Size(64, 20)
        Me.txtKubunEd.TabIndex = 3
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.Location = New System.Drawing.Point(224, 8)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(17, 12)
        Me.Label37.TabIndex = 2
        Me.Label37.Text = "～"
        '
        'txtKubunSt
        '
        Me.txtKubunSt.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtKubunSt.Location = New System.Drawing.Point(156, 4)
        Me.txtKubunSt.Name = "txtKubunSt"
        Me.txtKubunSt.Size = New System.Drawing.Size(64, 20)
        Me.txtKubunSt.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtKubunSt, "範囲指定でない場合は左側のみ入力" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "例えば診療行為でKのみ入力の場合、手術すべてを抽出します")
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(4, 8)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(148, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "及び(又は)区分・ICD-10が"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnAddStr
        '
        Me.btnAddStr.Location = New System.Drawing.Point(544, 28)
        Me.btnAddStr.Name = "btnAddStr"
        Me.btnAddStr.Size = New System.Drawing.Size(172, 24)
        Me.btnAddStr.TabIndex = 7
        Me.btnAddStr.Text = "選択中の条件へ文字列追加"
        Me.btnAddStr.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(160, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(256, 12)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "（それぞれ、スペース区切りで複数指定が可能です。）"
        '
        'cmbSinryoStrSyubetu
        '
        Me.cmbSinryoStrSyubetu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSinryoStrSyubetu.FormattingEnabled = True
        Me.cmbSinryoStrSyubetu.Items.AddRange(New Object() {"いずれか", "診療行為", "医薬品", "特定器材", "コメント", "傷病名", "症状詳記", "診断群分類"})
        Me.cmbSinryoStrSyubetu.Location = New System.Drawing.Point(4, 4)
        Me.cmbSinryoStrSyubetu.Name = "cmbSinryoStrSyubetu"
        Me.cmbSinryoStrSyubetu.Size = New System.Drawing.Size(92, 21)
        Me.cmbSinryoStrSyubetu.TabIndex = 0
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(432, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(45, 12)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "を含み、"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(100, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 13)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "に文字列"
        '
        'txtSinryoStr
        '
        Me.txtSinryoStr.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtSinryoStr.Location = New System.Drawing.Point(156, 4)
        Me.txtSinryoStr.Name = "txtSinryoStr"
        Me.txtSinryoStr.Size = New System.Drawing.Size(272, 20)
        Me.txtSinryoStr.TabIndex = 2
        '
        'pnlMasterCode
        '
        Me.pnlMasterCode.Controls.Add(Me.btnGetMasterItem)
        Me.pnlMasterCode.Controls.Add(Me.lsvSearchList)
        Me.pnlMasterCode.Controls.Add(Me.btnAddCode)
        Me.pnlMasterCode.Controls.Add(Me.btnSearchListAllRelease)
        Me.pnlMasterCode.Controls.Add(Me.btnSearchListAllSelect)
        Me.pnlMasterCode.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMasterCode.Location = New System.Drawing.Point(3, 36)
        Me.pnlMasterCode.Name = "pnlMasterCode"
        Me.pnlMasterCode.Size = New System.Drawing.Size(722, 232)
        Me.pnlMasterCode.TabIndex = 2
        '
        'btnGetMasterItem
        '
        Me.btnGetMasterItem.Location = New System.Drawing.Point(4, 204)
        Me.btnGetMasterItem.Name = "btnGetMasterItem"
        Me.btnGetMasterItem.Size = New System.Drawing.Size(88, 24)
        Me.btnGetMasterItem.TabIndex = 1
        Me.btnGetMasterItem.Text = "マスター検索"
        Me.btnGetMasterItem.UseVisualStyleBackColor = True
        '
        'lsvSearchList
        '
        Me.lsvSearchList.BackColor = System.Drawing.Color.White
        Me.lsvSearchList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.lsvSearchList.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvSearchList.FullRowSelect = True
        Me.lsvSearchList.GridLines = True
        Me.lsvSearchList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvSearchList.HideSelection = False
        Me.lsvSearchList.Location = New System.Drawing.Point(4, 4)
        Me.lsvSearchList.Name = "lsvSearchList"
        Me.lsvSearchList.Size = New System.Drawing.Size(716, 200)
        Me.lsvSearchList.TabIndex = 0
        Me.lsvSearchList.UseCompatibleStateImageBehavior = False
        Me.lsvSearchList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "種別"
        Me.ColumnHeader1.Width = 48
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "コード"
        Me.ColumnHeader2.Width = 88
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "区分・ICD10"
        Me.ColumnHeader3.Width = 92
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "名称"
        Me.ColumnHeader4.Width = 306
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "点数・金額"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader8.Width = 80
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "ﾏｽﾀｰ年月"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader9.Width = 80
        '
        'btnAddCode
        '
        Me.btnAddCode.Location = New System.Drawing.Point(220, 204)
        Me.btnAddCode.Name = "btnAddCode"
        Me.btnAddCode.Size = New System.Drawing.Size(128, 24)
        Me.btnAddCode.TabIndex = 4
        Me.btnAddCode.Text = "選択中の条件へ追加"
        Me.btnAddCode.UseVisualStyleBackColor = True
        '
        'btnSearchListAllRelease
        '
        Me.btnSearchListAllRelease.Location = New System.Drawing.Point(156, 204)
        Me.btnSearchListAllRelease.Name = "btnSearchListAllRelease"
        Me.btnSearchListAllRelease.Size = New System.Drawing.Size(64, 24)
        Me.btnSearchListAllRelease.TabIndex = 3
        Me.btnSearchListAllRelease.Text = "全解除"
        Me.btnSearchListAllRelease.UseVisualStyleBackColor = True
        '
        'btnSearchListAllSelect
        '
        Me.btnSearchListAllSelect.Location = New System.Drawing.Point(92, 204)
        Me.btnSearchListAllSelect.Name = "btnSearchListAllSelect"
        Me.btnSearchListAllSelect.Size = New System.Drawing.Size(64, 24)
        Me.btnSearchListAllSelect.TabIndex = 2
        Me.btnSearchListAllSelect.Text = "全選択"
        Me.btnSearchListAllSelect.UseVisualStyleBackColor = True
        '
        'Panel33
        '
        Me.Panel33.BackColor = System.Drawing.Color.BurlyWood
        Me.Panel33.Controls.Add(Me.rdiEditConditions)
        Me.Panel33.Controls.Add(Me.rdiGetMasterStr)
        Me.Panel33.Controls.Add(Me.rdiGetMasterCode)
        Me.Panel33.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel33.Location = New System.Drawing.Point(3, 3)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(722, 33)
        Me.Panel33.TabIndex = 1
        '
        'rdiEditConditions
        '
        Me.rdiEditConditions.AutoSize = True
        Me.rdiEditConditions.Location = New System.Drawing.Point(328, 8)
        Me.rdiEditConditions.Name = "rdiEditConditions"
        Me.rdiEditConditions.Size = New System.Drawing.Size(129, 17)
        Me.rdiEditConditions.TabIndex = 2
        Me.rdiEditConditions.TabStop = True
        Me.rdiEditConditions.Text = "診療内容条件編集"
        Me.rdiEditConditions.UseVisualStyleBackColor = True
        '
        'rdiGetMasterStr
        '
        Me.rdiGetMasterStr.AutoSize = True
        Me.rdiGetMasterStr.Location = New System.Drawing.Point(148, 8)
        Me.rdiGetMasterStr.Name = "rdiGetMasterStr"
        Me.rdiGetMasterStr.Size = New System.Drawing.Size(171, 17)
        Me.rdiGetMasterStr.TabIndex = 1
        Me.rdiGetMasterStr.TabStop = True
        Me.rdiGetMasterStr.Text = "文字列または区分等で指定"
        Me.rdiGetMasterStr.UseVisualStyleBackColor = True
        '
        'rdiGetMasterCode
        '
        Me.rdiGetMasterCode.AutoSize = True
        Me.rdiGetMasterCode.Location = New System.Drawing.Point(8, 8)
        Me.rdiGetMasterCode.Name = "rdiGetMasterCode"
        Me.rdiGetMasterCode.Size = New System.Drawing.Size(131, 17)
        Me.rdiGetMasterCode.TabIndex = 0
        Me.rdiGetMasterCode.TabStop = True
        Me.rdiGetMasterCode.Text = "マスターコードで指定"
        Me.rdiGetMasterCode.UseVisualStyleBackColor = True
        '
        'Form_SettingFilter
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1008, 711)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_SettingFilter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "フィルタ設定編集"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel40.ResumeLayout(False)
        Me.Panel40.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.pnlNengetuHani.ResumeLayout(False)
        Me.pnlNengetuHani.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel38.ResumeLayout(False)
        Me.Panel38.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.nudTensuEd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTensuSt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.nudOldEd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOldSt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.pnlNyuinSyubetu.ResumeLayout(False)
        Me.pnlNyuinSyubetu.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.pnlConditionsEdit.ResumeLayout(False)
        Me.pnlSinryoDelete.ResumeLayout(False)
        Me.pnlSinryoEditA.ResumeLayout(False)
        Me.pnlSinryoEditA.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.pnlSinryoEditB.ResumeLayout(False)
        Me.pnlSinryoEditB.PerformLayout()
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.pnlMasterStr.ResumeLayout(False)
        Me.pnlMasterStr.PerformLayout()
        Me.pnlKubunHani.ResumeLayout(False)
        Me.pnlKubunHani.PerformLayout()
        Me.pnlMasterCode.ResumeLayout(False)
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
