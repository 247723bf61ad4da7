Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Main))
    Me.mnuFileSaveSateiHenreiList.Text = "査定・返戻対策リストを保存する(&T)"
    '
    'ToolStripSeparator1
    '
    Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
    Me.ToolStripSeparator1.Size = New System.Drawing.Size(280, 6)
    '
    'mnuFilePrintCheckComment
    '
    Me.mnuFilePrintCheckComment.Name = "mnuFilePrintCheckComment"
    Me.mnuFilePrintCheckComment.Size = New System.Drawing.Size(283, 22)
    Me.mnuFilePrintCheckComment.Text = "点検コメント一覧を印刷する(&C)"
    '
    'ToolStripMenuItem3
    '
    Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
    Me.ToolStripMenuItem3.Size = New System.Drawing.Size(280, 6)
    '
    'mnuFilePrintRezeptForCheck
    '
    Me.mnuFilePrintRezeptForCheck.Name = "mnuFilePrintRezeptForCheck"
    Me.mnuFilePrintRezeptForCheck.Size = New System.Drawing.Size(283, 22)
    Me.mnuFilePrintRezeptForCheck.Text = "表示中のレセプトを点検用印刷する(&C)"
    '
    'mnuFilePrintWindow
    '
    Me.mnuFilePrintWindow.Name = "mnuFilePrintWindow"
    Me.mnuFilePrintWindow.Size = New System.Drawing.Size(283, 22)
    Me.mnuFilePrintWindow.Text = "表示中の画面印刷をする(&H)"
    '
    'ToolStripMenuItem4
    '
    Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
    Me.ToolStripMenuItem4.Size = New System.Drawing.Size(280, 6)
    '
    'mnuFileEnd
    '
    Me.mnuFileEnd.Name = "mnuFileEnd"
    Me.mnuFileEnd.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
    Me.mnuFileEnd.Size = New System.Drawing.Size(283, 22)
    Me.mnuFileEnd.Text = "終了する(&X)"
    '
    'mnuInspection
    '
    Me.mnuInspection.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInspectionAfterCheckNext, Me.mnuInspectionAfterCheckBefore, Me.ToolStripMenuItem5, Me.mnuInspectionNext, Me.mnuInspectionBefore, Me.ToolStripMenuItem16, Me.mnuInspectionNextDetail, Me.mnuInspectionBeforeDetail, Me.ToolStripMenuItem21, Me.mnuInspectionReturnReferenceSource, Me.mnuInspectionNoReturnReferenceSource, Me.ToolStripMenuItem7, Me.mnuInspectionChangeAllStatus})
    Me.mnuInspection.Name = "mnuInspection"
    Me.mnuInspection.Size = New System.Drawing.Size(56, 20)
    Me.mnuInspection.Text = "点検(&I)"
    '
    'mnuInspectionAfterCheckNext
    '
    Me.mnuInspectionAfterCheckNext.Name = "mnuInspectionAfterCheckNext"
    Me.mnuInspectionAfterCheckNext.ShortcutKeys = System.Windows.Forms.Keys.F5
    Me.mnuInspectionAfterCheckNext.Size = New System.Drawing.Size(389, 22)
    Me.mnuInspectionAfterCheckNext.Text = "点検済にして次のレセプトを表示する(&N)"
    '
    'mnuInspectionAfterCheckBefore
    '
    Me.mnuInspectionAfterCheckBefore.Name = "mnuInspectionAfterCheckBefore"
    Me.mnuInspectionAfterCheckBefore.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
    Me.mnuInspectionAfterCheckBefore.Size = New System.Drawing.Size(389, 22)
    Me.mnuInspectionAfterCheckBefore.Text = "点検済にして前のレセプトを表示する(&B)"
    '
    'ToolStripMenuItem5
    '
    Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
    Me.ToolStripMenuItem5.Size = New System.Drawing.Size(386, 6)
    '
    'mnuInspectionNext
    '
    Me.mnuInspectionNext.Name = "mnuInspectionNext"
    Me.mnuInspectionNext.ShortcutKeys = System.Windows.Forms.Keys.F4
    Me.mnuInspectionNext.Size = New System.Drawing.Size(389, 22)
    Me.mnuInspectionNext.Text = "次のレセプトを表示する"
    '
    'mnuInspectionBefore
    '
    Me.mnuInspectionBefore.Name = "mnuInspectionBefore"
    Me.mnuInspectionBefore.ShortcutKeys = System.Windows.Forms.Keys.F1
    Me.mnuInspectionBefore.Size = New System.Drawing.Size(389, 22)
    Me.mnuInspectionBefore.Text = "前のレセプトを表示する"
    '
    'ToolStripMenuItem16
    '
    Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
    Me.ToolStripMenuItem16.Size = New System.Drawing.Size(386, 6)
    '
    'mnuInspectionNextDetail
    '
    Me.mnuInspectionNextDetail.Name = "mnuInspectionNextDetail"
    Me.mnuInspectionNextDetail.ShortcutKeys = System.Windows.Forms.Keys.F3
    Me.mnuInspectionNextDetail.Size = New System.Drawing.Size(389, 22)
    Me.mnuInspectionNextDetail.Text = "（ＤＰＣ）次の明細を表示する"
    '
    'mnuInspectionBeforeDetail
    '
    Me.mnuInspectionBeforeDetail.Name = "mnuInspectionBeforeDetail"
    Me.mnuInspectionBeforeDetail.ShortcutKeys = System.Windows.Forms.Keys.F2
    Me.mnuInspectionBeforeDetail.Size = New System.Drawing.Size(389, 22)
    Me.mnuInspectionBeforeDetail.Text = "（ＤＰＣ）前の明細を表示する"
    '
    'ToolStripMenuItem21
    '
    Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
    Me.ToolStripMenuItem21.Size = New System.Drawing.Size(386, 6)
    '
    'mnuInspectionReturnReferenceSource
    '
    Me.mnuInspectionReturnReferenceSource.Name = "mnuInspectionReturnReferenceSource"
    Me.mnuInspectionReturnReferenceSource.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
    Me.mnuInspectionReturnReferenceSource.Size = New System.Drawing.Size(389, 22)
    Me.mnuInspectionReturnReferenceSource.Text = "参照モードを終了して参照前のレセプトに戻る"
    '
    'mnuInspectionNoReturnReferenceSource
    '
    Me.mnuInspectionNoReturnReferenceSource.Name = "mnuInspectionNoReturnReferenceSource"
    Me.mnuInspectionNoReturnReferenceSource.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
    Me.mnuInspectionNoReturnReferenceSource.Size = New System.Drawing.Size(389, 22)
    Me.mnuInspectionNoReturnReferenceSource.Text = "参照モードを終了して参照前のレセプトに戻らない"
    '
    'ToolStripMenuItem7
    '
    Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
    Me.ToolStripMenuItem7.Size = New System.Drawing.Size(386, 6)
    '
    'mnuInspectionChangeAllStatus
    '
    Me.mnuInspectionChangeAllStatus.Name = "mnuInspectionChangeAllStatus"
    Me.mnuInspectionChangeAllStatus.Size = New System.Drawing.Size(389, 22)
    Me.mnuInspectionChangeAllStatus.Text = "点検ステータスを一括変更する"
    '
    'mnuView
    '
    Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuViewTensuranSyobyoDisplay, Me.mnuViewRyoyoSyokujiNoDisplay, Me.mnuViewSinkuLimit, Me.mnuViewTekiyoRenbanAsterisk, Me.mnuViewTekiyoAllDisp, Me.mnuViewTRanSanteiDisp, Me.mnuViewHutanKubun, Me.mnuViewFunctionGuideNoDisplay, Me.ToolStripMenuItem17, Me.mnuViewDPCCodingDisplay, Me.ToolStripMenuItem19, Me.mnuViewSyokiDisplay, Me.mnuViewNikkeiDislay, Me.mnuViewJyuranDisplay, Me.mnuViewSateiInfoDisplay, Me.mnuViewTensuDetails, Me.ToolStripMenuItem23, Me.mnuViewSikakuKakuninDislay, Me.mnuViewJyusinbiDislay, Me.mnuViewHutangakuDislay, Me.ToolStripMenuItem22, Me.mnuViewRezeptCode, Me.ToolStripMenuItem26, Me.mnuViewInfoAreaRight, Me.mnuViewInfoAreaMax})
    Me.mnuView.Name = "mnuView"
    Me.mnuView.Size = New System.Drawing.Size(61, 20)
    Me.mnuView.Text = "表示(&V)"
    '
    'mnuViewTensuranSyobyoDisplay
    '
    Me.mnuViewTensuranSyobyoDisplay.Name = "mnuViewTensuranSyobyoDisplay"
    Me.mnuViewTensuranSyobyoDisplay.ShortcutKeys = System.Windows.Forms.Keys.F7
    Me.mnuViewTensuranSyobyoDisplay.Size = New System.Drawing.Size(376, 22)
    Me.mnuViewTensuranSyobyoDisplay.Text = "点数欄のスペースに傷病名を表示する"
    '
    'mnuViewRyoyoSyokujiNoDisplay
    '
    Me.mnuViewRyoyoSyokujiNoDisplay.Name = "mnuViewRyoyoSyokujiNoDisplay"
    Me.mnuViewRyoyoSyokujiNoDisplay.ShortcutKeys = System.Windows.Forms.Keys.F8
    Me.mnuViewRyoyoSyokujiNoDisplay.Size = New System.Drawing.Size(376, 22)
    Me.mnuViewRyoyoSyokujiNoDisplay.Text = "療養の給付欄および食事・生活療養欄を表示しない"
    '
    'mnuViewSinkuLimit
    '
    Me.mnuViewSinkuLimit.Name = "mnuViewSinkuLimit"
    Me.mnuViewSinkuLimit.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                Or System.Windows.Forms.Keys.F9), System.Windows.Forms.Keys)
    Me.mnuViewSinkuLimit.Size = New System.Drawing.Size(376, 22)
    Me.mnuViewSinkuLimit.Text = "摘要欄に表示する診療区分を限定する"
    '
    'mnuViewTekiyoRenbanAsterisk
    '
    Me.mnuViewTekiyoRenbanAsterisk.Name = "mnuViewTekiyoRenbanAsterisk"
    Me.mnuViewTekiyoRenbanAsterisk.Size = New System.Drawing.Size(376, 22)
    Me.mnuViewTekiyoRenbanAsterisk.Text = "摘要欄の連番を""＊""に切り替える"
    '
    'mnuViewTekiyoAllDisp
    '
    Me.mnuViewTekiyoAllDisp.Name = "mnuViewTekiyoAllDisp"
    Me.mnuViewTekiyoAllDisp.ShortcutKeys = System.Windows.Forms.Keys.F9
    Me.mnuViewTekiyoAllDisp.Size = New System.Drawing.Size(376, 22)
    Me.mnuViewTekiyoAllDisp.Text = "摘要欄の表示を全表示に切り替える"
    '
    'mnuViewTRanSanteiDisp
    '
    Me.mnuViewTRanSanteiDisp.Name = "mnuViewTRanSanteiDisp"
    Me.mnuViewTRanSanteiDisp.ShortcutKeys = System.Windows.Forms.Keys.F6
    Me.mnuViewTRanSanteiDisp.Size = New System.Drawing.Size(376, 22)
    Me.mnuViewTRanSanteiDisp.Text = "摘要欄に算定日と算定回数を表示する"
    '
    'mnuViewHutanKubun
    '
    Me.mnuViewHutanKubun.Name = "mnuViewHutanKubun"
    Me.mnuViewHutanKubun.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F8), System.Windows.Forms.Keys)
    Me.mnuViewHutanKubun.Size = New System.Drawing.Size(376, 22)
    Me.mnuViewHutanKubun.Text = "負担区分ガイドを表示する"
    '
    'mnuViewFunctionGuideNoDisplay
    '
    Me.mnuViewFunctionGuideNoDisplay.Name = "mnuViewFunctionGuideNoDisplay"
    Me.mnuViewFunctionGuideNoDisplay.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
    Me.mnuViewFunctionGuideNoDisplay.Size = New System.Drawing.Size(376, 22)
    Me.mnuViewFunctionGuideNoDisplay.Text = "ファンクションキーガイドを表示しない"
    '
    'ToolStripMenuItem17
    '
    Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
    Me.ToolStripMenuItem17.Size = New System.Drawing.Size(373, 6)
    '
    'mnuViewDPCCodingDisplay
    '
    Me.mnuViewDPCCodingDisplay.Name = "mnuViewDPCCodingDisplay"
    Me.mnuViewDPCCodingDisplay.Size = New System.Drawing.Size(376, 22)
    Me.mnuViewDPCCodingDisplay.Text = "摘要欄にコーディングデータ（ＤＰＣ）を表示する"
    '
    'ToolStripMenuItem19
    '
    Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
    Me.ToolStripMenuItem19.Size = New System.Drawing.Size(373, 6)
    '
    'mnuViewSyokiDisplay
    '
    Me.mnuViewSyokiDisplay.Name = "mnuViewSyokiDisplay"
    Me.mnuViewSyokiDisplay.ShortcutKeys = System.Windows.Forms.Keys.F10
    Me.mnuViewSyokiDisplay.Size = New System.Drawing.Size(376, 22)
    Me.mnuViewSyokiDisplay.Text = "症状詳記を表示する"
    '
    'mnuViewNikkeiDislay
    '
    Me.mnuViewNikkeiDislay.Name = "mnuViewNikkeiDislay"
    Me.mnuViewNikkeiDislay.ShortcutKeys = System.Windows.Forms.Keys.F11
    Me.mnuViewNikkeiDislay.Size = New System.Drawing.Size(376, 22)
    Me.mnuViewNikkeiDislay.Text = "日計表・ＣＤ表を表示する"
    '
    'mnuViewJyuranDisplay
    '
    Me.mnuViewJyuranDisplay.Name = "mnuViewJyuranDisplay"
    Me.mnuViewJyuranDisplay.ShortcutKeys = System.Windows.Forms.Keys.F12
    Me.mnuViewJyuranDisplay.Size = New System.Drawing.Size(376, 22)
    Me.mnuViewJyuranDisplay.Text = "縦覧点検画面を表示する"
    '
    'mnuViewSateiInfoDisplay
    '
    Me.mnuViewSateiInfoDisplay.Name = "mnuViewSateiInfoDisplay"
    Me.mnuViewSateiInfoDisplay.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F12), System.Windows.Forms.Keys)
    Me.mnuViewSateiInfoDisplay.Size = New System.Drawing.Size(376, 22)
    Me.mnuViewSateiInfoDisplay.Text = "査定情報を表示する"
    '
    'mnuViewTensuDetails
    '
    Me.mnuViewTensuDetails.Name = "mnuViewTensuDetails"
    Me.mnuViewTensuDetails.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F12), System.Windows.Forms.Keys)
    Me.mnuViewTensuDetails.Size = New System.Drawing.Size(376, 22)
    Me.mnuViewTensuDetails.Text = "点数欄を詳細表示する"
    '
    'ToolStripMenuItem23
    '
    Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
    Me.ToolStripMenuItem23.Size = New System.Drawing.Size(373, 6)
    '
    'mnuViewSikakuKakuninDislay
    '
    Me.mnuViewSikakuKakuninDislay.Name = "mnuViewSikakuKakuninDislay"
    Me.mnuViewSikakuKakuninDislay.Size = New System.Drawing.Size(376, 22)
    Me.mnuViewSikakuKakuninDislay.Text = "資格確認情報を表示する"
    '
    'mnuViewJyusinbiDislay
    '
    Me.mnuViewJyusinbiDislay.Name = "mnuViewJyusinbiDislay"
    Me.mnuViewJyusinbiDislay.Size = New System.Drawing.Size(376, 22)
    Me.mnuViewJyusinbiDislay.Text = "受診日等情報を表示する"
    '
    'mnuViewHutangakuDislay
    '
    Me.mnuViewHutangakuDislay.Name = "mnuViewHutangakuDislay"
    Me.mnuViewHutangakuDislay.Size = New System.Drawing.Size(376, 22)
    Me.mnuViewHutangakuDislay.Text = "窓口負担額情報を表示する"
    '
    'ToolStripMenuItem22
    '
    Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
    Me.ToolStripMenuItem22.Size = New System.Drawing.Size(373, 6)
    '
    'mnuViewRezeptCode
    '
    Me.mnuViewRezeptCode.Name = "mnuViewRezeptCode"
    Me.mnuViewRezeptCode.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
    Me.mnuViewRezeptCode.Size = New System.Drawing.Size(376, 22)
    Me.mnuViewRezeptCode.Text = "レセプト電算コードを表示する"
    '
    'ToolStripMenuItem26
    '
    Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
    Me.ToolStripMenuItem26.Size = New System.Drawing.Size(373, 6)
    '
    'mnuViewInfoAreaRight
    '
    Me.mnuViewInfoAreaRight.Name = "mnuViewInfoAreaRight"
    Me.mnuViewInfoAreaRight.Size = New System.Drawing.Size(376, 22)
    Me.mnuViewInfoAreaRight.Text = "情報エリアを右側に表示する"
    '
    'mnuViewInfoAreaMax
    '
    Me.mnuViewInfoAreaMax.Name = "mnuViewInfoAreaMax"
    Me.mnuViewInfoAreaMax.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
    Me.mnuViewInfoAreaMax.Size = New System.Drawing.Size(376, 22)
    Me.mnuViewInfoAreaMax.Text = "情報エリアを最大表示にする"
    '
    'mnuSearch
    '
    Me.mnuSearch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSearchKarteNo, Me.mnuSearchName, Me.mnuSearchKanaName, Me.mnuSearchBirthday, Me.mnuSearchHokenNo, Me.ToolStripMenuItem8, Me.mnuSearchFilterSet, Me.mnuSearchFilterRelease, Me.ToolStripMenuItem9, Me.mnuSearchStr, Me.ToolStripMenuItem18, Me.mnuSearchMasterSearch})
    Me.mnuSearch.Name = "mnuSearch"
    Me.mnuSearch.Size = New System.Drawing.Size(61, 20)
    Me.mnuSearch.Text = "検索(&S)"
    '
    'mnuSearchKarteNo
    '
    Me.mnuSearchKarteNo.Name = "mnuSearchKarteNo"
    Me.mnuSearchKarteNo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
    Me.mnuSearchKarteNo.Size = New System.Drawing.Size(315, 22)
    Me.mnuSearchKarteNo.Text = "カルテ番号でレセプトを検索する"
    '
    'mnuSearchName
    '
    Me.mnuSearchName.Name = "mnuSearchName"
    Me.mnuSearchName.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
    Me.mnuSearchName.Size = New System.Drawing.Size(315, 22)
    Me.mnuSearchName.Text = "氏名でレセプトを検索する"
    '
    'mnuSearchKanaName
    '
    Me.mnuSearchKanaName.Name = "mnuSearchKanaName"
    Me.mnuSearchKanaName.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
    Me.mnuSearchKanaName.Size = New System.Drawing.Size(315, 22)
    Me.mnuSearchKanaName.Text = "カナ氏名でレセプトを検索する"
    '
    'mnuSearchBirthday
    '
    Me.mnuSearchBirthday.Name = "mnuSearchBirthday"
    Me.mnuSearchBirthday.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
    Me.mnuSearchBirthday.Size = New System.Drawing.Size(315, 22)
    Me.mnuSearchBirthday.Text = "生年月日でレセプトを検索する"
    '
    'mnuSearchHokenNo
    '
    Me.mnuSearchHokenNo.Name = "mnuSearchHokenNo"
    Me.mnuSearchHokenNo.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
    Me.mnuSearchHokenNo.Size = New System.Drawing.Size(315, 22)
    Me.mnuSearchHokenNo.Text = "被保険者証の番号を検索する"
    '
    'ToolStripMenuItem8
    '
    Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
    Me.ToolStripMenuItem8.Size = New System.Drawing.Size(312, 6)
    '
    'mnuSearchFilterSet
    '
    Me.mnuSearchFilterSet.Name = "mnuSearchFilterSet"
    Me.mnuSearchFilterSet.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
    Me.mnuSearchFilterSet.Size = New System.Drawing.Size(315, 22)
    Me.mnuSearchFilterSet.Text = "レセプトフィルタを設定する"
    '
    'mnuSearchFilterRelease
    '
    Me.mnuSearchFilterRelease.Name = "mnuSearchFilterRelease"
    Me.mnuSearchFilterRelease.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
    Me.mnuSearchFilterRelease.Size = New System.Drawing.Size(315, 22)
    Me.mnuSearchFilterRelease.Text = "レセプトフィルタを解除する"
    '
    'ToolStripMenuItem9
    '
    Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
    Me.ToolStripMenuItem9.Size = New System.Drawing.Size(312, 6)
    '
    'mnuSearchStr
    '
    Me.mnuSearchStr.Name = "mnuSearchStr"
    Me.mnuSearchStr.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
    Me.mnuSearchStr.Size = New System.Drawing.Size(315, 22)
    Me.mnuSearchStr.Text = "文字列検索でレセプトを探す"
    '
    'ToolStripMenuItem18
    '
    Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
    Me.ToolStripMenuItem18.Size = New System.Drawing.Size(312, 6)
    '
    'mnuSearchMasterSearch
    '
    Me.mnuSearchMasterSearch.Name = "mnuSearchMasterSearch"
    Me.mnuSearchMasterSearch.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
    Me.mnuSearchMasterSearch.Size = New System.Drawing.Size(315, 22)
    Me.mnuSearchMasterSearch.Text = "マスターを検索する"
    '
    'mnuTool
    '
    Me.mnuTool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuToolMessage, Me.ToolStripMenuItem13, Me.mnuToolSchedule, Me.mnuToolTask, Me.mnuToolCalc, Me.mnuToolRiseki, Me.ToolStripMenuItem14, Me.mnuToolAddUp})
    Me.mnuTool.Name = "mnuTool"
    Me.mnuTool.Size = New System.Drawing.Size(71, 20)
    Me.mnuTool.Text = "ツール(&T)"
    '
    'mnuToolMessage
    '
    Me.mnuToolMessage.Image = CType(resources.GetObject("mnuToolMessage.Image"), System.Drawing.Image)
    Me.mnuToolMessage.Name = "mnuToolMessage"
    Me.mnuToolMessage.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
    Me.mnuToolMessage.Size = New System.Drawing.Size(288, 22)
    Me.mnuToolMessage.Text = "メッセージをやり取りする"
    '
    'ToolStripMenuItem13
    '
    Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
    Me.ToolStripMenuItem13.Size = New System.Drawing.Size(285, 6)
    '
    'mnuToolSchedule
    '
    Me.mnuToolSchedule.Image = CType(resources.GetObject("mnuToolSchedule.Image"), System.Drawing.Image)
    Me.mnuToolSchedule.Name = "mnuToolSchedule"
    Me.mnuToolSchedule.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
    Me.mnuToolSchedule.Size = New System.Drawing.Size(288, 22)
    Me.mnuToolSchedule.Text = "スケジュールを管理する"
    '
    'mnuToolTask
    '
    Me.mnuToolTask.Image = CType(resources.GetObject("mnuToolTask.Image"), System.Drawing.Image)
    Me.mnuToolTask.Name = "mnuToolTask"
    Me.mnuToolTask.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
    Me.mnuToolTask.Size = New System.Drawing.Size(288, 22)
    Me.mnuToolTask.Text = "タスクを管理する"
    '
    'mnuToolCalc
    '
    Me.mnuToolCalc.Name = "mnuToolCalc"
    Me.mnuToolCalc.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
    Me.mnuToolCalc.Size = New System.Drawing.Size(288, 22)
    Me.mnuToolCalc.Text = "電卓"
    '
    'mnuToolRiseki
    '
    Me.mnuToolRiseki.Name = "mnuToolRiseki"
    Me.mnuToolRiseki.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
    Me.mnuToolRiseki.Size = New System.Drawing.Size(288, 22)
    Me.mnuToolRiseki.Text = "離席メッセージを表示する"
    '
    'ToolStripMenuItem14
    '
    Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
    Me.ToolStripMenuItem14.Size = New System.Drawing.Size(285, 6)
    '
    'mnuToolAddUp
    '
    Me.mnuToolAddUp.Name = "mnuToolAddUp"
    Me.mnuToolAddUp.Size = New System.Drawing.Size(288, 22)
    Me.mnuToolAddUp.Text = "診療行為・医薬品・材料の集計を行う"
    '
    'mnuSetting
    '
    Me.mnuSetting.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSettingPassword, Me.ToolStripMenuItem6, Me.mnuSettingUser, Me.mnuSettingFolder, Me.mnuSettingMaster, Me.mnuSettingRezept, Me.mnuSettingImportSatei, Me.mnuSettingSchedule, Me.mnuSettingOther, Me.mnuSettingUserOption, Me.mnuSettingSikiri, Me.mnuSettingSateiHenrei})
    Me.mnuSetting.Name = "mnuSetting"
    Me.mnuSetting.Size = New System.Drawing.Size(62, 20)
    Me.mnuSetting.Text = "設定(&C)"
    '
    'mnuSettingPassword
    '
    Me.mnuSettingPassword.Name = "mnuSettingPassword"
    Me.mnuSettingPassword.Size = New System.Drawing.Size(265, 22)
    Me.mnuSettingPassword.Text = "パスワード変更(&P)"
    '
    'ToolStripMenuItem6
    '
    Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
    Me.ToolStripMenuItem6.Size = New System.Drawing.Size(262, 6)
    '
    'mnuSettingUser
    '
    Me.mnuSettingUser.Name = "mnuSettingUser"
    Me.mnuSettingUser.Size = New System.Drawing.Size(265, 22)
    Me.mnuSettingUser.Text = "ユーザー情報を設定する(&U)"
    '
    'mnuSettingFolder
    '
    Me.mnuSettingFolder.Name = "mnuSettingFolder"
    Me.mnuSettingFolder.Size = New System.Drawing.Size(265, 22)
    Me.mnuSettingFolder.Text = "フォルダーを設定する(&F)"
    '
    'mnuSettingMaster
    '
    Me.mnuSettingMaster.Name = "mnuSettingMaster"
    Me.mnuSettingMaster.Size = New System.Drawing.Size(265, 22)
    Me.mnuSettingMaster.Text = "基本マスターファイルを設定する"
    '
    'mnuSettingRezept
    '
    Me.mnuSettingRezept.Name = "mnuSettingRezept"
    Me.mnuSettingRezept.Size = New System.Drawing.Size(265, 22)
    Me.mnuSettingRezept.Text = "レセプトファイルを設定する"
    '
    'mnuSettingImportSatei
    '
    Me.mnuSettingImportSatei.Name = "mnuSettingImportSatei"
    Me.mnuSettingImportSatei.Size = New System.Drawing.Size(265, 22)
    Me.mnuSettingImportSatei.Text = "審査機関の査定ファイルを取り込む"
    '
    'mnuSettingSchedule
    '
    Me.mnuSettingSchedule.Name = "mnuSettingSchedule"
    Me.mnuSettingSchedule.Size = New System.Drawing.Size(265, 22)
    Me.mnuSettingSchedule.Text = "共通スケジュールを設定する(&H)"
    '
    'mnuSettingOther
    '
    Me.mnuSettingOther.Name = "mnuSettingOther"
    Me.mnuSettingOther.Size = New System.Drawing.Size(265, 22)
    Me.mnuSettingOther.Text = "共通設定"
    '
    'mnuSettingUserOption
    '
    Me.mnuSettingUserOption.Name = "mnuSettingUserOption"
    Me.mnuSettingUserOption.Size = New System.Drawing.Size(265, 22)
    Me.mnuSettingUserOption.Text = "ユーザーオプション設定"
    '
    'mnuSettingSikiri
    '
    Me.mnuSettingSikiri.Name = "mnuSettingSikiri"
    Me.mnuSettingSikiri.Size = New System.Drawing.Size(262, 6)
    '
    'mnuSettingSateiHenrei
    '
    Me.mnuSettingSateiHenrei.Image = CType(resources.GetObject("mnuSettingSateiHenrei.Image"), System.Drawing.Image)
    Me.mnuSettingSateiHenrei.Name = "mnuSettingSateiHenrei"
    Me.mnuSettingSateiHenrei.Size = New System.Drawing.Size(265, 22)
    Me.mnuSettingSateiHenrei.Text = "査定および返戻情報を設定する"
    '
    'mnuHelp
    '
    Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpDisplay, Me.ToolStripMenuItem11, Me.mnuHelpLimitRelease, Me.mnuHelpSikiri, Me.mnuHelpVersion})
    Me.mnuHelp.Name = "mnuHelp"
    Me.mnuHelp.Size = New System.Drawing.Size(71, 20)
    Me.mnuHelp.Text = "ヘルプ(&H)"
    '
    'mnuHelpDisplay
    '
    Me.mnuHelpDisplay.Name = "mnuHelpDisplay"
    Me.mnuHelpDisplay.Size = New System.Drawing.Size(211, 22)
    Me.mnuHelpDisplay.Text = "ヘルプを表示する(&H)"
    '
    'ToolStripMenuItem11
    '
    Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
    Me.ToolStripMenuItem11.Size = New System.Drawing.Size(208, 6)
    '
    'mnuHelpLimitRelease
    '
    Me.mnuHelpLimitRelease.Name = "mnuHelpLimitRelease"
    Me.mnuHelpLimitRelease.Size = New System.Drawing.Size(211, 22)
    Me.mnuHelpLimitRelease.Text = "有料機能制限を解除する"
    '
    'mnuHelpSikiri
    '
    Me.mnuHelpSikiri.Name = "mnuHelpSikiri"
    Me.mnuHelpSikiri.Size = New System.Drawing.Size(208, 6)
    '
    'mnuHelpVersion
    '
    Me.mnuHelpVersion.Name = "mnuHelpVersion"
    Me.mnuHelpVersion.Size = New System.Drawing.Size(211, 22)
    Me.mnuHelpVersion.Text = "バージョン情報(&A)"
    '
    'StatusStrip
    '
    Me.StatusStrip.BackColor = System.Drawing.Color.LightGray
    Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tss_lblDateToday, Me.tss_lblTimeNow, Me.tss_pgbProgress, Me.tss_lblStatus})
    Me.StatusStrip.Location = New System.Drawing.Point(0, 687)
    Me.StatusStrip.Name = "StatusStrip"
    Me.StatusStrip.Size = New System.Drawing.Size(1754, 24)
    Me.StatusStrip.TabIndex = 4
    Me.StatusStrip.Text = "StatusStrip1"
    '
    'tss_lblDateToday
    '
    Me.tss_lblDateToday.AutoSize = False
    Me.tss_lblDateToday.BackColor = System.Drawing.Color.WhiteSmoke
    Me.tss_lblDateToday.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
    Me.tss_lblDateToday.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
    Me.tss_lblDateToday.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.tss_lblDateToday.Name = "tss_lblDateToday"
    Me.tss_lblDateToday.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
    Me.tss_lblDateToday.Size = New System.Drawing.Size(108, 19)
    '
    'tss_lblTimeNow
    '
    Me.tss_lblTimeNow.AutoSize = False
    Me.tss_lblTimeNow.BackColor = System.Drawing.Color.WhiteSmoke
    Me.tss_lblTimeNow.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
    Me.tss_lblTimeNow.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
    Me.tss_lblTimeNow.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.tss_lblTimeNow.Name = "tss_lblTimeNow"
    Me.tss_lblTimeNow.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
    Me.tss_lblTimeNow.Size = New System.Drawing.Size(48, 19)
    '
    'tss_pgbProgress
    '
    Me.tss_pgbProgress.AutoSize = False
    Me.tss_pgbProgress.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.tss_pgbProgress.Name = "tss_pgbProgress"
    Me.tss_pgbProgress.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
    Me.tss_pgbProgress.Size = New System.Drawing.Size(134, 18)
    Me.tss_pgbProgress.Step = 1
    '
    'tss_lblStatus
    '
    Me.tss_lblStatus.Name = "tss_lblStatus"
    Me.tss_lblStatus.Size = New System.Drawing.Size(475, 19)
    Me.tss_lblStatus.Text = "レセプトファイルを開いてください。（［ファイル］メニューから ""レセプトファイルを開く"" を選択します。）"
    '
    'pnlMain
    '
    Me.pnlMain.Controls.Add(Me.lsvTekiyo)
    Me.pnlMain.Controls.Add(Me.pnlSyokujiSeikatu)
    Me.pnlMain.Controls.Add(Me.pnlRyoyoKyuhu)
    Me.pnlMain.Controls.Add(Me.pnlSyobyoran)
    Me.pnlMain.Controls.Add(Me.pnlLeftMain)
    Me.pnlMain.Controls.Add(Me.pnlTopMain)
    Me.pnlMain.Controls.Add(Me.pnlFunction)
    Me.pnlMain.Controls.Add(Me.Panel1)
    Me.pnlMain.Controls.Add(Me.ToolStrip1)
    Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Right
    Me.pnlMain.Location = New System.Drawing.Point(794, 24)
    Me.pnlMain.Name = "pnlMain"
    Me.pnlMain.Size = New System.Drawing.Size(960, 663)
    Me.pnlMain.TabIndex = 5
    '
    'lsvTekiyo
    '
    Me.lsvTekiyo.BackColor = System.Drawing.SystemColors.Info
    Me.lsvTekiyo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lsvTekiyo.ContextMenuStrip = Me.cmnuTekiyo
    Me.lsvTekiyo.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lsvTekiyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lsvTekiyo.FullRowSelect = True
    Me.lsvTekiyo.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
    Me.lsvTekiyo.HideSelection = False
    Me.lsvTekiyo.Location = New System.Drawing.Point(344, 267)
    Me.lsvTekiyo.Name = "lsvTekiyo"
    Me.lsvTekiyo.Size = New System.Drawing.Size(616, 233)
    Me.lsvTekiyo.SmallImageList = Me.ImageList1
    Me.lsvTekiyo.TabIndex = 79
    Me.lsvTekiyo.UseCompatibleStateImageBehavior = False
    Me.lsvTekiyo.View = System.Windows.Forms.View.Details
    '
    'cmnuTekiyo
    '
    Me.cmnuTekiyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.cmnuTekiyo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuTekiyoCopyCode, Me.cmnuTekiyoCopyContents, Me.ToolStripMenuItem10, Me.cmnuTekiyoMasterSearch})
    Me.cmnuTekiyo.Name = "cmnuTekiyo"
    Me.cmnuTekiyo.Size = New System.Drawing.Size(178, 76)
    '
    'cmnuTekiyoCopyCode
    '
    Me.cmnuTekiyoCopyCode.Name = "cmnuTekiyoCopyCode"
    Me.cmnuTekiyoCopyCode.Size = New System.Drawing.Size(177, 22)
    Me.cmnuTekiyoCopyCode.Text = "レセ電コードをコピー"
    '
    'cmnuTekiyoCopyContents
    '
    Me.cmnuTekiyoCopyContents.Name = "cmnuTekiyoCopyContents"
    Me.cmnuTekiyoCopyContents.Size = New System.Drawing.Size(177, 22)
    Me.cmnuTekiyoCopyContents.Text = "内容をコピー"
    '
    'ToolStripMenuItem10
    '
    Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
    Me.ToolStripMenuItem10.Size = New System.Drawing.Size(174, 6)
    '
    'cmnuTekiyoMasterSearch
    '
    Me.cmnuTekiyoMasterSearch.Name = "cmnuTekiyoMasterSearch"
    Me.cmnuTekiyoMasterSearch.Size = New System.Drawing.Size(177, 22)
    Me.cmnuTekiyoMasterSearch.Text = "マスター検索"
    '
    'ImageList1
    '
    Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
    Me.ImageList1.Images.SetKeyName(0, "Height_14.jpg")
    Me.ImageList1.Images.SetKeyName(1, "Height_15.jpg")
    Me.ImageList1.Images.SetKeyName(2, "Height_16.jpg")
    Me.ImageList1.Images.SetKeyName(3, "Height_18.jpg")
    Me.ImageList1.Images.SetKeyName(4, "Height_20.jpg")
    Me.ImageList1.Images.SetKeyName(5, "Height_22.jpg")
    '
    'pnlSyokujiSeikatu
    '
    Me.pnlSyokujiSeikatu.Controls.Add(Me.Panel59)
    Me.pnlSyokujiSeikatu.Controls.Add(Me.Panel58)
    Me.pnlSyokujiSeikatu.Controls.Add(Me.Panel57)
    Me.pnlSyokujiSeikatu.Controls.Add(Me.Label308)
    Me.pnlSyokujiSeikatu.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.pnlSyokujiSeikatu.Location = New System.Drawing.Point(344, 500)
    Me.pnlSyokujiSeikatu.Name = "pnlSyokujiSeikatu"
    Me.pnlSyokujiSeikatu.Size = New System.Drawing.Size(616, 54)
    Me.pnlSyokujiSeikatu.TabIndex = 78
    Me.pnlSyokujiSeikatu.Visible = False
    '
    'Panel59
    '
    Me.Panel59.BackColor = System.Drawing.SystemColors.Info
    Me.Panel59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel59.Controls.Add(Me.lblNGenmen)
    Me.Panel59.Controls.Add(Me.lblN970B2)
    Me.Panel59.Controls.Add(Me.lblN970B1)
    Me.Panel59.Controls.Add(Me.Label320)
    Me.Panel59.Controls.Add(Me.lblNSeikatuKijyun)
    Me.Panel59.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Panel59.Location = New System.Drawing.Point(300, -1)
    Me.Panel59.Name = "Panel59"
    Me.Panel59.Size = New System.Drawing.Size(316, 56)
    Me.Panel59.TabIndex = 133
    '
    'lblNGenmen
    '
    Me.lblNGenmen.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblNGenmen.Location = New System.Drawing.Point(0, 33)
    Me.lblNGenmen.Name = "lblNGenmen"
    Me.lblNGenmen.Size = New System.Drawing.Size(312, 20)
    Me.lblNGenmen.TabIndex = 18
    Me.lblNGenmen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lblN970B2
    '
    Me.lblN970B2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblN970B2.Location = New System.Drawing.Point(128, 14)
    Me.lblN970B2.Name = "lblN970B2"
    Me.lblN970B2.Size = New System.Drawing.Size(184, 13)
    Me.lblN970B2.TabIndex = 17
    Me.lblN970B2.Text = "円×        回"
    Me.lblN970B2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'lblN970B1
    '
    Me.lblN970B1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblN970B1.Location = New System.Drawing.Point(128, 1)
    Me.lblN970B1.Name = "lblN970B1"
    Me.lblN970B1.Size = New System.Drawing.Size(184, 13)
    Me.lblN970B1.TabIndex = 16
    Me.lblN970B1.Text = "円×        回"
    Me.lblN970B1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label320
    '
    Me.Label320.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label320.Location = New System.Drawing.Point(0, 14)
    Me.Label320.Name = "Label320"
    Me.Label320.Size = New System.Drawing.Size(124, 13)
    Me.Label320.TabIndex = 12
    Me.Label320.Text = "特別(生)"
    Me.Label320.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblNSeikatuKijyun
    '
    Me.lblNSeikatuKijyun.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblNSeikatuKijyun.Location = New System.Drawing.Point(0, 1)
    Me.lblNSeikatuKijyun.Name = "lblNSeikatuKijyun"
    Me.lblNSeikatuKijyun.Size = New System.Drawing.Size(124, 13)
    Me.lblNSeikatuKijyun.TabIndex = 11
    Me.lblNSeikatuKijyun.Text = "基準(生)"
    Me.lblNSeikatuKijyun.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Panel58
    '
    Me.Panel58.BackColor = System.Drawing.SystemColors.Info
    Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel58.Controls.Add(Me.lblN970A4)
    Me.Panel58.Controls.Add(Me.lblN970A3)
    Me.Panel58.Controls.Add(Me.lblN970A2)
    Me.Panel58.Controls.Add(Me.lblN970A1)
    Me.Panel58.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Panel58.Location = New System.Drawing.Point(111, -1)
    Me.Panel58.Name = "Panel58"
    Me.Panel58.Size = New System.Drawing.Size(189, 56)
    Me.Panel58.TabIndex = 132
    '
    'lblN970A4
    '
    Me.lblN970A4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblN970A4.Location = New System.Drawing.Point(4, 40)
    Me.lblN970A4.Name = "lblN970A4"
    Me.lblN970A4.Size = New System.Drawing.Size(180, 13)
    Me.lblN970A4.TabIndex = 21
    Me.lblN970A4.Text = "円×        日"
    Me.lblN970A4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'lblN970A3
    '
    Me.lblN970A3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblN970A3.Location = New System.Drawing.Point(4, 27)
    Me.lblN970A3.Name = "lblN970A3"
    Me.lblN970A3.Size = New System.Drawing.Size(180, 13)
    Me.lblN970A3.TabIndex = 20
    Me.lblN970A3.Text = "円×        日"
    Me.lblN970A3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'lblN970A2
    '
    Me.lblN970A2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblN970A2.Location = New System.Drawing.Point(4, 14)
    Me.lblN970A2.Name = "lblN970A2"
    Me.lblN970A2.Size = New System.Drawing.Size(180, 13)
    Me.lblN970A2.TabIndex = 19
    Me.lblN970A2.Text = "円×        回"
    Me.lblN970A2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'lblN970A1
    '
    Me.lblN970A1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblN970A1.Location = New System.Drawing.Point(4, 1)
    Me.lblN970A1.Name = "lblN970A1"
    Me.lblN970A1.Size = New System.Drawing.Size(180, 13)
    Me.lblN970A1.TabIndex = 18
    Me.lblN970A1.Text = "円×        回"
    Me.lblN970A1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Panel57
    '
    Me.Panel57.BackColor = System.Drawing.SystemColors.Info
    Me.Panel57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel57.Controls.Add(Me.Label311)
    Me.Panel57.Controls.Add(Me.Label313)
    Me.Panel57.Controls.Add(Me.Label314)
    Me.Panel57.Controls.Add(Me.lblSyokuKijyun)
    Me.Panel57.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Panel57.Location = New System.Drawing.Point(43, -1)
    Me.Panel57.Name = "Panel57"
    Me.Panel57.Size = New System.Drawing.Size(69, 56)
    Me.Panel57.TabIndex = 131
    '
    'Label311
    '
    Me.Label311.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label311.Location = New System.Drawing.Point(0, 40)
    Me.Label311.Name = "Label311"
    Me.Label311.Size = New System.Drawing.Size(68, 13)
    Me.Label311.TabIndex = 14
    Me.Label311.Text = "環境"
    Me.Label311.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label313
    '
    Me.Label313.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label313.Location = New System.Drawing.Point(0, 27)
    Me.Label313.Name = "Label313"
    Me.Label313.Size = New System.Drawing.Size(68, 13)
    Me.Label313.TabIndex = 13
    Me.Label313.Text = "食堂"
    Me.Label313.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label314
    '
    Me.Label314.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label314.Location = New System.Drawing.Point(0, 14)
    Me.Label314.Name = "Label314"
    Me.Label314.Size = New System.Drawing.Size(68, 13)
    Me.Label314.TabIndex = 12
    Me.Label314.Text = "特別"
    Me.Label314.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblSyokuKijyun
    '
    Me.lblSyokuKijyun.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblSyokuKijyun.Location = New System.Drawing.Point(0, 1)
    Me.lblSyokuKijyun.Name = "lblSyokuKijyun"
    Me.lblSyokuKijyun.Size = New System.Drawing.Size(68, 13)
    Me.lblSyokuKijyun.TabIndex = 11
    Me.lblSyokuKijyun.Text = "基準"
    Me.lblSyokuKijyun.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label308
    '
    Me.Label308.BackColor = System.Drawing.SystemColors.Info
    Me.Label308.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Label308.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label308.Location = New System.Drawing.Point(0, -1)
    Me.Label308.Name = "Label308"
    Me.Label308.Size = New System.Drawing.Size(44, 56)
    Me.Label308.TabIndex = 130
    Me.Label308.Text = "９７" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "食事" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "・" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "生活"
    Me.Label308.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'pnlRyoyoKyuhu
    '
    Me.pnlRyoyoKyuhu.Controls.Add(Me.Panel65)
    Me.pnlRyoyoKyuhu.Controls.Add(Me.Label101)
    Me.pnlRyoyoKyuhu.Controls.Add(Me.Panel64)
    Me.pnlRyoyoKyuhu.Controls.Add(Me.Label106)
    Me.pnlRyoyoKyuhu.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.pnlRyoyoKyuhu.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.pnlRyoyoKyuhu.Location = New System.Drawing.Point(344, 554)
    Me.pnlRyoyoKyuhu.Name = "pnlRyoyoKyuhu"
    Me.pnlRyoyoKyuhu.Size = New System.Drawing.Size(616, 93)
    Me.pnlRyoyoKyuhu.TabIndex = 77
    '
    'Panel65
    '
    Me.Panel65.Controls.Add(Me.lblK4SyokujiHyojyun)
    Me.Panel65.Controls.Add(Me.lblK3SyokujiHyojyun)
    Me.Panel65.Controls.Add(Me.lblK4SyokujiSeikyuKin)
    Me.Panel65.Controls.Add(Me.lblK3SyokujiSeikyuKin)
    Me.Panel65.Controls.Add(Me.lblK4SyokujiKai)
    Me.Panel65.Controls.Add(Me.lblK3SyokujiKai)
    Me.Panel65.Controls.Add(Me.Label92)
    Me.Panel65.Controls.Add(Me.Label93)
    Me.Panel65.Controls.Add(Me.Label131)
    Me.Panel65.Controls.Add(Me.Label132)
    Me.Panel65.Controls.Add(Me.Label129)
    Me.Panel65.Controls.Add(Me.Label130)
    Me.Panel65.Controls.Add(Me.Label125)
    Me.Panel65.Controls.Add(Me.lblK2SyokujiHyojyun)
    Me.Panel65.Controls.Add(Me.lblK1SyokujiHyojyun)
    Me.Panel65.Controls.Add(Me.lblHOSyokujiHyojyun)
    Me.Panel65.Controls.Add(Me.lblK2SyokujiSeikyuKin)
    Me.Panel65.Controls.Add(Me.lblK1SyokujiSeikyuKin)
    Me.Panel65.Controls.Add(Me.lblHOSyokujiSeikyuKin)
    Me.Panel65.Controls.Add(Me.lblK2SyokujiKai)
    Me.Panel65.Controls.Add(Me.lblK1SyokujiKai)
    Me.Panel65.Controls.Add(Me.lblHOSyokujiKai)
    Me.Panel65.Controls.Add(Me.Label98)
    Me.Panel65.Controls.Add(Me.Label99)
    Me.Panel65.Controls.Add(Me.Label100)
    Me.Panel65.Dock = System.Windows.Forms.DockStyle.Left
    Me.Panel65.Location = New System.Drawing.Point(322, 0)
    Me.Panel65.Name = "Panel65"
    Me.Panel65.Size = New System.Drawing.Size(294, 93)
    Me.Panel65.TabIndex = 42
    '
    'lblK4SyokujiHyojyun
    '
    Me.lblK4SyokujiHyojyun.BackColor = System.Drawing.SystemColors.Info
    Me.lblK4SyokujiHyojyun.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblK4SyokujiHyojyun.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblK4SyokujiHyojyun.Location = New System.Drawing.Point(196, 120)
    Me.lblK4SyokujiHyojyun.Name = "lblK4SyokujiHyojyun"
    Me.lblK4SyokujiHyojyun.Size = New System.Drawing.Size(98, 28)
    Me.lblK4SyokujiHyojyun.TabIndex = 63
    Me.lblK4SyokujiHyojyun.Text = "９９，９９９"
    Me.lblK4SyokujiHyojyun.TextAlign = System.Drawing.ContentAlignment.BottomRight
    '
    'lblK3SyokujiHyojyun
    '
    Me.lblK3SyokujiHyojyun.BackColor = System.Drawing.SystemColors.Info
    Me.lblK3SyokujiHyojyun.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblK3SyokujiHyojyun.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblK3SyokujiHyojyun.Location = New System.Drawing.Point(196, 93)
    Me.lblK3SyokujiHyojyun.Name = "lblK3SyokujiHyojyun"
    Me.lblK3SyokujiHyojyun.Size = New System.Drawing.Size(98, 28)
    Me.lblK3SyokujiHyojyun.TabIndex = 62
    Me.lblK3SyokujiHyojyun.Text = "９９，９９９"
    Me.lblK3SyokujiHyojyun.TextAlign = System.Drawing.ContentAlignment.BottomRight
    '
    'lblK4SyokujiSeikyuKin
    '
    Me.lblK4SyokujiSeikyuKin.BackColor = System.Drawing.SystemColors.Info
    Me.lblK4SyokujiSeikyuKin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblK4SyokujiSeikyuKin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblK4SyokujiSeikyuKin.Location = New System.Drawing.Point(77, 120)
    Me.lblK4SyokujiSeikyuKin.Name = "lblK4SyokujiSeikyuKin"
    Me.lblK4SyokujiSeikyuKin.Size = New System.Drawing.Size(120, 28)
    Me.lblK4SyokujiSeikyuKin.TabIndex = 61
    Me.lblK4SyokujiSeikyuKin.Text = "９９９，９９９"
    Me.lblK4SyokujiSeikyuKin.TextAlign = System.Drawing.ContentAlignment.BottomRight
    '
    'lblK3SyokujiSeikyuKin
    '
    Me.lblK3SyokujiSeikyuKin.BackColor = System.Drawing.SystemColors.Info
    Me.lblK3SyokujiSeikyuKin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblK3SyokujiSeikyuKin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblK3SyokujiSeikyuKin.Location = New System.Drawing.Point(77, 93)
    Me.lblK3SyokujiSeikyuKin.Name = "lblK3SyokujiSeikyuKin"
    Me.lblK3SyokujiSeikyuKin.Size = New System.Drawing.Size(120, 28)
    Me.lblK3SyokujiSeikyuKin.TabIndex = 60
    Me.lblK3SyokujiSeikyuKin.Text = "９９９，９９９"
    Me.lblK3SyokujiSeikyuKin.TextAlign = System.Drawing.ContentAlignment.BottomRight
    '
    'lblK4SyokujiKai
    '
    Me.lblK4SyokujiKai.BackColor = System.Drawing.SystemColors.Info
    Me.lblK4SyokujiKai.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblK4SyokujiKai.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblK4SyokujiKai.Location = New System.Drawing.Point(21, 120)
    Me.lblK4SyokujiKai.Name = "lblK4SyokujiKai"
    Me.lblK4SyokujiKai.Size = New System.Drawing.Size(57, 28)
    Me.lblK4SyokujiKai.TabIndex = 59
    Me.lblK4SyokujiKai.Text = "９９９"
    Me.lblK4SyokujiKai.TextAlign = System.Drawing.ContentAlignment.BottomRight
    '
    'lblK3SyokujiKai
    '
    Me.lblK3SyokujiKai.BackColor = System.Drawing.SystemColors.Info
    Me.lblK3SyokujiKai.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblK3SyokujiKai.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblK3SyokujiKai.Location = New System.Drawing.Point(21, 93)
    Me.lblK3SyokujiKai.Name = "lblK3SyokujiKai"
    Me.lblK3SyokujiKai.Size = New System.Drawing.Size(57, 28)
    Me.lblK3SyokujiKai.TabIndex = 58
    Me.lblK3SyokujiKai.Text = "９９９"
    Me.lblK3SyokujiKai.TextAlign = System.Drawing.ContentAlignment.BottomRight
    '
    'Label92
    '
    Me.Label92.BackColor = System.Drawing.SystemColors.Info
    Me.Label92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Label92.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label92.Location = New System.Drawing.Point(0, 120)
    Me.Label92.Name = "Label92"
    Me.Label92.Size = New System.Drawing.Size(22, 28)
    Me.Label92.TabIndex = 57
    Me.Label92.Text = "④"
    Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label93
    '
    Me.Label93.BackColor = System.Drawing.SystemColors.Info
    Me.Label93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Label93.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label93.Location = New System.Drawing.Point(0, 93)
    Me.Label93.Name = "Label93"
    Me.Label93.Size = New System.Drawing.Size(22, 28)
    Me.Label93.TabIndex = 56
    Me.Label93.Text = "③"
    Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label131
    '
    Me.Label131.BackColor = System.Drawing.SystemColors.Info
    Me.Label131.Font = New System.Drawing.Font("ＭＳ ゴシック", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label131.Location = New System.Drawing.Point(278, 1)
    Me.Label131.Name = "Label131"
    Me.Label131.Size = New System.Drawing.Size(13, 14)
    Me.Label131.TabIndex = 55
    Me.Label131.Text = "円"
    Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label132
    '
    Me.Label132.BackColor = System.Drawing.SystemColors.Info
    Me.Label132.Font = New System.Drawing.Font("ＭＳ ゴシック", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label132.ImageAlign = System.Drawing.ContentAlignment.TopCenter
    Me.Label132.Location = New System.Drawing.Point(219, 1)
    Me.Label132.Name = "Label132"
    Me.Label132.Size = New System.Drawing.Size(56, 14)
    Me.Label132.TabIndex = 54
    Me.Label132.Text = "標準負担額"
    Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label129
    '
    Me.Label129.BackColor = System.Drawing.SystemColors.Info
    Me.Label129.Font = New System.Drawing.Font("ＭＳ ゴシック", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label129.Location = New System.Drawing.Point(178, 1)
    Me.Label129.Name = "Label129"
    Me.Label129.Size = New System.Drawing.Size(16, 14)
    Me.Label129.TabIndex = 53
    Me.Label129.Text = "円"
    Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label130
    '
    Me.Label130.BackColor = System.Drawing.SystemColors.Info
    Me.Label130.Font = New System.Drawing.Font("ＭＳ ゴシック", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label130.ImageAlign = System.Drawing.ContentAlignment.TopCenter
    Me.Label130.Location = New System.Drawing.Point(93, 1)
    Me.Label130.Name = "Label130"
    Me.Label130.Size = New System.Drawing.Size(87, 14)
    Me.Label130.TabIndex = 52
    Me.Label130.Text = "請　　　　求"
    Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label125
    '
    Me.Label125.BackColor = System.Drawing.SystemColors.Info
    Me.Label125.Font = New System.Drawing.Font("ＭＳ ゴシック", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label125.Location = New System.Drawing.Point(61, 1)
    Me.Label125.Name = "Label125"
    Me.Label125.Size = New System.Drawing.Size(16, 14)
    Me.Label125.TabIndex = 51
    Me.Label125.Text = "回"
    Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lblK2SyokujiHyojyun
    '
    Me.lblK2SyokujiHyojyun.BackColor = System.Drawing.SystemColors.Info
    Me.lblK2SyokujiHyojyun.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblK2SyokujiHyojyun.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblK2SyokujiHyojyun.Location = New System.Drawing.Point(196, 66)
    Me.lblK2SyokujiHyojyun.Name = "lblK2SyokujiHyojyun"
    Me.lblK2SyokujiHyojyun.Size = New System.Drawing.Size(98, 28)
    Me.lblK2SyokujiHyojyun.TabIndex = 50
    Me.lblK2SyokujiHyojyun.Text = "９９，９９９"
    Me.lblK2SyokujiHyojyun.TextAlign = System.Drawing.ContentAlignment.BottomRight
    '
    'lblK1SyokujiHyojyun
    '
    Me.lblK1SyokujiHyojyun.BackColor = System.Drawing.SystemColors.Info
    Me.lblK1SyokujiHyojyun.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblK1SyokujiHyojyun.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblK1SyokujiHyojyun.Location = New System.Drawing.Point(196, 39)
    Me.lblK1SyokujiHyojyun.Name = "lblK1SyokujiHyojyun"
    Me.lblK1SyokujiHyojyun.Size = New System.Drawing.Size(98, 28)
    Me.lblK1SyokujiHyojyun.TabIndex = 49
    Me.lblK1SyokujiHyojyun.Text = "９９，９９９"
    Me.lblK1SyokujiHyojyun.TextAlign = System.Drawing.ContentAlignment.BottomRight
    '
    'lblHOSyokujiHyojyun
    '
    Me.lblHOSyokujiHyojyun.BackColor = System.Drawing.SystemColors.Info
    Me.lblHOSyokujiHyojyun.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblHOSyokujiHyojyun.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblHOSyokujiHyojyun.Location = New System.Drawing.Point(196, 0)
    Me.lblHOSyokujiHyojyun.Name = "lblHOSyokujiHyojyun"
    Me.lblHOSyokujiHyojyun.Size = New System.Drawing.Size(98, 40)
    Me.lblHOSyokujiHyojyun.TabIndex = 48
    Me.lblHOSyokujiHyojyun.Text = "９９，９９９"
    Me.lblHOSyokujiHyojyun.TextAlign = System.Drawing.ContentAlignment.BottomRight
    '
    'lblK2SyokujiSeikyuKin
    '
    Me.lblK2SyokujiSeikyuKin.BackColor = System.Drawing.SystemColors.Info
    Me.lblK2SyokujiSeikyuKin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblK2SyokujiSeikyuKin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblK2SyokujiSeikyuKin.Location = New System.Drawing.Point(77, 66)
    Me.lblK2SyokujiSeikyuKin.Name = "lblK2SyokujiSeikyuKin"
    Me.lblK2SyokujiSeikyuKin.Size = New System.Drawing.Size(120, 28)
    Me.lblK2SyokujiSeikyuKin.TabIndex = 47
    Me.lblK2SyokujiSeikyuKin.Text = "９９９，９９９"
    Me.lblK2SyokujiSeikyuKin.TextAlign = System.Drawing.ContentAlignment.BottomRight
    '
    'lblK1SyokujiSeikyuKin
    '
    Me.lblK1SyokujiSeikyuKin.BackColor = System.Drawing.SystemColors.Info
    Me.lblK1SyokujiSeikyuKin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblK1SyokujiSeikyuKin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblK1SyokujiSeikyuKin.Location = New System.Drawing.Point(77, 39)
    Me.lblK1SyokujiSeikyuKin.Name = "lblK1SyokujiSeikyuKin"
    Me.lblK1SyokujiSeikyuKin.Size = New System.Drawing.Size(120, 28)
    Me.lblK1SyokujiSeikyuKin.TabIndex = 46
    Me.lblK1SyokujiSeikyuKin.Text = "９９９，９９９"
    Me.lblK1SyokujiSeikyuKin.TextAlign = System.Drawing.ContentAlignment.BottomRight
    '
    'lblHOSyokujiSeikyuKin
    '
    Me.lblHOSyokujiSeikyuKin.BackColor = System.Drawing.SystemColors.Info
    Me.lblHOSyokujiSeikyuKin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblHOSyokujiSeikyuKin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblHOSyokujiSeikyuKin.Location = New System.Drawing.Point(77, 0)
    Me.lblHOSyokujiSeikyuKin.Name = "lblHOSyokujiSeikyuKin"
    Me.lblHOSyokujiSeikyuKin.Size = New System.Drawing.Size(120, 40)
    Me.lblHOSyokujiSeikyuKin.TabIndex = 45
    Me.lblHOSyokujiSeikyuKin.Text = "９９９，９９９"
    Me.lblHOSyokujiSeikyuKin.TextAlign = System.Drawing.ContentAlignment.BottomRight
    '
    'lblK2SyokujiKai
    '
    Me.lblK2SyokujiKai.BackColor = System.Drawing.SystemColors.Info
    Me.lblK2SyokujiKai.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblK2SyokujiKai.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblK2SyokujiKai.Location = New System.Drawing.Point(21, 66)
    Me.lblK2SyokujiKai.Name = "lblK2SyokujiKai"
    Me.lblK2SyokujiKai.Size = New System.Drawing.Size(57, 28)
    Me.lblK2SyokujiKai.TabIndex = 44
    Me.lblK2SyokujiKai.Text = "９９９"
    Me.lblK2SyokujiKai.TextAlign = System.Drawing.ContentAlignment.BottomRight
    '
    'lblK1SyokujiKai
    '
    Me.lblK1SyokujiKai.BackColor = System.Drawing.SystemColors.Info
    Me.lblK1SyokujiKai.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblK1SyokujiKai.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblK1SyokujiKai.Location = New System.Drawing.Point(21, 39)
    Me.lblK1SyokujiKai.Name = "lblK1SyokujiKai"
    Me.lblK1SyokujiKai.Size = New System.Drawing.Size(57, 28)
    Me.lblK1SyokujiKai.TabIndex = 43
    Me.lblK1SyokujiKai.Text = "９９９"
    Me.lblK1SyokujiKai.TextAlign = System.Drawing.ContentAlignment.BottomRight
    '
    'lblHOSyokujiKai
    '
    Me.lblHOSyokujiKai.BackColor = System.Drawing.SystemColors.Info
    Me.lblHOSyokujiKai.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblHOSyokujiKai.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblHOSyokujiKai.Location = New System.Drawing.Point(21, 0)
    Me.lblHOSyokujiKai.Name = "lblHOSyokujiKai"
    Me.lblHOSyokujiKai.Size = New System.Drawing.Size(57, 40)
    Me.lblHOSyokujiKai.TabIndex = 42
    Me.lblHOSyokujiKai.Text = "９９９"
    Me.lblHOSyokujiKai.TextAlign = System.Drawing.ContentAlignment.BottomRight
    '
    'Label98
    '
    Me.Label98.BackColor = System.Drawing.SystemColors.Info
    Me.Label98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Label98.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label98.Location = New System.Drawing.Point(0, 66)
    Me.Label98.Name = "Label98"
    Me.Label98.Size = New System.Drawing.Size(22, 28)
    Me.Label98.TabIndex = 41
    Me.Label98.Text = "②"
    Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label99
    '
    Me.Label99.BackColor = System.Drawing.SystemColors.Info
    Me.Label99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Label99.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label99.Location = New System.Drawing.Point(0, 39)
    Me.Label99.Name = "Label99"
    Me.Label99.Size = New System.Drawing.Size(22, 28)
    Me.Label99.TabIndex = 40
    Me.Label99.Text = "①"
    Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label100
    '
    Me.Label100.BackColor = System.Drawing.SystemColors.Info
    Me.Label100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Label100.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label100.Location = New System.Drawing.Point(0, 0)
    Me.Label100.Name = "Label100"
    Me.Label100.Size = New System.Drawing.Size(22, 40)
    Me.Label100.TabIndex = 39
    Me.Label100.Text = "保険"
    Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label101
    '
    Me.Label101.BackColor = System.Drawing.SystemColors.Info
    Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Label101.Dock = System.Windows.Forms.DockStyle.Left
    Me.Label101.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label101.Location = New System.Drawing.Point(300, 0)
    Me.Label101.Name = "Label101"
    Me.Label101.Size = New System.Drawing.Size(22, 93)
    Me.Label101.TabIndex = 41
    Me.Label101.Text = "食事・生活療養"
    Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Panel64
    '
    Me.Panel64.Controls.Add(Me.lblK4KouhiKakkoKin)
    Me.Panel64.Controls.Add(Me.lblK3KouhiKakkoKin)
    Me.Panel64.Controls.Add(Me.lblK2KouhiKakkoKin)
    Me.Panel64.Controls.Add(Me.lblK1KouhiKakkoKin)
    Me.Panel64.Controls.Add(Me.lblGenMenYuuyo)
    Me.Panel64.Controls.Add(Me.lblK4HutanKin)
    Me.Panel64.Controls.Add(Me.lblK3HutanKin)
  End Sub
End Class
