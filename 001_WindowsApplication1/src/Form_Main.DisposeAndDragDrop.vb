' Part of the main form that disposes its components, keeps a highlight in the lsvTekiyo list in
' step with a chosen identifier and point-expansion value, switches which side the info panel
' docks to, and drags rows from three list views into the comment box. A repeating timer does the
' highlighting. SateiSikibetuBak and SateiTenKaiBak remember the last highlighted selection, so a
' later tick can restore the colours of those rows before it marks new ones. The MouseMove
' handlers build the drag text in the shared DADStr field. Comment_DragDrop reads DADStr first and
' then clears it.
Partial Class Form_Main
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' Components are released only on an explicit Dispose (disposing True), not when
            ' called from a finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。

    Private Sub Timer_SateiRezept_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_SateiRezept.Tick
        ' Counts the row ranges highlighted during this tick; a count of two or more triggers the
        ' message box at the end.
        Dim SateiCount As Integer

        Dim ItemCnt As Integer        '退避用カウンタ

        Dim GesakuCnt As Integer
        Dim GesakuData As String
        Dim ClsTxt() As String
        Dim Clscnt As Integer

        ' Holds the first row of the range just highlighted, so that row can be scrolled into
        ' view.
        Dim StCnt As Integer    '再検索位置
        Dim ItemFind As Boolean

        ' The timer is stopped while a tick runs so the work and DoEvents below cannot start a
        ' second tick; both the early exit and the normal end turn it back on.
        Timer_SateiRezept.Enabled = False

        '表示レセプト指定がない場合、選択レセプトがない場合は処理を行わない
        If Win_Update_Stop = True Or RezeptDispNo = 0 Then
            ' Drops any pending request to switch receipts, so it is not applied once updates
            ' resume.
            SateiRezeptNo = 0
            Timer_SateiRezept.Enabled = True
            Exit Sub
        End If

        '選択レセプトNO＝表示中レセプトの場合は処理スルー
        If SateiRezeptNo <> RezeptDispNo And SateiRezeptNo <> 0 Then
            'レセプト枚数をチェック(１枚の場合は処理したかを返す)
            Call DispChengeRezept(SateiRezeptNo)
            ' Cleared after the switch so the same request is not handled again on the next tick.
            SateiRezeptNo = 0

            '2009/02/25 ④不具合修正により、下記を追加
        ElseIf SateiChangeFlag = True And DispSateiFlag = True Then
            ' Nothing is recoloured when the identifier and expansion still equal the values
            ' already highlighted.
            If SateiSikibetu <> SateiSikibetuBak Or SateiTenKai <> SateiTenKaiBak Then
                '識別のみが選択されていない場合、点数展開を変更した場合の処理
                If (SateiSikibetu = "" Or SateiTenKai = "") And (SateiSikibetuBak <> "" Or SateiTenKaiBak <> "") Then
                    ' Case where the new selection is incomplete but an earlier highlight exists:
                    ' find the first row whose column 2 equals the previous identifier, so its
                    ' colours can be restored.
                    ItemCnt = 0
                    ItemFind = False
                    '現在の表示色を白に設定する
                    Do Until ItemCnt > lsvTekiyo.Items.Count - 1 Or ItemFind = True
                        If SateiSikibetuBak <> lsvTekiyo.Items(ItemCnt).SubItems(2).Text Then
                            ItemCnt = ItemCnt + 1
                        Else
                            ItemFind = True
                        End If
                    Loop
                    ' From that row to the end of the list, rows whose column 2 is numeric or
                    ' empty get the reverse of the highlight mapping (Color1 back to Info, Color2
                    ' back to TekiyoBackChangeColor). Rows in any other colour keep it.
                    If ItemCnt <= lsvTekiyo.Items.Count - 1 Then
                        If SateiSikibetuBak = lsvTekiyo.Items(ItemCnt).SubItems(2).Text Then
                            Do Until lsvTekiyo.Items.Count - 1 < ItemCnt
                                If IsNumeric(lsvTekiyo.Items(ItemCnt).SubItems(2).Text) Or lsvTekiyo.Items(ItemCnt).SubItems(2).Text = "" Then
                                    If lsvTekiyo.Items(ItemCnt).BackColor = TekiyoSateiColor1 Then
                                        lsvTekiyo.Items(ItemCnt).BackColor = System.Drawing.SystemColors.Info
                                    ElseIf lsvTekiyo.Items(ItemCnt).BackColor = TekiyoSateiColor2 Then
                                        lsvTekiyo.Items(ItemCnt).BackColor = TekiyoBackChangeColor
                                    End If
                                    ItemCnt = ItemCnt + 1
                                Else
                                    ItemCnt = ItemCnt + 1
                                End If
                            Loop
                        End If
                    End If
                    ' With both the current and the remembered values empty, the next tick has
                    ' nothing to restore.
                    SateiSikibetu = ""
                    SateiTenKai = ""
                    SateiSikibetuBak = ""
                    SateiTenKaiBak = ""
                ElseIf SateiSikibetu <> "" And SateiTenKai <> "" And lsvTekiyo.Items.Count <> 0 Then
                    '①現在の表示色を白色に設定する
                    If lsvTekiyo.Items.Count <> 0 Then
                        ' Before marking a new selection, the rows of the previous one are
                        ' restored the same way as in the branch above.
                        ItemCnt = 0
                        ItemFind = False
                        Do Until ItemCnt > lsvTekiyo.Items.Count - 1 Or ItemFind = True
                            If SateiSikibetuBak <> lsvTekiyo.Items(ItemCnt).SubItems(2).Text Then
                                ItemCnt = ItemCnt + 1
                            Else
                                ItemFind = True
                            End If
                        Loop

                        If ItemCnt <= lsvTekiyo.Items.Count - 1 Then
                            If SateiSikibetuBak = lsvTekiyo.Items(ItemCnt).SubItems(2).Text Then
                                Do Until lsvTekiyo.Items.Count - 1 < ItemCnt
                                    If IsNumeric(lsvTekiyo.Items(ItemCnt).SubItems(2).Text) Or lsvTekiyo.Items(ItemCnt).SubItems(2).Text = "" Then
                                        If lsvTekiyo.Items(ItemCnt).BackColor = TekiyoSateiColor1 Then
                                            lsvTekiyo.Items(ItemCnt).BackColor = System.Drawing.SystemColors.Info
                                        ElseIf lsvTekiyo.Items(ItemCnt).BackColor = TekiyoSateiColor2 Then
                                            lsvTekiyo.Items(ItemCnt).BackColor = TekiyoBackChangeColor
                                        End If
                                        ItemCnt = ItemCnt + 1
                                    Else
                                        ItemCnt = ItemCnt + 1
                                    End If
                                Loop
                            End If
                        End If
                    End If

                    '③識別,点数展開のレコード探す
                    ItemCnt = 0
                    ' Finds the first row whose column 2 equals the newly selected identifier.
                    ItemFind = False
                    Do Until ItemCnt > lsvTekiyo.Items.Count - 1 Or ItemFind = True
                        If SateiSikibetu <> lsvTekiyo.Items(ItemCnt).SubItems(2).Text Then
                            ItemCnt = ItemCnt + 1
                        Else
                            ItemFind = True
                        End If
                    Loop

                    If ItemCnt <= lsvTekiyo.Items.Count - 1 Then
                        If SateiSikibetu = lsvTekiyo.Items(ItemCnt).SubItems(2).Text Then
                            ' Scans forward from that row for rows whose column 6, with spaces
                            ' removed, equals SateiTenKai. For example, "10 x 2" matches "10x2".
                            ' The scan stops at the end of the list or at the next row with a
                            ' different numeric identifier.
                            Dim ItemCnt2 As Integer = ItemCnt
                            Dim ItemFind2 As Boolean = False
                            Do Until ItemCnt2 > lsvTekiyo.Items.Count - 1 Or ItemFind2 = True
                                If Replace(lsvTekiyo.Items(ItemCnt2).SubItems(6).Text, " ", "") = SateiTenKai Then
                                    ItemCnt = ItemCnt2
                                    Dim CntData As Integer
                                    ' Matching starts from the last entry of SateiSeikyuItem and
                                    ' walks backward. For each entry, the code moves up the list
                                    ' from the matched row and tests the row's column 5 text, held
                                    ' in GesakuData.
                                    GesakuCnt = UBound(SateiSeikyuItem) '2010/05/14 修正
                                    GesakuData = lsvTekiyo.Items(ItemCnt).SubItems(5).Text
                                    ' Ends when the search passes the top row, or when every entry
                                    ' has been consumed.
                                    Do Until ItemCnt < 0 Or GesakuCnt < 0
                                        ' When column 4 holds two or more space-separated tokens,
                                        ' each token gives one step of the For loop. A match
                                        ' consumes an entry; a miss moves up one row.
                                        ClsTxt = Split(Trim(lsvTekiyo.Items(ItemCnt).SubItems(4).Text), " ")
                                        If UBound(ClsTxt) >= 1 Then
                                            Clscnt = UBound(ClsTxt)
                                            For CntData = 0 To Clscnt
                                                If InStr(GesakuData, SateiSeikyuItem(GesakuCnt)) >= 1 Then      'GesakuData ＝ 現在の請求項目
                                                    ' Index 0 matching means every entry was found going
                                                    ' upward. Rows from the current row down to the
                                                    ' expansion row ItemCnt2 form the range to
                                                    ' highlight.
                                                    If GesakuCnt = 0 Then
                                                        '1番目の項目を見ているときに手入力項目がもたれた場合
                                                        StCnt = ItemCnt
                                                        ' Info becomes Color1 and BackChangeColor becomes
                                                        ' Color2, the mapping the restore loops above undo.
                                                        ' ItemCnt ends at ItemCnt2 + 1.
                                                        Do Until ItemCnt > ItemCnt2
                                                            If lsvTekiyo.Items(ItemCnt).BackColor = System.Drawing.SystemColors.Info Then
                                                                lsvTekiyo.Items(ItemCnt).BackColor = TekiyoSateiColor1
                                                            ElseIf lsvTekiyo.Items(ItemCnt).BackColor = TekiyoBackChangeColor Then
                                                                lsvTekiyo.Items(ItemCnt).BackColor = TekiyoSateiColor2
                                                            End If
                                                            ItemCnt = ItemCnt + 1
                                                        Loop
                                                        ' Remembered so the next change can find and restore
                                                        ' this range.
                                                        SateiSikibetuBak = SateiSikibetu
                                                        SateiTenKaiBak = SateiTenKai
                                                        SateiSeikyuItemBak = SateiSeikyuItem
                                                        If ItemCnt >= 0 Then
                                                            ' The start of the highlighted range is scrolled
                                                            ' into view first, then the row just after it, or the last row.
                                                            lsvTekiyo.EnsureVisible(StCnt)
                                                            ' Math.Min keeps the index in range, because ItemCnt
                                                            ' can sit one past the last row.
                                                            lsvTekiyo.EnsureVisible(Math.Min(ItemCnt, lsvTekiyo.Items.Count - 1))
                                                        End If
                                                        ' After this the entry index drops below zero and
                                                        ' the upward search ends. The forward scan still
                                                        ' goes on, so later rows with the same expansion in
                                                        ' the block can be highlighted and counted too.
                                                        SateiCount = SateiCount + 1
                                                    Else
                                                        ' After a match, the search moves up a row only on
                                                        ' the last token step. Until then, further entries
                                                        ' can match the same row.
                                                        If CntData = UBound(ClsTxt) Then    '点検
                                                            ItemCnt = ItemCnt - 1
                                                            If ItemCnt >= 0 Then
                                                                GesakuData = lsvTekiyo.Items(ItemCnt).SubItems(5).Text
                                                            End If
                                                        End If

                                                    End If
                                                    GesakuCnt = GesakuCnt - 1
                                                    If GesakuCnt < 0 Then Exit For
                                                Else
                                                    ' A miss on a multi-token row moves up one row
                                                    ' without consuming an entry.
                                                    ItemCnt = ItemCnt - 1
                                                    If ItemCnt >= 0 Then
                                                        GesakuData = lsvTekiyo.Items(ItemCnt).SubItems(5).Text
                                                    End If
                                                End If
                                            Next
                                        Else
                                            ' Single-token rows with a non-empty column 4 must
                                            ' contain the current entry, or the search for this
                                            ' expansion row is given up.
                                            If lsvTekiyo.Items(ItemCnt).SubItems(4).Text <> "" Then
                                                If InStr(GesakuData, SateiSeikyuItem(GesakuCnt)) >= 1 Then      'GesakuData ＝ 現在の請求項目
                                                    ' Example with entries {A, B}: row 10 contains B, so
                                                    ' the search moves to row 9 and the index becomes 0.
                                                    ' Row 9 contains A, so rows 9 to 10 are highlighted.
                                                    If GesakuCnt = 0 Then
                                                        '1番目の項目を見ているときに手入力項目がもたれた場合
                                                        StCnt = ItemCnt
                                                        Do Until ItemCnt > ItemCnt2
                                                            If lsvTekiyo.Items(ItemCnt).BackColor = System.Drawing.SystemColors.Info Then
                                                                lsvTekiyo.Items(ItemCnt).BackColor = TekiyoSateiColor1
                                                            ElseIf lsvTekiyo.Items(ItemCnt).BackColor = TekiyoBackChangeColor Then
                                                                lsvTekiyo.Items(ItemCnt).BackColor = TekiyoSateiColor2
                                                            End If
                                                            ItemCnt = ItemCnt + 1
                                                        Loop
                                                        SateiSikibetuBak = SateiSikibetu
                                                        SateiTenKaiBak = SateiTenKai
                                                        SateiSeikyuItemBak = SateiSeikyuItem
                                                        If ItemCnt >= 0 Then
                                                            lsvTekiyo.EnsureVisible(StCnt)
                                                            lsvTekiyo.EnsureVisible(Math.Min(ItemCnt, lsvTekiyo.Items.Count - 1))
                                                        End If
                                                        SateiCount = SateiCount + 1
                                                    Else
                                                        ItemCnt = ItemCnt - 1
                                                        If ItemCnt >= 0 Then
                                                            GesakuData = lsvTekiyo.Items(ItemCnt).SubItems(5).Text
                                                        End If
                                                    End If
                                                    GesakuCnt = GesakuCnt - 1
                                                Else

                                                    ' Setting -1 ends the Do loop, so no range is
                                                    ' highlighted for this expansion row.
                                                    ItemCnt = -1
                                                End If
                                            Else
                                                ' A row with an empty column 4 counts as a
                                                ' continuation line. Its column 5 text is put in
                                                ' front of GesakuData, so an entry split over
                                                ' several rows can still match.
                                                ItemCnt = ItemCnt - 1
                                                If ItemCnt >= 0 Then
                                                    GesakuData = lsvTekiyo.Items(ItemCnt).SubItems(5).Text & GesakuData
                                                End If

                                            End If
                                        End If
                                    Loop
                                ElseIf IsNumeric(lsvTekiyo.Items(ItemCnt2).SubItems(2).Text) Then
                                    ' A different numeric identifier marks the start of the next
                                    ' block, so the forward scan stops there.
                                    If lsvTekiyo.Items(ItemCnt2).SubItems(2).Text <> SateiSikibetu Then
                                        ItemFind2 = True
                                    End If
                                End If
                                ItemCnt2 = ItemCnt2 + 1
                            Loop
                        End If
                    End If
                    '⑤sateiseikyuitem探して色を光らせる
                    '  一番最後の項目探す。

                    '判断式の中の全ての項目が見つかったときはその識別で色を光らせる
                    '見つからなかった場合には、前識別資格を完全一致するまで遡り、
                    '　その中に同じ項目を含んだ識別がある場合には、その識別まで遡る


                    If SateiCount >= 2 Then
                        ' Shown when more than one range matched, so the user can check which one
                        ' is meant.
                        MsgBox("選択した査定情報候補が " & SateiCount & "件見つかりました。" & vbCrLf _
                            & "確認してください。", 0 + 0, "査定情報表示")
                    End If

                End If
            End If
        End If

        ' Lets pending window messages, such as repaints of the recoloured rows, run before the
        ' timer is turned back on.
        Application.DoEvents()
        ' Cleared so later ticks skip the highlight branch until the flag is set again.
        SateiChangeFlag = False
        Timer_SateiRezept.Enabled = True

    End Sub


    Private Sub ViewInfoAreaRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewInfoAreaRight.Click

        ' Toggles the menu check and stores "1" or "0" in Win_MainViewInfoAreaRight. Changing
        ' Checked raises CheckedChanged below, which moves the panel.
        If mnuViewInfoAreaRight.Checked = False Then
            mnuViewInfoAreaRight.Checked = True
            Win_MainViewInfoAreaRight = "1"
        Else
            mnuViewInfoAreaRight.Checked = False
            Win_MainViewInfoAreaRight = "0"
        End If

    End Sub

    Private Sub ViewInfoAreaRight_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewInfoAreaRight.CheckedChanged

        ' Unchecked docks pnlMain to the right with the "|<<" caption; checked docks it to the
        ' left with ">>|".
        If mnuViewInfoAreaRight.Checked = False Then
            btnInfoAreaAllClose.Text = "|<<"
            pnlMain.Dock = DockStyle.Right
        Else
            btnInfoAreaAllClose.Text = ">>|"
            pnlMain.Dock = DockStyle.Left
        End If

    End Sub

    Private Sub Comment_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtComment.DragEnter
        ' Only string data is accepted; any other data shows the no-drop cursor.
        If e.Data.GetDataPresent(GetType(String)) = True Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    Private Sub Comment_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtComment.DragDrop
        ' Text built by the list-view MouseMove handlers takes priority. It is cleared after use,
        ' so a later drop from another source falls back to the dragged string data.
        If DADStr <> "" Then
            '手入力項目の入力
            txtComment.Text = txtComment.Text & DADStr
            DADStr = ""
        Else
            If e.Data.GetDataPresent(GetType(String)) = True Then
                txtComment.Text = txtComment.Text & e.Data.GetData(GetType(String))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Walks upward from StCnt, the start row included, and returns the first non-empty text in
    ''' column SubItemCnt. It returns "" when the start row's column 5 contains either marker
    ''' phrase, and "-" when every row up to the top is empty. Example: rows 5 and 4 empty and row 3
    ''' "X" gives "X". No return type is declared, so the result is Object.
    ''' </summary>
    Private Function TekiyoUpSearch(ByVal StCnt As Integer, ByVal SubItemCnt As Integer)
        If InStr(lsvTekiyo.Items(StCnt).SubItems(5).Text, "出来高部分") >= 1 Or InStr(lsvTekiyo.Items(StCnt).SubItems(5).Text, "包括評価部分") >= 1 Then
            Return ""
        End If

        Dim Cnt As Integer
        For Cnt = StCnt To 0 Step -1
            If lsvTekiyo.Items(Cnt).SubItems(SubItemCnt).Text <> "" Then
                Return (lsvTekiyo.Items(Cnt).SubItems(SubItemCnt).Text)
            End If
        Next Cnt

        Return "-"

    End Function


    ''' <summary>
    ''' Runs on every mouse move while the left button is down and rebuilds DADStr from all selected
    ''' rows each time. Columns are included when their SpecialMemo flag equals 1, column 5 is
    ''' always included, and each row ends with vbCrLf. DoDragDrop does not return until the drag
    ''' ends.
    ''' </summary>
    Private Sub Tekiyo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lsvTekiyo.MouseMove
        Dim lsiCnt As Integer
        Dim AllowedEffects As DragDropEffects

        If e.Button = Windows.Forms.MouseButtons.Left Then
            DADStr = ""
            If lsvTekiyo.SelectedItems.Count <> 0 Then
                For lsiCnt = 0 To lsvTekiyo.SelectedItems.Count - 1
                    If SpecialMemoTekiyoHutan = 1 Then
                        DADStr = DADStr & lsvTekiyo.SelectedItems.Item(lsiCnt).SubItems.Item(0).Text & " "  '負担区分
                    End If
                    If SpecialMemoTekiyoSinku = 1 Then
                        DADStr = DADStr & lsvTekiyo.SelectedItems.Item(lsiCnt).SubItems.Item(1).Text & " "  '診療区分
                    End If
                    If SpecialMemoTekiyoJyun = 1 Then
                        DADStr = DADStr & lsvTekiyo.SelectedItems.Item(lsiCnt).SubItems.Item(2).Text & " "  '順番号
                    End If
                    If SpecialMemoTekiyoSyubetu = 1 Then
                        DADStr = DADStr & lsvTekiyo.SelectedItems.Item(lsiCnt).SubItems.Item(3).Text & " "  '種別
                    End If
                    If SpecialMemoTekiyoCode = 1 Then
                        DADStr = DADStr & lsvTekiyo.SelectedItems.Item(lsiCnt).SubItems.Item(4).Text & " "  '診療識別
                    End If
                    DADStr = DADStr & lsvTekiyo.SelectedItems.Item(lsiCnt).SubItems.Item(5).Text & " "  '摘要
                    If SpecialMemoTekiyoTenKai = 1 Then
                        DADStr = DADStr & lsvTekiyo.SelectedItems.Item(lsiCnt).SubItems.Item(6).Text '点数展開
                    End If
                    DADStr = DADStr & vbCrLf
                Next
                AllowedEffects = lsvTekiyo.DoDragDrop(CStr(DADStr), DragDropEffects.Copy)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns the text after the first ")", trimmed, or the input unchanged when there is none.
    ''' For example, "(3) abc" gives "abc", and a string ending in ")" gives "". No return type is
    ''' declared, so the result is Object.
    ''' </summary>
    Private Function SyobyoNoDelete(ByVal EditStr As String)

        If InStr(EditStr, ")") = 0 Then
            Return (EditStr)
        Else
            Return (Trim(Mid(EditStr, InStr(EditStr, ")") + 1, Len(EditStr) - InStr(EditStr, ")"))))
        End If

    End Function

    ''' <summary>
    ''' Builds drag text from the selected disease rows the same way as the Tekiyo handler. Column 1
    ''' is always included, and both columns 1 and 2 are passed through SyobyoNoDelete when that
    ''' flag is 1. Column 3 gets no trailing space.
    ''' </summary>
    Private Sub Syobyo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lsvSyobyo.MouseMove
        Dim lsiCnt As Integer
        Dim AllowedEffects As DragDropEffects

        If e.Button = Windows.Forms.MouseButtons.Left Then
            DADStr = ""
            If lsvSyobyo.SelectedItems.Count <> 0 Then
                For lsiCnt = 0 To lsvSyobyo.SelectedItems.Count - 1
                    If SpecialMemoSyobyoCode = 1 Then
                        DADStr = DADStr & lsvSyobyo.SelectedItems.Item(lsiCnt).SubItems.Item(0).Text & " "  '傷病名コード
                    End If
                    If SpecialMemoSyobyoNoDelete = 1 Then   '傷病名文字列の  ) までを含まない文字列
                        DADStr = DADStr & SyobyoNoDelete(lsvSyobyo.SelectedItems.Item(lsiCnt).SubItems.Item(1).Text) & " "  '傷病名
                    Else
                        DADStr = DADStr & lsvSyobyo.SelectedItems.Item(lsiCnt).SubItems.Item(1).Text & " "  '傷病名
                    End If
                    If SpecialMemoSyobyoKaisi = 1 Then
                        If SpecialMemoSyobyoNoDelete = 1 Then
                            DADStr = DADStr & SyobyoNoDelete(lsvSyobyo.SelectedItems.Item(lsiCnt).SubItems.Item(2).Text) & " "  '傷病開始日
                        Else
                            DADStr = DADStr & lsvSyobyo.SelectedItems.Item(lsiCnt).SubItems.Item(2).Text & " "  '傷病開始日
                        End If
                    End If
                    If SpecialMemoSyobyoTenki = 1 Then
                        DADStr = DADStr & lsvSyobyo.SelectedItems.Item(lsiCnt).SubItems.Item(3).Text    '転帰及び死因
                    End If
                    DADStr = DADStr & vbCrLf
                Next
                AllowedEffects = lsvSyobyo.DoDragDrop(CStr(DADStr), DragDropEffects.Copy)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Matches Syobyo_MouseMove field for field but reads lsvTSyobyo, so a change to one usually
    ''' needs the same change in the other.
    ''' </summary>
    Private Sub TSyobyo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lsvTSyobyo.MouseMove
        Dim lsiCnt As Integer
        Dim AllowedEffects As DragDropEffects

        If e.Button = Windows.Forms.MouseButtons.Left Then
            DADStr = ""
            If lsvTSyobyo.SelectedItems.Count <> 0 Then
                For lsiCnt = 0 To lsvTSyobyo.SelectedItems.Count - 1
                    If SpecialMemoSyobyoCode = 1 Then
                        DADStr = DADStr & lsvTSyobyo.SelectedItems.Item(lsiCnt).SubItems.Item(0).Text & " "  '傷病名コード
                    End If
                    If SpecialMemoSyobyoNoDelete = 1 Then   '傷病名文字列の  ) までを含まない文字列
                        DADStr = DADStr & SyobyoNoDelete(lsvTSyobyo.SelectedItems.Item(lsiCnt).SubItems.Item(1).Text) & " "  '傷病名
                    Else
                        DADStr = DADStr & lsvTSyobyo.SelectedItems.Item(lsiCnt).SubItems.Item(1).Text & " "  '傷病名
                    End If
                    If SpecialMemoSyobyoKaisi = 1 Then
                        If SpecialMemoSyobyoNoDelete = 1 Then
                            DADStr = DADStr & SyobyoNoDelete(lsvTSyobyo.SelectedItems.Item(lsiCnt).SubItems.Item(2).Text) & " " '傷病開始日
                        Else
                            DADStr = DADStr & lsvTSyobyo.SelectedItems.Item(lsiCnt).SubItems.Item(2).Text & " "  '傷病開始日
                        End If
                    End If
                    If SpecialMemoSyobyoTenki = 1 Then
                        DADStr = DADStr & lsvTSyobyo.SelectedItems.Item(lsiCnt).SubItems.Item(3).Text       '転帰及び死因
                    End If
                    DADStr = DADStr & vbCrLf
                Next
                AllowedEffects = lsvTSyobyo.DoDragDrop(CStr(DADStr), DragDropEffects.Copy)
            End If
        End If

    End Sub


End Class
