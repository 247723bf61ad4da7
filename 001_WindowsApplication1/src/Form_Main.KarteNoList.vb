' Exports a CSV of the assessment and return (査定・返戻) countermeasure items for every receipt in the
' current scope, and maintains a user list of chart numbers with a name and comment per row. The
' export visits receipts by display number and loads each one into the form, the first through
' DispChengeRezept and later ones through GetMeisai. It then reads whatever rows that load has
' placed in lsvSateiHenreiList, so its output depends on those calls refilling that list view. The
' chart-number list view has four columns: a 1-based row number, the chart number, the patient
' name looked up in RInfo, and a comment; adding, pasting, deleting and reordering all keep this
' layout and renumber column 0. Selecting a row copies it into the entry boxes and, unless
' IventSkipFlag is set, may open the receipt search for that chart number.
Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    Private Sub FileSaveSateiHenreiList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileSaveSateiHenreiList.Click
        Dim i As Integer, j As Integer, k As Integer, l As Integer, m As Integer
        Dim OutFileName As String
        Dim PutData As String
        Dim TmpStr2 As String
        ' Without loaded receipts there is nothing to export, so the dialog is never shown.
        If RezeptMax = 0 Then
            MsgBox("レセプトファイルが読み込まれていません。", MsgBoxStyle.OkOnly, "査定・返戻対策リスト保存")
            Exit Sub
        End If
        ' i and j bound the display numbers to visit. i is always 1, and j is chosen below from
        ' filter mode or from the scope shown on btnRezeptNoType.
        i = 1
        j = 1
        If FilterRunFlag Then
            If MsgBox("フィルタモードのため、フィルタ抽出されたレセプトのみ該当項目を出力します。" & vbCrLf & _
                "保存終了後にレセプト又はフィルタの先頭に戻り、参照モードは解除されます。" & vbCrLf & _
                vbCrLf & _
                "今回請求分をすべて出力したい場合は、フィルタを解除して実行してください。" _
                , MsgBoxStyle.YesNo, "査定・返戻対策リスト保存") = MsgBoxResult.No Then
                Exit Sub
            End If
            ' In filter mode the loop walks positions 1..RezeptMax_Filter in FilterRezeptNo rather
            ' than raw receipt numbers.
            j = RezeptMax_Filter
        Else
            ' The button caption decides the scope: "点検ﾚｾﾌﾟﾄ" limits the export to the current
            ' claim (RezeptMax), and any other caption covers every loaded receipt
            ' (RezeptMax_All).
            If btnRezeptNoType.Text = "点検ﾚｾﾌﾟﾄ" Then
                If MsgBox("今回請求分の該当項目を出力します。" & vbCrLf & _
                    "保存終了後にレセプト又はフィルタの先頭に戻り、参照モードは解除されます。" & vbCrLf & _
                    vbCrLf & _
                    "（読み込み済みの全レセプトを対象としたい場合は「点検ﾚｾﾌﾟﾄ」ボタンをクリックし、" & vbCrLf & _
                    "「全ﾚｾﾌﾟﾄ」表示に切り替えてから実行してください。）" _
                    , MsgBoxStyle.YesNo, "査定・返戻対策リスト保存") = MsgBoxResult.No Then
                    Exit Sub
                End If
                j = RezeptMax
            Else
                If MsgBox("読み込み済み全レセプトの該当項目を出力します。" & vbCrLf & _
                    "保存終了後にレセプト又はフィルタの先頭に戻り、参照モードは解除されます。" & vbCrLf & _
                    vbCrLf & _
                    "（今回請求分のみを対象としたい場合は「全ﾚｾﾌﾟﾄ」ボタンをクリックし、" & vbCrLf & _
                    "「点検ﾚｾﾌﾟﾄ」表示に切り替えてから実行してください。）" _
                    , MsgBoxStyle.YesNo, "査定・返戻対策リスト保存") = MsgBoxResult.No Then
                    Exit Sub
                End If
                j = RezeptMax_All
            End If
        End If
        With SaveFileDialog
            Dim StartTIme As Date = Now
            .InitialDirectory = Folder_SateiHenreiListFolder
            .Title = "査定・返戻対策リストを保存するファイルを指定してください。"
            .Filter = "ＣＳＶ形式（*.csv）|*.csv"
            ' The default name is a timestamp built from one captured Now value, with zero-padded
            ' fields, so 3:04:05 on 9 January of a given year gives that year followed by
            ' "0109_030405_査定返戻対策リスト".
            .FileName = CStr(StartTIme.Year) & ZeroStr(CStr(StartTIme.Month), 2, 0) & ZeroStr(CStr(StartTIme.Day), 2, 0) & "_" & ZeroStr(CStr(StartTIme.Hour), 2, 0) & ZeroStr(CStr(StartTIme.Minute), 2, 0) & ZeroStr(CStr(StartTIme.Second), 2, 0) & "_査定返戻対策リスト"
            .FilterIndex = 1
            .OverwritePrompt = True

            If .ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            Else
                OutFileName = .FileName
            End If
        End With

        ' The chosen folder is remembered, with a trailing backslash, so the next save dialog
        ' opens there.
        If Trim(OutFileName) <> "" Then
            Folder_SateiHenreiListFolder = My.Computer.FileSystem.GetParentPath(OutFileName) & "\"
        End If
        Me.Cursor = Cursors.WaitCursor
        k = FreeFile()
        PutData = ""
        ' The header has 12 columns, and each data row below is built with the same 12 fields in
        ' the same order.
        PutData = "表示番号,社国,請求年月,請求種別,診療年月,カルテ番号,氏名,診療科,入外,内容,該当診療行為,該当日等"              'CSVヘッダ準備

        ' Win_Update_Stop stays on for the whole export and is cleared after the Try, whether the
        ' export succeeds or fails.
        Win_Update_Stop = True ' ウィンドウコントロール更新中フラグON
        Try
            tss_pgbProgress.Value = 0
            ' With j = 5 the maximum is 4, and l = 1..5 sets Value to 0..4. The guard in the loop
            ' stops further writes once Value reaches Maximum.
            tss_pgbProgress.Maximum = j - i 'プログレスバーの最大値
            tss_lblStatus.Text = "査定・返戻対策リストを作成中..."
            tss_lblStatus.ForeColor = TSS_DefaultColor
            '出力ファイルがあればオープン（無ければ新規作成）
            FileOpen(k, OutFileName, OpenMode.Output)
            PrintLine(k, PutData)

            tss_pgbProgress.Value = 0
            tss_pgbProgress.Maximum = j - i 'プログレスバーの最大値
            tss_lblStatus.Text = "査定返戻対策リスト保存中..."
            tss_lblStatus.ForeColor = TSS_DefaultColor
            For l = i To j ' ループ１
                If tss_pgbProgress.Value < tss_pgbProgress.Maximum Then
                    tss_pgbProgress.Value = l - i
                    StatusStrip.Refresh()
                End If
                ' Without a filter, the loop counter is the receipt number itself. With a filter,
                ' FilterRezeptNo is read zero-based, so l = 1 takes FilterRezeptNo(0).
                If FilterRunFlag = False Then
                    ' フィルタ無し
                    RezeptDispNo = l
                Else
                    ' フィルタ有り
                    RezeptDispNo = FilterRezeptNo(l - 1)
                End If


                ' The first receipt is shown with DispChengeRezept and every later one with
                ' GetMeisai(…, 0). Each call must refill lsvSateiHenreiList for that receipt
                ' before its rows are read below.
                If l = 1 Then
                    With txtDispRezeptNow
                        .Text = RezeptDispNo
                    End With

                    Call DispChengeRezept(RezeptDispNo)

                Else
                    With txtDispRezeptNow
                        .Text = RezeptDispNo
                    End With

                    Call GetMeisai(RezeptDispNo, 0)

                End If


                ' A receipt with no items in lsvSateiHenreiList writes no rows at all. A receipt
                ' with several items writes one row per item, each repeating the same receipt
                ' fields.
                If lsvSateiHenreiList.Items.Count >= 1 Then

                    For m = 0 To lsvSateiHenreiList.Items.Count - 1 ' ループ２

                        ' RInfo is zero-based, hence RezeptDispNo - 1. A value of 1 in
                        ' RISeikyuKikan is written as 社保, and any other value as 国保.
                        If RInfo(RezeptDispNo - 1).RISeikyuKikan = 1 Then
                            PutData = RezeptDispNo & ",社保"
                        Else
                            PutData = RezeptDispNo & ",国保"
                        End If

                        ' The claim type comes from the first subitem of the selected row in
                        ' lsvRezeptReference: text containing 遅 gives 月遅請求, 返 gives 返戻請求, and
                        ' anything else leaves the field empty. If that list has no selection, the
                        ' indexer throws and the Catch branch ends the export.
                        If InStr(lsvRezeptReference.SelectedItems(0).SubItems(0).Text, "遅") >= 1 Then
                            PutData = PutData & "," & RInfo(RezeptDispNo - 1).RISeikyuDate & "," & "月遅請求" & "," & RInfo(RezeptDispNo - 1).RISinryoDate
                        ElseIf InStr(lsvRezeptReference.SelectedItems(0).SubItems(0).Text, "返") >= 1 Then
                            PutData = PutData & "," & RInfo(RezeptDispNo - 1).RISeikyuDate & "," & "返戻請求" & "," & RInfo(RezeptDispNo - 1).RISinryoDate
                        Else
                            PutData = PutData & "," & RInfo(RezeptDispNo - 1).RISeikyuDate & "," & "" & "," & RInfo(RezeptDispNo - 1).RISinryoDate
                        End If

                        PutData = PutData & "," & RInfo(RezeptDispNo - 1).RSKarteNo & "," & RInfo(RezeptDispNo - 1).RSName

                        ' The department text from MakeOutKamei is tidied in three steps. For
                        ' example, "A::B::" becomes "A･B･" after the first replace, the "･･" pass
                        ' leaves it unchanged, and the trailing "･" is then cut to give "A･B".
                        TmpStr2 = Replace(Replace(MakeOutKamei(RInfo(RezeptDispNo - 1).RSSinryoKa1, RInfo(RezeptDispNo - 1).RSSinryoKa2, RInfo(RezeptDispNo - 1).RSSinryoKa3), "::", "･", 1, -1, CompareMethod.Binary), "･･", "･", 1, -1, CompareMethod.Binary)
                        If Strings.Right(TmpStr2, 1) = "･" Then
                            TmpStr2 = Mid(TmpStr2, 1, Len(TmpStr2) - 1)
                        End If
                        PutData = PutData & "," & TmpStr2

                        ' A value of 1 in RINyuGai means outpatient (外来), and every other value is
                        ' written as inpatient (入院).
                        If RInfo(RezeptDispNo - 1).RINyuGai = 1 Then
                            PutData = PutData & ",外来"
                        Else
                            PutData = PutData & ",入院"
                        End If

                        ' Subitems 3 to 5 of each list row supply the last three CSV columns (内容,
                        ' 該当診療行為, 該当日等).
                        PutData = PutData & "," & lsvSateiHenreiList.Items(m).SubItems(3).Text & "," & lsvSateiHenreiList.Items(m).SubItems(4).Text & "," & lsvSateiHenreiList.Items(m).SubItems(5).Text

                        PrintLine(k, PutData)
                    Next m ' ループ２

                End If
                ' DoEvents lets the status strip and the receipt view repaint between receipts
                ' during a long export.
                System.Windows.Forms.Application.DoEvents()
            Next l ' ループ１

            Me.Cursor = Cursors.Default

            FileClose(k)

            ' After a successful export, reference mode is switched off and the view returns to
            ' the first receipt, or to the first filtered receipt. This undoes the receipt changes
            ' the loop made.
            ReferenceFlag = False
            pnlReference.BackColor = Color.BurlyWood
            btnReturnReferenceSource.Enabled = False
            mnuInspectionReturnReferenceSource.Enabled = False
            btnNoReturnReferenceSource.Enabled = False
            mnuInspectionNoReturnReferenceSource.Enabled = False

            If FilterRunFlag = False Then
                ' フィルタ無し
                RezeptDispNo = 1
            Else
                ' フィルタ有り
                RezeptDispNo = FilterRezeptNo(0)
            End If


            With txtDispRezeptNow
                .Text = RezeptDispNo
            End With

            Call GetMeisai(RezeptDispNo, 0)

            tss_lblStatus.Text = ""
            tss_lblStatus.ForeColor = TSS_DefaultColor
            tss_pgbProgress.Value = 0

            MsgBox("リストを保存しました。", MsgBoxStyle.OkOnly, "査定・返戻対策リスト保存")


        Catch ex As System.Exception
            ' The failure path repeats the same cleanup, so the form ends in the same state as
            ' after a success, and the partly written file is closed.
            Me.Cursor = Cursors.Default
            '例外が発生した時の処理
            FileClose(k)

            ReferenceFlag = False
            pnlReference.BackColor = Color.BurlyWood
            btnReturnReferenceSource.Enabled = False
            mnuInspectionReturnReferenceSource.Enabled = False
            btnNoReturnReferenceSource.Enabled = False
            mnuInspectionNoReturnReferenceSource.Enabled = False

            If FilterRunFlag = False Then
                ' フィルタ無し
                RezeptDispNo = 1
            Else
                ' フィルタ有り
                RezeptDispNo = FilterRezeptNo(0)
            End If


            With txtDispRezeptNow
                .Text = RezeptDispNo
            End With

            Call GetMeisai(RezeptDispNo, 0)


            MsgBox("リストの保存に失敗しました。", MsgBoxStyle.OkOnly, "査定・返戻対策リスト保存")

            tss_lblStatus.Text = ""
            tss_lblStatus.ForeColor = TSS_DefaultColor
            tss_pgbProgress.Value = 0

        End Try
        Win_Update_Stop = False ' ウィンドウコントロール更新中フラグOFF
    End Sub

    Private Sub KarteNoListRegist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKarteNoListRegist.Click

        ' Both fields are trimmed in place, so a chart number made only of spaces counts as empty.
        txtKarteNoListID.Text = Trim(txtKarteNoListID.Text)
        txtKarteNoListComment.Text = Trim(txtKarteNoListComment.Text)

        If txtKarteNoListID.Text = "" Then
            MsgBox("登録するカルテ番号が入力されていません。", MsgBoxStyle.OkOnly, "カルテ番号リスト登録")
            txtKarteNoListID.Focus()
            Exit Sub
        Else
            ' Commas typed by the user become full-width commas. This way the single
            ' "number,comment" string always splits into exactly two parts in KarteNoRegist.
            KarteNoRegist(Replace(txtKarteNoListID.Text, ",", "，") & "," & Replace(txtKarteNoListComment.Text, ",", "，"))
            txtKarteNoListID.Text = ""
            txtKarteNoListComment.Text = ""
            txtKarteNoListID.Focus()
        End If

    End Sub

    Private Sub KarteNoListID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtKarteNoListID.KeyPress, txtKarteNoListComment.KeyPress
        ' Enter in either box registers the entry. Esc (character 27) clears only the box that has
        ' focus.
        If e.KeyChar = ControlChars.Cr Then
            btnKarteNoListRegist.PerformClick()
        ElseIf txtKarteNoListID.Focused And e.KeyChar = ChrW(27) Then
            txtKarteNoListID.Text = ""
        ElseIf txtKarteNoListComment.Focused And e.KeyChar = ChrW(27) Then
            txtKarteNoListComment.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' KarNo must contain at least one comma, because GetNum(1) is read without a check. Callers
    ''' pass "number,comment", or "number," when pasting.
    ''' </summary>
    Private Sub KarteNoRegist(ByVal KarNo As String)
        Dim i As Integer
        Dim KarteAddStopFlag As Boolean = True
        Dim KarteOverLapFlag As Boolean = False
        Dim OverLapSrcNo As Integer
        Dim GetKarName As String = ""
        Dim GetKarKBN As String = ""
        Dim GetNum() As String
        Dim KarteNo As String = ""
        Dim KarteComm As String = ""

        Me.Cursor = Cursors.WaitCursor

        GetNum = Split(KarNo, ",")
        KarteNo = GetNum(0)
        KarteComm = GetNum(1)
        Dim KarteNoSrcNo As Integer = 0

        ' When both texts are numeric, chart numbers are compared as numbers, so "007" matches an
        ' existing "7". Otherwise the texts must match exactly.
        If lsvKarteNoList.Items.Count <> 0 Then
            For i = 0 To lsvKarteNoList.Items.Count - 1
                If IsNumeric(lsvKarteNoList.Items(i).SubItems(1).Text) And IsNumeric(KarteNo) Then
                    If CDbl(lsvKarteNoList.Items(i).SubItems(1).Text) = CDbl(KarteNo) Then
                        KarteAddStopFlag = False
                        KarteNoSrcNo = i
                        If lsvKarteNoList.Items(i).SubItems(2).Text = "" Then
                            KarteOverLapFlag = True
                            OverLapSrcNo = i
                            ' Setting i to the last index makes the Next end the loop. This
                            ' happens only for a match whose name column is empty; other matches
                            ' let the scan continue.
                            i = lsvKarteNoList.Items.Count - 1
                        End If
                    End If
                Else
                    If lsvKarteNoList.Items(i).SubItems(1).Text = KarteNo Then
                        KarteAddStopFlag = False
                        KarteNoSrcNo = i
                        If lsvKarteNoList.Items(i).SubItems(2).Text = "" Then
                            KarteOverLapFlag = True
                            OverLapSrcNo = i
                            i = lsvKarteNoList.Items.Count - 1
                        End If
                    End If
                End If
            Next i
        End If

        ' The patient name is taken from the first RInfo entry whose chart number text matches
        ' exactly, with no numeric comparison. If there is none, the name stays empty.
        If RezeptMax_All <> 0 Then
            For i = 0 To UBound(RInfo)
                If RInfo(i).RSKarteNo = KarteNo Then
                    GetKarName = RInfo(i).RSName
                    GetKarKBN = KarteComm
                    i = UBound(RInfo)
                End If
            Next i
        End If

        ' A chart number not in the list is appended with the next row number. For example, with 3
        ' rows the new row gets "4", and an empty list gives "1".
        If KarteAddStopFlag Then
            If lsvKarteNoList.Items.Count = 0 Then
                i = 1
            Else
                i = lsvKarteNoList.Items.Count + 1
            End If

            Dim lst As New ListViewItem(CStr(i))
            With lsvKarteNoList
                .Items.Add(lst)
                lst.SubItems.Add(KarteNo)
                lst.SubItems.Add(GetKarName)
                lst.SubItems.Add(KarteComm)

            End With

            lsvKarteNoList.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        Else
            ' An existing number is updated only when the selected row holds exactly the same
            ' text. With no selection, nothing changes and no message is shown. A selected row
            ' with different text, such as "7" when "007" was entered, shows the failure message.
            If lsvKarteNoList.SelectedItems.Count <> 0 Then
                If KarteNo = lsvKarteNoList.SelectedItems(0).SubItems(1).Text Then
                    lsvKarteNoList.SelectedItems(0).SubItems(2).Text = GetKarName
                    lsvKarteNoList.SelectedItems(0).SubItems(3).Text = KarteComm

                    lsvKarteNoList.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)

                Else
                    MsgBox("リストの更新に失敗しました。" & vbCrLf & _
                           "すでにカルテ番号が登録されているか、カルテ番号が変更された可能性があります。" & vbCrLf & _
                           vbCrLf & _
                           "リストから選択しなおして更新してください。" _
                           , MsgBoxStyle.OkOnly, "カルテ番号リスト登録")

                End If
            End If
        End If

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub KarteNoListDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKarteNoListDelete.Click, cmnuKarteNoDelete.Click
        Dim i As Integer
        If lsvKarteNoList.CheckedItems.Count = 0 Then
            MsgBox("削除するカルテ番号がチェックされていません。", MsgBoxStyle.OkOnly, "カルテ番号リスト削除")
            Exit Sub
        End If
        If lsvKarteNoList.CheckedItems.Count <> 0 Then
            If MsgBox("チェックされたカルテ番号 " & lsvKarteNoList.CheckedItems.Count & "件を削除してもよろしいですか？", MsgBoxStyle.YesNo, "カルテ番号リスト削除") = MsgBoxResult.No Then Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' IventSkipFlag makes KarteNoList_Change return at once, so removing rows does not
        ' repeatedly fill the text boxes or open the receipt search.
        IventSkipFlag = True
        ' The first checked item is removed each pass because the CheckedItems collection shrinks
        ' after every removal.
        Do While lsvKarteNoList.CheckedItems.Count <> 0
            lsvKarteNoList.CheckedItems(0).Remove()
        Loop
        If lsvKarteNoList.Items.Count <> 0 Then
            ' Row numbers are rewritten from 1 so column 0 has no gaps after the deletion.
            For i = 0 To lsvKarteNoList.Items.Count - 1
                lsvKarteNoList.Items.Item(i).SubItems(0).Text = CStr(i + 1)
            Next i

            lsvKarteNoList.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        End If


        If lsvKarteNoList.SelectedItems.Count = 0 Then
            txtKarteNoListID.Text = ""
            txtKarteNoListComment.Text = ""
        End If

        IventSkipFlag = False
        Me.Cursor = Cursors.Default

        MsgBox("削除しました。", MsgBoxStyle.OkOnly, "カルテ番号リスト削除")
    End Sub

    Private Sub KarteNoAllDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuKarteNoAllDelete.Click
        If lsvKarteNoList.Items.Count = 0 Then
            MsgBox("削除するカルテ番号がありません。", MsgBoxStyle.OkOnly, "カルテ番号リスト削除")
            Exit Sub
        End If
        If lsvKarteNoList.Items.Count <> 0 Then
            If MsgBox("リストのカルテ番号をすべて削除してもよろしいですか？", MsgBoxStyle.YesNo, "カルテ番号リスト削除") = MsgBoxResult.No Then Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor

        txtKarteNoListID.Text = ""
        txtKarteNoListComment.Text = ""
        lsvKarteNoList.Items.Clear()

        Me.Cursor = Cursors.Default
        MsgBox("削除しました。", MsgBoxStyle.OkOnly, "カルテ番号リスト削除")
    End Sub

    Private Sub KarteNoListDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKarteNoListDown.Click
        Dim i As Integer
        Dim TmpListItem As ListViewItem


        If lsvKarteNoList.CheckedItems.Count = 0 Then
            Exit Sub
        End If

        If lsvKarteNoList.Items.Count <= 1 Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor

        ' Walking upward from the second-last row, a checked row with an unchecked row below swaps
        ' with it, and the unchecked row is moved above. Because the walk goes upward, a block of
        ' checked rows moves down one place as a whole, so [A*, B*, C] becomes [C, A*, B*]. A
        ' checked last row stays where it is.
        For i = lsvKarteNoList.Items.Count - 2 To 0 Step -1
            If lsvKarteNoList.Items(i + 1).Checked = False And lsvKarteNoList.Items(i).Checked = True Then
                TmpListItem = lsvKarteNoList.Items(i + 1)
                lsvKarteNoList.Items(i + 1).Remove()
                lsvKarteNoList.Items.Insert(i, TmpListItem)
            End If
        Next i

        If lsvKarteNoList.Items.Count <> 0 Then
            For i = 0 To lsvKarteNoList.Items.Count - 1
                lsvKarteNoList.Items.Item(i).SubItems(0).Text = CStr(i + 1)
            Next i
        End If

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub KarteNoListUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKarteNoListUp.Click
        Dim i As Integer
        Dim TmpListItem As ListViewItem

        If lsvKarteNoList.CheckedItems.Count = 0 Then
            Exit Sub
        End If

        If lsvKarteNoList.Items.Count <= 1 Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor

        ' Walking downward from the second row, an unchecked row directly above a checked row is
        ' moved below it. A checked block therefore rises one place, so [A, B*, C*] becomes [B*,
        ' C*, A]. A checked first row stays put.
        For i = 1 To lsvKarteNoList.Items.Count - 1
            If lsvKarteNoList.Items(i - 1).Checked = False And lsvKarteNoList.Items(i).Checked = True Then
                TmpListItem = lsvKarteNoList.Items(i - 1)
                lsvKarteNoList.Items(i - 1).Remove()
                lsvKarteNoList.Items.Insert(i, TmpListItem)
            End If
        Next i

        If lsvKarteNoList.Items.Count <> 0 Then
            For i = 0 To lsvKarteNoList.Items.Count - 1
                lsvKarteNoList.Items.Item(i).SubItems(0).Text = CStr(i + 1)
            Next i
        End If

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub KarteNoPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuKarteNoPaste.Click
        Dim PasteForm As System.Windows.Forms.IDataObject
        Dim GetPaste As String
        Dim KarteNo As String()

        Me.Cursor = Cursors.WaitCursor


        PasteForm = Clipboard.GetDataObject()


        If Not PasteForm Is Nothing Then

            If PasteForm.GetDataPresent(DataFormats.Text) Then
                GetPaste = Clipboard.GetText()
                ' Tabs become line breaks, so cells copied from one spreadsheet row are registered
                ' as separate chart numbers, just like cells from one column.
                If InStr(Clipboard.GetText(), vbTab) Then
                    GetPaste = Replace(GetPaste, vbTab, vbCrLf)
                End If

                If Trim(GetPaste) <> "" Then
                    KarteNo = Split(Trim(GetPaste), vbCrLf) : Dim IkKarteNo As String
                    For Each IkKarteNo In KarteNo
                        If Trim(IkKarteNo) <> "" Then
                            ' The trailing comma gives each pasted number an empty comment,
                            ' matching the "number,comment" form that KarteNoRegist splits.
                            Call KarteNoRegist(IkKarteNo & ",")
                        End If
                    Next
                    lsvKarteNoList.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                Else
                    MsgBox("カルテ番号を取得できませんでした。", MsgBoxStyle.OkOnly, "カルテ番号リスト貼り付け")
                End If

            Else
                MsgBox("貼り付けられたデータは利用できない形式です。", MsgBoxStyle.OkOnly, "カルテ番号リスト貼り付け")
            End If

        Else
            MsgBox("貼り付けるカルテ番号がコピーされていません。" & vbCrLf & _
                    vbCrLf & _
                    "Excelやテキストデータをコピーしてから実行して下さい。" _
                    , MsgBoxStyle.OkOnly, "カルテ番号リスト貼り付け")
        End If

        Me.Cursor = Cursors.Default
    End Sub


    Private Sub KarteNoListChange()
        Dim strTemp As String

        ' The search needs loaded receipts, and it runs only when exactly one row is selected.
        If RezeptMax = 0 Then
            MsgBox("レセプトファイルが開かれていません", MsgBoxStyle.Critical, "カルテ番号検索")
            Exit Sub
        End If

        If lsvKarteNoList.SelectedItems.Count <> 1 Then
            Exit Sub
        End If

        SrcMode = 1
        ' The chart number is converted to narrow characters and trimmed. Numeric text is then
        ' normalised through CDbl, so "００７" becomes "7" before it is stored in SrcKarteNo for the
        ' search form.
        strTemp = StrConv(lsvKarteNoList.SelectedItems(0).SubItems(1).Text, VbStrConv.Narrow)

        strTemp = Trim(strTemp)

        If strTemp = "" Or strTemp = "0" Then
            Exit Sub
        Else
            If IsNumeric(strTemp) Then
                strTemp = CStr(CDbl(strTemp))
            End If
            SrcKarteNo = strTemp
        End If

        ' The search form runs modally and leaves its result in SrcRezeptNo. The view changes only
        ' when that result is nonzero and differs from the receipt now shown.
        Dim Sform As New Form_FindRezept

        Sform.ShowDialog()
        Sform.Dispose()

        If SrcRezeptNo <> 0 And SrcRezeptNo <> CInt(txtDispRezeptNow.Text) Then
            Call DispChengeRezept(SrcRezeptNo)
        ElseIf SrcRezeptNo = CInt(txtDispRezeptNow.Text) Then
        End If
    End Sub

    Private Sub KarteNoList_Change(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvKarteNoList.SelectedIndexChanged

        ' While IventSkipFlag is set, such as during a bulk delete, selection changes are ignored.
        If IventSkipFlag Then
            Exit Sub

        Else
            If lsvKarteNoList.SelectedItems.Count = 0 Then
                txtKarteNoListID.Text = ""
                txtKarteNoListComment.Text = ""


                Exit Sub
            End If

            txtKarteNoListID.Text = lsvKarteNoList.SelectedItems(0).SubItems(1).Text
            txtKarteNoListComment.Text = lsvKarteNoList.SelectedItems(0).SubItems(3).Text
            ' The receipt search is opened only when the selected chart number differs from the
            ' one in txtKarteNo, so selecting the current patient's row does not search again.
            If lsvKarteNoList.SelectedItems(0).SubItems(1).Text <> txtKarteNo.Text Then
                Call KarteNoListChange()

            End If
        End If

    End Sub

    Private Sub KarteNoAllSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuKarteNoAllSelect.Click
        Dim i As Integer
        If lsvKarteNoList.Items.Count = 0 Then
            Exit Sub
        End If
        ' Every row is checked, which is the usual step before a bulk move or delete.
        For i = 0 To lsvKarteNoList.Items.Count - 1
            lsvKarteNoList.Items(i).Checked = True
        Next i
    End Sub

    Private Sub KarteNoAllRelease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuKarteNoAllRelease.Click
        Dim i As Integer
        If lsvKarteNoList.Items.Count = 0 Then
            Exit Sub
        End If
        For i = 0 To lsvKarteNoList.Items.Count - 1
            lsvKarteNoList.Items(i).Checked = False
        Next i
    End Sub
    ''' <summary>
    ''' The form is redrawn each time it becomes active again, for example after the modal search
    ''' form closes.
    ''' </summary>
    Private Sub Form_Main_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.Refresh()
    End Sub
End Class
