' Builds a longitudinal check grid for the receipts listed in Module_Setting.JyuranRezeptNo. Each
' billed item becomes a row keyed by 診区 and code, and its counts or totals go into one of 13 month
' columns that end at the newest care date. Make_Jyuran does the whole rebuild in one pass: it
' filters receipts, copies their SI, IY, TO and CD lines into JyuranList and merges them into
' lsvJyuran in sorted order, then blanks repeated 診区 labels, shades rows and applies the 2-month,
' 3-month and threshold highlights. The load handler, a polling timer, the combo boxes, the text
' boxes, the check boxes and the buttons all end by calling Make_Jyuran. ReMakeFlag and SetupFlag
' suppress those rebuilds while controls are being set in code, and window bounds and combo
' choices are written back to Module_Setting.
Imports WindowsApplication1.Module_Setting
Imports WindowsApplication1.Module_Code
Imports WindowsApplication1.Module_Tools

Public Class Form_Win_Jyuran

    ''' <summary>
    ''' Receipt list the grid was last built from; Make_Jyuran copies Module_Setting.JyuranRezeptNo
    ''' here at its end, and the timer rebuilds whenever the two differ.
    ''' </summary>
    Dim Jyuran_RezeptNo As String = Module_Setting.JyuranRezeptNo
    ''' <summary>
    ''' Last search text acted on; Enter in txtSearchStr rebuilds only when the trimmed text differs
    ''' from this, and btnClear resets it.
    ''' </summary>
    Dim SearchStrBak As String = ""
    ''' <summary>
    ''' Last threshold text acted on, used the same way for txtSuuOver.
    ''' </summary>
    Dim SuuOverBak As String = ""
    ''' <summary>
    ''' True while controls are being reset in code, so the check box and search-type handlers skip
    ''' their own rebuild; it starts True so nothing rebuilds before the load handler has finished.
    ''' </summary>
    Dim SetupFlag As Boolean = True
    ''' <summary>
    ''' False while the load handler sets the combo indices, which keeps the shared
    ''' SelectedIndexChanged handler from rebuilding and from writing the indices back.
    ''' </summary>
    Dim ReMakeFlag As Boolean

    '縦覧表示モード（cmbJyuranTanniの並び順）
    Private Enum REZEPT_SINKU_CNT_TYPE
        ''' <summary>
        ''' KAISU shows per-month counts and TEN shows quantity times count; Make_Jyuran compares
        ''' cmbJyuranTanni.SelectedIndex with these values directly.
        ''' </summary>
        KAISU = 0   '回数
        TEN = 1     '総量
    End Enum

    Private Sub Form_Win_Jyuran_Load(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                     Handles MyBase.Load

        ' Win_JyuranSize holds left,top,width,height separated by commas, the same format
        ' ResizeEnd writes; each part is converted to Integer on assignment.
        Dim WindowSize() As String = Split(Module_Setting.Win_JyuranSize, ",")
        Me.Left = WindowSize(0)
        Me.Top = WindowSize(1)
        Me.Width = WindowSize(2)
        Me.Height = WindowSize(3)

        ' Clamp the restored position into the primary screen's working area; e.g. with width 800
        ' on a working area 1920 wide, Left is limited to 0 through 1120.
        If Me.Left < 0 Then Me.Left = 0 _
        Else If Me.Left > Screen.PrimaryScreen.WorkingArea.Width - Me.Width Then Me.Left = Screen.PrimaryScreen.WorkingArea.Width - Me.Width
        If Me.Top < 0 Then Me.Top = 0 _
        Else If Me.Top > Screen.PrimaryScreen.WorkingArea.Height - Me.Height Then Me.Top = Screen.PrimaryScreen.WorkingArea.Height - Me.Height

        ' Setting SelectedIndex raises SelectedIndexChanged; with ReMakeFlag False the shared
        ' handler returns at once, so the grid is built only once, below.
        ReMakeFlag = False
        cmbJyuranSyakoku.SelectedIndex = Module_Setting.Win_JyuranSyakoku
        cmbJyuranNyugai.SelectedIndex = Module_Setting.Win_JyuranNyugai
        cmbJyuranTanni.SelectedIndex = Module_Setting.Win_JyuranTanni
        ReMakeFlag = True
        ' The button text doubles as the panel state read by btnDispChange_Click; 28 is the
        ' collapsed width.
        btnDispChange.Text = "＞"
        pnlListEdit.Width = 28

        ' This exact text selects AND search in Make_Jyuran and is toggled by
        ' btnSearchStrType_Click; any other text means OR search.
        btnSearchStrType.Text = "項目名にすべて含む"
        txtSearchStr.Text = ""
        chk2Month.Checked = False
        chk3Month.Checked = False
        txtSuuOver.Text = ""
        ' From here on the check box and search-type handlers rebuild the grid.
        SetupFlag = False
        Make_Jyuran()

        ' Polling for changes to the receipt list starts only after the first build.
        Timer_DispRezeptCheck.Enabled = True

    End Sub

    ''' <summary>
    ''' Empties lsvJyuran, columns included, and lays out 診区, a zero-width code column, the item
    ''' name and 13 month columns counting back from yy/mm. For 2024 and 2 the month headers run
    ''' 2024/02, 2024/01, 2023/12 and on down to 2023/02. Make_Jyuran fills each row as subitems 0
    ''' to 15 in this order and matches a record's converted care month against these header texts,
    ''' so the header format decides which cell a value lands in.
    ''' </summary>
    Private Sub JyuranClear(ByVal yy As String, ByVal mm As String)
        Dim YYYY As Integer = yy
        Dim iMM As Integer = mm
        With lsvJyuran
            .Clear()
            ' Sorting stays off because Make_Jyuran places rows itself in 診区-then-code order.
            .Sorting = System.Windows.Forms.SortOrder.None

            .Columns.Add("診区", 40, HorizontalAlignment.Left)
            ' Width 0 hides the code, but it stays as subitem 1 for ordering, for the red hit
            ' marker and for re-selecting a row after a double-click.
            .Columns.Add("レセプト電算コード", 0, HorizontalAlignment.Left)
            .Columns.Add("項目名", 112, HorizontalAlignment.Left)
            For i = 0 To 12
                ' When counting back passes January, wrap to December of the previous year before
                ' writing the header.
                If iMM = 0 Then
                    YYYY = YYYY - 1
                    iMM = 12
                End If
                .Columns.Add(YYYY & "/" & ZeroStr(iMM, 2, 0), 64, HorizontalAlignment.Right)
                iMM = iMM - 1
            Next
        End With
    End Sub

    Private Sub Timer_JyuranCheck_Tick(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs) _
                                       Handles Timer_DispRezeptCheck.Tick

        ' Disabled at the start and re-enabled on every exit path, so no new tick is handled while
        ' a rebuild is running.
        Timer_DispRezeptCheck.Enabled = False

        ' While Win_Update_Stop is set the timer keeps running but rebuilds nothing.
        If Module_Setting.Win_Update_Stop = True Then
            Timer_DispRezeptCheck.Enabled = True
            Exit Sub
        End If

        ' Rebuild when the shared receipt list differs from the one last built, or when other code
        ' asks for a redraw through JyuranReDispFlag; the flag is cleared only after the rebuild.
        If Module_Setting.JyuranRezeptNo <> Jyuran_RezeptNo Or _
           Module_Setting.JyuranReDispFlag = True Then
            Make_Jyuran()
            Module_Setting.JyuranReDispFlag = False
        End If

        Timer_DispRezeptCheck.Enabled = True

    End Sub

    Private Sub Form_Win_Jyuran_Closing(ByVal sender As Object, _
                                         ByVal e As System.ComponentModel.CancelEventArgs) _
                                         Handles Me.Closing
        ' Puts the window back to the Normal state and clears Win_JyuranFlag in Module_Setting as
        ' the form closes.
        Me.WindowState = FormWindowState.Normal
        Module_Setting.Win_JyuranFlag = False

    End Sub

    ''' <summary>
    ''' Rebuilds lsvJyuran from scratch on every call. Receipts are taken in the order of
    ''' JyuranRezeptNo, their item lines are copied into JyuranList, and each row is then either
    ''' inserted as a new list row or added into an existing one. Mode, filters, search and
    ''' highlight options are all read from the controls here, which is why every option handler
    ''' only needs to call this method.
    ''' </summary>
    Private Sub Make_Jyuran()
        ' Fields run along the first dimension and source lines along the second, because ReDim
        ' Preserve can grow only the last dimension. Field 0 is the record kind, 1 the care
        ' year/month, 2 RISeikyuKikan, 3 RINyuGai, 4 診区, 5 code, 6 name, 7 unit, 8 and 9 quantity,
        ' 10 count.
        Dim JyuranList(,) As String
        ' 0 appends a new row, 1 inserts a new row before row j, 2 adds into row j.
        Dim JyuranTekisu As Integer
        Dim ListCols As Integer

        Dim ic As Integer
        Dim CheckFlag As Boolean
        Dim BuFlag As Boolean
        Dim tmp2() As String
        Dim tmpStEd() As String
        Dim RecData() As String
        Dim RecContents() As String
        Dim YYYY As String
        Dim MM As String
        Dim MM_data As String
        Dim Sinku As String
        Dim SearchStr() As String
        Dim LimitFlag As Boolean
        Dim MojiretuHiti As Boolean
        Dim strtmp As String
        Dim strItemName As String
        Dim CData As String


        Dim str As String
        Dim ItemList As String
        Dim ItemStartNo As Integer
        Dim ItemEndNo As Integer
        Dim k As Integer
        Dim m As Integer

        Dim Max As String
        '***** データの抽出
        Dim i As Integer, j As Integer
        Me.Text = "縦覧点検"
        Dim sTekiyoYYYY As String = Year(Now()).ToString()
        Dim sTekiyoMM As String = Month(Now()).ToString()
        ' With no receipts loaded, only the month headers ending at the current month are shown.
        If Module_Setting.RezeptMax_All = 0 Then
            JyuranClear(sTekiyoYYYY, sTekiyoMM)
            Exit Sub
        End If

        'レセプト情報があれば
        Me.Text = Me.Text & "　カルテ番号：" & Module_Setting.RInfo(Module_Setting.RezeptDispNo - 1).RSKarteNo & _
                            "　患者氏名：" & Module_Setting.RInfo(Module_Setting.RezeptDispNo - 1).RSName

        ' Receipt indices arrive comma-separated, and each one indexes RInfo directly.
        tmp2 = Split(Module_Setting.JyuranRezeptNo, ",") '先頭１０件までのレセプト番号
        ' Max is compared as a string and raised to the largest care date among receipts that pass
        ' the filters; it starts from this fixed value, which stays in use when none pass.
        Max = "42404"
        ' Starts with a single row; the first accepted receipt resizes the array below.
        ReDim JyuranList(10, 0)
        ' Running row index into JyuranList across all receipts; every source line takes one row,
        ' including lines that produce nothing.
        ListCols = 0
        For Each str In tmp2
            ' An empty entry ends the method at once, leaving lsvJyuran and Jyuran_RezeptNo as
            ' they were.
            If str = "" Then Exit Sub
            ' Indices at or beyond RezeptMax_All stop the scan, and later entries are not read.
            If CInt(str) >= Module_Setting.RezeptMax_All Then Exit For

            ic = CInt(str)
            CData = RInfo(ic).RISinryoDate

            '社保国保,内外のチェック
            CheckFlag = True
            '社保・国保フィルタ
            If cmbJyuranSyakoku.SelectedIndex <> 0 And cmbJyuranSyakoku.SelectedIndex <> RInfo(ic).RISeikyuKikan Then CheckFlag = False
            '内外フィルタ
            If cmbJyuranNyugai.SelectedIndex = 1 And Not (RInfo(ic).RINyuGai = 1) Then CheckFlag = False
            ' For 内外, index 1 keeps only RINyuGai = 1, index 2 drops it and index 0 keeps all; for
            ' 社保国保, index 0 keeps all and any other index must equal RISeikyuKikan.
            If cmbJyuranNyugai.SelectedIndex = 2 And RInfo(ic).RINyuGai = 1 Then CheckFlag = False
            If CheckFlag = False Then Continue For
            '先頭行と最終行の格納されている行を取得
            tmpStEd = Split(RezeptRecStEd(ic, 0, 0), ",")
            ItemStartNo = CInt(tmpStEd(0))
            ItemEndNo = CInt(tmpStEd(1))
            '行数を用意する
            If UBound(JyuranList, 2) <= 0 Then
                ReDim JyuranList(10, ItemEndNo - ItemStartNo)
            Else
                ReDim Preserve JyuranList(10, UBound(JyuranList, 2) + ItemEndNo - ItemStartNo + 1)
            End If
            ' 診区 carries from line to line within a receipt: a line with an empty 診区 field reuses
            ' the last one seen, and the value restarts empty for each receipt.
            Sinku = ""
            If Max < CData Then Max = CData
            For i = ItemStartNo To ItemEndNo
                RecData = Split(RezeptData(i), ",")
                RecContents = Split(RezeptContents(i), ",")
                strtmp = RecData(0)
                Select Case strtmp
                    ' RE and BU lines only set BuFlag, and CO lines only update 診区; none of them
                    ' fill field 0, so the display loop skips their rows.
                    Case "RE"
                        BuFlag = False
                    Case "BU"
                        BuFlag = True
                    ' SI stores its quantity in field 9, while IY and TO use field 8; the display
                    ' uses whichever one is filled.
                    Case "SI"
                        If RecData(1) <> "" Then
                            Sinku = RecData(1)
                        End If
                        JyuranList(0, ListCols) = RecData(0)
                        ' The care date of the whole receipt, converted by WarekiToSeireki,
                        ' becomes the row's month key and must equal a month header text to be
                        ' shown.
                        JyuranList(1, ListCols) = WarekiToSeireki(CData)
                        JyuranList(2, ListCols) = RInfo(ic).RISeikyuKikan
                        JyuranList(3, ListCols) = RInfo(ic).RINyuGai
                        JyuranList(4, ListCols) = Sinku                 '診区
                        JyuranList(5, ListCols) = RecContents(1)   'コード
                        JyuranList(6, ListCols) = RecContents(3)   '項目名
                        JyuranList(7, ListCols) = RecContents(5)   '単位
                        JyuranList(8, ListCols) = ""
                        JyuranList(9, ListCols) = RecData(4)
                        JyuranList(10, ListCols) = RecData(6)  '回数
                    Case "IY"
                        If RecData(1) <> "" Then
                            Sinku = RecData(1)
                        End If
                        JyuranList(0, ListCols) = RecData(0)
                        JyuranList(1, ListCols) = WarekiToSeireki(CData)
                        JyuranList(2, ListCols) = RInfo(ic).RISeikyuKikan
                        JyuranList(3, ListCols) = RInfo(ic).RINyuGai
                        JyuranList(4, ListCols) = Sinku                 '診区
                        JyuranList(5, ListCols) = RecContents(1)   'コード
                        JyuranList(6, ListCols) = RecContents(3)   '項目名
                        JyuranList(7, ListCols) = RecContents(5)   '単位
                        JyuranList(8, ListCols) = RecData(4)
                        JyuranList(9, ListCols) = ""
                        JyuranList(10, ListCols) = RecData(6)  '回数
                    Case "TO"
                        If RecData(1) <> "" Then
                            Sinku = RecData(1)
                        End If
                        JyuranList(0, ListCols) = RecData(0)
                        JyuranList(1, ListCols) = WarekiToSeireki(CData)
                        JyuranList(2, ListCols) = RInfo(ic).RISeikyuKikan
                        JyuranList(3, ListCols) = RInfo(ic).RINyuGai
                        JyuranList(4, ListCols) = Sinku                 '診区
                        JyuranList(5, ListCols) = RecContents(1)   'コード
                        JyuranList(6, ListCols) = RecContents(3)   '項目名
                        JyuranList(7, ListCols) = RecContents(5)   '単位
                        JyuranList(8, ListCols) = RecData(4)
                        JyuranList(9, ListCols) = ""
                        JyuranList(10, ListCols) = RecData(6)  '回数
                    Case "CO"
                        If RecData(1) <> "" Then
                            Sinku = RecData(1)
                        End If
                    Case "CD"
                        'コメントコードの場合、診区を退避
                        If RecData(2) <> "" Then
                            Sinku = RecData(2)
                        End If
                        ' CD lines take 診区 from field 2, and their name, unit, quantities and
                        ' count from positions further along than the other kinds.
                        JyuranList(0, ListCols) = RecData(0)
                        JyuranList(1, ListCols) = WarekiToSeireki(CData)
                        JyuranList(2, ListCols) = RInfo(ic).RISeikyuKikan
                        JyuranList(3, ListCols) = RInfo(ic).RINyuGai
                        JyuranList(4, ListCols) = Sinku                 '診区
                        JyuranList(5, ListCols) = RecContents(1)   'コード
                        JyuranList(6, ListCols) = RecContents(4)   '項目名
                        JyuranList(7, ListCols) = RecContents(6)   '単位
                        JyuranList(8, ListCols) = RecData(6)
                        JyuranList(9, ListCols) = RecData(7)
                        JyuranList(10, ListCols) = RecData(9)  '回数
                    Case Else
                        JyuranList(0, ListCols) = ""    '対象外のレコードは１次元をクリア
                End Select
                ListCols = ListCols + 1
            Next i
        Next
        ' The newest care month becomes the leftmost month column; the converted date is split on
        ' "/" and its first two parts are used as year and month.
        tmp2 = Split(WarekiToSeireki(Max), "/")
        YYYY = tmp2(0)
        MM = tmp2(1)

        JyuranClear(YYYY, MM)
        ' Fill empty counts from below: scanning from the last row upward, an empty count takes
        ' the nearest later non-empty count, or "0" if there is none. E.g. counts "", "2", "", ""
        ' become "2", "2", "0", "0".
        MM_data = "0"
        '回数が空の場合、後続行の回数をセットする
        For e = UBound(JyuranList, 2) To 0 Step -1
            If JyuranList(10, e) = "" Then
                JyuranList(10, e) = MM_data
            Else
                MM_data = JyuranList(10, e)
            End If
        Next
        For i = 0 To UBound(JyuranList, 2)
            ' Rows never filled hold Nothing, which VB compares equal to "", so RE, BU, CO and
            ' unknown lines are skipped here along with cleared rows.
            If JyuranList(0, i) <> "" Then
                '項目名＋総量があれば、lsvJyuranに加算していく
                JyuranTekisu = 0
                ' lsvJyuran is kept sorted by 診区 and then by code using plain string comparison,
                ' so the first row that sorts after the new record gives the insert position j.
                If lsvJyuran.Items.Count <> 0 Then
                    '加算する項目が挿入するのか新規なのかを判定するため、比較処理をします
                    'JyuranTekisu　0 = 新規に作成
                    '              1 = ListViewItemの上に挿入
                    '              2 = 既存の項目に加算する
                    For j = 0 To lsvJyuran.Items.Count - 1 And JyuranTekisu = 0
                        If JyuranList(4, i) < lsvJyuran.Items(j).SubItems.Item(0).Text Then
                            JyuranTekisu = 1
                            Exit For
                        ElseIf JyuranList(4, i) = lsvJyuran.Items(j).SubItems.Item(0).Text Then
                            If JyuranList(5, i) < lsvJyuran.Items(j).SubItems.Item(1).Text Then    '診区が同じならコードの若いものを上に
                                JyuranTekisu = 1
                                Exit For
                            ElseIf JyuranList(5, i) = lsvJyuran.Items(j).SubItems.Item(1).Text Then
                                If cmbJyuranTanni.SelectedIndex = REZEPT_SINKU_CNT_TYPE.KAISU Then  '縦覧表示モード＝回数
                                    If JyuranList(7, i) <> "" Then
                                        If JyuranList(8, i) <> "" Then
                                            If JyuranList(6, i) & _
                                                "　" & _
                                                StrConv(CDbl(JyuranList(8, i)), VbStrConv.Wide) & JyuranList(7, i) = _
                                                lsvJyuran.Items(j).SubItems.Item(2).Text Then

                                                JyuranTekisu = 2
                                                Exit For
                                            End If
                                        ElseIf JyuranList(9, i) <> "" Then
                                            If JyuranList(6, i) & _
                                                "　" & _
                                                StrConv(CDbl(JyuranList(9, i)), VbStrConv.Wide) & JyuranList(7, i) = _
                                                lsvJyuran.Items(j).SubItems.Item(2).Text Then

                                                JyuranTekisu = 2
                                                Exit For
                                            End If
                                        End If
                                    Else
                                        '単位が空白の場合は、縦覧数を加算する処理
                                        JyuranTekisu = 2
                                        Exit For
                                    End If
                                Else                                                '縦覧表示モード＝総量
                                    ' In total mode every record with the same 診区 and code merges
                                    ' into one row, whatever its quantity or unit.
                                    JyuranTekisu = 2
                                    Exit For
                                End If
                            End If
                        End If
                    Next
                End If

                ' JyuranTekisu keeps the result of the scan, and j stays at the row where the scan
                ' stopped; Insert and the add branch both use that j.
                LimitFlag = True
                Select Case JyuranTekisu
                    ' A new row is dropped when ViewSinkuLimit is on and HoubetuDispCheck rejects
                    ' the 診区, or when the search text does not match.
                    Case 0, 1
                        '表示制限のチェック
                        If ViewSinkuLimit = True And HoubetuDispCheck(CInt(JyuranList(4, i))) = False Then LimitFlag = False

                        '検索文字の判定
                        SearchStr = Split(StrConv(Trim(txtSearchStr.Text), VbStrConv.Uppercase Or VbStrConv.Wide Or VbStrConv.Katakana), "　")
                        ' The search text and item name are both converted to upper case, full
                        ' width and katakana before the binary InStr, so letter case, character
                        ' width and hiragana versus katakana do not affect matching. Because
                        ' half-width spaces also become full-width, terms separated by either kind
                        ' of space are split apart.
                        MojiretuHiti = True
                        If Not Trim(txtSearchStr.Text) = "" Then
                            strItemName = StrConv(JyuranList(6, i), VbStrConv.Uppercase Or VbStrConv.Wide Or VbStrConv.Katakana)
                            '入力された文字のAND検索
                            If btnSearchStrType.Text = "項目名にすべて含む" Then
                                ' AND search: every term must occur in the name; an empty term
                                ' from doubled spaces matches any name, since InStr with an empty
                                ' search string returns 1.
                                For m = 0 To UBound(SearchStr)
                                    If InStr(strItemName, SearchStr(m), CompareMethod.Binary) = 0 Then MojiretuHiti = False
                                Next
                            Else
                                '入力された文字のOR検索
                                MojiretuHiti = False
                                ' OR search: finding any one term is enough.
                                For m = 0 To UBound(SearchStr)
                                    If InStr(strItemName, SearchStr(m), CompareMethod.Binary) >= 1 Then MojiretuHiti = True
                                Next
                            End If
                        End If

                        If LimitFlag = True And MojiretuHiti = True Then
                            With lsvJyuran
                                Dim vItemJyuran As New ListViewItem(JyuranList(4, i))
                                ' Needed so the per-cell colours set here and in the highlight
                                ' pass are shown instead of the item's own style.
                                vItemJyuran.UseItemStyleForSubItems = False
                                '項目が追加により、分かれる場合、挿入場所を選択するため
                                If JyuranTekisu = 0 Then
                                    .Items.Add(vItemJyuran)
                                Else
                                    .Items.Insert(j, vItemJyuran)
                                End If
                                ' Subitem 1 is the hidden code, subitem 2 the display name built
                                ' below, and subitems 3 to 15 the months.
                                vItemJyuran.SubItems.Add(JyuranList(5, i))
                                If cmbJyuranTanni.SelectedIndex = REZEPT_SINKU_CNT_TYPE.KAISU Then '縦覧表示モード＝回数
                                    If JyuranList(7, i) <> "" Then
                                        If JyuranList(8, i) <> "" Then
                                            ' A non-numeric quantity is left out of the name
                                            ' instead of being passed to CDbl.
                                            If IsNumeric(JyuranList(8, i)) = True Then
                                                vItemJyuran.SubItems.Add(JyuranList(6, i) & "　" & StrConv(CDbl(JyuranList(8, i)), VbStrConv.Wide) & JyuranList(7, i))
                                            Else
                                                vItemJyuran.SubItems.Add(JyuranList(6, i) & "　" & JyuranList(7, i))
                                            End If
                                        Else
                                            If IsNumeric(JyuranList(9, i)) = True Then
                                                vItemJyuran.SubItems.Add(JyuranList(6, i) & "　" & StrConv(CDbl(JyuranList(9, i)), VbStrConv.Wide) & JyuranList(7, i))
                                            Else
                                                vItemJyuran.SubItems.Add(JyuranList(6, i) & "　" & JyuranList(7, i))
                                            End If
                                        End If
                                    Else   'カラの場合
                                        vItemJyuran.SubItems.Add(JyuranList(6, i))
                                    End If
                                    ' Only the column whose header equals the row's month gets the
                                    ' count; the other 12 get empty strings, so every row has all
                                    ' 16 subitems.
                                    For k = 0 To 12
                                        strtmp = ""
                                        If JyuranList(1, i) = lsvJyuran.Columns.Item(3 + k).Text Then
                                            If JyuranList(10, i) = "" Then
                                            Else
                                                strtmp = JyuranList(10, i)
                                            End If
                                        End If
                                        vItemJyuran.SubItems.Add(strtmp)
                                    Next
                                Else
                                    '総量モードの場合
                                    If JyuranList(7, i) <> "" Then
                                        ' In total mode the unit is shown in brackets after the
                                        ' name, and the cells hold quantity times count, e.g. 1.5
                                        ' × 3 gives 4.5; with no quantity the count alone is
                                        ' shown.
                                        vItemJyuran.SubItems.Add(JyuranList(6, i) & "　（" & JyuranList(7, i) & "） ")
                                    Else 'カラの場合
                                        vItemJyuran.SubItems.Add(JyuranList(6, i))
                                    End If
                                    For k = 0 To 12
                                        strtmp = ""
                                        If JyuranList(1, i) = lsvJyuran.Columns.Item(3 + k).Text Then
                                            If JyuranList(10, i) = "" Then
                                            Else
                                                If JyuranList(8, i) = "" Then
                                                    If JyuranList(9, i) = "" Then
                                                        strtmp = JyuranList(10, i)
                                                    Else
                                                        strtmp = CDbl(JyuranList(9, i)) * CInt(JyuranList(10, i))
                                                    End If
                                                Else
                                                    strtmp = CDbl(JyuranList(8, i)) * CInt(JyuranList(10, i))
                                                End If
                                            End If
                                        End If
                                        vItemJyuran.SubItems.Add(strtmp)
                                    Next
                                End If
                                ' Search hits turn the code and name cells red; the red code cell
                                ' is also the marker that chkHitOnly keeps.
                                If Not Trim(txtSearchStr.Text) = "" And MojiretuHiti = True Then
                                    vItemJyuran.SubItems(1).ForeColor = Color.Red
                                    vItemJyuran.SubItems(2).ForeColor = Color.Red
                                End If
                            End With
                        End If
                    ' Adding into row j ignores the search text and checks only the display limit.
                    Case 2
                        '表示制限のチェック
                        If ViewSinkuLimit = True And HoubetuDispCheck(CInt(JyuranList(4, i))) = False Then LimitFlag = False
                        If LimitFlag = True Then
                            '該当する年月の欄に加算
                            For k = 0 To 12
                                ' Find the month column whose header equals the record's month;
                                ' the loop stops there because a record belongs to one month.
                                If JyuranList(1, i) = lsvJyuran.Columns.Item(3 + k).Text Then
                                    If JyuranList(10, i) <> "" Then '回数が空白でない場合
                                        ' Count mode adds counts as integers, e.g. a cell holding
                                        ' 2 and a count of 3 becomes 5; total mode adds quantity
                                        ' times count as Double.
                                        If cmbJyuranTanni.SelectedIndex = REZEPT_SINKU_CNT_TYPE.KAISU Then
                                            If lsvJyuran.Items(j).SubItems.Item(3 + k).Text = "" Then
                                                '縦覧回数の場合、縦覧数を加算する処理
                                                lsvJyuran.Items(j).SubItems.Item(3 + k).Text = JyuranList(10, i)
                                            Else
                                                lsvJyuran.Items(j).SubItems.Item(3 + k).Text = _
                                                    CInt(lsvJyuran.Items(j).SubItems.Item(3 + k).Text) + CInt(JyuranList(10, i))
                                            End If
                                        Else
                                            '縦覧総量の場合、縦覧数を加算する処理
                                            If lsvJyuran.Items(j).SubItems.Item(3 + k).Text = "" Then
                                                If JyuranList(8, i) <> "" Then
                                                    lsvJyuran.Items(j).SubItems.Item(3 + k).Text = CDbl(JyuranList(8, i)) * CInt(JyuranList(10, i))
                                                ElseIf JyuranList(9, i) <> "" Then
                                                    lsvJyuran.Items(j).SubItems.Item(3 + k).Text = CDbl(JyuranList(9, i)) * CInt(JyuranList(10, i))
                                                Else
                                                    lsvJyuran.Items(j).SubItems.Item(3 + k).Text = JyuranList(10, i)
                                                End If
                                            Else
                                                If JyuranList(8, i) <> "" Then
                                                    lsvJyuran.Items(j).SubItems.Item(3 + k).Text = _
                                                    CDbl(lsvJyuran.Items(j).SubItems.Item(3 + k).Text) + CDbl(JyuranList(8, i)) * CInt(JyuranList(10, i))
                                                ElseIf JyuranList(9, i) <> "" Then
                                                    lsvJyuran.Items(j).SubItems.Item(3 + k).Text = _
                                                    CDbl(lsvJyuran.Items(j).SubItems.Item(3 + k).Text) + CDbl(JyuranList(9, i)) * CInt(JyuranList(10, i))
                                                Else
                                                    lsvJyuran.Items(j).SubItems.Item(3 + k).Text = CDbl(lsvJyuran.Items(j).SubItems.Item(3 + k).Text) + CInt(JyuranList(10, i))
                                                End If
                                            End If
                                        End If
                                    End If
                                    Exit For
                                End If
                            Next
                        End If
                End Select
            End If
        Next
        ' Rows are grouped by 診区, so after the first row of each group the 診区 cell is blanked; the
        ' double-click handler walks upward to find the label, and the hit-only removal below
        ' moves it down before deleting a row.
        If lsvJyuran.Items.Count > 1 Then
            '診区部分の表示が重複している場合、表示を行わない
            ItemList = lsvJyuran.Items(0).SubItems(0).Text
            For i = 1 To lsvJyuran.Items.Count - 1
                If ItemList = lsvJyuran.Items(i).SubItems(0).Text Then
                    lsvJyuran.Items(i).SubItems(0).Text = ""
                Else
                    ItemList = lsvJyuran.Items(i).SubItems(0).Text
                End If
            Next
        End If
        If lsvJyuran.Items.Count <> 0 Then
            '偶数の行に背景色を設定する
            For i = 0 To lsvJyuran.Items.Count - 1
                ' Rows 0, 2, 4 and so on, counting from zero, get TekiyoBackChangeColor.
                If i Mod 2 = 0 Then
                    lsvJyuran.Items.Item(i).BackColor = TekiyoBackChangeColor
                End If
            Next
            '回数強調
            Dim Text_Suu As Single
            Dim ColumnHead As ColumnHeader
            Dim j2 As Integer
            Text_Suu = 0
            ' An empty or non-numeric threshold leaves Text_Suu at 0, which turns the threshold
            ' check off.
            If IsNumeric(txtSuuOver.Text) = True Then Text_Suu = Single.Parse(txtSuuOver.Text)
            If chk2Month.Checked = True Or chk3Month.Checked = True Or Text_Suu <> 0 Then
                For i = 0 To lsvJyuran.Items.Count - 1
                    ' Month columns run newest to oldest, so j + 1 is the month before column j
                    ' and j + 2 the month two before.
                    For j = 0 To 12
                        If lsvJyuran.Items(i).SubItems(j + 3).Text <> "" Then
                            ' j up to 10 keeps j + 2 within the 13 month columns; the 2-month
                            ' check below stops at 11 for the same reason with j + 1.
                            If j <= 10 Then
                                ' When column j and the column two months earlier both hold
                                ' values, the row is marked by reddening its code cell, and the
                                ' three cells j to j + 2 are coloured.
                                If chk3Month.Checked = True And lsvJyuran.Items(i).SubItems.Item(j + 3 + 2).Text <> "" Then
                                    lsvJyuran.Items(i).SubItems(1).ForeColor = Color.Red
                                    ' Only cells still at SystemColors.Info are recoloured, so
                                    ' cells already set to YellowGreen by the 3-month check keep
                                    ' that colour in the 2-month check below.
                                    If lsvJyuran.Items(i).SubItems(j + 3).BackColor = SystemColors.Info Then lsvJyuran.Items(i).SubItems(j + 3).BackColor = Color.YellowGreen
                                    If lsvJyuran.Items(i).SubItems(j + 3 + 1).BackColor = SystemColors.Info Then lsvJyuran.Items(i).SubItems(j + 3 + 1).BackColor = Color.YellowGreen
                                    If lsvJyuran.Items(i).SubItems(j + 3 + 2).BackColor = SystemColors.Info Then lsvJyuran.Items(i).SubItems(j + 3 + 2).BackColor = Color.YellowGreen
                                End If
                            End If
                            ' Values in two neighbouring months mark the row and colour both cells
                            ' LightSalmon.
                            If chk2Month.Checked = True And j <= 11 Then
                                If lsvJyuran.Items(i).SubItems.Item(j + 3 + 1).Text <> "" Then
                                    lsvJyuran.Items(i).SubItems(1).ForeColor = Color.Red
                                    If lsvJyuran.Items(i).SubItems(j + 3).BackColor = SystemColors.Info Then lsvJyuran.Items(i).SubItems(j + 3).BackColor = Color.LightSalmon
                                    If lsvJyuran.Items(i).SubItems(j + 3 + 1).BackColor = SystemColors.Info Then lsvJyuran.Items(i).SubItems(j + 3 + 1).BackColor = Color.LightSalmon
                                End If
                            End If
                            '個数オーバー強調
                            If Text_Suu <> 0 Then
                                ' Each non-empty cell is compared with the threshold; in total
                                ' mode that is the quantity total, in count mode the count.
                                If Single.Parse(lsvJyuran.Items(i).SubItems.Item(j + 3).Text) >= Text_Suu Then
                                    lsvJyuran.Items(i).SubItems.Item(1).ForeColor = Color.Red
                                    lsvJyuran.Items(i).SubItems.Item(j + 3).ForeColor = Color.Red
                                End If
                            End If
                        End If
                    Next
                Next
                '該当項目のみ表示
                If chkHitOnly.Checked = True Then
                    ' This filter runs only inside the highlight block, so it acts only when a
                    ' 2-month, 3-month or threshold check is on; walking from the bottom keeps the
                    ' remaining indices valid as rows are removed.
                    For i = lsvJyuran.Items.Count - 1 To 0 Step -1
                        '該当項目を赤文字にしていない場合、その行を消してしまう
                        If lsvJyuran.Items(i).SubItems(1).ForeColor <> Color.Red Then
                            ' If the next row relies on this row's 診区 label, the label is moved
                            ' down before this row goes.
                            If i < lsvJyuran.Items.Count - 1 AndAlso lsvJyuran.Items(i + 1).SubItems(0).Text = "" Then
                                lsvJyuran.Items(i + 1).SubItems(0).Text = lsvJyuran.Items(i).SubItems(0).Text
                            End If
                            lsvJyuran.Items(i).Remove()
                        End If
                    Next
                End If
            End If

            ' Width -2 sizes each column to fit, while column 1 stays at width 0 so the code
            ' remains hidden.
            j2 = 0
            For Each ColumnHead In lsvJyuran.Columns
                If j2 <> 1 Then
                    ColumnHead.Width = -2
                Else
                    ColumnHead.Width = 0
                End If
                j2 = j2 + 1
            Next ColumnHead
        End If

        ' Recorded last, so the timer treats this list as built.
        Jyuran_RezeptNo = Module_Setting.JyuranRezeptNo

    End Sub

    ''' <summary>
    ''' Shared by all three combo boxes and stopped by ReMakeFlag during load. The grid is rebuilt
    ''' first, and then the three indices are saved to Module_Setting.
    ''' </summary>
    Private Sub cmbJyuranSyakoku_SelectedIndexChanged(ByVal sender As System.Object, _
                                                      ByVal e As System.EventArgs) _
                                                      Handles cmbJyuranSyakoku.SelectedIndexChanged, _
                                                      cmbJyuranNyugai.SelectedIndexChanged, _
                                                      cmbJyuranTanni.SelectedIndexChanged
        If ReMakeFlag = False Then Exit Sub
        Make_Jyuran()
        Module_Setting.Win_JyuranSyakoku = cmbJyuranSyakoku.SelectedIndex
        Module_Setting.Win_JyuranNyugai = cmbJyuranNyugai.SelectedIndex
        Module_Setting.Win_JyuranTanni = cmbJyuranTanni.SelectedIndex

    End Sub

    ''' <summary>
    ''' Toggles between count and total mode while keeping the same item selected. The selected
    ''' row's code and its 診区 are read first, walking upward past blanked 診区 cells. Changing
    ''' cmbJyuranTanni then rebuilds the list through its SelectedIndexChanged handler, and the new
    ''' rows are scanned for the first one with the same code in the same 診区 group. If the loop ends
    ''' without a match, i equals Items.Count and nothing is selected.
    ''' </summary>
    Private Sub lsvJyuran_DoubleClick(ByVal sender As Object, _
                                      ByVal e As System.EventArgs) _
                                      Handles lsvJyuran.DoubleClick
        Dim SelectSinku As String = ""
        Dim SelectKubun As String = ""
        Dim i As Integer
        If lsvJyuran.SelectedItems.Count <> 0 Then
            ' Subitem 1 is the hidden code column.
            SelectSinku = lsvJyuran.SelectedItems(0).SubItems(1).Text
            i = lsvJyuran.SelectedItems(0).Index
            Do While i > 0 AndAlso lsvJyuran.Items(i).SubItems(0).Text = ""
                i = i - 1
            Loop
            SelectKubun = lsvJyuran.Items(i).SubItems(0).Text
        End If
        If cmbJyuranTanni.SelectedIndex = REZEPT_SINKU_CNT_TYPE.KAISU Then
            cmbJyuranTanni.SelectedIndex = REZEPT_SINKU_CNT_TYPE.TEN
        Else
            cmbJyuranTanni.SelectedIndex = REZEPT_SINKU_CNT_TYPE.KAISU
        End If
        If SelectSinku <> "" AndAlso lsvJyuran.Items.Count <> 0 Then
            Dim SelectKubunCheck As String
            i = 0
            SelectKubunCheck = lsvJyuran.Items(0).SubItems(0).Text
            For i = 0 To lsvJyuran.Items.Count - 1
                If lsvJyuran.Items(i).SubItems(0).Text <> "" Then
                    SelectKubunCheck = lsvJyuran.Items(i).SubItems(0).Text
                End If
                If SelectSinku = lsvJyuran.Items(i).SubItems(1).Text And _
                   SelectKubun = SelectKubunCheck Then
                    Exit For
                End If
            Next
            If i < lsvJyuran.Items.Count Then
                lsvJyuran.Items(i).Selected = True
                lsvJyuran.Items(i).Focused = True
                lsvJyuran.EnsureVisible(i)
            End If
        End If
    End Sub

    Private Sub Form_Win_Jyuran_ResizeEnd(ByVal sender As Object, _
                                           ByVal e As System.EventArgs) _
                                           Handles Me.ResizeEnd
        ' Saved in the comma-separated order that the load handler reads back.
        Module_Setting.Win_JyuranSize = Me.Left & "," & _
                                       Me.Top & "," & _
                                       Me.Width & "," & _
                                       Me.Height
    End Sub

    Private Sub btnDispChange_Click(ByVal sender As Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles btnDispChange.Click
        ' The button text is the only record of whether the panel is expanded to 808 or collapsed
        ' to 28.
        If btnDispChange.Text = "＞" Then
            btnDispChange.Text = "＜"
            pnlListEdit.Width = 808
        Else
            btnDispChange.Text = "＞"
            pnlListEdit.Width = 28

        End If
    End Sub

    Private Sub txtSearchStr_KeyPress(ByVal sender As Object, _
                                      ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                                      Handles txtSearchStr.KeyPress
        ' Only Enter triggers a rebuild, and only when the trimmed text differs from the last text
        ' acted on.
        If e.KeyChar = ChrW(Keys.Return) Then
            txtSearchStr.Text = Trim(txtSearchStr.Text)
            If txtSearchStr.Text <> SearchStrBak Then
                SearchStrBak = txtSearchStr.Text
                Make_Jyuran()
            End If
        End If
    End Sub

    Private Sub txtSuuOver_KeyPress(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                                     Handles txtSuuOver.KeyPress

        ' Same rule as the search box: Enter rebuilds only for a changed, trimmed threshold.
        If e.KeyChar = ChrW(Keys.Return) Then
            txtSuuOver.Text = Trim(txtSuuOver.Text)
            If txtSuuOver.Text <> SuuOverBak Then
                SuuOverBak = txtSuuOver.Text
                Make_Jyuran()

            End If
        End If
    End Sub

    Private Sub chk2Month_CheckedChanged(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) _
                                         Handles chk2Month.CheckedChanged
        ' SetupFlag is True during load and btnClear, when the state is set in code and a single
        ' rebuild follows.
        If SetupFlag = True Then Exit Sub

        Make_Jyuran()

    End Sub

    Private Sub chk3Month_CheckedChanged(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) _
                                         Handles chk3Month.CheckedChanged
        If SetupFlag = True Then Exit Sub

        Make_Jyuran()

    End Sub

    Private Sub chkHitOnly_CheckedChanged(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) _
                                          Handles chkHitOnly.CheckedChanged
        If SetupFlag = True Then Exit Sub

        Make_Jyuran()

    End Sub


    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' SetupFlag stops each reset below from rebuilding on its own, and one rebuild afterwards
        ' applies them all; clearing the backups lets Enter rerun a text used before.
        SetupFlag = True
        txtSearchStr.Text = ""
        chk2Month.Checked = False
        chk3Month.Checked = False
        txtSuuOver.Text = ""
        SearchStrBak = ""
        SuuOverBak = ""
        chkHitOnly.Checked = False
        SetupFlag = False
        Make_Jyuran()
    End Sub

    Private Sub btnSearchStrType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchStrType.Click
        ' The button text itself holds the AND/OR mode that Make_Jyuran reads.
        If btnSearchStrType.Text = "項目名にすべて含む" Then
            btnSearchStrType.Text = "項目名にいずれか含む"
        Else
            btnSearchStrType.Text = "項目名にすべて含む"
        End If
        If SetupFlag = True Then Exit Sub

        Make_Jyuran()

    End Sub
End Class
