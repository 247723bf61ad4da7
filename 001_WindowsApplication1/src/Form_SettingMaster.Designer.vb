<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_SettingMaster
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SettingMaster))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lnkSHJSiteA = New System.Windows.Forms.LinkLabel()
        Me.lnkSHJSite = New System.Windows.Forms.LinkLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnMasterFileSelect = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lsvMasterList = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnBMasterDelete = New System.Windows.Forms.Button()
        Me.btnZMasterDelete = New System.Windows.Forms.Button()
        Me.btnSMasterDelete = New System.Windows.Forms.Button()
        Me.btnYMasterDelete = New System.Windows.Forms.Button()
        Me.btnTMasterDelete = New System.Windows.Forms.Button()
        Me.btnCMasterDelete = New System.Windows.Forms.Button()
        Me.btnKMasterDelete = New System.Windows.Forms.Button()
        Me.btnAllMasterDelete = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblKMasterCreate = New System.Windows.Forms.Label()
        Me.lblCMasterCreate = New System.Windows.Forms.Label()
        Me.lblTMasterCreate = New System.Windows.Forms.Label()
        Me.lblYMasterCreate = New System.Windows.Forms.Label()
        Me.lblSMasterCreate = New System.Windows.Forms.Label()
        Me.lblZMasterCreate = New System.Windows.Forms.Label()
        Me.lblBMasterCreate = New System.Windows.Forms.Label()
        Me.btnMasterCombine = New System.Windows.Forms.Button()
        Me.lblMasterCombineStatus = New System.Windows.Forms.Label()
        Me.lblMasterImportStatus = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1008, 96)
        Me.Panel1.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Brown
        Me.Label9.Location = New System.Drawing.Point(12, 76)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(716, 12)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "※ E-Rezept 3 では、基本マスターファイルを取り込む際にソート処理を加えるため、以下の手順に従い取り込まなければ正し" & _
    "く動作しません。"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.lnkSHJSiteA)
        Me.Panel3.Controls.Add(Me.lnkSHJSite)
        Me.Panel3.Location = New System.Drawing.Point(748, 28)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(252, 48)
        Me.Panel3.TabIndex = 5
        '
        'lnkSHJSiteA
        '
        Me.lnkSHJSiteA.AutoSize = True
        Me.lnkSHJSiteA.Location = New System.Drawing.Point(32, 24)
        Me.lnkSHJSiteA.Name = "lnkSHJSiteA"
        Me.lnkSHJSiteA.Size = New System.Drawing.Size(210, 13)
        Me.lnkSHJSiteA.TabIndex = 1
        Me.lnkSHJSiteA.TabStop = True
        Me.lnkSHJSiteA.Text = "( https://shinryohoshu.mhlw.go.jp/ )"
        '
        'lnkSHJSite
        '
        Me.lnkSHJSite.AutoSize = True
        Me.lnkSHJSite.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lnkSHJSite.Location = New System.Drawing.Point(8, 8)
        Me.lnkSHJSite.Name = "lnkSHJSite"
        Me.lnkSHJSite.Size = New System.Drawing.Size(207, 16)
        Me.lnkSHJSite.TabIndex = 0
        Me.lnkSHJSite.TabStop = True
        Me.lnkSHJSite.Text = "診療報酬情報提供サービス"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(752, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(201, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "ダウンロードはこちらのサイトから"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(497, 12)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "（平成 28 年度診療分より一般病床・療養病床を有する病院では病棟コードマスターが必要です。）"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(725, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "傷病名マスター、修飾語マスター、医科診療行為マスター、医薬品マスター、特定器材マスター、コメントマスター、病棟コードマ" & _
    "スター"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(493, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "E-Rezept 3 をご利用いただくためには、以下の基本マスターファイルが必要です。"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.Label30)
        Me.Panel2.Controls.Add(Me.btnClose)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 653)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1008, 48)
        Me.Panel2.TabIndex = 38
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(12, 18)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(594, 13)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "※ 複数ユーザーで利用している場合、結合マスターファイル作成を行う際に、共通フォルダーにコピーします。"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Location = New System.Drawing.Point(912, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(88, 32)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "閉じる"
        Me.ToolTip1.SetToolTip(Me.btnClose, "Step.2で要作成表示のマスターがある場合は、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "結合マスターファイルを作成してから閉じてください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（後から作成すること" & _
        "もできます。）")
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
        Me.Label6.Location = New System.Drawing.Point(12, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(719, 18)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Step.1　基本マスターファイルを 「選択」 または 「ドラッグ＆ドロップ」 して、管理者のMasterフ" & _
    "ォルダーに取り込みます。"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(16, 150)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(583, 12)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "※ マスターの診療年月は自動認識されますが、コメントマスターについては、診療年月を指定する必要があります。"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(16, 132)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(605, 12)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "※ 診療報酬情報提供サービスで配布される基本マスターファイルに変更があった場合のみ、取り込みを行ってください。"
        '
        'btnMasterFileSelect
        '
        Me.btnMasterFileSelect.BackColor = System.Drawing.SystemColors.Control
        Me.btnMasterFileSelect.Location = New System.Drawing.Point(748, 104)
        Me.btnMasterFileSelect.Name = "btnMasterFileSelect"
        Me.btnMasterFileSelect.Size = New System.Drawing.Size(252, 40)
        Me.btnMasterFileSelect.TabIndex = 4
        Me.btnMasterFileSelect.Text = "基本マスターファイルを選択して取り込み"
        Me.ToolTip1.SetToolTip(Me.btnMasterFileSelect, "一度に複数の基本マスターファイルを選択することができます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "複数指定した場合は、取り込みに時間がかかります。")
        Me.btnMasterFileSelect.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Location = New System.Drawing.Point(8, 176)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(992, 4)
        Me.Panel4.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 188)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(164, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "基本マスターファイルリスト"
        '
        'lsvMasterList
        '
        Me.lsvMasterList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        Me.lsvMasterList.FullRowSelect = True
        Me.lsvMasterList.GridLines = True
        Me.lsvMasterList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvMasterList.HideSelection = False
        Me.lsvMasterList.Location = New System.Drawing.Point(8, 204)
        Me.lsvMasterList.MultiSelect = False
        Me.lsvMasterList.Name = "lsvMasterList"
        Me.lsvMasterList.Size = New System.Drawing.Size(788, 352)
        Me.lsvMasterList.Sorting = System.Windows.Forms.SortOrder.Descending
        Me.lsvMasterList.TabIndex = 8
        Me.lsvMasterList.UseCompatibleStateImageBehavior = False
        Me.lsvMasterList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "診療年月"
        Me.ColumnHeader1.Width = 64
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "傷病名"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "修飾語"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "診療行為"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 100
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "医薬品"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "特定器材"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 100
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "コメント"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 100
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "病棟コード"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader8.Width = 100
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.PowderBlue
        Me.Label10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(812, 188)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(185, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "【 基本マスターファイル削除 】"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(812, 212)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(172, 24)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "左のリストで選択した診療年月の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "マスターファイルを削除します。"
        '
        'btnBMasterDelete
        '
        Me.btnBMasterDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnBMasterDelete.Location = New System.Drawing.Point(808, 240)
        Me.btnBMasterDelete.Name = "btnBMasterDelete"
        Me.btnBMasterDelete.Size = New System.Drawing.Size(192, 32)
        Me.btnBMasterDelete.TabIndex = 11
        Me.btnBMasterDelete.Text = "傷病名マスターを削除"
        Me.btnBMasterDelete.UseVisualStyleBackColor = False
        '
        'btnZMasterDelete
        '
        Me.btnZMasterDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnZMasterDelete.Location = New System.Drawing.Point(808, 276)
        Me.btnZMasterDelete.Name = "btnZMasterDelete"
        Me.btnZMasterDelete.Size = New System.Drawing.Size(192, 32)
        Me.btnZMasterDelete.TabIndex = 12
        Me.btnZMasterDelete.Text = "修飾語マスターを削除"
        Me.btnZMasterDelete.UseVisualStyleBackColor = False
        '
        'btnSMasterDelete
        '
        Me.btnSMasterDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnSMasterDelete.Location = New System.Drawing.Point(808, 312)
        Me.btnSMasterDelete.Name = "btnSMasterDelete"
        Me.btnSMasterDelete.Size = New System.Drawing.Size(192, 32)
        Me.btnSMasterDelete.TabIndex = 13
        Me.btnSMasterDelete.Text = "診療行為マスターを削除"
        Me.btnSMasterDelete.UseVisualStyleBackColor = False
        '
        'btnYMasterDelete
        '
        Me.btnYMasterDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnYMasterDelete.Location = New System.Drawing.Point(808, 348)
        Me.btnYMasterDelete.Name = "btnYMasterDelete"
        Me.btnYMasterDelete.Size = New System.Drawing.Size(192, 32)
        Me.btnYMasterDelete.TabIndex = 14
        Me.btnYMasterDelete.Text = "医薬品マスターを削除"
        Me.btnYMasterDelete.UseVisualStyleBackColor = False
        '
        'btnTMasterDelete
        '
        Me.btnTMasterDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnTMasterDelete.Location = New System.Drawing.Point(808, 384)
        Me.btnTMasterDelete.Name = "btnTMasterDelete"
        Me.btnTMasterDelete.Size = New System.Drawing.Size(192, 32)
        Me.btnTMasterDelete.TabIndex = 15
        Me.btnTMasterDelete.Text = "特定器材マスターを削除"
        Me.btnTMasterDelete.UseVisualStyleBackColor = False
        '
        'btnCMasterDelete
        '
        Me.btnCMasterDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnCMasterDelete.Location = New System.Drawing.Point(808, 420)
        Me.btnCMasterDelete.Name = "btnCMasterDelete"
        Me.btnCMasterDelete.Size = New System.Drawing.Size(192, 32)
        Me.btnCMasterDelete.TabIndex = 16
        Me.btnCMasterDelete.Text = "コメントマスターを削除"
        Me.btnCMasterDelete.UseVisualStyleBackColor = False
        '
        'btnKMasterDelete
        '
        Me.btnKMasterDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnKMasterDelete.Location = New System.Drawing.Point(808, 456)
        Me.btnKMasterDelete.Name = "btnKMasterDelete"
        Me.btnKMasterDelete.Size = New System.Drawing.Size(192, 32)
        Me.btnKMasterDelete.TabIndex = 17
        Me.btnKMasterDelete.Text = "病棟コードマスターを削除"
        Me.btnKMasterDelete.UseVisualStyleBackColor = False
        '
        'btnAllMasterDelete
        '
        Me.btnAllMasterDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnAllMasterDelete.Location = New System.Drawing.Point(808, 524)
        Me.btnAllMasterDelete.Name = "btnAllMasterDelete"
        Me.btnAllMasterDelete.Size = New System.Drawing.Size(192, 33)
        Me.btnAllMasterDelete.TabIndex = 19
        Me.btnAllMasterDelete.Text = "選択年月のマスターを一括削除"
        Me.btnAllMasterDelete.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(812, 496)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(187, 24)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "リストで選択した診療年月の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "マスターファイルを一括削除します。"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Location = New System.Drawing.Point(8, 564)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(992, 4)
        Me.Panel5.TabIndex = 20
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Moccasin
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(12, 576)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(728, 20)
        Me.Label13.TabIndex = 21
        Me.Label13.Text = "Step.2　以下の基本マスターで 「要作成」 となっているものがある場合は、""結合マスターファイルを作成"" " & _
    "してください。"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.LightGray
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(12, 604)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(104, 20)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "傷病名"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.LightGray
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(116, 604)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(104, 20)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "修飾語"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.LightGray
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(220, 604)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(104, 20)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "診療行為"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.LightGray
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(324, 604)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(104, 20)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "医薬品"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.LightGray
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(428, 604)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(104, 20)
        Me.Label18.TabIndex = 26
        Me.Label18.Text = "特定器材"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.LightGray
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(532, 604)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(104, 20)
        Me.Label19.TabIndex = 27
        Me.Label19.Text = "コメント"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.LightGray
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(636, 604)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(104, 20)
        Me.Label20.TabIndex = 28
        Me.Label20.Text = "病棟コード"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKMasterCreate
        '
        Me.lblKMasterCreate.BackColor = System.Drawing.SystemColors.Window
        Me.lblKMasterCreate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKMasterCreate.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKMasterCreate.Location = New System.Drawing.Point(636, 624)
        Me.lblKMasterCreate.Name = "lblKMasterCreate"
        Me.lblKMasterCreate.Size = New System.Drawing.Size(104, 20)
        Me.lblKMasterCreate.TabIndex = 35
        Me.lblKMasterCreate.Text = "要作成"
        Me.lblKMasterCreate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCMasterCreate
        '
        Me.lblCMasterCreate.BackColor = System.Drawing.SystemColors.Window
        Me.lblCMasterCreate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCMasterCreate.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCMasterCreate.Location = New System.Drawing.Point(532, 624)
        Me.lblCMasterCreate.Name = "lblCMasterCreate"
        Me.lblCMasterCreate.Size = New System.Drawing.Size(104, 20)
        Me.lblCMasterCreate.TabIndex = 34
        Me.lblCMasterCreate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTMasterCreate
        '
        Me.lblTMasterCreate.BackColor = System.Drawing.SystemColors.Window
        Me.lblTMasterCreate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTMasterCreate.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTMasterCreate.Location = New System.Drawing.Point(428, 624)
        Me.lblTMasterCreate.Name = "lblTMasterCreate"
        Me.lblTMasterCreate.Size = New System.Drawing.Size(104, 20)
        Me.lblTMasterCreate.TabIndex = 33
        Me.lblTMasterCreate.Text = "要作成"
        Me.lblTMasterCreate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYMasterCreate
        '
        Me.lblYMasterCreate.BackColor = System.Drawing.SystemColors.Window
        Me.lblYMasterCreate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYMasterCreate.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYMasterCreate.Location = New System.Drawing.Point(324, 624)
        Me.lblYMasterCreate.Name = "lblYMasterCreate"
        Me.lblYMasterCreate.Size = New System.Drawing.Size(104, 20)
        Me.lblYMasterCreate.TabIndex = 32
        Me.lblYMasterCreate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSMasterCreate
        '
        Me.lblSMasterCreate.BackColor = System.Drawing.SystemColors.Window
        Me.lblSMasterCreate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSMasterCreate.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSMasterCreate.Location = New System.Drawing.Point(220, 624)
        Me.lblSMasterCreate.Name = "lblSMasterCreate"
        Me.lblSMasterCreate.Size = New System.Drawing.Size(104, 20)
        Me.lblSMasterCreate.TabIndex = 31
        Me.lblSMasterCreate.Text = "要作成"
        Me.lblSMasterCreate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblZMasterCreate
        '
        Me.lblZMasterCreate.BackColor = System.Drawing.SystemColors.Window
        Me.lblZMasterCreate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblZMasterCreate.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZMasterCreate.Location = New System.Drawing.Point(116, 624)
        Me.lblZMasterCreate.Name = "lblZMasterCreate"
        Me.lblZMasterCreate.Size = New System.Drawing.Size(104, 20)
        Me.lblZMasterCreate.TabIndex = 30
        Me.lblZMasterCreate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBMasterCreate
        '
        Me.lblBMasterCreate.BackColor = System.Drawing.SystemColors.Window
        Me.lblBMasterCreate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBMasterCreate.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBMasterCreate.Location = New System.Drawing.Point(12, 624)
        Me.lblBMasterCreate.Name = "lblBMasterCreate"
        Me.lblBMasterCreate.Size = New System.Drawing.Size(104, 20)
        Me.lblBMasterCreate.TabIndex = 29
        Me.lblBMasterCreate.Text = "要作成"
        Me.lblBMasterCreate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnMasterCombine
        '
        Me.btnMasterCombine.BackColor = System.Drawing.SystemColors.Control
        Me.btnMasterCombine.Location = New System.Drawing.Point(748, 576)
        Me.btnMasterCombine.Name = "btnMasterCombine"
        Me.btnMasterCombine.Size = New System.Drawing.Size(252, 44)
        Me.btnMasterCombine.TabIndex = 36
        Me.btnMasterCombine.Text = "結合マスターファイルを作成（転送）"
        Me.ToolTip1.SetToolTip(Me.btnMasterCombine, "結合マスターファイルの作成には時間がかかります。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "また、複数ユーザーで使用する場合は、結合マスターファイル作成後にネットワークのフォルダーに転送します。")
        Me.btnMasterCombine.UseVisualStyleBackColor = False
        '
        'lblMasterCombineStatus
        '
        Me.lblMasterCombineStatus.AutoSize = True
        Me.lblMasterCombineStatus.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMasterCombineStatus.Location = New System.Drawing.Point(752, 628)
        Me.lblMasterCombineStatus.Name = "lblMasterCombineStatus"
        Me.lblMasterCombineStatus.Size = New System.Drawing.Size(258, 13)
        Me.lblMasterCombineStatus.TabIndex = 37
        Me.lblMasterCombineStatus.Text = "病棟コード結合マスターファイルを作成中..."
        '
        'lblMasterImportStatus
        '
        Me.lblMasterImportStatus.AutoSize = True
        Me.lblMasterImportStatus.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMasterImportStatus.Location = New System.Drawing.Point(752, 152)
        Me.lblMasterImportStatus.Name = "lblMasterImportStatus"
        Me.lblMasterImportStatus.Size = New System.Drawing.Size(255, 13)
        Me.lblMasterImportStatus.TabIndex = 5
        Me.lblMasterImportStatus.Text = "病棟コードマスターファイルを取り込み中..."
        '
        'Form_SettingMaster
        '
        Me.AllowDrop = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1008, 701)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblMasterImportStatus)
        Me.Controls.Add(Me.lblMasterCombineStatus)
        Me.Controls.Add(Me.btnMasterCombine)
        Me.Controls.Add(Me.lblKMasterCreate)
        Me.Controls.Add(Me.lblCMasterCreate)
        Me.Controls.Add(Me.lblTMasterCreate)
        Me.Controls.Add(Me.lblYMasterCreate)
        Me.Controls.Add(Me.lblSMasterCreate)
        Me.Controls.Add(Me.lblZMasterCreate)
        Me.Controls.Add(Me.lblBMasterCreate)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.btnAllMasterDelete)
        Me.Controls.Add(Me.btnKMasterDelete)
        Me.Controls.Add(Me.btnCMasterDelete)
        Me.Controls.Add(Me.btnTMasterDelete)
        Me.Controls.Add(Me.btnYMasterDelete)
        Me.Controls.Add(Me.btnSMasterDelete)
        Me.Controls.Add(Me.btnZMasterDelete)
        Me.Controls.Add(Me.btnBMasterDelete)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lsvMasterList)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.btnMasterFileSelect)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_SettingMaster"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "基本マスターファイル設定"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lnkSHJSiteA As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkSHJSite As System.Windows.Forms.LinkLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnMasterFileSelect As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lsvMasterList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnBMasterDelete As System.Windows.Forms.Button
    Friend WithEvents btnZMasterDelete As System.Windows.Forms.Button
    Friend WithEvents btnSMasterDelete As System.Windows.Forms.Button
    Friend WithEvents btnYMasterDelete As System.Windows.Forms.Button
    Friend WithEvents btnTMasterDelete As System.Windows.Forms.Button
    Friend WithEvents btnCMasterDelete As System.Windows.Forms.Button
    Friend WithEvents btnKMasterDelete As System.Windows.Forms.Button
    Friend WithEvents btnAllMasterDelete As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblKMasterCreate As System.Windows.Forms.Label
    Friend WithEvents lblCMasterCreate As System.Windows.Forms.Label
    Friend WithEvents lblTMasterCreate As System.Windows.Forms.Label
    Friend WithEvents lblYMasterCreate As System.Windows.Forms.Label
    Friend WithEvents lblSMasterCreate As System.Windows.Forms.Label
    Friend WithEvents lblZMasterCreate As System.Windows.Forms.Label
    Friend WithEvents lblBMasterCreate As System.Windows.Forms.Label
    Friend WithEvents btnMasterCombine As System.Windows.Forms.Button
    Friend WithEvents lblMasterCombineStatus As System.Windows.Forms.Label
    Friend WithEvents lblMasterImportStatus As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
