<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_PatientSearch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_PatientSearch))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblGuide0 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblGuide3 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSearchRun = New System.Windows.Forms.Button
        Me.txtSearchStr = New System.Windows.Forms.TextBox
        Me.lblGuide1 = New System.Windows.Forms.Label
        Me.lblGuide2 = New System.Windows.Forms.Label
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
        Me.Panel1.Size = New System.Drawing.Size(412, 36)
        Me.Panel1.TabIndex = 0
        '
        'lblGuide0
        '
        Me.lblGuide0.AutoSize = True
        Me.lblGuide0.Location = New System.Drawing.Point(8, 12)
        Me.lblGuide0.Name = "lblGuide0"
        Me.lblGuide0.Size = New System.Drawing.Size(212, 13)
        Me.lblGuide0.TabIndex = 0
        Me.lblGuide0.Text = "患者を検索して、レセプトを表示します。"
        Me.lblGuide0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.lblGuide3)
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnSearchRun)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 127)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(412, 41)
        Me.Panel2.TabIndex = 2
        '
        'lblGuide3
        '
        Me.lblGuide3.AutoSize = True
        Me.lblGuide3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGuide3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblGuide3.Location = New System.Drawing.Point(4, 8)
        Me.lblGuide3.Name = "lblGuide3"
        Me.lblGuide3.Size = New System.Drawing.Size(221, 24)
        Me.lblGuide3.TabIndex = 5
        Me.lblGuide3.Text = "※西暦検索する場合は、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　8桁（YYYYMMDD）で入力してください。"
        Me.lblGuide3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Location = New System.Drawing.Point(316, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(84, 32)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "検索中止"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnSearchRun
        '
        Me.btnSearchRun.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearchRun.Location = New System.Drawing.Point(228, 4)
        Me.btnSearchRun.Name = "btnSearchRun"
        Me.btnSearchRun.Size = New System.Drawing.Size(84, 32)
        Me.btnSearchRun.TabIndex = 0
        Me.btnSearchRun.Text = "検索実行"
        Me.btnSearchRun.UseVisualStyleBackColor = False
        '
        'txtSearchStr
        '
        Me.txtSearchStr.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtSearchStr.Location = New System.Drawing.Point(12, 96)
        Me.txtSearchStr.Name = "txtSearchStr"
        Me.txtSearchStr.Size = New System.Drawing.Size(388, 20)
        Me.txtSearchStr.TabIndex = 1
        '
        'lblGuide1
        '
        Me.lblGuide1.AutoSize = True
        Me.lblGuide1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGuide1.Location = New System.Drawing.Point(12, 44)
        Me.lblGuide1.Name = "lblGuide1"
        Me.lblGuide1.Size = New System.Drawing.Size(309, 13)
        Me.lblGuide1.TabIndex = 3
        Me.lblGuide1.Text = "検索する生年月日（GYYMMDD）を入力してください。"
        Me.lblGuide1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGuide2
        '
        Me.lblGuide2.AutoSize = True
        Me.lblGuide2.Location = New System.Drawing.Point(9, 64)
        Me.lblGuide2.Name = "lblGuide2"
        Me.lblGuide2.Size = New System.Drawing.Size(368, 26)
        Me.lblGuide2.TabIndex = 4
        Me.lblGuide2.Text = _
            "例）昭和12年3月21日生まれの場合は 3120321 と入力する。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "G=元号（1･M=明治、2･T=大正、3･S=昭和、4" & _
            "･H=平成、5･R=令和)"
        Me.lblGuide2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Form_PatientSearch
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(412, 168)
        Me.ControlBox = False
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
        Me.Name = "Form_PatientSearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "患者検索"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblGuide0 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSearchRun As System.Windows.Forms.Button
    Friend WithEvents txtSearchStr As System.Windows.Forms.TextBox
    Friend WithEvents lblGuide1 As System.Windows.Forms.Label
    Friend WithEvents lblGuide2 As System.Windows.Forms.Label
    Friend WithEvents lblGuide3 As System.Windows.Forms.Label
End Class
