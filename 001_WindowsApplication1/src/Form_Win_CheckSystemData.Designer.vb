<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Win_CheckSystemData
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Win_CheckSystemData))
        Me.Timer_DispRezeptCheck = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.cmbListAdjust = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lsvCSData = New System.Windows.Forms.ListView
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer_DispRezeptCheck
        '
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 528)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(800, 28)
        Me.Panel1.TabIndex = 6
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.cmbListAdjust)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(156, 28)
        Me.Panel3.TabIndex = 0
        '
        'cmbListAdjust
        '
        Me.cmbListAdjust.AutoCompleteCustomSource.AddRange(New String() {"する", "しない"})
        Me.cmbListAdjust.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbListAdjust.FormattingEnabled = True
        Me.cmbListAdjust.Items.AddRange(New Object() {"する", "しない"})
        Me.cmbListAdjust.Location = New System.Drawing.Point(80, 4)
        Me.cmbListAdjust.Name = "cmbListAdjust"
        Me.cmbListAdjust.Size = New System.Drawing.Size(68, 21)
        Me.cmbListAdjust.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "自動幅調整"
        '
        'lsvCSData
        '
        Me.lsvCSData.BackColor = System.Drawing.SystemColors.Info
        Me.lsvCSData.Cursor = System.Windows.Forms.Cursors.Default
        Me.lsvCSData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvCSData.FullRowSelect = True
        Me.lsvCSData.GridLines = True
        Me.lsvCSData.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvCSData.HideSelection = False
        Me.lsvCSData.Location = New System.Drawing.Point(0, 0)
        Me.lsvCSData.Name = "lsvCSData"
        Me.lsvCSData.Size = New System.Drawing.Size(800, 528)
        Me.lsvCSData.SmallImageList = Me.ImageList1
        Me.lsvCSData.TabIndex = 7
        Me.lsvCSData.UseCompatibleStateImageBehavior = False
        Me.lsvCSData.View = System.Windows.Forms.View.Details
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
        'Form_Win_CheckSystemData
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(800, 556)
        Me.Controls.Add(Me.lsvCSData)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(240, 120)
        Me.Name = "Form_Win_CheckSystemData"
        Me.Text = "点検システム"
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer_DispRezeptCheck As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cmbListAdjust As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lsvCSData As System.Windows.Forms.ListView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
End Class
