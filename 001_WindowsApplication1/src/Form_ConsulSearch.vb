' Edits the shared search settings in a dialog. On load it copies the shared values into the
' controls: the search target, the eight type flags, the search style, the direct string, the
' saved string list and its selected entries. Only the run button copies them back. Two panels
' share one spot on the form, one for typing a string directly and one for picking from an
' editable list, and the radio handler shows one of them and resizes the form. List entries travel
' through the shared arrays as "text,remark" strings, and typed text is trimmed, widened and has
' full-width space runs collapsed before it is compared or stored.
Option Strict Off
Option Explicit On
Public Class Form_ConsulSearch

    ''' <summary>
    ''' The two colours mark which style label is active: the label of the shown panel gets
    ''' StyleSelectColor and the other gets StyleDefaultColor, in both Load and the radio handler.
    ''' </summary>
    Dim StyleDefaultColor As System.Drawing.Color = System.Drawing.Color.Silver       'ラベルの標準背景色
    Dim StyleSelectColor As System.Drawing.Color = System.Drawing.Color.BurlyWood       'ラベルの選択中背景色

    '-----------------------------------------------------------------------------------------------
    '　機能      : フォームロード時初期処理
    '　返り値    : なし
    '　機能説明  : フォーム表示時の初期表示
    '-----------------------------------------------------------------------------------------------
    Private Sub Form_ConsulSearch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'パネルの位置を起点に戻す
        Me.pnlDirect.Top = 183
        Me.pnlSelect.Top = 183

        '-----　検索対象のセット　-----
        If SearchMode = 0 Then
            Me.rdiDispRezept.Checked = True
        ElseIf SearchMode = 1 Then
            Me.rdiNowSeikyu.Checked = True
        Else
            Me.rdiAllSeikyu.Checked = True
        End If

        '-----　検索対象種別のセット　-----
        If SearchSI Then
            Me.chkSearchSI.Checked = True
        Else
            Me.chkSearchSI.Checked = False
        End If
        If SearchIY Then
            Me.chkSearchIY.Checked = True
        Else
            Me.chkSearchIY.Checked = False
        End If
        If SearchTO Then
            Me.chkSearchTO.Checked = True
        Else
            Me.chkSearchTO.Checked = False
        End If
        If SearchCO Then
            Me.chkSearchCO.Checked = True
        Else
            Me.chkSearchCO.Checked = False
        End If
        If SearchSY Then
            Me.chkSearchSY.Checked = True
        Else
            Me.chkSearchSY.Checked = False
        End If
        If SearchBU Then
            Me.chkSearchBU.Checked = True
        Else
            Me.chkSearchBU.Checked = False
        End If
        If SearchSB Then
            Me.chkSearchSB.Checked = True
        Else
            Me.chkSearchSB.Checked = False
        End If
        If SearchCD Then
            Me.chkSearchCD.Checked = True
        Else
            Me.chkSearchCD.Checked = False
        End If

        ' Setting the radio fires rdiDirectSelectSearch_CheckedChanged only when its state
        ' actually changes, so the panel layout is also set explicitly here for the case where the
        ' radio was already checked.
        If SearchStyle = 0 Then                 '直接指定の場合、直接指定画面をセット
            Me.rdiDirectSearch.Checked = True
            Me.pnlDirect.Visible = True
            Me.pnlDirect.Enabled = True
            Me.pnlSelect.Visible = False
            Me.pnlSelect.Enabled = False
            Me.Height = 288
            Me.lblDirectSearch.BackColor = StyleSelectColor
            Me.lblSelectSearch.BackColor = StyleDefaultColor
            Me.txtSearchStr.Focus()
        Else                                    'リストから選択の場合、リスト選択画面をセット
            Me.rdiSelectSearch.Checked = True
            Me.pnlDirect.Visible = False
            Me.pnlDirect.Enabled = False
            Me.pnlSelect.Visible = True
            Me.pnlSelect.Enabled = True
            Me.Height = 580
            Me.lblDirectSearch.BackColor = StyleDefaultColor
            Me.lblSelectSearch.BackColor = StyleSelectColor
            Me.lsvList.Focus()
        End If

        'リストの表示
        Me.txtSearchStr.Text = SearchDirectStr    '「文字列直接指定」を設定
        Me.lsvList.Items.Clear()                        'リストの初期化

        '全内容をセット
        Dim strWork As String, strEach() As String
        ' Each saved entry is "text,remark". For example "ABC,note" gives item ABC with remark
        ' note, and "ABC" gives remark "". Only the part after the first comma is used, and empty
        ' entries are skipped, which covers the single "" entry written when the list was empty.
        For Each strWork In SearchSelectList
            strEach = Split(strWork, ",")
            If strWork <> "" Then
                Dim ItemX As New ListViewItem(strEach(0))
                With Me.lsvList
                    .Items.Add(ItemX)
                    ' With Option Strict Off the upper bound converts to Boolean: 0 (no comma) is
                    ' False and any higher bound is True, so only the no-comma case takes the
                    ' empty-remark branch.
                    If UBound(strEach) Then
                        ItemX.SubItems.Add(strEach(1))
                    Else
                        ItemX.SubItems.Add("") '備考がない場合、空白相当とする
                    End If
                End With
            End If
        Next strWork

        '選択項目を選択表示
        If Me.lsvList.Items.Count >= 1 Then
            Dim I As Integer
            For Each strWork In SearchSelectStr
                strEach = Split(strWork, ",")
                For I = 0 To Me.lsvList.Items.Count - 1
                    ' Every item is checked against every saved selection, and clearing Focused
                    ' after selecting keeps the focus rectangle from following each match.
                    If strEach(0) = Me.lsvList.Items.Item(I).SubItems(0).Text Then
                        Me.lsvList.Items.Item(I).Selected = True
                        Me.lsvList.Items.Item(I).Focused = False
                    End If
                Next
            Next strWork
        End If

        Me.ActiveControl = Me.txtSearchStr

    End Sub

    '-----------------------------------------------------------------------------------------------
    '　機能      : 全て選択ボタン押下
    '　返り値    : なし
    '　機能説明  : チェックボックスをすべてON
    '-----------------------------------------------------------------------------------------------
    Private Sub btnAllSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAllSelect.Click

        Me.chkSearchSI.Checked = True
        Me.chkSearchIY.Checked = True
        Me.chkSearchTO.Checked = True
        Me.chkSearchCO.Checked = True
        Me.chkSearchSY.Checked = True
        Me.chkSearchBU.Checked = True
        Me.chkSearchSB.Checked = True
        Me.chkSearchCD.Checked = True

    End Sub

    '-----------------------------------------------------------------------------------------------
    '　機能      : 全て解除ボタン押下
    '　返り値    : なし
    '　機能説明  : チェックボックスをすべてOFF
    '-----------------------------------------------------------------------------------------------
    Private Sub btnAllRelease_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAllRelease.Click

        Me.chkSearchSI.Checked = False
        Me.chkSearchIY.Checked = False
        Me.chkSearchTO.Checked = False
        Me.chkSearchCO.Checked = False
        Me.chkSearchSY.Checked = False
        Me.chkSearchBU.Checked = False
        Me.chkSearchSB.Checked = False
        Me.chkSearchCD.Checked = False

    End Sub

    '-----------------------------------------------------------------------------------------------
    '　機能      : キャンセルボタン押下
    '　返り値    : なし
    '　機能説明  : フォームを閉じて終了
    '-----------------------------------------------------------------------------------------------
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' Only the flag changes on cancel; the search settings and both shared arrays keep the
        ' values they had when the form opened.
        SearchStrFlag = False                   '検索キャンセルにより診療等文字列検索はOFF
        Me.Close()

    End Sub

    '-----------------------------------------------------------------------------------------------
    '　機能      : 検索実行ボタン押下
    '　返り値    : なし
    '　機能説明  : 文字列を取り込んで終了
    '-----------------------------------------------------------------------------------------------
    Private Sub btnSearchRun_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchRun.Click

        '-----　入力チェック　-----
        If rdiDirectSearch.Checked Then
            ' The direct style needs non-blank text; the list style needs a non-empty list with at
            ' least one selected item. Any failure returns before a shared value is changed.
            If Trim(Me.txtSearchStr.Text) = "" Then
                MsgBox("文字列を正しく指定してください。" & vbCrLf & "（空白文字のみでは指定できません。）", MsgBoxStyle.OkOnly, "検索実行")
                Exit Sub
            End If
        Else
            If Me.lsvList.Items.Count = 0 Then
                MsgBox("文字列リストに項目がありません。", MsgBoxStyle.OkOnly, "検索実行")
                Exit Sub
            End If
            If Me.lsvList.SelectedItems.Count = 0 Then
                MsgBox("文字列リストに選択された項目がありません。", MsgBoxStyle.OkOnly, "検索実行")
                Exit Sub
            End If
        End If

        '-----　検索実行　-----
        Me.Cursor = Cursors.WaitCursor

        SearchDirectStr = Trim(Me.txtSearchStr.Text)                    '検索文字列を全角で設定
        SearchDirectStr = StrConv(SearchDirectStr, VbStrConv.Wide, 0)
        ' Replace works on pairs that do not overlap, so one pass can leave a pair behind. Three
        ' full-width spaces become two and then one, and the loop repeats until no pair is left.
        Do While InStr(SearchDirectStr, ChrW(&H3000) & ChrW(&H3000)) >= 1     '全角スペースが複数の場合、まとめる
            SearchDirectStr = Replace(SearchDirectStr, ChrW(&H3000) & ChrW(&H3000), ChrW(&H3000))
        Loop

        ' The three target radios map back to SearchMode 0, 1 and 2, mirroring the mapping used in
        ' Load.
        If Me.rdiDispRezept.Checked Then
            SearchMode = 0
        ElseIf Me.rdiNowSeikyu.Checked Then
            SearchMode = 1
        Else
            SearchMode = 2
        End If

        ' The flag is set even though the list arrays and type flags below are still being
        ' rebuilt; everything is assigned before the form closes.
        SearchStrFlag = True '診療種別検索のフラグをON

        ' SearchStyle is 0 for direct entry and 1 for list selection, matching the test in Load.
        If rdiDirectSearch.Checked Then         '検索スタイルの設定
            SearchStyle = 0
        Else
            SearchStyle = 1
        End If

        Dim I As Integer, J As Integer = 0
        ' Both arrays start at one element so they are never empty. An empty list stores a single
        ' "" that Load skips. When no item is selected, SearchSelectStr keeps one element that is
        ' never assigned.
        ReDim SearchSelectStr(0)
        ReDim SearchSelectList(0)
        If Me.lsvList.Items.Count = 0 Then      'リスト全項目と選択項目の設定
            SearchSelectStr(0) = ""
            SearchSelectList(0) = ""
        Else
            ' The arrays grow only for two or more items, because the ReDim to (0) above already
            ' holds exactly one.
            If Me.lsvList.Items.Count >= 2 Then
                ReDim SearchSelectList(Me.lsvList.Items.Count - 1)
            End If
            If Me.lsvList.SelectedItems.Count >= 2 Then
                ReDim SearchSelectStr(Me.lsvList.SelectedItems.Count - 1)
            End If

            ' Entries are rebuilt in the same "text,remark" form that Load splits. Add and update
            ' widen text, and StrConv Wide turns a half-width comma into a full-width one, so text
            ' entered there never splits into extra fields.
            For I = 0 To Me.lsvList.Items.Count - 1
                SearchSelectList(I) = Me.lsvList.Items.Item(I).SubItems(0).Text _
                                    & "," & Me.lsvList.Items.Item(I).SubItems(1).Text
            Next
            For I = 0 To Me.lsvList.SelectedItems.Count - 1
                SearchSelectStr(I) = Me.lsvList.SelectedItems.Item(I).SubItems(0).Text _
                                   & "," & Me.lsvList.SelectedItems.Item(I).SubItems(1).Text
            Next
        End If

        ' Each check box is copied back to its shared flag; together with the loop in Load these
        ' are the only places the flags and boxes are synchronised.
        If Me.chkSearchSI.Checked Then          '検索種別の設定
            SearchSI = True
        Else
            SearchSI = False
        End If
        If Me.chkSearchIY.Checked Then
            SearchIY = True
        Else
            SearchIY = False
        End If
        If Me.chkSearchTO.Checked Then
            SearchTO = True
        Else
            SearchTO = False
        End If
        If Me.chkSearchCO.Checked Then
            SearchCO = True
        Else
            SearchCO = False
        End If
        If Me.chkSearchSY.Checked Then
            SearchSY = True
        Else
            SearchSY = False
        End If
        If Me.chkSearchBU.Checked Then
            SearchBU = True
        Else
            SearchBU = False
        End If
        If Me.chkSearchSB.Checked Then
            SearchSB = True
        Else
            SearchSB = False
        End If
        If Me.chkSearchCD.Checked Then
            SearchCD = True
        Else
            SearchCD = False
        End If

        ' The writer is called only after every shared search value above has been assigned, and
        ' the cursor is restored afterwards.
        SetupUserIni_Write()                        '必要な情報をUser.iniへ書き込む

        Me.Cursor = Cursors.Default
        Me.Close()

    End Sub

    '-----------------------------------------------------------------------------------------------
    '　機能      : 検索文字列入力ボックスでのキーリスナ
    '　返り値    : なし
    '　機能説明  : 文字列を取り込んで終了／キャンセルして終了
    '-----------------------------------------------------------------------------------------------
    Private Sub txtSearchStr_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearchStr.KeyPress

        ' Enter and Escape reuse the button handlers through PerformClick, so the validation and
        ' the cancel rule stay in one place.
        If e.KeyChar = Chr(Keys.Return) Then        'Enterキー押下なら検索実行
            Me.btnSearchRun.PerformClick()
        ElseIf e.KeyChar = Chr(Keys.Escape) Then    'Escapeキー押下ならキャンセル
            Me.btnCancel.PerformClick()
        End If

    End Sub

    '-----------------------------------------------------------------------------------------------
    '　機能      : 直接指定ラジオとリスト選択のチェック変化時
    '　返り値    : なし
    '　機能説明  : チェックがついた方の画面を開く
    '-----------------------------------------------------------------------------------------------
    Private Sub rdiDirectSelectSearch_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles rdiDirectSearch.CheckedChanged, rdiSelectSearch.CheckedChanged

        ' The handler is shared by both radios and reads only rdiDirectSearch. Switching therefore
        ' fires it twice, once for the cleared radio and once for the checked one, and both calls
        ' produce the same layout: 288 high with the direct panel, or 580 high with the list
        ' panel.
        If Me.rdiDirectSearch.Checked Then      '直接指定の場合、直接指定画面をセット
            Me.pnlDirect.Visible = True
            Me.pnlDirect.Enabled = True
            Me.pnlSelect.Visible = False
            Me.pnlSelect.Enabled = False
            Me.Height = 288
            Me.lblDirectSearch.BackColor = StyleSelectColor
            Me.lblSelectSearch.BackColor = StyleDefaultColor
            Me.txtSearchStr.Focus()
        Else                                    'リストから選択の場合、リスト選択画面をセット
            Me.pnlDirect.Visible = False
            Me.pnlDirect.Enabled = False
            Me.pnlSelect.Visible = True
            Me.pnlSelect.Enabled = True
            Me.Height = 580
            Me.lblDirectSearch.BackColor = StyleDefaultColor
            Me.lblSelectSearch.BackColor = StyleSelectColor
            Me.lsvList.Focus()
        End If

    End Sub

    '-----------------------------------------------------------------------------------------------
    '　機能      : リストの追加ボタン押下
    '　返り値    : なし
    '　機能説明  : リストに項目を追加
    '-----------------------------------------------------------------------------------------------
    Private Sub btnListAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnListAdd.Click

        ' Blank text is rejected before normalising. The remark may be empty and is stored as "".
        If Trim(Me.txtStr.Text) = "" Then
            MsgBox("文字列が入力されていません。", MsgBoxStyle.OkOnly, "文字列検索")
            Exit Sub
        End If

        ' Text and remark go through the same trim, widen and collapse steps as the direct string,
        ' so duplicate checks compare normalised forms.
        Me.txtStr.Text = Trim(StrConv(Me.txtStr.Text, VbStrConv.Wide, 0))
        Me.txtBikou.Text = Trim(StrConv(Me.txtBikou.Text, VbStrConv.Wide, 0))
        ' The loop keeps running while either box still has a double full-width space, collapsing
        ' both boxes on each pass.
        Do While InStr(Me.txtStr.Text, ChrW(&H3000) & ChrW(&H3000)) >= 1 Or InStr(Me.txtBikou.Text, ChrW(&H3000) & ChrW(&H3000)) >= 1 '全角スペースが複数の場合、まとめる
            Me.txtStr.Text = Replace(Me.txtStr.Text, ChrW(&H3000) & ChrW(&H3000), ChrW(&H3000))
            Me.txtBikou.Text = Replace(Me.txtBikou.Text, ChrW(&H3000) & ChrW(&H3000), ChrW(&H3000))
        Loop

        If Me.lsvList.Items.Count >= 1 Then
            Dim I As Integer
            For I = 0 To Me.lsvList.Items.Count - 1
                ' Duplicates are detected by exact match on the first column only; two items may
                ' share a remark.
                If Me.lsvList.Items.Item(I).SubItems(0).Text = Me.txtStr.Text Then
                    MsgBox(Me.txtStr.Text & " はすでに登録されています。", MsgBoxStyle.OkOnly, "文字列検索")
                    Me.txtStr.Focus()
                    Exit Sub
                End If
            Next
        End If

        ' A new item is appended at the end with the remark as its second subitem, so every item
        ' has the two columns later code indexes.
        Dim ItemX As New ListViewItem(Me.txtStr.Text)
        With Me.lsvList
            .Items.Add(ItemX)
            ItemX.SubItems.Add(Me.txtBikou.Text)
        End With

        ' Clearing both boxes after a successful add readies them for the next entry. A rejected
        ' duplicate keeps the text for correction.
        Me.txtStr.Text = ""
        Me.txtBikou.Text = ""

    End Sub

    '-----------------------------------------------------------------------------------------------
    '　機能      : リスト上で項目選択
    '　返り値    : なし
    '　機能説明  : 項目選択の場合、文字列にリスト内容を反映する
    '　　　　　　　　（複数時は空白にする）
    '-----------------------------------------------------------------------------------------------
    Private Sub lsvList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvList.SelectedIndexChanged

        ' With no selection, such as in the middle of a deselection, the boxes keep whatever they
        ' already hold.
        If Me.lsvList.SelectedItems.Count = 0 Then Exit Sub

        ' One selected item is copied into the boxes for editing. Two or more clear them, since an
        ' update needs exactly one selection.
        If Me.lsvList.SelectedItems.Count >= 2 Then
            Me.txtStr.Text = ""
            Me.txtBikou.Text = ""
        Else
            Me.txtStr.Text = Me.lsvList.SelectedItems.Item(0).SubItems(0).Text
            Me.txtBikou.Text = Me.lsvList.SelectedItems.Item(0).SubItems(1).Text
        End If

    End Sub

    '-----------------------------------------------------------------------------------------------
    '　機能      : リストの更新ボタン押下
    '　返り値    : なし
    '　機能説明  : リストにある選択項目を文字列で更新
    '-----------------------------------------------------------------------------------------------
    Private Sub btnListUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnListUpdate.Click

        ' The update works on exactly one selected item; zero or several selections return
        ' silently.
        If Me.lsvList.SelectedItems.Count = 0 Then Exit Sub
        If Me.lsvList.SelectedItems.Count >= 2 Then Exit Sub

        If Trim(Me.txtStr.Text) = "" Then
            MsgBox("文字列が入力されていません。", MsgBoxStyle.OkOnly, "文字列検索")
            Exit Sub
        End If

        Me.txtStr.Text = Trim(StrConv(Me.txtStr.Text, VbStrConv.Wide, 0))
        Me.txtBikou.Text = Trim(StrConv(Me.txtBikou.Text, VbStrConv.Wide, 0))
        Do While InStr(Me.txtStr.Text, ChrW(&H3000) & ChrW(&H3000)) >= 1 Or InStr(Me.txtBikou.Text, ChrW(&H3000) & ChrW(&H3000)) >= 1 '全角スペースが複数の場合、まとめる
            Me.txtStr.Text = Replace(Me.txtStr.Text, ChrW(&H3000) & ChrW(&H3000), ChrW(&H3000))
            Me.txtBikou.Text = Replace(Me.txtBikou.Text, ChrW(&H3000) & ChrW(&H3000), ChrW(&H3000))
        Loop

        Dim I As Integer
        ' The selected item itself is skipped in the duplicate check, so keeping its text and
        ' changing only the remark is accepted.
        For I = 0 To Me.lsvList.Items.Count - 1
            If Not Me.lsvList.Items.Item(I).Selected And Me.lsvList.Items.Item(I).SubItems(0).Text = Me.txtStr.Text Then
                MsgBox(Me.txtStr.Text & " はすでに登録されています。", MsgBoxStyle.OkOnly, "文字列検索")
                Me.txtStr.Focus()
                Exit Sub
            End If
        Next

        ' The prompt shows old and new text and remark, and answering No leaves the item
        ' unchanged.
        If MsgBox("文字列を以下の通りに置き換えてもよろしいですか？" _
            & vbCrLf & "文字列：" & Me.lsvList.SelectedItems(0).SubItems(0).Text _
                     & " → " & Me.txtStr.Text _
            & vbCrLf & "　備考：" & Me.lsvList.SelectedItems(0).SubItems(1).Text _
                     & " → " & Me.txtBikou.Text, vbYesNo, "文字列検索") = MsgBoxResult.No Then

            Exit Sub
        End If

        ' Only the single selected item's two columns are overwritten; its position and selection
        ' stay as they were.
        Me.lsvList.SelectedItems(0).SubItems(0).Text = Me.txtStr.Text
        Me.lsvList.SelectedItems(0).SubItems(1).Text = Me.txtBikou.Text

    End Sub

    '-----------------------------------------------------------------------------------------------
    '　機能      : リストの削除ボタン押下
    '　返り値    : なし
    '　機能説明  : リストにある選択項目をすべて削除
    '-----------------------------------------------------------------------------------------------
    Private Sub btnListDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnListDelete.Click

        If Me.lsvList.SelectedItems.Count = 0 Then Exit Sub

        If MsgBox("文字列リストで選択された " & Me.lsvList.SelectedItems.Count & "件 を削除してもよろしいですか？", MsgBoxStyle.YesNo, "文字列検索") = MsgBoxResult.No Then
            Exit Sub
        End If

        ' The last selected item is removed each time, so the remaining indexes in SelectedItems
        ' do not shift; the loop ends when the selection is empty.
        Do While Me.lsvList.SelectedItems.Count >= 1
            Me.lsvList.SelectedItems.Item(Me.lsvList.SelectedItems.Count - 1).Remove()
        Loop

        MsgBox("削除しました。", vbOKOnly, "文字列検索")

    End Sub

    '-----------------------------------------------------------------------------------------------
    '　機能      : 選択項目を上に押下
    '　返り値    : なし
    '　機能説明  : リストにある選択項目を1つ上へ
    '-----------------------------------------------------------------------------------------------
    Private Sub btnListUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnListUp.Click

        ' Nothing moves without a selection or with fewer than two items.
        If Me.lsvList.SelectedItems.Count = 0 Then Exit Sub
        If Me.lsvList.Items.Count <= 1 Then Exit Sub

        Dim idx As Integer
        ' Scanning from the top, each selected item with an unselected item just above swaps with
        ' it by moving that unselected item below. For example [A, B*, C*] becomes [B*, A, C*] and
        ' then [B*, C*, A], so a selected block moves up together. A selected item already at
        ' index 0 stays put.
        For idx = 1 To Me.lsvList.Items.Count - 1
            If Me.lsvList.Items(idx - 1).Selected = False And _
               Me.lsvList.Items(idx).Selected = True Then

                ' After the item at idx-1 is removed, the selected item shifts into idx-1, so
                ' inserting at idx puts the saved item directly below it. Only unselected items
                ' are moved, so the selection survives.
                Dim tempItem As ListViewItem
                tempItem = Me.lsvList.Items(idx - 1)    'ひとつ上のアイテムを退避
                Me.lsvList.Items(idx - 1).Remove()      'アイテムを削除
                Me.lsvList.Items.Insert(idx, tempItem)  'ひとつ下に退避したアイテムを移動
            End If
        Next

    End Sub

    '-----------------------------------------------------------------------------------------------
    '　機能      : 選択項目を下に押下
    '　返り値    : なし
    '　機能説明  : リストにある選択項目を1つ下へ
    '-----------------------------------------------------------------------------------------------
    Private Sub btnListDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnListDown.Click

        ' The same guards as the up button apply: a selection and at least two items.
        If Me.lsvList.SelectedItems.Count = 0 Then Exit Sub
        If Me.lsvList.Items.Count <= 1 Then Exit Sub

        Dim idx As Integer
        ' This mirrors the up button from the bottom. The unselected item just below a selected
        ' one is removed and reinserted at idx, above it. For example [A*, B, C] becomes [B, A*,
        ' C], and a selected last item stays put.
        For idx = Me.lsvList.Items.Count - 2 To 0 Step -1
            If Me.lsvList.Items(idx + 1).Selected = False And _
               Me.lsvList.Items(idx).Selected = True Then

                Dim tempItem As ListViewItem
                tempItem = Me.lsvList.Items(idx + 1)    'ひとつ下のアイテムを退避
                Me.lsvList.Items(idx + 1).Remove()      'アイテムを削除
                Me.lsvList.Items.Insert(idx, tempItem)  'ひとつ上に退避したアイテムを移動
            End If
        Next

    End Sub

    '-----------------------------------------------------------------------------------------------
    '　機能      : 文字列・備考入力ボックスでのキーリスナ
    '　返り値    : なし
    '　機能説明  : リストに追加／選択を解除して入力内容をクリア
    '-----------------------------------------------------------------------------------------------
    Private Sub txtStr_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStr.KeyPress, txtBikou.KeyPress

        ' Enter in either box runs the add button, so the same checks and normalisation apply as
        ' for a click.
        If e.KeyChar = Chr(Keys.Return) Then        'Enterキー押下ならリストに追加
            Me.btnListAdd.PerformClick()
        ElseIf e.KeyChar = Chr(Keys.Escape) Then    'Escapeキー押下なら文字列、備考をクリア
            ' Each pass unselects the first selected item, which shrinks SelectedItems until the
            ' loop ends.
            Do While Me.lsvList.SelectedItems.Count >= 1
                Me.lsvList.SelectedItems.Item(0).Selected = False
            Loop
            ' The boxes are cleared after the loop because unselecting fires
            ' lsvList_SelectedIndexChanged. When one item is left selected, that handler copies it
            ' back into the boxes.
            Me.txtStr.Text = ""
            Me.txtBikou.Text = ""
        End If

    End Sub

    '-----------------------------------------------------------------------------------------------
    '　機能      : 全項目を選択押下
    '　返り値    : なし
    '　機能説明  : リストの全項目を選択
    '-----------------------------------------------------------------------------------------------
    Private Sub btnSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click

        ' An empty list returns at once. Otherwise every item is selected one by one.
        If Me.lsvList.Items.Count = 0 Then Exit Sub

        Dim I As Integer
        ' Each Selected change fires lsvList_SelectedIndexChanged, so with two or more items the
        ' boxes end up cleared.
        For I = 0 To Me.lsvList.Items.Count - 1
            Me.lsvList.Items.Item(I).Selected = True
        Next

        Me.lsvList.Focus()

    End Sub

End Class
