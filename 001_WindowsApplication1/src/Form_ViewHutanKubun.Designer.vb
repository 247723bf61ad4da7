<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_ViewHutanKubun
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_ViewHutanKubun))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkMostTop = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnDispAll = New System.Windows.Forms.Button
        Me.btnDispLimitCheck = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.lsvHutanKubunList = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.chkMostTop)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.btnDispAll)
        Me.Panel1.Controls.Add(Me.btnDispLimitCheck)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(611, 44)
        Me.Panel1.TabIndex = 0
        '
        'chkMostTop
        '
        Me.chkMostTop.AutoSize = True
        Me.chkMostTop.Checked = True
        Me.chkMostTop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMostTop.Location = New System.Drawing.Point(8, 24)
        Me.chkMostTop.Name = "chkMostTop"
        Me.chkMostTop.Size = New System.Drawing.Size(157, 17)
        Me.chkMostTop.TabIndex = 1
        Me.chkMostTop.Text = "ウィンドウを最前面に表示"
        Me.chkMostTop.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(318, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "負担区分ガイドはチェック項目のみに限定することができます。"
        '
        'btnDispAll
        '
        Me.btnDispAll.BackColor = System.Drawing.SystemColors.Control
        Me.btnDispAll.Location = New System.Drawing.Point(516, 6)
        Me.btnDispAll.Name = "btnDispAll"
        Me.btnDispAll.Size = New System.Drawing.Size(88, 32)
        Me.btnDispAll.TabIndex = 3
        Me.btnDispAll.Text = "全項目表示"
        Me.btnDispAll.UseVisualStyleBackColor = False
        '
        'btnDispLimitCheck
        '
        Me.btnDispLimitCheck.BackColor = System.Drawing.SystemColors.Control
        Me.btnDispLimitCheck.Location = New System.Drawing.Point(372, 6)
        Me.btnDispLimitCheck.Name = "btnDispLimitCheck"
        Me.btnDispLimitCheck.Size = New System.Drawing.Size(140, 32)
        Me.btnDispLimitCheck.TabIndex = 2
        Me.btnDispLimitCheck.Text = "チェック項目のみ表示"
        Me.btnDispLimitCheck.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.Label27)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.btnClose)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 652)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(611, 37)
        Me.Panel2.TabIndex = 2
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(8, 20)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(502, 12)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "注２　国民健康保険、退職者医療又は後期高齢者医療については、医療保険をそれぞれに読み替える。"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(8, 4)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(200, 12)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "注１　○は請求点数のある管掌（法別）。"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Location = New System.Drawing.Point(516, 2)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(88, 32)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "閉じる"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'lsvHutanKubunList
        '
        Me.lsvHutanKubunList.BackColor = System.Drawing.Color.White
        Me.lsvHutanKubunList.CheckBoxes = True
        Me.lsvHutanKubunList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7})
        Me.lsvHutanKubunList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvHutanKubunList.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvHutanKubunList.FullRowSelect = True
        Me.lsvHutanKubunList.GridLines = True
        Me.lsvHutanKubunList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvHutanKubunList.HideSelection = False
        Me.lsvHutanKubunList.Location = New System.Drawing.Point(0, 44)
        Me.lsvHutanKubunList.Name = "lsvHutanKubunList"
        Me.lsvHutanKubunList.Size = New System.Drawing.Size(611, 608)
        Me.lsvHutanKubunList.SmallImageList = Me.ImageList1
        Me.lsvHutanKubunList.TabIndex = 1
        Me.lsvHutanKubunList.UseCompatibleStateImageBehavior = False
        Me.lsvHutanKubunList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ""
        Me.ColumnHeader1.Width = 21
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "負担区分コード"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "医保"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 93
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "公費①"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 93
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "公費②"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 93
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "公費③"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 93
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "公費④"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 93
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Height_14.jpg")
        Me.ImageList1.Images.SetKeyName(1, "Height_16.jpg")
        Me.ImageList1.Images.SetKeyName(2, "Height_18.jpg")
        '
        'Form_ViewHutanKubun
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(611, 689)
        Me.ControlBox = False
        Me.Controls.Add(Me.lsvHutanKubunList)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_ViewHutanKubun"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "負担区分ガイド"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnDispAll As System.Windows.Forms.Button
    Friend WithEvents btnDispLimitCheck As System.Windows.Forms.Button
    Friend WithEvents lsvHutanKubunList As System.Windows.Forms.ListView
    Friend WithEvents chkMostTop As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
End Class
