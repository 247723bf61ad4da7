Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Main))
        Me.btnSateiInfo.Size = New System.Drawing.Size(37, 22)
        Me.btnSateiInfo.Text = "査定"
        Me.btnSateiInfo.ToolTipText = "査定情報ウィンドウを表示します。"
        Me.pnlSubContents.BackColor = System.Drawing.Color.Moccasin
        Me.pnlSubContents.Controls.Add(Me.pnlSubMain)
        Me.pnlSubContents.Controls.Add(Me.pnlSikiri)
        Me.pnlSubContents.Controls.Add(Me.pnlSubContentsMenu)
        Me.pnlSubContents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSubContents.Location = New System.Drawing.Point(0, 24)
        Me.pnlSubContents.Name = "pnlSubContents"
        Me.pnlSubContents.Size = New System.Drawing.Size(794, 663)
        Me.pnlSubContents.TabIndex = 9
        '
        'pnlSubMain
        '
        Me.pnlSubMain.AutoScroll = True
        Me.pnlSubMain.AutoSize = True
        Me.pnlSubMain.Controls.Add(Me.pnlSchedule)
        Me.pnlSubMain.Controls.Add(Me.pnlMessage)
        Me.pnlSubMain.Controls.Add(Me.pnlSearchList)
        Me.pnlSubMain.Controls.Add(Me.pnlKarteNoList)
        Me.pnlSubMain.Controls.Add(Me.pnlSateiHenreiInfo)
        Me.pnlSubMain.Controls.Add(Me.pnlSearchHistory)
        Me.pnlSubMain.Controls.Add(Me.pnlCommentInput)
        Me.pnlSubMain.Controls.Add(Me.pnlFilterList)
        Me.pnlSubMain.Controls.Add(Me.pnlRezeptReference)
        Me.pnlSubMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSubMain.Location = New System.Drawing.Point(44, 0)
        Me.pnlSubMain.Name = "pnlSubMain"
        Me.pnlSubMain.Size = New System.Drawing.Size(748, 663)
        Me.pnlSubMain.TabIndex = 4
        '
        'pnlSchedule
        '
        Me.pnlSchedule.Controls.Add(Me.lsvScheduleList)
        Me.pnlSchedule.Controls.Add(Me.pnlScheduleBar)
        Me.pnlSchedule.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSchedule.Location = New System.Drawing.Point(0, 800)
        Me.pnlSchedule.Name = "pnlSchedule"
        Me.pnlSchedule.Size = New System.Drawing.Size(731, 100)
        Me.pnlSchedule.TabIndex = 19
        '
        'lsvScheduleList
        '
        Me.lsvScheduleList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lsvScheduleList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader6, Me.ColumnHeader3, Me.ColumnHeader5, Me.ColumnHeader7})
        Me.lsvScheduleList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvScheduleList.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvScheduleList.FullRowSelect = True
        Me.lsvScheduleList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lsvScheduleList.HideSelection = False
        Me.lsvScheduleList.Location = New System.Drawing.Point(0, 28)
        Me.lsvScheduleList.MultiSelect = False
        Me.lsvScheduleList.Name = "lsvScheduleList"
        Me.lsvScheduleList.Size = New System.Drawing.Size(731, 72)
        Me.lsvScheduleList.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lsvScheduleList.TabIndex = 81
        Me.lsvScheduleList.UseCompatibleStateImageBehavior = False
        Me.lsvScheduleList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "年月日時"
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "別"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 48
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "変数No"
        Me.ColumnHeader6.Width = 0
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "予定日時"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 108
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "予定"
        Me.ColumnHeader5.Width = 320
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "コメント"
        Me.ColumnHeader7.Width = 640
        '
        'pnlScheduleBar
        '
        Me.pnlScheduleBar.BackColor = System.Drawing.Color.BurlyWood
        Me.pnlScheduleBar.Controls.Add(Me.btnUserTask)
        Me.pnlScheduleBar.Controls.Add(Me.btnUserSchedule)
        Me.pnlScheduleBar.Controls.Add(Me.lblSchedule)
        Me.pnlScheduleBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlScheduleBar.Location = New System.Drawing.Point(0, 0)
        Me.pnlScheduleBar.Name = "pnlScheduleBar"
        Me.pnlScheduleBar.Size = New System.Drawing.Size(731, 28)
        Me.pnlScheduleBar.TabIndex = 0
        '
        'btnUserTask
        '
        Me.btnUserTask.BackColor = System.Drawing.SystemColors.Control
        Me.btnUserTask.Location = New System.Drawing.Point(208, 2)
        Me.btnUserTask.Name = "btnUserTask"
        Me.btnUserTask.Size = New System.Drawing.Size(52, 24)
        Me.btnUserTask.TabIndex = 2
        Me.btnUserTask.Text = "ﾀｽｸ"
        Me.btnUserTask.UseVisualStyleBackColor = False
        '
        'btnUserSchedule
        '
        Me.btnUserSchedule.BackColor = System.Drawing.SystemColors.Control
        Me.btnUserSchedule.Location = New System.Drawing.Point(144, 2)
        Me.btnUserSchedule.Name = "btnUserSchedule"
        Me.btnUserSchedule.Size = New System.Drawing.Size(64, 24)
        Me.btnUserSchedule.TabIndex = 1
        Me.btnUserSchedule.Text = "ｽｹｼﾞｭｰﾙ"
        Me.btnUserSchedule.UseVisualStyleBackColor = False
        '
        'lblSchedule
        '
        Me.lblSchedule.AutoSize = True
        Me.lblSchedule.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSchedule.ForeColor = System.Drawing.Color.Black
        Me.lblSchedule.Location = New System.Drawing.Point(8, 8)
        Me.lblSchedule.Name = "lblSchedule"
        Me.lblSchedule.Size = New System.Drawing.Size(122, 13)
        Me.lblSchedule.TabIndex = 0
        Me.lblSchedule.Text = "【 ｽｹｼﾞｭｰﾙ ＆ ﾀｽｸ 】"
        '
        'ToolTip_Main
        '
        Me.ToolTip_Main.SetToolTip(Me.lblSchedule, "ダブルクリックすると高さを変更できます。")
        '
        'pnlMessage
        '
        Me.pnlMessage.Controls.Add(Me.lsvMessage)
        Me.pnlMessage.Controls.Add(Me.pnlMessageBar)
        Me.pnlMessage.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMessage.Location = New System.Drawing.Point(0, 700)
        Me.pnlMessage.Name = "pnlMessage"
        Me.pnlMessage.Size = New System.Drawing.Size(731, 100)
        Me.pnlMessage.TabIndex = 17
        '
        'lsvMessage
        '
        Me.lsvMessage.BackColor = System.Drawing.SystemColors.Window
        Me.lsvMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lsvMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvMessage.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvMessage.FullRowSelect = True
        Me.lsvMessage.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvMessage.HideSelection = False
        Me.lsvMessage.Location = New System.Drawing.Point(0, 28)
        Me.lsvMessage.MultiSelect = False
        Me.lsvMessage.Name = "lsvMessage"
        Me.lsvMessage.Size = New System.Drawing.Size(731, 72)
        Me.lsvMessage.TabIndex = 85
        Me.lsvMessage.UseCompatibleStateImageBehavior = False
        Me.lsvMessage.View = System.Windows.Forms.View.Details
        '
        'pnlMessageBar
        '
        Me.pnlMessageBar.BackColor = System.Drawing.Color.BurlyWood
        Me.pnlMessageBar.Controls.Add(Me.btnMessageOpen)
        Me.pnlMessageBar.Controls.Add(Me.lblMessage)
        Me.pnlMessageBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMessageBar.Location = New System.Drawing.Point(0, 0)
        Me.pnlMessageBar.Name = "pnlMessageBar"
        Me.pnlMessageBar.Size = New System.Drawing.Size(731, 28)
        Me.pnlMessageBar.TabIndex = 0
        '
        'btnMessageOpen
        '
        Me.btnMessageOpen.BackColor = System.Drawing.SystemColors.Control
        Me.btnMessageOpen.Location = New System.Drawing.Point(96, 2)
        Me.btnMessageOpen.Name = "btnMessageOpen"
        Me.btnMessageOpen.Size = New System.Drawing.Size(52, 24)
        Me.btnMessageOpen.TabIndex = 7
        Me.btnMessageOpen.Text = "開く"
        Me.btnMessageOpen.UseVisualStyleBackColor = False
        '
        'lblMessage
        '
        Me.lblMessage.AutoSize = True
        Me.lblMessage.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMessage.ForeColor = System.Drawing.Color.Black
        Me.lblMessage.Location = New System.Drawing.Point(8, 8)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(84, 13)
        Me.lblMessage.TabIndex = 6
        Me.lblMessage.Text = "【 メッセージ 】"
        '
        'ToolTip_Main
        '
        Me.ToolTip_Main.SetToolTip(Me.lblMessage, "ダブルクリックすると高さを変更できます。")
        '
        'pnlSearchList
        '
        Me.pnlSearchList.Controls.Add(Me.lsvSearchList)
        Me.pnlSearchList.Controls.Add(Me.pnlSearchListBar)
        Me.pnlSearchList.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSearchList.Location = New System.Drawing.Point(0, 600)
        Me.pnlSearchList.Name = "pnlSearchList"
        Me.pnlSearchList.Size = New System.Drawing.Size(731, 100)
        Me.pnlSearchList.TabIndex = 15
        '
        'lsvSearchList
        '
        Me.lsvSearchList.BackColor = System.Drawing.SystemColors.Window
        Me.lsvSearchList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lsvSearchList.CheckBoxes = True
        Me.lsvSearchList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvSearchList.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvSearchList.FullRowSelect = True
        Me.lsvSearchList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvSearchList.HideSelection = False
        Me.lsvSearchList.Location = New System.Drawing.Point(0, 28)
        Me.lsvSearchList.MultiSelect = False
        Me.lsvSearchList.Name = "lsvSearchList"
        Me.lsvSearchList.Size = New System.Drawing.Size(731, 72)
        Me.lsvSearchList.TabIndex = 81
        Me.lsvSearchList.UseCompatibleStateImageBehavior = False
        Me.lsvSearchList.View = System.Windows.Forms.View.Details
        '
        'pnlSearchListBar
        '
        Me.pnlSearchListBar.BackColor = System.Drawing.Color.BurlyWood
        Me.pnlSearchListBar.Controls.Add(Me.btnSearchReleaseAll)
        Me.pnlSearchListBar.Controls.Add(Me.btnSearchSelectAll)
        Me.pnlSearchListBar.Controls.Add(Me.lblSearchListStr)
        Me.pnlSearchListBar.Controls.Add(Me.btnSearchListSave)
        Me.pnlSearchListBar.Controls.Add(Me.btnSearchListMake)
        Me.pnlSearchListBar.Controls.Add(Me.lblSearchList)
        Me.pnlSearchListBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSearchListBar.Location = New System.Drawing.Point(0, 0)
        Me.pnlSearchListBar.Name = "pnlSearchListBar"
        Me.pnlSearchListBar.Size = New System.Drawing.Size(731, 28)
        Me.pnlSearchListBar.TabIndex = 0
        '
        'btnSearchReleaseAll
        '
        Me.btnSearchReleaseAll.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearchReleaseAll.Location = New System.Drawing.Point(264, 2)
        Me.btnSearchReleaseAll.Name = "btnSearchReleaseAll"
        Me.btnSearchReleaseAll.Size = New System.Drawing.Size(52, 24)
        Me.btnSearchReleaseAll.TabIndex = 6
        Me.btnSearchReleaseAll.Text = "全解除"
        Me.btnSearchReleaseAll.UseVisualStyleBackColor = False
        '
        'btnSearchSelectAll
        '
        Me.btnSearchSelectAll.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearchSelectAll.Location = New System.Drawing.Point(212, 2)
        Me.btnSearchSelectAll.Name = "btnSearchSelectAll"
        Me.btnSearchSelectAll.Size = New System.Drawing.Size(52, 24)
        Me.btnSearchSelectAll.TabIndex = 5
        Me.btnSearchSelectAll.Text = "全選択"
        Me.btnSearchSelectAll.UseVisualStyleBackColor = False
        '
        'lblSearchListStr
        '
        Me.lblSearchListStr.AutoSize = True
        Me.lblSearchListStr.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSearchListStr.ForeColor = System.Drawing.Color.Black
        Me.lblSearchListStr.Location = New System.Drawing.Point(324, 8)
        Me.lblSearchListStr.Name = "lblSearchListStr"
        Me.lblSearchListStr.Size = New System.Drawing.Size(79, 13)
        Me.lblSearchListStr.TabIndex = 4
        Me.lblSearchListStr.Text = "検索文字列："
        '
        'btnSearchListSave
        '
        Me.btnSearchListSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearchListSave.Location = New System.Drawing.Point(160, 2)
        Me.btnSearchListSave.Name = "btnSearchListSave"
        Me.btnSearchListSave.Size = New System.Drawing.Size(52, 24)
        Me.btnSearchListSave.TabIndex = 2
        Me.btnSearchListSave.Text = "保存"
        Me.btnSearchListSave.UseVisualStyleBackColor = False
        '
        'btnSearchListMake
        '
        Me.btnSearchListMake.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearchListMake.Location = New System.Drawing.Point(108, 2)
        Me.btnSearchListMake.Name = "btnSearchListMake"
        Me.btnSearchListMake.Size = New System.Drawing.Size(52, 24)
        Me.btnSearchListMake.TabIndex = 1
        Me.btnSearchListMake.Text = "検索"
        Me.btnSearchListMake.UseVisualStyleBackColor = False
        '
        'lblSearchList
        '
        Me.lblSearchList.AutoSize = True
        Me.lblSearchList.BackColor = System.Drawing.Color.BurlyWood
        Me.lblSearchList.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSearchList.ForeColor = System.Drawing.Color.Black
        Me.lblSearchList.Location = New System.Drawing.Point(8, 8)
        Me.lblSearchList.Name = "lblSearchList"
        Me.lblSearchList.Size = New System.Drawing.Size(94, 13)
        Me.lblSearchList.TabIndex = 0
        Me.lblSearchList.Text = "【 文字列検索 】"
        '
        'ToolTip_Main
        '
        Me.ToolTip_Main.SetToolTip(Me.lblSearchList, "ダブルクリックすると高さを変更できます。")
        '
        'pnlKarteNoList
        '
        Me.pnlKarteNoList.Controls.Add(Me.lsvKarteNoList)
        Me.pnlKarteNoList.Controls.Add(Me.pnlErrorListBar)
        Me.pnlKarteNoList.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlKarteNoList.Location = New System.Drawing.Point(0, 500)
        Me.pnlKarteNoList.Name = "pnlKarteNoList"
        Me.pnlKarteNoList.Size = New System.Drawing.Size(731, 100)
        Me.pnlKarteNoList.TabIndex = 13
        '
        'lsvKarteNoList
        '
        Me.lsvKarteNoList.BackColor = System.Drawing.SystemColors.Window
        Me.lsvKarteNoList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lsvKarteNoList.CheckBoxes = True
        Me.lsvKarteNoList.ContextMenuStrip = Me.cmnuKarteNoList
        Me.lsvKarteNoList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvKarteNoList.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvKarteNoList.FullRowSelect = True
        Me.lsvKarteNoList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvKarteNoList.HideSelection = False
        Me.lsvKarteNoList.Location = New System.Drawing.Point(0, 28)
        Me.lsvKarteNoList.MultiSelect = False
        Me.lsvKarteNoList.Name = "lsvKarteNoList"
        Me.lsvKarteNoList.Size = New System.Drawing.Size(731, 72)
        Me.lsvKarteNoList.TabIndex = 84
        Me.lsvKarteNoList.UseCompatibleStateImageBehavior = False
        Me.lsvKarteNoList.View = System.Windows.Forms.View.Details
        '
        'cmnuKarteNoList
        '
        Me.cmnuKarteNoList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuKarteNoPaste, Me.ToolStripMenuItem24, Me.cmnuKarteNoAllSelect, Me.cmnuKarteNoAllRelease, Me.ToolStripMenuItem25, Me.cmnuKarteNoDelete, Me.cmnuKarteNoAllDelete})
        Me.cmnuKarteNoList.Name = "cmnuKarteNoList"
        Me.cmnuKarteNoList.Size = New System.Drawing.Size(241, 126)
        '
        'cmnuKarteNoPaste
        '
        Me.cmnuKarteNoPaste.Name = "cmnuKarteNoPaste"
        Me.cmnuKarteNoPaste.Size = New System.Drawing.Size(240, 22)
        Me.cmnuKarteNoPaste.Text = "貼り付け(&V)"
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(237, 6)
        '
        'cmnuKarteNoAllSelect
        '
        Me.cmnuKarteNoAllSelect.Name = "cmnuKarteNoAllSelect"
        Me.cmnuKarteNoAllSelect.Size = New System.Drawing.Size(240, 22)
        Me.cmnuKarteNoAllSelect.Text = "すべてチェック"
        '
        'cmnuKarteNoAllRelease
        '
        Me.cmnuKarteNoAllRelease.Name = "cmnuKarteNoAllRelease"
        Me.cmnuKarteNoAllRelease.Size = New System.Drawing.Size(240, 22)
        Me.cmnuKarteNoAllRelease.Text = "すべてチェック解除"
        '
        'ToolStripMenuItem25
        '
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Size = New System.Drawing.Size(237, 6)
        '
        'cmnuKarteNoDelete
        '
        Me.cmnuKarteNoDelete.Name = "cmnuKarteNoDelete"
        Me.cmnuKarteNoDelete.Size = New System.Drawing.Size(240, 22)
        Me.cmnuKarteNoDelete.Text = "チェックされたカルテ番号削除(&D)"
        '
        'cmnuKarteNoAllDelete
        '
        Me.cmnuKarteNoAllDelete.Name = "cmnuKarteNoAllDelete"
        Me.cmnuKarteNoAllDelete.Size = New System.Drawing.Size(240, 22)
        Me.cmnuKarteNoAllDelete.Text = "リストのすべてのカルテ番号削除(&A)"
        '
        'pnlErrorListBar
        '
        Me.pnlErrorListBar.BackColor = System.Drawing.Color.BurlyWood
        Me.pnlErrorListBar.Controls.Add(Me.txtKarteNoListComment)
        Me.pnlErrorListBar.Controls.Add(Me.Label8)
        Me.pnlErrorListBar.Controls.Add(Me.btnKarteNoListRegist)
        Me.pnlErrorListBar.Controls.Add(Me.btnKarteNoListUp)
        Me.pnlErrorListBar.Controls.Add(Me.btnKarteNoListDown)
        Me.pnlErrorListBar.Controls.Add(Me.btnKarteNoListDelete)
        Me.pnlErrorListBar.Controls.Add(Me.txtKarteNoListID)
        Me.pnlErrorListBar.Controls.Add(Me.Label6)
        Me.pnlErrorListBar.Controls.Add(Me.lblKarteNoList)
        Me.pnlErrorListBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlErrorListBar.Location = New System.Drawing.Point(0, 0)
        Me.pnlErrorListBar.Name = "pnlErrorListBar"
        Me.pnlErrorListBar.Size = New System.Drawing.Size(731, 28)
        Me.pnlErrorListBar.TabIndex = 0
        '
        'txtKarteNoListComment
        '
        Me.txtKarteNoListComment.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.txtKarteNoListComment.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtKarteNoListComment.Location = New System.Drawing.Point(312, 4)
        Me.txtKarteNoListComment.Name = "txtKarteNoListComment"
        Me.txtKarteNoListComment.Size = New System.Drawing.Size(224, 21)
        Me.txtKarteNoListComment.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(276, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "ｺﾒﾝﾄ"
        '
        'btnKarteNoListRegist
        '
        Me.btnKarteNoListRegist.BackColor = System.Drawing.SystemColors.Control
        Me.btnKarteNoListRegist.Location = New System.Drawing.Point(540, 2)
        Me.btnKarteNoListRegist.Name = "btnKarteNoListRegist"
        Me.btnKarteNoListRegist.Size = New System.Drawing.Size(74, 24)
        Me.btnKarteNoListRegist.TabIndex = 5
        Me.btnKarteNoListRegist.Text = "登録・更新"
        Me.btnKarteNoListRegist.UseVisualStyleBackColor = False
        '
        'btnKarteNoListUp
        '
        Me.btnKarteNoListUp.BackColor = System.Drawing.SystemColors.Control
        Me.btnKarteNoListUp.Location = New System.Drawing.Point(668, 2)
        Me.btnKarteNoListUp.Name = "btnKarteNoListUp"
        Me.btnKarteNoListUp.Size = New System.Drawing.Size(24, 24)
        Me.btnKarteNoListUp.TabIndex = 7
        Me.btnKarteNoListUp.Text = "↑"
        Me.ToolTip_Main.SetToolTip(Me.btnKarteNoListUp, "カルテ番号を上へ移動する場合は、チェックボックスをチェックしてから実行してください。")
        Me.btnKarteNoListUp.UseVisualStyleBackColor = False
        '
        'btnKarteNoListDown
        '
        Me.btnKarteNoListDown.BackColor = System.Drawing.SystemColors.Control
        Me.btnKarteNoListDown.Location = New System.Drawing.Point(692, 2)
        Me.btnKarteNoListDown.Name = "btnKarteNoListDown"
        Me.btnKarteNoListDown.Size = New System.Drawing.Size(24, 24)
        Me.btnKarteNoListDown.TabIndex = 8
        Me.btnKarteNoListDown.Text = "↓"
        Me.ToolTip_Main.SetToolTip(Me.btnKarteNoListDown, "カルテ番号を下へ移動する場合は、チェックボックスをチェックしてから実行してください。")
        Me.btnKarteNoListDown.UseVisualStyleBackColor = False
        '
        'btnKarteNoListDelete
        '
        Me.btnKarteNoListDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnKarteNoListDelete.Location = New System.Drawing.Point(616, 2)
        Me.btnKarteNoListDelete.Name = "btnKarteNoListDelete"
        Me.btnKarteNoListDelete.Size = New System.Drawing.Size(52, 24)
        Me.btnKarteNoListDelete.TabIndex = 6
        Me.btnKarteNoListDelete.Text = "削除"
        Me.ToolTip_Main.SetToolTip(Me.btnKarteNoListDelete, "カルテ番号を削除する場合は、チェックボックスをチェックしてから実行してください。")
        Me.btnKarteNoListDelete.UseVisualStyleBackColor = False
        '
        'txtKarteNoListID
        '
        Me.txtKarteNoListID.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.txtKarteNoListID.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKarteNoListID.Location = New System.Drawing.Point(168, 4)
        Me.txtKarteNoListID.MaxLength = 20
        Me.txtKarteNoListID.Name = "txtKarteNoListID"
        Me.txtKarteNoListID.Size = New System.Drawing.Size(104, 21)
        Me.txtKarteNoListID.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(108, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "ｶﾙﾃ番号"
        '
        'lblKarteNoList
        '
        Me.lblKarteNoList.AutoSize = True
        Me.lblKarteNoList.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKarteNoList.ForeColor = System.Drawing.Color.Black
        Me.lblKarteNoList.Location = New System.Drawing.Point(8, 8)
        Me.lblKarteNoList.Name = "lblKarteNoList"
        Me.lblKarteNoList.Size = New System.Drawing.Size(99, 13)
        Me.lblKarteNoList.TabIndex = 0
        Me.lblKarteNoList.Text = "【 ｶﾙﾃ番号ﾘｽﾄ 】"
        '
        'ToolTip_Main
        '
        Me.ToolTip_Main.SetToolTip(Me.lblKarteNoList, "ダブルクリックすると高さを変更できます。")
        '
        'pnlSateiHenreiInfo
        '
        Me.pnlSateiHenreiInfo.Controls.Add(Me.lsvSateiHenreiList)
        Me.pnlSateiHenreiInfo.Controls.Add(Me.pnlSateiHenreiInfoBar)
        Me.pnlSateiHenreiInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSateiHenreiInfo.Location = New System.Drawing.Point(0, 400)
        Me.pnlSateiHenreiInfo.Name = "pnlSateiHenreiInfo"
        Me.pnlSateiHenreiInfo.Size = New System.Drawing.Size(731, 100)
        Me.pnlSateiHenreiInfo.TabIndex = 11
        '
        'lsvSateiHenreiList
        '
        Me.lsvSateiHenreiList.BackColor = System.Drawing.SystemColors.Window
        Me.lsvSateiHenreiList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lsvSateiHenreiList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12})
        Me.lsvSateiHenreiList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvSateiHenreiList.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvSateiHenreiList.FullRowSelect = True
        Me.lsvSateiHenreiList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvSateiHenreiList.HideSelection = False
        Me.lsvSateiHenreiList.Location = New System.Drawing.Point(0, 28)
        Me.lsvSateiHenreiList.MultiSelect = False
        Me.lsvSateiHenreiList.Name = "lsvSateiHenreiList"
        Me.lsvSateiHenreiList.Size = New System.Drawing.Size(731, 72)
        Me.lsvSateiHenreiList.TabIndex = 83
        Me.lsvSateiHenreiList.UseCompatibleStateImageBehavior = False
        Me.lsvSateiHenreiList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "情報"
        Me.ColumnHeader4.Width = 42
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "種別"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader8.Width = 42
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "コード"
        Me.ColumnHeader9.Width = 0
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "内容"
        Me.ColumnHeader10.Width = 120
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "該当項目"
        Me.ColumnHeader11.Width = 200
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "該当日等"
        Me.ColumnHeader12.Width = 80
        '
        'pnlSateiHenreiInfoBar
        '
        Me.pnlSateiHenreiInfoBar.BackColor = System.Drawing.Color.BurlyWood
        Me.pnlSateiHenreiInfoBar.Controls.Add(Me.btnSateiHenreiInfomation)
        Me.pnlSateiHenreiInfoBar.Controls.Add(Me.btnSateiHenreiSetup)
        Me.pnlSateiHenreiInfoBar.Controls.Add(Me.lblSateiHenreiInfo)
        Me.pnlSateiHenreiInfoBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSateiHenreiInfoBar.Location = New System.Drawing.Point(0, 0)
        Me.pnlSateiHenreiInfoBar.Name = "pnlSateiHenreiInfoBar"
        Me.pnlSateiHenreiInfoBar.Size = New System.Drawing.Size(731, 28)
        Me.pnlSateiHenreiInfoBar.TabIndex = 0
        '
        'btnSateiHenreiInfomation
        '
        Me.btnSateiHenreiInfomation.BackColor = System.Drawing.SystemColors.Control
        Me.btnSateiHenreiInfomation.Location = New System.Drawing.Point(180, 2)
        Me.btnSateiHenreiInfomation.Name = "btnSateiHenreiInfomation"
        Me.btnSateiHenreiInfomation.Size = New System.Drawing.Size(68, 24)
        Me.btnSateiHenreiInfomation.TabIndex = 8
        Me.btnSateiHenreiInfomation.Text = "査定情報"
        Me.btnSateiHenreiInfomation.UseVisualStyleBackColor = False
        '
        'btnSateiHenreiSetup
        '
        Me.btnSateiHenreiSetup.BackColor = System.Drawing.SystemColors.Control
        Me.btnSateiHenreiSetup.Location = New System.Drawing.Point(128, 2)
        Me.btnSateiHenreiSetup.Name = "btnSateiHenreiSetup"
        Me.btnSateiHenreiSetup.Size = New System.Drawing.Size(52, 24)
        Me.btnSateiHenreiSetup.TabIndex = 7
        Me.btnSateiHenreiSetup.Text = "設定"
        Me.btnSateiHenreiSetup.UseVisualStyleBackColor = False
        '
        'lblSateiHenreiInfo
        '
        Me.lblSateiHenreiInfo.AutoSize = True
        Me.lblSateiHenreiInfo.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSateiHenreiInfo.ForeColor = System.Drawing.Color.Black
        Me.lblSateiHenreiInfo.Location = New System.Drawing.Point(8, 8)
        Me.lblSateiHenreiInfo.Name = "lblSateiHenreiInfo"
        Me.lblSateiHenreiInfo.Size = New System.Drawing.Size(114, 13)
        Me.lblSateiHenreiInfo.TabIndex = 6
        Me.lblSateiHenreiInfo.Text = "【 査定・返戻対策 】"
        '
        'ToolTip_Main
        '
        Me.ToolTip_Main.SetToolTip(Me.lblSateiHenreiInfo, "ダブルクリックすると高さを変更できます。")
        '
        'pnlSearchHistory
        '
        Me.pnlSearchHistory.Controls.Add(Me.lsvSearchHistory)
        Me.pnlSearchHistory.Controls.Add(Me.pnlSearchHistoryBar)
        Me.pnlSearchHistory.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSearchHistory.Location = New System.Drawing.Point(0, 300)
        Me.pnlSearchHistory.Name = "pnlSearchHistory"
        Me.pnlSearchHistory.Size = New System.Drawing.Size(731, 100)
        Me.pnlSearchHistory.TabIndex = 9
        '
        'lsvSearchHistory
        '
        Me.lsvSearchHistory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lsvSearchHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvSearchHistory.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvSearchHistory.FullRowSelect = True
        Me.lsvSearchHistory.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvSearchHistory.HideSelection = False
        Me.lsvSearchHistory.Location = New System.Drawing.Point(0, 28)
        Me.lsvSearchHistory.MultiSelect = False
        Me.lsvSearchHistory.Name = "lsvSearchHistory"
        Me.lsvSearchHistory.Size = New System.Drawing.Size(731, 72)
        Me.lsvSearchHistory.TabIndex = 82
        Me.lsvSearchHistory.UseCompatibleStateImageBehavior = False
        Me.lsvSearchHistory.View = System.Windows.Forms.View.Details
        '
        'pnlSearchHistoryBar
        '
        Me.pnlSearchHistoryBar.BackColor = System.Drawing.Color.BurlyWood
        Me.pnlSearchHistoryBar.Controls.Add(Me.nudSearchHistoryCount)
        Me.pnlSearchHistoryBar.Controls.Add(Me.Label5)
        Me.pnlSearchHistoryBar.Controls.Add(Me.lblSearchHistory)
        Me.pnlSearchHistoryBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSearchHistoryBar.Location = New System.Drawing.Point(0, 0)
        Me.pnlSearchHistoryBar.Name = "pnlSearchHistoryBar"
        Me.pnlSearchHistoryBar.Size = New System.Drawing.Size(731, 28)
        Me.pnlSearchHistoryBar.TabIndex = 0
        '
        'nudSearchHistoryCount
        '
        Me.nudSearchHistoryCount.Location = New System.Drawing.Point(160, 6)
        Me.nudSearchHistoryCount.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudSearchHistoryCount.Name = "nudSearchHistoryCount"
        Me.nudSearchHistoryCount.Size = New System.Drawing.Size(44, 19)
        Me.nudSearchHistoryCount.TabIndex = 8
        Me.nudSearchHistoryCount.TabStop = False
        Me.nudSearchHistoryCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudSearchHistoryCount.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(100, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "履歴件数"
        '
        'lblSearchHistory
        '
        Me.lblSearchHistory.AutoSize = True
        Me.lblSearchHistory.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSearchHistory.ForeColor = System.Drawing.Color.Black
        Me.lblSearchHistory.Location = New System.Drawing.Point(8, 8)
        Me.lblSearchHistory.Name = "lblSearchHistory"
        Me.lblSearchHistory.Size = New System.Drawing.Size(81, 13)
        Me.lblSearchHistory.TabIndex = 6
        Me.lblSearchHistory.Text = "【 検索履歴 】"
        '
        'ToolTip_Main
        '
        Me.ToolTip_Main.SetToolTip(Me.lblSearchHistory, "ダブルクリックすると高さを変更できます。")
        '
        'pnlCommentInput
        '
        Me.pnlCommentInput.Controls.Add(Me.txtComment)
        Me.pnlCommentInput.Controls.Add(Me.pnlCommentInputBar)
        Me.pnlCommentInput.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCommentInput.Location = New System.Drawing.Point(0, 200)
        Me.pnlCommentInput.Name = "pnlCommentInput"
        Me.pnlCommentInput.Size = New System.Drawing.Size(731, 100)
        Me.pnlCommentInput.TabIndex = 7
        '
        'txtComment
        '
        Me.txtComment.AllowDrop = True
        Me.txtComment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtComment.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtComment.Location = New System.Drawing.Point(0, 28)
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtComment.Size = New System.Drawing.Size(731, 72)
        Me.txtComment.TabIndex = 1
        '
        'pnlCommentInputBar
        '
        Me.pnlCommentInputBar.BackColor = System.Drawing.Color.BurlyWood
        Me.pnlCommentInputBar.Controls.Add(Me.lblCommentInput)
        Me.pnlCommentInputBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCommentInputBar.Location = New System.Drawing.Point(0, 0)
        Me.pnlCommentInputBar.Name = "pnlCommentInputBar"
        Me.pnlCommentInputBar.Size = New System.Drawing.Size(731, 28)
        Me.pnlCommentInputBar.TabIndex = 0
        '
        'lblCommentInput
        '
        Me.lblCommentInput.AutoSize = True
        Me.lblCommentInput.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCommentInput.ForeColor = System.Drawing.Color.Black
        Me.lblCommentInput.Location = New System.Drawing.Point(8, 8)
        Me.lblCommentInput.Name = "lblCommentInput"
        Me.lblCommentInput.Size = New System.Drawing.Size(126, 13)
        Me.lblCommentInput.TabIndex = 6
        Me.lblCommentInput.Text = "【 コメント入力・参照 】"
        '
        'ToolTip_Main
        '
        Me.ToolTip_Main.SetToolTip(Me.lblCommentInput, "ダブルクリックすると高さを変更できます。")
        '
        'pnlFilterList
        '
        Me.pnlFilterList.Controls.Add(Me.pnlFilterListBar)
        Me.pnlFilterList.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFilterList.Location = New System.Drawing.Point(0, 100)
        Me.pnlFilterList.Name = "pnlFilterList"
        Me.pnlFilterList.Size = New System.Drawing.Size(731, 100)
        Me.pnlFilterList.TabIndex = 5
        '
        'pnlFilterListBar
        '
        Me.pnlFilterListBar.BackColor = System.Drawing.Color.BurlyWood
        Me.pnlFilterListBar.Controls.Add(Me.btnFilterListSave)
        Me.pnlFilterListBar.Controls.Add(Me.btnFilterListRelease)
        Me.pnlFilterListBar.Controls.Add(Me.btnFilterListSetup)
        Me.pnlFilterListBar.Controls.Add(Me.lblFilterList)
        Me.pnlFilterListBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFilterListBar.Location = New System.Drawing.Point(0, 0)
        Me.pnlFilterListBar.Name = "pnlFilterListBar"
        Me.pnlFilterListBar.Size = New System.Drawing.Size(731, 28)
        Me.pnlFilterListBar.TabIndex = 0
        '
        'btnFilterListSave
        '
        Me.btnFilterListSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnFilterListSave.Location = New System.Drawing.Point(216, 2)
        Me.btnFilterListSave.Name = "btnFilterListSave"
        Me.btnFilterListSave.Size = New System.Drawing.Size(52, 24)
        Me.btnFilterListSave.TabIndex = 7
        Me.btnFilterListSave.Text = "保存"
        Me.btnFilterListSave.UseVisualStyleBackColor = False
        '
        'btnFilterListRelease
        '
        Me.btnFilterListRelease.BackColor = System.Drawing.SystemColors.Control
        Me.btnFilterListRelease.Location = New System.Drawing.Point(164, 2)
        Me.btnFilterListRelease.Name = "btnFilterListRelease"
        Me.btnFilterListRelease.Size = New System.Drawing.Size(52, 24)
        Me.btnFilterListRelease.TabIndex = 6
        Me.btnFilterListRelease.Text = "解除"
        Me.btnFilterListRelease.UseVisualStyleBackColor = False
        '
        'btnFilterListSetup
        '
        Me.btnFilterListSetup.BackColor = System.Drawing.SystemColors.Control
        Me.btnFilterListSetup.Location = New System.Drawing.Point(112, 2)
        Me.btnFilterListSetup.Name = "btnFilterListSetup"
        Me.btnFilterListSetup.Size = New System.Drawing.Size(52, 24)
        Me.btnFilterListSetup.TabIndex = 4
        Me.btnFilterListSetup.Text = "設定"
        Me.btnFilterListSetup.UseVisualStyleBackColor = False
        '
        'lblFilterList
        '
        Me.lblFilterList.AutoSize = True
        Me.lblFilterList.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFilterList.ForeColor = System.Drawing.Color.Black
        Me.lblFilterList.Location = New System.Drawing.Point(8, 8)
        Me.lblFilterList.Name = "lblFilterList"
        Me.lblFilterList.Size = New System.Drawing.Size(100, 13)
        Me.lblFilterList.TabIndex = 3
        Me.lblFilterList.Text = "【 フィルタリスト 】"
        '
        'ToolTip_Main
        '
        Me.ToolTip_Main.SetToolTip(Me.lblFilterList, "ダブルクリックすると高さを変更できます。")
        '
        'pnlRezeptReference
        '
        Me.pnlRezeptReference.Controls.Add(Me.lsvRezeptReference)
        Me.pnlRezeptReference.Controls.Add(Me.pnlRezeptReferenceBar)
        Me.pnlRezeptReference.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlRezeptReference.Location = New System.Drawing.Point(0, 0)
        Me.pnlRezeptReference.Name = "pnlRezeptReference"
        Me.pnlRezeptReference.Size = New System.Drawing.Size(731, 100)
        Me.pnlRezeptReference.TabIndex = 3
        '
        'lsvRezeptReference
        '
        Me.lsvRezeptReference.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lsvRezeptReference.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvRezeptReference.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvRezeptReference.FullRowSelect = True
        Me.lsvRezeptReference.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvRezeptReference.HideSelection = False
        Me.lsvRezeptReference.Location = New System.Drawing.Point(0, 28)
        Me.lsvRezeptReference.MultiSelect = False
        Me.lsvRezeptReference.Name = "lsvRezeptReference"
        Me.lsvRezeptReference.Size = New System.Drawing.Size(731, 72)
        Me.lsvRezeptReference.TabIndex = 83
        Me.lsvRezeptReference.UseCompatibleStateImageBehavior = False
        Me.lsvRezeptReference.View = System.Windows.Forms.View.Details
        '
        'pnlRezeptReferenceBar
        '
        Me.pnlRezeptReferenceBar.BackColor = System.Drawing.Color.BurlyWood
        Me.pnlRezeptReferenceBar.Controls.Add(Me.lblRezeptReference)
        Me.pnlRezeptReferenceBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlRezeptReferenceBar.Location = New System.Drawing.Point(0, 0)
        Me.pnlRezeptReferenceBar.Name = "pnlRezeptReferenceBar"
        Me.pnlRezeptReferenceBar.Size = New System.Drawing.Size(731, 28)
        Me.pnlRezeptReferenceBar.TabIndex = 0
        '
        'lblRezeptReference
        '
        Me.lblRezeptReference.AutoSize = True
        Me.lblRezeptReference.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRezeptReference.ForeColor = System.Drawing.Color.Black
        Me.lblRezeptReference.Location = New System.Drawing.Point(8, 8)
        Me.lblRezeptReference.Name = "lblRezeptReference"
        Me.lblRezeptReference.Size = New System.Drawing.Size(123, 13)
        Me.lblRezeptReference.TabIndex = 5
        Me.lblRezeptReference.Text = "【 患者レセプト参照 】"
        '
        'ToolTip_Main
        '
        Me.ToolTip_Main.SetToolTip(Me.lblRezeptReference, "ダブルクリックすると高さを変更できます。")
        '
        'pnlSikiri
        '
        Me.pnlSikiri.BackColor = System.Drawing.Color.Silver
        Me.pnlSikiri.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlSikiri.Location = New System.Drawing.Point(792, 0)
        Me.pnlSikiri.Name = "pnlSikiri"
        Me.pnlSikiri.Size = New System.Drawing.Size(2, 663)
        Me.pnlSikiri.TabIndex = 3
        '
        'pnlSubContentsMenu
        '
        Me.pnlSubContentsMenu.BackColor = System.Drawing.Color.BurlyWood
        Me.pnlSubContentsMenu.Controls.Add(Me.Panel7)
        Me.pnlSubContentsMenu.Controls.Add(Me.pnlReference)
        Me.pnlSubContentsMenu.Controls.Add(Me.btnSchedule)
        Me.pnlSubContentsMenu.Controls.Add(Me.btnMessage)
        Me.pnlSubContentsMenu.Controls.Add(Me.Panel19)
        Me.pnlSubContentsMenu.Controls.Add(Me.btnFilterList)
        Me.pnlSubContentsMenu.Controls.Add(Me.btnSearchList)
        Me.pnlSubContentsMenu.Controls.Add(Me.btnSateiHenreiInfo)
        Me.pnlSubContentsMenu.Controls.Add(Me.btnSearchHistory)
        Me.pnlSubContentsMenu.Controls.Add(Me.btnKarteNoList)
        Me.pnlSubContentsMenu.Controls.Add(Me.btnCommentInput)
        Me.pnlSubContentsMenu.Controls.Add(Me.btnRezeptReference)
        Me.pnlSubContentsMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlSubContentsMenu.Location = New System.Drawing.Point(0, 0)
        Me.pnlSubContentsMenu.Name = "pnlSubContentsMenu"
        Me.pnlSubContentsMenu.Size = New System.Drawing.Size(44, 663)
        Me.pnlSubContentsMenu.TabIndex = 2
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.btnInfoAreaAllClose)
        Me.Panel7.Controls.Add(Me.btnInfoAreaOpen)
        Me.Panel7.Controls.Add(Me.btnInfoAreaClose)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 28)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(44, 64)
        Me.Panel7.TabIndex = 0
        '
        'btnInfoAreaAllClose
        '
        Me.btnInfoAreaAllClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnInfoAreaAllClose.Location = New System.Drawing.Point(2, 36)
        Me.btnInfoAreaAllClose.Name = "btnInfoAreaAllClose"
        Me.btnInfoAreaAllClose.Size = New System.Drawing.Size(40, 24)
        Me.btnInfoAreaAllClose.TabIndex = 2
        Me.btnInfoAreaAllClose.TabStop = False
        Me.btnInfoAreaAllClose.Text = "|<<"
        Me.ToolTip_Main.SetToolTip(Me.btnInfoAreaAllClose, "【情報表示領域を狭める】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "情報表示領域を狭めてレセプト表示領域を元に戻します。")
        Me.btnInfoAreaAllClose.UseVisualStyleBackColor = False
        '
        'btnInfoAreaOpen
        '
        Me.btnInfoAreaOpen.BackColor = System.Drawing.SystemColors.Control
        Me.btnInfoAreaOpen.Location = New System.Drawing.Point(22, 4)
        Me.btnInfoAreaOpen.Name = "btnInfoAreaOpen"
        Me.btnInfoAreaOpen.Size = New System.Drawing.Size(20, 32)
        Me.btnInfoAreaOpen.TabIndex = 1
        Me.btnInfoAreaOpen.TabStop = False
        Me.btnInfoAreaOpen.Text = ">"
        Me.ToolTip_Main.SetToolTip(Me.btnInfoAreaOpen, "【情報表示領域を広げる】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "レセプト表示領域を減らして情報表示領域を広げます。")
        Me.btnInfoAreaOpen.UseVisualStyleBackColor = False
        '
        'btnInfoAreaClose
        '
        Me.btnInfoAreaClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnInfoAreaClose.Location = New System.Drawing.Point(2, 4)
        Me.btnInfoAreaClose.Name = "btnInfoAreaClose"
        Me.btnInfoAreaClose.Size = New System.Drawing.Size(20, 32)
        Me.btnInfoAreaClose.TabIndex = 0
        Me.btnInfoAreaClose.TabStop = False
        Me.btnInfoAreaClose.Text = "<"
        Me.ToolTip_Main.SetToolTip(Me.btnInfoAreaClose, "【情報表示領域を狭める】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "情報表示領域を狭めてレセプト表示領域を増やします。")
        Me.btnInfoAreaClose.UseVisualStyleBackColor = False
        '
        'pnlReference
        '
        Me.pnlReference.BackColor = System.Drawing.Color.BurlyWood
        Me.pnlReference.Controls.Add(Me.btnReturnReferenceSource)
        Me.pnlReference.Controls.Add(Me.btnNoReturnReferenceSource)
        Me.pnlReference.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlReference.Location = New System.Drawing.Point(0, 0)
        Me.pnlReference.Name = "pnlReference"
        Me.pnlReference.Size = New System.Drawing.Size(44, 28)
        Me.pnlReference.TabIndex = 13
        '
        'btnReturnReferenceSource
        '
        Me.btnReturnReferenceSource.BackColor = System.Drawing.SystemColors.Control
        Me.btnReturnReferenceSource.Image = My.Resources.Resources.Arrow_UndoRevertRestore_16xMD_color
        Me.btnReturnReferenceSource.Location = New System.Drawing.Point(2, 2)
        Me.btnReturnReferenceSource.Name = "btnReturnReferenceSource"
        Me.btnReturnReferenceSource.Size = New System.Drawing.Size(20, 24)
        Me.btnReturnReferenceSource.TabIndex = 0
        Me.btnReturnReferenceSource.TabStop = False
        Me.ToolTip_Main.SetToolTip(Me.btnReturnReferenceSource, "参照モードを終了して参照前のレセプトに戻る")
        Me.btnReturnReferenceSource.UseVisualStyleBackColor = False
        '
        'btnNoReturnReferenceSource
        '
        Me.btnNoReturnReferenceSource.BackColor = System.Drawing.SystemColors.Control
        Me.btnNoReturnReferenceSource.Image = My.Resources.Resources.Offline_16xLG
        Me.btnNoReturnReferenceSource.Location = New System.Drawing.Point(22, 2)
        Me.btnNoReturnReferenceSource.Name = "btnNoReturnReferenceSource"
        Me.btnNoReturnReferenceSource.Size = New System.Drawing.Size(20, 24)
        Me.btnNoReturnReferenceSource.TabIndex = 1
        Me.btnNoReturnReferenceSource.TabStop = False
        Me.ToolTip_Main.SetToolTip(Me.btnNoReturnReferenceSource, "参照モードを終了して参照前のレセプトに戻らない")
        Me.btnNoReturnReferenceSource.UseVisualStyleBackColor = False
        '
        'btnSchedule
        '
        Me.btnSchedule.BackColor = System.Drawing.SystemColors.Control
        Me.btnSchedule.Image = CType(resources.GetObject("btnSchedule.Image"), System.Drawing.Image)
        Me.btnSchedule.Location = New System.Drawing.Point(2, 412)
        Me.btnSchedule.Name = "btnSchedule"
        Me.btnSchedule.Size = New System.Drawing.Size(40, 40)
        Me.btnSchedule.TabIndex = 9
        Me.btnSchedule.TabStop = False
        Me.ToolTip_Main.SetToolTip(Me.btnSchedule, "スケジュール ＆ タスク")
        Me.btnSchedule.UseVisualStyleBackColor = False
        '
        'btnMessage
        '
        Me.btnMessage.BackColor = System.Drawing.SystemColors.Control
        Me.btnMessage.Image = CType(resources.GetObject("btnMessage.Image"), System.Drawing.Image)
    End Sub
End Class
