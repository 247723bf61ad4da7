' Builds a list of claims whose detail records contain the search terms, lets the user jump to
' each hit, and exports the list as CSV. SearchListMake_Click reads the conditions from shared
' fields (SearchStrFlag, SearchStyle, SearchDirectStr, SearchSelectStr, SearchMode and the
' per-record-type Search flags) after the search dialog closes. It then scans each claim's
' records, adds one row per claim, merges later hits into columns 8 to 10, and marks matching
' records in SearchStrHitFlag. Selecting a row runs SearchListChange, which enters reference mode
' and shows the claim. SearchListSave_Click splits the merged columns back into one CSV line per
' hit, and SearchKarteNo_Click is a separate chart-number lookup through two dialogs that share
' global fields.
Imports System.Drawing
Imports System.Drawing.Printing

Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

#Region "フォーム内クラス"

#End Region

#Region "フォーム内定数"

#End Region

#Region "フォーム内変数"

#End Region

#Region "列挙体の定義"

#End Region

#Region "構造体の定義"

#End Region

#Region "プロパティ"

#End Region

#Region "イベント"

    ''' <summary>
    ''' Shared by the menu item and the button. Rows are keyed by claim index RCount: the first hit
    ''' in a claim creates a row, and later hits in the same claim are appended to that row's last
    ''' three columns.
    ''' </summary>
    Private Sub SearchListMake_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSearchStr.Click, btnSearchListMake.Click
        Dim RezeptDataNoS As Integer
        Dim RezeptDataNoE As Integer
        Dim RCount As Integer
        Dim Count As Integer
        Dim RezeptDataStrStart As Integer
        Dim RezeptDataStrEnd As Integer
        Dim SearchHitStr As String
        Dim SaveKamei As Integer
        Dim InsuranceSelect As String
        Dim SearchFlg As Boolean = False
        Dim ListColWD As String
        Dim SearchDirectStrAry() As String
        Dim SKarteNo As String
        Dim SinryoDate As String
        Dim SelectCount As Integer
        Dim KariSelectCount As Integer
        Dim DayColStart As Integer
        Dim DayCol As Integer
        Dim SelectStrAry() As String
        Dim ColumnH As ColumnHeader
        Dim ColCount As Integer
        Dim wStr() As String
        Dim wHitFlag As Boolean

        ' A RezeptMax of zero means no claim file is loaded, so the method stops before the
        ' condition dialog opens.
        If RezeptMax = 0 Then
            MsgBox("レセプトファイルが読み込まれていません。", MsgBoxStyle.OkOnly, "文字列検索リスト保存")
            Exit Sub
        End If

        '検索文字列の条件入力
        Dim Form_ConsulSearch As New Form_ConsulSearch
        Form_ConsulSearch.ShowDialog()
        Form_ConsulSearch.Dispose()
        ' A false flag after the dialog closes means the user cancelled, and the current list is
        ' left as it was.
        If SearchStrFlag = False Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        lsvSearchList.Items.Clear()
        ' In selection mode each SearchSelectStr entry is a comma-separated line whose first field
        ' is the search text. The label shows the first one plus the count of the others: with
        ' three entries UBound is 2, giving "（他 2件）".
        If SearchStyle = 0 Then
            lblSearchListStr.Text = "検索文字列：" & SearchDirectStr
        Else
            If UBound(SearchSelectStr) >= 1 Then
                SelectStrAry = Split(SearchSelectStr(0), ",")
                lblSearchListStr.Text = "検索文字列：" & SelectStrAry(0) & "（他 " & UBound(SearchSelectStr) & "件）"
            Else
                SelectStrAry = Split(SearchSelectStr(0), ",")
                lblSearchListStr.Text = "検索文字列：" & SelectStrAry(0)
            End If
        End If
        Me.Refresh()

        SearchHitStr = ""
        SinryoDate = ""
        SearchFlg = False
        SaveKamei = -1
        SKarteNo = ""

        SelectCount = 0
        KariSelectCount = 0

        '検索文字列を分割　複数ある場合は'３　'４とする
        SearchDirectStrAry = Split(StrConv(SearchDirectStr, vbWide + vbKatakana + vbUpperCase), "　")

        If SearchStyle = 1 Then
            ' Holds the upper index of SearchSelectStr and serves as the bound of the selection
            ' loop below.
            KariSelectCount = UBound(SearchSelectStr)
        End If

        ' The end index is exclusive. Mode 0 scans only the displayed claim: RezeptDispNo is
        ' one-based, so a display number of 5 scans index 4 alone. Mode 1 scans up to RezeptMax,
        ' and any other mode scans up to RezeptMax_All.
        Select Case SearchMode
            Case 0
                RezeptDataNoS = RezeptDispNo - 1
                RezeptDataNoE = RezeptDispNo
            Case 1
                RezeptDataNoS = 0
                RezeptDataNoE = RezeptMax
            Case Else
                RezeptDataNoS = 0
                RezeptDataNoE = RezeptMax_All
        End Select

        '検索結果を記憶する配列
        ReDim SearchStrHitFlag(UBound(RezeptData))
        ' The bar's maximum is the last RCount value, so it is full when the final claim is
        ' processed.
        tss_pgbProgress.Value = 0
        tss_pgbProgress.Maximum = RezeptDataNoE - 1
        tss_lblStatus.Text = "文字列検索リスト作成中..."
        tss_lblStatus.ForeColor = TSS_DefaultColor

        For RCount = RezeptDataNoS To RezeptDataNoE - 1
            tss_pgbProgress.Value = RCount
            StatusStrip.Refresh()
            RezeptDataStrStart = RInfo(RCount).RIRezeptDataRecNo
            ' A claim ends one record before the next claim's start record. The last claim has no
            ' next one (RInfo(RezeptMax_All) is the empty slot after it), so its end is found by
            ' scanning forward to a "GO" record, which is included in the range.
            If RCount + 1 < RezeptMax_All Then
                RezeptDataStrEnd = RInfo(RCount + 1).RIRezeptDataRecNo - 1
            Else
                RezeptDataStrEnd = RezeptDataStrStart
                Do Until (Mid$(RezeptData(RezeptDataStrEnd), 1, 2) = "GO")
                    RezeptDataStrEnd = RezeptDataStrEnd + 1
                Loop
            End If
            ' RezeptContents and RezeptData are parallel arrays indexed by the same record number.
            ' Meisai comes from the first, and the TO prefix and the day columns come from the
            ' second.
            For Count = RezeptDataStrStart To RezeptDataStrEnd
                Dim Meisai() As String = Split(RezeptContents(Count), ",")
                ' Reset for each record. A record whose type is disabled or unknown therefore
                ' keeps an empty string and is skipped, rather than being matched against the
                ' previous record's text.
                SearchHitStr = ""
                Select Case Meisai(0)
                    ' For each enabled type, two or three fields are joined into the text that is
                    ' searched, and one of them is kept in SKarteNo as the matched text shown in
                    ' column 9. SI, IY, CO, SY and SB use fields 3 and 4, BU uses field 2, and CD
                    ' uses fields 4 and 5.
                    Case "SI"
                        If SearchSI = True Then
                            SearchHitStr = StrConv(Meisai(3) & " " & Meisai(4), vbWide + vbKatakana + vbUpperCase)
                            SKarteNo = Meisai(3)
                        End If
                    Case "IY"
                        If SearchIY = True Then
                            SearchHitStr = StrConv(Meisai(3) & " " & Meisai(4), vbWide + vbKatakana + vbUpperCase)
                            SKarteNo = Meisai(3)
                        End If
                    Case "TO"
                        If SearchTO = True Then
                            ' TO records prefix field 10 of the raw RezeptData line to both the
                            ' searched text and the shown text.
                            wStr = Split(RezeptData(Count), ",")
                            SearchHitStr = StrConv(wStr(10) & " " & Meisai(3) & " " & Meisai(4), vbWide + vbKatakana + vbUpperCase)
                            SKarteNo = wStr(10) & " " & Meisai(3)
                        End If
                    Case "CO"
                        If SearchCO = True Then
                            SearchHitStr = StrConv(Meisai(3) & " " & Meisai(4), vbWide + vbKatakana + vbUpperCase)
                            SKarteNo = Meisai(3)
                        End If
                    Case "SY"
                        If SearchSY = True Then
                            SearchHitStr = StrConv(Meisai(3) & " " & Meisai(4), vbWide + vbKatakana + vbUpperCase)
                            SKarteNo = Meisai(3)
                        End If
                    Case "SB"
                        If SearchSB = True Then
                            SearchHitStr = StrConv(Meisai(3) & " " & Meisai(4), vbWide + vbKatakana + vbUpperCase)
                            SKarteNo = Meisai(3)
                        End If
                    Case "BU"
                        If SearchBU = True Then
                            SearchHitStr = StrConv(Meisai(2), vbWide + vbKatakana + vbUpperCase)
                            SKarteNo = Meisai(2)
                        End If
                    Case "CD"
                        If SearchCD = True Then
                            SearchHitStr = StrConv(Meisai(4) & " " & Meisai(5), vbWide + vbKatakana + vbUpperCase)
                            SKarteNo = Meisai(4)
                        End If
                    Case Else
                        SearchHitStr = ""
                End Select
                If SearchHitStr <> "" Then

                    ' Direct mode is an AND of all terms. Empty terms left by repeated spaces are
                    ' ignored. With terms "ＡＢ" and "ＣＤ", the text "ＡＢＸＣＤ" is a hit and "ＡＢＸ" is
                    ' not.
                    If SearchStyle = 0 Then
                        SearchFlg = True
                        '検索文字列がすべて含まれているかチェック
                        For Each wTemp As String In SearchDirectStrAry
                            If wTemp <> "" And InStr(SearchHitStr, wTemp) = 0 Then
                                SearchFlg = False
                            End If
                        Next
                    Else
                        ' Selection mode is an OR across entries, with an AND over the terms
                        ' within each entry. SelectCount restarts for every record, and the loop
                        ' stops at the first entry whose terms are all found.
                        SearchFlg = False
                        SelectCount = 0
                        Do Until SelectCount > KariSelectCount Or SearchFlg = True
                            wHitFlag = True
                            SelectStrAry = Split(SearchSelectStr(SelectCount), ",")

                            wStr = Split(StrConv(SelectStrAry(0), vbWide + vbKatakana + vbUpperCase), "　")
                            '検索文字列がすべて含まれているかチェック
                            For Each wTemp As String In wStr
                                If wTemp <> "" And InStr(SearchHitStr, wTemp) = 0 Then
                                    wHitFlag = False
                                End If
                            Next
                            SelectCount += 1

                            If wHitFlag = True Then
                                SearchFlg = True
                            End If
                        Loop
                    End If

                    If SearchFlg = True Then
                        SinryoDate = ""
                        ' Only SI, IY and TO records have day columns. Other types leave
                        ' SinryoDate empty, which still keeps the three merged columns in step.
                        If (Meisai(0) = "SI" Or Meisai(0) = "IY" Or Meisai(0) = "TO") Then
                            wStr = Split(RezeptData(Count), ",")
                            Select Case Meisai(0)
                                Case "SI", "IY"
                                    DayColStart = 13
                                Case "TO"
                                    DayColStart = 17
                            End Select
                            ' There are 31 day columns, starting at 13 for SI/IY and at 17 for TO.
                            ' A non-empty column means the item was given that day. For example,
                            ' if only columns 13 and 15 are filled on an SI record, the result is
                            ' "1日・3日". The days are joined with the full-width "・", because the
                            ' half-width "･" separates the hits of one claim in columns 8 to 10.
                            For DayCol = DayColStart To DayColStart + 30
                                If wStr(DayCol) <> "" Then
                                    If SinryoDate <> "" Then
                                        SinryoDate = SinryoDate & "・" & DayCol - DayColStart + 1 & "日"
                                    Else
                                        SinryoDate = DayCol - DayColStart + 1 & "日"
                                    End If
                                End If
                            Next
                        End If

                        ' The item text is a running row number. SaveKamei holds the claim index
                        ' that last received a row, and claims are scanned in order, so every hit
                        ' of one claim lands on the list's last row.
                        Dim LItem As New ListViewItem(lsvSearchList.Items.Count + 1)
                        If RCount <> SaveKamei Then
                            ' The sub-item positions are fixed: 1 display number (read back by
                            ' SearchListChange and the save), 2 month, 3 insurer, 4 chart, 5 name,
                            ' 6 department, 7 in/out, 8 code, 9 matched text, 10 days, 11
                            ' admission and 12 discharge.
                            With lsvSearchList
                                .Items.Add(LItem)
                                LItem.SubItems.Add(RInfo(RCount).RIDispNo)          '表示順
                                LItem.SubItems.Add(RInfo(RCount).RISinryoDate)      '診療年月
                                ' A billing-body value of 1 is labelled 社保, and any other value is
                                ' labelled 国保.
                                If RInfo(RCount).RISeikyuKikan = 1 Then
                                    InsuranceSelect = "社保"
                                Else
                                    InsuranceSelect = "国保"
                                End If
                                LItem.SubItems.Add(InsuranceSelect)                 '社・国
                                LItem.SubItems.Add(RInfo(RCount).RSKarteNo)         'カルテ№
                                LItem.SubItems.Add(RInfo(RCount).RSName)            '氏名
                                ' Separators are folded to a single "･" and a trailing one is
                                ' dropped. For example, "内科::::外科" becomes "内科･･外科" and then
                                ' "内科･外科".
                                ListColWD = Replace(Replace(MakeOutKamei(RInfo(RCount).RSSinryoKa1, RInfo(RCount).RSSinryoKa2, RInfo(RCount).RSSinryoKa3), "::", "･"), "･･", "･")
                                If Strings.Right(ListColWD, 1) = "･" Then
                                    ListColWD = Mid(ListColWD, 1, Len(ListColWD) - 1)
                                End If
                                LItem.SubItems.Add(ListColWD)           '診療科
                                ' Values 1, 2 and 3 map to outpatient, inpatient and DPC.
                                Select Case RInfo(RCount).RINyuGai
                                    Case 1
                                        InsuranceSelect = "外来"
                                    Case 2
                                        InsuranceSelect = "入院"
                                    Case 3
                                        InsuranceSelect = "ＤＰＣ"
                                End Select
                                LItem.SubItems.Add(InsuranceSelect) '入院・外来
                                LItem.SubItems.Add(Meisai(1))       'レセ電コード
                                LItem.SubItems.Add(SKarteNo)            'カルテ番号
                                LItem.SubItems.Add(SinryoDate)      '算定日
                                LItem.SubItems.Add(RInfo(RCount).RINyuinDate) '入院年月日
                                LItem.SubItems.Add(RInfo(RCount).RITaiinDate) '退院年月日
                            End With
                            SaveKamei = RCount
                        Else
                            ' A later hit in the same claim is appended only if its code or its
                            ' matched text is not already contained in the row. Code, text and
                            ' days are appended together so that the "･"-separated pieces stay
                            ' aligned by position, which the CSV export relies on.
                            If InStr(lsvSearchList.Items(lsvSearchList.Items.Count - 1).SubItems(8).Text, Meisai(1)) = 0 Or _
                                InStr(lsvSearchList.Items(lsvSearchList.Items.Count - 1).SubItems(9).Text, SKarteNo) = 0 Then
                                lsvSearchList.Items(lsvSearchList.Items.Count - 1).SubItems(8).Text &= "･" & Meisai(1)
                                lsvSearchList.Items(lsvSearchList.Items.Count - 1).SubItems(9).Text &= "･" & SKarteNo
                                lsvSearchList.Items(lsvSearchList.Items.Count - 1).SubItems(10).Text &= "･" & SinryoDate
                            End If
                        End If
                        ' Marks the matching record by its index in RezeptData. The whole array
                        ' was recreated empty just before the scan.
                        SearchStrHitFlag(Count) = True
                    End If
                End If

            Next Count
        Next RCount

        ColCount = 0
        For Each ColumnH In lsvSearchList.Columns
            ' A width of -2 makes each column fit its header and its contents.
            ColumnH.Width = -2
            ColCount += 1
        Next ColumnH

        tss_lblStatus.Text = ""
        tss_lblStatus.ForeColor = TSS_DefaultColor
        tss_pgbProgress.Value = 0
        ToolLeftButtonColorChange("SearchList")
        Me.Cursor = Me.DefaultCursor
        If lsvSearchList.Items.Count = 0 Then
            MsgBox("該当するものは見つかりませんでした。", MsgBoxStyle.OkOnly, "文字列検索")
        Else
            ' Selecting the first row and calling SearchListChange switches to reference mode and
            ' shows the first claim with a hit. The message that follows mentions reference mode
            ' only when more than the current claim was searched.
            lsvSearchList.Items(0).Selected = True
            SearchListChange()

            If SearchMode <> 0 Then
                MsgBox("検索の結果、" & lsvSearchList.Items.Count & "件のレセプトが該当しました。" & vbNewLine & "検索結果の閲覧中は参照モードで動作します。", MsgBoxStyle.OkOnly, "文字列検索")
            End If
        End If

        lsvSearchList.Focus()
    End Sub

    ''' <summary>
    ''' Checks every row and beeps when the list is empty.
    ''' </summary>
    Private Sub SearchSelectAll_Click(sender As Object, e As EventArgs) Handles btnSearchSelectAll.Click
        Dim CCount As Integer
        If lsvSearchList.Items.Count >= 1 Then
            For CCount = 0 To lsvSearchList.Items.Count - 1
                lsvSearchList.Items(CCount).Checked = True
            Next
        Else
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Unchecks every row and beeps when the list is empty.
    ''' </summary>
    Private Sub SearchReleaseAll_Click(sender As Object, e As EventArgs) Handles btnSearchReleaseAll.Click
        Dim CCount As Integer
        If lsvSearchList.Items.Count >= 1 Then
            For CCount = 0 To lsvSearchList.Items.Count - 1
                lsvSearchList.Items(CCount).Checked = False
            Next
        Else
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Only on the first jump is the current claim and detail position saved, and the return
    ''' controls enabled. Later jumps keep that backup, so returning goes back to where the user was
    ''' before the first jump. The claim is then shown from the display number in sub-item 1.
    ''' </summary>
    Private Sub SearchListChange()

        If lsvSearchList.SelectedItems.Count = 0 Then
            Exit Sub
        End If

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

        RezeptDispNo = CInt(lsvSearchList.SelectedItems(0).SubItems(1).Text)
        txtDispRezeptNow.Text = RezeptDispNo
        ' A display number above RezeptMax_All turns the box pink.
        If RezeptDispNo > RezeptMax_All Then
            txtDispRezeptNow.BackColor = Color.Pink
        Else
            txtDispRezeptNow.BackColor = Color.White
        End If

        GetMeisai(RezeptDispNo, 0)
    End Sub

    ''' <summary>
    ''' SelectedIndexChanged also fires when a row is deselected, so an empty selection is ignored
    ''' here.
    ''' </summary>
    Private Sub SearchList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lsvSearchList.SelectedIndexChanged
        If lsvSearchList.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        SearchListChange()
    End Sub

    ''' <summary>
    ''' Writes the header and then one line per hit. When all rows or no rows are checked,
    ''' everything is saved without asking; otherwise the user chooses between the checked rows and
    ''' all rows.
    ''' </summary>
    Private Sub SearchListSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchListSave.Click

        Dim ALLSave As Boolean
        Dim RecordCount As Integer
        Dim ChkCount As Integer
        Dim CSVFileOpen As Integer
        Dim SaveFileName As String
        Dim wYMD As DateTime
        Dim FileCount As Integer
        Dim rtFile As String = ""
        Dim rtFile2 As String = ""
        Dim reFile As String = ""
        Dim rtFile3 As String = ""
        Dim wDateStr() As String

        If lsvSearchList.Items.Count = 0 Then
            MsgBox("保存する内容がありません。", MsgBoxStyle.OkOnly, "文字列検索リスト保存")
            Exit Sub
        End If

        RecordCount = 0
        For ChkCount = 0 To lsvSearchList.Items.Count - 1
            If lsvSearchList.Items(ChkCount).Checked = True Then
                RecordCount += 1
            End If
        Next ChkCount

        If RecordCount = lsvSearchList.Items.Count Or RecordCount = 0 Then
            ALLSave = True
        Else
            If MsgBox("チェックされた項目のみ保存しますか？" & vbNewLine & vbNewLine & "は　い：チェックされた項目のみ保存する" & vbNewLine & "いいえ：すべての項目を保存する", MsgBoxStyle.YesNo, "文字列検索リスト保存") = MsgBoxResult.Yes Then
                ALLSave = False
            Else
                ALLSave = True
            End If
        End If

        wYMD = Now
        With SaveFileDialog
            .InitialDirectory = Folder_SearchListFolder       '初期表示するディレクトリ
            .Title = "文字列検索リストを保存するファイルを指定してください。"
            .Filter = "ＣＳＶ形式（*.csv）|*.csv"
            ' The default name is built from the current date and time and ends in 文字列検索リスト.
            .FileName = wYMD.Year & ZeroStr(wYMD.Month, 2, 0) & ZeroStr(wYMD.Day, 2, 0) & "_" & ZeroStr(wYMD.Hour, 2, 0) & ZeroStr(wYMD.Minute, 2, 0) & ZeroStr(wYMD.Second, 2, 0) & "_" & "文字列検索リスト"    '標準のファイル名
            .FilterIndex = 1         'はじめに選択するフィルタ（index番号）
            .OverwritePrompt = True  '上書き確認ダイアログを表示
            If .ShowDialog = DialogResult.Cancel Then
                Exit Sub
            End If

            SaveFileName = .FileName
        End With

        If Trim(SaveFileName) <> "" Then
            ' Remembers the chosen file's folder, with a trailing backslash, as the starting
            ' folder for the next save.
            Folder_SearchListFolder = My.Computer.FileSystem.GetParentPath(SaveFileName) & "\"
        End If

        Me.Cursor = Cursors.WaitCursor

        ' Uses the legacy VB file-number I/O. OpenMode.Output creates the file or overwrites it.
        CSVFileOpen = FreeFile()

        rtFile = ""                     '出力する行を作成する変数
        rtFile2 = ""                    '出力する行を作成する変数
        reFile = ""                     '出力する行を作成する変数
        rtFile3 = ""
        ' The output swaps list columns 2 and 3, so the insurer comes before the month, to match
        ' this header.
        rtFile = "表示番号,社国,診療年月,カルテ番号,氏名,診療科,入外,レセ電コード,該当診療行為,算定日,入院年月日,退院年月日"

        Try

            FileOpen(CSVFileOpen, SaveFileName, OpenMode.Output)

            PrintLine(CSVFileOpen, rtFile)

            For ChkCount = 0 To lsvSearchList.Items.Count - 1
                If ALLSave = True Or lsvSearchList.Items(ChkCount).Checked = True Then

                    ' Splits the merged columns back into one piece per hit. A days cell
                    ' "1日・3日･5日" gives ["1日・3日", "5日"], because days within one hit use the
                    ' full-width "・".
                    Dim SelectStrAry1() As String = Split(lsvSearchList.Items(ChkCount).SubItems(8).Text, "･")
                    Dim SelectStrAry2() As String = Split(lsvSearchList.Items(ChkCount).SubItems(9).Text, "･")
                    Dim SelectStrAry3() As String = Split(lsvSearchList.Items(ChkCount).SubItems(10).Text, "･")

                    rtFile = lsvSearchList.Items(ChkCount).SubItems(1).Text & "," & _
                            lsvSearchList.Items(ChkCount).SubItems(3).Text & "," & _
                            lsvSearchList.Items(ChkCount).SubItems(2).Text & "," & _
                            lsvSearchList.Items(ChkCount).SubItems(4).Text & "," & _
                            lsvSearchList.Items(ChkCount).SubItems(5).Text & "," & _
                            lsvSearchList.Items(ChkCount).SubItems(6).Text & "," & _
                            lsvSearchList.Items(ChkCount).SubItems(7).Text & ","

                    rtFile3 = ""
                    ' Each admission date piece goes through Nengappi with the value 4. The
                    ' results are joined with "･" and converted to full width, which keeps the CSV
                    ' commas out of the field.
                    If lsvSearchList.Items(ChkCount).SubItems(11).Text <> "" Then
                        wDateStr = Split(lsvSearchList.Items(ChkCount).SubItems(11).Text, "･")
                        For Each wStr As String In wDateStr
                            If rtFile3 = "" Then
                                rtFile3 = Nengappi(wStr, 4)
                            Else
                                rtFile3 &= "･" & Nengappi(wStr, 4)
                            End If
                        Next
                        rtFile3 = StrConv(rtFile3, vbWide)
                    End If

                    rtFile2 = ""
                    ' Builds the discharge dates from column 12 in the same way.
                    If lsvSearchList.Items(ChkCount).SubItems(12).Text <> "" Then
                        wDateStr = Split(lsvSearchList.Items(ChkCount).SubItems(12).Text, "･")
                        For Each wStr As String In wDateStr
                            If rtFile2 = "" Then
                                rtFile2 = Nengappi(wStr, 4)
                            Else
                                rtFile2 &= "･" & Nengappi(wStr, 4)
                            End If
                        Next
                        rtFile2 = StrConv(rtFile2, vbWide)
                    End If


                    ' The code, text and days arrays are indexed together. Their pieces line up
                    ' because the three columns are always appended as a group.
                    For FileCount = 0 To UBound(SelectStrAry2)
                        reFile = SelectStrAry1(FileCount) & "," & SelectStrAry2(FileCount) & "," & SelectStrAry3(FileCount)

                        PrintLine(CSVFileOpen, rtFile & reFile & "," & rtFile3 & "," & rtFile2)
                    Next

                End If

            Next

            ' The file is closed on both paths. On error, the Catch path reports the message and
            ' returns.
            FileClose(CSVFileOpen)
            Me.Cursor = Me.DefaultCursor
            MsgBox("文字列検索リストを保存しました。", MsgBoxStyle.OkOnly, "文字列検索リスト保存")

        Catch ex As Exception
            FileClose(CSVFileOpen)
            Me.Cursor = Me.DefaultCursor
            MsgBox("文字列検索リストを保存中にエラーが発生しました。" & vbNewLine & ex.Message, MsgBoxStyle.OkOnly, "文字列検索リスト保存")
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Clears SrcPatientStr before the dialog, so an unchanged empty value afterwards means nothing
    ''' was entered.
    ''' </summary>
    Private Sub SearchKarteNo_Click(sender As Object, e As EventArgs) Handles mnuSearchKarteNo.Click
        If RezeptMax = 0 Then
            MsgBox("レセプトファイルが開かれていません", MsgBoxStyle.Critical, "カルテ番号検索")
            Exit Sub
        End If
        SrcMode = 1             'モード１　患者基本を表示させる
        SrcPatientStr = ""      '元に戻す
        Dim Form_PatientSearch As New Form_PatientSearch
        Form_PatientSearch.ShowDialog()
        Form_PatientSearch.Dispose()
        Dim sch As String = StrConv(SrcPatientStr, vbNarrow)    '全角を半角
        sch = Trim(sch)
        ' The input is narrowed to half width and trimmed. An empty value or "0" ends the lookup.
        If sch = "" Or sch = "0" Then
            Exit Sub
        End If
        If IsNumeric(sch) = True Then
            ' A numeric entry is passed through CDbl and stored back as a string, which drops
            ' leading zeros: "00123" becomes "123".
            sch = CDbl(sch)     '数字にする split関数で必要
        End If
        SrcKarteNo = sch    'グローバル変数に結果娑を入れる
        Dim Form_FindRezept As New Form_FindRezept
        Form_FindRezept.ShowDialog()
        Form_FindRezept.Dispose()
        ' SrcRezeptNo is read after the find dialog closes. A nonzero number other than the one in
        ' the display box switches to that claim, and both that case and a match with the shown
        ' claim record the display number minus one in the search history.
        If SrcRezeptNo <> 0 And SrcRezeptNo <> CInt(txtDispRezeptNow.Text) Then
            DispChengeRezept(SrcRezeptNo)
            SearchHistoryRegist(RezeptDispNo - 1)
        ElseIf SrcRezeptNo = CInt(txtDispRezeptNow.Text) Then
            SearchHistoryRegist(RezeptDispNo - 1)
        End If

    End Sub


#End Region

End Class
