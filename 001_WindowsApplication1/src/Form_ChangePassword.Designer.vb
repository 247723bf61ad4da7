<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_ChangePassword
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_ChangePassword))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPasswordNow = New System.Windows.Forms.TextBox()
        Me.txtPasswordNew = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPasswordNew2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnChangePassword = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(186, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "現在のパスワード："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPasswordNow
        '
        Me.txtPasswordNow.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtPasswordNow.Location = New System.Drawing.Point(200, 12)
        Me.txtPasswordNow.MaxLength = 64
        Me.txtPasswordNow.Name = "txtPasswordNow"
        Me.txtPasswordNow.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswordNow.Size = New System.Drawing.Size(192, 22)
        Me.txtPasswordNow.TabIndex = 1
        '
        'txtPasswordNew
        '
        Me.txtPasswordNew.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtPasswordNew.Location = New System.Drawing.Point(200, 40)
        Me.txtPasswordNew.MaxLength = 64
        Me.txtPasswordNew.Name = "txtPasswordNew"
        Me.txtPasswordNew.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswordNew.Size = New System.Drawing.Size(192, 22)
        Me.txtPasswordNew.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(186, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "新しいパスワード："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPasswordNew2
        '
        Me.txtPasswordNew2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtPasswordNew2.Location = New System.Drawing.Point(200, 68)
        Me.txtPasswordNew2.MaxLength = 64
        Me.txtPasswordNew2.Name = "txtPasswordNew2"
        Me.txtPasswordNew2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswordNew2.Size = New System.Drawing.Size(192, 22)
        Me.txtPasswordNew2.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(186, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "新しいパスワードの確認入力："
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnChangePassword
        '
        Me.btnChangePassword.Location = New System.Drawing.Point(148, 100)
        Me.btnChangePassword.Name = "btnChangePassword"
        Me.btnChangePassword.Size = New System.Drawing.Size(120, 32)
        Me.btnChangePassword.TabIndex = 6
        Me.btnChangePassword.Text = "パスワードの変更"
        Me.btnChangePassword.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(272, 100)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(120, 32)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Form_ChangePassword
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(404, 141)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnChangePassword)
        Me.Controls.Add(Me.txtPasswordNew2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtPasswordNew)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPasswordNow)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_ChangePassword"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "パスワード変更"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPasswordNow As System.Windows.Forms.TextBox
    Friend WithEvents txtPasswordNew As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPasswordNew2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnChangePassword As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
