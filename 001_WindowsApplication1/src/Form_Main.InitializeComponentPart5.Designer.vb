Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'Label143
        '
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label144
        '
        Me.Label144.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label144.Location = New System.Drawing.Point(0, 1)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(92, 13)
        Me.Label144.TabIndex = 11
        Me.Label144.Text = "　処 方 せ ん"
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label138
        '
        Me.Label138.BackColor = System.Drawing.SystemColors.Info
        Me.Label138.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label138.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label138.Location = New System.Drawing.Point(0, 436)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(21, 42)
        Me.Label138.TabIndex = 46
        Me.Label138.Text = "80" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "他"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.SystemColors.Info
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.lblG700YK1)
        Me.Panel23.Controls.Add(Me.lblG700K1)
        Me.Panel23.Location = New System.Drawing.Point(281, 408)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(59, 29)
        Me.Panel23.TabIndex = 44
        '
        'lblG700YK1
        '
        Me.lblG700YK1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG700YK1.Location = New System.Drawing.Point(0, 14)
        Me.lblG700YK1.Name = "lblG700YK1"
        Me.lblG700YK1.Size = New System.Drawing.Size(57, 13)
        Me.lblG700YK1.TabIndex = 12
        Me.lblG700YK1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG700K1
        '
        Me.lblG700K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG700K1.Location = New System.Drawing.Point(0, 1)
        Me.lblG700K1.Name = "lblG700K1"
        Me.lblG700K1.Size = New System.Drawing.Size(57, 13)
        Me.lblG700K1.TabIndex = 11
        Me.lblG700K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.SystemColors.Info
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.lblG700YHO)
        Me.Panel24.Controls.Add(Me.lblG700HO)
        Me.Panel24.Controls.Add(Me.Label135)
        Me.Panel24.Controls.Add(Me.Label136)
        Me.Panel24.Location = New System.Drawing.Point(20, 408)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(262, 29)
        Me.Panel24.TabIndex = 43
        '
        'lblG700YHO
        '
        Me.lblG700YHO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG700YHO.Location = New System.Drawing.Point(92, 14)
        Me.lblG700YHO.Name = "lblG700YHO"
        Me.lblG700YHO.Size = New System.Drawing.Size(168, 13)
        Me.lblG700YHO.TabIndex = 17
        Me.lblG700YHO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG700HO
        '
        Me.lblG700HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG700HO.Location = New System.Drawing.Point(92, 1)
        Me.lblG700HO.Name = "lblG700HO"
        Me.lblG700HO.Size = New System.Drawing.Size(168, 13)
        Me.lblG700HO.TabIndex = 16
        Me.lblG700HO.Text = "回         "
        Me.lblG700HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label135
        '
        Me.Label135.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label135.Location = New System.Drawing.Point(0, 14)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(92, 13)
        Me.Label135.TabIndex = 12
        Me.Label135.Text = "　薬　　　　剤"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label136
        '
        Me.Label136.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label136.Location = New System.Drawing.Point(0, 1)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(92, 13)
        Me.Label136.TabIndex = 11
        Me.Label136.Text = "　画 像  診 断"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label137
        '
        Me.Label137.BackColor = System.Drawing.SystemColors.Info
        Me.Label137.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label137.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label137.Location = New System.Drawing.Point(0, 408)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(21, 29)
        Me.Label137.TabIndex = 42
        Me.Label137.Text = "70" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "画"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.SystemColors.Info
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.lblG600YK1)
        Me.Panel20.Controls.Add(Me.lblG600K1)
        Me.Panel20.Location = New System.Drawing.Point(281, 380)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(59, 29)
        Me.Panel20.TabIndex = 40
        '
        'lblG600YK1
        '
        Me.lblG600YK1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG600YK1.Location = New System.Drawing.Point(0, 14)
        Me.lblG600YK1.Name = "lblG600YK1"
        Me.lblG600YK1.Size = New System.Drawing.Size(57, 13)
        Me.lblG600YK1.TabIndex = 12
        Me.lblG600YK1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG600K1
        '
        Me.lblG600K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG600K1.Location = New System.Drawing.Point(0, 1)
        Me.lblG600K1.Name = "lblG600K1"
        Me.lblG600K1.Size = New System.Drawing.Size(57, 13)
        Me.lblG600K1.TabIndex = 11
        Me.lblG600K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.SystemColors.Info
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.lblG600YHO)
        Me.Panel21.Controls.Add(Me.lblG600HO)
        Me.Panel21.Controls.Add(Me.Label126)
        Me.Panel21.Controls.Add(Me.lblG600Name)
        Me.Panel21.Location = New System.Drawing.Point(20, 380)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(262, 29)
        Me.Panel21.TabIndex = 39
        '
        'lblG600YHO
        '
        Me.lblG600YHO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG600YHO.Location = New System.Drawing.Point(92, 14)
        Me.lblG600YHO.Name = "lblG600YHO"
        Me.lblG600YHO.Size = New System.Drawing.Size(168, 13)
        Me.lblG600YHO.TabIndex = 17
        Me.lblG600YHO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG600HO
        '
        Me.lblG600HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG600HO.Location = New System.Drawing.Point(92, 1)
        Me.lblG600HO.Name = "lblG600HO"
        Me.lblG600HO.Size = New System.Drawing.Size(168, 13)
        Me.lblG600HO.TabIndex = 16
        Me.lblG600HO.Text = "回         "
        Me.lblG600HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label126
        '
        Me.Label126.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label126.Location = New System.Drawing.Point(0, 14)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(92, 13)
        Me.Label126.TabIndex = 12
        Me.Label126.Text = "　薬　　　　剤"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblG600Name
        '
        Me.lblG600Name.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG600Name.Location = New System.Drawing.Point(0, 1)
        Me.lblG600Name.Name = "lblG600Name"
        Me.lblG600Name.Size = New System.Drawing.Size(92, 13)
        Me.lblG600Name.TabIndex = 11
        Me.lblG600Name.Text = "　検査 ・ 病理"
        Me.lblG600Name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label128
        '
        Me.Label128.BackColor = System.Drawing.SystemColors.Info
        Me.Label128.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label128.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label128.Location = New System.Drawing.Point(0, 380)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(21, 29)
        Me.Label128.TabIndex = 38
        Me.Label128.Text = "60" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "検"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.SystemColors.Info
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.lblG500YK1)
        Me.Panel17.Controls.Add(Me.lblG500K1)
        Me.Panel17.Location = New System.Drawing.Point(281, 352)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(59, 29)
        Me.Panel17.TabIndex = 36
        '
        'lblG500YK1
        '
        Me.lblG500YK1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG500YK1.Location = New System.Drawing.Point(0, 14)
        Me.lblG500YK1.Name = "lblG500YK1"
        Me.lblG500YK1.Size = New System.Drawing.Size(57, 13)
        Me.lblG500YK1.TabIndex = 12
        Me.lblG500YK1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG500K1
        '
        Me.lblG500K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG500K1.Location = New System.Drawing.Point(0, 1)
        Me.lblG500K1.Name = "lblG500K1"
        Me.lblG500K1.Size = New System.Drawing.Size(57, 13)
        Me.lblG500K1.TabIndex = 11
        Me.lblG500K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.SystemColors.Info
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.lblG500YHO)
        Me.Panel18.Controls.Add(Me.lblG500HO)
        Me.Panel18.Controls.Add(Me.Label117)
        Me.Panel18.Controls.Add(Me.Label118)
        Me.Panel18.Location = New System.Drawing.Point(20, 352)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(262, 29)
        Me.Panel18.TabIndex = 35
        '
        'lblG500YHO
        '
        Me.lblG500YHO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG500YHO.Location = New System.Drawing.Point(92, 14)
        Me.lblG500YHO.Name = "lblG500YHO"
        Me.lblG500YHO.Size = New System.Drawing.Size(168, 13)
        Me.lblG500YHO.TabIndex = 17
        Me.lblG500YHO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG500HO
        '
        Me.lblG500HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG500HO.Location = New System.Drawing.Point(92, 1)
        Me.lblG500HO.Name = "lblG500HO"
        Me.lblG500HO.Size = New System.Drawing.Size(168, 13)
        Me.lblG500HO.TabIndex = 16
        Me.lblG500HO.Text = "回         "
        Me.lblG500HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label117
        '
        Me.Label117.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label117.Location = New System.Drawing.Point(0, 14)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(92, 13)
        Me.Label117.TabIndex = 12
        Me.Label117.Text = "　薬　　　　剤"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label118
        '
        Me.Label118.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label118.Location = New System.Drawing.Point(0, 1)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(92, 13)
        Me.Label118.TabIndex = 11
        Me.Label118.Text = "　手術 ・ 麻酔"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label119
        '
        Me.Label119.BackColor = System.Drawing.SystemColors.Info
        Me.Label119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label119.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label119.Location = New System.Drawing.Point(0, 352)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(21, 29)
        Me.Label119.TabIndex = 34
        Me.Label119.Text = "50" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "手"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.SystemColors.Info
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.lblG400YK1)
        Me.Panel15.Controls.Add(Me.lblG400K1)
        Me.Panel15.Location = New System.Drawing.Point(281, 324)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(59, 29)
        Me.Panel15.TabIndex = 32
        '
        'lblG400YK1
        '
        Me.lblG400YK1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG400YK1.Location = New System.Drawing.Point(0, 14)
        Me.lblG400YK1.Name = "lblG400YK1"
        Me.lblG400YK1.Size = New System.Drawing.Size(57, 13)
        Me.lblG400YK1.TabIndex = 12
        Me.lblG400YK1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG400K1
        '
        Me.lblG400K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG400K1.Location = New System.Drawing.Point(0, 1)
        Me.lblG400K1.Name = "lblG400K1"
        Me.lblG400K1.Size = New System.Drawing.Size(57, 13)
        Me.lblG400K1.TabIndex = 11
        Me.lblG400K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.SystemColors.Info
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.lblG400YHO)
        Me.Panel16.Controls.Add(Me.lblG400HO)
        Me.Panel16.Controls.Add(Me.Label112)
        Me.Panel16.Controls.Add(Me.Label113)
        Me.Panel16.Location = New System.Drawing.Point(20, 324)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(262, 29)
        Me.Panel16.TabIndex = 31
        '
        'lblG400YHO
        '
        Me.lblG400YHO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG400YHO.Location = New System.Drawing.Point(92, 14)
        Me.lblG400YHO.Name = "lblG400YHO"
        Me.lblG400YHO.Size = New System.Drawing.Size(168, 13)
        Me.lblG400YHO.TabIndex = 17
        Me.lblG400YHO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG400HO
        '
        Me.lblG400HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG400HO.Location = New System.Drawing.Point(92, 1)
        Me.lblG400HO.Name = "lblG400HO"
        Me.lblG400HO.Size = New System.Drawing.Size(168, 13)
        Me.lblG400HO.TabIndex = 16
        Me.lblG400HO.Text = "回         "
        Me.lblG400HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label112
        '
        Me.Label112.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label112.Location = New System.Drawing.Point(0, 14)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(92, 13)
        Me.Label112.TabIndex = 12
        Me.Label112.Text = "　薬　　　　剤"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label113
        '
        Me.Label113.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label113.Location = New System.Drawing.Point(0, 1)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(92, 13)
        Me.Label113.TabIndex = 11
        Me.Label113.Text = "　処　　　　置"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label114
        '
        Me.Label114.BackColor = System.Drawing.SystemColors.Info
        Me.Label114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label114.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label114.Location = New System.Drawing.Point(0, 324)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(21, 29)
        Me.Label114.TabIndex = 30
        Me.Label114.Text = "40" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "処"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel60
        '
        Me.Panel60.BackColor = System.Drawing.SystemColors.Info
        Me.Panel60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel60.Controls.Add(Me.lblG331K1)
        Me.Panel60.Controls.Add(Me.lblG321K1)
        Me.Panel60.Controls.Add(Me.lblG311K1)
        Me.Panel60.Location = New System.Drawing.Point(281, 283)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(59, 42)
        Me.Panel60.TabIndex = 28
        '
        'lblG331K1
        '
        Me.lblG331K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG331K1.Location = New System.Drawing.Point(0, 27)
        Me.lblG331K1.Name = "lblG331K1"
        Me.lblG331K1.Size = New System.Drawing.Size(57, 13)
        Me.lblG331K1.TabIndex = 13
        Me.lblG331K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG321K1
        '
        Me.lblG321K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG321K1.Location = New System.Drawing.Point(0, 14)
        Me.lblG321K1.Name = "lblG321K1"
        Me.lblG321K1.Size = New System.Drawing.Size(57, 13)
        Me.lblG321K1.TabIndex = 12
        Me.lblG321K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG311K1
        '
        Me.lblG311K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG311K1.Location = New System.Drawing.Point(0, 1)
        Me.lblG311K1.Name = "lblG311K1"
        Me.lblG311K1.Size = New System.Drawing.Size(57, 13)
        Me.lblG311K1.TabIndex = 11
        Me.lblG311K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel62
        '
        Me.Panel62.BackColor = System.Drawing.SystemColors.Info
        Me.Panel62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel62.Controls.Add(Me.lblG331HO)
        Me.Panel62.Controls.Add(Me.lblG321HO)
        Me.Panel62.Controls.Add(Me.lblG311HO)
        Me.Panel62.Controls.Add(Me.Label103)
        Me.Panel62.Controls.Add(Me.Label104)
        Me.Panel62.Controls.Add(Me.Label105)
        Me.Panel62.Location = New System.Drawing.Point(20, 283)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(262, 42)
        Me.Panel62.TabIndex = 27
        '
        'lblG331HO
        '
        Me.lblG331HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG331HO.Location = New System.Drawing.Point(92, 27)
        Me.lblG331HO.Name = "lblG331HO"
        Me.lblG331HO.Size = New System.Drawing.Size(168, 13)
        Me.lblG331HO.TabIndex = 18
        Me.lblG331HO.Text = "回         "
        Me.lblG331HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG321HO
        '
        Me.lblG321HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG321HO.Location = New System.Drawing.Point(92, 14)
        Me.lblG321HO.Name = "lblG321HO"
        Me.lblG321HO.Size = New System.Drawing.Size(168, 13)
        Me.lblG321HO.TabIndex = 17
        Me.lblG321HO.Text = "回         "
        Me.lblG321HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG311HO
        '
        Me.lblG311HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG311HO.Location = New System.Drawing.Point(92, 1)
        Me.lblG311HO.Name = "lblG311HO"
        Me.lblG311HO.Size = New System.Drawing.Size(168, 13)
        Me.lblG311HO.TabIndex = 16
        Me.lblG311HO.Text = "回         "
        Me.lblG311HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label103
        '
        Me.Label103.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label103.Location = New System.Drawing.Point(0, 27)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(92, 13)
        Me.Label103.TabIndex = 13
        Me.Label103.Text = "33そ　 の 　他"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label104
        '
        Me.Label104.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label104.Location = New System.Drawing.Point(0, 14)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(92, 13)
        Me.Label104.TabIndex = 12
        Me.Label104.Text = "32静　 脈 　内"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label105
        '
        Me.Label105.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label105.Location = New System.Drawing.Point(0, 1)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(92, 13)
        Me.Label105.TabIndex = 11
        Me.Label105.Text = "31皮下・筋肉内"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.SystemColors.Info
        Me.Label89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label89.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label89.Location = New System.Drawing.Point(0, 283)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(21, 42)
        Me.Label89.TabIndex = 26
        Me.Label89.Text = "30" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "注" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "射"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel66
        '
        Me.Panel66.BackColor = System.Drawing.SystemColors.Info
        Me.Panel66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel66.Controls.Add(Me.lblG270K1)
        Me.Panel66.Controls.Add(Me.lblG260K1)
        Me.Panel66.Controls.Add(Me.lblG250K1)
        Me.Panel66.Controls.Add(Me.lblG230CK1)
        Me.Panel66.Controls.Add(Me.lblG230K1)
        Me.Panel66.Controls.Add(Me.lblG220K1)
        Me.Panel66.Controls.Add(Me.lblG210CK1)
        Me.Panel66.Controls.Add(Me.lblG210K1)
        Me.Panel66.Location = New System.Drawing.Point(281, 177)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(59, 107)
        Me.Panel66.TabIndex = 24
        '
        'lblG270K1
        '
        Me.lblG270K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG270K1.Location = New System.Drawing.Point(0, 92)
        Me.lblG270K1.Name = "lblG270K1"
        Me.lblG270K1.Size = New System.Drawing.Size(57, 13)
        Me.lblG270K1.TabIndex = 18
        Me.lblG270K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG260K1
        '
        Me.lblG260K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG260K1.Location = New System.Drawing.Point(0, 79)
        Me.lblG260K1.Name = "lblG260K1"
        Me.lblG260K1.Size = New System.Drawing.Size(57, 13)
        Me.lblG260K1.TabIndex = 17
        Me.lblG260K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG250K1
        '
        Me.lblG250K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG250K1.Location = New System.Drawing.Point(0, 66)
        Me.lblG250K1.Name = "lblG250K1"
        Me.lblG250K1.Size = New System.Drawing.Size(57, 13)
        Me.lblG250K1.TabIndex = 16
        Me.lblG250K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG230CK1
        '
        Me.lblG230CK1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG230CK1.Location = New System.Drawing.Point(0, 53)
        Me.lblG230CK1.Name = "lblG230CK1"
        Me.lblG230CK1.Size = New System.Drawing.Size(57, 13)
        Me.lblG230CK1.TabIndex = 15
        Me.lblG230CK1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG230K1
        '
        Me.lblG230K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG230K1.Location = New System.Drawing.Point(0, 40)
        Me.lblG230K1.Name = "lblG230K1"
        Me.lblG230K1.Size = New System.Drawing.Size(57, 13)
        Me.lblG230K1.TabIndex = 14
        Me.lblG230K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG220K1
        '
        Me.lblG220K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG220K1.Location = New System.Drawing.Point(0, 27)
        Me.lblG220K1.Name = "lblG220K1"
        Me.lblG220K1.Size = New System.Drawing.Size(57, 13)
        Me.lblG220K1.TabIndex = 13
        Me.lblG220K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG210CK1
        '
        Me.lblG210CK1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG210CK1.Location = New System.Drawing.Point(0, 14)
        Me.lblG210CK1.Name = "lblG210CK1"
        Me.lblG210CK1.Size = New System.Drawing.Size(57, 13)
        Me.lblG210CK1.TabIndex = 12
        Me.lblG210CK1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG210K1
        '
        Me.lblG210K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG210K1.Location = New System.Drawing.Point(0, 1)
        Me.lblG210K1.Name = "lblG210K1"
        Me.lblG210K1.Size = New System.Drawing.Size(57, 13)
        Me.lblG210K1.TabIndex = 11
        Me.lblG210K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel67
        '
        Me.Panel67.BackColor = System.Drawing.SystemColors.Info
        Me.Panel67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel67.Controls.Add(Me.lblG270HO)
        Me.Panel67.Controls.Add(Me.Label84)
        Me.Panel67.Controls.Add(Me.lblG260HO)
        Me.Panel67.Controls.Add(Me.Label82)
        Me.Panel67.Controls.Add(Me.lblG250HO)
        Me.Panel67.Controls.Add(Me.lblG230CHO)
        Me.Panel67.Controls.Add(Me.Label59)
        Me.Panel67.Controls.Add(Me.lblG230HO)
        Me.Panel67.Controls.Add(Me.lblG220HO)
        Me.Panel67.Controls.Add(Me.lblG210CHO)
        Me.Panel67.Controls.Add(Me.lblG210HO)
        Me.Panel67.Controls.Add(Me.Label64)
        Me.Panel67.Controls.Add(Me.Label65)
        Me.Panel67.Controls.Add(Me.Label66)
        Me.Panel67.Controls.Add(Me.Label67)
        Me.Panel67.Controls.Add(Me.Label68)
        Me.Panel67.Location = New System.Drawing.Point(20, 177)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(262, 107)
        Me.Panel67.TabIndex = 23
        '
        'lblG270HO
        '
        Me.lblG270HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG270HO.Location = New System.Drawing.Point(92, 92)
        Me.lblG270HO.Name = "lblG270HO"
        Me.lblG270HO.Size = New System.Drawing.Size(168, 13)
        Me.lblG270HO.TabIndex = 27
        Me.lblG270HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label84
        '
        Me.Label84.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label84.Location = New System.Drawing.Point(0, 92)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(92, 13)
        Me.Label84.TabIndex = 26
        Me.Label84.Text = "27 調　　　 基"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblG260HO
        '
        Me.lblG260HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG260HO.Location = New System.Drawing.Point(92, 79)
        Me.lblG260HO.Name = "lblG260HO"
        Me.lblG260HO.Size = New System.Drawing.Size(168, 13)
        Me.lblG260HO.TabIndex = 25
        Me.lblG260HO.Text = "回         "
        Me.lblG260HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label82
        '
        Me.Label82.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label82.Location = New System.Drawing.Point(0, 79)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(92, 13)
        Me.Label82.TabIndex = 24
        Me.Label82.Text = "26 麻　　　 毒"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblG250HO
        '
        Me.lblG250HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG250HO.Location = New System.Drawing.Point(92, 66)
        Me.lblG250HO.Name = "lblG250HO"
        Me.lblG250HO.Size = New System.Drawing.Size(168, 13)
        Me.lblG250HO.TabIndex = 23
        Me.lblG250HO.Text = "×      回         "
        Me.lblG250HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG230CHO
        '
        Me.lblG230CHO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG230CHO.Location = New System.Drawing.Point(92, 53)
        Me.lblG230CHO.Name = "lblG230CHO"
        Me.lblG230CHO.Size = New System.Drawing.Size(168, 13)
        Me.lblG230CHO.TabIndex = 20
        Me.lblG230CHO.Text = "×      回         "
        Me.lblG230CHO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label59.Location = New System.Drawing.Point(0, 66)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(92, 13)
        Me.Label59.TabIndex = 22
        Me.Label59.Text = "25 処　　　 方"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblG230HO
        '
        Me.lblG230HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG230HO.Location = New System.Drawing.Point(92, 40)
        Me.lblG230HO.Name = "lblG230HO"
        Me.lblG230HO.Size = New System.Drawing.Size(168, 13)
        Me.lblG230HO.TabIndex = 19
        Me.lblG230HO.Text = "単         "
        Me.lblG230HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG220HO
        '
        Me.lblG220HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG220HO.Location = New System.Drawing.Point(92, 27)
        Me.lblG220HO.Name = "lblG220HO"
        Me.lblG220HO.Size = New System.Drawing.Size(168, 13)
        Me.lblG220HO.TabIndex = 18
        Me.lblG220HO.Text = "単         "
        Me.lblG220HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG210CHO
        '
        Me.lblG210CHO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG210CHO.Location = New System.Drawing.Point(92, 14)
        Me.lblG210CHO.Name = "lblG210CHO"
        Me.lblG210CHO.Size = New System.Drawing.Size(168, 13)
        Me.lblG210CHO.TabIndex = 17
        Me.lblG210CHO.Text = "×      回         "
        Me.lblG210CHO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG210HO
        '
        Me.lblG210HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG210HO.Location = New System.Drawing.Point(92, 1)
        Me.lblG210HO.Name = "lblG210HO"
        Me.lblG210HO.Size = New System.Drawing.Size(168, 13)
        Me.lblG210HO.TabIndex = 16
        Me.lblG210HO.Text = "単         "
        Me.lblG210HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label64
        '
        Me.Label64.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label64.Location = New System.Drawing.Point(0, 53)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(92, 13)
        Me.Label64.TabIndex = 15
        Me.Label64.Text = "   外 用 調 剤"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label65.Location = New System.Drawing.Point(0, 40)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(92, 13)
        Me.Label65.TabIndex = 14
        Me.Label65.Text = "23 外 用 薬 剤"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label66
        '
        Me.Label66.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label66.Location = New System.Drawing.Point(0, 27)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(92, 13)
        Me.Label66.TabIndex = 13
        Me.Label66.Text = "22 頓 服 薬 剤"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label67
        '
        Me.Label67.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label67.Location = New System.Drawing.Point(0, 14)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(92, 13)
        Me.Label67.TabIndex = 12
        Me.Label67.Text = "   内 服 調 剤"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label68
        '
        Me.Label68.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label68.Location = New System.Drawing.Point(0, 1)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(92, 13)
        Me.Label68.TabIndex = 11
        Me.Label68.Text = "21 内 服 薬 剤"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.SystemColors.Info
        Me.Label56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label56.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label56.Location = New System.Drawing.Point(0, 177)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(21, 107)
        Me.Label56.TabIndex = 22
        Me.Label56.Text = "20" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "投　　　薬"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel69
        '
        Me.Panel69.BackColor = System.Drawing.SystemColors.Info
        Me.Panel69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel69.Controls.Add(Me.lblG146K1)
        Me.Panel69.Controls.Add(Me.lblG145K1)
        Me.Panel69.Controls.Add(Me.lblG144K1)
        Me.Panel69.Controls.Add(Me.lblG143K1)
        Me.Panel69.Controls.Add(Me.lblG142K1)
        Me.Panel69.Controls.Add(Me.lblG140K1)
        Me.Panel69.Location = New System.Drawing.Point(281, 97)
        Me.Panel69.Name = "Panel69"
        Me.Panel69.Size = New System.Drawing.Size(59, 81)
        Me.Panel69.TabIndex = 20
        '
        'lblG146K1
        '
        Me.lblG146K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG146K1.Location = New System.Drawing.Point(0, 66)
        Me.lblG146K1.Name = "lblG146K1"
        Me.lblG146K1.Size = New System.Drawing.Size(57, 13)
        Me.lblG146K1.TabIndex = 16
        Me.lblG146K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG145K1
        '
        Me.lblG145K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG145K1.Location = New System.Drawing.Point(0, 53)
        Me.lblG145K1.Name = "lblG145K1"
        Me.lblG145K1.Size = New System.Drawing.Size(57, 13)
        Me.lblG145K1.TabIndex = 15
        Me.lblG145K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG144K1
        '
        Me.lblG144K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG144K1.Location = New System.Drawing.Point(0, 40)
        Me.lblG144K1.Name = "lblG144K1"
        Me.lblG144K1.Size = New System.Drawing.Size(57, 13)
        Me.lblG144K1.TabIndex = 14
        Me.lblG144K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG143K1
        '
        Me.lblG143K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG143K1.Location = New System.Drawing.Point(0, 27)
        Me.lblG143K1.Name = "lblG143K1"
        Me.lblG143K1.Size = New System.Drawing.Size(57, 13)
        Me.lblG143K1.TabIndex = 13
        Me.lblG143K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG142K1
        '
        Me.lblG142K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG142K1.Location = New System.Drawing.Point(0, 14)
        Me.lblG142K1.Name = "lblG142K1"
        Me.lblG142K1.Size = New System.Drawing.Size(57, 13)
        Me.lblG142K1.TabIndex = 12
        Me.lblG142K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG140K1
        '
        Me.lblG140K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG140K1.Location = New System.Drawing.Point(0, 1)
        Me.lblG140K1.Name = "lblG140K1"
        Me.lblG140K1.Size = New System.Drawing.Size(57, 13)
        Me.lblG140K1.TabIndex = 11
        Me.lblG140K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel70
        '
        Me.Panel70.BackColor = System.Drawing.SystemColors.Info
        Me.Panel70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel70.Controls.Add(Me.lblG146HO)
        Me.Panel70.Controls.Add(Me.lblG145HO)
        Me.Panel70.Controls.Add(Me.Label54)
        Me.Panel70.Controls.Add(Me.lblG144HO)
        Me.Panel70.Controls.Add(Me.lblG143HO)
        Me.Panel70.Controls.Add(Me.lblG142HO)
        Me.Panel70.Controls.Add(Me.lblG140HO)
        Me.Panel70.Controls.Add(Me.Label55)
        Me.Panel70.Controls.Add(Me.Label57)
        Me.Panel70.Controls.Add(Me.Label58)
        Me.Panel70.Controls.Add(Me.Label60)
        Me.Panel70.Controls.Add(Me.Label61)
        Me.Panel70.Location = New System.Drawing.Point(20, 97)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(262, 81)
        Me.Panel70.TabIndex = 19
        '
        'lblG146HO
        '
        Me.lblG146HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG146HO.Location = New System.Drawing.Point(92, 66)
        Me.lblG146HO.Name = "lblG146HO"
        Me.lblG146HO.Size = New System.Drawing.Size(168, 13)
        Me.lblG146HO.TabIndex = 23
        Me.lblG146HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG145HO
        '
        Me.lblG145HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG145HO.Location = New System.Drawing.Point(92, 53)
        Me.lblG145HO.Name = "lblG145HO"
        Me.lblG145HO.Size = New System.Drawing.Size(168, 13)
        Me.lblG145HO.TabIndex = 20
        Me.lblG145HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label54.Location = New System.Drawing.Point(0, 66)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(92, 13)
        Me.Label54.TabIndex = 22
        Me.Label54.Text = "　薬　　　　剤"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblG144HO
        '
        Me.lblG144HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG144HO.Location = New System.Drawing.Point(92, 40)
        Me.lblG144HO.Name = "lblG144HO"
        Me.lblG144HO.Size = New System.Drawing.Size(168, 13)
        Me.lblG144HO.TabIndex = 19
        Me.lblG144HO.Text = "×      回         "
        Me.lblG144HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG143HO
        '
        Me.lblG143HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG143HO.Location = New System.Drawing.Point(92, 27)
        Me.lblG143HO.Name = "lblG143HO"
        Me.lblG143HO.Size = New System.Drawing.Size(168, 13)
        Me.lblG143HO.TabIndex = 18
        Me.lblG143HO.Text = "×      回         "
        Me.lblG143HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG142HO
        '
        Me.lblG142HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG142HO.Location = New System.Drawing.Point(92, 14)
        Me.lblG142HO.Name = "lblG142HO"
        Me.lblG142HO.Size = New System.Drawing.Size(168, 13)
        Me.lblG142HO.TabIndex = 17
        Me.lblG142HO.Text = "×      回         "
        Me.lblG142HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG140HO
        '
        Me.lblG140HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG140HO.Location = New System.Drawing.Point(92, 1)
        Me.lblG140HO.Name = "lblG140HO"
        Me.lblG140HO.Size = New System.Drawing.Size(168, 13)
        Me.lblG140HO.TabIndex = 16
        Me.lblG140HO.Text = "×      回         "
        Me.lblG140HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label55.Location = New System.Drawing.Point(0, 53)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(92, 13)
        Me.Label55.TabIndex = 15
        Me.Label55.Text = "　そ   の   他"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label57.Location = New System.Drawing.Point(0, 40)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(92, 13)
        Me.Label57.TabIndex = 14
        Me.Label57.Text = "　在宅患者訪問"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label58.Location = New System.Drawing.Point(0, 27)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(92, 13)
        Me.Label58.TabIndex = 13
        Me.Label58.Text = "　深夜 ・ 緊急"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label60.Location = New System.Drawing.Point(0, 14)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(92, 13)
        Me.Label60.TabIndex = 12
        Me.Label60.Text = "　夜　　　　間"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label61.Location = New System.Drawing.Point(0, 1)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(92, 13)
        Me.Label61.TabIndex = 11
        Me.Label61.Text = "　往　　　　診"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.SystemColors.Info
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label62.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label62.Location = New System.Drawing.Point(0, 97)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(21, 81)
        Me.Label62.TabIndex = 18
        Me.Label62.Text = "14" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "在　" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "宅"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblG130K1
        '
        Me.lblG130K1.BackColor = System.Drawing.SystemColors.Info
        Me.lblG130K1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblG130K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG130K1.Location = New System.Drawing.Point(281, 82)
        Me.lblG130K1.Name = "lblG130K1"
        Me.lblG130K1.Size = New System.Drawing.Size(59, 16)
        Me.lblG130K1.TabIndex = 16
        Me.lblG130K1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblG130HO
        '
        Me.lblG130HO.BackColor = System.Drawing.SystemColors.Info
        Me.lblG130HO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblG130HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG130HO.Location = New System.Drawing.Point(103, 82)
        Me.lblG130HO.Name = "lblG130HO"
        Me.lblG130HO.Size = New System.Drawing.Size(179, 16)
        Me.lblG130HO.TabIndex = 15
        Me.lblG130HO.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.SystemColors.Info
        Me.Label63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label63.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label63.Location = New System.Drawing.Point(0, 82)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(104, 16)
        Me.Label63.TabIndex = 14
        Me.Label63.Text = "13　 医学管理"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Panel72
        '
        Me.Panel72.BackColor = System.Drawing.SystemColors.Info
        Me.Panel72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel72.Controls.Add(Me.lblG125K1)
        Me.Panel72.Controls.Add(Me.lblG124K1)
        Me.Panel72.Controls.Add(Me.lblG123K1)
        Me.Panel72.Controls.Add(Me.lblG122K1)
        Me.Panel72.Controls.Add(Me.lblG120K1)
        Me.Panel72.Location = New System.Drawing.Point(281, 15)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(59, 68)
        Me.Panel72.TabIndex = 12
        '
        'lblG125K1
        '
        Me.lblG125K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG125K1.Location = New System.Drawing.Point(0, 53)
        Me.lblG125K1.Name = "lblG125K1"
        Me.lblG125K1.Size = New System.Drawing.Size(57, 13)
        Me.lblG125K1.TabIndex = 15
        Me.lblG125K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG124K1
        '
        Me.lblG124K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG124K1.Location = New System.Drawing.Point(0, 40)
        Me.lblG124K1.Name = "lblG124K1"
        Me.lblG124K1.Size = New System.Drawing.Size(57, 13)
        Me.lblG124K1.TabIndex = 14
        Me.lblG124K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG123K1
        '
        Me.lblG123K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG123K1.Location = New System.Drawing.Point(0, 27)
        Me.lblG123K1.Name = "lblG123K1"
        Me.lblG123K1.Size = New System.Drawing.Size(57, 13)
        Me.lblG123K1.TabIndex = 13
        Me.lblG123K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG122K1
        '
        Me.lblG122K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG122K1.Location = New System.Drawing.Point(0, 14)
        Me.lblG122K1.Name = "lblG122K1"
        Me.lblG122K1.Size = New System.Drawing.Size(57, 13)
        Me.lblG122K1.TabIndex = 12
        Me.lblG122K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG120K1
        '
        Me.lblG120K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG120K1.Location = New System.Drawing.Point(0, 1)
        Me.lblG120K1.Name = "lblG120K1"
        Me.lblG120K1.Size = New System.Drawing.Size(57, 13)
        Me.lblG120K1.TabIndex = 11
        Me.lblG120K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel73
        '
        Me.Panel73.BackColor = System.Drawing.SystemColors.Info
        Me.Panel73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel73.Controls.Add(Me.lblG125HO)
        Me.Panel73.Controls.Add(Me.lblG124HO)
        Me.Panel73.Controls.Add(Me.lblG123HO)
        Me.Panel73.Controls.Add(Me.lblG122HO)
        Me.Panel73.Controls.Add(Me.lblG120HO)
        Me.Panel73.Controls.Add(Me.Label69)
        Me.Panel73.Controls.Add(Me.Label70)
        Me.Panel73.Controls.Add(Me.Label71)
        Me.Panel73.Controls.Add(Me.Label72)
        Me.Panel73.Controls.Add(Me.lblGSaisin)
        Me.Panel73.Location = New System.Drawing.Point(20, 15)
        Me.Panel73.Name = "Panel73"
        Me.Panel73.Size = New System.Drawing.Size(262, 68)
        Me.Panel73.TabIndex = 11
        '
        'lblG125HO
        '
        Me.lblG125HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG125HO.Location = New System.Drawing.Point(92, 53)
        Me.lblG125HO.Name = "lblG125HO"
        Me.lblG125HO.Size = New System.Drawing.Size(168, 13)
        Me.lblG125HO.TabIndex = 20
        Me.lblG125HO.Text = "×      回         "
        Me.lblG125HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG124HO
        '
        Me.lblG124HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG124HO.Location = New System.Drawing.Point(92, 40)
        Me.lblG124HO.Name = "lblG124HO"
        Me.lblG124HO.Size = New System.Drawing.Size(168, 13)
        Me.lblG124HO.TabIndex = 19
        Me.lblG124HO.Text = "×      回         "
        Me.lblG124HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG123HO
        '
        Me.lblG123HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG123HO.Location = New System.Drawing.Point(92, 27)
        Me.lblG123HO.Name = "lblG123HO"
        Me.lblG123HO.Size = New System.Drawing.Size(168, 13)
        Me.lblG123HO.TabIndex = 18
        Me.lblG123HO.Text = "×      回         "
        Me.lblG123HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG122HO
        '
        Me.lblG122HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG122HO.Location = New System.Drawing.Point(92, 14)
        Me.lblG122HO.Name = "lblG122HO"
        Me.lblG122HO.Size = New System.Drawing.Size(168, 13)
        Me.lblG122HO.TabIndex = 17
        Me.lblG122HO.Text = "×      回         "
        Me.lblG122HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG120HO
        '
        Me.lblG120HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG120HO.Location = New System.Drawing.Point(92, 1)
        Me.lblG120HO.Name = "lblG120HO"
        Me.lblG120HO.Size = New System.Drawing.Size(168, 13)
        Me.lblG120HO.TabIndex = 16
        Me.lblG120HO.Text = "×      回         "
        Me.lblG120HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label69.Location = New System.Drawing.Point(0, 53)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(92, 13)
        Me.Label69.TabIndex = 15
        Me.Label69.Text = "　深　　　　夜"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label70
        '
        Me.Label70.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    End Sub

End Class
