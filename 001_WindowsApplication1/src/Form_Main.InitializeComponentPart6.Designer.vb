Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        Me.Label70.Location = New System.Drawing.Point(0, 40)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(92, 13)
        Me.Label70.TabIndex = 14
        Me.Label70.Text = "　休　　　　日"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label71
        '
        Me.Label71.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label71.Location = New System.Drawing.Point(0, 27)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(92, 13)
        Me.Label71.TabIndex = 13
        Me.Label71.Text = "　時　 間　 外"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label72.Location = New System.Drawing.Point(0, 14)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(92, 13)
        Me.Label72.TabIndex = 12
        Me.Label72.Text = "　外来管理加算"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGSaisin
        '
        Me.lblGSaisin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGSaisin.Location = New System.Drawing.Point(0, 1)
        Me.lblGSaisin.Name = "lblGSaisin"
        Me.lblGSaisin.Size = New System.Drawing.Size(92, 13)
        Me.lblGSaisin.TabIndex = 11
        Me.lblGSaisin.Text = "　再　　　　診"
        Me.lblGSaisin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.SystemColors.Info
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label73.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label73.Location = New System.Drawing.Point(0, 15)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(21, 68)
        Me.Label73.TabIndex = 4
        Me.Label73.Text = "12" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "再" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "診"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblG110K1
        '
        Me.lblG110K1.BackColor = System.Drawing.SystemColors.Info
        Me.lblG110K1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblG110K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG110K1.Location = New System.Drawing.Point(281, 0)
        Me.lblG110K1.Name = "lblG110K1"
        Me.lblG110K1.Size = New System.Drawing.Size(59, 16)
        Me.lblG110K1.TabIndex = 2
        Me.lblG110K1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblG110HO
        '
        Me.lblG110HO.BackColor = System.Drawing.SystemColors.Info
        Me.lblG110HO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblG110HO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblG110HO.Location = New System.Drawing.Point(103, 0)
        Me.lblG110HO.Name = "lblG110HO"
        Me.lblG110HO.Size = New System.Drawing.Size(179, 16)
        Me.lblG110HO.TabIndex = 1
        Me.lblG110HO.Text = "回         "
        Me.lblG110HO.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblSyosinG
        '
        Me.lblSyosinG.BackColor = System.Drawing.SystemColors.Info
        Me.lblSyosinG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSyosinG.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSyosinG.Location = New System.Drawing.Point(0, 0)
        Me.lblSyosinG.Name = "lblSyosinG"
        Me.lblSyosinG.Size = New System.Drawing.Size(104, 16)
        Me.lblSyosinG.TabIndex = 0
        Me.lblSyosinG.Text = "11 　初　　診"
        Me.lblSyosinG.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'pnlTDPCKiso
        '
        Me.pnlTDPCKiso.Controls.Add(Me.lsvDPCKiso)
        Me.pnlTDPCKiso.Controls.Add(Me.Label323)
        Me.pnlTDPCKiso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTDPCKiso.Location = New System.Drawing.Point(4, 0)
        Me.pnlTDPCKiso.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pnlTDPCKiso.Name = "pnlTDPCKiso"
        Me.pnlTDPCKiso.Size = New System.Drawing.Size(340, 477)
        Me.pnlTDPCKiso.TabIndex = 19
        '
        'lsvDPCKiso
        '
        Me.lsvDPCKiso.BackColor = System.Drawing.SystemColors.Info
        Me.lsvDPCKiso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvDPCKiso.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvDPCKiso.FullRowSelect = True
        Me.lsvDPCKiso.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lsvDPCKiso.HideSelection = False
        Me.lsvDPCKiso.Location = New System.Drawing.Point(19, 0)
        Me.lsvDPCKiso.Name = "lsvDPCKiso"
        Me.lsvDPCKiso.Size = New System.Drawing.Size(321, 477)
        Me.lsvDPCKiso.SmallImageList = Me.ImageList1
        Me.lsvDPCKiso.TabIndex = 24
        Me.lsvDPCKiso.UseCompatibleStateImageBehavior = False
        Me.lsvDPCKiso.View = System.Windows.Forms.View.Details
        '
        'Label323
        '
        Me.Label323.BackColor = System.Drawing.SystemColors.Control
        Me.Label323.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label323.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label323.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label323.Location = New System.Drawing.Point(0, 0)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(19, 477)
        Me.Label323.TabIndex = 23
        Me.Label323.Text = "患　　者　　基　　礎　　情　　報"
        Me.Label323.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlTSyobyo
        '
        Me.pnlTSyobyo.ContextMenuStrip = Me.cmnuTSyobyo
        Me.pnlTSyobyo.Controls.Add(Me.lsvTSyobyo)
        Me.pnlTSyobyo.Controls.Add(Me.pnlTSNyuinInfo)
        Me.pnlTSyobyo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTSyobyo.Location = New System.Drawing.Point(4, 0)
        Me.pnlTSyobyo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pnlTSyobyo.Name = "pnlTSyobyo"
        Me.pnlTSyobyo.Size = New System.Drawing.Size(340, 477)
        Me.pnlTSyobyo.TabIndex = 18
        '
        'cmnuTSyobyo
        '
        Me.cmnuTSyobyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmnuTSyobyo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuTSyobyoCodeCopy, Me.cmnuTSyobyoNameCopy, Me.ToolStripMenuItem15, Me.cmnuTSyobyoMasterSearch})
        Me.cmnuTSyobyo.Name = "cmnuTSyobyo"
        Me.cmnuTSyobyo.Size = New System.Drawing.Size(178, 76)
        '
        'cmnuTSyobyoCodeCopy
        '
        Me.cmnuTSyobyoCodeCopy.Name = "cmnuTSyobyoCodeCopy"
        Me.cmnuTSyobyoCodeCopy.Size = New System.Drawing.Size(177, 22)
        Me.cmnuTSyobyoCodeCopy.Text = "レセ電コードをコピー"
        '
        'cmnuTSyobyoNameCopy
        '
        Me.cmnuTSyobyoNameCopy.Name = "cmnuTSyobyoNameCopy"
        Me.cmnuTSyobyoNameCopy.Size = New System.Drawing.Size(177, 22)
        Me.cmnuTSyobyoNameCopy.Text = "傷病名をコピー"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(174, 6)
        '
        'cmnuTSyobyoMasterSearch
        '
        Me.cmnuTSyobyoMasterSearch.Name = "cmnuTSyobyoMasterSearch"
        Me.cmnuTSyobyoMasterSearch.Size = New System.Drawing.Size(177, 22)
        Me.cmnuTSyobyoMasterSearch.Text = "マスター検索"
        '
        'lsvTSyobyo
        '
        Me.lsvTSyobyo.BackColor = System.Drawing.SystemColors.Info
        Me.lsvTSyobyo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvTSyobyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvTSyobyo.FullRowSelect = True
        Me.lsvTSyobyo.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lsvTSyobyo.HideSelection = False
        Me.lsvTSyobyo.Location = New System.Drawing.Point(0, 0)
        Me.lsvTSyobyo.Name = "lsvTSyobyo"
        Me.lsvTSyobyo.Size = New System.Drawing.Size(340, 453)
        Me.lsvTSyobyo.SmallImageList = Me.ImageList1
        Me.lsvTSyobyo.TabIndex = 2
        Me.lsvTSyobyo.UseCompatibleStateImageBehavior = False
        Me.lsvTSyobyo.View = System.Windows.Forms.View.Details
        '
        'pnlTSNyuinInfo
        '
        Me.pnlTSNyuinInfo.BackColor = System.Drawing.SystemColors.Info
        Me.pnlTSNyuinInfo.Controls.Add(Me.lblSNyuinDate)
        Me.pnlTSNyuinInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlTSNyuinInfo.Location = New System.Drawing.Point(0, 453)
        Me.pnlTSNyuinInfo.Name = "pnlTSNyuinInfo"
        Me.pnlTSNyuinInfo.Size = New System.Drawing.Size(340, 24)
        Me.pnlTSNyuinInfo.TabIndex = 0
        '
        'lblSNyuinDate
        '
        Me.lblSNyuinDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSNyuinDate.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblSNyuinDate.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSNyuinDate.Location = New System.Drawing.Point(0, 2)
        Me.lblSNyuinDate.Name = "lblSNyuinDate"
        Me.lblSNyuinDate.Size = New System.Drawing.Size(340, 22)
        Me.lblSNyuinDate.TabIndex = 1
        Me.lblSNyuinDate.Text = "入院年月日　２０年１０月３０日"
        Me.lblSNyuinDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlTopMain
        '
        Me.pnlTopMain.BackColor = System.Drawing.SystemColors.Control
        Me.pnlTopMain.Controls.Add(Me.lblRezeNo)
        Me.pnlTopMain.Controls.Add(Me.Label9)
        Me.pnlTopMain.Controls.Add(Me.lblSaigai)
        Me.pnlTopMain.Controls.Add(Me.lblRezeptSeikyuNengetu)
        Me.pnlTopMain.Controls.Add(Me.pnlJitsunissuu)
        Me.pnlTopMain.Controls.Add(Me.lblByosyo)
        Me.pnlTopMain.Controls.Add(Me.Label49)
        Me.pnlTopMain.Controls.Add(Me.lblTokki)
        Me.pnlTopMain.Controls.Add(Me.lblSinryoKa)
        Me.pnlTopMain.Controls.Add(Me.Panel8)
        Me.pnlTopMain.Controls.Add(Me.Panel10)
        Me.pnlTopMain.Controls.Add(Me.Panel11)
        Me.pnlTopMain.Controls.Add(Me.Panel12)
        Me.pnlTopMain.Controls.Add(Me.lblRezeptSinryoNengetu)
        Me.pnlTopMain.Controls.Add(Me.lblRezeptTitle)
        Me.pnlTopMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopMain.Location = New System.Drawing.Point(0, 60)
        Me.pnlTopMain.Name = "pnlTopMain"
        Me.pnlTopMain.Size = New System.Drawing.Size(960, 110)
        Me.pnlTopMain.TabIndex = 10
        '
        'lblRezeNo
        '
        Me.lblRezeNo.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRezeNo.Location = New System.Drawing.Point(286, 8)
        Me.lblRezeNo.Name = "lblRezeNo"
        Me.lblRezeNo.Size = New System.Drawing.Size(48, 11)
        Me.lblRezeNo.TabIndex = 12
        Me.lblRezeNo.Text = "999999"
        Me.lblRezeNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(220, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(124, 11)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "レセプト番号〔　　　　 　　　〕"
        '
        'lblSaigai
        '
        Me.lblSaigai.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSaigai.ForeColor = System.Drawing.Color.Red
        Me.lblSaigai.Location = New System.Drawing.Point(672, 8)
        Me.lblSaigai.Name = "lblSaigai"
        Me.lblSaigai.Size = New System.Drawing.Size(56, 12)
        Me.lblSaigai.TabIndex = 10
        Me.lblSaigai.Text = "（災１）"
        Me.lblSaigai.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRezeptSeikyuNengetu
        '
        Me.lblRezeptSeikyuNengetu.AutoSize = True
        Me.lblRezeptSeikyuNengetu.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRezeptSeikyuNengetu.ForeColor = System.Drawing.Color.DimGray
        Me.lblRezeptSeikyuNengetu.Location = New System.Drawing.Point(484, 8)
        Me.lblRezeptSeikyuNengetu.Name = "lblRezeptSeikyuNengetu"
        Me.lblRezeptSeikyuNengetu.Size = New System.Drawing.Size(137, 12)
        Me.lblRezeptSeikyuNengetu.TabIndex = 9
        Me.lblRezeptSeikyuNengetu.Text = "（平成２６年１月請求分）"
        '
        'pnlJitsunissuu
        '
        Me.pnlJitsunissuu.BackColor = System.Drawing.SystemColors.Info
        Me.pnlJitsunissuu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlJitsunissuu.Controls.Add(Me.lblKouhi2Nissuu2)
        Me.pnlJitsunissuu.Controls.Add(Me.lblKouhi1Nissuu2)
        Me.pnlJitsunissuu.Controls.Add(Me.lblHokenNissuu2)
        Me.pnlJitsunissuu.Controls.Add(Me.Label48)
        Me.pnlJitsunissuu.Location = New System.Drawing.Point(770, 89)
        Me.pnlJitsunissuu.Name = "pnlJitsunissuu"
        Me.pnlJitsunissuu.Size = New System.Drawing.Size(190, 22)
        Me.pnlJitsunissuu.TabIndex = 8
        '
        'lblKouhi2Nissuu2
        '
        Me.lblKouhi2Nissuu2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKouhi2Nissuu2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKouhi2Nissuu2.Location = New System.Drawing.Point(137, -1)
        Me.lblKouhi2Nissuu2.Name = "lblKouhi2Nissuu2"
        Me.lblKouhi2Nissuu2.Size = New System.Drawing.Size(52, 22)
        Me.lblKouhi2Nissuu2.TabIndex = 7
        Me.lblKouhi2Nissuu2.Text = "②99日"
        Me.lblKouhi2Nissuu2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblKouhi1Nissuu2
        '
        Me.lblKouhi1Nissuu2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKouhi1Nissuu2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKouhi1Nissuu2.Location = New System.Drawing.Point(86, -1)
        Me.lblKouhi1Nissuu2.Name = "lblKouhi1Nissuu2"
        Me.lblKouhi1Nissuu2.Size = New System.Drawing.Size(52, 22)
        Me.lblKouhi1Nissuu2.TabIndex = 6
        Me.lblKouhi1Nissuu2.Text = "①99日"
        Me.lblKouhi1Nissuu2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblHokenNissuu2
        '
        Me.lblHokenNissuu2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHokenNissuu2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHokenNissuu2.Location = New System.Drawing.Point(35, -1)
        Me.lblHokenNissuu2.Name = "lblHokenNissuu2"
        Me.lblHokenNissuu2.Size = New System.Drawing.Size(52, 22)
        Me.lblHokenNissuu2.TabIndex = 5
        Me.lblHokenNissuu2.Text = "保99日"
        Me.lblHokenNissuu2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label48
        '
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label48.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.Location = New System.Drawing.Point(-1, -1)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(37, 22)
        Me.Label48.TabIndex = 4
        Me.Label48.Text = "日数"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblByosyo
        '
        Me.lblByosyo.Location = New System.Drawing.Point(876, 88)
        Me.lblByosyo.Name = "lblByosyo"
        Me.lblByosyo.Size = New System.Drawing.Size(80, 20)
        Me.lblByosyo.TabIndex = 7
        Me.lblByosyo.Text = "（９９９９床）"
        Me.lblByosyo.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.SystemColors.Info
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label49.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.Location = New System.Drawing.Point(352, 22)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(80, 16)
        Me.Label49.TabIndex = 6
        Me.Label49.Text = "特記事項"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTokki
        '
        Me.lblTokki.AutoEllipsis = True
        Me.lblTokki.BackColor = System.Drawing.SystemColors.Info
        Me.lblTokki.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTokki.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTokki.Location = New System.Drawing.Point(352, 37)
        Me.lblTokki.Name = "lblTokki"
        Me.lblTokki.Size = New System.Drawing.Size(80, 75)
        Me.lblTokki.TabIndex = 7
        Me.lblTokki.Text = "０１特記" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "０２特記" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "０３特記" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "０４特記" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "０５特記"
        Me.lblTokki.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSinryoKa
        '
        Me.lblSinryoKa.AutoEllipsis = True
        Me.lblSinryoKa.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSinryoKa.Location = New System.Drawing.Point(436, 89)
        Me.lblSinryoKa.Name = "lblSinryoKa"
        Me.lblSinryoKa.Size = New System.Drawing.Size(332, 20)
        Me.lblSinryoKa.TabIndex = 6
        Me.lblSinryoKa.Text = "診療科（消化器，小児科，皮膚科）"
        Me.lblSinryoKa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.SystemColors.Info
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.pnlEdaban)
        Me.Panel8.Controls.Add(Me.lblHokenBangoNo)
        Me.Panel8.Controls.Add(Me.lblHokenBango)
        Me.Panel8.Controls.Add(Me.lblHokenKigou)
        Me.Panel8.Controls.Add(Me.lblKyuhuWariai)
        Me.Panel8.Controls.Add(Me.lblHokenNo)
        Me.Panel8.Controls.Add(Me.lblHoken)
        Me.Panel8.Controls.Add(Me.lblHokenKigouNo)
        Me.Panel8.Location = New System.Drawing.Point(736, 21)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(228, 67)
        Me.Panel8.TabIndex = 3
        '
        'pnlEdaban
        '
        Me.pnlEdaban.BackColor = System.Drawing.SystemColors.Info
        Me.pnlEdaban.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlEdaban.Controls.Add(Me.lblHokenEdabanNo)
        Me.pnlEdaban.Controls.Add(Me.Panel29)
        Me.pnlEdaban.Controls.Add(Me.Label7)
        Me.pnlEdaban.Location = New System.Drawing.Point(186, 43)
        Me.pnlEdaban.Name = "pnlEdaban"
        Me.pnlEdaban.Size = New System.Drawing.Size(37, 23)
        Me.pnlEdaban.TabIndex = 11
        '
        'lblHokenEdabanNo
        '
        Me.lblHokenEdabanNo.AutoEllipsis = True
        Me.lblHokenEdabanNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHokenEdabanNo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHokenEdabanNo.Location = New System.Drawing.Point(11, 0)
        Me.lblHokenEdabanNo.Name = "lblHokenEdabanNo"
        Me.lblHokenEdabanNo.Size = New System.Drawing.Size(24, 21)
        Me.lblHokenEdabanNo.TabIndex = 7
        Me.lblHokenEdabanNo.Text = "99"
        Me.lblHokenEdabanNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.Color.Black
        Me.Panel29.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel29.Location = New System.Drawing.Point(10, 0)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(1, 21)
        Me.Panel29.TabIndex = 49
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Info
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(10, 21)
        Me.Label7.TabIndex = 48
        Me.Label7.Text = "枝番"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHokenBangoNo
        '
        Me.lblHokenBangoNo.AutoEllipsis = True
        Me.lblHokenBangoNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHokenBangoNo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHokenBangoNo.Location = New System.Drawing.Point(55, 43)
        Me.lblHokenBangoNo.Name = "lblHokenBangoNo"
        Me.lblHokenBangoNo.Size = New System.Drawing.Size(132, 23)
        Me.lblHokenBangoNo.TabIndex = 6
        Me.lblHokenBangoNo.Text = "９９９９９９９９９９９９"
        Me.lblHokenBangoNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHokenBango
        '
        Me.lblHokenBango.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHokenBango.Location = New System.Drawing.Point(-1, 43)
        Me.lblHokenBango.Name = "lblHokenBango"
        Me.lblHokenBango.Size = New System.Drawing.Size(57, 23)
        Me.lblHokenBango.TabIndex = 5
        Me.lblHokenBango.Text = "番号"
        Me.lblHokenBango.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHokenKigou
        '
        Me.lblHokenKigou.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHokenKigou.Location = New System.Drawing.Point(-1, 21)
        Me.lblHokenKigou.Name = "lblHokenKigou"
        Me.lblHokenKigou.Size = New System.Drawing.Size(57, 23)
        Me.lblHokenKigou.TabIndex = 3
        Me.lblHokenKigou.Text = "記号"
        Me.lblHokenKigou.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKyuhuWariai
        '
        Me.lblKyuhuWariai.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKyuhuWariai.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKyuhuWariai.Location = New System.Drawing.Point(166, -1)
        Me.lblKyuhuWariai.Name = "lblKyuhuWariai"
        Me.lblKyuhuWariai.Size = New System.Drawing.Size(57, 23)
        Me.lblKyuhuWariai.TabIndex = 2
        Me.lblKyuhuWariai.Text = "１０割"
        Me.lblKyuhuWariai.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblHokenNo
        '
        Me.lblHokenNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHokenNo.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHokenNo.Location = New System.Drawing.Point(55, -1)
        Me.lblHokenNo.Name = "lblHokenNo"
        Me.lblHokenNo.Size = New System.Drawing.Size(112, 23)
        Me.lblHokenNo.TabIndex = 1
        Me.lblHokenNo.Text = "９９９９９９９９"
        Me.lblHokenNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHoken
        '
        Me.lblHoken.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHoken.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHoken.Location = New System.Drawing.Point(-1, -1)
        Me.lblHoken.Name = "lblHoken"
        Me.lblHoken.Size = New System.Drawing.Size(57, 23)
        Me.lblHoken.TabIndex = 0
        Me.lblHoken.Text = "保険"
        Me.lblHoken.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHokenKigouNo
        '
        Me.lblHokenKigouNo.AutoEllipsis = True
        Me.lblHokenKigouNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHokenKigouNo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHokenKigouNo.Location = New System.Drawing.Point(55, 21)
        Me.lblHokenKigouNo.Name = "lblHokenKigouNo"
        Me.lblHokenKigouNo.Size = New System.Drawing.Size(168, 23)
        Me.lblHokenKigouNo.TabIndex = 4
        Me.lblHokenKigouNo.Text = "９９９９９９９９９９９９９９９"
        Me.lblHokenKigouNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.SystemColors.Info
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.lblRezeptKubun4)
        Me.Panel10.Controls.Add(Me.lblRezeptKubun3)
        Me.Panel10.Controls.Add(Me.lblRezeptKubun2)
        Me.Panel10.Controls.Add(Me.lblRezeptKubun1)
        Me.Panel10.Location = New System.Drawing.Point(736, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(228, 22)
        Me.Panel10.TabIndex = 5
        '
        'lblRezeptKubun4
        '
        Me.lblRezeptKubun4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRezeptKubun4.Location = New System.Drawing.Point(166, -1)
        Me.lblRezeptKubun4.Name = "lblRezeptKubun4"
        Me.lblRezeptKubun4.Size = New System.Drawing.Size(57, 22)
        Me.lblRezeptKubun4.TabIndex = 3
        Me.lblRezeptKubun4.Text = "４六外"
        Me.lblRezeptKubun4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRezeptKubun3
        '
        Me.lblRezeptKubun3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRezeptKubun3.Location = New System.Drawing.Point(110, -1)
        Me.lblRezeptKubun3.Name = "lblRezeptKubun3"
        Me.lblRezeptKubun3.Size = New System.Drawing.Size(57, 22)
        Me.lblRezeptKubun3.TabIndex = 2
        Me.lblRezeptKubun3.Text = "１単独"
        Me.lblRezeptKubun3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRezeptKubun2
        '
        Me.lblRezeptKubun2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRezeptKubun2.Location = New System.Drawing.Point(55, -1)
        Me.lblRezeptKubun2.Name = "lblRezeptKubun2"
        Me.lblRezeptKubun2.Size = New System.Drawing.Size(57, 22)
        Me.lblRezeptKubun2.TabIndex = 1
        Me.lblRezeptKubun2.Text = "１社"
        Me.lblRezeptKubun2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRezeptKubun1
        '
        Me.lblRezeptKubun1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRezeptKubun1.Location = New System.Drawing.Point(-1, -1)
        Me.lblRezeptKubun1.Name = "lblRezeptKubun1"
        Me.lblRezeptKubun1.Size = New System.Drawing.Size(57, 22)
        Me.lblRezeptKubun1.TabIndex = 0
        Me.lblRezeptKubun1.Text = "１医科"
        Me.lblRezeptKubun1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.SystemColors.Info
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.lblKouhi2JyukyuNo)
        Me.Panel11.Controls.Add(Me.lblKouhi2Jyukyu)
        Me.Panel11.Controls.Add(Me.lblKouhi2No)
        Me.Panel11.Controls.Add(Me.lblKouhi2)
        Me.Panel11.Controls.Add(Me.lblKouhi1JyukyuNo)
        Me.Panel11.Controls.Add(Me.lblKouhi1Jyukyu)
        Me.Panel11.Controls.Add(Me.lblKouhi1No)
        Me.Panel11.Controls.Add(Me.lblKouhi1)
        Me.Panel11.Controls.Add(Me.lblRojinJyukyuNo)
        Me.Panel11.Controls.Add(Me.lblRojinJyukyu)
        Me.Panel11.Controls.Add(Me.lblRojinNo)
        Me.Panel11.Controls.Add(Me.lblRojin)
        Me.Panel11.Location = New System.Drawing.Point(440, 21)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(289, 67)
        Me.Panel11.TabIndex = 2
        '
        'lblKouhi2JyukyuNo
        '
        Me.lblKouhi2JyukyuNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKouhi2JyukyuNo.Location = New System.Drawing.Point(206, 43)
        Me.lblKouhi2JyukyuNo.Name = "lblKouhi2JyukyuNo"
        Me.lblKouhi2JyukyuNo.Size = New System.Drawing.Size(82, 23)
        Me.lblKouhi2JyukyuNo.TabIndex = 11
        Me.lblKouhi2JyukyuNo.Text = "９９９９９９９"
        Me.lblKouhi2JyukyuNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblKouhi2Jyukyu
        '
        Me.lblKouhi2Jyukyu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKouhi2Jyukyu.Location = New System.Drawing.Point(149, 43)
        Me.lblKouhi2Jyukyu.Name = "lblKouhi2Jyukyu"
        Me.lblKouhi2Jyukyu.Size = New System.Drawing.Size(58, 23)
        Me.lblKouhi2Jyukyu.TabIndex = 10
        Me.lblKouhi2Jyukyu.Text = "公受②"
        Me.lblKouhi2Jyukyu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKouhi2No
        '
        Me.lblKouhi2No.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKouhi2No.Location = New System.Drawing.Point(54, 43)
        Me.lblKouhi2No.Name = "lblKouhi2No"
        Me.lblKouhi2No.Size = New System.Drawing.Size(96, 23)
        Me.lblKouhi2No.TabIndex = 9
        Me.lblKouhi2No.Text = "９９９９９９９９"
        Me.lblKouhi2No.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblKouhi2
        '
        Me.lblKouhi2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKouhi2.Location = New System.Drawing.Point(-1, 43)
        Me.lblKouhi2.Name = "lblKouhi2"
        Me.lblKouhi2.Size = New System.Drawing.Size(56, 23)
        Me.lblKouhi2.TabIndex = 8
        Me.lblKouhi2.Text = "公負②"
        Me.lblKouhi2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKouhi1JyukyuNo
        '
        Me.lblKouhi1JyukyuNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKouhi1JyukyuNo.Location = New System.Drawing.Point(206, 21)
        Me.lblKouhi1JyukyuNo.Name = "lblKouhi1JyukyuNo"
        Me.lblKouhi1JyukyuNo.Size = New System.Drawing.Size(82, 23)
        Me.lblKouhi1JyukyuNo.TabIndex = 7
        Me.lblKouhi1JyukyuNo.Text = "９９９９９９９"
        Me.lblKouhi1JyukyuNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblKouhi1Jyukyu
        '
        Me.lblKouhi1Jyukyu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKouhi1Jyukyu.Location = New System.Drawing.Point(149, 21)
        Me.lblKouhi1Jyukyu.Name = "lblKouhi1Jyukyu"
        Me.lblKouhi1Jyukyu.Size = New System.Drawing.Size(58, 23)
        Me.lblKouhi1Jyukyu.TabIndex = 6
        Me.lblKouhi1Jyukyu.Text = "公受①"
        Me.lblKouhi1Jyukyu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKouhi1No
        '
        Me.lblKouhi1No.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKouhi1No.Location = New System.Drawing.Point(54, 21)
        Me.lblKouhi1No.Name = "lblKouhi1No"
        Me.lblKouhi1No.Size = New System.Drawing.Size(96, 23)
        Me.lblKouhi1No.TabIndex = 5
        Me.lblKouhi1No.Text = "９９９９９９９９"
        Me.lblKouhi1No.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblKouhi1
        '
        Me.lblKouhi1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKouhi1.Location = New System.Drawing.Point(-1, 21)
        Me.lblKouhi1.Name = "lblKouhi1"
        Me.lblKouhi1.Size = New System.Drawing.Size(56, 23)
        Me.lblKouhi1.TabIndex = 4
        Me.lblKouhi1.Text = "公負①"
        Me.lblKouhi1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRojinJyukyuNo
        '
        Me.lblRojinJyukyuNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRojinJyukyuNo.Location = New System.Drawing.Point(206, -1)
        Me.lblRojinJyukyuNo.Name = "lblRojinJyukyuNo"
        Me.lblRojinJyukyuNo.Size = New System.Drawing.Size(82, 23)
        Me.lblRojinJyukyuNo.TabIndex = 3
        Me.lblRojinJyukyuNo.Text = "９９９９９９９"
        Me.lblRojinJyukyuNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRojinJyukyu
        '
        Me.lblRojinJyukyu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRojinJyukyu.Location = New System.Drawing.Point(149, -1)
        Me.lblRojinJyukyu.Name = "lblRojinJyukyu"
        Me.lblRojinJyukyu.Size = New System.Drawing.Size(58, 23)
        Me.lblRojinJyukyu.TabIndex = 2
        Me.lblRojinJyukyu.Text = "－"
        Me.lblRojinJyukyu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRojinNo
        '
        Me.lblRojinNo.BackColor = System.Drawing.SystemColors.Info
        Me.lblRojinNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRojinNo.Location = New System.Drawing.Point(54, -1)
        Me.lblRojinNo.Name = "lblRojinNo"
        Me.lblRojinNo.Size = New System.Drawing.Size(96, 23)
        Me.lblRojinNo.TabIndex = 1
        Me.lblRojinNo.Text = "９９９９９９９９"
        Me.lblRojinNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRojin
        '
        Me.lblRojin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRojin.Location = New System.Drawing.Point(-1, -1)
        Me.lblRojin.Name = "lblRojin"
        Me.lblRojin.Size = New System.Drawing.Size(56, 23)
        Me.lblRojin.TabIndex = 0
        Me.lblRojin.Text = "－"
        Me.lblRojin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.SystemColors.Info
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Panel13)
        Me.Panel12.Controls.Add(Me.lblJiyuu)
        Me.Panel12.Controls.Add(Me.Label50)
        Me.Panel12.Controls.Add(Me.Label51)
        Me.Panel12.Location = New System.Drawing.Point(4, 21)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(340, 90)
        Me.Panel12.TabIndex = 2
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.lblNameKana)
        Me.Panel13.Controls.Add(Me.lblByotouKubun)
        Me.Panel13.Controls.Add(Me.lblByotoKubun)
        Me.Panel13.Controls.Add(Me.Panel14)
        Me.Panel13.Controls.Add(Me.lblName)
        Me.Panel13.Location = New System.Drawing.Point(18, -1)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(321, 71)
        Me.Panel13.TabIndex = 8
        '
        'lblNameKana
        '
        Me.lblNameKana.AutoEllipsis = True
        Me.lblNameKana.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNameKana.Location = New System.Drawing.Point(0, 16)
        Me.lblNameKana.Name = "lblNameKana"
        Me.lblNameKana.Size = New System.Drawing.Size(318, 16)
        Me.lblNameKana.TabIndex = 9
        Me.lblNameKana.Text = "アイウエオ　カキクケコ　サシスセソ　タチツテト　ナニヌネノ"
        Me.lblNameKana.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblByotouKubun
        '
        Me.lblByotouKubun.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblByotouKubun.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblByotouKubun.ForeColor = System.Drawing.Color.Firebrick
        Me.lblByotouKubun.Location = New System.Drawing.Point(34, -1)
        Me.lblByotouKubun.Name = "lblByotouKubun"
        Me.lblByotouKubun.Size = New System.Drawing.Size(286, 16)
        Me.lblByotouKubun.TabIndex = 8
        Me.lblByotouKubun.Text = "病棟区分"
        Me.lblByotouKubun.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblByotoKubun
        '
        Me.lblByotoKubun.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblByotoKubun.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblByotoKubun.Location = New System.Drawing.Point(-1, -1)
        Me.lblByotoKubun.Name = "lblByotoKubun"
        Me.lblByotoKubun.Size = New System.Drawing.Size(36, 16)
        Me.lblByotoKubun.TabIndex = 7
        Me.lblByotoKubun.Text = "区分"
        Me.lblByotoKubun.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.lblBirthday)
        Me.Panel14.Controls.Add(Me.lblAge)
        Me.Panel14.Controls.Add(Me.lblSex)
        Me.Panel14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel14.Location = New System.Drawing.Point(0, 55)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(320, 14)
        Me.Panel14.TabIndex = 6
        '
        'lblBirthday
        '
        Me.lblBirthday.AutoSize = True
        Me.lblBirthday.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblBirthday.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBirthday.Location = New System.Drawing.Point(86, 0)
        Me.lblBirthday.Name = "lblBirthday"
        Me.lblBirthday.Size = New System.Drawing.Size(141, 12)
        Me.lblBirthday.TabIndex = 1
        Me.lblBirthday.Text = "３昭和 ３０年 ７月 ２８日 生"
        '
        'lblAge
        '
        Me.lblAge.AutoSize = True
        Me.lblAge.BackColor = System.Drawing.SystemColors.Info
        Me.lblAge.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblAge.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAge.ForeColor = System.Drawing.Color.Firebrick
        Me.lblAge.Location = New System.Drawing.Point(227, 0)
        Me.lblAge.Name = "lblAge"
        Me.lblAge.Size = New System.Drawing.Size(93, 12)
        Me.lblAge.TabIndex = 2
        Me.lblAge.Text = " １３８歳（誕生月）"
        '
        'lblSex
        '
        Me.lblSex.AutoSize = True
        Me.lblSex.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSex.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSex.Location = New System.Drawing.Point(0, 0)
        Me.lblSex.Name = "lblSex"
        Me.lblSex.Size = New System.Drawing.Size(25, 12)
        Me.lblSex.TabIndex = 0
        Me.lblSex.Text = "１男"
        '
        'lblName
        '
        Me.lblName.AutoEllipsis = True
        Me.lblName.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblName.Location = New System.Drawing.Point(0, 30)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(320, 24)
        Me.lblName.TabIndex = 5
        Me.lblName.Text = "アイウエオ　カキクケコ　サシスセソ"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblJiyuu
        '
        Me.lblJiyuu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJiyuu.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJiyuu.ForeColor = System.Drawing.Color.Firebrick
        Me.lblJiyuu.Location = New System.Drawing.Point(79, 69)
        Me.lblJiyuu.Name = "lblJiyuu"
        Me.lblJiyuu.Size = New System.Drawing.Size(260, 20)
        Me.lblJiyuu.TabIndex = 5
        Me.lblJiyuu.Text = "３下船後３ヶ月"
        Me.lblJiyuu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label50.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.Location = New System.Drawing.Point(-1, 69)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(81, 20)
        Me.Label50.TabIndex = 4
        Me.Label50.Text = "職務上の事由"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label51
        '
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label51.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label51.Location = New System.Drawing.Point(-1, -1)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(20, 71)
        Me.Label51.TabIndex = 0
        Me.Label51.Text = "氏名"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRezeptSinryoNengetu
        '
        Me.lblRezeptSinryoNengetu.AutoSize = True
        Me.lblRezeptSinryoNengetu.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRezeptSinryoNengetu.Location = New System.Drawing.Point(352, 5)
        Me.lblRezeptSinryoNengetu.Name = "lblRezeptSinryoNengetu"
        Me.lblRezeptSinryoNengetu.Size = New System.Drawing.Size(104, 15)
        Me.lblRezeptSinryoNengetu.TabIndex = 1
        Me.lblRezeptSinryoNengetu.Text = "平成２６年１月"
        '
        'lblRezeptTitle
        '
        Me.lblRezeptTitle.AutoSize = True
        Me.lblRezeptTitle.Location = New System.Drawing.Point(4, 6)
        Me.lblRezeptTitle.Name = "lblRezeptTitle"
        Me.lblRezeptTitle.Size = New System.Drawing.Size(161, 12)
        Me.lblRezeptTitle.TabIndex = 0
        Me.lblRezeptTitle.Text = "診療報酬明細書（包括評価用）"
        '
        'pnlFunction
        '
        Me.pnlFunction.BackColor = System.Drawing.Color.Silver
        Me.pnlFunction.Controls.Add(Me.lblF12)
        Me.pnlFunction.Controls.Add(Me.lblF11)
        Me.pnlFunction.Controls.Add(Me.lblF10)
        Me.pnlFunction.Controls.Add(Me.lblF9)
        Me.pnlFunction.Controls.Add(Me.lblF8)
        Me.pnlFunction.Controls.Add(Me.lblF7)
        Me.pnlFunction.Controls.Add(Me.lblF6)
        Me.pnlFunction.Controls.Add(Me.lblF5)
        Me.pnlFunction.Controls.Add(Me.lblF4)
        Me.pnlFunction.Controls.Add(Me.lblF3)
        Me.pnlFunction.Controls.Add(Me.lblF2)
        Me.pnlFunction.Controls.Add(Me.lblF1)
        Me.pnlFunction.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFunction.Location = New System.Drawing.Point(0, 647)
        Me.pnlFunction.Name = "pnlFunction"
        Me.pnlFunction.Size = New System.Drawing.Size(960, 16)
        Me.pnlFunction.TabIndex = 9
        '
        'lblF12
        '
        Me.lblF12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblF12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblF12.Location = New System.Drawing.Point(876, 1)
        Me.lblF12.Name = "lblF12"
        Me.lblF12.Size = New System.Drawing.Size(77, 18)
        Me.lblF12.TabIndex = 13
        Me.lblF12.Text = "機能１"
        Me.lblF12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblF11
        '
        Me.lblF11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblF11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblF11.Location = New System.Drawing.Point(796, 1)
        Me.lblF11.Name = "lblF11"
        Me.lblF11.Size = New System.Drawing.Size(77, 18)
        Me.lblF11.TabIndex = 12
        Me.lblF11.Text = "機能１"
        Me.lblF11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblF10
        '
        Me.lblF10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblF10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblF10.Location = New System.Drawing.Point(718, 1)
        Me.lblF10.Name = "lblF10"
        Me.lblF10.Size = New System.Drawing.Size(77, 18)
        Me.lblF10.TabIndex = 11
        Me.lblF10.Text = "機能１"
        Me.lblF10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblF9
        '
        Me.lblF9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblF9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblF9.Location = New System.Drawing.Point(640, 1)
        Me.lblF9.Name = "lblF9"
        Me.lblF9.Size = New System.Drawing.Size(77, 18)
        Me.lblF9.TabIndex = 10
        Me.lblF9.Text = "機能１"
        Me.lblF9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblF8
        '
        Me.lblF8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblF8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblF8.Location = New System.Drawing.Point(557, 1)
        Me.lblF8.Name = "lblF8"
        Me.lblF8.Size = New System.Drawing.Size(77, 18)
        Me.lblF8.TabIndex = 9
        Me.lblF8.Text = "機能１"
        Me.lblF8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblF7
        '
        Me.lblF7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblF7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblF7.Location = New System.Drawing.Point(479, 1)
        Me.lblF7.Name = "lblF7"
        Me.lblF7.Size = New System.Drawing.Size(77, 18)
        Me.lblF7.TabIndex = 8
        Me.lblF7.Text = "機能１"
        Me.lblF7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblF6
        '
        Me.lblF6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblF6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblF6.Location = New System.Drawing.Point(401, 1)
        Me.lblF6.Name = "lblF6"
        Me.lblF6.Size = New System.Drawing.Size(77, 18)
        Me.lblF6.TabIndex = 7
        Me.lblF6.Text = "機能１"
        Me.lblF6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblF5
        '
        Me.lblF5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblF5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblF5.Location = New System.Drawing.Point(323, 1)
        Me.lblF5.Name = "lblF5"
        Me.lblF5.Size = New System.Drawing.Size(77, 18)
        Me.lblF5.TabIndex = 6
        Me.lblF5.Text = "機能１"
        Me.lblF5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblF4
        '
        Me.lblF4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblF4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblF4.Location = New System.Drawing.Point(240, 1)
        Me.lblF4.Name = "lblF4"
        Me.lblF4.Size = New System.Drawing.Size(77, 18)
        Me.lblF4.TabIndex = 5
        Me.lblF4.Text = "機能１"
        Me.lblF4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblF3
        '
        Me.lblF3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblF3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblF3.Location = New System.Drawing.Point(162, 1)
        Me.lblF3.Name = "lblF3"
        Me.lblF3.Size = New System.Drawing.Size(77, 18)
        Me.lblF3.TabIndex = 4
        Me.lblF3.Text = "機能１"
        Me.lblF3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblF2
        '
        Me.lblF2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblF2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblF2.Location = New System.Drawing.Point(84, 1)
        Me.lblF2.Name = "lblF2"
        Me.lblF2.Size = New System.Drawing.Size(77, 18)
        Me.lblF2.TabIndex = 3
        Me.lblF2.Text = "機能１"
        Me.lblF2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblF1
        '
        Me.lblF1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblF1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblF1.Location = New System.Drawing.Point(6, 1)
        Me.lblF1.Name = "lblF1"
        Me.lblF1.Size = New System.Drawing.Size(77, 18)
        Me.lblF1.TabIndex = 2
        Me.lblF1.Text = "機能１"
        Me.lblF1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pnlCheckDoctor)
        Me.Panel1.Controls.Add(Me.pnlCheckClark)
        Me.Panel1.Controls.Add(Me.pnlRezeptDispTools)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(960, 35)
        Me.Panel1.TabIndex = 8
        '
        'pnlCheckDoctor
        '
        Me.pnlCheckDoctor.BackColor = System.Drawing.Color.LightGray
        Me.pnlCheckDoctor.Controls.Add(Me.cmbCheckStatusDoctor)
        Me.pnlCheckDoctor.Controls.Add(Me.Label4)
        Me.pnlCheckDoctor.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlCheckDoctor.Location = New System.Drawing.Point(256, 0)
        Me.pnlCheckDoctor.Name = "pnlCheckDoctor"
        Me.pnlCheckDoctor.Size = New System.Drawing.Size(90, 35)
        Me.pnlCheckDoctor.TabIndex = 75
        '
        'cmbCheckStatusDoctor
        '
        Me.cmbCheckStatusDoctor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCheckStatusDoctor.DropDownWidth = 80
        Me.cmbCheckStatusDoctor.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbCheckStatusDoctor.FormattingEnabled = True
        Me.cmbCheckStatusDoctor.Items.AddRange(New Object() {"未 点 検", "点 検 中", "再 点 検", "点 検 済"})
        Me.cmbCheckStatusDoctor.Location = New System.Drawing.Point(4, 12)
        Me.cmbCheckStatusDoctor.Name = "cmbCheckStatusDoctor"
        Me.cmbCheckStatusDoctor.Size = New System.Drawing.Size(80, 21)
        Me.cmbCheckStatusDoctor.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "医師"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlCheckClark
        '
        Me.pnlCheckClark.BackColor = System.Drawing.Color.LightGray
        Me.pnlCheckClark.Controls.Add(Me.cmbCheckStatusClerk)
        Me.pnlCheckClark.Controls.Add(Me.Label1)
        Me.pnlCheckClark.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlCheckClark.Enabled = False
        Me.pnlCheckClark.Location = New System.Drawing.Point(164, 0)
        Me.pnlCheckClark.Name = "pnlCheckClark"
        Me.pnlCheckClark.Size = New System.Drawing.Size(92, 35)
        Me.pnlCheckClark.TabIndex = 74
        '
        'cmbCheckStatusClerk
        '
        Me.cmbCheckStatusClerk.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCheckStatusClerk.DropDownWidth = 80
        Me.cmbCheckStatusClerk.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbCheckStatusClerk.FormattingEnabled = True
        Me.cmbCheckStatusClerk.Items.AddRange(New Object() {"未 点 検", "点 検 中", "医師依頼", "再 点 検", "点 検 済"})
        Me.cmbCheckStatusClerk.Location = New System.Drawing.Point(8, 12)
        Me.cmbCheckStatusClerk.Name = "cmbCheckStatusClerk"
        Me.cmbCheckStatusClerk.Size = New System.Drawing.Size(80, 21)
        Me.cmbCheckStatusClerk.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "事務"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlRezeptDispTools
        '
        Me.pnlRezeptDispTools.BackColor = System.Drawing.Color.Silver
        Me.pnlRezeptDispTools.Controls.Add(Me.Panel22)
        Me.pnlRezeptDispTools.Controls.Add(Me.Panel5)
        Me.pnlRezeptDispTools.Controls.Add(Me.Label3)
        Me.pnlRezeptDispTools.Controls.Add(Me.Panel9)
        Me.pnlRezeptDispTools.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnlRezeptDispTools.Location = New System.Drawing.Point(346, 0)
        Me.pnlRezeptDispTools.Name = "pnlRezeptDispTools"
        Me.pnlRezeptDispTools.Size = New System.Drawing.Size(614, 35)
        Me.pnlRezeptDispTools.TabIndex = 7
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.lblGDay31)
        Me.Panel22.Controls.Add(Me.lblGDay30)
        Me.Panel22.Controls.Add(Me.lblGDay29)
        Me.Panel22.Controls.Add(Me.lblGDay28)
        Me.Panel22.Controls.Add(Me.lblGDay27)
        Me.Panel22.Controls.Add(Me.lblGDay26)
        Me.Panel22.Controls.Add(Me.lblGDay25)
        Me.Panel22.Controls.Add(Me.lblGDay24)
        Me.Panel22.Controls.Add(Me.lblGDay23)
        Me.Panel22.Controls.Add(Me.lblGDay22)
        Me.Panel22.Controls.Add(Me.lblGDay21)
        Me.Panel22.Controls.Add(Me.lblGDay20)
        Me.Panel22.Controls.Add(Me.lblGDay19)
        Me.Panel22.Controls.Add(Me.lblGDay18)
        Me.Panel22.Controls.Add(Me.lblGDay17)
        Me.Panel22.Controls.Add(Me.lblGDay16)
        Me.Panel22.Controls.Add(Me.lblGDay15)
        Me.Panel22.Controls.Add(Me.lblGDay14)
        Me.Panel22.Controls.Add(Me.lblGDay13)
        Me.Panel22.Controls.Add(Me.lblGDay12)
        Me.Panel22.Controls.Add(Me.lblGDay11)
        Me.Panel22.Controls.Add(Me.lblGDay10)
        Me.Panel22.Controls.Add(Me.lblGDay9)
        Me.Panel22.Controls.Add(Me.lblGDay8)
        Me.Panel22.Controls.Add(Me.lblGDay7)
        Me.Panel22.Controls.Add(Me.lblGDay6)
        Me.Panel22.Controls.Add(Me.lblGDay5)
        Me.Panel22.Controls.Add(Me.lblGDay4)
        Me.Panel22.Controls.Add(Me.lblGDay3)
        Me.Panel22.Controls.Add(Me.lblGDay2)
        Me.Panel22.Controls.Add(Me.lblGDay1)
        Me.Panel22.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel22.Location = New System.Drawing.Point(52, 20)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(557, 7)
        Me.Panel22.TabIndex = 77
        '
        'lblGDay31
        '
        Me.lblGDay31.BackColor = System.Drawing.Color.LimeGreen
        Me.lblGDay31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGDay31.Location = New System.Drawing.Point(538, 0)
        Me.lblGDay31.Name = "lblGDay31"
        Me.lblGDay31.Size = New System.Drawing.Size(19, 6)
        Me.lblGDay31.TabIndex = 30
        Me.lblGDay31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGDay30
        '
        Me.lblGDay30.BackColor = System.Drawing.Color.Silver
        Me.lblGDay30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGDay30.Location = New System.Drawing.Point(520, 0)
        Me.lblGDay30.Name = "lblGDay30"
        Me.lblGDay30.Size = New System.Drawing.Size(19, 6)
        Me.lblGDay30.TabIndex = 29
        Me.lblGDay30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGDay29
        '
        Me.lblGDay29.BackColor = System.Drawing.Color.Silver
        Me.lblGDay29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGDay29.Location = New System.Drawing.Point(502, 0)
        Me.lblGDay29.Name = "lblGDay29"
        Me.lblGDay29.Size = New System.Drawing.Size(19, 6)
        Me.lblGDay29.TabIndex = 28
        Me.lblGDay29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGDay28
        '
        Me.lblGDay28.BackColor = System.Drawing.Color.Silver
        Me.lblGDay28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGDay28.Location = New System.Drawing.Point(484, 0)
        Me.lblGDay28.Name = "lblGDay28"
        Me.lblGDay28.Size = New System.Drawing.Size(19, 6)
        Me.lblGDay28.TabIndex = 27
        Me.lblGDay28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGDay27
        '
        Me.lblGDay27.BackColor = System.Drawing.Color.LimeGreen
    End Sub

#End Region

End Class
