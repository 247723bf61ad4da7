<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Win_Syoki
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントをクリーンアップするために dispose をオーバーライドします。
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
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtSyoki_Bak As System.Windows.Forms.TextBox
    Friend WithEvents Timer_DispRezeptCheck As System.Windows.Forms.Timer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Win_Syoki))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pnlDPCNikkeiType = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbSyokiDPCType = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Timer_DispRezeptCheck = New System.Windows.Forms.Timer(Me.components)
        Me.txtSyoki_Bak = New System.Windows.Forms.TextBox
        Me.txtSyoki = New System.Windows.Forms.TextBox
        Me.Panel1.SuspendLayout()
        Me.pnlDPCNikkeiType.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.pnlDPCNikkeiType)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 532)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(800, 29)
        Me.Panel1.TabIndex = 1
        '
        'pnlDPCNikkeiType
        '
        Me.pnlDPCNikkeiType.Controls.Add(Me.Label2)
        Me.pnlDPCNikkeiType.Controls.Add(Me.cmbSyokiDPCType)
        Me.pnlDPCNikkeiType.Controls.Add(Me.Label1)
        Me.pnlDPCNikkeiType.Location = New System.Drawing.Point(8, 0)
        Me.pnlDPCNikkeiType.Name = "pnlDPCNikkeiType"
        Me.pnlDPCNikkeiType.Size = New System.Drawing.Size(228, 28)
        Me.pnlDPCNikkeiType.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(156, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "で表示する"
        '
        'cmbSyokiDPCType
        '
        Me.cmbSyokiDPCType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyokiDPCType.FormattingEnabled = True
        Me.cmbSyokiDPCType.Items.AddRange(New Object() {"レセプト単位", "明細単位"})
        Me.cmbSyokiDPCType.Location = New System.Drawing.Point(56, 4)
        Me.cmbSyokiDPCType.Name = "cmbSyokiDPCType"
        Me.cmbSyokiDPCType.Size = New System.Drawing.Size(96, 21)
        Me.cmbSyokiDPCType.TabIndex = 1
        Me.cmbSyokiDPCType.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ＤＰＣは"
        '
        'txtSyoki_Bak
        '
        Me.txtSyoki_Bak.BackColor = System.Drawing.SystemColors.Info
        Me.txtSyoki_Bak.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSyoki_Bak.Location = New System.Drawing.Point(0, 0)
        Me.txtSyoki_Bak.MaxLength = 65535
        Me.txtSyoki_Bak.Multiline = True
        Me.txtSyoki_Bak.Name = "txtSyoki_Bak"
        Me.txtSyoki_Bak.ReadOnly = True
        Me.txtSyoki_Bak.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSyoki_Bak.Size = New System.Drawing.Size(504, 272)
        Me.txtSyoki_Bak.TabIndex = 0
        Me.txtSyoki_Bak.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８１２３４５６７８９０１" & _
            "２３４５６７８９０"
        '
        'txtSyoki
        '
        Me.txtSyoki.BackColor = System.Drawing.SystemColors.Info
        Me.txtSyoki.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSyoki.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSyoki.Location = New System.Drawing.Point(0, 0)
        Me.txtSyoki.MaxLength = 65535
        Me.txtSyoki.Multiline = True
        Me.txtSyoki.Name = "txtSyoki"
        Me.txtSyoki.ReadOnly = True
        Me.txtSyoki.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSyoki.Size = New System.Drawing.Size(800, 532)
        Me.txtSyoki.TabIndex = 0
        Me.txtSyoki.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８１２３４５６７８９０１" & _
            "２３４５６７８９０"
        '
        'Form_Win_Syoki
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(800, 561)
        Me.Controls.Add(Me.txtSyoki)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(240, 160)
        Me.Name = "Form_Win_Syoki"
        Me.Text = "症状詳記"
        Me.Panel1.ResumeLayout(False)
        Me.pnlDPCNikkeiType.ResumeLayout(False)
        Me.pnlDPCNikkeiType.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlDPCNikkeiType As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbSyokiDPCType As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSyoki As System.Windows.Forms.TextBox
End Class
