' Builds the detail list view lsvMeisaiList from the assessment lines in SateiData, working
' through the receipts currently listed in lsvSateiList. Each lsvSateiList row holds, in sub-item
' 30, an index into SatInfo, and that entry's SatRecSt..SatRecEd gives the range of SateiData
' lines that belong to the receipt. Two radio buttons pick the layout: every detail line with
' fill-down of blank fields, or only record type 3/4 blocks, with check boxes deciding which
' blocks are kept. The rest of the form writes the shared Win_SateiViewFlag and Win_SateiViewSize
' on close and on resize, fills the year-month pickers from distinct SatInfo dates, and passes
' Enter in the search boxes to the search button.
Partial Public Class Form_Win_SateiView
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the detail list from scratch on each call, so lsvSateiList must already hold the
    ''' receipts to show. If neither layout radio is checked, the existing rows and columns are left
    ''' as they are and only the column sizing at the end runs.
    ''' </summary>
    Private Sub MakeMeisaiList()
        ' Or evaluates both sides, so SateiData(0) is read even when SatInfo is empty.
        If UBound(SatInfo) < 0 Or SateiData(0) = "" Then Exit Sub

        ' Nothing is shown without listed receipts, and the cursor has not been changed yet on
        ' either early exit.
        If lsvSateiList.Items.Count = 0 Then Exit Sub

        Cursor = Cursors.WaitCursor

        Dim i, j As Integer
        ' In these two-column arrays, index 0 holds the request side (field 25) of a block line
        ' and index 1 the assessed side (field 27). The zogen branch re-dimensions them for each
        ' block.
        Dim a_SatKoui(0, 1), a_SatTen(0, 1), a_SatIryo(0, 1), a_SatKotei(0, 1), a_SatSupport(0, 1), a_SatSubSupport(0, 1) As String
        Dim a_SatCalc(1), a_SatCalculation(1) As String
        ' Per block line and side: 0 means every keyword was found in that field, and 2 means at
        ' least one keyword was missing.
        Dim a_SatIrrelevant(0, 1) As Integer
        Dim a_DataSrcTmp(0) As String
        Dim a_TenWord() As String = Split(StrConv(txtSateiItem.Text, VbStrConv.Katakana Or VbStrConv.Uppercase), "　")
        Dim DataTmp As String
        Dim SateiListTmp As ListView
        Dim k, l As Integer
        Dim a_DataLine() As String

        Dim LinePowerFlag As ListViewItem
        Dim LineTmp As ListView
        Dim a_SatInfoNoTmp As Integer
        Dim SatKoteiSt As Integer
        Dim SatKoteiEd As Integer

        If rdiDetailsAll.Checked = True Then
            '全明細リストビュー処理

            SateiListTmp = lsvMeisaiList

            With SateiListTmp
                ' Clear removes both the items and the columns, which lets each mode define its
                ' own column set.
                .Clear()
                .Sorting = SortOrder.None
                .Scrollable = True
                ' Adds 31 columns, and each row below gets its text plus 30 sub-items, so sub-item
                ' n lands in column n.
                .Columns.Add("No.", 60, HorizontalAlignment.Left)
                .Columns.Add("請求年月", 60, HorizontalAlignment.Center)
                .Columns.Add("診療年月", 60, HorizontalAlignment.Center)
                .Columns.Add("レセプト番号", 60, HorizontalAlignment.Right)
                .Columns.Add("受付番号", 60, HorizontalAlignment.Left)
                .Columns.Add("診療科", 60, HorizontalAlignment.Left)
                .Columns.Add("特別審査委員会", 60, HorizontalAlignment.Left)
                .Columns.Add("明細種別", 60, HorizontalAlignment.Left)
                .Columns.Add("保険者番号", 60, HorizontalAlignment.Right)
                .Columns.Add("老人市町村番号", 60, HorizontalAlignment.Right)
                .Columns.Add("第一公費負担者番号", 60, HorizontalAlignment.Right)
                .Columns.Add("第二公費負担者番号", 60, HorizontalAlignment.Right)
                .Columns.Add("第三公費負担者番号", 60, HorizontalAlignment.Right)
                .Columns.Add("第四公費負担者番号", 60, HorizontalAlignment.Right)
                .Columns.Add("区分", 60, HorizontalAlignment.Center)
                .Columns.Add("高額療養費負担区分", 60, HorizontalAlignment.Center)
                .Columns.Add("職務上の事由", 60, HorizontalAlignment.Center)
                .Columns.Add("老人減免区分", 60, HorizontalAlignment.Center)
                .Columns.Add("氏名", 60, HorizontalAlignment.Left)
                .Columns.Add("カルテ番号等", 60, HorizontalAlignment.Left)
                .Columns.Add("箇所１", 60, HorizontalAlignment.Right)
                .Columns.Add("箇所２", 60, HorizontalAlignment.Right)
                .Columns.Add("法別番号", 60, HorizontalAlignment.Center)
                .Columns.Add("増減点数（金額）", 60, HorizontalAlignment.Right)
                .Columns.Add("事由", 60, HorizontalAlignment.Center)
                .Columns.Add("負担（請求内容）", 60, HorizontalAlignment.Center)
                .Columns.Add("請求内容", 60, HorizontalAlignment.Left)
                .Columns.Add("負担（補正・査定後内容）", 60, HorizontalAlignment.Center)
                .Columns.Add("補正・査定後内容", 60, HorizontalAlignment.Left)
                .Columns.Add("検索番号", 60, HorizontalAlignment.Left)
                .Columns.Add("請求情報", 60, HorizontalAlignment.Left)
            End With

            For i = 0 To lsvSateiList.Items.Count - 1

                ' Converts the SatInfo index stored in sub-item 30. CInt throws if that text is
                ' not numeric.
                a_SatInfoNoTmp = CInt(lsvSateiList.Items(i).SubItems(30).Text)
                With SatInfo(a_SatInfoNoTmp)
                    SatKoteiSt = .SatRecSt
                    SatKoteiEd = .SatRecEd
                End With
                ' Each SateiData line of the receipt becomes one row. The No. text is i + 1, so
                ' every line of a receipt carries the same number: with SatRecSt 10 and SatRecEd
                ' 12, list row 0 gives three rows numbered 1.
                For j = SatKoteiSt To SatKoteiEd
                    ' The line must split into at least 30 fields, because indexes up to 29 are
                    ' read.
                    a_DataLine = Split(SateiData(j), ",")      'データ格納
                    LinePowerFlag = New ListViewItem(CStr(i + 1))
                    LineTmp = lsvMeisaiList
                    ' The row is added before its sub-items are filled, so in the fill-down
                    ' branches Items.Count - 2 is the row above and Count - 1 is the row being
                    ' built.
                    LineTmp.Items.Add(LinePowerFlag)
                    With LinePowerFlag
                        .SubItems.Add(SatInfo(a_SatInfoNoTmp).SatSeikyuDate)
                        .SubItems.Add(SatInfo(a_SatInfoNoTmp).SatSinryoDate)
                        .SubItems.Add(SatInfo(a_SatInfoNoTmp).SatRezeNo)
                        ' Fill-down: on any line after the receipt's first, a blank field copies
                        ' the same column of the row above, and the column index is the field
                        ' index plus one. A value therefore carries through a run of blank lines.
                        ' The first line never copies, so nothing is taken from another receipt's
                        ' row.
                        If j = SatKoteiSt Or a_DataLine(3) <> "" Then
                            .SubItems.Add(a_DataLine(3))
                        Else
                            ' 上の行より、空白なら上の値を補てんする
                            .SubItems.Add(lsvMeisaiList.Items(lsvMeisaiList.Items.Count - 2).SubItems(4).Text)
                        End If
                        ' Columns 1–3, 5, 14 and 18 come from SatInfo rather than from the line,
                        ' so fields 0–2, 4, 13 and 17 are not shown.
                        .SubItems.Add(SatInfo(a_SatInfoNoTmp).SatKamei)
                        If j = SatKoteiSt Or a_DataLine(5) <> "" Then
                            .SubItems.Add(a_DataLine(5))
                        Else
                            ' 上の行より、空白なら上の値を補てんする
                            .SubItems.Add(lsvMeisaiList.Items(lsvMeisaiList.Items.Count - 2).SubItems(6).Text)
                        End If
                        If j = SatKoteiSt Or a_DataLine(6) <> "" Then
                            .SubItems.Add(a_DataLine(6))
                        Else
                            ' 上の行より、空白なら上の値を補てんする
                            .SubItems.Add(lsvMeisaiList.Items(lsvMeisaiList.Items.Count - 2).SubItems(7).Text)
                        End If
                        If j = SatKoteiSt Or a_DataLine(7) <> "" Then
                            .SubItems.Add(a_DataLine(7))
                        Else
                            ' 上の行より、空白なら上の値を補てんする
                            .SubItems.Add(lsvMeisaiList.Items(lsvMeisaiList.Items.Count - 2).SubItems(8).Text)
                        End If
                        If j = SatKoteiSt Or a_DataLine(8) <> "" Then
                            .SubItems.Add(a_DataLine(8))
                        Else
                            ' 上の行より、空白なら上の値を補てんする
                            .SubItems.Add(lsvMeisaiList.Items(lsvMeisaiList.Items.Count - 2).SubItems(9).Text)
                        End If
                        If j = SatKoteiSt Or a_DataLine(9) <> "" Then
                            .SubItems.Add(a_DataLine(9))
                        Else
                            ' 上の行より、空白なら上の値を補てんする
                            .SubItems.Add(lsvMeisaiList.Items(lsvMeisaiList.Items.Count - 2).SubItems(10).Text)
                        End If
                        If j = SatKoteiSt Or a_DataLine(10) <> "" Then
                            .SubItems.Add(a_DataLine(10))
                        Else
                            ' 上の行より、空白なら上の値を補てんする
                            .SubItems.Add(lsvMeisaiList.Items(lsvMeisaiList.Items.Count - 2).SubItems(11).Text)
                        End If
                        If j = SatKoteiSt Or a_DataLine(11) <> "" Then
                            .SubItems.Add(a_DataLine(11))
                        Else
                            ' 上の行より、空白なら上の値を補てんする
                            .SubItems.Add(lsvMeisaiList.Items(lsvMeisaiList.Items.Count - 2).SubItems(12).Text)
                        End If
                        If j = SatKoteiSt Or a_DataLine(12) <> "" Then
                            .SubItems.Add(a_DataLine(12))
                        Else
                            ' 上の行より、空白なら上の値を補てんする
                            .SubItems.Add(lsvMeisaiList.Items(lsvMeisaiList.Items.Count - 2).SubItems(13).Text)
                        End If
                        .SubItems.Add(SatInfo(a_SatInfoNoTmp).SatKubun)
                        If j = SatKoteiSt Or a_DataLine(14) <> "" Then
                            .SubItems.Add(a_DataLine(14))
                        Else
                            ' 上の行より、空白なら上の値を補てんする
                            .SubItems.Add(lsvMeisaiList.Items(lsvMeisaiList.Items.Count - 2).SubItems(15).Text)
                        End If
                        If j = SatKoteiSt Or a_DataLine(15) <> "" Then
                            .SubItems.Add(a_DataLine(15))
                        Else
                            ' 上の行より、空白なら上の値を補てんする
                            .SubItems.Add(lsvMeisaiList.Items(lsvMeisaiList.Items.Count - 2).SubItems(16).Text)
                        End If
                        If j = SatKoteiSt Or a_DataLine(16) <> "" Then
                            .SubItems.Add(a_DataLine(16))
                        Else
                            ' 上の行より、空白なら上の値を補てんする
                            .SubItems.Add(lsvMeisaiList.Items(lsvMeisaiList.Items.Count - 2).SubItems(17).Text)
                        End If
                        .SubItems.Add(SatInfo(a_SatInfoNoTmp).SatName)
                        If j = SatKoteiSt Or a_DataLine(18) <> "" Then
                            .SubItems.Add(a_DataLine(18))
                        Else
                            ' 上の行より、空白なら上の値を補てんする
                            .SubItems.Add(lsvMeisaiList.Items(lsvMeisaiList.Items.Count - 2).SubItems(19).Text)
                        End If
                        ' Fields 19–29 are copied as they are, with no fill-down, so blanks stay
                        ' blank.
                        .SubItems.Add(a_DataLine(19))
                        .SubItems.Add(a_DataLine(20))
                        .SubItems.Add(a_DataLine(21))
                        .SubItems.Add(a_DataLine(22))
                        .SubItems.Add(a_DataLine(23))
                        .SubItems.Add(a_DataLine(24))
                        .SubItems.Add(a_DataLine(25))
                        .SubItems.Add(a_DataLine(26))
                        .SubItems.Add(a_DataLine(27))
                        .SubItems.Add(a_DataLine(28))
                        .SubItems.Add(a_DataLine(29))
                    End With
                    ' This drops only the local reference; the row stays in the list.
                    LineTmp = Nothing
                Next j
            Next i

        ElseIf rdiDetailsZogen.Checked = True Then
            '増減のみリストビュー処理
            Dim ColTmp, a_Sinryo_YM As String
            Dim DataFlag, SateiFlag As Boolean
            Dim SanteiSeikyuFlag, SanteiKetugaFlag As Boolean
            Dim SateiTmp As String
            Dim SatInfoNo As Integer
            Dim KoteiStNo, KoteiEdNo As Integer
            Dim KoteiLoopStNo As Integer
            Dim KoteiLoopEdNo As Integer
            Dim KoteiBackNo As Integer
            Dim a_KoteiLine(), a_SeikyuCol(), a_KetugaCol(), a_PrevLine() As String

            '増減のみの明細リストビュー作成
            With lsvMeisaiList
                .Clear()
                .Sorting = SortOrder.None
                .Scrollable = True
                ' Fourteen columns are added here, matching the row text plus the 13 sub-items
                ' built in the write pass below.
                .Columns.Add("No.", 60, HorizontalAlignment.Left)
                .Columns.Add("請求年月", 60, HorizontalAlignment.Center)
                .Columns.Add("診療年月", 60, HorizontalAlignment.Center)
                .Columns.Add("レセプト番号", 60, HorizontalAlignment.Right)
                .Columns.Add("診療科", 60, HorizontalAlignment.Left)
                .Columns.Add("入外", 60, HorizontalAlignment.Left)
                .Columns.Add("種別", 60, HorizontalAlignment.Left)
                .Columns.Add("氏名", 60, HorizontalAlignment.Left)
                .Columns.Add("カルテ番号等", 60, HorizontalAlignment.Left)
                .Columns.Add("箇所１", 60, HorizontalAlignment.Right)
                .Columns.Add("増減点数（金額）", 60, HorizontalAlignment.Right)
                .Columns.Add("事由", 60, HorizontalAlignment.Center)
                .Columns.Add("請求内容", 60, HorizontalAlignment.Left)
                .Columns.Add("補正・査定後内容", 60, HorizontalAlignment.Left)
            End With

            For i = 0 To lsvSateiList.Items.Count - 1

                ' Same SatInfo index as in the all-details mode, taken from sub-item 30.
                SatInfoNo = CInt(lsvSateiList.Items(i).SubItems(30).Text)
                '診療年月取得と診療年月比較用文字列に変換
                a_Sinryo_YM = Replace(WarekiToSeireki(SatInfo(SatInfoNo).SatSinryoDate), "/", "")

                DataFlag = True
                SateiTmp = ""
                KoteiLoopStNo = SatInfo(SatInfoNo).SatRecSt
                KoteiLoopEdNo = SatInfo(SatInfoNo).SatRecEd
                For j = KoteiLoopStNo To KoteiLoopEdNo
                    ' DataFlag is reset for each line, so the exclusion decided for one block does
                    ' not carry over to the next line.
                    DataFlag = True
                    a_DataLine = Split(SateiData(j), ",")    'データ格納
                    ' Only record types 3 and 4 can produce rows in this mode.
                    Select Case a_DataLine(0)
                        Case "3", "4"
                            '負担箇所が中途の時の処理
                            If a_DataLine(27) <> "" And a_DataLine(24) = "" And a_DataLine(25) = "" And a_DataLine(26) = "" Then
                                If chkDetailsRiyuu.Checked = False Then
                                    DataFlag = False
                                End If
                            End If
                            'マイナスフラグを選択した時
                            If InStr(a_DataLine(25), "負担") = 0 Then
                                '新規拡張分
                                If a_DataLine(0) = "3" Or a_DataLine(0) = "4" Then
                                    If a_DataLine(19) <> "" Then
                                        SateiTmp = a_DataLine(19)
                                    End If
                                    KoteiStNo = j
                                    ' Extends the block over the type 4 lines that follow
                                    ' directly, moving j inside the For loop so the outer loop
                                    ' does not visit them again. For example, types 3,4,4,1
                                    ' starting at index 20 give KoteiStNo 20 and KoteiEdNo 22.
                                    Do While Mid(SateiData(j + 1), 1, 1) = "4"
                                        j = j + 1
                                    Loop
                                    KoteiEdNo = j
                                    ' Each array gets one row per block line. ReDim without
                                    ' Preserve empties them, so the accumulations start fresh for
                                    ' each block, but not for each line.
                                    ReDim a_SatKoui(KoteiEdNo - KoteiStNo, 1)
                                    ReDim a_SatTen(KoteiEdNo - KoteiStNo, 1)
                                    ReDim a_SatIryo(KoteiEdNo - KoteiStNo, 1)
                                    ReDim a_SatKotei(KoteiEdNo - KoteiStNo, 1)
                                    ReDim a_SatSupport(KoteiEdNo - KoteiStNo, 1)
                                    ReDim a_SatSubSupport(KoteiEdNo - KoteiStNo, 1)
                                    ReDim a_SatCalc(1)
                                    ReDim a_SatCalculation(1)
                                    ReDim a_SatIrrelevant(KoteiEdNo - KoteiStNo, 1)
                                    ReDim a_DataSrcTmp(KoteiEdNo - KoteiStNo)
                                End If

                                ' First pass over the block: for each line it gathers the first
                                ' word, the × word and the 算定日 words of each side, the selected
                                ' reason letters, and the keyword matches.
                                If DataFlag = True Then
                                    For k = KoteiStNo To KoteiEdNo
                                        a_KoteiLine = Split(SateiData(k), ",")    'データ格納
                                        ' Fields 25 and 27 are split on full-width spaces, and
                                        ' element 0, the first word, is kept for each side.
                                        a_SeikyuCol = Split(a_KoteiLine(25), "　")
                                        a_KetugaCol = Split(a_KoteiLine(27), "　")

                                        l = k - KoteiStNo
                                        a_SatKotei(l, 0) = a_SeikyuCol(0)
                                        a_SatKotei(l, 1) = a_KetugaCol(0)

                                        ' When several words contain ×, the last one wins. The
                                        ' value also stays set for the later lines of the block,
                                        ' since it is cleared only per block.
                                        If InStr(a_KoteiLine(25), "×") >= 1 Then
                                            For Each ColTmp In a_SeikyuCol
                                                If InStr(ColTmp, "×") >= 1 Then
                                                    a_SatCalculation(0) = ColTmp
                                                End If
                                            Next
                                        End If
                                        If InStr(a_KoteiLine(27), "×") >= 1 Then
                                            For Each ColTmp In a_KetugaCol
                                                If InStr(ColTmp, "×") >= 1 Then
                                                    a_SatCalculation(1) = ColTmp
                                                End If
                                            Next
                                        End If

                                        If InStr(a_KoteiLine(25), "算定日") >= 1 Then
                                            SanteiSeikyuFlag = False
                                            For Each ColTmp In a_SeikyuCol
                                                If InStr(ColTmp, "算定日") >= 1 Then
                                                    a_SatCalc(0) = ColTmp
                                                    SanteiSeikyuFlag = True
                                                ElseIf SanteiSeikyuFlag = True Then
                                                    a_SatCalc(0) = a_SatCalc(0) & "　" & ColTmp
                                                End If
                                            Next
                                        End If
                                        If InStr(a_KoteiLine(27), "算定日") >= 1 Then
                                            SanteiKetugaFlag = False
                                            For Each ColTmp In a_KetugaCol
                                                If InStr(ColTmp, "算定日") >= 1 Then
                                                    a_SatCalc(1) = ColTmp
                                                    SanteiKetugaFlag = True
                                                ElseIf SanteiKetugaFlag = True Then
                                                    a_SatCalc(1) = a_SatCalc(1) & "　" & ColTmp
                                                End If
                                            Next
                                        End If

                                        ' Appends the letter of each checked box, A to D, that
                                        ' appears in field 23. With A and C checked and a field of
                                        ' "AC", the line gets "AC", and unchecked letters are
                                        ' never added.
                                        If chkSateiA.Checked = True Or chkSateiB.Checked = True Or chkSateiC.Checked = True Or chkSateiD.Checked = True Then
                                            If chkSateiA.Checked = True Then
                                                If InStr(a_KoteiLine(23), "A") >= 1 Then
                                                    a_DataSrcTmp(l) = a_DataSrcTmp(l) & "A"
                                                End If
                                            End If
                                            If chkSateiB.Checked = True Then
                                                If InStr(a_KoteiLine(23), "B") >= 1 Then
                                                    a_DataSrcTmp(l) = a_DataSrcTmp(l) & "B"
                                                End If
                                            End If
                                            If chkSateiC.Checked = True Then
                                                If InStr(a_KoteiLine(23), "C") >= 1 Then
                                                    a_DataSrcTmp(l) = a_DataSrcTmp(l) & "C"
                                                End If
                                            End If
                                            If chkSateiD.Checked = True Then
                                                If InStr(a_KoteiLine(23), "D") >= 1 Then
                                                    a_DataSrcTmp(l) = a_DataSrcTmp(l) & "D"
                                                End If
                                            End If
                                        End If

                                        '取得したデータに入力されたキーワードがあるかどうか
                                        For Each DataTmp In a_TenWord
                                            ' Any keyword missing from a side marks that side 2,
                                            ' so a line counts as a match only if all keywords are
                                            ' present.
                                            If InStr(a_KoteiLine(25), DataTmp) = 0 Then
                                                a_SatIrrelevant(l, 0) = 2
                                            End If
                                            If InStr(a_KoteiLine(27), DataTmp) = 0 Then
                                                a_SatIrrelevant(l, 1) = 2
                                            End If
                                        Next

                                        '負担行と補正・査定後内容が空欄ではないとき、請求内容が取り消しで全面この箇所は検索対象外
                                        If a_SatCalculation(0) <> "" And a_SatCalculation(1) <> "" Then
                                            ' When both sides have a × word so far and this line's
                                            ' reason contains B, "B" is appended to every line of
                                            ' the block, walking backwards. This can happen on
                                            ' several lines, so one entry can collect more than
                                            ' one B.
                                            If InStr(a_KoteiLine(23), "B") >= 1 Then
                                                For KoteiBackNo = KoteiEdNo To KoteiStNo Step -1
                                                    a_DataSrcTmp(KoteiBackNo - KoteiStNo) = a_DataSrcTmp(KoteiBackNo - KoteiStNo) & "B"
                                                Next
                                            End If
                                        ElseIf a_SatCalculation(0) <> "" And a_SatCalculation(1) = "" And a_KoteiLine(24) = "" And a_KoteiLine(26) = "" Then
                                            ' X行目の請求内容が取り消しで、X-1行目移行に負担が存在しない場合
                                            a_PrevLine = Split(SateiData(k - 1), ",")
                                            If InStr(a_PrevLine(23), "B") >= 1 Then
                                                For KoteiBackNo = KoteiEdNo To KoteiStNo Step -1
                                                    a_DataSrcTmp(KoteiBackNo - KoteiStNo) = a_DataSrcTmp(KoteiBackNo - KoteiStNo) & "B"
                                                Next
                                            End If
                                        End If
                                    Next
                                End If

                                '明細リストビューへの書き出し
                                If DataFlag = True Then
                                    ' Write pass: one row per block line, numbered i + 1 like the
                                    ' receipt.
                                    For k = KoteiStNo To KoteiEdNo
                                        SateiFlag = True
                                        a_KoteiLine = Split(SateiData(k), ",")    'データ格納
                                        LinePowerFlag = New ListViewItem(CStr(i + 1))
                                        LineTmp = lsvMeisaiList
                                        LineTmp.Items.Add(LinePowerFlag)

                                        With LinePowerFlag
                                            .SubItems.Add(SatInfo(SatInfoNo).SatSeikyuDate)
                                            .SubItems.Add(SatInfo(SatInfoNo).SatSinryoDate)
                                            .SubItems.Add(SatInfo(SatInfoNo).SatRezeNo)
                                            .SubItems.Add(SatInfo(SatInfoNo).SatKamei)
                                            ' The 入外 column reads 入院 when SatKubun contains 入, and
                                            ' 外来 in every other case.
                                            If InStr(SatInfo(SatInfoNo).SatKubun, "入") >= 1 Then
                                                .SubItems.Add("入院")
                                            Else
                                                .SubItems.Add("外来")
                                            End If
                                            .SubItems.Add(SatInfo(SatInfoNo).SatIkaDPC)
                                            .SubItems.Add(SatInfo(SatInfoNo).SatName)
                                            ' カルテ番号等 uses field 18 when it is filled or on the
                                            ' receipt's first line. A blank on a block's first
                                            ' line takes field 18 of the receipt's first SateiData
                                            ' line, because the row above may belong to another
                                            ' block. Other blanks copy column 8 of the row above,
                                            ' which is Count - 2 since this row is already added.
                                            If k = SatInfo(SatInfoNo).SatRecSt Or a_KoteiLine(18) <> "" Then
                                                .SubItems.Add(a_KoteiLine(18))
                                            ElseIf k = KoteiStNo Then
                                                ' グループ先頭の行は、レセプト先頭行の値を補てんする
                                                .SubItems.Add(Split(SateiData(SatInfo(SatInfoNo).SatRecSt), ",")(18))
                                            Else
                                                ' 上の行より、空白なら上の値を補てんする
                                                .SubItems.Add(lsvMeisaiList.Items(lsvMeisaiList.Items.Count - 2).SubItems(8).Text)
                                            End If
                                            ' These columns hold fields 19, 22, 23, 25 and 27 as
                                            ' they are, with no fill-down.
                                            .SubItems.Add(a_KoteiLine(19))
                                            .SubItems.Add(a_KoteiLine(22))
                                            .SubItems.Add(a_KoteiLine(23))
                                            .SubItems.Add(a_KoteiLine(25))
                                            .SubItems.Add(a_KoteiLine(27))
                                        End With
                                        LineTmp = Nothing
                                    Next k
                                End If

                                j = KoteiEdNo
                            Else
                                ' j is not moved on here, so the next line is examined on its own.
                                DataFlag = False
                            End If

                        ' Types 1, 2 and 5 add no rows in this mode.
                        Case "1", "2", "5"

                        Case Else
                            'Nullの時
                    End Select
                Next
            Next

        Else
            '両方に値なし
        End If

        ' Sizes every column to its header text, replacing the width of 60, so longer cell values
        ' can be cut off on screen.
        lsvMeisaiList.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        Cursor = Cursors.Default
    End Sub
#Region "ウインドウ関連"
    ''' <summary>
    ''' Puts the window back in normal state as the form closes and sets the shared
    ''' Win_SateiViewFlag to False.
    ''' </summary>
    Private Sub Form_Win_SateiView_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        '-----終了時
        Me.WindowState = FormWindowState.Normal
        Win_SateiViewFlag = False
    End Sub
    ''' <summary>
    ''' Raised when a move or a resize ends. Saves the bounds as "Left,Top,Width,Height", so a
    ''' window at 100,50 sized 800×600 is stored as "100,50,800,600".
    ''' </summary>
    Private Sub Form_Win_SateiView_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        'サイズ記録
        Win_SateiViewSize = Me.Left & "," & Me.Top & "," & Me.Width & "," & Me.Height
        Exit Sub

    End Sub
#End Region
    ''' <summary>
    ''' Shared by three radio buttons, so it can run once for each radio whose state changes. Each
    ''' run acts on the Checked values at that moment.
    ''' </summary>
    Private Sub InfoAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdiInfoAll.CheckedChanged, rdiInfoSinryo.CheckedChanged, rdiInfoSeikyu.CheckedChanged
        ' With no assessment data, the pickers and panel keep their previous state.
        If UBound(SatInfo) < 0 Then Exit Sub
        '指定年月チェックボックス
        Dim i As Integer
        Dim strTmp As String
        Cursor.Current = Cursors.WaitCursor
        ' All months: the range panel is greyed with RGB 224,224,224, disabled, and both pickers
        ' are emptied.
        If rdiInfoAll.Checked = True Then
            pnlNengetuHani.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
            pnlNengetuHani.Enabled = False

            cmbNengetuSt.Items.Clear()
            cmbNengetuEd.Items.Clear()
        ElseIf rdiInfoSeikyu.Checked = True Then
            cmbNengetuSt.Items.Clear()
            cmbNengetuEd.Items.Clear()
            ' Adds each distinct converted request month in SatInfo order, with duplicates found
            ' by exact match in the start list. Both pickers get the same items, so their indexes
            ' line up: months A, B, A give the items A, B.
            For i = 0 To UBound(SatInfo)
                strTmp = WarekiToSeireki(SatInfo(i).SatSeikyuDate)
                If cmbNengetuSt.FindStringExact(strTmp) = -1 Then
                    cmbNengetuSt.Items.Add(strTmp)
                    cmbNengetuEd.Items.Add(strTmp)
                End If
            Next
            ' Both pickers default to the last distinct month added, which gives a one-month
            ' range. SatInfo has at least one entry here, so there is at least one item and the
            ' index is never -1.
            cmbNengetuSt.SelectedIndex = cmbNengetuEd.Items.Count - 1
            cmbNengetuEd.SelectedIndex = cmbNengetuEd.Items.Count - 1
            ' A light grey panel is the enabled state, as opposed to the RGB 224 grey of the
            ' all-months state.
            pnlNengetuHani.BackColor = Color.LightGray
            pnlNengetuHani.Enabled = True

        ElseIf rdiInfoSinryo.Checked = True Then
            cmbNengetuSt.Items.Clear()
            cmbNengetuEd.Items.Clear()
            ' Same distinct-month fill as the request-month branch, but from SatSinryoDate.
            For i = 0 To UBound(SatInfo)
                strTmp = WarekiToSeireki(SatInfo(i).SatSinryoDate)
                If cmbNengetuSt.FindStringExact(strTmp) = -1 Then
                    cmbNengetuSt.Items.Add(strTmp)
                    cmbNengetuEd.Items.Add(strTmp)
                End If
            Next
            ' Same default as the request-month branch: both pickers select the last distinct
            ' month.
            cmbNengetuSt.SelectedIndex = cmbNengetuEd.Items.Count - 1
            cmbNengetuEd.SelectedIndex = cmbNengetuEd.Items.Count - 1
            pnlNengetuHani.BackColor = Color.LightGray
            pnlNengetuHani.Enabled = True
        End If
        Cursor.Current = Cursors.Default

    End Sub
    Private Sub Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Enter in any of these text boxes clicks the search button. The key press is not marked
    ''' handled, so the text box still receives it, and other keys pass through unchanged.
    ''' </summary>
    Private Sub KarteNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtKarteNo.KeyPress, txtTen14.KeyPress, txtTen13.KeyPress, txtTen10.KeyPress, txtTen97.KeyPress, txtTen90.KeyPress, txtTen80.KeyPress, txtTen70.KeyPress, txtTen60.KeyPress, txtTen50.KeyPress, txtTen40.KeyPress, txtTen30.KeyPress, txtTen20.KeyPress, txtTenTotal.KeyPress, txtName.KeyPress, txtSateiItem.KeyPress
        '共通EnterKey押下処理
        If e.KeyChar = ChrW(Keys.Enter) Then btnSearch.PerformClick()
    End Sub
End Class
