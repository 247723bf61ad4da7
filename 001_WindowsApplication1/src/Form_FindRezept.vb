''' <summary>
''' Searches the shared record array RInfo by one of five criteria and lets the user pick one
''' matching record, handing back its display number through the shared variable SrcRezeptNo. On
''' load, SrcMode chooses which MakeData method runs. Each one scans RInfo, adds one list row per
''' match with the same 17 columns and colours the row, and closes the form with a message when
''' nothing matches. After filling, Load closes at once on zero rows, auto-chooses a single row, and
''' otherwise preselects the row whose display number equals RezeptDispNo. The OK button, Enter and
''' double-click all end in GetSelectRezeptNo, while Cancel, Escape and every not-found path set
''' SrcRezeptNo to 0 before closing.
''' </summary>
Public Class Form_FindRezept

    ''' <summary>
    ''' Runs when the form first loads: it builds the columns, fills the list through the mode's
    ''' MakeData method, then either closes, auto-chooses or preselects. A MakeData method may
    ''' already have called Close, but the rest of this method still runs after it returns, so each
    ''' step below has to cope with an empty list.
    ''' </summary>
    Private Sub Form_FindRezept_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The wait cursor stays until the end of this method. The MakeData methods also reset it
        ' themselves before showing their not-found message box.
        Cursor.Current = Cursors.WaitCursor

        Dim cnt As Integer
        With lsvRezeptList
            .Clear()
            ' No sorting, so rows stay in RInfo index order. The row banding and the "last added
            ' row" selection in the MakeData methods depend on each row being appended at the end.
            .Sorting = SortOrder.None

            ' Column order is fixed by the MakeData methods: the item text fills column 0 and they
            ' add exactly 16 subitems in this order. Index 3 (表示番号) is read by GetSelectRezeptNo
            ' and by the preselect loop below, so inserting or moving a column before it changes
            ' which value is returned.
            .Columns.Add("請求種別", 60, HorizontalAlignment.Left)
            .Columns.Add("社国", 30, HorizontalAlignment.Left)
            .Columns.Add("診療年月", 80, HorizontalAlignment.Left)
            .Columns.Add("表示番号", 60, HorizontalAlignment.Right)
            .Columns.Add("カルテ番号", 80, HorizontalAlignment.Left)
            .Columns.Add("氏名", 120, HorizontalAlignment.Left)
            ' On a working area at least 1100 pixels wide, the form is 1080 wide with a 120-pixel
            ' kana column; otherwise it is 1024 wide with a 64-pixel kana column. These column
            ' widths only hold until the MakeData method autosizes every column.
            If Screen.PrimaryScreen.WorkingArea.Width >= 1100 Then
                Me.Width = 1080
                .Columns.Add("カナ氏名", 120, HorizontalAlignment.Left)
            Else
                Me.Width = 1024
                .Columns.Add("カナ氏名", 64, HorizontalAlignment.Left)
            End If
            .Columns.Add("性別", 40, HorizontalAlignment.Center)
            .Columns.Add("生年月日", 100, HorizontalAlignment.Left)
            .Columns.Add("診療科", 80, HorizontalAlignment.Left)
            .Columns.Add("入外", 80, HorizontalAlignment.Center)
            .Columns.Add("点数", 80, HorizontalAlignment.Right)
            .Columns.Add("請求年月", 80, HorizontalAlignment.Left)
            .Columns.Add("保険者番号", 100, HorizontalAlignment.Left)
            .Columns.Add("記号", 32, HorizontalAlignment.Left)
            .Columns.Add("番号", 32, HorizontalAlignment.Left)
            ' Trailing column with an empty header. Each MakeData method fills it with an empty
            ' subitem, so every row has a value for all 17 columns.
            .Columns.Add("", 0, HorizontalAlignment.Center)
        End With

        ' SrcMode selects the search: 1 chart number, 2 name, 3 birth date, 4 kana name, 5
        ' insurance or recipient number. Any other value fills nothing, so the form closes below
        ' with no message and leaves SrcRezeptNo unchanged.
        If SrcMode = 1 Then
            Me.Text = "カルテ番号検索"
            lblNotes.Text = ""
            MakeDataKarteNo()
        ElseIf SrcMode = 2 Then
            Me.Text = "氏名検索"
            lblNotes.Text = ""
            MakeDataName()
        ElseIf SrcMode = 3 Then
            Me.Text = "誕生日検索"
            lblNotes.Text = ""
            MakeDataBirth()

        ElseIf SrcMode = 4 Then
            '20070201
            Me.Text = "カナ氏名検索"
            lblNotes.Text = ""
            MakeDataKanaName()
        ElseIf SrcMode = 5 Then
            Me.Text = "被保険者証番号検索"
            ' Only the insurance-number search sets a note, because its match also covers the
            ' recipient number RSKJyukyuNo and not just RSHBango.
            lblNotes.Text = "被保険者証番号又はいずれかの公費受給者番号が一致したレセプトの一覧です"
            MakeDataHokenNo()
        End If

        ' For modes 1 to 5, zero rows means the MakeData method has already shown its not-found
        ' message. This Close is what ends the form in that case.
        If lsvRezeptList.Items.Count = 0 Then
            Me.Close()
        ElseIf lsvRezeptList.Items.Count = 1 Then
            lsvRezeptList.Focus()
            lsvRezeptList.Items(0).Selected = True
            GetSelectRezeptNo()
        End If
        ' Preselects the row whose display-number text equals CStr(RezeptDispNo). The texts must
        ' match exactly: RezeptDispNo 5 matches "5" but not "05". Setting Focused also moves the
        ' keyboard cursor to that row.
        For cnt = 0 To lsvRezeptList.Items.Count - 1
            If lsvRezeptList.Items(cnt).SubItems(3).Text = CStr(RezeptDispNo) Then
                lsvRezeptList.Items(cnt).Selected = True
                lsvRezeptList.Items(cnt).Focused = True
            End If
        Next
        ' If neither the MakeData method nor the loop above selected a row, the first row is
        ' selected so that OK and Enter have a row to act on.
        If lsvRezeptList.Items.Count >= 1 And lsvRezeptList.SelectedItems.Count = 0 Then
            lsvRezeptList.Items(0).Selected = True
            lsvRezeptList.Items(0).Focused = True
        End If
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Lists the records whose RSHBango or RSKJyukyuNo contains SrcName after normalising. Unlike
    ''' the other MakeData methods, it does not select the RezeptDispNo row itself; Load's preselect
    ''' loop does that.
    ''' </summary>
    Private Sub MakeDataHokenNo()
        Dim n As Integer, cnt As Integer
        Dim JBID As String
        Dim clm As ColumnHeader
        Dim HokenPArray As String()
        Dim JyukyuNoArray As String()
        Dim intTmpKH As Integer
        Dim i As Integer
        Dim cntMax As Integer
        ' Scan bound: indices 0 to RezeptMax - 1, or 0 to RezeptMax_All when RezeptMax_All is
        ' larger. Rows at index RezeptMax_All or above are painted grey below. For example,
        ' RezeptMax 10 and RezeptMax_All 4 scan indices 0 to 9 and grey rows 4 to 9.
        cntMax = RezeptMax - 1
        If RezeptMax_All > RezeptMax Then cntMax = RezeptMax_All

        For n = 0 To cntMax
            ' Both stored fields are converted to full-width upper case, and the full-width minus
            ' "－" is removed before the substring test. SrcName is not converted here, so it must
            ' already be in that form to match.
            If InStr(Replace(StrConv(RInfo(n).RSHBango, VbStrConv.Wide Or VbStrConv.Uppercase), "－", ""), SrcName) >= 1 Or _
               InStr(Replace(StrConv(RInfo(n).RSKJyukyuNo, VbStrConv.Wide Or VbStrConv.Uppercase), "－", ""), SrcName) >= 1 Then

                ' First column: a non-empty RSHenreiSeikyuSearchNo gives 返戻請求. Otherwise the
                ' column is empty when the billing month directly follows the treatment month, and
                ' 月遅請求 in every other case.
                If RInfo(n).RSHenreiSeikyuSearchNo <> "" Then
                    JBID = "返戻請求"
                Else
                    ' The dates are year-month numbers whose last two digits are the month.
                    ' January billing must follow the previous December, for example 200701 - 89 =
                    ' 200612.
                    If RInfo(n).RISeikyuDate Mod 100 = 1 Then
                        If RInfo(n).RISeikyuDate - 89 = RInfo(n).RISinryoDate Then
                            JBID = ""
                        Else
                            JBID = "月遅請求"
                        End If
                    Else
                        ' Any other billing month must follow the month before it, for example
                        ' 200705 - 1 = 200704. A treatment month of 200703 billed in 200705 gives
                        ' 月遅請求.
                        If RInfo(n).RISeikyuDate - 1 = RInfo(n).RISinryoDate Then
                            JBID = ""
                        Else
                            JBID = "月遅請求"
                        End If
                    End If
                End If
                ' JBID holds the first column's text when the row is created. It is then reused
                ' for the 社国 text and the department text.
                With lsvRezeptList.Items.Add(JBID)
                    If RInfo(n).RISeikyuKikan = 1 Then              '請求機関コード  1:社保、 2:国保、3:その他
                        JBID = "社保"
                    ElseIf RInfo(n).RISeikyuKikan = 2 Then
                        JBID = "国保"
                    Else
                        JBID = "その他"
                    End If
                    .SubItems.Add(JBID)

                    .SubItems.Add(Nengappi(RInfo(n).RISinryoDate, 5))
                    ' The display number sits at subitem index 3. This is the value
                    ' GetSelectRezeptNo returns and the value Load compares with RezeptDispNo.
                    .SubItems.Add(RInfo(n).RIDispNo)
                    .SubItems.Add(RInfo(n).RSKarteNo)
                    .SubItems.Add(RInfo(n).RSName)
                    .SubItems.Add(RInfo(n).RSNameKana)
                    ' Any RISex value other than 1 is shown as 女.
                    If RInfo(n).RISex = 1 Then
                        .SubItems.Add("男")
                    Else
                        .SubItems.Add("女")
                    End If
                    .SubItems.Add(Nengappi(RInfo(n).RIBirthday, 5))
                    ' MakeOutKamei's result is tidied: every "::" becomes "･", a doubled "･･"
                    ' collapses once, and one trailing "･" is cut. For example, "X::Y::" becomes
                    ' "X･Y･" and then "X･Y".
                    JBID = MakeOutKamei(RInfo(n).RSSinryoKa1, RInfo(n).RSSinryoKa2, RInfo(n).RSSinryoKa3)
                    JBID = Replace(Replace(JBID, "::", "･"), "･･", "･")
                    If Strings.Right(JBID, 1) = "･" Then JBID = Mid$(JBID, 1, Len(JBID) - 1)

                    .SubItems.Add(JBID)

                    ' A value of 1 shows 外来, 2 shows 入院, and any other value shows ＤＰＣ.
                    If RInfo(n).RINyuGai = 1 Then
                        .SubItems.Add("外来")
                    ElseIf RInfo(n).RINyuGai = 2 Then
                        .SubItems.Add("入院")
                    Else
                        .SubItems.Add("ＤＰＣ")
                    End If
                    ' Points use thousands separators, so 12345 shows as "12,345".
                    .SubItems.Add(RInfo(n).RIHTen.ToString("#,0"))
                    .SubItems.Add(Nengappi(RInfo(n).RISeikyuDate, 5))

                    '/// 保険者番号記号番号と負担者番号共に表示する
                    '/// (2006/11/17)
                    If RInfo(n).RSHokenjya <> "" Then
                        ' When an insurer number exists, the three insurer columns show insurer,
                        ' symbol and number. Otherwise the payer and recipient fields fill them,
                        ' with the symbol column left empty.
                        .SubItems.Add(RInfo(n).RSHokenjya)
                        .SubItems.Add(RInfo(n).RSHKigou)
                        .SubItems.Add(RInfo(n).RSHBango)
                    Else
                        ' An RSKHutanjya that is empty or holds only "･" separators counts as
                        ' having no payer, which gives three empty columns.
                        If Replace(RInfo(n).RSKHutanjya, "･", "") = "" Then
                            .SubItems.Add("")
                            .SubItems.Add("")
                            .SubItems.Add("")
                        Else
                            ' Payer numbers and recipient numbers are split on "･" and paired by
                            ' position. The recipient list therefore needs an entry at the chosen
                            ' payer's index.
                            HokenPArray = Split(RInfo(n).RSKHutanjya, "･")
                            JyukyuNoArray = Split(RInfo(n).RSKJyukyuNo, "･")
                            ' The value 99 means no payer entry starting with "12" was found. The
                            ' loop does not stop at a hit, so the last such entry wins: for
                            ' "A･12B･12C", index 2 is used. When there is no hit, entry 0 is
                            ' shown.
                            intTmpKH = 99
                            For i = 0 To UBound(HokenPArray)
                                If Mid(HokenPArray(i), 1, 2) = "12" Then
                                    intTmpKH = i
                                End If
                            Next
                            If intTmpKH = 99 Then
                                .SubItems.Add(HokenPArray(0))
                                .SubItems.Add("")
                                .SubItems.Add(JyukyuNoArray(0))
                            Else
                                .SubItems.Add(HokenPArray(intTmpKH))
                                .SubItems.Add("")
                                .SubItems.Add(JyukyuNoArray(intTmpKH))
                            End If
                        End If
                    End If
                    ' Empty value for the trailing unnamed column.
                    .SubItems.Add("")
                    ' Rows at index RezeptMax_All or above are greyed and get no other colouring.
                    If n > RezeptMax_All - 1 Then
                        .ForeColor = Color.WhiteSmoke
                        .BackColor = Color.DimGray

                    ElseIf ReferenceFlag = True Then
                        ' When ReferenceFlag is set, the highlighted record is BackupRezeptNo,
                        ' which is 1-based (hence the - 1). Records with RISeikyuNo 0 get
                        ' TekiyoOffColor instead of banding.
                        If n = BackupRezeptNo - 1 Then
                            .BackColor = TekiyoSelectColor
                        Else
                            If RInfo(n).RISeikyuNo = 0 Then
                                .BackColor = TekiyoOffColor
                            Else
                                ' Banding counts the rows shown, not RInfo indices. Right after
                                ' the Add, Count is odd for the 1st, 3rd and 5th rows, so those
                                ' get TekiyoBackChangeColor and the others keep the default
                                ' colour.
                                If lsvRezeptList.Items.Count Mod 2 = 1 Then
                                    .BackColor = TekiyoBackChangeColor
                                End If
                            End If
                        End If
                    Else
                        ' Same colouring as above, except that the highlighted record is
                        ' RezeptDispNo, also 1-based.
                        If n = RezeptDispNo - 1 Then
                            .BackColor = TekiyoSelectColor
                        Else
                            If RInfo(n).RISeikyuNo = 0 Then
                                .BackColor = TekiyoOffColor
                            Else
                                If lsvRezeptList.Items.Count Mod 2 = 1 Then
                                    .BackColor = TekiyoBackChangeColor
                                End If
                            End If
                        End If
                    End If
                End With
            End If
        Next

        ' Nothing was found, so SrcRezeptNo is set to 0 as on Cancel. Close does not leave this
        ' method, so the column sizing below still runs, and Load then sees the empty list.
        If lsvRezeptList.Items.Count = 0 Then
            MsgBox("指定された被保険者証の番号のレセプトは見つかりませんでした", MsgBoxStyle.Information, "被保険者証番号検索")
            SrcRezeptNo = 0
            Cursor.Current = Cursors.Default
            Me.Close()
        End If

        ' A width of -2 asks the ListView to autosize each column using its heading. This
        ' overrides the fixed widths set in Load.
        cnt = 0
        For Each clm In lsvRezeptList.Columns
            clm.Width = -2
            cnt = cnt + 1
        Next
    End Sub

    ''' <summary>
    ''' Lists the records whose RIBirthday equals SrcBirth exactly, building rows, colours and
    ''' columns as MakeDataHokenNo does. It also selects the row for RezeptDispNo as soon as that
    ''' row is added.
    ''' </summary>
    Private Sub MakeDataBirth()
        Dim n As Integer, cnt As Integer
        Dim JBID As String
        Dim clm As ColumnHeader
        Dim HokenPArray As String()
        Dim JyukyuNoArray As String()
        Dim intTmpKH As Integer
        Dim i As Integer
        Dim cntMax As Integer
        cntMax = RezeptMax - 1
        If RezeptMax_All > RezeptMax Then cntMax = RezeptMax_All

        For n = 0 To cntMax
            ' CDbl turns SrcBirth into a number for the comparison. SrcBirth must therefore be
            ' numeric text in the same form as the stored birthday, or the conversion throws.
            If RInfo(n).RIBirthday = CDbl(SrcBirth) Then
                If RInfo(n).RSHenreiSeikyuSearchNo <> "" Then
                    JBID = "返戻請求"
                Else
                    ' Same billing-month test as in MakeDataHokenNo: a billing month of 200801 is
                    ' on time only for treatment month 200712.
                    If RInfo(n).RISeikyuDate Mod 100 = 1 Then
                        If RInfo(n).RISeikyuDate - 89 = RInfo(n).RISinryoDate Then
                            JBID = ""
                        Else
                            JBID = "月遅請求"
                        End If
                    Else
                        If RInfo(n).RISeikyuDate - 1 = RInfo(n).RISinryoDate Then
                            JBID = ""
                        Else
                            JBID = "月遅請求"
                        End If
                    End If
                End If
                ' Everything from here to the colouring matches MakeDataHokenNo. A column change
                ' must be made in all five MakeData methods to keep the 17 columns aligned with
                ' the headers.
                With lsvRezeptList.Items.Add(JBID)
                    If RInfo(n).RISeikyuKikan = 1 Then              '請求機関コード  1:社保、 2:国保、3:その他
                        JBID = "社保"
                    ElseIf RInfo(n).RISeikyuKikan = 2 Then
                        JBID = "国保"
                    Else
                        JBID = "その他"
                    End If
                    .SubItems.Add(JBID)

                    .SubItems.Add(Nengappi(RInfo(n).RISinryoDate, 5))
                    .SubItems.Add(RInfo(n).RIDispNo)
                    .SubItems.Add(RInfo(n).RSKarteNo)
                    .SubItems.Add(RInfo(n).RSName)
                    .SubItems.Add(RInfo(n).RSNameKana)
                    If RInfo(n).RISex = 1 Then
                        .SubItems.Add("男")
                    Else
                        .SubItems.Add("女")
                    End If
                    .SubItems.Add(Nengappi(RInfo(n).RIBirthday, 5))
                    JBID = MakeOutKamei(RInfo(n).RSSinryoKa1, RInfo(n).RSSinryoKa2, RInfo(n).RSSinryoKa3)
                    JBID = Replace(Replace(JBID, "::", "･"), "･･", "･")
                    If Strings.Right(JBID, 1) = "･" Then JBID = Mid$(JBID, 1, Len(JBID) - 1)

                    .SubItems.Add(JBID)

                    If RInfo(n).RINyuGai = 1 Then
                        .SubItems.Add("外来")
                    ElseIf RInfo(n).RINyuGai = 2 Then
                        .SubItems.Add("入院")
                    Else
                        .SubItems.Add("ＤＰＣ")
                    End If
                    .SubItems.Add(RInfo(n).RIHTen.ToString("#,0"))
                    .SubItems.Add(Nengappi(RInfo(n).RISeikyuDate, 5))

                    '/// 保険者番号記号番号と負担者番号共に表示する
                    '/// (2006/11/17)
                    If RInfo(n).RSHokenjya <> "" Then
                        .SubItems.Add(RInfo(n).RSHokenjya)
                        .SubItems.Add(RInfo(n).RSHKigou)
                        .SubItems.Add(RInfo(n).RSHBango)
                    Else
                        If Replace(RInfo(n).RSKHutanjya, "･", "") = "" Then
                            .SubItems.Add("")
                            .SubItems.Add("")
                            .SubItems.Add("")
                        Else
                            HokenPArray = Split(RInfo(n).RSKHutanjya, "･")
                            JyukyuNoArray = Split(RInfo(n).RSKJyukyuNo, "･")
                            intTmpKH = 99
                            ' As in MakeDataHokenNo, the last payer entry starting with "12" wins.
                            For i = 0 To UBound(HokenPArray)
                                If Mid(HokenPArray(i), 1, 2) = "12" Then
                                    intTmpKH = i
                                End If
                            Next
                            If intTmpKH = 99 Then
                                .SubItems.Add(HokenPArray(0))
                                .SubItems.Add("")
                                .SubItems.Add(JyukyuNoArray(0))
                            Else
                                .SubItems.Add(HokenPArray(intTmpKH))
                                .SubItems.Add("")
                                .SubItems.Add(JyukyuNoArray(intTmpKH))
                            End If
                        End If
                    End If
                    .SubItems.Add("")
                    If n > RezeptMax_All - 1 Then
                        .ForeColor = Color.WhiteSmoke
                        .BackColor = Color.DimGray

                    ElseIf ReferenceFlag = True Then
                        If n = BackupRezeptNo - 1 Then
                            .BackColor = TekiyoSelectColor
                        Else
                            If RInfo(n).RISeikyuNo = 0 Then
                                .BackColor = TekiyoOffColor
                            Else
                                If lsvRezeptList.Items.Count Mod 2 = 1 Then
                                    .BackColor = TekiyoBackChangeColor
                                End If
                            End If
                        End If
                    Else
                        If n = RezeptDispNo - 1 Then
                            .BackColor = TekiyoSelectColor
                        Else
                            If RInfo(n).RISeikyuNo = 0 Then
                                .BackColor = TekiyoOffColor
                            Else
                                If lsvRezeptList.Items.Count Mod 2 = 1 Then
                                    .BackColor = TekiyoBackChangeColor
                                End If
                            End If
                        End If
                    End If
                End With
                ' The row for RInfo index RezeptDispNo - 1 is selected right after it is added,
                ' while it is still the last item in the list.
                If n = RezeptDispNo - 1 Then
                    lsvRezeptList.Items(lsvRezeptList.Items.Count - 1).Selected = True
                End If
            End If
        Next

        ' No birth-date match: the method shows a message, sets SrcRezeptNo to 0 and calls Close,
        ' and the rest of this method and of Load still runs.
        If lsvRezeptList.Items.Count = 0 Then
            MsgBox("指定された生年月日のレセプトは見つかりませんでした", MsgBoxStyle.Information, "生年月日検索")
            SrcRezeptNo = 0
            Cursor.Current = Cursors.Default
            Me.Close()
        End If

        cnt = 0
        For Each clm In lsvRezeptList.Columns
            clm.Width = -2
            cnt = cnt + 1
        Next
    End Sub
    ''' <summary>
    ''' Lists the records whose RSName contains SrcName, building rows as MakeDataHokenNo does and
    ''' selecting the RezeptDispNo row as it is added.
    ''' </summary>
    Private Sub MakeDataName()
        Dim n As Integer, cnt As Integer
        Dim JBID As String
        Dim clm As ColumnHeader
        Dim HokenPArray As String()
        Dim JyukyuNoArray As String()
        Dim intTmpKH As Integer
        Dim i As Integer
        Dim cntMax As Integer
        cntMax = RezeptMax - 1
        If RezeptMax_All > RezeptMax Then cntMax = RezeptMax_All

        For n = 0 To cntMax
            If InStr(Replace(RInfo(n).RSName, "　", ""), SrcName) >= 1 Then
                If RInfo(n).RSHenreiSeikyuSearchNo <> "" Then
                    JBID = "返戻請求"
                Else
                    ' Same billing-month test as the other MakeData methods.
                    If RInfo(n).RISeikyuDate Mod 100 = 1 Then
                        If RInfo(n).RISeikyuDate - 89 = RInfo(n).RISinryoDate Then
                            JBID = ""
                        Else
                            JBID = "月遅請求"
                        End If
                    Else
                        If RInfo(n).RISeikyuDate - 1 = RInfo(n).RISinryoDate Then
                            JBID = ""
                        Else
                            JBID = "月遅請求"
                        End If
                    End If
                End If
                ' Row layout is identical to MakeDataHokenNo. Keep the five copies in step.
                With lsvRezeptList.Items.Add(JBID)
                    If RInfo(n).RISeikyuKikan = 1 Then              '請求機関コード  1:社保、 2:国保、3:その他
                        JBID = "社保"
                    ElseIf RInfo(n).RISeikyuKikan = 2 Then
                        JBID = "国保"
                    Else
                        JBID = "その他"
                    End If
                    .SubItems.Add(JBID)

                    .SubItems.Add(Nengappi(RInfo(n).RISinryoDate, 5))
                    .SubItems.Add(RInfo(n).RIDispNo)
                    .SubItems.Add(RInfo(n).RSKarteNo)
                    .SubItems.Add(RInfo(n).RSName)
                    .SubItems.Add(RInfo(n).RSNameKana)
                    If RInfo(n).RISex = 1 Then
                        .SubItems.Add("男")
                    Else
                        .SubItems.Add("女")
                    End If
                    .SubItems.Add(Nengappi(RInfo(n).RIBirthday, 5))
                    JBID = MakeOutKamei(RInfo(n).RSSinryoKa1, RInfo(n).RSSinryoKa2, RInfo(n).RSSinryoKa3)
                    JBID = Replace(Replace(JBID, "::", "･"), "･･", "･")
                    If Strings.Right(JBID, 1) = "･" Then JBID = Mid$(JBID, 1, Len(JBID) - 1)

                    .SubItems.Add(JBID)

                    If RInfo(n).RINyuGai = 1 Then
                        .SubItems.Add("外来")
                    ElseIf RInfo(n).RINyuGai = 2 Then
                        .SubItems.Add("入院")
                    Else
                        .SubItems.Add("ＤＰＣ")
                    End If
                    .SubItems.Add(RInfo(n).RIHTen.ToString("#,0"))
                    .SubItems.Add(Nengappi(RInfo(n).RISeikyuDate, 5))

                    '/// 保険者番号記号番号と負担者番号共に表示する
                    '/// (2006/11/17)
                    If RInfo(n).RSHokenjya <> "" Then
                        .SubItems.Add(RInfo(n).RSHokenjya)
                        .SubItems.Add(RInfo(n).RSHKigou)
                        .SubItems.Add(RInfo(n).RSHBango)
                    Else
                        If Replace(RInfo(n).RSKHutanjya, "･", "") = "" Then
                            .SubItems.Add("")
                            .SubItems.Add("")
                            .SubItems.Add("")
                        Else
                            HokenPArray = Split(RInfo(n).RSKHutanjya, "･")
                            JyukyuNoArray = Split(RInfo(n).RSKJyukyuNo, "･")
                            intTmpKH = 99
                            For i = 0 To UBound(HokenPArray)
                                If Mid(HokenPArray(i), 1, 2) = "12" Then
                                    intTmpKH = i
                                End If
                            Next
                            If intTmpKH = 99 Then
                                .SubItems.Add(HokenPArray(0))
                                .SubItems.Add("")
                                .SubItems.Add(JyukyuNoArray(0))
                            Else
                                .SubItems.Add(HokenPArray(intTmpKH))
                                .SubItems.Add("")
                                .SubItems.Add(JyukyuNoArray(intTmpKH))
                            End If
                        End If
                    End If
                    .SubItems.Add("")
                    If n > RezeptMax_All - 1 Then
                        .ForeColor = Color.WhiteSmoke
                        .BackColor = Color.DimGray

                    ElseIf ReferenceFlag = True Then
                        If n = BackupRezeptNo - 1 Then
                            .BackColor = TekiyoSelectColor
                        Else
                            If RInfo(n).RISeikyuNo = 0 Then
                                .BackColor = TekiyoOffColor
                            Else
                                If lsvRezeptList.Items.Count Mod 2 = 1 Then
                                    .BackColor = TekiyoBackChangeColor
                                End If
                            End If
                        End If
                    Else
                        If n = RezeptDispNo - 1 Then
                            .BackColor = TekiyoSelectColor
                        Else
                            If RInfo(n).RISeikyuNo = 0 Then
                                .BackColor = TekiyoOffColor
                            Else
                                If lsvRezeptList.Items.Count Mod 2 = 1 Then
                                    .BackColor = TekiyoBackChangeColor
                                End If
                            End If
                        End If
                    End If
                End With
                ' Selects the newly added row when it is the RezeptDispNo record.
                If n = RezeptDispNo - 1 Then
                    lsvRezeptList.Items(lsvRezeptList.Items.Count - 1).Selected = True
                End If
            End If
        Next

        ' No name match: the method sets SrcRezeptNo to 0 and closes, and execution continues to
        ' the column sizing.
        If lsvRezeptList.Items.Count = 0 Then
            MsgBox("指定された氏名のレセプトは見つかりませんでした", MsgBoxStyle.Information, "氏名検索")
            SrcRezeptNo = 0
            Cursor.Current = Cursors.Default
            Me.Close()
        End If

        cnt = 0
        For Each clm In lsvRezeptList.Columns
            clm.Width = -2
            cnt = cnt + 1
        Next
    End Sub
    ''' <summary>
    ''' Lists the records whose kana name contains SrcName after conversion. Its not-found message
    ''' reuses the wording and title of the name search.
    ''' </summary>
    Private Sub MakeDataKanaName()
        Dim n As Integer, cnt As Integer
        Dim JBID As String
        Dim clm As ColumnHeader
        Dim HokenPArray As String()
        Dim JyukyuNoArray As String()
        Dim intTmpKH As Integer
        Dim i As Integer
        Dim cntMax As Integer
        cntMax = RezeptMax - 1
        If RezeptMax_All > RezeptMax Then cntMax = RezeptMax_All

        For n = 0 To cntMax
            ' RSNameKana is converted to full-width, upper-case katakana before the test, so
            ' stored half-width ｶﾅ or hiragana かな compares as カナ. Unlike MakeDataName, spaces are
            ' not removed.
            If InStr(StrConv(RInfo(n).RSNameKana, VbStrConv.Wide Or VbStrConv.Uppercase Or VbStrConv.Katakana), SrcName) >= 1 Then
                If RInfo(n).RSHenreiSeikyuSearchNo <> "" Then
                    JBID = "返戻請求"
                Else
                    If RInfo(n).RISeikyuDate Mod 100 = 1 Then
                        If RInfo(n).RISeikyuDate - 89 = RInfo(n).RISinryoDate Then
                            JBID = ""
                        Else
                            JBID = "月遅請求"
                        End If
                    Else
                        If RInfo(n).RISeikyuDate - 1 = RInfo(n).RISinryoDate Then
                            JBID = ""
                        Else
                            JBID = "月遅請求"
                        End If
                    End If
                End If
                ' Row layout is identical to MakeDataHokenNo.
                With lsvRezeptList.Items.Add(JBID)
                    If RInfo(n).RISeikyuKikan = 1 Then              '請求機関コード  1:社保、 2:国保、3:その他
                        JBID = "社保"
                    ElseIf RInfo(n).RISeikyuKikan = 2 Then
                        JBID = "国保"
                    Else
                        JBID = "その他"
                    End If
                    .SubItems.Add(JBID)

                    .SubItems.Add(Nengappi(RInfo(n).RISinryoDate, 5))
                    .SubItems.Add(RInfo(n).RIDispNo)
                    .SubItems.Add(RInfo(n).RSKarteNo)
                    .SubItems.Add(RInfo(n).RSName)
                    .SubItems.Add(RInfo(n).RSNameKana)
                    If RInfo(n).RISex = 1 Then
                        .SubItems.Add("男")
                    Else
                        .SubItems.Add("女")
                    End If
                    .SubItems.Add(Nengappi(RInfo(n).RIBirthday, 5))
                    JBID = MakeOutKamei(RInfo(n).RSSinryoKa1, RInfo(n).RSSinryoKa2, RInfo(n).RSSinryoKa3)
                    JBID = Replace(Replace(JBID, "::", "･"), "･･", "･")
                    If Strings.Right(JBID, 1) = "･" Then JBID = Mid$(JBID, 1, Len(JBID) - 1)

                    .SubItems.Add(JBID)

                    If RInfo(n).RINyuGai = 1 Then
                        .SubItems.Add("外来")
                    ElseIf RInfo(n).RINyuGai = 2 Then
                        .SubItems.Add("入院")
                    Else
                        .SubItems.Add("ＤＰＣ")
                    End If
                    .SubItems.Add(RInfo(n).RIHTen.ToString("#,0"))
                    .SubItems.Add(Nengappi(RInfo(n).RISeikyuDate, 5))

                    '/// 保険者番号記号番号と負担者番号共に表示する
                    '/// (2006/11/17)
                    If RInfo(n).RSHokenjya <> "" Then
                        .SubItems.Add(RInfo(n).RSHokenjya)
                        .SubItems.Add(RInfo(n).RSHKigou)
                        .SubItems.Add(RInfo(n).RSHBango)
                    Else
                        If Replace(RInfo(n).RSKHutanjya, "･", "") = "" Then
                            .SubItems.Add("")
                            .SubItems.Add("")
                            .SubItems.Add("")
                        Else
                            HokenPArray = Split(RInfo(n).RSKHutanjya, "･")
                            JyukyuNoArray = Split(RInfo(n).RSKJyukyuNo, "･")
                            intTmpKH = 99
                            For i = 0 To UBound(HokenPArray)
                                If Mid(HokenPArray(i), 1, 2) = "12" Then
                                    intTmpKH = i
                                End If
                            Next
                            If intTmpKH = 99 Then
                                .SubItems.Add(HokenPArray(0))
                                .SubItems.Add("")
                                .SubItems.Add(JyukyuNoArray(0))
                            Else
                                .SubItems.Add(HokenPArray(intTmpKH))
                                .SubItems.Add("")
                                .SubItems.Add(JyukyuNoArray(intTmpKH))
                            End If
                        End If
                    End If
                    .SubItems.Add("")
                    If n > RezeptMax_All - 1 Then
                        .ForeColor = Color.WhiteSmoke
                        .BackColor = Color.DimGray

                    ElseIf ReferenceFlag = True Then
                        If n = BackupRezeptNo - 1 Then
                            .BackColor = TekiyoSelectColor
                        Else
                            If RInfo(n).RISeikyuNo = 0 Then
                                .BackColor = TekiyoOffColor
                            Else
                                If lsvRezeptList.Items.Count Mod 2 = 1 Then
                                    .BackColor = TekiyoBackChangeColor
                                End If
                            End If
                        End If
                    Else
                        If n = RezeptDispNo - 1 Then
                            .BackColor = TekiyoSelectColor
                        Else
                            If RInfo(n).RISeikyuNo = 0 Then
                                .BackColor = TekiyoOffColor
                            Else
                                If lsvRezeptList.Items.Count Mod 2 = 1 Then
                                    .BackColor = TekiyoBackChangeColor
                                End If
                            End If
                        End If
                    End If
                End With
                ' Selects the newly added row when it is the RezeptDispNo record.
                If n = RezeptDispNo - 1 Then
                    lsvRezeptList.Items(lsvRezeptList.Items.Count - 1).Selected = True
                End If
            End If
        Next

        ' No kana match: SrcRezeptNo is set to 0 and the form closes after this method finishes.
        If lsvRezeptList.Items.Count = 0 Then
            MsgBox("指定された氏名のレセプトは見つかりませんでした", MsgBoxStyle.Information, "氏名検索")
            SrcRezeptNo = 0
            Cursor.Current = Cursors.Default
            Me.Close()
        End If

        cnt = 0
        For Each clm In lsvRezeptList.Columns
            clm.Width = -2
            cnt = cnt + 1
        Next
    End Sub
    ''' <summary>
    ''' Lists the records whose RSKarteNo equals SrcKarteNo, building rows as MakeDataHokenNo does
    ''' and selecting the RezeptDispNo row as it is added.
    ''' </summary>
    Private Sub MakeDataKarteNo()
        Dim n As Integer, cnt As Integer
        Dim JBID As String
        Dim clm As ColumnHeader
        Dim i As Integer
        Dim HokenPArray As String()
        Dim JyukyuNoArray As String()
        Dim intTmpKH As Integer
        Dim cntMax As Integer
        cntMax = RezeptMax - 1
        If RezeptMax_All > RezeptMax Then cntMax = RezeptMax_All

        For n = 0 To cntMax
            ' This is a whole-value equality with no width or case conversion, unlike the
            ' substring tests in the name searches.
            If RInfo(n).RSKarteNo = SrcKarteNo Then

                If RInfo(n).RSHenreiSeikyuSearchNo <> "" Then
                    JBID = "返戻請求"
                Else
                    If RInfo(n).RISeikyuDate Mod 100 = 1 Then
                        If RInfo(n).RISeikyuDate - 89 = RInfo(n).RISinryoDate Then
                            JBID = ""
                        Else
                            JBID = "月遅請求"
                        End If
                    Else
                        If RInfo(n).RISeikyuDate - 1 = RInfo(n).RISinryoDate Then
                            JBID = ""
                        Else
                            JBID = "月遅請求"
                        End If
                    End If
                End If
                ' Row layout is identical to MakeDataHokenNo.
                With lsvRezeptList.Items.Add(JBID)
                    If RInfo(n).RISeikyuKikan = 1 Then              '請求機関コード  1:社保、 2:国保、3:その他
                        JBID = "社保"
                    ElseIf RInfo(n).RISeikyuKikan = 2 Then
                        JBID = "国保"
                    Else
                        JBID = "その他"
                    End If
                    .SubItems.Add(JBID)

                    .SubItems.Add(Nengappi(RInfo(n).RISinryoDate, 5))
                    .SubItems.Add(RInfo(n).RIDispNo)
                    .SubItems.Add(RInfo(n).RSKarteNo)
                    .SubItems.Add(RInfo(n).RSName)
                    .SubItems.Add(RInfo(n).RSNameKana)
                    If RInfo(n).RISex = 1 Then
                        .SubItems.Add("男")
                    Else
                        .SubItems.Add("女")
                    End If
                    .SubItems.Add(Nengappi(RInfo(n).RIBirthday, 5))
                    JBID = MakeOutKamei(RInfo(n).RSSinryoKa1, RInfo(n).RSSinryoKa2, RInfo(n).RSSinryoKa3)
                    JBID = Replace(Replace(JBID, "::", "･"), "･･", "･")
                    If Strings.Right(JBID, 1) = "･" Then JBID = Mid$(JBID, 1, Len(JBID) - 1)

                    .SubItems.Add(JBID)

                    If RInfo(n).RINyuGai = 1 Then
                        .SubItems.Add("外来")
                    ElseIf RInfo(n).RINyuGai = 2 Then
                        .SubItems.Add("入院")
                    Else
                        .SubItems.Add("ＤＰＣ")
                    End If
                    .SubItems.Add(RInfo(n).RIHTen.ToString("#,0"))
                    .SubItems.Add(Nengappi(RInfo(n).RISeikyuDate, 5))

                    '/// 保険者番号記号番号と負担者番号共に表示する
                    '/// (2006/11/17)
                    If RInfo(n).RSHokenjya <> "" Then
                        .SubItems.Add(RInfo(n).RSHokenjya)
                        .SubItems.Add(RInfo(n).RSHKigou)
                        .SubItems.Add(RInfo(n).RSHBango)
                    Else
                        If Replace(RInfo(n).RSKHutanjya, "･", "") = "" Then
                            .SubItems.Add("")
                            .SubItems.Add("")
                            .SubItems.Add("")
                        Else
                            HokenPArray = Split(RInfo(n).RSKHutanjya, "･")
                            JyukyuNoArray = Split(RInfo(n).RSKJyukyuNo, "･")
                            intTmpKH = 99
                            For i = 0 To UBound(HokenPArray)
                                If Mid(HokenPArray(i), 1, 2) = "12" Then
                                    intTmpKH = i
                                End If
                            Next
                            If intTmpKH = 99 Then
                                .SubItems.Add(HokenPArray(0))
                                .SubItems.Add("")
                                .SubItems.Add(JyukyuNoArray(0))
                            Else
                                .SubItems.Add(HokenPArray(intTmpKH))
                                .SubItems.Add("")
                                .SubItems.Add(JyukyuNoArray(intTmpKH))
                            End If
                        End If
                    End If
                    .SubItems.Add("")
                    If n > RezeptMax_All - 1 Then
                        .ForeColor = Color.WhiteSmoke
                        .BackColor = Color.DimGray

                    ElseIf ReferenceFlag = True Then
                        If n = BackupRezeptNo - 1 Then
                            .BackColor = TekiyoSelectColor
                        Else
                            If RInfo(n).RISeikyuNo = 0 Then
                                .BackColor = TekiyoOffColor
                            Else
                                If lsvRezeptList.Items.Count Mod 2 = 1 Then
                                    .BackColor = TekiyoBackChangeColor
                                End If
                            End If
                        End If
                    Else
                        If n = RezeptDispNo - 1 Then
                            .BackColor = TekiyoSelectColor
                        Else
                            If RInfo(n).RISeikyuNo = 0 Then
                                .BackColor = TekiyoOffColor
                            Else
                                If lsvRezeptList.Items.Count Mod 2 = 1 Then
                                    .BackColor = TekiyoBackChangeColor
                                End If
                            End If
                        End If
                    End If
                End With
                ' Selects the newly added row when it is the RezeptDispNo record.
                If n = RezeptDispNo - 1 Then
                    lsvRezeptList.Items(lsvRezeptList.Items.Count - 1).Selected = True
                End If
            End If
        Next

        ' No chart-number match: SrcRezeptNo is set to 0 before closing.
        If lsvRezeptList.Items.Count = 0 Then
            MsgBox("指定されたカルテ番号は見つかりませんでした", MsgBoxStyle.Information, "カルテ番号検索")
            SrcRezeptNo = 0
            Cursor.Current = Cursors.Default
            Me.Close()
        End If

        cnt = 0
        For Each clm In lsvRezeptList.Columns
            clm.Width = -2
            cnt = cnt + 1
        Next
    End Sub

    ''' <summary>
    ''' Cancel reports that no record was chosen by setting SrcRezeptNo to 0, the same value the
    ''' not-found and Escape paths use.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        SrcRezeptNo = 0
        Me.Close()
    End Sub

    ''' <summary>
    ''' A double-click with nothing selected does nothing. Otherwise the selected row is returned
    ''' and the form closes.
    ''' </summary>
    Private Sub lsvRezeptList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvRezeptList.DoubleClick
        If lsvRezeptList.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        GetSelectRezeptNo()
    End Sub

    ''' <summary>
    ''' Enter (character 13) returns the selected row, but only when a row is selected. Escape
    ''' cancels the same way as the Cancel button.
    ''' </summary>
    Private Sub lsvRezeptList_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lsvRezeptList.KeyPress
        If e.KeyChar = ChrW(&HD) And lsvRezeptList.SelectedItems.Count <> 0 Then
            GetSelectRezeptNo()
        ElseIf e.KeyChar = ChrW(Keys.Escape) Then
            SrcRezeptNo = 0
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Takes the first selected row's display number (subitem 3) as SrcRezeptNo and closes the
    ''' form. A row must be selected and its text must convert with CInt; for example, "12" gives
    ''' 12.
    ''' </summary>
    Private Sub GetSelectRezeptNo()
        SrcRezeptNo = CInt(lsvRezeptList.SelectedItems(0).SubItems(3).Text)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Escape on the form itself cancels the same way as the Cancel button.
    ''' </summary>
    Private Sub Form_RezeptFind_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = ChrW(Keys.Escape) Then
            SrcRezeptNo = 0
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Focus moves to the list first. With no selected row, the click does nothing and the form
    ''' stays open.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        lsvRezeptList.Focus()
        If lsvRezeptList.SelectedItems.Count <> 0 Then
            GetSelectRezeptNo()
        End If
    End Sub
End Class
