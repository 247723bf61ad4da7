<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_ViewRezeptCode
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_ViewRezeptCode))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkMostTop = New System.Windows.Forms.CheckBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnRezeptCodeSave = New System.Windows.Forms.Button
        Me.Panel49 = New System.Windows.Forms.Panel
        Me.Label34 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rdiRezeptCodeRezept = New System.Windows.Forms.RadioButton
        Me.rdiRezeptCodeMeisai = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rdiRezeptCodeDisp = New System.Windows.Forms.RadioButton
        Me.rdiRezeptCodeUnDisp = New System.Windows.Forms.RadioButton
        Me.rtbRezeptCode = New System.Windows.Forms.RichTextBox
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Timer_DispRezeptCheck = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(784, 36)
        Me.Panel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(267, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "表示中レセプトのレセプト電算コードを表示します。"
        '
        'chkMostTop
        '
        Me.chkMostTop.AutoSize = True
        Me.chkMostTop.Checked = True
        Me.chkMostTop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMostTop.Location = New System.Drawing.Point(12, 12)
        Me.chkMostTop.Name = "chkMostTop"
        Me.chkMostTop.Size = New System.Drawing.Size(157, 17)
        Me.chkMostTop.TabIndex = 1
        Me.chkMostTop.Text = "ウィンドウを最前面に表示"
        Me.chkMostTop.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.chkMostTop)
        Me.Panel2.Controls.Add(Me.btnClose)
        Me.Panel2.Controls.Add(Me.btnRezeptCodeSave)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 604)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(784, 37)
        Me.Panel2.TabIndex = 3
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClose.Location = New System.Drawing.Point(712, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(64, 30)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "閉じる"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnRezeptCodeSave
        '
        Me.btnRezeptCodeSave.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnRezeptCodeSave.Location = New System.Drawing.Point(604, 4)
        Me.btnRezeptCodeSave.Name = "btnRezeptCodeSave"
        Me.btnRezeptCodeSave.Size = New System.Drawing.Size(104, 30)
        Me.btnRezeptCodeSave.TabIndex = 3
        Me.btnRezeptCodeSave.Text = "ファイルへ保存"
        Me.btnRezeptCodeSave.UseVisualStyleBackColor = True
        '
        'Panel49
        '
        Me.Panel49.BackColor = System.Drawing.SystemColors.Control
        Me.Panel49.Controls.Add(Me.Label34)
        Me.Panel49.Controls.Add(Me.GroupBox2)
        Me.Panel49.Controls.Add(Me.GroupBox1)
        Me.Panel49.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel49.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel49.Location = New System.Drawing.Point(0, 36)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(784, 56)
        Me.Panel49.TabIndex = 4
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(504, 40)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(275, 12)
        Me.Label34.TabIndex = 2
        Me.Label34.Text = "※ 個人情報の取り扱いには十分ご注意ください。"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rdiRezeptCodeRezept)
        Me.GroupBox2.Controls.Add(Me.rdiRezeptCodeMeisai)
        Me.GroupBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(204, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(264, 44)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "表示単位"
        '
        'rdiRezeptCodeRezept
        '
        Me.rdiRezeptCodeRezept.AutoSize = True
        Me.rdiRezeptCodeRezept.Checked = True
        Me.rdiRezeptCodeRezept.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdiRezeptCodeRezept.Location = New System.Drawing.Point(12, 20)
        Me.rdiRezeptCodeRezept.Name = "rdiRezeptCodeRezept"
        Me.rdiRezeptCodeRezept.Size = New System.Drawing.Size(95, 16)
        Me.rdiRezeptCodeRezept.TabIndex = 0
        Me.rdiRezeptCodeRezept.Text = "レセプト単位"
        Me.rdiRezeptCodeRezept.UseVisualStyleBackColor = True
        '
        'rdiRezeptCodeMeisai
        '
        Me.rdiRezeptCodeMeisai.AutoSize = True
        Me.rdiRezeptCodeMeisai.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdiRezeptCodeMeisai.Location = New System.Drawing.Point(116, 20)
        Me.rdiRezeptCodeMeisai.Name = "rdiRezeptCodeMeisai"
        Me.rdiRezeptCodeMeisai.Size = New System.Drawing.Size(131, 16)
        Me.rdiRezeptCodeMeisai.TabIndex = 1
        Me.rdiRezeptCodeMeisai.Text = "明細単位（ＤＰＣ）"
        Me.rdiRezeptCodeMeisai.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdiRezeptCodeDisp)
        Me.GroupBox1.Controls.Add(Me.rdiRezeptCodeUnDisp)
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(184, 44)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "個人情報"
        '
        'rdiRezeptCodeDisp
        '
        Me.rdiRezeptCodeDisp.AutoSize = True
        Me.rdiRezeptCodeDisp.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdiRezeptCodeDisp.Location = New System.Drawing.Point(12, 20)
        Me.rdiRezeptCodeDisp.Name = "rdiRezeptCodeDisp"
        Me.rdiRezeptCodeDisp.Size = New System.Drawing.Size(71, 16)
        Me.rdiRezeptCodeDisp.TabIndex = 1
        Me.rdiRezeptCodeDisp.Text = "表示する"
        Me.rdiRezeptCodeDisp.UseVisualStyleBackColor = True
        '
        'rdiRezeptCodeUnDisp
        '
        Me.rdiRezeptCodeUnDisp.AutoSize = True
        Me.rdiRezeptCodeUnDisp.Checked = True
        Me.rdiRezeptCodeUnDisp.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdiRezeptCodeUnDisp.Location = New System.Drawing.Point(92, 20)
        Me.rdiRezeptCodeUnDisp.Name = "rdiRezeptCodeUnDisp"
        Me.rdiRezeptCodeUnDisp.Size = New System.Drawing.Size(83, 16)
        Me.rdiRezeptCodeUnDisp.TabIndex = 0
        Me.rdiRezeptCodeUnDisp.Text = "表示しない"
        Me.rdiRezeptCodeUnDisp.UseVisualStyleBackColor = True
        '
        'rtbRezeptCode
        '
        Me.rtbRezeptCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbRezeptCode.Location = New System.Drawing.Point(0, 92)
        Me.rtbRezeptCode.Name = "rtbRezeptCode"
        Me.rtbRezeptCode.Size = New System.Drawing.Size(784, 512)
        Me.rtbRezeptCode.TabIndex = 5
        Me.rtbRezeptCode.Text = ""
        '
        'Timer_DispRezeptCheck
        '
        Me.Timer_DispRezeptCheck.Interval = 500
        '
        'Form_ViewRezeptCode
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(784, 641)
        Me.ControlBox = False
        Me.Controls.Add(Me.rtbRezeptCode)
        Me.Controls.Add(Me.Panel49)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_ViewRezeptCode"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "レセプト電算コード"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel49.ResumeLayout(False)
        Me.Panel49.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkMostTop As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel49 As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rdiRezeptCodeRezept As System.Windows.Forms.RadioButton
    Friend WithEvents rdiRezeptCodeMeisai As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdiRezeptCodeDisp As System.Windows.Forms.RadioButton
    Friend WithEvents rdiRezeptCodeUnDisp As System.Windows.Forms.RadioButton
    Friend WithEvents btnRezeptCodeSave As System.Windows.Forms.Button
    Friend WithEvents rtbRezeptCode As System.Windows.Forms.RichTextBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Timer_DispRezeptCheck As System.Windows.Forms.Timer
End Class
