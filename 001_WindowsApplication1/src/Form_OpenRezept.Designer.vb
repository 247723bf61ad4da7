<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_OpenRezept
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_OpenRezept))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.rdiOther = New System.Windows.Forms.RadioButton
        Me.rdiSeikyu = New System.Windows.Forms.RadioButton
        Me.rdiTenken = New System.Windows.Forms.RadioButton
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblNengetuName = New System.Windows.Forms.Label
        Me.cmbNengetu = New System.Windows.Forms.ComboBox
        Me.cmbBackMonth = New System.Windows.Forms.ComboBox
        Me.lblBackName = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblTotalMonth = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.chkSateiRead = New System.Windows.Forms.CheckBox
        Me.chkTenkenRead = New System.Windows.Forms.CheckBox
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(437, 56)
        Me.Panel1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(360, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "以下の手順により、必要なレセプトファイルを読み込んでください。"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(186, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "レセプトファイルを読み込みます。"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnOK)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 327)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(437, 48)
        Me.Panel2.TabIndex = 8
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Location = New System.Drawing.Point(340, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 32)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnOK.Location = New System.Drawing.Point(248, 8)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 32)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "ＯＫ"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Moccasin
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(324, 20)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Step.1　読み込むレセプトの種別を選択してください。"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rdiOther)
        Me.Panel3.Controls.Add(Me.rdiSeikyu)
        Me.Panel3.Controls.Add(Me.rdiTenken)
        Me.Panel3.Location = New System.Drawing.Point(12, 96)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(416, 24)
        Me.Panel3.TabIndex = 2
        '
        'rdiOther
        '
        Me.rdiOther.AutoSize = True
        Me.rdiOther.Location = New System.Drawing.Point(236, 4)
        Me.rdiOther.Name = "rdiOther"
        Me.rdiOther.Size = New System.Drawing.Size(63, 17)
        Me.rdiOther.TabIndex = 2
        Me.rdiOther.TabStop = True
        Me.rdiOther.Text = "その他"
        Me.ToolTip.SetToolTip(Me.rdiOther, "管理者の設定したレセプトファイルを読み込みます。")
        Me.rdiOther.UseVisualStyleBackColor = True
        '
        'rdiSeikyu
        '
        Me.rdiSeikyu.AutoSize = True
        Me.rdiSeikyu.Location = New System.Drawing.Point(120, 4)
        Me.rdiSeikyu.Name = "rdiSeikyu"
        Me.rdiSeikyu.Size = New System.Drawing.Size(106, 17)
        Me.rdiSeikyu.TabIndex = 1
        Me.rdiSeikyu.TabStop = True
        Me.rdiSeikyu.Text = "請求用レセプト"
        Me.ToolTip.SetToolTip(Me.rdiSeikyu, "審査機関へ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "請求済みのレセプトファイルを読み込みます。")
        Me.rdiSeikyu.UseVisualStyleBackColor = True
        '
        'rdiTenken
        '
        Me.rdiTenken.AutoSize = True
        Me.rdiTenken.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdiTenken.Location = New System.Drawing.Point(4, 4)
        Me.rdiTenken.Name = "rdiTenken"
        Me.rdiTenken.Size = New System.Drawing.Size(106, 17)
        Me.rdiTenken.TabIndex = 0
        Me.rdiTenken.TabStop = True
        Me.rdiTenken.Text = "点検用レセプト"
        Me.ToolTip.SetToolTip(Me.rdiTenken, "レセプト点検用のレセプトファイルを読み込みます。")
        Me.rdiTenken.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Location = New System.Drawing.Point(8, 128)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(420, 4)
        Me.Panel4.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Moccasin
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 140)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(352, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Step.2　読み込むレセプトの請求年月を選択してください。"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNengetuName
        '
        Me.lblNengetuName.AutoSize = True
        Me.lblNengetuName.Location = New System.Drawing.Point(6, 8)
        Me.lblNengetuName.Name = "lblNengetuName"
        Me.lblNengetuName.Size = New System.Drawing.Size(59, 13)
        Me.lblNengetuName.TabIndex = 0
        Me.lblNengetuName.Text = "請求年月"
        '
        'cmbNengetu
        '
        Me.cmbNengetu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNengetu.FormattingEnabled = True
        Me.cmbNengetu.Location = New System.Drawing.Point(6, 24)
        Me.cmbNengetu.Name = "cmbNengetu"
        Me.cmbNengetu.Size = New System.Drawing.Size(76, 21)
        Me.cmbNengetu.TabIndex = 1
        Me.ToolTip.SetToolTip(Me.cmbNengetu, "レセプトの請求年月を選択します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "診療年月の翌月を指定します。")
        '
        'cmbBackMonth
        '
        Me.cmbBackMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBackMonth.FormattingEnabled = True
        Me.cmbBackMonth.Location = New System.Drawing.Point(106, 24)
        Me.cmbBackMonth.Name = "cmbBackMonth"
        Me.cmbBackMonth.Size = New System.Drawing.Size(76, 21)
        Me.cmbBackMonth.TabIndex = 4
        Me.ToolTip.SetToolTip(Me.cmbBackMonth, "指定した月数分、請求年月から遡ってレセプトを同時に読み込みます。")
        '
        'lblBackName
        '
        Me.lblBackName.AutoSize = True
        Me.lblBackName.Location = New System.Drawing.Point(106, 8)
        Me.lblBackName.Name = "lblBackName"
        Me.lblBackName.Size = New System.Drawing.Size(72, 13)
        Me.lblBackName.TabIndex = 3
        Me.lblBackName.Text = "縦覧点検用"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(86, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(20, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "＋"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label12)
        Me.Panel9.Controls.Add(Me.Panel10)
        Me.Panel9.Controls.Add(Me.Label17)
        Me.Panel9.Location = New System.Drawing.Point(12, 168)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(416, 104)
        Me.Panel9.TabIndex = 5
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(91, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "レセプトファイル"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.SystemColors.Control
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel10.Controls.Add(Me.cmbBackMonth)
        Me.Panel10.Controls.Add(Me.Label14)
        Me.Panel10.Controls.Add(Me.lblTotalMonth)
        Me.Panel10.Controls.Add(Me.lblBackName)
        Me.Panel10.Controls.Add(Me.Label8)
        Me.Panel10.Controls.Add(Me.lblNengetuName)
        Me.Panel10.Controls.Add(Me.cmbNengetu)
        Me.Panel10.Location = New System.Drawing.Point(4, 24)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(405, 74)
        Me.Panel10.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(184, 32)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 12)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "（最大12ヵ月）"
        '
        'lblTotalMonth
        '
        Me.lblTotalMonth.AutoSize = True
        Me.lblTotalMonth.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTotalMonth.Location = New System.Drawing.Point(132, 52)
        Me.lblTotalMonth.Name = "lblTotalMonth"
        Me.lblTotalMonth.Size = New System.Drawing.Size(265, 13)
        Me.lblTotalMonth.TabIndex = 6
        Me.lblTotalMonth.Text = "→ 24ヵ月分のレセプトファイルを読み込みます。"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(156, 12)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(250, 11)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "※ レセプトを多く読み込むと、メモリを多く消費します。"
        '
        'chkSateiRead
        '
        Me.chkSateiRead.AutoSize = True
        Me.chkSateiRead.Location = New System.Drawing.Point(12, 280)
        Me.chkSateiRead.Name = "chkSateiRead"
        Me.chkSateiRead.Size = New System.Drawing.Size(212, 17)
        Me.chkSateiRead.TabIndex = 6
        Me.chkSateiRead.Text = "審査機関の査定データを読み込む"
        Me.chkSateiRead.UseVisualStyleBackColor = True
        '
        'chkTenkenRead
        '
        Me.chkTenkenRead.AutoSize = True
        Me.chkTenkenRead.Location = New System.Drawing.Point(11, 304)
        Me.chkTenkenRead.Name = "chkTenkenRead"
        Me.chkTenkenRead.Size = New System.Drawing.Size(238, 17)
        Me.chkTenkenRead.TabIndex = 7
        Me.chkTenkenRead.Text = "レセプト点検システムデータを読み込む"
        Me.chkTenkenRead.UseVisualStyleBackColor = True
        '
        'Form_OpenRezept
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(437, 375)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkTenkenRead)
        Me.Controls.Add(Me.chkSateiRead)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_OpenRezept"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "レセプトファイルを開く"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents rdiSeikyu As System.Windows.Forms.RadioButton
    Friend WithEvents rdiTenken As System.Windows.Forms.RadioButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblNengetuName As System.Windows.Forms.Label
    Friend WithEvents cmbNengetu As System.Windows.Forms.ComboBox
    Friend WithEvents cmbBackMonth As System.Windows.Forms.ComboBox
    Friend WithEvents lblBackName As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents rdiOther As System.Windows.Forms.RadioButton
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblTotalMonth As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents chkSateiRead As System.Windows.Forms.CheckBox
    Friend WithEvents chkTenkenRead As System.Windows.Forms.CheckBox
End Class
