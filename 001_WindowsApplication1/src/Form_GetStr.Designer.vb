<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_GetStr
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_GetStr))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblGuide0 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnAssine = New System.Windows.Forms.Button
        Me.lblGuide2 = New System.Windows.Forms.Label
        Me.lblGuide1 = New System.Windows.Forms.Label
        Me.txtSearchStr = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtNotSearchStr = New System.Windows.Forms.TextBox
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.lblGuide0)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(544, 36)
        Me.Panel1.TabIndex = 0
        '
        'lblGuide0
        '
        Me.lblGuide0.AutoSize = True
        Me.lblGuide0.Location = New System.Drawing.Point(8, 12)
        Me.lblGuide0.Name = "lblGuide0"
        Me.lblGuide0.Size = New System.Drawing.Size(279, 13)
        Me.lblGuide0.TabIndex = 0
        Me.lblGuide0.Text = "複数の項目が該当するように、文字列を指定します。"
        Me.lblGuide0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnAssine)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 154)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(544, 41)
        Me.Panel2.TabIndex = 6
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Location = New System.Drawing.Point(448, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(84, 32)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "指定中止"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnAssine
        '
        Me.btnAssine.BackColor = System.Drawing.SystemColors.Control
        Me.btnAssine.Location = New System.Drawing.Point(360, 4)
        Me.btnAssine.Name = "btnAssine"
        Me.btnAssine.Size = New System.Drawing.Size(84, 32)
        Me.btnAssine.TabIndex = 0
        Me.btnAssine.Text = "文字列指定"
        Me.btnAssine.UseVisualStyleBackColor = False
        '
        'lblGuide2
        '
        Me.lblGuide2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGuide2.Location = New System.Drawing.Point(112, 132)
        Me.lblGuide2.Name = "lblGuide2"
        Me.lblGuide2.Size = New System.Drawing.Size(424, 20)
        Me.lblGuide2.TabIndex = 5
        Me.lblGuide2.Text = "（いずれもスペース区切りで複数指定できます。）"
        Me.lblGuide2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGuide1
        '
        Me.lblGuide1.AutoSize = True
        Me.lblGuide1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGuide1.Location = New System.Drawing.Point(12, 48)
        Me.lblGuide1.Name = "lblGuide1"
        Me.lblGuide1.Size = New System.Drawing.Size(314, 13)
        Me.lblGuide1.TabIndex = 1
        Me.lblGuide1.Text = "対象の項目に 「含まれる文字列」 を入力してください。"
        Me.lblGuide1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSearchStr
        '
        Me.txtSearchStr.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtSearchStr.Location = New System.Drawing.Point(12, 64)
        Me.txtSearchStr.Name = "txtSearchStr"
        Me.txtSearchStr.Size = New System.Drawing.Size(520, 20)
        Me.txtSearchStr.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 92)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(314, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "対象の項目に 「含まない文字列」 を入力してください。"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNotSearchStr
        '
        Me.txtNotSearchStr.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtNotSearchStr.Location = New System.Drawing.Point(12, 108)
        Me.txtNotSearchStr.Name = "txtNotSearchStr"
        Me.txtNotSearchStr.Size = New System.Drawing.Size(520, 20)
        Me.txtNotSearchStr.TabIndex = 4
        '
        'Form_GetStr
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(544, 195)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtNotSearchStr)
        Me.Controls.Add(Me.lblGuide2)
        Me.Controls.Add(Me.lblGuide1)
        Me.Controls.Add(Me.txtSearchStr)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_GetStr"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "文字列指定"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblGuide0 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnAssine As System.Windows.Forms.Button
    Friend WithEvents lblGuide2 As System.Windows.Forms.Label
    Friend WithEvents lblGuide1 As System.Windows.Forms.Label
    Friend WithEvents txtSearchStr As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNotSearchStr As System.Windows.Forms.TextBox
End Class
