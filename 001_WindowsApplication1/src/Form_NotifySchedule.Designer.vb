<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_NotifySchedule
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_NotifySchedule))
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnOK = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblMessage = New System.Windows.Forms.Label
        Me.lsvScheduleList = New System.Windows.Forms.ListView
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lsvScheduleList2 = New System.Windows.Forms.ListView
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblTask1 = New System.Windows.Forms.Label
        Me.lblTask2 = New System.Windows.Forms.Label
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.btnOK)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 461)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1041, 48)
        Me.Panel2.TabIndex = 6
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnOK.Location = New System.Drawing.Point(944, 8)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 32)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "閉じる"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.lblMessage)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1041, 44)
        Me.Panel1.TabIndex = 0
        '
        'lblMessage
        '
        Me.lblMessage.AutoSize = True
        Me.lblMessage.Location = New System.Drawing.Point(12, 16)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(391, 13)
        Me.lblMessage.TabIndex = 0
        Me.lblMessage.Text = "共通スケジュールが変更されました。スケジュールを確認してください。"
        '
        'lsvScheduleList
        '
        Me.lsvScheduleList.BackColor = System.Drawing.Color.White
        Me.lsvScheduleList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader2})
        Me.lsvScheduleList.FullRowSelect = True
        Me.lsvScheduleList.GridLines = True
        Me.lsvScheduleList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvScheduleList.HideSelection = False
        Me.lsvScheduleList.Location = New System.Drawing.Point(8, 72)
        Me.lsvScheduleList.MultiSelect = False
        Me.lsvScheduleList.Name = "lsvScheduleList"
        Me.lsvScheduleList.Size = New System.Drawing.Size(536, 380)
        Me.lsvScheduleList.SmallImageList = Me.ImageList1
        Me.lsvScheduleList.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lsvScheduleList.TabIndex = 3
        Me.lsvScheduleList.TabStop = False
        Me.lsvScheduleList.UseCompatibleStateImageBehavior = False
        Me.lsvScheduleList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "年月日時"
        Me.ColumnHeader5.Width = 0
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "種別"
        Me.ColumnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader1.Width = 52
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "予定日時"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 108
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "内容"
        Me.ColumnHeader2.Width = 352
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Height_18.jpg")
        Me.ImageList1.Images.SetKeyName(1, "Height_20.jpg")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "スケジュールリスト"
        '
        'lsvScheduleList2
        '
        Me.lsvScheduleList2.BackColor = System.Drawing.Color.White
        Me.lsvScheduleList2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader8, Me.ColumnHeader10})
        Me.lsvScheduleList2.FullRowSelect = True
        Me.lsvScheduleList2.GridLines = True
        Me.lsvScheduleList2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvScheduleList2.HideSelection = False
        Me.lsvScheduleList2.Location = New System.Drawing.Point(552, 72)
        Me.lsvScheduleList2.MultiSelect = False
        Me.lsvScheduleList2.Name = "lsvScheduleList2"
        Me.lsvScheduleList2.Size = New System.Drawing.Size(480, 380)
        Me.lsvScheduleList2.SmallImageList = Me.ImageList1
        Me.lsvScheduleList2.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lsvScheduleList2.TabIndex = 8
        Me.lsvScheduleList2.TabStop = False
        Me.lsvScheduleList2.UseCompatibleStateImageBehavior = False
        Me.lsvScheduleList2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "年月日時"
        Me.ColumnHeader4.Width = 0
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "期限日時"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader8.Width = 108
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "内容"
        Me.ColumnHeader10.Width = 348
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(556, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "タスクリスト"
        '
        'lblTask1
        '
        Me.lblTask1.AutoSize = True
        Me.lblTask1.Location = New System.Drawing.Point(944, 56)
        Me.lblTask1.Name = "lblTask1"
        Me.lblTask1.Size = New System.Drawing.Size(33, 13)
        Me.lblTask1.TabIndex = 9
        Me.lblTask1.Text = "優先"
        '
        'lblTask2
        '
        Me.lblTask2.AutoSize = True
        Me.lblTask2.Location = New System.Drawing.Point(984, 56)
        Me.lblTask2.Name = "lblTask2"
        Me.lblTask2.Size = New System.Drawing.Size(46, 13)
        Me.lblTask2.TabIndex = 10
        Me.lblTask2.Text = "最優先"
        '
        'Form_NotifySchedule
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1041, 509)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblTask2)
        Me.Controls.Add(Me.lblTask1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lsvScheduleList2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lsvScheduleList)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_NotifySchedule"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "スケジュール＆タスク通知"
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents lsvScheduleList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lsvScheduleList2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblTask1 As System.Windows.Forms.Label
    Friend WithEvents lblTask2 As System.Windows.Forms.Label
End Class
