<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Win_Nikkei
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Win_Nikkei))
        Me.Timer_DispRezeptCheck = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmbNikkeiNyugai = New System.Windows.Forms.ComboBox
        Me.cmbNikkeiTanni = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbNikkeiDTanni = New System.Windows.Forms.ComboBox
        Me.cmbNikkeiSyoryaku = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.pnlListEdit = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnClear = New System.Windows.Forms.Button
        Me.chkHitOnly = New System.Windows.Forms.CheckBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.cmbSyubetu = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSuuOver = New System.Windows.Forms.TextBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.chk2Day = New System.Windows.Forms.CheckBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnSearchStrType = New System.Windows.Forms.Button
        Me.txtSearchStr = New System.Windows.Forms.TextBox
        Me.btnDispChange = New System.Windows.Forms.Button
        Me.lsvNikkei = New System.Windows.Forms.ListView
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.pnlListEdit.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer_DispRezeptCheck
        '
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.Panel7)
        Me.Panel1.Controls.Add(Me.pnlListEdit)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 532)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(844, 29)
        Me.Panel1.TabIndex = 1
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label6)
        Me.Panel7.Controls.Add(Me.cmbNikkeiNyugai)
        Me.Panel7.Controls.Add(Me.cmbNikkeiTanni)
        Me.Panel7.Controls.Add(Me.Label4)
        Me.Panel7.Controls.Add(Me.Label5)
        Me.Panel7.Controls.Add(Me.Label1)
        Me.Panel7.Controls.Add(Me.cmbNikkeiDTanni)
        Me.Panel7.Controls.Add(Me.cmbNikkeiSyoryaku)
        Me.Panel7.Controls.Add(Me.Label3)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel7.Location = New System.Drawing.Point(780, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(592, 29)
        Me.Panel7.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(492, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "を表示する"
        '
        'cmbNikkeiNyugai
        '
        Me.cmbNikkeiNyugai.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNikkeiNyugai.FormattingEnabled = True
        Me.cmbNikkeiNyugai.Items.AddRange(New Object() {"外来と入院", "外来のみ", "入院のみ"})
        Me.cmbNikkeiNyugai.Location = New System.Drawing.Point(196, 4)
        Me.cmbNikkeiNyugai.Name = "cmbNikkeiNyugai"
        Me.cmbNikkeiNyugai.Size = New System.Drawing.Size(88, 21)
        Me.cmbNikkeiNyugai.TabIndex = 7
        '
        'cmbNikkeiTanni
        '
        Me.cmbNikkeiTanni.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNikkeiTanni.FormattingEnabled = True
        Me.cmbNikkeiTanni.Items.AddRange(New Object() {"回数", "数量"})
        Me.cmbNikkeiTanni.Location = New System.Drawing.Point(436, 4)
        Me.cmbNikkeiTanni.Name = "cmbNikkeiTanni"
        Me.cmbNikkeiTanni.Size = New System.Drawing.Size(52, 21)
        Me.cmbNikkeiTanni.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "診療のない日"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(392, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "ごとに"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(288, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "の"
        '
        'cmbNikkeiDTanni
        '
        Me.cmbNikkeiDTanni.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNikkeiDTanni.FormattingEnabled = True
        Me.cmbNikkeiDTanni.Items.AddRange(New Object() {"レセプト", "診療月"})
        Me.cmbNikkeiDTanni.Location = New System.Drawing.Point(308, 4)
        Me.cmbNikkeiDTanni.Name = "cmbNikkeiDTanni"
        Me.cmbNikkeiDTanni.Size = New System.Drawing.Size(80, 21)
        Me.cmbNikkeiDTanni.TabIndex = 3
        '
        'cmbNikkeiSyoryaku
        '
        Me.cmbNikkeiSyoryaku.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNikkeiSyoryaku.FormattingEnabled = True
        Me.cmbNikkeiSyoryaku.Items.AddRange(New Object() {"も省略せず", "は省略して"})
        Me.cmbNikkeiSyoryaku.Location = New System.Drawing.Point(92, 4)
        Me.cmbNikkeiSyoryaku.Name = "cmbNikkeiSyoryaku"
        Me.cmbNikkeiSyoryaku.Size = New System.Drawing.Size(84, 21)
        Me.cmbNikkeiSyoryaku.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(180, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "、"
        '
        'pnlListEdit
        '
        Me.pnlListEdit.Controls.Add(Me.Panel3)
        Me.pnlListEdit.Controls.Add(Me.btnClear)
        Me.pnlListEdit.Controls.Add(Me.chkHitOnly)
        Me.pnlListEdit.Controls.Add(Me.Panel6)
        Me.pnlListEdit.Controls.Add(Me.Panel4)
        Me.pnlListEdit.Controls.Add(Me.Panel2)
        Me.pnlListEdit.Controls.Add(Me.btnDispChange)
        Me.pnlListEdit.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlListEdit.Location = New System.Drawing.Point(0, 0)
        Me.pnlListEdit.Name = "pnlListEdit"
        Me.pnlListEdit.Size = New System.Drawing.Size(780, 29)
        Me.pnlListEdit.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Location = New System.Drawing.Point(772, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(4, 20)
        Me.Panel3.TabIndex = 6
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(716, 2)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(48, 24)
        Me.btnClear.TabIndex = 5
        Me.btnClear.Text = "クリア"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'chkHitOnly
        '
        Me.chkHitOnly.AutoSize = True
        Me.chkHitOnly.Location = New System.Drawing.Point(584, 7)
        Me.chkHitOnly.Name = "chkHitOnly"
        Me.chkHitOnly.Size = New System.Drawing.Size(130, 17)
        Me.chkHitOnly.TabIndex = 4
        Me.chkHitOnly.Text = "該当項目のみ表示"
        Me.chkHitOnly.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.cmbSyubetu)
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me.txtSuuOver)
        Me.Panel6.Location = New System.Drawing.Point(420, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(160, 28)
        Me.Panel6.TabIndex = 3
        '
        'cmbSyubetu
        '
        Me.cmbSyubetu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyubetu.FormattingEnabled = True
        Me.cmbSyubetu.Items.AddRange(New Object() {"すべて", "診療", "医薬", "器材"})
        Me.cmbSyubetu.Location = New System.Drawing.Point(2, 1)
        Me.cmbSyubetu.Name = "cmbSyubetu"
        Me.cmbSyubetu.Size = New System.Drawing.Size(60, 21)
        Me.cmbSyubetu.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(120, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "以上"
        '
        'txtSuuOver
        '
        Me.txtSuuOver.ForeColor = System.Drawing.Color.Red
        Me.txtSuuOver.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSuuOver.Location = New System.Drawing.Point(64, 2)
        Me.txtSuuOver.Name = "txtSuuOver"
        Me.txtSuuOver.Size = New System.Drawing.Size(52, 20)
        Me.txtSuuOver.TabIndex = 1
        Me.txtSuuOver.Text = "999999"
        Me.txtSuuOver.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.LightSalmon
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.chk2Day)
        Me.Panel4.Location = New System.Drawing.Point(356, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(64, 28)
        Me.Panel4.TabIndex = 2
        '
        'chk2Day
        '
        Me.chk2Day.AutoSize = True
        Me.chk2Day.Location = New System.Drawing.Point(4, 4)
        Me.chk2Day.Name = "chk2Day"
        Me.chk2Day.Size = New System.Drawing.Size(52, 17)
        Me.chk2Day.TabIndex = 0
        Me.chk2Day.Text = "連日"
        Me.chk2Day.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.btnSearchStrType)
        Me.Panel2.Controls.Add(Me.txtSearchStr)
        Me.Panel2.Location = New System.Drawing.Point(28, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(328, 28)
        Me.Panel2.TabIndex = 1
        '
        'btnSearchStrType
        '
        Me.btnSearchStrType.Location = New System.Drawing.Point(0, 0)
        Me.btnSearchStrType.Name = "btnSearchStrType"
        Me.btnSearchStrType.Size = New System.Drawing.Size(144, 24)
        Me.btnSearchStrType.TabIndex = 0
        Me.btnSearchStrType.Text = "項目名にすべて含む"
        Me.btnSearchStrType.UseVisualStyleBackColor = True
        '
        'txtSearchStr
        '
        Me.txtSearchStr.ForeColor = System.Drawing.Color.Red
        Me.txtSearchStr.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtSearchStr.Location = New System.Drawing.Point(144, 2)
        Me.txtSearchStr.Name = "txtSearchStr"
        Me.txtSearchStr.Size = New System.Drawing.Size(178, 20)
        Me.txtSearchStr.TabIndex = 1
        '
        'btnDispChange
        '
        Me.btnDispChange.Location = New System.Drawing.Point(0, 0)
        Me.btnDispChange.Name = "btnDispChange"
        Me.btnDispChange.Size = New System.Drawing.Size(28, 28)
        Me.btnDispChange.TabIndex = 0
        Me.btnDispChange.Text = "＞"
        Me.btnDispChange.UseVisualStyleBackColor = True
        '
        'lsvNikkei
        '
        Me.lsvNikkei.BackColor = System.Drawing.SystemColors.Info
        Me.lsvNikkei.Cursor = System.Windows.Forms.Cursors.Default
        Me.lsvNikkei.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvNikkei.FullRowSelect = True
        Me.lsvNikkei.GridLines = True
        Me.lsvNikkei.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvNikkei.HideSelection = False
        Me.lsvNikkei.Location = New System.Drawing.Point(0, 0)
        Me.lsvNikkei.Name = "lsvNikkei"
        Me.lsvNikkei.Size = New System.Drawing.Size(844, 532)
        Me.lsvNikkei.SmallImageList = Me.ImageList1
        Me.lsvNikkei.TabIndex = 0
        Me.lsvNikkei.UseCompatibleStateImageBehavior = False
        Me.lsvNikkei.View = System.Windows.Forms.View.Details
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
        'Form_Win_Nikkei
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(844, 561)
        Me.Controls.Add(Me.lsvNikkei)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(240, 240)
        Me.Name = "Form_Win_Nikkei"
        Me.Text = "日計表"
        Me.Panel1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.pnlListEdit.ResumeLayout(False)
        Me.pnlListEdit.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer_DispRezeptCheck As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lsvNikkei As System.Windows.Forms.ListView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbNikkeiSyoryaku As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbNikkeiDTanni As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbNikkeiTanni As System.Windows.Forms.ComboBox
    Friend WithEvents cmbNikkeiNyugai As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents pnlListEdit As System.Windows.Forms.Panel
    Friend WithEvents chkHitOnly As System.Windows.Forms.CheckBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSuuOver As System.Windows.Forms.TextBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents chk2Day As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtSearchStr As System.Windows.Forms.TextBox
    Friend WithEvents btnDispChange As System.Windows.Forms.Button
    Friend WithEvents cmbSyubetu As System.Windows.Forms.ComboBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnSearchStrType As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
