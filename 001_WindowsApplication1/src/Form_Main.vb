Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns every claim-display control to its empty state. It can run again before another
    ''' claim set is shown, because each list is cleared before its columns are rebuilt.
    ''' </summary>
    Private Sub FormAllInit()
        'レセプト参照用のコントロール初期化

        pnlReference.BackColor = Color.BurlyWood
        ' Each button has a matching menu item; enable or disable them as a pair so both paths
        ' stay in the same state.
        btnReturnReferenceSource.Enabled = False
        mnuInspectionReturnReferenceSource.Enabled = False
        btnNoReturnReferenceSource.Enabled = False
        mnuInspectionNoReturnReferenceSource.Enabled = False

        'チェック済用のコントロール初期化
        cmbCheckStatusClerk.Enabled = False
        cmbCheckStatusDoctor.Enabled = False


        'レセプトキャプチャ用の初期化
        'レセプト検索リスト（レセプト選択＆参照）ヘッダーを初期化する
        With Me.lsvRezeptReference
            ' ListView.Clear removes the columns as well as the items, which is why every header
            ' is added again; running this method more than once therefore never duplicates
            ' columns.
            .Clear()
            ' SortOrder.None keeps rows in the order they are added; any other value makes the
            ' ListView sort by the first column's text.
            .Sorting = Windows.Forms.SortOrder.None
            ' The order of these calls fixes each SubItem index, so code that adds rows must
            ' supply values in the same order.
            .Columns.Add("診療年月", 80, HorizontalAlignment.Right)
            .Columns.Add("社国", 30, HorizontalAlignment.Center)
            .Columns.Add("診療科", 80, HorizontalAlignment.Left)
            .Columns.Add("入外", 80, HorizontalAlignment.Center)
            .Columns.Add("日数", 80, HorizontalAlignment.Right)
            .Columns.Add("点数", 80, HorizontalAlignment.Right)
            .Columns.Add("保険者", 80, HorizontalAlignment.Left)
            .Columns.Add("記号", 80, HorizontalAlignment.Left)
            .Columns.Add("番号", 80, HorizontalAlignment.Left)
            .Columns.Add("公費", 80, HorizontalAlignment.Left)
            .Columns.Add("請求年月", 0, HorizontalAlignment.Center)
            .Columns.Add("表示番号", 0, HorizontalAlignment.Right)
            ' AutoResizeColumns with HeaderSize resizes every column, including the zero-width
            ' ones, to fit its header text, so the widths passed to Columns.Add above do not last;
            ' a width meant to stick has to be set after this call.
            .AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            ' Indexes 10 and 11 point at 請求年月 and 表示番号 only while the column order above stays as
            ' it is; inserting or removing an earlier column would make these two lines hide the
            ' wrong columns and leave the intended ones visible.
            .Columns(10).Width = 0
            .Columns(11).Width = 0
        End With
        'カルテ番号一覧リストを初期化する
        With Me.lsvKarteNoList
            .Clear()
            .Sorting = Windows.Forms.SortOrder.None
            ' None of these four columns is narrowed again after the resize, so all of them stay
            ' visible and end up sized to their header text rather than to the 40, 100 and 200
            ' pixel widths given here.
            .Columns.Add("No.", 40, HorizontalAlignment.Right)
            .Columns.Add("カルテ番号", 100, HorizontalAlignment.Left)
            .Columns.Add("氏名", 200, HorizontalAlignment.Left)
            .Columns.Add("コメント", 200, HorizontalAlignment.Left)
            .AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        End With
        'レセプト検索リストヘッダーを初期化する
        With Me.lsvSearchList
            .Clear()
            .Sorting = Windows.Forms.SortOrder.None
            .Columns.Add("No.", 40, HorizontalAlignment.Right)
            ' Here 表示番号 is a visible column, whereas in lsvRezeptReference the same heading sits
            ' in a column that is forced back to zero width.
            .Columns.Add("表示番号", 40, HorizontalAlignment.Right)
            .Columns.Add("診療年月", 80, HorizontalAlignment.Center)
            .Columns.Add("社国", 30, HorizontalAlignment.Center)
            .Columns.Add("カルテ番号", 80, HorizontalAlignment.Left)
            .Columns.Add("氏名", 100, HorizontalAlignment.Left)
            .Columns.Add("診療科", 80, HorizontalAlignment.Left)
            .Columns.Add("入外", 80, HorizontalAlignment.Center)
            .Columns.Add("レセ電コード", 100, HorizontalAlignment.Left)
            ' Because of the resize below, this column starts only as wide as its header text, not
            ' 300 pixels, so long entries are cut off until the column is widened.
            .Columns.Add("該当診療行為", 300, HorizontalAlignment.Left)
            .Columns.Add("算定日", 100, HorizontalAlignment.Left)
            .Columns.Add("入院年月日", 200, HorizontalAlignment.Left)
            .Columns.Add("退院年月日", 200, HorizontalAlignment.Left)
            .AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        End With

        '検索履歴を初期化する
        With Me.lsvSearchHistory
            .Clear()
            .Sorting = Windows.Forms.SortOrder.None
            ' Each history row has eight values in this order, ending with the search time; with
            ' SortOrder.None rows stay in the order they are added, not sorted by カルテ番号.
            .Columns.Add("カルテ番号", 80, HorizontalAlignment.Left)
            .Columns.Add("氏名", 100, HorizontalAlignment.Left)
            .Columns.Add("診療年月", 80, HorizontalAlignment.Center)
            .Columns.Add("入外", 80, HorizontalAlignment.Center)
            .Columns.Add("診療科", 80, HorizontalAlignment.Left)
            .Columns.Add("社国", 30, HorizontalAlignment.Center)
            .Columns.Add("表示番号", 80, HorizontalAlignment.Right)
            .Columns.Add("検索日時", 80, HorizontalAlignment.Left)
            .AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        End With

        'カルテNo.を初期化する
        Me.txtKarteNo.Text = ""

        'レセプト番号を初期化する
        Me.txtDispRezeptNow.Text = 0
        ' Like the line above, the Integer 0 is converted to the string "0", so both counters read
        ' 0 rather than being blank.
        Me.txtDispRezeptMax.Text = 0
        ' Setting Text only blanks the shown text; it does not remove any items already in the
        ' combo box's list.
        Me.cmbDispMeisai.Text = ""
        '傷病名・点数の表示を初期化する
        Me.rdiTensuranTensu.Checked = True
        ' Assigned after the radio button, so the menu ends unchecked whatever the radio's change
        ' handling did to it.
        Me.mnuViewTensuranSyobyoDisplay.Checked = False
        '　傷病名・点数のチェックが入った瞬間にメニューのCheckが逆転する。RDoだったらよかったんだけど
        Me.rdiTensuranTensu.Text = "点数"
        ' Both radio captions are rewritten on every call, so text changed while a claim was shown
        ' returns to these two words.
        Me.rdiTensuranSyobyo.Text = "傷病名"

        ' SelectedIndex 0 needs at least one item in each combo box, otherwise
        ' ArgumentOutOfRangeException is thrown; it also raises SelectedIndexChanged even though
        ' both boxes were disabled above.
        Me.cmbCheckStatusClerk.SelectedIndex = 0
        Me.cmbCheckStatusDoctor.SelectedIndex = 0

        'レセ計を初期化する
        For i = 0 To 30
            ' The loop runs 31 times (i from 0 to 30), so GDay and NDay must each hold at least 31
            ' controls or an IndexOutOfRangeException is thrown; every one of them gets LightGray.
            Me.GDay(i).BackColor = Color.LightGray
            Me.NDay(i).BackColor = Color.LightGray
        Next

        ' The title and month labels are set to templates with full-width spaces where the values
        ' go, rather than being emptied.
        Me.lblRezeptTitle.Text = "診療報酬明細書 （　　　　　）"
        Me.lblSaigai.Text = ""
        Me.lblRezeptSinryoNengetu.Text = "令和　　年　　月"
        Me.lblRezeptSeikyuNengetu.Text = "（令和　　年　　月請求分）"
        Me.lblRezeptKubun1.Text = ""
        Me.lblRezeptKubun2.Text = ""
        Me.lblRezeptKubun3.Text = ""
        Me.lblRezeptKubun4.Text = ""
        ' Called after the title and category labels are blanked, so whatever it sets on them is
        ' what remains.
        FormChangeIkaG()

        ' The patient and insurance labels are emptied with no placeholder text, so they show
        ' nothing until a claim is displayed.
        Me.lblRezeNo.Text = ""
        Me.lblName.Text = ""
        Me.lblNameKana.Text = ""
        Me.lblAge.Text = ""
        Me.lblSex.Text = ""
        Me.lblBirthday.Text = ""
        Me.lblByotouKubun.Text = ""
        Me.lblJiyuu.Text = ""
        Me.lblTokki.Text = ""
        Me.lblHokenNo.Text = ""
        Me.lblHokenKigouNo.Text = ""
        Me.lblHokenBangoNo.Text = ""
        Me.lblHokenEdabanNo.Text = ""
        Me.lblKyuhuWariai.Text = ""
        Me.lblRojinNo.Text = ""
        Me.lblRojinJyukyuNo.Text = ""
        Me.lblKouhi1No.Text = ""
        Me.lblKouhi1JyukyuNo.Text = ""
        Me.lblKouhi2No.Text = ""
        Me.lblKouhi2JyukyuNo.Text = ""
        ' Unlike the labels just above, the department and day-count labels keep their fixed
        ' wording, with only the value spots left blank.
        Me.lblSinryoKa.Text = "診療科（　　　）"
        Me.lblHokenNissuu2.Text = "保  日"
        Me.lblKouhi1Nissuu2.Text = "①  日"
        Me.lblKouhi2Nissuu2.Text = "②  日"
        ' The actual-days panel is hidden here, and nothing in this method makes it visible again.
        Me.pnlJitsunissuu.Visible = False

        '傷病名を初期化する
        Me.lblByosyo.Text = "（　　　　床）"
        'DPC以外
        With Me.lsvSyobyo
            .Clear()
            .Sorting = Windows.Forms.SortOrder.None
            ' This list has no AutoResizeColumns call, so the zero-width code column stays hidden
            ' while its text remains the item's first value.
            .Columns.Add("コード", 0, HorizontalAlignment.Right)
            ' These widths stay exactly as given because the list is never auto-resized; the three
            ' visible columns total 383 + 85 + 57 = 525 pixels.
            .Columns.Add("傷病名", 383, HorizontalAlignment.Left)
            .Columns.Add("診療開始日", 85, HorizontalAlignment.Left)
            .Columns.Add("転　帰", 57, HorizontalAlignment.Left)
        End With
        Me.lblHokenNissuu.Text = "日"
        Me.lblKouhi1Nissuu.Text = "日"
        ' All three non-DPC day labels keep only the unit 日, leaving their counts blank.
        Me.lblKouhi2Nissuu.Text = "日"

        With Me.lsvTSyobyo
            ' The DPC disease list copies lsvSyobyo's four-column layout with a hidden code column
            ' first, but its visible columns are narrower: 208 + 68 + 40 = 316 pixels.
            .Clear()
            .Sorting = Windows.Forms.SortOrder.None
            .Columns.Add("コード", 0, HorizontalAlignment.Right)
            .Columns.Add("傷病名", 208, HorizontalAlignment.Left)
            .Columns.Add("開始日", 68, HorizontalAlignment.Left)
            .Columns.Add("転帰", 40, HorizontalAlignment.Left)
        End With
        Me.lblHokenNissuuDPC.Text = "日"
        Me.lblKouhi1NissuuDPC.Text = "日"
        Me.lblKouhi2NissuuDPC.Text = "日"

        '該当診療行為を初期化する
        With Me.lsvTekiyo
            .Clear()
            .Sorting = Windows.Forms.SortOrder.None
            ' Headers are blank and widths are fixed; the zero widths keep the first, second and
            ' fifth columns out of sight, and code that fills SubItems must follow this
            ' seven-column order.
            .Columns.Add("", 0, HorizontalAlignment.Center)
            .Columns.Add("", 0, HorizontalAlignment.Center)
            .Columns.Add("", 26, HorizontalAlignment.Center)
            .Columns.Add("", 34, HorizontalAlignment.Center)
            .Columns.Add("", 0, HorizontalAlignment.Left)
            ' The four visible columns add up to 26 + 34 + 432 + 106 = 598 pixels; the last one is
            ' right-aligned, unlike the wide left-aligned one before it.
            .Columns.Add("", 432, HorizontalAlignment.Left)
            .Columns.Add("", 106, HorizontalAlignment.Right)
        End With
        '詳細情報を初期化する
        Me.lblDPCBunrui.Text = ""
        ' Every DPC detail label is emptied with no placeholder, unlike the day labels, which keep
        ' 日.
        Me.lblDPCBunruiKubun.Text = ""
        Me.lblDPCSyobyoName.Text = ""
        Me.lblDPCSubSyobyoName.Text = ""
        Me.lblDPCSyobyoICD.Text = ""
        Me.lblDPCSubSyobyoICD.Text = ""
        Me.lblDPCInDate.Text = ""
        Me.lblDPCOutDate.Text = ""
        Me.lblDPCTenki.Text = ""
        Me.lblHokenNissuuDPC.Text = "日"
        Me.lblKouhi1NissuuDPC.Text = "日"
        Me.lblKouhi2NissuuDPC.Text = "日"

        '保険２の項目を初期化する
        Me.lblHOSeikyuTen.Text = ""
        ' The insurance group and public-expense groups 1 to 4 are each blanked as the same set of
        ' claim, co-payment, bracket and meal labels; only the insurance group also clears
        ' lblGenMenYuuyo.
        Me.lblHOHutanKin.Text = ""
        Me.lblHOKouhiKakkoKin.Text = ""
        Me.lblGenMenYuuyo.Text = ""
        Me.lblHOSyokujiKai.Text = ""
        Me.lblHOSyokujiSeikyuKin.Text = ""
        Me.lblHOSyokujiHyojyun.Text = ""

        '公費１の項目を初期化する
        Me.lblK1SeikyuTen.Text = ""
        Me.lblK1HutanKin.Text = ""
        Me.lblK1KouhiKakkoKin.Text = ""
        Me.lblK1SyokujiKai.Text = ""
        Me.lblK1SyokujiSeikyuKin.Text = ""
        Me.lblK1SyokujiHyojyun.Text = ""

        '公費２の項目を初期化する
        Me.lblK2SeikyuTen.Text = ""
        Me.lblK2HutanKin.Text = ""
        Me.lblK2KouhiKakkoKin.Text = ""
        Me.lblK2SyokujiKai.Text = ""
        Me.lblK2SyokujiSeikyuKin.Text = ""
        Me.lblK2SyokujiHyojyun.Text = ""

        '公費3の項目を初期化する
        Me.lblK3SeikyuTen.Text = ""
        Me.lblK3HutanKin.Text = ""
        Me.lblK3KouhiKakkoKin.Text = ""
        Me.lblK3SyokujiKai.Text = ""
        Me.lblK3SyokujiSeikyuKin.Text = ""
        Me.lblK3SyokujiHyojyun.Text = ""

        '公費4の項目を初期化する
        Me.lblK4SeikyuTen.Text = ""
        ' Group 4 is the last public-expense group reset, so a label added for any group has to be
        ' blanked here as well or it keeps its old value.
        Me.lblK4HutanKin.Text = ""
        Me.lblK4KouhiKakkoKin.Text = ""
        Me.lblK4SyokujiKai.Text = ""
        Me.lblK4SyokujiSeikyuKin.Text = ""
        Me.lblK4SyokujiHyojyun.Text = ""

        'ここから項目表示枠から設定
        '医学管理
        Me.lblG110HO.Text = "回        "
        ' Throughout this item grid each HO label gets a unit template (回, 単, 日 or ×…回) padded
        ' with spaces, while its K1 partner is emptied.
        Me.lblG110K1.Text = ""
        Me.lblG120HO.Text = "×      回        "
        Me.lblG120K1.Text = ""
        Me.lblG122HO.Text = "×      回        "
        Me.lblG122K1.Text = ""
        Me.lblG123HO.Text = "×      回        "
        Me.lblG123K1.Text = ""
        Me.lblG124HO.Text = "×      回        "
        Me.lblG124K1.Text = ""
        Me.lblG125HO.Text = "×      回        "
        Me.lblG125K1.Text = ""
        ' lblG130HO gets no unit template and is emptied, as are G145 and G146 further down.
        Me.lblG130HO.Text = ""
        Me.lblG130K1.Text = ""
        Me.lblG140HO.Text = "×      回        "
        Me.lblG140K1.Text = ""
        Me.lblG142HO.Text = "×      回        "
        Me.lblG142K1.Text = ""
        Me.lblG143HO.Text = "×      回        "
        Me.lblG143K1.Text = ""
        Me.lblG144HO.Text = "×      回        "
        Me.lblG144K1.Text = ""
        Me.lblG145HO.Text = ""
        Me.lblG145K1.Text = ""
        Me.lblG146HO.Text = ""
        Me.lblG146K1.Text = ""
        '在宅管理
        Me.lblG210HO.Text = "単        "
        Me.lblG210K1.Text = ""
        ' In home-care management the base items use the 単 template, while the C variants of 210
        ' and 230 take the ×回 template.
        Me.lblG210CHO.Text = "×      回        "
        Me.lblG210CK1.Text = ""
        Me.lblG220HO.Text = "単        "
        Me.lblG220K1.Text = ""
        Me.lblG230HO.Text = "単        "
        Me.lblG230K1.Text = ""
        Me.lblG230CHO.Text = "×      回        "
        Me.lblG230CK1.Text = ""
        Me.lblG250HO.Text = "×      回        "
        Me.lblG250K1.Text = ""
        Me.lblG260HO.Text = "回        "
        Me.lblG260K1.Text = ""
        Me.lblG270HO.Text = ""
        Me.lblG270K1.Text = ""
        '訪問診療
        Me.lblG311HO.Text = "回        "
        Me.lblG311K1.Text = ""
        Me.lblG321HO.Text = "回        "
        Me.lblG321K1.Text = ""
        Me.lblG331HO.Text = "回        "
        Me.lblG331K1.Text = ""
        '療養費等
        Me.lblG400HO.Text = "回        "
        Me.lblG400K1.Text = ""
        ' Each Y label pair next to the 400 to 800 items is emptied on both sides, whatever
        ' template its base item receives.
        Me.lblG400YHO.Text = ""
        Me.lblG400YK1.Text = ""
        Me.lblG500HO.Text = "回        "
        Me.lblG500K1.Text = ""
        Me.lblG500YHO.Text = ""
        Me.lblG500YK1.Text = ""
        Me.lblG600HO.Text = "回        "
        Me.lblG600K1.Text = ""
        Me.lblG600YHO.Text = ""
        Me.lblG600YK1.Text = ""
        Me.lblG700HO.Text = "回        "
        Me.lblG700K1.Text = ""
        Me.lblG700YHO.Text = ""
        Me.lblG700YK1.Text = ""
        ' For item 800 only the S pair carries the 回 template; the plain and Y pairs are both
        ' emptied.
        Me.lblG800SHO.Text = "回        "
        Me.lblG800SK1.Text = ""
        Me.lblG800HO.Text = ""
        Me.lblG800K1.Text = ""
        Me.lblG800YHO.Text = ""
        Me.lblG800YK1.Text = ""
        ' The N-prefixed labels follow the same HO/K1 pattern as the G labels; N240 and N260 are
        ' the ones that use 日 instead of 回 or 単.
        Me.lblN110HO.Text = "回        "
        Me.lblN110K1.Text = ""
        Me.lblN130HO.Text = ""
        Me.lblN130K1.Text = ""
        Me.lblN140HO.Text = ""
        Me.lblN140K1.Text = ""
        Me.lblN210HO.Text = "単        "
        Me.lblN210K1.Text = ""
        Me.lblN220HO.Text = "単        "
        Me.lblN220K1.Text = ""
        Me.lblN230HO.Text = "単        "
        Me.lblN230K1.Text = ""
        Me.lblN240HO.Text = "日        "
        Me.lblN240K1.Text = ""
        Me.lblN260HO.Text = "日        "
        Me.lblN260K1.Text = ""
        Me.lblN270HO.Text = ""
        Me.lblN270K1.Text = ""
        Me.lblN280HO.Text = ""
        Me.lblN280K1.Text = ""
        Me.lblN311HO.Text = "回        "
        Me.lblN311K1.Text = ""
        Me.lblN321HO.Text = "回        "
        Me.lblN321K1.Text = ""
        Me.lblN331HO.Text = "回        "
        Me.lblN331K1.Text = ""
        Me.lblN400HO.Text = "回        "
        Me.lblN400K1.Text = ""
        Me.lblN400YHO.Text = ""
        Me.lblN400YK1.Text = ""
        Me.lblN500HO.Text = "回        "
        Me.lblN500K1.Text = ""
        Me.lblN500YHO.Text = ""
        Me.lblN500YK1.Text = ""
        Me.lblN600HO.Text = "回        "
        Me.lblN600K1.Text = ""
        Me.lblN600YHO.Text = ""
        Me.lblN600YK1.Text = ""
        Me.lblN700HO.Text = "回        "
        Me.lblN700K1.Text = ""
        Me.lblN700YHO.Text = ""
        Me.lblN700YK1.Text = ""
        Me.lblN800HO.Text = ""
        Me.lblN800K1.Text = ""
        Me.lblN800YHO.Text = ""
        Me.lblN800YK1.Text = ""
        '入院時訪問診療料
        Me.lblNNyuinDay.Text = "年　　　月　　　日   "
        Me.lblNByoin.Text = ""
        Me.lblNSinryojyo.Text = ""
        With Me.lsvNSKijyun
            .Clear()
            .Sorting = Windows.Forms.SortOrder.None
            ' Like the disease lists, the first column is hidden at zero width, so each row's
            ' first value is kept out of sight and only one 73-pixel column shows.
            .Columns.Add("", 0, HorizontalAlignment.Left)
            .Columns.Add("", 73, HorizontalAlignment.Left)
        End With
        ' Labels 9031 to 9035 carry ×日 templates, while 9039 and 920 are emptied.
        Me.lblN9031HO.Text = "×      日        "
        Me.lblN9031K1.Text = ""
        Me.lblN9032HO.Text = "×      日        "
        Me.lblN9032K1.Text = ""
        Me.lblN9033HO.Text = "×      日        "
        Me.lblN9033K1.Text = ""
        Me.lblN9034HO.Text = "×      日        "
        Me.lblN9034K1.Text = ""
        Me.lblN9035HO.Text = "×      日        "
        Me.lblN9035K1.Text = ""
        Me.lblN9039HO.Text = ""
        Me.lblN9039K1.Text = ""
        Me.lblN920HO.Text = ""
        Me.lblN920K1.Text = ""
        ' The N970 labels keep 円×回 or 円×日 templates whose spaces stand where the amount and count
        ' are written.
        Me.lblN970A1.Text = "円×     回"
        Me.lblN970A2.Text = "円×     回"
        Me.lblN970A3.Text = "円×     日"
        Me.lblN970A4.Text = "円×     日"
        Me.lblN970B1.Text = "円×     回"
        Me.lblN970B2.Text = "円×     回"
        Me.lblNGenmen.Text = ""

        'DPC請求基礎の項目を初期化する
        With Me.lsvDPCKiso
            .Clear()
            .Sorting = Windows.Forms.SortOrder.None
            ' The only column is 300 pixels wide and is not auto-resized; with ShowItemToolTips
            ' set just after, a row's ToolTipText appears when the pointer rests on it.
            .Columns.Add("", 300, HorizontalAlignment.Left)
        End With

        'DPC請求基礎を使えるように設定する
        Me.lsvDPCKiso.ShowItemToolTips = True

        'フッタを初期化する
        Me.lblF1.Text = "前のレセプト"
        ' The twelve footer labels lblF1 to lblF12 are reset to these fixed captions on every
        ' call, so a caption changed elsewhere goes back to this text whenever this method runs.
        Me.lblF2.Text = "前のDPC明細"
        Me.lblF3.Text = "次のDPC明細"
        Me.lblF4.Text = "次のレセプト"
        Me.lblF5.Text = "点検済で次へ"
        Me.lblF6.Text = "摘要欄・算定"
        Me.lblF7.Text = "点数欄・病名"
        Me.lblF8.Text = "給付・食事欄"
        Me.lblF9.Text = "摘要欄表示替"
        Me.lblF10.Text = "症状詳記"
        Me.lblF11.Text = "日計表"
        Me.lblF12.Text = "縦覧点検"

    End Sub

End Class
