<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Form_Win_Satei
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Win_Satei))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnJClear = New System.Windows.Forms.Button()
        Me.btnJSet = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblZogenten = New System.Windows.Forms.Label()
        Me.cmbSikibetu = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chkSateiD = New System.Windows.Forms.CheckBox()
        Me.chkSateiC = New System.Windows.Forms.CheckBox()
        Me.chkSateiB = New System.Windows.Forms.CheckBox()
        Me.chkSateiA = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lsvSatei = New System.Windows.Forms.ListView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer_DispRezeptCheck = New System.Windows.Forms.Timer(Me.components)
        Me.cmnuMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuCopyExcelLine = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCopyExcelLineHankaku = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuCopySeikyu = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCopySeikyuHankaku = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuCopySatei = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuCopySateiHankaku = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.cmnuMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.btnJClear)
        Me.Panel1.Controls.Add(Me.btnJSet)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Enabled = False
        Me.Panel1.Location = New System.Drawing.Point(0, 172)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1008, 29)
        Me.Panel1.TabIndex = 1
        Me.Panel1.Visible = False
        '
        'btnJClear
        '
        Me.btnJClear.Location = New System.Drawing.Point(640, 2)
        Me.btnJClear.Name = "btnJClear"
        Me.btnJClear.Size = New System.Drawing.Size(75, 25)
        Me.btnJClear.TabIndex = 4
        Me.btnJClear.Text = "条件クリア"
        Me.btnJClear.UseVisualStyleBackColor = True
        '
        'btnJSet
        '
        Me.btnJSet.Location = New System.Drawing.Point(564, 2)
        Me.btnJSet.Name = "btnJSet"
        Me.btnJSet.Size = New System.Drawing.Size(75, 25)
        Me.btnJSet.TabIndex = 3
        Me.btnJSet.Text = "絞り込み"
        Me.btnJSet.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.lblZogenten)
        Me.Panel3.Controls.Add(Me.cmbSikibetu)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Location = New System.Drawing.Point(318, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(242, 24)
        Me.Panel3.TabIndex = 2
        '
        'lblZogenten
        '
        Me.lblZogenten.AutoSize = True
        Me.lblZogenten.Location = New System.Drawing.Point(144, 4)
        Me.lblZogenten.Name = "lblZogenten"
        Me.lblZogenten.Size = New System.Drawing.Size(89, 13)
        Me.lblZogenten.TabIndex = 2
        Me.lblZogenten.Text = "-99,999,999点"
        '
        'cmbSikibetu
        '
        Me.cmbSikibetu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSikibetu.FormattingEnabled = True
        Me.cmbSikibetu.Items.AddRange(New Object() {"指定しない", "初・再診", "医学管理", "在宅", "投薬", "注射", "処置", "手術麻酔", "検査", "画像診断", "その他", "入院", "食事(円)"})
        Me.cmbSikibetu.Location = New System.Drawing.Point(44, -1)
        Me.cmbSikibetu.Name = "cmbSikibetu"
        Me.cmbSikibetu.Size = New System.Drawing.Size(92, 21)
        Me.cmbSikibetu.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "識別"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.chkSateiD)
        Me.Panel2.Controls.Add(Me.chkSateiC)
        Me.Panel2.Controls.Add(Me.chkSateiB)
        Me.Panel2.Controls.Add(Me.chkSateiA)
        Me.Panel2.Location = New System.Drawing.Point(48, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(268, 24)
        Me.Panel2.TabIndex = 1
        '
        'chkSateiD
        '
        Me.chkSateiD.AutoSize = True
        Me.chkSateiD.Location = New System.Drawing.Point(200, 2)
        Me.chkSateiD.Name = "chkSateiD"
        Me.chkSateiD.Size = New System.Drawing.Size(60, 17)
        Me.chkSateiD.TabIndex = 3
        Me.chkSateiD.Text = "D査定"
        Me.chkSateiD.UseVisualStyleBackColor = True
        '
        'chkSateiC
        '
        Me.chkSateiC.AutoSize = True
        Me.chkSateiC.Location = New System.Drawing.Point(132, 2)
        Me.chkSateiC.Name = "chkSateiC"
        Me.chkSateiC.Size = New System.Drawing.Size(61, 17)
        Me.chkSateiC.TabIndex = 2
        Me.chkSateiC.Text = "C査定"
        Me.chkSateiC.UseVisualStyleBackColor = True
        '
        'chkSateiB
        '
        Me.chkSateiB.AutoSize = True
        Me.chkSateiB.Location = New System.Drawing.Point(68, 2)
        Me.chkSateiB.Name = "chkSateiB"
        Me.chkSateiB.Size = New System.Drawing.Size(60, 17)
        Me.chkSateiB.TabIndex = 1
        Me.chkSateiB.Text = "B査定"
        Me.chkSateiB.UseVisualStyleBackColor = True
        '
        'chkSateiA
        '
        Me.chkSateiA.AutoSize = True
        Me.chkSateiA.Location = New System.Drawing.Point(4, 2)
        Me.chkSateiA.Name = "chkSateiA"
        Me.chkSateiA.Size = New System.Drawing.Size(60, 17)
        Me.chkSateiA.TabIndex = 0
        Me.chkSateiA.Text = "A査定"
        Me.chkSateiA.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "条件"
        '
        'lsvSatei
        '
        Me.lsvSatei.BackColor = System.Drawing.SystemColors.Info
        Me.lsvSatei.Cursor = System.Windows.Forms.Cursors.Default
        Me.lsvSatei.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvSatei.FullRowSelect = True
        Me.lsvSatei.GridLines = True
        Me.lsvSatei.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvSatei.HideSelection = False
        Me.lsvSatei.Location = New System.Drawing.Point(0, 0)
        Me.lsvSatei.Name = "lsvSatei"
        Me.lsvSatei.Size = New System.Drawing.Size(1008, 172)
        Me.lsvSatei.SmallImageList = Me.ImageList1
        Me.lsvSatei.TabIndex = 0
        Me.lsvSatei.UseCompatibleStateImageBehavior = False
        Me.lsvSatei.View = System.Windows.Forms.View.Details
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Height_16.jpg")
        Me.ImageList1.Images.SetKeyName(1, "Height_18.jpg")
        Me.ImageList1.Images.SetKeyName(2, "Height_20.jpg")
        '
        'cmnuMenu
        '
        Me.cmnuMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuCopyExcelLine, Me.cmnuCopyExcelLineHankaku, Me.ToolStripMenuItem2, Me.cmnuCopySeikyu, Me.cmnuCopySeikyuHankaku, Me.ToolStripMenuItem1, Me.cmnuCopySatei, Me.cmnuCopySateiHankaku})
        Me.cmnuMenu.Name = "cmnuMenu"
        Me.cmnuMenu.Size = New System.Drawing.Size(244, 148)
        '
        'cmnuCopyExcelLine
        '
        Me.cmnuCopyExcelLine.Name = "cmnuCopyExcelLine"
        Me.cmnuCopyExcelLine.Size = New System.Drawing.Size(243, 22)
        Me.cmnuCopyExcelLine.Text = "選択行をExcel形式コピー"
        '
        'cmnuCopyExcelLineHankaku
        '
        Me.cmnuCopyExcelLineHankaku.Name = "cmnuCopyExcelLineHankaku"
        Me.cmnuCopyExcelLineHankaku.Size = New System.Drawing.Size(243, 22)
        Me.cmnuCopyExcelLineHankaku.Text = "選択行をExcel形式半角変換コピー"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(240, 6)
        '
        'cmnuCopySeikyu
        '
        Me.cmnuCopySeikyu.Name = "cmnuCopySeikyu"
        Me.cmnuCopySeikyu.Size = New System.Drawing.Size(243, 22)
        Me.cmnuCopySeikyu.Text = "請求内容コピー"
        '
        'cmnuCopySeikyuHankaku
        '
        Me.cmnuCopySeikyuHankaku.Name = "cmnuCopySeikyuHankaku"
        Me.cmnuCopySeikyuHankaku.Size = New System.Drawing.Size(243, 22)
        Me.cmnuCopySeikyuHankaku.Text = "請求内容半角変換コピー"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(240, 6)
        '
        'cmnuCopySatei
        '
        Me.cmnuCopySatei.Name = "cmnuCopySatei"
        Me.cmnuCopySatei.Size = New System.Drawing.Size(243, 22)
        Me.cmnuCopySatei.Text = "増減後内容コピー"
        '
        'cmnuCopySateiHankaku
        '
        Me.cmnuCopySateiHankaku.Name = "cmnuCopySateiHankaku"
        Me.cmnuCopySateiHankaku.Size = New System.Drawing.Size(243, 22)
        Me.cmnuCopySateiHankaku.Text = "増減後内容半角変換コピー"
        '
        'Form_Win_Satei
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1008, 201)
        Me.ContextMenuStrip = Me.cmnuMenu
        Me.Controls.Add(Me.lsvSatei)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(240, 160)
        Me.Name = "Form_Win_Satei"
        Me.Text = "査定情報"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.cmnuMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lsvSatei As System.Windows.Forms.ListView
    Friend WithEvents Timer_DispRezeptCheck As System.Windows.Forms.Timer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chkSateiD As System.Windows.Forms.CheckBox
    Friend WithEvents chkSateiC As System.Windows.Forms.CheckBox
    Friend WithEvents chkSateiB As System.Windows.Forms.CheckBox
    Friend WithEvents chkSateiA As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cmbSikibetu As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnJSet As System.Windows.Forms.Button
    Friend WithEvents lblZogenten As System.Windows.Forms.Label
    Friend WithEvents btnJClear As System.Windows.Forms.Button
    Friend WithEvents cmnuMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmnuCopySeikyu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCopySeikyuHankaku As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmnuCopySatei As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCopySateiHankaku As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents cmnuCopyExcelLine As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCopyExcelLineHankaku As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
End Class
