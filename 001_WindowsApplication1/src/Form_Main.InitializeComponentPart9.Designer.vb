Partial Class Form_Main
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Main))
        '
        'btnMessage
        '
        Me.btnMessage.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnMessage.Location = New System.Drawing.Point(2, 372)
        Me.btnMessage.Name = "btnMessage"
        Me.btnMessage.Size = New System.Drawing.Size(40, 40)
        Me.btnMessage.TabIndex = 8
        Me.btnMessage.TabStop = False
        Me.ToolTip_Main.SetToolTip(Me.btnMessage, "【メッセージ】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "他のユーザーとメッセージのやり取りをします。")
        Me.btnMessage.UseVisualStyleBackColor = False
        Me.btnMessage.Visible = False
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.btnRezeMemo)
        Me.Panel19.Controls.Add(Me.btnRiseki)
        Me.Panel19.Controls.Add(Me.btnCSData)
        Me.Panel19.Controls.Add(Me.btnCalc)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel19.Location = New System.Drawing.Point(0, 496)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(44, 167)
        Me.Panel19.TabIndex = 10
        '
        'btnRezeMemo
        '
        Me.btnRezeMemo.BackColor = System.Drawing.SystemColors.Control
        Me.btnRezeMemo.Image = CType(resources.GetObject("btnRezeMemo.Image"), System.Drawing.Image)
        Me.btnRezeMemo.Location = New System.Drawing.Point(2, 124)
        Me.btnRezeMemo.Name = "btnRezeMemo"
        Me.btnRezeMemo.Size = New System.Drawing.Size(40, 40)
        Me.btnRezeMemo.TabIndex = 3
        Me.btnRezeMemo.TabStop = False
        Me.ToolTip_Main.SetToolTip(Me.btnRezeMemo, "【レセメモ】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "レセプト請求に関するメモを登録しておくと便利です。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "後から情報を探す手間を省くことができます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "また、関連するファイルやフォルダを登録しておくこともできます。")
        Me.btnRezeMemo.UseVisualStyleBackColor = False
        '
        'btnRiseki
        '
        Me.btnRiseki.BackColor = System.Drawing.SystemColors.Control
        Me.btnRiseki.Image = CType(resources.GetObject("btnRiseki.Image"), System.Drawing.Image)
        Me.btnRiseki.Location = New System.Drawing.Point(2, 84)
        Me.btnRiseki.Name = "btnRiseki"
        Me.btnRiseki.Size = New System.Drawing.Size(40, 40)
        Me.btnRiseki.TabIndex = 2
        Me.btnRiseki.TabStop = False
        Me.ToolTip_Main.SetToolTip(Me.btnRiseki, "【離席メッセージ】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "離席する際に、行き先等を表示しておくことができます。")
        Me.btnRiseki.UseVisualStyleBackColor = False
        '
        'btnCSData
        '
        Me.btnCSData.BackColor = System.Drawing.SystemColors.Control
        Me.btnCSData.Image = CType(resources.GetObject("btnCSData.Image"), System.Drawing.Image)
        Me.btnCSData.Location = New System.Drawing.Point(2, 44)
        Me.btnCSData.Name = "btnCSData"
        Me.btnCSData.Size = New System.Drawing.Size(40, 40)
        Me.btnCSData.TabIndex = 1
        Me.btnCSData.TabStop = False
        Me.ToolTip_Main.SetToolTip(Me.btnCSData, "【チェックシステムデータ参照】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "他のレセプトチェックシステムデータを参照します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※連動させるには管理者が設定する必要があります。")
        Me.btnCSData.UseVisualStyleBackColor = False
        '
        'btnCalc
        '
        Me.btnCalc.BackColor = System.Drawing.SystemColors.Control
        Me.btnCalc.Image = CType(resources.GetObject("btnCalc.Image"), System.Drawing.Image)
        Me.btnCalc.Location = New System.Drawing.Point(2, 4)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(40, 40)
        Me.btnCalc.TabIndex = 0
        Me.btnCalc.TabStop = False
        Me.ToolTip_Main.SetToolTip(Me.btnCalc, "電卓")
        Me.btnCalc.UseVisualStyleBackColor = False
        '
        'btnFilterList
        '
        Me.btnFilterList.BackColor = System.Drawing.SystemColors.Control
        Me.btnFilterList.Image = CType(resources.GetObject("btnFilterList.Image"), System.Drawing.Image)
        Me.btnFilterList.Location = New System.Drawing.Point(2, 132)
        Me.btnFilterList.Name = "btnFilterList"
        Me.btnFilterList.Size = New System.Drawing.Size(40, 40)
        Me.btnFilterList.TabIndex = 2
        Me.btnFilterList.TabStop = False
        Me.ToolTip_Main.SetToolTip(Me.btnFilterList, "【フィルタリストを表示する】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "フィルター設定で条件抽出されたレセプトのみリスト表示します。")
        Me.btnFilterList.UseVisualStyleBackColor = False
        '
        'btnSearchList
        '
        Me.btnSearchList.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearchList.Image = CType(resources.GetObject("btnSearchList.Image"), System.Drawing.Image)
        Me.btnSearchList.Location = New System.Drawing.Point(2, 332)
        Me.btnSearchList.Name = "btnSearchList"
        Me.btnSearchList.Size = New System.Drawing.Size(40, 40)
        Me.btnSearchList.TabIndex = 7
        Me.btnSearchList.TabStop = False
        Me.ToolTip_Main.SetToolTip(Me.btnSearchList, "【文字列検索リストを表示する】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "読み込んだレセプトから、指定した文字列が含まれるレセプトのリストを表示します。")
        Me.btnSearchList.UseVisualStyleBackColor = False
        '
        'btnSateiHenreiInfo
        '
        Me.btnSateiHenreiInfo.BackColor = System.Drawing.SystemColors.Control
        Me.btnSateiHenreiInfo.Image = CType(resources.GetObject("btnSateiHenreiInfo.Image"), System.Drawing.Image)
        Me.btnSateiHenreiInfo.Location = New System.Drawing.Point(2, 252)
        Me.btnSateiHenreiInfo.Name = "btnSateiHenreiInfo"
        Me.btnSateiHenreiInfo.Size = New System.Drawing.Size(40, 40)
        Me.btnSateiHenreiInfo.TabIndex = 5
        Me.btnSateiHenreiInfo.TabStop = False
        Me.ToolTip_Main.SetToolTip(Me.btnSateiHenreiInfo, "【査定及び返戻対策】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "査定された項目や内容、返戻された内容を登録しておくと、同様のレセプトを表示した際に、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "過去の情報や登録された対応方法を表示して注意を促します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "少しの手間で、次回から、同様の査定や返戻を減らすことができます。")
        Me.btnSateiHenreiInfo.UseVisualStyleBackColor = False
        '
        'btnSearchHistory
        '
        Me.btnSearchHistory.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearchHistory.Image = CType(resources.GetObject("btnSearchHistory.Image"), System.Drawing.Image)
        Me.btnSearchHistory.Location = New System.Drawing.Point(2, 212)
        Me.btnSearchHistory.Name = "btnSearchHistory"
        Me.btnSearchHistory.Size = New System.Drawing.Size(40, 40)
        Me.btnSearchHistory.TabIndex = 4
        Me.btnSearchHistory.TabStop = False
        Me.ToolTip_Main.SetToolTip(Me.btnSearchHistory, "【検索履歴】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "患者検索履歴を表示します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "検索履歴のリストから選択して、レセプトを表示することができます。")
        Me.btnSearchHistory.UseVisualStyleBackColor = False
        '
        'btnKarteNoList
        '
        Me.btnKarteNoList.BackColor = System.Drawing.SystemColors.Control
        Me.btnKarteNoList.Image = CType(resources.GetObject("btnKarteNoList.Image"), System.Drawing.Image)
        Me.btnKarteNoList.Location = New System.Drawing.Point(2, 292)
        Me.btnKarteNoList.Name = "btnKarteNoList"
        Me.btnKarteNoList.Size = New System.Drawing.Size(40, 40)
        Me.btnKarteNoList.TabIndex = 6
        Me.btnKarteNoList.TabStop = False
        Me.ToolTip_Main.SetToolTip(Me.btnKarteNoList, "【カルテ番号リスト】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "カルテ番号を登録して、目的のレセプトだけを集中点検できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "リストの登録方法は、以下の２通りです。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "①直接カルテ番号を入力して登録" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "②Excel等からコピー" & _
                "したカルテ番号を貼り付け")
        Me.btnKarteNoList.UseVisualStyleBackColor = False
        '
        'btnCommentInput
        '
        Me.btnCommentInput.BackColor = System.Drawing.SystemColors.Control
        Me.btnCommentInput.Image = CType(resources.GetObject("btnCommentInput.Image"), System.Drawing.Image)
        Me.btnCommentInput.Location = New System.Drawing.Point(2, 172)
        Me.btnCommentInput.Name = "btnCommentInput"
        Me.btnCommentInput.Size = New System.Drawing.Size(40, 40)
        Me.btnCommentInput.TabIndex = 3
        Me.btnCommentInput.TabStop = False
        Me.ToolTip_Main.SetToolTip(Me.btnCommentInput, "【コメントを入力または参照する】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "コメントを入力または参照します。事務用入力欄と医師用入力欄があります。")
        Me.btnCommentInput.UseVisualStyleBackColor = False
        '
        'btnRezeptReference
        '
        Me.btnRezeptReference.BackColor = System.Drawing.SystemColors.Control
        Me.btnRezeptReference.Image = CType(resources.GetObject("btnRezeptReference.Image"), System.Drawing.Image)
        Me.btnRezeptReference.Location = New System.Drawing.Point(2, 92)
        Me.btnRezeptReference.Name = "btnRezeptReference"
        Me.btnRezeptReference.Size = New System.Drawing.Size(40, 40)
        Me.btnRezeptReference.TabIndex = 1
        Me.btnRezeptReference.TabStop = False
        Me.ToolTip_Main.SetToolTip(Me.btnRezeptReference, "【レセプトを参照する】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "同一患者の入・外もう一方のレセプトや、過去のレセプトリストを表示します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "リストから選択すると、参照モードでレセプトの内容を表示して確認することができます。")
        Me.btnRezeptReference.UseVisualStyleBackColor = False
        '
        'Timer_UpdateCheck
        '
        Me.Timer_UpdateCheck.Interval = 300000
        '
        'Timer_DateTime
        '
        Me.Timer_DateTime.Interval = 1000
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog1"
        '
        'Form_Main
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1754, 711)
        Me.Controls.Add(Me.pnlSubContents)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(1920, 1080)
        Me.MinimumSize = New System.Drawing.Size(1024, 750)
        Me.Name = "Form_Main"
        Me.Text = "E-Rezept 3 "
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        Me.cmnuTekiyo.ResumeLayout(False)
        Me.pnlSyokujiSeikatu.ResumeLayout(False)
        Me.Panel59.ResumeLayout(False)
        Me.Panel58.ResumeLayout(False)
        Me.Panel57.ResumeLayout(False)
        Me.pnlRyoyoKyuhu.ResumeLayout(False)
        Me.Panel65.ResumeLayout(False)
        Me.Panel64.ResumeLayout(False)
        Me.Panel64.PerformLayout()
        Me.pnlSyobyoran.ResumeLayout(False)
        Me.pnlDPCSindangun.ResumeLayout(False)
        Me.cmnuDPC.ResumeLayout(False)
        Me.pnlSyobyo.ResumeLayout(False)
        Me.cmnuSyobyo.ResumeLayout(False)
        Me.pnlLeftMain.ResumeLayout(False)
        Me.pnlTNyuin.ResumeLayout(False)
        Me.Panel55.ResumeLayout(False)
        Me.Panel53.ResumeLayout(False)
        Me.Panel52.ResumeLayout(False)
        Me.Panel51.ResumeLayout(False)
        Me.Panel50.ResumeLayout(False)
        Me.Panel49.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        Me.Panel33.ResumeLayout(False)
        Me.Panel34.ResumeLayout(False)
        Me.Panel36.ResumeLayout(False)
        Me.Panel37.ResumeLayout(False)
        Me.Panel39.ResumeLayout(False)
        Me.Panel40.ResumeLayout(False)
        Me.Panel42.ResumeLayout(False)
        Me.Panel43.ResumeLayout(False)
        Me.Panel45.ResumeLayout(False)
        Me.Panel46.ResumeLayout(False)
        Me.Panel48.ResumeLayout(False)
        Me.Panel61.ResumeLayout(False)
        Me.pnlTGairai.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel60.ResumeLayout(False)
        Me.Panel62.ResumeLayout(False)
        Me.Panel66.ResumeLayout(False)
        Me.Panel67.ResumeLayout(False)
        Me.Panel69.ResumeLayout(False)
        Me.Panel70.ResumeLayout(False)
        Me.Panel72.ResumeLayout(False)
        Me.Panel73.ResumeLayout(False)
        Me.pnlTDPCKiso.ResumeLayout(False)
        Me.pnlTSyobyo.ResumeLayout(False)
        Me.cmnuTSyobyo.ResumeLayout(False)
        Me.pnlTSNyuinInfo.ResumeLayout(False)
        Me.pnlTopMain.ResumeLayout(False)
        Me.pnlTopMain.PerformLayout()
        Me.pnlJitsunissuu.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.pnlEdaban.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.pnlFunction.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.pnlCheckDoctor.ResumeLayout(False)
        Me.pnlCheckClark.ResumeLayout(False)
        Me.pnlRezeptDispTools.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.pnlSubContents.ResumeLayout(False)
        Me.pnlSubContents.PerformLayout()
        Me.pnlSubMain.ResumeLayout(False)
        Me.pnlSchedule.ResumeLayout(False)
        Me.pnlScheduleBar.ResumeLayout(False)
        Me.pnlScheduleBar.PerformLayout()
        Me.pnlMessage.ResumeLayout(False)
        Me.pnlMessageBar.ResumeLayout(False)
        Me.pnlMessageBar.PerformLayout()
        Me.pnlSearchList.ResumeLayout(False)
        Me.pnlSearchListBar.ResumeLayout(False)
        Me.pnlSearchListBar.PerformLayout()
        Me.pnlKarteNoList.ResumeLayout(False)
        Me.cmnuKarteNoList.ResumeLayout(False)
        Me.pnlErrorListBar.ResumeLayout(False)
        Me.pnlErrorListBar.PerformLayout()
        Me.pnlSateiHenreiInfo.ResumeLayout(False)
        Me.pnlSateiHenreiInfoBar.ResumeLayout(False)
        Me.pnlSateiHenreiInfoBar.PerformLayout()
        Me.pnlSearchHistory.ResumeLayout(False)
        Me.pnlSearchHistoryBar.ResumeLayout(False)
        Me.pnlSearchHistoryBar.PerformLayout()
        CType(Me.nudSearchHistoryCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCommentInput.ResumeLayout(False)
        Me.pnlCommentInput.PerformLayout()
        Me.pnlCommentInputBar.ResumeLayout(False)
        Me.pnlCommentInputBar.PerformLayout()
        Me.pnlFilterList.ResumeLayout(False)
        Me.pnlFilterListBar.ResumeLayout(False)
        Me.pnlFilterListBar.PerformLayout()
        Me.pnlRezeptReference.ResumeLayout(False)
        Me.pnlRezeptReferenceBar.ResumeLayout(False)
        Me.pnlRezeptReferenceBar.PerformLayout()
        Me.pnlSubContentsMenu.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.pnlReference.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
