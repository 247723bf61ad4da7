' Filters the loaded assessment records by the search controls on this form and lists each one
' that passes in lsvSateiList. MakeSateiList walks SatInfo once. A record must pass the enabled
' header filters (dates, billing body, outpatient or inpatient, department, reason letters, chart
' number, name). When search words are given, at least one of its detail lines in SateiData, from
' SatRecSt onward, must also match, and then the record must pass the point-threshold boxes. The
' shared SateiInfoMatch and SateiDataStrMatch arrays are rebuilt on every search, and rows are
' appended to the list without clearing it here.
Partial Public Class Form_Win_SateiView
    Inherits System.Windows.Forms.Form

    Private Sub MakeSateiList()
        ' No assessment record, or an empty first data line (no assessment read), counts as no
        ' data. A single record has upper bound 0. This exit comes before the log is deleted.
        If UBound(SatInfo) < 0 Or SateiData(0) = "" Then Exit Sub
        Dim Cnt1, Cnt2, Cnt3 As Integer
        Dim ListCnt As Integer = 0
        Dim SatDate As String
        Dim StrJoken() As String = Split(StrConv(txtSateiItem.Text, VbStrConv.Katakana + VbStrConv.Uppercase), "　")
        Dim Cnt4 As Integer
        Dim StrWk As String
        Dim OutStr As String
        Dim ZogenFlg As Boolean
        Dim HitFlg As Boolean
        Dim WkArray() As String
        Dim ErrFlg As Boolean = False
        Dim ArrowQty As Integer = 0
        Dim NextRowNum As Boolean
        Dim MatchFlg As Boolean
        Dim ErrPos As Integer
        Dim ZogenStartRow As Integer
        Dim ZogenArrow1, ZogenArrow2, ZogenArrow3 As String
        Dim ZogenPrice As String

        Cursor.Current = Cursors.WaitCursor

        ' The log is removed at the start of each search, so afterwards it holds only what the
        ' Catch block below appended during this search.
        If IO.File.Exists(ProcFolder & "SateiError.log") Then IO.File.Delete(ProcFolder & "SateiError.log")

        ' ReDim without Preserve gives fresh zeroed arrays, sized to the records and to the data
        ' lines. Below, 1 is set for each listed record and for each detail line that matched the
        ' words.
        ReDim SateiInfoMatch(UBound(SatInfo))
        ReDim SateiDataStrMatch(UBound(SateiData))

        For Cnt1 = 0 To UBound(SatInfo)

            MatchFlg = True
            ' The date is converted from the era form and compared as text against the combo
            ' texts, so both must share one fixed-width format for the comparison to order dates
            ' correctly. Both bounds are inclusive, and when neither radio button is set no date
            ' check is made.
            If rdiInfoSeikyu.Checked = True Then
                SatDate = WarekiToSeireki(SatInfo(Cnt1).SatSeikyuDate)
                If SatDate < cmbNengetuSt.Text _
                Or cmbNengetuEd.Text < SatDate Then MatchFlg = False
            ElseIf rdiInfoSinryo.Checked = True Then
                SatDate = WarekiToSeireki(SatInfo(Cnt1).SatSinryoDate)
                If SatDate < cmbNengetuSt.Text _
                Or cmbNengetuEd.Text < SatDate Then MatchFlg = False
            End If

            ' Each checked box narrows the result: Syaho keeps only billing body 1 and Kokuho only
            ' 2, so checking both rejects every record. Likewise, Gairai and Nyuin together keep
            ' only categories containing both "外" and "入".
            If chkSyaho.Checked = True And SatInfo(Cnt1).SatSeikyuKikan <> 1 Then MatchFlg = False
            If chkKokuho.Checked = True And SatInfo(Cnt1).SatSeikyuKikan <> 2 Then MatchFlg = False
            If chkGairai.Checked = True And InStr(SatInfo(Cnt1).SatKubun, "外") = 0 Then MatchFlg = False
            If chkNyuin.Checked = True And InStr(SatInfo(Cnt1).SatKubun, "入") = 0 Then MatchFlg = False
            ' Index 0 of the department combo means any department; any other selection needs an
            ' exact text match.
            If cmbKamei.SelectedIndex <> 0 And SatInfo(Cnt1).SatKamei <> cmbKamei.Text Then MatchFlg = False


            ' Checked letters combine as OR, so a record passes when its reason text contains at
            ' least one of them. With A and C checked, "BC" passes and "BD" fails; with no letter
            ' checked, no reason filter applies.
            If chkSateiA.Checked = True _
            Or chkSateiB.Checked = True _
            Or chkSateiC.Checked = True _
            Or chkSateiD.Checked = True Then
                ZogenFlg = False
                If chkSateiA.Checked = True And InStr(SatInfo(Cnt1).SatSateiJiyuu, "A") >= 1 Then ZogenFlg = True
                If chkSateiB.Checked = True And InStr(SatInfo(Cnt1).SatSateiJiyuu, "B") >= 1 Then ZogenFlg = True
                If chkSateiC.Checked = True And InStr(SatInfo(Cnt1).SatSateiJiyuu, "C") >= 1 Then ZogenFlg = True
                If chkSateiD.Checked = True And InStr(SatInfo(Cnt1).SatSateiJiyuu, "D") >= 1 Then ZogenFlg = True
                If ZogenFlg = False Then MatchFlg = False
            End If

            ' The chart number must match exactly, while the name below only has to contain the
            ' entered text.
            If txtKarteNo.Text <> "" Then
                If SatInfo(Cnt1).SatKarteNo <> txtKarteNo.Text Then MatchFlg = False
            End If

            If txtName.Text <> "" Then
                If InStr(SatInfo(Cnt1).SatName, txtName.Text) = 0 Then MatchFlg = False
            End If

            If MatchFlg = True Then
                ' The word search runs only for records that passed the filters above. If a step
                ' inside the Try fails, the failure is logged and hits found before it still
                ' count.
                If StrJoken(0) <> "" Then

                    HitFlg = False
                    ZogenArrow1 = ""
                    ZogenArrow3 = ""
                    ZogenArrow2 = ""
                    ZogenPrice = ""
                    Try
                        ' Scans the record's detail lines and always reads the following line too.
                        ' Lines are comma-separated: a numeric field 19 starts a group, field 23
                        ' may hold letters A to D, and fields 25 and 27 are lists separated by
                        ' full-width spaces.
                        For Cnt2 = SatInfo(Cnt1).SatRecSt To SatInfo(Cnt1).SatRecEd

                            ' ErrPos records the last step reached so the log shows where a
                            ' malformed line failed. For example, a line with fewer than 26 fields
                            ' fails while ErrPos is still 1, when field 25 is read.
                            ErrPos = 0

                            Dim WkArray1() As String
                            Dim WkArray2() As String
                            WkArray1 = Split(SateiData(Cnt2), ",")
                            WkArray2 = Split(SateiData(Cnt2 + 1), ",")

                            ErrPos = 1
                            ' A following line whose first field is empty or "1" ends this
                            ' record's scan before the current line is tested.
                            If WkArray2(0) = "" _
                            Or WkArray2(0) = "1" Then
                                Exit For
                            End If

                            Dim wkSatTen As String() = Split(WkArray1(25), "　")
                            Dim wkSatSiryo As String() = Split(WkArray1(27), "　")

                            ErrPos = 2
                            ' NextRowNum tells whether the following line continues the repeat
                            ' group; when it doesn't, the current line is the last of its group.
                            If IsNumeric(WkArray2(19)) = True Then
                                '次行が数値の場合（行が繰り返し行の場合）
                                NextRowNum = True
                            Else
                                NextRowNum = False
                            End If

                            ErrPos = 3
                            ' A numeric field 19 starts a new group: this row becomes the anchor
                            ' for the backward scan, and the "×" values carried over from earlier
                            ' lines are cleared. ZogenStartRow is declared once for the whole
                            ' method, not reset per record.
                            If IsNumeric(WkArray1(19)) = True Then
                                'カルテNoの場合
                                ZogenStartRow = Cnt2
                                ZogenArrow1 = ""
                                ZogenArrow3 = ""
                                ZogenArrow2 = ""
                                ZogenPrice = ""
                            End If

                            ErrPos = 4
                            For Cnt4 = 0 To UBound(wkSatTen)
                                ErrPos = 5
                                If InStr(wkSatTen(Cnt4), "×") >= 1 Then
                                    ErrPos = 6
                                    WkArray = Split(wkSatTen(Cnt4), "×")
                                    ZogenArrow1 = WkArray(0)
                                    ZogenArrow2 = WkArray(1)
                                    ErrPos = 7
                                End If
                            Next

                            ErrPos = 8
                            For Cnt4 = 0 To UBound(wkSatSiryo)
                                ErrPos = 9
                                If InStr(wkSatSiryo(Cnt4), "×") >= 1 Then
                                    ErrPos = 10
                                    Dim WkArray3() As String = Split(wkSatSiryo(Cnt4), "×")
                                    ZogenArrow3 = WkArray3(0)
                                    ZogenPrice = WkArray3(1)
                                    ErrPos = 11

                                End If
                            Next

                            ErrPos = 12
                            'StrJokenはAND条件で入力されているので、分割して判断
                            ArrowQty = 0
                            ZogenFlg = True

                            ' Only lines whose field 23 holds one of A to D are tested, and
                            ' ArrowQty 0 skips the line. A lettered line that is the group start
                            ' or the group's last line gets 1; a lettered line in the middle of a
                            ' group gets 2, which also triggers the backward scan.
                            If InStr(WkArray1(23), "A") >= 1 _
                            Or InStr(WkArray1(23), "B") >= 1 _
                            Or InStr(WkArray1(23), "C") >= 1 _
                            Or InStr(WkArray1(23), "D") >= 1 Then
                                ErrPos = 13

                                If Cnt2 = ZogenStartRow Then
                                    '検索開始行と同一の場合：ＡＢＣＤ可能
                                    ErrPos = 14
                                    ArrowQty = 1
                                ElseIf NextRowNum = False Then
                                    '繰り返し行の最後の時だけＡ以外もチェックする
                                    ErrPos = 15
                                    ArrowQty = 1
                                Else
                                    '検索開始行じゃなくて繰り返し行じゃない場合→Ａのみ
                                    ErrPos = 16
                                    ArrowQty = 2
                                End If

                            End If

                            ErrPos = 17
                            If ArrowQty <> 0 Then
                                ErrPos = 18
                                For Each StrWk In StrJoken
                                    ErrPos = 19
                                    If InStr(StrConv(WkArray1(25), VbStrConv.Katakana + VbStrConv.Uppercase), StrWk) = 0 Then
                                        ErrPos = 20
                                        ZogenFlg = False
                                    End If
                                Next
                                ErrPos = 21
                                If ZogenFlg = True Then
                                    ErrPos = 22
                                    SateiDataStrMatch(Cnt2) = 1
                                    HitFlg = True
                                    ErrPos = 23
                                End If
                            End If

                            ErrPos = 24
                            If ArrowQty = 2 Then

                                ErrPos = 25
                                'Ａの行の場合は、そこに数値やJPOが入っているかチェック
                                If ZogenArrow2 <> "" And ZogenArrow2 <> ZogenPrice Then
                                    ErrPos = 26
                                    For Cnt3 = Cnt2 To ZogenStartRow Step -1
                                        ErrPos = 27
                                        ZogenFlg = True
                                        For Each StrWk In StrJoken
                                            ErrPos = 28
                                            WkArray2 = Split(SateiData(Cnt3), ",")
                                            ErrPos = 29
                                            If InStr(StrConv(WkArray2(25), VbStrConv.Katakana + VbStrConv.Uppercase), StrWk) = 0 Then
                                                ErrPos = 30
                                                ZogenFlg = False
                                            End If
                                        Next
                                        ErrPos = 31
                                        If ZogenFlg = True Then
                                            ErrPos = 32
                                            SateiDataStrMatch(Cnt2) = 1
                                            HitFlg = True
                                            ErrPos = 33
                                        End If
                                    Next
                                End If
                            End If

                            ErrPos = 34
                            ' When the following line is the last element of SateiData or beyond
                            ' it, the counter is advanced one extra step, so the For moves two
                            ' lines at once.
                            If UBound(SateiData) <= Cnt2 + 1 Then
                                Cnt2 += 1
                            End If
                        Next

                    Catch ex As Exception
                        ' Any exception ends this record's scan. It appends the time, the message,
                        ' ErrPos and both raw lines to the log, and sets ErrFlg for the message
                        ' shown after the loop.
                        Dim FNum As Integer = FreeFile()
                        FileOpen(FNum, ProcFolder & "SateiError.log", OpenMode.Append)
                        PrintLine(FNum, Date.Now & "," & ex.Message & ",ErrPosition=" & ErrPos & vbCrLf & "SataiData(Cnt2)   : " & SateiData(Cnt2) & vbCrLf & "SataiData(Cnt2+1) : " & SateiData(Cnt2 + 1))
                        FileClose(FNum)
                        ErrFlg = True
                    End Try

                    If HitFlg = False Then
                        MatchFlg = False
                    End If
                End If
            End If

            ' Point boxes act as minimum magnitudes: a record is dropped when an entered number
            ' exceeds the absolute value of its counterpart. So -80 and 80 both pass a box holding
            ' 80 but fail one holding 100. These checks run even for records that are already
            ' rejected.
            If txtTen10.Text <> "" _
            Or txtTen13.Text <> "" _
            Or txtTen14.Text <> "" _
            Or txtTen20.Text <> "" _
            Or txtTen30.Text <> "" _
            Or txtTen40.Text <> "" _
            Or txtTen50.Text <> "" _
            Or txtTen60.Text <> "" _
            Or txtTen70.Text <> "" _
            Or txtTen80.Text <> "" _
            Or txtTen90.Text <> "" _
            Or txtTen97.Text <> "" _
            Or txtTenTotal.Text <> "" Then
                ' The "･"-separated points map by position: element 0 to txtTen10, 1 to txtTen13,
                ' 2 to txtTen14, then elements 3 to 11 to txtTen20 through txtTen97.
                Dim wkSikiArray() As String = Split(SatInfo(Cnt1).SatSikibetuZogenTen, "･")
                If txtTen10.Text <> "" Then
                    If CInt(txtTen10.Text) > Math.Abs(CInt(wkSikiArray(0))) Then
                        MatchFlg = False
                    End If
                End If
                If txtTen13.Text <> "" Then
                    If CInt(txtTen13.Text) > Math.Abs(CInt(wkSikiArray(1))) Then
                        MatchFlg = False
                    End If
                End If
                If txtTen14.Text <> "" Then
                    If CInt(txtTen14.Text) > Math.Abs(CInt(wkSikiArray(2))) Then
                        MatchFlg = False
                    End If
                End If
                If txtTen20.Text <> "" Then
                    If CInt(txtTen20.Text) > Math.Abs(CInt(wkSikiArray(3))) Then
                        MatchFlg = False
                    End If
                End If
                If txtTen30.Text <> "" Then
                    If CInt(txtTen30.Text) > Math.Abs(CInt(wkSikiArray(4))) Then
                        MatchFlg = False
                    End If
                End If
                If txtTen40.Text <> "" Then
                    If CInt(txtTen40.Text) > Math.Abs(CInt(wkSikiArray(5))) Then
                        MatchFlg = False
                    End If
                End If
                If txtTen50.Text <> "" Then
                    If CInt(txtTen50.Text) > Math.Abs(CInt(wkSikiArray(6))) Then
                        MatchFlg = False
                    End If
                End If
                If txtTen60.Text <> "" Then
                    If CInt(txtTen60.Text) > Math.Abs(CInt(wkSikiArray(7))) Then
                        MatchFlg = False
                    End If
                End If
                If txtTen70.Text <> "" Then
                    If CInt(txtTen70.Text) > Math.Abs(CInt(wkSikiArray(8))) Then
                        MatchFlg = False
                    End If
                End If
                If txtTen80.Text <> "" Then
                    If CInt(txtTen80.Text) > Math.Abs(CInt(wkSikiArray(9))) Then
                        MatchFlg = False
                    End If
                End If
                If txtTen90.Text <> "" Then
                    If CInt(txtTen90.Text) > Math.Abs(CInt(wkSikiArray(10))) Then
                        MatchFlg = False
                    End If
                End If
                If txtTen97.Text <> "" Then
                    If CInt(txtTen97.Text) > Math.Abs(CInt(wkSikiArray(11))) Then
                        MatchFlg = False
                    End If
                End If
                If txtTenTotal.Text <> "" Then
                    Dim wkHokenKouhi() As String = Split(SatInfo(Cnt1).SatHokenKouhi, "･")
                    Dim wkZogenArray() As String = Split(SatInfo(Cnt1).SatZogenTen, "･")
                    ' When an insurance number is present, the total uses element 0. Otherwise the
                    ' four public-expense elements are summed before taking the absolute value:
                    ' -30, 10, 0, 0 gives 20, so a box holding 25 rejects the record.
                    If wkHokenKouhi(0) <> "" Then
                        '保険＋公費での計算
                        If CInt(txtTenTotal.Text) > Math.Abs(CInt(wkZogenArray(0))) Then
                            MatchFlg = False
                        End If
                    Else
                        '公費のみでの計算（複数公費同時に請求された場合）
                        If CInt(txtTenTotal.Text) > Math.Abs(CInt(wkZogenArray(1)) + CInt(wkZogenArray(2)) + CInt(wkZogenArray(3)) + CInt(wkZogenArray(4))) Then
                            MatchFlg = False
                        End If
                    End If
                End If

            End If

            If MatchFlg = True Then

                SateiInfoMatch(Cnt1) = 1

                ListCnt = ListCnt + 1
                Dim lvi As New ListViewItem(ListCnt)
                With lsvSateiList
                    .Items.Add(lvi)
                    lvi.SubItems.Add(Nengappi(SatInfo(Cnt1).SatSeikyuDate, 5))  '請求年月
                    lvi.SubItems.Add(Nengappi(SatInfo(Cnt1).SatSinryoDate, 5))  '診療年月
                    ' Any billing body other than 1 is shown as 国保.
                    If SatInfo(Cnt1).SatSeikyuKikan = 1 Then    '請求機関
                        lvi.SubItems.Add("社保")
                    Else
                        lvi.SubItems.Add("国保")
                    End If
                    lvi.SubItems.Add(SatInfo(Cnt1).SatKarteNo)  'カルテNo
                    lvi.SubItems.Add(SatInfo(Cnt1).SatName)     '氏名
                    lvi.SubItems.Add(SatInfo(Cnt1).SatKamei)
                    If InStr(SatInfo(Cnt1).SatKubun, "入") >= 1 Then lvi.SubItems.Add("入院") Else lvi.SubItems.Add("外来") '外来or入院

                    lvi.SubItems.Add(SatInfo(Cnt1).SatIkaDPC)   '医科DPC

                    Dim wkKouhi() As String = Split(SatInfo(Cnt1).SatHokenKouhi, "･")
                    ' Six-character insurance numbers get two leading spaces; numbers of any other
                    ' length are shown as they are.
                    If Len(wkKouhi(0)) = 6 Then
                        lvi.SubItems.Add("  " & wkKouhi(0))      '保険番号
                    Else
                        lvi.SubItems.Add(wkKouhi(0))      '保険番号
                    End If

                    lvi.SubItems.Add(wkKouhi(1))    '公費番号1
                    lvi.SubItems.Add(wkKouhi(2))    '公費番号2
                    lvi.SubItems.Add(wkKouhi(3))    '公費番号3
                    lvi.SubItems.Add(wkKouhi(4))    '公費番号4

                    Dim wkTen() As String = Split(SatInfo(Cnt1).SatZogenTen, "･")
                    Dim wkKin() As String = Split(SatInfo(Cnt1).SatZogenKin, "･")
                    Dim wkSyoku() As String = Split(SatInfo(Cnt1).SatZogenSyoku, "･")

                    ' The amount columns follow the same rule as the total filter: element 0 when
                    ' an insurance number exists, otherwise the sum of elements 1 to 4.
                    If wkKouhi(0) <> "" Then
                        lvi.SubItems.Add(wkTen(0)) '保険点数
                        lvi.SubItems.Add(wkKin(0)) '負担金額
                        lvi.SubItems.Add(wkSyoku(0)) '食事標準負担額
                    Else
                        lvi.SubItems.Add(CInt(wkTen(1)) + CInt(wkTen(2)) + CInt(wkTen(3)) + CInt(wkTen(4))) '保険点数
                        lvi.SubItems.Add(CInt(wkKin(1)) + CInt(wkKin(2)) + CInt(wkKin(3)) + CInt(wkKin(4))) '負担金額
                        lvi.SubItems.Add(CInt(wkSyoku(1)) + CInt(wkSyoku(2)) + CInt(wkSyoku(3)) + CInt(wkSyoku(4))) '食事標準負担額
                    End If

                    OutStr = ""

                    ' Letters are output in fixed A-B-C-D order, each at most once, whatever the
                    ' order or repetition in the reason text, so "DBB" shows as "BD".
                    If InStr(SatInfo(Cnt1).SatSateiJiyuu, "A") >= 1 Then
                        OutStr = OutStr & "A"

                    End If

                    If InStr(SatInfo(Cnt1).SatSateiJiyuu, "B") >= 1 Then
                        OutStr = OutStr & "B"

                    End If

                    If InStr(SatInfo(Cnt1).SatSateiJiyuu, "C") >= 1 Then
                        OutStr = OutStr & "C"
                    End If

                    If InStr(SatInfo(Cnt1).SatSateiJiyuu, "D") >= 1 Then
                        OutStr = OutStr & "D"
                    End If

                    lvi.SubItems.Add(OutStr) 'ABCD


                    Dim wkSikiArray() As String = Split(SatInfo(Cnt1).SatSikibetuZogenTen, "･")
                    ' Adds one column per point element. With twelve elements, as the filter above
                    ' reads, they fill sub-items 18 to 29, which puts Cnt1 at index 30.
                    For Each OutStr In wkSikiArray
                        lvi.SubItems.Add(OutStr)
                    Next

                    lvi.SubItems.Add(Cnt1)
                    ' SubItems(0) is the row text, so index 6 is the department, and rows without
                    ' one get a silver background.
                    If lvi.SubItems(6).Text = "" Then
                        lvi.BackColor = Color.Silver
                    End If

                End With
            End If

        Next

        ' ErrFlg only triggers this message; rows already added stay in the list.
        If ErrFlg = True Then MsgBox("検索処理中にエラーが見つかり、以下のファイルへ出力しました。" & ProcFolder & "SateiError.log", , "検索実行")

        lsvSateiList.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)

        ' Column 30 holds the SatInfo index and is hidden only after the header-size resize,
        ' because that resize would otherwise widen it again.
        lsvSateiList.Columns(30).Width = 0
        Cursor.Current = Cursors.Default

    End Sub


End Class
