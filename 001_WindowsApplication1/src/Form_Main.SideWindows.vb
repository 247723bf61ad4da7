' Runs the side-panel actions of the main receipt screen: a tooltip for the selected diagnosis
' row, a chart-number search started by Enter, a display toggle, and the helper windows. The
' search passes its input to Form_FindRezept through SrcKarteNo and SrcMode, then reads
' SrcRezeptNo back to move the display. Before the first jump it saves the current position so the
' reference-return controls can restore it. Each of the three view menus opens its window only
' while its flag is False and then sets the flag, and that window's FormClosed handler clears the
' menu check.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic


Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    Private Sub TSyobyo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvTSyobyo.SelectedIndexChanged
        ' With nothing selected the tooltip is set to an empty string, which hides it. A multi-row
        ' selection falls through both branches and leaves the previous tooltip in place.
        If lsvTSyobyo.SelectedItems.Count = 0 Then
            ToolTip_Main.SetToolTip(lsvTSyobyo, "")
        ElseIf lsvTSyobyo.SelectedItems.Count = 1 Then
            ' The labels read disease name, start date, outcome and receipt computer code. They
            ' take sub-items 1, 2 and 3 in order and put sub-item 0 last, so the tooltip order
            ' differs from the column order.
            ToolTip_Main.SetToolTip(lsvTSyobyo, "傷　病　名：" & lsvTSyobyo.SelectedItems.Item(0).SubItems(1).Text & vbCrLf & "診療開始日：" & lsvTSyobyo.SelectedItems.Item(0).SubItems(2).Text & vbCrLf & "　転　帰　：" & lsvTSyobyo.SelectedItems.Item(0).SubItems(3).Text & vbCrLf & "レセプト電算コード：" & lsvTSyobyo.SelectedItems.Item(0).SubItems(0).Text)
        End If
    End Sub

    Private Sub KarteNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtKarteNo.KeyPress
        Dim KarteNo As String

        'Enter（改行）が入力された時だけ処理をする
        If e.KeyChar = ChrW(Keys.Enter) Then

            ' A RezeptMax of 0 means no receipt file is loaded, so there is nothing to search.
            If RezeptMax = 0 Then
                MsgBox("レセプトファイルが開かれていません", MsgBoxStyle.Critical, "カルテ番号検索")
                Exit Sub
            End If

            If Trim(txtKarteNo.Text) = "" Then
                MsgBox("カルテ番号が入力されていません", MsgBoxStyle.Critical, "カルテ番号検索")
                Exit Sub
            End If

            KarteNo = Trim(StrConv(txtKarteNo.Text, VbStrConv.Narrow))

            If KarteNo = "" Or KarteNo = "0" Then
                Exit Sub
            End If

            ' With Option Strict Off, a numeric string goes to Double and back to String, which
            ' drops leading zeros. For example "00123" becomes 123 and is stored as "123", so a
            ' zero-padded entry still matches.
            If IsNumeric(KarteNo) Then
                KarteNo = CDbl(KarteNo)
            End If

            SrcKarteNo = KarteNo
            SrcMode = 1

            'カルテ番号検索フォームを開く
            Dim f As New Form_FindRezept()
            f.ShowDialog()
            f.Dispose()

            ' The display moves only when the dialog returned a nonzero receipt number that
            ' differs from the one on screen. A hit on the current receipt only records history.
            If SrcRezeptNo <> 0 And SrcRezeptNo <> CInt(txtDispRezeptNow.Text) Then
                'レセを移動
                If ReferenceFlag = False Then
                    '参照を開始する前の情報を記録
                    BackupRezeptNo = RezeptDispNo
                    BackupMeisaiNo = RezeptDispMeisaiNo
                    ReferenceFlag = True

                    pnlReference.BackColor = Color.OrangeRed
                    btnReturnReferenceSource.Enabled = True
                    mnuInspectionReturnReferenceSource.Enabled = True
                    btnNoReturnReferenceSource.Enabled = True
                    mnuInspectionNoReturnReferenceSource.Enabled = True

                End If

                RezeptDispNo = SrcRezeptNo
                txtDispRezeptNow.Text = RezeptDispNo

                ' Numbers above RezeptMax_All get a pink background. All others are reset to white
                ' so an earlier pink does not carry over.
                If RezeptDispNo > RezeptMax_All Then
                    txtDispRezeptNow.BackColor = Color.Pink
                Else
                    txtDispRezeptNow.BackColor = Color.White
                End If

                GetMeisai(RezeptDispNo, 0)

                ' The history call gets one less than the displayed number, so receipt 5 is
                ' recorded as 4.
                SearchHistoryRegist(RezeptDispNo - 1)
            Else
                If SrcRezeptNo = CInt(txtDispRezeptNow.Text) Then
                    SearchHistoryRegist(RezeptDispNo - 1)
                End If
            End If

            txtKarteNo.Focus()
        End If
    End Sub

    Private Sub ViewTRanSanteiDisp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuViewTRanSanteiDisp.Click, lblF6.Click
        ' TekiyoSanteiDays follows the menu check, 1 when checked and 0 when not. RezeptDisp then
        ' redraws with the new value. The F6 label shares this handler.
        If mnuViewTRanSanteiDisp.Checked Then
            mnuViewTRanSanteiDisp.Checked = False
            TekiyoSanteiDays = 0
        Else
            mnuViewTRanSanteiDisp.Checked = True
            TekiyoSanteiDays = 1
        End If

        RezeptDisp()
    End Sub

    Private Sub ViewSikakuKakuninDislay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewSikakuKakuninDislay.Click
        Dim f As Form_Win_SikakuKakunin

        ' Once the flag is set, later clicks only re-check the menu and open no second window.
        If Win_SikakuFlag = False Then
            f = New Form_Win_SikakuKakunin
            AddHandler f.FormClosed, AddressOf Form_Win_SikakuKakunin_FormClosed
            f.Show()

            Win_SikakuFlag = True
        End If

        mnuViewSikakuKakuninDislay.Checked = True

    End Sub

    Private Sub Form_Win_SikakuKakunin_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        Dim f As Form_Win_SikakuKakunin = CType(sender, Form_Win_SikakuKakunin)

        ' Unchecking here keeps the menu in step with a window the user closed directly.
        mnuViewSikakuKakuninDislay.Checked = False
    End Sub

    Private Sub ViewJyusinbiDislay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewJyusinbiDislay.Click
        Dim f As Form_Win_Jyusinbi

        If Win_JyusinbiFlag = False Then
            f = New Form_Win_Jyusinbi
            AddHandler f.FormClosed, AddressOf Form_Win_Jyusinbi_FormClosed
            f.Show()

            Win_JyusinbiFlag = True
        End If

        mnuViewJyusinbiDislay.Checked = True

    End Sub

    Private Sub Form_Win_Jyusinbi_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        Dim f As Form_Win_Jyusinbi = CType(sender, Form_Win_Jyusinbi)

        mnuViewJyusinbiDislay.Checked = False
    End Sub

    Private Sub ViewHutangakuDislay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewHutangakuDislay.Click
        Dim f As Form_Win_Hutangaku

        If Win_HutangakuFlag = False Then
            f = New Form_Win_Hutangaku
            AddHandler f.FormClosed, AddressOf Form_Win_Hutangaku_FormClosed
            f.Show()

            Win_HutangakuFlag = True
        End If

        mnuViewHutangakuDislay.Checked = True

    End Sub

    Private Sub Form_Win_Hutangaku_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        Dim f As Form_Win_Hutangaku = CType(sender, Form_Win_Hutangaku)

        mnuViewHutangakuDislay.Checked = False
    End Sub

    Private Sub SateiHenreiSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSateiHenreiSetup.Click, mnuSettingSateiHenrei.Click
        Dim f As Form_SateiHenrei
        ' The dialog needs loaded receipts. After it closes, RezeptDisp redraws so any changed
        ' settings show at once.
        If RezeptMax = 0 Then
            MsgBox("レセプトファイルが読み込まれていません。", MsgBoxStyle.OkOnly, "査定・返戻対策設定")
        Else
            f = New Form_SateiHenrei
            f.ShowDialog()
            f.Dispose()     '閉じたダイアログは破棄する（残すと終了時に Mono のファイナライザーが落ちる）
            RezeptDisp()
        End If
    End Sub

    Private Sub SateiHenreiInfomation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSateiHenreiInfomation.Click
        Dim f As Form_Win_SateiView
        ' No flag guards this one, so each click opens another non-modal window.
        f = New Form_Win_SateiView
        f.Show()
    End Sub

    Private Sub SateiHenreiListup(ByVal SHInfo As String, ByVal Syubetu As String, ByVal PCode As String, ByVal SHContents As String, ByVal SHItem As String, ByVal SHDay As String)
        Dim li As ListViewItem

        ' SHInfo fills the first column. The item is added to the list before its sub-items, and
        ' the sub-items follow in the order of the parameters.
        li = New ListViewItem(SHInfo)

        With lsvSateiHenreiList
            .Items.Add(li)
            li.SubItems.Add(Syubetu)
            li.SubItems.Add(PCode)
            li.SubItems.Add(SHContents)
            li.SubItems.Add(SHItem)
            li.SubItems.Add(SHDay)
        End With

    End Sub
End Class
