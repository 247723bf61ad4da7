' Navigation and display control for the main form: moving between receipts (レセプト) and their
' detail entries, reference mode, switching the score and symptom panels, and opening the floating
' windows. Each navigation handler computes a new RezeptDispNo. It clamps against txtDispRezeptMax
' when no filter runs, or steps RezeptFilterDispNo and looks it up in FilterRezeptNo when one
' does. It then writes the number box, pink when the number exceeds RezeptMax_All, and calls
' GetMeisai. Before leaving the current receipt, reference mode saves it in BackupRezeptNo and
' BackupMeisaiNo, and the return handlers restore it or drop it. For numbers above RezeptMax_All,
' DispChengeRezept loads the matching block of lines from the source files into RezeptData and
' RezeptContents, borrowing the RInfo(RezeptMax_All) slot while it does so.
Option Strict On

Imports System.IO
Imports System.Text

Partial Public Class Form_Main
    Inherits Form

    '================================================================================================================================
    '   初期設定
    '================================================================================================================================
    Private Sub FormInitDPC()

        ' Resets the controls of the detail view to an empty state before another receipt is
        ' shown. The detail selector text is cleared first, then the labels are cleared group by
        ' group, following the screen sections named in the section comments.
        cmbDispMeisai.Text = ""

        '明細書表示
        lblHokenNo.Text = ""
        lblHokenKigouNo.Text = ""
        lblHokenBangoNo.Text = ""
        lblHokenEdabanNo.Text = ""
        lblKyuhuWariai.Text = ""

        '特殊な給付や公費
        lblRojinNo.Text = ""
        lblRojinJyukyuNo.Text = ""
        lblKouhi1No.Text = ""
        lblKouhi1JyukyuNo.Text = ""
        lblKouhi2No.Text = ""
        lblKouhi2JyukyuNo.Text = ""

        '明細書表示2
        lsvTekiyo.Items.Clear()

        lblDPCBunrui.Text = ""
        lblDPCBunruiKubun.Text = ""

        lblDPCSyobyoName.Text = ""
        lblDPCSubSyobyoName.Text = ""
        ' Colours are reset as well as text, so both diagnosis labels start in the default Info
        ' background with black text whatever appearance they had before.
        lblDPCSyobyoName.BackColor = SystemColors.Info
        lblDPCSyobyoName.ForeColor = Color.Black
        lblDPCSubSyobyoName.BackColor = SystemColors.Info
        lblDPCSubSyobyoName.ForeColor = Color.Black

        lblDPCSyobyoICD.Text = ""
        lblDPCSubSyobyoICD.Text = ""

        lblDPCInDate.Text = ""
        lblDPCOutDate.Text = ""
        lblDPCTenki.Text = ""

        '明細書表示3
        lblHokenNissuuDPC.Text = "日"
        lblKouhi1NissuuDPC.Text = "日"
        lblKouhi2NissuuDPC.Text = "日"

        lblHOSeikyuTen.Text = ""
        lblHOHutanKin.Text = ""
        lblHOKouhiKakkoKin.Text = ""
        lblGenMenYuuyo.Text = ""
        lblHOSyokujiKai.Text = ""
        lblHOSyokujiSeikyuKin.Text = ""
        lblHOSyokujiHyojyun.Text = ""

        lblK1SeikyuTen.Text = ""
        lblK1HutanKin.Text = ""
        lblK1KouhiKakkoKin.Text = ""
        lblK1SyokujiKai.Text = ""
        lblK1SyokujiSeikyuKin.Text = ""
        lblK1SyokujiHyojyun.Text = ""

        lblK2SeikyuTen.Text = ""
        lblK2HutanKin.Text = ""
        lblK2KouhiKakkoKin.Text = ""
        lblK2SyokujiKai.Text = ""
        lblK2SyokujiSeikyuKin.Text = ""
        lblK2SyokujiHyojyun.Text = ""

        lblK3SeikyuTen.Text = ""
        lblK3HutanKin.Text = ""
        lblK3KouhiKakkoKin.Text = ""
        lblK3SyokujiKai.Text = ""
        lblK3SyokujiSeikyuKin.Text = ""
        lblK3SyokujiHyojyun.Text = ""

        lblK4SeikyuTen.Text = ""
        lblK4HutanKin.Text = ""
        lblK4KouhiKakkoKin.Text = ""
        lblK4SyokujiKai.Text = ""
        lblK4SyokujiSeikyuKin.Text = ""
        lblK4SyokujiHyojyun.Text = ""

        '明細書表示4
        lblN110HO.Text = "回        "
        lblN110K1.Text = ""
        lblN130HO.Text = ""
        lblN130K1.Text = ""
        lblN140HO.Text = ""
        lblN140K1.Text = ""
        lblN210HO.Text = "単        "
        lblN210K1.Text = ""
        lblN220HO.Text = "単        "
        lblN220K1.Text = ""
        lblN230HO.Text = "単        "
        lblN230K1.Text = ""
        lblN240HO.Text = "日        "
        lblN240K1.Text = ""
        lblN260HO.Text = "日        "
        lblN260K1.Text = ""
        lblN270HO.Text = ""
        lblN270K1.Text = ""
        lblN280HO.Text = ""
        lblN280K1.Text = ""
        lblN311HO.Text = "回        "
        lblN311K1.Text = ""
        lblN321HO.Text = "回        "
        lblN321K1.Text = ""
        lblN331HO.Text = "回        "
        lblN331K1.Text = ""

        '明細書表示(4より)・・・[＠○]部分
        lblN400HO.Text = "回        "
        lblN400K1.Text = ""
        lblN400YHO.Text = ""
        lblN400YK1.Text = ""
        lblN500HO.Text = "回        "
        lblN500K1.Text = ""
        lblN500YHO.Text = ""
        lblN500YK1.Text = ""
        lblN600HO.Text = "回        "
        lblN600K1.Text = ""
        lblN600YHO.Text = ""
        lblN600YK1.Text = ""
        lblN700HO.Text = "回        "
        lblN700K1.Text = ""
        lblN700YHO.Text = ""
        lblN700YK1.Text = ""
        lblN800HO.Text = ""
        lblN800K1.Text = ""
        lblN800YHO.Text = ""
        lblN800YK1.Text = ""

        '明細書表示5
        lblNNyuinDay.Text = "年　　　月　　　日   "
        lblNByoin.Text = ""
        lblNSinryojyo.Text = ""
        lsvNSKijyun.Items.Clear()
        ' The meal-day labels keep a "×      日" template for the HO column, with the spaces where
        ' the count would sit; the K1 labels are emptied.
        lblN9031HO.Text = "×      日        "
        lblN9031K1.Text = ""
        lblN9032HO.Text = "×      日        "
        lblN9032K1.Text = ""
        lblN9033HO.Text = "×      日        "
        lblN9033K1.Text = ""
        lblN9034HO.Text = "×      日        "
        lblN9034K1.Text = ""
        lblN9035HO.Text = "×      日        "
        lblN9035K1.Text = ""
        lblN9039HO.Text = ""
        lblN9039K1.Text = ""
        lblN920HO.Text = ""
        lblN920K1.Text = ""

        lblSyokuKijyun.Text = ""
        lblNSeikatuKijyun.Text = ""

        ' The standard-amount labels keep their yen-times-count or yen-times-days template rather
        ' than being emptied.
        lblN970A1.Text = "円×     回"
        lblN970A2.Text = "円×     回"
        lblN970A3.Text = "円×     日"
        lblN970A4.Text = "円×     日"
        lblN970B1.Text = "円×     回"
        lblN970B2.Text = "円×     回"

        lblNGenmen.Text = ""

        lsvDPCKiso.Items.Clear()

        '入院
        'D62_No156.1の改正対応
        Call TNyuinInit()

        ' The two form-level code strings are cleared together with the display, so the next
        ' receipt starts with both empty.
        DPC_SBCode1 = ""
        DPC_SBCode2 = ""

    End Sub

    '================================================================================================================================
    '   レセプトの頭出し
    '================================================================================================================================
    Private Sub DispRezeptNow_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDispRezeptNow.KeyPress

        Dim I As Integer
        Dim J As Integer

        ' Only the Enter key triggers a jump; any other key is left for the text box to handle as
        ' normal typing.
        If e.KeyChar <> Chr(Keys.Enter) Then Exit Sub

        ' A RezeptMax of zero means no receipt file has been loaded, so the user gets a message
        ' and nothing moves.
        If RezeptMax = 0 Then
            MsgBox("レセプトファイルが読み込まれていません。", MsgBoxStyle.OkOnly, "フィルタ設定")
            Exit Sub
        End If

        Dim RezeptNowStr As String = txtDispRezeptNow.Text '表示したいレセプト番号の文字列

        ' Non-numeric input skips everything below and only beeps at the end of this handler.
        If IsNumeric(RezeptNowStr) Then

            ' Round-trips the number to normalise the text, for example "007" becomes "7".
            RezeptNowStr = CStr(CInt(RezeptNowStr)) '表示したいレセプト番号

            If CInt(RezeptNowStr) >= 1 Then 'レセプト番号が1以上のとき

                ' The upper bound is the count shown in txtDispRezeptMax, not RezeptMax. Example:
                ' with "120" shown and 150 typed, the box is reset to 120. The clamp applies only
                ' when no filter runs; under a filter the typed number is passed on unchanged.
                If CInt(RezeptNowStr) > CInt(txtDispRezeptMax.Text) Then 'レセプト番号が最大レセプト件数より大きいとき(注)RezeptMaxではなく，txtDispRezeptMax.Text
                    If FilterRunFlag = False Then 'filter中でない場合
                        RezeptNowStr = txtDispRezeptMax.Text
                        txtDispRezeptNow.Text = RezeptNowStr
                        If RezeptDispNo > RezeptMax_All Then
                            txtDispRezeptNow.BackColor = Color.Pink
                        Else
                            txtDispRezeptNow.BackColor = Color.White

                        End If

                    End If
                End If

            Else 'レセプト番号が1未満のとき

                If CInt(RezeptNowStr) <= 0 Then 'レセプト番号が0以下なら補正を行う

                    ' When the shown maximum is "0" the box is set to 0 and the handler returns
                    ' without entering reference mode or loading anything.
                    If txtDispRezeptMax.Text = "0" Then
                        RezeptNowStr = "0"
                        txtDispRezeptNow.Text = RezeptNowStr

                        If RezeptDispNo > RezeptMax_All Then
                            txtDispRezeptNow.BackColor = Color.Pink
                        Else
                            txtDispRezeptNow.BackColor = Color.White

                        End If
                        Exit Sub
                    End If

                    ' Otherwise any number below 1 is raised to 1, for example -5 becomes 1.
                    RezeptNowStr = "1"
                    txtDispRezeptNow.Text = RezeptNowStr

                    If RezeptDispNo > RezeptMax_All Then
                        txtDispRezeptNow.BackColor = Color.Pink
                    Else
                        txtDispRezeptNow.BackColor = Color.White

                    End If

                End If
            End If

            '参照モードでない場合
            If ReferenceFlag = False Then

                ' The receipt and detail being left are saved only on the first jump into
                ' reference mode. Later jumps keep pointing back to that original receipt.
                BackupRezeptNo = RezeptDispNo '参照元レセプトinfo
                BackupMeisaiNo = RezeptDispMeisaiNo '参照元レセプトinfo

                ReferenceFlag = True

                ' The OrangeRed panel marks reference mode; the return handlers set it back to
                ' BurlyWood.
                pnlReference.BackColor = Color.OrangeRed

                ' Both the toolbar buttons and the menu items for leaving reference mode are
                ' enabled together, and the return handlers disable them together.
                btnReturnReferenceSource.Enabled = True '参照元レセプトに戻る
                mnuInspectionReturnReferenceSource.Enabled = True '参照元レセプトに戻る
                btnNoReturnReferenceSource.Enabled = True '参照を終了
                mnuInspectionNoReturnReferenceSource.Enabled = True '参照を終了

            End If

            ' Typed jumps always enter reference mode, because the original receipt was saved just
            ' above.
            RezeptDispNo = CInt(RezeptNowStr)

            ' Passes 0 for the detail, as the other navigation handlers do. The return handler
            ' instead passes the saved detail number.
            GetMeisai(RezeptDispNo, 0)

        Else

            Beep()

        End If

    End Sub

    '================================================================================================================================
    '   前のレセプトへ
    '================================================================================================================================
    Private Sub DispRezeptBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInspectionBefore.Click, btnDispRezeptBack.Click, lblF1.Click

        ' Does nothing when no receipt file is loaded.
        If RezeptMax = 0 Then Exit Sub

        ' レセプト番号を指定したとき，filter設定中では，無意味．filter設定中は，レセプト順送りを優先し，ひとつ前の有効なレセプト番号を表示する．
        If FilterRunFlag = False Then 'filter中でない場合

            'レセプト番号がレセプト総数を上回っているとき．＝エラーの場合でも移動ができるように．
            If RezeptDispNo > CInt(txtDispRezeptMax.Text) Then
                ' When the current number lies beyond the shown maximum, stepping back lands on
                ' the maximum itself rather than one below the current number. Example: maximum
                ' 120 and current 150 gives 120.
                RezeptDispNo = CInt(txtDispRezeptMax.Text)
            Else

                If RezeptDispNo > 1 Then
                    RezeptDispNo = RezeptDispNo - 1
                Else
                    ' Already at receipt 1, so it beeps and stays.
                    Beep()
                    Exit Sub
                End If
            End If
        Else

            ' RezeptFilterDispNo is a 1-based position in the filtered list, and FilterRezeptNo is
            ' read 0-based. Example: position 3 steps to 2 and reads FilterRezeptNo(1).
            If RezeptFilterDispNo > 1 Then
                RezeptFilterDispNo = RezeptFilterDispNo - 1
            Else
                Beep()
                Exit Sub
            End If

            RezeptDispNo = FilterRezeptNo(RezeptFilterDispNo - 1)

        End If

        ' Pink marks a number above RezeptMax_All, the range that DispChengeRezept treats as
        ' composite receipts.
        txtDispRezeptNow.Text = CStr(RezeptDispNo)
        If RezeptDispNo > RezeptMax_All Then
            txtDispRezeptNow.BackColor = Color.Pink
        Else
            txtDispRezeptNow.BackColor = Color.White

        End If

        '診療情報の数が変わるので初期化
        cmbDispMeisai.Items.Clear()

        ' The detail list was emptied just above, so GetMeisai rebuilds it for the new receipt
        ' starting at detail 0.
        GetMeisai(RezeptDispNo, 0)

    End Sub
    '================================================================================================================================
    '   次のレセプトへ
    '================================================================================================================================
    Private Sub DispRezeptCheckNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDispRezeptCheckNext.Click

        If RezeptMax = 0 Then Exit Sub

    End Sub

    Private Sub DispRezeptNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDispRezeptNext.Click, lblF4.Click, mnuInspectionNext.Click

        ' Does nothing when no receipt file is loaded.
        If RezeptMax = 0 Then Exit Sub

        ' レセプト番号を指定したとき，filter設定中では，無意味．filter設定中は，レセプト順送りを優先し，ひとつ次の有効なレセプト番号を表示する．
        If FilterRunFlag = False Then 'filter中でない場合

            ' A number of 0 or below, which the Enter handler can leave when the shown maximum is
            ' "0", steps forward to 1 unless that maximum is still "0".
            If RezeptDispNo <= 0 Then 'レセプト番号が0以下のとき
                If txtDispRezeptMax.Text <> "0" Then
                    RezeptDispNo = 1
                Else
                    RezeptDispNo = 0
                    Beep()
                    Exit Sub
                End If

            Else 'レセプト番号が0より大きいとき

                '最大レセプト件数より小さい
                If RezeptDispNo < CInt(txtDispRezeptMax.Text) Then
                    ' Advances only while below the shown maximum. At the maximum it beeps and
                    ' stays.
                    RezeptDispNo = RezeptDispNo + 1
                Else
                    Beep()
                    Exit Sub
                End If

            End If

        Else

            '最大レセプト件数より小さい
            If RezeptFilterDispNo < RezeptMax_Filter Then
                ' The filtered position is bounded by RezeptMax_Filter, then converted to a
                ' receipt number through the 0-based FilterRezeptNo.
                RezeptFilterDispNo = RezeptFilterDispNo + 1
            Else
                Beep()
                Exit Sub
            End If

            RezeptDispNo = FilterRezeptNo(RezeptFilterDispNo - 1)

        End If

        txtDispRezeptNow.Text = CStr(RezeptDispNo)

        If RezeptDispNo > RezeptMax_All Then
            txtDispRezeptNow.BackColor = Color.Pink
        Else
            txtDispRezeptNow.BackColor = Color.White

        End If

        '診療情報の数が前のレセプトと異なるときがあるので初期化
        cmbDispMeisai.Items.Clear()

        ' The detail list was cleared above because the new receipt may have a different number of
        ' details.
        GetMeisai(RezeptDispNo, 0)

    End Sub

    '================================================================================================================================
    '   前の明細へ移動
    '================================================================================================================================
    Private Sub DispMeisai_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDispMeisai.SelectedIndexChanged

        ' The combo index is used directly as the detail number, and RezeptDisp redraws with it.
        ' Setting SelectedIndex in code also raises this event, so the Back and Next handlers
        ' redraw through here.
        RezeptDispMeisaiNo = cmbDispMeisai.SelectedIndex

        RezeptDisp()

    End Sub

    Private Sub DispMeisaiBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInspectionBeforeDetail.Click, btnDispMeisaiBack.Click, lblF2.Click

        ' The bound is checked on SelectedIndex, but RezeptDispMeisaiNo is decremented and written
        ' back. Assigning it to SelectedIndex raises SelectedIndexChanged, which re-reads the
        ' index and redraws.
        If cmbDispMeisai.SelectedIndex > 0 Then
            RezeptDispMeisaiNo = RezeptDispMeisaiNo - 1
            cmbDispMeisai.SelectedIndex = RezeptDispMeisaiNo

        Else
            Beep()
        End If

    End Sub
    '================================================================================================================================
    '   次の明細へ移動
    '================================================================================================================================
    Private Sub DispMeisaiNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInspectionNextDetail.Click, btnDispMeisaiNext.Click, lblF3.Click

        ' Moves only while the selection is before the last item, Items.Count - 1. At the last
        ' item it beeps.
        If cmbDispMeisai.SelectedIndex < cmbDispMeisai.Items.Count - 1 Then

            RezeptDispMeisaiNo = RezeptDispMeisaiNo + 1
            cmbDispMeisai.SelectedIndex = RezeptDispMeisaiNo

        Else
            Beep()
        End If

    End Sub

    '================================================================================================================================
    '   点数欄チェック
    '================================================================================================================================
    Private Sub TensuranTensu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdiTensuranTensu.CheckedChanged, rdiTensuranSyobyo.CheckedChanged
        ' Both radio buttons raise CheckedChanged on one click, so this runs twice. The layout
        ' depends only on rdiTensuranTensu.Checked, so the second run gives the same result.
        '表示メニュー（F7）のチェックもラジオボタンに合わせる
        mnuViewTensuranSyobyoDisplay.Checked = rdiTensuranSyobyo.Checked
        ' Rebuilds the panel layout from the radio state and the current receipt type.
        TensuranDispChange()
    End Sub

    '================================================================================================================================
    '   点数欄・症状詳記（パネル表示）
    '================================================================================================================================
    Private Sub TensuranDispChange()

        ' The layout depends on RezeptDispType and rdiTensuranTensu. Any value other than 1, 2 or
        ' 3 leaves every panel and the charge label unchanged.
        Select Case RezeptDispType
            Case 1 '外来の場合

                ' The charge label text depends on the receipt type. Types 2 and 3 share the
                ' spaced "負 担 金 額" wording.
                lblHutanLabel.Text = "一部負担金額"

                If rdiTensuranTensu.Checked = True Then

                    pnlTGairai.Visible = True
                    pnlTNyuin.Visible = False
                    pnlTSyobyo.Visible = False
                    pnlTDPCKiso.Visible = False
                    pnlJitsunissuu.Visible = False
                    pnlSyobyoran.Visible = True

                Else '症状詳記

                    ' Selecting the symptom view shows the symptom panel and the day-count panel
                    ' and hides the diagnosis column.
                    pnlTSyobyo.Visible = True
                    pnlTNyuin.Visible = False
                    pnlTGairai.Visible = False
                    pnlTDPCKiso.Visible = False
                    pnlJitsunissuu.Visible = True
                    pnlSyobyoran.Visible = False

                End If

            ' Type 2 uses the pnlTNyuin score panel in place of pnlTGairai. Its symptom view is
            ' laid out the same way as type 1.
            Case 2
                lblHutanLabel.Text = "負 担 金 額"

                If rdiTensuranTensu.Checked = True Then

                    pnlTNyuin.Visible = True
                    pnlTGairai.Visible = False
                    pnlTSyobyo.Visible = False
                    pnlTDPCKiso.Visible = False
                    pnlJitsunissuu.Visible = False
                    pnlSyobyoran.Visible = True

                Else '症状詳記

                    pnlTSyobyo.Visible = True
                    pnlTGairai.Visible = False
                    pnlTNyuin.Visible = False
                    pnlTDPCKiso.Visible = False
                    pnlJitsunissuu.Visible = True
                    pnlSyobyoran.Visible = False

                End If

            ' Type 3 shows pnlTDPCKiso for scores. When the symptom radio is chosen it shows
            ' pnlTNyuin, not pnlTSyobyo, and keeps the diagnosis column visible.
            Case 3
                lblHutanLabel.Text = "負 担 金 額"

                If rdiTensuranTensu.Checked = True Then

                    pnlTDPCKiso.Visible = True
                    pnlTNyuin.Visible = False
                    pnlTGairai.Visible = False
                    pnlTSyobyo.Visible = False
                    pnlJitsunissuu.Visible = False
                    pnlSyobyoran.Visible = True

                Else '症状詳記

                    pnlTNyuin.Visible = True
                    pnlTDPCKiso.Visible = False
                    pnlTGairai.Visible = False
                    pnlTSyobyo.Visible = False
                    pnlJitsunissuu.Visible = False
                    pnlSyobyoran.Visible = True

                End If

        End Select

    End Sub

    '================================================================================================================================
    '   DPCコード
    '================================================================================================================================
    Private Sub DPCCoding_Click(sender As Object, e As EventArgs) Handles btnDPCCoding.Click
        ' Redraws the current receipt and detail with RezeptDisp, without changing the number or
        ' detail.
        RezeptDisp()
    End Sub


    '================================================================================================================================
    '   参照解除
    '================================================================================================================================
    Private Sub ReturnReferenceSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInspectionReturnReferenceSource.Click, btnReturnReferenceSource.Click
        '参照モード解除
        RezeptDispNo = BackupRezeptNo
        ' Restores the receipt and detail saved when reference mode was entered.
        RezeptDispMeisaiNo = BackupMeisaiNo

        ReferenceFlag = False

        pnlReference.BackColor = Color.BurlyWood

        btnReturnReferenceSource.Enabled = False '参照元レセプトに戻る
        mnuInspectionReturnReferenceSource.Enabled = False '参照元レセプトに戻る
        btnNoReturnReferenceSource.Enabled = False '参照を終了
        mnuInspectionNoReturnReferenceSource.Enabled = False '参照を終了

        ' The number box and its colour are written before loading, in the same way as the
        ' navigation handlers.
        txtDispRezeptNow.Text = CStr(RezeptDispNo)
        If RezeptDispNo > RezeptMax_All Then
            txtDispRezeptNow.BackColor = Color.Pink
        Else
            txtDispRezeptNow.BackColor = Color.White

        End If

        ' Passes the saved detail number rather than 0, so the view comes back to the detail that
        ' was open before referencing.
        GetMeisai(RezeptDispNo, BackupMeisaiNo)

        ' Reassigned after GetMeisai, so RezeptDispMeisaiNo ends up as the saved detail whatever
        ' that call left in it.
        RezeptDispMeisaiNo = BackupMeisaiNo

    End Sub

    Private Sub NoReturnReferenceSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInspectionNoReturnReferenceSource.Click, btnNoReturnReferenceSource.Click
        '参照終了
        If MsgBox("参照前のレセプトに戻らず、参照を終了してもいいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "レセプト参照終了") = MsgBoxResult.No Then
            ' No, the default button, leaves reference mode fully active.
            Exit Sub
        End If

        ' The view stays on the receipt now shown. The saved backup values remain and are
        ' overwritten the next time reference mode is entered.
        ReferenceFlag = False

        pnlReference.BackColor = Color.BurlyWood

        btnReturnReferenceSource.Enabled = False '参照元レセプトに戻る
        mnuInspectionReturnReferenceSource.Enabled = False '参照元レセプトに戻る
        btnNoReturnReferenceSource.Enabled = False '参照を終了
        mnuInspectionNoReturnReferenceSource.Enabled = False '参照を終了

        ' Redraws the current receipt so the display matches the end of reference mode.
        RezeptDisp()

    End Sub

    '================================================================================================================================
    '   レセプト参照
    '================================================================================================================================
    Private Sub DispChengeRezept(ByVal DispNo As Integer)

        '-----------------
        Dim I As Integer
        Dim J As Integer
        Dim knjstr As System.Text.Encoding
        Dim RStart As Integer
        Dim REnd As Integer
        Dim OKFlagST As Boolean
        Dim OkFlagED As Boolean
        '-----------------

        Dim TmpIRRegist As Integer

        '-----------------------------
        If DispNo <= RezeptMax_All Then '通常レセプト

            '参照モードでない場合
            If ReferenceFlag = False Then

                ' Saving happens only when not yet referencing, so chained references still return
                ' to the first receipt.
                BackupRezeptNo = RezeptDispNo '参照元レセプトinfo
                BackupMeisaiNo = RezeptDispMeisaiNo '参照元レセプトinfo

                ReferenceFlag = True

                pnlReference.BackColor = Color.OrangeRed

                btnReturnReferenceSource.Enabled = True '参照元レセプトに戻る
                mnuInspectionReturnReferenceSource.Enabled = True '参照元レセプトに戻る
                btnNoReturnReferenceSource.Enabled = True '参照を終了
                mnuInspectionNoReturnReferenceSource.Enabled = True '参照を終了

            End If

            ' Numbers up to RezeptMax_All are regular receipts already in memory and need no file
            ' read.
            RezeptDispNo = DispNo

            txtDispRezeptNow.Text = CStr(RezeptDispNo)
            If RezeptDispNo > RezeptMax_All Then
                txtDispRezeptNow.BackColor = Color.Pink
            Else
                txtDispRezeptNow.BackColor = Color.White

            End If

            ' Loads the chosen regular receipt from detail 0.
            GetMeisai(RezeptDispNo, 0)

        Else '合成レセプト

            ' Above RezeptMax_All the receipt is read from its source file. Reference mode is
            ' entered here in the same way as above.
            If ReferenceFlag = False Then

                BackupRezeptNo = RezeptDispNo '参照元レセプトinfo
                BackupMeisaiNo = RezeptDispMeisaiNo '参照元レセプトinfo

                ReferenceFlag = True

                pnlReference.BackColor = Color.OrangeRed

                btnReturnReferenceSource.Enabled = True '参照元レセプトに戻る
                mnuInspectionReturnReferenceSource.Enabled = True '参照元レセプトに戻る
                btnNoReturnReferenceSource.Enabled = True '参照を終了
                mnuInspectionNoReturnReferenceSource.Enabled = True '参照を終了

            End If

            J = DispNo

            ' RInfo(RezeptMax_All) serves as a scratch slot. It is saved in RInfoBak, overwritten
            ' with the target's info RInfo(J - 1) (info is 0-based, receipt numbers 1-based), and
            ' restored on both the failure and the success path.
            RInfoBak = RInfo(RezeptMax_All)

            RInfo(RezeptMax_All) = RInfo(J - 1)

            ' Code page 0 selects the system default encoding, which is used for both the uke file
            ' and the contents file.
            knjstr = System.Text.Encoding.GetEncoding(0)
            OKFlagST = False
            OkFlagED = False

            Me.Cursor = Cursors.WaitCursor

            ' Resizing to RezeptDataMaxRec keeps the regular records and drops anything beyond
            ' that index, such as lines appended by an earlier composite load, before the new
            ' lines are appended.
            ReDim Preserve RezeptData(RezeptDataMaxRec)
            ReDim Preserve RezeptContents(RezeptDataMaxRec)

            ' レセプト読込************************************
            Dim tmpArray As String()

            '一致したら読込 一致が終わったら終了

            tmpArray = System.IO.File.ReadAllLines(RezeptUkePath(RInfo(J - 1).RIRezeptFileNo), knjstr)

            ' Scans line by line until the end of the file or until the matching block has ended,
            ' so lines after the block are never examined.
            I = 0
            Do While I <= UBound(tmpArray) And OkFlagED = False

                ' Only RE, IR and GO lines are examined, by their first two characters. Other
                ' lines inside a matched block are still included, because the block is taken as a
                ' range of line indices.
                If Mid(tmpArray(I), 1, 2) = "RE" Then

                    Dim tmpstr() As String
                    tmpstr = Split(tmpArray(I), ",")

                    ' Field 13 of the RE line is compared with the patient record number. A
                    ' different patient after a match ends the block.
                    If Trim(tmpstr(13)) = RInfo(RezeptMax_All).RSKarteNoTrue Then

                        ' A match needs RE fields 1 and 2, field 3 converted by SEItoWA, and the
                        ' date from the most recent IR line to equal the corresponding values in
                        ' the scratch info slot.
                        If Trim(tmpstr(1)) = RInfo(RezeptMax_All).RINyuinDate _
                            And Trim(tmpstr(2)) = RInfo(RezeptMax_All).RSSyubetu _
                            And CInt(SEItoWA(tmpstr(3))) = RInfo(RezeptMax_All).RISinryoDate _
                            And TmpIRRegist = RInfo(RezeptMax_All).RISeikyuDate Then

                            ' RStart is recorded only on the first matching RE. Later matching RE
                            ' lines, such as several treatment months, extend the same block.
                            If OKFlagST = False Then
                                RStart = I
                            End If

                            OKFlagST = True

                            'No1:住民票内に複数の診療年月がある。対策ずみ。

                        Else

                            ' The first non-matching RE after a match closes the block.
                            If OKFlagST = True Then
                                '読込済みの範囲が終わったので終了
                                OkFlagED = True
                            End If

                            '飛ばす

                        End If

                    Else

                        If OKFlagST = True Then
                            OkFlagED = True
                        End If

                        '飛ばす

                    End If

                    If OkFlagED = True Then
                        REnd = I - 1
                    End If


                ElseIf Mid(tmpArray(I), 1, 2) = "IR" Then

                    Dim tmpIR() As String
                    tmpIR = Split(tmpArray(I), ",")

                    ' The date in IR field 7 is converted by SEItoWA and kept for the RE lines
                    ' that follow it.
                    TmpIRRegist = CInt(SEItoWA(tmpIR(7)))

                ElseIf Mid(tmpArray(I), 1, 2) = "GO" And OKFlagST = True Then

                    ' A GO line after a match also closes the block, on the line before it. If the
                    ' file ends while still matching, OkFlagED stays False and the load is
                    ' reported as failed.
                    OkFlagED = True
                    REnd = I - 1

                End If

                I = I + 1
            Loop

            Me.Cursor = Cursors.Default

            ' Success needs both a start and an end. Otherwise the scratch info slot is put back
            ' and the display stays where it was.
            If OKFlagST = False Or OkFlagED = False Then
                MsgBox("参照用のレセプト読み込みに失敗しました。", MsgBoxStyle.OkOnly, "参照用レセプト読み込み")
                ' A second message shows the two flags, which tells apart "no match found" from
                ' "block never closed".
                MsgBox("OKFlagST : " & OKFlagST & vbCrLf & _
                       "OKFlagED : " & OkFlagED, MsgBoxStyle.OkOnly, "参照用レセプト読み込み")
                RInfo(RezeptMax_All) = RInfoBak

            Else


                ' Appends the block one line at a time, growing the array by one each time.
                For I = RStart To REnd

                    ReDim Preserve RezeptData(UBound(RezeptData) + 1)

                    RezeptData(UBound(RezeptData)) = tmpArray(I)

                Next
                tmpArray = Nothing

                ' The contents file is indexed with the same RStart..REnd, so it is read as
                ' parallel to the uke file line by line.
                Dim tmpContent As String() = System.IO.File.ReadAllLines(RezeptConPath(RInfo(J - 1).RIRezeptFileNo), knjstr)

                For I = RStart To REnd

                    ReDim Preserve RezeptContents(UBound(RezeptContents) + 1)

                    RezeptContents(UBound(RezeptContents)) = tmpContent(I)

                Next

                tmpContent = Nothing

                ' レセプト読込************************************

                RezeptDispNo = J

                ' The number box shows J, which is above RezeptMax_All, so the colour test below
                ' marks it pink.
                txtDispRezeptNow.Text = CStr(J)
                If RezeptDispNo > RezeptMax_All Then
                    txtDispRezeptNow.BackColor = Color.Pink
                Else
                    txtDispRezeptNow.BackColor = Color.White

                End If

                RezeptDispMeisaiNo = 0

                ' GetMeisai builds the view from the lines just appended. The first detail is then
                ' selected, which also redraws through the combo event.
                GetMeisai(RezeptDispNo, 0)

                If cmbDispMeisai.Items.Count >= 1 Then
                    cmbDispMeisai.SelectedIndex = 0
                End If

                ' The scratch info slot is restored only after display, because GetMeisai runs
                ' while the slot still holds the target's info.
                RInfo(RezeptMax_All) = RInfoBak
            End If
            '-----------------------------

        End If

    End Sub

    '================================================================================================================================
    '   参照リストの選択
    '================================================================================================================================
    Private Sub RezeptReferenceChange()

        ' Column 11 of the reference list holds the receipt number. Selecting the receipt already
        ' shown does nothing.
        If lsvRezeptReference.SelectedItems.Count = 0 Then Exit Sub
        If txtDispRezeptNow.Text = lsvRezeptReference.SelectedItems(0).SubItems(11).Text Then Exit Sub

        ' Both regular and composite numbers go through DispChengeRezept, which decides by
        ' comparing with RezeptMax_All.
        DispChengeRezept(CInt(lsvRezeptReference.SelectedItems(0).SubItems(11).Text))

    End Sub

    '================================================================================================================================
    '   参照リストのイベント追加
    '================================================================================================================================
    Private Sub RezeptReference_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvRezeptReference.SelectedIndexChanged, lsvRezeptReference.Click

        ' Handles both selection changes and clicks. The empty-selection case is checked here and
        ' again in the method called.
        If lsvRezeptReference.SelectedItems.Count = 0 Then Exit Sub
        RezeptReferenceChange()

    End Sub

#Region "画面（浮きウィンドウ）"
    '画面（浮きウィンドウ）
    Private Sub Syoki_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewSyokiDisplay.Click, btnSyoki.Click, lblF10.Click

        '初期化されていなければ，インスタンス作成して，初期化フラグをたてて，フォームを表示する．
        If Win_SyokiFlag = False Then

            ' The flag stops a second window being created. Later clicks only set the check state
            ' below.
            Dim WinForm As Form_Win_Syoki
            WinForm = New Form_Win_Syoki()

            ' The close handler unchecks the button and the menu item so they follow the window.
            AddHandler WinForm.FormClosed, AddressOf Me.Form_Win_Syoki_FormClosed
            WinForm.Show()

            Win_SyokiFlag = True

        End If

        ' The check marks are set on every click, including when the window is already open.
        btnSyoki.Checked = True
        mnuViewSyokiDisplay.Checked = True

    End Sub

    Private Sub Form_Win_Syoki_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)

        Dim frm As Form_Win_Syoki = DirectCast(sender, Form_Win_Syoki)
        ' Unchecks both controls when the window closes.
        btnSyoki.Checked = False
        mnuViewSyokiDisplay.Checked = False

    End Sub

    '----------

    Private Sub Nikkei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewNikkeiDislay.Click, btnNikkei.Click, lblF11.Click

        '初期化されていなければ，インスタンス作成して，初期化フラグをたてて，フォームを表示する．
        If Win_NikkeiFlag = False Then

            ' The first click creates the window. Later clicks toggle Win_NikkeiCDFlag between 0
            ' and 1, and any other value is left unchanged.
            Dim WinForm As Form_Win_Nikkei
            WinForm = New Form_Win_Nikkei()

            AddHandler WinForm.FormClosed, AddressOf Me.Form_Win_Nikkei_FormClosed
            WinForm.Show()

            Win_NikkeiFlag = True

            '既に初期化がなされていれば，フラグチェックにより，表の状態と，チェックボタンを変更する．
        Else

            If Win_NikkeiCDFlag = 0 Then '日計表
                Win_NikkeiCDFlag = 1 'ＣＤ表
            ElseIf Win_NikkeiCDFlag = 1 Then 'ＣＤ表
                Win_NikkeiCDFlag = 0 '日計表
            End If

        End If

        ' The button caption follows the flag, 0 for 日計表 and anything else for ＣＤ表.
        If Win_NikkeiCDFlag = 0 Then
            btnNikkei.Text = "日計表"
        Else
            btnNikkei.Text = "ＣＤ表"
        End If

        ' Stays checked after every click, since the window remains open while the table kind
        ' toggles.
        btnNikkei.Checked = True
        mnuViewNikkeiDislay.Checked = True

    End Sub

    Private Sub Form_Win_Nikkei_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)

        Dim frm As Form_Win_Nikkei = DirectCast(sender, Form_Win_Nikkei)
        ' Unchecks both controls when the window closes.
        btnNikkei.Checked = False
        mnuViewNikkeiDislay.Checked = False

    End Sub

    '----------
    Private Sub Jyuran_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewJyuranDisplay.Click, btnJyuran.Click, lblF12.Click

        '初期化されていなければ，インスタンス作成して，初期化フラグをたてて，フォームを表示する．
        If Win_JyuranFlag = False Then

            ' Same single-instance pattern as the other floating windows: create it once, hook its
            ' close event, show it and set the flag.
            Dim WinForm As Form_Win_Jyuran
            WinForm = New Form_Win_Jyuran()

            AddHandler WinForm.FormClosed, AddressOf Me.Form_Win_Jyuran_FormClosed
            WinForm.Show()

            Win_JyuranFlag = True

        End If

        ' Checked on every click, whether or not the window was just created.
        btnJyuran.Checked = True
        mnuViewJyuranDisplay.Checked = True

    End Sub
    Private Sub Form_Win_Jyuran_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)

        Dim frm As Form_Win_Jyuran = DirectCast(sender, Form_Win_Jyuran)
        ' Unchecks both controls when the window closes.
        btnJyuran.Checked = False
        mnuViewJyuranDisplay.Checked = False

    End Sub

    '----------
    Private Sub SateiInfo_Click(sender As Object, e As EventArgs) Handles mnuViewSateiInfoDisplay.Click, btnSateiInfo.Click

        ' Single-instance check guarded by Win_SateiFlag.
        If Win_SateiFlag = False Then

            Dim WinForm As Form_Win_Satei
            WinForm = New Form_Win_Satei()

            AddHandler WinForm.FormClosed, AddressOf Me.Form_Win_Satei_FormClosed
            WinForm.Show()

            Win_SateiFlag = True

        End If

        ' Checked on every click, whether or not the window was just created.
        btnSateiInfo.Checked = True
        mnuViewSateiInfoDisplay.Checked = True

    End Sub
    Private Sub Form_Win_Satei_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)

        Dim frm As Form_Win_Satei = DirectCast(sender, Form_Win_Satei)
        ' Unchecks both controls when the window closes.
        btnSateiInfo.Checked = False
        mnuViewSateiInfoDisplay.Checked = False

    End Sub

    '----------
    Private Sub CSData_Click(sender As Object, e As EventArgs) Handles btnCSData.Click

        ' Single-instance check guarded by Win_CSDataFlag. This window has no check state to
        ' update.
        If Win_CSDataFlag = False Then

            Dim WinForm As Form_Win_CheckSystemData
            WinForm = New Form_Win_CheckSystemData()

            ' Hooks the close event to the handler that shares the form's name.
            AddHandler WinForm.FormClosed, AddressOf Me.Form_Win_CheckSystemData
            ' 表示項目が未設定なら Load 中に閉じ、Closing でフラグを戻すので、表示の前に立てる
            Win_CSDataFlag = True
            WinForm.Show()

        End If

    End Sub
    Private Sub Form_Win_CheckSystemData(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        Dim frm As Form_Win_CheckSystemData = DirectCast(sender, Form_Win_CheckSystemData)
    End Sub
#End Region

End Class
