' Runs the patient searches, the search-history list, clipboard copies and master-search launches
' on the main form, all through shared fields rather than parameters. Each search handler clears
' SrcPatientStr, opens Form_PatientSearch, normalizes what it finds there into SrcName or
' SrcBirth, opens Form_FindRezept, and then reads SrcRezeptNo to switch the shown record and log
' it with SearchHistoryRegist. The history list keeps the newest row at the top, is capped by
' nudSearchHistoryCount, and reopens a record through SearchHistoryChange, which saves a return
' position the first time it jumps. The copy handlers take codes or text from lsvTekiyo,
' lsvSyobyo, lsvTSyobyo or the DPC labels. The master-search handlers pass space-joined codes to
' Form_MasterSearch in MasterSearchCode.
Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    Private Sub SearchName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSearchName.Click
        ' RezeptMax of zero means no records are loaded, so none of the search dialogs are opened.
        If RezeptMax = 0 Then
            MsgBox("レセプトファイルが開かれていません", MsgBoxStyle.Critical, "氏名検索")
        Else
            SrcMode = 2

            ' SrcPatientStr is cleared first, so an empty value after the dialog means nothing was
            ' entered and the handler exits.
            SrcPatientStr = ""
            Dim Nf As New Form_PatientSearch
            Nf.ShowDialog()
            Nf.Dispose()
            Dim SrcStr As String = Replace(StrConv(SrcPatientStr, VbStrConv.Wide), "　", "")

            If SrcStr = "" Then
                Exit Sub
            End If
            SrcName = SrcStr
            ' Len is used as a Boolean here, and it is always nonzero because empty input has
            ' already exited.
            If Len(SrcName) Then
                Dim Fs As New Form_FindRezept
                Fs.ShowDialog()
                Fs.Dispose()
                ' A result other than Nothing that differs from the shown number switches the
                ' display first and is then logged. A result equal to the shown number is only
                ' logged. And does not short-circuit, so both tests convert txtDispRezeptNow.Text
                ' with CInt.
                If SrcRezeptNo <> Nothing And SrcRezeptNo <> CInt(txtDispRezeptNow.Text) Then
                    Call DispChengeRezept(SrcRezeptNo)
                    ' RezeptDispNo is one-based, while SearchHistoryRegist indexes RInfo from
                    ' zero, hence the -1.
                    Call SearchHistoryRegist(RezeptDispNo - 1)
                ElseIf SrcRezeptNo = CInt(txtDispRezeptNow.Text) Then
                    Call SearchHistoryRegist(RezeptDispNo - 1)
                End If
            End If
        End If
    End Sub

    Private Sub SearchKanaName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSearchKanaName.Click
        If RezeptMax = 0 Then
            MsgBox("レセプトファイルが開かれていません", MsgBoxStyle.Critical, "カナ氏名検索")
        Else
            SrcMode = 4

            SrcPatientStr = ""
            Dim Nf As New Form_PatientSearch
            Nf.ShowDialog()
            Nf.Dispose()
            Dim SrcStr As String = SrcPatientStr
            ' Full-width and half-width spaces are both stripped before the empty check, so input
            ' made only of spaces exits.
            SrcStr = Trim(Replace(Replace(SrcStr, "　", ""), " ", ""))
            If SrcStr = "" Then
                Exit Sub
            End If
            ' Upper-case, full-width and katakana together give one form, so "ｱｲ" and "あい" both
            ' become "アイ" before the lookup.
            SrcName = StrConv(SrcStr, VbStrConv.Uppercase + VbStrConv.Wide + VbStrConv.Katakana)
            If Len(SrcName) Then
                Dim Fs As New Form_FindRezept
                Fs.ShowDialog()
                Fs.Dispose()
                If SrcRezeptNo <> Nothing And SrcRezeptNo <> CInt(txtDispRezeptNow.Text) Then
                    Call DispChengeRezept(SrcRezeptNo)
                    Call SearchHistoryRegist(RezeptDispNo - 1)
                ElseIf SrcRezeptNo = CInt(txtDispRezeptNow.Text) Then
                    Call SearchHistoryRegist(RezeptDispNo - 1)
                End If
            End If
        End If
    End Sub

    Private Sub SearchBirthday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSearchBirthday.Click
        If RezeptMax = 0 Then
            MsgBox("レセプトファイルが開かれていません", MsgBoxStyle.Critical, "生年月日検索")
        Else
            SrcMode = 3
            SrcPatientStr = ""
            Dim Nf As New Form_PatientSearch
            Nf.ShowDialog()
            Nf.Dispose()
            Dim SrcStr As String = SrcPatientStr
            SrcStr = Trim(SrcStr)
            If SrcStr = "" Then
                Exit Sub
            End If
            ' A leading non-digit is narrowed and upper-cased, then matched against WarekiA from
            ' index 1 upward. Its matching index replaces it, so if WarekiA(4) is "X", then
            ' "X123456" becomes "4123456".
            If Not IsNumeric(Mid(SrcStr, 1, 1)) Then
                SrcStr = StrConv(SrcStr, VbStrConv.Uppercase + VbStrConv.Narrow)
                For i As Integer = 1 To UBound(WarekiA)
                    If WarekiA(i) = Mid(SrcStr, 1, 1) Then
                        SrcStr = Replace(SrcStr, Mid(SrcStr, 1, 1), CStr(i))
                    End If
                Next
            End If
            ' The length is checked after that substitution, so a leading letter with no WarekiA
            ' match still counts as one of the seven characters.
            If Not Len(SrcStr) = 7 Then
                MsgBox("検索する生年月日が７桁ではありません", MsgBoxStyle.Critical, "生年月日検索")
                Exit Sub
            End If
            SrcBirth = SrcStr

            If Len(SrcBirth) Then
                Dim Fs As New Form_FindRezept
                Fs.ShowDialog()
                Fs.Dispose()
                If SrcRezeptNo <> Nothing And SrcRezeptNo <> CInt(txtDispRezeptNow.Text) Then
                    Call DispChengeRezept(SrcRezeptNo)
                    Call SearchHistoryRegist(RezeptDispNo - 1)
                ElseIf SrcRezeptNo = CInt(txtDispRezeptNow.Text) Then
                    Call SearchHistoryRegist(RezeptDispNo - 1)
                End If
            End If
        End If
    End Sub

    Private Sub SearchHokenNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSearchHokenNo.Click
        If RezeptMax = 0 Then
            MsgBox("レセプトファイルが開かれていません", MsgBoxStyle.Critical, "被保険者証番号検索")
        Else
            SrcMode = 5

            SrcPatientStr = ""
            Dim Nf As New Form_PatientSearch
            Nf.ShowDialog()
            Nf.Dispose()
            Dim SrcStr As String = SrcPatientStr
            ' All spaces are removed before the empty check, as in the kana search.
            SrcStr = Trim(Replace(Replace(SrcStr, "　", ""), " ", ""))
            If SrcStr = "" Then
                Exit Sub
            End If
            ' Wide turns "-" into "－", so both hyphen forms are removed. For example, "ab-12"
            ' becomes "ＡＢ１２".
            SrcName = Replace(StrConv(SrcStr, VbStrConv.Uppercase + VbStrConv.Wide), "－", "")
            If Len(SrcName) Then
                Dim Fs As New Form_FindRezept
                Fs.ShowDialog()
                Fs.Dispose()
                If SrcRezeptNo <> Nothing And SrcRezeptNo <> CInt(txtDispRezeptNow.Text) Then
                    Call DispChengeRezept(SrcRezeptNo)
                    Call SearchHistoryRegist(RezeptDispNo - 1)
                ElseIf SrcRezeptNo = CInt(txtDispRezeptNow.Text) Then
                    Call SearchHistoryRegist(RezeptDispNo - 1)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' RezeNo is the zero-based RInfo index. The row built here has eight columns: chart number,
    ''' name, date, visit type, department names, payer label, one-based display number and time.
    ''' SearchHistoryChange later reads columns 0 and 6.
    ''' </summary>
    Private Sub SearchHistoryRegist(ByVal RezeNo As Integer)
        Dim TempHistory(7) As String
        '----------------------------------------------------------------------------
        '   検索履歴結果に新規の場合、新規の項目を挿入（２重登録があっても気にしない）
        '----------------------------------------------------------------------------
        TempHistory(0) = RInfo(RezeNo).RSKarteNo
        TempHistory(1) = RInfo(RezeNo).RSName
        TempHistory(2) = RInfo(RezeNo).RISinryoDate
        ' Values other than 1, 2 and 3 leave column 3 as Nothing.
        Select Case RInfo(RezeNo).RINyuGai
            Case 1
                TempHistory(3) = "外来"
            Case 2
                TempHistory(3) = "入院"
            Case 3
                TempHistory(3) = "ＤＰＣ"
        End Select
        '保険科名２　追加
        Dim SInryoKa1WORD() As String = Split(RInfo(RezeNo).RSSinryoKa1, "･")
        If SInryoKa1WORD(0) = "" Then
            TempHistory(4) = ""
        Else
            TempHistory(4) = Kamei(CInt(SInryoKa1WORD(0)))
        End If
        ' The loop visits element 0 again, but its name equals the column already and is skipped.
        ' For "01･05" the result is Kamei(1) & "・" & Kamei(5). Each later name is compared with
        ' the whole text built so far, not with single names.
        If UBound(SInryoKa1WORD) >= 1 Then
            For Each ParaWORD As String In SInryoKa1WORD
                If ParaWORD <> "" Then
                    If TempHistory(4) <> Kamei(ParaWORD) Then
                        TempHistory(4) &= "・" & Kamei(ParaWORD)
                    End If
                End If
            Next
        End If
        ' Only RISeikyuKikan = 1 gives the first label, and every other value gives the second.
        If RInfo(RezeNo).RISeikyuKikan = 1 Then
            TempHistory(5) = "社保"
        Else
            TempHistory(5) = "国保"
        End If
        ' This must stay the one-based display number, because SearchHistoryChange subtracts 1
        ' from it and compares it with txtDispRezeptNow.
        TempHistory(6) = RInfo(RezeNo).RIDispNo
        TempHistory(7) = Now
        Dim HistoryRegistFlag As Boolean = False
        ' Only the top row is compared, and a single differing column is enough to add a new row.
        ' Column 7 holds the current time, so the top row matches only when its time text is also
        ' equal.
        If lsvSearchHistory.Items.Count Then
            For i = 0 To 7
                If Not lsvSearchHistory.Items.Item(0).SubItems.Item(i).Text = TempHistory(i) Then
                    HistoryRegistFlag = True
                End If
            Next
        Else
            HistoryRegistFlag = True
        End If

        If HistoryRegistFlag Then
            Dim TempItems As New ListViewItem(TempHistory(0))
            With lsvSearchHistory
                ' New rows go in at index 0, so the bottom row is always the oldest and is the one
                ' removed when trimming.
                .Items.Insert(0, TempItems)
                TempItems.SubItems.Add(TempHistory(1))
                TempItems.SubItems.Add(TempHistory(2))
                TempItems.SubItems.Add(TempHistory(3))
                TempItems.SubItems.Add(TempHistory(4))
                TempItems.SubItems.Add(TempHistory(5))
                TempItems.SubItems.Add(TempHistory(6))
                TempItems.SubItems.Add(TempHistory(7))
            End With
            '----ヘッダーの幅を自動調節-----------
            For Each clm As ColumnHeader In lsvSearchHistory.Columns
                ' A width of -2 makes each ListView column auto-size to fit its header.
                clm.Width = -2
            Next
            '--------------------------------------
            While lsvSearchHistory.Items.Count > nudSearchHistoryCount.Value
                lsvSearchHistory.Items.Item(lsvSearchHistory.Items.Count - 1).Remove()
            End While
        End If
    End Sub

    Private Sub SearchHistoryCount_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nudSearchHistoryCount.KeyPress
        ' ChrW(13) is Enter, so the count change is applied only on Enter or on a mouse-up on the
        ' spinner.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then  'キーチェック（Enter:改行）
            If IsNumeric(nudSearchHistoryCount.Value) Then
                SearchHistoryDeleteCheck()
            End If
        End If
    End Sub

    '--------数字のマウスアップ=============================================

    Private Sub SearchHistoryCount_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles nudSearchHistoryCount.MouseUp
        SearchHistoryDeleteCheck()
    End Sub

    Private Sub SearchHistoryDeleteCheck()
        ' Nothing is asked unless the list is already longer than the new cap.
        If lsvSearchHistory.Items.Count > nudSearchHistoryCount.Value Then
            ' DefaultButton2 makes No the default, so pressing Enter on the box keeps the rows.
            If MsgBox("検索履歴件数より多いものを削除してもよろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "検索履歴件数変更") = MsgBoxResult.No Then
                Exit Sub
            End If
            ' The oldest rows go first, the same way as in SearchHistoryRegist.
            While lsvSearchHistory.Items.Count > nudSearchHistoryCount.Value
                lsvSearchHistory.Items.Item(lsvSearchHistory.Items.Count - 1).Remove()
            End While
        End If
    End Sub

    ''' <summary>
    ''' Handling Click as well makes a click on the already selected row reload that record.
    ''' SelectedIndexChanged can fire with nothing selected while the selection changes, and that
    ''' case is skipped.
    ''' </summary>
    Private Sub SearchHistory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvSearchHistory.SelectedIndexChanged, lsvSearchHistory.Click
        If lsvSearchHistory.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Call SearchHistoryChange()
    End Sub

    Private Sub SearchHistoryChange()
        If lsvSearchHistory.SelectedItems.Count = 0 Or RezeptMax = 0 Then
            Exit Sub
        End If
        ' If the shown display number and chart number both equal the row's, that record is
        ' already on screen and nothing is redone.
        If txtDispRezeptNow.Text = lsvSearchHistory.SelectedItems.Item(0).SubItems.Item(6).Text And txtKarteNo.Text = lsvSearchHistory.SelectedItems.Item(0).SubItems.Item(0).Text Then
            Exit Sub
        End If
        ' SrcKarteNo is set before either branch, so it holds the row's chart number whenever
        ' Form_FindRezept opens in mode 1.
        SrcKarteNo = lsvSearchHistory.SelectedItems.Item(0).SubItems.Item(0).Text
        ' The stored number is used directly only when its RInfo slot is within RezeptMax_All and
        ' still has the same chart number. For example, a row with 12 and chart "100" needs
        ' RInfo(11).RSKarteNo = "100"; otherwise Form_FindRezept is opened.
        If CInt(lsvSearchHistory.SelectedItems.Item(0).SubItems.Item(6).Text) - 1 > RezeptMax_All Then
            SrcMode = 1
            Dim frm As New Form_FindRezept
            frm.ShowDialog()
            frm.Dispose()
        Else
            If RInfo(CInt(lsvSearchHistory.SelectedItems.Item(0).SubItems.Item(6).Text) - 1).RSKarteNo <> lsvSearchHistory.SelectedItems.Item(0).SubItems.Item(0).Text Then
                SrcMode = 1
                Dim frm As New Form_FindRezept
                frm.ShowDialog()
                frm.Dispose()
            Else
                SrcRezeptNo = CInt(lsvSearchHistory.SelectedItems.Item(0).SubItems.Item(6).Text)
            End If
        End If
        ' The same test as in the search handlers: Nothing, or the number already shown, changes
        ' nothing.
        If SrcRezeptNo <> Nothing And SrcRezeptNo <> CInt(txtDispRezeptNow.Text) Then
            ' The return position is saved only on the first jump, so later jumps from the history
            ' still return to where reference mode began. The panel colour and the four return
            ' controls mark that mode.
            If ReferenceFlag = False Then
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
            ' Numbers above RezeptMax_All get a pink background, which is the same bound checked
            ' before indexing RInfo above.
            If RezeptDispNo > RezeptMax_All Then
                txtDispRezeptNow.BackColor = Color.Pink
            Else
                txtDispRezeptNow.BackColor = Color.White
            End If
            ' The display is reloaded from the new number starting at detail 0.
            Call GetMeisai(RezeptDispNo, 0)
        End If
    End Sub

    '---診療行為該当レセプトコードコピーの場合（摘要欄）
    Private Sub TekiyoCopyCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuTekiyoCopyCode.Click
        If lsvTekiyo.Items.Count = 0 Then
            Exit Sub
        End If
        If lsvTekiyo.SelectedItems.Count <> 1 Then
            MsgBox("レセ電コードのコピーは、１つ選択されている状態で有効な機能です。", MsgBoxStyle.OkOnly, "レセ電コードコピー")
            Exit Sub
        End If
        ' Column 4 holds the code, and a row with its own code is copied as is.
        If Not lsvTekiyo.SelectedItems.Item(0).SubItems.Item(4).Text = "" Then
            Clipboard.SetDataObject(lsvTekiyo.SelectedItems.Item(0).SubItems.Item(4).Text, True)
        Else
            Dim i As Integer = lsvTekiyo.SelectedItems.Item(0).Index
            ' Rows with an empty column 0 continue the entry above, so the loop climbs to the head
            ' row, stopping at row 0. For example, selecting row 12 under a head row 10 copies row
            ' 10's code.
            Do While lsvTekiyo.Items.Item(i).SubItems.Item(0).Text = "" And i > 0
                i = i - 1
            Loop
            If Not lsvTekiyo.Items.Item(i).SubItems.Item(4).Text = "" Then
                Clipboard.SetDataObject(lsvTekiyo.Items.Item(i).SubItems.Item(4).Text, True)
            Else
                MsgBox("選択された項目は、レセ電コードのコピーができない項目です。", MsgBoxStyle.OkOnly, "レセ電コードコピー")
            End If
        End If
    End Sub

    ' --------摘要内容コピーの場合
    Private Sub TekiyoCopyContents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuTekiyoCopyContents.Click
        If lsvTekiyo.Items.Count = 0 Then
            Exit Sub
        End If
        If lsvTekiyo.SelectedItems.Count <> 1 Then
            MsgBox("摘要欄の内容のコピーは、１つ選択されている状態で有効な機能です。", MsgBoxStyle.OkOnly, "内容コピー")
            Exit Sub
        End If
        '選択位置から上下に向かって空白が出てくる一つ手前まで検索する
        Dim SrcIndexS As Integer = lsvTekiyo.SelectedItems.Item(0).Index
        Dim SrcIndexE As Integer = lsvTekiyo.SelectedItems.Item(0).Index
        ' The start climbs to the entry's head row, as in the code copy.
        If lsvTekiyo.Items.Item(SrcIndexS).SubItems.Item(0).Text = "" Then
            Do While lsvTekiyo.Items.Item(SrcIndexS).SubItems.Item(0).Text = "" And SrcIndexS > 0
                SrcIndexS = SrcIndexS - 1
            Loop
        End If
        If SrcIndexE < lsvTekiyo.Items.Count - 1 Then
            ' AndAlso stops before Item(SrcIndexE + 1) once the last row is reached, which avoids
            ' an out-of-range index.
            Do While SrcIndexE < lsvTekiyo.Items.Count - 1 AndAlso lsvTekiyo.Items.Item(SrcIndexE + 1).SubItems.Item(0).Text = ""
                SrcIndexE = SrcIndexE + 1
            Loop
        End If
        ' Column 5 of each row is joined without separators. For example, a head row 4 with
        ' continuation rows 5 and 6 copies rows 4 to 6 as one string.
        Dim CopyStr As String = lsvTekiyo.Items.Item(SrcIndexS).SubItems.Item(5).Text
        For i As Integer = SrcIndexS + 1 To SrcIndexE
            CopyStr &= lsvTekiyo.Items.Item(i).SubItems.Item(5).Text
        Next
        Clipboard.SetDataObject(CopyStr, True)
    End Sub

    ' -------傷病名コードコピーの場合
    Private Sub SyobyoCodeCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuSyobyoCodeCopy.Click
        If lsvSyobyo.Items.Count = 0 Then
            Exit Sub
        End If
        If lsvSyobyo.SelectedItems.Count <> 1 Then
            MsgBox("レセ電コードのコピーは、１つ選択されている状態で有効な機能です。", MsgBoxStyle.OkOnly, "レセ電コードコピー")
            Exit Sub
        End If
        ' Column 0 of the disease list holds the code.
        Clipboard.SetDataObject(lsvSyobyo.SelectedItems.Item(0).SubItems.Item(0).Text, True)
    End Sub

    ' -------傷病名称のコピーの場合
    Private Sub SyobyoNameCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuSyobyoNameCopy.Click
        If lsvSyobyo.Items.Count = 0 Then
            Exit Sub
        End If
        If lsvSyobyo.SelectedItems.Count <> 1 Then
            MsgBox("傷病名のコピーは、１つ選択されている状態で有効な機能です。", MsgBoxStyle.OkOnly, "傷病名コピー")
            Exit Sub
        End If
        Dim WillCopyWord() As String = Split(lsvSyobyo.SelectedItems.Item(0).SubItems.Item(1).Text, " ")
        ' Text without a space is copied whole. "A B" copies "B".
        Clipboard.SetDataObject(WillCopyWord(UBound(WillCopyWord)), True) ' 最後のワードコピー 辞退病名考慮
    End Sub


    ' -------その他病名コードコピーの場合
    Private Sub TSyobyoCodeCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuTSyobyoCodeCopy.Click
        If lsvTSyobyo.Items.Count = 0 Then
            Exit Sub
        End If
        If lsvTSyobyo.SelectedItems.Count <> 1 Then
            MsgBox("レセ電コードのコピーは、１つ選択されている状態で有効な機能です。", MsgBoxStyle.OkOnly, "レセ電コードコピー")
            Exit Sub
        End If
        ' The same as the main disease list, but for lsvTSyobyo.
        Clipboard.SetDataObject(lsvTSyobyo.SelectedItems.Item(0).SubItems.Item(0).Text, True)
    End Sub

    ' -------その他病名称のコピーの場合
    Private Sub TSyobyoNameCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuTSyobyoNameCopy.Click
        If lsvTSyobyo.Items.Count = 0 Then
            Exit Sub
        End If
        If lsvTSyobyo.SelectedItems.Count <> 1 Then
            MsgBox("傷病名のコピーは、１つ選択されている状態で有効な機能です。", MsgBoxStyle.OkOnly, "傷病名コピー")
            Exit Sub
        End If
        Dim WillCopyWord() As String = Split(lsvTSyobyo.SelectedItems.Item(0).SubItems.Item(1).Text, " ")
        ' The same last-word rule as SyobyoNameCopy_Click.
        Clipboard.SetDataObject(WillCopyWord(UBound(WillCopyWord)), True) ' 最後のワードコピー 辞退病名考慮
    End Sub

    ' -------診断群分類番号コピーの場合
    Private Sub DPCCodeCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuDPCCodeCopy.Click
        ' An empty label means there is nothing to copy, so a message is shown instead.
        If lblDPCBunrui.Text = "" Then
            MsgBox("診断群分類番号をコピーできません。", MsgBoxStyle.OkOnly, "診断群分類番号コピー")
            Exit Sub
        Else
            Clipboard.SetDataObject(lblDPCBunrui.Text, True)
        End If
    End Sub

    ' -------DPC区分コピーの場合
    Private Sub DPCKubunCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuDPCKubunCopy.Click
        If lblDPCBunruiKubun.Text = "" Then
            MsgBox("診断群分類区分をコピーできません。", MsgBoxStyle.OkOnly, "診断群分類区分コピー")
            Exit Sub
        Else
            Clipboard.SetDataObject(lblDPCBunruiKubun.Text, True)
        End If
    End Sub

    Private Sub TekiyoMasterSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuTekiyoMasterSearch.Click
        ' Several selected rows are allowed here, unlike the copy handlers.
        If lsvTekiyo.SelectedItems.Count = 0 Then
            MsgBox("マスター検索する項目が選択されていません。", MsgBoxStyle.OkOnly, "マスター検索")
            Exit Sub
        End If
        Dim SrcWord As String = ""
        ' The codes in column 4 of the selected rows are joined with spaces, and rows with no code
        ' are skipped. Trim removes the leading space added before the first code.
        For i As Integer = 0 To lsvTekiyo.SelectedItems.Count - 1
            If lsvTekiyo.SelectedItems.Item(i).SubItems.Item(4).Text <> "" Then
                SrcWord &= " " & lsvTekiyo.SelectedItems.Item(i).SubItems.Item(4).Text
            End If
        Next
        SrcWord = Trim(SrcWord)
        If SrcWord = "" Then
            MsgBox("有効な項目が選択されていません。再選択して検索を行ってください。", MsgBoxStyle.OkOnly, "マスター検索")
            Exit Sub
        End If
        ' Form_MasterSearch gets the codes through the shared MasterSearchCode. Clearing it after
        ' the dialog closes means a later plain open starts empty.
        MasterSearchCode = SrcWord
        Dim MS As New Form_MasterSearch
        MS.ShowDialog()
        MS.Dispose()
        MasterSearchCode = ""
    End Sub

    Private Sub SyobyoMasterSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuSyobyoMasterSearch.Click
        If lsvSyobyo.SelectedItems.Count = 0 Then
            MsgBox("マスター検索する項目が選択されていません。", MsgBoxStyle.OkOnly, "マスター検索")
            Exit Sub
        End If
        Dim SrcWord As String = ""
        For i As Integer = 0 To lsvSyobyo.SelectedItems.Count - 1
            ' Column 0 is the code column for disease rows.
            If lsvSyobyo.SelectedItems.Item(i).SubItems.Item(0).Text <> "" Then
                SrcWord &= " " & lsvSyobyo.SelectedItems.Item(i).SubItems.Item(0).Text
            End If
        Next
        SrcWord = Trim(SrcWord)
        If SrcWord = "" Then
            MsgBox("有効な項目が選択されていません。再選択して検索を行ってください。", MsgBoxStyle.OkOnly, "マスター検索")
            Exit Sub
        End If
        MasterSearchCode = SrcWord
        Dim MS As New Form_MasterSearch
        MS.ShowDialog()
        MS.Dispose()
        MasterSearchCode = ""
    End Sub

    Private Sub TSyobyoMasterSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuTSyobyoMasterSearch.Click
        If lsvTSyobyo.SelectedItems.Count = 0 Then
            MsgBox("マスター検索する項目が選択されていません。", MsgBoxStyle.OkOnly, "マスター検索")
            Exit Sub
        End If
        Dim SrcWord As String = ""
        For i As Integer = 0 To lsvTSyobyo.SelectedItems.Count - 1
            ' The same joining as for lsvSyobyo.
            If lsvTSyobyo.SelectedItems.Item(i).SubItems.Item(0).Text <> "" Then
                SrcWord &= " " & lsvTSyobyo.SelectedItems.Item(i).SubItems.Item(0).Text
            End If
        Next
        SrcWord = Trim(SrcWord)
        If SrcWord = "" Then
            MsgBox("有効な項目が選択されていません。再選択して検索を行ってください。", MsgBoxStyle.OkOnly, "マスター検索")
            Exit Sub
        End If
        MasterSearchCode = SrcWord
        Dim MS As New Form_MasterSearch
        MS.ShowDialog()
        MS.Dispose()
        MasterSearchCode = ""
    End Sub

    Private Sub DPCMasterSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuDPCMasterSearch.Click
        ' The labels decide whether to continue, but the search itself uses DPC_SBCode1 and
        ' DPC_SBCode2.
        If lblDPCSyobyoName.Text = "" And lblDPCSubSyobyoName.Text = "" Then
            MsgBox("検索する傷病名及び副傷病名がありません。", MsgBoxStyle.OkOnly, "傷病名・副傷病名マスター検索")
            Exit Sub
        End If
        ' Trim drops the joining space when one of the two codes is empty.
        Dim SrcWord As String = Trim(DPC_SBCode1 & " " & DPC_SBCode2)
        MasterSearchCode = SrcWord
        Dim MS As New Form_MasterSearch
        MS.ShowDialog()
        MS.Dispose()
        MasterSearchCode = ""
    End Sub

    Private Sub SearchMasterSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSearchMasterSearch.Click
        ' The field is cleared before opening, so the plain menu search never inherits codes left
        ' by a context-menu search.
        MasterSearchCode = ""
        Dim MS As New Form_MasterSearch
        MS.ShowDialog()
        MS.Dispose()
    End Sub

    Private Sub ToolSchedule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolSchedule.Click
        'ボタンと同じ処理を呼ぶ（ボタンの PerformClick は、スケジュール欄を隠していると何もしない）
        Call UserSchedule_Click(sender, e)
    End Sub

    Private Sub ToolTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolTask.Click
        ' This calls the button handler directly, in the same way as ToolSchedule_Click.
        Call UserTask_Click(sender, e)
    End Sub

    Private Sub ViewHutanKubun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewHutanKubun.Click
        Dim VHK As New Form_ViewHutanKubun
        ' Modeless and not disposed here, so each click opens another window.
        VHK.Show()
    End Sub

    Private Sub ViewTensuDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewTensuDetails.Click
        Dim VTD As New Form_ViewTensuDetails
        VTD.Show()
    End Sub

    ''' <summary>
    ''' This toggles the detail columns of lsvTekiyo from either the F9 label or the menu item. The
    ''' Checked state shows which layout is currently in use.
    ''' </summary>
    Private Sub ViewTekiyoAllDisp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblF9.Click, mnuViewTekiyoAllDisp.Click
        Dim i As Integer = 0
        If mnuViewTekiyoAllDisp.Checked = True Then
            For Each clmn As ColumnHeader In lsvTekiyo.Columns
                ' Columns 0, 1 and 4 are hidden by setting their width to zero, and the others are
                ' left alone.
                If i = 0 Or i = 1 Or i = 4 Then
                    clmn.Width = 0
                End If
                i = i + 1
            Next
            mnuViewTekiyoAllDisp.Checked = False
            ' TekiyoDispAll records the layout: 2 when hidden and 1 when shown.
            TekiyoDispAll = 2
        Else
            For Each clmn As ColumnHeader In lsvTekiyo.Columns
                If i = 0 Then
                    ' Fixed widths of 24, 20 and 78 bring back the three hidden columns.
                    clmn.Width = 24
                End If
                If i = 1 Then
                    clmn.Width = 20
                End If
                If i = 4 Then
                    clmn.Width = 78
                End If
                i = i + 1
            Next
            mnuViewTekiyoAllDisp.Checked = True
            TekiyoDispAll = 1
        End If
    End Sub

End Class
