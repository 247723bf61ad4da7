Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Me.Panel64.Controls.Add(Me.lblK4SeikyuTen)
        Me.Panel64.Controls.Add(Me.lblK3SeikyuTen)
        Me.Panel64.Controls.Add(Me.Label94)
        Me.Panel64.Controls.Add(Me.Label95)
        Me.Panel64.Controls.Add(Me.lblHOKouhiKakkoKin)
        Me.Panel64.Controls.Add(Me.Label122)
        Me.Panel64.Controls.Add(Me.lblHutanLabel)
        Me.Panel64.Controls.Add(Me.Label121)
        Me.Panel64.Controls.Add(Me.Label120)
        Me.Panel64.Controls.Add(Me.lblK2HutanKin)
        Me.Panel64.Controls.Add(Me.lblK1HutanKin)
        Me.Panel64.Controls.Add(Me.lblHOHutanKin)
        Me.Panel64.Controls.Add(Me.lblK2SeikyuTen)
        Me.Panel64.Controls.Add(Me.lblK1SeikyuTen)
        Me.Panel64.Controls.Add(Me.lblHOSeikyuTen)
        Me.Panel64.Controls.Add(Me.Label96)
        Me.Panel64.Controls.Add(Me.Label97)
        Me.Panel64.Controls.Add(Me.Label102)
        Me.Panel64.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel64.Location = New System.Drawing.Point(22, 0)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(278, 93)
        Me.Panel64.TabIndex = 39
        '
        'lblK4KouhiKakkoKin
        '
        Me.lblK4KouhiKakkoKin.AutoEllipsis = True
        Me.lblK4KouhiKakkoKin.BackColor = System.Drawing.SystemColors.Info
        Me.lblK4KouhiKakkoKin.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblK4KouhiKakkoKin.ForeColor = System.Drawing.Color.Firebrick
        Me.lblK4KouhiKakkoKin.Location = New System.Drawing.Point(162, 123)
        Me.lblK4KouhiKakkoKin.Name = "lblK4KouhiKakkoKin"
        Me.lblK4KouhiKakkoKin.Size = New System.Drawing.Size(115, 10)
        Me.lblK4KouhiKakkoKin.TabIndex = 58
        Me.lblK4KouhiKakkoKin.Text = "(67890)"
        Me.lblK4KouhiKakkoKin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblK3KouhiKakkoKin
        '
        Me.lblK3KouhiKakkoKin.AutoEllipsis = True
        Me.lblK3KouhiKakkoKin.BackColor = System.Drawing.SystemColors.Info
        Me.lblK3KouhiKakkoKin.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblK3KouhiKakkoKin.ForeColor = System.Drawing.Color.Firebrick
        Me.lblK3KouhiKakkoKin.Location = New System.Drawing.Point(162, 96)
        Me.lblK3KouhiKakkoKin.Name = "lblK3KouhiKakkoKin"
        Me.lblK3KouhiKakkoKin.Size = New System.Drawing.Size(115, 10)
        Me.lblK3KouhiKakkoKin.TabIndex = 57
        Me.lblK3KouhiKakkoKin.Text = "(67890)"
        Me.lblK3KouhiKakkoKin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblK2KouhiKakkoKin
        '
        Me.lblK2KouhiKakkoKin.AutoEllipsis = True
        Me.lblK2KouhiKakkoKin.BackColor = System.Drawing.SystemColors.Info
        Me.lblK2KouhiKakkoKin.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblK2KouhiKakkoKin.ForeColor = System.Drawing.Color.Firebrick
        Me.lblK2KouhiKakkoKin.Location = New System.Drawing.Point(162, 69)
        Me.lblK2KouhiKakkoKin.Name = "lblK2KouhiKakkoKin"
        Me.lblK2KouhiKakkoKin.Size = New System.Drawing.Size(115, 10)
        Me.lblK2KouhiKakkoKin.TabIndex = 56
        Me.lblK2KouhiKakkoKin.Text = "(67890)"
        Me.lblK2KouhiKakkoKin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblK1KouhiKakkoKin
        '
        Me.lblK1KouhiKakkoKin.AutoEllipsis = True
        Me.lblK1KouhiKakkoKin.BackColor = System.Drawing.SystemColors.Info
        Me.lblK1KouhiKakkoKin.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblK1KouhiKakkoKin.ForeColor = System.Drawing.Color.Firebrick
        Me.lblK1KouhiKakkoKin.Location = New System.Drawing.Point(162, 42)
        Me.lblK1KouhiKakkoKin.Name = "lblK1KouhiKakkoKin"
        Me.lblK1KouhiKakkoKin.Size = New System.Drawing.Size(115, 10)
        Me.lblK1KouhiKakkoKin.TabIndex = 55
        Me.lblK1KouhiKakkoKin.Text = "(67890)"
        Me.lblK1KouhiKakkoKin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGenMenYuuyo
        '
        Me.lblGenMenYuuyo.AutoSize = True
        Me.lblGenMenYuuyo.BackColor = System.Drawing.SystemColors.Info
        Me.lblGenMenYuuyo.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGenMenYuuyo.ForeColor = System.Drawing.Color.Firebrick
        Me.lblGenMenYuuyo.Location = New System.Drawing.Point(160, 16)
        Me.lblGenMenYuuyo.Name = "lblGenMenYuuyo"
        Me.lblGenMenYuuyo.Size = New System.Drawing.Size(12, 11)
        Me.lblGenMenYuuyo.TabIndex = 54
        Me.lblGenMenYuuyo.Text = "　"
        Me.lblGenMenYuuyo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblK4HutanKin
        '
        Me.lblK4HutanKin.BackColor = System.Drawing.SystemColors.Info
        Me.lblK4HutanKin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblK4HutanKin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblK4HutanKin.Location = New System.Drawing.Point(158, 120)
        Me.lblK4HutanKin.Name = "lblK4HutanKin"
        Me.lblK4HutanKin.Size = New System.Drawing.Size(120, 28)
        Me.lblK4HutanKin.TabIndex = 53
        Me.lblK4HutanKin.Text = "９９９，９９９"
        Me.lblK4HutanKin.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblK3HutanKin
        '
        Me.lblK3HutanKin.BackColor = System.Drawing.SystemColors.Info
        Me.lblK3HutanKin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblK3HutanKin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblK3HutanKin.Location = New System.Drawing.Point(158, 93)
        Me.lblK3HutanKin.Name = "lblK3HutanKin"
        Me.lblK3HutanKin.Size = New System.Drawing.Size(120, 28)
        Me.lblK3HutanKin.TabIndex = 52
        Me.lblK3HutanKin.Text = "９９９，９９９"
        Me.lblK3HutanKin.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblK4SeikyuTen
        '
        Me.lblK4SeikyuTen.BackColor = System.Drawing.SystemColors.Info
        Me.lblK4SeikyuTen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblK4SeikyuTen.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblK4SeikyuTen.Location = New System.Drawing.Point(21, 120)
        Me.lblK4SeikyuTen.Name = "lblK4SeikyuTen"
        Me.lblK4SeikyuTen.Size = New System.Drawing.Size(138, 28)
        Me.lblK4SeikyuTen.TabIndex = 51
        Me.lblK4SeikyuTen.Text = "９，９９９，９９９"
        Me.lblK4SeikyuTen.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblK3SeikyuTen
        '
        Me.lblK3SeikyuTen.BackColor = System.Drawing.SystemColors.Info
        Me.lblK3SeikyuTen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblK3SeikyuTen.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblK3SeikyuTen.Location = New System.Drawing.Point(21, 93)
        Me.lblK3SeikyuTen.Name = "lblK3SeikyuTen"
        Me.lblK3SeikyuTen.Size = New System.Drawing.Size(138, 28)
        Me.lblK3SeikyuTen.TabIndex = 50
        Me.lblK3SeikyuTen.Text = "９，９９９，９９９"
        Me.lblK3SeikyuTen.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.SystemColors.Info
        Me.Label94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label94.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label94.Location = New System.Drawing.Point(0, 120)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(22, 28)
        Me.Label94.TabIndex = 49
        Me.Label94.Text = "④"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.SystemColors.Info
        Me.Label95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label95.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label95.Location = New System.Drawing.Point(0, 93)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(22, 28)
        Me.Label95.TabIndex = 48
        Me.Label95.Text = "③"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHOKouhiKakkoKin
        '
        Me.lblHOKouhiKakkoKin.AutoEllipsis = True
        Me.lblHOKouhiKakkoKin.BackColor = System.Drawing.SystemColors.Info
        Me.lblHOKouhiKakkoKin.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHOKouhiKakkoKin.ForeColor = System.Drawing.Color.Firebrick
        Me.lblHOKouhiKakkoKin.Location = New System.Drawing.Point(162, 15)
        Me.lblHOKouhiKakkoKin.Name = "lblHOKouhiKakkoKin"
        Me.lblHOKouhiKakkoKin.Size = New System.Drawing.Size(115, 10)
        Me.lblHOKouhiKakkoKin.TabIndex = 35
        Me.lblHOKouhiKakkoKin.Text = "(67890)"
        Me.lblHOKouhiKakkoKin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label122
        '
        Me.Label122.BackColor = System.Drawing.SystemColors.Info
        Me.Label122.Font = New System.Drawing.Font("ＭＳ ゴシック", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label122.Location = New System.Drawing.Point(261, 1)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(16, 14)
        Me.Label122.TabIndex = 47
        Me.Label122.Text = "円"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHutanLabel
        '
        Me.lblHutanLabel.BackColor = System.Drawing.SystemColors.Info
        Me.lblHutanLabel.Font = New System.Drawing.Font("ＭＳ ゴシック", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHutanLabel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblHutanLabel.Location = New System.Drawing.Point(184, 1)
        Me.lblHutanLabel.Name = "lblHutanLabel"
        Me.lblHutanLabel.Size = New System.Drawing.Size(68, 14)
        Me.lblHutanLabel.TabIndex = 46
        Me.lblHutanLabel.Text = "一部負担金額"
        Me.lblHutanLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label121
        '
        Me.Label121.BackColor = System.Drawing.SystemColors.Info
        Me.Label121.Font = New System.Drawing.Font("ＭＳ ゴシック", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label121.Location = New System.Drawing.Point(141, 1)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(16, 14)
        Me.Label121.TabIndex = 45
        Me.Label121.Text = "点"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label120
        '
        Me.Label120.BackColor = System.Drawing.SystemColors.Info
        Me.Label120.Font = New System.Drawing.Font("ＭＳ ゴシック", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label120.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label120.Location = New System.Drawing.Point(38, 1)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(100, 14)
        Me.Label120.TabIndex = 44
        Me.Label120.Text = "請　　　　求"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblK2HutanKin
        '
        Me.lblK2HutanKin.BackColor = System.Drawing.SystemColors.Info
        Me.lblK2HutanKin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblK2HutanKin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblK2HutanKin.Location = New System.Drawing.Point(158, 66)
        Me.lblK2HutanKin.Name = "lblK2HutanKin"
        Me.lblK2HutanKin.Size = New System.Drawing.Size(120, 28)
        Me.lblK2HutanKin.TabIndex = 43
        Me.lblK2HutanKin.Text = "９９９，９９９"
        Me.lblK2HutanKin.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblK1HutanKin
        '
        Me.lblK1HutanKin.BackColor = System.Drawing.SystemColors.Info
        Me.lblK1HutanKin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblK1HutanKin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblK1HutanKin.Location = New System.Drawing.Point(158, 39)
        Me.lblK1HutanKin.Name = "lblK1HutanKin"
        Me.lblK1HutanKin.Size = New System.Drawing.Size(120, 28)
        Me.lblK1HutanKin.TabIndex = 42
        Me.lblK1HutanKin.Text = "９９９，９９９"
        Me.lblK1HutanKin.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblHOHutanKin
        '
        Me.lblHOHutanKin.BackColor = System.Drawing.SystemColors.Info
        Me.lblHOHutanKin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHOHutanKin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHOHutanKin.Location = New System.Drawing.Point(158, 0)
        Me.lblHOHutanKin.Name = "lblHOHutanKin"
        Me.lblHOHutanKin.Size = New System.Drawing.Size(120, 40)
        Me.lblHOHutanKin.TabIndex = 41
        Me.lblHOHutanKin.Text = "９９９，９９９"
        Me.lblHOHutanKin.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblK2SeikyuTen
        '
        Me.lblK2SeikyuTen.BackColor = System.Drawing.SystemColors.Info
        Me.lblK2SeikyuTen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblK2SeikyuTen.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblK2SeikyuTen.Location = New System.Drawing.Point(21, 66)
        Me.lblK2SeikyuTen.Name = "lblK2SeikyuTen"
        Me.lblK2SeikyuTen.Size = New System.Drawing.Size(138, 28)
        Me.lblK2SeikyuTen.TabIndex = 40
        Me.lblK2SeikyuTen.Text = "９，９９９，９９９"
        Me.lblK2SeikyuTen.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblK1SeikyuTen
        '
        Me.lblK1SeikyuTen.BackColor = System.Drawing.SystemColors.Info
        Me.lblK1SeikyuTen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblK1SeikyuTen.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblK1SeikyuTen.Location = New System.Drawing.Point(21, 39)
        Me.lblK1SeikyuTen.Name = "lblK1SeikyuTen"
        Me.lblK1SeikyuTen.Size = New System.Drawing.Size(138, 28)
        Me.lblK1SeikyuTen.TabIndex = 39
        Me.lblK1SeikyuTen.Text = "９，９９９，９９９"
        Me.lblK1SeikyuTen.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblHOSeikyuTen
        '
        Me.lblHOSeikyuTen.BackColor = System.Drawing.SystemColors.Info
        Me.lblHOSeikyuTen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHOSeikyuTen.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHOSeikyuTen.Location = New System.Drawing.Point(21, 0)
        Me.lblHOSeikyuTen.Name = "lblHOSeikyuTen"
        Me.lblHOSeikyuTen.Size = New System.Drawing.Size(138, 40)
        Me.lblHOSeikyuTen.TabIndex = 38
        Me.lblHOSeikyuTen.Text = "９，９９９，９９９"
        Me.lblHOSeikyuTen.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.SystemColors.Info
        Me.Label96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label96.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label96.Location = New System.Drawing.Point(0, 66)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(22, 28)
        Me.Label96.TabIndex = 37
        Me.Label96.Text = "②"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label97
        '
        Me.Label97.BackColor = System.Drawing.SystemColors.Info
        Me.Label97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label97.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label97.Location = New System.Drawing.Point(0, 39)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(22, 28)
        Me.Label97.TabIndex = 36
        Me.Label97.Text = "①"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label102
        '
        Me.Label102.BackColor = System.Drawing.SystemColors.Info
        Me.Label102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label102.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label102.Location = New System.Drawing.Point(0, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(22, 40)
        Me.Label102.TabIndex = 34
        Me.Label102.Text = "保険"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label106
        '
        Me.Label106.BackColor = System.Drawing.SystemColors.Info
        Me.Label106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label106.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label106.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label106.Location = New System.Drawing.Point(0, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(22, 93)
        Me.Label106.TabIndex = 5
        Me.Label106.Text = "療養の給付"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlSyobyoran
        '
        Me.pnlSyobyoran.BackColor = System.Drawing.SystemColors.Info
        Me.pnlSyobyoran.Controls.Add(Me.pnlDPCSindangun)
        Me.pnlSyobyoran.Controls.Add(Me.pnlSyobyo)
        Me.pnlSyobyoran.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSyobyoran.Location = New System.Drawing.Point(344, 170)
        Me.pnlSyobyoran.Name = "pnlSyobyoran"
        Me.pnlSyobyoran.Size = New System.Drawing.Size(616, 97)
        Me.pnlSyobyoran.TabIndex = 76
        '
        'pnlDPCSindangun
        '
        Me.pnlDPCSindangun.ContextMenuStrip = Me.cmnuDPC
        Me.pnlDPCSindangun.Controls.Add(Me.lblKouhi2NissuuDPC)
        Me.pnlDPCSindangun.Controls.Add(Me.Label77)
        Me.pnlDPCSindangun.Controls.Add(Me.lblKouhi1NissuuDPC)
        Me.pnlDPCSindangun.Controls.Add(Me.Label78)
        Me.pnlDPCSindangun.Controls.Add(Me.lblHokenNissuuDPC)
        Me.pnlDPCSindangun.Controls.Add(Me.Label79)
        Me.pnlDPCSindangun.Controls.Add(Me.Label80)
        Me.pnlDPCSindangun.Controls.Add(Me.lblDPCTenki)
        Me.pnlDPCSindangun.Controls.Add(Me.Label81)
        Me.pnlDPCSindangun.Controls.Add(Me.lblDPCOutDate)
        Me.pnlDPCSindangun.Controls.Add(Me.lblDPCInDate)
        Me.pnlDPCSindangun.Controls.Add(Me.lblDPCSubSyobyoICD)
        Me.pnlDPCSindangun.Controls.Add(Me.Label83)
        Me.pnlDPCSindangun.Controls.Add(Me.lblDPCSyobyoICD)
        Me.pnlDPCSindangun.Controls.Add(Me.Label85)
        Me.pnlDPCSindangun.Controls.Add(Me.Label86)
        Me.pnlDPCSindangun.Controls.Add(Me.lblDPCSubSyobyoName)
        Me.pnlDPCSindangun.Controls.Add(Me.Label87)
        Me.pnlDPCSindangun.Controls.Add(Me.lblDPCSyobyoName)
        Me.pnlDPCSindangun.Controls.Add(Me.Label88)
        Me.pnlDPCSindangun.Controls.Add(Me.lblDPCBunruiKubun)
        Me.pnlDPCSindangun.Controls.Add(Me.Label90)
        Me.pnlDPCSindangun.Controls.Add(Me.lblDPCBunrui)
        Me.pnlDPCSindangun.Controls.Add(Me.Label91)
        Me.pnlDPCSindangun.Location = New System.Drawing.Point(0, 0)
        Me.pnlDPCSindangun.Name = "pnlDPCSindangun"
        Me.pnlDPCSindangun.Size = New System.Drawing.Size(624, 100)
        Me.pnlDPCSindangun.TabIndex = 1
        '
        'cmnuDPC
        '
        Me.cmnuDPC.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmnuDPC.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuDPCCodeCopy, Me.cmnuDPCKubunCopy, Me.ToolStripMenuItem20, Me.cmnuDPCMasterSearch})
        Me.cmnuDPC.Name = "cmnuDPC"
        Me.cmnuDPC.Size = New System.Drawing.Size(239, 76)
        '
        'cmnuDPCCodeCopy
        '
        Me.cmnuDPCCodeCopy.Name = "cmnuDPCCodeCopy"
        Me.cmnuDPCCodeCopy.Size = New System.Drawing.Size(238, 22)
        Me.cmnuDPCCodeCopy.Text = "診断群分類番号をコピー"
        '
        'cmnuDPCKubunCopy
        '
        Me.cmnuDPCKubunCopy.Name = "cmnuDPCKubunCopy"
        Me.cmnuDPCKubunCopy.Size = New System.Drawing.Size(238, 22)
        Me.cmnuDPCKubunCopy.Text = "診断群分類区分をコピー"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(235, 6)
        '
        'cmnuDPCMasterSearch
        '
        Me.cmnuDPCMasterSearch.Name = "cmnuDPCMasterSearch"
        Me.cmnuDPCMasterSearch.Size = New System.Drawing.Size(238, 22)
        Me.cmnuDPCMasterSearch.Text = "傷病名・副傷病名マスター検索"
        '
        'lblKouhi2NissuuDPC
        '
        Me.lblKouhi2NissuuDPC.BackColor = System.Drawing.SystemColors.Info
        Me.lblKouhi2NissuuDPC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKouhi2NissuuDPC.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKouhi2NissuuDPC.Location = New System.Drawing.Point(576, 65)
        Me.lblKouhi2NissuuDPC.Name = "lblKouhi2NissuuDPC"
        Me.lblKouhi2NissuuDPC.Size = New System.Drawing.Size(40, 33)
        Me.lblKouhi2NissuuDPC.TabIndex = 45
        Me.lblKouhi2NissuuDPC.Text = "99日"
        Me.lblKouhi2NissuuDPC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.SystemColors.Info
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label77.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label77.Location = New System.Drawing.Point(560, 65)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(17, 33)
        Me.Label77.TabIndex = 44
        Me.Label77.Text = "②"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKouhi1NissuuDPC
        '
        Me.lblKouhi1NissuuDPC.BackColor = System.Drawing.SystemColors.Info
        Me.lblKouhi1NissuuDPC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKouhi1NissuuDPC.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKouhi1NissuuDPC.Location = New System.Drawing.Point(576, 33)
        Me.lblKouhi1NissuuDPC.Name = "lblKouhi1NissuuDPC"
        Me.lblKouhi1NissuuDPC.Size = New System.Drawing.Size(40, 33)
        Me.lblKouhi1NissuuDPC.TabIndex = 43
        Me.lblKouhi1NissuuDPC.Text = "99日"
        Me.lblKouhi1NissuuDPC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.SystemColors.Info
        Me.Label78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label78.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label78.Location = New System.Drawing.Point(560, 33)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(17, 33)
        Me.Label78.TabIndex = 42
        Me.Label78.Text = "①"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHokenNissuuDPC
        '
        Me.lblHokenNissuuDPC.BackColor = System.Drawing.SystemColors.Info
        Me.lblHokenNissuuDPC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHokenNissuuDPC.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHokenNissuuDPC.Location = New System.Drawing.Point(576, 0)
        Me.lblHokenNissuuDPC.Name = "lblHokenNissuuDPC"
        Me.lblHokenNissuuDPC.Size = New System.Drawing.Size(40, 34)
        Me.lblHokenNissuuDPC.TabIndex = 41
        Me.lblHokenNissuuDPC.Text = "99日"
        Me.lblHokenNissuuDPC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.SystemColors.Info
        Me.Label79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label79.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label79.Location = New System.Drawing.Point(560, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(17, 34)
        Me.Label79.TabIndex = 40
        Me.Label79.Text = "保"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.SystemColors.Info
        Me.Label80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label80.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label80.Location = New System.Drawing.Point(544, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(17, 98)
        Me.Label80.TabIndex = 39
        Me.Label80.Text = "診療実日数"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDPCTenki
        '
        Me.lblDPCTenki.BackColor = System.Drawing.SystemColors.Info
        Me.lblDPCTenki.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDPCTenki.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDPCTenki.Location = New System.Drawing.Point(494, 50)
        Me.lblDPCTenki.Name = "lblDPCTenki"
        Me.lblDPCTenki.Size = New System.Drawing.Size(51, 48)
        Me.lblDPCTenki.TabIndex = 38
        Me.lblDPCTenki.Text = "治　癒"
        Me.lblDPCTenki.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.SystemColors.Info
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label81.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label81.Location = New System.Drawing.Point(478, 50)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(17, 48)
        Me.Label81.TabIndex = 37
        Me.Label81.Text = "転　帰"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDPCOutDate
        '
        Me.lblDPCOutDate.BackColor = System.Drawing.SystemColors.Info
        Me.lblDPCOutDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDPCOutDate.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDPCOutDate.Location = New System.Drawing.Point(239, 82)
        Me.lblDPCOutDate.Name = "lblDPCOutDate"
        Me.lblDPCOutDate.Size = New System.Drawing.Size(240, 16)
        Me.lblDPCOutDate.TabIndex = 36
        Me.lblDPCOutDate.Text = "今回退院年月日　平成２５年１２月３１日"
        Me.lblDPCOutDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDPCInDate
        '
        Me.lblDPCInDate.BackColor = System.Drawing.SystemColors.Info
        Me.lblDPCInDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDPCInDate.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDPCInDate.Location = New System.Drawing.Point(0, 82)
        Me.lblDPCInDate.Name = "lblDPCInDate"
        Me.lblDPCInDate.Size = New System.Drawing.Size(240, 16)
        Me.lblDPCInDate.TabIndex = 35
        Me.lblDPCInDate.Text = "今回入院年月日　平成２４年１２月３１日"
        Me.lblDPCInDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDPCSubSyobyoICD
        '
        Me.lblDPCSubSyobyoICD.BackColor = System.Drawing.SystemColors.Info
        Me.lblDPCSubSyobyoICD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDPCSubSyobyoICD.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDPCSubSyobyoICD.Location = New System.Drawing.Point(397, 66)
        Me.lblDPCSubSyobyoICD.Name = "lblDPCSubSyobyoICD"
        Me.lblDPCSubSyobyoICD.Size = New System.Drawing.Size(82, 17)
        Me.lblDPCSubSyobyoICD.TabIndex = 34
        Me.lblDPCSubSyobyoICD.Text = "ああああ"
        Me.lblDPCSubSyobyoICD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.SystemColors.Info
        Me.Label83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label83.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label83.Location = New System.Drawing.Point(342, 66)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(56, 17)
        Me.Label83.TabIndex = 33
        Me.Label83.Text = "副傷病名"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDPCSyobyoICD
        '
        Me.lblDPCSyobyoICD.BackColor = System.Drawing.SystemColors.Info
        Me.lblDPCSyobyoICD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDPCSyobyoICD.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDPCSyobyoICD.Location = New System.Drawing.Point(397, 50)
        Me.lblDPCSyobyoICD.Name = "lblDPCSyobyoICD"
        Me.lblDPCSyobyoICD.Size = New System.Drawing.Size(82, 17)
        Me.lblDPCSyobyoICD.TabIndex = 32
        Me.lblDPCSyobyoICD.Text = "ああああ"
        Me.lblDPCSyobyoICD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.SystemColors.Info
        Me.Label85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label85.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label85.Location = New System.Drawing.Point(342, 50)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(56, 17)
        Me.Label85.TabIndex = 31
        Me.Label85.Text = "傷病名"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.SystemColors.Info
        Me.Label86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label86.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label86.Location = New System.Drawing.Point(311, 50)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(32, 33)
        Me.Label86.TabIndex = 30
        Me.Label86.Text = "ICD" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "10"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDPCSubSyobyoName
        '
        Me.lblDPCSubSyobyoName.BackColor = System.Drawing.SystemColors.Info
        Me.lblDPCSubSyobyoName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDPCSubSyobyoName.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDPCSubSyobyoName.Location = New System.Drawing.Point(57, 66)
        Me.lblDPCSubSyobyoName.Name = "lblDPCSubSyobyoName"
        Me.lblDPCSubSyobyoName.Size = New System.Drawing.Size(255, 17)
        Me.lblDPCSubSyobyoName.TabIndex = 29
        Me.lblDPCSubSyobyoName.Text = "ああああ"
        Me.lblDPCSubSyobyoName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.SystemColors.Info
        Me.Label87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label87.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label87.Location = New System.Drawing.Point(0, 66)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(58, 17)
        Me.Label87.TabIndex = 28
        Me.Label87.Text = "副傷病名"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDPCSyobyoName
        '
        Me.lblDPCSyobyoName.BackColor = System.Drawing.SystemColors.Info
        Me.lblDPCSyobyoName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDPCSyobyoName.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDPCSyobyoName.Location = New System.Drawing.Point(57, 50)
        Me.lblDPCSyobyoName.Name = "lblDPCSyobyoName"
        Me.lblDPCSyobyoName.Size = New System.Drawing.Size(255, 17)
        Me.lblDPCSyobyoName.TabIndex = 27
        Me.lblDPCSyobyoName.Text = "ああああ"
        Me.lblDPCSyobyoName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.SystemColors.Info
        Me.Label88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label88.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label88.Location = New System.Drawing.Point(0, 50)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(58, 17)
        Me.Label88.TabIndex = 26
        Me.Label88.Text = "傷病名"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDPCBunruiKubun
        '
        Me.lblDPCBunruiKubun.AutoEllipsis = True
        Me.lblDPCBunruiKubun.BackColor = System.Drawing.SystemColors.Info
        Me.lblDPCBunruiKubun.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDPCBunruiKubun.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDPCBunruiKubun.Location = New System.Drawing.Point(174, 0)
        Me.lblDPCBunruiKubun.Name = "lblDPCBunruiKubun"
        Me.lblDPCBunruiKubun.Size = New System.Drawing.Size(371, 51)
        Me.lblDPCBunruiKubun.TabIndex = 25
        Me.lblDPCBunruiKubun.Text = "脳梗塞(JCS30未満)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "手術なし　手術・処置等２　３あり"
        Me.lblDPCBunruiKubun.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.SystemColors.Info
        Me.Label90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label90.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label90.Location = New System.Drawing.Point(123, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(52, 51)
        Me.Label90.TabIndex = 24
        Me.Label90.Text = "診断群" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "分類区分"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDPCBunrui
        '
        Me.lblDPCBunrui.BackColor = System.Drawing.SystemColors.Info
        Me.lblDPCBunrui.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDPCBunrui.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDPCBunrui.Location = New System.Drawing.Point(0, 19)
        Me.lblDPCBunrui.Name = "lblDPCBunrui"
        Me.lblDPCBunrui.Size = New System.Drawing.Size(124, 32)
        Me.lblDPCBunrui.TabIndex = 23
        Me.lblDPCBunrui.Text = "060130xx99x00x"
        Me.lblDPCBunrui.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.SystemColors.Info
        Me.Label91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label91.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label91.Location = New System.Drawing.Point(0, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(124, 20)
        Me.Label91.TabIndex = 22
        Me.Label91.Text = "分類番号"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlSyobyo
        '
        Me.pnlSyobyo.ContextMenuStrip = Me.cmnuSyobyo
        Me.pnlSyobyo.Controls.Add(Me.lsvSyobyo)
        Me.pnlSyobyo.Controls.Add(Me.lblKouhi2Nissuu)
        Me.pnlSyobyo.Controls.Add(Me.Label52)
        Me.pnlSyobyo.Controls.Add(Me.lblKouhi1Nissuu)
        Me.pnlSyobyo.Controls.Add(Me.Label74)
        Me.pnlSyobyo.Controls.Add(Me.lblHokenNissuu)
        Me.pnlSyobyo.Controls.Add(Me.Label75)
        Me.pnlSyobyo.Controls.Add(Me.Label76)
        Me.pnlSyobyo.Location = New System.Drawing.Point(0, 0)
        Me.pnlSyobyo.Name = "pnlSyobyo"
        Me.pnlSyobyo.Size = New System.Drawing.Size(616, 97)
        Me.pnlSyobyo.TabIndex = 0
        '
        'cmnuSyobyo
        '
        Me.cmnuSyobyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmnuSyobyo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuSyobyoCodeCopy, Me.cmnuSyobyoNameCopy, Me.ToolStripMenuItem12, Me.cmnuSyobyoMasterSearch})
        Me.cmnuSyobyo.Name = "cmnuSyobyo"
        Me.cmnuSyobyo.Size = New System.Drawing.Size(178, 76)
        '
        'cmnuSyobyoCodeCopy
        '
        Me.cmnuSyobyoCodeCopy.Name = "cmnuSyobyoCodeCopy"
        Me.cmnuSyobyoCodeCopy.Size = New System.Drawing.Size(177, 22)
        Me.cmnuSyobyoCodeCopy.Text = "レセ電コードをコピー"
        '
        'cmnuSyobyoNameCopy
        '
        Me.cmnuSyobyoNameCopy.Name = "cmnuSyobyoNameCopy"
        Me.cmnuSyobyoNameCopy.Size = New System.Drawing.Size(177, 22)
        Me.cmnuSyobyoNameCopy.Text = "傷病名をコピー"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(174, 6)
        '
        'cmnuSyobyoMasterSearch
        '
        Me.cmnuSyobyoMasterSearch.Name = "cmnuSyobyoMasterSearch"
        Me.cmnuSyobyoMasterSearch.Size = New System.Drawing.Size(177, 22)
        Me.cmnuSyobyoMasterSearch.Text = "マスター検索"
        '
        'lsvSyobyo
        '
        Me.lsvSyobyo.BackColor = System.Drawing.SystemColors.Info
        Me.lsvSyobyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvSyobyo.FullRowSelect = True
        Me.lsvSyobyo.HideSelection = False
        Me.lsvSyobyo.Location = New System.Drawing.Point(0, 0)
        Me.lsvSyobyo.Name = "lsvSyobyo"
        Me.lsvSyobyo.Size = New System.Drawing.Size(546, 97)
        Me.lsvSyobyo.SmallImageList = Me.ImageList1
        Me.lsvSyobyo.TabIndex = 53
        Me.lsvSyobyo.UseCompatibleStateImageBehavior = False
        Me.lsvSyobyo.View = System.Windows.Forms.View.Details
        '
        'lblKouhi2Nissuu
        '
        Me.lblKouhi2Nissuu.BackColor = System.Drawing.SystemColors.Info
        Me.lblKouhi2Nissuu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKouhi2Nissuu.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKouhi2Nissuu.Location = New System.Drawing.Point(576, 64)
        Me.lblKouhi2Nissuu.Name = "lblKouhi2Nissuu"
        Me.lblKouhi2Nissuu.Size = New System.Drawing.Size(40, 33)
        Me.lblKouhi2Nissuu.TabIndex = 52
        Me.lblKouhi2Nissuu.Text = "99日"
        Me.lblKouhi2Nissuu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.SystemColors.Info
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label52.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label52.Location = New System.Drawing.Point(560, 64)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(17, 33)
        Me.Label52.TabIndex = 51
        Me.Label52.Text = "②"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKouhi1Nissuu
        '
        Me.lblKouhi1Nissuu.BackColor = System.Drawing.SystemColors.Info
        Me.lblKouhi1Nissuu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKouhi1Nissuu.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKouhi1Nissuu.Location = New System.Drawing.Point(576, 32)
        Me.lblKouhi1Nissuu.Name = "lblKouhi1Nissuu"
        Me.lblKouhi1Nissuu.Size = New System.Drawing.Size(40, 33)
        Me.lblKouhi1Nissuu.TabIndex = 50
        Me.lblKouhi1Nissuu.Text = "99日"
        Me.lblKouhi1Nissuu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.SystemColors.Info
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label74.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label74.Location = New System.Drawing.Point(560, 32)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(17, 33)
        Me.Label74.TabIndex = 49
        Me.Label74.Text = "①"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHokenNissuu
        '
        Me.lblHokenNissuu.BackColor = System.Drawing.SystemColors.Info
        Me.lblHokenNissuu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHokenNissuu.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHokenNissuu.Location = New System.Drawing.Point(576, 0)
        Me.lblHokenNissuu.Name = "lblHokenNissuu"
        Me.lblHokenNissuu.Size = New System.Drawing.Size(40, 33)
        Me.lblHokenNissuu.TabIndex = 48
        Me.lblHokenNissuu.Text = "99日"
        Me.lblHokenNissuu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.SystemColors.Info
        Me.Label75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label75.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label75.Location = New System.Drawing.Point(560, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(17, 33)
        Me.Label75.TabIndex = 47
        Me.Label75.Text = "保"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.SystemColors.Info
        Me.Label76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label76.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label76.Location = New System.Drawing.Point(545, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(17, 97)
        Me.Label76.TabIndex = 46
        Me.Label76.Text = "診療実日数"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlLeftMain
        '
        Me.pnlLeftMain.Controls.Add(Me.pnlTNyuin)
        Me.pnlLeftMain.Controls.Add(Me.pnlTGairai)
        Me.pnlLeftMain.Controls.Add(Me.pnlTDPCKiso)
        Me.pnlLeftMain.Controls.Add(Me.pnlTSyobyo)
        Me.pnlLeftMain.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeftMain.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnlLeftMain.Location = New System.Drawing.Point(0, 170)
        Me.pnlLeftMain.Name = "pnlLeftMain"
        Me.pnlLeftMain.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.pnlLeftMain.Size = New System.Drawing.Size(344, 477)
        Me.pnlLeftMain.TabIndex = 75
        '
        'pnlTNyuin
        '
        Me.pnlTNyuin.Controls.Add(Me.Panel55)
        Me.pnlTNyuin.Controls.Add(Me.Panel53)
        Me.pnlTNyuin.Controls.Add(Me.Panel52)
        Me.pnlTNyuin.Controls.Add(Me.Panel51)
        Me.pnlTNyuin.Controls.Add(Me.Panel50)
        Me.pnlTNyuin.Controls.Add(Me.lblNSinryojyo)
        Me.pnlTNyuin.Controls.Add(Me.lblNByoin)
        Me.pnlTNyuin.Controls.Add(Me.Panel49)
        Me.pnlTNyuin.Controls.Add(Me.Label179)
        Me.pnlTNyuin.Controls.Add(Me.Panel30)
        Me.pnlTNyuin.Controls.Add(Me.Panel31)
        Me.pnlTNyuin.Controls.Add(Me.Label191)
        Me.pnlTNyuin.Controls.Add(Me.Panel33)
        Me.pnlTNyuin.Controls.Add(Me.Panel34)
        Me.pnlTNyuin.Controls.Add(Me.Label200)
        Me.pnlTNyuin.Controls.Add(Me.Panel36)
        Me.pnlTNyuin.Controls.Add(Me.Panel37)
        Me.pnlTNyuin.Controls.Add(Me.Label209)
        Me.pnlTNyuin.Controls.Add(Me.Panel39)
        Me.pnlTNyuin.Controls.Add(Me.Panel40)
        Me.pnlTNyuin.Controls.Add(Me.Label218)
        Me.pnlTNyuin.Controls.Add(Me.Panel42)
        Me.pnlTNyuin.Controls.Add(Me.Panel43)
        Me.pnlTNyuin.Controls.Add(Me.Label227)
        Me.pnlTNyuin.Controls.Add(Me.Panel45)
        Me.pnlTNyuin.Controls.Add(Me.Panel46)
        Me.pnlTNyuin.Controls.Add(Me.Label240)
        Me.pnlTNyuin.Controls.Add(Me.Panel48)
        Me.pnlTNyuin.Controls.Add(Me.Panel61)
        Me.pnlTNyuin.Controls.Add(Me.Label273)
        Me.pnlTNyuin.Controls.Add(Me.lblN140K1)
        Me.pnlTNyuin.Controls.Add(Me.lblN140HO)
        Me.pnlTNyuin.Controls.Add(Me.Label277)
        Me.pnlTNyuin.Controls.Add(Me.lblN130K1)
        Me.pnlTNyuin.Controls.Add(Me.lblN130HO)
        Me.pnlTNyuin.Controls.Add(Me.lblN130Name)
        Me.pnlTNyuin.Controls.Add(Me.lblN110K1)
        Me.pnlTNyuin.Controls.Add(Me.lblN110HO)
        Me.pnlTNyuin.Controls.Add(Me.lblSyosinN)
        Me.pnlTNyuin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTNyuin.Location = New System.Drawing.Point(4, 0)
        Me.pnlTNyuin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pnlTNyuin.Name = "pnlTNyuin"
        Me.pnlTNyuin.Size = New System.Drawing.Size(340, 477)
        Me.pnlTNyuin.TabIndex = 17
        '
        'Panel55
        '
        Me.Panel55.BackColor = System.Drawing.SystemColors.Info
        Me.Panel55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel55.Controls.Add(Me.lblN920K1)
        Me.Panel55.Location = New System.Drawing.Point(281, 431)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(59, 43)
        Me.Panel55.TabIndex = 127
        '
        'lblN920K1
        '
        Me.lblN920K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN920K1.Location = New System.Drawing.Point(0, 16)
        Me.lblN920K1.Name = "lblN920K1"
        Me.lblN920K1.Size = New System.Drawing.Size(57, 24)
        Me.lblN920K1.TabIndex = 11
        Me.lblN920K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel53
        '
        Me.Panel53.BackColor = System.Drawing.SystemColors.Info
        Me.Panel53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel53.Controls.Add(Me.lblN9039K1)
        Me.Panel53.Controls.Add(Me.lblN9035K1)
        Me.Panel53.Controls.Add(Me.lblN9034K1)
        Me.Panel53.Controls.Add(Me.lblN9033K1)
        Me.Panel53.Controls.Add(Me.lblN9032K1)
        Me.Panel53.Controls.Add(Me.lblN9031K1)
        Me.Panel53.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel53.Location = New System.Drawing.Point(281, 324)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(59, 108)
        Me.Panel53.TabIndex = 125
        '
        'lblN9039K1
        '
        Me.lblN9039K1.Location = New System.Drawing.Point(0, 94)
        Me.lblN9039K1.Name = "lblN9039K1"
        Me.lblN9039K1.Size = New System.Drawing.Size(57, 13)
        Me.lblN9039K1.TabIndex = 16
        Me.lblN9039K1.Text = "999999"
        Me.lblN9039K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN9035K1
        '
        Me.lblN9035K1.Location = New System.Drawing.Point(0, 81)
        Me.lblN9035K1.Name = "lblN9035K1"
        Me.lblN9035K1.Size = New System.Drawing.Size(57, 13)
        Me.lblN9035K1.TabIndex = 15
        Me.lblN9035K1.Text = "999999"
        Me.lblN9035K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN9034K1
        '
        Me.lblN9034K1.Location = New System.Drawing.Point(0, 68)
        Me.lblN9034K1.Name = "lblN9034K1"
        Me.lblN9034K1.Size = New System.Drawing.Size(57, 13)
        Me.lblN9034K1.TabIndex = 14
        Me.lblN9034K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN9033K1
        '
        Me.lblN9033K1.Location = New System.Drawing.Point(0, 55)
        Me.lblN9033K1.Name = "lblN9033K1"
        Me.lblN9033K1.Size = New System.Drawing.Size(57, 13)
        Me.lblN9033K1.TabIndex = 13
        Me.lblN9033K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN9032K1
        '
        Me.lblN9032K1.Location = New System.Drawing.Point(0, 42)
        Me.lblN9032K1.Name = "lblN9032K1"
        Me.lblN9032K1.Size = New System.Drawing.Size(57, 13)
        Me.lblN9032K1.TabIndex = 12
        Me.lblN9032K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN9031K1
        '
        Me.lblN9031K1.Location = New System.Drawing.Point(0, 29)
        Me.lblN9031K1.Name = "lblN9031K1"
        Me.lblN9031K1.Size = New System.Drawing.Size(57, 13)
        Me.lblN9031K1.TabIndex = 11
        Me.lblN9031K1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel52
        '
        Me.Panel52.BackColor = System.Drawing.SystemColors.Info
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel52.Controls.Add(Me.lblN920HO)
        Me.Panel52.Controls.Add(Me.Label295)
        Me.Panel52.Location = New System.Drawing.Point(112, 431)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(170, 43)
        Me.Panel52.TabIndex = 124
        '
        'lblN920HO
        '
        Me.lblN920HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN920HO.Location = New System.Drawing.Point(0, 16)
        Me.lblN920HO.Name = "lblN920HO"
        Me.lblN920HO.Size = New System.Drawing.Size(168, 24)
        Me.lblN920HO.TabIndex = 18
        Me.lblN920HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label295
        '
        Me.Label295.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label295.Location = New System.Drawing.Point(0, 0)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(132, 16)
        Me.Label295.TabIndex = 11
        Me.Label295.Text = "92 特定入院料・その他"
        Me.Label295.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel51
        '
        Me.Panel51.BackColor = System.Drawing.SystemColors.Info
        Me.Panel51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel51.Controls.Add(Me.lblN9039HO)
        Me.Panel51.Controls.Add(Me.lblN9035HO)
        Me.Panel51.Controls.Add(Me.lblN9034HO)
        Me.Panel51.Controls.Add(Me.lblN9033HO)
        Me.Panel51.Controls.Add(Me.lblN9032HO)
        Me.Panel51.Controls.Add(Me.lblN9031HO)
        Me.Panel51.Controls.Add(Me.Label292)
        Me.Panel51.Location = New System.Drawing.Point(112, 339)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(170, 93)
        Me.Panel51.TabIndex = 123
        '
        'lblN9039HO
        '
        Me.lblN9039HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN9039HO.Location = New System.Drawing.Point(0, 79)
        Me.lblN9039HO.Name = "lblN9039HO"
        Me.lblN9039HO.Size = New System.Drawing.Size(168, 13)
        Me.lblN9039HO.TabIndex = 23
        Me.lblN9039HO.Text = "999999"
        Me.lblN9039HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN9035HO
        '
        Me.lblN9035HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN9035HO.Location = New System.Drawing.Point(0, 66)
        Me.lblN9035HO.Name = "lblN9035HO"
        Me.lblN9035HO.Size = New System.Drawing.Size(168, 13)
        Me.lblN9035HO.TabIndex = 22
        Me.lblN9035HO.Text = "×      日   999999"
        Me.lblN9035HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN9034HO
        '
        Me.lblN9034HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN9034HO.Location = New System.Drawing.Point(0, 53)
        Me.lblN9034HO.Name = "lblN9034HO"
        Me.lblN9034HO.Size = New System.Drawing.Size(168, 13)
        Me.lblN9034HO.TabIndex = 21
        Me.lblN9034HO.Text = "×      日         "
        Me.lblN9034HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN9033HO
        '
        Me.lblN9033HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN9033HO.Location = New System.Drawing.Point(0, 40)
        Me.lblN9033HO.Name = "lblN9033HO"
        Me.lblN9033HO.Size = New System.Drawing.Size(168, 13)
        Me.lblN9033HO.TabIndex = 20
        Me.lblN9033HO.Text = "×      日         "
        Me.lblN9033HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN9032HO
        '
        Me.lblN9032HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN9032HO.Location = New System.Drawing.Point(0, 27)
        Me.lblN9032HO.Name = "lblN9032HO"
        Me.lblN9032HO.Size = New System.Drawing.Size(168, 13)
        Me.lblN9032HO.TabIndex = 19
        Me.lblN9032HO.Text = "×      日         "
        Me.lblN9032HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblN9031HO
        '
        Me.lblN9031HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblN9031HO.Location = New System.Drawing.Point(0, 14)
        Me.lblN9031HO.Name = "lblN9031HO"
        Me.lblN9031HO.Size = New System.Drawing.Size(168, 13)
        Me.lblN9031HO.TabIndex = 18
        Me.lblN9031HO.Text = "×      日         "
        Me.lblN9031HO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label292
        '
        Me.Label292.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label292.Location = New System.Drawing.Point(0, 1)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(132, 14)
        Me.Label292.TabIndex = 11
        Me.Label292.Text = "90 入院基本料・加算"
        Me.Label292.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel50
        '
        Me.Panel50.BackColor = System.Drawing.SystemColors.Info
    End Sub

#End Region

End Class
