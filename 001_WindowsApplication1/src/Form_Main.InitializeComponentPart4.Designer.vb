Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.Panel50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel50.Controls.Add(Me.lsvNSKijyun)
        Me.Panel50.Location = New System.Drawing.Point(20, 354)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(93, 120)
        Me.Panel50.TabIndex = 122
        '
        'lsvNSKijyun
        '
        Me.lsvNSKijyun.BackColor = System.Drawing.SystemColors.Info
        Me.lsvNSKijyun.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lsvNSKijyun.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvNSKijyun.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvNSKijyun.FullRowSelect = True
        Me.lsvNSKijyun.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lsvNSKijyun.HideSelection = False
        Me.lsvNSKijyun.Location = New System.Drawing.Point(0, 0)
        Me.lsvNSKijyun.Margin = New System.Windows.Forms.Padding(0)
        Me.lsvNSKijyun.Name = "lsvNSKijyun"
        Me.lsvNSKijyun.Size = New System.Drawing.Size(91, 118)
        Me.lsvNSKijyun.TabIndex = 80
        Me.lsvNSKijyun.UseCompatibleStateImageBehavior = False
        Me.lsvNSKijyun.View = System.Windows.Forms.View.Details
        '
        'lblNSinryojyo
        '
        Me.lblNSinryojyo.BackColor = System.Drawing.SystemColors.Info
        Me.lblNSinryojyo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNSinryojyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNSinryojyo.Location = New System.Drawing.Point(66, 339)
        Me.lblNSinryojyo.Name = "lblNSinryojyo"
        Me.lblNSinryojyo.Size = New System.Drawing.Size(47, 16)
        Me.lblNSinryojyo.TabIndex = 121
        Me.lblNSinryojyo.Text = "診"
        Me.lblNSinryojyo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblNByoin
        '
        Me.lblNByoin.BackColor = System.Drawing.SystemColors.Info
        Me.lblNByoin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNByoin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNByoin.Location = New System.Drawing.Point(20, 339)
        Me.lblNByoin.Name = "lblNByoin"
        Me.lblNByoin.Size = New System.Drawing.Size(47, 16)
        Me.lblNByoin.TabIndex = 120
        Me.lblNByoin.Text = "病"
        Me.lblNByoin.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Panel49
        '
        Me.Panel49.BackColor = System.Drawing.SystemColors.Info
        Me.Panel49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel49.Controls.Add(Me.lblNNyuinDay)
        Me.Panel49.Controls.Add(Me.Label241)
        Me.Panel49.Location = New System.Drawing.Point(20, 324)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(262, 16)
        Me.Panel49.TabIndex = 119
        '
        'lblNNyuinDay
        '
        Me.lblNNyuinDay.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNNyuinDay.Location = New System.Drawing.Point(92, 0)
        Me.lblNNyuinDay.Name = "lblNNyuinDay"
        Me.lblNNyuinDay.Size = New System.Drawing.Size(168, 14)
        Me.lblNNyuinDay.TabIndex = 16
        Me.lblNNyuinDay.Text = "年　　　月　　　日 "
        Me.lblNNyuinDay.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label241
        '
        Me.Label241.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label241.Location = New System.Drawing.Point(0, 0)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(92, 14)
        Me.Label241.TabIndex = 11
        Me.Label241.Text = "入院年月日"
        Me.Label241.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label179
        '
        Me.Label179.BackColor = System.Drawing.SystemColors.Info
        Me.Label179.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label179.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label179.Location = New System.Drawing.Point(0, 324)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(21, 150)
        Me.Label179.TabIndex = 118
        Me.Label179.Text = "90　入　　　院"
        Me.Label179.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.SystemColors.Info
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel30.Controls.Add(Me.lblN800YK1)
        Me.Panel30.Controls.Add(Me.lblN800K1)
        Me.Panel30.Location = New System.Drawing.Point(281, 295)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(59, 30)
        Me.Panel30.TabIndex = 116
        '
        'lblN800YK1
        '
        Me.lblN800YK1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN800YK1.Location = New System.Drawing.Point(0, 14)
        Me.lblN800YK1.Name = "lblN800YK1"
        Me.lblN800YK1.Size = New System.Drawing.Size(57, 13)
        Me.lblN800YK1.TabIndex = 12
        Me.lblN800YK1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN800K1
        '
        Me.lblN800K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN800K1.Location = New System.Drawing.Point(0, 1)
        Me.lblN800K1.Name = "lblN800K1"
        Me.lblN800K1.Size = New System.Drawing.Size(57, 13)
        Me.lblN800K1.TabIndex = 11
        Me.lblN800K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.SystemColors.Info
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.lblN800YHO)
        Me.Panel31.Controls.Add(Me.lblN800HO)
        Me.Panel31.Controls.Add(Me.Label189)
        Me.Panel31.Controls.Add(Me.Label190)
        Me.Panel31.Location = New System.Drawing.Point(20, 295)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(262, 31)
        Me.Panel31.TabIndex = 115
        '
        'lblN800YHO
        '
        Me.lblN800YHO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN800YHO.Location = New System.Drawing.Point(92, 14)
        Me.lblN800YHO.Name = "lblN800YHO"
        Me.lblN800YHO.Size = New System.Drawing.Size(168, 13)
        Me.lblN800YHO.TabIndex = 17
        Me.lblN800YHO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN800HO
        '
        Me.lblN800HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN800HO.Location = New System.Drawing.Point(92, 1)
        Me.lblN800HO.Name = "lblN800HO"
        Me.lblN800HO.Size = New System.Drawing.Size(168, 13)
        Me.lblN800HO.TabIndex = 16
        Me.lblN800HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label189
        '
        Me.Label189.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label189.Location = New System.Drawing.Point(0, 14)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(92, 13)
        Me.Label189.TabIndex = 12
        Me.Label189.Text = "　 薬　　　剤"
        Me.Label189.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label190
        '
        Me.Label190.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label190.Location = New System.Drawing.Point(0, 1)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(92, 13)
        Me.Label190.TabIndex = 11
        Me.Label190.Text = "　 そ　の　他"
        Me.Label190.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label191
        '
        Me.Label191.BackColor = System.Drawing.SystemColors.Info
        Me.Label191.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label191.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label191.Location = New System.Drawing.Point(0, 295)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(21, 30)
        Me.Label191.TabIndex = 114
        Me.Label191.Text = "80他"
        Me.Label191.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel33
        '
        Me.Panel33.BackColor = System.Drawing.SystemColors.Info
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Controls.Add(Me.lblN700YK1)
        Me.Panel33.Controls.Add(Me.lblN700K1)
        Me.Panel33.Location = New System.Drawing.Point(281, 266)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(59, 30)
        Me.Panel33.TabIndex = 112
        '
        'lblN700YK1
        '
        Me.lblN700YK1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN700YK1.Location = New System.Drawing.Point(0, 14)
        Me.lblN700YK1.Name = "lblN700YK1"
        Me.lblN700YK1.Size = New System.Drawing.Size(57, 13)
        Me.lblN700YK1.TabIndex = 12
        Me.lblN700YK1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN700K1
        '
        Me.lblN700K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN700K1.Location = New System.Drawing.Point(0, 1)
        Me.lblN700K1.Name = "lblN700K1"
        Me.lblN700K1.Size = New System.Drawing.Size(57, 13)
        Me.lblN700K1.TabIndex = 11
        Me.lblN700K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel34
        '
        Me.Panel34.BackColor = System.Drawing.SystemColors.Info
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel34.Controls.Add(Me.lblN700YHO)
        Me.Panel34.Controls.Add(Me.lblN700HO)
        Me.Panel34.Controls.Add(Me.Label198)
        Me.Panel34.Controls.Add(Me.Label199)
        Me.Panel34.Location = New System.Drawing.Point(20, 266)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(262, 31)
        Me.Panel34.TabIndex = 111
        '
        'lblN700YHO
        '
        Me.lblN700YHO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN700YHO.Location = New System.Drawing.Point(92, 14)
        Me.lblN700YHO.Name = "lblN700YHO"
        Me.lblN700YHO.Size = New System.Drawing.Size(168, 13)
        Me.lblN700YHO.TabIndex = 17
        Me.lblN700YHO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN700HO
        '
        Me.lblN700HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN700HO.Location = New System.Drawing.Point(92, 1)
        Me.lblN700HO.Name = "lblN700HO"
        Me.lblN700HO.Size = New System.Drawing.Size(168, 13)
        Me.lblN700HO.TabIndex = 16
        Me.lblN700HO.Text = "回         "
        Me.lblN700HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label198
        '
        Me.Label198.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label198.Location = New System.Drawing.Point(0, 14)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(92, 13)
        Me.Label198.TabIndex = 12
        Me.Label198.Text = "　 薬　　　剤"
        Me.Label198.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label199
        '
        Me.Label199.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label199.Location = New System.Drawing.Point(0, 1)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(92, 13)
        Me.Label199.TabIndex = 11
        Me.Label199.Text = "　 画 像 診 断"
        Me.Label199.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label200
        '
        Me.Label200.BackColor = System.Drawing.SystemColors.Info
        Me.Label200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label200.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label200.Location = New System.Drawing.Point(0, 266)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(21, 30)
        Me.Label200.TabIndex = 110
        Me.Label200.Text = "70画"
        Me.Label200.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel36
        '
        Me.Panel36.BackColor = System.Drawing.SystemColors.Info
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel36.Controls.Add(Me.lblN600YK1)
        Me.Panel36.Controls.Add(Me.lblN600K1)
        Me.Panel36.Location = New System.Drawing.Point(281, 237)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(59, 30)
        Me.Panel36.TabIndex = 108
        '
        'lblN600YK1
        '
        Me.lblN600YK1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN600YK1.Location = New System.Drawing.Point(0, 14)
        Me.lblN600YK1.Name = "lblN600YK1"
        Me.lblN600YK1.Size = New System.Drawing.Size(57, 13)
        Me.lblN600YK1.TabIndex = 12
        Me.lblN600YK1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN600K1
        '
        Me.lblN600K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN600K1.Location = New System.Drawing.Point(0, 1)
        Me.lblN600K1.Name = "lblN600K1"
        Me.lblN600K1.Size = New System.Drawing.Size(57, 13)
        Me.lblN600K1.TabIndex = 11
        Me.lblN600K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel37
        '
        Me.Panel37.BackColor = System.Drawing.SystemColors.Info
        Me.Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel37.Controls.Add(Me.lblN600YHO)
        Me.Panel37.Controls.Add(Me.lblN600HO)
        Me.Panel37.Controls.Add(Me.Label207)
        Me.Panel37.Controls.Add(Me.lblN600Name)
        Me.Panel37.Location = New System.Drawing.Point(20, 237)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(262, 30)
        Me.Panel37.TabIndex = 107
        '
        'lblN600YHO
        '
        Me.lblN600YHO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN600YHO.Location = New System.Drawing.Point(92, 14)
        Me.lblN600YHO.Name = "lblN600YHO"
        Me.lblN600YHO.Size = New System.Drawing.Size(168, 13)
        Me.lblN600YHO.TabIndex = 17
        Me.lblN600YHO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN600HO
        '
        Me.lblN600HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN600HO.Location = New System.Drawing.Point(92, 1)
        Me.lblN600HO.Name = "lblN600HO"
        Me.lblN600HO.Size = New System.Drawing.Size(168, 13)
        Me.lblN600HO.TabIndex = 16
        Me.lblN600HO.Text = "回         "
        Me.lblN600HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label207
        '
        Me.Label207.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label207.Location = New System.Drawing.Point(0, 14)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(92, 13)
        Me.Label207.TabIndex = 12
        Me.Label207.Text = "　 薬　　　剤"
        Me.Label207.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblN600Name
        '
        Me.lblN600Name.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN600Name.Location = New System.Drawing.Point(0, 1)
        Me.lblN600Name.Name = "lblN600Name"
        Me.lblN600Name.Size = New System.Drawing.Size(92, 13)
        Me.lblN600Name.TabIndex = 11
        Me.lblN600Name.Text = "　 検査・病理"
        Me.lblN600Name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label209
        '
        Me.Label209.BackColor = System.Drawing.SystemColors.Info
        Me.Label209.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label209.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label209.Location = New System.Drawing.Point(0, 237)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(21, 30)
        Me.Label209.TabIndex = 106
        Me.Label209.Text = "60検"
        Me.Label209.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel39
        '
        Me.Panel39.BackColor = System.Drawing.SystemColors.Info
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel39.Controls.Add(Me.lblN500YK1)
        Me.Panel39.Controls.Add(Me.lblN500K1)
        Me.Panel39.Location = New System.Drawing.Point(281, 208)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(59, 30)
        Me.Panel39.TabIndex = 104
        '
        'lblN500YK1
        '
        Me.lblN500YK1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN500YK1.Location = New System.Drawing.Point(0, 14)
        Me.lblN500YK1.Name = "lblN500YK1"
        Me.lblN500YK1.Size = New System.Drawing.Size(57, 13)
        Me.lblN500YK1.TabIndex = 12
        Me.lblN500YK1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN500K1
        '
        Me.lblN500K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN500K1.Location = New System.Drawing.Point(0, 1)
        Me.lblN500K1.Name = "lblN500K1"
        Me.lblN500K1.Size = New System.Drawing.Size(57, 13)
        Me.lblN500K1.TabIndex = 11
        Me.lblN500K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel40
        '
        Me.Panel40.BackColor = System.Drawing.SystemColors.Info
        Me.Panel40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel40.Controls.Add(Me.lblN500YHO)
        Me.Panel40.Controls.Add(Me.lblN500HO)
        Me.Panel40.Controls.Add(Me.Label216)
        Me.Panel40.Controls.Add(Me.Label217)
        Me.Panel40.Location = New System.Drawing.Point(20, 208)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(262, 30)
        Me.Panel40.TabIndex = 103
        '
        'lblN500YHO
        '
        Me.lblN500YHO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN500YHO.Location = New System.Drawing.Point(92, 14)
        Me.lblN500YHO.Name = "lblN500YHO"
        Me.lblN500YHO.Size = New System.Drawing.Size(168, 13)
        Me.lblN500YHO.TabIndex = 17
        Me.lblN500YHO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN500HO
        '
        Me.lblN500HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN500HO.Location = New System.Drawing.Point(92, 1)
        Me.lblN500HO.Name = "lblN500HO"
        Me.lblN500HO.Size = New System.Drawing.Size(168, 13)
        Me.lblN500HO.TabIndex = 16
        Me.lblN500HO.Text = "回         "
        Me.lblN500HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label216
        '
        Me.Label216.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label216.Location = New System.Drawing.Point(0, 14)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(92, 13)
        Me.Label216.TabIndex = 12
        Me.Label216.Text = "　 薬　　　剤"
        Me.Label216.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label217
        '
        Me.Label217.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label217.Location = New System.Drawing.Point(0, 1)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(92, 13)
        Me.Label217.TabIndex = 11
        Me.Label217.Text = "　 手術・麻酔"
        Me.Label217.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label218
        '
        Me.Label218.BackColor = System.Drawing.SystemColors.Info
        Me.Label218.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label218.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label218.Location = New System.Drawing.Point(0, 208)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(21, 30)
        Me.Label218.TabIndex = 102
        Me.Label218.Text = "50手"
        Me.Label218.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel42
        '
        Me.Panel42.BackColor = System.Drawing.SystemColors.Info
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel42.Controls.Add(Me.lblN400YK1)
        Me.Panel42.Controls.Add(Me.lblN400K1)
        Me.Panel42.Location = New System.Drawing.Point(281, 179)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(59, 30)
        Me.Panel42.TabIndex = 100
        '
        'lblN400YK1
        '
        Me.lblN400YK1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN400YK1.Location = New System.Drawing.Point(0, 14)
        Me.lblN400YK1.Name = "lblN400YK1"
        Me.lblN400YK1.Size = New System.Drawing.Size(57, 13)
        Me.lblN400YK1.TabIndex = 12
        Me.lblN400YK1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN400K1
        '
        Me.lblN400K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN400K1.Location = New System.Drawing.Point(0, 1)
        Me.lblN400K1.Name = "lblN400K1"
        Me.lblN400K1.Size = New System.Drawing.Size(57, 13)
        Me.lblN400K1.TabIndex = 11
        Me.lblN400K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel43
        '
        Me.Panel43.BackColor = System.Drawing.SystemColors.Info
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel43.Controls.Add(Me.lblN400YHO)
        Me.Panel43.Controls.Add(Me.lblN400HO)
        Me.Panel43.Controls.Add(Me.Label225)
        Me.Panel43.Controls.Add(Me.Label226)
        Me.Panel43.Location = New System.Drawing.Point(20, 179)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(262, 30)
        Me.Panel43.TabIndex = 99
        '
        'lblN400YHO
        '
        Me.lblN400YHO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN400YHO.Location = New System.Drawing.Point(92, 14)
        Me.lblN400YHO.Name = "lblN400YHO"
        Me.lblN400YHO.Size = New System.Drawing.Size(168, 13)
        Me.lblN400YHO.TabIndex = 17
        Me.lblN400YHO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN400HO
        '
        Me.lblN400HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN400HO.Location = New System.Drawing.Point(92, 1)
        Me.lblN400HO.Name = "lblN400HO"
        Me.lblN400HO.Size = New System.Drawing.Size(168, 13)
        Me.lblN400HO.TabIndex = 16
        Me.lblN400HO.Text = "回         "
        Me.lblN400HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label225
        '
        Me.Label225.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label225.Location = New System.Drawing.Point(0, 14)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(92, 13)
        Me.Label225.TabIndex = 12
        Me.Label225.Text = "　 薬　　　剤"
        Me.Label225.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label226
        '
        Me.Label226.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label226.Location = New System.Drawing.Point(0, 1)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(92, 13)
        Me.Label226.TabIndex = 11
        Me.Label226.Text = "　 処　　　置"
        Me.Label226.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label227
        '
        Me.Label227.BackColor = System.Drawing.SystemColors.Info
        Me.Label227.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label227.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label227.Location = New System.Drawing.Point(0, 179)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(21, 30)
        Me.Label227.TabIndex = 98
        Me.Label227.Text = "40" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "処"
        Me.Label227.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel45
        '
        Me.Panel45.BackColor = System.Drawing.SystemColors.Info
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel45.Controls.Add(Me.lblN331K1)
        Me.Panel45.Controls.Add(Me.lblN321K1)
        Me.Panel45.Controls.Add(Me.lblN311K1)
        Me.Panel45.Location = New System.Drawing.Point(281, 138)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(59, 42)
        Me.Panel45.TabIndex = 96
        '
        'lblN331K1
        '
        Me.lblN331K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN331K1.Location = New System.Drawing.Point(0, 27)
        Me.lblN331K1.Name = "lblN331K1"
        Me.lblN331K1.Size = New System.Drawing.Size(57, 13)
        Me.lblN331K1.TabIndex = 13
        Me.lblN331K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN321K1
        '
        Me.lblN321K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN321K1.Location = New System.Drawing.Point(0, 14)
        Me.lblN321K1.Name = "lblN321K1"
        Me.lblN321K1.Size = New System.Drawing.Size(57, 13)
        Me.lblN321K1.TabIndex = 12
        Me.lblN321K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN311K1
        '
        Me.lblN311K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN311K1.Location = New System.Drawing.Point(0, 1)
        Me.lblN311K1.Name = "lblN311K1"
        Me.lblN311K1.Size = New System.Drawing.Size(57, 13)
        Me.lblN311K1.TabIndex = 11
        Me.lblN311K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel46
        '
        Me.Panel46.BackColor = System.Drawing.SystemColors.Info
        Me.Panel46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel46.Controls.Add(Me.lblN331HO)
        Me.Panel46.Controls.Add(Me.lblN321HO)
        Me.Panel46.Controls.Add(Me.lblN311HO)
        Me.Panel46.Controls.Add(Me.Label237)
        Me.Panel46.Controls.Add(Me.Label238)
        Me.Panel46.Controls.Add(Me.Label239)
        Me.Panel46.Location = New System.Drawing.Point(20, 138)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(262, 42)
        Me.Panel46.TabIndex = 95
        '
        'lblN331HO
        '
        Me.lblN331HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN331HO.Location = New System.Drawing.Point(92, 27)
        Me.lblN331HO.Name = "lblN331HO"
        Me.lblN331HO.Size = New System.Drawing.Size(168, 13)
        Me.lblN331HO.TabIndex = 18
        Me.lblN331HO.Text = "回         "
        Me.lblN331HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN321HO
        '
        Me.lblN321HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN321HO.Location = New System.Drawing.Point(92, 14)
        Me.lblN321HO.Name = "lblN321HO"
        Me.lblN321HO.Size = New System.Drawing.Size(168, 13)
        Me.lblN321HO.TabIndex = 17
        Me.lblN321HO.Text = "回         "
        Me.lblN321HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN311HO
        '
        Me.lblN311HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN311HO.Location = New System.Drawing.Point(92, 1)
        Me.lblN311HO.Name = "lblN311HO"
        Me.lblN311HO.Size = New System.Drawing.Size(168, 13)
        Me.lblN311HO.TabIndex = 16
        Me.lblN311HO.Text = "回         "
        Me.lblN311HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label237
        '
        Me.Label237.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label237.Location = New System.Drawing.Point(0, 27)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(92, 13)
        Me.Label237.TabIndex = 13
        Me.Label237.Text = "33 そ　の　他"
        Me.Label237.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label238
        '
        Me.Label238.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label238.Location = New System.Drawing.Point(0, 14)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(92, 13)
        Me.Label238.TabIndex = 12
        Me.Label238.Text = "32 静　脈　内"
        Me.Label238.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label239
        '
        Me.Label239.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label239.Location = New System.Drawing.Point(0, 1)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(92, 13)
        Me.Label239.TabIndex = 11
        Me.Label239.Text = "31 皮下筋肉内"
        Me.Label239.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label240
        '
        Me.Label240.BackColor = System.Drawing.SystemColors.Info
        Me.Label240.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label240.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label240.Location = New System.Drawing.Point(0, 138)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(21, 42)
        Me.Label240.TabIndex = 94
        Me.Label240.Text = "30" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "注" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "射"
        Me.Label240.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel48
        '
        Me.Panel48.BackColor = System.Drawing.SystemColors.Info
        Me.Panel48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel48.Controls.Add(Me.lblN280K1)
        Me.Panel48.Controls.Add(Me.lblN270K1)
        Me.Panel48.Controls.Add(Me.lblN260K1)
        Me.Panel48.Controls.Add(Me.lblN240K1)
        Me.Panel48.Controls.Add(Me.lblN230K1)
        Me.Panel48.Controls.Add(Me.lblN220K1)
        Me.Panel48.Controls.Add(Me.lblN210K1)
        Me.Panel48.Location = New System.Drawing.Point(281, 45)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(59, 94)
        Me.Panel48.TabIndex = 92
        '
        'lblN280K1
        '
        Me.lblN280K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN280K1.Location = New System.Drawing.Point(0, 79)
        Me.lblN280K1.Name = "lblN280K1"
        Me.lblN280K1.Size = New System.Drawing.Size(57, 13)
        Me.lblN280K1.TabIndex = 17
        Me.lblN280K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN270K1
        '
        Me.lblN270K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN270K1.Location = New System.Drawing.Point(0, 66)
        Me.lblN270K1.Name = "lblN270K1"
        Me.lblN270K1.Size = New System.Drawing.Size(57, 13)
        Me.lblN270K1.TabIndex = 16
        Me.lblN270K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN260K1
        '
        Me.lblN260K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN260K1.Location = New System.Drawing.Point(0, 53)
        Me.lblN260K1.Name = "lblN260K1"
        Me.lblN260K1.Size = New System.Drawing.Size(57, 13)
        Me.lblN260K1.TabIndex = 15
        Me.lblN260K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN240K1
        '
        Me.lblN240K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN240K1.Location = New System.Drawing.Point(0, 40)
        Me.lblN240K1.Name = "lblN240K1"
        Me.lblN240K1.Size = New System.Drawing.Size(57, 13)
        Me.lblN240K1.TabIndex = 14
        Me.lblN240K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN230K1
        '
        Me.lblN230K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN230K1.Location = New System.Drawing.Point(0, 27)
        Me.lblN230K1.Name = "lblN230K1"
        Me.lblN230K1.Size = New System.Drawing.Size(57, 13)
        Me.lblN230K1.TabIndex = 13
        Me.lblN230K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN220K1
        '
        Me.lblN220K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN220K1.Location = New System.Drawing.Point(0, 14)
        Me.lblN220K1.Name = "lblN220K1"
        Me.lblN220K1.Size = New System.Drawing.Size(57, 13)
        Me.lblN220K1.TabIndex = 12
        Me.lblN220K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN210K1
        '
        Me.lblN210K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN210K1.Location = New System.Drawing.Point(0, 1)
        Me.lblN210K1.Name = "lblN210K1"
        Me.lblN210K1.Size = New System.Drawing.Size(57, 13)
        Me.lblN210K1.TabIndex = 11
        Me.lblN210K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel61
        '
        Me.Panel61.BackColor = System.Drawing.SystemColors.Info
        Me.Panel61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel61.Controls.Add(Me.lblN280HO)
        Me.Panel61.Controls.Add(Me.Label53)
        Me.Panel61.Controls.Add(Me.lblN270HO)
        Me.Panel61.Controls.Add(Me.lblN260HO)
        Me.Panel61.Controls.Add(Me.Label263)
        Me.Panel61.Controls.Add(Me.lblN240HO)
        Me.Panel61.Controls.Add(Me.lblN230HO)
        Me.Panel61.Controls.Add(Me.lblN220HO)
        Me.Panel61.Controls.Add(Me.lblN210HO)
        Me.Panel61.Controls.Add(Me.Label268)
        Me.Panel61.Controls.Add(Me.Label269)
        Me.Panel61.Controls.Add(Me.Label270)
        Me.Panel61.Controls.Add(Me.Label271)
        Me.Panel61.Controls.Add(Me.Label272)
        Me.Panel61.Location = New System.Drawing.Point(20, 45)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(262, 94)
        Me.Panel61.TabIndex = 91
        '
        'lblN280HO
        '
        Me.lblN280HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN280HO.Location = New System.Drawing.Point(92, 79)
        Me.lblN280HO.Name = "lblN280HO"
        Me.lblN280HO.Size = New System.Drawing.Size(168, 13)
        Me.lblN280HO.TabIndex = 25
        Me.lblN280HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label53.Location = New System.Drawing.Point(0, 79)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(92, 13)
        Me.Label53.TabIndex = 24
        Me.Label53.Text = "28 そ　の　他"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblN270HO
        '
        Me.lblN270HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN270HO.Location = New System.Drawing.Point(92, 66)
        Me.lblN270HO.Name = "lblN270HO"
        Me.lblN270HO.Size = New System.Drawing.Size(168, 13)
        Me.lblN270HO.TabIndex = 23
        Me.lblN270HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN260HO
        '
        Me.lblN260HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN260HO.Location = New System.Drawing.Point(92, 53)
        Me.lblN260HO.Name = "lblN260HO"
        Me.lblN260HO.Size = New System.Drawing.Size(168, 13)
        Me.lblN260HO.TabIndex = 20
        Me.lblN260HO.Text = "日         "
        Me.lblN260HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label263
        '
        Me.Label263.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label263.Location = New System.Drawing.Point(0, 66)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(92, 13)
        Me.Label263.TabIndex = 22
        Me.Label263.Text = "27 調　　　基"
        Me.Label263.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblN240HO
        '
        Me.lblN240HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN240HO.Location = New System.Drawing.Point(92, 40)
        Me.lblN240HO.Name = "lblN240HO"
        Me.lblN240HO.Size = New System.Drawing.Size(168, 13)
        Me.lblN240HO.TabIndex = 19
        Me.lblN240HO.Text = "日         "
        Me.lblN240HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN230HO
        '
        Me.lblN230HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN230HO.Location = New System.Drawing.Point(92, 27)
        Me.lblN230HO.Name = "lblN230HO"
        Me.lblN230HO.Size = New System.Drawing.Size(168, 13)
        Me.lblN230HO.TabIndex = 18
        Me.lblN230HO.Text = "単         "
        Me.lblN230HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN220HO
        '
        Me.lblN220HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN220HO.Location = New System.Drawing.Point(92, 14)
        Me.lblN220HO.Name = "lblN220HO"
        Me.lblN220HO.Size = New System.Drawing.Size(168, 13)
        Me.lblN220HO.TabIndex = 17
        Me.lblN220HO.Text = "単         "
        Me.lblN220HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN210HO
        '
        Me.lblN210HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN210HO.Location = New System.Drawing.Point(92, 1)
        Me.lblN210HO.Name = "lblN210HO"
        Me.lblN210HO.Size = New System.Drawing.Size(168, 13)
        Me.lblN210HO.TabIndex = 16
        Me.lblN210HO.Text = "単         "
        Me.lblN210HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label268
        '
        Me.Label268.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label268.Location = New System.Drawing.Point(0, 53)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(92, 13)
        Me.Label268.TabIndex = 15
        Me.Label268.Text = "26 麻　　　毒"
        Me.Label268.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label269
        '
        Me.Label269.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label269.Location = New System.Drawing.Point(0, 40)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(92, 13)
        Me.Label269.TabIndex = 14
        Me.Label269.Text = "24 調　　　剤"
        Me.Label269.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label270
        '
        Me.Label270.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label270.Location = New System.Drawing.Point(0, 27)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(92, 13)
        Me.Label270.TabIndex = 13
        Me.Label270.Text = "23 外　　　用"
        Me.Label270.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label271
        '
        Me.Label271.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label271.Location = New System.Drawing.Point(0, 14)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(92, 13)
        Me.Label271.TabIndex = 12
        Me.Label271.Text = "22 頓　　　服"
        Me.Label271.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label272
        '
        Me.Label272.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label272.Location = New System.Drawing.Point(0, 1)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(92, 13)
        Me.Label272.TabIndex = 11
        Me.Label272.Text = "21 内　　　服"
        Me.Label272.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label273
        '
        Me.Label273.BackColor = System.Drawing.SystemColors.Info
        Me.Label273.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label273.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label273.Location = New System.Drawing.Point(0, 45)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(21, 94)
        Me.Label273.TabIndex = 90
        Me.Label273.Text = "20" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "投" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "薬"
        Me.Label273.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblN140K1
        '
        Me.lblN140K1.BackColor = System.Drawing.SystemColors.Info
        Me.lblN140K1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN140K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN140K1.Location = New System.Drawing.Point(281, 30)
        Me.lblN140K1.Name = "lblN140K1"
        Me.lblN140K1.Size = New System.Drawing.Size(59, 16)
        Me.lblN140K1.TabIndex = 88
        Me.lblN140K1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblN140HO
        '
        Me.lblN140HO.BackColor = System.Drawing.SystemColors.Info
        Me.lblN140HO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN140HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN140HO.Location = New System.Drawing.Point(99, 30)
        Me.lblN140HO.Name = "lblN140HO"
        Me.lblN140HO.Size = New System.Drawing.Size(183, 16)
        Me.lblN140HO.TabIndex = 87
        Me.lblN140HO.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label277
        '
        Me.Label277.BackColor = System.Drawing.SystemColors.Info
        Me.Label277.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label277.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label277.Location = New System.Drawing.Point(0, 30)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(100, 16)
        Me.Label277.TabIndex = 86
        Me.Label277.Text = "14　 在　　宅"
        Me.Label277.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblN130K1
        '
        Me.lblN130K1.BackColor = System.Drawing.SystemColors.Info
        Me.lblN130K1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN130K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN130K1.Location = New System.Drawing.Point(281, 15)
        Me.lblN130K1.Name = "lblN130K1"
        Me.lblN130K1.Size = New System.Drawing.Size(59, 16)
        Me.lblN130K1.TabIndex = 52
        Me.lblN130K1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblN130HO
        '
        Me.lblN130HO.BackColor = System.Drawing.SystemColors.Info
        Me.lblN130HO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN130HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN130HO.Location = New System.Drawing.Point(99, 15)
        Me.lblN130HO.Name = "lblN130HO"
        Me.lblN130HO.Size = New System.Drawing.Size(183, 16)
        Me.lblN130HO.TabIndex = 51
        Me.lblN130HO.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblN130Name
        '
        Me.lblN130Name.BackColor = System.Drawing.SystemColors.Info
        Me.lblN130Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN130Name.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN130Name.Location = New System.Drawing.Point(0, 15)
        Me.lblN130Name.Name = "lblN130Name"
        Me.lblN130Name.Size = New System.Drawing.Size(100, 16)
        Me.lblN130Name.TabIndex = 50
        Me.lblN130Name.Text = "13　 医学管理"
        Me.lblN130Name.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblN110K1
        '
        Me.lblN110K1.BackColor = System.Drawing.SystemColors.Info
        Me.lblN110K1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN110K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN110K1.Location = New System.Drawing.Point(281, 0)
        Me.lblN110K1.Name = "lblN110K1"
        Me.lblN110K1.Size = New System.Drawing.Size(59, 16)
        Me.lblN110K1.TabIndex = 6
        Me.lblN110K1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblN110HO
        '
        Me.lblN110HO.BackColor = System.Drawing.SystemColors.Info
        Me.lblN110HO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblN110HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN110HO.Location = New System.Drawing.Point(99, 0)
        Me.lblN110HO.Name = "lblN110HO"
        Me.lblN110HO.Size = New System.Drawing.Size(183, 16)
        Me.lblN110HO.TabIndex = 5
        Me.lblN110HO.Text = "回         "
        Me.lblN110HO.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblSyosinN
        '
        Me.lblSyosinN.BackColor = System.Drawing.SystemColors.Info
        Me.lblSyosinN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSyosinN.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSyosinN.Location = New System.Drawing.Point(0, 0)
        Me.lblSyosinN.Name = "lblSyosinN"
        Me.lblSyosinN.Size = New System.Drawing.Size(100, 16)
        Me.lblSyosinN.TabIndex = 4
        Me.lblSyosinN.Text = "11 　初　　診"
        Me.lblSyosinN.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'pnlTGairai
        '
        Me.pnlTGairai.Controls.Add(Me.Panel26)
        Me.pnlTGairai.Controls.Add(Me.Panel25)
        Me.pnlTGairai.Controls.Add(Me.Label138)
        Me.pnlTGairai.Controls.Add(Me.Panel23)
        Me.pnlTGairai.Controls.Add(Me.Panel24)
        Me.pnlTGairai.Controls.Add(Me.Label137)
        Me.pnlTGairai.Controls.Add(Me.Panel20)
        Me.pnlTGairai.Controls.Add(Me.Panel21)
        Me.pnlTGairai.Controls.Add(Me.Label128)
        Me.pnlTGairai.Controls.Add(Me.Panel17)
        Me.pnlTGairai.Controls.Add(Me.Panel18)
        Me.pnlTGairai.Controls.Add(Me.Label119)
        Me.pnlTGairai.Controls.Add(Me.Panel15)
        Me.pnlTGairai.Controls.Add(Me.Panel16)
        Me.pnlTGairai.Controls.Add(Me.Label114)
        Me.pnlTGairai.Controls.Add(Me.Panel60)
        Me.pnlTGairai.Controls.Add(Me.Panel62)
        Me.pnlTGairai.Controls.Add(Me.Label89)
        Me.pnlTGairai.Controls.Add(Me.Panel66)
        Me.pnlTGairai.Controls.Add(Me.Panel67)
        Me.pnlTGairai.Controls.Add(Me.Label56)
        Me.pnlTGairai.Controls.Add(Me.Panel69)
        Me.pnlTGairai.Controls.Add(Me.Panel70)
        Me.pnlTGairai.Controls.Add(Me.Label62)
        Me.pnlTGairai.Controls.Add(Me.lblG130K1)
        Me.pnlTGairai.Controls.Add(Me.lblG130HO)
        Me.pnlTGairai.Controls.Add(Me.Label63)
        Me.pnlTGairai.Controls.Add(Me.Panel72)
        Me.pnlTGairai.Controls.Add(Me.Panel73)
        Me.pnlTGairai.Controls.Add(Me.Label73)
        Me.pnlTGairai.Controls.Add(Me.lblG110K1)
        Me.pnlTGairai.Controls.Add(Me.lblG110HO)
        Me.pnlTGairai.Controls.Add(Me.lblSyosinG)
        Me.pnlTGairai.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTGairai.Location = New System.Drawing.Point(4, 0)
        Me.pnlTGairai.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pnlTGairai.Name = "pnlTGairai"
        Me.pnlTGairai.Size = New System.Drawing.Size(340, 477)
        Me.pnlTGairai.TabIndex = 16
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.SystemColors.Info
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.lblG800YK1)
        Me.Panel26.Controls.Add(Me.lblG800K1)
        Me.Panel26.Controls.Add(Me.lblG800SK1)
        Me.Panel26.Location = New System.Drawing.Point(281, 436)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(59, 42)
        Me.Panel26.TabIndex = 48
        '
        'lblG800YK1
        '
        Me.lblG800YK1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG800YK1.Location = New System.Drawing.Point(0, 27)
        Me.lblG800YK1.Name = "lblG800YK1"
        Me.lblG800YK1.Size = New System.Drawing.Size(57, 13)
        Me.lblG800YK1.TabIndex = 13
        Me.lblG800YK1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG800K1
        '
        Me.lblG800K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG800K1.Location = New System.Drawing.Point(0, 14)
        Me.lblG800K1.Name = "lblG800K1"
        Me.lblG800K1.Size = New System.Drawing.Size(57, 13)
        Me.lblG800K1.TabIndex = 12
        Me.lblG800K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG800SK1
        '
        Me.lblG800SK1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG800SK1.Location = New System.Drawing.Point(0, 1)
        Me.lblG800SK1.Name = "lblG800SK1"
        Me.lblG800SK1.Size = New System.Drawing.Size(57, 13)
        Me.lblG800SK1.TabIndex = 11
        Me.lblG800SK1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.SystemColors.Info
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.lblG800YHO)
        Me.Panel25.Controls.Add(Me.lblG800HO)
        Me.Panel25.Controls.Add(Me.lblG800SHO)
        Me.Panel25.Controls.Add(Me.Label142)
        Me.Panel25.Controls.Add(Me.Label143)
        Me.Panel25.Controls.Add(Me.Label144)
        Me.Panel25.Location = New System.Drawing.Point(20, 436)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(262, 42)
        Me.Panel25.TabIndex = 47
        '
        'lblG800YHO
        '
        Me.lblG800YHO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG800YHO.Location = New System.Drawing.Point(92, 27)
        Me.lblG800YHO.Name = "lblG800YHO"
        Me.lblG800YHO.Size = New System.Drawing.Size(168, 13)
        Me.lblG800YHO.TabIndex = 18
        Me.lblG800YHO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG800HO
        '
        Me.lblG800HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG800HO.Location = New System.Drawing.Point(92, 14)
        Me.lblG800HO.Name = "lblG800HO"
        Me.lblG800HO.Size = New System.Drawing.Size(168, 13)
        Me.lblG800HO.TabIndex = 17
        Me.lblG800HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblG800SHO
        '
        Me.lblG800SHO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG800SHO.Location = New System.Drawing.Point(92, 1)
        Me.lblG800SHO.Name = "lblG800SHO"
        Me.lblG800SHO.Size = New System.Drawing.Size(168, 13)
        Me.lblG800SHO.TabIndex = 16
        Me.lblG800SHO.Text = "回         "
        Me.lblG800SHO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label142
        '
        Me.Label142.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label142.Location = New System.Drawing.Point(0, 27)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(92, 13)
        Me.Label142.TabIndex = 13
        Me.Label142.Text = "　薬　　　　剤"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label143
        '
        Me.Label143.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label143.Location = New System.Drawing.Point(0, 14)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(92, 13)
        Me.Label143.TabIndex = 12
        Me.Label143.Text = "　そ　 の　 他"
    End Sub

End Class
