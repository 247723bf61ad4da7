<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_MasterSearch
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_MasterSearch))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblHeader2 = New System.Windows.Forms.Label
        Me.lblHeader1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.rdiSearchMasterTensuOver = New System.Windows.Forms.RadioButton
        Me.rdiSearchMasterTensuMatch = New System.Windows.Forms.RadioButton
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnSearch = New System.Windows.Forms.Button
        Me.txtSearchMasterTensu = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtSearchMasterKubun = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtSearchMasterCode = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSearchMasterName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblNoDPC = New System.Windows.Forms.Label
        Me.chkDPC = New System.Windows.Forms.CheckBox
        Me.chkZ = New System.Windows.Forms.CheckBox
        Me.btnSyubetuSelectClear = New System.Windows.Forms.Button
        Me.chkB = New System.Windows.Forms.CheckBox
        Me.btnSyubetuSelectAll = New System.Windows.Forms.Button
        Me.chkC = New System.Windows.Forms.CheckBox
        Me.chkT = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.chkY = New System.Windows.Forms.CheckBox
        Me.pnlTaskMonthlyNenGetu = New System.Windows.Forms.Panel
        Me.btnNextMonth = New System.Windows.Forms.Button
        Me.lblNenGetu = New System.Windows.Forms.Label
        Me.btnBackMonth = New System.Windows.Forms.Button
        Me.chkS = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.lsvSearchList = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnSearchListSave = New System.Windows.Forms.Button
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.btnSelectListSave = New System.Windows.Forms.Button
        Me.pnlSelectListSave = New System.Windows.Forms.Panel
        Me.btnSelectOK = New System.Windows.Forms.Button
        Me.pnlSelectOK = New System.Windows.Forms.Panel
        Me.btnClose = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lsvMasterDetails = New System.Windows.Forms.ListView
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Label11 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtMasterTensu = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtMasterKubun = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtMasterNameKana = New System.Windows.Forms.TextBox
        Me.txtMasterCode = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtMasterName = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtMasterKubunName = New System.Windows.Forms.TextBox
        Me.txtMasterSyubetu = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnSearchListAllClear = New System.Windows.Forms.Button
        Me.btnSearchListAllSelect = New System.Windows.Forms.Button
        Me.btnSearchListSelectAdd = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.lsvSelectList = New System.Windows.Forms.ListView
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.btnSelectListSelectDel = New System.Windows.Forms.Button
        Me.btnSelectListAllClear = New System.Windows.Forms.Button
        Me.btnSelectListAllSelect = New System.Windows.Forms.Button
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pnlTaskMonthlyNenGetu.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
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
        Me.lblHeader2.Size = New System.Drawing.Size(182, 13)
        Me.lblHeader2.TabIndex = 1
        Me.lblHeader2.Text = "マスターを検索することもできます。"
        '
        'lblHeader1
        '
        Me.lblHeader1.AutoSize = True
        Me.lblHeader1.Location = New System.Drawing.Point(12, 12)
        Me.lblHeader1.Name = "lblHeader1"
        Me.lblHeader1.Size = New System.Drawing.Size(987, 13)
        Me.lblHeader1.TabIndex = 0
        Me.lblHeader1.Text = "選択された傷病名や診療内容のマスター詳細を表示します。マスター詳細については、診療報酬情報提供サービスが提供する、マスターファイル仕様説明書の「ファイルレイアウト" & _
            "」ご参照下さい。"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.rdiSearchMasterTensuOver)
        Me.GroupBox1.Controls.Add(Me.rdiSearchMasterTensuMatch)
        Me.GroupBox1.Controls.Add(Me.btnClear)
        Me.GroupBox1.Controls.Add(Me.btnSearch)
        Me.GroupBox1.Controls.Add(Me.txtSearchMasterTensu)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtSearchMasterKubun)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtSearchMasterCode)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtSearchMasterName)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 68)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(612, 168)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " 検索条件 "
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(348, 134)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 22)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "（診断群分類番号は" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　6桁又は14桁指定）"
        '
        'rdiSearchMasterTensuOver
        '
        Me.rdiSearchMasterTensuOver.AutoSize = True
        Me.rdiSearchMasterTensuOver.Location = New System.Drawing.Point(548, 114)
        Me.rdiSearchMasterTensuOver.Name = "rdiSearchMasterTensuOver"
        Me.rdiSearchMasterTensuOver.Size = New System.Drawing.Size(51, 17)
        Me.rdiSearchMasterTensuOver.TabIndex = 11
        Me.rdiSearchMasterTensuOver.TabStop = True
        Me.rdiSearchMasterTensuOver.Text = "以上"
        Me.rdiSearchMasterTensuOver.UseVisualStyleBackColor = True
        '
        'rdiSearchMasterTensuMatch
        '
        Me.rdiSearchMasterTensuMatch.AutoSize = True
        Me.rdiSearchMasterTensuMatch.Location = New System.Drawing.Point(548, 96)
        Me.rdiSearchMasterTensuMatch.Name = "rdiSearchMasterTensuMatch"
        Me.rdiSearchMasterTensuMatch.Size = New System.Drawing.Size(51, 17)
        Me.rdiSearchMasterTensuMatch.TabIndex = 10
        Me.rdiSearchMasterTensuMatch.TabStop = True
        Me.rdiSearchMasterTensuMatch.Text = "一致"
        Me.rdiSearchMasterTensuMatch.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(544, 136)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(60, 24)
        Me.btnClear.TabIndex = 13
        Me.btnClear.Text = "クリア"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(480, 136)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(60, 24)
        Me.btnSearch.TabIndex = 12
        Me.btnSearch.Text = "検索"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'txtSearchMasterTensu
        '
        Me.txtSearchMasterTensu.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSearchMasterTensu.Location = New System.Drawing.Point(460, 112)
        Me.txtSearchMasterTensu.MaxLength = 11
        Me.txtSearchMasterTensu.Name = "txtSearchMasterTensu"
        Me.txtSearchMasterTensu.Size = New System.Drawing.Size(80, 20)
        Me.txtSearchMasterTensu.TabIndex = 9
        Me.txtSearchMasterTensu.Text = "99999999.99"
        Me.txtSearchMasterTensu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(460, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "点数（金額）"
        '
        'txtSearchMasterKubun
        '
        Me.txtSearchMasterKubun.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSearchMasterKubun.Location = New System.Drawing.Point(268, 112)
        Me.txtSearchMasterKubun.Name = "txtSearchMasterKubun"
        Me.txtSearchMasterKubun.Size = New System.Drawing.Size(76, 20)
        Me.txtSearchMasterKubun.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(268, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "区分・ICD10"
        '
        'txtSearchMasterCode
        '
        Me.txtSearchMasterCode.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSearchMasterCode.Location = New System.Drawing.Point(348, 112)
        Me.txtSearchMasterCode.Name = "txtSearchMasterCode"
        Me.txtSearchMasterCode.Size = New System.Drawing.Size(108, 20)
        Me.txtSearchMasterCode.TabIndex = 7
        Me.txtSearchMasterCode.Text = "99999999999999"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(348, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "レセ電コード"
        '
        'txtSearchMasterName
        '
        Me.txtSearchMasterName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtSearchMasterName.Location = New System.Drawing.Point(12, 112)
        Me.txtSearchMasterName.Name = "txtSearchMasterName"
        Me.txtSearchMasterName.Size = New System.Drawing.Size(252, 20)
        Me.txtSearchMasterName.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "内容"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblNoDPC)
        Me.GroupBox2.Controls.Add(Me.chkDPC)
        Me.GroupBox2.Controls.Add(Me.chkZ)
        Me.GroupBox2.Controls.Add(Me.btnSyubetuSelectClear)
        Me.GroupBox2.Controls.Add(Me.chkB)
        Me.GroupBox2.Controls.Add(Me.btnSyubetuSelectAll)
        Me.GroupBox2.Controls.Add(Me.chkC)
        Me.GroupBox2.Controls.Add(Me.chkT)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.chkY)
        Me.GroupBox2.Controls.Add(Me.pnlTaskMonthlyNenGetu)
        Me.GroupBox2.Controls.Add(Me.chkS)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 20)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(596, 68)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " マスター "
        '
        'lblNoDPC
        '
        Me.lblNoDPC.AutoSize = True
        Me.lblNoDPC.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNoDPC.ForeColor = System.Drawing.Color.Tomato
        Me.lblNoDPC.Location = New System.Drawing.Point(56, 48)
        Me.lblNoDPC.Name = "lblNoDPC"
        Me.lblNoDPC.Size = New System.Drawing.Size(109, 12)
        Me.lblNoDPC.TabIndex = 11
        Me.lblNoDPC.Text = "診断群分類未対応"
        '
        'chkDPC
        '
        Me.chkDPC.AutoSize = True
        Me.chkDPC.Location = New System.Drawing.Point(348, 42)
        Me.chkDPC.Name = "chkDPC"
        Me.chkDPC.Size = New System.Drawing.Size(91, 17)
        Me.chkDPC.TabIndex = 10
        Me.chkDPC.TabStop = False
        Me.chkDPC.Text = "診断群分類"
        Me.chkDPC.UseVisualStyleBackColor = True
        '
        'chkZ
        '
        Me.chkZ.AutoSize = True
        Me.chkZ.Location = New System.Drawing.Point(272, 42)
        Me.chkZ.Name = "chkZ"
        Me.chkZ.Size = New System.Drawing.Size(65, 17)
        Me.chkZ.TabIndex = 7
        Me.chkZ.TabStop = False
        Me.chkZ.Text = "修飾語"
        Me.chkZ.UseVisualStyleBackColor = True
        '
        'btnSyubetuSelectClear
        '
        Me.btnSyubetuSelectClear.Location = New System.Drawing.Point(528, 38)
        Me.btnSyubetuSelectClear.Name = "btnSyubetuSelectClear"
        Me.btnSyubetuSelectClear.Size = New System.Drawing.Size(60, 24)
        Me.btnSyubetuSelectClear.TabIndex = 9
        Me.btnSyubetuSelectClear.TabStop = False
        Me.btnSyubetuSelectClear.Text = "全解除"
        Me.btnSyubetuSelectClear.UseVisualStyleBackColor = True
        '
        'chkB
        '
        Me.chkB.AutoSize = True
        Me.chkB.Location = New System.Drawing.Point(184, 42)
        Me.chkB.Name = "chkB"
        Me.chkB.Size = New System.Drawing.Size(65, 17)
        Me.chkB.TabIndex = 6
        Me.chkB.TabStop = False
        Me.chkB.Text = "傷病名"
        Me.chkB.UseVisualStyleBackColor = True
        '
        'btnSyubetuSelectAll
        '
        Me.btnSyubetuSelectAll.Location = New System.Drawing.Point(464, 38)
        Me.btnSyubetuSelectAll.Name = "btnSyubetuSelectAll"
        Me.btnSyubetuSelectAll.Size = New System.Drawing.Size(60, 24)
        Me.btnSyubetuSelectAll.TabIndex = 8
        Me.btnSyubetuSelectAll.TabStop = False
        Me.btnSyubetuSelectAll.Text = "全選択"
        Me.btnSyubetuSelectAll.UseVisualStyleBackColor = True
        '
        'chkC
        '
        Me.chkC.AutoSize = True
        Me.chkC.Location = New System.Drawing.Point(436, 18)
        Me.chkC.Name = "chkC"
        Me.chkC.Size = New System.Drawing.Size(63, 17)
        Me.chkC.TabIndex = 5
        Me.chkC.TabStop = False
        Me.chkC.Text = "コメント"
        Me.chkC.UseVisualStyleBackColor = True
        '
        'chkT
        '
        Me.chkT.AutoSize = True
        Me.chkT.Location = New System.Drawing.Point(348, 18)
        Me.chkT.Name = "chkT"
        Me.chkT.Size = New System.Drawing.Size(78, 17)
        Me.chkT.TabIndex = 4
        Me.chkT.TabStop = False
        Me.chkT.Text = "特定器材"
        Me.chkT.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "年月"
        '
        'chkY
        '
        Me.chkY.AutoSize = True
        Me.chkY.Location = New System.Drawing.Point(272, 18)
        Me.chkY.Name = "chkY"
        Me.chkY.Size = New System.Drawing.Size(65, 17)
        Me.chkY.TabIndex = 3
        Me.chkY.TabStop = False
        Me.chkY.Text = "医薬品"
        Me.chkY.UseVisualStyleBackColor = True
        '
        'pnlTaskMonthlyNenGetu
        '
        Me.pnlTaskMonthlyNenGetu.Controls.Add(Me.btnNextMonth)
        Me.pnlTaskMonthlyNenGetu.Controls.Add(Me.lblNenGetu)
        Me.pnlTaskMonthlyNenGetu.Controls.Add(Me.btnBackMonth)
        Me.pnlTaskMonthlyNenGetu.Location = New System.Drawing.Point(48, 18)
        Me.pnlTaskMonthlyNenGetu.Name = "pnlTaskMonthlyNenGetu"
        Me.pnlTaskMonthlyNenGetu.Size = New System.Drawing.Size(124, 25)
        Me.pnlTaskMonthlyNenGetu.TabIndex = 1
        '
        'btnNextMonth
        '
        Me.btnNextMonth.Location = New System.Drawing.Point(96, 0)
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
        Me.lblNenGetu.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNenGetu.Location = New System.Drawing.Point(24, 0)
        Me.lblNenGetu.Name = "lblNenGetu"
        Me.lblNenGetu.Size = New System.Drawing.Size(72, 24)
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
        'chkS
        '
        Me.chkS.AutoSize = True
        Me.chkS.Location = New System.Drawing.Point(184, 18)
        Me.chkS.Name = "chkS"
        Me.chkS.Size = New System.Drawing.Size(78, 17)
        Me.chkS.TabIndex = 2
        Me.chkS.TabStop = False
        Me.chkS.Text = "診療行為"
        Me.chkS.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(48, 100)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(184, 11)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "（スペース区切りで複数指定可）（カナ可）"
        '
        'lsvSearchList
        '
        Me.lsvSearchList.BackColor = System.Drawing.Color.White
        Me.lsvSearchList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader5, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.lsvSearchList.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvSearchList.FullRowSelect = True
        Me.lsvSearchList.GridLines = True
        Me.lsvSearchList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvSearchList.HideSelection = False
        Me.lsvSearchList.Location = New System.Drawing.Point(8, 264)
        Me.lsvSearchList.Name = "lsvSearchList"
        Me.lsvSearchList.Size = New System.Drawing.Size(608, 176)
        Me.lsvSearchList.SmallImageList = Me.ImageList1
        Me.lsvSearchList.TabIndex = 4
        Me.lsvSearchList.UseCompatibleStateImageBehavior = False
        Me.lsvSearchList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "種別"
        Me.ColumnHeader1.Width = 48
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.DisplayIndex = 4
        Me.ColumnHeader5.Text = "RecNo"
        Me.ColumnHeader5.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.DisplayIndex = 1
        Me.ColumnHeader2.Text = "コード"
        Me.ColumnHeader2.Width = 88
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.DisplayIndex = 2
        Me.ColumnHeader3.Text = "区分・ICD10"
        Me.ColumnHeader3.Width = 96
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.DisplayIndex = 3
        Me.ColumnHeader4.Text = "名称"
        Me.ColumnHeader4.Width = 272
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "点数・金額"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader8.Width = 80
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "マスター年月"
        Me.ColumnHeader9.Width = 80
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Height_18.jpg")
        Me.ImageList1.Images.SetKeyName(1, "Height_20.jpg")
        Me.ImageList1.Images.SetKeyName(2, "Height_22.jpg")
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 653)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1008, 48)
        Me.Panel2.TabIndex = 9
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnSearchListSave)
        Me.Panel4.Controls.Add(Me.Panel7)
        Me.Panel4.Controls.Add(Me.btnSelectListSave)
        Me.Panel4.Controls.Add(Me.pnlSelectListSave)
        Me.Panel4.Controls.Add(Me.btnSelectOK)
        Me.Panel4.Controls.Add(Me.pnlSelectOK)
        Me.Panel4.Controls.Add(Me.btnClose)
        Me.Panel4.Location = New System.Drawing.Point(576, 8)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(424, 32)
        Me.Panel4.TabIndex = 4
        '
        'btnSearchListSave
        '
        Me.btnSearchListSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearchListSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSearchListSave.Location = New System.Drawing.Point(4, 0)
        Me.btnSearchListSave.Name = "btnSearchListSave"
        Me.btnSearchListSave.Size = New System.Drawing.Size(100, 32)
        Me.btnSearchListSave.TabIndex = 9
        Me.btnSearchListSave.Text = "検索リスト保存"
        Me.btnSearchListSave.UseVisualStyleBackColor = False
        '
        'Panel7
        '
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel7.Location = New System.Drawing.Point(104, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(4, 32)
        Me.Panel7.TabIndex = 8
        '
        'btnSelectListSave
        '
        Me.btnSelectListSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSelectListSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSelectListSave.Location = New System.Drawing.Point(108, 0)
        Me.btnSelectListSave.Name = "btnSelectListSave"
        Me.btnSelectListSave.Size = New System.Drawing.Size(100, 32)
        Me.btnSelectListSave.TabIndex = 7
        Me.btnSelectListSave.Text = "選択リスト保存"
        Me.btnSelectListSave.UseVisualStyleBackColor = False
        '
        'pnlSelectListSave
        '
        Me.pnlSelectListSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlSelectListSave.Location = New System.Drawing.Point(208, 0)
        Me.pnlSelectListSave.Name = "pnlSelectListSave"
        Me.pnlSelectListSave.Size = New System.Drawing.Size(4, 32)
        Me.pnlSelectListSave.TabIndex = 6
        '
        'btnSelectOK
        '
        Me.btnSelectOK.BackColor = System.Drawing.Color.MistyRose
        Me.btnSelectOK.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSelectOK.Location = New System.Drawing.Point(212, 0)
        Me.btnSelectOK.Name = "btnSelectOK"
        Me.btnSelectOK.Size = New System.Drawing.Size(120, 32)
        Me.btnSelectOK.TabIndex = 4
        Me.btnSelectOK.Text = "選択リスト取り込み"
        Me.btnSelectOK.UseVisualStyleBackColor = False
        '
        'pnlSelectOK
        '
        Me.pnlSelectOK.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlSelectOK.Location = New System.Drawing.Point(332, 0)
        Me.pnlSelectOK.Name = "pnlSelectOK"
        Me.pnlSelectOK.Size = New System.Drawing.Size(4, 32)
        Me.pnlSelectOK.TabIndex = 5
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClose.Location = New System.Drawing.Point(336, 0)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(88, 32)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "閉じる"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(11, 12)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(347, 26)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "マスター詳細は、診療報酬情報提供サービスが提供する、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "マスターファイル仕様説明書の「ファイルレイアウト」をご参照下" & _
            "さい。"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel3.Controls.Add(Me.lsvMasterDetails)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.GroupBox3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(624, 56)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(384, 597)
        Me.Panel3.TabIndex = 8
        '
        'lsvMasterDetails
        '
        Me.lsvMasterDetails.BackColor = System.Drawing.Color.White
        Me.lsvMasterDetails.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7})
        Me.lsvMasterDetails.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvMasterDetails.FullRowSelect = True
        Me.lsvMasterDetails.GridLines = True
        Me.lsvMasterDetails.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvMasterDetails.HideSelection = False
        Me.lsvMasterDetails.Location = New System.Drawing.Point(8, 212)
        Me.lsvMasterDetails.MultiSelect = False
        Me.lsvMasterDetails.Name = "lsvMasterDetails"
        Me.lsvMasterDetails.Size = New System.Drawing.Size(368, 376)
        Me.lsvMasterDetails.SmallImageList = Me.ImageList1
        Me.lsvMasterDetails.TabIndex = 2
        Me.lsvMasterDetails.UseCompatibleStateImageBehavior = False
        Me.lsvMasterDetails.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "No."
        Me.ColumnHeader6.Width = 40
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "項目名"
        Me.ColumnHeader7.Width = 304
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 196)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "マスター詳細"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtMasterTensu)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.txtMasterKubun)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.txtMasterNameKana)
        Me.GroupBox3.Controls.Add(Me.txtMasterCode)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.txtMasterName)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.txtMasterKubunName)
        Me.GroupBox3.Controls.Add(Me.txtMasterSyubetu)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(372, 176)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "マスター内容"
        '
        'txtMasterTensu
        '
        Me.txtMasterTensu.Location = New System.Drawing.Point(84, 156)
        Me.txtMasterTensu.Name = "txtMasterTensu"
        Me.txtMasterTensu.ReadOnly = True
        Me.txtMasterTensu.Size = New System.Drawing.Size(128, 20)
        Me.txtMasterTensu.TabIndex = 8
        Me.txtMasterTensu.TabStop = False
        Me.txtMasterTensu.Text = "999,999,999"
        Me.txtMasterTensu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 160)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(73, 13)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "点数（金額）"
        '
        'txtMasterKubun
        '
        Me.txtMasterKubun.Location = New System.Drawing.Point(280, 48)
        Me.txtMasterKubun.Name = "txtMasterKubun"
        Me.txtMasterKubun.ReadOnly = True
        Me.txtMasterKubun.Size = New System.Drawing.Size(84, 20)
        Me.txtMasterKubun.TabIndex = 6
        Me.txtMasterKubun.TabStop = False
        Me.txtMasterKubun.Text = "H999･H999(H999･H999)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(200, 52)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(74, 13)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "区分・ICD10"
        '
        'txtMasterNameKana
        '
        Me.txtMasterNameKana.Location = New System.Drawing.Point(84, 128)
        Me.txtMasterNameKana.Name = "txtMasterNameKana"
        Me.txtMasterNameKana.ReadOnly = True
        Me.txtMasterNameKana.Size = New System.Drawing.Size(280, 20)
        Me.txtMasterNameKana.TabIndex = 11
        Me.txtMasterNameKana.TabStop = False
        Me.txtMasterNameKana.Text = "999999999"
        '
        'txtMasterCode
        '
        Me.txtMasterCode.Location = New System.Drawing.Point(84, 48)
        Me.txtMasterCode.Name = "txtMasterCode"
        Me.txtMasterCode.ReadOnly = True
        Me.txtMasterCode.Size = New System.Drawing.Size(108, 20)
        Me.txtMasterCode.TabIndex = 4
        Me.txtMasterCode.TabStop = False
        Me.txtMasterCode.Text = "999999999"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "レセ電コード"
        '
        'txtMasterName
        '
        Me.txtMasterName.Location = New System.Drawing.Point(84, 75)
        Me.txtMasterName.Multiline = True
        Me.txtMasterName.Name = "txtMasterName"
        Me.txtMasterName.ReadOnly = True
        Me.txtMasterName.Size = New System.Drawing.Size(280, 49)
        Me.txtMasterName.TabIndex = 10
        Me.txtMasterName.TabStop = False
        Me.txtMasterName.Text = "999999999"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "内容"
        '
        'txtMasterKubunName
        '
        Me.txtMasterKubunName.Location = New System.Drawing.Point(168, 20)
        Me.txtMasterKubunName.Name = "txtMasterKubunName"
        Me.txtMasterKubunName.ReadOnly = True
        Me.txtMasterKubunName.Size = New System.Drawing.Size(196, 20)
        Me.txtMasterKubunName.TabIndex = 2
        Me.txtMasterKubunName.TabStop = False
        '
        'txtMasterSyubetu
        '
        Me.txtMasterSyubetu.Location = New System.Drawing.Point(84, 20)
        Me.txtMasterSyubetu.Name = "txtMasterSyubetu"
        Me.txtMasterSyubetu.ReadOnly = True
        Me.txtMasterSyubetu.Size = New System.Drawing.Size(80, 20)
        Me.txtMasterSyubetu.TabIndex = 1
        Me.txtMasterSyubetu.TabStop = False
        Me.txtMasterSyubetu.Text = "診療行為"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "マスター種別"
        '
        'btnSearchListAllClear
        '
        Me.btnSearchListAllClear.Location = New System.Drawing.Point(436, 240)
        Me.btnSearchListAllClear.Name = "btnSearchListAllClear"
        Me.btnSearchListAllClear.Size = New System.Drawing.Size(60, 24)
        Me.btnSearchListAllClear.TabIndex = 6
        Me.btnSearchListAllClear.TabStop = False
        Me.btnSearchListAllClear.Text = "全解除"
        Me.btnSearchListAllClear.UseVisualStyleBackColor = True
        '
        'btnSearchListAllSelect
        '
        Me.btnSearchListAllSelect.Location = New System.Drawing.Point(376, 240)
        Me.btnSearchListAllSelect.Name = "btnSearchListAllSelect"
        Me.btnSearchListAllSelect.Size = New System.Drawing.Size(60, 24)
        Me.btnSearchListAllSelect.TabIndex = 5
        Me.btnSearchListAllSelect.TabStop = False
        Me.btnSearchListAllSelect.Text = "全選択"
        Me.btnSearchListAllSelect.UseVisualStyleBackColor = True
        '
        'btnSearchListSelectAdd
        '
        Me.btnSearchListSelectAdd.Location = New System.Drawing.Point(496, 240)
        Me.btnSearchListSelectAdd.Name = "btnSearchListSelectAdd"
        Me.btnSearchListSelectAdd.Size = New System.Drawing.Size(120, 24)
        Me.btnSearchListSelectAdd.TabIndex = 7
        Me.btnSearchListSelectAdd.TabStop = False
        Me.btnSearchListSelectAdd.Text = "選択リストへ追加"
        Me.btnSearchListSelectAdd.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 248)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(60, 13)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "検索リスト"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 452)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(60, 13)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "選択リスト"
        '
        'lsvSelectList
        '
        Me.lsvSelectList.BackColor = System.Drawing.Color.White
        Me.lsvSelectList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16})
        Me.lsvSelectList.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvSelectList.FullRowSelect = True
        Me.lsvSelectList.GridLines = True
        Me.lsvSelectList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvSelectList.HideSelection = False
        Me.lsvSelectList.Location = New System.Drawing.Point(8, 468)
        Me.lsvSelectList.Name = "lsvSelectList"
        Me.lsvSelectList.Size = New System.Drawing.Size(608, 176)
        Me.lsvSelectList.SmallImageList = Me.ImageList1
        Me.lsvSelectList.TabIndex = 11
        Me.lsvSelectList.UseCompatibleStateImageBehavior = False
        Me.lsvSelectList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "種別"
        Me.ColumnHeader10.Width = 48
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.DisplayIndex = 4
        Me.ColumnHeader11.Text = "RecNo"
        Me.ColumnHeader11.Width = 0
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.DisplayIndex = 1
        Me.ColumnHeader12.Text = "コード"
        Me.ColumnHeader12.Width = 88
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.DisplayIndex = 2
        Me.ColumnHeader13.Text = "区分・ICD10"
        Me.ColumnHeader13.Width = 96
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.DisplayIndex = 3
        Me.ColumnHeader14.Text = "名称"
        Me.ColumnHeader14.Width = 272
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "点数・金額"
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader15.Width = 80
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "マスター年月"
        Me.ColumnHeader16.Width = 80
        '
        'btnSelectListSelectDel
        '
        Me.btnSelectListSelectDel.Location = New System.Drawing.Point(496, 444)
        Me.btnSelectListSelectDel.Name = "btnSelectListSelectDel"
        Me.btnSelectListSelectDel.Size = New System.Drawing.Size(120, 24)
        Me.btnSelectListSelectDel.TabIndex = 15
        Me.btnSelectListSelectDel.TabStop = False
        Me.btnSelectListSelectDel.Text = "選択リストから削除"
        Me.btnSelectListSelectDel.UseVisualStyleBackColor = True
        '
        'btnSelectListAllClear
        '
        Me.btnSelectListAllClear.Location = New System.Drawing.Point(436, 444)
        Me.btnSelectListAllClear.Name = "btnSelectListAllClear"
        Me.btnSelectListAllClear.Size = New System.Drawing.Size(60, 24)
        Me.btnSelectListAllClear.TabIndex = 14
        Me.btnSelectListAllClear.TabStop = False
        Me.btnSelectListAllClear.Text = "全解除"
        Me.btnSelectListAllClear.UseVisualStyleBackColor = True
        '
        'btnSelectListAllSelect
        '
        Me.btnSelectListAllSelect.Location = New System.Drawing.Point(376, 444)
        Me.btnSelectListAllSelect.Name = "btnSelectListAllSelect"
        Me.btnSelectListAllSelect.Size = New System.Drawing.Size(60, 24)
        Me.btnSelectListAllSelect.TabIndex = 13
        Me.btnSelectListAllSelect.TabStop = False
        Me.btnSelectListAllSelect.Text = "全選択"
        Me.btnSelectListAllSelect.UseVisualStyleBackColor = True
        '
        'SaveFileDialog
        '
        '
        'Form_MasterSearch
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1008, 701)
        Me.ControlBox = False
        Me.Controls.Add(Me.lsvSearchList)
        Me.Controls.Add(Me.btnSelectListSelectDel)
        Me.Controls.Add(Me.btnSelectListAllClear)
        Me.Controls.Add(Me.btnSelectListAllSelect)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.lsvSelectList)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.btnSearchListSelectAdd)
        Me.Controls.Add(Me.btnSearchListAllClear)
        Me.Controls.Add(Me.btnSearchListAllSelect)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_MasterSearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "マスター検索"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pnlTaskMonthlyNenGetu.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblHeader1 As System.Windows.Forms.Label
    Friend WithEvents lblHeader2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSearchMasterKubun As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSearchMasterCode As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSearchMasterName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSyubetuSelectClear As System.Windows.Forms.Button
    Friend WithEvents btnSyubetuSelectAll As System.Windows.Forms.Button
    Friend WithEvents chkB As System.Windows.Forms.CheckBox
    Friend WithEvents chkC As System.Windows.Forms.CheckBox
    Friend WithEvents chkT As System.Windows.Forms.CheckBox
    Friend WithEvents chkY As System.Windows.Forms.CheckBox
    Friend WithEvents chkS As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pnlTaskMonthlyNenGetu As System.Windows.Forms.Panel
    Friend WithEvents btnNextMonth As System.Windows.Forms.Button
    Friend WithEvents lblNenGetu As System.Windows.Forms.Label
    Friend WithEvents btnBackMonth As System.Windows.Forms.Button
    Friend WithEvents lsvSearchList As System.Windows.Forms.ListView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMasterTensu As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtMasterKubun As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtMasterNameKana As System.Windows.Forms.TextBox
    Friend WithEvents txtMasterCode As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtMasterName As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtMasterKubunName As System.Windows.Forms.TextBox
    Friend WithEvents txtMasterSyubetu As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lsvMasterDetails As System.Windows.Forms.ListView
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtSearchMasterTensu As System.Windows.Forms.TextBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents rdiSearchMasterTensuOver As System.Windows.Forms.RadioButton
    Friend WithEvents rdiSearchMasterTensuMatch As System.Windows.Forms.RadioButton
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents chkZ As System.Windows.Forms.CheckBox
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSearchListAllClear As System.Windows.Forms.Button
    Friend WithEvents btnSearchListAllSelect As System.Windows.Forms.Button
    Friend WithEvents btnSearchListSelectAdd As System.Windows.Forms.Button
    Friend WithEvents chkDPC As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lsvSelectList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSelectListSelectDel As System.Windows.Forms.Button
    Friend WithEvents btnSelectListAllClear As System.Windows.Forms.Button
    Friend WithEvents btnSelectListAllSelect As System.Windows.Forms.Button
    Friend WithEvents lblNoDPC As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnSelectListSave As System.Windows.Forms.Button
    Friend WithEvents pnlSelectListSave As System.Windows.Forms.Panel
    Friend WithEvents btnSelectOK As System.Windows.Forms.Button
    Friend WithEvents pnlSelectOK As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnSearchListSave As System.Windows.Forms.Button
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
End Class
