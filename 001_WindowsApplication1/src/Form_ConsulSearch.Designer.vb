<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_ConsulSearch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_ConsulSearch))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSearchRun = New System.Windows.Forms.Button
        Me.txtSearchStr = New System.Windows.Forms.TextBox
        Me.btnAllRelease = New System.Windows.Forms.Button
        Me.btnAllSelect = New System.Windows.Forms.Button
        Me.chkSearchCD = New System.Windows.Forms.CheckBox
        Me.chkSearchSB = New System.Windows.Forms.CheckBox
        Me.chkSearchBU = New System.Windows.Forms.CheckBox
        Me.chkSearchSY = New System.Windows.Forms.CheckBox
        Me.chkSearchCO = New System.Windows.Forms.CheckBox
        Me.chkSearchTO = New System.Windows.Forms.CheckBox
        Me.chkSearchIY = New System.Windows.Forms.CheckBox
        Me.chkSearchSI = New System.Windows.Forms.CheckBox
        Me.rdiNowSeikyu = New System.Windows.Forms.RadioButton
        Me.rdiAllSeikyu = New System.Windows.Forms.RadioButton
        Me.rdiDispRezept = New System.Windows.Forms.RadioButton
        Me.rdiDirectSearch = New System.Windows.Forms.RadioButton
        Me.rdiSelectSearch = New System.Windows.Forms.RadioButton
        Me.pnlList = New System.Windows.Forms.Panel
        Me.txtBikou = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.btnListUpdate = New System.Windows.Forms.Button
        Me.btnListDelete = New System.Windows.Forms.Button
        Me.btnListDown = New System.Windows.Forms.Button
        Me.btnListUp = New System.Windows.Forms.Button
        Me.btnListAdd = New System.Windows.Forms.Button
        Me.txtStr = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lsvList = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnSelectAll = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.pnlDirect = New System.Windows.Forms.Panel
        Me.lblDirectSearch = New System.Windows.Forms.Label
        Me.pnlSelect = New System.Windows.Forms.Panel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.lblSelectSearch = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlList.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.pnlDirect.SuspendLayout()
        Me.pnlSelect.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(784, 48)
        Me.Panel1.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(408, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "文字列リストで複数指定した場合は、いずれか一致するレセプトを抽出します。"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(480, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(297, 11)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "（ただし、大小文字、全半角、ひらがな・カタカナは判別されません。）"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(758, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "指定文字列を含むレセプトを検索し、該当項目を赤文字表示します。文字列はスペース" & _
            "区切りで複数指定でき、すべて含まれるものを抽出します。"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnSearchRun)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 550)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(784, 40)
        Me.Panel2.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(562, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "文字列リストの追加・更新・削除等の編集内容は、検索実行時に保存され、中止した場合は" & _
            "破棄されます。"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Location = New System.Drawing.Point(692, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(84, 32)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "検索中止"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnSearchRun
        '
        Me.btnSearchRun.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearchRun.Location = New System.Drawing.Point(604, 4)
        Me.btnSearchRun.Name = "btnSearchRun"
        Me.btnSearchRun.Size = New System.Drawing.Size(84, 32)
        Me.btnSearchRun.TabIndex = 2
        Me.btnSearchRun.Text = "検索実行"
        Me.btnSearchRun.UseVisualStyleBackColor = False
        '
        'txtSearchStr
        '
        Me.txtSearchStr.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtSearchStr.Location = New System.Drawing.Point(108, 3)
        Me.txtSearchStr.Multiline = True
        Me.txtSearchStr.Name = "txtSearchStr"
        Me.txtSearchStr.Size = New System.Drawing.Size(652, 20)
        Me.txtSearchStr.TabIndex = 1
        '
        'btnAllRelease
        '
        Me.btnAllRelease.BackColor = System.Drawing.SystemColors.Control
        Me.btnAllRelease.Location = New System.Drawing.Point(556, 24)
        Me.btnAllRelease.Name = "btnAllRelease"
        Me.btnAllRelease.Size = New System.Drawing.Size(60, 28)
        Me.btnAllRelease.TabIndex = 8
        Me.btnAllRelease.Text = "全解除"
        Me.btnAllRelease.UseVisualStyleBackColor = False
        '
        'btnAllSelect
        '
        Me.btnAllSelect.BackColor = System.Drawing.SystemColors.Control
        Me.btnAllSelect.Location = New System.Drawing.Point(494, 24)
        Me.btnAllSelect.Name = "btnAllSelect"
        Me.btnAllSelect.Size = New System.Drawing.Size(60, 28)
        Me.btnAllSelect.TabIndex = 7
        Me.btnAllSelect.Text = "全選択"
        Me.btnAllSelect.UseVisualStyleBackColor = False
        '
        'chkSearchCD
        '
        Me.chkSearchCD.AutoSize = True
        Me.chkSearchCD.Location = New System.Drawing.Point(284, 5)
        Me.chkSearchCD.Name = "chkSearchCD"
        Me.chkSearchCD.Size = New System.Drawing.Size(139, 17)
        Me.chkSearchCD.TabIndex = 3
        Me.chkSearchCD.Text = "CD：コーディングデータ"
        Me.chkSearchCD.UseVisualStyleBackColor = True
        '
        'chkSearchSB
        '
        Me.chkSearchSB.AutoSize = True
        Me.chkSearchSB.Location = New System.Drawing.Point(200, 5)
        Me.chkSearchSB.Name = "chkSearchSB"
        Me.chkSearchSB.Size = New System.Drawing.Size(75, 17)
        Me.chkSearchSB.TabIndex = 2
        Me.chkSearchSB.Text = "SB：傷病"
        Me.chkSearchSB.UseVisualStyleBackColor = True
        '
        'chkSearchBU
        '
        Me.chkSearchBU.AutoSize = True
        Me.chkSearchBU.Location = New System.Drawing.Point(76, 5)
        Me.chkSearchBU.Name = "chkSearchBU"
        Me.chkSearchBU.Size = New System.Drawing.Size(114, 17)
        Me.chkSearchBU.TabIndex = 1
        Me.chkSearchBU.Text = "BU：診断群分類"
        Me.chkSearchBU.UseVisualStyleBackColor = True
        '
        'chkSearchSY
        '
        Me.chkSearchSY.AutoSize = True
        Me.chkSearchSY.Location = New System.Drawing.Point(484, 5)
        Me.chkSearchSY.Name = "chkSearchSY"
        Me.chkSearchSY.Size = New System.Drawing.Size(96, 17)
        Me.chkSearchSY.TabIndex = 5
        Me.chkSearchSY.Text = "SY：傷 病 名"
        Me.chkSearchSY.UseVisualStyleBackColor = True
        '
        'chkSearchCO
        '
        Me.chkSearchCO.AutoSize = True
        Me.chkSearchCO.Location = New System.Drawing.Point(388, 5)
        Me.chkSearchCO.Name = "chkSearchCO"
        Me.chkSearchCO.Size = New System.Drawing.Size(88, 17)
        Me.chkSearchCO.TabIndex = 4
        Me.chkSearchCO.Text = "CO：コメント"
        Me.chkSearchCO.UseVisualStyleBackColor = True
        '
        'chkSearchTO
        '
        Me.chkSearchTO.AutoSize = True
        Me.chkSearchTO.Location = New System.Drawing.Point(276, 5)
        Me.chkSearchTO.Name = "chkSearchTO"
        Me.chkSearchTO.Size = New System.Drawing.Size(102, 17)
        Me.chkSearchTO.TabIndex = 3
        Me.chkSearchTO.Text = "TO：特定器材"
        Me.chkSearchTO.UseVisualStyleBackColor = True
        '
        'chkSearchIY
        '
        Me.chkSearchIY.AutoSize = True
        Me.chkSearchIY.Location = New System.Drawing.Point(176, 5)
        Me.chkSearchIY.Name = "chkSearchIY"
        Me.chkSearchIY.Size = New System.Drawing.Size(91, 17)
        Me.chkSearchIY.TabIndex = 2
        Me.chkSearchIY.Text = "IY：医 薬 品"
        Me.chkSearchIY.UseVisualStyleBackColor = True
        '
        'chkSearchSI
        '
        Me.chkSearchSI.AutoSize = True
        Me.chkSearchSI.Location = New System.Drawing.Point(71, 5)
        Me.chkSearchSI.Name = "chkSearchSI"
        Me.chkSearchSI.Size = New System.Drawing.Size(96, 17)
        Me.chkSearchSI.TabIndex = 1
        Me.chkSearchSI.Text = "SI：診療行為"
        Me.chkSearchSI.UseVisualStyleBackColor = True
        '
        'rdiNowSeikyu
        '
        Me.rdiNowSeikyu.AutoSize = True
        Me.rdiNowSeikyu.Location = New System.Drawing.Point(184, 5)
        Me.rdiNowSeikyu.Name = "rdiNowSeikyu"
        Me.rdiNowSeikyu.Size = New System.Drawing.Size(117, 17)
        Me.rdiNowSeikyu.TabIndex = 2
        Me.rdiNowSeikyu.TabStop = True
        Me.rdiNowSeikyu.Text = "今回請求レセプト"
        Me.rdiNowSeikyu.UseVisualStyleBackColor = True
        '
        'rdiAllSeikyu
        '
        Me.rdiAllSeikyu.AutoSize = True
        Me.rdiAllSeikyu.Location = New System.Drawing.Point(312, 5)
        Me.rdiAllSeikyu.Name = "rdiAllSeikyu"
        Me.rdiAllSeikyu.Size = New System.Drawing.Size(128, 17)
        Me.rdiAllSeikyu.TabIndex = 3
        Me.rdiAllSeikyu.TabStop = True
        Me.rdiAllSeikyu.Text = "全読み込みレセプト"
        Me.rdiAllSeikyu.UseVisualStyleBackColor = True
        '
        'rdiDispRezept
        '
        Me.rdiDispRezept.AutoSize = True
        Me.rdiDispRezept.Location = New System.Drawing.Point(72, 5)
        Me.rdiDispRezept.Name = "rdiDispRezept"
        Me.rdiDispRezept.Size = New System.Drawing.Size(104, 17)
        Me.rdiDispRezept.TabIndex = 1
        Me.rdiDispRezept.TabStop = True
        Me.rdiDispRezept.Text = "表示中レセプト"
        Me.rdiDispRezept.UseVisualStyleBackColor = True
        '
        'rdiDirectSearch
        '
        Me.rdiDirectSearch.AutoSize = True
        Me.rdiDirectSearch.Location = New System.Drawing.Point(71, 5)
        Me.rdiDirectSearch.Name = "rdiDirectSearch"
        Me.rdiDirectSearch.Size = New System.Drawing.Size(116, 17)
        Me.rdiDirectSearch.TabIndex = 0
        Me.rdiDirectSearch.TabStop = True
        Me.rdiDirectSearch.Text = "文字列直接指定"
        Me.rdiDirectSearch.UseVisualStyleBackColor = True
        '
        'rdiSelectSearch
        '
        Me.rdiSelectSearch.AutoSize = True
        Me.rdiSelectSearch.Location = New System.Drawing.Point(195, 5)
        Me.rdiSelectSearch.Name = "rdiSelectSearch"
        Me.rdiSelectSearch.Size = New System.Drawing.Size(137, 17)
        Me.rdiSelectSearch.TabIndex = 0
        Me.rdiSelectSearch.TabStop = True
        Me.rdiSelectSearch.Text = "文字列リストから選択"
        Me.rdiSelectSearch.UseVisualStyleBackColor = True
        '
        'pnlList
        '
        Me.pnlList.Controls.Add(Me.txtBikou)
        Me.pnlList.Controls.Add(Me.Label11)
        Me.pnlList.Controls.Add(Me.btnListUpdate)
        Me.pnlList.Controls.Add(Me.btnListDelete)
        Me.pnlList.Controls.Add(Me.btnListDown)
        Me.pnlList.Controls.Add(Me.btnListUp)
        Me.pnlList.Controls.Add(Me.btnListAdd)
        Me.pnlList.Controls.Add(Me.txtStr)
        Me.pnlList.Controls.Add(Me.Label3)
        Me.pnlList.Controls.Add(Me.lsvList)
        Me.pnlList.Location = New System.Drawing.Point(0, 28)
        Me.pnlList.Name = "pnlList"
        Me.pnlList.Size = New System.Drawing.Size(764, 290)
        Me.pnlList.TabIndex = 1
        '
        'txtBikou
        '
        Me.txtBikou.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtBikou.Location = New System.Drawing.Point(52, 265)
        Me.txtBikou.Name = "txtBikou"
        Me.txtBikou.Size = New System.Drawing.Size(504, 20)
        Me.txtBikou.TabIndex = 4
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(4, 269)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 13)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "備考"
        '
        'btnListUpdate
        '
        Me.btnListUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnListUpdate.Location = New System.Drawing.Point(612, 242)
        Me.btnListUpdate.Name = "btnListUpdate"
        Me.btnListUpdate.Size = New System.Drawing.Size(48, 24)
        Me.btnListUpdate.TabIndex = 6
        Me.btnListUpdate.Text = "更新"
        Me.btnListUpdate.UseVisualStyleBackColor = False
        '
        'btnListDelete
        '
        Me.btnListDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnListDelete.Location = New System.Drawing.Point(664, 242)
        Me.btnListDelete.Name = "btnListDelete"
        Me.btnListDelete.Size = New System.Drawing.Size(48, 24)
        Me.btnListDelete.TabIndex = 7
        Me.btnListDelete.Text = "削除"
        Me.btnListDelete.UseVisualStyleBackColor = False
        '
        'btnListDown
        '
        Me.btnListDown.BackColor = System.Drawing.SystemColors.Control
        Me.btnListDown.Location = New System.Drawing.Point(740, 242)
        Me.btnListDown.Name = "btnListDown"
        Me.btnListDown.Size = New System.Drawing.Size(24, 24)
        Me.btnListDown.TabIndex = 9
        Me.btnListDown.Text = "↓"
        Me.btnListDown.UseVisualStyleBackColor = False
        '
        'btnListUp
        '
        Me.btnListUp.BackColor = System.Drawing.SystemColors.Control
        Me.btnListUp.Location = New System.Drawing.Point(716, 242)
        Me.btnListUp.Name = "btnListUp"
        Me.btnListUp.Size = New System.Drawing.Size(24, 24)
        Me.btnListUp.TabIndex = 8
        Me.btnListUp.Text = "↑"
        Me.btnListUp.UseVisualStyleBackColor = False
        '
        'btnListAdd
        '
        Me.btnListAdd.BackColor = System.Drawing.SystemColors.Control
        Me.btnListAdd.Location = New System.Drawing.Point(560, 242)
        Me.btnListAdd.Name = "btnListAdd"
        Me.btnListAdd.Size = New System.Drawing.Size(48, 24)
        Me.btnListAdd.TabIndex = 5
        Me.btnListAdd.Text = "追加"
        Me.btnListAdd.UseVisualStyleBackColor = False
        '
        'txtStr
        '
        Me.txtStr.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtStr.Location = New System.Drawing.Point(52, 244)
        Me.txtStr.Name = "txtStr"
        Me.txtStr.Size = New System.Drawing.Size(504, 20)
        Me.txtStr.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 248)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "文字列"
        '
        'lsvList
        '
        Me.lsvList.BackColor = System.Drawing.Color.White
        Me.lsvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lsvList.Dock = System.Windows.Forms.DockStyle.Top
        Me.lsvList.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvList.FullRowSelect = True
        Me.lsvList.GridLines = True
        Me.lsvList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvList.HideSelection = False
        Me.lsvList.Location = New System.Drawing.Point(0, 0)
        Me.lsvList.Name = "lsvList"
        Me.lsvList.Size = New System.Drawing.Size(764, 240)
        Me.lsvList.TabIndex = 0
        Me.lsvList.UseCompatibleStateImageBehavior = False
        Me.lsvList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "文字列"
        Me.ColumnHeader1.Width = 524
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "備考"
        Me.ColumnHeader2.Width = 220
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(456, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(303, 11)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "文字列リスト選択で複数指定した場合、いずれか一致で抽出します。"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSelectAll
        '
        Me.btnSelectAll.BackColor = System.Drawing.SystemColors.Control
        Me.btnSelectAll.Location = New System.Drawing.Point(136, 2)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(60, 24)
        Me.btnSelectAll.TabIndex = 1
        Me.btnSelectAll.Text = "全選択"
        Me.btnSelectAll.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.rdiDispRezept)
        Me.Panel3.Controls.Add(Me.rdiNowSeikyu)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.rdiAllSeikyu)
        Me.Panel3.Location = New System.Drawing.Point(8, 57)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(448, 28)
        Me.Panel3.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Silver
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 26)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "検索対象"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.btnAllRelease)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.btnAllSelect)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.chkSearchSI)
        Me.Panel4.Controls.Add(Me.chkSearchIY)
        Me.Panel4.Controls.Add(Me.chkSearchSY)
        Me.Panel4.Controls.Add(Me.chkSearchTO)
        Me.Panel4.Controls.Add(Me.chkSearchCO)
        Me.Panel4.Location = New System.Drawing.Point(8, 93)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(624, 55)
        Me.Panel4.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Silver
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 53)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "検索種別"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.chkSearchCD)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.chkSearchSB)
        Me.Panel5.Controls.Add(Me.chkSearchBU)
        Me.Panel5.Location = New System.Drawing.Point(59, 26)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(429, 28)
        Me.Panel5.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.LightGray
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(68, 26)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = " ＤＰＣ関連"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlDirect
        '
        Me.pnlDirect.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlDirect.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDirect.Controls.Add(Me.lblDirectSearch)
        Me.pnlDirect.Controls.Add(Me.txtSearchStr)
        Me.pnlDirect.Location = New System.Drawing.Point(8, 183)
        Me.pnlDirect.Name = "pnlDirect"
        Me.pnlDirect.Size = New System.Drawing.Size(768, 28)
        Me.pnlDirect.TabIndex = 3
        '
        'lblDirectSearch
        '
        Me.lblDirectSearch.BackColor = System.Drawing.Color.Silver
        Me.lblDirectSearch.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDirectSearch.Location = New System.Drawing.Point(0, 0)
        Me.lblDirectSearch.Name = "lblDirectSearch"
        Me.lblDirectSearch.Size = New System.Drawing.Size(104, 26)
        Me.lblDirectSearch.TabIndex = 2
        Me.lblDirectSearch.Text = "文字列直接指定"
        Me.lblDirectSearch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlSelect
        '
        Me.pnlSelect.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlSelect.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSelect.Controls.Add(Me.Panel9)
        Me.pnlSelect.Controls.Add(Me.pnlList)
        Me.pnlSelect.Location = New System.Drawing.Point(8, 220)
        Me.pnlSelect.Name = "pnlSelect"
        Me.pnlSelect.Size = New System.Drawing.Size(768, 320)
        Me.pnlSelect.TabIndex = 4
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.SystemColors.Control
        Me.Panel9.Controls.Add(Me.lblSelectSearch)
        Me.Panel9.Controls.Add(Me.btnSelectAll)
        Me.Panel9.Controls.Add(Me.Label5)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(766, 26)
        Me.Panel9.TabIndex = 0
        '
        'lblSelectSearch
        '
        Me.lblSelectSearch.BackColor = System.Drawing.Color.Silver
        Me.lblSelectSearch.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSelectSearch.Location = New System.Drawing.Point(0, 0)
        Me.lblSelectSearch.Name = "lblSelectSearch"
        Me.lblSelectSearch.Size = New System.Drawing.Size(128, 26)
        Me.lblSelectSearch.TabIndex = 3
        Me.lblSelectSearch.Text = "文字列リストから選択"
        Me.lblSelectSearch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.rdiSelectSearch)
        Me.Panel7.Controls.Add(Me.rdiDirectSearch)
        Me.Panel7.Controls.Add(Me.Label12)
        Me.Panel7.Location = New System.Drawing.Point(8, 156)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(343, 28)
        Me.Panel7.TabIndex = 6
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Silver
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 26)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "条件指定"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form_ConsulSearch
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(784, 590)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.pnlSelect)
        Me.Controls.Add(Me.pnlDirect)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_ConsulSearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "診療等文字列検索"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pnlList.ResumeLayout(False)
        Me.pnlList.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.pnlDirect.ResumeLayout(False)
        Me.pnlDirect.PerformLayout()
        Me.pnlSelect.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnSearchRun As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSearchStr As System.Windows.Forms.TextBox
    Friend WithEvents chkSearchSI As System.Windows.Forms.CheckBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents chkSearchSY As System.Windows.Forms.CheckBox
    Friend WithEvents chkSearchCO As System.Windows.Forms.CheckBox
    Friend WithEvents chkSearchTO As System.Windows.Forms.CheckBox
    Friend WithEvents chkSearchIY As System.Windows.Forms.CheckBox
    Friend WithEvents chkSearchCD As System.Windows.Forms.CheckBox
    Friend WithEvents chkSearchSB As System.Windows.Forms.CheckBox
    Friend WithEvents chkSearchBU As System.Windows.Forms.CheckBox
    Friend WithEvents btnAllRelease As System.Windows.Forms.Button
    Friend WithEvents btnAllSelect As System.Windows.Forms.Button
    Friend WithEvents rdiNowSeikyu As System.Windows.Forms.RadioButton
    Friend WithEvents rdiAllSeikyu As System.Windows.Forms.RadioButton
    Friend WithEvents rdiDispRezept As System.Windows.Forms.RadioButton
    Friend WithEvents rdiDirectSearch As System.Windows.Forms.RadioButton
    Friend WithEvents rdiSelectSearch As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pnlList As System.Windows.Forms.Panel
    Friend WithEvents btnListUpdate As System.Windows.Forms.Button
    Friend WithEvents btnListDelete As System.Windows.Forms.Button
    Friend WithEvents btnListDown As System.Windows.Forms.Button
    Friend WithEvents btnListUp As System.Windows.Forms.Button
    Friend WithEvents btnListAdd As System.Windows.Forms.Button
    Friend WithEvents txtStr As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lsvList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnSelectAll As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtBikou As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents pnlDirect As System.Windows.Forms.Panel
    Friend WithEvents pnlSelect As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents lblDirectSearch As System.Windows.Forms.Label
    Friend WithEvents lblSelectSearch As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
End Class
