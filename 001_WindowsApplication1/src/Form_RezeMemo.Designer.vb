<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_RezeMemo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_RezeMemo))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.btnEditNew = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnSearchRun = New System.Windows.Forms.Button()
        Me.txtSearchStr = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.pnlLeft = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.lsvItem = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnItemDelete = New System.Windows.Forms.Button()
        Me.btnItemDown = New System.Windows.Forms.Button()
        Me.btnItemUp = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pnlLeftMidasi = New System.Windows.Forms.Panel()
        Me.lsvMidasi = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.btnMidasiChange = New System.Windows.Forms.Button()
        Me.btnMidasiDown = New System.Windows.Forms.Button()
        Me.btnMidasiUp = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlRight = New System.Windows.Forms.Panel()
        Me.txtEditContents = New System.Windows.Forms.TextBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.btnEditFileImportPathOpen = New System.Windows.Forms.Button()
        Me.lblEditFileImportStatus = New System.Windows.Forms.Label()
        Me.btnEditFileImportPathSelect = New System.Windows.Forms.Button()
        Me.rdiEditFileImportPath = New System.Windows.Forms.RadioButton()
        Me.rdiEditFileSelectPath = New System.Windows.Forms.RadioButton()
        Me.btnEditRenew2 = New System.Windows.Forms.Button()
        Me.btnEditRegist2 = New System.Windows.Forms.Button()
        Me.btnEditFileDelete = New System.Windows.Forms.Button()
        Me.btnEditFolderSelect = New System.Windows.Forms.Button()
        Me.btnEditFileSelect = New System.Windows.Forms.Button()
        Me.lsvEditFile = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtEditNote = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.btnEditRenew = New System.Windows.Forms.Button()
        Me.btnEditRegist = New System.Windows.Forms.Button()
        Me.txtEditItem = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbEditMidasi = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.btnSearchRelease = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlLeft.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.pnlLeftMidasi.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.pnlRight.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Tan
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel9)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(964, 36)
        Me.Panel1.TabIndex = 0
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.btnEditNew)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel9.Location = New System.Drawing.Point(866, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(96, 34)
        Me.Panel9.TabIndex = 1
        '
        'btnEditNew
        '
        Me.btnEditNew.BackColor = System.Drawing.SystemColors.Control
        Me.btnEditNew.Location = New System.Drawing.Point(4, 4)
        Me.btnEditNew.Name = "btnEditNew"
        Me.btnEditNew.Size = New System.Drawing.Size(88, 28)
        Me.btnEditNew.TabIndex = 0
        Me.btnEditNew.Text = "新規作成"
        Me.btnEditNew.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(675, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "レセプトに関する情報は 『レセメモ』 にまとめておくと便利です。 新しい項目の作成は、右の 「新規作成」 をクリックして始め" & _
            "ましょう！"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Tan
        Me.Panel2.Controls.Add(Me.btnSearchRelease)
        Me.Panel2.Controls.Add(Me.btnSearchRun)
        Me.Panel2.Controls.Add(Me.txtSearchStr)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 623)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(964, 41)
        Me.Panel2.TabIndex = 5
        '
        'btnSearchRun
        '
        Me.btnSearchRun.Location = New System.Drawing.Point(678, 10)
        Me.btnSearchRun.Name = "btnSearchRun"
        Me.btnSearchRun.Size = New System.Drawing.Size(44, 24)
        Me.btnSearchRun.TabIndex = 2
        Me.btnSearchRun.Text = "検索"
        Me.btnSearchRun.UseVisualStyleBackColor = True
        '
        'txtSearchStr
        '
        Me.txtSearchStr.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSearchStr.Location = New System.Drawing.Point(68, 12)
        Me.txtSearchStr.Name = "txtSearchStr"
        Me.txtSearchStr.Size = New System.Drawing.Size(608, 20)
        Me.txtSearchStr.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtSearchStr, "【 項目検索 】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "見出しからファイル・フォルダまでのすべての内容が検索対象です。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "検索文字列は、空白区切りで複数" & _
                "指定することができます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "複数指定した場合は、すべての文字列を含む項目を見つけます。")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "項目検索"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnClose)
        Me.Panel3.Controls.Add(Me.btnSave)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(774, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(190, 41)
        Me.Panel3.TabIndex = 3
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Location = New System.Drawing.Point(96, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(88, 32)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "閉じる"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Location = New System.Drawing.Point(4, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(88, 32)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "保存する"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(0, 36)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(6, 587)
        Me.Panel4.TabIndex = 1
        '
        'Panel5
        '
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(958, 36)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(6, 587)
        Me.Panel5.TabIndex = 4
        '
        'pnlLeft
        '
        Me.pnlLeft.Controls.Add(Me.Panel6)
        Me.pnlLeft.Controls.Add(Me.pnlLeftMidasi)
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeft.Location = New System.Drawing.Point(6, 36)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(252, 587)
        Me.pnlLeft.TabIndex = 2
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.lsvItem)
        Me.Panel6.Controls.Add(Me.Panel8)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 220)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(252, 367)
        Me.Panel6.TabIndex = 1
        '
        'lsvItem
        '
        Me.lsvItem.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2})
        Me.lsvItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvItem.FullRowSelect = True
        Me.lsvItem.GridLines = True
        Me.lsvItem.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lsvItem.HideSelection = False
        Me.lsvItem.Location = New System.Drawing.Point(0, 28)
        Me.lsvItem.MultiSelect = False
        Me.lsvItem.Name = "lsvItem"
        Me.lsvItem.Size = New System.Drawing.Size(252, 339)
        Me.lsvItem.SmallImageList = Me.ImageList1
        Me.lsvItem.TabIndex = 0
        Me.lsvItem.UseCompatibleStateImageBehavior = False
        Me.lsvItem.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 230
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Height_14.jpg")
        Me.ImageList1.Images.SetKeyName(1, "Height_16.jpg")
        Me.ImageList1.Images.SetKeyName(2, "Height_18.jpg")
        Me.ImageList1.Images.SetKeyName(3, "Height_20.jpg")
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.btnItemDelete)
        Me.Panel8.Controls.Add(Me.btnItemDown)
        Me.Panel8.Controls.Add(Me.btnItemUp)
        Me.Panel8.Controls.Add(Me.Label3)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(252, 28)
        Me.Panel8.TabIndex = 1
        '
        'btnItemDelete
        '
        Me.btnItemDelete.Location = New System.Drawing.Point(204, 4)
        Me.btnItemDelete.Name = "btnItemDelete"
        Me.btnItemDelete.Size = New System.Drawing.Size(44, 24)
        Me.btnItemDelete.TabIndex = 3
        Me.btnItemDelete.Text = "削除"
        Me.btnItemDelete.UseVisualStyleBackColor = True
        '
        'btnItemDown
        '
        Me.btnItemDown.Location = New System.Drawing.Point(176, 4)
        Me.btnItemDown.Name = "btnItemDown"
        Me.btnItemDown.Size = New System.Drawing.Size(24, 24)
        Me.btnItemDown.TabIndex = 2
        Me.btnItemDown.Text = "↓"
        Me.btnItemDown.UseVisualStyleBackColor = True
        '
        'btnItemUp
        '
        Me.btnItemUp.Location = New System.Drawing.Point(152, 4)
        Me.btnItemUp.Name = "btnItemUp"
        Me.btnItemUp.Size = New System.Drawing.Size(24, 24)
        Me.btnItemUp.TabIndex = 1
        Me.btnItemUp.Text = "↑"
        Me.btnItemUp.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "項目"
        '
        'pnlLeftMidasi
        '
        Me.pnlLeftMidasi.Controls.Add(Me.lsvMidasi)
        Me.pnlLeftMidasi.Controls.Add(Me.Panel7)
        Me.pnlLeftMidasi.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlLeftMidasi.Location = New System.Drawing.Point(0, 0)
        Me.pnlLeftMidasi.Name = "pnlLeftMidasi"
        Me.pnlLeftMidasi.Size = New System.Drawing.Size(252, 220)
        Me.pnlLeftMidasi.TabIndex = 0
        '
        'lsvMidasi
        '
        Me.lsvMidasi.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lsvMidasi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvMidasi.FullRowSelect = True
        Me.lsvMidasi.GridLines = True
        Me.lsvMidasi.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lsvMidasi.HideSelection = False
        Me.lsvMidasi.Location = New System.Drawing.Point(0, 28)
        Me.lsvMidasi.MultiSelect = False
        Me.lsvMidasi.Name = "lsvMidasi"
        Me.lsvMidasi.Size = New System.Drawing.Size(252, 192)
        Me.lsvMidasi.SmallImageList = Me.ImageList1
        Me.lsvMidasi.TabIndex = 0
        Me.lsvMidasi.UseCompatibleStateImageBehavior = False
        Me.lsvMidasi.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 230
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.btnMidasiChange)
        Me.Panel7.Controls.Add(Me.btnMidasiDown)
        Me.Panel7.Controls.Add(Me.btnMidasiUp)
        Me.Panel7.Controls.Add(Me.Label2)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(252, 28)
        Me.Panel7.TabIndex = 1
        '
        'btnMidasiChange
        '
        Me.btnMidasiChange.Location = New System.Drawing.Point(204, 4)
        Me.btnMidasiChange.Name = "btnMidasiChange"
        Me.btnMidasiChange.Size = New System.Drawing.Size(44, 24)
        Me.btnMidasiChange.TabIndex = 3
        Me.btnMidasiChange.Text = "変更"
        Me.btnMidasiChange.UseVisualStyleBackColor = True
        '
        'btnMidasiDown
        '
        Me.btnMidasiDown.Location = New System.Drawing.Point(176, 4)
        Me.btnMidasiDown.Name = "btnMidasiDown"
        Me.btnMidasiDown.Size = New System.Drawing.Size(24, 24)
        Me.btnMidasiDown.TabIndex = 2
        Me.btnMidasiDown.Text = "↓"
        Me.btnMidasiDown.UseVisualStyleBackColor = True
        '
        'btnMidasiUp
        '
        Me.btnMidasiUp.Location = New System.Drawing.Point(152, 4)
        Me.btnMidasiUp.Name = "btnMidasiUp"
        Me.btnMidasiUp.Size = New System.Drawing.Size(24, 24)
        Me.btnMidasiUp.TabIndex = 1
        Me.btnMidasiUp.Text = "↑"
        Me.btnMidasiUp.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "見出し"
        '
        'pnlRight
        '
        Me.pnlRight.Controls.Add(Me.txtEditContents)
        Me.pnlRight.Controls.Add(Me.Panel12)
        Me.pnlRight.Controls.Add(Me.Panel10)
        Me.pnlRight.Controls.Add(Me.Panel11)
        Me.pnlRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRight.Location = New System.Drawing.Point(258, 36)
        Me.pnlRight.Name = "pnlRight"
        Me.pnlRight.Size = New System.Drawing.Size(700, 587)
        Me.pnlRight.TabIndex = 3
        '
        'txtEditContents
        '
        Me.txtEditContents.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEditContents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEditContents.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtEditContents.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtEditContents.Location = New System.Drawing.Point(6, 28)
        Me.txtEditContents.Multiline = True
        Me.txtEditContents.Name = "txtEditContents"
        Me.txtEditContents.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEditContents.Size = New System.Drawing.Size(694, 403)
        Me.txtEditContents.TabIndex = 1
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.btnEditFileImportPathOpen)
        Me.Panel12.Controls.Add(Me.lblEditFileImportStatus)
        Me.Panel12.Controls.Add(Me.btnEditFileImportPathSelect)
        Me.Panel12.Controls.Add(Me.rdiEditFileImportPath)
        Me.Panel12.Controls.Add(Me.rdiEditFileSelectPath)
        Me.Panel12.Controls.Add(Me.btnEditRenew2)
        Me.Panel12.Controls.Add(Me.btnEditRegist2)
        Me.Panel12.Controls.Add(Me.btnEditFileDelete)
        Me.Panel12.Controls.Add(Me.btnEditFolderSelect)
        Me.Panel12.Controls.Add(Me.btnEditFileSelect)
        Me.Panel12.Controls.Add(Me.lsvEditFile)
        Me.Panel12.Controls.Add(Me.Label7)
        Me.Panel12.Controls.Add(Me.txtEditNote)
        Me.Panel12.Controls.Add(Me.Label8)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel12.Location = New System.Drawing.Point(6, 431)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(694, 156)
        Me.Panel12.TabIndex = 2
        '
        'btnEditFileImportPathOpen
        '
        Me.btnEditFileImportPathOpen.Location = New System.Drawing.Point(320, 125)
        Me.btnEditFileImportPathOpen.Name = "btnEditFileImportPathOpen"
        Me.btnEditFileImportPathOpen.Size = New System.Drawing.Size(40, 24)
        Me.btnEditFileImportPathOpen.TabIndex = 7
        Me.btnEditFileImportPathOpen.Text = "開く"
        Me.btnEditFileImportPathOpen.UseVisualStyleBackColor = True
        '
        'lblEditFileImportStatus
        '
        Me.lblEditFileImportStatus.AutoEllipsis = True
        Me.lblEditFileImportStatus.Location = New System.Drawing.Point(360, 131)
        Me.lblEditFileImportStatus.Name = "lblEditFileImportStatus"
        Me.lblEditFileImportStatus.Size = New System.Drawing.Size(220, 17)
        Me.lblEditFileImportStatus.TabIndex = 8
        Me.lblEditFileImportStatus.Text = "取り込み状況"
        '
        'btnEditFileImportPathSelect
        '
        Me.btnEditFileImportPathSelect.Location = New System.Drawing.Point(208, 125)
        Me.btnEditFileImportPathSelect.Name = "btnEditFileImportPathSelect"
        Me.btnEditFileImportPathSelect.Size = New System.Drawing.Size(112, 24)
        Me.btnEditFileImportPathSelect.TabIndex = 6
        Me.btnEditFileImportPathSelect.Text = "取込フォルダ選択"
        Me.btnEditFileImportPathSelect.UseVisualStyleBackColor = True
        '
        'rdiEditFileImportPath
        '
        Me.rdiEditFileImportPath.AutoSize = True
        Me.rdiEditFileImportPath.Location = New System.Drawing.Point(132, 128)
        Me.rdiEditFileImportPath.Name = "rdiEditFileImportPath"
        Me.rdiEditFileImportPath.Size = New System.Drawing.Size(70, 17)
        Me.rdiEditFileImportPath.TabIndex = 5
        Me.rdiEditFileImportPath.Text = "取り込む"
        Me.ToolTip1.SetToolTip(Me.rdiEditFileImportPath, "参照するファイルを「取込フォルダ」にコピーします。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（フォルダの取り込みはできません。）")
        Me.rdiEditFileImportPath.UseVisualStyleBackColor = True
        '
        'rdiEditFileSelectPath
        '
        Me.rdiEditFileSelectPath.AutoSize = True
        Me.rdiEditFileSelectPath.Location = New System.Drawing.Point(52, 128)
        Me.rdiEditFileSelectPath.Name = "rdiEditFileSelectPath"
        Me.rdiEditFileSelectPath.Size = New System.Drawing.Size(72, 17)
        Me.rdiEditFileSelectPath.TabIndex = 4
        Me.rdiEditFileSelectPath.Text = "指定する"
        Me.ToolTip1.SetToolTip(Me.rdiEditFileSelectPath, "参照するファイルやフォルダを選択します。")
        Me.rdiEditFileSelectPath.UseVisualStyleBackColor = True
        '
        'btnEditRenew2
        '
        Me.btnEditRenew2.Location = New System.Drawing.Point(650, 128)
        Me.btnEditRenew2.Name = "btnEditRenew2"
        Me.btnEditRenew2.Size = New System.Drawing.Size(44, 24)
        Me.btnEditRenew2.TabIndex = 13
        Me.btnEditRenew2.Text = "更新"
        Me.btnEditRenew2.UseVisualStyleBackColor = True
        '
        'btnEditRegist2
        '
        Me.btnEditRegist2.Location = New System.Drawing.Point(582, 128)
        Me.btnEditRegist2.Name = "btnEditRegist2"
        Me.btnEditRegist2.Size = New System.Drawing.Size(68, 24)
        Me.btnEditRegist2.TabIndex = 12
        Me.btnEditRegist2.Text = "追加登録"
        Me.btnEditRegist2.UseVisualStyleBackColor = True
        '
        'btnEditFileDelete
        '
        Me.btnEditFileDelete.Location = New System.Drawing.Point(638, 100)
        Me.btnEditFileDelete.Name = "btnEditFileDelete"
        Me.btnEditFileDelete.Size = New System.Drawing.Size(56, 24)
        Me.btnEditFileDelete.TabIndex = 11
        Me.btnEditFileDelete.Text = "削除"
        Me.btnEditFileDelete.UseVisualStyleBackColor = True
        '
        'btnEditFolderSelect
        '
        Me.btnEditFolderSelect.Location = New System.Drawing.Point(638, 76)
        Me.btnEditFolderSelect.Name = "btnEditFolderSelect"
        Me.btnEditFolderSelect.Size = New System.Drawing.Size(56, 24)
        Me.btnEditFolderSelect.TabIndex = 10
        Me.btnEditFolderSelect.Text = "フォルダ"
        Me.btnEditFolderSelect.UseVisualStyleBackColor = True
        '
        'btnEditFileSelect
        '
        Me.btnEditFileSelect.Location = New System.Drawing.Point(638, 52)
        Me.btnEditFileSelect.Name = "btnEditFileSelect"
        Me.btnEditFileSelect.Size = New System.Drawing.Size(56, 24)
        Me.btnEditFileSelect.TabIndex = 9
        Me.btnEditFileSelect.Text = "ファイル"
        Me.btnEditFileSelect.UseVisualStyleBackColor = True
        '
        'lsvEditFile
        '
        Me.lsvEditFile.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3})
        Me.lsvEditFile.FullRowSelect = True
        Me.lsvEditFile.GridLines = True
        Me.lsvEditFile.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lsvEditFile.HideSelection = False
        Me.lsvEditFile.Location = New System.Drawing.Point(48, 52)
        Me.lsvEditFile.Name = "lsvEditFile"
        Me.lsvEditFile.Size = New System.Drawing.Size(588, 72)
        Me.lsvEditFile.SmallImageList = Me.ImageList1
        Me.lsvEditFile.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.lsvEditFile, "ためし")
        Me.lsvEditFile.UseCompatibleStateImageBehavior = False
        Me.lsvEditFile.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 566
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(4, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 39)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "ファイル" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "・" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "フォルダ"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtEditNote
        '
        Me.txtEditNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEditNote.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtEditNote.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtEditNote.Location = New System.Drawing.Point(48, 4)
        Me.txtEditNote.Multiline = True
        Me.txtEditNote.Name = "txtEditNote"
        Me.txtEditNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEditNote.Size = New System.Drawing.Size(645, 44)
        Me.txtEditNote.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(4, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "備考"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.btnEditRenew)
        Me.Panel10.Controls.Add(Me.btnEditRegist)
        Me.Panel10.Controls.Add(Me.txtEditItem)
        Me.Panel10.Controls.Add(Me.Label5)
        Me.Panel10.Controls.Add(Me.cmbEditMidasi)
        Me.Panel10.Controls.Add(Me.Label4)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(6, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(694, 28)
        Me.Panel10.TabIndex = 0
        '
        'btnEditRenew
        '
        Me.btnEditRenew.Location = New System.Drawing.Point(650, 4)
        Me.btnEditRenew.Name = "btnEditRenew"
        Me.btnEditRenew.Size = New System.Drawing.Size(44, 24)
        Me.btnEditRenew.TabIndex = 5
        Me.btnEditRenew.Text = "更新"
        Me.btnEditRenew.UseVisualStyleBackColor = True
        '
        'btnEditRegist
        '
        Me.btnEditRegist.Location = New System.Drawing.Point(582, 4)
        Me.btnEditRegist.Name = "btnEditRegist"
        Me.btnEditRegist.Size = New System.Drawing.Size(68, 24)
        Me.btnEditRegist.TabIndex = 4
        Me.btnEditRegist.Text = "追加登録"
        Me.btnEditRegist.UseVisualStyleBackColor = True
        '
        'txtEditItem
        '
        Me.txtEditItem.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtEditItem.Location = New System.Drawing.Point(292, 6)
        Me.txtEditItem.MaxLength = 100
        Me.txtEditItem.Name = "txtEditItem"
        Me.txtEditItem.Size = New System.Drawing.Size(288, 20)
        Me.txtEditItem.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(256, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "項目"
        '
        'cmbEditMidasi
        '
        Me.cmbEditMidasi.DropDownWidth = 240
        Me.cmbEditMidasi.FormattingEnabled = True
        Me.cmbEditMidasi.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cmbEditMidasi.Location = New System.Drawing.Point(48, 4)
        Me.cmbEditMidasi.Name = "cmbEditMidasi"
        Me.cmbEditMidasi.Size = New System.Drawing.Size(200, 21)
        Me.cmbEditMidasi.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "見出し"
        '
        'Panel11
        '
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(6, 587)
        Me.Panel11.TabIndex = 41
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog1"
        Me.OpenFileDialog.Multiselect = True
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 0
        '
        'SaveFileDialog
        '
        '
        'btnSearchRelease
        '
        Me.btnSearchRelease.Location = New System.Drawing.Point(722, 10)
        Me.btnSearchRelease.Name = "btnSearchRelease"
        Me.btnSearchRelease.Size = New System.Drawing.Size(44, 24)
        Me.btnSearchRelease.TabIndex = 4
        Me.btnSearchRelease.Text = "解除"
        Me.btnSearchRelease.UseVisualStyleBackColor = True
        '
        'Form_RezeMemo
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Moccasin
        Me.ClientSize = New System.Drawing.Size(964, 664)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlRight)
        Me.Controls.Add(Me.pnlLeft)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(980, 680)
        Me.Name = "Form_RezeMemo"
        Me.Text = "レセメモ"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.pnlLeft.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.pnlLeftMidasi.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.pnlRight.ResumeLayout(False)
        Me.pnlRight.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents btnEditNew As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnSearchRun As System.Windows.Forms.Button
    Friend WithEvents txtSearchStr As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pnlLeft As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents lsvItem As System.Windows.Forms.ListView
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents btnItemDelete As System.Windows.Forms.Button
    Friend WithEvents btnItemDown As System.Windows.Forms.Button
    Friend WithEvents btnItemUp As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pnlLeftMidasi As System.Windows.Forms.Panel
    Friend WithEvents lsvMidasi As System.Windows.Forms.ListView
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents btnMidasiChange As System.Windows.Forms.Button
    Friend WithEvents btnMidasiDown As System.Windows.Forms.Button
    Friend WithEvents btnMidasiUp As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pnlRight As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents lsvEditFile As System.Windows.Forms.ListView
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtEditNote As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents btnEditRenew As System.Windows.Forms.Button
    Friend WithEvents btnEditRegist As System.Windows.Forms.Button
    Friend WithEvents txtEditItem As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbEditMidasi As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents btnEditRenew2 As System.Windows.Forms.Button
    Friend WithEvents btnEditRegist2 As System.Windows.Forms.Button
    Friend WithEvents btnEditFileDelete As System.Windows.Forms.Button
    Friend WithEvents btnEditFolderSelect As System.Windows.Forms.Button
    Friend WithEvents btnEditFileSelect As System.Windows.Forms.Button
    Friend WithEvents txtEditContents As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents btnEditFileImportPathSelect As System.Windows.Forms.Button
    Friend WithEvents rdiEditFileImportPath As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents rdiEditFileSelectPath As System.Windows.Forms.RadioButton
    Friend WithEvents lblEditFileImportStatus As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnEditFileImportPathOpen As System.Windows.Forms.Button
    Friend WithEvents btnSearchRelease As System.Windows.Forms.Button
End Class
