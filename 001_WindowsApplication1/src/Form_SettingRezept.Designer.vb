<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_SettingRezept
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SettingRezept))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.btnOtherFileAutoCreate = New System.Windows.Forms.Button
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblRezeptSyubetuTips = New System.Windows.Forms.Label
        Me.rdiSeikyu = New System.Windows.Forms.RadioButton
        Me.rdiTenken = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblRezeptImportStatus = New System.Windows.Forms.Label
        Me.btnRezeptFileSelect = New System.Windows.Forms.Button
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.lsvNengetuList = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lblRezeptListTitle = New System.Windows.Forms.Label
        Me.lsvRezeptList = New System.Windows.Forms.ListView
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.btnRezeptListUp = New System.Windows.Forms.Button
        Me.btnRezeptListDown = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.btnRezeptDelete = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.btnRezeptRename = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.lblOtherFileCreateStatus = New System.Windows.Forms.Label
        Me.btnOtherFileCreate = New System.Windows.Forms.Button
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.btnRezeptMatchTime = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.lblCSName = New System.Windows.Forms.Label
        Me.btnRezeptCSDSelect = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.rdiReadTenken_Jyuran_Tenken = New System.Windows.Forms.RadioButton
        Me.rdiReadTenken_Jyuran_Seikyu = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.rdiReadOther_Jyuran_Tenken = New System.Windows.Forms.RadioButton
        Me.rdiReadOther_Jyuran_Seikyu = New System.Windows.Forms.RadioButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.rdiReadOther_Seikyu_Tenken = New System.Windows.Forms.RadioButton
        Me.rdiReadOther_Seikyu_Seikyu = New System.Windows.Forms.RadioButton
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtReadOther_Name = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.Panel13)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1008, 60)
        Me.Panel1.TabIndex = 0
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.SystemColors.Info
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel13.Controls.Add(Me.btnOtherFileAutoCreate)
        Me.Panel13.Controls.Add(Me.Label38)
        Me.Panel13.Controls.Add(Me.Label36)
        Me.Panel13.Location = New System.Drawing.Point(516, 4)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(488, 52)
        Me.Panel13.TabIndex = 2
        '
        'btnOtherFileAutoCreate
        '
        Me.btnOtherFileAutoCreate.BackColor = System.Drawing.SystemColors.Control
        Me.btnOtherFileAutoCreate.Location = New System.Drawing.Point(336, 6)
        Me.btnOtherFileAutoCreate.Name = "btnOtherFileAutoCreate"
        Me.btnOtherFileAutoCreate.Size = New System.Drawing.Size(144, 40)
        Me.btnOtherFileAutoCreate.TabIndex = 2
        Me.btnOtherFileAutoCreate.TabStop = False
        Me.btnOtherFileAutoCreate.Text = "レセプト付加情報" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "一括作成（転送）"
        Me.ToolTip1.SetToolTip(Me.btnOtherFileAutoCreate, "【レセプト付加情報一括再作成】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E-Rezept3のバージョンアップや基本マスターフ" & _
                "ァイル更新等により、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "付加情報の再作成が必要になった場合に実行。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（ただし、点検状況は再作成しません。）")
        Me.btnOtherFileAutoCreate.UseVisualStyleBackColor = False
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.Location = New System.Drawing.Point(8, 22)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(328, 28)
        Me.Label38.TabIndex = 1
        Me.Label38.Text = "レセプトファイルリストの請求年月で選択した請求年月以後の、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "有効なレセプトファイルの付加情報を作" & _
            "成します。"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.Location = New System.Drawing.Point(4, 6)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(205, 13)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "【 レセプト付加情報一括再作成 】"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(494, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "診療年月ごとに点検用レセプトファイル・請求用レセプトファイルを設定することができます。"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(400, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "レセプトファイルを取り込み、E-Rezept 3 で利用できるように設定します。"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.Label30)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.btnClose)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 653)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1008, 48)
        Me.Panel2.TabIndex = 53
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(12, 28)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(747, 13)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "※ E-Rezept 3 を使用するための付加情報ファイルを作成する際に、複数ユーザーで利用する共通フォルダーに各ファイルをコピーします。"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label3.Location = New System.Drawing.Point(12, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(728, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "※ メッセージ機能が利用できる場合は、Step.5の処理開始時と処理終了時に、全ユーザーに自動でメッセージを送ります。"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Location = New System.Drawing.Point(912, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(88, 32)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "閉じる"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog1"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Moccasin
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(460, 18)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Step.1　取り込むレセプトまたは操作するレセプトの種別を選択してください。"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lblRezeptSyubetuTips)
        Me.Panel3.Controls.Add(Me.rdiSeikyu)
        Me.Panel3.Controls.Add(Me.rdiTenken)
        Me.Panel3.Location = New System.Drawing.Point(12, 92)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(500, 48)
        Me.Panel3.TabIndex = 2
        '
        'lblRezeptSyubetuTips
        '
        Me.lblRezeptSyubetuTips.AutoSize = True
        Me.lblRezeptSyubetuTips.Location = New System.Drawing.Point(8, 28)
        Me.lblRezeptSyubetuTips.Name = "lblRezeptSyubetuTips"
        Me.lblRezeptSyubetuTips.Size = New System.Drawing.Size(483, 13)
        Me.lblRezeptSyubetuTips.TabIndex = 2
        Me.lblRezeptSyubetuTips.Text = "レセプト""請求後の点検用レセプトファイル""を使用して、縦覧点検や集計に役立てます。 "
        '
        'rdiSeikyu
        '
        Me.rdiSeikyu.AutoSize = True
        Me.rdiSeikyu.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdiSeikyu.Location = New System.Drawing.Point(200, 4)
        Me.rdiSeikyu.Name = "rdiSeikyu"
        Me.rdiSeikyu.Size = New System.Drawing.Size(180, 19)
        Me.rdiSeikyu.TabIndex = 1
        Me.rdiSeikyu.TabStop = True
        Me.rdiSeikyu.Text = "請求用レセプトファイル"
        Me.rdiSeikyu.UseVisualStyleBackColor = True
        '
        'rdiTenken
        '
        Me.rdiTenken.AutoSize = True
        Me.rdiTenken.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdiTenken.Location = New System.Drawing.Point(8, 4)
        Me.rdiTenken.Name = "rdiTenken"
        Me.rdiTenken.Size = New System.Drawing.Size(180, 19)
        Me.rdiTenken.TabIndex = 0
        Me.rdiTenken.TabStop = True
        Me.rdiTenken.Text = "点検用レセプトファイル"
        Me.rdiTenken.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Moccasin
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 156)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(476, 18)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Step.2　レセプトファイルを 「選択」 又は 「ドラッグ＆ドロップ」で取り込みます。"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRezeptImportStatus
        '
        Me.lblRezeptImportStatus.AutoSize = True
        Me.lblRezeptImportStatus.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRezeptImportStatus.Location = New System.Drawing.Point(236, 196)
        Me.lblRezeptImportStatus.Name = "lblRezeptImportStatus"
        Me.lblRezeptImportStatus.Size = New System.Drawing.Size(189, 13)
        Me.lblRezeptImportStatus.TabIndex = 6
        Me.lblRezeptImportStatus.Text = "レセプトファイルを取り込み中..."
        '
        'btnRezeptFileSelect
        '
        Me.btnRezeptFileSelect.BackColor = System.Drawing.SystemColors.Control
        Me.btnRezeptFileSelect.Location = New System.Drawing.Point(12, 180)
        Me.btnRezeptFileSelect.Name = "btnRezeptFileSelect"
        Me.btnRezeptFileSelect.Size = New System.Drawing.Size(216, 32)
        Me.btnRezeptFileSelect.TabIndex = 5
        Me.btnRezeptFileSelect.Text = "レセプトファイルを選択して取り込み"
        Me.ToolTip1.SetToolTip(Me.btnRezeptFileSelect, "一度に複数のレセプトファイルを指定して取り込むことができます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "複数指定した場合は、取り込みに時間" & _
                "がかかる場合があります。")
        Me.btnRezeptFileSelect.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Location = New System.Drawing.Point(8, 144)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(512, 4)
        Me.Panel4.TabIndex = 3
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Location = New System.Drawing.Point(8, 220)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(992, 4)
        Me.Panel5.TabIndex = 11
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Location = New System.Drawing.Point(-2, -2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(992, 4)
        Me.Panel6.TabIndex = 0
        '
        'lsvNengetuList
        '
        Me.lsvNengetuList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lsvNengetuList.FullRowSelect = True
        Me.lsvNengetuList.GridLines = True
        Me.lsvNengetuList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvNengetuList.HideSelection = False
        Me.lsvNengetuList.Location = New System.Drawing.Point(8, 248)
        Me.lsvNengetuList.MultiSelect = False
        Me.lsvNengetuList.Name = "lsvNengetuList"
        Me.lsvNengetuList.Size = New System.Drawing.Size(86, 248)
        Me.lsvNengetuList.Sorting = System.Windows.Forms.SortOrder.Descending
        Me.lsvNengetuList.TabIndex = 18
        Me.lsvNengetuList.UseCompatibleStateImageBehavior = False
        Me.lsvNengetuList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "請求年月"
        Me.ColumnHeader1.Width = 64
        '
        'lblRezeptListTitle
        '
        Me.lblRezeptListTitle.AutoSize = True
        Me.lblRezeptListTitle.Location = New System.Drawing.Point(8, 232)
        Me.lblRezeptListTitle.Name = "lblRezeptListTitle"
        Me.lblRezeptListTitle.Size = New System.Drawing.Size(164, 13)
        Me.lblRezeptListTitle.TabIndex = 17
        Me.lblRezeptListTitle.Text = "点検用 レセプトファイルリスト"
        '
        'lsvRezeptList
        '
        Me.lsvRezeptList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader2, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader9, Me.ColumnHeader8})
        Me.lsvRezeptList.FullRowSelect = True
        Me.lsvRezeptList.GridLines = True
        Me.lsvRezeptList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvRezeptList.HideSelection = False
        Me.lsvRezeptList.Location = New System.Drawing.Point(96, 248)
        Me.lsvRezeptList.Name = "lsvRezeptList"
        Me.lsvRezeptList.Size = New System.Drawing.Size(620, 248)
        Me.lsvRezeptList.TabIndex = 19
        Me.lsvRezeptList.UseCompatibleStateImageBehavior = False
        Me.lsvRezeptList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "ファイル名"
        Me.ColumnHeader5.Width = 230
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "社国"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 44
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "種別"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 48
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "順"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 32
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "取込年月日"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 82
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "時刻"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 48
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "ﾌｧｲﾙｻｲｽﾞ"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader9.Width = 70
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "付加"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader8.Width = 44
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Moccasin
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(724, 360)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(272, 18)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "Step.4　レセプトファイル読み込み順を変更。"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(724, 384)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(183, 13)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = "左のリストからファイルを選択し、"
        '
        'btnRezeptListUp
        '
        Me.btnRezeptListUp.BackColor = System.Drawing.SystemColors.Control
        Me.btnRezeptListUp.Location = New System.Drawing.Point(724, 402)
        Me.btnRezeptListUp.Name = "btnRezeptListUp"
        Me.btnRezeptListUp.Size = New System.Drawing.Size(32, 32)
        Me.btnRezeptListUp.TabIndex = 28
        Me.btnRezeptListUp.Text = "↑"
        Me.btnRezeptListUp.UseVisualStyleBackColor = False
        '
        'btnRezeptListDown
        '
        Me.btnRezeptListDown.BackColor = System.Drawing.SystemColors.Control
        Me.btnRezeptListDown.Location = New System.Drawing.Point(756, 402)
        Me.btnRezeptListDown.Name = "btnRezeptListDown"
        Me.btnRezeptListDown.Size = New System.Drawing.Size(32, 32)
        Me.btnRezeptListDown.TabIndex = 29
        Me.btnRezeptListDown.Text = "↓"
        Me.btnRezeptListDown.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(792, 416)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(196, 13)
        Me.Label12.TabIndex = 30
        Me.Label12.Text = "ボタンで読み込み順を変更します。"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(16, 540)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(305, 13)
        Me.Label13.TabIndex = 37
        Me.Label13.Text = "上のレセプトファイルリストで削除するレセプトを選択し、"
        '
        'btnRezeptDelete
        '
        Me.btnRezeptDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnRezeptDelete.Location = New System.Drawing.Point(324, 528)
        Me.btnRezeptDelete.Name = "btnRezeptDelete"
        Me.btnRezeptDelete.Size = New System.Drawing.Size(56, 32)
        Me.btnRezeptDelete.TabIndex = 38
        Me.btnRezeptDelete.TabStop = False
        Me.btnRezeptDelete.Text = "削除"
        Me.btnRezeptDelete.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(384, 540)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 13)
        Me.Label14.TabIndex = 39
        Me.Label14.Text = "します。"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel7.Location = New System.Drawing.Point(8, 504)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(992, 4)
        Me.Panel7.TabIndex = 35
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Location = New System.Drawing.Point(724, 348)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(276, 4)
        Me.Panel8.TabIndex = 25
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Moccasin
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(488, 516)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(432, 18)
        Me.Label20.TabIndex = 42
        Me.Label20.Text = "Step.5　E-Rezept 3 を使用するための付加情報ファイルを作成します。"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(492, 544)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(492, 16)
        Me.Label21.TabIndex = 43
        Me.Label21.Text = "必要に応じて、レセプト情報（inf）・診療内容（con）・点検状況（sta）ファイルを作成します。"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(952, 448)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(50, 13)
        Me.Label15.TabIndex = 33
        Me.Label15.Text = "します。"
        '
        'btnRezeptRename
        '
        Me.btnRezeptRename.BackColor = System.Drawing.SystemColors.Control
        Me.btnRezeptRename.Location = New System.Drawing.Point(892, 436)
        Me.btnRezeptRename.Name = "btnRezeptRename"
        Me.btnRezeptRename.Size = New System.Drawing.Size(56, 32)
        Me.btnRezeptRename.TabIndex = 32
        Me.btnRezeptRename.Text = "変更"
        Me.btnRezeptRename.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(780, 448)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(112, 13)
        Me.Label22.TabIndex = 31
        Me.Label22.Text = "順番が決まったら、"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(728, 474)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(268, 24)
        Me.Label23.TabIndex = 34
        Me.Label23.Text = "※ 必要時のみ。（削除等により読み込み順が飛んだ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　場合も行ってください。）"
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Location = New System.Drawing.Point(476, 506)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(4, 92)
        Me.Panel9.TabIndex = 41
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.PowderBlue
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(12, 516)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(192, 18)
        Me.Label25.TabIndex = 36
        Me.Label25.Text = "【 レセプトファイルを削除する 】"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(16, 564)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(456, 28)
        Me.Label24.TabIndex = 40
        Me.Label24.Text = "※ Step.5 で作成した付加情報ファイル及び他のレセプト点検システムのファイルもすべて" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　 同時に削除され" & _
            "ます。点検用のレセプトファイルはBackupフォルダに移動します。"
        '
        'lblOtherFileCreateStatus
        '
        Me.lblOtherFileCreateStatus.AutoSize = True
        Me.lblOtherFileCreateStatus.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOtherFileCreateStatus.Location = New System.Drawing.Point(752, 632)
        Me.lblOtherFileCreateStatus.Name = "lblOtherFileCreateStatus"
        Me.lblOtherFileCreateStatus.Size = New System.Drawing.Size(189, 13)
        Me.lblOtherFileCreateStatus.TabIndex = 46
        Me.lblOtherFileCreateStatus.Text = "レセプトファイルを取り込み中..."
        '
        'btnOtherFileCreate
        '
        Me.btnOtherFileCreate.BackColor = System.Drawing.SystemColors.Control
        Me.btnOtherFileCreate.Location = New System.Drawing.Point(748, 584)
        Me.btnOtherFileCreate.Name = "btnOtherFileCreate"
        Me.btnOtherFileCreate.Size = New System.Drawing.Size(252, 40)
        Me.btnOtherFileCreate.TabIndex = 45
        Me.btnOtherFileCreate.Text = "レセプト付加情報ファイルを作成（転送）する"
        Me.ToolTip1.SetToolTip(Me.btnOtherFileCreate, "レセプト付加情報ファイルの作成には時間がかかります。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "複数ユーザーで使用する場合は、付加情報ファイル作成後にネットワークのフォルダーに転送します。")
        Me.btnOtherFileCreate.UseVisualStyleBackColor = False
        '
        'Label27
        '
        Me.Label27.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label27.Location = New System.Drawing.Point(492, 564)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(512, 16)
        Me.Label27.TabIndex = 44
        Me.Label27.Text = "有料機能制限を解除している場合は、前回の点検状況を今回作成したファイルに移行します。"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(728, 328)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(89, 12)
        Me.Label19.TabIndex = 22
        Me.Label19.Text = "※ 必要時のみ。"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(948, 324)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(50, 13)
        Me.Label18.TabIndex = 24
        Me.Label18.Text = "します。"
        '
        'btnRezeptMatchTime
        '
        Me.btnRezeptMatchTime.BackColor = System.Drawing.SystemColors.Control
        Me.btnRezeptMatchTime.Location = New System.Drawing.Point(868, 312)
        Me.btnRezeptMatchTime.Name = "btnRezeptMatchTime"
        Me.btnRezeptMatchTime.Size = New System.Drawing.Size(76, 32)
        Me.btnRezeptMatchTime.TabIndex = 23
        Me.btnRezeptMatchTime.Text = "日時修正"
        Me.btnRezeptMatchTime.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(724, 256)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(276, 68)
        Me.Label17.TabIndex = 21
        Me.Label17.Text = "点検用レセプトファイルは、取込日時が同一の最新ファイルを今回点検分として扱いま" & _
            "す。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "取込日時にズレが生じた場合は、左のリストから今回分点検分をすべて選択し、"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Moccasin
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(724, 232)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(272, 18)
        Me.Label16.TabIndex = 20
        Me.Label16.Text = "Step.3　点検用は日時を揃えてグループ化。"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel10.Location = New System.Drawing.Point(8, 596)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(732, 4)
        Me.Panel10.TabIndex = 47
        '
        'lblCSName
        '
        Me.lblCSName.BackColor = System.Drawing.Color.PowderBlue
        Me.lblCSName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCSName.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCSName.Location = New System.Drawing.Point(12, 608)
        Me.lblCSName.Name = "lblCSName"
        Me.lblCSName.Size = New System.Drawing.Size(304, 18)
        Me.lblCSName.TabIndex = 48
        Me.lblCSName.Text = "【 他のレセプト点検システムファイルの取り込み 】"
        Me.lblCSName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRezeptCSDSelect
        '
        Me.btnRezeptCSDSelect.BackColor = System.Drawing.SystemColors.Control
        Me.btnRezeptCSDSelect.Location = New System.Drawing.Point(648, 608)
        Me.btnRezeptCSDSelect.Name = "btnRezeptCSDSelect"
        Me.btnRezeptCSDSelect.Size = New System.Drawing.Size(80, 40)
        Me.btnRezeptCSDSelect.TabIndex = 51
        Me.btnRezeptCSDSelect.TabStop = False
        Me.btnRezeptCSDSelect.Text = "取り込み"
        Me.ToolTip1.SetToolTip(Me.btnRezeptCSDSelect, "一度に複数のファイルを指定することができます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "取り込みには時間がかかる場合があります。")
        Me.btnRezeptCSDSelect.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 632)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(624, 12)
        Me.Label9.TabIndex = 50
        Me.Label9.Text = "点検用レセプトファイルリストを選択し、右のボタンをクリックします。（CSV形式のみ" & _
            "可能。必要に応じて変換必要）"
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel11.Location = New System.Drawing.Point(736, 598)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(4, 56)
        Me.Panel11.TabIndex = 52
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(316, 612)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(329, 12)
        Me.Label7.TabIndex = 49
        Me.Label7.Text = "※ 先に設定メニューの共通設定で必要項目を指定してください。"
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel12.Location = New System.Drawing.Point(516, 56)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(4, 168)
        Me.Panel12.TabIndex = 7
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Pink
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label26.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(528, 68)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(180, 18)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "【 レセプトの読み込み対象 】"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Goldenrod
        Me.Label28.Location = New System.Drawing.Point(528, 92)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(184, 32)
        Me.Label28.TabIndex = 10
        Me.Label28.Text = "「点検用」選択時に読み込む" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """縦覧点検分""レセプトファイル"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel14.Controls.Add(Me.rdiReadTenken_Jyuran_Tenken)
        Me.Panel14.Controls.Add(Me.rdiReadTenken_Jyuran_Seikyu)
        Me.Panel14.Controls.Add(Me.Label5)
        Me.Panel14.Location = New System.Drawing.Point(712, 92)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(288, 32)
        Me.Panel14.TabIndex = 12
        '
        'rdiReadTenken_Jyuran_Tenken
        '
        Me.rdiReadTenken_Jyuran_Tenken.AutoSize = True
        Me.rdiReadTenken_Jyuran_Tenken.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdiReadTenken_Jyuran_Tenken.Location = New System.Drawing.Point(76, 9)
        Me.rdiReadTenken_Jyuran_Tenken.Name = "rdiReadTenken_Jyuran_Tenken"
        Me.rdiReadTenken_Jyuran_Tenken.Size = New System.Drawing.Size(99, 16)
        Me.rdiReadTenken_Jyuran_Tenken.TabIndex = 1
        Me.rdiReadTenken_Jyuran_Tenken.TabStop = True
        Me.rdiReadTenken_Jyuran_Tenken.Text = "点検用レセプト"
        Me.rdiReadTenken_Jyuran_Tenken.UseVisualStyleBackColor = True
        '
        'rdiReadTenken_Jyuran_Seikyu
        '
        Me.rdiReadTenken_Jyuran_Seikyu.AutoSize = True
        Me.rdiReadTenken_Jyuran_Seikyu.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdiReadTenken_Jyuran_Seikyu.Location = New System.Drawing.Point(184, 9)
        Me.rdiReadTenken_Jyuran_Seikyu.Name = "rdiReadTenken_Jyuran_Seikyu"
        Me.rdiReadTenken_Jyuran_Seikyu.Size = New System.Drawing.Size(99, 16)
        Me.rdiReadTenken_Jyuran_Seikyu.TabIndex = 2
        Me.rdiReadTenken_Jyuran_Seikyu.TabStop = True
        Me.rdiReadTenken_Jyuran_Seikyu.Text = "請求用レセプト"
        Me.rdiReadTenken_Jyuran_Seikyu.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.BurlyWood
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 32)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "縦覧点検"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel15.Controls.Add(Me.rdiReadOther_Jyuran_Tenken)
        Me.Panel15.Controls.Add(Me.rdiReadOther_Jyuran_Seikyu)
        Me.Panel15.Controls.Add(Me.Label8)
        Me.Panel15.Location = New System.Drawing.Point(712, 160)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(288, 24)
        Me.Panel15.TabIndex = 15
        '
        'rdiReadOther_Jyuran_Tenken
        '
        Me.rdiReadOther_Jyuran_Tenken.AutoSize = True
        Me.rdiReadOther_Jyuran_Tenken.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdiReadOther_Jyuran_Tenken.Location = New System.Drawing.Point(76, 5)
        Me.rdiReadOther_Jyuran_Tenken.Name = "rdiReadOther_Jyuran_Tenken"
        Me.rdiReadOther_Jyuran_Tenken.Size = New System.Drawing.Size(99, 16)
        Me.rdiReadOther_Jyuran_Tenken.TabIndex = 1
        Me.rdiReadOther_Jyuran_Tenken.TabStop = True
        Me.rdiReadOther_Jyuran_Tenken.Text = "点検用レセプト"
        Me.rdiReadOther_Jyuran_Tenken.UseVisualStyleBackColor = True
        '
        'rdiReadOther_Jyuran_Seikyu
        '
        Me.rdiReadOther_Jyuran_Seikyu.AutoSize = True
        Me.rdiReadOther_Jyuran_Seikyu.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdiReadOther_Jyuran_Seikyu.Location = New System.Drawing.Point(184, 5)
        Me.rdiReadOther_Jyuran_Seikyu.Name = "rdiReadOther_Jyuran_Seikyu"
        Me.rdiReadOther_Jyuran_Seikyu.Size = New System.Drawing.Size(99, 16)
        Me.rdiReadOther_Jyuran_Seikyu.TabIndex = 2
        Me.rdiReadOther_Jyuran_Seikyu.TabStop = True
        Me.rdiReadOther_Jyuran_Seikyu.Text = "請求用レセプト"
        Me.rdiReadOther_Jyuran_Seikyu.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.BurlyWood
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 24)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "縦覧年月"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel16.Controls.Add(Me.rdiReadOther_Seikyu_Tenken)
        Me.Panel16.Controls.Add(Me.rdiReadOther_Seikyu_Seikyu)
        Me.Panel16.Controls.Add(Me.Label31)
        Me.Panel16.Location = New System.Drawing.Point(712, 132)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(288, 24)
        Me.Panel16.TabIndex = 14
        '
        'rdiReadOther_Seikyu_Tenken
        '
        Me.rdiReadOther_Seikyu_Tenken.AutoSize = True
        Me.rdiReadOther_Seikyu_Tenken.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdiReadOther_Seikyu_Tenken.Location = New System.Drawing.Point(76, 5)
        Me.rdiReadOther_Seikyu_Tenken.Name = "rdiReadOther_Seikyu_Tenken"
        Me.rdiReadOther_Seikyu_Tenken.Size = New System.Drawing.Size(99, 16)
        Me.rdiReadOther_Seikyu_Tenken.TabIndex = 1
        Me.rdiReadOther_Seikyu_Tenken.TabStop = True
        Me.rdiReadOther_Seikyu_Tenken.Text = "点検用レセプト"
        Me.rdiReadOther_Seikyu_Tenken.UseVisualStyleBackColor = True
        '
        'rdiReadOther_Seikyu_Seikyu
        '
        Me.rdiReadOther_Seikyu_Seikyu.AutoSize = True
        Me.rdiReadOther_Seikyu_Seikyu.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdiReadOther_Seikyu_Seikyu.Location = New System.Drawing.Point(184, 5)
        Me.rdiReadOther_Seikyu_Seikyu.Name = "rdiReadOther_Seikyu_Seikyu"
        Me.rdiReadOther_Seikyu_Seikyu.Size = New System.Drawing.Size(99, 16)
        Me.rdiReadOther_Seikyu_Seikyu.TabIndex = 2
        Me.rdiReadOther_Seikyu_Seikyu.TabStop = True
        Me.rdiReadOther_Seikyu_Seikyu.Text = "請求用レセプト"
        Me.rdiReadOther_Seikyu_Seikyu.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.BurlyWood
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label31.Location = New System.Drawing.Point(0, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(68, 24)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "請求年月"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Goldenrod
        Me.Label32.Location = New System.Drawing.Point(528, 132)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(184, 80)
        Me.Label32.TabIndex = 13
        Me.Label32.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "「点検用」・「請求用」以外に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "カスタマイズして読み込む" & Global.Microsoft.VisualBasic.ChrW(13) & _
            Global.Microsoft.VisualBasic.ChrW(10) & "レセプトファイル"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(716, 72)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(285, 12)
        Me.Label33.TabIndex = 9
        Me.Label33.Text = "※ 「請求用」の場合は、すべて請求用を読み込みます。"
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel17.Controls.Add(Me.Label35)
        Me.Panel17.Controls.Add(Me.txtReadOther_Name)
        Me.Panel17.Controls.Add(Me.Label34)
        Me.Panel17.Location = New System.Drawing.Point(712, 188)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(288, 24)
        Me.Panel17.TabIndex = 16
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(212, 6)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(71, 13)
        Me.Label35.TabIndex = 2
        Me.Label35.Text = "10文字まで"
        '
        'txtReadOther_Name
        '
        Me.txtReadOther_Name.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtReadOther_Name.Location = New System.Drawing.Point(76, 2)
        Me.txtReadOther_Name.MaxLength = 20
        Me.txtReadOther_Name.Name = "txtReadOther_Name"
        Me.txtReadOther_Name.Size = New System.Drawing.Size(132, 20)
        Me.txtReadOther_Name.TabIndex = 1
        Me.txtReadOther_Name.Text = "ああああああああああ"
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.BurlyWood
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label34.Location = New System.Drawing.Point(0, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(68, 24)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "タイトル"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Goldenrod
        Me.Label29.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(548, 196)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(162, 11)
        Me.Label29.TabIndex = 54
        Me.Label29.Text = "（タイトルを消すと無効になります）"
        '
        'Form_SettingRezept
        '
        Me.AllowDrop = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1008, 701)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Panel17)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.Panel16)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.lblCSName)
        Me.Controls.Add(Me.btnRezeptCSDSelect)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.btnRezeptMatchTime)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.lblOtherFileCreateStatus)
        Me.Controls.Add(Me.btnOtherFileCreate)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.btnRezeptRename)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.btnRezeptDelete)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.btnRezeptListDown)
        Me.Controls.Add(Me.btnRezeptListUp)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lsvRezeptList)
        Me.Controls.Add(Me.lblRezeptListTitle)
        Me.Controls.Add(Me.lsvNengetuList)
        Me.Controls.Add(Me.lblRezeptImportStatus)
        Me.Controls.Add(Me.btnRezeptFileSelect)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label6)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_SettingRezept"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "レセプトファイル設定"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
