''' <summary>
''' Shows a per-day tally of billing items for the receipts chosen elsewhere in the program, as a
''' list with one column for each day 1 to 31, plus a total column and a unit column. Make_Nikkei
''' does the work: it reads each chosen receipt's record range into a string matrix, then merges the
''' matrix rows into the list in order of identification code and item code, and finally adds
''' totals, warning colours, search and threshold highlights and column widths. A timer compares
''' snapshot fields with the shared display globals and rebuilds when the shown receipt or mode
''' changes, while the combo boxes, search box, threshold box and check boxes rebuild on user input.
''' ReMakeFlag and SetupFlag stop those handlers from rebuilding while the form sets its own
''' controls. The chosen combo indices and the window bounds are written back to shared globals, and
''' Load reads them back.
''' </summary>
Public Class Form_Win_Nikkei
    '日計表

    Dim Nikkei_RezeptDispSinryoNengetu As Integer = RezeptDispSinryoNengetu
    ''' <summary>
    ''' Snapshots of the shared display state, taken when the form is created. The timer compares
    ''' them with the live globals to detect that the receipt, detail number, type, treatment month
    ''' or coding mode changed.
    ''' </summary>
    Dim Nikkei_RezeptDispNo As Integer = RezeptDispNo
    Dim Nikkei_RezeptDispType As Integer = RezeptDispType
    Dim Nikkei_RezeptDispMeisaiNo As Integer = RezeptDispMeisaiNo
    Dim NikkeiCDFlag As Integer = Win_NikkeiCDFlag
    ''' <summary>
    ''' False only while Load sets the four combo boxes, so their shared SelectedIndexChanged
    ''' handler neither rebuilds nor overwrites the saved globals mid-setup.
    ''' </summary>
    Dim ReMakeFlag As Boolean = True
    ''' <summary>
    ''' True until Load finishes resetting the filter controls, and again while btnClear resets
    ''' them, so those resets cause one rebuild instead of one per control.
    ''' </summary>
    Dim SetupFlag As Boolean = True
    ''' <summary>
    ''' Last search text and threshold text committed with Enter; pressing Enter again with the same
    ''' text skips the rebuild.
    ''' </summary>
    Dim SearchStrBak As String = ""
    Dim SuuOverBak As String = ""

    ''' <summary>
    ''' Restores the bounds from the comma-separated Left,Top,Width,Height string saved by
    ''' ResizeEnd, then clamps the position into the primary screen's working area. For example,
    ''' with a working area 1920 pixels wide, an 800-wide form saved at Left 1500 is moved to 1120.
    ''' Only the position is clamped; the size is used as saved.
    ''' </summary>
    Private Sub Form_Win_Nikkei_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ComSize() As String

        ComSize = Split(Win_NikkeiSize, ",")
        Me.Left = ComSize(0)
        Me.Top = ComSize(1)
        Me.Width = ComSize(2)
        Me.Height = ComSize(3)
        If Me.Left < 0 Then
            Me.Left = 0
        ElseIf Me.Left > Screen.PrimaryScreen.WorkingArea.Width - Me.Width Then
            Me.Left = Screen.PrimaryScreen.WorkingArea.Width - Me.Width
        End If
        If Me.Top < 0 Then
            Me.Top = 0
        ElseIf Me.Top > Screen.PrimaryScreen.WorkingArea.Height - Me.Height Then
            Me.Top = Screen.PrimaryScreen.WorkingArea.Height - Me.Height
        End If

        ' The columns must exist before Make_Nikkei writes sub-items by index.
        NikkeiClear()
        ' Setting SelectedIndex raises the shared combo handler; with ReMakeFlag false it returns
        ' at once, so the saved indices are applied without four rebuilds.
        ReMakeFlag = False
        cmbNikkeiSyoryaku.SelectedIndex = Win_NikkeiSyoryaku '日計表状態設定
        cmbNikkeiNyugai.SelectedIndex = Win_NikkeiNyugai 'コンボボックスの初期セット
        cmbNikkeiDTanni.SelectedIndex = Win_NikkeiDTanni
        cmbNikkeiTanni.SelectedIndex = Win_NikkeiTanni
        ReMakeFlag = True

        ' The button captions double as state: "＞" means the filter panel is collapsed, and
        ' Make_Nikkei reads btnSearchStrType.Text to choose all-terms matching (項目名にすべて含む) or
        ' any-term matching.
        btnDispChange.Text = "＞"
        pnlListEdit.Width = 28
        btnSearchStrType.Text = "項目名にすべて含む"
        txtSearchStr.Text = ""
        chk2Day.Checked = False
        cmbSyubetu.SelectedIndex = 0
        txtSuuOver.Text = ""

        ' From here on, the filter controls' handlers rebuild on change.
        SetupFlag = False

        Make_Nikkei()

        ' The timer starts only after the first build, so its first tick compares against
        ' snapshots that match what is shown.
        Timer_DispRezeptCheck.Enabled = True
    End Sub

    ''' <summary>
    ''' Builds the fixed 36-column layout that Make_Nikkei depends on: 0 identification code, 1 item
    ''' code (zero width, used as a hidden key and as the hit marker), 2 item name, 3 total, 4 to 34
    ''' for days 1 to 31, and 35 unit. Day n is therefore sub-item 3 + n everywhere in this form.
    ''' </summary>
    Private Sub NikkeiClear()
        With lsvNikkei

            ' Clear removes the columns as well as the items, so the column set is rebuilt from
            ' nothing.
            .Clear()
            ' Sorting is off because Make_Nikkei places each row itself by insertion.
            .Sorting = SortOrder.None
            .Columns.Add("診区", 40, HorizontalAlignment.Left)
            .Columns.Add("レセプト電算コード", 0, HorizontalAlignment.Left)
            .Columns.Add("項目名", 112, HorizontalAlignment.Left)
            .Columns.Add("合計", 48, HorizontalAlignment.Right)
            .Columns.Add("１", 26, HorizontalAlignment.Right)
            .Columns.Add("２", 26, HorizontalAlignment.Right)
            .Columns.Add("３", 26, HorizontalAlignment.Right)
            .Columns.Add("４", 26, HorizontalAlignment.Right)
            .Columns.Add("５", 26, HorizontalAlignment.Right)
            .Columns.Add("６", 26, HorizontalAlignment.Right)
            .Columns.Add("７", 26, HorizontalAlignment.Right)
            .Columns.Add("８", 26, HorizontalAlignment.Right)
            .Columns.Add("９", 26, HorizontalAlignment.Right)
            .Columns.Add("10", 26, HorizontalAlignment.Right)
            .Columns.Add("11", 26, HorizontalAlignment.Right)
            .Columns.Add("12", 26, HorizontalAlignment.Right)
            .Columns.Add("13", 26, HorizontalAlignment.Right)
            .Columns.Add("14", 26, HorizontalAlignment.Right)
            .Columns.Add("15", 26, HorizontalAlignment.Right)
            .Columns.Add("16", 26, HorizontalAlignment.Right)
            .Columns.Add("17", 26, HorizontalAlignment.Right)
            .Columns.Add("18", 26, HorizontalAlignment.Right)
            .Columns.Add("19", 26, HorizontalAlignment.Right)
            .Columns.Add("20", 26, HorizontalAlignment.Right)
            .Columns.Add("21", 26, HorizontalAlignment.Right)
            .Columns.Add("22", 26, HorizontalAlignment.Right)
            .Columns.Add("23", 26, HorizontalAlignment.Right)
            .Columns.Add("24", 26, HorizontalAlignment.Right)
            .Columns.Add("25", 26, HorizontalAlignment.Right)
            .Columns.Add("26", 26, HorizontalAlignment.Right)
            .Columns.Add("27", 26, HorizontalAlignment.Right)
            .Columns.Add("28", 26, HorizontalAlignment.Right)
            .Columns.Add("29", 26, HorizontalAlignment.Right)
            .Columns.Add("30", 26, HorizontalAlignment.Right)
            .Columns.Add("31", 26, HorizontalAlignment.Right)
            .Columns.Add("単位", 48, HorizontalAlignment.Left)

        End With
    End Sub

    ''' <summary>
    ''' Polls for changes in the shared display state. The timer is disabled while the handler runs,
    ''' so a slow rebuild cannot re-enter, and it is re-enabled at the end. While Win_Update_Stop is
    ''' true nothing is compared and the snapshots stay stale, so the change is picked up once
    ''' updates resume.
    ''' </summary>
    Private Sub Timer_NikkeiCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_DispRezeptCheck.Tick
        Timer_DispRezeptCheck.Enabled = False
        If Win_Update_Stop = True Then
            Timer_DispRezeptCheck.Enabled = True
            Exit Sub
        End If

        ' At most one rebuild per tick, however many values changed. NikkeiReDispFlag is an
        ' explicit request from elsewhere and is cleared only after its rebuild.
        If RezeptDispNo <> Nikkei_RezeptDispNo Then
            Make_Nikkei()
        ElseIf RezeptDispMeisaiNo <> Nikkei_RezeptDispMeisaiNo Then
            Make_Nikkei()
        ElseIf RezeptDispType <> Nikkei_RezeptDispType Then
            Make_Nikkei()
        ElseIf RezeptDispSinryoNengetu <> Nikkei_RezeptDispSinryoNengetu Then
            Make_Nikkei()
        ElseIf NikkeiCDFlag <> Win_NikkeiCDFlag Then
            Make_Nikkei()
        ElseIf NikkeiReDispFlag = True Then
            Make_Nikkei()
            NikkeiReDispFlag = False
        End If
        ' The snapshots are refreshed on every tick that gets this far, so each change leads to a
        ' single rebuild.
        Nikkei_RezeptDispNo = RezeptDispNo
        Nikkei_RezeptDispMeisaiNo = RezeptDispMeisaiNo
        NikkeiCDFlag = Win_NikkeiCDFlag
        Nikkei_RezeptDispType = RezeptDispType
        Nikkei_RezeptDispSinryoNengetu = RezeptDispSinryoNengetu
        Timer_DispRezeptCheck.Enabled = True
    End Sub

    Private Sub Form_Win_Nikkei_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Returns the window to normal state and clears the shared Win_NikkeiFlag as the form
        ' closes.
        Me.WindowState = FormWindowState.Normal
        Win_NikkeiFlag = False
    End Sub

    ''' <summary>
    ''' Rebuilds the whole list from scratch in two passes. Pass one copies each qualifying record
    ''' of each selected receipt into Nikkei, a matrix indexed (field, row) with 41 fields: 0 record
    ''' type, 1 date converted by WarekiToSeireki, 2 RISeikyuKikan, 3 RINyuGai, 4 identification
    ''' code, 5 item code, 6 name, 7 unit, 8 and 9 quantity fields, and 10 to 40 counts for days 1
    ''' to 31. Pass two merges those rows into lsvNikkei, then totals, colours, filters and sizes
    ''' the columns.
    ''' </summary>
    Private Sub Make_Nikkei()

        Dim Contents() As String
        Dim SinryoDate As Integer
        Dim NikkeiDate As Boolean
        Dim Nikkei(,) As String
        Dim NikkeiCount As Integer = 0
        Dim FindRow As Integer = 0
        Dim NikkeiSinryoDate As Integer
        Dim ViewFlag As Boolean
        Dim DispFlag As Boolean
        Dim SinkuName As String = ""
        Dim SuuOver As Single
        Dim NowTotal As Double
        Dim Flag As Boolean
        Dim ItemStr As String
        Dim Head_StEd() As String
        Dim Head_St As Integer
        Dim Head_Ed As Integer

        ' The title depends on the coding mode. Mode 0 tallies SI, IY and TO records; mode 1
        ' tallies CD records.
        If Win_NikkeiCDFlag = 0 Then
            Me.Text = "日計表"
        Else
            Me.Text = "コーディングデータ集計表"
        End If

        lsvNikkei.Items.Clear()
        ' With no receipts loaded, the list stays empty under the base title.
        If RezeptMax_All = 0 Then Exit Sub

        ' RezeptDispNo is one-based, so RInfo is indexed with RezeptDispNo - 1. JyuranRezeptNo
        ' holds zero-based indices, as the comparison with CStr(RezeptDispNo - 1) below shows.
        Me.Text = Me.Text & "　カルテ番号：" & RInfo(RezeptDispNo - 1).RSKarteNo & "　患者氏名：" & RInfo(RezeptDispNo - 1).RSName

        Contents = Split(JyuranRezeptNo, ",")
        SinryoDate = RInfo(RezeptDispNo - 1).RISinryoDate
        ' Starts as a single empty row; the first qualifying receipt replaces it instead of
        ' growing it.
        ReDim Nikkei(40, 0)

        ' Row is the next matrix row to write. It advances once per record in the range, used or
        ' not, so unused rows stay Nothing. They are skipped later because VB compares Nothing
        ' equal to "".
        Dim Row As Integer = 0
        Dim ContentsNo As Integer
        Dim Gyoso As Integer = 0
        ' Threshold for the total warning: HODay if set, otherwise K1day, otherwise 0. With 0,
        ' every positive total of a code starting with "1" is flagged.
        If HODay <> "" Then
            Gyoso = HODay
        ElseIf K1day <> "" Then
            Gyoso = K1day
        End If

        Dim DayNo As Integer
        Dim HoBetu As Integer
        Dim Temp_StEd() As String
        Dim Temp_Contents() As String
        Dim SinkuNo As String
        Dim CONo As String
        For Each ContentsStr As String In Contents
            'レセプト総数オーバー防止
            If ContentsStr = "" Then Exit Sub
            ' An empty entry ends the whole method with the list already cleared, so nothing is
            ' shown. An index that is not below RezeptMax_All stops reading further receipts, but
            ' what was collected so far is still shown.
            If Not (CInt(ContentsStr) < RezeptMax_All) Then Exit For
            ContentsNo = ContentsStr
            NikkeiSinryoDate = RInfo(ContentsNo).RISinryoDate
            NikkeiDate = True

            ' Receipt filter. DTanni index 0 keeps only the displayed receipt, index 1 keeps
            ' receipts with the same RISinryoDate as the displayed one, and any other index keeps
            ' all. Nyugai index 1 keeps only RINyuGai = 1, and index 2 drops those receipts.
            If cmbNikkeiDTanni.SelectedIndex = 0 And ContentsStr <> CStr(RezeptDispNo - 1) Then NikkeiDate = False
            If cmbNikkeiDTanni.SelectedIndex = 1 And SinryoDate <> NikkeiSinryoDate Then NikkeiDate = False
            If cmbNikkeiNyugai.SelectedIndex = 1 And (RInfo(ContentsNo).RINyuGai <> 1) Then NikkeiDate = False
            If cmbNikkeiNyugai.SelectedIndex = 2 And (RInfo(ContentsNo).RINyuGai = 1) Then NikkeiDate = False

            If NikkeiDate = True Then
                ' RezeptRecStEd returns "start,end" indices of this receipt's records in
                ' RezeptData and RezeptContents; both ends are inclusive.
                Head_StEd = Split(RezeptRecStEd(ContentsNo, 0, 0), ",")
                Head_St = Head_StEd(0)
                Head_Ed = Head_StEd(1)

                ' Grows the matrix by the number of records in the range. For a range 10 to 14 on
                ' an empty matrix, UBound becomes 4 (five rows); a following range 20 to 22 adds
                ' three more rows, making UBound 7.
                If UBound(Nikkei, 2) <= 0 Then
                    ReDim Nikkei(40, Head_Ed - Head_St)
                Else
                    ReDim Preserve Nikkei(40, UBound(Nikkei, 2) + Head_Ed - Head_St + 1)
                End If

                ' CONo is reset for each receipt and then carried forward: a record with an empty
                ' code field inherits the last code seen in the same receipt, so record order
                ' matters.
                CONo = "00"
                ' Temp_StEd holds the record's fields and Temp_Contents the matching contents
                ' fields, both split on commas; the indices below are positions in those lists.
                For RecNo As Integer = Head_St To Head_Ed
                    Temp_StEd = Split(RezeptData(RecNo), ",")
                    Temp_Contents = Split(RezeptContents(RecNo), ",")

                    SinkuNo = Temp_StEd(0)
                    ' RE and BU records leave their row unset, and CO only updates CONo. Record
                    ' types outside the list are blanked explicitly.
                    Select Case SinkuNo
                        Case "RE"
                        Case "BU"
                        Case "SI"
                            ' Counts for days 1 to 31 are in fields 13 to 43. SI stores its
                            ' quantity field in Nikkei(9), while IY and TO store theirs in
                            ' Nikkei(8); this changes how names and products are formed in pass
                            ' two.
                            If Win_NikkeiCDFlag = 0 Then
                                If Temp_StEd(1) <> "" Then CONo = Temp_StEd(1) '診療識別
                                Nikkei(0, Row) = Temp_StEd(0)
                                Nikkei(1, Row) = WarekiToSeireki(NikkeiSinryoDate)
                                Nikkei(2, Row) = RInfo(ContentsNo).RISeikyuKikan
                                Nikkei(3, Row) = RInfo(ContentsNo).RINyuGai
                                Nikkei(4, Row) = CONo
                                Nikkei(5, Row) = Temp_Contents(1)
                                Nikkei(6, Row) = Temp_Contents(3)
                                Nikkei(7, Row) = Temp_Contents(5)
                                Nikkei(8, Row) = ""
                                Nikkei(9, Row) = Temp_StEd(4)
                                For DayNo = 0 To 30
                                    ' An empty day field leaves the cell Nothing, which counts as
                                    ' empty everywhere after this.
                                    If Temp_StEd(13 + DayNo) <> "" Then
                                        If IsNumeric(Nikkei(10 + DayNo, Row)) = True Then
                                            Nikkei(10 + DayNo, Row) = CInt(Temp_StEd(13 + DayNo)) + CInt(Nikkei(10 + DayNo, Row))
                                        Else
                                            Nikkei(10 + DayNo, Row) = Temp_StEd(13 + DayNo)
                                        End If
                                    End If
                                Next
                            End If
                        Case "IY"
                            If Win_NikkeiCDFlag = 0 Then
                                If Temp_StEd(1) <> "" Then CONo = Temp_StEd(1) '診療識別
                                Nikkei(0, Row) = Temp_StEd(0)
                                Nikkei(1, Row) = WarekiToSeireki(NikkeiSinryoDate)
                                Nikkei(2, Row) = RInfo(ContentsNo).RISeikyuKikan
                                Nikkei(3, Row) = RInfo(ContentsNo).RINyuGai
                                Nikkei(4, Row) = CONo
                                Nikkei(5, Row) = Temp_Contents(1)
                                Nikkei(6, Row) = Temp_Contents(3)
                                Nikkei(7, Row) = Temp_Contents(5)
                                Nikkei(8, Row) = Temp_StEd(4)
                                Nikkei(9, Row) = ""
                                For DayNo = 0 To 30
                                    If Temp_StEd(13 + DayNo) <> "" Then
                                        If IsNumeric(Nikkei(10 + DayNo, Row)) = True Then
                                            Nikkei(10 + DayNo, Row) = CInt(Temp_StEd(13 + DayNo)) + CInt(Nikkei(10 + DayNo, Row))
                                        Else
                                            Nikkei(10 + DayNo, Row) = Temp_StEd(13 + DayNo)
                                        End If
                                    End If
                                Next
                            End If
                        Case "TO"
                            If Win_NikkeiCDFlag = 0 Then
                                If Temp_StEd(1) <> "" Then CONo = Temp_StEd(1) '診療識別
                                Nikkei(0, Row) = Temp_StEd(0)
                                Nikkei(1, Row) = WarekiToSeireki(NikkeiSinryoDate)
                                Nikkei(2, Row) = RInfo(ContentsNo).RISeikyuKikan
                                Nikkei(3, Row) = RInfo(ContentsNo).RINyuGai
                                Nikkei(4, Row) = CONo
                                Nikkei(5, Row) = Temp_Contents(1)
                                Nikkei(6, Row) = Temp_Contents(3)
                                Nikkei(7, Row) = Temp_Contents(5)
                                Nikkei(8, Row) = Temp_StEd(4)
                                Nikkei(9, Row) = ""
                                For DayNo = 0 To 30
                                    ' TO records keep their day counts four fields later, in
                                    ' fields 17 to 47.
                                    If Temp_StEd(17 + DayNo) <> "" Then
                                        If IsNumeric(Nikkei(10 + DayNo, Row)) = True Then
                                            Nikkei(10 + DayNo, Row) = CInt(Temp_StEd(17 + DayNo)) + CInt(Nikkei(10 + DayNo, Row))
                                        Else
                                            Nikkei(10 + DayNo, Row) = Temp_StEd(17 + DayNo)
                                        End If
                                    End If
                                Next
                            End If
                        Case "CO"
                            ' CO records write no row in either mode; in mode 0 they set the code
                            ' inherited by the records that follow.
                            If Win_NikkeiCDFlag = 0 Then If Temp_StEd(1) <> "" Then CONo = Temp_StEd(1) '診療識別
                        Case "CD"
                            ' CD rows use different field positions: code from field 2, name and
                            ' unit from contents fields 4 and 6, quantities from fields 6 and 7,
                            ' and a single count in field 9 placed on one day.
                            If Win_NikkeiCDFlag = 1 Then
                                If Temp_StEd(2) <> "" Then CONo = Temp_StEd(2) '診療識別
                                Nikkei(0, Row) = Temp_StEd(0)
                                Nikkei(1, Row) = WarekiToSeireki(NikkeiSinryoDate)
                                Nikkei(2, Row) = RInfo(ContentsNo).RISeikyuKikan
                                Nikkei(3, Row) = RInfo(ContentsNo).RINyuGai
                                Nikkei(4, Row) = CONo
                                Nikkei(5, Row) = Temp_Contents(1)
                                Nikkei(6, Row) = Temp_Contents(4)
                                Nikkei(7, Row) = Temp_Contents(6)
                                Nikkei(8, Row) = Temp_StEd(6)
                                Nikkei(9, Row) = Temp_StEd(7)
                                For DayNo = 0 To 30
                                    ' The day cells are cleared first, so the single count lands
                                    ' in an empty cell.
                                    Nikkei(10 + DayNo, Row) = ""
                                Next
                                If Temp_StEd(9) <> "" Then
                                    ' Field 1 is converted with SEItoWA. Its first five characters
                                    ' must equal the displayed receipt's SinryoDate, and
                                    ' characters six and seven give the day; for example, "07"
                                    ' puts the count in Nikkei(16), day 7. Records whose prefix
                                    ' differs get no count at all.
                                    If SinryoDate = CInt(Mid(SEItoWA(Temp_StEd(1)), 1, 5)) Then
                                        HoBetu = Mid(SEItoWA(Temp_StEd(1)), 6, 2)
                                        If IsNumeric(Nikkei(10 + HoBetu - 1, Row)) = True Then
                                            Nikkei(10 + HoBetu - 1, Row) = CInt(Temp_StEd(9)) + CInt(Nikkei(10 + HoBetu - 1, Row))
                                        Else
                                            Nikkei(10 + HoBetu - 1, Row) = Temp_StEd(9)
                                        End If
                                    End If
                                End If
                            End If
                        Case Else
                            Nikkei(0, Row) = ""
                    End Select

                    Row = Row + 1
                Next
            End If
        Next

        lsvNikkei.Items.Clear()
        ' Pass two. Each used matrix row is placed by scanning the list, which stays ordered by
        ' identification code, then item code, using string comparison ("10" sorts before "9").
        ' NikkeiCount ends as 0 to append at the end, 1 to insert before FindRow, or 2 to merge
        ' into row FindRow.
        For Integer1 As Integer = 0 To UBound(Nikkei, 2)
            If Nikkei(0, Integer1) <> "" Then
                NikkeiCount = 0
                Dim Search_Str As String
                Dim ComSearch_Str() As String

                ' Search terms are converted to full-width upper-case katakana and split on the
                ' full-width space. Item names get the same conversion before InStr, so half-width
                ' and full-width input match the same names.
                Search_Str = Trim(txtSearchStr.Text)
                Search_Str = StrConv(Search_Str, VbStrConv.Wide + VbStrConv.Katakana + VbStrConv.Uppercase)
                ComSearch_Str = Split(Search_Str, "　")

                If lsvNikkei.Items.Count <> 0 Then
                    FindRow = 0
                    ' The scan reads column 0 of existing rows. That is why blanking repeated
                    ' codes must wait until every row has been placed.
                    Do While FindRow <= lsvNikkei.Items.Count - 1 And NikkeiCount = 0
                        If Nikkei(4, Integer1) < lsvNikkei.Items.Item(FindRow).SubItems(0).Text Then
                            NikkeiCount = 1
                            Exit Do
                        ElseIf Nikkei(4, Integer1) = lsvNikkei.Items.Item(FindRow).SubItems(0).Text Then
                            If Nikkei(5, Integer1) < lsvNikkei.Items.Item(FindRow).SubItems(1).Text Then
                                NikkeiCount = 1
                                Exit Do
                            ElseIf Nikkei(5, Integer1) = lsvNikkei.Items.Item(FindRow).SubItems(1).Text Then
                                ' A row with the same codes merges into an existing row. In count
                                ' mode (Tanni 0), a row with a unit merges only when its composed
                                ' text (name, full-width quantity and unit) equals the existing
                                ' row's name, so the same item at different strengths stays on
                                ' separate rows. In the other mode, all rows with the same codes
                                ' merge. If no text matches, the scan moves past the equal rows,
                                ' then inserts before the next larger key or appends.
                                If cmbNikkeiTanni.SelectedIndex = 0 Then
                                    If Nikkei(7, Integer1) <> "" Then
                                        If Nikkei(8, Integer1) <> "" Then
                                            If (Nikkei(6, Integer1) & "　" & StrConv(CDbl(Nikkei(8, Integer1)), VbStrConv.Wide) & Nikkei(7, Integer1)) = lsvNikkei.Items.Item(FindRow).SubItems(2).Text Then
                                                NikkeiCount = 2
                                                Exit Do
                                            End If
                                        Else
                                            If Nikkei(9, Integer1) <> "" Then
                                                If (Nikkei(6, Integer1) & "　" & StrConv(CDbl(Nikkei(9, Integer1)), VbStrConv.Wide) & Nikkei(7, Integer1)) = lsvNikkei.Items.Item(FindRow).SubItems(2).Text Then
                                                    NikkeiCount = 2
                                                    Exit Do
                                                End If
                                            End If
                                        End If
                                    Else
                                        NikkeiCount = 2
                                        Exit Do
                                    End If
                                Else
                                    NikkeiCount = 2
                                    Exit Do
                                End If
                            End If
                        End If
                        FindRow = FindRow + 1
                    Loop
                End If
                DispFlag = True
                ' New rows pass two filters: HoubetuDispCheck on the identification code when
                ' ViewSinkuLimit is set, and the search terms against the name. A merge (case 2)
                ' applies only the first filter, so merged counts join a row that already passed
                ' the search.
                Select Case NikkeiCount
                    Case 0, 1
                        '未表示する行
                        If ViewSinkuLimit And Not HoubetuDispCheck(Nikkei(4, Integer1)) Then DispFlag = False
                        ViewFlag = True
                        If Trim(txtSearchStr.Text) <> "" Then
                            SinkuName = StrConv(Nikkei(6, Integer1), VbStrConv.Wide + VbStrConv.Katakana + VbStrConv.Uppercase)

                            If btnSearchStrType.Text = "項目名にすべて含む" Then
                                For Integer3 As Integer = 0 To UBound(ComSearch_Str)
                                    If InStr(SinkuName, ComSearch_Str(Integer3)) = 0 Then
                                        ViewFlag = False
                                    End If
                                Next
                            Else
                                ViewFlag = False
                                For Integer3 As Integer = 0 To UBound(ComSearch_Str)
                                    If InStr(SinkuName, ComSearch_Str(Integer3)) >= 1 Then
                                        ViewFlag = True
                                    End If
                                Next
                            End If
                        End If

                        If DispFlag And ViewFlag Then
                            ' UseItemStyleForSubItems is off so that the per-cell colours set
                            ' later take effect.
                            Dim NewItem As New ListViewItem(Nikkei(4, Integer1))
                            NewItem.UseItemStyleForSubItems = False
                            With lsvNikkei
                                If NikkeiCount = 0 Then
                                    .Items.Add(NewItem)
                                Else
                                    .Items.Insert(FindRow, NewItem)
                                End If
                                NewItem.SubItems.Add(Nikkei(5, Integer1))
                                If cmbNikkeiTanni.SelectedIndex = 0 Then
                                    If Nikkei(7, Integer1) <> "" Then
                                        If Nikkei(8, Integer1) <> "" Then
                                            If IsNumeric(Nikkei(8, Integer1)) Then
                                                NewItem.SubItems.Add(Nikkei(6, Integer1) & "　" & StrConv(CDbl(Nikkei(8, Integer1)), VbStrConv.Wide) & Nikkei(7, Integer1))
                                            Else
                                                NewItem.SubItems.Add(Nikkei(6, Integer1) & "　" & Nikkei(7, Integer1))
                                            End If
                                        Else
                                            If IsNumeric(Nikkei(9, Integer1)) Then
                                                NewItem.SubItems.Add(Nikkei(6, Integer1) & "　" & StrConv(CDbl(Nikkei(9, Integer1)), VbStrConv.Wide) & Nikkei(7, Integer1))
                                            Else
                                                NewItem.SubItems.Add(Nikkei(6, Integer1) & "　" & Nikkei(7, Integer1))
                                            End If
                                        End If
                                    Else
                                        NewItem.SubItems.Add(Nikkei(6, Integer1))
                                    End If
                                    NewItem.SubItems.Add("")
                                    For Integer2 As Integer = 0 To 30
                                        ItemStr = ""
                                        If Nikkei(10 + Integer2, Integer1) <> "" Then ItemStr = Nikkei(10 + Integer2, Integer1)
                                        NewItem.SubItems.Add(ItemStr)
                                    Next
                                    NewItem.SubItems.Add("回")
                                Else
                                    ' Quantity mode: the unit goes in brackets after the name, and
                                    ' each day cell holds quantity times count. For example,
                                    ' quantity 0.5 and count 3 give 1.5. The unit column shows the
                                    ' item's unit, or 回 when it has none.
                                    If Nikkei(7, Integer1) <> "" Then
                                        NewItem.SubItems.Add(Nikkei(6, Integer1) & "　（" & Nikkei(7, Integer1) & "） ")
                                    Else
                                        NewItem.SubItems.Add(Nikkei(6, Integer1))
                                    End If
                                    NewItem.SubItems.Add("")
                                    For Integer2 As Integer = 0 To 30
                                        ItemStr = ""
                                        If Nikkei(10 + Integer2, Integer1) <> "" Then
                                            If Nikkei(8, Integer1) <> "" Then
                                                ItemStr = CDbl(Nikkei(8, Integer1)) * CInt(Nikkei(10 + Integer2, Integer1))
                                            ElseIf Nikkei(9, Integer1) <> "" Then
                                                ItemStr = CDbl(Nikkei(9, Integer1)) * CInt(Nikkei(10 + Integer2, Integer1))
                                            Else
                                                ItemStr = Nikkei(10 + Integer2, Integer1)
                                            End If
                                        End If
                                        NewItem.SubItems.Add(ItemStr)
                                    Next
                                    If Nikkei(7, Integer1) <> "" Then
                                        NewItem.SubItems.Add(Nikkei(7, Integer1))
                                    Else
                                        NewItem.SubItems.Add("回")
                                    End If
                                End If
                                ' Search hits are marked red on the code and name cells. The
                                ' hidden code cell's colour is also the marker that chkHitOnly
                                ' reads.
                                If Trim(txtSearchStr.Text) <> "" And ViewFlag Then
                                    NewItem.SubItems(1).ForeColor = Color.Red
                                    NewItem.SubItems(2).ForeColor = Color.Red
                                End If
                            End With
                        End If

                    ' Merging adds day by day. In count mode the counts are summed; in quantity
                    ' mode quantity times count is added, so an existing 1.5 plus quantity 0.5
                    ' times 2 gives 2.5.
                    Case 2
                        If ViewSinkuLimit And Not HoubetuDispCheck(Nikkei(4, Integer1)) Then DispFlag = False
                        If DispFlag = True Then
                            For Integer2 As Integer = 0 To 30
                                If Nikkei(10 + Integer2, Integer1) <> "" Then
                                    If cmbNikkeiTanni.SelectedIndex = 0 Then
                                        If lsvNikkei.Items(FindRow).SubItems(4 + Integer2).Text = "" Then
                                            lsvNikkei.Items(FindRow).SubItems(4 + Integer2).Text = Nikkei(10 + Integer2, Integer1)
                                        Else
                                            lsvNikkei.Items(FindRow).SubItems(4 + Integer2).Text = CInt(lsvNikkei.Items(FindRow).SubItems(4 + Integer2).Text) + CInt(Nikkei(10 + Integer2, Integer1))
                                        End If

                                    Else
                                        If lsvNikkei.Items.Item(FindRow).SubItems(4 + Integer2).Text = "" Then
                                            If Nikkei(8, Integer1) <> "" Then
                                                lsvNikkei.Items(FindRow).SubItems(4 + Integer2).Text = CDbl(Nikkei(8, Integer1)) * CInt(Nikkei(10 + Integer2, Integer1))
                                            ElseIf Nikkei(9, Integer1) <> "" Then
                                                lsvNikkei.Items(FindRow).SubItems(4 + Integer2).Text = CDbl(Nikkei(9, Integer1)) * CInt(Nikkei(10 + Integer2, Integer1))
                                            Else
                                                lsvNikkei.Items(FindRow).SubItems(4 + Integer2).Text = Nikkei(10 + Integer2, Integer1)
                                            End If
                                        Else
                                            If Nikkei(8, Integer1) <> "" Then
                                                lsvNikkei.Items(FindRow).SubItems(4 + Integer2).Text = CDbl(lsvNikkei.Items(FindRow).SubItems(4 + Integer2).Text) + CDbl(Nikkei(8, Integer1)) * CInt(Nikkei(10 + Integer2, Integer1))
                                            ElseIf Nikkei(9, Integer1) <> "" Then
                                                lsvNikkei.Items(FindRow).SubItems(4 + Integer2).Text = CDbl(lsvNikkei.Items(FindRow).SubItems(4 + Integer2).Text) + CDbl(Nikkei(9, Integer1)) * CInt(Nikkei(10 + Integer2, Integer1))
                                            Else
                                                lsvNikkei.Items(FindRow).SubItems(4 + Integer2).Text = CDbl(lsvNikkei.Items(FindRow).SubItems(4 + Integer2).Text) + CInt(Nikkei(10 + Integer2, Integer1))
                                            End If
                                        End If
                                    End If
                                End If
                            Next
                        End If

                End Select
            End If
        Next

        '診区の表示を１行目だけにする（変更の時だけ表示）
        If lsvNikkei.Items.Count > 1 Then
            ' Keeps the code only on the first row of each run of equal codes. Any later step that
            ' needs a row's group must look upward for the nearest non-blank code cell.
            Dim Temp_Shinku As String = lsvNikkei.Items(0).SubItems(0).Text
            For Ninteger As Integer = 1 To lsvNikkei.Items.Count - 1
                If Temp_Shinku = lsvNikkei.Items(Ninteger).SubItems(0).Text Then
                    lsvNikkei.Items(Ninteger).SubItems(0).Text = ""
                Else
                    Temp_Shinku = lsvNikkei.Items(Ninteger).SubItems(0).Text
                End If
            Next Ninteger
        End If

        If lsvNikkei.Items.Count <> 0 Then
            '合計を作る
            For Ninteger As Integer = 0 To lsvNikkei.Items.Count - 1
                ' Column 3 gets the sum of the 31 day cells, parsed from their text; in quantity
                ' mode the sum can be fractional.
                NowTotal = 0

                For Integer2 As Integer = 0 To 30
                    If lsvNikkei.Items(Ninteger).SubItems(4 + Integer2).Text <> "" Then
                        NowTotal = NowTotal + lsvNikkei.Items(Ninteger).SubItems(4 + Integer2).Text
                    End If
                Next
                lsvNikkei.Items(Ninteger).SubItems(3).Text = NowTotal
            Next
            '警戒値を表示する
            If cmbNikkeiTanni.SelectedIndex = 0 Then
                ' Applies only in count mode and only to item codes starting with "1": a total
                ' above Gyoso gets red text on a misty-rose background. For example, with Gyoso 3,
                ' a total of 4 is flagged and a total of 3 is not.
                For Ninteger As Integer = 0 To lsvNikkei.Items.Count - 1
                    If Mid(lsvNikkei.Items(Ninteger).SubItems(1).Text, 1, 1) = "1" Then '診療のときだけ
                        If CInt(lsvNikkei.Items(Ninteger).SubItems(3).Text) > Gyoso Then
                            lsvNikkei.Items(Ninteger).SubItems(3).ForeColor = Color.Red
                            lsvNikkei.Items(Ninteger).SubItems(3).BackColor = Color.MistyRose
                        End If
                    End If
                Next
            End If
            For Ninteger As Integer = 0 To lsvNikkei.Items.Count - 1
                ' Even-indexed rows (the first, third and so on) get TekiyoBackChangeColor as
                ' striping.
                If Ninteger Mod 2 = 0 Then
                    lsvNikkei.Items(Ninteger).BackColor = TekiyoBackChangeColor
                End If
            Next

            ' The threshold is 0, meaning off, unless the box holds a number.
            SuuOver = 0
            If IsNumeric(txtSuuOver.Text) Then
                SuuOver = Single.Parse(txtSuuOver.Text)
            End If

            ' The highlight passes, and the hit-only removal below, run only when a search, the
            ' consecutive-day check or a threshold is active.
            If Trim(txtSearchStr.Text) <> "" Or chk2Day.Checked = True Or SuuOver <> 0 Then
                For Integer1 As Integer = 0 To lsvNikkei.Items.Count - 1
                    For Integer2 As Integer = 0 To 30
                        If lsvNikkei.Items(Integer1).SubItems(Integer2 + 4).Text <> "" Then
                            '連日
                            If chk2Day.Checked And Integer2 <= 29 Then
                                ' Consecutive days: a filled day followed by a filled next day
                                ' marks the row's code red, and turns both cells LightSalmon if
                                ' their back colour is still SystemColors.Info. Day 31 has no next
                                ' day, so the check stops at Integer2 = 29.
                                If lsvNikkei.Items(Integer1).SubItems(Integer2 + 4 + 1).Text <> "" Then
                                    lsvNikkei.Items(Integer1).SubItems(1).ForeColor = Color.Red

                                    If lsvNikkei.Items(Integer1).SubItems(Integer2 + 4).BackColor = SystemColors.Info Then
                                        lsvNikkei.Items(Integer1).SubItems(Integer2 + 4).BackColor = Color.LightSalmon
                                    End If
                                    If lsvNikkei.Items(Integer1).SubItems(Integer2 + 4 + 1).BackColor = SystemColors.Info Then
                                        lsvNikkei.Items(Integer1).SubItems(Integer2 + 4 + 1).BackColor = Color.LightSalmon
                                    End If
                                End If
                            End If

                            '数量以上
                            If SuuOver <> 0 Then
                                ' cmbSyubetu limits the threshold check by the code's first
                                ' character: 診療 to "1", 医薬 to "6" and 器材 to "7". Any other text
                                ' checks every row that has a code; rows with an empty code are
                                ' never checked.
                                Flag = True
                                If lsvNikkei.Items(Integer1).SubItems(1).Text <> "" Then
                                    Select Case cmbSyubetu.Text
                                        Case "診療"
                                            If Mid(lsvNikkei.Items(Integer1).SubItems(1).Text, 1, 1) <> "1" Then Flag = False
                                        Case "医薬"
                                            If Mid(lsvNikkei.Items(Integer1).SubItems(1).Text, 1, 1) <> "6" Then Flag = False
                                        Case "器材"
                                            If Mid(lsvNikkei.Items(Integer1).SubItems(1).Text, 1, 1) <> "7" Then Flag = False
                                    End Select
                                Else
                                    Flag = False
                                End If

                                If Flag = True Then
                                    ' A cell at or above the threshold turns red, and so does the
                                    ' row's code cell. For example, threshold 2 flags cells
                                    ' holding 2 and 3 but not 1.5.
                                    If Single.Parse(lsvNikkei.Items(Integer1).SubItems(Integer2 + 4).Text) >= SuuOver Then
                                        lsvNikkei.Items(Integer1).SubItems(1).ForeColor = Color.Red
                                        lsvNikkei.Items(Integer1).SubItems(Integer2 + 4).ForeColor = Color.Red
                                    End If
                                End If
                            End If
                        End If
                    Next
                Next
                ' Hit-only keeps the rows whose hidden code cell was turned red by any of the
                ' three checks. It walks backward so that removals do not shift rows not yet
                ' visited. Before removing a row whose next row had its code blanked, it copies
                ' the code down so the group label survives.
                If chkHitOnly.Checked = True Then
                    For Integer1 As Integer = lsvNikkei.Items.Count - 1 To 0 Step -1
                        If lsvNikkei.Items(Integer1).SubItems(1).ForeColor <> Color.Red Then
                            If Integer1 < lsvNikkei.Items.Count - 1 AndAlso lsvNikkei.Items(Integer1 + 1).SubItems(0).Text = "" Then
                                lsvNikkei.Items(Integer1 + 1).SubItems(0).Text = lsvNikkei.Items(Integer1).SubItems(0).Text
                            End If
                            lsvNikkei.Items(Integer1).Remove()
                        End If
                    Next
                End If
            End If
            Dim ColNo As Integer = 0
            Dim ColWidth As Integer
            ' Syoryaku index 0 auto-sizes every column (-2). Any other index auto-sizes only the
            ' columns with at least one non-empty cell and collapses the rest to 0, hiding unused
            ' days. Column 1 gets width 0 in both branches.
            If cmbNikkeiSyoryaku.SelectedIndex = 0 Then
                For Each l As ColumnHeader In lsvNikkei.Columns
                    If ColNo <> 1 Then
                        l.Width = -2
                    Else
                        l.Width = 0
                    End If
                    ColNo = ColNo + 1
                Next
            Else
                For Each l As ColumnHeader In lsvNikkei.Columns
                    ColWidth = 0
                    If ColNo <> 1 Then
                        For Integer1 As Integer = 0 To lsvNikkei.Items.Count - 1
                            If lsvNikkei.Items(Integer1).SubItems(ColNo).Text <> "" Then
                                ColWidth = -2
                                Exit For
                            End If
                        Next
                    Else
                        ColWidth = 0
                    End If
                    l.Width = ColWidth
                    ColNo = ColNo + 1
                Next
            End If


        End If
    End Sub

    ''' <summary>
    ''' Shared by all four combo boxes. It rebuilds first, then saves the indices to the globals
    ''' that Load restores from next time.
    ''' </summary>
    Private Sub cmbNikkeiSyoryaku_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbNikkeiSyoryaku.SelectedIndexChanged, cmbNikkeiDTanni.SelectedIndexChanged, cmbNikkeiTanni.SelectedIndexChanged, cmbNikkeiNyugai.SelectedIndexChanged
        If ReMakeFlag = False Then Exit Sub

        Make_Nikkei()
        Win_NikkeiSyoryaku = cmbNikkeiSyoryaku.SelectedIndex '日計表状態設定
        Win_NikkeiNyugai = cmbNikkeiNyugai.SelectedIndex
        Win_NikkeiDTanni = cmbNikkeiDTanni.SelectedIndex
        Win_NikkeiTanni = cmbNikkeiTanni.SelectedIndex

    End Sub

    ''' <summary>
    ''' Switches between count and quantity mode and keeps the same item selected. The selected
    ''' row's item code and its group are read before the switch, walking up past rows whose group
    ''' cell was blanked.
    ''' </summary>
    Private Sub lsvNikkei_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvNikkei.DoubleClick
        Dim CoKoumoku As String = ""
        Dim LineShinku As String = ""
        Dim i As Integer
        If lsvNikkei.SelectedItems.Count <> 0 Then
            CoKoumoku = lsvNikkei.SelectedItems.Item(0).SubItems(1).Text
            i = lsvNikkei.SelectedItems.Item(0).Index
            Do While lsvNikkei.Items(i).SubItems(0).Text = ""
                i = i - 1
            Loop
            LineShinku = lsvNikkei.Items(i).SubItems(0).Text

        End If

        ' Changing SelectedIndex runs the combo handler, which rebuilds the list before returning,
        ' so the search below runs over the new rows.
        If cmbNikkeiTanni.SelectedIndex = 0 Then '数量と回数で分けているリストの箇所を同期する
            cmbNikkeiTanni.SelectedIndex = 1
        Else
            cmbNikkeiTanni.SelectedIndex = 0
        End If

        If CoKoumoku <> "" AndAlso lsvNikkei.Items.Count <> 0 Then
            'ダブルクリックハイライト機能
            i = 0
            ' Finds the first row with the same item code whose group, carried forward from the
            ' last non-blank group cell, matches the one read before the switch. If none matches,
            ' the loop leaves i equal to Count and nothing is selected.
            Dim FocusShinku As String = lsvNikkei.Items.Item(0).SubItems(0).Text
            For i = 0 To lsvNikkei.Items.Count - 1
                If lsvNikkei.Items(i).SubItems(0).Text <> "" Then
                    FocusShinku = lsvNikkei.Items(i).SubItems(0).Text
                End If
                If CoKoumoku = lsvNikkei.Items(i).SubItems(1).Text And LineShinku = FocusShinku Then
                    Exit For
                End If
            Next
            If i < lsvNikkei.Items.Count Then
                lsvNikkei.Items(i).Selected = True
                lsvNikkei.Items(i).Focused = True
                lsvNikkei.EnsureVisible(i)
            End If
        End If

    End Sub

    Private Sub Form_Win_Nikkei_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ResizeEnd
        ' Saved in the comma-separated order that Load splits back into Left, Top, Width and
        ' Height.
        Win_NikkeiSize = Me.Left & "," & Me.Top & "," & Me.Width & "," & Me.Height
    End Sub

    Private Sub btnDispChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDispChange.Click
        ' Collapses the filter panel to 28 pixels or widens it to 780; the caption records which
        ' state it is in.
        If btnDispChange.Text = "＞" Then
            btnDispChange.Text = "＜"
            pnlListEdit.Width = 780
        Else
            btnDispChange.Text = "＞"
            pnlListEdit.Width = 28
        End If
    End Sub

    Private Sub txtSearchStr_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearchStr.KeyPress
        ' Enter commits the text, and the list is rebuilt only when the trimmed text differs from
        ' the last committed text. Typing without pressing Enter does not filter.
        If e.KeyChar = ChrW(13) Then
            txtSearchStr.Text = Trim(txtSearchStr.Text)
            If txtSearchStr.Text = SearchStrBak Then
                Exit Sub
            Else
                SearchStrBak = txtSearchStr.Text
            End If
            Make_Nikkei()
        End If
    End Sub

    Private Sub txtSuuOver_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSuuOver.KeyPress
        ' Same Enter-to-commit rule for the threshold. A non-numeric entry still rebuilds, but it
        ' counts as threshold 0.
        If e.KeyChar = ChrW(13) Then
            txtSuuOver.Text = Trim(txtSuuOver.Text)
            If txtSuuOver.Text = SuuOverBak Then
                Exit Sub
            Else
                SuuOverBak = txtSuuOver.Text
            End If
            Make_Nikkei()
        End If
    End Sub

    Private Sub cmbSyubetu_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSyubetu.SelectedIndexChanged
        ' These three handlers rebuild on every change, except while SetupFlag is set by Load or
        ' btnClear.
        If SetupFlag = True Then Exit Sub
        Make_Nikkei()
    End Sub

    Private Sub chk2Day_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk2Day.CheckedChanged
        If SetupFlag = True Then Exit Sub
        Make_Nikkei()
    End Sub

    Private Sub chkHitOnly_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkHitOnly.CheckedChanged
        If SetupFlag = True Then Exit Sub
        Make_Nikkei()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Raises SetupFlag so that resetting the filter controls causes no rebuild of its own. It
        ' clears the committed texts so that any non-empty text entered next counts as new, then
        ' rebuilds once.
        SetupFlag = True
        txtSearchStr.Text = ""
        chk2Day.Checked = False
        cmbSyubetu.SelectedIndex = 0
        txtSuuOver.Text = ""
        SearchStrBak = ""
        SuuOverBak = ""
        chkHitOnly.Checked = False
        SetupFlag = False

        Make_Nikkei()

    End Sub

    Private Sub btnSearchStrType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchStrType.Click
        ' The caption is the mode that Make_Nikkei reads, so switching it rebuilds the list,
        ' except during setup.
        If btnSearchStrType.Text = "項目名にすべて含む" Then
            btnSearchStrType.Text = "項目名にいずれか含む"
        Else
            btnSearchStrType.Text = "項目名にすべて含む"
        End If
        If SetupFlag = True Then Exit Sub
        Make_Nikkei()
    End Sub
End Class
