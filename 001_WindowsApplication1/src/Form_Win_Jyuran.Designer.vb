<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Win_Jyuran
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Win_Jyuran))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pnlDispSyubetu = New System.Windows.Forms.Panel
        Me.cmbJyuranTanni = New System.Windows.Forms.ComboBox
        Me.cmbJyuranSyakoku = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbJyuranNyugai = New System.Windows.Forms.ComboBox
        Me.pnlListEdit = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnClear = New System.Windows.Forms.Button
        Me.chkHitOnly = New System.Windows.Forms.CheckBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSuuOver = New System.Windows.Forms.TextBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.chk3Month = New System.Windows.Forms.CheckBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.chk2Month = New System.Windows.Forms.CheckBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnSearchStrType = New System.Windows.Forms.Button
        Me.txtSearchStr = New System.Windows.Forms.TextBox
        Me.btnDispChange = New System.Windows.Forms.Button
        Me.lsvJyuran = New System.Windows.Forms.ListView
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer_DispRezeptCheck = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.pnlDispSyubetu.SuspendLayout()
        Me.pnlListEdit.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.pnlDispSyubetu)
        Me.Panel1.Controls.Add(Me.pnlListEdit)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 532)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(844, 29)
        Me.Panel1.TabIndex = 1
        '
        'pnlDispSyubetu
        '
        Me.pnlDispSyubetu.Controls.Add(Me.cmbJyuranTanni)
        Me.pnlDispSyubetu.Controls.Add(Me.cmbJyuranSyakoku)
        Me.pnlDispSyubetu.Controls.Add(Me.Label5)
        Me.pnlDispSyubetu.Controls.Add(Me.Label4)
        Me.pnlDispSyubetu.Controls.Add(Me.cmbJyuranNyugai)
        Me.pnlDispSyubetu.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlDispSyubetu.Location = New System.Drawing.Point(808, 0)
        Me.pnlDispSyubetu.Name = "pnlDispSyubetu"
        Me.pnlDispSyubetu.Size = New System.Drawing.Size(336, 29)
        Me.pnlDispSyubetu.TabIndex = 1
        '
        'cmbJyuranTanni
        '
        Me.cmbJyuranTanni.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJyuranTanni.FormattingEnabled = True
        Me.cmbJyuranTanni.Items.AddRange(New Object() {"回数", "総量"})
        Me.cmbJyuranTanni.Location = New System.Drawing.Point(208, 4)
        Me.cmbJyuranTanni.Name = "cmbJyuranTanni"
        Me.cmbJyuranTanni.Size = New System.Drawing.Size(52, 21)
        Me.cmbJyuranTanni.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.cmbJyuranTanni, "上のリストをダブルクリックしても回数と総量の表示が切り替えられます。")
        '
        'cmbJyuranSyakoku
        '
        Me.cmbJyuranSyakoku.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJyuranSyakoku.FormattingEnabled = True
        Me.cmbJyuranSyakoku.Items.AddRange(New Object() {"社保と国保", "社保", "国保"})
        Me.cmbJyuranSyakoku.Location = New System.Drawing.Point(4, 4)
        Me.cmbJyuranSyakoku.Name = "cmbJyuranSyakoku"
        Me.cmbJyuranSyakoku.Size = New System.Drawing.Size(88, 21)
        Me.cmbJyuranSyakoku.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(264, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "を表示する"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(188, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(20, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "の"
        '
        'cmbJyuranNyugai
        '
        Me.cmbJyuranNyugai.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJyuranNyugai.FormattingEnabled = True
        Me.cmbJyuranNyugai.Items.AddRange(New Object() {"外来と入院", "外来のみ", "入院のみ"})
        Me.cmbJyuranNyugai.Location = New System.Drawing.Point(96, 4)
        Me.cmbJyuranNyugai.Name = "cmbJyuranNyugai"
        Me.cmbJyuranNyugai.Size = New System.Drawing.Size(88, 21)
        Me.cmbJyuranNyugai.TabIndex = 1
        '
        'pnlListEdit
        '
        Me.pnlListEdit.Controls.Add(Me.Panel3)
        Me.pnlListEdit.Controls.Add(Me.btnClear)
        Me.pnlListEdit.Controls.Add(Me.chkHitOnly)
        Me.pnlListEdit.Controls.Add(Me.Panel6)
        Me.pnlListEdit.Controls.Add(Me.Panel5)
        Me.pnlListEdit.Controls.Add(Me.Panel4)
        Me.pnlListEdit.Controls.Add(Me.Panel2)
        Me.pnlListEdit.Controls.Add(Me.btnDispChange)
        Me.pnlListEdit.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlListEdit.Location = New System.Drawing.Point(0, 0)
        Me.pnlListEdit.Name = "pnlListEdit"
        Me.pnlListEdit.Size = New System.Drawing.Size(808, 29)
        Me.pnlListEdit.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Location = New System.Drawing.Point(800, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(4, 20)
        Me.Panel3.TabIndex = 7
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(744, 2)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(48, 24)
        Me.btnClear.TabIndex = 6
        Me.btnClear.Text = "クリア"
        Me.ToolTip1.SetToolTip(Me.btnClear, "左の表示条件をクリアします")
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'chkHitOnly
        '
        Me.chkHitOnly.AutoSize = True
        Me.chkHitOnly.Location = New System.Drawing.Point(612, 6)
        Me.chkHitOnly.Name = "chkHitOnly"
        Me.chkHitOnly.Size = New System.Drawing.Size(130, 17)
        Me.chkHitOnly.TabIndex = 5
        Me.chkHitOnly.Text = "該当項目のみ表示"
        Me.ToolTip1.SetToolTip(Me.chkHitOnly, "該当項目のみ表示に切り替えた場合、左の項目で指定したものが該当した項目のみ表示します。")
        Me.chkHitOnly.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me.txtSuuOver)
        Me.Panel6.Location = New System.Drawing.Point(508, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(100, 28)
        Me.Panel6.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(60, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "以上"
        Me.ToolTip1.SetToolTip(Me.Label2, "指定した数以上に算定しているものを赤文字で表示します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "査定・返戻対策にご利用ください。")
        '
        'txtSuuOver
        '
        Me.txtSuuOver.ForeColor = System.Drawing.Color.Red
        Me.txtSuuOver.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSuuOver.Location = New System.Drawing.Point(4, 2)
        Me.txtSuuOver.Name = "txtSuuOver"
        Me.txtSuuOver.Size = New System.Drawing.Size(52, 20)
        Me.txtSuuOver.TabIndex = 0
        Me.txtSuuOver.Text = "999999"
        Me.txtSuuOver.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtSuuOver, "指定した数以上に算定しているものを赤文字で表示します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "査定・返戻対策にご利用ください。")
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.YellowGreen
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.chk3Month)
        Me.Panel5.Location = New System.Drawing.Point(420, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(88, 28)
        Me.Panel5.TabIndex = 3
        '
        'chk3Month
        '
        Me.chk3Month.AutoSize = True
        Me.chk3Month.Location = New System.Drawing.Point(4, 4)
        Me.chk3Month.Name = "chk3Month"
        Me.chk3Month.Size = New System.Drawing.Size(74, 17)
        Me.chk3Month.TabIndex = 0
        Me.chk3Month.Text = "３月以内"
        Me.ToolTip1.SetToolTip(Me.chk3Month, "３月以内に算定しているものの背景色を変更して目立たせます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "査定・返戻対策にご利用ください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.chk3Month.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.LightSalmon
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.chk2Month)
        Me.Panel4.Location = New System.Drawing.Point(356, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(64, 28)
        Me.Panel4.TabIndex = 2
        '
        'chk2Month
        '
        Me.chk2Month.AutoSize = True
        Me.chk2Month.Location = New System.Drawing.Point(4, 4)
        Me.chk2Month.Name = "chk2Month"
        Me.chk2Month.Size = New System.Drawing.Size(52, 17)
        Me.chk2Month.TabIndex = 0
        Me.chk2Month.Text = "連月"
        Me.ToolTip1.SetToolTip(Me.chk2Month, "連月算定箇所の背景色を変更して目立たせます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "査定・返戻対策にご利用ください。")
        Me.chk2Month.UseVisualStyleBackColor = False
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
        Me.txtSearchStr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSearchStr.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtSearchStr.Location = New System.Drawing.Point(144, 2)
        Me.txtSearchStr.Name = "txtSearchStr"
        Me.txtSearchStr.Size = New System.Drawing.Size(178, 20)
        Me.txtSearchStr.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtSearchStr, "指定した項目名を赤文字表示します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "項目名の一部を指定してください。スペース区切りで検索することもできます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'btnDispChange
        '
        Me.btnDispChange.Location = New System.Drawing.Point(0, 0)
        Me.btnDispChange.Name = "btnDispChange"
        Me.btnDispChange.Size = New System.Drawing.Size(28, 28)
        Me.btnDispChange.TabIndex = 0
        Me.btnDispChange.Text = "＞"
        Me.ToolTip1.SetToolTip(Me.btnDispChange, "査定・返戻対策")
        Me.btnDispChange.UseVisualStyleBackColor = True
        '
        'lsvJyuran
        '
        Me.lsvJyuran.BackColor = System.Drawing.SystemColors.Info
        Me.lsvJyuran.Cursor = System.Windows.Forms.Cursors.Default
        Me.lsvJyuran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvJyuran.FullRowSelect = True
        Me.lsvJyuran.GridLines = True
        Me.lsvJyuran.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvJyuran.HideSelection = False
        Me.lsvJyuran.Location = New System.Drawing.Point(0, 0)
        Me.lsvJyuran.MultiSelect = False
        Me.lsvJyuran.Name = "lsvJyuran"
        Me.lsvJyuran.Size = New System.Drawing.Size(844, 532)
        Me.lsvJyuran.SmallImageList = Me.ImageList1
        Me.lsvJyuran.TabIndex = 0
        Me.lsvJyuran.UseCompatibleStateImageBehavior = False
        Me.lsvJyuran.View = System.Windows.Forms.View.Details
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
        'Timer_DispRezeptCheck
        '
        '
        'Form_Win_Jyuran
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(844, 561)
        Me.Controls.Add(Me.lsvJyuran)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(240, 160)
        Me.Name = "Form_Win_Jyuran"
        Me.Text = "縦覧点検"
        Me.Panel1.ResumeLayout(False)
        Me.pnlDispSyubetu.ResumeLayout(False)
        Me.pnlDispSyubetu.PerformLayout()
        Me.pnlListEdit.ResumeLayout(False)
        Me.pnlListEdit.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbJyuranNyugai As System.Windows.Forms.ComboBox
    Friend WithEvents lsvJyuran As System.Windows.Forms.ListView
    Friend WithEvents Timer_DispRezeptCheck As System.Windows.Forms.Timer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbJyuranSyakoku As System.Windows.Forms.ComboBox
    Friend WithEvents cmbJyuranTanni As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents pnlDispSyubetu As System.Windows.Forms.Panel
    Friend WithEvents pnlListEdit As System.Windows.Forms.Panel
    Friend WithEvents btnDispChange As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSuuOver As System.Windows.Forms.TextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents chk3Month As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents chk2Month As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtSearchStr As System.Windows.Forms.TextBox
    Friend WithEvents chkHitOnly As System.Windows.Forms.CheckBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnSearchStrType As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
